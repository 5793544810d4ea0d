' Routes deck-1 transport controls, a playlist context-menu choice and drag-and-drop on many
' numbered drop targets to shared MainForm3 helpers. Each button or menu handler passes deck
' number 1 to a single deck routine, and the stop handler first asks for confirmation while that
' deck is playing. DragDrop events from each PlaylistDropTargetNN or LibraryDropTargetNN are
' relayed to one of two drop routines. These differ only in the deck argument they give
' QueueSelectedToDecks: 1 for playlist targets and 0 for library targets. Every DragEnter and
' DragOver path ends in SetDragEffect, and the context-menu handler reads Globals.ReadyCount to
' choose which setting to write and which output routine to call.
Imports System.Drawing.Drawing2D
Imports AudioDjStudio

Partial Public Class MainForm3
    Inherits System.Windows.Forms.Form

#Region "Stop All Players"

    ''' <summary>
    ''' Stops deck 1, prompting first only while GetPlayerStatus(1) reports SOUND_PLAYING; any other
    ''' status stops without a prompt. The reset button and the group menu item share this path.
    ''' </summary>
    Private Sub OnStopClick(ByVal sender As Object, ByVal e As EventArgs) Handles ResetButton2.Click, GroupMenuItem2.Click
        If ActivePlayer.GetPlayerStatus(1) = enumPlayerStatus.SOUND_PLAYING Then
            Dim answer = MsgBox(UiText.StopPlayingPrompt, MsgBoxStyle.Exclamation + vbYesNo, UiText.StopPlayingTitle)

            ' Answering No leaves the deck untouched and skips StopDeck. Yes falls through to the
            ' same StopDeck(1) call used when nothing was playing.
            If answer = vbNo Then
                Exit Sub
            End If
        End If

        StopDeck(1)
    End Sub
#End Region

#Region "Load Emotions Sound & Auto Dj"
    ''' <summary>
    ''' Both the button and the scale menu item hand deck 1 to TogglePlayPause, so play/pause
    ''' behaviour for deck 1 is changed there, not here.
    ''' </summary>
    Private Sub OnPreviousClick(ByVal sender As Object, ByVal e As EventArgs) Handles PreviousButton1.Click, ScaleMenuItem.Click
        TogglePlayPause(1)
    End Sub

    ''' <summary>
    ''' The button and the first menu item both ask LoadNextFromList to load the next entry for deck
    ''' 1.
    ''' </summary>
    Private Sub OnNextClick(ByVal sender As Object, ByVal e As EventArgs) Handles NextButton1.Click, FirstMenuItem2.Click
        LoadNextFromList(1)
    End Sub
    ''' <summary>
    ''' The cancel button and the second menu item both pause deck 1 through PausePlayer.
    ''' </summary>
    Private Sub OnPauseClick(ByVal sender As Object, ByVal e As EventArgs) Handles CancelButton4.Click, SecondMenuItem.Click
        PausePlayer(1)
    End Sub
    ''' <summary>
    ''' The open-files button and the fourth menu item both open BrowseDeckFile for deck 1.
    ''' </summary>
    Private Sub OnOpenFilesClick(ByVal sender As Object, ByVal e As EventArgs) Handles OpenFilesButton1.Click, FourthMenuItem.Click
        BrowseDeckFile(1)
    End Sub

    ''' <summary>
    ''' Three controls (the repeat button, a browse button and the third menu item) all end in
    ''' AssignOutputDevice(1). Changing this handler affects all three.
    ''' </summary>
    Private Sub OnRepeatClick(ByVal sender As Object, ByVal e As EventArgs) Handles RepeatButton1.Click, BrowseButton5.Click, ThirdMenuItem.Click
        AssignOutputDevice(1)
    End Sub

#End Region

    ''' <summary>
    ''' Handles a click on a playlist context-menu item, using the item's position in
    ''' Globals.PlaylistContextMenu as the value written to settings.
    ''' </summary>
    Private Sub OnToolStripItemClick(ByVal sender As Object, ByVal e As EventArgs)
        ' The implicit conversion throws InvalidCastException if sender is not a ToolStripItem.
        ' IndexOf returns -1 for an item that is not in the context menu, and that -1 is written
        ' unchanged.
        Dim item As ToolStripItem = sender
        Dim index As Integer = Globals.PlaylistContextMenu.Items.IndexOf(item)

        ' ReadyCount picks the branch: 2 writes the search-mode setting, 0 or 1 writes the
        ' emotion-mode setting for that slot, and any other value does nothing. For example, with
        ' ReadyCount = 1 and the third menu item clicked, index is 2 and WriteSetting gets
        ' (EmotionModeSetting, 2, 1, -1, -1), followed by ApplyOutputDevice(1) and
        ' UpdateSlotPanel(1).
        If Globals.ReadyCount = 2 Then
            ' The literal 2 equals ReadyCount in this branch. The trailing -1, -1 are passed the
            ' same way in both branches.
            Globals.SettingsStore.WriteSetting(UiText.SearchModeSetting, index, 2, -1, -1) ' Searching
            ' Unlike the 0/1 branch, this one calls SetPlayersOutputDevice with no slot argument
            ' and refreshes the counter label instead of a slot panel.
            SetPlayersOutputDevice()
            UpdateCounterLabel()

        ElseIf Globals.ReadyCount = 0 Or Globals.ReadyCount = 1 Then ' Play Emotion click 
            ' ReadyCount serves as the slot argument for WriteSetting, ApplyOutputDevice and
            ' UpdateSlotPanel, so all three calls target the same slot, 0 or 1.
            Globals.SettingsStore.WriteSetting(UiText.EmotionModeSetting, index, Globals.ReadyCount, -1, -1) 'הפעלת אמוציות
            ApplyOutputDevice(Globals.ReadyCount)
            UpdateSlotPanel(Globals.ReadyCount)
        End If
    End Sub
#Region "Drop"

    ''' <summary>
    ''' Applies a drop on a playlist target, then calls QueueSelectedToDecks with deck argument 1.
    ''' OnDropIntoLibrary has the same body except it passes 0.
    ''' </summary>
    Private Sub OnDropIntoPlaylist(ByVal sender As Object, ByVal e As DragEventArgs) Handles PlaylistDropTarget00.DragDrop
        ' When the active list is None, History or Suggest, selection is cleared in the view for
        ' the selected tab before the drop is processed. OnListDragDrop and QueueSelectedToDecks
        ' therefore start from an empty selection in that view. MainTabs.SelectedIndex indexes
        ' PlaylistViews directly, so a tab must be selected and each tab needs a matching view
        ' entry.
        If Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        ' The drop is applied before QueueSelectedToDecks runs, so the queue step works on the
        ' list as the drop left it.
        OnListDragDrop(sender, e)
        QueueSelectedToDecks(1)
    End Sub

    ''' <summary>
    ''' DragEnter and DragOver on target 00 both call SetDragEffect, so the effect is set on entry
    ''' and set again on every move.
    ''' </summary>
    Private Sub OnDragOverTrackList(ByVal sender As Object, ByVal e As DragEventArgs) Handles PlaylistDropTarget00.DragEnter
        SetDragEffect(e)
    End Sub

    Private Sub OnDragOverSuggestions(ByVal sender As Object, ByVal e As DragEventArgs) Handles PlaylistDropTarget00.DragOver
        SetDragEffect(e)
    End Sub

    ''' <summary>
    ''' Library counterpart of OnDropIntoPlaylist, reached through the RelayDropLibraryNN methods.
    ''' The only difference is deck argument 0 for QueueSelectedToDecks.
    ''' </summary>
    Private Sub OnDropIntoLibrary(ByVal sender As Object, ByVal e As DragEventArgs)
        If Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        OnListDragDrop(sender, e)
        QueueSelectedToDecks(0)
    End Sub

    ''' <summary>
    ''' OnDragOverLibrary and OnDragOverPlaylist have identical bodies. Library relays send
    ''' DragEnter to the first and DragOver to the second, and both end in the same SetDragEffect
    ''' call.
    ''' </summary>
    Private Sub OnDragOverLibrary(ByVal sender As Object, ByVal e As DragEventArgs)
        SetDragEffect(e)
    End Sub

    Private Sub OnDragOverPlaylist(ByVal sender As Object, ByVal e As DragEventArgs)
        SetDragEffect(e)
    End Sub

    ''' <summary>
    ''' Each library relay group follows one pattern: DragDrop goes to OnDropIntoLibrary, DragEnter
    ''' to OnDragOverLibrary and DragOver to OnDragOverPlaylist. A relay without a Handles clause is
    ''' not attached to any event by this code.
    ''' </summary>
    Private Sub RelayDropLibrary01(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget01.DragDrop

        OnDropIntoLibrary(sender, e)
    End Sub

    Private Sub RelayDragOverLibrary01(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget01.DragEnter

        OnDragOverLibrary(sender, e)
    End Sub

    Private Sub RelayDragOverPlaylist01(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget01.DragOver

        OnDragOverPlaylist(sender, e)
    End Sub

    ''' <summary>
    ''' The 02 and 03 library relays carry no Handles clause; groups 01, 04 and 05 are attached to
    ''' their targets.
    ''' </summary>
    Private Sub RelayDropLibrary02(ByVal sender As Object, ByVal e As DragEventArgs)

        OnDropIntoLibrary(sender, e)
    End Sub

    Private Sub RelayDragOverLibrary02(ByVal sender As Object, ByVal e As DragEventArgs)

        OnDragOverLibrary(sender, e)
    End Sub

    Private Sub RelayDragOverPlaylist02(ByVal sender As Object, ByVal e As DragEventArgs)

        OnDragOverPlaylist(sender, e)
    End Sub

    Private Sub RelayDropLibrary03(ByVal sender As Object, ByVal e As DragEventArgs)

        OnDropIntoLibrary(sender, e)
    End Sub

    Private Sub RelayDragOverLibrary03(ByVal sender As Object, ByVal e As DragEventArgs)

        OnDragOverLibrary(sender, e)
    End Sub

    Private Sub RelayDragOverPlaylist03(ByVal sender As Object, ByVal e As DragEventArgs)

        OnDragOverPlaylist(sender, e)
    End Sub

    Private Sub RelayDropLibrary04(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget04.DragDrop

        OnDropIntoLibrary(sender, e)
    End Sub

    Private Sub RelayDragOverLibrary04(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget04.DragEnter

        OnDragOverLibrary(sender, e)
    End Sub

    Private Sub RelayDragOverPlaylist04(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget04.DragOver

        OnDragOverPlaylist(sender, e)
    End Sub

    Private Sub RelayDropLibrary05(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget05.DragDrop

        OnDropIntoLibrary(sender, e)
    End Sub

    Private Sub RelayDragOverLibrary05(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget05.DragEnter

        OnDragOverLibrary(sender, e)
    End Sub

    Private Sub RelayDragOverPlaylist05(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget05.DragOver

        OnDragOverPlaylist(sender, e)
    End Sub

    ''' <summary>
    ''' Library relay groups 06 through 09 carry no Handles clause.
    ''' </summary>
    Private Sub RelayDropLibrary06(ByVal sender As Object, ByVal e As DragEventArgs)

        OnDropIntoLibrary(sender, e)
    End Sub

    Private Sub RelayDragOverLibrary06(ByVal sender As Object, ByVal e As DragEventArgs)

        OnDragOverLibrary(sender, e)
    End Sub

    Private Sub RelayDragOverPlaylist06(ByVal sender As Object, ByVal e As DragEventArgs)

        OnDragOverPlaylist(sender, e)
    End Sub

    Private Sub RelayDropLibrary07(ByVal sender As Object, ByVal e As DragEventArgs)

        OnDropIntoLibrary(sender, e)
    End Sub

    Private Sub RelayDragOverLibrary07(ByVal sender As Object, ByVal e As DragEventArgs)

        OnDragOverLibrary(sender, e)
    End Sub

    Private Sub RelayDragOverPlaylist07(ByVal sender As Object, ByVal e As DragEventArgs)

        OnDragOverPlaylist(sender, e)
    End Sub

    Private Sub RelayDropLibrary08(ByVal sender As Object, ByVal e As DragEventArgs)

        OnDropIntoLibrary(sender, e)
    End Sub

    Private Sub RelayDragOverLibrary08(ByVal sender As Object, ByVal e As DragEventArgs)

        OnDragOverLibrary(sender, e)
    End Sub

    Private Sub RelayDragOverPlaylist08(ByVal sender As Object, ByVal e As DragEventArgs)

        OnDragOverPlaylist(sender, e)
    End Sub

    Private Sub RelayDropLibrary09(ByVal sender As Object, ByVal e As DragEventArgs)

        OnDropIntoLibrary(sender, e)
    End Sub

    Private Sub RelayDragOverLibrary09(ByVal sender As Object, ByVal e As DragEventArgs)

        OnDragOverLibrary(sender, e)
    End Sub

    Private Sub RelayDragOverPlaylist09(ByVal sender As Object, ByVal e As DragEventArgs)

        OnDragOverPlaylist(sender, e)
    End Sub

    ''' <summary>
    ''' Each playlist relay group follows the same pattern: DragDrop to OnDropIntoPlaylist,
    ''' DragEnter to OnDragOverTrackList and DragOver to OnDragOverSuggestions. As a result, every
    ''' attached playlist target queues with deck argument 1.
    ''' </summary>
    Private Sub RelayDropPlaylist01(ByVal sender As Object, ByVal e As DragEventArgs) Handles PlaylistDropTarget01.DragDrop

        OnDropIntoPlaylist(sender, e)
    End Sub

    Private Sub RelayDragOverTrackList01(ByVal sender As Object, ByVal e As DragEventArgs) Handles PlaylistDropTarget01.DragEnter

        OnDragOverTrackList(sender, e)
    End Sub

    Private Sub RelayDragOverSuggestions01(ByVal sender As Object, ByVal e As DragEventArgs) Handles PlaylistDropTarget01.DragOver

        OnDragOverSuggestions(sender, e)
    End Sub

    Private Sub RelayDropPlaylist02(ByVal sender As Object, ByVal e As DragEventArgs) Handles PlaylistDropTarget02.DragDrop

        OnDropIntoPlaylist(sender, e)
    End Sub

    Private Sub RelayDragOverTrackList02(ByVal sender As Object, ByVal e As DragEventArgs) Handles PlaylistDropTarget02.DragEnter

        OnDragOverTrackList(sender, e)
    End Sub

    Private Sub RelayDragOverSuggestions02(ByVal sender As Object, ByVal e As DragEventArgs) Handles PlaylistDropTarget02.DragOver

        OnDragOverSuggestions(sender, e)
    End Sub

    Private Sub RelayDropPlaylist03(ByVal sender As Object, ByVal e As DragEventArgs) Handles PlaylistDropTarget03.DragDrop

        OnDropIntoPlaylist(sender, e)
    End Sub

    Private Sub RelayDragOverTrackList03(ByVal sender As Object, ByVal e As DragEventArgs) Handles PlaylistDropTarget03.DragEnter

        OnDragOverTrackList(sender, e)
    End Sub

    Private Sub RelayDragOverSuggestions03(ByVal sender As Object, ByVal e As DragEventArgs) Handles PlaylistDropTarget03.DragOver

        OnDragOverSuggestions(sender, e)
    End Sub

    Private Sub RelayDropPlaylist04(ByVal sender As Object, ByVal e As DragEventArgs) Handles PlaylistDropTarget04.DragDrop

        OnDropIntoPlaylist(sender, e)
    End Sub

    Private Sub RelayDragOverTrackList04(ByVal sender As Object, ByVal e As DragEventArgs) Handles PlaylistDropTarget04.DragEnter

        OnDragOverTrackList(sender, e)
    End Sub

    Private Sub RelayDragOverSuggestions04(ByVal sender As Object, ByVal e As DragEventArgs) Handles PlaylistDropTarget04.DragOver

        OnDragOverSuggestions(sender, e)
    End Sub

    Private Sub RelayDropPlaylist05(ByVal sender As Object, ByVal e As DragEventArgs) Handles PlaylistDropTarget05.DragDrop

        OnDropIntoPlaylist(sender, e)
    End Sub

    Private Sub RelayDragOverTrackList05(ByVal sender As Object, ByVal e As DragEventArgs) Handles PlaylistDropTarget05.DragEnter

        OnDragOverTrackList(sender, e)
    End Sub

    Private Sub RelayDragOverSuggestions05(ByVal sender As Object, ByVal e As DragEventArgs) Handles PlaylistDropTarget05.DragOver

        OnDragOverSuggestions(sender, e)
    End Sub

    Private Sub RelayDropPlaylist06(ByVal sender As Object, ByVal e As DragEventArgs) Handles PlaylistDropTarget06.DragDrop

        OnDropIntoPlaylist(sender, e)
    End Sub

    Private Sub RelayDragOverTrackList06(ByVal sender As Object, ByVal e As DragEventArgs) Handles PlaylistDropTarget06.DragEnter

        OnDragOverTrackList(sender, e)
    End Sub

    Private Sub RelayDragOverSuggestions06(ByVal sender As Object, ByVal e As DragEventArgs) Handles PlaylistDropTarget06.DragOver

        OnDragOverSuggestions(sender, e)
    End Sub

    ''' <summary>
    ''' The 07 playlist relays have no Handles clause, unlike their neighbours 06 and 08.
    ''' </summary>
    Private Sub RelayDropPlaylist07(ByVal sender As Object, ByVal e As DragEventArgs)

        OnDropIntoPlaylist(sender, e)
    End Sub

    Private Sub RelayDragOverTrackList07(ByVal sender As Object, ByVal e As DragEventArgs)

        OnDragOverTrackList(sender, e)
    End Sub

    Private Sub RelayDragOverSuggestions07(ByVal sender As Object, ByVal e As DragEventArgs)

        OnDragOverSuggestions(sender, e)
    End Sub

    Private Sub RelayDropPlaylist08(ByVal sender As Object, ByVal e As DragEventArgs) Handles PlaylistDropTarget08.DragDrop

        OnDropIntoPlaylist(sender, e)
    End Sub

    Private Sub RelayDragOverTrackList08(ByVal sender As Object, ByVal e As DragEventArgs) Handles PlaylistDropTarget08.DragEnter

        OnDragOverTrackList(sender, e)
    End Sub

    Private Sub RelayDragOverSuggestions08(ByVal sender As Object, ByVal e As DragEventArgs) Handles PlaylistDropTarget08.DragOver

        OnDragOverSuggestions(sender, e)
    End Sub

    Private Sub RelayDropPlaylist09(ByVal sender As Object, ByVal e As DragEventArgs) Handles PlaylistDropTarget09.DragDrop

        OnDropIntoPlaylist(sender, e)
    End Sub

    Private Sub RelayDragOverTrackList09(ByVal sender As Object, ByVal e As DragEventArgs) Handles PlaylistDropTarget09.DragEnter

        OnDragOverTrackList(sender, e)
    End Sub

    Private Sub RelayDragOverSuggestions09(ByVal sender As Object, ByVal e As DragEventArgs) Handles PlaylistDropTarget09.DragOver

        OnDragOverSuggestions(sender, e)
    End Sub

    ''' <summary>
    ''' Target 10 goes through the 09 relays instead of straight to the shared handlers. The chain
    ''' still ends in OnDropIntoPlaylist, but editing the 09 relays changes target 10 as well.
    ''' </summary>
    Private Sub RelayDropPlaylist10(ByVal sender As Object, ByVal e As DragEventArgs) Handles PlaylistDropTarget10.DragDrop

        RelayDropPlaylist09(sender, e)
    End Sub

    Private Sub RelayDragOverTrackList10(ByVal sender As Object, ByVal e As DragEventArgs) Handles PlaylistDropTarget10.DragEnter

        RelayDragOverTrackList09(sender, e)
    End Sub

    Private Sub RelayDragOverSuggestions10(ByVal sender As Object, ByVal e As DragEventArgs) Handles PlaylistDropTarget10.DragOver

        RelayDragOverSuggestions09(sender, e)
    End Sub

    ''' <summary>
    ''' Library target 10 uses the standard three relays, each forwarding directly to the shared
    ''' handlers.
    ''' </summary>
    Private Sub RelayDropLibrary10(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget10.DragDrop

        OnDropIntoLibrary(sender, e)
    End Sub

    Private Sub RelayDragOverLibrary10(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget10.DragEnter

        OnDragOverLibrary(sender, e)
    End Sub

    Private Sub RelayDragOverPlaylist10(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget10.DragOver

        OnDragOverPlaylist(sender, e)
    End Sub

    ''' <summary>
    ''' From 11 onward, drop relays and enter/over relays sit in separate runs, and relay numbers no
    ''' longer match target numbers. Go by each Handles clause to see which target a method serves.
    ''' </summary>
    Private Sub RelayDropLibrary11(ByVal sender As Object, ByVal e As DragEventArgs)

        OnDropIntoLibrary(sender, e)
    End Sub

    Private Sub RelayDropLibrary12(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget12.DragDrop

        OnDropIntoLibrary(sender, e)
    End Sub

    Private Sub RelayDropLibrary13(ByVal sender As Object, ByVal e As DragEventArgs)

        OnDropIntoLibrary(sender, e)
    End Sub

    Private Sub RelayDropLibrary14(ByVal sender As Object, ByVal e As DragEventArgs)

        OnDropIntoLibrary(sender, e)
    End Sub

    ''' <summary>
    ''' LibraryDropTarget15's drop is attached here, while its enter and over events are attached
    ''' through relays numbered 14 further down.
    ''' </summary>
    Private Sub RelayDropLibrary15(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget15.DragDrop

        OnDropIntoLibrary(sender, e)
    End Sub

    Private Sub RelayDropLibrary16(ByVal sender As Object, ByVal e As DragEventArgs)

        OnDropIntoLibrary(sender, e)
    End Sub

    Private Sub RelayDropLibrary17(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget17.DragDrop

        OnDropIntoLibrary(sender, e)
    End Sub

    Private Sub RelayDropLibrary18(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget18.DragDrop

        OnDropIntoLibrary(sender, e)
    End Sub

    Private Sub RelayDropLibrary19(ByVal sender As Object, ByVal e As DragEventArgs)

        OnDropIntoLibrary(sender, e)
    End Sub

    Private Sub RelayDropLibrary20(ByVal sender As Object, ByVal e As DragEventArgs)

        OnDropIntoLibrary(sender, e)
    End Sub

    Private Sub RelayDropLibrary21(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget21.DragDrop

        OnDropIntoLibrary(sender, e)
    End Sub

    Private Sub RelayDropLibrary22(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget22.DragDrop

        OnDropIntoLibrary(sender, e)
    End Sub

    Private Sub RelayDropLibrary23(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget23.DragDrop

        OnDropIntoLibrary(sender, e)
    End Sub

    Private Sub RelayDropLibrary24(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget24.DragDrop

        OnDropIntoLibrary(sender, e)
    End Sub

    Private Sub RelayDropLibrary25(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget25.DragDrop

        OnDropIntoLibrary(sender, e)
    End Sub

    Private Sub RelayDropLibrary26(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget26.DragDrop

        OnDropIntoLibrary(sender, e)
    End Sub

    Private Sub RelayDropLibrary27(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget27.DragDrop

        OnDropIntoLibrary(sender, e)
    End Sub

    Private Sub RelayDropLibrary28(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget28.DragDrop

        OnDropIntoLibrary(sender, e)
    End Sub

    Private Sub RelayDropLibrary29(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget29.DragDrop

        OnDropIntoLibrary(sender, e)
    End Sub

    Private Sub RelayDragOverLibrary11(ByVal sender As Object, ByVal e As DragEventArgs)

        OnDragOverLibrary(sender, e)
    End Sub

    Private Sub RelayDragOverPlaylist11(ByVal sender As Object, ByVal e As DragEventArgs)

        OnDragOverPlaylist(sender, e)
    End Sub

    Private Sub RelayDragOverLibrary12(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget12.DragEnter

        OnDragOverLibrary(sender, e)
    End Sub

    Private Sub RelayDragOverPlaylist12(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget12.DragOver

        OnDragOverPlaylist(sender, e)
    End Sub

    Private Sub RelayDragOverLibrary13(ByVal sender As Object, ByVal e As DragEventArgs)

        OnDragOverLibrary(sender, e)
    End Sub

    Private Sub RelayDragOverPlaylist13(ByVal sender As Object, ByVal e As DragEventArgs)

        OnDragOverPlaylist(sender, e)
    End Sub

    ''' <summary>
    ''' RelayDragOverLibrary14 and RelayDragOverPlaylist14 serve LibraryDropTarget15, while
    ''' RelayDragOverLibrary15 and RelayDragOverPlaylist15 have no Handles clause.
    ''' </summary>
    Private Sub RelayDragOverLibrary14(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget15.DragEnter

        OnDragOverLibrary(sender, e)
    End Sub

    Private Sub RelayDragOverPlaylist14(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget15.DragOver

        OnDragOverPlaylist(sender, e)
    End Sub

    Private Sub RelayDragOverLibrary15(ByVal sender As Object, ByVal e As DragEventArgs)

        OnDragOverLibrary(sender, e)
    End Sub

    Private Sub RelayDragOverPlaylist15(ByVal sender As Object, ByVal e As DragEventArgs)

        OnDragOverPlaylist(sender, e)
    End Sub

    ''' <summary>
    ''' Relays 16, 17 and 18 cover DragEnter and DragOver for targets 29, 28 and 27 respectively, in
    ''' reverse order.
    ''' </summary>
    Private Sub RelayDragOverLibrary16(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget29.DragEnter

        OnDragOverLibrary(sender, e)
    End Sub

    Private Sub RelayDragOverPlaylist16(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget29.DragOver

        OnDragOverPlaylist(sender, e)
    End Sub

    Private Sub RelayDragOverLibrary17(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget28.DragEnter

        OnDragOverLibrary(sender, e)
    End Sub

    Private Sub RelayDragOverPlaylist17(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget28.DragOver

        OnDragOverPlaylist(sender, e)
    End Sub

    Private Sub RelayDragOverLibrary18(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget27.DragEnter

        OnDragOverLibrary(sender, e)
    End Sub

    Private Sub RelayDragOverPlaylist18(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget27.DragOver

        OnDragOverPlaylist(sender, e)
    End Sub

    ''' <summary>
    ''' In this run only DragOver is attached for targets 26 down to 22. Target 26's DragEnter is
    ''' attached below through RelayDragOverLibrary23.
    ''' </summary>
    Private Sub RelayDragOverPlaylist19(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget26.DragOver

        OnDragOverPlaylist(sender, e)
    End Sub

    Private Sub RelayDragOverPlaylist20(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget25.DragOver

        OnDragOverPlaylist(sender, e)
    End Sub

    Private Sub RelayDragOverPlaylist21(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget24.DragOver

        OnDragOverPlaylist(sender, e)
    End Sub

    Private Sub RelayDragOverPlaylist22(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget23.DragOver

        OnDragOverPlaylist(sender, e)
    End Sub

    Private Sub RelayDragOverPlaylist23(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget22.DragOver

        OnDragOverPlaylist(sender, e)
    End Sub

    ''' <summary>
    ''' Target 21 gets both DragEnter and DragOver here, through RelayDragOverLibrary19 and
    ''' RelayDragOverPlaylist24.
    ''' </summary>
    Private Sub RelayDragOverLibrary19(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget21.DragEnter

        OnDragOverLibrary(sender, e)
    End Sub

    Private Sub RelayDragOverPlaylist24(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget21.DragOver

        OnDragOverPlaylist(sender, e)
    End Sub

    Private Sub RelayDragOverLibrary20(ByVal sender As Object, ByVal e As DragEventArgs)

        OnDragOverLibrary(sender, e)
    End Sub

    Private Sub RelayDragOverPlaylist25(ByVal sender As Object, ByVal e As DragEventArgs)

        OnDragOverPlaylist(sender, e)
    End Sub

    Private Sub RelayDragOverLibrary21(ByVal sender As Object, ByVal e As DragEventArgs)

        OnDragOverLibrary(sender, e)
    End Sub

    Private Sub RelayDragOverPlaylist26(ByVal sender As Object, ByVal e As DragEventArgs)

        OnDragOverPlaylist(sender, e)
    End Sub

    ''' <summary>
    ''' DragOver for targets 17 and 18 is attached here, while their DragDrop is attached among the
    ''' drop relays above.
    ''' </summary>
    Private Sub RelayDragOverPlaylist27(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget17.DragOver

        OnDragOverPlaylist(sender, e)
    End Sub

    Private Sub RelayDragOverPlaylist28(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget18.DragOver

        OnDragOverPlaylist(sender, e)
    End Sub

    Private Sub RelayDragOverLibrary22(ByVal sender As Object, ByVal e As DragEventArgs)

        OnDragOverLibrary(sender, e)
    End Sub

    Private Sub RelayDragOverPlaylist29(ByVal sender As Object, ByVal e As DragEventArgs)

        OnDragOverPlaylist(sender, e)
    End Sub

    ''' <summary>
    ''' RelayDragOverLibrary23 attaches DragEnter for LibraryDropTarget26, whose DragOver goes
    ''' through RelayDragOverPlaylist19.
    ''' </summary>
    Private Sub RelayDragOverLibrary23(ByVal sender As Object, ByVal e As DragEventArgs) Handles LibraryDropTarget26.DragEnter

        OnDragOverLibrary(sender, e)
    End Sub

    ''' <summary>
    ''' Playlist targets 11 to 13 use the same three-way pattern as 01 to 09. For target 13, only
    ''' DragDrop and DragEnter are attached here.
    ''' </summary>
    Private Sub RelayDropPlaylist11(ByVal sender As Object, ByVal e As DragEventArgs) Handles PlaylistDropTarget11.DragDrop

        OnDropIntoPlaylist(sender, e)
    End Sub

    Private Sub RelayDragOverTrackList11(ByVal sender As Object, ByVal e As DragEventArgs) Handles PlaylistDropTarget11.DragEnter

        OnDragOverTrackList(sender, e)
    End Sub

    Private Sub RelayDragOverSuggestions11(ByVal sender As Object, ByVal e As DragEventArgs) Handles PlaylistDropTarget11.DragOver

        OnDragOverSuggestions(sender, e)
    End Sub

    Private Sub RelayDropPlaylist12(ByVal sender As Object, ByVal e As DragEventArgs) Handles PlaylistDropTarget12.DragDrop

        OnDropIntoPlaylist(sender, e)
    End Sub

    Private Sub RelayDragOverTrackList12(ByVal sender As Object, ByVal e As DragEventArgs) Handles PlaylistDropTarget12.DragEnter

        OnDragOverTrackList(sender, e)
    End Sub

    Private Sub RelayDragOverSuggestions12(ByVal sender As Object, ByVal e As DragEventArgs) Handles PlaylistDropTarget12.DragOver

        OnDragOverSuggestions(sender, e)
    End Sub

    Private Sub RelayDropPlaylist13(ByVal sender As Object, ByVal e As DragEventArgs) Handles PlaylistDropTarget13.DragDrop

        OnDropIntoPlaylist(sender, e)
    End Sub

    ''' <summary>
    ''' DragEnter on target 13 sets the effect through SetDragEffect, like every other target in
    ''' this class.
    ''' </summary>
    Private Sub RelayDragOverTrackList13(ByVal sender As Object, ByVal e As DragEventArgs) Handles PlaylistDropTarget13.DragEnter

        OnDragOverTrackList(sender, e)
    End Sub

#End Region

End Class
