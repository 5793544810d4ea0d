' Opens the mini-player windows kept in Globals.MiniPlayers.
Public Class MiniPlayerHost

    ' The first player that is not open, or -1.
    Friend Function FindFreeMiniPlayer() As Integer
        Return Array.IndexOf(Globals.MiniPlayerActive, False)
    End Function

    ' Creates and stores the window on first use (it finds its deck number in MiniPlayers when it loads), then shows it.
    Friend Function ShowMiniPlayer(ByVal index As Integer) As Boolean
        If index < 0 OrElse index > Globals.MiniPlayers.GetUpperBound(0) Then Return False
        If Globals.MiniPlayers(index) Is Nothing OrElse Globals.MiniPlayers(index).IsDisposed Then
            Globals.MiniPlayers(index) = New MainForm
        End If
        Globals.MiniPlayers(index).Show()
        Globals.MiniPlayers(index).BringToFront()
        Return Globals.MiniPlayers(index).Visible
    End Function

End Class
