Imports NAudio.CoreAudioApi

Partial Public Class ФормА
    Inherits System.Windows.Forms.Form

#Region "                                                                                      перемещение формы за верхнюю линию"

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        If m.Msg = WM_NCHITTEST Then
            m.Result = New IntPtr(HTCAPTION)
        Else
            MyBase.WndProc(m)
        End If
    End Sub

    Private Sub lbl_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Top_lbl.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            BarX = e.X
            BarY = e.Y
        End If
    End Sub
    Private Sub Form_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Moving = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    Private Sub lbl_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Top_lbl.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Top = Me.Top + e.Y - BarY
            Me.Left = Me.Left + e.X - BarX
        End If
    End Sub
    Private Sub Form_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If Moving Then
            Dim newp As Point = New Point()
            newp.X = Me.Location.X + (e.X - MouseDownX)
            newp.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = newp
        End If
    End Sub

    Private Sub lbl_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Top_lbl.MouseUp
        If Настр.ЗащитаОтВыходаЗаЭкран_V.Checked = True Then
            If (Me.Left < 0) Then Me.Left = 0
            If (Me.Top < 0) Then Me.Top = 0
            If (Me.Top > My.Computer.Screen.WorkingArea.Height - Me.Height) Then Me.Top = My.Computer.Screen.WorkingArea.Height - Me.Height
            If (Me.Left > My.Computer.Screen.WorkingArea.Width - Me.Width) Then Me.Left = My.Computer.Screen.WorkingArea.Width - Me.Width
        End If
    End Sub
    Private Sub Form_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Moving = False
        End If
        If Настр.ЗащитаОтВыходаЗаЭкран_V.Checked = True Then
            If (Me.Left < 0) Then Me.Left = 0
            If (Me.Top < 0) Then Me.Top = 0
            If (Me.Top > My.Computer.Screen.WorkingArea.Height - Me.Height) Then Me.Top = My.Computer.Screen.WorkingArea.Height - Me.Height
            If (Me.Left > My.Computer.Screen.WorkingArea.Width - Me.Width) Then Me.Left = My.Computer.Screen.WorkingArea.Width - Me.Width
        End If
    End Sub

#End Region

#Region "                                                                                                      Form_Load"

    Private Sub ФормА_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Kill(Application.StartupPath & "\*.dkl")
        Catch
        End Try

        If Not IO.Directory.Exists(Application.StartupPath & "/НеопрашиваемыеПорты/") Then
            IO.Directory.CreateDirectory(Application.StartupPath & "/НеопрашиваемыеПорты")
        End If
        Refresh_Bttn.Visible = False

        Настр.Show()        '                                                                      нужно загрузить все объекты в форме Настр
        Настр.Visible = False
        Zakr_LL.Height = 100
        Zakr_RR.Height = 100

        ПолучаемНазвПользователя()

        NastrFromINI()

        Настр.ContrFn_V_CheckedChanged(sender, e)       'установка контроля по Event при выводе ошибки при запуске программы на выполнение
        Настр.YrovenNetZvyka_CB_SelectedIndexChanged(sender, e)     'уровень определения отсутствие звука в ТВ-канале
        Refresh_Bttn_Click(sender, e)
        Инспектис.ПровДемоРгстр()
        If Настр.ГрПрослПриОткрПрогр_V.Checked = True Then GromkProsl_Bttn_Click(sender, e)

    End Sub
#End Region

#Region "                                                                                    Показ формы"
    Private Sub ФормА_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If IsDisposed Then Exit Sub         ' Mono raises Shown even when the licence check closed the form in Load
        Focuss.Text = "    "
        Tablo1.Text = ""
        StartControl_Bttn.BringToFront()
        HideTABLOs()        '  выше показываются все ТАБЛО при открытии формы.
        Dim ЗначениеСмещенияГромкостиW As Integer
        ЗначениеСмещенияГромкостиW = Byte.Parse(VolumeBehold_lbl.Text) * &HFFFF \ 100       'перевод числа из [0...99] в размерность, используемую в API (1 byte = &HFF)
        If Настр.Instance_CB.Text = "" Then
            hBhWnd = FindWindow(WIN_CLASS, APP_NAME)
        Else            'если название задано - ищется окно с этим названием
            hBhWnd = FindWindow(WIN_CLASS, "BeholdTV." & Настр.Instance_CB.Text)
        End If

        Dim ГлавноеОкно As Integer
        Dim Т As String
        SendMessageA(hBhWnd, WM_BHCMD, 1304, ЗначениеСмещенияГромкостиW)       'передача в Behold команды установки громкости

        If APP_NAME.Contains(".") Then
            'настройка показа номера только в случае нахождения произвольного номера телевизионной станции
            nChnl_lbl.Text = Split(APP_NAME, ".")(1)
        Else
            nChnl_lbl.Text = ""
        End If


        SendMessageA(hBhWnd, WM_BHCMD, 1247, 0)         'получение из Behold значения установленной громкости (не нужно, это для отладки программы)

        ГлавноеОкно = SendMessageA(hBhWnd, WM_BHCMD, 1309, 0)         'получение из Behold номера канала (не нужно, это для отладки программы)
        If ГлавноеОкно = 0 Then
            ChnlName_lbl.Text = "BeholdTV." & Настр.Instance_CB.Text.ToString
            ChnlName_lbl.ForeColor = Color.OrangeRed
            MessageBox.Show("Программа  " & "BeholdTV" & "  не найдена." & vbNewLine &
            "Для управления TV-тюнером из программы  " & Application.ProductName &
            vbNewLine & "сначала должен быть запущен  BeholdTV, потом уже эта программа." _
            & vbCrLf & vbCrLf & "Название списка радиостанций Behold в окне настроек этой программы" & vbNewLine &
            "и профиль настроек радиостанций в Behold-е должны совпадать." & vbNewLine &
             "При затруднениях в настройках обратитесь к описанию или разработчику.", Application.ProductName & ":  Проверка последовательности запуска программ")
        Else
            ChnlName_lbl.Text = "BeholdTV." & Настр.Instance_CB.Text.ToString
            ChnlName_lbl.ForeColor = Color.LimeGreen
        End If
        Refresh_Bttn.Visible = True
        If Настр.ПоказыватьОтчёт_V.Checked Then Отчёт.Show()
        If Настр.ПоказыватьРстанции_V.Checked Then Рстанции.Show()
        Т = Format(Now.Hour, "00") & ":" & Format(Now.Minute, "00") & ":" & Format(Now.Second, "00")
        ЗаписьВотчёт.ЗаписатьВотчёт(Т & "            Программа ОТКРЫТА")
        Отчёт.ВыборкаПоКАНАЛУ(sender, e)
        Отчёт.ВыборкаПоСОБЫТИЮ(sender, e)
        Отчёт.ToEnd()       '    к последней строчке
        If Настр.Автостарт_V.Checked Then StartControl_Bttn_Click(sender, e)
        User_нисп.Show()
        Focuss.Focus()
    End Sub
#End Region

#Region "                                                                       Таймер Таблички уровней звука"
    Private Sub TimerInd_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerInd.Tick
        Dim DefPlayDev
        Try
            If Настр.OutDevice_LB.SelectedItems.Count <> 0 Then

                DefPlayDev = CType(Настр.OutDevice_LB.SelectedItem, MMDevice)
                LL = Math.Round(DefPlayDev.AudioMeterInformation.PeakValues(0) * 100)       'для допустимых по диапазону значений полная шкала = 0....100%
                RR = Math.Round(DefPlayDev.AudioMeterInformation.PeakValues(1) * 100)
            Else
                Tablo1.Text = "ВЫХодное звук. устр-во" & vbNewLine & "не выбрано"
                Tablo1.ForeColor = System.Drawing.Color.OrangeRed
                Tablo1.BringToFront()
                Tablo1.Enabled = True
                Tablo1.Visible = True
            End If
        Catch ex As Exception
            Tablo1.Text = "Ошибка распознавания" & vbNewLine & "ВЫХодного звук. устр-ва"
            Tablo1.ForeColor = System.Drawing.Color.OrangeRed
            Tablo1.BringToFront()
            Tablo1.Enabled = True
            Tablo1.Visible = True
        End Try

        Zakr_LL.Height = 100 - LL
        Zakr_RR.Height = 100 - RR

        L_lbl.Text = (LL \ 10).ToString()       '\10 -  целое от деления значения на 10
        R_lbl.Text = (RR \ 10).ToString()       '\10 -  целое от деления значения на 10
    End Sub
#End Region

#Region "                                                                                ДвижокГромкостьBehold"

    Public Sub DvizhokGrBehold_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DvizhokGrBehold.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            'если само событие "движение"  (т.е., кнопка мыши не отпущена, но двигается с нажатой кнопкой
            DvBeholdTop2 = e.Location.Y                 ' позиция второе определение при перемещении указателя мыши
            DvizhokGrBehold.Top += DvBeholdTop2 - DvBeholdTop1      'перемещение движка
            If DvizhokGrBehold.Top < LynkaZapisi.Top Then       'если движок вышел за начало области цифр
                DvizhokGrBehold.Top = LynkaZapisi.Top           'возвращение в начальную точку
            End If
            If DvizhokGrBehold.Top > LynkaZapisi.Top + LynkaZapisi.Height - DvizhokGrBehold.Height Then 'если движок вышел за конец подложки
                DvizhokGrBehold.Top = LynkaZapisi.Top + LynkaZapisi.Height - DvizhokGrBehold.Height 'возвращение на место конечной точки подложки
            End If

            Dim КоэфСмещения As Double
            КоэфСмещения = (LynkaZapisi.Top + LynkaZapisi.Height - DvizhokGrBehold.Height) / (LynkaZapisi.Height - DvizhokGrBehold.Height)   'отношение между шкалой цифр и шкалой для трекера
            Dim ТочкаВыхода As Double
            ТочкаВыхода = DvizhokBehold.Value       'присвоение текущего значения движка
            ТочкаВыхода += DvBeholdTop1 - DvBeholdTop2          'расчёт приращения положительного отклонения БЕГУНКА
            If ТочкаВыхода > 99 Then        'выбор максимального значения шкалы
                ТочкаВыхода = 99
            End If
            If ТочкаВыхода < 0 Then         'выбор минимального значения шкалы
                ТочкаВыхода = 0
            End If
            VolumeBehold_lbl.Text = ТочкаВыхода

            DvizhokBehold.Value = ТочкаВыхода
            ТочкаВыхода = ТочкаВыхода * &HFFFF \ 100    'перевод значения в размерность, используемую в API (0...&HFFFF)
            'и округление до целого числа

            If Настр.Instance_CB.Text = "" Then
                hBhWnd = FindWindow(WIN_CLASS, APP_NAME)
            Else            'если название задано - ищется окно с этим названием
                hBhWnd = FindWindow(WIN_CLASS, "BeholdTV." & Настр.Instance_CB.Text)
            End If


            SendMessageA(hBhWnd, WM_BHCMD, 1304, ТочкаВыхода)       'передача в Behold команды установки громкости

        End If
    End Sub

    Private Sub DvizhokGr_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then      'если нажата левая кнопка мыши - фиксировать 1 позицию
            DvGrTop1 = e.Location.Y
        End If
    End Sub

    Private Sub DvizhokGrBehold_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DvizhokGrBehold.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then      'если нажата левая кнопка мыши - фиксировать 1 позицию
            DvBeholdTop1 = e.Location.Y
        End If
    End Sub

#End Region

#Region "                                                                                        СОХРАНЕНИЕ настроек"

    Private Sub СохранитьНастр_кн_Click(ByVal sender As Object, ByVal e As EventArgs) Handles СохранитьНастр_кн.Click

        Dim НомСоздаваемогоФайла As Byte = FreeFile()
        Dim aFiles As String()
        Dim fname As String
        Dim i As Integer

        Try
            If Not IO.Directory.Exists(Application.StartupPath & "\Пользователи\" & User_нисп.Text) Then
                IO.Directory.CreateDirectory(Trim(Application.StartupPath) & "\Пользователи\" & User_нисп.Text)
            End If
            FileOpen(НомСоздаваемогоФайла, Application.StartupPath & "\Пользователи\" & User_нисп.Text & "\" & Application.ProductName & ".ini", OpenMode.Output)

            PrintLine(НомСоздаваемогоФайла, "Top=" & Me.Top)  ' Положение ОКНА по вертикали
            PrintLine(НомСоздаваемогоФайла, "Left=" & Me.Left)      'Положение ОКНА по горизонтали
            PrintLine(НомСоздаваемогоФайла, "Ширина формы=" & Me.Width)    'Ширина формы в пикселях
            PrintLine(НомСоздаваемогоФайла, "Высота формы=" & Me.Height)    'Высота формы в пикселях
            PrintLine(НомСоздаваемогоФайла, "")     'Пустая строка
            PrintLine(НомСоздаваемогоФайла, "Громкость Behold=" & DvizhokGrBehold.Top)      'значение положения ползунка Громкость
            PrintLine(НомСоздаваемогоФайла, "VolumeBehold_lbl.Text=" & VolumeBehold_lbl.Text)    'состояние значения подложки бегунка
            PrintLine(НомСоздаваемогоФайла, "")     'Пустая строка
            PrintLine(НомСоздаваемогоФайла, "Pause_red=" & Pause_red_bttn.Visible.ToString)       'состояние красной мнемосигнализации
            PrintLine(НомСоздаваемогоФайла, "Pause_grey=" & Pause_grey_bttn.Visible.ToString)    'состояние серой мнемосигнализации
            PrintLine(НомСоздаваемогоФайла, "Автопрослушка_V=" & Автопрослушка_V.Checked)

        Catch
            Tablo1.Text = "Ошибка сохранения настроек основного окна программы." & vbNewLine & "При повторе ошибки обратитесь к разработчику."
            Tablo1.ForeColor = System.Drawing.Color.OrangeRed
        End Try
        FileClose(НомСоздаваемогоФайла)

        НомСоздаваемогоФайла = FreeFile()
        Try
            If Not IO.Directory.Exists(Application.StartupPath & "\Пользователи") Then
                IO.Directory.CreateDirectory(Application.StartupPath & "\Пользователи")
            End If
            FileOpen(НомСоздаваемогоФайла, Application.StartupPath & "\Пользователи\Пользователь.ini", OpenMode.Output)
            PrintLine(НомСоздаваемогоФайла, "Пользователь=" & Trim(User_нисп.Text))   'составление для вывода в ini-файл
        Catch
            Tablo1.Text = "Ошибка сохранения названия текущего пользователя." & vbNewLine & "При повторе ошибки обратитесь к разработчику."
            Tablo1.ForeColor = System.Drawing.Color.OrangeRed
        End Try
        FileClose(НомСоздаваемогоФайла)
        'скопировать все файлы *.ini к новому юзеру
        If Trim(User_нисп.Text) <> Trim(Top_lbl.Text) Then
            aFiles = IO.Directory.GetFiles(Application.StartupPath & "\Пользователи\" & Trim(Top_lbl.Text), "*.ini")
            For i = 0 To aFiles.Length - 1
                Try
                    ' если файл уже есть - сгенерится ошибка, и файл не копируется
                    fname = aFiles(i)
                    IO.File.Copy(fname, Application.StartupPath & "\Пользователи\" & Trim(User_нисп.Text) & "\" & IO.Path.GetFileName(aFiles(i)))
                Catch ex As Exception                       'если ошибка - файл пропускается
                End Try
            Next i
        End If

        HideTABLOs()            ' выше показываются все ТАБЛО при открытии формы.

        Focuss.Focus()
    End Sub

#End Region

#Region "                                              ПОЛУЧЕНИЕ НАЗВАНИЯ ТЕКУЩЕГО ПОЛЬЗОВАТЕЛЯ"

    Sub ПолучаемНазвПользователя()
        Dim Связь As String = ""
        Dim НомФайла As Byte = FreeFile()
        Dim File As String = Application.StartupPath & "\Пользователи\Пользователь.ini"
        '_______________________________________________________________________________ проверка на наличие файла
        If Dir(File) = "" Then
            MsgBox("Файла с названием пользователя" & vbNewLine & vbNewLine & File & vbNewLine & vbNewLine & "не существует." & vbNewLine & vbNewLine & "Пользователь будет назначен по умолчанию.", MsgBoxStyle.OkOnly, Application.ProductName & ":  Настройка программы")
        Else
            FileOpen(НомФайла, File, OpenMode.Input)
            Dim НаселПункт As String
            '_________________________________________ ЦИКЛ проверки до конца FILE-а
            Do While Not EOF(НомФайла)                       'проверка до конца файла
                Связь = LineInput(НомФайла)                  'счёт строк
                If Связь <> "" Then                         ' если текущая строка - не-пустая , то
                    НаселПункт = Split(Связь, "=", 2)(1)       'определяем значение из сравниваемой записи
                    If Связь.StartsWith("Пользователь=") Then ' проверка значения "Пользователь" в первом столбике по наименованию строки
                        User_нисп.Text = НаселПункт         'запись найденного в нужную ячейку
                    End If
                End If
            Loop
            FileClose(НомФайла)
        End If
    End Sub
#End Region

#Region "                                                                   ВЫТАЩИТЬ настройки Форм из ФАЙЛА"
    Public Sub NastrFromINI()
        Dim Связь As String = ""
        Dim НомФайла As Byte = FreeFile()
        Dim ПолеЦифры As Short : Dim ПолеПласт As Boolean

        Dim File As String = Application.StartupPath & "\Пользователи\" & User_нисп.Text & "\" & Application.ProductName & ".ini"      'назначаем подключаемый файл в переменную File
        '_______________________________________________________________________________ проверка на наличие файла
        If Dir(File) = "" Then
            MsgBox("Файла настройки программы  " & vbNewLine & vbNewLine & File & vbNewLine & vbNewLine & "не существует." & vbNewLine & vbNewLine & "Программа будет настроена по умолчанию.", MsgBoxStyle.OkOnly, Application.ProductName & ":  Настройка программы")
        Else
            FileOpen(НомФайла, File, OpenMode.Input)
            Dim ПолеБуквы As String
            '_________________________________________ ЦИКЛ проверки до конца FILE-а
            Do While Not EOF(НомФайла)                       'проверка до конца файла
                Связь = LineInput(НомФайла)                  'счёт строк
                If Связь <> "" Then                         ' если текущая строка - не-пустая , то                
                    ПолеБуквы = Split(Связь, "=")(1)       'определяем значение из сравниваемой записи
                    If IsNumeric(ПолеБуквы) Then
                        ПолеЦифры = Convert.ToInt16(ПолеБуквы)
                    End If
                    If ПолеБуквы = "True" Then ПолеПласт = True
                    If ПолеБуквы = "False" Then ПолеПласт = False
                    If Связь.StartsWith("Top=") Then       ' проверка значения ОКНА по вертикали в первом столбике по наименованию строки
                        Me.Top = ПолеЦифры                 'запись значения в окно
                    ElseIf Связь.StartsWith("Left=") Then   ''     'Положение ОКНА по горизонт.
                        Me.Left = ПолеЦифры                'запись значения в окно
                    ElseIf Связь.StartsWith("Ширина формы") Then        'Ширина формы в пикселях
                        Me.Width = ПолеЦифры                'запись значения в окно
                    ElseIf Связь.StartsWith("Высота формы") Then        'Высота формы в пикселях
                        Me.Height = ПолеЦифры                'запись значения в окно
                    ElseIf Связь.StartsWith("Уровень отсутствия звука") Then
                        FonNetZvyka_PB.Height = Настр.YrovenNetZvyka_CB.Text               'запись значения в окно
                    ElseIf Связь.StartsWith("Громкость Behold") Then     'значение положения ползунка Громкость
                        DvizhokGrBehold.Top = ПолеЦифры                'запись значения в окно
                    ElseIf Связь.StartsWith("VolumeBehold_lbl.Text=") Then      'состояние значения подложки бегунка
                        ПолеБуквы = Split(Связь, "=")(1)           'берём второй элемент строки
                        VolumeBehold_lbl.Text = ПолеБуквы : DvizhokBehold.Value = ПолеБуквы                'отображение текущей громкости в подложке бегунка, числа
                    Else
                        DirectCast(WMPlayer, WMPLib.IWMPPlayer4).settings.volume = 100 ' установка громкости
                        If Связь.StartsWith("Pause_red") Then                    'состояние бегунка "красной мнемосигнализации" Pause_red_bttn.Visible=False
                            Pause_red_bttn.Visible = ПолеПласт : Пауза = ПолеПласт
                        ElseIf Связь.StartsWith("Pause_grey") Then              'состояние бегунка "серой мнемосигнализации" Pause_grey_bttn.Visible=False 
                            Pause_grey_bttn.Visible = ПолеПласт
                        ElseIf Связь.StartsWith("Автопрослушка_V") Then         'вторая строка      Автопрослушка_V.Checked=False 
                            Автопрослушка_V.Checked = ПолеПласт
                        End If
                    End If
                End If
            Loop
            FileClose(НомФайла)
            YrovenNetZvyka_CB_SelectedIndexChanged()
        End If
    End Sub
#End Region

#Region "                                            устанавливаем уровень определения отсут. звука в ТВ-канале"
    Friend Sub YrovenNetZvyka_CB_SelectedIndexChanged()
        ZakrYrovnaNetZvyka_PB.Height = 100 - Integer.Parse(Настр.YrovenNetZvyka_CB.Text)           'устанавливаем уровень определения отсут. звука в ТВ-канале
        FonNetZvyka_PB.BringToFront()
        ZakrYrovnaNetZvyka_PB.BringToFront()
        ChnlName_lbl.Focus()

    End Sub

#End Region

End Class
