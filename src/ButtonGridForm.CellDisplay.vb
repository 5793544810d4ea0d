' Keeps a grid of key buttons in step with a set of option checkboxes, and saves each option when
' it changes. RefreshCellDisplay works out every button's image, back colour, caption, tooltip and
' visibility from the checkbox states and from the key-bindings string in Globals.KeyCodes. Each
' CheckedChanged handler below first calls RefreshCellDisplay and then writes its checkbox's value
' to Globals.SettingsStore. Separately, the form sends Escape to the close menu handler and
' re-arranges the keys on every resize.
Option Strict Off
Option Explicit On

Partial Public Class ButtonGridForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the whole grid's look from the current checkbox states. It runs in three stages,
    ''' and their order matters. First, the key-face images are applied or cleared, and the modifier
    ''' key images are chosen. Second, each cell is coloured, labelled and shown or hidden according
    ''' to whether its key code has a binding; for unbound cells this can undo the images set in
    ''' stage one. Last, the visibility of the modifier and extra buttons is set from
    ''' OptionCheckBox10.
    ''' </summary>
    Private Sub RefreshCellDisplay()
        ' When OptionCheckBox11 is checked, each listed button gets the face image of its key.
        ' Note that some images are shared by two buttons: Key1 to Key9, KeyForwardSlash and
        ' KeyHyphen are each set on two different buttons.
        If OptionCheckBox11.Checked Then
            ActionButton31.BackgroundImage = ImageResources.KeyF1
            ActionButton32.BackgroundImage = ImageResources.KeyF2
            ActionButton33.BackgroundImage = ImageResources.KeyF3
            ActionButton34.BackgroundImage = ImageResources.KeyF4
            ActionButton35.BackgroundImage = ImageResources.KeyF5
            ActionButton36.BackgroundImage = ImageResources.KeyF6
            ActionButton37.BackgroundImage = ImageResources.KeyF7
            ActionButton38.BackgroundImage = ImageResources.KeyF8
            ActionButton39.BackgroundImage = ImageResources.KeyF9
            ActionButton40.BackgroundImage = ImageResources.KeyF10
            ActionButton41.BackgroundImage = ImageResources.KeyF11
            ActionButton42.BackgroundImage = ImageResources.KeyF12
            ActionButton01.BackgroundImage = ImageResources.KeyF13
            ActionButton02.BackgroundImage = ImageResources.KeyF14
            ActionButton03.BackgroundImage = ImageResources.KeyF15
            ActionButton04.BackgroundImage = ImageResources.KeyF16
            ActionButton05.BackgroundImage = ImageResources.KeyF17
            ActionButton06.BackgroundImage = ImageResources.KeyF18
            ActionButton07.BackgroundImage = ImageResources.KeyF19
            ActionButton08.BackgroundImage = ImageResources.KeyF20
            ActionButton09.BackgroundImage = ImageResources.KeyF21
            ActionButton10.BackgroundImage = ImageResources.KeyF22
            ActionButton11.BackgroundImage = ImageResources.KeyF23
            ActionButton12.BackgroundImage = ImageResources.KeyF24
            ActionButton162.BackgroundImage = ImageResources.KeyA
            ActionButton232.BackgroundImage = ImageResources.KeyB
            ActionButton252.BackgroundImage = ImageResources.KeyC
            ActionButton142.BackgroundImage = ImageResources.KeyD
            ActionButton3.BackgroundImage = ImageResources.KeyE
            ActionButton13.BackgroundImage = ImageResources.KeyF
            ActionButton29.BackgroundImage = ImageResources.KeyG
            ActionButton112.BackgroundImage = ImageResources.KeyH
            ActionButton76.BackgroundImage = ImageResources.KeyI
            ActionButton122.BackgroundImage = ImageResources.KeyJ
            ActionButton102.BackgroundImage = ImageResources.KeyK
            ActionButton9.BackgroundImage = ImageResources.KeyL
            ActionButton21.BackgroundImage = ImageResources.KeyM
            ActionButton22.BackgroundImage = ImageResources.KeyN
            ActionButton75.BackgroundImage = ImageResources.KeyO
            ActionButton74.BackgroundImage = ImageResources.KeyP
            ActionButton5.BackgroundImage = ImageResources.KeyQ
            ActionButton2.BackgroundImage = ImageResources.KeyR
            ActionButton152.BackgroundImage = ImageResources.KeySImage
            ActionButton1.BackgroundImage = ImageResources.KeyT
            ActionButton77.BackgroundImage = ImageResources.KeyU
            ActionButton242.BackgroundImage = ImageResources.KeyV
            ActionButton4.BackgroundImage = ImageResources.KeyW
            ActionButton262.BackgroundImage = ImageResources.KeyX
            ActionButton78.BackgroundImage = ImageResources.KeyY
            ActionButton272.BackgroundImage = ImageResources.KeyZ
            ActionButton30.BackgroundImage = ImageResources.KeyEsc
            ActionButton70.BackgroundImage = ImageResources.KeyApostrophe
            ActionButton59.BackgroundImage = ImageResources.KeyHyphen
            ActionButton58.BackgroundImage = ImageResources.KeyEquals
            ActionButton57.BackgroundImage = ImageResources.KeyBack
            ActionButton73.BackgroundImage = ImageResources.KeyLeftSquare
            ActionButton72.BackgroundImage = ImageResources.KeyRightSquare
            ActionButton8.BackgroundImage = ImageResources.KeyColon
            ActionButton7.BackgroundImage = ImageResources.KeyAt
            ActionButton6.BackgroundImage = ImageResources.KeyHash
            ActionButton56.BackgroundImage = ImageResources.KeyEnter
            ActionButton172.BackgroundImage = ImageResources.KeyBackslash
            ActionButton182.BackgroundImage = ImageResources.KeyForwardSlash
            ActionButton202.BackgroundImage = ImageResources.KeyLeftAngle
            ActionButton19.BackgroundImage = ImageResources.KeyRightAngle
            ActionButton60.BackgroundImage = ImageResources.Key0
            ActionButton69.BackgroundImage = ImageResources.Key1
            ActionButton68.BackgroundImage = ImageResources.Key2
            ActionButton67.BackgroundImage = ImageResources.Key3
            ActionButton66.BackgroundImage = ImageResources.Key4
            ActionButton65.BackgroundImage = ImageResources.Key5
            ActionButton64.BackgroundImage = ImageResources.Key6
            ActionButton63.BackgroundImage = ImageResources.Key7
            ActionButton62.BackgroundImage = ImageResources.Key8
            ActionButton61.BackgroundImage = ImageResources.Key9
            ActionButton15.BackgroundImage = ImageResources.Key0B
            ' This second row of digit buttons reuses the same Key1 to Key9 images as the row
            ' above. Only its zero button has an image of its own, Key0B.
            ActionButton292.BackgroundImage = ImageResources.Key1
            ActionButton28.BackgroundImage = ImageResources.Key2
            ActionButton27.BackgroundImage = ImageResources.Key3
            ActionButton26.BackgroundImage = ImageResources.Key4
            ActionButton25.BackgroundImage = ImageResources.Key5
            ActionButton24.BackgroundImage = ImageResources.Key6
            ActionButton23.BackgroundImage = ImageResources.Key7
            ActionButton222.BackgroundImage = ImageResources.Key8
            ActionButton212.BackgroundImage = ImageResources.Key9
            ActionButton16.BackgroundImage = ImageResources.KeyDecimal
            ActionButton192.BackgroundImage = ImageResources.KeyForwardSlash
            ActionButton18.BackgroundImage = ImageResources.KeyMultiply
            ActionButton17.BackgroundImage = ImageResources.KeyHyphen
            ActionButton14.BackgroundImage = ImageResources.KeyPlus
            ActionButton43.BackgroundImage = ImageResources.KeyPause
            ActionButton47.BackgroundImage = ImageResources.KeyHome
            ActionButton48.BackgroundImage = ImageResources.KeyInsert
            ActionButton50.BackgroundImage = ImageResources.KeyEnd
            ActionButton51.BackgroundImage = ImageResources.KeyDel
            ActionButton49.BackgroundImage = ImageResources.KeyPageDown
            ActionButton46.BackgroundImage = ImageResources.KeyPageUp
            ActionButton52.BackgroundImage = ImageResources.KeyUp
            ActionButton54.BackgroundImage = ImageResources.KeyDown
            ActionButton55.BackgroundImage = ImageResources.KeyLeft
            ActionButton53.BackgroundImage = ImageResources.KeyRight

        Else

            ' When OptionCheckBox11 is unchecked, the images set in the branch above are removed,
            ' so these buttons show only their BackColor and Text.
            ActionButton31.BackgroundImage = Nothing
            ActionButton32.BackgroundImage = Nothing
            ActionButton33.BackgroundImage = Nothing
            ActionButton34.BackgroundImage = Nothing
            ActionButton35.BackgroundImage = Nothing
            ActionButton36.BackgroundImage = Nothing
            ActionButton37.BackgroundImage = Nothing
            ActionButton38.BackgroundImage = Nothing
            ActionButton39.BackgroundImage = Nothing
            ActionButton40.BackgroundImage = Nothing
            ActionButton41.BackgroundImage = Nothing
            ActionButton42.BackgroundImage = Nothing
            ActionButton01.BackgroundImage = Nothing
            ActionButton02.BackgroundImage = Nothing
            ActionButton03.BackgroundImage = Nothing
            ActionButton04.BackgroundImage = Nothing
            ActionButton05.BackgroundImage = Nothing
            ActionButton06.BackgroundImage = Nothing
            ActionButton07.BackgroundImage = Nothing
            ActionButton08.BackgroundImage = Nothing
            ActionButton09.BackgroundImage = Nothing
            ActionButton10.BackgroundImage = Nothing
            ActionButton11.BackgroundImage = Nothing
            ActionButton12.BackgroundImage = Nothing
            ActionButton162.BackgroundImage = Nothing
            ActionButton232.BackgroundImage = Nothing
            ActionButton252.BackgroundImage = Nothing
            ActionButton142.BackgroundImage = Nothing
            ActionButton3.BackgroundImage = Nothing
            ActionButton13.BackgroundImage = Nothing
            ActionButton29.BackgroundImage = Nothing
            ActionButton112.BackgroundImage = Nothing
            ActionButton76.BackgroundImage = Nothing
            ActionButton122.BackgroundImage = Nothing
            ActionButton102.BackgroundImage = Nothing
            ActionButton9.BackgroundImage = Nothing
            ActionButton21.BackgroundImage = Nothing
            ActionButton22.BackgroundImage = Nothing
            ActionButton75.BackgroundImage = Nothing
            ActionButton74.BackgroundImage = Nothing
            ActionButton5.BackgroundImage = Nothing
            ActionButton2.BackgroundImage = Nothing
            ActionButton152.BackgroundImage = Nothing
            ActionButton1.BackgroundImage = Nothing
            ActionButton77.BackgroundImage = Nothing
            ActionButton242.BackgroundImage = Nothing
            ActionButton4.BackgroundImage = Nothing
            ActionButton262.BackgroundImage = Nothing
            ActionButton78.BackgroundImage = Nothing
            ActionButton272.BackgroundImage = Nothing
            ActionButton30.BackgroundImage = Nothing
            ActionButton70.BackgroundImage = Nothing
            ActionButton59.BackgroundImage = Nothing
            ActionButton58.BackgroundImage = Nothing
            ActionButton57.BackgroundImage = Nothing
            ActionButton73.BackgroundImage = Nothing
            ActionButton72.BackgroundImage = Nothing
            ActionButton8.BackgroundImage = Nothing
            ActionButton7.BackgroundImage = Nothing
            ActionButton6.BackgroundImage = Nothing
            ActionButton56.BackgroundImage = Nothing
            ActionButton172.BackgroundImage = Nothing
            ActionButton182.BackgroundImage = Nothing
            ActionButton202.BackgroundImage = Nothing
            ActionButton19.BackgroundImage = Nothing
            ActionButton60.BackgroundImage = Nothing
            ActionButton69.BackgroundImage = Nothing
            ActionButton68.BackgroundImage = Nothing
            ActionButton67.BackgroundImage = Nothing
            ActionButton66.BackgroundImage = Nothing
            ActionButton65.BackgroundImage = Nothing
            ActionButton64.BackgroundImage = Nothing
            ActionButton63.BackgroundImage = Nothing
            ActionButton62.BackgroundImage = Nothing
            ActionButton61.BackgroundImage = Nothing
            ActionButton15.BackgroundImage = Nothing
            ActionButton292.BackgroundImage = Nothing
            ActionButton28.BackgroundImage = Nothing
            ActionButton27.BackgroundImage = Nothing
            ActionButton26.BackgroundImage = Nothing
            ActionButton25.BackgroundImage = Nothing
            ActionButton24.BackgroundImage = Nothing
            ActionButton23.BackgroundImage = Nothing
            ActionButton222.BackgroundImage = Nothing
            ActionButton212.BackgroundImage = Nothing
            ActionButton16.BackgroundImage = Nothing
            ActionButton192.BackgroundImage = Nothing
            ActionButton18.BackgroundImage = Nothing
            ActionButton17.BackgroundImage = Nothing
            ActionButton14.BackgroundImage = Nothing
            ActionButton43.BackgroundImage = Nothing
            ActionButton47.BackgroundImage = Nothing
            ActionButton48.BackgroundImage = Nothing
            ActionButton50.BackgroundImage = Nothing
            ActionButton51.BackgroundImage = Nothing
            ActionButton49.BackgroundImage = Nothing
            ActionButton46.BackgroundImage = Nothing
            ActionButton52.BackgroundImage = Nothing
            ActionButton54.BackgroundImage = Nothing
            ActionButton55.BackgroundImage = Nothing
            ActionButton53.BackgroundImage = Nothing
        End If

        ' A modifier that is on (OptionCheckBox7 for Ctrl, OptionCheckBox9 for Shift,
        ' OptionCheckBox8 for Alt) switches all of its key buttons to the green image. A modifier
        ' that is off switches them back to the plain image. The same three checkbox states are
        ' passed to ComposeKeyCode below, so the highlighted modifiers always match the codes
        ' being looked up.
        If OptionCheckBox7.Checked = True Then
            OptionCheckBox5.BackgroundImage = ImageResources.KeyCtrlGreen
            OptionCheckBox2.BackgroundImage = ImageResources.KeyCtrlGreen
            ShowDateCheckBox.BackgroundImage = ImageResources.KeyCtrlGreen
        Else
            OptionCheckBox5.BackgroundImage = ImageResources.KeyCtrl
            OptionCheckBox2.BackgroundImage = ImageResources.KeyCtrl
            ShowDateCheckBox.BackgroundImage = ImageResources.KeyCtrl
        End If

        If OptionCheckBox9.Checked = True Then
            OptionCheckBox6.BackgroundImage = ImageResources.KeyShiftGreen
            OptionCheckBox3.BackgroundImage = ImageResources.KeyShiftGreen
            ShowPageNumberCheckBox.BackgroundImage = ImageResources.KeyShiftGreen
        Else
            OptionCheckBox6.BackgroundImage = ImageResources.KeyShift
            OptionCheckBox3.BackgroundImage = ImageResources.KeyShift
            ShowPageNumberCheckBox.BackgroundImage = ImageResources.KeyShift
        End If

        If OptionCheckBox8.Checked = True Then
            OptionCheckBox4.BackgroundImage = ImageResources.KeyAltGreen
            ShowFooterCheckBox.BackgroundImage = ImageResources.KeyAltGreen
        Else
            OptionCheckBox4.BackgroundImage = ImageResources.KeyAlt
            ShowFooterCheckBox.BackgroundImage = ImageResources.KeyAlt
        End If

        ' The bindings string is fetched once per refresh, and every cell is then looked up in it
        ' by plain substring search.
        Dim bindingsString As String
        Dim index As Integer
        bindingsString = Globals.KeyCodes.GetKeyBindingsString()
        ' cellButtons and Globals.KeyNames share one index, so KeyNames needs at least as many
        ' entries as cellButtons. A slot is skipped when it has no button or when its name is
        ' empty; in Visual Basic, Len returns 0 for a Nothing string. A skipped slot keeps
        ' whatever state it had before.
        For index = 0 To cellButtons.GetUpperBound(0)
            If Len(Globals.KeyNames(index)) > 0 And cellButtons(index) IsNot Nothing Then
                ' The code combines the cell index with the three modifier states. So the same
                ' cell looks up a different binding, for example, when Ctrl is toggled.
                Dim keyCode As Integer = Globals.KeyCodes.ComposeKeyCode(index, OptionCheckBox7.Checked, OptionCheckBox9.Checked, OptionCheckBox8.Checked)
                ' The trailing "|" delimiter keeps a code from matching the start of a longer code
                ' in the bindings string.
                Dim searchText As String = Format(keyCode, UiText.KeyCodeFormat) & "|"
                ' InStr is 1-based and returns 0 when the text is not found, so 0 here means the
                ' key code has no binding.
                Dim position As Integer = InStr(bindingsString, searchText)
                ' Unbound cell: its caption and tooltip are cleared, and whether it is shown
                ' depends on the options below.
                If position = 0 Then
                    cellButtons(index).Text = ""
                    HintToolTip.SetToolTip(cellButtons(index), "")
                    ' The twelve cells with indices 124 to 135 inclusive have an extra gate. When
                    ' unbound, they appear only when both OptionCheckBox13 and OptionCheckBox14
                    ' are checked. Every other unbound cell follows OptionCheckBox14 alone.
                    If index >= 124 And index <= 135 Then
                        If OptionCheckBox13.Checked Then
                            cellButtons(index).Visible = OptionCheckBox14.Checked
                        Else
                            cellButtons(index).Visible = False
                        End If
                    Else
                        cellButtons(index).Visible = OptionCheckBox14.Checked
                    End If
                    ' With ShowTitleCheckBox checked, an unbound cell drops its key-face image and
                    ' turns gray, which overrides stage one. When it is unchecked, the cell keeps
                    ' its image on a white background.
                    If ShowTitleCheckBox.Checked = True Then
                        cellButtons(index).BackgroundImage = Nothing
                        cellButtons(index).BackColor = System.Drawing.Color.Gray
                    Else
                        cellButtons(index).BackColor = System.Drawing.Color.White
                    End If
                Else
                    If index >= 124 And index <= 135 Then
                        cellButtons(index).Visible = OptionCheckBox13.Checked
                    Else
                        cellButtons(index).Visible = True
                    End If
                    cellButtons(index).BackColor = System.Drawing.Color.White
                    ' This turns the 1-based match position into an entry index in
                    ' Globals.KeyBindings, which assumes each record in the bindings string is 5
                    ' characters long. For example, position 1 gives (0)/5 = 0, and position 16
                    ' gives 15/5 = 3. Because "/" yields a Double and CInt rounds to the nearest
                    ' whole number, the index is exact only when the match starts on a record
                    ' boundary.
                    Dim bindingIndex As Integer = CInt((position - 1) / 5)
                    ' With OptionCheckBox12 checked, the bound text is shown both as the caption
                    ' and as the tooltip. When it is unchecked, only the caption is cleared here.
                    If OptionCheckBox12.Checked = True Then
                        cellButtons(index).Text = Globals.KeyBindings(bindingIndex)
                        HintToolTip.SetToolTip(cellButtons(index), Globals.KeyBindings(bindingIndex))
                    Else
                        cellButtons(index).Text = ""
                    End If
                End If
            End If
        Next index

        ' OptionCheckBox10 controls a group of extra buttons directly: ActionButton71,
        ' OptionCheckBox1, ActionButton45, ActionButton44, ActionButton20 and ActionButton132.
        ActionButton71.Visible = OptionCheckBox10.Checked
        OptionCheckBox1.Visible = OptionCheckBox10.Checked

        ' The buttons of an active modifier stay visible even when OptionCheckBox10 is unchecked.
        ' So a turned-on modifier is never hidden, and its green image stays on screen.
        If OptionCheckBox9.Checked Then
            OptionCheckBox6.Visible = True
            OptionCheckBox3.Visible = True
            ShowPageNumberCheckBox.Visible = True
        Else
            OptionCheckBox6.Visible = OptionCheckBox10.Checked
            OptionCheckBox3.Visible = OptionCheckBox10.Checked
            ShowPageNumberCheckBox.Visible = OptionCheckBox10.Checked
        End If

        ' This follows the same rule for Ctrl as the Shift block above.
        If OptionCheckBox7.Checked Then
            OptionCheckBox5.Visible = True
            OptionCheckBox2.Visible = True
            ShowDateCheckBox.Visible = True
        Else
            OptionCheckBox5.Visible = OptionCheckBox10.Checked
            OptionCheckBox2.Visible = OptionCheckBox10.Checked
            ShowDateCheckBox.Visible = OptionCheckBox10.Checked
        End If

        ' This follows the same rule for Alt. Alt has only two buttons, where Ctrl and Shift have
        ' three each.
        If OptionCheckBox8.Checked Then
            OptionCheckBox4.Visible = True
            ShowFooterCheckBox.Visible = True
        Else
            OptionCheckBox4.Visible = OptionCheckBox10.Checked
            ShowFooterCheckBox.Visible = OptionCheckBox10.Checked
        End If

        ActionButton45.Visible = OptionCheckBox10.Checked
        ActionButton44.Visible = OptionCheckBox10.Checked

        ActionButton20.Visible = OptionCheckBox10.Checked
        ActionButton132.Visible = OptionCheckBox10.Checked

    End Sub
    ''' <summary>
    ''' The grid is refreshed before the setting is saved. So if RefreshCellDisplay throws, the new
    ''' value is not saved. The CheckedChanged event in WinForms also fires when Checked is set in
    ''' code, so setting these boxes from code triggers both a refresh and a save.
    ''' </summary>
    Private Sub PersistOption1Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionCheckBox7.CheckedChanged
        RefreshCellDisplay()
        ' The checkbox value is saved under its own UiText key, with the same trailing -1
        ' arguments used in every handler here.
        Globals.SettingsStore.WriteSetting(UiText.OptionSetting1, OptionCheckBox7.Checked, -1, -1, -1)
    End Sub
    ''' <summary>
    ''' Same refresh-then-save pattern for OptionCheckBox9, which is the Shift highlight and one of
    ''' the modifier states used in ComposeKeyCode.
    ''' </summary>
    Private Sub PersistOption2Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionCheckBox9.CheckedChanged
        RefreshCellDisplay()
        Globals.SettingsStore.WriteSetting(UiText.OptionSetting2, OptionCheckBox9.Checked, -1, -1, -1)
    End Sub
    ''' <summary>
    ''' Same pattern for OptionCheckBox8, which is the Alt highlight and the third modifier passed
    ''' to ComposeKeyCode.
    ''' </summary>
    Private Sub PersistOption3Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionCheckBox8.CheckedChanged
        RefreshCellDisplay()
        Globals.SettingsStore.WriteSetting(UiText.OptionSetting3, OptionCheckBox8.Checked, -1, -1, -1)
    End Sub
    ''' <summary>
    ''' Same pattern for OptionCheckBox13, which decides whether cells 124 to 135 are shown.
    ''' </summary>
    Private Sub PersistOption4Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionCheckBox13.CheckedChanged
        RefreshCellDisplay()
        Globals.SettingsStore.WriteSetting(UiText.OptionSetting4, OptionCheckBox13.Checked, -1, -1, -1)
    End Sub
    ''' <summary>
    ''' Same pattern for OptionCheckBox12, which decides whether bound cells show their binding as a
    ''' caption.
    ''' </summary>
    Private Sub PersistOption5Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionCheckBox12.CheckedChanged
        RefreshCellDisplay()
        Globals.SettingsStore.WriteSetting(UiText.OptionSetting5, OptionCheckBox12.Checked, -1, -1, -1)
    End Sub
    ''' <summary>
    ''' Same pattern for OptionCheckBox11, which applies or clears the key-face images.
    ''' </summary>
    Private Sub PersistOption6Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionCheckBox11.CheckedChanged
        RefreshCellDisplay()
        Globals.SettingsStore.WriteSetting(UiText.OptionSetting6, OptionCheckBox11.Checked, -1, -1, -1)
    End Sub
    ''' <summary>
    ''' Same pattern for ShowTitleCheckBox, which grays out unbound cells and removes their images.
    ''' </summary>
    Private Sub PersistOption7Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowTitleCheckBox.CheckedChanged
        RefreshCellDisplay()
        Globals.SettingsStore.WriteSetting(UiText.OptionSetting7, ShowTitleCheckBox.Checked, -1, -1, -1)
    End Sub
    ''' <summary>
    ''' Same pattern for OptionCheckBox14, which decides whether unbound cells are shown.
    ''' </summary>
    Private Sub PersistOption8Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionCheckBox14.CheckedChanged
        RefreshCellDisplay()
        Globals.SettingsStore.WriteSetting(UiText.OptionSetting8, OptionCheckBox14.Checked, -1, -1, -1)
    End Sub
    ''' <summary>
    ''' Same pattern for OptionCheckBox10, which controls the extra buttons and the inactive
    ''' modifier buttons.
    ''' </summary>
    Private Sub PersistOption9Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionCheckBox10.CheckedChanged
        RefreshCellDisplay()
        Globals.SettingsStore.WriteSetting(UiText.OptionSetting9, OptionCheckBox10.Checked, -1, -1, -1)
    End Sub

    ''' <summary>
    ''' Escape reuses the close menu handler, passing this KeyEventArgs as its EventArgs. Keys
    ''' pressed while a child control has focus reach this handler only if the form's KeyPreview is
    ''' set.
    ''' </summary>
    Private Sub HandleEscapeKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Escape Then
            CloseMenuItem_Click(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Although it is named OnFormCloseRequested, it handles Resize, so ArrangeKeys runs on every
    ''' resize of the form.
    ''' </summary>
    Private Sub OnFormCloseRequested(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ArrangeKeys()
    End Sub

End Class
