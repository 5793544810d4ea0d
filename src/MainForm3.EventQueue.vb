' Drives two playback decks and the auxiliary players from timers. Each update tick runs
' UpdateDeckState, which works out countdowns for each deck, picks the current deck and the
' waiting one, starts automatic crossfades and seeks, and drains queues filled elsewhere.
' ProcessAppMessages then handles one queued app command. The refresh tick tracks idle time, fills
' empty decks, checks playlist durations one item per tick, ends break mode after a timeout, saves
' deck positions and shows queued log messages. State such as ScanCount, LoadAttempts and the
' track names is written by the update tick and read by the refresh tick.
Imports AudioDjStudio

Partial Public Class MainForm3
    Inherits System.Windows.Forms.Form

#Region "New Event Queue routines"

    ''' <summary>
    ''' Rebuilds the per-deck timing arrays from the players' live positions, then uses them and the
    ''' previous tick's ScanCount and LoadAttempts to decide seeks, crossfades and preview playback.
    ''' After that it chooses the current deck for the next tick and handles one step of each
    ''' pending queue.
    ''' </summary>
    Private Sub UpdateDeckState()

        ' Counts the auxiliary players still playing in the loop near the end. The count becomes
        ' ActiveButtonIndex.
        Dim active_players As Integer

        For c As Integer = 0 To 1

            ' Every countdown below is measured from this position, so it is read first. Later
            ' steps in this tick also use this value, not a fresh one.
            ChannelPositions(c) = ActivePlayer.GetCurrentPos(c)
            ' Clamped at zero below. For example, 180000 - 5000 - 60000 = 115000. ChannelFadeCountdowns(c)
            ' <= 0 is what later triggers the crossfade.
            ChannelFadeCountdowns(c) = ChannelLengths(c) - ChannelFadeDistances(c) - ChannelPositions(c)
            If ChannelFadeCountdowns(c) < 0 Then ChannelFadeCountdowns(c) = 0

            ' A negative ChannelEndMarkers means no marker is set. Otherwise the level counts down to
            ' the marker, then switches to ChannelFadeCountdowns once the position passes it.
            If ChannelEndMarkers(c) >= 0 Then
                ' Distance still to go to the end marker. It turns negative once the position has
                ' passed the marker.
                ChannelEndCountdowns(c) = ChannelEndMarkers(c) - ChannelPositions(c)

                If ChannelPositions(c) > ChannelEndMarkers(c) Then

                    ChannelNextPointCountdowns(c) = ChannelFadeCountdowns(c)

                Else

                    ChannelNextPointCountdowns(c) = ChannelEndCountdowns(c)

                End If

            Else

                ChannelEndCountdowns(c) = 0
                ChannelNextPointCountdowns(c) = ChannelFadeCountdowns(c)

            End If
            ' Difference between the duration the player reports now and the stored
            ' ChannelLengths. For example, 181000 reported against 180000 stored gives 1000. It is
            ' zero for a deck with nothing ready.
            If IsPlayerReady(c) Then
                Dim sound_duration As Integer = ActivePlayer.GetSoundDuration(c)

                ChannelLengthDrifts(c) = sound_duration - ChannelLengths(c)

            Else

                ChannelLengthDrifts(c) = 0

            End If

        Next
        ' FadeStep is the time left until the next cue point, as seen from the current deck
        ' ScanCount. It is -1 when no deck has been chosen yet. ScanCount and LoadAttempts still
        ' hold the values chosen on the previous tick, because they are recomputed further down.
        If ScanCount >= 0 Then
            If (ChannelEndMarkers(ScanCount) >= 0) And (ChannelPositions(ScanCount) < ChannelEndMarkers(ScanCount)) Then
                FadeStep = ChannelNextPointCountdowns(ScanCount)
            Else
                ' The current deck has passed its ChannelEndMarkers marker or has none, so the next
                ' deck's level is added, but only if that deck has its own marker (ChannelEndMarkers
                ' >= 0).
                FadeStep = ChannelNextPointCountdowns(ScanCount)

                ' LoadAttempts is -1 when the other deck is not ready, so the sum is skipped.
                If (LoadAttempts >= 0) Then
                    If ChannelEndMarkers(LoadAttempts) >= 0 Then
                        FadeStep = FadeStep + ChannelNextPointCountdowns(LoadAttempts)
                    End If
                End If
            End If
        Else
            FadeStep = -1
        End If

        ' Fires while FadeStep lies in the window from ScrollOffset - 1000 to ScrollOffset. For
        ' example, with ScrollOffset 5000 it fires for FadeStep 4000 through 5000. It also needs
        ' no auxiliary player counted as playing last tick, a non-empty SearchText and the
        ' checkbox set.
        If FadeStep >= 0 And ActiveButtonIndex = 0 And Len(SearchText) > 0 And FadeStep <= ScrollOffset And FadeStep + 1000 >= ScrollOffset And chkPlayPrev.Checked Then
            If ActivePlayer.GetPlayerStatus(0) = enumPlayerStatus.SOUND_PLAYING Or (ActivePlayer.GetPlayerStatus(1) = enumPlayerStatus.SOUND_PLAYING) Then
                ' The first four characters of SearchText hold two two-digit fields. "0312" gives
                ' time slot 3 and mini-player slot 12. Val gives 0 for a field that is not
                ' numeric.
                Dim gridNo As String = Mid(SearchText, 1, 4)
                Dim timeSlot As Integer = Val(Mid(gridNo, 1, 2))
                Dim miniPlayerSlot As Integer = Val(Mid(gridNo, 3, 2))
                PlayClip(GridTitles(timeSlot, miniPlayerSlot))
                ' The queued entry is cleared right after it plays, so later ticks inside the same
                ' window do not play it again.
                ClearQueued(timeSlot, miniPlayerSlot, True)
            End If
        End If

        If ChannelsEnabled(0) Then
            ' Skips to the next cart only once playback has overrun ChannelWaitPositions by more than
            ' 2000. A cutoff of 60000 acts only after position 62000. A negative cutoff disables
            ' this.
            If ChannelWaitPositions(0) >= 0 And ActivePlayer.GetPlayerStatus(0) = enumPlayerStatus.SOUND_PLAYING And ChannelPositions(0) > ChannelWaitPositions(0) + 2000 Then
                ' Jumps back to the wait position, so the deck keeps replaying from there while
                ' the condition holds.
                SeekPlayer(0, ChannelWaitPositions(0))
            End If
        End If

        If ChannelsEnabled(1) Then
            If ChannelWaitPositions(1) >= 0 And ActivePlayer.GetPlayerStatus(1) = enumPlayerStatus.SOUND_PLAYING And ChannelPositions(1) > ChannelWaitPositions(1) + 2000 Then
                SeekPlayer(1, ChannelWaitPositions(1))
            End If
        End If

        ' With no deck playing, ScanCount keeps pointing at a ready deck. It is set to the first
        ' ready deck when unset and moves to the other deck only if that one is ready. While any
        ' deck plays, the playing deck becomes current.
        If (Not ActivePlayer.GetPlayerStatus(0) = enumPlayerStatus.SOUND_PLAYING) And (Not ActivePlayer.GetPlayerStatus(1) = enumPlayerStatus.SOUND_PLAYING) Then

            If ScanCount < 0 Then

                If IsPlayerReady(0) Then
                    ScanCount = 0
                ElseIf IsPlayerReady(1) Then
                    ScanCount = 1
                End If

            End If

            ' Deck 0 has been emptied but deck 1 is loaded, so deck 1 becomes current.
            If ScanCount = 0 And (Not IsPlayerReady(0)) AndAlso IsPlayerReady(1) Then
                ScanCount = 1
            End If

            ' If neither deck is ready, ScanCount stays 1.
            If ScanCount = 1 And (Not IsPlayerReady(1)) Then
                If IsPlayerReady(0) Then
                    ScanCount = 0
                End If

            End If

        Else

            If ActivePlayer.GetPlayerStatus(0) = enumPlayerStatus.SOUND_PLAYING And (Not ActivePlayer.GetPlayerStatus(1) = enumPlayerStatus.SOUND_PLAYING) Then
                ScanCount = 0
            ElseIf (Not ActivePlayer.GetPlayerStatus(0) = enumPlayerStatus.SOUND_PLAYING) And ActivePlayer.GetPlayerStatus(1) = enumPlayerStatus.SOUND_PLAYING Then
                ScanCount = 1
            Else
                ' Both decks are playing, as during a crossfade. The deck with the lower position
                ' is chosen: positions 3000 and 170000 make deck 0 current.
                If ChannelPositions(0) < ChannelPositions(1) Then
                    ScanCount = 0
                Else
                    ScanCount = 1
                End If

            End If

        End If

        Dim inactive_deck_index As Integer
        If ScanCount = 0 Then
            inactive_deck_index = 1
        ElseIf ScanCount = 1 Then
            inactive_deck_index = 0
        End If

        ' The waiting deck is -1 when it has nothing ready. Code that indexes arrays with
        ' LoadAttempts checks for >= 0 first.
        If IsPlayerReady(inactive_deck_index) = False Then
            inactive_deck_index = -1
        End If

        LoadAttempts = inactive_deck_index

        ' Automatic crossfade. It needs more than 10 update ticks since the last one, a ready
        ' waiting deck that is not playing, and a playing current deck whose fade countdown has
        ' reached 0.
        If ((chkPlayPrev.Checked) And (LastFadeDuration > 10) And (LoadAttempts >= 0)) Then

            If ((ActivePlayer.GetPlayerStatus(LoadAttempts) <> enumPlayerStatus.SOUND_PLAYING) And (ActivePlayer.GetPlayerStatus(ScanCount) = enumPlayerStatus.SOUND_PLAYING)) Then

                If ChannelFadeCountdowns(ScanCount) <= 0 Then

                    If (IsPlayerReady(LoadAttempts)) Then
                        ToggleCrossfade()
                        ' Resetting the tick counter to 0 blocks another crossfade until
                        ' OnUpdateTick has counted it past 10 again. This stops the fade from
                        ' firing on each tick while the countdown stays at 0.
                        LastFadeDuration = 0

                    End If

                End If
            End If

        End If

        If ScanCount >= 0 Then

            ' CurrentTrackName is non-empty only while the current deck is actually playing a
            ' named track. OnRefreshTick turns it into a tooltip.
            If Not ChannelNames(ScanCount) = "" And ActivePlayer.GetPlayerStatus(ScanCount) = enumPlayerStatus.SOUND_PLAYING Then

                CurrentTrackName = ChannelNames(ScanCount)
            Else
                CurrentTrackName = ""
            End If
        Else

            CurrentTrackName = ""

        End If

        If LoadAttempts >= 0 Then
            ' PreviousTrackName is filled only when there is also a current track. The second
            ' tooltip therefore stays on its 'no track' text whenever the first one does.
            If Not ChannelNames(LoadAttempts) = "" And Not CurrentTrackName = "" Then
                PreviousTrackName = ChannelNames(LoadAttempts)
            Else
                PreviousTrackName = ""
            End If
        Else
            PreviousTrackName = ""
        End If

        ' A SelectedKeyIndex above -1 is a key assignment waiting to be saved for the binding slot
        ' KeyIndexOffset, which ShowTrackMenu sets. The value 0 means the binding was cleared.
        ' Setting it back to -1 afterwards makes each assignment get saved and logged once.
        If SelectedKeyIndex > -1 Then

            SettingsStore.WriteSetting(UiText.KeyBindingSetting, SelectedKeyIndex, KeyIndexOffset, -1, -1)
            If SelectedKeyIndex = 0 Then
                QueueLogMessage(UiText.KeyClearedPrefix & KeyBindings(KeyIndexOffset) & UiText.KeyClearedSuffix)
            Else
                QueueLogMessage(UiText.KeyAssignedPrefix & KeyBindings(KeyIndexOffset) & UiText.KeyAssignedInfix & KeyCodes.GetKeyDisplayText(SelectedKeyIndex) & "'")
            End If
            SelectedKeyIndex = -1

            ' Tooltips and playlist buttons show the key bindings, so both are refreshed after a
            ' change.
            SetAllToolTips()

            RefreshPlaylistButtons()

        End If

        ' Handles one queued rename per tick. An entry must split on "|" into exactly two fields,
        ' which go in that order to both renaming routines. Entries with any other number of
        ' fields are dropped.
        If RenamedFiles.Count > 0 Then

            Dim next_app_cmd As String = RenamedFiles.Dequeue
            Dim next_app_cmd_lines() As String = Split(next_app_cmd, "|")
            If next_app_cmd_lines.Length = 2 Then
                ChangeColumnCategoryName(next_app_cmd_lines(0), next_app_cmd_lines(1))
                ChangeSceneFileCategoryName(next_app_cmd_lines(0), next_app_cmd_lines(1))
            End If

        End If

        ' Unlike the other queues, this one is drained fully in one tick. Control words act at
        ' once on list ItemCount, in queue order. Every other entry is joined with a trailing "|"
        ' and added in one call at the end. For example, "a.mp3", the clear command, "b.mp3" first
        ' clears the list, then adds "a.mp3|b.mp3|".
        If PendingTracks.Count > 0 Then
            Dim resp_listno As String = ""
            Dim resp_oneName As String = ""
            While Not PendingTracks.Count = 0
                resp_oneName = PendingTracks.Dequeue

                If resp_oneName = UiText.ClearListCommand Then
                    PlaylistViews(ItemCount).Items.Clear()
                ElseIf resp_oneName = UiText.SelectListCommand Then

                    MainTabs.SelectedIndex = ItemCount
                ElseIf resp_oneName = UiText.SaveListCommand Then
                    SaveListToSetting(ItemCount)
                Else
                    resp_listno = resp_listno & resp_oneName & "|"
                End If
            End While

            AddFilesToList(resp_listno, -1, NewItemPosition.Bottom, ItemCount, False, False)
            UpdateSelectionSummary()

        End If

        If PendingKeyEvents.Count > 0 Then
            ' One key event per tick. The dequeued object is passed both as the sender and, after
            ' a cast, as the event args. Anything that is not a KeyEventArgs makes CType throw
            ' InvalidCastException.
            Dim pending_key As Object = PendingKeyEvents.Dequeue
            HandleShortcutKeyDown(pending_key, CType(pending_key, KeyEventArgs))

        End If

        ' Eases RetryAttempts toward ErrorCount: down by 5 or up by 8 per tick, never past the
        ' target. From 20 toward 0 it goes 15, 10, 5, 0, and from 0 toward 20 it goes 8, 16, 20.
        ' The value before the step is kept so the volume check below can see whether it moved.
        Dim desired_list0_height As Integer = RetryAttempts
        If RetryAttempts > ErrorCount Then
            RetryAttempts = RetryAttempts - 5
            If RetryAttempts < ErrorCount Then
                RetryAttempts = ErrorCount
            End If
        ElseIf RetryAttempts < ErrorCount Then
            RetryAttempts = RetryAttempts + 8
            If RetryAttempts > ErrorCount Then
                RetryAttempts = ErrorCount
            End If

        End If

        ' Same easing for WarningCount toward PendingUpdates. PendingUpdates is reset to 0 at the
        ' end of this method once no auxiliary player plays, so WarningCount then steps back down
        ' on later ticks.
        Dim list0_height As Integer = WarningCount

        If WarningCount > PendingUpdates Then

            WarningCount = WarningCount - 5
            If WarningCount < PendingUpdates Then
                WarningCount = PendingUpdates
            End If
        ElseIf WarningCount < PendingUpdates Then

            WarningCount = WarningCount + 8
            If WarningCount > PendingUpdates Then
                WarningCount = PendingUpdates
            End If

        End If

        ' The volumes are applied when either value moved this tick, the last step back to 0 too.
        If Not list0_height = WarningCount Or Not desired_list0_height = RetryAttempts Then
            UpdatePlayerVolumes()
        End If

        ' Clears the text and artist label of each auxiliary player that has stopped, and counts
        ' those still playing. The count feeds the preview check and the idle counter on the next
        ' ticks.
        For c As Integer = 0 To DisplayTexts.GetUpperBound(0)

            If Len(DisplayTexts(c)) > 0 Then

                If AuxiliaryPlayer.GetPlayerStatus(c) <> enumPlayerStatus.SOUND_PLAYING Then
                    DisplayTexts(c) = ""
                    RefreshArtistLabel(c)
                Else
                    active_players = active_players + 1
                End If

            End If

        Next
        ActiveButtonIndex = active_players
        If ActiveButtonIndex = 0 Then
            PendingUpdates = 0
        End If

    End Sub

    ''' <summary>
    ''' Handles at most one queued command per tick, in the form "command|arg1|arg2". The first
    ''' field is converted to AppCommand, and the branch chosen decides how many fields must follow:
    ''' the add and send commands read field 1, and the specific-list add also reads field 2. If a
    ''' command has fewer fields than its branch reads, indexing listno throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Private Sub ProcessAppMessages()

        If MainCommandQueue.Count > 0 Then

            Dim resp_command As String = MainCommandQueue.Dequeue

            Dim listno() As String = Split(resp_command, "|")
            Dim MQ_command As AppCommand = listno(0)
            If MQ_command = AppCommand.App_UpdateMainCaption Then

                UpdateTitle()

            ElseIf MQ_command = AppCommand.App_ForceClose Then
                ' IsPaused is set before Close, so it already holds when the closing code runs.
                IsPaused = True
                Me.Close()

            ElseIf MQ_command = AppCommand.App_AddToActiveList Then

                ' The target list is the index saved in the active-list setting, read at the time
                ' the command is handled.
                Dim stepper As Integer = SettingsStore.ReadSetting(UiText.ActiveListSetting, -1, -1, -1)
                AddFilesToList(listno(1), -1, NewItemPosition.Bottom, stepper, True, True)

            ElseIf MQ_command = AppCommand.App_AddToSpecificList Then

                AddFilesToList(listno(1), -1, NewItemPosition.Bottom, Val(listno(2)), True, True)
            ElseIf MQ_command = AppCommand.App_SendNextTrackToMiniPlayer Then

                ' Field 1 picks the target mini-player. The first item is taken from PopFirstItem
                ' and passed along.
                CommandQueue.SendCommand(AppCommand.MiniPlayer_LoadNextTrack, WindowKind.MiniPlayer_DJ, Val(listno(1)), PopFirstItem(), "", "", "")
            End If

        End If

    End Sub

    ''' <summary>
    ''' Shared by both timers. Deck state is updated before messages are handled, so commands see
    ''' this tick's positions and ScanCount.
    ''' </summary>
    Private Sub OnUpdateTick(ByVal sender As Object, ByVal e As System.EventArgs) Handles UpdateTimer.Tick, MainTimer.Tick

        ' Ticks since the last automatic crossfade or auto-next start, which wait for more than 10.
        If LastFadeDuration <= 10 Then LastFadeDuration += 1
        UpdateDeckState()
        ProcessAppMessages()

    End Sub

    ''' <summary>
    ''' Runs the slower housekeeping tasks. It reads the CurrentTrackName, PreviousTrackName and
    ''' per-deck positions that UpdateDeckState last wrote.
    ''' </summary>
    Private Sub OnRefreshTick(ByVal sender As Object, ByVal e As System.EventArgs) Handles RefreshTimer3.Tick

        ' CursorPosition counts refresh ticks in which nothing plays, neither deck nor auxiliary
        ' player. Any playback resets it to 0.
        If ActiveButtonIndex = 0 And Not ActivePlayer.GetPlayerStatus(0) = enumPlayerStatus.SOUND_PLAYING And Not ActivePlayer.GetPlayerStatus(1) = enumPlayerStatus.SOUND_PLAYING Then
            CursorPosition = CursorPosition + 1
        Else
            CursorPosition = 0
        End If

        Dim adv_scroll_speed As Integer = SettingsStore.ReadSetting(UiText.IdleReloadIntervalSetting, -1, -1, -1)
        ' After that many idle ticks the decks are reloaded, and the counter restarts from 0. A
        ' setting of 30 reloads after 30 idle ticks, and a setting of 0 or below turns this off.
        If adv_scroll_speed > 0 And CursorPosition >= adv_scroll_speed Then
            CursorPosition = 0

            QueueLogMessage(UiText.IdleReloadMessage)

            AutoLoadDecks(False)

        End If

        If ADCopyTextCommand.Checked And Not IsScanning Then

            Dim resp_filename As String

            ' Each deck with nothing ready takes the next item from PopFirstItem. An empty result
            ' leaves the deck as it is.
            For c As Integer = 0 To 1

                If IsPlayerReady(c) = False Then

                    resp_filename = PopFirstItem()

                    If Len(resp_filename) > 0 Then
                        LoadPlayer(c, resp_filename, SettingsStore.ReadSetting(UiText.AutoLoadModeSetting, -1, -1, -1), False)
                    End If
                End If

            Next

        End If

        ' Background duration check. ActiveChannelCount is the list and BufferedCount the item
        ' within it. Past the end of a list, the check moves to the next list at item 0, and after
        ' the last list it wraps to list 0. If list 0 has 3 items and BufferedCount is 3, the
        ' check moves to list 1, item 0. An empty list is passed over on the next tick.
        If BufferedCount > PlaylistViews(ActiveChannelCount).Items.Count - 1 Then
            ActiveChannelCount = ActiveChannelCount + 1
            BufferedCount = 0

        End If
        If ActiveChannelCount > PlaylistViews.GetUpperBound(0) Then
            ActiveChannelCount = 0

        End If

        If ActiveChannelCount <= PlaylistViews.GetUpperBound(0) Then
            If BufferedCount <= PlaylistViews(ActiveChannelCount).Items.Count - 1 Then
                ' While SaveWorker runs, the item is neither checked nor passed, so the check
                ' waits on the same item.
                If SaveWorker.IsBusy = False Then

                    Dim track_duration As Integer
                    track_duration = PlayStats.GetDuration(PlaylistViews(ActiveChannelCount).Items(BufferedCount).SubItems(1).Text)

                    If track_duration = 0 Then

                        ' SkipCurrentCart reads ActiveChannelCount and BufferedCount, so it must
                        ' run before BufferedCount is incremented.
                        SkipCurrentCart()

                    End If

                    BufferedCount = BufferedCount + 1
                End If
            End If
        End If

        Dim breaktime_wait_before_skip As Integer = SettingsStore.ReadSetting(UiText.BreakTimeoutSetting, -1, -1, -1)

        ' ProgressValue counts refresh ticks while the break is active and the timeout is
        ' positive. When the count reaches the timeout, break mode is written off and playback
        ' state is applied with IsLocked set around the call.
        If breaktime_wait_before_skip > 0 AndAlso SettingsStore.ReadSetting(UiText.BreakActiveSetting, -1, -1, -1) = True Then

            ProgressValue = ProgressValue + 1
            If ProgressValue >= breaktime_wait_before_skip Then

                SettingsStore.WriteSetting(UiText.BreakModeSetting, False, -1, -1, -1)
                IsLocked = True
                ApplyPlaybackState(False, False)

                IsLocked = False

                QueueLogMessage(UiText.BreakEndedMessage)

            End If

        End If

        ' Saves the live position of each ready, playing deck on every refresh tick, using the
        ' position UpdateDeckState last read.
        For c As Integer = 0 To 1

            If IsPlayerReady(c) = True Then
                If ActivePlayer.GetPlayerStatus(c) = enumPlayerStatus.SOUND_PLAYING Then

                    SettingsStore.WriteSetting(UiText.DeckPositionSetting, ChannelPositions(c), c, -1, -1)
                End If
            End If

        Next

        ' The tooltips show the file part of the current and previous track names, or fixed text
        ' when a name is empty.
        Dim deck0_curr_filename_status As String = UiText.NoCurrentTrackTip
        If Not CurrentTrackName = "" Then
            deck0_curr_filename_status = UiText.CurrentTrackTipPrefix & Utility.GetPathPart(CurrentTrackName, False, 0, True, True)
        End If
        RedoMenuItem3.ToolTipText = deck0_curr_filename_status
        Dim deck1_curr_filename_status As String = UiText.NoNextTrackTip
        If Not PreviousTrackName = "" Then
            deck1_curr_filename_status = UiText.NextTrackTipPrefix & Utility.GetPathPart(PreviousTrackName, False, 0, True, True)
        End If
        CutMenuItem.ToolTipText = deck1_curr_filename_status

        ReloadFolders()

        ' Background length loading and the status line run last, after this tick has queued its
        ' own log messages.
        LoadFilesLengthInBackground()
        UpdateStatusText()

    End Sub

    ''' <summary>
    ''' Marks the list item that the duration check is on with DefaultStatus when its file is there
    ''' but measured 0 ms, so it is passed over like other entries that cannot be played. A
    ''' missing file is left to ReloadFolders.
    ''' </summary>
    Private Sub SkipCurrentCart()
        ' Uses the list and item indexes as they stand when OnRefreshTick calls this, which is
        ' before it moves BufferedCount on.
        Dim item As ListViewItem = PlaylistViews(ActiveChannelCount).Items(BufferedCount)
        If FileUtils.FileExists(item.SubItems(1).Text) Then item.Text = DefaultStatus
    End Sub

    ''' <summary>
    ''' A message already waiting in the queue is not added again. Each message is queued with the
    ''' time it arrived, in a parallel queue. UpdateStatusText dequeues both together, so the two
    ''' queues stay in step.
    ''' </summary>
    Private Sub QueueLogMessage(ByVal message As String)
        If Not PendingMiniPlayerQueue.Contains(message) Then
            PendingMiniPlayerQueue.Enqueue(message)
            PendingSampleQueue.Enqueue(Now)
        End If
    End Sub
    ''' <summary>
    ''' Shows at most one queued message per call. A new message replaces the label only after 5
    ''' calls have passed since the last change, or at once when the label is empty. An empty queue
    ''' clears the label the same way, so the next message can then appear on the next call.
    ''' </summary>
    Private Sub UpdateStatusText()

        TickCount = TickCount + 1
        Dim active_since As DateTime
        If TickCount >= 5 Or rs_open_mp3_filename.Text = "" Then
            Dim newestmessage As String = ""
            Dim popup As String = ""

            If PendingMiniPlayerQueue.Count > 0 Then
                popup = PendingMiniPlayerQueue.Dequeue
                active_since = PendingSampleQueue.Dequeue
                Dim sec_diff As Integer = DateDiff(DateInterval.Second, active_since, Now)
                ' A message that waited 5 seconds or more gets its age appended, unless it already
                ' contains the age marker. For example, a message queued at 10:00:00 and shown at
                ' 10:00:07 shows 7.
                If sec_diff >= 5 And InStr(popup, UiText.AgeMarker, CompareMethod.Binary) = 0 Then
                    newestmessage = popup & UiText.AgePrefix & sec_diff.ToString & UiText.AgeSuffix
                Else
                    newestmessage = popup
                End If

            End If

            If Not newestmessage = rs_open_mp3_filename.Text Then

                rs_open_mp3_filename.Text = newestmessage
                TickCount = 0
                If Len(newestmessage) > 0 Then
                    If Len(ContentTextBox.Text) > 0 Then
                        ContentTextBox.Text = UiText.LogLineSeparator & ContentTextBox.Text
                    End If
                    ' The log gets the newest entry on top, stamped with the time it was queued
                    ' and without the age suffix. A separator goes in only when the log already
                    ' has text.
                    ContentTextBox.Text = Format(active_since, UiText.LogTimeFormat) & " " & popup & ContentTextBox.Text

                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Only a right click does anything. Index 8 is refused with a message and a negative index
    ''' only logs a message. Any other index is saved as KeyIndexOffset for the key assignment that
    ''' UpdateDeckState later saves, and then SessionHistory2 is shown and brought to front.
    ''' </summary>
    Private Sub ShowTrackMenu(ByVal index As Integer, ByVal e As System.Windows.Forms.MouseEventArgs)

        If e.Button = MouseButtons.Right Then

            If index = 8 Then
                QueueLogMessage(UiText.ReservedKeyPrefix & KeyBindings(index) & UiText.ReservedKeySuffix)
            ElseIf index < 0 Then
                QueueLogMessage(UiText.NoMenuMessage)

            Else

                KeyIndexOffset = index
                SessionHistory2.Show()
                SessionHistory2.BringToFront()

            End If

        End If

    End Sub
    ''' <summary>
    ''' Each of these panel handlers passes -1, so a right click on any of these panels only queues
    ''' the no-menu message.
    ''' </summary>
    Private Sub OnPanelMouseDown01(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel01.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown02(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel02.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown03(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel03.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown04(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel04.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown05(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel05.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown06(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel06.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown07(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel07.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown08(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel08.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown09(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel09.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown10(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel10.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown11(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel11.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown12(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel12.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown13(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel13.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown14(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel14.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown15(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel15.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown16(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel16.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown17(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel17.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown18(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel18.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown19(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel19.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown20(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel20.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown21(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel21.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown22(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel22.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown23(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel23.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown24(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel24.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown25(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel25.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown26(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel26.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown27(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel27.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown28(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel28.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown29(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel29.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown30(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel30.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown31(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel31.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown32(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel32.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown33(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel33.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown34(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel34.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown35(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel35.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown36(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel36.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown37(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel37.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown38(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel38.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown39(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel39.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown40(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel40.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown41(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel41.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown42(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel42.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown43(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel43.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown44(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel44.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown45(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel45.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown46(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel46.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown47(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel47.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown48(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel48.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown49(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel49.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown50(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel50.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown51(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel51.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown52(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel52.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown53(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel53.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown54(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel54.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown55(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel55.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown56(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel56.MouseDown
        ShowTrackMenu(-1, e)
    End Sub
    Private Sub OnPanelMouseDown57(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel57.MouseDown
        ShowTrackMenu(-1, e)
    End Sub

#End Region

End Class
