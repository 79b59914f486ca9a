' Runs the monitoring pass on each TimerLR tick. It reads the left and right peak levels of the
' output audio device selected in Настр and counts consecutive quiet ticks for each channel. When
' a channel stays quiet past the Отчётов_CB limit, the handler raises that channel's counter in
' row CurrRowN of Рстанции.Табл_Рстанции, writes a report line and moves on through NextCh and
' StartControl. When sound is present and Fn control is on, the status from Настр.TestFn is
' counted the same way against Max_Тиков_Fn. The counters S4radioL, S4radioR, S4Fn, S4tikov and
' S4звукЕсть keep their values between ticks, so each tick's result depends on the ticks before
' it.
Imports System.Management
Imports System.Threading
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Threading.Thread
Imports System.Linq
Imports System.IO.Ports
Imports System.Drawing
Imports NAudio
Imports NAudio.CoreAudioApi
Imports NAudio.Wave
Imports System.Math 

Imports WMPLib

Partial Public Class ФормА
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The order of steps matters: levels are read first, then the quiet counters are updated. The
    ''' quiet-channel exit comes before the Fn check, so a channel that has gone silent switches
    ''' away without consulting TestFn on that tick.
    ''' </summary>
    Private Sub TimerLR_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerLR.Tick

        '******************* Проверка настроек контроля Fn
        If Настр.ContrFn_V.Checked And Настр.FnHwndList_Lb.SelectedItem = "" Then
            ' Fn control cannot work without a selected entry, so it is switched off, logged and
            ' announced once rather than failing again on every later tick.
            Tablo1.ForeColor = Color.OrangeRed : Tablo1.Text = "Выберите строку в поле Fn или отключите контроль Fn"
            Tablo1.Enabled = True : Tablo1.Visible = True : Tablo1.BringToFront()
            Focuss.Focus()
            Настр.ContrFn_V.Checked = False
            ВремяОтчёта = Format(Now.Hour, "00") + ":" + Format(Now.Minute, "00") + ":" + Format(Now.Second, "00")
            ЗаписьВотчёт.ЗаписатьВотчёт(ВремяОтчёта + "            КОНТРОЛЬ Fn ОСТАНОВЛЕН т.к. не указаны настройки контроля Fn")
            PLRs.Play_wait_ГРОМКО("SOUNDs", "Trevoga") : PLRs.Play_wait_ГРОМКО("SOUNDs", "КонтрольFnОстановлен")
        End If
        '******************* 
        If Настр.ContrFn_V.Checked Then
            ' The indicator reflects the check above, so a control that was just disabled already
            ' reads Off.
            FnOK_lbl.Text = "On" : FnOK_lbl.ForeColor = Color.LimeGreen
        Else
            FnOK_lbl.Text = "Off" : FnOK_lbl.ForeColor = Color.OrangeRed
        End If

        '************ Проверка наличия зв устр-ва
        Try
            If Настр.OutDevice_LB.SelectedItems.Count Then
                Dim outDevice As Object = DirectCast(Настр.OutDevice_LB.SelectedItem, MMDevice)
                ' PeakValues holds a 0..1 fraction per channel, scaled here to 0..100, with index
                ' 0 for left and 1 for right; for example, a peak of 0.374 gives 37. If no device
                ' is selected or the read fails, LL and RR keep their values from the previous
                ' tick.
                LL = Math.Round(outDevice.AudioMeterInformation.PeakValues(0) * 100)
                RR = Math.Round(outDevice.AudioMeterInformation.PeakValues(1) * 100)
            Else
                Tablo1.Text = "ВЫХодное звук. устр-во" & vbCrLf & "не выбрано" : Tablo1.ForeColor = Color.OrangeRed : Tablo1.BringToFront()
                Tablo1.Enabled = True : Tablo1.Visible = True
            End If
        Catch ex As Exception
            ' Any failure lands here, including a selected item that is not an MMDevice or a
            ' device with fewer than two channels. It only shows a message, and the tick carries
            ' on with the old levels.
            Tablo1.Text = "Ошибка распознавания" & vbCrLf & "ВЫХодного звук. устр-ва" : Tablo1.ForeColor = Color.OrangeRed
            Tablo1.BringToFront()
            Tablo1.Enabled = True : Tablo1.Visible = True
        End Try
        '******************** конец проверки устр-ва

        отчётов = Byte.Parse(Настр.Отчётов_CB.Text)
        ' All counter cells read and written below belong to this row of Рстанции.Табл_Рстанции.
        Dim А As Short = CurrRowN
        ' Stays Nothing when Fn control is off; Visual Basic compares Nothing as an empty string,
        ' so the later <> "Fn НЕТ" test passes.
        Dim Стату As String
        '**************  есть ли звук

        If LL < Integer.Parse(Настр.YrovenNetZvyka_CB.Text) Then         ' если нет звука, то переключаем
            S4radioL += 1
            ' The bar shrinks from 100 using integer division: with отчётов = 5 and S4radioL = 2,
            ' the height is 100 - 200 \ 5 = 60.
            LR_S4_Zakr_L_PB.Height = 100 - S4radioL * 100 \ отчётов

            ' Because the comparison is strictly greater, the cell is raised only on the
            ' (отчётов+1)th consecutive quiet tick, and a single loud tick zeroes the run below.
            If S4radioL > отчётов Then Рстанции.Табл_Рстанции("LL", А).Value = Short.Parse(CStr(Рстанции.Табл_Рстанции("LL", А).Value + 1))
        Else
            S4radioL = 0 : LR_S4_Zakr_L_PB.Height = 100
        End If

        If RR < Integer.Parse(Настр.YrovenNetZvyka_CB.Text) Then         ' если нет звука, то переключаем
            S4radioR += 1
            LR_S4_Zakr_R_PB.Height = 100 - S4radioR * 100 \ отчётов

            If S4radioR > отчётов Then Рстанции.Табл_Рстанции("RR", А).Value = Short.Parse(CStr(Рстанции.Табл_Рстанции("RR", А).Value + 1))
        Else
            S4radioR = 0 : LR_S4_Zakr_R_PB.Height = 100
        End If
        '***************** Если уже Рстанция в простое - 

        If LL < Integer.Parse(Настр.YrovenNetZvyka_CB.Text) And RR < Integer.Parse(Настр.YrovenNetZvyka_CB.Text) And S4radioL > отчётов And S4radioR > отчётов Then
            ' When both channels are past the limit, only this combined branch reports, so one
            ' event is logged instead of separate L and R lines.
            TimerLR.Stop()
            ВремяОтчёта = Format(Now.Hour, "00") + ":" + Format(Now.Minute, "00") + ":" + Format(Now.Second, "00")
            ЗаписьВотчёт.ЗаписатьВотчёт(ВремяОтчёта + "        " + Рстанции.Табл_Рстанции("Рстанция", А).Value.ToString + "    Нет ЗВУКА " + Рстанции.Табл_Рстанции("LL", А).Value.ToString + " раз")
            ПриИзмененииКолваСработок(ВремяОтчёта, А, Рст, "Нет ЗВУКА")
        Else
            If LL < Integer.Parse(Настр.YrovenNetZvyka_CB.Text) AndAlso S4radioL > отчётов Then
                TimerLR.Stop()
                ВремяОтчёта = Format(Now.Hour, "00") + ":" + Format(Now.Minute, "00") + ":" + Format(Now.Second, "00")
                ЗаписьВотчёт.ЗаписатьВотчёт(ВремяОтчёта + "        " + Рстанции.Табл_Рстанции("Рстанция", А).Value.ToString + "    Нет ЗВУКА L " + Рстанции.Табл_Рстанции("LL", А).Value.ToString + " раз")
                ПриИзмененииКолваСработок(ВремяОтчёта, А, Рст, "Нет ЗВУКА L")
            End If
            If RR < Integer.Parse(Настр.YrovenNetZvyka_CB.Text) AndAlso S4radioR > отчётов Then
                TimerLR.Stop()
                ВремяОтчёта = Format(Now.Hour, "00") + ":" + Format(Now.Minute, "00") + ":" + Format(Now.Second, "00")
                ЗаписьВотчёт.ЗаписатьВотчёт(ВремяОтчёта + "        " + Рстанции.Табл_Рстанции("Рстанция", А).Value.ToString + "    Нет ЗВУКА R " + Рстанции.Табл_Рстанции("RR", А).Value.ToString + " раз")
                ПриИзмененииКолваСработок(ВремяОтчёта, А, Рст, "Нет ЗВУКА R")
            End If
        End If
        '************  или ОБА или любой по отдельности + проверка контр Fn и звука

        If (LL < Integer.Parse(Настр.YrovenNetZvyka_CB.Text) Or RR < Integer.Parse(Настр.YrovenNetZvyka_CB.Text)) AndAlso (S4radioL > отчётов Or S4radioR > отчётов) Then
            ' A channel's counter is nonzero only while that channel is quiet on this tick,
            ' because a loud tick zeroes it. This condition therefore means at least one channel
            ' has been quiet past the limit.
            Zv_lbl.Text = "00"
            ' The channel change is skipped while Пауза is set, but StartControl still runs.
            If Not Пауза Then
                NextCh()
            End If
            StartControl()
            ' Exiting here skips the Fn check and the sound-recovery logic for this tick.
            Exit Sub

        ElseIf Настр.ContrFn_V.Checked Then   '  если звук есть, то проверка контр Fn
            Стату = Настр.TestFn

            ' S4tikov is reset only on a missing selection, an Fn timeout or a good status. The
            ' first evaluation therefore waits three ticks, and while Fn stays missing, every
            ' later tick is evaluated.
            S4tikov += 1
            If S4tikov >= 3 Then  '===============
                If Настр.FnHwndList_Lb.SelectedItem = "" Then
                    Tablo1.ForeColor = Color.OrangeRed : Tablo1.Text = "Не выбрано поле контроля Fn"
                    Tablo1.Enabled = True : Tablo1.Visible = True : Tablo1.BringToFront()
                    S4tikov = 0
                    PLRs.Play_BG_тише("SOUNDs", "Pock")
                    Exit Sub
                End If

                If Стату = "Fn НЕТ" Then
                    S4Fn += 1
                    ' Uses the same integer scaling as the sound bars: with Max_Тиков_Fn = 10 and
                    ' S4Fn = 3, the height is 100 - 300 \ 10 = 70, and Fn_Lbl shows 7.
                    LR_S4_Zakr_Fn_PB.Height = 100 - (100 * S4Fn \ Max_Тиков_Fn)

                    Fn_Lbl.Text = (Max_Тиков_Fn - S4Fn).ToString

                    ' The comparison is strictly greater, so the timeout fires on the
                    ' (Max_Тиков_Fn+1)th evaluated missing status.
                    If S4Fn > Max_Тиков_Fn Then
                        ВремяОтчёта = Format(Now.Hour, "00") + ":" + Format(Now.Minute, "00") + ":" + Format(Now.Second, "00")
                        ' The counters are cleared before StartControl so that the next row starts
                        ' a fresh count.
                        S4Fn = 0 : S4tikov = 0 : Fn_Lbl.Text = "00"

                        TimerLR.Stop()
                        Рстанции.Табл_Рстанции("Fn", А).Value = Short.Parse(CStr(Рстанции.Табл_Рстанции("Fn", А).Value + 1))
                        ПриИзмененииКолваСработок(ВремяОтчёта, А, Рст, "Нет НЕСУЩЕЙ")  '=== или рисуем тип реохода ответа нажей станции  (*****)
                        If Not Пауза Then
                            NextCh()
                        End If
                        StartControl()
                        Exit Sub
                    End If

                Else
                    ВремяОтчёта = Format(Now.Hour, "00") + ":" + Format(Now.Minute, "00") + ":" + Format(Now.Second, "00")
                    ' This branch runs for any status other than "Fn НЕТ", including the
                    ' lost-settings status handled below. A count of 1 is cleared silently, while
                    ' 2 or more also produces a "Fn ВОССТАНОВЛЕНА" report.
                    If Рстанции.Табл_Рстанции("Fn", А).Value = 1 Then
                        Рстанции.Табл_Рстанции("Fn", А).Value = 0
                        Рстанции.Табл_Рстанции("Fn", А).Style.ForeColor = Color.DarkGray
                    End If
                    If Рстанции.Табл_Рстанции("Fn", А).Value >= 2 Then
                        ПриИзмененииКолваСработок(ВремяОтчёта, А, Рст, "Fn ВОССТАНОВЛЕНА")
                        Рстанции.Табл_Рстанции("Fn", А).Value = 0
                        Рстанции.Табл_Рстанции("Fn", А).Style.ForeColor = Color.DarkGray
                    End If
                    S4Fn = 0 : S4tikov = 0 : LR_S4_Zakr_Fn_PB.Height = 100 : Fn_Lbl.Text = "00"
                    FnOK_lbl.Text = "Оk" : FnOK_lbl.ForeColor = Color.LimeGreen
                End If
            End If

            ' This check is not gated by S4tikov, so lost settings stop Fn control on the same
            ' tick that TestFn reports them.
            If Стату = "Настройки_Fn_ПОТЕРЯНЫ" Then
                Me.BringToFront()
                Tablo1.ForeColor = Color.OrangeRed : Tablo1.Text = "Настройки контроля Fn ПОТЕРЯНЫ" & vbCrLf & "Контроль Fn ОСТАНОВЛЕН"
                Tablo1.Enabled = True : Tablo1.Visible = True : Tablo1.BringToFront()
                Me.WindowState = FormWindowState.Normal
                Настр.ContrFn_V.Checked = False
                ВремяОтчёта = Format(Now.Hour, "00") + ":" + Format(Now.Minute, "00") + ":" + Format(Now.Second, "00")
                ЗаписьВотчёт.ЗаписатьВотчёт(ВремяОтчёта + "            КОНТРОЛЬ Fn ОСТАНОВЛЕН т.к. потеряны настройки контроля Fn")
                PLRs.Play_wait_ГРОМКО("SOUNDs", "Trevoga") : PLRs.Play_wait_ГРОМКО("SOUNDs", "КонтрольFnОстановлен")
            End If

        End If  'конец контроля Fn
        '**********  Дальше только Если контр Fn НЕ стоит или контр Fn нет, а строка не отк - СТИРАЕМ отчёт о Отк Fn
        'Значит: если Fn - ходит, то выполняем дальше код:

        If Стату <> "Fn НЕТ" Then     ' пропускаем контроль звука если Fn НЕТ
            'Контр звука
            If LL > Integer.Parse(Настр.YrovenNetZvyka_CB.Text) And RR > Integer.Parse(Настр.YrovenNetZvyka_CB.Text) Then
                ' Only levels strictly above the threshold count; a level equal to it is neither
                ' quiet nor loud. A short quiet run does not reset S4звукЕсть, so the two loud
                ' ticks need not be consecutive.
                S4звукЕсть += 1
                ВремяОтчёта = Format(Now.Hour, "00") + ":" + Format(Now.Minute, "00") + ":" + Format(Now.Second, "00")

                If S4звукЕсть >= 2 Then
                    ' Recovery is announced only when the row's LL or RR count has reached
                    ' КсрабЗВ; smaller counts are simply zeroed below.
                    If Рстанции.Табл_Рстанции("LL", А).Value >= КсрабЗВ Or Рстанции.Табл_Рстанции("RR", А).Value >= КсрабЗВ Then

                        Me.BringToFront() : Tablo1.ForeColor = Color.LimeGreen
                        ' TimeString has the form hours:minutes:seconds, so the first two parts of
                        ' the split give the hour and minute shown.
                        Tablo1.Text = Split(TimeString, ":")(0) + ":" + Split(TimeString, ":")(1) + "  " + Рстанции.Табл_Рстанции("Рстанция", А).Value.ToString + vbCrLf + "Звук ВОССТАНОВЛЕН"
                        Tablo1.Enabled = True : Tablo1.Visible = True : Tablo1.BringToFront()
                        Me.WindowState = FormWindowState.Normal

                        ПриИзмененииКолваСработок(ВремяОтчёта, А, Рст, "Звук ВОССТАНОВЛЕН")
                        Рстанции.Табл_Рстанции("LL", А).Style.ForeColor = Color.DarkGray : Рстанции.Табл_Рстанции("RR", А).Style.ForeColor = Color.DarkGray
                    End If

                    Рстанции.Табл_Рстанции("LL", А).Value = 0 : Рстанции.Табл_Рстанции("RR", А).Value = 0
                    S4звукЕсть = 0  ' и только когда        восстановление звука УЖЕ  прошло , а то тикали каждые 300 тиков
                    If Not Пауза Then
                        NextCh()
                    End If
                    ' The timer is restarted directly here, whereas the silence and Fn paths stop
                    ' it and call StartControl instead.
                    TimerLR.Start()
                End If

            End If
        End If

        ' Shows the ticks left for whichever channel is closer to the limit: with отчётов = 5,
        ' S4radioL = 3 and S4radioR = 1, Zv_lbl reads 2.
        If S4radioL > S4radioR Then
            Zv_lbl.Text = (отчётов - S4radioL).ToString
        Else
            Zv_lbl.Text = (отчётов - S4radioR).ToString
        End If

    End Sub
End Class
