' Handles the deck controls of the main form and the player events that feed them. Volume and
' adjustment sliders and the per-deck mode boxes write into Globals arrays, with slot 0 for deck 1
' and slot 1 for deck 2, and then call UpdatePlayerVolumes so the players pick up the new values.
' Player events record BPM and silence trims, and when a sound ends they start the next deck and
' unload the finished one. Menu items and buttons mark or unmark playlist grid slots, and they
' resize the grid through the settings store, which is keyed by the selected tab index, before
' RebuildGrid runs. Further handlers cycle the output device and open auxiliary mini players.
Imports AudioDjStudio

Partial Public Class MainForm3
    Inherits System.Windows.Forms.Form

    Private Sub Deck1VolumeTrackBar_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Deck1VolumeTrackBar.DragEnter
    End Sub

    ''' <summary>
    ''' Scroll and ValueChanged both copy the slider into ChannelVolumes(0), so a drag, a keyboard
    ''' step or a value set from code all reach UpdatePlayerVolumes with the stored volume already
    ''' current.
    ''' </summary>
    Private Sub Deck1VolumeTrackBar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles Deck1VolumeTrackBar.Scroll
        Globals.ChannelVolumes(0) = Deck1VolumeTrackBar.Value
        UpdatePlayerVolumes()
    End Sub

    Private Sub Deck1VolumeTrackBar_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Deck1VolumeTrackBar.ValueChanged
        Globals.ChannelVolumes(0) = Deck1VolumeTrackBar.Value
        UpdatePlayerVolumes()
    End Sub

    ''' <summary>
    ''' Same as deck 1, but it writes slot 1 of ChannelVolumes.
    ''' </summary>
    Private Sub Deck2VolumeTrackBar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles Deck2VolumeTrackBar.Scroll
        Globals.ChannelVolumes(1) = Deck2VolumeTrackBar.Value
        UpdatePlayerVolumes()
    End Sub

    Private Sub Deck2VolumeTrackBar_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Deck2VolumeTrackBar.ValueChanged
        Globals.ChannelVolumes(1) = Deck2VolumeTrackBar.Value
        UpdatePlayerVolumes()
    End Sub

    ''' <summary>
    ''' Deck 1's three boxes act as a one-of-three choice: First selects Tempo, Second Rate and
    ''' Third Pitch. Each toggle clears the other two boxes before it reads its own, so at most one
    ''' mode is stored in ChannelAdjustments(0). Checking sets the mode and unchecking returns it to
    ''' None. Either way the amount restarts at 0 on both the slider and the array, so a new mode
    ''' never inherits the previous mode's offset.
    ''' </summary>
    Private Sub ToggleDeck1Tempo()
        ' While AutoAdvance is set, the stored mode and amount stay as they are; the slider
        ' handlers below skip their update for the same condition.
        If Globals.AutoAdvance Then Exit Sub
        ' Setting Checked from code does not raise MouseUp, so clearing the other boxes does not
        ' re-enter their toggles.
        ThirdCheckBox.Checked = False
        SecondCheckBox.Checked = False
        If FirstCheckBox.Checked Then
            Globals.ChannelAdjustments(0) = Globals.AdjustmentKind.Tempo
            QueueLogMessage(UiText.Deck1TempoOnMessage)
        Else
            Globals.ChannelAdjustments(0) = Globals.AdjustmentKind.None
            QueueLogMessage(UiText.Deck1TempoOffMessage)
        End If
        ' Assigning the slider raises its ValueChanged handler only when the value actually
        ' changes, so the array is also zeroed explicitly rather than relying on that handler.
        FirstTrackBar.Value = 0
        Globals.ChannelAdjustmentAmounts(0) = 0
        ' The volume update and display refresh run after both mode and amount are set, so they
        ' see the new pair together.
        UpdatePlayerVolumes()
        RefreshPlayerDisplay(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Same pattern as ToggleDeck1Tempo, with Third selecting Pitch.
    ''' </summary>
    Private Sub ToggleDeck1Pitch()
        If Globals.AutoAdvance Then Exit Sub
        FirstCheckBox.Checked = False
        SecondCheckBox.Checked = False
        If ThirdCheckBox.Checked Then
            Globals.ChannelAdjustments(0) = Globals.AdjustmentKind.Pitch
            QueueLogMessage(UiText.Deck1PitchOnMessage)
        Else
            Globals.ChannelAdjustments(0) = Globals.AdjustmentKind.None
            QueueLogMessage(UiText.Deck1PitchOffMessage)
        End If
        FirstTrackBar.Value = 0
        Globals.ChannelAdjustmentAmounts(0) = 0
        UpdatePlayerVolumes()
        RefreshPlayerDisplay(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Same pattern, with Second selecting Rate.
    ''' </summary>
    Private Sub ToggleDeck1Rate()
        If Globals.AutoAdvance Then Exit Sub
        FirstCheckBox.Checked = False

        ThirdCheckBox.Checked = False
        If SecondCheckBox.Checked Then
            Globals.ChannelAdjustments(0) = Globals.AdjustmentKind.Rate
            QueueLogMessage(UiText.Deck1RateOnMessage)
        Else
            Globals.ChannelAdjustments(0) = Globals.AdjustmentKind.None
            QueueLogMessage(UiText.Deck1RateOffMessage)
        End If
        FirstTrackBar.Value = 0
        Globals.ChannelAdjustmentAmounts(0) = 0
        UpdatePlayerVolumes()
        RefreshPlayerDisplay(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Unlike the toggles, it has no AutoAdvance check, so it clears deck 1's mode and amount in
    ''' any state. With AutoAdvance set, the slider's ValueChanged handler returns early, which is
    ''' why ChannelAdjustmentAmounts(0) is zeroed here directly.
    ''' </summary>
    Private Sub ResetDeck1Adjustment()
        FirstCheckBox.Checked = False
        ThirdCheckBox.Checked = False
        SecondCheckBox.Checked = False
        Globals.ChannelAdjustments(0) = Globals.AdjustmentKind.None
        FirstTrackBar.Value = 0
        Globals.ChannelAdjustmentAmounts(0) = 0
        UpdatePlayerVolumes()
        RefreshPlayerDisplay(Me, EventArgs.Empty)
        QueueLogMessage(UiText.Deck1ResetMessage)
    End Sub

    ''' <summary>
    ''' Only a left-button release reaches the toggle, which reads the box's Checked state as it
    ''' stands at release; right or middle releases change nothing here.
    ''' </summary>
    Private Sub FirstCheckBox_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FirstCheckBox.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ToggleDeck1Tempo()
        End If
    End Sub

    Private Sub ThirdCheckBox_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ThirdCheckBox.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ToggleDeck1Pitch()
        End If
    End Sub

    Private Sub SecondCheckBox_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SecondCheckBox.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ToggleDeck1Rate()
        End If
    End Sub

    ''' <summary>
    ''' Deck 2 uses the same one-of-three rule on slot 1 and SecondTrackBar: Sixth selects Tempo,
    ''' Fifth Pitch and Fourth Rate.
    ''' </summary>
    Private Sub ToggleDeck2Tempo()
        If Globals.AutoAdvance Then Exit Sub
        FifthCheckBox.Checked = False
        FourthCheckBox.Checked = False
        If SixthCheckBox.Checked Then
            Globals.ChannelAdjustments(1) = Globals.AdjustmentKind.Tempo
            QueueLogMessage(UiText.Deck2TempoOnMessage)
        Else
            Globals.ChannelAdjustments(1) = Globals.AdjustmentKind.None
            QueueLogMessage(UiText.Deck2TempoOffMessage)
        End If
        SecondTrackBar.Value = 0
        Globals.ChannelAdjustmentAmounts(1) = 0
        UpdatePlayerVolumes()
        RefreshPlayerDisplay(Me, EventArgs.Empty)
    End Sub

    Private Sub ToggleDeck2Pitch()
        If Globals.AutoAdvance Then Exit Sub
        SixthCheckBox.Checked = False
        FourthCheckBox.Checked = False
        If FifthCheckBox.Checked Then
            Globals.ChannelAdjustments(1) = Globals.AdjustmentKind.Pitch
            QueueLogMessage(UiText.Deck2PitchOnMessage)
        Else
            Globals.ChannelAdjustments(1) = Globals.AdjustmentKind.None
            QueueLogMessage(UiText.Deck2PitchOffMessage)
        End If
        SecondTrackBar.Value = 0
        Globals.ChannelAdjustmentAmounts(1) = 0
        UpdatePlayerVolumes()
        RefreshPlayerDisplay(Me, EventArgs.Empty)
    End Sub

    Private Sub ToggleDeck2Rate()
        If Globals.AutoAdvance Then Exit Sub
        SixthCheckBox.Checked = False
        FifthCheckBox.Checked = False
        If FourthCheckBox.Checked Then
            Globals.ChannelAdjustments(1) = Globals.AdjustmentKind.Rate
            QueueLogMessage(UiText.Deck2RateOnMessage)
        Else
            Globals.ChannelAdjustments(1) = Globals.AdjustmentKind.None
            QueueLogMessage(UiText.Deck2RateOffMessage)
        End If
        SecondTrackBar.Value = 0
        Globals.ChannelAdjustmentAmounts(1) = 0
        UpdatePlayerVolumes()
        RefreshPlayerDisplay(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Deck 2 counterpart of ResetDeck1Adjustment, with the same reason for zeroing the amount
    ''' directly.
    ''' </summary>
    Private Sub ResetDeck2Adjustment()
        SixthCheckBox.Checked = False
        FifthCheckBox.Checked = False
        FourthCheckBox.Checked = False
        Globals.ChannelAdjustments(1) = Globals.AdjustmentKind.None
        SecondTrackBar.Value = 0
        Globals.ChannelAdjustmentAmounts(1) = 0
        UpdatePlayerVolumes()
        RefreshPlayerDisplay(Me, EventArgs.Empty)
        QueueLogMessage(UiText.Deck2ResetMessage)
    End Sub

    ''' <summary>
    ''' Deck 2's boxes follow the same left-button rule as deck 1's.
    ''' </summary>
    Private Sub SixthCheckBox_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SixthCheckBox.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ToggleDeck2Tempo()
        End If
    End Sub

    Private Sub FifthCheckBox_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FifthCheckBox.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ToggleDeck2Pitch()
        End If
    End Sub

    Private Sub FourthCheckBox_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FourthCheckBox.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ToggleDeck2Rate()
        End If
    End Sub

    ''' <summary>
    ''' Both slider events store deck 1's amount in slot 0. While AutoAdvance is set, the slider
    ''' moves but the stored amount, and so the players, do not follow it.
    ''' </summary>
    Private Sub FirstTrackBar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles FirstTrackBar.Scroll
        If Globals.AutoAdvance Then Exit Sub
        Globals.ChannelAdjustmentAmounts(0) = FirstTrackBar.Value
        UpdatePlayerVolumes()
    End Sub
    Private Sub FirstTrackBar_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FirstTrackBar.ValueChanged
        If Globals.AutoAdvance Then Exit Sub
        Globals.ChannelAdjustmentAmounts(0) = FirstTrackBar.Value
        UpdatePlayerVolumes()
    End Sub
    ''' <summary>
    ''' Deck 2 counterpart, storing into slot 1.
    ''' </summary>
    Private Sub SecondTrackBar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles SecondTrackBar.Scroll
        If Globals.AutoAdvance Then Exit Sub
        Globals.ChannelAdjustmentAmounts(1) = SecondTrackBar.Value
        UpdatePlayerVolumes()
    End Sub
    Private Sub SecondTrackBar_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SecondTrackBar.ValueChanged
        If Globals.AutoAdvance Then Exit Sub
        Globals.ChannelAdjustmentAmounts(1) = SecondTrackBar.Value
        UpdatePlayerVolumes()
    End Sub

    ''' <summary>
    ''' The event's player index selects the ChannelBpms slot, and both panels are redrawn whichever
    ''' player reported.
    ''' </summary>
    Private Sub ActivePlayer_BPMAvailable(ByVal sender As Object, ByVal e As BPMAvailableEventArgs) Handles ActivePlayer.BPMAvailable
        Globals.ChannelBpms(e.nPlayerIndex) = e.fBPM
        RefreshPanelValue(0)
        RefreshPanelValue(1)
    End Sub

    Private Sub ActivePlayer_SilencePositionAvailable(ByVal sender As Object, ByVal e As SilencePositionEventArgs) Handles ActivePlayer.SilencePositionAvailable
        Dim seekMode As Globals.SeekPosition
        Dim trimEnd As Boolean
        Dim trimStart As Boolean
        Dim seekToStart As Boolean

        ' The per-channel seek mode is decoded into three flags. BothPlusSeekToStart sets all
        ' three, Both sets the two trims, EndPlusSeekToStart sets the end trim and the seek, and
        ' StartPlusSeekToStart sets the start trim and the seek. Any value not named in these
        ' tests sets none, so the handler then only redraws the slot panel.
        seekMode = Globals.ChannelSeekModes(e.nPlayerIndex)
        If (seekMode = Globals.SeekPosition.BothPlusSeekToStart) Or (seekMode = Globals.SeekPosition.EndPlusSeekToStart) Or (seekMode = Globals.SeekPosition.StartPlusSeekToStart) Then
            seekToStart = True
        Else
            seekToStart = False
        End If
        If (seekMode = Globals.SeekPosition.StartPlusSeekToStart) Or (seekMode = Globals.SeekPosition.Start) Or (seekMode = Globals.SeekPosition.BothPlusSeekToStart) Or (seekMode = Globals.SeekPosition.Both) Then
            trimStart = True
        Else
            trimStart = False
        End If
        If (seekMode = Globals.SeekPosition.[End]) Or (seekMode = Globals.SeekPosition.EndPlusSeekToStart) Or (seekMode = Globals.SeekPosition.BothPlusSeekToStart) Or (seekMode = Globals.SeekPosition.Both) Then
            trimEnd = True
        Else
            trimEnd = False
        End If
        ' A start silence of 30000 or more, or a negative one, is treated as unusable: the marker
        ' becomes 0 and the deck number (index plus one) is logged. For example, 1200 is kept as
        ' the marker and 45000 becomes 0. Either way, the chosen marker is passed to play
        ' statistics under the channel's name.
        If trimStart = True Then
            If e.nInitialSilencePos >= 30000 Or e.nInitialSilencePos < 0 Then
                Globals.ChannelStartMarkers(e.nPlayerIndex) = 0
                QueueLogMessage(UiText.StartSilencePrefix & (e.nPlayerIndex + 1) & UiText.StartSilenceSuffix)
            Else
                Globals.ChannelStartMarkers(e.nPlayerIndex) = e.nInitialSilencePos
            End If
            Globals.PlayStats.SetStartPosition(Globals.ChannelNames(e.nPlayerIndex), Globals.ChannelStartMarkers(e.nPlayerIndex))
        End If

        ' The seek uses whatever marker is stored. With EndPlusSeekToStart, which skips the start
        ' trim, it jumps to a marker left from earlier, and a marker of 0 means no seek.
        If seekToStart = True And Globals.ChannelStartMarkers(e.nPlayerIndex) > 0 Then
            SeekPlayer(e.nPlayerIndex, Globals.ChannelStartMarkers(e.nPlayerIndex))
        End If
        If trimEnd Then
            Dim finalOffset As Integer
            ' The offset is the ChannelLengths value minus the final silence position. For
            ' example, 200000 - 195500 = 4500 is kept, while 200000 - 160000 = 40000 is reset to 0
            ' and logged. A final silence past the ChannelLengths value gives a negative offset,
            ' which is also reset.
            finalOffset = Globals.ChannelLengths(e.nPlayerIndex) - e.nFinalSilencePos
            If finalOffset >= 30000 Or finalOffset < 0 Then
                Globals.ChannelFadeDistances(e.nPlayerIndex) = 0
                QueueLogMessage(UiText.EndSilencePrefix & (e.nPlayerIndex + 1) & UiText.EndSilenceSuffix)
            Else
                Globals.ChannelFadeDistances(e.nPlayerIndex) = finalOffset
            End If
            ' The accepted offset, or 0, is passed to play statistics under the channel's name, as
            ' the start marker was.
            Globals.PlayStats.SetFadePosition(Globals.ChannelNames(e.nPlayerIndex), Globals.ChannelFadeDistances(e.nPlayerIndex))
        End If
        ' The slot panel is redrawn even when no flag was set.
        UpdateSlotPanel(e.nPlayerIndex)
    End Sub

    Private Sub ActivePlayer_SoundDone(ByVal sender As Object, ByVal e As PlayerEventArgs) Handles ActivePlayer.SoundDone
        ' LoadAttempts is used here as the index of the deck to start next, and a negative value
        ' skips the auto-start. The deck is started only when auto-next is ticked, no fade mode is
        ' active, that deck is loaded and not already playing, and LastFadeDuration is above 10.
        ' Setting LastFadeDuration to 0 then makes a further SoundDone fail the above-10 test
        ' until that value is raised again.
        If Globals.LoadAttempts >= 0 And Globals.LastFadeDuration > 10 Then
            If AutoNextCheckBox.Checked And Globals.CurrentFadeMode = Globals.FadeMode.NoFade And IsPlayerLoaded(Globals.LoadAttempts) And ActivePlayer.GetPlayerStatus(Globals.LoadAttempts) <> enumPlayerStatus.SOUND_PLAYING Then
                PlayPlayer(Globals.LoadAttempts)
                Globals.LastFadeDuration = 0
            End If
        End If
        ' The finished deck's stored name and position are written to recent history and play
        ' statistics before UnloadPlayer is called on that deck.
        Globals.RecentHistory.AddToHistory(Globals.ChannelNames(e.nPlayerIndex), Globals.ChannelPositions(e.nPlayerIndex))
        Globals.PlayStats.RecordPlay(Globals.ChannelNames(e.nPlayerIndex), False, Globals.ChannelPositions(e.nPlayerIndex))
        UnloadPlayer(e.nPlayerIndex, True, False)
    End Sub

    ''' <summary>
    ''' Moves output to the next device whose enabled setting is True, wrapping past the last one.
    ''' It gives up when no device exists, when CountActiveOutputDevices reports fewer than two, or
    ''' after more than 200 steps without finding an enabled device.
    ''' </summary>
    Private Sub SelectNextOutputDevice()
        Dim deviceCount As Integer
        Dim candidateDevice As Integer
        Dim currentDevice As Integer
        Dim activeDevices As Integer

        currentDevice = Globals.SettingsStore.ReadSetting(UiText.OutputDeviceKey, 2, -1, -1)
        activeDevices = CountActiveOutputDevices()

        deviceCount = ActivePlayer.GetOutputDevicesCount()
        If deviceCount < 1 Then
            QueueLogMessage(UiText.NoOutputDevicesMessage)
            Exit Sub
        Else
            If activeDevices < 2 Then
                QueueLogMessage(UiText.TooFewOutputDevicesMessage)
                Exit Sub
            End If
        End If

        candidateDevice = currentDevice
        Dim attempts As Integer = 0
        ' Example with 4 devices and current device 2: candidates go 3, then 0 after the wrap, and
        ' the first whose enabled setting is True ends the loop. If only the current device is
        ' enabled, the loop returns to it after 4 steps and nothing is written.
        Do
            candidateDevice += 1
            attempts += 1
            If candidateDevice > (deviceCount - 1) Then candidateDevice = 0
            If Globals.SettingsStore.ReadSetting(UiText.OutputDeviceEnabledKey, candidateDevice, -1, -1) = True Then Exit Do
            If attempts > 200 Then
                QueueLogMessage(UiText.NoEnabledDeviceMessage)
                Exit Sub
            End If
        Loop

        ' Only a real change is written, applied to the players and logged with the device
        ' description.
        If currentDevice <> candidateDevice Then
            Globals.SettingsStore.WriteSetting(UiText.SelectedOutputDeviceKey, candidateDevice, 2, -1, -1)
            SetPlayersOutputDevice()
            QueueLogMessage(UiText.OutputDeviceChangedMessage & ActivePlayer.GetOutputDeviceDesc(candidateDevice) & "'")
        End If

        UpdateCounterLabel()
    End Sub


    ''' <summary>
    ''' GridRowCount is used as the selected slot index, and a negative value means nothing happens.
    ''' A slot with a code above 0 is cleared and any other is queued, so the item flips the slot.
    ''' This single-slot call passes True, while the bulk handlers pass False and refresh once at
    ''' the end.
    ''' </summary>
    Private Sub ToggleSlotMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToggleSlotMenuItem.Click
        If Globals.GridRowCount >= 0 Then
            If Globals.GridCodes(Globals.SecondaryTabs.SelectedIndex, Globals.GridRowCount) > 0 Then
                ClearQueued(Globals.SecondaryTabs.SelectedIndex, Globals.GridRowCount, True)
            Else
                ToggleQueued(Globals.SecondaryTabs.SelectedIndex, Globals.GridRowCount, True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Visits every cell of the full grid through CellIndex, rows 0 to LabelTop and columns 0 to
    ''' LabelSpacing. It marks only slots on the selected tab that have a non-empty file setting and
    ''' a code of 0. The count covers newly marked slots only: with three filled slots, one already
    ''' marked, the log reads 2. Buttons and statistics are refreshed once after the loop.
    ''' </summary>
    Private Sub MarkAllMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MarkAllMenuItem.Click
        Dim i, j, changedCount As Integer
        Dim slot As Integer

        For j = 0 To Globals.LabelTop
            For i = 0 To Globals.LabelSpacing
                slot = CellIndex(j, i)
                If Len(Globals.SettingsStore.ReadSetting(UiText.SlotFileKey1, slot, Globals.SecondaryTabs.SelectedIndex, -1)) > 0 Then
                    If Globals.GridCodes(Globals.SecondaryTabs.SelectedIndex, slot) = 0 Then
                        ToggleQueued(Globals.SecondaryTabs.SelectedIndex, slot, False)
                        changedCount += 1
                    End If
                End If
            Next i
        Next j

        RefreshPlaylistButtons()
        RefreshPlaylistStats()
        QueueLogMessage(changedCount & " " & Globals.Utility.Pluralise(UiText.MarkedTrackWord, changedCount) & UiText.MarkedSuffix)
    End Sub

    ''' <summary>
    ''' Mirror of MarkAll: filled slots with a code above 0 are cleared, and only those are counted.
    ''' </summary>
    Private Sub UnmarkAllMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UnmarkAllMenuItem.Click
        Dim i, j, changedCount As Integer
        Dim slot As Integer

        For j = 0 To Globals.LabelTop
            For i = 0 To Globals.LabelSpacing
                slot = CellIndex(j, i)
                If Len(Globals.SettingsStore.ReadSetting(UiText.SlotFileKey2, slot, Globals.SecondaryTabs.SelectedIndex, -1)) > 0 Then
                    If Globals.GridCodes(Globals.SecondaryTabs.SelectedIndex, slot) > 0 Then
                        ClearQueued(Globals.SecondaryTabs.SelectedIndex, slot, False)
                        changedCount += 1
                    End If
                End If
            Next i
        Next j

        RefreshPlaylistButtons()
        RefreshPlaylistStats()
        QueueLogMessage(changedCount & " " & Globals.Utility.Pluralise(UiText.UnmarkedTrackWord, changedCount) & UiText.UnmarkedSuffix)
    End Sub

    ''' <summary>
    ''' Every filled slot is flipped and counted, so the logged number is the filled-slot count, not
    ''' the number that ended up marked.
    ''' </summary>
    Private Sub InvertAllMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InvertAllMenuItem.Click
        Dim i, j, changedCount As Integer
        Dim slot As Integer

        For j = 0 To Globals.LabelTop
            For i = 0 To Globals.LabelSpacing
                slot = CellIndex(j, i)
                If Len(Globals.SettingsStore.ReadSetting(UiText.SlotFileKey3, slot, Globals.SecondaryTabs.SelectedIndex, -1)) > 0 Then
                    If Globals.GridCodes(Globals.SecondaryTabs.SelectedIndex, slot) > 0 Then
                        ClearQueued(Globals.SecondaryTabs.SelectedIndex, slot, False)
                    Else
                        ToggleQueued(Globals.SecondaryTabs.SelectedIndex, slot, False)
                    End If
                    changedCount += 1
                End If
            Next i
        Next j

        RefreshPlaylistButtons()
        RefreshPlaylistStats()
        QueueLogMessage(UiText.InvertedPrefix & changedCount & " " & Globals.Utility.Pluralise(UiText.InvertedTrackWord, changedCount))
    End Sub

    ''' <summary>
    ''' The buttons reuse the menu handlers, so both paths behave the same.
    ''' </summary>
    Private Sub MarkAllButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MarkAllButton.Click
        MarkAllMenuItem_Click(sender, e)
    End Sub

    Private Sub UnmarkAllButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UnmarkAllButton.Click
        UnmarkAllMenuItem_Click(sender, e)
    End Sub

    Private Sub InvertAllButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InvertAllButton.Click
        InvertAllMenuItem_Click(sender, e)
    End Sub

    ''' <summary>
    ''' The row count comes from the tab's column-mark setting, and the column from ColumnOf applied
    ''' to the selected slot index. Cells from row 0 to rowCount - 1 in that column are marked when
    ''' their code is 0. A rowCount of 0 or less skips the loop and logs 0.
    ''' </summary>
    Private Sub MarkColumnMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MarkColumnMenuItem.Click
        Dim rowCount As Integer
        Dim columnCount As Integer
        Dim column As Integer

        rowCount = Globals.SettingsStore.ReadSetting(UiText.ColumnMarkRowsKey, Globals.SecondaryTabs.SelectedIndex, -1, -1)
        columnCount = Globals.SettingsStore.ReadSetting(UiText.ColumnMarkColumnsKey, Globals.SecondaryTabs.SelectedIndex, -1, -1)
        column = ColumnOf(Globals.GridRowCount)

        Dim changedCount As Integer = 0
        Dim index As Integer
        For index = 0 To (rowCount - 1)
            If Globals.GridCodes(Globals.SecondaryTabs.SelectedIndex, CellIndex(index, column)) = 0 Then
                ToggleQueued(Globals.SecondaryTabs.SelectedIndex, CellIndex(index, column), False)
                changedCount += 1
            End If
        Next index

        RefreshPlaylistButtons()
        RefreshPlaylistStats()
        QueueLogMessage(changedCount & " " & Globals.Utility.Pluralise(UiText.ColumnMarkedTrackWord, changedCount) & UiText.ColumnMarkedSuffix)
    End Sub

    ''' <summary>
    ''' Same as MarkColumnMenuItem_Click with rows and columns swapped: RowOf picks the row, and
    ''' columns 0 to columnCount - 1 are visited.
    ''' </summary>
    Private Sub MarkRowMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MarkRowMenuItem.Click
        Dim rowCount As Integer
        Dim columnCount As Integer
        Dim row As Integer


        rowCount = Globals.SettingsStore.ReadSetting(UiText.RowMarkRowsKey, Globals.SecondaryTabs.SelectedIndex, -1, -1)
        columnCount = Globals.SettingsStore.ReadSetting(UiText.RowMarkColumnsKey, Globals.SecondaryTabs.SelectedIndex, -1, -1)
        row = RowOf(Globals.GridRowCount)

        Dim changedCount As Integer = 0
        Dim index As Integer
        For index = 0 To (columnCount - 1)
            If Globals.GridCodes(Globals.SecondaryTabs.SelectedIndex, CellIndex(row, index)) = 0 Then
                ToggleQueued(Globals.SecondaryTabs.SelectedIndex, CellIndex(row, index), False)
                changedCount += 1
            End If
        Next index

        RefreshPlaylistButtons()
        RefreshPlaylistStats()
        QueueLogMessage(changedCount & " " & Globals.Utility.Pluralise(UiText.RowMarkedTrackWord, changedCount) & UiText.RowMarkedSuffix)

    End Sub

    ''' <summary>
    ''' During a drag, the cursor's screen position is converted to tab-control coordinates and
    ''' hit-tested against each tab header. The first header containing it becomes the selected tab,
    ''' so pages can be switched mid-drag. The drag effect is set whether or not a tab was hit.
    ''' </summary>
    Private Sub SecondaryTabs_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        Dim tabIndex As Integer
        With Globals.SecondaryTabs
            For tabIndex = 0 To (.TabPages.Count - 1)
                If .GetTabRect(tabIndex).Contains(.PointToClient(New Drawing.Point(e.X, e.Y))) Then
                    .SelectedTab = .TabPages.Item(tabIndex)
                    Exit For
                End If
            Next tabIndex
        End With
        SetDragEffect(e)
    End Sub

    Private Sub Slot_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        SetDragEffect(e)
    End Sub

    Private Sub Slot_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        DropFiles(sender, e, 0)
    End Sub

    ''' <summary>
    ''' The prompt shows the current row count as its default and LabelTop + 1 as the maximum. Val
    ''' reads the leading number of the answer, so a cancelled or non-numeric answer gives 0 and is
    ''' rejected. With LabelTop 7 the accepted range is 1 to 8, and an answer of 12 is logged as
    ''' invalid with nothing written.
    ''' </summary>
    Private Sub SetRowCountMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SetRowCountMenuItem.Click
        Dim rowCount As Integer
        Dim answer As String
        Dim newRowCount As Integer

        rowCount = Globals.SettingsStore.ReadSetting(UiText.RowsKey1, Globals.SecondaryTabs.SelectedIndex, -1, -1)
        answer = InputBox(UiText.RowsPromptPrefix & Globals.LabelTop + 1 & UiText.RowsPromptSuffix, UiText.RowsPromptTitle, rowCount)
        newRowCount = Val(answer)
        If newRowCount < 1 Or newRowCount > (Globals.LabelTop + 1) Then
            QueueLogMessage(newRowCount & UiText.InvalidRowsSuffix)
            Exit Sub
        End If
        Globals.SettingsStore.WriteSetting(UiText.RowsKey2, newRowCount, Globals.SecondaryTabs.SelectedIndex, -1, -1)
        RebuildGrid()
    End Sub

    ''' <summary>
    ''' Row count stays between 1 and LabelTop + 1: Add refuses at the maximum and Remove at 1. Each
    ''' writes the new value for the selected tab before RebuildGrid lays the grid out again.
    ''' </summary>
    Private Sub AddRowMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddRowMenuItem.Click
        Dim rowCount As Integer

        rowCount = Globals.SettingsStore.ReadSetting(UiText.RowsKey3, Globals.SecondaryTabs.SelectedIndex, -1, -1)
        If rowCount >= (Globals.LabelTop + 1) Then
            QueueLogMessage(UiText.MaxRowsMessage)
            Exit Sub
        End If
        rowCount += 1
        Globals.SettingsStore.WriteSetting(UiText.RowsKey4, rowCount, Globals.SecondaryTabs.SelectedIndex, -1, -1)
        RebuildGrid()
    End Sub

    Private Sub RemoveRowMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RemoveRowMenuItem.Click
        Dim rowCount As Integer

        rowCount = Globals.SettingsStore.ReadSetting(UiText.RowsKey5, Globals.SecondaryTabs.SelectedIndex, -1, -1)
        If rowCount <= 1 Then
            QueueLogMessage(UiText.MinRowsMessage)
            Exit Sub
        End If
        rowCount -= 1
        Globals.SettingsStore.WriteSetting(UiText.RowsKey6, rowCount, Globals.SecondaryTabs.SelectedIndex, -1, -1)
        RebuildGrid()
    End Sub

    ''' <summary>
    ''' Same as SetRowCountMenuItem_Click, with LabelSpacing + 1 as the maximum; here the same key
    ''' is read and written.
    ''' </summary>
    Private Sub SetColumnCountMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SetColumnCountMenuItem.Click
        Dim newColumnCount As Integer
        Dim columnCount As Integer
        Dim answer As String

        columnCount = Globals.SettingsStore.ReadSetting(UiText.ColumnsKey1, Globals.SecondaryTabs.SelectedIndex, -1, -1)
        answer = InputBox(UiText.ColumnsPromptPrefix & Globals.LabelSpacing + 1 & UiText.ColumnsPromptSuffix, UiText.ColumnsPromptTitle, columnCount)
        newColumnCount = Val(answer)
        If newColumnCount < 1 Or newColumnCount > (Globals.LabelSpacing + 1) Then
            QueueLogMessage(newColumnCount & UiText.InvalidColumnsSuffix)
            Exit Sub
        End If
        Globals.SettingsStore.WriteSetting(UiText.ColumnsKey1, newColumnCount, Globals.SecondaryTabs.SelectedIndex, -1, -1)
        RebuildGrid()
    End Sub

    ''' <summary>
    ''' Add and Remove keep the column count between 1 and LabelSpacing + 1, matching the row
    ''' handlers.
    ''' </summary>
    Private Sub AddColumnMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddColumnMenuItem.Click
        Dim columnCount As Integer

        columnCount = Globals.SettingsStore.ReadSetting(UiText.ColumnsKey2, Globals.SecondaryTabs.SelectedIndex, -1, -1)
        If columnCount >= (Globals.LabelSpacing + 1) Then
            QueueLogMessage(UiText.MaxColumnsMessage)
            Exit Sub
        End If
        columnCount += 1
        Globals.SettingsStore.WriteSetting(UiText.ColumnsKey3, columnCount, Globals.SecondaryTabs.SelectedIndex, -1, -1)
        RebuildGrid()
    End Sub

    Private Sub RemoveColumnMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RemoveColumnMenuItem.Click
        Dim columnCount As Integer

        columnCount = Globals.SettingsStore.ReadSetting(UiText.ColumnsKey4, Globals.SecondaryTabs.SelectedIndex, -1, -1)
        If columnCount <= 1 Then
            QueueLogMessage(UiText.MinColumnsMessage)
            Exit Sub
        End If
        columnCount -= 1
        Globals.SettingsStore.WriteSetting(UiText.ColumnsKey5, columnCount, Globals.SecondaryTabs.SelectedIndex, -1, -1)
        RebuildGrid()
    End Sub

    ''' <summary>
    ''' Lays the grid out again after a row or column count changed, then redraws it.
    ''' </summary>
    Private Sub RebuildGrid()
        LayoutPlaylistButtons()
        RefreshPlaylistButtons()
        RefreshPlaylistStats()
    End Sub

    ''' <summary>
    ''' Master slider changes only trigger the volume update; nothing is stored here.
    ''' </summary>
    Private Sub MasterTrackBar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles MasterTrackBar.Scroll
        UpdatePlayerVolumes()
    End Sub
    Private Sub MasterTrackBar_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MasterTrackBar.ValueChanged
        UpdatePlayerVolumes()
    End Sub

    ''' <summary>
    ''' InputBox returns an empty string when cancelled, so cancelling or clearing the box leaves
    ''' the page name unchanged. SetNumberedLabels runs after the write, and the log shows the page
    ''' number counted from 1.
    ''' </summary>
    Private Sub RenamePageMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RenamePageMenuItem.Click
        Dim pageName As String

        pageName = InputBox(UiText.PageNamePrompt, UiText.PageNameTitle, Globals.SettingsStore.ReadSetting(UiText.PageNameKey1, Globals.SecondaryTabs.SelectedIndex, -1, -1))

        If Len(pageName) = 0 Then Exit Sub

        Globals.SettingsStore.WriteSetting(UiText.PageNameKey2, pageName, Globals.SecondaryTabs.SelectedIndex, -1, -1)
        SetNumberedLabels()
        QueueLogMessage(UiText.PageRenamedPrefix & (Globals.SecondaryTabs.SelectedIndex + 1) & UiText.PageRenamedMiddle & pageName & "'")
    End Sub

    Private Sub AuxiliaryButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AuxiliaryButton.Click
        ShowAuxiliaryWindow()
    End Sub

    ''' <summary>
    ''' The menu item opens the auxiliary device menu at the top-left corner of its anchor button.
    ''' </summary>
    Private Sub AuxiliaryMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AuxiliaryMenuItem.Click
        ShowAuxiliaryMenu(0, 0)
    End Sub

    ''' <summary>
    ''' Opens a free mini player with no file, as an extra deck window.
    ''' </summary>
    Private Sub ShowAuxiliaryWindow()
        ' FindFreeMiniPlayer gives a negative index when no player is free. The file setting is
        ' emptied before ShowMiniPlayer is called. The log is written only when ShowMiniPlayer
        ' returns True, and it shows the index as stored, counted from 0.
        Dim playerIndex As Integer = Globals.MiniPlayerManager.FindFreeMiniPlayer()
        If playerIndex < 0 Then
            QueueLogMessage(UiText.NoFreeMiniPlayer)
            Exit Sub
        End If
        Globals.SettingsStore.WriteSetting(UiText.MiniPlayerFileKey, "", playerIndex, -1, -1)
        If Globals.MiniPlayerManager.ShowMiniPlayer(playerIndex) Then
            QueueLogMessage(UiText.MiniPlayerOpenedStart & CStr(playerIndex) & UiText.MiniPlayerOpenedEnd)
        End If
    End Sub

    ''' <summary>
    ''' Shows the output device menu for the auxiliary (cart) players at (x, y) on the button that
    ''' shows their device; ReadyCount 2 makes the chosen item apply to them.
    ''' </summary>
    Private Sub ShowAuxiliaryMenu(ByVal x As Integer, ByVal y As Integer)
        Globals.ReadyCount = 2
        Globals.PlaylistContextMenu.Show(CancelButton7, New Point(x, y))
    End Sub
End Class
