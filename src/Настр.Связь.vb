Imports System.IO
Imports System.IO.Ports
Imports System.Net.Mail

''' <summary>
''' Настр: общие настройки (Nastr.ini), закладки СМС, E-mail и USB-модема.
''' </summary>
Partial Public Class Настр
    Inherits System.Windows.Forms.Form

#Region "Общие настройки"
    Public Sub Focus_Out()
        Focuss.Focus()
    End Sub

    Public Sub ObnovitObshNastr_Bttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ObnovitObshNastr_Bttn.Click
        NastrFromINI()
        ФормА.ФормА_LocationChanged(sender, e)
        Focus_Out()
    End Sub

    ''' <summary>
    ''' Записывает Nastr.ini текущего пользователя со всеми ключами, которые читает NastrFromINI.
    ''' </summary>
    Private Sub SaveObshNastr_Bttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveNastr_Bttn.Click
        Dim Папка As String = Application.StartupPath & "\Пользователи\" & ФормА.User_нисп.Text
        Dim Строки() As String = {
            "Top=" & Me.Top, "Left=" & Me.Left, "Ширина формы=" & Me.Width,
            "Возобновлять контроль р/станций после восстановления вещания=" & ВозобновлЗвукОповещ_V.Checked,
            "Хранить записи=" & HranitZapisi_CB.Text, "Всплывать при авариях=" & Vsplivat_V.Checked,
            "Пикать при ПРЕДВ. сработке=" & PicPredv_V.Checked, "Подавать сигнал Тревога=" & Подавать_сигнал_Тревога_V.Checked,
            "АвтоОбновлТаблОтчёта=" & АвтоОбновлТаблОтчёта_V.Checked, "Включать контроль при открытии программы=" & Автостарт_V.Checked,
            "Включать громкую прослушку при открытии программы=" & ГрПрослПриОткрПрогр_V.Checked,
            "РСсверху=" & РСсверху_тчк.Checked, "РСслева=" & РСслева_тчк.Checked, "РСсправа=" & РСсправа_тчк.Checked,
            "РСснизу=" & РСснизу_тчк.Checked, "РСнеприлипать=" & РСнеприлипать_тчк.Checked,
            "ОТЧЁТсверху=" & ОТЧЁТсверху_тчк.Checked, "ОТЧЁТслева=" & ОТЧЁТслева_тчк.Checked, "ОТЧЁТсправа=" & ОТЧЁТсправа_тчк.Checked,
            "ОТЧЁТснизу=" & ОТЧЁТснизу_тчк.Checked, "ОТЧЁТнеприлипать=" & ОТЧЁТнеприлипать_тчк.Checked,
            "ОТЧЁТсверхуРСт=" & ОТЧЁТсверхуРСт_тчк.Checked, "ОТЧЁТслеваРСт=" & ОТЧЁТслеваРСт_тчк.Checked,
            "ОТЧЁТсправаРСт=" & ОТЧЁТсправаРСт_тчк.Checked, "ОТЧЁТснизуРСт=" & ОТЧЁТснизуРСт_тчк.Checked,
            "ОТЧЁТнеприлипатьРСт=" & ОТЧЁТнеприлипатьРСт_тчк.Checked,
            "Антенна1=" & Ant1_t4k.Checked, "Антенна2=" & Ant2_t4k.Checked,
            "Защищать окна от выхода за пределы экрана=" & ЗащитаОтВыходаЗаЭкран_V.Checked,
            "Автопрослушка_на_каждой_нисп=" & Автопрослушка_на_каждой_нисп.Text, "Циклов_автопрослушки_нисп=" & Циклов_автопрослушки_нисп.Text,
            "Длитть_автопросл_1станции_нисп=" & Длитть_автопросл_1станции_нисп.Text,
            "Контролировать Fn=" & ContrFn_V.Checked, "Автопоиск источника Fn при запуске контроля=" & АвтопоискИстFn_V.Checked,
            "Показывать отчёт при запуске программы=" & ПоказыватьОтчёт_V.Checked,
            "Показывать список радиостанций при запуске программы=" & ПоказыватьРстанции_V.Checked,
            "ПолеOKFn=" & FnHwndList_Lb.SelectedItem,
            "Уровень отсутствия звука=" & YrovenNetZvyka_CB.Text, "Интервал LR=" & Int_LR_CB.Text, "Кол-во отчётов=" & Отчётов_CB.Text,
            "Отправлять СМС 1 при ЗВ=" & смс1зв_нисп.Text, "Отправлять СМС 2 при ЗВ=" & смс2зв_нисп.Text,
            "Отправлять СМС 1 при Fn=" & смс1Fn_нисп.Text, "Отправлять СМС 2 при Fn=" & смс2Fn_нисп.Text,
            "Сработок по ЗВУКУ до тревоги ДНЁМ=" & СработокЗВ_ДНЁМ_нисп.Text, "Сработок по ЗВУКУ до тревоги НОЧЬЮ=" & СработокЗВ_НОЧЬЮ_нисп.Text,
            "Сработок по Fn до тревоги ДНЁМ=" & СработокFn_ДНЁМ_нисп.Text, "Сработок по Fn до тревоги НОЧЬЮ=" & СработокFn_НОЧЬЮ_нисп.Text,
            "InDevice=" & InDevice_LB.SelectedIndex, "OutDevice=" & OutDevice_LB.SelectedIndex,
            "Instance Behold=" & Instance_CB.Text, "Папка с программой Behold=" & BeholdPyt_TB.Text, "Список радиостанций=" & ListName_TB.Text,
            "Проверок_Fn_за_1_цикл_опроса_CB=" & Проверок_Fn_за_1_цикл_опроса_CB.Text,
            "Громкость_lbl=" & Громкость_lbl.Text, "Движок_гр.Top=" & Движок_гр.Top,
            "Отправлять СМС с=" & СМС_С_Нисп.Text, "Отправлять СМС по=" & СМС_По_Нисп.Text,
            "СМС если нет Fn=" & СМСнетFn_V.Checked, "СМС если нет звука=" & СМСнетЗВ_V.Checked,
            "СМС о восстановлении Fn=" & СМСвосстFn_V.Checked, "СМС о восстановлении звука=" & СМСвосстЗВ_V.Checked,
            "СМС о необх-ти пополнить баланс=" & СМСбаланс_V.Checked, "СМС о работоспособности программы=" & СМСотчётОК_V.Checked,
            "Периодичность отчёта о работоспособности программы=" & СМСотчётОК_СВ.Text,
            "Полное СМС=" & Full_CMC_T4k.Checked, "Короткое СМС=" & Short_CMC_T4k.Checked,
            "Отправлять СМС-уведомления владельцам радиостанций=" & СМС_владельцам_V.Checked,
            "Поток=" & Potok_CB.Text, "Порт=" & Port_CB.Text, "Транслитерировать=" & Transliter_V.Checked,
            "Показывать подсказки=" & Podskazki_V.Checked, "Шлюз•=" & Шлюз_тчк.Checked, "Модем•=" & Модем_тчк.Checked,
            "Пауза между отправками СМС=" & ПаузаМеждуСМС_нисп.Text,
            "Отправлять E-mail с=" & EM_С_Нисп.Text, "Отправлять E-mail по=" & EM_По_Нисп.Text, "SSL=" & SSL_V.Checked,
            "E-mail если нет Fn=" & ЕМнетFn_V.Checked, "E-mail если нет звука=" & ЕМнетЗВ_V.Checked,
            "E-mail о восстановлении Fn=" & ЕМвосстFn_V.Checked, "E-mail о восстановлении звука=" & ЕМвосстЗВ_V.Checked,
            "Шрифт колонки Р/ст Name=" & Шрифт_кн.Font.Name, "Шрифт колонки Р/ст Size=" & Шрифт_кн.Font.Size}
        ' Итог показывает табло закладки, где нажали «Сохранить»: Fn — Tablo1, USB-модем — Tablo; на общей и автопрослушке табло нет.
        Dim Табло As Label = If(sender Is SohranitObshNastr1_Bttn, Tablo1, If(sender Is СохрНастрUSBmodem_Кн, Tablo, New Label))
        Dim F As Byte = FreeFile()
        Try
            If Not Directory.Exists(Папка) Then Directory.CreateDirectory(Папка)
            FileOpen(F, Папка & "\Nastr.ini", OpenMode.Output)
            For Each Стр As String In Строки
                PrintLine(F, Стр)
            Next
            Табло.Text = "Настройки сохранены"
            Табло.ForeColor = Color.LimeGreen
        Catch ex As Exception
            Табло.Text = "Ошибка сохранения настроек" & vbCrLf & ex.Message
            Табло.ForeColor = Color.OrangeRed
        End Try
        FileClose(F)
        Focus_Out()
    End Sub

    ''' <summary>
    ''' Удаляет файлы отчётов Отчёты\dd.MM.yyyy.txt старше числа дней в HranitZapisi_CB ("--" — хранить все).
    ''' </summary>
    Public Sub DelOldOt4eti()
        Dim Дней As Integer
        If Not Integer.TryParse(HranitZapisi_CB.Text, Дней) Then Exit Sub
        Dim Папка As String = Application.StartupPath & "\Отчёты\"
        If Not Directory.Exists(Папка) Then Exit Sub
        For Each Файл As String In Directory.GetFiles(Папка, "*.txt")
            Dim Дата As Date
            If Date.TryParseExact(Path.GetFileNameWithoutExtension(Файл), "dd.MM.yyyy", Nothing, Globalization.DateTimeStyles.None, Дата) AndAlso
               Дата < Today.AddDays(-Дней) Then
                Try
                    File.Delete(Файл)
                Catch
                End Try
            End If
        Next
    End Sub

    Public Sub YrovenNetZvyka_CB_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles YrovenNetZvyka_CB.SelectedIndexChanged
        ' The designer sets the list while the windows are still being made: the main window is
        ' updated once Настр exists (ФормА_Load calls this after Настр.Show).
        If Not IsHandleCreated Then Exit Sub
        ФормА.YrovenNetZvyka_CB_SelectedIndexChanged()
    End Sub

    Private Sub About_Bttn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles About_Bttn.Click, Opisanie_Bttn.Click
        About.Show()
        About.BringToFront()
        Focus_Out()
    End Sub

    Private Sub Фокус_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HranitZapisi_CB.SelectedIndexChanged, ОбщНастр.Click, Port_CB.SelectedIndexChanged, Potok_CB.SelectedIndexChanged, Знаков_Л.Click, ЗнаковEm_Л.Click
        Focus_Out()
    End Sub

    Private Sub Svernyt_Bttn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Svernyt0_Bttn.Click, Svernyt1_Bttn.Click, СвернутьАпрослуш_кн.Click, SvernytSMS_Bttn.Click, SvernytEM_Bttn.Click, SvernytUSB_Bttn.Click
        Focus_Out()
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub Табло_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tablo.Click, Табло_СМС.Click, Табло_Em.Click
        sender.Text = ""
        Focus_Out()
    End Sub

    Private Sub Настр_HotKeys(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control And e.Shift And e.KeyCode = Keys.D Then FormSize_Click(sender, e)
    End Sub
#End Region

#Region "СМС и E-mail"
    Public Sub СброситьЦветаСМС() Handles СброситьЦветаСМС_Кн.Click
        СброситьЦвета(Tabl_СМС, "Nтелефона", "Получатель")
    End Sub

    Public Sub СброситьЦветаEM() Handles СброситьЦветаEm_Кн.Click
        СброситьЦвета(Tabl_EM, "ИмяПолучателя", "ЭлПочта")
    End Sub

    Private Sub СброситьЦвета(ByVal Табл As DataGridView, ByVal ParamArray Колонки() As String)
        For I As Integer = 0 To Табл.Rows.Count - 1
            For Each К As String In Колонки
                Табл.Item(К, I).Style.ForeColor = Color.FromArgb(64, 64, 64)
                Табл.Item(К, I).Style.BackColor = Color.LightGoldenrodYellow
            Next
        Next
    End Sub

    Private Sub ClearTable_Bttn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearTableСМС_Bttn.Click, ClearTableEM_Bttn.Click
        If sender Is ClearTableСМС_Bttn Then Tabl_СМС.Rows.Clear() Else Tabl_EM.Rows.Clear()
        Focus_Out()
    End Sub

    Private Sub ТекстСМС_ТБ_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ТекстСМС_ТБ.TextChanged
        Знаков_Л.Text = Format(ТекстСМС_ТБ.Text.Length, "00") & "/70"
    End Sub

    Private Sub ТекстEM_ТБ_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ТекстEM_ТБ.TextChanged, ТемаEM_ТБ.TextChanged
        ЗнаковEm_Л.Text = (ТемаEM_ТБ.Text.Length + ТекстEM_ТБ.Text.Length).ToString
    End Sub

    ''' <summary>Первый щелчок стирает серую подсказку поля, и набранный текст светлый, как на этом тёмном фоне.</summary>
    Private Sub Подсказка_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ТекстСМС_ТБ.Click, ТемаEM_ТБ.Click, ТекстEM_ТБ.Click
        Dim Поле As TextBox = sender
        If Поле.ForeColor = Color.Gray Then
            Поле.Text = ""
            Поле.ForeColor = Color.LightGray
        End If
    End Sub

    ''' <summary>
    ''' Щелчок по птичке V засчитывается сразу, выделение снимается. Птичка меняется уже после CellClick,
    ''' поэтому правка принимается, когда щелчок обработан до конца.
    ''' </summary>
    Private Sub Tabl_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles Tabl_СМС.CellClick, Tabl_EM.CellClick
        Dim Табл As DataGridView = sender
        BeginInvoke(New MethodInvoker(Sub()
                                          Табл.CommitEdit(DataGridViewDataErrorContexts.Commit)
                                          Табл.ClearSelection()
                                      End Sub))
    End Sub

    Private Sub ОбновитьСМС_Кн_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ОбновитьСМС_Кн.Click
        ТС.ОбновитьСМС()
        Focus_Out()
    End Sub

    Private Sub Баланс_Л_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Баланс_Л.Click
        ТС.Баланс()
        Focus_Out()
    End Sub

    Private Sub СохрНастрСМС_Кн_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles СохрНастрСМС_Кн.Click
        ТС.СохрНастрСМС()
        Focus_Out()
    End Sub

    Private Sub ОтправитьСМС_Кн_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ОтправитьСМС_Кн.Click
        СМСвручную = True
        Try
            ТС.ОтправитьСМС(ТекстСМС_ТБ.Text)
        Finally
            СМСвручную = False
        End Try
        Focus_Out()
    End Sub

    Private Sub ОбновитьEM_Кн_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ОбновитьEM_Кн.Click
        ТС.ОбновитьEM()
        Focus_Out()
    End Sub

    Private Sub СохрНастрEM_Кн_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles СохрНастрEM_Кн.Click
        ТС.СохрНастрEM()
        Focus_Out()
    End Sub

    Private Sub ОтправитьEm_Кн_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ОтправитьEm_Кн.Click
        EMвручную = True
        Try
            Send_Em(ТемаEM_ТБ.Text, ТекстEM_ТБ.Text)
        Finally
            EMвручную = False
        End Try
        Focus_Out()
    End Sub

    ''' <summary>
    ''' Отправляет письмо каждому отмеченному получателю Tabl_EM через сервер закладки E-mail,
    ''' красит строку по итогу и пишет строку отчёта, как отправка СМС.
    ''' </summary>
    Public Sub Send_Em(ByVal Тема As String, ByVal Текст As String)
        Dim TimeStamp As String = Format(Now.Hour, "00") + ":" + Format(Now.Minute, "00")
        Dim ТемаОтчёта As String = Replace(Trim(Тема), "            ", " ")
        СброситьЦветаEM()
        For I As Integer = 0 To Tabl_EM.Rows.Count - 1
            If Tabl_EM.Item("V_EM", I).Value <> True Then Continue For
            Dim Имя As String = Trim(Tabl_EM.Item("ИмяПолучателя", I).Value)
            Dim Итог As String
            Try
                Using msg As New MailMessage(ОтКого.Text, Trim(Tabl_EM.Item("ЭлПочта", I).Value), Тема, Текст),
                      smtp As New SmtpClient(ИмяСервера.Text, CType(Порт.Text, Integer))
                    smtp.EnableSsl = SSL_V.Checked
                    smtp.Credentials = New System.Net.NetworkCredential(ИмяУчЗаписи.Text, Пароль.Text)
                    smtp.Send(msg)
                End Using
                Tabl_EM.Item("ИмяПолучателя", I).Style.BackColor = Color.Green
                Tabl_EM.Item("ЭлПочта", I).Style.BackColor = Color.Green
                Итог = If(EMвручную, " E-mail отправлен вручную", " E-mail отправлен")
            Catch ex As Exception
                Tabl_EM.Item("ИмяПолучателя", I).Style.BackColor = Color.OrangeRed
                Tabl_EM.Item("ЭлПочта", I).Style.BackColor = Color.OrangeRed
                Табло_Em.Text = "Ошибка отправки E-mail" & vbNewLine & ex.Message
                Табло_Em.ForeColor = Color.OrangeRed
                Итог = " E-mail отправить НЕ УДАЛОСЬ: " & ex.Message
            End Try
            Tabl_EM.Item("ИмяПолучателя", I).Style.ForeColor = Color.Gainsboro
            Tabl_EM.Item("ЭлПочта", I).Style.ForeColor = Color.Gainsboro
            If EMвручную Then
                ЗаписьВотчёт.ЗаписатьВотчёт(TimeStamp + "            " + ТемаОтчёта + " " + Имя + Итог)
            Else
                ЗаписьВотчёт.ЗаписатьВотчёт(ТемаОтчёта + " " + Имя + Итог)
            End If
        Next
    End Sub
#End Region

#Region "USB-модем"
    Private Sub RefreshPorts_bttn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RefreshPorts_bttn.Click
        Dim Неопрашиваемые As String = Application.StartupPath & "/НеопрашиваемыеПорты"
        Port_CB.Items.Clear()
        For Each Порт As String In SerialPort.GetPortNames()
            If Not File.Exists(Неопрашиваемые & "/" & Path.GetFileName(Порт)) Then Port_CB.Items.Add(Порт)
        Next
        Focus_Out()
    End Sub

    ''' <summary>
    ''' Открывает SMSport на порту с потоком из Potok_CB. Port_CB зелёный, если порт открыт, красный — если нет.
    ''' </summary>
    Public Sub Connectt(ByVal Порт As String)
        Try
            If SMSport.IsOpen Then SMSport.Close()
            SMSport.PortName = Порт
            SMSport.BaudRate = CType(Potok_CB.Text, Integer)
            SMSport.Open()
            Port_CB.BackColor = Color.Green
            Tablo.Text = "Порт " & Порт & " подключен"
            Tablo.ForeColor = Color.LimeGreen
        Catch ex As Exception
            Port_CB.BackColor = Color.Red
            Tablo.Text = "Порт " & Порт & " подключить НЕ УДАЛОСЬ" & vbCrLf & ex.Message
            Tablo.ForeColor = Color.OrangeRed
        End Try
    End Sub

    Public Sub Connect_кн_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Connect_кн.Click
        Connectt(Port_CB.Text)
        Focus_Out()
    End Sub

    Public Sub ClosePort_кн_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClosePort_кн.Click
        Try
            SMSport.Close()
        Catch
        End Try
        Port_CB.BackColor = Color.Red
        Focus_Out()
    End Sub

    Private Sub ОбновитьUSBmodem_Кн_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ОбновитьUSBmodem_Кн.Click
        NastrFromINI()
        Focus_Out()
    End Sub

    Private Sub СохрНастрUSBmodem_Кн_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles СохрНастрUSBmodem_Кн.Click
        SaveObshNastr_Bttn_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Отправляет одно СМС через модем командами AT в текстовом режиме (UCS2), красит строку получателя
    ''' (владельца программы в Tabl_СМС или владельца р/станции) и пишет строку отчёта.
    ''' </summary>
    Public Sub SendCMCmodem(ByVal TimeStamp As String, ByVal I As Int16, ByVal Nphone As String, ByVal ФИО As String, ByVal Текст As String)
        Dim Табл As DataGridView = Tabl_СМС
        If I >= Tabl_СМС.Rows.Count OrElse Trim(Tabl_СМС.Item("Получатель", I).Value) <> ФИО Then Табл = Рстанции.Табл_Рстанции
        Dim Отправлено As Boolean = False
        Try
            If Not SMSport.IsOpen Then Throw New IOException("Порт " & Port_CB.Text & " не подключен")
            Отправлено = МодемКоманда("AT+CMGF=1" & vbCr, "OK") AndAlso МодемКоманда("AT+CSCS=""UCS2""" & vbCr, "OK") AndAlso
                МодемКоманда("AT+CMGS=""" & UCS2(Nphone) & """" & vbCr, ">") AndAlso МодемКоманда(UCS2(If(Transliter_V.Checked, Транслит(Текст), Текст)) & Chr(26), "OK")
            If Not Отправлено Then Табло_СМС.Text = "Модем не принял СМС на номер " & Nphone
        Catch ex As Exception
            Табло_СМС.Text = "Ошибка отправки СМС через модем" & vbNewLine & ex.Message
        End Try
        Табл.Item("Nтелефона", I).Style.BackColor = If(Отправлено, Color.Green, Color.OrangeRed)
        Табл.Item("Получатель", I).Style.BackColor = If(Отправлено, Color.Green, Color.OrangeRed)
        Табл.Item("Nтелефона", I).Style.ForeColor = Color.Gainsboro
        Табл.Item("Получатель", I).Style.ForeColor = Color.Gainsboro
        If Not Отправлено Then Табло_СМС.ForeColor = Color.OrangeRed
        Текст = Replace(Текст, "            ", " ")
        If СМСвручную Then
            ЗаписьВотчёт.ЗаписатьВотчёт(TimeStamp + "            " + Текст + " " + ФИО + If(Отправлено, " СМС отправлено вручную", " СМС отправить НЕ УДАЛОСЬ"))
        Else
            ЗаписьВотчёт.ЗаписатьВотчёт(Текст + " " + ФИО + If(Отправлено, " СМС отправлено", " СМС НЕ отправлено"))
        End If
        Threading.Thread.Sleep(CInt(Val(ПаузаМеждуСМС_нисп.Text) * 1000))
    End Sub

    ''' <summary>Пишет команду в порт и ждёт (до 10 с) ответа Ждать; False при ERROR или без ответа.</summary>
    Private Function МодемКоманда(ByVal Команда As String, ByVal Ждать As String) As Boolean
        Dim Ответ As String = ""
        If SMSport.BytesToRead > 0 Then SMSport.ReadExisting()
        SMSport.Write(Команда)
        Dim Срок As Date = Now.AddSeconds(10)
        Do While Now < Срок
            Threading.Thread.Sleep(50)
            If SMSport.BytesToRead > 0 Then Ответ &= SMSport.ReadExisting()
            If Ответ.Contains("ERROR") Then Return False
            If Ответ.Contains(Ждать) Then Return True
        Loop
        Return False
    End Function

    ''' <summary>Русские буквы заменяются латинскими («Модем на связи» — «Modem na svyazi»), прочие знаки остаются.</summary>
    Private Function Транслит(ByVal Текст As String) As String
        Dim Рус() As String = Split("а б в г д е ё ж з и й к л м н о п р с т у ф х ц ч ш щ ъ ы ь э ю я")
        Dim Лат() As String = Split("a b v g d e e zh z i y k l m n o p r s t u f h ts ch sh sch "" y ' e yu ya")
        Dim Итог As New Text.StringBuilder
        For Each Буква As Char In Текст
            Dim Н As Integer = Array.IndexOf(Рус, Char.ToLower(Буква).ToString)
            If Н < 0 Then
                Итог.Append(Буква)
            ElseIf Char.IsUpper(Буква) Then
                Итог.Append(Char.ToUpper(Лат(Н)(0)) & Mid(Лат(Н), 2))
            Else
                Итог.Append(Лат(Н))
            End If
        Next
        Return Итог.ToString
    End Function

    Private Function UCS2(ByVal Текст As String) As String
        Dim Hex As New Text.StringBuilder
        For Each Буква As Char In Текст
            Hex.Append(AscW(Буква).ToString("X4"))
        Next
        Return Hex.ToString
    End Function
#End Region

End Class
