' Per-track figures kept in the registry, one value per track (the path) under a subkey of
' Globals.RegistryRootKey per figure; positions and durations in ms, -1 = none.
Public Class TrackStatistics

    Private Shared Function FigureKey(ByVal figure As String) As String
        Return Globals.RegistryBase & "\Tracks\" & figure
    End Function

    Private Shared Function Read(ByVal subKey As String, ByVal path As String) As Object
        Dim value As Object = Nothing
        If Len(path) > 0 Then Globals.Registry.GetRegistryValueKind(Globals.RegistryRootKey, subKey, LCase(path), value)
        Return value
    End Function

    Private Shared Function ReadNumber(ByVal subKey As String, ByVal path As String) As Integer
        Dim value As Object = Read(subKey, path)
        Return If(value Is Nothing, -1, CInt(value))
    End Function

    ' A negative value removes the entry.
    Private Shared Sub Write(ByVal subKey As String, ByVal path As String, ByVal value As Object)
        If Len(path) = 0 Then Return
        If TypeOf value Is Integer AndAlso CInt(value) < 0 Then
            Globals.Registry.DeleteRegistryValue(Globals.RegistryRootKey, subKey, LCase(path))
        Else
            Globals.Registry.SetRegistryValue(Globals.RegistryRootKey, subKey, LCase(path), value)
        End If
    End Sub

    Friend Function GetDuration(ByVal path As String) As Integer
        Return ReadNumber(FigureKey("Durations"), path)
    End Function

    Friend Sub SetDuration(ByVal path As String, ByVal ms As Integer)
        Write(FigureKey("Durations"), path, ms)
    End Sub

    Friend Function GetStartPosition(ByVal path As String) As Integer
        Return ReadNumber(Globals.StartPositionKey, path)
    End Function

    Friend Sub SetStartPosition(ByVal path As String, ByVal ms As Integer)
        Write(Globals.StartPositionKey, path, ms)
    End Sub

    Friend Function GetEndPosition(ByVal path As String) As Integer
        Return ReadNumber(FigureKey("EndPositions"), path)
    End Function

    Friend Sub SetEndPosition(ByVal path As String, ByVal ms As Integer)
        Write(FigureKey("EndPositions"), path, ms)
    End Sub

    Friend Function GetFadePosition(ByVal path As String) As Integer
        Return ReadNumber(Globals.FadePositionKey, path)
    End Function

    Friend Sub SetFadePosition(ByVal path As String, ByVal ms As Integer)
        Write(Globals.FadePositionKey, path, ms)
    End Sub

    Friend Function GetPlayCount(ByVal path As String) As Integer
        Return Math.Max(0, ReadNumber(FigureKey("Plays"), path))
    End Function

    Friend Function GetSampleCount(ByVal path As String) As Integer
        Return Math.Max(0, ReadNumber(FigureKey("SamplePlays"), path))
    End Function

    Friend Function GetFirstPlayed(ByVal path As String) As String
        Return CStr(Read(FigureKey("FirstPlayed"), path))
    End Function

    Friend Function GetLastPlayed(ByVal path As String) As String
        Return CStr(Read(FigureKey("LastPlayed"), path))
    End Function

    ' A deck play counts once it has reached a position; a play on a sample (grid) player always counts.
    Friend Sub RecordPlay(ByVal path As String, ByVal asSample As Boolean, ByVal position As Integer)
        If Len(path) = 0 OrElse (Not asSample AndAlso position <= 0) Then Return
        If asSample Then
            Write(FigureKey("SamplePlays"), path, GetSampleCount(path) + 1)
        Else
            Write(FigureKey("Plays"), path, GetPlayCount(path) + 1)
        End If
        Dim stamp As String = Globals.Utility.FormatTimestamp(Now)
        If Len(GetFirstPlayed(path)) = 0 Then Write(FigureKey("FirstPlayed"), path, stamp)
        Write(FigureKey("LastPlayed"), path, stamp)
    End Sub

End Class
