Partial Class MainForm3
	Inherits System.Windows.Forms.Form

    Friend WithEvents MenuItem014 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem023 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem034 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem043 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem053 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem062 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem073 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem083 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem094 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem104 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem114 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem122 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem133 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem142 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem153 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem164 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem182 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem19 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem20 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem212 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem22 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem23 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem24 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem25 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem26 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem272 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem28 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem292 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem302 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem31 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem322 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem332 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem342 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem352 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem362 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem37 As System.Windows.Forms.ToolStripMenuItem

End Class
