Partial Class MainForm4
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm4))
        Me.SourceGroupBox = New System.Windows.Forms.GroupBox()
        Me.Label08 = New System.Windows.Forms.Label()
        Me.Button01 = New System.Windows.Forms.Button()
        Me.FileListView = New System.Windows.Forms.ListView()
        Me.TypeColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.PathColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.ContextMenu01 = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.MenuItem04 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator02 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem05 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem06 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator08 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem27 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TargetGroupBox = New System.Windows.Forms.GroupBox()
        Me.OutputGroupBox = New System.Windows.Forms.GroupBox()
        Me.ContextMenu02 = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.MenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RepeatCheckBox = New System.Windows.Forms.CheckBox()
        Me.CrossfadeCheckBox = New System.Windows.Forms.CheckBox()
        Me.NormalizeCheckBox = New System.Windows.Forms.CheckBox()
        Me.FadeCheckBox = New System.Windows.Forms.CheckBox()
        Me.MonoCheckBox = New System.Windows.Forms.CheckBox()
        Me.MuteCheckBox = New System.Windows.Forms.CheckBox()
        Me.ShuffleCheckBox = New System.Windows.Forms.CheckBox()
        Me.FilterGroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button03 = New System.Windows.Forms.Button()
        Me.Label09 = New System.Windows.Forms.Label()
        Me.Button02 = New System.Windows.Forms.Button()
        Me.DragSourceListView = New System.Windows.Forms.ListView()
        Me.SizeColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.NameColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.DateColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.ContextMenu03 = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.MenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator09 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem28 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsGroupBox = New System.Windows.Forms.GroupBox()
        Me.ContextMenu04 = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.MenuItem15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem17 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem18 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator04 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem19 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem21 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem22 = New System.Windows.Forms.ToolStripMenuItem()
        Me.StartDatePicker = New System.Windows.Forms.DateTimePicker()
        Me.EndDatePicker = New System.Windows.Forms.DateTimePicker()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.DateGroupBox = New System.Windows.Forms.GroupBox()
        Me.PreviewGroupBox2 = New System.Windows.Forms.GroupBox()
        Me.DragTargetListView = New System.Windows.Forms.ListView()
        Me.ModifiedColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.AttributesColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.ContextMenu06 = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.MenuItem29 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem30 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProfileGroupBox = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Button04 = New System.Windows.Forms.Button()
        Me.ResultListView = New System.Windows.Forms.ListView()
        Me.VersionColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.OwnerColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.CountColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.ContextMenu05 = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.MenuItem23 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileOpenDialog = New System.Windows.Forms.OpenFileDialog()
        Me.MainTabControl = New System.Windows.Forms.TabControl()
        Me.FirstTabPage = New System.Windows.Forms.TabPage()
        Me.SecondTabPage = New System.Windows.Forms.TabPage()
        Me.ThirdTabPage = New System.Windows.Forms.TabPage()
        Me.FourthTabPage = New System.Windows.Forms.TabPage()
        Me.OptionsGroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ImportProgressBar = New System.Windows.Forms.ProgressBar()
        Me.StatusLabel2 = New System.Windows.Forms.Label()
        Me.StartButton = New System.Windows.Forms.Button()
        Me.ActionGroupBox = New System.Windows.Forms.GroupBox()
        Me.AudioEngine = New AudioDjStudio.AudioDjStudio()
        Me.SearchListView = New System.Windows.Forms.ListView()
        Me.SecondColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.ThirdContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.SeventeenthMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EighteenthMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FourthSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.NineteenthMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TwentiethMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FilterGroupBox = New System.Windows.Forms.GroupBox()
        Me.ApplyButton2 = New System.Windows.Forms.Button()
        Me.VolumeLabel = New System.Windows.Forms.Label()
        Me.StopButton = New System.Windows.Forms.Button()
        Me.PlaybackProgressBar = New System.Windows.Forms.ProgressBar()
        Me.NextButton = New System.Windows.Forms.Button()
        Me.PreviousButton = New System.Windows.Forms.Button()
        Me.TimeLabel = New System.Windows.Forms.Label()
        Me.TrackListView = New System.Windows.Forms.ListView()
        Me.FourthColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.FifthColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.SixthColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.SeventhColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.FourthContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.TwentyFirstMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem01 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator01 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem02 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem03 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PreviewGroupBox = New System.Windows.Forms.GroupBox()
        Me.DurationLabel = New System.Windows.Forms.Label()
        Me.PreviewListView = New System.Windows.Forms.ListView()
        Me.ExtensionColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.FirstColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.ThirdColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.SecondContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.FifteenthMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SixteenthMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainTabPage = New System.Windows.Forms.TabPage()
        Me.ListGroupBox = New System.Windows.Forms.GroupBox()
        Me.Label06 = New System.Windows.Forms.Label()
        Me.Label07 = New System.Windows.Forms.Label()
        Me.Label04 = New System.Windows.Forms.Label()
        Me.Label05 = New System.Windows.Forms.Label()
        Me.Label03 = New System.Windows.Forms.Label()
        Me.NineteenthLabel = New System.Windows.Forms.Label()
        Me.TwentiethLabel = New System.Windows.Forms.Label()
        Me.TwentyFirstLabel = New System.Windows.Forms.Label()
        Me.TwentySecondLabel = New System.Windows.Forms.Label()
        Me.SeventeenthLabel = New System.Windows.Forms.Label()
        Me.EighteenthLabel = New System.Windows.Forms.Label()
        Me.SixteenthLabel = New System.Windows.Forms.Label()
        Me.EighthLabel = New System.Windows.Forms.Label()
        Me.NinthLabel = New System.Windows.Forms.Label()
        Me.TenthLabel = New System.Windows.Forms.Label()
        Me.EleventhLabel = New System.Windows.Forms.Label()
        Me.TwelfthLabel = New System.Windows.Forms.Label()
        Me.ThirteenthLabel = New System.Windows.Forms.Label()
        Me.FourteenthLabel = New System.Windows.Forms.Label()
        Me.FifteenthLabel = New System.Windows.Forms.Label()
        Me.SeventhLabel = New System.Windows.Forms.Label()
        Me.FifthLabel = New System.Windows.Forms.Label()
        Me.SixthLabel = New System.Windows.Forms.Label()
        Me.FourthLabel = New System.Windows.Forms.Label()
        Me.SecondLabel = New System.Windows.Forms.Label()
        Me.ThirdLabel = New System.Windows.Forms.Label()
        Me.FirstLabel = New System.Windows.Forms.Label()
        Me.OptionsGroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label02 = New System.Windows.Forms.Label()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.ApplyButton = New System.Windows.Forms.Button()
        Me.SecondCheckBox = New System.Windows.Forms.CheckBox()
        Me.EnableCheckBox = New System.Windows.Forms.CheckBox()
        Me.FirstRadioButton = New System.Windows.Forms.RadioButton()
        Me.SecondRadioButton = New System.Windows.Forms.RadioButton()
        Me.DetailsGroupBox = New System.Windows.Forms.GroupBox()
        Me.Label01 = New System.Windows.Forms.Label()
        Me.ItemsListView = New System.Windows.Forms.ListView()
        Me.NameColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.FirstContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.EleventhMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TwelfthMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThirdSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ThirteenthMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FourteenthMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IconImageList = New System.Windows.Forms.ImageList(Me._components)
        Me.MainMenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlaylistMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FourthMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FirstSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SecondSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.HelpMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator05 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem24 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThirdMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.OptionsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThirdSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UndoMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedoMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator03 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem07 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem08 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem09 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator06 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem25 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator07 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem26 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThemeMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FourthMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.RecentMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.HelpMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SecondMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FirstMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SecondMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TenthMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThirdMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FirstSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.FifthMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SixthMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeventhMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SecondSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.NinthMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EighthMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HintToolTip = New System.Windows.Forms.ToolTip(Me._components)
        Me.FolderDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.ImportWorker = New System.ComponentModel.BackgroundWorker()
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me._components)
        Me.PlaybackTimer = New System.Windows.Forms.Timer(Me._components)
        Me.LoadWorker = New System.ComponentModel.BackgroundWorker()
        Me.Worker = New System.ComponentModel.BackgroundWorker()
        Me.SourceGroupBox.SuspendLayout()
        Me.ContextMenu01.SuspendLayout()
        Me.TargetGroupBox.SuspendLayout()
        Me.OutputGroupBox.SuspendLayout()
        Me.ContextMenu02.SuspendLayout()
        Me.FilterGroupBox2.SuspendLayout()
        Me.ContextMenu03.SuspendLayout()
        Me.OptionsGroupBox.SuspendLayout()
        Me.ContextMenu04.SuspendLayout()
        Me.DateGroupBox.SuspendLayout()
        Me.PreviewGroupBox2.SuspendLayout()
        Me.ContextMenu06.SuspendLayout()
        Me.ProfileGroupBox.SuspendLayout()
        Me.ContextMenu05.SuspendLayout()
        Me.MainTabControl.SuspendLayout()
        Me.FirstTabPage.SuspendLayout()
        Me.SecondTabPage.SuspendLayout()
        Me.ThirdTabPage.SuspendLayout()
        Me.FourthTabPage.SuspendLayout()
        Me.OptionsGroupBox2.SuspendLayout()
        Me.ActionGroupBox.SuspendLayout()
        Me.ThirdContextMenu.SuspendLayout()
        Me.FilterGroupBox.SuspendLayout()
        Me.FourthContextMenu.SuspendLayout()
        Me.PreviewGroupBox.SuspendLayout()
        Me.SecondContextMenu.SuspendLayout()
        Me.MainTabPage.SuspendLayout()
        Me.ListGroupBox.SuspendLayout()
        Me.OptionsGroupBox3.SuspendLayout()
        Me.DetailsGroupBox.SuspendLayout()
        Me.FirstContextMenu.SuspendLayout()
        Me.MainMenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'SourceGroupBox
        '
        Me.SourceGroupBox.Controls.Add(Me.Label08)
        Me.SourceGroupBox.Controls.Add(Me.Button01)
        Me.SourceGroupBox.Controls.Add(Me.FileListView)
        Me.SourceGroupBox.Location = New System.Drawing.Point(6, 6)
        Me.SourceGroupBox.Name = UiText.SourceGroupBoxName
        Me.SourceGroupBox.Size = New System.Drawing.Size(985, 656)
        Me.SourceGroupBox.TabIndex = 0
        Me.SourceGroupBox.TabStop = False
        Me.SourceGroupBox.Text = UiText.SourceGroupBoxText
        '
        'Label08
        '
        Me.Label08.ForeColor = System.Drawing.Color.Navy
        Me.Label08.Location = New System.Drawing.Point(201, 13)
        Me.Label08.Name = UiText.Label08Name
        Me.Label08.Size = New System.Drawing.Size(777, 35)
        Me.Label08.TabIndex = 2
        Me.Label08.Text = resources.GetString(UiText.Label08TextKey)
        Me.Label08.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button01
        '
        Me.Button01.Location = New System.Drawing.Point(6, 20)
        Me.Button01.Name = UiText.Button01Name
        Me.Button01.Size = New System.Drawing.Size(189, 28)
        Me.Button01.TabIndex = 3
        Me.Button01.Text = UiText.Button01Text
        Me.HintToolTip.SetToolTip(Me.Button01, UiText.Button01ToolTip)
        Me.Button01.UseVisualStyleBackColor = True
        '
        'FileListView
        '
        Me.FileListView.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.FileListView.AllowDrop = True
        Me.FileListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.TypeColumnHeader, Me.PathColumnHeader})
        Me.FileListView.ContextMenuStrip = Me.ContextMenu01
        Me.FileListView.FullRowSelect = True
        Me.FileListView.Location = New System.Drawing.Point(6, 54)
        Me.FileListView.Name = UiText.FileListViewName
        Me.FileListView.Size = New System.Drawing.Size(972, 600)
        Me.FileListView.TabIndex = 2
        Me.HintToolTip.SetToolTip(Me.FileListView, UiText.FileListViewToolTip)
        Me.FileListView.UseCompatibleStateImageBehavior = False
        Me.FileListView.View = System.Windows.Forms.View.Details
        '
        'TypeColumnHeader
        '
        Me.TypeColumnHeader.Text = UiText.TypeColumnHeaderText
        '
        'PathColumnHeader
        '
        Me.PathColumnHeader.Text = UiText.PathColumnHeaderText
        '
        'ContextMenu01
        '
        Me.ContextMenu01.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem04, Me.MenuSeparator02, Me.MenuItem05, Me.MenuItem06, Me.MenuSeparator08, Me.MenuItem27})
        Me.ContextMenu01.Name = UiText.ContextMenu01Name
        Me.ContextMenu01.Size = New System.Drawing.Size(249, 104)
        '
        'MenuItem04
        '
        Me.MenuItem04.Image = ImageResources.AddMediaFolder
        Me.MenuItem04.Name = UiText.MenuItem04Name
        Me.MenuItem04.Size = New System.Drawing.Size(248, 22)
        Me.MenuItem04.Text = UiText.MenuItem04Text
        Me.MenuItem04.ToolTipText = UiText.MenuItem04ToolTip
        '
        'MenuSeparator02
        '
        Me.MenuSeparator02.Name = UiText.MenuSeparator02Name
        Me.MenuSeparator02.Size = New System.Drawing.Size(245, 6)
        '
        'MenuItem05
        '
        Me.MenuItem05.Image = ImageResources.Remove
        Me.MenuItem05.Name = UiText.MenuItem05Name
        Me.MenuItem05.Size = New System.Drawing.Size(248, 22)
        Me.MenuItem05.Text = UiText.MenuItem05Text
        Me.MenuItem05.ToolTipText = UiText.MenuItem05ToolTip
        '
        'MenuItem06
        '
        Me.MenuItem06.Image = ImageResources.Clear
        Me.MenuItem06.Name = UiText.MenuItem06Name
        Me.MenuItem06.Size = New System.Drawing.Size(248, 22)
        Me.MenuItem06.Text = UiText.MenuItem06Text
        Me.MenuItem06.ToolTipText = UiText.MenuItem06ToolTip
        '
        'MenuSeparator08
        '
        Me.MenuSeparator08.Name = UiText.MenuSeparator08Name
        Me.MenuSeparator08.Size = New System.Drawing.Size(245, 6)
        '
        'MenuItem27
        '
        Me.MenuItem27.Image = ImageResources.AutoAdvanceList
        Me.MenuItem27.Name = UiText.MenuItem27Name
        Me.MenuItem27.Size = New System.Drawing.Size(248, 22)
        Me.MenuItem27.Text = UiText.MenuItem27Text
        Me.MenuItem27.ToolTipText = UiText.MenuItem27ToolTip
        '
        'TargetGroupBox
        '
        Me.TargetGroupBox.Controls.Add(Me.OutputGroupBox)
        Me.TargetGroupBox.Controls.Add(Me.FilterGroupBox2)
        Me.TargetGroupBox.Controls.Add(Me.OptionsGroupBox)
        Me.TargetGroupBox.Location = New System.Drawing.Point(6, 6)
        Me.TargetGroupBox.Name = UiText.TargetGroupBoxName
        Me.TargetGroupBox.Size = New System.Drawing.Size(985, 656)
        Me.TargetGroupBox.TabIndex = 1
        Me.TargetGroupBox.TabStop = False
        Me.TargetGroupBox.Text = UiText.TargetGroupBoxText
        '
        'OutputGroupBox
        '
        Me.OutputGroupBox.ContextMenuStrip = Me.ContextMenu02
        Me.OutputGroupBox.Controls.Add(Me.RepeatCheckBox)
        Me.OutputGroupBox.Controls.Add(Me.CrossfadeCheckBox)
        Me.OutputGroupBox.Controls.Add(Me.NormalizeCheckBox)
        Me.OutputGroupBox.Controls.Add(Me.FadeCheckBox)
        Me.OutputGroupBox.Controls.Add(Me.MonoCheckBox)
        Me.OutputGroupBox.Controls.Add(Me.MuteCheckBox)
        Me.OutputGroupBox.Controls.Add(Me.ShuffleCheckBox)
        Me.OutputGroupBox.Location = New System.Drawing.Point(647, 15)
        Me.OutputGroupBox.Name = UiText.OutputGroupBoxName
        Me.OutputGroupBox.Size = New System.Drawing.Size(332, 48)
        Me.OutputGroupBox.TabIndex = 9
        Me.OutputGroupBox.TabStop = False
        Me.OutputGroupBox.Text = UiText.OutputGroupBoxText
        '
        'ContextMenu02
        '
        Me.ContextMenu02.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem11, Me.MenuItem12, Me.MenuItem13})
        Me.ContextMenu02.Name = UiText.ContextMenu02Name
        Me.ContextMenu02.Size = New System.Drawing.Size(154, 70)
        '
        'MenuItem11
        '
        Me.MenuItem11.Name = UiText.MenuItem11Name
        Me.MenuItem11.Size = New System.Drawing.Size(153, 22)
        Me.MenuItem11.Text = UiText.MenuItem11Text
        '
        'MenuItem12
        '
        Me.MenuItem12.Name = UiText.MenuItem12Name
        Me.MenuItem12.Size = New System.Drawing.Size(153, 22)
        Me.MenuItem12.Text = UiText.MenuItem12Text
        '
        'MenuItem13
        '
        Me.MenuItem13.Name = UiText.MenuItem13Name
        Me.MenuItem13.Size = New System.Drawing.Size(153, 22)
        Me.MenuItem13.Text = UiText.MenuItem13Text
        '
        'RepeatCheckBox
        '
        Me.RepeatCheckBox.Appearance = System.Windows.Forms.Appearance.Button
        Me.RepeatCheckBox.ContextMenuStrip = Me.ContextMenu02
        Me.RepeatCheckBox.Location = New System.Drawing.Point(284, 17)
        Me.RepeatCheckBox.Name = UiText.RepeatCheckBoxName
        Me.RepeatCheckBox.Size = New System.Drawing.Size(40, 23)
        Me.RepeatCheckBox.TabIndex = 6
        Me.RepeatCheckBox.Text = UiText.RepeatCheckBoxText
        Me.RepeatCheckBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RepeatCheckBox.UseVisualStyleBackColor = True
        '
        'CrossfadeCheckBox
        '
        Me.CrossfadeCheckBox.Appearance = System.Windows.Forms.Appearance.Button
        Me.CrossfadeCheckBox.ContextMenuStrip = Me.ContextMenu02
        Me.CrossfadeCheckBox.Location = New System.Drawing.Point(238, 17)
        Me.CrossfadeCheckBox.Name = UiText.CrossfadeCheckBoxName
        Me.CrossfadeCheckBox.Size = New System.Drawing.Size(40, 23)
        Me.CrossfadeCheckBox.TabIndex = 5
        Me.CrossfadeCheckBox.Text = UiText.CrossfadeCheckBoxText
        Me.CrossfadeCheckBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CrossfadeCheckBox.UseVisualStyleBackColor = True
        '
        'NormalizeCheckBox
        '
        Me.NormalizeCheckBox.Appearance = System.Windows.Forms.Appearance.Button
        Me.NormalizeCheckBox.ContextMenuStrip = Me.ContextMenu02
        Me.NormalizeCheckBox.Location = New System.Drawing.Point(192, 17)
        Me.NormalizeCheckBox.Name = UiText.NormalizeCheckBoxName
        Me.NormalizeCheckBox.Size = New System.Drawing.Size(40, 23)
        Me.NormalizeCheckBox.TabIndex = 4
        Me.NormalizeCheckBox.Text = UiText.NormalizeCheckBoxText
        Me.NormalizeCheckBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.NormalizeCheckBox.UseVisualStyleBackColor = True
        '
        'FadeCheckBox
        '
        Me.FadeCheckBox.Appearance = System.Windows.Forms.Appearance.Button
        Me.FadeCheckBox.ContextMenuStrip = Me.ContextMenu02
        Me.FadeCheckBox.Location = New System.Drawing.Point(146, 17)
        Me.FadeCheckBox.Name = UiText.FadeCheckBoxName
        Me.FadeCheckBox.Size = New System.Drawing.Size(40, 23)
        Me.FadeCheckBox.TabIndex = 3
        Me.FadeCheckBox.Text = UiText.FadeCheckBoxText
        Me.FadeCheckBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.FadeCheckBox.UseVisualStyleBackColor = True
        '
        'MonoCheckBox
        '
        Me.MonoCheckBox.Appearance = System.Windows.Forms.Appearance.Button
        Me.MonoCheckBox.ContextMenuStrip = Me.ContextMenu02
        Me.MonoCheckBox.Location = New System.Drawing.Point(100, 17)
        Me.MonoCheckBox.Name = UiText.MonoCheckBoxName
        Me.MonoCheckBox.Size = New System.Drawing.Size(40, 23)
        Me.MonoCheckBox.TabIndex = 2
        Me.MonoCheckBox.Text = UiText.MonoCheckBoxText
        Me.MonoCheckBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MonoCheckBox.UseVisualStyleBackColor = True
        '
        'MuteCheckBox
        '
        Me.MuteCheckBox.Appearance = System.Windows.Forms.Appearance.Button
        Me.MuteCheckBox.ContextMenuStrip = Me.ContextMenu02
        Me.MuteCheckBox.Location = New System.Drawing.Point(54, 17)
        Me.MuteCheckBox.Name = UiText.MuteCheckBoxName
        Me.MuteCheckBox.Size = New System.Drawing.Size(40, 23)
        Me.MuteCheckBox.TabIndex = 1
        Me.MuteCheckBox.Text = UiText.MuteCheckBoxText
        Me.MuteCheckBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MuteCheckBox.UseVisualStyleBackColor = True
        '
        'ShuffleCheckBox
        '
        Me.ShuffleCheckBox.Appearance = System.Windows.Forms.Appearance.Button
        Me.ShuffleCheckBox.ContextMenuStrip = Me.ContextMenu02
        Me.ShuffleCheckBox.Location = New System.Drawing.Point(8, 17)
        Me.ShuffleCheckBox.Name = UiText.ShuffleCheckBoxName
        Me.ShuffleCheckBox.Size = New System.Drawing.Size(40, 23)
        Me.ShuffleCheckBox.TabIndex = 0
        Me.ShuffleCheckBox.Text = UiText.ShuffleCheckBoxText
        Me.ShuffleCheckBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ShuffleCheckBox.UseVisualStyleBackColor = True
        '
        'FilterGroupBox2
        '
        Me.FilterGroupBox2.Controls.Add(Me.Button03)
        Me.FilterGroupBox2.Controls.Add(Me.Label09)
        Me.FilterGroupBox2.Controls.Add(Me.Button02)
        Me.FilterGroupBox2.Controls.Add(Me.DragSourceListView)
        Me.FilterGroupBox2.Location = New System.Drawing.Point(6, 67)
        Me.FilterGroupBox2.Name = UiText.FilterGroupBox2Name
        Me.FilterGroupBox2.Size = New System.Drawing.Size(973, 583)
        Me.FilterGroupBox2.TabIndex = 8
        Me.FilterGroupBox2.TabStop = False
        Me.FilterGroupBox2.Text = UiText.FilterGroupBox2Text
        '
        'Button03
        '
        Me.Button03.Location = New System.Drawing.Point(6, 54)
        Me.Button03.Name = UiText.Button03Name
        Me.Button03.Size = New System.Drawing.Size(189, 28)
        Me.Button03.TabIndex = 6
        Me.Button03.Text = UiText.Button03Text
        Me.Button03.UseVisualStyleBackColor = True
        '
        'Label09
        '
        Me.Label09.ForeColor = System.Drawing.Color.Navy
        Me.Label09.Location = New System.Drawing.Point(201, 13)
        Me.Label09.Name = UiText.Label09Name
        Me.Label09.Size = New System.Drawing.Size(763, 75)
        Me.Label09.TabIndex = 4
        Me.Label09.Text = resources.GetString(UiText.Label09TextKey)
        Me.Label09.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button02
        '
        Me.Button02.Location = New System.Drawing.Point(6, 20)
        Me.Button02.Name = UiText.Button02Name
        Me.Button02.Size = New System.Drawing.Size(189, 28)
        Me.Button02.TabIndex = 5
        Me.Button02.Text = UiText.Button02Text
        Me.HintToolTip.SetToolTip(Me.Button02, UiText.Button02ToolTip)
        Me.Button02.UseVisualStyleBackColor = True
        '
        'DragSourceListView
        '
        Me.DragSourceListView.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.DragSourceListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.SizeColumnHeader, Me.NameColumnHeader2, Me.DateColumnHeader})
        Me.DragSourceListView.ContextMenuStrip = Me.ContextMenu03
        Me.DragSourceListView.FullRowSelect = True
        Me.DragSourceListView.Location = New System.Drawing.Point(6, 91)
        Me.DragSourceListView.Name = UiText.DragSourceListViewName
        Me.DragSourceListView.Size = New System.Drawing.Size(958, 486)
        Me.DragSourceListView.TabIndex = 1
        Me.HintToolTip.SetToolTip(Me.DragSourceListView, UiText.DragSourceListViewToolTip)
        Me.DragSourceListView.UseCompatibleStateImageBehavior = False
        Me.DragSourceListView.View = System.Windows.Forms.View.Details
        '
        'SizeColumnHeader
        '
        Me.SizeColumnHeader.Text = UiText.SizeColumnHeaderText
        '
        'NameColumnHeader2
        '
        Me.NameColumnHeader2.Text = UiText.NameColumnHeader2Text
        '
        'DateColumnHeader
        '
        Me.DateColumnHeader.Text = UiText.DateColumnHeaderText
        '
        'ContextMenu03
        '
        Me.ContextMenu03.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem14, Me.MenuSeparator09, Me.MenuItem28})
        Me.ContextMenu03.Name = UiText.ContextMenu03Name
        Me.ContextMenu03.Size = New System.Drawing.Size(249, 54)
        '
        'MenuItem14
        '
        Me.MenuItem14.Image = ImageResources.History
        Me.MenuItem14.Name = UiText.MenuItem14Name
        Me.MenuItem14.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F3), System.Windows.Forms.Keys)
        Me.MenuItem14.Size = New System.Drawing.Size(248, 22)
        Me.MenuItem14.Text = UiText.MenuItem14Text
        Me.MenuItem14.ToolTipText = UiText.MenuItem14ToolTip
        '
        'MenuSeparator09
        '
        Me.MenuSeparator09.Name = UiText.MenuSeparator09Name
        Me.MenuSeparator09.Size = New System.Drawing.Size(245, 6)
        '
        'MenuItem28
        '
        Me.MenuItem28.Image = ImageResources.AutoAdvanceList
        Me.MenuItem28.Name = UiText.MenuItem28Name
        Me.MenuItem28.Size = New System.Drawing.Size(248, 22)
        Me.MenuItem28.Text = UiText.MenuItem28Text
        Me.MenuItem28.ToolTipText = UiText.MenuItem28ToolTip
        '
        'OptionsGroupBox
        '
        Me.OptionsGroupBox.ContextMenuStrip = Me.ContextMenu04
        Me.OptionsGroupBox.Controls.Add(Me.StartDatePicker)
        Me.OptionsGroupBox.Controls.Add(Me.EndDatePicker)
        Me.OptionsGroupBox.Controls.Add(Me.StatusLabel)
        Me.OptionsGroupBox.Location = New System.Drawing.Point(6, 15)
        Me.OptionsGroupBox.Name = UiText.OptionsGroupBoxName
        Me.OptionsGroupBox.Size = New System.Drawing.Size(632, 49)
        Me.OptionsGroupBox.TabIndex = 6
        Me.OptionsGroupBox.TabStop = False
        Me.OptionsGroupBox.Text = UiText.OptionsGroupBoxText
        '
        'ContextMenu04
        '
        Me.ContextMenu04.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem15, Me.MenuItem16, Me.MenuItem17, Me.MenuItem18, Me.MenuSeparator04, Me.MenuItem19, Me.MenuItem20, Me.MenuItem21, Me.MenuItem22})
        Me.ContextMenu04.Name = UiText.ContextMenu04Name
        Me.ContextMenu04.Size = New System.Drawing.Size(159, 186)
        '
        'MenuItem15
        '
        Me.MenuItem15.Name = UiText.MenuItem15Name
        Me.MenuItem15.Size = New System.Drawing.Size(158, 22)
        Me.MenuItem15.Text = UiText.MenuItem15Text
        Me.MenuItem15.ToolTipText = UiText.MenuItem15ToolTip
        '
        'MenuItem16
        '
        Me.MenuItem16.Name = UiText.MenuItem16Name
        Me.MenuItem16.Size = New System.Drawing.Size(158, 22)
        Me.MenuItem16.Text = UiText.MenuItem16Text
        Me.MenuItem16.ToolTipText = UiText.MenuItem16ToolTip
        '
        'MenuItem17
        '
        Me.MenuItem17.Name = UiText.MenuItem17Name
        Me.MenuItem17.Size = New System.Drawing.Size(158, 22)
        Me.MenuItem17.Text = UiText.MenuItem17Text
        Me.MenuItem17.ToolTipText = UiText.MenuItem17ToolTip
        '
        'MenuItem18
        '
        Me.MenuItem18.Name = UiText.MenuItem18Name
        Me.MenuItem18.Size = New System.Drawing.Size(158, 22)
        Me.MenuItem18.Text = UiText.MenuItem18Text
        Me.MenuItem18.ToolTipText = UiText.MenuItem18ToolTip
        '
        'MenuSeparator04
        '
        Me.MenuSeparator04.Name = UiText.MenuSeparator04Name
        Me.MenuSeparator04.Size = New System.Drawing.Size(155, 6)
        '
        'MenuItem19
        '
        Me.MenuItem19.Name = UiText.MenuItem19Name
        Me.MenuItem19.Size = New System.Drawing.Size(158, 22)
        Me.MenuItem19.Text = UiText.MenuItem19Text
        Me.MenuItem19.ToolTipText = UiText.MenuItem19ToolTip
        '
        'MenuItem20
        '
        Me.MenuItem20.Name = UiText.MenuItem20Name
        Me.MenuItem20.Size = New System.Drawing.Size(158, 22)
        Me.MenuItem20.Text = UiText.MenuItem20Text
        Me.MenuItem20.ToolTipText = UiText.MenuItem20ToolTip
        '
        'MenuItem21
        '
        Me.MenuItem21.Name = UiText.MenuItem21Name
        Me.MenuItem21.Size = New System.Drawing.Size(158, 22)
        Me.MenuItem21.Text = UiText.MenuItem21Text
        Me.MenuItem21.ToolTipText = UiText.MenuItem21ToolTip
        '
        'MenuItem22
        '
        Me.MenuItem22.Name = UiText.MenuItem22Name
        Me.MenuItem22.Size = New System.Drawing.Size(158, 22)
        Me.MenuItem22.Text = UiText.MenuItem22Text
        Me.MenuItem22.ToolTipText = UiText.MenuItem22ToolTip
        '
        'StartDatePicker
        '
        Me.StartDatePicker.ContextMenuStrip = Me.ContextMenu04
        Me.StartDatePicker.CustomFormat = UiText.StartDatePickerFormat
        Me.StartDatePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.StartDatePicker.Location = New System.Drawing.Point(6, 17)
        Me.StartDatePicker.Name = UiText.StartDatePickerName
        Me.StartDatePicker.ShowUpDown = True
        Me.StartDatePicker.Size = New System.Drawing.Size(288, 21)
        Me.StartDatePicker.TabIndex = 2
        Me.HintToolTip.SetToolTip(Me.StartDatePicker, UiText.StartDatePickerToolTip)
        '
        'EndDatePicker
        '
        Me.EndDatePicker.ContextMenuStrip = Me.ContextMenu04
        Me.EndDatePicker.CustomFormat = UiText.EndDatePickerFormat
        Me.EndDatePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.EndDatePicker.Location = New System.Drawing.Point(338, 17)
        Me.EndDatePicker.Name = UiText.EndDatePickerName
        Me.EndDatePicker.ShowUpDown = True
        Me.EndDatePicker.Size = New System.Drawing.Size(288, 21)
        Me.EndDatePicker.TabIndex = 3
        Me.HintToolTip.SetToolTip(Me.EndDatePicker, UiText.EndDatePickerToolTip)
        '
        'StatusLabel
        '
        Me.StatusLabel.ContextMenuStrip = Me.ContextMenu04
        Me.StatusLabel.Location = New System.Drawing.Point(306, 17)
        Me.StatusLabel.Name = UiText.StatusLabelName
        Me.StatusLabel.Size = New System.Drawing.Size(22, 21)
        Me.StatusLabel.TabIndex = 4
        Me.StatusLabel.Text = UiText.StatusLabelText
        Me.StatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DateGroupBox
        '
        Me.DateGroupBox.Controls.Add(Me.PreviewGroupBox2)
        Me.DateGroupBox.Controls.Add(Me.ProfileGroupBox)
        Me.DateGroupBox.Location = New System.Drawing.Point(6, 6)
        Me.DateGroupBox.Name = UiText.DateGroupBoxName
        Me.DateGroupBox.Size = New System.Drawing.Size(986, 656)
        Me.DateGroupBox.TabIndex = 2
        Me.DateGroupBox.TabStop = False
        Me.DateGroupBox.Text = UiText.DateGroupBoxText
        '
        'PreviewGroupBox2
        '
        Me.PreviewGroupBox2.Controls.Add(Me.DragTargetListView)
        Me.PreviewGroupBox2.Location = New System.Drawing.Point(6, 441)
        Me.PreviewGroupBox2.Name = UiText.PreviewGroupBox2Name
        Me.PreviewGroupBox2.Size = New System.Drawing.Size(972, 209)
        Me.PreviewGroupBox2.TabIndex = 10
        Me.PreviewGroupBox2.TabStop = False
        Me.PreviewGroupBox2.Text = UiText.PreviewGroupBox2Text
        '
        'DragTargetListView
        '
        Me.DragTargetListView.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.DragTargetListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ModifiedColumnHeader, Me.AttributesColumnHeader})
        Me.DragTargetListView.ContextMenuStrip = Me.ContextMenu06
        Me.DragTargetListView.FullRowSelect = True
        Me.DragTargetListView.Location = New System.Drawing.Point(6, 20)
        Me.DragTargetListView.Name = UiText.DragTargetListViewName
        Me.DragTargetListView.Size = New System.Drawing.Size(960, 183)
        Me.DragTargetListView.TabIndex = 5
        Me.HintToolTip.SetToolTip(Me.DragTargetListView, UiText.DragTargetListViewToolTip)
        Me.DragTargetListView.UseCompatibleStateImageBehavior = False
        Me.DragTargetListView.View = System.Windows.Forms.View.Details
        '
        'ModifiedColumnHeader
        '
        Me.ModifiedColumnHeader.Text = UiText.ModifiedColumnHeaderText
        '
        'AttributesColumnHeader
        '
        Me.AttributesColumnHeader.Text = UiText.AttributesColumnHeaderText
        '
        'ContextMenu06
        '
        Me.ContextMenu06.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem29, Me.MenuSeparator10, Me.MenuItem30})
        Me.ContextMenu06.Name = UiText.ContextMenu06Name
        Me.ContextMenu06.Size = New System.Drawing.Size(249, 54)
        '
        'MenuItem29
        '
        Me.MenuItem29.Image = ImageResources.Suggesting
        Me.MenuItem29.Name = UiText.MenuItem29Name
        Me.MenuItem29.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.MenuItem29.Size = New System.Drawing.Size(248, 22)
        Me.MenuItem29.Text = UiText.MenuItem29Text
        Me.MenuItem29.ToolTipText = UiText.MenuItem29ToolTip
        '
        'MenuSeparator10
        '
        Me.MenuSeparator10.Name = UiText.MenuSeparator10Name
        Me.MenuSeparator10.Size = New System.Drawing.Size(245, 6)
        '
        'MenuItem30
        '
        Me.MenuItem30.Image = ImageResources.AutoAdvanceList
        Me.MenuItem30.Name = UiText.MenuItem30Name
        Me.MenuItem30.Size = New System.Drawing.Size(248, 22)
        Me.MenuItem30.Text = UiText.MenuItem30Text
        Me.MenuItem30.ToolTipText = UiText.MenuItem30ToolTip
        '
        'ProfileGroupBox
        '
        Me.ProfileGroupBox.Controls.Add(Me.Label10)
        Me.ProfileGroupBox.Controls.Add(Me.Button04)
        Me.ProfileGroupBox.Controls.Add(Me.ResultListView)
        Me.ProfileGroupBox.Location = New System.Drawing.Point(6, 15)
        Me.ProfileGroupBox.Name = UiText.ProfileGroupBoxName
        Me.ProfileGroupBox.Size = New System.Drawing.Size(972, 423)
        Me.ProfileGroupBox.TabIndex = 9
        Me.ProfileGroupBox.TabStop = False
        Me.ProfileGroupBox.Text = UiText.ProfileGroupBoxText
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.Navy
        Me.Label10.Location = New System.Drawing.Point(203, 13)
        Me.Label10.Name = UiText.Label10Name
        Me.Label10.Size = New System.Drawing.Size(763, 35)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = resources.GetString(UiText.Label10TextKey)
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button04
        '
        Me.Button04.Location = New System.Drawing.Point(6, 20)
        Me.Button04.Name = UiText.Button04Name
        Me.Button04.Size = New System.Drawing.Size(189, 28)
        Me.Button04.TabIndex = 6
        Me.Button04.Text = UiText.Button04Text
        Me.HintToolTip.SetToolTip(Me.Button04, UiText.Button04ToolTip)
        Me.Button04.UseVisualStyleBackColor = True
        '
        'ResultListView
        '
        Me.ResultListView.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.ResultListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.VersionColumnHeader, Me.OwnerColumnHeader, Me.CountColumnHeader})
        Me.ResultListView.ContextMenuStrip = Me.ContextMenu05
        Me.ResultListView.FullRowSelect = True
        Me.ResultListView.Location = New System.Drawing.Point(6, 55)
        Me.ResultListView.MultiSelect = False
        Me.ResultListView.Name = UiText.ResultListViewName
        Me.ResultListView.Size = New System.Drawing.Size(960, 362)
        Me.ResultListView.TabIndex = 4
        Me.HintToolTip.SetToolTip(Me.ResultListView, UiText.ResultListViewToolTip)
        Me.ResultListView.UseCompatibleStateImageBehavior = False
        Me.ResultListView.View = System.Windows.Forms.View.Details
        '
        'VersionColumnHeader
        '
        Me.VersionColumnHeader.Text = UiText.VersionColumnHeaderText
        '
        'OwnerColumnHeader
        '
        Me.OwnerColumnHeader.Text = UiText.OwnerColumnHeaderText
        '
        'CountColumnHeader
        '
        Me.CountColumnHeader.Text = UiText.CountColumnHeaderText
        '
        'ContextMenu05
        '
        Me.ContextMenu05.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem23})
        Me.ContextMenu05.Name = UiText.ContextMenu05Name
        Me.ContextMenu05.Size = New System.Drawing.Size(190, 26)
        '
        'MenuItem23
        '
        Me.MenuItem23.Image = ImageResources.Suggesting
        Me.MenuItem23.Name = UiText.MenuItem23Name
        Me.MenuItem23.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.MenuItem23.Size = New System.Drawing.Size(189, 22)
        Me.MenuItem23.Text = UiText.MenuItem23Text
        Me.MenuItem23.ToolTipText = UiText.MenuItem23ToolTip
        '
        'FileOpenDialog
        '
        Me.FileOpenDialog.FileName = UiText.FileOpenDialogFileName
        '
        'MainTabControl
        '
        Me.MainTabControl.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.MainTabControl.Controls.Add(Me.FirstTabPage)
        Me.MainTabControl.Controls.Add(Me.SecondTabPage)
        Me.MainTabControl.Controls.Add(Me.ThirdTabPage)
        Me.MainTabControl.Controls.Add(Me.FourthTabPage)
        Me.MainTabControl.Controls.Add(Me.MainTabPage)
        Me.MainTabControl.ImageList = Me.IconImageList
        Me.MainTabControl.Location = New System.Drawing.Point(0, 27)
        Me.MainTabControl.Name = UiText.MainTabControlName
        Me.MainTabControl.SelectedIndex = 0
        Me.MainTabControl.Size = New System.Drawing.Size(1005, 702)
        Me.MainTabControl.TabIndex = 3
        '
        'FirstTabPage
        '
        Me.FirstTabPage.Controls.Add(Me.SourceGroupBox)
        Me.FirstTabPage.ImageIndex = 0
        Me.FirstTabPage.Location = New System.Drawing.Point(4, 26)
        Me.FirstTabPage.Name = UiText.FirstTabPageName
        Me.FirstTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.FirstTabPage.Size = New System.Drawing.Size(997, 672)
        Me.FirstTabPage.TabIndex = 0
        Me.FirstTabPage.Text = UiText.FirstTabPageText
        Me.FirstTabPage.UseVisualStyleBackColor = True
        '
        'SecondTabPage
        '
        Me.SecondTabPage.Controls.Add(Me.TargetGroupBox)
        Me.SecondTabPage.ImageIndex = 1
        Me.SecondTabPage.Location = New System.Drawing.Point(4, 26)
        Me.SecondTabPage.Name = UiText.SecondTabPageName
        Me.SecondTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.SecondTabPage.Size = New System.Drawing.Size(997, 672)
        Me.SecondTabPage.TabIndex = 1
        Me.SecondTabPage.Text = UiText.SecondTabPageText
        Me.SecondTabPage.UseVisualStyleBackColor = True
        '
        'ThirdTabPage
        '
        Me.ThirdTabPage.Controls.Add(Me.DateGroupBox)
        Me.ThirdTabPage.ImageIndex = 2
        Me.ThirdTabPage.Location = New System.Drawing.Point(4, 26)
        Me.ThirdTabPage.Name = UiText.ThirdTabPageName
        Me.ThirdTabPage.Size = New System.Drawing.Size(997, 672)
        Me.ThirdTabPage.TabIndex = 2
        Me.ThirdTabPage.Text = UiText.ThirdTabPageText
        Me.ThirdTabPage.UseVisualStyleBackColor = True
        '
        'FourthTabPage
        '
        Me.FourthTabPage.Controls.Add(Me.OptionsGroupBox2)
        Me.FourthTabPage.ImageIndex = 3
        Me.FourthTabPage.Location = New System.Drawing.Point(4, 26)
        Me.FourthTabPage.Name = UiText.FourthTabPageName
        Me.FourthTabPage.Size = New System.Drawing.Size(997, 672)
        Me.FourthTabPage.TabIndex = 3
        Me.FourthTabPage.Text = UiText.FourthTabPageText
        Me.FourthTabPage.UseVisualStyleBackColor = True
        '
        'OptionsGroupBox2
        '
        Me.OptionsGroupBox2.Controls.Add(Me.ImportProgressBar)
        Me.OptionsGroupBox2.Controls.Add(Me.StatusLabel2)
        Me.OptionsGroupBox2.Controls.Add(Me.StartButton)
        Me.OptionsGroupBox2.Controls.Add(Me.ActionGroupBox)
        Me.OptionsGroupBox2.Controls.Add(Me.FilterGroupBox)
        Me.OptionsGroupBox2.Controls.Add(Me.PreviewGroupBox)
        Me.OptionsGroupBox2.Location = New System.Drawing.Point(6, 6)
        Me.OptionsGroupBox2.Name = UiText.OptionsGroupBox2Name
        Me.OptionsGroupBox2.Size = New System.Drawing.Size(985, 656)
        Me.OptionsGroupBox2.TabIndex = 0
        Me.OptionsGroupBox2.TabStop = False
        Me.OptionsGroupBox2.Text = UiText.OptionsGroupBox2Text
        '
        'ImportProgressBar
        '
        Me.ImportProgressBar.Location = New System.Drawing.Point(365, 20)
        Me.ImportProgressBar.Name = UiText.ImportProgressBarName
        Me.ImportProgressBar.Size = New System.Drawing.Size(608, 21)
        Me.ImportProgressBar.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ImportProgressBar.TabIndex = 7
        Me.HintToolTip.SetToolTip(Me.ImportProgressBar, UiText.ImportProgressBarToolTip)
        '
        'StatusLabel2
        '
        Me.StatusLabel2.Location = New System.Drawing.Point(80, 20)
        Me.StatusLabel2.Name = UiText.StatusLabel2Name
        Me.StatusLabel2.Size = New System.Drawing.Size(279, 21)
        Me.StatusLabel2.TabIndex = 5
        Me.StatusLabel2.Text = UiText.StatusLabel2Text
        Me.StatusLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.HintToolTip.SetToolTip(Me.StatusLabel2, UiText.StatusLabel2ToolTip)
        '
        'StartButton
        '
        Me.StartButton.Location = New System.Drawing.Point(6, 20)
        Me.StartButton.Name = UiText.StartButtonName
        Me.StartButton.Size = New System.Drawing.Size(68, 21)
        Me.StartButton.TabIndex = 4
        Me.StartButton.Text = UiText.StartButtonText
        Me.HintToolTip.SetToolTip(Me.StartButton, UiText.StartButtonToolTip)
        Me.StartButton.UseVisualStyleBackColor = True
        '
        'ActionGroupBox
        '
        Me.ActionGroupBox.Controls.Add(Me.AudioEngine)
        Me.ActionGroupBox.Controls.Add(Me.SearchListView)
        Me.ActionGroupBox.Location = New System.Drawing.Point(463, 49)
        Me.ActionGroupBox.Name = UiText.ActionGroupBoxName
        Me.ActionGroupBox.Size = New System.Drawing.Size(516, 179)
        Me.ActionGroupBox.TabIndex = 3
        Me.ActionGroupBox.TabStop = False
        Me.ActionGroupBox.Text = UiText.ActionGroupBoxText
        '
        'AudioEngine
        '
        Me.AudioEngine.Fader = CType(resources.GetObject(UiText.AudioEngineFaderKey), AudioDjStudio.FaderObject)
        Me.AudioEngine.Location = New System.Drawing.Point(10, 58)
        Me.AudioEngine.Name = UiText.AudioEngineName
        Me.AudioEngine.Size = New System.Drawing.Size(48, 48)
        Me.AudioEngine.TabIndex = 6
        '
        'SearchListView
        '
        Me.SearchListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.SecondColumnHeader})
        Me.SearchListView.ContextMenuStrip = Me.ThirdContextMenu
        Me.SearchListView.FullRowSelect = True
        Me.SearchListView.HideSelection = False
        Me.SearchListView.Location = New System.Drawing.Point(10, 20)
        Me.SearchListView.Name = UiText.SearchListViewName
        Me.SearchListView.Size = New System.Drawing.Size(500, 153)
        Me.SearchListView.TabIndex = 0
        Me.HintToolTip.SetToolTip(Me.SearchListView, UiText.SearchListViewToolTip)
        Me.SearchListView.UseCompatibleStateImageBehavior = False
        Me.SearchListView.View = System.Windows.Forms.View.Details
        '
        'SecondColumnHeader
        '
        Me.SecondColumnHeader.Text = UiText.SecondColumnHeaderText
        Me.SecondColumnHeader.Width = 1000
        '
        'ThirdContextMenu
        '
        Me.ThirdContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeventeenthMenuItem, Me.EighteenthMenuItem, Me.FourthSeparator, Me.NineteenthMenuItem, Me.TwentiethMenuItem})
        Me.ThirdContextMenu.Name = UiText.ThirdContextMenuName
        Me.ThirdContextMenu.Size = New System.Drawing.Size(222, 98)
        '
        'SeventeenthMenuItem
        '
        Me.SeventeenthMenuItem.Image = ImageResources.AddMediaFolder
        Me.SeventeenthMenuItem.Name = UiText.SeventeenthMenuItemName
        Me.SeventeenthMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.SeventeenthMenuItem.Text = UiText.SeventeenthMenuItemText
        Me.SeventeenthMenuItem.ToolTipText = UiText.SeventeenthMenuItemToolTip
        '
        'EighteenthMenuItem
        '
        Me.EighteenthMenuItem.Image = ImageResources.Import
        Me.EighteenthMenuItem.Name = UiText.EighteenthMenuItemName
        Me.EighteenthMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.EighteenthMenuItem.Text = UiText.EighteenthMenuItemText
        Me.EighteenthMenuItem.ToolTipText = UiText.EighteenthMenuItemToolTip
        '
        'FourthSeparator
        '
        Me.FourthSeparator.Name = UiText.FourthSeparatorName
        Me.FourthSeparator.Size = New System.Drawing.Size(218, 6)
        '
        'NineteenthMenuItem
        '
        Me.NineteenthMenuItem.Image = ImageResources.Remove
        Me.NineteenthMenuItem.Name = UiText.NineteenthMenuItemName
        Me.NineteenthMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.NineteenthMenuItem.Text = UiText.NineteenthMenuItemText
        Me.NineteenthMenuItem.ToolTipText = UiText.NineteenthMenuItemToolTip
        '
        'TwentiethMenuItem
        '
        Me.TwentiethMenuItem.Image = ImageResources.Clear
        Me.TwentiethMenuItem.Name = UiText.TwentiethMenuItemName
        Me.TwentiethMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.TwentiethMenuItem.Text = UiText.TwentiethMenuItemText
        Me.TwentiethMenuItem.ToolTipText = UiText.TwentiethMenuItemToolTip
        '
        'FilterGroupBox
        '
        Me.FilterGroupBox.Controls.Add(Me.ApplyButton2)
        Me.FilterGroupBox.Controls.Add(Me.VolumeLabel)
        Me.FilterGroupBox.Controls.Add(Me.StopButton)
        Me.FilterGroupBox.Controls.Add(Me.PlaybackProgressBar)
        Me.FilterGroupBox.Controls.Add(Me.NextButton)
        Me.FilterGroupBox.Controls.Add(Me.PreviousButton)
        Me.FilterGroupBox.Controls.Add(Me.TimeLabel)
        Me.FilterGroupBox.Controls.Add(Me.TrackListView)
        Me.FilterGroupBox.Location = New System.Drawing.Point(463, 236)
        Me.FilterGroupBox.Name = UiText.FilterGroupBoxName
        Me.FilterGroupBox.Size = New System.Drawing.Size(516, 414)
        Me.FilterGroupBox.TabIndex = 2
        Me.FilterGroupBox.TabStop = False
        Me.FilterGroupBox.Text = UiText.FilterGroupBoxText
        '
        'ApplyButton2
        '
        Me.ApplyButton2.Font = New System.Drawing.Font(UiText.ApplyButton2Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ApplyButton2.Image = ImageResources.RenameFile
        Me.ApplyButton2.Location = New System.Drawing.Point(485, 20)
        Me.ApplyButton2.Name = UiText.ApplyButton2Name
        Me.ApplyButton2.Size = New System.Drawing.Size(24, 24)
        Me.ApplyButton2.TabIndex = 21
        Me.HintToolTip.SetToolTip(Me.ApplyButton2, UiText.ApplyButton2ToolTip)
        Me.ApplyButton2.UseVisualStyleBackColor = True
        '
        'VolumeLabel
        '
        Me.VolumeLabel.Location = New System.Drawing.Point(7, 387)
        Me.VolumeLabel.Name = UiText.VolumeLabelName
        Me.VolumeLabel.Size = New System.Drawing.Size(503, 21)
        Me.VolumeLabel.TabIndex = 20
        Me.VolumeLabel.Text = UiText.VolumeLabelText
        Me.VolumeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StopButton
        '
        Me.StopButton.Font = New System.Drawing.Font(UiText.StopButtonFont, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StopButton.Image = ImageResources.Delete
        Me.StopButton.Location = New System.Drawing.Point(142, 20)
        Me.StopButton.Name = UiText.StopButtonName
        Me.StopButton.Size = New System.Drawing.Size(24, 24)
        Me.StopButton.TabIndex = 19
        Me.HintToolTip.SetToolTip(Me.StopButton, UiText.StopButtonToolTip)
        Me.StopButton.UseVisualStyleBackColor = True
        '
        'PlaybackProgressBar
        '
        Me.PlaybackProgressBar.Location = New System.Drawing.Point(172, 20)
        Me.PlaybackProgressBar.Name = UiText.PlaybackProgressBarName
        Me.PlaybackProgressBar.Size = New System.Drawing.Size(307, 24)
        Me.PlaybackProgressBar.TabIndex = 18
        Me.HintToolTip.SetToolTip(Me.PlaybackProgressBar, UiText.PlaybackProgressBarToolTip)
        '
        'NextButton
        '
        Me.NextButton.Font = New System.Drawing.Font(UiText.NextButtonFont, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NextButton.Image = ImageResources.Play
        Me.NextButton.Location = New System.Drawing.Point(34, 20)
        Me.NextButton.Name = UiText.NextButtonName
        Me.NextButton.Size = New System.Drawing.Size(24, 24)
        Me.NextButton.TabIndex = 17
        Me.HintToolTip.SetToolTip(Me.NextButton, UiText.NextButtonToolTip)
        Me.NextButton.UseVisualStyleBackColor = True
        '
        'PreviousButton
        '
        Me.PreviousButton.Font = New System.Drawing.Font(UiText.PreviousButtonFont, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PreviousButton.Image = ImageResources.EjectStop
        Me.PreviousButton.Location = New System.Drawing.Point(10, 20)
        Me.PreviousButton.Name = UiText.PreviousButtonName
        Me.PreviousButton.Size = New System.Drawing.Size(24, 24)
        Me.PreviousButton.TabIndex = 16
        Me.HintToolTip.SetToolTip(Me.PreviousButton, UiText.PreviousButtonToolTip)
        Me.PreviousButton.UseVisualStyleBackColor = True
        '
        'TimeLabel
        '
        Me.TimeLabel.Font = New System.Drawing.Font(UiText.TimeLabelFont, 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TimeLabel.Location = New System.Drawing.Point(55, 20)
        Me.TimeLabel.Name = UiText.TimeLabelName
        Me.TimeLabel.Size = New System.Drawing.Size(88, 23)
        Me.TimeLabel.TabIndex = 2
        Me.TimeLabel.Text = UiText.TimeLabelText
        Me.TimeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.HintToolTip.SetToolTip(Me.TimeLabel, UiText.TimeLabelToolTip)
        '
        'TrackListView
        '
        Me.TrackListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.FourthColumnHeader, Me.FifthColumnHeader, Me.SixthColumnHeader, Me.SeventhColumnHeader})
        Me.TrackListView.ContextMenuStrip = Me.FourthContextMenu
        Me.TrackListView.FullRowSelect = True
        Me.TrackListView.HideSelection = False
        Me.TrackListView.Location = New System.Drawing.Point(10, 46)
        Me.TrackListView.Name = UiText.TrackListViewName
        Me.TrackListView.Size = New System.Drawing.Size(500, 339)
        Me.TrackListView.TabIndex = 1
        Me.HintToolTip.SetToolTip(Me.TrackListView, UiText.TrackListViewToolTip)
        Me.TrackListView.UseCompatibleStateImageBehavior = False
        Me.TrackListView.View = System.Windows.Forms.View.Details
        '
        'FourthColumnHeader
        '
        Me.FourthColumnHeader.Text = UiText.FourthColumnHeaderText
        Me.FourthColumnHeader.Width = 100
        '
        'FifthColumnHeader
        '
        Me.FifthColumnHeader.Text = UiText.FifthColumnHeaderText
        Me.FifthColumnHeader.Width = 100
        '
        'SixthColumnHeader
        '
        Me.SixthColumnHeader.Text = UiText.SixthColumnHeaderText
        Me.SixthColumnHeader.Width = 100
        '
        'SeventhColumnHeader
        '
        Me.SeventhColumnHeader.Text = UiText.SeventhColumnHeaderText
        Me.SeventhColumnHeader.Width = 1000
        '
        'FourthContextMenu
        '
        Me.FourthContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TwentyFirstMenuItem, Me.MenuItem01, Me.MenuSeparator01, Me.MenuItem02, Me.MenuItem03})
        Me.FourthContextMenu.Name = UiText.FourthContextMenuName
        Me.FourthContextMenu.Size = New System.Drawing.Size(306, 98)
        '
        'TwentyFirstMenuItem
        '
        Me.TwentyFirstMenuItem.Image = ImageResources.Back
        Me.TwentyFirstMenuItem.Name = UiText.TwentyFirstMenuItemName
        Me.TwentyFirstMenuItem.Size = New System.Drawing.Size(305, 22)
        Me.TwentyFirstMenuItem.Text = UiText.TwentyFirstMenuItemText
        Me.TwentyFirstMenuItem.ToolTipText = UiText.TwentyFirstMenuItemToolTip
        '
        'MenuItem01
        '
        Me.MenuItem01.Image = ImageResources.Play
        Me.MenuItem01.Name = UiText.MenuItem01Name
        Me.MenuItem01.Size = New System.Drawing.Size(305, 22)
        Me.MenuItem01.Text = UiText.MenuItem01Text
        Me.MenuItem01.ToolTipText = UiText.MenuItem01ToolTip
        '
        'MenuSeparator01
        '
        Me.MenuSeparator01.Name = UiText.MenuSeparator01Name
        Me.MenuSeparator01.Size = New System.Drawing.Size(302, 6)
        '
        'MenuItem02
        '
        Me.MenuItem02.Image = ImageResources.Delete
        Me.MenuItem02.Name = UiText.MenuItem02Name
        Me.MenuItem02.Size = New System.Drawing.Size(305, 22)
        Me.MenuItem02.Text = UiText.MenuItem02Text
        Me.MenuItem02.ToolTipText = UiText.MenuItem02ToolTip
        '
        'MenuItem03
        '
        Me.MenuItem03.Image = ImageResources.RenameFile
        Me.MenuItem03.Name = UiText.MenuItem03Name
        Me.MenuItem03.Size = New System.Drawing.Size(305, 22)
        Me.MenuItem03.Text = UiText.MenuItem03Text
        Me.MenuItem03.ToolTipText = UiText.MenuItem03ToolTip
        '
        'PreviewGroupBox
        '
        Me.PreviewGroupBox.Controls.Add(Me.DurationLabel)
        Me.PreviewGroupBox.Controls.Add(Me.PreviewListView)
        Me.PreviewGroupBox.Location = New System.Drawing.Point(6, 49)
        Me.PreviewGroupBox.Name = UiText.PreviewGroupBoxName
        Me.PreviewGroupBox.Size = New System.Drawing.Size(451, 601)
        Me.PreviewGroupBox.TabIndex = 1
        Me.PreviewGroupBox.TabStop = False
        Me.PreviewGroupBox.Text = UiText.PreviewGroupBoxText
        '
        'DurationLabel
        '
        Me.DurationLabel.Location = New System.Drawing.Point(6, 574)
        Me.DurationLabel.Name = UiText.DurationLabelName
        Me.DurationLabel.Size = New System.Drawing.Size(439, 21)
        Me.DurationLabel.TabIndex = 6
        Me.DurationLabel.Text = UiText.DurationLabelText
        Me.DurationLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PreviewListView
        '
        Me.PreviewListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ExtensionColumnHeader, Me.FirstColumnHeader, Me.ThirdColumnHeader})
        Me.PreviewListView.ContextMenuStrip = Me.SecondContextMenu
        Me.PreviewListView.FullRowSelect = True
        Me.PreviewListView.HideSelection = False
        Me.PreviewListView.Location = New System.Drawing.Point(6, 20)
        Me.PreviewListView.Name = UiText.PreviewListViewName
        Me.PreviewListView.Size = New System.Drawing.Size(439, 552)
        Me.PreviewListView.TabIndex = 0
        Me.HintToolTip.SetToolTip(Me.PreviewListView, UiText.PreviewListViewToolTip)
        Me.PreviewListView.UseCompatibleStateImageBehavior = False
        Me.PreviewListView.View = System.Windows.Forms.View.Details
        '
        'ExtensionColumnHeader
        '
        Me.ExtensionColumnHeader.Text = UiText.ExtensionColumnHeaderText
        Me.ExtensionColumnHeader.Width = 100
        '
        'FirstColumnHeader
        '
        Me.FirstColumnHeader.Text = UiText.FirstColumnHeaderText
        Me.FirstColumnHeader.Width = 100
        '
        'ThirdColumnHeader
        '
        Me.ThirdColumnHeader.Text = UiText.ThirdColumnHeaderText
        Me.ThirdColumnHeader.Width = 1000
        '
        'SecondContextMenu
        '
        Me.SecondContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FifteenthMenuItem, Me.SixteenthMenuItem})
        Me.SecondContextMenu.Name = UiText.SecondContextMenuName
        Me.SecondContextMenu.Size = New System.Drawing.Size(164, 48)
        '
        'FifteenthMenuItem
        '
        Me.FifteenthMenuItem.Image = ImageResources.Clear
        Me.FifteenthMenuItem.Name = UiText.FifteenthMenuItemName
        Me.FifteenthMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.FifteenthMenuItem.Text = UiText.FifteenthMenuItemText
        Me.FifteenthMenuItem.ToolTipText = UiText.FifteenthMenuItemToolTip
        '
        'SixteenthMenuItem
        '
        Me.SixteenthMenuItem.Image = ImageResources.Remove
        Me.SixteenthMenuItem.Name = UiText.SixteenthMenuItemName
        Me.SixteenthMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.SixteenthMenuItem.Text = UiText.SixteenthMenuItemText
        Me.SixteenthMenuItem.ToolTipText = UiText.SixteenthMenuItemToolTip
        '
        'MainTabPage
        '
        Me.MainTabPage.Controls.Add(Me.ListGroupBox)
        Me.MainTabPage.Controls.Add(Me.OptionsGroupBox3)
        Me.MainTabPage.Controls.Add(Me.DetailsGroupBox)
        Me.MainTabPage.ImageIndex = 4
        Me.MainTabPage.Location = New System.Drawing.Point(4, 26)
        Me.MainTabPage.Name = UiText.MainTabPageName
        Me.MainTabPage.Size = New System.Drawing.Size(997, 672)
        Me.MainTabPage.TabIndex = 4
        Me.MainTabPage.Text = UiText.MainTabPageText
        Me.MainTabPage.UseVisualStyleBackColor = True
        '
        'ListGroupBox
        '
        Me.ListGroupBox.Controls.Add(Me.Label06)
        Me.ListGroupBox.Controls.Add(Me.Label07)
        Me.ListGroupBox.Controls.Add(Me.Label04)
        Me.ListGroupBox.Controls.Add(Me.Label05)
        Me.ListGroupBox.Controls.Add(Me.Label03)
        Me.ListGroupBox.Controls.Add(Me.NineteenthLabel)
        Me.ListGroupBox.Controls.Add(Me.TwentiethLabel)
        Me.ListGroupBox.Controls.Add(Me.TwentyFirstLabel)
        Me.ListGroupBox.Controls.Add(Me.TwentySecondLabel)
        Me.ListGroupBox.Controls.Add(Me.SeventeenthLabel)
        Me.ListGroupBox.Controls.Add(Me.EighteenthLabel)
        Me.ListGroupBox.Controls.Add(Me.SixteenthLabel)
        Me.ListGroupBox.Controls.Add(Me.EighthLabel)
        Me.ListGroupBox.Controls.Add(Me.NinthLabel)
        Me.ListGroupBox.Controls.Add(Me.TenthLabel)
        Me.ListGroupBox.Controls.Add(Me.EleventhLabel)
        Me.ListGroupBox.Controls.Add(Me.TwelfthLabel)
        Me.ListGroupBox.Controls.Add(Me.ThirteenthLabel)
        Me.ListGroupBox.Controls.Add(Me.FourteenthLabel)
        Me.ListGroupBox.Controls.Add(Me.FifteenthLabel)
        Me.ListGroupBox.Controls.Add(Me.SeventhLabel)
        Me.ListGroupBox.Controls.Add(Me.FifthLabel)
        Me.ListGroupBox.Controls.Add(Me.SixthLabel)
        Me.ListGroupBox.Controls.Add(Me.FourthLabel)
        Me.ListGroupBox.Controls.Add(Me.SecondLabel)
        Me.ListGroupBox.Controls.Add(Me.ThirdLabel)
        Me.ListGroupBox.Controls.Add(Me.FirstLabel)
        Me.ListGroupBox.Location = New System.Drawing.Point(6, 200)
        Me.ListGroupBox.Name = UiText.ListGroupBoxName
        Me.ListGroupBox.Size = New System.Drawing.Size(985, 469)
        Me.ListGroupBox.TabIndex = 4
        Me.ListGroupBox.TabStop = False
        Me.ListGroupBox.Text = UiText.ListGroupBoxText
        '
        'Label06
        '
        Me.Label06.Font = New System.Drawing.Font(UiText.Label06Font, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label06.Location = New System.Drawing.Point(236, 65)
        Me.Label06.Name = UiText.Label06Name
        Me.Label06.Size = New System.Drawing.Size(730, 16)
        Me.Label06.TabIndex = 26
        Me.Label06.Text = UiText.Label06Text
        Me.HintToolTip.SetToolTip(Me.Label06, UiText.Label06ToolTip)
        '
        'Label07
        '
        Me.Label07.Font = New System.Drawing.Font(UiText.Label07Font, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label07.Location = New System.Drawing.Point(6, 65)
        Me.Label07.Name = UiText.Label07Name
        Me.Label07.Size = New System.Drawing.Size(224, 16)
        Me.Label07.TabIndex = 25
        Me.Label07.Text = UiText.Label07Text
        Me.Label07.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label04
        '
        Me.Label04.ForeColor = System.Drawing.Color.Navy
        Me.Label04.Location = New System.Drawing.Point(12, 364)
        Me.Label04.Name = UiText.Label04Name
        Me.Label04.Size = New System.Drawing.Size(957, 40)
        Me.Label04.TabIndex = 24
        Me.Label04.Text = resources.GetString(UiText.Label04TextKey)
        Me.Label04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label05
        '
        Me.Label05.ForeColor = System.Drawing.Color.Navy
        Me.Label05.Location = New System.Drawing.Point(12, 324)
        Me.Label05.Name = UiText.Label05Name
        Me.Label05.Size = New System.Drawing.Size(957, 40)
        Me.Label05.TabIndex = 23
        Me.Label05.Text = resources.GetString(UiText.Label05TextKey)
        Me.Label05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label03
        '
        Me.Label03.ForeColor = System.Drawing.Color.Navy
        Me.Label03.Location = New System.Drawing.Point(12, 284)
        Me.Label03.Name = UiText.Label03Name
        Me.Label03.Size = New System.Drawing.Size(957, 40)
        Me.Label03.TabIndex = 22
        Me.Label03.Text = resources.GetString(UiText.Label03TextKey)
        Me.Label03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NineteenthLabel
        '
        Me.NineteenthLabel.Font = New System.Drawing.Font(UiText.NineteenthLabelFont, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NineteenthLabel.Location = New System.Drawing.Point(236, 49)
        Me.NineteenthLabel.Name = UiText.NineteenthLabelName
        Me.NineteenthLabel.Size = New System.Drawing.Size(730, 16)
        Me.NineteenthLabel.TabIndex = 21
        Me.NineteenthLabel.Text = UiText.NineteenthLabelText
        Me.HintToolTip.SetToolTip(Me.NineteenthLabel, UiText.NineteenthLabelToolTip)
        '
        'TwentiethLabel
        '
        Me.TwentiethLabel.Font = New System.Drawing.Font(UiText.TwentiethLabelFont, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TwentiethLabel.Location = New System.Drawing.Point(6, 49)
        Me.TwentiethLabel.Name = UiText.TwentiethLabelName
        Me.TwentiethLabel.Size = New System.Drawing.Size(224, 16)
        Me.TwentiethLabel.TabIndex = 20
        Me.TwentiethLabel.Text = UiText.TwentiethLabelText
        Me.TwentiethLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TwentyFirstLabel
        '
        Me.TwentyFirstLabel.Font = New System.Drawing.Font(UiText.TwentyFirstLabelFont, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TwentyFirstLabel.Location = New System.Drawing.Point(236, 33)
        Me.TwentyFirstLabel.Name = UiText.TwentyFirstLabelName
        Me.TwentyFirstLabel.Size = New System.Drawing.Size(730, 16)
        Me.TwentyFirstLabel.TabIndex = 19
        Me.TwentyFirstLabel.Text = UiText.TwentyFirstLabelText
        Me.HintToolTip.SetToolTip(Me.TwentyFirstLabel, UiText.TwentyFirstLabelToolTip)
        '
        'TwentySecondLabel
        '
        Me.TwentySecondLabel.Font = New System.Drawing.Font(UiText.TwentySecondLabelFont, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TwentySecondLabel.Location = New System.Drawing.Point(6, 33)
        Me.TwentySecondLabel.Name = UiText.TwentySecondLabelName
        Me.TwentySecondLabel.Size = New System.Drawing.Size(224, 16)
        Me.TwentySecondLabel.TabIndex = 18
        Me.TwentySecondLabel.Text = UiText.TwentySecondLabelText
        Me.TwentySecondLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SeventeenthLabel
        '
        Me.SeventeenthLabel.Font = New System.Drawing.Font(UiText.SeventeenthLabelFont, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SeventeenthLabel.Location = New System.Drawing.Point(236, 17)
        Me.SeventeenthLabel.Name = UiText.SeventeenthLabelName
        Me.SeventeenthLabel.Size = New System.Drawing.Size(730, 16)
        Me.SeventeenthLabel.TabIndex = 17
        Me.SeventeenthLabel.Text = UiText.SeventeenthLabelText
        Me.HintToolTip.SetToolTip(Me.SeventeenthLabel, UiText.SeventeenthLabelToolTip)
        '
        'EighteenthLabel
        '
        Me.EighteenthLabel.Font = New System.Drawing.Font(UiText.EighteenthLabelFont, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EighteenthLabel.Location = New System.Drawing.Point(6, 17)
        Me.EighteenthLabel.Name = UiText.EighteenthLabelName
        Me.EighteenthLabel.Size = New System.Drawing.Size(224, 16)
        Me.EighteenthLabel.TabIndex = 16
        Me.EighteenthLabel.Text = UiText.EighteenthLabelText
        Me.EighteenthLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SixteenthLabel
        '
        Me.SixteenthLabel.Font = New System.Drawing.Font(UiText.SixteenthLabelFont, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SixteenthLabel.Location = New System.Drawing.Point(236, 112)
        Me.SixteenthLabel.Name = UiText.SixteenthLabelName
        Me.SixteenthLabel.Size = New System.Drawing.Size(730, 16)
        Me.SixteenthLabel.TabIndex = 15
        Me.SixteenthLabel.Text = UiText.SixteenthLabelText
        Me.HintToolTip.SetToolTip(Me.SixteenthLabel, UiText.SixteenthLabelToolTip)
        '
        'EighthLabel
        '
        Me.EighthLabel.Font = New System.Drawing.Font(UiText.EighthLabelFont, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EighthLabel.Location = New System.Drawing.Point(6, 225)
        Me.EighthLabel.Name = UiText.EighthLabelName
        Me.EighthLabel.Size = New System.Drawing.Size(224, 16)
        Me.EighthLabel.TabIndex = 14
        Me.EighthLabel.Text = UiText.EighthLabelText
        Me.EighthLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NinthLabel
        '
        Me.NinthLabel.Font = New System.Drawing.Font(UiText.NinthLabelFont, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NinthLabel.Location = New System.Drawing.Point(6, 209)
        Me.NinthLabel.Name = UiText.NinthLabelName
        Me.NinthLabel.Size = New System.Drawing.Size(224, 16)
        Me.NinthLabel.TabIndex = 13
        Me.NinthLabel.Text = UiText.NinthLabelText
        Me.NinthLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TenthLabel
        '
        Me.TenthLabel.Font = New System.Drawing.Font(UiText.TenthLabelFont, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TenthLabel.Location = New System.Drawing.Point(6, 193)
        Me.TenthLabel.Name = UiText.TenthLabelName
        Me.TenthLabel.Size = New System.Drawing.Size(224, 16)
        Me.TenthLabel.TabIndex = 12
        Me.TenthLabel.Text = UiText.TenthLabelText
        Me.TenthLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EleventhLabel
        '
        Me.EleventhLabel.Font = New System.Drawing.Font(UiText.EleventhLabelFont, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EleventhLabel.Location = New System.Drawing.Point(6, 176)
        Me.EleventhLabel.Name = UiText.EleventhLabelName
        Me.EleventhLabel.Size = New System.Drawing.Size(224, 16)
        Me.EleventhLabel.TabIndex = 11
        Me.EleventhLabel.Text = UiText.EleventhLabelText
        Me.EleventhLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TwelfthLabel
        '
        Me.TwelfthLabel.Font = New System.Drawing.Font(UiText.TwelfthLabelFont, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TwelfthLabel.Location = New System.Drawing.Point(6, 160)
        Me.TwelfthLabel.Name = UiText.TwelfthLabelName
        Me.TwelfthLabel.Size = New System.Drawing.Size(224, 16)
        Me.TwelfthLabel.TabIndex = 10
        Me.TwelfthLabel.Text = UiText.TwelfthLabelText
        Me.TwelfthLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ThirteenthLabel
        '
        Me.ThirteenthLabel.Font = New System.Drawing.Font(UiText.ThirteenthLabelFont, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThirteenthLabel.Location = New System.Drawing.Point(6, 112)
        Me.ThirteenthLabel.Name = UiText.ThirteenthLabelName
        Me.ThirteenthLabel.Size = New System.Drawing.Size(224, 16)
        Me.ThirteenthLabel.TabIndex = 9
        Me.ThirteenthLabel.Text = UiText.ThirteenthLabelText
        Me.ThirteenthLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FourteenthLabel
        '
        Me.FourteenthLabel.Font = New System.Drawing.Font(UiText.FourteenthLabelFont, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FourteenthLabel.Location = New System.Drawing.Point(6, 144)
        Me.FourteenthLabel.Name = UiText.FourteenthLabelName
        Me.FourteenthLabel.Size = New System.Drawing.Size(224, 16)
        Me.FourteenthLabel.TabIndex = 8
        Me.FourteenthLabel.Text = UiText.FourteenthLabelText
        Me.FourteenthLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FifteenthLabel
        '
        Me.FifteenthLabel.Font = New System.Drawing.Font(UiText.FifteenthLabelFont, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FifteenthLabel.Location = New System.Drawing.Point(6, 96)
        Me.FifteenthLabel.Name = UiText.FifteenthLabelName
        Me.FifteenthLabel.Size = New System.Drawing.Size(224, 16)
        Me.FifteenthLabel.TabIndex = 7
        Me.FifteenthLabel.Text = UiText.FifteenthLabelText
        Me.FifteenthLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SeventhLabel
        '
        Me.SeventhLabel.Font = New System.Drawing.Font(UiText.SeventhLabelFont, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SeventhLabel.Location = New System.Drawing.Point(236, 209)
        Me.SeventhLabel.Name = UiText.SeventhLabelName
        Me.SeventhLabel.Size = New System.Drawing.Size(730, 16)
        Me.SeventhLabel.TabIndex = 6
        Me.SeventhLabel.Text = UiText.SeventhLabelText
        Me.HintToolTip.SetToolTip(Me.SeventhLabel, UiText.SeventhLabelToolTip)
        '
        'FifthLabel
        '
        Me.FifthLabel.Font = New System.Drawing.Font(UiText.FifthLabelFont, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FifthLabel.Location = New System.Drawing.Point(236, 225)
        Me.FifthLabel.Name = UiText.FifthLabelName
        Me.FifthLabel.Size = New System.Drawing.Size(730, 16)
        Me.FifthLabel.TabIndex = 5
        Me.FifthLabel.Text = UiText.FifthLabelText
        Me.HintToolTip.SetToolTip(Me.FifthLabel, UiText.FifthLabelToolTip)
        '
        'SixthLabel
        '
        Me.SixthLabel.Font = New System.Drawing.Font(UiText.SixthLabelFont, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SixthLabel.Location = New System.Drawing.Point(236, 193)
        Me.SixthLabel.Name = UiText.SixthLabelName
        Me.SixthLabel.Size = New System.Drawing.Size(730, 16)
        Me.SixthLabel.TabIndex = 4
        Me.SixthLabel.Text = UiText.SixthLabelText
        Me.HintToolTip.SetToolTip(Me.SixthLabel, UiText.SixthLabelToolTip)
        '
        'FourthLabel
        '
        Me.FourthLabel.Font = New System.Drawing.Font(UiText.FourthLabelFont, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FourthLabel.Location = New System.Drawing.Point(236, 176)
        Me.FourthLabel.Name = UiText.FourthLabelName
        Me.FourthLabel.Size = New System.Drawing.Size(730, 16)
        Me.FourthLabel.TabIndex = 3
        Me.FourthLabel.Text = UiText.FourthLabelText
        Me.HintToolTip.SetToolTip(Me.FourthLabel, UiText.FourthLabelToolTip)
        '
        'SecondLabel
        '
        Me.SecondLabel.Font = New System.Drawing.Font(UiText.SecondLabelFont, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondLabel.Location = New System.Drawing.Point(236, 160)
        Me.SecondLabel.Name = UiText.SecondLabelName
        Me.SecondLabel.Size = New System.Drawing.Size(730, 16)
        Me.SecondLabel.TabIndex = 2
        Me.SecondLabel.Text = UiText.SecondLabelText
        Me.HintToolTip.SetToolTip(Me.SecondLabel, UiText.SecondLabelToolTip)
        '
        'ThirdLabel
        '
        Me.ThirdLabel.Font = New System.Drawing.Font(UiText.ThirdLabelFont, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThirdLabel.Location = New System.Drawing.Point(236, 144)
        Me.ThirdLabel.Name = UiText.ThirdLabelName
        Me.ThirdLabel.Size = New System.Drawing.Size(730, 16)
        Me.ThirdLabel.TabIndex = 1
        Me.ThirdLabel.Text = UiText.ThirdLabelText
        Me.HintToolTip.SetToolTip(Me.ThirdLabel, UiText.ThirdLabelToolTip)
        '
        'FirstLabel
        '
        Me.FirstLabel.Font = New System.Drawing.Font(UiText.FirstLabelFont, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstLabel.Location = New System.Drawing.Point(236, 96)
        Me.FirstLabel.Name = UiText.FirstLabelName
        Me.FirstLabel.Size = New System.Drawing.Size(730, 16)
        Me.FirstLabel.TabIndex = 0
        Me.FirstLabel.Text = UiText.FirstLabelText
        Me.HintToolTip.SetToolTip(Me.FirstLabel, UiText.FirstLabelToolTip)
        '
        'OptionsGroupBox3
        '
        Me.OptionsGroupBox3.Controls.Add(Me.Label02)
        Me.OptionsGroupBox3.Controls.Add(Me.CancelButton)
        Me.OptionsGroupBox3.Controls.Add(Me.ApplyButton)
        Me.OptionsGroupBox3.Controls.Add(Me.SecondCheckBox)
        Me.OptionsGroupBox3.Controls.Add(Me.EnableCheckBox)
        Me.OptionsGroupBox3.Controls.Add(Me.FirstRadioButton)
        Me.OptionsGroupBox3.Controls.Add(Me.SecondRadioButton)
        Me.OptionsGroupBox3.Location = New System.Drawing.Point(530, 6)
        Me.OptionsGroupBox3.Name = UiText.OptionsGroupBox3Name
        Me.OptionsGroupBox3.Size = New System.Drawing.Size(461, 191)
        Me.OptionsGroupBox3.TabIndex = 2
        Me.OptionsGroupBox3.TabStop = False
        Me.OptionsGroupBox3.Text = UiText.OptionsGroupBox3Text
        '
        'Label02
        '
        Me.Label02.ForeColor = System.Drawing.Color.Navy
        Me.Label02.Location = New System.Drawing.Point(12, 129)
        Me.Label02.Name = UiText.Label02Name
        Me.Label02.Size = New System.Drawing.Size(433, 56)
        Me.Label02.TabIndex = 10
        Me.Label02.Text = resources.GetString(UiText.Label02TextKey)
        Me.Label02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CancelButton
        '
        Me.CancelButton.Font = New System.Drawing.Font(UiText.CancelButtonFont, 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelButton.Location = New System.Drawing.Point(319, 77)
        Me.CancelButton.Name = UiText.CancelButtonName
        Me.CancelButton.Size = New System.Drawing.Size(126, 28)
        Me.CancelButton.TabIndex = 9
        Me.CancelButton.Text = UiText.CancelButtonText
        Me.HintToolTip.SetToolTip(Me.CancelButton, UiText.CancelButtonToolTip)
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'ApplyButton
        '
        Me.ApplyButton.Font = New System.Drawing.Font(UiText.ApplyButtonFont, 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ApplyButton.Location = New System.Drawing.Point(319, 20)
        Me.ApplyButton.Name = UiText.ApplyButtonName
        Me.ApplyButton.Size = New System.Drawing.Size(126, 28)
        Me.ApplyButton.TabIndex = 6
        Me.ApplyButton.Text = UiText.ApplyButtonText
        Me.HintToolTip.SetToolTip(Me.ApplyButton, UiText.ApplyButtonToolTip)
        Me.ApplyButton.UseVisualStyleBackColor = True
        '
        'SecondCheckBox
        '
        Me.SecondCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SecondCheckBox.Checked = True
        Me.SecondCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SecondCheckBox.Location = New System.Drawing.Point(272, 111)
        Me.SecondCheckBox.Name = UiText.SecondCheckBoxName
        Me.SecondCheckBox.Size = New System.Drawing.Size(173, 17)
        Me.SecondCheckBox.TabIndex = 5
        Me.SecondCheckBox.Text = UiText.SecondCheckBoxText
        Me.HintToolTip.SetToolTip(Me.SecondCheckBox, UiText.SecondCheckBoxToolTip)
        Me.SecondCheckBox.UseVisualStyleBackColor = True
        '
        'EnableCheckBox
        '
        Me.EnableCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EnableCheckBox.Checked = True
        Me.EnableCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.EnableCheckBox.Location = New System.Drawing.Point(333, 54)
        Me.EnableCheckBox.Name = UiText.EnableCheckBoxName
        Me.EnableCheckBox.Size = New System.Drawing.Size(112, 17)
        Me.EnableCheckBox.TabIndex = 5
        Me.EnableCheckBox.Text = UiText.EnableCheckBoxText
        Me.HintToolTip.SetToolTip(Me.EnableCheckBox, UiText.EnableCheckBoxToolTip)
        Me.EnableCheckBox.UseVisualStyleBackColor = True
        '
        'FirstRadioButton
        '
        Me.FirstRadioButton.Location = New System.Drawing.Point(31, 70)
        Me.FirstRadioButton.Name = UiText.FirstRadioButtonName
        Me.FirstRadioButton.Size = New System.Drawing.Size(259, 40)
        Me.FirstRadioButton.TabIndex = 8
        Me.FirstRadioButton.Text = UiText.FirstRadioButtonText
        Me.HintToolTip.SetToolTip(Me.FirstRadioButton, UiText.FirstRadioButtonToolTip)
        Me.FirstRadioButton.UseVisualStyleBackColor = True
        '
        'SecondRadioButton
        '
        Me.SecondRadioButton.Checked = True
        Me.SecondRadioButton.Location = New System.Drawing.Point(31, 31)
        Me.SecondRadioButton.Name = UiText.SecondRadioButtonName
        Me.SecondRadioButton.Size = New System.Drawing.Size(259, 40)
        Me.SecondRadioButton.TabIndex = 7
        Me.SecondRadioButton.TabStop = True
        Me.SecondRadioButton.Text = UiText.SecondRadioButtonText
        Me.HintToolTip.SetToolTip(Me.SecondRadioButton, UiText.SecondRadioButtonToolTip)
        Me.SecondRadioButton.UseVisualStyleBackColor = True
        '
        'DetailsGroupBox
        '
        Me.DetailsGroupBox.Controls.Add(Me.Label01)
        Me.DetailsGroupBox.Controls.Add(Me.ItemsListView)
        Me.DetailsGroupBox.Location = New System.Drawing.Point(6, 6)
        Me.DetailsGroupBox.Name = UiText.DetailsGroupBoxName
        Me.DetailsGroupBox.Size = New System.Drawing.Size(518, 191)
        Me.DetailsGroupBox.TabIndex = 1
        Me.DetailsGroupBox.TabStop = False
        Me.DetailsGroupBox.Text = UiText.DetailsGroupBoxText
        '
        'Label01
        '
        Me.Label01.ForeColor = System.Drawing.Color.Navy
        Me.Label01.Location = New System.Drawing.Point(396, 20)
        Me.Label01.Name = UiText.Label01Name
        Me.Label01.Size = New System.Drawing.Size(108, 163)
        Me.Label01.TabIndex = 1
        Me.Label01.Text = UiText.Label01Text
        Me.Label01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ItemsListView
        '
        Me.ItemsListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.NameColumnHeader})
        Me.ItemsListView.ContextMenuStrip = Me.FirstContextMenu
        Me.ItemsListView.Font = New System.Drawing.Font(UiText.ItemsListViewFont, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ItemsListView.FullRowSelect = True
        Me.ItemsListView.HideSelection = False
        Me.ItemsListView.Location = New System.Drawing.Point(15, 20)
        Me.ItemsListView.Name = UiText.ItemsListViewName
        Me.ItemsListView.Size = New System.Drawing.Size(369, 163)
        Me.ItemsListView.TabIndex = 0
        Me.HintToolTip.SetToolTip(Me.ItemsListView, UiText.ItemsListViewToolTip)
        Me.ItemsListView.UseCompatibleStateImageBehavior = False
        Me.ItemsListView.View = System.Windows.Forms.View.Details
        '
        'NameColumnHeader
        '
        Me.NameColumnHeader.Text = UiText.NameColumnHeaderText
        Me.NameColumnHeader.Width = 273
        '
        'FirstContextMenu
        '
        Me.FirstContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EleventhMenuItem, Me.TwelfthMenuItem, Me.ThirdSeparator, Me.ThirteenthMenuItem, Me.FourteenthMenuItem})
        Me.FirstContextMenu.Name = UiText.FirstContextMenuName
        Me.FirstContextMenu.Size = New System.Drawing.Size(222, 98)
        '
        'EleventhMenuItem
        '
        Me.EleventhMenuItem.Image = ImageResources.AddMediaFolder
        Me.EleventhMenuItem.Name = UiText.EleventhMenuItemName
        Me.EleventhMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.EleventhMenuItem.Text = UiText.EleventhMenuItemText
        Me.EleventhMenuItem.ToolTipText = UiText.EleventhMenuItemToolTip
        '
        'TwelfthMenuItem
        '
        Me.TwelfthMenuItem.Image = ImageResources.Import
        Me.TwelfthMenuItem.Name = UiText.TwelfthMenuItemName
        Me.TwelfthMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.TwelfthMenuItem.Text = UiText.TwelfthMenuItemText
        Me.TwelfthMenuItem.ToolTipText = UiText.TwelfthMenuItemToolTip
        '
        'ThirdSeparator
        '
        Me.ThirdSeparator.Name = UiText.ThirdSeparatorName
        Me.ThirdSeparator.Size = New System.Drawing.Size(218, 6)
        '
        'ThirteenthMenuItem
        '
        Me.ThirteenthMenuItem.Image = ImageResources.Remove
        Me.ThirteenthMenuItem.Name = UiText.ThirteenthMenuItemName
        Me.ThirteenthMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.ThirteenthMenuItem.Text = UiText.ThirteenthMenuItemText
        Me.ThirteenthMenuItem.ToolTipText = UiText.ThirteenthMenuItemToolTip
        '
        'FourteenthMenuItem
        '
        Me.FourteenthMenuItem.Image = ImageResources.Clear
        Me.FourteenthMenuItem.Name = UiText.FourteenthMenuItemName
        Me.FourteenthMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.FourteenthMenuItem.Text = UiText.FourteenthMenuItemText
        Me.FourteenthMenuItem.ToolTipText = UiText.FourteenthMenuItemToolTip
        '
        'IconImageList
        '
        Me.IconImageList.ImageStream = CType(resources.GetObject(UiText.IconImageListStreamKey), System.Windows.Forms.ImageListStreamer)
        Me.IconImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.IconImageList.Images.SetKeyName(0, UiText.IconImageListKey0)
        Me.IconImageList.Images.SetKeyName(1, UiText.IconImageListKey1)
        Me.IconImageList.Images.SetKeyName(2, UiText.IconImageListKey2)
        Me.IconImageList.Images.SetKeyName(3, UiText.IconImageListKey3)
        Me.IconImageList.Images.SetKeyName(4, UiText.IconImageListKey4)
        Me.IconImageList.Images.SetKeyName(5, UiText.IconImageListKey5)
        '
        'MainMenuStrip
        '
        Me.MainMenuStrip.Font = New System.Drawing.Font(UiText.MainMenuStripFont, 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MainMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenuItem2, Me.EditMenuItem, Me.ViewMenuItem, Me.ExportMenuItem, Me.ContextMenuItem, Me.SecondMenuItem})
        Me.MainMenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MainMenuStrip.Name = UiText.MainMenuStripName
        Me.MainMenuStrip.Size = New System.Drawing.Size(1004, 26)
        Me.MainMenuStrip.TabIndex = 4
        '
        'FileMenuItem2
        '
        Me.FileMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenMenuItem, Me.SaveMenuItem, Me.SaveAsMenuItem, Me.PlaylistMenuItem, Me.FourthMenuItem, Me.FirstSeparator2, Me.ExitMenuItem2})
        Me.FileMenuItem2.Image = ImageResources.TrackOrganiser
        Me.FileMenuItem2.Name = UiText.FileMenuItem2Name
        Me.FileMenuItem2.Size = New System.Drawing.Size(137, 22)
        Me.FileMenuItem2.Text = UiText.FileMenuItem2Text
        Me.FileMenuItem2.ToolTipText = UiText.FileMenuItem2ToolTip
        '
        'OpenMenuItem
        '
        Me.OpenMenuItem.Image = ImageResources.Emergency
        Me.OpenMenuItem.Name = UiText.OpenMenuItemName
        Me.OpenMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.OpenMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.OpenMenuItem.Text = UiText.OpenMenuItemText
        Me.OpenMenuItem.ToolTipText = UiText.OpenMenuItemToolTip
        '
        'SaveMenuItem
        '
        Me.SaveMenuItem.Image = ImageResources.History
        Me.SaveMenuItem.Name = UiText.SaveMenuItemName
        Me.SaveMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.SaveMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.SaveMenuItem.Text = UiText.SaveMenuItemText
        Me.SaveMenuItem.ToolTipText = UiText.SaveMenuItemToolTip
        '
        'SaveAsMenuItem
        '
        Me.SaveAsMenuItem.Image = ImageResources.Suggesting
        Me.SaveAsMenuItem.Name = UiText.SaveAsMenuItemName
        Me.SaveAsMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.SaveAsMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.SaveAsMenuItem.Text = UiText.SaveAsMenuItemText
        Me.SaveAsMenuItem.ToolTipText = UiText.SaveAsMenuItemToolTip
        '
        'PlaylistMenuItem
        '
        Me.PlaylistMenuItem.Image = ImageResources.DuplicateFinder
        Me.PlaylistMenuItem.Name = UiText.PlaylistMenuItemName
        Me.PlaylistMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.PlaylistMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.PlaylistMenuItem.Text = UiText.PlaylistMenuItemText
        Me.PlaylistMenuItem.ToolTipText = UiText.PlaylistMenuItemToolTip
        '
        'FourthMenuItem
        '
        Me.FourthMenuItem.Image = ImageResources.CdgCompressor
        Me.FourthMenuItem.Name = UiText.FourthMenuItemName
        Me.FourthMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.FourthMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.FourthMenuItem.Text = UiText.FourthMenuItemText
        Me.FourthMenuItem.ToolTipText = UiText.FourthMenuItemToolTip
        '
        'FirstSeparator2
        '
        Me.FirstSeparator2.Name = UiText.FirstSeparator2Name
        Me.FirstSeparator2.Size = New System.Drawing.Size(214, 6)
        '
        'ExitMenuItem2
        '
        Me.ExitMenuItem2.Image = ImageResources.[Exit]
        Me.ExitMenuItem2.Name = UiText.ExitMenuItem2Name
        Me.ExitMenuItem2.ShortcutKeyDisplayString = UiText.ExitMenuItem2ShortcutText
        Me.ExitMenuItem2.Size = New System.Drawing.Size(217, 22)
        Me.ExitMenuItem2.Text = UiText.ExitMenuItem2Text
        Me.ExitMenuItem2.ToolTipText = UiText.ExitMenuItem2ToolTip
        '
        'EditMenuItem
        '
        Me.EditMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolsMenuItem2, Me.SecondSeparator2, Me.HelpMenuItem, Me.AboutMenuItem, Me.MenuSeparator05, Me.MenuItem24})
        Me.EditMenuItem.Image = ImageResources.Emergency
        Me.EditMenuItem.Name = UiText.EditMenuItemName
        Me.EditMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.EditMenuItem.Text = UiText.EditMenuItemText
        Me.EditMenuItem.ToolTipText = UiText.EditMenuItemToolTip
        '
        'ToolsMenuItem2
        '
        Me.ToolsMenuItem2.Image = ImageResources.AddMediaFolder
        Me.ToolsMenuItem2.Name = UiText.ToolsMenuItem2Name
        Me.ToolsMenuItem2.Size = New System.Drawing.Size(293, 22)
        Me.ToolsMenuItem2.Text = UiText.ToolsMenuItem2Text
        Me.ToolsMenuItem2.ToolTipText = UiText.ToolsMenuItem2ToolTip
        '
        'SecondSeparator2
        '
        Me.SecondSeparator2.Name = UiText.SecondSeparator2Name
        Me.SecondSeparator2.Size = New System.Drawing.Size(290, 6)
        '
        'HelpMenuItem
        '
        Me.HelpMenuItem.Image = ImageResources.Remove
        Me.HelpMenuItem.Name = UiText.HelpMenuItemName
        Me.HelpMenuItem.Size = New System.Drawing.Size(293, 22)
        Me.HelpMenuItem.Text = UiText.HelpMenuItemText
        Me.HelpMenuItem.ToolTipText = UiText.HelpMenuItemToolTip
        '
        'AboutMenuItem
        '
        Me.AboutMenuItem.Image = ImageResources.Clear
        Me.AboutMenuItem.Name = UiText.AboutMenuItemName
        Me.AboutMenuItem.Size = New System.Drawing.Size(293, 22)
        Me.AboutMenuItem.Text = UiText.AboutMenuItemText
        Me.AboutMenuItem.ToolTipText = UiText.AboutMenuItemToolTip
        '
        'MenuSeparator05
        '
        Me.MenuSeparator05.Name = UiText.MenuSeparator05Name
        Me.MenuSeparator05.Size = New System.Drawing.Size(290, 6)
        '
        'MenuItem24
        '
        Me.MenuItem24.Image = ImageResources.AutoAdvanceList
        Me.MenuItem24.Name = UiText.MenuItem24Name
        Me.MenuItem24.Size = New System.Drawing.Size(293, 22)
        Me.MenuItem24.Text = UiText.MenuItem24Text
        Me.MenuItem24.ToolTipText = UiText.MenuItem24ToolTip
        '
        'ViewMenuItem
        '
        Me.ViewMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LogMenuItem, Me.ThirdMenuSeparator, Me.OptionsMenuItem, Me.MenuSeparator03, Me.MenuItem07, Me.MenuSeparator06, Me.MenuItem25})
        Me.ViewMenuItem.Image = ImageResources.History
        Me.ViewMenuItem.Name = UiText.ViewMenuItemName
        Me.ViewMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.ViewMenuItem.Text = UiText.ViewMenuItemText
        Me.ViewMenuItem.ToolTipText = UiText.ViewMenuItemToolTip
        '
        'LogMenuItem
        '
        Me.LogMenuItem.Image = ImageResources.History
        Me.LogMenuItem.Name = UiText.LogMenuItemName
        Me.LogMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F3), System.Windows.Forms.Keys)
        Me.LogMenuItem.Size = New System.Drawing.Size(293, 22)
        Me.LogMenuItem.Text = UiText.LogMenuItemText
        Me.LogMenuItem.ToolTipText = UiText.LogMenuItemToolTip
        '
        'ThirdMenuSeparator
        '
        Me.ThirdMenuSeparator.Name = UiText.ThirdMenuSeparatorName
        Me.ThirdMenuSeparator.Size = New System.Drawing.Size(290, 6)
        '
        'OptionsMenuItem
        '
        Me.OptionsMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingsMenuItem2, Me.RefreshMenuItem, Me.CopyMenuItem, Me.PasteMenuItem, Me.ThirdSeparator2, Me.DeleteMenuItem, Me.SelectAllMenuItem, Me.UndoMenuItem, Me.RedoMenuItem})
        Me.OptionsMenuItem.Image = ImageResources.Range
        Me.OptionsMenuItem.Name = UiText.OptionsMenuItemName
        Me.OptionsMenuItem.Size = New System.Drawing.Size(293, 22)
        Me.OptionsMenuItem.Text = UiText.OptionsMenuItemText
        Me.OptionsMenuItem.ToolTipText = UiText.OptionsMenuItemToolTip
        '
        'SettingsMenuItem2
        '
        Me.SettingsMenuItem2.Name = UiText.SettingsMenuItem2Name
        Me.SettingsMenuItem2.Size = New System.Drawing.Size(183, 22)
        Me.SettingsMenuItem2.Text = UiText.SettingsMenuItem2Text
        Me.SettingsMenuItem2.ToolTipText = UiText.SettingsMenuItem2ToolTip
        '
        'RefreshMenuItem
        '
        Me.RefreshMenuItem.Name = UiText.RefreshMenuItemName
        Me.RefreshMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.RefreshMenuItem.Text = UiText.RefreshMenuItemText
        Me.RefreshMenuItem.ToolTipText = UiText.RefreshMenuItemToolTip
        '
        'CopyMenuItem
        '
        Me.CopyMenuItem.Name = UiText.CopyMenuItemName
        Me.CopyMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.CopyMenuItem.Text = UiText.CopyMenuItemText
        Me.CopyMenuItem.ToolTipText = UiText.CopyMenuItemToolTip
        '
        'PasteMenuItem
        '
        Me.PasteMenuItem.Name = UiText.PasteMenuItemName
        Me.PasteMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.PasteMenuItem.Text = UiText.PasteMenuItemText
        Me.PasteMenuItem.ToolTipText = UiText.PasteMenuItemToolTip
        '
        'ThirdSeparator2
        '
        Me.ThirdSeparator2.Name = UiText.ThirdSeparator2Name
        Me.ThirdSeparator2.Size = New System.Drawing.Size(180, 6)
        '
        'DeleteMenuItem
        '
        Me.DeleteMenuItem.Name = UiText.DeleteMenuItemName
        Me.DeleteMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.DeleteMenuItem.Text = UiText.DeleteMenuItemText
        Me.DeleteMenuItem.ToolTipText = UiText.DeleteMenuItemToolTip
        '
        'SelectAllMenuItem
        '
        Me.SelectAllMenuItem.Name = UiText.SelectAllMenuItemName
        Me.SelectAllMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.SelectAllMenuItem.Text = UiText.SelectAllMenuItemText
        Me.SelectAllMenuItem.ToolTipText = UiText.SelectAllMenuItemToolTip
        '
        'UndoMenuItem
        '
        Me.UndoMenuItem.Name = UiText.UndoMenuItemName
        Me.UndoMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.UndoMenuItem.Text = UiText.UndoMenuItemText
        Me.UndoMenuItem.ToolTipText = UiText.UndoMenuItemToolTip
        '
        'RedoMenuItem
        '
        Me.RedoMenuItem.Name = UiText.RedoMenuItemName
        Me.RedoMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.RedoMenuItem.Text = UiText.RedoMenuItemText
        Me.RedoMenuItem.ToolTipText = UiText.RedoMenuItemToolTip
        '
        'MenuSeparator03
        '
        Me.MenuSeparator03.Name = UiText.MenuSeparator03Name
        Me.MenuSeparator03.Size = New System.Drawing.Size(290, 6)
        '
        'MenuItem07
        '
        Me.MenuItem07.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem08, Me.MenuItem09, Me.MenuItem10})
        Me.MenuItem07.Name = UiText.MenuItem07Name
        Me.MenuItem07.Size = New System.Drawing.Size(293, 22)
        Me.MenuItem07.Text = UiText.MenuItem07Text
        '
        'MenuItem08
        '
        Me.MenuItem08.Name = UiText.MenuItem08Name
        Me.MenuItem08.Size = New System.Drawing.Size(175, 22)
        Me.MenuItem08.Text = UiText.MenuItem08Text
        '
        'MenuItem09
        '
        Me.MenuItem09.Name = UiText.MenuItem09Name
        Me.MenuItem09.Size = New System.Drawing.Size(175, 22)
        Me.MenuItem09.Text = UiText.MenuItem09Text
        '
        'MenuItem10
        '
        Me.MenuItem10.Name = UiText.MenuItem10Name
        Me.MenuItem10.Size = New System.Drawing.Size(175, 22)
        Me.MenuItem10.Text = UiText.MenuItem10Text
        '
        'MenuSeparator06
        '
        Me.MenuSeparator06.Name = UiText.MenuSeparator06Name
        Me.MenuSeparator06.Size = New System.Drawing.Size(290, 6)
        '
        'MenuItem25
        '
        Me.MenuItem25.Image = ImageResources.AutoAdvanceList
        Me.MenuItem25.Name = UiText.MenuItem25Name
        Me.MenuItem25.Size = New System.Drawing.Size(293, 22)
        Me.MenuItem25.Text = UiText.MenuItem25Text
        Me.MenuItem25.ToolTipText = UiText.MenuItem25ToolTip
        '
        'ExportMenuItem
        '
        Me.ExportMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportMenuItem, Me.MenuSeparator07, Me.MenuItem26})
        Me.ExportMenuItem.Image = ImageResources.Suggesting
        Me.ExportMenuItem.Name = UiText.ExportMenuItemName
        Me.ExportMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.ExportMenuItem.Text = UiText.ExportMenuItemText
        Me.ExportMenuItem.ToolTipText = UiText.ExportMenuItemToolTip
        '
        'ImportMenuItem
        '
        Me.ImportMenuItem.Image = ImageResources.Suggesting
        Me.ImportMenuItem.Name = UiText.ImportMenuItemName
        Me.ImportMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.ImportMenuItem.Size = New System.Drawing.Size(293, 22)
        Me.ImportMenuItem.Text = UiText.ImportMenuItemText
        Me.ImportMenuItem.ToolTipText = UiText.ImportMenuItemToolTip
        '
        'MenuSeparator07
        '
        Me.MenuSeparator07.Name = UiText.MenuSeparator07Name
        Me.MenuSeparator07.Size = New System.Drawing.Size(290, 6)
        '
        'MenuItem26
        '
        Me.MenuItem26.Image = ImageResources.AutoAdvanceList
        Me.MenuItem26.Name = UiText.MenuItem26Name
        Me.MenuItem26.Size = New System.Drawing.Size(293, 22)
        Me.MenuItem26.Text = UiText.MenuItem26Text
        Me.MenuItem26.ToolTipText = UiText.MenuItem26ToolTip
        '
        'ContextMenuItem
        '
        Me.ContextMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ThemeMenuItem, Me.FourthMenuSeparator, Me.RecentMenuItem, Me.FileMenuItem, Me.ExitMenuItem})
        Me.ContextMenuItem.Image = ImageResources.DuplicateFinder
        Me.ContextMenuItem.Name = UiText.ContextMenuItemName
        Me.ContextMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.ContextMenuItem.Text = UiText.ContextMenuItemText
        Me.ContextMenuItem.ToolTipText = UiText.ContextMenuItemToolTip
        '
        'ThemeMenuItem
        '
        Me.ThemeMenuItem.Image = ImageResources.DuplicateFinder
        Me.ThemeMenuItem.Name = UiText.ThemeMenuItemName
        Me.ThemeMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys)
        Me.ThemeMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.ThemeMenuItem.Text = UiText.ThemeMenuItemText
        Me.ThemeMenuItem.ToolTipText = UiText.ThemeMenuItemToolTip
        '
        'FourthMenuSeparator
        '
        Me.FourthMenuSeparator.Name = UiText.FourthMenuSeparatorName
        Me.FourthMenuSeparator.Size = New System.Drawing.Size(216, 6)
        '
        'RecentMenuItem
        '
        Me.RecentMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RemoveMenuItem, Me.ClearMenuItem})
        Me.RecentMenuItem.Image = ImageResources.DuplicateGroups
        Me.RecentMenuItem.Name = UiText.RecentMenuItemName
        Me.RecentMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.RecentMenuItem.Text = UiText.RecentMenuItemText
        Me.RecentMenuItem.ToolTipText = UiText.RecentMenuItemToolTip
        '
        'RemoveMenuItem
        '
        Me.RemoveMenuItem.Image = ImageResources.Clear
        Me.RemoveMenuItem.Name = UiText.RemoveMenuItemName
        Me.RemoveMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.RemoveMenuItem.Text = UiText.RemoveMenuItemText
        Me.RemoveMenuItem.ToolTipText = UiText.RemoveMenuItemToolTip
        '
        'ClearMenuItem
        '
        Me.ClearMenuItem.Image = ImageResources.Remove
        Me.ClearMenuItem.Name = UiText.ClearMenuItemName
        Me.ClearMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.ClearMenuItem.Text = UiText.ClearMenuItemText
        Me.ClearMenuItem.ToolTipText = UiText.ClearMenuItemToolTip
        '
        'FileMenuItem
        '
        Me.FileMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenMenuItem2, Me.SaveMenuItem2, Me.MenuSeparator, Me.HelpMenuItem2, Me.SettingsMenuItem})
        Me.FileMenuItem.Image = ImageResources.Folders
        Me.FileMenuItem.Name = UiText.FileMenuItemName
        Me.FileMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.FileMenuItem.Text = UiText.FileMenuItemText
        Me.FileMenuItem.ToolTipText = UiText.FileMenuItemToolTip
        '
        'OpenMenuItem2
        '
        Me.OpenMenuItem2.Image = ImageResources.AddMediaFolder
        Me.OpenMenuItem2.Name = UiText.OpenMenuItem2Name
        Me.OpenMenuItem2.Size = New System.Drawing.Size(255, 22)
        Me.OpenMenuItem2.Text = UiText.OpenMenuItem2Text
        Me.OpenMenuItem2.ToolTipText = UiText.OpenMenuItem2ToolTip
        '
        'SaveMenuItem2
        '
        Me.SaveMenuItem2.Image = ImageResources.Import
        Me.SaveMenuItem2.Name = UiText.SaveMenuItem2Name
        Me.SaveMenuItem2.Size = New System.Drawing.Size(255, 22)
        Me.SaveMenuItem2.Text = UiText.SaveMenuItem2Text
        Me.SaveMenuItem2.ToolTipText = UiText.SaveMenuItem2ToolTip
        '
        'MenuSeparator
        '
        Me.MenuSeparator.Name = UiText.MenuSeparatorName
        Me.MenuSeparator.Size = New System.Drawing.Size(252, 6)
        '
        'HelpMenuItem2
        '
        Me.HelpMenuItem2.Image = ImageResources.Remove
        Me.HelpMenuItem2.Name = UiText.HelpMenuItem2Name
        Me.HelpMenuItem2.Size = New System.Drawing.Size(255, 22)
        Me.HelpMenuItem2.Text = UiText.HelpMenuItem2Text
        Me.HelpMenuItem2.ToolTipText = UiText.HelpMenuItem2ToolTip
        '
        'SettingsMenuItem
        '
        Me.SettingsMenuItem.Image = ImageResources.Clear
        Me.SettingsMenuItem.Name = UiText.SettingsMenuItemName
        Me.SettingsMenuItem.Size = New System.Drawing.Size(255, 22)
        Me.SettingsMenuItem.Text = UiText.SettingsMenuItemText
        Me.SettingsMenuItem.ToolTipText = UiText.SettingsMenuItemToolTip
        '
        'ExitMenuItem
        '
        Me.ExitMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolsMenuItem, Me.ViewMenuItem2, Me.SecondMenuSeparator, Me.AboutMenuItem2, Me.FirstMenuItem})
        Me.ExitMenuItem.Image = ImageResources.DuplicateGroupContents
        Me.ExitMenuItem.Name = UiText.ExitMenuItemName
        Me.ExitMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.ExitMenuItem.Text = UiText.ExitMenuItemText
        Me.ExitMenuItem.ToolTipText = UiText.ExitMenuItemToolTip
        '
        'ToolsMenuItem
        '
        Me.ToolsMenuItem.Image = ImageResources.Back
        Me.ToolsMenuItem.Name = UiText.ToolsMenuItemName
        Me.ToolsMenuItem.Size = New System.Drawing.Size(366, 22)
        Me.ToolsMenuItem.Text = UiText.ToolsMenuItemText
        Me.ToolsMenuItem.ToolTipText = UiText.ToolsMenuItemToolTip
        '
        'ViewMenuItem2
        '
        Me.ViewMenuItem2.Image = ImageResources.Play
        Me.ViewMenuItem2.Name = UiText.ViewMenuItem2Name
        Me.ViewMenuItem2.Size = New System.Drawing.Size(366, 22)
        Me.ViewMenuItem2.Text = UiText.ViewMenuItem2Text
        Me.ViewMenuItem2.ToolTipText = UiText.ViewMenuItem2ToolTip
        '
        'SecondMenuSeparator
        '
        Me.SecondMenuSeparator.Name = UiText.SecondMenuSeparatorName
        Me.SecondMenuSeparator.Size = New System.Drawing.Size(363, 6)
        '
        'AboutMenuItem2
        '
        Me.AboutMenuItem2.Image = ImageResources.Delete
        Me.AboutMenuItem2.Name = UiText.AboutMenuItem2Name
        Me.AboutMenuItem2.Size = New System.Drawing.Size(366, 22)
        Me.AboutMenuItem2.Text = UiText.AboutMenuItem2Text
        Me.AboutMenuItem2.ToolTipText = UiText.AboutMenuItem2ToolTip
        '
        'FirstMenuItem
        '
        Me.FirstMenuItem.Image = ImageResources.RenameFile
        Me.FirstMenuItem.Name = UiText.FirstMenuItemName
        Me.FirstMenuItem.Size = New System.Drawing.Size(366, 22)
        Me.FirstMenuItem.Text = UiText.FirstMenuItemText
        Me.FirstMenuItem.ToolTipText = UiText.FirstMenuItemToolTip
        '
        'SecondMenuItem
        '
        Me.SecondMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TenthMenuItem, Me.ThirdMenuItem, Me.FirstSeparator, Me.FifthMenuItem})
        Me.SecondMenuItem.Image = ImageResources.CdgCompressor
        Me.SecondMenuItem.Name = UiText.SecondMenuItemName
        Me.SecondMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.SecondMenuItem.Text = UiText.SecondMenuItemText
        '
        'TenthMenuItem
        '
        Me.TenthMenuItem.Image = ImageResources.SearchIn
        Me.TenthMenuItem.Name = UiText.TenthMenuItemName
        Me.TenthMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.TenthMenuItem.Text = UiText.TenthMenuItemText
        Me.TenthMenuItem.ToolTipText = UiText.TenthMenuItemToolTip
        '
        'ThirdMenuItem
        '
        Me.ThirdMenuItem.Image = ImageResources.CdgCompressor
        Me.ThirdMenuItem.Name = UiText.ThirdMenuItemName
        Me.ThirdMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.ThirdMenuItem.Text = UiText.ThirdMenuItemText
        Me.ThirdMenuItem.ToolTipText = UiText.ThirdMenuItemToolTip
        '
        'FirstSeparator
        '
        Me.FirstSeparator.Name = UiText.FirstSeparatorName
        Me.FirstSeparator.Size = New System.Drawing.Size(215, 6)
        '
        'FifthMenuItem
        '
        Me.FifthMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SixthMenuItem, Me.SeventhMenuItem, Me.SecondSeparator, Me.NinthMenuItem, Me.EighthMenuItem})
        Me.FifthMenuItem.Image = ImageResources.Folders
        Me.FifthMenuItem.Name = UiText.FifthMenuItemName
        Me.FifthMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.FifthMenuItem.Text = UiText.FifthMenuItemText
        Me.FifthMenuItem.ToolTipText = UiText.FifthMenuItemToolTip
        '
        'SixthMenuItem
        '
        Me.SixthMenuItem.Image = ImageResources.AddMediaFolder
        Me.SixthMenuItem.Name = UiText.SixthMenuItemName
        Me.SixthMenuItem.Size = New System.Drawing.Size(255, 22)
        Me.SixthMenuItem.Text = UiText.SixthMenuItemText
        Me.SixthMenuItem.ToolTipText = UiText.SixthMenuItemToolTip
        '
        'SeventhMenuItem
        '
        Me.SeventhMenuItem.Image = ImageResources.Import
        Me.SeventhMenuItem.Name = UiText.SeventhMenuItemName
        Me.SeventhMenuItem.Size = New System.Drawing.Size(255, 22)
        Me.SeventhMenuItem.Text = UiText.SeventhMenuItemText
        Me.SeventhMenuItem.ToolTipText = UiText.SeventhMenuItemToolTip
        '
        'SecondSeparator
        '
        Me.SecondSeparator.Name = UiText.SecondSeparatorName
        Me.SecondSeparator.Size = New System.Drawing.Size(252, 6)
        '
        'NinthMenuItem
        '
        Me.NinthMenuItem.Image = ImageResources.Clear
        Me.NinthMenuItem.Name = UiText.NinthMenuItemName
        Me.NinthMenuItem.Size = New System.Drawing.Size(255, 22)
        Me.NinthMenuItem.Text = UiText.NinthMenuItemText
        Me.NinthMenuItem.ToolTipText = UiText.NinthMenuItemToolTip
        '
        'EighthMenuItem
        '
        Me.EighthMenuItem.Image = ImageResources.Remove
        Me.EighthMenuItem.Name = UiText.EighthMenuItemName
        Me.EighthMenuItem.Size = New System.Drawing.Size(255, 22)
        Me.EighthMenuItem.Text = UiText.EighthMenuItemText
        Me.EighthMenuItem.ToolTipText = UiText.EighthMenuItemToolTip
        '
        'ImportWorker
        '
        Me.ImportWorker.WorkerReportsProgress = True
        Me.ImportWorker.WorkerSupportsCancellation = True
        '
        'RefreshTimer
        '
        Me.RefreshTimer.Interval = 500
        '
        'PlaybackTimer
        '
        Me.PlaybackTimer.Interval = 500
        '
        'LoadWorker
        '
        Me.LoadWorker.WorkerReportsProgress = True
        Me.LoadWorker.WorkerSupportsCancellation = True
        '
        'Worker
        '
        Me.Worker.WorkerReportsProgress = True
        Me.Worker.WorkerSupportsCancellation = True
        '
        'MainForm4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1004, 734)
        Me.Controls.Add(Me.MainTabControl)
        Me.Controls.Add(Me.MainMenuStrip)
        Me.Font = New System.Drawing.Font(UiText.MainForm4Font, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject(UiText.MainForm4IconKey), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = UiText.MainForm4Name
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = UiText.MainForm4Text
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SourceGroupBox.ResumeLayout(False)
        Me.ContextMenu01.ResumeLayout(False)
        Me.TargetGroupBox.ResumeLayout(False)
        Me.OutputGroupBox.ResumeLayout(False)
        Me.ContextMenu02.ResumeLayout(False)
        Me.FilterGroupBox2.ResumeLayout(False)
        Me.ContextMenu03.ResumeLayout(False)
        Me.OptionsGroupBox.ResumeLayout(False)
        Me.ContextMenu04.ResumeLayout(False)
        Me.DateGroupBox.ResumeLayout(False)
        Me.PreviewGroupBox2.ResumeLayout(False)
        Me.ContextMenu06.ResumeLayout(False)
        Me.ProfileGroupBox.ResumeLayout(False)
        Me.ContextMenu05.ResumeLayout(False)
        Me.MainTabControl.ResumeLayout(False)
        Me.FirstTabPage.ResumeLayout(False)
        Me.SecondTabPage.ResumeLayout(False)
        Me.ThirdTabPage.ResumeLayout(False)
        Me.FourthTabPage.ResumeLayout(False)
        Me.OptionsGroupBox2.ResumeLayout(False)
        Me.ActionGroupBox.ResumeLayout(False)
        Me.ThirdContextMenu.ResumeLayout(False)
        Me.FilterGroupBox.ResumeLayout(False)
        Me.FourthContextMenu.ResumeLayout(False)
        Me.PreviewGroupBox.ResumeLayout(False)
        Me.SecondContextMenu.ResumeLayout(False)
        Me.MainTabPage.ResumeLayout(False)
        Me.ListGroupBox.ResumeLayout(False)
        Me.OptionsGroupBox3.ResumeLayout(False)
        Me.DetailsGroupBox.ResumeLayout(False)
        Me.FirstContextMenu.ResumeLayout(False)
        Me.MainMenuStrip.ResumeLayout(False)
        Me.MainMenuStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
