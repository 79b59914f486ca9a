' Sends the pending alert texts by SMS and e-mail, keeps two companion windows docked to this
' form, and manages a list of user profiles. The alert buffers and their counters are form-level
' fields: Send_СМСув reads every one of them, sends whatever is not empty, and then clears them
' all. Docking uses radio-style options on the Настр form and runs on every move of this form.
' Each user profile is a folder under StartupPath\Пользователи, and the drop-down list is rebuilt
' from those folders, so the folders are the only record of users.
Imports System.IO
Imports System.Drawing.Drawing2D

Partial Public Class ФормА
    Inherits System.Windows.Forms.Form

#Region "Объявление переменных"

#End Region

#Region "ОТПРАВКА"

    ''' <summary>
    ''' Works through eight buffers in a fixed order: no-sound, restore, no-Fn and Fn-restore, each
    ''' with an SMS and an e-mail version. For each buffer that is not empty it builds a short text
    ''' (truncated body after a time and count header) and a full text (same header plus line-broken
    ''' body). It sends them only inside the configured hour window.
    ''' </summary>
    Private Sub Send_СМСув() ' Отправка СМС

        ' Holds the short SMS text for the current category and is reused by every SMS block. The
        ' blocks after the first clear it before copying.
        Dim СМС As String = "" ' Темповая (временная) переменная

        Dim EmlБодиText As String = "" ' Темповая (временная) переменная

        ' Always "HH:mm", so five characters (for example "09:05"). Its length enters every
        ' truncation budget below.
        Dim ВремяСМС As String = "" ' Темповая (временная) переменная

        Dim i, j, k, h As Integer

        ВремяСМС = Format(Now().Hour, "00") & ":" & Format(Now().Minute, "00")

        '------------- Лимит СМС 1 -----------------
        If СМСзам <> "" Then

            ' The budget is measured against the label "  Нет звука: ", which is 13 characters: 70
            ' - (5 + 13) - 1 - 4 = 47. Only bodies longer than 47 characters are cut.
            If Len(СМСзам) > 70 - (ВремяСМС.Length + "  Нет звука: ".Length) - 1 - 4 Then
                ' Runs from 0 to 47 inclusive, so 48 characters are kept. Indexing cannot overrun
                ' because the body is known to be at least 48 long.
                For i = 0 To (70 - (ВремяСМС.Length + "  Нет звука: ".Length) - 1) - 4
                    СМС = СМС & СМСзам(i)
                Next
            Else
                СМС = СМСзам
            End If

            СМС = ВремяСМС & "            Нет звука " & СМСзамN.ToString & ": " & СМС  'Временная СМС     
            СМСзам = ВремяСМС & "            Нет звука " & СМСзамN.ToString & ":" & vbCrLf & vbCrLf & Replace(СМСзам, ")", ")" & vbCrLf)

            ' Both bounds are parsed on every call. Byte.Parse throws on text that is not a whole
            ' number from 0 to 255. With from 8 and to 20, sends happen from 08:00 to 19:59. If
            ' from is not less than to, nothing is ever sent. Only the short text goes out by SMS.
            If TimeOfDay.Hour >= Byte.Parse(Настр.СМС_С_Нисп.Text) And TimeOfDay.Hour < Byte.Parse(Настр.СМС_По_Нисп.Text) Then
                ТС.ОтправитьСМС(СМС)
            End If

        End If

        '-------------Лимит EMail 1 говорит о том, что отдельно ДЛЛ не надо-----------------
        If EMзам <> "" Then
            ' The e-mail short text uses the same 47-character budget as the SMS version of this
            ' category.
            If Len(EMзам) > 70 - (ВремяСМС.Length + "  Нет звука: ".Length) - 1 - 4 Then
                For j = 0 To (70 - (ВремяСМС.Length + "  Нет звука: ".Length) - 1) - 4
                    EmlБодиText = EmlБодиText & EMзам(j)
                Next
            Else
                EmlБодиText = EMзам
            End If

            ' The short form becomes the first argument of Send_Em; the full text built next is
            ' the second.
            EmlБодиText = ВремяСМС & "            Нет звука " & EMзамN.ToString & ": " & EmlБодиText  'Временная СМС de
            ' Each ")" gets a line break after it, so "A(1)B(2)" becomes "A(1)", newline, "B(2)",
            ' newline.
            EMзам = ВремяСМС & "            Нет звука " & EMзамN.ToString & ":" & vbCrLf & vbCrLf & Replace(EMзам, ")", ")" & vbCrLf)

            ' E-mail has its own hour window in the EM_ controls, independent of the SMS window.
            If TimeOfDay.Hour >= Byte.Parse(Настр.EM_С_Нисп.Text) And TimeOfDay.Hour < Byte.Parse(Настр.EM_По_Нисп.Text) Then
                Настр.Send_Em(EmlБодиText, EMзам)
            End If

        End If

        '------------- Лимит СМС 2 -----------------
        If СМСотт <> "" Then
            ' The label "  Восст: " is 9 characters, giving 70 - 14 - 1 - 4 = 51. Longer bodies
            ' keep their first 52 characters.
            If Len(СМСотт) > 70 - (ВремяСМС.Length + "  Восст: ".Length) - 1 - 4 Then
                СМС = ""
                For i = 0 To (70 - (ВремяСМС.Length + "  Восст: ".Length) - 1) - 4
                    СМС = СМС & СМСотт(i)
                Next
            Else
                СМС = СМСотт
            End If

            СМС = ВремяСМС & "            Восст " & СМСоттN.ToString & ": " & СМС  'Временная СМС     
            СМСотт = ВремяСМС & "            Восст " & СМСоттN.ToString & ":" & vbCrLf & vbCrLf & Replace(СМСотт, "/", vbCrLf)

            If TimeOfDay.Hour >= Byte.Parse(Настр.СМС_С_Нисп.Text) And TimeOfDay.Hour < Byte.Parse(Настр.СМС_По_Нисп.Text) Then
                ТС.ОтправитьСМС(СМС)
            End If

        End If

        '-------------Лимит EMail 2 конец-----------------
        If EMотт <> "" Then
            If Len(EMотт) > 70 - (ВремяСМС.Length + "  Восст: ".Length) - 1 - 4 Then
                EmlБодиText = ""
                For j = 0 To (70 - (ВремяСМС.Length + "  Восст: ".Length) - 1) - 4
                    EmlБодиText = EmlБодиText & EMотт(j)
                Next
            Else
                EmlБодиText = EMотт
            End If

            EmlБодиText = ВремяСМС & "            Восст " & EMоттN.ToString & ": " & EmlБодиText  'Временная СМС de
            ' Restore texts split on "/" instead of ")", and the slash itself is replaced: "a/b"
            ' becomes "a", newline, "b".
            EMотт = ВремяСМС & "            Восст " & EMоттN.ToString & ":" & vbCrLf & vbCrLf & Replace(EMотт, "/", vbCrLf)


            If TimeOfDay.Hour >= Byte.Parse(Настр.EM_С_Нисп.Text) And TimeOfDay.Hour < Byte.Parse(Настр.EM_По_Нисп.Text) Then
                Настр.Send_Em(EmlБодиText, EMотт)
            End If

        End If


        ' Вставил област АС
        '------------- Лимит СМС 1 -----------------
        If СМСfn <> "" Then

            ' The label "  Нет Fn: " is 10 characters, so the budget is 50 and longer bodies keep
            ' 51 characters.
            If Len(СМСfn) > 70 - (ВремяСМС.Length + "  Нет Fn: ".Length) - 1 - 4 Then
                СМС = ""
                For h = 0 To (70 - (ВремяСМС.Length + "  Нет Fn: ".Length) - 1) - 4
                    СМС = СМС & СМСfn(h)
                Next
            Else
                СМС = СМСfn
            End If

            СМС = ВремяСМС & "            Нет Fn " & СМСfnN.ToString & ": " & СМС  'Временная СМС     
            СМСfn = ВремяСМС & "            Нет Fn " & СМСfnN.ToString & ":" & vbCrLf & vbCrLf & Replace(СМСfn, ")", ")" & vbCrLf)

            If TimeOfDay.Hour >= Byte.Parse(Настр.СМС_С_Нисп.Text) And TimeOfDay.Hour < Byte.Parse(Настр.СМС_По_Нисп.Text) Then
                ТС.ОтправитьСМС(СМС)
            End If

        End If

        '-------------Лимит EMail 1 говорит о том, что отдельно ДЛЛ не надо-----------------
        If EMfn <> "" Then
            If Len(EMfn) > 70 - (ВремяСМС.Length + "  Нет Fn: ".Length) - 1 - 4 Then
                EmlБодиText = ""
                For k = 0 To (70 - (ВремяСМС.Length + "  Нет Fn: ".Length) - 1) - 4
                    EmlБодиText = EmlБодиText & EMfn(k)
                Next
            Else
                EmlБодиText = EMfn
            End If

            EmlБодиText = ВремяСМС & "            Нет Fn " & EMfnN.ToString & ": " & EmlБодиText  'Временная СМС de
            ' Uses the same ")" line-break rule as the no-sound category.
            EMfn = ВремяСМС & "            Нет Fn " & EMfnN.ToString & ":" & vbCrLf & vbCrLf & Replace(EMfn, ")", ")" & vbCrLf)

            If TimeOfDay.Hour >= Byte.Parse(Настр.EM_С_Нисп.Text) And TimeOfDay.Hour < Byte.Parse(Настр.EM_По_Нисп.Text) Then
                Настр.Send_Em(EmlБодиText, EMfn)
            End If

        End If

        '------------- Лимит СМС 2 -----------------
        If СМСvosstFn <> "" Then
            ' The budget is again measured against "  Восст: ": 51, keeping 52 characters.
            If Len(СМСvosstFn) > 70 - (ВремяСМС.Length + "  Восст: ".Length) - 1 - 4 Then
                СМС = ""
                For j = 0 To (70 - (ВремяСМС.Length + "  Восст: ".Length) - 1) - 4
                    СМС = СМС & СМСvosstFn(j)
                Next
            Else
                СМС = СМСvosstFn
            End If

            СМС = ВремяСМС & "            Восст " & СМСvosstFnN.ToString & ": " & СМС  'Временная СМС     
            СМСvosstFn = ВремяСМС & "            Восст " & СМСvosstFnN.ToString & ":" & vbCrLf & vbCrLf & Replace(СМСvosstFn, "/", vbCrLf)

            If TimeOfDay.Hour >= Byte.Parse(Настр.СМС_С_Нисп.Text) And TimeOfDay.Hour < Byte.Parse(Настр.СМС_По_Нисп.Text) Then
                ТС.ОтправитьСМС(СМС)
            End If

        End If

        '-------------Лимит EMail 2 конец-----------------
        If EMvosstFn <> "" Then
            If Len(EMvosstFn) > 70 - (ВремяСМС.Length + "  Восст: ".Length) - 1 - 4 Then
                EmlБодиText = ""
                For k = 0 To (70 - (ВремяСМС.Length + "  Восст: ".Length) - 1) - 4
                    EmlБодиText = EmlБодиText & EMvosstFn(k)
                Next
            Else
                EmlБодиText = EMvosstFn
            End If

            EmlБодиText = ВремяСМС & "            Восст " & EMvosstFnN.ToString & ": " & EmlБодиText  'Временная СМС de
            EMvosstFn = ВремяСМС & "            Восст " & EMvosstFnN.ToString & ":" & vbCrLf & vbCrLf & Replace(EMvosstFn, "/", vbCrLf)

            If TimeOfDay.Hour >= Byte.Parse(Настр.EM_С_Нисп.Text) And TimeOfDay.Hour < Byte.Parse(Настр.EM_По_Нисп.Text) Then
                Настр.Send_Em(EmlБодиText, EMvosstFn)
            End If

        End If


        СМСзам = ""
        СМСзамN = 0
        СМСотт = ""
        СМСоттN = 0
        СМС = ""
        ' Every buffer and counter is reset whether or not its hour window allowed sending. Alerts
        ' raised outside the window are therefore dropped, not held for later.
        EMзам = ""
        EMзамN = 0
        EMотт = ""
        EMоттN = 0
        EmlБодиText = ""
        СМСfn = ""
        СМСfnN = 0
        СМСvosstFn = ""
        СМСvosstFnN = 0
        EMfn = ""
        EMfnN = 0
        EMvosstFn = ""
        EMvosstFnN = 0


    End Sub

#End Region

#Region "При присоединении Табло к РСт, Отчет присоединяем к Табло"
    ''' <summary>
    ''' Moves the station window (Рстанции) and the report window (Отчёт) so they stay attached to
    ''' this form, or attaches the report to the station window instead. Left and right placement
    ''' aligns bottom edges. For example, with form Top 100 and Height 300, a 200-high window gets
    ''' Top 200.
    ''' </summary>
    Public Sub ФормА_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged

        ' Checking the no-dock option for Рстанции ends this chain with nothing moved. The
        ' ОТЧЁТнеприлипать branch is reached only when no Рстанции option is checked.
        If Настр.РСнеприлипать_тчк.Checked = True Then

        ElseIf Настр.РСсверху_тчк.Checked = True Then

            Рстанции.Left = Me.Left
            Рстанции.Top = Me.Top - Рстанции.Height

        ElseIf Настр.РСслева_тчк.Checked = True Then

            Рстанции.Left = Me.Left - Рстанции.Width
            Рстанции.Top = Me.Top + Me.Height - Рстанции.Height


        ElseIf Настр.РСсправа_тчк.Checked = True Then

            Рстанции.Left = Me.Left + Me.Width
            Рстанции.Top = Me.Top + Me.Height - Рстанции.Height

        ElseIf Настр.РСснизу_тчк.Checked = True Then
            Рстанции.Left = Me.Left
            Рстанции.Top = Me.Top + Me.Height

        ElseIf Настр.ОТЧЁТнеприлипать_тчк.Checked = True Then
            ' Skips docking the report to the form and goes straight to docking it to Рстанции.
            GoTo ТаблоОТЧЁТ
        End If

        ' Unless ОТЧЁТнеприлипатьРСт ends the method, execution falls into the label section
        ' below. A checked Рстанции-relative option there therefore overrides any placement set
        ' here.
        If Настр.ОТЧЁТсверху_тчк.Checked = True Then
            Отчёт.Left = Me.Left
            Отчёт.Top = Me.Top - Отчёт.Height
        ElseIf Настр.ОТЧЁТслева_тчк.Checked = True Then
            Отчёт.Left = Me.Left - Отчёт.Width
            Отчёт.Top = Me.Top + Me.Height - Отчёт.Height
        ElseIf Настр.ОТЧЁТсправа_тчк.Checked = True Then
            Отчёт.Left = Me.Left + Me.Width
            Отчёт.Top = Me.Top + Me.Height - Отчёт.Height
        ElseIf Настр.ОТЧЁТснизу_тчк.Checked = True Then
            Отчёт.Left = Me.Left
            Отчёт.Top = Me.Top + Me.Height
        ElseIf Настр.ОТЧЁТнеприлипатьРСт_тчк.Checked = True Then
            Exit Sub
        End If

ТаблоОТЧЁТ:
        ' Рстанции has already been moved above, so these positions use its updated coordinates.
        ' The order of the two sections matters.
        If Настр.ОТЧЁТсверхуРСт_тчк.Checked = True Then

            Отчёт.Left = Рстанции.Left
            Отчёт.Top = Рстанции.Top - Отчёт.Height

        ElseIf Настр.ОТЧЁТслеваРСт_тчк.Checked = True Then

            Отчёт.Left = Рстанции.Left - Отчёт.Width
            Отчёт.Top = Рстанции.Top + Рстанции.Height - Отчёт.Height


        ElseIf Настр.ОТЧЁТсправаРСт_тчк.Checked = True Then

            Отчёт.Left = Рстанции.Left + Рстанции.Width
            Отчёт.Top = Рстанции.Top + Рстанции.Height - Отчёт.Height

        ElseIf Настр.ОТЧЁТснизуРСт_тчк.Checked = True Then
            Отчёт.Left = Рстанции.Left
            Отчёт.Top = Рстанции.Top + Рстанции.Height

        End If

    End Sub

#End Region

#Region "Пользователи"
    ''' <summary>
    ''' A new user invalidates the current channel state. Start and Stop stay disabled until the
    ''' refresh that is triggered here.
    ''' </summary>
    Private Sub User_нисп_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles User_нисп.SelectedIndexChanged
        Top_lbl.Text = " " & User_нисп.Text
        StopControl_Bttn.Enabled = False
        StartControl_Bttn.Enabled = False
        ChnlName_lbl.Text = "Нажмите кн. Обновить"
        ChnlName_lbl.ForeColor = Color.DarkOrange
        ' The refresh handler is called directly with this event's sender and arguments.
        Refresh_Bttn_Click(sender, e)
        Focuss.Focus()
    End Sub

#Region "Кнопка Логин ЭЛ КЛК"
    Private Sub ЭлКлк_Л_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ЭлКлк_Л.Click
        ' The VisibleChanged handler below makes the delete button follow this toggle.
        User_нисп.Visible = Not User_нисп.Visible
    End Sub
#End Region

    ''' <summary>
    ''' Rebuilding on each click picks up user folders created or removed outside the program.
    ''' Clearing Items also drops the current selection.
    ''' </summary>
    Private Sub User_нисп_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles User_нисп.MouseClick
        ЗаполняемСписокПользователей()
    End Sub

    Private Sub Удалить_польз_кн_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Удалить_польз_кн.Click

        Dim Ответ As MsgBoxResult

        ' Captured first because rebuilding the list and reselecting changes User_нисп.Text before
        ' the success message is shown.
        Dim СтарыйПользователь As String = User_нисп.Text


        Ответ = MsgBox("Удалить пользователя  " & User_нисп.Text & "?", MsgBoxStyle.YesNo)

        If Ответ = MsgBoxResult.Yes Then


            If Not Directory.Exists(Application.StartupPath & "\Пользователи\" & User_нисп.Text) Then

                MsgBox("Папки пользователя    " & User_нисп.Text & vbCrLf & "не существует." & vbCrLf & vbCrLf & "Возможно, папка этого пользователя уже была удалена вручную.")
                ЗаполняемСписокПользователей()
                ' Setting SelectedIndex raises SelectedIndexChanged and so a refresh. The count
                ' check avoids an out-of-range index on an empty list.
                If User_нисп.Items.Count > 0 Then User_нисп.SelectedIndex = 0

            Else

                Try

                    ' True deletes the folder with all its contents. Locked files make it throw,
                    ' which sends control to the Catch below.
                    Directory.Delete(Application.StartupPath & "\Пользователи\" & User_нисп.Text, True)
                    StartControl_Bttn.Enabled = False

                    ЗаполняемСписокПользователей()
                    If User_нисп.Items.Count > 0 Then User_нисп.SelectedIndex = 0

                    nChnl_lbl.Text = ""
                    ChnlName_lbl.Text = "Настройки пользователя"
                    ChnlName_lbl.ForeColor = Color.LimeGreen

                    Tablo1.Text = СтарыйПользователь & vbCrLf & "удалены УСПЕШНО." & vbCrLf & "Чтобы продолжить контроль," & vbCrLf & "выберите другого пользователя."
                    Tablo1.ForeColor = Color.LimeGreen
                    Tablo1.BringToFront()
                    Tablo1.Enabled = True
                    Tablo1.Visible = True


                    If User_нисп.Items.Count = 0 Then

                        MsgBox("Больше пользователей нет." & vbCrLf & "Чтобы контролировать р/станции, добавьте хотя бы одного пользователя.")
                        ' Leaves the Try block. Execution continues at the final Focus call.
                        Exit Try
                    End If


                Catch ex As Exception

                    ' The exception text is appended to the message, and the list is rebuilt so it
                    ' shows what is still on disk.
                    MsgBox("Настройки пользователя    " & СтарыйПользователь & vbCrLf & "удалить НЕ удалось." & vbCrLf & vbCrLf & "Возможно, папка этого пользователя недоступна, т.к." & vbCrLf & "её файл(ы) в данный момент используется какой-либо программой." & vbCrLf & vbCrLf & ex.Message)
                    ЗаполняемСписокПользователей()
                    If User_нисп.Items.Count > 0 Then User_нисп.SelectedIndex = 0
                End Try

            End If
        End If

        Focuss.Focus()
    End Sub


    ''' <summary>
    ''' Each subfolder name becomes one list entry, in the order GetDirectories returns them. If the
    ''' Пользователи folder does not exist, GetDirectories throws.
    ''' </summary>
    Private Sub ЗаполняемСписокПользователей()
        Dim UsName As String
        User_нисп.Items.Clear()

        For Each dir As String In Directory.GetDirectories(Application.StartupPath & "\Пользователи\", "*")
            UsName = IO.Path.GetFileName(dir)
            User_нисп.Items.Add(UsName)
        Next
    End Sub

    ''' <summary>
    ''' Handles both events so the delete button always matches the list's Enabled and Visible
    ''' state.
    ''' </summary>
    Private Sub User_нисп_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles User_нисп.VisibleChanged, User_нисп.EnabledChanged
        Удалить_польз_кн.Enabled = User_нисп.Enabled
        Удалить_польз_кн.Visible = User_нисп.Visible
    End Sub


#End Region

    Private Sub СостUSBмодема_lbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles СостUSBмодема_lbl.Click
        ' Color.ToString gives text such as "Color [Red]". The Contains test therefore also
        ' matches names like DarkRed or OrangeRed and calls Connect. Any other color calls
        ' ClosePort.
        If Настр.Port_CB.BackColor.ToString.Contains(("Red")) Or Настр.Port_CB.BackColor.ToString.Contains(("Tomato")) Then
            Настр.Connect_кн_Click(sender, e)
        Else

            Настр.ClosePort_кн_Click(sender, e)
        End If
    End Sub


    Private Sub ФормА_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
    End Sub

    Private Sub WhiteOn()

    End Sub

#Region "Таймеры"
    Private Sub сф_тмр_тк(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles сф_тмр.Tick

    End Sub

#End Region


#Region "НИЗ обявление Таблицы"

#End Region


End Class
