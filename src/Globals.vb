' Shared state of all windows and the helper objects they call.
Module Globals

    Friend Enum AppCommand
        App_AddToActiveList = 1
        App_AddToSpecificList
        App_ForceClose
        App_SendNextTrackToMiniPlayer
        App_UpdateMainCaption
        CDG_Close
        CDG_Load
        CDG_Pause
        CDG_Play
        MiniPlayer_LoadNextTrack
        MiniPlayer_OutputDeviceChangeNotification
    End Enum

    Friend Enum SeekPosition
        Start
        [End]
        Both
        StartPlusSeekToStart
        EndPlusSeekToStart
        BothPlusSeekToStart
    End Enum

    Friend Enum NewItemPosition
        None
        Top
        Bottom
        BeforeFirstSelectedItem
        AfterLastSelectedItem
        Random
    End Enum

    Friend Enum FadeMode
        NoFade
        Crossfade
        Prefade
    End Enum

    Friend Enum AdjustmentKind
        None
        Tempo
        Pitch
        Rate
    End Enum

    Friend Enum WindowKind
        Main
        MiniPlayer_DJ
        TrackOrganiser_DJ
        KeyViewer_DJ
        CdgWindow
    End Enum

    Friend Enum PlaylistKind
        None
        Main
        History
        Suggest
    End Enum

    Friend Enum HoursDisplayMode
        Never
        Always
        OnlyIfSixtyOrAbove
    End Enum

    Friend Enum EncryptionType
        [Default]
    End Enum

    Friend Enum BackgroundTask
        Minimised
        BackgroundActionFileFinder
        BackgroundActionDuration
    End Enum

    ' Sizes: 2 decks, then the mini players from DefaultSpacing on; aux (sample) players; grid.
    Friend Const DefaultSpacing As Integer = 2
    Private Const MiniPlayerTotal As Integer = 4
    Private Const ChannelTotal As Integer = DefaultSpacing + MiniPlayerTotal
    Private Const AuxPlayerTotal As Integer = 4
    Private Const ListTotal As Integer = 10
    Private Const GridTabTotal As Integer = 10
    Friend Const LabelTop As Integer = 11
    Friend Const LabelSpacing As Integer = 11
    Private Const SlotTotal As Integer = (LabelTop + 1) * (LabelSpacing + 1)

    ' Settings in the registry.
    Friend Registry As New RegistryHelper
    Friend RegistryBase As String = "Software\DJ"
    Friend RegistryRootKey As Microsoft.Win32.RegistryKey = Registry.CurrentUserKey
    Friend StartPositionKey As String = RegistryBase & "\StartPositions"
    Friend FadePositionKey As String = RegistryBase & "\FadePositions"

    ' Helpers.
    Friend SettingsStore As New SettingsManager
    Friend Utility As New UtilityFunctions
    Friend ListViewHelper As New ListViewTools
    Friend FileUtils As New FileTools
    Friend PlayStats As New TrackStatistics
    Friend KeyCodes As New KeyCodeTranslator
    Friend CommandQueue As New WindowMessenger
    Friend MiniPlayerManager As New MiniPlayerHost
    Friend RecentHistory As New PlayHistory
    Friend Crypto As New PasswordCipher
    Friend ProtectedFile As New FileProtector
    Friend DebugLogger As New LogWriter

    ' Colours.
    Friend PrimaryColour As Color = Color.LightSteelBlue
    Friend AccentColour As Color = Color.Gold
    Friend ActiveColour As Color = Color.LightGreen
    Friend BackgroundColour As Color = SystemColors.Control

    ' Windows and controls.
    Friend MainWindow As Form = New Form With {.Text = Application.ProductName, .StartPosition = FormStartPosition.CenterScreen, .Size = New Size(300, 80)}
    Friend MiniPlayers(MiniPlayerTotal - 1) As MainForm
    Friend MiniPlayerActive(MiniPlayerTotal - 1) As Boolean
    Friend MiniPlayerCommandQueues() As Queue = NewQueues(MiniPlayerTotal)
    Friend CdgCommandQueues() As Queue = NewQueues(ChannelTotal)
    Friend ChannelForms(ChannelTotal - 1) As CdgPlayerForm
    Friend MainTabs As New TabControl With {.Dock = DockStyle.Fill}
    Friend SecondaryTabs As New TabControl With {.Dock = DockStyle.Fill}
    Friend ListTabs() As TabPage = NewControls(Of TabPage)(ListTotal)
    Friend PlaylistViews() As ListView = NewControls(Of ListView)(ListTotal)
    Friend PlayerTabs() As TabPage = NewControls(Of TabPage)(GridTabTotal)
    Friend ActionButtons(SlotTotal - 1) As Button
    ' One row per auxiliary player in the main window's players box: times, progress, scrolling names.
    Friend CurrentTimeLabels() As Label = AuxRow(Of Label)(6, 0, 60)
    Friend RemainingTimeLabels() As Label = AuxRow(Of Label)(70, 0, 60)
    Friend TotalTimeLabels() As Label = AuxRow(Of Label)(134, 0, 170)
    Friend TrackTitleLabels() As Label = AuxRow(Of Label)(134, 0, 170)
    Friend ChannelPanels() As Panel = AuxRow(Of Panel)(6, 22, 298)
    Friend ArtistLabels() As Label = NewControls(Of Label)(AuxPlayerTotal)
    Friend StatusLabels() As Label = NewControls(Of Label)(AuxPlayerTotal)
    Friend MainContextMenu As New ContextMenuStrip
    Friend HistoryContextMenu As New ContextMenuStrip
    Friend PlaylistContextMenu As New ContextMenuStrip
    Friend PrimaryList As ListView

    ' Per-channel state (index = deck, or DefaultSpacing + mini player).
    Friend ChannelNames() As String = NewStrings(ChannelTotal)
    Friend ChannelCdgFiles() As String = NewStrings(ChannelTotal)
    Friend ChannelsEnabled(ChannelTotal - 1) As Boolean
    Friend ChannelScrolling(ChannelTotal - 1) As Boolean
    Friend ChannelAdjustments(ChannelTotal - 1) As AdjustmentKind
    Friend ChannelSeekModes(ChannelTotal - 1) As SeekPosition
    Friend ChannelBpms(ChannelTotal - 1) As Single
    Friend ChannelPercentages(ChannelTotal - 1) As Double
    Friend ChannelOffsets(ChannelTotal - 1) As Double
    Friend ChannelLengths(ChannelTotal - 1) As Integer
    Friend ChannelPositions(ChannelTotal - 1) As Integer
    Friend ChannelStartMarkers() As Integer = Enumerable.Repeat(-1, ChannelTotal).ToArray()
    Friend ChannelEndMarkers() As Integer = Enumerable.Repeat(-1, ChannelTotal).ToArray()
    Friend ChannelFadeDistances() As Integer = Enumerable.Repeat(-1, ChannelTotal).ToArray()
    Friend ChannelWaitPositions() As Integer = Enumerable.Repeat(-1, ChannelTotal).ToArray()
    Friend ChannelFadeCountdowns(ChannelTotal - 1) As Integer
    Friend ChannelEndCountdowns(ChannelTotal - 1) As Integer
    Friend ChannelNextPointCountdowns(ChannelTotal - 1) As Integer
    Friend ChannelLengthDrifts(ChannelTotal - 1) As Integer
    Friend ChannelAdjustmentAmounts(ChannelTotal - 1) As Integer
    Friend ChannelAdjustmentRanges(ChannelTotal - 1) As Integer
    Friend ChannelVolumes(ChannelTotal - 1) As Integer

    ' Button grid and auxiliary players.
    Friend GridCodes(GridTabTotal - 1, SlotTotal - 1) As Integer
    Friend GridTitles(,) As String = NewGrid()
    Friend GridValues(,) As String = NewGrid()
    Friend ButtonCaptions() As String = NewStrings(SlotTotal)
    Friend DisplayTexts() As String = NewStrings(AuxPlayerTotal)
    Friend DisplayFlags(AuxPlayerTotal - 1) As Boolean

    ' Key bindings and history.
    Friend KeyBindings() As String = NewStrings(214)
    Friend KeyBindingNames() As String = NewStrings(214)
    Friend KeyNames() As String = KeyCodeTranslator.BuildKeyNames()
    Friend HistoryEntries() As String = NewStrings(0)
    Friend HistoryCount As Integer

    ' Queues between windows and workers.
    Friend MainCommandQueue As New Queue
    Friend PendingKeyEvents As New Queue
    Friend PendingTracks As New Queue
    Friend PendingMiniPlayerQueue As New Queue
    Friend PendingSampleQueue As New Queue
    Friend RenamedFiles As New Queue
    Friend RenameUndoQueue As New Queue

    ' Texts, filters and addresses.
    Friend AlternateExtensions As String = "Audio files|*.mp3;*.wav;*.ogg;*.wma;*.flac;*.m4a;*.cdg|All files|*.*"
    Friend ArchiveExtensions As String = "Playlists|*.m3u;*.pls;*.txt;*.csv|All files|*.*"
    Friend ConfigFileName As String = "Microsoft Sans Serif"
    Friend DefaultArtistName As String = "http://localhost/"
    Friend ReportFormat As String = "http://localhost/report"
    Friend DefaultFileNote As String = "http://localhost/update.xml"
    Friend PlaylistFilePath As String = IO.Path.Combine(IO.Path.GetTempPath(), "dj-update.xml")
    Friend DefaultStatus As String = "[ignored]"
    Friend DefaultTitle As String = "[missing]"
    Friend SearchText As String = ""
    Friend CachedText As String = ""
    Friend CurrentTrackName As String = ""
    Friend PreviousTrackName As String = ""

    ' Flags.
    Friend Const BetaMode As Boolean = False
    Friend AutoAdvance, CancelRequested, IsBusy, IsDirty, IsFading, IsLocked, IsPaused As Boolean
    Friend IsRefreshing, IsScanning, IsShuffling, ListsReady As Boolean

    ' Modes.
    Friend ActiveList As PlaylistKind = PlaylistKind.None
    Friend CurrentFadeMode As FadeMode = FadeMode.NoFade
    Friend CurrentSortOrder As SortOrder = SortOrder.Ascending
    Friend LastTickTime As Date = Date.MinValue

    ' Counters and indexes (-1 = none).
    Friend ScanCount As Integer = -1
    Friend LoadAttempts As Integer = -1
    Friend NextFadeChannel As Integer = -1
    Friend CurrentFadeChannel As Integer = -1
    Friend GridRowCount As Integer = -1
    Friend PendingCount As Integer = -1
    Friend SelectedKeyIndex As Integer = -1
    Friend FadeStep As Integer = -1
    Friend KeyIndexOffset, ActiveChannelCount, BufferedCount, TickCount, ActiveButtonIndex As Integer
    Friend PendingFadeCount, LastFadeDuration, ItemCount, SelectedListIndex, QueueIndex As Integer
    Friend SelectedChannel, ReadyCount, CursorPosition, ScrollOffset, ScrollSpeed, ProgressValue As Integer
    Friend PendingUpdates, UpdateVersion, ErrorCount, RetryAttempts, WarningCount, MiniPlayerCount As Integer
    Friend DefaultDurationMs As Integer = 100
    Friend ExitCode, ReconnectCount, ProcessedCount As Integer
    Friend DefaultInterval As Integer = 2

    ' Fixed steps and sizes.
    Friend Const MaxSampleValue As Integer = 32767
    Friend Const MinOffset As Integer = -100
    Friend Const VolumeStep As Integer = 100
    Friend Const RemoveDuplicatesThreshold As Integer = 1000
    Friend Const SlotCount As Integer = 40
    Friend Const RetryCount As Integer = 20
    Friend Const ThreadCount As Integer = 4

    Private Function NewControls(Of T As {Control, New})(ByVal count As Integer) As T()
        Return Enumerable.Range(0, count).Select(Function(i) New T()).ToArray()
    End Function

    Private Function AuxRow(Of T As {Control, New})(ByVal x As Integer, ByVal dy As Integer, ByVal width As Integer) As T()
        Dim row() As T = NewControls(Of T)(AuxPlayerTotal)
        For i As Integer = 0 To row.Length - 1
            row(i).SetBounds(x, 18 + i * 48 + dy, width, 20)
        Next
        Return row
    End Function

    Private Function NewStrings(ByVal count As Integer) As String()
        Return Enumerable.Repeat("", count).ToArray()
    End Function

    Private Function NewQueues(ByVal count As Integer) As Queue()
        Return Enumerable.Range(0, count).Select(Function(i) New Queue).ToArray()
    End Function

    Private Function NewGrid() As String(,)
        Dim grid(GridTabTotal - 1, SlotTotal - 1) As String
        For t As Integer = 0 To GridTabTotal - 1
            For s As Integer = 0 To SlotTotal - 1
                grid(t, s) = ""
            Next
        Next
        Return grid
    End Function

End Module
