' MainForm3's key-capture window (SessionHistory2): the next key pressed (with Ctrl, Shift, Alt) becomes
' Globals.SelectedKeyIndex, Clear sets it to 0 (no key), Escape leaves it alone. UpdateDeckState stores it.
Public Class KeyCaptureForm
    Inherits Form

    Private WithEvents ClearKeyButton As New Button With {.Text = UiText.KeyCaptureClear, .Dock = DockStyle.Bottom}

    Public Sub New()
        Text = UiText.KeyCaptureTitle
        ClientSize = New Size(260, 70)
        FormBorderStyle = FormBorderStyle.FixedToolWindow
        ' No close box: the window is kept for the next assignment; Escape hides it.
        ControlBox = False
        StartPosition = FormStartPosition.CenterScreen
        KeyPreview = True
        TopMost = True
        Controls.Add(New Label With {.Text = UiText.KeyCapturePrompt, .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter})
        Controls.Add(ClearKeyButton)
    End Sub

    Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
        MyBase.OnKeyDown(e)
        e.Handled = True
        Select Case e.KeyCode
            Case Keys.ShiftKey, Keys.ControlKey, Keys.Menu
            Case Keys.Escape
                Hide()
            Case Else
                Globals.SelectedKeyIndex = Globals.KeyCodes.ComposeKeyCode(e.KeyCode, e.Control, e.Shift, e.Alt)
                Hide()
        End Select
    End Sub

    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        ' Tab, arrows and Enter are keys to capture too, not moves between controls.
        OnKeyDown(New KeyEventArgs(keyData))
        Return True
    End Function

    Private Sub ClearKeyButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClearKeyButton.Click
        Globals.SelectedKeyIndex = 0
        Hide()
    End Sub
End Class
