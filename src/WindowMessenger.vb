' Commands between windows: "command|a1|a2|a3|a4|a5" texts (command as its number) queued for the
' main window, a mini player (a1 = its deck number) or a CDG window (a1 = its channel).
Public Class WindowMessenger

    Friend Sub SendCommand(ByVal command As Globals.AppCommand, ByVal target As Globals.WindowKind, ByVal a1 As String, ByVal a2 As String, ByVal a3 As String, ByVal a4 As String, ByVal a5 As String)
        Dim message As String = Compose(command, a1, a2, a3, a4, a5)
        Select Case target
            Case Globals.WindowKind.Main : Globals.MainCommandQueue.Enqueue(message)
            Case Globals.WindowKind.MiniPlayer_DJ : Globals.MiniPlayerCommandQueues(CInt(Val(a1))).Enqueue(message)
            Case Globals.WindowKind.CdgWindow : Globals.CdgCommandQueues(CInt(Val(a1))).Enqueue(message)
        End Select
    End Sub

    ' To every mini player (the only kind the code broadcasts to).
    Friend Sub BroadcastCommand(ByVal command As Globals.AppCommand, ByVal target As Globals.WindowKind, ByVal a1 As String, ByVal a2 As String, ByVal a3 As String, ByVal a4 As String, ByVal a5 As String)
        Dim message As String = Compose(command, a1, a2, a3, a4, a5)
        If target = Globals.WindowKind.MiniPlayer_DJ Then Array.ForEach(Globals.MiniPlayerCommandQueues, Sub(q) q.Enqueue(message))
    End Sub

    Private Shared Function Compose(ByVal command As Globals.AppCommand, ByVal ParamArray args() As String) As String
        Return CInt(command) & "|" & String.Join("|", args)
    End Function

End Class
