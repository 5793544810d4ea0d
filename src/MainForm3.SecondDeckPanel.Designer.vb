Partial Class MainForm3
    Inherits System.Windows.Forms.Form

    Friend WithEvents FirstMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FirstSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ThirdMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FourthMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefreshTimer3 As System.Windows.Forms.Timer
    Friend WithEvents DropLabel As System.Windows.Forms.Label
    Friend WithEvents StatusTimer As System.Windows.Forms.Timer
    Friend WithEvents SubmitButton As System.Windows.Forms.Button
    Friend WithEvents CancelButton4 As System.Windows.Forms.Button
    Friend WithEvents BrowseButton5 As System.Windows.Forms.Button
    Friend WithEvents ResetButton2 As System.Windows.Forms.Button
    Friend WithEvents TitleLabel4 As System.Windows.Forms.Label
    Friend WithEvents ApplyButton4 As System.Windows.Forms.Button
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents HelpButton As System.Windows.Forms.Button
    Friend WithEvents RefreshButton2 As System.Windows.Forms.Button
    Friend WithEvents LoadProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents StatusLabel5 As System.Windows.Forms.Label
    Friend WithEvents DetailLabel2 As System.Windows.Forms.Label
    Friend WithEvents HintLabel As System.Windows.Forms.Label
    Friend WithEvents FooterLabel As System.Windows.Forms.Label
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents MainPanel2 As System.Windows.Forms.Panel
    Friend WithEvents SidePanel As System.Windows.Forms.Panel
    Friend WithEvents ThirdSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FifthMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SixthMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeventhMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EighthMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NinthMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TenthMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EleventhMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TwelfthMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PollTimer As System.Windows.Forms.Timer
    Friend WithEvents AutoSaveTimer2 As System.Windows.Forms.Timer
    Friend WithEvents ThirteenthMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
