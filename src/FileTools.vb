' File-system helpers: existence, extensions, supported audio, CDG companions, drives.
Public Class FileTools

    Private Shared ReadOnly AudioExtensions() As String = {".mp3", ".wav", ".ogg", ".wma", ".flac", ".m4a", ".aac", ".aif", ".aiff"}

    Friend Function FileExists(ByVal path As String) As Boolean
        Return Len(path) > 0 AndAlso IO.File.Exists(path)
    End Function

    Friend Function DirectoryExists(ByVal path As String) As Boolean
        Return Len(path) > 0 AndAlso IO.Directory.Exists(path)
    End Function

    ' Lower-case, with its dot (".mp3"); "" when the name has none.
    Friend Function GetExtension(ByVal path As String) As String
        Return LCase(IO.Path.GetExtension(If(path, "")))
    End Function

    Friend Function IsSupportedFile(ByVal path As String) As Boolean
        Return AudioExtensions.Contains(GetExtension(path))
    End Function

    Friend Function IsCdgFile(ByVal path As String) As Boolean
        Return GetExtension(path) = ".cdg"
    End Function

    ' The .cdg graphics beside an audio file, or "".
    Friend Function FindCompanionFile(ByVal audioPath As String) As String
        Return FirstExisting(audioPath, {".cdg", ".CDG"})
    End Function

    Friend Function HasCdgFile(ByVal audioPath As String) As Boolean
        Return FindCompanionFile(audioPath) <> ""
    End Function

    ' The audio file beside a .cdg file, or "".
    Friend Function FindCompanionFileByExtension(ByVal cdgPath As String) As String
        Return FirstExisting(cdgPath, AudioExtensions.Concat(AudioExtensions.Select(Function(e) e.ToUpperInvariant())))
    End Function

    Friend Function DeleteFile(ByVal path As String) As Boolean
        Try
            IO.File.Delete(path)
            Return Not IO.File.Exists(path)
        Catch ex As Exception
            Return False
        End Try
    End Function

    Friend Function GetFileSize(ByVal path As String) As Long
        Return If(FileExists(path), New IO.FileInfo(path).Length, 0)
    End Function

    ' Root folders of the ready fixed and removable drives.
    Friend Function GetDriveRoots() As ArrayList
        Return New ArrayList(IO.DriveInfo.GetDrives().Where(Function(d) d.IsReady AndAlso (d.DriveType = IO.DriveType.Fixed OrElse d.DriveType = IO.DriveType.Removable)).Select(Function(d) d.RootDirectory.FullName).ToArray())
    End Function

    Private Function FirstExisting(ByVal path As String, ByVal extensions As IEnumerable(Of String)) As String
        If Len(path) = 0 Then Return ""
        Dim stem As String = IO.Path.ChangeExtension(path, Nothing)
        Return If(extensions.Select(Function(e) stem & e).FirstOrDefault(Function(p) p <> path AndAlso IO.File.Exists(p)), "")
    End Function

End Class
