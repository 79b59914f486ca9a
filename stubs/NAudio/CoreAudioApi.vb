' Stand-in for NAudio's Windows audio endpoint API (NAudio.CoreAudioApi), used on non-Windows
' machines. Two active endpoints: the tuner's line input and the speakers. The speakers' peak
' meter shows the BeholdTV stand-in's current station levels (see stubs/user32/user32.c).
Imports System.Runtime.InteropServices

Namespace NAudio.CoreAudioApi

    Public Enum DataFlow
        Render
        Capture
        All
    End Enum

    <Flags>
    Public Enum DeviceState
        Active = 1
        Disabled = 2
        NotPresent = 4
        Unplugged = 8
        All = 15
    End Enum

    Public Class MMDeviceEnumerator
        Public Function EnumerateAudioEndPoints(dataFlow As DataFlow, dwStateMask As DeviceState) As MMDeviceCollection
            Dim found As New List(Of MMDevice)
            If (dwStateMask And DeviceState.Active) <> 0 Then
                If dataFlow <> DataFlow.Capture Then found.Add(New MMDevice("Speakers (BeholdTV stand-in)", True))
                If dataFlow <> DataFlow.Render Then found.Add(New MMDevice("Line In (BeholdTV stand-in)", False))
            End If
            Return New MMDeviceCollection(found)
        End Function
    End Class

    Public Class MMDeviceCollection
        Private ReadOnly items As List(Of MMDevice)
        Friend Sub New(devices As List(Of MMDevice))
            items = devices
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return items.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As MMDevice
            Get
                Return items(index)
            End Get
        End Property
    End Class

    Public Class MMDevice
        Private ReadOnly name As String
        Private ReadOnly meter As AudioMeterInformation
        Friend Sub New(friendlyName As String, tunerOutput As Boolean)
            name = friendlyName
            meter = New AudioMeterInformation(tunerOutput)
        End Sub
        Public ReadOnly Property AudioMeterInformation As AudioMeterInformation
            Get
                Return meter
            End Get
        End Property
        Public Overrides Function ToString() As String
            Return name
        End Function
    End Class

    Public Class AudioMeterInformation
        Private ReadOnly channels As AudioMeterInformationChannels
        Friend Sub New(tunerOutput As Boolean)
            channels = New AudioMeterInformationChannels(tunerOutput)
        End Sub
        Public ReadOnly Property PeakValues As AudioMeterInformationChannels
            Get
                Return channels
            End Get
        End Property
    End Class

    Public Class AudioMeterInformationChannels
        Private ReadOnly tunerOutput As Boolean
        Friend Sub New(tunerOutput As Boolean)
            Me.tunerOutput = tunerOutput
        End Sub

        ' Exported by libuser32stub.so, which Mono finds beside this assembly.
        <DllImport("libuser32stub.so")>
        Private Shared Function BeholdStubOutputLevels(ByRef left As Integer, ByRef right As Integer) As Integer
        End Function

        ' Peak of channel index (0 = left, 1 = right), 0..1. Read afresh on every call.
        Default Public ReadOnly Property Item(index As Integer) As Single
            Get
                If index < 0 OrElse index > 1 Then Throw New ArgumentOutOfRangeException(NameOf(index))
                If Not tunerOutput Then Return 0
                Dim l, r As Integer
                BeholdStubOutputLevels(l, r)
                Return If(index = 0, l, r) / 100.0F
            End Get
        End Property
    End Class

End Namespace
