' Declares the form's controls, Win32 imports and fields shared with the form's other partial
' parts. FindWindow looks up a top-level window by class name and title, and the handle it returns
' is the kind the SendMessage, PostMessage and GetWindow imports take.
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.Text


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Настр
    Inherits System.Windows.Forms.Form

    'Требуется для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents СвернутьАпрослуш_кн As Button
    Friend WithEvents ОбновитьАпрослуш_кн As Button
    Friend WithEvents СохранитьАпрослуш_Кн As Button
    Friend WithEvents Подавать_сигнал_Тревога_V As CheckBox
    Friend WithEvents Громкость_lbl As Label
    Friend WithEvents Контейнер_движка_гр As GroupBox
    Friend WithEvents Движок_гр As PictureBox
    Friend WithEvents Лунка As PictureBox
    Friend WithEvents Label67 As Label

    ''' <summary>
    ''' Class name and title in the form FindWindow's two parameters expect.
    ''' </summary>
    Private Const WIN_CLASS As String = "TMain"
    Private Const APP_NAME As String = "BeholdTV"
    Public Declare Auto Function FindWindow Lib "user32.dll" _
          Alias "FindWindow" (ByVal lpClassName As String, _
          ByVal lpWindowName As String) As IntPtr


    Public Declare Auto Function SendMessageA Lib "user32.dll" _
        (ByVal hBhWnd As IntPtr, ByVal wMsg As Integer, _
        ByVal wParam As Integer, ByVal lParam As UInt32) As Integer

    Public Declare Function PostMessage Lib "User32.dll" _
        (ByVal hBhWnd As IntPtr, ByVal msg As Integer, _
        ByVal wParam As Integer, ByVal lParam As Integer) As Integer


    Private Declare Auto Function SendMessage Lib "user32.dll" Alias "SendMessage" (ByVal hWnd As IntPtr, ByVal Msg As UInteger, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr


    Public Declare Function GetWindow Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal cmd As UInteger) As IntPtr
    ''' <summary>
    ''' GetWindow command codes: 5 returns the first child and 2 the next sibling, so using both in
    ''' turn walks every child window.
    ''' </summary>
    Const GW_CHILD = 5
    Const GW_HWNDNEXT = 2
    Const HTCAPTION = 2 ' Часть окна, внутрь которой будет переброшен курсор
    Const WM_USER = &H400
    ''' <summary>
    ''' Custom message number 0x400 + 200 = 1224, kept above WM_USER so it stays clear of system
    ''' message numbers.
    ''' </summary>
    Const WM_BHCMD As Integer = WM_USER + 200
    ''' <summary>
    ''' Copies at most nMaxCount minus one characters plus a terminator, so the StringBuilder needs
    ''' at least nMaxCount capacity.
    ''' </summary>
    Public Declare Function GetWindowText Lib "User32.dll" Alias "GetWindowTextA" (ByVal hWnd As Integer, ByVal lpString As StringBuilder, ByVal nMaxCount As Integer) As Integer
    ''' <summary>
    ''' BarX and BarY have no declared type, so they are Object.
    ''' </summary>
    Public BarX
    Public BarY
    Dim MouseDownX As Integer ' X-координата курсора
    Dim MouseDownY As Integer ' Y-координата курсора

    Dim МУ_T As Integer
    Public Громкость As Double
End Class
