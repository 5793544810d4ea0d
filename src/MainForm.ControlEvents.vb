' Handles the mouse, menu, slider and drag-and-drop events for one deck of the form. It turns them
' into per-deck entries in the shared Globals arrays, indexed by deckIndex, and then calls
' ApplyVolumeAndTempo to act on them. The volume and pitch menu items only move a slider, and the
' slider's ValueChanged handler copies the value into the arrays. Three checkboxes act as
' exclusive adjustment modes, kept in step with ChannelAdjustments. Every drop zone funnels into
' HandleDrop, which loads the first dropped path, and ProcessMiniPlayerMessages consumes one
' queued mini-player command per call.
Imports AudioDjStudio

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub PlayButtonClick(ByVal sender As Object, ByVal e As EventArgs) Handles EighthButton2.Click
        ' GetPlayerStatus is asked about player 0, not about this deck's number. A playing status
        ' blocks the request with a message instead of queuing it.
        If (AudioEngine.GetPlayerStatus(0) = enumPlayerStatus.PLAYER_STATUS_PLAYING) Then
            ShowMessage(UiText.CannotLoadWhilePlayingMessage)
        Else
            ' The command carries this deck's number as text in its first argument field and
            ' leaves the other five empty. It is tagged with Globals.WindowKind.Main.
            Globals.CommandQueue.SendCommand(Globals.AppCommand.App_SendNextTrackToMiniPlayer, Globals.WindowKind.Main, CStr(deckNumber), "", "", "", "")
        End If
    End Sub

    Private Sub StopButtonClick(ByVal sender As Object, ByVal e As EventArgs) Handles ThirdButton2.Click
        ' A click here starts PlayCurrentEntry. The same button is also a drop target, handled by
        ' DropOnZone03.
        PlayCurrentEntry()
    End Sub

    Private Sub ForwardDeckEvent(ByVal sender As Object, ByVal e As EventArgs) Handles ExportMenuItem.Click
        ' Forwards the menu click's sender and arguments unchanged, so BrowseAndLoadFile sees the
        ' menu item as its sender.
        BrowseAndLoadFile(sender, e)
    End Sub

    Private Sub VolumeScrolled(ByVal sender As Object, ByVal e As EventArgs) Handles SecondTrackBar2.Scroll
        ' Dragging the thumb can raise both Scroll and ValueChanged, so this store and
        ' ApplyVolumeAndTempo can run twice for one move. The second run writes the same value.
        Globals.ChannelVolumes(deckIndex) = SecondTrackBar2.Value
        ApplyVolumeAndTempo()
    End Sub

    Private Sub VolumeValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SecondTrackBar2.ValueChanged
        ' Unlike Scroll, ValueChanged also fires when code sets Value, and this is how the volume
        ' menu items reach ChannelVolumes. Setting Value to the number it already holds raises no
        ' event, so a minimum or maximum click at that end leaves the array untouched.
        Globals.ChannelVolumes(deckIndex) = SecondTrackBar2.Value
        ApplyVolumeAndTempo()
    End Sub

    Private Sub TogglePlayPauseClick(ByVal sender As Object, ByVal e As EventArgs) Handles PlayPauseButton.Click
        TogglePlayPause()
    End Sub

    Private Sub ProgressBarMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PlaybackProgressBar.MouseDown
        Dim position As Integer

        ' With no current entry, the click neither seeks nor records a position.
        If Not HasCurrentEntry() Then
            Exit Sub
        End If

        ' Right and middle clicks on the bar are ignored.
        If (e.Button = System.Windows.Forms.MouseButtons.Left) Then
            ' The click's share of the bar width scales this deck's ChannelLengths value, so the
            ' right edge maps to that value. The `/` divides in floating point and the result is
            ' rounded when stored in the Integer. For example, x = 150 on a 300-pixel bar with a
            ' value of 200000 gives 100000.
            position = e.X / PlaybackProgressBar.Width * Globals.ChannelLengths(deckIndex)
            SeekTo(position)

            If (Globals.ChannelsEnabled(deckIndex)) Then
                ' The clicked position is kept only for an enabled channel. The set-start, set-end
                ' and range-start menu items use it while it is zero or more and the channel is
                ' enabled, and otherwise fall back to ChannelPositions.
                Globals.ChannelWaitPositions(deckIndex) = position
            End If
        End If
    End Sub

    Private Sub RewindProgressClick(ByVal sender As Object, ByVal e As EventArgs) Handles SecondaryDropButton.Click
        ' Rewinding to 0 is skipped when HasCurrentEntry is false, as with the progress-bar click.
        If Not HasCurrentEntry() Then
            Exit Sub
        End If

        SeekTo(0)
    End Sub

    Private Sub CueButtonClick(ByVal sender As Object, ByVal e As EventArgs) Handles PrimaryDropButton.Click
        SeekToStartMarker()
    End Sub

    Private Sub MarkerButtonClick(ByVal sender As Object, ByVal e As EventArgs) Handles SixthButton.Click
        SeekToEndMarker()
    End Sub

    Private Sub ResetTrackClick(ByVal sender As Object, ByVal e As EventArgs) Handles TenthButton2.Click
        SeekToRangeEnd()
    End Sub

    Private Sub PitchScrolled(ByVal sender As Object, ByVal e As EventArgs) Handles FirstTrackBar2.Scroll
        ' While AutoAdvance is set, dragging the pitch slider moves only the control. The amount
        ' keeps its last value until the flag clears and the slider moves again.
        If (Globals.AutoAdvance) Then
            Exit Sub
        End If

        Globals.ChannelAdjustmentAmounts(deckIndex) = FirstTrackBar2.Value
        ApplyVolumeAndTempo()
    End Sub

    ''' <summary>
    ''' While AutoAdvance is set, slider changes, including those made by the pitch menu items, do
    ''' not reach ChannelAdjustmentAmounts.
    ''' </summary>
    Private Sub PitchValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles FirstTrackBar2.ValueChanged
        If (Globals.AutoAdvance) Then
            Exit Sub
        End If

        ' The mode methods set the slider to 0 and also zero this array directly. A Value already
        ' at 0 raises no ValueChanged, so without the direct write an old amount would stay here.
        Globals.ChannelAdjustmentAmounts(deckIndex) = FirstTrackBar2.Value
        ApplyVolumeAndTempo()
    End Sub

    Private Sub NudgeBackMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ThirdCheckBox2.MouseUp
        ' Only a left-button release reaches TempoCheckChanged. ThirdCheckBox2 is the box the
        ' tempo mode method tests.
        If (e.Button = System.Windows.Forms.MouseButtons.Left) Then
            TempoCheckChanged()
        End If
    End Sub

    Private Sub NudgeForwardMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SecondCheckBox2.MouseUp
        ' SecondCheckBox2 is the box ApplyPitchMode tests. Only a left-button release passes to
        ' PitchCheckChanged.
        If (e.Button = System.Windows.Forms.MouseButtons.Left) Then
            PitchCheckChanged()
        End If
    End Sub

    Private Sub CueDeckMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FirstCheckBox2.MouseUp
        ' FirstCheckBox2 is the box ApplyRateMode tests, and releases with other buttons are
        ' ignored.
        If (e.Button = System.Windows.Forms.MouseButtons.Left) Then
            RateCheckChanged()
        End If
    End Sub

    Private Sub DeckLabelMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FourthButton.MouseUp
        ' A right-button release moves the position by Globals.MinOffset on an enabled channel, or
        ' shows a refusal with the one-based deck number (deckNumber + 1). The Exit Sub keeps a
        ' right release from also reaching ToggleEnabled.
        If (e.Button = System.Windows.Forms.MouseButtons.Right) Then
            If (Globals.ChannelsEnabled(deckIndex)) Then
                AdjustPosition(Globals.MinOffset)
            Else
                ShowMessage(UiText.ChannelDisabledBackMessage & CStr(deckNumber + 1))
            End If
            Exit Sub
        End If

        If (e.Button = System.Windows.Forms.MouseButtons.Left) Then
            ToggleEnabled()
        End If
    End Sub

    Private Sub OtherDeckLabelMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FifthButton.MouseUp
        ' Same split as DeckLabelMouseDown, except that the right-button step is
        ' Globals.VolumeStep and the refusal uses the forward message.
        If (e.Button = System.Windows.Forms.MouseButtons.Right) Then
            If (Globals.ChannelsEnabled(deckIndex)) Then
                AdjustPosition(Globals.VolumeStep)
            Else
                ShowMessage(UiText.ChannelDisabledForwardMessage & CStr(deckNumber + 1))
            End If
            Exit Sub
        End If

        If (e.Button = System.Windows.Forms.MouseButtons.Left) Then
            ToggleEnabled()
        End If
    End Sub

    Private Sub SetActiveDeckMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DropLabel.MouseDown, NinthButton2.MouseDown
        ' Any mouse press on the drop label or on the output button makes this deck the selected
        ' channel first.
        Globals.SelectedChannel = deckNumber
        ' The shared device menu is rebuilt with this deck's handler before the output button opens it.
        If sender Is NinthButton2 Then RefreshOutputDevices()
    End Sub

    Private Sub VolumeMinClick(ByVal sender As Object, ByVal e As EventArgs) Handles ContextPlayMenuItem.Click
        SecondTrackBar2.Value = SecondTrackBar2.Minimum
    End Sub

    Private Sub VolumeMaxClick(ByVal sender As Object, ByVal e As EventArgs) Handles ContextQueueMenuItem.Click
        SecondTrackBar2.Value = SecondTrackBar2.Maximum
    End Sub

    Private Sub VolumeUpClick(ByVal sender As Object, ByVal e As EventArgs) Handles ContextRemoveMenuItem.Click
        Dim newValue As Integer

        ' Steps by 10 and clamps, because TrackBar.Value throws ArgumentOutOfRangeException
        ' outside Minimum..Maximum. For example, 95 with a maximum of 100 becomes 105 and is
        ' stored as 100. The new Value then reaches ChannelVolumes through VolumeValueChanged.
        newValue = SecondTrackBar2.Value
        newValue = newValue + 10
        If (newValue > SecondTrackBar2.Maximum) Then
            newValue = SecondTrackBar2.Maximum
        End If
        SecondTrackBar2.Value = newValue
    End Sub

    Private Sub VolumeDownClick(ByVal sender As Object, ByVal e As EventArgs) Handles ContextInfoMenuItem.Click
        Dim newValue As Integer

        newValue = SecondTrackBar2.Value
        ' Mirrors VolumeUpClick: with a minimum of 0, a value of 4 becomes -6 and is clamped to 0.
        newValue = newValue - 10
        If (newValue < SecondTrackBar2.Minimum) Then
            newValue = SecondTrackBar2.Minimum
        End If
        SecondTrackBar2.Value = newValue
    End Sub

    Private Sub SyncOnClick(ByVal sender As Object, ByVal e As EventArgs) Handles PlaylistAddMenuItem.Click
        ' Passes True to SetStartMarker, as PlayAfterLoadClick does for SetEndMarker.
        SetStartMarker(True)
    End Sub

    Private Sub LoadCueTrackClick(ByVal sender As Object, ByVal e As EventArgs) Handles PlaylistSortMenuItem.Click
        ' The start position goes at the last clicked position only while that value is zero or
        ' more and the channel is enabled; otherwise it goes at ChannelPositions. VB's And evaluates
        ' both operands.
        If (Globals.ChannelWaitPositions(deckIndex) >= 0 And Globals.ChannelsEnabled(deckIndex)) Then
            SetStartPosition(Globals.ChannelWaitPositions(deckIndex))
        Else
            SetStartPosition(Globals.ChannelPositions(deckIndex))
        End If
    End Sub

    Private Sub LoadCurrentTrackClick(ByVal sender As Object, ByVal e As EventArgs) Handles PlaylistShuffleMenuItem.Click
        ' Puts the start position at 0 without consulting ChannelWaitPositions or the enabled
        ' state.
        SetStartPosition(0)
    End Sub

    Private Sub UnloadTrackClick(ByVal sender As Object, ByVal e As EventArgs) Handles HelpMenuItem.Click
        ClearStartMarker()
    End Sub

    Private Sub LoadTrackAltClick(ByVal sender As Object, ByVal e As EventArgs) Handles AboutMenuItem.Click
        ' Same choice as LoadCueTrackClick, applied to the end position.
        If (Globals.ChannelWaitPositions(deckIndex) >= 0 And Globals.ChannelsEnabled(deckIndex)) Then
            SetEndPosition(Globals.ChannelWaitPositions(deckIndex))
        Else
            SetEndPosition(Globals.ChannelPositions(deckIndex))
        End If
    End Sub

    Private Sub ClearTrackClick(ByVal sender As Object, ByVal e As EventArgs) Handles SettingsMenuItem.Click
        ClearEndMarker()
    End Sub

    Private Sub PlayAfterLoadClick(ByVal sender As Object, ByVal e As EventArgs) Handles LogMenuItem.Click
        SetEndMarker(True)
    End Sub

    Private Sub LoadTrackToMixerClick(ByVal sender As Object, ByVal e As EventArgs) Handles WindowMenuItem.Click
        ' Same choice again, for the range start. LoadEndTrackClick instead starts the range at
        ' ChannelLengths.
        If (Globals.ChannelWaitPositions(deckIndex) >= 0 And Globals.ChannelsEnabled(deckIndex)) Then
            SetRangeStart(Globals.ChannelWaitPositions(deckIndex))
        Else
            SetRangeStart(Globals.ChannelPositions(deckIndex))
        End If
    End Sub

    Private Sub LoadEndTrackClick(ByVal sender As Object, ByVal e As EventArgs) Handles CloseMenuItem.Click
        ' ChannelLengths is the value the bar's right edge maps to when seeking by click, so the
        ' range starts at that end.
        SetRangeStart(Globals.ChannelLengths(deckIndex))
    End Sub

    Private Sub ApplyTrackClick(ByVal sender As Object, ByVal e As EventArgs) Handles ExitMenuItem.Click
        ClearRangeMarker()
    End Sub

    Private Sub ProcessMiniPlayerMessages()
        ' At most one queued message is handled per call, and any further messages wait for later
        ' calls.
        If (Globals.MiniPlayerCommandQueues(deckNumber).Count > 0) Then
            Dim command As Globals.AppCommand
            Dim message As String = CStr(Globals.MiniPlayerCommandQueues(deckNumber).Dequeue())
            ' Messages are pipe-separated. Field 0 holds the command, and a load request carries
            ' the track name in field 2, so it needs at least three fields.
            Dim fields() As String = Split(message, "|")
            ' CType from String to an enum goes through the enum's underlying integer type, so
            ' field 0 must hold the command's numeric value, not its name.
            command = CType(fields(0), Globals.AppCommand)
            ' Commands other than the two below are dequeued and dropped without effect.
            If (command = Globals.AppCommand.MiniPlayer_OutputDeviceChangeNotification) Then
                ' The device list is rebuilt first, so SelectOutputDevice picks from the rebuilt
                ' list.
                RefreshOutputDevices()
                SelectOutputDevice()
            ElseIf (command = Globals.AppCommand.MiniPlayer_LoadNextTrack) Then
                ' An empty track name is reported with the selected deck stored in settings, plus
                ' one, rather than with this deck's number.
                If (Len(fields(2)) = 0) Then
                    ' Read with -1 in all three trailing arguments, unlike the loop-length write,
                    ' which passes deckNumber.
                    Dim selectedDeck As Integer = CInt(Globals.SettingsStore.ReadSetting(UiText.SelectedDeckKey, -1, -1, -1))
                    ShowMessage(UiText.NoTrackForDeckMessage & CStr(selectedDeck + 1) & ")")
                    Exit Sub
                End If
                AddEntryByName(fields(2))
            End If
        End If
    End Sub

    Private Sub PitchMinClick(ByVal sender As Object, ByVal e As EventArgs) Handles OpenMenuItem2.Click
        ' The pitch menu items only set FirstTrackBar2.Value, and PitchValueChanged carries that
        ' value into ChannelAdjustmentAmounts.
        FirstTrackBar2.Value = FirstTrackBar2.Minimum
    End Sub

    Private Sub PitchResetClick(ByVal sender As Object, ByVal e As EventArgs) Handles OptionsMenuItem.Click
        ' Expects 0 to lie within the slider's Minimum..Maximum, because the setter throws for any
        ' value outside that range.
        FirstTrackBar2.Value = 0
    End Sub

    Private Sub PitchMaxClick(ByVal sender As Object, ByVal e As EventArgs) Handles PlayMenuItem.Click
        FirstTrackBar2.Value = FirstTrackBar2.Maximum
    End Sub

    Private Sub PitchUpClick(ByVal sender As Object, ByVal e As EventArgs) Handles StopMenuItem.Click
        ' Same 10-step clamp as the volume items. For example, 45 with a maximum of 50 ends at 50.
        Dim newValue As Integer = FirstTrackBar2.Value + 10
        If (newValue > FirstTrackBar2.Maximum) Then
            newValue = FirstTrackBar2.Maximum
        End If
        FirstTrackBar2.Value = newValue
    End Sub

    Private Sub PitchDownClick(ByVal sender As Object, ByVal e As EventArgs) Handles PauseMenuItem.Click
        ' Clamped at Minimum. For example, -48 with a minimum of -50 becomes -58 and is stored as
        ' -50.
        Dim newValue As Integer = FirstTrackBar2.Value - 10
        If (newValue < FirstTrackBar2.Minimum) Then
            newValue = FirstTrackBar2.Minimum
        End If
        FirstTrackBar2.Value = newValue
    End Sub

    Private Sub ClearTempoModeClick(ByVal sender As Object, ByVal e As EventArgs) Handles NoneLevelMenuItem.Click
        ' ClearModes has no AutoAdvance check, unlike the three mode methods, so this item resets
        ' the mode even while AutoAdvance is set.
        ClearModes()
    End Sub

    Private Sub TempoModeChecked(ByVal sender As Object, ByVal e As EventArgs) Handles FirstChannelMenuItem.Click
        ' Checking the box before ApplyTempoMode makes this item always select tempo mode rather
        ' than toggle it. Under AutoAdvance the box is still checked, but ApplyTempoMode returns
        ' at once, leaving the other boxes and ChannelAdjustments as they were.
        ThirdCheckBox2.Checked = True
        ApplyTempoMode()
    End Sub

    Private Sub PitchModeChecked(ByVal sender As Object, ByVal e As EventArgs) Handles SecondChannelMenuItem.Click
        ' Same pattern as TempoModeChecked, for the pitch box and ApplyPitchMode.
        SecondCheckBox2.Checked = True
        ApplyPitchMode()
    End Sub

    Private Sub RateModeChecked(ByVal sender As Object, ByVal e As EventArgs) Handles ThirdChannelMenuItem.Click
        ' Same pattern again, for the rate box and ApplyRateMode.
        FirstCheckBox2.Checked = True
        ApplyRateMode()
    End Sub

    Private Sub CycleModeClick(ByVal sender As Object, ByVal e As EventArgs) Handles RepeatMenuItem.Click
        ' Cycles through tempo, pitch, rate, none and back to tempo, testing the boxes in that
        ' order. With no box checked, it starts at tempo.
        If (ThirdCheckBox2.Checked) Then
            SecondCheckBox2.Checked = True
            ApplyPitchMode()
        ElseIf (SecondCheckBox2.Checked) Then
            FirstCheckBox2.Checked = True
            ApplyRateMode()
        ElseIf (FirstCheckBox2.Checked) Then
            ClearModes()
        Else
            ThirdCheckBox2.Checked = True
            ApplyTempoMode()
        End If
    End Sub

    Private Sub LoopLength4Click(ByVal sender As Object, ByVal e As EventArgs) Handles Level4MenuItem.Click
        ApplyLoopLength(4)
    End Sub

    Private Sub LoopLength8Click(ByVal sender As Object, ByVal e As EventArgs) Handles Level8MenuItem.Click
        ApplyLoopLength(8)
    End Sub

    Private Sub LoopLength16Click(ByVal sender As Object, ByVal e As EventArgs) Handles Level16MenuItem.Click
        ApplyLoopLength(16)
    End Sub

    Private Sub LoopLength32Click(ByVal sender As Object, ByVal e As EventArgs) Handles Level32MenuItem.Click
        ApplyLoopLength(32)
    End Sub

    Private Sub LoopLength50Click(ByVal sender As Object, ByVal e As EventArgs) Handles DefaultLevelMenuItem.Click
        ApplyLoopLength(50)
    End Sub

    Private Sub LoopLengthChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CloseMenuItem2.Click
        ' Steps the loop length through 4, 8, 16, 32, 50 and back to 4 by calling the matching
        ' click handlers. A stored value outside that list is left unchanged.
        If (Globals.ChannelAdjustmentRanges(deckIndex) = 4) Then
            LoopLength8Click(sender, e)
        ElseIf (Globals.ChannelAdjustmentRanges(deckIndex) = 8) Then
            LoopLength16Click(sender, e)
        ElseIf (Globals.ChannelAdjustmentRanges(deckIndex) = 16) Then
            LoopLength32Click(sender, e)
        ElseIf (Globals.ChannelAdjustmentRanges(deckIndex) = 32) Then
            LoopLength50Click(sender, e)
        ElseIf (Globals.ChannelAdjustmentRanges(deckIndex) = 50) Then
            LoopLength4Click(sender, e)
        End If
    End Sub

    Private Sub ApplyLoopLength(ByVal length As Integer)
        ' The length is saved per deck under deckNumber. ChannelAdjustmentRanges is updated before
        ' ApplyVolumeAndTempo so that call uses the new length, and RefreshDisplay and
        ' UpdateMenuChecks then show it.
        Globals.SettingsStore.WriteSetting(UiText.LoopLengthKey, length, deckNumber, -1, -1)
        Globals.ChannelAdjustmentRanges(deckIndex) = length
        ApplyVolumeAndTempo()
        RefreshDisplay()
        UpdateMenuChecks()
    End Sub

    Private Sub ApplyTempoMode()
        ' Under AutoAdvance nothing changes, not even the other two boxes.
        If (Globals.AutoAdvance) Then
            Exit Sub
        End If

        ' The other two boxes are cleared, so at most one mode box stays checked. The mode then
        ' follows this box, and an unchecked box gives AdjustmentKind.None.
        SecondCheckBox2.Checked = False
        FirstCheckBox2.Checked = False
        If (ThirdCheckBox2.Checked) Then
            Globals.ChannelAdjustments(deckIndex) = Globals.AdjustmentKind.Tempo
        Else
            Globals.ChannelAdjustments(deckIndex) = Globals.AdjustmentKind.None
        End If
        ' Switching mode, or clearing it, always starts from an adjustment amount of 0.
        FirstTrackBar2.Value = 0
        Globals.ChannelAdjustmentAmounts(deckIndex) = 0
        ApplyVolumeAndTempo()
        UpdateMenuChecks()
    End Sub

    ''' <summary>
    ''' Same rules as ApplyTempoMode for the pitch box, and ChannelAdjustmentAmounts is zeroed directly as well.
    ''' </summary>
    Private Sub ApplyPitchMode()
        If (Globals.AutoAdvance) Then
            Exit Sub
        End If

        ThirdCheckBox2.Checked = False
        FirstCheckBox2.Checked = False
        If (SecondCheckBox2.Checked) Then
            Globals.ChannelAdjustments(deckIndex) = Globals.AdjustmentKind.Pitch
        Else
            Globals.ChannelAdjustments(deckIndex) = Globals.AdjustmentKind.None
        End If
        FirstTrackBar2.Value = 0
        Globals.ChannelAdjustmentAmounts(deckIndex) = 0
        ApplyVolumeAndTempo()
        UpdateMenuChecks()
    End Sub

    Private Sub ApplyRateMode()
        If (Globals.AutoAdvance) Then
            Exit Sub
        End If

        ThirdCheckBox2.Checked = False
        SecondCheckBox2.Checked = False
        If (FirstCheckBox2.Checked) Then
            Globals.ChannelAdjustments(deckIndex) = Globals.AdjustmentKind.Rate
        Else
            Globals.ChannelAdjustments(deckIndex) = Globals.AdjustmentKind.None
        End If
        FirstTrackBar2.Value = 0
        Globals.ChannelAdjustmentAmounts(deckIndex) = 0
        ApplyVolumeAndTempo()
        UpdateMenuChecks()
    End Sub

    Private Sub ClearModes()
        ' Clears all three boxes and the mode with no AutoAdvance check. Under AutoAdvance,
        ' PitchValueChanged ignores the slider reset, so the direct zeroing below is what clears
        ' the amount.
        ThirdCheckBox2.Checked = False
        SecondCheckBox2.Checked = False
        FirstCheckBox2.Checked = False
        Globals.ChannelAdjustments(deckIndex) = Globals.AdjustmentKind.None
        FirstTrackBar2.Value = 0
        Globals.ChannelAdjustmentAmounts(deckIndex) = 0
        ApplyVolumeAndTempo()
        UpdateMenuChecks()
    End Sub

    Private Sub HandleDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        Dim files As Array
        Dim sample As String
        Dim parts() As String
        Dim joined As String = ""
        sample = UiText.DragTextSample
        ' File drops arrive as an array of paths. Any other data is read as a String, using the
        ' type of DragTextSample.
        files = CType(e.Data.GetData(System.Windows.Forms.DataFormats.FileDrop), Array)
        Dim i As Integer, loadMode As Integer
        If (files IsNot Nothing) Then
            ' Paths are joined with a trailing '|', so two files a and b give 'a|b|', which splits
            ' into a, b and an empty last part.
            For i = 0 To files.GetUpperBound(0)
                joined = joined & files(i) & "|"
                ' PendingCount is set to -1 only when a file list was dropped; the number of files
                ' does not change the value.
                Globals.PendingCount = -1
            Next
        Else
            ' Text drops are taken as they are and may hold several '|'-separated items. Only the
            ' text before the first '|' is used.
            joined = CStr(e.Data.GetData(sample.GetType()))
        End If
        parts = Split(joined, "|")
        ' Only the first part is loaded, and only if it names an existing file. Anything else
        ' leads to nothing beyond the ActiveList reset.
        If (Globals.FileUtils.FileExists(parts(0))) Then
            ' As with the play button, player 0 being in the playing state refuses the drop. This
            ' early exit also skips the ActiveList reset at the end.
            If (AudioEngine.GetPlayerStatus(0) = enumPlayerStatus.PLAYER_STATUS_PLAYING) Then
                ShowMessage(UiText.CannotDropWhilePlayingMessage)
                Exit Sub
            End If
            ' The load mode is read from settings on every drop, so a changed setting applies to
            ' the next drop.
            loadMode = CInt(Globals.SettingsStore.ReadSetting(UiText.LoadModeKey, -1, -1, -1))
            LoadTrack(parts(0), loadMode, True)
        End If
        ' Reached after any drop that is not refused, whether or not a file was loaded.
        Globals.ActiveList = Globals.PlaylistKind.None
    End Sub

    Private Sub UpdateDragEffect(ByVal e As System.Windows.Forms.DragEventArgs)
        ' Copy is offered for text or for file lists. VB's Or evaluates both GetDataPresent calls.
        If (e.Data.GetDataPresent(System.Windows.Forms.DataFormats.Text) Or e.Data.GetDataPresent(System.Windows.Forms.DataFormats.FileDrop)) Then
            e.Effect = System.Windows.Forms.DragDropEffects.Copy
        Else
            e.Effect = System.Windows.Forms.DragDropEffects.None
        End If
    End Sub

    Private Sub DropOnZone01(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles FirstButton.DragDrop
        ' When the active list is None, History or Suggest, the list view on the selected main tab
        ' loses its selection before the drop is handled. Other active lists keep their selection.
        ' Each DropOnZone handler below repeats this step.
        If (Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest) Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub

    Private Sub DragOverZone01(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles FirstButton.DragEnter
        ' DragEnter and DragOver both set the effect, so it is set on entry and set again while
        ' the pointer moves over the button.
        UpdateDragEffect(e)
    End Sub

    Private Sub DragOverZone02(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles FirstButton.DragOver
        UpdateDragEffect(e)
    End Sub

    Private Sub DropOnZone02(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles SecondButton.DragDrop
        If (Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest) Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub

    Private Sub DragOverZone03(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles SecondButton.DragEnter
        UpdateDragEffect(e)
    End Sub

    Private Sub DragOverZone04(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles SecondButton.DragOver
        UpdateDragEffect(e)
    End Sub

    Private Sub DragOverZone05(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PlaybackProgressBar.DragEnter
        UpdateDragEffect(e)
    End Sub

    Private Sub DragOverZone06(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PlaybackProgressBar.DragOver
        UpdateDragEffect(e)
    End Sub

    Private Sub DropOnZone03(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ThirdButton2.DragDrop
        If (Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest) Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub

    Private Sub DragOverZone07(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ThirdButton2.DragEnter
        UpdateDragEffect(e)
    End Sub

    Private Sub DragOverZone08(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ThirdButton2.DragOver
        UpdateDragEffect(e)
    End Sub

    Private Sub DropOnZone04(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles SecondTrackBar2.DragDrop
        ' The volume slider accepts drops too. Its DragEnter goes through DragEffectFromBaseArgs.
        If (Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest) Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub

    Private Sub DragOverZone09(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles SecondTrackBar2.DragOver
        UpdateDragEffect(e)
    End Sub

    Private Sub DragEffectFromBaseArgs(ByVal sender As Object, ByVal e As EventArgs) Handles SecondTrackBar2.DragEnter
        ' The handler is declared with plain EventArgs, so the drag arguments are recovered with
        ' TryCast. If the cast fails, no effect is set.
        Dim dragArgs As System.Windows.Forms.DragEventArgs = TryCast(e, System.Windows.Forms.DragEventArgs)
        If (dragArgs IsNot Nothing) Then
            UpdateDragEffect(dragArgs)
        End If
    End Sub

    Private Sub DropOnZone05(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles FourthButton.DragDrop
        If (Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest) Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub

    Private Sub DragOverZone10(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles FourthButton.DragEnter
        UpdateDragEffect(e)
    End Sub

    Private Sub DragOverZone11(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles FourthButton.DragOver
        UpdateDragEffect(e)
    End Sub

    Private Sub DropOnZone06(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles FifthButton.DragDrop
        If (Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest) Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub

    Private Sub DragOverZone12(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles FifthButton.DragEnter
        UpdateDragEffect(e)
    End Sub

    Private Sub DragOverZone13(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles FifthButton.DragOver
        UpdateDragEffect(e)
    End Sub

    Private Sub DropOnZone07(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TitleLabel.DragDrop
        If (Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest) Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub

    Private Sub DragOverZone14(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TitleLabel.DragEnter
        UpdateDragEffect(e)
    End Sub

    Private Sub DragOverZone15(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TitleLabel.DragOver
        UpdateDragEffect(e)
    End Sub

    Private Sub DropOnZone08(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles FirstTrackBar2.DragDrop
        ' A drop on the pitch slider goes through HandleDrop like the other zones. Nothing in this
        ' handler changes the pitch amount.
        If (Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest) Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub

    Private Sub DragOverZone16(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles FirstTrackBar2.DragEnter
        UpdateDragEffect(e)
    End Sub

    Private Sub DragOverZone17(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles FirstTrackBar2.DragOver
        UpdateDragEffect(e)
    End Sub

    Private Sub DropOnZone09(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles FirstCheckBox2.DragDrop
        If (Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest) Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub

    Private Sub DragOverZone18(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles FirstCheckBox2.DragEnter
        UpdateDragEffect(e)
    End Sub

    Private Sub DragOverZone19(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles FirstCheckBox2.DragOver
        UpdateDragEffect(e)
    End Sub

    Private Sub DropOnZone10(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles SecondCheckBox2.DragDrop
        If (Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest) Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub

    Private Sub DragOverZone20(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles SecondCheckBox2.DragEnter
        UpdateDragEffect(e)
    End Sub

    Private Sub DragOverZone21(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles SecondCheckBox2.DragOver
        UpdateDragEffect(e)
    End Sub

    Private Sub DropOnZone11(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ThirdCheckBox2.DragDrop
        If (Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest) Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub

    Private Sub DragOverZone22(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ThirdCheckBox2.DragEnter
        UpdateDragEffect(e)
    End Sub

    Private Sub DragOverZone23(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ThirdCheckBox2.DragOver
        UpdateDragEffect(e)
    End Sub

    Private Sub DropOnZone12(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles CaptionLabel.DragDrop
        If (Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest) Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub

    Private Sub DragOverZone24(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles CaptionLabel.DragEnter
        UpdateDragEffect(e)
    End Sub

    Private Sub DragOverZone25(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles CaptionLabel.DragOver
        UpdateDragEffect(e)
    End Sub

    Private Sub DropOnZone13(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropLabel.DragDrop
        ' A drop on DropLabel goes through HandleDrop, not through SetActiveDeckMouseDown, so this
        ' handler does not set SelectedChannel.
        If (Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest) Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub

    Private Sub DragOverZone26(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropLabel.DragEnter
        UpdateDragEffect(e)
    End Sub

    Private Sub DragOverZone27(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropLabel.DragOver
        UpdateDragEffect(e)
    End Sub

    Private Sub DropOnZone14(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles SixthButton.DragDrop
        If (Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest) Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub

    Private Sub DragOverZone28(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles SixthButton.DragEnter
        UpdateDragEffect(e)
    End Sub

    Private Sub DragOverZone29(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles SixthButton.DragOver
        UpdateDragEffect(e)
    End Sub

    Private Sub DropOnZone15(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles SecondaryDropButton.DragDrop
        If (Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest) Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub

    Private Sub DragOverZone30(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles SecondaryDropButton.DragEnter
        ' SecondaryDropButton, which also rewinds on click, offers the copy effect on entry. Its
        ' drop is handled by DropOnZone15.
        UpdateDragEffect(e)
    End Sub

End Class
