' Handles the menu and button commands for the tabbed playlists. Each command acts on
' Globals.PlaylistViews at Globals.MainTabs.SelectedIndex, so tab order and list order must match.
' Lists are written out as comma-separated rows and read in from text files line by line. Search
' runs on ProgressWorker: DoWork builds a "|"-joined string of paths, and RunWorkerCompleted adds
' them to list Globals.ItemCount. Recent folders are kept in SettingsStore as a count plus indexed
' slots, kept in step with the drop-down by AddRecentMenuItem, RemoveRecentItem and
' UpdateDropDownItems. Most commands end by refreshing through ᣊᙳ, ᣉᙳ or ᣆᙳ and logging through
' QueueLogMessage.
Partial Public Class MainForm3
    Inherits Form

    ''' <summary>
    ''' Writes the current tab's list as one header line followed by one seven-field comma-separated
    ''' row per item, in list order. The row holds four parts of the path, the title, a fifth path
    ''' part and the duration.
    ''' </summary>
    Private Sub ExportItems(ByVal sender As Object, ByVal e As System.EventArgs) Handles gef.Click
        Dim fileName As String
        Dim result As System.Windows.Forms.DialogResult
        Dim fileStream As System.IO.FileStream
        Dim itemIndex As Integer
        Dim itemTitle As String
        Dim durationText As String
        Dim line As String
        Dim duration As Integer
        Dim itemPath As String
        Dim writer As System.IO.StreamWriter
        Dim errorInfo As Exception

        ᥔᙃ.Filter = UiText.ធᙒ
        ᥔᙃ.Title = UiText.បᙒ

        result = ᥔᙃ.ShowDialog
        ' FileName is read before the result check, but it is only used once OK has been
        ' confirmed.
        fileName = ᥔᙃ.FileName
        If result <> System.Windows.Forms.DialogResult.OK Then Exit Sub

        Try
            fileStream = New System.IO.FileStream(fileName, IO.FileMode.Create, IO.FileAccess.Write)
            writer = New System.IO.StreamWriter(fileStream)
            writer.WriteLine(UiText.ពᙒ)
            For itemIndex = 0 To Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Items.Count - 1
                ' Commas are stripped from the path and title so that no field can split a row.
                ' Every path field below is derived from this stripped path, so those fields are
                ' comma-free too.
                itemPath = Replace(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Items.Item(itemIndex).SubItems(1).Text, ",", "")
                itemTitle = Replace(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Items.Item(itemIndex).Text, ",", "")
                duration = Globals.PlayStats.GetDuration(itemPath)
                ' A negative duration leaves the last field empty, so the row still has seven
                ' fields and ends in a trailing comma.
                durationText = ""
                If duration >= 0 Then durationText = Globals.Utility.FormatDuration(duration, Globals.HoursDisplayMode.Never, True)
                line = Globals.Utility.GetPathPart(itemPath, True, 0, False, False) & ","
                line &= Globals.Utility.GetPathPart(itemPath, False, -1, False, False) & ","
                line &= Globals.Utility.GetPathPart(itemPath, False, 0, True, True) & ","
                line &= Globals.Utility.GetPathPart(itemPath, False, 0, False, True) & ","
                line &= itemTitle & ","
                line &= Globals.Utility.GetPathPart(itemPath, True, -1, True, True) & ","
                line &= durationText
                writer.WriteLine(line)
            Next
            writer.Close()

            ' The tab number is shown 1-based, so SelectedIndex 0 is logged as tab 1.
            Me.QueueLogMessage(UiText.កᙒ & (Globals.MainTabs.SelectedIndex + 1).ToString & UiText.រᙒ & Globals.Utility.GetPathPart(fileName, False, 0, True, True) & "'")
        Catch errorInfo
            ' Any failure while creating or writing the file ends up here; only a message is
            ' logged and rows already written are not reported.
            Me.QueueLogMessage(UiText.យᙒ & Globals.Utility.GetPathPart(fileName, False, 0, True, True) & "'")
        End Try
    End Sub

    ''' <summary>
    ''' Goes through every list, not only the current tab, and replaces each item text equal to
    ''' Globals.DefaultStatus with Globals.DefaultTitle.
    ''' </summary>
    Private Sub ReplaceMatchingTexts(ByVal sender As Object, ByVal e As System.EventArgs) Handles gea.Click
        Dim replacedCount As Integer = 0
        Dim startIndex As Integer = 0
        Dim listIndex As Integer
        Dim itemIndex As Integer

        For listIndex = startIndex To Globals.PlaylistViews.GetUpperBound(0)
            If Globals.PlaylistViews(listIndex).Items.Count > 0 Then
                For itemIndex = 0 To Globals.PlaylistViews(listIndex).Items.Count - 1
                    If Globals.PlaylistViews(listIndex).Items.Item(itemIndex).Text = Globals.DefaultStatus Then
                        Globals.PlaylistViews(listIndex).Items.Item(itemIndex).Text = Globals.DefaultTitle
                        replacedCount = replacedCount + 1
                    End If
                Next itemIndex
            End If
        Next listIndex

        ' The display area and columns are refreshed only when at least one text changed;
        ' otherwise a different message is logged.
        If replacedCount > 0 Then
            ᣊᙳ(Globals.MainTabs.SelectedIndex)
            PlayList_ResizeColumns()
            Me.QueueLogMessage(UiText.ឞᙒ)
        Else
            Me.QueueLogMessage(UiText.ហᙒ)
        End If
    End Sub

    Private Sub RelayClickEvent(ByVal sender As Object, ByVal e As System.EventArgs) Handles ᣘᙄ.Click
        ' Passes the click straight on, so this button behaves the same as the import command.
        ImportFromFile(sender, e)
    End Sub

    Private Sub ShuffleSelected(ByVal sender As Object, ByVal e As System.EventArgs) Handles gdy.Click
        ' ShuffleSelected and ShuffleRows call the same helper and differ only in the Boolean flag
        ' they pass.
        Globals.ListViewHelper.Shuffle(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex), False)
    End Sub

    Private Sub ShuffleRows(ByVal sender As Object, ByVal e As System.EventArgs) Handles gdz.Click
        Globals.ListViewHelper.Shuffle(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex), True)
    End Sub

    Private Sub SelectAllItems(ByVal sender As Object, ByVal e As System.EventArgs) Handles ᥬᙇ.Click
        Globals.ListViewHelper.SelectAll(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        ' Each selection change is followed by UpdateSelectionSummary, so the summary matches the
        ' new selection.
        UpdateSelectionSummary()
    End Sub

    Private Sub DeselectAllItems(ByVal sender As Object, ByVal e As System.EventArgs) Handles ᙘᙈ.Click
        Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        UpdateSelectionSummary()
    End Sub

    Private Sub InvertSelection(ByVal sender As Object, ByVal e As System.EventArgs) Handles ᙆᙈ.Click
        Globals.ListViewHelper.SelectInvert(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        UpdateSelectionSummary()
    End Sub

    ''' <summary>
    ''' Selects items in the current tab that match the words typed in.
    ''' </summary>
    Private Sub FindItems(ByVal sender As Object, ByVal e As System.EventArgs) Handles ᥲᙇ.Click
        Dim searchText As String
        Dim searchTerms As String()
        Dim answer As Microsoft.VisualBasic.MsgBoxResult

        ' An empty list returns at once, so no input box is shown.
        If Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Items.Count = 0 Then Exit Sub

        searchText = InputBox(UiText.អᙒ, UiText.ឤᙒ)
        ' A cancelled InputBox returns an empty string, so cancel and blank input both end here
        ' without a search.
        If Len(searchText) = 0 Then Exit Sub
        searchTerms = Globals.Utility.SplitSearchTerms(searchText) 'split words into array

        'if some are selected, prompt to clear the selection
        If Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).SelectedItems.Count > 0 Then
            answer = MsgBox(UiText.ឦᙒ & searchText & UiText.ឨᙒ, MsgBoxStyle.Question Or MsgBoxStyle.YesNo, UiText.ឪᙒ)
            ' Answering Yes clears the selection first, so only matches end up selected. Answering
            ' No leaves the existing selection in place before SelectFind runs.
            If answer = MsgBoxResult.Yes Then Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        Globals.ListViewHelper.SelectFind(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex), searchTerms)

        UpdateSelectionSummary()
    End Sub

    ''' <summary>
    ''' Randomly selects a chosen number of items in the current tab. The list needs at least two
    ''' items.
    ''' </summary>
    Private Sub SelectRandomItems(ByVal sender As Object, ByVal e As System.EventArgs) Handles ᙒᙈ.Click
        Dim inputText As String
        Dim itemCount As Integer
        Dim answer As Microsoft.VisualBasic.MsgBoxResult

        If Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Items.Count > 1 Then
            inputText = InputBox(UiText.ឬᙒ & (Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Items.Count - 1).ToString & ")", UiText.ឮᙒ)
            If Len(inputText) = 0 Then Exit Sub
            ' Val gives 0 for text that is not numeric, and the check below rejects 0. Fractional
            ' input is rounded by the implicit Integer conversion, so 3.7 becomes 4.
            itemCount = Val(inputText)
            ' The accepted range is 1 to Count - 1. With 10 items, 1 to 9 is accepted, and 10 or
            ' more ends the command silently.
            If itemCount < 1 Or itemCount > Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Items.Count - 1 Then Exit Sub

            If Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).SelectedItems.Count > 0 Then
                answer = MsgBox(UiText.ឰᙒ, MsgBoxStyle.Question Or MsgBoxStyle.YesNo, UiText.ឲᙒ)
                If answer = MsgBoxResult.Yes Then Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
            End If

            Globals.ListViewHelper.SelectRandom(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex), itemCount)
            UpdateSelectionSummary()
        Else
            Me.QueueLogMessage(UiText.edu)
        End If
    End Sub

    ''' <summary>
    ''' Wraps around using the upper bound of PlaylistViews. With ten lists (upper bound 9), moving
    ''' on from tab 9 selects tab 0.
    ''' </summary>
    Private Sub SelectNextTab(ByVal sender As Object, ByVal e As System.EventArgs) Handles ᙰᙈ.Click 'Next
        Dim tabIndex As Integer = Globals.MainTabs.SelectedIndex
        tabIndex += 1
        If tabIndex > Globals.PlaylistViews.GetUpperBound(0) Then tabIndex = 0
        Globals.MainTabs.SelectedIndex = tabIndex
    End Sub

    ''' <summary>
    ''' Mirror of SelectNextTab: moving back from tab 0 goes to the last list index.
    ''' </summary>
    Private Sub SelectPreviousTab(ByVal sender As Object, ByVal e As System.EventArgs) Handles ᝄᙈ.Click 'Previous
        Dim tabIndex As Integer = Globals.MainTabs.SelectedIndex
        tabIndex -= 1
        If tabIndex < 0 Then tabIndex = Globals.PlaylistViews.GetUpperBound(0)
        Globals.MainTabs.SelectedIndex = tabIndex
    End Sub

    Private Sub RestoreSelectedTab(ByVal sender As Object, ByVal e As System.EventArgs) Handles ᙪᙈ.Click 'Goto
        ' Selects the tab whose index is stored in settings. The stored value is converted with
        ' CInt before it is applied.
        Globals.MainTabs.SelectedIndex = CInt(Globals.SettingsStore.ReadSetting(UiText.edw, -1, -1, -1))
    End Sub

    Private Sub RenameTab(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim tabName As String
        ' The input box is pre-filled with the stored name of the current tab, read under that
        ' tab's index.
        tabName = InputBox(UiText.edy, UiText.eea, CStr(Globals.SettingsStore.ReadSetting(UiText.eec, Globals.MainTabs.SelectedIndex, -1, -1)))
        ' Cancel or an empty name keeps the old name and does not log anything.
        If Len(tabName) = 0 Then Exit Sub
        Globals.SettingsStore.WriteSetting(UiText.eee, tabName, Globals.MainTabs.SelectedIndex, -1, -1)
        ᣉᙳ()
        Me.QueueLogMessage(UiText.eeg & (Globals.MainTabs.SelectedIndex + 1).ToString & UiText.eei & tabName & "'")
    End Sub

    ''' <summary>
    ''' SetViewMode0 to SetViewModeMinus1 share one pattern: write the value, refresh the option
    ''' menus (ᣆᙳ), then resize the current tab's display area (ᣊᙳ).
    ''' </summary>
    Private Sub SetViewMode0(ByVal sender As Object, ByVal e As System.EventArgs)
        Globals.SettingsStore.WriteSetting(UiText.eek, 0, -1, -1, -1)
        ᣆᙳ()
        ᣊᙳ(Globals.MainTabs.SelectedIndex)
        Me.QueueLogMessage(UiText.eem)
    End Sub

    Private Sub SetViewMode1(ByVal sender As Object, ByVal e As System.EventArgs)
        Globals.SettingsStore.WriteSetting(UiText.een, 1, -1, -1, -1)
        ᣆᙳ()
        ᣊᙳ(Globals.MainTabs.SelectedIndex)
        Me.QueueLogMessage(UiText.eep)
    End Sub

    Private Sub SetViewMode2(ByVal sender As Object, ByVal e As System.EventArgs)
        Globals.SettingsStore.WriteSetting(UiText.eer, 2, -1, -1, -1)
        ᣆᙳ()
        ᣊᙳ(Globals.MainTabs.SelectedIndex)
        Me.QueueLogMessage(UiText.eet)
    End Sub

    Private Sub SetViewMode3(ByVal sender As Object, ByVal e As System.EventArgs)
        Globals.SettingsStore.WriteSetting(UiText.eev, 3, -1, -1, -1)
        ᣆᙳ()
        ᣊᙳ(Globals.MainTabs.SelectedIndex)
        Me.QueueLogMessage(UiText.eex)
    End Sub

    Private Sub SetViewModeMinus1(ByVal sender As Object, ByVal e As System.EventArgs)
        Globals.SettingsStore.WriteSetting(UiText.eez, -1, -1, -1, -1)
        ᣆᙳ()
        ᣊᙳ(Globals.MainTabs.SelectedIndex)
        Me.QueueLogMessage(UiText.efb)
    End Sub

    ''' <summary>
    ''' Toggles the setting, refreshes, then reads the setting back so the log message reflects the
    ''' value actually stored.
    ''' </summary>
    Private Sub ToggleFirstOption(ByVal sender As Object, ByVal e As System.EventArgs)
        Globals.SettingsStore.ToggleSetting(UiText.efd, -1, -1)
        ᣆᙳ()
        ᣊᙳ(Globals.MainTabs.SelectedIndex)

        If Globals.SettingsStore.ReadSetting(UiText.eff, -1, -1, -1) = True Then
            Me.QueueLogMessage(UiText.efh)
        Else
            Me.QueueLogMessage(UiText.efj)
        End If
    End Sub

    Private Sub ToggleSecondOption(ByVal sender As Object, ByVal e As System.EventArgs)
        Globals.SettingsStore.ToggleSetting(UiText.efl, -1, -1)
        ᣆᙳ()
        ᣊᙳ(Globals.MainTabs.SelectedIndex)

        If Globals.SettingsStore.ReadSetting(UiText.efn, -1, -1, -1) = True Then
            Me.QueueLogMessage(UiText.efo)
        Else
            Me.QueueLogMessage(UiText.efq)
        End If
    End Sub

    ''' <summary>
    ''' The same buttons start and stop a search. While ProgressWorker is busy, a click only
    ''' requests cancellation; otherwise a search starts for the list index held in settings.
    ''' </summary>
    Private Sub ToggleBackgroundSelection(ByVal sender As Object, ByVal e As System.EventArgs) Handles ᥚᙇ.Click, LoadButton2.Click, FindMenuItem2.Click
        If ProgressWorker.IsBusy Then '/Stop process if underway
            ' CancelAsync only sets CancellationPending. DoWork checks that flag once per folder,
            ' so the folder being scanned is finished first.
            ProgressWorker.CancelAsync()
            ᣉᙳ()
        Else
            StartFileSearch(CInt(Globals.SettingsStore.ReadSetting(UiText.efs, -1, -1, -1)))
        End If
    End Sub

    Private Sub ToggleEmptyListOperation(ByVal sender As Object, ByVal e As System.EventArgs) Handles ᥔᙇ.Click, SaveButton.Click, ReplaceMenuItem2.Click
        Dim emptyIndex As Integer

        If ProgressWorker.IsBusy Then '/Stop process if underway
            ProgressWorker.CancelAsync()
            ᣉᙳ()
        Else
            ' EmptyList returns a negative value when no empty list is available, and that value
            ' is logged instead of starting a search.
            emptyIndex = Globals.ListViewHelper.EmptyList()
            If emptyIndex >= 0 Then
                StartFileSearch(emptyIndex)
            Else
                Me.QueueLogMessage(UiText.efu)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same start/stop toggle as the other two handlers, but the search targets the tab that is
    ''' currently selected.
    ''' </summary>
    Private Sub ToggleSelectedOperation(ByVal sender As Object, ByVal e As System.EventArgs) Handles ᥠᙇ.Click, HelpButton2.Click, SelectAllMenuItem2.Click
        If ProgressWorker.IsBusy Then '/Stop process if underway
            ProgressWorker.CancelAsync()
            ᣉᙳ()
        Else
            StartFileSearch(Globals.MainTabs.SelectedIndex)
        End If
    End Sub

    ''' <summary>
    ''' The search StartFileSearch starts: the supported files under the recent folders whose names hold every
    ''' search term, "|"-joined.
    ''' </summary>
    Private Sub ProgressWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles ProgressWorker.DoWork
        ' The search text passed as the worker argument is split into terms. If there are no
        ' terms, All is true for every name, so every supported file matches.
        Dim terms() As String = Globals.Utility.SplitSearchTerms(CStr(e.Argument))
        Dim found As New System.Text.StringBuilder
        ' Folders are scanned breadth-first from the media folders, using a queue rather than
        ' recursion.
        Dim folders As New Queue(Of String)(Globals.Utility.GetMediaFolders().Cast(Of String)())
        ' A folder that can't be read is skipped with everything under it.
        Do While folders.Count > 0
            ' Cancellation is checked only here, before each folder is dequeued. A cancelled run
            ' sets e.Cancel and leaves Result unset.
            If ProgressWorker.CancellationPending Then e.Cancel = True : Exit Sub
            Dim folderPath As String = folders.Dequeue()
            Try
                For Each file As String In System.IO.Directory.GetFiles(folderPath, UiText.MediaFileFilter)
                    Dim name As String = System.IO.Path.GetFileName(file)
                    ' Terms are matched case-insensitively against the file name only, not the
                    ' folder part. A file is kept only if every term appears somewhere in its
                    ' name.
                    If Globals.FileUtils.IsSupportedFile(file) AndAlso terms.All(Function(t) name.IndexOf(t, StringComparison.OrdinalIgnoreCase) >= 0) Then found.Append(file & "|")
                Next
                ' Linked folders are left out: here a link can lead back up the tree (/proc/self/root).
                For Each subFolder As String In System.IO.Directory.GetDirectories(folderPath)
                    If (System.IO.File.GetAttributes(subFolder) And System.IO.FileAttributes.ReparsePoint) = 0 Then folders.Enqueue(subFolder)
                Next
            Catch ex As Exception
            End Try
        Loop
        ' Each match is followed by "|", so two matches a and b give "a|b|", with a trailing
        ' separator.
        e.Result = found.ToString()
    End Sub

    ''' <summary>
    ''' Runs when the search ends and fills list Globals.ItemCount with the paths found.
    ''' </summary>
    Private Sub ProgressWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles ProgressWorker.RunWorkerCompleted
        ' Reading e.Result after a cancellation or an error would throw, so those cases only
        ' refresh the tabs and return.
        If e.Cancelled OrElse e.Error IsNot Nothing Then ᣉᙳ() : Exit Sub
        ' The found paths go to the bottom of list Globals.ItemCount. That list is then saved and
        ' its tab selected, so the user sees the results.
        AddFilesToList(CStr(e.Result), -1, Globals.NewItemPosition.Bottom, Globals.ItemCount, False, True)
        SaveListToSetting(Globals.ItemCount)
        Globals.MainTabs.SelectedIndex = Globals.ItemCount
        ᣉᙳ()
    End Sub

    Private Sub ClearSelectedList(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim answer As Microsoft.VisualBasic.MsgBoxResult

        ' An empty list needs no confirmation, so the command returns before the prompt.
        If Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Items.Count = 0 Then Exit Sub '/No list to clear

        answer = MsgBox(UiText.efw & (Globals.MainTabs.SelectedIndex + 1).ToString & UiText.efy & Globals.SettingsStore.ReadSetting(UiText.ega, Globals.MainTabs.SelectedIndex, -1, -1) & UiText.egc, MsgBoxStyle.Information Or MsgBoxStyle.YesNo, UiText.ᠾᙒ)
        If answer = MsgBoxResult.Yes Then
            Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Items.Clear()
            ' Resets the tab's stored name to a fixed text plus the 1-based tab number. For index
            ' 2, Trim$ turns 3 into "3".
            Globals.SettingsStore.WriteSetting(UiText.egf, UiText.egh & Trim$(Globals.MainTabs.SelectedIndex + 1), Globals.MainTabs.SelectedIndex, -1, -1)
            ᣉᙳ()
            ' The now-empty list is saved so that the stored copy matches what is shown.
            SaveListToSetting(Globals.MainTabs.SelectedIndex)
            UpdateSelectionSummary() 'to update "selected total" label in case it changed
        End If
    End Sub

    Private Sub ClearAllLists(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim filledCount As Integer
        Dim listIndex As Integer
        Dim answer As Microsoft.VisualBasic.MsgBoxResult

        '/Check to see that at least 1 list has songs

        For listIndex = 0 To Globals.PlaylistViews.GetUpperBound(0)
            If Globals.PlaylistViews(listIndex).Items.Count > 0 Then filledCount = filledCount + 1
        Next listIndex
        ' The prompt is skipped when every list is already empty. Otherwise filledCount, the
        ' number of non-empty lists, goes into the message.
        If filledCount < 1 Then Exit Sub

        answer = MsgBox(UiText.egj & filledCount & " " & Globals.Utility.Pluralise(UiText.egk, filledCount) & UiText.egm, MsgBoxStyle.Information Or MsgBoxStyle.YesNo, UiText.ego)
        If answer = MsgBoxResult.Yes Then
            ' Clears, renames and saves every list, including ones that were already empty, then
            ' refreshes the tabs once at the end.
            For listIndex = 0 To Globals.PlaylistViews.GetUpperBound(0)
                Globals.PlaylistViews(listIndex).Items.Clear()
                Globals.SettingsStore.WriteSetting(UiText.egq, UiText.ᠠᙒ & Trim$(listIndex + 1), listIndex, -1, -1)
                SaveListToSetting(listIndex)
            Next listIndex
            ᣉᙳ()
        End If
    End Sub

    ''' <summary>
    ''' ResetOptionA, B and C each write one setting, refresh the option menus and clear
    ''' Globals.ListsReady.
    ''' </summary>
    Private Sub ResetOptionA(ByVal sender As Object, ByVal e As System.EventArgs)
        Globals.SettingsStore.WriteSetting(UiText.ᠢᙒ, UiText.ᠤᙒ, -1, -1, -1)
        ᣆᙳ()
        Globals.ListsReady = False
        Me.QueueLogMessage(UiText.ᠦᙒ)
    End Sub

    Private Sub ResetOptionB(ByVal sender As Object, ByVal e As System.EventArgs)
        Globals.SettingsStore.WriteSetting(UiText.ᠨᙒ, UiText.ᠪᙒ, -1, -1, -1)
        ᣆᙳ()
        Globals.ListsReady = False
        Me.QueueLogMessage(UiText.ᠬᙒ)
    End Sub

    Private Sub ResetOptionC(ByVal sender As Object, ByVal e As System.EventArgs)
        Globals.SettingsStore.WriteSetting(UiText.ᠮᙒ, UiText.ᠰᙒ, -1, -1, -1)
        ᣆᙳ()
        Globals.ListsReady = False
        Me.QueueLogMessage(UiText.ᠲᙒ)
    End Sub

    Private Sub AddFolderItems(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim folderPath As String

        gcs.Description = UiText.ᡂᙒ
        ' A cancelled dialog keeps the last folder in SelectedPath: only OK with a folder chosen adds it.
        If gcs.ShowDialog() = System.Windows.Forms.DialogResult.OK And Len(gcs.SelectedPath) > 0 Then
            ' A trailing separator is added so that stored folders end the same way before they
            ' are added to the recent menu.
            folderPath = Globals.Utility.EnsureTrailingSlash(gcs.SelectedPath)
            AddRecentMenuItem(folderPath)
            Me.QueueLogMessage("'" & folderPath & UiText.ᡄᙒ)
            Globals.ListsReady = False
        End If
    End Sub

    Private Sub ConfirmClearRecent(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim answer As Microsoft.VisualBasic.MsgBoxResult

        ' The prompt appears only when the stored count is above zero. Answering Yes sets the
        ' count to 0 and rebuilds the drop-down from it.
        If Globals.SettingsStore.ReadSetting(UiText.ᡆᙒ, -1, -1, -1) > 0 Then
            answer = MsgBox(UiText.ᡈᙒ, MsgBoxStyle.Question Or MsgBoxStyle.YesNo, UiText.ᡊᙒ)
            If answer = MsgBoxResult.Yes Then
                Globals.SettingsStore.WriteSetting(UiText.ᡘᙒ, 0, -1, -1, -1)
                UpdateDropDownItems()
                Me.QueueLogMessage(UiText.ᡎᙒ)
                Globals.ListsReady = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds every drive root to the recent menu through AddRecentMenuItem. Roots that would go
    ''' beyond the menu's capacity are ignored by that method.
    ''' </summary>
    Private Sub RebuildRecentMenu()
        Dim folders As ArrayList
        Dim folderIndex As Integer
        Dim savedCount As Integer = CInt(Globals.SettingsStore.ReadSetting(UiText.egr, -1, -1, -1))

        folders = Globals.FileUtils.GetDriveRoots()

        If folders.Count > 0 Then
            For folderIndex = 0 To folders.Count - 1
                AddRecentMenuItem(CStr(folders(folderIndex)))
            Next folderIndex
            Globals.ListsReady = False
            Me.QueueLogMessage(folders.Count & UiText.ᡒᙒ & Globals.Utility.Pluralise(UiText.ᡔᙒ, folders.Count) & UiText.ᡖᙒ)
        Else
            Me.QueueLogMessage(UiText.ᡀᙒ)
        End If
    End Sub

    Private Sub ClearRecentMenu(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim answer As Microsoft.VisualBasic.MsgBoxResult

        If Globals.SettingsStore.ReadSetting(UiText.ᡚᙒ, -1, -1, -1) > 0 Then
            answer = MsgBox(UiText.ᡙᙒ, MsgBoxStyle.Question Or MsgBoxStyle.YesNo, UiText.ᡞᙒ)
            If answer = MsgBoxResult.Yes Then
                Globals.SettingsStore.WriteSetting(UiText.ᡠᙒ, 0, -1, -1, -1)
            End If
        End If
        ' RebuildRecentMenu runs in every case, so drive roots are added even after No or with no
        ' folders stored.
        RebuildRecentMenu()
    End Sub

    ''' <summary>
    ''' Stores the folder in the slot numbered by the current count, then raises the count by one.
    ''' With a count of 2, the folder goes into slot 2 and the count becomes 3.
    ''' </summary>
    Private Sub AddRecentMenuItem(ByVal folderPath As String)
        'Adds a "Recent" folder to the menu
        Dim folderCount As Integer
        folderCount = CInt(Globals.SettingsStore.ReadSetting(UiText.ᡢᙒ, -1, -1, -1))
        ' Nothing is added once the count reaches the number of drop-down items, so the slots
        ' never outnumber the menu entries.
        If folderCount < gcr.DropDownItems.Count Then
            Globals.SettingsStore.WriteSetting(UiText.ᡤᙒ, folderPath, folderCount, -1, -1)
            Globals.SettingsStore.WriteSetting(UiText.ᡦᙒ, folderCount + 1, -1, -1, -1)
            UpdateDropDownItems()
        End If
    End Sub

    ''' <summary>
    ''' Removes the folder in slot itemIndex, closes the gap, lowers the stored count and rebuilds
    ''' the drop-down.
    ''' </summary>
    Private Sub RemoveRecentItem(ByVal itemIndex As Integer)
        '/Deletes a "Recent" folder from the menu
        Dim slotIndex As Integer
        Dim folderCount As Integer
        Dim removedFolder As String

        folderCount = CInt(Globals.SettingsStore.ReadSetting(UiText.ᡨᙒ, -1, -1, -1))
        removedFolder = CStr(Globals.SettingsStore.ReadSetting(UiText.ᡪᙒ, itemIndex, -1, -1))
        Globals.SettingsStore.WriteSetting(UiText.ᡬᙒ, "", itemIndex, -1, -1) 'Clear folder

        ' Slots are shifted only when more than one folder is stored and the count is below the
        ' drop-down size minus one. With a single folder, its slot is just cleared.
        If folderCount > 1 And folderCount < gcr.DropDownItems.Count - 1 Then
            ' Each slot takes the value of the slot after it, up to the last stored slot. With 3
            ' folders and slot 0 removed, slots 0 to 2 take the values of slots 1 to 3.
            For slotIndex = itemIndex To folderCount - 1
                Globals.SettingsStore.WriteSetting(UiText.ᡮᙒ, Globals.SettingsStore.ReadSetting(UiText.ᡰᙒ, slotIndex + 1, -1, -1), slotIndex, -1, -1) 'shuffle down to fill gap
            Next slotIndex
        End If
        ' The count is lowered in every case, so removing the only folder leaves a count of 0.
        Globals.SettingsStore.WriteSetting(UiText.ᡲᙒ, folderCount - 1, -1, -1, -1) 'Subtract 1 from total folders
        UpdateDropDownItems()
        Globals.ListsReady = False
        Me.QueueLogMessage(UiText.ᢂᙒ & removedFolder & UiText.ᢄᙒ)
    End Sub

    Private Sub RecentItemClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim itemIndex As Integer
        Dim menuItem As System.Windows.Forms.ToolStripItem = sender

        itemIndex = gcr.DropDownItems.IndexOf(menuItem)
        ' The first four drop-down positions are not folder slots. Subtracting 4 maps the item at
        ' position 4 to slot 0.
        RemoveRecentItem(itemIndex - 4)
    End Sub

    ''' <summary>
    ''' ᣊᙳ, ᣉᙳ and ᣆᙳ forward to PlayList_ResizeDisplayArea, TabCheck and RefreshOptionMenus.
    ''' </summary>
    Private Sub ᣊᙳ(ByVal listIndex As Integer)
        PlayList_ResizeDisplayArea(listIndex)
    End Sub

    Private Sub ᣉᙳ()
        TabCheck()
    End Sub

    Private Sub ᣆᙳ()
        RefreshOptionMenus()
    End Sub

    ''' <summary>
    ''' Appends entries from a chosen text file to the current tab. Each entry becomes a new row
    ''' whose second column holds the path, the same column ExportItems reads.
    ''' </summary>
    Private Sub ImportFromFile(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim fileStream As System.IO.FileStream
        Dim reader As System.IO.StreamReader
        Dim entryNumber As Integer
        Dim entry As String
        Dim line As String
        Dim existingCount As Integer
        Dim prefix As String
        Dim result As System.Windows.Forms.DialogResult
        Dim addedCount As Integer
        Dim errorInfo As Exception

        gcu.Filter = Globals.ArchiveExtensions
        gcu.Title = UiText.egt
        result = gcu.ShowDialog
        If result <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        existingCount = Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Items.Count

        Try
            'Read lines into listview
            fileStream = New System.IO.FileStream(gcu.FileName, IO.FileMode.Open, IO.FileAccess.Read)
            reader = New System.IO.StreamReader(fileStream)
            entryNumber = 1
            addedCount = 0
            Do
                line = reader.ReadLine
                ' At end of file ReadLine returns Nothing, and Len gives 0, so both the end of the
                ' file and the first blank line stop the import.
                If Len(line) < 1 Then Exit Do
                ' Numbered lines must come in order, starting at 1. After the line with number 1
                ' is taken, only number 2 is accepted as numbered.
                prefix = UiText.ᢈᙒ & entryNumber.ToString & "="
                If InStr(line, prefix) > 0 Then
                    ' Replace removes every occurrence of the prefix, leaving the rest of the line
                    ' as the entry.
                    entry = Replace(line, prefix, "")
                    entryNumber = entryNumber + 1
                ElseIf InStr(line, UiText.ᢊᙒ) > 0 Or InStr(line, UiText.ᢘᙒ) > 0 Then
                    entry = line
                Else
                    entry = ""
                End If

                If entry <> "" Then
                    Globals.ListViewHelper.AddBlankRow(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
                    Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Items.Item(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Items.Count - 1).SubItems(1).Text = entry
                    addedCount = addedCount + 1
                End If
            Loop
            reader.Close()
            ᣊᙳ(Globals.MainTabs.SelectedIndex)

            ' Only a successful import stores this file and part of its path under the tab's
            ' index, refreshes the tab and saves the list.
            If addedCount > 0 Then
                Globals.SettingsStore.WriteSetting(UiText.ᢎᙒ, gcu.FileName, Globals.MainTabs.SelectedIndex, -1, -1)
                Globals.SettingsStore.WriteSetting(UiText.ᢾᙒ, Globals.Utility.GetPathPart(gcu.FileName, False, 0, True, False), Globals.MainTabs.SelectedIndex, -1, -1)
                ᣊᙳ(Globals.MainTabs.SelectedIndex)
                ᣉᙳ()
                UpdateSelectionSummary()
                SaveListToSetting(Globals.MainTabs.SelectedIndex)
                PlayList_ResizeColumns()
            End If

            If addedCount > 0 Then
                Me.QueueLogMessage(UiText.ᢒᙒ & addedCount & " " & Globals.Utility.Pluralise(UiText.ᢔᙒ, addedCount) & UiText.ᢖᙒ & Globals.Utility.GetPathPart(gcu.FileName, False, 0, True, True) & "'")
            Else
                ' This message is logged when the file was read but gave no entries.
                Me.QueueLogMessage(UiText.ᢀᙒ & Globals.Utility.GetPathPart(gcu.FileName, False, 0, True, True) & "'")
            End If
        Catch errorInfo
        End Try

    End Sub
End Class
