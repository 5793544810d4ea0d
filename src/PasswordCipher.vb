' Reversible encoding of the lock password kept in the settings.
Public Class PasswordCipher

    Private Shared ReadOnly Key() As Byte = System.Text.Encoding.UTF8.GetBytes("DJ-lock")

    Friend Function EncryptString(ByVal text As String, ByVal kind As Globals.EncryptionType) As String
        Return Convert.ToBase64String(Mix(System.Text.Encoding.UTF8.GetBytes(If(text, ""))))
    End Function

    ' "" for nothing stored or text that is not an encoded password.
    Friend Function DecryptString(ByVal text As Object, ByVal kind As Globals.EncryptionType) As String
        Try
            Return System.Text.Encoding.UTF8.GetString(Mix(Convert.FromBase64String(If(CStr(text), ""))))
        Catch ex As FormatException
            Return ""
        End Try
    End Function

    Private Shared Function Mix(ByVal data() As Byte) As Byte()
        Return data.Select(Function(b, i) CByte(b Xor Key(i Mod Key.Length))).ToArray()
    End Function

End Class
