' The main window's playlists (MainForm3's Playlist… pieces and its main menu): tabs, editing, drag and drop, export and import, recent
' folders, on a window started as the program starts it.
<Collection("Forms")>
Public Class MainForm3PlaylistTests

    Private Shared window As MainForm3
    Private Shared ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "m3p" & Guid.NewGuid().ToString("N"))).FullName

    ' A short tone (made once) in the test's folder; name may hold a subfolder.
    Private Shared Function Wav(ByVal name As String, Optional ByVal ms As Integer = 400) As String
        Dim file As String = Path.Combine(folder, name & ".wav")
        Return If(IO.File.Exists(file), file, FormTesting.Wav(file, ms))
    End Function

    ' The main window (started once, its first-run questions answered), with fresh settings, empty lists and
    ' tab 0 showing; list 0 then holds the given tracks.
    Private Shared Function Main(ParamArray names() As String) As MainForm3
        If window Is Nothing Then
            Globals.RegistryBase = "Software\DJTest\" & Guid.NewGuid().ToString("N")
            window = StartMainWindow()
        End If
        Globals.RegistryBase = "Software\DJTest\" & Guid.NewGuid().ToString("N")
        Run("WriteDefaultSettings")
        For Each list As ListView In Globals.PlaylistViews
            list.Items.Clear()
        Next
        Globals.MainTabs.SelectedIndex = 0
        Globals.PendingCount = -1
        Globals.SettingsStore.WriteSetting(UiText.ListSaveKey, String.Concat(names.Select(Function(n) Wav(n) & "|")), 0, -1, -1)
        Run("LoadListFromSetting", 0)
        Return window
    End Function

    Private Shared Function Run(ByVal name As String, ParamArray args() As Object) As Object
        Return FormTesting.Run(window, name, args)
    End Function

    ' Runs act, giving each modal window (message box, input box, file or folder dialog) the next answer: a
    ' result, or text typed into an input box and confirmed; the last answer serves the rest. Returns the titles.
    Private Shared Function Answer(ByVal act As Action, ParamArray answers() As Object) As List(Of String)
        Dim titles As New List(Of String)
        Modals(act, Sub(box)
                        titles.Add(box.Text)
                        Dim given As Object = answers(Math.Min(titles.Count, answers.Length) - 1)
                        If TypeOf given Is String Then AllControls(box).OfType(Of TextBox)().First().Text = CStr(given) : given = DialogResult.OK
                        If CType(given, DialogResult) = DialogResult.OK AndAlso box.AcceptButton IsNot Nothing Then box.AcceptButton.PerformClick() Else box.DialogResult = CType(given, DialogResult)
                    End Sub)
        Return titles
    End Function

    Private Shared Function Rows(ByVal list As Integer) As String()
        Return Globals.PlaylistViews(list).Items.Cast(Of ListViewItem).Select(Function(r) Path.GetFileNameWithoutExtension(r.SubItems(1).Text)).ToArray()
    End Function

    Private Shared Function Saved(ByVal list As Integer) As String
        Return String.Concat(CStr(Globals.SettingsStore.ReadSetting(UiText.ListLoadKey, list, -1, -1)).Split("|"c).Select(Function(p) Path.GetFileNameWithoutExtension(p) & " ")).Trim()
    End Function

    Private Shared Sub SelectRows(ByVal list As Integer, ParamArray indexes() As Integer)
        For Each row As ListViewItem In Globals.PlaylistViews(list).Items
            row.Selected = indexes.Contains(row.Index)
        Next
    End Sub

    Private Shared Function Selection(ByVal list As Integer) As Integer()
        Return Globals.PlaylistViews(list).Items.Cast(Of ListViewItem).Where(Function(r) r.Selected).Select(Function(r) r.Index).ToArray()
    End Function

    ' A drop of text (dragged rows) or of files from the file manager, at a point on the screen.
    Private Shared Function Drop(ByVal data As DataObject, ByVal at As Point) As DragEventArgs
        Return New DragEventArgs(data, 0, at.X, at.Y, DragDropEffects.All, DragDropEffects.Copy)
    End Function

    <Fact>
    Public Sub TabsSwitchFromTheTabsAndTheCoverArtMenuAndStepAround()
        Main()
        Globals.MainTabs.SelectedIndex = 2
        Assert.Equal("2", CStr(Globals.SettingsStore.ReadSetting(UiText.SelectedTabKey, -1, -1, -1)))
        Globals.MainContextMenu.Items(3).PerformClick()
        Assert.Equal(3, Globals.MainTabs.SelectedIndex)
        window.ᙰᙈ.PerformClick()
        Assert.Equal(4, Globals.MainTabs.SelectedIndex)
        Globals.MainTabs.SelectedIndex = Globals.ListTabs.Length - 1
        window.ᙰᙈ.PerformClick()
        Assert.Equal(0, Globals.MainTabs.SelectedIndex)
        window.ᝄᙈ.PerformClick()
        Assert.Equal(Globals.ListTabs.Length - 1, Globals.MainTabs.SelectedIndex)
        Globals.SettingsStore.WriteSetting(UiText.edw, 1, -1, -1, -1)
        window.ᙪᙈ.PerformClick()
        Assert.Equal(1, Globals.MainTabs.SelectedIndex)
    End Sub

    <Fact>
    Public Sub RenamingATabShowsAndKeepsTheName()
        Main("a")
        Assert.Single(Answer(Sub() window.TransferCommandItem.PerformClick(), "Warm up"))
        Assert.Equal("1 Warm up (1)", Globals.ListTabs(0).Text)
        ' A cancelled box keeps the name.
        Answer(Sub() window.TransferCommandItem.PerformClick(), DialogResult.Cancel)
        Assert.Equal("Warm up", CStr(Globals.SettingsStore.ReadSetting(UiText.ListNameKey, 0, -1, -1)))
    End Sub

    <Fact>
    Public Sub ListsAndTheSelectedTabAreReadBackAtTheNextStart()
        Main("a", "b")
        Globals.SettingsStore.WriteSetting(UiText.ListSaveKey, Wav("c") & "|", 1, -1, -1)
        Globals.SettingsStore.WriteSetting(UiText.SelectedTabKey, 1, -1, -1, -1)
        For Each list As ListView In Globals.PlaylistViews
            list.Items.Clear()
        Next
        ' The start's own steps, on a window showing the first tab.
        Run("LoadAllLists")
        Run("ApplySettings")
        Assert.Equal({"a", "b"}, Rows(0))
        Assert.Equal({"c"}, Rows(1))
        Assert.Equal(1, Globals.MainTabs.SelectedIndex)
    End Sub

    <Fact>
    Public Sub FilesDroppedFromTheFileManagerGoAfterTheRowUnderThePointer()
        Main("a", "b")
        Dim list As ListView = Globals.PlaylistViews(0)
        Dim data As New DataObject(DataFormats.FileDrop, New String() {Wav("x"), Wav("y"), Path.Combine(folder, "none.wav")})
        Dim onFirst As Point = list.PointToScreen(New Point(list.Items(0).Bounds.X + 2, list.Items(0).Bounds.Y + 2))
        Run("OnListDragDrop", list, Drop(data, onFirst))
        Assert.Equal({"a", "x", "y", "b"}, Rows(0))
        Assert.Equal("a x y b", Saved(0))
        Assert.False(Globals.IsScanning)
    End Sub

    <Fact>
    Public Sub RowsDraggedWithinAListMoveAndBetweenListsLeaveTheSource()
        Main("a", "b", "c")
        Dim list As ListView = Globals.PlaylistViews(0)
        SelectRows(0, 0)
        Globals.PendingCount = 0
        Dim onLast As Point = list.PointToScreen(New Point(list.Items(2).Bounds.X + 2, list.Items(2).Bounds.Y + 2))
        Run("OnListDragDrop", list, Drop(New DataObject(DataFormats.Text, Globals.ListViewHelper.SelectedToOneString(list, 1, "|")), onLast))
        Assert.Equal({"b", "c", "a"}, Rows(0))
        ' Rows dragged onto another tab's header: the tab opens and takes them at its end.
        SelectRows(0, 0)
        Globals.PendingCount = 0
        Dim text As New DataObject(DataFormats.Text, Globals.ListViewHelper.SelectedToOneString(list, 1, "|"))
        Dim header As Rectangle = Globals.MainTabs.GetTabRect(1)
        Dim onTab As Point = Globals.MainTabs.PointToScreen(New Point(header.X + 3, header.Y + 3))
        Run("OnTabDragDrop", Globals.MainTabs, Drop(text, onTab))
        Assert.Equal(1, Globals.MainTabs.SelectedIndex)
        Run("OnListDragDropForwarder", Globals.MainTabs, Drop(text, onTab))
        Assert.Equal({"c", "a"}, Rows(0))
        Assert.Equal({"b"}, Rows(1))
        Assert.Equal("c a", Saved(0))
        Assert.Equal("b", Saved(1))
        Assert.Equal({"1 List 1 (2)", "2 List 2 (1)"}, Globals.ListTabs.Take(2).Select(Function(t) t.Text))
    End Sub

    <Fact>
    Public Sub SelectionMovesUpDownTopAndBottomAndIsSaved()
        Main("a", "b", "c", "d")
        SelectRows(0, 2)
        window.MoveUpMenuItem.PerformClick()
        Assert.Equal({"a", "c", "b", "d"}, Rows(0))
        window.MoveDownButton.PerformClick()
        window.MoveDownMenuItem.PerformClick()
        Assert.Equal({"a", "b", "d", "c"}, Rows(0))
        window.MoveToTopMenuItem.PerformClick()
        Assert.Equal({"c", "a", "b", "d"}, Rows(0))
        window.MoveToBottomMenuItem.PerformClick()
        Assert.Equal("a b d c", Saved(0))
        Assert.Equal({3}, Selection(0))
    End Sub

    <Fact>
    Public Sub RemoveTakesTheSelectionOutAndSaves()
        Main("a", "b", "c")
        window.RemoveSelectedMenuItem.PerformClick()
        Assert.Equal(3, Rows(0).Length)
        SelectRows(0, 0, 2)
        window.RemoveSelectedMenuItem.PerformClick()
        Assert.Equal({"b"}, Rows(0))
        Assert.Equal("b", Saved(0))
        Assert.Equal("1 List 1 (1)", Globals.ListTabs(0).Text)
    End Sub

    <Fact>
    Public Sub MovingToTheListShownMovesNothing()
        Main("a")
        SelectRows(0, 0)
        Globals.SettingsStore.WriteSetting(UiText.TargetListKey, 0, -1, -1, -1)
        window.MoveToListMenuItem.PerformClick()
        Assert.Equal({"a"}, Rows(0))
    End Sub

    <Fact>
    Public Sub DeletingFilesAsksForEachAndStopsAtTheFirstNo()
        Main("a", "b", "c")
        Dim files As String() = Globals.PlaylistViews(0).Items.Cast(Of ListViewItem).Select(Function(r) r.SubItems(1).Text).ToArray()
        SelectRows(0, 0, 1)
        Assert.Equal(2, Answer(Sub() window.DeleteFilesMenuItem.PerformClick(), DialogResult.Yes).Count)
        Assert.Equal({"c"}, Rows(0))
        Assert.Equal("c", Saved(0))
        Assert.Equal("1 List 1 (1)", Globals.ListTabs(0).Text)
        Assert.False(File.Exists(files(0)) Or File.Exists(files(1)))
        SelectRows(0, 0)
        Answer(Sub() window.DeleteFilesMenuItem.PerformClick(), DialogResult.No)
        Assert.True(File.Exists(files(2)))
        Assert.Equal({"c"}, Rows(0))
    End Sub

    <Fact>
    Public Sub RenamingAFileRenamesItOnDiskAndInTheList()
        Main("old")
        SelectRows(0, 0)
        Answer(Sub() window.RenameMenuItem.PerformClick(), "new.wav")
        Assert.Equal({"new"}, Rows(0))
        Assert.True(File.Exists(Path.Combine(folder, "new.wav")))
        Assert.Equal("new", Saved(0))
    End Sub

    <Fact>
    Public Sub AClickInAListShowsTheSelectionAndADoubleClickSavesTheList()
        Main("a", "b")
        SelectRows(0, 1)
        Run("OnRefreshClick", Globals.PlaylistViews(0), EventArgs.Empty)
        Assert.StartsWith("1" & UiText.SelectedCountSeparator & "2", window.StatusLabelTwo.Text)
        Globals.PlaylistViews(0).Items.RemoveAt(0)
        Run("OnFormLoadHandler", Globals.PlaylistViews(0), EventArgs.Empty)
        Assert.Equal("b", Saved(0))
    End Sub

    <Fact>
    Public Sub RefreshingTrackInfoReadsEachSelectedFilesLength()
        Main("a")
        Dim file As String = Wav("long", 1500)
        Globals.SettingsStore.WriteSetting(UiText.ListSaveKey, file & "|", 1, -1, -1)
        Run("LoadListFromSetting", 1)
        Globals.MainTabs.SelectedIndex = 1
        SelectRows(1, 0)
        window.RefreshInfoMenuItem.PerformClick()
        Assert.Equal(1500, Globals.PlayStats.GetDuration(file))
    End Sub

    <Fact>
    Public Sub AColumnClickSortsOneWayThenTheOther()
        Main("b", "c", "a")
        Dim byPath As New ColumnClickEventArgs(1)
        Run("OnColumnClick", Globals.PlaylistViews(0), byPath)
        Dim first As String() = Rows(0)
        Run("OnColumnClick", Globals.PlaylistViews(0), byPath)
        Assert.Equal(first.Reverse(), Rows(0))
        Assert.Contains(String.Join("", first), {"abc", "cba"})
    End Sub

    <Fact>
    Public Sub ShufflingTheSelectionLeavesTheOtherRowsInPlace()
        Main("a", "b", "c", "d", "e", "f")
        SelectRows(0, 1, 3)
        For i As Integer = 1 To 10
            window.gdy.PerformClick()
            Assert.Equal({"a", "c", "e", "f"}, Rows(0).Where(Function(r, n) n <> 1 And n <> 3))
        Next
        window.gdz.PerformClick()
        Assert.Equal({"a", "b", "c", "d", "e", "f"}, Rows(0).OrderBy(Function(r) r))
    End Sub

    <Fact>
    Public Sub SelectAllNoneInvertRandomAndFind()
        Main("red one", "blue", "red two", "green")
        window.ᥬᙇ.PerformClick()
        Assert.Equal({0, 1, 2, 3}, Selection(0))
        window.ᙘᙈ.PerformClick()
        Assert.Empty(Selection(0))
        SelectRows(0, 1)
        window.ᙆᙈ.PerformClick()
        Assert.Equal({0, 2, 3}, Selection(0))
        ' Find asks whether to clear the selection first: yes.
        Answer(Sub() window.ᥲᙇ.PerformClick(), "red", DialogResult.Yes)
        Assert.Equal({0, 2}, Selection(0))
        window.ᙘᙈ.PerformClick()
        Answer(Sub() window.ᙒᙈ.PerformClick(), "2")
        Assert.Equal(2, Selection(0).Length)
    End Sub

    <Fact>
    Public Sub ClearingAListAndAllListsAskFirst()
        Main("a", "b")
        Globals.SettingsStore.WriteSetting(UiText.ListSaveKey, Wav("c") & "|", 1, -1, -1)
        Run("LoadListFromSetting", 1)
        Answer(Sub() window.ValidateCommandItem.PerformClick(), DialogResult.No)
        Assert.Equal(2, Rows(0).Length)
        Answer(Sub() window.ValidateCommandItem.PerformClick(), DialogResult.Yes)
        Assert.Empty(Rows(0))
        Assert.Equal("", Saved(0))
        ' All lists: asked even when the list shown is empty.
        Assert.Single(Answer(Sub() Run("ClearAllLists", window, EventArgs.Empty), DialogResult.Yes))
        Assert.Empty(Rows(1))
        Assert.Equal("", Saved(1))
    End Sub

    <Fact>
    Public Sub ExportAsCsvWritesSevenFieldsARow()
        Main("a", "b")
        Dim target As String = Path.Combine(folder, "list" & Guid.NewGuid().ToString("N") & ".csv")
        window.ᥔᙃ.FileName = target
        Answer(Sub() window.gef.PerformClick(), DialogResult.OK)
        Dim lines As String() = File.ReadAllLines(target)
        Assert.Equal(3, lines.Length)
        Assert.Equal(UiText.ពᙒ, lines(0))
        Assert.Equal(7, lines(1).Split(","c).Length)
        Assert.Contains("a.wav", lines(1))
    End Sub

    <Fact>
    Public Sub SaveAsWritesTheFormatOfTheExtensionAndIsRememberedPerTab()
        Main("a", "b")
        Dim target As String = Path.Combine(folder, "saved" & Guid.NewGuid().ToString("N") & ".m3u")
        Globals.SettingsStore.WriteSetting(UiText.ExportDefaultFileSettingKey, target, 0, -1, -1)
        Answer(Sub() window.SaveAsItem.PerformClick(), DialogResult.OK)
        Assert.Equal({UiText.PathListHeader, Wav("a"), Wav("b")}, File.ReadAllLines(target))
        ' Save again: no dialog, the tab's file is written.
        SelectRows(0, 0)
        window.RemoveSelectedMenuItem.PerformClick()
        Assert.Empty(Answer(Sub() window.CopyEntryItem.PerformClick(), DialogResult.Cancel))
        Assert.Equal({UiText.PathListHeader, Wav("b")}, File.ReadAllLines(target))
        Assert.Equal("", Globals.SettingsStore.ReadSetting(UiText.ExportFileSettingKey, 1, -1, -1) & "")
    End Sub

    <Fact>
    Public Sub TextAndCsvTablesHoldTheShownColumns()
        Main("a, ""b""")
        ' The first column (a row's mark) is blank for a normal row and keeps its place. A comma-separated field
        ' with a comma or quote is quoted, so it reads back whole.
        For Each extension As String In {".txt", ".csv"}
            Dim target As String = Path.Combine(folder, "table" & Guid.NewGuid().ToString("N") & extension)
            Globals.SettingsStore.WriteSetting(UiText.ExportFileSettingKey, target, 0, -1, -1)
            window.CopyEntryItem.PerformClick()
            Dim row As ListViewItem = Globals.PlaylistViews(0).Items(0)
            Dim cells = Enumerable.Range(0, Globals.PlaylistViews(0).Columns.Count).Select(Function(c) row.SubItems(c).Text).ToArray()
            Using table As New FileIO.TextFieldParser(target) With {.Delimiters = {If(extension = ".txt", UiText.ColumnSeparator, ",")}, .HasFieldsEnclosedInQuotes = extension = ".csv", .TrimWhiteSpace = False}
                Assert.Equal(cells, table.ReadFields())
                Assert.True(table.EndOfData)
            End Using
        Next
        ' An unknown extension writes nothing and forgets the tab's file.
        Globals.SettingsStore.WriteSetting(UiText.ExportFileSettingKey, Path.Combine(folder, "list.doc"), 0, -1, -1)
        window.CopyEntryItem.PerformClick()
        Assert.False(File.Exists(Path.Combine(folder, "list.doc")))
        Assert.Equal("", Globals.SettingsStore.ReadSetting(UiText.ExportFileSettingKey, 0, -1, -1) & "")
    End Sub

    <Fact>
    Public Sub AnExportedNumberedListImportsToTheSameRows()
        Main("a", "b", "c")
        Dim target As String = Path.Combine(folder, "numbered" & Guid.NewGuid().ToString("N") & ".pls")
        Globals.SettingsStore.WriteSetting(UiText.ExportFileSettingKey, target, 0, -1, -1)
        window.CopyEntryItem.PerformClick()
        Globals.MainTabs.SelectedIndex = 2
        window.gcu.FileName = target
        Answer(Sub() window.PrintCommandItem.PerformClick(), DialogResult.OK)
        Assert.Equal({"a", "b", "c"}, Rows(2))
        Assert.Equal("a b c", Saved(2))
        Assert.Equal(target, CStr(Globals.SettingsStore.ReadSetting(UiText.ExportFileSettingKey, 2, -1, -1)))
    End Sub

    <Fact>
    Public Sub RecentFoldersAreAddedListedRemovedAndCleared()
        Main()
        Dim menu As ToolStripItemCollection = window.RecentMenuItem.DropDownItems
        For Each name As String In {"one", "two", "three"}
            window.gcs.SelectedPath = Directory.CreateDirectory(Path.Combine(folder, name)).FullName
            Answer(Sub() Run("AddFolderItems", window, EventArgs.Empty), DialogResult.OK)
        Next
        Dim shown = Function() menu.Cast(Of ToolStripItem).Skip(4).Where(Function(i) i.Available).Select(Function(i) Path.GetFileName(i.Text.TrimEnd("/"c, "\"c))).ToArray()
        Assert.Equal({"one", "two", "three"}, shown())
        ' Add Folder's key (Shift+F), cancelled: the folder still chosen in the dialog is not added again.
        Answer(Sub() Raise(window, "OnKeyDown", New KeyEventArgs(Keys.F Or Keys.Shift)), DialogResult.Cancel)
        Assert.Equal({"one", "two", "three"}, shown())
        menu(4).PerformClick()
        Assert.Equal({"two", "three"}, shown())
        Answer(Sub() Run("ConfirmClearRecent", window, EventArgs.Empty), DialogResult.No)
        Assert.Equal(2, shown().Length)
        Answer(Sub() Run("ConfirmClearRecent", window, EventArgs.Empty), DialogResult.Yes)
        Assert.Empty(shown())
    End Sub

    ' Hands what a background worker posts back to the test's own loop (WinForms' context posts to the thread that
    ' first made a control, which need not be the test's).
    Private Class Posted
        Inherits Threading.SynchronizationContext
        Friend ReadOnly Calls As New Concurrent.ConcurrentQueue(Of Action)
        Public Overrides Sub Post(ByVal d As Threading.SendOrPostCallback, ByVal state As Object)
            Calls.Enqueue(Sub() d(state))
        End Sub
    End Class

    <Fact>
    Public Sub SearchingTheRecentFoldersFillsTheListShown()
        Main()
        Dim wanted As String() = {Wav("found/alpha one"), Wav("found/deeper/Alpha two")}
        Wav("found/beta")
        Globals.SettingsStore.WriteSetting(UiText.RecentFolderCountKey, 1, -1, -1, -1)
        Globals.SettingsStore.WriteSetting(UiText.DropDownItemSettingKey, Path.Combine(folder, "found"), 0, -1, -1)
        Globals.MainTabs.SelectedIndex = 3
        ' Set while the search's input box is open, since every WinForms window installs WinForms' context.
        Dim back As New Posted, setting As New Timer With {.Interval = 20}, before = Threading.SynchronizationContext.Current
        AddHandler setting.Tick, Sub() Threading.SynchronizationContext.SetSynchronizationContext(back)
        setting.Start()
        Answer(Sub() window.SelectedOperationButton.PerformClick(), "ALPHA")
        setting.Dispose()
        Threading.SynchronizationContext.SetSynchronizationContext(before)
        Dim clock As Stopwatch = Stopwatch.StartNew(), done As Action = Nothing
        Do Until back.Calls.TryDequeue(done) Or clock.ElapsedMilliseconds > 5000
        Loop
        done()
        Assert.Equal(wanted, Globals.PlaylistViews(3).Items.Cast(Of ListViewItem).Select(Function(r) r.SubItems(1).Text))
        Assert.Equal("alpha one Alpha two", Saved(3))
    End Sub

    <Fact>
    Public Sub ListOptionsModesStyleAndFontSizeActOnTheListsAndAreKept()
        Main("a")
        window.ListOption3MenuItem.PerformClick()
        Assert.True(window.ListOption3MenuItem.Checked)
        window.ListMode5MenuItem.PerformClick()
        Assert.True(window.ListMode5MenuItem.Checked)
        Assert.False(window.ListMode0MenuItem.Checked)
        window.ModeBMenuItem.PerformClick()
        Assert.True(window.ModeBMenuItem.Checked And Not window.ModeAMenuItem.Checked)
        window.SetStyleMenuItem.PerformClick()
        Assert.True(Globals.PlaylistViews(1).GridLines)
        Answer(Sub() window.FontSizeMenuItem.PerformClick(), "14")
        Assert.Equal(14.0F, Globals.PlaylistViews(2).Font.Size)
        Answer(Sub() window.IntervalMenuItem.PerformClick(), "3")
        Assert.True(window.IntervalMenuItem.Checked)
        ' What the next start shows.
        window.ListOption3MenuItem.Checked = False
        Run("InitializeMenus")
        Assert.True(window.ListOption3MenuItem.Checked And window.ListMode5MenuItem.Checked And window.ModeBMenuItem.Checked)
        Assert.Equal({"a"}, Rows(0))
    End Sub

End Class
