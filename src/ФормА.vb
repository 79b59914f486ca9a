' Declares a Windows Forms window that drives another desktop program through the Win32 API. It
' locates that program's main window by class and title, then can send or post messages to it,
' show or minimise it and synthesise mouse input. It also holds NAudio capture, playback and
' WAV-writing objects, a media player instance, and counters and text fields used elsewhere in the
' class.
Imports System.Threading
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient

Imports Microsoft.Win32
Imports System.Net.Cache
Imports System.Web

Imports NAudio
Imports NAudio.CoreAudioApi

Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ФормА
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the components throws.
        ' Components are released only on an explicit Dispose, not when disposing is False.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods marked Handles on these fields attach automatically whenever a
    ''' control is assigned to them.
    ''' </summary>
    Friend WithEvents Автопрослушка_кн As System.Windows.Forms.Button
    Friend WithEvents Автопрослушка_V As System.Windows.Forms.CheckBox

    ''' <summary>Имя устройства воспроизведения</summary>
    Dim device As MMDevice

    <DllImport("user32.dll", EntryPoint:="FindWindow", CharSet:=CharSet.Auto)> _
    Public Shared Function FindWindow(<MarshalAs(UnmanagedType.LPTStr)> ByVal lpClassName As String, _
                                      <MarshalAs(UnmanagedType.LPTStr)> ByVal lpWindowName As String) _
                                      As IntPtr
    End Function
    ''' <summary>
    ''' SendMessageA waits until the target window has processed the message and returns its result,
    ''' while PostMessage below only queues the message and returns at once.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="SendMessageA", CharSet:=CharSet.Auto)> _
    Public Shared Function SendMessageA(ByVal hBhWnd As IntPtr, _
                                        ByVal wMsg As Integer, _
                                        ByVal wParam As Integer, _
                                        ByVal lParam As UInt32) As Integer
    End Function
    <DllImport("User32.dll", EntryPoint:="PostMessage")> _
    Public Shared Function PostMessage(ByVal hBhWnd As IntPtr, _
                                       ByVal msg As Integer, _
                                       ByVal wParam As Integer, _
                                       ByVal lParam As Integer) As Integer
    End Function

    ''' <summary>
    ''' The flags below are combined with Or; for example, MOUSEEVENTF_LEFTDOWN Or
    ''' MOUSEEVENTF_LEFTUP gives &amp;H6, a full left click. With MOUSEEVENTF_ABSOLUTE, dx and dy
    ''' are in the normalised 0 to 65535 screen range.
    ''' </summary>
    Private Declare Sub mouse_event Lib "user32" _
   (ByVal dwFlags As Integer, ByVal dx As Integer, ByVal dy As Integer, ByVal cButtons As Integer, ByVal _
   dwExtraInfo As Integer)

    Dim WMPlayer As New WMPLib.WindowsMediaPlayer() 'media player

    Private Declare Function ShowWindow Lib "user32" _
    (ByVal hwnd As IntPtr, ByVal nCmdShow As Integer) As Integer
    Private Const WIN_CLASS As String = "TMain"     'Window class
    Private Const APP_NAME As String = "BeholdTV"     'Window name
    ''' <summary>
    ''' The lookup runs once, during field initialisation. If no window with this class and title
    ''' exists then, the handle is IntPtr.Zero and nothing here refreshes it.
    ''' </summary>
    Dim hBhWnd As IntPtr = FindWindow(WIN_CLASS, APP_NAME)   'хЭНДЛ

    Private Const WM_USER As Integer = &H400
    ''' <summary>
    ''' Private message number for commands to the found window: &amp;H400 + 200 = 1224.
    ''' </summary>
    Private Const WM_BHCMD As Integer = (WM_USER + 200)
    Private Const MOUSEEVENTF_ABSOLUTE As Integer = &H8000  'absolute move
    Private Const MOUSEEVENTF_LEFTDOWN As Integer = &H2      'left button down
    Private Const MOUSEEVENTF_LEFTUP As Integer = &H4       'left button up()
    Private Const MOUSEEVENTF_MOVE As Integer = &H1       'mouse move
    Private Const MOUSEEVENTF_MIDDLEDOWN As Integer = &H20     'middle button down
    Private Const MOUSEEVENTF_MIDDLEUP As Integer = &H40     'middle button up
    Private Const MOUSEEVENTF_RIGHTDOWN As Integer = &H8     'right button down
    Private Const MOUSEEVENTF_RIGHTUP As Integer = &H10     'right button up

    ''' <summary>
    ''' Answering WM_NCHITTEST with HTCAPTION makes Windows treat the point as the title bar, so
    ''' dragging there moves the window.
    ''' </summary>
    Const WM_NCHITTEST As Integer = &H84
    Const HTCAPTION As Integer = 2

    Public BarX
    Public BarY
    Dim Moving As Boolean = False
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer

    Public SoundOnOff As String = "On"

    Dim DvGrTop1 As Int64
    Dim DvGrTop2 As Int64


    Dim DvBeholdTop1 As Int64
    Dim DvBeholdTop2 As Int64

    Dim S4radioL As Byte

    Dim S4radioR As Byte
    Dim S4Fn As Byte
    Dim S4tikov As Byte
    Public Max_Тиков_Fn As Int16
    Dim Рст As String = ""
    Dim ВремяОтчёта As String
    Dim S4звукЕсть As Int16 = 0
    Dim LL As Integer = 0
    Dim RR As Integer = 0

    Public отчётов As Byte

    Dim Мессто As String = ""

    Public CurrRowN As Int16 'текущая строка

    'СВЕРНУТЬ И ВОССТАНОВИТЬ ОКНО ПРОГРАММЫ
    Private Const SW_MINIMIZE As Integer = 6
    Private Const SW_RESTORE As Integer = 9
    Public SoundMuteBehold As Boolean
    ''' <summary>
    ''' Pause of the station stepping, shown by the red pause button. Kept here because a button's
    ''' Visible reads False while the window is hidden in the tray.
    ''' </summary>
    Dim Пауза As Boolean



    'Фиксация кол-ва сработавших ЗВ и Fn для СМС-ок и E-mail-ек
    Dim КсрабЗВ As Byte
    Dim КсрабFn As Byte

    ''' <summary>
    ''' All three start as Nothing, so using any of them before assignment throws
    ''' NullReferenceException.
    ''' </summary>
    Public Автопрослушка_идёт As Boolean '---true - значит СТАРТ автопрослушки, false - автопрослушка стоит (STOP)
    Dim sourceStream As NAudio.Wave.WaveIn = Nothing
    Dim waveOut As NAudio.Wave.DirectSoundOut = Nothing
    Dim waveWriter As NAudio.Wave.WaveFileWriter = Nothing


    ''' <summary>
    ''' Each text field pairs with an Int16 field of the same name plus a trailing N, and every pair
    ''' starts as an empty string and zero.
    ''' </summary>
    Public СМСзам As String = ""
    Public СМСзамN As Int16 = 0
    Public СМСотт As String = ""
    Public СМСоттN As Int16 = 0
    Public EMзам As String = ""
    Public EMзамN As Int16 = 0
    Public EMотт As String = ""
    Public EMоттN As Int16 = 0


    Public СМСfn As String = ""
    Public СМСfnN As Int16 = 0

    Public СМСvosstFn As String = ""
    Public СМСvosstFnN As Int16 = 0

    Public EMfn As String = ""
    Public EMfnN As Int16 = 0

    Public EMvosstFn As String = ""
    Public EMvosstFnN As Int16 = 0

    ''' <summary>
    ''' Field initialisers, including the FindWindow call and the WindowsMediaPlayer creation, have
    ''' already run before InitializeComponent builds the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
