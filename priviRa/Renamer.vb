' Renames media files from their tags, and writes tags parsed from file names, inside a form that
' browses drives and folders. The folder tree fills lazily when a node is expanded or clicked;
' LoadDirectories then lists the folder's supported files in lView, and SelectNode fills the tag
' fields and both previews. For Tag to Filename, ParseDirective splits the pattern into the shared
' arrays mDirec and mSep and the count iCount, and RenameFile must run after it to build each name
' from the tag, optionally renaming the file and updating the database. For Filename to Tag,
' RenameFromFile matches the txtSetting pattern against the name, applies the lvReplace rules and
' FormatChar casing, and then either fills the Sample box or saves the tag. Patterns, case options
' and both replace lists persist in My.Settings.
Imports System.Data.SQLite
Imports priviRa.Functions
Imports DevComponents.AdvTree
Imports Microsoft.VisualBasic.ApplicationServices
Imports Microsoft.VisualBasic.Devices
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Security.Permissions
Imports System.Security.Cryptography
Imports System.Net.NetworkInformation
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.Editors
Imports System.Collections.Generic

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Renamer
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' The optOnly radios pick the case used by Tag to Filename; SaveTagCharacter stores the choice
    ''' as TagCharacter 1, 2 or 3, which RenameFile reads back.
    ''' </summary>
    Friend WithEvents optOnlyFirst As System.Windows.Forms.RadioButton
    Friend WithEvents optOnlyUp As System.Windows.Forms.RadioButton
    Friend WithEvents optOnlyLow As System.Windows.Forms.RadioButton
    Friend WithEvents GroupPanel4 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents cmbTrackFormat As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents GroupPanel6 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents btnHelp As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtSetting As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents GroupPanel7 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lblYear As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblTrack As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblArtist As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblAlbum As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblTitle As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblFile As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents GroupPanel8 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents btnRemove As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' Replace rules for Filename to Tag: RenameFromFile applies them to album, artist and title,
    ''' and saveReplace stores them under TagToFilenameReplace.
    ''' </summary>
    Friend WithEvents lvReplace As DevComponents.AdvTree.AdvTree
    Friend WithEvents ColumnHeader7 As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents ColumnHeader8 As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents NodeConnector4 As DevComponents.AdvTree.NodeConnector
    Friend WithEvents ElementStyle5 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents btnAdd As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupPanel9 As DevComponents.DotNetBar.Controls.GroupPanel
    ''' <summary>
    ''' The optLow, optUp and optFirst radios pick the case used by Filename to Tag; FormatChar
    ''' reads the radios themselves, and optChar_Click stores them as FilenameToTag_Char.
    ''' </summary>
    Friend WithEvents optFirst As System.Windows.Forms.RadioButton
    Friend WithEvents optUp As System.Windows.Forms.RadioButton
    Friend WithEvents optLow As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' When checked, btnOK2_Click only previews names; RenameFile then returns an empty string, so
    ''' no node or database row changes.
    ''' </summary>
    Friend WithEvents chkRename As DevComponents.DotNetBar.Controls.CheckBoxX
    ''' <summary>
    ''' Counts the files handled by btnOK2_Click; pgFilenameToTag does the same for btnOK_Click.
    ''' </summary>
    Friend WithEvents ProgressBar1 As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem3 As DevComponents.Editors.ComboItem
    Friend WithEvents btnAdd2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnRemove2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnOK As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' Read by btnOK2_Click only when a file was actually renamed.
    ''' </summary>
    Friend WithEvents chkUpdateDatabase As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents pgFilenameToTag As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Private _RightAlignFileSizeStyle As DevComponents.DotNetBar.ElementStyle
    Const MaxLevel As Integer = 2
    ''' <summary>
    ''' Set in Renamer_Load and handed to ExecuteNonQuery as the database location for every rename
    ''' update.
    ''' </summary>
    Dim dbPath As String
    ''' <summary>
    ''' Filled by ParseDirective at indices 1 to iCount, with index 0 left unused: mDeli holds the
    ''' position of each placeholder's "%" in the lowered pattern, mDirec the two-character
    ''' placeholder, and mSep the literal text that follows it up to the next placeholder. The
    ''' arrays hold at most 255 placeholders.
    ''' </summary>
    Dim mDeli(0 To 255) As Integer
    Dim mDirec(0 To 255) As String
    Dim mSep(0 To 255) As String
    ''' <summary>
    ''' Number of placeholders found by the most recent ParseDirective; RenameFile loops from 1 to
    ''' this value.
    ''' </summary>
    Dim iCount As Long

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub


    Private Sub Renamer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The drive roots are added first; their folders and files load only when a node is
        ' expanded or clicked.
        LoadRootTree()
        ' A path under the user's My Documents folder, used by btnOK2_Click for its database
        ' updates.
        dbPath = Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "PelraVexTranscoder")
        txtSettings2.Text = My.Settings.TagToFilename
        cmbTrackFormat.Text = My.Settings.TrackFormat
        ' If this assignment changes the text, txtSetting_TextChanged runs, saves the value back
        ' and calls TestRenaming; while lblFile is still empty the FileInfo constructor throws,
        ' and TestRenaming's Catch absorbs it.
        txtSetting.Text = My.Settings.FilenameToTag_Setting

        ' Values other than 1 to 3 leave the radios as the designer set them. Setting Checked
        ' raises CheckedChanged, which saves TagCharacter again; its preview part is skipped while
        ' txtOldFilename is still empty.
        Select Case My.Settings.TagCharacter
            Case 1
                optOnlyLow.Checked = True
            Case 2
                optOnlyUp.Checked = True
            Case 3
                optOnlyFirst.Checked = True
        End Select

        ' Unlike the optOnly radios, these are handled on Click, so checking them here does not
        ' run optChar_Click.
        Select Case My.Settings.FilenameToTag_Char
            Case 1
                optLow.Checked = True
            Case 2
                optUp.Checked = True
            Case 3
                optFirst.Checked = True
        End Select

        ' loadReplace appends to both lists without clearing them, so it runs once, here.
        loadReplace()
    End Sub

    Private Sub txtOldFilename_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOldFilename.TextChanged
        ' Selecting a file puts its path here; the Tag to Filename preview then shows the new name
        ' in txtNewFilename without renaming anything.
        If txtOldFilename.Text = "" Then Exit Sub
        ParseDirective(txtSettings2.Text, txtOldFilename.Text, False)
        RenameFile(txtOldFilename.Text, False)
    End Sub

    ''' <summary>
    ''' Each CheckedChanged handler calls this, including the one for the radio being unchecked, and
    ''' each call stores whichever radio is checked at that moment, so the saved value ends up
    ''' matching the final state.
    ''' </summary>
    Sub SaveTagCharacter()
        If optOnlyLow.Checked = True Then My.Settings.TagCharacter = 1
        If optOnlyUp.Checked = True Then My.Settings.TagCharacter = 2
        If optOnlyFirst.Checked = True Then My.Settings.TagCharacter = 3

        My.Settings.Save()
    End Sub


    ''' <summary>
    ''' Applies Tag to Filename to every selected file in lView, then optionally moves the node and
    ''' the database rows to the new path.
    ''' </summary>
    Private Sub btnOK2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK2.Click
        Dim OldFilename As String
        Dim NewFilename As String
        Dim NewDirectoryName As String
        Dim NewName As String
        Dim FullName As String
        Dim vInfo As FileInfo
        Dim SQL As String

        With Me.lView
            ' The bar's maximum is the selected count, and the loop visits all nodes but advances
            ' the bar only for selected ones, so it ends full.
            Dim x As Long = Me.lView.SelectedNodes.Count
            ProgressBar1.Maximum = x
            ProgressBar1.Value = 0
            For Each Node As DevComponents.AdvTree.Node In .Nodes
                If Node.IsSelected Then
                    OldFilename = Node.Tag
                    ' The pattern is parsed again for each file so the shared arrays that
                    ' RenameFile reads match txtSettings2 at that moment.
                    ParseDirective(txtSettings2.Text, OldFilename, False)

                    NewFilename = ""
                    ' chkRename unchecked means a real rename (mRename True); checked means
                    ' preview only.
                    If chkRename.Checked = False Then
                        NewFilename = RenameFile(OldFilename, True)
                    Else
                        NewFilename = RenameFile(OldFilename, False)
                    End If

                    ' RenameFile returns an empty string when the file is missing, when the target
                    ' already exists (which includes a new name equal to the old one) or in
                    ' preview mode, so the node keeps its old path in those cases.
                    If NewFilename <> "" And chkRename.Checked = False Then
                        Node.Text = NewFilename
                        Node.Tag = NewFilename
                    End If

                    ' Both tables are matched on the old full path. Each value is wrapped in
                    ' double quotes with inner double quotes doubled, so a path a"b.mp3 is written
                    ' as "a""b.mp3".
                    If chkUpdateDatabase.Checked <> False And NewFilename <> "" Then
                        vInfo = New FileInfo(NewFilename)
                        NewDirectoryName = vInfo.DirectoryName
                        NewName = vInfo.Name
                        FullName = vInfo.FullName

                        SQL = "Update files set FullName=" & Chr(34) & Replace(FullName, Chr(34), Chr(34) & Chr(34)) & Chr(34) & ", ShortName=" & Chr(34) & Replace(NewName, Chr(34), Chr(34) & Chr(34)) & Chr(34) & ", Path=" & Chr(34) & Replace(NewDirectoryName, Chr(34), Chr(34) & Chr(34)) & Chr(34) & " where FullName = " & Chr(34) & Replace(OldFilename, Chr(34), Chr(34) & Chr(34)) & Chr(34)
                        ExecuteNonQuery(SQL, dbPath)
                        SQL = "Update Playlist set FullName=" & Chr(34) & Replace(FullName, Chr(34), Chr(34) & Chr(34)) & Chr(34) & " where FullName = " & Chr(34) & Replace(OldFilename, Chr(34), Chr(34) & Chr(34)) & Chr(34)
                        ExecuteNonQuery(SQL, dbPath)
                    End If
                    ProgressBar1.Value = ProgressBar1.Value + 1
                End If
            Next

        End With
    End Sub


    ''' <summary>
    ''' Builds a new name for strFilename from its tag using the arrays left by ParseDirective,
    ''' always shows it in txtNewFilename, and renames the file only when mRename is True. It
    ''' returns the new full path after a rename, and an empty string otherwise.
    ''' </summary>
    Public Function RenameFile(ByVal strFilename As String, ByVal mRename As Boolean) As String
        Dim strname As String = ""
        Dim strnewfilename As String = ""
        Dim gt As GenericTag
        Dim iloop As Long
        Dim chr As String

        Dim i As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(strFilename)

        ' GetFileInfo does not require the file to exist; a missing file leaves txtNewFilename as
        ' it was and returns the empty string.
        If Not i.Exists Then
            Return strnewfilename
        End If

        Dim strPath As String = i.DirectoryName
        Dim strFile As String = i.Name
        Dim strExt As String = i.Extension

        gt = New GenericTag(i.FullName)
        gt.ReadFromTag()

        ' For pattern "%n - %t" with track 7, title "Song" and format "##", slot 1 adds "07" and
        ' its separator " - ", and slot 2 adds "Song", giving "07 - Song". Text before the first
        ' placeholder never reaches the name, and text after the last one is dropped because that
        ' slot's separator was never set.
        For iloop = 1 To iCount
            chr = mDirec(CInt(iloop))
            If chr = "%a" Then
                strname &= gt.Album
            ElseIf chr = "%i" Then
                strname &= gt.FirstPerformer
            ElseIf chr = "%n" Then
                ' A non-numeric track adds nothing, and so does a TrackFormat that matches none of
                ' the three exact combo texts.
                If IsNumeric(gt.Track) Then
                    If My.Settings.TrackFormat = "# (1,2,3 .... 11,12)" Then
                        strname &= CStr(gt.Track)
                    End If
                    If My.Settings.TrackFormat = "## (01, 02, 03, ... 11, 12)" Then
                        strname &= Format(CLng(gt.Track), "00")
                    End If
                    If My.Settings.TrackFormat = "### (001, 002, 003, ... 011, 012)" Then
                        strname &= Format(CLng(gt.Track), "000")
                    End If
                End If
            ElseIf chr = "%y" Then
                strname &= CStr(gt.Year)
            ElseIf chr = "%t" Then
                strname &= gt.Title
            ElseIf chr = "%c" Then
                strname &= gt.Comment
            ElseIf chr = "%g" Then
                strname &= gt.FirstGenre
            End If

            ' The reset value "0" marks an unset separator; a separator that is literally "0", as
            ' in "%n0%t", is skipped the same way.
            If Not mSep(CInt(iloop)) = "0" Then
                strname &= mSep(CInt(iloop))
            End If

        Next
        'change type of string
        Select Case My.Settings.TagCharacter
            Case CStr(1)
                strname = LCase(strname)
            Case CStr(2)
                strname = UCase(strname)
            Case CStr(3)
                ' Capitalises the character after each space and leaves everything else as it is:
                ' "01 - my song" becomes "01 - My Song". Each rebuild keeps the length, so the
                ' loop bound stays valid.
                Dim i2 As Long
                For i2 = 1 To Len(strname)
                    If Mid(strname, CInt(i2), 1) = " " Then
                        strname = Mid(strname, 1, CInt(i2)) & UCase(Mid(strname, CInt(i2 + 1), 1)) & Mid(strname, CInt(i2 + 2), Len(strname) - 2)
                    End If
                Next
        End Select

        ' Disallowed characters become spaces first, then the lvReplace2 rules run on the result.
        strname = RemoveUnChars(strname)
        strname = ReplaceUnChars(strname)

        ' The original extension, dot included, is kept, and the file stays in its folder. An
        ' empty pattern leaves strname empty, giving a name of just ".mp3".
        strname = Path.Combine(strPath, strname & strExt)

        txtNewFilename.Text = strname

        If mRename Then
            Dim filename As New FileInfo(txtNewFilename.Text)
            ' An existing target stops the rename, so an existing file is never overwritten.
            If filename.Exists Then Return strnewfilename
            Rename(strFilename, txtNewFilename.Text)
            strnewfilename = txtNewFilename.Text
        End If
        RenameFile = strnewfilename
    End Function

    ''' <summary>
    ''' Scans the lowered pattern for the placeholders %a, %i, %n, %y, %t, %c and %g, and records
    ''' each one with the literal text between it and the next one in the shared arrays; RenameFile
    ''' reads them afterwards.
    ''' </summary>
    Public Function ParseDirective(ByVal strDirective As String, ByVal strFilename As String, ByVal bWrite As Boolean) As Boolean
        Dim i As Long
        Dim bCanConvert As Boolean
        Dim chr As String

        ' Clears the slots used by the previous pattern so that a shorter new pattern does not
        ' inherit stale placeholders or separators; the last slot's separator is never assigned
        ' and relies on this reset.
        For i = 1 To iCount
            mDeli(CInt(i)) = CInt(0)
            mSep(CInt(i)) = CStr(0)
            mDirec(CInt(i)) = CStr(0)
        Next
        iCount = 0

        ' Lowering makes placeholders case-insensitive, but separators are lowered too: "%n - Live
        ' %t" yields the separator " - live ".
        strDirective = LCase(strDirective)

        For i = 1 To Len(strDirective)
            chr = Mid(strDirective, CInt(i), 1)
            If chr = "%" Then
                Select Case Mid(strDirective, CInt(i + 1), 1)
                    Case "a"
                        bCanConvert = True
                    Case "i"
                        bCanConvert = True
                    Case "n"
                        bCanConvert = True
                    Case "y"
                        bCanConvert = True
                    Case "t"
                        bCanConvert = True
                    Case "c"
                        bCanConvert = True
                    Case "g"
                        bCanConvert = True
                    ' An unknown code such as "%x" is not a placeholder, so it stays inside the
                    ' surrounding separator; "%n %x %t" gives the separator " %x ". A "%" at the
                    ' very end reads an empty next character and lands here too.
                    Case Else
                        bCanConvert = False
                End Select

                If bCanConvert Then
                    iCount += 1
                    mDeli(CInt(iCount)) = CInt(i)
                    mDirec(CInt(iCount)) = Mid(strDirective, CInt(i), 2)
                    If iCount > 1 Then
                        ' When the second placeholder of "%n - %t" is found at position 6, the
                        ' first separator starts just after "%n" (position 3) and runs 6 - 1 - 2 =
                        ' 3 characters, giving " - ".
                        mSep(CInt(iCount - 1)) = Mid(strDirective, CInt(mDeli(CInt(iCount - 1)) + 2), mDeli(CInt(iCount)) - mDeli(CInt(iCount - 1)) - 2)
                    End If
                End If

            End If
        Next

    End Function

    ''' <summary>
    ''' RenameFile reads TrackFormat from My.Settings rather than from the combo box, so the setting
    ''' is saved before the preview is rebuilt.
    ''' </summary>
    Private Sub cmbTrackFormat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTrackFormat.SelectedIndexChanged
        My.Settings.TrackFormat = cmbTrackFormat.Text
        My.Settings.Save()
        If txtOldFilename.Text <> "" Then
            ParseDirective(txtSettings2.Text, txtOldFilename.Text, False)
            RenameFile(txtOldFilename.Text, False)
        End If
    End Sub
    ''' <summary>
    ''' SaveTagCharacter must run before RenameFile, which reads the case option from My.Settings.
    ''' </summary>
    Private Sub optOnlyLow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOnlyLow.CheckedChanged
        SaveTagCharacter()
        If txtOldFilename.Text <> "" Then
            ParseDirective(txtSettings2.Text, txtOldFilename.Text, False)
            RenameFile(txtOldFilename.Text, False)
        End If
    End Sub
    Private Sub optOnlyUp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOnlyUp.CheckedChanged
        SaveTagCharacter()
        If txtOldFilename.Text <> "" Then
            ParseDirective(txtSettings2.Text, txtOldFilename.Text, False)
            RenameFile(txtOldFilename.Text, False)
        End If
    End Sub
    Private Sub optOnlyFirst_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOnlyFirst.CheckedChanged
        SaveTagCharacter()
        If txtOldFilename.Text <> "" Then
            ParseDirective(txtSettings2.Text, txtOldFilename.Text, False)
            RenameFile(txtOldFilename.Text, False)
        End If
    End Sub
    ''' <summary>
    ''' Lists the Tag to Filename placeholders, the same set that ParseDirective accepts.
    ''' </summary>
    Private Sub btnHelp2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp2.Click
        Dim strMsg As String = "Using Settings : " & vbLf & vbLf
        strMsg &= "--------------------------------------" & vbLf
        strMsg &= "%a = Album" & vbLf
        strMsg &= "%i = Artist" & vbLf
        strMsg &= "%n = Track" & vbLf
        strMsg &= "%y = Year" & vbLf
        strMsg &= "%t = Title" & vbLf
        strMsg &= "%c = Comment" & vbLf
        strMsg &= "%g = Genre" & vbLf
        strMsg &= "--------------------------------------" & vbLf & vbLf
        MsgBox(strMsg, MsgBoxStyle.Information, "Help")
    End Sub
    ''' <summary>
    ''' The pattern is saved when the box loses focus; the preview below reads the box directly and
    ''' does not need the saved value.
    ''' </summary>
    Private Sub txtSetting2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSettings2.LostFocus
        My.Settings.TagToFilename = txtSettings2.Text
        My.Settings.Save()
    End Sub

    Private Sub txtSetting2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSettings2.TextChanged
        If txtOldFilename.Text <> "" Then
            ParseDirective(txtSettings2.Text, txtOldFilename.Text, False)
            RenameFile(txtOldFilename.Text, False)
        End If
    End Sub


    ''' <summary>
    ''' Replaces each of the seven listed characters with a space, so the length never changes and
    ''' the loop index stays aligned: "AC/DC: Live" becomes "AC DC  Live".
    ''' </summary>
    Public Function RemoveUnChars(ByVal strFilename As String) As String

        For i As Long = 1 To Len(strFilename)
            Dim strChar As String = Mid(strFilename, CInt(i), 1)
            If strChar = ":" Or strChar = "/" Or strChar = "\" Or strChar = "*" Or strChar = "?" Or strChar = Chr(34) Or strChar = "|" Then
                strFilename = Mid(strFilename, 1, CInt(i - 1)) & " " & Mid(strFilename, CInt(i + 1), Len(strFilename) - 1)
            End If
        Next

        Return strFilename
    End Function

    ''' <summary>
    ''' Applies the lvReplace2 rules in list order, each on the output of the previous one, so "a"
    ''' to "b" followed by "b" to "c" turns "a" into "c". The before text comes from the node's Tag
    ''' and the after text is inserted as typed. A rule with an empty before text leaves the name
    ''' unchanged.
    ''' </summary>
    Public Function ReplaceUnChars(ByVal strFilename As String) As String
        Dim node As Node
        Dim strShould As String = ""
        Dim strNewShould As String = ""

        For Each node In lvReplace2.Nodes
            strShould = CStr(node.Tag)
            strNewShould = node.Cells(1).Text

            strFilename = Replace(strFilename, strShould, strNewShould)
        Next
        Return strFilename
    End Function

    ''' <summary>
    ''' Adds a Tag to Filename replace rule to lvReplace2. Only an exact single disallowed character
    ''' is refused, so "a:b" is accepted; a cancelled prompt returns an empty string, and two empty
    ''' answers are caught by the equality check.
    ''' </summary>
    Private Sub btnAdd2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd2.Click
        Dim node2 As New Node
        Dim strBefore As String = ""
        Dim strAfter As String = ""

        strBefore = InputBox("Set char to replace: ", "Replace", strBefore)

        If strBefore = ":" Or strBefore = "/" Or strBefore = "\" Or strBefore = "*" Or strBefore = "?" Or strBefore = Chr(34) Or strBefore = "|" Then
            MsgBox("The " & strBefore & " char is not allowed in filenames in Windows.", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If

        strAfter = InputBox("Set char to replace: ", "Replace", strAfter)

        If strAfter = ":" Or strAfter = "/" Or strAfter = "\" Or strAfter = "*" Or strAfter = "?" Or strAfter = Chr(34) Or strAfter = "|" Then
            MsgBox("The " & strAfter & " char is not allowed in filenames in Windows.", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If

        If strBefore = strAfter Then
            MsgBox("Please select two different chars to replace.", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If

        ' Tag repeats the before text because ReplaceUnChars reads it from there; the added cell
        ' is read back as Cells(1) for the after text.
        node2.Text = strBefore
        node2.Tag = strBefore
        node2.Cells.Add(New Cell(strAfter))
        lvReplace2.Nodes.Add(node2)

        saveReplace()
    End Sub

    ''' <summary>
    ''' Selected nodes are copied to a separate collection first, because removing nodes while
    ''' iterating over lvReplace2.Nodes would change the collection being enumerated.
    ''' </summary>
    Private Sub btnRemove2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove2.Click
        If lvReplace2.SelectedNodes.Count = 0 Then
            Exit Sub
        End If
        Dim node As New Node
        Dim nodelist As New NodeCollection

        For Each node In lvReplace2.Nodes
            If node.IsSelected Then nodelist.Add(node)
        Next

        For Each node In nodelist
            lvReplace2.Nodes.Remove(node)
        Next
        ' Both replace settings are rewritten, whichever list changed.
        saveReplace()
    End Sub

    ''' <summary>
    ''' Each rule is stored as its before text and its after text, each followed by "|", a
    ''' character both add dialogs refuse. For example, "_" to "(Space)" and "&amp;" to "+" give
    ''' "_|(Space)|&amp;|+|". loadReplace reads the string back in pairs.
    ''' </summary>
    Public Sub saveReplace()
        Dim node As Node
        Dim strReplace As String = ""

        ' Saves Text rather than Tag; the add dialogs set both to the same value.
        For Each node In lvReplace.Nodes
            strReplace &= node.Text & "|"
            strReplace &= node.Cells(1).Text & "|"
        Next

        My.Settings.TagToFilenameReplace = strReplace
        My.Settings.Save()
        strReplace = ""

        For Each node In lvReplace2.Nodes
            strReplace &= node.Text & "|"
            strReplace &= node.Cells(1).Text & "|"
        Next

        My.Settings.FilenameToTag_Replace = strReplace
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Rebuilds both replace lists from their settings. An empty setting splits into one empty
    ''' piece, so no rows are added.
    ''' </summary>
    Public Sub loadReplace()
        Dim strReplace As String = ""
        Dim i As Integer
        Dim strBef As String = ""
        Dim strAfter As String = ""

        strReplace = My.Settings.TagToFilenameReplace

        ' Step 2 walks the pairs written by saveReplace; the text after the last "|" is empty.
        ' The defaults, and rules saved before the "|", are one-character pairs.
        If InStr(strReplace, "|") = 0 Then strReplace = String.Concat(strReplace.Select(Function(c) c & "|"))
        Dim parts() As String = Split(strReplace, "|")
        ' Stopping at UBound - 1 skips the empty piece after the final "|": "_|(Space)|" splits
        ' into three pieces and yields one pair.
        For i = 0 To UBound(parts) - 1 Step 2
            Dim node As New Node
            strBef = parts(i)
            strAfter = parts(i + 1)
            node.Text = strBef
            node.Tag = strBef
            node.Cells.Add(New Cell(strAfter))
            lvReplace.Nodes.Add(node)
        Next

        strBef = ""
        strAfter = ""

        strReplace = My.Settings.FilenameToTag_Replace
        ' The same conversion as above, for the list used by Tag to Filename.
        If InStr(strReplace, "|") = 0 Then strReplace = String.Concat(strReplace.Select(Function(c) c & "|"))
        parts = Split(strReplace, "|")

        For i = 0 To UBound(parts) - 1 Step 2
            Dim node As New Node
            strBef = parts(i)
            strAfter = parts(i + 1)
            node.Text = strBef
            node.Tag = strBef
            node.Cells.Add(New Cell(strAfter))
            lvReplace2.Nodes.Add(node)
        Next

    End Sub


    ''' <summary>
    ''' Adds one root node per fixed drive, and per network or CD drive when the matching setting is
    ''' on. Tag holds the DriveInfo, which the expand handlers use to find the root folder; "C:\" is
    ''' shown as "C:".
    ''' </summary>
    Public Sub LoadRootTree()

        Dim drives As DriveInfo() = DriveInfo.GetDrives()
        Dim d As DriveInfo
        Dim NewDR As Node

        sysTree.BeginUpdate()

        For Each d In drives
            If d.DriveType = DriveType.Fixed Then
                NewDR = New Node
                NewDR.Tag = d
                NewDR.Text = d.Name.Replace("\", "")
                NewDR.Image = My.Resources.HardDrive
                NewDR.Cells.Add(New Cell("Local Disk"))
                NewDR.Cells.Add(New Cell)
                sysTree.Nodes.Add(NewDR)
                ' Shows an expand marker before any children exist, so the first expand triggers
                ' BeforeExpand and loads them.
                NewDR.ExpandVisibility = eNodeExpandVisibility.Visible
            End If

            If d.DriveType = DriveType.Network And My.Settings.LoadNASAtStart Then
                NewDR = New Node
                NewDR.Tag = d
                NewDR.Text = d.Name.Replace("\", "")
                NewDR.Image = My.Resources.harddisk_network
                NewDR.Cells.Add(New Cell("Local Disk"))
                NewDR.Cells.Add(New Cell)
                sysTree.Nodes.Add(NewDR)
                NewDR.ExpandVisibility = eNodeExpandVisibility.Visible
            End If

            If d.DriveType = DriveType.CDRom And My.Settings.LoadCDAtStart Then
                NewDR = New Node
                NewDR.Tag = d
                NewDR.Text = d.Name.Replace("\", "")
                NewDR.Image = My.Resources.cd_gold
                NewDR.Cells.Add(New Cell("Local Disk"))
                NewDR.Cells.Add(New Cell)
                sysTree.Nodes.Add(NewDR)
                NewDR.ExpandVisibility = eNodeExpandVisibility.Visible
            End If
        Next d
        sysTree.EndUpdate()

        ' A right-aligned (Far) text style, created once when the drives are listed.
        _RightAlignFileSizeStyle = New ElementStyle
        _RightAlignFileSizeStyle.TextAlignment = eStyleTextAlignment.Far

    End Sub


    ''' <summary>
    ''' bGetFile is True only while the node has no children, so subfolders are added once and later
    ''' expands just list the files again. After the first load of a drive, ExpandVisibility Auto
    ''' hides the marker if the root has no visible subfolders.
    ''' </summary>
    Private Sub systree_BeforeExpand(ByVal sender As System.Object, ByVal e As DevComponents.AdvTree.AdvTreeNodeCancelEventArgs) Handles sysTree.BeforeExpand
        Dim node As Node = e.Node
        Dim bGetFile As Boolean
        If node.Nodes.Count > 0 Then
            bGetFile = False
        Else
            bGetFile = True
        End If

        If TypeOf node.Tag Is DriveInfo Then
            sysTree.BeginUpdate()
            Dim drive As DriveInfo = CType(node.Tag, DriveInfo)
            LoadDirectories(node, drive.RootDirectory, bGetFile)
            node.ExpandVisibility = eNodeExpandVisibility.Auto
            sysTree.EndUpdate(True)

        ElseIf TypeOf node.Tag Is DirectoryInfo Then
            LoadDirectories(node, CType(node.Tag, DirectoryInfo), bGetFile)
        End If
    End Sub

    ''' <summary>
    ''' Does the same as BeforeExpand for a double-clicked node, including reloading the file list.
    ''' </summary>
    Private Sub systree_NodeDblClick(ByVal sender As System.Object, ByVal e As DevComponents.AdvTree.TreeNodeMouseEventArgs) Handles sysTree.NodeDoubleClick
        Dim node As Node = e.Node
        Dim bGetFile As Boolean
        If node.Nodes.Count > 0 Then
            bGetFile = False
        Else
            bGetFile = True
        End If

        If TypeOf node.Tag Is DriveInfo Then
            sysTree.BeginUpdate()
            Dim drive As DriveInfo = CType(node.Tag, DriveInfo)
            LoadDirectories(node, drive.RootDirectory, bGetFile)
            node.ExpandVisibility = eNodeExpandVisibility.Auto
            sysTree.EndUpdate(True)

        ElseIf TypeOf node.Tag Is DirectoryInfo Then
            LoadDirectories(node, CType(node.Tag, DirectoryInfo), bGetFile)
        End If
    End Sub

    ''' <summary>
    ''' Adds the non-hidden subfolders of directoryInfo under parent when aType is True, then
    ''' replaces the lView list with the folder's supported media files and selects the first one.
    ''' </summary>
    Private Sub LoadDirectories(ByVal parent As Node, ByVal directoryInfo As DirectoryInfo, ByVal aType As Boolean)
        Dim directories As DirectoryInfo()
        Dim d As DirectoryInfo
        Dim files As FileInfo()
        Dim fi As FileInfo
        Dim nd As Node

        If aType = True Then
            directories = directoryInfo.GetDirectories()
            For Each d In directories

                ' FileAttributes.Hidden has the value 2, so the result is 2 for hidden folders and
                ' 0 otherwise.
                Dim x As Double = CInt(d.Attributes) And 2

                If Not x = 2 Then

                    nd = New Node
                    nd.Tag = d
                    nd.Text = d.Name
                    nd.Image = My.Resources.FolderClosed
                    nd.ImageExpanded = My.Resources.FolderOpen
                    nd.Cells.Add(New Cell("Local Folder"))
                    nd.Cells.Add(New Cell(CStr(d.CreationTime)))
                    ' Every folder shows an expand marker until it is opened, since its children
                    ' are not read yet.
                    nd.ExpandVisibility = eNodeExpandVisibility.Visible
                    parent.Nodes.Add(nd)

                End If
            Next
        End If

        ' The file list always shows the folder that was opened last, even when aType is False.
        lView.Nodes.Clear()
        lView.SelectedNodes.Clear()

        files = directoryInfo.GetFiles()
        For Each fi In files
            If ProofExtension(LCase(fi.Extension)) Then
                LoadFileToList(fi.FullName)
            End If
        Next
        ' Selecting the first file lets SelectNode fill the tag fields and previews. An empty
        ' folder leaves no selection, and SelectNode then exits, keeping the previous file's
        ' details on screen.
        If lView.Nodes.Count > 0 Then
            lView.SelectedNodes.Add(lView.Nodes(0))
        End If
        SelectNode()
    End Sub

    ''' <summary>
    ''' Adds one node whose Tag and Text are both the full path; btnOK2_Click, btnOK_Click and
    ''' SelectNode read the path back from Tag.
    ''' </summary>
    Public Function LoadFileToList(ByVal strFileName As String) As Boolean
        Dim fi As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(strFileName)
        If Not ProofExtension(LCase(fi.Extension)) Then Exit Function
        Dim gt As New GenericTag(fi.FullName)
        gt.ReadFromTag()
        Dim nNode As New Node
        nNode.Tag = CStr(fi.FullName)
        nNode.Text = CStr(fi.FullName)
        nNode.Image = My.Resources.document
        lView.Nodes.Add(nNode)
        lView.Refresh()
    End Function



    ''' <summary>
    ''' Expects a lowercase extension with its dot, which is why the callers pass
    ''' LCase(fi.Extension): ".MP3" becomes ".mp3" and is accepted. An empty string, for a file
    ''' without an extension, is refused.
    ''' </summary>
    Public Shared Function ProofExtension(ByVal strExt As String) As Boolean
        Dim bCheck As Boolean = False
        If strExt = ".asf" Then bCheck = True
        If strExt = ".wma" Then bCheck = True
        If strExt = ".wmv" Then bCheck = True
        If strExt = ".avi" Then bCheck = True
        If strExt = ".flac" Then bCheck = True
        If strExt = ".mpc" Then bCheck = True
        If strExt = ".mp+" Then bCheck = True
        If strExt = ".mpp" Then bCheck = True
        If strExt = ".mpeg" Then bCheck = True
        If strExt = ".mpg" Then bCheck = True
        If strExt = ".mpe" Then bCheck = True
        If strExt = ".mpv3" Then bCheck = True
        If strExt = ".mp3" Then bCheck = True
        If strExt = ".ogg" Then bCheck = True
        If strExt = ".wav" Then bCheck = True
        If strExt = ".wv" Then bCheck = True
        If strExt = ".flac" Then bCheck = True
        If strExt = ".ape" Then bCheck = True
        If strExt = ".tta" Then bCheck = True
        If strExt = ".ofr" Then bCheck = True
        If strExt = ".ofs" Then bCheck = True
        If strExt = ".spx" Then bCheck = True
        If strExt = ".mid" Then bCheck = True
        If strExt = ".midi" Then bCheck = True
        Return bCheck
    End Function
    ''' <summary>
    ''' Only the right button opens the menu; MousePosition is in screen coordinates, which is what
    ''' the menu is shown at.
    ''' </summary>
    Public Sub ShowContext(ByVal strButton As String)
        If strButton = "Right" Then
            Dim gp As Point
            gp = New Point(MousePosition.X, MousePosition.Y)
            mnuContext.Show(gp)
        End If
    End Sub
    Private Sub lView_Mouseup(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lView.MouseUp
        ShowContext(e.Button.ToString)
    End Sub
    ''' <summary>
    ''' Shows the first selected file: its path, its tag fields and both previews. Setting
    ''' txtOldFilename triggers the Tag to Filename preview, and TestRenaming, which reads lblFile,
    ''' builds the Filename to Tag sample.
    ''' </summary>
    Public Sub SelectNode()
        Dim oNode As New DevComponents.AdvTree.Node
        Dim strFileName As String
        Dim oInformation As GenericTag
        Dim fInfo As FileInfo

        If lView.SelectedNodes.Count = 0 Then Exit Sub
        oNode = lView.SelectedNodes(0)
        strFileName = oNode.Tag

        'Read File Information


        fInfo = New FileInfo(strFileName)
        oInformation = New GenericTag(strFileName)

        oInformation.ReadFromTag()
        lblFile.Text = strFileName
        txtOldFilename.Text = fInfo.FullName

        txtIDAlbum.Text = oInformation.Album
        txtIDArtist.Text = oInformation.FirstPerformer
        ' Falls back to the album artist when the tag has no performer.
        If txtIDArtist.Text = "" Then txtIDArtist.Text = oInformation.FirstAlbumArtist
        txtIDYear.Text = oInformation.Year
        txtIDTrack.Text = oInformation.Track
        txtIDTitle.Text = oInformation.Title
        lblFile.Text = strFileName

        TestRenaming()
    End Sub
    Private Sub lView_NodeClick(ByVal sender As Object, ByVal e As DevComponents.AdvTree.TreeNodeMouseEventArgs) Handles lView.NodeClick
        SelectNode()

    End Sub
    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        Dim oNode As DevComponents.AdvTree.Node = New DevComponents.AdvTree.Node
        ' Selecting everything here does not refresh the detail fields; only a node click or a
        ' folder load calls SelectNode.
        For Each oNode In lView.Nodes
            lView.SelectedNodes.Add(oNode)
        Next
    End Sub
    Private Sub UnselectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnselectAllToolStripMenuItem.Click
        lView.SelectedNodes.Clear()
    End Sub
    ''' <summary>
    ''' Reads tag values from the file name according to the pattern in txtSetting and saves them
    ''' into the file's tag, or with bTest only shows them in the Sample box. Fields that the
    ''' pattern does not name keep the values already in the tag. The strFile argument is replaced
    ''' by the name without its extension.
    ''' </summary>
    Public Sub RenameFromFile(ByVal strFileName As String, ByVal strFile As String, Optional ByVal bTest As Boolean = False)
        Dim bExit As Boolean
        Dim ListPerformer As List(Of String)
        Dim st As GenericTag
        Dim oInformation As GenericTag
        Dim i As Integer
        Dim strAlbum As String
        Dim strArtist As String
        Dim strTitle As String
        Dim strYear As String
        Dim strTrack As String
        Dim strData As Object = 1
        Dim strElement As String
        Dim strChar As String
        Dim strChar2 As String
        Dim strChar3 As String
        Dim strChar4 As String
        Dim strChar5 As String
        Dim strValue As Integer
        Dim strValue2 As Integer
        Dim strValue3 As String
        Dim strValue4 As String
        Dim strValue5 As String
        Dim strFormat As String
        Dim strEnd As String
        Dim strEnd2 As String
        Dim strEnd3 As String
        Dim strEnd4 As String
        Dim strEnd5 As String
        Dim lPosValue As Integer
        Dim lPosValue2 As Integer
        Dim lPosValue3 As Integer
        Dim lPosValue4 As Integer
        Dim lPosValue5 As Integer
        Dim strFormatValue1 As Integer
        Dim strFormatValue3 As String
        Dim strFormatValue4 As String
        Dim strFormatvalue5 As String
        Dim strExt As String
        Dim strSetting As String

        strEnd = ""
        strEnd2 = ""
        strEnd3 = ""
        strEnd4 = ""
        strEnd5 = ""
        strValue = 0
        strValue2 = 0
        strValue3 = 0
        strValue4 = 0
        strValue5 = 0
        strSetting = txtSetting.Text

        Dim fInfo As FileInfo
        fInfo = New FileInfo(strFileName)
        strExt = fInfo.Extension
        ' Only the name without the extension is matched: "01_-_A_-_T.mp3" becomes "01_-_A_-_T".
        strFile = Mid(fInfo.Name, 1, Len(fInfo.Name) - Len(strExt))
        strAlbum = ""
        strArtist = ""
        strTitle = ""
        strYear = 0
        strTrack = 0

        oInformation = New GenericTag(strFileName)
        oInformation.ReadFromTag()
        strAlbum = oInformation.Album
        strArtist = oInformation.FirstPerformer
        strTitle = oInformation.Title
        strYear = oInformation.Year
        strTrack = oInformation.Track

        ' 1
        strFormatValue1 = InStr(1, strSetting, "%", CompareMethod.Binary)
        ' A pattern with no "%" writes nothing, and the preview stays empty.
        If strFormatValue1 = 0 Then Exit Sub
        strChar = Mid(strSetting, strFormatValue1, 2)

        ' The pattern needs a second "%" after the first placeholder, since the literal is
        ' measured up to it. The value starts at the same position as the "%" in the pattern, so
        ' any text before the first placeholder must have the same length in the name.
        lPosValue = InStr(strFormatValue1 + 2, strSetting, "%", CompareMethod.Binary)
        strEnd = Mid(strSetting, strFormatValue1 + 2, lPosValue - (strFormatValue1 + 2))

        ' Literals are matched case-insensitively. When a literal is not found, the position is 0
        ' and the following Mid gets a negative length and throws; TestRenaming catches that.
        strValue = InStr(1, strFile, strEnd, CompareMethod.Text)

        strElement = Mid(strFile, strFormatValue1, strValue - strFormatValue1)

        ' Placeholder codes are compared case-sensitively here, and %c and %g have no case, so
        ' their text is skipped. A non-numeric %n value falls back to the tag's track.
        Select Case strChar
            Case "%n"
                If IsNumeric(strElement) Then
                    strTrack = strElement
                Else
                    strTrack = oInformation.Track
                End If
            Case "%t"
                strTitle = strElement
            Case "%i"
                strArtist = strElement
            Case "%a"
                strAlbum = strElement
            Case "%y"
                strYear = strElement
        End Select

        ' In the example, the next "%" is at 11, so the literal after "%i" is "_-_". It is
        ' searched from 3 + 3 = 6 and found at 14, which makes the value Mid(name, 6, 8),
        ' "MyArtist".
        lPosValue2 = InStr(lPosValue + 1, strSetting, "%")
        strChar2 = Mid(strSetting, lPosValue, 2)
        '2
        If lPosValue2 = 0 Then
            If lPosValue + 1 <> Len(strSetting) Then
                strEnd2 = Mid(strSetting, lPosValue + 2, Len(strSetting) - lPosValue + 1)
                strFormat = Mid(strFile, strValue + Len(strEnd), Len(strFile) - strValue - Len(strEnd2) - 1)
                bExit = True
            Else
                strFormat = Mid(strFile, strValue + Len(strEnd), Len(strFile) - strValue - Len(strEnd) + 1)
                bExit = True
            End If
        Else
            strEnd2 = Mid(strSetting, lPosValue + 2, lPosValue2 - (lPosValue + 2))
            strValue2 = InStr(strValue + Len(strEnd), strFile, strEnd2, CompareMethod.Text)
            strFormat = Mid(strFile, strValue + Len(strEnd), strValue2 - (strValue + Len(strEnd)))
        End If

        Select Case strChar2
            Case "%n"
                If IsNumeric(strFormat) Then
                    strTrack = strFormat
                Else
                    strTrack = oInformation.Track
                End If
            Case "%t"
                strTitle = strFormat
            Case "%i"
                strArtist = strFormat
            Case "%a"
                strAlbum = strFormat
            Case "%y"
                strYear = strFormat
        End Select
        ' Stops after the last placeholder; otherwise step 3 continues from the positions found
        ' here.
        If bExit Then

            GoTo WriteTag
        End If

        ' 3
        lPosValue3 = InStr(lPosValue2 + 1, strSetting, "%")
        strChar3 = Mid(strSetting, lPosValue2, 2)
        If lPosValue3 = 0 Then
            If lPosValue2 + 1 <> Len(strSetting) Then
                strEnd3 = Mid(strSetting, lPosValue2 + 2, Len(strSetting) - lPosValue2 - 2)
                strFormatValue3 = Mid(strFile, strValue2 + Len(strEnd2), Len(strFile) - strValue2 - Len(strEnd3) - 2)
                bExit = True
            Else
                strFormatValue3 = Mid(strFile, strValue2 + Len(strEnd2), Len(strFile) - strValue2 - Len(strEnd2) + 1)
                bExit = True
            End If
        Else
            strEnd3 = Mid(strSetting, lPosValue2 + 2, lPosValue3 - (lPosValue2 + 2))
            strValue3 = InStr(strValue2 + Len(strEnd2), strFile, strEnd3, CompareMethod.Text)
            strFormatValue3 = Mid(strFile, strValue2 + Len(strEnd2), strValue3 - (strValue2 + Len(strEnd2)))
        End If

        Select Case strChar3
            Case "%n"
                If IsNumeric(strFormatValue3) Then
                    strTrack = strFormatValue3
                Else
                    strTrack = oInformation.Track
                End If
            Case "%t"
                strTitle = strFormatValue3
            Case "%i"
                strArtist = strFormatValue3
            Case "%a"
                strAlbum = strFormatValue3
            Case "%y"
                strYear = strFormatValue3
        End Select
        If bExit Then

            GoTo WriteTag
        End If

        '4
        lPosValue4 = InStr(lPosValue3 + 1, strSetting, "%")
        strChar4 = Mid(strSetting, lPosValue3, 2)
        If lPosValue4 = 0 Then
            If lPosValue3 + 1 <> Len(strSetting) Then
                strEnd4 = Mid(strSetting, lPosValue3 + 2, Len(strSetting) - lPosValue3 - 2)
                strFormatValue4 = Mid(strFile, strValue3 + Len(strEnd3), Len(strFile) - strValue3 - Len(strEnd4) - 2)
                bExit = True
            Else
                strFormatValue4 = Mid(strFile, strValue3 + Len(strEnd3), Len(strFile) - strValue3 - Len(strEnd3) + 1)
                bExit = True
            End If
        Else
            strEnd4 = Mid(strSetting, lPosValue3 + 2, lPosValue4 - (lPosValue3 + 2))
            strValue4 = InStr(strValue3 + Len(strEnd3), strFile, strEnd4, CompareMethod.Text)
            strFormatValue4 = Mid(strFile, strValue3 + Len(strEnd3), strValue4 - (strValue3 + Len(strEnd3)))
        End If

        Select Case strChar4
            Case "%n"
                If IsNumeric(strFormatValue4) Then
                    strTrack = strFormatValue4
                Else
                    strTrack = oInformation.Track
                End If
            Case "%t"
                strTitle = strFormatValue4
            Case "%i"
                strArtist = strFormatValue4
            Case "%a"
                strAlbum = strFormatValue4
            Case "%y"
                strYear = strFormatValue4
        End Select
        If bExit Then

            GoTo WriteTag
        End If

        'Step 5

        lPosValue5 = InStr(lPosValue4 + 1, strSetting, "%")
        strChar5 = Mid(strSetting, lPosValue4, 2)
        If lPosValue5 = 0 Then
            If lPosValue4 + 1 <> Len(strSetting) Then
                strEnd5 = Mid(strSetting, lPosValue4 + 2, Len(strSetting) - lPosValue4 - 2)
                strFormatvalue5 = Mid(strFile, strValue4 + Len(strEnd4), Len(strFile) - strValue4 - Len(strEnd5) - 2)
                bExit = True
            Else
                strFormatvalue5 = Mid(strFile, strValue4 + Len(strEnd4), Len(strFile) - strValue4 - Len(strEnd4) + 1)
                bExit = True
            End If
        Else
            strEnd5 = Mid(strSetting, lPosValue4 + 2, lPosValue5 - (lPosValue4 + 2))
            strValue5 = InStr(strValue4 + Len(strEnd4), strFile, strEnd5, CompareMethod.Text)
            strFormatvalue5 = Mid(strFile, strValue4 + Len(strEnd4), strValue5 - (strValue4 + Len(strEnd4)))
        End If

        Select Case strChar5
            Case "%n"
                If IsNumeric(strFormatvalue5) Then
                    strTrack = strFormatvalue5
                Else
                    strTrack = oInformation.Track
                End If
            Case "%t"
                strTitle = strFormatvalue5
            Case "%i"
                strArtist = strFormatvalue5
            Case "%a"
                strAlbum = strFormatvalue5
            Case "%y"
                strYear = strFormatvalue5
        End Select

WriteTag:
        ' The track must be numeric even in a test run, so the message box also appears during the
        ' preview. A file whose tag has no track, with no %n in the pattern, always stops here.
        If Not IsNumeric(strTrack) = True Then
            MsgBox("Wrong Track number.", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If
        For i = 0 To lvReplace.Nodes.Count - 1
            Dim strOld As String
            Dim strNew As String
            strOld = lvReplace.Nodes.Item(i).Text
            strNew = lvReplace.Nodes.Item(i).Cells(1).Text
            ' In this list "(Space)" and "(Empty)" stand for a space and for nothing; any other
            ' after text is used as typed. Year and track are not passed through the rules.
            Select Case strNew
                Case "(Space)"
                    strNew = " "
                Case "(Empty)"
                    strNew = ""
            End Select
            strAlbum = Replace(strAlbum, strOld, strNew)
            strArtist = Replace(strArtist, strOld, strNew)
            strTitle = Replace(strTitle, strOld, strNew)
        Next
        ' Casing runs after the replace rules, so text produced by a rule gets cased as well.
        strAlbum = FormatChar(strAlbum)
        strTitle = FormatChar(strTitle)
        strArtist = FormatChar(strArtist)
        ' A test run (TestRenaming) shows in the Sample box what would be written, and writes nothing.
        If bTest Then
            lblAlbum.Text = strAlbum : lblArtist.Text = strArtist : lblTitle.Text = strTitle
            lblYear.Text = strYear : lblTrack.Text = strTrack
            Exit Sub
        End If

        st = New GenericTag(strFileName)
        st.ReadFromTag()
        ' The one artist value replaces the whole performer list and the whole album-artist list.
        ListPerformer = New List(Of String)()

        st.Album = strAlbum
        ListPerformer.Add(strArtist)
        st.Performers = ListPerformer
        st.AlbumArtists = ListPerformer
        st.Title = strTitle
        st.Year = strYear
        st.Track = strTrack
        st.SaveToTag()


    End Sub

    ''' <summary>
    ''' Applies the Filename to Tag case option, read from the radios themselves. With no radio
    ''' checked the text is returned unchanged; lowercase wins if several are checked.
    ''' </summary>
    Public Function FormatChar(ByVal strString As String) As String
        Dim strTemp As String = ""
        If optUp.Checked = False And optLow.Checked = False And optFirst.Checked = False Then Return strString
        If optLow.Checked = True Then
            strTemp = LCase(strString)
        Else
            If optUp.Checked = True Then
                strTemp = UCase(strString)
            End If
            ' Capitalises the first character and each character after a space, "-", "_" or ".",
            ' and leaves all other characters as they are: "my song" becomes "My song" and then
            ' "My Song". Each Replace changes the first occurrence of the two-character pair, with
            ' Count 1.
            If optFirst.Checked = True Then
                Dim ichar As Integer
                Dim strFirstChar As String
                Dim strNew As String
                strFirstChar = Mid(strString, 1, 1)
                strNew = UCase(strFirstChar)
                strString = Replace(strString, strFirstChar, strNew, 1, 1)
                For ichar = 2 To Len(strString) - 1
                    strFirstChar = Mid(strString, ichar, 2)
                    If Mid(strFirstChar, 1, 1) = " " And Not Mid(strFirstChar, 1, 2) = " " Then strNew = UCase(strFirstChar) : strString = Replace(strString, strFirstChar, strNew, 1, 1)
                    If Mid(strFirstChar, 1, 1) = "-" And Not Mid(strFirstChar, 1, 2) = "-" Then strNew = UCase(strFirstChar) : strString = Replace(strString, strFirstChar, strNew, 1, 1)
                    If Mid(strFirstChar, 1, 1) = "_" And Not Mid(strFirstChar, 1, 2) = "_" Then strNew = UCase(strFirstChar) : strString = Replace(strString, strFirstChar, strNew, 1, 1)
                    If Mid(strFirstChar, 1, 1) = "." And Not Mid(strFirstChar, 1, 2) = "." Then strNew = UCase(strFirstChar) : strString = Replace(strString, strFirstChar, strNew, 1, 1)
                Next
                strTemp = strString
            End If
        End If

        Return strTemp
    End Function
    Private Sub lView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lView.Click

    End Sub

    ''' <summary>
    ''' Fills the Sample box with the tags that Filename to Tag would write for the file in
    ''' lblFile; a name that does not fit the pattern leaves it empty.
    ''' </summary>
    Public Sub TestRenaming()
        ' The fields are cleared first, so a file that does not fit the pattern leaves them empty
        ' instead of showing the previous file's values.
        lblAlbum.Text = "" : lblArtist.Text = "" : lblTitle.Text = "" : lblYear.Text = "" : lblTrack.Text = ""
        Try
            ' lblFile holds the full path from SelectNode; the second argument is replaced inside
            ' RenameFromFile.
            RenameFromFile(lblFile.Text, lblFile.Text, True)
        Catch
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Filename to Tag for every selected file; the bar counts the selected ones.
        pgFilenameToTag.Maximum = lView.SelectedNodes.Count
        pgFilenameToTag.Value = 0
        For Each Node As DevComponents.AdvTree.Node In lView.Nodes
            If Node.IsSelected Then
                ' Only tags are written here (bTest is False); the files keep their names.
                RenameFromFile(Node.Tag, Node.Tag)
                pgFilenameToTag.Value = pgFilenameToTag.Value + 1
            End If
        Next
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        ' ToList takes a snapshot of the selected nodes before any removal, so the collection is
        ' not changed while it is being enumerated.
        For Each node As Node In lvReplace.Nodes.Cast(Of Node).Where(Function(n) n.IsSelected).ToList()
            lvReplace.Nodes.Remove(node)
        Next
        saveReplace()
    End Sub

    ''' <summary>
    ''' Keeps the case option of Filename to Tag as Renamer_Load reads it: 1 lower, 2 upper, 3 first
    ''' upper.
    ''' </summary>
    Private Sub optChar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optLow.Click, optUp.Click, optFirst.Click
        If optLow.Checked = True Then My.Settings.FilenameToTag_Char = 1
        If optUp.Checked = True Then My.Settings.FilenameToTag_Char = 2
        If optFirst.Checked = True Then My.Settings.FilenameToTag_Char = 3
        My.Settings.Save()
        ' FormatChar reads the radios directly, so the preview is right whether or not the setting
        ' was saved first.
        TestRenaming()
    End Sub

    Private Sub txtSetting_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSetting.TextChanged
        ' Saved on every keystroke; RenameFromFile reads txtSetting.Text itself, not the setting.
        My.Settings.FilenameToTag_Setting = txtSetting.Text
        My.Settings.Save()
        TestRenaming()
    End Sub

    Private Sub sysTree_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles sysTree.Click
        ' A click on a folder lists its files, as opening it does.
        Dim node As Node = sysTree.SelectedNode
        If node Is Nothing Then Exit Sub
        ' False lists only the files; subfolders are added by the expand handlers.
        If TypeOf node.Tag Is DriveInfo Then LoadDirectories(node, CType(node.Tag, DriveInfo).RootDirectory, False)
        If TypeOf node.Tag Is DirectoryInfo Then LoadDirectories(node, CType(node.Tag, DirectoryInfo), False)
    End Sub

    ''' <summary>
    ''' Adds a Filename to Tag rule to lvReplace, with the same checks as btnAdd2_Click. An after
    ''' text of "(Space)" or "(Empty)" is turned into a space or nothing when RenameFromFile applies
    ''' the rule.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim oChar As String = ""
        Dim oChar2 As String = ""
        Dim oNode As DevComponents.AdvTree.Node
        oNode = New DevComponents.AdvTree.Node

        oChar = InputBox("Set char to replace: ", "Replace", oChar)
        If oChar = ":" Or oChar = "/" Or oChar = "\" Or oChar = "*" Or oChar = "?" Or oChar = """" Or oChar = "|" Then
            MsgBox("The " & oChar & " char is not allowed in filenames in Windows.", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If
        oChar2 = InputBox("Set char to replace: ", "Replace", oChar2)
        If oChar2 = ":" Or oChar2 = "/" Or oChar2 = "\" Or oChar2 = "*" Or oChar2 = "?" Or oChar2 = """" Or oChar2 = "|" Then
            MsgBox("The " & oChar2 & " char is not allowed in filenames in Windows.", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If
        If oChar = oChar2 Then MsgBox("Please select two different chars to replace.", MsgBoxStyle.Critical, "Error") : Exit Sub
        oNode.Text = oChar
        oNode.Tag = oChar
        oNode.Cells.Add(New DevComponents.AdvTree.Cell(oChar2))
        lvReplace.Nodes.Add(oNode)
        saveReplace()
    End Sub

    ''' <summary>
    ''' RenameFromFile assigns no field for %c or %g, and this list leaves them out. The sample
    ''' pairs with its pattern: "01" goes to the track, "MyArtist" to the artist, "MyTitle" to the
    ''' title and "MyYear" to the year.
    ''' </summary>
    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        Dim strText As String
        strText = "%a = Album" & vbLf
        strText = strText & "%y = Year" & vbLf
        strText = strText & "%n = Track" & vbLf
        strText = strText & "%t = Title" & vbLf
        strText = strText & "%i = Interpret" & vbLf
        strText = strText & "----------------------------------" & vbLf
        strText = strText & "Samplefile : 01_-_MyArtist_-_MyTitle_-_MyYear.MP3" & vbLf
        strText = strText & "Setting = %n_-_%i_-_%t_-_%y" & vbLf
        MsgBox(strText, MsgBoxStyle.Information, "Help")
        Return
    End Sub

End Class
