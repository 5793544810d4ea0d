Imports AudioDjStudio

' The main window's deck layer (load, crossfade cancel, prefade, deck volumes) and the list and menu rules of
' MainForm3's PlayerPanels, MixerMenus, PlaylistFiles and PlaylistEditing pieces, on one window started as the program starts it.
Public Class MainForm3DeckTests

    Private Shared window As MainForm3
    Private Shared ReadOnly folder As String = TempFolder()

    Private Shared Function Wav(ByVal name As String, ByVal ms As Integer) As String
        Return FormTesting.Wav(Path.Combine(folder, name & ".wav"), ms)
    End Function

    ' The window, started once with its first-run questions answered beforehand; each test begins with both decks
    ' empty and no fade.
    Private Shared Function Main() As MainForm3
        If window Is Nothing Then
            NewSettings()
            Globals.SettingsStore.WriteSetting(UiText.ᡒᙍ, True, -1, -1, -1)
            window = StartMainWindow()
        End If
        Globals.CurrentFadeMode = Globals.FadeMode.NoFade
        Run(window, "UnloadPlayer", 0, True, False)
        Run(window, "UnloadPlayer", 1, True, False)
        Return window
    End Function

    Private Shared Function Status(ByVal deck As Integer) As enumPlayerStatus
        Return window.ActivePlayer.GetPlayerStatus(CShort(deck))
    End Function

    <Fact>
    Public Sub ATrackWithNoLengthLeavesTheDeckEmptyAndEndsTheLoad()
        Main()
        Run(window, "LoadPlayer", 0, Wav("empty", 0), 0, False)
        Assert.False(Globals.IsScanning)
        Assert.Equal("", Globals.ChannelNames(0))
        Run(window, "LoadPlayer", 0, Wav("full", 1000), 0, False)
        Assert.False(Globals.IsScanning)
        Assert.Equal(1000, Globals.ChannelLengths(0))
        ' Over a loaded track, the engine's sound is the new one: the deck is emptied, not left showing the old track.
        Run(window, "LoadPlayer", 0, Wav("empty", 0), 0, False)
        Assert.Equal("", Globals.ChannelNames(0))
    End Sub

    <Fact>
    Public Sub CancellingACrossfadeStopsAndEjectsTheDeckFadingIn()
        Main()
        Run(window, "LoadPlayer", 0, Wav("out", 3000), 0, False)
        Run(window, "LoadPlayer", 1, Wav("in", 3000), 0, False)
        Run(window, "PlayPlayer", 0)
        Globals.ScanCount = 0 : Globals.LoadAttempts = 1
        Run(window, "ToggleCrossfade")
        Assert.Equal(Globals.FadeMode.Crossfade, Globals.CurrentFadeMode)
        Assert.Equal(enumPlayerStatus.SOUND_PLAYING, Status(1))
        Run(window, "ToggleCrossfade")
        Assert.Equal(Globals.FadeMode.NoFade, Globals.CurrentFadeMode)
        Assert.NotEqual(enumPlayerStatus.SOUND_PLAYING, Status(1))
        Assert.Equal("", Globals.ChannelNames(1))
        Assert.Equal(enumPlayerStatus.SOUND_PLAYING, Status(0))
    End Sub

    <Fact>
    Public Sub ThePrefadeKeyTurnsPrefadeOnAndOff()
        Main()
        Run(window, "LoadPlayer", 0, Wav("pre", 3000), 0, False)
        Run(window, "PlayPlayer", 0)
        Globals.SettingsStore.WriteSetting(UiText.KeyShortcutList, Globals.KeyCodes.ComposeKeyCode(Keys.F8, True, True, False), 15, -1, -1)
        Dim press As New KeyEventArgs(Keys.F8 Or Keys.Control Or Keys.Shift)
        Raise(window, "OnKeyDown", press)
        Assert.Equal(Globals.FadeMode.Prefade, Globals.CurrentFadeMode)
        Assert.Contains(UiText.dds, window.Text)
        Raise(window, "OnKeyDown", press)
        Assert.Equal(Globals.FadeMode.NoFade, Globals.CurrentFadeMode)
    End Sub

    <Fact>
    Public Sub DeckTwoTempoSetsItsOffset()
        Main()
        Run(window, "LoadPlayer", 1, Wav("tempo", 1000), 0, False)
        Globals.ChannelAdjustments(1) = Globals.AdjustmentKind.Tempo : Globals.ChannelAdjustmentAmounts(1) = 500 : Globals.ChannelAdjustmentRanges(1) = 10
        Run(window, "UpdatePlayerVolumes")
        Assert.Equal(5.0, Globals.ChannelPercentages(1))
        Assert.Equal(-5.0, Globals.ChannelOffsets(1))
    End Sub

    <Fact>
    Public Sub ASavedListWithABlankEntryLoadsWithoutGapsAndAMoveSavesBothLists()
        Main()
        Dim a As String = Wav("a", 500), b As String = Wav("b", 500)
        Globals.SettingsStore.WriteSetting(UiText.ListSaveKey, a & "| |" & b & "|", 0, -1, -1)
        Globals.PlaylistViews(0).Items.Clear()
        Run(window, "LoadListFromSetting", 0)
        Assert.Equal({a, b}, Rows(Globals.PlaylistViews(0), 1))
        Globals.MainTabs.SelectedIndex = 0
        Globals.PlaylistViews(1).Items.Clear()
        Globals.PlaylistViews(0).Items(1).Selected = True
        Globals.SettingsStore.WriteSetting(UiText.TargetListKey, 1, -1, -1, -1)
        window.MoveToListMenuItem.PerformClick()
        Assert.Equal(a & "|", Globals.SettingsStore.ReadSetting(UiText.ListLoadKey, 0, -1, -1))
        Assert.Equal(b & "|", Globals.SettingsStore.ReadSetting(UiText.ListLoadKey, 1, -1, -1))
    End Sub

    <Fact>
    Public Sub AMenuChoiceIsShownAsTheOnlyCheckedItem()
        Main()
        window.Volume20MenuItem.PerformClick()
        Assert.True(window.Volume20MenuItem.Checked)
        window.Volume5MenuItem.PerformClick()
        Assert.True(window.Volume5MenuItem.Checked)
        Assert.False(window.Volume20MenuItem.Checked)
    End Sub

    <Fact>
    Public Sub OptionBoxesAreColouredByTheirStoredState()
        Main()
        Globals.SettingsStore.WriteSetting(UiText.CheckBox1SettingKey, Not window.OptionCheckBox1.Checked, -1, -1, -1)
        Dim stored As Boolean = Not window.OptionCheckBox1.Checked
        Run(window, "RefreshCheckBoxes")
        Assert.Equal(stored, window.OptionCheckBox1.Checked)
        Assert.Equal(If(stored, Globals.PrimaryColour, Globals.BackgroundColour), window.OptionCheckBox1.BackColor)
    End Sub

    ' Ticking a Mixer option box stores its setting and says so; the refresh that follows shows it and runs nothing more.
    <Fact>
    Public Sub TickingTheMixersOptionBoxesStoresAndLogsTheirSettings()
        Main()
        Dim boxes() As CheckBox = {window.OptionCheckBox1, window.OptionCheckBox3, window.OptionCheckBox2}
        Dim keys() As String = {UiText.OptionKey, UiText.SecondOptionKey, UiText.AutoModeSetting}
        Dim saidOn() As String = {UiText.OptionOnMessage, UiText.SecondOptionOnMessage, UiText.AutoModeOnMessage}
        Dim saidOff() As String = {UiText.OptionOffMessage, UiText.SecondOptionOffMessage, UiText.AutoModeOffMessage}
        For i As Integer = 0 To 2
            For Each ticked As Boolean In {Not boxes(i).Checked, boxes(i).Checked}
                Globals.PendingMiniPlayerQueue.Clear()
                boxes(i).Checked = ticked
                Assert.Equal(ticked, Globals.SettingsStore.ReadSetting(keys(i), -1, -1, -1))
                Assert.Equal({If(ticked, saidOn(i), saidOff(i))}, Globals.PendingMiniPlayerQueue.Cast(Of String)())
            Next
        Next
    End Sub

End Class
