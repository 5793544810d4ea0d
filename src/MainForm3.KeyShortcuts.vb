' Maps a key press on the form to the command bound to it in the stored shortcut settings.
' HandleShortcutKeyDown combines the pressed key and its modifiers into one integer. It then scans
' the stored shortcut slots for the first equal value and treats that slot number as a command
' number. Slot 3 toggles the password lock before the lock state is read. While the stored lock
' state equals UiText.LockedValue, every other command is skipped, and each remaining slot number
' maps to one form handler, many of them a click on an entry of Globals.ActionButtons.
Partial Public Class MainForm3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole lookup on every key-down, so a shortcut is matched when its non-modifier key
    ''' goes down while the modifiers are already held.
    ''' </summary>
    Private Sub HandleShortcutKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        ' Keys.Menu is the Alt key. Without this test, pressing Ctrl on the way to Ctrl plus a
        ' letter would itself be composed and searched for as a combination.
        If e.KeyCode <> System.Windows.Forms.Keys.ShiftKey And e.KeyCode <> System.Windows.Forms.Keys.ControlKey And e.KeyCode <> System.Windows.Forms.Keys.Menu Then
            Dim keyCode As Integer, index As Integer : Dim storedCode As Integer
            ' Stored values are compared to this number by plain equality. A slot matches only
            ' when it was saved with the same ComposeKeyCode result for this key and modifier
            ' state.
            keyCode = Globals.KeyCodes.ComposeKeyCode(e.KeyCode, e.Control, e.Shift, e.Alt)
            ' The search starts at slot 0, and the -1 in storedCode is overwritten by the first
            ' read before any comparison.
            index = 0 : storedCode = -1
            Do
                ' Entries are read in slot order, starting at slot 0. A cleared slot holds 0 and
                ' matches no key, so the search goes on past it; no match leaves index at -1.
                storedCode = CInt(Val(Globals.SettingsStore.ReadSetting(UiText.KeyShortcutList, index, -1, -1)))
                ' The first equal slot ends the search, so if two slots hold the same combination
                ' only the lower-numbered one acts. For example, a code stored in both slot 5 and
                ' slot 12 calls MinimizeToTray and never OnRepeatEnable.
                If storedCode = keyCode Then Exit Do
                index = index + 1
                ' The search is bounded by the upper bound of Globals.KeyBindings, not by the
                ' settings store, so slots past that bound are never read. With an upper bound of
                ' 213, slot 213 is still checked, and the step to 214 ends the search with index
                ' -1, which matches no line below.
                If index > Globals.KeyBindings.GetUpperBound(0) Then index = -1 : Exit Do
            Loop

            ' This runs before the lock test. Otherwise the test below would exit first, and this
            ' shortcut would do nothing while the form is locked.
            If index = 3 Then ToggleLockWithPassword(sender, e)

            ' The lock state is read after ToggleLockWithPassword, so it reflects that call's
            ' outcome. Every key press made while locked ends here, including presses that matched
            ' no slot.
            If Globals.SettingsStore.ReadSetting(UiText.LockStateSetting, -1, -1, -1) = UiText.LockedValue Then Exit Sub

            ' Slots 2, 3, 7 and those README lists as without a command have no entry in this
            ' table, so a key stored in them does nothing here. At most one line runs, because
            ' index does not change below. For example, a combination found at slot 12 calls only
            ' OnRepeatEnable.
            If index = 0 Then ShortcutCommand0(sender, e)
            If index = 1 Then ShortcutCommand1(sender, e)
            If index = 4 Then ChangePassword(sender, e)
            If index = 5 Then MinimizeToTray(sender, e)
            If index = 6 Then ShortcutCommand6(sender, e)
            If index = 9 Then OnPrimaryModeClick(sender, e)
            If index = 10 Then OnSecondaryModeClick(sender, e)
            If index = 11 Then OnFlagButtonClick(sender, e)
            If index = 12 Then OnRepeatEnable(sender, e)
            If index = 13 Then OnShuffleEnable(sender, e)
            If index = 14 Then OnMuteEnable(sender, e)
            If index = 15 Then OnPauseEnable(sender, e)
            If index = 16 Then OnStopEnable(sender, e)
            If index = 17 Then ToggleBackgroundSelection(sender, e)
            If index = 18 Then ToggleEmptyListOperation(sender, e)
            If index = 19 Then ToggleSelectedOperation(sender, e)
            If index = 20 Then ResetOptionA(sender, e)
            If index = 21 Then ResetOptionB(sender, e)
            If index = 22 Then ResetOptionC(sender, e)
            If index = 29 Then ClearAllLists(sender, e)
            If index = 30 Then ClearSelectedList(sender, e)
            If index = 31 Then SetViewMode0(sender, e)
            If index = 32 Then SetViewMode1(sender, e)
            If index = 33 Then SetViewMode2(sender, e)
            If index = 34 Then SetViewMode3(sender, e)
            If index = 35 Then SetViewModeMinus1(sender, e)
            If index = 36 Then ToggleFirstOption(sender, e)
            If index = 37 Then ToggleSecondOption(sender, e)
            If index = 38 Then ImportFromFile(sender, e)
            If index = 39 Then CopyEntryClick(sender, e)
            If index = 40 Then SaveAsClick(sender, e)
            If index = 41 Then RenameTab(sender, e)
            If index = 42 Then AddFolderItems(sender, e)
            If index = 43 Then ClearRecentMenu(sender, e)
            If index = 44 Then ConfirmClearRecent(sender, e)
            If index = 49 Then OnRewindFirstDeck(sender, e)
            If index = 50 Then OnCueFirstDeck(sender, e)
            ' Click handlers receive the form as sender and the KeyEventArgs as their event
            ' argument, which an EventArgs parameter accepts because KeyEventArgs derives from
            ' EventArgs.
            If index = 51 Then StopButton1_Click(sender, e)
            If index = 52 Then OnPlayFirstDeck(sender, e)
            If index = 53 Then SelectFirstSlot(sender, e)
            If index = 54 Then SelectFirstSlotAlternate(sender, e)
            If index = 56 Then PauseButton1_Click(sender, e)
            If index = 57 Then BrowseButton1_Click(sender, e)
            If index = 58 Then OnOutputDeviceFirstDeck(sender, e)
            If index = 59 Then RewindButton2_Click(sender, e)
            If index = 60 Then CueButton2_Click(sender, e)
            If index = 61 Then OnStopClick(sender, e)
            If index = 62 Then OnPreviousClick(sender, e)
            If index = 63 Then SelectSecondSlot(sender, e)
            If index = 64 Then SelectSecondSlotAlternate(sender, e)
            If index = 65 Then OnNextClick(sender, e)
            If index = 66 Then OnPauseClick(sender, e)
            If index = 67 Then OnOpenFilesClick(sender, e)
            If index = 68 Then OnRepeatClick(sender, e)
            ' For slots 69 to 78, the button is ActionButtons(index - 69), passed as sender so
            ' SlotButton_Click receives that button instead of the form. For example, slot 72
            ' clicks ActionButtons(3).
            If index = 69 Then SlotButton_Click(Globals.ActionButtons(0), e)
            If index = 70 Then SlotButton_Click(Globals.ActionButtons(1), e)
            If index = 71 Then SlotButton_Click(Globals.ActionButtons(2), e)
            If index = 72 Then SlotButton_Click(Globals.ActionButtons(3), e)
            If index = 73 Then SlotButton_Click(Globals.ActionButtons(4), e)
            If index = 74 Then SlotButton_Click(Globals.ActionButtons(5), e)
            If index = 75 Then SlotButton_Click(Globals.ActionButtons(6), e)
            If index = 76 Then SlotButton_Click(Globals.ActionButtons(7), e)
            If index = 77 Then SlotButton_Click(Globals.ActionButtons(8), e)
            If index = 78 Then SlotButton_Click(Globals.ActionButtons(9), e)
            If index = 79 Then SelectAllItems(sender, e)
            If index = 80 Then DeselectAllItems(sender, e)
            If index = 81 Then InvertSelection(sender, e)
            If index = 82 Then SelectNextTab(sender, e)
            If index = 83 Then SelectPreviousTab(sender, e)
            If index = 84 Then RestoreSelectedTab(sender, e)
            ' Slots 85 and 86 continue the button list at ActionButtons(index - 75), giving
            ' buttons 10 and 11.
            If index = 85 Then SlotButton_Click(Globals.ActionButtons(10), e)
            If index = 86 Then SlotButton_Click(Globals.ActionButtons(11), e)
            If index = 89 Then ReplaceMatchingTexts(sender, e)
            If index = 92 Then ShuffleSelected(sender, e)
            If index = 93 Then ShuffleRows(sender, e)
            ' Slots 95 to 144 map to ActionButtons(index - 83). For example, slot 100 gives 100 -
            ' 83 = 17, and slot 144 gives button 61.
            If index = 95 Then SlotButton_Click(Globals.ActionButtons(12), e)
            If index = 96 Then SlotButton_Click(Globals.ActionButtons(13), e)
            If index = 97 Then SlotButton_Click(Globals.ActionButtons(14), e)
            If index = 98 Then SlotButton_Click(Globals.ActionButtons(15), e)
            If index = 99 Then SlotButton_Click(Globals.ActionButtons(16), e)
            If index = 100 Then SlotButton_Click(Globals.ActionButtons(17), e)
            If index = 101 Then SlotButton_Click(Globals.ActionButtons(18), e)
            If index = 102 Then SlotButton_Click(Globals.ActionButtons(19), e)
            If index = 103 Then SlotButton_Click(Globals.ActionButtons(20), e)
            If index = 104 Then SlotButton_Click(Globals.ActionButtons(21), e)
            If index = 105 Then SlotButton_Click(Globals.ActionButtons(22), e)
            If index = 106 Then SlotButton_Click(Globals.ActionButtons(23), e)
            If index = 107 Then SlotButton_Click(Globals.ActionButtons(24), e)
            If index = 108 Then SlotButton_Click(Globals.ActionButtons(25), e)
            If index = 109 Then SlotButton_Click(Globals.ActionButtons(26), e)
            If index = 110 Then SlotButton_Click(Globals.ActionButtons(27), e)
            If index = 111 Then SlotButton_Click(Globals.ActionButtons(28), e)
            If index = 112 Then SlotButton_Click(Globals.ActionButtons(29), e)
            If index = 113 Then SlotButton_Click(Globals.ActionButtons(30), e)
            If index = 114 Then SlotButton_Click(Globals.ActionButtons(31), e)
            If index = 115 Then SlotButton_Click(Globals.ActionButtons(32), e)
            If index = 116 Then SlotButton_Click(Globals.ActionButtons(33), e)
            If index = 117 Then SlotButton_Click(Globals.ActionButtons(34), e)
            If index = 118 Then SlotButton_Click(Globals.ActionButtons(35), e)
            If index = 119 Then SlotButton_Click(Globals.ActionButtons(36), e)
            If index = 120 Then SlotButton_Click(Globals.ActionButtons(37), e)
            If index = 121 Then SlotButton_Click(Globals.ActionButtons(38), e)
            If index = 122 Then SlotButton_Click(Globals.ActionButtons(39), e)
            If index = 123 Then SlotButton_Click(Globals.ActionButtons(40), e)
            If index = 124 Then SlotButton_Click(Globals.ActionButtons(41), e)
            If index = 125 Then SlotButton_Click(Globals.ActionButtons(42), e)
            If index = 126 Then SlotButton_Click(Globals.ActionButtons(43), e)
            If index = 127 Then SlotButton_Click(Globals.ActionButtons(44), e)
            If index = 128 Then SlotButton_Click(Globals.ActionButtons(45), e)
            If index = 129 Then SlotButton_Click(Globals.ActionButtons(46), e)
            If index = 130 Then SlotButton_Click(Globals.ActionButtons(47), e)
            If index = 131 Then SlotButton_Click(Globals.ActionButtons(48), e)
            If index = 132 Then SlotButton_Click(Globals.ActionButtons(49), e)
            If index = 133 Then SlotButton_Click(Globals.ActionButtons(50), e)
            If index = 134 Then SlotButton_Click(Globals.ActionButtons(51), e)
            If index = 135 Then SlotButton_Click(Globals.ActionButtons(52), e)
            If index = 136 Then SlotButton_Click(Globals.ActionButtons(53), e)
            If index = 137 Then SlotButton_Click(Globals.ActionButtons(54), e)
            If index = 138 Then SlotButton_Click(Globals.ActionButtons(55), e)
            If index = 139 Then SlotButton_Click(Globals.ActionButtons(56), e)
            If index = 140 Then SlotButton_Click(Globals.ActionButtons(57), e)
            If index = 141 Then SlotButton_Click(Globals.ActionButtons(58), e)
            If index = 142 Then SlotButton_Click(Globals.ActionButtons(59), e)
            If index = 143 Then SlotButton_Click(Globals.ActionButtons(60), e)
            If index = 144 Then SlotButton_Click(Globals.ActionButtons(61), e)
            ' JumpToMarker takes a marker number instead of sender and e: slot 145 passes 0 and
            ' slot 159 passes 1.
            If index = 145 Then JumpToMarker(0)
            If index = 146 Then ToggleFirstSlot(sender, e)
            If index = 159 Then JumpToMarker(1)
            If index = 160 Then ToggleSecondSlot(sender, e)
            If index = 173 Then ExportItems(sender, e)
            If index = 183 Then OnEnableModeClick(sender, e)
            If index = 186 Then FindItems(sender, e)
            If index = 187 Then SelectRandomItems(sender, e)
            ' Slots 198 to 202 and 203 to 207 form two parallel groups of five: increase,
            ' decrease, set to zero, cycle and refresh. The second group calls the Second or Alt
            ' counterpart of each first-group method.
            If index = 198 Then IncreaseProgress(sender, e)
            If index = 199 Then DecreaseProgress(sender, e)
            If index = 200 Then SetProgressToZero(sender, e)
            If index = 201 Then CycleMode(sender, e)
            If index = 202 Then RefreshFirstPreset(sender, e)
            If index = 203 Then IncreaseSecondProgress(sender, e)
            If index = 204 Then DecreaseSecondProgress(sender, e)
            If index = 205 Then SetSecondProgressToZero(sender, e)
            If index = 206 Then CycleAltMode(sender, e)
            If index = 207 Then RefreshSecondPreset(sender, e)
            ' 213 is the highest slot handled here, so a match at any higher slot passes through
            ' every line without calling anything.
            If index = 211 Then MiniPlayerButton1_Click(sender, e)
            If index = 212 Then MiniPlayerButton2_Click(sender, e)
            If index = 213 Then OnCountSelectedClick(sender, e)
        End If

    End Sub


End Class
