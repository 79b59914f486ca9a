' Stand-in for Windows Media Player (WMPLib.WindowsMediaPlayer and the AxWMPLib.AxWindowsMediaPlayer
' control), used on non-Windows machines. It plays nothing aloud: it records what it was told to play
' (URL, volume, how many times playback started) and treats a clip as playing for the length read from
' its WAV header, so no audio device is needed.
Imports System.IO

Namespace WMPLib

    Public Interface IWMPSettings
        Property volume As Integer
    End Interface

    Public Interface IWMPControls
        Sub play()
        Sub [stop]()
    End Interface

    Public Interface IWMPPlayer4
        Property URL As String
        ReadOnly Property settings As IWMPSettings
        ReadOnly Property controls As IWMPControls
    End Interface

    ''' <summary>The state shared by both player classes.</summary>
    Public Class PlayerCore
        Implements IWMPSettings, IWMPControls

        Private _url As String = ""
        Private _volume As Integer = 50
        Private _started As DateTime
        Private _length As TimeSpan
        Private _playing As Boolean

        Public ReadOnly Property PlayCount As Integer
        Public ReadOnly Property LastPlayed As String = ""

        ''' <summary>Like the real player with autoStart on, a new URL starts playing at once.</summary>
        Public Property URL As String
            Get
                Return _url
            End Get
            Set(value As String)
                _url = If(value, "")
                _playing = False
                If _url <> "" Then Start()
            End Set
        End Property

        Public Property volume As Integer Implements IWMPSettings.volume
            Get
                Return _volume
            End Get
            Set(value As Integer)
                _volume = Math.Max(0, Math.Min(100, value))
            End Set
        End Property

        Public ReadOnly Property IsPlaying As Boolean
            Get
                Return _playing AndAlso DateTime.UtcNow - _started < _length
            End Get
        End Property

        Public Sub play() Implements IWMPControls.play
            If _url <> "" AndAlso Not IsPlaying Then Start()
        End Sub

        Public Sub [stop]() Implements IWMPControls.stop
            _playing = False
        End Sub

        Private Sub Start()
            _PlayCount += 1
            _LastPlayed = _url
            _length = WavLength(_url)
            _started = DateTime.UtcNow
            _playing = True
        End Sub

        ''' <summary>Duration from a RIFF/WAVE header (data size / byte rate); zero if unreadable.</summary>
        Private Shared Function WavLength(path As String) As TimeSpan
            Try
                Using r As New BinaryReader(File.OpenRead(path))
                    If New String(r.ReadChars(4)) <> "RIFF" Then Return TimeSpan.Zero
                    r.ReadInt32()
                    If New String(r.ReadChars(4)) <> "WAVE" Then Return TimeSpan.Zero
                    Dim byteRate As Integer = 0
                    Do While r.BaseStream.Position + 8 <= r.BaseStream.Length
                        Dim id As New String(r.ReadChars(4))
                        Dim size As Integer = r.ReadInt32()
                        If id = "fmt " Then
                            r.ReadBytes(8)
                            byteRate = r.ReadInt32()
                            r.BaseStream.Seek(size - 12 + (size And 1), SeekOrigin.Current)
                        ElseIf id = "data" Then
                            If byteRate <= 0 Then Return TimeSpan.Zero
                            Return TimeSpan.FromSeconds(CUInt(size) / byteRate)
                        Else
                            r.BaseStream.Seek(CLng(CUInt(size)) + (size And 1), SeekOrigin.Current)
                        End If
                    Loop
                End Using
            Catch ex As Exception
            End Try
            Return TimeSpan.Zero
        End Function
    End Class

    Public Class WindowsMediaPlayer
        Inherits PlayerCore
        Implements IWMPPlayer4

        Private Property URL4 As String Implements IWMPPlayer4.URL
            Get
                Return URL
            End Get
            Set(value As String)
                URL = value
            End Set
        End Property

        Public ReadOnly Property settings As IWMPSettings Implements IWMPPlayer4.settings
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property controls As IWMPControls Implements IWMPPlayer4.controls
            Get
                Return Me
            End Get
        End Property
    End Class

End Namespace

Namespace AxWMPLib

    ''' <summary>The form control; a plain Control, as Mono's AxHost needs COM.</summary>
    Public Class AxWindowsMediaPlayer
        Inherits System.Windows.Forms.Control
        Implements System.ComponentModel.ISupportInitialize

        Public ReadOnly Property Player As New WMPLib.PlayerCore()
        Public Property OcxState As System.Windows.Forms.AxHost.State

        Public Property URL As String
            Get
                Return Player.URL
            End Get
            Set(value As String)
                Player.URL = value
            End Set
        End Property

        Public ReadOnly Property Ctlcontrols As WMPLib.IWMPControls
            Get
                Return Player
            End Get
        End Property

        Public ReadOnly Property settings As WMPLib.IWMPSettings
            Get
                Return Player
            End Get
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
