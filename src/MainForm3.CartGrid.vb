' Manages a grid of clip slots on the selected secondary tab. A slot index maps to a row and
' column, with LabelTop + 1 slots per row. Slot contents live in SettingsStore and are cached in
' GridTitles. Clicking a filled slot passes it to PlayClip, and a middle press toggles it in a
' queue kept in SearchText as entries that each end in "|". Clicking an empty slot moves the first
' queued clip into it. Dialog and drop input both go through AddFilesToTab, and menu commands act
' on the slot whose index SlotButton_MouseDown stored in GridRowCount.
Partial Public Class MainForm3
    Inherits Form

    ''' <summary>
    ''' Each menu item passes its own fixed pair to PlayClip. The pairs run from (0, 1) through (4,
    ''' 11).
    ''' </summary>
    Private Sub PlaySlot0_1Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot0_1Item.Click
        PlayClip(0, 1)
    End Sub

    Private Sub PlaySlot0_2Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot0_2Item.Click
        PlayClip(0, 2)
    End Sub

    Private Sub PlaySlot0_3Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot0_3Item.Click
        PlayClip(0, 3)
    End Sub

    Private Sub PlaySlot0_4Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot0_4Item.Click
        PlayClip(0, 4)
    End Sub

    Private Sub PlaySlot0_5Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot0_5Item.Click
        PlayClip(0, 5)
    End Sub

    Private Sub PlaySlot0_6Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot0_6Item.Click
        PlayClip(0, 6)
    End Sub

    Private Sub PlaySlot0_7Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot0_7Item.Click
        PlayClip(0, 7)
    End Sub

    Private Sub PlaySlot0_8Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot0_8Item.Click
        PlayClip(0, 8)
    End Sub

    Private Sub PlaySlot0_9Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot0_9Item.Click
        PlayClip(0, 9)
    End Sub

    Private Sub PlaySlot0_10Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot0_10Item.Click
        PlayClip(0, 10)
    End Sub

    Private Sub PlaySlot0_11Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot0_11Item.Click
        PlayClip(0, 11)
    End Sub

    ''' <summary>
    ''' From here on, the second number starts at 0, so each later first number has twelve handlers,
    ''' 0 through 11.
    ''' </summary>
    Private Sub PlaySlot1_0Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot1_0Item.Click
        PlayClip(1, 0)
    End Sub

    Private Sub PlaySlot1_1Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot1_1Item.Click
        PlayClip(1, 1)
    End Sub

    Private Sub PlaySlot1_2Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot1_2Item.Click
        PlayClip(1, 2)
    End Sub

    Private Sub PlaySlot1_3Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot1_3Item.Click
        PlayClip(1, 3)
    End Sub

    Private Sub PlaySlot1_4Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot1_4Item.Click
        PlayClip(1, 4)
    End Sub

    Private Sub PlaySlot1_5Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot1_5Item.Click
        PlayClip(1, 5)
    End Sub

    Private Sub PlaySlot1_6Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot1_6Item.Click
        PlayClip(1, 6)
    End Sub

    Private Sub PlaySlot1_7Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot1_7Item.Click
        PlayClip(1, 7)
    End Sub

    Private Sub PlaySlot1_8Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot1_8Item.Click
        PlayClip(1, 8)
    End Sub

    Private Sub PlaySlot1_9Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot1_9Item.Click
        PlayClip(1, 9)
    End Sub

    Private Sub PlaySlot1_10Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot1_10Item.Click
        PlayClip(1, 10)
    End Sub

    Private Sub PlaySlot1_11Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot1_11Item.Click
        PlayClip(1, 11)
    End Sub

    Private Sub PlaySlot2_0Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot2_0Item.Click
        PlayClip(2, 0)
    End Sub

    Private Sub PlaySlot2_1Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot2_1Item.Click
        PlayClip(2, 1)
    End Sub

    Private Sub PlaySlot2_2Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot2_2Item.Click
        PlayClip(2, 2)
    End Sub

    Private Sub PlaySlot2_3Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot2_3Item.Click
        PlayClip(2, 3)
    End Sub

    Private Sub PlaySlot2_4Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot2_4Item.Click
        PlayClip(2, 4)
    End Sub

    Private Sub PlaySlot2_5Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot2_5Item.Click
        PlayClip(2, 5)
    End Sub

    Private Sub PlaySlot2_6Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot2_6Item.Click
        PlayClip(2, 6)
    End Sub

    Private Sub PlaySlot2_7Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot2_7Item.Click
        PlayClip(2, 7)
    End Sub

    Private Sub PlaySlot2_8Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot2_8Item.Click
        PlayClip(2, 8)
    End Sub

    Private Sub PlaySlot2_9Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot2_9Item.Click
        PlayClip(2, 9)
    End Sub

    Private Sub PlaySlot2_10Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot2_10Item.Click
        PlayClip(2, 10)
    End Sub

    Private Sub PlaySlot2_11Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot2_11Item.Click
        PlayClip(2, 11)
    End Sub

    Private Sub PlaySlot3_0Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot3_0Item.Click
        PlayClip(3, 0)
    End Sub

    Private Sub PlaySlot3_1Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot3_1Item.Click
        PlayClip(3, 1)
    End Sub

    Private Sub PlaySlot3_2Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot3_2Item.Click
        PlayClip(3, 2)
    End Sub

    Private Sub PlaySlot3_3Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot3_3Item.Click
        PlayClip(3, 3)
    End Sub

    Private Sub PlaySlot3_4Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot3_4Item.Click
        PlayClip(3, 4)
    End Sub

    Private Sub PlaySlot3_5Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot3_5Item.Click
        PlayClip(3, 5)
    End Sub

    Private Sub PlaySlot3_6Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot3_6Item.Click
        PlayClip(3, 6)
    End Sub

    Private Sub PlaySlot3_7Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot3_7Item.Click
        PlayClip(3, 7)
    End Sub

    Private Sub PlaySlot3_8Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot3_8Item.Click
        PlayClip(3, 8)
    End Sub

    Private Sub PlaySlot3_9Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot3_9Item.Click
        PlayClip(3, 9)
    End Sub

    Private Sub PlaySlot3_10Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot3_10Item.Click
        PlayClip(3, 10)
    End Sub

    Private Sub PlaySlot3_11Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot3_11Item.Click
        PlayClip(3, 11)
    End Sub

    Private Sub PlaySlot4_0Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot4_0Item.Click
        PlayClip(4, 0)
    End Sub

    Private Sub PlaySlot4_1Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot4_1Item.Click
        PlayClip(4, 1)
    End Sub

    Private Sub PlaySlot4_2Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot4_2Item.Click
        PlayClip(4, 2)
    End Sub

    Private Sub PlaySlot4_3Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot4_3Item.Click
        PlayClip(4, 3)
    End Sub

    Private Sub PlaySlot4_4Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot4_4Item.Click
        PlayClip(4, 4)
    End Sub

    Private Sub PlaySlot4_5Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot4_5Item.Click
        PlayClip(4, 5)
    End Sub

    Private Sub PlaySlot4_6Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot4_6Item.Click
        PlayClip(4, 6)
    End Sub

    Private Sub PlaySlot4_7Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot4_7Item.Click
        PlayClip(4, 7)
    End Sub

    Private Sub PlaySlot4_8Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot4_8Item.Click
        PlayClip(4, 8)
    End Sub

    Private Sub PlaySlot4_9Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot4_9Item.Click
        PlayClip(4, 9)
    End Sub

    Private Sub PlaySlot4_10Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot4_10Item.Click
        PlayClip(4, 10)
    End Sub

    Private Sub PlaySlot4_11Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySlot4_11Item.Click
        PlayClip(4, 11)
    End Sub

    ''' <summary>
    ''' Has an event-handler signature but no Handles clause. While Globals.AutoAdvance is set it
    ''' returns at once, so a tab change then neither stores the selected index nor lays out and
    ''' refreshes the buttons and statistics.
    ''' </summary>
    Private Sub SaveCurrentTab(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Globals.AutoAdvance Then Exit Sub
        Globals.SettingsStore.WriteSetting(UiText.CurrentTabKey, Globals.SecondaryTabs.SelectedIndex, -1, -1, -1)
        LayoutPlaylistButtons()
        RefreshPlaylistButtons()
        RefreshPlaylistStats()
    End Sub

    ''' <summary>
    ''' The value is keyed by the currently selected tab index, so the tab it belongs to must be the
    ''' selected one when this is called.
    ''' </summary>
    Private Sub SaveTabWidth(ByVal value As Integer)
        Globals.SettingsStore.WriteSetting(UiText.TabWidthKey, value, Globals.SecondaryTabs.SelectedIndex, -1, -1)
    End Sub

    Private Sub SaveTabHeight(ByVal value As Integer)
        Globals.SettingsStore.WriteSetting(UiText.TabHeightKey, value, Globals.SecondaryTabs.SelectedIndex, -1, -1)
    End Sub

    ''' <summary>
    ''' Gets the column by subtracting the index where the slot's row starts. With LabelTop 11 (12
    ''' slots per row), index 27 is in row 2, which starts at 24, so the column is 3. Index -1 gives
    ''' row -1 and column 11, because RowOf rounds down.
    ''' </summary>
    Private Function ColumnOf(ByVal index As Integer) As Integer
        Dim column As Integer
        Dim rowStart As Integer
        rowStart = RowOf(index) * (Globals.LabelTop + 1)
        column = index - rowStart
        Return column
    End Function

    ''' <summary>
    ''' The division is floating-point, and Int rounds down rather than toward zero. With 12 per
    ''' row, index 11 gives row 0, 12 gives row 1, and -1 gives row -1.
    ''' </summary>
    Private Function RowOf(ByVal index As Integer) As Integer
        Return Int(index / (Globals.LabelTop + 1))
    End Function

    ''' <summary>
    ''' Reverses ColumnOf and RowOf for columns 0 to LabelTop: row 2, column 3 at 12 per row gives
    ''' 27. A column above LabelTop spills into the next row.
    ''' </summary>
    Private Function CellIndex(ByVal row As Integer, ByVal column As Integer) As Integer
        Return row * (Globals.LabelTop + 1) + column
    End Function


    Private Sub SlotButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim button As System.Windows.Forms.Button = sender
        Dim buttonIndex As Integer
        Dim titleLength As Integer
        Dim sourceTab As Integer
        Dim sourceSlot As Integer
        ' Array.IndexOf returns -1 if the sender is not in ActionButtons, and the GridTitles
        ' lookup below then throws.
        buttonIndex = Array.IndexOf(Globals.ActionButtons, button)
        titleLength = Len(Globals.GridTitles(Globals.SecondaryTabs.SelectedIndex, buttonIndex))
        ' Uses the GridTitles cache, not the settings. An empty slot is filled from the queue, and
        ' when SearchText is empty the click does nothing.
        If titleLength > 0 Then
            PlayClip(buttonIndex)
        ElseIf Len(Globals.SearchText) > 0 Then
            ' Reads the first queued entry: characters 1 and 2 give the source tab and characters
            ' 3 and 4 the source slot, so this relies on entries written with those widths. For
            ' example, "0307|" gives tab 3, slot 7.
            sourceTab = Val(Mid(Globals.SearchText, 1, 2))
            sourceSlot = Val(Mid(Globals.SearchText, 3, 2))
            ' The trailing "|" turns the cached source title into a one-name list. AddFilesToTab
            ' puts it in the clicked slot, or in the next free slot after it.
            AddFilesToTab(Globals.GridTitles(sourceTab, sourceSlot) & "|", buttonIndex)
            ' Clearing the source setting and then its queue entry completes the move. The title
            ' was already read from the cache, so the order of these two steps does not change
            ' what was copied.
            Globals.SettingsStore.WriteSetting(UiText.ClearSourceSlotKey, "", sourceSlot, sourceTab, -1)
            ClearQueued(sourceTab, sourceSlot, True)
        End If
    End Sub

    ''' <summary>
    ''' Runs for every mouse button, so any press records the slot that the add, delete and
    ''' clear-row or clear-column commands later act on. Only the middle button also toggles the
    ''' queue.
    ''' </summary>
    Private Sub SlotButton_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim button As System.Windows.Forms.Button = sender
        Globals.GridRowCount = Array.IndexOf(Globals.ActionButtons, button)
        If e.Button = Windows.Forms.MouseButtons.Middle Then _
            ToggleQueued(Globals.SecondaryTabs.SelectedIndex, Globals.GridRowCount, True)
    End Sub

    ''' <summary>
    ''' GridCodes holds each slot's queued state: 0 means not queued and 1 means queued. A press on
    ''' an unqueued slot raises it to 1 and appends the entry. A press on a queued slot raises it to
    ''' 2, which ClearQueued resets to 0, and the Else branch then removes the entry built here.
    ''' Empty slots are ignored.
    ''' </summary>
    Private Sub ToggleQueued(ByVal tabNumber As Integer, ByVal slot As Integer, ByVal refresh As Boolean)
        Dim entry As String
        If Len(Globals.GridTitles(tabNumber, slot)) = 0 Then Exit Sub
        Globals.GridCodes(tabNumber, slot) += 1
        If Globals.GridCodes(tabNumber, slot) > 1 Then ClearQueued(tabNumber, slot, refresh)
        entry = Format(tabNumber, UiText.QueueTabFormat) & Format(slot, UiText.QueueSlotFormat) & "|"
        ' The InStr test keeps the same entry from being appended twice. Because entries are
        ' appended at the end, the first entry is the earliest that is still queued.
        If InStr(Globals.SearchText, entry) = 0 And Globals.GridCodes(tabNumber, slot) > 0 Then
            Globals.SearchText = Globals.SearchText & entry
        Else
            Globals.SearchText = Replace(Globals.SearchText, entry, "")
        End If
        ' When refresh is True and the slot was queued, both refresh methods run twice, once
        ' inside ClearQueued and once here.
        If refresh Then
            RefreshPlaylistButtons()
            RefreshPlaylistStats()
        End If
    End Sub

    ''' <summary>
    ''' Resets a slot whether or not it is queued; if it is not, Replace finds nothing. The entry
    ''' text is built from the Unqueue format pair, so it only matches SearchText when those formats
    ''' give the same text as the Queue pair.
    ''' </summary>
    Private Sub ClearQueued(ByVal tabNumber As Integer, ByVal slot As Integer, ByVal refresh As Boolean)
        Dim entry As String
        Globals.GridCodes(tabNumber, slot) = 0
        entry = Format(tabNumber, UiText.UnqueueTabFormat) & Format(slot, UiText.UnqueueSlotFormat) & "|"
        Globals.SearchText = Replace(Globals.SearchText, entry, "")
        If refresh Then
            RefreshPlaylistButtons()
            RefreshPlaylistStats()
        End If
    End Sub

    ''' <summary>
    ''' Takes a "|"-separated list of names and skips empty pieces, such as the one after a trailing
    ''' "|". Each name goes to a free slot on the selected tab, starting at startSlot. The return
    ''' value counts only the names written to settings.
    ''' </summary>
    Private Function AddFilesToTab(ByVal files As String, ByVal startSlot As Integer) As Integer
        Dim added As Integer
        Dim names As String()
        Dim i As Integer
        Dim slot As Integer
        Dim duration As Integer
        Dim tabName As String
        added = 0
        names = Split(files, "|")
        If names.Length > 0 Then
            For i = 0 To names.GetUpperBound(0)
                If Len(names(i)) > 0 Then
                    ' The search starts again at startSlot for every name. Names therefore fill
                    ' free slots in index order, as long as each write makes its slot read as
                    ' taken when FindFreeSlot checks it next.
                    slot = FindFreeSlot(Globals.SecondaryTabs.SelectedIndex, startSlot)
                    ' When no slot is free, the name is dropped without a log message.
                    If slot >= 0 Then
                        duration = Globals.PlayStats.GetDuration(names(i))
                        ' A negative cached duration means the duration is not known yet, so the
                        ' clip is measured. The result is cached even when it is not positive.
                        If duration < 0 Then duration = GetClipDuration(names(i))
                        Globals.PlayStats.SetDuration(names(i), duration)
                        ' Only clips with a positive duration take a slot. For example, durations
                        ' 180, 0 and 95 for three names add two of them.
                        If duration > 0 Then
                            Globals.SettingsStore.WriteSetting(UiText.AddSlotKey, names(i), slot, Globals.SecondaryTabs.SelectedIndex, -1)
                            added += 1
                        End If
                    End If
                End If
            Next
        End If
        ' Both refreshes run even when nothing was added. A log line is written only when added is
        ' greater than 0.
        RefreshPlaylistButtons()
        RefreshPlaylistStats()
        If added > 0 Then
            tabName = Globals.SettingsStore.ReadSetting(UiText.TabNameKey, Globals.SecondaryTabs.SelectedIndex, -1, -1)
            ' A stored tab name is shown as the prefix, the name and ")". An empty name leaves the
            ' whole suffix off.
            If tabName <> "" Then tabName = UiText.TabNamePrefix & tabName & ")"
            ' Shows the tab number 1-based and makes the word plural or singular to match the
            ' count.
            QueueLogMessage(added & " " & Globals.Utility.Pluralise(UiText.SongWord, added) & UiText.AddedToTabText & Globals.SecondaryTabs.SelectedIndex + 1 & tabName)
        End If
        Return added
    End Function

    ''' <summary>
    ''' Accepts either a file drop or text data. A file drop sets PendingCount to -1, which skips
    ''' the playlist step below. Text data leaves PendingCount unchanged, so if it holds a
    ''' PlaylistViews index, the drop also acts on that view.
    ''' </summary>
    Private Sub DropFiles(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs, ByVal slot As Integer)
        Dim fileList As String = ""
        Dim dropped As System.Array
        Dim added As Integer
        Dim textFormat As String = UiText.TextFormatSample
        Dim i As Integer
        Dim marked As Integer
        dropped = e.Data.GetData(Windows.Forms.DataFormats.FileDrop)
        If Not dropped Is Nothing Then
            For i = 0 To dropped.GetUpperBound(0)
                fileList = fileList & dropped(i) & "|"
                Globals.PendingCount = -1
            Next
        Else
            ' Passing the type of the sample string asks for the data as a String, which
            ' AddFilesToTab then splits on "|".
            fileList = e.Data.GetData(textFormat.GetType())
        End If
        added = AddFilesToTab(fileList, slot)
        marked = 0
        ' In view order, appends "*" to the second column of selected rows, marking at most as
        ' many rows as were added. That view is then passed to RemoveMarkedRows and saved with
        ' SaveListToSetting.
        If Globals.PendingCount > -1 Then
            For i = 0 To Globals.PlaylistViews(Globals.PendingCount).Items.Count - 1
                If Globals.PlaylistViews(Globals.PendingCount).Items(i).Selected And marked < added Then
                    Globals.PlaylistViews(Globals.PendingCount).Items(i).SubItems(1).Text = Globals.PlaylistViews(Globals.PendingCount).Items(i).SubItems(1).Text & "*"
                    marked += 1
                End If
            Next
        End If
        If Globals.PendingCount > -1 Then
            Globals.ListViewHelper.RemoveMarkedRows(Globals.PlaylistViews(Globals.PendingCount))
            SaveListToSetting(Globals.PendingCount)
        End If
    End Sub


    Private Sub SlotButton_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs)
        Dim button As System.Windows.Forms.Button = sender
        Dim buttonIndex As Integer

        ' The index of the drop target becomes the start slot, so the dropped names fill slots
        ' from there onward.
        buttonIndex = Array.IndexOf(Globals.ActionButtons, button)
        DropFiles(sender, e, buttonIndex)

    End Sub

    ''' <summary>
    ''' Scans each button index in turn. It returns the first index at or after startSlot that lies
    ''' inside the tab's configured columns and rows and has an empty stored title, or -1 if none
    ''' does. With 12 per row, 4 columns, 3 rows and startSlot 14, it tries 14 and 15, skips 16 to
    ''' 23, and goes on at 24.
    ''' </summary>
    Private Function FindFreeSlot(ByVal tabNumber As Integer, ByVal startSlot As Integer) As Integer
        Dim rows As Integer
        Dim columns As Integer
        Dim i As Integer

        columns = Globals.SettingsStore.ReadSetting(UiText.TabColumnsKey, tabNumber, -1, -1) 'X dimension
        rows = Globals.SettingsStore.ReadSetting(UiText.TabRowsKey, tabNumber, -1, -1) 'Y dimension

        For i = 0 To UBound(Globals.ActionButtons)
            Dim column As Integer
            Dim row As Integer
            Dim title As String
            column = ColumnOf(i)
            row = RowOf(i)
            ' If the tab has 0 columns or 0 rows, every index fails this test and the result is
            ' -1.
            If column <= columns - 1 And row <= rows - 1 And i >= startSlot Then
                ' Reads the settings rather than GridTitles, so whether a slot is free depends on
                ' its stored value, not on the cache.
                title = Globals.SettingsStore.ReadSetting(UiText.FreeSlotKey, i, tabNumber, -1)
                If Len(title) = 0 Then Return i
            End If
        Next
        Return -1
    End Function


    Private Sub SlotButton_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs)
        SetDragEffect(e)
    End Sub


    ''' <summary>
    ''' Walks columns 0 to LabelTop and rows 0 to LabelSpacing, which covers the whole button grid
    ''' rather than just the tab's configured size. Only slots that hold a stored value are written.
    ''' </summary>
    Private Sub ClearTabButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearTabButton.Click
        Dim answer As MsgBoxResult
        Dim column As Integer
        Dim row As Integer
        Dim slot As Integer

        answer = MsgBox(UiText.ClearTabPrompt, MsgBoxStyle.Question Or MsgBoxStyle.YesNo, UiText.ClearTabTitle)
        If answer = MsgBoxResult.Yes Then
            For column = 0 To Globals.LabelTop
                For row = 0 To Globals.LabelSpacing
                    slot = CellIndex(row, column)
                    If Len(Globals.SettingsStore.ReadSetting(UiText.ClearTabCheckKey, slot, Globals.SecondaryTabs.SelectedIndex, -1)) > 0 Then
                        Globals.SettingsStore.WriteSetting(UiText.ClearTabSlotKey, "", slot, Globals.SecondaryTabs.SelectedIndex, -1)
                    End If
                Next
            Next
            RefreshPlaylistButtons()
            ' Logs the tab number 1-based, followed by the tab's stored name.
            QueueLogMessage(UiText.TabClearedPrefix & Globals.SecondaryTabs.SelectedIndex + 1 & UiText.TabClearedMiddle & Globals.SettingsStore.ReadSetting(UiText.ClearedTabNameKey, Globals.SecondaryTabs.SelectedIndex, -1, -1) & UiText.TabClearedSuffix)
        End If
    End Sub

    Private Sub NextTabButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NextTabButton.Click
        Dim tabNumber As Integer
        tabNumber = Globals.SecondaryTabs.SelectedIndex
        tabNumber += 1
        ' Wraps from the last tab to the first: with 5 tabs, index 4 becomes 0.
        If tabNumber > Globals.SecondaryTabs.TabCount - 1 Then tabNumber = 0
        Globals.SecondaryTabs.SelectedIndex = tabNumber
    End Sub

    Private Sub PreviousTabButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviousTabButton.Click
        Dim tabNumber As Integer
        tabNumber = Globals.SecondaryTabs.SelectedIndex
        tabNumber -= 1
        ' Wraps from the first tab to the last: with 5 tabs, index 0 becomes 4.
        If tabNumber < 0 Then tabNumber = Globals.SecondaryTabs.TabCount - 1
        Globals.SecondaryTabs.SelectedIndex = tabNumber
    End Sub

    ''' <summary>
    ''' Rebuilds the GridTitles cache from settings for every PlayerTabs index and every
    ''' ActionButtons slot. The If/Else stores "" for a missing or empty value, because Len of
    ''' Nothing is 0, so no cell is left holding Nothing.
    ''' </summary>
    Private Sub LoadGridTitles()
        Dim tabNumber As Integer
        Dim slot As Integer
        Dim title As String
        For tabNumber = 0 To Globals.PlayerTabs.GetUpperBound(0)
            For slot = 0 To Globals.ActionButtons.GetUpperBound(0)
                title = Globals.SettingsStore.ReadSetting(UiText.LoadSlotKey, slot, tabNumber, -1)
                If Len(title) > 0 Then
                    Globals.GridTitles(tabNumber, slot) = title
                Else
                    Globals.GridTitles(tabNumber, slot) = ""
                End If
            Next
        Next
    End Sub
    Private Sub ReplaceTextsItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReplaceTextsItem.Click

        ReplaceMatchingTexts(sender, e)
    End Sub

    Private Sub AddFileItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AddFileItem.Click

        OpenDialog.Title = UiText.OpenDialogTitle
        OpenDialog.Filter = Globals.AlternateExtensions
        ' A cancelled dialog keeps the last FileName, so it is emptied then. A single name needs no
        ' "|", since Split returns it as the only element.
        If OpenDialog.ShowDialog() <> DialogResult.OK Then OpenDialog.FileName = ""
        If Len(OpenDialog.FileName) = 0 Or OpenDialog.FileName = Nothing Then
            QueueLogMessage(UiText.OpenCancelledText)
        Else
            ' The chosen file is added starting at GridRowCount, the slot of the last mouse press
            ' on a grid button.
            AddFilesToTab(OpenDialog.FileName, Globals.GridRowCount)
        End If
    End Sub

    ''' <summary>
    ''' Clears the slot of the last mouse press and logs its position 1-based. With 12 per row, slot
    ''' 27 is reported as column 4, row 3.
    ''' </summary>
    Private Sub DeleteSlotItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteSlotItem.Click

        'Delete song on current tab

        Dim column As Integer
        Dim row As Integer

        column = ColumnOf(Globals.GridRowCount)
        row = RowOf(Globals.GridRowCount)
        Globals.SettingsStore.WriteSetting(UiText.DeleteSlotKey, "", Globals.GridRowCount, Globals.SecondaryTabs.SelectedIndex, -1)
        RefreshPlaylistButtons()
        QueueLogMessage(UiText.SongDeletedPrefix & column + 1 & UiText.SongDeletedMiddle & row + 1 & UiText.SongDeletedSuffix)
    End Sub
    ''' <summary>
    ''' Clears the row of the last-pressed slot, from column 0 up to the tab's configured column
    ''' count. Slots in that row beyond the configured columns are kept. With 4 columns, slot 27
    ''' (row 2 at 12 per row) clears slots 24 to 27.
    ''' </summary>
    Private Sub ClearRowItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearRowItem.Click
        Dim answer As MsgBoxResult
        Dim column As Integer
        Dim row As Integer
        Dim columns As Integer

        column = ColumnOf(Globals.GridRowCount)
        row = RowOf(Globals.GridRowCount)
        answer = MsgBox(UiText.ClearRowPromptPrefix & row + 1 & UiText.ClearRowPromptSuffix, MsgBoxStyle.Question Or MsgBoxStyle.YesNo, UiText.ClearRowTitle)
        If answer = MsgBoxResult.Yes Then
            columns = Globals.SettingsStore.ReadSetting(UiText.RowClearColumnsKey, Globals.SecondaryTabs.SelectedIndex, -1, -1)
            Dim index As Integer
            index = Globals.SettingsStore.ReadSetting(UiText.RowClearRowsKey, Globals.SecondaryTabs.SelectedIndex, -1, -1)
            ' The For statement sets index again from 0, so the loop runs over the configured
            ' columns only.
            For index = 0 To columns - 1
                Globals.SettingsStore.WriteSetting(UiText.ClearRowSlotKey, "", CellIndex(row, index), Globals.SecondaryTabs.SelectedIndex, -1)
            Next
            RefreshPlaylistButtons()
            QueueLogMessage(UiText.RowClearedPrefix & row + 1 & UiText.RowClearedSuffix)
        End If
    End Sub

    ''' <summary>
    ''' Clears the column of the last-pressed slot, over the tab's configured rows.
    ''' </summary>
    Private Sub ClearColumnItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearColumnItem.Click
        Dim answer As MsgBoxResult
        Dim column As Integer
        Dim row As Integer
        Dim columns As Integer

        column = ColumnOf(Globals.GridRowCount)
        row = RowOf(Globals.GridRowCount)
        answer = MsgBox(UiText.ClearColumnPromptPrefix & column + 1 & UiText.ClearColumnPromptSuffix, MsgBoxStyle.Question Or MsgBoxStyle.YesNo, UiText.ClearColumnTitle)
        If answer = MsgBoxResult.Yes Then
            columns = Globals.SettingsStore.ReadSetting(UiText.ColumnClearColumnsKey, Globals.SecondaryTabs.SelectedIndex, -1, -1)
            Dim index As Integer
            index = Globals.SettingsStore.ReadSetting(UiText.ColumnClearRowsKey, Globals.SecondaryTabs.SelectedIndex, -1, -1)
            ' The limit index - 1 is evaluated once, before For resets index to 0, so the loop
            ' covers the stored row count. For example, 3 rows give index 0, 1 and 2, which clear
            ' CellIndex(0, column) through CellIndex(2, column).
            For index = 0 To index - 1
                Globals.SettingsStore.WriteSetting(UiText.ClearColumnSlotKey, "", CellIndex(index, column), Globals.SecondaryTabs.SelectedIndex, -1)
            Next
            RefreshPlaylistButtons()
            QueueLogMessage(UiText.ColumnClearedPrefix & column + 1 & UiText.ColumnClearedSuffix)
        End If
    End Sub

    ''' <summary>
    ''' Goes through ClearTabButton_Click, so the same Yes/No confirmation applies.
    ''' </summary>
    Private Sub ClearTabItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearTabItem.Click

        ClearTabButton_Click(sender, e)

    End Sub

    Private Sub StatusLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusLabel.Click
        SelectNextOutputDevice()
    End Sub

    ''' <summary>
    ''' Handles presses on both StatusLabel and CancelButton7. In Windows Forms, MouseDown fires
    ''' before Click, so ReadyCount is already 2 when StatusLabel_Click runs.
    ''' </summary>
    Private Sub StatusLabel_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles StatusLabel.MouseDown, CancelButton7.MouseDown
        Globals.ReadyCount = 2
    End Sub

End Class
