Partial Class MainForm3
    Inherits System.Windows.Forms.Form

    Friend WithEvents FirstMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThirdMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FourthMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FifthMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SixthMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeventhMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EighthMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NinthMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TenthMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EleventhMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TwelfthMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThirteenthMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FourteenthMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MainPlayer As AudioDjStudio.AudioDjStudio
    Friend WithEvents AuxiliaryPlayer As AudioDjStudio.AudioDjStudio
    Friend WithEvents ActivePlayer As AudioDjStudio.AudioDjStudio
    Friend WithEvents OptionsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ExtraMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ApplyButton As System.Windows.Forms.Button
    Friend WithEvents CancelButton5 As System.Windows.Forms.Button
    Friend WithEvents BrowseButton4 As System.Windows.Forms.Button
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents ResetButton As System.Windows.Forms.Button
    Friend WithEvents HelpButton2 As System.Windows.Forms.Button
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents LoadButton2 As System.Windows.Forms.Button
    Friend WithEvents SettingsTabs As System.Windows.Forms.TabControl
    Friend WithEvents FirstTabPage As System.Windows.Forms.TabPage
    Friend WithEvents SecondTabPage As System.Windows.Forms.TabPage
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents FileListView As System.Windows.Forms.ListView
    Friend WithEvents ContextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefreshButton As System.Windows.Forms.Button
    Friend WithEvents ShowMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HideMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearMenuItem2 As System.Windows.Forms.ToolStripMenuItem
End Class
