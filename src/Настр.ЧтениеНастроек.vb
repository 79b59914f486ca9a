' Loads the current user's saved settings from a text file of "key=value" lines and puts each
' value into the matching control on this form, plus a few controls on other forms. The file path
' comes from the program folder and the user name shown in ФормА.User_нисп. Each line is trimmed,
' split at its first "=", and matched against the known keys in turn. Values are assigned as text,
' and Visual Basic's implicit conversion turns them into Boolean, Integer or Index values. The
' font settings and the window position are only collected during the loop and are applied after
' the file is closed.
Imports System.IO
Imports System.Media
Imports System.Resources
Imports System.Management
Imports AxWMPLib
Imports WMPLib
Imports NAudio.Wave


Partial Public Class Настр
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each matching line only assigns its value, so when a key appears twice the later line wins.
    ''' Lines whose key is not listed are ignored without any message.
    ''' </summary>
    Private Sub NastrFromINI()
        ' FreeFile returns the next unused file number for the legacy FileOpen/LineInput/FileClose
        ' calls used below.
        Dim F As Byte
        F = FreeFile()

        Dim Str As String
        Dim Mas(1) As String

        ' These defaults are used when the file has no font lines, so with neither key present the
        ' font becomes Arial at size 10.
        Dim Шрифт_имя As String = "Arial"
        ' Kept as text; it is converted to Single when the font is built, inside that step's Try.
        Dim Шрифт_размер As String = "10"
        Dim есть_ли_шрифт As Boolean = False

        Dim ФайлНаст As String

        ФайлНаст = Application.StartupPath & "\Пользователи\" & ФормА.User_нисп.Text & "\Nastr.ini"
        ' When the file is missing, the code shows a message and jumps to the label at the end.
        ' That skips the loop, the font step and the Top/Left placement, so every control keeps
        ' the value it already had.
        If Not File.Exists(ФайлНаст) Then
            MsgBox("Файла настроек программы" & vbCrLf & ФайлНаст & vbCrLf & "не существует." & vbCrLf & "Программа будет настроена по умолчанию.", , Application.ProductName)
            GoTo ДаЛейб
        End If

        ' The file is opened as sequential text input, read one line per pass and closed after the
        ' loop.
        FileOpen(F, ФайлНаст, OpenMode.Input)

        Do While Not EOF(F)
            ' LineInput returns the line without its line terminator. Trim then removes
            ' surrounding spaces, so an indented key still matches and trailing spaces are dropped
            ' from the value.
            Str = LineInput(F)
            Str = Trim(Str)
            ' Each key below includes its "=", so Mas(1) always exists for a matched line. The
            ' value is everything after the first "=", so it may contain "=". The "=" also
            ' stops one key from matching a longer key that starts the same way. For example,
            ' "ОТЧЁТсверху=" never matches a line that starts with "ОТЧЁТсверхуРСт=".
            Mas = Str.Split(New [Char]() {"="}, 2)

            ' A blank line falls into this empty branch. A line with no "=" matches none of the
            ' keys, so Mas(1) is never read for either kind of line.
            If Str = "" Then
            ElseIf Str.StartsWith("Top=") Then
                ' Top and Left are only stored as label text here. They are parsed and applied to
                ' the form after the loop, so their place in the file does not matter.
                NastrTop_Lbl.Text = Mas(1)
            ElseIf Str.StartsWith("Left=") Then
                NastrLeft_Lbl.Text = Mas(1)
            ElseIf Str.StartsWith("Ширина формы=") Then
                ' The width text is converted to Integer, so it must be numeric. For example,
                ' "Ширина формы=640" sets the width to 640.
                Me.Width = Mas(1)
            ElseIf Str.StartsWith("Возобновлять контроль р/станций после восстановления вещания=") Then
                ВозобновлЗвукОповещ_V.Checked = Mas(1)
            ElseIf Str.StartsWith("Хранить записи=") Then
                ' Combo box values are written to Text and are not checked against the items in
                ' the list.
                HranitZapisi_CB.Text = Mas(1)
            ElseIf Str.StartsWith("Всплывать при авариях=") Then
                ' A Checked value must be text that converts to Boolean: "True" or "False" in any
                ' letter case, or a number. With a number, "0" gives False and any other number
                ' gives True.
                Vsplivat_V.Checked = Mas(1)
            ElseIf Str.StartsWith("Пикать при ПРЕДВ. сработке=") Then
                PicPredv_V.Checked = Mas(1)
            ElseIf Str.StartsWith("Подавать сигнал Тревога=") Then
                Подавать_сигнал_Тревога_V.Checked = Mas(1)
            ElseIf Str.StartsWith("АвтоОбновлТаблОтчёта=") Then
                АвтоОбновлТаблОтчёта_V.Checked = Mas(1)
            ElseIf Str.StartsWith("Включать контроль при открытии программы=") Then
                Автостарт_V.Checked = Mas(1)
            ElseIf Str.StartsWith("Включать громкую прослушку при открытии программы=") Then
                ГрПрослПриОткрПрогр_V.Checked = Mas(1)

            ElseIf Str.StartsWith("РСсверху=") Then
                РСсверху_тчк.Checked = Mas(1)
            ElseIf Str.StartsWith("РСслева=") Then
                РСслева_тчк.Checked = Mas(1)
            ElseIf Str.StartsWith("РСсправа=") Then
                РСсправа_тчк.Checked = Mas(1)
            ElseIf Str.StartsWith("РСснизу=") Then
                РСснизу_тчк.Checked = Mas(1)
            ElseIf Str.StartsWith("РСнеприлипать=") Then
                РСнеприлипать_тчк.Checked = Mas(1)

            ElseIf Str.StartsWith("ОТЧЁТсверху=") Then
                ОТЧЁТсверху_тчк.Checked = Mas(1)
            ElseIf Str.StartsWith("ОТЧЁТслева=") Then
                ОТЧЁТслева_тчк.Checked = Mas(1)
            ElseIf Str.StartsWith("ОТЧЁТсправа=") Then
                ОТЧЁТсправа_тчк.Checked = Mas(1)
            ElseIf Str.StartsWith("ОТЧЁТснизу=") Then
                ОТЧЁТснизу_тчк.Checked = Mas(1)
            ElseIf Str.StartsWith("ОТЧЁТнеприлипать=") Then
                ОТЧЁТнеприлипать_тчк.Checked = Mas(1)

            ElseIf Str.StartsWith("ОТЧЁТсверхуРСт=") Then
                ОТЧЁТсверхуРСт_тчк.Checked = Mas(1)
            ElseIf Str.StartsWith("ОТЧЁТслеваРСт=") Then
                ОТЧЁТслеваРСт_тчк.Checked = Mas(1)
            ElseIf Str.StartsWith("ОТЧЁТсправаРСт=") Then
                ОТЧЁТсправаРСт_тчк.Checked = Mas(1)
            ElseIf Str.StartsWith("ОТЧЁТснизуРСт=") Then
                ОТЧЁТснизуРСт_тчк.Checked = Mas(1)
            ElseIf Str.StartsWith("ОТЧЁТнеприлипатьРСт=") Then
                ОТЧЁТнеприлипатьРСт_тчк.Checked = Mas(1)

            ElseIf Str.StartsWith("Антенна1=") Then
                Ant1_t4k.Checked = Mas(1)
            ElseIf Str.StartsWith("Антенна2=") Then
                Ant2_t4k.Checked = Mas(1)

            ElseIf Str.StartsWith("Защищать окна от выхода за пределы экрана=") Then
                ЗащитаОтВыходаЗаЭкран_V.Checked = Mas(1)

                '-------------------------------------------------нисп
            ElseIf Str.StartsWith("Автопрослушка_на_каждой_нисп=") Then
                Автопрослушка_на_каждой_нисп.Text = Mas(1)
            ElseIf Str.StartsWith("Циклов_автопрослушки_нисп=") Then
                Циклов_автопрослушки_нисп.Text = Mas(1)
            ElseIf Str.StartsWith("Длитть_автопросл_1станции_нисп=") Then
                Длитть_автопросл_1станции_нисп.Text = Mas(1)
            ElseIf Str.StartsWith("Контролировать Fn=") Then
                ContrFn_V.Checked = Mas(1)
            ElseIf Str.StartsWith("Автопоиск источника Fn при запуске контроля=") Then
                АвтопоискИстFn_V.Checked = Mas(1)
            ElseIf Str.StartsWith("Показывать отчёт при запуске программы=") Then
                ПоказыватьОтчёт_V.Checked = Mas(1)
            ElseIf Str.StartsWith("Показывать список радиостанций при запуске программы=") Then
                ПоказыватьРстанции_V.Checked = Mas(1)
            ElseIf Str.StartsWith("ПолеOKFn=") Then
                ' The list is cleared before the value is added, so only the last "ПолеOKFn=" line
                ' in the file survives.
                FnHwndList_Lb.Items.Clear()
                FnHwndList_Lb.Items.Add(Mas(1))
                ' Right after the Add the count is 1, so the code selects index 0, which is the
                ' item just added.
                If FnHwndList_Lb.Items.Count > 0 Then
                    FnHwndList_Lb.SelectedIndex = FnHwndList_Lb.Items.Count - 1
                End If

            ElseIf Str.StartsWith("Уровень отсутствия звука=") Then
                YrovenNetZvyka_CB.Text = Mas(1)
            ElseIf Str.StartsWith("Интервал LR=") Then
                Int_LR_CB.Text = Mas(1)
            ElseIf Str.StartsWith("Кол-во отчётов=") Then
                Отчётов_CB.Text = Mas(1)


            ElseIf Str.StartsWith("Отправлять СМС 1 при ЗВ=") Then
                смс1зв_нисп.Text = Mas(1)
            ElseIf Str.StartsWith("Отправлять СМС 2 при ЗВ=") Then
                смс2зв_нисп.Text = Mas(1)
            ElseIf Str.StartsWith("Отправлять СМС 1 при Fn=") Then
                смс1Fn_нисп.Text = Mas(1)
            ElseIf Str.StartsWith("Отправлять СМС 2 при Fn=") Then
                смс2Fn_нисп.Text = Mas(1)
            ElseIf Str.StartsWith("Сработок по ЗВУКУ до тревоги ДНЁМ=") Then
                СработокЗВ_ДНЁМ_нисп.Text = Mas(1)
            ElseIf Str.StartsWith("Сработок по ЗВУКУ до тревоги НОЧЬЮ=") Then
                СработокЗВ_НОЧЬЮ_нисп.Text = Mas(1)
            ElseIf Str.StartsWith("Сработок по Fn до тревоги ДНЁМ=") Then
                СработокFn_ДНЁМ_нисп.Text = Mas(1)
            ElseIf Str.StartsWith("Сработок по Fn до тревоги НОЧЬЮ=") Then
                СработокFn_НОЧЬЮ_нисп.Text = Mas(1)

            ElseIf Str.StartsWith("InDevice=") Then
                ' The text becomes a list index. If it is outside the current device list, for
                ' example "3" while only two input devices are listed, the assignment throws. The
                ' catch then shows a message and reading goes on with the next line, leaving the
                ' previous selection in place.
                Try
                    InDevice_LB.SelectedIndex = Mas(1)
                Catch
                    MsgBox("ОШИБКА в списке ВХОДных звуковых устройств." & vbCrLf & vbCrLf & _
 "Возможно, прежние настройки программы" & vbCrLf & _
 "не соответствуют комплектации оборудования данного компьютера." & vbCrLf & _
 "Например, в нём стало больше или меньше звуковых плат," & vbCrLf & _
 "чем было при прежних настройках." & vbCrLf & _
 "Необходимо перенастроить программу." & vbCrLf & vbCrLf & _
 "При затруднениях обратитесь к разработчику:" & vbCrLf & _
 "info@support.example    или    8-900-000-00-00    Иван Иванов.")
                End Try
            ElseIf Str.StartsWith("OutDevice=") Then
                ' The output device list follows the same rule as the input list. An index that is
                ' out of range shows the message, keeps the old selection and does not stop
                ' reading.
                Try
                    OutDevice_LB.SelectedIndex = Mas(1)
                Catch
                    MsgBox("ОШИБКА в списке ВЫХОДных звуковых устройств." & vbCrLf & vbCrLf & _
 "Возможно, прежние настройки программы" & vbCrLf & _
 "не соответствуют комплектации оборудования данного компьютера." & vbCrLf & _
 "Например, в нём стало больше или меньше звуковых плат," & vbCrLf & _
 "чем было при прежних настройках." & vbCrLf & _
 "Необходимо перенастроить программу." & vbCrLf & vbCrLf & _
 "При затруднениях обратитесь к разработчику:" & vbCrLf & _
 "info@support.example    или    8-900-000-00-00    Иван Иванов.")
                End Try


            ElseIf Str.StartsWith("Instance Behold=") Then
                Instance_CB.Text = Mas(1)
            ElseIf Str.StartsWith("Папка с программой Behold=") Then
                BeholdPyt_TB.Text = Mas(1)
            ElseIf Str.StartsWith("Список радиостанций=") Then
                ListName_TB.Text = Mas(1)
            ElseIf Str.StartsWith("Проверок_Fn_за_1_цикл_опроса_CB=") Then
                Проверок_Fn_за_1_цикл_опроса_CB.Text = Mas(1)

            ElseIf Str.StartsWith("Громкость_lbl=") Then
                Громкость_lbl.Text = Mas(1)
                Громкость = Mas(1)
                Громкость_всех_плееров()

            ElseIf Str.StartsWith("Движок_гр.Top=") Then
                Движок_гр.Top = Convert.ToInt16(Mas(1))
                'движок даём позицию при запуске пр-мы

            ElseIf Str.StartsWith("Отправлять СМС с=") Then
                СМС_С_Нисп.Text = Mas(1)
            ElseIf Str.StartsWith("Отправлять СМС по=") Then
                СМС_По_Нисп.Text = Mas(1)
            ElseIf Str.StartsWith("СМС если нет Fn=") Then
                СМСнетFn_V.Checked = Mas(1)
            ElseIf Str.StartsWith("СМС если нет звука=") Then
                СМСнетЗВ_V.Checked = Mas(1)
            ElseIf Str.StartsWith("СМС о восстановлении Fn=") Then
                СМСвосстFn_V.Checked = Mas(1)
            ElseIf Str.StartsWith("СМС о восстановлении звука=") Then
                СМСвосстЗВ_V.Checked = Mas(1)
            ElseIf Str.StartsWith("СМС о необх-ти пополнить баланс=") Then
                СМСбаланс_V.Checked = Mas(1)
            ElseIf Str.StartsWith("СМС о работоспособности программы=") Then
                СМСотчётОК_V.Checked = Mas(1)
            ElseIf Str.StartsWith("Периодичность отчёта о работоспособности программы=") Then
                СМСотчётОК_СВ.Text = Mas(1)
            ElseIf Str.StartsWith("Полное СМС=") Then
                Full_CMC_T4k.Checked = Mas(1)
            ElseIf Str.StartsWith("Короткое СМС=") Then
                Short_CMC_T4k.Checked = Mas(1)
            ElseIf Str.StartsWith("Отправлять СМС-уведомления владельцам радиостанций=") Then
                СМС_владельцам_V.Checked = Mas(1)

            ElseIf Str.StartsWith("Поток=") Then
                Potok_CB.Text = Mas(1)
            ElseIf Str.StartsWith("Порт=") Then
                Port_CB.Text = Mas(1)
            ElseIf Str.StartsWith("Транслитерировать=") Then
                Transliter_V.Checked = Mas(1)
            ElseIf Str.StartsWith("Показывать подсказки=") Then
                Podskazki_V.Checked = Mas(1)
            ElseIf Str.StartsWith("Шлюз•=") Then
                Шлюз_тчк.Checked = Mas(1)
            ElseIf Str.StartsWith("Модем•=") Then
                Модем_тчк.Checked = Mas(1)
            ElseIf Str.StartsWith("Пауза между отправками СМС=") Then
                ПаузаМеждуСМС_нисп.Text = Mas(1)


                '-----------  E-mail --------------------
            ElseIf Str.StartsWith("Отправлять E-mail с=") Then
                EM_С_Нисп.Text = Mas(1)
            ElseIf Str.StartsWith("Отправлять E-mail по=") Then
                EM_По_Нисп.Text = Mas(1)

            ElseIf Str.StartsWith("SSL=") Then
                SSL_V.Checked = Mas(1)


            ElseIf Str.StartsWith("E-mail если нет Fn=") Then
                ЕМнетFn_V.Checked = Mas(1)
            ElseIf Str.StartsWith("E-mail если нет звука=") Then
                ЕМнетЗВ_V.Checked = Mas(1)
            ElseIf Str.StartsWith("E-mail о восстановлении Fn=") Then
                ЕМвосстFn_V.Checked = Mas(1)
            ElseIf Str.StartsWith("E-mail о восстановлении звука=") Then
                ЕМвосстЗВ_V.Checked = Mas(1)

            ElseIf Str.StartsWith("Шрифт колонки Р/ст Name=") Then ' запоминаем значение свойства
                Шрифт_имя = Mas(1)
            ElseIf Str.StartsWith("Шрифт колонки Р/ст Size=") Then  ' запоминаем значение свойства
                Шрифт_размер = Mas(1)

            End If

        Loop

        ' The file is closed only after the last line has been read.
        FileClose(F)

        ' The font is built once the whole file has been read, so the order of the Name and Size
        ' lines does not matter. The size text is converted to Single using the current culture's
        ' decimal separator. An unknown conversion or a size of zero or less throws, and the catch
        ' below handles it.
        Try
            Рстанции.Табл_Рстанции.Columns("Рстанция").DefaultCellStyle.Font = New Font(Шрифт_имя, Шрифт_размер)
            Шрифт_кн.Font = New Font(Шрифт_имя, Шрифт_размер)

        Catch ex As Exception
            ' The message adds the exception text. The column font and the button font both keep
            ' their previous values, because the first assignment that throws stops the rest.
            MsgBox("Настройки шрифта колонки  Р/ст и/или кнопки  не получены или неверные." & vbCrLf & vbCrLf & ex.Message)
        End Try

        ' The label texts hold either the values read from the file or, without those keys, their
        ' earlier contents. Parsing as Int16 accepts only whole numbers from -32768 to 32767.
        Me.Top = Int16.Parse(NastrTop_Lbl.Text)
        Me.Left = Int16.Parse(NastrLeft_Lbl.Text)

        ' A negative position is moved to 0, so Top=-8 becomes 0. A position beyond the right or
        ' bottom edge of the screen is not limited here.
        If Me.Top < 0 Then
            Me.Top = 0
        End If

        If Me.Left < 0 Then
            Me.Left = 0
        End If
ДаЛейб:
    End Sub

End Class
