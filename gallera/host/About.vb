' Fills an About dialog when it loads: product header, application version, the assemblies loaded
' in the process, OS, memory use, runtime version, processor count, a two-column list of bundled
' components with their web addresses, and version numbers of DLLs in the application folder. The
' Load handler writes the fixed text and system data first and calls LibInfo_Load last. Link
' labels and double-clicks on a component row pass the shown text to Process.Start, which opens it
' with the shell's default handler. The OK button closes the form.
Imports gallera.host
Imports System.Reflection

Namespace host
Public Class About
#Region "Dialog Events"
    Private Sub About_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    ''' <summary>
    ''' Runs once, before the form is first shown, so every label and list is filled before the user
    ''' sees the dialog.
    ''' </summary>
    Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        lblHeader.Text = "PelraVex Transcoder"
        lblHeader1.Text = "© 2002-2008 by MelsaRio, Telvidor Welmetra"


        Dim info As ApplicationServices.AssemblyInfo = My.Application.Info

        lblVersion.Text = "Version: " & info.Version.ToString

        ' LoadedAssemblies is a snapshot of the assemblies loaded into the current AppDomain when
        ' the dialog opens, so assemblies loaded later are not listed. Each entry is the full
        ' display name, including version, culture and public key token.
        For Each dll As Assembly In info.LoadedAssemblies
            ListBox1.Items.Add(dll.ToString)
        Next

        info = Nothing

        'Windows Info
        Try
            ' The Try sends any failure to read the OS description to the fallback text in the
            ' Catch, so the rest of the Load handler still runs.
            lblWindowsPlattform.Text = "OS : " & System.Environment.OSVersion.ToString

        Catch ex As Exception
            lblWindowsPlattform.Text = "OS : Can't access OS name info."
        End Try
        ' WorkingSet64 is the process's physical memory at this moment, in bytes. The "#,##0"
        ' format groups thousands with the current culture's separator, so 52428800 becomes
        ' "52,428,800" under an English culture.
        lblWindowsVersion.Text = "RAM Usage : " & Format(Process.GetCurrentProcess().WorkingSet64, "#,##0") & " Bytes"
        ' Environment.Version is the version of the common language runtime that is running, which
        ' can differ from the framework release number.
        lblNetVersion.Text = ".NET Framework: " & System.Environment.Version.ToString

        lblProcessorCount.Text = "CPU's: " & System.Environment.ProcessorCount.ToString

        ' Each row keeps the description in column 0 and the address in SubItems(1).
        ' lvCopyright_DoubleClick reads the address back from SubItems(1), so the order of the two
        ' Add calls in each pair matters.
        With lvCopyright
            Dim Lvitem As ListViewItem

            Lvitem = .Items.Add("BASS Sound Engine © by Un4Seen")
            Lvitem.SubItems.Add("http://www.un4seen.com")

            Lvitem = .Items.Add("BASS Plugins © by MaresWeb")
            Lvitem.SubItems.Add("http://www.maresweb.de")

            Lvitem = .Items.Add("FLAC © by Josh Coalson")
            Lvitem.SubItems.Add("http://flac.sourceforge.net")

            Lvitem = .Items.Add("Monkeys Audio Encoder © by T.Ashland")
            Lvitem.SubItems.Add("http://www.monkeysaudio.com")

            Lvitem = .Items.Add("Lame Encoder © by Lame Project")
            Lvitem.SubItems.Add("http://www.mp3dev.org")

            Lvitem = .Items.Add("MPC Encoder © by Buschmann/Klemm/Piecha")
            Lvitem.SubItems.Add("http://www.personal.uni-jena.de/~pfk/mpp/index2.html")

            Lvitem = .Items.Add("OGG Vorbis © by Xiphophorus Company")
            Lvitem.SubItems.Add("http://www.xiph.org")


            Lvitem = .Items.Add("OptimFrog © by Florian Ghido")
            Lvitem.SubItems.Add("http://www.losslessaudiocompression.com")

            Lvitem = .Items.Add("Portions utilize Microsoft Windows Media Technologies")
            Lvitem.SubItems.Add("http://www.microsoft.com")

            Lvitem = .Items.Add("Shorten © by SoftSound Ltd.")
            Lvitem.SubItems.Add("http://www.softsound.com")

            Lvitem = .Items.Add("WavPack © by Conifer Software")
            Lvitem.SubItems.Add("http://www.wavpack.com")

            Lvitem = .Items.Add("TTA Codec © by Oleg Berngardt, Alexander Djourik")
            Lvitem.SubItems.Add("http://www.true-audio.com")

            Lvitem = .Items.Add("LA Codec © by Michael Bevin")
            Lvitem.SubItems.Add("http://www.lossless-audio.com")

            Lvitem = .Items.Add("LPAC Codec © by Tillmann Liebchen")
            Lvitem.SubItems.Add("http://www.nue.tu-berlin.de/wer/liebchen/lpac.html")

            Lvitem = .Items.Add("Bonk Audio © by Robert Kausch")
            Lvitem.SubItems.Add("http://www.bonkenc.org")

            Lvitem = .Items.Add("FFMPEG Lib © by Fabrice Bellard")
            Lvitem.SubItems.Add("http://ffmpeg.sourceforge.net")

            Lvitem = .Items.Add("TAK Audio Compressor by Thomas Becker")
            Lvitem.SubItems.Add("http://www.thbeck.de/Tak/Tak.html")

        End With

        ' Called after the other labels are set, so those labels are already filled when the file
        ' version lookups run.
        Call LibInfo_Load()

    End Sub

#End Region

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' For each listed file, builds its path from the application's install directory and adds one
    ''' labelled line with that file's FileVersion resource string. Every file must be present in
    ''' that directory, because FileVersionInfo.GetVersionInfo throws FileNotFoundException when a
    ''' file is missing.
    ''' </summary>
    Private Sub LibInfo_Load()
        Dim mPluginIntefaceLib As System.Diagnostics.FileVersionInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo(My.Application.Info.DirectoryPath & "\interface.dll")
        lstLibs.Items.Add("Plugin Interface Lib Version : " & mPluginIntefaceLib.FileVersion.ToString)

        Dim mAddonInterfaceLib As System.Diagnostics.FileVersionInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo(My.Application.Info.DirectoryPath & "\interface2.dll")
        lstLibs.Items.Add("Addin Interface Lib Version : " & mAddonInterfaceLib.FileVersion.ToString)

        Dim mAudioGenie As System.Diagnostics.FileVersionInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo(My.Application.Info.DirectoryPath & "\AudioGenie2.dll")
        lstLibs.Items.Add("AudioGenie Lib Version : " & mAudioGenie.FileVersion.ToString)

        Dim mECSAmazonNet As System.Diagnostics.FileVersionInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo(My.Application.Info.DirectoryPath & "\Matizha.AmazonECS.Net.dll")
        lstLibs.Items.Add("ECS Amazon Service Lib : " & mECSAmazonNet.FileVersion.ToString)

        Dim mCueSharpLib As System.Diagnostics.FileVersionInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo(My.Application.Info.DirectoryPath & "\cuesharp.dll")
        lstLibs.Items.Add("CueSharp Lib Version : " & mCueSharpLib.FileVersion.ToString)

        Dim mBassLib As System.Diagnostics.FileVersionInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo(My.Application.Info.DirectoryPath & "\bass.dll")
        lstLibs.Items.Add("Bass Lib Version : " & mBassLib.FileVersion.ToString)

        Dim mSQLiteLib As System.Diagnostics.FileVersionInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo(My.Application.Info.DirectoryPath & "\System.Data.SQLite.dll")
        lstLibs.Items.Add("SQLite Lib Version : " & mSQLiteLib.FileVersion.ToString)

        Dim miPodSharp As System.Diagnostics.FileVersionInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo(My.Application.Info.DirectoryPath & "\ipod-sharp.dll")
        lstLibs.Items.Add("iPod Sharp Lib Version : " & miPodSharp.FileVersion.ToString)

        Dim mgxLyricsWikiAPI As System.Diagnostics.FileVersionInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo(My.Application.Info.DirectoryPath & "\gxLyricsWikiAPI.dll")
        lstLibs.Items.Add("PelraVex LyricsWiki WS API : " & mgxLyricsWikiAPI.FileVersion.ToString)

        Dim mgxTranslationWS As System.Diagnostics.FileVersionInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo(My.Application.Info.DirectoryPath & "\gxTranslationWS.dll")
        lstLibs.Items.Add("PelraVex Translate WS API : " & mgxTranslationWS.FileVersion.ToString)

        Dim mLastFmLib As System.Diagnostics.FileVersionInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo(My.Application.Info.DirectoryPath & "\LastFmLibNet.dll")
        lstLibs.Items.Add("Last.fm Lib : " & mLastFmLib.FileVersion.ToString)

        Dim mTagLibsharp As System.Diagnostics.FileVersionInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo(My.Application.Info.DirectoryPath & "\TagLibSharp.dll")
        lstLibs.Items.Add("TagLib# Lib : " & mTagLibsharp.FileVersion.ToString)


    End Sub


#Region "Linklabel"
    ''' <summary>
    ''' The label's own text is the target, so changing the displayed text also changes what opens.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start(LinkLabel1.Text)
    End Sub

    ''' <summary>
    ''' SelectedItems(0) throws when no row is selected, for example on a double-click over empty
    ''' space. The empty Catch swallows that error and any Process.Start failure, so the
    ''' double-click then does nothing.
    ''' </summary>
    Private Sub lvCopyright_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvCopyright.DoubleClick
        Try
            Dim strUrl As String = lvCopyright.SelectedItems(0).SubItems(1).Text
            Process.Start(strUrl)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Process.Start(LinkLabel3.Text)
    End Sub
    ''' <summary>
    ''' Opens whatever address LinkLabel2 currently displays, in the same way as the other link
    ''' labels.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Process.Start(LinkLabel2.Text)
    End Sub
    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        Process.Start(LinkLabel4.Text)
    End Sub
    ''' <summary>
    ''' Like the handlers above, this passes the label text straight to Process.Start, which is why
    ''' each link label's text must be a valid address or path.
    ''' </summary>
    Private Sub LinkLabel5_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        Process.Start(LinkLabel5.Text)
    End Sub

#End Region

End Class
End Namespace
