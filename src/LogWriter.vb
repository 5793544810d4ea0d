' Debug log: timestamped lines to the trace listeners.
Public Class LogWriter

    Friend Sub WriteLog(ByVal text As String)
        Trace.WriteLine(Globals.Utility.FormatTime(Now) & " " & text)
    End Sub

End Class
