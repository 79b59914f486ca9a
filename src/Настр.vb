Imports System.Runtime.InteropServices
Imports System.IO.Ports

Partial Public Class Настр
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

    Private WithEvents MyEvents As New System.Windows.Forms.Button


    'ПЕРЕДВИЖЕНИЕ ОКНА
    Dim Moving As Boolean = False

    ''' <summary>
    ''' Typed As Object, so calls on this port bind late at run time.
    ''' </summary>
    Public SMSport As Object = New SerialPort

    'SMS И EM ФОРМИРУЮТСЯ ВРУЧНУЮ
    Public СМСвручную As Boolean = False
    Public EMвручную As Boolean = False


#Region "Поиск окна BeholdTV"


    ''' <summary>
    ''' Runs once when the form is built; if no window with both this class and title exists then,
    ''' the handle stays IntPtr.Zero and is never looked up again.
    ''' </summary>
    Dim hBhWnd As IntPtr = FindWindow(WIN_CLASS, APP_NAME)


#End Region


#Region "ВЫДЕЛЕНИЕ СТАНЦИИ В СПИСКЕ"

    Private ВыделСтанция As String = ""

    Dim TestFnBuffer As New Text.StringBuilder(256)

#End Region

End Class
