Imports System.Reflection
Imports AudioDjStudio

' The main window's button grid of clips (pages of Globals.SecondaryTabs, Globals.ActionButtons, the clip players),
' driven through its own buttons, menus and mouse events on a window started as the program starts it.
<Collection("Forms")>
Public Class MainForm3GridTests

    Private Shared window As MainForm3
    Private Shared ReadOnly folder As String = TempFolder()

    Private Shared Function Wav(ByVal name As String, Optional ByVal ms As Integer = 2000) As String
        Return FormTesting.Wav(Path.Combine(folder, name & ".wav"), ms)
    End Function

    ' The window with fresh settings, page 1 showing rows x columns, no marks, no clip playing, both decks empty.
    Private Shared Function Main(Optional ByVal rows As Integer = 2, Optional ByVal columns As Integer = 3) As MainForm3
        NewSettings()
        If window Is Nothing Then window = StartMainWindow()
        Run(window, "WriteDefaultSettings")
        Globals.SettingsStore.WriteSetting(UiText.RowsKey1, rows, 0, -1, -1)
        Globals.SettingsStore.WriteSetting(UiText.ColumnsKey1, columns, 0, -1, -1)
        Globals.SearchText = ""
        Array.Clear(Globals.GridCodes, 0, Globals.GridCodes.Length)
        For i As Integer = 0 To Globals.DisplayTexts.GetUpperBound(0)
            window.AuxiliaryPlayer.CloseSound(CShort(i))
            Globals.DisplayTexts(i) = ""
        Next
        For deck As Integer = 0 To 1
            Run(window, "UnloadPlayer", deck, True, False)
        Next
        window.chkPlayPrev.Checked = False
        Globals.PendingCount = -1
        Globals.PendingMiniPlayerQueue.Clear()
        Globals.SecondaryTabs.SelectedIndex = 0
        Run(window, "SaveCurrentTab", Nothing, EventArgs.Empty)
        Return window
    End Function

    ' A mouse press on a grid button (the slot the context menu then acts on; the middle button marks it).
    Private Shared Sub Press(ByVal slot As Integer, Optional ByVal button As MouseButtons = MouseButtons.Right)
        Raise(Globals.ActionButtons(slot), "OnMouseDown", New MouseEventArgs(button, 1, 2, 2, 0))
    End Sub

    Private Shared Sub Drop(ByVal slot As Integer, ByVal data As DataObject)
        Raise(Globals.ActionButtons(slot), "OnDragDrop", New DragEventArgs(data, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
    End Sub

    ' Drops each clip on its own (empty) slot of page 1.
    Private Shared Sub Fill(ByVal ParamArray clips() As String)
        For slot As Integer = 0 To clips.Length - 1
            If clips(slot) IsNot Nothing Then Drop(slot, New DataObject(DataFormats.FileDrop, {clips(slot)}))
        Next
    End Sub

    ' The file of a slot on page 1, as stored.
    Private Shared Function Clip(ByVal slot As Integer) As String
        Return "" & CStr(Globals.SettingsStore.ReadSetting(UiText.SlotFileKey1, slot, 0, -1))
    End Function

    Private Shared Function Playing(ByVal player As Integer) As Boolean
        Return window.AuxiliaryPlayer.GetPlayerStatus(CShort(player)) = enumPlayerStatus.SOUND_PLAYING
    End Function

    Private Shared Function Visible() As Integer()
        Return Enumerable.Range(0, Globals.ActionButtons.Length).Where(Function(i) Globals.ActionButtons(i).Visible).ToArray()
    End Function

    <Fact>
    Public Sub PagesWrapAreRenamedAndKeepTheirNameRowsAndColumnsAcrossARestart()
        Main()
        window.PreviousTabButton.PerformClick()
        Assert.Equal(9, Globals.SecondaryTabs.SelectedIndex)
        window.NextTabButton.PerformClick()
        Assert.Equal(0, Globals.SecondaryTabs.SelectedIndex)
        Dim tab As Rectangle = Globals.SecondaryTabs.GetTabRect(2)
        Dim over As Point = Globals.SecondaryTabs.PointToScreen(New Point(tab.X + tab.Width \ 2, tab.Y + tab.Height \ 2))
        Raise(Globals.SecondaryTabs, "OnDragOver", New DragEventArgs(New DataObject("x|"), 0, over.X, over.Y, DragDropEffects.Copy, DragDropEffects.None))
        Assert.Equal(2, Globals.SecondaryTabs.SelectedIndex)
        Assert.Equal(20, Visible().Length)
        Assert.True(Visible().All(Function(i) Globals.ActionButtons(i).Parent Is Globals.PlayerTabs(2)))

        Answer(DialogResult.OK, Sub() window.RenamePageMenuItem.PerformClick(), "Jingles")
        Answer(DialogResult.Cancel, Sub() window.RenamePageMenuItem.PerformClick(), "")
        Assert.StartsWith("Jingles", Globals.PlayerTabs(2).Text)
        Answer(DialogResult.OK, Sub() window.SetColumnCountMenuItem.PerformClick(), "4")
        window.AddColumnMenuItem.PerformClick()
        window.RemoveColumnMenuItem.PerformClick()
        Answer(DialogResult.OK, Sub() window.SetRowCountMenuItem.PerformClick(), "1")
        window.AddRowMenuItem.PerformClick()
        window.AddRowMenuItem.PerformClick()
        window.RemoveRowMenuItem.PerformClick()
        window.AddRowMenuItem.PerformClick()
        Dim threeByFour As Integer() = {0, 1, 2, 3, 12, 13, 14, 15, 24, 25, 26, 27}
        Assert.Equal(threeByFour, Visible())

        ' A new process would start with page 1 showing and the pages unnamed.
        Globals.AutoAdvance = True
        Globals.SecondaryTabs.SelectedIndex = 0
        Globals.PlayerTabs(2).Text = ""
        window = StartMainWindow()
        Assert.Equal(2, Globals.SecondaryTabs.SelectedIndex)
        Assert.StartsWith("Jingles", Globals.PlayerTabs(2).Text)
        ' In one process the page control and its pages outlive the first window: the page is shown again.
        Globals.SecondaryTabs.SelectedIndex = 0
        Globals.SecondaryTabs.SelectedIndex = 2
        Assert.Equal(threeByFour, Visible())
    End Sub

    <Fact>
    Public Sub RowAndColumnCountsStayBetweenOneAndTheGridSize()
        Main(1, 12)
        Answer(DialogResult.OK, Sub() window.SetRowCountMenuItem.PerformClick(), "13")
        Answer(DialogResult.OK, Sub() window.SetColumnCountMenuItem.PerformClick(), "0")
        window.RemoveRowMenuItem.PerformClick()
        window.AddColumnMenuItem.PerformClick()
        Assert.Equal(12, Visible().Length)
        Assert.True(Globals.PendingMiniPlayerQueue.Cast(Of String)().Any(Function(m) m.EndsWith(UiText.InvalidRowsSuffix)))
        Assert.Contains(UiText.MinRowsMessage, Globals.PendingMiniPlayerQueue.Cast(Of String)())
        Assert.Contains(UiText.MaxColumnsMessage, Globals.PendingMiniPlayerQueue.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub FilesDroppedOnASlotFillTheFreeSlotsFromThereOn()
        Main()
        Dim taken As String = Wav("taken")
        Fill(Nothing, Nothing, taken)
        Dim a As String = Wav("a"), b As String = Wav("b"), c As String = Wav("c"), d As String = Wav("d"), e As String = Wav("e")
        Drop(1, New DataObject(DataFormats.FileDrop, {a, b, Path.Combine(folder, "gone.wav"), c}))
        Assert.Equal({"", a, taken}, {Clip(0), Clip(1), Clip(2)})
        Assert.Equal({b, c}, {Clip(12), Clip(13)})
        Assert.Contains(Path.GetFileNameWithoutExtension(b), Globals.ActionButtons(12).Text)
        Assert.Equal({SystemColors.ControlDark, SystemColors.ControlText}, {Globals.ActionButtons(0).ForeColor, Globals.ActionButtons(1).ForeColor})
        Drop(14, New DataObject(DataFormats.FileDrop, {d, e}))
        Assert.Equal(d, Clip(14))
        Assert.DoesNotContain(e, Enumerable.Range(0, 144).Select(Function(i) Clip(i)))
    End Sub

    <Fact>
    Public Sub PlaylistRowsDraggedOntoASlotLeaveTheListAsFarAsTheyFit()
        Main(1, 2)
        Dim rows As String() = {Wav("r1"), Wav("r2"), Wav("r3")}
        Dim list As ListView = Globals.PlaylistViews(0)
        list.Items.Clear()
        For Each row As String In rows
            list.Items.Add(New ListViewItem({Path.GetFileName(row), row})).Selected = True
        Next
        Globals.PendingCount = 0
        Drop(0, New DataObject(String.Concat(rows.Select(Function(r) r & "|"))))
        Assert.Equal({rows(0), rows(1)}, {Clip(0), Clip(1)})
        Assert.Equal({rows(2)}, FormTesting.Rows(list, 1))
        Assert.Equal(rows(2) & "|", CStr(Globals.SettingsStore.ReadSetting(UiText.ListLoadKey, 0, -1, -1)))
    End Sub

    <Fact>
    Public Sub AFileFromTheDialogTakesTheFirstFreeSlotFromThePressedOneAndCancelAddsNothing()
        Main()
        Dim first As String = Wav("first"), added As String = Wav("added")
        Fill(Nothing, first)
        Press(1)
        window.OpenDialog.FileName = added
        Answer(DialogResult.OK, Sub() window.AddFileItem.PerformClick())
        Assert.Equal({"", first, added}, {Clip(0), Clip(1), Clip(2)})
        Press(0)
        Answer(DialogResult.Cancel, Sub() window.AddFileItem.PerformClick())
        Assert.Equal("", Clip(0))
        Assert.Contains(UiText.OpenCancelledText, Globals.PendingMiniPlayerQueue.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub ASlotIsDeletedAndARowAColumnOrThePageClearedOnlyWhenConfirmed()
        Main()
        Dim clips As String() = Enumerable.Range(0, 15).Select(Function(i) If(i Mod 12 < 3, Wav("k" & i), Nothing)).ToArray()
        Fill(clips)
        Press(13)
        window.DeleteSlotItem.PerformClick()
        Assert.Equal("", Clip(13))
        Press(1)
        Answer(DialogResult.No, Sub() window.ClearRowItem.PerformClick())
        Assert.Equal(clips(1), Clip(1))
        Answer(DialogResult.Yes, Sub() window.ClearRowItem.PerformClick())
        Assert.Equal({"", "", "", clips(12), clips(14)}, {Clip(0), Clip(1), Clip(2), Clip(12), Clip(14)})
        Press(14)
        Answer(DialogResult.Yes, Sub() window.ClearColumnItem.PerformClick())
        Assert.Equal({clips(12), ""}, {Clip(12), Clip(14)})
        Answer(DialogResult.No, Sub() window.ClearTabItem.PerformClick())
        Assert.Equal(clips(12), Clip(12))
        Answer(DialogResult.Yes, Sub() window.ClearTabButton.PerformClick())
        Assert.Equal("", Clip(12))
    End Sub

    <Fact>
    Public Sub AClickPlaysTheSlotOnAFreeClipPlayerWithItsTimesAndASecondClickStopsIt()
        Main()
        Dim one As String = Wav("one"), two As String = Wav("two")
        Fill(one, two)
        Globals.ActionButtons(0).PerformClick()
        Globals.ActionButtons(1).PerformClick()
        Assert.True(Playing(0) And Playing(1))
        Assert.Equal({one, two}, {Globals.DisplayTexts(0), Globals.DisplayTexts(1)})
        Threading.Thread.Sleep(300)
        Run(window, "RefreshPlayerDisplay", window, EventArgs.Empty)
        Assert.EndsWith("%", Globals.CurrentTimeLabels(0).Text)
        Assert.InRange(CDbl(Val(Globals.RemainingTimeLabels(0).Text)), 0.1, 1.8)
        Assert.True(Globals.TrackTitleLabels(0).Visible)
        Globals.ActionButtons(0).PerformClick()
        Assert.False(Playing(0))
        Assert.True(Playing(1))
        Run(window, "RefreshPlayerDisplay", window, EventArgs.Empty)
        Assert.Equal("", Globals.RemainingTimeLabels(0).Text)
    End Sub

    <Fact>
    Public Sub ThePlaySlotMenuPlaysTheClipOfItsRowAndColumn()
        Main(4, 4)
        Dim clip As String = Wav("menu")
        Globals.SettingsStore.WriteSetting(UiText.SlotFileKey1, clip, 3 * 12 + 3, 0, -1)
        window.PlaySlot3_3Item.PerformClick()
        Assert.Equal(clip, Globals.DisplayTexts(0))
        Assert.True(Playing(0))
    End Sub

    <Fact>
    Public Sub ClipsPlayOnTheOutputDeviceChosenForThemAndAMissingDeviceIsReported()
        Main()
        Fill(Wav("device"))
        Raise(window.StatusLabel, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 1, 1, 0))
        Globals.PlaylistContextMenu.Items(1).PerformClick()
        Globals.ActionButtons(0).PerformClick()
        Assert.Equal(1, Engine(window.AuxiliaryPlayer, 0, "Device"))
        Globals.ActionButtons(0).PerformClick()
        Globals.SettingsStore.WriteSetting(UiText.OutputDeviceKey, 7, 2, -1, -1)
        Globals.ActionButtons(0).PerformClick()
        Assert.False(Playing(0))
        Assert.True(Globals.PendingMiniPlayerQueue.Cast(Of String)().Any(Function(m) m.StartsWith(UiText.OutputDeviceFailedMessage)))
    End Sub

    <Fact>
    Public Sub AClipWaitsForNoBusyPlayerAndAGoneFileIsReported()
        Main(1, 6)
        Dim clips As String() = Enumerable.Range(0, 6).Select(Function(i) Wav("busy" & i)).ToArray()
        Fill(clips)
        File.Delete(clips(5))
        For slot As Integer = 0 To 4
            Globals.ActionButtons(slot).PerformClick()
        Next
        Assert.Equal(clips.Take(4), Globals.DisplayTexts)
        Globals.ActionButtons(0).PerformClick()
        Globals.ActionButtons(5).PerformClick()
        Assert.False(Playing(0))
        Assert.Contains(Globals.PendingMiniPlayerQueue.Cast(Of String)(), Function(m) m.StartsWith(UiText.ClipNotFoundMessage))
    End Sub

    <Fact>
    Public Sub DuckingLowersTheDecksWhileAClipPlaysOnTheirDevice()
        Main()
        Fill(Wav("talk"))
        Run(window, "LoadPlayer", 0, Wav("song", 5000), 0, False)
        Globals.SettingsStore.WriteSetting(UiText.PendingUpdatesKey, 40, -1, -1, -1)
        window.ZoomTrackBar.Value = 50
        Dim full As Integer = Engine(window.ActivePlayer, 0, "Volume")
        Assert.True(full > 0)
        Globals.ActionButtons(0).PerformClick()
        For tick As Integer = 1 To 6
            Run(window, "OnUpdateTick", window, EventArgs.Empty)
        Next
        Assert.Equal(CInt(full * 0.6), Engine(window.ActivePlayer, 0, "Volume"))
        Globals.ActionButtons(0).PerformClick()
        For tick As Integer = 1 To 12
            Run(window, "OnUpdateTick", window, EventArgs.Empty)
        Next
        Assert.Equal(full, Engine(window.ActivePlayer, 0, "Volume"))

        Globals.SettingsStore.WriteSetting(UiText.OutputDeviceKey, 1, 2, -1, -1)
        Globals.ActionButtons(0).PerformClick()
        Assert.Equal(0, Globals.PendingUpdates)
    End Sub

    <Fact>
    Public Sub AMiddleClickMarksASlotAndTheMarkedClipsPlayInTurnAsTheDeckNearsItsEnd()
        Main()
        Dim first As String = Wav("first", 1000), second As String = Wav("second", 1000)
        Fill(second, first)
        Press(1, MouseButtons.Middle)
        Press(0, MouseButtons.Middle)
        Assert.Equal("0001|0000|", Globals.SearchText)
        Assert.StartsWith("[1]", Globals.ActionButtons(1).Text)
        Assert.StartsWith("[2]", Globals.ActionButtons(0).Text)
        Assert.Equal(2000, Globals.ScrollOffset)

        window.chkPlayPrev.Checked = True
        Run(window, "LoadPlayer", 0, Wav("deck", 10000), 0, False)
        Run(window, "PlayPlayer", 0)
        Run(window, "OnUpdateTick", window, EventArgs.Empty)
        Run(window, "SeekPlayer", 0, Globals.ChannelFadeCountdowns(0) + Globals.ChannelPositions(0) - 1500)
        Run(window, "OnUpdateTick", window, EventArgs.Empty)
        Assert.Equal(first, Globals.DisplayTexts(0))
        Assert.Equal("0000|", Globals.SearchText)
        Run(window, "OnUpdateTick", window, EventArgs.Empty)
        Assert.False(Playing(1))
        window.AuxiliaryPlayer.CloseSound(0)
        Run(window, "OnUpdateTick", window, EventArgs.Empty)
        Run(window, "SeekPlayer", 0, Globals.ChannelFadeCountdowns(0) + Globals.ChannelPositions(0) - 500)
        Run(window, "OnUpdateTick", window, EventArgs.Empty)
        Assert.Equal(second, Globals.DisplayTexts(0))
        Assert.Equal("", Globals.SearchText)
        Run(window, "StopDeck", 0)
    End Sub

    <Fact>
    Public Sub AllARowOrAColumnAreMarkedUnmarkedOrInvertedAndTheMarksStayAcrossPages()
        Main()
        Fill(Wav("m0"), Wav("m1"), Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Wav("m12"))
        window.MarkAllButton.PerformClick()
        Assert.Equal({1, 1, 1}, {Globals.GridCodes(0, 0), Globals.GridCodes(0, 1), Globals.GridCodes(0, 12)})
        window.UnmarkAllMenuItem.PerformClick()
        Assert.Equal("", Globals.SearchText)
        Press(12)
        window.MarkRowMenuItem.PerformClick()
        Assert.Equal("0012|", Globals.SearchText)
        window.InvertAllButton.PerformClick()
        Assert.Equal({1, 1, 0}, {Globals.GridCodes(0, 0), Globals.GridCodes(0, 1), Globals.GridCodes(0, 12)})
        window.UnmarkAllButton.PerformClick()
        Press(1)
        window.MarkColumnMenuItem.PerformClick()
        window.ToggleSlotMenuItem.PerformClick()
        Press(0)
        window.ToggleSlotMenuItem.PerformClick()
        Assert.Equal("0000|", Globals.SearchText)
        window.NextTabButton.PerformClick()
        window.PreviousTabButton.PerformClick()
        Assert.StartsWith("[1]", Globals.ActionButtons(0).Text)
        Assert.Equal(1, Globals.GridCodes(0, 0))
    End Sub

    <Fact>
    Public Sub AClickOnAnEmptySlotMovesTheFirstMarkedClipThere()
        Main()
        Dim marked As String = Wav("marked")
        Fill(marked)
        Press(0, MouseButtons.Middle)
        Globals.ActionButtons(2).PerformClick()
        Assert.Equal({"", marked}, {Clip(0), Clip(2)})
        Assert.Equal("", Globals.SearchText)
        Assert.False(Playing(0))
    End Sub

End Class
