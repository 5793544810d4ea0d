' Protected copies of recordings: a marker followed by the scrambled bytes of the file.
Public Class FileProtector

    Private Shared ReadOnly Marker() As Byte = System.Text.Encoding.ASCII.GetBytes("DJPROT1")

    Friend Function IsProtectedFile(ByVal path As String) As Boolean
        If Not IO.File.Exists(path) Then Return False
        Using stream As IO.FileStream = IO.File.OpenRead(path)
            Dim head(Marker.Length - 1) As Byte
            Return stream.Read(head, 0, head.Length) = head.Length AndAlso head.SequenceEqual(Marker)
        End Using
    End Function

    Friend Function ProtectFile(ByVal source As String, ByVal target As String) As Boolean
        Try
            IO.File.WriteAllBytes(target, Marker.Concat(Flip(IO.File.ReadAllBytes(source))).ToArray())
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Friend Function UnprotectFile(ByVal source As String, ByVal target As String) As Boolean
        If Not IsProtectedFile(source) Then Return False
        Try
            IO.File.WriteAllBytes(target, Flip(IO.File.ReadAllBytes(source).Skip(Marker.Length)))
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Shared Function Flip(ByVal data As IEnumerable(Of Byte)) As Byte()
        Return data.Select(Function(b) CByte(b Xor &HA5)).ToArray()
    End Function

End Class
