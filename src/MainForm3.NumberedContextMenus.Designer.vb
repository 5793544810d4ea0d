Partial Class MainForm3
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "

    Friend WithEvents MenuItem01 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenu01 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MenuItem024 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator013 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem03 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem044 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator022 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem054 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenu02 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MenuItem06 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator03 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem07 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenu03 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MenuItem08 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator042 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem09 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenu04 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MenuItem102 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator052 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator062 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenu05 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MenuItem143 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator072 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem154 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem162 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator082 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem174 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenu06 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MenuItem18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator093 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem194 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem204 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator104 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem214 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator113 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem223 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem233 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem243 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem253 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem263 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem274 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem282 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem29 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem30 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem312 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem323 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem333 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem34 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem353 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem363 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem373 As System.Windows.Forms.ToolStripMenuItem

#End Region

End Class
