' Stand-in for the audio engine control (AudioDjStudio), which can't be had here. It plays nothing:
' it opens PCM WAV files, keeps each player's state and a position that runs with the clock, raises
' SoundDone at the end and measures silence in the samples. Positions and durations are in ms.
Imports System.ComponentModel
Imports System.Globalization
Imports System.IO
Imports System.Linq

Namespace AudioDjStudio

    Public Enum enumPlayerStatus
        SOUND_STOPPED
        SOUND_PLAYING
        SOUND_PAUSED
        SOUND_STALLED
        PLAYER_STATUS_PLAYING = SOUND_PLAYING
    End Enum

    Public Enum enumVuBandsMode
        vuBandsModeMono
    End Enum

    Public Class PlayerEventArgs
        Inherits EventArgs
        Public ReadOnly nPlayerIndex As Integer
        Friend Sub New(player As Integer)
            nPlayerIndex = player
        End Sub
    End Class

    Public Class BPMAvailableEventArgs
        Inherits PlayerEventArgs
        Public ReadOnly fBPM As Single
        Friend Sub New(player As Integer, bpm As Single)
            MyBase.New(player)
            fBPM = bpm
        End Sub
    End Class

    Public Class SilencePositionEventArgs
        Inherits PlayerEventArgs
        Public ReadOnly nInitialSilencePos As Integer
        Public ReadOnly nFinalSilencePos As Integer
        Friend Sub New(player As Integer, initialPos As Integer, finalPos As Integer)
            MyBase.New(player)
            nInitialSilencePos = initialPos
            nFinalSilencePos = finalPos
        End Sub
    End Class

    ''' <summary>The control's fader settings as a form's .resx holds them (a string entry read through
    ''' its TypeConverter); the stand-in keeps no fader.</summary>
    <TypeConverter(GetType(FaderObject.Converter))>
    Public Class FaderObject
        Public Class Converter
            Inherits TypeConverter
            Public Overrides Function CanConvertFrom(context As ITypeDescriptorContext, sourceType As Type) As Boolean
                Return sourceType Is GetType(String) OrElse MyBase.CanConvertFrom(context, sourceType)
            End Function
            Public Overrides Function ConvertFrom(context As ITypeDescriptorContext, culture As CultureInfo, value As Object) As Object
                If TypeOf value Is String Then Return New FaderObject()
                Return MyBase.ConvertFrom(context, culture, value)
            End Function
        End Class
    End Class

    ''' <summary>VU meter settings per meter index; the stand-in draws no meter.</summary>
    Public Class VuMeters
        Private Class Meter
            Public Hwnd As IntPtr, Visible As Boolean, Background, Bands, Peaks As Color, Mode As enumVuBandsMode
        End Class
        Private ReadOnly meters As New Dictionary(Of Integer, Meter)
        Private Function Item(index As Integer) As Meter
            If Not meters.ContainsKey(index) Then meters(index) = New Meter
            Return meters(index)
        End Function
        Public Sub Create(index As Integer, hwnd As IntPtr)
            meters(index) = New Meter With {.Hwnd = hwnd}
        End Sub
        Public Sub SetHwnd(index As Integer, hwnd As IntPtr)
            Item(index).Hwnd = hwnd
        End Sub
        Public Sub Show(index As Integer, visible As Boolean)
            Item(index).Visible = visible
        End Sub
        Public Property ColorBackground(index As Integer) As Color
            Get
                Return Item(index).Background
            End Get
            Set(value As Color)
                Item(index).Background = value
            End Set
        End Property
        Public Property ColorBands(index As Integer) As Color
            Get
                Return Item(index).Bands
            End Get
            Set(value As Color)
                Item(index).Bands = value
            End Set
        End Property
        Public Property ColorPeaks(index As Integer) As Color
            Get
                Return Item(index).Peaks
            End Get
            Set(value As Color)
                Item(index).Peaks = value
            End Set
        End Property
        Public Property BandType(index As Integer) As enumVuBandsMode
            Get
                Return Item(index).Mode
            End Get
            Set(value As enumVuBandsMode)
                Item(index).Mode = value
            End Set
        End Property
    End Class

    Public Class AudioDjStudio
        Inherits Control

        Private Const ErrInvalidCall As Integer = -1, ErrFileNotFound As Integer = -2, ErrNotPcmWave As Integer = -3
        Private Const OutputCount As Integer = 2

        Private Class Player
            Public File As FileStream, DataOffset, DataLength As Long
            Public Channels, BytesPerSample, BlockAlign, SampleRate, Duration As Integer
            Public Status As enumPlayerStatus = enumPlayerStatus.SOUND_STOPPED
            Public Pos, Since As Double
            Public Device, Volume As Integer, Tempo, Pitch, Rate As Single
            Public ReadOnly Property Loaded As Boolean
                Get
                    Return File IsNot Nothing
                End Get
            End Property
            ' Tempo and rate change the playing speed; positions are in the file's own time.
            Public Function Position() As Double
                If Status <> enumPlayerStatus.SOUND_PLAYING Then Return Pos
                Return Math.Min(Duration, Pos + (Clock.Elapsed.TotalMilliseconds - Since) * (1 + Tempo / 100) * (1 + Rate / 100))
            End Function
            Public Sub MoveTo(ms As Double)
                Pos = ms
                Since = Clock.Elapsed.TotalMilliseconds
            End Sub
        End Class

        Private Shared ReadOnly Clock As Stopwatch = Stopwatch.StartNew()
        Private ReadOnly players As New Dictionary(Of Integer, Player)
        Private ReadOnly mixerVolumes As New Dictionary(Of String, Integer)
        Private WithEvents EndTimer As New Timer With {.Interval = 25}

        Public Event SoundDone As EventHandler(Of PlayerEventArgs)
        Public Event BPMAvailable As EventHandler(Of BPMAvailableEventArgs)
        Public Event SilencePositionAvailable As EventHandler(Of SilencePositionEventArgs)

        Public Property BufferLength As Short
        Public Property Fader As FaderObject
        Public ReadOnly Property DisplayVUMeter As New VuMeters

        ' Players come into being on first use, so calls made before InitSoundSystem work too.
        Private Function GetPlayer(index As Integer) As Player
            If Not players.ContainsKey(index) Then players(index) = New Player
            Return players(index)
        End Function

        Public Function InitSoundSystem(nPlayers As Short, nReserved1 As Integer, nReserved2 As Integer, nReserved3 As Integer, nReserved4 As Integer) As Integer
            If nPlayers < 1 Then Return ErrInvalidCall
            For i As Integer = 0 To nPlayers - 1
                CloseSound(i)
                players(i) = New Player
            Next
            Return 0
        End Function

        Public Function GetOutputDevicesCount() As Integer
            Return OutputCount
        End Function

        Public Function GetOutputDeviceDesc(nDevice As Short) As String
            If nDevice < 0 OrElse nDevice >= OutputCount Then Return ""
            Return "Stand-in output " & (nDevice + 1)
        End Function

        Public Function SetPlayerOutputDevice(nPlayer As Short, nDevice As Short) As Integer
            If nDevice < 0 OrElse nDevice >= OutputCount Then Return ErrInvalidCall
            GetPlayer(nPlayer).Device = nDevice
            Return 0
        End Function

        Public Function SetMixerMasterVolume(nMixer As Short, nVolume As Short) As Integer
            mixerVolumes("master" & nMixer) = nVolume
            Return 0
        End Function

        Public Function SetMixerWaveVolume(nMixer As Short, nVolume As Short) As Integer
            mixerVolumes("wave" & nMixer) = nVolume
            Return 0
        End Function

        ''' <summary>Opens a PCM WAV file: 0, or a negative code for a missing file or one that is no
        ''' readable PCM WAV. The stand-in reads the same way whatever bPreload says.</summary>
        Public Function LoadSound(nPlayer As Short, strFilePath As String, Optional bPreload As Boolean = False) As Integer
            CloseSound(nPlayer)
            Dim p As Player = GetPlayer(nPlayer)
            Dim stream As FileStream
            Try
                stream = New FileStream(strFilePath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite Or FileShare.Delete)
            Catch ex As Exception
                Return If(File.Exists(strFilePath), ErrNotPcmWave, ErrFileNotFound)
            End Try
            Try
                Dim reader As New BinaryReader(stream)
                If New String(reader.ReadChars(4)) <> "RIFF" Then Throw New InvalidDataException()
                reader.ReadInt32()
                If New String(reader.ReadChars(4)) <> "WAVE" Then Throw New InvalidDataException()
                Do
                    Dim id As New String(reader.ReadChars(4))
                    Dim size As Long = reader.ReadUInt32()
                    If id = "fmt " Then
                        If reader.ReadInt16() <> 1 Then Throw New InvalidDataException()
                        p.Channels = reader.ReadInt16()
                        p.SampleRate = reader.ReadInt32()
                        reader.ReadInt32()
                        p.BlockAlign = reader.ReadInt16()
                        p.BytesPerSample = reader.ReadInt16() \ 8
                        stream.Seek(size - 16 + (size And 1), SeekOrigin.Current)
                    ElseIf id = "data" Then
                        p.DataOffset = stream.Position
                        p.DataLength = Math.Min(size, stream.Length - stream.Position)
                        Exit Do
                    Else
                        stream.Seek(size + (size And 1), SeekOrigin.Current)
                    End If
                Loop
                If p.SampleRate < 1 OrElse p.BytesPerSample < 1 OrElse p.BlockAlign < p.Channels * p.BytesPerSample Then Throw New InvalidDataException()
            Catch ex As Exception
                stream.Dispose()
                Return ErrNotPcmWave
            End Try
            p.File = stream
            p.Duration = CInt((p.DataLength \ p.BlockAlign) * 1000 \ p.SampleRate)
            p.MoveTo(0)
            Return 0
        End Function

        Public Function CloseSound(nPlayer As Short) As Integer
            Dim p As Player = GetPlayer(nPlayer)
            If p.Loaded Then p.File.Dispose()
            p.File = Nothing
            p.Status = enumPlayerStatus.SOUND_STOPPED
            p.Duration = 0
            p.MoveTo(0)
            Return 0
        End Function

        Public Function GetPlayerStatus(nPlayer As Short) As enumPlayerStatus
            Return GetPlayer(nPlayer).Status
        End Function

        ''' <summary>The position in ms, or -1 when nothing is loaded.</summary>
        Public Function GetCurrentPos(nPlayer As Short) As Integer
            Dim p As Player = GetPlayer(nPlayer)
            Return If(p.Loaded, CInt(Math.Floor(p.Position())), ErrInvalidCall)
        End Function

        Public Function GetSoundDuration(nPlayer As Short) As Integer
            Return GetPlayer(nPlayer).Duration
        End Function

        Public Function PlaySound(nPlayer As Short) As Integer
            Dim p As Player = GetPlayer(nPlayer)
            If Not p.Loaded Then Return ErrInvalidCall
            If p.Status <> enumPlayerStatus.SOUND_PLAYING Then
                p.MoveTo(If(p.Pos >= p.Duration, 0, p.Pos))
                p.Status = enumPlayerStatus.SOUND_PLAYING
            End If
            EndTimer.Start()
            Return 0
        End Function

        Public Function PauseSound(nPlayer As Short) As Integer
            Dim p As Player = GetPlayer(nPlayer)
            If Not p.Loaded Then Return ErrInvalidCall
            If p.Status = enumPlayerStatus.SOUND_PLAYING Then
                p.MoveTo(p.Position())
                p.Status = enumPlayerStatus.SOUND_PAUSED
            End If
            Return 0
        End Function

        Public Function StopSound(nPlayer As Short) As Integer
            Dim p As Player = GetPlayer(nPlayer)
            If Not p.Loaded Then Return ErrInvalidCall
            p.Status = enumPlayerStatus.SOUND_STOPPED
            p.MoveTo(0)
            Return 0
        End Function

        Public Function SeekSound(nPlayer As Short, nPosition As Integer) As Integer
            Dim p As Player = GetPlayer(nPlayer)
            If Not p.Loaded OrElse nPosition < 0 OrElse nPosition > p.Duration Then Return ErrInvalidCall
            p.MoveTo(nPosition)
            Return 0
        End Function

        Public Function SetPlayerVolume(nPlayer As Short, nVolume As Integer) As Integer
            GetPlayer(nPlayer).Volume = nVolume
            Return 0
        End Function

        Public Function SetTempoPerc(nPlayer As Short, fTempo As Single) As Integer
            Dim p As Player = GetPlayer(nPlayer)
            p.MoveTo(p.Position())
            p.Tempo = fTempo
            Return 0
        End Function

        Public Function SetRatePerc(nPlayer As Short, fRate As Single) As Integer
            Dim p As Player = GetPlayer(nPlayer)
            p.MoveTo(p.Position())
            p.Rate = fRate
            Return 0
        End Function

        Public Function SetPitch(nPlayer As Short, fPitch As Single) As Integer
            GetPlayer(nPlayer).Pitch = fPitch
            Return 0
        End Function

        ''' <summary>Finds where the leading silence ends (first frame louder than nStartThreshold) and
        ''' where the trailing silence begins (after the last frame louder than nEndThreshold), in ms,
        ''' and raises SilencePositionAvailable. Thresholds are peak levels on a 16-bit scale (0-32767).</summary>
        Public Function RequestSoundSilenceDetection(nPlayer As Short, nStartThreshold As Integer, nEndThreshold As Integer) As Integer
            Dim p As Player = GetPlayer(nPlayer)
            If Not p.Loaded Then Return ErrInvalidCall
            Dim firstLoud As Long = -1, lastLoud As Long = -1, frame As Long = 0
            Dim buffer(p.BlockAlign * 4096 - 1) As Byte
            Dim remaining As Long = p.DataLength - p.DataLength Mod p.BlockAlign
            p.File.Position = p.DataOffset
            Do While remaining > 0
                Dim count As Integer = p.File.Read(buffer, 0, CInt(Math.Min(buffer.Length, remaining)))
                If count <= 0 Then Exit Do
                remaining -= count
                For offset As Integer = 0 To count - p.BlockAlign Step p.BlockAlign
                    Dim peak As Integer = 0
                    For c As Integer = 0 To p.Channels - 1
                        Dim i As Integer = offset + c * p.BytesPerSample
                        ' 8-bit samples are unsigned; wider ones are reduced to their top 16 bits.
                        Dim sample As Integer = If(p.BytesPerSample = 1, (buffer(i) - 128) * 256, BitConverter.ToInt16(buffer, i + p.BytesPerSample - 2))
                        peak = Math.Max(peak, Math.Abs(sample))
                    Next
                    If firstLoud < 0 AndAlso peak > nStartThreshold Then firstLoud = frame
                    If peak > nEndThreshold Then lastLoud = frame
                    frame += 1
                Next
            Loop
            Dim initialPos As Integer = If(firstLoud < 0, p.Duration, CInt(firstLoud * 1000 \ p.SampleRate))
            RaiseEvent SilencePositionAvailable(Me, New SilencePositionEventArgs(nPlayer, initialPos, CInt((lastLoud + 1) * 1000 \ p.SampleRate)))
            Return 0
        End Function

        ' Runs on the UI thread: a playing sound that has reached its end stops, rewinds and raises SoundDone.
        Private Sub EndTimer_Tick(sender As Object, e As EventArgs) Handles EndTimer.Tick
            For Each entry In players.ToArray()
                Dim p As Player = entry.Value
                If p.Status = enumPlayerStatus.SOUND_PLAYING AndAlso p.Position() >= p.Duration Then
                    StopSound(entry.Key)
                    RaiseEvent SoundDone(Me, New PlayerEventArgs(entry.Key))
                End If
            Next
            If Not players.Values.Any(Function(p) p.Status = enumPlayerStatus.SOUND_PLAYING) Then EndTimer.Stop()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                EndTimer.Dispose()
                For Each index In players.Keys.ToArray()
                    CloseSound(index)
                Next
            End If
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
