' When the form loads, its designer buttons are placed into the cellButtons array at fixed slot
' numbers and all share one Click handler, which turns the clicked slot and three check boxes into
' a key code shown in a message box. Printing, print preview and saving an image all call
' CaptureSelectedTab first. That method copies the selected tab from the screen into the shared
' capturedImage field, and PrintPage draws that field, so capturing has to happen before printing
' starts. When the user closes the form it is hidden rather than closed, so the same instance
' comes back on the next Show.
Imports System.Drawing.Printing

Partial Class ButtonGridForm
    Inherits Form

    ''' <summary>
    ''' Declared WithEvents so that the Handles clauses on this class's methods can attach to their
    ''' events.
    ''' </summary>
    Friend WithEvents PageSetupMenuItem As ToolStripMenuItem
    Friend WithEvents PrintPreviewMenuItem As ToolStripMenuItem
    Friend WithEvents MenuSeparator As ToolStripSeparator
    Friend WithEvents CloseMenuItem As ToolStripMenuItem
    Friend WithEvents ShowTitleCheckBox As CheckBox
    Friend WithEvents ShowPageNumberCheckBox As CheckBox
    Friend WithEvents ShowDateCheckBox As CheckBox
    Friend WithEvents ShowFooterCheckBox As CheckBox
    Friend WithEvents SaveImageMenuItem As ToolStripMenuItem
    Friend WithEvents SaveImageDialog As SaveFileDialog
    Friend WithEvents HintToolTip As ToolTip

    Private Sub ButtonGridForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This value lasts only until the first page setup, because PageSetupMenuItem_Click
        ' replaces PageSetupBox.PageSettings with DocumentToPrint.DefaultPageSettings before
        ' opening the dialog.
        PageSetupBox.PageSettings.Landscape = True

        ' The slot numbers have gaps, and every slot not listed stays Nothing. A button's slot
        ' here is the index CellButton_Click gets back from Array.IndexOf, which it then passes to
        ' ComposeKeyCode and Globals.KeyNames. For example, clicking ActionButton57 gives index 8.
        cellButtons(8) = ActionButton57
        cellButtons(13) = ActionButton56
        cellButtons(19) = ActionButton43
        cellButtons(27) = ActionButton30
        cellButtons(32) = ActionButton282
        cellButtons(33) = ActionButton46
        cellButtons(34) = ActionButton49
        cellButtons(35) = ActionButton50
        cellButtons(36) = ActionButton47
        cellButtons(37) = ActionButton55
        cellButtons(38) = ActionButton52
        cellButtons(39) = ActionButton53
        cellButtons(40) = ActionButton54
        cellButtons(45) = ActionButton48
        cellButtons(46) = ActionButton51
        cellButtons(48) = ActionButton60
        cellButtons(49) = ActionButton69
        cellButtons(50) = ActionButton68
        cellButtons(51) = ActionButton67
        cellButtons(52) = ActionButton66
        cellButtons(53) = ActionButton65
        cellButtons(54) = ActionButton64
        cellButtons(55) = ActionButton63
        cellButtons(56) = ActionButton62
        cellButtons(57) = ActionButton61
        cellButtons(65) = ActionButton162
        cellButtons(66) = ActionButton232
        cellButtons(67) = ActionButton252
        cellButtons(68) = ActionButton142
        cellButtons(69) = ActionButton3
        cellButtons(70) = ActionButton13
        cellButtons(71) = ActionButton29
        cellButtons(72) = ActionButton112
        cellButtons(73) = ActionButton76
        cellButtons(74) = ActionButton122
        cellButtons(75) = ActionButton102
        cellButtons(76) = ActionButton9
        cellButtons(77) = ActionButton21
        cellButtons(78) = ActionButton22
        cellButtons(79) = ActionButton75
        cellButtons(80) = ActionButton74
        cellButtons(81) = ActionButton5
        cellButtons(82) = ActionButton2
        cellButtons(83) = ActionButton152
        cellButtons(84) = ActionButton1
        cellButtons(85) = ActionButton77
        cellButtons(86) = ActionButton242
        cellButtons(87) = ActionButton4
        cellButtons(88) = ActionButton262
        cellButtons(89) = ActionButton78
        cellButtons(90) = ActionButton272
        cellButtons(96) = ActionButton15
        cellButtons(97) = ActionButton292
        cellButtons(98) = ActionButton28
        cellButtons(99) = ActionButton27
        cellButtons(100) = ActionButton26
        cellButtons(101) = ActionButton25
        cellButtons(102) = ActionButton24
        cellButtons(103) = ActionButton23
        cellButtons(104) = ActionButton222
        cellButtons(105) = ActionButton212
        cellButtons(106) = ActionButton18
        cellButtons(107) = ActionButton14
        cellButtons(109) = ActionButton17
        cellButtons(110) = ActionButton16
        cellButtons(111) = ActionButton192
        cellButtons(112) = ActionButton31
        cellButtons(113) = ActionButton32
        cellButtons(114) = ActionButton33
        cellButtons(115) = ActionButton34
        cellButtons(116) = ActionButton35
        cellButtons(117) = ActionButton36
        cellButtons(118) = ActionButton37
        cellButtons(119) = ActionButton38
        cellButtons(120) = ActionButton39
        cellButtons(121) = ActionButton40
        cellButtons(122) = ActionButton41
        cellButtons(123) = ActionButton42
        cellButtons(124) = ActionButton01
        cellButtons(125) = ActionButton02
        cellButtons(126) = ActionButton03
        cellButtons(127) = ActionButton04
        cellButtons(128) = ActionButton05
        cellButtons(129) = ActionButton06
        cellButtons(130) = ActionButton07
        cellButtons(131) = ActionButton08
        cellButtons(132) = ActionButton09
        cellButtons(133) = ActionButton10
        cellButtons(134) = ActionButton11
        cellButtons(135) = ActionButton12
        cellButtons(186) = ActionButton8
        cellButtons(187) = ActionButton58
        cellButtons(188) = ActionButton202
        cellButtons(189) = ActionButton59
        cellButtons(190) = ActionButton19
        cellButtons(191) = ActionButton182
        cellButtons(192) = ActionButton7
        cellButtons(219) = ActionButton73
        cellButtons(220) = ActionButton172
        cellButtons(221) = ActionButton72
        cellButtons(222) = ActionButton6
        cellButtons(223) = ActionButton70

        ' Walks every slot up to the upper bound and skips the Nothing entries, so only the
        ' buttons assigned above get the shared handler.
        For index As Integer = 0 To cellButtons.GetUpperBound(0)
            If Not cellButtons(index) Is Nothing Then
                AddHandler cellButtons(index).Click, AddressOf CellButton_Click
            End If
        Next
        ' The designer's font autoscaling (Mono, or a non-96 DPI screen) stretches the layout after
        ' InitializeComponent's Resize has placed it, so the keys are placed again for the real size.
        ArrangeKeys()
        LoadKeyStates()
        isCaptureEnabled = False
        RefreshCellDisplay()
    End Sub

    Private Sub ButtonGridForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cancelling a close by the user keeps this instance and its buttons alive for the next
        ' Show. Load runs only once per instance, so the Click handlers are never added twice.
        If e.CloseReason = System.Windows.Forms.CloseReason.UserClosing Then
            ' Setting Cancel keeps the form and its state alive. Other close reasons, such as
            ' Windows shutting down or the application exiting, skip this branch and close the
            ' form normally.
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    Private Sub SaveImageMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveImageMenuItem.Click
        ' Filter and title are set again on each click from UiText before the dialog opens.
        SaveImageDialog.Filter = UiText.SaveImageFilter
        SaveImageDialog.Title = UiText.SaveImageTitle
        ' Only OK continues, so cancelling neither captures nor writes anything.
        Dim result As DialogResult = SaveImageDialog.ShowDialog()
        If result = DialogResult.OK Then
            Dim extension As String
            ' Lowercased so "Photo.JPG" matches the lowercase extension. An extension matching
            ' none of the three branches writes no file. A failed write is shown to the user.
            extension = LCase(Globals.FileUtils.GetExtension(SaveImageDialog.FileName))
            ' The capture happens before the extension is checked, so capturedImage is replaced
            ' even when no branch below matches.
            CaptureSelectedTab()
            ' The image format comes from the typed extension, not from the filter the user picked
            ' in the dialog.
            If extension = UiText.JpgExtension Then
                Try
                    capturedImage.Save(SaveImageDialog.FileName, System.Drawing.Imaging.ImageFormat.Jpeg)
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation, UiText.SaveImageTitle)
                End Try
            ElseIf extension = UiText.GifExtension Then
                Try
                    capturedImage.Save(SaveImageDialog.FileName, System.Drawing.Imaging.ImageFormat.Gif)
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation, UiText.SaveImageTitle)
                End Try
            ElseIf extension = UiText.BmpExtension Then
                Try
                    capturedImage.Save(SaveImageDialog.FileName, System.Drawing.Imaging.ImageFormat.Bmp)
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation, UiText.SaveImageTitle)
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' PrintPage draws capturedImage, so the tab is captured again before Print starts and the page
    ''' shows the current state.
    ''' </summary>
    Private Sub PrintMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandMenuItem13.Click
        Try
            CaptureSelectedTab()
            DocumentToPrint.Print()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PrintPreviewMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreviewMenuItem.Click
        Try
            CaptureSelectedTab()
            ' capturedImage is refreshed before the preview dialog opens, so any page it renders
            ' uses the latest capture.
            PrintPreviewBox.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PageSetupMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageSetupMenuItem.Click
        With PageSetupBox
            ' The dialog starts from the document's current defaults, so earlier choices appear
            ' again when it reopens.
            .PageSettings = DocumentToPrint.DefaultPageSettings
        End With
        Try
            If PageSetupBox.ShowDialog() = DialogResult.OK Then
                ' Only OK copies the settings back, and DocumentToPrint keeps using them for every
                ' later Print.
                DocumentToPrint.DefaultPageSettings = PageSetupBox.PageSettings
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CloseMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseMenuItem.Click
        ' Hides instead of closing, the same as a user close in FormClosing, so the instance is
        ' kept.
        Me.Hide()
    End Sub

    Private Sub FirstPageMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandMenuItem11.Click
        ' Choosing a tab here also decides which page CaptureSelectedTab copies the next time the
        ' user prints or saves.
        PageTabControl.SelectedIndex = 0
    End Sub

    Private Sub SecondPageMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandMenuItem12.Click
        PageTabControl.SelectedIndex = 1
    End Sub

    Private Sub RefreshMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandMenuItem10.Click
        RefreshCellDisplay()
    End Sub

    Private Sub DocumentToPrint_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles DocumentToPrint.PrintPage
        ' The image is drawn at its own size from the origin of the page graphics, with no scaling
        ' to fit the page. HasMorePages is left False, so each job prints exactly one page.
        e.Graphics.DrawImage(capturedImage, 0, 0)
    End Sub

    ''' <summary>
    ''' Rebuilds capturedImage from what is on screen. RefreshCellDisplay updates the buttons, and
    ''' Me.Refresh repaints the form right away so the screen shows that state before it is copied.
    ''' The bitmap is the size of the selected tab page, and CopyFromScreen fills it from a point
    ''' offset from the tab control's location. For example, a tab control at (12, 40) gives source
    ''' point (16, 65) in client coordinates, which is then converted to screen coordinates.
    ''' </summary>
    Private Sub CaptureSelectedTab()
        RefreshCellDisplay()
        Me.Refresh()

        Dim formGraphics As Graphics = Me.CreateGraphics()
        Dim imageGraphics As Graphics

        Dim tabSize As Size = PageTabControl.SelectedTab.Size
        Dim tabLocation As Point = PageTabControl.Location
        Dim tabArea As Rectangle = PageTabControl.ClientRectangle
        ' Creating the bitmap from the form's Graphics gives it the form's resolution. Each call
        ' replaces the previous capturedImage.
        capturedImage = New Bitmap(tabSize.Width, tabSize.Height, formGraphics)
        imageGraphics = Graphics.FromImage(capturedImage)

        ' PageTabControl.Location must be in form client coordinates (the tab control a direct
        ' child of the form). Screen pixels are copied, so anything covering the form at this
        ' moment lands in the image.
        imageGraphics.CopyFromScreen(Me.PointToScreen(New Point(tabLocation.X + 4, tabLocation.Y + 25)), Point.Empty, tabSize)
    End Sub

    ''' <summary>
    ''' Load attaches this handler only to buttons stored in cellButtons, so IndexOf returns the
    ''' clicked button's slot. That slot, together with OptionCheckBox7, 9 and 8 in that order,
    ''' gives the key code.
    ''' </summary>
    Private Sub CellButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim keyCode As Integer
        Dim message As String = ""
        Dim clickedButton As Button = CType(sender, Button)
        Dim index As Integer = Array.IndexOf(cellButtons, clickedButton)
        keyCode = Globals.KeyCodes.ComposeKeyCode(index, OptionCheckBox7.Checked, OptionCheckBox9.Checked, OptionCheckBox8.Checked)
        message &= UiText.KeyCodeLabel & Globals.KeyCodes.GetKeyDisplayText(keyCode) & "'"
        message &= UiText.KeyInfoLine
        ' In VB a string compared with vbNullString with = also matches an empty string, so a
        ' button with Text "" gets the no-caption line too.
        If cellButtons(index).Text = vbNullString Then
            message &= UiText.NoCaptionText
        Else
            message &= UiText.CaptionLabel & cellButtons(index).Text & "'"
        End If
        ' The title uses the same slot index to look up Globals.KeyNames, so the name matches the
        ' button's position in cellButtons.
        MsgBox(message, MsgBoxStyle.Information, UiText.KeyTitleLabel & Globals.KeyNames(index) & "'")
    End Sub

End Class
