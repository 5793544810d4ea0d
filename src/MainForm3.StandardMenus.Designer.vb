Partial Class MainForm3
    Inherits System.Windows.Forms.Form

    Friend WithEvents FileMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WindowMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintPreviewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PageSetupMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenRecentMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearRecentMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RecentSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OptionsMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusLabel3 As System.Windows.Forms.Label
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents ContentTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents UndoMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedoMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CutSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CopyMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PasteMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FindMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FindSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ReplaceMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GoToMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZoomInMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZoomOutMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZoomResetMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusBarMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WordWrapMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContentsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LicenseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RecentFilesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MainTabControl As System.Windows.Forms.TabControl
    Friend WithEvents FirstTabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents SecondTabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ApplyButton2 As System.Windows.Forms.Button
    Friend WithEvents CancelButton As System.Windows.Forms.Button

End Class
