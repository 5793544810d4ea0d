' Drives one deck of the player: a single AudioEngine player, always index 0, plus per-deck state
' held in shared Globals arrays indexed by deckIndex and settings keyed by deckNumber. Play,
' pause, seek and marker commands call the engine, then write results to the settings store and,
' for tracks with a CDG file, queue matching commands to the CDG window. UpdatePositionState
' samples the engine position and derives countdowns, which RefreshDisplay turns into label text,
' colours and the progress bar on each PlaybackTimer tick. Engine failures go through ReportError,
' which can also unload the track.
#Region "Imports"

Imports AudioDjStudio

#End Region

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Methods"

#Region "OutputDevice"

    ''' <summary>
    ''' Picks the output device for this deck and applies it to the engine player. The stored device
    ''' is kept only if the settings mark it enabled and its index is below the engine's device
    ''' count. For example, with 3 devices only 0 to 2 are accepted, and an index of 3 falls back to
    ''' FindFirstEnabledOutput.
    ''' </summary>
    Private Sub SelectOutputDevice()

        Dim DeviceNumber As Integer = CInt(Globals.SettingsStore.ReadSetting(UiText.DeckDeviceKey, deckNumber, -1, -1))
        If Globals.SettingsStore.ReadSetting(UiText.DeviceEnabledKey, DeviceNumber, -1, -1) = False _
        Or DeviceNumber > AudioEngine.GetOutputDevicesCount() - 1 Then
            DeviceNumber = FindFirstEnabledOutput()
            ' A negative result means no enabled output was found. It is only logged, since
            ' DisplayMessage is False, so the loaded track stays in place.
            If DeviceNumber < 0 Then
                ReportError(UiText.NoOutputDeviceText, -999, False)
            End If
            ' The fallback choice is saved under this deck's selected-device key, including a
            ' negative result.
            Globals.SettingsStore.WriteSetting(UiText.DeckDeviceSelectedKey, DeviceNumber, deckNumber, -1, -1)
        End If

        ' Without a loaded track the engine player is left untouched and only the setting changes.
        If HasCurrentEntry() = True Then
            ' CShort narrows the index to the engine's parameter type. A negative engine result is
            ' logged without showing a message.
            Dim Result As Integer = AudioEngine.SetPlayerOutputDevice(0, CShort(DeviceNumber))
            If Result < 0 Then
                ReportError(UiText.SetDeviceErrorText, Result, False)
            End If
        End If

        RefreshDisplay()

    End Sub

#End Region

#Region "ErrorLogging"

    ''' <summary>
    ''' Builds "message (number)" and always writes it to the debug log. Only when DisplayMessage is
    ''' True does it also show the text and unload the track. Play, pause and seek failures pass
    ''' True, so a failed engine call there leaves the deck empty; device errors pass False and
    ''' leave it loaded. Example: the missing-device case in SelectOutputDevice logs its text
    ''' followed by " (-999)".
    ''' </summary>
    Private Sub ReportError(ByVal TextMsg As String, ByVal ErrNumber As Integer, ByVal DisplayMessage As Boolean)

        Dim ErrorText As String = TextMsg & " (" & ErrNumber.ToString & ")"
        Globals.DebugLogger.WriteLog(ErrorText)

        If DisplayMessage = True Then

            ShowMessage(ErrorText)
            UnloadTrack()

        End If

    End Sub

#End Region

#Region "CurrentPlayer"

    ''' <summary>
    ''' Starts the engine player when a track is loaded. On a negative engine result the error is
    ''' shown, the track is unloaded, and the method returns before any CDG command or playing flag
    ''' is written. On success, a track with a CDG file also gets CDG_Play queued for the CDG window
    ''' with this deck's index. The playing flag is then saved for this deck.
    ''' </summary>
    Private Sub PlayTrack()

        If HasCurrentEntry() = True Then

            Dim Result As Integer

            Result = AudioEngine.PlaySound(0)

            If Result < 0 Then
                ReportError(UiText.PlayErrorText, Result, True)
                Exit Sub
            End If

            If Globals.FileUtils.HasCdgFile(Globals.ChannelNames(deckIndex)) = True Then
                Globals.CommandQueue.SendCommand(Globals.AppCommand.CDG_Play, Globals.WindowKind.CdgWindow, deckIndex.ToString, "", "", "", "")
            End If

            Globals.SettingsStore.WriteSetting(UiText.PlayingKey, True, deckNumber, -1, -1)

        End If

    End Sub

    ''' <summary>
    ''' Pauses the engine player. CDG_Pause is queued for a track with a CDG file only when the
    ''' pause succeeded. A failed pause is reported with DisplayMessage True, which unloads the
    ''' track before the two settings below are written.
    ''' </summary>
    Private Sub PauseTrack()

        If HasCurrentEntry() = True Then

            Dim Result As Integer

            Result = AudioEngine.PauseSound(0)

            If Result < 0 Then
                ReportError(UiText.PauseErrorText, Result, True)
            Else
                If Globals.FileUtils.HasCdgFile(Globals.ChannelNames(deckIndex)) = True Then
                    Globals.CommandQueue.SendCommand(Globals.AppCommand.CDG_Pause, Globals.WindowKind.CdgWindow, deckIndex.ToString, "", "", "", "")
                End If
            End If
            ' Both settings are written whether or not the pause succeeded. ChannelPositions is the
            ' position sampled at the last timer tick, not read from the engine now.
            Globals.SettingsStore.WriteSetting(UiText.PausedPlayingKey, False, deckNumber, -1, -1)
            Globals.SettingsStore.WriteSetting(UiText.PausedPositionKey, Globals.ChannelPositions(deckIndex), deckNumber, -1, -1)

        End If

    End Sub

    ''' <summary>
    ''' Any status other than SOUND_PLAYING, including paused, stopped or stalled, leads to
    ''' PlayTrack, so the one control both starts and resumes.
    ''' </summary>
    Private Sub TogglePlayPause()

        If HasCurrentEntry() = True Then

            If AudioEngine.GetPlayerStatus(0) = enumPlayerStatus.SOUND_PLAYING Then
                PauseTrack()
            Else
                PlayTrack()
            End If

        End If

    End Sub

#End Region

#Region "SeekFunctions"

    ''' <summary>
    ''' Seeks player 0 to a position first adjusted for this deck by AdjustPositionForChannel. The
    ''' adjusted value, not the requested one, is what gets saved under the seek key. A failed seek
    ''' shows the error, unloads the track and skips the save.
    ''' </summary>
    Private Sub SeekTo(ByVal NewPosition As Integer)

        If HasCurrentEntry() = True Then
            NewPosition = CInt(Globals.Utility.AdjustPositionForChannel(NewPosition, CUInt(deckIndex)))

            ' CUInt throws OverflowException on a negative value, so the adjusted position must be
            ' zero or more. The marker seeks below check for negative markers before calling here.
            Dim Result As Integer = AudioEngine.SeekSound(0, CUInt(NewPosition))

            If Result < 0 Then
                ReportError(UiText.SeekErrorText, Result, True)
                Exit Sub
            End If

            Globals.SettingsStore.WriteSetting(UiText.SeekPositionKey, NewPosition, deckNumber, -1, -1)

        End If

    End Sub

    ''' <summary>
    ''' Opens the CDG window for the loaded track, with three outcomes. An empty deck gives a
    ''' message. A track with a CDG file opens the window, unless this deck's channel form is
    ''' already visible. A track without one gets a message naming the file. When the window opens
    ''' while audio is already playing, CDG_Play is queued right away, the same command PlayTrack
    ''' sends on a fresh start.
    ''' </summary>
    Private Sub PlayCurrentEntry()

        If HasCurrentEntry() = False Then
            ShowMessage(UiText.NoTrackForCdgText)
        ElseIf Globals.FileUtils.HasCdgFile(Globals.ChannelNames(deckIndex)) = True Then
            If Globals.ChannelForms(deckIndex).Visible = True Then
                ShowMessage(UiText.CdgAlreadyOpenText)
            Else
                ShowCdgWindow()
                If AudioEngine.GetPlayerStatus(0) = enumPlayerStatus.SOUND_PLAYING Then
                    Globals.CommandQueue.SendCommand(Globals.AppCommand.CDG_Play, Globals.WindowKind.CdgWindow, deckIndex.ToString, "", "", "", "")
                End If
            End If
        Else
            ShowMessage("'" & Globals.Utility.GetPathPart(Globals.ChannelNames(deckIndex), False, 0, True, False) & UiText.NoCdgFileText)
        End If

    End Sub

    ''' <summary>
    ''' Seeks to the stored start marker. A marker of -1 (cleared) and a marker of -2 (set by
    ''' SetStartMarker) both count as unset here and only show a message naming the file.
    ''' </summary>
    Private Sub SeekToStartMarker()

        If HasCurrentEntry() = True Then

            ' ChannelStartMarkers holds the start marker; any negative value means none is set.
            If Globals.ChannelStartMarkers(deckIndex) < 0 Then
                ShowMessage(UiText.NoStartMarkerText & Globals.Utility.GetPathPart(Globals.ChannelNames(deckIndex), False, 0, True, False) & "'")
            Else
                SeekTo(Globals.ChannelStartMarkers(deckIndex))
            End If

        End If

    End Sub

    ''' <summary>
    ''' Works as SeekToStartMarker does, using the end marker array instead.
    ''' </summary>
    Private Sub SeekToEndMarker()

        If HasCurrentEntry() = True Then

            ' ChannelEndMarkers holds the end marker; any negative value means none is set.
            If Globals.ChannelEndMarkers(deckIndex) < 0 Then
                ShowMessage(UiText.NoEndMarkerText & Globals.Utility.GetPathPart(Globals.ChannelNames(deckIndex), False, 0, True, False) & "'")
            Else
                SeekTo(Globals.ChannelEndMarkers(deckIndex))
            End If

        End If

    End Sub

    ''' <summary>
    ''' Seeks to one millisecond after length minus fade distance. Example: a length of 180000 and a
    ''' distance of 10000 give 170001. A negative distance, -1 after ClearRangeMarker or -2 after
    ''' SetEndMarker, shows a message instead.
    ''' </summary>
    Private Sub SeekToRangeEnd()

        If HasCurrentEntry() = True Then

            ' ChannelFadeDistances holds the fade marker as a distance from the end.
            If Globals.ChannelFadeDistances(deckIndex) < 0 Then
                ShowMessage(UiText.NoFadeMarkerText & Globals.Utility.GetPathPart(Globals.ChannelNames(deckIndex), False, 0, True, False) & "'")
            Else
                SeekTo(Globals.ChannelLengths(deckIndex) - Globals.ChannelFadeDistances(deckIndex) + 1)
            End If

        End If

    End Sub

    ''' <summary>
    ''' A deck counts as loaded when its channel name is non-empty. VB string comparison treats
    ''' Nothing as equal to "", so a Nothing name also counts as empty. The commands here use this
    ''' to guard their engine calls.
    ''' </summary>
    Private Function HasCurrentEntry() As Boolean

        If Globals.ChannelNames(deckIndex) <> "" Then
            Return True
        End If
        Return False

    End Function

    ''' <summary>
    ''' Returns the list index saved for this deck. When that is negative it falls back to the
    ''' default list index, which is returned as is even if it is also negative. AddToPlaylistClick
    ''' uses the result to pick the target list.
    ''' </summary>
    Private Function GetSelectedIndex() As Integer

        Dim ListIndex As Integer = CInt(Globals.SettingsStore.ReadSetting(UiText.DeckListKey, deckNumber, -1, -1))
        If ListIndex < 0 Then
            ListIndex = CInt(Globals.SettingsStore.ReadSetting(UiText.DefaultListKey, -1, -1, -1))
        End If
        Return ListIndex

    End Function

#End Region

#Region "PositionStartEndLimit"

    ''' <summary>
    ''' Sets the start marker to -2, which every negative check in this file treats as unset. It
    ''' refreshes the display at once, then asks RequestSilenceDetection for a start position.
    ''' ShowWarning only decides whether a missing track is reported.
    ''' </summary>
    Private Sub SetStartMarker(ByVal ShowWarning As Boolean)

        If HasCurrentEntry() = False Then
            If ShowWarning = True Then
                ShowMessage(UiText.SetStartNoTrackText)
            End If
        Else
            Globals.ChannelStartMarkers(deckIndex) = -2
            RefreshDisplay()
            RequestSilenceDetection(Globals.SeekPosition.Start)
        End If

    End Sub

    ''' <summary>
    ''' Stores a start marker at Position, both in PlayStats for the file and in the deck array.
    ''' Positions past the fade point are refused: with a length of 180000 and a fade distance of
    ''' 10000, anything above 170000 is rejected. With no fade marker (-1), the bound becomes length
    ''' + 1.
    ''' </summary>
    Private Sub SetStartPosition(ByVal Position As Integer)

        If HasCurrentEntry() = False Then
            ShowMessage(UiText.StartPositionNoTrackText)
        ElseIf Position > Globals.ChannelLengths(deckIndex) - Globals.ChannelFadeDistances(deckIndex) Then
            ShowMessage(UiText.StartPositionTooLateText)
        Else
            Globals.PlayStats.SetStartPosition(Globals.ChannelNames(deckIndex), Position)
            Globals.ChannelStartMarkers(deckIndex) = Position
            RefreshDisplay()
        End If

    End Sub

    ''' <summary>
    ''' Acts only on an existing marker, writing -1 to PlayStats and to the array. An already
    ''' negative marker changes nothing and shows nothing.
    ''' </summary>
    Private Sub ClearStartMarker()

        If HasCurrentEntry() = False Then
            ShowMessage(UiText.ClearStartNoTrackText)
        ElseIf Globals.ChannelStartMarkers(deckIndex) >= 0 Then
            Globals.PlayStats.SetStartPosition(Globals.ChannelNames(deckIndex), -1)
            Globals.ChannelStartMarkers(deckIndex) = -1
            RefreshDisplay()
        End If

    End Sub

    ''' <summary>
    ''' Stores an end marker unless it lies before the start marker; a position equal to the start
    ''' marker is allowed. With no start marker (-1), any position of 0 or more passes.
    ''' </summary>
    Private Sub SetEndPosition(ByVal Position As Integer)

        If HasCurrentEntry() = False Then
            ShowMessage(UiText.EndPositionNoTrackText)
        ElseIf Position < Globals.ChannelStartMarkers(deckIndex) Then
            ShowMessage(UiText.EndBeforeStartText)
        Else
            Globals.PlayStats.SetEndPosition(Globals.ChannelNames(deckIndex), Position)
            Globals.ChannelEndMarkers(deckIndex) = Position
            RefreshDisplay()
        End If

    End Sub

    ''' <summary>
    ''' Mirrors ClearStartMarker for the end marker, writing -1 to PlayStats and the array only when
    ''' a marker is set.
    ''' </summary>
    Private Sub ClearEndMarker()

        If HasCurrentEntry() = False Then
            ShowMessage(UiText.ClearEndNoTrackText)
        ElseIf Globals.ChannelEndMarkers(deckIndex) >= 0 Then
            Globals.PlayStats.SetEndPosition(Globals.ChannelNames(deckIndex), -1)
            Globals.ChannelEndMarkers(deckIndex) = -1
            RefreshDisplay()
        End If

    End Sub

    ''' <summary>
    ''' Marks the fade distance with -2, refreshes, then requests silence detection for the end
    ''' position. SeekToRangeEnd and the display both treat -2 as no fade marker.
    ''' </summary>
    Private Sub SetEndMarker(ByVal ShowWarning As Boolean)

        If HasCurrentEntry() = False Then
            If ShowWarning = True Then
                ShowMessage(UiText.SetEndNoTrackText)
            End If
        Else
            Globals.ChannelFadeDistances(deckIndex) = -2
            RefreshDisplay()
            RequestSilenceDetection(Globals.SeekPosition.[End])
        End If

    End Sub

    ''' <summary>
    ''' Takes an absolute position and stores it as a distance from the end. Example: a length of
    ''' 180000 and a position of 170000 store 10000. The position must lie strictly after both the
    ''' start and end markers; an unset marker (-1) lets any position of 0 or more through.
    ''' </summary>
    Private Sub SetRangeStart(ByVal Position As Integer)

        If HasCurrentEntry() = False Then
            ShowMessage(UiText.FadeNoTrackText)
        Else
            Dim FadePosition As Integer = Globals.ChannelLengths(deckIndex) - Position
            If Position <= Globals.ChannelStartMarkers(deckIndex) Then
                ShowMessage(UiText.FadeBeforeStartText)
            ElseIf Position <= Globals.ChannelEndMarkers(deckIndex) Then
                ShowMessage(UiText.FadeBeforeEndText)
            Else
                Globals.PlayStats.SetFadePosition(Globals.ChannelNames(deckIndex), FadePosition)
                Globals.ChannelFadeDistances(deckIndex) = FadePosition
                RefreshDisplay()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Clears an existing fade marker to -1 in PlayStats and the array. Unlike the other clear
    ''' methods, it also confirms with a message naming the file.
    ''' </summary>
    Private Sub ClearRangeMarker()

        If HasCurrentEntry() = False Then
            ShowMessage(UiText.ClearFadeNoTrackText)
        ElseIf Globals.ChannelFadeDistances(deckIndex) >= 0 Then
            Globals.PlayStats.SetFadePosition(Globals.ChannelNames(deckIndex), -1)
            Globals.ChannelFadeDistances(deckIndex) = -1
            RefreshDisplay()
            ShowMessage(UiText.FadeClearedText & Globals.Utility.GetPathPart(Globals.ChannelNames(deckIndex), False, 0, True, False) & "'")
        End If

    End Sub

    ''' <summary>
    ''' Loads the named entry into this deck, using the list index stored under the load-list key.
    ''' Blank or whitespace-only names are ignored. The name must not be Nothing, since Trim is
    ''' called on it directly.
    ''' </summary>
    Private Sub AddEntryByName(ByVal EntryName As String)

        If EntryName.Trim() = "" Then
            Exit Sub
        End If

        Dim ListIndex As Integer = CInt(Globals.SettingsStore.ReadSetting(UiText.LoadListKey, -1, -1, -1))
        LoadTrack(EntryName, ListIndex, False)

    End Sub

    ''' <summary>
    ''' Samples the engine position and derives the countdowns that RefreshDisplay reads, so it runs
    ''' first in each tick. Fade example: a length of 180000, a fade distance of 10000 and a
    ''' position of 165000 give 5000. At 172000 the result would be -2000 and is clamped to 0. With
    ''' no fade marker (-1), the countdown is length + 1 - position.
    ''' </summary>
    Private Sub UpdatePositionState()

        Globals.ChannelPositions(deckIndex) = AudioEngine.GetCurrentPos(0)
        Globals.ChannelFadeCountdowns(deckIndex) = Globals.ChannelLengths(deckIndex) - Globals.ChannelFadeDistances(deckIndex) - Globals.ChannelPositions(deckIndex)
        If Globals.ChannelFadeCountdowns(deckIndex) < 0 Then
            Globals.ChannelFadeCountdowns(deckIndex) = 0
        End If

        ' With an end marker, ChannelEndCountdowns is the signed distance to it. ChannelNextPointCountdowns counts
        ' to the end marker until it is passed, then to the fade point. Without an end marker,
        ' Balances is 0 and Levels equals the time to the fade point.
        If Globals.ChannelEndMarkers(deckIndex) >= 0 Then
            ' Example: with an end marker at 150000, a position of 140000 gives 10000 for both
            ' countdowns. At 155000 the end countdown is -5000 and the next-point countdown
            ' switches to the fade countdown.
            Globals.ChannelEndCountdowns(deckIndex) = Globals.ChannelEndMarkers(deckIndex) - Globals.ChannelPositions(deckIndex)
            If Globals.ChannelPositions(deckIndex) > Globals.ChannelEndMarkers(deckIndex) Then
                Globals.ChannelNextPointCountdowns(deckIndex) = Globals.ChannelFadeCountdowns(deckIndex)
            Else
                Globals.ChannelNextPointCountdowns(deckIndex) = Globals.ChannelEndCountdowns(deckIndex)
            End If
        Else
            Globals.ChannelEndCountdowns(deckIndex) = 0
            Globals.ChannelNextPointCountdowns(deckIndex) = Globals.ChannelFadeCountdowns(deckIndex)
        End If

        If HasCurrentEntry() = True Then
            ' The difference between the length the engine reports and ChannelLengths, shown after
            ' the duration in seconds.
            Globals.ChannelLengthDrifts(deckIndex) = AudioEngine.GetSoundDuration(0) - Globals.ChannelLengths(deckIndex)
        Else
            Globals.ChannelLengthDrifts(deckIndex) = 0
        End If

        ' Once playback runs more than 2000 ms past ChannelWaitPositions, it is pulled back there.
        ' With 60000, a position of 62001 seeks to 60000. This only applies while the deck is
        ' enabled and playing.
        If Globals.ChannelsEnabled(deckIndex) AndAlso (Globals.ChannelWaitPositions(deckIndex) >= 0 And AudioEngine.GetPlayerStatus(0) = enumPlayerStatus.SOUND_PLAYING And Globals.ChannelPositions(deckIndex) > Globals.ChannelWaitPositions(deckIndex) + 2000) Then
            ' A failed seek here is reported with DisplayMessage True, so it unloads the track
            ' from within the timer tick.
            SeekTo(Globals.ChannelWaitPositions(deckIndex))
        End If

    End Sub

#End Region

#Region "Display"

    ''' <summary>
    ''' Runs on every PlaybackTimer tick. It refreshes position state, then works out each label
    ''' text, image and colour from the deck arrays and the engine status. Each control property is
    ''' written only when the new value differs, so FitFontToControl runs only after a real text
    ''' change. Empty decks get the UiText placeholders.
    ''' </summary>
    Private Sub RefreshDisplay(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaybackTimer.Tick
        UpdatePositionState()
        Dim HasTrack As Boolean = HasCurrentEntry()
        Dim HintBack, HintFore As Color
        Dim PositionText, DurationText As String
        Dim RangeButtonColour As Color
        Dim RemainingText As String
        Dim ButtonImage As Image
        Dim CaptionBack, EndButtonColour, CaptionFore As Color
        Dim CaptionText As String
        Dim SecondCheckColour, PlayButtonColour As Color
        Dim PercentText As String
        Dim Progress As Integer
        Dim FirstCheckColour As Color
        Dim TitleText As String
        Dim TitleBack, TitleFore, EnabledColour, StartButtonColour As Color
        Dim StatusText As String = ""

        ' Only SOUND_PLAYING switches the button to the Pause image; every other case keeps Play.
        ' A status not listed below leaves StatusText empty.
        ButtonImage = ImageResources.Play32
        If HasTrack Then
            If AudioEngine.GetPlayerStatus(0) = enumPlayerStatus.SOUND_PLAYING Then
                StatusText = UiText.PlayingStatusText
                ButtonImage = ImageResources.Pause32
            ElseIf AudioEngine.GetPlayerStatus(0) = enumPlayerStatus.SOUND_PAUSED Then
                StatusText = UiText.PausedStatusText
            ElseIf AudioEngine.GetPlayerStatus(0) = enumPlayerStatus.SOUND_STOPPED Then
                StatusText = UiText.StoppedStatusText
            ElseIf AudioEngine.GetPlayerStatus(0) = enumPlayerStatus.SOUND_STALLED Then
                StatusText = UiText.StalledStatusText
            End If
        Else
            StatusText = UiText.EmptyStatusText
            ButtonImage = ImageResources.Play32
        End If

        ' The status label is inverted only when its text equals HighlightStatusText. Colours and
        ' font size are redone only when the text changes.
        If StatusText <> SixthLabel2.Text Then
            If StatusText = UiText.HighlightStatusText Then
                SixthLabel2.ForeColor = SystemColors.Control
                SixthLabel2.BackColor = SystemColors.ControlText
            Else
                SixthLabel2.ForeColor = SystemColors.ControlText
                SixthLabel2.BackColor = SystemColors.Control
            End If
            SixthLabel2.Text = StatusText
            Globals.Utility.FitFontToControl(SixthLabel2)
        End If

        ' Is compares object references, so the image is reassigned only when a different Image
        ' object was chosen.
        If ButtonImage Is PlayPauseButton.Image Then
        Else
            PlayPauseButton.Image = ButtonImage
        End If

        If HasTrack Then
            PositionText = Globals.Utility.FormatDuration(Globals.ChannelPositions(deckIndex), Globals.HoursDisplayMode.Never, True)
        Else
            PositionText = UiText.EmptyPositionText
        End If
        If PositionText <> DropStatusLabel.Text Then
            DropStatusLabel.Text = PositionText
        End If

        If HasTrack Then
            ' Remaining time is length minus position, formatted without hours. Example: 180000 -
            ' 60000 shows 120000 ms.
            RemainingText = Globals.Utility.FormatDuration(Globals.ChannelLengths(deckIndex) - Globals.ChannelPositions(deckIndex), Globals.HoursDisplayMode.Never, True)
        Else
            RemainingText = UiText.EmptyRemainingText
        End If
        If RemainingText <> DropHintLabel.Text Then
            DropHintLabel.Text = RemainingText
        End If

        ' With a wait position on an enabled deck, the title shows that position; otherwise it
        ' shows the time left to the fade point.
        If HasTrack Then
            If Globals.ChannelWaitPositions(deckIndex) >= 0 And Globals.ChannelsEnabled(deckIndex) Then
                TitleText = Globals.Utility.FormatDuration(Globals.ChannelWaitPositions(deckIndex), Globals.HoursDisplayMode.Never, True)
            Else
                TitleText = Globals.Utility.FormatDuration(Globals.ChannelFadeCountdowns(deckIndex), Globals.HoursDisplayMode.Never, True)
            End If
        Else
            TitleText = UiText.EmptyTitleText
        End If
        If TitleText <> TrackTitleLabel.Text Then
            TrackTitleLabel.Text = TitleText
        End If

        ' The caption shows seconds to the end marker while it is still ahead, and the marker
        ' itself once it is reached or passed. Example: a countdown of 4321 ms becomes 4.321
        ' before CountdownFormat is applied.
        If HasTrack Then
            If Globals.ChannelEndMarkers(deckIndex) >= 0 Then
                If Globals.ChannelEndCountdowns(deckIndex) > 0 Then
                    CaptionText = Format(Math.Round(CDec(Globals.ChannelEndCountdowns(deckIndex)), 3) / 1000, UiText.CountdownFormat)
                Else
                    CaptionText = Format(Math.Round(CDec(Globals.ChannelEndMarkers(deckIndex)), 3) / 1000, UiText.EndMarkerFormat)
                End If
            Else
                CaptionText = UiText.NoEndMarkerCaption
            End If
        Else
            CaptionText = UiText.EmptyCaptionText
        End If
        If CaptionText <> CaptionLabel.Text Then
            CaptionLabel.Text = CaptionText
        End If

        Dim ThirdCheckColour, SecondaryColour As Color
        If HasTrack Then
            DurationText = Globals.Utility.FormatDuration(Globals.ChannelLengths(deckIndex), Globals.HoursDisplayMode.OnlyIfSixtyOrAbove, True)
            Dim Sign As String = ""
            ' Drift is appended in seconds to one decimal. A "+" is added only for positive
            ' values; negative values carry their own minus sign, and zero appends nothing.
            ' Example: a drift of 1340 ms appends the prefix, then "+1.3" and ")".
            If Globals.ChannelLengthDrifts(deckIndex) > 0 Then
                Sign = "+"
            End If
            If Globals.ChannelLengthDrifts(deckIndex) <> 0 Then
                DurationText = DurationText & UiText.DurationDifferencePrefix & Sign & CStr(Math.Round(Globals.ChannelLengthDrifts(deckIndex) / 1000, 1)) & ")"
            End If
        Else
            DurationText = UiText.EmptyDurationText
        End If
        If DurationText <> ThirdLabel.Text Then
            ThirdLabel.Text = DurationText
            Globals.Utility.FitFontToControl(ThirdLabel)
        End If

        If HasTrack Then
            ' ChannelLengths must be non-zero while a track is loaded, or the quotient is infinite
            ' or NaN and CInt throws OverflowException. Example: 90000 of 180000 ms with a Maximum
            ' of 1000 gives 500.
            Progress = CInt(Int(Globals.ChannelPositions(deckIndex) / Globals.ChannelLengths(deckIndex) * PlaybackProgressBar.Maximum))
            ' The "/" operator yields a Double, so a Progress of 505 gives "50.5%". The text reads
            ' as a percentage when the bar's Maximum is 1000.
            PercentText = CStr(Progress / 10) & "%"
        Else
            Progress = 0
            PercentText = UiText.EmptyPercentText
        End If
        ' Progress is clamped into the bar's range, which matters when the position exceeds the
        ' stored length.
        If Progress > PlaybackProgressBar.Maximum Then
            Progress = PlaybackProgressBar.Maximum
        End If
        If Progress < PlaybackProgressBar.Minimum Then
            Progress = PlaybackProgressBar.Minimum
        End If
        If Progress <> PlaybackProgressBar.Value Then
            PlaybackProgressBar.Value = Progress
        End If
        If Progress > PlaybackProgressBar.Maximum Then
            PercentText = CStr(PlaybackProgressBar.Maximum)
        End If
        If Progress < PlaybackProgressBar.Minimum Then
            PercentText = CStr(PlaybackProgressBar.Minimum)
        End If
        If PercentText <> SeventhLabel2.Text Then
            SeventhLabel2.Text = PercentText
            Globals.Utility.FitFontToControl(SeventhLabel2)
        End If

        ' While scrolling is on for this deck, both labels move left by 1 pixel per tick. Once the
        ' absolute Left of one exceeds its width, that label is placed after the other with a gap
        ' of SlotCount pixels, so the pair loops.
        If Globals.ChannelScrolling(deckIndex) Then
            FifthLabel2.Left = FifthLabel2.Left - 1
            FourthLabel2.Left = FourthLabel2.Left - 1
            If Math.Abs(FifthLabel2.Left) > FifthLabel2.Width Then
                FifthLabel2.Left = FourthLabel2.Left + FourthLabel2.Width + Globals.SlotCount
            End If
            If Math.Abs(FourthLabel2.Left) > FourthLabel2.Width Then
                FourthLabel2.Left = FifthLabel2.Left + FifthLabel2.Width + Globals.SlotCount
            End If
        End If

        ' This button is lit only in the first 10 ms of a loaded track.
        If Globals.ChannelPositions(deckIndex) < 10 And HasTrack Then
            SecondaryColour = Globals.PrimaryColour
        Else
            SecondaryColour = Globals.BackgroundColour
        End If
        If SecondaryDropButton.BackColor <> SecondaryColour Then
            SecondaryDropButton.BackColor = SecondaryColour
        End If

        ' The start and end buttons light when the position lies strictly within 5 ms of their
        ' marker. For a marker at 10000, that is 9996 to 10004.
        If Globals.ChannelStartMarkers(deckIndex) >= 0 And Globals.ChannelPositions(deckIndex) > Globals.ChannelStartMarkers(deckIndex) - 5 And Globals.ChannelPositions(deckIndex) < Globals.ChannelStartMarkers(deckIndex) + 5 And HasTrack Then
            StartButtonColour = Globals.PrimaryColour
        Else
            StartButtonColour = Globals.BackgroundColour
        End If
        If PrimaryDropButton.BackColor <> StartButtonColour Then
            PrimaryDropButton.BackColor = StartButtonColour
        End If

        If Globals.ChannelEndMarkers(deckIndex) >= 0 And Globals.ChannelPositions(deckIndex) > Globals.ChannelEndMarkers(deckIndex) - 5 And Globals.ChannelPositions(deckIndex) < Globals.ChannelEndMarkers(deckIndex) + 5 And HasTrack Then
            EndButtonColour = Globals.PrimaryColour
        Else
            EndButtonColour = Globals.BackgroundColour
        End If
        If SixthButton.BackColor <> EndButtonColour Then
            SixthButton.BackColor = EndButtonColour
        End If

        ' The fade button uses PrimaryColour within 5 ms of the fade point. Otherwise, a fade
        ' distance of 100 ms or less shows ActiveColour.
        If Globals.ChannelFadeDistances(deckIndex) >= 0 And HasTrack Then
            If Globals.ChannelPositions(deckIndex) > Globals.ChannelLengths(deckIndex) - Globals.ChannelFadeDistances(deckIndex) - 5 And Globals.ChannelPositions(deckIndex) < Globals.ChannelLengths(deckIndex) - Globals.ChannelFadeDistances(deckIndex) + 5 Then
                RangeButtonColour = Globals.PrimaryColour
            ElseIf Globals.ChannelFadeDistances(deckIndex) <= 100 Then
                RangeButtonColour = Globals.ActiveColour
            Else
                RangeButtonColour = Globals.BackgroundColour
            End If
        Else
            RangeButtonColour = Globals.BackgroundColour
        End If
        If TenthButton2.BackColor <> RangeButtonColour Then
            TenthButton2.BackColor = RangeButtonColour
        End If

        ' The play button uses BackgroundColour for an empty deck, PrimaryColour while playing,
        ' and ActiveColour in any other status.
        PlayButtonColour = Globals.BackgroundColour
        If HasTrack Then
            If AudioEngine.GetPlayerStatus(0) = enumPlayerStatus.SOUND_PLAYING Then
                PlayButtonColour = Globals.PrimaryColour
            Else
                PlayButtonColour = Globals.ActiveColour
            End If
        End If
        If PlayButtonColour <> PlayPauseButton.BackColor Then
            PlayPauseButton.BackColor = PlayButtonColour
        End If

        TitleFore = Color.DarkRed
        If HasTrack Then
            ' A set ChannelWaitPositions on an enabled deck keeps the title inverted. Otherwise, in
            ' the last 10 s before the fade point while playing, it is normal or inverted
            ' depending on whether ActiveColour equals PrimaryColour, and stays inverted at 0.
            If Globals.ChannelWaitPositions(deckIndex) >= 0 And Globals.ChannelsEnabled(deckIndex) Then
                TitleFore = Globals.BackgroundColour
            ElseIf Globals.ChannelFadeCountdowns(deckIndex) < 10000 And AudioEngine.GetPlayerStatus(0) = enumPlayerStatus.SOUND_PLAYING Then
                If Globals.ChannelFadeCountdowns(deckIndex) = 0 Then
                    TitleFore = Globals.BackgroundColour
                ElseIf Globals.ActiveColour = Globals.PrimaryColour Then
                    TitleFore = Color.DarkRed
                Else
                    TitleFore = Globals.BackgroundColour
                End If
            Else
                TitleFore = Color.DarkRed
            End If
        Else
            TitleFore = Color.DarkRed
        End If
        ' The back colour is derived from the fore colour, so the title is either dark red on the
        ' background or the background colour on dark red.
        If TitleFore = Color.DarkRed Then
            TitleBack = Globals.BackgroundColour
        Else
            TitleBack = Color.DarkRed
        End If
        If TitleFore <> TrackTitleLabel.ForeColor Then
            TrackTitleLabel.ForeColor = TitleFore
        End If
        If TitleBack <> TrackTitleLabel.BackColor Then
            TrackTitleLabel.BackColor = TitleBack
        End If

        ' While playing with under 10 s of the track left, the remaining-time label inverts unless
        ' ActiveColour equals PrimaryColour. Unlike the title, it has no forced inversion at zero.
        ' In every other case it is dark green on the background.
        HintFore = Color.DarkRed
        If HasTrack Then
            If Globals.ChannelLengths(deckIndex) - Globals.ChannelPositions(deckIndex) < 10000 And AudioEngine.GetPlayerStatus(0) = enumPlayerStatus.SOUND_PLAYING Then
                If Globals.ActiveColour = Globals.PrimaryColour Then
                    HintFore = Color.DarkGreen
                Else
                    HintFore = Globals.BackgroundColour
                End If
            Else
                HintFore = Color.DarkGreen
            End If
        Else
            HintFore = Color.DarkGreen
        End If
        If HintFore = Color.DarkGreen Then
            HintBack = Globals.BackgroundColour
        Else
            HintBack = Color.DarkGreen
        End If
        If HintFore <> DropHintLabel.ForeColor Then
            DropHintLabel.ForeColor = HintFore
        End If
        If HintBack <> DropHintLabel.BackColor Then
            DropHintLabel.BackColor = HintBack
        End If

        ' Within 5 s of a set end marker while playing, the caption inverts once the marker is
        ' reached or passed. Before that, it follows the same ActiveColour test as the title.
        CaptionFore = Color.Indigo
        If HasTrack Then
            If Globals.ChannelEndCountdowns(deckIndex) < 5000 And Globals.ChannelEndMarkers(deckIndex) >= 0 And AudioEngine.GetPlayerStatus(0) = enumPlayerStatus.SOUND_PLAYING Then
                If Globals.ChannelEndCountdowns(deckIndex) <= 0 Then
                    CaptionFore = Globals.BackgroundColour
                ElseIf Globals.ActiveColour = Globals.PrimaryColour Then
                    CaptionFore = Color.Indigo
                Else
                    CaptionFore = Globals.BackgroundColour
                End If
            Else
                CaptionFore = Color.Indigo
            End If
        Else
            CaptionFore = Color.Indigo
        End If
        If CaptionFore = Color.Indigo Then
            CaptionBack = Globals.BackgroundColour
        Else
            CaptionBack = Color.Indigo
        End If
        If CaptionFore <> CaptionLabel.ForeColor Then
            CaptionLabel.ForeColor = CaptionFore
        End If
        If CaptionBack <> CaptionLabel.BackColor Then
            CaptionLabel.BackColor = CaptionBack
        End If

        ' Both enable buttons share one colour, but only FifthButton's current colour is compared
        ' before both are set.
        EnabledColour = Globals.BackgroundColour
        If HasTrack And Globals.ChannelsEnabled(deckIndex) Then
            EnabledColour = Globals.PrimaryColour
        Else
            EnabledColour = Globals.BackgroundColour
        End If
        If EnabledColour <> FifthButton.BackColor Then
            FifthButton.BackColor = EnabledColour
            FourthButton.BackColor = EnabledColour
        End If

        ' Each check box gets ActiveColour as its back colour when checked, and BackgroundColour
        ' otherwise.
        ThirdCheckColour = Globals.BackgroundColour
        SecondCheckColour = Globals.BackgroundColour
        FirstCheckColour = Globals.BackgroundColour
        If ThirdCheckBox2.Checked Then
            ThirdCheckColour = Globals.ActiveColour
        End If
        If SecondCheckBox2.Checked Then
            SecondCheckColour = Globals.ActiveColour
        End If
        If FirstCheckBox2.Checked Then
            FirstCheckColour = Globals.ActiveColour
        End If
        If ThirdCheckColour <> ThirdCheckBox2.BackColor Then
            ThirdCheckBox2.BackColor = ThirdCheckColour
        End If
        If SecondCheckColour <> SecondCheckBox2.BackColor Then
            SecondCheckBox2.BackColor = SecondCheckColour
        End If
        If FirstCheckColour <> FirstCheckBox2.BackColor Then
            FirstCheckBox2.BackColor = FirstCheckColour
        End If

    End Sub

#End Region

#Region "Handlers"

    ''' <summary>
    ''' Bound to UpdateTimer.Tick; each tick processes pending mini player messages.
    ''' </summary>
    Private Sub HandleStartMarkClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateTimer.Tick
        ProcessMiniPlayerMessages()
    End Sub

    ''' <summary>
    ''' Bound to NinthButton2.Click.
    ''' </summary>
    Private Sub HandleEndMarkClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NinthButton2.Click
        CycleOutputDevice()
    End Sub

    ''' <summary>
    ''' Queues the loaded file, with "*" appended to its name, for the list chosen by
    ''' GetSelectedIndex, then unloads the deck. It is refused while the player is playing and when
    ''' the deck is empty. The playing check comes first.
    ''' </summary>
    Private Sub AddToPlaylistClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeventhButton2.Click

        If AudioEngine.GetPlayerStatus(0) = enumPlayerStatus.SOUND_PLAYING Then
            ShowMessage(UiText.AddWhilePlayingText)
            Exit Sub
        End If

        If HasCurrentEntry() = False Then
            ShowMessage(UiText.AddNoTrackText)
            Exit Sub
        End If

        Dim ListIndex As Integer = GetSelectedIndex()
        Globals.CommandQueue.SendCommand(Globals.AppCommand.App_AddToSpecificList, Globals.WindowKind.Main, Globals.ChannelNames(deckIndex) & "*", ListIndex.ToString, "", "", "")
        UnloadTrack()

    End Sub

    ''' <summary>
    ''' Hands the loaded file to a free mini player. The track name is saved under the mini player's
    ''' track key for that player index before ShowMiniPlayer is called. The no-free-player check
    ''' runs before the empty-deck check, so when both apply only the first message appears.
    ''' </summary>
    Private Sub InsertIntoListClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FirstButton.Click

        Dim PlayerIndex As Integer = Globals.MiniPlayerManager.FindFreeMiniPlayer()
        If PlayerIndex < 0 Then
            ShowMessage(UiText.NoFreePlayerText)
            Exit Sub
        End If

        If HasCurrentEntry() = False Then
            ShowMessage(UiText.InsertNoTrackText)
            Exit Sub
        End If

        Globals.SettingsStore.WriteSetting(UiText.MiniPlayerTrackKey, Globals.ChannelNames(deckIndex), PlayerIndex, -1, -1)
        Dim Shown As Boolean = Globals.MiniPlayerManager.ShowMiniPlayer(PlayerIndex)

    End Sub

    ''' <summary>
    ''' Bound to EleventhButton.Click. An empty deck is ignored, and a playing one is never
    ''' unloaded.
    ''' </summary>
    Private Sub ShowDetailsClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EleventhButton.Click

        If HasCurrentEntry() = True Then
            If AudioEngine.GetPlayerStatus(0) = enumPlayerStatus.SOUND_PLAYING Then
                ' Uses MsgBox directly, with its own title, rather than ShowMessage.
                MsgBox(UiText.UnloadWhilePlayingText, MsgBoxStyle.Information, UiText.UnloadWhilePlayingTitle)
            Else
                UnloadTrack()
            End If
        End If

    End Sub

#End Region

#End Region

End Class
