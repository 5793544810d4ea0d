Imports System.Runtime.InteropServices
Imports System.Xml.Linq

' The program's start as a user meets it: App.exe runs under Mono on the test's X display (xvfb-run), each run with
' its own HOME (settings); the dialogs are answered and the window closed through X, the settings read from Mono's
' registry file afterwards.
Public Class MainForm3StartTests
    Implements IDisposable

    Private Const Wait As Integer = 30000
    Private ReadOnly Started As New List(Of Diagnostics.Process)

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each app As Diagnostics.Process In Started.Where(Function(p) Not p.HasExited)
            app.Kill()
        Next
    End Sub

    <Fact>
    Public Sub FirstRunQuestionsOnceThenStartsCountsAndClosesAfterAsking()
        ' The list chosen last time is chosen again.
        Dim home As String = NewHome("<value name=""" & UiText.edw & """ type=""int"">2</value>")
        Dim app As Diagnostics.Process = StartApp(home)
        Answer(app, ProductName() & UiText.ᡘᙍ)
        Answer(app, ProductName() & UiText.ᡖᙍ)
        CloseMainWindow(app)
        Assert.Equal("1", Setting(home, UiText.ᡦᙍ))
        Assert.Equal("1", Setting(home, UiText.regAPPSTARTCOUNT))
        Assert.Equal("True", Setting(home, UiText.ᡒᙍ))
        Assert.Equal("2", Setting(home, UiText.edw))

        app = StartApp(home)
        Dim seen As List(Of String) = CloseMainWindow(app)
        Assert.DoesNotContain(ProductName() & UiText.ᡘᙍ, seen)
        Assert.DoesNotContain(ProductName() & UiText.ᡖᙍ, seen)
        Assert.Equal("2", Setting(home, UiText.ᡦᙍ))
    End Sub

    <Fact>
    Public Sub SecondCopyIsRefused()
        Dim home As String = NewHome(Answered)
        Dim first As Diagnostics.Process = StartApp(home)
        MainWindow(first)
        Dim second As Diagnostics.Process = StartApp(home)
        Answer(second, UiText.ᠬᙍ)
        Assert.True(second.WaitForExit(Wait))
        Assert.False(first.HasExited)
    End Sub

    <Fact>
    Public Sub FatalStartupErrorIsReportedAndEnds()
        ' An unreadable start count makes the start-up fail at its counting step.
        Dim home As String = NewHome(Answered & "<value name=""" & UiText.ᡦᙍ & """ type=""string"">x</value>")
        Dim app As Diagnostics.Process = StartApp(home)
        Answer(app, UiText.StrLoadError)
        ' A notice that the report address cannot be opened here is answered too.
        Do Until app.WaitForExit(2000)
            For Each window As KeyValuePair(Of IntPtr, String) In X.Windows().Where(Function(w) w.Value = ProductName())
                X.PressReturn(window.Key)
            Next
        Loop
        Assert.DoesNotContain(X.Windows(), Function(w) w.Value.StartsWith(ProductName() & UiText.ᢘᙍ, StringComparison.Ordinal))
    End Sub

    Private Shared ReadOnly Answered As String = "<value name=""" & UiText.ᡎᙍ & """ type=""string"">True</value><value name=""" & UiText.ᡀᙍ & """ type=""string"">True</value>"

    Private Shared Function ProductName() As String
        Return GetType(UiText).Assembly.GetCustomAttributes(GetType(Reflection.AssemblyProductAttribute), False).Cast(Of Reflection.AssemblyProductAttribute)().First().Product
    End Function

    Private Shared Function SettingsFile(ByVal home As String) As String
        Return Path.Combine(home, ".mono", "registry", "CurrentUser", Globals.RegistryBase.Replace("\"c, "/"c).ToLowerInvariant(), "values.xml")
    End Function

    Private Shared Function NewHome(Optional ByVal values As String = "") As String
        Dim home As String = Path.Combine(Path.GetTempPath(), "start-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.GetDirectoryName(SettingsFile(home)))
        If values <> "" Then File.WriteAllText(SettingsFile(home), "<values>" & values & "</values>")
        Return home
    End Function

    Private Shared Function Setting(ByVal home As String, ByVal name As String) As String
        Return XDocument.Load(SettingsFile(home)).Root.Elements("value").First(Function(v) v.Attribute("name").Value = name).Value
    End Function

    Private Function StartApp(ByVal home As String) As Diagnostics.Process
        Dim info As New Diagnostics.ProcessStartInfo("mono", """" & Path.Combine(Path.GetDirectoryName(GetType(MainForm3StartTests).Assembly.Location), "App.exe") & """") With {.UseShellExecute = False}
        info.EnvironmentVariables("HOME") = home
        info.EnvironmentVariables("MONO_IOMAP") = "all"
        info.EnvironmentVariables("MONO_REGISTRY_PATH") = Path.Combine(home, "machine")
        Started.Add(Diagnostics.Process.Start(info))
        Return Started.Last()
    End Function

    ' Waits for a window of the program whose title passes the test; returns the titles seen meanwhile.
    Private Shared Function WaitFor(ByVal app As Diagnostics.Process, ByVal wanted As Func(Of String, Boolean), ByVal seen As List(Of String), ByVal label As String) As IntPtr
        Dim watch As Diagnostics.Stopwatch = Diagnostics.Stopwatch.StartNew()
        Do While watch.ElapsedMilliseconds < Wait And Not app.HasExited
            For Each window As KeyValuePair(Of IntPtr, String) In X.Windows()
                If Not seen.Contains(window.Value) Then seen.Add(window.Value)
                If wanted(window.Value) Then Return window.Key
            Next
            Threading.Thread.Sleep(250)
        Loop
        Throw New Xunit.Sdk.XunitException("no window " & label & "; seen: " & String.Join(", ", seen))
    End Function

    Private Shared Sub Answer(ByVal app As Diagnostics.Process, ByVal title As String)
        X.PressReturn(WaitFor(app, Function(t) t = title, New List(Of String), title))
    End Sub

    ' The main window, once the start-up has ended (the working window, titled with the product name, is gone).
    Private Shared Function MainWindow(ByVal app As Diagnostics.Process, Optional ByVal seen As List(Of String) = Nothing) As IntPtr
        Dim window As IntPtr = WaitFor(app, Function(t) t.StartsWith(ProductName() & UiText.ᢘᙍ, StringComparison.Ordinal), If(seen, New List(Of String)), "main")
        Dim watch As Diagnostics.Stopwatch = Diagnostics.Stopwatch.StartNew()
        Do While X.Windows().Any(Function(w) w.Value = ProductName()) And watch.ElapsedMilliseconds < Wait
            Threading.Thread.Sleep(250)
        Loop
        Return window
    End Function

    ' Closing asks first; Yes ends the program.
    Private Shared Function CloseMainWindow(ByVal app As Diagnostics.Process) As List(Of String)
        Dim seen As New List(Of String)
        X.Close(MainWindow(app, seen))
        Answer(app, UiText.RedMsg)
        Assert.True(app.WaitForExit(Wait))
        Return seen
    End Function

    ' The few Xlib calls the tests need: list the shown top-level windows, press Return in one, ask one to close.
    Private NotInheritable Class X
        Private Declare Function XOpenDisplay Lib "libX11.so.6" (ByVal name As IntPtr) As IntPtr
        Private Declare Function XDefaultRootWindow Lib "libX11.so.6" (ByVal display As IntPtr) As IntPtr
        Private Declare Function XQueryTree Lib "libX11.so.6" (ByVal display As IntPtr, ByVal window As IntPtr, ByRef root As IntPtr, ByRef parent As IntPtr, ByRef children As IntPtr, ByRef count As Integer) As Integer
        Private Declare Function XFetchName Lib "libX11.so.6" (ByVal display As IntPtr, ByVal window As IntPtr, ByRef name As IntPtr) As Integer
        Private Declare Function XGetWindowAttributes Lib "libX11.so.6" (ByVal display As IntPtr, ByVal window As IntPtr, ByVal attributes As IntPtr) As Integer
        Private Declare Function XInternAtom Lib "libX11.so.6" (ByVal display As IntPtr, ByVal name As String, ByVal onlyIfExists As Boolean) As IntPtr
        Private Declare Function XSendEvent Lib "libX11.so.6" (ByVal display As IntPtr, ByVal window As IntPtr, ByVal propagate As Boolean, ByVal mask As IntPtr, ByVal xevent As IntPtr) As Integer
        Private Declare Function XSetInputFocus Lib "libX11.so.6" (ByVal display As IntPtr, ByVal window As IntPtr, ByVal revertTo As Integer, ByVal time As IntPtr) As Integer
        Private Declare Function XKeysymToKeycode Lib "libX11.so.6" (ByVal display As IntPtr, ByVal keysym As IntPtr) As Integer
        Private Declare Function XFlush Lib "libX11.so.6" (ByVal display As IntPtr) As Integer
        Private Declare Function XSync Lib "libX11.so.6" (ByVal display As IntPtr, ByVal discard As Boolean) As Integer
        Private Declare Function XTestFakeKeyEvent Lib "libXtst.so.6" (ByVal display As IntPtr, ByVal keycode As Integer, ByVal press As Boolean, ByVal delay As IntPtr) As Integer
        Private Shared ReadOnly Display As IntPtr = XOpenDisplay(IntPtr.Zero)

        Friend Shared Function Windows() As List(Of KeyValuePair(Of IntPtr, String))
            Dim root, parent, children As IntPtr, count As Integer
            Dim shown As New List(Of KeyValuePair(Of IntPtr, String))
            Dim attributes As IntPtr = Marshal.AllocHGlobal(256)
            XQueryTree(Display, XDefaultRootWindow(Display), root, parent, children, count)
            For i As Integer = 0 To count - 1
                Dim window As IntPtr = Marshal.ReadIntPtr(children, i * IntPtr.Size)
                Dim name As IntPtr
                XGetWindowAttributes(Display, window, attributes)
                ' map_state (2 = viewable) sits at byte 92 of a 64-bit XWindowAttributes.
                If Marshal.ReadInt32(attributes, 92) = 2 AndAlso XFetchName(Display, window, name) <> 0 Then
                    shown.Add(New KeyValuePair(Of IntPtr, String)(window, Text.Encoding.UTF8.GetString(ReadBytes(name))))
                End If
            Next
            Marshal.FreeHGlobal(attributes)
            Return shown
        End Function

        Private Shared Function ReadBytes(ByVal text As IntPtr) As Byte()
            Dim bytes As New List(Of Byte)
            Do While Marshal.ReadByte(text, bytes.Count) <> 0
                bytes.Add(Marshal.ReadByte(text, bytes.Count))
            Loop
            Return bytes.ToArray()
        End Function

        Friend Shared Sub PressReturn(ByVal window As IntPtr)
            XSetInputFocus(Display, window, 1, IntPtr.Zero)
            XSync(Display, False)
            Threading.Thread.Sleep(300)
            Dim code As Integer = XKeysymToKeycode(Display, New IntPtr(&HFF0D))
            XTestFakeKeyEvent(Display, code, True, IntPtr.Zero)
            XTestFakeKeyEvent(Display, code, False, IntPtr.Zero)
            XFlush(Display)
        End Sub

        ' A WM_DELETE_WINDOW client message, as a window manager sends for the close box.
        Friend Shared Sub Close(ByVal window As IntPtr)
            Dim message As IntPtr = Marshal.AllocHGlobal(192)
            For offset As Integer = 0 To 191 Step 4
                Marshal.WriteInt32(message, offset, 0)
            Next
            Marshal.WriteInt32(message, 0, 33)
            Marshal.WriteInt32(message, 16, 1)
            Marshal.WriteIntPtr(message, 24, Display)
            Marshal.WriteIntPtr(message, 32, window)
            Marshal.WriteIntPtr(message, 40, XInternAtom(Display, "WM_PROTOCOLS", False))
            Marshal.WriteInt32(message, 48, 32)
            Marshal.WriteIntPtr(message, 56, XInternAtom(Display, "WM_DELETE_WINDOW", False))
            XSendEvent(Display, window, False, IntPtr.Zero, message)
            XFlush(Display)
            Marshal.FreeHGlobal(message)
        End Sub
    End Class
End Class
