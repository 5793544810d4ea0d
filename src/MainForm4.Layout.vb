Partial Public Class MainForm4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the lower list with the tracks that followed the selected result track. When there is
    ''' nothing to show, it adds one placeholder row instead.
    ''' </summary>
    Private Sub ShowFollowingTracks()

        ' Returns before the busy flag is set, so a muted call leaves _isScanning unchanged.
        If _isMuted Then Exit Sub

        ' Stays True until the list has been refilled and its columns resized.
        _isScanning = True

        DragTargetListView.Items.Clear()

        If ResultListView.SelectedItems.Count = 0 Then
            Globals.ListViewHelper.AddBlankRow(DragTargetListView)
            DragTargetListView.Items(DragTargetListView.Items.Count - 1).Text = UiText.NoTrackSelected
        Else

            ' Column 2 of the first selected result row holds the track path. With several rows
            ' selected, only the first is used.
            Dim followingTracks As String = GetFollowingTracks(ResultListView.SelectedItems(0).SubItems(2).Text)

            Dim tracks() As String = Split(followingTracks, "|", -1, CompareMethod.Binary)

            If tracks.Length > 0 Then

                For i As Integer = 0 To tracks.GetUpperBound(0)

                    If Globals.CancelRequested Then Exit For

                    ' The result always ends with "|", so the split leaves an empty last element.
                    ' An empty input also splits into a single empty element. Both are skipped
                    ' here.
                    If Len(tracks(i)) > 0 Then
                        Globals.ListViewHelper.AddBlankRow(DragTargetListView)
                        ' Column 0 shows only the name taken from the path. Column 1 keeps the
                        ' full path, and the drag and send handlers read column 1.
                        DragTargetListView.Items(DragTargetListView.Items.Count - 1).Text = Globals.Utility.GetPathPart(tracks(i), False, 0, True, False)
                        DragTargetListView.Items(DragTargetListView.Items.Count - 1).SubItems(1).Text = tracks(i)
                    End If

                Next

            End If

            ' Covers an empty history and a cancel before any row was added, so the list never
            ' shows with no rows at all.
            If DragTargetListView.Items.Count = 0 Then
                Globals.ListViewHelper.AddBlankRow(DragTargetListView)
                DragTargetListView.Items(DragTargetListView.Items.Count - 1).Text = UiText.NoFollowingTracks
            End If

        End If

        DragTargetListView.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)

        _isScanning = False

    End Sub

    ''' <summary>
    ''' Returns every history entry that directly followed the given track, each one ended by "|".
    ''' Returns an empty string when cancelled or when the history is too short.
    ''' </summary>
    Private Function GetFollowingTracks(ByVal track As String) As String

        Globals.RecentHistory.LoadHistory()
        ' The history is reloaded on every call, so the list reflects plays logged since the last
        ' selection. A cancel during the load returns an empty result, which the caller shows as
        ' "no following tracks".
        If Globals.CancelRequested Then Return ""

        track = LCase(track)

        ' With one entry or none there is no pair to compare, so the result is empty.
        If Globals.HistoryCount > 1 Then

            Dim result As String = ""

            ' The loop stops one short of the last entry so that i + 1 is always a valid index.
            ' The last entry can only be a follower, never the track being matched.
            For i As Integer = 0 To (Globals.HistoryEntries.GetUpperBound(0) - 1)

                If Globals.CancelRequested Then Return ""

                ' Adjacent pairs (i, i+1) are compared without regard to case. A pair where the
                ' track follows itself is skipped. A track that followed the chosen one several
                ' times is added once per occurrence. For example, history A, B, A, A, C with
                ' track "a" gives "B|C|".
                If LCase(Globals.HistoryEntries(i)) = track And LCase(Globals.HistoryEntries(i + 1)) <> track Then
                    result = result & Globals.HistoryEntries(i + 1) & "|"
                End If

            Next

            Return result

        Else

            Return ""

        End If

    End Function

    Private Sub DragTargetListView_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DragTargetListView.DragEnter

        ' Only text or file drops are accepted. Anything else gets the no-drop cursor.
        If e.Data.GetDataPresent(DataFormats.Text) Or e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy

            ' Bring window to front
            Me.Focus()
            Me.BringToFront()

        Else
            e.Effect = DragDropEffects.None
        End If

    End Sub

    Private Sub DragTargetListView_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DragTargetListView.DragOver
        DragTargetListView_DragEnter(sender, e)
    End Sub

    Private Sub DragTargetListView_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles DragTargetListView.ItemDrag

        ' These globals are set before DoDragDrop, which does not return until the drop ends. They
        ' are therefore in place while the drop is handled.
        Globals.PendingCount = -1
        Globals.PrimaryList = CType(sender, System.Windows.Forms.ListView)
        Globals.ActiveList = Globals.PlaylistKind.Suggest

        ' Dragged paths are joined with "|", while the menu command joins them with "*". Each
        ' receiver expects its own separator.
        Dim tracks As String = Globals.ListViewHelper.SelectedToOneString(DragTargetListView, 1, "|")
        DoDragDrop(tracks, DragDropEffects.All)

    End Sub

    Private Sub AddToActiveListMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem30.Click

        ' Add to Playlist/Active List

        Dim tracks As String = Globals.ListViewHelper.SelectedToOneString(DragTargetListView, 1, "*")
        ' The selected full paths go to the main window as one command with the remaining
        ' arguments empty.
        Globals.CommandQueue.SendCommand(Globals.AppCommand.App_AddToActiveList, Globals.WindowKind.Main, tracks, "", "", "", "")

    End Sub

    Private Sub RemoveTracksMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem26.Click

        ' Remove Track(s)

        AddToActiveListMenuItem_Click(sender, e)

    End Sub

    Private Sub DeleteTracksMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThirteenthMenuItem.Click, EighthMenuItem.Click

        ' Delete Track(s)

        DeleteSelectedTracks(sender, e)

    End Sub

    Private Sub Button04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button04.Click

        ' Add to Playlist/Active List

        AddToActiveListMenuItem_Click(sender, e)

    End Sub

    Private Sub MainTabControl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainTabControl.SelectedIndexChanged
        ' The tab index is saved on every change so that it can be restored when the settings
        ' load.
        Globals.SettingsStore.WriteSetting(UiText.ActiveTabWriteKey, MainTabControl.SelectedIndex, -1, -1, -1)
    End Sub

    Private Sub LoadSettings()

        ' Load settings

        MainTabControl.SelectedIndex = CInt(Globals.SettingsStore.ReadSetting(UiText.ActiveTabReadKey, -1, -1, -1))

        ShuffleCheckBox.Checked = CBool(Globals.SettingsStore.ReadSetting(UiText.AutoScanKey, -1, -1, -1))
        MuteCheckBox.Checked = CBool(Globals.SettingsStore.ReadSetting(UiText.FirstTaggedKey, -1, -1, -1))
        MonoCheckBox.Checked = CBool(Globals.SettingsStore.ReadSetting(UiText.MsOptionKey, -1, -1, -1))
        FadeCheckBox.Checked = CBool(Globals.SettingsStore.ReadSetting(UiText.ScanMp3Key, -1, -1, -1))
        NormalizeCheckBox.Checked = CBool(Globals.SettingsStore.ReadSetting(UiText.ScanWavKey, -1, -1, -1))
        CrossfadeCheckBox.Checked = CBool(Globals.SettingsStore.ReadSetting(UiText.ScanWmaKey, -1, -1, -1))
        RepeatCheckBox.Checked = CBool(Globals.SettingsStore.ReadSetting(UiText.OnlyTaggedKey, -1, -1, -1))

        ' Both dates are stored as text and parsed back into DateTime values.
        StartDatePicker.Value = Globals.Utility.ParseTimestamp(CStr(Globals.SettingsStore.ReadSetting(UiText.StartDateKey, -1, -1, -1)))
        EndDatePicker.Value = Globals.Utility.ParseTimestamp(CStr(Globals.SettingsStore.ReadSetting(UiText.EndDateKey, -1, -1, -1)))

        ' Any stored value other than the second player type, including a missing one, selects the
        ' first radio button.
        If Globals.SettingsStore.ReadSetting(UiText.PlayerTypeKey, -1, -1, -1) = UiText.SecondPlayerType Then
            SecondRadioButton.Checked = True
        Else
            FirstRadioButton.Checked = True
        End If

        EnableCheckBox.Checked = CBool(Globals.SettingsStore.ReadSetting(UiText.EnableOptionKey, -1, -1, -1))
        SecondCheckBox.Checked = CBool(Globals.SettingsStore.ReadSetting(UiText.LockFromZeroKey, -1, -1, -1))

    End Sub

    Private Sub ResizeControls()

        ' A minimized form reports a tiny Size, so scaling at that moment would shrink every
        ' control.
        If WindowState = FormWindowState.Minimized Then Exit Sub

        ' Resize according to form size

        ' TabPages
        Globals.Utility.ScaleControl(MainTabControl, 6, 27, 1005, 702, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)

        ' Tools
        Globals.Utility.ScaleControl(MainMenuStrip, 0, 0, 1016, 24, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)

        ' Scan Disk
        Globals.Utility.ScaleControl(SourceGroupBox, 6, 6, 985, 656, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)

        Globals.Utility.ScaleControl(FileListView, 6, 54, 972, 600, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)

        Globals.Utility.ScaleControl(Button01, 6, 20, 189, 28, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)
        Globals.Utility.ScaleControl(Label08, 201, 13, 773, 35, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)

        ' Audio
        Globals.Utility.ScaleControl(TargetGroupBox, 6, 6, 985, 656, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)

        Globals.Utility.ScaleControl(OptionsGroupBox, 6, 15, 632, 49, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)
        Globals.Utility.ScaleControl(StartDatePicker, 6, 17, 288, 21, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)
        Globals.Utility.ScaleControl(StatusLabel, 306, 17, 22, 21, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)
        Globals.Utility.ScaleControl(EndDatePicker, 338, 17, 288, 21, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)

        Globals.Utility.ScaleControl(OutputGroupBox, 647, 15, 332, 48, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)
        Globals.Utility.ScaleControl(ShuffleCheckBox, 8, 17, 40, 23, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)
        Globals.Utility.ScaleControl(MuteCheckBox, 54, 17, 40, 23, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)
        Globals.Utility.ScaleControl(MonoCheckBox, 100, 17, 40, 23, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)
        Globals.Utility.ScaleControl(FadeCheckBox, 146, 17, 40, 23, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)
        Globals.Utility.ScaleControl(NormalizeCheckBox, 192, 17, 40, 23, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)
        Globals.Utility.ScaleControl(CrossfadeCheckBox, 238, 17, 40, 23, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)
        Globals.Utility.ScaleControl(RepeatCheckBox, 284, 17, 40, 23, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)

        Globals.Utility.ScaleControl(FilterGroupBox2, 6, 67, 973, 583, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)
        Globals.Utility.ScaleControl(DragSourceListView, 6, 91, 958, 486, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)

        Globals.Utility.ScaleControl(Button02, 6, 20, 189, 28, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)
        Globals.Utility.ScaleControl(Button03, 6, 54, 189, 28, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)
        Globals.Utility.ScaleControl(Label09, 201, 13, 763, 75, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)

        ' Short Tracks
        Globals.Utility.ScaleControl(DateGroupBox, 6, 6, 986, 656, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)

        Globals.Utility.ScaleControl(ProfileGroupBox, 6, 15, 972, 423, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)
        Globals.Utility.ScaleControl(ResultListView, 6, 55, 960, 362, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)

        Globals.Utility.ScaleControl(PreviewGroupBox2, 6, 441, 972, 209, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)

        Globals.Utility.ScaleControl(DragTargetListView, 6, 20, 960, 183, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)

        Globals.Utility.ScaleControl(Button04, 6, 20, 189, 28, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)
        Globals.Utility.ScaleControl(Label10, 203, 13, 763, 35, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)

        ' Duplicates
        Globals.Utility.ScaleControl(OptionsGroupBox2, 6, 6, 985, 656, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)

        Globals.Utility.ScaleControl(StartButton, 6, 20, 68, 21, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)
        Globals.Utility.ScaleControl(StatusLabel2, 80, 20, 279, 21, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)
        Globals.Utility.ScaleControl(ImportProgressBar, 365, 20, 608, 21, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)

        Globals.Utility.ScaleControl(PreviewGroupBox, 6, 49, 451, 601, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)
        Globals.Utility.ScaleControl(PreviewListView, 6, 20, 439, 552, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)

        Globals.Utility.ScaleControl(DurationLabel, 6, 574, 439, 21, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)

        Globals.Utility.ScaleControl(ActionGroupBox, 463, 49, 516, 179, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)
        Globals.Utility.ScaleControl(SearchListView, 10, 20, 500, 153, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)

        Globals.Utility.ScaleControl(FilterGroupBox, 463, 236, 516, 414, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)
        Globals.Utility.ScaleControl(TrackListView, 10, 46, 500, 339, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)

        Globals.Utility.ScaleControl(VolumeLabel, 7, 387, 503, 21, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)

        Globals.Utility.ScaleControl(PreviousButton, 10, 20, 24, 24, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)
        Globals.Utility.ScaleControl(NextButton, 34, 20, 24, 24, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)
        Globals.Utility.ScaleControl(StopButton, 142, 20, 24, 24, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)
        Globals.Utility.ScaleControl(TimeLabel, 59, 20, 84, 24, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)
        Globals.Utility.ScaleControl(PlaybackProgressBar, 172, 20, 307, 24, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)
        Globals.Utility.ScaleControl(ApplyButton2, 485, 20, 24, 24, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)

        Globals.Utility.ScaleControl(DetailsGroupBox, 6, 6, 518, 191, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)
        Globals.Utility.ScaleControl(OptionsGroupBox3, 530, 6, 461, 191, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)

        Globals.Utility.ScaleControl(ItemsListView, 15, 20, 369, 163, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)
        Globals.Utility.ScaleControl(Label01, 396, 20, 108, 163, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)

        Globals.Utility.ScaleControl(SecondRadioButton, 31, 31, 259, 40, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)
        Globals.Utility.ScaleControl(FirstRadioButton, 31, 70, 259, 40, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)
        Globals.Utility.ScaleControl(ApplyButton, 319, 20, 126, 28, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)
        Globals.Utility.ScaleControl(CancelButton, 319, 77, 126, 28, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)
        Globals.Utility.ScaleControl(EnableCheckBox, 333, 54, 112, 17, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)

        Globals.Utility.ScaleControl(SecondCheckBox, 272, 111, 173, 17, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)

        Globals.Utility.ScaleControl(Label02, 12, 129, 433, 56, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)

        Globals.Utility.ScaleControl(ListGroupBox, 6, 200, 985, 469, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)

        Globals.Utility.ScaleControl(SeventeenthLabel, 236, 17, 730, 16, Size, Globals.WindowKind.TrackOrganiser_DJ, 10)
        Globals.Utility.ScaleControl(TwentyFirstLabel, 236, 33, 730, 16, Size, Globals.WindowKind.TrackOrganiser_DJ, 10)
        Globals.Utility.ScaleControl(NineteenthLabel, 236, 49, 730, 16, Size, Globals.WindowKind.TrackOrganiser_DJ, 10)
        Globals.Utility.ScaleControl(Label06, 236, 65, 730, 16, Size, Globals.WindowKind.TrackOrganiser_DJ, 10)

        Globals.Utility.ScaleControl(FirstLabel, 236, 96, 730, 16, Size, Globals.WindowKind.TrackOrganiser_DJ, 10)
        Globals.Utility.ScaleControl(SixteenthLabel, 236, 112, 730, 16, Size, Globals.WindowKind.TrackOrganiser_DJ, 10)
        Globals.Utility.ScaleControl(ThirdLabel, 236, 144, 730, 16, Size, Globals.WindowKind.TrackOrganiser_DJ, 10)

        Globals.Utility.ScaleControl(SecondLabel, 236, 160, 730, 16, Size, Globals.WindowKind.TrackOrganiser_DJ, 10)
        Globals.Utility.ScaleControl(FourthLabel, 236, 176, 730, 16, Size, Globals.WindowKind.TrackOrganiser_DJ, 10)
        Globals.Utility.ScaleControl(SixthLabel, 236, 193, 730, 16, Size, Globals.WindowKind.TrackOrganiser_DJ, 10)

        Globals.Utility.ScaleControl(SeventhLabel, 236, 209, 730, 16, Size, Globals.WindowKind.TrackOrganiser_DJ, 10)
        Globals.Utility.ScaleControl(FifthLabel, 236, 225, 730, 16, Size, Globals.WindowKind.TrackOrganiser_DJ, 10)

        Globals.Utility.ScaleControl(EighteenthLabel, 6, 17, 224, 16, Size, Globals.WindowKind.TrackOrganiser_DJ, 10)
        Globals.Utility.ScaleControl(TwentySecondLabel, 6, 33, 224, 16, Size, Globals.WindowKind.TrackOrganiser_DJ, 10)
        Globals.Utility.ScaleControl(TwentiethLabel, 6, 49, 224, 16, Size, Globals.WindowKind.TrackOrganiser_DJ, 10)
        Globals.Utility.ScaleControl(Label07, 6, 65, 224, 16, Size, Globals.WindowKind.TrackOrganiser_DJ, 10)

        Globals.Utility.ScaleControl(FifteenthLabel, 6, 96, 224, 16, Size, Globals.WindowKind.TrackOrganiser_DJ, 10)
        Globals.Utility.ScaleControl(ThirteenthLabel, 6, 112, 224, 16, Size, Globals.WindowKind.TrackOrganiser_DJ, 10)
        Globals.Utility.ScaleControl(FourteenthLabel, 6, 144, 224, 16, Size, Globals.WindowKind.TrackOrganiser_DJ, 10)

        Globals.Utility.ScaleControl(TwelfthLabel, 6, 160, 224, 16, Size, Globals.WindowKind.TrackOrganiser_DJ, 10)
        Globals.Utility.ScaleControl(EleventhLabel, 6, 176, 224, 16, Size, Globals.WindowKind.TrackOrganiser_DJ, 10)
        Globals.Utility.ScaleControl(TenthLabel, 6, 193, 224, 16, Size, Globals.WindowKind.TrackOrganiser_DJ, 10)

        Globals.Utility.ScaleControl(NinthLabel, 6, 209, 224, 16, Size, Globals.WindowKind.TrackOrganiser_DJ, 10)
        Globals.Utility.ScaleControl(EighthLabel, 6, 225, 224, 16, Size, Globals.WindowKind.TrackOrganiser_DJ, 10)

        Globals.Utility.ScaleControl(Label03, 12, 284, 957, 40, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)
        Globals.Utility.ScaleControl(Label05, 12, 324, 957, 40, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)
        Globals.Utility.ScaleControl(Label04, 12, 364, 957, 40, Size, Globals.WindowKind.TrackOrganiser_DJ, 8)

        ' Columns are refit after scaling because the list widths have just changed.
        FileListView.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        DragSourceListView.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        ResultListView.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        DragTargetListView.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        PreviewListView.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        SearchListView.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        TrackListView.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        ItemsListView.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)

    End Sub

    Private Sub ScanDiskMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenMenuItem.Click

        ' Scan Disk

        MainTabControl.SelectedIndex = 0

    End Sub

    Private Sub AudioMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveMenuItem.Click

        ' Audio

        MainTabControl.SelectedIndex = 1

    End Sub

    Private Sub ShortTracksMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveAsMenuItem.Click

        ' Short Tracks

        MainTabControl.SelectedIndex = 2

    End Sub

    Private Sub DuplicatesMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PlaylistMenuItem.Click

        ' Duplicates

        MainTabControl.SelectedIndex = 3

    End Sub

    Private Sub PlaylistsMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FourthMenuItem.Click

        ' Playlists

        MainTabControl.SelectedIndex = 4

    End Sub

    Private Sub CloseMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitMenuItem2.Click

        ' Close Form

        Close()

    End Sub

    Private Sub StartScanMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ThemeMenuItem.Click

        ' Start Scan

        MainTabControl.SelectedIndex = 3

        ' The same menu item starts and stops the scan. Stopping only requests cancellation, and
        ' the worker ends on its own later, hence the "stopping" text.
        If ImportWorker.IsBusy Then

            StartButton.Text = UiText.StoppingText
            ImportWorker.CancelAsync()

        ElseIf SearchListView.Items.Count > 0 Then

            StartButton.Text = UiText.StopText
            ' Results from the previous scan are cleared before the new one starts, so the two
            ' never mix.
            _foundFiles.Clear()
            PreviewListView.Items.Clear()
            TrackListView.Items.Clear()

            AudioEngine.CloseSound(1)

            _folderPaths.Clear()
            ' The folder paths are copied into a plain list for the background worker, because
            ' WinForms controls must only be touched from the UI thread.
            For i As Integer = 0 To SearchListView.Items.Count - 1
                _folderPaths.Add(SearchListView.Items(i).Text)
            Next

            ' Environment.TickCount is in milliseconds, so the scan time is measured from this
            ' point.
            _scanStartTick = Environment.TickCount
            ImportWorker.RunWorkerAsync()

        Else

            ' A scan needs at least one folder in the search list.
            MsgBox(UiText.NoFoldersMessage, MsgBoxStyle.Information, UiText.NoFoldersTitle)

        End If

    End Sub

    Private Sub AddFolderMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SeventeenthMenuItem.Click, OpenMenuItem2.Click

        ' Add Folder

        FolderDialog.Description = UiText.SelectFolderDescription

        ' The list and the saved setting change only when a path was chosen.
        If FolderDialog.ShowDialog() = DialogResult.OK AndAlso Len(FolderDialog.SelectedPath) > 0 Then
            ' A trailing separator is added so that every stored folder path has the same form.
            Dim folder As String = Globals.Utility.EnsureTrailingSlash(FolderDialog.SelectedPath)
            SearchListView.Items.Add(folder)
            SaveFolders()
        End If

    End Sub

    Private Sub RemoveFolderMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EighteenthMenuItem.Click, SaveMenuItem2.Click

        ' Remove Folder

        RestoreSavedSources()

    End Sub

    Private Sub ClearFoldersMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TwentiethMenuItem.Click, SettingsMenuItem.Click

        If SearchListView.Items.Count > 0 Then

            ' Confirmation is asked only when there is something to clear. The folders are saved
            ' only after a Yes.
            Dim answer As MsgBoxResult = MsgBox(UiText.ClearFoldersPrompt, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, UiText.ClearFoldersTitle)

            If answer = MsgBoxResult.Yes Then
                SearchListView.Items.Clear()
                SaveFolders()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Writes the search list as one string and refits the column to the new contents.
    ''' </summary>
    Private Sub SaveFolders()

        Dim folders As String = Globals.ListViewHelper.ListToString(SearchListView, 0)
        Globals.SettingsStore.WriteSetting(UiText.SavedFoldersKey, folders, -1, -1, -1)

        SearchListView.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)

    End Sub

    Private Sub LoadFolders()

        ' Load folders

        SearchListView.Items.Clear()

        Dim folders() As String
        Dim setting As String = CStr(Globals.SettingsStore.ReadSetting(UiText.ScanFoldersKey, -1, -1, -1))
        ' Stored folders are separated by "|". Empty pieces, including the one left by an empty
        ' setting, are skipped. For example, "C:\a\||C:\b\|" gives two rows.
        folders = Split(setting, "|", -1, CompareMethod.Binary)

        If folders.Length > 0 Then

            For i As Integer = 0 To folders.Length - 1
                If Len(folders(i)) > 0 Then
                    SearchListView.Items.Add(folders(i))
                End If
            Next

        End If

        SearchListView.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)

    End Sub

End Class
