' Declares the main window of a media-library and mixing application as a partial Windows Forms
' class. It holds fields for its controls, menus, context menus, dialogs, timers and background
' workers, plus class-level state for scanning, queues, playback position and mix settings. The
' constructor must call InitializeComponent before anything else so that the control fields exist
' before other code reads them. Dispose releases the components container and then passes teardown
' to Form, which disposes the child controls and the window handle.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class MainForm4
    Inherits Form

    ''' <summary>
    ''' Container for components that are not child controls, such as timers, tooltips, image lists
    ''' and background workers. Such components are released in Dispose only if they were added to
    ''' this container. Controls placed on the form are disposed through the Controls collection
    ''' instead.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer
    Private _groupBoxSource As System.Windows.Forms.GroupBox
    Private _groupBoxTracks As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Declared without WithEvents, like every control field here, so no method can attach to its
    ''' events with a Handles clause. Any handler for these controls has to be connected with
    ''' AddHandler.
    ''' </summary>
    Private _listViewTracks As System.Windows.Forms.ListView
    Private _dateTimePickerStart As System.Windows.Forms.DateTimePicker
    Private _groupBoxRange As System.Windows.Forms.GroupBox
    Private _dateTimePickerEnd As System.Windows.Forms.DateTimePicker
    Private _listViewQueue As System.Windows.Forms.ListView
    Private _listViewHistory As System.Windows.Forms.ListView
    Private _labelStatus As System.Windows.Forms.Label
    Private _columnHeaderName As System.Windows.Forms.ColumnHeader
    Private _columnHeaderPath As System.Windows.Forms.ColumnHeader
    Private _columnHeaderSize As System.Windows.Forms.ColumnHeader
    Private _listViewFiles As System.Windows.Forms.ListView
    Private _columnHeaderDuration As System.Windows.Forms.ColumnHeader
    Private _columnHeaderBitrate As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' ShowDialog returns a DialogResult. FileName and FileNames are meaningful only when that
    ''' result is OK, so callers should test it before reading them.
    ''' </summary>
    Private _openFileDialog As System.Windows.Forms.OpenFileDialog
    Private _columnHeaderTitle As System.Windows.Forms.ColumnHeader
    Private _columnHeaderArtist As System.Windows.Forms.ColumnHeader
    Private _columnHeaderAlbum As System.Windows.Forms.ColumnHeader
    Private columnHeaderGenre As System.Windows.Forms.ColumnHeader
    Private _columnHeaderYear As System.Windows.Forms.ColumnHeader
    Private _tabControlMain As System.Windows.Forms.TabControl
    Private _tabPageLibrary As System.Windows.Forms.TabPage
    Private _tabPageMixer As System.Windows.Forms.TabPage
    Private tabPageSettings As System.Windows.Forms.TabPage
    Private menuStripMain As System.Windows.Forms.MenuStrip
    Private menuItemFile As System.Windows.Forms.ToolStripMenuItem
    Private menuItemOpen As System.Windows.Forms.ToolStripMenuItem
    Private menuItemSave As System.Windows.Forms.ToolStripMenuItem
    Private menuItemExport As System.Windows.Forms.ToolStripMenuItem
    Private separatorFileMenu As System.Windows.Forms.ToolStripSeparator
    Private _menuItemEdit As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A ListView or menu item refers to images in this list by index or key. Reordering or
    ''' removing images shifts which picture every index points to.
    ''' </summary>
    Private imageListIcons As System.Windows.Forms.ImageList
    Private menuItemView As System.Windows.Forms.ToolStripMenuItem
    Private menuItemPlay As System.Windows.Forms.ToolStripMenuItem
    Private menuItemPause As System.Windows.Forms.ToolStripMenuItem
    Private separatorPlayMenu As System.Windows.Forms.ToolStripSeparator
    Private menuItemStop As System.Windows.Forms.ToolStripMenuItem
    Private menuItemNext As System.Windows.Forms.ToolStripMenuItem
    Private menuItemPrevious As System.Windows.Forms.ToolStripMenuItem
    Private menuItemShuffle As System.Windows.Forms.ToolStripMenuItem
    Private menuItemRepeat As System.Windows.Forms.ToolStripMenuItem
    Private menuItemHelp As System.Windows.Forms.ToolStripMenuItem
    Private menuItemAbout As System.Windows.Forms.ToolStripMenuItem
    Private separatorHelpMenu As System.Windows.Forms.ToolStripSeparator
    Private menuItemFilter As System.Windows.Forms.ToolStripMenuItem
    Private menuItemSort As System.Windows.Forms.ToolStripMenuItem
    Private menuItemReset As System.Windows.Forms.ToolStripMenuItem
    Private menuItemRefresh As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' One ToolTip component serves many controls: each control's hint is registered through
    ''' SetToolTip on this instance rather than stored on the control.
    ''' </summary>
    Private toolTipHints As System.Windows.Forms.ToolTip
    Private tabPageHistory As System.Windows.Forms.TabPage
    Private groupBoxOutput As System.Windows.Forms.GroupBox
    Private groupBoxEffects As System.Windows.Forms.GroupBox
    Private _groupBoxMeters As System.Windows.Forms.GroupBox
    Private _listViewEffects As System.Windows.Forms.ListView
    Private menuItemEffects As System.Windows.Forms.ToolStripMenuItem
    Private groupBoxBpm As System.Windows.Forms.GroupBox
    Private listViewBpm As System.Windows.Forms.ListView
    Private columnHeaderBpmTime As System.Windows.Forms.ColumnHeader
    Private columnHeaderBpmValue As System.Windows.Forms.ColumnHeader
    Private columnHeaderBpmSource As System.Windows.Forms.ColumnHeader
    Private buttonBrowse As System.Windows.Forms.Button
    Private menuItemTools As System.Windows.Forms.ToolStripMenuItem
    Private menuItemOptions As System.Windows.Forms.ToolStripMenuItem
    Private menuItemLanguage As System.Windows.Forms.ToolStripMenuItem
    Private menuItemTheme As System.Windows.Forms.ToolStripMenuItem
    Private separatorToolsMenu As System.Windows.Forms.ToolStripSeparator
    Private menuItemUpdates As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' As with the file dialog, SelectedPath should be read only after ShowDialog returns OK. A
    ''' cancelled dialog can leave it holding the previous or initial folder.
    ''' </summary>
    Private folderBrowserDialog As System.Windows.Forms.FolderBrowserDialog
    Private menuItemLog As System.Windows.Forms.ToolStripMenuItem
    Private columnHeaderLogTime As System.Windows.Forms.ColumnHeader
    Private labelTrackInfo As System.Windows.Forms.Label
    Private listViewPlaylist As System.Windows.Forms.ListView
    Private columnHeaderPlaylistIndex As System.Windows.Forms.ColumnHeader
    Private columnHeaderPlaylistTitle As System.Windows.Forms.ColumnHeader
    Private columnHeaderPlaylistLength As System.Windows.Forms.ColumnHeader
    Private columnHeaderPlaylistAdded As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' DoWork runs on a thread-pool thread, so it must not touch controls directly. ProgressChanged
    ''' and RunWorkerCompleted are raised on the thread that started the worker, which is the UI
    ''' thread when it is started from form code.
    ''' </summary>
    Private backgroundWorkerScan As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread through the message loop. Tick handlers
    ''' may update labels and lists directly, but a long handler delays both painting and the next
    ''' tick.
    ''' </summary>
    Private timerPlayback As System.Windows.Forms.Timer
    Private menuItemClearLog As System.Windows.Forms.ToolStripMenuItem
    Private menuItemExit As System.Windows.Forms.ToolStripMenuItem
    Private separatorExitMenu As System.Windows.Forms.ToolStripSeparator
    Private menuItemHelpTips As System.Windows.Forms.ToolStripMenuItem
    Private progressBarLoad As System.Windows.Forms.ProgressBar
    Private labelProgress As System.Windows.Forms.Label
    Private timerRefresh As System.Windows.Forms.Timer
    Private buttonPlay As System.Windows.Forms.Button
    Private buttonStop As System.Windows.Forms.Button
    Private progressBarMix As System.Windows.Forms.ProgressBar
    Private menuItemMixSettings As System.Windows.Forms.ToolStripMenuItem
    Private menuItemCrossfade As System.Windows.Forms.ToolStripMenuItem
    Private menuItemGain As System.Windows.Forms.ToolStripMenuItem
    Private menuItemEqualizer As System.Windows.Forms.ToolStripMenuItem
    Private buttonNext As System.Windows.Forms.Button
    Private labelElapsed As System.Windows.Forms.Label
    Private labelRemaining As System.Windows.Forms.Label
    Private groupBoxTransport As System.Windows.Forms.GroupBox
    Private groupBoxPlaylist As System.Windows.Forms.GroupBox
    Private groupBoxOptions As System.Windows.Forms.GroupBox
    Private checkBoxAutoPlay As System.Windows.Forms.CheckBox
    Private checkBoxLoop As System.Windows.Forms.CheckBox
    Private _checkBoxNormalize As System.Windows.Forms.CheckBox
    Private _checkBoxFadeOut As System.Windows.Forms.CheckBox
    Private checkBoxMono As System.Windows.Forms.CheckBox
    Private checkBoxReplayGain As System.Windows.Forms.CheckBox
    Private checkBoxVisualizer As System.Windows.Forms.CheckBox
    Private menuItemDisplay As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemAdvanced As System.Windows.Forms.ToolStripMenuItem
    Private groupBoxCrossfade As System.Windows.Forms.GroupBox
    Private groupBoxGain As System.Windows.Forms.GroupBox
    Private menuItemBackup As System.Windows.Forms.ToolStripMenuItem
    Private separatorBackupMenu As System.Windows.Forms.ToolStripSeparator
    Private menuItemRestore As System.Windows.Forms.ToolStripMenuItem
    Private separatorRestoreMenu As System.Windows.Forms.ToolStripSeparator
    Private buttonCancel As System.Windows.Forms.Button
    Private menuItemZoom As System.Windows.Forms.ToolStripMenuItem
    Private menuItemZoomIn As System.Windows.Forms.ToolStripMenuItem
    Private menuItemZoomOut As System.Windows.Forms.ToolStripMenuItem
    Private _tabPageAdvanced As System.Windows.Forms.TabPage
    Private groupBoxChannel As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' RadioButtons that share a parent container clear each other automatically when one is
    ''' checked. Stereo and mono stay exclusive only if they sit in the same container.
    ''' </summary>
    Private radioButtonStereo As System.Windows.Forms.RadioButton
    Private radioButtonMono As System.Windows.Forms.RadioButton
    Private _groupBoxSync As System.Windows.Forms.GroupBox
    Private buttonSync As System.Windows.Forms.Button
    Private _checkBoxBeatMatch As System.Windows.Forms.CheckBox
    Private _listViewSync As System.Windows.Forms.ListView
    Private _columnHeaderSyncName As System.Windows.Forms.ColumnHeader
    Private _groupBoxKey As System.Windows.Forms.GroupBox
    Private _checkBoxKeyLock As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Same threading rules as the scan worker. Calling RunWorkerAsync while the worker is still
    ''' busy throws InvalidOperationException, so callers check IsBusy first.
    ''' </summary>
    Private _backgroundWorkerAnalyze As System.ComponentModel.BackgroundWorker
    Private labelBpm As System.Windows.Forms.Label
    Private _labelKey As System.Windows.Forms.Label
    Private _labelVolume As System.Windows.Forms.Label
    Private _labelPitch As System.Windows.Forms.Label
    Private _labelTempo As System.Windows.Forms.Label
    Private _labelLoop As System.Windows.Forms.Label
    Private _labelTime As System.Windows.Forms.Label
    Private _menuItemHelpAbout As System.Windows.Forms.ToolStripMenuItem
    Private labelCue As System.Windows.Forms.Label
    Private labelMaster As System.Windows.Forms.Label
    Private labelBalance As System.Windows.Forms.Label
    Private labelTreble As System.Windows.Forms.Label
    Private labelBass As System.Windows.Forms.Label
    Private labelFilter As System.Windows.Forms.Label
    Private labelGainValue As System.Windows.Forms.Label
    Private labelEcho As System.Windows.Forms.Label
    Private labelReverb As System.Windows.Forms.Label
    Private separatorMixMenu As System.Windows.Forms.ToolStripSeparator
    Private menuItemPresetA As System.Windows.Forms.ToolStripMenuItem
    Private menuItemPresetB As System.Windows.Forms.ToolStripMenuItem
    Private menuItemPresetC As System.Windows.Forms.ToolStripMenuItem
    Private _separatorPresetMenu As System.Windows.Forms.ToolStripSeparator
    Private menuItemUndo As System.Windows.Forms.ToolStripMenuItem
    Private menuItemRedo As System.Windows.Forms.ToolStripMenuItem
    Private buttonReset As System.Windows.Forms.Button
    Private _labelDeck As System.Windows.Forms.Label
    Private _labelDeckB As System.Windows.Forms.Label
    Private _labelLevel As System.Windows.Forms.Label
    Private labelWaveform As System.Windows.Forms.Label
    Private labelSpectrum As System.Windows.Forms.Label
    Private labelPeak As System.Windows.Forms.Label
    Private menuItemTrackContext As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A ContextMenuStrip appears on right-click only after it is assigned to some control's
    ''' ContextMenuStrip property. Declaring the field alone attaches it to nothing.
    ''' </summary>
    Private contextMenuTrack As System.Windows.Forms.ContextMenuStrip
    Private menuItemPlayNow As System.Windows.Forms.ToolStripMenuItem
    Private menuItemQueueLast As System.Windows.Forms.ToolStripMenuItem
    Private separatorTrackMenu As System.Windows.Forms.ToolStripSeparator
    Private menuItemRemove As System.Windows.Forms.ToolStripMenuItem
    Private menuItemProperties As System.Windows.Forms.ToolStripMenuItem
    Private contextMenuPlaylist As System.Windows.Forms.ContextMenuStrip
    Private menuItemMoveUp As System.Windows.Forms.ToolStripMenuItem
    Private menuItemMoveDown As System.Windows.Forms.ToolStripMenuItem
    Private contextMenuHistory As System.Windows.Forms.ContextMenuStrip
    Private _menuItemClearHistory As System.Windows.Forms.ToolStripMenuItem
    Private menuItemReplay As System.Windows.Forms.ToolStripMenuItem
    Private separatorHistoryMenu As System.Windows.Forms.ToolStripSeparator
    Private menuItemExportHistory As System.Windows.Forms.ToolStripMenuItem
    Private menuItemCopyPath As System.Windows.Forms.ToolStripMenuItem
    Private contextMenuEffects As System.Windows.Forms.ContextMenuStrip
    Private menuItemEnable As System.Windows.Forms.ToolStripMenuItem
    Private menuItemDisable As System.Windows.Forms.ToolStripMenuItem
    Private separatorEffectsMenu As System.Windows.Forms.ToolStripSeparator
    Private menuItemEditEffect As System.Windows.Forms.ToolStripMenuItem
    Private menuItemRemoveEffect As System.Windows.Forms.ToolStripMenuItem
    Private backgroundWorkerWaveform As System.ComponentModel.BackgroundWorker
    Private labelSeek As System.Windows.Forms.Label
    Private labelVolumeValue As System.Windows.Forms.Label
    Private labelPitchValue As System.Windows.Forms.Label
    Private labelTempoValue As System.Windows.Forms.Label
    Private labelLoopValue As System.Windows.Forms.Label
    Private labelTimeValue As System.Windows.Forms.Label
    Private labelPosition As System.Windows.Forms.Label
    Private contextMenuBpm As System.Windows.Forms.ContextMenuStrip
    Private menuItemRecalc As System.Windows.Forms.ToolStripMenuItem
    Private separatorBpmMenu As System.Windows.Forms.ToolStripSeparator
    Private menuItemLock As System.Windows.Forms.ToolStripMenuItem
    Private menuItemUnlock As System.Windows.Forms.ToolStripMenuItem
    Private separatorBpmMenu2 As System.Windows.Forms.ToolStripSeparator
    Private menuItemTap As System.Windows.Forms.ToolStripMenuItem
    Private menuItemCopyBpm As System.Windows.Forms.ToolStripMenuItem
    Private menuItemPasteBpm As System.Windows.Forms.ToolStripMenuItem
    Private menuItemResetBpm As System.Windows.Forms.ToolStripMenuItem
    Private contextMenuSync As System.Windows.Forms.ContextMenuStrip
    Private menuItemSyncNow As System.Windows.Forms.ToolStripMenuItem
    Private menuItemSyncAll As System.Windows.Forms.ToolStripMenuItem
    Private menuItemSyncOff As System.Windows.Forms.ToolStripMenuItem
    Private contextMenuOutput As System.Windows.Forms.ContextMenuStrip
    Private menuItemOutputDevice As System.Windows.Forms.ToolStripMenuItem
    Private _contextMenuMain As System.Windows.Forms.ContextMenuStrip
    Private _menuItemCtxOpen As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemCtxCopy As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemCtxPaste As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemCtxDelete As System.Windows.Forms.ToolStripMenuItem
    Private _separatorCtxMenu As System.Windows.Forms.ToolStripSeparator
    Private _menuItemCtxRename As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemCtxDuplicate As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemCtxMove As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemCtxSend As System.Windows.Forms.ToolStripMenuItem
    Private _contextMenuAux As System.Windows.Forms.ContextMenuStrip
    Private _menuItemAux1 As System.Windows.Forms.ToolStripMenuItem
    Private _separatorAux1 As System.Windows.Forms.ToolStripSeparator
    Private _menuItemAux2 As System.Windows.Forms.ToolStripMenuItem
    Private _separatorAux2 As System.Windows.Forms.ToolStripSeparator
    Private _menuItemAux3 As System.Windows.Forms.ToolStripMenuItem
    Private _separatorAux3 As System.Windows.Forms.ToolStripSeparator
    Private _menuItemAux4 As System.Windows.Forms.ToolStripMenuItem
    Private _separatorAux4 As System.Windows.Forms.ToolStripSeparator
    Private _menuItemAux5 As System.Windows.Forms.ToolStripMenuItem
    Private _separatorAux5 As System.Windows.Forms.ToolStripSeparator
    Private _menuItemAux6 As System.Windows.Forms.ToolStripMenuItem
    Private contextMenuAux2 As System.Windows.Forms.ContextMenuStrip
    Private _menuItemAux7 As System.Windows.Forms.ToolStripMenuItem
    Private _separatorAux6 As System.Windows.Forms.ToolStripSeparator
    Private _menuItemAux8 As System.Windows.Forms.ToolStripMenuItem
    Private _labelAux1 As System.Windows.Forms.Label
    Private _buttonAux1 As System.Windows.Forms.Button
    Private _labelAux2 As System.Windows.Forms.Label
    Private _buttonAux2 As System.Windows.Forms.Button
    Private _buttonAux3 As System.Windows.Forms.Button
    Private _labelAux3 As System.Windows.Forms.Label
    Private _buttonAux4 As System.Windows.Forms.Button

#Region " VARIABLES GLOBALES "

    ''' <summary>
    ''' Class-level Dim declares Private fields initialised when the form is constructed. ArrayList
    ''' stores elements as Object, so every read needs a cast or conversion back to the element
    ''' type, and a wrong cast fails only at run time.
    ''' </summary>
    Dim _foundFiles As New ArrayList
    Dim _folderPaths As New ArrayList
    ''' <summary>
    ''' The non-generic Queue returns Object from Dequeue and throws InvalidOperationException when
    ''' empty, so a caller should check Count first. Its instance members are not synchronized, so
    ''' it should not be read and written from two threads at once.
    ''' </summary>
    Dim _pendingQueue As New Queue
    ''' <summary>
    ''' Starts at -1 rather than the Integer default of 0, so it cannot be mistaken for the first
    ''' zero-based position before one is set.
    ''' </summary>
    Dim _currentIndex As Integer = -1
    ''' <summary>
    ''' Starts at -1 for the same reason as the current index, keeping it apart from position 0.
    ''' </summary>
    Dim _previousIndex As Integer = -1
    ''' <summary>
    ''' No initialiser, so it starts at 0.
    ''' </summary>
    Dim _selectedCount As Integer
    ''' <summary>
    ''' Given an explicit 0, which equals the Integer default. If it holds an Environment.TickCount
    ''' value, that count wraps to negative after about 24.9 days of uptime. Elapsed time taken as a
    ''' plain subtraction then needs care across that wrap.
    ''' </summary>
    Dim _scanStartTick As Integer = 0
    ''' <summary>
    ''' The only Boolean here initialised to True; the scanning and mute flags start False.
    ''' </summary>
    Dim _autoAdvance As Boolean = True
    ''' <summary>
    ''' A plain Boolean flag with no locking; it is safe to read and write only from one thread,
    ''' such as the UI thread.
    ''' </summary>
    Dim _isScanning As Boolean = False
    Dim _isMuted As Boolean = False

    ''' <summary>
    ''' These Double fields have no initialiser and start at 0.0.
    ''' </summary>
    Dim _masterVolume As Double
    Dim _crossfadeSeconds As Double
    ''' <summary>
    ''' Counts kept as Double avoid integer division when divided later. Whole numbers stay exact up
    ''' to 2^53, so counting with them loses nothing in practice.
    ''' </summary>
    Dim _fileCountTotal As Double
    Dim _errorCount As Double
    Dim _directoryCount As Double
    Dim _loopEnd As Double
    Dim _elapsedTicks As Double
    ''' <summary>
    ''' Starts at 0.0 like the other Doubles.
    ''' </summary>
    Dim elapsedSeconds As Double

    ''' <summary>
    ''' A separate non-generic queue with the same Object typing and empty-Dequeue rule as the
    ''' pending queue.
    ''' </summary>
    Dim _matchQueue As New Queue
    ''' <summary>
    ''' String fields without an initialiser start as Nothing. VB's = and Len treat Nothing like an
    ''' empty string, but calling a method such as .Length or .Trim on it throws
    ''' NullReferenceException.
    ''' </summary>
    Dim _statusText As String
    Dim _currentTitle As String
    Dim _currentPath As String

    ''' <summary>
    ''' Another non-generic queue with the same typing and threading rules as the others.
    ''' </summary>
    Dim _logQueue As New Queue
    ''' <summary>
    ''' -1.0F is a Single literal widened to Double. -1 is exactly representable in both types, so
    ''' the field holds exactly -1.0, a negative start that differs from the 0.0 of the other Double
    ''' fields.
    ''' </summary>
    Dim _lastBpm As Double = -1.0F

#End Region

    ''' <summary>
    ''' InitializeComponent has to run first: until it does, every control field is Nothing and any
    ''' access to it throws.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' With Just My Code enabled, this attribute makes the debugger step over the method instead of
    ''' stopping inside it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True for an explicit Dispose call and False when running from the
        ' finalizer. Managed objects are released only in the first case because during
        ' finalization they may already be finalized. The Nothing check keeps Dispose from
        ' throwing when the container was never created.
        If disposing AndAlso _components IsNot Nothing Then
            ' Disposes every component registered in the container, stopping and releasing timers
            ' and similar resources that the Controls collection does not track.
            _components.Dispose()
        End If
        ' Called last and on every path, so Form can dispose child controls, destroy the window
        ' handle and suppress finalization even when the container step is skipped.
        MyBase.Dispose(disposing)
    End Sub

End Class
