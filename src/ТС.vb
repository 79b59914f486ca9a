' Handles SMS and e-mail notifications for the Настр form: it loads each user's НастрСМС.ini and
' НастрEmail.ini into text boxes and grids, queries the MainSms service for balance, per-number
' price and operator, and sends messages through the MainSms gateway or a modem. ОбновитьСМС and
' ОбновитьEM are the refresh entry points: they reset colours, read the key=value lines, then
' refill the grid, and only after that run the service queries. The queries iterate the grid rows
' and use the project and key boxes, so that order matters. СохрНастрСМС and СохрНастрEM write
' files in the same layout the readers parse, with key=value lines followed by "•"-separated rows.
' ОтправитьСМС sends to ticked Tabl_СМС rows, then optionally to station owners in
' Рстанции.Табл_Рстанции, marking each row green or OrangeRed and logging through
' ЗаписьВотчёт.ЗаписатьВотчёт.
Imports MainSms
Imports System.Runtime.InteropServices
Imports System.Math
Imports System.IO

''' <summary>
''' The module declares no fields; all state it reads and changes lives in controls on Настр, ФормА
''' and Рстанции, so calls see each other's effects only through those controls.
''' </summary>
Module ТС

#Region "work with Email & SMS"

    ''' <summary>
    ''' Settings are read before the table and the table before the service calls, because Баланс,
    ''' СтоимостьСМС and ОператорИнфо use the project and key boxes and loop over the grid rows.
    ''' Setting Баланс_Л back to Gainsboro is what re-arms the low-balance alert.
    ''' </summary>
    Public Sub ОбновитьСМС()
        Настр.Табло_СМС.Text = ""
        Настр.Табло_СМС.ForeColor = Color.Gainsboro
        Настр.Баланс_Л.Text = "--"
        Настр.Баланс_Л.ForeColor = Color.Gainsboro
        Настр.СброситьЦветаСМС()
        ФромИНИ_СМС()
        ОбновитьТаблицуСМС()
        ' The DLL check comes after the grid is loaded, so without MainSms.dll the phone table is
        ' still shown and only the three service queries are skipped.
        If Not IO.File.Exists(Application.StartupPath + "\MainSms.dll") Then
            InformDLLnotFound("Нет условий для работы с СМС-сервисом")
            Exit Sub
        End If
        Баланс()
        СтоимостьСМС()
        ОператорИнфо()
        Настр.Tabl_СМС.ClearSelection()
    End Sub

    ''' <summary>
    ''' Same reset, read and fill sequence as the SMS side, but with no service calls, so it needs
    ''' no DLL check.
    ''' </summary>
    Public Sub ОбновитьEM()
        Настр.Табло_Em.Text = ""
        Настр.Табло_Em.ForeColor = Color.Gainsboro
        Настр.СброситьЦветаEM()
        ФромИНИ_EM()
        ОбновитьТаблицуEM()
        Настр.Tabl_EM.ClearSelection()
    End Sub

    ''' <summary>
    ''' Writes the balance into Баланс_Л and picks its colour. The label text, not a variable, holds
    ''' the value that the threshold tests parse.
    ''' </summary>
    Public Sub Баланс()
        If Not IO.File.Exists(Application.StartupPath + "\MainSms.dll") Then
            InformDLLnotFound("Нет условий для работы с СМС-сервисом")
            Exit Sub
        End If
        Dim Bal As MainSms.ResponseBalance
        Dim ObjSMS As MainSms.Mainsms

        ' A fresh client is built from the current box texts on every call, so edited credentials
        ' take effect without a reload.
        ObjSMS = New MainSms.Mainsms(Настр.Проект_ТБ.Text, Настр.КлючПроекта_ТБ.Text)
        ' The balance request sits before the Try, so only failures while reading the response and
        ' updating the labels reach the Catch below.
        Bal = ObjSMS.balance  'проверка баланса
        Try
            ' Any status other than the literal "success" shows Bal.message. Traces: 0 or -3 gives
            ' OrangeRed and the top-up notice; 12 gives LimeGreen; 18 with СМСбаланс_V unticked
            ' skips the alert branch, fails the "<= 0" test and also ends LimeGreen.
            If Bal.status = "success" Then
                Настр.Баланс_Л.Text = Bal.balance.ToString
                ' With СМСбаланс_V ticked, a balance strictly between 16 and 20 turns the label
                ' orange and sends the alert with its own text. 17.5 triggers it, while 16 and 20
                ' do not. ОтправитьСМС calls Баланс again after each send: the orange label marks
                ' the alert as sent, so it goes out once until ОбновитьСМС resets the colour.
                If Настр.СМСбаланс_V.Checked AndAlso (Double.Parse(Настр.Баланс_Л.Text) > 16 And Double.Parse(Настр.Баланс_Л.Text) < 20) Then
                    If Настр.Баланс_Л.ForeColor <> Color.Orange Then
                        Настр.Баланс_Л.ForeColor = Color.Orange
                        ОтправитьСМС("Ваш баланс на СМС-сервисе " & Настр.Баланс_Л.Text & " руб.")
                    End If
                ElseIf Double.Parse(Настр.Баланс_Л.Text) <= 0 Then
                    Настр.Табло_СМС.Text = "Необходимо пополнить баланс"
                    Настр.Табло_СМС.ForeColor = Color.OrangeRed
                    Настр.Баланс_Л.ForeColor = Color.OrangeRed
                Else
                    Настр.Баланс_Л.ForeColor = Color.LimeGreen
                End If
            Else
                Настр.Табло_СМС.Text = Bal.message
                Настр.Табло_СМС.ForeColor = Color.OrangeRed
            End If

        Catch ex As Exception
            ФормА.Tablo1.Text = "Ошибка проверки баланса:" & vbNewLine & Bal.message
            ФормА.Tablo1.ForeColor = Color.OrangeRed
            ФормА.Tablo1.BringToFront()
            ФормА.Tablo1.Enabled = True
            ФормА.Tablo1.Visible = True
            Настр.Табло_СМС.Text = Bal.message
            Настр.Табло_СМС.ForeColor = Color.OrangeRed
            ' HH:mm:ss stamp for the report line, built with the same pattern every Catch in this
            ' module uses.
            Dim ВремяПросмотра As String
            ВремяПросмотра = Format(Now.Hour, "00") + ":" + Format(Now.Minute, "00") + ":" + Format(Now.Second, "00")
            ЗаписьВотчёт.ЗаписатьВотчёт(ВремяПросмотра + "            Ошибка проверки баланса: " + Bal.message)
        End Try
        Настр.Руб_Л.Left = Настр.Баланс_Л.Left + Настр.Баланс_Л.Width + 2
    End Sub

    ''' <summary>
    ''' Fills the Стоимость column with one price request per phone row. Each row's result is shown
    ''' independently, and the status board keeps the last failure text.
    ''' </summary>
    Private Sub СтоимостьСМС()
        If Not IO.File.Exists(Application.StartupPath + "\MainSms.dll") Then
            InformDLLnotFound("Нет условий для работы с СМС-сервисом")
            Exit Sub
        End If
        Dim PriceSMS As MainSms.ResponsePrice
        Dim ObjSMS As MainSms.Mainsms

        ObjSMS = New MainSms.Mainsms(Настр.Проект_ТБ.Text, Настр.КлючПроекта_ТБ.Text)
        ' Int16 keeps the counter within 32767, so grids are expected to stay well under that
        ' size.
        Dim I As Int16 = 0
        For I = 0 To Настр.Tabl_СМС.Rows.Count - 1
            ' A cell holding Nothing compares equal to "" in this late-bound test, so blank rows
            ' are skipped and the ToString on the next line never sees Nothing.
            If Настр.Tabl_СМС.Item("Nтелефона", I).Value <> "" Then
                ' Rows containing "=" are the ones ОбновитьТаблицуСМС fills with their own text in
                ' every column. Skipping them keeps that text in Стоимость from being overwritten
                ' with a price.
                If Настр.Tabl_СМС.Item("Nтелефона", I).Value.ToString.Contains("=") Then Continue For
                ' The request runs outside the Try, so only handling of the response is guarded.
                PriceSMS = ObjSMS.price(Настр.Tabl_СМС.Item("Nтелефона", I).Value, "Запрос стоимости отправки сообщения на указанные номера") 'проверка стоимости отправки сообщения на конкретный номер
                Try
                    ' On success the price is shown in green. Otherwise the cell shows "??" in
                    ' OrangeRed, and the status board is set for every failing row, leaving the
                    ' last failure visible.
                    If PriceSMS.status = "success" Then
                        Настр.Tabl_СМС.Item("Стоимость", I).Value = PriceSMS.price
                        Настр.Tabl_СМС.Item("Стоимость", I).Style.ForeColor = Color.Green
                    Else
                        Настр.Табло_СМС.Text = "Проверить стоимость отправки СМС НЕ УДАЛОСЬ"
                        Настр.Табло_СМС.ForeColor = Color.OrangeRed
                        Настр.Tabl_СМС.Item("Стоимость", I).Value = "??"
                        Настр.Tabl_СМС.Item("Стоимость", I).Style.ForeColor = Color.OrangeRed
                    End If
                Catch ex As Exception
                    ФормА.Tablo1.Text = "Ошибка определения" & vbNewLine &
                        "стоимости отправки СМС" & vbNewLine & PriceSMS.message
                    ФормА.Tablo1.ForeColor = Color.OrangeRed
                    ФормА.Tablo1.BringToFront()
                    ФормА.Tablo1.Enabled = True
                    ФормА.Tablo1.Visible = True
                    Настр.Табло_СМС.Text = "Ошибка определения стоимости отправки СМС" & vbNewLine & PriceSMS.message
                    Настр.Табло_СМС.ForeColor = Color.OrangeRed
                    Dim ВремяПросмотра As String
                    ВремяПросмотра = Format(Now.Hour, "00") + ":" + Format(Now.Minute, "00") + ":" + Format(Now.Second, "00")
                    ЗаписьВотчёт.ЗаписатьВотчёт(ВремяПросмотра + "            Ошибка определения стоимости отправки СМС: " + PriceSMS.message)
                End Try
            End If
        Next
    End Sub

    ''' <summary>
    ''' Fills ОператорСС and Регион for each phone row from the service's number info, with the same
    ''' row filtering as СтоимостьСМС.
    ''' </summary>
    Private Sub ОператорИнфо()
        If Not IO.File.Exists(Application.StartupPath + "\MainSms.dll") Then
            InformDLLnotFound("Нет условий для работы с СМС-сервисом")
            Exit Sub
        End If
        Dim Info As MainSms.ResponseInfo
        Dim ObjSMS As MainSms.Mainsms

        ObjSMS = New MainSms.Mainsms(Настр.Проект_ТБ.Text, Настр.КлючПроекта_ТБ.Text)
        Dim I As Int16 = 0
        For I = 0 To Настр.Tabl_СМС.Rows.Count - 1
            If Настр.Tabl_СМС.Item("Nтелефона", I).Value <> "" Then
                If Настр.Tabl_СМС.Item("Nтелефона", I).Value.ToString.Contains("=") Then Continue For
                ' One info request per row, passing the raw cell value.
                Info = ObjSMS.info(Настр.Tabl_СМС.Item("Nтелефона", I).Value)
                Try
                    If Info.status = "success" Then
                        ' Each entry in Info.info writes the same two cells, so if several entries
                        ' come back the last one remains.
                        For Each ИнфоНомера As PhoneInfo In Info.info
                            Настр.Tabl_СМС.Item("ОператорСС", I).Value = ИнфоНомера.name
                            Настр.Tabl_СМС.Item("ОператорСС", I).Style.ForeColor = Color.Green
                            Настр.Tabl_СМС.Item("Регион", I).Value = ИнфоНомера.region
                            Настр.Tabl_СМС.Item("Регион", I).Style.ForeColor = Color.Green
                        Next
                    Else
                        Настр.Табло_СМС.Text = Info.message
                        Настр.Табло_СМС.ForeColor = Color.OrangeRed

                        Настр.Tabl_СМС.Item("ОператорСС", I).Value = "НЕ ОПРЕДЕЛЁН"
                        Настр.Tabl_СМС.Item("ОператорСС", I).Style.ForeColor = Color.OrangeRed
                        Настр.Tabl_СМС.Item("Регион", I).Value = "НЕ ОПРЕДЕЛЁН"
                        Настр.Tabl_СМС.Item("Регион", I).Style.ForeColor = Color.OrangeRed
                    End If
                Catch ex As Exception
                    ФормА.Tablo1.Text = "Ошибка определения оператора СС" & vbNewLine & Info.message
                    ФормА.Tablo1.ForeColor = Color.OrangeRed
                    ФормА.Tablo1.BringToFront()
                    ФормА.Tablo1.Enabled = True
                    ФормА.Tablo1.Visible = True
                    Настр.Табло_СМС.Text = "Ошибка определения оператора СС" & vbNewLine & Info.message
                    Настр.Табло_СМС.ForeColor = Color.OrangeRed
                    Dim ВремяПросмотра As String
                    ВремяПросмотра = Format(Now.Hour, "00") + ":" + Format(Now.Minute, "00") + ":" + Format(Now.Second, "00")
                    ЗаписьВотчёт.ЗаписатьВотчёт(ВремяПросмотра + "            Ошибка определения оператора СС: " + Info.message)
                End Try
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sends ТекстСообщ, or the manual text, to every ticked Tabl_СМС row, then, if enabled, a
    ''' per-station fault text to owners in Табл_Рстанции. The gateway is used when Шлюз_тчк is
    ''' checked, otherwise Настр.SendCMCmodem.
    ''' </summary>
    Public Sub ОтправитьСМС(ТекстСообщ As String)

        ' The DLL is required only for the gateway. With the modem selected, a missing DLL does
        ' not stop the call here.
        If Настр.Шлюз_тчк.Checked And Not IO.File.Exists(Application.StartupPath + "\MainSms.dll") Then
            InformDLLnotFound("Нет условий для работы с СМС-сервисом")
            Exit Sub
        End If
        Dim I As Int16
        Dim Nphone As String
        Dim ObjSMS As MainSms.Mainsms
        Dim TimeStamp As String
        Dim ФИО As String = ""
        ' The four thresholds are parsed as Byte before anything is sent and outside any Try. A
        ' box holding "abc" or "300" throws out of this Sub, and no message goes out.
        Dim smsZv_k1 As Byte = Byte.Parse(Настр.смс1зв_нисп.Text)
        Dim smsZv_k2 As Byte = Byte.Parse(Настр.смс2зв_нисп.Text)
        Dim smsFn_k1 As Byte = Byte.Parse(Настр.смс1Fn_нисп.Text)
        Dim smsFn_k2 As Byte = Byte.Parse(Настр.смс2Fn_нисп.Text)
        ' HH:mm with no seconds, taken once, so every send and log line of one call carries the
        ' same stamp.
        TimeStamp = Format(Now.Hour, "00") + ":" + Format(Now.Minute, "00")

        ObjSMS = New MainSms.Mainsms(Настр.Проект_ТБ.Text, Настр.КлючПроекта_ТБ.Text)
        Nphone = ""
        Dim ТекстДляВладельца As String
        Dim RespSend As MainSms.ResponseSend
        Dim RespSendРстанции As MainSms.ResponseSend
        Настр.СброситьЦветаСМС()

        ' When Настр.СМСвручную is true the argument is discarded in favour of ТекстСМС_ТБ. The
        ' text is then trimmed and line breaks become spaces, so "Alarm" CR LF "L" becomes "Alarm
        ' L" with two spaces, because CR and LF are each replaced separately.
        If Настр.СМСвручную Then
            ТекстСообщ = Настр.ТекстСМС_ТБ.Text
        End If

        ТекстСообщ = Trim(ТекстСообщ)
        ТекстСообщ = Replace(ТекстСообщ, "            ", " ")
        ТекстСообщ = Replace(ТекстСообщ, vbCr, " ")
        ТекстСообщ = Replace(ТекстСообщ, vbLf, " ")
        ТекстСообщ = Replace(ТекстСообщ, vbCrLf, " ")
        ТекстСообщ = Replace(ТекстСообщ, vbNewLine, " ")

        ' The modem port is opened at most once per call, before the loop, using the port name
        ' chosen in Port_CB.
        If Настр.Модем_тчк.Checked Then
            If Настр.SMSport.IsOpen = False Then
                Dim ComPort As String = Настр.Port_CB.Text
                Настр.Connectt(ComPort)
            End If
        End If

        ' ТекстДляВладельца is the text for Tabl_СМС recipients. It also collapses runs of four
        ' spaces, so eight spaces become two, while ТекстСообщ keeps them for logging.
        I = 0
        ТекстДляВладельца = Replace(ТекстСообщ, "            ", " ")
        ТекстДляВладельца = Replace(ТекстДляВладельца, "    ", " ")
        ' Every row, ticked or not, is first reset to dark grey on light yellow, which clears
        ' green and OrangeRed marks left by a previous call.
        For I = 0 To Настр.Tabl_СМС.Rows.Count - 1
            Настр.Tabl_СМС.Item("Nтелефона", I).Style.ForeColor = Color.FromArgb(64, 64, 64)
            Настр.Tabl_СМС.Item("Получатель", I).Style.ForeColor = Color.FromArgb(64, 64, 64)
            Настр.Tabl_СМС.Item("Nтелефона", I).Style.BackColor = Color.LightGoldenrodYellow
            Настр.Tabl_СМС.Item("Получатель", I).Style.BackColor = Color.LightGoldenrodYellow
            ' The Try wraps the whole row, so a failure on one recipient is shown and logged and
            ' the loop moves on to the next row.
            Try
                ' A cell holding Nothing converts to False here, so only explicitly ticked rows
                ' are processed.
                If Настр.Tabl_СМС.Item("V", I).Value = True Then
                    ' "=" rows are skipped as in the price lookup. A ticked row whose phone cell
                    ' holds Nothing throws on ToString here and lands in the row-level Catch.
                    If Настр.Tabl_СМС.Item("Nтелефона", I).Value.ToString.Contains("=") Or
                        Trim(Настр.Tabl_СМС.Item("Nтелефона", I).Value.ToString = "") Then Continue For
                    ФИО = Trim(Настр.Tabl_СМС.Item("Получатель", I).Value)
                    ' Nphone is normalised only for the checks below and for the modem path. The
                    ' gateway call further down passes the raw cell text.
                    Nphone = Настр.Tabl_СМС.Item("Nтелефона", I).Value
                    Nphone = Trim(Nphone)

                    'Проверка NumberPhone
                    Nphone = Replace(Nphone, "+7", "8")
                    Nphone = Replace(Nphone, "+ 7", "8")
                    ' Trace: "+7 912-345 67_89" becomes "8 912-345 67_89" after the prefix swap,
                    ' then "89123456789" once dashes, underscores and spaces are removed.
                    Nphone = Replace(Nphone, "-", "")
                    Nphone = Replace(Nphone, "_", "")
                    Nphone = Replace(Nphone, " ", "")
                    ' Any string VB can read as a number passes, so this rejects only numbers with
                    ' other symbols left in, for example parentheses or letters.
                    If Not IsNumeric(Nphone) Then
                        Настр.Табло_СМС.Text = "Номер телефона не является числом"
                        Настр.Табло_СМС.ForeColor = Color.OrangeRed
                        ЗаписьВотчёт.ЗаписатьВотчёт(ТекстСообщ & " " & ФИО & " СМС НЕ отправлено, т.к. номер телефона не является числом.")
                        Continue For
                    End If
                    ' Fewer than four characters after normalisation is rejected: "112" fails and
                    ' "1122" passes. This message goes to Настр.Tablo rather than Табло_СМС.
                    If Nphone.Length < 4 Then
                        Настр.Tablo.Text = "Номер телефона" & vbNewLine & Nphone & vbNewLine & "слишком короткий." & vbNewLine & "Отправка СМС невозможна."
                        Настр.Tablo.ForeColor = Color.OrangeRed
                        ЗаписьВотчёт.ЗаписатьВотчёт(ТекстСообщ & " " & ФИО & " СМС НЕ отправлено, т.к. номер телефона лишком короткий.")
                        Continue For
                    End If
                    ' The empty-text check is inside the loop, so an empty message is logged once
                    ' for each ticked recipient.
                    If ТекстСообщ = "" Then
                        Настр.Табло_СМС.Text = "Сообщение пустое"
                        Настр.Табло_СМС.ForeColor = Color.OrangeRed
                        ЗаписьВотчёт.ЗаписатьВотчёт(ТекстСообщ & " " & ФИО & " СМС НЕ отправлено, т.к. сообщение пустое.")
                        Continue For
                    End If

                    ' The gateway branch re-runs Баланс after every send, which can itself send
                    ' the low-balance alert once. The modem branch hands the normalised number and
                    ' row index to Настр.SendCMCmodem.
                    If Настр.Шлюз_тчк.Checked Then
                        ' Arguments are the project name from Проект_ТБ, the raw phone cell value
                        ' and the collapsed text.
                        RespSend = ObjSMS.send(Настр.Проект_ТБ.Text, Настр.Tabl_СМС.Item("Nтелефона", I).Value, ТекстДляВладельца)
                        Try
                            ' Success paints the phone and name cells green, and any other status
                            ' paints them OrangeRed. Both use light text, so the outcome of each
                            ' row stays visible after the loop.
                            If RespSend.status = "success" Then
                                Настр.Tabl_СМС.Item("Nтелефона", I).Style.BackColor = Color.Green
                                Настр.Tabl_СМС.Item("Получатель", I).Style.BackColor = Color.Green
                                Настр.Tabl_СМС.Item("Nтелефона", I).Style.ForeColor = Color.Gainsboro
                                Настр.Tabl_СМС.Item("Получатель", I).Style.ForeColor = Color.Gainsboro

                                ' Automatic sends log the text and recipient as they are; manual
                                ' sends add the HH:mm stamp and the separator gap and say so in
                                ' the message.
                                If Настр.СМСвручную = False Then
                                    ЗаписьВотчёт.ЗаписатьВотчёт(ТекстСообщ + " " + Настр.Tabl_СМС.Item("Получатель", I).Value + " СМС отправлено")
                                Else
                                    ТекстСообщ = Replace(ТекстСообщ, "            ", " ")
                                    ЗаписьВотчёт.ЗаписатьВотчёт(TimeStamp + "            " + ТекстСообщ + " " + Настр.Tabl_СМС.Item("Получатель", I).Value + " СМС отправлено вручную")
                                End If
                            Else
                                Настр.Tabl_СМС.Item("Nтелефона", I).Style.BackColor = Color.OrangeRed
                                Настр.Tabl_СМС.Item("Получатель", I).Style.BackColor = Color.OrangeRed
                                Настр.Tabl_СМС.Item("Nтелефона", I).Style.ForeColor = Color.Gainsboro
                                Настр.Tabl_СМС.Item("Получатель", I).Style.ForeColor = Color.Gainsboro

                                If Настр.СМСвручную = False Then
                                    ЗаписьВотчёт.ЗаписатьВотчёт(ТекстСообщ + " " + Настр.Tabl_СМС.Item("Получатель", I).Value + " СМС НЕ отправлено")
                                Else
                                    ТекстСообщ = Replace(ТекстСообщ, "            ", " ")
                                    ЗаписьВотчёт.ЗаписатьВотчёт(TimeStamp + "            " + ТекстСообщ + " " + Настр.Tabl_СМС.Item("Получатель", I).Value + " СМС отправить НЕ УДАЛОСЬ")
                                End If

                            End If
                        Catch ex As Exception
                            ФормА.Tablo1.Text = "Ошибка отправки СМС" & vbNewLine &
                                RespSend.message
                            ФормА.Tablo1.ForeColor = Color.OrangeRed
                            ФормА.Tablo1.BringToFront()
                            ФормА.Tablo1.Enabled = True
                            ФормА.Tablo1.Visible = True
                            Настр.Табло_СМС.Text = "Ошибка отправки СМС" & vbNewLine & RespSend.message
                            Настр.Табло_СМС.ForeColor = Color.OrangeRed
                            ТекстСообщ = Replace(ТекстСообщ, "            ", " ")
                            ЗаписьВотчёт.ЗаписатьВотчёт(TimeStamp + "            " + ТекстСообщ + " " +
                                                        Настр.Tabl_СМС.Item("Получатель", I).Value + " владельцу программы СМС отправить НЕ УДАЛОСЬ: " + RespSend.message)
                        End Try

                        Баланс()
                    Else
                        Настр.SendCMCmodem(TimeStamp, I, Nphone, ФИО, ТекстДляВладельца)
                    End If
                End If
            Catch ex As Exception
                ФормА.Tablo1.Text = "Ошибка отправки СМС" & vbNewLine & "владельцу программы" & vbNewLine & ТекстДляВладельца
                ФормА.Tablo1.ForeColor = Color.OrangeRed
                ФормА.Tablo1.BringToFront()
                ФормА.Tablo1.Enabled = True
                ФормА.Tablo1.Visible = True
                Настр.Табло_СМС.Text = "Ошибка отправки СМС владельцу программы" & vbNewLine & ТекстДляВладельца
                Настр.Табло_СМС.ForeColor = Color.OrangeRed
                ТекстСообщ = Replace(ТекстСообщ, "            ", " ")
                ЗаписьВотчёт.ЗаписатьВотчёт(TimeStamp + "            " + ТекстСообщ + " " + Настр.Tabl_СМС.Item("Получатель", I).Value + " Ошибка отправки СМС владельцу программы")
            End Try
        Next

        ' The second pass runs whenever СМС_владельцам_V is ticked, whatever happened in the first
        ' pass. ТекстСообщ is rebuilt here for each station.
        If Настр.СМС_владельцам_V.Checked Then
            '' СМС владельцам радиостанций
            I = 0
            ' Cells are reset to the neutral colours first, as in the first pass.
            For I = 0 To Рстанции.Табл_Рстанции.Rows.Count - 1
                Рстанции.Табл_Рстанции.Item("Nтелефона", I).Style.ForeColor = Color.FromArgb(64, 64, 64)
                Рстанции.Табл_Рстанции.Item("Получатель", I).Style.ForeColor = Color.FromArgb(64, 64, 64)
                Рстанции.Табл_Рстанции.Item("Nтелефона", I).Style.BackColor = Color.LightGoldenrodYellow
                Рстанции.Табл_Рстанции.Item("Получатель", I).Style.BackColor = Color.LightGoldenrodYellow
                Try
                    ' The match is by equality, not "at least": with sound thresholds 3 and 5, LL
                    ' = 4 sends nothing and LL = 5 sends. And evaluates every cell, so a Nothing
                    ' cell is compared as well, and any exception goes to this row's Catch.
                    If Рстанции.Табл_Рстанции.Item("V_SMS", I).Value = True And
                        (Рстанции.Табл_Рстанции.Item("LL", I).Value = smsZv_k1 Or Рстанции.Табл_Рстанции.Item("LL", I).Value = smsZv_k2 Or
                         Рстанции.Табл_Рстанции.Item("RR", I).Value = smsZv_k1 Or Рстанции.Табл_Рстанции.Item("RR", I).Value = smsZv_k2 Or
                         Рстанции.Табл_Рстанции.Item("Fn", I).Value = smsFn_k1 Or Рстанции.Табл_Рстанции.Item("Fn", I).Value = smsFn_k2) Then
                        ' Same "=" skip and Nothing handling as for Tabl_СМС rows.
                        If Рстанции.Табл_Рстанции.Item("Nтелефона", I).Value.ToString.Contains("=") Or
                        Trim(Рстанции.Табл_Рстанции.Item("Nтелефона", I).Value.ToString = "") Then Continue For
                        ФИО = Trim(Рстанции.Табл_Рстанции.Item("Получатель", I).Value)
                        Nphone = Рстанции.Табл_Рстанции.Item("Nтелефона", I).Value
                        Nphone = Trim(Nphone)

                        'Проверка NumberPhone
                        Nphone = Replace(Nphone, "+7", "8")
                        Nphone = Replace(Nphone, "+ 7", "8")
                        Nphone = Replace(Nphone, "-", "")
                        Nphone = Replace(Nphone, "_", "")
                        Nphone = Replace(Nphone, " ", "")
                        ' The same number normalisation and checks as in the first pass, repeated
                        ' for the owners table.
                        If Not IsNumeric(Nphone) Then
                            Настр.Табло_СМС.Text = "Номер телефона не является числом"
                            Настр.Табло_СМС.ForeColor = Color.OrangeRed
                            ЗаписьВотчёт.ЗаписатьВотчёт(ТекстСообщ & " " & ФИО & " СМС НЕ отправлено, т.к. номер телефона не является числом.")
                            Continue For
                        End If
                        If Nphone.Length < 4 Then
                            Настр.Tablo.Text = "Номер телефона" & vbNewLine & Nphone & vbNewLine & "слишком короткий." & vbNewLine & "Отправка СМС невозможна."
                            Настр.Tablo.ForeColor = Color.OrangeRed
                            ЗаписьВотчёт.ЗаписатьВотчёт(ТекстСообщ & " " & ФИО & " СМС НЕ отправлено, т.к. номер телефона лишком короткий.")
                            Continue For
                        End If
                        ' ТекстСообщ is overwritten below, so from the second matching row on,
                        ' this test sees the text built for the previous station, not the original
                        ' argument.
                        If ТекстСообщ = "" Then
                            Настр.Табло_СМС.Text = "Сообщение пустое"
                            Настр.Табло_СМС.ForeColor = Color.OrangeRed
                            ЗаписьВотчёт.ЗаписатьВотчёт(ТекстСообщ & " " & ФИО & " СМС НЕ отправлено, т.к. сообщение пустое.")
                            Continue For
                        End If
                        ТекстСообщ = ""
                        ' Trace with TimeStamp "14:05", station "Ст1" and LL = 3 matching: "14:05
                        ' Ст1: нет звука L 3 раз". If RR also matches, its sentence replaces the L
                        ' one because it is assigned, not appended.
                        If Рстанции.Табл_Рстанции.Item("LL", I).Value.ToString = smsZv_k1 Or Рстанции.Табл_Рстанции.Item("LL", I).Value.ToString = smsZv_k2 Then
                            ТекстСообщ = TimeStamp & " " & Рстанции.Табл_Рстанции.Item("Рстанция", I).Value.ToString & ": нет звука L " & Рстанции.Табл_Рстанции.Item("LL", I).Value.ToString & " раз"
                        End If
                        If Рстанции.Табл_Рстанции.Item("RR", I).Value.ToString = smsZv_k1 Or Рстанции.Табл_Рстанции.Item("RR", I).Value.ToString = smsZv_k2 Then
                            ТекстСообщ = TimeStamp & " " & Рстанции.Табл_Рстанции.Item("Рстанция", I).Value.ToString & ": нет звука R " & Рстанции.Табл_Рстанции.Item("RR", I).Value.ToString & " раз"
                        End If

                        ' An Fn match either starts the text or is appended with "; нет Fn n раз",
                        ' so "L" (or "R") and Fn can appear together, but never "L" and "R".
                        If Рстанции.Табл_Рстанции.Item("Fn", I).Value.ToString = smsFn_k1 Or Рстанции.Табл_Рстанции.Item("Fn", I).Value.ToString = smsFn_k2 Then
                            If ТекстСообщ = "" Then
                                ТекстСообщ = TimeStamp & " " & Рстанции.Табл_Рстанции.Item("Рстанция", I).Value.ToString & ": нет Fn " & Рстанции.Табл_Рстанции.Item("Fn", I).Value.ToString & " раз"
                            Else
                                ТекстСообщ = ТекстСообщ & "; нет Fn " & Рстанции.Табл_Рстанции.Item("Fn", I).Value.ToString & " раз"
                            End If
                        End If

                        If Настр.Шлюз_тчк.Checked Then
                            ' Owners receive the per-station text built above, not
                            ' ТекстДляВладельца.
                            RespSendРстанции = ObjSMS.send(Настр.Проект_ТБ.Text, Рстанции.Табл_Рстанции.Item("Nтелефона", I).Value, ТекстСообщ)
                            Try
                                ' Same colouring and logging as for Tabl_СМС rows, applied to the
                                ' owners table.
                                If RespSendРстанции.status = "success" Then
                                    Рстанции.Табл_Рстанции.Item("Nтелефона", I).Style.BackColor = Color.Green
                                    Рстанции.Табл_Рстанции.Item("Получатель", I).Style.BackColor = Color.Green
                                    Рстанции.Табл_Рстанции.Item("Nтелефона", I).Style.ForeColor = Color.Gainsboro
                                    Рстанции.Табл_Рстанции.Item("Получатель", I).Style.ForeColor = Color.Gainsboro

                                    If Настр.СМСвручную = False Then
                                        ЗаписьВотчёт.ЗаписатьВотчёт(ТекстСообщ + " " + Рстанции.Табл_Рстанции.Item("Получатель", I).Value + " СМС отправлено")
                                    Else
                                        ТекстСообщ = Replace(ТекстСообщ, "            ", " ")
                                        ЗаписьВотчёт.ЗаписатьВотчёт(TimeStamp + "            " + ТекстСообщ + " " + Рстанции.Табл_Рстанции.Item("Получатель", I).Value + " СМС отправлено вручную")
                                    End If
                                Else
                                    Рстанции.Табл_Рстанции.Item("Nтелефона", I).Style.BackColor = Color.OrangeRed
                                    Рстанции.Табл_Рстанции.Item("Получатель", I).Style.BackColor = Color.OrangeRed
                                    Рстанции.Табл_Рстанции.Item("Nтелефона", I).Style.ForeColor = Color.Gainsboro
                                    Рстанции.Табл_Рстанции.Item("Получатель", I).Style.ForeColor = Color.Gainsboro

                                    If Настр.СМСвручную = False Then
                                        ЗаписьВотчёт.ЗаписатьВотчёт(ТекстСообщ + " " + Рстанции.Табл_Рстанции.Item("Получатель", I).Value + " СМС НЕ отправлено")
                                    Else
                                        ТекстСообщ = Replace(ТекстСообщ, "            ", " ")
                                        ЗаписьВотчёт.ЗаписатьВотчёт(TimeStamp + "            " + ТекстСообщ + " " + Рстанции.Табл_Рстанции.Item("Получатель", I).Value + " СМС отправить НЕ УДАЛОСЬ")
                                    End If

                                End If
                            Catch ex As Exception
                                ФормА.Tablo1.Text = "Ошибка отправки СМС" & vbNewLine &
                                    "владельцам р/станций." & vbNewLine & ТекстДляВладельца
                                ФормА.Tablo1.ForeColor = Color.OrangeRed
                                ФормА.Tablo1.BringToFront()
                                ФормА.Tablo1.Enabled = True
                                ФормА.Tablo1.Visible = True
                                Настр.Табло_СМС.Text = "Ошибка отправки СМС владельцам р/станций." & vbNewLine & ТекстДляВладельца
                                Настр.Табло_СМС.ForeColor = Color.OrangeRed
                                ТекстСообщ = Replace(ТекстСообщ, "            ", " ")
                                ЗаписьВотчёт.ЗаписатьВотчёт(TimeStamp + "            " + ТекстСообщ + " " + Рстанции.Табл_Рстанции.Item("Получатель", I).Value + " Ошибка отправки СМС: " + RespSendРстанции.message)
                            End Try
                            Баланс()
                        Else
                            Настр.SendCMCmodem(TimeStamp, I, Nphone, ФИО, ТекстСообщ)
                            ' On the modem path each owner send is followed by
                            ' PLRs.Play_wait_ГРОМКО with "SOUNDs" and "Vshick". The gateway path
                            ' calls Баланс instead.
                            PLRs.Play_wait_ГРОМКО("SOUNDs", "Vshick")
                        End If
                    End If
                Catch ex As Exception
                    ФормА.Tablo1.Text = "Ошибка отправки СМС" & vbNewLine &
                        "владельцам р/станций." & vbNewLine & ТекстДляВладельца
                    ФормА.Tablo1.ForeColor = Color.OrangeRed
                    ФормА.Tablo1.BringToFront()
                    ФормА.Tablo1.Enabled = True
                    ФормА.Tablo1.Visible = True
                    Настр.Табло_СМС.Text = "Ошибка отправки СМС владельцам р/станций." & vbNewLine & ТекстДляВладельца
                    Настр.Табло_СМС.ForeColor = Color.OrangeRed
                    ТекстСообщ = Replace(ТекстСообщ, "            ", " ")
                    ЗаписьВотчёт.ЗаписатьВотчёт(TimeStamp + "            " + ТекстСообщ + " " + Рстанции.Табл_Рстанции.Item("Получатель", I).Value + " Ошибка отправки СМС.")
                End Try
            Next
        End If

    End Sub

    ''' <summary>
    ''' Shows the message on Табло_СМС in OrangeRed and logs it with an HH:mm:ss stamp and the same
    ''' separator gap as other report lines.
    ''' </summary>
    Private Sub InformDLLnotFound(ByVal Сообщение As String)
        Настр.Табло_СМС.Text = Сообщение
        Настр.Табло_СМС.ForeColor = Color.OrangeRed
        ЗаписьВотчёт.ЗаписатьВотчёт(Format(Now.Hour, "00") + ":" + Format(Now.Minute, "00") + ":" + Format(Now.Second, "00") + "            " & Сообщение)
    End Sub
    ''' <summary>
    ''' Writes the SMS settings file that ФромИНИ_СМС and ОбновитьТаблицуСМС read back: key=value
    ''' lines, a blank line, then one "phone•name•True|False" line per row.
    ''' </summary>
    Public Sub СохрНастрСМС()
        ' Declared outside the loop and recomputed for each saved row.
        Dim ПодПротокол As Boolean
        Dim NumRow As Integer
        Try
            ' File number 11 is fixed and shared with СохрНастрEM. Closing it first keeps a handle
            ' left open from before from blocking FileOpen, and Output mode truncates any old
            ' file.
            FileClose(11)
            FileOpen(11, Application.StartupPath + "\Пользователи\" + ФормА.User_нисп.Text + "\НастрСМС.ini", OpenMode.Output)
            ' Project and key are written only when longer than two characters after trimming.
            ' With "ab", no line is written, and the next ФромИНИ_СМС leaves the box unchanged.
            If Trim(Настр.Проект_ТБ.Text).Length > 2 Then PrintLine(11, "Проект=" & Настр.Проект_ТБ.Text)
            If Trim(Настр.КлючПроекта_ТБ.Text).Length > 2 Then PrintLine(11, "Ключ проекта=" & Настр.КлючПроекта_ТБ.Text)
            PrintLine(11, "Текст сообщения=" & Настр.ТекстСМС_ТБ.Text)

            PrintLine(11, "")

            ' Stops one short of the last grid row.
            For NumRow = 0 To (Настр.Tabl_СМС.Rows.Count - 2)
                ' Both phone and name must be non-empty. "=" rows pass because the loader copies
                ' their text into Получатель, so they survive a save and reload.
                If Настр.Tabl_СМС.Item("Nтелефона", NumRow).Value <> "" And Настр.Tabl_СМС.Item("Получатель", NumRow).Value <> "" Then
                    ' A ticked cell saves "True", and an unticked or empty cell saves "False". The
                    ' loader ticks only on the exact text "True".
                    If Настр.Tabl_СМС.Item("V", NumRow).Value = True Then ПодПротокол = True
                    If Настр.Tabl_СМС.Item("V", NumRow).Value = False Or
                        Настр.Tabl_СМС.Item("V", NumRow).Value = Nothing Then ПодПротокол = False
                    PrintLine(11, Настр.Tabl_СМС.Item("Nтелефона", NumRow).Value + "•" +
                              Настр.Tabl_СМС.Item("Получатель", NumRow).Value + "•" +
                              ПодПротокол.ToString)
                End If
            Next
            ' The success notice replaces the board only if it was OrangeRed. Otherwise the board
            ' is left as it was.
            If Настр.Табло_СМС.ForeColor = Color.OrangeRed Then
                Настр.Табло_СМС.Text = "Сохранено УСПЕШНО!"
                Настр.Табло_СМС.ForeColor = Color.LimeGreen
            End If
        Catch ex As Exception
            Настр.Табло_СМС.Text = "Ошибка сохранения данных по СМС-уведомлениям"
            Настр.Табло_СМС.ForeColor = Color.OrangeRed
        End Try
        ' Closing again after the Try frees number 11 on both the success and the error path.
        FileClose(11)
    End Sub
    ''' <summary>
    ''' Writes the mail settings file read by ФромИНИ_EM and ОбновитьТаблицуEM. If any of the five
    ''' fields is blank, it writes nothing and leaves the existing file in place.
    ''' </summary>
    Public Sub СохрНастрEM()
        If Trim(Настр.Порт.Text) = "" Or Trim(Настр.ИмяСервера.Text) = "" Or Trim(Настр.ИмяУчЗаписи.Text) = "" Or
            Trim(Настр.ОтКого.Text) = "" Or Trim(Настр.Пароль.Text) = "" Then
            Настр.Табло_Em.Text = "Не все поля заполнены."
            Настр.Табло_Em.ForeColor = Color.OrangeRed
            Exit Sub
        End If
        Dim ПодПротокол As Boolean
        Dim NumRow As Integer
        Try
            FileClose(11)
            ' Output mode replaces the whole file, so the five key lines and the rows are always
            ' written together.
            FileOpen(11, Application.StartupPath + "\Пользователи\" + ФормА.User_нисп.Text + "\НастрEmail.ini", OpenMode.Output)
            PrintLine(11, "Порт=" & Настр.Порт.Text)
            PrintLine(11, "ИмяСервера=" & Настр.ИмяСервера.Text)
            PrintLine(11, "ИмяУчЗаписи=" & Настр.ИмяУчЗаписи.Text)
            PrintLine(11, "ОтКого=" & Настр.ОтКого.Text)
            PrintLine(11, "Пароль=" & Настр.Пароль.Text)
            PrintLine(11, "")

            ' Same one-short row range and flag rule as the SMS save, but the row layout is name
            ' first, then address.
            For NumRow = 0 To (Настр.Tabl_EM.Rows.Count - 2)
                If Настр.Tabl_EM.Item("ИмяПолучателя", NumRow).Value <> "" And Настр.Tabl_EM.Item("ЭлПочта", NumRow).Value <> "" Then
                    If Настр.Tabl_EM.Item("V_EM", NumRow).Value = True Then ПодПротокол = True
                    If Настр.Tabl_EM.Item("V_EM", NumRow).Value = False Or
                        Настр.Tabl_EM.Item("V_EM", NumRow).Value = Nothing Then ПодПротокол = False
                    PrintLine(11, Настр.Tabl_EM.Item("ИмяПолучателя", NumRow).Value + "•" +
                              Настр.Tabl_EM.Item("ЭлПочта", NumRow).Value + "•" +
                              ПодПротокол.ToString)
                End If
            Next
            If Настр.Табло_Em.ForeColor = Color.OrangeRed Then
                Настр.Табло_Em.Text = "Сохранено УСПЕШНО!"
                Настр.Табло_Em.ForeColor = Color.LimeGreen
            End If
        Catch ex As Exception
            Настр.Табло_Em.Text = "Ошибка сохранения данных по E-mail-уведомлениям"
            Настр.Табло_Em.ForeColor = Color.OrangeRed
        End Try
        FileClose(11)
    End Sub

    ''' <summary>
    ''' Rebuilds Tabl_СМС from the "•" lines of НастрСМС.ini. Key=value and blank lines carry no "•"
    ''' and are ignored.
    ''' </summary>
    Public Sub ОбновитьТаблицуСМС()
        Dim lines() As String = New String(1) {}
        Dim lineread As String
        Dim filena As String = Application.StartupPath + "\Пользователи\" + ФормА.User_нисп.Text + "\НастрСМС.ini"
        ' Rows were cleared first, so the row added for the n-th "•" line sits at index М = n - 1.
        Dim М As Int16 = 0
        Dim filenum As Byte = CByte(FreeFile())
        Настр.Tabl_СМС.Rows.Clear()

        ' The grid is cleared before this check, so a missing file leaves it empty, after a
        ' message box.
        If Not File.Exists(filena) Then
            MessageBox.Show("Файла настроек таблицы номеров телефонов" & vbNewLine & filena & vbNewLine &
                "не существует." & vbNewLine & "Таблица номеров телефонов будет пуста.", Application.ProductName)
            Exit Sub
        End If

        FileClose(filenum)
        Try
            FileOpen(filenum, filena, OpenMode.Input)
            While Not EOF(filenum)
                lineread = LineInput(filenum)
                If lineread.Contains("•") Then
                    ' The line needs at least two "•". With only one, lines(2) does not exist, the
                    ' index error ends reading in the Catch, and the row just added keeps its
                    ' phone and name with V unset.
                    lines = lineread.Split("•")
                    Настр.Tabl_СМС.Rows.Add()
                    Настр.Tabl_СМС.Item("Nтелефона", М).Value = lines(0)
                    Настр.Tabl_СМС.Item("Получатель", М).Value = lines(1)
                    ' Only the exact text "True" ticks the row, matching what Boolean.ToString
                    ' writes on save. "true" reads as unticked.
                    If lines(2) = "True" Then
                        Настр.Tabl_СМС.Item("V", М).Value = True
                    Else
                        Настр.Tabl_СМС.Item("V", М).Value = False
                    End If
                    ' An "=" row has its phone text copied into Получатель, ОператорСС, Регион and
                    ' Стоимость and is unticked, which is why the price, info and send loops skip
                    ' it.
                    If lines(0).Contains("=") Or lines(1).Contains("=") Then
                        Настр.Tabl_СМС.Item("Получатель", М).Value = Настр.Tabl_СМС.Item("Nтелефона", М).Value
                        Настр.Tabl_СМС.Item("V", М).Value = False
                        Настр.Tabl_СМС.Item("ОператорСС", М).Value = Настр.Tabl_СМС.Item("Nтелефона", М).Value
                        Настр.Tabl_СМС.Item("Регион", М).Value = Настр.Tabl_СМС.Item("Nтелефона", М).Value
                        Настр.Tabl_СМС.Item("Стоимость", М).Value = Настр.Tabl_СМС.Item("Nтелефона", М).Value
                    End If
                    М += 1
                End If
            End While
        Catch
            ' The file is closed on the error path here and again after the Try, so it is released
            ' either way.
            FileClose(filenum)
        End Try
        FileClose(filenum)

    End Sub

    ''' <summary>
    ''' Rebuilds Tabl_EM from НастрEmail.ini in the same way. Field 0 is the recipient name and
    ''' field 1 the address.
    ''' </summary>
    Public Sub ОбновитьТаблицуEM()
        Dim lines() As String = New String(1) {}
        Dim lineread As String
        Dim filena As String = Application.StartupPath + "\Пользователи\" + ФормА.User_нисп.Text + "\НастрEmail.ini"
        Dim М As Int16 = 0
        Dim filenum As Byte = CByte(FreeFile())
        Настр.Tabl_EM.Rows.Clear()

        If Not File.Exists(filena) Then
            MessageBox.Show("Файла настроек таблицы адресов эл.почты" & vbNewLine & filena & vbNewLine &
                "не существует." & vbNewLine & "Таблица адресов эл.почты будет пуста.", Application.ProductName)
            Exit Sub
        End If

        FileClose(filenum)
        Try
            FileOpen(filenum, filena, OpenMode.Input)

            While Not EOF(filenum)
                lineread = LineInput(filenum)
                If lineread.Contains("•") Then
                    lines = lineread.Split("•")
                    Настр.Tabl_EM.Rows.Add()
                    Настр.Tabl_EM.Item("ИмяПолучателя", М).Value = lines(0)
                    Настр.Tabl_EM.Item("ЭлПочта", М).Value = lines(1)
                    If lines(2) = "True" Then
                        Настр.Tabl_EM.Item("V_EM", М).Value = True
                    Else
                        Настр.Tabl_EM.Item("V_EM", М).Value = False
                    End If
                    ' For "=" rows the name is kept and its text is also put into ЭлПочта, and the
                    ' row is unticked.
                    If lines(0).Contains("=") Or lines(1).Contains("=") Then
                        Настр.Tabl_EM.Item("ИмяПолучателя", М).Value = Настр.Tabl_EM.Item("ИмяПолучателя", М).Value
                        Настр.Tabl_EM.Item("ЭлПочта", М).Value = Настр.Tabl_EM.Item("ИмяПолучателя", М).Value
                        Настр.Tabl_EM.Item("V_EM", М).Value = False
                    End If
                    М += 1
                End If
            End While
        Catch
            FileClose(filenum)
        End Try
        FileClose(filenum)

    End Sub
    ''' <summary>
    ''' Reads only the Проект and Ключ проекта lines. The message line, table rows and unknown keys
    ''' are ignored, and a missing file leaves both boxes unchanged.
    ''' </summary>
    Public Sub ФромИНИ_СМС() 'как только запустилась программа - функция берёт данные из "НастрСМС.ini"
        Dim lines() As String = New String(1) {}
        Dim lineread As String
        Dim filena As String = Application.StartupPath + "\Пользователи\" + ФормА.User_нисп.Text + "\НастрСМС.ini"
        Dim filenum As Byte = CByte(FreeFile())

        If Not File.Exists(filena) Then
            MessageBox.Show("Файла INI настроек СМС-уведомлений" & vbNewLine & filena & vbNewLine &
            "не существует." & vbNewLine & "СМС-уведомления будут настроены по умолчанию.", Application.ProductName)
            Exit Sub
        End If

        FileClose(filenum)
        Try
            FileOpen(filenum, filena, OpenMode.Input)
            While Not EOF(filenum)
                lineread = LineInput(filenum)
                ' Everything after the first "=" is the value, so "Ключ проекта=ab=cd" yields
                ' "ab=cd". lines(1) is read only after a prefix match, which guarantees that an "="
                ' is present.
                lines = lineread.Split(New Char() {"="c}, 2)
                ' Prefixes include "=", so "Ключ проекта=" cannot match "Проект=" and each key
                ' fills only its own box. A repeated key leaves the last value.
                If lineread.StartsWith("Проект=") Then Настр.Проект_ТБ.Text = lines(1)
                If lineread.StartsWith("Ключ проекта=") Then Настр.КлючПроекта_ТБ.Text = lines(1)
            End While
        Catch
            FileClose(filenum)
        End Try
        FileClose(filenum)
    End Sub
    ''' <summary>
    ''' Fills the five mail boxes from key=value lines. Any key not present keeps the box's current
    ''' text.
    ''' </summary>
    Public Sub ФромИНИ_EM() 'как только запустилась программа - функция берёт данные из "НастрEmail.ini"
        Dim lines() As String = New String(1) {}
        Dim lineread As String
        Dim filena As String = Application.StartupPath + "\Пользователи\" + ФормА.User_нисп.Text + "\НастрEmail.ini"
        Dim filenum As Byte = CByte(FreeFile())

        If Not File.Exists(filena) Then
            MessageBox.Show("Файла INI настроек E-mail-уведомлений" & vbNewLine & filena & vbNewLine &
            "не существует." & vbNewLine & "E-mail-уведомления будут настроены по умолчанию.", Application.ProductName)
            Exit Sub
        End If

        FileClose(filenum)
        Try
            FileOpen(filenum, filena, OpenMode.Input)
            While Not EOF(filenum)
                lineread = LineInput(filenum)
                ' The same split at the first "=" applies to every mail value, including the password.
                lines = lineread.Split(New Char() {"="c}, 2)
                ' The StartsWith prefixes mirror exactly the lines СохрНастрEM writes, so renaming
                ' a key requires changing both places.
                If lineread.StartsWith("Порт=") Then Настр.Порт.Text = lines(1)
                If lineread.StartsWith("ИмяСервера=") Then Настр.ИмяСервера.Text = lines(1)
                If lineread.StartsWith("ИмяУчЗаписи=") Then Настр.ИмяУчЗаписи.Text = lines(1)
                If lineread.StartsWith("ОтКого=") Then Настр.ОтКого.Text = lines(1)
                If lineread.StartsWith("Пароль=") Then Настр.Пароль.Text = lines(1)
            End While
        Catch
            FileClose(filenum)
        End Try
        FileClose(filenum)
    End Sub
#End Region


    ''' <summary>
    ''' Closes ФормА and does nothing else.
    ''' </summary>
    Public Sub Vigvam()
        ФормА.Close()
    End Sub

End Module
