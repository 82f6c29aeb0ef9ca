Imports System.Data.SqlClient
Imports brameTor.ReleaseList
Imports brameTor.TagLists
Imports brameTor.ImageTypes
Imports System.Threading
Imports devcomponents.adv
Imports System.Security.Cryptography
Imports System.IO
Imports Un4seen.Bass
Imports Un4seen.Bass.AddOn.Fx
Imports Un4seen.Bass.AddOn.Flac
Imports Un4seen.Bass.AddOn.Mpc
Imports Un4seen.Bass.AddOn.Tta
Imports Un4seen.Bass.AddOn.Wv
Imports Un4seen.Bass.AddOn.Aac
Imports Un4seen.Bass.AddOn.Ape
Imports Un4seen.Bass.AddOn.Wma
Imports Un4seen.Bass.AddOn.Ac3
Imports Un4seen.Bass.AddOn.Ofr
Imports Un4seen.Bass.AddOn.Spx
Imports Un4seen.Bass.Misc
Imports gxpltaglib
Partial Public Class Player
    Inherits System.Windows.Forms.Form

    Private Sub Player_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The channel is stopped before BASS_Free releases the device and its streams.
        Bass.BASS_Stop()
        Bass.BASS_Free()
        ' remove update timer..
        RemoveHandler _updateTimer.Tick, AddressOf timerUpdate_Tick
        ' if local file play with itunes, close iTunes
        iTunesExit()
    End Sub

    Private Sub timerUpdate_Tick(ByVal sender As Object, ByVal e As EventArgs)
        Dim total As Long
        Dim pos As Long
        Dim currentSlider As Integer
        Dim ss As Double
        Dim sl As Double
        Dim et As Double
        Dim rt As Double
        Dim eml As Double
        Dim sll As Double
        Dim pt As System.Threading.Thread
        Dim nt As System.Threading.Thread
        'check if the stream is playing
        If Bass.BASS_ChannelIsActive(_stream) = BASSActive.BASS_ACTIVE_STOPPED Then
            StopPlayer()
            PlayNext()
            Exit Sub
        End If
        ' increase tick counter, for auto peak level reset
        _tickCounter += 1

        ' get relative playing position
        pos = Bass.BASS_ChannelGetPosition(_stream) ' position in bytes
        total = Bass.BASS_ChannelGetLength(_stream) ' length in bytes

        ' The counter goes back to 0 here, so it cycles 1..20 and the peak hold is reset once
        ' every 20 ticks.
        If _tickCounter = 20 Then
            ' reset peak levels every second
            _tickCounter = 0
            If Not (_plm1 Is Nothing) Then _plm1.ResetPeakHold()
            If Not (_plm2 Is Nothing) Then _plm2.ResetPeakHold()
        End If

        ' calculate remaining
        If _tickCounter Mod 5 = 0 Then
            eml = Bass.BASS_ChannelBytes2Seconds(_stream, total)
            sll = Bass.BASS_ChannelBytes2Seconds(_stream, pos)
            rt = eml - sll
        End If

        ' show wave position
        If Not oStream Then DrawWavePosition(pos, total)

        ' update fft spectrum
        If _fullSpectrum Then 'full spectrum or waveform
            pictureBoxSpectrum.Image = _visModified.CreateSpectrumLinePeak( _
               _stream, pictureBoxSpectrum.Width, pictureBoxSpectrum.Height, _
               Color.Wheat, Color.Gold, Color.DarkOrange, Color.Black, _
               2, 1, 1, 13, False, True, False)
        Else
            pictureBoxSpectrum.Image = _visModified.CreateWaveForm( _
                    _stream, pictureBoxSpectrum.Width, pictureBoxSpectrum.Height, _
                    Color.Green, Color.Red, Color.Gray, Color.Linen, _
                    1, True, False, True)
        End If

        ' update all other controls...
        sl = Bass.BASS_ChannelBytes2Seconds(_stream, Bass.BASS_ChannelGetLength(_stream)) ' length in seconds
        ss = Bass.BASS_ChannelBytes2Seconds(_stream, Bass.BASS_ChannelGetPosition(_stream)) ' position in seconds
        et = sl - ss

        Try
            currentSlider = CInt(Bass.BASS_ChannelGetLength(_stream) / 10)
        Catch ex As Exception
        End Try

        ' While flgSeek is set, the slider and time label are left alone so this tick does not
        ' overwrite them.
        If Not flgSeek Then
            ' Any exception from the slider or the time formatting skips the label update for this
            ' tick only.
            Try
                sldrSeek.Maximum = CInt(sl) ' set the range of the track slider
                sldrSeek.Value = CInt(ss) ' and the position

                lblTimer.Text = "Elapsed: " & Utils.FixTimespan(ss, "MMSS") & " Remain: " & Utils.FixTimespan(et, "MMSS") & " Total: " & Utils.FixTimespan(sl, "MMSS")
            Catch ex As Exception
            End Try
        End If


        ' send scobble

        If My.Settings.Scrobble = True And lTimer = 0 Then
            ' lTimer keeps this to one scrobble per track. The percentage is whole seconds played
            ' over track length; for example, 150 of 240 s gives CInt(62.5) = 62, which must
            ' exceed ScrobblerPercent.
            If CInt(sldrSeek.Value / sldrSeek.Maximum * 100) > My.Settings.ScrobblerPercent Then
                pt = New System.Threading.Thread(AddressOf scrobblerHS)
                pt.Start()
                lTimer = 1
            End If
        End If

        If My.Settings.Scrobble = True And nTimer = 0 Then
            ' Now-playing is sent once, while the position is still under 1 % of the track; nTimer
            ' blocks repeats.
            If CInt(sldrSeek.Value / sldrSeek.Maximum * 100) < 1 Then
                nt = New System.Threading.Thread(AddressOf scrobblerNowPlaying)
                nt.Start()
                nTimer = 1
            End If
        End If
        GC.Collect()
    End Sub

    Private Sub pictureBoxSpectrum_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pictureBoxSpectrum.Click
        ' Each click switches between the spectrum view and the waveform view on the next tick.
        _fullSpectrum = Not _fullSpectrum
    End Sub

#Region "Form Events"
    Private Sub Player_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim w As New transInfo
        w.Text = "Player startup info"
        w.WarningBox1.WarningText = "Load Setting, GUI, Language and Database ..."
        w.Show(Me)
        w.Refresh()

        LoadRootTree()
        LoadLanToSettings()

        InitLastFM2()
        LoadCountryCodes()
        scrobblerGetUserPicture()

        ' BASS_DEVICE_LATENCY makes BASS measure the device latency that GetInfo reports. If init
        ' fails, _deviceLatencyMS keeps its previous value.
        Dim wasOK As Boolean = Bass.BASS_Init(-1, 44100, BASSInit.BASS_DEVICE_LATENCY, Me.Handle, Nothing)

        If wasOK Then
            ' get the current device info and the latency needed for it
            _info = Bass.BASS_GetInfo()
            _deviceLatencyMS = _info.latency
        End If

        ' initialize softSaturation and compressor with a preset
        _comp.Preset_Soft()
        _damp.Preset_Medium()

        ' create the timer for for the stream position
        _updateTimer = New BASSTimer(_updateInterval)
        AddHandler _updateTimer.Tick, AddressOf timerUpdate_Tick

        ' the sync to set the stream position to 0
        _sync = New SYNCPROC(AddressOf SetPosition)


        ' spectrum settings
        _visModified.MaxFFT = BASSData.BASS_DATA_FFT1024
        ' This caps the spectrum at 16 kHz. With a 1024-point FFT at 44100 Hz, that is bin 16000 *
        ' 1024 / 44100, about 371.
        _visModified.MaxFrequencySpectrum = Utils.FFTFrequency2Index(16000, 1024, 44100)


        ' BassNet registration - the registration name/key must be kept secret
        Bassnet.Registration("YOUR_BASSNET_EMAIL", "YOUR_BASSNET_KEY")


        ' load all plugins from a given directory
        Bass.BASS_PluginLoadDirectory(My.Application.Info.DirectoryPath + "\Addons")

        ShowPlugins()


        dbPath = My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\PelraVexTranscoder"
        ' The folder under My Documents is created on first start if it is missing.
        If Directory.Exists(dbPath) = False Then
            MkDir(dbPath)
        End If

        If My.Settings.CoverArt = False Then
            optRating1.Checked = True
        Else
            optRating2.Checked = True
        End If

        ' BAss
        LoadDevices()

        loadSettings()

        ' nodevice selected
        If My.Settings.Device > (cmbDevice.Items.Count - 1) Then
            My.Settings.Device = -1
        End If

        dbRefresh()

        LoadGenres(TagLists.GetGenres())

        ' set current language
        LoadLan(My.Settings.Language)

        SetPlayButton()

        currVolume = My.Settings.Volume
        Me.trackerVolume.Value = currVolume

        ' The sound-off button starts in the "on" state at every launch.
        btnSoundOff.Tag = "on"

        ' close info
        w.Close()

        Dim buse As Boolean
        buse = My.Settings.it_use


    End Sub

    Public Sub LoadGenres(gl As List(Of String))
        ' BeginUpdate stops the combo box from repainting for each genre added.
        Me.txtIDGenre.BeginUpdate()
        Me.txtIDGenre.Items.Clear()

        For i = 0 To gl.Count - 1
            Me.txtIDGenre.Items.Add(gl(i))
        Next

        Me.txtIDGenre.EndUpdate()
    End Sub

#End Region

#Region "Listview Events"

    ' dbclick - start play
    Private Sub lView_NodeDoubleClick(sender As System.Object, e As DevComponents.AdvTree.TreeNodeMouseEventArgs) Handles lView.NodeDoubleClick
        Me.txtLyrics.Text = ""
        Me.txtArtistInfo.Text = ""

        StopPlayer()
        StartPlay()

    End Sub

    Private Sub lView_NodeMouseUp(sender As System.Object, e As DevComponents.AdvTree.TreeNodeMouseEventArgs) Handles lView.NodeMouseUp
        ShowContext(e.Button.ToString)
    End Sub

    Public Function LoadFileToList(strFileName As String) As Boolean

        Dim f As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(strFileName)
        ' Files with an unsupported extension are skipped without adding a node.
        If Not ProofExtension(LCase(f.Extension)) Then
            Exit Function
        End If

        Dim t As GenericTag
        t = New GenericTag(f.FullName)
        t.ReadFromTag()
        ' The cells after the node text are 1 track, 2 artist, 3 title, 4 album, 5 length, 6 play
        ' count and 7 full path. Other code reads them by these indexes.
        Dim n As New DevComponents.AdvTree.Node
        ' file path as node tag
        n.Tag = f.FullName
        n.Text = 0
        n.Image = My.Resources.Document

        n.Cells.Add(New DevComponents.AdvTree.Cell(t.Track))
        n.Cells.Add(New DevComponents.AdvTree.Cell(t.FirstPerformer))
        n.Cells.Add(New DevComponents.AdvTree.Cell(t.Title))
        n.Cells.Add(New DevComponents.AdvTree.Cell(t.Album))
        Dim strLength As String
        strLength = "00:00"
        Try
            strLength = Format(t.Properties.Duration.Minutes, "00") _
                & ":" & Format(t.Properties.Duration.Seconds, "00")
        Catch ex As Exception
        End Try
        n.Cells.Add(New DevComponents.AdvTree.Cell(strLength))
        n.Cells.Add(New DevComponents.AdvTree.Cell("0")) ' countplay
        n.Cells.Add(New DevComponents.AdvTree.Cell(f.FullName))

        ' add to treeview     
        lView.Nodes.Add(n)
        lView.Refresh()

    End Function

    Public Function getSuffix(strFileName As String) As String

        Dim i As Long
        Dim j As Integer
        Dim strSuffix As String
        strSuffix = "Unknown"

        If strFileName = "" Then Return strSuffix

        ' Scans backwards for the last dot. Setting i to 1 ends the loop after Next. For example,
        ' "a.tar.gz" gives "gz", a name without a dot gives "Unknown", and "a." gives an empty
        ' string.
        For i = Len(strFileName) To 1 Step -1
            If Mid(strFileName, i, 1) = "." Then
                j = i
                i = 1
            End If

        Next i

        If j Then
            getSuffix = Mid(strFileName, j + 1, Len(strFileName) - j)
        Else
            getSuffix = strSuffix
        End If
    End Function

    ' click on list, update file infos
    Private Sub lView_NodeClick(sender As System.Object, e As DevComponents.AdvTree.TreeNodeMouseEventArgs) Handles lView.NodeClick


        ' Nothing is selected, so there is no node to read; the checks below index
        ' SelectedNodes(0).
        If Me.lView.SelectedNodes.Count = 0 Then Exit Sub

        Me.txtLyrics.Text = ""

        Try

            'Local
            Dim fFile As String = Me.lView.SelectedNodes(0).Tag
            ' The tag details are read on a separate thread so the click does not wait on file
            ' I/O.
            Dim thrProcess As New System.Threading.Thread(AddressOf LoadFileDetails)
            thrProcess.Start(fFile)

            ' db

            getProperties(fFile)

        Catch ex As Exception

        End Try

        If Me.lView.SelectedNodes.Count > 1 Then
            Me.txtIDTitle.Enabled = False
            Me.txtIDTrack.Enabled = False
        Else
            Me.txtIDTitle.Enabled = True
            Me.txtIDTrack.Enabled = True
        End If

        ' Web streams and iTunes entries have no local tags, so artist, title and album are copied
        ' from the list cells.
        If InStr(Me.lView.SelectedNodes(0).Cells(7).Text, "http://", CompareMethod.Binary) Then
            Me.txtIDArtist.Text = Me.lView.SelectedNodes(0).Cells(2).Text
            Me.txtIDTitle.Text = Me.lView.SelectedNodes(0).Cells(3).Text
            Me.txtIDAlbum.Text = Me.lView.SelectedNodes(0).Cells(4).Text
        End If

        If InStr(Me.lView.SelectedNodes(0).Cells(7).Text, "//:iTunes") Then
            Me.txtIDArtist.Text = Me.lView.SelectedNodes(0).Cells(2).Text
            Me.txtIDTitle.Text = Me.lView.SelectedNodes(0).Cells(3).Text
            Me.txtIDAlbum.Text = Me.lView.SelectedNodes(0).Cells(4).Text
        End If

        If My.Settings.ShowArtistInfo = True And My.Settings.NoOnlineContent = False Then
            Dim thrProcess As New System.Threading.Thread(AddressOf ShowArtistInfo)
            thrProcess.Start()
        End If
    End Sub

#End Region

#Region "Player Process"
    Sub StartPlay(Optional myIndex As Integer = 0)
        Dim currTrack As Integer


        oStream = False
        Try


            Dim fi As IO.FileInfo = Nothing
            Dim strExtension As String = ""

            Bassnet.Registration("YOUR_BASSNET_EMAIL", "YOUR_BASSNET_KEY")


            ' An index of 0 is treated like no index, so track 0 from PlayNext is taken from the
            ' selected node instead.
            If myIndex > 0 Then
                ' if manual change
                FileInfoString = lView.SelectedNode.Tag
                currPlayTrack = lView.Nodes(myIndex).Index
                ' Cells(6) is the play count column, so currTrack holds the count, not a position.
                ' For example, "3" is read here and 4 is written back below.
                currTrack = lView.Nodes(myIndex).Cells(6).Text

            Else
                If lView.SelectedNodes.Count > 0 Then
                    If lView.SelectedNodes(0).Text <> "" Then
                        FileInfoString = lView.SelectedNode.Tag
                        currPlayTrack = lView.SelectedNodes(0).Index
                        currTrack = lView.SelectedNodes(0).Cells(6).Text
                    End If
                End If
            End If

            ' A false return ends StartPlay here, before any stream is created or the timer is
            ' started.
            Dim wasInit As Boolean = Bass.BASS_Init(My.Settings.Device, 44100, 0, IntPtr.Zero, Nothing)
            If Not wasInit Then
                My.Application.Log.WriteEntry("error init device")
                Exit Sub
            End If


            Dim buflenSet As Boolean = Bass.BASS_SetConfig(BASSConfig.BASS_CONFIG_BUFFER, My.Settings.Buffer)

            sldrBalance.Value = My.Settings.Ballance

            Dim plugins As Hashtable = Bass.BASS_PluginLoadDirectory(My.Application.Info.DirectoryPath + "\addons")

            ' create a stream channel from a given file
            If (LCase(Mid(FileInfoString, 1, 7)) = "http://") Then
                _stream = Bass.BASS_StreamCreateURL(FileInfoString, 0, 0, Nothing, IntPtr.Zero)

                Me.txtIDArtist.Text = Me.lView.SelectedNodes(0).Cells(2).Text
                Me.txtIDTitle.Text = Me.lView.SelectedNodes(0).Cells(3).Text
                Me.txtIDAlbum.Text = Me.lView.SelectedNodes(0).Cells(4).Text
                strExtension = ""
                oStream = True

                Me.sldrSeek.Enabled = False

            ElseIf InStr(FileInfoString, "//:iTunes") Then
                Call action(6)
                ' The list track number is 1-based, and action 7 receives it minus one.
                Call action(7, CLng(Me.lView.SelectedNodes(0).Cells(1).Text) - 1)
                Call action(0)
                Me.txtIDArtist.Text = Me.lView.SelectedNodes(0).Cells(2).Text
                Me.txtIDTitle.Text = Me.lView.SelectedNodes(0).Cells(3).Text
                Me.txtIDAlbum.Text = Me.lView.SelectedNodes(0).Cells(4).Text
                strExtension = ""
                oStream = True

                Me.sldrSeek.Enabled = False

            Else
                oStream = False

                Me.sldrSeek.Enabled = True
            End If

            If (LCase(Mid(FileInfoString, 1, 7)) <> "http://") Then
                fi = My.Computer.FileSystem.GetFileInfo(FileInfoString)
                strExtension = LCase(fi.Extension)
            End If

            _fileName = FileInfoString



            Select Case strExtension
                Case ".mp3", ".mp2", ".mp1", ".wav", ".aiff", ".ogg"
                    _stream = Bass.BASS_StreamCreateFile(FileInfoString, 0L, 0L, _
                                                         BASSFlag.BASS_SAMPLE_FLOAT Or BASSFlag.BASS_SPEAKER_FRONT)
                Case ".flac"
                    _stream = BassFlac.BASS_FLAC_StreamCreateFile(FileInfoString, _
                               0L, 0L, BASSFlag.BASS_SAMPLE_FLOAT Or BASSFlag.BASS_SPEAKER_FRONT)

                Case ".mpc", ".mpp", ".mp+"
                    _stream = BassMpc.BASS_MPC_StreamCreateFile(FileInfoString, 0L, 0L, _
                                                                BASSFlag.BASS_SAMPLE_FLOAT Or BASSFlag.BASS_SPEAKER_FRONT)

                Case ".tta"
                    _stream = BassTta.BASS_TTA_StreamCreateFile(FileInfoString, _
                                0L, 0L, BASSFlag.BASS_SAMPLE_FLOAT Or BASSFlag.BASS_SPEAKER_FRONT)

                Case ".wv"
                    _stream = BassWv.BASS_WV_StreamCreateFile(FileInfoString, _
                                0L, 0L, BASSFlag.BASS_SAMPLE_FLOAT Or BASSFlag.BASS_SPEAKER_FRONT)


                Case ".mp4", ".aac", ".m4a"
                    _stream = BassAac.BASS_AAC_StreamCreateFile(FileInfoString, _
                                0L, 0L, BASSFlag.BASS_SAMPLE_FLOAT Or BASSFlag.BASS_SPEAKER_FRONT)

                Case ".ape", ".apl"
                    _stream = BassApe.BASS_APE_StreamCreateFile(FileInfoString, _
                                0L, 0L, BASSFlag.BASS_SAMPLE_FLOAT Or BASSFlag.BASS_SPEAKER_FRONT)

                Case ".wma", ".wmv"
                    _stream = BassWma.BASS_WMA_StreamCreateFile(FileInfoString, _
                                0L, 0L, BASSFlag.BASS_SAMPLE_FLOAT Or BASSFlag.BASS_SPEAKER_FRONT)
                Case ".ac3"
                    _stream = BassAc3.BASS_AC3_StreamCreateFile(FileInfoString, _
                                        0L, 0L, BASSFlag.BASS_SAMPLE_FLOAT Or BASSFlag.BASS_SPEAKER_FRONT)

                Case ".ofr"
                    _stream = BassOfr.BASS_OFR_StreamCreateFile(FileInfoString, _
                                        0L, 0L, BASSFlag.BASS_SAMPLE_FLOAT Or BASSFlag.BASS_SPEAKER_FRONT)

                Case ".tta"
                    _stream = BassTta.BASS_TTA_StreamCreateFile(FileInfoString, _
                                        0L, 0L, BASSFlag.BASS_SAMPLE_FLOAT Or BASSFlag.BASS_SPEAKER_FRONT)

                Case ".spx"
                    _stream = BassSpx.BASS_SPX_StreamCreateFile(FileInfoString, _
                                        0L, 0L, BASSFlag.BASS_SAMPLE_FLOAT Or BASSFlag.BASS_SPEAKER_FRONT)

            End Select

            ' A zero handle means the decoder could not open the file. Playback stops here, so the
            ' update timer is never started for it.
            If _stream = 0 Then
                My.Application.Log.WriteEntry("Error start play ...")
                Exit Sub
            End If

            ' The volume setting is 0..100 and BASS expects 0..1; for example, 75 becomes 0.75.
            Bass.BASS_ChannelSetAttribute(_stream, BASSAttribute.BASS_ATTRIB_VOL, CSng((currVolume) / 100))
            trackerVolume.Value = currVolume
            ' get the number of bytes that the latency represents
            _deviceLatencyBytes = CInt(Bass.BASS_ChannelSeconds2Bytes(_stream, _
               _deviceLatencyMS / 1000.0F))

            ' if an Peaklevelmeter is already activated, remove its handler because we create a new one 
            ' with the current stream
            If Not (_plm1 Is Nothing) Then RemoveHandler _plm1.Notification, AddressOf _plm1_Notification

            ' Now the DSP objects and Handlers are initialized.
            ' activate the default VU-Meter
            _plm1 = New DSP_PeakLevelMeter(_stream, 2000)
            _plm1.CalcRMS = True
            AddHandler _plm1.Notification, AddressOf _plm1_Notification

            ' make sure that all post options are set correctly 
            ' to update the post windows (dis-/enable, scramble)
            ' when the next track is set.
            checkBoxLevel1Bypass_CheckedChanged(Me, EventArgs.Empty)
            checkBoxMono.Checked = False

            _mono = New DSP_Mono()

            _gain = New DSP_Gain(_stream, 0)
            buttonSetGain_Click(Me, EventArgs.Empty)
            trackBarGain_ValueChanged(Me, EventArgs.Empty)

            _stereoEnh = New DSP_StereoEnhancer(_stream, 0)
            checkBoxStereoEnhancer_CheckedChanged(Me, EventArgs.Empty)
            trackBarStereoEnhancerWetDry_ValueChanged(Me, EventArgs.Empty)
            trackBarStereoEnhancerWide_ValueChanged(Me, EventArgs.Empty)

            _delay = New DSP_IIRDelay(_stream, 0, 2.0F)
            checkBoxIIRDelay_CheckedChanged(Me, EventArgs.Empty)
            trackBarIIRDelay_ValueChanged(Me, EventArgs.Empty)
            trackBarIIRDelayWetDry_ValueChanged(Me, EventArgs.Empty)
            trackBarIIRDelayFeedback_ValueChanged(Me, EventArgs.Empty)

            _softSat = New DSP_SoftSaturation(_stream, 0)
            checkBoxSoftSat_CheckedChanged(Me, EventArgs.Empty)
            trackBarSoftSat_ValueChanged(Me, EventArgs.Empty)
            trackBarSoftSatDepth_ValueChanged(Me, EventArgs.Empty)

            checkBoxDAmp_CheckedChanged(Me, EventArgs.Empty)

            ' activate a Compressor 
            checkBoxCompressor_CheckedChanged(Me, EventArgs.Empty)
            trackBarCompressor_ValueChanged(Me, EventArgs.Empty)

            checkBoxGainDither_CheckedChanged(Me, EventArgs.Empty)

            ' Now, a second post notification is initialized for monitoring player
            ' in real-time, but note, that this notifaction occurs delayed.
            If Not (_plm2 Is Nothing) Then RemoveHandler _plm2.Notification, AddressOf _plm2_Notification

            ' activate a new VU-Meter for the limiter post FX
            _plm2 = New DSP_PeakLevelMeter(_stream, -2000)
            _plm2.CalcRMS = True
            AddHandler _plm2.Notification, AddressOf _plm2_Notification

            ' make sure that all post options are set correctly 
            ' to update the post windows (dis-/enable, scramble)
            ' when the next track is set.
            checkBoxLevel2Bypass_CheckedChanged(Me, EventArgs.Empty)

            ' play the stream (continuing any other stream on this channel)
            If _stream <> 0 AndAlso Bass.BASS_ChannelPlay(_stream, False) Then
                If _zoomed Then buttonZoom.PerformClick()

                ' The waveform is only built for local files. Streams get no zoom.
                If LCase(Mid(FileInfoString, 1, 7)) <> "http://" And LCase(Mid(FileInfoString, 1, 7)) <> "//:iTunes" Then
                    Call GetWaveForm()
                    Me.buttonZoom.Enabled = True

                Else
                    Me.buttonZoom.Enabled = False
                End If

                _updateTimer.Start()

            End If

            Try
                lView.Nodes(currPlayTrack).Cells(6).Text = currTrack + 1
            Catch ex As Exception

            End Try

            Try
                RefreshTrackInfos(currTrack + 1, fi)
            Catch ex As Exception

            End Try


        Catch ex As Exception

        End Try

        ' These flags are reset after every start attempt, even a failed one, so the next tick can
        ' send the now-playing and scrobble requests once again.
        lTimer = 0
        nTimer = 0
        ' get track infos from last fm

        If My.Settings.lf_getlfmtags Then
            Dim tt As System.Threading.Thread
            tt = New System.Threading.Thread(AddressOf lfn_GetTrackTags)
            tt.Start()
        End If

        btnPause.Image = My.Resources.media_pause1

    End Sub

    Sub dlproc()

    End Sub

    Sub noteSync()

    End Sub

    Public Sub RefreshTrackInfos(myTrack As Long, mFile As IO.FileInfo)


        Dim thrProcess As New System.Threading.Thread(AddressOf LoadTrackDetails)
        thrProcess.Start(mFile.FullName)

        UpdatePlayCount(mFile.FullName, myTrack)

        ' view track info
        ViewTrackinfo(mFile.FullName)

        If My.Settings.ShowArtistInfo = True And My.Settings.NoOnlineContent = False Then
            Dim thrProcess1 As New System.Threading.Thread(AddressOf ShowArtistInfo)
            thrProcess1.Start()
        End If

    End Sub

    Public Sub PlayNext()



        ' The current channel is stopped before the index changes, so StartPlay always begins from
        ' a stopped player.
        StopPlayer()

        ' if alle false, next
        If My.Settings.playRandom = False And My.Settings.playRepeat = False Then
            ' In sequential mode the list wraps from the last node back to 0.
            If currPlayTrack < lView.Nodes.Count - 1 Then
                currPlayTrack = currPlayTrack + 1
            Else
                currPlayTrack = 0
            End If

        End If

        ' repeat keeps the current track
        If My.Settings.playRepeat = True Then
        End If

        ' Random runs last, so it wins over repeat when both are set. The result is rounded into
        ' 0..Count-1; for example, with 10 nodes it lies between 0 and 9.
        If My.Settings.playRandom = True Then
            Dim rndNumber As Integer
            rndNumber = Rnd(1) * (lView.Nodes.Count - 1)
            currPlayTrack = rndNumber
        End If

        ' mark current track
        MarkCurrPlayTrack(currPlayTrack)

        StartPlay(currPlayTrack)


        Exit Sub


    End Sub
#End Region

End Class
