' The track organiser's jobs, run through its own menus, buttons and lists.
Public Class MainForm4Tests

    ' A track at 1000 Hz with a quarter second of silence at both ends.
    Private Shared Function MakeWav(ByVal folder As String, ByVal name As String, ByVal seconds As Integer) As String
        Return Wav(folder & name, seconds * 1000, 250, rate:=1000)
    End Function

    Private Shared Function NewFolder() As String
        Return TempFolder() & "/"
    End Function

    ' Two groups: "Night Drive" (120 s and 125 s) and "Sea Breeze" (110 s twice). "Jingle" pairs are too short
    ' to count and "Morning" matches nothing. The scan's search pattern asks for MP3 names; the
    ' stand-in engine reads the PCM data whatever the name.
    Private Shared Function MusicFolder() As String
        Dim folder = NewFolder()
        MakeWav(folder, "Night Drive.mp3", 120)
        MakeWav(folder, "Night Drive 2.mp3", 125)
        MakeWav(folder, "sub/Sea Breeze.mp3", 110)
        MakeWav(folder, "Sea Breeze 2.mp3", 110)
        MakeWav(folder, "Jingle.mp3", 30)
        MakeWav(folder, "Jingle 2.mp3", 30)
        MakeWav(folder, "Morning.mp3", 120)
        Return folder
    End Function

    Private Shared Function OpenWithGroups(ByVal folder As String) As MainForm4
        Globals.SettingsStore.WriteSetting(UiText.SavedFoldersKey, folder & "|", -1, -1, -1)
        Dim f = Opened(Of MainForm4)()
        f.ThemeMenuItem.PerformClick()
        Pump(Function() f.StatusLabel2.Text.Contains(Split(UiText.ProcessedPrefix, "|").Last()) AndAlso f.PreviewListView.Items.Count = 2, 20000)
        Return f
    End Function

    <Fact>
    Public Sub MenuSwitchesTabsAndTheLastTabComesBack()
        Using f = Opened(Of MainForm4)()
            f.FourthMenuItem.PerformClick()
            Assert.Same(f.MainTabPage, f.MainTabControl.SelectedTab)
            f.SaveAsMenuItem.PerformClick()
            Assert.Same(f.ThirdTabPage, f.MainTabControl.SelectedTab)
            Assert.Equal(Keys.F4, f.SaveAsMenuItem.ShortcutKeys)
        End Using
        Using f = Opened(Of MainForm4)()
            Assert.Equal(2, f.MainTabControl.SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub ScanFoldersAreAddedImportedRemovedAndClearedAndKeptAcrossAReopen()
        Dim chosen = NewFolder(), legacy = NewFolder()
        Globals.SettingsStore.WriteSetting(UiText.SavedFoldersKey, "", -1, -1, -1)
        Globals.SettingsStore.WriteSetting(UiText.SourceFolderCountKey, 1, -1, -1, -1)
        Globals.SettingsStore.WriteSetting(UiText.SourceFolderKey, legacy, 0, -1, -1)
        Using f = Opened(Of MainForm4)()
            f.FolderDialog.SelectedPath = chosen.TrimEnd("/"c)
            Answer(DialogResult.OK, AddressOf f.SeventeenthMenuItem.PerformClick)
            Answer(DialogResult.Cancel, AddressOf f.OpenMenuItem2.PerformClick)
            Assert.Equal({chosen}, Rows(f.SearchListView))
            f.EighteenthMenuItem.PerformClick()
        End Using
        Using f = Opened(Of MainForm4)()
            Assert.Equal({chosen, legacy}, Rows(f.SearchListView))
            f.SearchListView.Items(0).Selected = True
            f.NineteenthMenuItem.PerformClick()
            Assert.Equal({legacy}, Rows(f.SearchListView))
        End Using
        Using f = Opened(Of MainForm4)()
            Assert.Equal({legacy}, Rows(f.SearchListView))
            Answer(DialogResult.Yes, AddressOf f.SettingsMenuItem.PerformClick)
            Assert.Empty(Rows(f.SearchListView))
        End Using
        Using f = Opened(Of MainForm4)()
            Assert.Empty(Rows(f.SearchListView))
        End Using
    End Sub

    <Fact>
    Public Sub ScanFindsSimilarNamesOfLikeLengthAndListsTheFirstGroupsFiles()
        Dim folder = MusicFolder()
        Using f = OpenWithGroups(folder)
            Assert.Same(f.FourthTabPage, f.MainTabControl.SelectedTab)
            Dim groups = Rows(f.PreviewListView, 2).Select(Function(g) String.Join(",", Split(g, "|").Where(Function(p) p <> "").Select(Function(p) IO.Path.GetFileName(p)).OrderBy(Function(n) n)))
            Assert.Equal({"Night Drive 2.mp3,Night Drive.mp3", "Sea Breeze 2.mp3,Sea Breeze.mp3"}, groups.OrderBy(Function(g) g))
            Assert.Equal({"2", "2"}, Rows(f.PreviewListView, 1))
            Assert.Contains(Split(UiText.ProcessedPrefix, "|").Last(), f.StatusLabel2.Text)
            Assert.InRange(f.ImportProgressBar.Value, 50, 100)
            Pump(Function() f.StartButton.Text = UiText.IdleCaptionRestore, 20000)
            Assert.Equal(UiText.IdleCaptionRestore, f.StartButton.Text)
            Assert.Equal(Split(f.PreviewListView.SelectedItems(0).SubItems(2).Text, "|").Where(Function(p) p <> ""), Rows(f.TrackListView, 3))
        End Using
    End Sub

    <Fact>
    Public Sub StartButtonStopsARunningScanAndAnEmptyFolderScansToASummary()
        ' Four hundred unlike names keep the matching busy long enough to be stopped.
        Dim many = NewFolder()
        For i = 1 To 400
            IO.File.WriteAllBytes(many & Guid.NewGuid().ToString("N") & ".mp3", {})
        Next
        Globals.SettingsStore.WriteSetting(UiText.SavedFoldersKey, many & "|", -1, -1, -1)
        Using f = Opened(Of MainForm4)()
            f.PlaylistMenuItem.PerformClick()
            f.StartButton.PerformClick()
            f.StartButton.PerformClick()
            Assert.Equal(UiText.StoppingText, f.StartButton.Text)
            Pump(Function() Not f.ImportWorker.IsBusy AndAlso f.StatusLabel2.Text.Contains(Split(UiText.ScanCancelledPrefix, "|").Last()), 20000)
            Assert.Contains(Split(UiText.ScanCancelledPrefix, "|").Last(), f.StatusLabel2.Text)
            Pump(Function() f.StartButton.Text = UiText.IdleCaptionRestore, 20000)
            Assert.Equal(UiText.IdleCaptionRestore, f.StartButton.Text)
        End Using
        Globals.SettingsStore.WriteSetting(UiText.SavedFoldersKey, NewFolder() & "|", -1, -1, -1)
        Using f = Opened(Of MainForm4)()
            f.PlaylistMenuItem.PerformClick()
            f.StartButton.PerformClick()
            Pump(Function() f.StatusLabel2.Text.Contains(Split(UiText.ProcessedPrefix, "|").Last()), 20000)
            Assert.Contains(Split(UiText.ProcessedPrefix, "|").Last(), f.StatusLabel2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SelectedFilePreviewsOnPlayerOneWithPlayPauseRewindAndPosition()
        Using f = OpenWithGroups(MusicFolder())
            Assert.Equal(0, f.AudioEngine.GetCurrentPos(1))
            f.NextButton.PerformClick()
            Assert.Equal(AudioDjStudio.enumPlayerStatus.SOUND_PLAYING, f.AudioEngine.GetPlayerStatus(1))
            Threading.Thread.Sleep(1200)
            f.ViewMenuItem2.PerformClick()
            Assert.Equal(AudioDjStudio.enumPlayerStatus.SOUND_PAUSED, f.AudioEngine.GetPlayerStatus(1))
            Dim shown = Globals.Utility.FormatDuration(f.AudioEngine.GetCurrentPos(1), Globals.HoursDisplayMode.Never, True)
            Assert.True(f.AudioEngine.GetCurrentPos(1) >= 1000)
            Pump(Function() f.TimeLabel.Text = shown, 20000)
            Assert.Equal(shown, f.TimeLabel.Text)
            f.PreviousButton.PerformClick()
            Assert.Equal(0, f.AudioEngine.GetCurrentPos(1))
        End Using
    End Sub

    <Fact>
    Public Sub DeletingAConfirmedFileDropsItAndItsGroupOnceOneFileIsLeft()
        Using f = OpenWithGroups(MusicFolder())
            Dim path = f.TrackListView.SelectedItems(0).SubItems(3).Text
            Answer(DialogResult.No, AddressOf f.StopButton.PerformClick)
            Assert.True(IO.File.Exists(path))
            Answer(DialogResult.Yes, AddressOf f.MenuItem02.PerformClick)
            Assert.False(IO.File.Exists(path))
            Assert.Equal(1, f.PreviewListView.Items.Count)
            Assert.DoesNotContain(path, Rows(f.PreviewListView, 2)(0))
        End Using
    End Sub

    <Fact>
    Public Sub RenamedFileIsMovedAndReloadedForPreview()
        Using f = OpenWithGroups(MusicFolder())
            Dim path = f.TrackListView.SelectedItems(0).SubItems(3).Text
            Dim renamed = IO.Path.Combine(IO.Path.GetDirectoryName(path), "Renamed.mp3")
            Answer(DialogResult.OK, AddressOf f.ApplyButton2.PerformClick, "Renamed.mp3")
            Assert.True(IO.File.Exists(renamed))
            Assert.Equal(renamed, f.TrackListView.SelectedItems(0).SubItems(3).Text)
            Assert.True(f.AudioEngine.GetSoundDuration(1) > 100000)
            ' With no track selected, rename asks nothing and keeps the preview.
            f.TrackListView.SelectedItems(0).Selected = False
            Assert.Empty(Answer(DialogResult.OK, AddressOf f.ApplyButton2.PerformClick))
            Assert.True(f.AudioEngine.GetSoundDuration(1) > 100000)
        End Using
    End Sub

    <Fact>
    Public Sub OneGroupIsRemovedAndAllAreClearedWhenConfirmed()
        Using f = OpenWithGroups(MusicFolder())
            f.SixteenthMenuItem.PerformClick()
            Assert.Equal(1, f.PreviewListView.Items.Count)
            Answer(DialogResult.Yes, AddressOf f.RemoveMenuItem.PerformClick)
            Assert.Empty(Rows(f.PreviewListView))
            Assert.Empty(Rows(f.TrackListView))
        End Using
    End Sub

    <Fact>
    Public Sub HistoryEntryShowsTheTracksThatFollowedItAndSendsThemToTheActiveList()
        Dim a = "/music/" & Guid.NewGuid().ToString("N") & ".mp3", b = "/music/b.mp3", c = "/music/c.mp3"
        For Each track In {a, b, a, a, c}
            Globals.RecentHistory.AddToHistory(track, 1000)
        Next
        Using f = Opened(Of MainForm4)()
            f.SaveAsMenuItem.PerformClick()
            Dim row = f.ResultListView.Items.Cast(Of ListViewItem)().Single(Function(r) r.SubItems(2).Text = a)
            Assert.Equal("3", row.SubItems(1).Text)
            row.Selected = True
            Assert.Equal({b, c}, Rows(f.DragTargetListView, 1))
            Globals.MainCommandQueue.Clear()
            f.DragTargetListView.Items(1).Selected = True
            f.MenuItem30.PerformClick()
            Assert.Equal(CInt(Globals.AppCommand.App_AddToActiveList) & "|" & c & "*||||", Globals.MainCommandQueue.Dequeue())
        End Using
    End Sub

    <Fact>
    Public Sub ListedFilesAreProtectedWithStatisticsAndUnprotectSkipsPlainFiles()
        Dim folder = NewFolder()
        Dim files = {MakeWav(folder, "One.wav", 2), MakeWav(folder, "Two.wav", 3)}
        Globals.SettingsStore.WriteSetting(UiText.SaveTargetListKey, String.Join("|", files) & "|", -1, -1, -1)
        Using f = Opened(Of MainForm4)()
            Assert.Equal(files, Rows(f.ItemsListView))
            f.FourthMenuItem.PerformClick()
            f.SecondRadioButton.Checked = True
            f.ApplyButton.PerformClick()
            Pump(Function() Not f.LoadWorker.IsBusy AndAlso f.ThirdLabel.Text = "2", 20000)
            Assert.All(files, Sub(p) Assert.True(Globals.ProtectedFile.IsProtectedFile(IO.Path.ChangeExtension(p, Nothing) & UiText.RestoreSuffix)))
            Assert.Equal({"2", "2", "2", "0"}, {f.FirstLabel.Text, f.SixteenthLabel.Text, f.ThirdLabel.Text, f.SecondLabel.Text})
            f.FirstRadioButton.Checked = True
            f.ApplyButton.PerformClick()
            Pump(Function() Not f.LoadWorker.IsBusy AndAlso f.SecondLabel.Text = "2", 20000)
            Assert.Equal({"0", "2"}, {f.ThirdLabel.Text, f.SecondLabel.Text})
        End Using
    End Sub

End Class
