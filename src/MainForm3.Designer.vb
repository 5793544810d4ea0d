<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class MainForm3
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code"
    ''' <summary>
    ''' Required designer variable.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer
    Private MainMenuStrip As System.Windows.Forms.MenuStrip
    Private FileMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Private HelpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PlaybackGroupBox As System.Windows.Forms.GroupBox
    Private LibraryGroupBox As System.Windows.Forms.GroupBox
    Private OutputGroupBox As System.Windows.Forms.GroupBox
    Private PlayButton As System.Windows.Forms.Button
    Friend WithEvents PauseButton As System.Windows.Forms.Button
    Friend WithEvents StopButton As System.Windows.Forms.Button
    Private ProgressGroupBox As System.Windows.Forms.GroupBox
    Private StatusTextLabel As System.Windows.Forms.Label
    Private TimeLabel As System.Windows.Forms.Label
    Private TrackProgressBar As System.Windows.Forms.ProgressBar
    Private HintToolTip As System.Windows.Forms.ToolTip
    Private TitleLabel2 As System.Windows.Forms.Label
    Private ArtistLabel As System.Windows.Forms.Label
    Friend WithEvents BrowseButton2 As System.Windows.Forms.Button
    Private AddButton As System.Windows.Forms.Button
    Private RemoveButton As System.Windows.Forms.Button
    Private ClearButton As System.Windows.Forms.Button
    Private RepeatCheckBox As System.Windows.Forms.CheckBox
    Private ShuffleCheckBox As System.Windows.Forms.CheckBox
    Private OpenMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Private SaveMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Private ExitMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private SettingsMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Private LanguageMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ViewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private EffectsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private EqualizerMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private VolumeMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Private SpeedMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator012 As System.Windows.Forms.ToolStripSeparator
    Private ReverbMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator02 As System.Windows.Forms.ToolStripSeparator
    Private ChorusMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private FlangerMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private DelayMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PitchMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private TempoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private LoopMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CueMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private MarkerMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private TagMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PlaylistMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private QueueMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator032 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HistoryMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Private FavoritesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private VersionLabel As System.Windows.Forms.Label
    Private CopyrightLabel As System.Windows.Forms.Label
    Private RecentMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Private ClearRecentMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Private OptionsMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Private TrayNotifyIcon As System.Windows.Forms.NotifyIcon
    Private MinimizeToTrayCheckBox As System.Windows.Forms.CheckBox
    Private MuteButton As System.Windows.Forms.Button
    Private UnmuteButton As System.Windows.Forms.Button
    Private ToolsMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Private ConvertMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ExportMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Private ImportMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Private NormalizeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private FadeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private CrossfadeMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Private SilenceMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator04 As System.Windows.Forms.ToolStripSeparator
    Private FolderBrowserDialog As System.Windows.Forms.FolderBrowserDialog
    Private StatusStrip As System.Windows.Forms.StatusStrip
    Private StatusSongLabel As System.Windows.Forms.ToolStripStatusLabel
    Private StatusTimeLabel As System.Windows.Forms.ToolStripStatusLabel
    Private StatusStateLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents UpdateTimer As System.Windows.Forms.Timer
    Private OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Private SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Private HelpTopicMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NextButton As System.Windows.Forms.Button
    Friend WithEvents PreviousButton As System.Windows.Forms.Button
    Private TrackContextMenu As System.Windows.Forms.ContextMenuStrip
    Private StatusExtraLabel As System.Windows.Forms.ToolStripStatusLabel
    Private ContextPlayMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator05 As System.Windows.Forms.ToolStripSeparator
    Private ContextRemoveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ContextPropertiesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator06 As System.Windows.Forms.ToolStripSeparator
    Private ContextOpenFolderMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ContextCopyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ContextRenameMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ContextMoveUpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ContextMoveDownMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ContextSendToMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator07 As System.Windows.Forms.ToolStripSeparator
    Private ContextTagMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ContextInfoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ViewTrackListMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ViewWaveformMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ViewSpectrumMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ViewMeterMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ViewLyricsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator08 As System.Windows.Forms.ToolStripSeparator
    Private ViewCompactMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ViewFullscreenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ViewToolbarMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator09 As System.Windows.Forms.ToolStripSeparator
    Private ViewStatusBarMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ViewAlwaysOnTopMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator10 As System.Windows.Forms.ToolStripSeparator
    Private ViewResetLayoutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private VisualizerTimer As System.Windows.Forms.Timer
    Private LogMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private LogClearMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator11 As System.Windows.Forms.ToolStripSeparator
    Private LogExportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator12 As System.Windows.Forms.ToolStripSeparator
    Private DebugMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private DebugDumpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private DebugTraceMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private DebugVerboseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private DebugReportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ThemeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ThemeDarkMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator13 As System.Windows.Forms.ToolStripSeparator
    Private VolumeTrackBar As System.Windows.Forms.TrackBar
    Private SkipBackButton As System.Windows.Forms.Button
    Private SkipForwardButton As System.Windows.Forms.Button
    Private ShortcutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator14 As System.Windows.Forms.ToolStripSeparator
    Private ShortcutPlayMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ShortcutStopMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ShortcutPauseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator15 As System.Windows.Forms.ToolStripSeparator
    Private LanguageEnglishMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private LanguageFrenchMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private LanguageGermanMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UpdateCheckMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private UpdateInstallMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator17 As System.Windows.Forms.ToolStripSeparator
    Private WebsiteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator18 As System.Windows.Forms.ToolStripSeparator
    Private ExitConfirmMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ScrollTimer As System.Windows.Forms.Timer
    Private ElapsedLabel As System.Windows.Forms.Label
    Private FadeTimer As System.Windows.Forms.Timer
    Private ZoomInButton As System.Windows.Forms.Button
    Private ZoomOutButton As System.Windows.Forms.Button
    Private RewindButton As System.Windows.Forms.Button
    Private FastForwardButton As System.Windows.Forms.Button
    Private RemainingLabel As System.Windows.Forms.Label
    Private EjectButton As System.Windows.Forms.Button
    Private LoadButton As System.Windows.Forms.Button
    Private SaveListButton As System.Windows.Forms.Button
    Private ClearListButton As System.Windows.Forms.Button
    Private SeekProgressBar As System.Windows.Forms.ProgressBar
    Private BitrateLabel As System.Windows.Forms.Label
    Private SampleRateLabel As System.Windows.Forms.Label
    Private ChannelsLabel As System.Windows.Forms.Label
    Private FormatLabel As System.Windows.Forms.Label
    Private DurationLabel As System.Windows.Forms.Label
    Private MainPanel As System.Windows.Forms.Panel
    Private SidePanel2 As System.Windows.Forms.Panel
    Private Separator192 As System.Windows.Forms.ToolStripSeparator
    Private PresetMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PresetSaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PresetLoadMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PresetDeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PresetRenameMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PresetDefaultMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PresetImportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PresetExportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private FadeInTimer As System.Windows.Forms.Timer
    Private FadeOutTimer As System.Windows.Forms.Timer
    Private SortMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private SortByNameMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private SortByArtistMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private SortByLengthMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator20 As System.Windows.Forms.ToolStripSeparator
    Private SortReverseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator21 As System.Windows.Forms.ToolStripSeparator
    Private ScanTimer As System.Windows.Forms.Timer
    Private ScanWorker As System.ComponentModel.BackgroundWorker
    Private ScanGroupBox As System.Windows.Forms.GroupBox
    Private ScanStatusLabel As System.Windows.Forms.Label
    Private ScanCountLabel As System.Windows.Forms.Label
    Private ScanPathLabel As System.Windows.Forms.Label
    Private ScanProgressLabel As System.Windows.Forms.Label
    Private Separator222 As System.Windows.Forms.ToolStripSeparator
    Private ScanStartMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private IndexWorker As System.ComponentModel.BackgroundWorker
    Private IndexMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private IndexRebuildMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private IndexCountLabel As System.Windows.Forms.Label
    Private IndexStatusLabel As System.Windows.Forms.Label
    Private IndexPathLabel As System.Windows.Forms.Label
    Private ExportWorker As System.ComponentModel.BackgroundWorker
    Private ExportQualityTrackBar As System.Windows.Forms.TrackBar
    Private ExportMp3MenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ExportWavMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ExportFlacMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ExportOggMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator23 As System.Windows.Forms.ToolStripSeparator
    Private ExportAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ExportSelectedMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator24 As System.Windows.Forms.ToolStripSeparator
    Private EditMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Private EditUndoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private EditRedoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private EditCutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private EditCopyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private EditPasteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private EditDeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private EditSelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private EditFindMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private EditReplaceMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private EditGoToMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private EditPreferencesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private EditKeysMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private EditMacrosMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private EditPluginsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private EditScriptsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private EditTemplatesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private EditSnippetsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private EditBookmarksMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private EditHistoryMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private EditNotesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private EditTagsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private EditRatingsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private EditCommentsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private EditLyricsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private EditCoverArtMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private EditMetadataMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator25 As System.Windows.Forms.ToolStripSeparator
    Private EditAdvancedMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private EditBatchMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private EditBatchRunMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator26 As System.Windows.Forms.ToolStripSeparator
    Private EditBatchStopMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private EditBatchClearMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private EditBatchLogMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchPanel As System.Windows.Forms.Panel
    Private BatchSelectMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchNoneMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchInvertMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchSortMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchShuffleMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchReverseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchDedupeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchTrimMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchRenumberMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchPrefixMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchSuffixMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchCaseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchUpperMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchLowerMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchTitleMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchTrimSpacesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchEncodingMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchEncodeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchDecodeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchCheckMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchVerifyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchReportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchExportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchImportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchMoveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchCopyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchDeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchRenameMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchTagMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchUntagMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchApplyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchUndoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchRedoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchPreviewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchSaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchLoadMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchResetMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchOptionsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator27 As System.Windows.Forms.ToolStripSeparator
    Private BatchHelpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchAboutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchExitMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchStatusMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchProgressMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private BatchCancelMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator28 As System.Windows.Forms.ToolStripSeparator
    Private ToolsCleanMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ToolsRepairMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ToolsOptimizeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ToolsDiagnosticsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ToolsStatisticsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ToolsBackupMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator29 As System.Windows.Forms.ToolStripSeparator
    Private ToolsRestoreMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ToolsSettingsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ToolsProfilesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ToolsSchedulerMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ToolsAutomationMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator30 As System.Windows.Forms.ToolStripSeparator
    Private ToolsUpdatesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ToolsPluginsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator31 As System.Windows.Forms.ToolStripSeparator
    Private ToolsLicenseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator32 As System.Windows.Forms.ToolStripSeparator
    Private ToolsSupportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ToolsFeedbackMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator33 As System.Windows.Forms.ToolStripSeparator
    Private ToolsReportBugMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator34 As System.Windows.Forms.ToolStripSeparator
    Private Separator35 As System.Windows.Forms.ToolStripSeparator
    Private ApplyButton5 As System.Windows.Forms.Button
    Private CancelButton6 As System.Windows.Forms.Button
    Private HelpContentsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private HelpIndexMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator36 As System.Windows.Forms.ToolStripSeparator
    Private HelpSearchMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator37 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpShortcutsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator38 As System.Windows.Forms.ToolStripSeparator
    Private HelpCheckUpdatesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator39 As System.Windows.Forms.ToolStripSeparator
    Private HelpLicenseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private HelpCreditsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private HelpSystemInfoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private VersionInfoLabel As System.Windows.Forms.Label
    Private BuildInfoLabel As System.Windows.Forms.Label
    Private HelpDebugMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator40 As System.Windows.Forms.ToolStripSeparator
    Private Separator41 As System.Windows.Forms.ToolStripSeparator
    Private TrayShowMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private TrayHideMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private TrayExitMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator42 As System.Windows.Forms.ToolStripSeparator
    Private Separator43 As System.Windows.Forms.ToolStripSeparator
    Private TrayContextMenu As System.Windows.Forms.ContextMenuStrip
    Private TrayPlayMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator44 As System.Windows.Forms.ToolStripSeparator
    Private TrayPauseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private TrayStopMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator45 As System.Windows.Forms.ToolStripSeparator
    Private TrayNextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PlaylistContextMenu As System.Windows.Forms.ContextMenuStrip
    Private PlaylistAddMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator46 As System.Windows.Forms.ToolStripSeparator
    Private PlaylistRemoveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PlaylistClearMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator47 As System.Windows.Forms.ToolStripSeparator
    Private PlaylistSortMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ListContextMenu2 As System.Windows.Forms.ContextMenuStrip
    Private ListCopyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator48 As System.Windows.Forms.ToolStripSeparator
    Private ListSelectMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ExtraContextMenu As System.Windows.Forms.ContextMenuStrip
    Private ExtraItemMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator49 As System.Windows.Forms.ToolStripSeparator
    Private ExtraActionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WaveContextMenu As System.Windows.Forms.ContextMenuStrip
    Private WaveZoomMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator50 As System.Windows.Forms.ToolStripSeparator
    Private WaveSelectMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WaveMarkMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator51 As System.Windows.Forms.ToolStripSeparator
    Private WaveExportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private SpectrumContextMenu As System.Windows.Forms.ContextMenuStrip
    Private SpectrumModeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator52 As System.Windows.Forms.ToolStripSeparator
    Private SpectrumColorMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private SpectrumScaleMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator53 As System.Windows.Forms.ToolStripSeparator
    Private SpectrumResetMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private MeterContextMenu As System.Windows.Forms.ContextMenuStrip
    Private MeterPeakMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator54 As System.Windows.Forms.ToolStripSeparator
    Private MeterRmsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private MeterHoldMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator55 As System.Windows.Forms.ToolStripSeparator
    Private MeterResetMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator56 As System.Windows.Forms.ToolStripSeparator
    Private LyricsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private LyricsLoadMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private LyricsSaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private LyricsSyncMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private LyricsEditMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private LyricsClearMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private LyricsFontMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private LyricsColorMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private LyricsSizeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private LyricsAlignMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private LyricsScrollMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private LyricsHighlightMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private TagContextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private TagEditMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private TagRemoveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private TagCopyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private TagPasteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private TagAutoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private TagLookupMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private TagSaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private TagLoadMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private TagResetMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator57 As System.Windows.Forms.ToolStripSeparator
    Private AlbumArtMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private AlbumArtLoadMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private AlbumArtSaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private AlbumArtRemoveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private AlbumArtFetchMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private AlbumArtZoomMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private AlbumArtRotateMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private AlbumArtFlipMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private AlbumArtCropMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private AlbumArtResizeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private AlbumArtFilterMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private AlbumArtBorderMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private AlbumArtShadowMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private AlbumArtOpacityMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private AlbumArtBackgroundMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private AlbumArtPlaceholderMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private AlbumArtPreviewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private AlbumArtInfoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private AlbumArtHistoryMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private AlbumArtGalleryMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private AlbumArtExportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private AlbumArtImportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator58 As System.Windows.Forms.ToolStripMenuItem
    Private Separator59 As System.Windows.Forms.ToolStripSeparator
    Private ExtraPanelMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ExtraPanelShowMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ExtraPanelHideMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ExtraPanelResetMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ExtraPanelSaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ExtraPanelLoadMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ExtraPanelDockMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ExtraPanelFloatMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ExtraPanelPinMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ExtraPanelCloseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ExtraPanelTitleMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ExtraPanelColorMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ExtraPanelFontMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ExtraPanelLayoutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ExtraPanelGridMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ExtraPanelSnapMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ExtraPanelAutoHideMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ExtraPanelTabMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ExtraPanelWindowMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ExtraPanelSplitMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ExtraPanelMergeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ExtraPanelDetachMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PlayerEngineMain As AudioDjStudio.AudioDjStudio
    Private PlayerEngineSecondary As AudioDjStudio.AudioDjStudio
    Private PlayerEngineCrossfade As AudioDjStudio.AudioDjStudio
    Private EngineGroupBox As System.Windows.Forms.GroupBox
    Private EngineMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private EngineOptionsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private EngineStartButton As System.Windows.Forms.Button
    Private EngineStopButton As System.Windows.Forms.Button
    Private EngineResetButton As System.Windows.Forms.Button
    Private EngineSyncButton As System.Windows.Forms.Button
    Private EngineTestButton As System.Windows.Forms.Button
    Private EngineRefreshButton As System.Windows.Forms.Button
    Private EngineApplyButton As System.Windows.Forms.Button
    Private EngineDefaultButton As System.Windows.Forms.Button
    Private MainTabControl2 As System.Windows.Forms.TabControl
    Private MainTabPage As System.Windows.Forms.TabPage
    Private SecondaryTabPage As System.Windows.Forms.TabPage
    Private OpenListButton As System.Windows.Forms.Button
    Private TrackListView As System.Windows.Forms.ListView
    Private TrackListMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private TrackListButton As System.Windows.Forms.Button
    Private TrackAddMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private TrackRemoveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private TrackMoveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private TrackSortMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private TrackShuffleMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private TrackRepeatMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private TrackSelectMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private TrackDeselectMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator60 As System.Windows.Forms.ToolStripSeparator
    Private TrackInfoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private TrackDurationMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private TrackTitleMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private TrackArtistMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private TrackAlbumWorker As System.ComponentModel.BackgroundWorker
    Private TrackAlbumMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator61 As System.Windows.Forms.ToolStripSeparator
    Private TrackSaveButton As System.Windows.Forms.Button
    Private TrackLoadButton As System.Windows.Forms.Button
    Private TrackStatusStrip As System.Windows.Forms.StatusStrip
    Private TrackStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Private SecondaryStatusStrip As System.Windows.Forms.StatusStrip
    Private SecondaryStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Private SecondaryStatusTimeLabel As System.Windows.Forms.ToolStripStatusLabel
    Private SecondaryStatusSizeLabel As System.Windows.Forms.ToolStripStatusLabel
    Private SecondaryStatusRateLabel As System.Windows.Forms.ToolStripStatusLabel
    Private SecondaryStatusModeLabel As System.Windows.Forms.ToolStripStatusLabel
    Private SecondaryStatusErrorLabel As System.Windows.Forms.ToolStripStatusLabel
    Private DeviceMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator62 As System.Windows.Forms.ToolStripSeparator
    Private DeviceDefaultMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private DeviceRefreshMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private DeviceSelectMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private DeviceTestMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator63 As System.Windows.Forms.ToolStripSeparator
    Private DeviceComboBox As System.Windows.Forms.ToolStripComboBox
    Private DeviceRateComboBox As System.Windows.Forms.ToolStripComboBox
    Private Separator64 As System.Windows.Forms.ToolStripSeparator
    Private DeviceBufferMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private DeviceLatencyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private DeviceExclusiveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private DeviceSharedMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private RecordMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Private RecordStartMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private RecordStopMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private RecordPauseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private RecordResumeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private RecordFormatMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private RecordQualityMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private RecordMonitorMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private RecordLevelMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private RecordGainMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private RecordSourceComboBox As System.Windows.Forms.ToolStripComboBox
    Private RecordSaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private RecordDiscardMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private RecordOpenFolderMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private RecordTimerMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private RecordLimitMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private RecordSilenceMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private RecordTrimMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator65 As System.Windows.Forms.ToolStripSeparator
    Private RecordHelpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private RecorderEngine As System.Windows.Forms.ToolStripMenuItem
    Private RecorderCore As AudioSoundRecorder.AudioSoundRecorder
    Private RecordAutoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private RecordManualMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private RecordTrackMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private RecordChannelMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private RecordMonoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private RecordStereoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private RecordDitherMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private RecordNormalizeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private RecordFadeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private RecordSplitMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private RecordMarkerMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private RecordNameMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private RecordPrefixMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private RecordSuffixMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private RecordHotkeyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private RecordCueMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator66 As System.Windows.Forms.ToolStripSeparator
    Private Separator67 As System.Windows.Forms.ToolStripSeparator
    Private RecordLevelMeterMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private RecordVolumeTrackBar As System.Windows.Forms.TrackBar
    Private RecordGainTrackBar As System.Windows.Forms.TrackBar
    Private RecordBalanceMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator68 As System.Windows.Forms.ToolStripSeparator
    Private Separator69 As System.Windows.Forms.ToolStripSeparator
    Private ExportWorkerSecondary As System.ComponentModel.BackgroundWorker
    Private RecordWorker As System.ComponentModel.BackgroundWorker
    Private PlaybackMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PlaybackPlayMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PlaybackPauseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator70 As System.Windows.Forms.ToolStripSeparator
    Private PlaybackStopMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PlaybackRewindMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PlaybackForwardMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PlaybackLoopMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PlaybackShuffleMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PlaybackSpeedMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PlaybackPitchMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator71 As System.Windows.Forms.ToolStripSeparator
    Private PlaybackNextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PlaybackPreviousMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PlaybackRandomMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PlaybackRepeatOneMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PlaybackRepeatAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PlaybackAutoPlayCheckBox As System.Windows.Forms.CheckBox
    Private PlaybackGaplessCheckBox As System.Windows.Forms.CheckBox
    Private PlaybackNormalizeCheckBox As System.Windows.Forms.CheckBox
    Private PlaybackBalanceTrackBar As System.Windows.Forms.TrackBar
    Private PlaybackMuteCheckBox As System.Windows.Forms.CheckBox
    Private PlaybackSoloCheckBox As System.Windows.Forms.CheckBox
    Private PlaybackLockCheckBox As System.Windows.Forms.CheckBox
    Private PlaybackVolumeTrackBar As System.Windows.Forms.TrackBar
    Private PlaybackContextMenu As System.Windows.Forms.ContextMenuStrip
    Private PlaybackContextPlayMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PlaybackContextPauseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PlaybackContextStopMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PlaybackContextSeekMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PlaybackContextMarkMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator72 As System.Windows.Forms.ToolStripSeparator
    Private PlaybackContextInfoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PlaybackContextLoopMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PlaybackContextVolumeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PlaybackContextMuteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PlaybackContextSpeedMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PlaybackContextPitchMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator73 As System.Windows.Forms.ToolStripSeparator
    Private PlaybackContextNextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PlaybackContextPreviousMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PlaybackContextRandomMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PlaybackContextRepeatMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator74 As System.Windows.Forms.ToolStripSeparator
    Private Separator75 As System.Windows.Forms.ToolStripSeparator
    Private PlaybackContextCloseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PlaybackContextOpenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PlaybackContextSaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PlaybackContextLoadMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PlaybackContextResetMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PlaybackContextRefreshMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator76 As System.Windows.Forms.ToolStripSeparator
    Private PlaybackContextOptionsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PlaybackContextHelpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator77 As System.Windows.Forms.ToolStripSeparator
    Private PlaybackContextDebugMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PlaybackContextLogMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PlaybackContextReportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PlaybackContextExitMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private PlaybackContextAboutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator78 As System.Windows.Forms.ToolStripSeparator
    Private ProfileMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ProfileNewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ProfileEditMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ProfileDeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ProfileDuplicateMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ProfileRenameMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ProfileExportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator79 As System.Windows.Forms.ToolStripSeparator
    Private ProfileDefaultMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ProfileContextMenu As System.Windows.Forms.ContextMenuStrip
    Private ProfileContextOpenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ProfileContextSaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ProfileContextDeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator80 As System.Windows.Forms.ToolStripSeparator
    Private ProfileContextApplyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ProfileContextRenameMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator81 As System.Windows.Forms.ToolStripSeparator
    Private ProfileContextCopyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ProfileContextPasteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ProfileContextResetMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ProfileContextLockMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ProfileContextUnlockMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator82 As System.Windows.Forms.ToolStripSeparator
    Private ProfileContextExportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ProfileContextImportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ProfileContextSortMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ProfileContextFilterMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ProfileContextGroupMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ProfileContextTagMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ProfileContextInfoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator83 As System.Windows.Forms.ToolStripSeparator
    Private ProfileContextHelpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private SettingsContextMenu As System.Windows.Forms.ContextMenuStrip
    Private SettingsContextOpenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private SettingsContextSaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator84 As System.Windows.Forms.ToolStripSeparator
    Private SettingsContextResetMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private SettingsContextDefaultMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private OutputContextMenu As System.Windows.Forms.ContextMenuStrip
    Private OutputContextCopyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private OutputContextClearMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator85 As System.Windows.Forms.ToolStripSeparator
    Private OutputContextSaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private OutputContextOpenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private OutputContextFindMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private OutputContextWrapMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private OutputContextFontMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private OutputContextColorMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator86 As System.Windows.Forms.ToolStripSeparator
    Private OutputContextSelectMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private OutputContextSelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator87 As System.Windows.Forms.ToolStripSeparator
    Private OutputContextExportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private OutputContextPrintMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private OutputContextPreviewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private OutputContextHelpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private OutputContextAboutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator88 As System.Windows.Forms.ToolStripSeparator
    Private OutputContextExitMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private OutputContextCloseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private OutputContextRefreshMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private OutputContextLogMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private OutputContextDebugMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private OutputContextTraceMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private OutputContextReportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator89 As System.Windows.Forms.ToolStripSeparator
    Private OutputContextOptionsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private LogoPictureBox2 As System.Windows.Forms.PictureBox
    Private BannerPictureBox2 As System.Windows.Forms.PictureBox
    Private IconPictureBox2 As System.Windows.Forms.PictureBox
    Private AboutMenuItemSecondary As System.Windows.Forms.ToolStripMenuItem
    Private AboutVersionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private AboutCreditsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private AboutLicenseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private AboutWebsiteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private AboutUpdateMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private AboutSupportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private AboutFeedbackMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private AboutLogoPictureBox As System.Windows.Forms.PictureBox
    Private AboutBannerPictureBox As System.Windows.Forms.PictureBox
    Private AboutIconPictureBox As System.Windows.Forms.PictureBox
    Private AboutSplashPictureBox As System.Windows.Forms.PictureBox
    Private AboutNameLabel As System.Windows.Forms.Label
    Private AboutVersionLabel As System.Windows.Forms.Label
    Private AboutCopyrightLabel As System.Windows.Forms.Label
    Private AboutAuthorLabel As System.Windows.Forms.Label
    Private AboutDescriptionLabel As System.Windows.Forms.Label
    Private AboutBuildLabel As System.Windows.Forms.Label
    Private AboutDateLabel As System.Windows.Forms.Label
    Private AboutEmailLabel As System.Windows.Forms.Label
    Private AboutUrlLabel As System.Windows.Forms.Label
    Private AboutTitleLabel As System.Windows.Forms.Label
    Private AboutContextMenu As System.Windows.Forms.ContextMenuStrip
    Private AboutContextCopyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private AboutContextOpenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator90 As System.Windows.Forms.ToolStripSeparator
    Private AboutContextSaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private AboutContextCloseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private AboutStatusLabel As System.Windows.Forms.Label
    Private AboutOkButton As System.Windows.Forms.Button
    Private AboutCancelButton As System.Windows.Forms.Button
    Private AboutHelpButton As System.Windows.Forms.Button
    Private AboutApplyButton As System.Windows.Forms.Button
    Private ShortcutContextMenu As System.Windows.Forms.ContextMenuStrip
    Private ShortcutContextOpenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator91 As System.Windows.Forms.ToolStripSeparator
    Private ShortcutContextAddMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ShortcutContextEditMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ShortcutContextRemoveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ShortcutContextResetMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ShortcutContextImportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ShortcutContextExportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ShortcutContextDefaultMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ShortcutContextConflictMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ShortcutContextHelpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator92 As System.Windows.Forms.ToolStripSeparator
    Private ShortcutContextCloseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator93 As System.Windows.Forms.ToolStripSeparator
    Private ShortcutContextSearchMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ShortcutContextFilterMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ShortcutContextSortMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ShortcutContextGroupMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ShortcutContextTagMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator94 As System.Windows.Forms.ToolStripSeparator
    Private ShortcutContextInfoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ShortcutHintLabel As System.Windows.Forms.Label
    Private AutoSaveTimer As System.Windows.Forms.Timer
    Private NotesRichTextBox As System.Windows.Forms.RichTextBox
    Private NotesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesNewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesOpenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator95 As System.Windows.Forms.ToolStripSeparator
    Private NotesSaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator96 As System.Windows.Forms.ToolStripSeparator
    Private NotesClearMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesCopyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesPasteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesCutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator97 As System.Windows.Forms.ToolStripSeparator
    Private NotesBoldMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesItalicMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesUnderlineMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesBulletMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesNumberMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesFontMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesColorMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesSizeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesAlignMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesWrapMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesFindMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator98 As System.Windows.Forms.ToolStripSeparator
    Private NotesReplaceMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesSpellMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesTimestampMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesTabControl As System.Windows.Forms.TabControl
    Private NotesTabPage As System.Windows.Forms.TabPage
    Private NotesTabPageSecondary As System.Windows.Forms.TabPage
    Private NotesSaveButton As System.Windows.Forms.Button
    Private NotesLoadButton As System.Windows.Forms.Button
    Private NotesClearButton As System.Windows.Forms.Button
    Private NotesExportButton As System.Windows.Forms.Button
    Private NotesImportButton As System.Windows.Forms.Button
    Private NotesPrintButton As System.Windows.Forms.Button
    Private NotesShareButton As System.Windows.Forms.Button
    Private NotesMenuItemSecondary As System.Windows.Forms.ToolStripMenuItem
    Private NotesHelpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesAboutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesExitMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesCloseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesRefreshMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesOptionsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesPreferencesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesResetMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesDefaultMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesLockMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesUnlockMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesEncryptMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesDecryptMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesArchiveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator99 As System.Windows.Forms.ToolStripSeparator
    Private NotesRestoreMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesHistoryMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesVersionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator100 As System.Windows.Forms.ToolStripSeparator
    Private NotesSearchMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesSortMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesFilterMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesGroupMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator101 As System.Windows.Forms.ToolStripSeparator
    Private Separator1022 As System.Windows.Forms.ToolStripSeparator
    Private NotesTagMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesInfoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesLinkMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesImageMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesTableMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesListMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator1032 As System.Windows.Forms.ToolStripSeparator
    Private NotesCodeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesQuoteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesHeadingMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator1042 As System.Windows.Forms.ToolStripSeparator
    Private NotesDateMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesTimeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesCountMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesWordCountMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator105 As System.Windows.Forms.ToolStripSeparator
    Private Separator106 As System.Windows.Forms.ToolStripSeparator
    Private NotesLabelMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesCategoryMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesPriorityMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesStatusMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesProgressMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesDueMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesReminderMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesAlarmMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesRecurMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesShareMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesSendMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesPrintMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesPdfMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesEmailMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator107 As System.Windows.Forms.ToolStripSeparator
    Private NotesWordLabel As System.Windows.Forms.Label
    Private NotesCharLabelMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesLineMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Separator108 As System.Windows.Forms.ToolStripSeparator
    Private Separator109 As System.Windows.Forms.ToolStripSeparator
    Private Separator110 As System.Windows.Forms.ToolStripSeparator
    Private NotesPageMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesMarginMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesHeaderMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NotesFooterMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Preset0MenuItem As ToolStripMenuItem
    Friend WithEvents Preset10MenuItem As ToolStripMenuItem
    Friend WithEvents Preset20MenuItem As ToolStripMenuItem
    Friend WithEvents Preset30MenuItem As ToolStripMenuItem
    Friend WithEvents Preset40MenuItem As ToolStripMenuItem
    Friend WithEvents Preset50MenuItem As ToolStripMenuItem
    Friend WithEvents Preset60MenuItem As ToolStripMenuItem
    Friend WithEvents Preset70MenuItem As ToolStripMenuItem
    Friend WithEvents Preset80MenuItem As ToolStripMenuItem
    Friend WithEvents Preset90MenuItem As ToolStripMenuItem
    Friend WithEvents Step5MenuItem As ToolStripMenuItem
    Friend WithEvents Step10MenuItem As ToolStripMenuItem
    Friend WithEvents Step15MenuItem As ToolStripMenuItem
    Friend WithEvents Step20MenuItem As ToolStripMenuItem
    Friend WithEvents Step25MenuItem As ToolStripMenuItem
    Friend WithEvents Step30MenuItem As ToolStripMenuItem
    Friend WithEvents Step35MenuItem As ToolStripMenuItem
    Friend WithEvents Step40MenuItem As ToolStripMenuItem
    Friend WithEvents Step45MenuItem As ToolStripMenuItem
    Friend WithEvents Step50MenuItem As ToolStripMenuItem
    Friend WithEvents Step5bMenuItem As ToolStripMenuItem
    Friend WithEvents Step10bMenuItem As ToolStripMenuItem
    Friend WithEvents Step15bMenuItem As ToolStripMenuItem
    Friend WithEvents Step20bMenuItem As ToolStripMenuItem
    Friend WithEvents Step25bMenuItem As ToolStripMenuItem
    Friend WithEvents Step30bMenuItem As ToolStripMenuItem
    Friend WithEvents Step35bMenuItem As ToolStripMenuItem
    Friend WithEvents Step40bMenuItem As ToolStripMenuItem
    Friend WithEvents Step45bMenuItem As ToolStripMenuItem
    Friend WithEvents Step50bMenuItem As ToolStripMenuItem
    Friend WithEvents SetValueMenuItem As ToolStripMenuItem
    Friend WithEvents EditItemMenuItem As ToolStripMenuItem
    Friend WithEvents BrowseFolderMenuItem As ToolStripMenuItem
    Friend WithEvents EditTextMenuItem As ToolStripMenuItem
    Friend WithEvents EditNumberMenuItem As ToolStripMenuItem
    Friend WithEvents GenericMenuItem As ToolStripMenuItem
    Friend WithEvents CountSelectedMenuItem As ToolStripMenuItem
    Friend WithEvents MoveUpMenuItem As ToolStripMenuItem
    Friend WithEvents MoveDownMenuItem As ToolStripMenuItem
    Friend WithEvents MoveToTopMenuItem As ToolStripMenuItem
    Friend WithEvents MoveToBottomMenuItem As ToolStripMenuItem
    Friend WithEvents RemoveSelectedMenuItem As ToolStripMenuItem
    Friend WithEvents QueueToDecksMenuItem As ToolStripMenuItem
    Friend WithEvents RefreshInfoMenuItem As ToolStripMenuItem
    Friend WithEvents MoveToListMenuItem As ToolStripMenuItem
    Friend WithEvents DeleteFilesMenuItem As ToolStripMenuItem
    Friend WithEvents QueueToDeckAMenuItem As ToolStripMenuItem
    Friend WithEvents QueueToDeckBMenuItem As ToolStripMenuItem
    Friend WithEvents RenameMenuItem As ToolStripMenuItem
    Friend WithEvents IntervalMenuItem As ToolStripMenuItem
    Friend WithEvents ModeAMenuItem As ToolStripMenuItem
    Friend WithEvents ModeBMenuItem As ToolStripMenuItem
    Friend WithEvents SetStyleMenuItem As ToolStripMenuItem
    Friend WithEvents ApplyStyleOnceMenuItem As ToolStripMenuItem
    Friend WithEvents FontSizeMenuItem As ToolStripMenuItem
    Friend WithEvents ListOption1MenuItem As ToolStripMenuItem
    Friend WithEvents ListOption2MenuItem As ToolStripMenuItem
    Friend WithEvents ListOption3MenuItem As ToolStripMenuItem
    Friend WithEvents ListOption4MenuItem As ToolStripMenuItem
    Friend WithEvents ListOption5MenuItem As ToolStripMenuItem
    Friend WithEvents ListOption6MenuItem As ToolStripMenuItem
    Friend WithEvents ListOption7MenuItem As ToolStripMenuItem
    Friend WithEvents ListOption8MenuItem As ToolStripMenuItem
    Friend WithEvents ListOption9MenuItem As ToolStripMenuItem
    Friend WithEvents ListOption10MenuItem As ToolStripMenuItem
    Friend WithEvents ListOption11MenuItem As ToolStripMenuItem
    Friend WithEvents ListOption12MenuItem As ToolStripMenuItem
    Friend WithEvents ListOption13MenuItem As ToolStripMenuItem
    Friend WithEvents ListOption14MenuItem As ToolStripMenuItem
    Friend WithEvents ListOption15MenuItem As ToolStripMenuItem
    Friend WithEvents ListMode0MenuItem As ToolStripMenuItem
    Friend WithEvents ListMode1MenuItem As ToolStripMenuItem
    Friend WithEvents ListMode2MenuItem As ToolStripMenuItem
    Friend WithEvents ListMode3MenuItem As ToolStripMenuItem
    Friend WithEvents ListMode4MenuItem As ToolStripMenuItem
    Friend WithEvents ListMode5MenuItem As ToolStripMenuItem
    Friend WithEvents ListMode6MenuItem As ToolStripMenuItem
    Friend WithEvents ListMode7MenuItem As ToolStripMenuItem
    Friend WithEvents ListMode8MenuItem As ToolStripMenuItem
    Friend WithEvents ListMode9MenuItem As ToolStripMenuItem
    Friend WithEvents ListMode10MenuItem As ToolStripMenuItem
    Friend WithEvents ListMode11MenuItem As ToolStripMenuItem
    Friend WithEvents ListMode12MenuItem As ToolStripMenuItem
    Friend WithEvents ListMode13MenuItem As ToolStripMenuItem
    Friend WithEvents ListMode14MenuItem As ToolStripMenuItem
    Friend WithEvents ListMode15MenuItem As ToolStripMenuItem
    Friend WithEvents BackgroundSelectionButton As Button
    Friend WithEvents EmptyListOperationButton As Button
    Friend WithEvents SelectedOperationButton As Button
    Friend WithEvents MoveToListButton As Button
    Friend WithEvents MoveToTopButton As Button
    Friend WithEvents MoveUpButton As Button
    Friend WithEvents MoveDownButton As Button
    Friend WithEvents MoveToBottomButton As Button
    Friend WithEvents RemoveSelectedButton As Button
    Friend WithEvents gef As ToolStripMenuItem
    Friend WithEvents gea As ToolStripMenuItem
    Friend WithEvents ᣘᙄ As ToolStripMenuItem
    Friend WithEvents gdy As ToolStripMenuItem
    Friend WithEvents gdz As ToolStripMenuItem
    Friend WithEvents ᥬᙇ As ToolStripMenuItem
    Friend WithEvents ᙘᙈ As ToolStripMenuItem
    Friend WithEvents ᙆᙈ As ToolStripMenuItem
    Friend WithEvents ᥲᙇ As ToolStripMenuItem
    Friend WithEvents ᙒᙈ As ToolStripMenuItem
    Friend WithEvents ᙰᙈ As ToolStripMenuItem
    Friend WithEvents ᝄᙈ As ToolStripMenuItem
    Friend WithEvents ᙪᙈ As ToolStripMenuItem
    Friend WithEvents ᥚᙇ As ToolStripMenuItem
    Friend WithEvents ᥔᙇ As ToolStripMenuItem
    Friend WithEvents ᥠᙇ As ToolStripMenuItem
    Friend WithEvents OpenCommandItem As ToolStripMenuItem
    Friend WithEvents SaveCommandItem As ToolStripMenuItem
    Friend WithEvents LoadCommandItem As ToolStripMenuItem
    Friend WithEvents DeleteCommandItem As ToolStripMenuItem
    Friend WithEvents RenameCommandItem As ToolStripMenuItem
    Friend WithEvents CopyCommandItem As ToolStripMenuItem
    Friend WithEvents RefreshCommandItem As ToolStripMenuItem
    Friend WithEvents SearchCommandItem As ToolStripMenuItem
    Friend WithEvents MaximizeItem As ToolStripMenuItem
    Friend WithEvents RestoreSizeItem As ToolStripMenuItem
    Friend WithEvents DefaultSizeItem As ToolStripMenuItem
    Friend WithEvents HalfSizeItem As ToolStripMenuItem
    Friend WithEvents DoubleSizeItem As ToolStripMenuItem
    Friend WithEvents ResetCounterItem As ToolStripMenuItem
    Friend WithEvents ExportCommandItem As ToolStripMenuItem
    Friend WithEvents BackupCommandItem As ToolStripMenuItem
    Friend WithEvents RestoreCommandItem As ToolStripMenuItem
    Friend WithEvents ArchiveCommandItem As ToolStripMenuItem
    Friend WithEvents MergeCommandItem As ToolStripMenuItem
    Friend WithEvents SplitCommandItem As ToolStripMenuItem
    Friend WithEvents SyncCommandItem As ToolStripMenuItem
    Friend WithEvents CompareCommandItem As ToolStripMenuItem
    Friend WithEvents ValidateCommandItem As ToolStripMenuItem
    Friend WithEvents PrintCommandItem As ToolStripMenuItem
    Friend WithEvents CopyEntryItem As ToolStripMenuItem
    Friend WithEvents SaveAsItem As ToolStripMenuItem
    Friend WithEvents MoveCommandItem As ToolStripMenuItem
    Friend WithEvents TransferCommandItem As ToolStripMenuItem
    Friend WithEvents LoadListCommandItem As ToolStripMenuItem
    Friend WithEvents FirstSlotItem As ToolStripMenuItem
    Friend WithEvents FirstSlotAlternateItem As ToolStripMenuItem
    Friend WithEvents SecondSlotItem As ToolStripMenuItem
    Friend WithEvents SecondSlotAlternateItem As ToolStripMenuItem
    Friend WithEvents ToggleFirstSlotItem As ToolStripMenuItem
    Friend WithEvents ToggleSecondSlotItem As ToolStripMenuItem
    Friend WithEvents ProgressMaximumItem As ToolStripMenuItem
    Friend WithEvents ProgressZeroItem As ToolStripMenuItem
    Friend WithEvents ProgressMinimumItem As ToolStripMenuItem
    Friend WithEvents ProgressIncreaseItem As ToolStripMenuItem
    Friend WithEvents ProgressDecreaseItem As ToolStripMenuItem
    Friend WithEvents ResetCommandItem As ToolStripMenuItem
    Friend WithEvents ModeOneItem As ToolStripMenuItem
    Friend WithEvents ModeTwoItem As ToolStripMenuItem
    Friend WithEvents ModeThreeItem As ToolStripMenuItem
    Friend WithEvents CycleModeItem As ToolStripMenuItem
    Friend WithEvents FirstPreset4Item As ToolStripMenuItem
    Friend WithEvents FirstPreset8Item As ToolStripMenuItem
    Friend WithEvents FirstPreset16Item As ToolStripMenuItem
    Friend WithEvents FirstPreset32Item As ToolStripMenuItem
    Friend WithEvents FirstPreset50Item As ToolStripMenuItem
    Friend WithEvents RefreshFirstPresetItem As ToolStripMenuItem
    Friend WithEvents SecondProgressMinimumItem As ToolStripMenuItem
    Friend WithEvents SecondProgressZeroItem As ToolStripMenuItem
    Friend WithEvents SecondProgressMaximumItem As ToolStripMenuItem
    Friend WithEvents SecondProgressIncreaseItem As ToolStripMenuItem
    Friend WithEvents SecondProgressDecreaseItem As ToolStripMenuItem
    Friend WithEvents SecondResetCommandItem As ToolStripMenuItem
    Friend WithEvents AltModeOneItem As ToolStripMenuItem
    Friend WithEvents AltModeTwoItem As ToolStripMenuItem
    Friend WithEvents AltModeThreeItem As ToolStripMenuItem
    Friend WithEvents CycleAltModeItem As ToolStripMenuItem
    Friend WithEvents SecondPreset4Item As ToolStripMenuItem
    Friend WithEvents SecondPreset8Item As ToolStripMenuItem
    Friend WithEvents SecondPreset16Item As ToolStripMenuItem
    Friend WithEvents SecondPreset32Item As ToolStripMenuItem
    Friend WithEvents SecondPreset50Item As ToolStripMenuItem
    Friend WithEvents RefreshSecondPresetItem As ToolStripMenuItem
    Friend WithEvents LockItem As ToolStripMenuItem
    Friend WithEvents ChangePasswordItem As ToolStripMenuItem
    Friend WithEvents DisplayTimer As Timer
    Friend WithEvents MainTimer As Timer
    Friend WithEvents Panel01 As Panel
    Friend WithEvents Panel02 As Panel
    Friend WithEvents Panel03 As Panel
    Friend WithEvents Panel04 As Panel
    Friend WithEvents Panel05 As Panel
    Friend WithEvents Panel06 As Panel
    Friend WithEvents Panel07 As Panel
    Friend WithEvents Panel08 As Panel
    Friend WithEvents Panel09 As Panel
    Friend WithEvents Panel10 As Panel
    Friend WithEvents Panel11 As Panel
    Friend WithEvents Panel12 As Panel
    Friend WithEvents Panel13 As Panel
    Friend WithEvents Panel14 As Panel
    Friend WithEvents Panel15 As Panel
    Friend WithEvents Panel16 As Panel
    Friend WithEvents Panel17 As Panel
    Friend WithEvents Panel18 As Panel
    Friend WithEvents Panel19 As Panel
    Friend WithEvents Panel20 As Panel
    Friend WithEvents Panel21 As Panel
    Friend WithEvents Panel22 As Panel
    Friend WithEvents Panel23 As Panel
    Friend WithEvents Panel24 As Panel
    Friend WithEvents Panel25 As Panel
    Friend WithEvents Panel26 As Panel
    Friend WithEvents Panel27 As Panel
    Friend WithEvents Panel28 As Panel
    Friend WithEvents Panel29 As Panel
    Friend WithEvents Panel30 As Panel
    Friend WithEvents Panel31 As Panel
    Friend WithEvents Panel32 As Panel
    Friend WithEvents Panel33 As Panel
    Friend WithEvents Panel34 As Panel
    Friend WithEvents Panel35 As Panel
    Friend WithEvents Panel36 As Panel
    Friend WithEvents Panel37 As Panel
    Friend WithEvents Panel38 As Panel
    Friend WithEvents Panel39 As Panel
    Friend WithEvents Panel40 As Panel
    Friend WithEvents Panel41 As Panel
    Friend WithEvents Panel42 As Panel
    Friend WithEvents Panel43 As Panel
    Friend WithEvents Panel44 As Panel
    Friend WithEvents Panel45 As Panel
    Friend WithEvents Panel46 As Panel
    Friend WithEvents Panel47 As Panel
    Friend WithEvents Panel48 As Panel
    Friend WithEvents Panel49 As Panel
    Friend WithEvents Panel50 As Panel
    Friend WithEvents Panel51 As Panel
    Friend WithEvents Panel52 As Panel
    Friend WithEvents Panel53 As Panel
    Friend WithEvents Panel54 As Panel
    Friend WithEvents Panel55 As Panel
    Friend WithEvents Panel56 As Panel
    Friend WithEvents Panel57 As Panel
    Friend WithEvents ឤᙉ As Label
    Friend WithEvents ឪᙉ As Label
    Friend WithEvents ឰᙉ As Label
    Friend WithEvents ghf As Label
    Friend WithEvents gih As Label
    Friend WithEvents gij As Label
    Friend WithEvents gik As Label
    Friend WithEvents gil As Label
    Friend WithEvents ᥘᙈ As Label
    Friend WithEvents gim As Label
    Friend WithEvents gin As Label
    Friend WithEvents ᥰᙈ As Label
    Friend WithEvents ᥞᙈ As Label
    Friend WithEvents ᥤᙈ As Label
    Friend WithEvents ᥪᙈ As Label
    Friend WithEvents ghn As Label
    Friend WithEvents ᤊᙄ As Label
    Friend WithEvents ᤄᙄ As Label
    Friend WithEvents ᣰᙄ As Label
    Friend WithEvents ghk As Label
    Friend WithEvents ᣒᙄ As Label
    Friend WithEvents ᢂᙃ As Label
    Friend WithEvents ᢾᙂ As Label
    Friend WithEvents ᤖᙄ As Label
    Friend WithEvents ghj As Label
    Friend WithEvents ᣤᙄ As Label
    Friend WithEvents gcz As Label
    Friend WithEvents gda As Label
    Friend WithEvents gdb As Label
    Friend WithEvents ឈᙈ As Label
    Friend WithEvents គᙈ As Label
    Friend WithEvents ណᙈ As Label
    Friend WithEvents បᙈ As Label
    Friend WithEvents ghq As Label
    Friend WithEvents ghr As Label
    Friend WithEvents ឬᙈ As Label
    Friend WithEvents ឲᙈ As Label
    Friend WithEvents ᥖᙉ As Label
    Friend WithEvents ᥨᙉ As Label
    Friend WithEvents ᥙᙉ As Label
    Friend WithEvents gdd As Label
    Friend WithEvents gde As Label
    Friend WithEvents gdf As Label
    Friend WithEvents gdk As Label
    Friend WithEvents ᤒᙉ As Label
    Friend WithEvents ᣠᙉ As Label
    Friend WithEvents ᤞᙉ As Label
    Friend WithEvents gdl As Label
    Friend WithEvents ᡢᙊ As Label
    Friend WithEvents ᡖᙊ As Label
    Friend WithEvents gdm As Label
    Friend WithEvents ᡊᙊ As Label
    Friend WithEvents ᡄᙊ As Label
    Friend WithEvents ᠪᙊ As Label
    Friend WithEvents gdn As Label
    Friend WithEvents gdq As Label
    Friend WithEvents gdp As Label
    Friend WithEvents gej As Label
    Friend WithEvents gek As Label
    Friend WithEvents gel As Label
    Friend WithEvents gem As Label
    Friend WithEvents gen As Label
    Friend WithEvents ᠾᙋ As Label
    Friend WithEvents geo As Label
    Friend WithEvents gep As Label
    Friend WithEvents ᠢᙋ As Label
    Friend WithEvents ᠨᙋ As Label
    Friend WithEvents ᠮᙋ As Label
    Friend WithEvents ᡂᙋ As Label
    Friend WithEvents ᝦᙘ As Label
    Friend WithEvents gfh As Label
    Friend WithEvents ᤀᙉ As Label
    Friend WithEvents gec As Label
    Friend WithEvents gdx As Label
    Friend WithEvents ᡎᙋ As Label
    Friend WithEvents ᡔᙋ As Label
    Friend WithEvents ᡚᙋ As Label
    Friend WithEvents ᡠᙋ As Label
    Friend WithEvents ᡦᙋ As Label
    Friend WithEvents ᡬᙋ As Label
    Friend WithEvents ᡲᙋ As Label
    Friend WithEvents geq As Label
    Friend WithEvents ᢘᙋ As Label
    Friend WithEvents ᢒᙋ As Label
    Friend WithEvents ᢀᙋ As Label
    Friend WithEvents ᢞᙋ As Label
    Friend WithEvents ᢪᙋ As Label
    Friend WithEvents ᢰᙋ As Label
    Friend WithEvents ᣄᙋ As Label
    Friend WithEvents ᣊᙋ As Label
    Friend WithEvents gew As Label
    Friend WithEvents ᣖᙋ As Label
    Friend WithEvents ᣙᙋ As Label
    Friend WithEvents ᣢᙋ As Label
    Friend WithEvents ᣨᙋ As Label
    Friend WithEvents ᣮᙋ As Label
    Friend WithEvents ᤂᙋ As Label
    Friend WithEvents ᤈᙋ As Label
    Friend WithEvents ᤔᙋ As Label
    Friend WithEvents ᤚᙋ As Label
    Friend WithEvents gex As Label
    Friend WithEvents gey As Label
    Friend WithEvents gez As Label
    Friend WithEvents gfa As Label
    Friend WithEvents gfb As Label
    Friend WithEvents ᥘᙋ As Label
    Friend WithEvents ᥒᙋ As Label
    Friend WithEvents gfc As Label
    Friend WithEvents ᥞᙋ As Label
    Friend WithEvents ᥤᙋ As Label
    Friend WithEvents ᥰᙋ As Label
    Friend WithEvents ᙄᙘ As Label
    Friend WithEvents ᙊᙘ As Label
    Friend WithEvents ᙾᙘ As Label
    Friend WithEvents ᙖᙘ As Label
    Friend WithEvents ᙙᙘ As Label
    Friend WithEvents ᙢᙘ As Label
    Friend WithEvents ᙨᙘ As Label
    Friend WithEvents gfd As Label
    Friend WithEvents ᝂᙘ As Label
    Friend WithEvents ᝈᙘ As Label
    Friend WithEvents ᝎᙘ As Label
    Friend WithEvents geh As Label
    Friend WithEvents ᝠᙘ As Label
    Friend WithEvents ᥢᙉ As Label
    Friend WithEvents gfy As Label
    Friend WithEvents ᙔᙊ As Label
    Friend WithEvents ᙠᙊ As Label
    Friend WithEvents ᙦᙊ As Label
    Friend WithEvents ᙚᙊ As Label
    Friend WithEvents ᙈᙊ As Label
    Friend WithEvents ᙂᙊ As Label
    Friend WithEvents ᣬᙉ As Label
    Friend WithEvents ᤆᙉ As Label
    Friend WithEvents ᤘᙉ As Label
    Friend WithEvents ᣲᙉ As Label
    Friend WithEvents gfv As Label
    Friend WithEvents ᙬᙊ As Label
    Friend WithEvents ᡙᙊ As Label
    Friend WithEvents ᠰᙊ As Label
    Friend WithEvents ᢎᙊ As Label
    Friend WithEvents ᢚᙊ As Label
    Friend WithEvents ᢠᙊ As Label
    Friend WithEvents ᢔᙊ As Label
    Friend WithEvents ᢂᙊ As Label
    Friend WithEvents ᡮᙊ As Label
    Friend WithEvents gff As Label
    Friend WithEvents gfg As Label
    Friend WithEvents gfi As Label
    Friend WithEvents gfu As Label
    Friend WithEvents ᠤᙊ As Label
    Friend WithEvents ᢦᙊ As Label
    Friend WithEvents ឬᙋ As Label
    Friend WithEvents ger As Label
    Friend WithEvents ឲᙋ As Label
    Friend WithEvents បᙋ As Label
    Friend WithEvents ហᙋ As Label
    Friend WithEvents TrackLabel179 As Label
    Friend WithEvents TrackLabel180 As Label
    Friend WithEvents TrackLabel181 As Label
    Friend WithEvents TrackLabel182 As Label
    Friend WithEvents TrackLabel183 As Label
    Friend WithEvents TrackLabel184 As Label
    Friend WithEvents TrackLabel185 As Label
    Friend WithEvents TrackLabel186 As Label
    Friend WithEvents TrackLabel187 As Label
    Friend WithEvents TrackLabel188 As Label
    Friend WithEvents TrackLabel189 As Label
    Friend WithEvents TrackLabel190 As Label
    Friend WithEvents TrackLabel191 As Label
    Friend WithEvents TrackLabel192 As Label
    Friend WithEvents TrackLabel193 As Label
    Friend WithEvents TrackLabel194 As Label
    Friend WithEvents TrackLabel195 As Label
    Friend WithEvents TrackLabel197 As Label
    Friend WithEvents TrackLabel198 As Label
    Friend WithEvents TrackLabel199 As Label
    Friend WithEvents TrackLabel200 As Label
    Friend WithEvents TrackLabel201 As Label
    Friend WithEvents TrackLabel202 As Label
    Friend WithEvents TrackLabel203 As Label
    Friend WithEvents TrackLabel204 As Label
    Friend WithEvents TrackLabel205 As Label
    Friend WithEvents TrackLabel206 As Label
    Friend WithEvents TrackLabel207 As Label
    Friend WithEvents TrackLabel208 As Label
    Friend WithEvents TrackLabel209 As Label
    Friend WithEvents TrackLabel210 As Label
    Friend WithEvents MiniPlayerButton1 As Button
    Friend WithEvents MiniPlayerButton2 As Button
    Friend WithEvents TrackLabel213 As Label
    Friend WithEvents MiniPlayerMenuItem1 As ToolStripMenuItem
    Friend WithEvents MiniPlayerMenuItem2 As ToolStripMenuItem
    Friend WithEvents BrowseMenuItem1 As ToolStripMenuItem
    Friend WithEvents DetailsMenuItem1 As ToolStripMenuItem
    Friend WithEvents BrowseMenuItem2 As ToolStripMenuItem
    Friend WithEvents DetailsMenuItem2 As ToolStripMenuItem
    Friend WithEvents VolumeMinMenuItem As ToolStripMenuItem
    Friend WithEvents VolumeMaxMenuItem As ToolStripMenuItem
    Friend WithEvents VolumeUpMenuItem As ToolStripMenuItem
    Friend WithEvents VolumeDownMenuItem As ToolStripMenuItem
    Friend WithEvents PositionMinMenuItem As ToolStripMenuItem
    Friend WithEvents PositionMaxMenuItem As ToolStripMenuItem
    Friend WithEvents PositionUpMenuItem As ToolStripMenuItem
    Friend WithEvents PositionDownMenuItem As ToolStripMenuItem
    Friend WithEvents FirstSlotForwardButton As Button
    Friend WithEvents FirstSlotBackButton As Button
    Friend WithEvents SecondSlotForwardButton As Button
    Friend WithEvents SecondSlotBackButton As Button
    Friend WithEvents ProgressMinMenuItem As ToolStripMenuItem
    Friend WithEvents ProgressZeroMenuItem As ToolStripMenuItem
    Friend WithEvents ProgressMaxMenuItem As ToolStripMenuItem
    Friend WithEvents ProgressUpMenuItem As ToolStripMenuItem
    Friend WithEvents ProgressDownMenuItem As ToolStripMenuItem
    Friend WithEvents ProgressResetMenuItem As ToolStripMenuItem
    Friend WithEvents ModeOneMenuItem As ToolStripMenuItem
    Friend WithEvents ModeTwoMenuItem As ToolStripMenuItem
    Friend WithEvents ModeThreeMenuItem As ToolStripMenuItem
    Friend WithEvents CycleModeMenuItem As ToolStripMenuItem
    Friend WithEvents FirstPreset4MenuItem As ToolStripMenuItem
    Friend WithEvents FirstPreset8MenuItem As ToolStripMenuItem
    Friend WithEvents FirstPreset16MenuItem As ToolStripMenuItem
    Friend WithEvents FirstPreset32MenuItem As ToolStripMenuItem
    Friend WithEvents FirstPreset50MenuItem As ToolStripMenuItem
    Friend WithEvents RefreshFirstPresetMenuItem As ToolStripMenuItem
    Friend WithEvents SecondProgressMinMenuItem As ToolStripMenuItem
    Friend WithEvents SecondProgressZeroMenuItem As ToolStripMenuItem
    Friend WithEvents SecondProgressMaxMenuItem As ToolStripMenuItem
    Friend WithEvents SecondProgressUpMenuItem As ToolStripMenuItem
    Friend WithEvents SecondProgressDownMenuItem As ToolStripMenuItem
    Friend WithEvents SecondProgressResetMenuItem As ToolStripMenuItem
    Friend WithEvents AltModeOneMenuItem As ToolStripMenuItem
    Friend WithEvents AltModeTwoMenuItem As ToolStripMenuItem
    Friend WithEvents AltModeThreeMenuItem As ToolStripMenuItem
    Friend WithEvents CycleAltModeMenuItem As ToolStripMenuItem
    Friend WithEvents SecondPreset4MenuItem As ToolStripMenuItem
    Friend WithEvents SecondPreset8MenuItem As ToolStripMenuItem
    Friend WithEvents SecondPreset16MenuItem As ToolStripMenuItem
    Friend WithEvents SecondPreset32MenuItem As ToolStripMenuItem
    Friend WithEvents SecondPreset50MenuItem As ToolStripMenuItem
    Friend WithEvents RefreshSecondPresetMenuItem As ToolStripMenuItem
    Friend WithEvents DetailsButton1 As Button
    Friend WithEvents DetailsButton2 As Button
    Friend WithEvents BrowseButton1 As Button
    Friend WithEvents RepeatButton As Button
    Friend WithEvents OpenFilesButton As Button
    Friend WithEvents RewindMenuItem2 As ToolStripMenuItem
    Friend WithEvents CueMenuItem2 As ToolStripMenuItem
    Friend WithEvents PauseDeckMenuItem1 As ToolStripMenuItem
    Friend WithEvents StopDeckMenuItem1 As ToolStripMenuItem
    Friend WithEvents FirstLoadProgressBar As ProgressBar
    Friend WithEvents RewindButton1 As Button
    Friend WithEvents CueButton1 As Button
    Friend WithEvents JumpToEndButton1 As Button
    Friend WithEvents PlayButton1 As Button
    Friend WithEvents PauseButton1 As Button
    Friend WithEvents StopButton1 As Button
    Friend WithEvents ResetButton1 As Button
    Friend WithEvents OutputDeviceButton1 As Button
    Friend WithEvents RewindButton2 As Button
    Friend WithEvents CueButton2 As Button
    Friend WithEvents PreviousButton1 As Button
    Friend WithEvents NextButton1 As Button
    Friend WithEvents OpenFilesButton1 As Button
    Friend WithEvents RepeatButton1 As Button
    Friend WithEvents PlaylistDropTarget00 As Label
    Friend WithEvents LibraryDropTarget01 As Label
    Friend WithEvents LibraryDropTarget04 As Label
    Friend WithEvents LibraryDropTarget05 As Label
    Friend WithEvents PlaylistDropTarget01 As Label
    Friend WithEvents PlaylistDropTarget02 As Label
    Friend WithEvents PlaylistDropTarget03 As Label
    Friend WithEvents PlaylistDropTarget04 As Label
    Friend WithEvents PlaylistDropTarget05 As Label
    Friend WithEvents PlaylistDropTarget06 As Label
    Friend WithEvents PlaylistDropTarget08 As Label
    Friend WithEvents PlaylistDropTarget09 As Label
    Friend WithEvents PlaylistDropTarget10 As Label
    Friend WithEvents LibraryDropTarget10 As Label
    Friend WithEvents LibraryDropTarget12 As Label
    Friend WithEvents LibraryDropTarget15 As Label
    Friend WithEvents LibraryDropTarget17 As Label
    Friend WithEvents LibraryDropTarget18 As Label
    Friend WithEvents LibraryDropTarget21 As Label
    Friend WithEvents LibraryDropTarget22 As Label
    Friend WithEvents LibraryDropTarget23 As Label
    Friend WithEvents LibraryDropTarget24 As Label
    Friend WithEvents LibraryDropTarget25 As Label
    Friend WithEvents LibraryDropTarget26 As Label
    Friend WithEvents LibraryDropTarget27 As Label
    Friend WithEvents LibraryDropTarget28 As Label
    Friend WithEvents LibraryDropTarget29 As Label
    Friend WithEvents PlaylistDropTarget11 As Label
    Friend WithEvents PlaylistDropTarget12 As Label
    Friend WithEvents PlaylistDropTarget13 As Label
    Friend WithEvents QueueDropList As ListBox
    Friend WithEvents DropPanel1 As Panel
    Friend WithEvents DropPanel2 As Panel
    Friend WithEvents DropPanel3 As Panel
    Friend WithEvents DropPanel4 As Panel
    Friend WithEvents DropPanel5 As Panel
    Friend WithEvents DropPanel6 As Panel
    Friend WithEvents DropPanel7 As Panel
    Friend WithEvents DropPanel8 As Panel
    Friend WithEvents DropPanel9 As Panel
    Friend WithEvents DropPanel10 As Panel
    Friend WithEvents DropPanel11 As Panel
    Friend WithEvents DropPanel12 As Panel
    Friend WithEvents DropPanel13 As Panel
    Friend WithEvents DropPanel14 As Panel
    Friend WithEvents DropPanel15 As Panel
    Friend WithEvents DropPanel16 As Panel
    Friend WithEvents LibraryDropPanel1 As Panel
    Friend WithEvents LibraryDropPanel2 As Panel
    Friend WithEvents LibraryDropPanel3 As Panel
    Friend WithEvents LibraryDropPanel4 As Panel
    Friend WithEvents LibraryDropPanel5 As Panel
    Friend WithEvents DetectStart1Button As Button
    Friend WithEvents SetStart1Button As Button
    Friend WithEvents ResetStart1Button As Button
    Friend WithEvents SetEnd1Button As Button
    Friend WithEvents ClearEnd1Button As Button
    Friend WithEvents DetectEnd1Button As Button
    Friend WithEvents SetFade1Button As Button
    Friend WithEvents ResetFade1Button As Button
    Friend WithEvents DetectStart2Button As Button
    Friend WithEvents SetStart2Button As Button
    Friend WithEvents ResetStart2Button As Button
    Friend WithEvents SetEnd2Button As Button
    Friend WithEvents ClearEnd2Button As Button
    Friend WithEvents DetectEnd2Button As Button
    Friend WithEvents SetFade2Button As Button
    Friend WithEvents ResetFade2Button As Button
    Friend WithEvents TrackInfo1Button As Button
    Friend WithEvents TrackInfo2Button As Button
    Friend WithEvents TrackInfo1MenuItem As ToolStripMenuItem
    Friend WithEvents ClearStart1Button As Button
    Friend WithEvents ClearFade1Button As Button
    Friend WithEvents ClearStart2Button As Button
    Friend WithEvents ClearFade2Button As Button
    Friend WithEvents DetectBoth1Button As Button
    Friend WithEvents DetectBoth2Button As Button
    Friend WithEvents DetectStart1MenuItem As ToolStripMenuItem
    Friend WithEvents SetStart1MenuItem As ToolStripMenuItem
    Friend WithEvents ResetStart1MenuItem As ToolStripMenuItem
    Friend WithEvents ClearStart1MenuItem As ToolStripMenuItem
    Friend WithEvents DetectStart2MenuItem As ToolStripMenuItem
    Friend WithEvents SetStart2MenuItem As ToolStripMenuItem
    Friend WithEvents ResetStart2MenuItem As ToolStripMenuItem
    Friend WithEvents ClearStart2MenuItem As ToolStripMenuItem
    Friend WithEvents SetEnd1MenuItem As ToolStripMenuItem
    Friend WithEvents ClearEnd1MenuItem As ToolStripMenuItem
    Friend WithEvents SetEnd2MenuItem As ToolStripMenuItem
    Friend WithEvents ClearEnd2MenuItem As ToolStripMenuItem
    Friend WithEvents DetectEnd1MenuItem As ToolStripMenuItem
    Friend WithEvents SetFade1MenuItem As ToolStripMenuItem
    Friend WithEvents ResetFade1MenuItem As ToolStripMenuItem
    Friend WithEvents ClearFade1MenuItem As ToolStripMenuItem
    Friend WithEvents DetectEnd2MenuItem As ToolStripMenuItem
    Friend WithEvents ToggleSlotMenuItem As ToolStripMenuItem
    Friend WithEvents MarkAllMenuItem As ToolStripMenuItem
    Friend WithEvents UnmarkAllMenuItem As ToolStripMenuItem
    Friend WithEvents InvertAllMenuItem As ToolStripMenuItem
    Friend WithEvents MarkAllButton As Button
    Friend WithEvents UnmarkAllButton As Button
    Friend WithEvents InvertAllButton As Button
    Friend WithEvents MarkColumnMenuItem As ToolStripMenuItem
    Friend WithEvents MarkRowMenuItem As ToolStripMenuItem
    Friend WithEvents SetRowCountMenuItem As ToolStripMenuItem
    Friend WithEvents AddRowMenuItem As ToolStripMenuItem
    Friend WithEvents RemoveRowMenuItem As ToolStripMenuItem
    Friend WithEvents SetColumnCountMenuItem As ToolStripMenuItem
    Friend WithEvents AddColumnMenuItem As ToolStripMenuItem
    Friend WithEvents RemoveColumnMenuItem As ToolStripMenuItem
    Friend WithEvents MasterTrackBar As TrackBar
    Friend WithEvents RenamePageMenuItem As ToolStripMenuItem
    Friend WithEvents AuxiliaryButton As Button
    Friend WithEvents AuxiliaryMenuItem As ToolStripMenuItem
    Friend WithEvents PlaySlot0_1Item As ToolStripMenuItem
    Friend WithEvents PlaySlot0_2Item As ToolStripMenuItem
    Friend WithEvents PlaySlot0_3Item As ToolStripMenuItem
    Friend WithEvents PlaySlot0_4Item As ToolStripMenuItem
    Friend WithEvents PlaySlot0_5Item As ToolStripMenuItem
    Friend WithEvents PlaySlot0_6Item As ToolStripMenuItem
    Friend WithEvents PlaySlot0_7Item As ToolStripMenuItem
    Friend WithEvents PlaySlot0_8Item As ToolStripMenuItem
    Friend WithEvents PlaySlot0_9Item As ToolStripMenuItem
    Friend WithEvents PlaySlot0_10Item As ToolStripMenuItem
    Friend WithEvents PlaySlot0_11Item As ToolStripMenuItem
    Friend WithEvents PlaySlot1_0Item As ToolStripMenuItem
    Friend WithEvents PlaySlot1_1Item As ToolStripMenuItem
    Friend WithEvents PlaySlot1_2Item As ToolStripMenuItem
    Friend WithEvents PlaySlot1_3Item As ToolStripMenuItem
    Friend WithEvents PlaySlot1_4Item As ToolStripMenuItem
    Friend WithEvents PlaySlot1_5Item As ToolStripMenuItem
    Friend WithEvents PlaySlot1_6Item As ToolStripMenuItem
    Friend WithEvents PlaySlot1_7Item As ToolStripMenuItem
    Friend WithEvents PlaySlot1_8Item As ToolStripMenuItem
    Friend WithEvents PlaySlot1_9Item As ToolStripMenuItem
    Friend WithEvents PlaySlot1_10Item As ToolStripMenuItem
    Friend WithEvents PlaySlot1_11Item As ToolStripMenuItem
    Friend WithEvents PlaySlot2_0Item As ToolStripMenuItem
    Friend WithEvents PlaySlot2_1Item As ToolStripMenuItem
    Friend WithEvents PlaySlot2_2Item As ToolStripMenuItem
    Friend WithEvents PlaySlot2_3Item As ToolStripMenuItem
    Friend WithEvents PlaySlot2_4Item As ToolStripMenuItem
    Friend WithEvents PlaySlot2_5Item As ToolStripMenuItem
    Friend WithEvents PlaySlot2_6Item As ToolStripMenuItem
    Friend WithEvents PlaySlot2_7Item As ToolStripMenuItem
    Friend WithEvents PlaySlot2_8Item As ToolStripMenuItem
    Friend WithEvents PlaySlot2_9Item As ToolStripMenuItem
    Friend WithEvents PlaySlot2_10Item As ToolStripMenuItem
    Friend WithEvents PlaySlot2_11Item As ToolStripMenuItem
    Friend WithEvents PlaySlot3_0Item As ToolStripMenuItem
    Friend WithEvents PlaySlot3_1Item As ToolStripMenuItem
    Friend WithEvents PlaySlot3_2Item As ToolStripMenuItem
    Friend WithEvents PlaySlot3_3Item As ToolStripMenuItem
    Friend WithEvents PlaySlot3_4Item As ToolStripMenuItem
    Friend WithEvents PlaySlot3_5Item As ToolStripMenuItem
    Friend WithEvents PlaySlot3_6Item As ToolStripMenuItem
    Friend WithEvents PlaySlot3_7Item As ToolStripMenuItem
    Friend WithEvents PlaySlot3_8Item As ToolStripMenuItem
    Friend WithEvents PlaySlot3_9Item As ToolStripMenuItem
    Friend WithEvents PlaySlot3_10Item As ToolStripMenuItem
    Friend WithEvents PlaySlot3_11Item As ToolStripMenuItem
    Friend WithEvents PlaySlot4_0Item As ToolStripMenuItem
    Friend WithEvents PlaySlot4_1Item As ToolStripMenuItem
    Friend WithEvents PlaySlot4_2Item As ToolStripMenuItem
    Friend WithEvents PlaySlot4_3Item As ToolStripMenuItem
    Friend WithEvents PlaySlot4_4Item As ToolStripMenuItem
    Friend WithEvents PlaySlot4_5Item As ToolStripMenuItem
    Friend WithEvents PlaySlot4_6Item As ToolStripMenuItem
    Friend WithEvents PlaySlot4_7Item As ToolStripMenuItem
    Friend WithEvents PlaySlot4_8Item As ToolStripMenuItem
    Friend WithEvents PlaySlot4_9Item As ToolStripMenuItem
    Friend WithEvents PlaySlot4_10Item As ToolStripMenuItem
    Friend WithEvents PlaySlot4_11Item As ToolStripMenuItem
    Friend WithEvents ClearTabButton As Button
    Friend WithEvents NextTabButton As Button
    Friend WithEvents PreviousTabButton As Button
    Friend WithEvents ReplaceTextsItem As ToolStripMenuItem
    Friend WithEvents AddFileItem As ToolStripMenuItem
    Friend WithEvents DeleteSlotItem As ToolStripMenuItem
    Friend WithEvents ClearRowItem As ToolStripMenuItem
    Friend WithEvents ClearColumnItem As ToolStripMenuItem
    Friend WithEvents ClearTabItem As ToolStripMenuItem
    Friend WithEvents bwSaveState As System.ComponentModel.BackgroundWorker
    Friend WithEvents ImgDetailsRecordMediaSkipRight1s As ToolStripMenuItem
    Friend WithEvents ImgDetailsRecordMediaSkipLeft100ms As ToolStripMenuItem
    Friend WithEvents ImgDetailsRecordMediaSkipRight100ms As ToolStripMenuItem
    Friend WithEvents ImgDetailsRecordVolUpFast As ToolStripMenuItem
    Friend WithEvents ImgDetailsRecordVolDownFast As ToolStripMenuItem
    Friend WithEvents ImgDetailsRecordVolUpBig As ToolStripMenuItem
    Friend WithEvents ImgDetailsRecordVolDownBig As ToolStripMenuItem
    Friend WithEvents ImgDetailsRecordVolUp As ToolStripMenuItem
    Friend WithEvents ImgDetailsRecordVolDown As ToolStripMenuItem
    Friend WithEvents ImgDetailsRecordVolDownSmall As ToolStripMenuItem
    Friend WithEvents ImgDetailsRecordVolUpSmall As ToolStripMenuItem
    Friend WithEvents ImgDetailsRecordVolDownStep As ToolStripMenuItem
    Friend WithEvents ImgDetailsRecordVolUpStep As ToolStripMenuItem
    Friend WithEvents ImgDetailsRecordVolDownSilent As ToolStripMenuItem
    Friend WithEvents ImgDetailsRecordVolSilent As ToolStripMenuItem
    Friend WithEvents ImgDetailsRecordVolNormal As ToolStripMenuItem
    Friend WithEvents ImgDetailsRecordVolMaximum As ToolStripMenuItem
    Friend WithEvents OnTweakTimerRec As Timer
    Friend WithEvents DJ_MIXER1 As ToolStripMenuItem
    Friend WithEvents DJ_MIXER2 As ToolStripMenuItem
    Friend WithEvents DJ_MIXER3 As ToolStripMenuItem
    Friend WithEvents DJ_MIXER4 As ToolStripMenuItem
    Friend WithEvents DJ_MIXER5 As ToolStripMenuItem
    Friend WithEvents DJ_MIXER6 As ToolStripMenuItem
    Friend WithEvents DJ_MIXER7 As ToolStripMenuItem
    Friend WithEvents DJ_MIXER8 As ToolStripMenuItem
    Friend WithEvents DJ_MIXER9 As ToolStripMenuItem
    Friend WithEvents DJ_MIXER10 As ToolStripMenuItem
    Friend WithEvents Volume0MenuItem As ToolStripMenuItem
    Friend WithEvents Volume5MenuItem As ToolStripMenuItem
    Friend WithEvents Volume10MenuItem As ToolStripMenuItem
    Friend WithEvents Volume20MenuItem As ToolStripMenuItem
    Friend WithEvents Volume30MenuItem As ToolStripMenuItem
    Friend WithEvents EnableModeMenuItem As ToolStripMenuItem
    Friend WithEvents Mode0MenuItem As ToolStripMenuItem
    Friend WithEvents Mode2MenuItem As ToolStripMenuItem
    Friend WithEvents Mode4MenuItem As ToolStripMenuItem
    Friend WithEvents Mode6MenuItem As ToolStripMenuItem
    Friend WithEvents Mode8MenuItem As ToolStripMenuItem
    Friend WithEvents Mode10MenuItem As ToolStripMenuItem
    Friend WithEvents EnableModeSubMenuItem As ToolStripMenuItem
    Friend WithEvents PrimaryIndexMenu As ToolStripMenuItem
    Friend WithEvents SecondaryIndexMenu As ToolStripMenuItem
    Friend WithEvents DJ_MIXER1_TRACKBARZERO As Button
    Friend WithEvents DJ_MIXER1_TRACKBARMAXIMUM As Button
    Friend WithEvents DJ_MIXER1_TRACKBARTENUP As Button
    Friend WithEvents DJ_MIXER1_TRACKBARTENDOWN As Button
    Friend WithEvents Level10MenuItem As ToolStripMenuItem
    Friend WithEvents Level20MenuItem As ToolStripMenuItem
    Friend WithEvents Level30MenuItem As ToolStripMenuItem
    Friend WithEvents Level40MenuItem As ToolStripMenuItem
    Friend WithEvents Level50MenuItem As ToolStripMenuItem
    Friend WithEvents Level60MenuItem As ToolStripMenuItem
    Friend WithEvents Level70MenuItem As ToolStripMenuItem
    Friend WithEvents Level80MenuItem As ToolStripMenuItem
    Friend WithEvents Level90MenuItem As ToolStripMenuItem
    Friend WithEvents Level100MenuItem As ToolStripMenuItem
    Friend WithEvents SecondLevel0MenuItem As ToolStripMenuItem
    Friend WithEvents SecondLevel10MenuItem As ToolStripMenuItem
    Friend WithEvents SecondLevel20MenuItem As ToolStripMenuItem
    Friend WithEvents SecondLevel30MenuItem As ToolStripMenuItem
    Friend WithEvents SecondLevel40MenuItem As ToolStripMenuItem
    Friend WithEvents SecondLevel50MenuItem As ToolStripMenuItem
    Friend WithEvents SecondLevel60MenuItem As ToolStripMenuItem
    Friend WithEvents SecondLevel70MenuItem As ToolStripMenuItem
    Friend WithEvents SecondLevel80MenuItem As ToolStripMenuItem
    Friend WithEvents SecondLevel90MenuItem As ToolStripMenuItem
    Friend WithEvents SecondLevel100MenuItem As ToolStripMenuItem
    Friend WithEvents ConfirmLevel0MenuItem As ToolStripMenuItem
    Friend WithEvents ConfirmLevel10MenuItem As ToolStripMenuItem
    Friend WithEvents ConfirmLevel20MenuItem As ToolStripMenuItem
    Friend WithEvents ConfirmLevel30MenuItem As ToolStripMenuItem
    Friend WithEvents ConfirmLevel40MenuItem As ToolStripMenuItem
    Friend WithEvents ConfirmLevel50MenuItem As ToolStripMenuItem
    Friend WithEvents ConfirmLevel60MenuItem As ToolStripMenuItem
    Friend WithEvents ConfirmLevel70MenuItem As ToolStripMenuItem
    Friend WithEvents ConfirmLevel80MenuItem As ToolStripMenuItem
    Friend WithEvents ConfirmLevel90MenuItem As ToolStripMenuItem
    Friend WithEvents Deck1ProgressBar As ProgressBar
    Friend WithEvents Deck1ScrollLabel As Label
    Friend WithEvents Deck1StatusLabel As Label
    Friend WithEvents Deck1TimeLeftLabel As Label
    Friend WithEvents Deck1RemainingLabel As Label
    Friend WithEvents Deck1PercentLabel As Label
    Friend WithEvents Deck1PositionLabel As Label
    Friend WithEvents Deck1PlayButton As Button
    Friend WithEvents Deck1StartFadeButton As Button
    Friend WithEvents Deck1EndButton As Button
    Friend WithEvents Deck1CueButton As Button
    Friend WithEvents gcu As OpenFileDialog
    Friend WithEvents OpenDialog As OpenFileDialog
    Friend WithEvents OpenDeckFileDialog As OpenFileDialog
    Friend WithEvents ExportSaveDialog As SaveFileDialog
    Friend WithEvents ᥔᙃ As SaveFileDialog
    Friend WithEvents gcs As FolderBrowserDialog
    Friend WithEvents RecordFolderDialog As FolderBrowserDialog
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents TrayIcon As NotifyIcon
    Friend WithEvents gcp As NotifyIcon
    Friend WithEvents OptionCheckBox As CheckBox
    Friend WithEvents OptionCheckBox1 As CheckBox
    Friend WithEvents OptionCheckBox2 As CheckBox
    Friend WithEvents OptionCheckBox3 As CheckBox
    Friend WithEvents SecondOptionCheckBox As CheckBox
    Friend WithEvents FlagCheckBox As CheckBox
    Friend WithEvents AutoNextCheckBox As CheckBox
    Friend WithEvents chkPlayPrev As CheckBox
    Friend WithEvents ADCopyTextCommand As CheckBox
    Friend WithEvents StoredItemsMenuItem As ToolStripMenuItem
    Friend WithEvents gcr As ToolStripMenuItem
    Friend WithEvents PositionButton As Button
    Friend WithEvents IndexButton As Button
    Friend WithEvents CounterButton1 As Button
    Friend WithEvents rs_open_mp3_filename As ToolStripStatusLabel
    Friend WithEvents FinishTimeLabel As Label
    Friend WithEvents PlayProgressBar As ProgressBar
    Friend WithEvents MainToolTip As ToolTip
    Friend WithEvents DeckGroupBox As GroupBox
    Friend WithEvents CoverArtPicture As PictureBox
    Friend WithEvents PlayerPanel As Panel
    Friend WithEvents ShortcutMenuItem1 As ToolStripMenuItem
    Friend WithEvents LockableGroupBox1 As GroupBox
    Friend WithEvents ShortcutMenuItem2 As ToolStripMenuItem
    Friend WithEvents LockableGroupBox2 As GroupBox
    Friend WithEvents ShortcutMenuItem3 As ToolStripMenuItem
    Friend WithEvents LockableGroupBox3 As GroupBox
    Friend WithEvents ShortcutMenuItem4 As ToolStripMenuItem
    Friend WithEvents LockableGroupBox4 As GroupBox
    Friend WithEvents ShortcutMenuItem5 As ToolStripMenuItem
    Friend WithEvents LockableGroupBox5 As GroupBox
    Friend WithEvents LockableMenuItem1 As ToolStripMenuItem
    Friend WithEvents LockableMenuItem2 As ToolStripMenuItem
    Friend WithEvents LockableMenuItem3 As ToolStripMenuItem
    Friend WithEvents LockableMenuItem4 As ToolStripMenuItem
    Friend WithEvents LockableMenuItem5 As ToolStripMenuItem
    Friend WithEvents LockableMenuItem6 As ToolStripMenuItem
    Friend WithEvents LockableMenuItem7 As ToolStripMenuItem
    Friend WithEvents LockableMenuItem8 As ToolStripMenuItem
    Friend WithEvents LockableMenuItem9 As ToolStripMenuItem
    Friend WithEvents LockableMenuItem10 As ToolStripMenuItem
    Friend WithEvents PlayPauseButton As Button
    Friend WithEvents CueButton As Button
    Friend WithEvents QuitButton As Button
    Friend WithEvents SaveDeckButton As Button
    Friend WithEvents LogToggleButton As Button
    Friend WithEvents CrossBpmButton As Button
    Friend WithEvents BpmDiffButton As Button
    Friend WithEvents PlayResetButton As Button
    Friend WithEvents PlayQueueButton As Button
    Friend WithEvents LoadTrackButton As Button
    Friend WithEvents FadePlayButton As Button
    Friend WithEvents PcdjTrackButton As Button
    Friend WithEvents ShowDeckButton As Button
    Friend WithEvents PlayPauseMenuItem As ToolStripMenuItem
    Friend WithEvents QuitMenuItem As ToolStripMenuItem
    Friend WithEvents SaveDeckMenuItem As ToolStripMenuItem
    Friend WithEvents LogToggleMenuItem As ToolStripMenuItem
    Friend WithEvents CrossBpmMenuItem As ToolStripMenuItem
    Friend WithEvents BpmDiffMenuItem As ToolStripMenuItem
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents DeckPanel2 As Panel

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm3))
        Me._components = New System.ComponentModel.Container()
        Me.Preset0MenuItem = New ToolStripMenuItem()
        Me.Preset10MenuItem = New ToolStripMenuItem()
        Me.Preset20MenuItem = New ToolStripMenuItem()
        Me.Preset30MenuItem = New ToolStripMenuItem()
        Me.Preset40MenuItem = New ToolStripMenuItem()
        Me.Preset50MenuItem = New ToolStripMenuItem()
        Me.Preset60MenuItem = New ToolStripMenuItem()
        Me.Preset70MenuItem = New ToolStripMenuItem()
        Me.Preset80MenuItem = New ToolStripMenuItem()
        Me.Preset90MenuItem = New ToolStripMenuItem()
        Me.Step5MenuItem = New ToolStripMenuItem()
        Me.Step10MenuItem = New ToolStripMenuItem()
        Me.Step15MenuItem = New ToolStripMenuItem()
        Me.Step20MenuItem = New ToolStripMenuItem()
        Me.Step25MenuItem = New ToolStripMenuItem()
        Me.Step30MenuItem = New ToolStripMenuItem()
        Me.Step35MenuItem = New ToolStripMenuItem()
        Me.Step40MenuItem = New ToolStripMenuItem()
        Me.Step45MenuItem = New ToolStripMenuItem()
        Me.Step50MenuItem = New ToolStripMenuItem()
        Me.Step5bMenuItem = New ToolStripMenuItem()
        Me.Step10bMenuItem = New ToolStripMenuItem()
        Me.Step15bMenuItem = New ToolStripMenuItem()
        Me.Step20bMenuItem = New ToolStripMenuItem()
        Me.Step25bMenuItem = New ToolStripMenuItem()
        Me.Step30bMenuItem = New ToolStripMenuItem()
        Me.Step35bMenuItem = New ToolStripMenuItem()
        Me.Step40bMenuItem = New ToolStripMenuItem()
        Me.Step45bMenuItem = New ToolStripMenuItem()
        Me.Step50bMenuItem = New ToolStripMenuItem()
        Me.SetValueMenuItem = New ToolStripMenuItem()
        Me.EditItemMenuItem = New ToolStripMenuItem()
        Me.BrowseFolderMenuItem = New ToolStripMenuItem()
        Me.EditTextMenuItem = New ToolStripMenuItem()
        Me.EditNumberMenuItem = New ToolStripMenuItem()
        Me.GenericMenuItem = New ToolStripMenuItem()
        Me.CountSelectedMenuItem = New ToolStripMenuItem()
        Me.MoveUpMenuItem = New ToolStripMenuItem()
        Me.MoveDownMenuItem = New ToolStripMenuItem()
        Me.MoveToTopMenuItem = New ToolStripMenuItem()
        Me.MoveToBottomMenuItem = New ToolStripMenuItem()
        Me.RemoveSelectedMenuItem = New ToolStripMenuItem()
        Me.QueueToDecksMenuItem = New ToolStripMenuItem()
        Me.RefreshInfoMenuItem = New ToolStripMenuItem()
        Me.MoveToListMenuItem = New ToolStripMenuItem()
        Me.DeleteFilesMenuItem = New ToolStripMenuItem()
        Me.QueueToDeckAMenuItem = New ToolStripMenuItem()
        Me.QueueToDeckBMenuItem = New ToolStripMenuItem()
        Me.RenameMenuItem = New ToolStripMenuItem()
        Me.IntervalMenuItem = New ToolStripMenuItem()
        Me.ModeAMenuItem = New ToolStripMenuItem()
        Me.ModeBMenuItem = New ToolStripMenuItem()
        Me.SetStyleMenuItem = New ToolStripMenuItem()
        Me.ApplyStyleOnceMenuItem = New ToolStripMenuItem()
        Me.FontSizeMenuItem = New ToolStripMenuItem()
        Me.ListOption1MenuItem = New ToolStripMenuItem()
        Me.ListOption2MenuItem = New ToolStripMenuItem()
        Me.ListOption3MenuItem = New ToolStripMenuItem()
        Me.ListOption4MenuItem = New ToolStripMenuItem()
        Me.ListOption5MenuItem = New ToolStripMenuItem()
        Me.ListOption6MenuItem = New ToolStripMenuItem()
        Me.ListOption7MenuItem = New ToolStripMenuItem()
        Me.ListOption8MenuItem = New ToolStripMenuItem()
        Me.ListOption9MenuItem = New ToolStripMenuItem()
        Me.ListOption10MenuItem = New ToolStripMenuItem()
        Me.ListOption11MenuItem = New ToolStripMenuItem()
        Me.ListOption12MenuItem = New ToolStripMenuItem()
        Me.ListOption13MenuItem = New ToolStripMenuItem()
        Me.ListOption14MenuItem = New ToolStripMenuItem()
        Me.ListOption15MenuItem = New ToolStripMenuItem()
        Me.ListMode0MenuItem = New ToolStripMenuItem()
        Me.ListMode1MenuItem = New ToolStripMenuItem()
        Me.ListMode2MenuItem = New ToolStripMenuItem()
        Me.ListMode3MenuItem = New ToolStripMenuItem()
        Me.ListMode4MenuItem = New ToolStripMenuItem()
        Me.ListMode5MenuItem = New ToolStripMenuItem()
        Me.ListMode6MenuItem = New ToolStripMenuItem()
        Me.ListMode7MenuItem = New ToolStripMenuItem()
        Me.ListMode8MenuItem = New ToolStripMenuItem()
        Me.ListMode9MenuItem = New ToolStripMenuItem()
        Me.ListMode10MenuItem = New ToolStripMenuItem()
        Me.ListMode11MenuItem = New ToolStripMenuItem()
        Me.ListMode12MenuItem = New ToolStripMenuItem()
        Me.ListMode13MenuItem = New ToolStripMenuItem()
        Me.ListMode14MenuItem = New ToolStripMenuItem()
        Me.ListMode15MenuItem = New ToolStripMenuItem()
        Me.BackgroundSelectionButton = New Button()
        Me.EmptyListOperationButton = New Button()
        Me.SelectedOperationButton = New Button()
        Me.MoveToListButton = New Button()
        Me.MoveToTopButton = New Button()
        Me.MoveUpButton = New Button()
        Me.MoveDownButton = New Button()
        Me.MoveToBottomButton = New Button()
        Me.RemoveSelectedButton = New Button()
        Me.gef = New ToolStripMenuItem()
        Me.gea = New ToolStripMenuItem()
        Me.ᣘᙄ = New ToolStripMenuItem()
        Me.gdy = New ToolStripMenuItem()
        Me.gdz = New ToolStripMenuItem()
        Me.ᥬᙇ = New ToolStripMenuItem()
        Me.ᙘᙈ = New ToolStripMenuItem()
        Me.ᙆᙈ = New ToolStripMenuItem()
        Me.ᥲᙇ = New ToolStripMenuItem()
        Me.ᙒᙈ = New ToolStripMenuItem()
        Me.ᙰᙈ = New ToolStripMenuItem()
        Me.ᝄᙈ = New ToolStripMenuItem()
        Me.ᙪᙈ = New ToolStripMenuItem()
        Me.ᥚᙇ = New ToolStripMenuItem()
        Me.ᥔᙇ = New ToolStripMenuItem()
        Me.ᥠᙇ = New ToolStripMenuItem()
        Me.OpenCommandItem = New ToolStripMenuItem()
        Me.SaveCommandItem = New ToolStripMenuItem()
        Me.LoadCommandItem = New ToolStripMenuItem()
        Me.DeleteCommandItem = New ToolStripMenuItem()
        Me.RenameCommandItem = New ToolStripMenuItem()
        Me.CopyCommandItem = New ToolStripMenuItem()
        Me.RefreshCommandItem = New ToolStripMenuItem()
        Me.SearchCommandItem = New ToolStripMenuItem()
        Me.MaximizeItem = New ToolStripMenuItem()
        Me.RestoreSizeItem = New ToolStripMenuItem()
        Me.DefaultSizeItem = New ToolStripMenuItem()
        Me.HalfSizeItem = New ToolStripMenuItem()
        Me.DoubleSizeItem = New ToolStripMenuItem()
        Me.ResetCounterItem = New ToolStripMenuItem()
        Me.ExportCommandItem = New ToolStripMenuItem()
        Me.BackupCommandItem = New ToolStripMenuItem()
        Me.RestoreCommandItem = New ToolStripMenuItem()
        Me.ArchiveCommandItem = New ToolStripMenuItem()
        Me.MergeCommandItem = New ToolStripMenuItem()
        Me.SplitCommandItem = New ToolStripMenuItem()
        Me.SyncCommandItem = New ToolStripMenuItem()
        Me.CompareCommandItem = New ToolStripMenuItem()
        Me.ValidateCommandItem = New ToolStripMenuItem()
        Me.PrintCommandItem = New ToolStripMenuItem()
        Me.CopyEntryItem = New ToolStripMenuItem()
        Me.SaveAsItem = New ToolStripMenuItem()
        Me.MoveCommandItem = New ToolStripMenuItem()
        Me.TransferCommandItem = New ToolStripMenuItem()
        Me.LoadListCommandItem = New ToolStripMenuItem()
        Me.FirstSlotItem = New ToolStripMenuItem()
        Me.FirstSlotAlternateItem = New ToolStripMenuItem()
        Me.SecondSlotItem = New ToolStripMenuItem()
        Me.SecondSlotAlternateItem = New ToolStripMenuItem()
        Me.ToggleFirstSlotItem = New ToolStripMenuItem()
        Me.ToggleSecondSlotItem = New ToolStripMenuItem()
        Me.ProgressMaximumItem = New ToolStripMenuItem()
        Me.ProgressZeroItem = New ToolStripMenuItem()
        Me.ProgressMinimumItem = New ToolStripMenuItem()
        Me.ProgressIncreaseItem = New ToolStripMenuItem()
        Me.ProgressDecreaseItem = New ToolStripMenuItem()
        Me.ResetCommandItem = New ToolStripMenuItem()
        Me.ModeOneItem = New ToolStripMenuItem()
        Me.ModeTwoItem = New ToolStripMenuItem()
        Me.ModeThreeItem = New ToolStripMenuItem()
        Me.CycleModeItem = New ToolStripMenuItem()
        Me.FirstPreset4Item = New ToolStripMenuItem()
        Me.FirstPreset8Item = New ToolStripMenuItem()
        Me.FirstPreset16Item = New ToolStripMenuItem()
        Me.FirstPreset32Item = New ToolStripMenuItem()
        Me.FirstPreset50Item = New ToolStripMenuItem()
        Me.RefreshFirstPresetItem = New ToolStripMenuItem()
        Me.SecondProgressMinimumItem = New ToolStripMenuItem()
        Me.SecondProgressZeroItem = New ToolStripMenuItem()
        Me.SecondProgressMaximumItem = New ToolStripMenuItem()
        Me.SecondProgressIncreaseItem = New ToolStripMenuItem()
        Me.SecondProgressDecreaseItem = New ToolStripMenuItem()
        Me.SecondResetCommandItem = New ToolStripMenuItem()
        Me.AltModeOneItem = New ToolStripMenuItem()
        Me.AltModeTwoItem = New ToolStripMenuItem()
        Me.AltModeThreeItem = New ToolStripMenuItem()
        Me.CycleAltModeItem = New ToolStripMenuItem()
        Me.SecondPreset4Item = New ToolStripMenuItem()
        Me.SecondPreset8Item = New ToolStripMenuItem()
        Me.SecondPreset16Item = New ToolStripMenuItem()
        Me.SecondPreset32Item = New ToolStripMenuItem()
        Me.SecondPreset50Item = New ToolStripMenuItem()
        Me.RefreshSecondPresetItem = New ToolStripMenuItem()
        Me.LockItem = New ToolStripMenuItem()
        Me.ChangePasswordItem = New ToolStripMenuItem()
        Me.AboutMenuItem6 = New ToolStripMenuItem()
        Me.HelpShortcutsMenuItem = New ToolStripMenuItem()
        Me.HistoryMenuItem3 = New ToolStripMenuItem()
        Me.UpdateCheckMenuItem = New ToolStripMenuItem()
        Me.DisplayTimer = New Timer(Me._components)
        Me.MainTimer = New Timer(Me._components)
        Me.Panel01 = New Panel()
        Me.Panel02 = New Panel()
        Me.Panel03 = New Panel()
        Me.Panel04 = New Panel()
        Me.Panel05 = New Panel()
        Me.Panel06 = New Panel()
        Me.Panel07 = New Panel()
        Me.Panel08 = New Panel()
        Me.Panel09 = New Panel()
        Me.Panel10 = New Panel()
        Me.Panel11 = New Panel()
        Me.Panel12 = New Panel()
        Me.Panel13 = New Panel()
        Me.Panel14 = New Panel()
        Me.Panel15 = New Panel()
        Me.Panel16 = New Panel()
        Me.Panel17 = New Panel()
        Me.Panel18 = New Panel()
        Me.Panel19 = New Panel()
        Me.Panel20 = New Panel()
        Me.Panel21 = New Panel()
        Me.Panel22 = New Panel()
        Me.Panel23 = New Panel()
        Me.Panel24 = New Panel()
        Me.Panel25 = New Panel()
        Me.Panel26 = New Panel()
        Me.Panel27 = New Panel()
        Me.Panel28 = New Panel()
        Me.Panel29 = New Panel()
        Me.Panel30 = New Panel()
        Me.Panel31 = New Panel()
        Me.Panel32 = New Panel()
        Me.Panel33 = New Panel()
        Me.Panel34 = New Panel()
        Me.Panel35 = New Panel()
        Me.Panel36 = New Panel()
        Me.Panel37 = New Panel()
        Me.Panel38 = New Panel()
        Me.Panel39 = New Panel()
        Me.Panel40 = New Panel()
        Me.Panel41 = New Panel()
        Me.Panel42 = New Panel()
        Me.Panel43 = New Panel()
        Me.Panel44 = New Panel()
        Me.Panel45 = New Panel()
        Me.Panel46 = New Panel()
        Me.Panel47 = New Panel()
        Me.Panel48 = New Panel()
        Me.Panel49 = New Panel()
        Me.Panel50 = New Panel()
        Me.Panel51 = New Panel()
        Me.Panel52 = New Panel()
        Me.Panel53 = New Panel()
        Me.Panel54 = New Panel()
        Me.Panel55 = New Panel()
        Me.Panel56 = New Panel()
        Me.Panel57 = New Panel()
        Me.ឤᙉ = New Label()
        Me.ឪᙉ = New Label()
        Me.ឰᙉ = New Label()
        Me.ghf = New Label()
        Me.gih = New Label()
        Me.gij = New Label()
        Me.gik = New Label()
        Me.gil = New Label()
        Me.ᥘᙈ = New Label()
        Me.gim = New Label()
        Me.gin = New Label()
        Me.ᥰᙈ = New Label()
        Me.ᥞᙈ = New Label()
        Me.ᥤᙈ = New Label()
        Me.ᥪᙈ = New Label()
        Me.ghn = New Label()
        Me.ᤊᙄ = New Label()
        Me.ᤄᙄ = New Label()
        Me.ᣰᙄ = New Label()
        Me.ghk = New Label()
        Me.ᣒᙄ = New Label()
        Me.ᢂᙃ = New Label()
        Me.ᢾᙂ = New Label()
        Me.ᤖᙄ = New Label()
        Me.ghj = New Label()
        Me.ᣤᙄ = New Label()
        Me.gcz = New Label()
        Me.gda = New Label()
        Me.gdb = New Label()
        Me.ឈᙈ = New Label()
        Me.គᙈ = New Label()
        Me.ណᙈ = New Label()
        Me.បᙈ = New Label()
        Me.ghq = New Label()
        Me.ghr = New Label()
        Me.ឬᙈ = New Label()
        Me.ឲᙈ = New Label()
        Me.ᥖᙉ = New Label()
        Me.ᥨᙉ = New Label()
        Me.ᥙᙉ = New Label()
        Me.gdd = New Label()
        Me.gde = New Label()
        Me.gdf = New Label()
        Me.gdk = New Label()
        Me.ᤒᙉ = New Label()
        Me.ᣠᙉ = New Label()
        Me.ᤞᙉ = New Label()
        Me.gdl = New Label()
        Me.ᡢᙊ = New Label()
        Me.ᡖᙊ = New Label()
        Me.gdm = New Label()
        Me.ᡊᙊ = New Label()
        Me.ᡄᙊ = New Label()
        Me.ᠪᙊ = New Label()
        Me.gdn = New Label()
        Me.gdq = New Label()
        Me.gdp = New Label()
        Me.gej = New Label()
        Me.gek = New Label()
        Me.gel = New Label()
        Me.gem = New Label()
        Me.gen = New Label()
        Me.ᠾᙋ = New Label()
        Me.geo = New Label()
        Me.gep = New Label()
        Me.ᠢᙋ = New Label()
        Me.ᠨᙋ = New Label()
        Me.ᠮᙋ = New Label()
        Me.ᡂᙋ = New Label()
        Me.ᝦᙘ = New Label()
        Me.gfh = New Label()
        Me.ᤀᙉ = New Label()
        Me.gec = New Label()
        Me.gdx = New Label()
        Me.ᡎᙋ = New Label()
        Me.ᡔᙋ = New Label()
        Me.ᡚᙋ = New Label()
        Me.ᡠᙋ = New Label()
        Me.ᡦᙋ = New Label()
        Me.ᡬᙋ = New Label()
        Me.ᡲᙋ = New Label()
        Me.geq = New Label()
        Me.ᢘᙋ = New Label()
        Me.ᢒᙋ = New Label()
        Me.ᢀᙋ = New Label()
        Me.ᢞᙋ = New Label()
        Me.ᢪᙋ = New Label()
        Me.ᢰᙋ = New Label()
        Me.ᣄᙋ = New Label()
        Me.ᣊᙋ = New Label()
        Me.gew = New Label()
        Me.ᣖᙋ = New Label()
        Me.ᣙᙋ = New Label()
        Me.ᣢᙋ = New Label()
        Me.ᣨᙋ = New Label()
        Me.ᣮᙋ = New Label()
        Me.ᤂᙋ = New Label()
        Me.ᤈᙋ = New Label()
        Me.ᤔᙋ = New Label()
        Me.ᤚᙋ = New Label()
        Me.gex = New Label()
        Me.gey = New Label()
        Me.gez = New Label()
        Me.gfa = New Label()
        Me.gfb = New Label()
        Me.ᥘᙋ = New Label()
        Me.ᥒᙋ = New Label()
        Me.gfc = New Label()
        Me.ᥞᙋ = New Label()
        Me.ᥤᙋ = New Label()
        Me.ᥰᙋ = New Label()
        Me.ᙄᙘ = New Label()
        Me.ᙊᙘ = New Label()
        Me.ᙾᙘ = New Label()
        Me.ᙖᙘ = New Label()
        Me.ᙙᙘ = New Label()
        Me.ᙢᙘ = New Label()
        Me.ᙨᙘ = New Label()
        Me.gfd = New Label()
        Me.ᝂᙘ = New Label()
        Me.ᝈᙘ = New Label()
        Me.ᝎᙘ = New Label()
        Me.geh = New Label()
        Me.ᝠᙘ = New Label()
        Me.ᥢᙉ = New Label()
        Me.gfy = New Label()
        Me.ᙔᙊ = New Label()
        Me.ᙠᙊ = New Label()
        Me.ᙦᙊ = New Label()
        Me.ᙚᙊ = New Label()
        Me.ᙈᙊ = New Label()
        Me.ᙂᙊ = New Label()
        Me.ᣬᙉ = New Label()
        Me.ᤆᙉ = New Label()
        Me.ᤘᙉ = New Label()
        Me.ᣲᙉ = New Label()
        Me.gfv = New Label()
        Me.ᙬᙊ = New Label()
        Me.ᡙᙊ = New Label()
        Me.ᠰᙊ = New Label()
        Me.ᢎᙊ = New Label()
        Me.ᢚᙊ = New Label()
        Me.ᢠᙊ = New Label()
        Me.ᢔᙊ = New Label()
        Me.ᢂᙊ = New Label()
        Me.ᡮᙊ = New Label()
        Me.gff = New Label()
        Me.gfg = New Label()
        Me.gfi = New Label()
        Me.gfu = New Label()
        Me.ᠤᙊ = New Label()
        Me.ᢦᙊ = New Label()
        Me.ឬᙋ = New Label()
        Me.ger = New Label()
        Me.ឲᙋ = New Label()
        Me.បᙋ = New Label()
        Me.ហᙋ = New Label()
        Me.TrackLabel179 = New Label()
        Me.TrackLabel180 = New Label()
        Me.TrackLabel181 = New Label()
        Me.TrackLabel182 = New Label()
        Me.TrackLabel183 = New Label()
        Me.TrackLabel184 = New Label()
        Me.TrackLabel185 = New Label()
        Me.TrackLabel186 = New Label()
        Me.TrackLabel187 = New Label()
        Me.TrackLabel188 = New Label()
        Me.TrackLabel189 = New Label()
        Me.TrackLabel190 = New Label()
        Me.TrackLabel191 = New Label()
        Me.TrackLabel192 = New Label()
        Me.TrackLabel193 = New Label()
        Me.TrackLabel194 = New Label()
        Me.TrackLabel195 = New Label()
        Me.TrackLabel197 = New Label()
        Me.TrackLabel198 = New Label()
        Me.TrackLabel199 = New Label()
        Me.TrackLabel200 = New Label()
        Me.TrackLabel201 = New Label()
        Me.TrackLabel202 = New Label()
        Me.TrackLabel203 = New Label()
        Me.TrackLabel204 = New Label()
        Me.TrackLabel205 = New Label()
        Me.TrackLabel206 = New Label()
        Me.TrackLabel207 = New Label()
        Me.TrackLabel208 = New Label()
        Me.TrackLabel209 = New Label()
        Me.TrackLabel210 = New Label()
        Me.MiniPlayerButton1 = New Button()
        Me.MiniPlayerButton2 = New Button()
        Me.TrackLabel213 = New Label()
        Me.MiniPlayerMenuItem1 = New ToolStripMenuItem()
        Me.MiniPlayerMenuItem2 = New ToolStripMenuItem()
        Me.BrowseMenuItem1 = New ToolStripMenuItem()
        Me.DetailsMenuItem1 = New ToolStripMenuItem()
        Me.BrowseMenuItem2 = New ToolStripMenuItem()
        Me.DetailsMenuItem2 = New ToolStripMenuItem()
        Me.VolumeMinMenuItem = New ToolStripMenuItem()
        Me.VolumeMaxMenuItem = New ToolStripMenuItem()
        Me.VolumeUpMenuItem = New ToolStripMenuItem()
        Me.VolumeDownMenuItem = New ToolStripMenuItem()
        Me.PositionMinMenuItem = New ToolStripMenuItem()
        Me.PositionMaxMenuItem = New ToolStripMenuItem()
        Me.PositionUpMenuItem = New ToolStripMenuItem()
        Me.PositionDownMenuItem = New ToolStripMenuItem()
        Me.FirstSlotForwardButton = New Button()
        Me.FirstSlotBackButton = New Button()
        Me.SecondSlotForwardButton = New Button()
        Me.SecondSlotBackButton = New Button()
        Me.ProgressMinMenuItem = New ToolStripMenuItem()
        Me.ProgressZeroMenuItem = New ToolStripMenuItem()
        Me.ProgressMaxMenuItem = New ToolStripMenuItem()
        Me.ProgressUpMenuItem = New ToolStripMenuItem()
        Me.ProgressDownMenuItem = New ToolStripMenuItem()
        Me.ProgressResetMenuItem = New ToolStripMenuItem()
        Me.ModeOneMenuItem = New ToolStripMenuItem()
        Me.ModeTwoMenuItem = New ToolStripMenuItem()
        Me.ModeThreeMenuItem = New ToolStripMenuItem()
        Me.CycleModeMenuItem = New ToolStripMenuItem()
        Me.FirstPreset4MenuItem = New ToolStripMenuItem()
        Me.FirstPreset8MenuItem = New ToolStripMenuItem()
        Me.FirstPreset16MenuItem = New ToolStripMenuItem()
        Me.FirstPreset32MenuItem = New ToolStripMenuItem()
        Me.FirstPreset50MenuItem = New ToolStripMenuItem()
        Me.RefreshFirstPresetMenuItem = New ToolStripMenuItem()
        Me.SecondProgressMinMenuItem = New ToolStripMenuItem()
        Me.SecondProgressZeroMenuItem = New ToolStripMenuItem()
        Me.SecondProgressMaxMenuItem = New ToolStripMenuItem()
        Me.SecondProgressUpMenuItem = New ToolStripMenuItem()
        Me.SecondProgressDownMenuItem = New ToolStripMenuItem()
        Me.SecondProgressResetMenuItem = New ToolStripMenuItem()
        Me.AltModeOneMenuItem = New ToolStripMenuItem()
        Me.AltModeTwoMenuItem = New ToolStripMenuItem()
        Me.AltModeThreeMenuItem = New ToolStripMenuItem()
        Me.CycleAltModeMenuItem = New ToolStripMenuItem()
        Me.SecondPreset4MenuItem = New ToolStripMenuItem()
        Me.SecondPreset8MenuItem = New ToolStripMenuItem()
        Me.SecondPreset16MenuItem = New ToolStripMenuItem()
        Me.SecondPreset32MenuItem = New ToolStripMenuItem()
        Me.SecondPreset50MenuItem = New ToolStripMenuItem()
        Me.RefreshSecondPresetMenuItem = New ToolStripMenuItem()
        Me.DetailsButton1 = New Button()
        Me.DetailsButton2 = New Button()
        Me.BrowseButton1 = New Button()
        Me.RepeatButton = New Button()
        Me.OpenFilesButton = New Button()
        Me.RewindMenuItem2 = New ToolStripMenuItem()
        Me.CueMenuItem2 = New ToolStripMenuItem()
        Me.PauseDeckMenuItem1 = New ToolStripMenuItem()
        Me.StopDeckMenuItem1 = New ToolStripMenuItem()
        Me.FirstLoadProgressBar = New ProgressBar()
        Me.RewindButton1 = New Button()
        Me.CueButton1 = New Button()
        Me.JumpToEndButton1 = New Button()
        Me.PlayButton1 = New Button()
        Me.PauseButton1 = New Button()
        Me.StopButton1 = New Button()
        Me.ResetButton1 = New Button()
        Me.OutputDeviceButton1 = New Button()
        Me.RewindButton2 = New Button()
        Me.CueButton2 = New Button()
        Me.PreviousButton1 = New Button()
        Me.NextButton1 = New Button()
        Me.OpenFilesButton1 = New Button()
        Me.RepeatButton1 = New Button()
        Me.PlaylistDropTarget00 = New Label()
        Me.LibraryDropTarget01 = New Label()
        Me.LibraryDropTarget04 = New Label()
        Me.LibraryDropTarget05 = New Label()
        Me.PlaylistDropTarget01 = New Label()
        Me.PlaylistDropTarget02 = New Label()
        Me.PlaylistDropTarget03 = New Label()
        Me.PlaylistDropTarget04 = New Label()
        Me.PlaylistDropTarget05 = New Label()
        Me.PlaylistDropTarget06 = New Label()
        Me.PlaylistDropTarget08 = New Label()
        Me.PlaylistDropTarget09 = New Label()
        Me.PlaylistDropTarget10 = New Label()
        Me.LibraryDropTarget10 = New Label()
        Me.LibraryDropTarget12 = New Label()
        Me.LibraryDropTarget15 = New Label()
        Me.LibraryDropTarget17 = New Label()
        Me.LibraryDropTarget18 = New Label()
        Me.LibraryDropTarget21 = New Label()
        Me.LibraryDropTarget22 = New Label()
        Me.LibraryDropTarget23 = New Label()
        Me.LibraryDropTarget24 = New Label()
        Me.LibraryDropTarget25 = New Label()
        Me.LibraryDropTarget26 = New Label()
        Me.LibraryDropTarget27 = New Label()
        Me.LibraryDropTarget28 = New Label()
        Me.LibraryDropTarget29 = New Label()
        Me.PlaylistDropTarget11 = New Label()
        Me.PlaylistDropTarget12 = New Label()
        Me.PlaylistDropTarget13 = New Label()
        Me.QueueDropList = New ListBox()
        Me.DropPanel1 = New Panel()
        Me.DropPanel2 = New Panel()
        Me.DropPanel3 = New Panel()
        Me.DropPanel4 = New Panel()
        Me.DropPanel5 = New Panel()
        Me.DropPanel6 = New Panel()
        Me.DropPanel7 = New Panel()
        Me.DropPanel8 = New Panel()
        Me.DropPanel9 = New Panel()
        Me.DropPanel10 = New Panel()
        Me.DropPanel11 = New Panel()
        Me.DropPanel12 = New Panel()
        Me.DropPanel13 = New Panel()
        Me.DropPanel14 = New Panel()
        Me.DropPanel15 = New Panel()
        Me.DropPanel16 = New Panel()
        Me.LibraryDropPanel1 = New Panel()
        Me.LibraryDropPanel2 = New Panel()
        Me.LibraryDropPanel3 = New Panel()
        Me.LibraryDropPanel4 = New Panel()
        Me.LibraryDropPanel5 = New Panel()
        Me.DetectStart1Button = New Button()
        Me.SetStart1Button = New Button()
        Me.ResetStart1Button = New Button()
        Me.SetEnd1Button = New Button()
        Me.ClearEnd1Button = New Button()
        Me.DetectEnd1Button = New Button()
        Me.SetFade1Button = New Button()
        Me.ResetFade1Button = New Button()
        Me.DetectStart2Button = New Button()
        Me.SetStart2Button = New Button()
        Me.ResetStart2Button = New Button()
        Me.SetEnd2Button = New Button()
        Me.ClearEnd2Button = New Button()
        Me.DetectEnd2Button = New Button()
        Me.SetFade2Button = New Button()
        Me.ResetFade2Button = New Button()
        Me.TrackInfo1Button = New Button()
        Me.TrackInfo2Button = New Button()
        Me.TrackInfo1MenuItem = New ToolStripMenuItem()
        Me.ClearStart1Button = New Button()
        Me.ClearFade1Button = New Button()
        Me.ClearStart2Button = New Button()
        Me.ClearFade2Button = New Button()
        Me.DetectBoth1Button = New Button()
        Me.DetectBoth2Button = New Button()
        Me.DetectStart1MenuItem = New ToolStripMenuItem()
        Me.SetStart1MenuItem = New ToolStripMenuItem()
        Me.ResetStart1MenuItem = New ToolStripMenuItem()
        Me.ClearStart1MenuItem = New ToolStripMenuItem()
        Me.DetectStart2MenuItem = New ToolStripMenuItem()
        Me.SetStart2MenuItem = New ToolStripMenuItem()
        Me.ResetStart2MenuItem = New ToolStripMenuItem()
        Me.ClearStart2MenuItem = New ToolStripMenuItem()
        Me.SetEnd1MenuItem = New ToolStripMenuItem()
        Me.ClearEnd1MenuItem = New ToolStripMenuItem()
        Me.SetEnd2MenuItem = New ToolStripMenuItem()
        Me.ClearEnd2MenuItem = New ToolStripMenuItem()
        Me.DetectEnd1MenuItem = New ToolStripMenuItem()
        Me.SetFade1MenuItem = New ToolStripMenuItem()
        Me.ResetFade1MenuItem = New ToolStripMenuItem()
        Me.ClearFade1MenuItem = New ToolStripMenuItem()
        Me.DetectEnd2MenuItem = New ToolStripMenuItem()
        Me.ToggleSlotMenuItem = New ToolStripMenuItem()
        Me.MarkAllMenuItem = New ToolStripMenuItem()
        Me.UnmarkAllMenuItem = New ToolStripMenuItem()
        Me.InvertAllMenuItem = New ToolStripMenuItem()
        Me.MarkAllButton = New Button()
        Me.UnmarkAllButton = New Button()
        Me.InvertAllButton = New Button()
        Me.MarkColumnMenuItem = New ToolStripMenuItem()
        Me.MarkRowMenuItem = New ToolStripMenuItem()
        Me.SetRowCountMenuItem = New ToolStripMenuItem()
        Me.AddRowMenuItem = New ToolStripMenuItem()
        Me.RemoveRowMenuItem = New ToolStripMenuItem()
        Me.SetColumnCountMenuItem = New ToolStripMenuItem()
        Me.AddColumnMenuItem = New ToolStripMenuItem()
        Me.RemoveColumnMenuItem = New ToolStripMenuItem()
        Me.RenamePageMenuItem = New ToolStripMenuItem()
        Me.AuxiliaryButton = New Button()
        Me.AuxiliaryMenuItem = New ToolStripMenuItem()
        Me.PlaySlot0_1Item = New ToolStripMenuItem()
        Me.PlaySlot0_2Item = New ToolStripMenuItem()
        Me.PlaySlot0_3Item = New ToolStripMenuItem()
        Me.PlaySlot0_4Item = New ToolStripMenuItem()
        Me.PlaySlot0_5Item = New ToolStripMenuItem()
        Me.PlaySlot0_6Item = New ToolStripMenuItem()
        Me.PlaySlot0_7Item = New ToolStripMenuItem()
        Me.PlaySlot0_8Item = New ToolStripMenuItem()
        Me.PlaySlot0_9Item = New ToolStripMenuItem()
        Me.PlaySlot0_10Item = New ToolStripMenuItem()
        Me.PlaySlot0_11Item = New ToolStripMenuItem()
        Me.PlaySlot1_0Item = New ToolStripMenuItem()
        Me.PlaySlot1_1Item = New ToolStripMenuItem()
        Me.PlaySlot1_2Item = New ToolStripMenuItem()
        Me.PlaySlot1_3Item = New ToolStripMenuItem()
        Me.PlaySlot1_4Item = New ToolStripMenuItem()
        Me.PlaySlot1_5Item = New ToolStripMenuItem()
        Me.PlaySlot1_6Item = New ToolStripMenuItem()
        Me.PlaySlot1_7Item = New ToolStripMenuItem()
        Me.PlaySlot1_8Item = New ToolStripMenuItem()
        Me.PlaySlot1_9Item = New ToolStripMenuItem()
        Me.PlaySlot1_10Item = New ToolStripMenuItem()
        Me.PlaySlot1_11Item = New ToolStripMenuItem()
        Me.PlaySlot2_0Item = New ToolStripMenuItem()
        Me.PlaySlot2_1Item = New ToolStripMenuItem()
        Me.PlaySlot2_2Item = New ToolStripMenuItem()
        Me.PlaySlot2_3Item = New ToolStripMenuItem()
        Me.PlaySlot2_4Item = New ToolStripMenuItem()
        Me.PlaySlot2_5Item = New ToolStripMenuItem()
        Me.PlaySlot2_6Item = New ToolStripMenuItem()
        Me.PlaySlot2_7Item = New ToolStripMenuItem()
        Me.PlaySlot2_8Item = New ToolStripMenuItem()
        Me.PlaySlot2_9Item = New ToolStripMenuItem()
        Me.PlaySlot2_10Item = New ToolStripMenuItem()
        Me.PlaySlot2_11Item = New ToolStripMenuItem()
        Me.PlaySlot3_0Item = New ToolStripMenuItem()
        Me.PlaySlot3_1Item = New ToolStripMenuItem()
        Me.PlaySlot3_2Item = New ToolStripMenuItem()
        Me.PlaySlot3_3Item = New ToolStripMenuItem()
        Me.PlaySlot3_4Item = New ToolStripMenuItem()
        Me.PlaySlot3_5Item = New ToolStripMenuItem()
        Me.PlaySlot3_6Item = New ToolStripMenuItem()
        Me.PlaySlot3_7Item = New ToolStripMenuItem()
        Me.PlaySlot3_8Item = New ToolStripMenuItem()
        Me.PlaySlot3_9Item = New ToolStripMenuItem()
        Me.PlaySlot3_10Item = New ToolStripMenuItem()
        Me.PlaySlot3_11Item = New ToolStripMenuItem()
        Me.PlaySlot4_0Item = New ToolStripMenuItem()
        Me.PlaySlot4_1Item = New ToolStripMenuItem()
        Me.PlaySlot4_2Item = New ToolStripMenuItem()
        Me.PlaySlot4_3Item = New ToolStripMenuItem()
        Me.PlaySlot4_4Item = New ToolStripMenuItem()
        Me.PlaySlot4_5Item = New ToolStripMenuItem()
        Me.PlaySlot4_6Item = New ToolStripMenuItem()
        Me.PlaySlot4_7Item = New ToolStripMenuItem()
        Me.PlaySlot4_8Item = New ToolStripMenuItem()
        Me.PlaySlot4_9Item = New ToolStripMenuItem()
        Me.PlaySlot4_10Item = New ToolStripMenuItem()
        Me.PlaySlot4_11Item = New ToolStripMenuItem()
        Me.ClearTabButton = New Button()
        Me.NextTabButton = New Button()
        Me.PreviousTabButton = New Button()
        Me.ReplaceTextsItem = New ToolStripMenuItem()
        Me.AddFileItem = New ToolStripMenuItem()
        Me.DeleteSlotItem = New ToolStripMenuItem()
        Me.ClearRowItem = New ToolStripMenuItem()
        Me.ClearColumnItem = New ToolStripMenuItem()
        Me.ClearTabItem = New ToolStripMenuItem()
        Me.bwSaveState = New System.ComponentModel.BackgroundWorker()
        Me.ImgDetailsRecordMediaSkipRight1s = New ToolStripMenuItem()
        Me.ImgDetailsRecordMediaSkipLeft100ms = New ToolStripMenuItem()
        Me.ImgDetailsRecordMediaSkipRight100ms = New ToolStripMenuItem()
        Me.ImgDetailsRecordVolUpFast = New ToolStripMenuItem()
        Me.ImgDetailsRecordVolDownFast = New ToolStripMenuItem()
        Me.ImgDetailsRecordVolUpBig = New ToolStripMenuItem()
        Me.ImgDetailsRecordVolDownBig = New ToolStripMenuItem()
        Me.ImgDetailsRecordVolUp = New ToolStripMenuItem()
        Me.ImgDetailsRecordVolDown = New ToolStripMenuItem()
        Me.ImgDetailsRecordVolDownSmall = New ToolStripMenuItem()
        Me.ImgDetailsRecordVolUpSmall = New ToolStripMenuItem()
        Me.ImgDetailsRecordVolDownStep = New ToolStripMenuItem()
        Me.ImgDetailsRecordVolUpStep = New ToolStripMenuItem()
        Me.ImgDetailsRecordVolDownSilent = New ToolStripMenuItem()
        Me.ImgDetailsRecordVolSilent = New ToolStripMenuItem()
        Me.ImgDetailsRecordVolNormal = New ToolStripMenuItem()
        Me.ImgDetailsRecordVolMaximum = New ToolStripMenuItem()
        Me.OnTweakTimerRec = New Timer(Me._components)
        Me.Volume0MenuItem = New ToolStripMenuItem()
        Me.Volume5MenuItem = New ToolStripMenuItem()
        Me.Volume10MenuItem = New ToolStripMenuItem()
        Me.Volume20MenuItem = New ToolStripMenuItem()
        Me.Volume30MenuItem = New ToolStripMenuItem()
        Me.EnableModeMenuItem = New ToolStripMenuItem()
        Me.Mode0MenuItem = New ToolStripMenuItem()
        Me.Mode2MenuItem = New ToolStripMenuItem()
        Me.Mode4MenuItem = New ToolStripMenuItem()
        Me.Mode6MenuItem = New ToolStripMenuItem()
        Me.Mode8MenuItem = New ToolStripMenuItem()
        Me.Mode10MenuItem = New ToolStripMenuItem()
        Me.EnableModeSubMenuItem = New ToolStripMenuItem()
        Me.PrimaryIndexMenu = New ToolStripMenuItem()
        Me.SecondaryIndexMenu = New ToolStripMenuItem()
        Me.DJ_MIXER1_TRACKBARZERO = New Button()
        Me.DJ_MIXER1_TRACKBARMAXIMUM = New Button()
        Me.DJ_MIXER1_TRACKBARTENUP = New Button()
        Me.DJ_MIXER1_TRACKBARTENDOWN = New Button()
        Me.Level10MenuItem = New ToolStripMenuItem()
        Me.Level20MenuItem = New ToolStripMenuItem()
        Me.Level30MenuItem = New ToolStripMenuItem()
        Me.Level40MenuItem = New ToolStripMenuItem()
        Me.Level50MenuItem = New ToolStripMenuItem()
        Me.Level60MenuItem = New ToolStripMenuItem()
        Me.Level70MenuItem = New ToolStripMenuItem()
        Me.Level80MenuItem = New ToolStripMenuItem()
        Me.Level90MenuItem = New ToolStripMenuItem()
        Me.Level100MenuItem = New ToolStripMenuItem()
        Me.SecondLevel0MenuItem = New ToolStripMenuItem()
        Me.SecondLevel10MenuItem = New ToolStripMenuItem()
        Me.SecondLevel20MenuItem = New ToolStripMenuItem()
        Me.SecondLevel30MenuItem = New ToolStripMenuItem()
        Me.SecondLevel40MenuItem = New ToolStripMenuItem()
        Me.SecondLevel50MenuItem = New ToolStripMenuItem()
        Me.SecondLevel60MenuItem = New ToolStripMenuItem()
        Me.SecondLevel70MenuItem = New ToolStripMenuItem()
        Me.SecondLevel80MenuItem = New ToolStripMenuItem()
        Me.SecondLevel90MenuItem = New ToolStripMenuItem()
        Me.SecondLevel100MenuItem = New ToolStripMenuItem()
        Me.ConfirmLevel0MenuItem = New ToolStripMenuItem()
        Me.ConfirmLevel10MenuItem = New ToolStripMenuItem()
        Me.ConfirmLevel20MenuItem = New ToolStripMenuItem()
        Me.ConfirmLevel30MenuItem = New ToolStripMenuItem()
        Me.ConfirmLevel40MenuItem = New ToolStripMenuItem()
        Me.ConfirmLevel50MenuItem = New ToolStripMenuItem()
        Me.ConfirmLevel60MenuItem = New ToolStripMenuItem()
        Me.ConfirmLevel70MenuItem = New ToolStripMenuItem()
        Me.ConfirmLevel80MenuItem = New ToolStripMenuItem()
        Me.ConfirmLevel90MenuItem = New ToolStripMenuItem()
        Me.Deck1ProgressBar = New ProgressBar()
        Me.Deck1ScrollLabel = New Label()
        Me.Deck1StatusLabel = New Label()
        Me.Deck1TimeLeftLabel = New Label()
        Me.Deck1RemainingLabel = New Label()
        Me.Deck1PercentLabel = New Label()
        Me.Deck1PositionLabel = New Label()
        Me.gcu = New OpenFileDialog()
        Me.OpenDialog = New OpenFileDialog()
        Me.OpenDeckFileDialog = New OpenFileDialog()
        Me.ExportSaveDialog = New SaveFileDialog()
        Me.ᥔᙃ = New SaveFileDialog()
        Me.gcs = New FolderBrowserDialog()
        Me.RecordFolderDialog = New FolderBrowserDialog()
        Me.FolderBrowserDialog1 = New FolderBrowserDialog()
        Me.TrayIcon = New NotifyIcon(Me._components)
        Me.OptionCheckBox1 = New CheckBox()
        Me.OptionCheckBox2 = New CheckBox()
        Me.OptionCheckBox3 = New CheckBox()
        Me.AutoNextCheckBox = New CheckBox()
        Me.chkPlayPrev = New CheckBox()
        Me.ADCopyTextCommand = New CheckBox()
        Me.PositionButton = New Button()
        Me.IndexButton = New Button()
        Me.CounterButton1 = New Button()
        Me.rs_open_mp3_filename = New ToolStripStatusLabel()
        Me.FinishTimeLabel = New Label()
        Me.PlayProgressBar = New ProgressBar()
        Me.MainToolTip = New ToolTip(Me._components)
        Me.DeckGroupBox = New GroupBox()
        Me.CoverArtPicture = New PictureBox()
        Me.PlayerPanel = New Panel()
        Me.ShortcutMenuItem1 = New ToolStripMenuItem()
        Me.LockableGroupBox1 = New GroupBox()
        Me.ShortcutMenuItem2 = New ToolStripMenuItem()
        Me.LockableGroupBox2 = New GroupBox()
        Me.ShortcutMenuItem3 = New ToolStripMenuItem()
        Me.LockableGroupBox3 = New GroupBox()
        Me.ShortcutMenuItem4 = New ToolStripMenuItem()
        Me.LockableGroupBox4 = New GroupBox()
        Me.ShortcutMenuItem5 = New ToolStripMenuItem()
        Me.LockableGroupBox5 = New GroupBox()
        Me.LockableMenuItem1 = New ToolStripMenuItem()
        Me.LockableMenuItem2 = New ToolStripMenuItem()
        Me.LockableMenuItem3 = New ToolStripMenuItem()
        Me.LockableMenuItem4 = New ToolStripMenuItem()
        Me.LockableMenuItem5 = New ToolStripMenuItem()
        Me.LockableMenuItem6 = New ToolStripMenuItem()
        Me.LockableMenuItem7 = New ToolStripMenuItem()
        Me.LockableMenuItem8 = New ToolStripMenuItem()
        Me.LockableMenuItem9 = New ToolStripMenuItem()
        Me.LockableMenuItem10 = New ToolStripMenuItem()
        Me.PlayPauseButton = New Button()
        Me.CueButton = New Button()
        Me.QuitButton = New Button()
        Me.SaveDeckButton = New Button()
        Me.LogToggleButton = New Button()
        Me.CrossBpmButton = New Button()
        Me.BpmDiffButton = New Button()
        Me.PlayPauseMenuItem = New ToolStripMenuItem()
        Me.QuitMenuItem = New ToolStripMenuItem()
        Me.SaveDeckMenuItem = New ToolStripMenuItem()
        Me.LogToggleMenuItem = New ToolStripMenuItem()
        Me.CrossBpmMenuItem = New ToolStripMenuItem()
        Me.BpmDiffMenuItem = New ToolStripMenuItem()
        Me.RefreshTimer2 = New Timer(Me._components)
        Me.UpdateTimer = New Timer(Me._components)
        Me.RefreshTimer3 = New Timer(Me._components)
        Me.BrowseButton2 = New Button()
        Me.LoadProgressBar = New ProgressBar()
        Me.PauseButton = New Button()
        Me.NextButton = New Button()
        Me.PreviousButton = New Button()
        Me.StopButton = New Button()
        Me.Deck1VolumeTrackBar = New TrackBar()
        Me.Deck2VolumeTrackBar = New TrackBar()
        Me.FirstCheckBox = New CheckBox()
        Me.ThirdCheckBox = New CheckBox()
        Me.SecondCheckBox = New CheckBox()
        Me.SixthCheckBox = New CheckBox()
        Me.FifthCheckBox = New CheckBox()
        Me.FourthCheckBox = New CheckBox()
        Me.FirstTrackBar = New TrackBar()
        Me.SecondTrackBar = New TrackBar()
        Me.ActivePlayer = New AudioDjStudio.AudioDjStudio()
        Me.StatusLabel = New Label()
        Me.LoadWorker = New System.ComponentModel.BackgroundWorker()
        Me.SaveWorker = New System.ComponentModel.BackgroundWorker()
        Me.ToolsMenuItem3 = New ToolStripMenuItem()
        Me.UndoMenuItem5 = New ToolStripMenuItem()
        Me.SaveMenuItem = New ToolStripMenuItem()
        Me.PlayMenuItem2 = New ToolStripMenuItem()
        Me.ZoomComboBox = New ToolStripComboBox()
        Me.FilterComboBox = New ToolStripComboBox()
        Me.ProfileComboBox = New ToolStripComboBox()
        Me.WindowMenuItem = New ToolStripMenuItem()
        Me.Recorder = New AudioSoundRecorder.AudioSoundRecorder()
        Me.ContentTextBox = New RichTextBox()
        Me.VolumeTrackBar3 = New TrackBar()
        Me.MainPlayer = New AudioDjStudio.AudioDjStudio()
        Me.AuxiliaryPlayer = New AudioDjStudio.AudioDjStudio()
        Me.OptionsGroupBox = New GroupBox()
        Me.ExtraMenuItem = New ToolStripMenuItem()
        Me.ApplyButton = New Button()
        Me.CancelButton5 = New Button()
        Me.BrowseButton4 = New Button()
        Me.OkButton = New Button()
        Me.ResetButton = New Button()
        Me.HelpButton2 = New Button()
        Me.SaveButton = New Button()
        Me.LoadButton2 = New Button()
        Me.ExitButton = New Button()
        Me.RefreshButton = New Button()
        Me.OpenMenuItem = New ToolStripMenuItem()
        Me.CopyMenuItem4 = New ToolStripMenuItem()
        Me.RunButton = New Button()
        Me.CancelButton7 = New Button()
        Me.StatusLabelOne = New ToolStripStatusLabel()
        Me.StatusLabelTwo = New ToolStripStatusLabel()
        Me.StatusLabelThree = New ToolStripStatusLabel()
        Me.StatusLabelFour = New ToolStripStatusLabel()
        Me.StatusLabelFive = New ToolStripStatusLabel()
        Me.StatusLabelSix = New ToolStripStatusLabel()
        Me.StatusLabelSeven = New ToolStripStatusLabel()
        Me.HelpMenuItem7 = New ToolStripMenuItem()
        Me.AboutMenuItem3 = New ToolStripMenuItem()
        Me.SettingsMenuItem2 = New ToolStripMenuItem()
        Me.RecentMenuItem3 = New ToolStripMenuItem()
        Me.ExportMenuItem2 = New ToolStripMenuItem()
        Me.StopMenuItem = New ToolStripMenuItem()
        Me.ThirdMenuItem4 = New ToolStripMenuItem()
        Me.SixthMenuItem3 = New ToolStripMenuItem()
        Me.SeventhMenuItem3 = New ToolStripMenuItem()
        Me.EighthMenuItem3 = New ToolStripMenuItem()
        Me.NinthMenuItem3 = New ToolStripMenuItem()
        Me.TenthMenuItem3 = New ToolStripMenuItem()
        Me.EleventhMenuItem4 = New ToolStripMenuItem()
        Me.TwelfthMenuItem2 = New ToolStripMenuItem()
        Me.ThirteenthMenuItem3 = New ToolStripMenuItem()
        Me.FourteenthMenuItem3 = New ToolStripMenuItem()
        Me.FifteenthMenuItem2 = New ToolStripMenuItem()
        Me.SixteenthMenuItem2 = New ToolStripMenuItem()
        Me.SeventeenthMenuItem2 = New ToolStripMenuItem()
        Me.EighteenthMenuItem2 = New ToolStripMenuItem()
        Me.NineteenthMenuItem2 = New ToolStripMenuItem()
        Me.TwentiethMenuItem = New ToolStripMenuItem()
        Me.TwentyFirstMenuItem2 = New ToolStripMenuItem()
        Me.TwentySecondMenuItem2 = New ToolStripMenuItem()
        Me.TwentyThirdMenuItem2 = New ToolStripMenuItem()
        Me.TwentyFourthMenuItem2 = New ToolStripMenuItem()
        Me.TwentyFifthMenuItem2 = New ToolStripMenuItem()
        Me.TwentySixthMenuItem = New ToolStripMenuItem()
        Me.TwentyEighthMenuItem = New ToolStripMenuItem()
        Me.TwentyNinthMenuItem = New ToolStripMenuItem()
        Me.ThirtiethMenuItem = New ToolStripMenuItem()
        Me.MenuItem013 = New ToolStripMenuItem()
        Me.MenuItem022 = New ToolStripMenuItem()
        Me.MenuItem042 = New ToolStripMenuItem()
        Me.MenuItem052 = New ToolStripMenuItem()
        Me.MenuItem064 = New ToolStripMenuItem()
        Me.MenuItem074 = New ToolStripMenuItem()
        Me.MenuItem084 = New ToolStripMenuItem()
        Me.MenuItem092 = New ToolStripMenuItem()
        Me.MenuItem103 = New ToolStripMenuItem()
        Me.MenuItem112 = New ToolStripMenuItem()
        Me.MenuItem123 = New ToolStripMenuItem()
        Me.MenuItem134 = New ToolStripMenuItem()
        Me.MenuItem144 = New ToolStripMenuItem()
        Me.MenuItem163 = New ToolStripMenuItem()
        Me.MenuItem172 = New ToolStripMenuItem()
        Me.MenuItem183 = New ToolStripMenuItem()
        Me.MenuItem192 = New ToolStripMenuItem()
        Me.MenuItem202 = New ToolStripMenuItem()
        Me.MenuItem222 = New ToolStripMenuItem()
        Me.MenuItem232 = New ToolStripMenuItem()
        Me.MenuItem242 = New ToolStripMenuItem()
        Me.MenuItem252 = New ToolStripMenuItem()
        Me.MenuItem262 = New ToolStripMenuItem()
        Me.MenuItem273 = New ToolStripMenuItem()
        Me.MenuItem372 = New ToolStripMenuItem()
        Me.MenuItem38 = New ToolStripMenuItem()
        Me.MenuItem39 = New ToolStripMenuItem()
        Me.MenuItem40 = New ToolStripMenuItem()
        Me.MenuItem41 = New ToolStripMenuItem()
        Me.MenuItem43 = New ToolStripMenuItem()
        Me.MenuItem44 = New ToolStripMenuItem()
        Me.OpenMenuItem5 = New ToolStripMenuItem()
        Me.SaveMenuItem3 = New ToolStripMenuItem()
        Me.ExitMenuItem6 = New ToolStripMenuItem()
        Me.PrintMenuItem2 = New ToolStripMenuItem()
        Me.CopyMenuItem2 = New ToolStripMenuItem()
        Me.PasteMenuItem2 = New ToolStripMenuItem()
        Me.CutMenuItem3 = New ToolStripMenuItem()
        Me.UndoMenuItem2 = New ToolStripMenuItem()
        Me.RedoMenuItem2 = New ToolStripMenuItem()
        Me.PreviewPictureBox = New PictureBox()
        Me.ThumbnailPictureBox = New PictureBox()
        Me.ImagePictureBox = New PictureBox()
        Me.LogoPictureBox = New PictureBox()
        Me.BannerPictureBox = New PictureBox()
        Me.IconPictureBox = New PictureBox()
        Me.StatusPictureBox = New PictureBox()
        Me.TitleLabel = New Label()
        Me.NameLabel = New Label()
        Me.HintLabel3 = New Label()
        Me.InfoLabel = New Label()
        Me.DropZoneButton = New Button()
        Me.BrowseButton = New Button()
        Me.ApplyButton3 = New Button()
        Me.CancelButton3 = New Button()
        Me.ListContextMenu = New ContextMenuStrip(Me._components)
        Me.AboutMenuItem4 = New ToolStripMenuItem()
        Me.RecentMenuItem = New ToolStripMenuItem()
        Me.ExportMenuItem4 = New ToolStripMenuItem()
        Me.FileMenuItem2 = New ToolStripMenuItem()
        Me.EditMenuItem2 = New ToolStripMenuItem()
        Me.ViewMenuItem4 = New ToolStripMenuItem()
        Me.HelpMenuItem3 = New ToolStripMenuItem()
        Me.ToolsMenuItem = New ToolStripMenuItem()
        Me.WindowMenuItem2 = New ToolStripMenuItem()
        Me.ExitMenuItem5 = New ToolStripMenuItem()
        Me.SaveMenuItem5 = New ToolStripMenuItem()
        Me.PrintMenuItem4 = New ToolStripMenuItem()
        Me.PrintPreviewMenuItem = New ToolStripMenuItem()
        Me.PageSetupMenuItem = New ToolStripMenuItem()
        Me.OpenRecentMenuItem = New ToolStripMenuItem()
        Me.ClearRecentMenuItem = New ToolStripMenuItem()
        Me.OptionsMenuItem3 = New ToolStripMenuItem()
        Me.StatusLabel3 = New Label()
        Me.RedoMenuItem3 = New ToolStripMenuItem()
        Me.CutMenuItem = New ToolStripMenuItem()
        Me.RecentFilesMenuItem = New ToolStripMenuItem()
        Me.NewMenuItem2 = New ToolStripMenuItem()
        Me.ApplyButton2 = New Button()
        Me.CancelButton = New Button()
        Me.DropZoneButton2 = New Button()
        Me.SecondDropZoneButton = New Button()
        Me.ThirdDropZoneButton = New Button()
        Me.FourthDropZoneButton = New Button()
        Me.ActionButton = New Button()
        Me.MouseActionMenuItem = New ToolStripMenuItem()
        Me.SecondMouseActionMenuItem = New ToolStripMenuItem()
        Me.CommandMenuItem8 = New ToolStripMenuItem()
        Me.CommandMenuItem9 = New ToolStripMenuItem()
        Me.CommandMenuItem10 = New ToolStripMenuItem()
        Me.CommandMenuItem11 = New ToolStripMenuItem()
        Me.CommandMenuItem12 = New ToolStripMenuItem()
        Me.CommandMenuItem13 = New ToolStripMenuItem()
        Me.CommandMenuItem14 = New ToolStripMenuItem()
        Me.CommandMenuItem15 = New ToolStripMenuItem()
        Me.CommandMenuItem16 = New ToolStripMenuItem()
        Me.CommandMenuItem17 = New ToolStripMenuItem()
        Me.CommandMenuItem18 = New ToolStripMenuItem()
        Me.CommandMenuItem19 = New ToolStripMenuItem()
        Me.CommandMenuItem20 = New ToolStripMenuItem()
        Me.CommandMenuItem21 = New ToolStripMenuItem()
        Me.CommandMenuItem22 = New ToolStripMenuItem()
        Me.CommandMenuItem23 = New ToolStripMenuItem()
        Me.CommandMenuItem24 = New ToolStripMenuItem()
        Me.CommandMenuItem25 = New ToolStripMenuItem()
        Me.CommandMenuItem26 = New ToolStripMenuItem()
        Me.CommandMenuItem27 = New ToolStripMenuItem()
        Me.CommandMenuItem28 = New ToolStripMenuItem()
        Me.CommandMenuItem29 = New ToolStripMenuItem()
        Me.CommandMenuItem30 = New ToolStripMenuItem()
        Me.HelpMenuItem4 = New ToolStripMenuItem()
        Me.PrintMenuItem3 = New ToolStripMenuItem()
        Me.SaveMenuItem6 = New ToolStripMenuItem()
        Me.OpenMenuItem6 = New ToolStripMenuItem()
        Me.ExitMenuItem2 = New ToolStripMenuItem()
        Me.SettingsMenuItem = New ToolStripMenuItem()
        Me.AboutMenuItem = New ToolStripMenuItem()
        Me.CopyMenuItem5 = New ToolStripMenuItem()
        Me.FindMenuItem2 = New ToolStripMenuItem()
        Me.ReplaceMenuItem2 = New ToolStripMenuItem()
        Me.SelectAllMenuItem2 = New ToolStripMenuItem()
        Me.HistoryMenuItem = New ToolStripMenuItem()
        Me.BrowseButton3 = New Button()
        Me.ClearMenuItem3 = New ToolStripMenuItem()
        Me.GroupMenuItem2 = New ToolStripMenuItem()
        Me.ScaleMenuItem = New ToolStripMenuItem()
        Me.ViewDetailsMenuItem = New ToolStripMenuItem()
        Me.ViewListMenuItem = New ToolStripMenuItem()
        Me.FileOpenMenuItem = New ToolStripMenuItem()
        Me.LoadDeckOneMenuItem = New ToolStripMenuItem()
        Me.ClearPlaylistMenuItem = New ToolStripMenuItem()
        Me.SavePlaylistMenuItem = New ToolStripMenuItem()
        Me.LoadPlaylistMenuItem = New ToolStripMenuItem()
        Me.ExportMenuItem3 = New ToolStripMenuItem()
        Me.ExitMenuItem4 = New ToolStripMenuItem()
        Me.OptionsMenuItem = New ToolStripMenuItem()
        Me.AboutMenuItem5 = New ToolStripMenuItem()
        Me.CrossfadeMenuItem = New ToolStripMenuItem()
        Me.NextTrackMenuItem = New ToolStripMenuItem()
        Me.PreviousTrackMenuItem = New ToolStripMenuItem()
        Me.StopAllMenuItem = New ToolStripMenuItem()
        Me.FirstMenuItem2 = New ToolStripMenuItem()
        Me.SecondMenuItem = New ToolStripMenuItem()
        Me.ThirdMenuItem = New ToolStripMenuItem()
        Me.FourthMenuItem = New ToolStripMenuItem()
        Me.DropLabel = New Label()
        Me.StatusTimer = New Timer(Me._components)
        Me.CancelButton4 = New Button()
        Me.BrowseButton5 = New Button()
        Me.ResetButton2 = New Button()
        Me.TitleLabel4 = New Label()
        Me.StatusLabel5 = New Label()
        Me.DetailLabel2 = New Label()
        Me.HintLabel = New Label()
        Me.FooterLabel = New Label()
        Me.NoteLabel = New Label()
        Me.MainPanel2 = New Panel()
        Me.SidePanel = New Panel()
        Me.SixthMenuItem = New ToolStripMenuItem()
        Me.SeventhMenuItem = New ToolStripMenuItem()
        Me.EighthMenuItem = New ToolStripMenuItem()
        Me.NinthMenuItem4 = New ToolStripMenuItem()
        Me.TenthMenuItem4 = New ToolStripMenuItem()
        Me.EleventhMenuItem = New ToolStripMenuItem()
        Me.TwelfthMenuItem = New ToolStripMenuItem()
        Me.PollTimer = New Timer(Me._components)
        Me.AutoSaveTimer2 = New Timer(Me._components)
        Me.RefreshTimer4 = New Timer(Me._components)
        Me.SettingsGroupBox = New GroupBox()
        Me.FifthMenuItem2 = New ToolStripMenuItem()
        Me.SixthMenuItem4 = New ToolStripMenuItem()
        Me.SeventhMenuItem2 = New ToolStripMenuItem()
        Me.DropTargetLabel = New Label()
        Me.PreviewLabel = New Label()
        Me.ProgressWorker = New System.ComponentModel.BackgroundWorker()
        Me.ZoomTrackBar = New TrackBar()
        Me.EighthMenuItem2 = New ToolStripMenuItem()
        Me.ClickMenuItem24 = New ToolStripMenuItem()
        Me.ClickMenuItem25 = New ToolStripMenuItem()
        Me.ClickMenuItem26 = New ToolStripMenuItem()
        Me.ClickMenuItem27 = New ToolStripMenuItem()
        Me.ClickMenuItem28 = New ToolStripMenuItem()
        Me.ClickMenuItem29 = New ToolStripMenuItem()
        Me.ClickMenuItem30 = New ToolStripMenuItem()
        Me.ClickMenuItem31 = New ToolStripMenuItem()
        Me.ClickMenuItem33 = New ToolStripMenuItem()
        Me.MouseMenuItem1 = New ToolStripMenuItem()
        Me.MouseMenuItem2 = New ToolStripMenuItem()
        Me.MouseMenuItem3 = New ToolStripMenuItem()
        Me.MouseMenuItem4 = New ToolStripMenuItem()
        Me.MouseMenuItem5 = New ToolStripMenuItem()
        Me.MouseMenuItem6 = New ToolStripMenuItem()
        Me.MouseMenuItem7 = New ToolStripMenuItem()
        Me.DragButton1 = New Button()
        Me.DragButton2 = New Button()
        Me.MouseMenuItem8 = New ToolStripMenuItem()
        Me.MouseMenuItem9 = New ToolStripMenuItem()
        Me.MouseMenuItem10 = New ToolStripMenuItem()
        Me.MouseMenuItem11 = New ToolStripMenuItem()
        Me.MouseMenuItem12 = New ToolStripMenuItem()
        Me.MouseMenuItem13 = New ToolStripMenuItem()
        Me.DragLabel1 = New Label()
        Me.DragLabel2 = New Label()
        Me.MouseMenuItem16 = New ToolStripMenuItem()
        Me.MouseMenuItem17 = New ToolStripMenuItem()
        Me.ClickMenuItem1 = New ToolStripMenuItem()
        Me.ClickMenuItem2 = New ToolStripMenuItem()
        Me.ClickMenuItem3 = New ToolStripMenuItem()
        Me.MenuItem01 = New ToolStripMenuItem()
        Me.MenuItem024 = New ToolStripMenuItem()
        Me.MenuItem03 = New ToolStripMenuItem()
        Me.MenuItem044 = New ToolStripMenuItem()
        Me.MenuItem054 = New ToolStripMenuItem()
        Me.MenuItem06 = New ToolStripMenuItem()
        Me.MenuItem07 = New ToolStripMenuItem()
        Me.MenuItem08 = New ToolStripMenuItem()
        Me.MenuItem09 = New ToolStripMenuItem()
        Me.MenuItem102 = New ToolStripMenuItem()
        Me.MenuItem11 = New ToolStripMenuItem()
        Me.MenuItem12 = New ToolStripMenuItem()
        Me.MenuItem13 = New ToolStripMenuItem()
        Me.MenuItem143 = New ToolStripMenuItem()
        Me.MenuItem154 = New ToolStripMenuItem()
        Me.MenuItem162 = New ToolStripMenuItem()
        Me.MenuItem174 = New ToolStripMenuItem()
        Me.ContextMenu06 = New ContextMenuStrip(Me._components)
        Me.CueMenuItem = New ToolStripMenuItem()
        Me.MenuStrip1 = New MenuStrip()
        Me.DeckPanel2 = New Panel()
        Me.HostPanel = New Panel()
        Me.MainStatusStrip = New StatusStrip()
        Me.ItemsContextMenu = New ContextMenuStrip(Me._components)
        Me.gcr = Me.RecentMenuItem
        Me.StoredItemsMenuItem = Me.RecentMenuItem
        Me.gcp = Me.TrayIcon
        Me.MasterTrackBar = Me.VolumeTrackBar3
        Me.OptionCheckBox = Me.OptionCheckBox1
        Me.SecondOptionCheckBox = Me.OptionCheckBox3
        Me.FlagCheckBox = Me.OptionCheckBox2
        Me.PlayResetButton = Me.RewindButton1
        Me.Deck1CueButton = Me.RewindButton1
        Me.PlayQueueButton = Me.CueButton1
        Me.Deck1StartFadeButton = Me.CueButton1
        Me.LoadTrackButton = Me.StopButton1
        Me.Deck1EndButton = Me.JumpToEndButton1
        Me.FadePlayButton = Me.PlayButton1
        Me.Deck1PlayButton = Me.PlayButton1
        Me.CancelButton2 = Me.PauseButton1
        Me.PcdjTrackButton = Me.BrowseButton1
        Me.ShowDeckButton = Me.OutputDeviceButton1
        Me.HelpButton = Me.RewindButton2
        Me.CloseButton = Me.CueButton2
        Me.RefreshButton2 = Me.PreviousButton1
        Me.SubmitButton = Me.NextButton1
        Me.ApplyButton4 = Me.OpenFilesButton1
        Me.LogMenuItem3 = Me.PauseDeckMenuItem1
        Me.UndoMenuItem4 = Me.BrowseMenuItem1
        Me.FilterMenuItem = Me.RewindMenuItem2
        Me.SortMenuItem2 = Me.CueMenuItem2
        Me.DJ_MIXER1 = Me.SavePlaylistMenuItem
        Me.DJ_MIXER2 = Me.LoadPlaylistMenuItem
        Me.DJ_MIXER3 = Me.ExportMenuItem3
        Me.DJ_MIXER4 = Me.ExitMenuItem4
        Me.DJ_MIXER5 = Me.OptionsMenuItem
        Me.DJ_MIXER6 = Me.AboutMenuItem5
        Me.DJ_MIXER7 = Me.CrossfadeMenuItem
        Me.DJ_MIXER8 = Me.NextTrackMenuItem
        Me.DJ_MIXER9 = Me.PreviousTrackMenuItem
        Me.DJ_MIXER10 = Me.StopAllMenuItem
        Me.PlayerPanel.SuspendLayout()
        Me.LockableGroupBox1.SuspendLayout()
        Me.LockableGroupBox2.SuspendLayout()
        Me.LockableGroupBox3.SuspendLayout()
        Me.LockableGroupBox4.SuspendLayout()
        Me.LockableGroupBox5.SuspendLayout()
        Me.ListContextMenu.SuspendLayout()
        Me.MainPanel2.SuspendLayout()
        Me.SidePanel.SuspendLayout()
        Me.SettingsGroupBox.SuspendLayout()
        Me.ContextMenu06.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.DeckPanel2.SuspendLayout()
        Me.HostPanel.SuspendLayout()
        Me.MainStatusStrip.SuspendLayout()
        Me.ItemsContextMenu.SuspendLayout()
        Me.SuspendLayout()
        Me.Preset0MenuItem.Text = "Preset 0"
        Me.Preset10MenuItem.Text = "Preset 10"
        Me.Preset20MenuItem.Text = "Preset 20"
        Me.Preset30MenuItem.Text = "Preset 30"
        Me.Preset40MenuItem.Text = "Preset 40"
        Me.Preset50MenuItem.Text = "Preset 50"
        Me.Preset60MenuItem.Text = "Preset 60"
        Me.Preset70MenuItem.Text = "Preset 70"
        Me.Preset80MenuItem.Text = "Preset 80"
        Me.Preset90MenuItem.Text = "Preset 90"
        Me.Step5MenuItem.Text = "Step 5"
        Me.Step10MenuItem.Text = "Step 10"
        Me.Step15MenuItem.Text = "Step 15"
        Me.Step20MenuItem.Text = "Step 20"
        Me.Step25MenuItem.Text = "Step 25"
        Me.Step30MenuItem.Text = "Step 30"
        Me.Step35MenuItem.Text = "Step 35"
        Me.Step40MenuItem.Text = "Step 40"
        Me.Step45MenuItem.Text = "Step 45"
        Me.Step50MenuItem.Text = "Step 50"
        Me.Step5bMenuItem.Text = "Step 5b"
        Me.Step10bMenuItem.Text = "Step 10b"
        Me.Step15bMenuItem.Text = "Step 15b"
        Me.Step20bMenuItem.Text = "Step 20b"
        Me.Step25bMenuItem.Text = "Step 25b"
        Me.Step30bMenuItem.Text = "Step 30b"
        Me.Step35bMenuItem.Text = "Step 35b"
        Me.Step40bMenuItem.Text = "Step 40b"
        Me.Step45bMenuItem.Text = "Step 45b"
        Me.Step50bMenuItem.Text = "Step 50b"
        Me.SetValueMenuItem.Text = "Set Value"
        Me.EditItemMenuItem.Text = "Edit Item"
        Me.BrowseFolderMenuItem.Text = "Browse Folder"
        Me.EditTextMenuItem.Text = "Edit Text"
        Me.EditNumberMenuItem.Text = "Edit Number"
        Me.GenericMenuItem.Text = "Generic"
        Me.CountSelectedMenuItem.Text = "Count Selected"
        Me.MoveUpMenuItem.Text = "Move Up"
        Me.MoveDownMenuItem.Text = "Move Down"
        Me.MoveToTopMenuItem.Text = "Move To Top"
        Me.MoveToBottomMenuItem.Text = "Move To Bottom"
        Me.RemoveSelectedMenuItem.Text = "Remove Selected"
        Me.QueueToDecksMenuItem.Text = "Queue To Decks"
        Me.RefreshInfoMenuItem.Text = "Refresh Info"
        Me.MoveToListMenuItem.Text = "Move To List"
        Me.DeleteFilesMenuItem.Text = "Delete Files"
        Me.QueueToDeckAMenuItem.Text = "Queue To Deck A"
        Me.QueueToDeckBMenuItem.Text = "Queue To Deck B"
        Me.RenameMenuItem.Text = "Rename"
        Me.IntervalMenuItem.Text = "Interval"
        Me.ModeAMenuItem.Text = "Mode A"
        Me.ModeBMenuItem.Text = "Mode B"
        Me.SetStyleMenuItem.Text = "Set Style"
        Me.ApplyStyleOnceMenuItem.Text = "Apply Style Once"
        Me.FontSizeMenuItem.Text = "Font Size"
        Me.ListOption1MenuItem.Text = "List Option 1"
        Me.ListOption2MenuItem.Text = "List Option 2"
        Me.ListOption3MenuItem.Text = "List Option 3"
        Me.ListOption4MenuItem.Text = "List Option 4"
        Me.ListOption5MenuItem.Text = "List Option 5"
        Me.ListOption6MenuItem.Text = "List Option 6"
        Me.ListOption7MenuItem.Text = "List Option 7"
        Me.ListOption8MenuItem.Text = "List Option 8"
        Me.ListOption9MenuItem.Text = "List Option 9"
        Me.ListOption10MenuItem.Text = "List Option 10"
        Me.ListOption11MenuItem.Text = "List Option 11"
        Me.ListOption12MenuItem.Text = "List Option 12"
        Me.ListOption13MenuItem.Text = "List Option 13"
        Me.ListOption14MenuItem.Text = "List Option 14"
        Me.ListOption15MenuItem.Text = "List Option 15"
        Me.ListMode0MenuItem.Text = "List Mode 0"
        Me.ListMode1MenuItem.Text = "List Mode 1"
        Me.ListMode2MenuItem.Text = "List Mode 2"
        Me.ListMode3MenuItem.Text = "List Mode 3"
        Me.ListMode4MenuItem.Text = "List Mode 4"
        Me.ListMode5MenuItem.Text = "List Mode 5"
        Me.ListMode6MenuItem.Text = "List Mode 6"
        Me.ListMode7MenuItem.Text = "List Mode 7"
        Me.ListMode8MenuItem.Text = "List Mode 8"
        Me.ListMode9MenuItem.Text = "List Mode 9"
        Me.ListMode10MenuItem.Text = "List Mode 10"
        Me.ListMode11MenuItem.Text = "List Mode 11"
        Me.ListMode12MenuItem.Text = "List Mode 12"
        Me.ListMode13MenuItem.Text = "List Mode 13"
        Me.ListMode14MenuItem.Text = "List Mode 14"
        Me.ListMode15MenuItem.Text = "List Mode 15"
        Me.BackgroundSelectionButton.Bounds = New Rectangle(6, 18, 71, 25)
        Me.BackgroundSelectionButton.Text = "Background Selection"
        Me.EmptyListOperationButton.Bounds = New Rectangle(79, 18, 71, 25)
        Me.EmptyListOperationButton.Text = "Empty List Operation"
        Me.SelectedOperationButton.Bounds = New Rectangle(152, 18, 71, 25)
        Me.SelectedOperationButton.Text = "Selected Operation"
        Me.MoveToListButton.Bounds = New Rectangle(225, 18, 71, 25)
        Me.MoveToListButton.Text = "Move To List"
        Me.MoveToTopButton.Bounds = New Rectangle(6, 45, 71, 25)
        Me.MoveToTopButton.Text = "Move To Top"
        Me.MoveUpButton.Bounds = New Rectangle(79, 45, 71, 25)
        Me.MoveUpButton.Text = "Move Up"
        Me.MoveDownButton.Bounds = New Rectangle(152, 45, 71, 25)
        Me.MoveDownButton.Text = "Move Down"
        Me.MoveToBottomButton.Bounds = New Rectangle(225, 45, 71, 25)
        Me.MoveToBottomButton.Text = "Move To Bottom"
        Me.RemoveSelectedButton.Bounds = New Rectangle(6, 72, 71, 25)
        Me.RemoveSelectedButton.Text = "Remove Selected"
        Me.gef.Text = "gef"
        Me.gea.Text = "gea"
        Me.ᣘᙄ.Text = "ᣘᙄ"
        Me.gdy.Text = "gdy"
        Me.gdz.Text = "gdz"
        Me.ᥬᙇ.Text = "ᥬᙇ"
        Me.ᙘᙈ.Text = "ᙘᙈ"
        Me.ᙆᙈ.Text = "ᙆᙈ"
        Me.ᥲᙇ.Text = "ᥲᙇ"
        Me.ᙒᙈ.Text = "ᙒᙈ"
        Me.ᙰᙈ.Text = "ᙰᙈ"
        Me.ᝄᙈ.Text = "ᝄᙈ"
        Me.ᙪᙈ.Text = "ᙪᙈ"
        Me.ᥚᙇ.Text = "ᥚᙇ"
        Me.ᥔᙇ.Text = "ᥔᙇ"
        Me.ᥠᙇ.Text = "ᥠᙇ"
        Me.OpenCommandItem.Text = "Open Command"
        Me.SaveCommandItem.Text = "Save Command"
        Me.LoadCommandItem.Text = "Load Command"
        Me.DeleteCommandItem.Text = "Delete Command"
        Me.RenameCommandItem.Text = "Rename Command"
        Me.CopyCommandItem.Text = "Copy Command"
        Me.RefreshCommandItem.Text = "Refresh Command"
        Me.SearchCommandItem.Text = "Search Command"
        Me.MaximizeItem.Text = "Maximize"
        Me.RestoreSizeItem.Text = "Restore Size"
        Me.DefaultSizeItem.Text = "Default Size"
        Me.HalfSizeItem.Text = "Half Size"
        Me.DoubleSizeItem.Text = "Double Size"
        Me.ResetCounterItem.Text = "Reset Counter"
        Me.ExportCommandItem.Text = "Export Command"
        Me.BackupCommandItem.Text = "Backup Command"
        Me.RestoreCommandItem.Text = "Restore Command"
        Me.ArchiveCommandItem.Text = "Archive Command"
        Me.MergeCommandItem.Text = "Merge Command"
        Me.SplitCommandItem.Text = "Split Command"
        Me.SyncCommandItem.Text = "Sync Command"
        Me.CompareCommandItem.Text = "Compare Command"
        Me.ValidateCommandItem.Text = "Validate Command"
        Me.PrintCommandItem.Text = "Print Command"
        Me.CopyEntryItem.Text = "Copy Entry"
        Me.SaveAsItem.Text = "Save As"
        Me.MoveCommandItem.Text = "Move Command"
        Me.TransferCommandItem.Text = "Transfer Command"
        Me.LoadListCommandItem.Text = "Load List Command"
        Me.FirstSlotItem.Text = "First Slot"
        Me.FirstSlotAlternateItem.Text = "First Slot Alternate"
        Me.SecondSlotItem.Text = "Second Slot"
        Me.SecondSlotAlternateItem.Text = "Second Slot Alternate"
        Me.ToggleFirstSlotItem.Text = "Toggle First Slot"
        Me.ToggleSecondSlotItem.Text = "Toggle Second Slot"
        Me.ProgressMaximumItem.Text = "Progress Maximum"
        Me.ProgressZeroItem.Text = "Progress Zero"
        Me.ProgressMinimumItem.Text = "Progress Minimum"
        Me.ProgressIncreaseItem.Text = "Progress Increase"
        Me.ProgressDecreaseItem.Text = "Progress Decrease"
        Me.ResetCommandItem.Text = "Reset Command"
        Me.ModeOneItem.Text = "Mode One"
        Me.ModeTwoItem.Text = "Mode Two"
        Me.ModeThreeItem.Text = "Mode Three"
        Me.CycleModeItem.Text = "Cycle Mode"
        Me.FirstPreset4Item.Text = "First Preset 4"
        Me.FirstPreset8Item.Text = "First Preset 8"
        Me.FirstPreset16Item.Text = "First Preset 16"
        Me.FirstPreset32Item.Text = "First Preset 32"
        Me.FirstPreset50Item.Text = "First Preset 50"
        Me.RefreshFirstPresetItem.Text = "Refresh First Preset"
        Me.SecondProgressMinimumItem.Text = "Second Progress Minimum"
        Me.SecondProgressZeroItem.Text = "Second Progress Zero"
        Me.SecondProgressMaximumItem.Text = "Second Progress Maximum"
        Me.SecondProgressIncreaseItem.Text = "Second Progress Increase"
        Me.SecondProgressDecreaseItem.Text = "Second Progress Decrease"
        Me.SecondResetCommandItem.Text = "Second Reset Command"
        Me.AltModeOneItem.Text = "Alt Mode One"
        Me.AltModeTwoItem.Text = "Alt Mode Two"
        Me.AltModeThreeItem.Text = "Alt Mode Three"
        Me.CycleAltModeItem.Text = "Cycle Alt Mode"
        Me.SecondPreset4Item.Text = "Second Preset 4"
        Me.SecondPreset8Item.Text = "Second Preset 8"
        Me.SecondPreset16Item.Text = "Second Preset 16"
        Me.SecondPreset32Item.Text = "Second Preset 32"
        Me.SecondPreset50Item.Text = "Second Preset 50"
        Me.RefreshSecondPresetItem.Text = "Refresh Second Preset"
        Me.LockItem.Text = "Lock"
        Me.ChangePasswordItem.Text = "Change Password"
        Me.AboutMenuItem6.Text = "About"
        Me.HelpShortcutsMenuItem.Text = "Key Viewer"
        Me.HistoryMenuItem3.Text = "Track Organiser"
        Me.UpdateCheckMenuItem.Text = "Check For Updates"
        Me.Panel01.Bounds = New Rectangle(3, 3, 18, 18)
        Me.Panel01.BorderStyle = BorderStyle.FixedSingle
        Me.Panel02.Bounds = New Rectangle(23, 3, 18, 18)
        Me.Panel02.BorderStyle = BorderStyle.FixedSingle
        Me.Panel03.Bounds = New Rectangle(43, 3, 18, 18)
        Me.Panel03.BorderStyle = BorderStyle.FixedSingle
        Me.Panel04.Bounds = New Rectangle(63, 3, 18, 18)
        Me.Panel04.BorderStyle = BorderStyle.FixedSingle
        Me.Panel05.Bounds = New Rectangle(83, 3, 18, 18)
        Me.Panel05.BorderStyle = BorderStyle.FixedSingle
        Me.Panel06.Bounds = New Rectangle(103, 3, 18, 18)
        Me.Panel06.BorderStyle = BorderStyle.FixedSingle
        Me.Panel07.Bounds = New Rectangle(123, 3, 18, 18)
        Me.Panel07.BorderStyle = BorderStyle.FixedSingle
        Me.Panel08.Bounds = New Rectangle(143, 3, 18, 18)
        Me.Panel08.BorderStyle = BorderStyle.FixedSingle
        Me.Panel09.Bounds = New Rectangle(163, 3, 18, 18)
        Me.Panel09.BorderStyle = BorderStyle.FixedSingle
        Me.Panel10.Bounds = New Rectangle(183, 3, 18, 18)
        Me.Panel10.BorderStyle = BorderStyle.FixedSingle
        Me.Panel11.Bounds = New Rectangle(203, 3, 18, 18)
        Me.Panel11.BorderStyle = BorderStyle.FixedSingle
        Me.Panel12.Bounds = New Rectangle(223, 3, 18, 18)
        Me.Panel12.BorderStyle = BorderStyle.FixedSingle
        Me.Panel13.Bounds = New Rectangle(243, 3, 18, 18)
        Me.Panel13.BorderStyle = BorderStyle.FixedSingle
        Me.Panel14.Bounds = New Rectangle(263, 3, 18, 18)
        Me.Panel14.BorderStyle = BorderStyle.FixedSingle
        Me.Panel15.Bounds = New Rectangle(283, 3, 18, 18)
        Me.Panel15.BorderStyle = BorderStyle.FixedSingle
        Me.Panel16.Bounds = New Rectangle(303, 3, 18, 18)
        Me.Panel16.BorderStyle = BorderStyle.FixedSingle
        Me.Panel17.Bounds = New Rectangle(323, 3, 18, 18)
        Me.Panel17.BorderStyle = BorderStyle.FixedSingle
        Me.Panel18.Bounds = New Rectangle(343, 3, 18, 18)
        Me.Panel18.BorderStyle = BorderStyle.FixedSingle
        Me.Panel19.Bounds = New Rectangle(363, 3, 18, 18)
        Me.Panel19.BorderStyle = BorderStyle.FixedSingle
        Me.Panel20.Bounds = New Rectangle(383, 3, 18, 18)
        Me.Panel20.BorderStyle = BorderStyle.FixedSingle
        Me.Panel21.Bounds = New Rectangle(403, 3, 18, 18)
        Me.Panel21.BorderStyle = BorderStyle.FixedSingle
        Me.Panel22.Bounds = New Rectangle(423, 3, 18, 18)
        Me.Panel22.BorderStyle = BorderStyle.FixedSingle
        Me.Panel23.Bounds = New Rectangle(443, 3, 18, 18)
        Me.Panel23.BorderStyle = BorderStyle.FixedSingle
        Me.Panel24.Bounds = New Rectangle(463, 3, 18, 18)
        Me.Panel24.BorderStyle = BorderStyle.FixedSingle
        Me.Panel25.Bounds = New Rectangle(483, 3, 18, 18)
        Me.Panel25.BorderStyle = BorderStyle.FixedSingle
        Me.Panel26.Bounds = New Rectangle(503, 3, 18, 18)
        Me.Panel26.BorderStyle = BorderStyle.FixedSingle
        Me.Panel27.Bounds = New Rectangle(523, 3, 18, 18)
        Me.Panel27.BorderStyle = BorderStyle.FixedSingle
        Me.Panel28.Bounds = New Rectangle(543, 3, 18, 18)
        Me.Panel28.BorderStyle = BorderStyle.FixedSingle
        Me.Panel29.Bounds = New Rectangle(563, 3, 18, 18)
        Me.Panel29.BorderStyle = BorderStyle.FixedSingle
        Me.Panel30.Bounds = New Rectangle(3, 23, 18, 18)
        Me.Panel30.BorderStyle = BorderStyle.FixedSingle
        Me.Panel31.Bounds = New Rectangle(23, 23, 18, 18)
        Me.Panel31.BorderStyle = BorderStyle.FixedSingle
        Me.Panel32.Bounds = New Rectangle(43, 23, 18, 18)
        Me.Panel32.BorderStyle = BorderStyle.FixedSingle
        Me.Panel33.Bounds = New Rectangle(63, 23, 18, 18)
        Me.Panel33.BorderStyle = BorderStyle.FixedSingle
        Me.Panel34.Bounds = New Rectangle(83, 23, 18, 18)
        Me.Panel34.BorderStyle = BorderStyle.FixedSingle
        Me.Panel35.Bounds = New Rectangle(103, 23, 18, 18)
        Me.Panel35.BorderStyle = BorderStyle.FixedSingle
        Me.Panel36.Bounds = New Rectangle(123, 23, 18, 18)
        Me.Panel36.BorderStyle = BorderStyle.FixedSingle
        Me.Panel37.Bounds = New Rectangle(143, 23, 18, 18)
        Me.Panel37.BorderStyle = BorderStyle.FixedSingle
        Me.Panel38.Bounds = New Rectangle(163, 23, 18, 18)
        Me.Panel38.BorderStyle = BorderStyle.FixedSingle
        Me.Panel39.Bounds = New Rectangle(183, 23, 18, 18)
        Me.Panel39.BorderStyle = BorderStyle.FixedSingle
        Me.Panel40.Bounds = New Rectangle(203, 23, 18, 18)
        Me.Panel40.BorderStyle = BorderStyle.FixedSingle
        Me.Panel41.Bounds = New Rectangle(223, 23, 18, 18)
        Me.Panel41.BorderStyle = BorderStyle.FixedSingle
        Me.Panel42.Bounds = New Rectangle(243, 23, 18, 18)
        Me.Panel42.BorderStyle = BorderStyle.FixedSingle
        Me.Panel43.Bounds = New Rectangle(263, 23, 18, 18)
        Me.Panel43.BorderStyle = BorderStyle.FixedSingle
        Me.Panel44.Bounds = New Rectangle(283, 23, 18, 18)
        Me.Panel44.BorderStyle = BorderStyle.FixedSingle
        Me.Panel45.Bounds = New Rectangle(303, 23, 18, 18)
        Me.Panel45.BorderStyle = BorderStyle.FixedSingle
        Me.Panel46.Bounds = New Rectangle(323, 23, 18, 18)
        Me.Panel46.BorderStyle = BorderStyle.FixedSingle
        Me.Panel47.Bounds = New Rectangle(343, 23, 18, 18)
        Me.Panel47.BorderStyle = BorderStyle.FixedSingle
        Me.Panel48.Bounds = New Rectangle(363, 23, 18, 18)
        Me.Panel48.BorderStyle = BorderStyle.FixedSingle
        Me.Panel49.Bounds = New Rectangle(383, 23, 18, 18)
        Me.Panel49.BorderStyle = BorderStyle.FixedSingle
        Me.Panel50.Bounds = New Rectangle(403, 23, 18, 18)
        Me.Panel50.BorderStyle = BorderStyle.FixedSingle
        Me.Panel51.Bounds = New Rectangle(423, 23, 18, 18)
        Me.Panel51.BorderStyle = BorderStyle.FixedSingle
        Me.Panel52.Bounds = New Rectangle(443, 23, 18, 18)
        Me.Panel52.BorderStyle = BorderStyle.FixedSingle
        Me.Panel53.Bounds = New Rectangle(463, 23, 18, 18)
        Me.Panel53.BorderStyle = BorderStyle.FixedSingle
        Me.Panel54.Bounds = New Rectangle(483, 23, 18, 18)
        Me.Panel54.BorderStyle = BorderStyle.FixedSingle
        Me.Panel55.Bounds = New Rectangle(503, 23, 18, 18)
        Me.Panel55.BorderStyle = BorderStyle.FixedSingle
        Me.Panel56.Bounds = New Rectangle(523, 23, 18, 18)
        Me.Panel56.BorderStyle = BorderStyle.FixedSingle
        Me.Panel57.Bounds = New Rectangle(543, 23, 18, 18)
        Me.Panel57.BorderStyle = BorderStyle.FixedSingle
        Me.ឤᙉ.Bounds = New Rectangle(3, 43, 58, 18)
        Me.ឤᙉ.Text = "ឤᙉ"
        Me.ឪᙉ.Bounds = New Rectangle(63, 43, 58, 18)
        Me.ឪᙉ.Text = "ឪᙉ"
        Me.ឰᙉ.Bounds = New Rectangle(123, 43, 58, 18)
        Me.ឰᙉ.Text = "ឰᙉ"
        Me.ghf.Bounds = New Rectangle(183, 43, 58, 18)
        Me.ghf.Text = "ghf"
        Me.gih.Bounds = New Rectangle(243, 43, 58, 18)
        Me.gih.Text = "gih"
        Me.gij.Bounds = New Rectangle(303, 43, 58, 18)
        Me.gij.Text = "gij"
        Me.gik.Bounds = New Rectangle(363, 43, 58, 18)
        Me.gik.Text = "gik"
        Me.gil.Bounds = New Rectangle(423, 43, 58, 18)
        Me.gil.Text = "gil"
        Me.ᥘᙈ.Bounds = New Rectangle(483, 43, 58, 18)
        Me.ᥘᙈ.Text = "ᥘᙈ"
        Me.gim.Bounds = New Rectangle(3, 63, 58, 18)
        Me.gim.Text = "gim"
        Me.gin.Bounds = New Rectangle(63, 63, 58, 18)
        Me.gin.Text = "gin"
        Me.ᥰᙈ.Bounds = New Rectangle(123, 63, 58, 18)
        Me.ᥰᙈ.Text = "ᥰᙈ"
        Me.ᥞᙈ.Bounds = New Rectangle(183, 63, 58, 18)
        Me.ᥞᙈ.Text = "ᥞᙈ"
        Me.ᥤᙈ.Bounds = New Rectangle(243, 63, 58, 18)
        Me.ᥤᙈ.Text = "ᥤᙈ"
        Me.ᥪᙈ.Bounds = New Rectangle(303, 63, 58, 18)
        Me.ᥪᙈ.Text = "ᥪᙈ"
        Me.ghn.Bounds = New Rectangle(363, 63, 58, 18)
        Me.ghn.Text = "ghn"
        Me.ᤊᙄ.Bounds = New Rectangle(423, 63, 58, 18)
        Me.ᤊᙄ.Text = "ᤊᙄ"
        Me.ᤄᙄ.Bounds = New Rectangle(483, 63, 58, 18)
        Me.ᤄᙄ.Text = "ᤄᙄ"
        Me.ᣰᙄ.Bounds = New Rectangle(3, 83, 58, 18)
        Me.ᣰᙄ.Text = "ᣰᙄ"
        Me.ghk.Bounds = New Rectangle(63, 83, 58, 18)
        Me.ghk.Text = "ghk"
        Me.ᣒᙄ.Bounds = New Rectangle(123, 83, 58, 18)
        Me.ᣒᙄ.Text = "ᣒᙄ"
        Me.ᢂᙃ.Bounds = New Rectangle(183, 83, 58, 18)
        Me.ᢂᙃ.Text = "ᢂᙃ"
        Me.ᢾᙂ.Bounds = New Rectangle(243, 83, 58, 18)
        Me.ᢾᙂ.Text = "ᢾᙂ"
        Me.ᤖᙄ.Bounds = New Rectangle(303, 83, 58, 18)
        Me.ᤖᙄ.Text = "ᤖᙄ"
        Me.ghj.Bounds = New Rectangle(363, 83, 58, 18)
        Me.ghj.Text = "ghj"
        Me.ᣤᙄ.Bounds = New Rectangle(423, 83, 58, 18)
        Me.ᣤᙄ.Text = "ᣤᙄ"
        Me.gcz.Bounds = New Rectangle(483, 83, 58, 18)
        Me.gcz.Text = "gcz"
        Me.gda.Bounds = New Rectangle(3, 103, 58, 18)
        Me.gda.Text = "gda"
        Me.gdb.Bounds = New Rectangle(63, 103, 58, 18)
        Me.gdb.Text = "gdb"
        Me.ឈᙈ.Bounds = New Rectangle(123, 103, 58, 18)
        Me.ឈᙈ.Text = "ឈᙈ"
        Me.គᙈ.Bounds = New Rectangle(183, 103, 58, 18)
        Me.គᙈ.Text = "គᙈ"
        Me.ណᙈ.Bounds = New Rectangle(243, 103, 58, 18)
        Me.ណᙈ.Text = "ណᙈ"
        Me.បᙈ.Bounds = New Rectangle(303, 103, 58, 18)
        Me.បᙈ.Text = "បᙈ"
        Me.ghq.Bounds = New Rectangle(363, 103, 58, 18)
        Me.ghq.Text = "ghq"
        Me.ghr.Bounds = New Rectangle(423, 103, 58, 18)
        Me.ghr.Text = "ghr"
        Me.ឬᙈ.Bounds = New Rectangle(483, 103, 58, 18)
        Me.ឬᙈ.Text = "ឬᙈ"
        Me.ឲᙈ.Bounds = New Rectangle(3, 123, 58, 18)
        Me.ឲᙈ.Text = "ឲᙈ"
        Me.ᥖᙉ.Bounds = New Rectangle(63, 123, 58, 18)
        Me.ᥖᙉ.Text = "ᥖᙉ"
        Me.ᥨᙉ.Bounds = New Rectangle(123, 123, 58, 18)
        Me.ᥨᙉ.Text = "ᥨᙉ"
        Me.ᥙᙉ.Bounds = New Rectangle(183, 123, 58, 18)
        Me.ᥙᙉ.Text = "ᥙᙉ"
        Me.gdd.Bounds = New Rectangle(243, 123, 58, 18)
        Me.gdd.Text = "gdd"
        Me.gde.Bounds = New Rectangle(303, 123, 58, 18)
        Me.gde.Text = "gde"
        Me.gdf.Bounds = New Rectangle(363, 123, 58, 18)
        Me.gdf.Text = "gdf"
        Me.gdk.Bounds = New Rectangle(423, 123, 58, 18)
        Me.gdk.Text = "gdk"
        Me.ᤒᙉ.Bounds = New Rectangle(483, 123, 58, 18)
        Me.ᤒᙉ.Text = "ᤒᙉ"
        Me.ᣠᙉ.Bounds = New Rectangle(3, 143, 58, 18)
        Me.ᣠᙉ.Text = "ᣠᙉ"
        Me.ᤞᙉ.Bounds = New Rectangle(63, 143, 58, 18)
        Me.ᤞᙉ.Text = "ᤞᙉ"
        Me.gdl.Bounds = New Rectangle(123, 143, 58, 18)
        Me.gdl.Text = "gdl"
        Me.ᡢᙊ.Bounds = New Rectangle(183, 143, 58, 18)
        Me.ᡢᙊ.Text = "ᡢᙊ"
        Me.ᡖᙊ.Bounds = New Rectangle(243, 143, 58, 18)
        Me.ᡖᙊ.Text = "ᡖᙊ"
        Me.gdm.Bounds = New Rectangle(303, 143, 58, 18)
        Me.gdm.Text = "gdm"
        Me.ᡊᙊ.Bounds = New Rectangle(363, 143, 58, 18)
        Me.ᡊᙊ.Text = "ᡊᙊ"
        Me.ᡄᙊ.Bounds = New Rectangle(423, 143, 58, 18)
        Me.ᡄᙊ.Text = "ᡄᙊ"
        Me.ᠪᙊ.Bounds = New Rectangle(483, 143, 58, 18)
        Me.ᠪᙊ.Text = "ᠪᙊ"
        Me.gdn.Bounds = New Rectangle(3, 163, 58, 18)
        Me.gdn.Text = "gdn"
        Me.gdq.Bounds = New Rectangle(63, 163, 58, 18)
        Me.gdq.Text = "gdq"
        Me.gdp.Bounds = New Rectangle(123, 163, 58, 18)
        Me.gdp.Text = "gdp"
        Me.gej.Bounds = New Rectangle(183, 163, 58, 18)
        Me.gej.Text = "gej"
        Me.gek.Bounds = New Rectangle(243, 163, 58, 18)
        Me.gek.Text = "gek"
        Me.gel.Bounds = New Rectangle(303, 163, 58, 18)
        Me.gel.Text = "gel"
        Me.gem.Bounds = New Rectangle(363, 163, 58, 18)
        Me.gem.Text = "gem"
        Me.gen.Bounds = New Rectangle(423, 163, 58, 18)
        Me.gen.Text = "gen"
        Me.ᠾᙋ.Bounds = New Rectangle(483, 163, 58, 18)
        Me.ᠾᙋ.Text = "ᠾᙋ"
        Me.geo.Bounds = New Rectangle(3, 183, 58, 18)
        Me.geo.Text = "geo"
        Me.gep.Bounds = New Rectangle(63, 183, 58, 18)
        Me.gep.Text = "gep"
        Me.ᠢᙋ.Bounds = New Rectangle(123, 183, 58, 18)
        Me.ᠢᙋ.Text = "ᠢᙋ"
        Me.ᠨᙋ.Bounds = New Rectangle(183, 183, 58, 18)
        Me.ᠨᙋ.Text = "ᠨᙋ"
        Me.ᠮᙋ.Bounds = New Rectangle(243, 183, 58, 18)
        Me.ᠮᙋ.Text = "ᠮᙋ"
        Me.ᡂᙋ.Bounds = New Rectangle(303, 183, 58, 18)
        Me.ᡂᙋ.Text = "ᡂᙋ"
        Me.ᝦᙘ.Bounds = New Rectangle(363, 183, 58, 18)
        Me.ᝦᙘ.Text = "ᝦᙘ"
        Me.gfh.Bounds = New Rectangle(423, 183, 58, 18)
        Me.gfh.Text = "gfh"
        Me.ᤀᙉ.Bounds = New Rectangle(483, 183, 58, 18)
        Me.ᤀᙉ.Text = "ᤀᙉ"
        Me.gec.Bounds = New Rectangle(3, 203, 58, 18)
        Me.gec.Text = "gec"
        Me.gdx.Bounds = New Rectangle(63, 203, 58, 18)
        Me.gdx.Text = "gdx"
        Me.ᡎᙋ.Bounds = New Rectangle(123, 203, 58, 18)
        Me.ᡎᙋ.Text = "ᡎᙋ"
        Me.ᡔᙋ.Bounds = New Rectangle(183, 203, 58, 18)
        Me.ᡔᙋ.Text = "ᡔᙋ"
        Me.ᡚᙋ.Bounds = New Rectangle(243, 203, 58, 18)
        Me.ᡚᙋ.Text = "ᡚᙋ"
        Me.ᡠᙋ.Bounds = New Rectangle(303, 203, 58, 18)
        Me.ᡠᙋ.Text = "ᡠᙋ"
        Me.ᡦᙋ.Bounds = New Rectangle(363, 203, 58, 18)
        Me.ᡦᙋ.Text = "ᡦᙋ"
        Me.ᡬᙋ.Bounds = New Rectangle(423, 203, 58, 18)
        Me.ᡬᙋ.Text = "ᡬᙋ"
        Me.ᡲᙋ.Bounds = New Rectangle(483, 203, 58, 18)
        Me.ᡲᙋ.Text = "ᡲᙋ"
        Me.geq.Bounds = New Rectangle(3, 223, 58, 18)
        Me.geq.Text = "geq"
        Me.ᢘᙋ.Bounds = New Rectangle(63, 223, 58, 18)
        Me.ᢘᙋ.Text = "ᢘᙋ"
        Me.ᢒᙋ.Bounds = New Rectangle(123, 223, 58, 18)
        Me.ᢒᙋ.Text = "ᢒᙋ"
        Me.ᢀᙋ.Bounds = New Rectangle(183, 223, 58, 18)
        Me.ᢀᙋ.Text = "ᢀᙋ"
        Me.ᢞᙋ.Bounds = New Rectangle(243, 223, 58, 18)
        Me.ᢞᙋ.Text = "ᢞᙋ"
        Me.ᢪᙋ.Bounds = New Rectangle(303, 223, 58, 18)
        Me.ᢪᙋ.Text = "ᢪᙋ"
        Me.ᢰᙋ.Bounds = New Rectangle(363, 223, 58, 18)
        Me.ᢰᙋ.Text = "ᢰᙋ"
        Me.ᣄᙋ.Bounds = New Rectangle(423, 223, 58, 18)
        Me.ᣄᙋ.Text = "ᣄᙋ"
        Me.ᣊᙋ.Bounds = New Rectangle(483, 223, 58, 18)
        Me.ᣊᙋ.Text = "ᣊᙋ"
        Me.gew.Bounds = New Rectangle(3, 243, 58, 18)
        Me.gew.Text = "gew"
        Me.ᣖᙋ.Bounds = New Rectangle(63, 243, 58, 18)
        Me.ᣖᙋ.Text = "ᣖᙋ"
        Me.ᣙᙋ.Bounds = New Rectangle(123, 243, 58, 18)
        Me.ᣙᙋ.Text = "ᣙᙋ"
        Me.ᣢᙋ.Bounds = New Rectangle(183, 243, 58, 18)
        Me.ᣢᙋ.Text = "ᣢᙋ"
        Me.ᣨᙋ.Bounds = New Rectangle(243, 243, 58, 18)
        Me.ᣨᙋ.Text = "ᣨᙋ"
        Me.ᣮᙋ.Bounds = New Rectangle(303, 243, 58, 18)
        Me.ᣮᙋ.Text = "ᣮᙋ"
        Me.ᤂᙋ.Bounds = New Rectangle(363, 243, 58, 18)
        Me.ᤂᙋ.Text = "ᤂᙋ"
        Me.ᤈᙋ.Bounds = New Rectangle(423, 243, 58, 18)
        Me.ᤈᙋ.Text = "ᤈᙋ"
        Me.ᤔᙋ.Bounds = New Rectangle(483, 243, 58, 18)
        Me.ᤔᙋ.Text = "ᤔᙋ"
        Me.ᤚᙋ.Bounds = New Rectangle(3, 263, 58, 18)
        Me.ᤚᙋ.Text = "ᤚᙋ"
        Me.gex.Bounds = New Rectangle(63, 263, 58, 18)
        Me.gex.Text = "gex"
        Me.gey.Bounds = New Rectangle(123, 263, 58, 18)
        Me.gey.Text = "gey"
        Me.gez.Bounds = New Rectangle(183, 263, 58, 18)
        Me.gez.Text = "gez"
        Me.gfa.Bounds = New Rectangle(243, 263, 58, 18)
        Me.gfa.Text = "gfa"
        Me.gfb.Bounds = New Rectangle(303, 263, 58, 18)
        Me.gfb.Text = "gfb"
        Me.ᥘᙋ.Bounds = New Rectangle(363, 263, 58, 18)
        Me.ᥘᙋ.Text = "ᥘᙋ"
        Me.ᥒᙋ.Bounds = New Rectangle(423, 263, 58, 18)
        Me.ᥒᙋ.Text = "ᥒᙋ"
        Me.gfc.Bounds = New Rectangle(483, 263, 58, 18)
        Me.gfc.Text = "gfc"
        Me.ᥞᙋ.Bounds = New Rectangle(3, 283, 58, 18)
        Me.ᥞᙋ.Text = "ᥞᙋ"
        Me.ᥤᙋ.Bounds = New Rectangle(63, 283, 58, 18)
        Me.ᥤᙋ.Text = "ᥤᙋ"
        Me.ᥰᙋ.Bounds = New Rectangle(123, 283, 58, 18)
        Me.ᥰᙋ.Text = "ᥰᙋ"
        Me.ᙄᙘ.Bounds = New Rectangle(183, 283, 58, 18)
        Me.ᙄᙘ.Text = "ᙄᙘ"
        Me.ᙊᙘ.Bounds = New Rectangle(243, 283, 58, 18)
        Me.ᙊᙘ.Text = "ᙊᙘ"
        Me.ᙾᙘ.Bounds = New Rectangle(303, 283, 58, 18)
        Me.ᙾᙘ.Text = "ᙾᙘ"
        Me.ᙖᙘ.Bounds = New Rectangle(363, 283, 58, 18)
        Me.ᙖᙘ.Text = "ᙖᙘ"
        Me.ᙙᙘ.Bounds = New Rectangle(423, 283, 58, 18)
        Me.ᙙᙘ.Text = "ᙙᙘ"
        Me.ᙢᙘ.Bounds = New Rectangle(483, 283, 58, 18)
        Me.ᙢᙘ.Text = "ᙢᙘ"
        Me.ᙨᙘ.Bounds = New Rectangle(3, 303, 58, 18)
        Me.ᙨᙘ.Text = "ᙨᙘ"
        Me.gfd.Bounds = New Rectangle(63, 303, 58, 18)
        Me.gfd.Text = "gfd"
        Me.ᝂᙘ.Bounds = New Rectangle(123, 303, 58, 18)
        Me.ᝂᙘ.Text = "ᝂᙘ"
        Me.ᝈᙘ.Bounds = New Rectangle(183, 303, 58, 18)
        Me.ᝈᙘ.Text = "ᝈᙘ"
        Me.ᝎᙘ.Bounds = New Rectangle(243, 303, 58, 18)
        Me.ᝎᙘ.Text = "ᝎᙘ"
        Me.geh.Bounds = New Rectangle(303, 303, 58, 18)
        Me.geh.Text = "geh"
        Me.ᝠᙘ.Bounds = New Rectangle(363, 303, 58, 18)
        Me.ᝠᙘ.Text = "ᝠᙘ"
        Me.ᥢᙉ.Bounds = New Rectangle(423, 303, 58, 18)
        Me.ᥢᙉ.Text = "ᥢᙉ"
        Me.gfy.Bounds = New Rectangle(483, 303, 58, 18)
        Me.gfy.Text = "gfy"
        Me.ᙔᙊ.Bounds = New Rectangle(3, 323, 58, 18)
        Me.ᙔᙊ.Text = "ᙔᙊ"
        Me.ᙠᙊ.Bounds = New Rectangle(63, 323, 58, 18)
        Me.ᙠᙊ.Text = "ᙠᙊ"
        Me.ᙦᙊ.Bounds = New Rectangle(123, 323, 58, 18)
        Me.ᙦᙊ.Text = "ᙦᙊ"
        Me.ᙚᙊ.Bounds = New Rectangle(183, 323, 58, 18)
        Me.ᙚᙊ.Text = "ᙚᙊ"
        Me.ᙈᙊ.Bounds = New Rectangle(243, 323, 58, 18)
        Me.ᙈᙊ.Text = "ᙈᙊ"
        Me.ᙂᙊ.Bounds = New Rectangle(303, 323, 58, 18)
        Me.ᙂᙊ.Text = "ᙂᙊ"
        Me.ᣬᙉ.Bounds = New Rectangle(363, 323, 58, 18)
        Me.ᣬᙉ.Text = "ᣬᙉ"
        Me.ᤆᙉ.Bounds = New Rectangle(423, 323, 58, 18)
        Me.ᤆᙉ.Text = "ᤆᙉ"
        Me.ᤘᙉ.Bounds = New Rectangle(483, 323, 58, 18)
        Me.ᤘᙉ.Text = "ᤘᙉ"
        Me.ᣲᙉ.Bounds = New Rectangle(3, 343, 58, 18)
        Me.ᣲᙉ.Text = "ᣲᙉ"
        Me.gfv.Bounds = New Rectangle(63, 343, 58, 18)
        Me.gfv.Text = "gfv"
        Me.ᙬᙊ.Bounds = New Rectangle(123, 343, 58, 18)
        Me.ᙬᙊ.Text = "ᙬᙊ"
        Me.ᡙᙊ.Bounds = New Rectangle(183, 343, 58, 18)
        Me.ᡙᙊ.Text = "ᡙᙊ"
        Me.ᠰᙊ.Bounds = New Rectangle(243, 343, 58, 18)
        Me.ᠰᙊ.Text = "ᠰᙊ"
        Me.ᢎᙊ.Bounds = New Rectangle(303, 343, 58, 18)
        Me.ᢎᙊ.Text = "ᢎᙊ"
        Me.ᢚᙊ.Bounds = New Rectangle(363, 343, 58, 18)
        Me.ᢚᙊ.Text = "ᢚᙊ"
        Me.ᢠᙊ.Bounds = New Rectangle(423, 343, 58, 18)
        Me.ᢠᙊ.Text = "ᢠᙊ"
        Me.ᢔᙊ.Bounds = New Rectangle(483, 343, 58, 18)
        Me.ᢔᙊ.Text = "ᢔᙊ"
        Me.ᢂᙊ.Bounds = New Rectangle(3, 363, 58, 18)
        Me.ᢂᙊ.Text = "ᢂᙊ"
        Me.ᡮᙊ.Bounds = New Rectangle(63, 363, 58, 18)
        Me.ᡮᙊ.Text = "ᡮᙊ"
        Me.gff.Bounds = New Rectangle(123, 363, 58, 18)
        Me.gff.Text = "gff"
        Me.gfg.Bounds = New Rectangle(183, 363, 58, 18)
        Me.gfg.Text = "gfg"
        Me.gfi.Bounds = New Rectangle(243, 363, 58, 18)
        Me.gfi.Text = "gfi"
        Me.gfu.Bounds = New Rectangle(303, 363, 58, 18)
        Me.gfu.Text = "gfu"
        Me.ᠤᙊ.Bounds = New Rectangle(363, 363, 58, 18)
        Me.ᠤᙊ.Text = "ᠤᙊ"
        Me.ᢦᙊ.Bounds = New Rectangle(423, 363, 58, 18)
        Me.ᢦᙊ.Text = "ᢦᙊ"
        Me.ឬᙋ.Bounds = New Rectangle(483, 363, 58, 18)
        Me.ឬᙋ.Text = "ឬᙋ"
        Me.ger.Bounds = New Rectangle(3, 383, 58, 18)
        Me.ger.Text = "ger"
        Me.ឲᙋ.Bounds = New Rectangle(63, 383, 58, 18)
        Me.ឲᙋ.Text = "ឲᙋ"
        Me.បᙋ.Bounds = New Rectangle(123, 383, 58, 18)
        Me.បᙋ.Text = "បᙋ"
        Me.ហᙋ.Bounds = New Rectangle(183, 383, 58, 18)
        Me.ហᙋ.Text = "ហᙋ"
        Me.TrackLabel179.Bounds = New Rectangle(243, 383, 58, 18)
        Me.TrackLabel179.Text = "Track 179"
        Me.TrackLabel180.Bounds = New Rectangle(303, 383, 58, 18)
        Me.TrackLabel180.Text = "Track 180"
        Me.TrackLabel181.Bounds = New Rectangle(363, 383, 58, 18)
        Me.TrackLabel181.Text = "Track 181"
        Me.TrackLabel182.Bounds = New Rectangle(423, 383, 58, 18)
        Me.TrackLabel182.Text = "Track 182"
        Me.TrackLabel183.Bounds = New Rectangle(483, 383, 58, 18)
        Me.TrackLabel183.Text = "Track 183"
        Me.TrackLabel184.Bounds = New Rectangle(3, 403, 58, 18)
        Me.TrackLabel184.Text = "Track 184"
        Me.TrackLabel185.Bounds = New Rectangle(63, 403, 58, 18)
        Me.TrackLabel185.Text = "Track 185"
        Me.TrackLabel186.Bounds = New Rectangle(123, 403, 58, 18)
        Me.TrackLabel186.Text = "Track 186"
        Me.TrackLabel187.Bounds = New Rectangle(183, 403, 58, 18)
        Me.TrackLabel187.Text = "Track 187"
        Me.TrackLabel188.Bounds = New Rectangle(243, 403, 58, 18)
        Me.TrackLabel188.Text = "Track 188"
        Me.TrackLabel189.Bounds = New Rectangle(303, 403, 58, 18)
        Me.TrackLabel189.Text = "Track 189"
        Me.TrackLabel190.Bounds = New Rectangle(363, 403, 58, 18)
        Me.TrackLabel190.Text = "Track 190"
        Me.TrackLabel191.Bounds = New Rectangle(423, 403, 58, 18)
        Me.TrackLabel191.Text = "Track 191"
        Me.TrackLabel192.Bounds = New Rectangle(483, 403, 58, 18)
        Me.TrackLabel192.Text = "Track 192"
        Me.TrackLabel193.Bounds = New Rectangle(3, 423, 58, 18)
        Me.TrackLabel193.Text = "Track 193"
        Me.TrackLabel194.Bounds = New Rectangle(63, 423, 58, 18)
        Me.TrackLabel194.Text = "Track 194"
        Me.TrackLabel195.Bounds = New Rectangle(123, 423, 58, 18)
        Me.TrackLabel195.Text = "Track 195"
        Me.TrackLabel197.Bounds = New Rectangle(183, 423, 58, 18)
        Me.TrackLabel197.Text = "Track 197"
        Me.TrackLabel198.Bounds = New Rectangle(243, 423, 58, 18)
        Me.TrackLabel198.Text = "Track 198"
        Me.TrackLabel199.Bounds = New Rectangle(303, 423, 58, 18)
        Me.TrackLabel199.Text = "Track 199"
        Me.TrackLabel200.Bounds = New Rectangle(363, 423, 58, 18)
        Me.TrackLabel200.Text = "Track 200"
        Me.TrackLabel201.Bounds = New Rectangle(423, 423, 58, 18)
        Me.TrackLabel201.Text = "Track 201"
        Me.TrackLabel202.Bounds = New Rectangle(483, 423, 58, 18)
        Me.TrackLabel202.Text = "Track 202"
        Me.TrackLabel203.Bounds = New Rectangle(3, 443, 58, 18)
        Me.TrackLabel203.Text = "Track 203"
        Me.TrackLabel204.Bounds = New Rectangle(63, 443, 58, 18)
        Me.TrackLabel204.Text = "Track 204"
        Me.TrackLabel205.Bounds = New Rectangle(123, 443, 58, 18)
        Me.TrackLabel205.Text = "Track 205"
        Me.TrackLabel206.Bounds = New Rectangle(183, 443, 58, 18)
        Me.TrackLabel206.Text = "Track 206"
        Me.TrackLabel207.Bounds = New Rectangle(243, 443, 58, 18)
        Me.TrackLabel207.Text = "Track 207"
        Me.TrackLabel208.Bounds = New Rectangle(303, 443, 58, 18)
        Me.TrackLabel208.Text = "Track 208"
        Me.TrackLabel209.Bounds = New Rectangle(363, 443, 58, 18)
        Me.TrackLabel209.Text = "Track 209"
        Me.TrackLabel210.Bounds = New Rectangle(423, 443, 58, 18)
        Me.TrackLabel210.Text = "Track 210"
        Me.MiniPlayerButton1.Bounds = New Rectangle(3, 46, 84, 23)
        Me.MiniPlayerButton1.Text = "Mini Player 1"
        Me.MiniPlayerButton2.Bounds = New Rectangle(3, 46, 84, 23)
        Me.MiniPlayerButton2.Text = "Mini Player 2"
        Me.TrackLabel213.Bounds = New Rectangle(483, 443, 58, 18)
        Me.TrackLabel213.Text = "Track 213"
        Me.MiniPlayerMenuItem1.Text = "Mini Player 1"
        Me.MiniPlayerMenuItem2.Text = "Mini Player 2"
        Me.BrowseMenuItem1.Text = "Browse 1"
        Me.DetailsMenuItem1.Text = "Details 1"
        Me.BrowseMenuItem2.Text = "Browse 2"
        Me.DetailsMenuItem2.Text = "Details 2"
        Me.VolumeMinMenuItem.Text = "Volume Min"
        Me.VolumeMaxMenuItem.Text = "Volume Max"
        Me.VolumeUpMenuItem.Text = "Volume Up"
        Me.VolumeDownMenuItem.Text = "Volume Down"
        Me.PositionMinMenuItem.Text = "Position Min"
        Me.PositionMaxMenuItem.Text = "Position Max"
        Me.PositionUpMenuItem.Text = "Position Up"
        Me.PositionDownMenuItem.Text = "Position Down"
        Me.FirstSlotForwardButton.Bounds = New Rectangle(89, 46, 84, 23)
        Me.FirstSlotForwardButton.Text = "First Slot Forward"
        Me.FirstSlotBackButton.Bounds = New Rectangle(175, 46, 84, 23)
        Me.FirstSlotBackButton.Text = "First Slot Back"
        Me.SecondSlotForwardButton.Bounds = New Rectangle(89, 46, 84, 23)
        Me.SecondSlotForwardButton.Text = "Second Slot Forward"
        Me.SecondSlotBackButton.Bounds = New Rectangle(175, 46, 84, 23)
        Me.SecondSlotBackButton.Text = "Second Slot Back"
        Me.ProgressMinMenuItem.Text = "Progress Min"
        Me.ProgressZeroMenuItem.Text = "Progress Zero"
        Me.ProgressMaxMenuItem.Text = "Progress Max"
        Me.ProgressUpMenuItem.Text = "Progress Up"
        Me.ProgressDownMenuItem.Text = "Progress Down"
        Me.ProgressResetMenuItem.Text = "Progress Reset"
        Me.ModeOneMenuItem.Text = "Mode One"
        Me.ModeTwoMenuItem.Text = "Mode Two"
        Me.ModeThreeMenuItem.Text = "Mode Three"
        Me.CycleModeMenuItem.Text = "Cycle Mode"
        Me.FirstPreset4MenuItem.Text = "First Preset 4"
        Me.FirstPreset8MenuItem.Text = "First Preset 8"
        Me.FirstPreset16MenuItem.Text = "First Preset 16"
        Me.FirstPreset32MenuItem.Text = "First Preset 32"
        Me.FirstPreset50MenuItem.Text = "First Preset 50"
        Me.RefreshFirstPresetMenuItem.Text = "Refresh First Preset"
        Me.SecondProgressMinMenuItem.Text = "Second Progress Min"
        Me.SecondProgressZeroMenuItem.Text = "Second Progress Zero"
        Me.SecondProgressMaxMenuItem.Text = "Second Progress Max"
        Me.SecondProgressUpMenuItem.Text = "Second Progress Up"
        Me.SecondProgressDownMenuItem.Text = "Second Progress Down"
        Me.SecondProgressResetMenuItem.Text = "Second Progress Reset"
        Me.AltModeOneMenuItem.Text = "Alt Mode One"
        Me.AltModeTwoMenuItem.Text = "Alt Mode Two"
        Me.AltModeThreeMenuItem.Text = "Alt Mode Three"
        Me.CycleAltModeMenuItem.Text = "Cycle Alt Mode"
        Me.SecondPreset4MenuItem.Text = "Second Preset 4"
        Me.SecondPreset8MenuItem.Text = "Second Preset 8"
        Me.SecondPreset16MenuItem.Text = "Second Preset 16"
        Me.SecondPreset32MenuItem.Text = "Second Preset 32"
        Me.SecondPreset50MenuItem.Text = "Second Preset 50"
        Me.RefreshSecondPresetMenuItem.Text = "Refresh Second Preset"
        Me.DetailsButton1.Bounds = New Rectangle(261, 46, 84, 23)
        Me.DetailsButton1.Text = "Details 1"
        Me.DetailsButton2.Bounds = New Rectangle(261, 46, 84, 23)
        Me.DetailsButton2.Text = "Details 2"
        Me.BrowseButton1.Bounds = New Rectangle(347, 46, 84, 23)
        Me.BrowseButton1.Text = "Browse 1"
        Me.RepeatButton.Bounds = New Rectangle(347, 46, 84, 23)
        Me.RepeatButton.Text = "Repeat"
        Me.OpenFilesButton.Bounds = New Rectangle(433, 46, 84, 23)
        Me.OpenFilesButton.Text = "Open Files"
        Me.RewindMenuItem2.Text = "Rewind 2"
        Me.CueMenuItem2.Text = "Cue 2"
        Me.PauseDeckMenuItem1.Text = "Pause Deck 1"
        Me.StopDeckMenuItem1.Text = "Stop Deck 1"
        Me.FirstLoadProgressBar.Bounds = New Rectangle(433, 46, 146, 14)
        Me.RewindButton1.Bounds = New Rectangle(3, 71, 84, 23)
        Me.RewindButton1.Text = "Rewind 1"
        Me.CueButton1.Bounds = New Rectangle(89, 71, 84, 23)
        Me.CueButton1.Text = "Cue 1"
        Me.JumpToEndButton1.Bounds = New Rectangle(175, 71, 84, 23)
        Me.JumpToEndButton1.Text = "Jump To End 1"
        Me.PlayButton1.Bounds = New Rectangle(261, 71, 84, 23)
        Me.PlayButton1.Text = "Play 1"
        Me.PauseButton1.Bounds = New Rectangle(347, 71, 84, 23)
        Me.PauseButton1.Text = "Pause 1"
        Me.StopButton1.Bounds = New Rectangle(433, 71, 84, 23)
        Me.StopButton1.Text = "Stop 1"
        Me.ResetButton1.Bounds = New Rectangle(3, 96, 84, 23)
        Me.ResetButton1.Text = "Reset 1"
        Me.OutputDeviceButton1.Bounds = New Rectangle(89, 96, 84, 23)
        Me.OutputDeviceButton1.Text = "Output Device 1"
        Me.RewindButton2.Bounds = New Rectangle(3, 71, 84, 23)
        Me.RewindButton2.Text = "Rewind 2"
        Me.CueButton2.Bounds = New Rectangle(89, 71, 84, 23)
        Me.CueButton2.Text = "Cue 2"
        Me.PreviousButton1.Bounds = New Rectangle(3, 364, 84, 23)
        Me.PreviousButton1.Text = "Previous 1"
        Me.NextButton1.Bounds = New Rectangle(89, 364, 84, 23)
        Me.NextButton1.Text = "Next 1"
        Me.OpenFilesButton1.Bounds = New Rectangle(175, 364, 84, 23)
        Me.OpenFilesButton1.Text = "Open Files 1"
        Me.RepeatButton1.Bounds = New Rectangle(261, 364, 84, 23)
        Me.RepeatButton1.Text = "Repeat 1"
        Me.PlaylistDropTarget00.Bounds = New Rectangle(175, 71, 36, 20)
        Me.PlaylistDropTarget00.Text = "00"
        Me.PlaylistDropTarget00.AllowDrop = True
        Me.LibraryDropTarget01.Bounds = New Rectangle(519, 96, 36, 20)
        Me.LibraryDropTarget01.Text = "01"
        Me.LibraryDropTarget01.AllowDrop = True
        Me.LibraryDropTarget04.Bounds = New Rectangle(557, 96, 36, 20)
        Me.LibraryDropTarget04.Text = "04"
        Me.LibraryDropTarget04.AllowDrop = True
        Me.LibraryDropTarget05.Bounds = New Rectangle(3, 121, 36, 20)
        Me.LibraryDropTarget05.Text = "05"
        Me.LibraryDropTarget05.AllowDrop = True
        Me.PlaylistDropTarget01.Bounds = New Rectangle(213, 71, 36, 20)
        Me.PlaylistDropTarget01.Text = "01"
        Me.PlaylistDropTarget01.AllowDrop = True
        Me.PlaylistDropTarget02.Bounds = New Rectangle(251, 71, 36, 20)
        Me.PlaylistDropTarget02.Text = "02"
        Me.PlaylistDropTarget02.AllowDrop = True
        Me.PlaylistDropTarget03.Bounds = New Rectangle(289, 71, 36, 20)
        Me.PlaylistDropTarget03.Text = "03"
        Me.PlaylistDropTarget03.AllowDrop = True
        Me.PlaylistDropTarget04.Bounds = New Rectangle(327, 71, 36, 20)
        Me.PlaylistDropTarget04.Text = "04"
        Me.PlaylistDropTarget04.AllowDrop = True
        Me.PlaylistDropTarget05.Bounds = New Rectangle(365, 71, 36, 20)
        Me.PlaylistDropTarget05.Text = "05"
        Me.PlaylistDropTarget05.AllowDrop = True
        Me.PlaylistDropTarget06.Bounds = New Rectangle(403, 71, 36, 20)
        Me.PlaylistDropTarget06.Text = "06"
        Me.PlaylistDropTarget06.AllowDrop = True
        Me.PlaylistDropTarget08.Bounds = New Rectangle(441, 71, 36, 20)
        Me.PlaylistDropTarget08.Text = "08"
        Me.PlaylistDropTarget08.AllowDrop = True
        Me.PlaylistDropTarget09.Bounds = New Rectangle(479, 71, 36, 20)
        Me.PlaylistDropTarget09.Text = "09"
        Me.PlaylistDropTarget09.AllowDrop = True
        Me.PlaylistDropTarget10.Bounds = New Rectangle(517, 71, 36, 20)
        Me.PlaylistDropTarget10.Text = "10"
        Me.PlaylistDropTarget10.AllowDrop = True
        Me.LibraryDropTarget10.Bounds = New Rectangle(41, 121, 36, 20)
        Me.LibraryDropTarget10.Text = "10"
        Me.LibraryDropTarget10.AllowDrop = True
        Me.LibraryDropTarget12.Bounds = New Rectangle(79, 121, 36, 20)
        Me.LibraryDropTarget12.Text = "12"
        Me.LibraryDropTarget12.AllowDrop = True
        Me.LibraryDropTarget15.Bounds = New Rectangle(117, 121, 36, 20)
        Me.LibraryDropTarget15.Text = "15"
        Me.LibraryDropTarget15.AllowDrop = True
        Me.LibraryDropTarget17.Bounds = New Rectangle(155, 121, 36, 20)
        Me.LibraryDropTarget17.Text = "17"
        Me.LibraryDropTarget17.AllowDrop = True
        Me.LibraryDropTarget18.Bounds = New Rectangle(193, 121, 36, 20)
        Me.LibraryDropTarget18.Text = "18"
        Me.LibraryDropTarget18.AllowDrop = True
        Me.LibraryDropTarget21.Bounds = New Rectangle(231, 121, 36, 20)
        Me.LibraryDropTarget21.Text = "21"
        Me.LibraryDropTarget21.AllowDrop = True
        Me.LibraryDropTarget22.Bounds = New Rectangle(269, 121, 36, 20)
        Me.LibraryDropTarget22.Text = "22"
        Me.LibraryDropTarget22.AllowDrop = True
        Me.LibraryDropTarget23.Bounds = New Rectangle(307, 121, 36, 20)
        Me.LibraryDropTarget23.Text = "23"
        Me.LibraryDropTarget23.AllowDrop = True
        Me.LibraryDropTarget24.Bounds = New Rectangle(345, 121, 36, 20)
        Me.LibraryDropTarget24.Text = "24"
        Me.LibraryDropTarget24.AllowDrop = True
        Me.LibraryDropTarget25.Bounds = New Rectangle(383, 121, 36, 20)
        Me.LibraryDropTarget25.Text = "25"
        Me.LibraryDropTarget25.AllowDrop = True
        Me.LibraryDropTarget26.Bounds = New Rectangle(421, 121, 36, 20)
        Me.LibraryDropTarget26.Text = "26"
        Me.LibraryDropTarget26.AllowDrop = True
        Me.LibraryDropTarget27.Bounds = New Rectangle(459, 121, 36, 20)
        Me.LibraryDropTarget27.Text = "27"
        Me.LibraryDropTarget27.AllowDrop = True
        Me.LibraryDropTarget28.Bounds = New Rectangle(497, 121, 36, 20)
        Me.LibraryDropTarget28.Text = "28"
        Me.LibraryDropTarget28.AllowDrop = True
        Me.LibraryDropTarget29.Bounds = New Rectangle(535, 121, 36, 20)
        Me.LibraryDropTarget29.Text = "29"
        Me.LibraryDropTarget29.AllowDrop = True
        Me.PlaylistDropTarget11.Bounds = New Rectangle(555, 71, 36, 20)
        Me.PlaylistDropTarget11.Text = "11"
        Me.PlaylistDropTarget11.AllowDrop = True
        Me.PlaylistDropTarget12.Bounds = New Rectangle(3, 96, 36, 20)
        Me.PlaylistDropTarget12.Text = "12"
        Me.PlaylistDropTarget12.AllowDrop = True
        Me.PlaylistDropTarget13.Bounds = New Rectangle(41, 96, 36, 20)
        Me.PlaylistDropTarget13.Text = "13"
        Me.PlaylistDropTarget13.AllowDrop = True
        Me.QueueDropList.Bounds = New Rectangle(79, 96, 72, 20)
        Me.QueueDropList.AllowDrop = True
        Me.DropPanel1.Bounds = New Rectangle(153, 96, 36, 20)
        Me.DropPanel1.AllowDrop = True
        Me.DropPanel1.BorderStyle = BorderStyle.FixedSingle
        Me.DropPanel2.Bounds = New Rectangle(191, 96, 36, 20)
        Me.DropPanel2.AllowDrop = True
        Me.DropPanel2.BorderStyle = BorderStyle.FixedSingle
        Me.DropPanel3.Bounds = New Rectangle(229, 96, 36, 20)
        Me.DropPanel3.AllowDrop = True
        Me.DropPanel3.BorderStyle = BorderStyle.FixedSingle
        Me.DropPanel4.Bounds = New Rectangle(267, 96, 36, 20)
        Me.DropPanel4.AllowDrop = True
        Me.DropPanel4.BorderStyle = BorderStyle.FixedSingle
        Me.DropPanel5.Bounds = New Rectangle(305, 96, 36, 20)
        Me.DropPanel5.AllowDrop = True
        Me.DropPanel5.BorderStyle = BorderStyle.FixedSingle
        Me.DropPanel6.Bounds = New Rectangle(343, 96, 36, 20)
        Me.DropPanel6.AllowDrop = True
        Me.DropPanel6.BorderStyle = BorderStyle.FixedSingle
        Me.DropPanel7.Bounds = New Rectangle(381, 96, 36, 20)
        Me.DropPanel7.AllowDrop = True
        Me.DropPanel7.BorderStyle = BorderStyle.FixedSingle
        Me.DropPanel8.Bounds = New Rectangle(419, 96, 36, 20)
        Me.DropPanel8.AllowDrop = True
        Me.DropPanel8.BorderStyle = BorderStyle.FixedSingle
        Me.DropPanel9.Bounds = New Rectangle(457, 96, 36, 20)
        Me.DropPanel9.AllowDrop = True
        Me.DropPanel9.BorderStyle = BorderStyle.FixedSingle
        Me.DropPanel10.Bounds = New Rectangle(495, 96, 36, 20)
        Me.DropPanel10.AllowDrop = True
        Me.DropPanel10.BorderStyle = BorderStyle.FixedSingle
        Me.DropPanel11.Bounds = New Rectangle(533, 96, 36, 20)
        Me.DropPanel11.AllowDrop = True
        Me.DropPanel11.BorderStyle = BorderStyle.FixedSingle
        Me.DropPanel12.Bounds = New Rectangle(3, 118, 36, 20)
        Me.DropPanel12.AllowDrop = True
        Me.DropPanel12.BorderStyle = BorderStyle.FixedSingle
        Me.DropPanel13.Bounds = New Rectangle(41, 118, 36, 20)
        Me.DropPanel13.AllowDrop = True
        Me.DropPanel13.BorderStyle = BorderStyle.FixedSingle
        Me.DropPanel14.Bounds = New Rectangle(79, 118, 36, 20)
        Me.DropPanel14.AllowDrop = True
        Me.DropPanel14.BorderStyle = BorderStyle.FixedSingle
        Me.DropPanel15.Bounds = New Rectangle(117, 118, 36, 20)
        Me.DropPanel15.AllowDrop = True
        Me.DropPanel15.BorderStyle = BorderStyle.FixedSingle
        Me.DropPanel16.Bounds = New Rectangle(155, 118, 36, 20)
        Me.DropPanel16.AllowDrop = True
        Me.DropPanel16.BorderStyle = BorderStyle.FixedSingle
        Me.LibraryDropPanel1.Bounds = New Rectangle(3, 143, 36, 20)
        Me.LibraryDropPanel1.AllowDrop = True
        Me.LibraryDropPanel1.BorderStyle = BorderStyle.FixedSingle
        Me.LibraryDropPanel2.Bounds = New Rectangle(41, 143, 36, 20)
        Me.LibraryDropPanel2.AllowDrop = True
        Me.LibraryDropPanel2.BorderStyle = BorderStyle.FixedSingle
        Me.LibraryDropPanel3.Bounds = New Rectangle(79, 143, 36, 20)
        Me.LibraryDropPanel3.AllowDrop = True
        Me.LibraryDropPanel3.BorderStyle = BorderStyle.FixedSingle
        Me.LibraryDropPanel4.Bounds = New Rectangle(117, 143, 36, 20)
        Me.LibraryDropPanel4.AllowDrop = True
        Me.LibraryDropPanel4.BorderStyle = BorderStyle.FixedSingle
        Me.LibraryDropPanel5.Bounds = New Rectangle(155, 143, 36, 20)
        Me.LibraryDropPanel5.AllowDrop = True
        Me.LibraryDropPanel5.BorderStyle = BorderStyle.FixedSingle
        Me.DetectStart1Button.Bounds = New Rectangle(193, 143, 84, 23)
        Me.DetectStart1Button.Text = "Detect Start 1"
        Me.SetStart1Button.Bounds = New Rectangle(279, 143, 84, 23)
        Me.SetStart1Button.Text = "Set Start 1"
        Me.ResetStart1Button.Bounds = New Rectangle(365, 143, 84, 23)
        Me.ResetStart1Button.Text = "Reset Start 1"
        Me.SetEnd1Button.Bounds = New Rectangle(451, 143, 84, 23)
        Me.SetEnd1Button.Text = "Set End 1"
        Me.ClearEnd1Button.Bounds = New Rectangle(3, 168, 84, 23)
        Me.ClearEnd1Button.Text = "Clear End 1"
        Me.DetectEnd1Button.Bounds = New Rectangle(89, 168, 84, 23)
        Me.DetectEnd1Button.Text = "Detect End 1"
        Me.SetFade1Button.Bounds = New Rectangle(175, 168, 84, 23)
        Me.SetFade1Button.Text = "Set Fade 1"
        Me.ResetFade1Button.Bounds = New Rectangle(261, 168, 84, 23)
        Me.ResetFade1Button.Text = "Reset Fade 1"
        Me.DetectStart2Button.Bounds = New Rectangle(193, 118, 84, 23)
        Me.DetectStart2Button.Text = "Detect Start 2"
        Me.SetStart2Button.Bounds = New Rectangle(279, 118, 84, 23)
        Me.SetStart2Button.Text = "Set Start 2"
        Me.ResetStart2Button.Bounds = New Rectangle(365, 118, 84, 23)
        Me.ResetStart2Button.Text = "Reset Start 2"
        Me.SetEnd2Button.Bounds = New Rectangle(451, 118, 84, 23)
        Me.SetEnd2Button.Text = "Set End 2"
        Me.ClearEnd2Button.Bounds = New Rectangle(3, 143, 84, 23)
        Me.ClearEnd2Button.Text = "Clear End 2"
        Me.DetectEnd2Button.Bounds = New Rectangle(89, 143, 84, 23)
        Me.DetectEnd2Button.Text = "Detect End 2"
        Me.SetFade2Button.Bounds = New Rectangle(175, 143, 84, 23)
        Me.SetFade2Button.Text = "Set Fade 2"
        Me.ResetFade2Button.Bounds = New Rectangle(261, 143, 84, 23)
        Me.ResetFade2Button.Text = "Reset Fade 2"
        Me.TrackInfo1Button.Bounds = New Rectangle(347, 168, 84, 23)
        Me.TrackInfo1Button.Text = "Track Info 1"
        Me.TrackInfo2Button.Bounds = New Rectangle(347, 143, 84, 23)
        Me.TrackInfo2Button.Text = "Track Info 2"
        Me.TrackInfo1MenuItem.Text = "Track Info 1"
        Me.ClearStart1Button.Bounds = New Rectangle(433, 168, 84, 23)
        Me.ClearStart1Button.Text = "Clear Start 1"
        Me.ClearFade1Button.Bounds = New Rectangle(3, 193, 84, 23)
        Me.ClearFade1Button.Text = "Clear Fade 1"
        Me.ClearStart2Button.Bounds = New Rectangle(433, 143, 84, 23)
        Me.ClearStart2Button.Text = "Clear Start 2"
        Me.ClearFade2Button.Bounds = New Rectangle(3, 168, 84, 23)
        Me.ClearFade2Button.Text = "Clear Fade 2"
        Me.DetectBoth1Button.Bounds = New Rectangle(89, 193, 84, 23)
        Me.DetectBoth1Button.Text = "Detect Both 1"
        Me.DetectBoth2Button.Bounds = New Rectangle(89, 168, 84, 23)
        Me.DetectBoth2Button.Text = "Detect Both 2"
        Me.DetectStart1MenuItem.Text = "Detect Start 1"
        Me.SetStart1MenuItem.Text = "Set Start 1"
        Me.ResetStart1MenuItem.Text = "Reset Start 1"
        Me.ClearStart1MenuItem.Text = "Clear Start 1"
        Me.DetectStart2MenuItem.Text = "Detect Start 2"
        Me.SetStart2MenuItem.Text = "Set Start 2"
        Me.ResetStart2MenuItem.Text = "Reset Start 2"
        Me.ClearStart2MenuItem.Text = "Clear Start 2"
        Me.SetEnd1MenuItem.Text = "Set End 1"
        Me.ClearEnd1MenuItem.Text = "Clear End 1"
        Me.SetEnd2MenuItem.Text = "Set End 2"
        Me.ClearEnd2MenuItem.Text = "Clear End 2"
        Me.DetectEnd1MenuItem.Text = "Detect End 1"
        Me.SetFade1MenuItem.Text = "Set Fade 1"
        Me.ResetFade1MenuItem.Text = "Reset Fade 1"
        Me.ClearFade1MenuItem.Text = "Clear Fade 1"
        Me.DetectEnd2MenuItem.Text = "Detect End 2"
        Me.ToggleSlotMenuItem.Text = "Toggle Slot"
        Me.MarkAllMenuItem.Text = "Mark All"
        Me.UnmarkAllMenuItem.Text = "Unmark All"
        Me.InvertAllMenuItem.Text = "Invert All"
        Me.MarkAllButton.Bounds = New Rectangle(79, 72, 71, 25)
        Me.MarkAllButton.Text = "Mark All"
        Me.UnmarkAllButton.Bounds = New Rectangle(152, 72, 71, 25)
        Me.UnmarkAllButton.Text = "Unmark All"
        Me.InvertAllButton.Bounds = New Rectangle(225, 72, 71, 25)
        Me.InvertAllButton.Text = "Invert All"
        Me.MarkColumnMenuItem.Text = "Mark Column"
        Me.MarkRowMenuItem.Text = "Mark Row"
        Me.SetRowCountMenuItem.Text = "Set Row Count"
        Me.AddRowMenuItem.Text = "Add Row"
        Me.RemoveRowMenuItem.Text = "Remove Row"
        Me.SetColumnCountMenuItem.Text = "Set Column Count"
        Me.AddColumnMenuItem.Text = "Add Column"
        Me.RemoveColumnMenuItem.Text = "Remove Column"
        Me.RenamePageMenuItem.Text = "Rename Page"
        Me.AuxiliaryButton.Bounds = New Rectangle(6, 99, 71, 25)
        Me.AuxiliaryButton.Text = "Auxiliary"
        Me.AuxiliaryMenuItem.Text = "Auxiliary"
        Me.PlaySlot0_1Item.Text = "Play Slot 0 1"
        Me.PlaySlot0_2Item.Text = "Play Slot 0 2"
        Me.PlaySlot0_3Item.Text = "Play Slot 0 3"
        Me.PlaySlot0_4Item.Text = "Play Slot 0 4"
        Me.PlaySlot0_5Item.Text = "Play Slot 0 5"
        Me.PlaySlot0_6Item.Text = "Play Slot 0 6"
        Me.PlaySlot0_7Item.Text = "Play Slot 0 7"
        Me.PlaySlot0_8Item.Text = "Play Slot 0 8"
        Me.PlaySlot0_9Item.Text = "Play Slot 0 9"
        Me.PlaySlot0_10Item.Text = "Play Slot 0 10"
        Me.PlaySlot0_11Item.Text = "Play Slot 0 11"
        Me.PlaySlot1_0Item.Text = "Play Slot 1 0"
        Me.PlaySlot1_1Item.Text = "Play Slot 1 1"
        Me.PlaySlot1_2Item.Text = "Play Slot 1 2"
        Me.PlaySlot1_3Item.Text = "Play Slot 1 3"
        Me.PlaySlot1_4Item.Text = "Play Slot 1 4"
        Me.PlaySlot1_5Item.Text = "Play Slot 1 5"
        Me.PlaySlot1_6Item.Text = "Play Slot 1 6"
        Me.PlaySlot1_7Item.Text = "Play Slot 1 7"
        Me.PlaySlot1_8Item.Text = "Play Slot 1 8"
        Me.PlaySlot1_9Item.Text = "Play Slot 1 9"
        Me.PlaySlot1_10Item.Text = "Play Slot 1 10"
        Me.PlaySlot1_11Item.Text = "Play Slot 1 11"
        Me.PlaySlot2_0Item.Text = "Play Slot 2 0"
        Me.PlaySlot2_1Item.Text = "Play Slot 2 1"
        Me.PlaySlot2_2Item.Text = "Play Slot 2 2"
        Me.PlaySlot2_3Item.Text = "Play Slot 2 3"
        Me.PlaySlot2_4Item.Text = "Play Slot 2 4"
        Me.PlaySlot2_5Item.Text = "Play Slot 2 5"
        Me.PlaySlot2_6Item.Text = "Play Slot 2 6"
        Me.PlaySlot2_7Item.Text = "Play Slot 2 7"
        Me.PlaySlot2_8Item.Text = "Play Slot 2 8"
        Me.PlaySlot2_9Item.Text = "Play Slot 2 9"
        Me.PlaySlot2_10Item.Text = "Play Slot 2 10"
        Me.PlaySlot2_11Item.Text = "Play Slot 2 11"
        Me.PlaySlot3_0Item.Text = "Play Slot 3 0"
        Me.PlaySlot3_1Item.Text = "Play Slot 3 1"
        Me.PlaySlot3_2Item.Text = "Play Slot 3 2"
        Me.PlaySlot3_3Item.Text = "Play Slot 3 3"
        Me.PlaySlot3_4Item.Text = "Play Slot 3 4"
        Me.PlaySlot3_5Item.Text = "Play Slot 3 5"
        Me.PlaySlot3_6Item.Text = "Play Slot 3 6"
        Me.PlaySlot3_7Item.Text = "Play Slot 3 7"
        Me.PlaySlot3_8Item.Text = "Play Slot 3 8"
        Me.PlaySlot3_9Item.Text = "Play Slot 3 9"
        Me.PlaySlot3_10Item.Text = "Play Slot 3 10"
        Me.PlaySlot3_11Item.Text = "Play Slot 3 11"
        Me.PlaySlot4_0Item.Text = "Play Slot 4 0"
        Me.PlaySlot4_1Item.Text = "Play Slot 4 1"
        Me.PlaySlot4_2Item.Text = "Play Slot 4 2"
        Me.PlaySlot4_3Item.Text = "Play Slot 4 3"
        Me.PlaySlot4_4Item.Text = "Play Slot 4 4"
        Me.PlaySlot4_5Item.Text = "Play Slot 4 5"
        Me.PlaySlot4_6Item.Text = "Play Slot 4 6"
        Me.PlaySlot4_7Item.Text = "Play Slot 4 7"
        Me.PlaySlot4_8Item.Text = "Play Slot 4 8"
        Me.PlaySlot4_9Item.Text = "Play Slot 4 9"
        Me.PlaySlot4_10Item.Text = "Play Slot 4 10"
        Me.PlaySlot4_11Item.Text = "Play Slot 4 11"
        Me.ClearTabButton.Bounds = New Rectangle(79, 99, 71, 25)
        Me.ClearTabButton.Text = "Clear Tab"
        Me.NextTabButton.Bounds = New Rectangle(152, 99, 71, 25)
        Me.NextTabButton.Text = "Next Tab"
        Me.PreviousTabButton.Bounds = New Rectangle(225, 99, 71, 25)
        Me.PreviousTabButton.Text = "Previous Tab"
        Me.ReplaceTextsItem.Text = "Replace Texts"
        Me.AddFileItem.Text = "Add File"
        Me.DeleteSlotItem.Text = "Delete Slot"
        Me.ClearRowItem.Text = "Clear Row"
        Me.ClearColumnItem.Text = "Clear Column"
        Me.ClearTabItem.Text = "Clear Tab"
        Me.ImgDetailsRecordMediaSkipRight1s.Text = "Img Details Record Media Skip Right 1s"
        Me.ImgDetailsRecordMediaSkipLeft100ms.Text = "Img Details Record Media Skip Left 100ms"
        Me.ImgDetailsRecordMediaSkipRight100ms.Text = "Img Details Record Media Skip Right 100ms"
        Me.ImgDetailsRecordVolUpFast.Text = "Img Details Record Vol Up Fast"
        Me.ImgDetailsRecordVolDownFast.Text = "Img Details Record Vol Down Fast"
        Me.ImgDetailsRecordVolUpBig.Text = "Img Details Record Vol Up Big"
        Me.ImgDetailsRecordVolDownBig.Text = "Img Details Record Vol Down Big"
        Me.ImgDetailsRecordVolUp.Text = "Img Details Record Vol Up"
        Me.ImgDetailsRecordVolDown.Text = "Img Details Record Vol Down"
        Me.ImgDetailsRecordVolDownSmall.Text = "Img Details Record Vol Down Small"
        Me.ImgDetailsRecordVolUpSmall.Text = "Img Details Record Vol Up Small"
        Me.ImgDetailsRecordVolDownStep.Text = "Img Details Record Vol Down Step"
        Me.ImgDetailsRecordVolUpStep.Text = "Img Details Record Vol Up Step"
        Me.ImgDetailsRecordVolDownSilent.Text = "Img Details Record Vol Down Silent"
        Me.ImgDetailsRecordVolSilent.Text = "Img Details Record Vol Silent"
        Me.ImgDetailsRecordVolNormal.Text = "Img Details Record Vol Normal"
        Me.ImgDetailsRecordVolMaximum.Text = "Img Details Record Vol Maximum"
        Me.Volume0MenuItem.Text = "Volume 0"
        Me.Volume5MenuItem.Text = "Volume 5"
        Me.Volume10MenuItem.Text = "Volume 10"
        Me.Volume20MenuItem.Text = "Volume 20"
        Me.Volume30MenuItem.Text = "Volume 30"
        Me.EnableModeMenuItem.Text = "Enable Mode"
        Me.Mode0MenuItem.Text = "Mode 0"
        Me.Mode2MenuItem.Text = "Mode 2"
        Me.Mode4MenuItem.Text = "Mode 4"
        Me.Mode6MenuItem.Text = "Mode 6"
        Me.Mode8MenuItem.Text = "Mode 8"
        Me.Mode10MenuItem.Text = "Mode 10"
        Me.EnableModeSubMenuItem.Text = "Enable Mode Sub"
        Me.PrimaryIndexMenu.Text = "Primary Index Menu"
        Me.PrimaryIndexMenu.DropDownItems.AddRange(New ToolStripItem() {Me.ConfirmLevel0MenuItem, Me.ConfirmLevel10MenuItem, Me.ConfirmLevel20MenuItem, Me.ConfirmLevel30MenuItem, Me.ConfirmLevel40MenuItem, Me.ConfirmLevel50MenuItem, Me.ConfirmLevel60MenuItem, Me.ConfirmLevel70MenuItem, _
            Me.ConfirmLevel80MenuItem, Me.ConfirmLevel90MenuItem})
        Me.SecondaryIndexMenu.Text = "Secondary Index Menu"
        Me.SecondaryIndexMenu.DropDownItems.AddRange(New ToolStripItem() {Me.Preset0MenuItem, Me.Preset10MenuItem, Me.Preset20MenuItem, Me.Preset30MenuItem, Me.Preset40MenuItem, Me.Preset50MenuItem, Me.Preset60MenuItem, Me.Preset70MenuItem, _
            Me.Preset80MenuItem, Me.Preset90MenuItem})
        Me.DJ_MIXER1_TRACKBARZERO.Bounds = New Rectangle(154, 18, 84, 23)
        Me.DJ_MIXER1_TRACKBARZERO.Text = "0"
        Me.DJ_MIXER1_TRACKBARMAXIMUM.Bounds = New Rectangle(6, 65, 84, 23)
        Me.DJ_MIXER1_TRACKBARMAXIMUM.Text = "Max"
        Me.DJ_MIXER1_TRACKBARTENUP.Bounds = New Rectangle(92, 65, 84, 23)
        Me.DJ_MIXER1_TRACKBARTENUP.Text = "+10"
        Me.DJ_MIXER1_TRACKBARTENDOWN.Bounds = New Rectangle(178, 65, 84, 23)
        Me.DJ_MIXER1_TRACKBARTENDOWN.Text = "-10"
        Me.Level10MenuItem.Text = "Level 10"
        Me.Level20MenuItem.Text = "Level 20"
        Me.Level30MenuItem.Text = "Level 30"
        Me.Level40MenuItem.Text = "Level 40"
        Me.Level50MenuItem.Text = "Level 50"
        Me.Level60MenuItem.Text = "Level 60"
        Me.Level70MenuItem.Text = "Level 70"
        Me.Level80MenuItem.Text = "Level 80"
        Me.Level90MenuItem.Text = "Level 90"
        Me.Level100MenuItem.Text = "Level 100"
        Me.SecondLevel0MenuItem.Text = "Second Level 0"
        Me.SecondLevel10MenuItem.Text = "Second Level 10"
        Me.SecondLevel20MenuItem.Text = "Second Level 20"
        Me.SecondLevel30MenuItem.Text = "Second Level 30"
        Me.SecondLevel40MenuItem.Text = "Second Level 40"
        Me.SecondLevel50MenuItem.Text = "Second Level 50"
        Me.SecondLevel60MenuItem.Text = "Second Level 60"
        Me.SecondLevel70MenuItem.Text = "Second Level 70"
        Me.SecondLevel80MenuItem.Text = "Second Level 80"
        Me.SecondLevel90MenuItem.Text = "Second Level 90"
        Me.SecondLevel100MenuItem.Text = "Second Level 100"
        Me.ConfirmLevel0MenuItem.Text = "Confirm Level 0"
        Me.ConfirmLevel10MenuItem.Text = "Confirm Level 10"
        Me.ConfirmLevel20MenuItem.Text = "Confirm Level 20"
        Me.ConfirmLevel30MenuItem.Text = "Confirm Level 30"
        Me.ConfirmLevel40MenuItem.Text = "Confirm Level 40"
        Me.ConfirmLevel50MenuItem.Text = "Confirm Level 50"
        Me.ConfirmLevel60MenuItem.Text = "Confirm Level 60"
        Me.ConfirmLevel70MenuItem.Text = "Confirm Level 70"
        Me.ConfirmLevel80MenuItem.Text = "Confirm Level 80"
        Me.ConfirmLevel90MenuItem.Text = "Confirm Level 90"
        Me.Deck1ProgressBar.Bounds = New Rectangle(175, 193, 146, 14)
        Me.Deck1ScrollLabel.Bounds = New Rectangle(323, 193, 96, 18)
        Me.Deck1ScrollLabel.Text = "Deck 1 Scroll"
        Me.Deck1StatusLabel.Bounds = New Rectangle(421, 193, 96, 18)
        Me.Deck1StatusLabel.Text = "Deck 1 Status"
        Me.Deck1TimeLeftLabel.Bounds = New Rectangle(3, 218, 96, 18)
        Me.Deck1TimeLeftLabel.Text = "Deck 1 Time Left"
        Me.Deck1RemainingLabel.Bounds = New Rectangle(101, 218, 96, 18)
        Me.Deck1RemainingLabel.Text = "Deck 1 Remaining"
        Me.Deck1PercentLabel.Bounds = New Rectangle(199, 218, 96, 18)
        Me.Deck1PercentLabel.Text = "Deck 1 Percent"
        Me.Deck1PositionLabel.Bounds = New Rectangle(297, 218, 96, 18)
        Me.Deck1PositionLabel.Text = "Deck 1 Position"
        Me.OptionCheckBox1.Bounds = New Rectangle(82, 90, 74, 20)
        Me.OptionCheckBox1.Text = "Option 1"
        Me.OptionCheckBox2.Bounds = New Rectangle(158, 90, 74, 20)
        Me.OptionCheckBox2.Text = "Option 2"
        Me.OptionCheckBox3.Bounds = New Rectangle(6, 112, 74, 20)
        Me.OptionCheckBox3.Text = "Option 3"
        Me.AutoNextCheckBox.Bounds = New Rectangle(6, 134, 74, 20)
        Me.AutoNextCheckBox.Text = "Auto Next"
        Me.chkPlayPrev.Bounds = New Rectangle(82, 134, 74, 20)
        Me.chkPlayPrev.Text = "chk Play Prev"
        Me.ADCopyTextCommand.Bounds = New Rectangle(158, 134, 74, 20)
        Me.ADCopyTextCommand.Text = "ADCopy Text Command"
        Me.PositionButton.Bounds = New Rectangle(175, 243, 84, 23)
        Me.PositionButton.Text = "Position"
        Me.IndexButton.Bounds = New Rectangle(261, 243, 84, 23)
        Me.IndexButton.Text = "Index"
        Me.CounterButton1.Bounds = New Rectangle(347, 243, 84, 23)
        Me.CounterButton1.Text = "Counter 1"
        Me.rs_open_mp3_filename.Text = "rs open mp 3 filename"
        Me.FinishTimeLabel.Bounds = New Rectangle(6, 156, 96, 18)
        Me.FinishTimeLabel.Text = "Finish Time"
        Me.PlayProgressBar.Bounds = New Rectangle(433, 243, 146, 14)
        Me.DeckGroupBox.Bounds = New Rectangle(634, 358, 626, 230)
        Me.DeckGroupBox.Text = "Button grid"
        Me.CoverArtPicture.Bounds = New Rectangle(104, 156, 24, 24)
        Me.PlayerPanel.Dock = DockStyle.Fill
        Me.PlayerPanel.AutoScroll = True
        Me.PlayerPanel.Controls.AddRange(New Control() {Me.MiniPlayerButton1, Me.FirstSlotForwardButton, Me.FirstSlotBackButton, Me.DetailsButton1, Me.BrowseButton1, Me.FirstLoadProgressBar, Me.RewindButton1, Me.CueButton1, _
            Me.JumpToEndButton1, Me.PlayButton1, Me.PauseButton1, Me.StopButton1, Me.ResetButton1, Me.OutputDeviceButton1, _
            Me.LibraryDropTarget01, Me.LibraryDropTarget04, Me.LibraryDropTarget05, Me.LibraryDropTarget10, Me.LibraryDropTarget12, Me.LibraryDropTarget15, _
            Me.LibraryDropTarget17, Me.LibraryDropTarget18, Me.LibraryDropTarget21, Me.LibraryDropTarget22, Me.LibraryDropTarget23, Me.LibraryDropTarget24, Me.LibraryDropTarget25, Me.LibraryDropTarget26, _
            Me.LibraryDropTarget27, Me.LibraryDropTarget28, Me.LibraryDropTarget29, Me.LibraryDropPanel1, Me.LibraryDropPanel2, Me.LibraryDropPanel3, Me.LibraryDropPanel4, Me.LibraryDropPanel5, _
            Me.DetectStart1Button, Me.SetStart1Button, Me.ResetStart1Button, Me.SetEnd1Button, Me.ClearEnd1Button, Me.DetectEnd1Button, Me.SetFade1Button, Me.ResetFade1Button, _
            Me.TrackInfo1Button, Me.ClearStart1Button, Me.ClearFade1Button, Me.DetectBoth1Button, Me.Deck1ProgressBar, Me.Deck1ScrollLabel, Me.Deck1StatusLabel, Me.Deck1TimeLeftLabel, _
            Me.Deck1RemainingLabel, Me.Deck1PercentLabel, Me.Deck1PositionLabel, Me.PositionButton, _
            Me.IndexButton, Me.CounterButton1, Me.PlayProgressBar, Me.Deck1VolumeTrackBar, Me.FirstCheckBox, Me.ThirdCheckBox, Me.SecondCheckBox, Me.FirstTrackBar, _
            Me.DropZoneButton, Me.BrowseButton, Me.DropZoneButton2, Me.BrowseButton3, Me.MainPanel2, Me.DragButton1, Me.DragLabel1})
        Me.LockableGroupBox1.Bounds = New Rectangle(4, 26, 626, 330)
        Me.LockableGroupBox1.Text = "Deck 1"
        Me.LockableGroupBox1.Controls.AddRange(New Control() {Me.PlayerPanel})
        Me.LockableGroupBox2.Bounds = New Rectangle(634, 26, 626, 330)
        Me.LockableGroupBox2.Text = "Deck 2"
        Me.LockableGroupBox2.Controls.AddRange(New Control() {Me.DeckPanel2})
        Me.LockableGroupBox3.Bounds = New Rectangle(318, 590, 312, 380)
        Me.LockableGroupBox3.Text = "Mixer"
        Me.LockableGroupBox3.Controls.AddRange(New Control() {Me.DJ_MIXER1_TRACKBARZERO, Me.DJ_MIXER1_TRACKBARMAXIMUM, Me.DJ_MIXER1_TRACKBARTENUP, Me.DJ_MIXER1_TRACKBARTENDOWN, Me.OptionCheckBox1, Me.OptionCheckBox2, _
            Me.OptionCheckBox3, Me.AutoNextCheckBox, Me.chkPlayPrev, Me.ADCopyTextCommand, Me.FinishTimeLabel, Me.CoverArtPicture, _
            Me.StatusLabel, Me.VolumeTrackBar3, Me.PreviewPictureBox, Me.ThumbnailPictureBox, Me.ImagePictureBox, Me.LogoPictureBox, Me.BannerPictureBox, Me.IconPictureBox, _
            Me.StatusPictureBox, Me.HintLabel3, Me.InfoLabel, Me.StatusLabel3, Me.DropTargetLabel, Me.PreviewLabel, Me.ZoomTrackBar})
        Me.LockableGroupBox4.Bounds = New Rectangle(634, 590, 310, 380)
        Me.LockableGroupBox4.Text = "Commands"
        Me.LockableGroupBox4.Controls.AddRange(New Control() {Me.BackgroundSelectionButton, Me.EmptyListOperationButton, Me.SelectedOperationButton, Me.MoveToListButton, Me.MoveToTopButton, Me.MoveUpButton, Me.MoveDownButton, Me.MoveToBottomButton, _
            Me.RemoveSelectedButton, Me.MarkAllButton, Me.UnmarkAllButton, Me.InvertAllButton, Me.AuxiliaryButton, Me.ClearTabButton, Me.NextTabButton, Me.PreviousTabButton, _
            Me.PlayPauseButton, Me.CueButton, Me.QuitButton, Me.SaveDeckButton, Me.LogToggleButton, Me.CrossBpmButton, Me.BpmDiffButton, _
            Me.ApplyButton, Me.CancelButton5, Me.BrowseButton4, _
            Me.OkButton, Me.ResetButton, Me.SaveButton, Me.ExitButton, Me.RefreshButton, Me.RunButton, Me.CancelButton7, Me.CancelButton, _
            Me.ThirdDropZoneButton, Me.FourthDropZoneButton, Me.ActionButton})
        Me.ShortcutMenuItem5.Text = "Shortcut 5"
        Me.LockableGroupBox5.Bounds = New Rectangle(948, 590, 312, 380)
        Me.LockableGroupBox5.Text = "Keys"
        Me.LockableGroupBox5.Controls.AddRange(New Control() {Me.HostPanel})
        Me.LockableMenuItem1.Text = "File"
        Me.LockableMenuItem1.DropDownItems.AddRange(New ToolStripItem() {Me.CopyEntryItem, Me.SaveAsItem, Me.ExtraMenuItem, Me.OpenMenuItem, Me.CopyMenuItem4, Me.SettingsMenuItem2, Me.RecentMenuItem, Me.RedoMenuItem3, _
            Me.CutMenuItem, Me.CopyMenuItem5, Me.FileOpenMenuItem, Me.LoadDeckOneMenuItem, Me.ClearPlaylistMenuItem})
        Me.LockableMenuItem2.Text = "Commands"
        Me.LockableMenuItem2.DropDownItems.AddRange(New ToolStripItem() {Me.OpenCommandItem, Me.SaveCommandItem, Me.LoadCommandItem, Me.DeleteCommandItem, Me.RenameCommandItem, Me.CopyCommandItem, Me.RefreshCommandItem, Me.SearchCommandItem, _
            Me.ExportCommandItem, Me.BackupCommandItem, Me.RestoreCommandItem, Me.ArchiveCommandItem, Me.MergeCommandItem, Me.SplitCommandItem, Me.SyncCommandItem, Me.CompareCommandItem, _
            Me.ValidateCommandItem, Me.PrintCommandItem, Me.MoveCommandItem, Me.TransferCommandItem, Me.LoadListCommandItem, Me.ResetCommandItem, Me.SecondResetCommandItem})
        Me.LockableMenuItem3.Text = "Window"
        Me.LockableMenuItem3.DropDownItems.AddRange(New ToolStripItem() {Me.MaximizeItem, Me.RestoreSizeItem, Me.DefaultSizeItem, Me.HalfSizeItem, Me.DoubleSizeItem, Me.ResetCounterItem})
        Me.LockableMenuItem4.Text = "Decks"
        Me.LockableMenuItem4.DropDownItems.AddRange(New ToolStripItem() {Me.FirstSlotItem, Me.FirstSlotAlternateItem, Me.SecondSlotItem, Me.SecondSlotAlternateItem, Me.ToggleFirstSlotItem, Me.ToggleSecondSlotItem, Me.ProgressMaximumItem, Me.ProgressZeroItem, _
            Me.ProgressMinimumItem, Me.ProgressIncreaseItem, Me.ProgressDecreaseItem, Me.ModeOneItem, Me.ModeTwoItem, Me.ModeThreeItem, Me.CycleModeItem, Me.FirstPreset4Item, _
            Me.FirstPreset8Item, Me.FirstPreset16Item, Me.FirstPreset32Item, Me.FirstPreset50Item, Me.RefreshFirstPresetItem, Me.SecondProgressMinimumItem, Me.SecondProgressZeroItem, Me.SecondProgressMaximumItem, _
            Me.SecondProgressIncreaseItem, Me.SecondProgressDecreaseItem, Me.AltModeOneItem, Me.AltModeTwoItem, Me.AltModeThreeItem, Me.CycleAltModeItem, Me.SecondPreset4Item, Me.SecondPreset8Item, _
            Me.SecondPreset16Item, Me.SecondPreset32Item, Me.SecondPreset50Item, Me.RefreshSecondPresetItem})
        Me.LockableMenuItem5.Text = "Deck menu"
        Me.LockableMenuItem5.DropDownItems.AddRange(New ToolStripItem() {Me.MiniPlayerMenuItem1, Me.MiniPlayerMenuItem2, Me.BrowseMenuItem1, Me.DetailsMenuItem1, Me.BrowseMenuItem2, Me.DetailsMenuItem2, Me.VolumeMinMenuItem, Me.VolumeMaxMenuItem, _
            Me.VolumeUpMenuItem, Me.VolumeDownMenuItem, Me.PositionMinMenuItem, Me.PositionMaxMenuItem, Me.PositionUpMenuItem, Me.PositionDownMenuItem, Me.ProgressMinMenuItem, Me.ProgressZeroMenuItem, _
            Me.ProgressMaxMenuItem, Me.ProgressUpMenuItem, Me.ProgressDownMenuItem, Me.ProgressResetMenuItem, Me.ModeOneMenuItem, Me.ModeTwoMenuItem, Me.ModeThreeMenuItem, Me.CycleModeMenuItem, _
            Me.FirstPreset4MenuItem, Me.FirstPreset8MenuItem, Me.FirstPreset16MenuItem, Me.FirstPreset32MenuItem, Me.FirstPreset50MenuItem, Me.RefreshFirstPresetMenuItem, Me.SecondProgressMinMenuItem, Me.SecondProgressZeroMenuItem, _
            Me.SecondProgressMaxMenuItem, Me.SecondProgressUpMenuItem, Me.SecondProgressDownMenuItem, Me.SecondProgressResetMenuItem, Me.AltModeOneMenuItem, Me.AltModeTwoMenuItem, Me.AltModeThreeMenuItem, Me.CycleAltModeMenuItem, _
            Me.SecondPreset4MenuItem, Me.SecondPreset8MenuItem, Me.SecondPreset16MenuItem, Me.SecondPreset32MenuItem, Me.SecondPreset50MenuItem, Me.RefreshSecondPresetMenuItem, Me.RewindMenuItem2, Me.CueMenuItem2, _
            Me.PauseDeckMenuItem1, Me.StopDeckMenuItem1})
        Me.LockableMenuItem6.Text = "Mixer"
        Me.LockableMenuItem6.DropDownItems.AddRange(New ToolStripItem() {Me.Volume0MenuItem, Me.Volume5MenuItem, Me.Volume10MenuItem, Me.Volume20MenuItem, Me.Volume30MenuItem, Me.EnableModeMenuItem, Me.Mode0MenuItem, Me.Mode2MenuItem, _
            Me.Mode4MenuItem, Me.Mode6MenuItem, Me.Mode8MenuItem, Me.Mode10MenuItem, Me.EnableModeSubMenuItem, Me.PrimaryIndexMenu, Me.SecondaryIndexMenu, Me.Level10MenuItem, _
            Me.Level20MenuItem, Me.Level30MenuItem, Me.Level40MenuItem, Me.Level50MenuItem, Me.Level60MenuItem, Me.Level70MenuItem, Me.Level80MenuItem, Me.Level90MenuItem, _
            Me.Level100MenuItem, Me.SecondLevel0MenuItem, Me.SecondLevel10MenuItem, Me.SecondLevel20MenuItem, Me.SecondLevel30MenuItem, Me.SecondLevel40MenuItem, Me.SecondLevel50MenuItem, Me.SecondLevel60MenuItem, _
            Me.SecondLevel70MenuItem, Me.SecondLevel80MenuItem, Me.SecondLevel90MenuItem, Me.SecondLevel100MenuItem, Me.SavePlaylistMenuItem, Me.LoadPlaylistMenuItem, Me.ExportMenuItem3, Me.ExitMenuItem4, _
            Me.OptionsMenuItem, Me.AboutMenuItem5, Me.CrossfadeMenuItem, Me.NextTrackMenuItem, Me.PreviousTrackMenuItem, Me.StopAllMenuItem})
        Me.LockableMenuItem7.Text = "Cue points"
        Me.LockableMenuItem7.DropDownItems.AddRange(New ToolStripItem() {Me.TrackInfo1MenuItem, Me.DetectStart1MenuItem, Me.SetStart1MenuItem, Me.ResetStart1MenuItem, Me.ClearStart1MenuItem, Me.DetectStart2MenuItem, Me.SetStart2MenuItem, Me.ResetStart2MenuItem, _
            Me.ClearStart2MenuItem, Me.SetEnd1MenuItem, Me.ClearEnd1MenuItem, Me.SetEnd2MenuItem, Me.ClearEnd2MenuItem, Me.DetectEnd1MenuItem, Me.SetFade1MenuItem, Me.ResetFade1MenuItem, _
            Me.ClearFade1MenuItem, Me.DetectEnd2MenuItem})
        Me.LockableMenuItem8.Text = "Grid"
        Me.LockableMenuItem8.DropDownItems.AddRange(New ToolStripItem() {Me.PlaySlot0_1Item, Me.PlaySlot0_2Item, Me.PlaySlot0_3Item, Me.PlaySlot0_4Item, Me.PlaySlot0_5Item, Me.PlaySlot0_6Item, Me.PlaySlot0_7Item, Me.PlaySlot0_8Item, _
            Me.PlaySlot0_9Item, Me.PlaySlot0_10Item, Me.PlaySlot0_11Item, Me.PlaySlot1_0Item, Me.PlaySlot1_1Item, Me.PlaySlot1_2Item, Me.PlaySlot1_3Item, Me.PlaySlot1_4Item, _
            Me.PlaySlot1_5Item, Me.PlaySlot1_6Item, Me.PlaySlot1_7Item, Me.PlaySlot1_8Item, Me.PlaySlot1_9Item, Me.PlaySlot1_10Item, Me.PlaySlot1_11Item, Me.PlaySlot2_0Item, _
            Me.PlaySlot2_1Item, Me.PlaySlot2_2Item, Me.PlaySlot2_3Item, Me.PlaySlot2_4Item, Me.PlaySlot2_5Item, Me.PlaySlot2_6Item, Me.PlaySlot2_7Item, Me.PlaySlot2_8Item, _
            Me.PlaySlot2_9Item, Me.PlaySlot2_10Item, Me.PlaySlot2_11Item, Me.PlaySlot3_0Item, Me.PlaySlot3_1Item, Me.PlaySlot3_2Item, Me.PlaySlot3_3Item, Me.PlaySlot3_4Item, _
            Me.PlaySlot3_5Item, Me.PlaySlot3_6Item, Me.PlaySlot3_7Item, Me.PlaySlot3_8Item, Me.PlaySlot3_9Item, Me.PlaySlot3_10Item, Me.PlaySlot3_11Item, Me.PlaySlot4_0Item, _
            Me.PlaySlot4_1Item, Me.PlaySlot4_2Item, Me.PlaySlot4_3Item, Me.PlaySlot4_4Item, Me.PlaySlot4_5Item, Me.PlaySlot4_6Item, Me.PlaySlot4_7Item, Me.PlaySlot4_8Item, _
            Me.PlaySlot4_9Item, Me.PlaySlot4_10Item, Me.PlaySlot4_11Item})
        Me.LockableMenuItem9.Text = "Recorder"
        Me.LockableMenuItem9.DropDownItems.AddRange(New ToolStripItem() {Me.ImgDetailsRecordMediaSkipRight1s, Me.ImgDetailsRecordMediaSkipLeft100ms, Me.ImgDetailsRecordMediaSkipRight100ms, Me.ImgDetailsRecordVolUpFast, Me.ImgDetailsRecordVolDownFast, Me.ImgDetailsRecordVolUpBig, Me.ImgDetailsRecordVolDownBig, Me.ImgDetailsRecordVolUp, _
            Me.ImgDetailsRecordVolDown, Me.ImgDetailsRecordVolDownSmall, Me.ImgDetailsRecordVolUpSmall, Me.ImgDetailsRecordVolDownStep, Me.ImgDetailsRecordVolUpStep, Me.ImgDetailsRecordVolDownSilent, Me.ImgDetailsRecordVolSilent, Me.ImgDetailsRecordVolNormal, _
            Me.ImgDetailsRecordVolMaximum, Me.ToolsMenuItem3, Me.UndoMenuItem5, Me.SaveMenuItem, Me.PlayMenuItem2, Me.ZoomComboBox, Me.FilterComboBox, Me.ProfileComboBox, _
            Me.WindowMenuItem, Me.RecentMenuItem3, Me.ExportMenuItem2})
        Me.LockableMenuItem10.Text = "Options"
        Me.LockableMenuItem10.DropDownItems.AddRange(New ToolStripItem() {Me.Step5MenuItem, Me.Step10MenuItem, Me.Step15MenuItem, Me.Step20MenuItem, Me.Step25MenuItem, Me.Step30MenuItem, Me.Step35MenuItem, Me.Step40MenuItem, _
            Me.Step45MenuItem, Me.Step50MenuItem, Me.Step5bMenuItem, Me.Step10bMenuItem, Me.Step15bMenuItem, Me.Step20bMenuItem, Me.Step25bMenuItem, Me.Step30bMenuItem, _
            Me.Step35bMenuItem, Me.Step40bMenuItem, Me.Step45bMenuItem, Me.Step50bMenuItem, Me.SetValueMenuItem, Me.EditItemMenuItem, Me.BrowseFolderMenuItem, Me.EditTextMenuItem, _
            Me.EditNumberMenuItem, Me.GenericMenuItem, Me.CountSelectedMenuItem})
        Me.PlayPauseButton.Bounds = New Rectangle(6, 126, 71, 25)
        Me.PlayPauseButton.Text = "Play Pause"
        Me.CueButton.Bounds = New Rectangle(79, 126, 71, 25)
        Me.CueButton.Text = "Cue"
        Me.QuitButton.Bounds = New Rectangle(152, 126, 71, 25)
        Me.QuitButton.Text = "Quit"
        Me.SaveDeckButton.Bounds = New Rectangle(225, 126, 71, 25)
        Me.SaveDeckButton.Text = "Save Deck"
        Me.LogToggleButton.Bounds = New Rectangle(6, 153, 71, 25)
        Me.LogToggleButton.Text = "Log Toggle"
        Me.CrossBpmButton.Bounds = New Rectangle(79, 153, 71, 25)
        Me.CrossBpmButton.Text = "Cross Bpm"
        Me.BpmDiffButton.Bounds = New Rectangle(152, 153, 71, 25)
        Me.BpmDiffButton.Text = "Bpm Diff"
        Me.BrowseButton2.Bounds = New Rectangle(175, 168, 84, 23)
        Me.BrowseButton2.Text = "Browse 2"
        Me.LoadProgressBar.Bounds = New Rectangle(261, 168, 146, 14)
        Me.PauseButton.Bounds = New Rectangle(409, 168, 84, 23)
        Me.PauseButton.Text = "Pause"
        Me.NextButton.Bounds = New Rectangle(495, 168, 84, 23)
        Me.NextButton.Text = "Next"
        Me.PreviousButton.Bounds = New Rectangle(3, 193, 84, 23)
        Me.PreviousButton.Text = "Previous"
        Me.StopButton.Bounds = New Rectangle(89, 193, 84, 23)
        Me.StopButton.Text = "Stop"
        Me.Deck1VolumeTrackBar.Bounds = New Rectangle(3, 268, 146, 45)
        Me.Deck1VolumeTrackBar.Maximum = 1000
        Me.Deck1VolumeTrackBar.TickFrequency = 100
        Me.Deck1VolumeTrackBar.LargeChange = 100
        Me.Deck2VolumeTrackBar.Bounds = New Rectangle(175, 193, 146, 45)
        Me.Deck2VolumeTrackBar.Maximum = 1000
        Me.Deck2VolumeTrackBar.TickFrequency = 100
        Me.Deck2VolumeTrackBar.LargeChange = 100
        Me.FirstCheckBox.Bounds = New Rectangle(151, 268, 74, 20)
        Me.FirstCheckBox.Text = "First"
        Me.ThirdCheckBox.Bounds = New Rectangle(227, 268, 74, 20)
        Me.ThirdCheckBox.Text = "Third"
        Me.SecondCheckBox.Bounds = New Rectangle(303, 268, 74, 20)
        Me.SecondCheckBox.Text = "Second"
        Me.SixthCheckBox.Bounds = New Rectangle(323, 193, 74, 20)
        Me.SixthCheckBox.Text = "Sixth"
        Me.FifthCheckBox.Bounds = New Rectangle(399, 193, 74, 20)
        Me.FifthCheckBox.Text = "Fifth"
        Me.FourthCheckBox.Bounds = New Rectangle(475, 193, 74, 20)
        Me.FourthCheckBox.Text = "Fourth"
        Me.FirstTrackBar.Bounds = New Rectangle(379, 268, 146, 45)
        Me.FirstTrackBar.Minimum = -1000
        Me.FirstTrackBar.Maximum = 1000
        Me.FirstTrackBar.TickFrequency = 100
        Me.FirstTrackBar.LargeChange = 100
        Me.SecondTrackBar.Bounds = New Rectangle(3, 240, 146, 45)
        Me.SecondTrackBar.Minimum = -1000
        Me.SecondTrackBar.Maximum = 1000
        Me.SecondTrackBar.TickFrequency = 100
        Me.SecondTrackBar.LargeChange = 100
        Me.ActivePlayer.Visible = False
        Me.StatusLabel.Bounds = New Rectangle(130, 156, 96, 18)
        Me.StatusLabel.Text = "Status"
        Me.ToolsMenuItem3.Text = "Tools 3"
        Me.UndoMenuItem5.Text = "Undo 5"
        Me.SaveMenuItem.Text = "Save"
        Me.PlayMenuItem2.Text = "Play 2"
        Me.ZoomComboBox.Items.AddRange(New Object() {"64", "128", "192", "256", "320"})
        Me.FilterComboBox.Items.AddRange(New Object() {"WAV", "MP3", "WMA", "OGG"})
        Me.ProfileComboBox.Items.AddRange(New Object() {"Stereo", "Mono"})
        Me.WindowMenuItem.Text = "Window"
        Me.ContentTextBox.Bounds = New Rectangle(6, 222, 298, 100)
        Me.VolumeTrackBar3.Bounds = New Rectangle(6, 18, 146, 45)
        Me.VolumeTrackBar3.Maximum = 100
        Me.VolumeTrackBar3.TickFrequency = 10
        Me.MainPlayer.Visible = False
        Me.AuxiliaryPlayer.Visible = False
        Me.OptionsGroupBox.Bounds = New Rectangle(4, 358, 626, 230)
        Me.OptionsGroupBox.Text = "Playlists"
        Me.ExtraMenuItem.Text = "Extra"
        Me.ApplyButton.Bounds = New Rectangle(79, 207, 71, 25)
        Me.ApplyButton.Text = "Apply"
        Me.CancelButton5.Bounds = New Rectangle(152, 207, 71, 25)
        Me.CancelButton5.Text = "Cancel 5"
        Me.BrowseButton4.Bounds = New Rectangle(225, 207, 71, 25)
        Me.BrowseButton4.Text = "Browse 4"
        Me.OkButton.Bounds = New Rectangle(6, 234, 71, 25)
        Me.OkButton.Text = "Ok"
        Me.ResetButton.Bounds = New Rectangle(79, 234, 71, 25)
        Me.ResetButton.Text = "Reset"
        Me.HelpButton2.Bounds = New Rectangle(151, 240, 84, 23)
        Me.HelpButton2.Text = "Help 2"
        Me.SaveButton.Bounds = New Rectangle(152, 234, 71, 25)
        Me.SaveButton.Text = "Save"
        Me.LoadButton2.Bounds = New Rectangle(237, 240, 84, 23)
        Me.LoadButton2.Text = "Load 2"
        Me.ExitButton.Bounds = New Rectangle(225, 234, 71, 25)
        Me.ExitButton.Text = "Exit"
        Me.RefreshButton.Bounds = New Rectangle(6, 261, 71, 25)
        Me.RefreshButton.Text = "Refresh"
        Me.OpenMenuItem.Text = "Open"
        Me.CopyMenuItem4.Text = "Copy 4"
        Me.RunButton.Bounds = New Rectangle(79, 261, 71, 25)
        Me.RunButton.Text = "Run"
        Me.CancelButton7.Bounds = New Rectangle(152, 261, 71, 25)
        Me.CancelButton7.Text = "Cancel 7"
        Me.StatusLabelOne.Text = "Status Label One"
        Me.StatusLabelTwo.Text = "Status Label Two"
        Me.StatusLabelThree.Text = "Status Label Three"
        Me.StatusLabelFour.Text = "Status Label Four"
        Me.StatusLabelFive.Text = "Status Label Five"
        Me.StatusLabelSix.Text = "Status Label Six"
        Me.StatusLabelSeven.Text = "Status Label Seven"
        Me.SettingsMenuItem2.Text = "Settings 2"
        Me.RecentMenuItem3.Text = "Recent 3"
        Me.ExportMenuItem2.Text = "Export 2"
        Me.PreviewPictureBox.Bounds = New Rectangle(154, 182, 24, 24)
        Me.ThumbnailPictureBox.Bounds = New Rectangle(180, 182, 24, 24)
        Me.ImagePictureBox.Bounds = New Rectangle(206, 182, 24, 24)
        Me.LogoPictureBox.Bounds = New Rectangle(232, 182, 24, 24)
        Me.BannerPictureBox.Bounds = New Rectangle(258, 182, 24, 24)
        Me.IconPictureBox.Bounds = New Rectangle(6, 229, 24, 24)
        Me.StatusPictureBox.Bounds = New Rectangle(32, 229, 24, 24)
        Me.TitleLabel.Bounds = New Rectangle(0, 0, 594, 20)
        Me.TitleLabel.Text = "Title"
        Me.NameLabel.Bounds = New Rectangle(323, 240, 96, 18)
        Me.NameLabel.Text = "Name"
        Me.HintLabel3.Bounds = New Rectangle(58, 229, 96, 18)
        Me.HintLabel3.Text = "Hint 3"
        Me.InfoLabel.Bounds = New Rectangle(156, 229, 96, 18)
        Me.InfoLabel.Text = "Info"
        Me.DropZoneButton.Bounds = New Rectangle(3, 315, 84, 23)
        Me.DropZoneButton.Text = "Drop Zone"
        Me.BrowseButton.Bounds = New Rectangle(89, 315, 84, 23)
        Me.BrowseButton.Text = "Browse"
        Me.ApplyButton3.Bounds = New Rectangle(421, 240, 84, 23)
        Me.ApplyButton3.Text = "Apply 3"
        Me.CancelButton3.Bounds = New Rectangle(507, 240, 84, 23)
        Me.CancelButton3.Text = "Cancel 3"
        Me.ListContextMenu.Items.AddRange(New ToolStripItem() {Me.MoveUpMenuItem, Me.MoveDownMenuItem, Me.MoveToTopMenuItem, Me.MoveToBottomMenuItem, Me.RemoveSelectedMenuItem, Me.QueueToDecksMenuItem, Me.RefreshInfoMenuItem, Me.MoveToListMenuItem, _
            Me.DeleteFilesMenuItem, Me.QueueToDeckAMenuItem, Me.QueueToDeckBMenuItem, Me.RenameMenuItem, Me.IntervalMenuItem, Me.ModeAMenuItem, Me.ModeBMenuItem, Me.SetStyleMenuItem, _
            Me.ApplyStyleOnceMenuItem, Me.FontSizeMenuItem, Me.ListOption1MenuItem, Me.ListOption2MenuItem, Me.ListOption3MenuItem, Me.ListOption4MenuItem, Me.ListOption5MenuItem, Me.ListOption6MenuItem, _
            Me.ListOption7MenuItem, Me.ListOption8MenuItem, Me.ListOption9MenuItem, Me.ListOption10MenuItem, Me.ListOption11MenuItem, Me.ListOption12MenuItem, Me.ListOption13MenuItem, Me.ListOption14MenuItem, _
            Me.ListOption15MenuItem, Me.ListMode0MenuItem, Me.ListMode1MenuItem, Me.ListMode2MenuItem, Me.ListMode3MenuItem, Me.ListMode4MenuItem, Me.ListMode5MenuItem, Me.ListMode6MenuItem, _
            Me.ListMode7MenuItem, Me.ListMode8MenuItem, Me.ListMode9MenuItem, Me.ListMode10MenuItem, Me.ListMode11MenuItem, Me.ListMode12MenuItem, Me.ListMode13MenuItem, Me.ListMode14MenuItem, _
            Me.ListMode15MenuItem, Me.gef, Me.gea, Me.ᣘᙄ, Me.gdy, Me.gdz, Me.ᥬᙇ, Me.ᙘᙈ, _
            Me.ᙆᙈ, Me.ᥲᙇ, Me.ᙒᙈ, Me.ᙰᙈ, Me.ᝄᙈ, Me.ᙪᙈ, Me.ᥚᙇ, Me.ᥔᙇ, _
            Me.ᥠᙇ})
        Me.RecentMenuItem.Text = "Recent"
        Me.RecentMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.ShortcutMenuItem5, Me.OpenRecentMenuItem, Me.ClearRecentMenuItem, Me.RecentFilesMenuItem})
        Me.OpenRecentMenuItem.Text = "Open Recent"
        Me.ClearRecentMenuItem.Text = "Clear Recent"
        Me.StatusLabel3.Bounds = New Rectangle(6, 255, 96, 18)
        Me.StatusLabel3.Text = "Status 3"
        Me.RedoMenuItem3.Text = "Redo 3"
        Me.CutMenuItem.Text = "Cut"
        Me.RecentFilesMenuItem.Text = "Recent Files"
        Me.ApplyButton2.Bounds = New Rectangle(3, 287, 84, 23)
        Me.ApplyButton2.Text = "Apply 2"
        Me.CancelButton.Bounds = New Rectangle(225, 261, 71, 25)
        Me.CancelButton.Text = "Cancel"
        Me.DropZoneButton2.Bounds = New Rectangle(175, 315, 84, 23)
        Me.DropZoneButton2.Text = "2"
        Me.SecondDropZoneButton.Bounds = New Rectangle(89, 287, 84, 23)
        Me.SecondDropZoneButton.Text = "Second Drop Zone"
        Me.ThirdDropZoneButton.Bounds = New Rectangle(6, 288, 71, 25)
        Me.ThirdDropZoneButton.Text = "Third Drop Zone"
        Me.FourthDropZoneButton.Bounds = New Rectangle(79, 288, 71, 25)
        Me.FourthDropZoneButton.Text = "Fourth Drop Zone"
        Me.ActionButton.Bounds = New Rectangle(152, 288, 71, 25)
        Me.ActionButton.Text = "Action"
        Me.HelpMenuItem4.Text = "Help"
        Me.HelpMenuItem4.DropDownItems.AddRange(New ToolStripItem() {Me.ChangePasswordItem, Me.AboutMenuItem6, Me.HelpShortcutsMenuItem, Me.HistoryMenuItem3, Me.UpdateCheckMenuItem})
        Me.CopyMenuItem5.Text = "Copy 5"
        Me.BrowseButton3.Bounds = New Rectangle(261, 315, 84, 23)
        Me.BrowseButton3.Text = "Browse 3"
        Me.FileOpenMenuItem.Text = "File Open"
        Me.LoadDeckOneMenuItem.Text = "Load Deck One"
        Me.ClearPlaylistMenuItem.Text = "Clear Playlist"
        Me.SavePlaylistMenuItem.Text = "Save Playlist"
        Me.LoadPlaylistMenuItem.Text = "Load Playlist"
        Me.ExportMenuItem3.Text = "Export 3"
        Me.ExitMenuItem4.Text = "Exit 4"
        Me.OptionsMenuItem.Text = "Options"
        Me.AboutMenuItem5.Text = "About 5"
        Me.CrossfadeMenuItem.Text = "Crossfade"
        Me.NextTrackMenuItem.Text = "Next Track"
        Me.PreviousTrackMenuItem.Text = "Previous Track"
        Me.StopAllMenuItem.Text = "Stop All"
        Me.DropLabel.Bounds = New Rectangle(0, 0, 36, 20)
        Me.DropLabel.Text = "Drop"
        Me.CancelButton4.Bounds = New Rectangle(347, 287, 84, 23)
        Me.CancelButton4.Text = "Cancel 4"
        Me.BrowseButton5.Bounds = New Rectangle(433, 287, 84, 23)
        Me.BrowseButton5.Text = "Browse 5"
        Me.ResetButton2.Bounds = New Rectangle(3, 312, 84, 23)
        Me.ResetButton2.Text = "Reset 2"
        Me.TitleLabel4.Bounds = New Rectangle(89, 312, 96, 18)
        Me.TitleLabel4.Text = "Title 4"
        Me.StatusLabel5.Bounds = New Rectangle(3, 337, 96, 18)
        Me.StatusLabel5.Text = "Status 5"
        Me.DetailLabel2.Bounds = New Rectangle(101, 337, 96, 18)
        Me.DetailLabel2.Text = "Detail 2"
        Me.HintLabel.Bounds = New Rectangle(199, 337, 96, 18)
        Me.HintLabel.Text = "Hint"
        Me.FooterLabel.Bounds = New Rectangle(0, 0, 594, 20)
        Me.FooterLabel.Text = "Footer"
        Me.NoteLabel.Bounds = New Rectangle(0, 0, 594, 20)
        Me.NoteLabel.Text = "Note"
        Me.MainPanel2.Bounds = New Rectangle(3, 3, 36, 20)
        Me.MainPanel2.Controls.AddRange(New Control() {Me.TitleLabel, Me.DropLabel})
        Me.SidePanel.Bounds = New Rectangle(3, 3, 36, 20)
        Me.SidePanel.Controls.AddRange(New Control() {Me.FooterLabel, Me.NoteLabel})
        Me.SettingsGroupBox.Bounds = New Rectangle(4, 590, 310, 380)
        Me.SettingsGroupBox.Text = "Players"
        Me.SettingsGroupBox.Controls.AddRange(New Control() {Me.ContentTextBox})
        Me.DropTargetLabel.Bounds = New Rectangle(104, 255, 36, 20)
        Me.DropTargetLabel.Text = "Drop Target"
        Me.PreviewLabel.Bounds = New Rectangle(142, 255, 96, 18)
        Me.PreviewLabel.Text = "Preview"
        Me.ProgressWorker.WorkerSupportsCancellation = True
        Me.ZoomTrackBar.Bounds = New Rectangle(6, 277, 146, 45)
        Me.ZoomTrackBar.Maximum = 100
        Me.ZoomTrackBar.TickFrequency = 10
        Me.DragButton1.Bounds = New Rectangle(347, 315, 84, 23)
        Me.DragButton1.Text = "Drag 1"
        Me.DragButton2.Bounds = New Rectangle(297, 337, 84, 23)
        Me.DragButton2.Text = "Drag 2"
        Me.DragLabel1.Bounds = New Rectangle(433, 315, 96, 18)
        Me.DragLabel1.Text = "Drag 1"
        Me.DragLabel2.Bounds = New Rectangle(383, 337, 96, 18)
        Me.DragLabel2.Text = "Drag 2"
        Me.ContextMenu06.Items.AddRange(New ToolStripItem() {Me.ToggleSlotMenuItem, Me.MarkAllMenuItem, Me.UnmarkAllMenuItem, Me.InvertAllMenuItem, Me.MarkColumnMenuItem, Me.MarkRowMenuItem, Me.SetRowCountMenuItem, Me.AddRowMenuItem, _
            Me.RemoveRowMenuItem, Me.SetColumnCountMenuItem, Me.AddColumnMenuItem, Me.RemoveColumnMenuItem, Me.RenamePageMenuItem, Me.AuxiliaryMenuItem, Me.ReplaceTextsItem, Me.AddFileItem, _
            Me.DeleteSlotItem, Me.ClearRowItem, Me.ClearColumnItem, Me.ClearTabItem})
        Me.MenuStrip1.Items.AddRange(New ToolStripItem() {Me.LockableMenuItem1, Me.LockableMenuItem2, Me.LockableMenuItem3, Me.LockableMenuItem4, Me.LockableMenuItem5, Me.LockableMenuItem6, Me.LockableMenuItem7, Me.LockableMenuItem8, _
            Me.LockableMenuItem9, Me.LockableMenuItem10, Me.HelpMenuItem4, Me.LockItem})
        Me.DeckPanel2.Dock = DockStyle.Fill
        Me.DeckPanel2.AutoScroll = True
        Me.DeckPanel2.Controls.AddRange(New Control() {Me.PreviousButton1, Me.NextButton1, Me.OpenFilesButton1, Me.RepeatButton1, Me.MiniPlayerButton2, Me.SecondSlotForwardButton, Me.SecondSlotBackButton, Me.DetailsButton2, Me.RepeatButton, Me.OpenFilesButton, Me.RewindButton2, Me.CueButton2, _
            Me.PlaylistDropTarget00, Me.PlaylistDropTarget01, Me.PlaylistDropTarget02, Me.PlaylistDropTarget03, Me.PlaylistDropTarget04, Me.PlaylistDropTarget05, Me.PlaylistDropTarget06, Me.PlaylistDropTarget08, _
            Me.PlaylistDropTarget09, Me.PlaylistDropTarget10, Me.PlaylistDropTarget11, Me.PlaylistDropTarget12, Me.PlaylistDropTarget13, Me.QueueDropList, Me.DropPanel1, Me.DropPanel2, _
            Me.DropPanel3, Me.DropPanel4, Me.DropPanel5, Me.DropPanel6, Me.DropPanel7, Me.DropPanel8, Me.DropPanel9, Me.DropPanel10, _
            Me.DropPanel11, Me.DropPanel12, Me.DropPanel13, Me.DropPanel14, Me.DropPanel15, Me.DropPanel16, Me.DetectStart2Button, Me.SetStart2Button, _
            Me.ResetStart2Button, Me.SetEnd2Button, Me.ClearEnd2Button, Me.DetectEnd2Button, Me.SetFade2Button, Me.ResetFade2Button, Me.TrackInfo2Button, Me.ClearStart2Button, _
            Me.ClearFade2Button, Me.DetectBoth2Button, Me.BrowseButton2, Me.LoadProgressBar, Me.PauseButton, Me.NextButton, Me.PreviousButton, Me.StopButton, _
            Me.Deck2VolumeTrackBar, Me.SixthCheckBox, Me.FifthCheckBox, Me.FourthCheckBox, Me.SecondTrackBar, Me.HelpButton2, Me.LoadButton2, Me.NameLabel, _
            Me.ApplyButton3, Me.CancelButton3, Me.ApplyButton2, Me.SecondDropZoneButton, Me.CancelButton4, Me.BrowseButton5, _
            Me.ResetButton2, Me.TitleLabel4, Me.StatusLabel5, Me.DetailLabel2, _
            Me.HintLabel, Me.SidePanel, Me.DragButton2, Me.DragLabel2})
        Me.HostPanel.Dock = DockStyle.Fill
        Me.HostPanel.AutoScroll = True
        Me.HostPanel.Controls.AddRange(New Control() {Me.Panel01, Me.Panel02, Me.Panel03, Me.Panel04, Me.Panel05, Me.Panel06, Me.Panel07, Me.Panel08, _
            Me.Panel09, Me.Panel10, Me.Panel11, Me.Panel12, Me.Panel13, Me.Panel14, Me.Panel15, Me.Panel16, _
            Me.Panel17, Me.Panel18, Me.Panel19, Me.Panel20, Me.Panel21, Me.Panel22, Me.Panel23, Me.Panel24, _
            Me.Panel25, Me.Panel26, Me.Panel27, Me.Panel28, Me.Panel29, Me.Panel30, Me.Panel31, Me.Panel32, _
            Me.Panel33, Me.Panel34, Me.Panel35, Me.Panel36, Me.Panel37, Me.Panel38, Me.Panel39, Me.Panel40, _
            Me.Panel41, Me.Panel42, Me.Panel43, Me.Panel44, Me.Panel45, Me.Panel46, Me.Panel47, Me.Panel48, _
            Me.Panel49, Me.Panel50, Me.Panel51, Me.Panel52, Me.Panel53, Me.Panel54, Me.Panel55, Me.Panel56, _
            Me.Panel57, Me.ឤᙉ, Me.ឪᙉ, Me.ឰᙉ, Me.ghf, Me.gih, Me.gij, Me.gik, _
            Me.gil, Me.ᥘᙈ, Me.gim, Me.gin, Me.ᥰᙈ, Me.ᥞᙈ, Me.ᥤᙈ, Me.ᥪᙈ, _
            Me.ghn, Me.ᤊᙄ, Me.ᤄᙄ, Me.ᣰᙄ, Me.ghk, Me.ᣒᙄ, Me.ᢂᙃ, Me.ᢾᙂ, _
            Me.ᤖᙄ, Me.ghj, Me.ᣤᙄ, Me.gcz, Me.gda, Me.gdb, Me.ឈᙈ, Me.គᙈ, _
            Me.ណᙈ, Me.បᙈ, Me.ghq, Me.ghr, Me.ឬᙈ, Me.ឲᙈ, Me.ᥖᙉ, Me.ᥨᙉ, _
            Me.ᥙᙉ, Me.gdd, Me.gde, Me.gdf, Me.gdk, Me.ᤒᙉ, Me.ᣠᙉ, Me.ᤞᙉ, _
            Me.gdl, Me.ᡢᙊ, Me.ᡖᙊ, Me.gdm, Me.ᡊᙊ, Me.ᡄᙊ, Me.ᠪᙊ, Me.gdn, _
            Me.gdq, Me.gdp, Me.gej, Me.gek, Me.gel, Me.gem, Me.gen, Me.ᠾᙋ, _
            Me.geo, Me.gep, Me.ᠢᙋ, Me.ᠨᙋ, Me.ᠮᙋ, Me.ᡂᙋ, Me.ᝦᙘ, Me.gfh, _
            Me.ᤀᙉ, Me.gec, Me.gdx, Me.ᡎᙋ, Me.ᡔᙋ, Me.ᡚᙋ, Me.ᡠᙋ, Me.ᡦᙋ, _
            Me.ᡬᙋ, Me.ᡲᙋ, Me.geq, Me.ᢘᙋ, Me.ᢒᙋ, Me.ᢀᙋ, Me.ᢞᙋ, Me.ᢪᙋ, _
            Me.ᢰᙋ, Me.ᣄᙋ, Me.ᣊᙋ, Me.gew, Me.ᣖᙋ, Me.ᣙᙋ, Me.ᣢᙋ, Me.ᣨᙋ, _
            Me.ᣮᙋ, Me.ᤂᙋ, Me.ᤈᙋ, Me.ᤔᙋ, Me.ᤚᙋ, Me.gex, Me.gey, Me.gez, _
            Me.gfa, Me.gfb, Me.ᥘᙋ, Me.ᥒᙋ, Me.gfc, Me.ᥞᙋ, Me.ᥤᙋ, Me.ᥰᙋ, _
            Me.ᙄᙘ, Me.ᙊᙘ, Me.ᙾᙘ, Me.ᙖᙘ, Me.ᙙᙘ, Me.ᙢᙘ, Me.ᙨᙘ, Me.gfd, _
            Me.ᝂᙘ, Me.ᝈᙘ, Me.ᝎᙘ, Me.geh, Me.ᝠᙘ, Me.ᥢᙉ, Me.gfy, Me.ᙔᙊ, _
            Me.ᙠᙊ, Me.ᙦᙊ, Me.ᙚᙊ, Me.ᙈᙊ, Me.ᙂᙊ, Me.ᣬᙉ, Me.ᤆᙉ, Me.ᤘᙉ, _
            Me.ᣲᙉ, Me.gfv, Me.ᙬᙊ, Me.ᡙᙊ, Me.ᠰᙊ, Me.ᢎᙊ, Me.ᢚᙊ, Me.ᢠᙊ, _
            Me.ᢔᙊ, Me.ᢂᙊ, Me.ᡮᙊ, Me.gff, Me.gfg, Me.gfi, Me.gfu, Me.ᠤᙊ, _
            Me.ᢦᙊ, Me.ឬᙋ, Me.ger, Me.ឲᙋ, Me.បᙋ, Me.ហᙋ, Me.TrackLabel179, Me.TrackLabel180, _
            Me.TrackLabel181, Me.TrackLabel182, Me.TrackLabel183, Me.TrackLabel184, Me.TrackLabel185, Me.TrackLabel186, Me.TrackLabel187, Me.TrackLabel188, _
            Me.TrackLabel189, Me.TrackLabel190, Me.TrackLabel191, Me.TrackLabel192, Me.TrackLabel193, Me.TrackLabel194, Me.TrackLabel195, Me.TrackLabel197, _
            Me.TrackLabel198, Me.TrackLabel199, Me.TrackLabel200, Me.TrackLabel201, Me.TrackLabel202, Me.TrackLabel203, Me.TrackLabel204, Me.TrackLabel205, _
            Me.TrackLabel206, Me.TrackLabel207, Me.TrackLabel208, Me.TrackLabel209, Me.TrackLabel210, Me.TrackLabel213})
        Me.MainStatusStrip.Items.AddRange(New ToolStripItem() {Me.rs_open_mp3_filename, Me.StatusLabelOne, Me.StatusLabelTwo, Me.StatusLabelThree, Me.StatusLabelFour, Me.StatusLabelFive, Me.StatusLabelSix, Me.StatusLabelSeven})
        Me.ItemsContextMenu.Items.AddRange(New ToolStripItem() {Me.ShortcutMenuItem1, Me.ShortcutMenuItem2, Me.ShortcutMenuItem3, Me.ShortcutMenuItem4, Me.PlayPauseMenuItem, Me.QuitMenuItem, Me.SaveDeckMenuItem, Me.LogToggleMenuItem, _
            Me.CrossBpmMenuItem, Me.BpmDiffMenuItem, Me.HelpMenuItem7, Me.AboutMenuItem3, Me.StopMenuItem, Me.ThirdMenuItem4, Me.SixthMenuItem3, Me.SeventhMenuItem3, _
            Me.EighthMenuItem3, Me.NinthMenuItem3, Me.TenthMenuItem3, Me.EleventhMenuItem4, Me.TwelfthMenuItem2, Me.ThirteenthMenuItem3, Me.FourteenthMenuItem3, Me.FifteenthMenuItem2, _
            Me.SixteenthMenuItem2, Me.SeventeenthMenuItem2, Me.EighteenthMenuItem2, Me.NineteenthMenuItem2, Me.TwentiethMenuItem, Me.TwentyFirstMenuItem2, Me.TwentySecondMenuItem2, Me.TwentyThirdMenuItem2, _
            Me.TwentyFourthMenuItem2, Me.TwentyFifthMenuItem2, Me.TwentySixthMenuItem, Me.TwentyEighthMenuItem, Me.TwentyNinthMenuItem, Me.ThirtiethMenuItem, Me.MenuItem013, Me.MenuItem022, _
            Me.MenuItem042, Me.MenuItem052, Me.MenuItem064, Me.MenuItem074, Me.MenuItem084, Me.MenuItem092, Me.MenuItem103, Me.MenuItem112, _
            Me.MenuItem123, Me.MenuItem134, Me.MenuItem144, Me.MenuItem163, Me.MenuItem172, Me.MenuItem183, Me.MenuItem192, Me.MenuItem202, _
            Me.MenuItem222, Me.MenuItem232, Me.MenuItem242, Me.MenuItem252, Me.MenuItem262, Me.MenuItem273, Me.MenuItem372, Me.MenuItem38, _
            Me.MenuItem39, Me.MenuItem40, Me.MenuItem41, Me.MenuItem43, Me.MenuItem44, Me.OpenMenuItem5, Me.SaveMenuItem3, Me.ExitMenuItem6, _
            Me.PrintMenuItem2, Me.CopyMenuItem2, Me.PasteMenuItem2, Me.CutMenuItem3, Me.UndoMenuItem2, Me.RedoMenuItem2, Me.AboutMenuItem4, Me.ExportMenuItem4, _
            Me.FileMenuItem2, Me.EditMenuItem2, Me.ViewMenuItem4, Me.HelpMenuItem3, Me.ToolsMenuItem, Me.WindowMenuItem2, Me.ExitMenuItem5, Me.SaveMenuItem5, _
            Me.PrintMenuItem4, Me.PrintPreviewMenuItem, Me.PageSetupMenuItem, Me.OptionsMenuItem3, Me.NewMenuItem2, Me.MouseActionMenuItem, Me.SecondMouseActionMenuItem, Me.CommandMenuItem8, _
            Me.CommandMenuItem9, Me.CommandMenuItem10, Me.CommandMenuItem11, Me.CommandMenuItem12, Me.CommandMenuItem13, Me.CommandMenuItem14, Me.CommandMenuItem15, Me.CommandMenuItem16, _
            Me.CommandMenuItem17, Me.CommandMenuItem18, Me.CommandMenuItem19, Me.CommandMenuItem20, Me.CommandMenuItem21, Me.CommandMenuItem22, Me.CommandMenuItem23, Me.CommandMenuItem24, _
            Me.CommandMenuItem25, Me.CommandMenuItem26, Me.CommandMenuItem27, Me.CommandMenuItem28, Me.CommandMenuItem29, Me.CommandMenuItem30, Me.PrintMenuItem3, Me.SaveMenuItem6, _
            Me.OpenMenuItem6, Me.ExitMenuItem2, Me.SettingsMenuItem, Me.AboutMenuItem, Me.FindMenuItem2, Me.ReplaceMenuItem2, Me.SelectAllMenuItem2, _
            Me.HistoryMenuItem, Me.ClearMenuItem3, Me.GroupMenuItem2, Me.ScaleMenuItem, Me.ViewDetailsMenuItem, _
            Me.ViewListMenuItem, Me.FirstMenuItem2, Me.SecondMenuItem, Me.ThirdMenuItem, Me.FourthMenuItem, Me.SixthMenuItem, Me.SeventhMenuItem, Me.EighthMenuItem, _
            Me.NinthMenuItem4, Me.TenthMenuItem4, Me.EleventhMenuItem, Me.TwelfthMenuItem, Me.FifthMenuItem2, Me.SixthMenuItem4, Me.SeventhMenuItem2, Me.EighthMenuItem2, _
            Me.ClickMenuItem24, Me.ClickMenuItem25, Me.ClickMenuItem26, Me.ClickMenuItem27, Me.ClickMenuItem28, Me.ClickMenuItem29, Me.ClickMenuItem30, Me.ClickMenuItem31, _
            Me.ClickMenuItem33, Me.MouseMenuItem1, Me.MouseMenuItem2, Me.MouseMenuItem3, Me.MouseMenuItem4, Me.MouseMenuItem5, Me.MouseMenuItem6, Me.MouseMenuItem7, _
            Me.MouseMenuItem8, Me.MouseMenuItem9, Me.MouseMenuItem10, Me.MouseMenuItem11, Me.MouseMenuItem12, Me.MouseMenuItem13, Me.MouseMenuItem16, Me.MouseMenuItem17, _
            Me.ClickMenuItem1, Me.ClickMenuItem2, Me.ClickMenuItem3, Me.MenuItem01, Me.MenuItem024, Me.MenuItem03, Me.MenuItem044, Me.MenuItem054, _
            Me.MenuItem06, Me.MenuItem07, Me.MenuItem08, Me.MenuItem09, Me.MenuItem102, Me.MenuItem11, Me.MenuItem12, Me.MenuItem13, _
            Me.MenuItem143, Me.MenuItem154, Me.MenuItem162, Me.MenuItem174, Me.CueMenuItem})
        Me.MainTimer.Interval = 100
        Me.RefreshTimer2.Interval = 200
        Me.RefreshTimer3.Interval = 1000
        Me.ClientSize = New Size(1264, 996)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.TrayIcon.Icon = Me.Icon
        Me.KeyPreview = True
        Me.Name = "MainForm3"
        Me.Controls.AddRange(New Control() {Me.DeckGroupBox, Me.LockableGroupBox1, Me.LockableGroupBox2, Me.LockableGroupBox3, Me.LockableGroupBox4, Me.LockableGroupBox5, Me.ActivePlayer, Me.MainPlayer, _
            Me.AuxiliaryPlayer, Me.OptionsGroupBox, Me.SettingsGroupBox, Me.MenuStrip1, Me.MainStatusStrip})
        Me.ItemsContextMenu.ResumeLayout(False)
        Me.ItemsContextMenu.PerformLayout()
        Me.MainStatusStrip.ResumeLayout(False)
        Me.MainStatusStrip.PerformLayout()
        Me.HostPanel.ResumeLayout(False)
        Me.HostPanel.PerformLayout()
        Me.DeckPanel2.ResumeLayout(False)
        Me.DeckPanel2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ContextMenu06.ResumeLayout(False)
        Me.ContextMenu06.PerformLayout()
        Me.SettingsGroupBox.ResumeLayout(False)
        Me.SettingsGroupBox.PerformLayout()
        Me.SidePanel.ResumeLayout(False)
        Me.SidePanel.PerformLayout()
        Me.MainPanel2.ResumeLayout(False)
        Me.MainPanel2.PerformLayout()
        Me.ListContextMenu.ResumeLayout(False)
        Me.ListContextMenu.PerformLayout()
        Me.LockableGroupBox5.ResumeLayout(False)
        Me.LockableGroupBox5.PerformLayout()
        Me.LockableGroupBox4.ResumeLayout(False)
        Me.LockableGroupBox4.PerformLayout()
        Me.LockableGroupBox3.ResumeLayout(False)
        Me.LockableGroupBox3.PerformLayout()
        Me.LockableGroupBox2.ResumeLayout(False)
        Me.LockableGroupBox2.PerformLayout()
        Me.LockableGroupBox1.ResumeLayout(False)
        Me.LockableGroupBox1.PerformLayout()
        Me.PlayerPanel.ResumeLayout(False)
        Me.PlayerPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
#End Region

End Class
