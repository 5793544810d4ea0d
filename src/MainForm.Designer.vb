Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.MainGroupBox = New System.Windows.Forms.GroupBox
        Me.AudioEngine = New AudioDjStudio.AudioDjStudio
        Me.FirstButton = New System.Windows.Forms.Button
        Me.SecondButton = New System.Windows.Forms.Button
        Me.ThirdButton2 = New System.Windows.Forms.Button
        Me.FourthButton = New System.Windows.Forms.Button
        Me.FifthButton = New System.Windows.Forms.Button
        Me.TitleLabel = New System.Windows.Forms.Label
        Me.PreviewPictureBox = New System.Windows.Forms.PictureBox
        Me.FirstTrackBar2 = New System.Windows.Forms.TrackBar
        Me.DeviceContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.OptionsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PlayMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FirstSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.StopMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PauseMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SecondSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.NextTrackMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NoneLevelMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FirstChannelMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SecondChannelMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ThirdChannelMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ThirdSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.RepeatMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShuffleMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Level4MenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Level8MenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Level16MenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Level32MenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DefaultLevelMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FourthSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.CloseMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.FirstCheckBox2 = New System.Windows.Forms.CheckBox
        Me.SecondCheckBox2 = New System.Windows.Forms.CheckBox
        Me.ThirdCheckBox2 = New System.Windows.Forms.CheckBox
        Me.SecondTrackBar2 = New System.Windows.Forms.TrackBar
        Me.TrackContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextPlayMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextQueueMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextSeparatorOne = New System.Windows.Forms.ToolStripSeparator
        Me.ContextRemoveMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextInfoMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CaptionLabel = New System.Windows.Forms.Label
        Me.SixthButton = New System.Windows.Forms.Button
        Me.HelpContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AboutMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.SettingsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ThirdLabel = New System.Windows.Forms.Label
        Me.ContainerPanel = New System.Windows.Forms.Panel
        Me.FourthLabel2 = New System.Windows.Forms.Label
        Me.FifthLabel2 = New System.Windows.Forms.Label
        Me.SeventhButton2 = New System.Windows.Forms.Button
        Me.EighthButton2 = New System.Windows.Forms.Button
        Me.NinthButton2 = New System.Windows.Forms.Button
        Me.TenthButton2 = New System.Windows.Forms.Button
        Me.ToolsContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.LogMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WindowSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.WindowMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.ExitMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SixthLabel2 = New System.Windows.Forms.Label
        Me.SeventhLabel2 = New System.Windows.Forms.Label
        Me.EleventhButton = New System.Windows.Forms.Button
        Me.PrimaryDropButton = New System.Windows.Forms.Button
        Me.PlaylistContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PlaylistAddMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PlaylistSeparatorOne = New System.Windows.Forms.ToolStripSeparator
        Me.PlaylistSortMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PlaylistShuffleMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PlaylistSeparatorTwo = New System.Windows.Forms.ToolStripSeparator
        Me.HelpMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SecondaryDropButton = New System.Windows.Forms.Button
        Me.PlayPauseButton = New System.Windows.Forms.Button
        Me.DropHintLabel = New System.Windows.Forms.Label
        Me.DropStatusLabel = New System.Windows.Forms.Label
        Me.PlaybackProgressBar = New System.Windows.Forms.ProgressBar
        Me.TrackTitleLabel = New System.Windows.Forms.Label
        Me.DropLabel = New System.Windows.Forms.Label
        Me.MainMenuStrip = New System.Windows.Forms.MenuStrip
        Me.RootMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImportMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SecondMenuSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ThemeMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ResetMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UndoMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RedoMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PasteMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FirstMenuSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.SaveMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PlaybackTimer = New System.Windows.Forms.Timer(Me.components)
        Me.TrackOpenDialog = New System.Windows.Forms.OpenFileDialog
        Me.UpdateTimer = New System.Windows.Forms.Timer(Me.components)
        Me.HintToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainGroupBox.SuspendLayout()
        CType(Me.PreviewPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstTrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DeviceContextMenu.SuspendLayout()
        CType(Me.SecondTrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TrackContextMenu.SuspendLayout()
        Me.HelpContextMenu.SuspendLayout()
        Me.ContainerPanel.SuspendLayout()
        Me.ToolsContextMenu.SuspendLayout()
        Me.PlaylistContextMenu.SuspendLayout()
        Me.MainMenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainGroupBox
        '
        Me.MainGroupBox.Controls.Add(Me.AudioEngine)
        Me.MainGroupBox.Controls.Add(Me.FirstButton)
        Me.MainGroupBox.Controls.Add(Me.SecondButton)
        Me.MainGroupBox.Controls.Add(Me.ThirdButton2)
        Me.MainGroupBox.Controls.Add(Me.FourthButton)
        Me.MainGroupBox.Controls.Add(Me.FifthButton)
        Me.MainGroupBox.Controls.Add(Me.TitleLabel)
        Me.MainGroupBox.Controls.Add(Me.PreviewPictureBox)
        Me.MainGroupBox.Controls.Add(Me.FirstTrackBar2)
        Me.MainGroupBox.Controls.Add(Me.FirstCheckBox2)
        Me.MainGroupBox.Controls.Add(Me.SecondCheckBox2)
        Me.MainGroupBox.Controls.Add(Me.ThirdCheckBox2)
        Me.MainGroupBox.Controls.Add(Me.SecondTrackBar2)
        Me.MainGroupBox.Controls.Add(Me.CaptionLabel)
        Me.MainGroupBox.Controls.Add(Me.SixthButton)
        Me.MainGroupBox.Controls.Add(Me.ThirdLabel)
        Me.MainGroupBox.Controls.Add(Me.ContainerPanel)
        Me.MainGroupBox.Controls.Add(Me.SeventhButton2)
        Me.MainGroupBox.Controls.Add(Me.EighthButton2)
        Me.MainGroupBox.Controls.Add(Me.NinthButton2)
        Me.MainGroupBox.Controls.Add(Me.TenthButton2)
        Me.MainGroupBox.Controls.Add(Me.SixthLabel2)
        Me.MainGroupBox.Controls.Add(Me.SeventhLabel2)
        Me.MainGroupBox.Controls.Add(Me.EleventhButton)
        Me.MainGroupBox.Controls.Add(Me.PrimaryDropButton)
        Me.MainGroupBox.Controls.Add(Me.SecondaryDropButton)
        Me.MainGroupBox.Controls.Add(Me.PlayPauseButton)
        Me.MainGroupBox.Controls.Add(Me.DropHintLabel)
        Me.MainGroupBox.Controls.Add(Me.DropStatusLabel)
        Me.MainGroupBox.Controls.Add(Me.PlaybackProgressBar)
        Me.MainGroupBox.Controls.Add(Me.TrackTitleLabel)
        Me.MainGroupBox.Controls.Add(Me.DropLabel)
        Me.MainGroupBox.Location = New System.Drawing.Point(5, 27)
        Me.MainGroupBox.Name = "MusicBox"
        Me.MainGroupBox.Size = New System.Drawing.Size(626, 286)
        Me.MainGroupBox.TabIndex = 5
        Me.MainGroupBox.TabStop = False
        Me.MainGroupBox.Text = "Music Player"
        '
        'AudioEngine
        '
        Me.AudioEngine.BufferLength = CType(2000, Short)
        Me.AudioEngine.Fader = CType(resources.GetObject("Dj.Fader"), AudioDjStudio.FaderObject)
        Me.AudioEngine.Location = New System.Drawing.Point(527, 84)
        Me.AudioEngine.Name = "Dj"
        Me.AudioEngine.Size = New System.Drawing.Size(48, 48)
        Me.AudioEngine.TabIndex = 7
        '
        'FirstButton
        '
        Me.FirstButton.AllowDrop = True
        Me.FirstButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstButton.Image = ImageResources.MiniPlayer
        Me.FirstButton.Location = New System.Drawing.Point(385, 246)
        Me.FirstButton.Name = "NextF"
        Me.FirstButton.Size = New System.Drawing.Size(30, 30)
        Me.FirstButton.TabIndex = 73
        Me.FirstButton.UseVisualStyleBackColor = True
        '
        'SecondButton
        '
        Me.SecondButton.AllowDrop = True
        Me.SecondButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondButton.Image = ImageResources.ManualLoad
        Me.SecondButton.Location = New System.Drawing.Point(415, 246)
        Me.SecondButton.Name = "NextB"
        Me.SecondButton.Size = New System.Drawing.Size(30, 30)
        Me.SecondButton.TabIndex = 72
        Me.SecondButton.UseVisualStyleBackColor = True
        '
        'ThirdButton2
        '
        Me.ThirdButton2.AllowDrop = True
        Me.ThirdButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThirdButton2.Image = ImageResources.Cdg
        Me.ThirdButton2.Location = New System.Drawing.Point(536, 246)
        Me.ThirdButton2.Name = "Stop"
        Me.ThirdButton2.Size = New System.Drawing.Size(30, 30)
        Me.ThirdButton2.TabIndex = 71
        Me.ThirdButton2.UseVisualStyleBackColor = True
        '
        'FourthButton
        '
        Me.FourthButton.AllowDrop = True
        Me.FourthButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FourthButton.Image = ImageResources.Back
        Me.FourthButton.Location = New System.Drawing.Point(415, 211)
        Me.FourthButton.Name = "BNf"
        Me.FourthButton.Size = New System.Drawing.Size(30, 30)
        Me.FourthButton.TabIndex = 70
        Me.FourthButton.UseVisualStyleBackColor = True
        '
        'FifthButton
        '
        Me.FifthButton.AllowDrop = True
        Me.FifthButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FifthButton.Image = ImageResources.Forward
        Me.FifthButton.Location = New System.Drawing.Point(415, 175)
        Me.FifthButton.Name = "BNb"
        Me.FifthButton.Size = New System.Drawing.Size(30, 30)
        Me.FifthButton.TabIndex = 69
        Me.FifthButton.UseVisualStyleBackColor = True
        '
        'TitleLabel
        '
        Me.TitleLabel.AllowDrop = True
        Me.TitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.TitleLabel.Location = New System.Drawing.Point(6, 132)
        Me.TitleLabel.Name = "Song"
        Me.TitleLabel.Size = New System.Drawing.Size(96, 36)
        Me.TitleLabel.TabIndex = 68
        Me.TitleLabel.Text = "Label2"
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.HintToolTip.SetToolTip(Me.TitleLabel, "The Music Title, and Appropriate time.")
        '
        'PreviewPictureBox
        '
        Me.PreviewPictureBox.Location = New System.Drawing.Point(532, 14)
        Me.PreviewPictureBox.Name = "PictureBox1"
        Me.PreviewPictureBox.Size = New System.Drawing.Size(34, 73)
        Me.PreviewPictureBox.TabIndex = 66
        Me.PreviewPictureBox.TabStop = False
        Me.HintToolTip.SetToolTip(Me.PreviewPictureBox, "The <DJ> almost does any music mixing desired to keep music moving without a miss" & _
                "ing a beat.")
        '
        'FirstTrackBar2
        '
        Me.FirstTrackBar2.AllowDrop = True
        Me.FirstTrackBar2.AutoSize = False
        Me.FirstTrackBar2.ContextMenuStrip = Me.DeviceContextMenu
        Me.FirstTrackBar2.LargeChange = 50
        Me.FirstTrackBar2.Location = New System.Drawing.Point(100, 246)
        Me.FirstTrackBar2.Maximum = 1000
        Me.FirstTrackBar2.Minimum = -1000
        Me.FirstTrackBar2.Name = "TrackBar2"
        Me.FirstTrackBar2.Size = New System.Drawing.Size(279, 30)
        Me.FirstTrackBar2.SmallChange = 20
        Me.FirstTrackBar2.TabIndex = 48
        Me.FirstTrackBar2.TickStyle = System.Windows.Forms.TickStyle.None
        Me.HintToolTip.SetToolTip(Me.FirstTrackBar2, "The Song's Global Position Time, that can be controlled!")
        '
        'DeviceContextMenu
        '
        Me.DeviceContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenMenuItem2, Me.OptionsMenuItem, Me.PlayMenuItem, Me.FirstSeparator, Me.StopMenuItem, Me.PauseMenuItem, Me.SecondSeparator, Me.NextTrackMenuItem, Me.ShuffleMenuItem})
        Me.DeviceContextMenu.Name = "ContextMenuStrip2"
        Me.DeviceContextMenu.Size = New System.Drawing.Size(129, 170)
        '
        'OpenMenuItem2
        '
        Me.OpenMenuItem2.Image = ImageResources.Minimum
        Me.OpenMenuItem2.Name = "PreviousToolStripMenuItem"
        Me.OpenMenuItem2.Size = New System.Drawing.Size(128, 22)
        Me.OpenMenuItem2.Text = "Previous"
        Me.OpenMenuItem2.ToolTipText = "Go to the Last song. (The last song in your list)"
        '
        'OptionsMenuItem
        '
        Me.OptionsMenuItem.Image = ImageResources.Reset
        Me.OptionsMenuItem.Name = "SkipBackToolStripMenuItem"
        Me.OptionsMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.OptionsMenuItem.Text = "Skip-Back"
        Me.OptionsMenuItem.ToolTipText = "-"
        '
        'PlayMenuItem
        '
        Me.PlayMenuItem.Image = ImageResources.Maximum
        Me.PlayMenuItem.Name = "RewindToolStripMenuItem"
        Me.PlayMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.PlayMenuItem.Text = "Rewind"
        Me.PlayMenuItem.ToolTipText = "Earliar position."
        '
        'FirstSeparator
        '
        Me.FirstSeparator.Name = "ToolStripSeparator1"
        Me.FirstSeparator.Size = New System.Drawing.Size(125, 6)
        '
        'StopMenuItem
        '
        Me.StopMenuItem.Image = ImageResources.Increase
        Me.StopMenuItem.Name = "PlayToolStripMenuItem"
        Me.StopMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.StopMenuItem.Text = "Play"
        Me.StopMenuItem.ToolTipText = "-"
        '
        'PauseMenuItem
        '
        Me.PauseMenuItem.Image = ImageResources.Decrease
        Me.PauseMenuItem.Name = "PauseLongToolStripMenuItem"
        Me.PauseMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.PauseMenuItem.Text = "Pause/Long"
        Me.PauseMenuItem.ToolTipText = "-"
        '
        'SecondSeparator
        '
        Me.SecondSeparator.Name = "ToolStripSeparator2"
        Me.SecondSeparator.Size = New System.Drawing.Size(125, 6)
        '
        'NextTrackMenuItem
        '
        Me.NextTrackMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NoneLevelMenuItem, Me.FirstChannelMenuItem, Me.SecondChannelMenuItem, Me.ThirdChannelMenuItem, Me.ThirdSeparator, Me.RepeatMenuItem})
        Me.NextTrackMenuItem.Image = ImageResources.Mode
        Me.NextTrackMenuItem.Name = "FastForwardToolStripMenuItem"
        Me.NextTrackMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.NextTrackMenuItem.Text = "Forward"
        Me.NextTrackMenuItem.ToolTipText = "-"
        '
        'NoneLevelMenuItem
        '
        Me.NoneLevelMenuItem.Name = "SkipForwardToolStripMenuItem"
        Me.NoneLevelMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.NoneLevelMenuItem.Text = "Skip-Forward"
        Me.NoneLevelMenuItem.ToolTipText = "-"
        '
        'FirstChannelMenuItem
        '
        Me.FirstChannelMenuItem.Name = "NextToolStripMenuItem"
        Me.FirstChannelMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.FirstChannelMenuItem.Text = "Next"
        Me.FirstChannelMenuItem.ToolTipText = "-"
        '
        'SecondChannelMenuItem
        '
        Me.SecondChannelMenuItem.Name = "StopToolStripMenuItem"
        Me.SecondChannelMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.SecondChannelMenuItem.Text = "Stop"
        Me.SecondChannelMenuItem.ToolTipText = "-"
        '
        'ThirdChannelMenuItem
        '
        Me.ThirdChannelMenuItem.Name = "PingNextToolStripMenuItem"
        Me.ThirdChannelMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.ThirdChannelMenuItem.Text = "Ping-Next"
        Me.ThirdChannelMenuItem.ToolTipText = "-"
        '
        'ThirdSeparator
        '
        Me.ThirdSeparator.Name = "ToolStripSeparator3"
        Me.ThirdSeparator.Size = New System.Drawing.Size(109, 6)
        '
        'RepeatMenuItem
        '
        Me.RepeatMenuItem.Image = ImageResources.Rotate
        Me.RepeatMenuItem.Name = "PingToolStripMenuItem"
        Me.RepeatMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.RepeatMenuItem.Text = "Ping"
        Me.RepeatMenuItem.ToolTipText = "-"
        '
        'ShuffleMenuItem
        '
        Me.ShuffleMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Level4MenuItem, Me.Level8MenuItem, Me.Level16MenuItem, Me.Level32MenuItem, Me.DefaultLevelMenuItem, Me.FourthSeparator, Me.CloseMenuItem2})
        Me.ShuffleMenuItem.Image = ImageResources.RangeTpr
        Me.ShuffleMenuItem.Name = "LevelsToolStripMenuItem"
        Me.ShuffleMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.ShuffleMenuItem.Text = "Levels"
        Me.ShuffleMenuItem.ToolTipText = "-"
        '
        'Level4MenuItem
        '
        Me.Level4MenuItem.Name = "Level4ToolStripMenuItem"
        Me.Level4MenuItem.Size = New System.Drawing.Size(108, 22)
        Me.Level4MenuItem.Text = "4"
        Me.Level4MenuItem.ToolTipText = "-"
        '
        'Level8MenuItem
        '
        Me.Level8MenuItem.Name = "Level8ToolStripMenuItem"
        Me.Level8MenuItem.Size = New System.Drawing.Size(108, 22)
        Me.Level8MenuItem.Text = "8"
        Me.Level8MenuItem.ToolTipText = "-"
        '
        'Level16MenuItem
        '
        Me.Level16MenuItem.Name = "Level16ToolStripMenuItem"
        Me.Level16MenuItem.Size = New System.Drawing.Size(108, 22)
        Me.Level16MenuItem.Text = "16"
        Me.Level16MenuItem.ToolTipText = "-"
        '
        'Level32MenuItem
        '
        Me.Level32MenuItem.Name = "Level32ToolStripMenuItem"
        Me.Level32MenuItem.Size = New System.Drawing.Size(108, 22)
        Me.Level32MenuItem.Text = "32"
        Me.Level32MenuItem.ToolTipText = "-"
        '
        'DefaultLevelMenuItem
        '
        Me.DefaultLevelMenuItem.Name = "OrderedFavoritesToolStripMenuItem"
        Me.DefaultLevelMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.DefaultLevelMenuItem.Text = "Ordered"
        Me.DefaultLevelMenuItem.ToolTipText = "Favroites-Ordered"
        '
        'FourthSeparator
        '
        Me.FourthSeparator.Name = "ToolStripSeparator12"
        Me.FourthSeparator.Size = New System.Drawing.Size(105, 6)
        '
        'CloseMenuItem2
        '
        Me.CloseMenuItem2.Image = ImageResources.Rotate
        Me.CloseMenuItem2.Name = "MuteToolStripMenuItem"
        Me.CloseMenuItem2.Size = New System.Drawing.Size(108, 22)
        Me.CloseMenuItem2.Text = "Mute"
        Me.CloseMenuItem2.ToolTipText = "-"
        '
        'FirstCheckBox2
        '
        Me.FirstCheckBox2.AllowDrop = True
        Me.FirstCheckBox2.Appearance = System.Windows.Forms.Appearance.Button
        Me.FirstCheckBox2.ContextMenuStrip = Me.DeviceContextMenu
        Me.FirstCheckBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstCheckBox2.Location = New System.Drawing.Point(65, 246)
        Me.FirstCheckBox2.Name = "Ping"
        Me.FirstCheckBox2.Size = New System.Drawing.Size(30, 30)
        Me.FirstCheckBox2.TabIndex = 47
        Me.FirstCheckBox2.Text = "R"
        Me.FirstCheckBox2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.HintToolTip.SetToolTip(Me.FirstCheckBox2, "Play Next Track Automatically, When Track is -Finished")
        Me.FirstCheckBox2.UseVisualStyleBackColor = True
        '
        'SecondCheckBox2
        '
        Me.SecondCheckBox2.AllowDrop = True
        Me.SecondCheckBox2.Appearance = System.Windows.Forms.Appearance.Button
        Me.SecondCheckBox2.ContextMenuStrip = Me.DeviceContextMenu
        Me.SecondCheckBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondCheckBox2.Location = New System.Drawing.Point(35, 246)
        Me.SecondCheckBox2.Name = "Mute"
        Me.SecondCheckBox2.Size = New System.Drawing.Size(30, 30)
        Me.SecondCheckBox2.TabIndex = 46
        Me.SecondCheckBox2.Text = "P"
        Me.SecondCheckBox2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.HintToolTip.SetToolTip(Me.SecondCheckBox2, "When Pressed, Music Audio is StopedSis!")
        Me.SecondCheckBox2.UseVisualStyleBackColor = True
        '
        'ThirdCheckBox2
        '
        Me.ThirdCheckBox2.AllowDrop = True
        Me.ThirdCheckBox2.Appearance = System.Windows.Forms.Appearance.Button
        Me.ThirdCheckBox2.ContextMenuStrip = Me.DeviceContextMenu
        Me.ThirdCheckBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThirdCheckBox2.Location = New System.Drawing.Point(5, 246)
        Me.ThirdCheckBox2.Name = "Loopness"
        Me.ThirdCheckBox2.Size = New System.Drawing.Size(30, 30)
        Me.ThirdCheckBox2.TabIndex = 45
        Me.ThirdCheckBox2.Text = "T"
        Me.ThirdCheckBox2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.HintToolTip.SetToolTip(Me.ThirdCheckBox2, "When Pressed,keep LooPLaye within ToAlong this Trac" & ChrW(9833) & "!")
        Me.ThirdCheckBox2.UseVisualStyleBackColor = True
        '
        'SecondTrackBar2
        '
        Me.SecondTrackBar2.AllowDrop = True
        Me.SecondTrackBar2.AutoSize = False
        Me.SecondTrackBar2.BackColor = System.Drawing.SystemColors.Control
        Me.SecondTrackBar2.ContextMenuStrip = Me.TrackContextMenu
        Me.SecondTrackBar2.Location = New System.Drawing.Point(572, 15)
        Me.SecondTrackBar2.Maximum = 1000
        Me.SecondTrackBar2.Name = "Tempo"
        Me.SecondTrackBar2.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.SecondTrackBar2.Size = New System.Drawing.Size(40, 263)
        Me.SecondTrackBar2.TabIndex = 44
        Me.SecondTrackBar2.TickFrequency = 50
        Me.SecondTrackBar2.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.HintToolTip.SetToolTip(Me.SecondTrackBar2, "Music Speed Rya!")
        Me.SecondTrackBar2.Value = 1000
        '
        'TrackContextMenu
        '
        Me.TrackContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContextPlayMenuItem, Me.ContextQueueMenuItem, Me.ContextSeparatorOne, Me.ContextRemoveMenuItem, Me.ContextInfoMenuItem})
        Me.TrackContextMenu.Name = "ContextMenuStrip5"
        Me.TrackContextMenu.Size = New System.Drawing.Size(129, 98)
        '
        'ContextPlayMenuItem
        '
        Me.ContextPlayMenuItem.Image = ImageResources.Minimum
        Me.ContextPlayMenuItem.Name = "PlayToolStripMenuItem1"
        Me.ContextPlayMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.ContextPlayMenuItem.Text = "Previous"
        '
        'ContextQueueMenuItem
        '
        Me.ContextQueueMenuItem.Image = ImageResources.Maximum
        Me.ContextQueueMenuItem.Name = "PauseLongToolStripMenuItem1"
        Me.ContextQueueMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.ContextQueueMenuItem.Text = "Rewind"
        '
        'ContextSeparatorOne
        '
        Me.ContextSeparatorOne.Name = "ToolStripSeparator15"
        Me.ContextSeparatorOne.Size = New System.Drawing.Size(125, 6)
        '
        'ContextRemoveMenuItem
        '
        Me.ContextRemoveMenuItem.Image = ImageResources.Increase
        Me.ContextRemoveMenuItem.Name = "StopToolStripMenuItem1"
        Me.ContextRemoveMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.ContextRemoveMenuItem.Text = "Play"
        '
        'ContextInfoMenuItem
        '
        Me.ContextInfoMenuItem.Image = ImageResources.Decrease
        Me.ContextInfoMenuItem.Name = "ForwardToolStripMenuItem1"
        Me.ContextInfoMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.ContextInfoMenuItem.Text = "Forward"
        '
        'CaptionLabel
        '
        Me.CaptionLabel.AllowDrop = True
        Me.CaptionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel.ForeColor = System.Drawing.Color.Indigo
        Me.CaptionLabel.Location = New System.Drawing.Point(232, 132)
        Me.CaptionLabel.Name = "Eeems"
        Me.CaptionLabel.Size = New System.Drawing.Size(130, 36)
        Me.CaptionLabel.TabIndex = 39
        Me.CaptionLabel.Text = "Songs Played"
        Me.CaptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.HintToolTip.SetToolTip(Me.CaptionLabel, "A received total of your cumulative played songs from beginning of using this pro" & _
                "gram ")
        '
        'SixthButton
        '
        Me.SixthButton.AllowDrop = True
        Me.SixthButton.ContextMenuStrip = Me.HelpContextMenu
        Me.SixthButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SixthButton.Location = New System.Drawing.Point(223, 211)
        Me.SixthButton.Name = "Enamese"
        Me.SixthButton.Size = New System.Drawing.Size(96, 30)
        Me.SixthButton.TabIndex = 38
        Me.SixthButton.Text = "No.Songs."
        Me.SixthButton.UseVisualStyleBackColor = True
        '
        'HelpContextMenu
        '
        Me.HelpContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutMenuItem, Me.ToolsSeparator, Me.SettingsMenuItem})
        Me.HelpContextMenu.Name = "ContextMenuStrip3"
        Me.HelpContextMenu.Size = New System.Drawing.Size(293, 54)
        '
        'AboutMenuItem
        '
        Me.AboutMenuItem.Image = ImageResources.Play
        Me.AboutMenuItem.Name = "VanalaToolStripMenuItem"
        Me.AboutMenuItem.Size = New System.Drawing.Size(292, 22)
        Me.AboutMenuItem.Text = "Vanala"
        Me.AboutMenuItem.ToolTipText = "-"
        '
        'ToolsSeparator
        '
        Me.ToolsSeparator.Name = "ToolStripSeparator14"
        Me.ToolsSeparator.Size = New System.Drawing.Size(289, 6)
        '
        'SettingsMenuItem
        '
        Me.SettingsMenuItem.Image = ImageResources.Remove
        Me.SettingsMenuItem.Name = "GoToFolderToolStripMenuItem"
        Me.SettingsMenuItem.Size = New System.Drawing.Size(292, 22)
        Me.SettingsMenuItem.Text = "Go To Folder"
        Me.SettingsMenuItem.ToolTipText = "-"
        '
        'ThirdLabel
        '
        Me.ThirdLabel.AllowDrop = True
        Me.ThirdLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThirdLabel.ForeColor = System.Drawing.Color.DarkBlue
        Me.ThirdLabel.Location = New System.Drawing.Point(6, 96)
        Me.ThirdLabel.Name = "NewRecord"
        Me.ThirdLabel.Size = New System.Drawing.Size(226, 36)
        Me.ThirdLabel.TabIndex = 37
        Me.ThirdLabel.Text = "New Record"
        Me.ThirdLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.HintToolTip.SetToolTip(Me.ThirdLabel, "Size and Conversion rate of process!")
        '
        'ContainerPanel
        '
        Me.ContainerPanel.AllowDrop = True
        Me.ContainerPanel.BackColor = System.Drawing.SystemColors.Control
        Me.ContainerPanel.Controls.Add(Me.FourthLabel2)
        Me.ContainerPanel.Controls.Add(Me.FifthLabel2)
        Me.ContainerPanel.Location = New System.Drawing.Point(6, 14)
        Me.ContainerPanel.Name = "CumulativeTimeBox"
        Me.ContainerPanel.Size = New System.Drawing.Size(515, 49)
        Me.ContainerPanel.TabIndex = 36
        Me.HintToolTip.SetToolTip(Me.ContainerPanel, "Cumulative length of time you've listen up through my Music Player!")
        '
        'FourthLabel2
        '
        Me.FourthLabel2.AllowDrop = True
        Me.FourthLabel2.BackColor = System.Drawing.SystemColors.Control
        Me.FourthLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FourthLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FourthLabel2.Location = New System.Drawing.Point(280, 3)
        Me.FourthLabel2.Name = "HoursBox"
        Me.FourthLabel2.Size = New System.Drawing.Size(190, 46)
        Me.FourthLabel2.TabIndex = 35
        Me.FourthLabel2.Text = "Label6"
        Me.FourthLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.HintToolTip.SetToolTip(Me.FourthLabel2, "Hours Listened To!")
        '
        'FifthLabel2
        '
        Me.FifthLabel2.AllowDrop = True
        Me.FifthLabel2.BackColor = System.Drawing.SystemColors.Control
        Me.FifthLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FifthLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FifthLabel2.Location = New System.Drawing.Point(6, 1)
        Me.FifthLabel2.Name = "MiniutsBox"
        Me.FifthLabel2.Size = New System.Drawing.Size(268, 48)
        Me.FifthLabel2.TabIndex = 3
        Me.FifthLabel2.Text = "Label4"
        Me.FifthLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.HintToolTip.SetToolTip(Me.FifthLabel2, "Minuts Listened To!")
        '
        'SeventhButton2
        '
        Me.SeventhButton2.AllowDrop = True
        Me.SeventhButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SeventhButton2.Image = ImageResources.ReturnToList
        Me.SeventhButton2.Location = New System.Drawing.Point(5, 211)
        Me.SeventhButton2.Name = "HG"
        Me.SeventhButton2.Size = New System.Drawing.Size(70, 30)
        Me.SeventhButton2.TabIndex = 34
        Me.SeventhButton2.Text = "1"
        Me.SeventhButton2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SeventhButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.SeventhButton2.UseVisualStyleBackColor = True
        '
        'EighthButton2
        '
        Me.EighthButton2.AllowDrop = True
        Me.EighthButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EighthButton2.Image = ImageResources.NextTrack
        Me.EighthButton2.Location = New System.Drawing.Point(536, 211)
        Me.EighthButton2.Name = "HP"
        Me.EighthButton2.Size = New System.Drawing.Size(30, 30)
        Me.EighthButton2.TabIndex = 33
        Me.EighthButton2.UseVisualStyleBackColor = True
        '
        'NinthButton2
        '
        Me.NinthButton2.AllowDrop = True
        Me.NinthButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NinthButton2.Image = ImageResources.OutputDevice
        Me.NinthButton2.Location = New System.Drawing.Point(5, 175)
        Me.NinthButton2.Name = "MG"
        Me.NinthButton2.Size = New System.Drawing.Size(70, 30)
        Me.NinthButton2.TabIndex = 32
        Me.NinthButton2.Text = "1"
        Me.NinthButton2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.NinthButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.NinthButton2.UseVisualStyleBackColor = True
        '
        'TenthButton2
        '
        Me.TenthButton2.AllowDrop = True
        Me.TenthButton2.ContextMenuStrip = Me.ToolsContextMenu
        Me.TenthButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TenthButton2.Location = New System.Drawing.Point(319, 211)
        Me.TenthButton2.Name = "MP"
        Me.TenthButton2.Size = New System.Drawing.Size(96, 30)
        Me.TenthButton2.TabIndex = 19
        Me.TenthButton2.Text = "No.Minnuts"
        Me.TenthButton2.UseVisualStyleBackColor = True
        '
        'ToolsContextMenu
        '
        Me.ToolsContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LogMenuItem, Me.WindowSeparator, Me.WindowMenuItem, Me.CloseMenuItem, Me.ExitSeparator, Me.ExitMenuItem})
        Me.ToolsContextMenu.Name = "ContextMenuStripPFG"
        Me.ToolsContextMenu.Size = New System.Drawing.Size(293, 104)
        '
        'LogMenuItem
        '
        Me.LogMenuItem.Image = ImageResources.Redetect
        Me.LogMenuItem.Name = "HoursGainToolStripMenuItem"
        Me.LogMenuItem.Size = New System.Drawing.Size(292, 22)
        Me.LogMenuItem.Text = "Hours, Gain"
        Me.LogMenuItem.ToolTipText = "-"
        '
        'WindowSeparator
        '
        Me.WindowSeparator.Name = "ToolStripSeparator4"
        Me.WindowSeparator.Size = New System.Drawing.Size(289, 6)
        '
        'WindowMenuItem
        '
        Me.WindowMenuItem.Image = ImageResources.Play
        Me.WindowMenuItem.Name = "HoursPortionToolStripMenuItem"
        Me.WindowMenuItem.Size = New System.Drawing.Size(292, 22)
        Me.WindowMenuItem.Text = "Hours, Portion"
        Me.WindowMenuItem.ToolTipText = "-"
        '
        'CloseMenuItem
        '
        Me.CloseMenuItem.Image = ImageResources.SeekToEnd
        Me.CloseMenuItem.Name = "MinutsPortionToolStripMenuItem"
        Me.CloseMenuItem.Size = New System.Drawing.Size(292, 22)
        Me.CloseMenuItem.Text = "Minuts, Portion"
        Me.CloseMenuItem.ToolTipText = "-"
        '
        'ExitSeparator
        '
        Me.ExitSeparator.Name = "ToolStripSeparator13"
        Me.ExitSeparator.Size = New System.Drawing.Size(289, 6)
        '
        'ExitMenuItem
        '
        Me.ExitMenuItem.Image = ImageResources.Remove
        Me.ExitMenuItem.Name = "DDLToolStripMenuItem4"
        Me.ExitMenuItem.Size = New System.Drawing.Size(292, 22)
        Me.ExitMenuItem.Text = "D.D.L"
        Me.ExitMenuItem.ToolTipText = "-"
        '
        'SixthLabel2
        '
        Me.SixthLabel2.AllowDrop = True
        Me.SixthLabel2.BackColor = System.Drawing.SystemColors.Control
        Me.SixthLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SixthLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SixthLabel2.Location = New System.Drawing.Point(75, 175)
        Me.SixthLabel2.Name = "MinutsGain"
        Me.SixthLabel2.Size = New System.Drawing.Size(340, 30)
        Me.SixthLabel2.TabIndex = 18
        Me.SixthLabel2.Text = "Minuts Gained/Lost"
        Me.SixthLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.HintToolTip.SetToolTip(Me.SixthLabel2, "Nuutsss woo tracked Sam Sample L2010! +/- ")
        '
        'SeventhLabel2
        '
        Me.SeventhLabel2.AllowDrop = True
        Me.SeventhLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SeventhLabel2.Location = New System.Drawing.Point(445, 246)
        Me.SeventhLabel2.Name = "MinutsPortion"
        Me.SeventhLabel2.Size = New System.Drawing.Size(91, 30)
        Me.SeventhLabel2.TabIndex = 17
        Me.SeventhLabel2.Text = "Portion"
        Me.SeventhLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.HintToolTip.SetToolTip(Me.SeventhLabel2, "Webtime dey based!")
        '
        'EleventhButton
        '
        Me.EleventhButton.AllowDrop = True
        Me.EleventhButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EleventhButton.Image = ImageResources.EjectStop
        Me.EleventhButton.Location = New System.Drawing.Point(536, 175)
        Me.EleventhButton.Name = "MD"
        Me.EleventhButton.Size = New System.Drawing.Size(30, 30)
        Me.EleventhButton.TabIndex = 15
        Me.EleventhButton.UseVisualStyleBackColor = True
        '
        'PrimaryDropButton
        '
        Me.PrimaryDropButton.AllowDrop = True
        Me.PrimaryDropButton.ContextMenuStrip = Me.PlaylistContextMenu
        Me.PrimaryDropButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrimaryDropButton.Location = New System.Drawing.Point(127, 211)
        Me.PrimaryDropButton.Name = "MU"
        Me.PrimaryDropButton.Size = New System.Drawing.Size(96, 30)
        Me.PrimaryDropButton.TabIndex = 11
        Me.PrimaryDropButton.Text = "MiniutsUsed"
        Me.PrimaryDropButton.UseVisualStyleBackColor = True
        '
        'PlaylistContextMenu
        '
        Me.PlaylistContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PlaylistAddMenuItem, Me.PlaylistSeparatorOne, Me.PlaylistSortMenuItem, Me.PlaylistShuffleMenuItem, Me.PlaylistSeparatorTwo, Me.HelpMenuItem})
        Me.PlaylistContextMenu.Name = "ContextMenuStrip4"
        Me.PlaylistContextMenu.Size = New System.Drawing.Size(293, 104)
        '
        'PlaylistAddMenuItem
        '
        Me.PlaylistAddMenuItem.Image = ImageResources.Redetect
        Me.PlaylistAddMenuItem.Name = "ElapsedToolStripMenuItem"
        Me.PlaylistAddMenuItem.Size = New System.Drawing.Size(292, 22)
        Me.PlaylistAddMenuItem.Text = "Elapsed"
        Me.PlaylistAddMenuItem.ToolTipText = "-"
        '
        'PlaylistSeparatorOne
        '
        Me.PlaylistSeparatorOne.Name = "ToolStripSeparator18"
        Me.PlaylistSeparatorOne.Size = New System.Drawing.Size(289, 6)
        '
        'PlaylistSortMenuItem
        '
        Me.PlaylistSortMenuItem.Image = ImageResources.Play
        Me.PlaylistSortMenuItem.Name = "RemainingToolStripMenuItem"
        Me.PlaylistSortMenuItem.Size = New System.Drawing.Size(292, 22)
        Me.PlaylistSortMenuItem.Text = "Remaining"
        Me.PlaylistSortMenuItem.ToolTipText = "-"
        '
        'PlaylistShuffleMenuItem
        '
        Me.PlaylistShuffleMenuItem.Image = ImageResources.SeekToZero
        Me.PlaylistShuffleMenuItem.Name = "TotalToolStripMenuItem"
        Me.PlaylistShuffleMenuItem.Size = New System.Drawing.Size(292, 22)
        Me.PlaylistShuffleMenuItem.Text = "Total"
        Me.PlaylistShuffleMenuItem.ToolTipText = "-"
        '
        'PlaylistSeparatorTwo
        '
        Me.PlaylistSeparatorTwo.Name = "ToolStripSeparator20"
        Me.PlaylistSeparatorTwo.Size = New System.Drawing.Size(289, 6)
        '
        'HelpMenuItem
        '
        Me.HelpMenuItem.Image = ImageResources.Remove
        Me.HelpMenuItem.Name = "DDLToolStripMenuItem3"
        Me.HelpMenuItem.Size = New System.Drawing.Size(292, 22)
        Me.HelpMenuItem.Text = "D.D.L"
        Me.HelpMenuItem.ToolTipText = "-"
        '
        'SecondaryDropButton
        '
        Me.SecondaryDropButton.AllowDrop = True
        Me.SecondaryDropButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondaryDropButton.Location = New System.Drawing.Point(75, 211)
        Me.SecondaryDropButton.Name = "MUV"
        Me.SecondaryDropButton.Size = New System.Drawing.Size(52, 30)
        Me.SecondaryDropButton.TabIndex = 10
        Me.SecondaryDropButton.Text = "0"
        Me.SecondaryDropButton.UseVisualStyleBackColor = True
        '
        'PlayPauseButton
        '
        Me.PlayPauseButton.AllowDrop = True
        Me.PlayPauseButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PlayPauseButton.Image = ImageResources.Play32
        Me.PlayPauseButton.Location = New System.Drawing.Point(445, 175)
        Me.PlayPauseButton.Name = "PP"
        Me.PlayPauseButton.Size = New System.Drawing.Size(91, 66)
        Me.PlayPauseButton.TabIndex = 9
        Me.PlayPauseButton.UseVisualStyleBackColor = True
        '
        'DropHintLabel
        '
        Me.DropHintLabel.AllowDrop = True
        Me.DropHintLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DropHintLabel.ForeColor = System.Drawing.Color.DarkGreen
        Me.DropHintLabel.Location = New System.Drawing.Point(232, 96)
        Me.DropHintLabel.Name = "TotalTrackTime"
        Me.DropHintLabel.Size = New System.Drawing.Size(130, 36)
        Me.DropHintLabel.TabIndex = 8
        Me.DropHintLabel.Text = "Total Time"
        Me.DropHintLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.HintToolTip.SetToolTip(Me.DropHintLabel, "Total length-time of Current Track")
        '
        'DropStatusLabel
        '
        Me.DropStatusLabel.AllowDrop = True
        Me.DropStatusLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DropStatusLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DropStatusLabel.Location = New System.Drawing.Point(102, 132)
        Me.DropStatusLabel.Name = "Achee"
        Me.DropStatusLabel.Size = New System.Drawing.Size(130, 36)
        Me.DropStatusLabel.TabIndex = 7
        Me.DropStatusLabel.Text = "Elapsed"
        Me.DropStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.HintToolTip.SetToolTip(Me.DropStatusLabel, "Time passed since beginning of track. -Current Time:")
        '
        'PlaybackProgressBar
        '
        Me.PlaybackProgressBar.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.PlaybackProgressBar.Location = New System.Drawing.Point(5, 69)
        Me.PlaybackProgressBar.Maximum = 1000
        Me.PlaybackProgressBar.Name = "SongProgress"
        Me.PlaybackProgressBar.Size = New System.Drawing.Size(516, 18)
        Me.PlaybackProgressBar.Step = 1
        Me.PlaybackProgressBar.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PlaybackProgressBar.TabIndex = 1
        Me.HintToolTip.SetToolTip(Me.PlaybackProgressBar, "Song progress of songtrack. from Begining to the End of track.")
        '
        'TrackTitleLabel
        '
        Me.TrackTitleLabel.AllowDrop = True
        Me.TrackTitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TrackTitleLabel.ForeColor = System.Drawing.Color.DarkRed
        Me.TrackTitleLabel.Location = New System.Drawing.Point(360, 96)
        Me.TrackTitleLabel.Name = "SecondsBox"
        Me.TrackTitleLabel.Size = New System.Drawing.Size(206, 72)
        Me.TrackTitleLabel.TabIndex = 1
        Me.TrackTitleLabel.Text = "LabeL1"
        Me.TrackTitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.HintToolTip.SetToolTip(Me.TrackTitleLabel, "Progress of current Song. _Without the Minuts involved.")
        '
        'DropLabel
        '
        Me.DropLabel.AllowDrop = True
        Me.DropLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DropLabel.Location = New System.Drawing.Point(3, 17)
        Me.DropLabel.Name = "TotalTime"
        Me.DropLabel.Size = New System.Drawing.Size(620, 266)
        Me.DropLabel.TabIndex = 75
        '
        'MainMenuStrip
        '
        Me.MainMenuStrip.AutoSize = False
        Me.MainMenuStrip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MainMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RootMenuItem, Me.ViewMenuItem})
        Me.MainMenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MainMenuStrip.Name = "MenuStrip1"
        Me.MainMenuStrip.Size = New System.Drawing.Size(637, 24)
        Me.MainMenuStrip.TabIndex = 6
        '
        'RootMenuItem
        '
        Me.RootMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenMenuItem, Me.ImportMenuItem, Me.SecondMenuSeparator2, Me.ThemeMenuItem, Me.FirstMenuSeparator2, Me.SaveMenuItem})
        Me.RootMenuItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RootMenuItem.Name = "FileToolStripMenuItem"
        Me.RootMenuItem.Size = New System.Drawing.Size(82, 20)
        Me.RootMenuItem.Text = "Media File"
        '
        'OpenMenuItem
        '
        Me.OpenMenuItem.Name = "MainMusic"
        Me.OpenMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.OpenMenuItem.Text = "A.I.O.P"
        Me.OpenMenuItem.ToolTipText = "Auto-Initoniably Occuring - Playlist!"
        '
        'ImportMenuItem
        '
        Me.ImportMenuItem.Name = "DDLToolStripMenuItem5"
        Me.ImportMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.ImportMenuItem.Text = "Main-Play-List(MPL)"
        Me.ImportMenuItem.ToolTipText = "-"
        '
        'SecondMenuSeparator2
        '
        Me.SecondMenuSeparator2.Name = "ToolStripSeparator19"
        Me.SecondMenuSeparator2.Size = New System.Drawing.Size(261, 6)
        '
        'ThemeMenuItem
        '
        Me.ThemeMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ResetMenuItem, Me.UndoMenuItem, Me.RedoMenuItem, Me.CopyMenuItem, Me.PasteMenuItem})
        Me.ThemeMenuItem.Name = "FavoritesToolStripMenuItem"
        Me.ThemeMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.ThemeMenuItem.Text = "Favorites"
        Me.ThemeMenuItem.ToolTipText = "FavoriteList"
        '
        'ResetMenuItem
        '
        Me.ResetMenuItem.Image = ImageResources.MaximiseWindow
        Me.ResetMenuItem.Name = "AddToFavoritesToolStripMenuItem"
        Me.ResetMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.ResetMenuItem.Text = "+"
        Me.ResetMenuItem.ToolTipText = "Add to Rescent Favroites."
        '
        'UndoMenuItem
        '
        Me.UndoMenuItem.Image = ImageResources.RestoreWindow
        Me.UndoMenuItem.Name = "RemoveFromFavoritesToolStripMenuItem"
        Me.UndoMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.UndoMenuItem.Text = "-"
        Me.UndoMenuItem.ToolTipText = "Remove from Rescent Favroites."
        '
        'RedoMenuItem
        '
        Me.RedoMenuItem.Image = ImageResources.DefaultSize
        Me.RedoMenuItem.Name = "NormalSizeToolStripMenuItem"
        Me.RedoMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.RedoMenuItem.Text = "Normal"
        Me.RedoMenuItem.ToolTipText = "-"
        '
        'CopyMenuItem
        '
        Me.CopyMenuItem.Image = ImageResources.MinimiseWindow
        Me.CopyMenuItem.Name = "MiniSizeToolStripMenuItem"
        Me.CopyMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.CopyMenuItem.Text = "Mini"
        Me.CopyMenuItem.ToolTipText = "-"
        '
        'PasteMenuItem
        '
        Me.PasteMenuItem.Image = ImageResources.DoubleWindowSize
        Me.PasteMenuItem.Name = "DoubleSizeToolStripMenuItem"
        Me.PasteMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.PasteMenuItem.Text = "Double"
        Me.PasteMenuItem.ToolTipText = "-"
        '
        'FirstMenuSeparator2
        '
        Me.FirstMenuSeparator2.Name = "ToolStripSeparator16"
        Me.FirstMenuSeparator2.Size = New System.Drawing.Size(261, 6)
        '
        'SaveMenuItem
        '
        Me.SaveMenuItem.Image = ImageResources.Exit
        Me.SaveMenuItem.Name = "ExitToolStripMenuItem"
        Me.SaveMenuItem.ShortcutKeyDisplayString = "CTRL+X"
        Me.SaveMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.SaveMenuItem.Text = "Cancel"
        Me.SaveMenuItem.ToolTipText = "Exit this progra mm"
        '
        'ViewMenuItem
        '
        Me.ViewMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportMenuItem})
        Me.ViewMenuItem.Name = "HelpToolStripMenuItem"
        Me.ViewMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.ViewMenuItem.Text = "Help"
        '
        'ExportMenuItem
        '
        Me.ExportMenuItem.Image = ImageResources.ManualLoad
        Me.ExportMenuItem.Name = "AboutToolStripMenuItem"
        Me.ExportMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.ExportMenuItem.Text = "About"
        Me.ExportMenuItem.ToolTipText = "Program Source Information Help!"
        '
        'PlaybackTimer
        '
        Me.PlaybackTimer.Interval = 26
        '
        'TrackOpenDialog
        '
        Me.TrackOpenDialog.FileName = "play"
        '
        'HintToolTip
        '
        Me.HintToolTip.AutoPopDelay = 10000
        Me.HintToolTip.InitialDelay = 500
        Me.HintToolTip.IsBalloon = True
        Me.HintToolTip.ReshowDelay = 100
        Me.HintToolTip.ShowAlways = True
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(637, 319)
        Me.Controls.Add(Me.MainGroupBox)
        Me.Controls.Add(Me.MainMenuStrip)
        Me.Font = New System.Drawing.Font("Modern No. 20", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        MyBase.MainMenuStrip = Me.MainMenuStrip
        Me.Name = "Form1"
        Me.MainGroupBox.ResumeLayout(False)
        CType(Me.PreviewPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstTrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DeviceContextMenu.ResumeLayout(False)
        CType(Me.SecondTrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TrackContextMenu.ResumeLayout(False)
        Me.HelpContextMenu.ResumeLayout(False)
        Me.ContainerPanel.ResumeLayout(False)
        Me.ToolsContextMenu.ResumeLayout(False)
        Me.PlaylistContextMenu.ResumeLayout(False)
        Me.MainMenuStrip.ResumeLayout(False)
        Me.MainMenuStrip.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
