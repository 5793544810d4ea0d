' Declares every control, menu item, context menu, dialog, timer and audio-engine component of a
' Windows Forms form as Friend WithEvents fields, so procedures elsewhere in the partial class can
' attach to their events with Handles clauses. Each field stays Nothing until assigned. Assigning
' a WithEvents field hooks up every Handles-bound handler for it, and reassigning it detaches
' those handlers from the old object first.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents PrimaryDropButton As System.Windows.Forms.Button
    Friend WithEvents SecondaryDropButton As System.Windows.Forms.Button
    Friend WithEvents PlayPauseButton As System.Windows.Forms.Button
    Friend WithEvents DropHintLabel As System.Windows.Forms.Label
    Friend WithEvents DropStatusLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' A ProgressBar rejects any Value outside Minimum to Maximum with ArgumentOutOfRangeException.
    ''' With the default range of 0 to 100, a computed value such as 101 must be clamped before it
    ''' is assigned.
    ''' </summary>
    Friend WithEvents PlaybackProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents TrackTitleLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' Inside this class, this field hides the inherited Form.MainMenuStrip property of the same
    ''' name. Code that needs the form's designated main menu has to go through MyBase.
    ''' </summary>
    Friend WithEvents MainMenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents RootMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FirstMenuSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Declaring the engine WithEvents lets handlers bind to whatever events this component raises.
    ''' That works the same way as for the WinForms controls above.
    ''' </summary>
    Friend WithEvents AudioEngine As AudioDjStudio.AudioDjStudio
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread, so its handlers can update these
    ''' labels and the progress bar without Invoke.
    ''' </summary>
    Friend WithEvents PlaybackTimer As System.Windows.Forms.Timer
    Friend WithEvents ViewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrackOpenDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ImportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondMenuSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ThemeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UndoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A ContextMenuStrip does nothing by itself until it is set as some control's ContextMenuStrip
    ''' or shown explicitly.
    ''' </summary>
    Friend WithEvents TrackContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextPlayMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextQueueMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextSeparatorOne As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextRemoveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextInfoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlaylistContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PlaylistAddMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlaylistSeparatorOne As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PlaylistSortMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlaylistShuffleMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlaylistSeparatorTwo As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AboutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SettingsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents LogMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WindowSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents WindowMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
