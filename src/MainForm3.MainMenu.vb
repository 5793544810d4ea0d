' Main-menu and shortcut handlers for the main window. Most handlers pass a click straight to a
' method elsewhere in the form. The rest export the selected tab's list, resize or hide the
' window, nudge or toggle two channels, step their track bars, cycle adjustment modes and ranges,
' and manage a lock password. An export starts in CopyEntryClick: it either falls back to
' SaveAsClick to pick and store a target file, or calls ExportList to write the list in a format
' chosen by file extension, then logs the count or the failure. Per-tab values go through
' Globals.SettingsStore keyed by Globals.MainTabs.SelectedIndex, and the two channels are
' addressed as index 0 and 1 of the Globals arrays, with a mirrored set of handlers for each.
Option Strict Off
Option Explicit On

Imports System.IO

Partial Public Class MainForm3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Exports the selected tab's list to the file stored for that tab. If no export file is stored
    ''' yet, it goes through SaveAsClick first, which stores the chosen file and calls back here. On
    ''' return it logs a message that depends on the sign of ExportList's result, then refreshes the
    ''' displays.
    ''' </summary>
    Private Sub CopyEntryClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' An empty list is skipped before any prompt or file write, so ExportList always receives
        ' at least one row from this path.
        If Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Items.Count = 0 Then Exit Sub
        ' Settings reads here pass the selected tab's index as the second argument, where the lock
        ' and password settings later pass -1.
        If Len(Globals.SettingsStore.ReadSetting(UiText.ExportFileSettingKey, Globals.MainTabs.SelectedIndex, -1, -1)) < 1 Then
            SaveAsClick(sender, e)
        Else
            ' ExportList's Integer count is turned into a string and then back into a number for
            ' each test below. For example, 3 becomes "3", which passes the > 0 test and is also
            ' used for the pluralised word.
            Dim result As String = CStr(ExportList(CStr(Globals.SettingsStore.ReadSetting(UiText.ExportTargetSettingKey, Globals.MainTabs.SelectedIndex, -1, -1))))
            ' A positive count means rows were written. The folder part of the stored path is
            ' saved, and the log line names the file and the number of entries, with Pluralise
            ' choosing the word form from CInt(result).
            If CDbl(result) > 0 Then
                Globals.SettingsStore.WriteSetting(UiText.ExportFolderSettingKey, Globals.Utility.GetPathPart(CStr(Globals.SettingsStore.ReadSetting(UiText.ExportSourceSettingKey, Globals.MainTabs.SelectedIndex, -1, -1)), False, 0, True, False), Globals.MainTabs.SelectedIndex, -1, -1)
                QueueLogMessage("'" & Globals.Utility.GetPathPart(CStr(Globals.SettingsStore.ReadSetting(UiText.ExportNameSettingKey, Globals.MainTabs.SelectedIndex, -1, -1)), False, 0, True, True) & UiText.ExportedCountText & result & " " & Globals.Utility.Pluralise(UiText.EntryWord, CInt(result)))
            Else
                ' Any non-positive result clears the stored export setting for this tab. Values 0
                ' and -1 then each get their own log message; other values only clear the setting.
                Globals.SettingsStore.WriteSetting(UiText.ExportClearSettingKey, "", Globals.MainTabs.SelectedIndex, -1, -1)
                ' ExportList returns -1 for an unknown extension and for any exception, so the -1
                ' branch covers both cases.
                If CDbl(result) = 0 Then
                    QueueLogMessage(UiText.NothingExportedText & Globals.Utility.GetPathPart(CStr(Globals.SettingsStore.ReadSetting(UiText.EmptyExportNameSettingKey, Globals.MainTabs.SelectedIndex, -1, -1)), False, 0, True, True) & UiText.NothingExportedSuffix)
                ElseIf CDbl(result) = -1 Then
                    QueueLogMessage(UiText.ExportFailedText & Globals.Utility.GetPathPart(CStr(Globals.SettingsStore.ReadSetting(UiText.FailedExportNameSettingKey, Globals.MainTabs.SelectedIndex, -1, -1)), False, 0, True, True) & "'")
                End If
            End If
            ' Runs after every export attempt, whether or not it succeeded, so the displays show
            ' the updated settings.
            RefreshAllDisplays()
        End If
    End Sub

    ''' <summary>
    ''' Asks for a target file for the selected tab's export, stores it, and then hands control back
    ''' to CopyEntryClick to do the actual write.
    ''' </summary>
    Private Sub SaveAsClick(ByVal sender As Object, ByVal e As System.EventArgs)
        If Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Items.Count = 0 Then Exit Sub
        ExportSaveDialog.Filter = UiText.ExportFilter
        ExportSaveDialog.Title = UiText.ExportDialogTitle
        ' The dialog starts from the file name stored for this tab.
        ExportSaveDialog.FileName = CStr(Globals.SettingsStore.ReadSetting(UiText.ExportDefaultFileSettingKey, Globals.MainTabs.SelectedIndex, -1, -1))
        Dim result As System.Windows.Forms.DialogResult = ExportSaveDialog.ShowDialog()
        ' Cancel or any result other than OK leaves the settings untouched and writes nothing.
        If result <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        ' The chosen file is written to settings before CopyEntryClick runs, because that method
        ' reads its target only from settings, never from the dialog.
        Globals.SettingsStore.WriteSetting(UiText.ExportChosenFileSettingKey, ExportSaveDialog.FileName, Globals.MainTabs.SelectedIndex, -1, -1)
        CopyEntryClick(sender, e)
    End Sub

    ''' <summary>
    ''' Writes every row of the selected tab's list to fileName in a format picked by its extension
    ''' and returns the number of rows written. It returns -1 for an unrecognised extension or when
    ''' any exception is raised while opening or writing.
    ''' </summary>
    Private Function ExportList(ByVal fileName As String) As Integer
        ' The extension is lowercased before matching, so the Case values below must be lowercase
        ' for a match.
        Dim extension As String = LCase(Globals.FileUtils.GetExtension(fileName))
        Dim count As Integer = 0
        Dim x, y As Integer
        Dim cell As String
        Dim stream As FileStream
        Dim writer As StreamWriter
        Dim line As String
        Try
            ' Select Case compares against UiText values at run time, so the first matching case
            ' wins if two of them are ever equal.
            Select Case extension
                Case UiText.PathListExtension
                    ' FileMode.Create replaces an existing file of the same name rather than
                    ' appending to it.
                    stream = New FileStream(fileName, FileMode.Create, FileAccess.Write)
                    writer = New StreamWriter(stream)
                    writer.WriteLine(UiText.PathListHeader)
                    ' A header line is written first, then one line per row holding only the text
                    ' of the second column (SubItems(1)).
                    For x = 0 To Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Items.Count - 1
                        writer.WriteLine(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Items(x).SubItems(1).Text)
                        count += 1
                    Next
                    writer.Close()
                Case UiText.NumberedListExtension
                    stream = New FileStream(fileName, FileMode.Create, FileAccess.Write)
                    writer = New StreamWriter(stream)
                    writer.WriteLine(UiText.NumberedListHeader)
                    For x = 0 To Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Items.Count - 1
                        ' Entries are numbered from 1. The row at x = 0 is written as the prefix
                        ' followed by "1=" and then the second-column text.
                        writer.WriteLine(UiText.NumberedEntryPrefix & CStr(x + 1) & "=" & Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Items(x).SubItems(1).Text)
                        count += 1
                    Next
                    ' After the entries, a line gives the total row count, followed by the footer.
                    ' With three rows, the count line ends in "3".
                    writer.WriteLine(UiText.EntryCountPrefix & CStr(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Items.Count))
                    writer.WriteLine(UiText.NumberedListFooter)
                    writer.Close()
                Case UiText.TextTableExtension
                    stream = New FileStream(fileName, FileMode.Create, FileAccess.Write)
                    writer = New StreamWriter(stream)
                    ' Writes one line per row, joining the text of columns whose width is above
                    ' zero with UiText.ColumnSeparator, so hidden zero-width columns are left out.
                    For x = 0 To Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Items.Count - 1
                        line = Nothing
                        For y = 0 To Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Columns.Count - 1
                            ' line starts as Nothing so that the first visible column is written
                            ' without a leading separator. If every column is zero-width, line
                            ' stays Nothing and an empty line is written.
                            If Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Columns(y).Width > 0 Then
                                If line Is Nothing Then
                                    line = Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Items(x).SubItems(y).Text
                                Else
                                    line = line & UiText.ColumnSeparator & Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Items(x).SubItems(y).Text
                                End If
                            End If
                        Next
                        ' count goes up once per row, not once per column.
                        writer.WriteLine(line)
                        count += 1
                    Next
                    writer.Close()
                Case UiText.CommaTableExtension
                    stream = New FileStream(fileName, FileMode.Create, FileAccess.Write)
                    writer = New StreamWriter(stream)
                    For x = 0 To Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Items.Count - 1
                        line = Nothing
                        For y = 0 To Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Columns.Count - 1
                            If Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Columns(y).Width > 0 Then
                                ' A field holding a comma or a quote is put in quotes, its quotes
                                ' doubled, so the columns stay in place.
                                cell = Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Items(x).SubItems(y).Text
                                ' For example, a cell reading say "hi", ok is written as "say
                                ' ""hi"", ok", while a cell with neither character is written
                                ' unchanged.
                                If cell.Contains(",") Or cell.Contains("""") Then cell = """" & cell.Replace("""", """""") & """"
                                If line Is Nothing Then
                                    line = cell
                                Else
                                    line = line & "," & cell
                                End If
                            End If
                        Next
                        writer.WriteLine(line)
                        count += 1
                    Next
                    writer.Close()
                ' Extensions outside the four formats create no file and are reported to
                ' CopyEntryClick as -1.
                Case Else
                    count = -1
            End Select
        Catch ex As Exception
            count = -1
        End Try
        Return count
    End Function

#Region "playlists"
    ''' <summary>
    ''' Each handler in this region passes its menu click, with the same sender and arguments, to
    ''' one method elsewhere in the form.
    ''' </summary>
    Private Sub ForwardOpenCommand(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenCommandItem.Click
        OnCountSelectedClick(sender, e)
    End Sub
    Private Sub ForwardSaveCommand(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveCommandItem.Click
        SaveList(sender, e)
    End Sub
    Private Sub ForwardLoadCommand(ByVal sender As Object, ByVal e As System.EventArgs) Handles LoadCommandItem.Click
        LoadList(sender, e)
    End Sub
    Private Sub ForwardDeleteCommand(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteCommandItem.Click
        RemoveSelectedMenuItem_Click(sender, e)
    End Sub
    ''' <summary>
    ''' RenameTab is also the target of ForwardTransferCommand, so both menu items do the same
    ''' thing.
    ''' </summary>
    Private Sub ForwardRenameCommand(ByVal sender As Object, ByVal e As System.EventArgs) Handles RenameCommandItem.Click
        RenameTab(sender, e)
    End Sub
    Private Sub ForwardCopyCommand(ByVal sender As Object, ByVal e As System.EventArgs) Handles CopyCommandItem.Click
        CopyEntryClick(sender, e)
    End Sub


#End Region

#Region "Search Databases"
    ''' <summary>
    ''' RefreshCommandItem runs the handler of the refresh-info menu item.
    ''' </summary>
    Private Sub ForwardRefreshCommand(ByVal sender As Object, ByVal e As System.EventArgs) Handles RefreshCommandItem.Click
        RefreshInfoMenuItem_Click(sender, e)
    End Sub

    ''' <summary>
    ''' SearchCommandItem and ExportCommandItem both go to ToggleSelectedOperation.
    ''' </summary>
    Private Sub ForwardSearchCommand(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchCommandItem.Click
        ToggleSelectedOperation(sender, e)
    End Sub
#End Region

#Region "clear playlist"
#End Region

#Region "delete track"
#End Region

#Region "True Fullscreen Mode"
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '' Maximise
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub ShowMaximized(ByVal sender As Object, ByVal e As System.EventArgs) Handles MaximizeItem.Click
        ' Show is needed as well as the state change, because the window may be hidden after
        ' MinimizeToTray.
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Show()
    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '' Restore
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub RestoreNormalSize(ByVal sender As Object, ByVal e As System.EventArgs) Handles RestoreSizeItem.Click, TrayIcon.DoubleClick
        ' Also wired to a double-click on the tray icon. The window returns to normal size and is
        ' centred before Show makes it visible again.
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Globals.Utility.CenterForm(Me)
        Me.Show()
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '' Reset Size
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub ResetToDefaultSize(ByVal sender As Object, ByVal e As System.EventArgs) Handles DefaultSizeItem.Click
        ' The state is set to Normal first so that the fixed 1280 by 1050 size applies to the
        ' restored window before it is centred.
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Width = 1280
        Me.Height = 1050
        Globals.Utility.CenterForm(Me)
        Me.Show()
    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '' Half
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub ShrinkToHalfSize(ByVal sender As Object, ByVal e As System.EventArgs) Handles HalfSizeItem.Click
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        ' Dividing by 2 gives a Double, and CInt rounds it half to even. A width of 1281 becomes
        ' 640.5 and then 640, and a width of 1283 becomes 641.5 and then 642.
        Me.Width = CInt(Me.Width / 2)
        Me.Height = CInt(Me.Height / 2)
        Globals.Utility.CenterForm(Me)
        Me.Show()
    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '' Double
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub DoubleWindowSize(ByVal sender As Object, ByVal e As System.EventArgs) Handles DoubleSizeItem.Click
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        ' Doubles the current normal size with no upper limit. For example, 1280 by 1050 becomes
        ' 2560 by 2100 before centring.
        Me.Width = Me.Width * 2
        Me.Height = Me.Height * 2
        Globals.Utility.CenterForm(Me)
        Me.Show()
    End Sub

#End Region

#Region "ReBalance Playing Decks"
    Private Sub ResetCounterAndRefresh(ByVal sender As Object, ByVal e As System.EventArgs) Handles ResetCounterItem.Click
        ' Flips a global setting (every index argument is -1) and then redraws everything, so each
        ' click alternates the setting.
        Globals.SettingsStore.ToggleSetting(UiText.ResetToggleSettingKey, -1, -1)
        RefreshAllDisplays()
    End Sub
#End Region
#Region "Jog Undo"
    Private Sub ForwardExportCommand(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExportCommandItem.Click
        ToggleSelectedOperation(sender, e)
    End Sub
#End Region

#Region "Jog Cue Track"
    Private Sub ForwardBackupCommand(ByVal sender As Object, ByVal e As System.EventArgs) Handles BackupCommandItem.Click
        SelectAllItems(sender, e)
    End Sub
#End Region

#Region "JOG NEXT CUE"
    Private Sub ForwardRestoreCommand(ByVal sender As Object, ByVal e As System.EventArgs) Handles RestoreCommandItem.Click
        DeselectAllItems(sender, e)
    End Sub
#End Region

#Region "JOG LAST CUE"
    Private Sub ForwardArchiveCommand(ByVal sender As Object, ByVal e As System.EventArgs) Handles ArchiveCommandItem.Click
        InvertSelection(sender, e)
    End Sub
    Private Sub ForwardMergeCommand(ByVal sender As Object, ByVal e As System.EventArgs) Handles MergeCommandItem.Click
        FindItems(sender, e)
    End Sub
#End Region

#Region "Jog rewind Track"
    Private Sub ForwardSplitCommand(ByVal sender As Object, ByVal e As System.EventArgs) Handles SplitCommandItem.Click
        SelectRandomItems(sender, e)
    End Sub
#End Region

#Region "Jog forward Track"
    Private Sub ForwardSyncCommand(ByVal sender As Object, ByVal e As System.EventArgs) Handles SyncCommandItem.Click
        ShuffleSelected(sender, e)
    End Sub
#End Region

#Region "Jog play pause track"
    Private Sub ForwardCompareCommand(ByVal sender As Object, ByVal e As System.EventArgs) Handles CompareCommandItem.Click
        ShuffleRows(sender, e)
    End Sub
#End Region

#Region "jog last track"
    Private Sub ForwardValidateCommand(ByVal sender As Object, ByVal e As System.EventArgs) Handles ValidateCommandItem.Click
        ClearSelectedList(sender, e)
    End Sub
#End Region

#Region "jog next track"
    Private Sub ForwardPrintCommand(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintCommandItem.Click
        ImportFromFile(sender, e)
    End Sub
#End Region

#Region "field_1"
    Private Sub CopyEntryHandler(ByVal sender As Object, ByVal e As System.EventArgs) Handles CopyEntryItem.Click
        CopyEntryClick(sender, e)
    End Sub
#End Region

#Region "field_2"
    Private Sub SaveAsHandler(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveAsItem.Click
        SaveAsClick(sender, e)
    End Sub
#End Region

#Region "Column Change"
    Private Sub ForwardMoveCommand(ByVal sender As Object, ByVal e As System.EventArgs) Handles MoveCommandItem.Click
        ExportItems(sender, e)
    End Sub
#End Region

#Region "ASMBLY PLYER IMPORT"
    Private Sub ForwardTransferCommand(ByVal sender As Object, ByVal e As System.EventArgs) Handles TransferCommandItem.Click
        RenameTab(sender, e)
    End Sub
#End Region

#Region "CUSTOM ANOUNCER TOOL"
    Private Sub ForwardLoadListCommand(ByVal sender As Object, ByVal e As System.EventArgs) Handles LoadListCommandItem.Click
        ReplaceMatchingTexts(sender, e)
    End Sub
#End Region

#Region "offsets"

    ''' <summary>
    ''' Wired to three controls. If channel 0 is enabled, its position is nudged by
    ''' Globals.VolumeStep; otherwise only a log message is queued.
    ''' </summary>
    Private Sub SelectFirstSlot(ByVal sender As Object, ByVal e As System.EventArgs) Handles FirstSlotItem.Click, BrowseButton.Click, SettingsMenuItem.Click
        If Globals.ChannelsEnabled(0) Then
            NudgeChannelPosition(0, Globals.VolumeStep)
        Else
            QueueLogMessage(UiText.FirstChannelOffText)
        End If

    End Sub
    ''' <summary>
    ''' Same as SelectFirstSlot, but it nudges by Globals.MinOffset.
    ''' </summary>
    Private Sub SelectFirstSlotAlternate(ByVal sender As Object, ByVal e As System.EventArgs) Handles FirstSlotAlternateItem.Click, DropZoneButton.Click, AboutMenuItem.Click
        If Globals.ChannelsEnabled(0) Then
            NudgeChannelPosition(0, Globals.MinOffset)
        Else
            QueueLogMessage(UiText.FirstChannelOffTextAlt)
        End If

    End Sub

    ''' <summary>
    ''' Channel 1 counterpart of SelectFirstSlot, nudging by Globals.VolumeStep.
    ''' </summary>
    Private Sub SelectSecondSlot(ByVal sender As Object, ByVal e As System.EventArgs) Handles SecondSlotItem.Click, CancelButton3.Click, ViewDetailsMenuItem.Click
        If Globals.ChannelsEnabled(1) Then
            NudgeChannelPosition(1, Globals.VolumeStep)
        Else
            QueueLogMessage(UiText.SecondChannelOffText)
        End If

    End Sub

    ''' <summary>
    ''' Channel 1 counterpart of SelectFirstSlotAlternate, nudging by Globals.MinOffset.
    ''' </summary>
    Private Sub SelectSecondSlotAlternate(ByVal sender As Object, ByVal e As System.EventArgs) Handles SecondSlotAlternateItem.Click, ApplyButton3.Click, ViewListMenuItem.Click
        If Globals.ChannelsEnabled(1) Then
            NudgeChannelPosition(1, Globals.MinOffset)
        Else
            QueueLogMessage(UiText.SecondChannelOffTextAlt)
        End If

    End Sub
#End Region

#Region "bass monitor"
    ''' <summary>
    ''' Switches channel 0 on or off. Switching it off happens at once, while switching it on needs
    ''' ConfirmDeckAction(0) to return True.
    ''' </summary>
    Private Sub ToggleFirstSlot(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToggleFirstSlotItem.Click
        If Globals.ChannelsEnabled(0) = False Then
            If ConfirmDeckAction(0) = True Then
                SetChannelEnabled(True, 0)
            End If
        Else
            SetChannelEnabled(False, 0)
        End If
    End Sub
    ''' <summary>
    ''' Channel 1 counterpart of ToggleFirstSlot, with its own confirmation through
    ''' ConfirmDeckAction(1).
    ''' </summary>
    Private Sub ToggleSecondSlot(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToggleSecondSlotItem.Click
        If Globals.ChannelsEnabled(1) = False Then
            If ConfirmDeckAction(1) = True Then
                SetChannelEnabled(True, 1)
            End If
        Else
            SetChannelEnabled(False, 1)
        End If
    End Sub
#End Region

#Region "ResetX FadePositionX"
    Private Sub SetProgressToMaximum(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProgressMaximumItem.Click
        ' These handlers set FirstTrackBar.Value directly. TrackBar rejects values outside Minimum
        ' to Maximum, so the step handlers clamp before assigning.
        FirstTrackBar.Value = FirstTrackBar.Maximum
    End Sub
    Private Sub SetProgressToZero(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProgressZeroItem.Click, SeventeenthMenuItem2.Click
        ' Setting 0 assumes the bar's range includes zero, because a value outside the range is
        ' refused.
        FirstTrackBar.Value = 0
    End Sub
    Private Sub SetProgressToMinimum(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProgressMinimumItem.Click
        FirstTrackBar.Value = FirstTrackBar.Minimum
    End Sub
    Private Sub IncreaseProgress(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProgressIncreaseItem.Click, NineteenthMenuItem2.Click
        Dim newValue As Integer
        ' Steps by 10 and clamps to the bar's limits. With Value 95 and Maximum 100, the sum 105
        ' is cut to 100.
        newValue = FirstTrackBar.Value + 10
        If newValue > FirstTrackBar.Maximum Then newValue = FirstTrackBar.Maximum
        FirstTrackBar.Value = newValue
    End Sub
    Private Sub DecreaseProgress(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProgressDecreaseItem.Click, TwentiethMenuItem.Click
        Dim newValue As Integer
        ' With Value 5 and Minimum 0, the result -5 is raised to 0.
        newValue = FirstTrackBar.Value - 10
        If newValue < FirstTrackBar.Minimum Then newValue = FirstTrackBar.Minimum
        FirstTrackBar.Value = newValue
    End Sub

#End Region

#Region "Single Second Jog"
    Private Sub ForwardResetCommand(ByVal sender As Object, ByVal e As System.EventArgs) Handles ResetCommandItem.Click
        ' Resets deck 1's adjustment through ResetDeck1Adjustment.
        ResetDeck1Adjustment()
    End Sub
#End Region

#Region "offsert clear"

    Private Sub SelectModeOne(ByVal sender As Object, ByVal e As System.EventArgs) Handles ModeOneItem.Click
        ' Each mode item ticks one check box and then calls the matching deck 1 toggle.
        FirstCheckBox.Checked = True
        ToggleDeck1Tempo()
    End Sub
    Private Sub SelectModeTwo(ByVal sender As Object, ByVal e As System.EventArgs) Handles ModeTwoItem.Click
        ThirdCheckBox.Checked = True
        ToggleDeck1Pitch()
    End Sub
    Private Sub SelectModeThree(ByVal sender As Object, ByVal e As System.EventArgs) Handles ModeThreeItem.Click
        SecondCheckBox.Checked = True
        ToggleDeck1Rate()
    End Sub
    ''' <summary>
    ''' Steps deck 1 through tempo, then pitch, then rate, then reset. The boxes are tested in that
    ''' order and each branch exits, so when several are ticked only the first one found decides the
    ''' next step.
    ''' </summary>
    Private Sub CycleMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles CycleModeItem.Click, NinthMenuItem3.Click

        If FirstCheckBox.Checked = True Then
            ThirdCheckBox.Checked = True
            ToggleDeck1Pitch()
            Exit Sub
        End If
        If ThirdCheckBox.Checked = True Then
            SecondCheckBox.Checked = True
            ToggleDeck1Rate()
            Exit Sub
        End If
        If SecondCheckBox.Checked = True Then
            ResetDeck1Adjustment()
            Exit Sub
        End If
        ' Reached when none of the three boxes is ticked, so the cycle starts again at tempo.
        FirstCheckBox.Checked = True
        ToggleDeck1Tempo()
    End Sub
#End Region

#Region "play modes"
    Private Sub ApplyFirstPreset4(ByVal sender As Object, ByVal e As System.EventArgs) Handles FirstPreset4Item.Click
        ' Each preset handler sets channel 0's adjustment range to a fixed value through
        ' SetAdjustmentRange.
        SetAdjustmentRange(0, 4)
    End Sub
    Private Sub ApplyFirstPreset8(ByVal sender As Object, ByVal e As System.EventArgs) Handles FirstPreset8Item.Click
        SetAdjustmentRange(0, 8)
    End Sub
    Private Sub ApplyFirstPreset16(ByVal sender As Object, ByVal e As System.EventArgs) Handles FirstPreset16Item.Click
        SetAdjustmentRange(0, 16)
    End Sub
    Private Sub ApplyFirstPreset32(ByVal sender As Object, ByVal e As System.EventArgs) Handles FirstPreset32Item.Click
        SetAdjustmentRange(0, 32)
    End Sub
    Private Sub ApplyFirstPreset50(ByVal sender As Object, ByVal e As System.EventArgs) Handles FirstPreset50Item.Click
        SetAdjustmentRange(0, 50)
    End Sub
    ''' <summary>
    ''' Moves channel 0's range one step around the cycle 4, 8, 16, 32, 50 and back to 4. Any other
    ''' stored value matches no line and is left unchanged.
    ''' </summary>
    Private Sub RefreshFirstPreset(ByVal sender As Object, ByVal e As System.EventArgs) Handles RefreshFirstPresetItem.Click, FifteenthMenuItem2.Click
        ' Each line exits after applying a preset, so one click advances exactly one step. Without
        ' the Exit Sub, a range of 4 would run through every step and end back at 4.
        If Globals.ChannelAdjustmentRanges(0) = 4 Then ApplyFirstPreset8(sender, e) : Exit Sub
        If Globals.ChannelAdjustmentRanges(0) = 8 Then ApplyFirstPreset16(sender, e) : Exit Sub
        If Globals.ChannelAdjustmentRanges(0) = 16 Then ApplyFirstPreset32(sender, e) : Exit Sub
        If Globals.ChannelAdjustmentRanges(0) = 32 Then ApplyFirstPreset50(sender, e) : Exit Sub
        If Globals.ChannelAdjustmentRanges(0) = 50 Then ApplyFirstPreset4(sender, e) : Exit Sub
    End Sub
#End Region

#Region "offsert clear"
    Private Sub SetSecondProgressToMinimum(ByVal sender As Object, ByVal e As System.EventArgs) Handles SecondProgressMinimumItem.Click
        ' Deck 2 counterparts of the FirstTrackBar handlers, with the same clamping by 10 and the
        ' same need for 0 to lie within the range.
        SecondTrackBar.Value = SecondTrackBar.Minimum
    End Sub
    Private Sub SetSecondProgressToZero(ByVal sender As Object, ByVal e As System.EventArgs) Handles SecondProgressZeroItem.Click, MenuItem38.Click
        SecondTrackBar.Value = 0
    End Sub
    Private Sub SetSecondProgressToMaximum(ByVal sender As Object, ByVal e As System.EventArgs) Handles SecondProgressMaximumItem.Click
        SecondTrackBar.Value = SecondTrackBar.Maximum
    End Sub
    Private Sub IncreaseSecondProgress(ByVal sender As Object, ByVal e As System.EventArgs) Handles SecondProgressIncreaseItem.Click, MenuItem40.Click
        Dim newValue As Integer
        ' With Value 95 and Maximum 100, the sum 105 is clamped to 100.
        newValue = SecondTrackBar.Value + 10
        If newValue > SecondTrackBar.Maximum Then newValue = SecondTrackBar.Maximum
        SecondTrackBar.Value = newValue
    End Sub
    Private Sub DecreaseSecondProgress(ByVal sender As Object, ByVal e As System.EventArgs) Handles SecondProgressDecreaseItem.Click, MenuItem41.Click
        Dim newValue As Integer
        newValue = SecondTrackBar.Value - 10
        If newValue < SecondTrackBar.Minimum Then newValue = SecondTrackBar.Minimum
        SecondTrackBar.Value = newValue
    End Sub
    Private Sub ForwardSecondResetCommand(ByVal sender As Object, ByVal e As System.EventArgs) Handles SecondResetCommandItem.Click
        ' Resets deck 2's adjustment through ResetDeck2Adjustment.
        ResetDeck2Adjustment()
    End Sub

#End Region

#Region "offsert clear"
    ''' <summary>
    ''' Each alternate mode item ticks one deck 2 check box and calls the matching deck 2 toggle.
    ''' </summary>
    Private Sub SelectAltModeOne(ByVal sender As Object, ByVal e As System.EventArgs) Handles AltModeOneItem.Click
        SixthCheckBox.Checked = True
        ToggleDeck2Tempo()
    End Sub
    Private Sub SelectAltModeTwo(ByVal sender As Object, ByVal e As System.EventArgs) Handles AltModeTwoItem.Click
        FifthCheckBox.Checked = True
        ToggleDeck2Pitch()
    End Sub
    Private Sub SelectAltModeThree(ByVal sender As Object, ByVal e As System.EventArgs) Handles AltModeThreeItem.Click
        FourthCheckBox.Checked = True
        ToggleDeck2Rate()
    End Sub
    ''' <summary>
    ''' Deck 2 version of CycleMode. It tests SixthCheckBox, then FifthCheckBox, then
    ''' FourthCheckBox, and starts at tempo when none is ticked.
    ''' </summary>
    Private Sub CycleAltMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles CycleAltModeItem.Click, ExitMenuItem6.Click
        If SixthCheckBox.Checked = True Then
            FifthCheckBox.Checked = True
            ToggleDeck2Pitch()
            Exit Sub
        End If
        If FifthCheckBox.Checked = True Then
            FourthCheckBox.Checked = True
            ToggleDeck2Rate()
            Exit Sub
        End If
        If FourthCheckBox.Checked = True Then
            ResetDeck2Adjustment()
            Exit Sub
        End If
        SixthCheckBox.Checked = True
        ToggleDeck2Tempo()
    End Sub

#End Region

#Region "play modes"
    Private Sub ApplySecondPreset4(ByVal sender As Object, ByVal e As System.EventArgs) Handles SecondPreset4Item.Click
        ' Each preset handler sets channel 1's adjustment range to a fixed value through
        ' SetAdjustmentRange.
        SetAdjustmentRange(1, 4)
    End Sub
    Private Sub ApplySecondPreset8(ByVal sender As Object, ByVal e As System.EventArgs) Handles SecondPreset8Item.Click
        SetAdjustmentRange(1, 8)
    End Sub
    Private Sub ApplySecondPreset16(ByVal sender As Object, ByVal e As System.EventArgs) Handles SecondPreset16Item.Click
        SetAdjustmentRange(1, 16)
    End Sub
    Private Sub ApplySecondPreset32(ByVal sender As Object, ByVal e As System.EventArgs) Handles SecondPreset32Item.Click
        SetAdjustmentRange(1, 32)
    End Sub
    Private Sub ApplySecondPreset50(ByVal sender As Object, ByVal e As System.EventArgs) Handles SecondPreset50Item.Click
        SetAdjustmentRange(1, 50)
    End Sub
    ''' <summary>
    ''' Channel 1 version of the 4, 8, 16, 32, 50 range cycle. Values outside the cycle stay as they
    ''' are.
    ''' </summary>
    Private Sub RefreshSecondPreset(ByVal sender As Object, ByVal e As System.EventArgs) Handles RefreshSecondPresetItem.Click, RedoMenuItem2.Click
        If Globals.ChannelAdjustmentRanges(1) = 4 Then ApplySecondPreset8(sender, e) : Exit Sub
        If Globals.ChannelAdjustmentRanges(1) = 8 Then ApplySecondPreset16(sender, e) : Exit Sub
        If Globals.ChannelAdjustmentRanges(1) = 16 Then ApplySecondPreset32(sender, e) : Exit Sub
        If Globals.ChannelAdjustmentRanges(1) = 32 Then ApplySecondPreset50(sender, e) : Exit Sub
        If Globals.ChannelAdjustmentRanges(1) = 50 Then ApplySecondPreset4(sender, e) : Exit Sub
    End Sub
#End Region

#Region "lock playlist"
    ''' <summary>
    ''' Toggles the lock. If locked and a password is stored, the password must be entered and must
    ''' match the decrypted stored value before anything is written. SetControlsEnabled then updates
    ''' the controls for the new state.
    ''' </summary>
    Private Sub ToggleLockWithPassword(ByVal sender As Object, ByVal e As System.EventArgs) Handles LockItem.Click
        Dim enteredPassword As String
        ' Lock and password settings pass -1 for every index, so they apply to the whole
        ' application rather than to one tab.
        If Globals.SettingsStore.ReadSetting(UiText.LockedSettingKey, -1, -1, -1) = True Then
            'password prompt
            If Len(Globals.SettingsStore.ReadSetting(UiText.PasswordSettingKey, -1, -1, -1)) > 0 Then
                ' InputBox returns an empty string on Cancel, which then fails the comparison
                ' unless the stored value decrypts to an empty string.
                enteredPassword = InputBox(UiText.UnlockPasswordPrompt, UiText.UnlockPasswordTitle)
                ' A wrong entry queues a message and leaves every setting unchanged.
                If enteredPassword <> Globals.Crypto.DecryptString(Globals.SettingsStore.ReadSetting(UiText.UnlockStoredPasswordKey, -1, -1, -1), Globals.EncryptionType.Default) Then QueueLogMessage(UiText.WrongUnlockPasswordText) : Exit Sub
                Globals.SettingsStore.WriteSetting(UiText.UnlockedSettingKey, False, -1, -1, -1)
                SetControlsEnabled()
            End If
            ' With no stored password, the prompt is skipped and the lock is cleared straight
            ' away.
            Globals.SettingsStore.WriteSetting(UiText.LockOffSettingKey, False, -1, -1, -1)
        Else
            ' Locking needs no password.
            Globals.SettingsStore.WriteSetting(UiText.LockOnSettingKey, True, -1, -1, -1)
        End If
        SetControlsEnabled()
    End Sub
#End Region

#Region "password change"
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '' change password
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub ChangePassword(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChangePasswordItem.Click
        ' Asks for the current password when one is stored, then for a new one twice. It stores
        ' the encrypted new value only if both entries are non-blank and identical.
        Dim newPassword As String
        Dim confirmPassword As String
        Dim oldPassword As String
        ' With no stored password, the old-password check is skipped.
        If Len(Globals.SettingsStore.ReadSetting(UiText.ExistingPasswordSettingKey, -1, -1, -1)) > 0 Then
            oldPassword = InputBox(UiText.OldPasswordPrompt, UiText.OldPasswordTitle)
            If oldPassword <> Globals.Crypto.DecryptString(Globals.SettingsStore.ReadSetting(UiText.OldStoredPasswordKey, -1, -1, -1), Globals.EncryptionType.Default) Then QueueLogMessage(UiText.WrongOldPasswordText) : Exit Sub
        End If
        newPassword = InputBox(UiText.NewPasswordPrompt, UiText.NewPasswordTitle)
        ' Blank checks use the trimmed text, but the untrimmed text is compared and stored, so
        ' leading or trailing spaces become part of the password.
        If Len(newPassword.Trim) = 0 Then QueueLogMessage(UiText.EmptyNewPasswordText) : Exit Sub
        confirmPassword = InputBox(UiText.ConfirmPasswordPrompt, UiText.ConfirmPasswordTitle)
        If Len(confirmPassword.Trim) = 0 Then QueueLogMessage(UiText.EmptyConfirmPasswordText) : Exit Sub
        ' Any difference between the two entries, including spacing or case, stops here before
        ' anything is stored.
        If newPassword <> confirmPassword Then QueueLogMessage(UiText.PasswordMismatchText) : Exit Sub
        ' Only the encrypted form is written to settings.
        Globals.SettingsStore.WriteSetting(UiText.NewPasswordSettingKey, Globals.Crypto.EncryptString(newPassword, Globals.EncryptionType.Default), -1, -1, -1)
        QueueLogMessage(UiText.PasswordChangedText)
    End Sub
#End Region

#Region "other windows"
    ''' <summary>
    ''' Key slots 0, 1 and 6 (F1, Ctrl+F1, Ctrl+Shift+F1 by default) and the Help menu open the About box,
    ''' the key viewer and the track organiser. The first two hide when closed and show again.
    ''' </summary>
    Private Sub ShortcutCommand0(ByVal sender As Object, ByVal e As System.EventArgs) Handles AboutMenuItem6.Click
        ' AboutMenuItem6 opens AboutForm.
        AboutForm.Show()
    End Sub
    Private Sub ShortcutCommand1(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpShortcutsMenuItem.Click
        ' HelpShortcutsMenuItem opens ButtonGridForm.
        ButtonGridForm.Show()
    End Sub
    Private Sub ShortcutCommand6(ByVal sender As Object, ByVal e As System.EventArgs) Handles HistoryMenuItem3.Click
        ' HistoryMenuItem3 opens MainForm4.
        MainForm4.Show()
    End Sub
#End Region

#Region "minimise"
    ''' <summary>
    ''' Hide after minimising removes the window from the taskbar. The size handlers' Show calls
    ''' bring it back (the Window menu's restore also runs on a double-click on the tray icon).
    ''' </summary>
    Private Sub MinimizeToTray(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The window is minimised before it is hidden.
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.Hide()
        ' The balloon is shown unless the setting holds the off value. Its title and text are
        ' built around the application's product name.
        If Globals.SettingsStore.ReadSetting(UiText.TrayNoticeSettingKey, -1, -1, -1) <> UiText.TrayNoticeOffValue Then ShowTrayNotice(System.Windows.Forms.Application.ProductName & UiText.TrayTitleSuffix, UiText.TrayTextPrefix & System.Windows.Forms.Application.ProductName & UiText.TrayTextSuffix, Globals.BackgroundTask.Minimised)
    End Sub

    ''' <summary>
    ''' Shows a notice from the tray icon. The background workers call it from their own thread,
    ''' so it then hands itself to the window's thread.
    ''' </summary>
    Private Sub ShowTrayNotice(ByVal title As String, ByVal text As String, ByVal task As Globals.BackgroundTask)
        ' When called from another thread, the call is queued with BeginInvoke and this thread
        ' returns at once without waiting for the balloon.
        If Me.InvokeRequired Then
            Me.BeginInvoke(New Action(Of String, String, Globals.BackgroundTask)(AddressOf ShowTrayNotice), title, text, task)
            Exit Sub
        End If
        ' The icon is made visible first, because a balloon tip only appears from a visible tray
        ' icon.
        TrayIcon.Visible = True
        ' The balloon is requested with a 3000 millisecond timeout and the information icon.
        TrayIcon.ShowBalloonTip(3000, title, text, ToolTipIcon.Info)
    End Sub
#End Region

End Class
