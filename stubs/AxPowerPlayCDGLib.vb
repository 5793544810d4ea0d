' Stand-in for the CDG (karaoke graphics) library AxPowerPlayCDGLib, which can't be had here.
' MainForm4.ScanControls.vb only imports the namespace and uses nothing of it, so it holds one placeholder.
Namespace AxPowerPlayCDGLib
    Friend Class Placeholder
    End Class
End Namespace
