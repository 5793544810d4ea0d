<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AboutForm))
        Me.NoticeLabel = New System.Windows.Forms.Label()
        Me.TopBanner = New System.Windows.Forms.Label()
        Me.ProductLabel = New System.Windows.Forms.Label()
        Me.VersionLabel = New System.Windows.Forms.Label()
        Me.CopyrightLabel = New System.Windows.Forms.Label()
        Me.DetailLabel = New System.Windows.Forms.Label()
        Me.DescriptionLabel = New System.Windows.Forms.Label()
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me.components)
        Me.WebsiteLink = New System.Windows.Forms.LinkLabel()
        Me.StatusLabelBottom = New System.Windows.Forms.Label()
        Me.StatusLabelMiddle = New System.Windows.Forms.Label()
        Me.StatusLabelTop = New System.Windows.Forms.Label()
        Me.HelpToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.LogoPicture = New System.Windows.Forms.PictureBox()
        Me.ExtraPanel = New System.Windows.Forms.Label()
        Me.ExpiresLabel = New System.Windows.Forms.Label()
        Me.LicenseLabel = New System.Windows.Forms.Label()
        Me.UsedLabel = New System.Windows.Forms.Label()
        Me.UsedValueLabel = New System.Windows.Forms.Label()
        Me.FreeLabel = New System.Windows.Forms.Label()
        Me.FreeValueLabel = New System.Windows.Forms.Label()
        Me.HoursValue = New System.Windows.Forms.Label()
        Me.MinutesValue = New System.Windows.Forms.Label()
        Me.UsedMinutesValue = New System.Windows.Forms.Label()
        Me.FreeMinutesValue = New System.Windows.Forms.Label()
        Me.CountValueOne = New System.Windows.Forms.Label()
        Me.CountValueTwo = New System.Windows.Forms.Label()
        Me.DetailsToggleLink = New System.Windows.Forms.Label()
        CType(Me.LogoPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NoticeLabel
        '
        Me.NoticeLabel.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.NoticeLabel.Location = New System.Drawing.Point(10, 143)
        Me.NoticeLabel.Name = UiText.NoticeLabelName
        Me.NoticeLabel.Size = New System.Drawing.Size(331, 72)
        Me.NoticeLabel.TabIndex = 0
        Me.NoticeLabel.Text = resources.GetString(UiText.NoticeLabelTextKey)
        '
        'TopBanner
        '
        Me.TopBanner.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.TopBanner.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TopBanner.Font = New System.Drawing.Font(UiText.TopBannerFontName, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TopBanner.Location = New System.Drawing.Point(4, 112)
        Me.TopBanner.Name = UiText.TopBannerName
        Me.TopBanner.Size = New System.Drawing.Size(476, 8)
        Me.TopBanner.TabIndex = 7
        '
        'ProductLabel
        '
        Me.ProductLabel.AutoSize = True
        Me.ProductLabel.Font = New System.Drawing.Font(UiText.ProductLabelFontName, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProductLabel.Location = New System.Drawing.Point(19, 13)
        Me.ProductLabel.Name = UiText.ProductLabelName
        Me.ProductLabel.Size = New System.Drawing.Size(117, 16)
        Me.ProductLabel.TabIndex = 8
        Me.ProductLabel.Text = UiText.ProductLabelText
        Me.ProductLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VersionLabel
        '
        Me.VersionLabel.AutoSize = True
        Me.VersionLabel.Font = New System.Drawing.Font(UiText.VersionLabelFontName, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VersionLabel.Location = New System.Drawing.Point(19, 29)
        Me.VersionLabel.Name = UiText.VersionLabelName
        Me.VersionLabel.Size = New System.Drawing.Size(49, 16)
        Me.VersionLabel.TabIndex = 9
        Me.VersionLabel.Text = UiText.VersionLabelText
        Me.VersionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CopyrightLabel
        '
        Me.CopyrightLabel.AutoSize = True
        Me.CopyrightLabel.Font = New System.Drawing.Font(UiText.CopyrightLabelFontName, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CopyrightLabel.Location = New System.Drawing.Point(19, 45)
        Me.CopyrightLabel.Name = UiText.CopyrightLabelName
        Me.CopyrightLabel.Size = New System.Drawing.Size(60, 16)
        Me.CopyrightLabel.TabIndex = 10
        Me.CopyrightLabel.Text = UiText.CopyrightLabelText
        Me.CopyrightLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DetailLabel
        '
        Me.DetailLabel.AutoSize = True
        Me.DetailLabel.Font = New System.Drawing.Font(UiText.DetailLabelFontName, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DetailLabel.Location = New System.Drawing.Point(19, 61)
        Me.DetailLabel.Name = UiText.DetailLabelName
        Me.DetailLabel.Size = New System.Drawing.Size(112, 16)
        Me.DetailLabel.TabIndex = 11
        Me.DetailLabel.Text = UiText.DetailLabelText
        Me.DetailLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.Font = New System.Drawing.Font(UiText.DescriptionLabelFontName, 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescriptionLabel.Location = New System.Drawing.Point(2, 120)
        Me.DescriptionLabel.Name = UiText.DescriptionLabelName
        Me.DescriptionLabel.Size = New System.Drawing.Size(478, 17)
        Me.DescriptionLabel.TabIndex = 15
        Me.DescriptionLabel.Text = UiText.DescriptionLabelText
        Me.DescriptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RefreshTimer
        '
        '
        'WebsiteLink
        '
        Me.WebsiteLink.AutoSize = True
        Me.WebsiteLink.Font = New System.Drawing.Font(UiText.WebsiteLinkFontName, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WebsiteLink.Location = New System.Drawing.Point(19, 77)
        Me.WebsiteLink.Name = UiText.WebsiteLinkName
        Me.WebsiteLink.Size = New System.Drawing.Size(148, 16)
        Me.WebsiteLink.TabIndex = 20
        Me.WebsiteLink.TabStop = True
        Me.WebsiteLink.Text = UiText.WebsiteLinkText
        '
        'StatusLabelBottom
        '
        Me.StatusLabelBottom.AutoSize = True
        Me.StatusLabelBottom.Location = New System.Drawing.Point(354, 187)
        Me.StatusLabelBottom.Name = UiText.StatusLabelBottomName
        Me.StatusLabelBottom.Size = New System.Drawing.Size(94, 13)
        Me.StatusLabelBottom.TabIndex = 24
        Me.StatusLabelBottom.Text = UiText.StatusLabelBottomText
        '
        'StatusLabelMiddle
        '
        Me.StatusLabelMiddle.AutoSize = True
        Me.StatusLabelMiddle.Location = New System.Drawing.Point(354, 174)
        Me.StatusLabelMiddle.Name = UiText.StatusLabelMiddleName
        Me.StatusLabelMiddle.Size = New System.Drawing.Size(174, 13)
        Me.StatusLabelMiddle.TabIndex = 23
        Me.StatusLabelMiddle.Text = UiText.StatusLabelMiddleText
        '
        'StatusLabelTop
        '
        Me.StatusLabelTop.AutoSize = True
        Me.StatusLabelTop.Location = New System.Drawing.Point(354, 161)
        Me.StatusLabelTop.Name = UiText.StatusLabelTopName
        Me.StatusLabelTop.Size = New System.Drawing.Size(152, 13)
        Me.StatusLabelTop.TabIndex = 21
        Me.StatusLabelTop.Text = UiText.StatusLabelTopText
        '
        'HelpToolTip
        '
        Me.HelpToolTip.AutoPopDelay = 10000
        Me.HelpToolTip.InitialDelay = 500
        Me.HelpToolTip.ReshowDelay = 100
        '
        'LogoPicture
        '
        Me.LogoPicture.Image = CType(ImageResources.DjBadge, System.Drawing.Image)
        Me.LogoPicture.Location = New System.Drawing.Point(257, 7)
        Me.LogoPicture.Name = UiText.LogoPictureName
        Me.LogoPicture.Size = New System.Drawing.Size(274, 121)
        Me.LogoPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LogoPicture.TabIndex = 25
        Me.LogoPicture.TabStop = False
        '
        'ExtraPanel
        '
        Me.ExtraPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.ExtraPanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExtraPanel.Font = New System.Drawing.Font(UiText.ExtraPanelFontName, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExtraPanel.Location = New System.Drawing.Point(4, 215)
        Me.ExtraPanel.Name = UiText.ExtraPanelName
        Me.ExtraPanel.Size = New System.Drawing.Size(535, 8)
        Me.ExtraPanel.TabIndex = 26
        Me.ExtraPanel.Visible = False
        '
        'ExpiresLabel
        '
        Me.ExpiresLabel.AutoSize = True
        Me.ExpiresLabel.Font = New System.Drawing.Font(UiText.ExpiresLabelFontName, 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExpiresLabel.Location = New System.Drawing.Point(12, 232)
        Me.ExpiresLabel.Name = UiText.ExpiresLabelName
        Me.ExpiresLabel.Size = New System.Drawing.Size(118, 13)
        Me.ExpiresLabel.TabIndex = 27
        Me.ExpiresLabel.Text = UiText.ExpiresLabelText
        '
        'LicenseLabel
        '
        Me.LicenseLabel.AutoSize = True
        Me.LicenseLabel.Font = New System.Drawing.Font(UiText.LicenseLabelFontName, 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LicenseLabel.Location = New System.Drawing.Point(12, 245)
        Me.LicenseLabel.Name = UiText.LicenseLabelName
        Me.LicenseLabel.Size = New System.Drawing.Size(112, 13)
        Me.LicenseLabel.TabIndex = 28
        Me.LicenseLabel.Text = UiText.LicenseLabelText
        '
        'UsedLabel
        '
        Me.UsedLabel.AutoSize = True
        Me.UsedLabel.Font = New System.Drawing.Font(UiText.UsedLabelFontName, 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UsedLabel.Location = New System.Drawing.Point(187, 232)
        Me.UsedLabel.Name = UiText.UsedLabelName
        Me.UsedLabel.Size = New System.Drawing.Size(76, 13)
        Me.UsedLabel.TabIndex = 29
        Me.UsedLabel.Text = UiText.UsedLabelText
        '
        'UsedValueLabel
        '
        Me.UsedValueLabel.AutoSize = True
        Me.UsedValueLabel.Font = New System.Drawing.Font(UiText.UsedValueLabelFontName, 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UsedValueLabel.Location = New System.Drawing.Point(187, 245)
        Me.UsedValueLabel.Name = UiText.UsedValueLabelName
        Me.UsedValueLabel.Size = New System.Drawing.Size(95, 13)
        Me.UsedValueLabel.TabIndex = 30
        Me.UsedValueLabel.Text = UiText.UsedValueLabelText
        '
        'FreeLabel
        '
        Me.FreeLabel.AutoSize = True
        Me.FreeLabel.Font = New System.Drawing.Font(UiText.FreeLabelFontName, 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FreeLabel.Location = New System.Drawing.Point(346, 232)
        Me.FreeLabel.Name = UiText.FreeLabelName
        Me.FreeLabel.Size = New System.Drawing.Size(119, 13)
        Me.FreeLabel.TabIndex = 31
        Me.FreeLabel.Text = UiText.FreeLabelText
        '
        'FreeValueLabel
        '
        Me.FreeValueLabel.AutoSize = True
        Me.FreeValueLabel.Font = New System.Drawing.Font(UiText.FreeValueLabelFontName, 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FreeValueLabel.Location = New System.Drawing.Point(346, 245)
        Me.FreeValueLabel.Name = UiText.FreeValueLabelName
        Me.FreeValueLabel.Size = New System.Drawing.Size(130, 13)
        Me.FreeValueLabel.TabIndex = 32
        Me.FreeValueLabel.Text = UiText.FreeValueLabelText
        '
        'HoursValue
        '
        Me.HoursValue.AutoSize = True
        Me.HoursValue.Location = New System.Drawing.Point(129, 232)
        Me.HoursValue.Name = UiText.HoursValueName
        Me.HoursValue.Size = New System.Drawing.Size(13, 13)
        Me.HoursValue.TabIndex = 33
        Me.HoursValue.Text = "0"
        '
        'MinutesValue
        '
        Me.MinutesValue.AutoSize = True
        Me.MinutesValue.Location = New System.Drawing.Point(129, 245)
        Me.MinutesValue.Name = UiText.MinutesValueName
        Me.MinutesValue.Size = New System.Drawing.Size(13, 13)
        Me.MinutesValue.TabIndex = 34
        Me.MinutesValue.Text = "0"
        '
        'UsedMinutesValue
        '
        Me.UsedMinutesValue.AutoSize = True
        Me.UsedMinutesValue.Location = New System.Drawing.Point(282, 232)
        Me.UsedMinutesValue.Name = UiText.UsedMinutesValueName
        Me.UsedMinutesValue.Size = New System.Drawing.Size(13, 13)
        Me.UsedMinutesValue.TabIndex = 35
        Me.UsedMinutesValue.Text = "0"
        '
        'FreeMinutesValue
        '
        Me.FreeMinutesValue.AutoSize = True
        Me.FreeMinutesValue.Location = New System.Drawing.Point(282, 245)
        Me.FreeMinutesValue.Name = UiText.FreeMinutesValueName
        Me.FreeMinutesValue.Size = New System.Drawing.Size(13, 13)
        Me.FreeMinutesValue.TabIndex = 36
        Me.FreeMinutesValue.Text = "0"
        '
        'CountValueOne
        '
        Me.CountValueOne.AutoSize = True
        Me.CountValueOne.Location = New System.Drawing.Point(475, 232)
        Me.CountValueOne.Name = UiText.CountValueOneName
        Me.CountValueOne.Size = New System.Drawing.Size(13, 13)
        Me.CountValueOne.TabIndex = 37
        Me.CountValueOne.Text = "0"
        '
        'CountValueTwo
        '
        Me.CountValueTwo.AutoSize = True
        Me.CountValueTwo.Location = New System.Drawing.Point(475, 245)
        Me.CountValueTwo.Name = UiText.CountValueTwoName
        Me.CountValueTwo.Size = New System.Drawing.Size(13, 13)
        Me.CountValueTwo.TabIndex = 38
        Me.CountValueTwo.Text = "0"
        '
        'DetailsToggleLink
        '
        Me.DetailsToggleLink.AutoSize = True
        Me.DetailsToggleLink.Font = New System.Drawing.Font(UiText.DetailsToggleLinkFontName, 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DetailsToggleLink.ForeColor = System.Drawing.Color.MidnightBlue
        Me.DetailsToggleLink.Location = New System.Drawing.Point(479, 193)
        Me.DetailsToggleLink.Name = UiText.DetailsToggleLinkName
        Me.DetailsToggleLink.Size = New System.Drawing.Size(60, 13)
        Me.DetailsToggleLink.TabIndex = 39
        Me.DetailsToggleLink.Text = UiText.DetailsToggleLinkText
        Me.DetailsToggleLink.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AboutForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(543, 220)
        Me.Controls.Add(Me.DetailsToggleLink)
        Me.Controls.Add(Me.CountValueTwo)
        Me.Controls.Add(Me.CountValueOne)
        Me.Controls.Add(Me.FreeMinutesValue)
        Me.Controls.Add(Me.UsedMinutesValue)
        Me.Controls.Add(Me.MinutesValue)
        Me.Controls.Add(Me.HoursValue)
        Me.Controls.Add(Me.FreeValueLabel)
        Me.Controls.Add(Me.FreeLabel)
        Me.Controls.Add(Me.UsedValueLabel)
        Me.Controls.Add(Me.UsedLabel)
        Me.Controls.Add(Me.LicenseLabel)
        Me.Controls.Add(Me.ExpiresLabel)
        Me.Controls.Add(Me.ExtraPanel)
        Me.Controls.Add(Me.DescriptionLabel)
        Me.Controls.Add(Me.TopBanner)
        Me.Controls.Add(Me.LogoPicture)
        Me.Controls.Add(Me.StatusLabelBottom)
        Me.Controls.Add(Me.StatusLabelMiddle)
        Me.Controls.Add(Me.StatusLabelTop)
        Me.Controls.Add(Me.WebsiteLink)
        Me.Controls.Add(Me.DetailLabel)
        Me.Controls.Add(Me.CopyrightLabel)
        Me.Controls.Add(Me.VersionLabel)
        Me.Controls.Add(Me.ProductLabel)
        Me.Controls.Add(Me.NoticeLabel)
        Me.Font = New System.Drawing.Font(UiText.FormFontName, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject(UiText.FormIconKey), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = UiText.FormName
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = UiText.FormText
        CType(Me.LogoPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents NoticeLabel As System.Windows.Forms.Label
    Friend WithEvents TopBanner As System.Windows.Forms.Label
    Friend WithEvents ProductLabel As System.Windows.Forms.Label
    Friend WithEvents VersionLabel As System.Windows.Forms.Label
    Friend WithEvents CopyrightLabel As System.Windows.Forms.Label
    Friend WithEvents DetailLabel As System.Windows.Forms.Label
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents WebsiteLink As System.Windows.Forms.LinkLabel
    Friend WithEvents StatusLabelBottom As System.Windows.Forms.Label
    Friend WithEvents StatusLabelMiddle As System.Windows.Forms.Label
    Friend WithEvents StatusLabelTop As System.Windows.Forms.Label
    Friend WithEvents HelpToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents LogoPicture As System.Windows.Forms.PictureBox
    Friend WithEvents ExtraPanel As System.Windows.Forms.Label
    Friend WithEvents ExpiresLabel As System.Windows.Forms.Label
    Friend WithEvents LicenseLabel As System.Windows.Forms.Label
    Friend WithEvents UsedLabel As System.Windows.Forms.Label
    Friend WithEvents UsedValueLabel As System.Windows.Forms.Label
    Friend WithEvents FreeLabel As System.Windows.Forms.Label
    Friend WithEvents FreeValueLabel As System.Windows.Forms.Label
    Friend WithEvents HoursValue As System.Windows.Forms.Label
    Friend WithEvents MinutesValue As System.Windows.Forms.Label
    Friend WithEvents UsedMinutesValue As System.Windows.Forms.Label
    Friend WithEvents FreeMinutesValue As System.Windows.Forms.Label
    Friend WithEvents CountValueOne As System.Windows.Forms.Label
    Friend WithEvents CountValueTwo As System.Windows.Forms.Label
    Friend WithEvents DetailsToggleLink As System.Windows.Forms.Label
End Class
