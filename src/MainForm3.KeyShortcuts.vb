Partial Public Class MainForm3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Looks up the pressed key combination in the stored shortcut list and runs the command for
    ''' the slot where it was found. The slot position alone picks the command, so reordering the
    ''' stored list or this table changes which key runs what. Each handler is passed the original
    ''' sender and key event arguments.
    ''' </summary>
    Private Sub HandleShortcutKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        ' Pressing Shift, Ctrl or Alt on its own never triggers a lookup. A combination is only
        ' handled on the keydown of a non-modifier key, with the modifier states taken from the
        ' event flags.
        If e.KeyCode <> System.Windows.Forms.Keys.ShiftKey And e.KeyCode <> System.Windows.Forms.Keys.ControlKey And e.KeyCode <> System.Windows.Forms.Keys.Menu Then
            Dim keyCode As Integer, index As Integer : Dim storedCode As Integer
            ' Builds the same single integer form that the stored shortcut entries are compared
            ' against. The key and its modifier state must both agree for a match.
            keyCode = Globals.KeyCodes.ComposeKeyCode(e.KeyCode, e.Control, e.Shift, e.Alt)
            index = 0 : storedCode = -1
            Do
                ' Entries are read in slot order, starting at slot 0.
                storedCode = CInt(Globals.SettingsStore.ReadSetting(UiText.KeyShortcutList, index, -1, -1))
                ' A stored code of zero marks the end of the configured list, so the search stops
                ' there. In that case index is left at the position of that zero entry.
                If Len(storedCode) = 0 Or storedCode = 0 Then Exit Do
                ' The first matching slot wins. If two slots hold the same combination, only the
                ' lower-numbered slot's command is ever reached.
                If storedCode = keyCode Then Exit Do
                index = index + 1
            Loop

            ' The lock toggle is checked before the lock state so that it still works while the
            ' program is locked. Moving it below the next line would make it impossible to unlock
            ' by shortcut. After toggling, execution continues to the lock check, but no line
            ' below handles slot 3, so nothing else runs.
            If index = 3 Then ToggleLockWithPassword(sender, e)

            ' Every command below is blocked while the lock setting holds the locked value. This
            ' check is re-read after the toggle above, so a toggle that unlocks takes effect on
            ' the same keypress only for slot 3 itself.
            If Globals.SettingsStore.ReadSetting(UiText.LockStateSetting, -1, -1, -1) = UiText.LockedValue Then Exit Sub

            ' Slots 2, 3 and 7 have no entry in this table, so a key stored in slots 2 or 7 does
            ' nothing here. At most one line runs, because index does not change below. For
            ' example, a combination found at slot 12 calls only OnRepeatEnable.
            If index = 0 Then ShortcutCommand0(sender, e)
            If index = 1 Then ShortcutCommand1(sender, e)
            If index = 4 Then ChangePassword(sender, e)
            If index = 5 Then MinimizeToTray(sender, e)
            If index = 6 Then ShortcutCommand6(sender, e)
            If index = 8 Then ShortcutCommand8(sender, e)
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
            If index = 23 Then ShortcutCommand23(sender, e)
            If index = 24 Then ShortcutCommand24(sender, e)
            If index = 25 Then ShortcutCommand25(sender, e)
            If index = 26 Then ShortcutCommand26(sender, e)
            If index = 27 Then ShortcutCommand27(sender, e)
            If index = 28 Then ShortcutCommand28(sender, e)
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
            If index = 45 Then ShortcutCommand45(sender, e)
            If index = 46 Then ShortcutCommand46(sender, e)
            If index = 47 Then ShortcutCommand47(sender, e)
            If index = 48 Then ShortcutCommand48(sender, e)
            If index = 49 Then ShortcutCommand49(sender, e)
            If index = 50 Then ShortcutCommand50(sender, e)
            If index = 51 Then ShortcutCommand51(sender, e)
            If index = 52 Then ShortcutCommand52(sender, e)
            If index = 53 Then SelectFirstSlot(sender, e)
            If index = 54 Then SelectFirstSlotAlternate(sender, e)
            If index = 55 Then ShortcutCommand55(sender, e)
            If index = 56 Then ShortcutCommand56(sender, e)
            If index = 57 Then ShortcutCommand57(sender, e)
            If index = 58 Then ShortcutCommand58(sender, e)
            If index = 59 Then ShortcutCommand59(sender, e)
            If index = 60 Then ShortcutCommand60(sender, e)
            If index = 61 Then OnStopClick(sender, e)
            If index = 62 Then OnPreviousClick(sender, e)
            If index = 63 Then SelectSecondSlot(sender, e)
            If index = 64 Then SelectSecondSlotAlternate(sender, e)
            If index = 65 Then OnNextClick(sender, e)
            If index = 66 Then OnPauseClick(sender, e)
            If index = 67 Then OnOpenFilesClick(sender, e)
            If index = 68 Then OnRepeatClick(sender, e)
            If index = 69 Then ShortcutCommand69(sender, e)
            If index = 70 Then ShortcutCommand70(sender, e)
            If index = 71 Then ShortcutCommand71(sender, e)
            If index = 72 Then ShortcutCommand72(sender, e)
            If index = 73 Then ShortcutCommand73(sender, e)
            If index = 74 Then ShortcutCommand74(sender, e)
            If index = 75 Then ShortcutCommand75(sender, e)
            If index = 76 Then ShortcutCommand76(sender, e)
            If index = 77 Then ShortcutCommand77(sender, e)
            If index = 78 Then ShortcutCommand78(sender, e)
            If index = 79 Then SelectAllItems(sender, e)
            If index = 80 Then DeselectAllItems(sender, e)
            If index = 81 Then InvertSelection(sender, e)
            If index = 82 Then SelectNextTab(sender, e)
            If index = 83 Then SelectPreviousTab(sender, e)
            If index = 84 Then RestoreSelectedTab(sender, e)
            If index = 85 Then ShortcutCommand85(sender, e)
            If index = 86 Then ShortcutCommand86(sender, e)
            If index = 87 Then ShortcutCommand87(sender, e)
            If index = 88 Then ShortcutCommand88(sender, e)
            If index = 89 Then ReplaceMatchingTexts(sender, e)
            If index = 90 Then ShortcutCommand90(sender, e)
            If index = 91 Then ShortcutCommand91(sender, e)
            If index = 92 Then ShuffleSelected(sender, e)
            If index = 93 Then ShuffleRows(sender, e)
            If index = 94 Then ShortcutCommand94(sender, e)
            If index = 95 Then ShortcutCommand95(sender, e)
            If index = 96 Then ShortcutCommand96(sender, e)
            If index = 97 Then ShortcutCommand97(sender, e)
            If index = 98 Then ShortcutCommand98(sender, e)
            If index = 99 Then ShortcutCommand99(sender, e)
            If index = 100 Then ShortcutCommand100(sender, e)
            If index = 101 Then ShortcutCommand101(sender, e)
            If index = 102 Then ShortcutCommand102(sender, e)
            If index = 103 Then ShortcutCommand103(sender, e)
            If index = 104 Then ShortcutCommand104(sender, e)
            If index = 105 Then ShortcutCommand105(sender, e)
            If index = 106 Then ShortcutCommand106(sender, e)
            If index = 107 Then ShortcutCommand107(sender, e)
            If index = 108 Then ShortcutCommand108(sender, e)
            If index = 109 Then ShortcutCommand109(sender, e)
            If index = 110 Then ShortcutCommand110(sender, e)
            If index = 111 Then ShortcutCommand111(sender, e)
            If index = 112 Then ShortcutCommand112(sender, e)
            If index = 113 Then ShortcutCommand113(sender, e)
            If index = 114 Then ShortcutCommand114(sender, e)
            If index = 115 Then ShortcutCommand115(sender, e)
            If index = 116 Then ShortcutCommand116(sender, e)
            If index = 117 Then ShortcutCommand117(sender, e)
            If index = 118 Then ShortcutCommand118(sender, e)
            If index = 119 Then ShortcutCommand119(sender, e)
            If index = 120 Then ShortcutCommand120(sender, e)
            If index = 121 Then ShortcutCommand121(sender, e)
            If index = 122 Then ShortcutCommand122(sender, e)
            If index = 123 Then ShortcutCommand123(sender, e)
            If index = 124 Then ShortcutCommand124(sender, e)
            If index = 125 Then ShortcutCommand125(sender, e)
            If index = 126 Then ShortcutCommand126(sender, e)
            If index = 127 Then ShortcutCommand127(sender, e)
            If index = 128 Then ShortcutCommand128(sender, e)
            If index = 129 Then ShortcutCommand129(sender, e)
            If index = 130 Then ShortcutCommand130(sender, e)
            If index = 131 Then ShortcutCommand131(sender, e)
            If index = 132 Then ShortcutCommand132(sender, e)
            If index = 133 Then ShortcutCommand133(sender, e)
            If index = 134 Then ShortcutCommand134(sender, e)
            If index = 135 Then ShortcutCommand135(sender, e)
            If index = 136 Then ShortcutCommand136(sender, e)
            If index = 137 Then ShortcutCommand137(sender, e)
            If index = 138 Then ShortcutCommand138(sender, e)
            If index = 139 Then ShortcutCommand139(sender, e)
            If index = 140 Then ShortcutCommand140(sender, e)
            If index = 141 Then ShortcutCommand141(sender, e)
            If index = 142 Then ShortcutCommand142(sender, e)
            If index = 143 Then ShortcutCommand143(sender, e)
            If index = 144 Then ShortcutCommand144(sender, e)
            If index = 145 Then ShortcutCommand145(sender, e)
            If index = 146 Then ToggleFirstSlot(sender, e)
            If index = 147 Then ShortcutCommand147(sender, e)
            If index = 148 Then ShortcutCommand148(sender, e)
            If index = 149 Then ShortcutCommand149(sender, e)
            If index = 150 Then ShortcutCommand150(sender, e)
            If index = 151 Then ShortcutCommand151(sender, e)
            If index = 152 Then ShortcutCommand152(sender, e)
            If index = 153 Then ShortcutCommand153(sender, e)
            If index = 154 Then ShortcutCommand154(sender, e)
            If index = 155 Then ShortcutCommand155(sender, e)
            If index = 156 Then ShortcutCommand156(sender, e)
            If index = 157 Then ShortcutCommand157(sender, e)
            If index = 158 Then ShortcutCommand158(sender, e)
            If index = 159 Then ShortcutCommand159(sender, e)
            If index = 160 Then ToggleSecondSlot(sender, e)
            If index = 161 Then ShortcutCommand161(sender, e)
            If index = 162 Then ShortcutCommand162(sender, e)
            If index = 163 Then ShortcutCommand163(sender, e)
            If index = 164 Then ShortcutCommand164(sender, e)
            If index = 165 Then ShortcutCommand165(sender, e)
            If index = 166 Then ShortcutCommand166(sender, e)
            If index = 167 Then ShortcutCommand167(sender, e)
            If index = 168 Then ShortcutCommand168(sender, e)
            If index = 169 Then ShortcutCommand169(sender, e)
            If index = 170 Then ShortcutCommand170(sender, e)
            If index = 171 Then ShortcutCommand171(sender, e)
            If index = 172 Then ShortcutCommand172(sender, e)
            If index = 173 Then ExportItems(sender, e)
            If index = 174 Then ShortcutCommand174(sender, e)
            If index = 175 Then ShortcutCommand175(sender, e)
            If index = 176 Then ShortcutCommand176(sender, e)
            If index = 177 Then ShortcutCommand177(sender, e)
            ' Slots 198 to 202 act on the first progress value and preset, and slots 203 to 207
            ' mirror them for the second. Keep the two groups aligned when adding or moving
            ' entries.
            If index = 178 Then ShortcutCommand178(sender, e)
            If index = 179 Then ShortcutCommand179(sender, e)
            If index = 180 Then ShortcutCommand180(sender, e)
            If index = 181 Then ShortcutCommand181(sender, e)
            If index = 182 Then ShortcutCommand182(sender, e)
            If index = 183 Then OnEnableModeClick(sender, e)
            If index = 184 Then ShortcutCommand184(sender, e)
            If index = 185 Then ShortcutCommand185(sender, e)
            If index = 186 Then FindItems(sender, e)
            If index = 187 Then SelectRandomItems(sender, e)
            If index = 188 Then ShortcutCommand188(sender, e)
            If index = 189 Then ShortcutCommand189(sender, e)
            If index = 190 Then ShortcutCommand190(sender, e)
            ' This is the last slot handled. A matching entry at a higher position in the stored
            ' list is found by the search but runs no command.
            If index = 191 Then ShortcutCommand191(sender, e)
            If index = 192 Then ShortcutCommand192(sender, e)
            If index = 193 Then ShortcutCommand193(sender, e)
            If index = 194 Then ShortcutCommand194(sender, e)
            If index = 195 Then ShortcutCommand195(sender, e)
            If index = 196 Then ShortcutCommand196(sender, e)
            If index = 197 Then ShortcutCommand197(sender, e)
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
            If index = 208 Then ShortcutCommand208(sender, e)
            If index = 209 Then ShortcutCommand209(sender, e)
            If index = 210 Then ShortcutCommand210(sender, e)
            If index = 211 Then ShortcutCommand211(sender, e)
            If index = 212 Then ShortcutCommand212(sender, e)
            If index = 213 Then OnCountSelectedClick(sender, e)
        End If

    End Sub


End Class
