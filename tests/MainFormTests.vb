Imports AudioDjStudio

' The mini player (MainForm), opened as the main window opens it, driven through its own controls.
<Collection("Forms")>
Public Class MainFormTests
    Implements IDisposable

    Private ReadOnly folder As String = TempFolder()

    Private ReadOnly registryBase As String = Globals.RegistryBase

    Public Sub Dispose() Implements IDisposable.Dispose
        Globals.RegistryBase = registryBase
        For Each f As Form In Globals.MiniPlayers.Cast(Of Form)().Concat(Globals.ChannelForms).Where(Function(x) x IsNot Nothing)
            f.Dispose()
        Next
        Directory.Delete(folder, True)
    End Sub

    ' A WAV of lead ms of silence, a tone of tone ms, tail ms of silence.
    Private Function MakeWav(ByVal name As String, ByVal lead As Integer, ByVal tone As Integer, ByVal tail As Integer) As String
        Return Wav(Path.Combine(folder, name & ".wav"), lead + tone + tail, lead, tail)
    End Function

    ' What start-up leaves behind, then ShowMiniPlayer(index); a track passed is handed over as the main window does.
    Private Function Open(ByVal index As Integer, Optional ByVal track As String = "") As MainForm
        NewSettings()
        For i As Integer = 0 To Globals.ChannelNames.Length - 1
            Globals.ChannelNames(i) = "" : Globals.ChannelsEnabled(i) = False : Globals.ChannelAdjustmentRanges(i) = 0
            Globals.ChannelForms(i) = New CdgPlayerForm
        Next
        Array.Clear(Globals.MiniPlayerActive, 0, Globals.MiniPlayerActive.Length)
        For i As Integer = 0 To Globals.KeyBindings.Length - 1
            Globals.KeyBindings(i) = "key " & i
        Next
        For device As Integer = 0 To 1
            Globals.SettingsStore.WriteSetting(UiText.OutputDeviceEnabledKey, True, device, -1, -1)
        Next
        Globals.SettingsStore.WriteSetting(UiText.SettingSilenceThreshold, 1, -1, -1, -1)
        Globals.SettingsStore.WriteSetting(UiText.SettingSilenceLength, 1, -1, -1, -1)
        If Globals.MainTabs.TabPages.Count = 0 Then Globals.MainTabs.TabPages.AddRange(Globals.ListTabs)
        Globals.MainTabs.SelectedIndex = 0
        Globals.MainCommandQueue.Clear()
        Globals.PendingKeyEvents.Clear()
        If track <> "" Then Globals.SettingsStore.WriteSetting(UiText.MiniPlayerFileKey, track, index, -1, -1)
        Assert.True(Globals.MiniPlayerManager.ShowMiniPlayer(index))
        Return Globals.MiniPlayers(index)
    End Function

    Private Shared Sub MouseUp(ByVal target As Control, ByVal button As MouseButtons)
        Raise(target, "OnMouseUp", New MouseEventArgs(button, 1, 1, 1, 0))
    End Sub

    Private Shared Function Playing(ByVal form As MainForm) As Boolean
        Return form.AudioEngine.GetPlayerStatus(0) = enumPlayerStatus.SOUND_PLAYING
    End Function

    Private Shared Function Deck(ByVal form As MainForm) As Integer
        Return Array.IndexOf(Globals.MiniPlayers, form) + Globals.DefaultSpacing
    End Function

    <Fact>
    Public Sub OpensWithTheTrackTheMainWindowHandsOver()
        Dim track As String = MakeWav("handed", 100, 500, 100)
        Dim player As MainForm = Open(1, track)
        Assert.True(player.Visible)
        Assert.Equal(track, Globals.ChannelNames(Deck(player)))
        Assert.Equal(700, Globals.ChannelLengths(Deck(player)))
        Assert.Contains("handed", player.Text)
        Assert.True(Globals.MiniPlayerActive(1))
    End Sub

    <Fact>
    Public Sub AMissingTrackIsReportedWithItsErrorNumber()
        Dim shown As List(Of String) = WithDialogs(Sub() Open(0, Path.Combine(folder, "gone.wav")))
        Assert.Contains(shown, Function(text) text.EndsWith("|" & UiText.FileNotFound & " (-2)"))
    End Sub

    <Fact>
    Public Sub BrowseLoadsThroughOneDialogAndIsRefusedWhilePlaying()
        Dim track As String = MakeWav("browsed", 0, 300, 0)
        Dim player As MainForm = Open(0)
        player.TrackOpenDialog.FileName = track
        Assert.Equal(1, Answer(DialogResult.OK, Sub() player.SecondButton.PerformClick()).Count)
        Assert.Equal(track, Globals.ChannelNames(Deck(player)))
        player.PlayPauseButton.PerformClick()
        Assert.Equal({UiText.MessageTitle}, Answer(DialogResult.OK, Sub() player.ExportMenuItem.PerformClick()))
    End Sub

    <Fact>
    Public Sub ATrackDroppedOnAnyDropZoneLoadsButNotWhilePlaying()
        Dim player As MainForm = Open(0)
        Dim zones As New List(Of Control)
        Dim walk As Action(Of Control) = Sub(c)
                                             If c.AllowDrop Then zones.Add(c)
                                             For Each child As Control In c.Controls
                                                 walk(child)
                                             Next
                                         End Sub
        walk(player)
        Assert.Equal(31, zones.Count)
        For Each zone As Control In zones
            Dim track As String = MakeWav("drop" & zones.IndexOf(zone), 0, 200, 0)
            Dim args As New DragEventArgs(New DataObject(DataFormats.FileDrop, {track}), 0, 0, 0, DragDropEffects.All, DragDropEffects.None)
            Raise(zone, "OnDragEnter", args)
            Assert.Equal(DragDropEffects.Copy, args.Effect)
            Raise(zone, "OnDragDrop", args)
            Assert.Equal(track, Globals.ChannelNames(Deck(player)))
        Next
        player.PlayPauseButton.PerformClick()
        Dim other As New DragEventArgs(New DataObject(DataFormats.FileDrop, {MakeWav("late", 0, 200, 0)}), 0, 0, 0, DragDropEffects.All, DragDropEffects.None)
        Assert.Single(Answer(DialogResult.OK, Sub() Raise(player.DropLabel, "OnDragDrop", other)))
        Assert.Contains("drop30", Globals.ChannelNames(Deck(player)))
    End Sub

    <Fact>
    Public Sub PlayPauseRewindAndSeekByClickingTheProgressBar()
        Dim player As MainForm = Open(2, MakeWav("transport", 0, 2000, 0))
        player.PlayPauseButton.PerformClick()
        Assert.True(Playing(player))
        player.PlayPauseButton.PerformClick()
        Assert.False(Playing(player))
        Raise(player.PlaybackProgressBar, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, player.PlaybackProgressBar.Width \ 2, 5, 0))
        Assert.InRange(player.AudioEngine.GetCurrentPos(0), 950, 1050)
        player.SecondaryDropButton.PerformClick()
        Assert.Equal(0, player.AudioEngine.GetCurrentPos(0))
    End Sub

    <Fact>
    Public Sub MarkersAreDetectedSetSoughtAndCleared()
        Dim player As MainForm = Open(0, MakeWav("markers", 400, 1000, 600))
        Dim d As Integer = Deck(player)
        player.PlaylistAddMenuItem.PerformClick()
        Assert.InRange(Globals.ChannelStartMarkers(d), 390, 410)
        player.LogMenuItem.PerformClick()
        Assert.InRange(Globals.ChannelFadeDistances(d), 590, 610)
        player.PlaylistShuffleMenuItem.PerformClick()
        Assert.Equal(0, Globals.ChannelStartMarkers(d))
        player.AudioEngine.SeekSound(0, 700)
        Pump(Function() Globals.ChannelPositions(d) = 700)
        player.PlaylistSortMenuItem.PerformClick()
        player.AboutMenuItem.PerformClick()
        Assert.Equal({700, 700}, {Globals.ChannelStartMarkers(d), Globals.ChannelEndMarkers(d)})
        player.CloseMenuItem.PerformClick()
        Assert.True(player.Visible)
        Assert.Equal(0, Globals.ChannelFadeDistances(d))
        player.SecondaryDropButton.PerformClick()
        player.SixthButton.PerformClick()
        Assert.Equal(700, player.AudioEngine.GetCurrentPos(0))
        player.TenthButton2.PerformClick()
        Assert.Equal(2000, player.AudioEngine.GetCurrentPos(0))
        player.HelpMenuItem.PerformClick()
        player.SettingsMenuItem.PerformClick()
        Answer(DialogResult.OK, Sub() player.ExitMenuItem.PerformClick())
        Assert.Equal({-1, -1, -1}, {Globals.ChannelStartMarkers(d), Globals.ChannelEndMarkers(d), Globals.ChannelFadeDistances(d)})
        Assert.Equal(-1, Globals.PlayStats.GetStartPosition(Globals.ChannelNames(d)))
    End Sub

    <Fact>
    Public Sub VolumeFollowsTheSliderAndItsMenu()
        Dim player As MainForm = Open(0, MakeWav("volume", 0, 300, 0))
        player.ContextPlayMenuItem.PerformClick()
        Assert.Equal(0, Globals.ChannelVolumes(Deck(player)))
        player.ContextRemoveMenuItem.PerformClick()
        Assert.Equal(10, Globals.ChannelVolumes(Deck(player)))
        player.ContextQueueMenuItem.PerformClick()
        player.ContextInfoMenuItem.PerformClick()
        Assert.Equal(990, Globals.ChannelVolumes(Deck(player)))
    End Sub

    <Fact>
    Public Sub TempoPitchAndRateFollowTheBoxesSliderMenusAndRange()
        Dim player As MainForm = Open(0, MakeWav("tempo", 0, 300, 0))
        Dim d As Integer = Deck(player)
        player.Level8MenuItem.PerformClick()
        ' An amount the main window's slider left on this deck is cleared with this player's slider at 0.
        Globals.ChannelAdjustmentAmounts(d) = 300
        player.ThirdCheckBox2.Checked = True
        MouseUp(player.ThirdCheckBox2, MouseButtons.Left)
        Assert.Equal(0.0, Globals.ChannelPercentages(d))
        Assert.Equal(Globals.AdjustmentKind.Tempo, Globals.ChannelAdjustments(d))
        Assert.True(player.FirstChannelMenuItem.Checked)
        player.FirstTrackBar2.Value = 500
        Assert.Equal(4.0, Globals.ChannelPercentages(d))
        player.StopMenuItem.PerformClick()
        Assert.Equal(510, Globals.ChannelAdjustmentAmounts(d))
        player.RepeatMenuItem.PerformClick()
        Assert.Equal(Globals.AdjustmentKind.Pitch, Globals.ChannelAdjustments(d))
        Assert.True(player.SecondChannelMenuItem.Checked And Not player.FirstChannelMenuItem.Checked)
        player.CloseMenuItem2.PerformClick()
        Assert.Equal(16, Globals.ChannelAdjustmentRanges(d))
        player.ThirdChannelMenuItem.PerformClick()
        player.FirstTrackBar2.Value = -1000
        Assert.Equal(-16.0, Globals.ChannelPercentages(d))
        player.NoneLevelMenuItem.PerformClick()
        Assert.Equal(Globals.AdjustmentKind.None, Globals.ChannelAdjustments(d))
        Assert.True(player.NoneLevelMenuItem.Checked)
    End Sub

    ' A new player adjusts by the default item's range (50); the range chosen is read back by the next one.
    <Fact>
    Public Sub RangeStartsAtTheDefaultItemAndTheChosenOneIsKeptForTheNextPlayer()
        Dim player As MainForm = Open(0, MakeWav("range", 0, 300, 0))
        Dim d As Integer = Deck(player)
        Assert.True(player.DefaultLevelMenuItem.Checked)
        player.ThirdCheckBox2.Checked = True
        MouseUp(player.ThirdCheckBox2, MouseButtons.Left)
        player.FirstTrackBar2.Value = 1000
        Assert.Equal(50.0, Globals.ChannelPercentages(d))
        player.Level8MenuItem.PerformClick()
        player.Dispose()
        Globals.ChannelAdjustmentRanges(d) = 0
        Globals.MiniPlayerManager.ShowMiniPlayer(0)
        Assert.Equal(8, Globals.ChannelAdjustmentRanges(d))
        Assert.True(Globals.MiniPlayers(0).Level8MenuItem.Checked)
    End Sub

    <Fact>
    Public Sub HoldModeAsksFirstThenNudgesTheHoldPoint()
        Dim player As MainForm = Open(0, MakeWav("hold", 0, 2000, 0))
        Dim d As Integer = Deck(player)
        Assert.Single(Answer(DialogResult.OK, Sub() MouseUp(player.FifthButton, MouseButtons.Right)))
        Answer(DialogResult.No, Sub() MouseUp(player.FourthButton, MouseButtons.Left))
        Assert.False(Globals.ChannelsEnabled(d))
        Answer(DialogResult.Yes, Sub() MouseUp(player.FourthButton, MouseButtons.Left))
        Assert.True(Globals.ChannelsEnabled(d))
        Raise(player.PlaybackProgressBar, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, player.PlaybackProgressBar.Width \ 4, 5, 0))
        MouseUp(player.FifthButton, MouseButtons.Right)
        MouseUp(player.FifthButton, MouseButtons.Right)
        MouseUp(player.FourthButton, MouseButtons.Right)
        Assert.InRange(Globals.ChannelWaitPositions(d), 590, 610)
        Assert.Equal(Globals.ChannelWaitPositions(d), player.AudioEngine.GetCurrentPos(0))
        MouseUp(player.FourthButton, MouseButtons.Left)
        Assert.False(Globals.ChannelsEnabled(d))
    End Sub

    <Fact>
    Public Sub OutputDeviceCyclesAndTheSharedMenuReachesTheDeckThatOpensIt()
        Dim first As MainForm = Open(0, MakeWav("out", 0, 300, 0))
        Globals.MiniPlayerManager.ShowMiniPlayer(1)
        Dim second As MainForm = Globals.MiniPlayers(1)
        first.NinthButton2.PerformClick()
        Assert.Equal(1, CInt(Globals.SettingsStore.ReadSetting(UiText.DeckDeviceKey, 0, -1, -1)))
        Assert.Equal("2", first.NinthButton2.Text)
        Raise(first.NinthButton2, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 1, 1, 0))
        Globals.HistoryContextMenu.Items(0).PerformClick()
        Assert.Equal(0, CInt(Globals.SettingsStore.ReadSetting(UiText.DeckDeviceKey, 0, -1, -1)))
        Raise(second.NinthButton2, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 1, 1, 0))
        Globals.HistoryContextMenu.Items(1).PerformClick()
        Assert.Equal(1, CInt(Globals.SettingsStore.ReadSetting(UiText.DeckDeviceKey, 1, -1, -1)))
        Assert.Equal("2", second.NinthButton2.Text)
    End Sub

    <Fact>
    Public Sub NextTrackIsAskedOfTheMainWindowAndItsAnswerLoads()
        Dim player As MainForm = Open(1)
        player.EighthButton2.PerformClick()
        Assert.Equal(CInt(Globals.AppCommand.App_SendNextTrackToMiniPlayer) & "|1||||", Globals.MainCommandQueue.Dequeue())
        Dim track As String = MakeWav("next", 0, 300, 0)
        Globals.CommandQueue.SendCommand(Globals.AppCommand.MiniPlayer_LoadNextTrack, Globals.WindowKind.MiniPlayer_DJ, "1", track, "", "", "")
        Pump(Function() Globals.ChannelNames(Deck(player)) = track)
        Assert.Equal(track, Globals.ChannelNames(Deck(player)))
    End Sub

    <Fact>
    Public Sub AddBackToAPlaylistHandsTheTrackOverAndUnloads()
        Dim track As String = MakeWav("back", 0, 300, 0)
        Dim player As MainForm = Open(0, track)
        Globals.SettingsStore.WriteSetting(UiText.DeckListKey, 3, 0, -1, -1)
        player.SeventhButton2.PerformClick()
        Assert.Equal(CInt(Globals.AppCommand.App_AddToSpecificList) & "|" & track & "*|3|||", Globals.MainCommandQueue.Dequeue())
        Assert.Equal("", Globals.ChannelNames(Deck(player)))
    End Sub

    <Fact>
    Public Sub CopiesTheTrackToAFreeMiniPlayer()
        Dim track As String = MakeWav("copy", 0, 300, 0)
        Dim player As MainForm = Open(1, track)
        player.FirstButton.PerformClick()
        Assert.True(Globals.MiniPlayers(0).Visible)
        Assert.Equal(track, Globals.ChannelNames(Globals.DefaultSpacing))
    End Sub

    <Fact>
    Public Sub UnloadEmptiesTheDeckAndTheEngineButNotWhilePlaying()
        Dim player As MainForm = Open(0, MakeWav("unload", 0, 500, 0))
        player.PlayPauseButton.PerformClick()
        Assert.Single(Answer(DialogResult.OK, Sub() player.EleventhButton.PerformClick()))
        player.PlayPauseButton.PerformClick()
        player.EleventhButton.PerformClick()
        Assert.Equal("", Globals.ChannelNames(Deck(player)))
        Assert.Equal(0, player.AudioEngine.GetSoundDuration(0))
    End Sub

    <Fact>
    Public Sub WindowSizeMenus()
        Dim player As MainForm = Open(0)
        player.RedoMenuItem.PerformClick()
        Assert.Equal(New Size(524, 293), player.Size)
        player.PasteMenuItem.PerformClick()
        Assert.Equal(New Size(1048, 586), player.Size)
        player.CopyMenuItem.PerformClick()
        Assert.Equal(New Size(524, 293), player.Size)
        player.ResetMenuItem.PerformClick()
        player.UndoMenuItem.PerformClick()
        Assert.Equal(FormWindowState.Normal, player.WindowState)
    End Sub

    <Fact>
    Public Sub AlwaysOnTopAndUnloadWhenDoneWhichRecordsTheMiniPlayersTrack()
        Dim track As String = MakeWav("done", 0, 300, 0)
        Dim player As MainForm = Open(0, track)
        player.OpenMenuItem.PerformClick()
        Assert.True(player.TopMost And player.OpenMenuItem.Checked)
        player.ImportMenuItem.PerformClick()
        Assert.True(player.ImportMenuItem.Checked)
        player.PlayPauseButton.PerformClick()
        Pump(Function() Globals.ChannelNames(Deck(player)) = "")
        Assert.Equal("", Globals.ChannelNames(Deck(player)))
        Globals.RecentHistory.LoadHistory()
        Assert.Equal({track}, Globals.HistoryEntries)
        Assert.Equal(1, Globals.PlayStats.GetPlayCount(track))
        player.OpenMenuItem.PerformClick()
        Assert.False(player.TopMost)
    End Sub

    <Fact>
    Public Sub EscapeAndClosingHideTheWindowAskingFirstWhilePlaying()
        Dim player As MainForm = Open(0, MakeWav("close", 0, 2000, 0))
        player.PlayPauseButton.PerformClick()
        Assert.Single(Answer(DialogResult.No, Sub() Raise(player, "OnKeyDown", New KeyEventArgs(Keys.Escape))))
        Assert.True(player.Visible And Playing(player))
        Answer(DialogResult.Yes, Sub() player.SaveMenuItem.PerformClick())
        Assert.False(player.Visible Or Playing(player))
        Assert.False(player.IsDisposed Or Globals.MiniPlayerActive(0))
        Globals.MiniPlayerManager.ShowMiniPlayer(0)
        Raise(player, "OnKeyDown", New KeyEventArgs(Keys.Escape))
        Assert.False(player.Visible)
    End Sub

    <Fact>
    Public Sub TheCdgWindowOpensForATrackWithACompanion()
        Dim track As String = MakeWav("karaoke", 0, 300, 0)
        IO.File.WriteAllBytes(Path.ChangeExtension(track, ".cdg"), New Byte(23) {})
        Dim player As MainForm = Open(0, track)
        Dim cdg As CdgPlayerForm = Globals.ChannelForms(Deck(player))
        Assert.True(cdg.Visible)
        cdg.Hide()
        player.ThirdButton2.PerformClick()
        Assert.True(cdg.Visible)
    End Sub

    <Fact>
    Public Sub KeysOtherThanEscapeGoToTheMainWindow()
        Dim player As MainForm = Open(0)
        Raise(player, "OnKeyDown", New KeyEventArgs(Keys.F5))
        Assert.Equal(Keys.F5, CType(Globals.PendingKeyEvents.Dequeue(), KeyEventArgs).KeyCode)
        Assert.True(player.Visible)
    End Sub

    <Fact>
    Public Sub ALongSilenceGivesStartAtZeroOnThisDeckOnly()
        Globals.ChannelStartMarkers(0) = 1234
        Dim player As MainForm = Open(0, MakeWav("longintro", 31000, 200, 0))
        player.PlaylistAddMenuItem.PerformClick()
        Assert.Equal(0, Globals.ChannelStartMarkers(Deck(player)))
        Assert.Equal(1234, Globals.ChannelStartMarkers(0))
    End Sub

End Class
