Imports System.IO
Imports System.Text
Imports System.Drawing.Drawing2D
Imports System.Threading
Imports System.Net.Sockets
Imports Un4seen.Bass.Misc
Imports Un4seen.Bass.AddOn.Fx
Imports Un4seen.Bass
Imports LastFmLib.Utilities
Imports LastFmLib.API20
Imports LastFmLib
Imports taglib_sharp = TagLib
Imports lanvaRex
Imports priviRa
Imports gxRating
Imports gxLyricsWikiAPI
Imports dalreNo


Partial Public Class Player
    Inherits System.Windows.Forms.Form

    ''------------------------------------------
    ''Last.FM
#Region " Last.FM "
    ''' <summary>
    ''' The message box holds this handler until the user has granted access in the browser, so the
    ''' session request runs after the grant.
    ''' </summary>
    Private Sub btnLastFMAllowAccess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLastFMAllowAccess.Click
        LastFmLib.API20.Settings.AuthData.AskUserToGrantPermissions()
        Dim mResult As DialogResult
        mResult = MsgBox("Wair for Browser close ....", MsgBoxStyle.OkOnly, "Wait")

        Dim f As New LastFmLib.API20.Auth.AuthGetSession(LastFmLib.API20.Settings.AuthData.Token)
        f.RequestMode = LastFmLib.API20.ModEnums.RequestMode.SYNC
        f.Start()

        If f.Succeeded Then
            LastFmLib.API20.Settings.AuthData.Session = f.Result
        Else
            ' On failure the stored key and the current session are left unchanged.
            Exit Sub
        End If
        ' Persisted as text so the session can be rebuilt at the next start.
        My.Settings.lf_sessionKey = f.Result.SessionKey.ToString()
        My.Settings.Save()
        ' The session is rebuilt from the saved text, the same way a stored key is loaded.
        LastFmLib.API20.Settings.AuthData.Session = New LastFmLib.API20.Types.Session()
        LastFmLib.API20.Settings.AuthData.Session.SessionKey = New LastFmLib.MD5Hash(My.Settings.lf_sessionKey, True)
    End Sub
#End Region

#Region "Translator"
    Dim lstTrans As New List(Of String)
    Private Sub lvLan_NodeDoubleClick(ByVal sender As Object, ByVal e As DevComponents.AdvTree.TreeNodeMouseEventArgs) Handles lvLan.NodeDoubleClick
        If lvLan.SelectedNodes.Count > 0 Then
            My.Settings.Language = lvLan.SelectedNodes(0).Text
            LoadLan(My.Settings.Language)
            My.Settings.Save()
        End If
    End Sub

    Public Sub LoadLan(ByVal strLan As String)
        Dim i As Integer
        Dim strRead As String
        Dim strLanPath As String = ""
        Dim mText As String = ""
        Dim mValue As String = ""
        Dim strValue() As String

        ' The path comes from My.Settings.Language, not from strLan, so callers set the setting
        ' first.
        strLanPath = My.Application.Info.DirectoryPath & "\Language\" & "player_" & My.Settings.Language & ".plng"

        strRead = ""

        Dim file As New System.IO.StreamReader(strLanPath, System.Text.Encoding.UTF8)
        'first 5 rows = Info
        For i = 1 To 5
            strRead = file.ReadLine()
        Next

        ' The lines up to "[Dialogs]" are matched to controls by name. If the marker is missing,
        ' this loop consumes the whole file and lstTrans stays empty.
        While Not file.EndOfStream
            strValue = New String() {}

            strRead = file.ReadLine()
            ' The marker line itself is consumed here and never split.
            If ((InStr(strRead, "[Dialogs]", vbTextCompare)) <> 0) Then
                Exit While
            End If

            ' Only the text between the first and second "=" is used. "btnPlay=Play=Go" sets
            ' "Play".
            strValue = strRead.Split("="c)
            mText = strValue(0)
            mValue = strValue(1)

            Try
                ' An entry whose control or item fails is skipped, so the rest of the file still
                ' applies.
                Call ScanControls(Me, mText, mValue)

            Catch ex As Exception
            End Try
        End While

        ' Cleared so the indexes start at 0 again on every load.
        lstTrans.Clear()

        While Not file.EndOfStream
            Dim trVal() As String = New String() {}
            strRead = file.ReadLine()
            trVal = strRead.Split("="c)

            ' Dialog texts are positional: the 13th line after the marker becomes index 12.
            lstTrans.Add(trVal(1))
        End While

        file.Close()

        ' Indexes 12 to 20 require at least 21 lines after "[Dialogs]"; fewer throw here, after
        ' the control texts have already been changed.
        Me.mMenuRate.Text = lstTrans(12)
        Me.mnuSelectAll.Text = lstTrans(13)
        Me.mnuSelectNone.Text = lstTrans(14)
        Me.mnuMood.Text = lstTrans(15)

        Me.mBtnRateBad.Text = lstTrans(16)
        Me.mBtnRatePoor.Text = lstTrans(17)
        Me.mBtnRateOK.Text = lstTrans(18)
        Me.mBtnRateGood.Text = lstTrans(19)
        Me.mBtnRateBad.Text = lstTrans(20)
    End Sub

    Sub ScanControls(ByVal Container As System.Windows.Forms.Control, ByVal mName As String, ByVal mText As String)
        Dim ctrl As System.Windows.Forms.Control

        ' Every control and nested item whose Name equals mName gets the text, so names must be
        ' unique across the form.
        For Each ctrl In Container.Controls
            If ctrl.GetType.ToString = "DevComponents.DotNetBar.TabControl" Then
                Call TabItemSet(ctrl, mName, mText)
            End If
            If ctrl.Name = mName Then
                ctrl.Text = mText
            End If
            If ctrl.GetType.ToString = "DevComponents.AdvTree.AdvTree" Then
                Call AdvItemSet(ctrl, mName, mText)
            End If
            If ctrl.GetType.ToString = "DevComponents.DotNetBar.Bar" Then
                Call BarItemSet(ctrl, mName, mText)
            End If

            If ctrl.GetType.ToString = "Windows.Forms.ContextMenuStrip" Then
                Call ContextSet(ctrl, mName, mText)
            End If
            ' Recursion reaches controls inside panels and tabs. Each file entry walks the whole
            ' tree again.
            If ctrl.HasChildren = True Then
                ScanControls(ctrl, mName, mText)
            End If
        Next ctrl
    End Sub

    Sub ContextSet(ByVal mControl As ContextMenuStrip, ByVal mName As String, ByVal mText As String)
        Dim mnu As ToolStripMenuItem

        ' Only one level of submenus is visited, since ContextMenuSet does not recurse.
        For Each mnu In mControl.Items
            If mnu.Name = mName Then
                mnu.Text = mText
            End If
            If mnu.HasDropDownItems = True Then
                ContextMenuSet(mnu, mName, mText)
            End If
        Next
    End Sub

    Sub ContextMenuSet(ByVal mControl As ToolStripMenuItem, ByVal mName As String, ByVal mText As String)
        Dim mnu As ToolStripMenuItem

        For Each mnu In mControl.DropDownItems
            If mnu.Name = mName Then
                mnu.Text = mText
            End If
        Next
    End Sub

    Sub BarItemSet(ByVal mControl As DevComponents.DotNetBar.Bar, ByVal mName As String, ByVal mText As String)
        Dim btn As DevComponents.DotNetBar.ButtonItem
        For Each btn In mControl.Items
            If btn.Name = mName Then
                btn.Text = mText
                ' Bar buttons show the same text as their tooltip.
                btn.Tooltip = mText
            End If
        Next
    End Sub

    Sub AdvItemSet(ByVal mControl As DevComponents.AdvTree.AdvTree, ByVal mName As String, ByVal mText As String)
        Dim col As DevComponents.AdvTree.ColumnHeader
        Dim nod As DevComponents.AdvTree.Node

        For Each col In mControl.Columns
            If col.Name = mName Then
                col.Text = mText
            End If
        Next

        ' Only top-level nodes are matched, not child nodes.
        For Each nod In mControl.Nodes
            If nod.Name = mName Then
                nod.Text = mText
            End If
        Next
    End Sub

    Sub TabItemSet(ByVal mControl As DevComponents.DotNetBar.TabControl, ByVal mName As String, ByVal mText As String)
        Dim tItem As DevComponents.DotNetBar.TabItem
        For Each tItem In mControl.Tabs
            If tItem.Name = mName Then
                tItem.Text = mText
            End If
        Next
    End Sub

    Sub LoadLanToSettings()
        Dim fName As String
        Dim nod As DevComponents.AdvTree.Node
        Dim strName As String
        Dim strVer As String
        Dim strDate As String

        For Each fName In System.IO.Directory.GetFiles(My.Application.Info.DirectoryPath & "\Language\")
            ' A node is created for every file, but only .plng files are added to the list.
            nod = New DevComponents.AdvTree.Node
            Dim strLan As String

            strDate = ""
            strName = ""
            strVer = ""
            strLan = ""

            ' The name is lowercased and searched case-insensitively, so any file containing
            ' ".plng" anywhere is listed.
            If ((InStr(LCase(fName), ".plng", vbTextCompare)) > 0) Then
                Dim lFile As New System.IO.FileInfo(fName)
                ' "player_English.plng" becomes "english". That lowercased text is what a
                ' double-click saves as the language.
                strLan = Replace(LCase(lFile.Name), "player_", "", 1, -1, vbBinaryCompare)
                strLan = Replace(strLan, ".plng", "", 1, -1, vbBinaryCompare)
                nod.Text = strLan
                Try
                    ' A missing or unreadable flag image leaves the node without an icon.
                    nod.Image = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "\language\" & strLan & ".png")
                Catch ex As Exception
                End Try

                Dim LanReader As String
                LanReader = ""

                Dim lReader As New System.IO.StreamReader(fName, System.Text.Encoding.UTF8)
                LanReader = lReader.ReadLine()
                LanReader = lReader.ReadLine()
                Dim arrAuth() As String = LanReader.Split("="c)
                strName = arrAuth(1)
                LanReader = lReader.ReadLine()
                Dim arrVer() As String = LanReader.Split("="c)
                strVer = arrVer(1)
                LanReader = lReader.ReadLine()
                Dim arrDate() As String = LanReader.Split("="c)
                strDate = arrDate(1)

                nod.Cells.Add(New DevComponents.AdvTree.Cell(strName))
                nod.Cells.Add(New DevComponents.AdvTree.Cell(strVer))
                nod.Cells.Add(New DevComponents.AdvTree.Cell(strDate))
                Me.lvLan.Nodes.Add(nod)

            End If
        Next
    End Sub
#End Region

    Private Sub _plm1_Notification(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' A level outside the progress bar range throws. The Catch leaves the meters at their
            ' last values.
            progressBarPeak1Left.Value = _plm1.LevelL
            progressBarPeak1Right.Value = _plm1.LevelR

            labelLevel1.Text = String.Format("RMS: {0:#00.0} dB    AVG: {1:#00.0} dB    Peak: {2:#00.0} dB", _plm1.RMS_dBV, _plm1.AVG_dBV, Math.Max(_plm1.PeakHoldLevelL_dBV, _plm1.PeakHoldLevelR_dBV))
        Catch
        End Try
    End Sub

    Private Sub _plm2_Notification(ByVal sender As Object, ByVal e As EventArgs)
        Try
            progressBarPeak2Left.Value = _plm2.LevelL
            progressBarPeak2Right.Value = _plm2.LevelR

            labelLevel2.Text = String.Format("RMS: {0:#00.0} dB    AVG: {1:#00.0} dB    Peak: {2:#00.0} dB", _plm2.RMS_dBV, _plm2.AVG_dBV, Math.Max(_plm2.PeakHoldLevelL_dBV, _plm2.PeakHoldLevelR_dBV))

            ' The louder channel of _plm2 minus the louder channel of _plm1. For example, 20000 −
            ' 15000 = 5000. A value outside the trackbar range throws and is swallowed.
            Dim _effect As Integer = Math.Max(_plm2.LevelL, _plm2.LevelR) - Math.Max(_plm1.LevelL, _plm1.LevelR)
            Me.trackBarEffect.Value = _effect
        Catch ex As Exception
        End Try
    End Sub

    Private Sub checkBoxLevel1Bypass_CheckedChanged(ByVal sender As [Object], ByVal e As EventArgs)
        If Not _plm1 Is Nothing Then
            ' Checked means the meter is active, so bypass is the inverse.
            _plm1.SetBypass(Not checkBoxLevel1Bypass.Checked)
        End If
    End Sub

    Private Sub checkBoxLevel2Bypass_CheckedChanged(ByVal sender As [Object], ByVal e As EventArgs)
        If Not _plm2 Is Nothing Then
            _plm2.SetBypass(Not checkBoxLevel2Bypass.Checked)
        End If
    End Sub

#Region "Waveform Display Part"
    'Wave Form
    Private Sub GetWaveForm()

        WF = New WaveForm(_fileName, New WAVEFORMPROC(AddressOf MyWaveFormCallback), Me)
        ' 5 ms per frame gives 200 frames per second of audio.
        WF.FrameResolution = 0.005F
        ' At 5 ms per frame, 4000 frames means a redraw every 20 seconds of rendered audio.
        WF.CallbackFrequency = 4000
        WF.ColorBackground = SystemColors.Control
        WF.ColorLeft = Color.Gainsboro
        WF.ColorLeftEnvelope = Color.Gray
        WF.ColorRight = Color.LightGray
        WF.ColorRightEnvelope = Color.DimGray
        WF.ColorMarker = Color.DarkBlue
        WF.DrawWaveForm = WaveForm.WAVEFORMDRAWTYPE.Stereo
        WF.DrawMarker = WaveForm.MARKERDRAWTYPE.Line Or WaveForm.MARKERDRAWTYPE.Name
        WF.RenderStart(True, Un4seen.Bass.BASSFlag.BASS_DEFAULT)

        ' we are creating our display while our wave is being created
        ' therefore we set a SyncProc so that we get notified when
        ' the channel reaches a certain position
        ' in our case, each time the position reaches a new 'LastPosition' 
        ' we update the cursor positon
        WF.SyncPlayback(_stream)
    End Sub

    ' this gets called for each processed block of the wave
    Private Sub MyWaveFormCallback(ByVal framesDone As Integer, ByVal framesTotal As Integer, ByVal elapsedTime As TimeSpan, ByVal finished As Boolean)
        ' Each callback redraws the whole bitmap, so the partly rendered wave shows while
        ' rendering continues.
        DrawWave()
    End Sub

    Private Sub pictureBox1_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox10.Resize
        DrawWave()
    End Sub

    Private Sub DrawWave()
        If Not WF Is Nothing Then
            ' When unzoomed, both bounds are -1.
            PictureBox10.BackgroundImage = WF.CreateBitmap(PictureBox10.Width, PictureBox10.Height, _zoomStart, _zoomEnd, True)
        Else
            PictureBox10.BackgroundImage = Nothing
        End If
    End Sub

    Private Sub DrawWavePosition(ByVal pos As Long, ByVal len As Long)
        ' A zero length would make the scale zero and the x division fail, so the overlay is
        ' cleared instead.
        If len = 0 OrElse pos < 0 Then
            PictureBox10.Image = Nothing
            Exit Sub
        End If

        Dim bm As Bitmap = Nothing
        Dim g As Graphics = Nothing
        Dim p As Pen = Nothing

        Dim scale As Double = 0
        Try
            If _zoomed Then
                ' When zoomed, the length becomes the byte span of the visible window, and
                ' positions are measured from its first byte.
                len = WF.Frame2Bytes(_zoomEnd) - _zoomStartBytes

                Dim margin As Integer = 1
                ' Within one frame of the right edge, the window pages forward so it starts one
                ' frame before the play position and keeps its width.
                If pos > _zoomStartBytes + len - (margin * WF.Wave.bpf) Then
                    _zoomStart = WF.Position2Frames(pos - (margin * WF.Wave.bpf))
                    _zoomStartBytes = WF.Frame2Bytes(_zoomStart)
                    _zoomEnd = _zoomStart + WF.Position2Frames(_zoomDistance) - 1
                    ' Past the end of the wave the window is pinned to the last frame and shifted
                    ' left to keep its width, with the start floored at 0 for tracks shorter than
                    ' the window.
                    If _zoomEnd >= WF.Wave.data.Length Then
                        _zoomEnd = WF.Wave.data.Length - 1
                        _zoomStart = _zoomEnd - WF.Position2Frames(_zoomDistance) + 1
                        If _zoomStart < 0 Then
                            _zoomStart = 0
                        End If
                        _zoomStartBytes = WF.Frame2Bytes(_zoomStart)
                        len = WF.Frame2Bytes(_zoomEnd) - _zoomStartBytes
                    End If
                    DrawWave()
                End If

                pos -= _zoomStartBytes
                ' Bytes per pixel. For example, a 1,764,000-byte window in an 882-pixel box gives
                ' 2000, so a position of 441,000 bytes lands at x = 220.
                scale = CDbl(len) / CDbl(PictureBox10.Width)
            Else
                scale = CDbl(len) / CDbl(PictureBox10.Width)
            End If

            ' correct latency
            pos -= _deviceLatencyBytes

            ' create red pen
            p = New Pen(Color.Red)

            ' create bitmap
            bm = New Bitmap(PictureBox10.Width, PictureBox10.Height)

            ' get graphics and fill background
            g = Graphics.FromImage(bm)
            g.Clear(Color.White)

            ' draw position
            Dim x As Integer = CInt((pos / scale))
            g.DrawLine(p, x, 0, x, PictureBox10.Height - 1)

            ' make white/transparent
            bm.MakeTransparent(Color.White)
        Catch
            ' some errors can occur during resizing the form ...
            bm = Nothing
        Finally
            If Not p Is Nothing Then
                p.Dispose()
            End If
            If Not g Is Nothing Then
                g.Dispose()
            End If
        End Try

        ' assign the mark image
        PictureBox10.Image = bm
    End Sub

#Region "WaveForm Mouse Events"
  

    Private Sub buttonZoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonZoom.Click
        If WF Is Nothing Then
            Return
        End If

        If _zoomed Then
            _zoomStart = -1
            _zoomStartBytes = -1
            _zoomEnd = -1
            ' Position2Frames reads this Single as seconds, so turning zoom off restores a
            ' 5-second window.
            _zoomDistance = 5
        Else
            ' The zoom window opens at the current playback position.
            Dim pos As Long = Un4seen.Bass.Bass.BASS_ChannelGetPosition(_stream)
            _zoomStart = WF.Position2Frames(pos)
            _zoomStartBytes = WF.Frame2Bytes(_zoomStart)
            _zoomEnd = _zoomStart + WF.Position2Frames(_zoomDistance) - 1
            If _zoomEnd >= WF.Wave.data.Length Then
                _zoomEnd = WF.Wave.data.Length - 1
                _zoomStart = _zoomEnd - WF.Position2Frames(_zoomDistance) + 1
                _zoomStartBytes = WF.Frame2Bytes(_zoomStart)
            End If
        End If
        _zoomed = Not _zoomed
        DrawWave()
    End Sub

    Private Sub pictureBox1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox10.MouseDown
        If WF Is Nothing Then
            Return
        End If
        ' start marker by left click and vice versa
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            ' The byte position is computed against the current zoom window, so clicks map
            ' correctly while zoomed.
            Dim pos As Long = WF.GetBytePositionFromX(e.X, PictureBox10.Width, _zoomStart, _zoomEnd)
            WF.AddMarker("START", pos)

            ' A left click also seeks playback to the new START.
            Un4seen.Bass.Bass.BASS_ChannelSetPosition(_stream, pos)

            ' BUGFIX: STREAM A-B REPEAT Sync
            Dim pos2 As Object = WF.Wave.marker("END")
            If pos2 IsNot Nothing Then
                ' An END marker left of the new START is dropped, so the pair stays ordered.
                If (CLng(pos2) < pos) Then
                    WF.RemoveMarker("END")
                End If
            End If
            ' redraw
            DrawWave()

        ElseIf e.Button = System.Windows.Forms.MouseButtons.Right Then
            Dim pos As Long = WF.GetBytePositionFromX(e.X, PictureBox10.Width, _zoomStart, _zoomEnd)
            WF.AddMarker("END", pos)

            ' BUGFIX: STREAM A-B REPEAT Sync
            Un4seen.Bass.Bass.BASS_ChannelRemoveSync(_stream, _syncer)
            ' When playback reaches END, _sync runs, and SetPosition jumps back to START.
            _syncer = Un4seen.Bass.Bass.BASS_ChannelSetSync(_stream, BASSSync.BASS_SYNC_POS, pos, _sync, IntPtr.Zero)

            ' BUGFIX: STREAM A-B REPEAT Sync
            Dim pos1 As Object = WF.Wave.marker("START")
            If pos1 IsNot Nothing Then
                ' A START marker right of the new END is dropped, so the pair stays ordered.
                If CLng(pos1) > pos Then
                    WF.RemoveMarker("START")
                End If
            End If
            ' redraw
            DrawWave()
        End If
    End Sub

#End Region

    Private Sub SetPosition(ByVal handle As Integer, ByVal channel As Integer, ByVal data As Integer, ByVal user As IntPtr)
        Dim pos As Object = WF.Wave.marker("START")
        If pos IsNot Nothing Then
            ' With no START marker the loop restarts from byte 0.
            Un4seen.Bass.Bass.BASS_ChannelSetPosition(_stream, CLng(pos))
            If _zoomed Then
                ' One frame before START, so the start marker is visible at the window's left
                ' edge.
                _zoomStart = WF.Position2Frames(CLng(pos)) - 1
                ' don't use decimals
                _zoomStartBytes = WF.Frame2Bytes(_zoomStart)
                Dim pos2 As Object = WF.Wave.marker("END")
                If pos2 IsNot Nothing Then
                    _zoomEnd = WF.Position2Frames(CLng(pos2)) + _resume
                    _zoomDistance = WF.Frame2Bytes(_zoomEnd) - WF.Frame2Bytes(_zoomStart)
                End If
                DrawWave()
            End If
        Else
            Un4seen.Bass.Bass.BASS_ChannelSetPosition(_stream, 0)
        End If
    End Sub


#End Region


#Region "Un4Seen.net FX-Panel"
    ' gain
    Private WithEvents _gain As BassFxGain

#Region "Gain"
    Private Sub buttonSetGain_Click(ByVal sender As [Object], ByVal e As EventArgs) Handles buttonSetGain.Click
        If _gain IsNot Nothing Then
            Try

                Dim db As Double = Double.Parse(textBoxGainDBValue.Text)
                ' 0 dB bypasses the gain instead of processing at unity.
                If db = 0.0 Then
                    _gain.SetBypass(True)
                Else
                    _gain.SetBypass(False)
                    _gain.Gain_dBV = db
                End If
                ' Adjust trackbar
                trackBarGain.Value = CInt(db * 1000)

            Catch
            End Try
        End If
    End Sub

    Private Sub trackBarGain_ValueChanged(ByVal sender As [Object], ByVal e As EventArgs) Handles trackBarGain.ValueChanged
        If _gain IsNot Nothing Then
            textBoxGainDBValue.Text = Convert.ToString(trackBarGain.Value / 1000.0)
        End If
    End Sub
#End Region

    Private Sub checkBoxGainDither_CheckedChanged(ByVal sender As [Object], ByVal e As EventArgs) Handles checkBoxGainDither.CheckedChanging
        If _gain IsNot Nothing Then
            _gain.UseDithering = checkBoxGainDither.Checked
        End If
        If _stereoEnh IsNot Nothing Then
            _stereoEnh.UseDithering = checkBoxGainDither.Checked
        End If
    End Sub

    Private Sub checkBoxDAmp_CheckedChanged(ByVal sender As [Object], ByVal e As EventArgs) Handles checkBoxDAmp.CheckValueChanged
        If _stream = 0 Then
            Return
        End If
        If checkBoxDAmp.Checked Then
            ' Priority 3 is above the compressor's 2, so damping runs before compression.
            _dampFX = Bass.BASS_ChannelSetFX(_stream, BASSFXType.BASS_FX_BFX_DAMP, _dampPrio)
            Bass.BASS_FXSetParameters(_dampFX, _damp)
        Else
            Bass.BASS_ChannelRemoveFX(_stream, _dampFX)
            ' A zero handle marks the effect as removed.
            _dampFX = 0
        End If
    End Sub

    Private Sub checkBoxCompressor_CheckedChanged(ByVal sender As [Object], ByVal e As EventArgs) Handles checkBoxCompressor.CheckValueChanged
        If _stream = 0 Then
            Return
        End If
        If checkBoxCompressor.Checked Then
            _compFX = Bass.BASS_ChannelSetFX(_stream, BASSFXType.BASS_FX_DX8_COMPRESSOR, _compPrio)
            Bass.BASS_FXSetParameters(_compFX, _comp)
        Else
            Bass.BASS_ChannelRemoveFX(_stream, _compFX)
            _compFX = 0
        End If
    End Sub

    Private Sub trackBarCompressor_ValueChanged(ByVal sender As [Object], ByVal e As EventArgs) Handles trackBarCompressor.ValueChanged
        If _stream = 0 Then
            Return
        End If
        ' The trackbar is in tenths of a dB: −200 is −20.0 dB, a linear level of 0.1.
        _comp.fThreshold = Utils.DBToLevel((trackBarCompressor.Value / 10), 1) '  not good, just for show
        ' With the compressor off, _compFX is 0 and this call does nothing. The threshold stays in
        ' _comp and is applied when the effect is re-enabled.
        Bass.BASS_FXSetParameters(_compFX, _comp)
        labelCompThreshold.Text = String.Format("Threshold: {0:#0.0} dB", CDbl(trackBarCompressor.Value) / 10)
    End Sub

    Private Sub checkBoxStereoEnhancer_CheckedChanged(ByVal sender As [Object], ByVal e As EventArgs) Handles checkBoxStereoEnhancer.CheckValueChanged
        If _stereoEnh IsNot Nothing Then
            _stereoEnh.SetBypass(Not checkBoxStereoEnhancer.Checked)
        End If
    End Sub

    Private Sub trackBarStereoEnhancerWide_ValueChanged(ByVal sender As [Object], ByVal e As EventArgs) Handles trackBarStereoEnhancerWide.ValueChanged
        If _stereoEnh IsNot Nothing Then
            ' Trackbar hundredths: 150 gives a coefficient of 1.5.
            _stereoEnh.WideCoeff = CDbl(trackBarStereoEnhancerWide.Value) / 100.0
        End If
        labelStereoEnhancer.Text = String.Format("Wide: {0:#0.00}, {1:#0.00}", CDbl(trackBarStereoEnhancerWide.Value) / 100.0, CDbl(trackBarStereoEnhancerWetDry.Value) / 100.0)
    End Sub

    Private Sub trackBarStereoEnhancerWetDry_ValueChanged(ByVal sender As [Object], ByVal e As EventArgs) Handles trackBarStereoEnhancerWetDry.ValueChanged
        If _stereoEnh IsNot Nothing Then
            _stereoEnh.WetDry = CDbl(trackBarStereoEnhancerWetDry.Value) / 100.0
        End If
        labelStereoEnhancer.Text = String.Format("Wide: {0:#0.00} / {1:#0.00}", CDbl(trackBarStereoEnhancerWide.Value) / 100.0, CDbl(trackBarStereoEnhancerWetDry.Value) / 100.0)
    End Sub

    Private Sub checkBoxMono_CheckedChanged(ByVal sender As [Object], ByVal e As EventArgs) Handles checkBoxMono.CheckValueChanged
        If _stream = 0 Then
            Return
        End If


        ' IsAssigned makes sure that the processing is only attached once (responds quicker)
        If _mono.IsAssigned Then
            _mono.Stop()
        Else
            _mono.ChannelHandle = _stream
            _mono.DSPPriority = 0 ' let the proc receive data before anyone else "messes" with it
            _mono.UseDithering = True
            _mono.Invert = checkBoxMonoInvert.Checked
            _mono.Start()
        End If

    End Sub

    Private Sub checkBoxMonoInvert_CheckedChanged(ByVal sender As [Object], ByVal e As EventArgs) Handles checkBoxMonoInvert.Validated
        If _mono IsNot Nothing Then
            _mono.Invert = checkBoxMonoInvert.Checked
        End If
    End Sub
    Private Sub checkBoxIIRDelay_CheckedChanged(ByVal sender As [Object], ByVal e As EventArgs) Handles checkBoxIIRDelay.CheckValueChanged
        If _delay IsNot Nothing Then
            _delay.SetBypass(Not checkBoxIIRDelay.Checked)
        End If
    End Sub

    Private Sub trackBarIIRDelay_ValueChanged(ByVal sender As [Object], ByVal e As EventArgs) Handles trackBarIIRDelay.ValueChanged
        If _delay IsNot Nothing Then
            ' Delay is in samples, not milliseconds.
            _delay.Delay = trackBarIIRDelay.Value
        End If
        labelIIRDelay.Text = String.Format("Delay: {0} samples", trackBarIIRDelay.Value)
    End Sub

    Private Sub trackBarIIRDelayWetDry_ValueChanged(ByVal sender As [Object], ByVal e As EventArgs) Handles trackBarIIRDelayWet.ValueChanged
        If _delay IsNot Nothing Then
            _delay.WetDry = CDbl(trackBarIIRDelayWet.Value) / 100.0
        End If
    End Sub


    Private Sub trackBarIIRDelayFeedback_ValueChanged(ByVal sender As [Object], ByVal e As EventArgs) Handles trackBarIIRDelayFeedback.ValueChanged
        If _delay IsNot Nothing Then
            _delay.Feedback = CDbl(trackBarIIRDelayFeedback.Value) / 100.0
        End If
    End Sub

    Private Sub checkBoxSoftSat_CheckedChanged(ByVal sender As [Object], ByVal e As EventArgs) Handles checkBoxSoftSat.CheckValueChanged
        If _softSat IsNot Nothing Then
            _softSat.SetBypass(Not checkBoxSoftSat.Checked)
        End If
    End Sub

    Private Sub trackBarSoftSat_ValueChanged(ByVal sender As [Object], ByVal e As EventArgs) Handles trackBarSoftSat.ValueChanged
        If _softSat IsNot Nothing Then
            _softSat.Factor = CDbl(trackBarSoftSat.Value) / 100.0
        End If
    End Sub

    Private Sub trackBarSoftSatDepth_ValueChanged(ByVal sender As [Object], ByVal e As EventArgs) Handles trackBarSoftSatDepth.ValueChanged
        If _softSat IsNot Nothing Then
            _softSat.Depth = CDbl(trackBarSoftSatDepth.Value) / 100.0
        End If
    End Sub


#End Region


    'Sonstige
    Private lTimer As Int32 = 0
    Private nTimer As Int32 = 0

    Private mFCounter As Long = 0
 

    Dim oStream As Boolean = False
    ''Start with all my Plays and Variables at the end ...

#Region "BASS Part"
    ' handle for sound stream
    Private _stream As Integer = 0
    ' name of file for stream
    Private _fileName As [String] = [String].Empty

    Private _tickCounter As Integer = 0
    ' visualization object
    Private _visModified As New Visuals()
        ' visualization modes
    Private _fullSpectrum As Boolean = True

    ' A-B repeat sync
    ''' <summary>
    ''' Handle of the current END sync, or 0 when none is set.
    ''' </summary>
    Private _syncer As Integer = 0

    ' effects
    ' 3rd party libs DAmp and Compressor
    Private _damp As New Un4seen.Bass.AddOn.Fx.BASS_BFX_DAMP()
    Private _comp As New Un4seen.Bass.BASS_DX8_COMPRESSOR()

    ' as the FX-style effects are applied to a single channel,
    ' their priorities are very important.
    Private _dampPrio As Integer = 3
    Private _compPrio As Integer = 2

    Private _deviceLatencyMS As Integer = 0
    ''' <summary>
    ''' Subtracted from play positions before the cursor is drawn.
    ''' </summary>
    Private _deviceLatencyBytes As Integer = 0
    Private _updateInterval As Integer = 50

    'Wave Form
    Private _zoomed As Boolean = False
    ''' <summary>
    ''' −1 for the zoom bounds means no zoom window.
    ''' </summary>
    Private _zoomStart As Integer = -1
    Private _zoomStartBytes As Long = -1
    Private _zoomEnd As Integer = -1
    Private _zoomDistance As Single = 5

    ' fx handles
    Private _dampFX As Integer = 0
    Private _compFX As Integer = 0

    'LastFm
    Dim dlStart As Boolean = False

    'Darkroom Samples
    Private _info As BASS_INFO = Bass.BASS_GetInfo()


    'IPC Client/Server
    Friend WithEvents DealFrameWith As Panel
    Friend WithEvents clientList As ListView
    Private ds As DataSet
    Private strFileName As String

    Private clientsConnected As ListView.ListViewItemCollection
    Private listener As TcpListener
    Dim connected As Boolean = False

    Dim port As Integer = 9166
    Dim PerformCancel As Boolean

    Dim thrExplore As Thread 'exploring thread
    Dim thrListen As Thread


#End Region

#Region "Cursor and stop Button"
    'Cursors
    Dim __wait As Cursor = Cursors.WaitCursor
    Dim __def As Cursor = Cursors.Default

    'Zum Stoppen
    'Seek
    Dim flgCancel As Boolean = False
    Dim flgSeek As Boolean = False
    Dim flgStop As Boolean = False

#End Region

    'Some Info
    Private FileInfoString As String = ""
End Class
