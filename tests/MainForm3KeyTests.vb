Imports AudioDjStudio

' The main window's key table and deck-0 transport, on a window that has run its own start-up.
Public Class MainForm3KeyTests

    Private ReadOnly folder As String = TempFolder()

    ' A WAV of the given length in ms, a tone throughout.
    Private Function MakeWav(ByVal name As String, ByVal length As Integer) As String
        Return Wav(Path.Combine(folder, name & ".wav"), length, 0)
    End Function

    ' A new window after its start-up, with the start-up's two questions answered beforehand.
    Private Function Start() As MainForm3
        NewSettings()
        Globals.Registry.SetRegistryValue(Globals.Registry.CurrentUserKey, Globals.RegistryBase, UiText.ᠲᙍ, UiText.ᡄᙍ)
        Globals.SettingsStore.WriteSetting(UiText.ᡒᙍ, True, -1, -1, -1)
        Dim form As New MainForm3
        Run(form, "InitializeApplication")
        Return form
    End Function

    <Fact>
    Public Sub KeyBoundToGridSlotPlaysItsClipPastClearedSlots()
        Dim form As MainForm3 = Start()
        Dim clip As String = MakeWav("clip", 2000)
        Globals.SettingsStore.WriteSetting(UiText.PlaylistClipKey, clip, 1, Globals.SecondaryTabs.SelectedIndex, -1)
        Globals.GridTitles(Globals.SecondaryTabs.SelectedIndex, 1) = clip
        ' Slot 70 is grid button 1's key. Slot 5 below it (minimise to tray) is cleared, slots 0-4
        ' hold keys not pressed here.
        For slot As Integer = 0 To 4
            Globals.SettingsStore.WriteSetting(UiText.KeyShortcutList, Globals.KeyCodes.ComposeKeyCode(Keys.F13 + slot, True, True, True), slot, -1, -1)
        Next
        Globals.SettingsStore.WriteSetting(UiText.KeyShortcutList, 0, 5, -1, -1)
        Globals.SettingsStore.WriteSetting(UiText.KeyShortcutList, Globals.KeyCodes.ComposeKeyCode(Keys.F7, True, True, False), 70, -1, -1)
        Run(form, "OnKeyDown", New KeyEventArgs(Keys.F7 Or Keys.Control Or Keys.Shift))
        Assert.Equal(clip, Globals.DisplayTexts(0))
        ' A key bound nowhere runs nothing, not the cleared slot's command.
        Run(form, "OnKeyDown", New KeyEventArgs(Keys.F20 Or Keys.Control Or Keys.Shift Or Keys.Alt))
        Assert.Equal(FormWindowState.Normal, form.WindowState)
    End Sub

    <Fact>
    Public Sub FirstDeckStopButtonLeavesSecondDeckAlone()
        Dim form As MainForm3 = Start()
        Dim track As String = MakeWav("track", 5000)
        Run(form, "LoadPlayer", 0, track, 0, False)
        Run(form, "LoadPlayer", 1, track, 0, False)
        Run(form, "PlayPlayer", 0)
        Run(form, "SeekPlayer", 1, 2000)
        Dim secondDeckPosition As Integer = form.ActivePlayer.GetCurrentPos(1)
        Run(form.StopButton1, "OnClick", EventArgs.Empty)
        Assert.NotEqual(enumPlayerStatus.SOUND_PLAYING, form.ActivePlayer.GetPlayerStatus(0))
        Assert.True(secondDeckPosition > 0)
        Assert.Equal(secondDeckPosition, form.ActivePlayer.GetCurrentPos(1))
    End Sub

End Class
