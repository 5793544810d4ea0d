' The order in which tracks were played, kept in the registry.
Public Class PlayHistory

    Private Shared ReadOnly Property HistoryKey As String
        Get
            Return Globals.RegistryBase & "\History"
        End Get
    End Property

    ' A track counts once it has played (position above 0).
    Friend Sub AddToHistory(ByVal path As String, ByVal position As Integer)
        If Len(path) = 0 OrElse position <= 0 Then Return
        Dim count As Integer = Globals.Registry.GetValueCount(Globals.RegistryRootKey, HistoryKey)
        Globals.Registry.SetRegistryValue(Globals.RegistryRootKey, HistoryKey, count.ToString("D8"), path)
    End Sub

    ' Fills Globals.HistoryEntries (oldest first) and HistoryCount; stops early on CancelRequested.
    Friend Sub LoadHistory()
        Dim names() As String = {}
        Globals.Registry.GetValueNames(Globals.RegistryRootKey, HistoryKey, names)
        Dim entries As New List(Of String)
        For Each name As String In names.OrderBy(Function(n) n, StringComparer.Ordinal)
            If Globals.CancelRequested Then Exit For
            Dim value As Object = Nothing
            Globals.Registry.GetRegistryValueKind(Globals.RegistryRootKey, HistoryKey, name, value)
            entries.Add(CStr(value))
        Next
        Globals.HistoryEntries = entries.ToArray()
        Globals.HistoryCount = entries.Count
    End Sub

End Class
