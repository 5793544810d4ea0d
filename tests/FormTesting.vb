' Helpers for tests of the program's windows: audio files made on the spot, modal windows answered, background work
' awaited with a bounded wait.
Friend Module FormTesting

    ' An 8 kHz mono PCM WAV of ms milliseconds: a tone with 100 ms of silence at each end.
    Friend Function Wav(ByVal file As String, ByVal ms As Integer) As String
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        Dim count As Integer = ms * 8
        Using w As New BinaryWriter(IO.File.Create(file))
            w.Write("RIFF".ToCharArray()) : w.Write(36 + count * 2) : w.Write("WAVEfmt ".ToCharArray())
            w.Write(16) : w.Write(1S) : w.Write(1S) : w.Write(8000) : w.Write(16000) : w.Write(2S) : w.Write(16S)
            w.Write("data".ToCharArray()) : w.Write(count * 2)
            For i As Integer = 0 To count - 1
                w.Write(If(i > 800 AndAlso i < count - 800, CShort(6000 * Math.Sin(i / 4.0)), 0S))
            Next
        End Using
        Return file
    End Function

    ' Runs act, giving each modal window (message box, input box, folder picker) the answer, and an input box the
    ' text to type. Returns the titles of the windows answered.
    Friend Function Answer(ByVal result As DialogResult, ByVal act As Action, Optional ByVal typed As String = Nothing) As List(Of String)
        Dim titles As New List(Of String), seen As New List(Of Form)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso f.Visible AndAlso Not seen.Contains(f)).ToList()
                                       seen.Add(box)
                                       titles.Add(box.Text)
                                       Dim field As TextBox = box.Controls.OfType(Of TextBox)().FirstOrDefault()
                                       If field IsNot Nothing AndAlso typed IsNot Nothing Then field.Text = typed
                                       If result = DialogResult.OK AndAlso box.AcceptButton IsNot Nothing Then box.AcceptButton.PerformClick() Else box.DialogResult = result
                                   Next
                               End Sub
        timer.Start()
        Try
            act()
        Finally
            timer.Dispose()
        End Try
        Return titles
    End Function

    ' Pumps messages until done (at most 20 s).
    Friend Sub WaitFor(ByVal done As Func(Of Boolean))
        Dim clock As Stopwatch = Stopwatch.StartNew()
        Do Until done() OrElse clock.ElapsedMilliseconds > 20000
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Assert.True(done())
    End Sub

End Module
