Imports System.IO

''' <summary>
''' The Transcoder window: each listed file is decoded to a temporary WAV (cDecoder), turned into
''' the chosen format by its add-in, written to the destination folder and given the source's tags
''' (cTagger). The result of each file shows in the list; a file that fails doesn't stop the rest.
''' </summary>
Public Class Transcoder

    Private addins As New addinEngine
    Private objHelper As New Helper

    Private Sub Transcoder_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        addins.loadPlugins()
        For i = 0 To addins.plugins.Count - 1
            cmbFormat.Items.Add(addins.plugins(i).GetFormatLong)
        Next
        If cmbFormat.Items.Count > 0 Then cmbFormat.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The first file added also sets the destination folder, if none is set yet.
    ''' </summary>
    Public Sub AddFile(ByVal sFile As String)
        lvFiles.Items.Add(sFile).SubItems.Add("")
        If txtDest.Text = "" Then txtDest.Text = objHelper.GetPath(sFile)
    End Sub

    Private Function SelectedAddin() As gallera.interface2.IPlugin2
        Return addins.plugins(cmbFormat.SelectedIndex)
    End Function

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAdd.Click
        Using dlg As New OpenFileDialog With {.Multiselect = True}
            If dlg.ShowDialog(Me) = DialogResult.OK Then
                For Each sFile In dlg.FileNames
                    AddFile(sFile)
                Next
            End If
        End Using
    End Sub

    Private Sub btnDest_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDest.Click
        Using dlg As New FolderBrowserDialog With {.SelectedPath = txtDest.Text}
            If dlg.ShowDialog(Me) = DialogResult.OK Then txtDest.Text = dlg.SelectedPath
        End Using
    End Sub

    Private Sub btnOptions_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOptions.Click
        SelectedAddin.ShowConfig()
    End Sub

    Private Sub btnAbout_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAbout.Click
        SelectedAddin.About()
    End Sub

    Private Sub btnStart_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnStart.Click
        Dim addin = SelectedAddin()
        Dim decoder As New cDecoder
        Dim tagger As New cTagger
        Dim sTempFile As String = Path.Combine(Path.GetTempPath, "dalreNo_" & Process.GetCurrentProcess.Id & ".wav")
        Dim info As New transInfo
        info.Show()

        For Each item As ListViewItem In lvFiles.Items
            Dim sFile As String = item.Text
            info.WarningBox1.WarningText = "Transcoding " & sFile & " to " & addin.GetFormatLong
            Application.DoEvents()

            ' The command-line decoders write the WAV themselves: one that can't leaves none.
            File.Delete(sTempFile)
            If Not decoder.initDecoder(sFile, sTempFile) OrElse Not File.Exists(sTempFile) Then
                item.SubItems(1).Text = "Not an audio file"
                Continue For
            End If
            tagger.mFile = sFile
            tagger.readTag()

            addin.strSourceFile = sTempFile
            addin.strDestinationFile = Path.Combine(txtDest.Text, Path.GetFileNameWithoutExtension(sFile) & addin.GetSuffix)
            If addin.processFile() Then
                tagger.mFile = addin.strDestinationFile
                tagger.writeTag()
                item.SubItems(1).Text = "Done"
            Else
                item.SubItems(1).Text = "Failed"
            End If
        Next

        File.Delete(sTempFile)
        info.Close()
    End Sub

End Class
