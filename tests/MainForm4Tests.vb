' The track organiser's jobs, run through its own menus, buttons and lists (issue 8).
Public Class MainForm4Tests

    ' 8-bit mono PCM at 1000 Hz: a 100 Hz tone with a quarter second of silence at both ends.
    Private Shared Function MakeWav(ByVal folder As String, ByVal name As String, ByVal seconds As Integer) As String
        Dim path = IO.Path.Combine(folder, name)
        Dim n = seconds * 1000
        Using w As New IO.BinaryWriter(IO.File.Create(path))
            w.Write("RIFF".ToCharArray()) : w.Write(36 + n) : w.Write("WAVEfmt ".ToCharArray()) : w.Write(16)
            w.Write(CShort(1)) : w.Write(CShort(1)) : w.Write(1000) : w.Write(1000) : w.Write(CShort(1)) : w.Write(CShort(8))
            w.Write("data".ToCharArray()) : w.Write(n)
            For i = 0 To n - 1
                w.Write(CByte(If(i < 250 OrElse i >= n - 250, 128, 128 + 100 * Math.Sin(i * Math.PI / 5))))
            Next
        End Using
        Return path
    End Function

    Private Shared Function NewFolder() As String
        Return IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "mf4" & Guid.NewGuid().ToString("N"))).FullName & "/"
    End Function

    Private Shared Function Open() As MainForm4
        Dim f As New MainForm4
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Private Shared Sub WaitFor(ByVal done As Func(Of Boolean))
        Dim clock = Stopwatch.StartNew()
        Do Until done() OrElse clock.ElapsedMilliseconds > 20000
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ' Runs act, answering the modal window it opens (message box, folder or input dialog): fills its text box, then
    ' clicks the button.
    Private Shared Sub Answer(ByVal button As String, ByVal act As Action, Optional ByVal text As String = Nothing)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each dialog In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                       Dim all = AllControls(dialog)
                                       Dim target = all.OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = button)
                                       If target Is Nothing Then Continue For
                                       If text IsNot Nothing Then all.OfType(Of TextBox)().First().Text = text
                                       timer.Stop()
                                       target.PerformClick()
                                       Return
                                   Next
                               End Sub
        timer.Start()
        Try
            act()
        Finally
            timer.Dispose()
        End Try
    End Sub

    Private Shared Function Rows(ByVal view As ListView, Optional ByVal column As Integer = 0) As String()
        Return view.Items.Cast(Of ListViewItem)().Select(Function(r) r.SubItems(column).Text).ToArray()
    End Function

    ' Two groups: "Night Drive" (120 s and 125 s) and "Sea Breeze" (110 s twice). "Jingle" pairs are too short
    ' to count and "Morning" matches nothing. The scan's search pattern asks for MP3 names; the
    ' stand-in engine reads the PCM data whatever the name.
    Private Shared Function MusicFolder() As String
        Dim folder = NewFolder()
        MakeWav(folder, "Night Drive.mp3", 120)
        MakeWav(folder, "Night Drive 2.mp3", 125)
        MakeWav(IO.Directory.CreateDirectory(folder & "sub").FullName, "Sea Breeze.mp3", 110)
        MakeWav(folder, "Sea Breeze 2.mp3", 110)
        MakeWav(folder, "Jingle.mp3", 30)
        MakeWav(folder, "Jingle 2.mp3", 30)
        MakeWav(folder, "Morning.mp3", 120)
        Return folder
    End Function

    Private Shared Function OpenWithGroups(ByVal folder As String) As MainForm4
        Globals.SettingsStore.WriteSetting(UiText.SavedFoldersKey, folder & "|", -1, -1, -1)
        Dim f = Open()
        f.ThemeMenuItem.PerformClick()
        WaitFor(Function() f.StatusLabel2.Text.Contains(Split(UiText.ProcessedPrefix, "|").Last()) AndAlso f.PreviewListView.Items.Count = 2)
        Return f
    End Function

    <Fact>
    Public Sub MenuSwitchesTabsAndTheLastTabComesBack()
        Using f = Open()
            f.FourthMenuItem.PerformClick()
            Assert.Same(f.MainTabPage, f.MainTabControl.SelectedTab)
            f.SaveAsMenuItem.PerformClick()
            Assert.Same(f.ThirdTabPage, f.MainTabControl.SelectedTab)
            Assert.Equal(Keys.F4, f.SaveAsMenuItem.ShortcutKeys)
        End Using
        Using f = Open()
            Assert.Equal(2, f.MainTabControl.SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub ScanFoldersAreAddedImportedRemovedAndClearedAndKeptAcrossAReopen()
        Dim chosen = NewFolder(), legacy = NewFolder()
        Globals.SettingsStore.WriteSetting(UiText.SavedFoldersKey, "", -1, -1, -1)
        Globals.SettingsStore.WriteSetting(UiText.SourceFolderCountKey, 1, -1, -1, -1)
        Globals.SettingsStore.WriteSetting(UiText.SourceFolderKey, legacy, 0, -1, -1)
        Using f = Open()
            f.FolderDialog.SelectedPath = chosen.TrimEnd("/"c)
            Answer("OK", AddressOf f.SeventeenthMenuItem.PerformClick)
            Answer("Cancel", AddressOf f.OpenMenuItem2.PerformClick)
            Assert.Equal({chosen}, Rows(f.SearchListView))
            f.EighteenthMenuItem.PerformClick()
        End Using
        Using f = Open()
            Assert.Equal({chosen, legacy}, Rows(f.SearchListView))
            f.SearchListView.Items(0).Selected = True
            f.NineteenthMenuItem.PerformClick()
            Assert.Equal({legacy}, Rows(f.SearchListView))
        End Using
        Using f = Open()
            Assert.Equal({legacy}, Rows(f.SearchListView))
            Answer("Yes", AddressOf f.SettingsMenuItem.PerformClick)
            Assert.Empty(Rows(f.SearchListView))
        End Using
        Using f = Open()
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
            WaitFor(Function() f.StartButton.Text = UiText.IdleCaptionRestore)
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
        Using f = Open()
            f.PlaylistMenuItem.PerformClick()
            f.StartButton.PerformClick()
            f.StartButton.PerformClick()
            Assert.Equal(UiText.StoppingText, f.StartButton.Text)
            WaitFor(Function() Not f.ImportWorker.IsBusy AndAlso f.StatusLabel2.Text.Contains(Split(UiText.ScanCancelledPrefix, "|").Last()))
            Assert.Contains(Split(UiText.ScanCancelledPrefix, "|").Last(), f.StatusLabel2.Text)
            WaitFor(Function() f.StartButton.Text = UiText.IdleCaptionRestore)
            Assert.Equal(UiText.IdleCaptionRestore, f.StartButton.Text)
        End Using
        Globals.SettingsStore.WriteSetting(UiText.SavedFoldersKey, NewFolder() & "|", -1, -1, -1)
        Using f = Open()
            f.PlaylistMenuItem.PerformClick()
            f.StartButton.PerformClick()
            WaitFor(Function() f.StatusLabel2.Text.Contains(Split(UiText.ProcessedPrefix, "|").Last()))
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
            WaitFor(Function() f.TimeLabel.Text = shown)
            Assert.Equal(shown, f.TimeLabel.Text)
            f.PreviousButton.PerformClick()
            Assert.Equal(0, f.AudioEngine.GetCurrentPos(1))
        End Using
    End Sub

    <Fact>
    Public Sub DeletingAConfirmedFileDropsItAndItsGroupOnceOneFileIsLeft()
        Using f = OpenWithGroups(MusicFolder())
            Dim path = f.TrackListView.SelectedItems(0).SubItems(3).Text
            Answer("No", AddressOf f.StopButton.PerformClick)
            Assert.True(IO.File.Exists(path))
            Answer("Yes", AddressOf f.MenuItem02.PerformClick)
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
            Answer("OK", AddressOf f.ApplyButton2.PerformClick, "Renamed.mp3")
            Assert.True(IO.File.Exists(renamed))
            Assert.Equal(renamed, f.TrackListView.SelectedItems(0).SubItems(3).Text)
            Assert.True(f.AudioEngine.GetSoundDuration(1) > 100000)
        End Using
    End Sub

    <Fact>
    Public Sub OneGroupIsRemovedAndAllAreClearedWhenConfirmed()
        Using f = OpenWithGroups(MusicFolder())
            f.SixteenthMenuItem.PerformClick()
            Assert.Equal(1, f.PreviewListView.Items.Count)
            Answer("Yes", AddressOf f.RemoveMenuItem.PerformClick)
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
        Using f = Open()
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
        Using f = Open()
            Assert.Equal(files, Rows(f.ItemsListView))
            f.FourthMenuItem.PerformClick()
            f.SecondRadioButton.Checked = True
            f.ApplyButton.PerformClick()
            WaitFor(Function() Not f.LoadWorker.IsBusy AndAlso f.ThirdLabel.Text = "2")
            Assert.All(files, Sub(p) Assert.True(Globals.ProtectedFile.IsProtectedFile(IO.Path.ChangeExtension(p, Nothing) & UiText.RestoreSuffix)))
            Assert.Equal({"2", "2", "2", "0"}, {f.FirstLabel.Text, f.SixteenthLabel.Text, f.ThirdLabel.Text, f.SecondLabel.Text})
            f.FirstRadioButton.Checked = True
            f.ApplyButton.PerformClick()
            WaitFor(Function() Not f.LoadWorker.IsBusy AndAlso f.SecondLabel.Text = "2")
            Assert.Equal({"0", "2"}, {f.ThirdLabel.Text, f.SecondLabel.Text})
        End Using
    End Sub

End Class
