' Stand-in for NAudio's Windows wave device classes (NAudio.Wave), used on non-Windows machines.
' There is one wave-in device (the tuner's line input) and one wave-out device; no sound is
' captured or played, only the recording/playing state is kept and reported on stderr.
Namespace NAudio.Wave

    Public Class WaveFormat
        Private ReadOnly rate, bits, chans As Integer
        Public Sub New(sampleRate As Integer, bitsPerSample As Integer, channels As Integer)
            rate = sampleRate : bits = bitsPerSample : chans = channels
        End Sub
        Public Overrides Function ToString() As String
            Return bits & " bit PCM: " & rate & " Hz " & chans & " channels"
        End Function
    End Class

    Public Interface IWaveProvider
        ReadOnly Property WaveFormat As WaveFormat
    End Interface

    Public Structure WaveInCapabilities
        Public ReadOnly Property ProductName As String
            Get
                Return "Line In (BeholdTV stand-in)"
            End Get
        End Property
    End Structure

    Public Structure WaveOutCapabilities
        Public ReadOnly Property ProductName As String
            Get
                Return "Speakers (BeholdTV stand-in)"
            End Get
        End Property
    End Structure

    Public Class WaveIn
        Implements IDisposable
        Private recording As Boolean

        Public Shared ReadOnly Property DeviceCount As Integer
            Get
                Return 1
            End Get
        End Property
        Public Shared Function GetCapabilities(devNumber As Integer) As WaveInCapabilities
            If devNumber <> 0 Then Throw New ArgumentOutOfRangeException(NameOf(devNumber))
            Return New WaveInCapabilities()
        End Function

        Public Property DeviceNumber As Integer
        Public Property WaveFormat As WaveFormat = New WaveFormat(8000, 16, 1)

        Public Sub StartRecording()
            If recording Then Throw New InvalidOperationException("Already recording")
            If DeviceNumber < 0 OrElse DeviceNumber >= DeviceCount Then Throw New ArgumentOutOfRangeException(NameOf(DeviceNumber))
            recording = True
            Console.Error.WriteLine("[NAudio stand-in] recording from wave-in device " & DeviceNumber & ", " & WaveFormat.ToString())
        End Sub
        Public Sub StopRecording()
            If Not recording Then Return
            recording = False
            Console.Error.WriteLine("[NAudio stand-in] recording stopped")
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            StopRecording()
        End Sub
    End Class

    Public Class WaveOut
        Public Shared ReadOnly Property DeviceCount As Integer
            Get
                Return 1
            End Get
        End Property
        Public Shared Function GetCapabilities(devNumber As Integer) As WaveOutCapabilities
            If devNumber <> 0 Then Throw New ArgumentOutOfRangeException(NameOf(devNumber))
            Return New WaveOutCapabilities()
        End Function
    End Class

    Public Class WaveInProvider
        Implements IWaveProvider
        Private ReadOnly source As WaveIn
        Public Sub New(waveIn As WaveIn)
            source = waveIn
        End Sub
        Public ReadOnly Property WaveFormat As WaveFormat Implements IWaveProvider.WaveFormat
            Get
                Return source.WaveFormat
            End Get
        End Property
    End Class

    Public Class DirectSoundOut
        Implements IDisposable
        Private provider As IWaveProvider
        Private playing, disposed As Boolean

        Public Sub Init(waveProvider As IWaveProvider)
            If waveProvider Is Nothing Then Throw New ArgumentNullException(NameOf(waveProvider))
            provider = waveProvider
        End Sub
        Public Sub Play()
            If disposed Then Throw New ObjectDisposedException(NameOf(DirectSoundOut))
            If provider Is Nothing Then Throw New InvalidOperationException("Must call Init first")
            If playing Then Return
            playing = True
            Console.Error.WriteLine("[NAudio stand-in] playing " & provider.WaveFormat.ToString() & " to the default device")
        End Sub
        Public Sub [Stop]()
            If Not playing Then Return
            playing = False
            Console.Error.WriteLine("[NAudio stand-in] playback stopped")
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            [Stop]()
            disposed = True
        End Sub
    End Class

    ' Only used as a field type by the program.
    Public Class WaveFileWriter
    End Class

End Namespace
