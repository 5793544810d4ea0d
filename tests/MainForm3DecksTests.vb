Imports System.Reflection
Imports AudioDjStudio

' The main window's two decks, driven through their own buttons, menus, sliders and drop zones, on a window started
' as the program starts it (Show runs its Load handler; the first-run questions are answered).
Public Class MainForm3DecksTests

    Private Shared window As MainForm3
    Private Shared ReadOnly folder As String = TempFolder()

    ' A WAV of ms milliseconds: a tone with 300 ms of silence at each end.
    Private Shared Function Wav(ByVal name As String, ByVal ms As Integer) As String
        Return FormTesting.Wav(Path.Combine(folder, name & ".wav"), ms, 300)
    End Function

    ' The window, started once; each test begins with both decks empty and stopped.
    Private Shared Function Main() As MainForm3
        If window Is Nothing Then
            NewSettings()
            window = StartMainWindow()
        End If
        Globals.CurrentFadeMode = Globals.FadeMode.NoFade
        window.chkPlayPrev.Checked = False
        window.AutoNextCheckBox.Checked = False
        For deck As Integer = 0 To 1
            Globals.ChannelsEnabled(deck) = False
            Run(window, "UnloadPlayer", deck, True, False)
        Next
        Globals.PendingMiniPlayerQueue.Clear()
        Return window
    End Function

    Private Shared Sub StopTimers()
        For Each timer As Timer In GetType(MainForm3).GetFields(BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Where(Function(f) f.FieldType Is GetType(Timer)).Select(Function(f) f.GetValue(window)).OfType(Of Timer)()
            timer.Stop()
        Next
    End Sub

    Private Shared Sub Click(ByVal target As Control, Optional ByVal button As MouseButtons = MouseButtons.Left, Optional ByVal x As Integer = 1)
        Raise(target, "OnMouseDown", New MouseEventArgs(button, 1, x, 1, 0))
        Raise(target, "OnMouseUp", New MouseEventArgs(button, 1, x, 1, 0))
    End Sub

    Private Shared Function Status(ByVal deck As Integer) As enumPlayerStatus
        Return window.ActivePlayer.GetPlayerStatus(CShort(deck))
    End Function

    Private Shared Function Logged(ByVal text As String) As Boolean
        Return Globals.PendingMiniPlayerQueue.Cast(Of String)().Any(Function(m) m.Contains(text))
    End Function

    ' Puts the files into the current playlist and selects them.
    Private Shared Sub Put(ByVal ParamArray files() As String)
        Dim view As ListView = Globals.PlaylistViews(Globals.MainTabs.SelectedIndex)
        view.Items.Clear()
        For Each file As String In files
            view.Items.Add(New ListViewItem({IO.Path.GetFileName(file), file})).Selected = True
        Next
    End Sub

    <Fact>
    Public Sub BrowseLoadsADeckThatTheNextStartRestoresAndAMissingFileIsRefused()
        Main()
        Dim track As String = Wav("browse", 2000)
        window.OpenDeckFileDialog.FileName = track
        Answer(DialogResult.OK, Sub() window.BrowseButton2.PerformClick())
        Assert.Equal(track, Globals.ChannelNames(1))
        Assert.Equal(2000, Globals.ChannelLengths(1))

        Put(Path.Combine(folder, "gone.wav"))
        window.QueueToDeckAMenuItem.PerformClick()
        Assert.False(CBool(Run(window, "IsDeckLoaded", 0)))
        Assert.True(Logged(UiText.FileNotFound))

        ' The next start loads deck 2's track again.
        ' (the old window is only hidden and its timers stopped: its controls stay in Globals until the new start replaces them)
        StopTimers()
        window.Hide()
        Globals.ChannelNames(1) = ""
        window = StartMainWindow()
        Assert.Equal(track, Globals.ChannelNames(1))

    End Sub

    <Fact>
    Public Sub DeckTwoTransportPlaysStopsOnlyWhenConfirmedAndSeeksWhereTheBarIsClicked()
        Main()
        Dim first As String = Wav("first", 3000), second As String = Wav("second", 3000)
        Put(first, second)
        window.QueueToDeckBMenuItem.PerformClick()
        Assert.Equal(first, Globals.ChannelNames(1))
        Assert.Equal(second, Globals.ChannelNames(0))
        window.PreviousButton1.PerformClick()
        Assert.Equal(enumPlayerStatus.SOUND_PLAYING, Status(1))
        Pump(Function() window.StatusLabel5.Text <> Globals.Utility.FormatDuration(3000, Globals.HoursDisplayMode.Never, True))
        Assert.Equal(UiText.Deck2Playing, window.NameLabel.Text)
        Assert.NotEqual(Globals.Utility.FormatDuration(3000, Globals.HoursDisplayMode.Never, True), window.StatusLabel5.Text)

        Assert.Contains(UiText.StopPlayingTitle, Answer(DialogResult.No, Sub() window.StopButton.PerformClick()))
        Assert.Equal(enumPlayerStatus.SOUND_PLAYING, Status(1))
        Answer(DialogResult.Yes, Sub() window.StopButton.PerformClick())
        Assert.Equal(enumPlayerStatus.SOUND_PAUSED, Status(1))

        Click(window.LoadProgressBar, x:=window.LoadProgressBar.Width \ 2)
        Assert.Equal(1500, window.ActivePlayer.GetCurrentPos(1))
        window.RewindButton2.PerformClick()
        Assert.Equal(0, window.ActivePlayer.GetCurrentPos(1))
    End Sub

    <Fact>
    Public Sub AtTheEndOfATrackItIsKeptInTheHistoryAndAutoNextStartsTheOtherDeck()
        Main()
        Dim ending As String = Wav("ending", 1500), waiting As String = Wav("waiting", 3000)
        Run(window, "LoadPlayer", 0, ending, 0, False)
        Run(window, "LoadPlayer", 1, waiting, 0, False)
        window.AutoNextCheckBox.Checked = True
        ' Automatic starts wait more than 10 ticks after the last one.
        Pump(Function() Globals.LastFadeDuration > 10)
        window.PlayButton1.PerformClick()
        Pump(Function() Status(1) = enumPlayerStatus.SOUND_PLAYING)
        Assert.Equal(enumPlayerStatus.SOUND_PLAYING, Status(1))
        Assert.Equal("", Globals.ChannelNames(0))
        Globals.RecentHistory.LoadHistory()
        Assert.Equal(ending, Globals.HistoryEntries.Last())
        Assert.Equal(1, Globals.PlayStats.GetPlayCount(ending))
    End Sub

    <Fact>
    Public Sub TempoPitchAndRateExcludeEachOtherAndTheAmountFollowsSliderAndRange()
        Main()
        Run(window, "LoadPlayer", 0, Wav("adjust", 1000), 0, False)
        window.FirstCheckBox.Checked = True
        Click(window.FirstCheckBox)
        Assert.Equal(Globals.AdjustmentKind.Tempo, Globals.ChannelAdjustments(0))
        window.SecondCheckBox.Checked = True
        Click(window.SecondCheckBox)
        Assert.Equal(Globals.AdjustmentKind.Rate, Globals.ChannelAdjustments(0))
        Assert.False(window.FirstCheckBox.Checked)
        window.FirstPreset8Item.PerformClick()
        window.ProgressMaximumItem.PerformClick()
        Assert.Equal(8.0, Globals.ChannelPercentages(0))
        window.ResetCommandItem.PerformClick()
        Assert.Equal(Globals.AdjustmentKind.None, Globals.ChannelAdjustments(0))
        Assert.Equal(0, window.FirstTrackBar.Value)
        Assert.Equal(0.0, Globals.ChannelPercentages(0))

        window.VolumeDownMenuItem.PerformClick()
        Assert.Equal(window.Deck1VolumeTrackBar.Maximum - 10, Globals.ChannelVolumes(0))
        window.DJ_MIXER1_TRACKBARZERO.PerformClick()
        Assert.Equal(window.VolumeTrackBar3.Minimum, window.VolumeTrackBar3.Value)
        window.DJ_MIXER1_TRACKBARTENDOWN.PerformClick()
        Assert.Equal(window.VolumeTrackBar3.Minimum, window.VolumeTrackBar3.Value)
        window.DJ_MIXER1_TRACKBARMAXIMUM.PerformClick()
        Assert.Equal(window.VolumeTrackBar3.Maximum, window.VolumeTrackBar3.Value)
    End Sub

    <Fact>
    Public Sub TheMixersMasterSliderScalesTheDeckVolumes()
        Main()
        Run(window, "LoadPlayer", 0, Wav("master", 1000), 0, False)
        window.MasterTrackBar.Value = 50
        Assert.Equal(50, Globals.DefaultDurationMs)
        Dim half As Integer = Engine(window.ActivePlayer, 0, "Volume")
        Assert.NotEqual(0, half)
        Assert.Equal(CInt(Globals.ChannelVolumes(0) / 10 * 0.5), half)
        window.MasterTrackBar.Value = 100
        Assert.Equal(CInt(Globals.ChannelVolumes(0) / 10), Engine(window.ActivePlayer, 0, "Volume"))
    End Sub

    ' The buttons and menu items that carry a key slot run the slot's command, as its key does.
    <Fact>
    Public Sub SlotButtonsAndMenuItemsRunTheirSlotsCommand()
        Main()
        Run(window, "LoadPlayer", 0, Wav("slot0", 3000), 0, False)
        Run(window, "LoadPlayer", 1, Wav("slot1", 3000), 0, False)
        window.ExitMenuItem2.PerformClick()
        Assert.Equal(enumPlayerStatus.SOUND_PLAYING, Status(0))
        window.CancelButton2.PerformClick()
        Assert.Equal(enumPlayerStatus.SOUND_PAUSED, Status(0))
        Run(window, "SeekPlayer", 0, 1500)
        window.PlayResetButton.PerformClick()
        Assert.Equal(0, window.ActivePlayer.GetCurrentPos(0))
        ' Slot 51 stops the first deck at its start, by its button, its menu item and its default key (Shift+W).
        For Each stopFirstDeck As Action In {Sub() window.LoadTrackButton.PerformClick(), Sub() window.OpenMenuItem6.PerformClick(), Sub() Raise(window, "OnKeyDown", New KeyEventArgs(Keys.W Or Keys.Shift))}
            window.FadePlayButton.PerformClick()
            Run(window, "SeekPlayer", 0, 1500)
            stopFirstDeck()
            Assert.Equal(enumPlayerStatus.SOUND_PAUSED, Status(0))
            Assert.Equal(0, window.ActivePlayer.GetCurrentPos(0))
        Next

        window.RefreshButton2.PerformClick()
        Assert.Equal(enumPlayerStatus.SOUND_PLAYING, Status(1))
        window.CancelButton4.PerformClick()
        Assert.Equal(enumPlayerStatus.SOUND_PAUSED, Status(1))
        window.ScaleMenuItem.PerformClick()
        Assert.Single(Answer(DialogResult.Yes, Sub() window.ResetButton2.PerformClick()))
        Assert.Equal(enumPlayerStatus.SOUND_PAUSED, Status(1))

        ' Slots 14 and 15: switch players (the first deck starts), then prefade on and off.
        window.LogToggleButton.PerformClick()
        Assert.Equal(enumPlayerStatus.SOUND_PLAYING, Status(0))
        window.CrossBpmMenuItem.PerformClick()
        Assert.Equal(Globals.FadeMode.Prefade, Globals.CurrentFadeMode)
        window.CrossBpmButton.PerformClick()
        Assert.Equal(Globals.FadeMode.NoFade, Globals.CurrentFadeMode)
    End Sub

    ' The slot buttons and menu items of the cursor nudges (53/54, 63/64), the second deck's output device (68) and the
    ' tempo amount and range steps (198-207) run the command their slot's key runs.
    <Fact>
    Public Sub SlotButtonsAndMenuItemsNudgeSwitchAndStepTheDecks()
        Main()
        Dim nudges(,) As Object = {{window.BrowseButton, 0, 100}, {window.SettingsMenuItem, 0, 100}, {window.DropZoneButton, 0, -100}, {window.AboutMenuItem, 0, -100},
                                   {window.CancelButton3, 1, 100}, {window.ViewDetailsMenuItem, 1, 100}, {window.ApplyButton3, 1, -100}, {window.ViewListMenuItem, 1, -100}}
        For deck As Integer = 0 To 1
            Run(window, "LoadPlayer", deck, Wav("nudge" & deck, 3000), 0, False)
            Globals.ChannelsEnabled(deck) = True
        Next
        For row As Integer = 0 To nudges.GetUpperBound(0)
            Dim deck As Integer = nudges(row, 1)
            Globals.ChannelWaitPositions(deck) = 1000
            nudges(row, 0).PerformClick()
            Assert.Equal(1000 + nudges(row, 2), window.ActivePlayer.GetCurrentPos(deck))
        Next

        Globals.SettingsStore.WriteSetting(UiText.OutputDeviceEnabledKey, True, 0, -1, -1)
        Globals.SettingsStore.WriteSetting(UiText.OutputDeviceEnabledKey, True, 1, -1, -1)
        Dim device As Integer = CInt(Globals.SettingsStore.ReadSetting(UiText.OutputDeviceKey, 1, -1, -1))
        window.BrowseButton5.PerformClick()
        Assert.Equal(1 - device, CInt(Globals.SettingsStore.ReadSetting(UiText.OutputDeviceKey, 1, -1, -1)))
        window.ThirdMenuItem.PerformClick()
        Assert.Equal(device, CInt(Globals.SettingsStore.ReadSetting(UiText.OutputDeviceKey, 1, -1, -1)))

        AmountAndRangeSteps(0, window.FirstTrackBar, window.ResetCommandItem, window.SeventeenthMenuItem2, window.NineteenthMenuItem2, window.TwentiethMenuItem, window.NinthMenuItem3, window.FirstCheckBox, window.FirstPreset4Item, window.FifteenthMenuItem2)
        AmountAndRangeSteps(1, window.SecondTrackBar, window.SecondResetCommandItem, window.MenuItem38, window.MenuItem40, window.MenuItem41, window.ExitMenuItem6, window.SixthCheckBox, window.SecondPreset4Item, window.RedoMenuItem2)
    End Sub

    ' From a reset deck, a deck's slot items set its tempo amount to zero, step it up and down by 10, cycle the mode to
    ' its first box, and step its range from 4 to 8.
    Private Shared Sub AmountAndRangeSteps(ByVal deck As Integer, ByVal amount As TrackBar, ByVal reset As ToolStripItem, ByVal zero As ToolStripItem, ByVal up As ToolStripItem, ByVal down As ToolStripItem,
                                           ByVal cycle As ToolStripItem, ByVal firstMode As CheckBox, ByVal range4 As ToolStripItem, ByVal nextRange As ToolStripItem)
        reset.PerformClick()
        amount.Value = 50
        zero.PerformClick()
        Assert.Equal(0, amount.Value)
        up.PerformClick()
        Assert.Equal(10, amount.Value)
        down.PerformClick()
        Assert.Equal(0, amount.Value)
        cycle.PerformClick()
        Assert.True(firstMode.Checked)
        range4.PerformClick()
        nextRange.PerformClick()
        Assert.Equal(8, Globals.ChannelAdjustmentRanges(deck))
    End Sub

    <Fact>
    Public Sub CuePointsAreDetectedSetWithTheirRulesAndKeptPerTrack()
        Main()
        Dim track As String = Wav("cues", 3000)
        Put(track)
        window.QueueToDeckAMenuItem.PerformClick()
        window.DetectBoth1Button.PerformClick()
        Assert.InRange(Globals.ChannelStartMarkers(0), 250, 350)
        Assert.InRange(Globals.ChannelFadeDistances(0), 250, 350)

        Click(window.FirstLoadProgressBar, x:=window.FirstLoadProgressBar.Width * 4 \ 5)
        Pump(Function() Globals.ChannelPositions(0) = window.ActivePlayer.GetCurrentPos(0))
        window.SetFade1Button.PerformClick()
        Assert.Equal(3000 - window.ActivePlayer.GetCurrentPos(0), Globals.ChannelFadeDistances(0))
        Dim start As Integer = Globals.ChannelStartMarkers(0)
        Click(window.FirstLoadProgressBar, x:=window.FirstLoadProgressBar.Width - 1)
        Pump(Function() Globals.ChannelPositions(0) = window.ActivePlayer.GetCurrentPos(0))
        window.SetStart1Button.PerformClick()
        Assert.True(Logged(UiText.StartAfterFadeMessage))
        Assert.Equal(start, Globals.ChannelStartMarkers(0))
        window.ClearStart1Button.PerformClick()
        Assert.Equal(-1, Globals.ChannelStartMarkers(0))
        Assert.Equal({UiText.TrackInfoTitle & "1"}, Answer(DialogResult.OK, Sub() window.TrackInfo1Button.PerformClick()))
        Dim fade As Integer = Globals.ChannelFadeDistances(0)

        window.ResetButton1.PerformClick()
        Put(track)
        window.QueueToDeckAMenuItem.PerformClick()
        Assert.Equal(-1, Globals.ChannelStartMarkers(0))
        Assert.Equal(fade, Globals.ChannelFadeDistances(0))
    End Sub

    <Fact>
    Public Sub AtTheFadePointTheOtherDeckCrossfadesInAndJogNudgesTheCursor()
        Main()
        Run(window, "LoadPlayer", 0, Wav("out", 5000), 0, False)
        Run(window, "LoadPlayer", 1, Wav("in", 3000), 0, False)
        Globals.ChannelFadeDistances(0) = 2000
        window.chkPlayPrev.Checked = True
        Pump(Function() Globals.LastFadeDuration > 10)
        window.PlayButton1.PerformClick()
        Click(window.FirstLoadProgressBar, x:=window.FirstLoadProgressBar.Width * 7 \ 10)
        Pump(Function() Status(1) = enumPlayerStatus.SOUND_PLAYING)
        Assert.Equal(enumPlayerStatus.SOUND_PLAYING, Status(1))
        Assert.Equal(Globals.FadeMode.Crossfade, Globals.CurrentFadeMode)

        window.PauseButton.PerformClick()
        Assert.Contains(UiText.ConfirmDeckTitle, Answer(DialogResult.Yes, Sub() window.ToggleSecondSlotItem.PerformClick()))
        Assert.True(Globals.ChannelsEnabled(1))
        Dim cursor As Integer = Globals.ChannelWaitPositions(1)
        Click(window.SecondSlotForwardButton, MouseButtons.Right)
        Assert.Equal(cursor + Globals.VolumeStep, Globals.ChannelWaitPositions(1))
        Assert.Equal(cursor + Globals.VolumeStep, window.ActivePlayer.GetCurrentPos(1))
    End Sub

    <Fact>
    Public Sub OutputDevicesAreSwitchedFromTheMenusAndKept()
        Main()
        Run(window, "LoadPlayer", 0, Wav("device", 1000), 0, False)
        Dim enabled As Boolean = CBool(Globals.SettingsStore.ReadSetting(UiText.OutputDeviceEnabledKey, 1, -1, -1))
        window.DJ_MIXER2.PerformClick()
        Assert.NotEqual(enabled, CBool(Globals.SettingsStore.ReadSetting(UiText.OutputDeviceEnabledKey, 1, -1, -1)))
        Assert.Equal(Not enabled, Globals.PlaylistContextMenu.Items(1).Visible)
        If enabled Then window.DJ_MIXER2.PerformClick()

        Dim device As Integer = CInt(Globals.SettingsStore.ReadSetting(UiText.OutputDeviceKey, 0, -1, -1))
        window.OutputDeviceButton1.PerformClick()
        Assert.Equal(1 - device, CInt(Globals.SettingsStore.ReadSetting(UiText.OutputDeviceKey, 0, -1, -1)))

        ' A right click on the control showing a deck's (or the clip players') device opens the device menu for it.
        Dim device2 As Integer = 1 - CInt(Globals.SettingsStore.ReadSetting(UiText.OutputDeviceKey, 1, -1, -1))
        Raise(window.BrowseButton5, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 1, 1, 0))
        Globals.PlaylistContextMenu.Items(device2).PerformClick()
        Dim device1 As Integer = device
        Raise(window.CounterButton1, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 1, 1, 0))
        Globals.PlaylistContextMenu.Items(device1).PerformClick()
        Raise(window.CancelButton7, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 1, 1, 0))
        Globals.PlaylistContextMenu.Items(1).PerformClick()
        Assert.Equal(device2, CInt(Globals.SettingsStore.ReadSetting(UiText.OutputDeviceKey, 1, -1, -1)))
        Assert.Equal(device1, CInt(Globals.SettingsStore.ReadSetting(UiText.OutputDeviceKey, 0, -1, -1)))
        Assert.Equal(1, CInt(Globals.SettingsStore.ReadSetting(UiText.OutputDeviceKey, 2, -1, -1)))
    End Sub

    <Fact>
    Public Sub APlaylistRowOrAFileDroppedOnADeckPanelLoadsThatDeck()
        Main()
        Dim row As String = Wav("row", 1000), other As String = Wav("other", 1000), dropped As String = Wav("dropped", 1000)
        Put(row, other)
        Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Items(1).Selected = False
        ' What dragging the selected row out of the list hands over (OnItemDrag).
        Globals.PendingCount = Globals.MainTabs.SelectedIndex
        Globals.ActiveList = Globals.PlaylistKind.Main
        Raise(window.DropPanel1, "OnDragDrop", New DragEventArgs(New DataObject(row & "|"), 0, 0, 0, DragDropEffects.All, DragDropEffects.Move))
        Assert.Equal(row, Globals.ChannelNames(1))
        Assert.Equal({other}, Rows(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex), 1))

        Dim files As New DataObject(DataFormats.FileDrop, New String() {dropped})
        Raise(window.LibraryDropTarget01, "OnDragDrop", New DragEventArgs(files, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
        Assert.Equal(dropped, Globals.ChannelNames(0))
    End Sub

    <Fact>
    Public Sub AtTheJogCursorAnEndBeforeTheStartAndAFadeBeforeTheEndAreRefused()
        Main()
        Run(window, "LoadPlayer", 1, Wav("jog", 3000), 0, False)
        Answer(DialogResult.Yes, Sub() window.ToggleSecondSlotItem.PerformClick())
        Dim nudge = Sub(button As Control, times As Integer)
                        For i As Integer = 1 To times
                            Click(button, MouseButtons.Right)
                        Next
                    End Sub
        nudge(window.SecondSlotForwardButton, 10)
        window.SetStart2Button.PerformClick()
        Assert.Equal(1000, Globals.ChannelStartMarkers(1))
        nudge(window.SecondSlotBackButton, 5)
        window.SetEnd2Button.PerformClick()
        Assert.True(Logged(UiText.EndBeforeStartMessage))
        Assert.Equal(-1, Globals.ChannelEndMarkers(1))
        nudge(window.SecondSlotForwardButton, 15)
        window.SetEnd2Button.PerformClick()
        Assert.Equal(2000, Globals.ChannelEndMarkers(1))
        nudge(window.SecondSlotBackButton, 5)
        window.SetFade2Button.PerformClick()
        Assert.True(Logged(UiText.FadeBeforeEndMessage))
        Assert.Equal(-1, Globals.ChannelFadeDistances(1))
        window.ResetFade2Button.PerformClick()
        Assert.Equal(0, Globals.ChannelFadeDistances(1))
        ' The cursor stops at the end of the track.
        nudge(window.SecondSlotForwardButton, 40)
        Assert.Equal(2999, Globals.ChannelWaitPositions(1))
    End Sub

    <Fact>
    Public Sub JumpToEndAsksWhileTheDeckPlaysAndCueReturnsToTheStart()
        Main()
        Run(window, "LoadPlayer", 0, Wav("jump", 4000), 0, False)
        window.ResetStart1Button.PerformClick()
        window.ResetFade1Button.PerformClick()
        window.PlayButton1.PerformClick()
        Assert.Contains(UiText.ConfirmTitle, Answer(DialogResult.No, Sub() window.JumpToEndButton1.PerformClick()))
        Assert.InRange(window.ActivePlayer.GetCurrentPos(0), 0, 1000)
        window.PauseButton1.PerformClick()
        window.JumpToEndButton1.PerformClick()
        Assert.Equal(4000, window.ActivePlayer.GetCurrentPos(0))
        window.CueButton1.PerformClick()
        Assert.Equal(0, window.ActivePlayer.GetCurrentPos(0))
    End Sub

    <Fact>
    Public Sub QueueingToBothDecksBeforeAnyDeckIsCurrentFillsTheFirstDeckFirst()
        Main()
        Globals.ScanCount = -1
        Dim a As String = Wav("qa", 1000), b As String = Wav("qb", 1000)
        Put(a, b)
        window.QueueToDecksMenuItem.PerformClick()
        Assert.Equal({a, b}, Globals.ChannelNames.Take(2))
        Assert.Empty(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Items)
    End Sub

End Class
