' Runs one mini-player deck window. On load it takes its deck number from its position in
' Globals.MiniPlayers, restores the stored loop range and track, starts the sound system, draws a
' VU meter into the preview picture box, rebuilds the shared output-device menu and then starts
' its timers. Two indices are used: deckNumber keys the settings store and MiniPlayerActive, while
' deckIndex, offset by DefaultSpacing, keys the shared channel arrays. Showing the form again
' loads any pending track and marks the deck active. Resizes rescale every control from fixed
' design coordinates and store the new size.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents DeviceContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OpenMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlayMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FirstSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StopMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PauseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents NextTrackMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NoneLevelMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FirstChannelMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondChannelMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThirdChannelMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThirdSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RepeatMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShuffleMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Level4MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Level8MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Level16MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Level32MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DefaultLevelMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FourthSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CloseMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdateTimer As System.Windows.Forms.Timer
    Friend WithEvents HintToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents DropLabel As System.Windows.Forms.Label

    ''' <summary>
    ''' Closing by the user is always cancelled and the form is only hidden, so this instance
    ''' stays in Globals.MiniPlayers and keeps its deck number.
    ''' </summary>
    Private Sub HandleFormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only user-initiated closes are intercepted; every other close reason falls through with
        ' Cancel left unset, so the form really closes.
        If e.CloseReason <> System.Windows.Forms.CloseReason.UserClosing Then Exit Sub
        ' We got to do this to preserve the form's layout
        e.Cancel = True

        ' Make sure the file is not playing when the form closes

        If AudioEngine.GetPlayerStatus(0) = AudioDjStudio.enumPlayerStatus.SOUND_PLAYING Then
            ' The prompt names the deck 1-based, so deckNumber 0 appears as 1. Answering No
            ' returns with Cancel already set, so the form stays visible and the active flag and
            ' stored state are left unchanged.
            If MsgBox(UiText.StopPlayerPromptStart & (deckNumber + 1).ToString & UiText.StopPlayerPromptEnd, MsgBoxStyle.YesNo + MsgBoxStyle.Question, UiText.StopPlayerCaption) = MsgBoxResult.No Then
                Return
            Else
                ' Playback is paused rather than stopped before the deck is marked inactive.
                PauseTrack()
            End If
        End If
        ' Clearing the active flag here is the counterpart of HandleLoad and HandleVisibleChanged
        ' setting it, and the closed state is persisted for this deck.
        Globals.MiniPlayerActive(deckNumber) = False
        Globals.SettingsStore.WriteSetting(UiText.MiniPlayerClosedKey, False, deckNumber, -1, -1)
        Me.Hide()
    End Sub


    Private Sub HandleKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Logs the numeric key code together with the 1-based deck number.
        Globals.DebugLogger.WriteLog(UiText.KeyDownLogPrefix & CInt(e.KeyCode).ToString & UiText.KeyDownLogDeckPart & (deckNumber + 1).ToString)

        ' Escape goes through Close, which raises FormClosing, so it takes the same path as the
        ' window's close button.
        If e.KeyCode = Windows.Forms.Keys.Escape Then
            Me.Close()
        Else
            ' Every other key is queued on the shared Globals.PendingKeyEvents instead of being
            ' handled here.
            Globals.PendingKeyEvents.Enqueue(e)
        End If
    End Sub


    Private Sub UpdateTitle()
        Dim suffix As String = ""

        ' The suffix is added only when the deck has a channel name; otherwise the title is just
        ' the prefix and the deck number.
        If Globals.ChannelNames(deckIndex) <> "" Then
            suffix = UiText.TitleSeparator & Globals.Utility.GetPathPart(Globals.ChannelNames(deckIndex), False, 0, True, False)
        End If
        ' For deckNumber 0 with no channel name, the title is TitlePrefix followed by "1".
        Me.Text = UiText.TitlePrefix & (deckNumber + 1).ToString & suffix
    End Sub


    Private Sub HandleLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This requires the form to be in Globals.MiniPlayers before Load runs, because IndexOf
        ' gives -1 for a form that is not in the array.
        deckNumber = Array.IndexOf(Globals.MiniPlayers, Me)
        ' deckIndex indexes ChannelNames and ChannelAdjustmentRanges, while deckNumber is used for
        ' the settings store and MiniPlayerActive.
        deckIndex = deckNumber + Globals.DefaultSpacing
        ' The range ApplyLoopLength stored; with none stored, 50: the default item's range, which
        ' UpdateMenuChecks shows checked for any other value.
        Globals.ChannelAdjustmentRanges(deckIndex) = CInt(Val(Globals.SettingsStore.ReadSetting(UiText.LoopLengthKey, deckNumber, -1, -1)))
        ' Val yields 0 for a non-numeric setting as well as a missing one, so both cases end up at
        ' 50.
        If Globals.ChannelAdjustmentRanges(deckIndex) = 0 Then Globals.ChannelAdjustmentRanges(deckIndex) = 50

        UpdateTitle()

        Dim c As Control
        Dim rowName As String
        Dim rtnvalue As Integer

        ' A negative return means the sound system did not start. The form is then closed and the
        ' remaining setup is skipped, so the deck is never marked active.
        rtnvalue = AudioEngine.InitSoundSystem(1, 0, 0, 0, 0)

        If rtnvalue < 0 Then
            Me.Close()
            Return
        End If

        ' Set the status to true
        Globals.MiniPlayerActive(deckNumber) = True

        Globals.SettingsStore.WriteSetting(UiText.MiniPlayerLoadedKey, True, deckNumber, -1, -1)

        ' These steps are the same as InitVuMeter: meter 0 is created on the preview picture box
        ' handle and is shown only if that box is visible.
        c = Me.PreviewPictureBox

        AudioEngine.DisplayVUMeter.Create(0, c.Handle)
        AudioEngine.DisplayVUMeter.ColorBackground(0) = Globals.BackgroundColour
        AudioEngine.DisplayVUMeter.ColorBands(0) = Globals.PrimaryColour
        AudioEngine.DisplayVUMeter.ColorPeaks(0) = Globals.AccentColour
        AudioEngine.DisplayVUMeter.BandType(0) = CType(0, AudioDjStudio.enumVuBandsMode)
        AudioEngine.DisplayVUMeter.SetHwnd(0, c.Handle)
        AudioEngine.DisplayVUMeter.Show(0, c.Visible)


        RefreshOutputDevices()

        ' The last track file and its index are reloaded for this deck; an empty stored name skips
        ' the load.
        rowName = CStr(Globals.SettingsStore.ReadSetting(UiText.TrackFileKey, deckNumber, -1, -1))

        If Len(rowName) > 0 Then
            LoadTrack(rowName, CInt(Globals.SettingsStore.ReadSetting(UiText.TrackIndexKey, deckNumber, -1, -1)), False)
        End If

        ' LoadCheckStates must run before UpdateMenuChecks, because the menu checks are copied
        ' from the checkbox states.
        LoadCheckStates()
        UpdateMenuChecks()
        SetAllTooltips()
        LayoutControls()

        ' The timers start only after the track, menus and layout are set up.
        PlaybackTimer.Enabled = True
        UpdateTimer.Enabled = True

    End Sub

    Private Sub RefreshOutputDevices()
        ' When no output devices exist, the flag is written under index 0 rather than under this
        ' deck's number.
        If CountOutputDevices() < 1 Then
            Globals.SettingsStore.WriteSetting(UiText.NoOutputDevicesKey, True, 0, -1, -1)
        End If

        ' Setup the output devices for the menus on this form
        Dim numOP As Integer
        Dim myitem As System.Drawing.Image
        Dim mvmn As Integer

        myitem = New Bitmap(1, 1)

        numOP = AudioEngine.GetOutputDevicesCount()

        ' The menu is shared through Globals, so each call clears and rebuilds it for every deck.
        ' Because it starts empty, item index mvmn always matches device index mvmn.
        Globals.HistoryContextMenu.Items.Clear()

        If numOP > 0 Then
            For mvmn = 0 To numOP - 1
                ' Each label is the device description, then DeviceNumberPrefix, then the 1-based
                ' device number and a closing bracket; device 0 ends in "1]". Each item gets the
                ' same 1x1 bitmap and calls SelectOutputDevice.
                Globals.HistoryContextMenu.Items.Add(AudioEngine.GetOutputDeviceDesc(CShort(mvmn)) & UiText.DeviceNumberPrefix & Trim(CStr(mvmn + 1)) & "]", myitem, AddressOf SelectOutputDevice)
                ' All devices are added, but only those whose enabled setting is True are visible.
                If Globals.SettingsStore.ReadSetting(UiText.OutputDeviceEnabledKey, mvmn, -1, -1) = True Then
                    Globals.HistoryContextMenu.Items.Item(mvmn).Visible = True
                Else
                    Globals.HistoryContextMenu.Items.Item(mvmn).Visible = False
                End If

            Next
        End If
        ' The button is assigned the menu even when no devices were found, in which case the menu
        ' is empty.
        NinthButton2.ContextMenuStrip = Globals.HistoryContextMenu
    End Sub


    Private Sub HandleResize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' While AutoAdvance is set, resizes neither re-lay out the controls nor save the size.
        If Globals.AutoAdvance = True Then
            Return
        End If

        ' A minimized window is neither laid out nor saved, so the stored size stays the last
        ' normal or maximized size.
        If Me.WindowState = FormWindowState.Minimized Then
        Else
            LayoutControls()
            ' The width and height are saved per deck.
            Globals.SettingsStore.WriteSetting(UiText.MiniPlayerWidthKey, Me.Width, deckNumber, -1, -1)
            Globals.SettingsStore.WriteSetting(UiText.MiniPlayerHeightKey, Me.Height, deckNumber, -1, -1)
        End If
    End Sub


    Private Sub HandleVisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            Dim rowName As String = CStr(Globals.SettingsStore.ReadSetting(UiText.PendingTrackFileKey, deckNumber, -1, -1))

            ' A pending track is loaded only if it is non-empty and differs, ignoring case, from
            ' the deck's current channel name, so re-showing the same track does not reload it.
            If Len(rowName) > 0 And LCase(rowName) <> LCase(Globals.ChannelNames(deckIndex)) Then
                LoadTrack(rowName, CInt(Globals.SettingsStore.ReadSetting(UiText.PendingTrackIndexKey, deckNumber, -1, -1)), False)
            End If
            ' Only becoming visible is handled here; hiding leaves the flag alone, and
            ' HandleFormClosing clears it.
            Globals.MiniPlayerActive(deckNumber) = True
            Globals.SettingsStore.WriteSetting(UiText.MiniPlayerShownKey, True, deckNumber, -1, -1)
        End If

    End Sub


    ''' <summary>
    ''' This is called at the end of every layout pass, so the meter is rebuilt on the picture box
    ''' after each rescale and picks up its current visibility.
    ''' </summary>
    Private Sub InitVuMeter()
        Dim c As Control = Me.PreviewPictureBox

        AudioEngine.DisplayVUMeter.Create(0, c.Handle)
        AudioEngine.DisplayVUMeter.ColorBackground(0) = Globals.BackgroundColour
        AudioEngine.DisplayVUMeter.ColorBands(0) = Globals.PrimaryColour
        AudioEngine.DisplayVUMeter.ColorPeaks(0) = Globals.AccentColour
        AudioEngine.DisplayVUMeter.BandType(0) = CType(0, AudioDjStudio.enumVuBandsMode)
        AudioEngine.DisplayVUMeter.SetHwnd(0, c.Handle)
        AudioEngine.DisplayVUMeter.Show(0, c.Visible)
    End Sub


    Private Sub UpdateMenuChecks()
        ' None is checked only when all three checkboxes are unchecked.
        If Not ThirdCheckBox2.Checked And Not SecondCheckBox2.Checked And Not FirstCheckBox2.Checked Then
            NoneLevelMenuItem.Checked = True
        Else
            NoneLevelMenuItem.Checked = False
        End If
        ' The items map in crossed order: FirstChannelMenuItem mirrors ThirdCheckBox2, and
        ' ThirdChannelMenuItem mirrors FirstCheckBox2.
        FirstChannelMenuItem.Checked = ThirdCheckBox2.Checked
        SecondChannelMenuItem.Checked = SecondCheckBox2.Checked
        ThirdChannelMenuItem.Checked = FirstCheckBox2.Checked

        ' All level items are cleared first, so exactly one ends up checked.
        Level4MenuItem.Checked = False
        Level8MenuItem.Checked = False
        Level16MenuItem.Checked = False
        Level32MenuItem.Checked = False
        DefaultLevelMenuItem.Checked = False

        If Globals.ChannelAdjustmentRanges(deckIndex) = 4 Then
            Level4MenuItem.Checked = True
        ElseIf Globals.ChannelAdjustmentRanges(deckIndex) = 8 Then
            Level8MenuItem.Checked = True
        ElseIf Globals.ChannelAdjustmentRanges(deckIndex) = 16 Then
            Level16MenuItem.Checked = True
        ElseIf Globals.ChannelAdjustmentRanges(deckIndex) = 32 Then
            Level32MenuItem.Checked = True
        Else
            ' Any range other than 4, 8, 16 or 32 checks the default item; for example, both 50
            ' and 12 land here.
            DefaultLevelMenuItem.Checked = True
        End If
    End Sub


    Private Sub LayoutControls()
        ' A hidden form skips layout entirely, including the display refresh and the VU meter
        ' rebuild.
        If Not Me.Visible Then
            Return
        End If

        ' Each call passes a design-time left, top, width and height, the current form size and
        ' the window kind, followed by a per-control final argument of 0, 24, 18 or -1.
        ' MainGroupBox and DropLabel are given the same rectangle.
        Globals.Utility.ScaleControl(MainGroupBox, 5, 27, 626, 283, Me.Size, Globals.WindowKind.MiniPlayer_DJ, 0)
        Globals.Utility.ScaleControl(DropLabel, 5, 27, 626, 283, Me.Size, Globals.WindowKind.MiniPlayer_DJ, 0)
        Globals.Utility.ScaleControl(ContainerPanel, 6, 14, 515, 49, Me.Size, Globals.WindowKind.MiniPlayer_DJ, 0)
        Globals.Utility.ScaleControl(FifthLabel2, 6, 14, 515, 49, Me.Size, Globals.WindowKind.MiniPlayer_DJ, 24)
        Globals.Utility.ScaleControl(FourthLabel2, 6, 14, 515, 49, Me.Size, Globals.WindowKind.MiniPlayer_DJ, 24)
        ' These two labels are scaled with ContainerPanel's rectangle and then have their Top
        ' reset to 0, which overrides the scaled top.
        FifthLabel2.Top = 0
        FourthLabel2.Top = 0
        Globals.Utility.ScaleControl(SeventhLabel2, 445, 246, 91, 30, Me.Size, Globals.WindowKind.MiniPlayer_DJ, 0)
        Globals.Utility.ScaleControl(PlaybackProgressBar, 5, 69, 516, 18, Me.Size, Globals.WindowKind.MiniPlayer_DJ, 0)
        Globals.Utility.ScaleControl(SecondTrackBar2, 572, 15, 40, 263, Me.Size, Globals.WindowKind.MiniPlayer_DJ, 0)
        Globals.Utility.ScaleControl(ThirdLabel, 6, 96, 226, 36, Me.Size, Globals.WindowKind.MiniPlayer_DJ, 0)
        Globals.Utility.ScaleControl(DropHintLabel, 232, 96, 130, 36, Me.Size, Globals.WindowKind.MiniPlayer_DJ, -1)
        Globals.Utility.ScaleControl(DropStatusLabel, 103, 132, 130, 36, Me.Size, Globals.WindowKind.MiniPlayer_DJ, -1)
        Globals.Utility.ScaleControl(CaptionLabel, 232, 132, 130, 36, Me.Size, Globals.WindowKind.MiniPlayer_DJ, -1)
        Globals.Utility.ScaleControl(TrackTitleLabel, 360, 96, 206, 72, Me.Size, Globals.WindowKind.MiniPlayer_DJ, -1)
        Globals.Utility.ScaleControl(NinthButton2, 5, 175, 70, 30, Me.Size, Globals.WindowKind.MiniPlayer_DJ, -1)
        Globals.Utility.ScaleControl(SeventhButton2, 5, 211, 70, 30, Me.Size, Globals.WindowKind.MiniPlayer_DJ, -1)
        Globals.Utility.ScaleControl(SixthLabel2, 75, 175, 340, 30, Me.Size, Globals.WindowKind.MiniPlayer_DJ, 18)
        Globals.Utility.ScaleControl(SecondaryDropButton, 75, 211, 52, 30, Me.Size, Globals.WindowKind.MiniPlayer_DJ, -1)
        Globals.Utility.ScaleControl(PrimaryDropButton, 127, 211, 96, 30, Me.Size, Globals.WindowKind.MiniPlayer_DJ, -1)
        Globals.Utility.ScaleControl(SixthButton, 223, 211, 96, 30, Me.Size, Globals.WindowKind.MiniPlayer_DJ, -1)
        Globals.Utility.ScaleControl(TenthButton2, 319, 211, 96, 30, Me.Size, Globals.WindowKind.MiniPlayer_DJ, -1)
        Globals.Utility.ScaleControl(FifthButton, 415, 175, 30, 30, Me.Size, Globals.WindowKind.MiniPlayer_DJ, 0)
        Globals.Utility.ScaleControl(EleventhButton, 536, 175, 30, 30, Me.Size, Globals.WindowKind.MiniPlayer_DJ, 0)
        Globals.Utility.ScaleControl(FourthButton, 415, 211, 30, 30, Me.Size, Globals.WindowKind.MiniPlayer_DJ, 0)
        Globals.Utility.ScaleControl(EighthButton2, 536, 211, 30, 30, Me.Size, Globals.WindowKind.MiniPlayer_DJ, 0)
        Globals.Utility.ScaleControl(PlayPauseButton, 445, 175, 91, 66, Me.Size, Globals.WindowKind.MiniPlayer_DJ, 0)
        Globals.Utility.ScaleControl(FirstTrackBar2, 100, 246, 279, 30, Me.Size, Globals.WindowKind.MiniPlayer_DJ, 0)
        Globals.Utility.ScaleControl(ThirdCheckBox2, 5, 246, 30, 30, Me.Size, Globals.WindowKind.MiniPlayer_DJ, -1)
        Globals.Utility.ScaleControl(SecondCheckBox2, 35, 246, 30, 30, Me.Size, Globals.WindowKind.MiniPlayer_DJ, -1)
        Globals.Utility.ScaleControl(FirstCheckBox2, 65, 246, 30, 30, Me.Size, Globals.WindowKind.MiniPlayer_DJ, -1)
        Globals.Utility.ScaleControl(PreviewPictureBox, 532, 14, 34, 73, Me.Size, Globals.WindowKind.MiniPlayer_DJ, 0)
        Globals.Utility.ScaleControl(TitleLabel, 6, 132, 96, 36, Me.Size, Globals.WindowKind.MiniPlayer_DJ, 0)
        Globals.Utility.ScaleControl(SecondButton, 415, 246, 30, 30, Me.Size, Globals.WindowKind.MiniPlayer_DJ, 0)
        Globals.Utility.ScaleControl(ThirdButton2, 536, 246, 30, 30, Me.Size, Globals.WindowKind.MiniPlayer_DJ, 0)
        Globals.Utility.ScaleControl(FirstButton, 385, 246, 30, 30, Me.Size, Globals.WindowKind.MiniPlayer_DJ, 0)
        ' The display is refreshed and the meter rebuilt only after every control has its new
        ' bounds, so the meter uses the resized picture box.
        RefreshDisplay()
        InitVuMeter()
    End Sub

End Class
