' Runs the form's recorder panel and an update check. Clicking record either stops a running
' recording or, after checking the target folder, configures Recorder from stored settings and
' starts a timestamped file. Recorder events refresh which controls are enabled through
' AlterRecDetailInfoOnRecStatusChg and queue log messages. Most buttons and lists only write a
' settings value and call TweakRecordingOrPlayback, which applies pending skip and volume values
' once and copies list choices back into settings; Globals.IsFading stops the list handlers from
' writing back while that happens. A BackgroundWorker downloads and parses a small XML document to
' offer a newer build, and a timer moves StatusLabel3 up and down around an origin saved by
' StoreShakeOrigin.
Imports System.Math
Imports System.IO

Partial Public Class MainForm3
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' DoWork runs on the BackgroundWorker's thread pool thread and is started from
    ''' UpdateCheckMenuItem_Click. It downloads the document to PlaylistFilePath, checks its format
    ''' and version fields, and compares the advertised version with GetVersionCode. Each failure
    ''' ends with a message box and Exit Sub, and nothing is returned through e.Result.
    ''' </summary>
    Private Sub bwSaveState_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bwSaveState.DoWork
        Dim sMsg As String
        Dim OpenResult As Boolean
        Dim StateString As String
        Call QueueLogMessage(UiText.DISMSG_Saving)
        ' A failed download and an empty file both end with the same no-internet message.
        OpenResult = Globals.Utility.DownloadFile(Globals.DefaultFileNote, Globals.PlaylistFilePath)
        If OpenResult = False Then
            Call Globals.Utility.ShowNoInternetMessage()
            Exit Sub
        End If
        StateString = Globals.Utility.ReadTextFile(Globals.PlaylistFilePath)
        If StateString = "" Then
            Call Globals.Utility.ShowNoInternetMessage()
            Exit Sub
        End If
        Try
            Dim STComputed As String
            Dim STLast As String
            Dim STNewDB As String
            Dim STFileBasedOn As String
            Dim STFileBasedOnSplit() As String
            Dim sh As Int32
            Dim sm As Int32
            Dim ss As Int32
            Dim sMsgout As String
            Dim iD As Int32
            Dim iM As Int32
            Dim iY As Int32
            Dim sBytes As Double
            Dim sFile As String

            ' The DB field is lowercased and stripped of the NONE and V3 tokens before the
            ' comparison, so only a field that reduces to exactly the NEW constant passes;
            ' anything else shows the bad-format message.
            STNewDB = LCase(Globals.Utility.ExtractXmlField(StateString, UiText.CFGSES_STATE_DB))
            STNewDB = Replace(STNewDB, UiText.CFGSES_STATE_DB_NONE, "", 1, -1)
            STNewDB = Trim(Replace(STNewDB, UiText.CFGSES_STATE_DB_V3_, "", 1, -1))
            If (STNewDB <> UiText.CFGSES_STATE_DB_NEW) Then
                Call MsgBox(UiText.DISMSG_SavingFileBadFormat, MsgBoxStyle.Exclamation, UiText.DISMSG_SavingFileBadFormat_TITLE)
                Exit Sub
            End If

            STFileBasedOn = Globals.Utility.ExtractXmlField(StateString, UiText.CFGSES_STATE_BASEDON)
            STFileBasedOnSplit = Split(STFileBasedOn, ".", -1)
            If STFileBasedOnSplit.Length <> 3 Then
                Call MsgBox(UiText.DISMSG_SavingFileBadVersion, MsgBoxStyle.Exclamation, UiText.DISMSG_SavingFileBadVersion_TITLE)
                Exit Sub
            End If
            sh = CInt(Val(STFileBasedOnSplit(0)))
            sm = CInt(Val(STFileBasedOnSplit(1)))
            ss = CInt(Val(STFileBasedOnSplit(2)))

            ' Day, month and year also go through Val, so a missing or non-numeric field becomes
            ' 0. New Date then throws ArgumentOutOfRangeException, which the Catch turns into the
            ' parse-exception message.
            iD = CInt(Val(Globals.Utility.ExtractXmlField(StateString, UiText.CFGSES_STATE_WHENDAY)))
            iM = CInt(Val(Globals.Utility.ExtractXmlField(StateString, UiText.CFGSES_STATE_WHENMON)))
            iY = CInt(Val(Globals.Utility.ExtractXmlField(StateString, UiText.CFGSES_STATE_WHENYR)))
            ' Rounded to two decimals for the message, for example "3.456" becomes 3.46.
            sBytes = Round(Val(Globals.Utility.ExtractXmlField(StateString, UiText.CFGSES_STATE_BYTES)), 2)

            sFile = Globals.Utility.ExtractXmlField(StateString, UiText.CFGSES_STATE_FILE)
            Dim iDateLast As Date = New Date(iY, iM, iD)
            ' The three parts are formatted with the version format strings and joined. The result
            ' is compared with GetVersionCode as strings, so ordering follows character order and
            ' matches numeric order only when both codes have the same fixed-width layout.
            STComputed = (Format(sh, UiText.FMT_VER_MAJOR) & Format(sm, UiText.FMT_VER_MINOR) & Format(ss, UiText.FMT_VER_REV))
            STLast = Globals.Utility.GetVersionCode()
            If STComputed > STLast Then
                sMsgout = (UiText.DISMSG_BetaFound1 & Application.ProductName & UiText.DISMSG_BetaFound2 & _
                            Application.ProductVersion & UiText.DISMSG_BetaFound3 & _
                            sh & "." & sm & "." & ss & UiText.DISMSG_BetaFound4 & _
                            Format(iDateLast, UiText.FMT_BETA_DATE) & UiText.DISMSG_BetaFound5 & _
                            sBytes & UiText.DISMSG_BetaFound6)
                Dim Answer As MsgBoxResult
                ' Yes opens the document's file field through OpenUrl; No leaves the handler with
                ' no further message.
                Answer = MsgBox(sMsgout, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, UiText.DISMSG_BetaFound_TITLE)
                If Answer = MsgBoxResult.Yes Then
                    Call Globals.Utility.OpenUrl(sFile)
                    Exit Sub
                Else
                    'ok will allow to fallthrough
                End If
            Else
                ' Reached when the advertised code is not greater, including when the two codes
                ' are equal.
                Call MsgBox(UiText.DISMSG_NoBeta1 & Application.ProductName & UiText.DISMSG_NoBeta2, MsgBoxStyle.Information, UiText.DISMSG_NoBeta_TITLE)
            End If
        Catch ex As Exception
            ' Any exception inside the Try ends here, such as an invalid date; the download and
            ' read steps above sit outside the Try.
            Call MsgBox(UiText.DISMSG_SavingParseException, MsgBoxStyle.Exclamation, UiText.DISMSG_SavingParseException_TITLE)
        End Try
    End Sub

    Private Sub UpdateCheckMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UpdateCheckMenuItem.Click
        ' RunWorkerAsync throws InvalidOperationException when the worker is already running, so a
        ' click made during a check is ignored.
        If Not bwSaveState.IsBusy Then bwSaveState.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' The record handler calls this before each start, so device, channel and silence settings are
    ''' re-read for every recording. The device is changed before the channel default is set,
    ''' because the channel call uses the same device id.
    ''' </summary>
    Private Sub InitRecorder()
        Dim RecordingDeviceId As Int32
        Dim RecordingChannelId As Int32
        Recorder.InitRecorder()
        RecordingDeviceId = CInt(Globals.SettingsStore.ReadSetting(UiText.CFGREC_INDEV, -1, -1, -1))
        ' CShort throws OverflowException for a stored value outside the Short range.
        Recorder.RecorderChangeInputDevice(CShort(RecordingDeviceId))
        RecordingChannelId = CInt(Globals.SettingsStore.ReadSetting(UiText.CFGREC_INCHN, -1, -1, -1))
        Recorder.SetInputDeviceChannelDefault(CShort(RecordingDeviceId), CShort(RecordingChannelId))
        Recorder.DiscardSilence = CBool(Globals.SettingsStore.ReadSetting(UiText.CFGREC_DISC, -1, -1, -1))
        Recorder.SilenceThreshold = 327
    End Sub

    ''' <summary>
    ''' Works as a record/stop toggle. While recording or paused, including PausedBufferFull, it
    ''' only stops; otherwise it validates the folder and starts a new recording.
    ''' </summary>
    Private Sub ImgDetailsRecordRecord_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolsMenuItem3.Click
        If Recorder.Status = AudioSoundRecorder.enumRecorderStates.Recording Or _
        Recorder.Status = AudioSoundRecorder.enumRecorderStates.Paused Or _
        Recorder.Status = AudioSoundRecorder.enumRecorderStates.PausedBufferFull Then
            Recorder.RecorderStop()
            Exit Sub
        End If
        ' When the folder setting does not name an existing directory, the folder dialog opens
        ' through ImgDetailsRecordConfigure_Click and nothing is recorded. The user must click
        ' record again after choosing a folder.
        If Globals.FileUtils.DirectoryExists(CStr(Globals.SettingsStore.ReadSetting(UiText.CFGREC_REC, -1, -1, -1))) = False Then
            Call QueueLogMessage(CStr(UiText.DISMSG_Rec_InvalidLibR1 & Globals.SettingsStore.ReadSetting(UiText.CFGREC_REC_MSG, -1, -1, -1) & UiText.DISMSG_Rec_InvalidLibR3))
            ImgDetailsRecordConfigure_Click(sender, e)
            Exit Sub
        End If
        Call InitRecorder()
        Dim RecordingFileType As String
        Dim RecordingAudioQuality As Int32
        RecordingFileType = CStr(Globals.SettingsStore.ReadSetting(UiText.CFGREC_TYPE, -1, -1, -1))
        RecordingAudioQuality = CInt(Globals.SettingsStore.ReadSetting(UiText.CFGREC_QUAL, -1, -1, -1))

        ' The type string is the lowercased text of the type list, stored by
        ' TweakRecordingOrPlayback. A value matching none of the WAV, MP3 or WMA constants records
        ' as Ogg Vorbis. Quality is a whole number multiplied by 1000, so 128 sets a constant
        ' bitrate of 128000; WAV does not use it.
        If RecordingFileType = UiText.CFGREC_TYPE_WAV Then
            Recorder.EncodeFormatForRecording = AudioSoundRecorder.enumEncodingFormats.WAVE
        ElseIf RecordingFileType = UiText.CFGREC_TYPE_MP3 Then
            Recorder.EncodeFormatForRecording = AudioSoundRecorder.enumEncodingFormats.MP3
            Recorder.EncodeMp3Mode = AudioSoundRecorder.enumMp3EncodeModes.CBR
            Recorder.EncodeMp3Downmix = False
            Recorder.EncodeMp3CBR = RecordingAudioQuality * 1000
        ElseIf RecordingFileType = UiText.CFGREC_TYPE_WMA Then
            Recorder.EncodeFormatForRecording = AudioSoundRecorder.enumEncodingFormats.WMA
            Recorder.EncodeWmaMode = AudioSoundRecorder.enumWmaEncodeModes.CBR
            Recorder.EncodeWmaCBR = RecordingAudioQuality * 1000
        Else
            Recorder.EncodeFormatForRecording = AudioSoundRecorder.enumEncodingFormats.OGGVorbis
            Recorder.EncodeOggMode = AudioSoundRecorder.enumOggEncodeModes.CBR
            Recorder.EncodeOggDownmix = False
            Recorder.EncodeOggBitrate = RecordingAudioQuality * 1000
        End If

        Dim RecordingFileName As String
        ' The name is the folder setting, the CFGREC_DOWN text, a timestamp, and the type string
        ' as extension, so a type of "mp3" gives a name ending ".mp3". It is written to settings
        ' before RecorderStart so the recorder event handlers can look a path up later.
        RecordingFileName = CStr(Globals.SettingsStore.ReadSetting(UiText.CFGREC_REC_FILE, -1, -1, -1) & UiText.CFGREC_DOWN & _
            Globals.Utility.FormatTimestamp(Now) & "." & RecordingFileType)
        Globals.SettingsStore.WriteSetting(UiText.CFGREC_LAS, RecordingFileName, -1, -1, -1)
        ' The stereo-mode setting is the list index stored by TweakRecordingOrPlayback, passed as
        ' Short.
        Recorder.RecorderStart(CShort(Globals.SettingsStore.ReadSetting(UiText.CFGREC_FOR, -1, -1, -1)), RecordingFileName)
    End Sub

    ''' <summary>
    ''' Skip handlers do nothing while RecentMenuItem3 is disabled, which
    ''' AlterRecDetailInfoOnRecStatusChg does during recording. Each handler writes a pending value
    ''' to the settings store, and TweakRecordingOrPlayback applies and clears it before the
    ''' controls are refreshed.
    ''' </summary>
    Private Sub ImgDetailsRecordMediaSkipLeft1s_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UndoMenuItem5.Click
        If RecentMenuItem3.Enabled = False Then Exit Sub
        Globals.SettingsStore.WriteSetting(UiText.TWEAK_BY_L1S, UiText.TWEAK_VAL_L1S, -1, -1, -1)
        TweakRecordingOrPlayback()
        AlterRecDetailInfoOnRecStatusChg()
    End Sub

    Private Sub ImgDetailsRecordMediaSkipRight1s_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgDetailsRecordMediaSkipRight1s.Click
        If RecentMenuItem3.Enabled = False Then Exit Sub
        Globals.SettingsStore.WriteSetting(UiText.TWEAK_BY_R1S, UiText.TWEAK_VAL_R1S, -1, -1, -1)
        TweakRecordingOrPlayback()
        AlterRecDetailInfoOnRecStatusChg()
    End Sub

    Private Sub ImgDetailsRecordMediaSkipLeft100ms_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgDetailsRecordMediaSkipLeft100ms.Click
        If RecentMenuItem3.Enabled = False Then Exit Sub
        Globals.SettingsStore.WriteSetting(UiText.TWEAK_BY_L100, UiText.TWEAK_VAL_L100, -1, -1, -1)
        TweakRecordingOrPlayback()
        AlterRecDetailInfoOnRecStatusChg()
    End Sub

    Private Sub ImgDetailsRecordMediaSkipRight100ms_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgDetailsRecordMediaSkipRight100ms.Click
        If RecentMenuItem3.Enabled = False Then Exit Sub
        Globals.SettingsStore.WriteSetting(UiText.TWEAK_BY_R100, UiText.TWEAK_VAL_R100, -1, -1, -1)
        TweakRecordingOrPlayback()
        AlterRecDetailInfoOnRecStatusChg()
    End Sub

    ''' <summary>
    ''' Only Recording and Paused are handled; in PausedBufferFull, or when stopped, a click does
    ''' nothing.
    ''' </summary>
    Private Sub ImgDetailsRecordMediaPauseToggle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveMenuItem.Click
        If Recorder.Status = AudioSoundRecorder.enumRecorderStates.Recording Then
            Recorder.RecorderPause()
        ElseIf Recorder.Status = AudioSoundRecorder.enumRecorderStates.Paused Then
            Recorder.RecorderResume()
        End If
    End Sub

    ''' <summary>
    ''' Volume presets store a level on a scale where 256 is normal. TweakRecordingOrPlayback maps a
    ''' pending level to the slider as level * 1000 \ 256, so 64 gives 250, 128 gives 500, and 320
    ''' gives 1250, which is then clamped to the slider's Maximum.
    ''' </summary>
    Private Sub ImgDetailsRecordVolUpFast_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgDetailsRecordVolUpFast.Click
        Globals.SettingsStore.WriteSetting(UiText.DSP_VOL1, 32, -1, -1, -1)
        TweakRecordingOrPlayback()
    End Sub
    Private Sub ImgDetailsRecordVolDownFast_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgDetailsRecordVolDownFast.Click
        Globals.SettingsStore.WriteSetting(UiText.DSP_VOL2, 40, -1, -1, -1)
        TweakRecordingOrPlayback()
    End Sub

    Private Sub ImgDetailsRecordVolUpBig_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgDetailsRecordVolUpBig.Click
        Globals.SettingsStore.WriteSetting(UiText.DSP_VOL3, 48, -1, -1, -1)
        TweakRecordingOrPlayback()
    End Sub
    Private Sub ImgDetailsRecordVolDownBig_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgDetailsRecordVolDownBig.Click
        Globals.SettingsStore.WriteSetting(UiText.DSP_VOL4, 56, -1, -1, -1)
        TweakRecordingOrPlayback()
    End Sub

    Private Sub ImgDetailsRecordVolUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgDetailsRecordVolUp.Click
        Globals.SettingsStore.WriteSetting(UiText.DSP_VOL5, 64, -1, -1, -1)
        TweakRecordingOrPlayback()
    End Sub
    Private Sub ImgDetailsRecordVolDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgDetailsRecordVolDown.Click
        Globals.SettingsStore.WriteSetting(UiText.DSP_VOL6, 80, -1, -1, -1)
        TweakRecordingOrPlayback()
    End Sub

    Private Sub ImgDetailsRecordVolDownSmall_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgDetailsRecordVolDownSmall.Click
        Globals.SettingsStore.WriteSetting(UiText.DSP_VOL7, 96, -1, -1, -1)
        TweakRecordingOrPlayback()
    End Sub
    Private Sub ImgDetailsRecordVolUpSmall_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgDetailsRecordVolUpSmall.Click
        Globals.SettingsStore.WriteSetting(UiText.DSP_VOL8, 112, -1, -1, -1)
        TweakRecordingOrPlayback()
    End Sub

    Private Sub ImgDetailsRecordVolDownStep_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgDetailsRecordVolDownStep.Click
        Globals.SettingsStore.WriteSetting(UiText.DSP_VOL9, 128, -1, -1, -1)
        TweakRecordingOrPlayback()
    End Sub
    Private Sub ImgDetailsRecordVolUpStep_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgDetailsRecordVolUpStep.Click
        Globals.SettingsStore.WriteSetting(UiText.DSP_VOL10, 160, -1, -1, -1)
        TweakRecordingOrPlayback()
    End Sub

    Private Sub ImgDetailsRecordVolDownSilent_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgDetailsRecordVolDownSilent.Click
        Globals.SettingsStore.WriteSetting(UiText.DSP_VOL11, 192, -1, -1, -1)
        TweakRecordingOrPlayback()
    End Sub
    Private Sub ImgDetailsRecordVolSilent_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgDetailsRecordVolSilent.Click
        Globals.SettingsStore.WriteSetting(UiText.DSP_VOL12, 224, -1, -1, -1)
        TweakRecordingOrPlayback()
    End Sub

    Private Sub ImgDetailsRecordVolNormal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgDetailsRecordVolNormal.Click
        Globals.SettingsStore.WriteSetting(UiText.DSP_VOL13, 256, -1, -1, -1)
        TweakRecordingOrPlayback()
    End Sub
    Private Sub ImgDetailsRecordVolMaximum_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgDetailsRecordVolMaximum.Click
        Globals.SettingsStore.WriteSetting(UiText.DSP_VOL14, 320, -1, -1, -1)
        TweakRecordingOrPlayback()
    End Sub

    ''' <summary>
    ''' The record handler also calls this directly, and the Enabled guard applies to that call too.
    ''' The dialog opens at the stored browse folder, and on OK the choice is stored with a trailing
    ''' separator.
    ''' </summary>
    Private Sub ImgDetailsRecordConfigure_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PlayMenuItem2.Click
        If PlayMenuItem2.Enabled = False Then Exit Sub
        RecordFolderDialog.Description = UiText.DISMSG_Rec_BrowseDesc
        RecordFolderDialog.SelectedPath = CStr(Globals.SettingsStore.ReadSetting(UiText.CFGREC_REC_BROWSE, -1, -1, -1))
        Dim Result As DialogResult = RecordFolderDialog.ShowDialog()
        If Result = DialogResult.OK Then
            Globals.SettingsStore.WriteSetting(UiText.CFGREC_REC_SAVE, Globals.Utility.EnsureTrailingSlash(RecordFolderDialog.SelectedPath), -1, -1, -1)
            Call TweakRecordingOrPlayback()
        End If
    End Sub

    ''' <summary>
    ''' Globals.IsFading is true while TweakRecordingOrPlayback sets SelectedIndex itself. Without
    ''' this guard, that assignment could re-enter here and call TweakRecordingOrPlayback again from
    ''' inside itself.
    ''' </summary>
    Private Sub ImgDetailsRecordRecQual_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoomComboBox.SelectedIndexChanged
        If Globals.IsFading = True Then Exit Sub
        Globals.SettingsStore.WriteSetting(UiText.CFGREC_QUAL_SEL, ZoomComboBox.SelectedIndex, -1, -1, -1)
        Call TweakRecordingOrPlayback()
    End Sub

    Private Sub ImgDetailsRecordRecType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FilterComboBox.SelectedIndexChanged
        If Globals.IsFading = True Then Exit Sub
        Globals.SettingsStore.WriteSetting(UiText.CFGREC_TYPE_SEL, FilterComboBox.SelectedIndex, -1, -1, -1)
        Call TweakRecordingOrPlayback()
    End Sub

    Private Sub ImgDetailsRecordRecStereoMode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProfileComboBox.SelectedIndexChanged
        If Globals.IsFading = True Then Exit Sub
        Globals.SettingsStore.WriteSetting(UiText.CFGREC_FOR_SEL, ProfileComboBox.SelectedIndex, -1, -1, -1)
        Call TweakRecordingOrPlayback()
    End Sub

    ''' <summary>
    ''' Flips the display flag based on its current stored value. TweakRecordingOrPlayback then sets
    ''' the menu check mark from CFGREC_SHOWDSP.
    ''' </summary>
    Private Sub ImgDetailsRecordWaveOnOff_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles WindowMenuItem.Click
        If WindowMenuItem.Enabled = False Then Exit Sub
        If Globals.SettingsStore.ReadSetting(UiText.CFGREC_SHOWDSP, -1, -1, -1) = True Then
            Globals.SettingsStore.WriteSetting(UiText.CFGREC_SHOWDSP_OFF, False, -1, -1, -1)
        Else
            Globals.SettingsStore.WriteSetting(UiText.CFGREC_SHOWDSP_ON, True, -1, -1, -1)
        End If
        TweakRecordingOrPlayback()
    End Sub

    ''' <summary>
    ''' Applies the recorder and playback settings after each change: a pending skip (ms) moves the
    ''' current deck once, the stored list choices become the recording quality, file type and
    ''' stereo mode, and the controls follow. IsFading keeps the list handlers from writing back.
    ''' </summary>
    Private Sub TweakRecordingOrPlayback()
        ' A pending skip is read and reset to 0 before seeking, so each value is applied once. The
        ' new position is clamped at 0: a position of 500 with a skip of -1000 seeks to 0. A
        ' ScanCount below 0 means no deck, and the skip is dropped.
        Dim skip As Integer = CInt(Val(Globals.SettingsStore.ReadSetting(UiText.TWEAK_BY_L1S, -1, -1, -1)))
        If skip <> 0 Then
            Globals.SettingsStore.WriteSetting(UiText.TWEAK_BY_L1S, 0, -1, -1, -1)
            If Globals.ScanCount >= 0 Then SeekPlayer(Globals.ScanCount, Math.Max(0, Globals.ChannelPositions(Globals.ScanCount) + skip))
        End If
        ' A pending volume preset (256 = normal) moves the current deck's volume slider once.
        Dim level As Integer = CInt(Val(Globals.SettingsStore.ReadSetting(UiText.DSP_VOL1, -1, -1, -1)))
        If level <> 0 Then
            Globals.SettingsStore.WriteSetting(UiText.DSP_VOL1, 0, -1, -1, -1)
            ' Only deck indexes 0 and 1 have sliders; for any other index the pending level is
            ' cleared with no effect.
            Dim bar As TrackBar = If(Globals.ScanCount = 0, Deck1VolumeTrackBar, If(Globals.ScanCount = 1, Deck2VolumeTrackBar, Nothing))
            If bar IsNot Nothing Then bar.Value = Math.Min(bar.Maximum, level * 1000 \ 256)
        End If
        ' The flag stays set across all three SelectedIndex assignments so the list handlers
        ' return early. It is cleared before the menu and enabling updates.
        Globals.IsFading = True
        Dim choice As Integer = CInt(Val(Globals.SettingsStore.ReadSetting(UiText.CFGREC_QUAL_SEL, -1, -1, -1)))
        ' A negative or out-of-range stored index, such as the -1 of an empty selection, leaves
        ' the list and the derived setting unchanged. Val reads the leading number of the list
        ' text, so an item "128 kbps" stores 128.
        If choice >= 0 And choice < ZoomComboBox.Items.Count Then
            ZoomComboBox.SelectedIndex = choice
            Globals.SettingsStore.WriteSetting(UiText.CFGREC_QUAL, CInt(Val(ZoomComboBox.Text)), -1, -1, -1)
        End If
        choice = CInt(Val(Globals.SettingsStore.ReadSetting(UiText.CFGREC_TYPE_SEL, -1, -1, -1)))
        If choice >= 0 And choice < FilterComboBox.Items.Count Then
            FilterComboBox.SelectedIndex = choice
            ' The lowercased text is both the type that the record handler compares and the file
            ' extension, so "MP3" is stored as "mp3".
            Globals.SettingsStore.WriteSetting(UiText.CFGREC_TYPE, LCase(FilterComboBox.Text), -1, -1, -1)
        End If
        choice = CInt(Val(Globals.SettingsStore.ReadSetting(UiText.CFGREC_FOR_SEL, -1, -1, -1)))
        If choice >= 0 And choice < ProfileComboBox.Items.Count Then
            ProfileComboBox.SelectedIndex = choice
            ' Stereo mode stores the index itself rather than the item text.
            Globals.SettingsStore.WriteSetting(UiText.CFGREC_FOR, choice, -1, -1, -1)
        End If
        Globals.IsFading = False
        WindowMenuItem.Checked = (Globals.SettingsStore.ReadSetting(UiText.CFGREC_SHOWDSP, -1, -1, -1) = True)
        AlterRecDetailInfoOnRecStatusChg()
    End Sub

    ''' <summary>
    ''' The recorder state decides which controls are usable. While recording, paused or
    ''' buffer-full, only record/stop (ToolsMenuItem3) and pause (SaveMenuItem) stay enabled and the
    ''' settings controls are locked. Otherwise all are enabled except ExportMenuItem2, which is
    ''' enabled only when UndoMenuItem5 is unchecked; the skip, configure and display handlers check
    ''' these Enabled flags.
    ''' </summary>
    Private Sub AlterRecDetailInfoOnRecStatusChg()
        If Recorder.Status = AudioSoundRecorder.enumRecorderStates.Recording Or _
                Recorder.Status = AudioSoundRecorder.enumRecorderStates.Paused Or _
                Recorder.Status = AudioSoundRecorder.enumRecorderStates.PausedBufferFull Then
            ToolsMenuItem3.Enabled = True
            SaveMenuItem.Enabled = True
            WindowMenuItem.Enabled = False
            ZoomComboBox.Enabled = False
            FilterComboBox.Enabled = False
            ProfileComboBox.Enabled = False
            RecentMenuItem3.Enabled = False
            ExportMenuItem2.Enabled = False
            PlayMenuItem2.Enabled = False
        Else
            ToolsMenuItem3.Enabled = True
            SaveMenuItem.Enabled = True
            WindowMenuItem.Enabled = True
            ZoomComboBox.Enabled = True
            FilterComboBox.Enabled = True
            ProfileComboBox.Enabled = True
            RecentMenuItem3.Enabled = True
            If UndoMenuItem5.Checked = True Then
                ExportMenuItem2.Enabled = False
            Else
                ExportMenuItem2.Enabled = True
            End If
            PlayMenuItem2.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Every audible-data event refreshes the controls, but the log message waits until at least 2
    ''' seconds after LastTickTime, which RecordingStarted sets.
    ''' </summary>
    Private Sub AudioSoundRecorder1_RecordingAudibleData(ByVal sender As Object, ByVal e As System.EventArgs) Handles Recorder.RecordingAudibleData
        Call AlterRecDetailInfoOnRecStatusChg()
        If DateDiff(DateInterval.Second, Globals.LastTickTime, Now) < 2 Then Exit Sub
        QueueLogMessage(UiText.DISMSG_Rec_Audible)
    End Sub

    Private Sub AudioSoundRecorder1_RecordingPaused(ByVal sender As Object, ByVal e As System.EventArgs) Handles Recorder.RecordingPaused
        Call AlterRecDetailInfoOnRecStatusChg()
        Call QueueLogMessage(UiText.DISMSG_Rec_Pause)
    End Sub

    Private Sub AudioSoundRecorder1_RecordingResumed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Recorder.RecordingResumed
        Call AlterRecDetailInfoOnRecStatusChg()
        Call QueueLogMessage(UiText.DISMSG_Rec_Resume)
    End Sub

    Private Sub AudioSoundRecorder1_RecordingSilentData(ByVal sender As Object, ByVal e As System.EventArgs) Handles Recorder.RecordingSilentData
        Call AlterRecDetailInfoOnRecStatusChg()
        Call QueueLogMessage(UiText.DISMSG_Rec_Silent)
    End Sub

    Private Sub AudioSoundRecorder1_RecordingStarted(ByVal sender As Object, ByVal e As System.EventArgs) Handles Recorder.RecordingStarted
        ' Sets the reference time for the audible-data message delay.
        Globals.LastTickTime = Now
        AlterRecDetailInfoOnRecStatusChg()
        ' GetPathPart receives the stored recording path, and a closing quote ends the message.
        Call QueueLogMessage(UiText.DISMSG_Rec_Started & Globals.Utility.GetPathPart(CStr(Globals.SettingsStore.ReadSetting(UiText.CFGREC_LAS_START, -1, -1, -1)), False, 0, True, True) & "'")
    End Sub

    Private Sub AudioSoundRecorder1_RecordingStopped(ByVal sender As Object, ByVal e As AudioSoundRecorder.RecordingStoppedEventArgs) Handles Recorder.RecordingStopped
        AlterRecDetailInfoOnRecStatusChg()
        Try
            Dim Filename As String
            ' A missing file makes FileInfo.Length throw FileNotFoundException; the empty Catch
            ' swallows it and the normal stopped message is logged. A zero-length file is deleted
            ' and reported as having no data.
            Filename = CStr(Globals.SettingsStore.ReadSetting(UiText.CFGREC_LAS_STOP, -1, -1, -1))
            Dim objFileInf As New FileInfo(Filename)
            If objFileInf.Length = 0 Then
                Call Globals.FileUtils.DeleteFile(Filename)
                QueueLogMessage(UiText.DISMSG_Rec_Stopped_NoData)
                Exit Sub
            End If
        Catch ex As Exception
        End Try
        QueueLogMessage(UiText.DISMSG_Rec_Stopped)
    End Sub

    ''' <summary>
    ''' Toggles the text box; clicking the text box itself hides it again.
    ''' </summary>
    Private Sub LabelRecordRecInfoOptions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StatusLabel3.Click
        If ContentTextBox.Visible = True Then
            ContentTextBox.Visible = False
        Else
            ContentTextBox.Visible = True
        End If
    End Sub

    Private Sub LabelRecordRecInfoOptions_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContentTextBox.Click
        ContentTextBox.Visible = False
    End Sub
    ''' <summary>
    ''' Moves StatusLabel3 up and down around the origin saved by StoreShakeOrigin, with ExitCode as
    ''' the vertical offset and DefaultInterval as the step. Starting at 10 with step 2, it goes to
    ''' 12, flips to -2, steps down to -12, then flips to 2, so an even start moves between -12 and
    ''' 12. Left and Top are written only when they differ from the target.
    ''' </summary>
    Private Sub OnTweakTimerRec_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles OnTweakTimerRec.Tick
        Dim Ctrler As Control
        Ctrler = StatusLabel3
        Globals.ExitCode += Globals.DefaultInterval
        If Globals.ExitCode < -10 Then Globals.DefaultInterval = 2
        If Globals.ExitCode > 10 Then Globals.DefaultInterval = -2
        If Globals.ReconnectCount <> Ctrler.Left Then Ctrler.Left = Globals.ReconnectCount
        If Globals.ProcessedCount + Globals.ExitCode <> Ctrler.Top Then Ctrler.Top = Globals.ProcessedCount + Globals.ExitCode
    End Sub

    ''' <summary>
    ''' Must run before the timer starts so the movement is centred on the control's position;
    ''' ReconnectCount and ProcessedCount hold that origin's Left and Top.
    ''' </summary>
    Private Sub StoreShakeOrigin(ByVal Ctrler As Control)
        Globals.ReconnectCount = Ctrler.Left
        Globals.ProcessedCount = Ctrler.Top
    End Sub
End Class
