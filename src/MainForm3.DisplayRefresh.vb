' Refreshes every part of the main form's display from shared Globals state and stored settings,
' with RefreshAllDisplays running the refresh steps in a fixed order while Globals.IsBusy is set.
' Tooltips are built from the key binding tables and the key code stored for each binding, and
' some menu items then copy tooltips already set on others. Playlist buttons are placed on a grid
' whose column and row counts are read for each playlist, then captioned and summarised. The
' helpers ColumnOf and RowOf test each button number against that grid. VU meters are attached to
' picture box handles for two players, and artist labels are fitted to their channel panels. The
' finish time label adds the queued durations and the decks' remaining time to the current time.
Imports AudioDjStudio

Partial Public Class MainForm3
    Inherits Form

    ''' <summary>
    ''' Runs every display refresh in one fixed sequence, so a single call brings check boxes,
    ''' menus, lists, playlist buttons, labels, meters and tooltips up to date with current settings
    ''' and state.
    ''' </summary>
    Private Sub RefreshAllDisplays()

        ' Globals.IsBusy stays True through every step below and is cleared only after the
        ' tooltips have been set.
        Globals.IsBusy = True

        SetControlsEnabled()
        RefreshCheckBoxes()
        RefreshMenuChecks()
        RefreshOutputDeviceMenu()
        TabCheck()
        DisplayList()
        UpdateDropDownItems()
        UpdateBothPanels()
        UpdateProgressValue()
        UpdateCheckBoxColour()
        SetNumberedLabels()

        ' From here the summary labels and the playlist grid are refreshed; the artist labels are
        ' fitted after the lists and panels above have been updated.
        UpdateSelectionSummary()
        UpdateFinishTime()
        RefreshArtistLabels()
        UpdateCounterLabel()
        ' Layout places, sizes and shows the grid buttons on the selected tab page, then
        ' RefreshPlaylistButtons fills their captions and RefreshPlaylistStats summarises the same
        ' grid.
        LayoutPlaylistButtons()
        RefreshPlaylistButtons()
        RefreshPlaylistStats()
        ' The meters come after the layout because each one is created on a control's window
        ' handle and is shown or hidden according to that control's Visible value.
        InitialiseVuMeters()
        SetAllToolTips()

        Globals.IsBusy = False

    End Sub

    ''' <summary>
    ''' Builds a control's tooltip as binding label, KeyHintOpen, the display text of the key stored
    ''' for this binding, KeyHintClose and binding name, then appends hints. For example, binding 51
    ''' with hasExtraHint True gets DeckHint and then ExtraHint.
    ''' </summary>
    Private Sub SetControlToolTip(ByVal target As Object, ByVal bindingIndex As Integer, ByVal hasExtraHint As Boolean)

        ' コントロールの説明を設定する。

        Dim tipText As String

        ' The stored key code for this binding is read from settings, converted with CInt and
        ' turned into display text by GetKeyDisplayText.
        tipText = Globals.KeyBindings(bindingIndex) & UiText.KeyHintOpen & Globals.KeyCodes.GetKeyDisplayText(CInt(Globals.SettingsStore.ReadSetting(UiText.KeyBindingKey, bindingIndex, -1, -1))) & UiText.KeyHintClose & Globals.KeyBindingNames(bindingIndex)

        ' The index checks cover separate sets (10; 53, 54, 63, 64; 51, 61), so at most one of
        ' these hints is added, always ahead of any ExtraHint.
        If bindingIndex = 10 Then tipText = tipText & UiText.StopHint
        If bindingIndex = 53 Or bindingIndex = 54 Or bindingIndex = 63 Or bindingIndex = 64 Then tipText = tipText & UiText.ResetHint
        If bindingIndex = 51 Or bindingIndex = 61 Then tipText = tipText & UiText.DeckHint
        If hasExtraHint Then tipText = tipText & UiText.ExtraHint

        MainToolTip.SetToolTip(target, tipText)

    End Sub

    ''' <summary>
    ''' Menu tooltips carry only the binding name, with no key text and none of the hints that
    ''' SetControlToolTip adds.
    ''' </summary>
    Private Sub SetMenuToolTip(ByVal menuItem As ToolStripMenuItem, ByVal bindingIndex As Integer)

        ' メニューの説明を設定する。

        Dim tipText As String

        tipText = Globals.KeyBindingNames(bindingIndex)
        menuItem.ToolTipText = tipText

    End Sub

    ''' <summary>
    ''' Pairs each button with a menu item under the same binding index, so both show the same
    ''' action name, while only the button also shows its key. Some bindings get only a menu
    ''' tooltip. The final block copies tooltips between menu items, so it must run after the
    ''' SetMenuToolTip calls that fill its sources.
    ''' </summary>
    Private Sub SetAllToolTips()

        ' Play / Pause.
        SetControlToolTip(PlayPauseButton, 9, False)
        SetMenuToolTip(PlayPauseMenuItem, 9)

        ' Stop.
        SetControlToolTip(StopButton, 10, False)
        ' Binding 10 gets StopHint on StopButton only; StopMenuItem shows just the name.
        SetMenuToolTip(StopMenuItem, 10)

        ' Cue.
        SetControlToolTip(CueButton, 11, False)
        SetMenuToolTip(CueMenuItem, 11)

        ' Exit.
        SetControlToolTip(QuitButton, 12, False)
        SetMenuToolTip(QuitMenuItem, 12)

        ' Save.
        SetControlToolTip(SaveDeckButton, 13, False)
        SetMenuToolTip(SaveDeckMenuItem, 13)

        ' ログ開始/閉了。
        SetControlToolTip(LogToggleButton, 14, False)
        SetMenuToolTip(LogToggleMenuItem, 14)

        ' Cross BPM.
        SetControlToolTip(CrossBpmButton, 15, False)
        SetMenuToolTip(CrossBpmMenuItem, 15)

        ' Show / hide BPM diff.
        SetControlToolTip(BpmDiffButton, 16, False)
        SetMenuToolTip(BpmDiffMenuItem, 16)

        ' Auto-Bring.
        SetControlToolTip(LoadButton2, 17, False)
        SetMenuToolTip(FindMenuItem2, 17)

        ' Use next point for cross play.
        SetControlToolTip(SaveButton, 18, False)
        SetMenuToolTip(ReplaceMenuItem2, 18)

        SetControlToolTip(HelpButton2, 19, False)
        SetMenuToolTip(SelectAllMenuItem2, 19)

        ' 上書き保存を実行中/未実行中。
        SetControlToolTip(RunButton, 23, False)
        SetMenuToolTip(CommandMenuItem13, 23)

        ' プレイリスト保存を実行中/未実行中。
        SetControlToolTip(BrowseButton4, 24, False)
        SetMenuToolTip(CommandMenuItem8, 24)

        ' プレイリストを上書き保存を実行中/未実行中。
        SetControlToolTip(CancelButton5, 25, False)
        SetMenuToolTip(CommandMenuItem9, 25)

        ' プレイリスト更新を実行中/未実行中。
        SetControlToolTip(OkButton, 26, False)
        SetMenuToolTip(CommandMenuItem10, 26)

        ' データベース更新中/未更新中。
        SetControlToolTip(ApplyButton, 27, False)
        SetMenuToolTip(CommandMenuItem11, 27)

        ' 新着データベース更新中/未更新中。
        SetControlToolTip(ExitButton, 28, False)
        SetMenuToolTip(CommandMenuItem12, 28)

        ' クロスデッキセレクトを実行中/未実行中。
        SetControlToolTip(ResetButton, 45, False)
        SetMenuToolTip(CommandMenuItem15, 45)

        ' Play (Reset).
        SetControlToolTip(PlayResetButton, 49, False)
        SetMenuToolTip(PrintMenuItem3, 49)

        ' Play (play queue).
        SetControlToolTip(PlayQueueButton, 50, True)
        SetMenuToolTip(SaveMenuItem6, 50)

        ' Play (load into TK 1).
        SetControlToolTip(LoadTrackButton, 51, True)
        ' Binding 51 gives LoadTrackButton DeckHint followed by ExtraHint, because hasExtraHint is
        ' True here.
        SetMenuToolTip(OpenMenuItem6, 51)

        ' Play in FADE Mode.
        SetControlToolTip(FadePlayButton, 52, False)
        SetMenuToolTip(ExitMenuItem2, 52)

        ' Ploop.
        SetControlToolTip(BrowseButton, 53, False)
        ' Bindings 53 and 54 add ResetHint to BrowseButton and DropZoneButton.
        SetMenuToolTip(SettingsMenuItem, 53)

        ' Ploop (Reset).
        SetControlToolTip(DropZoneButton, 54, False)
        SetMenuToolTip(AboutMenuItem, 54)

        ' Cue CDJ
        SetControlToolTip(BrowseButton3, 55, False)
        SetMenuToolTip(HistoryMenuItem, 55)

        ' CDJ-TK
        SetControlToolTip(CancelButton2, 56, False)
        SetMenuToolTip(LogMenuItem3, 56)

        ' PCDJ-TK
        SetControlToolTip(PcdjTrackButton, 57, False)
        SetMenuToolTip(UndoMenuItem4, 57)

        ' Show / hide decks (one).
        SetControlToolTip(ShowDeckButton, 58, True)
        SetMenuToolTip(ClearMenuItem3, 58)

        ' Show / hide decks (all).
        SetControlToolTip(HelpButton, 59, False)
        SetMenuToolTip(FilterMenuItem, 59)

        ' Show / hide decks (channel one).
        SetControlToolTip(CloseButton, 60, True)
        SetMenuToolTip(SortMenuItem2, 60)

        ' Show / hide decks (channel two).
        SetControlToolTip(ResetButton2, 61, True)
        ' ResetButton2 with binding 61 gets DeckHint and then ExtraHint.
        SetMenuToolTip(GroupMenuItem2, 61)

        ' Show / hide decks (channel three).
        SetControlToolTip(RefreshButton2, 62, False)
        SetMenuToolTip(ScaleMenuItem, 62)

        ' Show / hide PCDJ windows (one).
        SetControlToolTip(CancelButton3, 63, False)
        ' Bindings 63 and 64 add ResetHint to CancelButton3 and ApplyButton3.
        SetMenuToolTip(ViewDetailsMenuItem, 63)

        ' Show / hide PCDJ windows (all).
        SetControlToolTip(ApplyButton3, 64, False)
        SetMenuToolTip(ViewListMenuItem, 64)

        ' Show / hide PCDJ windows (rotate mode).
        SetControlToolTip(SubmitButton, 65, False)
        SetMenuToolTip(FirstMenuItem2, 65)

        ' Show / hide CDJ-TK (all).
        SetControlToolTip(CancelButton4, 66, False)
        SetMenuToolTip(SecondMenuItem, 66)

        ' Show / hide PCDJ-TK (all).
        SetControlToolTip(ApplyButton4, 67, False)
        SetMenuToolTip(FourthMenuItem, 67)

        SetControlToolTip(BrowseButton5, 68, False)
        SetMenuToolTip(ThirdMenuItem, 68)

        ' プレイリストの間みを探す。
        SetControlToolTip(ActionButton, 88, False)
        SetMenuToolTip(CommandMenuItem14, 88)

        ' Play standby.
        SetControlToolTip(CancelButton, 90, False)
        SetMenuToolTip(SixthMenuItem4, 90)

        ' Play sample.
        SetControlToolTip(ThirdDropZoneButton, 91, False)
        SetMenuToolTip(SeventhMenuItem2, 91)

        ' Binding 145 is in none of the index lists, so DragButton1 gets only ExtraHint after the
        ' name.
        SetControlToolTip(DragButton1, 145, True)
        SetMenuToolTip(MouseMenuItem8, 145)

        ' Exit.
        SetControlToolTip(ApplyButton2, 158, False)
        SetMenuToolTip(MouseMenuItem16, 158)

        ' Exit (channel three).
        SetControlToolTip(DragButton2, 159, True)
        SetMenuToolTip(MouseMenuItem9, 159)

        ' Add to UP NEXT.
        SetControlToolTip(FourthDropZoneButton, 172, False)
        SetMenuToolTip(MouseMenuItem17, 172)

        SetControlToolTip(RefreshButton, 183, False)
        SetMenuToolTip(ThirdMenuItem4, 183)

        ' 見出し：データの分析
        SetControlToolTip(DropZoneButton2, 211, False)
        SetMenuToolTip(MouseActionMenuItem, 211)

        ' データの分析を実行中/アイドル中。
        SetControlToolTip(SecondDropZoneButton, 212, False)
        SetMenuToolTip(SecondMouseActionMenuItem, 212)

        ' Cue PCDJ (A).
        SetMenuToolTip(NineteenthMenuItem2, 198)

        ' Cue PCDJ (B).
        SetMenuToolTip(TwentiethMenuItem, 199)

        ' Cue PCDJ (C).
        SetMenuToolTip(SeventeenthMenuItem2, 200)

        ' Crossfader LED.
        SetMenuToolTip(NinthMenuItem3, 201)

        ' Fade volume slider.
        SetMenuToolTip(FifteenthMenuItem2, 202)

        ' From binding 198 onward only menu items get tooltips. MenuItem40 here, and MenuItem41,
        ' MenuItem38, ExitMenuItem6 and RedoMenuItem2 below, are copied later to MenuItem134,
        ' MenuItem144, MenuItem112, MenuItem202 and MenuItem273.
        SetMenuToolTip(MenuItem40, 203)

        ' CDJ searchbox.
        SetMenuToolTip(MenuItem41, 204)

        ' PCDJ (A) searchbox.
        SetMenuToolTip(MenuItem38, 205)

        ' PCDJ (B) searchbox.
        SetMenuToolTip(ExitMenuItem6, 206)

        ' PCDJ (C) searchbox.
        SetMenuToolTip(RedoMenuItem2, 207)

        ' CDJ track loop.
        SetMenuToolTip(RecentFilesMenuItem, 208)

        ' CDJ track pitch lock.
        SetMenuToolTip(NewMenuItem2, 209)

        ' Auto PLOOP in Report.
        SetMenuToolTip(LoadDeckOneMenuItem, 213)


        ' Each line copies a source item's current tooltip. Sources filled above, such as
        ' SeventeenthMenuItem2 from binding 200, pass on a binding name. Sources not set in this
        ' method pass on whatever text they already hold.
        TwentySecondMenuItem2.ToolTipText = EighteenthMenuItem2.ToolTipText
        TwentyThirdMenuItem2.ToolTipText = SeventeenthMenuItem2.ToolTipText
        TwentyFourthMenuItem2.ToolTipText = SixteenthMenuItem2.ToolTipText
        TwentyFifthMenuItem2.ToolTipText = NineteenthMenuItem2.ToolTipText
        TwentySixthMenuItem.ToolTipText = TwentiethMenuItem.ToolTipText
        TwentyEighthMenuItem.ToolTipText = TwentyFirstMenuItem2.ToolTipText
        TwentyNinthMenuItem.ToolTipText = SixthMenuItem3.ToolTipText
        ThirtiethMenuItem.ToolTipText = SeventhMenuItem3.ToolTipText
        MenuItem013.ToolTipText = EighthMenuItem3.ToolTipText
        MenuItem022.ToolTipText = NinthMenuItem3.ToolTipText
        MenuItem042.ToolTipText = TenthMenuItem3.ToolTipText
        MenuItem052.ToolTipText = EleventhMenuItem4.ToolTipText
        MenuItem064.ToolTipText = TwelfthMenuItem2.ToolTipText
        MenuItem074.ToolTipText = ThirteenthMenuItem3.ToolTipText
        MenuItem084.ToolTipText = FourteenthMenuItem3.ToolTipText
        MenuItem092.ToolTipText = FifteenthMenuItem2.ToolTipText
        MenuItem103.ToolTipText = MenuItem372.ToolTipText
        MenuItem112.ToolTipText = MenuItem38.ToolTipText
        MenuItem123.ToolTipText = MenuItem39.ToolTipText
        MenuItem134.ToolTipText = MenuItem40.ToolTipText
        MenuItem144.ToolTipText = MenuItem41.ToolTipText
        MenuItem163.ToolTipText = MenuItem43.ToolTipText
        MenuItem172.ToolTipText = MenuItem44.ToolTipText
        MenuItem183.ToolTipText = OpenMenuItem5.ToolTipText
        MenuItem192.ToolTipText = SaveMenuItem3.ToolTipText
        MenuItem202.ToolTipText = ExitMenuItem6.ToolTipText
        MenuItem222.ToolTipText = PrintMenuItem2.ToolTipText
        MenuItem232.ToolTipText = CopyMenuItem2.ToolTipText
        MenuItem242.ToolTipText = PasteMenuItem2.ToolTipText
        MenuItem252.ToolTipText = CutMenuItem3.ToolTipText
        MenuItem262.ToolTipText = UndoMenuItem2.ToolTipText
        MenuItem273.ToolTipText = RedoMenuItem2.ToolTipText
        ClickMenuItem1.ToolTipText = ClickMenuItem24.ToolTipText
        ClickMenuItem2.ToolTipText = ClickMenuItem25.ToolTipText
        ClickMenuItem3.ToolTipText = ClickMenuItem33.ToolTipText
        MenuItem01.ToolTipText = MouseMenuItem10.ToolTipText
        MenuItem024.ToolTipText = ClickMenuItem28.ToolTipText
        MenuItem03.ToolTipText = ClickMenuItem29.ToolTipText
        MenuItem044.ToolTipText = MouseMenuItem2.ToolTipText
        MenuItem054.ToolTipText = MouseMenuItem12.ToolTipText
        MenuItem06.ToolTipText = MouseMenuItem4.ToolTipText
        MenuItem07.ToolTipText = MouseMenuItem5.ToolTipText
        MenuItem08.ToolTipText = MouseMenuItem6.ToolTipText
        MenuItem09.ToolTipText = MouseMenuItem7.ToolTipText
        MenuItem102.ToolTipText = ClickMenuItem26.ToolTipText
        MenuItem11.ToolTipText = ClickMenuItem27.ToolTipText
        MenuItem12.ToolTipText = MouseMenuItem1.ToolTipText
        MenuItem13.ToolTipText = MouseMenuItem11.ToolTipText
        MenuItem143.ToolTipText = ClickMenuItem30.ToolTipText
        MenuItem154.ToolTipText = ClickMenuItem31.ToolTipText
        MenuItem162.ToolTipText = MouseMenuItem3.ToolTipText
        MenuItem174.ToolTipText = MouseMenuItem13.ToolTipText
        AboutMenuItem4.ToolTipText = SelectAllMenuItem2.ToolTipText
        CommandMenuItem27.ToolTipText = CommandMenuItem15.ToolTipText
        CommandMenuItem28.ToolTipText = CommandMenuItem16.ToolTipText
        CommandMenuItem29.ToolTipText = CommandMenuItem17.ToolTipText
        CommandMenuItem30.ToolTipText = CommandMenuItem18.ToolTipText
        CommandMenuItem26.ToolTipText = CommandMenuItem13.ToolTipText
        CommandMenuItem25.ToolTipText = CommandMenuItem14.ToolTipText
        RecentMenuItem.ToolTipText = NinthMenuItem4.ToolTipText
        ExportMenuItem4.ToolTipText = TenthMenuItem4.ToolTipText
        FileMenuItem2.ToolTipText = EleventhMenuItem.ToolTipText
        EditMenuItem2.ToolTipText = TwelfthMenuItem.ToolTipText
        ViewMenuItem4.ToolTipText = HelpMenuItem7.ToolTipText
        HelpMenuItem3.ToolTipText = AboutMenuItem3.ToolTipText
        CommandMenuItem20.ToolTipText = CommandMenuItem8.ToolTipText
        CommandMenuItem21.ToolTipText = CommandMenuItem9.ToolTipText
        CommandMenuItem22.ToolTipText = CommandMenuItem10.ToolTipText
        CommandMenuItem23.ToolTipText = CommandMenuItem11.ToolTipText
        ToolsMenuItem.ToolTipText = SixthMenuItem.ToolTipText
        WindowMenuItem2.ToolTipText = SeventhMenuItem.ToolTipText
        ExitMenuItem5.ToolTipText = EighthMenuItem.ToolTipText
        CommandMenuItem24.ToolTipText = CommandMenuItem12.ToolTipText
        SaveMenuItem5.ToolTipText = ShortcutMenuItem1.ToolTipText
        PrintMenuItem4.ToolTipText = ShortcutMenuItem2.ToolTipText
        PrintPreviewMenuItem.ToolTipText = ShortcutMenuItem3.ToolTipText
        PageSetupMenuItem.ToolTipText = ShortcutMenuItem4.ToolTipText
        OpenRecentMenuItem.ToolTipText = EighthMenuItem2.ToolTipText
        ClearRecentMenuItem.ToolTipText = ShortcutMenuItem5.ToolTipText
        OptionsMenuItem3.ToolTipText = FifthMenuItem2.ToolTipText
        FileOpenMenuItem.ToolTipText = CommandMenuItem19.ToolTipText
        ' This copy depends on LoadDeckOneMenuItem having received binding 213 earlier in this
        ' method.
        ClearPlaylistMenuItem.ToolTipText = LoadDeckOneMenuItem.ToolTipText

    End Sub

    ''' <summary>
    ''' Colours FirstCheckBox by its state at refresh time: black when checked, the system Control
    ''' colour otherwise.
    ''' </summary>
    Private Sub UpdateCheckBoxColour()


        If FirstCheckBox.Checked = True Then
            FirstCheckBox.BackColor = Color.Black
        Else
            FirstCheckBox.BackColor = System.Drawing.SystemColors.Control
        End If

    End Sub

    ''' <summary>
    ''' Creates ActivePlayer meters 0 and 1 on two picture boxes. It then creates one
    ''' AuxiliaryPlayer meter for each index of Globals.DisplayTexts, giving indices 0 to 4 their
    ''' own picture box. Every meter gets the shared background, band and peak colours and mono
    ''' bands.
    ''' </summary>
    Private Sub InitialiseVuMeters()

        ' Initialise VU Meters.

        Dim meterIndex As Integer

        Dim meterControl As Control


        For meterIndex = 0 To 1

            Select Case meterIndex
                Case 0 : meterControl = ThumbnailPictureBox
                Case 1 : meterControl = PreviewPictureBox
                Case Else : meterControl = ThumbnailPictureBox
            End Select
            ' Create and SetHwnd both receive the same control handle, and the colours and band
            ' mode are applied to this meter index between those two calls.
            ActivePlayer.DisplayVUMeter.Create(meterIndex, meterControl.Handle)
            ActivePlayer.DisplayVUMeter.ColorBackground(meterIndex) = Globals.BackgroundColour
            ActivePlayer.DisplayVUMeter.ColorBands(meterIndex) = Globals.PrimaryColour
            ActivePlayer.DisplayVUMeter.ColorPeaks(meterIndex) = Globals.AccentColour
            ActivePlayer.DisplayVUMeter.BandType(meterIndex) = enumVuBandsMode.vuBandsModeMono
            ActivePlayer.DisplayVUMeter.SetHwnd(meterIndex, meterControl.Handle)

            ' A meter is shown only if its host picture box is visible at this moment.
            ActivePlayer.DisplayVUMeter.Show(meterIndex, meterControl.Visible)

        Next meterIndex

        ' The loop bound comes from DisplayTexts, so indices beyond 4 all fall to the Case Else
        ' branch and share ImagePictureBox.
        For meterIndex = 0 To Globals.DisplayTexts.GetUpperBound(0)

            Select Case meterIndex
                Case 0 : meterControl = ImagePictureBox
                Case 1 : meterControl = StatusPictureBox
                Case 2 : meterControl = IconPictureBox
                Case 3 : meterControl = BannerPictureBox
                Case 4 : meterControl = LogoPictureBox
                Case Else : meterControl = ImagePictureBox
            End Select
            AuxiliaryPlayer.DisplayVUMeter.Create(meterIndex, meterControl.Handle)
            AuxiliaryPlayer.DisplayVUMeter.ColorBackground(meterIndex) = Globals.BackgroundColour
            AuxiliaryPlayer.DisplayVUMeter.ColorBands(meterIndex) = Globals.PrimaryColour
            AuxiliaryPlayer.DisplayVUMeter.ColorPeaks(meterIndex) = Globals.AccentColour
            AuxiliaryPlayer.DisplayVUMeter.BandType(meterIndex) = enumVuBandsMode.vuBandsModeMono
            AuxiliaryPlayer.DisplayVUMeter.SetHwnd(meterIndex, meterControl.Handle)

            AuxiliaryPlayer.DisplayVUMeter.Show(meterIndex, meterControl.Visible)

        Next meterIndex


    End Sub

    ''' <summary>
    ''' Fits one label pair for each index of Globals.ArtistLabels. StatusLabels, DisplayTexts,
    ''' ChannelPanels and DisplayFlags must have at least as many entries. The zoom bar is then
    ''' shown and redrawn.
    ''' </summary>
    Private Sub RefreshArtistLabels()

        Dim labelIndex As Integer

        For labelIndex = 0 To Globals.ArtistLabels.GetUpperBound(0)
            RefreshArtistLabel(labelIndex)
        Next labelIndex
        ZoomTrackBar.Visible = True
        ZoomTrackBar.Refresh()

    End Sub

    ''' <summary>
    ''' Sets the artist label to GetPathPart of the display text and sizes it against its channel
    ''' panel. DisplayFlags records whether the text overflowed.
    ''' </summary>
    Private Sub RefreshArtistLabel(ByVal labelIndex As Integer)

        Globals.ArtistLabels(labelIndex).Text = Globals.Utility.GetPathPart(Globals.DisplayTexts(labelIndex), False, 0, True, False)

        ' The status label holds the same text so it can sit after the artist label as a second
        ' copy when the text is wider than the panel.
        Globals.StatusLabels(labelIndex).Text = Globals.ArtistLabels(labelIndex).Text

        Dim textWidth As Integer = Globals.Utility.MeasureTextWidth(Globals.ArtistLabels(labelIndex).Text, Globals.ArtistLabels(labelIndex).Font)
        ' The test is strict, so text exactly as wide as the panel is treated as not fitting.
        If textWidth < Globals.ChannelPanels(labelIndex).Width Then ' Fits.
            Globals.DisplayFlags(labelIndex) = False
            Globals.ArtistLabels(labelIndex).Left = 0
            Globals.ArtistLabels(labelIndex).Width = Globals.ChannelPanels(labelIndex).Width
            Globals.ArtistLabels(labelIndex).Visible = True
            Globals.StatusLabels(labelIndex).Visible = False
        Else ' Doesn’t fit.
            Globals.ArtistLabels(labelIndex).Width = textWidth
            Globals.StatusLabels(labelIndex).Width = textWidth
            Globals.ArtistLabels(labelIndex).Left = 0
            ' The second copy starts one text width plus Globals.RetryCount pixels to the right.
            ' For example, a 260-pixel text in a 200-pixel panel puts the artist label at Left 0
            ' and the status label at 260 plus RetryCount.
            Globals.StatusLabels(labelIndex).Left = Globals.ArtistLabels(labelIndex).Left + Globals.ArtistLabels(labelIndex).Width + Globals.RetryCount
            Globals.ArtistLabels(labelIndex).Visible = True
            Globals.StatusLabels(labelIndex).Visible = True
            Globals.DisplayFlags(labelIndex) = True
        End If

    End Sub

    ''' <summary>
    ''' Shows the stored value at index 2 plus one, so a stored 0 displays as 1.
    ''' </summary>
    Private Sub UpdateCounterLabel()

        CancelButton7.Text = CStr(Globals.SettingsStore.ReadSetting(UiText.CounterKey, 2, -1, -1) + 1)

    End Sub

    ''' <summary>
    ''' Reads the playlist tab from settings, selects it on SecondaryTabs if needed, and reads that
    ''' tab's column and row counts. It divides the tab page into equal cells, puts each in-grid
    ''' button in its cell and hides the others. A 600 by 400 page with 4 columns and 5 rows gives
    ''' 150 by 80 cells, so column 2, row 3 lands at Left 300, Top 240.
    ''' </summary>
    Private Sub LayoutPlaylistButtons()

        Dim playlistTab As Integer = CInt(Globals.SettingsStore.ReadSetting(UiText.LayoutTabKey, -1, -1, -1))

        If playlistTab <> Globals.SecondaryTabs.SelectedIndex Then Globals.SecondaryTabs.SelectedIndex = playlistTab
        Dim columnCount As Integer = CInt(Globals.SettingsStore.ReadSetting(UiText.LayoutColumnsKey, playlistTab, -1, -1))
        Dim rowCount As Integer = CInt(Globals.SettingsStore.ReadSetting(UiText.LayoutRowsKey, playlistTab, -1, -1))

        ' Find the width and height to place each button.
        Dim buttonWidth As Integer = Globals.PlayerTabs(playlistTab).Width / columnCount
        ' The / operator yields a Double that is rounded to Integer on assignment, so 601 / 4 =
        ' 150.25 gives 150. A column or row count of zero gives infinity, and converting infinity
        ' to Integer throws OverflowException.
        Dim buttonHeight As Integer = Globals.PlayerTabs(playlistTab).Height / rowCount

        Dim buttonNumber As Integer
        For buttonNumber = 0 To Globals.ActionButtons.GetUpperBound(0)
            If ColumnOf(buttonNumber) <= columnCount - 1 And RowOf(buttonNumber) <= rowCount - 1 Then
                Globals.ActionButtons(buttonNumber).Width = buttonWidth
                Globals.ActionButtons(buttonNumber).Height = buttonHeight
                Globals.ActionButtons(buttonNumber).Top = RowOf(buttonNumber) * buttonHeight
                Globals.ActionButtons(buttonNumber).Left = ColumnOf(buttonNumber) * buttonWidth
                ' A control has one parent, so adding the button here moves it off any other tab
                ' page it was on.
                Globals.PlayerTabs(playlistTab).Controls.Add(Globals.ActionButtons(buttonNumber))
                Globals.ActionButtons(buttonNumber).Visible = True
            Else
                ' Out-of-grid buttons are only hidden, and they stay on whichever page last held
                ' them.
                Globals.ActionButtons(buttonNumber).Visible = False
            End If
        Next buttonNumber

        ' With more than one column, the right edge of the last button in row 0 is checked against
        ' SecondaryTabs width minus 8. Any overflow is cut from the last button of every row. For
        ' example, a 600 width and a 610 edge make an overflow of 18.
        If columnCount > 1 Then
            Dim lastButton As Integer = CellIndex(0, columnCount - 1)
            Dim rightEdge As Integer = Globals.ActionButtons(lastButton).Left + Globals.ActionButtons(lastButton).Width
            If rightEdge > Globals.SecondaryTabs.Width - 8 Then
                Dim overflow As Integer = rightEdge - (Globals.SecondaryTabs.Width - 8)
                Dim rowIndex As Integer ' Row.
                For rowIndex = 0 To rowCount - 1
                    lastButton = CellIndex(rowIndex, columnCount - 1)
                    Globals.ActionButtons(lastButton).Width = Globals.ActionButtons(lastButton).Width - overflow
                Next rowIndex
            End If
        End If

        ' Calls the player display handler directly with this form as sender, so the player
        ' display is redrawn after the buttons move.
        RefreshPlayerDisplay(Me, EventArgs.Empty)

    End Sub

    ''' <summary>
    ''' Summarises the playlist chosen by the stats settings keys over the cells inside its grid. It
    ''' counts all cells, loaded cells (those with a non-empty title) and played cells (those with
    ''' GridCodes above 0), and sums their durations.
    ''' </summary>
    Private Sub RefreshPlaylistStats()

        ' Display stats for the selected playlist.

        Dim playlistIndex As Integer
        playlistIndex = CInt(Globals.SettingsStore.ReadSetting(UiText.StatsPlaylistKey, -1, -1, -1))
        Dim columnCount As Integer
        columnCount = CInt(Globals.SettingsStore.ReadSetting(UiText.StatsColumnsKey, playlistIndex, -1, -1))
        Dim rowCount As Integer
        rowCount = CInt(Globals.SettingsStore.ReadSetting(UiText.StatsRowsKey, playlistIndex, -1, -1))

        Dim loadedCount As Integer
        loadedCount = 0
        Dim totalLength As Integer
        totalLength = 0
        Dim playedCount As Integer
        playedCount = 0
        Dim playedLength As Integer
        playedLength = 0
        Dim totalCount As Integer
        totalCount = 0
        Dim buttonNumber As Integer
        For buttonNumber = 0 To Globals.ActionButtons.GetUpperBound(0)
            If ColumnOf(buttonNumber) <= columnCount - 1 And RowOf(buttonNumber) <= rowCount - 1 Then ' Is in current playlist dimensions.
                totalCount = totalCount + 1 ' Total track count.
                ' Get length.
                Dim trackLength As Integer
                trackLength = 0
                If Len(Globals.GridTitles(playlistIndex, buttonNumber)) > 0 Then
                    loadedCount = loadedCount + 1
                    trackLength = Globals.PlayStats.GetDuration(Globals.GridTitles(playlistIndex, buttonNumber))
                    totalLength = totalLength + trackLength
                End If
                ' The played test does not depend on the title, so a played cell with no title is
                ' counted but adds a length of 0.
                If Globals.GridCodes(playlistIndex, buttonNumber) > 0 Then
                    playedCount = playedCount + 1
                    playedLength = playedLength + trackLength
                End If
            End If
        Next buttonNumber

        If loadedCount = 0 Then
            StatusLabelOne.Text = ""
        Else
            ' For example, 3 played, 10 loaded and 25 cells show 3, PlayedSeparator, 10,
            ' TotalSeparator, 25. With nothing loaded the label is blank.
            StatusLabelOne.Text = playedCount & UiText.PlayedSeparator & loadedCount & UiText.TotalSeparator & totalCount
        End If
        If totalLength = 0 Then
            StatusLabelSeven.Text = ""
        Else
            ' Both sums are divided by 1000 before formatting, so a playedLength of 90000 is
            ' formatted as 90.
            StatusLabelSeven.Text = Format(playedLength / 1000, UiText.PlayedTimeFormat) + UiText.TimeSeparator + Format(totalLength / 1000, UiText.TotalTimeFormat)
        End If
        ' The played length is kept in Globals.ScrollOffset without the division applied above.
        Globals.ScrollOffset = playedLength

    End Sub

    ''' <summary>
    ''' Reloads the grid titles first, then captions every button inside the stored grid size. The
    ''' caption is the button's key text, prefixed with a queue marker when the button was taken
    ''' from the play queue. The file name and loop count are added after it, unless a default
    ''' status or title replaces the whole caption.
    ''' </summary>
    Private Sub RefreshPlaylistButtons()

        Dim playlistIndex As Integer
        playlistIndex = CInt(Globals.SettingsStore.ReadSetting(UiText.ButtonPlaylistKey, -1, -1, -1))

        LoadGridTitles()

        Dim columnCount As Integer
        columnCount = CInt(Globals.SettingsStore.ReadSetting(UiText.ButtonColumnsKey, playlistIndex, -1, -1))
        Dim rowCount As Integer
        rowCount = CInt(Globals.SettingsStore.ReadSetting(UiText.ButtonRowsKey, playlistIndex, -1, -1))

        Dim buttonNumber As Integer
        For buttonNumber = 0 To Globals.ActionButtons.GetUpperBound(0)
            ' E.G. 5 * 5, the last possible TK is 24 (0 to 24).
            If ColumnOf(buttonNumber) <= columnCount - 1 And RowOf(buttonNumber) <= rowCount - 1 Then ' Is in current playlist dimensions.

                ' Initialise TK length calculations.

                Dim buttonTitle As String
                Dim queueKey As String
                Dim queuePosition As Integer
                Dim buttonFile As String
                Dim pathPart As String

                Dim bindingIndex As Integer

                ' Maps buttons to binding slots: buttons 0 to 9 use 69 to 78, 10 and 11 use 85 and
                ' 86, and 12 onward use 95 onward. For example, button 11 uses 86.
                If buttonNumber <= 9 Then
                    bindingIndex = 69 + buttonNumber
                ElseIf buttonNumber = 10 Or buttonNumber = 11 Then
                    bindingIndex = 75 + buttonNumber
                ElseIf buttonNumber >= 12 Then
                    bindingIndex = 83 + buttonNumber
                End If

                buttonTitle = Globals.KeyCodes.GetKeyDisplayText(CInt(Globals.SettingsStore.ReadSetting(UiText.ButtonKeyBindingKey, bindingIndex, -1, -1))) ' TK title.

                ' Adjust if took from play queue.

                queueKey = Format(Globals.SecondaryTabs.SelectedIndex, UiText.QueueTabFormat) + Format(buttonNumber, UiText.QueueButtonFormat) + "|" ' Take from play queue.
                ' InStr returns a 1-based position in Globals.SearchText, or 0 if the key is
                ' absent. A match at position 11 gives (11 - 1) / 5 + 1 = 3, so the caption starts
                ' with [3 and QueueMarkerEnd.
                queuePosition = InStr(Globals.SearchText, queueKey) ' 0 = never took. > 0 = did take.
                If queuePosition > 0 Then buttonTitle = "[" + CStr((queuePosition - 1) / 5 + 1) + UiText.QueueMarkerEnd + buttonTitle

                ' The file is read with the selected tab index, not playlistIndex, and it is
                ' stored in ButtonCaptions whichever caption branch follows.
                buttonFile = CStr(Globals.SettingsStore.ReadSetting(UiText.ButtonFileKey, buttonNumber, Globals.SecondaryTabs.SelectedIndex, -1))
                Globals.ButtonCaptions(buttonNumber) = buttonFile

                ' Find length of loopcount.

                If Globals.GridValues(playlistIndex, buttonNumber) = Globals.DefaultStatus Then
                    Globals.ActionButtons(buttonNumber).Text = Globals.DefaultStatus
                    Globals.ActionButtons(buttonNumber).ForeColor = Color.Red
                ElseIf Globals.GridValues(playlistIndex, buttonNumber) = Globals.DefaultTitle Then
                    Globals.ActionButtons(buttonNumber).Text = Globals.DefaultTitle
                    Globals.ActionButtons(buttonNumber).ForeColor = Color.Blue
                Else ' Normal.
                    pathPart = Globals.Utility.GetPathPart(buttonFile, False, 0, True, False)

                    ' With no file the caption keeps only the key text and any marker and is drawn
                    ' in the dimmed ControlDark colour.
                    If Len(buttonFile) = 0 Then
                        Globals.ActionButtons(buttonNumber).ForeColor = SystemColors.ControlDark
                    Else
                        buttonTitle = buttonTitle + " " + pathPart
                        Globals.ActionButtons(buttonNumber).ForeColor = SystemColors.ControlText
                    End If

                    Dim loopCount As Integer
                    ' GetDuration is called even for an empty file name, and the loop count is
                    ' appended only when it is above 0.
                    loopCount = Globals.PlayStats.GetDuration(buttonFile) ' Get loopcount number.
                    If loopCount > 0 Then buttonTitle = buttonTitle & UiText.LoopCountOpen & Globals.Utility.FormatSeconds(loopCount, 1) & ")"

                    Globals.ActionButtons(buttonNumber).Text = buttonTitle

                End If

            End If
        Next buttonNumber

        ' The player display is redrawn once all captions are set, as LayoutPlaylistButtons also
        ' does.
        RefreshPlayerDisplay(Me, EventArgs.Empty)

    End Sub

    ''' <summary>
    ''' Adds the duration of every play queue row, plus the remaining countdown of each playing
    ''' deck, to the current time as milliseconds. For example, 180000 and 240000 queued plus a
    ''' 60000 countdown finish 8 minutes from now. The method does nothing while no main tab is
    ''' selected.
    ''' </summary>
    Private Sub UpdateFinishTime()

        If Globals.MainTabs.SelectedIndex < 0 Then Exit Sub

        Dim queueIndex As Integer
        queueIndex = CInt(Globals.SettingsStore.ReadSetting(UiText.PlayQueueKey, -1, -1, -1))

        Dim totalTime As Double = 0

        Dim isNextUnknown As Boolean ' Is next to play unknown.
        Dim trackDuration As Integer

        isNextUnknown = False

        ' The queue list index comes from settings, and an empty list adds nothing.
        If Globals.PlaylistViews(queueIndex).Items.Count > 0 Then

            Dim itemIndex As Integer
            For itemIndex = 0 To Globals.PlaylistViews(queueIndex).Items.Count - 1
                ' The duration is looked up by the text of each row's second column, so every row
                ' needs at least two subitems.
                trackDuration = Globals.PlayStats.GetDuration(Globals.PlaylistViews(queueIndex).Items.Item(itemIndex).SubItems(1).Text) ' Play queue text.
                If trackDuration = -1 Then isNextUnknown = True
                If trackDuration > 0 Then totalTime = totalTime + trackDuration
            Next itemIndex

        End If

        ' Add remaining playing time for current track in each TK.

        If IsDeckPlaying(0) = True Then totalTime = totalTime + Globals.ChannelFadeCountdowns(0) ' Remaining track playing time.
        ' Each playing deck adds its ChannelFadeCountdowns value, taken in milliseconds like the queue
        ' durations.
        If IsDeckPlaying(1) = True Then totalTime = totalTime + Globals.ChannelFadeCountdowns(1)

        ' Get time now, plus remaining milliseconds.
        Dim finishTime As Date
        ' Fractional milliseconds in the Double total are accepted by AddMilliseconds, and a total
        ' of 0 shows the current time.
        finishTime = Now().AddMilliseconds(totalTime)

        FinishTimeLabel.Text = Globals.Utility.FormatTime(finishTime)

        ' A "+" is appended when any queued row returned -1, since its length is not counted. Zero
        ' and other negative results are skipped without a mark.
        If isNextUnknown = True Then FinishTimeLabel.Text = FinishTimeLabel.Text & "+" ' Next track to play is unknown (not in memory).

    End Sub

End Class
