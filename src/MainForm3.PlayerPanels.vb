' Refreshes the main form's status bar, both player panels and several setting-driven controls
' from the shared Globals state and the settings store. UpdateSelectionSummary totals play counts,
' sample counts and durations for the active playlist tab, and starts LoadFilesLengthInBackground
' when an existing file's length is still unknown. UpdateBothPanels runs UpdateSlotPanel for
' players 0 and 1; each call also runs RefreshPanelValue and sets ChannelScrolling for that
' player's title. The remaining methods copy saved settings onto the player tabs, the zoom bar,
' the option checkboxes, the stored-items menu and the enabled state of lockable groups and menus,
' and that last one ends by calling RefreshMenuChecks.
Partial Public Class MainForm3
    Inherits System.Windows.Forms.Form

#Region " selection summary "

    ''' <summary>
    ''' Every figure is read from the playlist view of the tab selected in Globals.MainTabs, so the
    ''' summary describes only that tab. Totals are worked out only when the list holds at most
    ''' RemoveDuplicatesThreshold rows. Longer lists get placeholder texts instead, and the loop
    ''' that sets the unknown-length flags never runs for them.
    ''' </summary>
    Private Sub UpdateSelectionSummary()
        '--------------------------------------------------------------------------------
        'update the total times for the current playlist (and selected playlist items)
        '--------------------------------------------------------------------------------

        Dim each_total_secs As Integer
        ' selected_time adds up the PlayStats play counts of the selected rows and selected_hash
        ' adds up their sample counts. Both are shown together on StatusLabelThree.
        Dim selected_time As Integer = 0
        Dim selected_hash As Integer = 0
        Dim selected_total_secs As Integer = 0
        Dim selected_patter_articlename As String = ""
        Dim selected_track_extra1 As String = ""
        Dim total_secs As Integer = 0
        Dim total_time As String
        Dim total_time_patter As String
        Dim pattercheck As Boolean
        ' pattercheck holds whether the row's file exists. patterflag1 becomes True when any
        ' existing file in the list has duration -1, and patterflag2 when such a file is also
        ' selected.
        Dim patterflag1 As Boolean
        Dim patterflag2 As Boolean

        total_secs = 0
        selected_total_secs = 0
        selected_hash = 0
        patterflag1 = False
        patterflag2 = False

        If Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Items.Count > 0 Then

            ' Shows the selected count, the separator, then the row count. For example, 2 selected
            ' rows out of 40 give "2", the separator and "40".
            StatusLabelTwo.Text = Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).SelectedItems.Count & UiText.SelectedCountSeparator & Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Items.Count

            If Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Items.Count <= Globals.RemoveDuplicatesThreshold Then
                For i As Integer = 0 To Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Items.Count - 1
                    ' Column 1 of each row holds the file path, and that path is the key for every
                    ' PlayStats lookup in this loop.
                    Dim track_filename As String = Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Items(i).SubItems(1).Text
                    pattercheck = Globals.FileUtils.FileExists(track_filename)
                    each_total_secs = Globals.PlayStats.GetDuration(track_filename)

                    ' A duration of -1 on a file that exists marks a length not yet known. A
                    ' missing file with -1 raises no flag, so it neither adds a "+" nor triggers
                    ' the background load.
                    If pattercheck = True And each_total_secs = -1 Then
                        patterflag1 = True
                    End If

                    If Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Items(i).Selected = True Then

                        selected_time += Globals.PlayStats.GetPlayCount(track_filename)
                        selected_hash += Globals.PlayStats.GetSampleCount(track_filename)

                        ' Only positive durations are summed, so 0 and -1 add nothing. For
                        ' example, durations 120, -1 and 0 with only the second row selected give
                        ' total_secs 120 and selected_total_secs 0, and both flags become True if
                        ' the second file exists.
                        If each_total_secs > 0 Then
                            selected_total_secs += each_total_secs
                        End If

                        If pattercheck = True And each_total_secs = -1 Then
                            patterflag2 = True
                        End If

                    End If

                    If each_total_secs > 0 Then
                        total_secs += each_total_secs
                    End If

                Next

                ' The closing bracket is a literal appended after the sample count.
                StatusLabelThree.Text = selected_time & UiText.PlayCountSeparator & selected_hash & ")"

                total_time = Globals.Utility.FormatDuration(selected_total_secs, Globals.HoursDisplayMode.OnlyIfSixtyOrAbove, True)
                total_time_patter = Globals.Utility.FormatDuration(total_secs, Globals.HoursDisplayMode.OnlyIfSixtyOrAbove, True)

                ' A trailing "+" marks a total that leaves out at least one unknown length. In the
                ' example above, both the 0 and the 120 strings get one.
                If patterflag1 = True Then
                    total_time_patter = total_time_patter & "+"
                End If

                If patterflag2 = True Then
                    total_time = total_time & "+"
                End If

                ' The left part describes the selection and the right part the whole list.
                StatusLabelSix.Text = total_time & UiText.TotalTimeSeparator & total_time_patter
            Else
                StatusLabelThree.Text = UiText.ListTooLongText
                StatusLabelSix.Text = UiText.ListTooLongTimeText
            End If

        Else
            StatusLabelTwo.Text = ""
            StatusLabelThree.Text = ""
            StatusLabelSix.Text = ""
        End If

        ' The flags are only set inside the loop, so only lists within the threshold can start the
        ' background load. It is requested again on every summary refresh while any existing file
        ' still reports -1.
        If patterflag2 = True Or patterflag1 = True Then
            LoadFilesLengthInBackground()
        End If

        ' First and last played are shown only when exactly one row is selected; any other count
        ' blanks both labels. An empty string from PlayStats shows the matching "none" text
        ' instead of a timestamp.
        If Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).SelectedItems.Count = 1 Then
            selected_patter_articlename = Globals.PlayStats.GetFirstPlayed(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).SelectedItems(0).SubItems(1).Text)
            If Len(selected_patter_articlename) = 0 Then
                StatusLabelFour.Text = UiText.NoFirstPlayedText
            Else
                StatusLabelFour.Text = Globals.Utility.FormatTimestampDisplay(selected_patter_articlename)
            End If

            selected_track_extra1 = Globals.PlayStats.GetLastPlayed(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).SelectedItems(0).SubItems(1).Text)
            If Len(selected_track_extra1) = 0 Then
                StatusLabelFive.Text = UiText.NoLastPlayedText
            Else
                StatusLabelFive.Text = Globals.Utility.FormatTimestampDisplay(selected_track_extra1)
            End If

        Else

            If Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).SelectedItems.Count > 1 Then
                StatusLabelFour.Text = ""
                StatusLabelFive.Text = ""
            Else
                StatusLabelFour.Text = ""
                StatusLabelFive.Text = ""
            End If

        End If

    End Sub

#End Region

#Region " player tabs "

    ''' <summary>
    ''' Tab i shows stored entry i, the separator, i + 1 and ")". Because + binds tighter than
    ''' &amp;, index 0 shows the name, the separator and "1)". The loop covers every element up to
    ''' GetUpperBound(0).
    ''' </summary>
    Private Sub SetNumberedLabels()
        '----------------------------------------------------------------------------------------------------
        'show the saved name and number on each player tab
        '----------------------------------------------------------------------------------------------------
        Dim i As Integer
        For i = 0 To Globals.PlayerTabs.GetUpperBound(0)

            Globals.PlayerTabs(i).Text = Globals.SettingsStore.ReadSetting(UiText.PlayerTabSettingKey, i, -1, -1) & UiText.PlayerTabSeparator & i + 1 & ")"

        Next
    End Sub

    ''' <summary>
    ''' Refreshes player 0 and then player 1. Each call also refreshes that player's value label
    ''' through RefreshPanelValue.
    ''' </summary>
    Private Sub UpdateBothPanels()
        '----------------------------------------------------------------------------------------------------
        'refresh the panels for both players
        '----------------------------------------------------------------------------------------------------

        UpdateSlotPanel(0)
        UpdateSlotPanel(1)

    End Sub

    ''' <summary>
    ''' Player 0 updates InfoLabel, and any other number updates HintLabel3. The value is shown only
    ''' while the player is loaded and ChannelBpms is above zero. FitFontToControl runs after the
    ''' text is set, so the font is sized for the new text.
    ''' </summary>
    Private Sub RefreshPanelValue(ByVal player As Integer)
        '----------------------------------------------------------------------------------------------------
        'show the current value for the chosen player
        '----------------------------------------------------------------------------------------------------

        If player = 0 Then
            If IsPlayerLoaded(0) And Globals.ChannelBpms(0) > 0 Then
                InfoLabel.Text = Globals.ChannelBpms(0)
            Else
                InfoLabel.Text = UiText.NoValueText1
            End If
            Globals.Utility.FitFontToControl(InfoLabel)
        Else
            If IsPlayerLoaded(1) And Globals.ChannelBpms(1) > 0 Then
                HintLabel3.Text = Globals.ChannelBpms(1)
            Else
                HintLabel3.Text = UiText.NoValueText2
            End If
            Globals.Utility.FitFontToControl(HintLabel3)
        End If

    End Sub

#End Region

#Region " player panels "

    ''' <summary>
    ''' Player 0 writes to the first set of controls and any other number to the second set; both
    ''' branches follow the same steps. The title layout here sets ChannelScrolling for that player.
    ''' </summary>
    Private Sub UpdateSlotPanel(ByVal player As Integer)
        '--------------------------------------------------------------
        'show the counters, title and times for the player called in
        '--------------------------------------------------------------
        Dim trackNumber As Integer
        Dim textWidth As Integer

        If player = 0 Then

            ' The stored counter is shown plus one, so a stored 0 shows 1.
            CounterButton1.Text = Val(Globals.SettingsStore.ReadSetting(UiText.CounterSettingKey1, 0, -1, -1)) + 1
            Globals.Utility.FitFontToControl(CounterButton1)

            RefreshPanelValue(0)

            ' trackNumber is 0 only when the stored value is -1, which shows "-". Val returns 0
            ' for empty or non-numeric text, so such a setting shows 1 rather than "-".
            trackNumber = Val(Globals.SettingsStore.ReadSetting(UiText.TrackSettingKey1, 0, -1, -1)) + 1

            If trackNumber = 0 Then
                BrowseButton3.Text = "-"
            Else
                BrowseButton3.Text = Trim(trackNumber)
            End If

            Globals.Utility.FitFontToControl(BrowseButton3)

            ' The progress bar is continuous while a track is loaded and turns to marquee when the
            ' player is empty.
            If IsPlayerLoaded(0) Then
                PlayProgressBar.Style = ProgressBarStyle.Continuous
                ' The title display setting chooses between the raw path part and BuildDisplayName
                ' applied to that same part.
                If Globals.SettingsStore.ReadSetting(UiText.TitleDisplaySettingKey1, -1, -1, -1) = UiText.TitleDisplayFullValue1 Then
                    TitleLabel.Text = Globals.Utility.GetPathPart(Globals.ChannelNames(0), False, 0, True, False)
                Else
                    TitleLabel.Text = Globals.Utility.BuildDisplayName(Globals.Utility.GetPathPart(Globals.ChannelNames(0), False, 0, True, False))
                End If
            Else
                TitleLabel.Text = UiText.EmptyTitleText1
                PlayProgressBar.Style = ProgressBarStyle.Marquee
            End If

            ' The copy is set before the width check, so it always holds the current title whether
            ' or not it ends up visible.
            DropLabel.Text = TitleLabel.Text

            ' This measured width, taken with the title label's own font, decides the fit against
            ' MainPanel2.Width below.
            textWidth = Globals.Utility.MeasureTextWidth(TitleLabel.Text, TitleLabel.Font)

            ' If the title fits, it fills the panel, its copy is hidden and ChannelScrolling(0)
            ' becomes False. Otherwise both labels take the text width, the copy starts
            ' Globals.SlotCount pixels after the title's right edge, and ChannelScrolling(0) becomes
            ' True.
            If textWidth < MainPanel2.Width Then
                Globals.ChannelScrolling(0) = False
                TitleLabel.Left = 0
                TitleLabel.Width = MainPanel2.Width
                TitleLabel.Visible = True
                DropLabel.Visible = False
            Else
                TitleLabel.Width = textWidth
                DropLabel.Width = textWidth
                TitleLabel.Left = 0
                DropLabel.Left = TitleLabel.Left + TitleLabel.Width + Globals.SlotCount
                TitleLabel.Visible = True
                DropLabel.Visible = True
                Globals.ChannelScrolling(0) = True
            End If

            ' The marker is divided by 1000 before formatting. For example, 12345 rounds to 12345
            ' and shows as 12.345 through IndexFormat1. A value of -2 shows the pending text even
            ' when nothing is loaded, because that branch does not check IsPlayerLoaded. Any other
            ' value shows the none text.
            If IsPlayerLoaded(0) And Globals.ChannelStartMarkers(0) >= 0 Then
                IndexButton.Text = Format(Math.Round(CDec(Globals.ChannelStartMarkers(0)), 3) / 1000, UiText.IndexFormat1)
            ElseIf Globals.ChannelStartMarkers(0) = -2 Then
                IndexButton.Text = UiText.IndexPendingText1
            Else
                IndexButton.Text = UiText.IndexNoneText1
            End If
            Globals.Utility.FitFontToControl(IndexButton)

            ' The end marker has no pending case. A negative value or an empty player shows the
            ' none text.
            If IsPlayerLoaded(0) And Globals.ChannelEndMarkers(0) >= 0 Then
                DragButton1.Text = Format(Math.Round(CDec(Globals.ChannelEndMarkers(0)), 3) / 1000, UiText.StateFormat1)
            Else
                DragButton1.Text = UiText.StateNoneText1
            End If
            Globals.Utility.FitFontToControl(DragButton1)

            ' The fade distance follows the same three-way rule as the start marker: seconds, then
            ' pending for -2, then none.
            If IsPlayerLoaded(0) And Globals.ChannelFadeDistances(0) >= 0 Then
                PositionButton.Text = Format(Math.Round(CDec(Globals.ChannelFadeDistances(0)), 3) / 1000, UiText.PositionFormat1)
            ElseIf Globals.ChannelFadeDistances(0) = -2 Then
                PositionButton.Text = UiText.PositionPendingText1
            Else
                PositionButton.Text = UiText.PositionNoneText1
            End If
            Globals.Utility.FitFontToControl(PositionButton)

        Else

            ' This branch mirrors the one above for player 1. It reads settings at index 1, lays
            ' out against SidePanel and sets ChannelScrolling(1).
            BrowseButton5.Text = Val(Globals.SettingsStore.ReadSetting(UiText.CounterSettingKey2, 1, -1, -1)) + 1
            Globals.Utility.FitFontToControl(BrowseButton5)

            RefreshPanelValue(1)

            trackNumber = Val(Globals.SettingsStore.ReadSetting(UiText.TrackSettingKey2, 1, -1, -1)) + 1

            If trackNumber = 0 Then
                SubmitButton.Text = "-"
            Else
                SubmitButton.Text = Trim(trackNumber)
            End If

            Globals.Utility.FitFontToControl(SubmitButton)

            If IsPlayerLoaded(1) Then
                LoadProgressBar.Style = ProgressBarStyle.Continuous
                If Globals.SettingsStore.ReadSetting(UiText.TitleDisplaySettingKey2, -1, -1, -1) = UiText.TitleDisplayFullValue2 Then
                    NoteLabel.Text = Globals.Utility.GetPathPart(Globals.ChannelNames(1), False, 0, True, False)
                Else
                    NoteLabel.Text = Globals.Utility.BuildDisplayName(Globals.Utility.GetPathPart(Globals.ChannelNames(1), False, 0, True, False))
                End If
            Else
                NoteLabel.Text = UiText.EmptyTitleText2
                LoadProgressBar.Style = ProgressBarStyle.Marquee
            End If

            FooterLabel.Text = NoteLabel.Text

            textWidth = Globals.Utility.MeasureTextWidth(NoteLabel.Text, NoteLabel.Font)

            ' This uses the same fit-or-scroll layout as player 0, with NoteLabel as the title and
            ' FooterLabel as its trailing copy.
            If textWidth < SidePanel.Width Then
                Globals.ChannelScrolling(1) = False
                NoteLabel.Left = 0
                NoteLabel.Width = SidePanel.Width
                NoteLabel.Visible = True
                FooterLabel.Visible = False
            Else
                NoteLabel.Width = textWidth
                FooterLabel.Width = textWidth
                NoteLabel.Left = 0
                FooterLabel.Left = NoteLabel.Left + NoteLabel.Width + Globals.SlotCount
                NoteLabel.Visible = True
                FooterLabel.Visible = True
                Globals.ChannelScrolling(1) = True
            End If

            If IsPlayerLoaded(1) And Globals.ChannelStartMarkers(1) >= 0 Then
                CloseButton.Text = Format(Math.Round(CDec(Globals.ChannelStartMarkers(1)), 3) / 1000, UiText.IndexFormat2)
            ElseIf Globals.ChannelStartMarkers(1) = -2 Then
                CloseButton.Text = UiText.IndexPendingText2
            Else
                CloseButton.Text = UiText.IndexNoneText2
            End If
            Globals.Utility.FitFontToControl(CloseButton)

            If IsPlayerLoaded(1) And Globals.ChannelEndMarkers(1) >= 0 Then
                DragButton2.Text = Format(Math.Round(CDec(Globals.ChannelEndMarkers(1)), 3) / 1000, UiText.StateFormat2)
            Else
                DragButton2.Text = UiText.StateNoneText2
            End If
            Globals.Utility.FitFontToControl(DragButton2)

            If IsPlayerLoaded(1) And Globals.ChannelFadeDistances(1) >= 0 Then
                ResetButton2.Text = Format(Math.Round(CDec(Globals.ChannelFadeDistances(1)), 3) / 1000, UiText.PositionFormat2)
            ElseIf Globals.ChannelFadeDistances(1) = -2 Then
                ResetButton2.Text = UiText.PositionPendingText2
            Else
                ResetButton2.Text = UiText.PositionNoneText2
            End If
            Globals.Utility.FitFontToControl(ResetButton2)

        End If

    End Sub

#End Region

#Region " zoom "

    ''' <summary>
    ''' CInt throws if the stored text is not numeric. TrackBar.Value throws
    ''' ArgumentOutOfRangeException for a number outside the bar's Minimum to Maximum range.
    ''' </summary>
    Private Sub UpdateProgressValue()
        '---------------------------------------------------------------------------------------
        'show the saved value on the track bar
        '---------------------------------------------------------------------------------------

        ZoomTrackBar.Value = CInt(Globals.SettingsStore.ReadSetting(UiText.ZoomSettingKey, -1, -1, -1))

    End Sub

#End Region

#Region " controls on/off "

    Private Sub SetControlsEnabled()
        '---------------------------------------------------------------------------------------
        'turn the controls on or off from the saved setting
        '---------------------------------------------------------------------------------------
        Dim enabledState As Boolean = False

        ' A lock setting of True disables every listed group box and menu item, and any other
        ' value enables them all.
        If Globals.SettingsStore.ReadSetting(UiText.LockControlsSettingKey, -1, -1, -1) = True Then
            enabledState = False
        Else
            enabledState = True
        End If

        LockableGroupBox1.Enabled = enabledState
        OptionsGroupBox.Enabled = enabledState
        LockableGroupBox2.Enabled = enabledState
        LockableGroupBox3.Enabled = enabledState
        SettingsGroupBox.Enabled = enabledState
        LockableGroupBox4.Enabled = enabledState
        LockableMenuItem1.Enabled = enabledState
        LockableGroupBox5.Enabled = enabledState
        LockableMenuItem2.Enabled = enabledState
        LockableMenuItem3.Enabled = enabledState
        LockableMenuItem4.Enabled = enabledState
        ExtraMenuItem.Enabled = enabledState
        SettingsMenuItem2.Enabled = enabledState
        LockableMenuItem5.Enabled = enabledState
        LockableMenuItem6.Enabled = enabledState
        LockableMenuItem7.Enabled = enabledState
        LockableMenuItem8.Enabled = enabledState
        HelpMenuItem4.Enabled = enabledState
        CopyMenuItem5.Enabled = enabledState
        LockableMenuItem9.Enabled = enabledState
        LockableMenuItem10.Enabled = enabledState
        CopyMenuItem4.Enabled = enabledState
        OpenMenuItem.Enabled = enabledState

        ' RefreshMenuChecks runs on every call, after all the enabled states are set.
        RefreshMenuChecks()

    End Sub

#End Region

#Region " option checkboxes "

    ''' <summary>
    ''' Each checkbox takes its Checked state from its own setting. Its back colour then follows
    ''' that state: PrimaryColour when checked, BackgroundColour otherwise.
    ''' </summary>
    Private Sub RefreshCheckBoxes()
        '--------------------------------------------------------------------------------------------------------------------
        'show the saved settings on the option checkboxes
        '--------------------------------------------------------------------------------------------------------------------

        OptionCheckBox1.Checked = Globals.SettingsStore.ReadSetting(UiText.CheckBox1SettingKey, -1, -1, -1)

        If OptionCheckBox1.Checked = True Then
            OptionCheckBox1.BackColor = Globals.PrimaryColour
        Else
            OptionCheckBox1.BackColor = Globals.BackgroundColour
        End If

        OptionCheckBox2.Checked = Globals.SettingsStore.ReadSetting(UiText.CheckBox2SettingKey, -1, -1, -1)

        If OptionCheckBox2.Checked = True Then
            OptionCheckBox2.BackColor = Globals.PrimaryColour
        Else
            OptionCheckBox2.BackColor = Globals.BackgroundColour
        End If

        ' The checkbox caption shows the stored value plus one, so a stored 2 shows 3. Setting the
        ' caption does not change Checked.
        OptionCheckBox2.Text = Globals.SettingsStore.ReadSetting(UiText.CheckBox2TextSettingKey, -1, -1, -1) + 1

        OptionCheckBox3.Checked = Globals.SettingsStore.ReadSetting(UiText.CheckBox3SettingKey, -1, -1, -1)

        If OptionCheckBox3.Checked = True Then
            OptionCheckBox3.BackColor = Globals.PrimaryColour
        Else
            OptionCheckBox3.BackColor = Globals.BackgroundColour
        End If

    End Sub

#End Region

#Region " stored menu items "

    ''' <summary>
    ''' The first Globals.ThreadCount drop-down items are never touched. Only the items after them
    ''' are mapped to stored entries.
    ''' </summary>
    Private Sub UpdateDropDownItems()
        '-------------------------------------------------------------------------------------
        'show the saved entries on the drop-down menu
        '-------------------------------------------------------------------------------------
        Dim i As Integer
        Dim beaconcount As Integer = CInt(Globals.SettingsStore.ReadSetting(UiText.DropDownCountSettingKey, -1, -1, -1))

        ' For example, with ThreadCount 2, seven items and a stored count of 3, i runs from 0 to
        ' 4. Items 2, 3 and 4 show entries 0 to 2, and items 5 and 6 are hidden. Stored entries
        ' beyond the available items are ignored, and a count of 0 or less hides every item.
        For i = 0 To StoredItemsMenuItem.DropDownItems.Count - 1 - Globals.ThreadCount

            ' The test i + 1 <= beaconcount keeps exactly entries 0 to beaconcount - 1.
            If i + 1 <= beaconcount Then
                StoredItemsMenuItem.DropDownItems(i + Globals.ThreadCount).Text = Globals.SettingsStore.ReadSetting(UiText.DropDownItemSettingKey, i, -1, -1)
                StoredItemsMenuItem.DropDownItems(i + Globals.ThreadCount).Visible = True
            Else
                StoredItemsMenuItem.DropDownItems(i + Globals.ThreadCount).Visible = False
            End If

        Next

    End Sub

#End Region

End Class
