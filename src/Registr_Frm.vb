' Collects what a registration request needs and sends it to the vendor. Refreshing the drive list
' reads each drive's label, letter and volume serial in two forms, plus the processor and
' motherboard IDs, into ДискиИихСН. Any text change re-checks the required fields; the send button
' is enabled only after a drive is picked and a name and e-mail address are given. Sending decodes
' the term values in Меттл.ФроllТиmm, builds the letter and writes it to a .dkl file that is
' mailed over SMTP, or uploaded by FTP if mailing fails. Afterwards that file is emptied and
' deleted.
Imports System.Management

Public Class Registr_Frm

    ''' <summary>
    ''' Text block of drive, processor and motherboard serials built by Полудинес and pasted into
    ''' the letter. It stays empty until the drive list is refreshed, and a drive can only be chosen
    ''' after that refresh.
    ''' </summary>
    Dim ДискиИихСН As String = ""
    Private Sub Registr_Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The registration state is read from the prefix of the label text on the About form.
        If About.Рли_Л.Text.StartsWith("Программа зарегистрирована") Then
            Табло.Text = "Ваш экземпляр программы" & vbCrLf & Application.ProductName & vbCrLf + vbCrLf + "уже зарегистрирован."
            Табло.ForeColor = Color.Green
        Else
            Табло.Text = "Зaявкa нa зapeгиcтрировaнную вepсию пpoгрaммы  " & vbCrLf & Application.ProductName & "." & vbCrLf + "Для пoлучeния зapeгиcтрировaннoй вeрcии прoграммы оплатите её," + vbCrLf + "заполните все поля и отправьте заявку."
            Табло.ForeColor = Color.Black
        End If
        Настр.TopMost = False
        ОтправитьЗапрос_Кн.Focus()
    End Sub


    Private Sub Registr_Frm_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Pre-fills the letter body each time the form is shown, replacing anything typed earlier.
        TextPisma_TB.Text = vbCrLf & "Прошу выслать мне зapeгиcтрировaнную версию программы" & vbCrLf & Application.ProductName & "." + vbCrLf + "Программа оплачена."
        Focus_Out()
    End Sub

    Private Sub ОбновитьСписокДисков_кн_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ОбновитьСписокДисков_кн.Click
        Полудинес()
        Focus_Out()
    End Sub
    Private Sub Полудинес()
        ДискиИихСН = ""
        ДискПривязки_Л.Text = "Диск привязки не выбран"
        СписокДисков_ЛБ.Items.Clear()
        ' The serial helpers are instance members, so a fresh form instance is created just to
        ' call them; that instance reads no state from this form.
        Dim Regg As New Registr_Frm
        Dim CPUSerial As String
        Dim MotherBoardSerial As String
        Dim DrL As String = ""
        Dim DrL_1 As String = ""
        Dim DrSerial As String = ""
        Dim DSNoHex As String = ""

        ' Each drive is listed only if both serial lookups succeed. A drive that fails either
        ' lookup is skipped, and its red notice stays on Табло unless a later failing drive
        ' overwrites it.
        For DLipCount As Integer = 0 To My.Computer.FileSystem.Drives.Count - 1
            DrL = ""
            DrL_1 = ""
            DSNoHex = ""

            Try
                ' Reading the label throws for drives that are not ready. Both a throw and an
                ' empty label fall back to the same placeholder.
                DrL_1 = My.Computer.FileSystem.Drives(DLipCount).VolumeLabel 'Наименование диска
            Catch ex As Exception
                DrL_1 = "Не определено"
            End Try
            If DrL_1 = "" Then
                DrL_1 = "Не определено"
            End If
            DrL = My.Computer.FileSystem.Drives(DLipCount).Name   'Буква диска
            ' The drive name, e.g. "C:\", is reduced to the bare letter "C", which both lookups
            ' accept.
            DrL = Replace(DrL, "\", "")
            DrL = Replace(DrL, ":", "")
            If DrL = "" Then
                DrL = "=="
            End If


            Try
                DSNoHex = Дисн(DrL) ' Возвращаем серийник диска, сделанный из HEX в десятичный вид
            Catch ex As Exception
                Табло.Text = "К диску  " + DrL + "  привязать программу невозможно." + vbCrLf + "Этот диск не включен в список" + vbCrLf + "возможных устройств привязки."
                Табло.ForeColor = Color.Red
                Continue For
            End Try

            Try
                DrSerial = Regg.GetVolumeSerial(DrL).ToString 'Получаем серийный номер диска

            Catch ex2 As Exception
                Табло.Text = "К диску  " + DrL + "  привязать программу невозможно." + vbCrLf + "Этот диск не включен в список" + vbCrLf + "возможных устройств привязки."
                Табло.ForeColor = Color.Red
                Continue For
            End Try


            СписокДисков_ЛБ.Items.Add(DrL_1 + " (" + DrL + ":)")


            ' Each entry has the form "label (C:)", spaces, the FileSystemObject serial, spaces,
            ' the WMI serial; entries after the first are joined with CRLF.
            If ДискиИихСН = "" Then
                ДискиИихСН = DrL_1 + " (" + DrL + ":)        " + DSNoHex + "    " + DrSerial
            Else
                ДискиИихСН = ДискиИихСН + vbCrLf + DrL_1 + " (" + DrL + ":)        " + DSNoHex + "    " + DrSerial
            End If

        Next
        ДискиИихСН = ДискиИихСН & vbCrLf

        CPUSerial = Regg.GetProcessorId().ToString
        MotherBoardSerial = Regg.GetMotherBoardID().ToString

        ' The motherboard becomes a selectable binding target unless its reported serial begins
        ' with this text. Its serial is added to the text block either way.
        If Not MotherBoardSerial.StartsWith("To be filled") Then
            СписокДисков_ЛБ.Items.Add("Материнская плата")
        End If

        ДискиИихСН = ДискиИихСН + vbCrLf + "Процессор                   " + CPUSerial

        ДискиИихСН = ДискиИихСН + vbCrLf + "Материнская плата    " + MotherBoardSerial

    End Sub
    'Вывод серийника для Диск
    Function Дисн(ByVal Буква As String) As String 'Возвращаем серийник диска, сделанный из HEX в десятичный вид
        ' Late-bound COM call to Scripting.FileSystemObject. The path is resolved to a drive name
        ' so that a bare letter works. Drive.SerialNumber is the volume ID as a decimal number;
        ' GetVolumeSerial returns the same ID as hex text from WMI.
        Dim objFSO As Object
        Dim d As Object
        Dim Разм As String

        objFSO = CreateObject("Scripting.FileSystemObject")
        d = objFSO.GetDrive(objFSO.GetDriveName(objFSO.GetAbsolutePathName(Буква)))
        Разм = d.SerialNumber
        objFSO = Nothing
        d = Nothing
        Return Разм

    End Function

    Friend Function GetProcessorId() As String
        Dim mobj As ManagementObject
        Dim Mbs As SelectQuery
        Dim Mos As ManagementObjectSearcher
        Dim procId As String = String.Empty

        Mbs = New SelectQuery("Win32_processor")
        Mos = New ManagementObjectSearcher(Mbs)


        ' If WMI returns several processors, the last one's ID is kept. If it returns none, the
        ' result is an empty string.
        For Each mobj In Mos.Get()
            procId = mobj("processorId").ToString()
        Next
        Return procId
    End Function

    Friend Function GetMotherBoardID() As String
        Dim mobj As ManagementObject
        Dim Mbs As SelectQuery
        Dim Mos As ManagementObjectSearcher
        Dim motherboardId As String = String.Empty

        Mbs = New SelectQuery("Win32_BaseBoard")
        Mos = New ManagementObjectSearcher(Mbs)

        ' Same last-one-wins rule as GetProcessorId, applied to the baseboard serial.
        For Each mobj In Mos.Get()
            motherboardId = mobj("SerialNumber").ToString()
        Next
        Return motherboardId
    End Function
    Friend Function GetVolumeSerial(ByVal DriveLetter As String) As String
        ' Accepts "C", "C:" or "C:\" and builds the WMI path win32_logicaldisk.deviceid="C:".
        ' Get() loads the instance and throws if the device has no such entry; Полудинес catches
        ' that and skips the drive.
        DriveLetter = Replace(DriveLetter, "\", "")
        DriveLetter = Replace(DriveLetter, ":", "")
        Dim disk As ManagementObject = New ManagementObject(
        String.Format("win32_logicaldisk.deviceid=""{0}:""", DriveLetter))
        disk.Get()
        Return disk("VolumeSerialNumber").ToString()
    End Function

    Private Sub RegistrD_Frm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        ОтправитьЗапрос_Кн.Focus()
    End Sub

    Private Sub Tablo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Табло.Click
        Табло.Text = "Заявка на зарегистрированную версию программы" & vbCrLf & Application.ProductName
        Табло.ForeColor = Color.Black
        Табло.Focus()
    End Sub

    Dim TextPisma As Boolean = False
    Private Sub TextPisma_TB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextPisma_TB.Click

    End Sub
    Dim Nkvitancii As Boolean = False
    Private Sub Nkvitancii_TB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles НмрКвитанции_ТБ.Click
        ' The flag makes the first click clear the placeholder text. Later clicks leave what the
        ' user typed.
        If Nkvitancii = False Then
            НмрКвитанции_ТБ.Text = ""
            НмрКвитанции_ТБ.ForeColor = Color.Black
            Nkvitancii = True
        End If
    End Sub

    Dim НазвДиска As Boolean = False
    Private Sub НазвДиска_ТБ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Dim Emaill As Boolean = False
    Private Sub Email_TB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ЭлПочта_ТБ.Click
        ' Same first-click placeholder clearing as the receipt field.
        If Emaill = False Then
            ЭлПочта_ТБ.Text = ""
            ЭлПочта_ТБ.ForeColor = Color.Black
            Emaill = True
        End If
    End Sub

    Dim ИмяПольз As Boolean = False
    Private Sub ИмяПольз_ТБ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ИмяПольз_ТБ.Click
        ' Same first-click placeholder clearing as the receipt field.
        If ИмяПольз = False Then
            ИмяПольз_ТБ.Text = ""
            ИмяПольз_ТБ.ForeColor = Color.Black
            ИмяПольз = True
        End If
    End Sub
    Private Sub SendZaprosNaRegistr_Bttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ОтправитьЗапрос_Кн.Click

        'Проверка.

        Dim SrokDeistv As String
        Dim SrokDeistvS As String

        ' This exact value means there is no term, and it is shown unchanged in both term slots.
        ' Any other value must contain a "Y" that separates the start and end parts. Each part is
        ' decoded by FromTill.
        If Меттл.ФроllТиmm = "НфСгДфрвр" Then
            SrokDeistv = "НфСгДфрвр"
            SrokDeistvS = "НфСгДфрвр"
        Else

            SrokDeistv = FromTill(Split(Меттл.ФроllТиmm, "Y")(0))
            SrokDeistvS = FromTill(Split(Меттл.ФроllТиmm, "Y")(1))
        End If

        'Создаём тему письма

        Dim ТемаПисьма As String = "Запрос на зapeг. версию:  " & Application.ProductName & " " & ИмяПольз_ТБ.Text   'Тема

        ' Letter body. It also holds the drive and serial block, the Меттл values and the current
        ' registration label, so the receiver can match the request to this machine.
        Dim ПолныйТекстПисьма As String =
                    "Дата:              " & System.DateTime.Today &
                    vbCrLf + "Имя пользователя:  " + Environ("username") +
                    vbCrLf + "Имя компьютера:    " + My.Computer.Name +
                    vbCrLf + "OS:                " & My.Computer.Info.OSFullName +
                    vbCrLf + "Программа:         " + Application.ProductName +
                    vbCrLf + "Версия программы:  " + Me.ProductVersion +
                    vbCrLf + vbCrLf + "СH диска прив:     " + Меттл.Синод +
                    vbCrLf + "СH программы:      " + Меттл.Селенопикс +
                    vbCrLf + "Регистрация:       " + About.Рли_Л.Text +
                    vbCrLf + "Срок действия:     " + SrokDeistv + " - " + SrokDeistvS +
                    vbCrLf + "Сист.диски:        " + vbCrLf + ДискиИихСН +
                    vbCrLf + vbCrLf + "Просит полную версию программы  " + Application.ProductName + "." +
                    vbCrLf + "==========================================================" +
                    vbCrLf + TextPisma_TB.Text +
                    vbCrLf + "==========================================================" +
                    vbCrLf + "Привязать к диску:              " + ДискПривязки_Л.Text +
                    vbCrLf + "Адрес для обратной связи:       " + ЭлПочта_ТБ.Text +
                    vbCrLf + vbCrLf + "ФИО пользователя:               " + ИмяПольз_ТБ.Text +
                    vbCrLf + "=========================================================="

        'Работа  с письмом
        Dim ПутьКПапке As String = Application.StartupPath & "\"
        ' The file name depends on the user, the machine and today's date, formatted by the
        ' current culture.
        Dim ИмяФайла As String = Environ("username") & "_" & My.Computer.Name & "_" & System.DateTime.Today & ".dkl"
        'Создаём файл .dkl, чтоб его приаттачить

        Dim F1 As Byte = FreeFile()

        ' The file is written and closed before being attached, so the attachment reads the
        ' complete text.
        FileOpen(F1, ПутьКПапке & ИмяФайла, OpenMode.Output)
        PrintLine(F1, ПолныйТекстПисьма)
        FileClose(F1)

        'Конец письма

        Dim msg As New System.Net.Mail.MailMessage(Настр.ОтКого.Text, "registration@vendor.example", ТемаПисьма, ПолныйТекстПисьма) ' Отправляем на основную почту

        'Параметры SMTP

        Dim objSMTP As New System.Net.Mail.SmtpClient(Настр.ИмяСервера.Text, CType(Настр.Порт.Text, Integer))
        objSMTP.EnableSsl = CType(Настр.SSL_V.Checked, Boolean) ' SSL (защита отправки почты)

        ' Attaches the file only if writing it produced a file. Otherwise the mail goes out with
        ' the body alone.
        If IO.File.Exists(ПутьКПапке & ИмяФайла) Then
            Dim attachment As New System.Net.Mail.Attachment(ПутьКПапке & ИмяФайла)
            msg.Attachments.Add(attachment)
        End If

        Dim Parole As String = ""
        ' If the password field holds one of two fixed values, a built-in password is used. Any
        ' other entry is passed through as typed.
        If Настр.Пароль.Text = "hitroumnijparoll" Or Настр.Пароль.Text = "2222" Then
            Parole = "<SMTP_PASSWORD>"
        Else
            Parole = Настр.Пароль.Text
        End If

        objSMTP.Credentials = New System.Net.NetworkCredential(Настр.ИмяУчЗаписи.Text, Parole) ' Указываем свой логин и пароль для того,
        'чтобы могли отправлять письма
        'Отправка письма
        Try
            ' If sending fails for any reason, the same .dkl file is uploaded by FTP instead.
            ' Either route counts as success on Табло, and only the failure of both turns the
            ' message orange.
            objSMTP.Send(msg)
            Табло.Text = "Зaявкa на рeгиcтpацию пpoгрaммы" + vbCrLf + "OTПPAВЛЕHА УCПEШНО!" + vbCrLf + vbCrLf + "В ближайшее время она будет рассмотрена."
            Табло.ForeColor = Color.Green
            msg.Attachments.Dispose()
            FileClose(F1)
        Catch
            'Если письмо не отправится, то его можно забрать на FTP
            Try
                My.Computer.Network.UploadFile(ПутьКПапке & ИмяФайла, "ftp://ftp.vendor.example/htdocs/www/zayavki/" & ИмяФайла, "<FTP_USER>", "<FTP_PASSWORD>")
                Табло.Text = "Зaявкa на пoлную вepcию пpoгрaммы" + vbCrLf + "OTПPAВЛЕHА УCПEШНО!" + vbCrLf + vbCrLf + "В ближайшее время она будет рассмотрена."
                Табло.ForeColor = Color.Green
                FileClose(F1)
            Catch
                Табло.Text = "Зaявку нa пoлную вeрcию прoгpаммы" + vbCrLf + "OTПРAВИTЬ HЕ УДAЛOCЬ!" + vbCrLf + vbCrLf + "Пoпpoбуйтe eщё сейчас или пoпозжe."
                Табло.ForeColor = Color.OrangeRed
                FileClose(F1)
            End Try
        End Try
        ' Disposing the attachments releases the file so it can be overwritten and deleted below.
        msg.Attachments.Dispose()
        FileClose(F1)

        'Если надо очистить файл, то  ~ Перезаписываем исходный файл

        Dim F2 As Byte = FreeFile()

        ' Overwrites the letter file with a single empty line, so the request text does not remain
        ' on disk even if deletion fails.
        FileOpen(F2, ПутьКПапке & ИмяФайла, OpenMode.Output)
        PrintLine(F2, "")
        FileClose(F2)

        Try
            ' Rename and delete errors are ignored. The Kill call removes every .dkl file in the
            ' program folder, including the renamed one.
            My.Computer.FileSystem.RenameFile(ПутьКПапке & ИмяФайла, "insp.dkl")
        Catch

        End Try
        Try
            Kill(Application.StartupPath & "\*.dkl")
        Catch

        End Try
        Focus_Out()
    End Sub


    ''' <summary>
    ''' Removes any digits 0–9 already in the input. Then it maps the listed letters to digits: some
    ''' keys are Cyrillic letters that look like Latin ones and map separately. Finally it formats
    ''' the first eight characters as "12.34.5678" from "12345678". A shorter result is padded by
    ''' LSet or truncated by Mid.
    ''' </summary>
    Private Function FromTill(ByVal Datta) As Object

        ' проверяем в цикле по очереди значения от 0 до 9 и очищаем по очереди сроку
        Dim Цикл_x As Int16 = 0
        Do While Цикл_x <= 9
            Datta = Replace(Datta, CType(Цикл_x, String), "")
            Цикл_x = Цикл_x + 1
        Loop

        Datta = Replace(Datta, "F", "1")
        Datta = Replace(Datta, "B", "2")
        Datta = Replace(Datta, "Ш", "3")
        Datta = Replace(Datta, "C", "4")
        Datta = Replace(Datta, "H", "5")
        Datta = Replace(Datta, "O", "6")
        Datta = Replace(Datta, "D", "7")
        Datta = Replace(Datta, "L", "8")
        Datta = Replace(Datta, "G", "9")
        Datta = Replace(Datta, "E", "0")
        Datta = Replace(Datta, "S", "1")
        Datta = Replace(Datta, "Д", "2")
        Datta = Replace(Datta, "M", "3")
        Datta = Replace(Datta, "О", "4")
        Datta = Replace(Datta, "Z", "5")
        Datta = Replace(Datta, "T", "6")
        Datta = Replace(Datta, "Н", "7")
        Datta = Replace(Datta, "А", "8")
        Datta = Replace(Datta, "Е", "9")
        Datta = Replace(Datta, "U", "0")
        Datta = LSet(Datta, 2) & "." & Mid(Datta, 3, 2) & "." & Mid(Datta, 5, 4)

        Return Datta

    End Function
    Private Sub TextPisma_TB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextPisma_TB.TextChanged, ЭлПочта_ТБ.TextChanged, ИмяПольз_ТБ.TextChanged, НмрКвитанции_ТБ.TextChanged, ДискПривязки_Л.TextChanged

        If (Trim(ДискПривязки_Л.Text) <> "Диск привязки не выбран" And Trim(ДискПривязки_Л.Text) <> "") And Len(Trim(ДискПривязки_Л.Text)) >= 2 And ((Trim(ИмяПольз_ТБ.Text) <> "Ваше имя") And (Trim(ИмяПольз_ТБ.Text) <> "")) And Len(Trim(ИмяПольз_ТБ.Text)) >= 2 And ((Trim(ЭлПочта_ТБ.Text) <> "Адрес электронной почты" And (Trim(ЭлПочта_ТБ.Text) <> ""))) And ЭлПочта_ТБ.Text.Contains("@") And ЭлПочта_ТБ.Text.Contains(".") _
        And Len(Trim(ЭлПочта_ТБ.Text)) >= 8 Then
            ОтправитьЗапрос_Кн.Enabled = True
            ' ObyazYslovie_Lbl is enabled only while the conditions are unmet, the opposite of the
            ' send button.
            ObyazYslovie_Lbl.Enabled = False
        Else
            ОтправитьЗапрос_Кн.Enabled = False
            ObyazYslovie_Lbl.Enabled = True
        End If

        If НмрКвитанции_ТБ.Text <> "Номер квитанции" Then
            НмрКвитанции_ТБ.ForeColor = Color.Black
        Else
            НмрКвитанции_ТБ.ForeColor = Color.Gray
        End If

        If ДискПривязки_Л.Text <> "Диск привязки не выбран" Then
            ДискПривязки_Л.ForeColor = Color.Black
        Else
            ДискПривязки_Л.ForeColor = Color.Gray
        End If

        If ЭлПочта_ТБ.Text <> "Адрес электронной почты" Then
            ЭлПочта_ТБ.ForeColor = Color.Black
        Else
            ЭлПочта_ТБ.ForeColor = Color.Gray
        End If

        If ИмяПольз_ТБ.Text <> "Ваше имя" Then
            ИмяПольз_ТБ.ForeColor = Color.Black
        Else
            ИмяПольз_ТБ.ForeColor = Color.Gray
        End If
    End Sub



    ''' <summary>
    ''' Setting the label text raises its TextChanged, which re-runs the send-button check.
    ''' </summary>
    Private Sub СписокДисков_ЛБ_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles СписокДисков_ЛБ.SelectedIndexChanged
        ДискПривязки_Л.Text = СписокДисков_ЛБ.SelectedItem
        ДискПривязки_Л.ForeColor = Color.Black
    End Sub

    Private Sub Focus_Out()
        ' Moves focus to ObyazYslovie_Lbl so no input field keeps the caret after these actions.
        ObyazYslovie_Lbl.Focus()
    End Sub
    Private Sub SiteLink_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles SiteLink.LinkClicked
        Try
            Me.SiteLink.LinkVisited = True
            ' Opens the page with the default shell handler. Any failure shows a message instead
            ' of throwing.
            System.Diagnostics.Process.Start("http://www.vendor.example/kakkypit.htm")
        Catch ex As Exception
            MessageBox.Show("Невозможно открыть указанную ссылку.", Me.ProductName)
        End Try
        Focus_Out()
    End Sub

    Private Sub SiteLink_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SiteLink.MouseEnter
        SiteLink.LinkColor = Color.Firebrick
    End Sub
    Private Sub SiteLink_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SiteLink.MouseLeave
        SiteLink.LinkColor = Color.MediumBlue
    End Sub
    Private Sub AboutProg_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Brings this form to the front each time it is activated.
        Me.BringToFront()
    End Sub
End Class
