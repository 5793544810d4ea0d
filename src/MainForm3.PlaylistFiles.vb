' Lets the user edit stored settings from menus and manages the tabbed playlists: each tab has a
' ListView in Globals.PlaylistViews, and each list is saved as one setting under its index.
' Preset, step and edit handlers write a value to the settings store and then call DisplayList,
' which refreshes the step check marks, the tab captions and the current list's view mode. A drag
' starts in OnItemDrag, which puts the source tab index in Globals.PendingCount and passes the
' selected paths as one "|"-joined string. OnListDragDrop receives either that string or dropped
' files, inserts them through AddFilesToList, removes moved rows from the source list and saves
' both lists. Globals.MainTabs.SelectedIndex chooses the target list in most handlers, so the
' selected tab must be valid whenever they run.
Partial Public Class MainForm3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The ten preset handlers differ only in the number they pass to ConfirmApplySecondaryLevel,
    ''' from 0 to 90 in steps of 10.
    ''' </summary>
    Private Sub OnPreset0Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    Preset0MenuItem.Click
        ConfirmApplySecondaryLevel(0)
    End Sub

    Private Sub OnPreset10Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    Preset10MenuItem.Click
        ConfirmApplySecondaryLevel(10)
    End Sub

    Private Sub OnPreset20Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    Preset20MenuItem.Click
        ConfirmApplySecondaryLevel(20)
    End Sub

    Private Sub OnPreset30Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    Preset30MenuItem.Click
        ConfirmApplySecondaryLevel(30)
    End Sub

    Private Sub OnPreset40Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    Preset40MenuItem.Click
        ConfirmApplySecondaryLevel(40)
    End Sub

    Private Sub OnPreset50Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    Preset50MenuItem.Click
        ConfirmApplySecondaryLevel(50)
    End Sub

    Private Sub OnPreset60Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    Preset60MenuItem.Click
        ConfirmApplySecondaryLevel(60)
    End Sub

    Private Sub OnPreset70Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    Preset70MenuItem.Click
        ConfirmApplySecondaryLevel(70)
    End Sub

    Private Sub OnPreset80Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    Preset80MenuItem.Click
        ConfirmApplySecondaryLevel(80)
    End Sub

    Private Sub OnPreset90Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    Preset90MenuItem.Click
        ConfirmApplySecondaryLevel(90)
    End Sub

    Private Sub OnStep5Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    Step5MenuItem.Click

        ' The value goes under Step5Key with -1 for all three index arguments. DisplayList then
        ' passes this same key and the values 5 to 50 to CheckMenuItems, so the write has to come
        ' first for the refreshed check marks to include it.
        Globals.SettingsStore.WriteSetting(UiText.Step5Key, 5, -1, -1, -1)
        DisplayList()
        QueueLogMessage(UiText.Step5Message)
    End Sub

    Private Sub OnStep10Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    Step10MenuItem.Click

        Globals.SettingsStore.WriteSetting(UiText.Step10Key, 10, -1, -1, -1)
        DisplayList()
        QueueLogMessage(UiText.Step10Message)
    End Sub

    Private Sub OnStep15Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    Step15MenuItem.Click

        Globals.SettingsStore.WriteSetting(UiText.Step15Key, 15, -1, -1, -1)
        DisplayList()
        QueueLogMessage(UiText.Step15Message)
    End Sub

    Private Sub OnStep20Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    Step20MenuItem.Click

        Globals.SettingsStore.WriteSetting(UiText.Step20Key, 20, -1, -1, -1)
        DisplayList()
        QueueLogMessage(UiText.Step20Message)
    End Sub

    Private Sub OnStep25Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    Step25MenuItem.Click

        Globals.SettingsStore.WriteSetting(UiText.Step25Key, 25, -1, -1, -1)
        DisplayList()
        QueueLogMessage(UiText.Step25Message)
    End Sub

    Private Sub OnStep30Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    Step30MenuItem.Click

        Globals.SettingsStore.WriteSetting(UiText.Step30Key, 30, -1, -1, -1)
        DisplayList()
        QueueLogMessage(UiText.Step30Message)
    End Sub

    Private Sub OnStep35Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    Step35MenuItem.Click

        Globals.SettingsStore.WriteSetting(UiText.Step35Key, 35, -1, -1, -1)
        DisplayList()
        QueueLogMessage(UiText.Step35Message)
    End Sub

    Private Sub OnStep40Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    Step40MenuItem.Click

        Globals.SettingsStore.WriteSetting(UiText.Step40Key, 40, -1, -1, -1)
        DisplayList()
        QueueLogMessage(UiText.Step40Message)
    End Sub

    Private Sub OnStep45Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    Step45MenuItem.Click

        Globals.SettingsStore.WriteSetting(UiText.Step45Key, 45, -1, -1, -1)
        DisplayList()
        QueueLogMessage(UiText.Step45Message)
    End Sub

    Private Sub OnStep50Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    Step50MenuItem.Click

        Globals.SettingsStore.WriteSetting(UiText.Step50Key, 50, -1, -1, -1)
        DisplayList()
        QueueLogMessage(UiText.Step50Message)
    End Sub

    Private Sub OnStep5bClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    Step5bMenuItem.Click

        ' The "b" handlers repeat the step pattern against their own keys, and DisplayList checks
        ' them as a second group with Step5bKey, separate from the first group.
        Globals.SettingsStore.WriteSetting(UiText.Step5bKey, 5, -1, -1, -1)
        DisplayList()
        QueueLogMessage(UiText.Step5bMessage)
    End Sub

    Private Sub OnStep10bClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    Step10bMenuItem.Click

        Globals.SettingsStore.WriteSetting(UiText.Step10bKey, 10, -1, -1, -1)
        DisplayList()
        QueueLogMessage(UiText.Step10bMessage)
    End Sub

    Private Sub OnStep15bClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    Step15bMenuItem.Click

        Globals.SettingsStore.WriteSetting(UiText.Step15bKey, 15, -1, -1, -1)
        DisplayList()
        QueueLogMessage(UiText.Step15bMessage)
    End Sub

    Private Sub OnStep20bClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    Step20bMenuItem.Click

        Globals.SettingsStore.WriteSetting(UiText.Step20bKey, 20, -1, -1, -1)
        DisplayList()
        QueueLogMessage(UiText.Step20bMessage)
    End Sub

    Private Sub OnStep25bClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    Step25bMenuItem.Click

        Globals.SettingsStore.WriteSetting(UiText.Step25bKey, 25, -1, -1, -1)
        DisplayList()
        QueueLogMessage(UiText.Step25bMessage)
    End Sub

    Private Sub OnStep30bClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    Step30bMenuItem.Click

        Globals.SettingsStore.WriteSetting(UiText.Step30bKey, 30, -1, -1, -1)
        DisplayList()
        QueueLogMessage(UiText.Step30bMessage)
    End Sub

    Private Sub OnStep35bClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    Step35bMenuItem.Click

        Globals.SettingsStore.WriteSetting(UiText.Step35bKey, 35, -1, -1, -1)
        DisplayList()
        QueueLogMessage(UiText.Step35bMessage)
    End Sub

    Private Sub OnStep40bClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    Step40bMenuItem.Click

        Globals.SettingsStore.WriteSetting(UiText.Step40bKey, 40, -1, -1, -1)
        DisplayList()
        QueueLogMessage(UiText.Step40bMessage)
    End Sub

    Private Sub OnStep45bClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    Step45bMenuItem.Click

        Globals.SettingsStore.WriteSetting(UiText.Step45bKey, 45, -1, -1, -1)
        DisplayList()
        QueueLogMessage(UiText.Step45bMessage)
    End Sub

    Private Sub OnStep50bClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    Step50bMenuItem.Click

        Globals.SettingsStore.WriteSetting(UiText.Step50bKey, 50, -1, -1, -1)
        DisplayList()
        QueueLogMessage(UiText.Step50bMessage)
    End Sub

    Private Sub OnSetValueFromInputClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    SetValueMenuItem.Click
        Dim value As Integer

        ' Val turns an empty or non-numeric source setting into 0, so 0 is what gets copied to the
        ' target key in that case.
        value = Val(Globals.SettingsStore.ReadSetting(UiText.SetValueSourceKey, -1, -1, -1))
        Globals.SettingsStore.WriteSetting(UiText.SetValueTargetKey, value, -1, -1, -1)
        DisplayList()
    End Sub

    Private Sub OnEditItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    EditItemMenuItem.Click

        Dim itemIndex As Integer
        Dim oldValue As Integer
        Dim answer As String
        Dim newValue As Integer

        ' The item comes from a stored index, not from a list selection, and Val makes a missing
        ' index 0. Prompts, titles and log text show itemIndex + 1, so item 0 appears to the user
        ' as 1.
        itemIndex = Val(Globals.SettingsStore.ReadSetting(UiText.EditItemIndexKey, -1, -1, -1))

        oldValue = Val(Globals.SettingsStore.ReadSetting(UiText.EditItemValueKey, itemIndex, -1, -1))

        ' Typing text that is not a number gives Val 0. That 0 is stored whenever the old value
        ' was not 0. A cancel, which returns an empty answer, stores nothing.
        answer = InputBox(UiText.EditItemPromptStart & itemIndex + 1 & UiText.EditItemPromptEnd, UiText.EditItemTitle & itemIndex + 1, oldValue)

        newValue = Val(answer)

        ' Both tests are evaluated, and both must hold. For example, with an old value of 5,
        ' typing "7" writes 7, typing "5" writes nothing, and typing "x" writes 0.
        If newValue <> oldValue And answer <> "" Then
            ' The item index goes in the first index argument, the same position the value was
            ' read from.
            Globals.SettingsStore.WriteSetting(UiText.EditItemWriteKey, newValue, itemIndex, -1, -1)
            DisplayList()
            QueueLogMessage(UiText.EditItemLogStart & itemIndex + 1 & UiText.EditItemLogMiddle & newValue)
        End If

    End Sub

    Private Sub OnBrowseFolderClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    BrowseFolderMenuItem.Click

        Dim itemIndex As Integer

        Dim oldPath As String
        Dim newPath As String

        itemIndex = Val(Globals.SettingsStore.ReadSetting(UiText.BrowseFolderIndexKey, -1, -1, -1))

        oldPath = Globals.SettingsStore.ReadSetting(UiText.BrowseFolderPathKey, itemIndex, -1, -1)

        ' The dialog opens on the stored path and shows the 1-based item number in its
        ' description.
        FolderBrowserDialog1.SelectedPath = oldPath
        FolderBrowserDialog1.Description = UiText.BrowseFolderDescription & itemIndex + 1
        ' The dialog result is not checked. After a cancel, SelectedPath still holds oldPath, so a
        ' write happens only if EnsureTrailingSlash changes that text.
        FolderBrowserDialog1.ShowDialog()

        ' The path is compared after EnsureTrailingSlash, so a stored path and a picked path only
        ' match when both are in that adjusted form.
        newPath = Globals.Utility.EnsureTrailingSlash(FolderBrowserDialog1.SelectedPath)

        If newPath <> oldPath Then
            Globals.SettingsStore.WriteSetting(UiText.BrowseFolderWriteKey, newPath, itemIndex, -1, -1)
            DisplayList()
            QueueLogMessage(UiText.BrowseFolderLogStart & itemIndex + 1 & UiText.BrowseFolderLogMiddle & newPath & "'")
        End If
    End Sub

    Private Sub OnEditTextClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    EditTextMenuItem.Click

        Dim itemIndex As Integer
        Dim oldText As String
        Dim newText As String

        itemIndex = Val(Globals.SettingsStore.ReadSetting(UiText.EditTextIndexKey, -1, -1, -1))

        oldText = Globals.SettingsStore.ReadSetting(UiText.EditTextValueKey, itemIndex, -1, -1)

        ' The current text fills the prompt. A cancel returns an empty string.
        newText = InputBox(UiText.EditTextPromptStart & itemIndex + 1 & UiText.EditTextPromptEnd, UiText.EditTextTitle & itemIndex + 1, oldText)

        ' An empty answer is treated like a cancel, so this prompt cannot set a text to empty.
        If newText <> oldText And newText <> "" Then
            Globals.SettingsStore.WriteSetting(UiText.EditTextWriteKey, newText, itemIndex, -1, -1)
            DisplayList()
            QueueLogMessage(UiText.EditTextLogStart & itemIndex + 1 & UiText.EditTextLogMiddle & newText & "'")
        End If
    End Sub

    Private Sub OnEditNumberClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    EditNumberMenuItem.Click

        Dim itemIndex As Integer
        Dim oldNumber As Integer
        Dim answer As String
        Dim newNumber As Integer

        itemIndex = Val(Globals.SettingsStore.ReadSetting(UiText.EditNumberIndexKey, -1, -1, -1))

        oldNumber = Val(Globals.SettingsStore.ReadSetting(UiText.EditNumberValueKey, itemIndex, -1, -1))

        answer = InputBox(UiText.EditNumberPromptStart & itemIndex + 1 & UiText.EditNumberPromptEnd, UiText.EditNumberTitle & itemIndex + 1, oldNumber)

        newNumber = Val(answer)

        ' Values below 1, including 0 from text that is not a number, are raised to 1. A cancel,
        ' which returns an empty answer, stores nothing.
        If newNumber < 1 Then
            newNumber = 1
        End If

        ' The raise to 1 comes before the comparison. With an old number of 3, typing "0" stores
        ' 1. With an old number of 1, typing "abc" becomes 1, matches, and stores nothing.
        If newNumber <> oldNumber And answer <> "" Then
            Globals.SettingsStore.WriteSetting(UiText.EditNumberWriteKey, newNumber, itemIndex, -1, -1)
            DisplayList()
            QueueLogMessage(UiText.EditNumberLogStart & itemIndex + 1 & UiText.EditNumberLogMiddle & newNumber)
        End If

    End Sub

    Private Sub OnGenericClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    GenericMenuItem.Click
        ' Reloads the selected tab's list from its saved setting, discarding rows that were never
        ' saved.
        LoadList(sender, e)
    End Sub

    Private Sub OnItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs)

        ' PendingCount holds the source tab index for the drop handler. A value above -1 there
        ' means the rows came from a playlist and must be moved, not copied. DoDragDrop returns
        ' once the drop is handled or cancelled, and the index is cleared then, so a later drop
        ' from another program moves nothing.
        Globals.PendingCount = Globals.MainTabs.SelectedIndex
        ' The sender is kept in PrimaryList and the main list kind is marked active.
        ' OnListDragDrop resets ActiveList to None when a drop completes.
        Globals.PrimaryList = sender
        Globals.ActiveList = Globals.PlaylistKind.Main
        Dim dropList As String

        ' The drag data is built from the selected tab's list: column 1 of each selected row,
        ' joined with "|". This is the same string form that a file drop produces in
        ' OnListDragDrop.
        dropList = Globals.ListViewHelper.SelectedToOneString(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex), 1, "|")
        DoDragDrop(dropList, DragDropEffects.All)
        Globals.PendingCount = -1

    End Sub

    Private Sub OnListDragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)

        ' IsScanning stays True while rows are inserted and removed, and it is cleared at the end
        ' of this handler.
        Globals.IsScanning = True

        Dim droppedFiles As Array
        Dim lastIndex As Integer
        Dim dropX As Integer
        Dim targetItem As ListViewItem
        Dim dropY As Integer
        Dim fileList As String
        Dim textSample As String

        fileList = ""

        ' The sample string only supplies the String type for GetData, and its content plays no
        ' part.
        textSample = UiText.DragDataSample
        droppedFiles = e.Data.GetData(DataFormats.FileDrop)

        ' A file drop from outside turns each path into "path|". PendingCount is reset in the
        ' loop, so no playlist rows are removed for a file drop.
        If droppedFiles IsNot Nothing Then

            For fileIndex As Integer = 0 To droppedFiles.GetUpperBound(0)
                fileList = fileList & droppedFiles(fileIndex) & "|"
                Globals.PendingCount = -1
            Next

        Else
            ' Any other drop is read as text. For an internal drag this is the "|"-joined string
            ' from OnItemDrag.
            fileList = e.Data.GetData(textSample.GetType)
        End If

        ' For a move, every selected source row gets "*" added to its column 1 text. The mark
        ' stays with the row even when inserts into the same list shift indexes, and
        ' RemoveMarkedRows works from those marks after the insert.
        If Globals.PendingCount > -1 Then
            lastIndex = Globals.PlaylistViews(Globals.PendingCount).Items.Count - 1

            For itemIndex As Integer = 0 To lastIndex
                If Globals.PlaylistViews(Globals.PendingCount).Items(itemIndex).Selected Then
                    Globals.PlaylistViews(Globals.PendingCount).Items(itemIndex).SubItems(1).Text = Globals.PlaylistViews(Globals.PendingCount).Items(itemIndex).SubItems(1).Text & "*"
                End If
            Next

        End If

        ' Drop coordinates arrive in screen space and are converted into the target list's client
        ' space before hit-testing.
        dropX = Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).PointToClient(New Point(e.X, e.Y)).X
        dropY = Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).PointToClient(New Point(e.X, e.Y)).Y

        targetItem = Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).GetItemAt(dropX, dropY)

        ' Rows go in after the row under the pointer. A drop on index 2 inserts at 3.
        lastIndex = Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Items.IndexOf(targetItem) + 1

        ' When no row is under the pointer, IndexOf(Nothing) gives -1, which becomes 0 above. This
        ' branch replaces it with Count, so the rows are appended.
        If targetItem Is Nothing Then
            lastIndex = Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Items.Count
        End If

        ' None keeps the computed index. The dropped rows are selected and no log message is
        ' written.
        AddFilesToList(fileList, lastIndex, Globals.NewItemPosition.None, Globals.MainTabs.SelectedIndex, True, False)

        ' The source list is saved separately only when it differs from the target. The target is
        ' always saved below, which covers a move within one list.
        If Globals.PendingCount > -1 Then
            Globals.ListViewHelper.RemoveMarkedRows(Globals.PlaylistViews(Globals.PendingCount))
            If Globals.MainTabs.SelectedIndex <> Globals.PendingCount Then
                SaveListToSetting(Globals.PendingCount)
            End If

        End If

        SaveListToSetting(Globals.MainTabs.SelectedIndex)

        UpdateSelectionSummary()
        ' The tab captions are refreshed after both saves, so the item counts reflect the move.
        TabCheck()
        PlayList_ResizeColumns()

        Globals.IsScanning = False
        Globals.ActiveList = Globals.PlaylistKind.None

    End Sub

    Private Sub OnListDragDropForwarder(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)

        OnListDragDrop(sender, e)

    End Sub

    Private Sub OnListDragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)

        SetDragEffect(e)

    End Sub

    Private Sub OnListDragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)

        SetDragEffect(e)

    End Sub

    ''' <summary>
    ''' Selects the first tab whose header contains the pointer, so the list under that tab becomes
    ''' the target of a later drop.
    ''' </summary>
    Private Sub OnTabDragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        Dim tabIndex As Integer

        With Globals.MainTabs
            For tabIndex = 0 To .TabPages.Count - 1
                If .GetTabRect(tabIndex).Contains(.PointToClient(New Point(e.X, e.Y))) Then
                    .SelectedTab = .TabPages(tabIndex)
                    Exit For
                End If
            Next
        End With

        SetDragEffect(e)
    End Sub

    Private Sub OnRefreshClick(ByVal sender As Object, ByVal e As System.EventArgs)

        UpdateSelectionSummary()

    End Sub

    Private Sub OnKeyDownRefresh(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        UpdateSelectionSummary()

    End Sub

    Private Sub OnFormLoadHandler(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Saves the selected tab's list and refreshes the tab captions.
        SaveList(sender, e)

    End Sub

    ''' <summary>
    ''' One shared sort order toggles on every click, whatever the list or column. Clicking a new
    ''' column after an ascending sort therefore sorts it descending.
    ''' </summary>
    Private Sub OnColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs)

        If Globals.CurrentSortOrder = SortOrder.Ascending Then
            Globals.ListViewHelper.Sort(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex), SortOrder.Descending, e)
            Globals.CurrentSortOrder = SortOrder.Descending
        Else
            Globals.ListViewHelper.Sort(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex), SortOrder.Ascending, e)
            Globals.CurrentSortOrder = SortOrder.Ascending
        End If

    End Sub

    ''' <summary>
    ''' Inserts "|"- or "*"-separated paths into a list. Unless the position is None, it overrides
    ''' insertAt: Bottom gives Count, Top gives 0, and the selection-based positions fall back to 0
    ''' when nothing is selected.
    ''' </summary>
    Private Sub AddFilesToList(ByVal fileList As String, ByVal insertAt As Integer, _
    ByVal position As Globals.NewItemPosition, ByVal listIndex As Integer, ByVal selectAdded As Boolean, ByVal logResult As Boolean)
        Dim addedCount As Integer
        Dim newCount As Integer
        Dim companionFile As String
        Dim filesAdded As Integer
        Dim files() As String
        Dim oldCount As Integer
        Dim firstSelected As Integer
        Dim lastSelected As Integer
        Dim rowIndex As Integer
        Dim listName As String

        If position = Globals.NewItemPosition.Bottom Then
            insertAt = Globals.PlaylistViews(listIndex).Items.Count
        ElseIf position = Globals.NewItemPosition.Top Then
            insertAt = 0

        ElseIf position = Globals.NewItemPosition.BeforeFirstSelectedItem Then
            firstSelected = Globals.ListViewHelper.FirstSelectedItem(Globals.PlaylistViews(listIndex))
            If firstSelected < 0 Then
                insertAt = 0
            Else
                insertAt = firstSelected
            End If

        ElseIf position = Globals.NewItemPosition.AfterLastSelectedItem Then
            lastSelected = Globals.ListViewHelper.LastSelectedItem(Globals.PlaylistViews(listIndex))
            If lastSelected < 0 Then
                insertAt = 0
            Else
                insertAt = lastSelected + 1
            End If

        ElseIf position = Globals.NewItemPosition.Random Then
            ' Int(Rnd() * Count) ranges from 0 to Count - 1, so a random insert never lands after
            ' the last row. An empty list gives 0.
            insertAt = Int(Rnd() * Globals.PlaylistViews(listIndex).Items.Count)

        End If

        filesAdded = 0
        oldCount = Globals.PlaylistViews(listIndex).Items.Count
        ' Text shorter than 5 characters adds nothing. It also returns before any log message or
        ' resize.
        If Len(fileList) < 5 Then
            Exit Sub
        End If

        ' "|" takes priority as the separator, and "*" is used only when there is no "|". Empty
        ' pieces from the added trailing separator are skipped by the length test below.
        If InStr(fileList, "|") > 0 Then
            If Mid(fileList, Len(fileList), 1) <> "|" Then
                fileList = fileList & "|"
            End If
            files = fileList.Split("|")
        Else
            If Mid(fileList, Len(fileList), 1) <> "*" Then
                fileList = fileList & "*"
            End If
            files = fileList.Split("*")
        End If

        ' A negative index means append. Otherwise the index is remembered in SelectedListIndex.
        If insertAt < 0 Then
            insertAt = Globals.PlaylistViews(listIndex).Items.Count
        Else
            Globals.SelectedListIndex = insertAt
        End If

        If insertAt < 0 Then
            insertAt = 0
        End If

        ' Paths are taken last to first and each is inserted at the same index, so the list keeps
        ' the input order. For "A|B|" at index 2, B goes in at 2, then A at 2 pushes B to 3,
        ' giving A, B.
        For fileIndex As Integer = files.GetUpperBound(0) To 0 Step -1
            If Len(files(fileIndex)) > 1 Then
                ' A CDG path is replaced by its companion file. When no companion is found, the
                ' entry is emptied and then rejected by the length test.
                If Globals.FileUtils.IsCdgFile(files(fileIndex)) = True Then
                    companionFile = Globals.FileUtils.FindCompanionFileByExtension(files(fileIndex))
                    If companionFile <> "" Then
                        files(fileIndex) = companionFile
                    Else
                        files(fileIndex) = ""
                    End If
                End If
                ' A path is added only if it is over 4 characters long, exists on disk and
                ' IsSupportedFile accepts it. Rejected paths are skipped without any message.
                If Len(files(fileIndex)) > 4 And _
                  System.IO.File.Exists(files(fileIndex)) And _
                  Globals.FileUtils.IsSupportedFile(files(fileIndex)) Then
                    Globals.ListViewHelper.AddBlankRowAt(Globals.PlaylistViews(listIndex), insertAt)
                    If insertAt = -1 Then
                        rowIndex = (Globals.PlaylistViews(listIndex).Items.Count - 1)
                    Else
                        rowIndex = insertAt
                    End If
                    ' The path goes in column 1, the column that saving, dragging and popping read
                    ' back.
                    Globals.PlaylistViews(listIndex).Items(rowIndex).SubItems(1).Text = files(fileIndex)
                    filesAdded = filesAdded + 1
                    If selectAdded = True Then
                        Globals.PlaylistViews(listIndex).Items(rowIndex).Selected = True
                    End If
                End If
            End If

        Next fileIndex
        ' QueueIndex gets the number of accepted files from this call alone.
        Globals.QueueIndex = filesAdded

        PlayList_ResizeDisplayArea(listIndex)

        newCount = Globals.PlaylistViews(listIndex).Items.Count
        ' The count is taken as the difference in row counts before and after the inserts.
        addedCount = newCount - oldCount

        If addedCount > 0 And logResult = True Then

            listName = Globals.SettingsStore.ReadSetting(UiText.ListNameKey, listIndex, -1, -1)
            ' A stored list name is shown after the 1-based list number using the prefix and ")".
            ' An unnamed list shows only the number.
            If listName <> "" Then
                listName = UiText.ListNamePrefix & listName & ")"
            End If

            QueueLogMessage(addedCount & " " & Globals.Utility.Pluralise(UiText.TrackWord, CInt(addedCount)) & UiText.AddedToListText & listIndex + 1 & listName)
        End If

    End Sub

    Private Sub OnFormDragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)

        ' Text or file data is accepted as a copy, and the form is focused and brought to the
        ' front. Anything else is refused.
        If e.Data.GetDataPresent(DataFormats.Text) = True Or e.Data.GetDataPresent(DataFormats.FileDrop) = True Then
            e.Effect = DragDropEffects.Copy
            Me.Focus()
            Me.BringToFront()
        Else
            e.Effect = DragDropEffects.None
        End If

    End Sub

    ''' <summary>
    ''' Same acceptance test as the form handler, without changing focus. The list enter, list over
    ''' and tab drop handlers use it.
    ''' </summary>
    Private Sub SetDragEffect(ByVal e As System.Windows.Forms.DragEventArgs)

        If e.Data.GetDataPresent(DataFormats.Text) = True _
        Or e.Data.GetDataPresent(DataFormats.FileDrop) = True Then
            e.Effect = DragDropEffects.Copy

        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub SaveListToSetting(ByVal listIndex As Integer)
        ' Column 1 of the list is turned into one string by ListToString and stored under
        ' ListSaveKey with the list index.
        Globals.SettingsStore.WriteSetting(UiText.ListSaveKey, Globals.ListViewHelper.ListToString(Globals.PlaylistViews(listIndex), 1), listIndex, -1, -1)

    End Sub

    ''' <summary>
    ''' Appends saved entries to whatever rows the list already holds. LoadList and ReloadLists
    ''' clear the list first.
    ''' </summary>
    Private Sub LoadListFromSetting(ByVal listIndex As Integer)

        Dim savedList As String
        Dim entries() As String
        Dim entryIndex As Integer

        savedList = Globals.SettingsStore.ReadSetting(UiText.ListLoadKey, listIndex, -1, -1)

        If Len(savedList) > 0 Then

            entries = Globals.ListViewHelper.StringToStringList(savedList)

            If entries.Length > 0 Then
                For entryIndex = 0 To entries.GetUpperBound(0)
                    ' Entries that are blank after Trim are skipped, but non-blank entries are
                    ' stored untrimmed.
                    If Len(Trim(entries(entryIndex))) > 0 Then
                        Globals.ListViewHelper.AddBlankRow(Globals.PlaylistViews(listIndex))
                        ' The entry goes into the row just appended, so blank entries leave no gaps.
                        Globals.PlaylistViews(listIndex).Items(Globals.PlaylistViews(listIndex).Items.Count - 1).SubItems(1).Text = entries(entryIndex)

                    End If
                Next entryIndex

                ' The view is refit and the captions and columns refreshed only when the saved
                ' string split into at least one entry.
                PlayList_ResizeDisplayArea(listIndex)
                TabCheck()
                PlayList_ResizeColumns()

            End If
        End If

    End Sub

    Private Sub LoadAllLists()
        Dim listIndex As Integer

        ' Each list is loaded by its index, from 0 to the upper bound of PlaylistViews.
        For listIndex = 0 To Globals.PlaylistViews.GetUpperBound(0)
            LoadListFromSetting(listIndex)
        Next listIndex
    End Sub

    Private Sub ReloadLists()
        For listIndex As Integer = 0 To Globals.PlaylistViews.GetUpperBound(0)
            Globals.PlaylistViews(listIndex).Items.Clear()
        Next
        LoadAllLists()
        ' ListsReady is set only after every list has been cleared and reloaded.
        Globals.ListsReady = True
    End Sub

    Private Sub LoadList(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Clearing first keeps LoadListFromSetting from adding the saved rows a second time.
        Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Items.Clear()
        LoadListFromSetting(Globals.MainTabs.SelectedIndex)
        UpdateSelectionSummary()
    End Sub

    Private Sub SaveList(ByVal sender As Object, ByVal e As System.EventArgs)
        SaveListToSetting(Globals.MainTabs.SelectedIndex)
        TabCheck()
    End Sub

    ''' <summary>
    ''' Shows the stored step sizes as check marks, and refreshes the list tabs and the current
    ''' list.
    ''' </summary>
    Private Sub DisplayList()
        CheckMenuItems(UiText.Step5Key, {Step5MenuItem, Step10MenuItem, Step15MenuItem, Step20MenuItem, Step25MenuItem, Step30MenuItem, Step35MenuItem, Step40MenuItem, Step45MenuItem, Step50MenuItem}, {5, 10, 15, 20, 25, 30, 35, 40, 45, 50})
        CheckMenuItems(UiText.Step5bKey, {Step5bMenuItem, Step10bMenuItem, Step15bMenuItem, Step20bMenuItem, Step25bMenuItem, Step30bMenuItem, Step35bMenuItem, Step40bMenuItem, Step45bMenuItem, Step50bMenuItem}, {5, 10, 15, 20, 25, 30, 35, 40, 45, 50})
        TabCheck()
        If Globals.MainTabs.SelectedIndex >= 0 Then
            PlayList_ResizeDisplayArea(Globals.MainTabs.SelectedIndex)
        End If
    End Sub

    ''' <summary>
    ''' Captions each list tab with its number, its stored name and its item count.
    ''' </summary>
    Private Sub TabCheck()
        Dim caption As String
        ' Trim drops the trailing space when no name is stored. List index 2 named "Party" with 12
        ' rows reads "3 Party (12)", and with no name it reads "3 (12)".
        For listIndex As Integer = 0 To UBound(Globals.ListTabs)
            caption = Trim(listIndex + 1 & " " & Globals.SettingsStore.ReadSetting(UiText.ListNameKey, listIndex, -1, -1))
            Globals.ListTabs(listIndex).Text = caption & " (" & Globals.PlaylistViews(listIndex).Items.Count & ")"
        Next
    End Sub

    ''' <summary>
    ''' Shows a list in the stored view mode (a ListView View value; -1 or none stored gives
    ''' details) and fits it to its tab.
    ''' </summary>
    Private Sub PlayList_ResizeDisplayArea(ByVal listIndex As Integer)
        Dim stored As String = CStr(Globals.SettingsStore.ReadSetting(UiText.eek, -1, -1, -1))
        ' Val turns non-numeric text into 0, which passes the range check and gives LargeIcon. A
        ' stored 4 (Tile) is above View.List and falls back to Details.
        Dim mode As Integer = CInt(Val(stored))
        If Len(stored) = 0 Or mode < 0 Or mode > View.List Then
            mode = View.Details
        End If
        Globals.PlaylistViews(listIndex).View = CType(mode, View)
        Globals.PlaylistViews(listIndex).Dock = DockStyle.Fill
    End Sub

    Private Sub PlayList_ResizeColumns()
        Dim list As ListView = Globals.PlaylistViews(Globals.MainTabs.SelectedIndex)
        ' Columns are fitted to their content when there are rows and to their headers when the
        ' list is empty.
        If list.Items.Count > 0 Then
            list.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        Else
            list.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        End If
    End Sub

    Private Sub OnClearListClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Only the selected tab's index is written under ClearListKey. No rows are removed here.
        Globals.SettingsStore.WriteSetting(UiText.ClearListKey, Globals.MainTabs.SelectedIndex, -1, -1, -1)
        UpdateSelectionSummary()
        DisplayList()

    End Sub

    Private Function PopFirstItem() As String
        Dim listIndex As Integer

        ' The list index comes from a setting converted implicitly to Integer.
        listIndex = Globals.SettingsStore.ReadSetting(UiText.QueueListIndexKey, -1, -1, -1)

        If Globals.PlaylistViews(listIndex).Items.Count > 0 Then

            ' The first row's path is returned after the row is removed and the shortened list is
            ' saved, so that path will not be served again.
            PopFirstItem = Globals.PlaylistViews(listIndex).Items(0).SubItems(1).Text
            Globals.PlaylistViews(listIndex).Items(0).Remove()
            SaveListToSetting(listIndex)
            UpdateSelectionSummary()
            Exit Function
        End If

        ' An empty list returns an empty string and nothing is saved.
        PopFirstItem = ""

    End Function

    Private Sub OnCountSelectedClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    CountSelectedMenuItem.Click, LoadDeckOneMenuItem.Click
        ' Handles both the count-selected item and the load-deck-one item.
        Dim playerIndex As Integer
        Dim shown As Boolean
        Dim selectedIndex As Integer
        Dim openedCount As Integer

        If Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).SelectedItems.Count > 0 Then

            openedCount = 0

            For selectedIndex = 0 To Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).SelectedItems.Count - 1
                ' Each selected row needs its own free mini player. When none is free, a message
                ' is logged and the handler exits; rows already sent stay open, and no summary is
                ' logged.
                playerIndex = Globals.MiniPlayerManager.FindFreeMiniPlayer()
                If playerIndex < 0 Then
                    QueueLogMessage(UiText.NoFreeMiniPlayerMessage)
                    Exit Sub
                End If

                ' The row's path is stored under the player's index before ShowMiniPlayer is
                ' called for that index.
                Globals.SettingsStore.WriteSetting(UiText.MiniPlayerFileKey, _
                Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).SelectedItems(selectedIndex).SubItems(1).Text, _
                playerIndex, -1, -1)

                shown = Globals.MiniPlayerManager.ShowMiniPlayer(playerIndex)

                ' Only players that ShowMiniPlayer reports as shown are counted in the summary.
                If shown Then
                    openedCount += 1
                End If

            Next selectedIndex

            QueueLogMessage(openedCount & UiText.MiniPlayerLogStart & Globals.Utility.Pluralise(UiText.MiniPlayerWord, openedCount) & UiText.MiniPlayerLogEnd)

        End If

    End Sub

End Class
