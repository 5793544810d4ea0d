Partial Class ButtonGridForm
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ButtonGridForm))
        Me.ActionButton282 = New System.Windows.Forms.Button()
        Me.MainMenuStrip = New System.Windows.Forms.MenuStrip()
        Me.CommandMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CommandMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.CommandMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CommandMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.CommandMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveImageMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PageSetupMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintPreviewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.CloseMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CommandMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CommandMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CommandMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CommandMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CommandMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CommandMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CommandMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CommandMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DocumentToPrint = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialogBox = New System.Windows.Forms.PrintDialog()
        Me.PageSetupBox = New System.Windows.Forms.PageSetupDialog()
        Me.PrintPreviewBox = New System.Windows.Forms.PrintPreviewDialog()
        Me.PageTabControl = New System.Windows.Forms.TabControl()
        Me.FirstTabPage = New System.Windows.Forms.TabPage()
        Me.ActionButton01 = New System.Windows.Forms.Button()
        Me.ActionButton29 = New System.Windows.Forms.Button()
        Me.ActionButton02 = New System.Windows.Forms.Button()
        Me.OptionCheckBox6 = New System.Windows.Forms.CheckBox()
        Me.ActionButton03 = New System.Windows.Forms.Button()
        Me.OptionCheckBox5 = New System.Windows.Forms.CheckBox()
        Me.ActionButton04 = New System.Windows.Forms.Button()
        Me.OptionCheckBox4 = New System.Windows.Forms.CheckBox()
        Me.ActionButton05 = New System.Windows.Forms.Button()
        Me.OptionCheckBox3 = New System.Windows.Forms.CheckBox()
        Me.ActionButton06 = New System.Windows.Forms.Button()
        Me.OptionCheckBox2 = New System.Windows.Forms.CheckBox()
        Me.ActionButton07 = New System.Windows.Forms.Button()
        Me.ActionButton08 = New System.Windows.Forms.Button()
        Me.ActionButton272 = New System.Windows.Forms.Button()
        Me.ActionButton09 = New System.Windows.Forms.Button()
        Me.ActionButton262 = New System.Windows.Forms.Button()
        Me.ActionButton10 = New System.Windows.Forms.Button()
        Me.ActionButton252 = New System.Windows.Forms.Button()
        Me.ActionButton11 = New System.Windows.Forms.Button()
        Me.ActionButton242 = New System.Windows.Forms.Button()
        Me.ActionButton12 = New System.Windows.Forms.Button()
        Me.ActionButton232 = New System.Windows.Forms.Button()
        Me.ActionButton22 = New System.Windows.Forms.Button()
        Me.ActionButton21 = New System.Windows.Forms.Button()
        Me.ActionButton202 = New System.Windows.Forms.Button()
        Me.ActionButton19 = New System.Windows.Forms.Button()
        Me.ActionButton182 = New System.Windows.Forms.Button()
        Me.ActionButton172 = New System.Windows.Forms.Button()
        Me.OptionCheckBox1 = New System.Windows.Forms.CheckBox()
        Me.ActionButton162 = New System.Windows.Forms.Button()
        Me.ActionButton152 = New System.Windows.Forms.Button()
        Me.ActionButton142 = New System.Windows.Forms.Button()
        Me.ActionButton13 = New System.Windows.Forms.Button()
        Me.ActionButton122 = New System.Windows.Forms.Button()
        Me.ActionButton112 = New System.Windows.Forms.Button()
        Me.ActionButton102 = New System.Windows.Forms.Button()
        Me.ActionButton9 = New System.Windows.Forms.Button()
        Me.ActionButton8 = New System.Windows.Forms.Button()
        Me.ActionButton30 = New System.Windows.Forms.Button()
        Me.ActionButton7 = New System.Windows.Forms.Button()
        Me.ActionButton31 = New System.Windows.Forms.Button()
        Me.ActionButton6 = New System.Windows.Forms.Button()
        Me.ActionButton32 = New System.Windows.Forms.Button()
        Me.ActionButton5 = New System.Windows.Forms.Button()
        Me.ActionButton33 = New System.Windows.Forms.Button()
        Me.ActionButton4 = New System.Windows.Forms.Button()
        Me.ActionButton34 = New System.Windows.Forms.Button()
        Me.ActionButton3 = New System.Windows.Forms.Button()
        Me.ActionButton35 = New System.Windows.Forms.Button()
        Me.ActionButton2 = New System.Windows.Forms.Button()
        Me.ActionButton36 = New System.Windows.Forms.Button()
        Me.ActionButton1 = New System.Windows.Forms.Button()
        Me.ActionButton37 = New System.Windows.Forms.Button()
        Me.ActionButton78 = New System.Windows.Forms.Button()
        Me.ActionButton38 = New System.Windows.Forms.Button()
        Me.ActionButton77 = New System.Windows.Forms.Button()
        Me.ActionButton39 = New System.Windows.Forms.Button()
        Me.ActionButton76 = New System.Windows.Forms.Button()
        Me.ActionButton40 = New System.Windows.Forms.Button()
        Me.ActionButton75 = New System.Windows.Forms.Button()
        Me.ActionButton41 = New System.Windows.Forms.Button()
        Me.ActionButton74 = New System.Windows.Forms.Button()
        Me.ActionButton42 = New System.Windows.Forms.Button()
        Me.ActionButton73 = New System.Windows.Forms.Button()
        Me.ActionButton72 = New System.Windows.Forms.Button()
        Me.ActionButton71 = New System.Windows.Forms.Button()
        Me.ActionButton70 = New System.Windows.Forms.Button()
        Me.ActionButton69 = New System.Windows.Forms.Button()
        Me.ActionButton68 = New System.Windows.Forms.Button()
        Me.ActionButton67 = New System.Windows.Forms.Button()
        Me.ActionButton66 = New System.Windows.Forms.Button()
        Me.ActionButton65 = New System.Windows.Forms.Button()
        Me.ActionButton64 = New System.Windows.Forms.Button()
        Me.ActionButton63 = New System.Windows.Forms.Button()
        Me.ActionButton62 = New System.Windows.Forms.Button()
        Me.ActionButton61 = New System.Windows.Forms.Button()
        Me.ActionButton60 = New System.Windows.Forms.Button()
        Me.ActionButton56 = New System.Windows.Forms.Button()
        Me.ActionButton59 = New System.Windows.Forms.Button()
        Me.ActionButton57 = New System.Windows.Forms.Button()
        Me.ActionButton58 = New System.Windows.Forms.Button()
        Me.SecondTabPage = New System.Windows.Forms.TabPage()
        Me.ShowPageNumberCheckBox = New System.Windows.Forms.CheckBox()
        Me.ShowDateCheckBox = New System.Windows.Forms.CheckBox()
        Me.ShowFooterCheckBox = New System.Windows.Forms.CheckBox()
        Me.ActionButton43 = New System.Windows.Forms.Button()
        Me.ActionButton132 = New System.Windows.Forms.Button()
        Me.ActionButton55 = New System.Windows.Forms.Button()
        Me.ActionButton54 = New System.Windows.Forms.Button()
        Me.ActionButton53 = New System.Windows.Forms.Button()
        Me.ActionButton52 = New System.Windows.Forms.Button()
        Me.ActionButton20 = New System.Windows.Forms.Button()
        Me.ActionButton45 = New System.Windows.Forms.Button()
        Me.ActionButton44 = New System.Windows.Forms.Button()
        Me.ActionButton14 = New System.Windows.Forms.Button()
        Me.ActionButton16 = New System.Windows.Forms.Button()
        Me.ActionButton17 = New System.Windows.Forms.Button()
        Me.ActionButton51 = New System.Windows.Forms.Button()
        Me.ActionButton18 = New System.Windows.Forms.Button()
        Me.ActionButton50 = New System.Windows.Forms.Button()
        Me.ActionButton192 = New System.Windows.Forms.Button()
        Me.ActionButton49 = New System.Windows.Forms.Button()
        Me.ActionButton48 = New System.Windows.Forms.Button()
        Me.ActionButton47 = New System.Windows.Forms.Button()
        Me.ActionButton46 = New System.Windows.Forms.Button()
        Me.ActionButton15 = New System.Windows.Forms.Button()
        Me.ActionButton212 = New System.Windows.Forms.Button()
        Me.ActionButton222 = New System.Windows.Forms.Button()
        Me.ActionButton23 = New System.Windows.Forms.Button()
        Me.ActionButton24 = New System.Windows.Forms.Button()
        Me.ActionButton25 = New System.Windows.Forms.Button()
        Me.ActionButton292 = New System.Windows.Forms.Button()
        Me.ActionButton26 = New System.Windows.Forms.Button()
        Me.ActionButton28 = New System.Windows.Forms.Button()
        Me.ActionButton27 = New System.Windows.Forms.Button()
        Me.SectionGroupBox1 = New System.Windows.Forms.GroupBox()
        Me.OptionCheckBox8 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox9 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox7 = New System.Windows.Forms.CheckBox()
        Me.SectionGroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ShowTitleCheckBox = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox14 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox10 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox11 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox12 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox13 = New System.Windows.Forms.CheckBox()
        Me.SaveImageDialog = New System.Windows.Forms.SaveFileDialog()
        Me.HintToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainMenuStrip.SuspendLayout()
        Me.PageTabControl.SuspendLayout()
        Me.FirstTabPage.SuspendLayout()
        Me.SecondTabPage.SuspendLayout()
        Me.SectionGroupBox1.SuspendLayout()
        Me.SectionGroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ActionButton282
        '
        Me.ActionButton282.BackColor = System.Drawing.Color.White
        Me.ActionButton282.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton282.Font = New System.Drawing.Font(UiText.ActionButton282Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton282.Location = New System.Drawing.Point(226, 352)
        Me.ActionButton282.Name = UiText.ActionButton282Name
        Me.ActionButton282.Size = New System.Drawing.Size(527, 50)
        Me.ActionButton282.TabIndex = 121
        Me.ActionButton282.UseVisualStyleBackColor = False
        '
        'MainMenuStrip
        '
        Me.MainMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CommandMenuItem9})
        Me.MainMenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MainMenuStrip.Name = UiText.MainMenuStripName
        Me.MainMenuStrip.Size = New System.Drawing.Size(926, 24)
        Me.MainMenuStrip.TabIndex = 230
        Me.MainMenuStrip.Text = UiText.MainMenuStripText
        '
        'CommandMenuItem9
        '
        Me.CommandMenuItem9.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CommandMenuItem10, Me.MenuSeparator4, Me.CommandMenuItem11, Me.CommandMenuItem12, Me.MenuSeparator5, Me.CommandMenuItem13, Me.SaveImageMenuItem, Me.PageSetupMenuItem, Me.PrintPreviewMenuItem, Me.MenuSeparator, Me.CloseMenuItem})
        Me.CommandMenuItem9.Image = CType(ImageResources.KeyViewer, System.Drawing.Image)
        Me.CommandMenuItem9.Name = UiText.CommandMenuItem9Name
        Me.CommandMenuItem9.Size = New System.Drawing.Size(91, 20)
        Me.CommandMenuItem9.Text = UiText.CommandMenuItem9Text
        Me.CommandMenuItem9.ToolTipText = UiText.CommandMenuItem9ToolTip
        '
        'CommandMenuItem10
        '
        Me.CommandMenuItem10.Image = CType(ImageResources.Refresh, System.Drawing.Image)
        Me.CommandMenuItem10.Name = UiText.CommandMenuItem10Name
        Me.CommandMenuItem10.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.CommandMenuItem10.Size = New System.Drawing.Size(184, 22)
        Me.CommandMenuItem10.Text = UiText.CommandMenuItem10Text
        Me.CommandMenuItem10.ToolTipText = UiText.CommandMenuItem10ToolTip
        '
        'MenuSeparator4
        '
        Me.MenuSeparator4.Name = UiText.MenuSeparator4Name
        Me.MenuSeparator4.Size = New System.Drawing.Size(181, 6)
        '
        'CommandMenuItem11
        '
        Me.CommandMenuItem11.Image = CType(ImageResources.KeyViewer, System.Drawing.Image)
        Me.CommandMenuItem11.Name = UiText.CommandMenuItem11Name
        Me.CommandMenuItem11.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.CommandMenuItem11.Size = New System.Drawing.Size(184, 22)
        Me.CommandMenuItem11.Text = UiText.CommandMenuItem11Text
        Me.CommandMenuItem11.ToolTipText = UiText.CommandMenuItem11ToolTip
        '
        'CommandMenuItem12
        '
        Me.CommandMenuItem12.Image = CType(ImageResources.KeyViewer, System.Drawing.Image)
        Me.CommandMenuItem12.Name = UiText.CommandMenuItem12Name
        Me.CommandMenuItem12.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.CommandMenuItem12.Size = New System.Drawing.Size(184, 22)
        Me.CommandMenuItem12.Text = UiText.CommandMenuItem12Text
        Me.CommandMenuItem12.ToolTipText = UiText.CommandMenuItem12ToolTip
        '
        'MenuSeparator5
        '
        Me.MenuSeparator5.Name = UiText.MenuSeparator5Name
        Me.MenuSeparator5.Size = New System.Drawing.Size(181, 6)
        '
        'CommandMenuItem13
        '
        Me.CommandMenuItem13.Image = CType(ImageResources.Print, System.Drawing.Image)
        Me.CommandMenuItem13.Name = UiText.CommandMenuItem13Name
        Me.CommandMenuItem13.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.CommandMenuItem13.Size = New System.Drawing.Size(184, 22)
        Me.CommandMenuItem13.Text = UiText.CommandMenuItem13Text
        Me.CommandMenuItem13.ToolTipText = UiText.CommandMenuItem13ToolTip
        '
        'SaveImageMenuItem
        '
        Me.SaveImageMenuItem.Image = CType(ImageResources.SaveImage, System.Drawing.Image)
        Me.SaveImageMenuItem.Name = UiText.SaveImageMenuItemName
        Me.SaveImageMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveImageMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.SaveImageMenuItem.Text = UiText.SaveImageMenuItemText
        Me.SaveImageMenuItem.ToolTipText = UiText.SaveImageMenuItemToolTip
        '
        'PageSetupMenuItem
        '
        Me.PageSetupMenuItem.Image = CType(ImageResources.PageSetup, System.Drawing.Image)
        Me.PageSetupMenuItem.Name = UiText.PageSetupMenuItemName
        Me.PageSetupMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.PageSetupMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.PageSetupMenuItem.Text = UiText.PageSetupMenuItemText
        Me.PageSetupMenuItem.ToolTipText = UiText.PageSetupMenuItemToolTip
        '
        'PrintPreviewMenuItem
        '
        Me.PrintPreviewMenuItem.Image = CType(ImageResources.PrintPreview, System.Drawing.Image)
        Me.PrintPreviewMenuItem.Name = UiText.PrintPreviewMenuItemName
        Me.PrintPreviewMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.PrintPreviewMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.PrintPreviewMenuItem.Text = UiText.PrintPreviewMenuItemText
        Me.PrintPreviewMenuItem.ToolTipText = UiText.PrintPreviewMenuItemToolTip
        '
        'MenuSeparator
        '
        Me.MenuSeparator.Name = UiText.MenuSeparatorName
        Me.MenuSeparator.Size = New System.Drawing.Size(181, 6)
        '
        'CloseMenuItem
        '
        Me.CloseMenuItem.Image = CType(ImageResources.Exit, System.Drawing.Image)
        Me.CloseMenuItem.Name = UiText.CloseMenuItemName
        Me.CloseMenuItem.ShortcutKeyDisplayString = UiText.CloseMenuItemShortcutText
        Me.CloseMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.CloseMenuItem.Text = UiText.CloseMenuItemText
        Me.CloseMenuItem.ToolTipText = UiText.CloseMenuItemToolTip
        '
        'CommandMenuItem1
        '
        Me.CommandMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CommandMenuItem7, Me.CommandMenuItem8, Me.MenuSeparator3, Me.CommandMenuItem6, Me.MenuSeparator2, Me.CommandMenuItem2, Me.CommandMenuItem4, Me.CommandMenuItem5, Me.MenuSeparator1, Me.CommandMenuItem3})
        Me.CommandMenuItem1.Name = UiText.CommandMenuItem1Name
        Me.CommandMenuItem1.Size = New System.Drawing.Size(72, 20)
        Me.CommandMenuItem1.Text = UiText.CommandMenuItem1Text
        '
        'CommandMenuItem7
        '
        Me.CommandMenuItem7.Name = UiText.CommandMenuItem7Name
        Me.CommandMenuItem7.Size = New System.Drawing.Size(180, 22)
        Me.CommandMenuItem7.Text = UiText.CommandMenuItem7Text
        '
        'CommandMenuItem8
        '
        Me.CommandMenuItem8.Name = UiText.CommandMenuItem8Name
        Me.CommandMenuItem8.Size = New System.Drawing.Size(180, 22)
        Me.CommandMenuItem8.Text = UiText.CommandMenuItem8Text
        '
        'MenuSeparator3
        '
        Me.MenuSeparator3.Name = UiText.MenuSeparator3Name
        Me.MenuSeparator3.Size = New System.Drawing.Size(177, 6)
        '
        'CommandMenuItem6
        '
        Me.CommandMenuItem6.Name = UiText.CommandMenuItem6Name
        Me.CommandMenuItem6.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.CommandMenuItem6.Size = New System.Drawing.Size(180, 22)
        Me.CommandMenuItem6.Text = UiText.CommandMenuItem6Text
        '
        'MenuSeparator2
        '
        Me.MenuSeparator2.Name = UiText.MenuSeparator2Name
        Me.MenuSeparator2.Size = New System.Drawing.Size(177, 6)
        '
        'CommandMenuItem2
        '
        Me.CommandMenuItem2.Name = UiText.CommandMenuItem2Name
        Me.CommandMenuItem2.Size = New System.Drawing.Size(180, 22)
        Me.CommandMenuItem2.Text = UiText.CommandMenuItem2Text
        '
        'CommandMenuItem4
        '
        Me.CommandMenuItem4.Name = UiText.CommandMenuItem4Name
        Me.CommandMenuItem4.Size = New System.Drawing.Size(180, 22)
        Me.CommandMenuItem4.Text = UiText.CommandMenuItem4Text
        '
        'CommandMenuItem5
        '
        Me.CommandMenuItem5.Name = UiText.CommandMenuItem5Name
        Me.CommandMenuItem5.Size = New System.Drawing.Size(180, 22)
        Me.CommandMenuItem5.Text = UiText.CommandMenuItem5Text
        '
        'MenuSeparator1
        '
        Me.MenuSeparator1.Name = UiText.MenuSeparator1Name
        Me.MenuSeparator1.Size = New System.Drawing.Size(177, 6)
        '
        'CommandMenuItem3
        '
        Me.CommandMenuItem3.Name = UiText.CommandMenuItem3Name
        Me.CommandMenuItem3.Size = New System.Drawing.Size(180, 22)
        Me.CommandMenuItem3.Text = UiText.CommandMenuItem3Text
        '
        'DocumentToPrint
        '
        Me.DocumentToPrint.DocumentName = UiText.DocumentToPrintName
        '
        'PrintDialogBox
        '
        Me.PrintDialogBox.AllowSelection = True
        Me.PrintDialogBox.AllowSomePages = True
        Me.PrintDialogBox.Document = Me.DocumentToPrint
        Me.PrintDialogBox.UseEXDialog = True
        '
        'PageSetupBox
        '
        Me.PageSetupBox.Document = Me.DocumentToPrint
        Me.PageSetupBox.EnableMetric = True
        '
        'PrintPreviewBox
        '
        Me.PrintPreviewBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewBox.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewBox.Document = Me.DocumentToPrint
        Me.PrintPreviewBox.Enabled = True
        Me.PrintPreviewBox.Icon = CType(resources.GetObject(UiText.PrintPreviewBoxIcon), System.Drawing.Icon)
        Me.PrintPreviewBox.Name = UiText.PrintPreviewBoxName
        Me.PrintPreviewBox.UseAntiAlias = True
        Me.PrintPreviewBox.Visible = False
        '
        'PageTabControl
        '
        Me.PageTabControl.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.PageTabControl.Controls.Add(Me.FirstTabPage)
        Me.PageTabControl.Controls.Add(Me.SecondTabPage)
        Me.PageTabControl.Location = New System.Drawing.Point(12, 102)
        Me.PageTabControl.Name = UiText.PageTabControlName
        Me.PageTabControl.SelectedIndex = 0
        Me.PageTabControl.Size = New System.Drawing.Size(895, 444)
        Me.PageTabControl.TabIndex = 231
        '
        'FirstTabPage
        '
        Me.FirstTabPage.BackColor = System.Drawing.Color.White
        Me.FirstTabPage.Controls.Add(Me.ActionButton01)
        Me.FirstTabPage.Controls.Add(Me.ActionButton29)
        Me.FirstTabPage.Controls.Add(Me.ActionButton02)
        Me.FirstTabPage.Controls.Add(Me.OptionCheckBox6)
        Me.FirstTabPage.Controls.Add(Me.ActionButton03)
        Me.FirstTabPage.Controls.Add(Me.OptionCheckBox5)
        Me.FirstTabPage.Controls.Add(Me.ActionButton04)
        Me.FirstTabPage.Controls.Add(Me.OptionCheckBox4)
        Me.FirstTabPage.Controls.Add(Me.ActionButton05)
        Me.FirstTabPage.Controls.Add(Me.OptionCheckBox3)
        Me.FirstTabPage.Controls.Add(Me.ActionButton06)
        Me.FirstTabPage.Controls.Add(Me.OptionCheckBox2)
        Me.FirstTabPage.Controls.Add(Me.ActionButton07)
        Me.FirstTabPage.Controls.Add(Me.ActionButton282)
        Me.FirstTabPage.Controls.Add(Me.ActionButton08)
        Me.FirstTabPage.Controls.Add(Me.ActionButton272)
        Me.FirstTabPage.Controls.Add(Me.ActionButton09)
        Me.FirstTabPage.Controls.Add(Me.ActionButton262)
        Me.FirstTabPage.Controls.Add(Me.ActionButton10)
        Me.FirstTabPage.Controls.Add(Me.ActionButton252)
        Me.FirstTabPage.Controls.Add(Me.ActionButton11)
        Me.FirstTabPage.Controls.Add(Me.ActionButton242)
        Me.FirstTabPage.Controls.Add(Me.ActionButton12)
        Me.FirstTabPage.Controls.Add(Me.ActionButton232)
        Me.FirstTabPage.Controls.Add(Me.ActionButton22)
        Me.FirstTabPage.Controls.Add(Me.ActionButton21)
        Me.FirstTabPage.Controls.Add(Me.ActionButton202)
        Me.FirstTabPage.Controls.Add(Me.ActionButton19)
        Me.FirstTabPage.Controls.Add(Me.ActionButton182)
        Me.FirstTabPage.Controls.Add(Me.ActionButton172)
        Me.FirstTabPage.Controls.Add(Me.OptionCheckBox1)
        Me.FirstTabPage.Controls.Add(Me.ActionButton162)
        Me.FirstTabPage.Controls.Add(Me.ActionButton152)
        Me.FirstTabPage.Controls.Add(Me.ActionButton142)
        Me.FirstTabPage.Controls.Add(Me.ActionButton13)
        Me.FirstTabPage.Controls.Add(Me.ActionButton122)
        Me.FirstTabPage.Controls.Add(Me.ActionButton112)
        Me.FirstTabPage.Controls.Add(Me.ActionButton102)
        Me.FirstTabPage.Controls.Add(Me.ActionButton9)
        Me.FirstTabPage.Controls.Add(Me.ActionButton8)
        Me.FirstTabPage.Controls.Add(Me.ActionButton30)
        Me.FirstTabPage.Controls.Add(Me.ActionButton7)
        Me.FirstTabPage.Controls.Add(Me.ActionButton31)
        Me.FirstTabPage.Controls.Add(Me.ActionButton6)
        Me.FirstTabPage.Controls.Add(Me.ActionButton32)
        Me.FirstTabPage.Controls.Add(Me.ActionButton5)
        Me.FirstTabPage.Controls.Add(Me.ActionButton33)
        Me.FirstTabPage.Controls.Add(Me.ActionButton4)
        Me.FirstTabPage.Controls.Add(Me.ActionButton34)
        Me.FirstTabPage.Controls.Add(Me.ActionButton3)
        Me.FirstTabPage.Controls.Add(Me.ActionButton35)
        Me.FirstTabPage.Controls.Add(Me.ActionButton2)
        Me.FirstTabPage.Controls.Add(Me.ActionButton36)
        Me.FirstTabPage.Controls.Add(Me.ActionButton1)
        Me.FirstTabPage.Controls.Add(Me.ActionButton37)
        Me.FirstTabPage.Controls.Add(Me.ActionButton78)
        Me.FirstTabPage.Controls.Add(Me.ActionButton38)
        Me.FirstTabPage.Controls.Add(Me.ActionButton77)
        Me.FirstTabPage.Controls.Add(Me.ActionButton39)
        Me.FirstTabPage.Controls.Add(Me.ActionButton76)
        Me.FirstTabPage.Controls.Add(Me.ActionButton40)
        Me.FirstTabPage.Controls.Add(Me.ActionButton75)
        Me.FirstTabPage.Controls.Add(Me.ActionButton41)
        Me.FirstTabPage.Controls.Add(Me.ActionButton74)
        Me.FirstTabPage.Controls.Add(Me.ActionButton42)
        Me.FirstTabPage.Controls.Add(Me.ActionButton73)
        Me.FirstTabPage.Controls.Add(Me.ActionButton72)
        Me.FirstTabPage.Controls.Add(Me.ActionButton71)
        Me.FirstTabPage.Controls.Add(Me.ActionButton70)
        Me.FirstTabPage.Controls.Add(Me.ActionButton69)
        Me.FirstTabPage.Controls.Add(Me.ActionButton68)
        Me.FirstTabPage.Controls.Add(Me.ActionButton67)
        Me.FirstTabPage.Controls.Add(Me.ActionButton66)
        Me.FirstTabPage.Controls.Add(Me.ActionButton65)
        Me.FirstTabPage.Controls.Add(Me.ActionButton64)
        Me.FirstTabPage.Controls.Add(Me.ActionButton63)
        Me.FirstTabPage.Controls.Add(Me.ActionButton62)
        Me.FirstTabPage.Controls.Add(Me.ActionButton61)
        Me.FirstTabPage.Controls.Add(Me.ActionButton60)
        Me.FirstTabPage.Controls.Add(Me.ActionButton56)
        Me.FirstTabPage.Controls.Add(Me.ActionButton59)
        Me.FirstTabPage.Controls.Add(Me.ActionButton57)
        Me.FirstTabPage.Controls.Add(Me.ActionButton58)
        Me.FirstTabPage.Location = New System.Drawing.Point(4, 25)
        Me.FirstTabPage.Name = UiText.FirstTabPageName
        Me.FirstTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.FirstTabPage.Size = New System.Drawing.Size(887, 415)
        Me.FirstTabPage.TabIndex = 0
        Me.FirstTabPage.Text = UiText.FirstTabPageText
        Me.FirstTabPage.UseVisualStyleBackColor = True
        '
        'ActionButton01
        '
        Me.ActionButton01.BackColor = System.Drawing.Color.White
        Me.ActionButton01.BackgroundImage = CType(ImageResources.KeyF13, System.Drawing.Image)
        Me.ActionButton01.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton01.Font = New System.Drawing.Font(UiText.ActionButton01Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton01.Location = New System.Drawing.Point(87, 14)
        Me.ActionButton01.Name = UiText.ActionButton01Name
        Me.ActionButton01.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton01.TabIndex = 229
        Me.ActionButton01.UseVisualStyleBackColor = False
        '
        'ActionButton29
        '
        Me.ActionButton29.BackColor = System.Drawing.Color.White
        Me.ActionButton29.BackgroundImage = CType(ImageResources.KeyG, System.Drawing.Image)
        Me.ActionButton29.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton29.Font = New System.Drawing.Font(UiText.ActionButton29Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton29.Location = New System.Drawing.Point(367, 240)
        Me.ActionButton29.Name = UiText.ActionButton29Name
        Me.ActionButton29.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton29.TabIndex = 140
        Me.ActionButton29.UseVisualStyleBackColor = False
        '
        'ActionButton02
        '
        Me.ActionButton02.BackColor = System.Drawing.Color.White
        Me.ActionButton02.BackgroundImage = CType(ImageResources.KeyF14, System.Drawing.Image)
        Me.ActionButton02.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton02.Font = New System.Drawing.Font(UiText.ActionButton02Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton02.Location = New System.Drawing.Point(143, 14)
        Me.ActionButton02.Name = UiText.ActionButton02Name
        Me.ActionButton02.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton02.TabIndex = 228
        Me.ActionButton02.UseVisualStyleBackColor = False
        '
        'OptionCheckBox6
        '
        Me.OptionCheckBox6.Appearance = System.Windows.Forms.Appearance.Button
        Me.OptionCheckBox6.BackColor = System.Drawing.Color.White
        Me.OptionCheckBox6.BackgroundImage = CType(ImageResources.KeyShiftGreen, System.Drawing.Image)
        Me.OptionCheckBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OptionCheckBox6.Enabled = False
        Me.OptionCheckBox6.Font = New System.Drawing.Font(UiText.OptionCheckBox6Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox6.Location = New System.Drawing.Point(31, 296)
        Me.OptionCheckBox6.Name = UiText.OptionCheckBox6Name
        Me.OptionCheckBox6.Size = New System.Drawing.Size(77, 50)
        Me.OptionCheckBox6.TabIndex = 116
        Me.OptionCheckBox6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.OptionCheckBox6.UseVisualStyleBackColor = False
        '
        'ActionButton03
        '
        Me.ActionButton03.BackColor = System.Drawing.Color.White
        Me.ActionButton03.BackgroundImage = CType(ImageResources.KeyF15, System.Drawing.Image)
        Me.ActionButton03.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton03.Font = New System.Drawing.Font(UiText.ActionButton03Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton03.Location = New System.Drawing.Point(199, 14)
        Me.ActionButton03.Name = UiText.ActionButton03Name
        Me.ActionButton03.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton03.TabIndex = 227
        Me.ActionButton03.UseVisualStyleBackColor = False
        '
        'OptionCheckBox5
        '
        Me.OptionCheckBox5.Appearance = System.Windows.Forms.Appearance.Button
        Me.OptionCheckBox5.BackColor = System.Drawing.Color.White
        Me.OptionCheckBox5.BackgroundImage = CType(ImageResources.KeyCtrlGreen, System.Drawing.Image)
        Me.OptionCheckBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OptionCheckBox5.Enabled = False
        Me.OptionCheckBox5.Font = New System.Drawing.Font(UiText.OptionCheckBox5Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox5.Location = New System.Drawing.Point(31, 352)
        Me.OptionCheckBox5.Name = UiText.OptionCheckBox5Name
        Me.OptionCheckBox5.Size = New System.Drawing.Size(106, 50)
        Me.OptionCheckBox5.TabIndex = 117
        Me.OptionCheckBox5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.OptionCheckBox5.UseVisualStyleBackColor = False
        '
        'ActionButton04
        '
        Me.ActionButton04.BackColor = System.Drawing.Color.White
        Me.ActionButton04.BackgroundImage = CType(ImageResources.KeyF16, System.Drawing.Image)
        Me.ActionButton04.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton04.Font = New System.Drawing.Font(UiText.ActionButton04Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton04.Location = New System.Drawing.Point(255, 14)
        Me.ActionButton04.Name = UiText.ActionButton04Name
        Me.ActionButton04.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton04.TabIndex = 226
        Me.ActionButton04.UseVisualStyleBackColor = False
        '
        'OptionCheckBox4
        '
        Me.OptionCheckBox4.Appearance = System.Windows.Forms.Appearance.Button
        Me.OptionCheckBox4.BackColor = System.Drawing.Color.White
        Me.OptionCheckBox4.BackgroundImage = CType(ImageResources.KeyAltGreen, System.Drawing.Image)
        Me.OptionCheckBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OptionCheckBox4.Enabled = False
        Me.OptionCheckBox4.Font = New System.Drawing.Font(UiText.OptionCheckBox4Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox4.Location = New System.Drawing.Point(143, 352)
        Me.OptionCheckBox4.Name = UiText.OptionCheckBox4Name
        Me.OptionCheckBox4.Size = New System.Drawing.Size(77, 50)
        Me.OptionCheckBox4.TabIndex = 118
        Me.OptionCheckBox4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.OptionCheckBox4.UseVisualStyleBackColor = False
        '
        'ActionButton05
        '
        Me.ActionButton05.BackColor = System.Drawing.Color.White
        Me.ActionButton05.BackgroundImage = CType(ImageResources.KeyF17, System.Drawing.Image)
        Me.ActionButton05.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton05.Font = New System.Drawing.Font(UiText.ActionButton05Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton05.Location = New System.Drawing.Point(367, 14)
        Me.ActionButton05.Name = UiText.ActionButton05Name
        Me.ActionButton05.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton05.TabIndex = 225
        Me.ActionButton05.UseVisualStyleBackColor = False
        '
        'OptionCheckBox3
        '
        Me.OptionCheckBox3.Appearance = System.Windows.Forms.Appearance.Button
        Me.OptionCheckBox3.BackColor = System.Drawing.Color.White
        Me.OptionCheckBox3.BackgroundImage = CType(resources.GetObject(UiText.OptionCheckBox3Image), System.Drawing.Image)
        Me.OptionCheckBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OptionCheckBox3.Enabled = False
        Me.OptionCheckBox3.Font = New System.Drawing.Font(UiText.OptionCheckBox3Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox3.Location = New System.Drawing.Point(729, 296)
        Me.OptionCheckBox3.Name = UiText.OptionCheckBox3Name
        Me.OptionCheckBox3.Size = New System.Drawing.Size(77, 50)
        Me.OptionCheckBox3.TabIndex = 119
        Me.OptionCheckBox3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.OptionCheckBox3.UseVisualStyleBackColor = False
        '
        'ActionButton06
        '
        Me.ActionButton06.BackColor = System.Drawing.Color.White
        Me.ActionButton06.BackgroundImage = CType(ImageResources.KeyF18, System.Drawing.Image)
        Me.ActionButton06.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton06.Font = New System.Drawing.Font(UiText.ActionButton06Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton06.Location = New System.Drawing.Point(423, 14)
        Me.ActionButton06.Name = UiText.ActionButton06Name
        Me.ActionButton06.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton06.TabIndex = 224
        Me.ActionButton06.UseVisualStyleBackColor = False
        '
        'OptionCheckBox2
        '
        Me.OptionCheckBox2.Appearance = System.Windows.Forms.Appearance.Button
        Me.OptionCheckBox2.BackColor = System.Drawing.Color.White
        Me.OptionCheckBox2.BackgroundImage = CType(resources.GetObject(UiText.OptionCheckBox2Image), System.Drawing.Image)
        Me.OptionCheckBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OptionCheckBox2.Enabled = False
        Me.OptionCheckBox2.Font = New System.Drawing.Font(UiText.OptionCheckBox2Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox2.Location = New System.Drawing.Point(759, 352)
        Me.OptionCheckBox2.Name = UiText.OptionCheckBox2Name
        Me.OptionCheckBox2.Size = New System.Drawing.Size(106, 50)
        Me.OptionCheckBox2.TabIndex = 120
        Me.OptionCheckBox2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.OptionCheckBox2.UseVisualStyleBackColor = False
        '
        'ActionButton07
        '
        Me.ActionButton07.BackColor = System.Drawing.Color.White
        Me.ActionButton07.BackgroundImage = CType(ImageResources.KeyF19, System.Drawing.Image)
        Me.ActionButton07.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton07.Font = New System.Drawing.Font(UiText.ActionButton07Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton07.Location = New System.Drawing.Point(479, 14)
        Me.ActionButton07.Name = UiText.ActionButton07Name
        Me.ActionButton07.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton07.TabIndex = 223
        Me.ActionButton07.UseVisualStyleBackColor = False
        '
        'ActionButton08
        '
        Me.ActionButton08.BackColor = System.Drawing.Color.White
        Me.ActionButton08.BackgroundImage = CType(ImageResources.KeyF20, System.Drawing.Image)
        Me.ActionButton08.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton08.Font = New System.Drawing.Font(UiText.ActionButton08Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton08.Location = New System.Drawing.Point(535, 14)
        Me.ActionButton08.Name = UiText.ActionButton08Name
        Me.ActionButton08.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton08.TabIndex = 222
        Me.ActionButton08.UseVisualStyleBackColor = False
        '
        'ActionButton272
        '
        Me.ActionButton272.BackColor = System.Drawing.Color.White
        Me.ActionButton272.BackgroundImage = CType(ImageResources.KeyZ, System.Drawing.Image)
        Me.ActionButton272.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton272.Font = New System.Drawing.Font(UiText.ActionButton272Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton272.Location = New System.Drawing.Point(170, 296)
        Me.ActionButton272.Name = UiText.ActionButton272Name
        Me.ActionButton272.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton272.TabIndex = 122
        Me.ActionButton272.UseVisualStyleBackColor = False
        '
        'ActionButton09
        '
        Me.ActionButton09.BackColor = System.Drawing.Color.White
        Me.ActionButton09.BackgroundImage = CType(ImageResources.KeyF21, System.Drawing.Image)
        Me.ActionButton09.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton09.Font = New System.Drawing.Font(UiText.ActionButton09Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton09.Location = New System.Drawing.Point(647, 14)
        Me.ActionButton09.Name = UiText.ActionButton09Name
        Me.ActionButton09.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton09.TabIndex = 221
        Me.ActionButton09.UseVisualStyleBackColor = False
        '
        'ActionButton262
        '
        Me.ActionButton262.BackColor = System.Drawing.Color.White
        Me.ActionButton262.BackgroundImage = CType(ImageResources.KeyX, System.Drawing.Image)
        Me.ActionButton262.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton262.Font = New System.Drawing.Font(UiText.ActionButton262Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton262.Location = New System.Drawing.Point(226, 296)
        Me.ActionButton262.Name = UiText.ActionButton262Name
        Me.ActionButton262.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton262.TabIndex = 123
        Me.ActionButton262.UseVisualStyleBackColor = False
        '
        'ActionButton10
        '
        Me.ActionButton10.BackColor = System.Drawing.Color.White
        Me.ActionButton10.BackgroundImage = CType(ImageResources.KeyF22, System.Drawing.Image)
        Me.ActionButton10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton10.Font = New System.Drawing.Font(UiText.ActionButton10Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton10.Location = New System.Drawing.Point(703, 14)
        Me.ActionButton10.Name = UiText.ActionButton10Name
        Me.ActionButton10.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton10.TabIndex = 220
        Me.ActionButton10.UseVisualStyleBackColor = False
        '
        'ActionButton252
        '
        Me.ActionButton252.BackColor = System.Drawing.Color.White
        Me.ActionButton252.BackgroundImage = CType(ImageResources.KeyC, System.Drawing.Image)
        Me.ActionButton252.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton252.Font = New System.Drawing.Font(UiText.ActionButton252Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton252.Location = New System.Drawing.Point(282, 296)
        Me.ActionButton252.Name = UiText.ActionButton252Name
        Me.ActionButton252.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton252.TabIndex = 124
        Me.ActionButton252.UseVisualStyleBackColor = False
        '
        'ActionButton11
        '
        Me.ActionButton11.BackColor = System.Drawing.Color.White
        Me.ActionButton11.BackgroundImage = CType(ImageResources.KeyF23, System.Drawing.Image)
        Me.ActionButton11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton11.Font = New System.Drawing.Font(UiText.ActionButton11Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton11.Location = New System.Drawing.Point(759, 14)
        Me.ActionButton11.Name = UiText.ActionButton11Name
        Me.ActionButton11.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton11.TabIndex = 219
        Me.ActionButton11.UseVisualStyleBackColor = False
        '
        'ActionButton242
        '
        Me.ActionButton242.BackColor = System.Drawing.Color.White
        Me.ActionButton242.BackgroundImage = CType(ImageResources.KeyV, System.Drawing.Image)
        Me.ActionButton242.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton242.Font = New System.Drawing.Font(UiText.ActionButton242Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton242.Location = New System.Drawing.Point(338, 296)
        Me.ActionButton242.Name = UiText.ActionButton242Name
        Me.ActionButton242.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton242.TabIndex = 125
        Me.ActionButton242.UseVisualStyleBackColor = False
        '
        'ActionButton12
        '
        Me.ActionButton12.BackColor = System.Drawing.Color.White
        Me.ActionButton12.BackgroundImage = CType(ImageResources.KeyF24, System.Drawing.Image)
        Me.ActionButton12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton12.Font = New System.Drawing.Font(UiText.ActionButton12Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton12.Location = New System.Drawing.Point(815, 14)
        Me.ActionButton12.Name = UiText.ActionButton12Name
        Me.ActionButton12.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton12.TabIndex = 218
        Me.ActionButton12.UseVisualStyleBackColor = False
        '
        'ActionButton232
        '
        Me.ActionButton232.BackColor = System.Drawing.Color.White
        Me.ActionButton232.BackgroundImage = CType(ImageResources.KeyB, System.Drawing.Image)
        Me.ActionButton232.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton232.Font = New System.Drawing.Font(UiText.ActionButton232Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton232.Location = New System.Drawing.Point(394, 296)
        Me.ActionButton232.Name = UiText.ActionButton232Name
        Me.ActionButton232.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton232.TabIndex = 126
        Me.ActionButton232.UseVisualStyleBackColor = False
        '
        'ActionButton22
        '
        Me.ActionButton22.BackColor = System.Drawing.Color.White
        Me.ActionButton22.BackgroundImage = CType(ImageResources.KeyN, System.Drawing.Image)
        Me.ActionButton22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton22.Font = New System.Drawing.Font(UiText.ActionButton22Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton22.Location = New System.Drawing.Point(450, 296)
        Me.ActionButton22.Name = UiText.ActionButton22Name
        Me.ActionButton22.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton22.TabIndex = 127
        Me.ActionButton22.UseVisualStyleBackColor = False
        '
        'ActionButton21
        '
        Me.ActionButton21.BackColor = System.Drawing.Color.White
        Me.ActionButton21.BackgroundImage = CType(ImageResources.KeyM, System.Drawing.Image)
        Me.ActionButton21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton21.Font = New System.Drawing.Font(UiText.ActionButton21Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton21.Location = New System.Drawing.Point(506, 296)
        Me.ActionButton21.Name = UiText.ActionButton21Name
        Me.ActionButton21.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton21.TabIndex = 128
        Me.ActionButton21.UseVisualStyleBackColor = False
        '
        'ActionButton202
        '
        Me.ActionButton202.BackColor = System.Drawing.Color.White
        Me.ActionButton202.BackgroundImage = CType(ImageResources.KeyLeftAngle, System.Drawing.Image)
        Me.ActionButton202.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton202.Font = New System.Drawing.Font(UiText.ActionButton202Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton202.Location = New System.Drawing.Point(562, 296)
        Me.ActionButton202.Name = UiText.ActionButton202Name
        Me.ActionButton202.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton202.TabIndex = 129
        Me.ActionButton202.UseVisualStyleBackColor = False
        '
        'ActionButton19
        '
        Me.ActionButton19.BackColor = System.Drawing.Color.White
        Me.ActionButton19.BackgroundImage = CType(ImageResources.KeyRightAngle, System.Drawing.Image)
        Me.ActionButton19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton19.Font = New System.Drawing.Font(UiText.ActionButton19Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton19.Location = New System.Drawing.Point(618, 296)
        Me.ActionButton19.Name = UiText.ActionButton19Name
        Me.ActionButton19.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton19.TabIndex = 130
        Me.ActionButton19.UseVisualStyleBackColor = False
        '
        'ActionButton182
        '
        Me.ActionButton182.BackColor = System.Drawing.Color.White
        Me.ActionButton182.BackgroundImage = CType(ImageResources.KeyForwardSlash, System.Drawing.Image)
        Me.ActionButton182.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton182.Font = New System.Drawing.Font(UiText.ActionButton182Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton182.Location = New System.Drawing.Point(674, 296)
        Me.ActionButton182.Name = UiText.ActionButton182Name
        Me.ActionButton182.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton182.TabIndex = 131
        Me.ActionButton182.UseVisualStyleBackColor = False
        '
        'ActionButton172
        '
        Me.ActionButton172.BackColor = System.Drawing.Color.White
        Me.ActionButton172.BackgroundImage = CType(ImageResources.KeyBackslash, System.Drawing.Image)
        Me.ActionButton172.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton172.Font = New System.Drawing.Font(UiText.ActionButton172Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton172.Location = New System.Drawing.Point(114, 296)
        Me.ActionButton172.Name = UiText.ActionButton172Name
        Me.ActionButton172.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton172.TabIndex = 132
        Me.ActionButton172.UseVisualStyleBackColor = False
        '
        'OptionCheckBox1
        '
        Me.OptionCheckBox1.Appearance = System.Windows.Forms.Appearance.Button
        Me.OptionCheckBox1.BackColor = System.Drawing.Color.White
        Me.OptionCheckBox1.BackgroundImage = CType(ImageResources.KeyCaps, System.Drawing.Image)
        Me.OptionCheckBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OptionCheckBox1.Enabled = False
        Me.OptionCheckBox1.Font = New System.Drawing.Font(UiText.OptionCheckBox1Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox1.Location = New System.Drawing.Point(31, 240)
        Me.OptionCheckBox1.Name = UiText.OptionCheckBox1Name
        Me.OptionCheckBox1.Size = New System.Drawing.Size(106, 50)
        Me.OptionCheckBox1.TabIndex = 134
        Me.OptionCheckBox1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.OptionCheckBox1.UseVisualStyleBackColor = False
        '
        'ActionButton162
        '
        Me.ActionButton162.BackColor = System.Drawing.Color.White
        Me.ActionButton162.BackgroundImage = CType(ImageResources.KeyA, System.Drawing.Image)
        Me.ActionButton162.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton162.Font = New System.Drawing.Font(UiText.ActionButton162Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton162.Location = New System.Drawing.Point(143, 240)
        Me.ActionButton162.Name = UiText.ActionButton162Name
        Me.ActionButton162.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton162.TabIndex = 135
        Me.ActionButton162.UseVisualStyleBackColor = False
        '
        'ActionButton152
        '
        Me.ActionButton152.BackColor = System.Drawing.Color.White
        Me.ActionButton152.BackgroundImage = CType(ImageResources.KeySImage, System.Drawing.Image)
        Me.ActionButton152.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton152.Font = New System.Drawing.Font(UiText.ActionButton152Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton152.Location = New System.Drawing.Point(199, 240)
        Me.ActionButton152.Name = UiText.ActionButton152Name
        Me.ActionButton152.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton152.TabIndex = 136
        Me.ActionButton152.UseVisualStyleBackColor = False
        '
        'ActionButton142
        '
        Me.ActionButton142.BackColor = System.Drawing.Color.White
        Me.ActionButton142.BackgroundImage = CType(ImageResources.KeyD, System.Drawing.Image)
        Me.ActionButton142.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton142.Font = New System.Drawing.Font(UiText.ActionButton142Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton142.Location = New System.Drawing.Point(255, 240)
        Me.ActionButton142.Name = UiText.ActionButton142Name
        Me.ActionButton142.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton142.TabIndex = 137
        Me.ActionButton142.UseVisualStyleBackColor = False
        '
        'ActionButton13
        '
        Me.ActionButton13.BackColor = System.Drawing.Color.White
        Me.ActionButton13.BackgroundImage = CType(ImageResources.KeyF, System.Drawing.Image)
        Me.ActionButton13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton13.Font = New System.Drawing.Font(UiText.ActionButton13Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton13.Location = New System.Drawing.Point(311, 240)
        Me.ActionButton13.Name = UiText.ActionButton13Name
        Me.ActionButton13.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton13.TabIndex = 138
        Me.ActionButton13.UseVisualStyleBackColor = False
        '
        'ActionButton122
        '
        Me.ActionButton122.BackColor = System.Drawing.Color.White
        Me.ActionButton122.BackgroundImage = CType(ImageResources.KeyJ, System.Drawing.Image)
        Me.ActionButton122.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton122.Font = New System.Drawing.Font(UiText.ActionButton122Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton122.Location = New System.Drawing.Point(479, 240)
        Me.ActionButton122.Name = UiText.ActionButton122Name
        Me.ActionButton122.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton122.TabIndex = 139
        Me.ActionButton122.UseVisualStyleBackColor = False
        '
        'ActionButton112
        '
        Me.ActionButton112.BackColor = System.Drawing.Color.White
        Me.ActionButton112.BackgroundImage = CType(ImageResources.KeyH, System.Drawing.Image)
        Me.ActionButton112.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton112.Font = New System.Drawing.Font(UiText.ActionButton112Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton112.Location = New System.Drawing.Point(423, 240)
        Me.ActionButton112.Name = UiText.ActionButton112Name
        Me.ActionButton112.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton112.TabIndex = 141
        Me.ActionButton112.UseVisualStyleBackColor = False
        '
        'ActionButton102
        '
        Me.ActionButton102.BackColor = System.Drawing.Color.White
        Me.ActionButton102.BackgroundImage = CType(ImageResources.KeyK, System.Drawing.Image)
        Me.ActionButton102.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton102.Font = New System.Drawing.Font(UiText.ActionButton102Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton102.Location = New System.Drawing.Point(535, 240)
        Me.ActionButton102.Name = UiText.ActionButton102Name
        Me.ActionButton102.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton102.TabIndex = 142
        Me.ActionButton102.UseVisualStyleBackColor = False
        '
        'ActionButton9
        '
        Me.ActionButton9.BackColor = System.Drawing.Color.White
        Me.ActionButton9.BackgroundImage = CType(ImageResources.KeyL, System.Drawing.Image)
        Me.ActionButton9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton9.Font = New System.Drawing.Font(UiText.ActionButton9Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton9.Location = New System.Drawing.Point(591, 240)
        Me.ActionButton9.Name = UiText.ActionButton9Name
        Me.ActionButton9.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton9.TabIndex = 143
        Me.ActionButton9.UseVisualStyleBackColor = False
        '
        'ActionButton8
        '
        Me.ActionButton8.BackColor = System.Drawing.Color.White
        Me.ActionButton8.BackgroundImage = CType(ImageResources.KeyColon, System.Drawing.Image)
        Me.ActionButton8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton8.Font = New System.Drawing.Font(UiText.ActionButton8Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton8.Location = New System.Drawing.Point(647, 240)
        Me.ActionButton8.Name = UiText.ActionButton8Name
        Me.ActionButton8.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton8.TabIndex = 144
        Me.ActionButton8.UseVisualStyleBackColor = False
        '
        'ActionButton30
        '
        Me.ActionButton30.BackColor = System.Drawing.Color.White
        Me.ActionButton30.BackgroundImage = CType(ImageResources.KeyEsc, System.Drawing.Image)
        Me.ActionButton30.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton30.Font = New System.Drawing.Font(UiText.ActionButton30Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton30.Location = New System.Drawing.Point(31, 70)
        Me.ActionButton30.Name = UiText.ActionButton30Name
        Me.ActionButton30.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton30.TabIndex = 200
        Me.ActionButton30.UseVisualStyleBackColor = False
        '
        'ActionButton7
        '
        Me.ActionButton7.BackColor = System.Drawing.Color.White
        Me.ActionButton7.BackgroundImage = CType(ImageResources.KeyAt, System.Drawing.Image)
        Me.ActionButton7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton7.Font = New System.Drawing.Font(UiText.ActionButton7Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton7.Location = New System.Drawing.Point(703, 240)
        Me.ActionButton7.Name = UiText.ActionButton7Name
        Me.ActionButton7.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton7.TabIndex = 145
        Me.ActionButton7.UseVisualStyleBackColor = False
        '
        'ActionButton31
        '
        Me.ActionButton31.BackColor = System.Drawing.Color.White
        Me.ActionButton31.BackgroundImage = CType(ImageResources.KeyF1, System.Drawing.Image)
        Me.ActionButton31.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton31.Font = New System.Drawing.Font(UiText.ActionButton31Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton31.Location = New System.Drawing.Point(87, 70)
        Me.ActionButton31.Name = UiText.ActionButton31Name
        Me.ActionButton31.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton31.TabIndex = 199
        Me.ActionButton31.UseVisualStyleBackColor = False
        '
        'ActionButton6
        '
        Me.ActionButton6.BackColor = System.Drawing.Color.White
        Me.ActionButton6.BackgroundImage = CType(ImageResources.KeyHash, System.Drawing.Image)
        Me.ActionButton6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton6.Font = New System.Drawing.Font(UiText.ActionButton6Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton6.Location = New System.Drawing.Point(759, 240)
        Me.ActionButton6.Name = UiText.ActionButton6Name
        Me.ActionButton6.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton6.TabIndex = 146
        Me.ActionButton6.UseVisualStyleBackColor = False
        '
        'ActionButton32
        '
        Me.ActionButton32.BackColor = System.Drawing.Color.White
        Me.ActionButton32.BackgroundImage = CType(ImageResources.KeyF2, System.Drawing.Image)
        Me.ActionButton32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton32.Font = New System.Drawing.Font(UiText.ActionButton32Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton32.Location = New System.Drawing.Point(143, 70)
        Me.ActionButton32.Name = UiText.ActionButton32Name
        Me.ActionButton32.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton32.TabIndex = 198
        Me.ActionButton32.UseVisualStyleBackColor = False
        '
        'ActionButton5
        '
        Me.ActionButton5.BackColor = System.Drawing.Color.White
        Me.ActionButton5.BackgroundImage = CType(ImageResources.KeyQ, System.Drawing.Image)
        Me.ActionButton5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton5.Font = New System.Drawing.Font(UiText.ActionButton5Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton5.Location = New System.Drawing.Point(114, 184)
        Me.ActionButton5.Name = UiText.ActionButton5Name
        Me.ActionButton5.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton5.TabIndex = 147
        Me.ActionButton5.UseVisualStyleBackColor = False
        '
        'ActionButton33
        '
        Me.ActionButton33.BackColor = System.Drawing.Color.White
        Me.ActionButton33.BackgroundImage = CType(ImageResources.KeyF3, System.Drawing.Image)
        Me.ActionButton33.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton33.Font = New System.Drawing.Font(UiText.ActionButton33Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton33.Location = New System.Drawing.Point(199, 70)
        Me.ActionButton33.Name = UiText.ActionButton33Name
        Me.ActionButton33.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton33.TabIndex = 197
        Me.ActionButton33.UseVisualStyleBackColor = False
        '
        'ActionButton4
        '
        Me.ActionButton4.BackColor = System.Drawing.Color.White
        Me.ActionButton4.BackgroundImage = CType(ImageResources.KeyW, System.Drawing.Image)
        Me.ActionButton4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton4.Font = New System.Drawing.Font(UiText.ActionButton4Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton4.Location = New System.Drawing.Point(170, 184)
        Me.ActionButton4.Name = UiText.ActionButton4Name
        Me.ActionButton4.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton4.TabIndex = 148
        Me.ActionButton4.UseVisualStyleBackColor = False
        '
        'ActionButton34
        '
        Me.ActionButton34.BackColor = System.Drawing.Color.White
        Me.ActionButton34.BackgroundImage = CType(ImageResources.KeyF4, System.Drawing.Image)
        Me.ActionButton34.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton34.Font = New System.Drawing.Font(UiText.ActionButton34Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton34.Location = New System.Drawing.Point(255, 70)
        Me.ActionButton34.Name = UiText.ActionButton34Name
        Me.ActionButton34.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton34.TabIndex = 196
        Me.ActionButton34.UseVisualStyleBackColor = False
        '
        'ActionButton3
        '
        Me.ActionButton3.BackColor = System.Drawing.Color.White
        Me.ActionButton3.BackgroundImage = CType(ImageResources.KeyE, System.Drawing.Image)
        Me.ActionButton3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton3.Font = New System.Drawing.Font(UiText.ActionButton3Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton3.Location = New System.Drawing.Point(226, 184)
        Me.ActionButton3.Name = UiText.ActionButton3Name
        Me.ActionButton3.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton3.TabIndex = 149
        Me.ActionButton3.UseVisualStyleBackColor = False
        '
        'ActionButton35
        '
        Me.ActionButton35.BackColor = System.Drawing.Color.White
        Me.ActionButton35.BackgroundImage = CType(ImageResources.KeyF5, System.Drawing.Image)
        Me.ActionButton35.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton35.Font = New System.Drawing.Font(UiText.ActionButton35Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton35.Location = New System.Drawing.Point(367, 70)
        Me.ActionButton35.Name = UiText.ActionButton35Name
        Me.ActionButton35.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton35.TabIndex = 195
        Me.ActionButton35.UseVisualStyleBackColor = False
        '
        'ActionButton2
        '
        Me.ActionButton2.BackColor = System.Drawing.Color.White
        Me.ActionButton2.BackgroundImage = CType(ImageResources.KeyR, System.Drawing.Image)
        Me.ActionButton2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton2.Font = New System.Drawing.Font(UiText.ActionButton2Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton2.Location = New System.Drawing.Point(282, 184)
        Me.ActionButton2.Name = UiText.ActionButton2Name
        Me.ActionButton2.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton2.TabIndex = 150
        Me.ActionButton2.UseVisualStyleBackColor = False
        '
        'ActionButton36
        '
        Me.ActionButton36.BackColor = System.Drawing.Color.White
        Me.ActionButton36.BackgroundImage = CType(ImageResources.KeyF6, System.Drawing.Image)
        Me.ActionButton36.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton36.Font = New System.Drawing.Font(UiText.ActionButton36Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton36.Location = New System.Drawing.Point(423, 70)
        Me.ActionButton36.Name = UiText.ActionButton36Name
        Me.ActionButton36.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton36.TabIndex = 194
        Me.ActionButton36.UseVisualStyleBackColor = False
        '
        'ActionButton1
        '
        Me.ActionButton1.BackColor = System.Drawing.Color.White
        Me.ActionButton1.BackgroundImage = CType(ImageResources.KeyT, System.Drawing.Image)
        Me.ActionButton1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton1.Font = New System.Drawing.Font(UiText.ActionButton1Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton1.Location = New System.Drawing.Point(338, 184)
        Me.ActionButton1.Name = UiText.ActionButton1Name
        Me.ActionButton1.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton1.TabIndex = 151
        Me.ActionButton1.UseVisualStyleBackColor = False
        '
        'ActionButton37
        '
        Me.ActionButton37.BackColor = System.Drawing.Color.White
        Me.ActionButton37.BackgroundImage = CType(ImageResources.KeyF7, System.Drawing.Image)
        Me.ActionButton37.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton37.Font = New System.Drawing.Font(UiText.ActionButton37Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton37.Location = New System.Drawing.Point(479, 70)
        Me.ActionButton37.Name = UiText.ActionButton37Name
        Me.ActionButton37.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton37.TabIndex = 193
        Me.ActionButton37.UseVisualStyleBackColor = False
        '
        'ActionButton78
        '
        Me.ActionButton78.BackColor = System.Drawing.Color.White
        Me.ActionButton78.BackgroundImage = CType(ImageResources.KeyY, System.Drawing.Image)
        Me.ActionButton78.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton78.Font = New System.Drawing.Font(UiText.ActionButton78Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton78.Location = New System.Drawing.Point(394, 184)
        Me.ActionButton78.Name = UiText.ActionButton78Name
        Me.ActionButton78.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton78.TabIndex = 152
        Me.ActionButton78.UseVisualStyleBackColor = False
        '
        'ActionButton38
        '
        Me.ActionButton38.BackColor = System.Drawing.Color.White
        Me.ActionButton38.BackgroundImage = CType(ImageResources.KeyF8, System.Drawing.Image)
        Me.ActionButton38.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton38.Font = New System.Drawing.Font(UiText.ActionButton38Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton38.Location = New System.Drawing.Point(535, 70)
        Me.ActionButton38.Name = UiText.ActionButton38Name
        Me.ActionButton38.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton38.TabIndex = 192
        Me.ActionButton38.UseVisualStyleBackColor = False
        '
        'ActionButton77
        '
        Me.ActionButton77.BackColor = System.Drawing.Color.White
        Me.ActionButton77.BackgroundImage = CType(ImageResources.KeyU, System.Drawing.Image)
        Me.ActionButton77.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton77.Font = New System.Drawing.Font(UiText.ActionButton77Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton77.Location = New System.Drawing.Point(450, 184)
        Me.ActionButton77.Name = UiText.ActionButton77Name
        Me.ActionButton77.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton77.TabIndex = 153
        Me.ActionButton77.UseVisualStyleBackColor = False
        '
        'ActionButton39
        '
        Me.ActionButton39.BackColor = System.Drawing.Color.White
        Me.ActionButton39.BackgroundImage = CType(ImageResources.KeyF9, System.Drawing.Image)
        Me.ActionButton39.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton39.Font = New System.Drawing.Font(UiText.ActionButton39Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton39.Location = New System.Drawing.Point(647, 70)
        Me.ActionButton39.Name = UiText.ActionButton39Name
        Me.ActionButton39.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton39.TabIndex = 191
        Me.ActionButton39.UseVisualStyleBackColor = False
        '
        'ActionButton76
        '
        Me.ActionButton76.BackColor = System.Drawing.Color.White
        Me.ActionButton76.BackgroundImage = CType(ImageResources.KeyI, System.Drawing.Image)
        Me.ActionButton76.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton76.Font = New System.Drawing.Font(UiText.ActionButton76Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton76.Location = New System.Drawing.Point(506, 184)
        Me.ActionButton76.Name = UiText.ActionButton76Name
        Me.ActionButton76.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton76.TabIndex = 154
        Me.ActionButton76.UseVisualStyleBackColor = False
        '
        'ActionButton40
        '
        Me.ActionButton40.BackColor = System.Drawing.Color.White
        Me.ActionButton40.BackgroundImage = CType(ImageResources.KeyF10, System.Drawing.Image)
        Me.ActionButton40.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton40.Font = New System.Drawing.Font(UiText.ActionButton40Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton40.Location = New System.Drawing.Point(703, 70)
        Me.ActionButton40.Name = UiText.ActionButton40Name
        Me.ActionButton40.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton40.TabIndex = 190
        Me.ActionButton40.UseVisualStyleBackColor = False
        '
        'ActionButton75
        '
        Me.ActionButton75.BackColor = System.Drawing.Color.White
        Me.ActionButton75.BackgroundImage = CType(ImageResources.KeyO, System.Drawing.Image)
        Me.ActionButton75.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton75.Font = New System.Drawing.Font(UiText.ActionButton75Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton75.Location = New System.Drawing.Point(562, 184)
        Me.ActionButton75.Name = UiText.ActionButton75Name
        Me.ActionButton75.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton75.TabIndex = 155
        Me.ActionButton75.UseVisualStyleBackColor = False
        '
        'ActionButton41
        '
        Me.ActionButton41.BackColor = System.Drawing.Color.White
        Me.ActionButton41.BackgroundImage = CType(ImageResources.KeyF11, System.Drawing.Image)
        Me.ActionButton41.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton41.Font = New System.Drawing.Font(UiText.ActionButton41Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton41.Location = New System.Drawing.Point(759, 70)
        Me.ActionButton41.Name = UiText.ActionButton41Name
        Me.ActionButton41.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton41.TabIndex = 189
        Me.ActionButton41.UseVisualStyleBackColor = False
        '
        'ActionButton74
        '
        Me.ActionButton74.BackColor = System.Drawing.Color.White
        Me.ActionButton74.BackgroundImage = CType(ImageResources.KeyP, System.Drawing.Image)
        Me.ActionButton74.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton74.Font = New System.Drawing.Font(UiText.ActionButton74Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton74.Location = New System.Drawing.Point(618, 184)
        Me.ActionButton74.Name = UiText.ActionButton74Name
        Me.ActionButton74.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton74.TabIndex = 156
        Me.ActionButton74.UseVisualStyleBackColor = False
        '
        'ActionButton42
        '
        Me.ActionButton42.BackColor = System.Drawing.Color.White
        Me.ActionButton42.BackgroundImage = CType(ImageResources.KeyF12, System.Drawing.Image)
        Me.ActionButton42.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton42.Font = New System.Drawing.Font(UiText.ActionButton42Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton42.Location = New System.Drawing.Point(815, 70)
        Me.ActionButton42.Name = UiText.ActionButton42Name
        Me.ActionButton42.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton42.TabIndex = 188
        Me.ActionButton42.UseVisualStyleBackColor = False
        '
        'ActionButton73
        '
        Me.ActionButton73.BackColor = System.Drawing.Color.White
        Me.ActionButton73.BackgroundImage = CType(ImageResources.KeyLeftSquare, System.Drawing.Image)
        Me.ActionButton73.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton73.Font = New System.Drawing.Font(UiText.ActionButton73Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton73.Location = New System.Drawing.Point(674, 184)
        Me.ActionButton73.Name = UiText.ActionButton73Name
        Me.ActionButton73.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton73.TabIndex = 157
        Me.ActionButton73.UseVisualStyleBackColor = False
        '
        'ActionButton72
        '
        Me.ActionButton72.BackColor = System.Drawing.Color.White
        Me.ActionButton72.BackgroundImage = CType(ImageResources.KeyRightSquare, System.Drawing.Image)
        Me.ActionButton72.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton72.Font = New System.Drawing.Font(UiText.ActionButton72Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton72.Location = New System.Drawing.Point(730, 184)
        Me.ActionButton72.Name = UiText.ActionButton72Name
        Me.ActionButton72.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton72.TabIndex = 158
        Me.ActionButton72.UseVisualStyleBackColor = False
        '
        'ActionButton71
        '
        Me.ActionButton71.BackColor = System.Drawing.Color.White
        Me.ActionButton71.BackgroundImage = CType(ImageResources.KeyTab, System.Drawing.Image)
        Me.ActionButton71.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton71.Enabled = False
        Me.ActionButton71.Font = New System.Drawing.Font(UiText.ActionButton71Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton71.Location = New System.Drawing.Point(31, 184)
        Me.ActionButton71.Name = UiText.ActionButton71Name
        Me.ActionButton71.Size = New System.Drawing.Size(77, 50)
        Me.ActionButton71.TabIndex = 159
        Me.ActionButton71.UseVisualStyleBackColor = False
        '
        'ActionButton70
        '
        Me.ActionButton70.BackColor = System.Drawing.Color.White
        Me.ActionButton70.BackgroundImage = CType(ImageResources.KeyApostrophe, System.Drawing.Image)
        Me.ActionButton70.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton70.Font = New System.Drawing.Font(UiText.ActionButton70Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton70.Location = New System.Drawing.Point(31, 128)
        Me.ActionButton70.Name = UiText.ActionButton70Name
        Me.ActionButton70.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton70.TabIndex = 160
        Me.ActionButton70.UseVisualStyleBackColor = False
        '
        'ActionButton69
        '
        Me.ActionButton69.BackColor = System.Drawing.Color.White
        Me.ActionButton69.BackgroundImage = CType(ImageResources.Key1, System.Drawing.Image)
        Me.ActionButton69.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton69.Font = New System.Drawing.Font(UiText.ActionButton69Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton69.Location = New System.Drawing.Point(87, 128)
        Me.ActionButton69.Name = UiText.ActionButton69Name
        Me.ActionButton69.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton69.TabIndex = 161
        Me.ActionButton69.UseVisualStyleBackColor = False
        '
        'ActionButton68
        '
        Me.ActionButton68.BackColor = System.Drawing.Color.White
        Me.ActionButton68.BackgroundImage = CType(ImageResources.Key2, System.Drawing.Image)
        Me.ActionButton68.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton68.Font = New System.Drawing.Font(UiText.ActionButton68Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton68.Location = New System.Drawing.Point(143, 128)
        Me.ActionButton68.Name = UiText.ActionButton68Name
        Me.ActionButton68.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton68.TabIndex = 162
        Me.ActionButton68.UseVisualStyleBackColor = False
        '
        'ActionButton67
        '
        Me.ActionButton67.BackColor = System.Drawing.Color.White
        Me.ActionButton67.BackgroundImage = CType(ImageResources.Key3, System.Drawing.Image)
        Me.ActionButton67.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton67.Font = New System.Drawing.Font(UiText.ActionButton67Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton67.Location = New System.Drawing.Point(199, 128)
        Me.ActionButton67.Name = UiText.ActionButton67Name
        Me.ActionButton67.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton67.TabIndex = 163
        Me.ActionButton67.UseVisualStyleBackColor = False
        '
        'ActionButton66
        '
        Me.ActionButton66.BackColor = System.Drawing.Color.White
        Me.ActionButton66.BackgroundImage = CType(ImageResources.Key4, System.Drawing.Image)
        Me.ActionButton66.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton66.Font = New System.Drawing.Font(UiText.ActionButton66Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton66.Location = New System.Drawing.Point(255, 128)
        Me.ActionButton66.Name = UiText.ActionButton66Name
        Me.ActionButton66.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton66.TabIndex = 164
        Me.ActionButton66.UseVisualStyleBackColor = False
        '
        'ActionButton65
        '
        Me.ActionButton65.BackColor = System.Drawing.Color.White
        Me.ActionButton65.BackgroundImage = CType(ImageResources.Key5, System.Drawing.Image)
        Me.ActionButton65.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton65.Font = New System.Drawing.Font(UiText.ActionButton65Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton65.Location = New System.Drawing.Point(311, 128)
        Me.ActionButton65.Name = UiText.ActionButton65Name
        Me.ActionButton65.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton65.TabIndex = 165
        Me.ActionButton65.UseVisualStyleBackColor = False
        '
        'ActionButton64
        '
        Me.ActionButton64.BackColor = System.Drawing.Color.White
        Me.ActionButton64.BackgroundImage = CType(ImageResources.Key6, System.Drawing.Image)
        Me.ActionButton64.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton64.Font = New System.Drawing.Font(UiText.ActionButton64Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton64.Location = New System.Drawing.Point(367, 128)
        Me.ActionButton64.Name = UiText.ActionButton64Name
        Me.ActionButton64.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton64.TabIndex = 166
        Me.ActionButton64.UseVisualStyleBackColor = False
        '
        'ActionButton63
        '
        Me.ActionButton63.BackColor = System.Drawing.Color.White
        Me.ActionButton63.BackgroundImage = CType(ImageResources.Key7, System.Drawing.Image)
        Me.ActionButton63.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton63.Font = New System.Drawing.Font(UiText.ActionButton63Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton63.Location = New System.Drawing.Point(423, 128)
        Me.ActionButton63.Name = UiText.ActionButton63Name
        Me.ActionButton63.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton63.TabIndex = 167
        Me.ActionButton63.UseVisualStyleBackColor = False
        '
        'ActionButton62
        '
        Me.ActionButton62.BackColor = System.Drawing.Color.White
        Me.ActionButton62.BackgroundImage = CType(ImageResources.Key8, System.Drawing.Image)
        Me.ActionButton62.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton62.Font = New System.Drawing.Font(UiText.ActionButton62Font, 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton62.Location = New System.Drawing.Point(479, 128)
        Me.ActionButton62.Name = UiText.ActionButton62Name
        Me.ActionButton62.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton62.TabIndex = 168
        Me.ActionButton62.UseVisualStyleBackColor = False
        '
        'ActionButton61
        '
        Me.ActionButton61.BackColor = System.Drawing.Color.White
        Me.ActionButton61.BackgroundImage = CType(ImageResources.Key9, System.Drawing.Image)
        Me.ActionButton61.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton61.Font = New System.Drawing.Font(UiText.ActionButton61Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton61.Location = New System.Drawing.Point(535, 128)
        Me.ActionButton61.Name = UiText.ActionButton61Name
        Me.ActionButton61.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton61.TabIndex = 169
        Me.ActionButton61.UseVisualStyleBackColor = False
        '
        'ActionButton60
        '
        Me.ActionButton60.BackColor = System.Drawing.Color.White
        Me.ActionButton60.BackgroundImage = CType(ImageResources.Key0, System.Drawing.Image)
        Me.ActionButton60.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton60.Font = New System.Drawing.Font(UiText.ActionButton60Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton60.Location = New System.Drawing.Point(591, 128)
        Me.ActionButton60.Name = UiText.ActionButton60Name
        Me.ActionButton60.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton60.TabIndex = 170
        Me.ActionButton60.UseVisualStyleBackColor = False
        '
        'ActionButton56
        '
        Me.ActionButton56.BackColor = System.Drawing.Color.White
        Me.ActionButton56.BackgroundImage = CType(ImageResources.KeyEnter, System.Drawing.Image)
        Me.ActionButton56.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton56.Font = New System.Drawing.Font(UiText.ActionButton56Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton56.Location = New System.Drawing.Point(815, 184)
        Me.ActionButton56.Name = UiText.ActionButton56Name
        Me.ActionButton56.Size = New System.Drawing.Size(50, 162)
        Me.ActionButton56.TabIndex = 174
        Me.ActionButton56.UseVisualStyleBackColor = False
        '
        'ActionButton59
        '
        Me.ActionButton59.BackColor = System.Drawing.Color.White
        Me.ActionButton59.BackgroundImage = CType(ImageResources.KeyHyphen, System.Drawing.Image)
        Me.ActionButton59.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton59.Font = New System.Drawing.Font(UiText.ActionButton59Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton59.Location = New System.Drawing.Point(647, 128)
        Me.ActionButton59.Name = UiText.ActionButton59Name
        Me.ActionButton59.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton59.TabIndex = 171
        Me.ActionButton59.UseVisualStyleBackColor = False
        '
        'ActionButton57
        '
        Me.ActionButton57.BackColor = System.Drawing.Color.White
        Me.ActionButton57.BackgroundImage = CType(ImageResources.KeyBack, System.Drawing.Image)
        Me.ActionButton57.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton57.Font = New System.Drawing.Font(UiText.ActionButton57Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton57.Location = New System.Drawing.Point(759, 128)
        Me.ActionButton57.Name = UiText.ActionButton57Name
        Me.ActionButton57.Size = New System.Drawing.Size(106, 50)
        Me.ActionButton57.TabIndex = 173
        Me.ActionButton57.UseVisualStyleBackColor = False
        '
        'ActionButton58
        '
        Me.ActionButton58.BackColor = System.Drawing.Color.White
        Me.ActionButton58.BackgroundImage = CType(ImageResources.KeyEquals, System.Drawing.Image)
        Me.ActionButton58.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton58.Font = New System.Drawing.Font(UiText.ActionButton58Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton58.Location = New System.Drawing.Point(703, 128)
        Me.ActionButton58.Name = UiText.ActionButton58Name
        Me.ActionButton58.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton58.TabIndex = 172
        Me.ActionButton58.UseVisualStyleBackColor = False
        '
        'SecondTabPage
        '
        Me.SecondTabPage.BackColor = System.Drawing.Color.White
        Me.SecondTabPage.Controls.Add(Me.ShowPageNumberCheckBox)
        Me.SecondTabPage.Controls.Add(Me.ShowDateCheckBox)
        Me.SecondTabPage.Controls.Add(Me.ShowFooterCheckBox)
        Me.SecondTabPage.Controls.Add(Me.ActionButton43)
        Me.SecondTabPage.Controls.Add(Me.ActionButton132)
        Me.SecondTabPage.Controls.Add(Me.ActionButton55)
        Me.SecondTabPage.Controls.Add(Me.ActionButton54)
        Me.SecondTabPage.Controls.Add(Me.ActionButton53)
        Me.SecondTabPage.Controls.Add(Me.ActionButton52)
        Me.SecondTabPage.Controls.Add(Me.ActionButton20)
        Me.SecondTabPage.Controls.Add(Me.ActionButton45)
        Me.SecondTabPage.Controls.Add(Me.ActionButton44)
        Me.SecondTabPage.Controls.Add(Me.ActionButton14)
        Me.SecondTabPage.Controls.Add(Me.ActionButton16)
        Me.SecondTabPage.Controls.Add(Me.ActionButton17)
        Me.SecondTabPage.Controls.Add(Me.ActionButton51)
        Me.SecondTabPage.Controls.Add(Me.ActionButton18)
        Me.SecondTabPage.Controls.Add(Me.ActionButton50)
        Me.SecondTabPage.Controls.Add(Me.ActionButton192)
        Me.SecondTabPage.Controls.Add(Me.ActionButton49)
        Me.SecondTabPage.Controls.Add(Me.ActionButton48)
        Me.SecondTabPage.Controls.Add(Me.ActionButton47)
        Me.SecondTabPage.Controls.Add(Me.ActionButton46)
        Me.SecondTabPage.Controls.Add(Me.ActionButton15)
        Me.SecondTabPage.Controls.Add(Me.ActionButton212)
        Me.SecondTabPage.Controls.Add(Me.ActionButton222)
        Me.SecondTabPage.Controls.Add(Me.ActionButton23)
        Me.SecondTabPage.Controls.Add(Me.ActionButton24)
        Me.SecondTabPage.Controls.Add(Me.ActionButton25)
        Me.SecondTabPage.Controls.Add(Me.ActionButton292)
        Me.SecondTabPage.Controls.Add(Me.ActionButton26)
        Me.SecondTabPage.Controls.Add(Me.ActionButton28)
        Me.SecondTabPage.Controls.Add(Me.ActionButton27)
        Me.SecondTabPage.Location = New System.Drawing.Point(4, 25)
        Me.SecondTabPage.Name = UiText.SecondTabPageName
        Me.SecondTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.SecondTabPage.Size = New System.Drawing.Size(887, 415)
        Me.SecondTabPage.TabIndex = 1
        Me.SecondTabPage.Text = UiText.SecondTabPageText
        Me.SecondTabPage.UseVisualStyleBackColor = True
        '
        'ShowPageNumberCheckBox
        '
        Me.ShowPageNumberCheckBox.Appearance = System.Windows.Forms.Appearance.Button
        Me.ShowPageNumberCheckBox.BackColor = System.Drawing.Color.White
        Me.ShowPageNumberCheckBox.BackgroundImage = CType(ImageResources.KeyShiftGreen, System.Drawing.Image)
        Me.ShowPageNumberCheckBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ShowPageNumberCheckBox.Enabled = False
        Me.ShowPageNumberCheckBox.Font = New System.Drawing.Font(UiText.ShowPageNumberCheckBoxFont, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShowPageNumberCheckBox.Location = New System.Drawing.Point(309, 30)
        Me.ShowPageNumberCheckBox.Name = UiText.ShowPageNumberCheckBoxName
        Me.ShowPageNumberCheckBox.Size = New System.Drawing.Size(77, 50)
        Me.ShowPageNumberCheckBox.TabIndex = 218
        Me.ShowPageNumberCheckBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ShowPageNumberCheckBox.UseVisualStyleBackColor = False
        '
        'ShowDateCheckBox
        '
        Me.ShowDateCheckBox.Appearance = System.Windows.Forms.Appearance.Button
        Me.ShowDateCheckBox.BackColor = System.Drawing.Color.White
        Me.ShowDateCheckBox.BackgroundImage = CType(ImageResources.KeyCtrlGreen, System.Drawing.Image)
        Me.ShowDateCheckBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ShowDateCheckBox.Enabled = False
        Me.ShowDateCheckBox.Font = New System.Drawing.Font(UiText.ShowDateCheckBoxFont, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShowDateCheckBox.Location = New System.Drawing.Point(392, 30)
        Me.ShowDateCheckBox.Name = UiText.ShowDateCheckBoxName
        Me.ShowDateCheckBox.Size = New System.Drawing.Size(106, 50)
        Me.ShowDateCheckBox.TabIndex = 219
        Me.ShowDateCheckBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ShowDateCheckBox.UseVisualStyleBackColor = False
        '
        'ShowFooterCheckBox
        '
        Me.ShowFooterCheckBox.Appearance = System.Windows.Forms.Appearance.Button
        Me.ShowFooterCheckBox.BackColor = System.Drawing.Color.White
        Me.ShowFooterCheckBox.BackgroundImage = CType(ImageResources.KeyAltGreen, System.Drawing.Image)
        Me.ShowFooterCheckBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ShowFooterCheckBox.Enabled = False
        Me.ShowFooterCheckBox.Font = New System.Drawing.Font(UiText.ShowFooterCheckBoxFont, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShowFooterCheckBox.Location = New System.Drawing.Point(504, 30)
        Me.ShowFooterCheckBox.Name = UiText.ShowFooterCheckBoxName
        Me.ShowFooterCheckBox.Size = New System.Drawing.Size(77, 50)
        Me.ShowFooterCheckBox.TabIndex = 220
        Me.ShowFooterCheckBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ShowFooterCheckBox.UseVisualStyleBackColor = False
        '
        'ActionButton43
        '
        Me.ActionButton43.BackColor = System.Drawing.Color.White
        Me.ActionButton43.BackgroundImage = CType(ImageResources.KeyPause, System.Drawing.Image)
        Me.ActionButton43.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton43.Font = New System.Drawing.Font(UiText.ActionButton43Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton43.Location = New System.Drawing.Point(331, 98)
        Me.ActionButton43.Name = UiText.ActionButton43Name
        Me.ActionButton43.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton43.TabIndex = 187
        Me.ActionButton43.UseVisualStyleBackColor = False
        '
        'ActionButton132
        '
        Me.ActionButton132.BackColor = System.Drawing.Color.White
        Me.ActionButton132.BackgroundImage = CType(ImageResources.KeyNumEnter, System.Drawing.Image)
        Me.ActionButton132.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton132.Enabled = False
        Me.ActionButton132.Font = New System.Drawing.Font(UiText.ActionButton132Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton132.Location = New System.Drawing.Point(616, 269)
        Me.ActionButton132.Name = UiText.ActionButton132Name
        Me.ActionButton132.Size = New System.Drawing.Size(50, 106)
        Me.ActionButton132.TabIndex = 217
        Me.ActionButton132.UseVisualStyleBackColor = False
        '
        'ActionButton55
        '
        Me.ActionButton55.BackColor = System.Drawing.Color.White
        Me.ActionButton55.BackgroundImage = CType(ImageResources.KeyLeft, System.Drawing.Image)
        Me.ActionButton55.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton55.Font = New System.Drawing.Font(UiText.ActionButton55Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton55.Location = New System.Drawing.Point(219, 325)
        Me.ActionButton55.Name = UiText.ActionButton55Name
        Me.ActionButton55.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton55.TabIndex = 175
        Me.ActionButton55.UseVisualStyleBackColor = False
        '
        'ActionButton54
        '
        Me.ActionButton54.BackColor = System.Drawing.Color.White
        Me.ActionButton54.BackgroundImage = CType(ImageResources.KeyDown, System.Drawing.Image)
        Me.ActionButton54.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton54.Font = New System.Drawing.Font(UiText.ActionButton54Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton54.Location = New System.Drawing.Point(275, 325)
        Me.ActionButton54.Name = UiText.ActionButton54Name
        Me.ActionButton54.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton54.TabIndex = 176
        Me.ActionButton54.UseVisualStyleBackColor = False
        '
        'ActionButton53
        '
        Me.ActionButton53.BackColor = System.Drawing.Color.White
        Me.ActionButton53.BackgroundImage = CType(ImageResources.KeyRight, System.Drawing.Image)
        Me.ActionButton53.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton53.Font = New System.Drawing.Font(UiText.ActionButton53Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton53.Location = New System.Drawing.Point(331, 325)
        Me.ActionButton53.Name = UiText.ActionButton53Name
        Me.ActionButton53.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton53.TabIndex = 177
        Me.ActionButton53.UseVisualStyleBackColor = False
        '
        'ActionButton52
        '
        Me.ActionButton52.BackColor = System.Drawing.Color.White
        Me.ActionButton52.BackgroundImage = CType(ImageResources.KeyUp, System.Drawing.Image)
        Me.ActionButton52.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton52.Font = New System.Drawing.Font(UiText.ActionButton52Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton52.Location = New System.Drawing.Point(275, 269)
        Me.ActionButton52.Name = UiText.ActionButton52Name
        Me.ActionButton52.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton52.TabIndex = 178
        Me.ActionButton52.UseVisualStyleBackColor = False
        '
        'ActionButton20
        '
        Me.ActionButton20.BackColor = System.Drawing.Color.White
        Me.ActionButton20.BackgroundImage = CType(ImageResources.KeyNumNumlock1, System.Drawing.Image)
        Me.ActionButton20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton20.Enabled = False
        Me.ActionButton20.Font = New System.Drawing.Font(UiText.ActionButton20Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton20.Location = New System.Drawing.Point(448, 100)
        Me.ActionButton20.Name = UiText.ActionButton20Name
        Me.ActionButton20.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton20.TabIndex = 210
        Me.ActionButton20.UseVisualStyleBackColor = False
        '
        'ActionButton45
        '
        Me.ActionButton45.BackColor = System.Drawing.Color.White
        Me.ActionButton45.BackgroundImage = CType(ImageResources.KeyNumPrint, System.Drawing.Image)
        Me.ActionButton45.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton45.Enabled = False
        Me.ActionButton45.Font = New System.Drawing.Font(UiText.ActionButton45Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton45.Location = New System.Drawing.Point(219, 98)
        Me.ActionButton45.Name = UiText.ActionButton45Name
        Me.ActionButton45.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton45.TabIndex = 185
        Me.ActionButton45.UseVisualStyleBackColor = False
        '
        'ActionButton44
        '
        Me.ActionButton44.BackColor = System.Drawing.Color.White
        Me.ActionButton44.BackgroundImage = CType(ImageResources.KeyNumScrollLock, System.Drawing.Image)
        Me.ActionButton44.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton44.Enabled = False
        Me.ActionButton44.Font = New System.Drawing.Font(UiText.ActionButton44Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton44.Location = New System.Drawing.Point(275, 98)
        Me.ActionButton44.Name = UiText.ActionButton44Name
        Me.ActionButton44.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton44.TabIndex = 186
        Me.ActionButton44.UseVisualStyleBackColor = False
        '
        'ActionButton14
        '
        Me.ActionButton14.BackColor = System.Drawing.Color.White
        Me.ActionButton14.BackgroundImage = CType(ImageResources.KeyPlus, System.Drawing.Image)
        Me.ActionButton14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton14.Font = New System.Drawing.Font(UiText.ActionButton14Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton14.Location = New System.Drawing.Point(616, 157)
        Me.ActionButton14.Name = UiText.ActionButton14Name
        Me.ActionButton14.Size = New System.Drawing.Size(50, 106)
        Me.ActionButton14.TabIndex = 216
        Me.ActionButton14.UseVisualStyleBackColor = False
        '
        'ActionButton16
        '
        Me.ActionButton16.BackColor = System.Drawing.Color.White
        Me.ActionButton16.BackgroundImage = CType(ImageResources.KeyDecimal, System.Drawing.Image)
        Me.ActionButton16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton16.Font = New System.Drawing.Font(UiText.ActionButton16Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton16.Location = New System.Drawing.Point(560, 325)
        Me.ActionButton16.Name = UiText.ActionButton16Name
        Me.ActionButton16.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton16.TabIndex = 214
        Me.ActionButton16.UseVisualStyleBackColor = False
        '
        'ActionButton17
        '
        Me.ActionButton17.BackColor = System.Drawing.Color.White
        Me.ActionButton17.BackgroundImage = CType(ImageResources.KeyHyphen, System.Drawing.Image)
        Me.ActionButton17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton17.Font = New System.Drawing.Font(UiText.ActionButton17Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton17.Location = New System.Drawing.Point(616, 100)
        Me.ActionButton17.Name = UiText.ActionButton17Name
        Me.ActionButton17.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton17.TabIndex = 213
        Me.ActionButton17.UseVisualStyleBackColor = False
        '
        'ActionButton51
        '
        Me.ActionButton51.BackColor = System.Drawing.Color.White
        Me.ActionButton51.BackgroundImage = CType(ImageResources.KeyDel, System.Drawing.Image)
        Me.ActionButton51.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton51.Font = New System.Drawing.Font(UiText.ActionButton51Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton51.Location = New System.Drawing.Point(219, 213)
        Me.ActionButton51.Name = UiText.ActionButton51Name
        Me.ActionButton51.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton51.TabIndex = 179
        Me.ActionButton51.UseVisualStyleBackColor = False
        '
        'ActionButton18
        '
        Me.ActionButton18.BackColor = System.Drawing.Color.White
        Me.ActionButton18.BackgroundImage = CType(ImageResources.KeyMultiply, System.Drawing.Image)
        Me.ActionButton18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton18.Font = New System.Drawing.Font(UiText.ActionButton18Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton18.Location = New System.Drawing.Point(560, 100)
        Me.ActionButton18.Name = UiText.ActionButton18Name
        Me.ActionButton18.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton18.TabIndex = 212
        Me.ActionButton18.UseVisualStyleBackColor = False
        '
        'ActionButton50
        '
        Me.ActionButton50.BackColor = System.Drawing.Color.White
        Me.ActionButton50.BackgroundImage = CType(ImageResources.KeyEnd, System.Drawing.Image)
        Me.ActionButton50.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton50.Font = New System.Drawing.Font(UiText.ActionButton50Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton50.Location = New System.Drawing.Point(331, 157)
        Me.ActionButton50.Name = UiText.ActionButton50Name
        Me.ActionButton50.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton50.TabIndex = 180
        Me.ActionButton50.UseVisualStyleBackColor = False
        '
        'ActionButton192
        '
        Me.ActionButton192.BackColor = System.Drawing.Color.White
        Me.ActionButton192.BackgroundImage = CType(ImageResources.KeyForwardSlash, System.Drawing.Image)
        Me.ActionButton192.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton192.Font = New System.Drawing.Font(UiText.ActionButton192Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton192.Location = New System.Drawing.Point(504, 100)
        Me.ActionButton192.Name = UiText.ActionButton192Name
        Me.ActionButton192.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton192.TabIndex = 211
        Me.ActionButton192.UseVisualStyleBackColor = False
        '
        'ActionButton49
        '
        Me.ActionButton49.BackColor = System.Drawing.Color.White
        Me.ActionButton49.BackgroundImage = CType(ImageResources.KeyPageDown, System.Drawing.Image)
        Me.ActionButton49.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton49.Font = New System.Drawing.Font(UiText.ActionButton49Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton49.Location = New System.Drawing.Point(275, 213)
        Me.ActionButton49.Name = UiText.ActionButton49Name
        Me.ActionButton49.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton49.TabIndex = 181
        Me.ActionButton49.UseVisualStyleBackColor = False
        '
        'ActionButton48
        '
        Me.ActionButton48.BackColor = System.Drawing.Color.White
        Me.ActionButton48.BackgroundImage = CType(ImageResources.KeyInsert, System.Drawing.Image)
        Me.ActionButton48.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton48.Font = New System.Drawing.Font(UiText.ActionButton48Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton48.Location = New System.Drawing.Point(275, 157)
        Me.ActionButton48.Name = UiText.ActionButton48Name
        Me.ActionButton48.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton48.TabIndex = 182
        Me.ActionButton48.UseVisualStyleBackColor = False
        '
        'ActionButton47
        '
        Me.ActionButton47.BackColor = System.Drawing.Color.White
        Me.ActionButton47.BackgroundImage = CType(ImageResources.KeyHome, System.Drawing.Image)
        Me.ActionButton47.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton47.Font = New System.Drawing.Font(UiText.ActionButton47Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton47.Location = New System.Drawing.Point(219, 157)
        Me.ActionButton47.Name = UiText.ActionButton47Name
        Me.ActionButton47.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton47.TabIndex = 183
        Me.ActionButton47.UseVisualStyleBackColor = False
        '
        'ActionButton46
        '
        Me.ActionButton46.BackColor = System.Drawing.Color.White
        Me.ActionButton46.BackgroundImage = CType(ImageResources.KeyPageUp, System.Drawing.Image)
        Me.ActionButton46.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton46.Font = New System.Drawing.Font(UiText.ActionButton46Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton46.Location = New System.Drawing.Point(331, 213)
        Me.ActionButton46.Name = UiText.ActionButton46Name
        Me.ActionButton46.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton46.TabIndex = 184
        Me.ActionButton46.UseVisualStyleBackColor = False
        '
        'ActionButton15
        '
        Me.ActionButton15.BackColor = System.Drawing.Color.White
        Me.ActionButton15.BackgroundImage = CType(ImageResources.Key0B, System.Drawing.Image)
        Me.ActionButton15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton15.Font = New System.Drawing.Font(UiText.ActionButton15Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton15.Location = New System.Drawing.Point(448, 325)
        Me.ActionButton15.Name = UiText.ActionButton15Name
        Me.ActionButton15.Size = New System.Drawing.Size(106, 50)
        Me.ActionButton15.TabIndex = 215
        Me.ActionButton15.UseVisualStyleBackColor = False
        '
        'ActionButton212
        '
        Me.ActionButton212.BackColor = System.Drawing.Color.White
        Me.ActionButton212.BackgroundImage = CType(ImageResources.Key9, System.Drawing.Image)
        Me.ActionButton212.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton212.Font = New System.Drawing.Font(UiText.ActionButton212Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton212.Location = New System.Drawing.Point(560, 156)
        Me.ActionButton212.Name = UiText.ActionButton212Name
        Me.ActionButton212.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton212.TabIndex = 209
        Me.ActionButton212.UseVisualStyleBackColor = False
        '
        'ActionButton222
        '
        Me.ActionButton222.BackColor = System.Drawing.Color.White
        Me.ActionButton222.BackgroundImage = CType(ImageResources.Key8, System.Drawing.Image)
        Me.ActionButton222.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton222.Font = New System.Drawing.Font(UiText.ActionButton222Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton222.Location = New System.Drawing.Point(504, 156)
        Me.ActionButton222.Name = UiText.ActionButton222Name
        Me.ActionButton222.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton222.TabIndex = 208
        Me.ActionButton222.UseVisualStyleBackColor = False
        '
        'ActionButton23
        '
        Me.ActionButton23.BackColor = System.Drawing.Color.White
        Me.ActionButton23.BackgroundImage = CType(ImageResources.Key7, System.Drawing.Image)
        Me.ActionButton23.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton23.Font = New System.Drawing.Font(UiText.ActionButton23Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton23.Location = New System.Drawing.Point(448, 156)
        Me.ActionButton23.Name = UiText.ActionButton23Name
        Me.ActionButton23.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton23.TabIndex = 207
        Me.ActionButton23.UseVisualStyleBackColor = False
        '
        'ActionButton24
        '
        Me.ActionButton24.BackColor = System.Drawing.Color.White
        Me.ActionButton24.BackgroundImage = CType(ImageResources.Key6, System.Drawing.Image)
        Me.ActionButton24.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton24.Font = New System.Drawing.Font(UiText.ActionButton24Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton24.Location = New System.Drawing.Point(560, 213)
        Me.ActionButton24.Name = UiText.ActionButton24Name
        Me.ActionButton24.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton24.TabIndex = 206
        Me.ActionButton24.UseVisualStyleBackColor = False
        '
        'ActionButton25
        '
        Me.ActionButton25.BackColor = System.Drawing.Color.White
        Me.ActionButton25.BackgroundImage = CType(ImageResources.Key5, System.Drawing.Image)
        Me.ActionButton25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton25.Font = New System.Drawing.Font(UiText.ActionButton25Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton25.Location = New System.Drawing.Point(504, 213)
        Me.ActionButton25.Name = UiText.ActionButton25Name
        Me.ActionButton25.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton25.TabIndex = 205
        Me.ActionButton25.UseVisualStyleBackColor = False
        '
        'ActionButton292
        '
        Me.ActionButton292.BackColor = System.Drawing.Color.White
        Me.ActionButton292.BackgroundImage = CType(ImageResources.Key1, System.Drawing.Image)
        Me.ActionButton292.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton292.Font = New System.Drawing.Font(UiText.ActionButton292Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton292.Location = New System.Drawing.Point(448, 269)
        Me.ActionButton292.Name = UiText.ActionButton292Name
        Me.ActionButton292.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton292.TabIndex = 201
        Me.ActionButton292.UseVisualStyleBackColor = False
        '
        'ActionButton26
        '
        Me.ActionButton26.BackColor = System.Drawing.Color.White
        Me.ActionButton26.BackgroundImage = CType(ImageResources.Key4, System.Drawing.Image)
        Me.ActionButton26.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton26.Font = New System.Drawing.Font(UiText.ActionButton26Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton26.Location = New System.Drawing.Point(448, 213)
        Me.ActionButton26.Name = UiText.ActionButton26Name
        Me.ActionButton26.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton26.TabIndex = 204
        Me.ActionButton26.UseVisualStyleBackColor = False
        '
        'ActionButton28
        '
        Me.ActionButton28.BackColor = System.Drawing.Color.White
        Me.ActionButton28.BackgroundImage = CType(ImageResources.Key2, System.Drawing.Image)
        Me.ActionButton28.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton28.Font = New System.Drawing.Font(UiText.ActionButton28Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton28.Location = New System.Drawing.Point(504, 269)
        Me.ActionButton28.Name = UiText.ActionButton28Name
        Me.ActionButton28.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton28.TabIndex = 202
        Me.ActionButton28.UseVisualStyleBackColor = False
        '
        'ActionButton27
        '
        Me.ActionButton27.BackColor = System.Drawing.Color.White
        Me.ActionButton27.BackgroundImage = CType(ImageResources.Key3, System.Drawing.Image)
        Me.ActionButton27.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton27.Font = New System.Drawing.Font(UiText.ActionButton27Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton27.Location = New System.Drawing.Point(560, 269)
        Me.ActionButton27.Name = UiText.ActionButton27Name
        Me.ActionButton27.Size = New System.Drawing.Size(50, 50)
        Me.ActionButton27.TabIndex = 203
        Me.ActionButton27.UseVisualStyleBackColor = False
        '
        'SectionGroupBox1
        '
        Me.SectionGroupBox1.Controls.Add(Me.OptionCheckBox8)
        Me.SectionGroupBox1.Controls.Add(Me.OptionCheckBox9)
        Me.SectionGroupBox1.Controls.Add(Me.OptionCheckBox7)
        Me.SectionGroupBox1.Location = New System.Drawing.Point(16, 24)
        Me.SectionGroupBox1.Name = UiText.SectionGroupBox1Name
        Me.SectionGroupBox1.Size = New System.Drawing.Size(209, 72)
        Me.SectionGroupBox1.TabIndex = 232
        Me.SectionGroupBox1.TabStop = False
        Me.SectionGroupBox1.Text = UiText.SectionGroupBox1Text
        '
        'OptionCheckBox8
        '
        Me.OptionCheckBox8.AutoSize = True
        Me.OptionCheckBox8.Location = New System.Drawing.Point(146, 32)
        Me.OptionCheckBox8.Name = UiText.OptionCheckBox8Name
        Me.OptionCheckBox8.Size = New System.Drawing.Size(39, 17)
        Me.OptionCheckBox8.TabIndex = 2
        Me.OptionCheckBox8.Text = UiText.OptionCheckBox8Text
        Me.OptionCheckBox8.UseVisualStyleBackColor = True
        '
        'OptionCheckBox9
        '
        Me.OptionCheckBox9.AutoSize = True
        Me.OptionCheckBox9.Location = New System.Drawing.Point(19, 32)
        Me.OptionCheckBox9.Name = UiText.OptionCheckBox9Name
        Me.OptionCheckBox9.Size = New System.Drawing.Size(48, 17)
        Me.OptionCheckBox9.TabIndex = 1
        Me.OptionCheckBox9.Text = UiText.OptionCheckBox9Text
        Me.OptionCheckBox9.UseVisualStyleBackColor = True
        '
        'OptionCheckBox7
        '
        Me.OptionCheckBox7.AutoSize = True
        Me.OptionCheckBox7.Location = New System.Drawing.Point(79, 32)
        Me.OptionCheckBox7.Name = UiText.OptionCheckBox7Name
        Me.OptionCheckBox7.Size = New System.Drawing.Size(61, 17)
        Me.OptionCheckBox7.TabIndex = 0
        Me.OptionCheckBox7.Text = UiText.OptionCheckBox7Text
        Me.OptionCheckBox7.UseVisualStyleBackColor = True
        '
        'SectionGroupBox2
        '
        Me.SectionGroupBox2.Controls.Add(Me.ShowTitleCheckBox)
        Me.SectionGroupBox2.Controls.Add(Me.OptionCheckBox14)
        Me.SectionGroupBox2.Controls.Add(Me.OptionCheckBox10)
        Me.SectionGroupBox2.Controls.Add(Me.OptionCheckBox11)
        Me.SectionGroupBox2.Controls.Add(Me.OptionCheckBox12)
        Me.SectionGroupBox2.Controls.Add(Me.OptionCheckBox13)
        Me.SectionGroupBox2.Location = New System.Drawing.Point(231, 24)
        Me.SectionGroupBox2.Name = UiText.SectionGroupBox2Name
        Me.SectionGroupBox2.Size = New System.Drawing.Size(676, 72)
        Me.SectionGroupBox2.TabIndex = 233
        Me.SectionGroupBox2.TabStop = False
        Me.SectionGroupBox2.Text = UiText.SectionGroupBox2Text
        '
        'ShowTitleCheckBox
        '
        Me.ShowTitleCheckBox.AutoSize = True
        Me.ShowTitleCheckBox.Location = New System.Drawing.Point(156, 43)
        Me.ShowTitleCheckBox.Name = UiText.ShowTitleCheckBoxName
        Me.ShowTitleCheckBox.Size = New System.Drawing.Size(119, 17)
        Me.ShowTitleCheckBox.TabIndex = 5
        Me.ShowTitleCheckBox.Text = UiText.ShowTitleCheckBoxText
        Me.ShowTitleCheckBox.UseVisualStyleBackColor = True
        '
        'OptionCheckBox14
        '
        Me.OptionCheckBox14.AutoSize = True
        Me.OptionCheckBox14.Location = New System.Drawing.Point(20, 43)
        Me.OptionCheckBox14.Name = UiText.OptionCheckBox14Name
        Me.OptionCheckBox14.Size = New System.Drawing.Size(115, 17)
        Me.OptionCheckBox14.TabIndex = 4
        Me.OptionCheckBox14.Text = UiText.OptionCheckBox14Text
        Me.OptionCheckBox14.UseVisualStyleBackColor = True
        '
        'OptionCheckBox10
        '
        Me.OptionCheckBox10.AutoSize = True
        Me.OptionCheckBox10.Location = New System.Drawing.Point(295, 43)
        Me.OptionCheckBox10.Name = UiText.OptionCheckBox10Name
        Me.OptionCheckBox10.Size = New System.Drawing.Size(123, 17)
        Me.OptionCheckBox10.TabIndex = 3
        Me.OptionCheckBox10.Text = UiText.OptionCheckBox10Text
        Me.OptionCheckBox10.UseVisualStyleBackColor = True
        '
        'OptionCheckBox11
        '
        Me.OptionCheckBox11.AutoSize = True
        Me.OptionCheckBox11.Location = New System.Drawing.Point(295, 22)
        Me.OptionCheckBox11.Name = UiText.OptionCheckBox11Name
        Me.OptionCheckBox11.Size = New System.Drawing.Size(102, 17)
        Me.OptionCheckBox11.TabIndex = 2
        Me.OptionCheckBox11.Text = UiText.OptionCheckBox11Text
        Me.OptionCheckBox11.UseVisualStyleBackColor = True
        '
        'OptionCheckBox12
        '
        Me.OptionCheckBox12.AutoSize = True
        Me.OptionCheckBox12.Location = New System.Drawing.Point(156, 22)
        Me.OptionCheckBox12.Name = UiText.OptionCheckBox12Name
        Me.OptionCheckBox12.Size = New System.Drawing.Size(112, 17)
        Me.OptionCheckBox12.TabIndex = 1
        Me.OptionCheckBox12.Text = UiText.OptionCheckBox12Text
        Me.OptionCheckBox12.UseVisualStyleBackColor = True
        '
        'OptionCheckBox13
        '
        Me.OptionCheckBox13.AutoSize = True
        Me.OptionCheckBox13.Location = New System.Drawing.Point(20, 22)
        Me.OptionCheckBox13.Name = UiText.OptionCheckBox13Name
        Me.OptionCheckBox13.Size = New System.Drawing.Size(95, 17)
        Me.OptionCheckBox13.TabIndex = 0
        Me.OptionCheckBox13.Text = UiText.OptionCheckBox13Text
        Me.OptionCheckBox13.UseVisualStyleBackColor = True
        '
        'ButtonGridForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(926, 554)
        Me.Controls.Add(Me.SectionGroupBox2)
        Me.Controls.Add(Me.SectionGroupBox1)
        Me.Controls.Add(Me.PageTabControl)
        Me.Controls.Add(Me.MainMenuStrip)
        Me.Font = New System.Drawing.Font(UiText.ButtonGridFormFont, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject(UiText.ButtonGridFormIcon), System.Drawing.Icon)
        Me.KeyPreview = True
        MyBase.MainMenuStrip = Me.MainMenuStrip
        Me.Name = UiText.ButtonGridFormName
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = UiText.ButtonGridFormText
        Me.MainMenuStrip.ResumeLayout(False)
        Me.MainMenuStrip.PerformLayout()
        Me.PageTabControl.ResumeLayout(False)
        Me.FirstTabPage.ResumeLayout(False)
        Me.SecondTabPage.ResumeLayout(False)
        Me.SectionGroupBox1.ResumeLayout(False)
        Me.SectionGroupBox1.PerformLayout()
        Me.SectionGroupBox2.ResumeLayout(False)
        Me.SectionGroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
