' Refreshes the deck display on every tick of two timers. It reads playback state from
' ActivePlayer for decks 0 and 1, from AuxiliaryPlayer for the extra slots listed in
' Globals.DisplayTexts, and from the per-channel timing arrays in Globals (positions, lengths,
' markers, countdowns, drifts). It then writes text, images, colours and scroll offsets to the
' form's labels and buttons. Each value is first computed into a local and assigned only when it
' differs from what the control shows, so a tick with nothing new changes no control and runs
' FitFontToControl only after a text change. The flashing labels choose their colours from whether
' Globals.ActiveColour currently equals Globals.PrimaryColour. A pending Globals.IsRefreshing
' request is handled last.
Imports AudioDjStudio

Partial Class MainForm3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both timers share this handler, so a tick from either one runs the whole refresh from top to
    ''' bottom. The sender and event arguments are never read, which means the work done does not
    ''' depend on which timer fired.
    ''' </summary>
    Private Sub RefreshPlayerDisplay(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisplayTimer.Tick, RefreshTimer2.Tick
        ' Most locals hold a candidate value for one control property. Each is compared with that
        ' control's current property before it is assigned, so the names matter less than the
        ' control each one ends up written to.
        Dim PlayerClock As Color
        Dim player2vcolor As Color
        Dim positiontext As String
        Dim playerformat As String
        Dim FadeBackColor2 As Color
        Dim remaintext As String
        Dim declaredpointbackvalue As Image
        Dim DeclaredPadControlBackColor As Color
        Dim FadeBackColor As Color
        Dim efcback As Color
        Dim marktext As String
        ' Deck 0's loaded state is captured once per tick. Nearly every deck 1 section below tests
        ' this copy. The play-button lamps near the end read isplayerloaded(0) again instead.
        Dim ShowPointsMaster As Boolean = isplayerloaded(0)
        Dim CrosBtn1bc As Color
        Dim playbuttoncolor As Color
        Dim PercentDoneFormatted As String
        Dim PercentDone As Integer
        Dim Crosbtn3bc As Color
        Dim timelefttext As String
        Dim playerbackcolor As Color
        Dim PlayerlblPlayerPlayTimeLeftCOLOR As Color
        Dim FlCue0 As Color
        Dim STARTFADEBACKCOLOR As Color
        Dim searchresult As String
        Dim CrosBtn0bc As Color
        Dim NowPlayingColorCode As Color
        Dim beatcolor As Color
        Dim player2ACOLOR As Color
        Dim Playerbackcolor1 As Color
        Dim positiontext2nd As String
        Dim playerformat2nd As String
        Dim linebackcolor33 As Color
        Dim remaintext2nd As String
        Dim playerimage2nd As Image
        Dim PreviewBackColor As Color
        Dim stopfadebackcolor22 As Color
        Dim BackColor999 As Color
        Dim marktext2nd As String
        ' The same one-time capture for deck index 1. The deck 2 sections test this value in the
        ' same way that deck 1 sections test ShowPointsMaster.
        Dim ShowPoints2ndValue As Boolean = isplayerloaded(1)
        Dim CrosBtn2bc As Color
        Dim playbuttoncolor2nd As Color
        Dim PercentDoneFormatted2ndValue As String
        Dim timeUNTIL2ndvalue As Integer
        Dim CrosBtn5bc As Color
        Dim timelefttext2nd As String
        Dim backcolor1 As Color
        Dim plc2ndvalue As Color
        Dim FlCue1 As Color
        Dim beatdivision22 As Color
        Dim playerstring2nd As String
        Dim CrosBtn4bc As Color
        Dim XFadePlayingColorCode As Color
        Dim linepadbackcolor As Color
        ' These two start empty and are overwritten in each loop pass. An idle slot therefore
        ' blanks its labels instead of keeping the previous slot's text.
        Dim PlayerPan As String = ""
        Dim PlayerTimeRem As String = ""
        Dim CountStart As Integer
        Dim CountStart6 As Integer
        Dim CountStart7 As Integer
        Dim cardcolor As Color
        Dim formattedtime As String
        Dim formattedtime2nd As String

        ' The slot index is used in DisplayTexts, TrackTitleLabels, TotalTimeLabels,
        ' CurrentTimeLabels and RemainingTimeLabels alike. Each of those arrays must be at least
        ' as long as DisplayTexts, or the loop goes out of range. The index is also passed to
        ' AuxiliaryPlayer as a Short.
        For CountStart = 0 To Globals.DisplayTexts.GetUpperBound(0)
            ' A slot counts as active only if it has a non-empty title and its player reports
            ' SOUND_PLAYING. VB's And does not short-circuit, so GetPlayerStatus is called even
            ' when the title is empty.
            If Len(Globals.DisplayTexts(CountStart)) > 0 And AuxiliaryPlayer.GetPlayerStatus(CShort(CountStart)) = enumPlayerStatus.SOUND_PLAYING Then
                ' The percentage is position divided by duration, times 100. For example, position
                ' 45000 and duration 180000 give 25, which is then shaped by UiText.PercentFormat
                ' and given a trailing "%".
                PlayerPan = Format((AuxiliaryPlayer.GetCurrentPos(CShort(CountStart)) / AuxiliaryPlayer.GetSoundDuration(CShort(CountStart))) * 100, UiText.PercentFormat) & "%"
                ' The remaining time is duration minus position, divided by 1000. For example,
                ' 180000 minus 45000 gives 135000, which becomes 135 before UiText.SecondsFormat
                ' and the "s" suffix are applied.
                PlayerTimeRem = Format((AuxiliaryPlayer.GetSoundDuration(CShort(CountStart)) - AuxiliaryPlayer.GetCurrentPos(CShort(CountStart))) / 1000, UiText.SecondsFormat) & "s"
                ' The title label doubles as a progress bar. Its width is the played fraction of
                ' the matching total-time label's width. For example, a quarter played against a
                ' 200 pixel label gives a width of 50. CInt rounds any fractional result.
                Globals.TrackTitleLabels(CountStart).Width = CInt(AuxiliaryPlayer.GetCurrentPos(CShort(CountStart)) / AuxiliaryPlayer.GetSoundDuration(CShort(CountStart)) * Globals.TotalTimeLabels(CountStart).Width)
                Globals.TrackTitleLabels(CountStart).Visible = True
            Else
                ' An idle or empty slot hides its progress label and clears both texts. The
                ' comparisons below then blank the visible labels only once, not on every tick.
                PlayerPan = ""
                PlayerTimeRem = ""
                Globals.TrackTitleLabels(CountStart).Visible = False
            End If
            ' Assigning only on change keeps FitFontToControl from re-measuring the font on every
            ' tick while the text is steady.
            If PlayerPan <> Globals.CurrentTimeLabels(CountStart).Text Then
                Globals.CurrentTimeLabels(CountStart).Text = PlayerPan
                Globals.Utility.FitFontToControl(Globals.CurrentTimeLabels(CountStart))
            End If
            If PlayerTimeRem <> Globals.RemainingTimeLabels(CountStart).Text Then
                Globals.RemainingTimeLabels(CountStart).Text = PlayerTimeRem
                Globals.Utility.FitFontToControl(Globals.RemainingTimeLabels(CountStart))
            End If
        Next

        ' Each action button is coloured from the grid cell for the same index on the secondary
        ' tab that is currently selected. GridTitles and GridCodes are indexed as (tab, button),
        ' so both need a column for every ActionButtons entry.
        For CountStart7 = 0 To Globals.ActionButtons.GetUpperBound(0)
            ' A button with an empty grid title always ends up with the plain system control
            ' colour.
            cardcolor = SystemColors.Control
            If Len(Globals.GridTitles(Globals.SecondaryTabs.SelectedIndex, CountStart7)) > 0 Then
                ' Code 1 marks the cell with AccentColour. A title match in the loop below is
                ' assigned afterwards, so PrimaryColour wins when both apply.
                If Globals.GridCodes(Globals.SecondaryTabs.SelectedIndex, CountStart7) = 1 Then
                    cardcolor = Globals.AccentColour
                End If
                For CountStart6 = 0 To Globals.DisplayTexts.GetUpperBound(0)
                    ' The titles are compared case-insensitively with LCase. The first match ends
                    ' the search. An empty DisplayTexts entry cannot match, because the grid title
                    ' is already known to be non-empty.
                    If LCase(Globals.GridTitles(Globals.SecondaryTabs.SelectedIndex, CountStart7)) = LCase(Globals.DisplayTexts(CountStart6)) Then
                        cardcolor = Globals.PrimaryColour
                        Exit For
                    End If
                Next
            End If
            ' Every ActionButtons element is cast to ButtonBase. An element that is not a button
            ' would make CType throw InvalidCastException here.
            If cardcolor <> CType(Globals.ActionButtons(CountStart7), Windows.Forms.ButtonBase).BackColor Then
                CType(Globals.ActionButtons(CountStart7), Windows.Forms.ButtonBase).BackColor = cardcolor
            End If
        Next

        ' The defaults are empty text and the pause image. A loaded deck with a status other than
        ' the four handled below keeps both defaults. An unloaded deck shows the idle text with
        ' the play image.
        searchresult = ""
        declaredpointbackvalue = ImageResources.Pause32
        If ShowPointsMaster = True Then
            ' A playing deck shows the play image, while paused, stopped and stalled decks keep
            ' the pause image assigned above.
            If ActivePlayer.GetPlayerStatus(0) = enumPlayerStatus.SOUND_PLAYING Then
                searchresult = UiText.Deck1Playing
                declaredpointbackvalue = ImageResources.Play32
            ElseIf ActivePlayer.GetPlayerStatus(0) = enumPlayerStatus.SOUND_PAUSED Then
                searchresult = UiText.Deck1Paused
            ElseIf ActivePlayer.GetPlayerStatus(0) = enumPlayerStatus.SOUND_STOPPED Then
                searchresult = UiText.Deck1Stopped
            ElseIf ActivePlayer.GetPlayerStatus(0) = enumPlayerStatus.SOUND_STALLED Then
                searchresult = UiText.Deck1Stalled
            End If
        Else
            searchresult = UiText.Deck1Idle
            declaredpointbackvalue = ImageResources.Play32
        End If

        ' Colours and font fitting change only together with the text. The inverted black-on-light
        ' scheme is chosen when the new text equals UiText.Deck1IdleCheck, and the normal scheme
        ' is used otherwise.
        If searchresult <> Deck1StatusLabel.Text Then
            If searchresult = UiText.Deck1IdleCheck Then
                Deck1StatusLabel.ForeColor = SystemColors.Control
                Deck1StatusLabel.BackColor = SystemColors.ControlText
            Else
                Deck1StatusLabel.ForeColor = SystemColors.ControlText
                Deck1StatusLabel.BackColor = SystemColors.Control
            End If
            Deck1StatusLabel.Text = searchresult
            Globals.Utility.FitFontToControl(Deck1StatusLabel)
        End If

        ' Is and = have equal precedence and are evaluated left to right, so this reads (value Is
        ' current image) = False. It is a reference comparison, so the image is assigned only when
        ' a different object is chosen.
        If declaredpointbackvalue Is Deck1PlayButton.Image = False Then
            Deck1PlayButton.Image = declaredpointbackvalue
        End If

        ' This mirrors the deck 1 block for player index 1. Its status text goes to NameLabel and
        ' its image to RefreshButton2.
        playerstring2nd = ""
        playerimage2nd = ImageResources.Pause32
        If ShowPoints2ndValue = True Then
            If ActivePlayer.GetPlayerStatus(1) = enumPlayerStatus.SOUND_PLAYING Then
                playerstring2nd = UiText.Deck2Playing
                playerimage2nd = ImageResources.Play32
            ElseIf ActivePlayer.GetPlayerStatus(1) = enumPlayerStatus.SOUND_PAUSED Then
                playerstring2nd = UiText.Deck2Paused
            ElseIf ActivePlayer.GetPlayerStatus(1) = enumPlayerStatus.SOUND_STOPPED Then
                playerstring2nd = UiText.Deck2Stopped
            ElseIf ActivePlayer.GetPlayerStatus(1) = enumPlayerStatus.SOUND_STALLED Then
                playerstring2nd = UiText.Deck2Stalled
            End If
        Else
            playerstring2nd = UiText.Deck2Idle
            playerimage2nd = ImageResources.Play32
        End If

        ' This uses the same inversion rule as deck 1, keyed on UiText.Deck2IdleCheck.
        If playerstring2nd <> NameLabel.Text Then
            If playerstring2nd = UiText.Deck2IdleCheck Then
                NameLabel.ForeColor = SystemColors.Control
                NameLabel.BackColor = SystemColors.ControlText
            Else
                NameLabel.ForeColor = SystemColors.ControlText
                NameLabel.BackColor = SystemColors.Control
            End If
            NameLabel.Text = playerstring2nd
            Globals.Utility.FitFontToControl(NameLabel)
        End If

        If playerimage2nd Is RefreshButton2.Image = False Then
            RefreshButton2.Image = playerimage2nd
        End If

        ' The current position is formatted without an hours field. An unloaded deck shows the
        ' placeholder text instead.
        If ShowPointsMaster = True Then
            positiontext = Globals.Utility.FormatDuration(Globals.ChannelPositions(0), Globals.HoursDisplayMode.Never, True)
        Else
            positiontext = UiText.Deck1PositionOff
        End If
        If positiontext <> Deck1PositionLabel.Text Then
            Deck1PositionLabel.Text = positiontext
        End If

        ' Deck 2's position goes to DetailLabel2 under the same rules.
        If ShowPoints2ndValue = True Then
            positiontext2nd = Globals.Utility.FormatDuration(Globals.ChannelPositions(1), Globals.HoursDisplayMode.Never, True)
        Else
            positiontext2nd = UiText.Deck2PositionOff
        End If
        If positiontext2nd <> DetailLabel2.Text Then
            DetailLabel2.Text = positiontext2nd
        End If

        If ShowPointsMaster = True Then
            ' Remaining time is ChannelLengths minus ChannelPositions. The percentage and flash logic
            ' below use the same pair.
            remaintext = Globals.Utility.FormatDuration(Globals.ChannelLengths(0) - Globals.ChannelPositions(0), Globals.HoursDisplayMode.Never, True)
        Else
            remaintext = UiText.Deck1RemainingOff
        End If
        If remaintext <> Deck1RemainingLabel.Text Then
            Deck1RemainingLabel.Text = remaintext
        End If

        ' Deck 2's remaining time goes to StatusLabel5. It is computed from ChannelLengths(1)
        ' minus ChannelPositions(1).
        If ShowPoints2ndValue = True Then
            remaintext2nd = Globals.Utility.FormatDuration(Globals.ChannelLengths(1) - Globals.ChannelPositions(1), Globals.HoursDisplayMode.Never, True)
        Else
            remaintext2nd = UiText.Deck2RemainingOff
        End If
        If remaintext2nd <> StatusLabel5.Text Then
            StatusLabel5.Text = remaintext2nd
        End If

        If ShowPointsMaster = True Then
            ' A negative ChannelWaitPositions value, or a disabled channel, falls back to showing
            ' ChannelFadeCountdowns. The same condition picks the time-left colours further down.
            If Globals.ChannelWaitPositions(0) >= 0 And Globals.ChannelsEnabled(0) Then
                timelefttext = Globals.Utility.FormatDuration(Globals.ChannelWaitPositions(0), Globals.HoursDisplayMode.Never, True)
            Else
                timelefttext = Globals.Utility.FormatDuration(Globals.ChannelFadeCountdowns(0), Globals.HoursDisplayMode.Never, True)
            End If
        Else
            timelefttext = UiText.Deck1TimeLeftOff
        End If
        If timelefttext <> Deck1TimeLeftLabel.Text Then
            Deck1TimeLeftLabel.Text = timelefttext
        End If

        ' Deck 2 follows the same wait-or-fade choice as deck 1, and its text goes to HintLabel.
        If ShowPoints2ndValue = True Then
            If Globals.ChannelWaitPositions(1) >= 0 And Globals.ChannelsEnabled(1) Then
                timelefttext2nd = Globals.Utility.FormatDuration(Globals.ChannelWaitPositions(1), Globals.HoursDisplayMode.Never, True)
            Else
                timelefttext2nd = Globals.Utility.FormatDuration(Globals.ChannelFadeCountdowns(1), Globals.HoursDisplayMode.Never, True)
            End If
        Else
            timelefttext2nd = UiText.Deck2TimeLeftOff
        End If
        If timelefttext2nd <> HintLabel.Text Then
            HintLabel.Text = timelefttext2nd
        End If

        If ShowPointsMaster = True Then
            If Globals.ChannelEndMarkers(0) >= 0 Then
                If Globals.ChannelEndCountdowns(0) > 0 Then
                    ' The value is rounded as a Decimal to 3 places before dividing, so it is
                    ' shown in thousandths. For example, 12345 becomes 12.345 before the format is
                    ' applied. A positive ChannelEndCountdowns value takes precedence over the mark in
                    ' ChannelEndMarkers.
                    marktext = Format(Math.Round(CDec(Globals.ChannelEndCountdowns(0)), 3) / 1000, UiText.Deck1CueFormat)
                Else
                    marktext = Format(Math.Round(CDec(Globals.ChannelEndMarkers(0)), 3) / 1000, UiText.Deck1MarkFormat)
                End If
            Else
                ' A negative ChannelEndMarkers value means the mark text is shown instead of a number.
                marktext = UiText.Deck1NoMark
            End If
        Else
            ' An unloaded deck shows fixed text regardless of any marker values.
            marktext = UiText.Deck1MarkOff
        End If
        If marktext <> DragLabel1.Text Then
            DragLabel1.Text = marktext
        End If

        ' Deck 2 uses the same cue-or-mark precedence, and its text goes to DragLabel2.
        If ShowPoints2ndValue = True Then
            If Globals.ChannelEndMarkers(1) >= 0 Then
                If Globals.ChannelEndCountdowns(1) > 0 Then
                    marktext2nd = Format(Math.Round(CDec(Globals.ChannelEndCountdowns(1)), 3) / 1000, UiText.Deck2CueFormat)
                Else
                    marktext2nd = Format(Math.Round(CDec(Globals.ChannelEndMarkers(1)), 3) / 1000, UiText.Deck2MarkFormat)
                End If
            Else
                marktext2nd = UiText.Deck2NoMark
            End If
        Else
            marktext2nd = UiText.Deck2MarkOff
        End If
        If marktext2nd <> DragLabel2.Text Then
            DragLabel2.Text = marktext2nd
        End If

        ' The track length shows hours only from sixty minutes upward. A non-zero drift is
        ' appended after UiText.Deck1OffsetPrefix as seconds rounded to one decimal, then closed
        ' with ")". For example, a drift of -3400 appends -3.4.
        If ShowPointsMaster Then
            playerformat = Globals.Utility.FormatDuration(Globals.ChannelLengths(0), Globals.HoursDisplayMode.OnlyIfSixtyOrAbove, True)
            formattedtime = ""
            ' Only a positive drift needs an explicit "+", because a negative number already
            ' prints its own minus sign. A drift of zero adds no suffix at all.
            If Globals.ChannelLengthDrifts(0) > 0 Then
                formattedtime = "+"
            End If
            If Globals.ChannelLengthDrifts(0) <> 0 Then
                playerformat = playerformat & UiText.Deck1OffsetPrefix & formattedtime & Math.Round(Globals.ChannelLengthDrifts(0) / 1000, 1) & ")"
            End If
        Else
            playerformat = UiText.Deck1LengthOff
        End If
        If playerformat <> DropTargetLabel.Text Then
            DropTargetLabel.Text = playerformat
            Globals.Utility.FitFontToControl(DropTargetLabel)
        End If

        ' Deck 2's length and drift go to PreviewLabel, following the same rules.
        If ShowPoints2ndValue Then
            playerformat2nd = Globals.Utility.FormatDuration(Globals.ChannelLengths(1), Globals.HoursDisplayMode.OnlyIfSixtyOrAbove, True)
            formattedtime2nd = ""
            If Globals.ChannelLengthDrifts(1) > 0 Then
                formattedtime2nd = "+"
            End If
            If Globals.ChannelLengthDrifts(1) <> 0 Then
                playerformat2nd = playerformat2nd & UiText.Deck2OffsetPrefix & formattedtime2nd & Math.Round(Globals.ChannelLengthDrifts(1) / 1000, 1) & ")"
            End If
        Else
            playerformat2nd = UiText.Deck2LengthOff
        End If
        If playerformat2nd <> PreviewLabel.Text Then
            PreviewLabel.Text = playerformat2nd
            Globals.Utility.FitFontToControl(PreviewLabel)
        End If

        If ShowPointsMaster Then
            ' The played fraction is scaled to the progress bar's Maximum and truncated by Int.
            ' The text divides it by 10, so with a Maximum of 1000, position 45000 of 180000 gives
            ' 250 on the bar and "25%" on the label.
            PercentDone = CInt(Int((Globals.ChannelPositions(0) / Globals.ChannelLengths(0)) * Deck1ProgressBar.Maximum))
            PercentDoneFormatted = CStr(PercentDone / 10) & "%"
        Else
            PercentDone = 0
            ' When the deck is unloaded, the bar goes to zero (or to Minimum after clamping) and
            ' the label shows placeholder text.
            PercentDoneFormatted = UiText.Deck1PercentOff
        End If
        ' ProgressBar.Value throws ArgumentOutOfRangeException outside Minimum to Maximum, so the
        ' value is clamped before it is assigned, after the out-of-range text checks.
        If PercentDone > Deck1ProgressBar.Maximum Then PercentDoneFormatted = CStr(Deck1ProgressBar.Maximum)
        If PercentDone < Deck1ProgressBar.Minimum Then PercentDoneFormatted = CStr(Deck1ProgressBar.Minimum)
        ' The text checks above have to come before the value is clamped, because once clamped the
        ' value can no longer be out of range. When it is out of range, the label shows the bare
        ' bound with no "%".
        If PercentDone < Deck1ProgressBar.Minimum Then PercentDone = Deck1ProgressBar.Minimum
        If PercentDone > Deck1ProgressBar.Maximum Then PercentDone = Deck1ProgressBar.Maximum
        ' Value is written only on change, which also keeps every assignment inside the range the
        ' ProgressBar accepts.
        If PercentDone <> Deck1ProgressBar.Value Then Deck1ProgressBar.Value = PercentDone
        If PercentDoneFormatted <> Deck1PercentLabel.Text Then
            Deck1PercentLabel.Text = PercentDoneFormatted
            Globals.Utility.FitFontToControl(Deck1PercentLabel)
        End If

        If ShowPoints2ndValue Then
            ' Deck 2 follows the same scaling, clamping and label rules, using LoadProgressBar and
            ' TitleLabel4.
            timeUNTIL2ndvalue = CInt(Int((Globals.ChannelPositions(1) / Globals.ChannelLengths(1)) * LoadProgressBar.Maximum))
            PercentDoneFormatted2ndValue = CStr(timeUNTIL2ndvalue / 10) & "%"
        Else
            timeUNTIL2ndvalue = 0
            PercentDoneFormatted2ndValue = UiText.Deck2PercentOff
        End If
        ' The checks run in the same order as for deck 1: text first from the raw value, then the
        ' value is clamped into Minimum to Maximum.
        If timeUNTIL2ndvalue > LoadProgressBar.Maximum Then PercentDoneFormatted2ndValue = CStr(LoadProgressBar.Maximum)
        If timeUNTIL2ndvalue < LoadProgressBar.Minimum Then PercentDoneFormatted2ndValue = CStr(LoadProgressBar.Minimum)
        If timeUNTIL2ndvalue < LoadProgressBar.Minimum Then timeUNTIL2ndvalue = LoadProgressBar.Minimum
        If timeUNTIL2ndvalue > LoadProgressBar.Maximum Then timeUNTIL2ndvalue = LoadProgressBar.Maximum
        If timeUNTIL2ndvalue <> LoadProgressBar.Value Then LoadProgressBar.Value = timeUNTIL2ndvalue
        If PercentDoneFormatted2ndValue <> TitleLabel4.Text Then
            TitleLabel4.Text = PercentDoneFormatted2ndValue
            Globals.Utility.FitFontToControl(TitleLabel4)
        End If

        ' The two deck 1 labels form a marquee, each moving one pixel left per tick. Once a
        ' label's Left is further from zero than its own width, it jumps to just past the other
        ' label plus a Globals.SlotCount gap. For example, a 300 pixel label at Left -301 jumps.
        If Globals.ChannelScrolling(0) Then
            Deck1ScrollLabel.Left = Deck1ScrollLabel.Left - 1
            DropLabel.Left = DropLabel.Left - 1
            If Math.Abs(Deck1ScrollLabel.Left) > Deck1ScrollLabel.Width Then
                ' Placing the label after its partner rather than at a fixed spot keeps the two
                ' texts queued end to end, so the loop looks continuous.
                Deck1ScrollLabel.Left = DropLabel.Left + DropLabel.Width + Globals.SlotCount
            End If
            If Math.Abs(DropLabel.Left) > DropLabel.Width Then
                DropLabel.Left = Deck1ScrollLabel.Left + Deck1ScrollLabel.Width + Globals.SlotCount
            End If
        End If

        ' The deck 2 marquee pair, NoteLabel and FooterLabel, follows the same one-pixel step and
        ' wrap rule.
        If Globals.ChannelScrolling(1) Then
            NoteLabel.Left = NoteLabel.Left - 1
            FooterLabel.Left = FooterLabel.Left - 1
            If Math.Abs(NoteLabel.Left) > NoteLabel.Width Then
                NoteLabel.Left = FooterLabel.Left + FooterLabel.Width + Globals.SlotCount
            End If
            If Math.Abs(FooterLabel.Left) > FooterLabel.Width Then
                FooterLabel.Left = NoteLabel.Left + NoteLabel.Width + Globals.SlotCount
            End If
        End If

        ' Each flagged ArtistLabels and StatusLabels pair scrolls in the same way, with
        ' Globals.RetryCount as the gap. DisplayFlags and StatusLabels must be at least as long as
        ' ArtistLabels.
        For CountStart7 = 0 To Globals.ArtistLabels.GetUpperBound(0)
            If Globals.DisplayFlags(CountStart7) Then
                Globals.ArtistLabels(CountStart7).Left = Globals.ArtistLabels(CountStart7).Left - 1
                Globals.StatusLabels(CountStart7).Left = Globals.StatusLabels(CountStart7).Left - 1
                ' Math.Abs means a Left far to the right, beyond the label's width, also triggers
                ' the wrap, not only one that has scrolled off to the left.
                If Math.Abs(Globals.ArtistLabels(CountStart7).Left) > Globals.ArtistLabels(CountStart7).Width Then
                    Globals.ArtistLabels(CountStart7).Left = Globals.StatusLabels(CountStart7).Left + Globals.StatusLabels(CountStart7).Width + Globals.RetryCount
                End If
                If Math.Abs(Globals.StatusLabels(CountStart7).Left) > Globals.StatusLabels(CountStart7).Width Then
                    Globals.StatusLabels(CountStart7).Left = Globals.ArtistLabels(CountStart7).Left + Globals.ArtistLabels(CountStart7).Width + Globals.RetryCount
                End If
            End If
        Next

        ' The cue button lights only for the first 10 units of the track, counted in ChannelPositions.
        If (Globals.ChannelPositions(0) < 10) And (ShowPointsMaster) Then
            beatcolor = Globals.PrimaryColour
        Else
            beatcolor = Globals.BackgroundColour
        End If
        If Deck1CueButton.BackColor <> beatcolor Then Deck1CueButton.BackColor = beatcolor
        ' Deck 2's start-of-track lamp is HelpButton, using the same under-10 test.
        If (Globals.ChannelPositions(1) < 10) And (ShowPoints2ndValue) Then
            linepadbackcolor = Globals.PrimaryColour
        Else
            linepadbackcolor = Globals.BackgroundColour
        End If
        If HelpButton.BackColor <> linepadbackcolor Then HelpButton.BackColor = linepadbackcolor

        ' Lights while ChannelPositions is strictly within 5 of ChannelStartMarkers. For example, an index
        ' of 1000 lights for values above 995 and below 1005. A negative index never lights.
        If ((Globals.ChannelStartMarkers(0) >= 0) And (Globals.ChannelPositions(0) > Globals.ChannelStartMarkers(0) - 5) And (Globals.ChannelPositions(0) < Globals.ChannelStartMarkers(0) + 5)) And (ShowPointsMaster) Then
            STARTFADEBACKCOLOR = Globals.PrimaryColour
        Else
            STARTFADEBACKCOLOR = Globals.BackgroundColour
        End If
        If Deck1StartFadeButton.BackColor <> STARTFADEBACKCOLOR Then
            Deck1StartFadeButton.BackColor = STARTFADEBACKCOLOR
        End If
        ' Deck 2's start-mark lamp is CloseButton, using the same window of 5 either side.
        If ((Globals.ChannelStartMarkers(1) >= 0) And (Globals.ChannelPositions(1) > Globals.ChannelStartMarkers(1) - 5) And (Globals.ChannelPositions(1) < Globals.ChannelStartMarkers(1) + 5)) And (ShowPoints2ndValue) Then
            beatdivision22 = Globals.PrimaryColour
        Else
            beatdivision22 = Globals.BackgroundColour
        End If
        If CloseButton.BackColor <> beatdivision22 Then
            CloseButton.BackColor = beatdivision22
        End If
        ' Same ±5 window around the mark held in ChannelEndMarkers.
        If ((Globals.ChannelEndMarkers(0) >= 0) And (Globals.ChannelPositions(0) > Globals.ChannelEndMarkers(0) - 5) And (Globals.ChannelPositions(0) < Globals.ChannelEndMarkers(0) + 5)) And (ShowPointsMaster) Then
            FadeBackColor = Globals.PrimaryColour
        Else
            FadeBackColor = Globals.BackgroundColour
        End If
        If DragButton1.BackColor <> FadeBackColor Then
            DragButton1.BackColor = FadeBackColor
        End If
        ' Deck 2's end-mark lamp is DragButton2, using the same window around
        ' ChannelEndMarkers(1).
        If ((Globals.ChannelEndMarkers(1) >= 0) And (Globals.ChannelPositions(1) > Globals.ChannelEndMarkers(1) - 5) And (Globals.ChannelPositions(1) < Globals.ChannelEndMarkers(1) + 5)) And (ShowPoints2ndValue) Then
            stopfadebackcolor22 = Globals.PrimaryColour
        Else
            stopfadebackcolor22 = Globals.BackgroundColour
        End If
        If DragButton2.BackColor <> stopfadebackcolor22 Then
            DragButton2.BackColor = stopfadebackcolor22
        End If

        ' This point is counted back from the end. With ChannelLengths 180000 and
        ' ChannelFadeDistances 8000, it lights strictly between 171995 and 172005. The near-point
        ' test comes first, so it wins over the ActiveColour case for values of 100 or less.
        If (Globals.ChannelFadeDistances(0) >= 0) And (ShowPointsMaster) Then
            If (Globals.ChannelPositions(0) > Globals.ChannelLengths(0) - Globals.ChannelFadeDistances(0) - 5) And (Globals.ChannelPositions(0) < Globals.ChannelLengths(0) - Globals.ChannelFadeDistances(0) + 5) Then
                FadeBackColor2 = Globals.PrimaryColour
            ElseIf (Globals.ChannelFadeDistances(0) <= 100) Then
                FadeBackColor2 = Globals.ActiveColour
            Else
                FadeBackColor2 = Globals.BackgroundColour
            End If
        Else
            FadeBackColor2 = Globals.BackgroundColour
        End If
        If Deck1EndButton.BackColor <> FadeBackColor2 Then
            Deck1EndButton.BackColor = FadeBackColor2
        End If
        ' Deck 2's fade-point lamp is ResetButton2, using the same window and the same 100
        ' threshold.
        If (Globals.ChannelFadeDistances(1) >= 0) And (ShowPoints2ndValue) Then
            If (Globals.ChannelPositions(1) > Globals.ChannelLengths(1) - Globals.ChannelFadeDistances(1) - 5) And (Globals.ChannelPositions(1) < Globals.ChannelLengths(1) - Globals.ChannelFadeDistances(1) + 5) Then
                linebackcolor33 = Globals.PrimaryColour
            ElseIf (Globals.ChannelFadeDistances(1) <= 100) Then
                linebackcolor33 = Globals.ActiveColour
            Else
                linebackcolor33 = Globals.BackgroundColour
            End If
        Else
            linebackcolor33 = Globals.BackgroundColour
        End If
        If ResetButton2.BackColor <> linebackcolor33 Then
            ResetButton2.BackColor = linebackcolor33
        End If

        ' A ScanCount or LoadAttempts of 0 marks the deck 1 marquee, and a value of 1 marks deck
        ' 2; other values leave both on the background. LoadAttempts is tested second, so with
        ' both at 0, deck 1 shows AccentColour rather than PrimaryColour.
        NowPlayingColorCode = Globals.BackgroundColour
        XFadePlayingColorCode = Globals.BackgroundColour
        If Globals.ScanCount = 0 Then
            NowPlayingColorCode = Globals.PrimaryColour
        ElseIf Globals.ScanCount = 1 Then
            XFadePlayingColorCode = Globals.PrimaryColour
        End If
        If Globals.LoadAttempts = 0 Then
            NowPlayingColorCode = Globals.AccentColour
        ElseIf Globals.LoadAttempts = 1 Then
            XFadePlayingColorCode = Globals.AccentColour
        End If
        ' Only the first label of each marquee pair is compared, and its partner is set along with
        ' it, so the two stay the same colour only as long as nothing else changes one of them
        ' alone.
        If NowPlayingColorCode <> Deck1ScrollLabel.BackColor Then
            Deck1ScrollLabel.BackColor = NowPlayingColorCode
            DropLabel.BackColor = NowPlayingColorCode
        End If
        If XFadePlayingColorCode <> NoteLabel.BackColor Then
            NoteLabel.BackColor = XFadePlayingColorCode
            FooterLabel.BackColor = XFadePlayingColorCode
        End If

        ' A play button stays on the background while its deck is unloaded. Once loaded, it shows
        ' PrimaryColour while playing and ActiveColour for any other status.
        playbuttoncolor = Globals.BackgroundColour
        playbuttoncolor2nd = Globals.BackgroundColour
        If ShowPointsMaster Then
            If ActivePlayer.GetPlayerStatus(0) = enumPlayerStatus.SOUND_PLAYING Then
                playbuttoncolor = Globals.PrimaryColour
            Else
                playbuttoncolor = Globals.ActiveColour
            End If
        End If
        If ShowPoints2ndValue Then
            If ActivePlayer.GetPlayerStatus(1) = enumPlayerStatus.SOUND_PLAYING Then
                playbuttoncolor2nd = Globals.PrimaryColour
            Else
                playbuttoncolor2nd = Globals.ActiveColour
            End If
        End If
        If playbuttoncolor <> Deck1PlayButton.BackColor Then
            Deck1PlayButton.BackColor = playbuttoncolor
        End If
        If playbuttoncolor2nd <> RefreshButton2.BackColor Then
            RefreshButton2.BackColor = playbuttoncolor2nd
        End If

        ' Default foreground is DarkRed. While playing with ChannelFadeCountdowns between 1 and 9999, the
        ' foreground follows whether ActiveColour equals PrimaryColour, so it changes whenever
        ' either of those does. A rate of exactly 0 always gives the background colour.
        PlayerlblPlayerPlayTimeLeftCOLOR = Color.DarkRed
        If ShowPointsMaster Then
            ' This is the same condition that chose the wait value for the text. While that value
            ' is shown, the label always takes the inverted look, with background-coloured text on
            ' DarkRed.
            If Globals.ChannelWaitPositions(0) >= 0 And Globals.ChannelsEnabled(0) Then
                PlayerlblPlayerPlayTimeLeftCOLOR = Globals.BackgroundColour
            ElseIf Globals.ChannelFadeCountdowns(0) < 10000 And ActivePlayer.GetPlayerStatus(0) = enumPlayerStatus.SOUND_PLAYING Then
                If Globals.ChannelFadeCountdowns(0) = 0 Then
                    PlayerlblPlayerPlayTimeLeftCOLOR = Globals.BackgroundColour
                ElseIf Globals.ActiveColour = Globals.PrimaryColour Then
                    PlayerlblPlayerPlayTimeLeftCOLOR = Color.DarkRed
                Else
                    PlayerlblPlayerPlayTimeLeftCOLOR = Globals.BackgroundColour
                End If
            Else
                PlayerlblPlayerPlayTimeLeftCOLOR = Color.DarkRed
            End If
        Else
            PlayerlblPlayerPlayTimeLeftCOLOR = Color.DarkRed
        End If

        ' The back colour is always the complement of the fore colour. DarkRed text sits on the
        ' background colour, and any other text colour sits on DarkRed, so a flash swaps the two.
        If PlayerlblPlayerPlayTimeLeftCOLOR = Color.DarkRed Then
            playerbackcolor = Globals.BackgroundColour
        Else
            playerbackcolor = Color.DarkRed
        End If

        If PlayerlblPlayerPlayTimeLeftCOLOR <> Deck1TimeLeftLabel.ForeColor Then
            Deck1TimeLeftLabel.ForeColor = PlayerlblPlayerPlayTimeLeftCOLOR
        End If
        If playerbackcolor <> Deck1TimeLeftLabel.BackColor Then
            Deck1TimeLeftLabel.BackColor = playerbackcolor
        End If

        ' Deck 2's time-left colours follow the same rules and are written to HintLabel.
        plc2ndvalue = Color.DarkRed
        If ShowPoints2ndValue Then
            If Globals.ChannelWaitPositions(1) >= 0 And Globals.ChannelsEnabled(1) Then
                plc2ndvalue = Globals.BackgroundColour
            ElseIf Globals.ChannelFadeCountdowns(1) < 10000 And ActivePlayer.GetPlayerStatus(1) = enumPlayerStatus.SOUND_PLAYING Then
                If Globals.ChannelFadeCountdowns(1) = 0 Then
                    plc2ndvalue = Globals.BackgroundColour
                ElseIf Globals.ActiveColour = Globals.PrimaryColour Then
                    plc2ndvalue = Color.DarkRed
                Else
                    plc2ndvalue = Globals.BackgroundColour
                End If
            Else
                plc2ndvalue = Color.DarkRed
            End If
        Else
            plc2ndvalue = Color.DarkRed
        End If

        If plc2ndvalue = Color.DarkRed Then
            backcolor1 = Globals.BackgroundColour
        Else
            backcolor1 = Color.DarkRed
        End If

        If plc2ndvalue <> HintLabel.ForeColor Then
            HintLabel.ForeColor = plc2ndvalue
        End If
        If backcolor1 <> HintLabel.BackColor Then
            HintLabel.BackColor = backcolor1
        End If

        ' The remaining-time label flashes once less than 10000 remains while the deck is playing.
        ' For example, a length of 180000 at position 172000 leaves 8000, so its colours follow
        ' ActiveColour against PrimaryColour. In every other case it shows DarkGreen on the
        ' background.
        PlayerClock = Color.DarkRed
        If ShowPointsMaster Then
            If (Globals.ChannelLengths(0) - Globals.ChannelPositions(0)) < 10000 And ActivePlayer.GetPlayerStatus(0) = enumPlayerStatus.SOUND_PLAYING Then
                If Globals.ActiveColour = Globals.PrimaryColour Then
                    PlayerClock = Color.DarkGreen
                Else
                    PlayerClock = Globals.BackgroundColour
                End If
            Else
                PlayerClock = Color.DarkGreen
            End If
        Else
            PlayerClock = Color.DarkGreen
        End If

        ' As with the time-left label, the back colour is the swap of the fore colour, here
        ' DarkGreen against the background.
        If PlayerClock = Color.DarkGreen Then
            player2vcolor = Globals.BackgroundColour
        Else
            player2vcolor = Color.DarkGreen
        End If

        If PlayerClock <> Deck1RemainingLabel.ForeColor Then
            Deck1RemainingLabel.ForeColor = PlayerClock
        End If
        If player2vcolor <> Deck1RemainingLabel.BackColor Then
            Deck1RemainingLabel.BackColor = player2vcolor
        End If

        ' Deck 2's remaining-time label is StatusLabel5, using the same 10000 threshold. Every
        ' branch assigns DarkGreen or the background colour.
        Playerbackcolor1 = Color.DarkRed
        If ShowPoints2ndValue Then
            If (Globals.ChannelLengths(1) - Globals.ChannelPositions(1)) < 10000 And ActivePlayer.GetPlayerStatus(1) = enumPlayerStatus.SOUND_PLAYING Then
                If Globals.ActiveColour = Globals.PrimaryColour Then
                    Playerbackcolor1 = Color.DarkGreen
                Else
                    Playerbackcolor1 = Globals.BackgroundColour
                End If
            Else
                Playerbackcolor1 = Color.DarkGreen
            End If
        Else
            Playerbackcolor1 = Color.DarkGreen
        End If

        If Playerbackcolor1 = Color.DarkGreen Then
            player2ACOLOR = Globals.BackgroundColour
        Else
            player2ACOLOR = Color.DarkGreen
        End If

        If Playerbackcolor1 <> StatusLabel5.ForeColor Then
            StatusLabel5.ForeColor = Playerbackcolor1
        End If
        If player2ACOLOR <> StatusLabel5.BackColor Then
            StatusLabel5.BackColor = player2ACOLOR
        End If

        efcback = Color.Indigo
        If ShowPointsMaster Then
            ' This flashes only while playing, with a mark set and ChannelEndCountdowns below 5000. A
            ' balance of 0 or less gives the inverted look.
            If Globals.ChannelEndCountdowns(0) < 5000 And Globals.ChannelEndMarkers(0) >= 0 And ActivePlayer.GetPlayerStatus(0) = enumPlayerStatus.SOUND_PLAYING Then
                If Globals.ChannelEndCountdowns(0) <= 0 Then
                    efcback = Globals.BackgroundColour
                ElseIf Globals.ActiveColour = Globals.PrimaryColour Then
                    efcback = Color.Indigo
                Else
                    efcback = Globals.BackgroundColour
                End If
            Else
                efcback = Color.Indigo
            End If
        Else
            efcback = Color.Indigo
        End If

        ' The mark label's back colour is the complement of its fore colour. Indigo text sits on
        ' the background colour, and any other text sits on Indigo.
        If efcback = Color.Indigo Then
            DeclaredPadControlBackColor = Globals.BackgroundColour
        Else
            DeclaredPadControlBackColor = Color.Indigo
        End If

        If efcback <> DragLabel1.ForeColor Then
            DragLabel1.ForeColor = efcback
        End If
        If DeclaredPadControlBackColor <> DragLabel1.BackColor Then
            DragLabel1.BackColor = DeclaredPadControlBackColor
        End If

        ' Deck 2's mark flash is written to DragLabel2, using the same 5000 threshold and marker
        ' check.
        BackColor999 = Color.Indigo
        If ShowPoints2ndValue Then
            If Globals.ChannelEndCountdowns(1) < 5000 And Globals.ChannelEndMarkers(1) >= 0 And ActivePlayer.GetPlayerStatus(1) = enumPlayerStatus.SOUND_PLAYING Then
                If Globals.ChannelEndCountdowns(1) <= 0 Then
                    BackColor999 = Globals.BackgroundColour
                ElseIf Globals.ActiveColour = Globals.PrimaryColour Then
                    BackColor999 = Color.Indigo
                Else
                    BackColor999 = Globals.BackgroundColour
                End If
            Else
                BackColor999 = Color.Indigo
            End If
        Else
            BackColor999 = Color.Indigo
        End If

        If BackColor999 = Color.Indigo Then
            PreviewBackColor = Globals.BackgroundColour
        Else
            PreviewBackColor = Color.Indigo
        End If

        If BackColor999 <> DragLabel2.ForeColor Then
            DragLabel2.ForeColor = BackColor999
        End If
        If PreviewBackColor <> DragLabel2.BackColor Then
            DragLabel2.BackColor = PreviewBackColor
        End If

        FlCue0 = Globals.BackgroundColour
        ' This lamp lights only when the deck is loaded and its channel is enabled. Only
        ' BrowseButton is compared, and DropZoneButton is set along with it.
        If isplayerloaded(0) And Globals.ChannelsEnabled(0) Then
            FlCue0 = Globals.PrimaryColour
        Else
            FlCue0 = Globals.BackgroundColour
        End If
        If FlCue0 <> BrowseButton.BackColor Then
            BrowseButton.BackColor = FlCue0
            DropZoneButton.BackColor = FlCue0
        End If

        FlCue1 = Globals.BackgroundColour
        ' Deck 2's lamp pair, CancelButton3 and ApplyButton3, follows the same rule, with only
        ' CancelButton3 compared.
        If isplayerloaded(1) And Globals.ChannelsEnabled(1) Then
            FlCue1 = Globals.PrimaryColour
        Else
            FlCue1 = Globals.BackgroundColour
        End If
        If FlCue1 <> CancelButton3.BackColor Then
            CancelButton3.BackColor = FlCue1
            ApplyButton3.BackColor = FlCue1
        End If

        ' Each of the six locals is tied to exactly one checkbox through the assignment blocks
        ' below. A checked box shows ActiveColour and an unchecked one shows the background.
        CrosBtn0bc = Globals.BackgroundColour
        CrosBtn1bc = Globals.BackgroundColour
        Crosbtn3bc = Globals.BackgroundColour
        CrosBtn4bc = Globals.BackgroundColour
        CrosBtn2bc = Globals.BackgroundColour
        CrosBtn5bc = Globals.BackgroundColour
        If FirstCheckBox.Checked Then
            CrosBtn0bc = Globals.ActiveColour
        End If
        If ThirdCheckBox.Checked Then
            CrosBtn1bc = Globals.ActiveColour
        End If
        If SecondCheckBox.Checked Then
            Crosbtn3bc = Globals.ActiveColour
        End If
        If SixthCheckBox.Checked Then
            CrosBtn4bc = Globals.ActiveColour
        End If
        If FifthCheckBox.Checked Then
            CrosBtn2bc = Globals.ActiveColour
        End If
        If FourthCheckBox.Checked Then
            CrosBtn5bc = Globals.ActiveColour
        End If

        ' Each checkbox's colour is written only when it differs, which avoids redundant BackColor
        ' sets on every tick.
        If CrosBtn0bc <> FirstCheckBox.BackColor Then
            FirstCheckBox.BackColor = CrosBtn0bc
        End If
        If CrosBtn1bc <> ThirdCheckBox.BackColor Then
            ThirdCheckBox.BackColor = CrosBtn1bc
        End If
        If Crosbtn3bc <> SecondCheckBox.BackColor Then
            SecondCheckBox.BackColor = Crosbtn3bc
        End If
        If CrosBtn4bc <> SixthCheckBox.BackColor Then
            SixthCheckBox.BackColor = CrosBtn4bc
        End If
        If CrosBtn2bc <> FifthCheckBox.BackColor Then
            FifthCheckBox.BackColor = CrosBtn2bc
        End If
        If CrosBtn5bc <> FourthCheckBox.BackColor Then
            FourthCheckBox.BackColor = CrosBtn5bc
        End If

        ' When IsRefreshing is set, the selection summary and playlist stats are rebuilt once on
        ' this tick. The flag is then cleared, so neither runs again on later ticks until
        ' something sets it again.
        If Globals.IsRefreshing Then
            UpdateSelectionSummary()
            RefreshPlaylistStats()
            Globals.IsRefreshing = False
        End If
    End Sub

End Class
