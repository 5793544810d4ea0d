Partial Class MainForm3
    Inherits System.Windows.Forms.Form

    Friend WithEvents ClickMenuItem01 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem02 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem03 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem04 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem05 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem06 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem07 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem08 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem09 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlainMenuItem01 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem19 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem20 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem21 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem22 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem23 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator01 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PlainMenuItem02 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem24 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem25 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlainMenuItem03 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem26 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem27 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator02 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PlainMenuItem04 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem28 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem29 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlainMenuItem05 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem30 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem31 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator03 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ClickMenuItem32 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem33 As System.Windows.Forms.ToolStripMenuItem
End Class
