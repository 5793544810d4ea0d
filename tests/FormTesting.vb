Imports System.Reflection

' The form tests share Globals (settings base, bindings) and Mono's WinForms can't run two UI threads at once.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Helpers for tests of the program's windows: fresh settings and folders, audio files made on the spot, the main
' window started as the program starts it, user input the controls have no public trigger for, modal windows
' answered, background work awaited with a bounded wait.
Friend Module FormTesting

    ' Settings of the test's own (a registry base nothing else uses).
    Friend Sub NewSettings()
        Globals.RegistryBase = "Software\DJTest\" & Guid.NewGuid().ToString("N")
    End Sub

    Friend Function TempFolder() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "t" & Guid.NewGuid().ToString("N"))).FullName
    End Function

    ' A mono 16-bit PCM WAV of ms milliseconds at rate Hz: a tone with lead ms of silence before it and tail ms
    ' (as much as lead if not given) after it.
    Friend Function Wav(ByVal file As String, ByVal ms As Integer, Optional ByVal lead As Integer = 100, Optional ByVal tail As Integer = -1, Optional ByVal rate As Integer = 8000) As String
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        Dim perMs As Integer = rate \ 1000, count As Integer = ms * perMs
        If tail < 0 Then tail = lead
        Using w As New BinaryWriter(IO.File.Create(file))
            w.Write("RIFF".ToCharArray()) : w.Write(36 + count * 2) : w.Write("WAVEfmt ".ToCharArray())
            w.Write(16) : w.Write(1S) : w.Write(1S) : w.Write(rate) : w.Write(rate * 2) : w.Write(2S) : w.Write(16S)
            w.Write("data".ToCharArray()) : w.Write(count * 2)
            For i As Integer = 0 To count - 1
                w.Write(If(i >= lead * perMs AndAlso i < count - tail * perMs, CShort(6000 * Math.Sin(i / 4.0)), 0S))
            Next
        End Using
        Return file
    End Function

    ' A new window of type T, shown, its first messages handled.
    Friend Function Opened(Of T As {Form, New})() As T
        Dim form As New T
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ' A new main window started as the program starts it (Show runs its start-up), the first-run question where
    ' the settings stay answered beforehand (CurrentUser), any other question it asks answered Yes. Its tray icon
    ' skips its finalizer: the tests' windows are never disposed, and Mono's, run at process exit, closes the tray
    ' notice through the X connection already gone and fails the process.
    Friend Function StartMainWindow() As MainForm3
        Globals.Registry.SetRegistryValue(Globals.Registry.CurrentUserKey, Globals.RegistryBase, UiText.ᠲᙍ, UiText.ᡄᙍ)
        Dim form As New MainForm3
        GC.SuppressFinalize(form.TrayIcon)
        Answer(DialogResult.Yes, Sub() form.Show())
        Return form
    End Function

    ' Calls a non-public method of target (the one of that name taking as many arguments).
    Friend Function Run(ByVal target As Object, ByVal name As String, ParamArray args() As Object) As Object
        Return target.GetType().GetMethods(BindingFlags.Instance Or BindingFlags.NonPublic).First(Function(m) m.Name = name AndAlso m.GetParameters().Length = args.Length).Invoke(target, args)
    End Function

    ' Calls a control's protected On<Event> method, as a click, key press or drag would.
    Friend Sub Raise(ByVal target As Object, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    ' What the engine holds for a player (its output device or volume).
    Friend Function Engine(ByVal engineControl As AudioDjStudio.AudioDjStudio, ByVal player As Integer, ByVal field As String) As Integer
        Dim p As Object = GetType(AudioDjStudio.AudioDjStudio).GetMethod("GetPlayer", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(engineControl, {player})
        Return CInt(p.GetType().GetField(field).GetValue(p))
    End Function

    Friend Function AllControls(ByVal parent As Control) As List(Of Control)
        Dim found As New List(Of Control)
        For Each child As Control In parent.Controls
            found.Add(child)
            found.AddRange(AllControls(child))
        Next
        Return found
    End Function

    ' The text of a column of each row.
    Friend Function Rows(ByVal view As ListView, Optional ByVal column As Integer = 0) As String()
        Return view.Items.Cast(Of ListViewItem)().Select(Function(r) r.SubItems(column).Text).ToArray()
    End Function

    ' Runs act, handing each modal window that shows meanwhile to answer (again each time it shows again).
    Friend Sub Modals(ByVal act As Action, ByVal answer As Action(Of Form))
        Dim seen As New List(Of Form)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso f.Visible AndAlso Not seen.Contains(f)).ToList()
                                       seen.Add(box)
                                       AddHandler box.VisibleChanged, Sub() seen.Remove(box)
                                       answer(box)
                                   Next
                               End Sub
        timer.Start()
        Try
            act()
        Finally
            timer.Dispose()
        End Try
    End Sub

    ' Runs act, giving each modal window (message box, input box, file or folder dialog) the answer, and an input
    ' box the text to type. Returns the titles of the windows answered.
    Friend Function Answer(ByVal result As DialogResult, ByVal act As Action, Optional ByVal typed As String = Nothing) As List(Of String)
        Dim titles As New List(Of String)
        Modals(act, Sub(box)
                        titles.Add(box.Text)
                        Dim field As TextBox = AllControls(box).OfType(Of TextBox)().OrderBy(Function(t) t.Parent IsNot box).FirstOrDefault()
                        If field IsNot Nothing AndAlso typed IsNot Nothing Then field.Text = typed
                        If result = DialogResult.OK AndAlso box.AcceptButton IsNot Nothing Then box.AcceptButton.PerformClick() Else box.DialogResult = result
                    End Sub)
        Return titles
    End Function

    ' Runs act; each message box that opens meanwhile is closed, each other modal window handed to answer (or
    ' closed). Returns each window's title and, for a message box, its text.
    Friend Function WithDialogs(ByVal act As Action, Optional ByVal answer As Action(Of Form) = Nothing) As List(Of String)
        Dim texts As New List(Of String)
        Modals(act, Sub(dialog)
                        Dim field = dialog.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                        texts.Add(dialog.Text & "|" & If(field Is Nothing, "", CStr(field.GetValue(dialog))))
                        If answer Is Nothing OrElse field IsNot Nothing Then dialog.Close() Else answer(dialog)
                    End Sub)
        Return texts
    End Function

    ' Pumps messages until done holds (at most ms); returns whether it holds.
    Friend Function Pump(ByVal done As Func(Of Boolean), Optional ByVal ms As Integer = 3000) As Boolean
        Dim clock As Stopwatch = Stopwatch.StartNew()
        Do Until done() OrElse clock.ElapsedMilliseconds > ms
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return done()
    End Function

    Friend Sub WaitFor(ByVal done As Func(Of Boolean))
        Assert.True(Pump(done, 20000))
    End Sub

    ' Escape and closing only hide the window: the program shows the same instance again.
    Friend Sub AssertEscapeAndClosingHide(ByVal window As Form)
        window.Show()
        Raise(window, "OnKeyDown", New KeyEventArgs(Keys.Escape))
        Assert.False(window.Visible)
        window.Show()
        window.Close()
        Assert.False(window.Visible)
        Assert.False(window.IsDisposed)
        ' A close that the user did not ask for, such as Windows shutting down, is let through.
        Dim shutdown As New FormClosingEventArgs(CloseReason.WindowsShutDown, False)
        Raise(window, "OnFormClosing", shutdown)
        Assert.False(shutdown.Cancel)
    End Sub

End Module
