' Stand-in for the recorder component (AudioSoundRecorder), which can't be had here. There is no
' input device, so what it records is silence: RecorderStop writes a silent PCM WAV (44.1 kHz,
' 16-bit stereo, whatever encoder is set) as long as the time spent recording, or an empty file when
' silence is discarded.
Imports System.IO

Namespace AudioSoundRecorder

    Public Enum enumRecorderStates
        Stopped
        Recording
        Paused
        PausedBufferFull
    End Enum

    Public Enum enumEncodingFormats
        WAVE
        MP3
        WMA
        OGGVorbis
    End Enum

    Public Enum enumMp3EncodeModes
        CBR
    End Enum

    Public Enum enumWmaEncodeModes
        CBR
    End Enum

    Public Enum enumOggEncodeModes
        CBR
    End Enum

    Public Class RecordingStoppedEventArgs
        Inherits EventArgs
    End Class

    Public Class AudioSoundRecorder

        Private Const ErrInvalidCall As Integer = -1
        Private Const SampleRate As Integer = 44100, BlockAlign As Integer = 4

        Private ReadOnly clock As New Stopwatch
        Private initialised As Boolean, outputPath As String
        Private inputDevice, inputChannel As Short

        Public Event RecordingStarted As EventHandler
        Public Event RecordingPaused As EventHandler
        Public Event RecordingResumed As EventHandler
        Public Event RecordingSilentData As EventHandler
        Public Event RecordingAudibleData As EventHandler
        Public Event RecordingStopped As EventHandler(Of RecordingStoppedEventArgs)

        Public ReadOnly Property Status As enumRecorderStates
        Public Property DiscardSilence As Boolean
        Public Property SilenceThreshold As Integer
        Public Property EncodeFormatForRecording As enumEncodingFormats
        Public Property EncodeMp3Mode As enumMp3EncodeModes
        Public Property EncodeMp3Downmix As Boolean
        Public Property EncodeMp3CBR As Integer
        Public Property EncodeWmaMode As enumWmaEncodeModes
        Public Property EncodeWmaCBR As Integer
        Public Property EncodeOggMode As enumOggEncodeModes
        Public Property EncodeOggDownmix As Boolean
        Public Property EncodeOggBitrate As Integer

        Public Function InitRecorder() As Integer
            If _Status <> enumRecorderStates.Stopped Then Return ErrInvalidCall
            initialised = True
            Return 0
        End Function

        Public Function RecorderChangeInputDevice(nDevice As Short) As Integer
            inputDevice = nDevice
            Return 0
        End Function

        Public Function SetInputDeviceChannelDefault(nDevice As Short, nChannel As Short) As Integer
            inputDevice = nDevice
            inputChannel = nChannel
            Return 0
        End Function

        Public Function RecorderStart(nDevice As Short, strOutputPath As String) As Integer
            If Not initialised OrElse _Status <> enumRecorderStates.Stopped Then Return ErrInvalidCall
            inputDevice = nDevice
            outputPath = strOutputPath
            clock.Restart()
            _Status = enumRecorderStates.Recording
            RaiseEvent RecordingStarted(Me, EventArgs.Empty)
            RaiseEvent RecordingSilentData(Me, EventArgs.Empty)
            Return 0
        End Function

        Public Function RecorderPause() As Integer
            If _Status <> enumRecorderStates.Recording Then Return ErrInvalidCall
            clock.Stop()
            _Status = enumRecorderStates.Paused
            RaiseEvent RecordingPaused(Me, EventArgs.Empty)
            Return 0
        End Function

        Public Function RecorderResume() As Integer
            If _Status <> enumRecorderStates.Paused AndAlso _Status <> enumRecorderStates.PausedBufferFull Then Return ErrInvalidCall
            clock.Start()
            _Status = enumRecorderStates.Recording
            RaiseEvent RecordingResumed(Me, EventArgs.Empty)
            Return 0
        End Function

        ''' <summary>Writes what was recorded: silence as long as the recording ran, or an empty file when
        ''' DiscardSilence is set.</summary>
        Public Function RecorderStop() As Integer
            If _Status = enumRecorderStates.Stopped Then Return ErrInvalidCall
            clock.Stop()
            _Status = enumRecorderStates.Stopped
            If DiscardSilence Then File.WriteAllBytes(outputPath, New Byte() {}) Else WriteSilentWave(clock.ElapsedMilliseconds)
            RaiseEvent RecordingStopped(Me, New RecordingStoppedEventArgs())
            Return 0
        End Function

        Private Sub WriteSilentWave(ms As Long)
            Dim dataLength As Long = (ms * SampleRate \ 1000) * BlockAlign
            Using writer As New BinaryWriter(File.Create(outputPath))
                writer.Write("RIFF".ToCharArray())
                writer.Write(CUInt(36 + dataLength))
                writer.Write("WAVEfmt ".ToCharArray())
                writer.Write(16)
                writer.Write(CShort(1))
                writer.Write(CShort(2))
                writer.Write(SampleRate)
                writer.Write(SampleRate * BlockAlign)
                writer.Write(CShort(BlockAlign))
                writer.Write(CShort(16))
                writer.Write("data".ToCharArray())
                writer.Write(CUInt(dataLength))
                Dim silence(65535) As Byte
                Do While dataLength > 0
                    writer.Write(silence, 0, CInt(Math.Min(silence.Length, dataLength)))
                    dataLength -= silence.Length
                Loop
            End Using
        End Sub

    End Class

End Namespace
