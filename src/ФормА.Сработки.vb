' Reacts to a change in one station's alarm counts in the Рстанции grid, using the row's LL, RR
' and Fn columns and the Звук cell colour as shared state. A message containing "ВОССТАНОВЛЕН"
' takes the restore path: it plays sounds, shows a green Tablo1 notice, writes the report and adds
' the station to the restore SMS and e-mail lists. Any other message is graded against the
' thresholds КсрабЗВ (LL and RR) and КсрабFn (Fn). A nonzero count below its threshold gives a
' greyed cell, an orange notice and an optional "Pic" sound. A count at or above its threshold
' gives a red cell, the alarm sounds and entries in the SMS and e-mail lists. Those lists and
' their counters are form fields that this method only appends to.
Imports NAudio.Wave
Imports Microsoft.Win32
Imports System.Media
Imports System.Drawing.Imaging

Partial Public Class ФормА
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ВремяОтчёта is the time text for the restore report line; the Fn report lines build their
    ''' own time from Now. CurRowNo indexes the grid row, Рст is the station name shown and
    ''' reported, and Сообщ is the event text, which selects the branch and the spoken sound.
    ''' </summary>
    Private Sub ПриИзмененииКолваСработок(ВремяОтчёта As String, ByVal CurRowNo As Int16, ByVal Рст As String, Сообщ As String)
        Dim smsZv_k1, smsZv_k2, smsFn_k1, smsFn_k2 As Byte
        ' Byte.Parse throws on empty, non-numeric or over-255 text, so all four settings must hold
        ' 0 to 255. smsZv_k1 and smsZv_k2 are matched against LL and RR; smsFn_k1 and smsFn_k2 are
        ' matched against Fn.
        smsZv_k1 = Byte.Parse(Настр.смс1зв_нисп.Text) : smsZv_k2 = Byte.Parse(Настр.смс2зв_нисп.Text) : smsFn_k1 = Byte.Parse(Настр.смс1Fn_нисп.Text) : smsFn_k2 = Byte.Parse(Настр.смс2Fn_нисп.Text)
        ' Empty LL, RR and Fn cells become 0 so the comparisons and Short.Parse calls below see a
        ' number.
        If Рстанции.Табл_Рстанции.Item("LL", CurRowNo).Value = Nothing Then Рстанции.Табл_Рстанции.Item("LL", CurRowNo).Value = 0
        If Рстанции.Табл_Рстанции.Item("RR", CurRowNo).Value = Nothing Then Рстанции.Табл_Рстанции.Item("RR", CurRowNo).Value = 0
        If Рстанции.Табл_Рстанции.Item("Fn", CurRowNo).Value = Nothing Then Рстанции.Табл_Рстанции.Item("Fn", CurRowNo).Value = 0
        ' A Moccasin Звук cell silences the restore sounds and keeps the cell from being set back
        ' to LimeGreen.
        If Сообщ.Contains("ВОССТАНОВЛЕН") Then
            If Рстанции.Табл_Рстанции.Item("Звук", CurRowNo).Style.BackColor <> Color.FromKnownColor(KnownColor.Moccasin) Then PLRs.Play_wait_ГРОМКО("SOUNDs", "Весёленькая") : PLRs.PlaySoundCH(Рст, "Wait") : PLRs.Play_BG_тише("SOUNDs", Сообщ)
            ' Tablo1 shows hours and minutes taken from TimeString. For "14:05:33" the first line
            ' reads "14:05  " plus the station, and the message goes on the second line.
            Tablo1.ForeColor = Color.LimeGreen : Tablo1.Text = Split(TimeString, ":")(0) & ":" & Split(TimeString, ":")(1) & "  " & Рст & vbNewLine & Сообщ : Tablo1.Enabled = True : Tablo1.Visible = True : Tablo1.BringToFront()
            ЗаписьВотчёт.ЗаписатьВотчёт(ВремяОтчёта & "        " & Рст & "    " & Сообщ)
            ' LimeGreen on the Звук cell is the colour tested before the later "Pic" and alarm
            ' sounds, so this line makes the station audible again after a restore.
            If Настр.ВозобновлЗвукОповещ_V.Checked = True And Рстанции.Табл_Рстанции.Item("Звук", CurRowNo).Style.BackColor <> Color.FromKnownColor(KnownColor.Moccasin) Then Рстанции.Табл_Рстанции.Item("Звук", CurRowNo).Style.BackColor = Color.LimeGreen
            If Настр.Vsplivat_V.Checked = True Then ShowWindow(Me.Handle, SW_RESTORE) : Me.Show() : Me.BringToFront() : NotifyIconn.Visible = False
            ' Restore entries need the count to have reached its threshold. With КсрабЗВ 3 and LL
            ' 5, "Name(L5)" is appended and the counter rises by one; a count of 2 adds nothing.
            If Настр.СМСвосстЗВ_V.Checked = True And Рстанции.Табл_Рстанции.Item("LL", CurRowNo).Value >= КсрабЗВ Then СМСотт &= Рст & "(L" & Рстанции.Табл_Рстанции.Item("LL", CurRowNo).Value.ToString & ")" : СМСоттN += 1
            If Настр.СМСвосстЗВ_V.Checked = True And Рстанции.Табл_Рстанции.Item("RR", CurRowNo).Value >= КсрабЗВ Then СМСотт &= Рст & "(R" & Рстанции.Табл_Рстанции.Item("RR", CurRowNo).Value.ToString & ")" : СМСоттN += 1
            If Настр.СМСвосстFn_V.Checked = True And Рстанции.Табл_Рстанции.Item("Fn", CurRowNo).Value >= КсрабFn Then СМСvosstFn &= Рст & "(Fn" & Рстанции.Табл_Рстанции.Item("Fn", CurRowNo).Value.ToString & ")" : СМСvosstFnN += 1

            If Настр.ЕМвосстЗВ_V.Checked = True And Рстанции.Табл_Рстанции.Item("LL", CurRowNo).Value >= КсрабЗВ Then EMотт &= Рст & "(L" & Рстанции.Табл_Рстанции.Item("LL", CurRowNo).Value.ToString & ")" : EMоттN += 1
            If Настр.ЕМвосстЗВ_V.Checked = True And Рстанции.Табл_Рстанции.Item("RR", CurRowNo).Value >= КсрабЗВ Then EMотт &= Рст & "(R" & Рстанции.Табл_Рстанции.Item("RR", CurRowNo).Value.ToString & ")" : EMоттN += 1
            If Настр.ЕМвосстFn_V.Checked = True And Рстанции.Табл_Рстанции.Item("Fn", CurRowNo).Value >= КсрабFn Then EMvosstFn &= Рст & "(Fn" & Рстанции.Табл_Рстанции.Item("Fn", CurRowNo).Value.ToString & ")" : EMvosstFnN += 1 : Exit Sub
        Else
            Try
                ' Both parse failures and non-numeric cell text land in the empty Catch, so the LL
                ' warning is skipped instead of stopping the method. With КсрабЗВ 3, an LL of 1 or
                ' 2 is a preliminary stage, and an LL of 0 is ignored.
                If Рстанции.Табл_Рстанции.Item("LL", CurRowNo).Value.ToString <> "0" And Short.Parse(Рстанции.Табл_Рстанции.Item("LL", CurRowNo).Value.ToString) < КсрабЗВ Then
                    ' The "Pic" sound needs both the preliminary option and an audible station.
                    If Настр.PicPredv_V.Checked = True And Рстанции.Табл_Рстанции.Item("Звук", CurRowNo).Style.BackColor = Color.LimeGreen Then PLRs.Play_BG_тише("SOUNDs", "Pic")
                    Рстанции.Табл_Рстанции.Item("LL", CurRowNo).Style.ForeColor = Color.DarkGray
                    If Настр.PicPredv_V.Checked = True Then
                        Tablo1.ForeColor = Color.DarkOrange : Tablo1.Text = Split(TimeString, ":")(0) & ":" & Split(TimeString, ":")(1) & "  " & Рст & vbNewLine & Сообщ : Tablo1.Enabled = True : Tablo1.Visible = True : Tablo1.BringToFront()
                    End If
                End If
            Catch ex As Exception
            End Try
            Try
                ' Unlike the LL block, an RR count below threshold ends the call here, unless LL or
                ' Fn has reached its threshold: then the Fn check and the full alarm below run.
                If Рстанции.Табл_Рстанции.Item("RR", CurRowNo).Value.ToString <> "0" And Short.Parse(Рстанции.Табл_Рстанции.Item("RR", CurRowNo).Value.ToString) < КсрабЗВ Then
                    If Настр.PicPredv_V.Checked = True And Рстанции.Табл_Рстанции.Item("Звук", CurRowNo).Style.BackColor = Color.LimeGreen Then PLRs.Play_BG_тише("SOUNDs", "Pic")
                    Рстанции.Табл_Рстанции.Item("RR", CurRowNo).Style.ForeColor = Color.DarkGray
                    If Настр.PicPredv_V.Checked = True Then
                        Tablo1.ForeColor = Color.DarkOrange : Tablo1.Text = Split(TimeString, ":")(0) & ":" & Split(TimeString, ":")(1) & "  " & Рст & vbNewLine & Сообщ : Tablo1.Enabled = True : Tablo1.Visible = True : Tablo1.BringToFront()
                    End If
                    ' If LL and Fn are both still under their thresholds, the preliminary RR
                    ' warning is all the method does.
                    If Short.Parse(Рстанции.Табл_Рстанции.Item("LL", CurRowNo).Value.ToString) < КсрабЗВ And Short.Parse(Рстанции.Табл_Рстанции.Item("Fn", CurRowNo).Value.ToString) < КсрабFn Then Exit Sub
                End If
            Catch ex As Exception
            End Try
            ' This is outside any Try; Fn holds a number, as an empty cell was set to 0 above.
            If Рстанции.Табл_Рстанции.Item("Fn", CurRowNo).Value <> "0" And Short.Parse(Рстанции.Табл_Рстанции.Item("Fn", CurRowNo).Value) < КсрабFn Then
                If Настр.PicPredv_V.Checked = True And Рстанции.Табл_Рстанции.Item("Звук", CurRowNo).Style.BackColor = Color.LimeGreen Then PLRs.Play_BG_тише("SOUNDs", "Pic")
                ВремяОтчёта = Format(Now.Hour, "00") & ":" & Format(Now.Minute, "00") & ":" & Format(Now.Second, "00")
                ЗаписьВотчёт.ЗаписатьВотчёт(ВремяОтчёта & "        " & Рст & "    " & Сообщ & " " & Рстанции.Табл_Рстанции.Item("Fn", CurRowNo).Value.ToString & " раз")
                Рстанции.Табл_Рстанции.Item("Fn", CurRowNo).Style.ForeColor = Color.DarkGray
                If Настр.PicPredv_V.Checked = True Then
                    Tablo1.ForeColor = Color.DarkOrange : Tablo1.Text = Split(TimeString, ":")(0) & ":" & Split(TimeString, ":")(1) & "  " & Рст & vbNewLine & Сообщ : Tablo1.Enabled = True : Tablo1.Visible = True : Tablo1.BringToFront()
                    Exit Sub
                End If
            Else
                ' A station joins a list only when a count equals smsZv_k1 or smsZv_k2 exactly, not on
                ' every increase. With 3 and 10, it joins at the 3rd and 10th alarm. When both
                ' channels match, the station goes in without a channel tag and the per-channel
                ' colouring is skipped.
                If Настр.СМСнетЗВ_V.Checked = True And (Рстанции.Табл_Рстанции.Item("LL", CurRowNo).Value = smsZv_k1 Or Рстанции.Табл_Рстанции.Item("LL", CurRowNo).Value = smsZv_k2) And (Рстанции.Табл_Рстанции.Item("RR", CurRowNo).Value = smsZv_k1 Or Рстанции.Табл_Рстанции.Item("RR", CurRowNo).Value = smsZv_k2) Then
                    СМСзам &= Рст : СМСзамN += 1
                Else
                    ' Each channel that has reached КсрабЗВ turns its cell red and raises the red
                    ' notice. Both the L and R tags are then tested inside each channel's block.
                    If Short.Parse(Рстанции.Табл_Рстанции.Item("LL", CurRowNo).Value) >= КсрабЗВ Then
                        Рстанции.Табл_Рстанции.Item("LL", CurRowNo).Style.ForeColor = Color.OrangeRed : Tablo1.ForeColor = Color.OrangeRed : Tablo1.Text = Split(TimeString, ":")(0) & ":" & Split(TimeString, ":")(1) & "  " & Рст & vbNewLine & Сообщ : Tablo1.Enabled = True : Tablo1.Visible = True : Tablo1.BringToFront()
                        If Настр.Vsplivat_V.Checked = True Then ShowWindow(Me.Handle, SW_RESTORE) : Me.Show() : Me.BringToFront() : NotifyIconn.Visible = False
                        ' The cell is compared with the text of smsZv_k1 or smsZv_k2. An LL of "3"
                        ' with smsZv_k1 = 3 adds "Name(L3)".
                        If Настр.СМСнетЗВ_V.Checked = True And (Рстанции.Табл_Рстанции.Item("LL", CurRowNo).Value = smsZv_k1.ToString Or Рстанции.Табл_Рстанции.Item("LL", CurRowNo).Value = smsZv_k2.ToString) Then СМСзам &= Рст & "(L" & Рстанции.Табл_Рстанции.Item("LL", CurRowNo).Value.ToString & ")" : СМСзамN += 1
                        If Настр.СМСнетЗВ_V.Checked = True And (Рстанции.Табл_Рстанции.Item("RR", CurRowNo).Value = smsZv_k1.ToString Or Рстанции.Табл_Рстанции.Item("RR", CurRowNo).Value = smsZv_k2.ToString) Then СМСзам &= Рст & "(R" & Рстанции.Табл_Рстанции.Item("RR", CurRowNo).Value.ToString & ")" : СМСзамN += 1
                        'ЕМ
                        If Настр.ЕМнетЗВ_V.Checked = True And (Рстанции.Табл_Рстанции.Item("LL", CurRowNo).Value = smsZv_k1.ToString Or Рстанции.Табл_Рстанции.Item("LL", CurRowNo).Value = smsZv_k2.ToString) Then EMзам &= Рст & "(L" & Рстанции.Табл_Рстанции.Item("LL", CurRowNo).Value.ToString & ")" : EMзамN += 1
                        If Настр.ЕМнетЗВ_V.Checked = True And (Рстанции.Табл_Рстанции.Item("RR", CurRowNo).Value = smsZv_k1.ToString Or Рстанции.Табл_Рстанции.Item("RR", CurRowNo).Value = smsZv_k2.ToString) Then EMзам &= Рст & "(R" & Рстанции.Табл_Рстанции.Item("RR", CurRowNo).Value.ToString & ")" : EMзамN += 1
                    End If
                    If Short.Parse(Рстанции.Табл_Рстанции.Item("RR", CurRowNo).Value) >= КсрабЗВ Then
                        Рстанции.Табл_Рстанции.Item("RR", CurRowNo).Style.ForeColor = Color.OrangeRed : Tablo1.ForeColor = Color.OrangeRed : Tablo1.Text = Split(TimeString, ":")(0) & ":" & Split(TimeString, ":")(1) & "  " & Рст & vbNewLine & Сообщ : Tablo1.Enabled = True : Tablo1.Visible = True : Tablo1.BringToFront()
                        If Настр.Vsplivat_V.Checked = True Then ShowWindow(Me.Handle, SW_RESTORE) : Me.Show() : Me.BringToFront() : NotifyIconn.Visible = False
                        If Настр.СМСнетЗВ_V.Checked = True And (Рстанции.Табл_Рстанции.Item("LL", CurRowNo).Value = smsZv_k1.ToString Or Рстанции.Табл_Рстанции.Item("LL", CurRowNo).Value = smsZv_k2.ToString) Then СМСзам &= Рст & "(L" & Рстанции.Табл_Рстанции.Item("LL", CurRowNo).Value.ToString & ")" : СМСзамN += 1
                        If Настр.СМСнетЗВ_V.Checked = True And (Рстанции.Табл_Рстанции.Item("RR", CurRowNo).Value = smsZv_k1.ToString Or Рстанции.Табл_Рстанции.Item("RR", CurRowNo).Value = smsZv_k2.ToString) Then СМСзам &= Рст & "(R" & Рстанции.Табл_Рстанции.Item("RR", CurRowNo).Value.ToString & ")" : СМСзамN += 1
                        'ЕМ
                        If Настр.ЕМнетЗВ_V.Checked = True And (Рстанции.Табл_Рстанции.Item("LL", CurRowNo).Value = smsZv_k1.ToString Or Рстанции.Табл_Рстанции.Item("LL", CurRowNo).Value = smsZv_k2.ToString) Then EMзам &= Рст & "(L" & Рстанции.Табл_Рстанции.Item("LL", CurRowNo).Value.ToString & ")" : EMзамN += 1
                        If Настр.ЕМнетЗВ_V.Checked = True And (Рстанции.Табл_Рстанции.Item("RR", CurRowNo).Value = smsZv_k1.ToString Or Рстанции.Табл_Рстанции.Item("RR", CurRowNo).Value = smsZv_k2.ToString) Then EMзам &= Рст & "(R" & Рстанции.Табл_Рстанции.Item("RR", CurRowNo).Value.ToString & ")" : EMзамN += 1
                    End If

                End If
                ' Both LL and RR are parsed even when LL alone reaches the threshold, because Or
                ' does not short-circuit. The alarm sounds only for a station whose Звук cell is
                ' LimeGreen.
                If (Short.Parse(Рстанции.Табл_Рстанции.Item("LL", CurRowNo).Value) >= КсрабЗВ Or Short.Parse(Рстанции.Табл_Рстанции.Item("RR", CurRowNo).Value) >= КсрабЗВ) AndAlso Рстанции.Табл_Рстанции.Item("Звук", CurRowNo).Style.BackColor = Color.LimeGreen Then
                    ' The order of sounds is: the optional alarm, then the station's own "Wait"
                    ' sound, then a sound that depends on the message. Only the three exact
                    ' messages shown get a message sound.
                    If Настр.Подавать_сигнал_Тревога_V.Checked = True Then PLRs.Play_wait_ГРОМКО("SOUNDs", "Trevoga")
                    PLRs.PlaySoundCH(Рст, "Wait")
                    If Сообщ = "Нет ЗВУКА" Then PLRs.Play_BG_тише("SOUNDs", "НетЗвука")
                    If Сообщ = "Нет ЗВУКА L" Then PLRs.Play_BG_тише("SOUNDs", "НетЗвукаL")
                    If Сообщ = "Нет ЗВУКА R" Then PLRs.Play_BG_тише("SOUNDs", "НетЗвукаR")
                End If
                ' Fn at or above КсрабFn is always reported and turned red. The sounds still
                ' depend on the Звук colour.
                If Short.Parse(Рстанции.Табл_Рстанции.Item("Fn", CurRowNo).Value) >= КсрабFn Then
                    If Рстанции.Табл_Рстанции.Item("Звук", CurRowNo).Style.BackColor = Color.LimeGreen Then
                        If Настр.Подавать_сигнал_Тревога_V.Checked = True Then PLRs.Play_wait_ГРОМКО("SOUNDs", "Trevoga")
                        PLRs.PlaySoundCH(Рст, "Wait")
                        PLRs.Play_BG_тише("SOUNDs", "НетFn")
                    End If
                    ВремяОтчёта = Format(Now.Hour, "00") & ":" & Format(Now.Minute, "00") & ":" & Format(Now.Second, "00")
                    ЗаписьВотчёт.ЗаписатьВотчёт(ВремяОтчёта & "        " & Рстанции.Табл_Рстанции.Item("Рстанция", CurRowNo).Value.ToString & "    " & Сообщ & " " & Рстанции.Табл_Рстанции.Item("Fn", CurRowNo).Value.ToString & " раз")
                    Рстанции.Табл_Рстанции.Item("Fn", CurRowNo).Style.ForeColor = Color.OrangeRed : Tablo1.ForeColor = Color.OrangeRed : Tablo1.Text = Split(TimeString, ":")(0) & ":" & Split(TimeString, ":")(1) & "  " & Рст & vbNewLine & Сообщ : Tablo1.Enabled = True : Tablo1.Visible = True : Tablo1.BringToFront()
                    If Настр.Vsplivat_V.Checked = True Then ShowWindow(Me.Handle, SW_RESTORE) : Me.Show() : Me.BringToFront() : NotifyIconn.Visible = False
                    ' Fn is listed only when it equals smsFn_k1 or smsFn_k2 exactly. With 5 and
                    ' 20, the 5th and 20th failures add "Name(5)" and "Name(20)", and other counts
                    ' add nothing.
                    If Настр.СМСнетFn_V.Checked = True And (Рстанции.Табл_Рстанции.Item("Fn", CurRowNo).Value = smsFn_k1 Or Рстанции.Табл_Рстанции.Item("Fn", CurRowNo).Value = smsFn_k2) Then СМСfn &= Рст & "(" & Рстанции.Табл_Рстанции.Item("Fn", CurRowNo).Value.ToString & ")" : СМСfnN += 1
                    If Настр.ЕМнетFn_V.Checked = True And (Рстанции.Табл_Рстанции.Item("Fn", CurRowNo).Value = smsFn_k1 Or Рстанции.Табл_Рстанции.Item("Fn", CurRowNo).Value = smsFn_k2) Then EMfn &= Рст & "(" & Рстанции.Табл_Рстанции.Item("Fn", CurRowNo).Value.ToString & ")" : EMfnN += 1 : Exit Sub
                End If
            End If
        End If

    End Sub
End Class
