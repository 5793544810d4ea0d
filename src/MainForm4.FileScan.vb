' Scans chosen folders for audio files whose names and lengths look alike, and lets the user
' preview, rename or delete the members of each group. A second batch job runs
' Globals.ProtectedFile over a list of target files. Both jobs run on BackgroundWorker threads
' (ImportWorker and LoadWorker) and leave control updates to the UI: they write form fields and
' push '|'-separated messages into _pendingQueue, which two timers poll and turn into rows and
' labels. Audio player 1 previews the selected track, while player 0 only measures lengths during
' the scan. Selecting a group in PreviewListView fills TrackListView, whose column 3 holds the
' full path that playback, rename and delete use.
Imports System.IO

Partial Public Class MainForm4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads an indexed folder list: a count under SourceFolderCountKey, then one entry per index
    ''' under SourceFolderKey. A count of zero or less adds nothing and skips the save; otherwise
    ''' the restored rows are written back through SaveFolders before the columns are sized.
    ''' </summary>
    Private Sub RestoreSavedSources()
        Dim 文件夹数量 As Integer = CInt(Globals.SettingsStore.ReadSetting(UiText.SourceFolderCountKey, -1, -1, -1))
        If 文件夹数量 > 0 Then
            For i = 0 To 文件夹数量 - 1
                SearchListView.Items.Add(Globals.SettingsStore.ReadSetting(UiText.SourceFolderKey, i, -1, -1))
            Next
            SaveFolders()
        End If
        SearchListView.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
    End Sub
    ''' <summary>
    ''' StartButton only forwards to StartScanMenuItem_Click, so the button and the menu share one
    ''' start path.
    ''' </summary>
    Private Sub OnRemoveItemsClick(sender As Object, e As EventArgs) Handles StartButton.Click
        StartScanMenuItem_Click(sender, e)
    End Sub
    ''' <summary>
    ''' The remaining folders are saved straight after each removal, so the stored list follows the
    ''' view; the Delete key in SearchListView also lands here.
    ''' </summary>
    Private Sub RemoveSelectedFiles(sender As Object, e As EventArgs) Handles HelpMenuItem2.Click
        Globals.ListViewHelper.RemoveSelectedItems(SearchListView, -1)
        SaveFolders()
    End Sub
    Private Sub HandleFoundKeyDown(sender As Object, e As KeyEventArgs) Handles PreviewListView.KeyDown
        If e.KeyCode = Keys.Delete Then RemoveSelectedResult(sender, e)
    End Sub
    ''' <summary>
    ''' Rebuilds TrackListView for the chosen group, closing player 1 first so no track of the
    ''' previous group keeps playing. Column 2 of a group row holds its member paths joined by '|',
    ''' because RefreshProgressDisplay turns the scan's '*' separators into '|'. Paths whose file no
    ''' longer exists are skipped, so a group can show fewer tracks than its count column.
    ''' </summary>
    Private Sub OnSelectionChangedLoadDetails(sender As Object, e As EventArgs) Handles PreviewListView.SelectedIndexChanged
        AudioEngine.CloseSound(1)
        TrackListView.Items.Clear()
        If (PreviewListView.SelectedItems.Count > 0) Then
            Dim dir数组 As String() = Split(PreviewListView.SelectedItems(0).SubItems(2).Text, "|")
            If dir数组.Length > 0 Then
                For i = 0 To dir数组.Length - 1
                    If Globals.FileUtils.FileExists(dir数组(i)) Then
                        Globals.ListViewHelper.AddBlankRow(TrackListView)
                        ' Column 0 shows the file name, column 1 the formatted length and column 3
                        ' the full path that LoadSelectedSound, rename and delete read back.
                        TrackListView.Items(TrackListView.Items.Count - 1).Text = Globals.Utility.GetPathPart(dir数组(i), False, 0, True, True)
                        TrackListView.Items(TrackListView.Items.Count - 1).SubItems(1).Text = Globals.Utility.FormatDuration(Globals.PlayStats.GetDuration(dir数组(i)), Globals.HoursDisplayMode.Never, True)
                        TrackListView.Items(TrackListView.Items.Count - 1).SubItems(3).Text = dir数组(i)
                        ' A size that cannot be read leaves column 2 blank instead of stopping the
                        ' list.
                        Try
                            TrackListView.Items(TrackListView.Items.Count - 1).SubItems(2).Text = Format(FileLen(dir数组(i)), UiText.SizeFormat)
                        Catch ex As Exception

                        End Try
                    End If
                Next
                ' Selecting the first track raises TrackListView.SelectedIndexChanged, which loads
                ' it into player 1 for preview.
                If TrackListView.Items.Count > 0 Then
                    TrackListView.Items(0).Selected = True
                End If
            End If
            TrackListView.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        End If
    End Sub
    ''' <summary>
    ''' Works in two phases on the worker thread: a folder walk that fills _foundFiles, then a
    ''' grouping pass that empties it again. Progress goes out through ReportProgress and the
    ''' _currentIndex and _previousIndex fields, and results go out as queued messages.
    ''' </summary>
    Private Sub ScanForDuplicates(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles ImportWorker.DoWork
        _pendingQueue.Enqueue(UiText.ScanStartingMessage)
        Dim 扫描MP3文件夹() As String
        Dim 文件夹 As String
        Dim 专辑三字符文件夹() As String
        Dim 专辑三字符文件夹名称 As String
        Dim ex As Exception

        ' Breadth-first walk: the next folder is taken from the front of _folderPaths and its
        ' subfolders are appended to the end, so the loop stops once no unvisited folder remains.
        Do While _folderPaths.Count <> 0
            If ImportWorker.CancellationPending Then GoTo 任务取消 '取消BG
            文件夹 = _folderPaths.Item(0)
            _folderPaths.RemoveAt(0)
            Try
                ' Folders marked System are skipped unless the path is three characters long, such
                ' as a drive root. Any exception while reading a folder is caught below, so an
                ' unreadable folder is skipped and the walk goes on.
                If Globals.FileUtils.DirectoryExists(文件夹) AndAlso (Not (File.GetAttributes(文件夹) And FileAttributes.System) = FileAttributes.System Or Len(文件夹) = 3) Then
                    扫描MP3文件夹 = Directory.GetFiles(文件夹, UiText.AudioSearchPattern)
                    For Each 文件路径 In 扫描MP3文件夹
                        If Globals.FileUtils.IsSupportedFile(文件路径) Then
                            _foundFiles.Add(文件路径)
                        End If
                    Next
                    ' The running file count is shown by RefreshProgressDisplay; resetting it to
                    ' -1 after the walk stops that message.
                    _currentIndex = _foundFiles.Count
                    专辑三字符文件夹 = Directory.GetDirectories(文件夹)
                    For Each 专辑三字符文件夹名称 In 专辑三字符文件夹
                        _folderPaths.Add(Globals.Utility.EnsureTrailingSlash(专辑三字符文件夹名称))
                    Next
                End If
            Catch ex
            End Try
        Loop
        _currentIndex = -1
        ' _selectedCount keeps the starting total for the progress figures while _foundFiles
        ' shrinks.
        _selectedCount = _foundFiles.Count
        Do
            If ImportWorker.CancellationPending Then Exit Do '取消BG
            Dim 第_n个 As Integer = 0
            _previousIndex = _foundFiles.Count
            ' With 120 files at the start and 30 left, this reports 100 - 30/120*100 = 75. The
            ' zero check keeps an empty scan from dividing by zero.
            If _selectedCount > 0 Then ImportWorker.ReportProgress(100 - (_previousIndex / _selectedCount) * 100)
            Dim arr创建文件夹_小匹配 As New ArrayList
            ' Compares the base, _foundFiles(0), with every later file by name without extension.
            ' A match moves into arr创建文件夹_小匹配 and out of _foundFiles, and the index steps back so
            ' the element that slid into its place is not skipped, so a file joins at most one
            ' group.
            Do
                If ImportWorker.CancellationPending Then GoTo 任务取消 '取消BG
                If 第_n个 > _foundFiles.Count - 1 Then Exit Do
                If 第_n个 <> 0 Then
                    Dim 文件名称没有扩展名_基准 As String = Globals.Utility.GetPathPart(_foundFiles.Item(0), False, 0, True, False)
                    Dim 文件名称没有扩展名_序号 As String = Globals.Utility.GetPathPart(_foundFiles.Item(第_n个), False, 0, True, False)
                    Dim valResult As Integer = Globals.Utility.GetSimilarityPercent(文件名称没有扩展名_基准, 文件名称没有扩展名_序号)
                    ' Only a score above 70 counts; a score of exactly 70 does not.
                    If valResult > 70 Then
                        arr创建文件夹_小匹配.Add(_foundFiles.Item(第_n个))
                        _foundFiles.RemoveAt(第_n个)
                        第_n个 = 第_n个 - 1
                    End If
                End If
                第_n个 = 第_n个 + 1
            Loop

            If arr创建文件夹_小匹配.Count > 0 Then
                Dim 总时间 As Integer = GetTrackLength(_foundFiles.Item(0))
                Dim 所有文件名称以字符分开 As String = ""
                ' Groups are formed only when the base lasts at least 100 seconds. Each candidate
                ' must then lie strictly within 10 seconds of it: for a 200-second base, 191 to
                ' 209 pass, while 190 and 210 fail. Candidates that fail are dropped, not put back
                ' into _foundFiles.
                If 总时间 >= 100 Then
                    Dim 个数 As Integer = 0
                    For j = 0 To arr创建文件夹_小匹配.Count - 1
                        If ImportWorker.CancellationPending Then GoTo 任务取消 '取消BG
                        Dim 文件时间 As Integer = GetTrackLength(arr创建文件夹_小匹配.Item(j))
                        If 文件时间 > 总时间 - 10 And 文件时间 < 总时间 + 10 Then
                            所有文件名称以字符分开 = 所有文件名称以字符分开 & arr创建文件夹_小匹配.Item(j) & "*"
                            个数 = 个数 + 1
                        End If
                    Next
                    If 个数 > 0 Then
                        个数 = 个数 + 1
                        ' Fields after the prefix are display name, member count and the
                        ' '*'-joined paths with the base first; RefreshProgressDisplay splits on
                        ' '|' and reads fields 1 to 3, which is why the paths are joined with '*'.
                        _pendingQueue.Enqueue(UiText.FoundGroupPrefix & Globals.Utility.GetPathPart(_foundFiles.Item(0), False, 0, True, True) & "|" & 个数 & "|" & _foundFiles.Item(0) & "*" & 所有文件名称以字符分开)
                    End If
                End If
            End If
            ' The base is removed on every pass, formed group or not, so the outer loop always
            ' moves on. An empty list from the walk also reaches the finished message here.
            If _foundFiles.Count > 0 Then _foundFiles.RemoveAt(0)
            If _foundFiles.Count = 0 Then
                _previousIndex = -1
                ' Elapsed time is measured from _scanStartTick, and -1 hides the remaining-count
                ' display.
                _pendingQueue.Enqueue(UiText.ProcessedPrefix & Format(_selectedCount, UiText.CountFormat) & UiText.ProcessedSuffix & Globals.Utility.FormatDuration(System.Environment.TickCount - _scanStartTick, Globals.HoursDisplayMode.Always, False) & ")")
                Exit Sub
            End If
        Loop
任务取消:
        ' Reached by GoTo from the walk and the grouping, and by falling out of the outer loop
        ' after its Exit Do. Flags the worker as cancelled and hides both progress counters.
        e.Cancel = True
        _previousIndex = -1
        _currentIndex = -1
        _pendingQueue.Enqueue(UiText.ScanCancelledPrefix & Globals.Utility.FormatDuration(System.Environment.TickCount - _scanStartTick, Globals.HoursDisplayMode.Always, False) & ")")
    End Sub
    Private Sub OnScanProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles ImportWorker.ProgressChanged
        ImportProgressBar.Value = e.ProgressPercentage
    End Sub
    Private Sub OnPlayListKeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TrackListView.KeyDown
        If e.KeyCode = Keys.Delete Then DeleteSelectedFile(sender, e)
    End Sub
    ''' <summary>
    ''' Loads only when exactly one row is selected, so a multi-selection leaves player 1 unchanged.
    ''' </summary>
    Private Sub OnPreviewSelectionChanged(sender As Object, e As EventArgs) Handles TrackListView.SelectedIndexChanged
        If TrackListView.SelectedItems.Count = 1 Then
            LoadSelectedSound()
        End If
    End Sub
    ''' <summary>
    ''' Column 3 holds the full path set by OnSelectionChangedLoadDetails, a rename or an undo
    ''' entry.
    ''' </summary>
    Private Sub LoadSelectedSound()
        AudioEngine.LoadSound(1, TrackListView.SelectedItems(0).SubItems(3).Text)
    End Sub
    Private Sub RewindPreview(sender As Object, e As EventArgs) Handles PreviousButton.Click
        AudioEngine.SeekSound(1, 0)
    End Sub
    Private Sub TogglePlayback(sender As Object, e As EventArgs) Handles NextButton.Click
        ' Any status other than playing, including paused or stopped, starts playback.
        If AudioEngine.GetPlayerStatus(1) = AudioDjStudio.enumPlayerStatus.SOUND_PLAYING Then
            AudioEngine.PauseSound(1)
        Else
            AudioEngine.PlaySound(1)
        End If
    End Sub
    Private Sub OnRewindClick(sender As Object, e As EventArgs) Handles TwentyFirstMenuItem.Click
        RewindPreview(sender, e)
    End Sub
    Private Sub OnPlayPauseClick(sender As Object, e As EventArgs) Handles MenuItem01.Click
        TogglePlayback(sender, e)
    End Sub
    ''' <summary>
    ''' Deletes the selected track's file from disk after a Yes/No confirmation. Several handlers
    ''' and the Delete key route here, and nothing happens unless exactly one row is selected.
    ''' </summary>
    Private Sub DeleteSelectedFile(ByVal ss As Object, ByVal e As EventArgs) Handles StopButton.Click
        If TrackListView.SelectedItems.Count = 1 Then
            Dim 文件路径 As String
            Dim 第一个选择索引 As Integer = Globals.ListViewHelper.FirstSelectedItem(TrackListView)
            文件路径 = TrackListView.Items(第一个选择索引).SubItems(3).Text
            Dim 删除提示 As MsgBoxResult = MsgBox(UiText.DeleteConfirmPrefix & Globals.Utility.GetPathPart(文件路径, False, 0, True, True) & UiText.DeleteConfirmMiddle & Application.ProductName & UiText.DeleteConfirmSuffix, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, UiText.DeleteConfirmTitle)
            If 删除提示 = vbYes Then
                ' Player 1 is closed before deleting so the preview no longer holds the file.
                AudioEngine.CloseSound(1)
                Dim 是否成功 As Boolean = Globals.FileUtils.DeleteFile(文件路径)
                If 是否成功 Then
                    TrackListView.Items(第一个选择索引).Remove()
                    If TrackListView.Items.Count > 0 Then
                        TrackListView.Items(0).Selected = True
                    End If
                    RemoveEmptyGroup()
                Else
                    ' On a failed delete the same file goes back into player 1, so the preview
                    ' stays on it.
                    AudioEngine.LoadSound(1, 文件路径)   '删除不成功 加载 原来的歌曲
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' A group with fewer than two tracks left no longer holds a duplicate, so its row is removed
    ''' and the track list emptied. Selecting the first remaining group then refills TrackListView
    ''' through its selection handler.
    ''' </summary>
    Private Sub RemoveEmptyGroup()
        If TrackListView.Items.Count < 2 Then
            Globals.ListViewHelper.RemoveSelectedItems(PreviewListView, 1)
            TrackListView.Items.Clear()
            If PreviewListView.Items.Count > 0 Then
                PreviewListView.Items(0).Selected = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Clears both result lists and closes the preview after confirmation; scanned folders and
    ''' stored settings are left alone.
    ''' </summary>
    Private Sub ClearAllResults(sender As Object, e As EventArgs) Handles RemoveMenuItem.Click
        Dim 删除提示 As MsgBoxResult = MsgBox(UiText.ClearAllConfirmText, MsgBoxStyle.YesNo Or MsgBoxStyle.Information, UiText.ClearAllConfirmTitle)
        If 删除提示 = vbYes Then
            PreviewListView.Items.Clear()
            TrackListView.Items.Clear()
            AudioEngine.CloseSound(1)
        End If
    End Sub
    Private Sub OnResultKeyDown(sender As Object, e As KeyEventArgs) Handles SearchListView.KeyDown
        If e.KeyCode = Keys.Delete Then RemoveSelectedFiles(sender, e)
    End Sub
    ''' <summary>
    ''' When the last group goes there is no selection change to refill TrackListView, so it is
    ''' cleared and the preview closed here.
    ''' </summary>
    Private Sub RemoveSelectedResult(sender As Object, e As EventArgs) Handles ClearMenuItem.Click
        If PreviewListView.SelectedItems.Count = 1 Then
            Globals.ListViewHelper.RemoveSelectedItems(PreviewListView, 1)
            If PreviewListView.Items.Count > 0 Then
                PreviewListView.Items(0).Selected = True
            Else
                TrackListView.Items.Clear()
                AudioEngine.CloseSound(1)
            End If
        End If
    End Sub
    Private Sub OnDeleteFileClick(sender As Object, e As EventArgs) Handles MenuItem02.Click
        DeleteSelectedFile(sender, e)
    End Sub
    Private Sub OnRenameClick(sender As Object, e As EventArgs) Handles MenuItem03.Click
        RenameSelectedFile(sender, e)
    End Sub
    Private Sub RenameSelectedFile(sender As Object, e As EventArgs) Handles ApplyButton2.Click
        Dim 当前播放位置 As Integer = AudioEngine.GetCurrentPos(1)
        ' Closed before renaming and reloaded afterwards from the renamed path in column 3. With
        ' no track selected nothing is renamed and the preview stays as it is.
        If TrackListView.SelectedItems.Count > 0 Then
            AudioEngine.CloseSound(1)
            Globals.ListViewHelper.RenameSelected(TrackListView, 3)
            LoadSelectedSound()
        End If
    End Sub
    Private Sub OnClearAllClick(sender As Object, e As EventArgs) Handles FifteenthMenuItem.Click
        ClearAllResults(sender, e)
    End Sub
    Private Sub OnRemoveResultClick(sender As Object, e As EventArgs) Handles SixteenthMenuItem.Click
        RemoveSelectedResult(sender, e)
    End Sub
    Private Sub OnStartScanClick(sender As Object, e As EventArgs)
        StartScanMenuItem_Click(sender, e)
    End Sub
    Private Sub OnStopScanClick(sender As Object, e As EventArgs)
        StartScanMenuItem_Click(sender, e)
    End Sub
    Private Sub OnRemoveSelectedClick(sender As Object, e As EventArgs) Handles NineteenthMenuItem.Click
        RemoveSelectedFiles(sender, e)
    End Sub
    Private Sub OnSecondaryActionClick(sender As Object, e As EventArgs) Handles ThirdMenuItem.Click
        ActionButtonClick(sender, e)
    End Sub
    Private Sub OnRewindButtonClick(sender As Object, e As EventArgs) Handles ToolsMenuItem.Click
        RewindPreview(sender, e)
    End Sub
    Private Sub OnPlayButtonClick(sender As Object, e As EventArgs) Handles ViewMenuItem2.Click
        TogglePlayback(sender, e)
    End Sub
    Private Sub OnDeleteButtonClick(sender As Object, e As EventArgs) Handles AboutMenuItem2.Click
        DeleteSelectedFile(sender, e)
    End Sub
    Private Sub OnRenameButtonClick(sender As Object, e As EventArgs) Handles FirstMenuItem.Click
        RenameSelectedFile(sender, e)
    End Sub
    ''' <summary>
    ''' Runs on RefreshTimer. It swaps the start button caption to match ImportWorker's state and
    ''' shows the playback position. It also shows the batch job's counters, which
    ''' ProcessPendingItems writes from its worker thread.
    ''' </summary>
    Private Sub UpdateStatusDisplay(ByVal ss As Object, ByVal e As EventArgs) Handles RefreshTimer.Tick
        If ImportWorker.IsBusy And StartButton.Text = UiText.IdleCaption Then StartButton.Text = UiText.BusyCaption
        If Not ImportWorker.IsBusy And StartButton.Text = UiText.BusyCaptionCheck Then StartButton.Text = UiText.IdleCaptionRestore
        ' A negative position is treated as nothing loaded, which blanks the time and resets the
        ' bar.
        If AudioEngine.GetCurrentPos(1) >= 0 Then
            TimeLabel.Text = Globals.Utility.FormatDuration(AudioEngine.GetCurrentPos(1), Globals.HoursDisplayMode.Never, True)
            ' For 30,000 of 120,000 milliseconds the bar shows 30000/120000*100 = 25.
            PlaybackProgressBar.Value = AudioEngine.GetCurrentPos(1) / AudioEngine.GetSoundDuration(1) * 100
        Else
            TimeLabel.Text = ""
            PlaybackProgressBar.Value = 0
        End If
        ' Adds up column 1 of every group, the member counts written by the scan, so three groups
        ' of 2, 2 and 3 give 7.
        Dim 文件总存储_列表3 As Integer = 0
        If PreviewListView.Items.Count > 0 Then
            For i = 0 To PreviewListView.Items.Count - 1
                文件总存储_列表3 = 文件总存储_列表3 + Val(PreviewListView.Items(i).SubItems(1).Text)
            Next
        End If
        DurationLabel.Text = PreviewListView.Items.Count & Globals.Utility.Pluralise(UiText.GroupWord, PreviewListView.Items.Count) & UiText.TotalSizeText & 文件总存储_列表3 & Globals.Utility.Pluralise(UiText.ByteWord, 文件总存储_列表3)
        VolumeLabel.Text = TrackListView.Items.Count & Globals.Utility.Pluralise(UiText.SongWord, TrackListView.Items.Count)
        FirstLabel.Text = _masterVolume.ToString
        SixteenthLabel.Text = _crossfadeSeconds.ToString
        ThirdLabel.Text = _fileCountTotal.ToString
        SecondLabel.Text = _errorCount.ToString
        FourthLabel.Text = _directoryCount.ToString
        ' The size and ratio figures appear only after at least one file has succeeded; before
        ' that each shows "-".
        If (_fileCountTotal < 1) Then
            SeventhLabel.Text = "-"
            FifthLabel.Text = "-"
            SixthLabel.Text = "-"
        Else
            ' Sizes are bytes shown in mebibytes to two places: 5,242,880 bytes shows as 5.
            SixthLabel.Text = Math.Round(_loopEnd / 1024 / 1024, 2) & UiText.MegabyteSuffix
            ' The percentage is output size over input size: 6 MB written from 4 MB read gives 150
            ' and takes the "over" wording.
            If (_elapsedTicks > _loopEnd) Then
                SeventhLabel.Text = Math.Round(_elapsedTicks / 1024 / 1024, 2) & UiText.SizeOverOpen & Math.Round(_elapsedTicks / _loopEnd * 100, 1) & UiText.SizeOverClose
            Else
                SeventhLabel.Text = Math.Round(_elapsedTicks / 1024 / 1024, 2) & UiText.SizeUnderOpen & Math.Round(_elapsedTicks / _loopEnd * 100, 1) & UiText.SizeUnderClose
            End If
            ' elapsedSeconds holds input minus output bytes, so a negative value means the outputs
            ' grew and is shown as its absolute size.
            If (elapsedSeconds < 0) Then
                FifthLabel.Text = UiText.NegativePrefix & Math.Round(Math.Abs(elapsedSeconds) / 1024 / 1024, 2) & UiText.NegativeSuffix
            Else
                FifthLabel.Text = UiText.PositivePrefix & Math.Round(elapsedSeconds / 1024 / 1024, 2) & UiText.PositiveSuffix
            End If
        End If
        ' -1, set when the batch job ends or is cancelled, hides the progress line.
        If _lastBpm < 0 Then
            Label06.Text = ""
        Else
            ' Processed count over the queue length taken at the start: 3 of 12 shows 25.
            Label06.Text = _lastBpm.ToString & UiText.ProgressSeparator & _crossfadeSeconds.ToString & UiText.ProgressMiddle & Math.Round(_lastBpm / _crossfadeSeconds * 100, 1) & UiText.PercentSuffix
        End If
        SeventeenthLabel.Text = _statusText
        TwentyFirstLabel.Text = _currentTitle
        NineteenthLabel.Text = _currentPath
    End Sub
    ''' <summary>
    ''' Runs on PlaybackTimer and shows the scan counters. It takes at most one queued scan message
    ''' and one rename-undo entry per tick, so a burst of messages drains over several ticks.
    ''' </summary>
    Private Sub RefreshProgressDisplay(ByVal sender As Object, ByVal e As EventArgs) Handles PlaybackTimer.Tick
        If _currentIndex >= 0 Then
            StatusLabel2.Text = UiText.FilesFoundPrefix & Format(_currentIndex, UiText.FilesFoundFormat)
        End If
        ' During grouping this overrides the files-found text: 30 left of 120 reads as 75 percent
        ' done.
        If _previousIndex >= 0 Then
            StatusLabel2.Text = UiText.RemainingPrefix & Format(_previousIndex, UiText.RemainingFormat) & UiText.RemainingSeparator & Format(_selectedCount, UiText.TotalFormat) & UiText.PercentOpen & Math.Round(100 - _previousIndex / _selectedCount * 100, 1) & UiText.PercentClose
        End If
        If _pendingQueue.Count > 0 Then
            Dim 队列文本 As String = _pendingQueue.Dequeue
            Dim 队列分段 As String() = Split(队列文本, "|")
            If 队列分段.Length = 0 Then Exit Sub
            ' A status message puts field 1 in the status bar; a group message adds a row with
            ' name, count and paths.
            If 队列分段(0) = UiText.StatusMessageTag Then
                StatusLabel2.Text = 队列分段(1)
            ElseIf 队列分段(0) = UiText.FoundGroupTag Then
                Globals.ListViewHelper.AddBlankRow(PreviewListView)
                PreviewListView.Items(PreviewListView.Items.Count - 1).Text = 队列分段(1)
                PreviewListView.Items(PreviewListView.Items.Count - 1).SubItems(1).Text = 队列分段(2)
                PreviewListView.Items(PreviewListView.Items.Count - 1).SubItems(2).Text = Replace(队列分段(3), "*", "|")
                PreviewListView.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
                ' Selects the first group when nothing is selected, which loads its tracks into
                ' TrackListView.
                If PreviewListView.SelectedItems.Count = 0 Then
                    PreviewListView.Items(0).Selected = True
                End If
            End If
        End If
        ' Entries are old and new text separated by '|'. Every track whose display text matches
        ' the old part, ignoring case, takes the new path's name and full path; malformed entries
        ' are dropped.
        If Globals.RenameUndoQueue.Count > 0 Then
            Dim 改名文本 As String = Globals.RenameUndoQueue.Dequeue
            Dim 改名分段 As String() = Split(改名文本, "|")
            If 改名分段.Length = 2 AndAlso TrackListView.Items.Count > 0 Then
                For i = 0 To TrackListView.Items.Count - 1
                    If LCase(TrackListView.Items(i).Text) = LCase(改名分段(0)) Then
                        TrackListView.Items(i).Text = Globals.Utility.GetPathPart(改名分段(1), False, 0, True, True)
                        TrackListView.Items(i).SubItems(3).Text = 改名分段(1)
                    End If
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' CancelButton only cancels a running batch job; with LoadWorker idle it does nothing.
    ''' </summary>
    Private Sub OnSaveResultsClick(sender As Object, e As EventArgs) Handles CancelButton.Click
        ToggleScanClick(sender, e)
    End Sub
    ''' <summary>
    ''' Takes each path from _matchQueue on the worker thread. It protects the file when
    ''' SecondRadioButton is checked; otherwise it unprotects files already protected. Each output
    ''' path is the input's GetPathPart result plus the mode's suffix.
    ''' </summary>
    Private Sub ProcessPendingItems(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles LoadWorker.DoWork
        ' Both fields start at the queue length, which the status timer uses as the total for the
        ' progress line.
        _masterVolume = _matchQueue.Count
        _crossfadeSeconds = _masterVolume
        _fileCountTotal = 0
        _errorCount = 0
        _directoryCount = 0
        _loopEnd = 0
        _elapsedTicks = 0
        _statusText = UiText.LoadingStatus
        _currentTitle = ""
        _currentPath = ""
        elapsedSeconds = 0
        _lastBpm = 0
        Dim 弹出的对话框文本 As String
        If SecondRadioButton.Checked Then
            弹出的对话框文本 = UiText.RestoreSuffix
        Else
            弹出的对话框文本 = UiText.ScanSuffix
        End If
        ' Cancellation is checked before each file, so a file already started is finished first.
        Do While _matchQueue.Count <> 0
            If LoadWorker.CancellationPending Then GoTo 任务取消 '取消BG
            _lastBpm = _lastBpm + 1
            Dim 录音文件路径 As String
            Dim 保存后的录音文件路径 As String
            Dim 是否删除原文件与复制录音成功 As Boolean
            录音文件路径 = _matchQueue.Dequeue
            保存后的录音文件路径 = Globals.Utility.GetPathPart(录音文件路径, True, -1, True, False) & 弹出的对话框文本
            _currentTitle = Globals.Utility.GetPathPart(录音文件路径, False, 0, True, True)
            _currentPath = Globals.Utility.GetPathPart(录音文件路径, True, -1, False, False)
            是否删除原文件与复制录音成功 = False
            If SecondRadioButton.Checked Then
                是否删除原文件与复制录音成功 = Globals.ProtectedFile.ProtectFile(录音文件路径, 保存后的录音文件路径)
                If Not 是否删除原文件与复制录音成功 Then
                    ' A failed protect or unprotect is counted in _directoryCount.
                    _directoryCount = _directoryCount + 1
                End If
            Else
                If Globals.ProtectedFile.IsProtectedFile(录音文件路径) Then
                    是否删除原文件与复制录音成功 = Globals.ProtectedFile.UnprotectFile(录音文件路径, 保存后的录音文件路径)
                    If Not 是否删除原文件与复制录音成功 Then
                        _directoryCount = _directoryCount + 1
                    End If
                Else
                    ' In restore mode, a file that is not protected is counted in _errorCount and
                    ' left untouched.
                    _errorCount = _errorCount + 1
                End If
            End If
            If 是否删除原文件与复制录音成功 Then
                _fileCountTotal = _fileCountTotal + 1
                ' The input size is read before the optional delete below, so the totals always
                ' compare input with output.
                _loopEnd = _loopEnd + Globals.FileUtils.GetFileSize(录音文件路径)
                _elapsedTicks = _elapsedTicks + Globals.FileUtils.GetFileSize(保存后的录音文件路径)
                elapsedSeconds = _loopEnd - _elapsedTicks
                ' The source file is deleted only after a successful conversion and only with
                ' SecondCheckBox checked.
                If SecondCheckBox.Checked Then
                    Globals.FileUtils.DeleteFile(录音文件路径)
                End If
            End If
        Loop
        ' Clears the current file fields and sets _lastBpm to -1 so the status timer hides the
        ' progress line.
        _statusText = UiText.LoadCompletedStatus
        _currentTitle = ""
        _currentPath = ""
        _lastBpm = -1
        Exit Sub
任务取消:
        _statusText = UiText.LoadCancelledStatus
        _currentTitle = ""
        _currentPath = ""
        _lastBpm = -1
    End Sub
    Private Sub OnExportClick(sender As Object, e As EventArgs) Handles ApplyButton.Click
        ActionButtonClick(sender, e)
    End Sub
    ''' <summary>
    ''' Reads a counted, indexed target list the same way RestoreSavedSources reads folders, then
    ''' saves it in the current form through SaveTargetList.
    ''' </summary>
    Private Sub RestoreSavedTargets()
        Dim 目标数量 As Integer = CInt(Globals.SettingsStore.ReadSetting(UiText.TargetCountKey, -1, -1, -1))
        If 目标数量 > 0 Then
            For i = 0 To 目标数量 - 1
                ItemsListView.Items.Add(Globals.SettingsStore.ReadSetting(UiText.TargetItemKey, i, -1, -1))
            Next
            SaveTargetList()
        End If
        ItemsListView.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
    End Sub
    Private Sub SaveTargetList()
        Dim 列表文本 As String = Globals.ListViewHelper.ListToString(ItemsListView, 0)
        Globals.SettingsStore.WriteSetting(UiText.SaveTargetListKey, 列表文本, -1, -1, -1)
        ItemsListView.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
    End Sub
    ''' <summary>
    ''' Empty pieces after splitting on '|' are skipped, so an empty setting or stray separators add
    ''' no blank rows.
    ''' </summary>
    Private Sub LoadTargetList()
        ItemsListView.Items.Clear()
        Dim 目标数组 As String()
        Dim 设置文本 As String = CStr(Globals.SettingsStore.ReadSetting(UiText.LoadTargetListKey, -1, -1, -1))
        目标数组 = Split(设置文本, "|")
        If 目标数组.Length > 0 Then
            For i = 0 To 目标数组.Length - 1
                If Len(目标数组(i)) > 0 Then
                    ItemsListView.Items.Add(目标数组(i))
                End If
            Next
        End If
        ItemsListView.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
    End Sub
    ''' <summary>
    ''' A negative result from initialising the two audio players closes the form before any list is
    ''' loaded. The timers start last because their handlers read these lists and the worker fields.
    ''' </summary>
    Private Sub HandleLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Player 0 measures the lengths for the duplicate scan and player 1 previews the files.
        If AudioEngine.InitSoundSystem(2, 0, 0, 0, 0) < 0 Then
            Me.Close()
            Return
        End If
        LoadSettings()
        LoadFolders()
        LoadTargetList()
        LoadHistoryList()
        ResizeControls()
        RefreshTimer.Enabled = True
        PlaybackTimer.Enabled = True
    End Sub
    Private Sub HandleResize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ResizeControls()
    End Sub
    ''' <summary>
    ''' Lists each history track once, with the number of times it was played, for the suggestions.
    ''' </summary>
    Private Sub LoadHistoryList()
        Globals.RecentHistory.LoadHistory()
        ResultListView.Items.Clear()
        For i = 0 To Globals.HistoryCount - 1
            Dim row As ListViewItem = Nothing
            For Each item As ListViewItem In ResultListView.Items
                ' Rows are matched on column 2, the full path, ignoring case, so paths that differ
                ' only in case share one row.
                If LCase(item.SubItems(2).Text) = LCase(Globals.HistoryEntries(i)) Then row = item
            Next
            If row Is Nothing Then
                Globals.ListViewHelper.AddBlankRow(ResultListView)
                row = ResultListView.Items(ResultListView.Items.Count - 1)
                row.Text = Globals.Utility.GetPathPart(Globals.HistoryEntries(i), False, 0, True, False)
                row.SubItems(2).Text = Globals.HistoryEntries(i)
            End If
            ' Column 1 counts the occurrences: history entries a.mp3, A.MP3 and b.mp3 give a row
            ' for a.mp3 with 2 and one for b.mp3 with 1.
            row.SubItems(1).Text = Val(row.SubItems(1).Text) + 1
        Next
        ResultListView.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
    End Sub
    Private Sub OnResultSelectionChanged(sender As Object, e As EventArgs) Handles ResultListView.SelectedIndexChanged
        ShowFollowingTracks()
    End Sub
    ''' <summary>
    ''' Length in whole seconds, as the duplicate scan compares it; 0 when the file cannot be read.
    ''' </summary>
    Private Function GetTrackLength(ByVal path As String) As Integer
        Dim length As Integer = 0
        ' A load result of 0 counts as success; the duration in milliseconds is divided down with
        ' integer division, so 185,999 becomes 185. Player 0 is closed whether or not the load
        ' worked.
        If AudioEngine.LoadSound(0, path) = 0 Then length = AudioEngine.GetSoundDuration(0) \ 1000
        AudioEngine.CloseSound(0)
        Return length
    End Function
    ''' <summary>
    ''' Ignored while LoadWorker is running. Otherwise it refills _matchQueue from the target list's
    ''' first column and starts ProcessPendingItems.
    ''' </summary>
    Private Sub ActionButtonClick(sender As Object, e As EventArgs)
        If LoadWorker.IsBusy Then Exit Sub
        _matchQueue.Clear()
        For Each item As ListViewItem In ItemsListView.Items
            _matchQueue.Enqueue(item.Text)
        Next
        LoadWorker.RunWorkerAsync()
    End Sub
    Private Sub ToggleScanClick(sender As Object, e As EventArgs)
        If LoadWorker.IsBusy Then LoadWorker.CancelAsync()
    End Sub
    ''' <summary>
    ''' Removes every selected target row and saves the remaining list at once.
    ''' </summary>
    Private Sub DeleteSelectedTracks(sender As Object, e As EventArgs)
        Globals.ListViewHelper.RemoveSelectedItems(ItemsListView, -1)
        SaveTargetList()
    End Sub
    ''' <summary>
    ''' Both menu items re-import the counted target list from the settings store.
    ''' </summary>
    Private Sub OnImportTargetsClick(sender As Object, e As EventArgs) Handles TwelfthMenuItem.Click, SeventhMenuItem.Click
        RestoreSavedTargets()
    End Sub

End Class
