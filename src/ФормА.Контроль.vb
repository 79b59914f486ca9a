' Starts and stops the periodic monitoring of the stations listed in Рстанции.Табл_Рстанции, steps
' the tuner from one station row to the next, and keeps the form's labels, table colours and
' report log in step. StartControl_Bttn_Click checks the trigger limits and the carrier (Fn)
' setting before it calls StartControl, which starts TimerLR. StopControl stops TimerLR and starts
' TimerInd. NextCh asks the tuner window for its current channel with SendMessageA, picks the next
' eligible row, switches the tuner to it and calls ChInfo to show the station name. Tuner channels
' are 1-based and table rows 0-based, and the shared fields Рст and CurrRowN carry the current
' station between these methods.
Imports System.Data.SqlClient
Imports System.IO.File
Imports System.Data.OleDb
Imports System.Management
Imports System.Security.Principal
Imports MainSms
Imports System.Runtime.InteropServices
Imports WMPLib
Imports NAudio.Wave


Partial Public Class ФормА
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks the trigger limits and the Fn setting, asks for confirmation when Fn control is off,
    ''' and only then starts control, zeroes the per-row counters and logs the start; each failed
    ''' check returns before StartControl, so the timers stay as they were.
    ''' </summary>
    Sub StartControl_Bttn_Click(sender As System.Object, e As System.EventArgs) Handles StartControl_Bttn.Click
        ' The day or night limits are chosen by the text of ДеньНочь_кн; if it contains neither
        ' word, КсрабЗВ and КсрабFn keep their previous values. Byte.Parse throws on text that is
        ' not a whole number from 0 to 255.
        If ДеньНочь_кн.Text.Contains("День") Then
            КсрабЗВ = Byte.Parse(Настр.СработокЗВ_ДНЁМ_нисп.Text)
            КсрабFn = Byte.Parse(Настр.СработокFn_ДНЁМ_нисп.Text)
        End If
        If ДеньНочь_кн.Text.Contains("Ночь") Then
            КсрабЗВ = Byte.Parse(Настр.СработокЗВ_НОЧЬЮ_нисп.Text)
            КсрабFn = Byte.Parse(Настр.СработокFn_НОЧЬЮ_нисп.Text)
        End If

        If Настр.ContrFn_V.Checked Then
            ' With auto-search ticked, the settings form's NastrFn_Bttn_Click handler runs before
            ' the selection in FnHwndList_Lb is checked.
            If Настр.АвтопоискИстFn_V.Checked Then Настр.NastrFn_Bttn_Click(sender, e)

            ' An empty selection leaves no window to watch the carrier on, so the start is refused
            ' with a red board message, a loud sound and a dialog.
            If Настр.FnHwndList_Lb.SelectedItem = "" Then
                Tablo1.ForeColor = Color.OrangeRed
                Tablo1.Text = "Контроль несущей невозможен!"
                Tablo1.Enabled = True
                Tablo1.Visible = True
                Tablo1.BringToFront()
                PLRs.Play_wait_ГРОМКО("SOUNDs", "Cria")
                MsgBox("Для контроля Fn должно быть открыто (или открыто и свёрнуто)" & vbNewLine &
                       "окно настроек Behold на закладке  ""FM радио""  (Тюнер)." & vbNewLine & vbNewLine &
                       "Выберите строку в поле Fn на закладке ""Интерфейс / Fn""" & vbNewLine &
                       "в окне настроек этой программы  или отключите контроль Fn," & vbNewLine &
                       "сняв птичку ""Контролировать Fn"".")
                Focuss.Focus()
                Exit Sub
            Else
                Tablo1.ForeColor = Color.LimeGreen
                Tablo1.Text = ""
                Tablo1.Visible = False
            End If
        End If

        If Настр.ContrFn_V.Checked Then
            FnOK_lbl.Text = "On"
            FnOK_lbl.ForeColor = Color.LimeGreen
        Else
            FnOK_lbl.Text = "Off"
            FnOK_lbl.ForeColor = Color.OrangeRed
            PLRs.Play_wait_ГРОМКО("SOUNDs", "Cria")
            ' MsgBox returns a MsgBoxResult, and it fits in a Byte because vbYes and vbNo are the
            ' small values 6 and 7.
            Dim Otvet As Byte = MsgBox("Контроль несущей не включен (птичкой в окне настроек)!" & vbNewLine _
                                       & "ПРОДОЛЖИТЬ работу программы БЕЗ контроля несущей?", _
                                       vbYesNo, Application.ProductName)
            If Otvet = vbNo Then
                Focuss.Focus()
                Exit Sub
            Else
            End If
        End If

        StartControl()

        StopControl_Bttn.Enabled = True
        StopControl_Bttn.BringToFront()
        ChnlName_lbl.Text = "Контроль ВКЛючен"
        ChnlName_lbl.ForeColor = Color.LimeGreen
        ' Sets the LL, RR and Fn counters of every row back to "0", so each control run counts
        ' from zero.
        For R As Integer = 0 To Рстанции.Табл_Рстанции.RowCount - 1
            Рстанции.Табл_Рстанции.Item("LL", R).Value = "0"
            Рстанции.Табл_Рстанции.Item("RR", R).Value = "0"
            Рстанции.Табл_Рстанции.Item("Fn", R).Value = "0"
            Рстанции.Табл_Рстанции.Item("LL", R).Style.ForeColor = Color.FromKnownColor(KnownColor.Info)
            Рстанции.Табл_Рстанции.Item("RR", R).Style.ForeColor = Color.FromKnownColor(KnownColor.Info)
            Рстанции.Табл_Рстанции.Item("Fn", R).Style.ForeColor = Color.FromKnownColor(KnownColor.Info)
        Next
        
        
        ' The report line is stamped with a zero-padded time, so 9:05:07 is written as "09:05:07".
        Dim ДатаВремяОтчёта As String
        ДатаВремяОтчёта = Format(Now.Hour, "00") + ":" + Format(Now.Minute, "00") + ":" + Format(Now.Second, "00")
        ЗаписьВотчёт.ЗаписатьВотчёт(ДатаВремяОтчёта + _
                                    "            НАЧАЛИ контроль")
        Focuss.Focus()
    End Sub
    
    ''' <summary>
    ''' Puts the form into the running state: auto-listening off, TimerLR started, left and right
    ''' counters zeroed and the three bars at their full height of 100.
    ''' </summary>
    Sub StartControl()
        Рстанции.Отключить_режим_Автопрослушки()
        TimerLR.Start()
        S4radioL = 0
        S4radioR = 0
        LR_S4_Zakr_L_PB.Height = 100
        LR_S4_Zakr_R_PB.Height = 100
        LR_S4_Zakr_Fn_PB.Height = 100
        ' The user field is hidden and disabled while control runs. StopControl shows and enables it
        ' again.
        Top_lbl.Text = " " & User_нисп.Text
        User_нисп.Hide()
        User_нисп.Enabled = False
        Me.BringToFront()
    End Sub
    
    ''' <summary>
    ''' Stops control, then re-enables Start unless the channel label is DarkOrange, the same colour
    ''' that makes ChnlName_lbl_Click ignore clicks.
    ''' </summary>
    Sub StopControl_Bttn_Click(sender As System.Object, e As System.EventArgs) Handles StopControl_Bttn.Click
        StopControl()
        StartControl_Bttn.BringToFront()
        If ChnlName_lbl.ForeColor = Color.DarkOrange Then
        Else
            StartControl_Bttn.Enabled = True
        End If

        ' Resetting the label to LimeGreen here means the DarkOrange lock does not outlive this
        ' click.
        ChnlName_lbl.Text = ""
        ChnlName_lbl.ForeColor = Color.LimeGreen
        
        
        Dim ДатаВремяОтчёта As String
        ДатаВремяОтчёта = Format(Now.Hour, "00") + ":" + Format(Now.Minute, "00") + ":" + Format(Now.Second, "00")
        ЗаписьВотчёт.ЗаписатьВотчёт(ДатаВремяОтчёта + _
                                    "            ОСТАНОВИЛИ контроль")
        Focuss.Focus()
    End Sub
    
    ''' <summary>
    ''' Resets the counters and the three bars as StartControl does, plus S4tikov, then stops
    ''' TimerLR, starts TimerInd and gives the user field back.
    ''' </summary>
    Sub StopControl()
        S4radioL = 0
        S4radioR = 0
        S4tikov = 0
        LR_S4_Zakr_L_PB.Height = 100
        LR_S4_Zakr_R_PB.Height = 100
        LR_S4_Zakr_Fn_PB.Height = 100

        TimerLR.Stop()
        TimerInd.Start()
        Fn_Lbl.Text = "00"
        User_нисп.Enabled = True
        User_нисп.Show()
        Рстанции.Отключить_режим_Автопрослушки()
    End Sub
    
    Private Sub Pause_bttn_Click(sender As Object, e As EventArgs) Handles Pause_grey_bttn.Click, Pause_red_bttn.Click
        ' The two buttons show the state that Пауза keeps.
        Пауза = Not Пауза
        If Пауза Then
            Pause_grey_bttn.Visible = False
            Pause_red_bttn.Visible = True
        Else
            Pause_grey_bttn.Visible = True
            Pause_red_bttn.Visible = False
        End If
        Focuss.Focus()
    End Sub
    
    ''' <summary>
    ''' Moves the selection one row up, wrapping from the first row to the last; with 5 rows, row 0
    ''' goes to row 4 and row 3 goes to row 2.
    ''' </summary>
    Private Sub PrevCh_Bttn_Click(sender As Object, e As EventArgs) Handles PrevCh_Bttn.Click
        Tablo1.Text = ""
        Tablo1.ForeColor = Color.LimeGreen
        Tablo1.Visible = False

        ' With no rows there is nothing to move to, so only the "table not filled" board is shown.
        If Рстанции.Табл_Рстанции.Rows.Count = 0 Then
            Tablo1.Text = "Таблица не заполнена."
            Tablo1.ForeColor = Color.OrangeRed
            Tablo1.BringToFront()
            Tablo1.Visible = True
            Focuss.Focus()
            Exit Sub
        End If

        Dim TakCh As Int16 = Рстанции.Табл_Рстанции.CurrentRow.Index
        
        If TakCh <= 0 Then
            Рстанции.Табл_Рстанции.CurrentCell = Рстанции.Табл_Рстанции.Item("Рстанция", Рстанции.Табл_Рстанции.Rows.Count - 1)
        Else
            Рстанции.Табл_Рстанции.CurrentCell = Рстанции.Табл_Рстанции.Item("Рстанция", TakCh - 1)
        End If
        Focuss.Focus()
    End Sub
    
    ''' <summary>
    ''' Moves the selection one row down, wrapping from the last row to the first; with 5 rows, row
    ''' 4 goes to row 0 and row 1 goes to row 2.
    ''' </summary>
    Private Sub NextCh_Bttn_Click(sender As Object, e As EventArgs) Handles NextCh_Bttn.Click
        Tablo1.Text = ""
        Tablo1.ForeColor = Color.LimeGreen
        Tablo1.Visible = False

        If Рстанции.Табл_Рстанции.Rows.Count = 0 Then
            Tablo1.Text = "Таблица не заполнена."
            Tablo1.ForeColor = Color.OrangeRed
            Tablo1.BringToFront()
            Tablo1.Visible = True
            Focuss.Focus()
        Else
            Dim TakCh As Int16 = Рстанции.Табл_Рстанции.CurrentRow.Index
            If TakCh >= Рстанции.Табл_Рстанции.Rows.Count - 1 Then
                Рстанции.Табл_Рстанции.CurrentCell = Рстанции.Табл_Рстанции.Item("Рстанция", 0)
            Else
                Рстанции.Табл_Рстанции.CurrentCell = Рстанции.Табл_Рстанции.Item("Рстанция", TakCh + 1)
            End If
            
            Focuss.Focus()
        End If
        
    End Sub
    
    ''' <summary>
    ''' Reads the tuner's current channel and shows its station name and number; a valid channel
    ''' also sets Рст, which later report lines use as the station name.
    ''' </summary>
    Sub ChInfo()
        Dim ChnlN As Integer
        Dim ChName As String = ""

        SendMessageA(hBhWnd, WM_BHCMD, 1310, 0)
        ' The reply is used as a 1-based channel number, so 1 to RowCount is valid, and 0 or
        ' anything above the row count is rejected.
        ChnlN = SendMessageA(hBhWnd, WM_BHCMD, 1311, 0)
        
        If ChnlN > Рстанции.Табл_Рстанции.RowCount Or ChnlN <= 0 Then
            ' The warning sound, red number and report line appear only while Refresh_Bttn is
            ' visible; otherwise an invalid number changes nothing. The report still names the
            ' last valid station held in Рст.
            If Refresh_Bttn.Visible Then
                WMPlayer.URL = Application.StartupPath + "/SOUNDs/BadChNumber.wav"
                nChnl_lbl.Text = ChnlN
                nChnl_lbl.ForeColor = Color.OrangeRed
                Tablo1.Text = "Неправильный № канала"
                Tablo1.ForeColor = Color.OrangeRed
                ВремяОтчёта = Format(Now.Hour, "00") + ":" + Format(Now.Minute, "00") + ":" + Format(Now.Second, "00")
                ЗаписьВотчёт.ЗаписатьВотчёт(ВремяОтчёта + "        " + Рст + "    НЕПР. № КАНАЛА")
            End If
        Else
            nChnl_lbl.Text = ""
            nChnl_lbl.ForeColor = Color.LimeGreen

            ChName = NazvKanala(ChnlN)
            ' Double underscores in stored names are shown as two spaces.
            ChnlName_lbl.Text = ChName.Replace("__", "  ")
            nChnl_lbl.Text = ChnlN.ToString
            Рст = ChName.Replace("__", "  ")
        End If

    End Sub
    
    ''' <summary>
    ''' Returns the trimmed Рстанция text of the row for a 1-based channel, so channel 3 reads row
    ''' 2, and channel 0 is treated as channel 1. It returns "" for an empty table or an empty cell.
    ''' Callers keep ChnlN between 0 and RowCount.
    ''' </summary>
    Public Function NazvKanala(ByVal ChnlN As Int32) As String
        NazvKanala = ""

        If Рстанции.Табл_Рстанции.RowCount = 0 Then
            Return NazvKanala
        End If

        Dim Index As Integer
        If ChnlN = 0 Then
            Index = 1
        Else
            Index = ChnlN
        End If

        If Рстанции.Табл_Рстанции.Item("Рстанция", Index - 1).Value = Nothing Then
        Else
            NazvKanala = Trim(Рстанции.Табл_Рстанции.Item("Рстанция", Index - 1).Value.ToString)
        End If
    End Function
    
    ''' <summary>
    ''' Switches the tuner to the next station to control: the first row after the current channel
    ''' whose V_рс box is ticked and whose Вкл cell is not OrangeRed, wrapping past the end. The
    ''' chosen row is then highlighted.
    ''' </summary>
    Private Sub NextCh()
        Dim ChnlN As Integer
        Dim ChName As String = ""

        ChnlN = SendMessageA(hBhWnd, WM_BHCMD, 1311, 0)

        ' Unlike ChInfo, channel 0 passes this check; NazvKanala treats it as channel 1, and the
        ' search below starts at row 0.
        If ChnlN > Рстанции.Табл_Рстанции.RowCount Or ChnlN < 0 Then
            WMPlayer.URL = Application.StartupPath + "/SOUNDs/BadChNumber.wav"
            nChnl_lbl.Text = ChnlN
            nChnl_lbl.ForeColor = Color.OrangeRed
            Tablo1.Text = "Неправильный № канала"
            Tablo1.ForeColor = Color.OrangeRed
            ВремяОтчёта = Format(Now.Hour, "00") + ":" + Format(Now.Minute, "00") + ":" + Format(Now.Second, "00")
            ЗаписьВотчёт.ЗаписатьВотчёт(ВремяОтчёта + "        " + Рст + "    НЕПР. № КАНАЛА (" & ChnlN & ")")
            Exit Sub
        End If
        
        ChName = NazvKanala(ChnlN)
        ChnlName_lbl.Text = ChName.Replace("__", "  ")
        nChnl_lbl.Text = ChnlN.ToString

        ' T starts at the current 1-based channel, which is the 0-based index of the following
        ' row: on channel 3 (row 2) the search starts at row 3. The bound RowCount lets T reach
        ' one past the last row, which triggers the wrap.
        For T As Integer = ChnlN To Рстанции.Табл_Рстанции.RowCount
            If T >= Рстанции.Табл_Рстанции.RowCount Then
                ' Reaching the end of the table completes a pass, so Send_СМСув is called before
                ' the search restarts at row 0.
                Send_СМСув()

                ChnlN = 0
                ' T = -1 makes the outer loop resume at row 0 after this wrap search. It meets the
                ' same first eligible row, switches to it again with a 1-based ChnlN and ends
                ' there.
                T = -1
                CurrRowN = 0
                Рстанции.Табл_Рстанции.ClearSelection()
                For i As Integer = 0 To Рстанции.Табл_Рстанции.RowCount - 1
                    ' Inside this search ChnlN rises together with i, so it holds the 0-based
                    ' index of the row being tested.
                    If Рстанции.Табл_Рстанции.Item("V_рс", i).Value = True And Рстанции.Табл_Рстанции.Item("Вкл", i).Style.ForeColor <> Color.OrangeRed Then
                
                        SendMessageA(hBhWnd, WM_BHCMD, 1225, ChnlN + 1)   ' the tuner counts channels from 1
                        CurrRowN = ChnlN
                        Рстанции.Табл_Рстанции.CurrentCell = Рстанции.Табл_Рстанции.Item("Рстанция", ChnlN)
                        Рстанции.Табл_Рстанции.ClearSelection()
                        Рстанции.Табл_Рстанции.Refresh()
                        ' Landing on the first row ends an auto-listening run that is in progress.
                        If Рстанции.Табл_Рстанции.CurrentRow.Index = 0 Then
                            If Автопрослушка_идёт Then Рстанции.Отключить_режим_Автопрослушки()
                        End If
                        Call ChInfo()
                        Exit For
                    End If

                    ChnlN += 1
                    ' Stops control and raises the alarm once the wrap search has passed every row
                    ' without finding one to control.
                    If ChnlN >= Рстанции.Табл_Рстанции.RowCount Then
                        StopControl()
                        Dim ДатаВремяОтчёта As String
                        ДатаВремяОтчёта = Format(Now.Hour, "00") + ":" + Format(Now.Minute, "00") + ":" + Format(Now.Second, "00")
                        ЗаписьВотчёт.ЗаписатьВотчёт(ДатаВремяОтчёта + _
                                                    "            ОСТАНОВИЛИ контроль (не проставлены птички контроля радиостанций)")
                        Tablo1.Text = "Птички НЕ проставлены." + vbNewLine + "Радиостанции" + vbNewLine + "НЕ КОНТРОЛИРУЮТСЯ!"
                        Tablo1.ForeColor = Color.OrangeRed
                        Tablo1.BringToFront()
                        Tablo1.Visible = True
                        Tablo1.Refresh()
                        PLRs.Play_wait_ГРОМКО("SOUNDs", "Cria")
                        PLRs.Play_wait_ГРОМКО("SOUNDs", "Cria")
                        If Настр.Подавать_сигнал_Тревога_V.Checked Then PLRs.Play_wait_ГРОМКО("SOUNDs", "Trevoga")
                        Exit Sub
                    End If
                Next
            Else

                Try
                
                    ' Value.ToString throws when a V_рс cell holds Nothing. The catch then shows
                    ' the error board and plays the alarm twice, and the loop goes on to the next
                    ' row.
                    If Рстанции.Табл_Рстанции.Item("V_рс", T).Value.ToString = "True" And Рстанции.Табл_Рстанции.Item("Вкл", T).Style.ForeColor <> Color.OrangeRed Then
                        ' ChnlN becomes 1-based again for the tuner, so row 4 is sent as channel
                        ' 5.
                        ChnlN = T + 1
                        CurrRowN = T
                        SendMessageA(hBhWnd, WM_BHCMD, 1225, ChnlN)
                        Рстанции.Табл_Рстанции.Refresh()
                        Call ChInfo()
                        Exit For
                    End If
                Catch ex As Exception
                    Tablo1.Text = "Ошибка опроса р/станций." + vbNewLine + "Возможно, в таблице больше строк, чем р/станций."
                    Tablo1.ForeColor = Color.OrangeRed
                    Tablo1.BringToFront() : Tablo1.Visible = True : Tablo1.Refresh()
                    PLRs.Play_wait_ГРОМКО("SOUNDs", "Cria") : PLRs.Play_wait_ГРОМКО("SOUNDs", "Cria")
                End Try
                
            End If

        Next

        ' Every cell outside the Звук, V_рс and V_SMS columns gets the plain Info background,
        ' which removes the previous highlight.
        For i As Integer = 0 To Рстанции.Табл_Рстанции.RowCount - 1
            For Y As Integer = 0 To Рстанции.Табл_Рстанции.ColumnCount - 1

                If Рстанции.Табл_Рстанции.Columns.Item( _
                   Рстанции.Табл_Рстанции.Item(Y, i).ColumnIndex).Name <> "Звук" And Рстанции.Табл_Рстанции.Columns.Item( _
               Рстанции.Табл_Рстанции.Item(Y, i).ColumnIndex).Name <> "V_рс" And Рстанции.Табл_Рстанции.Columns.Item( _
               Рстанции.Табл_Рстанции.Item(Y, i).ColumnIndex).Name <> "V_SMS" Then
                    Рстанции.Табл_Рстанции.Item(Y, i).Style.BackColor = Color.FromKnownColor(KnownColor.Info)
                End If
            Next
        Next

        ' The chosen row, ChnlN - 1 because ChnlN is 1-based here, is painted orange during normal
        ' control and LightSeaGreen during auto-listening.
        If Автопрослушка_идёт = False Then

            Рстанции.Табл_Рстанции.Item("N", ChnlN - 1).Style.BackColor = Color.Orange
            Рстанции.Табл_Рстанции.Item("Рстанция", ChnlN - 1).Style.BackColor = Color.Orange
            Рстанции.Табл_Рстанции.Item("Частота", ChnlN - 1).Style.BackColor = Color.Orange

            Рстанции.Табл_Рстанции.Item("LL", ChnlN - 1).Style.BackColor = Color.Orange
            Рстанции.Табл_Рстанции.Item("RR", ChnlN - 1).Style.BackColor = Color.Orange
            Рстанции.Табл_Рстанции.Item("Fn", ChnlN - 1).Style.BackColor = Color.Orange

            Рстанции.Табл_Рстанции.Item("Откл", ChnlN - 1).Style.BackColor = Color.Orange
            Рстанции.Табл_Рстанции.Item("Вкл", ChnlN - 1).Style.BackColor = Color.Orange

        Else

            Рстанции.Табл_Рстанции.Item("N", ChnlN - 1).Style.BackColor = Color.LightSeaGreen
            Рстанции.Табл_Рстанции.Item("Рстанция", ChnlN - 1).Style.BackColor = Color.LightSeaGreen
            Рстанции.Табл_Рстанции.Item("Частота", ChnlN - 1).Style.BackColor = Color.LightSeaGreen

            Рстанции.Табл_Рстанции.Item("LL", ChnlN - 1).Style.BackColor = Color.LightSeaGreen
            Рстанции.Табл_Рстанции.Item("RR", ChnlN - 1).Style.BackColor = Color.LightSeaGreen
            Рстанции.Табл_Рстанции.Item("Fn", ChnlN - 1).Style.BackColor = Color.LightSeaGreen

            Рстанции.Табл_Рстанции.Item("Вкл", ChnlN - 1).Style.BackColor = Color.LightSeaGreen
            Рстанции.Табл_Рстанции.Item("Откл", ChnlN - 1).Style.BackColor = Color.LightSeaGreen

        End If

    End Sub
    
    ''' <summary>
    ''' Opens a console window with cmd /k, which keeps it open to show the message; each
    ''' "&amp;&amp;" inside Soobshen chains another echo, one line each. Shell returns without
    ''' waiting.
    ''' </summary>
    Sub TeaChana(ByVal Soobshen As String)
        Shell("cmd.exe /k echo " + Soobshen + " && echo _                                                 && echo _                                                ", vbNormalFocus, False)
    End Sub
    
    Sub Set_MMTS(ByVal HHtsd As Integer)
    End Sub

    ''' <summary>
    ''' Always returns "08", because the second assignment overwrites the first.
    ''' </summary>
    Function Get_MMTS() As String
        Get_MMTS = ""
        Get_MMTS = "08"
    End Function

    ''' <summary>
    ''' Ends monitoring when the user has no rights to the program: TimerLR stops, the control
    ''' buttons are disabled, the closing is logged, a console message is shown and the form closes.
    ''' </summary>
    Sub NPRn()
        TimerLR.Stop()
        StartControl_Bttn.Enabled = False
        StopControl_Bttn.Enabled = False

        Dim ДатаВремяОтчёта As String
        ДатаВремяОтчёта = Format(Now.Hour, "00") + ":" + Format(Now.Minute, "00") + ":" + Format(Now.Second, "00")
        ЗаписьВотчёт.ЗаписатьВотчёт(ДатаВремяОтчёта + _
                                    "            Пpoгрaммa ЗAКPЫTА пo причинe oтсyтcтвия пpaв нa нeё")
        Nastr_Bttn.Enabled = False : PrevCh_Bttn.Enabled = False : NextCh_Bttn.Enabled = False : ДеньНочь_кн.Enabled = False
        Dim CoobsheN As String = "    Вы (бoльшe) не имеете права работать с пpoгpаммoй  " + Me.ProductName + ". && echo     Для получения сaнкциoниpовaнногo дocтупa oбpaщатьcя: && echo     support@radiowatch.example    или    8-000-000-00-00        . && echo     Иван Петров"
        TeaChana(CoobsheN)
        Me.Close()
    End Sub
    
    ''' <summary>
    ''' A click on the form itself hides the board.
    ''' </summary>
    Private Sub ФормА_Click(sender As Object, e As EventArgs) Handles Me.Click
        HideTABLOs()
    End Sub
    
    Private Sub Tablos_Click(sender As Object, e As EventArgs) Handles Tablo1.Click
        HideTABLOs()
    End Sub
    
    ''' <summary>
    ''' Returns the board to hidden, empty and LimeGreen, and restores the top label from the
    ''' current user text.
    ''' </summary>
    Private Sub HideTABLOs()
        Tablo1.Text = ""
        Tablo1.Visible = False
        Tablo1.ForeColor = Color.LimeGreen
        Top_lbl.Text = " " & User_нисп.Text
        ChnlName_lbl.Text = ""
    End Sub
    
    ''' <summary>
    ''' Toggles the settings form. When shown, it is placed at the position kept in its NastrTop_Lbl
    ''' and NastrLeft_Lbl labels, clamped so it never starts above or left of the screen origin.
    ''' Int16.Parse throws if those labels do not hold numbers.
    ''' </summary>
    Private Sub Nastr_Bttn_Click(sender As Object, e As EventArgs) Handles Nastr_Bttn.Click
        If Настр.Visible Then
            Настр.Visible = False
        Else
            Настр.Top = Int16.Parse(Настр.NastrTop_Lbl.Text)
            Настр.Left = Int16.Parse(Настр.NastrLeft_Lbl.Text)
            If Настр.Top < 0 Then Настр.Top = 0
            If Настр.Left < 0 Then Настр.Left = 0
            Настр.Show()
            Настр.Visible = True
            Настр.WindowState = FormWindowState.Normal
            Настр.ShowInTaskbar = True
            Настр.BringToFront()
            Настр.Focuss.Focus()
        End If
        Focuss.Focus()
    End Sub
    
    ''' <summary>
    ''' A DarkOrange channel label is left as it is; with any other colour, a click on either label
    ''' clears both labels.
    ''' </summary>
    Private Sub ChnlName_lbl_Click(sender As Object, e As EventArgs) Handles ChnlName_lbl.Click, nChnl_lbl.Click
        If ChnlName_lbl.ForeColor = Color.DarkOrange Then Exit Sub
        ChnlName_lbl.Text = ""
        nChnl_lbl.Text = ""
        ChnlName_lbl.ForeColor = Color.LimeGreen
        nChnl_lbl.ForeColor = Color.LimeGreen
        ChnlName_lbl.SendToBack()
    End Sub
    
    ''' <summary>
    ''' Both timers are stopped before the form closes, so no tick runs against the closed form.
    ''' </summary>
    Private Sub Off_Bttn_Click(sender As Object, e As EventArgs) Handles Off_Bttn.Click
        TimerLR.Stop()
        TimerInd.Stop()
        Me.Close()
        Me.Dispose()
        Focuss.Focus()
    End Sub
      
End Class
