Partial Public Class ФормА
    Inherits System.Windows.Forms.Form


#Region "Переменные и константы :"

#Region "1 Константы,переменные и пр.параметры программы :"


#End Region


#Region "3 Переменные и пр. параметры решаемой проблемы :"


#Region "Цикл. проверка ПРМ | не ПРМ по расписанию"

    ''' <summary>
    ''' A row whose times do not parse is skipped without any message; the pass goes on with the
    ''' remaining rows.
    ''' </summary>
    Public Sub ПровВремениВклОтклКонтроляРст(ByVal sender As Object)
        For iii As Integer = 0 To Рстанции.Табл_Рстанции.Rows.Count - 1
            Try

                ' Only the button passes a sender with this text. Timer calls skip the highlight
                ' and the beeps. Refresh makes the row's highlight show while that row is being
                ' checked.
                If sender.text = "Проверить ВКЛ/ВЫКЛ" Then 'sender.text контр как иниц-р потокового согласования таблицы (т.к. эта ф-я вызывается как из потока,так и при клике по кнопке в окне)
                    Рстанции.Табл_Рстанции.Item("Вкл", iii).Style.BackColor = Color.LimeGreen 'сбрасываю цвет фона ячейки
                    Рстанции.Табл_Рстанции.Item("Откл", iii).Style.BackColor = Color.LimeGreen
                    Рстанции.Табл_Рстанции.Refresh()
                End If

                ' Empty cells become "" so that the ToString calls in the condition below do not
                ' fail on Nothing.
                If Рстанции.Табл_Рстанции.Item("Вкл", iii).Value = Nothing Then Рстанции.Табл_Рстанции.Item("Вкл", iii).Value = ""
                If Рстанции.Табл_Рстанции.Item("Откл", iii).Value = Nothing Then Рстанции.Табл_Рстанции.Item("Откл", iii).Value = ""

                '*** Если p/ст вкл по расписанию !
                If (Рстанции.Табл_Рстанции.Item("Вкл", iii).Value <> Nothing And Рстанции.Табл_Рстанции.Item("Откл", iii).Value <> Nothing) Or
                    ((Рстанции.Табл_Рстанции.Item("Вкл", iii).Value.ToString <> "") And (Рстанции.Табл_Рстанции.Item("Откл", iii).Value.ToString <> "")) Then

                    ' The current time is cut to whole minutes and parsed with today's date. Вкл
                    ' and Откл are parsed the same way, so only hours and minutes are compared.
                    Dim ДатВр1 As DateTime = CDate(Format(Now.Hour, "00") & ":" & Format(Now.Minute, "00")) 'дата и время сейчас
                    Dim ИмяРст As String = Рстанции.Табл_Рстанции.Item("Рстанция", iii).Value.ToString 'каждый успнш перебор == изм-ся это знчн
                    Dim ВклНач As DateTime = CDate(Рстанции.Табл_Рстанции.Item("Вкл", iii).Value)
                    ' CDate does not accept "24:00", so an end of midnight becomes 23:59. A
                    ' 06:00–24:00 station counts as on from 06:00 to 23:58 and as off at 23:59.
                    Dim ОТКЛконечн As DateTime = CDate(Replace(CStr(Рстанции.Табл_Рстанции.Item("Откл", iii).Value), "24:00", "23:59"))

                    If ОТКЛконечн > ВклНач Then 'тоесть контролировать рст мы начинаем с такого времени - Вкл.
                        If (ДатВр1 >= ВклНач) And (ДатВр1 < ОТКЛконечн) = True Then 'ВКЛючен
                            ' The cell's fore color holds the on/off state between passes. Dark
                            ' gray (48,48,48) means on and OrangeRed means off. A log line is
                            ' written only when the state actually changes, so repeated timer
                            ' passes do not flood the report.
                            If Рстанции.Табл_Рстанции.Item("Вкл", iii).Style.ForeColor <> Color.FromArgb(48, 48, 48) Then
                                ЗаписьВотчёт.ЗаписатьВотчёт(Format(Now.Hour, "00") & ":" & Format(Now.Minute, "00") & ":" & Format(Now.Second, "00") & "        " & ИмяРст & "    Контр р/ст ВКЛючен по расписанию")
                            End If
                            Рстанции.Табл_Рстанции.Item("Вкл", iii).Style.ForeColor = Color.FromArgb(48, 48, 48)
                            Рстанции.Табл_Рстанции.Item("Откл", iii).Style.ForeColor = Color.FromArgb(48, 48, 48)
                            ' Beeps play only on a manual check. "Pic" means on and "Pock" means
                            ' off.
                            If sender.text = "Проверить ВКЛ/ВЫКЛ" Then
                                PLRs.Play_wait_ГРОМКО("SOUNDs", "Pic")
                            End If
                        End If
                        ' When the time equals Откл, the next block also matches. Their color checks
                        ' keep the log to a single entry.
                        If (ДатВр1 >= ВклНач) And (ДатВр1 = ОТКЛконечн) = True Then 'ВЫКЛючен - выключ если кн/к
                            If Рстанции.Табл_Рстанции.Item("Вкл", iii).Style.ForeColor <> Color.OrangeRed Then
                                ЗаписьВотчёт.ЗаписатьВотчёт(Format(Now.Hour, "00") & ":" & Format(Now.Minute, "00") & ":" & Format(Now.Second, "00") & "        " & ИмяРст & "    Контр р/ст ВЫКЛюч по расписанию") '<><><><> Запись в протокол !
                            End If
                            Рстанции.Табл_Рстанции.Item("Вкл", iii).Style.ForeColor = Color.OrangeRed
                            Рстанции.Табл_Рстанции.Item("Откл", iii).Style.ForeColor = Color.OrangeRed
                            If sender.text = "Проверить ВКЛ/ВЫКЛ" Then
                                PLRs.Play_wait_ГРОМКО("SOUNDs", "Pock")
                            End If
                        End If

                        If (ДатВр1 >= ОТКЛконечн) Or (ДатВр1 < ВклНач) = True Then 'ВЫКЛючен - вЫключ если кн/к
                            If Рстанции.Табл_Рстанции.Item("Вкл", iii).Style.ForeColor <> Color.OrangeRed Then
                                ЗаписьВотчёт.ЗаписатьВотчёт(Format(Now.Hour, "00") & ":" & Format(Now.Minute, "00") & ":" & Format(Now.Second, "00") & "        " & ИмяРст & "    Контр р/ст ВЫКЛюч по расписанию") '<><><><> Запись в протокол !
                            End If
                            Рстанции.Табл_Рстанции.Item("Вкл", iii).Style.ForeColor = Color.OrangeRed
                            Рстанции.Табл_Рстанции.Item("Откл", iii).Style.ForeColor = Color.OrangeRed
                            If sender.text = "Проверить ВКЛ/ВЫКЛ" Then
                                PLRs.Play_wait_ГРОМКО("SOUNDs", "Pock")
                            End If
                        End If
                    End If

                    ' This is a window that crosses midnight. For example, with Вкл 22:00 and Откл
                    ' 06:00, the station is on from 22:00 through 05:59 and off from 06:00 through
                    ' 21:59. When Вкл equals Откл, neither branch runs and the row keeps its
                    ' current colors.
                    If ВклНач > ОТКЛконечн Then 'тоесть контролировать рст мы начинаем с такого времени - Откл.
                        If ((ДатВр1 >= ВклНач) Or (ДатВр1 < ОТКЛконечн)) = True Then 'ВКЛючен
                            If Рстанции.Табл_Рстанции.Item("Вкл", iii).Style.ForeColor <> Color.FromArgb(48, 48, 48) Then
                                ЗаписьВотчёт.ЗаписатьВотчёт(Format(Now.Hour, "00") & ":" & Format(Now.Minute, "00") & ":" & Format(Now.Second, "00") & "        " & ИмяРст & "    Контр р/ст ВКЛючен по расписанию")
                            End If
                            Рстанции.Табл_Рстанции.Item("Вкл", iii).Style.ForeColor = Color.FromArgb(48, 48, 48)
                            Рстанции.Табл_Рстанции.Item("Откл", iii).Style.ForeColor = Color.FromArgb(48, 48, 48)
                            If sender.text = "Проверить ВКЛ/ВЫКЛ" Then
                                PLRs.Play_wait_ГРОМКО("SOUNDs", "Pic")
                            End If
                        End If
                        If ((ДатВр1 >= ОТКЛконечн) And (ДатВр1 < ВклНач)) = True Then 'ВЫКЛючен - вЫключ если кн/к
                            If Рстанции.Табл_Рстанции.Item("Вкл", iii).Style.ForeColor <> Color.OrangeRed Then
                                ЗаписьВотчёт.ЗаписатьВотчёт(Format(Now.Hour, "00") & ":" & Format(Now.Minute, "00") & ":" & Format(Now.Second, "00") & "        " & ИмяРст & "    Контр р/ст ВЫКЛюч по расписанию") '<><><><> Запись в протокол !
                            End If
                            Рстанции.Табл_Рстанции.Item("Вкл", iii).Style.ForeColor = Color.OrangeRed
                            Рстанции.Табл_Рстанции.Item("Откл", iii).Style.ForeColor = Color.OrangeRed
                            If sender.text = "Проверить ВКЛ/ВЫКЛ" Then
                                PLRs.Play_wait_ГРОМКО("SOUNDs", "Pock")
                            End If
                        End If
                    End If

                End If


                ' This puts back the table's default background after the row has been checked.
                If sender.text = "Проверить ВКЛ/ВЫКЛ" Then 'sender.text контр как иниц-р потокового согласования таблицы (т.к. эта ф-я вызывается как из потока,так и при клике по кнопке в окне)
                    Рстанции.Табл_Рстанции.Item("Вкл", iii).Style.BackColor = Рстанции.Табл_Рстанции.DefaultCellStyle.BackColor
                    Рстанции.Табл_Рстанции.Item("Откл", iii).Style.BackColor = Рстанции.Табл_Рстанции.DefaultCellStyle.BackColor
                    Рстанции.Табл_Рстанции.Refresh()
                End If

            Catch ex As Exception
            End Try
        Next
    End Sub

#End Region '//<><><><> Цикл. проверка ПРМ | не ПРМ по расписанию

#Region "Дни недели"


#End Region


#End Region

#End Region 'Переменные и константы


#Region "ВКЛючение и ВЫКЛючение громкости прослушивания с Вх.устр-в (вызывается Таймером по расписанию)"

    ''' <summary>
    ''' The SoundOnOff_V check box holds the listening state. Both helpers set it only after every
    ''' step has succeeded.
    ''' </summary>
    Private Sub GromkProsl_Bttn_Click(sender As Object, e As EventArgs) Handles GromkProsl_Bttn.Click
        Try 'если сейчас СОбираюсь его ВКЛючить : 
            If SoundOnOff_V.Checked = False Then
                ВКЛючить_громкость()
            Else

                ВЫКЛючить_громкость()
            End If
        Catch ex As Exception
            ChnlName_lbl.Text = "Ошибка переключения"
            ChnlName_lbl.ForeColor = Color.OrangeRed
        End Try
        ' Focus goes back to Focuss so the button does not keep it.
        Focuss.Focus()
    End Sub

    Private Sub ВКЛючить_громкость()
        Try
            ' With no input device chosen, nothing is created and the state stays off.
            If Настр.InDevice_LB.SelectedItems.Count = 0 Then
                MsgBox("ВХОДное звуковое устройство в окне настроек не выбрано." & vbNewLine & "Выберите ВХОДное звуковое устройство.")
                Focuss.Focus()
                Exit Sub
            End If

            '2 СОЗДАЁМ ПОТОК СЭМПЛОВ,ИДУЩИХ С ВХОДного ЗВУК УСТРОЙ.
            sourceStream = New NAudio.Wave.WaveIn()

            '3 ВХОДной XXXXXXXX
            sourceStream.DeviceNumber = Настр.InDevice_LB.SelectedIndex
            ' The format is 44.1 kHz, 16-bit, stereo, which is 176,400 bytes per second. The
            ' provider is attached before recording starts, and recording starts before playback.
            sourceStream.WaveFormat = New NAudio.Wave.WaveFormat(44100, 16, 2)

            '4 ТОГО КТО ПОДХВАТИЛ СЭМПЛышИ ИДУшие с ВХОДного УстроЙСТВА))
            Dim waveInStream As NAudio.Wave.WaveInProvider = New NAudio.Wave.WaveInProvider(sourceStream)

            '5 умный объект тот кто будет ВОСПРоиЗВО1ДИТЬ на звук.плату
            waveOut = New NAudio.Wave.DirectSoundOut()

            '6 (наполняю говоритель)
            waveOut.Init(waveInStream)

            '7 ... на ВСЁ...))
            sourceStream.StartRecording()

            '8 (запуск потока вещания) 
            waveOut.Play()

            GromkProsl_Bttn.Image = My.Resources.SoundOn ' SoundOn мелбоек закрашен на зел фоне (32х32)
            GromkProsl_Bttn.Refresh()
            ' If any step above throws, Checked stays False, so the next click tries to switch on
            ' again.
            SoundOnOff_V.Checked = True
        Catch ex As Exception
            ' The devices opened before the failure are released.
            If waveOut IsNot Nothing Then waveOut.Dispose()
            If sourceStream IsNot Nothing Then sourceStream.Dispose()
            ChnlName_lbl.Text = "Ошибка переключения"
            ChnlName_lbl.ForeColor = Color.OrangeRed
        End Try
    End Sub 'ВКЛючить_Громкость

    ''' <summary>
    ''' If this runs before listening was ever switched on, waveOut is Nothing and the catch shows
    ''' the error text. If a step fails partway, Checked stays True.
    ''' </summary>
    Public Sub ВЫКЛючить_громкость()
        Try
            waveOut.Stop()
            waveOut.Dispose()
            sourceStream.StopRecording()
            sourceStream.Dispose()
            GromkProsl_Bttn.Image = My.Resources.SoundOff
            GromkProsl_Bttn.Refresh()
            SoundOnOff_V.Checked = False
        Catch ex As Exception
            ChnlName_lbl.Text = "Ошибка переключения"
            ChnlName_lbl.ForeColor = Color.OrangeRed
        End Try
    End Sub

#End Region '//<><><><> ВКЛючение и ВЫКЛючение громкости прослушивания с Вх.устр-в


End Class
