' Loads and unloads tracks on one deck's player (index 0 of AudioEngine), keeps this deck's
' entries of the shared Globals arrays in step with it, and redraws the deck's labels and buttons
' from those arrays. LoadTrack is the main path. It loads the sound, resets adjustments, records
' the length and restores the stored start, end and fade values from PlayStats. Where a stored
' value is -2 it asks the engine for silence detection, whose result arrives later in
' OnSilenceDetected. Markers use -1 for not set and -2 for detection pending, and RefreshDisplay
' shows both states. Per-deck settings go through SettingsStore keyed by deckNumber, while the
' arrays are indexed by deckIndex.
Option Strict Off
Option Explicit On

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the two stored per-deck flags back into their menu items. The first flag also drives
    ''' TopMost, so calling this after each toggle keeps the window's stay-on-top state matching its
    ''' check mark.
    ''' </summary>
    Private Sub LoadCheckStates()
        ' set checkboxes to current values

        OpenMenuItem.Checked = Globals.SettingsStore.ReadSetting(UiText.SettingOnTop, deckNumber, -1, -1)
        Me.TopMost = OpenMenuItem.Checked
        ' This check mark is what OnPlaybackEnded tests to decide whether the track is unloaded
        ' once playback finishes.
        ImportMenuItem.Checked = Globals.SettingsStore.ReadSetting(UiText.SettingUnloadWhenDone, deckNumber, -1, -1)

    End Sub

    ''' <summary>
    ''' Shared information box for the refusal and status messages in this file, always titled with
    ''' UiText.MessageTitle.
    ''' </summary>
    Private Sub ShowMessage(ByVal message As String)
        MsgBox(message, MsgBoxStyle.Information, UiText.MessageTitle)
    End Sub

    ''' <summary>
    ''' Builds a tooltip from the key binding text for the given id. It adds suffixes for certain
    ''' ids and for sliders, removes UiText.TooltipStripText, trims, and upper-cases the first
    ''' character.
    ''' </summary>
    Private Sub SetButtonTooltip(ByVal control As Object, ByVal id As Integer, ByVal isSlider As Boolean)
        ' set tooltips - buttons and sliders
        Dim text As String
        text = Globals.KeyBindings(id)
        ' Only the ids listed in these three lines get an extra suffix. Any other id gets just the
        ' binding text, plus the drag suffix when isSlider is True.
        If id = 10 Then text = text & UiText.TooltipSuffixSingle
        If id = 53 Or id = 54 Or id = 63 Or id = 64 Then text = text & UiText.TooltipSuffixFader
        If id = 51 Or id = 61 Then text = text & UiText.TooltipSuffixMarker
        If isSlider Then text = text & UiText.TooltipSuffixDrag
        text = Trim(Replace(text, UiText.TooltipStripText, ""))
        ' Mid with length Len - 1 takes everything after the first character, so for example "play
        ' track" becomes "Play track".
        text = UCase(Mid(text, 1, 1)) & Mid(text, 2, Len(text) - 1)
        HintToolTip.SetToolTip(control, text)
    End Sub

    ''' <summary>
    ''' Links each deck control to its key binding id. The True flag marks the controls that also
    ''' respond to dragging, which adds the drag suffix to their tooltip.
    ''' </summary>
    Private Sub SetAllTooltips()
        ' set tooltips - buttons and sliders
        SetButtonTooltip(SecondaryDropButton, 49, False)
        SetButtonTooltip(PrimaryDropButton, 50, True)
        SetButtonTooltip(TenthButton2, 51, True)
        SetButtonTooltip(PlayPauseButton, 52, False)
        SetButtonTooltip(FifthButton, 53, False)
        SetButtonTooltip(FourthButton, 54, False)
        SetButtonTooltip(SeventhButton2, 55, False)
        SetButtonTooltip(EighthButton2, 56, False)
        SetButtonTooltip(EleventhButton, 57, False)
        SetButtonTooltip(NinthButton2, 58, True)
        SetButtonTooltip(SecondButton, 90, False)
        SetButtonTooltip(SixthButton, 145, True)
        SetButtonTooltip(ThirdButton2, 158, False)
        SetButtonTooltip(FirstButton, 211, False)
    End Sub

    Private Sub MaximizeWindow(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetMenuItem.Click
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub RestoreWindow(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoMenuItem.Click
        Me.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Sets the window back to its fixed default width and height.
    ''' </summary>
    Private Sub ResetWindowSize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoMenuItem.Click
        Me.Width = 524
        Me.Height = 293
    End Sub

    ''' <summary>
    ''' Halves both dimensions. With Option Strict Off the division yields a Double that is rounded
    ''' when stored into the Integer, so a width of 525 becomes 262, because 262.5 rounds to even.
    ''' </summary>
    Private Sub ShrinkWindow(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyMenuItem.Click
        Dim i As Integer
        Dim j As Integer


        i = Me.Width
        j = Me.Height
        i = i / 2
        j = j / 2
        Me.Width = i
        Me.Height = j
    End Sub

    ''' <summary>
    ''' Doubles both dimensions, so for example 524 x 293 becomes 1048 x 586.
    ''' </summary>
    Private Sub EnlargeWindow(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteMenuItem.Click
        Dim i As Integer
        Dim j As Integer

        i = Me.Width
        j = Me.Height
        i = i * 2
        j = j * 2
        Me.Width = i
        Me.Height = j
    End Sub

    ''' <summary>
    ''' Lets the user pick a file for this deck and loads it. It refuses whenever player 0 is
    ''' playing.
    ''' </summary>
    Private Sub BrowseAndLoadFile(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecondButton.Click
        Dim r As DialogResult

        If AudioEngine.GetPlayerStatus(0) = AudioDjStudio.enumPlayerStatus.SOUND_PLAYING Then
            ShowMessage(UiText.TrackPlayingMessage)
            Exit Sub
        End If

        TrackOpenDialog.Title = UiText.OpenDialogTitle & (deckNumber + 1)
        ' Pre-selects the currently loaded file so the dialog opens on it.
        If HasCurrentEntry() Then
            TrackOpenDialog.FileName = Globals.ChannelNames(deckIndex)
        End If
        TrackOpenDialog.Filter = Globals.AlternateExtensions

        r = TrackOpenDialog.ShowDialog()

        If r = Windows.Forms.DialogResult.OK Then
            ' Checked a second time because the player state can change while the modal dialog is
            ' open.
            If AudioEngine.GetPlayerStatus(0) = AudioDjStudio.enumPlayerStatus.SOUND_PLAYING Then
                ShowMessage(UiText.TrackStillPlayingMessage)
                Exit Sub
            End If
            ' LoadTrack stores the selected tab index with the file. True makes it send the file
            ' being replaced to the active list first.
            LoadTrack(TrackOpenDialog.FileName, Globals.MainTabs.SelectedIndex, True)

        End If
    End Sub

    ''' <summary>
    ''' Flips the stored stay-on-top flag for this deck, then rereads both flags so that the check
    ''' mark and TopMost change together.
    ''' </summary>
    Private Sub ClearStartMarker(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenMenuItem.Click
        Globals.SettingsStore.ToggleSetting(UiText.SettingOnTopToggle, deckNumber, -1)
        LoadCheckStates()
    End Sub

    ''' <summary>
    ''' Flips the stored unload-when-done flag. OnPlaybackEnded acts on the resulting check state.
    ''' </summary>
    Private Sub ClearEndMarker(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportMenuItem.Click
        Globals.SettingsStore.ToggleSetting(UiText.SettingUnloadToggle, deckNumber, -1)
        LoadCheckStates()
    End Sub

    Private Sub CloseForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Counts the devices whose stored flag under SettingOutputEnabled is True. It tests each index
    ''' from 0 to the engine's device total minus 1 and returns 0 when the engine reports no
    ''' devices.
    ''' </summary>
    Private Function CountOutputDevices() As Integer
        ' count number of selected outputs
        Dim j As Integer
        Dim k As Integer

        j = AudioEngine.GetOutputDevicesCount()
        k = 0
        If j > 0 Then
            Dim iDev As Integer
            For iDev = 0 To j - 1
                If Globals.SettingsStore.ReadSetting(UiText.SettingOutputEnabled, iDev, -1, -1) = True Then
                    k = k + 1
                End If
            Next
        End If
        CountOutputDevices = k
    End Function

    ''' <summary>
    ''' Returns the lowest device index whose flag under SettingOutputEnabledFirst is True. It
    ''' returns -1 when no flag is set or there are no devices.
    ''' </summary>
    Private Function FindFirstEnabledOutput() As Integer
        ' identify selected (first) output device
        Dim count As Integer

        count = AudioEngine.GetOutputDevicesCount()

        If count > 0 Then
            Dim iDev As Integer
            For iDev = 0 To count - 1
                If Globals.SettingsStore.ReadSetting(UiText.SettingOutputEnabledFirst, iDev, -1, -1) = True Then
                    FindFirstEnabledOutput = iDev
                    Exit Function
                End If
            Next
        End If
        FindFirstEnabledOutput = -1
    End Function

    ''' <summary>
    ''' Handler for the output menu items. The clicked item's position in HistoryContextMenu is
    ''' stored as the output index, so the n-th item stands for device n. Nothing happens unless
    ''' Globals.SelectedChannel is this deck.
    ''' </summary>
    Private Sub SelectOutputDevice(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Globals.SelectedChannel = deckNumber Then
            Dim index As Integer
            Dim item As System.Windows.Forms.ToolStripItem = sender
            index = Globals.HistoryContextMenu.Items.IndexOf(item)

            Globals.SettingsStore.WriteSetting(UiText.SettingSelectedOutput, index, deckNumber, -1, -1)
            ' The parameterless overload applies the stored choice, and the display is then
            ' refreshed.
            SelectOutputDevice()
            RefreshDisplay()
        End If
    End Sub

    ''' <summary>
    ''' Moves from the stored current output to the next device whose flag under
    ''' SettingOutputEnabledNext is True, wrapping past the last index back to 0.
    ''' </summary>
    Private Sub CycleOutputDevice()
        ' switch to the next output
        Dim attempts As Integer
        Dim position As Integer
        Dim deviceCount As Integer
        Dim enabledCount As Integer
        Dim current As Integer

        current = Globals.SettingsStore.ReadSetting(UiText.SettingCurrentOutput, deckNumber, -1, -1)
        enabledCount = CountOutputDevices()
        deviceCount = AudioEngine.GetOutputDevicesCount()

        If deviceCount < 1 Then
            ShowMessage(UiText.NoOutputDevices)
            Exit Sub
        End If

        ' A switch needs at least two enabled outputs. The count comes from CountOutputDevices.
        If enabledCount < 2 Then
            ShowMessage(UiText.NotEnoughOutputs)
            Exit Sub
        End If

        position = current       ' start position
        attempts = 0
        ' Example with 4 devices, current 2, and only devices 0 and 2 flagged: position becomes 3
        ' (not flagged), then wraps to 0 (flagged) and the loop stops, so 0 is written.
        Do
            position = position + 1
            attempts = attempts + 1
            If position > deviceCount - 1 Then position = 0
            If Globals.SettingsStore.ReadSetting(UiText.SettingOutputEnabledNext, position, -1, -1) = True Then Exit Do
            ' The cap of 200 tries ends the loop with a message when no device passes the check.
            If attempts > 200 Then
                ShowMessage(UiText.NoEnabledOutputFound)
                Exit Sub
            End If
        Loop

        ' Nothing is written or applied when the search comes back to the current device.
        If current <> position Then
            Globals.SettingsStore.WriteSetting(UiText.SettingNextOutput, position, deckNumber, -1, -1)
            SelectOutputDevice()
        End If
    End Sub

    ''' <summary>
    ''' Shifts the waiting position by offset, but only while the deck is in waiting mode. Otherwise
    ''' the call does nothing.
    ''' </summary>
    Private Sub AdjustPosition(ByVal offset As Integer)

        Dim enabled As Boolean
        enabled = Globals.ChannelsEnabled(deckIndex)
        If enabled Then
            'we are in waiting playmode

            If Globals.ChannelWaitPositions(deckIndex) < 0 Then
                ' A negative waiting position means unset. In that case this call only copies
                ' ChannelPositions, and its offset is dropped without a seek.
                Globals.ChannelWaitPositions(deckIndex) = Globals.ChannelPositions(deckIndex)
            Else
                Globals.ChannelWaitPositions(deckIndex) = Globals.ChannelWaitPositions(deckIndex) + offset

                ' Clamped to 0..ChannelLengths - 1, e.g. a length of 180000 with position 179990 +
                ' 50 gives 179999.
                If Globals.ChannelWaitPositions(deckIndex) < 0 Then Globals.ChannelWaitPositions(deckIndex) = 0

                If Globals.ChannelWaitPositions(deckIndex) > Globals.ChannelLengths(deckIndex) - 1 Then
                    Globals.ChannelWaitPositions(deckIndex) = Globals.ChannelLengths(deckIndex) - 1
                End If

                ' The seek uses the clamped value, so the player is never sent a position outside
                ' 0 to length - 1.
                SeekTo(Globals.ChannelWaitPositions(deckIndex))

            End If

        End If
    End Sub

    ''' <summary>
    ''' Turning waiting mode on needs a Yes from ConfirmAction. Turning it off takes effect at once
    ''' without asking.
    ''' </summary>
    Private Sub ToggleEnabled()
        ' toggle waiting decks status

        Dim enabled As Boolean
        enabled = Globals.ChannelsEnabled(deckIndex)

        If enabled = False Then
            ' Turn waiting to on

            Dim confirmed As Boolean
            confirmed = ConfirmAction()

            If confirmed Then
                SetEnabledState(True)
            End If

        Else
            SetEnabledState(False)
        End If
    End Sub

    ''' <summary>
    ''' Asks a Yes/No question that names the deck number, counted from 1, twice in its text. Any
    ''' answer other than Yes returns False.
    ''' </summary>
    Private Function ConfirmAction() As Boolean
        Dim answer As MsgBoxResult
        Dim message As String

        message = UiText.ConfirmWaitStart + CStr(deckNumber + 1) + UiText.ConfirmWaitMiddle + CStr(deckNumber + 1) + UiText.ConfirmWaitEnd

        answer = MsgBox(message, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, UiText.ConfirmWaitTitle)

        If (answer = vbYes) Then
            Return True
        End If

        Return False

    End Function

    Private Sub SetEnabledState(ByVal state As Boolean)
        ' Disabling leaves ChannelWaitPositions unchanged.
        Globals.ChannelsEnabled(deckIndex) = state
        ' Enabling resets the waiting position to ChannelPositions.
        If state Then Globals.ChannelWaitPositions(deckIndex) = Globals.ChannelPositions(deckIndex)
    End Sub

    ''' <summary>
    ''' The three adjustment boxes act as one choice. Checking one clears the other two, the shared
    ''' slider and stored amount restart at 0, and the engine values are reapplied. The handler
    ''' returns at once while Globals.AutoAdvance is set.
    ''' </summary>
    Private Sub TempoCheckChanged()
        If Globals.AutoAdvance Then Exit Sub

        SecondCheckBox2.Checked = False
        FirstCheckBox2.Checked = False

        If ThirdCheckBox2.Checked Then
            Globals.ChannelAdjustments(deckIndex) = Globals.AdjustmentKind.Tempo
        Else
            Globals.ChannelAdjustments(deckIndex) = Globals.AdjustmentKind.None

        End If
        ' Resetting both the slider and the amount means a newly chosen mode never carries over
        ' the previous mode's amount.
        FirstTrackBar2.Value = 0
        Globals.ChannelAdjustmentAmounts(deckIndex) = 0
        ApplyVolumeAndTempo()
        UpdateMenuChecks()

    End Sub

    ''' <summary>
    ''' Same steps as TempoCheckChanged, with pitch as the adjustment kind.
    ''' </summary>
    Private Sub PitchCheckChanged()
        If Globals.AutoAdvance Then Exit Sub

        ThirdCheckBox2.Checked = False
        FirstCheckBox2.Checked = False

        If SecondCheckBox2.Checked Then
            Globals.ChannelAdjustments(deckIndex) = Globals.AdjustmentKind.Pitch
        Else
            Globals.ChannelAdjustments(deckIndex) = Globals.AdjustmentKind.None

        End If
        FirstTrackBar2.Value = 0
        Globals.ChannelAdjustmentAmounts(deckIndex) = 0
        ApplyVolumeAndTempo()
        UpdateMenuChecks()

    End Sub

    ''' <summary>
    ''' Same steps as TempoCheckChanged, with rate as the adjustment kind.
    ''' </summary>
    Private Sub RateCheckChanged()
        If Globals.AutoAdvance Then Exit Sub

        ThirdCheckBox2.Checked = False
        SecondCheckBox2.Checked = False

        If FirstCheckBox2.Checked Then
            Globals.ChannelAdjustments(deckIndex) = Globals.AdjustmentKind.Rate
        Else
            Globals.ChannelAdjustments(deckIndex) = Globals.AdjustmentKind.None

        End If
        FirstTrackBar2.Value = 0
        Globals.ChannelAdjustmentAmounts(deckIndex) = 0
        ApplyVolumeAndTempo()
        UpdateMenuChecks()

    End Sub

    ''' <summary>
    ''' Stores the tempo reported by the engine for this deck and shows it in the BPM label.
    ''' </summary>
    Private Sub OnBpmAvailable(ByVal sender As System.Object, ByVal e As AudioDjStudio.BPMAvailableEventArgs) Handles AudioEngine.BPMAvailable
        ' BPM (tempo) is available

        Globals.ChannelBpms(deckIndex) = e.fBPM
        UpdateBpmLabel()

    End Sub

    ''' <summary>
    ''' Handles the silence result that RequestSilenceDetection asked for. ChannelSeekModes decides
    ''' whether the start value, the end value or both are used, and whether to seek to the new
    ''' start.
    ''' </summary>
    Private Sub OnSilenceDetected(ByVal sender As System.Object, ByVal e As AudioDjStudio.SilencePositionEventArgs) Handles AudioEngine.SilencePositionAvailable
        Dim mode As Globals.SeekPosition = Globals.ChannelSeekModes(deckIndex)
        Dim endOffset As Integer
        Dim detectStart As Boolean
        Dim detectEnd As Boolean
        Dim seekToStart As Boolean

        ' Example: BothPlusSeekToStart sets all three flags, while End sets only detectEnd.
        Select Case mode
            Case Globals.SeekPosition.BothPlusSeekToStart, Globals.SeekPosition.EndPlusSeekToStart, Globals.SeekPosition.StartPlusSeekToStart
                seekToStart = True
            Case Else
                seekToStart = False
        End Select

        If mode = Globals.SeekPosition.StartPlusSeekToStart Or mode = Globals.SeekPosition.Start Or mode = Globals.SeekPosition.BothPlusSeekToStart Or mode = Globals.SeekPosition.Both Then
            detectStart = True
        Else
            detectStart = False
        End If

        If mode = Globals.SeekPosition.End Or mode = Globals.SeekPosition.EndPlusSeekToStart Or mode = Globals.SeekPosition.BothPlusSeekToStart Or mode = Globals.SeekPosition.Both Then
            detectEnd = True
        Else
            detectEnd = False
        End If

        ' start
        If detectStart Then

            ' An initial silence of 30000 or more, or a negative value, is not used, and the start
            ' marker becomes 0.
            If e.nInitialSilencePos >= 30000 Or e.nInitialSilencePos < 0 Then
                Globals.ChannelStartMarkers(deckIndex) = 0

            Else
                Globals.ChannelStartMarkers(deckIndex) = e.nInitialSilencePos


            End If
            ' Saved in PlayStats so that the next LoadTrack of this file reads it back instead of
            ' detecting again.
            Globals.PlayStats.SetStartPosition(Globals.ChannelNames(deckIndex), Globals.ChannelStartMarkers(deckIndex))

        End If


        ' seek to start
        If seekToStart And Globals.ChannelStartMarkers(deckIndex) > 0 Then

            ' startposition is modified by the length of the intro silence

            SeekTo(Globals.ChannelStartMarkers(deckIndex))

        End If


        ' end
        If detectEnd Then

            ' The fade distance is how far before the end the trailing silence begins. For
            ' example, a length of 180000 with final silence at 176000 gives 4000.
            endOffset = Globals.ChannelLengths(deckIndex) - e.nFinalSilencePos

            ' A distance of 30000 or more, or a negative one, falls back to 0.
            If endOffset >= 30000 Or endOffset < 0 Then
                Globals.ChannelFadeDistances(deckIndex) = 0

            Else
                Globals.ChannelFadeDistances(deckIndex) = endOffset

            End If
            Globals.PlayStats.SetFadePosition(Globals.ChannelNames(deckIndex), Globals.ChannelFadeDistances(deckIndex))

        End If


        RefreshDisplay()     ' update display
    End Sub

    ''' <summary>
    ''' Records the finished track and its last position in the recent history and the play
    ''' statistics. The track is then unloaded if the unload-when-done item is checked.
    ''' </summary>
    Private Sub OnPlaybackEnded(ByVal sender As System.Object, ByVal e As AudioDjStudio.PlayerEventArgs) Handles AudioEngine.SoundDone
        Globals.RecentHistory.AddToHistory(Globals.ChannelNames(deckIndex), Globals.ChannelPositions(deckIndex))
        Globals.PlayStats.RecordPlay(Globals.ChannelNames(deckIndex), False, Globals.ChannelPositions(deckIndex))

        If ImportMenuItem.Checked Then
            UnloadTrack()
        End If

    End Sub

    ''' <summary>
    ''' Sends the close command to this deck's graphics window, which is identified by deckIndex as
    ''' text.
    ''' </summary>
    Private Sub NotifyCdgClose()
        ' close cdg

        Globals.CommandQueue.SendCommand(Globals.AppCommand.CDG_Close, Globals.WindowKind.CdgWindow, "" & deckIndex, "", "", "", "")
    End Sub

    ''' <summary>
    ''' Shows the BPM only when a track is loaded and its BPM is above 0. Otherwise the placeholder
    ''' text is shown.
    ''' </summary>
    Private Sub UpdateBpmLabel()
        ' update BPM display box
        If HasCurrentEntry() And Globals.ChannelBpms(deckIndex) > 0 Then
            TitleLabel.Text = Globals.ChannelBpms(deckIndex)
        Else
            TitleLabel.Text = UiText.NoBpm
        End If

        ' The font is refitted after every text change because the text length varies.
        Globals.Utility.FitFontToControl(TitleLabel)
    End Sub

    ''' <summary>
    ''' Rebuilds every label and button text on the deck from the stored settings and this deck's
    ''' Globals entries.
    ''' </summary>
    Private Sub RefreshDisplay()
        ' The stored counter is shown plus 1.
        NinthButton2.Text = Val(Globals.SettingsStore.ReadSetting(UiText.SettingDeckCounter, deckNumber, -1, -1)) + 1
        Globals.Utility.FitFontToControl(NinthButton2)

        UpdateBpmLabel()

        Dim i As Integer
        ' A stored -1 gives 0 here and is shown as "-". A stored 0 is shown as "1".
        i = Val(Globals.SettingsStore.ReadSetting(UiText.SettingDeckOrder, deckNumber, -1, -1)) + 1
        If i = 0 Then
            SeventhButton2.Text = "-"
        Else
            SeventhButton2.Text = Trim(i)
        End If
        Globals.Utility.FitFontToControl(SeventhButton2)

        ' When a track is loaded the bar is continuous and the title is shown. Otherwise the bar
        ' is a marquee and the no-track text is shown.
        If HasCurrentEntry() Then
            PlaybackProgressBar.Style = ProgressBarStyle.Continuous
            ' Depending on the title display setting, the label shows either the file part
            ' returned by GetPathPart or BuildDisplayName applied to that part.
            If Globals.SettingsStore.ReadSetting(UiText.SettingTitleDisplay, -1, -1, -1) = UiText.TitleDisplayFileName Then
                FifthLabel2.Text = Globals.Utility.GetPathPart(Globals.ChannelNames(deckIndex), False, 0, True, False)
            Else
                FifthLabel2.Text = Globals.Utility.BuildDisplayName(Globals.Utility.GetPathPart(Globals.ChannelNames(deckIndex), False, 0, True, False))
            End If
        Else
            FifthLabel2.Text = UiText.NoTrackLoaded
            PlaybackProgressBar.Style = ProgressBarStyle.Marquee
        End If


        ' FourthLabel2 carries the second copy that is used when the title is wider than the
        ' panel.
        FourthLabel2.Text = FifthLabel2.Text

        Dim textWidth As Integer
        textWidth = Globals.Utility.MeasureTextWidth(FifthLabel2.Text, FifthLabel2.Font)

        ' Text that fits is shown once across the panel; wider text gets a second copy placed to
        ' its right with a gap of SlotCount, and ChannelScrolling records which case applies.
        If textWidth < ContainerPanel.Width Then
            Globals.ChannelScrolling(deckIndex) = False
            FifthLabel2.Left = 0
            FifthLabel2.Width = ContainerPanel.Width
            FifthLabel2.Visible = True
            FourthLabel2.Visible = False

        Else
            FifthLabel2.Width = textWidth
            FourthLabel2.Width = textWidth
            FifthLabel2.Left = 0
            FourthLabel2.Left = FifthLabel2.Left + FifthLabel2.Width + Globals.SlotCount

            FifthLabel2.Visible = True
            FourthLabel2.Visible = True

            Globals.ChannelScrolling(deckIndex) = True

        End If

        ' Marker values are divided by 1000 and shown with the stored format. For example, 4250 is
        ' formatted from 4.25. A value of -2 shows the detecting text and any other value shows
        ' the not-set text.
        If HasCurrentEntry() And Globals.ChannelStartMarkers(deckIndex) >= 0 Then
            PrimaryDropButton.Text = Format(System.Math.Round(Globals.ChannelStartMarkers(deckIndex), 3) / 1000, UiText.StartFormat)
        ElseIf Globals.ChannelStartMarkers(deckIndex) = -2 Then
            PrimaryDropButton.Text = UiText.StartDetecting
        Else
            PrimaryDropButton.Text = UiText.StartNotSet
        End If

        Globals.Utility.FitFontToControl(PrimaryDropButton)

        ' The end marker has no detecting state, so every value other than a loaded track's
        ' non-negative marker shows the not-set text.
        If HasCurrentEntry() And Globals.ChannelEndMarkers(deckIndex) >= 0 Then
            SixthButton.Text = Format(System.Math.Round(Globals.ChannelEndMarkers(deckIndex), 3) / 1000, UiText.EndFormat)
        Else
            SixthButton.Text = UiText.EndNotSet
        End If

        Globals.Utility.FitFontToControl(SixthButton)

        ' The fade distance uses the same three-way rule as the start marker.
        If HasCurrentEntry() And Globals.ChannelFadeDistances(deckIndex) >= 0 Then
            TenthButton2.Text = Format(System.Math.Round(Globals.ChannelFadeDistances(deckIndex), 3) / 1000, UiText.FadeFormat)
        ElseIf Globals.ChannelFadeDistances(deckIndex) = -2 Then
            TenthButton2.Text = UiText.FadeDetecting
        Else
            TenthButton2.Text = UiText.FadeNotSet
        End If

        Globals.Utility.FitFontToControl(TenthButton2)
    End Sub

    ''' <summary>
    ''' Sets player 0's volume from the deck volume and a percentage cut. When a track is loaded, it
    ''' sends the adjustment amount to whichever of tempo, pitch or rate is active and sets the
    ''' other two to 0.
    ''' </summary>
    Private Sub ApplyVolumeAndTempo()
        ' re-calculate volume, tempo, pitch and rate

        Dim volume As Integer
        Dim reduction As Integer = Globals.RetryAttempts

        ' The larger of RetryAttempts and WarningCount becomes the percentage cut.
        If Globals.WarningCount > reduction Then
            reduction = Globals.WarningCount
        End If

        ' With ChannelVolumes 1000, DefaultDurationMs 100 and reduction 20 this gives 100,
        ' then 100 × 0.8 = 80.
        volume = Globals.ChannelVolumes(deckIndex) / 10 * (Globals.DefaultDurationMs / 100)
        volume = volume * (1 - reduction / 100)
        ' A cut above 100 would make the volume negative, so it is floored at 0.
        If volume < 0 Then volume = 0

        AudioEngine.SetPlayerVolume(0, volume)

        ' control values
        If HasCurrentEntry() Then

            Dim controlValue As Double
            Dim pitchValue As Double
            Dim rateValue As Double
            Dim tempoValue As Double = 0
            pitchValue = 0
            rateValue = 0

            ' The amount is read as thousandths of the deck's range. For example, an amount of 500
            ' with a range of 10 gives 5.
            controlValue = Globals.ChannelAdjustmentAmounts(deckIndex) / 1000 * Globals.ChannelAdjustmentRanges(deckIndex)
            If Globals.ChannelAdjustments(deckIndex) = Globals.AdjustmentKind.Tempo Then
                tempoValue = controlValue
            End If
            If Globals.ChannelAdjustments(deckIndex) = Globals.AdjustmentKind.Pitch Then
                pitchValue = controlValue
            End If
            If Globals.ChannelAdjustments(deckIndex) = Globals.AdjustmentKind.Rate Then
                rateValue = controlValue
            End If

            AudioEngine.SetTempoPerc(0, tempoValue)
            AudioEngine.SetPitch(0, pitchValue)
            AudioEngine.SetRatePerc(0, rateValue)

            ' Pitch does not feed ChannelPercentages, so in pitch mode the percentage stays 0.
            If Globals.ChannelAdjustments(deckIndex) = Globals.AdjustmentKind.Tempo Then
                Globals.ChannelPercentages(deckIndex) = tempoValue
            Else
                If Globals.ChannelAdjustments(deckIndex) = Globals.AdjustmentKind.Rate Then
                    Globals.ChannelPercentages(deckIndex) = rateValue
                Else
                    Globals.ChannelPercentages(deckIndex) = 0
                End If
            End If

            ' ChannelOffsets holds the negated percentage: tempo +5 gives -5, and -3 gives 3.
            If Globals.ChannelPercentages(deckIndex) < 0 Then
                Globals.ChannelOffsets(deckIndex) = Math.Abs(Globals.ChannelPercentages(deckIndex))
            Else
                Globals.ChannelOffsets(deckIndex) = -Globals.ChannelPercentages(deckIndex)

            End If

        End If

    End Sub

    ''' <summary>
    ''' Closes the graphics window and the sound, and sets all three markers to -1. It clears the
    ''' stored file and modified flag, sets SecondTrackBar2 to its maximum, and returns the
    ''' adjustment mode, slider and boxes to their defaults.
    ''' </summary>
    Private Sub UnloadTrack()
        NotifyCdgClose()
        AudioEngine.CloseSound(0)

        Globals.ChannelStartMarkers(deckIndex) = -1
        Globals.ChannelEndMarkers(deckIndex) = -1
        Globals.ChannelFadeDistances(deckIndex) = -1
        Globals.ChannelNames(deckIndex) = ""        ' track info
        Globals.SettingsStore.WriteSetting(UiText.SettingCurrentFile, "", deckNumber, -1, -1)
        SecondTrackBar2.Value = SecondTrackBar2.Maximum
        Globals.SettingsStore.SaveSetting(UiText.SettingTrackModified, False, deckNumber, -1, -1)

        Globals.ChannelAdjustmentAmounts(deckIndex) = 0

        Globals.ChannelAdjustments(deckIndex) = Globals.AdjustmentKind.None

        ' mode switches off; user needs to switch it on again when required
        ApplyVolumeAndTempo()
        FirstTrackBar2.Value = 0
        ThirdCheckBox2.Checked = False
        SecondCheckBox2.Checked = False
        FirstCheckBox2.Checked = False
        ' RefreshDisplay now sees the empty name and the -1 markers, so it shows the empty-deck
        ' texts.
        RefreshDisplay()
        UpdateTitle()
    End Sub

    ''' <summary>
    ''' Loads path into player 0 for this deck. IsScanning is True for the whole call and is reset
    ''' on each of the three exit paths. After a successful load, adjustments are cleared, the
    ''' length is stored, markers are restored from PlayStats and silence detection is requested
    ''' where needed. Finally the display, graphics window and title are updated.
    ''' </summary>
    Private Sub LoadTrack(ByVal path As String, ByVal tabIndex As Integer, ByVal notify As Boolean)
        ' Load Track
        Dim result As Integer

        Globals.IsScanning = True
        ' With notify set, the file being replaced is sent to the main window's active list with a
        ' trailing "*" added.
        If notify And Len(Globals.ChannelNames(deckIndex)) > 0 Then
            Globals.CommandQueue.SendCommand(Globals.AppCommand.App_AddToActiveList, Globals.WindowKind.Main, Globals.ChannelNames(deckIndex) & "*", "", "", "", "")
        End If

        result = AudioEngine.LoadSound(0, path)
        ' A nonzero result means the load failed. The message depends on whether the file exists,
        ' and this deck's Globals entries are left unchanged.
        If result <> 0 Then
            If Globals.FileUtils.FileExists(path) = False Then
                ReportError(UiText.FileNotFound, result, True)
            Else
                ReportError(UiText.FileLoadFailed, result, True)
            End If
            Globals.IsScanning = False
            Exit Sub
        End If

        ' Each new track starts at volume 1000 with no adjustment, and the engine's tempo, pitch
        ' and rate are all set to 0.
        Globals.ChannelVolumes(deckIndex) = 1000
        Globals.ChannelAdjustmentAmounts(deckIndex) = 0
        Globals.ChannelAdjustments(deckIndex) = Globals.AdjustmentKind.None
        AudioEngine.SetTempoPerc(0, 0)
        AudioEngine.SetPitch(0, 0)
        AudioEngine.SetRatePerc(0, 0)

        ThirdCheckBox2.Checked = False
        SecondCheckBox2.Checked = False
        FirstCheckBox2.Checked = False

        FirstTrackBar2.Value = 0
        Globals.ChannelLengths(deckIndex) = AudioEngine.GetSoundDuration(0)
        ' A length under 1 is rejected; ChannelLengths holds the track length that the marker code
        ' relies on.
        If Globals.ChannelLengths(deckIndex) < 1 Then
            Globals.ChannelLengths(deckIndex) = 0
            ReportError(UiText.InvalidDuration, 0, True)
            Globals.IsScanning = False
            Exit Sub
        End If

        ' The length is recorded in PlayStats before the marker values are read back from it.
        Globals.PlayStats.SetDuration(path, Globals.ChannelLengths(deckIndex))

        ApplyVolumeAndTempo()

        ' The name is stored only after both checks above pass, so a failed load leaves the
        ' previous name in ChannelNames.
        Globals.ChannelNames(deckIndex) = path
        Globals.SettingsStore.WriteSetting(UiText.SettingLoadedFile, path, deckNumber, -1, -1)
        Globals.SettingsStore.WriteSetting(UiText.SettingLoadedTab, tabIndex, deckNumber, -1, -1)
        ' Applies the stored output choice to the newly loaded sound.
        SelectOutputDevice()

        ' keep copy of position values
        Globals.ChannelStartMarkers(deckIndex) = Globals.PlayStats.GetStartPosition(path)
        Globals.ChannelEndMarkers(deckIndex) = Globals.PlayStats.GetEndPosition(path)
        Globals.ChannelFadeDistances(deckIndex) = Globals.PlayStats.GetFadePosition(path)

        ' A stored start of 0 or more is applied at once. A value of -1 (none) or -2 (pending)
        ' does not seek.
        If Globals.ChannelStartMarkers(deckIndex) >= 0 Then
            SeekTo(Globals.ChannelStartMarkers(deckIndex))
        End If

        ' A stored -2 requests detection. Start only, end only or both are detected, and each case
        ' is followed by a seek to the start. When neither value is -2, no detection runs.
        If Globals.ChannelFadeDistances(deckIndex) <> -2 And Globals.ChannelStartMarkers(deckIndex) = -2 Then
            RequestSilenceDetection(Globals.SeekPosition.StartPlusSeekToStart)
        ElseIf Globals.ChannelFadeDistances(deckIndex) = -2 And Globals.ChannelStartMarkers(deckIndex) <> -2 Then
            RequestSilenceDetection(Globals.SeekPosition.EndPlusSeekToStart)
        ElseIf Globals.ChannelFadeDistances(deckIndex) = -2 And Globals.ChannelStartMarkers(deckIndex) = -2 Then
            RequestSilenceDetection(Globals.SeekPosition.BothPlusSeekToStart)

        End If

        ' -1 marks the waiting position as unset, so the next AdjustPosition starts from
        ' ChannelPositions instead of seeking.
        Globals.ChannelWaitPositions(deckIndex) = -1

        Globals.SettingsStore.WriteSetting(UiText.SettingTrackChanged, False, deckNumber, -1, -1)
        RefreshDisplay()

        ' show the graphics window if a graphic file with the same name as the track exists
        If Globals.FileUtils.HasCdgFile(path) = True Then
            ShowCdgWindow()
        End If

        UpdateTitle()
        Globals.IsScanning = False
    End Sub

    ''' <summary>
    ''' Finds the companion graphics file for the loaded track and stores it for this deck. It then
    ''' shows and raises the deck's graphics form and tells that form, through the command queue, to
    ''' load the file.
    ''' </summary>
    Private Sub ShowCdgWindow()
        ' CDG DJ
        Dim cdgFile As String

        cdgFile = Globals.FileUtils.FindCompanionFile(Globals.ChannelNames(deckIndex))
        Globals.ChannelCdgFiles(deckIndex) = cdgFile
        Globals.ChannelForms(deckIndex).Show()
        Globals.ChannelForms(deckIndex).BringToFront()

        Globals.CommandQueue.SendCommand(Globals.AppCommand.CDG_Load, Globals.WindowKind.CdgWindow, "" & deckIndex, "", "", "", "")

    End Sub

    ''' <summary>
    ''' Stores the mode for OnSilenceDetected to read. The stored threshold and length settings are
    ''' then treated as percentages of MaxSampleValue.
    ''' </summary>
    Private Sub RequestSilenceDetection(ByVal mode As Globals.SeekPosition)
        Globals.ChannelSeekModes(deckIndex) = mode
        ' set reporting levels for silence detection: threshold and size
        Dim length As Integer
        ' For example, a stored 5 becomes 5 / 100 of MaxSampleValue, and the length setting is
        ' scaled the same way.
        Dim threshold As Integer = Globals.SettingsStore.ReadSetting(UiText.SettingSilenceThreshold, -1, -1, -1) / 100 * Globals.MaxSampleValue

        length = Globals.SettingsStore.ReadSetting(UiText.SettingSilenceLength, -1, -1, -1) / 100 * Globals.MaxSampleValue

        AudioEngine.RequestSoundSilenceDetection(0, threshold, length)

    End Sub

End Class
