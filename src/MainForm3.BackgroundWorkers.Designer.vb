Partial Class MainForm3
    Inherits System.Windows.Forms.Form

    Friend WithEvents FirstMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThirdMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FirstSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FourthMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RefreshTimer4 As System.Windows.Forms.Timer
    Friend WithEvents LoadWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents SettingsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents TitleLabel3 As System.Windows.Forms.Label
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents HintLabel2 As System.Windows.Forms.Label
    Friend WithEvents DetailLabel As System.Windows.Forms.Label
    Friend WithEvents ThirdSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FifthMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents SixthMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeventhMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DropTargetLabel As System.Windows.Forms.Label
    Friend WithEvents PreviewLabel As System.Windows.Forms.Label
    Friend WithEvents TargetLabel As System.Windows.Forms.Label
    Friend WithEvents ProgressWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents ZoomTrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents EighthMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NinthMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TenthMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EleventhMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FourthSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TwelfthMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThirteenthMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FifthSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FourteenthMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FifteenthMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SixteenthMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeventeenthMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EighteenthMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NineteenthMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TwentiethMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TwentyFirstMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TwentySecondMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TwentyThirdMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TwentyFourthMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TwentyFifthMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
