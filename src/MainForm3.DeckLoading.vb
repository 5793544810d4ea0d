' Loads audio files onto two decks (0 and 1) from the current playlist tab, a file dialog or an
' emergency track pool. It also moves a deck to its next enabled output device, stores the
' auto-mode flag and starts or cancels a crossfade. The methods share state through Globals
' (per-tab playlist views, per-deck file names in ChannelNames, fade mode and fade channel fields)
' and through SettingsStore. They report every outcome through QueueLogMessage instead of
' returning a value. Before loading, unloading or starting a deck, most of them check
' ActivePlayer.GetPlayerStatus against SOUND_PLAYING so that a deck that is playing is left alone.
Partial Public Class MainForm3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These menu, separator and label controls are declared WithEvents, so event handlers in other
    ''' parts of this partial class can attach to them with Handles clauses.
    ''' </summary>
    Friend WithEvents TopSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FileOpenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadDeckOneMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearPlaylistMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlaylistMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SavePlaylistMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadPlaylistMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CrossfadeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NextTrackMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreviousTrackMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StopAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StatusLabel4 As System.Windows.Forms.Label
    Friend WithEvents HelpMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolsSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ViewSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents VolumeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MuteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PauseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlayMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Moves the deck to the next enabled output device after the one stored for it, wrapping past
    ''' the last index to 0. For example, with 3 devices, a current device of 1 and device 2
    ''' disabled, the loop tries 2, then wraps to 0; if 0 is enabled, it stops there.
    ''' </summary>
    Private Sub AssignOutputDevice(ByVal deck As Integer)
        Dim attempts, candidate, deviceCount, activeCount As Integer
        ' The default of -1 means a deck with no stored device starts the search at device 0.
        Dim current As Integer = CInt(Globals.SettingsStore.ReadSetting(UiText.OutputDeviceSetting, deck, -1, -1))
        activeCount = CountActiveOutputDevices()
        deviceCount = ActivePlayer.GetOutputDevicesCount()
        If deviceCount < 1 Then
            QueueLogMessage(UiText.NoDevicesPrefix & CStr(deck + 1) & UiText.NoDevicesSuffix)
            Exit Sub
        End If
        ' With fewer than two active devices there is nothing to switch to, so the stored setting
        ' is left as it is.
        If activeCount < 2 Then
            QueueLogMessage(UiText.SingleDevicePrefix & CStr(deck + 1) & UiText.SingleDeviceSuffix)
            Exit Sub
        End If
        candidate = current
        attempts = 0
        Do
            candidate += 1
            attempts += 1
            If candidate > deviceCount - 1 Then
                candidate = 0
            End If
            If Globals.SettingsStore.ReadSetting(UiText.DeviceEnabledSetting, candidate, -1, -1) = True Then
                Exit Do
            End If
            ' This caps the search when no device reports as enabled. If only the current device
            ' is enabled, the loop comes back to it and the check below skips the write.
            If attempts > 200 Then
                QueueLogMessage(UiText.NoEnabledDeviceMessage)
                Exit Sub
            End If
        Loop
        ' The new index is written before ApplyOutputDevice is called, so the deck is set up from
        ' the updated setting. If the search lands back on the current device, nothing changes and
        ' nothing is logged.
        If current <> candidate Then
            Globals.SettingsStore.WriteSetting(UiText.DeckOutputDeviceSetting, candidate, deck, -1, -1)
            ApplyOutputDevice(deck)
            QueueLogMessage(UiText.DeviceChangedPrefix & CStr(deck + 1) & UiText.DeviceChangedMiddle & ActivePlayer.GetOutputDeviceDesc(CShort(candidate)) & "'")
        End If
    End Sub

    ''' <summary>
    ''' Loads the selected playlist items onto the decks, starting with the requested deck. With one
    ''' selected item and that deck empty, the item goes straight onto the deck. Otherwise any
    ''' stopped deck is unloaded, its file goes back into the list, and the top items are loaded.
    ''' </summary>
    Private Sub QueueSelectedToDecks(ByVal deck As Integer)
        Dim loadedCount, firstDeck As Integer
        Dim deckOneFile As String
        Dim deckOneList As Integer
        Dim deckTwoFile As String
        Dim deckTwoList, secondDeck As Integer
        Dim selectedCount As Integer = Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).SelectedItems.Count
        If selectedCount = 0 Then
            QueueLogMessage(UiText.NothingSelectedMessage)
            Exit Sub
        End If
        ' IsScanning stays true for the whole operation and is reset before each exit after this
        ' point.
        Globals.IsScanning = True
        If selectedCount = 1 And Not IsDeckLoaded(deck) Then
            LoadPlayer(deck, Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).SelectedItems(0).SubItems(1).Text, Globals.MainTabs.SelectedIndex, False)
            ' The loaded item is removed from the list and the list is saved, so the file is not
            ' queued twice.
            Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Items.RemoveAt(Globals.ListViewHelper.FirstSelectedItem(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex)))
            SaveListToSetting(Globals.MainTabs.SelectedIndex)
            Globals.IsScanning = False
            Exit Sub
        End If
        ' Moving the selection to the top means Items(0) is the first selected entry when the
        ' decks are filled below.
        Globals.ListViewHelper.SendSelectedToTop(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        deckOneFile = ""
        deckTwoFile = ""
        ' These are the list indices recorded for each deck, with defaults 0 and 1. They are
        ' passed to AddFilesToList when a deck's old file is put back.
        deckOneList = CInt(Globals.SettingsStore.ReadSetting(UiText.DeckOneSourceSetting, 0, -1, -1))
        deckTwoList = CInt(Globals.SettingsStore.ReadSetting(UiText.DeckTwoSourceSetting, 1, -1, -1))
        ' Only a deck that is loaded but not playing is unloaded. A playing deck keeps its track
        ' and is skipped when the decks are filled.
        If IsDeckLoaded(0) And Not (ActivePlayer.GetPlayerStatus(0) = AudioDjStudio.enumPlayerStatus.SOUND_PLAYING) Then
            deckOneFile = Globals.ChannelNames(0)
            UnloadPlayer(0, True, False)
        End If
        If IsDeckLoaded(1) And Not (ActivePlayer.GetPlayerStatus(1) = AudioDjStudio.enumPlayerStatus.SOUND_PLAYING) Then
            deckTwoFile = Globals.ChannelNames(1)
            UnloadPlayer(1, True, False)
        End If
        ' The pipe ends the file list that AddFilesToList takes. The requested deck's old file is
        ' re-added before the other deck's file.
        If deck = 0 Then
            If Len(deckOneFile) > 0 Then
                AddFilesToList(deckOneFile & "|", -1, Globals.NewItemPosition.AfterLastSelectedItem, deckOneList, True, False)
            End If
            If Len(deckTwoFile) > 0 Then
                AddFilesToList(deckTwoFile & "|", -1, Globals.NewItemPosition.AfterLastSelectedItem, deckTwoList, True, False)
            End If
            firstDeck = 0
            secondDeck = 1
        Else
            If Len(deckTwoFile) > 0 Then
                AddFilesToList(deckTwoFile & "|", -1, Globals.NewItemPosition.AfterLastSelectedItem, deckTwoList, True, False)
            End If
            If Len(deckOneFile) > 0 Then
                AddFilesToList(deckOneFile & "|", -1, Globals.NewItemPosition.AfterLastSelectedItem, deckOneList, True, False)
            End If
            firstDeck = 1
            secondDeck = 0
        End If
        ' The selection is counted again because re-adding the old deck files may have changed it.
        selectedCount = Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).SelectedItems.Count
        loadedCount = 0
        ' Example: deck = 1, three items selected, both decks empty. Item 0 goes to deck 1 and
        ' item 1 to deck 0, so loadedCount is 2 and the third item stays at the top. With only one
        ' item selected, loadedCount < selectedCount stops the second deck from loading.
        If Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Items.Count > 0 And Not IsDeckLoaded(firstDeck) Then
            LoadPlayer(firstDeck, Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Items(0).SubItems(1).Text, Globals.MainTabs.SelectedIndex, False)
            Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Items.RemoveAt(0)
            loadedCount += 1
        End If
        If Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Items.Count > 0 And Not IsDeckLoaded(secondDeck) And loadedCount < selectedCount Then
            LoadPlayer(secondDeck, Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Items(0).SubItems(1).Text, Globals.MainTabs.SelectedIndex, False)
            Globals.PlaylistViews(Globals.MainTabs.SelectedIndex).Items.RemoveAt(0)
            loadedCount += 1
        End If
        UpdateSelectionSummary()
        SaveListToSetting(Globals.MainTabs.SelectedIndex)
        QueueLogMessage(UiText.QueuedToDecksMessage)
        Globals.IsScanning = False
    End Sub

    ''' <summary>
    ''' The deck status is checked once before the modal dialog and again after it, because the deck
    ''' may start playing while the dialog is open.
    ''' </summary>
    Private Sub BrowseDeckFile(ByVal deck As Integer)
        If ActivePlayer.GetPlayerStatus(CShort(deck)) = AudioDjStudio.enumPlayerStatus.SOUND_PLAYING Then
            QueueLogMessage(UiText.DeckPlayingPrefix & CStr(deck + 1) & UiText.DeckPlayingSuffix)
            Exit Sub
        End If
        OpenDeckFileDialog.Title = UiText.BrowseDeckTitle & CStr(deck + 1)
        If IsDeckLoaded(deck) Then
            ' If the deck is already loaded, its current file is preselected in the dialog.
            OpenDeckFileDialog.FileName = Globals.ChannelNames(deck)
        End If
        OpenDeckFileDialog.Filter = Globals.AlternateExtensions
        Dim result As System.Windows.Forms.DialogResult = OpenDeckFileDialog.ShowDialog()
        If result = System.Windows.Forms.DialogResult.OK Then
            If ActivePlayer.GetPlayerStatus(CShort(deck)) = AudioDjStudio.enumPlayerStatus.SOUND_PLAYING Then
                QueueLogMessage(UiText.DeckStartedPrefix & CStr(deck + 1) & UiText.DeckStartedSuffix)
                Exit Sub
            End If
            LoadPlayer(deck, OpenDeckFileDialog.FileName, Globals.MainTabs.SelectedIndex, True)
            QueueLogMessage(UiText.DeckLoadedPrefix & CStr(deck + 1) & UiText.DeckLoadedSuffix)
        Else
            QueueLogMessage(UiText.BrowseCancelledMessage)
        End If
    End Sub

    ''' <summary>
    ''' Fills any empty deck with an emergency track and starts it only if neither deck is playing.
    ''' When reportMissing is False and no track is found, the method returns without a message.
    ''' </summary>
    Private Sub AutoLoadDecks(ByVal reportMissing As Boolean)
        Dim track, usedTracks, startedText As String
        Dim deckOneLoaded, deckTwoLoaded As Boolean
        Dim startedDeck As Integer = -1
        If Not (ActivePlayer.GetPlayerStatus(0) = AudioDjStudio.enumPlayerStatus.SOUND_PLAYING) And Not (ActivePlayer.GetPlayerStatus(1) = AudioDjStudio.enumPlayerStatus.SOUND_PLAYING) Then
            DisplayPlayerButtonNotReadyMsg(False)
            If ActivePlayer.GetPlayerStatus(0) = AudioDjStudio.enumPlayerStatus.SOUND_PLAYING Then
                startedDeck = 0
            End If
            If ActivePlayer.GetPlayerStatus(1) = AudioDjStudio.enumPlayerStatus.SOUND_PLAYING Then
                startedDeck = 1
            End If
        End If
        ' usedTracks is a pipe-delimited exclusion list for PickEmergencyTrack. It starts with
        ' both decks' current files, and each picked track is appended so the second pick differs
        ' from the first.
        usedTracks = Globals.ChannelNames(0) & "|" & Globals.ChannelNames(1) & "|"
        track = ""
        track = Globals.Utility.PickEmergencyTrack(usedTracks)
        If Len(track) = 0 Then
            If reportMissing Then
                QueueLogMessage(UiText.NoEmergencyTrackMessage)
                Exit Sub
            End If
        Else
            usedTracks = usedTracks & track & "|"
            deckOneLoaded = False
            deckTwoLoaded = False
            ' If deck 0 is already loaded, the track is not cleared here and is reused for deck 1.
            ' A new track is picked only after deck 0 has used the first one.
            If Not IsDeckLoaded(0) Then
                deckOneLoaded = True
                LoadPlayer(0, track, CInt(Globals.SettingsStore.ReadSetting(UiText.EmergencyListSetting1, -1, -1, -1)), False)
                ' Playback starts only when neither deck is playing, so two decks are not started
                ' together. For example, with both decks empty and silent, deck 0 loads and plays,
                ' and deck 1 is then loaded without being started.
                If Not (ActivePlayer.GetPlayerStatus(0) = AudioDjStudio.enumPlayerStatus.SOUND_PLAYING) And Not (ActivePlayer.GetPlayerStatus(1) = AudioDjStudio.enumPlayerStatus.SOUND_PLAYING) Then
                    PlayPlayer(0)
                    startedDeck = 0
                End If
                track = ""
            End If
            If Len(track) = 0 Then
                track = Globals.Utility.PickEmergencyTrack(usedTracks)
            End If
            If Len(track) = 0 Then
                If reportMissing Then
                    QueueLogMessage(UiText.NoSecondEmergencyTrackMessage)
                    Exit Sub
                End If
            Else
                usedTracks = usedTracks & track & "|"
                If Not IsDeckLoaded(1) Then
                    deckTwoLoaded = True
                    LoadPlayer(1, track, CInt(Globals.SettingsStore.ReadSetting(UiText.EmergencyListSetting2, -1, -1, -1)), False)
                    If Not (ActivePlayer.GetPlayerStatus(0) = AudioDjStudio.enumPlayerStatus.SOUND_PLAYING) And Not (ActivePlayer.GetPlayerStatus(1) = AudioDjStudio.enumPlayerStatus.SOUND_PLAYING) Then
                        PlayPlayer(1)
                        startedDeck = 1
                    End If
                    track = ""
                End If
                ' The suffix names the deck that was started, if any, and is appended to whichever
                ' load message applies below.
                startedText = ""
                If startedDeck = 0 Then
                    startedText = UiText.StartedDeckOneSuffix
                End If
                If startedDeck = 1 Then
                    startedText = UiText.StartedDeckTwoSuffix
                End If
                If deckOneLoaded And deckTwoLoaded Then
                    QueueLogMessage(UiText.BothDecksLoadedMessage & startedText)
                ElseIf deckOneLoaded Then
                    QueueLogMessage(UiText.DeckOneLoadedMessage & startedText)
                ElseIf deckTwoLoaded Then
                    QueueLogMessage(UiText.DeckTwoLoadedMessage & startedText)
                Else
                    QueueLogMessage(UiText.NoDeckLoadedMessage & startedText)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stores the auto-mode flag, refreshes the player display, check boxes and selection summary,
    ''' and resets ProgressValue when auto mode is turned on. The announcement reads
    ''' AutoModeCheckSetting rather than the autoMode argument, and it is suppressed when announce
    ''' is False or Globals is busy or locked.
    ''' </summary>
    Private Sub ApplyPlaybackState(ByVal autoMode As Boolean, ByVal announce As Boolean)
        Globals.SettingsStore.WriteSetting(UiText.AutoModeSetting, autoMode, -1, -1, -1)
        RefreshPlayerDisplay(Me, EventArgs.Empty)
        RefreshCheckBoxes()
        UpdateSelectionSummary()
        If autoMode Then
            Globals.ProgressValue = 0
        End If
        If Not Globals.IsBusy And announce And Not Globals.IsLocked Then
            If Globals.SettingsStore.ReadSetting(UiText.AutoModeCheckSetting, -1, -1, -1) = True Then
                QueueLogMessage(UiText.AutoModeOnMessage)
            Else
                QueueLogMessage(UiText.AutoModeOffMessage)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Starts or cancels a crossfade, but only while at least one deck is playing. Cancelling
    ''' returns to NoFade, sets the deck named by NextFadeChannel back to full volume, and stops and
    ''' resets the deck that was fading in.
    ''' </summary>
    Private Sub ToggleCrossfade()
        If Not (ActivePlayer.GetPlayerStatus(0) = AudioDjStudio.enumPlayerStatus.SOUND_PLAYING) And Not (ActivePlayer.GetPlayerStatus(1) = AudioDjStudio.enumPlayerStatus.SOUND_PLAYING) Then
            QueueLogMessage(UiText.NothingPlayingMessage)
            Exit Sub
        End If
        If Globals.CurrentFadeMode = Globals.FadeMode.Crossfade Then
            Globals.CurrentFadeMode = Globals.FadeMode.NoFade
            If Globals.NextFadeChannel = 0 Then
                Deck1VolumeTrackBar.Value = Deck1VolumeTrackBar.Maximum
            End If
            If Globals.NextFadeChannel = 1 Then
                Deck2VolumeTrackBar.Value = Deck2VolumeTrackBar.Maximum
            End If
            ' CurrentFadeChannel is -1 when no deck was started for the fade, so the stop and
            ' reset are skipped.
            If Globals.CurrentFadeChannel >= 0 AndAlso IsDeckLoaded(Globals.CurrentFadeChannel) Then
                StopDeck(Globals.CurrentFadeChannel)
                ResetDeck(Globals.CurrentFadeChannel)
            End If
            UpdateTitle()
            QueueLogMessage(UiText.CrossfadeCancelledMessage)
            Exit Sub
        End If
        ' The configured step count is stored in PendingFadeCount for whatever advances the fade.
        Globals.PendingFadeCount = CInt(Globals.SettingsStore.ReadSetting(UiText.CrossfadeStepsSetting, -1, -1, -1))
        If Globals.CurrentFadeMode = Globals.FadeMode.NoFade Then
            ' NextFadeChannel is taken from ScanCount when no fade is running. If both decks are
            ' playing, the next check replaces it with LoadAttempts.
            Globals.NextFadeChannel = Globals.ScanCount
        End If
        If Globals.CurrentFadeMode = Globals.FadeMode.NoFade And ActivePlayer.GetPlayerStatus(0) = AudioDjStudio.enumPlayerStatus.SOUND_PLAYING And ActivePlayer.GetPlayerStatus(1) = AudioDjStudio.enumPlayerStatus.SOUND_PLAYING Then
            Globals.NextFadeChannel = Globals.LoadAttempts
        End If
        Dim fadeInDeck As Integer
        ' The deck that fades in is the opposite of NextFadeChannel. A value of 0 selects deck 1,
        ' and any other value selects deck 0.
        If Globals.NextFadeChannel = 0 Then
            fadeInDeck = 1
        Else
            fadeInDeck = 0
        End If
        ' If the opposite deck is empty, -1 is stored and nothing is started, but the mode still
        ' changes to Crossfade.
        If Not IsDeckLoaded(fadeInDeck) Then
            fadeInDeck = -1
        End If
        Globals.CurrentFadeChannel = fadeInDeck
        If Globals.CurrentFadeChannel >= 0 Then
            PlayPlayer(Globals.CurrentFadeChannel)
        End If
        Globals.CurrentFadeMode = Globals.FadeMode.Crossfade
        UpdateTitle()
        QueueLogMessage(UiText.CrossfadeStartedMessage)
    End Sub
End Class
