Imports System.Reflection

' The main window's recorder (MainForm3.SoundRecorder.vb, through the recorder stand-in) and its background tasks (missing-file
' finder, duration scan, library search, update check, status line and log), driven through its own menus, lists and
' timer handlers on a window started as the program starts it.
<Collection("Forms")>
Public Class MainForm3RecorderTests

    Private Shared window As MainForm3
    Private Shared ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "rec" & Guid.NewGuid().ToString("N"))).FullName

    ' The window (started once) with fresh settings, empty lists, decks and grid page, no message waiting.
    Private Shared Function Main() As MainForm3
        Globals.RegistryBase = "Software\DJTest\" & Guid.NewGuid().ToString("N")
        If window Is Nothing Then window = StartMainWindow()
        ' The timers' handlers run only when a test calls them.
        For Each timer As Timer In GetType(MainForm3).GetFields(BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Select(Function(f) f.GetValue(window)).OfType(Of Timer)()
            timer.Stop()
        Next
        Run("WriteDefaultSettings")
        For Each view As ListView In Globals.PlaylistViews
            view.Items.Clear()
        Next
        For deck As Integer = 0 To 1
            Run("UnloadPlayer", deck, True, False)
        Next
        Globals.ScanCount = -1
        Array.Clear(Globals.GridTitles, 0, Globals.GridTitles.Length)
        Globals.RenamedFiles.Clear()
        Globals.PendingMiniPlayerQueue.Clear()
        Globals.PendingSampleQueue.Clear()
        Return window
    End Function

    Private Shared Function Run(ByVal name As String, ParamArray args() As Object) As Object
        Return GetType(MainForm3).GetMethods(BindingFlags.Instance Or BindingFlags.NonPublic).First(Function(m) m.Name = name AndAlso m.GetParameters().Length = args.Length).Invoke(window, args)
    End Function

    Private Shared Sub Tick()
        Run("OnUpdateTick", Nothing, EventArgs.Empty)
    End Sub

    Private Shared Function Logged() As String()
        Return Globals.PendingMiniPlayerQueue.Cast(Of String)().ToArray()
    End Function

    Private Shared Sub Setting(ByVal name As String, ByVal value As Object)
        Globals.SettingsStore.WriteSetting(name, value, -1, -1, -1)
    End Sub

    Private Shared Function Setting(ByVal name As String) As String
        Return "" & CStr(Globals.SettingsStore.ReadSetting(name, -1, -1, -1))
    End Function

    ' The media folders: one stored (recent) folder.
    Private Shared Sub MediaFolder(ByVal path As String)
        Setting(UiText.MediaFolderCountKey, 1)
        Globals.SettingsStore.WriteSetting(UiText.DropDownItemSettingKey, path, 0, -1, -1)
    End Sub

    <Fact>
    Public Sub RecordsIntoTheChosenFolderUnderTheTimestampedNameForTheRecordedTime()
        Main()
        Dim target As String = Directory.CreateDirectory(Path.Combine(folder, "takes")).FullName
        Setting(UiText.CFGREC_REC, target)
        Assert.Single(Answer(DialogResult.OK, Sub() window.PlayMenuItem2.PerformClick()))
        Assert.Equal(target & "/", Setting(UiText.CFGREC_REC))
        window.ZoomComboBox.SelectedIndex = 2
        window.FilterComboBox.SelectedIndex = 1
        window.ProfileComboBox.SelectedIndex = 1
        Assert.Equal({"192", "mp3", "1"}, {Setting(UiText.CFGREC_QUAL), Setting(UiText.CFGREC_TYPE), Setting(UiText.CFGREC_FOR)})

        Dim started As Date = Now
        window.ToolsMenuItem3.PerformClick()
        Dim stamps() As String = {started.ToString("yyyyMMddHHmmss"), Now.ToString("yyyyMMddHHmmss")}
        Assert.Equal(192000, window.Recorder.EncodeMp3CBR)
        Assert.False(window.ZoomComboBox.Enabled Or window.PlayMenuItem2.Enabled)
        Threading.Thread.Sleep(400)
        window.SaveMenuItem.PerformClick()
        Threading.Thread.Sleep(400)
        window.SaveMenuItem.PerformClick()
        Threading.Thread.Sleep(200)
        window.ToolsMenuItem3.PerformClick()

        Dim take As String = Setting(UiText.CFGREC_LAS)
        Assert.Contains(take, stamps.Select(Function(stamp) Path.Combine(target, UiText.CFGREC_DOWN & stamp & ".mp3")))
        Dim recordedMs As Long = (New FileInfo(take).Length - 44) * 1000 \ 176400
        Assert.InRange(recordedMs, 550, 900)
        Assert.Equal({UiText.DISMSG_Rec_Started & Path.GetFileName(take) & "'", UiText.DISMSG_Rec_Silent, UiText.DISMSG_Rec_Pause, UiText.DISMSG_Rec_Resume, UiText.DISMSG_Rec_Stopped}, Logged())
        Assert.True(window.ZoomComboBox.Enabled And window.PlayMenuItem2.Enabled)
    End Sub

    <Fact>
    Public Sub AnEmptyRecordingIsDeletedAndAMissingFolderOpensThePickerInstead()
        Main()
        Setting(UiText.CFGREC_REC, Path.Combine(folder, "gone") & "/")
        Assert.Single(Answer(DialogResult.Cancel, Sub() window.ToolsMenuItem3.PerformClick()))
        Assert.Equal(AudioSoundRecorder.enumRecorderStates.Stopped, window.Recorder.Status)
        Assert.StartsWith(UiText.DISMSG_Rec_InvalidLibR1, Logged().Single())

        Globals.PendingMiniPlayerQueue.Clear()
        Setting(UiText.CFGREC_REC, folder & "/")
        Setting(UiText.CFGREC_DISC, True)
        window.ToolsMenuItem3.PerformClick()
        window.ToolsMenuItem3.PerformClick()
        Assert.False(File.Exists(Setting(UiText.CFGREC_LAS)))
        Assert.Equal(UiText.DISMSG_Rec_Stopped_NoData, Logged().Last())
    End Sub

    <Fact>
    Public Sub SkipsAndVolumePresetsActOnTheCurrentDeckAndWaitWhileRecording()
        Main()
        Run("LoadPlayer", 1, Wav(Path.Combine(folder, "skip.wav"), 4000), 0, False)
        Tick()
        window.ImgDetailsRecordMediaSkipRight1s.PerformClick()
        Tick()
        window.ImgDetailsRecordMediaSkipLeft100ms.PerformClick()
        Assert.Equal(900, window.ActivePlayer.GetCurrentPos(1))
        window.ImgDetailsRecordVolDown.PerformClick()
        Assert.Equal(312, window.Deck2VolumeTrackBar.Value)
        Assert.Equal(312, Globals.ChannelVolumes(1))
        window.ImgDetailsRecordVolNormal.PerformClick()
        Assert.Equal(1000, window.Deck2VolumeTrackBar.Value)

        Setting(UiText.CFGREC_REC, folder & "/")
        window.ToolsMenuItem3.PerformClick()
        Tick()
        window.UndoMenuItem5.PerformClick()
        window.ToolsMenuItem3.PerformClick()
        Tick()
        window.ImgDetailsRecordMediaSkipRight100ms.PerformClick()
        Assert.Equal(1000, window.ActivePlayer.GetCurrentPos(1))
    End Sub

    <Fact>
    Public Sub TheWaveformOptionAndTheLogBoxToggle()
        Main()
        window.WindowMenuItem.PerformClick()
        Assert.True(window.WindowMenuItem.Checked)
        window.WindowMenuItem.PerformClick()
        Assert.False(window.WindowMenuItem.Checked Or CBool(Globals.SettingsStore.ReadSetting(UiText.CFGREC_SHOWDSP, -1, -1, -1)))

        Dim click As MethodInfo = GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic)
        click.Invoke(window.ContentTextBox, {EventArgs.Empty})
        Assert.False(window.ContentTextBox.Visible)
        click.Invoke(window.StatusLabel3, {EventArgs.Empty})
        Assert.True(window.ContentTextBox.Visible)
        click.Invoke(window.StatusLabel3, {EventArgs.Empty})
        Assert.False(window.ContentTextBox.Visible)
        click.Invoke(window.StatusLabel3, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub QueuedMessagesShowOnTheStatusLineAndInTheLogWithTheirTime()
        Main()
        window.ContentTextBox.Text = ""
        window.rs_open_mp3_filename.Text = ""
        Setting(UiText.CFGREC_REC, Path.Combine(folder, "none"))
        Answer(DialogResult.Cancel, Sub() window.ToolsMenuItem3.PerformClick())
        Answer(DialogResult.Cancel, Sub() window.ToolsMenuItem3.PerformClick())
        Dim message As String = Logged().Single()
        Dim queued As Date = CDate(Globals.PendingSampleQueue.Peek())
        Dim late As Date = Now.AddSeconds(-7)
        Globals.PendingMiniPlayerQueue.Enqueue("late")
        Globals.PendingSampleQueue.Enqueue(late)
        Run("UpdateStatusText")
        Assert.Equal(message, window.rs_open_mp3_filename.Text)
        Assert.Equal(queued.ToString(UiText.LogTimeFormat) & " " & message, window.ContentTextBox.Text)
        For i As Integer = 1 To 5
            Run("UpdateStatusText")
        Next
        ' A message that waited 5 s or more shows its age on the status line; the log shows when it was queued.
        Assert.Contains(window.rs_open_mp3_filename.Text, {"late" & UiText.AgePrefix & "7" & UiText.AgeSuffix, "late" & UiText.AgePrefix & "8" & UiText.AgeSuffix})
        Assert.Equal(late.ToString(UiText.LogTimeFormat) & " late", window.ContentTextBox.Lines(0))
        Assert.EndsWith(message, window.ContentTextBox.Text)
    End Sub

    <Fact>
    Public Sub MissingFilesFoundInTheMediaFoldersReplaceTheMissingPathsInListsAndGrid()
        Main()
        Dim media As String = Path.Combine(folder, "media")
        Dim gone As String = Wav(Path.Combine(media, "gone.wav"), 1000)
        Dim moved As String = Wav(Path.Combine(media, "moved.wav"), 1000)
        Dim clip As String = Wav(Path.Combine(media, "clip.wav"), 1000)
        MediaFolder(media & "/")
        ' A file of the same name outside the media folders, and a link back up the tree, are not followed.
        Wav(Path.Combine(folder, "moved.wav"), 1000)
        Process.Start("ln", "-s '" & folder & "' '" & Path.Combine(media, "up") & "'").WaitForExit()
        Dim list As ListView = Globals.PlaylistViews(0)
        For Each file As String In {gone, moved}
            list.Items.Add("").SubItems.Add(file)
        Next
        Globals.SecondaryTabs.SelectedIndex = 0
        GetType(Control).GetMethod("OnDragDrop", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Globals.ActionButtons(3), {New DragEventArgs(New DataObject(DataFormats.FileDrop, {clip}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)})
        Assert.Equal(clip, Globals.GridTitles(0, 3))
        Dim newMoved As String = Path.Combine(media, "a", "b", "moved.wav")
        Dim newClip As String = Path.Combine(media, "c", "clip.wav")
        Directory.CreateDirectory(Path.GetDirectoryName(newMoved))
        Directory.CreateDirectory(Path.GetDirectoryName(newClip))
        File.Delete(gone)
        File.Move(moved, newMoved)
        File.Move(clip, newClip)

        Run("OnRefreshTick", Nothing, EventArgs.Empty)
        Assert.Equal({Globals.DefaultTitle, Globals.DefaultTitle}, {list.Items(0).Text, list.Items(1).Text})
        Assert.Equal(Globals.DefaultTitle, Globals.GridValues(0, 3))
        WaitFor(Function() Not window.LoadWorker.IsBusy)
        For i As Integer = 1 To 3
            Tick()
        Next
        Run("OnRefreshTick", Nothing, EventArgs.Empty)
        Assert.Equal({Globals.DefaultStatus, ""}, {list.Items(0).Text, list.Items(1).Text})
        Assert.Equal({newMoved, newClip, newClip}, {list.Items(1).SubItems(1).Text, Globals.GridTitles(0, 3), CStr(Globals.SettingsStore.ReadSetting(UiText.GridTitleKey, 3, 0, -1))})
        WaitFor(Function() Not window.LoadWorker.IsBusy And Not window.SaveWorker.IsBusy)
    End Sub

    <Fact>
    Public Sub DurationsOfListEntriesAreMeasuredInTheBackgroundAndShown()
        Main()
        Dim list As ListView = Globals.PlaylistViews(Globals.MainTabs.SelectedIndex)
        Dim track As String = Wav(Path.Combine(folder, "long.wav"), 3000)
        list.Items.Add("").SubItems.Add(track)
        Assert.Equal(-1, Globals.PlayStats.GetDuration(track))
        Run("OnRefreshTick", Nothing, EventArgs.Empty)
        WaitFor(Function() Not window.SaveWorker.IsBusy)
        Assert.Equal(3000, Globals.PlayStats.GetDuration(track))
        Run("RefreshPlayerDisplay", Nothing, EventArgs.Empty)
        Assert.False(Globals.IsRefreshing)
        Assert.EndsWith(Globals.Utility.FormatDuration(3000, Globals.HoursDisplayMode.OnlyIfSixtyOrAbove, True), window.StatusLabelSix.Text)
    End Sub

    <Fact>
    Public Sub ASearchRunsInTheBackgroundAndFillsTheListAndASecondStartCancelsIt()
        Main()
        Dim media As String = Path.Combine(folder, "library")
        Dim found As String = Wav(Path.Combine(media, "deep", "Night Tune.wav"), 500)
        Wav(Path.Combine(media, "Day Song.wav"), 500)
        MediaFolder(media)
        Globals.MainTabs.SelectedIndex = 2
        Assert.Single(Answer(DialogResult.OK, Sub() window.ᥠᙇ.PerformClick(), "tune"))
        WaitFor(Function() Not window.ProgressWorker.IsBusy AndAlso Globals.PlaylistViews(2).Items.Count > 0)
        Assert.Equal({found}, Globals.PlaylistViews(2).Items.Cast(Of ListViewItem)().Select(Function(row) row.SubItems(1).Text).ToArray())

        For i As Integer = 1 To 2000
            Directory.CreateDirectory(Path.Combine(media, "more", i.ToString()))
        Next
        Globals.PlaylistViews(2).Items.Clear()
        Answer(DialogResult.OK, Sub() window.ᥠᙇ.PerformClick(), "tune")
        Assert.Empty(Answer(DialogResult.OK, Sub() window.ᥠᙇ.PerformClick(), "tune"))
        WaitFor(Function() Not window.ProgressWorker.IsBusy)
        Application.DoEvents()
        Assert.Equal(0, Globals.PlaylistViews(2).Items.Count)
    End Sub

    ' The slot buttons and menu items of the searches (slots 17 to 19) start them, as the Commands buttons do.
    <Fact>
    Public Sub TheSearchesSlotButtonsAndMenuItemsStartThem()
        Main()
        MediaFolder(Path.Combine(folder, "library"))
        For Each search As Object In {window.LoadButton2, window.FindMenuItem2, window.SaveButton, window.ReplaceMenuItem2, window.HelpButton2, window.SelectAllMenuItem2}
            Assert.Equal({UiText.SearchTitle}, Answer(DialogResult.Cancel, Sub() search.PerformClick()))
        Next
    End Sub

    ' Runs the update check on a version file (file:// here, so nothing reaches the internet) and returns the titles of
    ' the message boxes it showed.
    Private Shared Function CheckForUpdate(ByVal xml As String) As List(Of String)
        Dim note As String = Path.Combine(folder, "update.xml")
        If xml Is Nothing Then File.Delete(note) Else File.WriteAllText(note, xml)
        Globals.DefaultFileNote = New Uri(note).AbsoluteUri
        Return Answer(DialogResult.No, Sub()
                                           window.UpdateCheckMenuItem.PerformClick()
                                           WaitFor(Function() Not window.bwSaveState.IsBusy)
                                       End Sub)
    End Function

    Private Shared Function Note(ByVal format As String, ByVal version As String) As String
        Return "<update><format>" & format & "</format><version>" & version & "</version><day>1</day><month>12</month><year>2026</year><size>12.3456</size><url>http://localhost/dl</url></update>"
    End Function

    <Fact>
    Public Sub TheUpdateCheckSaysWhetherTheVersionFileHoldsANewerVersion()
        Main()
        Dim v As Version = GetType(MainForm3).Assembly.GetName().Version
        Assert.Equal({UiText.DISMSG_BetaFound_TITLE}, CheckForUpdate(Note("v3_new", v.Major & "." & v.Minor & "." & (v.Build + 1))))
        Assert.Equal({UiText.DISMSG_BetaFound_TITLE}, CheckForUpdate(Note("new", v.Major & "." & (v.Minor + 10) & ".0")))
        Assert.Equal({UiText.DISMSG_NoBeta_TITLE}, CheckForUpdate(Note("new", v.Major & "." & v.Minor & "." & v.Build)))
    End Sub

    <Fact>
    Public Sub TheUpdateCheckRefusesAMissingOrMalformedVersionFile()
        Main()
        Assert.Equal({Application.ProductName}, CheckForUpdate(Nothing))
        ' A wrong format, a version of two parts and an impossible date each end with one message and no offer.
        Assert.Equal({UiText.DISMSG_SavingFileBadFormat_TITLE}, CheckForUpdate(Note("old", "9.0.0")))
        Assert.Equal({UiText.DISMSG_SavingFileBadVersion_TITLE}, CheckForUpdate(Note("new", "9.0")))
        Assert.Equal({UiText.DISMSG_SavingParseException_TITLE}, CheckForUpdate(Note("new", "9.0.0").Replace("<month>12", "<month>13")))
    End Sub

End Class
