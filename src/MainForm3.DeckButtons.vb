' Routes the main form's mouse and menu events for the two decks to shared helpers, and holds the
' few helpers that work on deck state directly. Deck and channel indexes are 0 for the first deck
' and 1 for the second. They index the per-channel arrays in Globals: positions, lengths, enabled
' flags, wait positions, markers and fade distances. Most seek paths check IsDeckLoaded before
' reading those arrays and then call SeekPlayer. On an enabled channel, the click-seek and nudge
' paths also keep Globals.ChannelWaitPositions in step, so the next nudge starts where the user
' last put the deck. Many menu items just call a button's Click handler, so one code path serves
' both.
Option Strict Off
Option Explicit On

Partial Public Class MainForm3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each track label passes its own fixed index to ShowTrackMenu along with the mouse event, so
    ''' the shared menu code can tell which label was pressed and with which button. The indexes run
    ''' from 179 to 213, and the two mini player buttons below supply 211 and 212.
    ''' </summary>
    Private Sub TrackLabel179_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackLabel179.MouseDown
        ShowTrackMenu(179, e)
    End Sub
    Private Sub TrackLabel180_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackLabel180.MouseDown
        ShowTrackMenu(180, e)
    End Sub
    Private Sub TrackLabel181_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackLabel181.MouseDown
        ShowTrackMenu(181, e)
    End Sub
    Private Sub TrackLabel182_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackLabel182.MouseDown
        ShowTrackMenu(182, e)
    End Sub
    Private Sub TrackLabel183_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackLabel183.MouseDown
        ShowTrackMenu(183, e)
    End Sub
    Private Sub TrackLabel184_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackLabel184.MouseDown
        ShowTrackMenu(184, e)
    End Sub
    Private Sub TrackLabel185_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackLabel185.MouseDown
        ShowTrackMenu(185, e)
    End Sub
    Private Sub TrackLabel186_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackLabel186.MouseDown
        ShowTrackMenu(186, e)
    End Sub
    Private Sub TrackLabel187_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackLabel187.MouseDown
        ShowTrackMenu(187, e)
    End Sub
    Private Sub TrackLabel188_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackLabel188.MouseDown
        ShowTrackMenu(188, e)
    End Sub
    Private Sub TrackLabel189_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackLabel189.MouseDown
        ShowTrackMenu(189, e)
    End Sub
    Private Sub TrackLabel190_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackLabel190.MouseDown
        ShowTrackMenu(190, e)
    End Sub
    Private Sub TrackLabel191_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackLabel191.MouseDown
        ShowTrackMenu(191, e)
    End Sub
    Private Sub TrackLabel192_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackLabel192.MouseDown
        ShowTrackMenu(192, e)
    End Sub
    Private Sub TrackLabel193_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackLabel193.MouseDown
        ShowTrackMenu(193, e)
    End Sub
    Private Sub TrackLabel194_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackLabel194.MouseDown
        ShowTrackMenu(194, e)
    End Sub
    Private Sub TrackLabel195_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackLabel195.MouseDown
        ShowTrackMenu(195, e)
    End Sub
    Private Sub TrackLabel196_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(196, e)
    End Sub
    Private Sub TrackLabel197_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackLabel197.MouseDown
        ShowTrackMenu(197, e)
    End Sub
    Private Sub TrackLabel198_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackLabel198.MouseDown
        ShowTrackMenu(198, e)
    End Sub
    Private Sub TrackLabel199_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackLabel199.MouseDown
        ShowTrackMenu(199, e)
    End Sub
    Private Sub TrackLabel200_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackLabel200.MouseDown
        ShowTrackMenu(200, e)
    End Sub
    Private Sub TrackLabel201_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackLabel201.MouseDown
        ShowTrackMenu(201, e)
    End Sub
    Private Sub TrackLabel202_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackLabel202.MouseDown
        ShowTrackMenu(202, e)
    End Sub
    Private Sub TrackLabel203_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackLabel203.MouseDown
        ShowTrackMenu(203, e)
    End Sub
    Private Sub TrackLabel204_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackLabel204.MouseDown
        ShowTrackMenu(204, e)
    End Sub
    Private Sub TrackLabel205_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackLabel205.MouseDown
        ShowTrackMenu(205, e)
    End Sub
    Private Sub TrackLabel206_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackLabel206.MouseDown
        ShowTrackMenu(206, e)
    End Sub
    Private Sub TrackLabel207_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackLabel207.MouseDown
        ShowTrackMenu(207, e)
    End Sub
    Private Sub TrackLabel208_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackLabel208.MouseDown
        ShowTrackMenu(208, e)
    End Sub
    Private Sub TrackLabel209_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackLabel209.MouseDown
        ShowTrackMenu(209, e)
    End Sub
    Private Sub TrackLabel210_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackLabel210.MouseDown
        ShowTrackMenu(210, e)
    End Sub
    ''' <summary>
    ''' MiniPlayerButton1 also has a Click handler, which opens a mini player for deck 0. A single
    ''' press reaches both handlers: MouseDown first passes 211 to ShowTrackMenu, and WinForms
    ''' raises Click only after the button is released.
    ''' </summary>
    Private Sub MiniPlayerButton1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MiniPlayerButton1.MouseDown
        ShowTrackMenu(211, e)
    End Sub
    Private Sub MiniPlayerButton2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MiniPlayerButton2.MouseDown
        ShowTrackMenu(212, e)
    End Sub
    Private Sub TrackLabel213_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackLabel213.MouseDown
        ShowTrackMenu(213, e)
    End Sub

    ''' <summary>
    ''' Opens a mini player for a deck in three guarded steps: find a free player slot, confirm the
    ''' deck has a file, then store the deck's channel name under the mini player file key for that
    ''' slot and show the slot. FindFreeMiniPlayer returns a negative index when no slot is free.
    ''' That check runs before the load check, so with no free slot the user sees that message even
    ''' for an empty deck.
    ''' </summary>
    Private Sub OpenMiniPlayer(ByVal deck As Integer)
        Dim playerIndex As Integer = Globals.MiniPlayerManager.FindFreeMiniPlayer()
        If playerIndex < 0 Then
            QueueLogMessage(UiText.NoFreeMiniPlayer)
            Return
        End If
        If Not IsDeckLoaded(deck) Then
            QueueLogMessage(UiText.DeckNotLoadedStart & CStr(deck) & UiText.DeckNotLoadedEnd)
            Return
        End If
        ' The setting is written before ShowMiniPlayer runs. If ShowMiniPlayer returns False, the
        ' written value stays in the store and no opened message is logged.
        Globals.SettingsStore.WriteSetting(UiText.MiniPlayerFileKey, Globals.ChannelNames(deck), playerIndex, -1, -1)
        Dim shown As Boolean = Globals.MiniPlayerManager.ShowMiniPlayer(playerIndex)
        If shown Then
            QueueLogMessage(UiText.MiniPlayerOpenedStart & CStr(playerIndex) & UiText.MiniPlayerOpenedEnd)
        End If
    End Sub

    ''' <summary>
    ''' Three controls share this handler and MiniPlayerMenuItem1 forwards to it, so all four open a
    ''' mini player for deck 0. The next handler does the same for deck 1 with its own three
    ''' controls and MiniPlayerMenuItem2.
    ''' </summary>
    Private Sub MiniPlayerButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MiniPlayerButton1.Click, DropZoneButton2.Click, MouseActionMenuItem.Click
        OpenMiniPlayer(0)
    End Sub
    Private Sub MiniPlayerButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MiniPlayerButton2.Click, SecondDropZoneButton.Click, SecondMouseActionMenuItem.Click
        OpenMiniPlayer(1)
    End Sub

    ''' <summary>
    ''' Menu items here call the button handlers rather than the helpers, so any change to a
    ''' button's behaviour also reaches its menu item.
    ''' </summary>
    Private Sub MiniPlayerMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MiniPlayerMenuItem1.Click
        MiniPlayerButton1_Click(sender, e)
    End Sub
    Private Sub MiniPlayerMenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MiniPlayerMenuItem2.Click
        MiniPlayerButton2_Click(sender, e)
    End Sub
    Private Sub BrowseMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BrowseMenuItem1.Click
        BrowseButton1_Click(sender, e)
    End Sub
    Private Sub DetailsMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DetailsMenuItem1.Click
        DetailsButton1_Click(sender, e)
    End Sub
    Private Sub BrowseMenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BrowseMenuItem2.Click
        BrowseButton2_Click(sender, e)
    End Sub
    Private Sub DetailsMenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DetailsMenuItem2.Click
        DetailsButton2_Click(sender, e)
    End Sub
    Private Sub VolumeMinMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VolumeMinMenuItem.Click
        ' These volume menu items act on Deck1VolumeTrackBar only.
        Deck1VolumeTrackBar.Value = Deck1VolumeTrackBar.Minimum
    End Sub
    Private Sub VolumeMaxMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VolumeMaxMenuItem.Click
        Deck1VolumeTrackBar.Value = Deck1VolumeTrackBar.Maximum
    End Sub
    ''' <summary>
    ''' Adds 10 and clamps to Maximum before assigning, because a TrackBar throws
    ''' ArgumentOutOfRangeException when Value is set outside Minimum to Maximum. For example, with
    ''' Maximum 100 and Value 95, the sum 105 is cut to 100.
    ''' </summary>
    Private Sub VolumeUpMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VolumeUpMenuItem.Click
        Dim value As Integer
        value = Deck1VolumeTrackBar.Value
        value = value + 10
        If (value > Deck1VolumeTrackBar.Maximum) Then
            value = Deck1VolumeTrackBar.Maximum
        End If
        Deck1VolumeTrackBar.Value = value
    End Sub
    ''' <summary>
    ''' Subtracts 10 with the matching clamp at Minimum. With Minimum 0 and Value 4, the result -6
    ''' becomes 0.
    ''' </summary>
    Private Sub VolumeDownMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VolumeDownMenuItem.Click
        Dim value As Integer
        value = Deck1VolumeTrackBar.Value
        value = value - 10
        If (value < Deck1VolumeTrackBar.Minimum) Then
            value = Deck1VolumeTrackBar.Minimum
        End If
        Deck1VolumeTrackBar.Value = value
    End Sub
    ''' <summary>
    ''' Assigning the track bar's own Minimum or Maximum is always within range, so unlike the step
    ''' items these need no clamp.
    ''' </summary>
    Private Sub PositionMinMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PositionMinMenuItem.Click
        Deck2VolumeTrackBar.Value = Deck2VolumeTrackBar.Minimum
    End Sub
    Private Sub PositionMaxMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PositionMaxMenuItem.Click
        Deck2VolumeTrackBar.Value = Deck2VolumeTrackBar.Maximum
    End Sub
    Private Sub PositionUpMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PositionUpMenuItem.Click
        Dim value As Integer
        value = Deck2VolumeTrackBar.Value
        ' Same step of 10 and clamp as the volume items, applied to Deck2VolumeTrackBar.
        value = value + 10
        If (value > Deck2VolumeTrackBar.Maximum) Then
            value = Deck2VolumeTrackBar.Maximum
        End If
        Deck2VolumeTrackBar.Value = value
    End Sub
    ''' <summary>
    ''' Mirror of PositionUpMenuItem_Click in the downward direction, clamped at Minimum instead of
    ''' Maximum.
    ''' </summary>
    Private Sub PositionDownMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PositionDownMenuItem.Click
        Dim value As Integer
        value = Deck2VolumeTrackBar.Value
        value = value - 10
        If (value < Deck2VolumeTrackBar.Minimum) Then
            value = Deck2VolumeTrackBar.Minimum
        End If
        Deck2VolumeTrackBar.Value = value
    End Sub

    ''' <summary>
    ''' Uses MouseUp so the two mouse buttons can be told apart. A right release nudges channel 0 by
    ''' Globals.VolumeStep if the channel is enabled, or logs that it is off. A left release toggles
    ''' the first slot, and any other button does nothing.
    ''' </summary>
    Private Sub FirstSlotForwardButton_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FirstSlotForwardButton.MouseUp
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            If Globals.ChannelsEnabled(0) Then
                NudgeChannelPosition(0, Globals.VolumeStep)
            Else
                QueueLogMessage(UiText.FirstChannelOffForward)
            End If
        ElseIf e.Button = System.Windows.Forms.MouseButtons.Left Then
            ToggleFirstSlot(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Same as the forward button, but passes Globals.MinOffset as the step. The direction comes
    ''' only from that value's sign, because NudgeChannelPosition simply adds it.
    ''' </summary>
    Private Sub FirstSlotBackButton_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FirstSlotBackButton.MouseUp
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            If Globals.ChannelsEnabled(0) Then
                NudgeChannelPosition(0, Globals.MinOffset)
            Else
                QueueLogMessage(UiText.FirstChannelOffBackward)
            End If
        ElseIf e.Button = System.Windows.Forms.MouseButtons.Left Then
            ToggleFirstSlot(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Second-deck copy of the forward handler, checking and nudging channel 1 and calling
    ''' ToggleSecondSlot on a left release.
    ''' </summary>
    Private Sub SecondSlotForwardButton_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SecondSlotForwardButton.MouseUp
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            If Globals.ChannelsEnabled(1) Then
                NudgeChannelPosition(1, Globals.VolumeStep)
            Else
                QueueLogMessage(UiText.SecondChannelOffForward)
            End If
        ElseIf e.Button = System.Windows.Forms.MouseButtons.Left Then
            ToggleSecondSlot(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Second-deck copy of the back handler, passing Globals.MinOffset for channel 1.
    ''' </summary>
    Private Sub SecondSlotBackButton_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SecondSlotBackButton.MouseUp
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            If Globals.ChannelsEnabled(1) Then
                NudgeChannelPosition(1, Globals.MinOffset)
            Else
                QueueLogMessage(UiText.SecondChannelOffBackward)
            End If
        ElseIf e.Button = System.Windows.Forms.MouseButtons.Left Then
            ToggleSecondSlot(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Each progress, mode and preset menu item for the first deck forwards to one helper with the
    ''' same sender and arguments. The Second and Alt items further down do the same for their own
    ''' helpers.
    ''' </summary>
    Private Sub ProgressMinMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProgressMinMenuItem.Click
        SetProgressToMinimum(sender, e)
    End Sub
    Private Sub ProgressZeroMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProgressZeroMenuItem.Click
        SetProgressToZero(sender, e)
    End Sub
    Private Sub ProgressMaxMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProgressMaxMenuItem.Click
        SetProgressToMaximum(sender, e)
    End Sub
    Private Sub ProgressUpMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProgressUpMenuItem.Click
        IncreaseProgress(sender, e)
    End Sub
    Private Sub ProgressDownMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProgressDownMenuItem.Click
        DecreaseProgress(sender, e)
    End Sub
    Private Sub ProgressResetMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProgressResetMenuItem.Click
        ForwardResetCommand(sender, e)
    End Sub
    Private Sub ModeOneMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ModeOneMenuItem.Click
        SelectModeOne(sender, e)
    End Sub
    Private Sub ModeTwoMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ModeTwoMenuItem.Click
        SelectModeTwo(sender, e)
    End Sub
    Private Sub ModeThreeMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ModeThreeMenuItem.Click
        SelectModeThree(sender, e)
    End Sub
    Private Sub CycleModeMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CycleModeMenuItem.Click
        CycleMode(sender, e)
    End Sub
    Private Sub FirstPreset4MenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FirstPreset4MenuItem.Click
        ApplyFirstPreset4(sender, e)
    End Sub
    Private Sub FirstPreset8MenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FirstPreset8MenuItem.Click
        ApplyFirstPreset8(sender, e)
    End Sub
    Private Sub FirstPreset16MenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FirstPreset16MenuItem.Click
        ApplyFirstPreset16(sender, e)
    End Sub
    Private Sub FirstPreset32MenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FirstPreset32MenuItem.Click
        ApplyFirstPreset32(sender, e)
    End Sub
    Private Sub FirstPreset50MenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FirstPreset50MenuItem.Click
        ApplyFirstPreset50(sender, e)
    End Sub
    Private Sub RefreshFirstPresetMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RefreshFirstPresetMenuItem.Click
        RefreshFirstPreset(sender, e)
    End Sub
    Private Sub SecondProgressMinMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SecondProgressMinMenuItem.Click
        SetSecondProgressToMinimum(sender, e)
    End Sub
    Private Sub SecondProgressZeroMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SecondProgressZeroMenuItem.Click
        SetSecondProgressToZero(sender, e)
    End Sub
    Private Sub SecondProgressMaxMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SecondProgressMaxMenuItem.Click
        SetSecondProgressToMaximum(sender, e)
    End Sub
    Private Sub SecondProgressUpMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SecondProgressUpMenuItem.Click
        IncreaseSecondProgress(sender, e)
    End Sub
    Private Sub SecondProgressDownMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SecondProgressDownMenuItem.Click
        DecreaseSecondProgress(sender, e)
    End Sub
    Private Sub SecondProgressResetMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SecondProgressResetMenuItem.Click
        ForwardSecondResetCommand(sender, e)
    End Sub
    Private Sub AltModeOneMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AltModeOneMenuItem.Click
        SelectAltModeOne(sender, e)
    End Sub
    Private Sub AltModeTwoMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AltModeTwoMenuItem.Click
        SelectAltModeTwo(sender, e)
    End Sub
    Private Sub AltModeThreeMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AltModeThreeMenuItem.Click
        SelectAltModeThree(sender, e)
    End Sub
    Private Sub CycleAltModeMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CycleAltModeMenuItem.Click
        CycleAltMode(sender, e)
    End Sub
    Private Sub SecondPreset4MenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SecondPreset4MenuItem.Click
        ApplySecondPreset4(sender, e)
    End Sub
    Private Sub SecondPreset8MenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SecondPreset8MenuItem.Click
        ApplySecondPreset8(sender, e)
    End Sub
    Private Sub SecondPreset16MenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SecondPreset16MenuItem.Click
        ApplySecondPreset16(sender, e)
    End Sub
    Private Sub SecondPreset32MenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SecondPreset32MenuItem.Click
        ApplySecondPreset32(sender, e)
    End Sub
    Private Sub SecondPreset50MenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SecondPreset50MenuItem.Click
        ApplySecondPreset50(sender, e)
    End Sub
    Private Sub RefreshSecondPresetMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RefreshSecondPresetMenuItem.Click
        RefreshSecondPreset(sender, e)
    End Sub
    ''' <summary>
    ''' Moves a channel's wait position by delta, clamps it to 0 through length minus 1, and seeks
    ''' there. A negative wait position counts as unset: that call only copies the current play
    ''' position into it and does not seek, so movement starts with the following call. Example:
    ''' length 1000, wait 990 and delta 20 give 1010, which is clamped to 999, then
    ''' SeekPlayer(channel, 999) runs.
    ''' </summary>
    Private Sub NudgeChannelPosition(ByVal channel As Integer, ByVal delta As Integer)
        Dim enabled As Boolean
        ' Any channel other than 0 reads channel 1's enabled flag, while the arrays below are
        ' indexed by channel itself.
        If channel = 0 Then
            enabled = Globals.ChannelsEnabled(0)
        Else
            enabled = Globals.ChannelsEnabled(1)
        End If
        If enabled Then
            If Globals.ChannelWaitPositions(channel) < 0 Then
                Globals.ChannelWaitPositions(channel) = Globals.ChannelPositions(channel)
            Else
                Globals.ChannelWaitPositions(channel) = Globals.ChannelWaitPositions(channel) + delta
                If Globals.ChannelWaitPositions(channel) < 0 Then
                    Globals.ChannelWaitPositions(channel) = 0
                End If
                If Globals.ChannelWaitPositions(channel) > (Globals.ChannelLengths(channel) - 1) Then
                    Globals.ChannelWaitPositions(channel) = (Globals.ChannelLengths(channel) - 1)
                End If
                ' The seek uses the clamped value, so the player and the stored wait position
                ' agree after each nudge.
                SeekPlayer(channel, Globals.ChannelWaitPositions(channel))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Builds the question with deck + 1 in two places, so deck 0 shows as 1. Only a Yes answer
    ''' returns True.
    ''' </summary>
    Private Function ConfirmDeckAction(ByVal deck As Integer) As Boolean
        Dim result As MsgBoxResult
        result = MsgBox(UiText.ConfirmDeckStart & (deck + 1) & UiText.ConfirmDeckMiddle & (deck + 1) & UiText.ConfirmDeckEnd, MsgBoxStyle.Question + MsgBoxStyle.YesNo, UiText.ConfirmDeckTitle)
        If result = MsgBoxResult.Yes Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Sets the enabled flag. On enabling, it seeds the wait position from the current play
    ''' position, so the next nudge moves from there and seeks at once instead of spending a call on
    ''' setup. Disabling leaves the wait position as it was. The log shows the channel 1-based, and
    ''' RefreshDisplay runs in both cases.
    ''' </summary>
    Private Sub SetChannelEnabled(ByVal enabled As Boolean, ByVal channel As Integer)
        Globals.ChannelsEnabled(channel) = enabled
        If enabled Then
            Globals.ChannelWaitPositions(channel) = Globals.ChannelPositions(channel)
            QueueLogMessage(UiText.ChannelEnabledMessage & (channel + 1))
        Else
            QueueLogMessage(UiText.ChannelDisabledMessage & (channel + 1))
        End If
        RefreshDisplay()
    End Sub
    ''' <summary>
    ''' Persists the range under the volume setting key, then mirrors it in
    ''' Globals.ChannelAdjustmentRanges, so the new value is in both places before the volume, panel
    ''' and display updates run. The log appends a percent sign to the raw number: channel 0 with
    ''' range 75 logs channel 1 and 75%.
    ''' </summary>
    Private Sub SetAdjustmentRange(ByVal channel As Integer, ByVal range As Integer)
        Globals.SettingsStore.WriteSetting(UiText.VolumeSettingKey, range, channel, -1, -1)
        Globals.ChannelAdjustmentRanges(channel) = range
        UpdatePlayerVolumes()
        UpdateSlotPanel(channel)
        RefreshDisplay()
        QueueLogMessage(UiText.VolumeMessageStart & (channel + 1) & UiText.VolumeMessageMiddle & range & "%")
    End Sub
    ''' <summary>
    ''' Reads the deck's mode setting as text and maps each of four known values to its paired
    ''' value; any other value is written back unchanged. The read uses ModeSettingKey and the write
    ''' uses ModeWriteKey. The slot panel, progress value and display are refreshed in that order,
    ''' after the write.
    ''' </summary>
    Private Sub CycleDeckMode(ByVal deck As Integer)
        Dim mode As String
        mode = CStr(Globals.SettingsStore.ReadSetting(UiText.ModeSettingKey, deck, -1, -1))
        If mode = UiText.ModeFromOne Then
            mode = UiText.ModeToOne
        ElseIf mode = UiText.ModeFromTwo Then
            mode = UiText.ModeToTwo
        ElseIf mode = UiText.ModeFromThree Then
            mode = UiText.ModeToThree
        ElseIf mode = UiText.ModeFromFour Then
            mode = UiText.ModeToFour
        End If
        Globals.SettingsStore.WriteSetting(UiText.ModeWriteKey, mode, deck, -1, -1)
        UpdateSlotPanel(deck)
        UpdateProgressValue()
        RefreshDisplay()
    End Sub
    ''' <summary>
    ''' Event-signature wrappers that fix CycleDeckMode to deck 0 or deck 1.
    ''' </summary>
    Private Sub OnCycleFirstDeckMode(ByVal sender As Object, ByVal e As System.EventArgs)
        CycleDeckMode(0)
    End Sub
    Private Sub OnCycleSecondDeckMode(ByVal sender As Object, ByVal e As System.EventArgs)
        CycleDeckMode(1)
    End Sub
    Private Sub DetailsButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DetailsButton1.Click
        ShowTrackInfo(0)
    End Sub
    Private Sub DetailsButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DetailsButton2.Click
        ShowTrackInfo(1)
    End Sub
    Private Sub BrowseButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BrowseButton1.Click
        BrowseDeckFile(0)
    End Sub
    Private Sub BrowseButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BrowseButton2.Click
        BrowseDeckFile(1)
    End Sub
    ''' <summary>
    ''' A click on the second deck's load bar seeks in proportion to the click: position = e.X /
    ''' Width * length, computed in floating point and rounded by CInt. For example, a 200-pixel bar
    ''' clicked at x 50 on a track of length 10000 gives 0.25 * 10000 = 2500. Nothing happens if the
    ''' deck has no file or the button was not the left one.
    ''' </summary>
    Private Sub LoadProgressBar_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LoadProgressBar.MouseDown
        If Not IsDeckLoaded(1) Then
            Return
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            Dim position As Integer = CInt(e.X / LoadProgressBar.Width * Globals.ChannelLengths(1))
            SeekPlayer(1, position)
            ' Only an enabled channel has its wait position moved, so the next nudge continues
            ' from the clicked point instead of the old one.
            If Globals.ChannelsEnabled(1) Then
                Globals.ChannelWaitPositions(1) = position
            End If
        End If
    End Sub
    ''' <summary>
    ''' RepeatButton's MouseDown handler further down sets Globals.ReadyCount to 1. MouseDown is
    ''' raised before Click, so the count is already 1 when OnRepeatClick runs.
    ''' </summary>
    Private Sub RepeatButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepeatButton.Click
        OnRepeatClick(sender, e)
    End Sub
    Private Sub PauseButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PauseButton.Click
        OnPauseClick(sender, e)
    End Sub
    Private Sub NextButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NextButton.Click
        OnNextClick(sender, e)
    End Sub
    Private Sub OpenFilesButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenFilesButton.Click
        OnOpenFilesClick(sender, e)
    End Sub
    ''' <summary>
    ''' The second deck's rewind and cue menu items reuse the button handlers, including their
    ''' loaded-deck checks.
    ''' </summary>
    Private Sub RewindMenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RewindMenuItem2.Click
        RewindButton2_Click(sender, e)
    End Sub
    Private Sub CueMenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CueMenuItem2.Click
        CueButton2_Click(sender, e)
    End Sub
    Private Sub PreviousButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PreviousButton.Click
        OnPreviousClick(sender, e)
    End Sub
    Private Sub StopButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StopButton.Click
        OnStopClick(sender, e)
    End Sub
    Private Sub PauseDeckMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PauseDeckMenuItem1.Click
        PauseButton1_Click(sender, e)
    End Sub
    ''' <summary>
    ''' OpenMenuItem6 shares this handler, so it also stops deck 0.
    ''' </summary>
    Private Sub StopDeckMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StopDeckMenuItem1.Click, OpenMenuItem6.Click
        StopButton1_Click(sender, e)
    End Sub
    ''' <summary>
    ''' ClearMenuItem3 is wired to deck 0's output device assignment through the button handler.
    ''' </summary>
    Private Sub OnOutputDeviceFirstDeck(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearMenuItem3.Click
        OutputDeviceButton1_Click(sender, e)
    End Sub
    ''' <summary>
    ''' A press of any mouse button on PlayerPanel or CounterButton1 resets Globals.ReadyCount to 0.
    ''' </summary>
    Private Sub OnClearReadyCount(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PlayerPanel.MouseDown, CounterButton1.MouseDown
        Globals.ReadyCount = 0
    End Sub
    ''' <summary>
    ''' A press on RepeatButton or BrowseButton5 sets the count to exactly 1 rather than adding to
    ''' it.
    ''' </summary>
    Private Sub RepeatButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RepeatButton.MouseDown, BrowseButton5.MouseDown
        Globals.ReadyCount = 1
    End Sub
    ''' <summary>
    ''' These handlers route menu items to the first deck's transport buttons: ExitMenuItem2 plays,
    ''' PrintMenuItem3 rewinds and SaveMenuItem6 cues.
    ''' </summary>
    Private Sub OnPlayFirstDeck(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitMenuItem2.Click
        PlayButton1_Click(sender, e)
    End Sub
    Private Sub OnRewindFirstDeck(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintMenuItem3.Click
        RewindButton1_Click(sender, e)
    End Sub
    Private Sub OnCueFirstDeck(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveMenuItem6.Click
        CueButton1_Click(sender, e)
    End Sub
    Private Sub OnJumpToEndFirstDeck(ByVal sender As Object, ByVal e As System.EventArgs)
        JumpToEndButton1_Click(sender, e)
    End Sub
    ''' <summary>
    ''' First-deck counterpart of LoadProgressBar_MouseDown, using FirstLoadProgressBar's width and
    ''' channel 0's length in the same proportion.
    ''' </summary>
    Private Sub FirstLoadProgressBar_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FirstLoadProgressBar.MouseDown
        If Not IsDeckLoaded(0) Then
            Return
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            Dim position As Integer = CInt(e.X / FirstLoadProgressBar.Width * Globals.ChannelLengths(0))
            SeekPlayer(0, position)
            If Globals.ChannelsEnabled(0) Then
                Globals.ChannelWaitPositions(0) = position
            End If
        End If
    End Sub
    Private Sub OnResetFirstDeck(ByVal sender As Object, ByVal e As System.EventArgs)
        ResetButton1_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Rewinding is a seek to 0 on a loaded deck. It does not touch the wait position, so a later
    ''' nudge on an enabled channel still starts from the old wait value.
    ''' </summary>
    Private Sub RewindButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RewindButton1.Click
        If Not IsDeckLoaded(0) Then
            Return
        End If
        SeekPlayer(0, 0)
    End Sub
    ''' <summary>
    ''' Seeks to the deck's start marker. A negative marker means none is set, and the user instead
    ''' gets a log message built from part of the channel's path with an apostrophe appended.
    ''' </summary>
    Private Sub JumpToCue(ByVal deck As Integer)
        If Not IsDeckLoaded(deck) Then
            Return
        End If
        If (Globals.ChannelStartMarkers(deck) < 0) Then
            QueueLogMessage(UiText.NoCueMessage & Globals.Utility.GetPathPart(Globals.ChannelNames(deck), False, 0, True, False) & "'")
        Else
            SeekPlayer(deck, Globals.ChannelStartMarkers(deck))
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as JumpToCue, using the end marker array and its own message.
    ''' </summary>
    Private Sub JumpToMarker(ByVal deck As Integer)
        If Not IsDeckLoaded(deck) Then
            Return
        End If
        If (Globals.ChannelEndMarkers(deck) < 0) Then
            QueueLogMessage(UiText.NoMarkerMessage & Globals.Utility.GetPathPart(Globals.ChannelNames(deck), False, 0, True, False) & "'")
        Else
            SeekPlayer(deck, Globals.ChannelEndMarkers(deck))
        End If
    End Sub
    ''' <summary>
    ''' Seeks to the point that lies the fade distance before the end: length - fade + 1. With
    ''' length 10000 and fade 500, the seek goes to 9501. A negative fade distance means none is set
    ''' and is logged instead of seeking.
    ''' </summary>
    Private Sub JumpToEndOffset(ByVal deck As Integer)
        If Not IsDeckLoaded(deck) Then
            Return
        End If
        If (Globals.ChannelFadeDistances(deck) < 0) Then
            QueueLogMessage(UiText.NoEndMarkerMessage & Globals.Utility.GetPathPart(Globals.ChannelNames(deck), False, 0, True, False) & "'")
        Else
            SeekPlayer(deck, (Globals.ChannelLengths(deck) - Globals.ChannelFadeDistances(deck)) + 1)
        End If
    End Sub
    Private Sub CueButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CueButton1.Click
        JumpToCue(0)
    End Sub
    ''' <summary>
    ''' Asks for confirmation only while deck 0 is playing, and a No answer cancels. In any other
    ''' player state the jump goes ahead without asking, and JumpToEndOffset then does its own
    ''' loaded check.
    ''' </summary>
    Private Sub JumpToEndButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles JumpToEndButton1.Click
        If ActivePlayer.GetPlayerStatus(0) = AudioDjStudio.enumPlayerStatus.SOUND_PLAYING Then
            Dim answer As MsgBoxResult
            answer = MsgBox(UiText.ConfirmJumpWhilePlaying, MsgBoxStyle.Question + MsgBoxStyle.YesNo, UiText.ConfirmTitle)
            If (answer = MsgBoxResult.No) Then
                Return
            End If
        End If
        JumpToEndOffset(0)
    End Sub
    ''' <summary>
    ''' Deck 0's play, pause, stop, reset and output device buttons each pass index 0 to a shared
    ''' player helper.
    ''' </summary>
    Private Sub PlayButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PlayButton1.Click
        PlayPlayer(0)
    End Sub
    Private Sub PauseButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PauseButton1.Click
        PausePlayer(0)
    End Sub
    Private Sub StopButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StopButton1.Click
        StopDeck(0)
    End Sub
    Private Sub ResetButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ResetButton1.Click
        ResetDeck(0, False, True)
    End Sub
    Private Sub OutputDeviceButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutputDeviceButton1.Click
        AssignOutputDevice(0)
    End Sub
    ''' <summary>
    ''' Second-deck rewind, with the same loaded check and seek to 0 as RewindButton1_Click.
    ''' </summary>
    Private Sub RewindButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RewindButton2.Click
        If Not IsDeckLoaded(1) Then
            Return
        End If
        SeekPlayer(1, 0)
    End Sub
    ''' <summary>
    ''' Second-deck cue, using JumpToCue with index 1 so the same unset-marker message applies.
    ''' </summary>
    Private Sub CueButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CueButton2.Click
        JumpToCue(1)
    End Sub
End Class
