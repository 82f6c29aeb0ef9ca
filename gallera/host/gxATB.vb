' Main host window: at startup it loads the add-in and plugin engines, lists them, and builds one
' toolbar button and one menu item per plugin. Clicking one loads the plugin's DLL by reflection
' and hosts its form. My.Settings.FrameType decides where the form goes: 0 docks a single form in
' winFrame, any other value adds a new tab to tabFrame. Each button's Tag holds the plugin's index
' into pPeeEngine.plugins, and GetPluginValue uses it to read the DLL and form names. Window
' bounds are saved on every resize and restored on load. Menu and toolbar captions are replaced
' from a language file once the form is shown, after Load has created the items it looks up by
' name.
Imports System.ComponentModel
Imports System.Reflection
Imports Un4seen
Imports System.IO
Imports Un4seen.Bass
Imports Un4seen.Bass.AddOn

Namespace host
Public Class gxATB

    ''' <summary>
    ''' The one plugin form docked in winFrame when FrameType is 0; it is closed and replaced on
    ''' each new load.
    ''' </summary>
    Dim externeForm As Form
    Private WithEvents pPeeEngine As New pluginEngine
    Private WithEvents aPeeEngine As New addinEngine
    ''' <summary>
    ''' File name of the DLL loaded last; LoadForm returns early in both modes when the clicked
    ''' plugin names this same DLL.
    ''' </summary>
    Dim currentDll As String
    Private allowedSuffix() As String
    Private allowedFormat() As String
    Private lAskOnClose As Boolean = True
    ''' <summary>
    ''' Count of forms docked in winFrame, raised after docking and lowered only after a close
    ''' succeeds; above zero, the user is asked before a replacement.
    ''' </summary>
    Public openWindow As Integer = 0
    Private mTabCount As Integer = 0
    ''' <summary>
    ''' Pipe-delimited captions of open tabs, e.g. "|Player||Mixer|"; searching for "|Play|" then
    ''' fails, so one caption never matches inside another.
    ''' </summary>
    Private strOpenTabs As String

    Structure mySetting
        Public Toolbar As Integer
        Public OS As String
        Public Language As String
    End Structure
    Dim mySett As mySetting

#Region "Form"


    ''' <summary>
    ''' Shared Click handler for every plugin button and menu item; sender.Tag must be the plugin
    ''' index set in LoadAddInToBar.
    ''' </summary>
    Public Sub LoadForm(sender As Object, e As EventArgs)
        Dim pDll As String
        Dim pFormName As String
        Dim pFormNameLong As String
        Dim pPath As String
        Dim pluginAssembly As Assembly
        Dim FormsModule As [Module]
        Dim pWindow As Type
        Dim pResp As Integer
        'close if same window
        If My.Settings.FrameType = 0 Then
            If openWindow > 0 Then
                ' The question comes before the same-DLL check, so clicking the plugin already
                ' shown still prompts, then returns without change.
                pResp = MsgBox("Close current windows?", vbYesNo, "Question")
                If pResp = vbNo Then
                    Exit Sub
                End If
            End If
            pDll = GetPluginValue("dll", sender.tag)
            pFormName = GetPluginValue("Form", sender.tag)
            If currentDll = pDll Then
                Exit Sub
            End If
            currentDll = pDll
            ' On the first load externeForm is still Nothing, so Close throws; the empty Catch
            ' skips the decrement and openWindow stays correct.
            Try
                externeForm.Close()
                openWindow = openWindow - 1
            Catch ex As Exception

            End Try
            pPath = My.Application.Info.DirectoryPath
            ' The DLL is loaded from the executable's directory by file name, and the module is
            ' looked up by that same file name.
            pluginAssembly = Assembly.LoadFrom(pPath & "/" & pDll)
            FormsModule = pluginAssembly.GetModule(pDll)

            ' The type name is the DLL name without ".dll" plus the form name, e.g. "Player.dll"
            ' with Form "frmMain" gives "Player.frmMain".
            pFormNameLong = Replace(pDll, ".dll", "")
            pWindow = FormsModule.GetType(pFormNameLong & "." & pFormName)
            externeForm = Activator.CreateInstance(pWindow)
            With externeForm
                ' A Form must stop being top level before it can be added as a child control, and
                ' it must be made visible to show inside the container.
                .TopLevel = False
                .Visible = True
            End With
            winFrame.Controls.Add(externeForm)
            externeForm.Dock = DockStyle.Fill
            openWindow = openWindow + 1
        Else
            'Form is tab
            If InStr(strOpenTabs, "|" & sender.ToString & "|") > 0 Then
                Exit Sub
            End If
            pDll = GetPluginValue("dll", sender.tag)
            pFormName = GetPluginValue("Form", sender.tag)
            Dim oPluginForm As New Form
            ' This applies in tab mode too: a plugin from the DLL loaded last is not opened, even
            ' when its caption passed the check above.
            If currentDll = pDll Then
                Exit Sub
            End If
            currentDll = pDll
            pPath = My.Application.Info.DirectoryPath
            pluginAssembly = Assembly.LoadFrom(pPath & "/" & pDll)
            FormsModule = pluginAssembly.GetModule(pDll)

            pFormNameLong = Replace(pDll, ".dll", "")
            pWindow = FormsModule.GetType(pFormNameLong & "." & pFormName)
            oPluginForm = Activator.CreateInstance(pWindow)
            With oPluginForm
                .TopLevel = False
                .Visible = True
            End With
            tabFrame.Visible = True
            Dim oTabPage As New TabPage
            oTabPage.Text = sender.ToString
            oTabPage.Tag = sender.ToString
            tabFrame.TabPages.Add(oTabPage)
            ' The page just added is the last one, at index TabCount - 1.
            tabFrame.TabPages.Item(tabFrame.TabCount() - 1).Controls.Add(oPluginForm)
            oPluginForm.Dock = DockStyle.Fill
            ' Recording the caption makes a second click on the same item return at the caption
            ' check.
            strOpenTabs = strOpenTabs & "|" & sender.ToString & "|"

        End If

    End Sub
    Public Sub LoadAbout(sender As Object, e As EventArgs)
        Dim oAbout As New About
        oAbout.Show(Me)
    End Sub
    Public Sub LoadSettings(sender As Object, e As EventArgs)
        Dim oSett As New settings
        oSett.Show(Me)
    End Sub
    ''' <summary>
    ''' Only stores the defaults; the running window keeps its current toolbar style and captions
    ''' until they are applied again.
    ''' </summary>
    Public Sub ResetSet()
        My.Settings.FrameType = 0
        My.Settings.Toolbar = 0
        My.Settings.Language = "English"
        My.Settings.Save()
    End Sub
    Public Shared ReadOnly Property IsVista() As Boolean
        Get
            Return (Environment.OSVersion.Platform = PlatformID.Win32NT) _
                And (Environment.OSVersion.Version.Major >= 6)
        End Get
    End Property

    ''' <summary>
    ''' Suspending layout while the font changes lets the form recalculate its layout once, not once
    ''' per control.
    ''' </summary>
    Private Sub SetupFontsForOs(ByVal frm As Form)
        frm.SuspendLayout()
        If gxATB.IsVista Then
            frm.Font = New Drawing.Font("Segoe UI", 8, FontStyle.Regular, GraphicsUnit.Point, 0)
        Else
            frm.Font = New Drawing.Font("Trebuchet MS", 8, FontStyle.Regular, GraphicsUnit.Point, 0)
        End If
        frm.ResumeLayout(False)
    End Sub
    Private Sub gxATB_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Register our Bass 
        Un4seen.Bass.BassNet.Registration("registration@mail.example", "YOUR-BASS-REGISTRATION-KEY")

        ' loadAddins runs first, so lblStatus ends up showing the text written by loadPlugins.
        loadAddins()
        loadPlugins()
        LoadAddInToBar()
        ' Icons are read from files next to the executable; Image.FromFile throws if one is
        ' missing, which stops the rest of Load.
        Dim btnAbout As ToolStripButton = New ToolStripButton("About", Image.FromFile(My.Application.Info.DirectoryPath & "/about.png"), AddressOf LoadAbout, "tbAbout")
        btnAbout.ToolTipText = "About"
        mToolbar.Items.Add(btnAbout)
        Dim mnuMenuAbout As ToolStripMenuItem = New ToolStripMenuItem("About", Image.FromFile(My.Application.Info.DirectoryPath & "/about.png"), AddressOf LoadAbout, "mnuAbout")
        mnuMenuAbout.ToolTipText = "Show About"
        mnuHelp.DropDownItems.Add(mnuMenuAbout)
        Dim btnSettings As ToolStripButton = New ToolStripButton("Settings", Image.FromFile(My.Application.Info.DirectoryPath & "/settings.png"), AddressOf LoadSettings, "tbSettings")
        btnSettings.ToolTipText = "Settings"
        mToolbar.Items.Add(btnSettings)
        Dim mnuSettings As ToolStripMenuItem = New ToolStripMenuItem("Settings", Image.FromFile(My.Application.Info.DirectoryPath & "/settings.png"), AddressOf LoadSettings, "mnuSettings")
        mnuSettings.ToolTipText = "Run Settings"
        mnuExtra.DropDownItems.Add(mnuSettings)
        'toolbith
        Dim btnExit As ToolStripButton = New ToolStripButton("Exit", Image.FromFile(My.Application.Info.DirectoryPath & "/exit.png"), AddressOf ExitApp, "tbExit")
        btnExit.ToolTipText = "Exit"
        mToolbar.Items.Add(btnExit)
        ' Applied after every button, including the plugin buttons, has been added, so all of them
        ' receive the chosen style.
        ChangeToolbar(My.Settings.Toolbar)
        'change Font
        SetupFontsForOs(Me)
        ' A saved height above zero means ResizeEnd has stored bounds; Manual start position makes
        ' the window open at them instead of a default place.
        If My.Settings.Hight > 0 Then
            Me.StartPosition = FormStartPosition.Manual
            Me.Top = My.Settings.X
            Me.Left = My.Settings.Y
            Me.Height = My.Settings.Hight
            Me.Width = My.Settings.Width
        End If

    End Sub

    ''' <summary>
    ''' 0 shows image and text, any other value shows the image only. The loop casts each item to
    ''' ToolStripButton, and the Try silently ends it at the first item of another type, leaving
    ''' later items unchanged.
    ''' </summary>
    Public Sub ChangeToolbar(ByVal intValue As Integer)
        If intValue = 0 Then
            Try
                For Each btn As ToolStripButton In mToolbar.Items
                    btn.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                Next
            Catch ex As Exception

            End Try
        Else
            Try
                For Each btn As ToolStripButton In mToolbar.Items
                    btn.DisplayStyle = ToolStripItemDisplayStyle.Image
                Next
            Catch ex As Exception

            End Try
        End If


    End Sub
#End Region

#Region "plugin"
    ''' <summary>
    ''' The engine's loadPlugins returns True when at least one plugin loaded; only then is
    ''' lstPlugins filled, which LoadAddInToBar depends on.
    ''' </summary>
    Private Sub loadPlugins()
        'only one pluginEngine
        If pPeeEngine.loadPlugins = True Then
            'some were loaded
            enumeratePlugins()
            lblStatus.Text = pPeeEngine.plugins.Count & " plugins were loaded!"
        Else
            'no plugins were loaded
            lblStatus.Text = "No plugins were loaded!"
        End If

    End Sub

    ''' <summary>
    ''' Writes to the same status label as loadPlugins, so its text is overwritten when loadPlugins
    ''' runs next.
    ''' </summary>
    Private Sub loadAddins()
        'only one pluginEngine
        If aPeeEngine.loadPlugins = True Then
            'some were loaded
            enumerateAddins()
            lblStatus.Text = aPeeEngine.plugins.Count & " plugins were loaded!"
        Else
            'no plugins were loaded
            lblStatus.Text = "No plugins were loaded!"
        End If

    End Sub

    Private Function applicationPath() As String
        Return Application.ExecutablePath.Substring(0, Application.ExecutablePath.LastIndexOf("/"))
    End Function

    ''' <summary>
    ''' List position i equals engine index i, and LoadAddInToBar relies on this when it stores i in
    ''' each Tag.
    ''' </summary>
    Private Sub enumeratePlugins()
        lstPlugins.Items.Clear()
        For i = 0 To pPeeEngine.plugins.Count - 1
            lstPlugins.Items.Add(pPeeEngine.plugins.Item(i).name)
        Next
    End Sub
    Private Sub enumerateAddins()
        lstAddIns.Items.Clear()
        For i = 0 To aPeeEngine.plugins.Count - 1
            lstAddIns.Items.Add(aPeeEngine.plugins.Item(i).Name)
        Next
    End Sub
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        ' SelectedIndex is -1 when nothing is selected, so no message is shown.
        If lstPlugins.SelectedIndex <> -1 Then
            MsgBox(pPeeEngine.plugins.Item(lstPlugins.SelectedIndex).name)
        End If
    End Sub


    ''' <summary>
    ''' Maps a key to one plugin field; keys are case-sensitive ("Icon" and "Form" are capitalised),
    ''' and an unknown key returns an empty string.
    ''' </summary>
    Public Function GetPluginValue(strValueName As String, plgIndex As Integer) As String
        Dim RetValue As String
        RetValue = ""

        Select Case strValueName

            Case "name"
                RetValue = pPeeEngine.plugins.Item(plgIndex).name
            Case "version"
                RetValue = pPeeEngine.plugins.Item(plgIndex).version
            Case "copyright"
                RetValue = pPeeEngine.plugins.Item(plgIndex).copyright
            Case "dll"
                RetValue = pPeeEngine.plugins.Item(plgIndex).dll
            Case "Icon"
                RetValue = pPeeEngine.plugins.Item(plgIndex).aIcon
            Case "ButtonText"
                RetValue = pPeeEngine.plugins.Item(plgIndex).aButtonText
            Case "Form"
                RetValue = pPeeEngine.plugins.Item(plgIndex).aForm

        End Select
        Return RetValue
    End Function

    ''' <summary>
    ''' Same lookup for add-ins; "format" comes from the add-in's GetFormatLong.
    ''' </summary>
    Public Function GetAddinValue(strValueName As String, plgIndex As Integer) As String
        Dim RetValue As String
        RetValue = ""

        Select Case strValueName

            Case "name"
                RetValue = aPeeEngine.plugins.Item(plgIndex).Name
            Case "format"
                RetValue = aPeeEngine.plugins.Item(plgIndex).GetFormatLong
            Case "dll"
                RetValue = aPeeEngine.plugins.Item(plgIndex).dll

        End Select
        Return RetValue
    End Function
#End Region

#Region "toolbar"

    ''' <summary>
    ''' End stops the process at once, without raising the form's closing events.
    ''' </summary>
    Public Sub ExitApp(sender As Object, e As EventArgs)
        End
    End Sub
    ''' <summary>
    ''' For each listed plugin, adds a toolbar button and a menu item that both call LoadForm, carry
    ''' the plugin index in Tag and are keyed by the button text.
    ''' </summary>
    Private Sub LoadAddInToBar()
        Dim i As Integer
        Dim pForm As String
        Dim pIcon As String
        Dim pText As String
        Dim btnPlugin As ToolStripButton
        Dim mnuPlugin As ToolStripMenuItem
        Dim pForms As EventHandler
        pForms = AddressOf LoadForm

        ' Iterates lstPlugins, not the engine, so it must run after loadPlugins has filled the
        ' list.
        For i = 0 To lstPlugins.Items.Count - 1
            pText = GetPluginValue("ButtonText", i)
            pIcon = GetPluginValue("Icon", i)
            pForm = GetPluginValue("Form", i)
            With Me.mToolbar
                btnPlugin = New ToolStripButton(pText, Image.FromFile(My.Application.Info.DirectoryPath & "/" & pIcon), pForms, pText)
                btnPlugin.ToolTipText = pText
                btnPlugin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
                btnPlugin.Tag = i
                .Items.Add(btnPlugin)

            End With
            With Me.mnuFunction
                mnuPlugin = New ToolStripMenuItem(pText, Image.FromFile(My.Application.Info.DirectoryPath & "/" & pIcon), pForms, pText)
                mnuPlugin.ToolTipText = pText

                mnuPlugin.Tag = i
                Me.mnuFunction.DropDownItems.Add(mnuPlugin)

            End With
        Next

    End Sub
    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles mnuExit.Click
        End
    End Sub

    Public Sub LoadLan(strLanguage As String)
        ' With Resume Next, each failing statement is skipped, so a missing file or a short line
        ' leaves the captions it would set unchanged.
        On Error Resume Next
        Dim strLine As String
        Dim filename As String
        Dim linevalue() As String
        Dim iLine As Integer
        filename = My.Application.Info.DirectoryPath & "\Language\" & strLanguage & ".lng"
        Dim reader As StreamReader
        reader = New StreamReader(filename)
        ' The first nine lines are a header; the twelve lines after them are read in a fixed
        ' order.
        For iLine = 1 To 9
            strLine = reader.ReadLine()
        Next
        strLine = reader.ReadLine
        ' Appending "" turns Nothing at end of file into an empty string. "Menu=File" splits into
        ' ("Menu", "File") and index 1 becomes the caption; a value with its own "=" is cut there.
        linevalue = (strLine & "").Split(New Char(0) {"="})
        mnuFile.Text = linevalue(1)
        strLine = reader.ReadLine
        linevalue = (strLine & "").Split(New Char(0) {"="})
        mnuFile.DropDownItems("mnuExit").Text = linevalue(1)
        'Functiom
        strLine = reader.ReadLine
        linevalue = (strLine & "").Split(New Char(0) {"="})
        mnuFunction.Text = linevalue(1)
        'Extra
        strLine = reader.ReadLine
        linevalue = (strLine & "").Split(New Char(0) {"="})
        mnuExtra.Text = linevalue(1)
        'Extra/Settings
        strLine = reader.ReadLine
        linevalue = (strLine & "").Split(New Char(0) {"="})
        mnuExtra.DropDownItems("mnuSettings").Text = linevalue(1)
        '/Help
        strLine = reader.ReadLine
        linevalue = (strLine & "").Split(New Char(0) {"="})
        mnuHelp.Text = linevalue(1)
        strLine = reader.ReadLine
        linevalue = (strLine & "").Split(New Char(0) {"="})
        mnuHelp.DropDownItems("mnuOnlineHelp").Text = linevalue(1)
        strLine = reader.ReadLine
        linevalue = (strLine & "").Split(New Char(0) {"="})
        mnuHelp.DropDownItems("mnuAbout").Text = linevalue(1)
        '/toolbar 1
        strLine = reader.ReadLine
        linevalue = (strLine & "").Split(New Char(0) {"="})
        ' For toolbar lines the key is used as the item's Name, e.g. "tbExit=Quit" renames the
        ' item named tbExit; only three toolbar lines are read.
        mToolbar.Items(linevalue(0)).Text = linevalue(1)
        'toolbar 2
        strLine = reader.ReadLine
        linevalue = (strLine & "").Split(New Char(0) {"="})
        mToolbar.Items(linevalue(0)).Text = linevalue(1)
        'toolbar 3
        strLine = reader.ReadLine
        linevalue = (strLine & "").Split(New Char(0) {"="})
        mToolbar.Items(linevalue(0)).Text = linevalue(1)
        reader.Close()

    End Sub


#End Region


#Region "Events"
    Private Sub pPeeEngine_pluginAdded(oPath As String, oType As String) Handles pPeeEngine.pluginAdded
        'code to run when a new type of plugin is added
        Console.WriteLine("Plugin added :: " & oPath & "." & oType)
    End Sub

    Private Sub pPeeEngine_pluginNotAdded(oPath As String, oType As String) Handles pPeeEngine.pluginNotAdded
        'code to run when a plugin is not added
        Console.WriteLine("Plugin not added :: " & oPath & "." & oType)
    End Sub

    Private Sub gxATB_ResizeEnd(sender As Object, e As EventArgs) Handles MyBase.ResizeEnd
        ' X stores Top and Y stores Left, the same pairing Load uses to restore them; saving
        ' happens at the end of every move or resize.
        My.Settings.X = Me.Top
        My.Settings.Y = Me.Left
        My.Settings.Hight = Me.Height
        My.Settings.Width = Me.Width
        My.Settings.Save()
    End Sub

    Private Sub gxATB_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Shown fires after Load, so the About and Settings items that LoadLan looks up by name
        ' already exist.
        LoadLan(My.Settings.Language)
    End Sub

    Private Sub tabFrame_Click(sender As Object, e As EventArgs)
        If My.Settings.FrameType = 1 Then
            'tab frame
        End If
    End Sub

    Private Sub tabFrame_MouseUp(sender As Object, e As MouseEventArgs) Handles tabFrame.MouseUp
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
        End If
    End Sub

    Public Sub SetMainCaption(strValue As String)
        Me.Text = strValue
    End Sub
#End Region

End Class
End Namespace
