' General helpers of all windows: paths, formats, fonts and layout, version, web.
Public Class UtilityFunctions

    Private ReadOnly designFontSizes As New Dictionary(Of Control, Single)
    Private instanceLock As IO.FileStream

    ' Path parts: (False, 0, True, False) name, (False, 0, True, True) name.ext, (False, 0, False, True) ext,
    ' (True, -1, False, False) folder with its slash, (True, -1, True, True) the whole path, (True, 0, ..) the root,
    ' (False, -1, False, False) the last folder's name, (False, 0, False, False) the root's name.
    Friend Function GetPathPart(ByVal path As String, ByVal withFolder As Boolean, ByVal level As Integer, ByVal withName As Boolean, ByVal withExtension As Boolean) As String
        If path Is Nothing Then path = ""
        Dim cut As Integer = Math.Max(path.LastIndexOf("\"c), path.LastIndexOf("/"c))
        Dim folder As String = path.Substring(0, cut + 1)
        Dim file As String = path.Substring(cut + 1)
        Dim dot As Integer = file.LastIndexOf("."c)
        Dim name As String = If(dot < 0, file, file.Substring(0, dot))
        Dim extension As String = If(dot < 0, "", file.Substring(dot + 1))
        Dim parts() As String = folder.Split("\"c, "/"c)
        Dim result As String = ""
        If withFolder Then
            result = If(level < 0 OrElse level >= parts.Length - 1, folder, String.Join(folder.Substring(cut, 1), parts, 0, level + 1) & folder.Substring(cut, 1))
        ElseIf Not withName And Not withExtension And parts.Length > 1 Then
            result = parts(If(level < 0, Math.Max(0, parts.Length - 1 + level), Math.Min(level, parts.Length - 2)))
        End If
        If withName Then result &= name
        If withExtension And extension <> "" Then result &= If(withName, "." & extension, extension)
        Return result
    End Function

    Friend Function EnsureTrailingSlash(ByVal path As String) As String
        If path Is Nothing Then Return ""
        If path.EndsWith("\") OrElse path.EndsWith("/") Then Return path
        Return path & If(path.Contains("/") AndAlso Not path.Contains("\"), "/", "\")
    End Function

    ' m:ss style; hours lead only when asked (Always) or from sixty minutes (OnlyIfSixtyOrAbove); tenths on request.
    Friend Function FormatDuration(ByVal ms As Long, ByVal hours As Globals.HoursDisplayMode, ByVal withTenths As Boolean) As String
        Dim sign As String = If(ms < 0, "-", "")
        Dim t As TimeSpan = TimeSpan.FromMilliseconds(Math.Abs(ms))
        Dim whole As Long = CLng(Math.Floor(t.TotalHours))
        Dim text As String
        If hours = Globals.HoursDisplayMode.Always OrElse (hours = Globals.HoursDisplayMode.OnlyIfSixtyOrAbove AndAlso whole > 0) Then
            text = whole & ":" & t.Minutes.ToString("00") & ":" & t.Seconds.ToString("00")
        Else
            text = CLng(Math.Floor(t.TotalMinutes)).ToString("00") & ":" & t.Seconds.ToString("00")
        End If
        If withTenths Then text &= "." & (t.Milliseconds \ 100)
        Return sign & text
    End Function

    Friend Function FormatSeconds(ByVal ms As Integer, ByVal decimals As Integer) As String
        Return (ms / 1000).ToString("F" & decimals)
    End Function

    Friend Function FormatTime(ByVal moment As Date) As String
        Return moment.ToString("HH:mm:ss")
    End Function

    ' Sortable stamp, also used in file names; ParseTimestamp and FormatTimestampDisplay read it back.
    Private Const TimestampFormat As String = "yyyyMMddHHmmss"

    Friend Function FormatTimestamp(ByVal moment As Date) As String
        Return moment.ToString(TimestampFormat)
    End Function

    Friend Function ParseTimestamp(ByVal stamp As String) As Date
        Dim moment As Date
        Return If(TryParseTimestamp(stamp, moment), moment, Today)
    End Function

    Friend Function FormatTimestampDisplay(ByVal stamp As String) As String
        Dim moment As Date
        Return If(TryParseTimestamp(stamp, moment), moment.ToString("yyyy-MM-dd HH:mm"), "")
    End Function

    Private Shared Function TryParseTimestamp(ByVal stamp As String, ByRef moment As Date) As Boolean
        Return Date.TryParseExact(stamp, TimestampFormat, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, moment)
    End Function

    Friend Function FormatThousands(ByVal value As Object) As String
        Return Val(value).ToString("#,##0")
    End Function

    Friend Function Pluralise(ByVal word As String, ByVal count As Integer) As String
        Return If(count = 1, word, word & "s")
    End Function

    Friend Function InvertBool(ByVal value As Boolean) As Boolean
        Return Not value
    End Function

    ' "01 - some_title" becomes "some title".
    Friend Function BuildDisplayName(ByVal fileName As String) As String
        Dim title As String = System.Text.RegularExpressions.Regex.Replace(Replace(fileName, "_", " "), "^\s*\d{1,3}\s*[-.)]?\s+", "")
        Return System.Text.RegularExpressions.Regex.Replace(title, "\s+", " ").Trim()
    End Function

    Friend Function SplitSearchTerms(ByVal searchText As String) As String()
        Return Split(Trim(searchText), " ").Where(Function(s) s <> "").ToArray()
    End Function

    Friend Function ExtractXmlField(ByVal xml As String, ByVal tag As String) As String
        Dim m = System.Text.RegularExpressions.Regex.Match(xml, "<" & tag & ">(.*?)</" & tag & ">", System.Text.RegularExpressions.RegexOptions.Singleline)
        Return If(m.Success, m.Groups(1).Value.Trim(), "")
    End Function

    ' 0 to 100 from the edit distance of the lower-cased texts.
    Friend Function GetSimilarityPercent(ByVal a As String, ByVal b As String) As Integer
        a = LCase(a) : b = LCase(b)
        If a.Length = 0 And b.Length = 0 Then Return 100
        Dim d(a.Length, b.Length) As Integer
        For i As Integer = 0 To a.Length : d(i, 0) = i : Next
        For j As Integer = 0 To b.Length : d(0, j) = j : Next
        For i As Integer = 1 To a.Length
            For j As Integer = 1 To b.Length
                d(i, j) = Math.Min(Math.Min(d(i - 1, j) + 1, d(i, j - 1) + 1), d(i - 1, j - 1) + If(a(i - 1) = b(j - 1), 0, 1))
            Next
        Next
        Return CInt(100 * (1 - d(a.Length, b.Length) / Math.Max(a.Length, b.Length)))
    End Function

    Friend Function MeasureTextWidth(ByVal text As String, ByVal font As Font) As Integer
        Return TextRenderer.MeasureText(text, font).Width
    End Function

    ' Shrinks the font from its first size until the text fits the control.
    Friend Sub FitFontToControl(ByVal target As Control)
        If Not designFontSizes.ContainsKey(target) Then designFontSizes(target) = target.Font.Size
        Dim size As Single = designFontSizes(target)
        Dim room As Size = target.ClientSize
        Do
            Dim trial As New Font(target.Font.FontFamily, size, target.Font.Style)
            Dim needed As Size = TextRenderer.MeasureText(target.Text, trial)
            If size <= 6 OrElse (needed.Width <= room.Width AndAlso needed.Height <= room.Height) Then
                If trial.Size <> target.Font.Size Then target.Font = trial
                Exit Do
            End If
            size -= 0.5!
        Loop
    End Sub

    ' Places a control given in the design size of its window kind at the window's current size.
    ' fontSize: 0 keeps the font, -1 fits it to the control, else the design point size scaled likewise.
    Friend Sub ScaleControl(ByVal target As Control, ByVal x As Integer, ByVal y As Integer, ByVal w As Integer, ByVal h As Integer, ByVal formSize As Size, ByVal kind As Globals.WindowKind, ByVal fontSize As Integer)
        Dim design As Size
        Select Case kind
            Case Globals.WindowKind.KeyViewer_DJ : design = New Size(942, 593)
            Case Globals.WindowKind.MiniPlayer_DJ : design = New Size(653, 358)
            Case Globals.WindowKind.TrackOrganiser_DJ : design = New Size(1020, 773)
        End Select
        Dim sx As Double = formSize.Width / design.Width
        Dim sy As Double = formSize.Height / design.Height
        target.SetBounds(CInt(x * sx), CInt(y * sy), CInt(w * sx), CInt(h * sy))
        If fontSize > 0 Then
            Dim points As Single = CSng(Math.Max(1, fontSize * Math.Min(sx, sy)))
            If Math.Abs(target.Font.Size - points) > 0.01 Then target.Font = New Font(target.Font.FontFamily, points, target.Font.Style)
        ElseIf fontSize = -1 Then
            FitFontToControl(target)
        End If
    End Sub

    Friend Sub CenterForm(ByVal target As Form)
        Dim area As Rectangle = Screen.FromControl(target).WorkingArea
        target.Location = New Point(area.Left + (area.Width - target.Width) \ 2, area.Top + (area.Height - target.Height) \ 2)
    End Sub

    ' Keeps a seek position inside the loaded track of the channel.
    Friend Function AdjustPositionForChannel(ByVal position As Integer, ByVal channel As Integer) As Integer
        If Globals.ChannelLengths(channel) > 0 Then position = Math.Min(position, Globals.ChannelLengths(channel))
        Return Math.Max(0, position)
    End Function

    ' A random existing playlist track not in the "|"-separated excluded list; "" when there is none.
    Friend Function PickEmergencyTrack(ByVal excluded As String) As String
        Dim skip As New HashSet(Of String)(Split(excluded, "|"), StringComparer.OrdinalIgnoreCase)
        Dim candidates As New List(Of String)
        For Each view As ListView In Globals.PlaylistViews
            For Each item As ListViewItem In view.Items
                Dim path As String = item.SubItems(item.SubItems.Count - 1).Text
                If Not skip.Contains(path) AndAlso Globals.FileUtils.FileExists(path) Then candidates.Add(path)
            Next
        Next
        If candidates.Count = 0 Then Return ""
        Return candidates(New Random().Next(candidates.Count))
    End Function

    ' The stored media folders (the recent folders; with none stored, RebuildRecentMenu adds the drive roots).
    Friend Function GetMediaFolders() As ArrayList
        Return New ArrayList(Enumerable.Range(0, CInt(Val(Globals.SettingsStore.ReadSetting(UiText.MediaFolderCountKey, -1, -1, -1)))).Select(Function(i) CStr(Globals.SettingsStore.ReadSetting(UiText.DropDownItemSettingKey, i, -1, -1))).ToArray())
    End Function

    Friend Function GetProductName() As String
        Return Application.ProductName
    End Function

    Private Shared ReadOnly AppVersion As Version = Reflection.Assembly.GetExecutingAssembly().GetName().Version

    Friend Function GetVersionText() As String
        Return AppVersion.Major & "." & AppVersion.Minor & "." & AppVersion.Build
    End Function

    ' In the update check's form, each part padded to a fixed width, so that the codes compare as strings.
    Friend Function GetVersionCode() As String
        Return Format(AppVersion.Major, UiText.FMT_VER_MAJOR) & Format(AppVersion.Minor, UiText.FMT_VER_MINOR) & Format(AppVersion.Build, UiText.FMT_VER_REV)
    End Function

    ' True when another instance holds the per-user lock file, which the first one keeps while it runs
    ' (Mono shares no named mutex between processes).
    Friend Function IsAlreadyRunning() As Boolean
        If instanceLock IsNot Nothing Then Return False
        Dim lockFile As New IO.FileStream(IO.Path.Combine(IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)).FullName, "DJ-" & Application.ProductName & ".lock"), IO.FileMode.OpenOrCreate, IO.FileAccess.ReadWrite, IO.FileShare.ReadWrite)
        Try
            lockFile.Lock(0, 1)
        Catch ex As IO.IOException
            lockFile.Dispose()
            Return True
        End Try
        instanceLock = lockFile
        Return False
    End Function

    Friend Sub OpenUrl(ByVal url As String)
        Try
            Process.Start(url)
        Catch ex As Exception
            ShowNoInternetMessage()
        End Try
    End Sub

    Friend Sub ShowNoInternetMessage()
        MsgBox(UiText.NoInternetMessage, MsgBoxStyle.Exclamation, Application.ProductName)
    End Sub

    Friend Function DownloadFile(ByVal url As String, ByVal path As String) As Boolean
        Try
            Using client As New Net.WebClient
                client.DownloadFile(url, path)
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Friend Function ReadTextFile(ByVal path As String) As String
        If Not IO.File.Exists(path) Then Return ""
        Return IO.File.ReadAllText(path)
    End Function

End Class
