Partial Class MainForm3
    Inherits System.Windows.Forms.Form

    Friend WithEvents MenuItem012 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem02 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem032 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem04 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem05 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem063 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem072 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem082 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem093 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem113 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem124 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem132 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem152 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem173 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem184 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem193 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem203 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem21 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HostPanel As System.Windows.Forms.Panel
    Friend WithEvents MenuItem224 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem234 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem244 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem254 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem264 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem27 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem283 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem293 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem303 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem314 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem324 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem334 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem344 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem354 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem364 As System.Windows.Forms.ToolStripMenuItem

End Class
