' The CDG window of one channel (Globals.ChannelForms). With no CDG library it draws no graphics: it follows
' the channel's commands in Globals.CdgCommandQueues and shows the track and its state. Closing only hides it.
Public Class CdgPlayerForm
    Inherits Form

    Private WithEvents CommandTimer As New Timer With {.Interval = 100, .Enabled = True}
    Private ReadOnly TrackLabel As New Label With {.Dock = DockStyle.Fill, .ForeColor = Color.White, .TextAlign = ContentAlignment.MiddleCenter}

    Public Sub New()
        Text = UiText.CdgWindowTitle
        BackColor = Color.Black
        ClientSize = New Size(300, 216)
        ShowInTaskbar = False
        Controls.Add(TrackLabel)
    End Sub

    Private Sub CommandTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles CommandTimer.Tick
        Dim channel As Integer = Array.IndexOf(Globals.ChannelForms, Me)
        If channel < 0 Then Exit Sub
        Dim queue As Queue = Globals.CdgCommandQueues(channel)
        Do While queue.Count > 0
            Select Case CType(CInt(Val(CStr(queue.Dequeue()))), Globals.AppCommand)
                Case Globals.AppCommand.CDG_Load, Globals.AppCommand.CDG_Play
                    TrackLabel.Text = IO.Path.GetFileNameWithoutExtension(Globals.ChannelNames(channel))
                Case Globals.AppCommand.CDG_Pause
                    TrackLabel.Text = IO.Path.GetFileNameWithoutExtension(Globals.ChannelNames(channel)) & UiText.CdgPausedSuffix
                Case Globals.AppCommand.CDG_Close
                    TrackLabel.Text = ""
                    Hide()
            End Select
        Loop
    End Sub

    Protected Overrides Sub OnFormClosing(ByVal e As FormClosingEventArgs)
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Hide()
        End If
        MyBase.OnFormClosing(e)
    End Sub
End Class
