' Brings the main form up at launch. InitializeApplication initializes three sound-system players
' and stops the process if any fails, if another instance is running, or if no output device
' exists. It then settles the settings root, asks the first-run questions, builds the tab, list,
' button, label and window controls, loads lists and configuration, and starts the timers. Last,
' it reloads each deck's saved track, applies its saved position and optionally plays it. The
' per-deck values read early are held until after RestoreDeckPaths, because the position is only
' applied to a loaded deck.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32
Imports System.IO
Imports System.Runtime.InteropServices

Partial Public Class MainForm3
    Inherits System.Windows.Forms.Form

#Region "Upgrade Support "
    ''' <summary>
    ''' Runs every startup step inside one Try block, so the first exception skips everything after
    ''' it and goes to ShowFatalError. The three End exits stop the process at once instead of
    ''' returning.
    ''' </summary>
    Private Sub InitializeApplication()
        Dim startCount As Integer
        Dim emptyImage As Image
        Dim mainResult As Integer
        Dim auxResult As Integer
        Dim thirdResult As Integer
        Dim userValue As Object
        Dim machineValue As Object
        Dim index As Integer
        Dim rootKeyAnswer As MsgBoxResult
        Dim fadeAnswer As MsgBoxResult

        Try

            '-------------------------------------------------------------------------------------------------'
            'SET PICTURE TO STRETCH
            '-------------------------------------------------------------------------------------------------'
            Call IncrementBusyCounter()
            ' A single 1×1 bitmap, shared as the image of every blank context-menu and recent-menu
            ' item added further down.
            emptyImage = New Bitmap(1, 1)
            ''
            '-------------------------------------------------------------------------------------------------'
            ' CREATE ONE SOUND SYSTEM AUDIODJ EVERYTHING
            '-------------------------------------------------------------------------------------------------'
            Call IncrementBusyCounter()
            ' ActivePlayer gets 2, MainPlayer 1, and AuxiliaryPlayer one more than the upper bound
            ' of DisplayTexts, so a DisplayTexts bound of 9 asks for 10. All three are initialized
            ' before any result is checked.
            mainResult = ActivePlayer.InitSoundSystem(2, 0, 0, 0, 0)
            Call IncrementBusyCounter()
            auxResult = AuxiliaryPlayer.InitSoundSystem(UBound(Globals.DisplayTexts) + 1, 0, 0, 0, 0)
            Call IncrementBusyCounter()
            thirdResult = MainPlayer.InitSoundSystem(1, 0, 0, 0, 0)
            Call IncrementBusyCounter()
            ' A negative result means failure; Or evaluates all three, so one failed player is
            ' enough to end the program.
            If (mainResult < 0 Or auxResult < 0 Or thirdResult < 0) Then
                Call Globals.MainWindow.Hide()
                Call MsgBox(UiText.ᠦᙍ, MsgBoxStyle.Critical, UiText.ᠨᙍ)
                ' The tray icon is hidden before End, because End stops the process immediately
                ' and no later cleanup runs.
                TrayIcon.Visible = False
                End
            End If
            ''
            ' CHECK IF ALREADY RUNNING
            '-------------------------------------------------------------------------------------------------'
            Call IncrementBusyCounter()
            ' Checked only after the sound players are initialized, so a second instance still
            ' makes those calls before it quits.
            If (Globals.Utility.IsAlreadyRunning() = True) Then
                Call Globals.MainWindow.Hide()
                Call MsgBox(System.Windows.Forms.Application.ProductName + UiText.ᠪᙍ, MsgBoxStyle.Information, UiText.ᠬᙍ)
                TrayIcon.Visible = False
                End
            End If
            ''
            'CHECK SOUND CARD
            '-------------------------------------------------------------------------------------------------'
            Call IncrementBusyCounter()
            ' With zero output devices startup ends here; the same count later bounds the device
            ' loop.
            If (ActivePlayer.GetOutputDevicesCount = 0) Then
                Call Globals.MainWindow.Hide()
                Call MsgBox(System.Windows.Forms.Application.ProductName & UiText.ᠮᙍ, MsgBoxStyle.Exclamation, UiText.ᠰᙍ)
                TrayIcon.Visible = False
                End
            End If

            ''
            'USE SEPARATE CROSSFADER (Y/N)
            '-------------------------------------------------------------------------------------------------'
            Call IncrementBusyCounter()
            userValue = Nothing
            machineValue = Nothing
            ' The same base path is read under the current-user and local-machine hives, each with
            ' its own value name, and the results land in userValue and machineValue through the
            ' last argument.
            Call Globals.Registry.GetRegistryValueKind(Globals.Registry.CurrentUserKey, Globals.RegistryBase, UiText.ᠲᙍ, userValue)
            Call IncrementBusyCounter()
            Call Globals.Registry.GetRegistryValueKind(Globals.Registry.LocalMachineKey, Globals.RegistryBase, UiText.ᡂᙍ, machineValue)
            Call IncrementBusyCounter()
            ' A match on either value selects the current-user hive; anything else, including both
            ' lookups finding nothing, selects the local-machine hive.
            If (userValue = UiText.ᡄᙍ Or machineValue = UiText.ᡆᙍ) Then
                Globals.RegistryRootKey = Globals.Registry.CurrentUserKey
            Else
                Globals.RegistryRootKey = Globals.Registry.LocalMachineKey
            End If
            ''
            'CHECK USE SPECIAL KEYS
            '-------------------------------------------------------------------------------------------------'
            Call IncrementBusyCounter()
            ' Len returns 0 for Nothing, so IsDirty is raised only when at least one lookup
            ' returned text. This line never clears a True already held, and while IsDirty stays
            ' False the user is asked below.
            If (Len(userValue) > 0 Or Len(machineValue) > 0) Then Globals.IsDirty = True
            Call IncrementBusyCounter()
            If (Globals.IsDirty = False) Then
                Call Globals.MainWindow.Hide()

                ' The main window is hidden while the modal question is open and shown again
                ' afterwards. Yes picks the current-user hive, No the local-machine hive, and the
                ' choice is stored through SettingsStore.
                rootKeyAnswer = MsgBox(UiText.ᡈᙍ & System.Windows.Forms.Application.ProductName & UiText.ᡊᙍ, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, System.Windows.Forms.Application.ProductName + UiText.ᡘᙍ)

                Call Globals.MainWindow.Show()
                If (rootKeyAnswer = MsgBoxResult.Yes) Then
                    Globals.RegistryRootKey = Globals.Registry.CurrentUserKey
                    Call Globals.SettingsStore.WriteSetting(UiText.ᡎᙍ, True, -1, -1, -1)
                Else
                    Globals.RegistryRootKey = Globals.Registry.LocalMachineKey
                    Call Globals.SettingsStore.WriteSetting(UiText.ddq, False, -1, -1, -1)
                End If
            End If
            ''
            ' CHECK POWER ON FADE
            '-------------------------------------------------------------------------------------------------'
            Call IncrementBusyCounter()
            ' The question is asked only while this stored setting reads back with zero length.
            If (Len(Globals.SettingsStore.ReadSetting(UiText.ᡒᙍ, -1, -1, -1)) = 0) Then
                Call Globals.MainWindow.Hide()

                fadeAnswer = MsgBox(UiText.ᡔᙍ, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, System.Windows.Forms.Application.ProductName + UiText.ᡖᙍ)

                Call Globals.MainWindow.Show()
                If (fadeAnswer = MsgBoxResult.Yes) Then
                    Call Globals.SettingsStore.WriteSetting(UiText.ᡀᙍ, True, -1, -1, -1)
                Else
                    Call Globals.SettingsStore.WriteSetting(UiText.ᡚᙍ, False, -1, -1, -1)
                End If
            End If

            ''
            'CHECK COMPATIBITITY FOR EACH PLAYER
            '-------------------------------------------------------------------------------------------------'
            Call IncrementBusyCounter()
            ' Each deck's saved flag and position value are read now, for index 0 and 1, but are
            ' not used until the end of the method, after RestoreDeckPaths has loaded the decks.
            ' With Option Strict Off they are converted implicitly to Boolean and Integer.
            Dim autoPlay(1) As Boolean
            Dim pitches(1) As Integer
            For index = 0 To 1
                autoPlay(index) = Globals.SettingsStore.ReadSetting(UiText.ᡙᙍ, index, -1, -1)
                pitches(index) = Globals.SettingsStore.ReadSetting(UiText.ᡞᙍ, index, -1, -1)
                Call IncrementBusyCounter()
            Next index

            '*** HARD CODED FOR NO OUTPUT DEVICE PREFERENCE
            'USER NOW HAS TO CHOOSE OUTPUT DEVICE FROM PREFERENCES SCREEN
            For index = 0 To ActivePlayer.GetOutputDevicesCount - 1
                ' Every pass targets player 0, so the device set on the last pass is the one that
                ' stays; with three devices player 0 ends on device 2. Both volumes are set to 100
                ' on each pass.
                Call ActivePlayer.SetPlayerOutputDevice(0, index)
                Call ActivePlayer.SetMixerMasterVolume(0, 100)
                Call ActivePlayer.SetMixerWaveVolume(0, 100)
                Call IncrementBusyCounter()
            Next index

            ''INITIALISE CONTROLS
            Call InitializeVariables()
            Call IncrementBusyCounter()

            Call AssignResourceTable()
            Call IncrementBusyCounter()

            Call InitializeMenus()
            Call IncrementBusyCounter()

            Call UpdateTitle()
            Call IncrementBusyCounter()

            Call RefreshOutputDeviceMenu()
            Call IncrementBusyCounter()

            ''ADD TABS
            ''
            Globals.MainTabs.Appearance = TabAppearance.FlatButtons
            Globals.MainTabs.AllowDrop = True
            AddHandler Globals.MainTabs.DragOver, AddressOf OnTabDragDrop
            AddHandler Globals.MainTabs.DragEnter, AddressOf OnListDragEnter
            AddHandler Globals.MainTabs.DragDrop, AddressOf OnListDragDropForwarder
            Call OptionsGroupBox.Controls.Add(Globals.MainTabs)

            Call IncrementBusyCounter()
            Globals.SecondaryTabs.Appearance = TabAppearance.FlatButtons
            Globals.SecondaryTabs.AllowDrop = True
            ' SaveCurrentTab is attached before any PlayerTabs page is added, unlike the MainTabs
            ' selection handler, which is attached only after its pages exist.
            AddHandler Globals.SecondaryTabs.SelectedIndexChanged, AddressOf SaveCurrentTab
            AddHandler Globals.SecondaryTabs.DragOver, AddressOf SecondaryTabs_DragOver
            AddHandler Globals.SecondaryTabs.DragEnter, AddressOf Slot_DragEnter
            AddHandler Globals.SecondaryTabs.DragDrop, AddressOf Slot_DragDrop
            Call DeckGroupBox.Controls.Add(Globals.SecondaryTabs)

            ''ADD PLAYLIST TAB PAGE
            ''
            Call IncrementBusyCounter()
            ' ListTabs and PlaylistViews are parallel arrays walked with the bound of ListTabs, so
            ' PlaylistViews must hold at least as many views. Each view gets two columns, detail
            ' view with multi-row selection and the shared ListContextMenu, and is placed inside
            ' its tab page, which is placed in MainTabs.
            For index = 0 To UBound(Globals.ListTabs)
                Call Globals.PlaylistViews(index).Columns.Add(UiText.ᡠᙍ)
                Call Globals.PlaylistViews(index).Columns.Add(UiText.ᡢᙍ)
                Globals.PlaylistViews(index).View = View.Details
                Globals.PlaylistViews(index).FullRowSelect = True
                Globals.PlaylistViews(index).MultiSelect = True
                Globals.PlaylistViews(index).AllowDrop = True
                ' HideSelection False keeps the selected rows highlighted when the view loses
                ' focus, for example while a context menu is open.
                Globals.PlaylistViews(index).HideSelection = False
                Globals.PlaylistViews(index).ContextMenuStrip = Me.ListContextMenu
                AddHandler Globals.PlaylistViews(index).ItemDrag, AddressOf OnItemDrag
                AddHandler Globals.PlaylistViews(index).DragDrop, AddressOf OnListDragDrop
                AddHandler Globals.PlaylistViews(index).DragOver, AddressOf OnListDragOver
                AddHandler Globals.PlaylistViews(index).DragEnter, AddressOf OnFormDragEnter
                AddHandler Globals.PlaylistViews(index).KeyPress, AddressOf SuppressKeyPress
                AddHandler Globals.PlaylistViews(index).Click, AddressOf OnRefreshClick
                AddHandler Globals.PlaylistViews(index).KeyUp, AddressOf OnKeyDownRefresh
                AddHandler Globals.PlaylistViews(index).DoubleClick, AddressOf OnFormLoadHandler
                AddHandler Globals.PlaylistViews(index).ColumnClick, AddressOf OnColumnClick
                Call Globals.MainTabs.Controls.Add(Globals.ListTabs(index))
                Call Globals.ListTabs(index).Controls.Add(Globals.PlaylistViews(index))
                Call IncrementBusyCounter()
            Next index
            ' Mono selects the first page as it is added; the stored tab must outlive that.
            AddHandler Globals.MainTabs.SelectedIndexChanged, AddressOf OnClearListClick

            'ADD TITLE PLAYERS
            ''
            For index = 0 To UBound(Globals.PlayerTabs)
                Globals.PlayerTabs(index).AllowDrop = True
                ' Pages are added to SecondaryTabs in array order, which sets the order of the
                ' tabs shown.
                Call Globals.SecondaryTabs.Controls.Add(Globals.PlayerTabs(index))
                Call IncrementBusyCounter()
            Next index

            'ADD FILTER BUTTONS
            ''
            For index = 0 To UBound(Globals.ActionButtons)

                ' Each button is created new here, replacing whatever the array slot held, and
                ' then gets a font, drop support, ContextMenu06 and four handlers.
                Globals.ActionButtons(index) = New Button

                Globals.ActionButtons(index).Font = New Font(Globals.ConfigFileName, 6.75!, FontStyle.Regular, GraphicsUnit.Point)
                Globals.ActionButtons(index).AllowDrop = True
                Globals.ActionButtons(index).ContextMenuStrip = Me.ContextMenu06

                AddHandler Globals.ActionButtons(index).Click, AddressOf SlotButton_Click
                AddHandler Globals.ActionButtons(index).MouseDown, AddressOf SlotButton_MouseDown
                AddHandler Globals.ActionButtons(index).DragDrop, AddressOf SlotButton_DragDrop
                AddHandler Globals.ActionButtons(index).DragOver, AddressOf SlotButton_DragEnter
                Call IncrementBusyCounter()
            Next index

            ''ADD A HIDDEN MENU ITEM FOR EACH LIST
            ''
            For index = 0 To UBound(Globals.ListTabs)
                ' One blank item per ListTabs element, all sharing emptyImage and the
                ' OnToolStripItemClick2 handler, appended after whatever MainContextMenu already
                ' holds.
                Call Globals.MainContextMenu.Items.Add("", emptyImage, AddressOf OnToolStripItemClick2)
                Call IncrementBusyCounter()
            Next index

            'ADD 100 HIDDEN MENU ITEMS
            For index = 0 To 99
                ' Add appends, so the item added on a given pass sits at index + 4 only when the
                ' dropdown held exactly four items before the loop. Pass 0 then hides item 4, and
                ' pass 99 hides item 103.
                Call RecentMenuItem.DropDownItems.Add("", emptyImage, AddressOf RecentItemClick)
                RecentMenuItem.DropDownItems.Item(index + 4).Visible = False
                RecentMenuItem.DropDownItems.Item(index + 4).ToolTipText = UiText.ᡤᙍ
                Call IncrementBusyCounter()
            Next index

            ' CurrentTimeLabels, RemainingTimeLabels, ArtistLabels, StatusLabels, TotalTimeLabels,
            ' TrackTitleLabels and ChannelPanels are parallel arrays walked with the bound of
            ' CurrentTimeLabels, so each must reach at least that bound.
            For index = 0 To UBound(Globals.CurrentTimeLabels)
                '   ALIGN CENTRE TRACK TIMES PLAYED DISPLAYS
                Globals.CurrentTimeLabels(index).TextAlign = ContentAlignment.MiddleCenter
                Globals.RemainingTimeLabels(index).TextAlign = ContentAlignment.MiddleCenter
                '   BORDERS FOR WAVE DISPLAYS
                Globals.CurrentTimeLabels(index).BorderStyle = BorderStyle.Fixed3D
                Globals.RemainingTimeLabels(index).BorderStyle = BorderStyle.Fixed3D
                '   ALIGN CENTRE TIME DISPLAYS
                Globals.ArtistLabels(index).TextAlign = ContentAlignment.MiddleCenter
                Globals.StatusLabels(index).TextAlign = ContentAlignment.MiddleCenter
                'SET FONT
                Globals.CurrentTimeLabels(index).Font = New Font(Globals.ConfigFileName, 6.75!, FontStyle.Regular, GraphicsUnit.Point)
                ' One Font is created per index, and that same object is shared by the four labels
                ' of the index.
                Globals.RemainingTimeLabels(index).Font = Globals.CurrentTimeLabels(index).Font
                Globals.ArtistLabels(index).Font = Globals.CurrentTimeLabels(index).Font
                Globals.StatusLabels(index).Font = Globals.CurrentTimeLabels(index).Font
                '   SAVE SCREENS REGARDLESS OF THEMES
                Globals.TotalTimeLabels(index).BackColor = Globals.AccentColour
                Globals.TrackTitleLabels(index).BackColor = Globals.PrimaryColour
                '   ADD NEW BORDERS
                Globals.TotalTimeLabels(index).BorderStyle = BorderStyle.Fixed3D
                Globals.TrackTitleLabels(index).BorderStyle = BorderStyle.Fixed3D
                'INITIALISE TIME TEXT BOX BACKCOLOURS
                Globals.ArtistLabels(index).BackColor = Globals.PrimaryColour
                Globals.StatusLabels(index).BackColor = Globals.PrimaryColour
                'INITIALISE TEXT LABEL BACKCOLOURS
                Globals.CurrentTimeLabels(index).BackColor = Globals.PrimaryColour
                Globals.RemainingTimeLabels(index).BackColor = Globals.AccentColour
                'ADD WAVE DISPLAYS
                Call SettingsGroupBox.Controls.Add(Globals.CurrentTimeLabels(index))
                Call SettingsGroupBox.Controls.Add(Globals.RemainingTimeLabels(index))
                Call SettingsGroupBox.Controls.Add(Globals.TotalTimeLabels(index))
                Call SettingsGroupBox.Controls.Add(Globals.TrackTitleLabels(index))
                '   ADD NEW TIME DISPLAY PANELS BEFORE TIME DISPLAYS
                Call SettingsGroupBox.Controls.Add(Globals.ChannelPanels(index))
                Call Globals.ChannelPanels(index).Controls.Add(Globals.ArtistLabels(index))
                Call Globals.ChannelPanels(index).Controls.Add(Globals.StatusLabels(index))
                'HIDE SAVE SCREENS
                Globals.TrackTitleLabels(index).Visible = False
                ' The hidden TrackTitleLabels is moved to the top of the group box's z-order, so
                ' when it is later made visible it is drawn over the other controls in that
                ' container.
                Call Globals.TrackTitleLabels(index).BringToFront()
                Call IncrementBusyCounter()
            Next index
            ''-------------------------------------------------------------------------------------------------'
            ' CREATE CDG PLAYER WINDOWS'
            ''-------------------------------------------------------------------------------------------------'
            For index = 0 To UBound(Globals.ChannelForms)
                Globals.ChannelForms(index) = New CdgPlayerForm
                ' Show followed at once by Hide makes WinForms create the window and raise its
                ' Load event now, while leaving it hidden until needed.
                Call Globals.ChannelForms(index).Show()
                Call Globals.ChannelForms(index).Hide()
                Call IncrementBusyCounter()
            Next index
            '
            'SET BUTTONS TO INITIAL POSITION
            ''-------------------------------------------------------------------------------------------------'
            Call CheckFirstRun()
            Call IncrementBusyCounter()
            ''--------------------------------------------------------------------------------------------------'
            'CHANGE NUMBER OF TIMES APPLICATION HAS BEEN STARTED + 1
            ''--------------------------------------------------------------------------------------------------'
            ''   GET NUMBER OF TIMES STARTED
            startCount = CInt(Globals.SettingsStore.ReadSetting(UiText.ᡦᙍ, -1, -1, -1))
            ' The stored count is converted with CInt and raised by one, so a stored 4 is written
            ' back as 5. A stored value that CInt cannot convert throws and sends startup to the
            ' Catch.
            startCount = startCount + 1
            ''   SAVE NEW STARTS
            Call Globals.SettingsStore.WriteSetting(UiText.ᡨᙍ, startCount, -1, -1, -1)
            Call IncrementBusyCounter()
            Call LoadAllLists()
            Call IncrementBusyCounter()
            ''--------------------------------------------------------------------------------------------------'
            'LOAD CONFIG FILE AND MAKE SETTINGS
            ''--------------------------------------------------------------------------------------------------'
            Call LoadConfigFile()
            Call IncrementBusyCounter()
            Call ApplySettings()
            Call ApplyLayout()
            Call RefreshAllDisplays()
            Call IncrementBusyCounter()

            CoverArtPicture.ContextMenuStrip = Globals.MainContextMenu
            'DONT NEED TO CREATE INDIVIDUAL CONTEXT MENU STRIPS
            '
            Call IncrementBusyCounter()
            Call SetupContextMenus()
            Call IncrementBusyCounter()

            '   CHANGE STATUS AND SAVE CORRECT VERSION NUMBER IN REGISTRY
            Call Globals.SettingsStore.WriteSetting(UiText.ᡪᙍ, System.Windows.Forms.Application.ProductVersion, -1, -1, -1)
            Call IncrementBusyCounter()
            Call ApplyCheckedStates()
            ' AutoAdvance is cleared before the form is shown and before the timers start.
            Globals.AutoAdvance = False

            ' SHOW MAIN SCREEN
            Call Me.Show()
            Call RefreshDisplay()
            Call UpdateLayout()

            Call IncrementBusyCounter()
            Call QueueLogMessage(UiText.ᡬᙍ & System.Windows.Forms.Application.ProductName)

            Call IncrementBusyCounter()
            If (Globals.BetaMode) Then
                Call QueueLogMessage(UiText.ᡮᙍ & System.Windows.Forms.Application.ProductName & UiText.ᡰᙍ)
            End If

            Call IncrementBusyCounter()
            ' All seven timers are enabled only after every control, list and setting above is in
            ' place and the form is shown, and before RestoreDeckPaths reloads the decks.
            MainTimer.Enabled = True
            StatusTimer.Enabled = True
            RefreshTimer3.Enabled = True
            RefreshTimer2.Enabled = True

            PollTimer.Enabled = True
            AutoSaveTimer2.Enabled = True
            RefreshTimer4.Enabled = True

            Call IncrementBusyCounter()
            ' Reloading must come before the loop below, because IsDeckLoaded is tested there and
            ' a position is only applied to a loaded deck.
            Call RestoreDeckPaths()

            Call IncrementBusyCounter()

            'Note: Index 0 = Player 1, Index1 = Player2 etc:::
            For index = 0 To 1
                ' The saved pitch is applied only to a loaded deck, and only when it lies strictly
                ' between 0 and that channel's ChannelLengths value. With a limit of 10, a stored
                ' 0 or 10 is skipped and 5 is applied.
                If (IsDeckLoaded(index) And pitches(index) > 0 And pitches(index) < Globals.ChannelLengths(index)) Then
                    Call SeekPlayer(index, pitches(index))
                End If
                ' The flag is tested independently of the position test, so a flagged deck is
                ' played even when no stored position was applied.
                If (autoPlay(index) = True) Then
                    Call PlayPlayer(index)
                End If
                Call IncrementBusyCounter()
            Next index

            Globals.MainWindow.Hide()

        Catch ex As Exception
            Call ShowFatalError(ex)
        End Try

        ' Placed after End Try, this assignment also runs when an exception was caught and
        ' ShowFatalError has returned.
        Globals.IsShuffling = True

    End Sub
    ''' <summary>
    ''' A thin wrapper. Called right after Me.Show, it repeats the RefreshAllDisplays pass already
    ''' made before the form was shown.
    ''' </summary>
    Private Sub RefreshDisplay()
        Call RefreshAllDisplays()
    End Sub
    ''' <summary>
    ''' Shows each mini player whose stored per-index setting reads True, walking MiniPlayers from
    ''' index 0 to its upper bound. Under Option Strict Off the stored value is compared late-bound,
    ''' so any value that converts to True qualifies.
    ''' </summary>
    Private Sub ApplyCheckedStates()

        Dim playerIndex As Integer

        For playerIndex = 0 To UBound(Globals.MiniPlayers)
            If (Globals.SettingsStore.ReadSetting(UiText.ᡲᙍ, playerIndex, -1, -1) = True) Then
                Call Globals.MiniPlayerManager.ShowMiniPlayer(playerIndex)
            End If
        Next playerIndex

    End Sub

    ''' <summary>
    ''' Builds the caption from the product name plus a bracketed status. Playing on player 0 or 1
    ''' comes first, with a suffix for Crossfade or Prefade mode and none for any other mode;
    ''' otherwise a loaded deck on either side; otherwise the idle text. Text and TrayIcon.Text are
    ''' assigned only when they differ, so repeated calls in an unchanged state leave both controls
    ''' alone.
    ''' </summary>
    Private Sub UpdateTitle()

        Dim titleText As String
        Dim statusText As String

        titleText = Globals.Utility.GetProductName()

        '------------------------------------------------------------------------------------------------------------------'
        'ADD STATUS TO WINDOWS TEXT
        '------------------------------------------------------------------------------------------------------------------'
        statusText = ""

        If (ActivePlayer.GetPlayerStatus(0) = AudioDjStudio.enumPlayerStatus.SOUND_PLAYING Or ActivePlayer.GetPlayerStatus(1) = AudioDjStudio.enumPlayerStatus.SOUND_PLAYING) Then

            'CHECK IF CROSSFADE FOR WINDOWS TEXT
            statusText = UiText.ᢂᙍ

            If (Globals.CurrentFadeMode = Globals.FadeMode.Crossfade) Then
                statusText = statusText & UiText.ᢄᙍ
            ElseIf (Globals.CurrentFadeMode = Globals.FadeMode.Prefade) Then
                statusText = statusText & UiText.dds
            End If


        ElseIf (IsDeckLoaded(0) = True Or IsDeckLoaded(1) = True) Then
            statusText = UiText.ᢈᙍ
        Else
            statusText = UiText.ᢊᙍ
        End If

        If (statusText <> "") Then

            titleText = titleText & UiText.ᢘᙍ & statusText & "]"

        End If

        If (Text <> titleText) Then
            Text = titleText
        End If
        ' The tray text copies the form's Text after it has been brought up to date above.
        If (TrayIcon.Text <> Text) Then
            TrayIcon.Text = Text
        End If
    End Sub
    ''' <summary>
    ''' Reads the saved path for deck 0 and deck 1, with the deck index as the second argument of
    ''' ReadSetting. It loads each deck whose path is non-empty, passing a second per-deck setting
    ''' and False on to LoadPlayer. An empty path leaves that deck unloaded, which the final loop of
    ''' InitializeApplication then skips when applying the saved position.
    ''' </summary>
    Private Sub RestoreDeckPaths()

        Dim firstTrack As String
        Dim secondTrack As String

        'GET CURRENT TRACKS PLAYING
        firstTrack = Globals.SettingsStore.ReadSetting(UiText.ᢎᙍ, 0, -1, -1)
        secondTrack = Globals.SettingsStore.ReadSetting(UiText.ᢾᙍ, 1, -1, -1)

        If (Len(firstTrack) > 0) Then
            Call LoadPlayer(0, firstTrack, Globals.SettingsStore.ReadSetting(UiText.ᢒᙍ, 0, -1, -1), False)
        End If
        If (Len(secondTrack) > 0) Then
            Call LoadPlayer(1, secondTrack, Globals.SettingsStore.ReadSetting(UiText.ᢔᙍ, 1, -1, -1), False)
        End If
    End Sub
    ''' <summary>
    ''' Wired to every playlist view's KeyPress. Marking each character handled stops the view from
    ''' acting on typed characters, while KeyUp still reaches OnKeyDownRefresh.
    ''' </summary>
    Private Sub SuppressKeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        e.Handled = True
    End Sub
    ''' <summary>
    ''' The recent menu is rebuilt only when the stored flag reads False; WriteDefaultSettings always
    ''' runs.
    ''' </summary>
    Private Sub CheckFirstRun()
        If (Globals.SettingsStore.ReadSetting(UiText.ᢖᙍ, -1, -1, -1) = False) Then
            Call RebuildRecentMenu()
        End If
        Call WriteDefaultSettings()
    End Sub
#End Region

End Class
