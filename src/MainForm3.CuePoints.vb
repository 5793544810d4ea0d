' Routes drag-and-drop events from the numbered drop panels, the library panels and the queue list
' to a few shared handlers, and manages each channel's start, end and fade cue points. Cue values
' live in Globals arrays indexed by channel and are also written to PlayStats under the channel's
' track name. A value of -1 means not set and -2 means silence detection is pending. Detection
' methods mark the pending slots, refresh the slot panel, record the seek mode and then ask
' ActivePlayer to find silence using thresholds read from settings. Apply methods check a new
' value against the other cue points, and clear methods check that the slot is set, before they
' store, refresh the panel and queue a log line. Buttons for channels 0 and 1 call these methods
' with a fixed index, and menu items go through the matching button handler.
Partial Public Class MainForm3
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private Sub QueueDropList_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles QueueDropList.DragOver
        ' QueueDropList gets only a DragOver handler here. It shares OnDragOverSuggestions with
        ' the drop panels, so a change there affects both.
        OnDragOverSuggestions(sender, e)
    End Sub

    Private Sub DropPanel1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel1.DragDrop
        ' Each numbered drop panel wires three events the same way: DragEnter goes to
        ' OnDragOverTrackList, DragOver to OnDragOverSuggestions and DragDrop to
        ' OnDropIntoPlaylist. Sender and event arguments pass through unchanged, so one shared
        ' method serves every panel. A new panel needs all three handlers to behave like the
        ' others.
        OnDropIntoPlaylist(sender, e)
    End Sub

    Private Sub DropPanel1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel1.DragEnter
        ' Entry and movement go to different shared methods. OnDragOverTrackList runs as the drag
        ' enters, and OnDragOverSuggestions runs on each DragOver event that Windows Forms raises
        ' while the pointer moves over the panel.
        OnDragOverTrackList(sender, e)
    End Sub

    Private Sub DropPanel1_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel1.DragOver
        OnDragOverSuggestions(sender, e)
    End Sub

    Private Sub DropPanel2_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel2.DragDrop
        OnDropIntoPlaylist(sender, e)
    End Sub

    Private Sub DropPanel2_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel2.DragEnter
        OnDragOverTrackList(sender, e)
    End Sub

    Private Sub DropPanel2_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel2.DragOver
        OnDragOverSuggestions(sender, e)
    End Sub

    Private Sub DropPanel3_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel3.DragDrop
        OnDropIntoPlaylist(sender, e)
    End Sub

    Private Sub DropPanel3_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel3.DragEnter
        OnDragOverTrackList(sender, e)
    End Sub

    Private Sub DropPanel3_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel3.DragOver
        OnDragOverSuggestions(sender, e)
    End Sub

    ''' <summary>
    ''' DropPanel4's DragDrop handler is declared further down, next to DropPanel5's. Handles
    ''' clauses bind events regardless of declaration order, so the routing is the same as for the
    ''' other panels.
    ''' </summary>
    Private Sub DropPanel4_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel4.DragEnter
        OnDragOverTrackList(sender, e)
    End Sub

    Private Sub DropPanel4_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel4.DragOver
        OnDragOverSuggestions(sender, e)
    End Sub

    Private Sub DropPanel5_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel5.DragEnter
        OnDragOverTrackList(sender, e)
    End Sub

    Private Sub DropPanel5_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel5.DragOver
        OnDragOverSuggestions(sender, e)
    End Sub

    Private Sub DropPanel6_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel6.DragDrop
        OnDropIntoPlaylist(sender, e)
    End Sub

    Private Sub DropPanel6_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel6.DragEnter
        OnDragOverTrackList(sender, e)
    End Sub

    Private Sub DropPanel6_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel6.DragOver
        OnDragOverSuggestions(sender, e)
    End Sub

    Private Sub DropPanel7_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel7.DragDrop
        OnDropIntoPlaylist(sender, e)
    End Sub

    Private Sub DropPanel7_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel7.DragEnter
        OnDragOverTrackList(sender, e)
    End Sub

    Private Sub DropPanel7_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel7.DragOver
        OnDragOverSuggestions(sender, e)
    End Sub

    Private Sub DropPanel8_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel8.DragDrop
        OnDropIntoPlaylist(sender, e)
    End Sub

    Private Sub DropPanel8_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel8.DragEnter
        OnDragOverTrackList(sender, e)
    End Sub

    Private Sub DropPanel8_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel8.DragOver
        OnDragOverSuggestions(sender, e)
    End Sub

    Private Sub DropPanel9_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel9.DragDrop
        OnDropIntoPlaylist(sender, e)
    End Sub

    Private Sub DropPanel9_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel9.DragEnter
        OnDragOverTrackList(sender, e)
    End Sub

    Private Sub DropPanel9_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel9.DragOver
        OnDragOverSuggestions(sender, e)
    End Sub

    Private Sub DropPanel10_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel10.DragDrop
        OnDropIntoPlaylist(sender, e)
    End Sub

    Private Sub DropPanel10_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel10.DragEnter
        OnDragOverTrackList(sender, e)
    End Sub

    Private Sub DropPanel10_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel10.DragOver
        OnDragOverSuggestions(sender, e)
    End Sub

    Private Sub DropPanel11_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel11.DragEnter
        OnDragOverTrackList(sender, e)
    End Sub

    Private Sub DropPanel11_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel11.DragOver
        OnDragOverSuggestions(sender, e)
    End Sub

    Private Sub DropPanel12_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel12.DragEnter
        OnDragOverTrackList(sender, e)
    End Sub

    Private Sub DropPanel12_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel12.DragOver
        OnDragOverSuggestions(sender, e)
    End Sub

    ''' <summary>
    ''' DropPanel11 and DropPanel12 have their drop handlers declared after their enter and over
    ''' handlers, with the same routing as the others.
    ''' </summary>
    Private Sub DropPanel11_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel11.DragDrop
        OnDropIntoPlaylist(sender, e)
    End Sub

    Private Sub DropPanel12_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel12.DragDrop
        OnDropIntoPlaylist(sender, e)
    End Sub

    Private Sub DropPanel13_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel13.DragEnter
        OnDragOverTrackList(sender, e)
    End Sub

    Private Sub DropPanel13_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel13.DragOver
        OnDragOverSuggestions(sender, e)
    End Sub

    Private Sub DropPanel13_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel13.DragDrop
        OnDropIntoPlaylist(sender, e)
    End Sub

    Private Sub DropPanel14_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel14.DragDrop
        OnDropIntoPlaylist(sender, e)
    End Sub

    Private Sub DropPanel14_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel14.DragEnter
        OnDragOverTrackList(sender, e)
    End Sub

    Private Sub DropPanel14_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel14.DragOver
        OnDragOverSuggestions(sender, e)
    End Sub

    Private Sub DropPanel15_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel15.DragDrop
        OnDropIntoPlaylist(sender, e)
    End Sub

    Private Sub DropPanel15_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel15.DragEnter
        OnDragOverTrackList(sender, e)
    End Sub

    Private Sub DropPanel15_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel15.DragOver
        OnDragOverSuggestions(sender, e)
    End Sub

    Private Sub DropPanel16_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel16.DragDrop
        OnDropIntoPlaylist(sender, e)
    End Sub

    Private Sub DropPanel16_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel16.DragEnter
        OnDragOverTrackList(sender, e)
    End Sub

    Private Sub DropPanel16_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel16.DragOver
        OnDragOverSuggestions(sender, e)
    End Sub

    ''' <summary>
    ''' Library panels subscribe only to DragEnter in this file, and every one sends it to
    ''' OnDragOverLibrary rather than to the track-list handler.
    ''' </summary>
    Private Sub LibraryDropPanel1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles LibraryDropPanel1.DragEnter
        OnDragOverLibrary(sender, e)
    End Sub

    Private Sub LibraryDropPanel2_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles LibraryDropPanel2.DragEnter
        OnDragOverLibrary(sender, e)
    End Sub

    Private Sub LibraryDropPanel3_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles LibraryDropPanel3.DragEnter
        OnDragOverLibrary(sender, e)
    End Sub

    Private Sub LibraryDropPanel4_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles LibraryDropPanel4.DragEnter
        OnDragOverLibrary(sender, e)
    End Sub

    Private Sub LibraryDropPanel5_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles LibraryDropPanel5.DragEnter
        OnDragOverLibrary(sender, e)
    End Sub

    ''' <summary>
    ''' Same drop routing as the other numbered panels.
    ''' </summary>
    Private Sub DropPanel5_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel5.DragDrop
        OnDropIntoPlaylist(sender, e)
    End Sub

    Private Sub DropPanel4_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropPanel4.DragDrop
        OnDropIntoPlaylist(sender, e)
    End Sub

    ''' <summary>
    ''' This method is shared by all three detection methods. It stores the seek mode for the
    ''' channel, converts two silence thresholds from settings and hands them to ActivePlayer in a
    ''' single request.
    ''' </summary>
    Private Sub RequestSilenceDetection(ByVal channel As Integer, ByVal mode As Globals.SeekPosition)
        ' The mode is stored before the request is sent, so ChannelSeekModes already holds Start,
        ' End or Both for this channel when the player is asked.
        Globals.ChannelSeekModes(channel) = mode
        ' Each threshold is read as a percentage and scaled to a sample value. In Visual Basic,
        ' "/" is floating-point division, so the percentage is not truncated to 0 before scaling.
        ' With a setting of 5 and a MaxSampleValue of 30000, 5 / 100 * 30000 = 1500. CInt rounds
        ' to the nearest integer, with halves going to the even value.
        Dim startThreshold As Integer = CInt(Globals.SettingsStore.ReadSetting(UiText.StartSilenceThresholdKey, -1, -1, -1) / 100 * Globals.MaxSampleValue)
        Dim endThreshold As Integer = CInt(Globals.SettingsStore.ReadSetting(UiText.EndSilenceThresholdKey, -1, -1, -1) / 100 * Globals.MaxSampleValue)
        ' The channel is narrowed with CShort. A value outside the Short range would raise an
        ' OverflowException after the mode was already stored.
        ActivePlayer.RequestSoundSilenceDetection(CShort(channel), startThreshold, endThreshold)
    End Sub

    ''' <summary>
    ''' showMessage only decides whether log lines are queued; a channel whose player is not ready
    ''' is skipped either way. Messages show the channel one-based, so channel 0 appears as 1.
    ''' </summary>
    Private Sub DetectStartPosition(ByVal channel As Integer, ByVal showMessage As Boolean)
        If Not IsPlayerReady(channel) Then
            If showMessage Then
                QueueLogMessage(UiText.NoTrackForStartDetection & CStr(channel + 1))
            End If
            Exit Sub
        End If
        If showMessage Then
            QueueLogMessage(UiText.DetectingStartMessage & CStr(channel + 1))
        End If
        ' -2 marks the start as pending. Because it is below 0, ClearStartPosition and
        ' ShowTrackInfo treat it as not set. ApplyEndPosition's test position < -2 lets any
        ' non-negative end through while the start is pending.
        Globals.ChannelStartMarkers(channel) = -2
        ' The panel is refreshed with the pending value before the request is made.
        UpdateSlotPanel(channel)
        RequestSilenceDetection(channel, Globals.SeekPosition.Start)
    End Sub

    ''' <summary>
    ''' This follows the same steps as DetectStartPosition but asks for the End mode. It marks the
    ''' fade slot as pending, not the end marker.
    ''' </summary>
    Private Sub DetectEndPosition(ByVal channel As Integer, ByVal showMessage As Boolean)
        If Not IsPlayerReady(channel) Then
            If showMessage Then
                QueueLogMessage(UiText.NoTrackForEndDetection & CStr(channel + 1))
            End If
            Exit Sub
        End If
        If showMessage Then
            QueueLogMessage(UiText.DetectingEndMessage & CStr(channel + 1))
        End If
        ' -2 goes into ChannelFadeDistances, the slot that ApplyFadePosition and ClearFadePosition
        ' use. ChannelEndMarkers is left unchanged here.
        Globals.ChannelFadeDistances(channel) = -2
        UpdateSlotPanel(channel)
        RequestSilenceDetection(channel, Globals.SeekPosition.End)
    End Sub

    ''' <summary>
    ''' This marks both the start and the fade slot as pending and sends one request with the Both
    ''' mode rather than two separate requests, so ChannelSeekModes ends up holding Both.
    ''' </summary>
    Private Sub DetectStartAndEndPositions(ByVal channel As Integer, ByVal showMessage As Boolean)
        If Not IsPlayerReady(channel) Then
            If showMessage Then
                QueueLogMessage(UiText.NoTrackForBothDetection & CStr(channel + 1))
            End If
            Exit Sub
        End If
        If showMessage Then
            QueueLogMessage(UiText.DetectingBothMessage & CStr(channel + 1))
        End If
        Globals.ChannelStartMarkers(channel) = -2
        Globals.ChannelFadeDistances(channel) = -2
        UpdateSlotPanel(channel)
        RequestSilenceDetection(channel, Globals.SeekPosition.Both)
    End Sub

    ''' <summary>
    ''' Stores a new start point in PlayStats under the track name and in ChannelStartMarkers after
    ''' the ready check and the fade limit below. When either check fails, nothing is stored and the
    ''' panel is not refreshed; only a log line is queued.
    ''' </summary>
    Private Sub ApplyStartPosition(ByVal channel As Integer, ByVal position As Integer)
        If Not IsPlayerReady(channel) Then
            QueueLogMessage(UiText.NoTrackForSetStart & CStr(channel + 1))
            Exit Sub
        End If
        ' ChannelLengths minus ChannelFadeDistances turns the stored fade distance back into an
        ' absolute point. With 200000 - 15000 = 185000, a start of 190000 is refused and 185000 is
        ' accepted. With no fade (-1) the limit becomes ChannelLengths + 1, and while detection is
        ' pending (-2) it becomes ChannelLengths + 2.
        If position > Globals.ChannelLengths(channel) - Globals.ChannelFadeDistances(channel) Then
            QueueLogMessage(UiText.StartAfterFadeMessage)
            Exit Sub
        End If
        ' The log line below reads ChannelStartMarkers back, so it must come after the assignment.
        Globals.PlayStats.SetStartPosition(Globals.ChannelNames(channel), position)
        Globals.ChannelStartMarkers(channel) = position
        UpdateSlotPanel(channel)
        ' Values are kept in thousandths of a second. Math.Round to 3 places leaves the whole
        ' number unchanged, and dividing by 1000 gives seconds, so 12345 is logged as 12.345
        ' before StartSetFormat is applied.
        QueueLogMessage(UiText.StartSetPrefix & Globals.Utility.GetPathPart(Globals.ChannelNames(channel), False, 0, True, False) & UiText.StartSetInfix & _
         Format(Math.Round(CDec(Globals.ChannelStartMarkers(channel)), 3) / 1000, UiText.StartSetFormat) & "s")
    End Sub

    ''' <summary>
    ''' Stores a new end point in PlayStats and ChannelEndMarkers once it is not before the start.
    ''' The end point is not compared with the fade distance.
    ''' </summary>
    Private Sub ApplyEndPosition(ByVal channel As Integer, ByVal position As Integer)
        If Not IsPlayerReady(channel) Then
            QueueLogMessage(UiText.NoTrackForSetEnd & CStr(channel + 1))
            Exit Sub
        End If
        ' Equal values pass this check, unlike the strict tests in ApplyFadePosition. With a start
        ' of 10000, an end of 9999 is refused and 10000 is stored. While the start is unset (-1)
        ' or pending (-2), any non-negative end passes.
        If position < Globals.ChannelStartMarkers(channel) Then
            QueueLogMessage(UiText.EndBeforeStartMessage)
            Exit Sub
        End If
        ' PlayStats receives the raw end position here, whereas the fade is handed over as a
        ' distance from the track length.
        Globals.PlayStats.SetEndPosition(Globals.ChannelNames(channel), position)
        Globals.ChannelEndMarkers(channel) = position
        UpdateSlotPanel(channel)
        ' This uses the same thousandths-to-seconds conversion as the start log line, read back
        ' from ChannelEndMarkers after the assignment.
        QueueLogMessage(UiText.EndSetPrefix & Globals.Utility.GetPathPart(Globals.ChannelNames(channel), False, 0, True, False) & UiText.EndSetInfix & _
         Format(Math.Round(CDec(Globals.ChannelEndMarkers(channel)), 3) / 1000, UiText.EndSetFormat) & "s")
    End Sub

    ''' <summary>
    ''' Accepts a fade point only when it lies strictly after both the start and the end point, then
    ''' stores it as a distance rather than as a position.
    ''' </summary>
    Private Sub ApplyFadePosition(ByVal channel As Integer, ByVal position As Integer)
        If Not IsPlayerReady(channel) Then
            QueueLogMessage(UiText.NoTrackForSetFade & CStr(channel + 1))
            Exit Sub
        End If
        ' The fade is stored as the distance back from ChannelLengths, not as an absolute point.
        ' With ChannelLengths 200000 and position 185000, remaining is 15000, and that is what
        ' PlayStats, ChannelFadeDistances and the log receive.
        Dim remaining As Integer = Globals.ChannelLengths(channel) - position
        ' A fade equal to the start is refused. The remaining value computed above is simply
        ' dropped when either check fails.
        If position <= Globals.ChannelStartMarkers(channel) Then
            QueueLogMessage(UiText.FadeBeforeStartMessage)
            Exit Sub
        End If
        ' The fade must also lie strictly after the end point in ChannelEndMarkers. Equal values are
        ' refused, so a fade never coincides with the end.
        If position <= Globals.ChannelEndMarkers(channel) Then
            QueueLogMessage(UiText.FadeBeforeEndMessage)
            Exit Sub
        End If
        ' Both PlayStats and the array receive the distance, never the absolute point. Any reader
        ' of ChannelFadeDistances has to subtract it from ChannelLengths, as ShowTrackInfo does.
        Globals.PlayStats.SetFadePosition(Globals.ChannelNames(channel), remaining)
        Globals.ChannelFadeDistances(channel) = remaining
        UpdateSlotPanel(channel)
        ' The log shows the distance from the end, not where the fade begins, so a remaining value
        ' of 15000 appears as 15 seconds.
        QueueLogMessage(UiText.FadeSetPrefix & Globals.Utility.GetPathPart(Globals.ChannelNames(channel), False, 0, True, False) & UiText.FadeSetInfix & _
         Format(Math.Round(CDec(Globals.ChannelFadeDistances(channel)), 3) / 1000, UiText.FadeSetFormat) & "s")
    End Sub

    ''' <summary>
    ''' Clearing writes -1 to both PlayStats and ChannelStartMarkers and then refreshes the panel.
    ''' </summary>
    Private Sub ClearStartPosition(ByVal channel As Integer)
        If Not IsPlayerReady(channel) Then
            QueueLogMessage(UiText.NoTrackForClearStart & CStr(channel + 1))
            Exit Sub
        End If
        ' Any value below 0 counts as not set, including the pending -2. A start that is still
        ' being detected is reported as not set and left unchanged.
        If Globals.ChannelStartMarkers(channel) < 0 Then
            QueueLogMessage("'" & Globals.Utility.GetPathPart(Globals.ChannelNames(channel), False, 0, True, False) & UiText.StartNotSetSuffix)
            Exit Sub
        End If
        Globals.PlayStats.SetStartPosition(Globals.ChannelNames(channel), -1)
        Globals.ChannelStartMarkers(channel) = -1
        UpdateSlotPanel(channel)
        QueueLogMessage(UiText.StartClearedPrefix & Globals.Utility.GetPathPart(Globals.ChannelNames(channel), False, 0, True, False) & "'")
    End Sub

    Private Sub ClearEndPosition(ByVal channel As Integer)
        If Not IsPlayerReady(channel) Then
            QueueLogMessage(UiText.NoTrackForClearEnd & CStr(channel + 1))
            Exit Sub
        End If
        ' The same below-zero test applies to the end marker. Since end detection never writes -2
        ' here, only an unset end is refused.
        If Globals.ChannelEndMarkers(channel) < 0 Then
            QueueLogMessage("'" & Globals.Utility.GetPathPart(Globals.ChannelNames(channel), False, 0, True, False) & UiText.EndNotSetSuffix)
            Exit Sub
        End If
        ' PlayStats is told -1 before the array is reset, in the same order as the start and fade
        ' clears.
        Globals.PlayStats.SetEndPosition(Globals.ChannelNames(channel), -1)
        Globals.ChannelEndMarkers(channel) = -1
        UpdateSlotPanel(channel)
        QueueLogMessage(UiText.EndClearedPrefix & Globals.Utility.GetPathPart(Globals.ChannelNames(channel), False, 0, True, False) & "'")
    End Sub

    ''' <summary>
    ''' This follows the same flow for the fade distance. Because -2 is below 0, a fade whose
    ''' detection is pending is reported as not set and keeps its pending value.
    ''' </summary>
    Private Sub ClearFadePosition(ByVal channel As Integer)
        If Not IsPlayerReady(channel) Then
            QueueLogMessage(UiText.NoTrackForClearFade & CStr(channel + 1))
            Exit Sub
        End If
        If Globals.ChannelFadeDistances(channel) < 0 Then
            QueueLogMessage("'" & Globals.Utility.GetPathPart(Globals.ChannelNames(channel), False, 0, True, False) & UiText.FadeNotSetSuffix)
            Exit Sub
        End If
        Globals.PlayStats.SetFadePosition(Globals.ChannelNames(channel), -1)
        Globals.ChannelFadeDistances(channel) = -1
        UpdateSlotPanel(channel)
        QueueLogMessage(UiText.FadeClearedPrefix & Globals.Utility.GetPathPart(Globals.ChannelNames(channel), False, 0, True, False) & "'")
    End Sub

    ''' <summary>
    ''' Deck-1 handlers pass the fixed channel index 0 and deck-2 handlers pass 1. Every detect
    ''' button asks for log messages.
    ''' </summary>
    Private Sub DetectStart1Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetectStart1Button.Click
        DetectStartPosition(0, True)
    End Sub

    Private Sub SetStart1Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetStart1Button.Click
        ' "And" evaluates both sides. ChannelWaitPositions is used only when it is non-negative and
        ' the channel is enabled; otherwise ChannelPositions is passed. The end and fade handlers
        ' below make the same choice.
        If Globals.ChannelWaitPositions(0) >= 0 And Globals.ChannelsEnabled(0) Then
            ApplyStartPosition(0, Globals.ChannelWaitPositions(0))
        Else
            ApplyStartPosition(0, Globals.ChannelPositions(0))
        End If
    End Sub

    Private Sub ResetStart1Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetStart1Button.Click
        ' Reset stores 0, a real start at the very beginning, unlike ClearStartPosition, which
        ' stores -1. It still goes through the ready and fade checks and is written to PlayStats.
        ApplyStartPosition(0, 0)
    End Sub

    Private Sub SetEnd1Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetEnd1Button.Click
        If Globals.ChannelWaitPositions(0) >= 0 And Globals.ChannelsEnabled(0) Then
            ApplyEndPosition(0, Globals.ChannelWaitPositions(0))
        Else
            ApplyEndPosition(0, Globals.ChannelPositions(0))
        End If
    End Sub

    ''' <summary>
    ''' Unlike the set handlers, clearing does not depend on ChannelWaitPositions or
    ''' ChannelsEnabled.
    ''' </summary>
    Private Sub ClearEnd1Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearEnd1Button.Click
        ClearEndPosition(0)
    End Sub

    Private Sub DetectEnd1Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetectEnd1Button.Click
        DetectEndPosition(0, True)
    End Sub

    Private Sub SetFade1Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetFade1Button.Click
        If Globals.ChannelWaitPositions(0) >= 0 And Globals.ChannelsEnabled(0) Then
            ApplyFadePosition(0, Globals.ChannelWaitPositions(0))
        Else
            ApplyFadePosition(0, Globals.ChannelPositions(0))
        End If
    End Sub

    Private Sub ResetFade1Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetFade1Button.Click
        ' Passing ChannelLengths gives a remaining distance of 0. It is refused unless
        ' ChannelLengths is greater than both the start and the end point.
        ApplyFadePosition(0, Globals.ChannelLengths(0))
    End Sub

    ''' <summary>
    ''' The deck-2 handlers mirror the deck-1 ones and pass channel index 1.
    ''' </summary>
    Private Sub DetectStart2Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetectStart2Button.Click
        DetectStartPosition(1, True)
    End Sub

    Private Sub SetStart2Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetStart2Button.Click
        If Globals.ChannelWaitPositions(1) >= 0 And Globals.ChannelsEnabled(1) Then
            ApplyStartPosition(1, Globals.ChannelWaitPositions(1))
        Else
            ApplyStartPosition(1, Globals.ChannelPositions(1))
        End If
    End Sub

    Private Sub ResetStart2Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetStart2Button.Click
        ApplyStartPosition(1, 0)
    End Sub

    Private Sub SetEnd2Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetEnd2Button.Click
        If Globals.ChannelWaitPositions(1) >= 0 And Globals.ChannelsEnabled(1) Then
            ApplyEndPosition(1, Globals.ChannelWaitPositions(1))
        Else
            ApplyEndPosition(1, Globals.ChannelPositions(1))
        End If
    End Sub

    Private Sub ClearEnd2Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearEnd2Button.Click
        ClearEndPosition(1)
    End Sub

    Private Sub DetectEnd2Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetectEnd2Button.Click
        DetectEndPosition(1, True)
    End Sub

    Private Sub SetFade2Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetFade2Button.Click
        If Globals.ChannelWaitPositions(1) >= 0 And Globals.ChannelsEnabled(1) Then
            ApplyFadePosition(1, Globals.ChannelWaitPositions(1))
        Else
            ApplyFadePosition(1, Globals.ChannelPositions(1))
        End If
    End Sub

    Private Sub ResetFade2Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetFade2Button.Click
        ' This is the channel 1 counterpart of ResetFade1Button_Click and has the same limits on
        ' ChannelLengths(1).
        ApplyFadePosition(1, Globals.ChannelLengths(1))
    End Sub

    ''' <summary>
    ''' Shows the deck's file with its length, start, end marker and fade point ("-" when not set)
    ''' and its tempo.
    ''' </summary>
    Private Sub ShowTrackInfo(ByVal deck As Integer)
        ' Messages use deck + 1, so deck 0 is reported as deck 1.
        If Not IsPlayerReady(deck) Then
            QueueLogMessage(UiText.DeckNotLoadedStart & CStr(deck + 1) & UiText.DeckNotLoadedEnd)
            Exit Sub
        End If
        ' Every value below 0, whether unset (-1) or pending (-2), is shown as "-". Other values
        ' go through FormatDuration with hours shown only at sixty minutes or above. The length
        ' passes through the same function.
        Dim shown As Func(Of Integer, String) = Function(ms) If(ms < 0, "-", Globals.Utility.FormatDuration(ms, Globals.HoursDisplayMode.OnlyIfSixtyOrAbove, True))
        Dim fadePoint As Integer = -1
        ' The stored distance is turned back into an absolute point, so 200000 - 15000 = 185000. A
        ' negative distance leaves fadePoint at -1, which shows as "-".
        If Globals.ChannelFadeDistances(deck) >= 0 Then fadePoint = Globals.ChannelLengths(deck) - Globals.ChannelFadeDistances(deck)
        ' The tempo is appended as ChannelBpms holds it, without duration formatting, and the
        ' title also uses the one-based deck number. MsgBox is modal, so the form waits until the
        ' box is closed.
        MsgBox(Globals.ChannelNames(deck) & vbCrLf & UiText.TrackInfoLength & shown(Globals.ChannelLengths(deck)) & vbCrLf & UiText.TrackInfoStart & shown(Globals.ChannelStartMarkers(deck)) & vbCrLf & _
            UiText.TrackInfoMarker & shown(Globals.ChannelEndMarkers(deck)) & vbCrLf & UiText.TrackInfoFade & shown(fadePoint) & vbCrLf & UiText.TrackInfoTempo & Globals.ChannelBpms(deck), MsgBoxStyle.Information, UiText.TrackInfoTitle & CStr(deck + 1))
    End Sub

    Private Sub TrackInfo1Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackInfo1Button.Click
        ShowTrackInfo(0)
    End Sub

    Private Sub TrackInfo2Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackInfo2Button.Click
        ShowTrackInfo(1)
    End Sub

    ''' <summary>
    ''' The menu item calls the button handler rather than ShowTrackInfo and passes its own sender,
    ''' so the deck is chosen in one place only.
    ''' </summary>
    Private Sub TrackInfo1MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackInfo1MenuItem.Click
        TrackInfo1Button_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Clicking DropPanel2 shows deck 2's info through the same route; this panel also takes the
    ''' drag events wired above.
    ''' </summary>
    Private Sub DropPanel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DropPanel2.Click
        TrackInfo2Button_Click(sender, e)
    End Sub

    Private Sub ClearStart1Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearStart1Button.Click
        ClearStartPosition(0)
    End Sub

    Private Sub ClearFade1Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearFade1Button.Click
        ClearFadePosition(0)
    End Sub

    Private Sub ClearStart2Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearStart2Button.Click
        ClearStartPosition(1)
    End Sub

    Private Sub ClearFade2Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearFade2Button.Click
        ClearFadePosition(1)
    End Sub

    ''' <summary>
    ''' Starts combined detection on channel 0 with messages; the handler below does the same for
    ''' channel 1.
    ''' </summary>
    Private Sub DetectBoth1Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetectBoth1Button.Click
        DetectStartAndEndPositions(0, True)
    End Sub

    Private Sub DetectBoth2Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetectBoth2Button.Click
        DetectStartAndEndPositions(1, True)
    End Sub

    ''' <summary>
    ''' Each menu item from here on forwards to the button handler for the same deck and action, so
    ''' a change to a button handler changes the menu item too.
    ''' </summary>
    Private Sub DetectStart1MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetectStart1MenuItem.Click
        DetectStart1Button_Click(sender, e)
    End Sub

    Private Sub SetStart1MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetStart1MenuItem.Click
        SetStart1Button_Click(sender, e)
    End Sub

    Private Sub ResetStart1MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetStart1MenuItem.Click
        ResetStart1Button_Click(sender, e)
    End Sub

    Private Sub ClearStart1MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearStart1MenuItem.Click
        ClearStart1Button_Click(sender, e)
    End Sub

    Private Sub DetectStart2MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetectStart2MenuItem.Click
        DetectStart2Button_Click(sender, e)
    End Sub

    Private Sub SetStart2MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetStart2MenuItem.Click
        SetStart2Button_Click(sender, e)
    End Sub

    Private Sub ResetStart2MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetStart2MenuItem.Click
        ResetStart2Button_Click(sender, e)
    End Sub

    Private Sub ClearStart2MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearStart2MenuItem.Click
        ClearStart2Button_Click(sender, e)
    End Sub

    Private Sub SetEnd1MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetEnd1MenuItem.Click
        SetEnd1Button_Click(sender, e)
    End Sub

    Private Sub ClearEnd1MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearEnd1MenuItem.Click
        ClearEnd1Button_Click(sender, e)
    End Sub

    Private Sub SetEnd2MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetEnd2MenuItem.Click
        SetEnd2Button_Click(sender, e)
    End Sub

    Private Sub ClearEnd2MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearEnd2MenuItem.Click
        ClearEnd2Button_Click(sender, e)
    End Sub

    Private Sub DetectEnd1MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetectEnd1MenuItem.Click
        DetectEnd1Button_Click(sender, e)
    End Sub

    Private Sub SetFade1MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetFade1MenuItem.Click
        SetFade1Button_Click(sender, e)
    End Sub

    Private Sub ResetFade1MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetFade1MenuItem.Click
        ResetFade1Button_Click(sender, e)
    End Sub

    Private Sub ClearFade1MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearFade1MenuItem.Click
        ClearFade1Button_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Forwards to DetectEnd2Button_Click, which runs DetectEndPosition for channel 1 with messages
    ''' shown.
    ''' </summary>
    Private Sub DetectEnd2MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetectEnd2MenuItem.Click
        DetectEnd2Button_Click(sender, e)
    End Sub

End Class
