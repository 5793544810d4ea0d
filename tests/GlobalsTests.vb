' The rules the settings, lists, paths, formats, keys, statistics and messages rest on.
Public Class GlobalsTests

    Private Shared Function Unique() As String
        Return "T" & Guid.NewGuid().ToString("N")
    End Function

    <Fact>
    Public Sub SettingWrittenReadsBackAndMissingReadsEmpty()
        Dim name = Unique()
        Assert.Null(SettingsStore.ReadSetting(name, -1, -1, -1))
        Assert.Equal(0, CInt(SettingsStore.ReadSetting(name, -1, -1, -1)))
        SettingsStore.WriteSetting(name, 42, -1, -1, -1)
        Assert.Equal(42, SettingsStore.ReadSetting(name, -1, -1, -1))
        SettingsStore.WriteSetting(name, True, -1, -1, -1)
        Assert.True(SettingsStore.ReadSetting(name, -1, -1, -1) = True)
        SettingsStore.WriteSetting(name, "a path", -1, -1, -1)
        Assert.Equal("a path", SettingsStore.ReadSetting(name, -1, -1, -1))
    End Sub

    <Fact>
    Public Sub SavedDefaultDoesNotOverwriteWrittenValue()
        Dim name = Unique()
        SettingsStore.SaveSetting(name, 5, -1, -1, -1)
        Assert.Equal(5, SettingsStore.ReadSetting(name, -1, -1, -1))
        SettingsStore.WriteSetting(name, 9, -1, -1, -1)
        SettingsStore.SaveSetting(name, 5, -1, -1, -1)
        Assert.Equal(9, SettingsStore.ReadSetting(name, -1, -1, -1))
    End Sub

    <Fact>
    Public Sub ToggleFlipsTheStoredBoolean()
        Dim name = Unique()
        SettingsStore.ToggleSetting(name, 1, -1)
        Assert.Equal(True, SettingsStore.ReadSetting(name, 1, -1, -1))
        SettingsStore.ToggleSetting(name, 1, -1)
        Assert.Equal(False, SettingsStore.ReadSetting(name, 1, -1, -1))
    End Sub

    <Fact>
    Public Sub IndexesKeepSettingsApart()
        Dim name = Unique()
        SettingsStore.WriteSetting(name, "none", -1, -1, -1)
        SettingsStore.WriteSetting(name, "slot 1 tab 2", 1, 2, -1)
        SettingsStore.WriteSetting(name, "slot 12", 12, -1, -1)
        SettingsStore.WriteSetting(name, "tab 2 only", -1, 2, -1)
        Assert.Equal("none", SettingsStore.ReadSetting(name, -1, -1, -1))
        Assert.Equal("slot 1 tab 2", SettingsStore.ReadSetting(name, 1, 2, -1))
        Assert.Equal("slot 12", SettingsStore.ReadSetting(name, 12, -1, -1))
        Assert.Equal("tab 2 only", SettingsStore.ReadSetting(name, -1, 2, -1))
        Assert.Null(SettingsStore.ReadSetting(name, 1, -1, -1))
    End Sub

    Private Shared Function ListOf(ByVal selected As String, ByVal ParamArray rows() As String) As ListView
        Dim view As New ListView
        view.Columns.Add("title") : view.Columns.Add("path")
        For Each row In rows
            view.Items.Add(New ListViewItem({row, "/music/" & row})).Selected = selected.Contains(row)
        Next
        Return view
    End Function

    Private Shared Function Order(ByVal view As ListView) As String
        Return String.Concat(view.Items.Cast(Of ListViewItem).Select(Function(i) If(i.Selected, i.Text.ToUpper(), i.Text)))
    End Function

    <Fact>
    Public Sub ListMovesKeepSelectionAndOrder()
        Dim view = ListOf("bd", "a", "b", "c", "d", "e")
        ListViewHelper.SendSelectedUp(view)
        Assert.Equal("BaDce", Order(view))
        ListViewHelper.SendSelectedUp(view)
        Assert.Equal("BDace", Order(view))
        ListViewHelper.SendSelectedDown(view)
        Assert.Equal("aBDce", Order(view))
        ListViewHelper.SendSelectedToBottom(view)
        Assert.Equal("aceBD", Order(view))
        ListViewHelper.SendSelectedToTop(view)
        Assert.Equal("BDace", Order(view))
        Assert.Equal(0, ListViewHelper.FirstSelectedItem(view))
        Assert.Equal(1, ListViewHelper.LastSelectedItem(view))
    End Sub

    <Fact>
    Public Sub ListTextRoundTripAndMarkedRowsGo()
        Dim view = ListOf("ac", "a", "b", "c")
        Assert.Equal("/music/a|/music/c|", ListViewHelper.SelectedToOneString(view, 1, "|"))
        Assert.Equal({"/music/a", "/music/b", "/music/c"}, ListViewHelper.StringToStringList(ListViewHelper.ListToString(view, 1)))
        view.Items(1).SubItems(1).Text &= "*"
        ListViewHelper.RemoveMarkedRows(view)
        Assert.Equal("AC", Order(view))
        ListViewHelper.RemoveSelectedItems(view, 1)
        Assert.Equal("C", Order(view))
    End Sub

    <Fact>
    Public Sub PathPartsForEachCallShape()
        Dim p = "C:\Music\Rock\Song.One.mp3"
        Assert.Equal("Song.One", Utility.GetPathPart(p, False, 0, True, False))
        Assert.Equal("Song.One.mp3", Utility.GetPathPart(p, False, 0, True, True))
        Assert.Equal("mp3", Utility.GetPathPart(p, False, 0, False, True))
        Assert.Equal("C:\", Utility.GetPathPart(p, True, 0, False, False))
        Assert.Equal("Rock", Utility.GetPathPart(p, False, -1, False, False))
        Assert.Equal("C:\Music\Rock\", Utility.GetPathPart(p, True, -1, False, False))
        Assert.Equal("C:\Music\Rock\Song.One", Utility.GetPathPart(p, True, -1, True, False))
        Assert.Equal(p, Utility.GetPathPart(p, True, -1, True, True))
        Assert.Equal("/home/u/", Utility.GetPathPart("/home/u/a.wav", True, -1, False, False))
    End Sub

    <Fact>
    Public Sub DurationFormatsAtTheirBoundaries()
        Dim hour = 3600000
        Assert.Equal("59:59.9", Utility.FormatDuration(hour - 1, HoursDisplayMode.OnlyIfSixtyOrAbove, True))
        Assert.Equal("1:00:00.0", Utility.FormatDuration(hour, HoursDisplayMode.OnlyIfSixtyOrAbove, True))
        Assert.Equal("60:00.0", Utility.FormatDuration(hour, HoursDisplayMode.Never, True))
        Assert.Equal("0:01:30", Utility.FormatDuration(90000, HoursDisplayMode.Always, False))
        Assert.Equal("00:00", Utility.FormatDuration(999, HoursDisplayMode.Never, False))
        Assert.Equal("-00:01.5", Utility.FormatDuration(-1500, HoursDisplayMode.Never, True))
    End Sub

    <Fact>
    Public Sub KeyCompositionDisplayAndBindingsString()
        Dim code = KeyCodes.ComposeKeyCode(Keys.F5, True, False, True)
        Assert.NotEqual(KeyCodes.ComposeKeyCode(Keys.F5, True, False, False), code)
        Assert.Equal("Ctrl+Alt+F5", KeyCodes.GetKeyDisplayText(code))
        Assert.Equal("Shift+7", KeyCodes.GetKeyDisplayText(KeyCodes.ComposeKeyCode(Keys.D7, False, True, False)))
        Assert.Equal("", KeyCodes.GetKeyDisplayText(0))
        SettingsStore.WriteSetting(UiText.KeyShortcutList, code, 3, -1, -1)
        Dim bindings = KeyCodes.GetKeyBindingsString()
        Dim position = InStr(bindings, Format(code, UiText.KeyCodeFormat) & "|")
        Assert.Equal(3, (position - 1) \ 5)
        Assert.Equal(KeyBindings.Length * 5, bindings.Length)
    End Sub

    <Fact>
    Public Sub PlayStatsRoundTrip()
        Dim track = "/music/" & Unique() & ".wav"
        Assert.Equal(-1, PlayStats.GetDuration(track))
        PlayStats.SetDuration(track, 183000)
        PlayStats.SetStartPosition(track, 1200)
        PlayStats.SetFadePosition(track, 5000)
        Assert.Equal(183000, PlayStats.GetDuration(track))
        Assert.Equal(1200, PlayStats.GetStartPosition(track))
        Assert.Equal(5000, PlayStats.GetFadePosition(track))
        PlayStats.SetStartPosition(track, -1)
        Assert.Equal(-1, PlayStats.GetStartPosition(track))
        PlayStats.RecordPlay(track, False, 0)
        Assert.Equal(0, PlayStats.GetPlayCount(track))
        PlayStats.RecordPlay(track, False, 30000)
        PlayStats.RecordPlay(track, True, 0)
        Assert.Equal(1, PlayStats.GetPlayCount(track))
        Assert.Equal(1, PlayStats.GetSampleCount(track))
        Assert.Equal(Today, Utility.ParseTimestamp(PlayStats.GetLastPlayed(track)).Date)
    End Sub

    <Fact>
    Public Sub PasswordAndProtectedFileRoundTrip()
        Dim stored = Crypto.EncryptString("s3cret é", EncryptionType.Default)
        Assert.NotEqual("s3cret é", stored)
        Assert.Equal("s3cret é", Crypto.DecryptString(stored, EncryptionType.Default))
        Assert.Equal("", Crypto.DecryptString(Nothing, EncryptionType.Default))

        Dim plain = Path.GetTempFileName(), locked = plain & ".p", back = plain & ".b"
        File.WriteAllBytes(plain, {1, 2, 3, 250})
        Assert.False(ProtectedFile.IsProtectedFile(plain))
        Assert.True(ProtectedFile.ProtectFile(plain, locked))
        Assert.True(ProtectedFile.IsProtectedFile(locked))
        Assert.True(ProtectedFile.UnprotectFile(locked, back))
        Assert.Equal(File.ReadAllBytes(plain), File.ReadAllBytes(back))
    End Sub

    <Fact>
    Public Sub CommandReachesTheMiniPlayerQueueInItsFields()
        MiniPlayerCommandQueues(1).Clear()
        CommandQueue.SendCommand(AppCommand.MiniPlayer_LoadNextTrack, WindowKind.MiniPlayer_DJ, "1", "/music/next.wav", "", "", "")
        Dim fields = Split(CStr(MiniPlayerCommandQueues(1).Dequeue()), "|")
        Assert.Equal(AppCommand.MiniPlayer_LoadNextTrack, CType(fields(0), AppCommand))
        Assert.Equal("/music/next.wav", fields(2))
        CommandQueue.BroadcastCommand(AppCommand.MiniPlayer_OutputDeviceChangeNotification, WindowKind.MiniPlayer_DJ, "", "", "", "", "")
        Assert.True(MiniPlayerCommandQueues.All(Function(q) q.Count = 1))
    End Sub

End Class
