' Drives a form that converts chosen video files with ffmpeg by writing one temporary sh script
' per file and running it. On load, empty folder settings get defaults, the ffmpeg location is
' asked for if unset, and presets are read into _mList, whose distinct categories fill cmbCat.
' Picking a category lists that category's preset labels in cmbPreset. btnStart_Click walks the
' selected file rows, looks up the chosen preset's extension and parameters, builds the output
' name, hands them to WriteBatFile, and runs the script. Most choices are saved to My.Settings as
' soon as they change, so they return on the next start.
Imports System.IO
Imports System.ComponentModel
Public Class VideoTranscoder

#Region "  Globale Deklarationen "

    ''' <summary>
    ''' Every preset read at load; both combo boxes and btnStart_Click look presets up here by
    ''' Category and Label.
    ''' </summary>
    Private _mList As New List(Of cPresets.mPreset)
    ''' <summary>
    ''' Distinct preset categories in first-seen order, filled only by FilterCats.
    ''' </summary>
    Private _mCat As New List(Of String)
    ''' <summary>
    ''' _myBat holds the path of the last script written; WriteBatFile both sets and returns it.
    ''' </summary>
    Private _myBat As String, _ffmpegPath As String
    Private _Cancel As Boolean = False


#End Region

#Region "  Funktionen  "

    ''' <summary>
    ''' Lets the user pick the ffmpeg executable; on cancel the stored path stays as it was. InStr
    ''' tests the whole path, not only the file name, for the text ffmpeg.
    ''' </summary>
    Private Sub SearchFFMPEG()

        With oFile
            .Title = "Search FFMPEG.EXE"
            .FileName = "ffmpeg"
            ' Matches any file whose name starts with ffmpeg, with or without an extension.
            .Filter = "FFMPEG Lib (ffmpeg)|ffmpeg*"
            .Multiselect = False
            .CheckFileExists = True
        End With

        Select Case oFile.ShowDialog
            Case System.Windows.Forms.DialogResult.Cancel
                Exit Sub
            Case Else

                If InStr(oFile.FileName, "ffmpeg") <> 0 Then

                    My.Settings.ffmpegPath = oFile.FileName
                    My.Settings.Save()

                    txtFFMPEGPath.Text = My.Settings.ffmpegPath
                Else
                    MsgBox("Please select the ffmpeg location.", MsgBoxStyle.Critical, "Error")
                    Exit Sub
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Order matters: InitVT fills empty folder settings before the text boxes read them, and the
    ''' category items exist before cmbCat.Text is restored, so that text can match an item.
    ''' </summary>
    Private Sub VideoTranscoder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        InitVT()

        If My.Settings.ffmpegPath = "" Then
            SearchFFMPEG()
        End If

        Me.txtInputPath.Text = My.Settings.InputPath
        Me.txtOutputPath.Text = My.Settings.OutputPath

        ' ######################### Lade Presets ####################
        Dim oPreset As New cPresets

        oPreset.WriteXMLToCFG()
        _mList = oPreset.ReadXML()

        ' FilterCats only appends, so the category list reflects the presets of this single load.
        FilterCats(_mList)

        For i As Integer = 0 To _mCat.Count - 1
            Me.cmbCat.Items.Add(_mCat(i))
        Next
        ' ###########################################################

        Me.cmbCat.Text = My.Settings.myCat
        Me.cmbPreset.Text = My.Settings.myLabel
        Me.txtFFMPEGPath.Text = My.Settings.ffmpegPath
        Me.chkPauseAfter.Checked = My.Settings.PauseAfter
        Me.chkShowDirAfter.Checked = My.Settings.OpenDestWindow

    End Sub

    Private Sub InitVT()

        ' An empty string counts as unset, so the documents folder becomes the default.
        If My.Settings.InputPath = "" Then My.Settings.InputPath = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        If My.Settings.OutputPath = "" Then My.Settings.OutputPath = My.Computer.FileSystem.SpecialDirectories.MyDocuments

        My.Settings.Save()

    End Sub

    ''' <summary>
    ''' Appends each category from mList that _mCat lacks, keeping first-seen order. Example:
    ''' categories A, B, A, C give _mCat = A, B, C. bFound is reset per preset, so its initial value
    ''' is never used.
    ''' </summary>
    Private Sub FilterCats(ByVal mList As List(Of cPresets.mPreset))

        Dim bFound As Boolean = True

        For i As Integer = 0 To mList.Count - 1
            bFound = False
            For j As Integer = 0 To _mCat.Count - 1
                If mList.Item(i).Category = _mCat(j) Then
                    bFound = True
                End If
            Next
            If bFound = False Then
                _mCat.Add(mList.Item(i).Category)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Refills cmbPreset with the labels of presets whose Category equals the chosen one, in _mList
    ''' order; clearing the text first drops a preset left over from another category.
    ''' </summary>
    Private Sub cmbCat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCat.SelectedIndexChanged

        ' An empty category leaves the preset list untouched.
        If cmbCat.Text = "" Then Exit Sub

        cmbPreset.Items.Clear()
        cmbPreset.Text = ""

        For i As Integer = 0 To _mList.Count - 1
            Dim mExample As New cPresets.mPreset
            mExample = _mList(i)

            If mExample.Category = cmbCat.Text Then
                cmbPreset.Items.Add(_mList(i).Label)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Category and label are saved together so VideoTranscoder_Load can restore both.
    ''' </summary>
    Private Sub cmbPreset_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPreset.SelectedIndexChanged
        My.Settings.myCat = cmbCat.Text
        My.Settings.myLabel = cmbPreset.Text
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Adds one tree row per chosen file: the name as node text, then cells for folder, extension,
    ''' size with thousands separators, and the output folder current at adding time. btnStart_Click
    ''' reads cells 1 and 4 back by index, so this cell order must stay.
    ''' </summary>
    Private Sub btnAddFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddFiles.Click

        oFile.InitialDirectory = My.Settings.InputPath
        ' Once set, the last used folder takes precedence over the input path.
        If My.Settings.LastUsedPath <> "" Then
            oFile.InitialDirectory = My.Settings.LastUsedPath
        End If

        oFile.Multiselect = True
        oFile.Title = "Add file(s)"
        oFile.Filter = "Alle Dateien (*.*)|*.*"
        oFile.FileName = "*.*"

        Select Case oFile.ShowDialog(Me)
            Case System.Windows.Forms.DialogResult.Abort, System.Windows.Forms.DialogResult.Cancel
                Exit Sub
            Case Else
                If oFile.FileNames.Length = 0 Then Exit Sub

                For Each x As String In oFile.FileNames
                    Dim n As New DevComponents.AdvTree.Node
                    Dim f As New FileInfo(x)

                    n.Text = f.Name
                    n.Cells.Add(New DevComponents.AdvTree.Cell(f.DirectoryName))
                    n.Cells.Add(New DevComponents.AdvTree.Cell(f.Extension))
                    n.Cells.Add(New DevComponents.AdvTree.Cell(Format(f.Length, "#,##0")))
                    n.Cells.Add(New DevComponents.AdvTree.Cell(My.Settings.OutputPath))
                    n.Image = My.Resources.movie
                    lvFiles.Nodes.Add(n)
                Next
        End Select

        ' Reached only after a non-cancelled dialog with at least one file, so FileNames(0)
        ' exists; the first file's folder becomes the remembered folder.
        Dim myFile As New FileInfo(oFile.FileNames(0))

        My.Settings.LastUsedPath = myFile.DirectoryName
        My.Settings.Save()

    End Sub

    ''' <summary>
    ''' The shell script's name is random in 0..10,000,000 under the temp folder. The file deletes
    ''' itself as its last line, after the optional pause. mDest is the row's destination folder.
    ''' </summary>
    Public Function WriteBatFile(ByVal mPara As String, ByVal mFile1 As String, ByVal mFile2 As String, ByVal mExt As String, ByVal mDest As String) As String
        Randomize()
        Dim mValue As Integer = CInt(Rnd(1) * 10000000)

        _myBat = My.Computer.FileSystem.SpecialDirectories.Temp & "/gxf_" & mValue & ".sh"

        Dim mStream As New StreamWriter(_myBat)
        mStream.WriteLine("#!/bin/sh")
        ' Every path placed in double quotes goes through EscapeBatchText first.
        mStream.WriteLine("echo Konvertieren """ & EscapeBatchText(mFile1) & """")

        Dim mOut As String = ""

        ' A drive root such as "C:\" (length 3) already ends in a separator. So "C:\" gives
        ' "C:\a.mp4", and "/srv/Out" gives "/srv/Out/a.mp4".
        If Len(mDest) > 3 Then
            mOut = mDest & "/" & mFile2
        Else
            mOut = mDest & mFile2
        End If

        ' mPara is inserted unquoted and unescaped so sh splits it into separate ffmpeg arguments.
        Dim s As String = """" & EscapeBatchText(My.Settings.ffmpegPath) & """ -i """ & EscapeBatchText(mFile1) & """ " & mPara & " """ & EscapeBatchText(mOut) & """"
        mStream.WriteLine(s)

        If My.Settings.PauseAfter = True Then
            mStream.WriteLine("read x")
        End If

        mStream.WriteLine("rm """ & EscapeBatchText(_myBat) & """")
        mStream.Close()

        Return _myBat

    End Function

    ''' <summary>
    ''' sh expands $, ` and \ inside double quotes, so these and " are written with a backslash.
    ''' </summary>
    Private Shared Function EscapeBatchText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        ' The replacement prefixes each matched character with a backslash, e.g. a$b"c becomes
        ' a\$b\"c.
        Return System.Text.RegularExpressions.Regex.Replace(value, "([\\""$`])", "\$1")
    End Function

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        SearchFFMPEG()
    End Sub

#End Region

#Region "  Start Convert  "

    ''' <summary>
    ''' Requires a chosen preset and an existing ffmpeg file, then converts the selected rows one at
    ''' a time; Shell with Wait True blocks the form until each script ends.
    ''' </summary>
    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click

        If Me.cmbPreset.Text = "" Then
            MsgBox("Please select a destination format first!", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If

        If IO.File.Exists(My.Settings.ffmpegPath) = False Then
            MsgBox("Please set a valid ffmpeg.exe path first. See settings tab.", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If

        Dim mItem As New DevComponents.AdvTree.Node
        Dim mFile1 As String, mFile2 As String, mPara As String, mExt As String, mOut As String
        ' The bar's maximum is the number of selected rows, and each converted row advances it by
        ' one.
        pgAll.Maximum = lvFiles.SelectedNodes.Count
        pgAll.Value = 0

        For Each mItem In lvFiles.Nodes
            If mItem.IsSelected = True Then

                ' Rebuilds the input path from the folder cell and the node text set in
                ' btnAddFiles_Click.
                mFile1 = mItem.Cells.Item(1).Text & "/" & mItem.Text
                mOut = mItem.Cells.Item(4).Text

                mExt = ""
                mPara = ""

                ' The last preset with a matching label wins; with no match, mExt and mPara stay
                ' empty.
                For i As Integer = 0 To _mList.Count - 1
                    If _mList(i).Label = cmbPreset.Text Then
                        mExt = _mList(i).Extension
                        mPara = _mList(i).Params
                    End If
                Next

                Dim myFile As New FileInfo(mFile1)
                ' Strips the extension text and appends the preset's, e.g. clip.avi with mExt mp4
                ' gives clip.mp4.
                mFile2 = Replace(myFile.Name, myFile.Extension, "") & "." & mExt

                ' ############## Schreibe Batchfile ####################
                _myBat = WriteBatFile(mPara, mFile1, mFile2, mExt, mOut)
                ' ######################################################

                Shell("sh """ & _myBat & """", AppWinStyle.NormalFocus, True)

                ' An explicit Refresh repaints the progress while the UI thread is busy in the
                ' loop.
                pgAll.Value += 1
                Me.Refresh()

            End If
        Next

        ' Opens the folder from the OutputPath setting, not the per-row destination in cell 4.
        If chkShowDirAfter.Checked = True Then
            Dim s As String = "xdg-open "
            s = s & """" & My.Settings.OutputPath & """"
            Shell(s, AppWinStyle.NormalFocus, False)
        End If

    End Sub

#End Region

    Private Sub chkPauseAfter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPauseAfter.CheckedChanged
        My.Settings.PauseAfter = chkPauseAfter.Checked
        My.Settings.Save()
    End Sub

    Private Sub lnkFFMPEG_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkFFMPEG.LinkClicked
        ' Starts whatever the link's Tag holds.
        System.Diagnostics.Process.Start(lnkFFMPEG.Tag)
    End Sub

    Private Sub chkShowDirAfter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowDirAfter.CheckedChanged
        My.Settings.OpenDestWindow = chkShowDirAfter.Checked
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' One handler for all three boxes; whichever one validates, all three texts are written back
    ''' to settings.
    ''' </summary>
    Private Sub txtPath_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFFMPEGPath.Validated, txtInputPath.Validated, txtOutputPath.Validated
        My.Settings.ffmpegPath = txtFFMPEGPath.Text
        My.Settings.InputPath = txtInputPath.Text
        My.Settings.OutputPath = txtOutputPath.Text
        My.Settings.Save()
    End Sub

    Private Sub btnInputPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInputPath.Click
        oFolder.Description = "Select the input path"
        oFolder.ShowNewFolderButton = True

        ' Abort is treated like Cancel, so only other results change the input path.
        Select Case oFolder.ShowDialog
            Case System.Windows.Forms.DialogResult.Abort, System.Windows.Forms.DialogResult.Cancel
                Exit Sub
            Case Else
                txtInputPath.Text = oFolder.SelectedPath
                My.Settings.InputPath = oFolder.SelectedPath
                My.Settings.Save()
        End Select

    End Sub

    Private Sub btnOutputPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOutputPath.Click
        oFolder.Description = "Select the output path"
        oFolder.ShowNewFolderButton = True

        Select Case oFolder.ShowDialog
            Case System.Windows.Forms.DialogResult.Abort, System.Windows.Forms.DialogResult.Cancel
                Exit Sub
            Case Else
                txtOutputPath.Text = oFolder.SelectedPath
                My.Settings.OutputPath = oFolder.SelectedPath
                My.Settings.Save()
        End Select

    End Sub

    Private Sub TabControl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl2.Click

    End Sub
End Class
