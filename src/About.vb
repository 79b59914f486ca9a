' Shows the About window, which can be dragged with no title bar and then kept inside the screen's
' working area. Dragging works three ways: the window procedure reports every hit test as the
' caption; the two picture boxes move the form by the offset grabbed on MouseDown; and the form's
' own handlers move it while the Moving flag is set. On mouse release, both the picture boxes and
' the form pull the window back on screen if the checkbox on the Настр form is ticked. The OK and
' Close buttons hide the form rather than closing it.
Option Explicit On
Option Strict Off

Public NotInheritable Class About

    '--------------Перемещение формы для Vista------------------------
    Private Const WM_NCHITTEST As Integer = &H84
    Private Const HTCAPTION As Integer = &H2

    ''' <summary>
    ''' Every WM_NCHITTEST is answered with HTCAPTION without calling the base class, so Windows
    ''' treats any point of the form itself as the title bar and drags it natively. All other
    ''' messages go to the base handler.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        If m.Msg = WM_NCHITTEST Then
            m.Result = HTCAPTION
        Else
            MyBase.WndProc(m)
        End If
    End Sub
    '-------------------------------------------------------------------

    Public BarX, BarY 'для передвижения без заголовка, значение смещения
    Private Sub Lbl_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AboutPicture_PB.MouseDown, Emblem_PB.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            BarX = e.X
            BarY = e.Y
        End If
    End Sub

    Private Moving As Boolean = False 'для перемещения формы без полосы заголовка
    Private MouseDownX As Integer 'координаты мыши
    Private MouseDownY As Integer
    Private Sub Form_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Moving = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    Private Sub Lbl_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AboutPicture_PB.MouseMove, Emblem_PB.MouseMove 'перемещение для окна при отсутсвии заголовка, при перетаскивании
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The picture box moves with the form, so the grab point stays under the cursor. For
            ' example, with Top = 100, BarY = 10 and the pointer now at e.Y = 25, the new Top is
            ' 115.
            Me.Top = (Me.Top + e.Y) - BarY
            Me.Left = (Me.Left + e.X) - BarX
        End If
    End Sub

    Private Sub Form_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' Moving is set only by a left-button press on the form and cleared in Form_MouseUp.
        ' Without it, plain hovering would shift the window.
        If Moving Then

            Dim NewPos As New Point
            ' e.X is relative to the form, which has already moved. The delta therefore drops back
            ' to zero once the form catches up with the pointer.
            NewPos.X = Me.Location.X + (e.X - MouseDownX)
            NewPos.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = NewPos
        End If
    End Sub

    Private Sub Lbl_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AboutPicture_PB.MouseUp, Emblem_PB.MouseUp 'Защита от выхода за пределы экрана - TaskBar 

        ' The window is clamped only against the working area's width and height, not its origin.
        ' For example, with a working height of 1040, a form height of 300 and Top = 900, Top
        ' becomes 740.
        If Настр.ЗащитаОтВыходаЗаЭкран_V.Checked Then
            If Me.Left < 0 Then Me.Left = 0
            If Me.Top < 0 Then Me.Top = 0
            If Me.Top > My.Computer.Screen.WorkingArea.Height - Me.Height Then Me.Top = My.Computer.Screen.WorkingArea.Height - Me.Height
            If Me.Left > My.Computer.Screen.WorkingArea.Width - Me.Width Then Me.Left = My.Computer.Screen.WorkingArea.Width - Me.Width
        End If
    End Sub

    Private Sub Form_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        ' Moving is cleared only for the left button, but the clamping below runs on release of
        ' any button.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Moving = False
        End If
        If Настр.ЗащитаОтВыходаЗаЭкран_V.Checked Then
            If Me.Left < 0 Then Me.Left = 0
            If Me.Top < 0 Then Me.Top = 0
            If Me.Top > My.Computer.Screen.WorkingArea.Height - Me.Height Then Me.Top = My.Computer.Screen.WorkingArea.Height - Me.Height
            If Me.Left > My.Computer.Screen.WorkingArea.Width - Me.Width Then Me.Left = My.Computer.Screen.WorkingArea.Width - Me.Width
        End If
    End Sub


    Private Sub AboutProg_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown  'Shown при выводе формы на экран
        ' The version comes from the assembly's product version and is written when the form is
        ' first shown.
        Vers_Lbl.Text = "Версия " & " " & Me.ProductVersion  'выводит версию продукта (версия программы)
        Focus_Out() 'этот метод выводит фокус с кнопки ОК, 
    End Sub                     'чтобы при открытии не было видно, как она нажата

    Private Sub AboutProg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim ApplicationTitle As String 'Указывает на то, имеет ли пользователь сведения о приложении, указанном в сборке,
        'если он его не имеет, то использует имя сборки
        If My.Application.Info.Title <> "" Then
            ApplicationTitle = My.Application.Info.Title
        Else
            ApplicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("О программе {0}", ApplicationTitle)
    End Sub

    Private Sub Registr_Lbl_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Registr_Lbl_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Рли_Л_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Рли_Л.Click
        Registr_Frm.Show()  'Вывести форму "Регистр"
        Focus_Out()
    End Sub

    Private Sub Рли_Л_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Рли_Л.MouseEnter
        Рли_Л.ForeColor = Color.Orange
    End Sub

    Private Sub Рли_Л_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Рли_Л.MouseLeave
        ' The colour restored on leave depends on the label text. An exact match with this text
        ' gives Tomato; any other text gives Silver.
        If Рли_Л.Text = "Peгистрaция пpoгрaммы" Then
            Рли_Л.ForeColor = Color.Tomato 'меняет цвет при смене курсора мыши с ссылки
        Else
            Рли_Л.ForeColor = Color.Silver 'меняет цвет при смене курсора мыши с ссылки
        End If
    End Sub

    Private Sub SiteLink_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles SiteLink.LinkClicked 'ссылка на сайт
        Try
            ' The link is marked visited before the start attempt. Any exception from
            ' Process.Start is caught and reported in a message box instead of propagating.
            SiteLink.LinkVisited = True
            System.Diagnostics.Process.Start("http://www.fm-monitor.example")
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("Невозможно открыть указанную ссылку.", Me.ProductName)
        End Try
        Focus_Out()
    End Sub

    Private Sub SiteLink_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SiteLink.MouseEnter
        SiteLink.LinkColor = Color.Orange 'меняет цвет при наведении курсора
    End Sub

    Private Sub SiteLink_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SiteLink.MouseLeave
        SiteLink.LinkColor = Color.DodgerBlue 'меняет цвет при смене курсора мыши с ссылки
    End Sub

    Private Sub Email_Lbl_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Email_Lbl.MouseEnter
        Email_Lbl.ForeColor = Color.Orange  'меняет цвет при наведении курсора
    End Sub

    Private Sub Email_Lbl_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Email_Lbl.MouseLeave
        Email_Lbl.ForeColor = Color.DodgerBlue  'меняет цвет при смене курсора мыши с ссылки
    End Sub

    Private Sub Phone_Lbl_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Phone_Lbl.MouseEnter
    End Sub

    Private Sub Phone_Lbl_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Phone_Lbl.MouseLeave
    End Sub

    Private Sub Email_Lbl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Email_Lbl.Click
        ' The trimmed label text goes to the clipboard, and the same trimmed text is echoed
        ' between line breaks in the confirmation box.
        My.Computer.Clipboard.SetText(Trim(Email_Lbl.Text))
        MessageBox.Show("Адрес электронной почты производителя программы" & Chr(13) & Trim(Email_Lbl.Text) & Chr(13) & _
                            "cкопирован в буфер обмена.", Me.ProductName)
        Focus_Out()
    End Sub

    Private Sub Phone_Lbl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Phone_Lbl.Click
    End Sub

    Private Sub Описание_ТБ_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Focus_Out()
    End Sub

    '-----------------------------------КнопочныеСобытия--------------------------------------
    Private Sub OK_Bttn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Bttn.Click
        ' Hiding keeps this instance and its state, such as the position and the link-visited
        ' flag, for the next time it is displayed.
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Called after each action so that focus moves to the version label instead of staying on a
    ''' button.
    ''' </summary>
    Private Sub Focus_Out() 'этот метод выводит фокус с кнопки ОК, чтобы при открытии не было видно, как она нажата
        Vers_Lbl.Focus()
    End Sub

    ''' <summary>
    ''' This behaves the same as OK: the form is hidden, not disposed.
    ''' </summary>
    Private Sub Close_Bttn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Close_Bttn.Click
        Me.Hide()
    End Sub

End Class
