' Builds the main ribbon window, which lists addins and plugins from two engines and hosts the
' chosen plugin's form inside winFrame. At load, plugin names go into lstPlugins. One rtbFunction
' button is then made per list entry, with the entry's index as its Tag, next to fixed
' About/Settings/Web/Exit buttons in rtbOther. A click on a plugin button passes that Tag to
' LoadForm. LoadForm loads the plugin DLL by reflection, creates the named form and docks it. The
' ribbon colour comes from My.Settings.Style, and window bounds are restored at load and saved
' after each resize.
Imports DevComponents.DotNetBar

Public Class frmMain

    ''' <summary>
    ''' The plugin form currently embedded in winFrame; it stays Nothing until LoadForm first
    ''' succeeds.
    ''' </summary>
    Dim externeForm As Form

    Private WithEvents pPeeEngine As New pluginEngine
    Private WithEvents aPeeEngine As New addinEngine
    ''' <summary>
    ''' File name of the last plugin DLL LoadForm started to load, used to ignore a repeat click on
    ''' the same plugin.
    ''' </summary>
    Dim currentDll As String

    Dim allowedSuffix() As String
    Dim allowedFormat() As String
    Dim lAskOnClose As Boolean = True
    Dim tabCount As Integer = 0

    Public Shared ReadOnly Property IsVista() As Boolean
        Get
            ' True for NT-family systems with major version 6 or higher, so 6.1 gives True and 5.1
            ' gives False.
            Return (Environment.OSVersion.Platform = PlatformID.Win32NT) And (Environment.OSVersion.Version.Major >= 6)
        End Get
    End Property

    Private Sub SetupFontsForOs(ByVal frm As Form)
        ' Grouping the font change in Suspend/ResumeLayout avoids a relayout per property;
        ' ResumeLayout(False) does not force a layout pass at once.
        frm.SuspendLayout()
        If IsVista Then
            'Assume Segoe UI font available
            frm.Font = New Font("Segoe UI", 8, FontStyle.Regular, GraphicsUnit.Point, 0)
        Else
            frm.Font = New Font("Trebuchet MS", 8, FontStyle.Regular, GraphicsUnit.Point, 0)
        End If
        frm.ResumeLayout(False)
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Load Addins and Plugins
        Me.loadAddins()
        ' Plugins must be enumerated before LoadAddInToBar, which sizes its loop from
        ' lstPlugins.Items; loadPlugins also overwrites the status text set by loadAddins.
        Me.loadPlugins()
        Me.LoadAddInToBar()
        'Register Bass Audio Library
        Un4seen.Bass.BassNet.Registration("registration@example.com", "YOUR-BASS-REGISTRATION-KEY")

        ' Create an instance of a ButtonItem and initialize
        ' it with a default image, display text, and shortcut text.

        Dim btnAbout As New ButtonItem("About", "About")

        ' Each fixed button's Tag string is what rtbOther_ItemClick switches on to pick the
        ' action.
        btnAbout.Image = My.Resources.about
        btnAbout.Tag = "About"
        btnAbout.Text = "About"
        btnAbout.Tooltip = "About"
        Me.rtbOther.Items.Add(btnAbout)

        'Create an instance of a ButtonItem and initialize
        ' it with a default image, display text, and shortcut text.
        Dim btnSettings As New ButtonItem("Settings", "Settings")

        btnSettings.Image = My.Resources.settings
        btnSettings.Tag = "Settings"
        btnSettings.Text = "Settings"
        btnSettings.Tooltip = "Settings"

        Me.rtbOther.Items.Add(btnSettings)

        'Create Button for Webpage
        Dim btnWebsite As New ButtonItem("Web", "Web")

        btnWebsite.Tag = "Web"
        btnWebsite.Text = "Web"
        btnWebsite.Tooltip = "Web"

        btnWebsite.Image = My.Resources.window_earth
        Me.rtbOther.Items.Add(btnWebsite)


        ' Create an instance of a ButtonItem and initialize
        ' it with a default image, display text, and shortcut text.
        Dim btnExit As New ButtonItem("Exit", "Exit")

        btnExit.Tag = "Exit"
        btnExit.Text = "Exit"
        btnExit.Tooltip = "Exit"

        btnExit.Image = My.Resources._exit
        Me.rtbOther.Items.Add(btnExit)

        Me.rtbFunction.Refresh()
        Me.rtbOther.Refresh()
        Me.rtbFunction.RecalcLayout()

        ' Style 1 gives Silver, 2 Blue, and 3 or any other value, including an unset 0, gives
        ' Black.
        Select Case My.Settings.Style
            Case 1
                RibbonControl1.Office2007ColorTable = DevComponents.DotNetBar.Rendering.eOffice2007ColorScheme.Silver
            Case 2
                RibbonControl1.Office2007ColorTable = DevComponents.DotNetBar.Rendering.eOffice2007ColorScheme.Blue
            Case 3
                RibbonControl1.Office2007ColorTable = DevComponents.DotNetBar.Rendering.eOffice2007ColorScheme.Black
            Case Else
                RibbonControl1.Office2007ColorTable = DevComponents.DotNetBar.Rendering.eOffice2007ColorScheme.Black
        End Select

        ' Runs after every button has been added, so both the plugin buttons and the fixed ones
        ' get the saved ButtonStyle.
        Me.SetButtonStyle()

        ' Replaces the font set by the designer; it runs before the saved bounds are applied, as
        ' the font change rescales the window.
        Me.SetupFontsForOs(Me)

        ' A Hight of 0 means no bounds were saved yet, so the designer's start position is kept;
        ' frmMain_ResizeEnd writes these values.
        If My.Settings.Hight > 0 Then
            Me.StartPosition = FormStartPosition.Manual
            Me.Top = My.Settings.X
            Me.Left = My.Settings.Y
            Me.Height = My.Settings.Hight
            Me.Width = My.Settings.Width
        End If
    End Sub


    Public Sub callWebsite(ByVal sender As Object, ByVal e As EventArgs)
        ' Passes the site address to xdg-open as the process to start.
        System.Diagnostics.Process.Start("xdg-open", "http://www.vendor.example")
    End Sub

    Private Sub loadPlugins()
        Dim noOfPlugins As Integer

        ' The engine's loadPlugins reports success as a Boolean; only on True is the list refilled
        ' and the count shown.
        If (Me.pPeeEngine.loadPlugins() = True) Then
            Me.enumeratePlugins()
            noOfPlugins = Me.pPeeEngine.plugins.Count
            lblStatus.Text = CStr(noOfPlugins) & " plugins were loaded!"
        Else
            'No plugin found
            lblStatus.Text = "No plugins were loaded!"
        End If
    End Sub

    Private Sub loadAddins()
        Dim noOfPlugins As Integer

        ' Same flow as loadPlugins but against the addin engine, filling lstAddins.
        If (Me.aPeeEngine.loadPlugins() = True) Then
            Me.enumerateAddins()
            noOfPlugins = Me.aPeeEngine.plugins.Count
            lblStatus.Text = CStr(noOfPlugins) & " plugins were loaded!"
        Else
            'No plugin found
            lblStatus.Text = "No addins were loaded!"
        End If
    End Sub

    Private Function applicationPath() As String
        ' Cuts the executable path at its last backslash, e.g. C:\App\q.exe becomes C:\App; a path
        ' with no backslash gives LastIndexOf -1 and Substring throws.
        Return Application.ExecutablePath.Substring(0, Application.ExecutablePath.LastIndexOf("\"))
    End Function

    Private Sub enumeratePlugins()
        Dim i As Integer

        lstPlugins.Items.Clear()
        ' The list index i equals the engine index, which the button Tag and GetPluginValue rely
        ' on.
        For i = 0 To Me.pPeeEngine.plugins.Count - 1
            lstPlugins.Items.Add(Me.pPeeEngine.plugins(i).name)
        Next
    End Sub

    Private Sub enumerateAddins()
        Dim i As Integer

        lstAddins.Items.Clear()
        For i = 0 To Me.aPeeEngine.plugins.Count - 1
            lstAddins.Items.Add(Me.aPeeEngine.plugins(i).Name)
        Next
    End Sub

    'Plugin
    Public Function GetPluginValue(ByVal strValueName As String, ByVal plgIndex As Integer) As String
        ' Keys are matched with case sensitivity ("Icon", "ButtonText" and "Form" are
        ' capitalised); an unknown key returns an empty string.
        Dim strReturnValue As String = ""

        Select Case strValueName
            Case "name"
                strReturnValue = Me.pPeeEngine.plugins(plgIndex).name
            Case "version"
                strReturnValue = Me.pPeeEngine.plugins(plgIndex).version
            Case "copyright"
                strReturnValue = Me.pPeeEngine.plugins(plgIndex).copyright
            Case "dll"
                strReturnValue = Me.pPeeEngine.plugins(plgIndex).dll
            Case "Icon"
                strReturnValue = Me.pPeeEngine.plugins(plgIndex).aIcon
            Case "ButtonText"
                strReturnValue = Me.pPeeEngine.plugins(plgIndex).aButtonText
            Case "Form"
                strReturnValue = Me.pPeeEngine.plugins(plgIndex).aForm
            Case Else
        End Select
        Return strReturnValue
    End Function

    'Addin
    Public Function GetAddinValue(ByVal strValueName As String, ByVal plgIndex As Integer) As String
        ' Addin lookup by key; "format" is computed by GetFormatLong and an unknown key returns an
        ' empty string.
        Dim strReturnValue As String = ""

        Select Case strValueName
            Case "name"
                strReturnValue = Me.aPeeEngine.plugins(plgIndex).Name
            Case "format"
                strReturnValue = Me.aPeeEngine.plugins(plgIndex).GetFormatLong()
            Case "dll"
                strReturnValue = Me.aPeeEngine.plugins(plgIndex).dll
            Case Else
        End Select
        Return strReturnValue
    End Function

    ''' <summary>
    ''' The End statement stops the process at once, without raising FormClosing or saving anything.
    ''' </summary>
    Public Sub ExitApp(ByVal sender As Object, ByVal e As EventArgs)
        End
    End Sub

    Private Sub LoadAddInToBar()
        ' Add a button with an image and some text.

        'Create Buttons for Plugins
        Dim btnOption As ButtonItem
        Dim btnTitle As String
        Dim btnIcon As String
        Dim btnFileName As String

        Dim intCount As Integer

        ' One button per lstPlugins entry; Tag = intCount is the plugin index LoadForm later reads
        ' back.
        For intCount = 0 To Me.lstPlugins.Items.Count - 1

            btnTitle = Me.GetPluginValue("ButtonText", intCount)
            btnIcon = Me.GetPluginValue("Icon", intCount)
            btnFileName = Me.GetPluginValue("Form", intCount)

            With Me.rtbFunction

                btnOption = New ButtonItem(btnTitle, btnTitle)
                ' The icon path is relative to the application directory; a missing file makes
                ' Image.FromFile throw, which aborts the rest of frmMain_Load.
                btnOption.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/" & btnIcon)
                btnOption.Text = btnTitle
                btnOption.Tooltip = btnTitle
                btnOption.Tag = intCount
                .Items.Add(btnOption)
            End With
        Next
    End Sub

    Public Sub LoadForm(ByVal sender As Object, ByVal e As EventArgs)
        Dim sndBtn As Object
        Dim refLibrary As System.Reflection.Assembly
        Dim externeModule As System.Reflection.Module
        Dim externeFormName As String
        Dim dllFileName As String
        Dim selFormName As String
        Dim strPath As String
        Dim typeRes As System.Type

        sndBtn = sender
        ' Tag is read late-bound from the clicked ButtonItem and holds the plugin index set in
        ' LoadAddInToBar.
        dllFileName = Me.GetPluginValue("dll", sndBtn.tag)
        selFormName = Me.GetPluginValue("Form", sndBtn.tag)

        'Test if selected Plugin is selected Plugin
        If (currentDll = dllFileName) Then Exit Sub

        ' Set before the load is attempted, so a failed load of this DLL still blocks a retry by
        ' the same button.
        currentDll = dllFileName

        Try
            ' The empty Catch absorbs the NullReferenceException raised on the first call, when
            ' externeForm is still Nothing.
            externeForm.Close()
        Catch Exc As Exception
        End Try

        strPath = My.Application.Info.DirectoryPath
        ' The DLL is loaded from the application directory, and the module is then fetched by the
        ' same file name.
        refLibrary = System.Reflection.Assembly.LoadFrom(strPath & "\" & dllFileName)
        externeModule = refLibrary.GetModule(dllFileName)
        ' The type name assumes the namespace equals the file name without ".dll", e.g. Foo.dll
        ' with Form MainForm gives Foo.MainForm.
        externeFormName = Replace(dllFileName, ".dll", "")
        typeRes = externeModule.GetType(externeFormName & "." & selFormName)

        ' TopLevel must be False before the form is added to winFrame.Controls, because WinForms
        ' refuses to add a top-level form as a child control.
        externeForm = System.Activator.CreateInstance(typeRes)
        With externeForm
            .TopLevel = False
            .Visible = True
        End With
        winFrame.Controls.Add(externeForm)
        ' Fill docking makes the plugin form track winFrame's size.
        externeForm.Dock = DockStyle.Fill
    End Sub

    Public Sub LoadAbout(ByVal sender As Object, ByVal e As EventArgs)
        Dim formAbout As New About
        formAbout.StartPosition = FormStartPosition.CenterScreen
        ' Shown modeless with this window as owner, so a new About window opens on each click.
        formAbout.Show(Me)
    End Sub

    Public Sub LoadSettings(ByVal sender As Object, ByVal e As EventArgs)
        Dim formSettings As New settings
        formSettings.Show(Me)
    End Sub

    Private Sub rtbOther_ItemClick(ByVal sender As Object, ByVal e As EventArgs) Handles rtbOther.ItemClick
        Dim sndBtn As Object

        ' The Tag strings come from frmMain_Load and are matched with case sensitivity.
        sndBtn = sender.tag
        ' Tags not listed here fall into the empty Case Else and do nothing.
        Select Case sndBtn
            Case "About"
                Me.LoadAbout(sender, e)
            Case "Settings"
                Me.LoadSettings(sender, e)
            Case "Exit"
                End
            Case "Web"
                Me.callWebsite(sender, e)
            Case Else

        End Select
    End Sub

    Private Sub rtbFunction_ItemClick(ByVal sender As Object, ByVal e As EventArgs) Handles rtbFunction.ItemClick
        ' Every rtbFunction click is treated as a plugin selection, using the clicked item's Tag
        ' as the index.
        Me.LoadForm(sender, e)
    End Sub

    Private Sub SilverStyle(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSilverStyle.Click
        ' These three handlers change the scheme for the running session only; nothing here writes
        ' My.Settings.Style.
        RibbonControl1.Office2007ColorTable = DevComponents.DotNetBar.Rendering.eOffice2007ColorScheme.Silver
    End Sub

    Private Sub BlueStyle(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBlueStyle.Click
        RibbonControl1.Office2007ColorTable = DevComponents.DotNetBar.Rendering.eOffice2007ColorScheme.Blue
    End Sub

    Private Sub BlackStyle(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBlackStyle.Click
        RibbonControl1.Office2007ColorTable = DevComponents.DotNetBar.Rendering.eOffice2007ColorScheme.Black
    End Sub

    Private Sub ButtonItem13_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem13.Click
        'Exit Button
        End
    End Sub


    Private Sub ButtonItem12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem12.Click
        'Show Settings Dialog
        Me.LoadSettings(sender, e)
    End Sub


    Sub SetButtonStyle()
        Dim btnItem As DevComponents.DotNetBar.ButtonItem

        ' The typed loop variable means any non-ButtonItem in Items would raise an
        ' InvalidCastException.
        For Each btnItem In Me.rtbFunction.Items
            btnItem.ButtonStyle = My.Settings.ButtonStyle
        Next

        For Each btnItem In Me.rtbOther.Items
            btnItem.ButtonStyle = My.Settings.ButtonStyle
        Next
    End Sub

    Private Sub RibbonControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonControl1.Click

    End Sub

    Private Sub frmMain_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        ' Top is stored in X and Left in Y, and frmMain_Load reads them back in the same pairing;
        ' Save persists the values after every move or resize.
        My.Settings.X = Me.Top
        My.Settings.Y = Me.Left
        My.Settings.Hight = Me.Height
        My.Settings.Width = Me.Width
        My.Settings.Save()
    End Sub
End Class
