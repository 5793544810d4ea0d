' Runs the main form's startup and shutdown and keeps some shared UI state in step with the audio
' player. On load the form hides itself, shows Globals.MainWindow and starts initialization. On
' close it may ask the user to confirm, adds one to a stored counter and ends the process with
' End. Between those points it fills the global KeyBindings table from UiText resources, rebuilds
' the output-device context menu and mirrors its first ten entries into fixed menu items. It can
' also show a fatal error message that includes the counter kept by IncrementBusyCounter.
Option Explicit On
Option Strict Off
Imports AudioDjStudio

Partial Public Class MainForm3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the UiText resources BindingText0 through BindingText213 into Globals.KeyBindings, so
    ''' slot n holds BindingTextn for n from 0 to 213. KeyBindings must already have at least 214
    ''' slots, or the first index past its end throws IndexOutOfRangeException and the later slots
    ''' stay unassigned. Each assignment is independent, so the order does not matter. Calling the
    ''' method again overwrites every slot with the same resource values.
    ''' </summary>
    Private Sub AssignResourceTable()
        Globals.KeyBindings(0) = UiText.BindingText0
        Globals.KeyBindings(1) = UiText.BindingText1
        Globals.KeyBindings(2) = UiText.BindingText2
        Globals.KeyBindings(3) = UiText.BindingText3
        Globals.KeyBindings(4) = UiText.BindingText4
        Globals.KeyBindings(5) = UiText.BindingText5
        Globals.KeyBindings(6) = UiText.BindingText6
        Globals.KeyBindings(7) = UiText.BindingText7
        Globals.KeyBindings(8) = UiText.BindingText8
        Globals.KeyBindings(9) = UiText.BindingText9
        Globals.KeyBindings(10) = UiText.BindingText10
        Globals.KeyBindings(11) = UiText.BindingText11
        Globals.KeyBindings(12) = UiText.BindingText12
        Globals.KeyBindings(13) = UiText.BindingText13
        Globals.KeyBindings(14) = UiText.BindingText14
        Globals.KeyBindings(15) = UiText.BindingText15
        Globals.KeyBindings(16) = UiText.BindingText16
        Globals.KeyBindings(17) = UiText.BindingText17
        Globals.KeyBindings(18) = UiText.BindingText18
        Globals.KeyBindings(19) = UiText.BindingText19
        Globals.KeyBindings(20) = UiText.BindingText20
        Globals.KeyBindings(21) = UiText.BindingText21
        Globals.KeyBindings(22) = UiText.BindingText22
        Globals.KeyBindings(23) = UiText.BindingText23
        Globals.KeyBindings(24) = UiText.BindingText24
        Globals.KeyBindings(25) = UiText.BindingText25
        Globals.KeyBindings(26) = UiText.BindingText26
        Globals.KeyBindings(27) = UiText.BindingText27
        Globals.KeyBindings(28) = UiText.BindingText28
        Globals.KeyBindings(29) = UiText.BindingText29
        Globals.KeyBindings(30) = UiText.BindingText30
        Globals.KeyBindings(31) = UiText.BindingText31
        Globals.KeyBindings(32) = UiText.BindingText32
        Globals.KeyBindings(33) = UiText.BindingText33
        Globals.KeyBindings(34) = UiText.BindingText34
        Globals.KeyBindings(35) = UiText.BindingText35
        Globals.KeyBindings(36) = UiText.BindingText36
        Globals.KeyBindings(37) = UiText.BindingText37
        Globals.KeyBindings(38) = UiText.BindingText38
        Globals.KeyBindings(39) = UiText.BindingText39
        Globals.KeyBindings(40) = UiText.BindingText40
        Globals.KeyBindings(41) = UiText.BindingText41
        Globals.KeyBindings(42) = UiText.BindingText42
        Globals.KeyBindings(43) = UiText.BindingText43
        Globals.KeyBindings(44) = UiText.BindingText44
        Globals.KeyBindings(45) = UiText.BindingText45
        Globals.KeyBindings(46) = UiText.BindingText46
        Globals.KeyBindings(47) = UiText.BindingText47
        Globals.KeyBindings(48) = UiText.BindingText48
        Globals.KeyBindings(49) = UiText.BindingText49
        Globals.KeyBindings(50) = UiText.BindingText50
        Globals.KeyBindings(51) = UiText.BindingText51
        Globals.KeyBindings(52) = UiText.BindingText52
        Globals.KeyBindings(53) = UiText.BindingText53
        Globals.KeyBindings(54) = UiText.BindingText54
        Globals.KeyBindings(55) = UiText.BindingText55
        Globals.KeyBindings(56) = UiText.BindingText56
        Globals.KeyBindings(57) = UiText.BindingText57
        Globals.KeyBindings(58) = UiText.BindingText58
        Globals.KeyBindings(59) = UiText.BindingText59
        Globals.KeyBindings(60) = UiText.BindingText60
        Globals.KeyBindings(61) = UiText.BindingText61
        Globals.KeyBindings(62) = UiText.BindingText62
        Globals.KeyBindings(63) = UiText.BindingText63
        Globals.KeyBindings(64) = UiText.BindingText64
        Globals.KeyBindings(65) = UiText.BindingText65
        Globals.KeyBindings(66) = UiText.BindingText66
        Globals.KeyBindings(67) = UiText.BindingText67
        Globals.KeyBindings(68) = UiText.BindingText68
        Globals.KeyBindings(69) = UiText.BindingText69
        Globals.KeyBindings(70) = UiText.BindingText70
        Globals.KeyBindings(71) = UiText.BindingText71
        Globals.KeyBindings(72) = UiText.BindingText72
        Globals.KeyBindings(73) = UiText.BindingText73
        Globals.KeyBindings(74) = UiText.BindingText74
        Globals.KeyBindings(75) = UiText.BindingText75
        Globals.KeyBindings(76) = UiText.BindingText76
        Globals.KeyBindings(77) = UiText.BindingText77
        Globals.KeyBindings(78) = UiText.BindingText78
        Globals.KeyBindings(79) = UiText.BindingText79
        Globals.KeyBindings(80) = UiText.BindingText80
        Globals.KeyBindings(81) = UiText.BindingText81
        Globals.KeyBindings(82) = UiText.BindingText82
        Globals.KeyBindings(83) = UiText.BindingText83
        Globals.KeyBindings(84) = UiText.BindingText84
        Globals.KeyBindings(85) = UiText.BindingText85
        Globals.KeyBindings(86) = UiText.BindingText86
        Globals.KeyBindings(87) = UiText.BindingText87
        Globals.KeyBindings(88) = UiText.BindingText88
        Globals.KeyBindings(89) = UiText.BindingText89
        Globals.KeyBindings(90) = UiText.BindingText90
        Globals.KeyBindings(91) = UiText.BindingText91
        Globals.KeyBindings(92) = UiText.BindingText92
        Globals.KeyBindings(93) = UiText.BindingText93
        Globals.KeyBindings(94) = UiText.BindingText94
        Globals.KeyBindings(95) = UiText.BindingText95
        Globals.KeyBindings(96) = UiText.BindingText96
        Globals.KeyBindings(97) = UiText.BindingText97
        Globals.KeyBindings(98) = UiText.BindingText98
        Globals.KeyBindings(99) = UiText.BindingText99
        Globals.KeyBindings(100) = UiText.BindingText100
        Globals.KeyBindings(101) = UiText.BindingText101
        Globals.KeyBindings(102) = UiText.BindingText102
        Globals.KeyBindings(103) = UiText.BindingText103
        Globals.KeyBindings(104) = UiText.BindingText104
        Globals.KeyBindings(105) = UiText.BindingText105
        Globals.KeyBindings(106) = UiText.BindingText106
        Globals.KeyBindings(107) = UiText.BindingText107
        Globals.KeyBindings(108) = UiText.BindingText108
        Globals.KeyBindings(109) = UiText.BindingText109
        Globals.KeyBindings(110) = UiText.BindingText110
        Globals.KeyBindings(111) = UiText.BindingText111
        Globals.KeyBindings(112) = UiText.BindingText112
        Globals.KeyBindings(113) = UiText.BindingText113
        Globals.KeyBindings(114) = UiText.BindingText114
        Globals.KeyBindings(115) = UiText.BindingText115
        Globals.KeyBindings(116) = UiText.BindingText116
        Globals.KeyBindings(117) = UiText.BindingText117
        Globals.KeyBindings(118) = UiText.BindingText118
        Globals.KeyBindings(119) = UiText.BindingText119
        Globals.KeyBindings(120) = UiText.BindingText120
        Globals.KeyBindings(121) = UiText.BindingText121
        Globals.KeyBindings(122) = UiText.BindingText122
        Globals.KeyBindings(123) = UiText.BindingText123
        Globals.KeyBindings(124) = UiText.BindingText124
        Globals.KeyBindings(125) = UiText.BindingText125
        Globals.KeyBindings(126) = UiText.BindingText126
        Globals.KeyBindings(127) = UiText.BindingText127
        Globals.KeyBindings(128) = UiText.BindingText128
        Globals.KeyBindings(129) = UiText.BindingText129
        Globals.KeyBindings(130) = UiText.BindingText130
        Globals.KeyBindings(131) = UiText.BindingText131
        Globals.KeyBindings(132) = UiText.BindingText132
        Globals.KeyBindings(133) = UiText.BindingText133
        Globals.KeyBindings(134) = UiText.BindingText134
        Globals.KeyBindings(135) = UiText.BindingText135
        Globals.KeyBindings(136) = UiText.BindingText136
        Globals.KeyBindings(137) = UiText.BindingText137
        Globals.KeyBindings(138) = UiText.BindingText138
        Globals.KeyBindings(139) = UiText.BindingText139
        Globals.KeyBindings(140) = UiText.BindingText140
        Globals.KeyBindings(141) = UiText.BindingText141
        Globals.KeyBindings(142) = UiText.BindingText142
        Globals.KeyBindings(143) = UiText.BindingText143
        Globals.KeyBindings(144) = UiText.BindingText144
        Globals.KeyBindings(145) = UiText.BindingText145
        Globals.KeyBindings(146) = UiText.BindingText146
        Globals.KeyBindings(147) = UiText.BindingText147
        Globals.KeyBindings(148) = UiText.BindingText148
        Globals.KeyBindings(149) = UiText.BindingText149
        Globals.KeyBindings(150) = UiText.BindingText150
        Globals.KeyBindings(151) = UiText.BindingText151
        Globals.KeyBindings(152) = UiText.BindingText152
        Globals.KeyBindings(153) = UiText.BindingText153
        Globals.KeyBindings(154) = UiText.BindingText154
        Globals.KeyBindings(155) = UiText.BindingText155
        Globals.KeyBindings(156) = UiText.BindingText156
        Globals.KeyBindings(157) = UiText.BindingText157
        Globals.KeyBindings(158) = UiText.BindingText158
        Globals.KeyBindings(159) = UiText.BindingText159
        Globals.KeyBindings(160) = UiText.BindingText160
        Globals.KeyBindings(161) = UiText.BindingText161
        Globals.KeyBindings(162) = UiText.BindingText162
        Globals.KeyBindings(163) = UiText.BindingText163
        Globals.KeyBindings(164) = UiText.BindingText164
        Globals.KeyBindings(165) = UiText.BindingText165
        Globals.KeyBindings(166) = UiText.BindingText166
        Globals.KeyBindings(167) = UiText.BindingText167
        Globals.KeyBindings(168) = UiText.BindingText168
        Globals.KeyBindings(169) = UiText.BindingText169
        Globals.KeyBindings(170) = UiText.BindingText170
        Globals.KeyBindings(171) = UiText.BindingText171
        Globals.KeyBindings(172) = UiText.BindingText172
        Globals.KeyBindings(173) = UiText.BindingText173
        Globals.KeyBindings(174) = UiText.BindingText174
        Globals.KeyBindings(175) = UiText.BindingText175
        Globals.KeyBindings(176) = UiText.BindingText176
        Globals.KeyBindings(177) = UiText.BindingText177
        Globals.KeyBindings(178) = UiText.BindingText178
        Globals.KeyBindings(179) = UiText.BindingText179
        Globals.KeyBindings(180) = UiText.BindingText180
        Globals.KeyBindings(181) = UiText.BindingText181
        Globals.KeyBindings(182) = UiText.BindingText182
        Globals.KeyBindings(183) = UiText.BindingText183
        Globals.KeyBindings(184) = UiText.BindingText184
        Globals.KeyBindings(185) = UiText.BindingText185
        Globals.KeyBindings(186) = UiText.BindingText186
        Globals.KeyBindings(187) = UiText.BindingText187
        Globals.KeyBindings(188) = UiText.BindingText188
        Globals.KeyBindings(189) = UiText.BindingText189
        Globals.KeyBindings(190) = UiText.BindingText190
        Globals.KeyBindings(191) = UiText.BindingText191
        Globals.KeyBindings(192) = UiText.BindingText192
        Globals.KeyBindings(193) = UiText.BindingText193
        Globals.KeyBindings(194) = UiText.BindingText194
        Globals.KeyBindings(195) = UiText.BindingText195
        Globals.KeyBindings(196) = UiText.BindingText196
        Globals.KeyBindings(197) = UiText.BindingText197
        Globals.KeyBindings(198) = UiText.BindingText198
        Globals.KeyBindings(199) = UiText.BindingText199
        Globals.KeyBindings(200) = UiText.BindingText200
        Globals.KeyBindings(201) = UiText.BindingText201
        Globals.KeyBindings(202) = UiText.BindingText202
        Globals.KeyBindings(203) = UiText.BindingText203
        Globals.KeyBindings(204) = UiText.BindingText204
        Globals.KeyBindings(205) = UiText.BindingText205
        Globals.KeyBindings(206) = UiText.BindingText206
        Globals.KeyBindings(207) = UiText.BindingText207
        Globals.KeyBindings(208) = UiText.BindingText208
        Globals.KeyBindings(209) = UiText.BindingText209
        Globals.KeyBindings(210) = UiText.BindingText210
        Globals.KeyBindings(211) = UiText.BindingText211
        Globals.KeyBindings(212) = UiText.BindingText212
        Globals.KeyBindings(213) = UiText.BindingText213
    End Sub

    ''' <summary>
    ''' Decides whether the window may close. Setting e.Cancel to True keeps the form open. If the
    ''' handler falls through to the end, it saves the counter and terminates the whole application
    ''' rather than only this form.
    ''' </summary>
    Private Sub HandleFormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim VarMsgBox As MsgBoxResult
        Dim VarMsgBox1 As MsgBoxResult
        Dim _iAnswer As Integer

        ' While AutoAdvance is set, every close request is cancelled without asking the user, so
        ' the form cannot be closed from here in that state.
        If Globals.AutoAdvance Then
            e.Cancel = True
            Exit Sub
        End If

        ' When IsPaused is True, both confirmation prompts are skipped and the handler goes
        ' straight to saving the counter and ending the process.
        If Not Globals.IsPaused Then
            ' Asks the first Yes/No question. Answering No cancels the close.
            VarMsgBox = MsgBox(UiText.CDStr + Application.ProductName + UiText.StayOperation, MsgBoxStyle.YesNo + MsgBoxStyle.Question, UiText.RedMsg)
            If VarMsgBox = MsgBoxResult.No Then
                e.Cancel = True
                Exit Sub
            End If

            ' The second prompt appears only if player 0 or player 1 reports SOUND_PLAYING.
            ' Because this uses Or rather than OrElse, both statuses are always queried, even when
            ' the first one already matches.
            If ActivePlayer.GetPlayerStatus(0) = enumPlayerStatus.SOUND_PLAYING Or ActivePlayer.GetPlayerStatus(1) = enumPlayerStatus.SOUND_PLAYING Then
                VarMsgBox1 = MsgBox(Application.ProductName + UiText.PlayingCloseWarning, MsgBoxStyle.YesNo + MsgBoxStyle.Question, UiText.PlayingCloseTitle)
                If VarMsgBox1 = MsgBoxResult.No Then
                    e.Cancel = True
                    Exit Sub
                End If
            End If

        End If

        ' Reads the stored count under regAPPSTARTCOUNT, adds one and writes the result under
        ' regAPPSTARTCOUNT_SAVE, which is a different key name from the one read. For example, a
        ' stored 4 becomes 5. CInt throws if the stored value cannot be converted to an integer.
        _iAnswer = CInt(Globals.SettingsStore.ReadSetting(UiText.regAPPSTARTCOUNT, -1, -1, -1))
        _iAnswer = _iAnswer + 1
        Globals.SettingsStore.WriteSetting(UiText.regAPPSTARTCOUNT_SAVE, _iAnswer, -1, -1, -1)
        ' gcp is hidden before the End statement that follows. End stops the process at once
        ' without raising further form events, so anything that must be saved has to be written
        ' before this point.
        gcp.Visible = False
        End

    End Sub

    ''' <summary>
    ''' Rebuilds Globals.PlaylistContextMenu with one item per output device reported by
    ''' ActivePlayer. The menu is then attached to three controls, and up to ten fixed menu items
    ''' are made to show the same labels.
    ''' </summary>
    Private Sub RefreshOutputDeviceMenu()
        ' If CountActiveOutputDevices returns fewer than 1, True is written to
        ' regSTART_MEDIA_PANEL at index 0 before the menu is built. The menu is rebuilt either
        ' way.
        If CountActiveOutputDevices() < 1 Then
            Globals.SettingsStore.WriteSetting(UiText.regSTART_MEDIA_PANEL, True, 0, -1, -1)
        End If

        Dim SubMenuCount As Integer = 0
        ' This single 1x1 bitmap instance is passed as the image for every item the loop adds.
        Dim ImageBlank As Image = New Bitmap(1, 1)
        Dim k As Integer

        k = ActivePlayer.GetOutputDevicesCount

        ' The menu is cleared first, so repeated calls do not pile up duplicate entries. This also
        ' keeps item index equal to device index, which the Items.Item lookups below depend on.
        Globals.PlaylistContextMenu.Items.Clear()

        If k > 0 Then
            For SubMenuCount = 0 To k - 1
                ' Each label is the device description, then UiText.OpeningSquareBracket, then the
                ' 1-based device number and "]". For example, device 0 is labelled with "1]" at
                ' the end. Trim$ turns the number into text. Every item uses the same
                ' OnToolStripItemClick handler.
                Globals.PlaylistContextMenu.Items.Add(ActivePlayer.GetOutputDeviceDesc(SubMenuCount) + UiText.OpeningSquareBracket + Trim$(SubMenuCount + 1) + "]", ImageBlank, AddressOf OnToolStripItemClick)

                ' Item visibility comes from the per-device setting read at index SubMenuCount.
                ' With Option Strict Off, the stored value is converted for the comparison with
                ' True, and any other value hides the item.
                If Globals.SettingsStore.ReadSetting(UiText.Str_Aud_DriverName_BoardName, SubMenuCount, -1, -1) = True Then
                    Globals.PlaylistContextMenu.Items.Item(SubMenuCount).Visible = True
                Else
                    Globals.PlaylistContextMenu.Items.Item(SubMenuCount).Visible = False
                End If
            Next
        End If

        ' The same ContextMenuStrip instance is assigned to all three controls, so any change to
        ' its items shows up on each of them.
        Me.PlayerPanel.ContextMenuStrip = Globals.PlaylistContextMenu
        Me.BrowseButton5.ContextMenuStrip = Globals.PlaylistContextMenu
        Me.CancelButton7.ContextMenuStrip = Globals.PlaylistContextMenu

        ' All ten fixed items are hidden first. Each one is then shown and labelled from the
        ' context-menu item at index n-1 only when there are at least n devices. For example, with
        ' k = 3 only the first three become visible, copying the text of items 0, 1 and 2. Devices
        ' past the tenth appear only in the context menu. These items are made visible regardless
        ' of the per-device setting applied above.
        SavePlaylistMenuItem.Visible = False
        LoadPlaylistMenuItem.Visible = False
        ExportMenuItem3.Visible = False
        ExitMenuItem4.Visible = False
        OptionsMenuItem.Visible = False
        AboutMenuItem5.Visible = False
        CrossfadeMenuItem.Visible = False
        NextTrackMenuItem.Visible = False
        PreviousTrackMenuItem.Visible = False
        StopAllMenuItem.Visible = False

        If k >= 1 Then
            SavePlaylistMenuItem.Visible = True
            SavePlaylistMenuItem.Text = Globals.PlaylistContextMenu.Items.Item(0).Text
        End If

        If k >= 2 Then
            LoadPlaylistMenuItem.Visible = True
            LoadPlaylistMenuItem.Text = Globals.PlaylistContextMenu.Items.Item(1).Text
        End If

        If k >= 3 Then
            ExportMenuItem3.Visible = True
            ExportMenuItem3.Text = Globals.PlaylistContextMenu.Items.Item(2).Text
        End If

        If k >= 4 Then
            ExitMenuItem4.Visible = True
            ExitMenuItem4.Text = Globals.PlaylistContextMenu.Items.Item(3).Text
        End If

        If k >= 5 Then
            OptionsMenuItem.Visible = True
            OptionsMenuItem.Text = Globals.PlaylistContextMenu.Items.Item(4).Text
        End If

        If k >= 6 Then
            AboutMenuItem5.Visible = True
            AboutMenuItem5.Text = Globals.PlaylistContextMenu.Items.Item(5).Text
        End If

        If k >= 7 Then
            CrossfadeMenuItem.Visible = True
            CrossfadeMenuItem.Text = Globals.PlaylistContextMenu.Items.Item(6).Text
        End If

        If k >= 8 Then
            NextTrackMenuItem.Visible = True
            NextTrackMenuItem.Text = Globals.PlaylistContextMenu.Items.Item(7).Text
        End If

        If k >= 9 Then
            PreviousTrackMenuItem.Visible = True
            PreviousTrackMenuItem.Text = Globals.PlaylistContextMenu.Items.Item(8).Text
        End If

        If k >= 10 Then
            StopAllMenuItem.Visible = True
            StopAllMenuItem.Text = Globals.PlaylistContextMenu.Items.Item(9).Text
        End If
    End Sub

    ''' <summary>
    ''' Runs when this form loads. It hides this form, shows Globals.MainWindow, and only then calls
    ''' InitializeApplication, so the main window is already on screen while initialization runs.
    ''' </summary>
    Private Sub ReturnToMainForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Visible = False
        Me.Hide()
        Globals.MainWindow.Show()
        InitializeApplication()
    End Sub

    ''' <summary>
    ''' Shows a critical message built from UiText pieces, the current Globals.ScrollSpeed value and
    ''' the exception's Message. It then opens Globals.ReportFormat through Globals.Utility.OpenUrl
    ''' and ends the process with End, so execution never returns to the caller.
    ''' </summary>
    Private Sub ShowFatalError(ByVal err As System.Exception)
        ' Hiding the windows is wrapped in a Try with an empty Catch, so an exception while hiding
        ' them cannot stop the message box and the report step from running.
        Try
            Globals.MainWindow.Hide()
            gcp.Visible = False
        Catch ex As Exception
        End Try
        MsgBox(UiText.StrSuppliedText & CStr(Globals.ScrollSpeed) & UiText.PatchesNotInstalled & Application.ProductName & UiText.COMMAND_ERROR & err.Message & UiText.DesignerError, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, UiText.StrLoadError)
        Globals.Utility.OpenUrl(Globals.ReportFormat)
        End
    End Sub

    ''' <summary>
    ''' Adds one to Globals.ScrollSpeed, the value that ShowFatalError puts into its message. It
    ''' then calls Application.DoEvents, which processes pending window messages. Other event
    ''' handlers can therefore run before this method returns.
    ''' </summary>
    Private Sub IncrementBusyCounter()
        Globals.ScrollSpeed = Globals.ScrollSpeed + 1
        Application.DoEvents()
    End Sub

End Class
