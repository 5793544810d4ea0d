Imports System.Reflection

' The main window's key shortcuts, lock, option menus, window commands and the windows it opens, on a window
' started as the program starts it (Show runs its Load handler; the first-run questions answered beforehand).
<Collection("Forms")>
Public Class MainForm3WindowTests
    Implements IDisposable

    Private ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "m3w" & Guid.NewGuid().ToString("N"))).FullName
    Private ReadOnly windows As New List(Of MainForm3)
    Private window As MainForm3

    ' Each window is hidden with its timers stopped (closing would ask and end the program); the others are let go.
    Public Sub Dispose() Implements IDisposable.Dispose
        windows.ForEach(AddressOf Quiet)
        For Each other As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) TypeOf f Is AboutForm OrElse TypeOf f Is ButtonGridForm).ToList()
            other.Hide()
        Next
        For Each organiser As MainForm4 In Application.OpenForms.OfType(Of MainForm4)().ToList()
            organiser.Close()
        Next
        For Each player As MainForm In Globals.MiniPlayers.Where(Function(p) p IsNot Nothing)
            player.Dispose()
        Next
        Array.Clear(Globals.MiniPlayers, 0, Globals.MiniPlayers.Length)
        Array.Clear(Globals.MiniPlayerActive, 0, Globals.MiniPlayerActive.Length)
        Globals.PendingMiniPlayerQueue.Clear()
        Globals.PendingSampleQueue.Clear()
    End Sub

    Private Shared Sub Quiet(ByVal form As MainForm3)
        For Each timer As Timer In GetType(MainForm3).GetFields(BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Select(Function(f) f.GetValue(form)).OfType(Of Timer)()
            timer.Stop()
        Next
        form.Hide()
    End Sub

    ' A new window under the given settings base (a fresh one unless a restart is meant); the one before is quiet.
    Private Function Start(Optional ByVal base As String = Nothing) As MainForm3
        windows.ForEach(AddressOf Quiet)
        Globals.RegistryBase = If(base, "Software\DJTest\" & Guid.NewGuid().ToString("N"))
        Globals.Registry.SetRegistryValue(Globals.Registry.CurrentUserKey, Globals.RegistryBase, UiText.ᠲᙍ, UiText.ᡄᙍ)
        Globals.RegistryRootKey = Globals.Registry.CurrentUserKey
        Globals.SettingsStore.WriteSetting(UiText.ᡒᙍ, True, -1, -1, -1)
        window = New MainForm3
        GC.SuppressFinalize(window.TrayIcon)  ' as StartMainWindow does
        windows.Add(window)
        Answer(Sub() window.Show())
        For deck As Integer = 0 To 1
            Run("UnloadPlayer", deck, True, False)
        Next
        Globals.PendingMiniPlayerQueue.Clear()
        Return window
    End Function

    ' Runs act; each modal window that opens meanwhile gets the next text typed (an input box) and is answered
    ' with its OK button, or with Yes. Returns the windows' titles.
    Private Shared Function Answer(ByVal act As Action, ParamArray typed() As String) As List(Of String)
        Dim titles As New List(Of String), texts As New Queue(Of String)(typed)
        Modals(act, Sub(box)
                        titles.Add(box.Text)
                        Dim field As TextBox = AllControls(box).OfType(Of TextBox)().FirstOrDefault()
                        If field IsNot Nothing AndAlso texts.Count > 0 Then field.Text = texts.Dequeue()
                        If box.AcceptButton IsNot Nothing Then box.AcceptButton.PerformClick() Else box.DialogResult = DialogResult.Yes
                    End Sub)
        Return titles
    End Function

    Private Function Run(ByVal name As String, ParamArray args() As Object) As Object
        Return GetType(MainForm3).GetMethods(BindingFlags.Instance Or BindingFlags.NonPublic).First(Function(m) m.Name = name AndAlso m.GetParameters().Length = args.Length).Invoke(window, args)
    End Function

    Private Sub Press(ByVal key As Keys)
        Raise(window, "OnKeyDown", New KeyEventArgs(key))
    End Sub

    Private Function Shown(Of T As Form)() As Boolean
        Return Application.OpenForms.OfType(Of T)().Any(Function(f) f.Visible)
    End Function

    Private Shared Function Setting(ByVal key As String, Optional ByVal index As Integer = -1) As String
        Return CStr(Globals.SettingsStore.ReadSetting(key, index, -1, -1))
    End Function

    Private Shared Function Logged(ByVal text As String) As Boolean
        Return Globals.PendingMiniPlayerQueue.Cast(Of String)().Any(Function(m) m.Contains(text))
    End Function

    Private Function Wav(ByVal name As String) As String
        Return FormTesting.Wav(Path.Combine(folder, name & ".wav"), 2000, 300)
    End Function

    <Fact>
    Public Sub DefaultKeysRunTheirCommandsAlsoWhenForwardedFromAnotherWindow()
        Start()
        ' First-run defaults: slots 0, 1 and 6 are F1, Ctrl+F1 and Ctrl+Shift+F1 (stored as 112, 412 and 1012).
        Press(Keys.F1)
        Assert.True(Shown(Of AboutForm)())
        Press(Keys.F1 Or Keys.Control)
        Assert.True(Shown(Of ButtonGridForm)())
        Answer(Sub() Press(Keys.F1 Or Keys.Control Or Keys.Shift))
        Assert.True(Shown(Of MainForm4)())
        ' A key the About box passes on reaches the main window's table on its next tick.
        Dim about As AboutForm = Application.OpenForms.OfType(Of AboutForm)().First()
        about.Hide()
        Raise(about, "OnKeyDown", New KeyEventArgs(Keys.F1))
        Assert.False(about.Visible)
        Run("OnUpdateTick", Nothing, EventArgs.Empty)
        Assert.True(about.Visible)
        Assert.Equal(0, Globals.PendingKeyEvents.Count)
    End Sub

    <Fact>
    Public Sub RightClickedSlotStoresTheChosenKeyShownInTooltipAndKeyViewerAndClearCancelsIt()
        Start()
        Dim capture As KeyCaptureForm = CType(GetType(MainForm3).GetField("SessionHistory2", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(window), KeyCaptureForm)
        Raise(window.ᤊᙄ, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
        Assert.False(capture.Visible)
        Raise(window.ᤊᙄ, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 1, 1, 0))
        Assert.True(capture.Visible)
        Raise(capture, "OnKeyDown", New KeyEventArgs(Keys.F7 Or Keys.Control))
        Assert.False(capture.Visible)
        Run("OnUpdateTick", Nothing, EventArgs.Empty)
        Dim code As Integer = Globals.KeyCodes.ComposeKeyCode(Keys.F7, True, False, False)
        Assert.Equal(CStr(code), Setting(UiText.KeyShortcutList, 17))
        Assert.Contains("Ctrl+F7", window.MainToolTip.GetToolTip(window.LoadButton2))
        Assert.Equal(Format(code, UiText.KeyCodeFormat) & "|", Globals.KeyCodes.GetKeyBindingsString().Substring(17 * 5, 5))
        ' Clear stores 0: the key no longer shows and no longer runs the slot's command.
        Raise(window.ᤊᙄ, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 1, 1, 0))
        AllControls(capture).OfType(Of Button)().First().PerformClick()
        Run("OnUpdateTick", Nothing, EventArgs.Empty)
        Assert.Equal("0", Setting(UiText.KeyShortcutList, 17))
        Assert.DoesNotContain("Ctrl+F7", window.MainToolTip.GetToolTip(window.LoadButton2))
    End Sub

    <Fact>
    Public Sub LockedWindowRefusesEveryShortcutButTheLockToggleWhichAsksThePassword()
        Start()
        Answer(Sub() window.ChangePasswordItem.PerformClick(), "secret", "secret")
        Dim stored As String = Setting(UiText.PasswordSettingKey)
        Assert.NotEqual("secret", stored)
        Assert.Equal("secret", Globals.Crypto.DecryptString(stored, Globals.EncryptionType.Default))
        window.LockItem.PerformClick()
        Assert.False(window.OptionsGroupBox.Enabled Or window.HelpMenuItem4.Enabled)
        Press(Keys.F1)
        Press(Keys.F2)
        Assert.False(Shown(Of AboutForm)())
        Assert.Equal(FormWindowState.Normal, window.WindowState)
        ' F9 (slot 3) still toggles the lock, but a wrong password leaves it locked.
        Assert.Single(Answer(Sub() Press(Keys.F9), "wrong"))
        Assert.False(window.OptionsGroupBox.Enabled)
        Answer(Sub() Press(Keys.F9), "secret")
        Assert.True(window.OptionsGroupBox.Enabled And window.HelpMenuItem4.Enabled)
        Press(Keys.F1)
        Assert.True(Shown(Of AboutForm)())
    End Sub

    <Fact>
    Public Sub ChangingThePasswordNeedsTheOldOneAndAMatchingConfirmation()
        Start()
        Answer(Sub() window.ChangePasswordItem.PerformClick(), "one", "one")
        Dim stored As String = Setting(UiText.PasswordSettingKey)
        Answer(Sub() window.ChangePasswordItem.PerformClick(), "two", "three", "three")
        Answer(Sub() window.ChangePasswordItem.PerformClick(), "one", "three", "four")
        Assert.Equal(stored, Setting(UiText.PasswordSettingKey))
        Assert.Equal(3, Answer(Sub() window.ChangePasswordItem.PerformClick(), "one", "three", "three").Count)
        Assert.Equal("three", Globals.Crypto.DecryptString(Setting(UiText.PasswordSettingKey), Globals.EncryptionType.Default))
    End Sub

    <Fact>
    Public Sub OptionMenusStoreTheirChoiceShowTheCheckAndAreKeptAcrossARestart()
        Start()
        Dim base As String = Globals.RegistryBase
        Dim items() As String = {"Mode4MenuItem", "Level30MenuItem", "SecondLevel20MenuItem", "Volume10MenuItem", "Step15MenuItem", "Step20bMenuItem"}
        For Each name As String In items
            Item(name).PerformClick()
            Assert.True(Item(name).Checked, name)
        Next
        Assert.False(window.Mode2MenuItem.Checked Or window.Level20MenuItem.Checked Or window.Step10MenuItem.Checked)
        Start(base)
        For Each name As String In items
            Assert.True(Item(name).Checked, name)
        Next
        ' The mode is the idle reload interval in ticks (choosing it restarts the count): after 4 idle ticks the
        ' decks are reloaded.
        window.Mode4MenuItem.PerformClick()
        For tick As Integer = 1 To 4
            Assert.False(Reported(UiText.IdleReloadMessage))
            Run("OnRefreshTick", Nothing, EventArgs.Empty)
        Next
        Assert.True(Reported(UiText.IdleReloadMessage))
    End Sub

    ' A log message still queued, or already moved to the log box by the tick.
    Private Function Reported(ByVal text As String) As Boolean
        Return Logged(text) OrElse window.ContentTextBox.Text.Contains(text)
    End Function

    Private Function Item(ByVal name As String) As ToolStripMenuItem
        Return CType(GetType(MainForm3).GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(window), ToolStripMenuItem)
    End Function

    ' A break ends once its ticks run out: the flag it was started with is cleared, and the end is logged once.
    <Fact>
    Public Sub ABreakEndsWhenItsTimeoutIsReached()
        Start()
        Globals.SettingsStore.WriteSetting(UiText.BreakTimeoutSetting, 2, -1, -1, -1)
        Globals.SettingsStore.WriteSetting(UiText.BreakActiveSetting, True, -1, -1, -1)
        Globals.ProgressValue = 0
        For tick As Integer = 1 To 3
            Run("OnRefreshTick", Nothing, EventArgs.Empty)
            Assert.Equal(tick < 2, CBool(Setting(UiText.BreakActiveSetting)))
        Next
        Assert.Equal(1, Globals.PendingMiniPlayerQueue.Cast(Of String)().Count(Function(m) m.Contains(UiText.BreakEndedMessage)) + If(window.ContentTextBox.Text.Contains(UiText.BreakEndedMessage), 1, 0))
    End Sub

    <Fact>
    Public Sub StartMarkerLevelAsksDropsTheSavedStartsAndRedetectsTheLoadedDeck()
        Start()
        ' With no saved starts, a level is taken without a question.
        Globals.Registry.DeleteRegistryKey(Globals.RegistryRootKey, Globals.StartPositionKey)
        Raise(window.PrimaryIndexMenu, "OnDropDownOpened", EventArgs.Empty)
        Assert.Empty(Answer(Sub() window.ConfirmLevel20MenuItem.PerformClick()))
        Assert.Equal("20", Setting(UiText.ConfirmStartLevelKey))
        Dim track As String = Wav("marker")
        Globals.PlayStats.SetStartPosition(track, 1234)
        Run("LoadPlayer", 0, track, 0, False)
        Assert.Equal(1234, Globals.ChannelStartMarkers(0))
        Raise(window.PrimaryIndexMenu, "OnDropDownOpened", EventArgs.Empty)
        Assert.Single(Answer(Sub() window.ConfirmLevel30MenuItem.PerformClick()))
        Assert.Equal("30", Setting(UiText.ConfirmStartLevelKey))
        Assert.True(window.ConfirmLevel30MenuItem.Checked)
        Assert.NotEqual(1234, Globals.ChannelStartMarkers(0))
        Assert.NotEqual(1234, Globals.PlayStats.GetStartPosition(track))
    End Sub

    <Fact>
    Public Sub ModeAndAutoModeKeysToggleTheirSettingAndCheckBoxes()
        Start()
        ' Defaults: F3 primary mode (slot 9), F5 auto mode (slot 11).
        Press(Keys.F3)
        Assert.Equal("True", Setting(UiText.PrimaryModeKey))
        Assert.True(Logged(UiText.PrimaryModeOnMessage))
        Dim auto As Boolean = window.OptionCheckBox2.Checked
        Press(Keys.F5)
        Assert.NotEqual(auto, window.OptionCheckBox2.Checked)
        Press(Keys.F3)
        Assert.Equal("False", Setting(UiText.PrimaryModeKey))
    End Sub

    ' Slots 9 and 11: their buttons and menu items toggle the mode and auto mode as the keys do.
    <Fact>
    Public Sub ModeAndAutoModeButtonsAndItemsToggleAsTheirKeysDo()
        Start()
        window.PlayPauseButton.PerformClick()
        Assert.Equal("True", Setting(UiText.PrimaryModeKey))
        window.PlayPauseMenuItem.PerformClick()
        Assert.Equal("False", Setting(UiText.PrimaryModeKey))
        Dim auto As Boolean = window.OptionCheckBox2.Checked
        window.CueButton.PerformClick()
        Assert.Equal(Not auto, window.OptionCheckBox2.Checked)
        window.CueMenuItem.PerformClick()
        Assert.Equal(auto, window.OptionCheckBox2.Checked)
    End Sub

    <Fact>
    Public Sub EditMenusStoreTheTypedValueForTheirItem()
        Start()
        Answer(Sub() window.EditItemMenuItem.PerformClick(), "7")
        Assert.Equal("7", Setting(UiText.EditItemValueKey, 0))
        Answer(Sub() window.EditTextMenuItem.PerformClick(), "intro")
        Assert.Equal("intro", Setting(UiText.EditTextValueKey, 0))
        ' A number below 1 is stored as 1; an empty text answer keeps the old text.
        Answer(Sub() window.EditNumberMenuItem.PerformClick(), "0")
        Assert.Equal("1", Setting(UiText.EditNumberValueKey, 0))
        Answer(Sub() window.EditTextMenuItem.PerformClick(), "")
        Assert.Equal("intro", Setting(UiText.EditTextValueKey, 0))
        ' Cancel keeps the stored value and number.
        Answer(Sub() window.EditNumberMenuItem.PerformClick(), "4")
        FormTesting.Answer(DialogResult.Cancel, Sub() window.EditItemMenuItem.PerformClick())
        FormTesting.Answer(DialogResult.Cancel, Sub() window.EditNumberMenuItem.PerformClick())
        Assert.Equal({"7", "4"}, {Setting(UiText.EditItemValueKey, 0), Setting(UiText.EditNumberValueKey, 0)})
    End Sub

    <Fact>
    Public Sub WindowSizeCommandsAndTheSizeKeptAcrossARestart()
        Start()
        window.Size = New Size(600, 400)
        window.HalfSizeItem.PerformClick()
        Assert.Equal(New Size(300, 200), window.Size)
        window.DoubleSizeItem.PerformClick()
        Assert.Equal(New Size(600, 400), window.Size)
        window.HalfSizeItem.PerformClick()
        Start(Globals.RegistryBase)
        Assert.Equal(New Size(300, 200), window.Size)
    End Sub

    <Fact>
    Public Sub MinimiseToTrayHidesTheWindowWithANoticeUnlessItIsOff()
        Start()
        Press(Keys.F2)
        Assert.False(window.Visible)
        Assert.True(window.TrayIcon.Visible)
        Assert.NotNull(window.TrayIcon.Icon)
        Raise(window.TrayIcon, "OnDoubleClick", EventArgs.Empty)
        Assert.True(window.Visible)
        Press(Keys.F2)
        window.RestoreSizeItem.PerformClick()
        Assert.True(window.Visible)
        window.TrayIcon.Visible = False
        Globals.SettingsStore.WriteSetting(UiText.TrayNoticeSettingKey, UiText.TrayNoticeOffValue, -1, -1, -1)
        Press(Keys.F2)
        Assert.False(window.Visible Or window.TrayIcon.Visible)
    End Sub

    <Fact>
    Public Sub RightClickedHelpItemsTakeTheKeyOfTheirSlotWhichThenRunsTheirCommand()
        Start()
        Dim capture As KeyCaptureForm = CType(GetType(MainForm3).GetField("SessionHistory2", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(window), KeyCaptureForm)
        Dim items() As ToolStripMenuItem = {window.AboutMenuItem6, window.HelpShortcutsMenuItem, window.HistoryMenuItem3}
        Dim slots() As Integer = {0, 1, 6}
        For i As Integer = 0 To 2
            Raise(items(i), "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 1, 1, 0))
            Assert.True(capture.Visible)
            Raise(capture, "OnKeyDown", New KeyEventArgs(Keys.F7 + i Or Keys.Alt))
            Run("OnUpdateTick", Nothing, EventArgs.Empty)
            Assert.Equal(CStr(Globals.KeyCodes.ComposeKeyCode(Keys.F7 + i, False, False, True)), Setting(UiText.KeyShortcutList, slots(i)))
        Next
        Press(Keys.F7 Or Keys.Alt)
        Assert.True(Shown(Of AboutForm)())
    End Sub

    ' At a first start both decks adjust by the default range (32) that start-up stores; a chosen one is kept.
    <Fact>
    Public Sub AtAFirstStartTheDecksAdjustByTheDefaultRangeAndAChosenRangeIsKept()
        Start()
        Dim base As String = Globals.RegistryBase
        Run("LoadPlayer", 0, Wav("range0"), 0, False)
        Run("LoadPlayer", 1, Wav("range1"), 0, False)
        window.ModeOneItem.PerformClick()
        window.ProgressMaximumItem.PerformClick()
        Assert.Equal(32.0, Globals.ChannelPercentages(0))
        window.AltModeThreeItem.PerformClick()
        window.SecondProgressMaximumItem.PerformClick()
        Assert.Equal(32.0, Globals.ChannelPercentages(1))
        window.FirstPreset8Item.PerformClick()
        Start(base)
        Assert.Equal({8, 32}, Globals.ChannelAdjustmentRanges.Take(2).ToArray())
        Assert.Equal("32", Setting(UiText.VolumeSettingKey, 1))
    End Sub

    <Fact>
    Public Sub HelpMenuOpensAboutBoxKeyViewerAndTrackOrganiser()
        Start()
        window.AboutMenuItem6.PerformClick()
        window.HelpShortcutsMenuItem.PerformClick()
        Answer(Sub() window.HistoryMenuItem3.PerformClick())
        Assert.True(Shown(Of AboutForm)() And Shown(Of ButtonGridForm)() And Shown(Of MainForm4)())
    End Sub

    ' The slot buttons and menu items of the deck auto-load (183), the decks' mini players (211/212) and the list's
    ' (213) run what the slots' keys run.
    <Fact>
    Public Sub SlotButtonsAndMenuItemsAutoLoadTheDecksAndOpenMiniPlayers()
        Start()
        window.MouseActionMenuItem.PerformClick()
        window.SecondDropZoneButton.PerformClick()
        Assert.True(Logged(UiText.DeckNotLoadedStart & "0" & UiText.DeckNotLoadedEnd) And Logged(UiText.DeckNotLoadedStart & "1" & UiText.DeckNotLoadedEnd))
        Dim first As String = Wav("mini0"), second As String = Wav("mini1")
        ' The auto-load picks from every list: only these two are listed.
        For Each view As ListView In Globals.PlaylistViews
            view.Items.Clear()
        Next
        Dim list As ListView = Globals.PlaylistViews(Globals.MainTabs.SelectedIndex)
        For Each file As String In {first, second}
            list.Items.Add(New ListViewItem({Path.GetFileName(file), file})).Selected = True
        Next
        For Each autoLoad As Object In {window.RefreshButton, window.ThirdMenuItem4}
            Run("UnloadPlayer", 0, True, False)
            Run("UnloadPlayer", 1, True, False)
            autoLoad.PerformClick()
            Assert.Equal({first, second}, Globals.ChannelNames.Take(2).OrderBy(Function(name) name).ToArray())
        Next
        window.DropZoneButton2.PerformClick()
        window.SecondMouseActionMenuItem.PerformClick()
        window.LoadDeckOneMenuItem.PerformClick()
        Assert.Equal(Globals.ChannelNames.Take(2).Concat({first, second}), Globals.ChannelNames.Skip(Globals.DefaultSpacing).Take(4))
    End Sub

    <Fact>
    Public Sub DeckTrackAndListSelectionGoToFreeMiniPlayers()
        Start()
        Dim track As String = Wav("deck"), first As String = Wav("first"), second As String = Wav("second")
        window.MiniPlayerButton1.PerformClick()
        Assert.Null(Globals.MiniPlayers(0))
        Run("LoadPlayer", 0, track, 0, False)
        window.MiniPlayerButton1.PerformClick()
        Assert.Equal(track, Globals.ChannelNames(Globals.DefaultSpacing))
        Dim list As ListView = Globals.PlaylistViews(Globals.MainTabs.SelectedIndex)
        For Each file As String In {first, second}
            list.Items.Add(New ListViewItem({Path.GetFileName(file), file})).Selected = True
        Next
        window.CountSelectedMenuItem.PerformClick()
        Assert.True(Globals.MiniPlayers.Take(3).All(Function(p) p IsNot Nothing AndAlso p.Visible))
        Assert.Equal({track, first, second}, Globals.ChannelNames.Skip(Globals.DefaultSpacing).Take(3).ToArray())
    End Sub

End Class
