' Settings kept as registry values under Globals.RegistryRootKey\Globals.RegistryBase.
' Index arguments of -1 are unused; the others become part of the value name.
Public Class SettingsManager

    ' The stored value (Booleans come back as Boolean), or Nothing when none is stored.
    Friend Function ReadSetting(ByVal name As String, ByVal i As Integer, ByVal j As Integer, ByVal k As Integer) As Object
        Dim value As Object = Nothing
        Globals.Registry.GetRegistryValueKind(Globals.RegistryRootKey, Globals.RegistryBase, ValueName(name, i, j, k), value)
        If TypeOf value Is String AndAlso (String.Equals(value, "True", StringComparison.OrdinalIgnoreCase) OrElse String.Equals(value, "False", StringComparison.OrdinalIgnoreCase)) Then
            Return String.Equals(value, "True", StringComparison.OrdinalIgnoreCase)
        End If
        Return value
    End Function

    Friend Sub WriteSetting(ByVal name As String, ByVal value As Object, ByVal i As Integer, ByVal j As Integer, ByVal k As Integer)
        If value Is Nothing Then value = ""
        If TypeOf value Is [Enum] Then value = Convert.ToInt32(value)
        Globals.Registry.SetRegistryValue(Globals.RegistryRootKey, Globals.RegistryBase, ValueName(name, i, j, k), value)
    End Sub

    ' Stores a default: only where no value is stored yet.
    Friend Sub SaveSetting(ByVal name As String, ByVal value As Object, ByVal i As Integer, ByVal j As Integer, ByVal k As Integer)
        If ReadSetting(name, i, j, k) Is Nothing Then WriteSetting(name, value, i, j, k)
    End Sub

    Friend Sub ToggleSetting(ByVal name As String, ByVal i As Integer, ByVal j As Integer)
        WriteSetting(name, Not CBool(ReadSetting(name, i, j, -1)), i, j, -1)
    End Sub

    Private Shared Function ValueName(ByVal name As String, ByVal i As Integer, ByVal j As Integer, ByVal k As Integer) As String
        Dim indexes As New List(Of Integer) From {i, j, k}
        While indexes.Count > 0 AndAlso indexes(indexes.Count - 1) = -1
            indexes.RemoveAt(indexes.Count - 1)
        End While
        Return name & String.Concat(indexes.Select(Function(n) "_" & n))
    End Function

End Class
