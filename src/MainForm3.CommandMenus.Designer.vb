Partial Class MainForm3
    Inherits System.Windows.Forms.Form

    Friend WithEvents DropZoneButton2 As System.Windows.Forms.Button
    Friend WithEvents SecondDropZoneButton As System.Windows.Forms.Button
    Friend WithEvents ThirdDropZoneButton As System.Windows.Forms.Button
    Friend WithEvents FourthDropZoneButton As System.Windows.Forms.Button
    Friend WithEvents ActionButton As System.Windows.Forms.Button
    Friend WithEvents MouseActionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondMouseActionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlaceholderMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommandMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommandMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommandMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommandMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommandMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommandMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommandMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlaceholderMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommandMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommandMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommandMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommandMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CommandMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommandMenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommandMenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CommandMenuItem15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommandMenuItem16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommandMenuItem17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommandMenuItem18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CommandMenuItem19 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlaceholderMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommandMenuItem20 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommandMenuItem21 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommandMenuItem22 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommandMenuItem23 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CommandMenuItem24 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommandMenuItem25 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommandMenuItem26 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CommandMenuItem27 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommandMenuItem28 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommandMenuItem29 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommandMenuItem30 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator7 As System.Windows.Forms.ToolStripSeparator

End Class
