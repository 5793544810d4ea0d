' Runs the transport for two audio decks, channels 0 and 1: loading, playing, pausing, seeking,
' unloading, switching between decks, toggling prefade and pushing volume and tempo, pitch or rate
' settings to the player. Per-deck state lives in Globals arrays indexed by channel, and a
' non-empty ChannelNames entry is the loaded flag that nearly every method checks through
' IsPlayerReady. ActivePlayer does the audio work, SettingsStore keeps per-channel values, and CDG
' windows are driven by commands sent through CommandQueue. LoadPlayer records the file name
' before it seeks or picks an output device, because both steps do nothing for a deck that is not
' loaded; UnloadPlayer clears that name again.
Imports AudioDjStudio
Partial Public Class MainForm3
    Inherits Form

    ''' <summary>
    ''' Switches prefade on or off; it is refused outright unless at least one deck is playing.
    ''' </summary>
    Private Sub TogglePause()
        ' And evaluates both status calls, so the method continues when either deck is playing.
        If ActivePlayer.GetPlayerStatus(0) <> enumPlayerStatus.SOUND_PLAYING And ActivePlayer.GetPlayerStatus(1) <> enumPlayerStatus.SOUND_PLAYING Then
            QueueLogMessage(UiText.CrossfadeNotAllowed)
            Exit Sub
        End If

        ' Leaving prefade resets the mode and the slider of the chosen next channel, then stops
        ' the deck that was fading.
        If Globals.CurrentFadeMode = Globals.FadeMode.Prefade Then
            Globals.CurrentFadeMode = Globals.FadeMode.NoFade
            ' Leaving prefade puts the next fade channel's slider back to maximum. These are the
            ' same per-deck sliders that UnloadPlayer resets: Deck1VolumeTrackBar for channel 0 and
            ' Deck2VolumeTrackBar for channel 1.
            If Globals.NextFadeChannel = 0 Then Deck1VolumeTrackBar.Value = Deck1VolumeTrackBar.Maximum
            If Globals.NextFadeChannel = 1 Then Deck2VolumeTrackBar.Value = Deck2VolumeTrackBar.Maximum
            ' A CurrentFadeChannel of -1, as ResetCrossfade sets it, means no deck is fading, so
            ' nothing is paused.
            If Globals.CurrentFadeChannel >= 0 Then
                If IsPlayerReady(Globals.CurrentFadeChannel) Then
                    PausePlayer(Globals.CurrentFadeChannel)
                    ' Pausing first and then rewinding leaves the deck stopped at its start
                    ' marker, the same pair of calls StopDeck makes.
                    UnprefadePlayer(Globals.CurrentFadeChannel)
                End If
            End If
            UpdateTitle()
            QueueLogMessage(UiText.CrossfadeOut)
        Else
            'Turn Prefade:On

            Globals.MiniPlayerCount = CInt(Globals.SettingsStore.ReadSetting(UiText.MiniPlayerCountKey, -1, -1, -1))

            ' The next fade channel is only picked when coming from NoFade. ScanCount is the
            ' default, and the next statement replaces it with LoadAttempts when both decks are
            ' playing.
            If Globals.CurrentFadeMode = Globals.FadeMode.NoFade Then Globals.NextFadeChannel = Globals.ScanCount
            If Globals.CurrentFadeMode = Globals.FadeMode.NoFade And ActivePlayer.GetPlayerStatus(0) = enumPlayerStatus.SOUND_PLAYING And ActivePlayer.GetPlayerStatus(1) = enumPlayerStatus.SOUND_PLAYING Then Globals.NextFadeChannel = Globals.LoadAttempts

            ' The mode is set only after both choices, since each of them tests for NoFade.
            Globals.CurrentFadeMode = Globals.FadeMode.Prefade

            UpdateTitle()
            QueueLogMessage(UiText.CrossfadeIn)
        End If
    End Sub

    ''' <summary>
    ''' -1 in both channel fields is the 'no channel' value that TogglePause checks with &gt;= 0.
    ''' </summary>
    Private Sub ResetCrossfade()
        'Turns off crossfade.
        Globals.CurrentFadeMode = Globals.FadeMode.NoFade
        Globals.CurrentFadeChannel = -1
        Globals.NextFadeChannel = -1
        UpdateTitle()
    End Sub

    ''' <summary>
    ''' blnStop only controls whether messages are logged; decks start either way. The ScanCount
    ''' deck is tried first and then the LoadAttempts deck. The first one that is loaded and not
    ''' playing is started, so at most one deck starts, and if neither qualifies the method returns
    ''' silently. Deck numbers in messages are channel + 1.
    ''' </summary>
    Private Sub DisplayPlayerButtonNotReadyMsg(ByVal blnStop As Boolean)
        ' With neither deck loaded there is nothing to start.
        If IsPlayerReady(0) = False And IsPlayerReady(1) = False Then
            If blnStop = True Then QueueLogMessage(UiText.AudioNotLoaded)
            Exit Sub
        Else

            If Globals.ScanCount >= 0 Then
                If ActivePlayer.GetPlayerStatus(Globals.ScanCount) <> enumPlayerStatus.SOUND_PLAYING And IsPlayerReady(Globals.ScanCount) Then
                    PlayPlayer(Globals.ScanCount)
                    If blnStop = True Then QueueLogMessage(UiText.AudioPlaying & Globals.ScanCount + 1 & UiText.ForPlayer)
                    Exit Sub
                End If
            End If

            If Globals.LoadAttempts >= 0 Then
                If ActivePlayer.GetPlayerStatus(Globals.LoadAttempts) <> enumPlayerStatus.SOUND_PLAYING And IsPlayerReady(Globals.LoadAttempts) Then
                    PlayPlayer(Globals.LoadAttempts)
                    If blnStop = True Then QueueLogMessage(UiText.AudioPlayingOther & Globals.LoadAttempts + 1 & UiText.ForPlayerOther)
                    Exit Sub
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' When both decks play, both are paused. Otherwise only the ScanCount deck is toggled between
    ''' pause and play. The NothingToPause message is reached only when ScanCount is negative.
    ''' </summary>
    Private Sub DisplayPauseButtonMsg(ByVal blnStop As Boolean)
        'Pause both players
        If ActivePlayer.GetPlayerStatus(0) = enumPlayerStatus.SOUND_PLAYING And ActivePlayer.GetPlayerStatus(1) = enumPlayerStatus.SOUND_PLAYING Then
            PausePlayer(0)
            PausePlayer(1)
            If blnStop = True Then QueueLogMessage(UiText.AudioPausedBoth)
            Exit Sub
        End If

        If Globals.ScanCount >= 0 Then
            If ActivePlayer.GetPlayerStatus(Globals.ScanCount) = enumPlayerStatus.SOUND_PLAYING Then
                PausePlayer(Globals.ScanCount)
                If blnStop = True Then QueueLogMessage(UiText.AudioPaused & Globals.ScanCount + 1 & UiText.PausedForPlayer)
                Exit Sub
            Else
                ' PlayPlayer does nothing for a deck that is not loaded.
                PlayPlayer(Globals.ScanCount)
                If blnStop = True Then QueueLogMessage(UiText.AudioResumed & Globals.ScanCount + 1 & UiText.ResumedForPlayer)
                Exit Sub
            End If
        End If

        If blnStop = True Then QueueLogMessage(UiText.NothingToPause)
    End Sub

    ''' <summary>
    ''' Moves playback from one deck to the other and frees the first deck. Its early exits cover:
    ''' no deck loaded, both decks playing, and neither deck playing, where deck 1 is started in
    ''' preference to deck 2.
    ''' </summary>
    Private Sub SwitchPlayers()
        If Not IsPlayerReady(0) And Not IsPlayerReady(1) Then
            QueueLogMessage(UiText.NoAudioToSwitch)
            Exit Sub
        End If

        If ActivePlayer.GetPlayerStatus(0) = enumPlayerStatus.SOUND_PLAYING And ActivePlayer.GetPlayerStatus(1) = enumPlayerStatus.SOUND_PLAYING Then
            QueueLogMessage(UiText.BothPlayersPlaying)
            Exit Sub
        End If

        ' With neither deck playing, this only starts a deck; no switch takes place.
        If ActivePlayer.GetPlayerStatus(0) <> enumPlayerStatus.SOUND_PLAYING And ActivePlayer.GetPlayerStatus(1) <> enumPlayerStatus.SOUND_PLAYING Then
            If IsPlayerReady(0) Then
                PlayPlayer(0)
                QueueLogMessage(UiText.StartedPlayer1)
                Exit Sub
            End If
            If IsPlayerReady(1) Then
                PlayPlayer(1)
                QueueLogMessage(UiText.StartedPlayer2)
                Exit Sub
            End If
        End If

        ' At this point at least one deck is loaded and exactly one is playing. The ScanCount deck
        ' is paused and the LoadAttempts deck is started if it is not already playing.
        Dim fromChannel As Integer = Globals.ScanCount
        Dim toChannel As Integer = Globals.LoadAttempts
        If toChannel >= 0 And fromChannel >= 0 Then
            PausePlayer(fromChannel)
            If Globals.LoadAttempts >= 0 AndAlso ActivePlayer.GetPlayerStatus(toChannel) <> enumPlayerStatus.SOUND_PLAYING Then
                PlayPlayer(toChannel)
            End If
            ' History is written before the unload because UnloadPlayer empties ChannelNames for
            ' that channel.
            Globals.RecentHistory.AddToHistory(Globals.ChannelNames(fromChannel), Globals.ChannelPositions(fromChannel))
            ' The unload is forced, and showMessage is False because the switch message below
            ' reports it.
            UnloadPlayer(fromChannel, True, False)
            QueueLogMessage(UiText.SwitchedToPlayer & toChannel + 1 & UiText.UnloadedPlayer & fromChannel + 1)
        Else
            QueueLogMessage(UiText.CannotSwitchPlayers)
        End If
    End Sub

    ''' <summary>
    ''' Sets both deck volumes, the auxiliary player volume and each loaded deck's tempo, pitch or
    ''' rate from the current sliders and Globals.
    ''' </summary>
    Private Sub UpdatePlayerVolumes()
        Dim leftVolume, rightVolume As Integer
        Dim attenuation As Integer = Globals.RetryAttempts
        Dim auxAttenuation As Integer = Globals.RetryAttempts
        ' The decks use the larger of RetryAttempts and WarningCount as attenuation; the auxiliary
        ' volume uses RetryAttempts alone.
        If Globals.WarningCount > attenuation Then
            attenuation = Globals.WarningCount
        End If
        ' For example, a ChannelVolumes value of 1000 (the value LoadPlayer sets) with
        ' VolumeTrackBar3 at 80 gives 1000 / 10 * 0.8 = 80. VB's / is floating-point division, so
        ' no truncation happens before CInt.
        leftVolume = CInt(Globals.ChannelVolumes(0) / 10 * (VolumeTrackBar3.Value / 100))
        rightVolume = CInt(Globals.ChannelVolumes(1) / 10 * (VolumeTrackBar3.Value / 100))
        Dim auxVolume As Integer = CInt(ZoomTrackBar.Value * (VolumeTrackBar3.Value / 100))
        ' An attenuation of 25 turns 80 into 80 * 0.75 = 60. CInt rounds halves to the nearest
        ' even number.
        leftVolume = CInt(leftVolume * (1 - attenuation / 100))
        rightVolume = CInt(rightVolume * (1 - attenuation / 100))
        auxVolume = CInt(auxVolume * (1 - auxAttenuation / 100))
        ' An attenuation above 100 makes the factor negative; these checks clamp such results to
        ' 0.
        If leftVolume < 0 Then
            leftVolume = 0
        End If
        If rightVolume < 0 Then
            rightVolume = 0
        End If
        If auxVolume < 0 Then
            auxVolume = 0
        End If
        ActivePlayer.SetPlayerVolume(0, leftVolume)
        ActivePlayer.SetPlayerVolume(1, rightVolume)

        Dim amount0, pitch0, rate0, tempo0, amount1, pitch1, rate1, tempo1 As Double
        ' The same auxiliary volume is applied to every index up to the upper bound of
        ' CurrentTimeLabels.
        For index As Integer = 0 To Globals.CurrentTimeLabels.GetUpperBound(0)
            AuxiliaryPlayer.SetPlayerVolume(index, auxVolume)
        Next

        ' Skipped for an unloaded deck, so an empty ChannelNames entry leaves its tempo, pitch and
        ' rate untouched.
        If IsPlayerReady(0) Then
            tempo0 = 0
            pitch0 = 0
            rate0 = 0
            ' For example, an amount of 500 with a range of 10 gives 500 / 1000 * 10 = 5.
            amount0 = Globals.ChannelAdjustmentAmounts(0) / 1000 * Globals.ChannelAdjustmentRanges(0)
            ' Only the selected kind receives the amount. The other two are sent as 0, so changing
            ' the kind clears the previous effect.
            If Globals.ChannelAdjustments(0) = Globals.AdjustmentKind.Tempo Then
                tempo0 = amount0
            End If
            If Globals.ChannelAdjustments(0) = Globals.AdjustmentKind.Pitch Then
                pitch0 = amount0
            End If
            If Globals.ChannelAdjustments(0) = Globals.AdjustmentKind.Rate Then
                rate0 = amount0
            End If
            ActivePlayer.SetTempoPerc(0, CSng(tempo0))
            ActivePlayer.SetPitch(0, CShort(pitch0))
            ActivePlayer.SetRatePerc(0, CSng(rate0))
            ' Pitch and None record a percentage of 0; only tempo and rate count as a speed
            ' percentage.
            If Globals.ChannelAdjustments(0) = Globals.AdjustmentKind.Tempo Then
                Globals.ChannelPercentages(0) = tempo0
            ElseIf Globals.ChannelAdjustments(0) = Globals.AdjustmentKind.Rate Then
                Globals.ChannelPercentages(0) = rate0
            Else
                Globals.ChannelPercentages(0) = 0
            End If
            ' Both branches store the negated percentage: 5 gives -5, and -3 gives 3.
            If Globals.ChannelPercentages(0) < 0 Then
                Globals.ChannelOffsets(0) = Math.Abs(Globals.ChannelPercentages(0))
            Else
                Globals.ChannelOffsets(0) = 0 - Globals.ChannelPercentages(0)
            End If
        End If

        ' Same steps as for channel 0, using the channel 1 arrays.
        If IsPlayerReady(1) Then
            tempo1 = 0
            pitch1 = 0
            rate1 = 0
            amount1 = Globals.ChannelAdjustmentAmounts(1) / 1000 * Globals.ChannelAdjustmentRanges(1)
            If Globals.ChannelAdjustments(1) = Globals.AdjustmentKind.Tempo Then
                tempo1 = amount1
            End If
            If Globals.ChannelAdjustments(1) = Globals.AdjustmentKind.Pitch Then
                pitch1 = amount1
            End If
            If Globals.ChannelAdjustments(1) = Globals.AdjustmentKind.Rate Then
                rate1 = amount1
            End If
            ActivePlayer.SetTempoPerc(1, CSng(tempo1))
            ActivePlayer.SetPitch(1, CShort(pitch1))
            ActivePlayer.SetRatePerc(1, CSng(rate1))
            If Globals.ChannelAdjustments(1) = Globals.AdjustmentKind.Tempo Then
                Globals.ChannelPercentages(1) = tempo1
            ElseIf Globals.ChannelAdjustments(1) = Globals.AdjustmentKind.Rate Then
                Globals.ChannelPercentages(1) = rate1
            Else
                Globals.ChannelPercentages(1) = 0
            End If
            If Globals.ChannelPercentages(1) < 0 Then
                Globals.ChannelOffsets(1) = Math.Abs(Globals.ChannelPercentages(1))
            Else
                Globals.ChannelOffsets(1) = 0 - Globals.ChannelPercentages(1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Picks the output device stored for the channel and falls back to FindActiveOutputDevice when
    ''' the stored one is not marked valid or is past the last device index.
    ''' </summary>
    Private Sub ApplyOutputDevice(ByVal channel As Integer)
        Dim device As Integer = CInt(Globals.SettingsStore.ReadSetting(UiText.OutputDeviceKey, channel, -1, -1))
        ' Or evaluates both tests. With 2 devices, a stored index of 2 fails the check because it
        ' is greater than 2 - 1.
        If Globals.SettingsStore.ReadSetting(UiText.OutputDeviceValidKey, device, -1, -1) = False Or device > ActivePlayer.GetOutputDevicesCount() - 1 Then
            device = FindActiveOutputDevice()
            ' A negative fallback is only reported (unload False), and the code still goes on to
            ' save it and use it.
            If device < 0 Then
                ReportPlayerError(UiText.NoOutputDeviceFound & channel, -999, channel, False)
            End If
            ' The fallback is written under SavedOutputDeviceKey, which is not the OutputDeviceKey
            ' read above.
            Globals.SettingsStore.WriteSetting(UiText.SavedOutputDeviceKey, device, channel, -1, -1)
        End If
        ' The device is applied only to a loaded deck; LoadPlayer calls this after recording the
        ' file name so the check passes.
        If IsPlayerReady(channel) Then
            Dim result As Integer = ActivePlayer.SetPlayerOutputDevice(channel, device)
            If result < 0 Then
                ReportPlayerError(UiText.OutputDeviceError & channel, result, channel, False)
            End If
        End If
        UpdateSlotPanel(channel)
    End Sub

    ''' <summary>
    ''' Without force, a playing deck is left alone. Otherwise the sound is closed and the markers,
    ''' name, settings, slider and check boxes for the channel are reset.
    ''' </summary>
    Private Sub UnloadPlayer(ByVal channel As Integer, ByVal force As Boolean, ByVal showMessage As Boolean)
        If Not force AndAlso ActivePlayer.GetPlayerStatus(channel) = enumPlayerStatus.SOUND_PLAYING Then
            If showMessage Then
                QueueLogMessage(UiText.CannotUnloadPlaying)
            End If
        Else
            ' Only the fade mode is reset here; CurrentFadeChannel and NextFadeChannel keep their
            ' values.
            Globals.CurrentFadeMode = Globals.FadeMode.NoFade
            CloseChannelVideo(channel)
            ActivePlayer.CloseSound(channel)
            Globals.ChannelStartMarkers(channel) = -1
            Globals.ChannelEndMarkers(channel) = -1
            Globals.ChannelFadeDistances(channel) = -1
            ' Emptying the name marks the deck as unloaded for IsPlayerReady. Because this happens
            ' before UpdatePlayerVolumes, that method skips this channel's adjustment block.
            Globals.ChannelNames(channel) = ""
            Globals.SettingsStore.WriteSetting(UiText.LoadedFileKey, "", channel, -1, -1)
            If channel = 0 Then
                Deck1VolumeTrackBar.Value = Deck1VolumeTrackBar.Maximum
            End If
            If channel = 1 Then
                Deck2VolumeTrackBar.Value = Deck2VolumeTrackBar.Maximum
            End If
            Globals.SettingsStore.SaveSetting(UiText.LoadedFlagKey, False, channel, -1, -1)
            Globals.ChannelAdjustmentAmounts(channel) = 0
            Globals.ChannelAdjustments(channel) = Globals.AdjustmentKind.None
            UpdatePlayerVolumes()
            ' Channel 0 uses the first set of controls; any other channel value uses the second
            ' set.
            If channel = 0 Then
                FirstTrackBar.Value = 0
                FirstCheckBox.Checked = False
                ThirdCheckBox.Checked = False
                SecondCheckBox.Checked = False
            Else
                SecondTrackBar.Value = 0
                SixthCheckBox.Checked = False
                FifthCheckBox.Checked = False
                FourthCheckBox.Checked = False
            End If
            UpdateTitle()
            UpdateSlotPanel(channel)
            RefreshPlayerDisplay(Me, EventArgs.Empty)
            If showMessage Then
                QueueLogMessage(UiText.PlayerUnloaded & channel + 1 & UiText.PlayerUnloadedSuffix)
            End If
        End If
    End Sub

    ''' <summary>
    ''' A deck counts as ready exactly when its ChannelNames entry is non-empty.
    ''' </summary>
    Private Function IsPlayerReady(ByVal channel As Integer) As Boolean
        If Len(Globals.ChannelNames(channel)) > 0 Then
            Return True
        End If
        Return False
    End Function

    Private Function IsDeckLoaded(ByVal deck As Integer) As Boolean
        Return IsPlayerReady(deck)
    End Function

    Private Function IsPlayerLoaded(ByVal deck As Integer) As Boolean
        Return IsPlayerReady(deck)
    End Function

    ''' <summary>
    ''' AndAlso skips the status query for an unloaded deck.
    ''' </summary>
    Private Function IsDeckPlaying(ByVal deck As Integer) As Boolean
        Return IsPlayerReady(deck) AndAlso ActivePlayer.GetPlayerStatus(deck) = enumPlayerStatus.SOUND_PLAYING
    End Function

    ''' <summary>
    ''' Stops a deck: it is paused and put back to its start marker, ready to play again.
    ''' </summary>
    Private Sub StopDeck(ByVal deck As Integer)
        ' An unloaded deck is left as it is.
        If Not IsPlayerReady(deck) Then
            Exit Sub
        End If
        PausePlayer(deck)
        UnprefadePlayer(deck)
    End Sub

    Private Sub ResetDeck(ByVal deck As Integer, Optional ByVal force As Boolean = False, Optional ByVal showMessage As Boolean = False)
        UnloadPlayer(deck, force, showMessage)
    End Sub

    ''' <summary>
    ''' Puts a deck that was faded in back to its start marker (0 when none is set).
    ''' </summary>
    Private Sub UnprefadePlayer(ByVal channel As Integer)
        ' Negative markers are clamped to 0, so a start marker of -1 or -2 seeks to position 0.
        SeekPlayer(channel, Math.Max(Globals.ChannelStartMarkers(channel), 0))
        UpdateSlotPanel(channel)
    End Sub

    Private Sub CloseChannelVideo(ByVal channel As Integer)
        ' Sends the channel number as text to the CDG window; the other arguments are empty.
        Globals.CommandQueue.SendCommand(Globals.AppCommand.CDG_Close, Globals.WindowKind.CdgWindow, channel.ToString(), "", "", "", "")
    End Sub

    ''' <summary>
    ''' Shows the channel's CDG window with the companion graphics file of its track.
    ''' </summary>
    Private Sub LoadCdgGraphics(ByVal channel As Integer)
        ' The companion file is looked up and the form is shown before the load command is queued.
        Globals.ChannelCdgFiles(channel) = Globals.FileUtils.FindCompanionFile(Globals.ChannelNames(channel))
        Globals.ChannelForms(channel).Show()
        Globals.ChannelForms(channel).BringToFront()
        Globals.CommandQueue.SendCommand(Globals.AppCommand.CDG_Load, Globals.WindowKind.CdgWindow, channel.ToString(), "", "", "", "")
    End Sub

    ''' <summary>
    ''' Loads fileName into the channel. Any failure ends with the deck unloaded and IsScanning
    ''' cleared.
    ''' </summary>
    Private Sub LoadPlayer(ByVal channel As Integer, ByVal fileName As String, ByVal listIndex As Integer, ByVal requeueCurrent As Boolean)
        ' The flag is set for the load and cleared on every exit.
        Globals.IsScanning = True
        ' With requeueCurrent, the file already on the deck goes back to the bottom of the list
        ' stored under SourceListKey, with the trailing "|" also used by ReturnPlayerToList.
        If requeueCurrent And Len(Globals.ChannelNames(channel)) > 0 Then
            AddFilesToList(Globals.ChannelNames(channel) & "|", -1, Globals.NewItemPosition.Bottom, CInt(Globals.SettingsStore.ReadSetting(UiText.SourceListKey, channel, -1, -1)), True, False)
        End If
        Dim result As Integer = ActivePlayer.LoadSound(channel, fileName)
        ' The volume and adjustments are reset before the load result is checked, so they are
        ' reset even when the load fails.
        Globals.ChannelVolumes(channel) = 1000
        Globals.ChannelAdjustmentAmounts(channel) = 0
        Globals.ChannelAdjustments(channel) = Globals.AdjustmentKind.None
        ActivePlayer.SetTempoPerc(channel, 0)
        ActivePlayer.SetPitch(channel, 0)
        ActivePlayer.SetRatePerc(channel, 0)
        ' Both error messages unload the deck; FileExists only decides which message is shown.
        If result <> 0 Then
            If Not Globals.FileUtils.FileExists(fileName) Then
                ReportPlayerError(UiText.FileNotFound, result, channel, True)
            Else
                ReportPlayerError(UiText.LoadSoundError, result, channel, True)
            End If
            Globals.IsScanning = False
            Exit Sub
        End If
        If channel = 0 Then
            FirstTrackBar.Value = 0
            FirstCheckBox.Checked = False
            ThirdCheckBox.Checked = False
            SecondCheckBox.Checked = False
        Else
            SecondTrackBar.Value = 0
            SixthCheckBox.Checked = False
            FifthCheckBox.Checked = False
            FourthCheckBox.Checked = False
        End If
        ' ChannelLengths holds the duration here. A value below 1 is rejected: the deck is
        ' unloaded, as after a load error, and the method returns before the file name is recorded.
        Globals.ChannelLengths(channel) = ActivePlayer.GetSoundDuration(channel)
        If Globals.ChannelLengths(channel) < 1 Then
            Globals.ChannelLengths(channel) = 0
            QueueLogMessage(UiText.InvalidDurationPrefix & channel & UiText.InvalidDurationSuffix)
            UnloadPlayer(channel, True, False)
            Globals.IsScanning = False
            Exit Sub
        End If
        ' The duration is stored in PlayStats only after it passes the check above.
        Globals.PlayStats.SetDuration(fileName, Globals.ChannelLengths(channel))
        ' This runs before the new name is recorded, so the channel's adjustment block runs only
        ' if the deck still holds a previous name.
        UpdatePlayerVolumes()
        ' Recording the name here makes IsPlayerReady true, which the ApplyOutputDevice and
        ' SeekPlayer calls below need.
        Globals.ChannelNames(channel) = fileName
        Globals.SettingsStore.WriteSetting(UiText.FileNameKey, fileName, channel, -1, -1)
        Globals.SettingsStore.WriteSetting(UiText.ListIndexKey, listIndex, channel, -1, -1)
        ApplyOutputDevice(channel)
        ' The markers come from PlayStats for this file; a start marker of 0 or more is sought to
        ' right away.
        Globals.ChannelStartMarkers(channel) = Globals.PlayStats.GetStartPosition(fileName)
        Globals.ChannelEndMarkers(channel) = Globals.PlayStats.GetEndPosition(fileName)
        Globals.ChannelFadeDistances(channel) = Globals.PlayStats.GetFadePosition(fileName)
        If Globals.ChannelStartMarkers(channel) >= 0 Then
            SeekPlayer(channel, Globals.ChannelStartMarkers(channel))
        End If
        ' A value of -2 in the start marker, the fade distance or both selects one of three
        ' silence-detection requests. When neither is -2, no request is made.
        If Globals.ChannelFadeDistances(channel) <> -2 And Globals.ChannelStartMarkers(channel) = -2 Then
            RequestSilenceDetection(channel, Globals.SeekPosition.StartPlusSeekToStart)
        ElseIf Globals.ChannelFadeDistances(channel) = -2 And Globals.ChannelStartMarkers(channel) <> -2 Then
            RequestSilenceDetection(channel, Globals.SeekPosition.EndPlusSeekToStart)
        ElseIf Globals.ChannelFadeDistances(channel) = -2 And Globals.ChannelStartMarkers(channel) = -2 Then
            RequestSilenceDetection(channel, Globals.SeekPosition.BothPlusSeekToStart)
        End If
        ' The wait position is reset to -1 for the new track.
        Globals.ChannelWaitPositions(channel) = -1
        UpdateDeckState()
        Globals.SettingsStore.WriteSetting(UiText.LoadedPlayingKey, False, channel, -1, -1)
        UpdateTitle()
        UpdateSlotPanel(channel)
        RefreshPlayerDisplay(Me, EventArgs.Empty)
        ' The CDG window is opened only when the file has a companion CDG file.
        If Globals.FileUtils.HasCdgFile(fileName) Then
            LoadCdgGraphics(channel)
        End If
        Globals.IsScanning = False
    End Sub

    ''' <summary>
    ''' Logs message, ErrorOnPlayer, the deck number (channel + 1), ErrorCodePrefix and the code,
    ''' then ")". A code of -999 on channel 1 therefore shows deck 2 and -999. With unload, the deck
    ''' is force-unloaded without a further message.
    ''' </summary>
    Private Sub ReportPlayerError(ByVal message As String, ByVal errorCode As Integer, ByVal channel As Integer, ByVal unload As Boolean)
        QueueLogMessage(message & UiText.ErrorOnPlayer & channel + 1 & UiText.ErrorCodePrefix & Trim(CStr(errorCode)) & ")")
        If unload Then
            UnloadPlayer(channel, True, False)
        End If
    End Sub

    ''' <summary>
    ''' Plays a loaded deck, mirrors the action in its CDG window and records StartedPlayingKey.
    ''' </summary>
    Private Sub PlayPlayer(ByVal channel As Integer)
        If Not IsPlayerReady(channel) Then
            Exit Sub
        End If
        Dim result As Integer = ActivePlayer.PlaySound(channel)
        ' Only a negative result counts as failure; it unloads the deck and skips the CDG, title
        ' and settings steps.
        If result < 0 Then
            ReportPlayerError(UiText.PlaySoundError, result, channel, True)
            Exit Sub
        End If
        If Globals.FileUtils.HasCdgFile(Globals.ChannelNames(channel)) Then
            Globals.CommandQueue.SendCommand(Globals.AppCommand.CDG_Play, Globals.WindowKind.CdgWindow, channel.ToString(), "", "", "", "")
        End If
        UpdateTitle()
        RefreshPlayerDisplay(Me, EventArgs.Empty)
        Globals.SettingsStore.WriteSetting(UiText.StartedPlayingKey, True, channel, -1, -1)
    End Sub

    ''' <summary>
    ''' On failure the deck is unloaded, but the title and both settings are still written
    ''' afterwards.
    ''' </summary>
    Private Sub PausePlayer(ByVal channel As Integer)
        If Not IsPlayerReady(channel) Then
            Exit Sub
        End If
        Dim result As Integer = ActivePlayer.PauseSound(channel)
        If result < 0 Then
            ReportPlayerError(UiText.PauseSoundError, result, channel, True)
        ElseIf Globals.FileUtils.HasCdgFile(Globals.ChannelNames(channel)) Then
            Globals.CommandQueue.SendCommand(Globals.AppCommand.CDG_Pause, Globals.WindowKind.CdgWindow, channel.ToString(), "", "", "", "")
        End If
        UpdateTitle()
        Globals.SettingsStore.WriteSetting(UiText.PausedPlayingKey, False, channel, -1, -1)
        Globals.SettingsStore.WriteSetting(UiText.PausePositionKey, Globals.ChannelPositions(channel), channel, -1, -1)
    End Sub

    ''' <summary>
    ''' Plays or pauses a loaded deck depending on its current status.
    ''' </summary>
    Private Sub TogglePlayPause(ByVal channel As Integer)
        If Not IsPlayerReady(channel) Then
            Exit Sub
        End If
        If ActivePlayer.GetPlayerStatus(channel) = enumPlayerStatus.SOUND_PLAYING Then
            PausePlayer(channel)
        Else
            PlayPlayer(channel)
        End If
    End Sub

    ''' <summary>
    ''' Seeks a loaded deck; a failed seek unloads it.
    ''' </summary>
    Private Sub SeekPlayer(ByVal channel As Integer, ByVal position As Integer)
        If Not IsPlayerReady(channel) Then
            Exit Sub
        End If
        ' The adjusted position is the one that is sought and saved.
        position = Globals.Utility.AdjustPositionForChannel(position, channel)
        Dim result As Integer = ActivePlayer.SeekSound(channel, position)
        If result < 0 Then
            ReportPlayerError(UiText.SeekSoundError, result, channel, True)
        Else
            Globals.SettingsStore.WriteSetting(UiText.SeekPositionKey, position, channel, -1, -1)
        End If
    End Sub

    ''' <summary>
    ''' Refuses while the deck is playing. Otherwise it takes the first item from the current list
    ''' and loads it, sending any current file back to its list.
    ''' </summary>
    Private Sub LoadNextFromList(ByVal channel As Integer)
        If ActivePlayer.GetPlayerStatus(channel) = enumPlayerStatus.SOUND_PLAYING Then
            QueueLogMessage(UiText.PlayerBusyPrefix & channel + 1 & UiText.PlayerBusySuffix)
            Exit Sub
        End If
        Dim listIndex As Integer = CInt(Globals.SettingsStore.ReadSetting(UiText.CurrentListKey, -1, -1, -1))
        Dim fileName As String = PopFirstItem()
        ' An empty result from PopFirstItem means the list has nothing left to load.
        If Len(fileName) = 0 Then
            QueueLogMessage(UiText.ListEmpty & listIndex + 1 & ")")
            Exit Sub
        End If
        LoadPlayer(channel, fileName, listIndex, True)
        ' LoadPlayer returns no status, so success is read from whether the deck now holds a name.
        If IsPlayerReady(channel) Then
            QueueLogMessage(UiText.LoadedFromList & listIndex + 1 & UiText.IntoPlayer & channel + 1)
        Else
            QueueLogMessage(UiText.LoadFailedForPlayer & channel + 1)
        End If
    End Sub

    ''' <summary>
    ''' Puts a loaded, non-playing deck's file at the bottom of its list and then force-unloads the
    ''' deck.
    ''' </summary>
    Private Sub ReturnPlayerToList(ByVal channel As Integer)
        If ActivePlayer.GetPlayerStatus(channel) = enumPlayerStatus.SOUND_PLAYING Then
            QueueLogMessage(UiText.CannotReturnPlaying)
            Exit Sub
        End If
        If Not IsPlayerReady(channel) Then
            QueueLogMessage(UiText.NothingToReturn)
            Exit Sub
        End If
        Dim listIndex As Integer = GetPlayerListIndex(channel)
        AddFilesToList(Globals.ChannelNames(channel) & "|", -1, Globals.NewItemPosition.Bottom, listIndex, True, False)
        ' The unload comes after AddFilesToList because it empties the ChannelNames entry used
        ' there.
        UnloadPlayer(channel, True, False)
        QueueLogMessage(UiText.ReturnedPlayer & channel + 1 & UiText.ToList & listIndex + 1 & UiText.ListNameOpen & Globals.SettingsStore.ReadSetting(UiText.ListNameKey, listIndex, -1, -1) & ")")
    End Sub

    ''' <summary>
    ''' The list set for the player is used; a negative value falls back to the list stored under
    ''' DefaultListKey.
    ''' </summary>
    Private Function GetPlayerListIndex(ByVal channel As Integer) As Integer
        Dim listIndex As Integer = CInt(Globals.SettingsStore.ReadSetting(UiText.PlayerListKey, channel, -1, -1))
        If listIndex < 0 Then
            listIndex = CInt(Globals.SettingsStore.ReadSetting(UiText.DefaultListKey, -1, -1, -1))
        End If
        Return listIndex
    End Function

    ''' <summary>
    ''' ErrorCount takes the configured limit only when the enabled setting is True; otherwise it is
    ''' 0.
    ''' </summary>
    Private Sub LoadErrorCountSetting()
        If Globals.SettingsStore.ReadSetting(UiText.ErrorLimitEnabledKey, -1, -1, -1) = True Then
            Globals.ErrorCount = CInt(Globals.SettingsStore.ReadSetting(UiText.ErrorLimitKey, -1, -1, -1))
        Else
            Globals.ErrorCount = 0
        End If
    End Sub
End Class
