' Keeps the form's playlist views and clip grid in step with the files on disk, plays clips on the
' auxiliary players, and runs the background jobs for finding files, measuring durations and
' searching. ReloadFolders marks entries whose files have vanished and hands their paths to
' LoadWorker, which walks the media folders breadth first and queues a result for each clip in
' Globals.RenamedFiles. LoadFilesLengthInBackground collects clips with no known duration and
' hands them to SaveWorker, which measures each one on MainPlayer. ReloadFolders and
' LoadFilesLengthInBackground return early while any of the three workers is busy, and
' ReloadFolders also waits until RenamedFiles is empty. PlayClip loads a clip on the first idle
' auxiliary player, or closes it if it is already playing.
Imports System.IO
Imports AudioDjStudio

Partial Class MainForm3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks every playlist entry and grid cell against the disk. An entry whose file is missing
    ''' gets Globals.DefaultTitle as its marker and its path is collected, and an entry whose file
    ''' has come back loses the marker. All collected paths go to LoadWorker in one batch.
    ''' </summary>
    Private Sub ReloadFolders()

        'check if any background processes are busy
        If (ProgressWorker.IsBusy = True) Or (SaveWorker.IsBusy = True) Or (LoadWorker.IsBusy = True) Or (Globals.RenamedFiles.Count > 0) Then
            ' Leaves while any worker runs or results from the last search still wait in
            ' RenamedFiles, so no new scan starts until the previous results have been taken off
            ' the queue.
            Return
        End If

        Dim i As Integer = 0
        Dim blnHasFilesToDelete As Boolean = False
        Dim strSceneFileName As String
        Dim arrClipsToDelete As New ArrayList
        Dim blnHasFolderChanged As Boolean = False
        Dim strFileName As String = ""
        ' Start index of the view loop; at 0 every playlist view is checked.
        Dim intNumOfColsToCheck As Integer = 0
        Dim blnRemoveFolderFiles As Boolean
        Dim blnRemoveSceneFiles As Boolean
        Dim strClipTitle As String

        'loop through each folder & check if any changes were made 
        For i = intNumOfColsToCheck To Globals.PlaylistViews.GetUpperBound(0)
            'if the column contains files then proceed to check if any files in the folder have changed
            If Globals.PlaylistViews(i).Items.Count > 0 Then
                ' Reset for each view and set whenever an entry's marker changes, so only views
                ' with changes are resized.
                blnRemoveFolderFiles = False

                For p As Integer = 0 To Globals.PlaylistViews(i).Items.Count - 1
                    ' The For bound is taken once at the start, so this guard ends the loop if the
                    ' view has lost items while it runs.
                    If p > (Globals.PlaylistViews(i).Items.Count - 1) Then Exit For
                    blnHasFolderChanged = False
                    ' Text holds the entry's marker and SubItems(1) its path. Entries marked with
                    ' Globals.DefaultStatus keep their text and are never searched for.
                    If Globals.PlaylistViews(i).Items(p).Text <> Globals.DefaultStatus Then
                        If Globals.PlaylistViews(i).Items(p).Text = Globals.DefaultTitle Then
                            'check if the file exists
                            If Globals.FileUtils.FileExists(Globals.PlaylistViews(i).Items(p).SubItems(1).Text) = True Then

                                ' As for the grid below: the entry whose file is back loses its
                                ' missing mark.
                                strFileName = ""
                                blnRemoveFolderFiles = True

                            Else
                                ' Still missing: the marker is kept and the path is searched for
                                ' again on this pass.
                                strFileName = Globals.PlaylistViews(i).Items(p).Text
                                blnHasFolderChanged = True

                            End If

                        ElseIf Globals.FileUtils.FileExists(Globals.PlaylistViews(i).Items(p).SubItems(1).Text) = True Then

                            strFileName = Globals.PlaylistViews(i).Items(p).Text

                            If strFileName = Globals.DefaultTitle Then
                                blnRemoveFolderFiles = True
                            End If

                        Else
                            ' File gone since the last check. For example, an entry with any other
                            ' text and a deleted path turns into Globals.DefaultTitle, and its
                            ' path joins the search list.
                            blnHasFolderChanged = True
                            strFileName = Globals.DefaultTitle

                        End If

                    Else
                        strFileName = Globals.PlaylistViews(i).Items(p).Text

                    End If

                    ' The new marker is written back only when it differs, and the view is flagged
                    ' for a resize because its text changed.
                    If (strFileName <> Globals.PlaylistViews(i).Items(p).Text) Then
                        Globals.PlaylistViews(i).Items(p).Text = strFileName
                        blnRemoveFolderFiles = True
                    End If

                    If strFileName = Globals.DefaultTitle Then
                        blnHasFolderChanged = True
                    End If

                    ' Paths are added once per entry per pass; the same path in several views or
                    ' cells is added once for each of them.
                    If blnHasFolderChanged = True Then
                        arrClipsToDelete.Add(Globals.PlaylistViews(i).Items(p).SubItems(1).Text)
                        blnHasFilesToDelete = True

                    End If

                Next

                If blnRemoveFolderFiles = True Then
                    ' One resize per view, after all of its entries are checked.
                    PlayList_ResizeDisplayArea(i)
                End If
            End If
        Next

        'empty variables that were holding array values
        strSceneFileName = ""
        'loop through each column & check if any changes were made
        For col As Integer = 0 To Globals.PlayerTabs.GetUpperBound(0)
            ' The grid pass follows the same marker rules, with GridTitles holding each cell's
            ' path and GridValues its marker.
            blnRemoveSceneFiles = False
            'loop through files in each column
            For colItem As Integer = 0 To Globals.ActionButtons.GetUpperBound(0)
                strClipTitle = Globals.GridTitles(col, colItem)
                ' Cells with an empty path are skipped entirely.
                If Len(strClipTitle) > 0 Then
                    blnHasFolderChanged = False

                    If Globals.GridValues(col, colItem) <> Globals.DefaultStatus Then

                        If Globals.GridValues(col, colItem) = Globals.DefaultTitle Then

                            'check if the file exists
                            If Globals.FileUtils.FileExists(Globals.GridTitles(col, colItem)) = True Then

                                strSceneFileName = ""
                                blnRemoveSceneFiles = True

                            Else
                                strSceneFileName = Globals.GridValues(col, colItem)
                                blnHasFolderChanged = True

                            End If


                        ElseIf Globals.FileUtils.FileExists(Globals.GridTitles(col, colItem)) = True Then
                            strSceneFileName = Globals.GridValues(col, colItem)

                            If strSceneFileName = Globals.DefaultTitle Then
                                blnRemoveSceneFiles = True
                            End If

                        Else
                            blnHasFolderChanged = True
                            strSceneFileName = Globals.DefaultTitle

                        End If

                    Else
                        strSceneFileName = Globals.GridValues(col, colItem)

                    End If

                    If (strSceneFileName <> Globals.GridValues(col, colItem)) Then
                        Globals.GridValues(col, colItem) = strSceneFileName
                        blnRemoveSceneFiles = True
                    End If

                    If strSceneFileName = Globals.DefaultTitle Then
                        blnHasFolderChanged = True
                    End If

                    If blnHasFolderChanged = True Then
                        arrClipsToDelete.Add(Globals.GridTitles(col, colItem))
                        blnHasFilesToDelete = True

                    End If

                End If

            Next colItem

            If blnRemoveSceneFiles = True Then
                ' Called once for each grid column that changed, so several changed columns
                ' refresh the buttons several times.
                RefreshPlaylistButtons()
            End If

        Next col

        ' The worker starts only when at least one path is missing; RunWorkerAsync throws on a
        ' busy worker, so IsBusy is checked again here.
        If (blnHasFilesToDelete = True) And (LoadWorker.IsBusy = False) Then
            LoadWorker.RunWorkerAsync(arrClipsToDelete)
        End If

    End Sub

    ''' <summary>
    ''' Runs on a background thread. It searches the media folders for files whose path part matches
    ''' each missing clip and queues a result in Globals.RenamedFiles for every clip, whether it was
    ''' found or not.
    ''' </summary>
    Private Sub LoadWorker_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles LoadWorker.DoWork

        ' Does nothing unless Globals.IsShuffling is set, and the queue then gets no entries.
        If Not Globals.IsShuffling Then Return
        'update the status bar
        If Globals.SettingsStore.ReadSetting(UiText.FileFinderProcessKey, -1, -1, -1) <> UiText.FileFinderProcess Then ShowTrayNotice(UiText.FileFinderCaption, Application.ProductName & UiText.FileFinderBusy, Globals.BackgroundTask.BackgroundActionFileFinder)
        Dim arrClipsArray As ArrayList = CType(e.Argument, ArrayList)
        If arrClipsArray.Count = 0 Then Return
        For c As Integer = 0 To arrClipsArray.Count - 1
            ' Each path is replaced in place by the lowercase result of GetPathPart with these
            ' arguments. Each found file is reduced the same way below, so the two can be compared
            ' with a plain equality test.
            arrClipsArray(c) = LCase(Globals.Utility.GetPathPart(arrClipsArray(c), False, 0, True, True))
        Next

        'grab a list of all the media folders
        Dim arrClips As ArrayList = Globals.Utility.GetMediaFolders()

        ' Breadth-first walk: folders are taken from the front of arrClips and their subfolders
        ' appended at the back until none remain.
        Do Until arrClips.Count = 0
            Dim strFolder As String = arrClips(0)
            arrClips.RemoveAt(0)
            ' An exception for one folder, such as denied access, is swallowed, so the walk moves
            ' on to the next folder.
            Try
                'skip folders that carry the system attribute, except drive roots
                If Globals.FileUtils.DirectoryExists(strFolder) AndAlso (Not ((File.GetAttributes(strFolder) And FileAttributes.System) = FileAttributes.System) Or Len(strFolder) = 3) Then

                    'check directory for media files
                    Dim FileList As String() = Directory.GetFiles(strFolder, UiText.MediaFileFilter)

                    ' Once every clip has been matched, the remaining folders are taken off the
                    ' queue without adding their subfolders, so the walk drains quickly.
                    If arrClipsArray.Count = 0 Then
                        Continue Do
                    End If

                    Dim strNewFileName As String 'holds the name of the current file
                    For Each CurrentFile As String In FileList

                        For i As Integer = 0 To arrClipsArray.Count - 1
                            ' The same fixed-bound guard as in ReloadFolders, needed because
                            ' matched clips are removed from the list inside this loop.
                            If i > (arrClipsArray.Count - 1) Then Exit For
                            strNewFileName = LCase(Globals.Utility.GetPathPart(CurrentFile, False, 0, True, True))

                            If strNewFileName = arrClipsArray(i) Then
                                ' The queued entry is the lowercase search key, a pipe, then the
                                ' found file's full path. For example, a clip reduced to "song"
                                ' and found in a folder queues "song|" followed by that file's
                                ' path.
                                Globals.RenamedFiles.Enqueue(arrClipsArray(i) & "|" & CurrentFile)
                                arrClipsArray.RemoveAt(i) 'remove item from array
                            End If
                        Next i
                    Next

                    'get a list of all sub folders within the current folder
                    Dim SubFolders() As String = Directory.GetDirectories(strFolder)
                    ' Linked folders are left out: here a link can lead back up the tree (/proc/self/root).
                    For Each FolderName As String In SubFolders
                        ' Each subfolder gets a trailing separator from EnsureTrailingSlash before
                        ' it is queued.
                        If (File.GetAttributes(FolderName) And FileAttributes.ReparsePoint) = 0 Then arrClips.Add(Globals.Utility.EnsureTrailingSlash(FolderName))
                    Next

                End If
            Catch ex As Exception
            End Try
        Loop

        'update the array of clips that are to be updated
        If arrClipsArray.Count > 0 Then
            ' Clips not found anywhere are queued too, with UiText.AppendClipName appended in
            ' place of a path, so unmatched clips also produce a queue entry.
            For c As Integer = 0 To arrClipsArray.Count - 1
                Globals.RenamedFiles.Enqueue(arrClipsArray(c) & UiText.AppendClipName)
            Next
        End If

    End Sub

    Private Sub ShowEventNotification(ByVal strMessage As String, ByVal intErrorCode As Integer)

        ' The failure code is appended after UiText.ErrorCodePrefix and closed with a parenthesis.
        ' For example, code -5 adds "-5)" after the prefix.
        QueueLogMessage(strMessage & UiText.ErrorCodePrefix & Trim(CStr(intErrorCode)) & ")")

    End Sub

    Private Function PlayClip(ByVal intIndex As Integer) As Boolean

        ' Reads the playlist clip stored under intIndex for the selected secondary tab. An empty
        ' setting returns False without touching any player.
        Dim strClip As String = CStr(Globals.SettingsStore.ReadSetting(UiText.PlaylistClipKey, intIndex, Globals.SecondaryTabs.SelectedIndex, -1))
        If Len(strClip) > 0 Then
            Return PlayClip(strClip)
        End If
        Return False

    End Function

    Private Function PlayClip(ByVal intColumn As Integer, ByVal intRow As Integer) As Boolean

        ' CellIndex receives the row before the column, the reverse of this method's parameter
        ' order.
        Dim strClip As String = CStr(Globals.SettingsStore.ReadSetting(UiText.GridClipKey, CellIndex(intRow, intColumn), Globals.SecondaryTabs.SelectedIndex, -1))
        If Len(strClip) > 0 Then
            Return PlayClip(strClip)
        End If
        Return False

    End Function

    ''' <summary>
    ''' Works as a toggle: a clip that is already playing is closed and False is returned. Otherwise
    ''' the clip is loaded on an idle auxiliary player, and True comes back only after load, device
    ''' and play all succeed.
    ''' </summary>
    Private Function PlayClip(ByVal strClip As String) As Boolean

        Dim intLoadedPlayer As Integer = IsQueuedPlayerLoaded(strClip)
        Dim intDevice As Integer = CInt(Globals.SettingsStore.ReadSetting(UiText.OutputDeviceKey, 2, -1, -1))
        If intLoadedPlayer >= 0 Then
            CloseFile(strClip)
            Return False
        End If

        Dim lngLoad As Integer
        Dim lngDevice As Integer
        Dim lngPlay As Integer = 0
        Dim intScan As Integer
        Dim intPending As Integer

        ' Players are tried in index order and the first idle one is used. A failure on it ends
        ' the call rather than moving to the next player, and when every player is busy the loop
        ' ends with False.
        For i As Integer = 0 To Globals.DisplayTexts.GetUpperBound(0)
            If AuxiliaryPlayer.GetPlayerStatus(CShort(i)) <> enumPlayerStatus.SOUND_PLAYING Then
                lngLoad = CInt(AuxiliaryPlayer.LoadSound(CShort(i), strClip, True))
                If lngLoad < 0 Then
                    ' A negative load code is reported as not found when the path is gone, and as
                    ' a load failure otherwise.
                    If Not Globals.FileUtils.FileExists(strClip) Then
                        ShowEventNotification(UiText.ClipNotFoundMessage, lngLoad)
                    Else
                        ShowEventNotification(UiText.ClipLoadFailedMessage, lngLoad)
                    End If
                    Return False
                End If

                lngDevice = CInt(AuxiliaryPlayer.SetPlayerOutputDevice(CShort(i), CShort(intDevice)))
                If lngDevice < 0 Then
                    ShowEventNotification(UiText.OutputDeviceFailedMessage & CStr(i + 1), lngDevice)
                    Return False
                End If

                lngPlay = CInt(AuxiliaryPlayer.PlaySound(CShort(i)))
                If lngPlay < 0 Then
                    ShowEventNotification(UiText.ClipPlayFailedMessage, lngPlay)
                    Return False
                End If

                ' Records which clip this player holds; IsQueuedPlayerLoaded and CloseFile match
                ' against this slot.
                Globals.DisplayTexts(i) = strClip
                RefreshArtistLabel(i)

                intScan = Globals.ScanCount
                ' ScanCount is clamped to 0 so that it can be used as a settings index.
                If intScan < 0 Then
                    intScan = 0
                End If
                intPending = CInt(Val(Globals.SettingsStore.ReadSetting(UiText.PendingUpdatesKey, -1, -1, -1)))
                ' PendingUpdates is taken from settings only when the zoom slider is above 0, the
                ' scan device matches the active device and the stored count is positive. For
                ' example, a stored "3" passes Val as 3 and is applied.
                If (ZoomTrackBar.Value > 0) And (Globals.SettingsStore.ReadSetting(UiText.ScanDeviceKey, intScan, -1, -1) = Globals.SettingsStore.ReadSetting(UiText.ActiveDeviceKey, 2, -1, -1)) And (intPending > 0) Then
                    Globals.PendingUpdates = intPending
                End If

                ' Statistics are updated only after playback has started, with the duration read
                ' from the player that now holds the clip.
                Globals.PlayStats.RecordPlay(strClip, True, 0)
                Globals.PlayStats.SetDuration(strClip, AuxiliaryPlayer.GetSoundDuration(CShort(i)))
                Return True
            End If
        Next

        Return False

    End Function

    Private Sub CloseFile(ByVal strSound As String)

        ' Compares the stored clip text without regard to case. Every player holding the clip is
        ' closed, whether it is playing or not.
        For intCounter As Integer = 0 To Globals.DisplayTexts.GetUpperBound(0)
            If LCase(strSound) = LCase(Globals.DisplayTexts(intCounter)) Then
                AuxiliaryPlayer.CloseSound(CShort(intCounter))
            End If
        Next

    End Sub

    Private Sub CloseFile(ByVal intSound As Integer)

        AuxiliaryPlayer.CloseSound(CShort(intSound))

    End Sub

    Private Sub CloseAllFiles()

        ' Only players in the playing state are muted and closed, and the count picks the log
        ' text. For example, 2 closed players log "2 " followed by PlayerWord pluralised for 2.
        Dim intClosedCount As Integer = 0
        For intCounter As Integer = 0 To Globals.DisplayTexts.GetUpperBound(0)
            If AuxiliaryPlayer.GetPlayerStatus(CShort(intCounter)) = enumPlayerStatus.SOUND_PLAYING Then
                AuxiliaryPlayer.SetPlayerVolume(CShort(intCounter), 0)
                AuxiliaryPlayer.CloseSound(CShort(intCounter))
                intClosedCount += 1
            End If
        Next

        If intClosedCount > 0 Then
            QueueLogMessage(CStr(intClosedCount) & " " & Globals.Utility.Pluralise(UiText.PlayerWord, intClosedCount) & UiText.PlayersStoppedMessage)
        Else
            QueueLogMessage(UiText.NoPlayersStoppedMessage)
        End If

    End Sub

    Private Sub StopPlayerClip(ByVal intPlayer As Integer)

        Dim lngResult As Integer = CInt(AuxiliaryPlayer.StopSound(CShort(intPlayer)))

    End Sub

    Private Function IsQueuedPlayerLoaded(ByVal strSearchString As String) As Integer

        Dim IntCounter As Integer = -1
        ' An empty search text returns -1 at once.
        If Len(strSearchString) = 0 Then Return -1

        For IntCounter = 0 To Globals.DisplayTexts.GetUpperBound(0)
            ' Returns the first player whose stored clip matches without regard to case and that
            ' is playing; a loaded but stopped player does not count, and no match gives -1.
            If LCase(Globals.DisplayTexts(IntCounter)) = LCase(strSearchString) AndAlso AuxiliaryPlayer.GetPlayerStatus(CShort(IntCounter)) = enumPlayerStatus.SOUND_PLAYING Then
                Return IntCounter
            End If
        Next

        Return -1

    End Function

    Private Sub SetPlayersOutputDevice()

        Dim intDevice As Integer = CInt(Globals.SettingsStore.ReadSetting(UiText.SelectedDeviceKey, 2, -1, -1))
        ' Falls back to FindActiveOutputDevice when the stored device is disabled or its index is
        ' past the last device present. For example, with 2 devices, index 2 is beyond the highest
        ' valid index of 1.
        If Globals.SettingsStore.ReadSetting(UiText.DeviceEnabledKey, intDevice, -1, -1) = False Or intDevice > (AuxiliaryPlayer.GetOutputDevicesCount() - 1) Then
            intDevice = FindActiveOutputDevice()
            If intDevice < 0 Then
                ShowEventNotification(UiText.NoOutputDeviceMessage, -999)
            End If
            Globals.SettingsStore.WriteSetting(UiText.SavedDeviceKey, intDevice, 2, -1, -1)
        End If

        Dim lngResult As Integer
        ' Every player gets the device; a failure on one is reported with its index and the loop
        ' goes on with the rest.
        For intCounter As Integer = 0 To Globals.DisplayTexts.GetUpperBound(0)
            lngResult = CInt(AuxiliaryPlayer.SetPlayerOutputDevice(CShort(intCounter), CShort(intDevice)))
            If lngResult < 0 Then
                ShowEventNotification(UiText.PlayerDeviceFailedMessage & CStr(intCounter), lngResult)
            End If
        Next

        UpdateCounterLabel()

    End Sub

    Private Sub ChangeColumnCategoryName(ByVal strCategory As String, ByVal strNewCategoryName As String)

        ' Finds playlist entries whose path part equals strCategory, ignoring case. Changed views
        ' are resized and saved, and views with no match are left untouched.
        strCategory = LCase(strCategory)

        Dim i As Integer 'loop through each column
        Dim blnChangeMade As Boolean = False

        For i = 0 To Globals.PlaylistViews.GetUpperBound(0)
            If Globals.PlaylistViews(i).Items.Count > 0 Then
                blnChangeMade = False
                For x As Integer = 0 To Globals.PlaylistViews(i).Items.Count - 1
                    If LCase(Globals.Utility.GetPathPart(Globals.PlaylistViews(i).Items(x).SubItems(1).Text, False, 0, True, True)) = strCategory Then

                        ' The reset caption only puts Globals.DefaultStatus on the entry and keeps
                        ' its path. Any other value overwrites SubItems(1), the path, with the new
                        ' name exactly as given, without lowercasing.
                        If strNewCategoryName = UiText.ResetListCaption Then
                            Globals.PlaylistViews(i).Items(x).Text = Globals.DefaultStatus
                        Else
                            Globals.PlaylistViews(i).Items(x).SubItems(1).Text = strNewCategoryName
                        End If

                        blnChangeMade = True
                    End If
                Next
                If blnChangeMade = True Then
                    PlayList_ResizeDisplayArea(i)
                    SaveListToSetting(i)
                End If
            End If
        Next i

    End Sub

    Private Sub ChangeSceneFileCategoryName(ByVal strCategory As String, ByVal strNewCategory As String)

        ' Grid counterpart of ChangeColumnCategoryName, working through GridTitles and GridValues
        ' column by column.
        strCategory = LCase(strCategory)

        Dim i As Integer
        Dim x As Integer
        Dim blnChangeMade As Boolean = False

        For i = 0 To Globals.PlayerTabs.GetUpperBound(0)
            blnChangeMade = False
            For x = 0 To Globals.ActionButtons.GetUpperBound(0)
                If LCase(Globals.Utility.GetPathPart(Globals.GridTitles(i, x), False, 0, True, True)) = strCategory Then
                    If strNewCategory = UiText.ResetGridCaption Then
                        Globals.GridValues(i, x) = Globals.DefaultStatus
                    Else
                        ' The new title is stored with the cell index first and the column second,
                        ' kept in GridTitles, and the cell's marker is cleared.
                        Globals.SettingsStore.WriteSetting(UiText.GridTitleKey, strNewCategory, x, i, -1)
                        Globals.GridTitles(i, x) = strNewCategory
                        Globals.GridValues(i, x) = ""
                    End If
                    blnChangeMade = True
                End If
            Next x

            'refresh the display
            If i = Globals.SecondaryTabs.SelectedIndex And blnChangeMade Then
                ' Only the column shown on the selected tab is redrawn.
                RefreshPlaylistButtons()
            End If
        Next i

    End Sub

    Private Function GetClipDuration(ByVal strClip As String) As Integer

        Try
            ' Measures a clip by loading it into slot 0 of MainPlayer and closing it again on
            ' every path. It returns the duration (negatives clamped to 0), 0 when loading fails,
            ' and -1 when an exception is thrown; -1 is also the value LoadFilesLengthInBackground
            ' treats as unmeasured.
            Dim lngLoad As Integer = CInt(MainPlayer.LoadSound(0, strClip, True))
            ' Only a load code of exactly 0 counts as success here, whereas PlayClip accepts any
            ' non-negative code.
            If lngLoad = 0 Then
                Dim intDuration As Integer = MainPlayer.GetSoundDuration(0)
                If intDuration < 0 Then
                    intDuration = 0
                End If
                MainPlayer.CloseSound(0)
                Return intDuration
            End If
            MainPlayer.CloseSound(0)
            Return 0
        Catch ex As Exception
            MainPlayer.CloseSound(0)
            Return -1
        End Try

    End Function

    Private Sub SaveWorker_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles SaveWorker.DoWork

        'update the status bar
        If Globals.SettingsStore.ReadSetting(UiText.DurationProcessKey, -1, -1, -1) <> UiText.DurationProcess Then ShowTrayNotice(UiText.DurationCaption, Application.ProductName & UiText.DurationBusy, Globals.BackgroundTask.BackgroundActionDuration)
        ' Background counterpart of GetClipDuration: it measures every clip passed in and stores
        ' each result in PlayStats.
        Dim arrClips As ArrayList = CType(e.Argument, ArrayList)
        If arrClips.Count > 0 Then

            For i As Integer = 0 To arrClips.Count - 1
                Globals.PlayStats.SetDuration(arrClips(i), GetClipDuration(arrClips(i)))
                ' IsRefreshing is set after every stored duration, not once at the end.
                Globals.IsRefreshing = True
            Next
        End If

    End Sub

    Private Sub LoadFilesLengthInBackground()

        ' Returns while any worker is busy or shuffling is off, so duration work starts only when
        ' the other jobs are idle.
        If ProgressWorker.IsBusy Or SaveWorker.IsBusy Or LoadWorker.IsBusy Or (Not Globals.IsShuffling) Then Return
        Dim blnWorkAvailable As Boolean
        Dim strClip As String
        Dim intLength As Integer

        Dim arrClipsToProcess As New ArrayList
        blnWorkAvailable = False

        For col As Integer = 0 To Globals.PlaylistViews.GetUpperBound(0)
            ' Views with more entries than Globals.RemoveDuplicatesThreshold are skipped. For
            ' example, with a threshold of 200, a view of 250 items adds nothing.
            If Globals.PlaylistViews(col).Items.Count > 0 And Globals.PlaylistViews(col).Items.Count <= Globals.RemoveDuplicatesThreshold Then
                'loop through files in each column
                For colItem As Integer = 0 To Globals.PlaylistViews(col).Items.Count - 1
                    If colItem > (Globals.PlaylistViews(col).Items.Count - 1) Then Exit For
                    strClip = Globals.PlaylistViews(col).Items(colItem).SubItems(1).Text
                    intLength = Globals.PlayStats.GetDuration(strClip)
                    ' A duration of -1 marks a clip that has not been measured yet, and only those
                    ' clips are sent to SaveWorker.
                    If intLength = -1 Then
                        arrClipsToProcess.Add(strClip)
                        blnWorkAvailable = True
                    End If
                Next
            End If
        Next col

        'check if there's idle work to do
        If blnWorkAvailable = True And SaveWorker.IsBusy = False Then
            SaveWorker.RunWorkerAsync(arrClipsToProcess)
        End If
    End Sub

    ''' <summary>
    ''' With the all-types setting on, every file type filter of the search is switched on.
    ''' </summary>
    Private Sub ApplyFileTypeSettings()
        ' Leaves the filters as they are when the all-types setting is off.
        If Globals.SettingsStore.ReadSetting(UiText.SearchAllTypesKey, -1, -1, -1) = False Then Exit Sub
        ' These thirteen keys are the same ones StartFileSearch tests before a search.
        For Each filterKey As String In {UiText.SearchFilterKey1, UiText.SearchFilterKey2, UiText.SearchFilterKey3, UiText.SearchFilterKey4, UiText.SearchFilterKey5, UiText.SearchFilterKey6, UiText.SearchFilterKey7, UiText.SearchFilterKey8, UiText.SearchFilterKey9, UiText.SearchFilterKey10, UiText.SearchFilterKey11, UiText.SearchFilterKey12, UiText.SearchFilterKey13}
            Globals.SettingsStore.WriteSetting(filterKey, True, -1, -1, -1)
        Next
    End Sub

    Private Sub StartFileSearch(ByVal intIndex As Integer)

        ' A call while a search runs is a cancel request; CancelAsync only sets
        ' CancellationPending, so the worker stops when it next checks that flag.
        If ProgressWorker.IsBusy Then
            ProgressWorker.CancelAsync()
            TabCheck()
            Return
        End If

        ' With no recent folders the menu is rebuilt, and the search stops only if there are no
        ' media folders at all.
        If Globals.SettingsStore.ReadSetting(UiText.RecentFolderCountKey, -1, -1, -1) < 1 Then
            RebuildRecentMenu()
            If Globals.SettingsStore.ReadSetting(UiText.MediaFolderCountKey, -1, -1, -1) < 1 Then
                QueueLogMessage(UiText.NoMediaFoldersMessage)
                Return
            End If
        End If

        ' When all thirteen type filters are off, all-types is switched on and
        ' ApplyFileTypeSettings turns every filter back on, so a search never runs with no file
        ' types.
        If Globals.SettingsStore.ReadSetting(UiText.SearchFilterKey1, -1, -1, -1) = False And Globals.SettingsStore.ReadSetting(UiText.SearchFilterKey2, -1, -1, -1) = False And Globals.SettingsStore.ReadSetting(UiText.SearchFilterKey3, -1, -1, -1) = False And Globals.SettingsStore.ReadSetting(UiText.SearchFilterKey4, -1, -1, -1) = False And Globals.SettingsStore.ReadSetting(UiText.SearchFilterKey5, -1, -1, -1) = False And Globals.SettingsStore.ReadSetting(UiText.SearchFilterKey6, -1, -1, -1) = False And Globals.SettingsStore.ReadSetting(UiText.SearchFilterKey7, -1, -1, -1) = False And Globals.SettingsStore.ReadSetting(UiText.SearchFilterKey8, -1, -1, -1) = False And Globals.SettingsStore.ReadSetting(UiText.SearchFilterKey9, -1, -1, -1) = False And Globals.SettingsStore.ReadSetting(UiText.SearchFilterKey10, -1, -1, -1) = False And Globals.SettingsStore.ReadSetting(UiText.SearchFilterKey11, -1, -1, -1) = False And Globals.SettingsStore.ReadSetting(UiText.SearchFilterKey12, -1, -1, -1) = False And Globals.SettingsStore.ReadSetting(UiText.SearchFilterKey13, -1, -1, -1) = False Then
            Globals.SettingsStore.WriteSetting(UiText.SearchAllTypesKey, True, -1, -1, -1)
            ApplyFileTypeSettings()
        End If

        Dim strSearch As String = InputBox(UiText.SearchPrompt, UiText.SearchTitle, CStr(Globals.SettingsStore.ReadSetting(UiText.LastSearchKey, -1, -1, -1)), -1, -1)
        ' InputBox returns an empty string on Cancel as well as on empty input, so both end here.
        If Len(strSearch) = 0 Then Return
        Globals.SettingsStore.WriteSetting(UiText.SavedSearchKey, strSearch, -1, -1, -1)

        ' Checked again because the dialog waited for the user, and RunWorkerAsync throws if the
        ' worker is already busy.
        If Not ProgressWorker.IsBusy Then
            ' The index and search text are stored in Globals before the worker starts.
            Globals.ItemCount = intIndex
            Globals.CachedText = strSearch
            ProgressWorker.RunWorkerAsync(strSearch)
            TabCheck()
        End If

    End Sub
End Class
