Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents MainGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents FirstButton As System.Windows.Forms.Button
    Friend WithEvents SecondButton As System.Windows.Forms.Button
    Friend WithEvents ThirdButton2 As System.Windows.Forms.Button
    Friend WithEvents FourthButton As System.Windows.Forms.Button
    Friend WithEvents FifthButton As System.Windows.Forms.Button
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents PreviewPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents FirstTrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents FirstCheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents SecondCheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents ThirdCheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents SecondTrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents CaptionLabel As System.Windows.Forms.Label
    Friend WithEvents SixthButton As System.Windows.Forms.Button
    Friend WithEvents ThirdLabel As System.Windows.Forms.Label
    Friend WithEvents ContainerPanel As System.Windows.Forms.Panel
    Friend WithEvents FourthLabel2 As System.Windows.Forms.Label
    Friend WithEvents FifthLabel2 As System.Windows.Forms.Label
    Friend WithEvents SeventhButton2 As System.Windows.Forms.Button
    Friend WithEvents EighthButton2 As System.Windows.Forms.Button
    Friend WithEvents NinthButton2 As System.Windows.Forms.Button
    Friend WithEvents TenthButton2 As System.Windows.Forms.Button
    Friend WithEvents SixthLabel2 As System.Windows.Forms.Label
    Friend WithEvents SeventhLabel2 As System.Windows.Forms.Label
    Friend WithEvents EleventhButton As System.Windows.Forms.Button
End Class
