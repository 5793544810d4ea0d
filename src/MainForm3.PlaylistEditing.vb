' Menu and button handlers that edit the playlist in the selected tab and switch the stored
' options that shape the lists. Every handler finds its list as
' Globals.PlaylistViews(Globals.MainTabs.SelectedIndex), so list views and tabs are paired by
' position. After changing rows, a handler calls SaveListToSetting for each list it touched, so
' the stored list follows the view. Option handlers write to Globals.SettingsStore and then call
' RefreshOptionMenus, which reads the same settings back to set the check marks. The buttons at
' the end pass their clicks to the matching menu handlers, so both routes run the same code.
Imports AudioDjStudio

Partial Public Class MainForm3
    Inherits Form

    ''' <summary>
    ''' Each of the four move handlers works the same way. The helper reorders the selected rows of
    ''' the current tab's list, then SaveListToSetting stores that list. Both steps read the same
    ''' SelectedIndex, so the saved order is the one just shown.
    ''' </summary>
    Private Sub MoveUpMenuItem_Click(sender As Object, e As EventArgs) Handles MoveUpMenuItem.Click
        Globals.ListViewHelper.SendSelectedUp(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        SaveListToSetting(Globals.MainTabs.SelectedIndex)
    End Sub

    Private Sub MoveDownMenuItem_Click(sender As Object, e As EventArgs) Handles MoveDownMenuItem.Click
        Globals.ListViewHelper.SendSelectedDown(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        SaveListToSetting(Globals.MainTabs.SelectedIndex)
    End Sub

    Private Sub MoveToTopMenuItem_Click(sender As Object, e As EventArgs) Handles MoveToTopMenuItem.Click
        Globals.ListViewHelper.SendSelectedToTop(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        SaveListToSetting(Globals.MainTabs.SelectedIndex)
    End Sub

    Private Sub MoveToBottomMenuItem_Click(sender As Object, e As EventArgs) Handles MoveToBottomMenuItem.Click
        Globals.ListViewHelper.SendSelectedToBottom(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        SaveListToSetting(Globals.MainTabs.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Removes the selected rows from the current list, saves it, and logs how many went.
    ''' </summary>
    Private Sub RemoveSelectedMenuItem_Click(sender As Object, e As EventArgs) Handles RemoveSelectedMenuItem.Click
        Dim count As Integer
        Dim message As String

        ' The count is taken before RemoveSelectedItems runs, because the log message at the end
        ' still needs the number of rows that were removed.
        count = Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).SelectedItems.Count

        ' With nothing selected the handler does nothing: no save, no summary update, no message.
        If count > 0 Then
            ' This passes -1 as the second argument, where the delete handler passes the number of
            ' entries DeleteFiles handled.
            Globals.ListViewHelper.RemoveSelectedItems(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex), -1)
            SaveListToSetting(Globals.MainTabs.SelectedIndex)
            UpdateSelectionSummary()
            TabCheck()
            ' The list number is shown 1-based and the list name is read from settings for the
            ' same tab index. For example, removing 3 rows from tab index 1 gives "3", the
            ' pluralised item word, the list number 2 and that list's name. The closing ")" pairs
            ' with ListNameOpenText.
            message = CStr(count & " " & Globals.Utility.Pluralise(UiText.ItemWord, count) & UiText.RemovedFromListText & (Globals.MainTabs.SelectedIndex + 1) & UiText.ListNameOpenText & Globals.SettingsStore.ReadSetting(UiText.ListNameKey, Globals.MainTabs.SelectedIndex, -1, -1) & ")")
            Call QueueLogMessage(message)

        End If
    End Sub

    ''' <summary>
    ''' Unlike the deck A and deck B handlers, this one queues without first checking whether a deck
    ''' is playing.
    ''' </summary>
    Private Sub QueueToDecksMenuItem_Click(sender As Object, e As EventArgs) Handles QueueToDecksMenuItem.Click
        ' With no current deck (ScanCount -1, both decks empty) the selection starts on the first deck.
        QueueSelectedToDecks(Math.Max(Globals.ScanCount, 0))
    End Sub

    ''' <summary>
    ''' Rereads the length of each selected file and logs how many of the selected files were
    ''' updated.
    ''' </summary>
    Private Sub RefreshInfoMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshInfoMenuItem.Click
        Dim count As Integer
        Dim refreshed As Integer

        If Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).SelectedItems.Count > 0 Then
            ' The count is read once. If it changed during the loop, the loop bound would not
            ' follow it.
            count = Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).SelectedItems.Count

            For index = 0 To count - 1
                Dim ok As Boolean

                ' Column 1 of a row holds the file path. The move and delete handlers read the
                ' same column when they join the selection.
                ok = RefreshTrackInfo(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).SelectedItems.Item(index).SubItems(1).Text)
                ' Only a True result is counted. A missing file or one with no positive length
                ' adds nothing.
                If ok = True Then refreshed += 1

                ' The summary is refreshed once per item, not once after the loop.
                UpdateSelectionSummary()
            Next

            If refreshed > 0 Then
                ' The message gives refreshed and selected counts, and the noun is pluralised by
                ' the selected count. For example, 5 selected with 3 refreshed reports 3 of 5 and
                ' uses the plural form.
                Call QueueLogMessage(UiText.RefreshedPrefix & refreshed & UiText.RefreshedOfText & count & UiText.RefreshedSuffix & Globals.Utility.Pluralise(UiText.FileWord, count))
            Else
                Call QueueLogMessage(UiText.NothingRefreshedText)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Moves the selected rows to the list whose index is stored under TargetListKey.
    ''' </summary>
    Private Sub MoveToListMenuItem_Click(sender As Object, e As EventArgs) Handles MoveToListMenuItem.Click
        Dim files As String
        Dim targetList As Integer

        targetList = CInt(Globals.SettingsStore.ReadSetting(UiText.TargetListKey, -1, -1, -1))
        ' When the target is the tab already shown, the handler only logs a message and changes no
        ' list.
        If targetList = Globals.MainTabs.SelectedIndex Then
            Call QueueLogMessage(UiText.SameListText)
        Else
            ' Joins the column-1 paths of the selected rows with "|". This is the same joined form
            ' DeleteFiles splits.
            files = Globals.ListViewHelper.SelectedToOneString(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex), 1, "|")
            ' The files are added at the bottom of the target list before the source rows are
            ' removed. Every step reads the joined string built above, not the live selection.
            AddFilesToList(files, -1, Globals.NewItemPosition.Bottom, targetList, True, True)
            Globals.ListViewHelper.RemoveSelectedItems(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex), -1)
            ' Both lists changed, so both are saved. The target is saved first, then the source.
            SaveListToSetting(targetList)
            SaveListToSetting(Globals.MainTabs.SelectedIndex)
            TabCheck()
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected files from disk, each after a confirmation. Only the rows DeleteFiles
    ''' reports as handled are removed from the list.
    ''' </summary>
    Private Sub DeleteFilesMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteFilesMenuItem.Click
        Dim files As String
        Dim result As Integer

        files = Globals.ListViewHelper.SelectedToOneString(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex), 1, "|")
        ' Starting at position 0 covers the whole joined string. The result counts the handled
        ' entries from the front.
        result = DeleteFiles(files, 0)
        ' For example, with 4 rows selected, if the user confirms the first two and refuses the
        ' third, result is 2 and only the first two rows leave the list. The later rows stay, and
        ' so do their files.
        Globals.ListViewHelper.RemoveSelectedItems(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex), result)
        SaveListToSetting(Globals.MainTabs.SelectedIndex)
        TabCheck()
    End Sub

    Private Sub QueueToDeckAMenuItem_Click(sender As Object, e As EventArgs) Handles QueueToDeckAMenuItem.Click
        ' Deck 0 is refused while it is playing. The message is logged and nothing is queued.
        If ActivePlayer.GetPlayerStatus(0) = enumPlayerStatus.SOUND_PLAYING Then
            Call QueueLogMessage(UiText.DeckAPlayingText)
            Exit Sub
        End If

        QueueSelectedToDecks(0)

    End Sub

    Private Sub QueueToDeckBMenuItem_Click(sender As Object, e As EventArgs) Handles QueueToDeckBMenuItem.Click
        ' Same guard as deck A, applied to deck 1.
        If ActivePlayer.GetPlayerStatus(1) = enumPlayerStatus.SOUND_PLAYING Then
            Call QueueLogMessage(UiText.DeckBPlayingText)
            Exit Sub
        End If

        QueueSelectedToDecks(1)
    End Sub

    Private Sub RenameMenuItem_Click(sender As Object, e As EventArgs) Handles RenameMenuItem.Click
        Dim renamed As Integer

        If Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).SelectedItems.Count > 0 Then
            ' RenameSelected works on column 1 and returns how many rows it renamed. The list is
            ' saved whatever that number is.
            renamed = Globals.ListViewHelper.RenameSelected(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex), 1)
            SaveListToSetting(Globals.MainTabs.SelectedIndex)
            ' The selected count is read after renaming. The message reads "renamed of selected"
            ' and pluralises by the selected count.
            Call QueueLogMessage(UiText.RenamedPrefix & renamed & UiText.RenamedOfText & Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).SelectedItems.Count & " " & Globals.Utility.Pluralise(UiText.RenameItemWord, Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).SelectedItems.Count))
        Else
            Call QueueLogMessage(UiText.NothingSelectedText)
        End If
    End Sub

    ''' <summary>
    ''' Asks for an interval, stores it, and reports it. Zero or less stores 0 and is reported as
    ''' off.
    ''' </summary>
    Private Sub IntervalMenuItem_Click(sender As Object, e As EventArgs) Handles IntervalMenuItem.Click
        Dim answer As String
        Dim interval As Integer
        Dim current As Integer

        ' Val turns a stored value that is not numeric into 0, so the prompt then shows 0.
        current = CInt(Val(Globals.SettingsStore.ReadSetting(UiText.IntervalReadKey, -1, -1, -1)))
        ' The dialog opens with the current value. Cancel returns an empty string, which Val reads
        ' as 0, so cancelling stores 0 and turns the interval off.
        answer = InputBox(UiText.IntervalPrompt, UiText.IntervalTitle, current)
        ' Assigning Val's Double result to the Integer rounds to the nearest whole number, with
        ' halves going to the even one. For example, "2.5" gives 2 and "3.5" gives 4. Text after
        ' the leading digits is ignored, so "10x" gives 10.
        interval = Val(answer)
        ' A negative entry such as "-5" becomes 0 before it is written.
        If interval < 0 Then interval = 0
        Globals.SettingsStore.WriteSetting(UiText.IntervalWriteKey, interval, -1, -1, -1)
        If interval = 0 Then
            Call QueueLogMessage(UiText.IntervalOffText)
        Else
            ' The message repeats the text as typed in answer, while the unit word is pluralised
            ' by the parsed interval.
            Call QueueLogMessage(UiText.IntervalSetText & answer & Globals.Utility.Pluralise(UiText.IntervalUnitWord, interval))
        End If

        ' RefreshOptionMenus ticks IntervalMenuItem only when the stored interval is above 0.
        RefreshOptionMenus()
    End Sub

    ''' <summary>
    ''' Writes ModeValueA under ModeKeyA. RefreshOptionMenus then reads ModeKeyA to set both mode
    ''' check marks.
    ''' </summary>
    Private Sub ModeAMenuItem_Click(sender As Object, e As EventArgs) Handles ModeAMenuItem.Click
        Globals.SettingsStore.WriteSetting(UiText.ModeKeyA, UiText.ModeValueA, -1, -1, -1)
        RefreshOptionMenus()
        Call QueueLogMessage(UiText.ModeAText)
    End Sub

    ''' <summary>
    ''' Writes ModeValueB under ModeKeyB. The check marks are then set from the value read back
    ''' under ModeKeyA.
    ''' </summary>
    Private Sub ModeBMenuItem_Click(sender As Object, e As EventArgs) Handles ModeBMenuItem.Click
        Globals.SettingsStore.WriteSetting(UiText.ModeKeyB, UiText.ModeValueB, -1, -1, -1)
        RefreshOptionMenus()
        Call QueueLogMessage(UiText.ModeBText)
    End Sub

    ''' <summary>
    ''' The menus are refreshed before the lists are restyled. ApplyListStyle reads the style back
    ''' from settings, so the write must come first.
    ''' </summary>
    Private Sub SetStyleMenuItem_Click(sender As Object, e As EventArgs) Handles SetStyleMenuItem.Click
        Globals.SettingsStore.WriteSetting(UiText.StyleKey, UiText.StyleValue, -1, -1, -1)
        RefreshOptionMenus()
        Call QueueLogMessage(UiText.StyleSetText)
        ApplyListStyle()
    End Sub

    ''' <summary>
    ''' Applies StyleOnceValue to the lists without keeping it as the stored style.
    ''' </summary>
    Private Sub ApplyStyleOnceMenuItem_Click(sender As Object, e As EventArgs) Handles ApplyStyleOnceMenuItem.Click
        Dim previous As String

        ' The earlier value is kept so it can be written back after the once-only style is
        ' applied.
        previous = Globals.SettingsStore.ReadSetting(UiText.StyleReadKey, -1, -1, -1)

        Globals.SettingsStore.WriteSetting(UiText.StyleWriteKey, UiText.StyleOnceValue, -1, -1, -1)
        ' ApplyListStyle reads the setting, so it must run between the temporary write and the
        ' restore. If the restore came first, the lists would show the earlier style. The grid
        ' lines it sets stay until ApplyListStyle runs again.
        ApplyListStyle()
        Globals.SettingsStore.WriteSetting(UiText.StyleRestoreKey, previous, -1, -1, -1)

    End Sub

    ''' <summary>
    ''' Asks for a list font size and applies it only when it is new and within range.
    ''' </summary>
    Private Sub FontSizeMenuItem_Click(sender As Object, e As EventArgs) Handles FontSizeMenuItem.Click
        Dim answer As String
        Dim current As Double

        ' Rounding to 2 places lets the comparison with the typed value match when the user keeps
        ' the shown number.
        current = Math.Round(Val(Globals.SettingsStore.ReadSetting(UiText.FontSizeReadKey, -1, -1, -1)), 2)


        answer = InputBox(UiText.FontSizePrompt & current, UiText.FontSizeTitle, current)

        Dim size As Double

        size = Val(answer)

        ' For example, "12.346" becomes 12.35.
        size = Math.Round(size, 2)

        ' Sizes below 4 or above 32 are dropped without a message. This includes the 0 that Val
        ' gives for Cancel or for text that is not numeric.
        If size < 4 Or size > 32 Then Exit Sub
        ' An unchanged size writes nothing, reapplies nothing and logs nothing.
        If size = current Then Exit Sub
        Globals.SettingsStore.WriteSetting(UiText.FontSizeWriteKey, size, -1, -1, -1)

        ' The setting is written first, because ApplyFontSize reads the size back from the store.
        ApplyFontSize()
        Call QueueLogMessage(UiText.FontSizeSetText & size)

    End Sub

    ''' <summary>
    ''' Rereads a file's length; False when the file is missing or has no readable length.
    ''' </summary>
    Private Function RefreshTrackInfo(ByVal path As String) As Boolean
        If Not Globals.FileUtils.FileExists(path) Then
            Return False
        End If
        ' GetClipDuration gives the length. Zero or less counts as no readable length.
        Dim duration As Integer = GetClipDuration(path)
        If duration <= 0 Then
            Return False
        End If
        ' The duration is stored against the path only after both checks pass, so a failed refresh
        ' leaves any earlier value in place.
        Globals.PlayStats.SetDuration(path, duration)
        Return True
    End Function

    ''' <summary>
    ''' Deletes the "|"-joined files from disk, from position firstIndex on, each after the user
    ''' confirms it; a refusal or a failed delete ends the run. Returns how many of the leading
    ''' entries were handled, the rows RemoveSelectedItems then takes out.
    ''' </summary>
    Private Function DeleteFiles(ByVal files As String, ByVal firstIndex As Integer) As Integer
        ' For example, "a|b|c|" splits into 4 pieces with upper bound 3, so with firstIndex 0 the
        ' loop visits positions 0 to 2.
        Dim paths() As String = Split(files, "|")
        Dim deleted As Integer = 0
        ' The joined text ends with "|", so its last piece is empty and names no file.
        For index As Integer = firstIndex To paths.GetUpperBound(0) - 1
            ' An empty piece gets no prompt but still reaches the increment below, so it counts as
            ' handled.
            If Len(paths(index)) > 0 Then
                ' OrElse skips DeleteFile when the answer is not Yes. A No or a failed delete
                ' leaves the loop before the increment, so that entry is not counted. The prompt
                ' shows the part of the path that GetPathPart returns, plus the product name.
                If MsgBox(UiText.DeleteConfirmPrefix & Globals.Utility.GetPathPart(paths(index), False, 0, True, True) & UiText.DeleteConfirmMiddle & Application.ProductName & UiText.DeleteConfirmSuffix, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, UiText.DeleteConfirmTitle) <> MsgBoxResult.Yes OrElse Not Globals.FileUtils.DeleteFile(paths(index)) Then
                    Exit For
                End If
            End If
            ' The count grows only while every earlier entry was handled. With Yes on "a" and No
            ' on "b", the result is 1.
            deleted += 1
        Next
        Return deleted
    End Function

    ''' <summary>
    ''' Shows grid lines on every list while a style is stored.
    ''' </summary>
    Private Sub ApplyListStyle()
        ' Any stored style that is not empty turns grid lines on, whatever its value.
        ' RefreshOptionMenus, by contrast, ticks its item only for StyleValue exactly.
        Dim style As String = CStr(Globals.SettingsStore.ReadSetting(UiText.StyleReadKey, -1, -1, -1))
        For Each list As ListView In Globals.PlaylistViews
            ' Every list view in PlaylistViews gets the same setting, not just the one in the
            ' selected tab.
            list.GridLines = (Len(style) > 0)
        Next
    End Sub

    ''' <summary>
    ''' Gives every list view a new Font in the stored size, keeping each list's own font family.
    ''' </summary>
    Private Sub ApplyFontSize()
        ' Font rejects a size of zero or less with an ArgumentException. The font size handler
        ' writes only values from 4 to 32.
        Dim size As Single = CSng(Val(Globals.SettingsStore.ReadSetting(UiText.FontSizeReadKey, -1, -1, -1)))
        For Each list As ListView In Globals.PlaylistViews
            list.Font = New Font(list.Font.FontFamily, size)
        Next
    End Sub

    ''' <summary>
    ''' Shows the stored list options, list mode, mode, style and interval as check marks.
    ''' </summary>
    Private Sub RefreshOptionMenus()
        ' optionItems and optionKeys are parallel arrays of 15 entries. Position i pairs a menu
        ' item with its key, so both must keep the same order.
        Dim optionItems() As ToolStripMenuItem = {ListOption1MenuItem, ListOption2MenuItem, ListOption3MenuItem, ListOption4MenuItem, ListOption5MenuItem, ListOption6MenuItem, ListOption7MenuItem, ListOption8MenuItem, ListOption9MenuItem, ListOption10MenuItem, ListOption11MenuItem, ListOption12MenuItem, ListOption13MenuItem, ListOption14MenuItem, ListOption15MenuItem}
        Dim optionKeys() As String = {UiText.ListOption1Key, UiText.ListOption2Key, UiText.ListOption3Key, UiText.ListOption4Key, UiText.ListOption5Key, UiText.ListOption6Key, UiText.ListOption7Key, UiText.ListOption8Key, UiText.ListOption9Key, UiText.ListOption10Key, UiText.ListOption11Key, UiText.ListOption12Key, UiText.ListOption13Key, UiText.ListOption14Key, UiText.ListOption15Key}
        For index As Integer = 0 To optionItems.Length - 1
            ' An item is ticked only when its stored value compares equal to True.
            optionItems(index).Checked = (Globals.SettingsStore.ReadSetting(optionKeys(index), -1, -1, -1) = True)
        Next
        ' The 16 mode items are passed with their values 0 to 15 in the same order. These match
        ' the numbers the ListMode handlers write.
        CheckMenuItems(UiText.ListMode0Key, {ListMode0MenuItem, ListMode1MenuItem, ListMode2MenuItem, ListMode3MenuItem, ListMode4MenuItem, ListMode5MenuItem, ListMode6MenuItem, ListMode7MenuItem, ListMode8MenuItem, ListMode9MenuItem, ListMode10MenuItem, ListMode11MenuItem, ListMode12MenuItem, ListMode13MenuItem, ListMode14MenuItem, ListMode15MenuItem}, {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15})
        ' A single read under ModeKeyA sets both mode items, so at most one is ticked, and neither
        ' is ticked when the value is neither mode value.
        Dim mode As String = CStr(Globals.SettingsStore.ReadSetting(UiText.ModeKeyA, -1, -1, -1))
        ModeAMenuItem.Checked = (mode = UiText.ModeValueA)
        ModeBMenuItem.Checked = (mode = UiText.ModeValueB)
        ' The style item is ticked only when the stored style equals StyleValue. StyleOnceValue
        ' never stays stored, because the once-only handler writes the earlier value back.
        SetStyleMenuItem.Checked = (CStr(Globals.SettingsStore.ReadSetting(UiText.StyleReadKey, -1, -1, -1)) = UiText.StyleValue)
        IntervalMenuItem.Checked = (Val(Globals.SettingsStore.ReadSetting(UiText.IntervalReadKey, -1, -1, -1)) > 0)
    End Sub

    ''' <summary>
    ''' Logs whether the option under settingKey is on or off. The option name is the key with
    ''' UiText.OptionKeyPrefix removed.
    ''' </summary>
    Private Sub ReportOptionState(settingKey As String)

        Dim enabled As Boolean
        Dim optionName As String

        enabled = Globals.SettingsStore.ReadSetting(settingKey, -1, -1, -1)

        ' Replace removes every occurrence of the prefix, not only a leading one. For a key made
        ' of the prefix followed by "X", the name shown is "X".
        optionName = Replace(settingKey, UiText.OptionKeyPrefix, "")

        If enabled = True Then
            Call QueueLogMessage(UiText.OptionOnPrefix & optionName & UiText.OptionOnSuffix)
        Else
            Call QueueLogMessage(UiText.OptionOffPrefix & optionName & UiText.OptionOffSuffix)
        End If
    End Sub

    ''' <summary>
    ''' Each of the fifteen list option handlers follows the same order. It reads the current value
    ''' under the option key, writes its inverse under the save key, refreshes the check marks from
    ''' the store, clears ListsReady, and reports under the report key.
    ''' </summary>
    Private Sub ListOption1MenuItem_Click(sender As Object, e As EventArgs) Handles ListOption1MenuItem.Click
        Dim enabled As Boolean

        enabled = CBool(Globals.SettingsStore.ReadSetting(UiText.ListOption1Key, -1, -1, -1))

        ' The toggle is based on the value just read, so two clicks bring the stored value back to
        ' where it started.
        Globals.SettingsStore.WriteSetting(UiText.ListOption1SaveKey, Globals.Utility.InvertBool(enabled), -1, -1, -1)

        RefreshOptionMenus()

        ' ListsReady is cleared after the new value is stored and the menus are refreshed. The
        ' interval, mode and style handlers do not touch it.
        Globals.ListsReady = False
        Call ReportOptionState(UiText.ListOption1ReportKey)
    End Sub

    Private Sub ListOption2MenuItem_Click(sender As Object, e As EventArgs) Handles ListOption2MenuItem.Click
        Dim enabled As Boolean

        enabled = CBool(Globals.SettingsStore.ReadSetting(UiText.ListOption2Key, -1, -1, -1))

        Globals.SettingsStore.WriteSetting(UiText.ListOption2SaveKey, Globals.Utility.InvertBool(enabled), -1, -1, -1)

        RefreshOptionMenus()

        Globals.ListsReady = False
        Call ReportOptionState(UiText.ListOption2ReportKey)
    End Sub

    Private Sub ListOption3MenuItem_Click(sender As Object, e As EventArgs) Handles ListOption3MenuItem.Click
        Dim enabled As Boolean

        enabled = CBool(Globals.SettingsStore.ReadSetting(UiText.ListOption3Key, -1, -1, -1))

        Globals.SettingsStore.WriteSetting(UiText.ListOption3SaveKey, Globals.Utility.InvertBool(enabled), -1, -1, -1)

        RefreshOptionMenus()

        Globals.ListsReady = False
        Call ReportOptionState(UiText.ListOption3ReportKey)
    End Sub

    Private Sub ListOption4MenuItem_Click(sender As Object, e As EventArgs) Handles ListOption4MenuItem.Click
        Dim enabled As Boolean

        enabled = CBool(Globals.SettingsStore.ReadSetting(UiText.ListOption4Key, -1, -1, -1))

        Globals.SettingsStore.WriteSetting(UiText.ListOption4SaveKey, Globals.Utility.InvertBool(enabled), -1, -1, -1)

        RefreshOptionMenus()

        Globals.ListsReady = False
        Call ReportOptionState(UiText.ListOption4ReportKey)

    End Sub

    Private Sub ListOption5MenuItem_Click(sender As Object, e As EventArgs) Handles ListOption5MenuItem.Click
        Dim enabled As Boolean

        enabled = CBool(Globals.SettingsStore.ReadSetting(UiText.ListOption5Key, -1, -1, -1))

        Globals.SettingsStore.WriteSetting(UiText.ListOption5SaveKey, Globals.Utility.InvertBool(enabled), -1, -1, -1)

        RefreshOptionMenus()

        Globals.ListsReady = False
        Call ReportOptionState(UiText.ListOption5ReportKey)
    End Sub

    Private Sub ListOption6MenuItem_Click(sender As Object, e As EventArgs) Handles ListOption6MenuItem.Click
        Dim enabled As Boolean

        enabled = CBool(Globals.SettingsStore.ReadSetting(UiText.ListOption6Key, -1, -1, -1))

        Globals.SettingsStore.WriteSetting(UiText.ListOption6SaveKey, Globals.Utility.InvertBool(enabled), -1, -1, -1)

        RefreshOptionMenus()

        Globals.ListsReady = False
        Call ReportOptionState(UiText.ListOption6ReportKey)
    End Sub

    Private Sub ListOption7MenuItem_Click(sender As Object, e As EventArgs) Handles ListOption7MenuItem.Click
        Dim enabled As Boolean

        enabled = CBool(Globals.SettingsStore.ReadSetting(UiText.ListOption7Key, -1, -1, -1))

        Globals.SettingsStore.WriteSetting(UiText.ListOption7SaveKey, Globals.Utility.InvertBool(enabled), -1, -1, -1)

        RefreshOptionMenus()

        Globals.ListsReady = False
        Call ReportOptionState(UiText.ListOption7ReportKey)
    End Sub

    Private Sub ListOption8MenuItem_Click(sender As Object, e As EventArgs) Handles ListOption8MenuItem.Click
        Dim enabled As Boolean

        enabled = CBool(Globals.SettingsStore.ReadSetting(UiText.ListOption8Key, -1, -1, -1))

        Globals.SettingsStore.WriteSetting(UiText.ListOption8SaveKey, Globals.Utility.InvertBool(enabled), -1, -1, -1)

        RefreshOptionMenus()

        Globals.ListsReady = False
        Call ReportOptionState(UiText.ListOption8ReportKey)
    End Sub

    Private Sub ListOption9MenuItem_Click(sender As Object, e As EventArgs) Handles ListOption9MenuItem.Click
        Dim enabled As Boolean

        enabled = CBool(Globals.SettingsStore.ReadSetting(UiText.ListOption9Key, -1, -1, -1))

        Globals.SettingsStore.WriteSetting(UiText.ListOption9SaveKey, Globals.Utility.InvertBool(enabled), -1, -1, -1)

        RefreshOptionMenus()

        Globals.ListsReady = False
        Call ReportOptionState(UiText.ListOption9ReportKey)
    End Sub

    Private Sub ListOption10MenuItem_Click(sender As Object, e As EventArgs) Handles ListOption10MenuItem.Click
        Dim enabled As Boolean

        enabled = CBool(Globals.SettingsStore.ReadSetting(UiText.ListOption10Key, -1, -1, -1))

        Globals.SettingsStore.WriteSetting(UiText.ListOption10SaveKey, Globals.Utility.InvertBool(enabled), -1, -1, -1)

        RefreshOptionMenus()

        Globals.ListsReady = False
        Call ReportOptionState(UiText.ListOption10ReportKey)
    End Sub

    Private Sub ListOption11MenuItem_Click(sender As Object, e As EventArgs) Handles ListOption11MenuItem.Click
        Dim enabled As Boolean

        enabled = CBool(Globals.SettingsStore.ReadSetting(UiText.ListOption11Key, -1, -1, -1))

        Globals.SettingsStore.WriteSetting(UiText.ListOption11SaveKey, Globals.Utility.InvertBool(enabled), -1, -1, -1)

        RefreshOptionMenus()
        Globals.ListsReady = False
        Call ReportOptionState(UiText.ListOption11ReportKey)
    End Sub

    Private Sub ListOption12MenuItem_Click(sender As Object, e As EventArgs) Handles ListOption12MenuItem.Click
        Dim enabled As Boolean

        enabled = CBool(Globals.SettingsStore.ReadSetting(UiText.ListOption12Key, -1, -1, -1))

        Globals.SettingsStore.WriteSetting(UiText.ListOption12SaveKey, Globals.Utility.InvertBool(enabled), -1, -1, -1)

        RefreshOptionMenus()

        Globals.ListsReady = False
        Call ReportOptionState(UiText.ListOption12ReportKey)

    End Sub

    Private Sub ListOption13MenuItem_Click(sender As Object, e As EventArgs) Handles ListOption13MenuItem.Click
        Dim enabled As Boolean

        enabled = CBool(Globals.SettingsStore.ReadSetting(UiText.ListOption13Key, -1, -1, -1))

        Globals.SettingsStore.WriteSetting(UiText.ListOption13SaveKey, Globals.Utility.InvertBool(enabled), -1, -1, -1)

        RefreshOptionMenus()

        Globals.ListsReady = False
        Call ReportOptionState(UiText.ListOption13ReportKey)

    End Sub

    Private Sub ListOption14MenuItem_Click(sender As Object, e As EventArgs) Handles ListOption14MenuItem.Click
        Dim enabled As Boolean

        enabled = CBool(Globals.SettingsStore.ReadSetting(UiText.ListOption14Key, -1, -1, -1))

        Globals.SettingsStore.WriteSetting(UiText.ListOption14SaveKey, Globals.Utility.InvertBool(enabled), -1, -1, -1)

        RefreshOptionMenus()

        Globals.ListsReady = False
        Call ReportOptionState(UiText.ListOption14ReportKey)

    End Sub

    Private Sub ListOption15MenuItem_Click(sender As Object, e As EventArgs) Handles ListOption15MenuItem.Click
        Dim enabled As Boolean

        enabled = CBool(Globals.SettingsStore.ReadSetting(UiText.ListOption15Key, -1, -1, -1))

        Globals.SettingsStore.WriteSetting(UiText.ListOption15SaveKey, Globals.Utility.InvertBool(enabled), -1, -1, -1)

        RefreshOptionMenus()

        Globals.ListsReady = False
        Call ReportOptionState(UiText.ListOption15ReportKey)
    End Sub

    ''' <summary>
    ''' Each list mode handler stores its own number from 0 to 15, refreshes the menus, clears
    ''' ListsReady, reloads the lists and logs the mode.
    ''' </summary>
    Private Sub ListMode0MenuItem_Click(sender As Object, e As EventArgs) Handles ListMode0MenuItem.Click
        Globals.SettingsStore.WriteSetting(UiText.ListMode0Key, 0, -1, -1, -1)
        RefreshOptionMenus()
        ' ListsReady is cleared before ReloadLists runs, so the reload starts with the flag False.
        Globals.ListsReady = False
        ReloadLists()
        Call QueueLogMessage(UiText.ListMode0Text)

    End Sub

    Private Sub ListMode1MenuItem_Click(sender As Object, e As EventArgs) Handles ListMode1MenuItem.Click
        Globals.SettingsStore.WriteSetting(UiText.ListMode1Key, 1, -1, -1, -1)
        RefreshOptionMenus()
        Globals.ListsReady = False
        ReloadLists()
        Call QueueLogMessage(UiText.ListMode1Text)
    End Sub

    Private Sub ListMode2MenuItem_Click(sender As Object, e As EventArgs) Handles ListMode2MenuItem.Click
        Globals.SettingsStore.WriteSetting(UiText.ListMode2Key, 2, -1, -1, -1)
        RefreshOptionMenus()
        Globals.ListsReady = False
        ReloadLists()
        Call QueueLogMessage(UiText.ListMode2Text)
    End Sub

    Private Sub ListMode3MenuItem_Click(sender As Object, e As EventArgs) Handles ListMode3MenuItem.Click
        Globals.SettingsStore.WriteSetting(UiText.ListMode3Key, 3, -1, -1, -1)
        RefreshOptionMenus()
        Globals.ListsReady = False
        ReloadLists()
        Call QueueLogMessage(UiText.ListMode3Text)
    End Sub

    Private Sub ListMode4MenuItem_Click(sender As Object, e As EventArgs) Handles ListMode4MenuItem.Click
        Globals.SettingsStore.WriteSetting(UiText.ListMode4Key, 4, -1, -1, -1)
        RefreshOptionMenus()
        Globals.ListsReady = False
        ReloadLists()
        Call QueueLogMessage(UiText.ListMode4Text)
    End Sub

    Private Sub ListMode5MenuItem_Click(sender As Object, e As EventArgs) Handles ListMode5MenuItem.Click
        Globals.SettingsStore.WriteSetting(UiText.ListMode5Key, 5, -1, -1, -1)
        RefreshOptionMenus()
        Globals.ListsReady = False
        ReloadLists()
        Call QueueLogMessage(UiText.ListMode5Text)
    End Sub

    Private Sub ListMode6MenuItem_Click(sender As Object, e As EventArgs) Handles ListMode6MenuItem.Click
        Globals.SettingsStore.WriteSetting(UiText.ListMode6Key, 6, -1, -1, -1)
        RefreshOptionMenus()
        Globals.ListsReady = False
        ReloadLists()
        Call QueueLogMessage(UiText.ListMode6Text)

    End Sub

    Private Sub ListMode7MenuItem_Click(sender As Object, e As EventArgs) Handles ListMode7MenuItem.Click
        Globals.SettingsStore.WriteSetting(UiText.ListMode7Key, 7, -1, -1, -1)
        RefreshOptionMenus()
        Globals.ListsReady = False
        ReloadLists()
        Call QueueLogMessage(UiText.ListMode7Text)
    End Sub

    Private Sub ListMode8MenuItem_Click(sender As Object, e As EventArgs) Handles ListMode8MenuItem.Click
        Globals.SettingsStore.WriteSetting(UiText.ListMode8Key, 8, -1, -1, -1)
        RefreshOptionMenus()
        Globals.ListsReady = False
        ReloadLists()
        Call QueueLogMessage(UiText.ListMode8Text)
    End Sub

    Private Sub ListMode9MenuItem_Click(sender As Object, e As EventArgs) Handles ListMode9MenuItem.Click
        Globals.SettingsStore.WriteSetting(UiText.ListMode9Key, 9, -1, -1, -1)
        RefreshOptionMenus()
        Globals.ListsReady = False
        ReloadLists()
        Call QueueLogMessage(UiText.ListMode9Text)
    End Sub

    Private Sub ListMode10MenuItem_Click(sender As Object, e As EventArgs) Handles ListMode10MenuItem.Click
        Globals.SettingsStore.WriteSetting(UiText.ListMode10Key, 10, -1, -1, -1)
        RefreshOptionMenus()
        Globals.ListsReady = False
        ReloadLists()
        Call QueueLogMessage(UiText.ListMode10Text)
    End Sub

    Private Sub ListMode11MenuItem_Click(sender As Object, e As EventArgs) Handles ListMode11MenuItem.Click
        Globals.SettingsStore.WriteSetting(UiText.ListMode11Key, 11, -1, -1, -1)
        RefreshOptionMenus()
        Globals.ListsReady = False
        ReloadLists()
        Call QueueLogMessage(UiText.ListMode11Text)
    End Sub

    Private Sub ListMode12MenuItem_Click(sender As Object, e As EventArgs) Handles ListMode12MenuItem.Click
        Globals.SettingsStore.WriteSetting(UiText.ListMode12Key, 12, -1, -1, -1)
        RefreshOptionMenus()
        Globals.ListsReady = False
        ReloadLists()
        Call QueueLogMessage(UiText.ListMode12Text)
    End Sub

    Private Sub ListMode13MenuItem_Click(sender As Object, e As EventArgs) Handles ListMode13MenuItem.Click
        Globals.SettingsStore.WriteSetting(UiText.ListMode13Key, 13, -1, -1, -1)
        RefreshOptionMenus()
        Globals.ListsReady = False
        ReloadLists()
        Call QueueLogMessage(UiText.ListMode13Text)
    End Sub

    Private Sub ListMode14MenuItem_Click(sender As Object, e As EventArgs) Handles ListMode14MenuItem.Click
        Globals.SettingsStore.WriteSetting(UiText.ListMode14Key, 14, -1, -1, -1)
        RefreshOptionMenus()
        Globals.ListsReady = False
        ReloadLists()
        Call QueueLogMessage(UiText.ListMode14Text)

    End Sub

    Private Sub ListMode15MenuItem_Click(sender As Object, e As EventArgs) Handles ListMode15MenuItem.Click
        Globals.SettingsStore.WriteSetting(UiText.ListMode15Key, 15, -1, -1, -1)
        RefreshOptionMenus()
        Globals.ListsReady = False
        ReloadLists()
        Call QueueLogMessage(UiText.ListMode15Text)
    End Sub

    ''' <summary>
    ''' The three toggle buttons pass their own sender and arguments on to the matching Toggle
    ''' routine.
    ''' </summary>
    Private Sub BackgroundSelectionButton_Click(sender As Object, e As EventArgs) Handles BackgroundSelectionButton.Click
        ToggleBackgroundSelection(sender, e)
    End Sub

    Private Sub EmptyListOperationButton_Click(sender As Object, e As EventArgs) Handles EmptyListOperationButton.Click
        ToggleEmptyListOperation(sender, e)
    End Sub

    Private Sub SelectedOperationButton_Click(sender As Object, e As EventArgs) Handles SelectedOperationButton.Click
        ToggleSelectedOperation(sender, e)
    End Sub

    ''' <summary>
    ''' The editing buttons call the menu handlers directly, passing the button as sender. None of
    ''' those handlers reads sender, so a button click does exactly what the menu item does.
    ''' </summary>
    Private Sub MoveToListButton_Click(sender As Object, e As EventArgs) Handles MoveToListButton.Click
        MoveToListMenuItem_Click(sender, e)
    End Sub

    Private Sub MoveToTopButton_Click(sender As Object, e As EventArgs) Handles MoveToTopButton.Click
        MoveToTopMenuItem_Click(sender, e)
    End Sub

    Private Sub MoveUpButton_Click(sender As Object, e As EventArgs) Handles MoveUpButton.Click
        MoveUpMenuItem_Click(sender, e)
    End Sub

    Private Sub MoveDownButton_Click(sender As Object, e As EventArgs) Handles MoveDownButton.Click
        MoveDownMenuItem_Click(sender, e)
    End Sub

    Private Sub MoveToBottomButton_Click(sender As Object, e As EventArgs) Handles MoveToBottomButton.Click
        MoveToBottomMenuItem_Click(sender, e)
    End Sub

    ''' <summary>
    ''' The button goes through the same nothing-selected check as the menu item.
    ''' </summary>
    Private Sub RemoveSelectedButton_Click(sender As Object, e As EventArgs) Handles RemoveSelectedButton.Click
        RemoveSelectedMenuItem_Click(sender, e)
    End Sub


End Class
