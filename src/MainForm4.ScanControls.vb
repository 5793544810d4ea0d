' Declares one part of a partial form class: the fields for its controls and components. These are
' column headers, menu items, buttons, labels, check boxes, group boxes, two timers, a background
' worker, two progress bars and an audio engine component. Each field is Friend WithEvents, so
' Handles clauses anywhere in the class can bind to its events.
Imports System.Data.OleDb
Imports Microsoft.Win32

Imports System.Runtime.CompilerServices
Imports AxPowerPlayCDGLib
Imports Microsoft.VisualBasic.ApplicationServices


Partial Public Class MainForm4
    Inherits System.Windows.Forms.Form

#Region "Variables"

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new object to one moves every Handles-bound
    ''' handler from the old instance to the new one. Assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents FirstColumnHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents SecondColumnHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents StartButton As System.Windows.Forms.Button
    Friend WithEvents FileMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SettingsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FolderDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents HelpMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThirdColumnHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents StatusLabel2 As System.Windows.Forms.Label
    ''' <summary>
    ''' The audio engine is an external component, not a Windows Forms control. WithEvents still
    ''' lets its events be handled through Handles clauses, the same way as the controls around it.
    ''' </summary>
    Friend WithEvents AudioEngine As AudioDjStudio.AudioDjStudio
    Friend WithEvents TrackListView As System.Windows.Forms.ListView
    Friend WithEvents FourthColumnHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents FifthColumnHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents SixthColumnHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents SeventhColumnHeader As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' A BackgroundWorker raises DoWork on a thread-pool thread, so a DoWork handler must not touch
    ''' these controls directly. ProgressChanged and RunWorkerCompleted come back on the UI thread
    ''' when the worker is started from it.
    ''' </summary>
    Friend WithEvents ImportWorker As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread. Tick handlers can therefore update
    ''' labels and progress bars directly, but a slow handler freezes the form.
    ''' </summary>
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents ToolsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Setting a ProgressBar Value outside its Minimum to Maximum range throws
    ''' ArgumentOutOfRangeException. For example, with the default range of 0 to 100, a value of 101
    ''' fails.
    ''' </summary>
    Friend WithEvents ImportProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents TimeLabel As System.Windows.Forms.Label
    Friend WithEvents PlaybackTimer As System.Windows.Forms.Timer
    Friend WithEvents NextButton As System.Windows.Forms.Button
    Friend WithEvents PreviousButton As System.Windows.Forms.Button
    Friend WithEvents PlaybackProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents PlaylistMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RecentMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StopButton As System.Windows.Forms.Button
    Friend WithEvents VolumeLabel As System.Windows.Forms.Label
    Friend WithEvents DurationLabel As System.Windows.Forms.Label
    Friend WithEvents OptionsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents FilterGroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents OutputGroupBox As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' CheckedChanged fires on every change of Checked, including changes made by code. Handlers
    ''' run even when the form sets these boxes itself.
    ''' </summary>
    Friend WithEvents ShuffleCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents RepeatCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CrossfadeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents NormalizeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents FadeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents MonoCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents MuteCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ExportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreviewGroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ProfileGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents LogMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThirdMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ThemeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FourthMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ApplyButton2 As System.Windows.Forms.Button

#End Region


End Class
