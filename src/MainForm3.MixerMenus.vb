' Keeps the main form's mixer, level and option menus in step with Globals.SettingsStore. Each
' click writes a value to the store, and RefreshMenuChecks then reads the stored values back to
' redraw the check marks, so the menus show what the store holds. Toggling an output device also
' re-applies devices to decks 0 and 1, pushes them to the players and broadcasts a change notice
' to mini player windows. The master slider VolumeTrackBar3 is moved by buttons, level menus and
' dragging, and its handlers copy the value into Globals.DefaultDurationMs and call
' UpdatePlayerVolumes. The start and fade level menus go through confirm routines that compare
' against Globals.UpdateVersion, which is loaded when the index menus open, and may clear saved
' positions in the registry before detecting them again for loaded decks.
Option Explicit On

Partial Public Class MainForm3
    Inherits Form

    ''' <summary>
    ''' Passes the same sender and KeyEventArgs object to HandleShortcutKeyDown, so any Handled or
    ''' SuppressKeyPress it sets applies to this KeyDown event.
    ''' </summary>
    Private Sub HandleKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        HandleShortcutKeyDown(sender, e)

    End Sub

    Private Sub OnFormResize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize

        ' While Globals.AutoAdvance is set, a resize neither saves the size nor lays out the
        ' playlist buttons again.
        If Globals.AutoAdvance Then
            Exit Sub
        End If

        ' A minimized form reports its minimized dimensions, and saving them would overwrite the
        ' stored width and height. A maximized form is not excluded, so its size is saved.
        If Me.WindowState <> FormWindowState.Minimized Then
            Globals.SettingsStore.WriteSetting(UiText.FormWidthKey, Me.Width, -1, -1, -1)
            Globals.SettingsStore.WriteSetting(UiText.FormHeightKey, Me.Height, -1, -1, -1)

            ' The playlist buttons are laid out only after the new size has been stored, and this
            ' step is also skipped while the form is minimized.
            LayoutPlaylistButtons()

        End If

    End Sub

    ''' <summary>
    ''' Counts the output devices whose enabled flag is True, checking only indexes below the count
    ''' reported by ActivePlayer.
    ''' </summary>
    Private Function CountActiveOutputDevices() As Integer

        Dim INPUT_DEVICES_COUNT As Integer = ActivePlayer.GetOutputDevicesCount()

        Dim OUTPUT_DEVICES_COUNT As Integer = 0

        ' With a reported count of zero or less the loop never runs and the result is 0.
        If INPUT_DEVICES_COUNT > 0 Then

            For I As Integer = 0 To INPUT_DEVICES_COUNT - 1

                ' Example: three devices with enabled flags True, False, True give a result of 2.
                If Globals.SettingsStore.ReadSetting(UiText.OutputDeviceEnabledKey, I, -1, -1) = True Then
                    OUTPUT_DEVICES_COUNT += 1
                End If

            Next I

        End If


        Return OUTPUT_DEVICES_COUNT

    End Function

    ''' <summary>
    ''' Shows the stored choices as check marks on the output device, volume, mode and level menus.
    ''' </summary>
    Private Sub RefreshMenuChecks()
        ' Array position ties DJ_MIXER1 to index 0 through DJ_MIXER10 to index 9. All ten items
        ' are set whatever device count the player reports, and each is checked only when the
        ' enabled flag for its index reads True.
        Dim devices() As ToolStripMenuItem = {DJ_MIXER1, DJ_MIXER2, DJ_MIXER3, DJ_MIXER4, DJ_MIXER5, DJ_MIXER6, DJ_MIXER7, DJ_MIXER8, DJ_MIXER9, DJ_MIXER10}
        For index As Integer = 0 To devices.Length - 1
            devices(index).Checked = (Globals.SettingsStore.ReadSetting(UiText.OutputDeviceEnabledKey, index, -1, -1) = True)
        Next
        ' Each call passes items and values as parallel arrays, and item k is checked when the
        ' stored value equals values(k). The values array must be at least as long as items, or
        ' CheckMenuItems throws IndexOutOfRangeException.
        CheckMenuItems(UiText.Volume0Key, {Volume0MenuItem, Volume5MenuItem, Volume10MenuItem, Volume20MenuItem, Volume30MenuItem}, {0, 5, 10, 20, 30})
        CheckMenuItems(UiText.Mode0Key, {Mode0MenuItem, Mode2MenuItem, Mode4MenuItem, Mode6MenuItem, Mode8MenuItem, Mode10MenuItem}, {0, 2, 4, 6, 8, 10})
        CheckMenuItems(UiText.Level10Key, {Level10MenuItem, Level20MenuItem, Level30MenuItem, Level40MenuItem, Level50MenuItem, Level60MenuItem, Level70MenuItem, Level80MenuItem, Level90MenuItem, Level100MenuItem}, {10, 20, 30, 40, 50, 60, 70, 80, 90, 100})
        CheckMenuItems(UiText.SecondLevel0Key, {SecondLevel0MenuItem, SecondLevel10MenuItem, SecondLevel20MenuItem, SecondLevel30MenuItem, SecondLevel40MenuItem, SecondLevel50MenuItem, SecondLevel60MenuItem, SecondLevel70MenuItem, SecondLevel80MenuItem, SecondLevel90MenuItem, SecondLevel100MenuItem}, {0, 10, 20, 30, 40, 50, 60, 70, 80, 90, 100})
        ' The start-level items run from 0 to 90, while the Level menu above runs from 10 to 100.
        CheckMenuItems(UiText.ConfirmStartLevelKey, {ConfirmLevel0MenuItem, ConfirmLevel10MenuItem, ConfirmLevel20MenuItem, ConfirmLevel30MenuItem, ConfirmLevel40MenuItem, ConfirmLevel50MenuItem, ConfirmLevel60MenuItem, ConfirmLevel70MenuItem, ConfirmLevel80MenuItem, ConfirmLevel90MenuItem}, {0, 10, 20, 30, 40, 50, 60, 70, 80, 90})
        ' The Preset items are checked from the value stored under ConfirmFadeLevelKey, the key
        ' that ConfirmApplySecondaryLevel writes.
        CheckMenuItems(UiText.ConfirmFadeLevelKey, {Preset0MenuItem, Preset10MenuItem, Preset20MenuItem, Preset30MenuItem, Preset40MenuItem, Preset50MenuItem, Preset60MenuItem, Preset70MenuItem, Preset80MenuItem, Preset90MenuItem}, {0, 10, 20, 30, 40, 50, 60, 70, 80, 90})
    End Sub

    ''' <summary>
    ''' Checks the item whose value is the stored one, and clears the others.
    ''' </summary>
    Private Sub CheckMenuItems(ByVal settingKey As String, ByVal items() As ToolStripMenuItem, ByVal values() As Integer)
        ' Val reads the leading number from the stored value's text, and text that does not begin
        ' with a number yields 0. Example: a stored "20" gives 20.0, which equals the Integer 20
        ' and checks only the 20 item.
        Dim stored As Double = Val(Globals.SettingsStore.ReadSetting(settingKey, -1, -1, -1))
        For index As Integer = 0 To items.Length - 1
            ' A stored value that matches none of the values clears every item in the group, and
            ' no error is raised.
            items(index).Checked = (stored = values(index))
        Next
    End Sub

    ''' <summary>
    ''' Keeps the deck on a usable output device after the enabled devices changed.
    ''' </summary>
    Private Sub DJ_MIXER1_CONFIGMENU_CHECK(ByVal deck As Integer)
        ' Passes the deck index straight to ApplyOutputDevice. The device click handlers call it
        ' for decks 0 and 1.
        ApplyOutputDevice(deck)
    End Sub

    Private Sub SET_MIXERS_MENU_ITEMS()
        ' Forwards to SetPlayersOutputDevice. The device click handlers call it after both decks
        ' have been checked.
        SetPlayersOutputDevice()
    End Sub

    ''' <summary>
    ''' Moves the master volume slider to the stored level; its ValueChanged handler applies it.
    ''' </summary>
    Private Sub ApplyLevelNow()
        ' Math.Min and then Math.Max keep the value inside Minimum to Maximum, because
        ' TrackBar.Value throws ArgumentOutOfRangeException outside that range. With a range of 0
        ' to 100, a stored 150 becomes 100. The value is always read from Level10Key. If it equals
        ' the current value, ValueChanged does not fire and no volume update follows.
        VolumeTrackBar3.Value = Math.Max(VolumeTrackBar3.Minimum, Math.Min(CInt(Val(Globals.SettingsStore.ReadSetting(UiText.Level10Key, -1, -1, -1))), VolumeTrackBar3.Maximum))
    End Sub

    ''' <summary>
    ''' Returns the lowest device index whose active flag is True, or -1 when no flag is set or the
    ''' player reports no devices. Example: flags False, True, True return 1.
    ''' </summary>
    Private Function FindActiveOutputDevice() As Integer

        Dim INPUT_DEVICES_COUNT As Integer = ActivePlayer.GetOutputDevicesCount()

        If INPUT_DEVICES_COUNT > 0 Then

            For I As Integer = 0 To INPUT_DEVICES_COUNT - 1

                If Globals.SettingsStore.ReadSetting(UiText.OutputDeviceActiveKey, I, -1, -1) = True Then
                    Return I
                End If

            Next I

        End If

        Return -1

    End Function

    ''' <summary>
    ''' Order matters here. The store is toggled first so that the device menu and the check marks
    ''' read the new state. Then both decks are checked, the players are updated, and the broadcast
    ''' comes last, after the settings and the players already reflect the change.
    ''' </summary>
    Private Sub OnOutputDevice0Click(ByVal sender As Object, ByVal e As EventArgs) Handles DJ_MIXER1.Click

        ' Flips the flag for device 0. The following refreshes show the flag's new state.
        Globals.SettingsStore.ToggleSetting(UiText.OutputDevice0Key, 0, -1)

        RefreshOutputDeviceMenu()

        RefreshMenuChecks()

        ' Both decks 0 and 1 are passed no matter which device was toggled, because a change to
        ' the enabled devices can affect either deck.
        DJ_MIXER1_CONFIGMENU_CHECK(0)
        DJ_MIXER1_CONFIGMENU_CHECK(1)

        ' Pushes the device choices to the players only after both decks have been checked.
        SET_MIXERS_MENU_ITEMS()

        'set output device notification
        Globals.CommandQueue.BroadcastCommand(Globals.AppCommand.MiniPlayer_OutputDeviceChangeNotification, Globals.WindowKind.MiniPlayer_DJ, "", "", "", "", "")

    End Sub

    ''' <summary>
    ''' Runs the same sequence as the device 0 handler, for DJ_MIXER2 and device index 1.
    ''' </summary>
    Private Sub OnOutputDevice1Click(ByVal sender As Object, ByVal e As EventArgs) Handles DJ_MIXER2.Click

        Globals.SettingsStore.ToggleSetting(UiText.OutputDevice1Key, 1, -1)

        RefreshOutputDeviceMenu()

        RefreshMenuChecks()

        DJ_MIXER1_CONFIGMENU_CHECK(0)
        DJ_MIXER1_CONFIGMENU_CHECK(1)

        SET_MIXERS_MENU_ITEMS()

        'set output device notification
        Globals.CommandQueue.BroadcastCommand(Globals.AppCommand.MiniPlayer_OutputDeviceChangeNotification, Globals.WindowKind.MiniPlayer_DJ, "", "", "", "", "")

    End Sub

    ''' <summary>
    ''' Runs the same sequence for DJ_MIXER3 and device index 2.
    ''' </summary>
    Private Sub OnOutputDevice2Click(ByVal sender As Object, ByVal e As EventArgs) Handles DJ_MIXER3.Click

        Globals.SettingsStore.ToggleSetting(UiText.OutputDevice2Key, 2, -1)

        RefreshOutputDeviceMenu()

        RefreshMenuChecks()

        DJ_MIXER1_CONFIGMENU_CHECK(0)
        DJ_MIXER1_CONFIGMENU_CHECK(1)

        SET_MIXERS_MENU_ITEMS()

        'set output device notification
        Globals.CommandQueue.BroadcastCommand(Globals.AppCommand.MiniPlayer_OutputDeviceChangeNotification, Globals.WindowKind.MiniPlayer_DJ, "", "", "", "", "")

    End Sub

    ''' <summary>
    ''' Runs the same sequence for DJ_MIXER4 and device index 3.
    ''' </summary>
    Private Sub OnOutputDevice3Click(ByVal sender As Object, ByVal e As EventArgs) Handles DJ_MIXER4.Click

        Globals.SettingsStore.ToggleSetting(UiText.OutputDevice3Key, 3, -1)

        RefreshOutputDeviceMenu()

        RefreshMenuChecks()

        DJ_MIXER1_CONFIGMENU_CHECK(0)
        DJ_MIXER1_CONFIGMENU_CHECK(1)

        SET_MIXERS_MENU_ITEMS()

        'set output device notification
        Globals.CommandQueue.BroadcastCommand(Globals.AppCommand.MiniPlayer_OutputDeviceChangeNotification, Globals.WindowKind.MiniPlayer_DJ, "", "", "", "", "")

    End Sub

    ''' <summary>
    ''' Runs the same sequence for DJ_MIXER5 and device index 4.
    ''' </summary>
    Private Sub OnOutputDevice4Click(ByVal sender As Object, ByVal e As EventArgs) Handles DJ_MIXER5.Click

        Globals.SettingsStore.ToggleSetting(UiText.OutputDevice4Key, 4, -1)

        RefreshOutputDeviceMenu()

        RefreshMenuChecks()

        DJ_MIXER1_CONFIGMENU_CHECK(0)
        DJ_MIXER1_CONFIGMENU_CHECK(1)

        SET_MIXERS_MENU_ITEMS()

        'set output device notification
        Globals.CommandQueue.BroadcastCommand(Globals.AppCommand.MiniPlayer_OutputDeviceChangeNotification, Globals.WindowKind.MiniPlayer_DJ, "", "", "", "", "")

    End Sub

    ''' <summary>
    ''' Runs the same sequence for DJ_MIXER6 and device index 5.
    ''' </summary>
    Private Sub OnOutputDevice5Click(ByVal sender As Object, ByVal e As EventArgs) Handles DJ_MIXER6.Click

        Globals.SettingsStore.ToggleSetting(UiText.OutputDevice5Key, 5, -1)

        RefreshOutputDeviceMenu()

        RefreshMenuChecks()

        DJ_MIXER1_CONFIGMENU_CHECK(0)
        DJ_MIXER1_CONFIGMENU_CHECK(1)

        SET_MIXERS_MENU_ITEMS()

        'set output device notification
        Globals.CommandQueue.BroadcastCommand(Globals.AppCommand.MiniPlayer_OutputDeviceChangeNotification, Globals.WindowKind.MiniPlayer_DJ, "", "", "", "", "")

    End Sub

    ''' <summary>
    ''' Runs the same sequence for DJ_MIXER7 and device index 6.
    ''' </summary>
    Private Sub OnOutputDevice6Click(ByVal sender As Object, ByVal e As EventArgs) Handles DJ_MIXER7.Click

        Globals.SettingsStore.ToggleSetting(UiText.OutputDevice6Key, 6, -1)

        RefreshOutputDeviceMenu()

        RefreshMenuChecks()

        DJ_MIXER1_CONFIGMENU_CHECK(0)
        DJ_MIXER1_CONFIGMENU_CHECK(1)

        SET_MIXERS_MENU_ITEMS()

        'set output device notification
        Globals.CommandQueue.BroadcastCommand(Globals.AppCommand.MiniPlayer_OutputDeviceChangeNotification, Globals.WindowKind.MiniPlayer_DJ, "", "", "", "", "")

    End Sub

    ''' <summary>
    ''' Runs the same sequence for DJ_MIXER8 and device index 7.
    ''' </summary>
    Private Sub OnOutputDevice7Click(ByVal sender As Object, ByVal e As EventArgs) Handles DJ_MIXER8.Click

        Globals.SettingsStore.ToggleSetting(UiText.OutputDevice7Key, 7, -1)

        RefreshOutputDeviceMenu()

        RefreshMenuChecks()

        DJ_MIXER1_CONFIGMENU_CHECK(0)
        DJ_MIXER1_CONFIGMENU_CHECK(1)

        SET_MIXERS_MENU_ITEMS()

        'set output device notification
        Globals.CommandQueue.BroadcastCommand(Globals.AppCommand.MiniPlayer_OutputDeviceChangeNotification, Globals.WindowKind.MiniPlayer_DJ, "", "", "", "", "")

    End Sub

    ''' <summary>
    ''' Runs the same sequence for DJ_MIXER9 and device index 8.
    ''' </summary>
    Private Sub OnOutputDevice8Click(ByVal sender As Object, ByVal e As EventArgs) Handles DJ_MIXER9.Click

        Globals.SettingsStore.ToggleSetting(UiText.OutputDevice8Key, 8, -1)

        RefreshOutputDeviceMenu()

        RefreshMenuChecks()

        DJ_MIXER1_CONFIGMENU_CHECK(0)
        DJ_MIXER1_CONFIGMENU_CHECK(1)

        SET_MIXERS_MENU_ITEMS()

        'set output device notification
        Globals.CommandQueue.BroadcastCommand(Globals.AppCommand.MiniPlayer_OutputDeviceChangeNotification, Globals.WindowKind.MiniPlayer_DJ, "", "", "", "", "")

    End Sub

    ''' <summary>
    ''' Runs the same sequence for DJ_MIXER10 and device index 9.
    ''' </summary>
    Private Sub OnOutputDevice9Click(ByVal sender As Object, ByVal e As EventArgs) Handles DJ_MIXER10.Click

        Globals.SettingsStore.ToggleSetting(UiText.OutputDevice9Key, 9, -1)

        RefreshOutputDeviceMenu()

        RefreshMenuChecks()

        DJ_MIXER1_CONFIGMENU_CHECK(0)
        DJ_MIXER1_CONFIGMENU_CHECK(1)

        SET_MIXERS_MENU_ITEMS()

        'set output device notification
        Globals.CommandQueue.BroadcastCommand(Globals.AppCommand.MiniPlayer_OutputDeviceChangeNotification, Globals.WindowKind.MiniPlayer_DJ, "", "", "", "", "")

    End Sub

    ''' <summary>
    ''' Each volume handler stores its fixed number under its own key and then redraws all menu
    ''' checks. The volume handlers do not touch the players.
    ''' </summary>
    Private Sub OnVolume0Click(ByVal sender As Object, ByVal e As EventArgs) Handles Volume0MenuItem.Click

        Globals.SettingsStore.WriteSetting(UiText.Volume0Key, 0, -1, -1, -1)
        RefreshMenuChecks()

    End Sub

    Private Sub OnVolume5Click(ByVal sender As Object, ByVal e As EventArgs) Handles Volume5MenuItem.Click

        Globals.SettingsStore.WriteSetting(UiText.Volume5Key, 5, -1, -1, -1)
        RefreshMenuChecks()

    End Sub

    Private Sub OnVolume10Click(ByVal sender As Object, ByVal e As EventArgs) Handles Volume10MenuItem.Click

        Globals.SettingsStore.WriteSetting(UiText.Volume10Key, 10, -1, -1, -1)
        RefreshMenuChecks()

    End Sub

    Private Sub OnVolume20Click(ByVal sender As Object, ByVal e As EventArgs) Handles Volume20MenuItem.Click

        Globals.SettingsStore.WriteSetting(UiText.Volume20Key, 20, -1, -1, -1)
        RefreshMenuChecks()

    End Sub

    Private Sub OnVolume30Click(ByVal sender As Object, ByVal e As EventArgs) Handles Volume30MenuItem.Click

        Globals.SettingsStore.WriteSetting(UiText.Volume30Key, 30, -1, -1, -1)
        RefreshMenuChecks()

    End Sub

    ''' <summary>
    ''' Three controls share this handler, and each calls AutoLoadDecks with True.
    ''' </summary>
    Private Sub OnEnableModeClick(ByVal sender As Object, ByVal e As EventArgs) Handles EnableModeMenuItem.Click, RefreshButton.Click, ThirdMenuItem4.Click

        AutoLoadDecks(True)

    End Sub

    ''' <summary>
    ''' Each mode handler stores its number, redraws the checks and resets Globals.CursorPosition to
    ''' 0. The reset also happens when the already-checked mode is chosen again.
    ''' </summary>
    Private Sub OnMode0Click(ByVal sender As Object, ByVal e As EventArgs) Handles Mode0MenuItem.Click

        Globals.SettingsStore.WriteSetting(UiText.Mode0Key, 0, -1, -1, -1)
        RefreshMenuChecks()
        Globals.CursorPosition = 0

    End Sub

    Private Sub OnMode2Click(ByVal sender As Object, ByVal e As EventArgs) Handles Mode2MenuItem.Click

        Globals.SettingsStore.WriteSetting(UiText.Mode2Key, 2, -1, -1, -1)
        RefreshMenuChecks()
        Globals.CursorPosition = 0

    End Sub

    Private Sub OnMode4Click(ByVal sender As Object, ByVal e As EventArgs) Handles Mode4MenuItem.Click

        Globals.SettingsStore.WriteSetting(UiText.Mode4Key, 4, -1, -1, -1)
        RefreshMenuChecks()
        Globals.CursorPosition = 0

    End Sub

    Private Sub OnMode6Click(ByVal sender As Object, ByVal e As EventArgs) Handles Mode6MenuItem.Click

        Globals.SettingsStore.WriteSetting(UiText.Mode6Key, 6, -1, -1, -1)
        RefreshMenuChecks()
        Globals.CursorPosition = 0

    End Sub

    Private Sub OnMode8Click(ByVal sender As Object, ByVal e As EventArgs) Handles Mode8MenuItem.Click

        Globals.SettingsStore.WriteSetting(UiText.Mode8Key, 8, -1, -1, -1)
        RefreshMenuChecks()
        Globals.CursorPosition = 0

    End Sub

    Private Sub OnMode10Click(ByVal sender As Object, ByVal e As EventArgs) Handles Mode10MenuItem.Click

        Globals.SettingsStore.WriteSetting(UiText.Mode10Key, 10, -1, -1, -1)
        RefreshMenuChecks()
        Globals.CursorPosition = 0

    End Sub

    ''' <summary>
    ''' Forwards to OnEnableModeClick with the same arguments, so this submenu item behaves like the
    ''' three controls handled there.
    ''' </summary>
    Private Sub OnEnableModeMenuClick(ByVal sender As Object, ByVal e As EventArgs) Handles EnableModeSubMenuItem.Click

        OnEnableModeClick(sender, e)

    End Sub

    ''' <summary>
    ''' Loads the stored primary index into Globals.UpdateVersion each time the dropdown opens. The
    ''' confirm routines compare a clicked level against that value before doing anything.
    ''' </summary>
    Private Sub LoadPrimaryIndex(ByVal sender As Object, ByVal e As EventArgs) Handles PrimaryIndexMenu.DropDownOpened

        ' CInt raises an exception if the stored value cannot be converted. This differs from the
        ' Val calls elsewhere in this class, which yield 0 instead.
        Globals.UpdateVersion = CInt(Globals.SettingsStore.ReadSetting(UiText.PrimaryIndexKey, -1, -1, -1))

    End Sub

    ''' <summary>
    ''' Writes the same global as the primary menu, so whichever index menu opened last sets the
    ''' value that the confirm routines compare against.
    ''' </summary>
    Private Sub LoadSecondaryIndex(ByVal sender As Object, ByVal e As EventArgs) Handles SecondaryIndexMenu.DropDownOpened

        Globals.UpdateVersion = CInt(Globals.SettingsStore.ReadSetting(UiText.SecondaryIndexKey, -1, -1, -1))

    End Sub

    ''' <summary>
    ''' These toggle handlers run the commands of key slots 12 to 16 from the buttons and menu items
    ''' that carry those slots.
    ''' </summary>
    Private Sub OnRepeatToggle(ByVal sender As Object, ByVal e As EventArgs) Handles QuitButton.Click, QuitMenuItem.Click

        ' QuitButton and QuitMenuItem end up calling DisplayPlayerButtonNotReadyMsg with True.
        OnRepeatEnable(sender, e)

    End Sub

    Private Sub OnShuffleToggle(ByVal sender As Object, ByVal e As EventArgs) Handles SaveDeckButton.Click, SaveDeckMenuItem.Click

        ' SaveDeckButton and SaveDeckMenuItem end up calling DisplayPauseButtonMsg with True.
        OnShuffleEnable(sender, e)

    End Sub

    Private Sub OnMuteToggle(ByVal sender As Object, ByVal e As EventArgs) Handles LogToggleButton.Click, LogToggleMenuItem.Click

        ' LogToggleButton and LogToggleMenuItem end up calling SwitchPlayers.
        OnMuteEnable(sender, e)

    End Sub

    Private Sub OnPauseToggle(ByVal sender As Object, ByVal e As EventArgs) Handles CrossBpmButton.Click, CrossBpmMenuItem.Click

        ' CrossBpmButton and CrossBpmMenuItem end up calling TogglePause.
        OnPauseEnable(sender, e)

    End Sub

    Private Sub OnStopToggle(ByVal sender As Object, ByVal e As EventArgs) Handles BpmDiffButton.Click, BpmDiffMenuItem.Click

        ' BpmDiffButton and BpmDiffMenuItem end up calling ToggleCrossfade.
        OnStopEnable(sender, e)

    End Sub

    ''' <summary>
    ''' Dragging the slider raises both Scroll and ValueChanged, so this step and the one in
    ''' OnTrackBarValueChanged both run for one change.
    ''' </summary>
    Private Sub OnTrackBarScroll(ByVal sender As Object, ByVal e As EventArgs) Handles VolumeTrackBar3.Scroll

        Globals.DefaultDurationMs = VolumeTrackBar3.Value

        UpdatePlayerVolumes()

    End Sub

    Private Sub OnTrackBarResetClick(ByVal sender As Object, ByVal e As EventArgs) Handles DJ_MIXER1_TRACKBARZERO.Click

        ' ValueChanged applies the new value when it differs from the current one.
        VolumeTrackBar3.Value = 0

    End Sub

    Private Sub OnTrackBarMaxClick(ByVal sender As Object, ByVal e As EventArgs) Handles DJ_MIXER1_TRACKBARMAXIMUM.Click

        ' Jumps to the slider's Maximum. ValueChanged then copies the value and updates the
        ' volumes.
        VolumeTrackBar3.Value = VolumeTrackBar3.Maximum

    End Sub

    Private Sub OnTrackBarIncreaseClick(ByVal sender As Object, ByVal e As EventArgs) Handles DJ_MIXER1_TRACKBARTENUP.Click

        ' Steps up by 10 and clamps at Maximum, because a value above Maximum would throw.
        ' Example: with Maximum 100, a value of 95 becomes 105 and is clamped to 100.
        Dim VALUE As Integer = VolumeTrackBar3.Value

        VALUE += 10

        If VALUE > VolumeTrackBar3.Maximum Then
            VALUE = VolumeTrackBar3.Maximum
        End If

        VolumeTrackBar3.Value = VALUE

    End Sub


    Private Sub OnTrackBarDecreaseClick(ByVal sender As Object, ByVal e As EventArgs) Handles DJ_MIXER1_TRACKBARTENDOWN.Click

        ' Steps down by 10 and clamps at Minimum. Example: with Minimum 0, a value of 5 becomes -5
        ' and is clamped to 0.
        Dim VALUE As Integer = VolumeTrackBar3.Value

        VALUE -= 10
        If VALUE < VolumeTrackBar3.Minimum Then
            VALUE = VolumeTrackBar3.Minimum
        End If

        VolumeTrackBar3.Value = VALUE

    End Sub

    ''' <summary>
    ''' Every change to VolumeTrackBar3's Value arrives here, whether it came from a button, from
    ''' ApplyLevelNow or from dragging.
    ''' </summary>
    Private Sub OnTrackBarValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles VolumeTrackBar3.ValueChanged

        Globals.DefaultDurationMs = VolumeTrackBar3.Value

        UpdatePlayerVolumes()


    End Sub


    ''' <summary>
    ''' Has no Handles clause, so it runs only when subscribed with AddHandler. The position of the
    ''' clicked item in Globals.MainContextMenu is used both as the stored tab and as the tab index,
    ''' so the menu items must be in the same order as the tabs in Globals.MainTabs.
    ''' </summary>
    Private Sub OnToolStripItemClick2(ByVal sender As Object, ByVal e As EventArgs)

        Dim OUTPUT_DEVICE_SELECTED_INDEX As Integer
        ' CType throws InvalidCastException if the sender is not a ToolStripItem.
        Dim ITEM As ToolStripItem = CType(sender, ToolStripItem)

        ' IndexOf returns -1 when the item is not among the context menu's items.
        OUTPUT_DEVICE_SELECTED_INDEX = Globals.MainContextMenu.Items.IndexOf(ITEM)

        ' The selection is stored before the refreshes run, so that they read it. The visible tab
        ' is switched last.
        Globals.SettingsStore.WriteSetting(UiText.SelectedTabKey, OUTPUT_DEVICE_SELECTED_INDEX, -1, -1, -1)

        RefreshCheckBoxes()
        UpdateSelectionSummary()
        TabCheck()

        Globals.MainTabs.SelectedIndex = OUTPUT_DEVICE_SELECTED_INDEX

    End Sub

    Private Sub OnOptionCheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles OptionCheckBox.CheckedChanged

        ' Stores the checkbox state first so that the refreshes and the message choice below read
        ' the new value.
        Globals.SettingsStore.WriteSetting(UiText.OptionKey, OptionCheckBox.Checked, -1, -1, -1)

        RefreshCheckBoxes()
        RefreshMenuChecks()
        UpdateSelectionSummary()

        ' While Globals.IsBusy is set, the state is still stored and the checks still refresh, but
        ' no message is logged.
        If Not Globals.IsBusy Then

            ' The message is chosen by reading OptionReadKey after the write, not from
            ' OptionCheckBox.Checked directly.
            If Globals.SettingsStore.ReadSetting(UiText.OptionReadKey, -1, -1, -1) = True Then
                QueueLogMessage(UiText.OptionOnMessage)

            Else

                QueueLogMessage(UiText.OptionOffMessage)

            End If

        End If

    End Sub

    Private Sub OnFlagCheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles FlagCheckBox.CheckedChanged

        ' Passes the checkbox state and True straight to ApplyPlaybackState, without writing to
        ' the store here.
        ApplyPlaybackState(FlagCheckBox.Checked, True)

    End Sub

    Private Sub OnSecondOptionCheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SecondOptionCheckBox.CheckedChanged

        ' Follows the same pattern as OnOptionCheckedChanged, except that UpdateSelectionSummary
        ' is not called.
        Globals.SettingsStore.WriteSetting(UiText.SecondOptionKey, SecondOptionCheckBox.Checked, -1, -1, -1)

        RefreshCheckBoxes()
        RefreshMenuChecks()

        If Not Globals.IsBusy Then

            If Globals.SettingsStore.ReadSetting(UiText.SecondOptionReadKey, -1, -1, -1) = True Then
                QueueLogMessage(UiText.SecondOptionOnMessage)

            Else

                QueueLogMessage(UiText.SecondOptionOffMessage)

            End If

        End If

    End Sub

    Private Sub OnPrimaryModeClick(ByVal sender As Object, ByVal e As EventArgs) Handles PlayPauseButton.Click, PlayPauseMenuItem.Click

        ' Flips the stored mode and then logs the on or off message from the value read back.
        ' There is no IsBusy check, so every click logs a message.
        Globals.SettingsStore.ToggleSetting(UiText.PrimaryModeKey, -1, -1)

        RefreshMenuChecks()
        RefreshCheckBoxes()

        If Globals.SettingsStore.ReadSetting(UiText.PrimaryModeReadKey, -1, -1, -1) = True Then
            QueueLogMessage(UiText.PrimaryModeOnMessage)
        Else
            QueueLogMessage(UiText.PrimaryModeOffMessage)
        End If

    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only when subscribed with AddHandler. Otherwise it mirrors
    ''' OnPrimaryModeClick and also calls UpdateSelectionSummary.
    ''' </summary>
    Private Sub OnSecondaryModeClick(ByVal sender As Object, ByVal e As EventArgs)

        Globals.SettingsStore.ToggleSetting(UiText.SecondaryModeKey, -1, -1)

        RefreshCheckBoxes()
        RefreshMenuChecks()
        UpdateSelectionSummary()

        If Globals.SettingsStore.ReadSetting(UiText.SecondaryModeReadKey, -1, -1, -1) = True Then
            QueueLogMessage(UiText.SecondaryModeOnMessage)
        Else
            QueueLogMessage(UiText.SecondaryModeOffMessage)
        End If

    End Sub

    Private Sub OnFlagButtonClick(ByVal sender As Object, ByVal e As EventArgs) Handles CueButton.Click, CueMenuItem.Click

        Globals.SettingsStore.ToggleSetting(UiText.FlagKey, -1, -1)

        ' The toggled value is read back and converted with CBool. CBool throws if the stored
        ' value cannot be read as a Boolean.
        ApplyPlaybackState(CBool(Globals.SettingsStore.ReadSetting(UiText.FlagReadKey, -1, -1, -1)), True)

    End Sub

    Private Sub OnRepeatEnable(ByVal sender As Object, ByVal e As EventArgs)

        ' Reached from OnRepeatToggle.
        DisplayPlayerButtonNotReadyMsg(True)

    End Sub

    Private Sub OnShuffleEnable(ByVal sender As Object, ByVal e As EventArgs)

        ' Reached from OnShuffleToggle.
        DisplayPauseButtonMsg(True)

    End Sub

    Private Sub OnMuteEnable(ByVal sender As Object, ByVal e As EventArgs)

        ' Reached from OnMuteToggle.
        SwitchPlayers()

    End Sub

    Private Sub OnPauseEnable(ByVal sender As Object, ByVal e As EventArgs)

        ' Reached from OnPauseToggle.
        TogglePause()

    End Sub

    Private Sub OnStopEnable(ByVal sender As Object, ByVal e As EventArgs)

        ' Reached from OnStopToggle.
        ToggleCrossfade()

    End Sub

    ''' <summary>
    ''' Each level handler stores its number, moves the slider at once only when its own check key
    ''' reads True, redraws the checks and then logs. ApplyLevelNow reads the value under Level10Key
    ''' whichever handler calls it.
    ''' </summary>
    Private Sub OnPlayClick(ByVal sender As Object, ByVal e As EventArgs) Handles Level10MenuItem.Click

        Globals.SettingsStore.WriteSetting(UiText.Level10Key, 10, -1, -1, -1)

        If Globals.SettingsStore.ReadSetting(UiText.Level10CheckKey, -1, -1, -1) = True Then
            ApplyLevelNow()
        End If

        RefreshMenuChecks()
        QueueLogMessage(UiText.Level10Message)

    End Sub

    Private Sub OnNextClick2(ByVal sender As Object, ByVal e As EventArgs) Handles Level20MenuItem.Click

        ' Same pattern for 20, gated by Level20CheckKey.
        Globals.SettingsStore.WriteSetting(UiText.Level20Key, 20, -1, -1, -1)

        If Globals.SettingsStore.ReadSetting(UiText.Level20CheckKey, -1, -1, -1) = True Then
            ApplyLevelNow()
        End If

        RefreshMenuChecks()
        QueueLogMessage(UiText.Level20Message)

    End Sub

    Private Sub OnPreviousClick2(ByVal sender As Object, ByVal e As EventArgs) Handles Level30MenuItem.Click

        ' Same pattern for 30, gated by Level30CheckKey.
        Globals.SettingsStore.WriteSetting(UiText.Level30Key, 30, -1, -1, -1)

        If Globals.SettingsStore.ReadSetting(UiText.Level30CheckKey, -1, -1, -1) = True Then
            ApplyLevelNow()
        End If

        RefreshMenuChecks()
        QueueLogMessage(UiText.Level30Message)

    End Sub

    Private Sub OnRewindClick(ByVal sender As Object, ByVal e As EventArgs) Handles Level40MenuItem.Click

        ' Same pattern for 40, gated by Level40CheckKey.
        Globals.SettingsStore.WriteSetting(UiText.Level40Key, 40, -1, -1, -1)

        If Globals.SettingsStore.ReadSetting(UiText.Level40CheckKey, -1, -1, -1) = True Then
            ApplyLevelNow()
        End If

        RefreshMenuChecks()
        QueueLogMessage(UiText.Level40Message)

    End Sub

    Private Sub OnForwardClick(ByVal sender As Object, ByVal e As EventArgs) Handles Level50MenuItem.Click

        ' Same pattern for 50, gated by Level50CheckKey.
        Globals.SettingsStore.WriteSetting(UiText.Level50Key, 50, -1, -1, -1)

        If Globals.SettingsStore.ReadSetting(UiText.Level50CheckKey, -1, -1, -1) = True Then
            ApplyLevelNow()
        End If

        RefreshMenuChecks()
        QueueLogMessage(UiText.Level50Message)

    End Sub

    Private Sub OnSeekClick(ByVal sender As Object, ByVal e As EventArgs) Handles Level60MenuItem.Click

        ' Same pattern for 60, gated by Level60CheckKey.
        Globals.SettingsStore.WriteSetting(UiText.Level60Key, 60, -1, -1, -1)

        If Globals.SettingsStore.ReadSetting(UiText.Level60CheckKey, -1, -1, -1) = True Then
            ApplyLevelNow()
        End If

        RefreshMenuChecks()
        QueueLogMessage(UiText.Level60Message)

    End Sub

    Private Sub OnJumpClick(ByVal sender As Object, ByVal e As EventArgs) Handles Level70MenuItem.Click

        ' Same pattern for 70, gated by Level70CheckKey.
        Globals.SettingsStore.WriteSetting(UiText.Level70Key, 70, -1, -1, -1)

        If Globals.SettingsStore.ReadSetting(UiText.Level70CheckKey, -1, -1, -1) = True Then
            ApplyLevelNow()
        End If

        RefreshMenuChecks()
        QueueLogMessage(UiText.Level70Message)

    End Sub

    Private Sub OnLoopClick(ByVal sender As Object, ByVal e As EventArgs) Handles Level80MenuItem.Click

        ' Same pattern for 80, gated by Level80CheckKey.
        Globals.SettingsStore.WriteSetting(UiText.Level80Key, 80, -1, -1, -1)

        If Globals.SettingsStore.ReadSetting(UiText.Level80CheckKey, -1, -1, -1) = True Then
            ApplyLevelNow()
        End If

        RefreshMenuChecks()
        QueueLogMessage(UiText.Level80Message)

    End Sub

    Private Sub OnShowClick(ByVal sender As Object, ByVal e As EventArgs) Handles Level90MenuItem.Click

        ' Same pattern for 90, gated by Level90CheckKey.
        Globals.SettingsStore.WriteSetting(UiText.Level90Key, 90, -1, -1, -1)

        If Globals.SettingsStore.ReadSetting(UiText.Level90CheckKey, -1, -1, -1) = True Then
            ApplyLevelNow()
        End If

        RefreshMenuChecks()
        QueueLogMessage(UiText.Level90Message)

    End Sub

    Private Sub OnHideClick(ByVal sender As Object, ByVal e As EventArgs) Handles Level100MenuItem.Click

        ' Same pattern for 100, gated by Level100CheckKey.
        Globals.SettingsStore.WriteSetting(UiText.Level100Key, 100, -1, -1, -1)

        If Globals.SettingsStore.ReadSetting(UiText.Level100CheckKey, -1, -1, -1) = True Then
            ApplyLevelNow()
        End If

        RefreshMenuChecks()
        QueueLogMessage(UiText.Level100Message)

    End Sub

    ''' <summary>
    ''' The second-level handlers store their number, redraw the checks and log, but leave the
    ''' slider and the players untouched.
    ''' </summary>
    Private Sub OnZeroClick(ByVal sender As Object, ByVal e As EventArgs) Handles SecondLevel0MenuItem.Click

        Globals.SettingsStore.WriteSetting(UiText.SecondLevel0Key, 0, -1, -1, -1)
        RefreshMenuChecks()
        QueueLogMessage(UiText.SecondLevel0Message)

    End Sub

    Private Sub OnTenClick(ByVal sender As Object, ByVal e As EventArgs) Handles SecondLevel10MenuItem.Click

        Globals.SettingsStore.WriteSetting(UiText.SecondLevel10Key, 10, -1, -1, -1)
        RefreshMenuChecks()
        QueueLogMessage(UiText.SecondLevel10Message)

    End Sub

    Private Sub OnTwentyClick(ByVal sender As Object, ByVal e As EventArgs) Handles SecondLevel20MenuItem.Click

        Globals.SettingsStore.WriteSetting(UiText.SecondLevel20Key, 20, -1, -1, -1)
        RefreshMenuChecks()
        QueueLogMessage(UiText.SecondLevel20Message)

    End Sub

    Private Sub OnThirtyClick(ByVal sender As Object, ByVal e As EventArgs) Handles SecondLevel30MenuItem.Click

        Globals.SettingsStore.WriteSetting(UiText.SecondLevel30Key, 30, -1, -1, -1)
        RefreshMenuChecks()
        QueueLogMessage(UiText.SecondLevel30Message)

    End Sub

    Private Sub OnFortyClick(ByVal sender As Object, ByVal e As EventArgs) Handles SecondLevel40MenuItem.Click

        Globals.SettingsStore.WriteSetting(UiText.SecondLevel40Key, 40, -1, -1, -1)
        RefreshMenuChecks()
        QueueLogMessage(UiText.SecondLevel40Message)

    End Sub

    Private Sub OnFiftyClick(ByVal sender As Object, ByVal e As EventArgs) Handles SecondLevel50MenuItem.Click

        Globals.SettingsStore.WriteSetting(UiText.SecondLevel50Key, 50, -1, -1, -1)
        RefreshMenuChecks()
        QueueLogMessage(UiText.SecondLevel50Message)

    End Sub

    Private Sub OnSixtyClick(ByVal sender As Object, ByVal e As EventArgs) Handles SecondLevel60MenuItem.Click

        Globals.SettingsStore.WriteSetting(UiText.SecondLevel60Key, 60, -1, -1, -1)
        RefreshMenuChecks()
        QueueLogMessage(UiText.SecondLevel60Message)

    End Sub

    Private Sub OnSeventyClick(ByVal sender As Object, ByVal e As EventArgs) Handles SecondLevel70MenuItem.Click

        Globals.SettingsStore.WriteSetting(UiText.SecondLevel70Key, 70, -1, -1, -1)
        RefreshMenuChecks()
        QueueLogMessage(UiText.SecondLevel70Message)

    End Sub

    Private Sub OnEightyClick(ByVal sender As Object, ByVal e As EventArgs) Handles SecondLevel80MenuItem.Click

        Globals.SettingsStore.WriteSetting(UiText.SecondLevel80Key, 80, -1, -1, -1)
        RefreshMenuChecks()
        QueueLogMessage(UiText.SecondLevel80Message)

    End Sub

    Private Sub OnNinetyClick(ByVal sender As Object, ByVal e As EventArgs) Handles SecondLevel90MenuItem.Click

        Globals.SettingsStore.WriteSetting(UiText.SecondLevel90Key, 90, -1, -1, -1)
        RefreshMenuChecks()
        QueueLogMessage(UiText.SecondLevel90Message)

    End Sub

    Private Sub OnHundredClick(ByVal sender As Object, ByVal e As EventArgs) Handles SecondLevel100MenuItem.Click

        Globals.SettingsStore.WriteSetting(UiText.SecondLevel100Key, 100, -1, -1, -1)
        RefreshMenuChecks()
        QueueLogMessage(UiText.SecondLevel100Message)

    End Sub

    ''' <summary>
    ''' Asks before applying a new start level, because saved start positions were taken under the
    ''' old one. Nothing happens when LEVEL equals Globals.UpdateVersion, which the index menus
    ''' refresh each time they open. The prompt appears only when saved positions exist; with zero
    ''' saved entries the new level is applied without asking.
    ''' </summary>
    Private Sub ConfirmApplyLevel(ByVal LEVEL As Integer)

        ' The count is read before the level comparison, so the registry is queried even when the
        ' click changes nothing.
        Dim ENTRY_COUNT As Integer = Globals.Registry.GetValueCount(Globals.RegistryRootKey, Globals.StartPositionKey)

        If Not (LEVEL = Globals.UpdateVersion) Then

            Dim RESULT As MsgBoxResult = MsgBoxResult.Yes

            ' Example: with 3 saved entries and LEVEL 40, the prompt reads Prompt1, then "3", then
            ' the plural form of the entry word for 3, then Prompt2, then "40", then Prompt3.
            ' Choosing No leaves the registry and the stored level unchanged.
            If ENTRY_COUNT > 0 Then RESULT = MsgBox(UiText.ConfirmStartPrompt1 & CStr(ENTRY_COUNT) & Globals.Utility.Pluralise(UiText.ConfirmStartEntryWord, ENTRY_COUNT) & UiText.ConfirmStartPrompt2 & CStr(LEVEL) & UiText.ConfirmStartPrompt3, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, UiText.ConfirmStartTitle)

            If RESULT = MsgBoxResult.Yes Then

                ' The old saved positions are removed before the new level is stored, so no
                ' position taken under the previous level survives.
                Globals.Registry.DeleteRegistryKey(Globals.RegistryRootKey, Globals.StartPositionKey)
                Globals.SettingsStore.WriteSetting(UiText.ConfirmStartLevelKey, LEVEL, -1, -1, -1)

                RefreshMenuChecks()

                ' Example: LEVEL 40 appends "40%" to the message text.
                QueueLogMessage(UiText.ConfirmStartMessage & CStr(LEVEL) & "%")

                ' Only decks that report being loaded are detected again. False is passed for each
                ' deck.
                If IsDeckLoaded(0) Then
                    DetectStartPosition(0, False)
                End If

                If IsDeckLoaded(1) Then
                    DetectStartPosition(1, False)
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Each of these handlers passes a fixed level from 0 to 90, in steps of 10, to
    ''' ConfirmApplyLevel.
    ''' </summary>
    Private Sub OnConfirmLevel0Click(ByVal sender As Object, ByVal e As EventArgs) Handles ConfirmLevel0MenuItem.Click
        ConfirmApplyLevel(0)
    End Sub

    Private Sub OnConfirmLevel10Click(ByVal sender As Object, ByVal e As EventArgs) Handles ConfirmLevel10MenuItem.Click
        ConfirmApplyLevel(10)
    End Sub

    Private Sub OnConfirmLevel20Click(ByVal sender As Object, ByVal e As EventArgs) Handles ConfirmLevel20MenuItem.Click
        ConfirmApplyLevel(20)
    End Sub

    Private Sub OnConfirmLevel30Click(ByVal sender As Object, ByVal e As EventArgs) Handles ConfirmLevel30MenuItem.Click
        ConfirmApplyLevel(30)
    End Sub

    Private Sub OnConfirmLevel40Click(ByVal sender As Object, ByVal e As EventArgs) Handles ConfirmLevel40MenuItem.Click
        ConfirmApplyLevel(40)
    End Sub

    Private Sub OnConfirmLevel50Click(ByVal sender As Object, ByVal e As EventArgs) Handles ConfirmLevel50MenuItem.Click
        ConfirmApplyLevel(50)
    End Sub

    Private Sub OnConfirmLevel60Click(ByVal sender As Object, ByVal e As EventArgs) Handles ConfirmLevel60MenuItem.Click
        ConfirmApplyLevel(60)
    End Sub

    Private Sub OnConfirmLevel70Click(ByVal sender As Object, ByVal e As EventArgs) Handles ConfirmLevel70MenuItem.Click
        ConfirmApplyLevel(70)
    End Sub

    Private Sub OnConfirmLevel80Click(ByVal sender As Object, ByVal e As EventArgs) Handles ConfirmLevel80MenuItem.Click
        ConfirmApplyLevel(80)
    End Sub

    Private Sub OnConfirmLevel90Click(ByVal sender As Object, ByVal e As EventArgs) Handles ConfirmLevel90MenuItem.Click
        ConfirmApplyLevel(90)
    End Sub

    ''' <summary>
    ''' Mirrors ConfirmApplyLevel for fade positions. It uses FadePositionKey, ConfirmFadeLevelKey
    ''' and the fade prompt texts, and it calls DetectEndPosition instead of DetectStartPosition. It
    ''' is also skipped when LEVEL equals Globals.UpdateVersion.
    ''' </summary>
    Private Sub ConfirmApplySecondaryLevel(ByVal LEVEL As Integer)

        Dim ENTRY_COUNT As Integer = Globals.Registry.GetValueCount(Globals.RegistryRootKey, Globals.FadePositionKey)

        If Not (LEVEL = Globals.UpdateVersion) Then

            Dim RESULT As MsgBoxResult = MsgBoxResult.Yes

            ' Because RESULT starts as Yes, zero saved fade entries apply the level without a
            ' prompt.
            If ENTRY_COUNT > 0 Then RESULT = MsgBox(UiText.ConfirmFadePrompt1 & CStr(ENTRY_COUNT) & Globals.Utility.Pluralise(UiText.ConfirmFadeEntryWord, ENTRY_COUNT) & UiText.ConfirmFadePrompt2 & CStr(LEVEL) & UiText.ConfirmFadePrompt3, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, UiText.ConfirmFadeTitle)

            If RESULT = MsgBoxResult.Yes Then

                ' Clears the saved fade positions before storing the new level, for the same
                ' reason as in the start-level routine.
                Globals.Registry.DeleteRegistryKey(Globals.RegistryRootKey, Globals.FadePositionKey)
                Globals.SettingsStore.WriteSetting(UiText.ConfirmFadeLevelKey, LEVEL, -1, -1, -1)

                RefreshMenuChecks()

                QueueLogMessage(UiText.ConfirmFadeMessage & CStr(LEVEL) & "%")

                ' Only loaded decks are detected again, each with False.
                If IsDeckLoaded(0) Then
                    DetectEndPosition(0, False)
                End If

                If IsDeckLoaded(1) Then
                    DetectEndPosition(1, False)
                End If

            End If

        End If

    End Sub

End Class
