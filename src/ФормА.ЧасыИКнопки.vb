' Runs the main form's window handling and its clock-driven work: closing, hiding to the tray,
' opening the station and report windows, reloading settings, switching day/night thresholds and
' sound, and starting auto-listening. A timer writes the clock labels, and their TextChanged
' events do the scheduled work. Because a label raises TextChanged only when its text really
' changes, the hour handler runs once per new hour and the minute handler once per new minute. The
' Автопрослушка_идёт flag is shared between the minute handler, the auto-listen button and
' Рстанции, which switches the mode off.
Option Explicit On
Imports System.IO
Imports System.Threading
Imports Microsoft.VisualBasic
Partial Public Class ФормА
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' TimerLR.Enabled tells the two kinds of close apart: with it off the close is logged as
    ''' normal, and with it on it is logged as an emergency close and also reported by SMS.
    ''' </summary>
    Private Sub ФормА_FormClosing(ByVal sender As Object, _
                            ByVal e As System.Windows.Forms.FormClosingEventArgs) _
                            Handles Me.FormClosing
        ' Each part is zero-padded, so 9:05:03 becomes "09:05:03".
        Dim времячас As String = Format(Now.Hour, "00") + ":" + Format(Now.Minute, "00") + ":" + Format(Now.Second, "00")
        If Not TimerLR.Enabled Then
            ЗаписатьВотчёт("" & времячас & "            Программа ЗАКРЫТА")
        Else
            ' ToShortDateString follows the current culture, so the date format in the SMS depends
            ' on the machine settings.
            Dim времядата As String = Now.ToShortDateString
            Dim времячасмин As String = Format(Now.Hour, "00") + ":" + Format(Now.Minute, "00")
            ЗаписатьВотчёт("" & времячас & "            Программа ЗАКРЫТА аварийно")
            ОтправитьСМС(времядата & "        " & времячасмин & "    Аварийное закрытие программы " & Replace(ProductName, "_", " "))
        End If
    End Sub
    Private Sub ToTray_Bttn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToTray_Bttn.Click
        ' Each button handler here first moves keyboard focus to Focuss and only then acts.
        Focuss.Focus()
        ' The window is minimized, then hidden, and only the tray icon can bring it back.
        ShowWindow(Handle, SW_MINIMIZE)
        Hide()
        ' The tray icon is shown only while the window is hidden, and the tray click hides it
        ' again.
        NotifyIconn.Visible = True
    End Sub
    Private Sub Svernut_Bttn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Svernut_Bttn.Click
        Focuss.Focus()
        ShowWindow(Handle, SW_MINIMIZE)
    End Sub
    ''' <summary>
    ''' Restores the window hidden by ToTray_Bttn_Click and removes the tray icon.
    ''' </summary>
    Private Sub NotifyIconn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotifyIconn.Click
        ' Show and BringToFront are still needed after SW_RESTORE, because Hide cleared
        ' visibility.
        ShowWindow(Handle, SW_RESTORE)
        Show()
        BringToFront()
        ФормА_LocationChanged(sender, e)
        NotifyIconn.Visible = False
    End Sub
    Private Sub NotifyIconn_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIconn.MouseMove
        ' The tooltip is rebuilt on every hover, so it always carries the current form title.
        NotifyIconn.Text = Application.ProductName & "      " & Me.Text
    End Sub
    ''' <summary>
    ''' Show makes the station window visible, and setting Normal restores it if it was minimized.
    ''' The form's LocationChanged handler is then called directly, so its work also runs once the
    ''' window is open.
    ''' </summary>
    Private Sub ShowRst_Bttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowRst_Bttn.Click
        Focuss.Focus()
        Рстанции.Show()
        Рстанции.WindowState = FormWindowState.Normal
        ФормА_LocationChanged(sender, e)
    End Sub
    ''' <summary>
    ''' Same sequence as ShowRst_Bttn_Click, applied to the report window.
    ''' </summary>
    Private Sub ShowTableOt4et_Bttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowTableOt4et_Bttn.Click
        Focuss.Focus()
        Отчёт.Show()
        Отчёт.WindowState = FormWindowState.Normal
        ФормА_LocationChanged(sender, e)
    End Sub
    ''' <summary>
    ''' Only these three labels are written here. Their TextChanged handlers then run the hourly and
    ''' per-minute tasks.
    ''' </summary>
    Private Sub ЭлКлк_Тмр_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ЭлКлк_Тмр.Tick
        ЭлКлк_Л.Text = Format(Now.Hour, "00") & ":" & Format(Now.Minute, "00")
        ЭлКлкSS_Л.Text = "." & Format(Now.Second, "00")
        ЭлКлкHH_Л.Text = Format(Now.Hour, "00")
    End Sub
    ''' <summary>
    ''' Reloads the settings, SMS, e-mail, station table, report table and INI values, in that
    ''' order.
    ''' </summary>
    Private Sub Refresh_Bttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Refresh_Bttn.Click
        ChnlName_lbl.Text = ""
        ' The colour is reset to LimeGreen first, so a DarkOrange colour after the reloads can
        ' only have been set by one of the calls in between.
        ChnlName_lbl.ForeColor = Color.LimeGreen
        Настр.ObnovitObshNastr_Bttn_Click(sender, e)
        ОбновитьСМС()
        ОбновитьEM()
        Рстанции.ОбновитьРС_Кн_Click(sender, e)
        Отчёт.ОбновитьТаблицу_Кн_Click(sender, e)
        HideTABLOs()
        NastrFromINI()
        ФормА_LocationChanged(sender, e)
        ' If a reload marked the channel label DarkOrange, the label is cleared and Tablo1 shows
        ' that control may be started.
        If ChnlName_lbl.ForeColor = Color.DarkOrange Then
            ChnlName_lbl.Text = ""
            ChnlName_lbl.ForeColor = Color.LimeGreen
            Tablo1.Text = "Можно запускать контроль"
            Tablo1.BringToFront()
            Tablo1.Visible = True
        End If
        ' The start button is enabled whether or not the DarkOrange case occurred.
        StartControl_Bttn.Enabled = True
        StartControl_Bttn.BringToFront()
        Focuss.Focus()
    End Sub
    ''' <summary>
    ''' Runs each time the hour label changes. That includes its first fill after start-up, because
    ''' the label's text changes from its initial value.
    ''' </summary>
    Private Sub ЭлКлкHH_Л_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ЭлКлкHH_Л.TextChanged

        ' If a Shiffts folder exists under the startup path, a console window opens showing
        ' today's date and a fixed message. Two sounds are played and awaited, and then the
        ' application is asked to exit.
        If Directory.Exists(Application.StartupPath & "\Shiffts") Then
            Try
                Shell("cmd.exe /k echo " & Format(Now.Day, "00") & "." & Format(Now.Month, "00") & "." & Format(Now.Year, "0000") & _
                " && echo Вы бoльше нe имeeте прaва рaбoтать c прoгрaммой  " & Application.ProductName & "." _
                & " && echo Время дeмoнcтpaционнoгo периода иcтeклo." & _
                "              && echo ." & "                                                   " & _
                " && echo Для пoлучeния пoлнoй вepсии обращаться:" & _
                " && echo ." + "                                                   " & _
                " && echo 8-900-000-00-00    или    info@vendor.example        ." & _
                " && echo ." & "                                                   " & _
                " && echo ." & "                                     Иван Петров" & _
                " && echo ." & "                                                   ", AppWinStyle.NormalFocus, False)

                PLRs.Play_wait_ГРОМКО("SOUNDs", "Cria")
                PLRs.Play_wait_ГРОМКО("SOUNDs", "Trevoga")
                ' Application.Exit only asks the message loop to end, so execution goes on to
                ' Vigvam and Exit Sub. Any exception in this block is swallowed by the empty
                ' Catch, and the code then falls through to the hour check.
                Application.Exit()
                Vigvam()
                Exit Sub
            Catch
            End Try
        End If
        ' Old reports are deleted when the hour label becomes 10 or 22, so in normal running this
        ' happens twice a day.
        If ЭлКлкHH_Л.Text = "10" Or ЭлКлкHH_Л.Text = "22" Then
            Настр.DelOldOt4eti()
        End If
    End Sub
    ''' <summary>
    ''' Returns True when today lies within a date range decoded from Меттл.ФроllТиmm. Otherwise it
    ''' calls Меттл.ПриВыходеЗаДаты and returns False.
    ''' </summary>
    Public Function ПровПоДате()
        Dim ФроllТи As String = ""
        Dim ФроllТимм As String
        Dim ProverkaPOdate As Boolean = False
        ФроllТимм = Меттл.ФроllТиmm
        ' A value equal to this fixed string skips the date check altogether.
        If ФроllТимм = "НфСгДфрвр" Then
            ProverkaPOdate = True
            Return ProverkaPOdate
        End If
        ' The start date comes before "Y" and the end date after it. A value with no "Y" makes
        ' index (1) throw.
        Dim Date1, Date2 As String
        Date1 = Split(ФроllТимм, "Y")(0)
        Date2 = Split(ФроllТимм, "Y")(1)

        ' All digits are removed first, so only the letters mapped below produce digits in the
        ' result.
        For Stut As Int16 = 0 To 9
            Date1 = Replace(Date1, Stut, "")
            Date2 = Replace(Date2, Stut, "")
        Next
        ' The start part and the end part are decoded with two different letter tables.
        Date1 = Replace(Date1, "F", "1")
        Date1 = Replace(Date1, "B", "2")
        Date1 = Replace(Date1, "Ш", "3")
        Date1 = Replace(Date1, "C", "4")
        Date1 = Replace(Date1, "H", "5")
        Date1 = Replace(Date1, "O", "6")
        Date1 = Replace(Date1, "D", "7")
        Date1 = Replace(Date1, "L", "8")
        Date1 = Replace(Date1, "G", "9")
        Date1 = Replace(Date1, "E", "0")
        Date2 = Replace(Date2, "S", "1")
        Date2 = Replace(Date2, "Д", "2")
        Date2 = Replace(Date2, "M", "3")
        Date2 = Replace(Date2, "О", "4")
        Date2 = Replace(Date2, "Z", "5")
        Date2 = Replace(Date2, "T", "6")
        Date2 = Replace(Date2, "Н", "7")
        Date2 = Replace(Date2, "А", "8")
        Date2 = Replace(Date2, "Е", "9")
        Date2 = Replace(Date2, "U", "0")

        ' The eight digits are arranged as dd.mm.yyyy, so a decoded "01022020" becomes
        ' "01.02.2020". Date.Parse reads the result using the current culture.
        Date1 = LSet(Date1, 2) & "." & Mid(Date1, 3, 2) & "." & Mid(Date1, 5, 4)
        Date2 = LSet(Date2, 2) & "." & Mid(Date2, 3, 2) & "." & Mid(Date2, 5, 4)

        ' Both ends of the range are inclusive.
        If Date.Today >= Date.Parse(Date1) And Date.Today <= Date.Parse(Date2) Then
            ProverkaPOdate = True
        Else
            Меттл.ПриВыходеЗаДаты()
        End If
        Return ProverkaPOdate
    End Function

    Private Sub SoundCheck_Bttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SoundCheck_Bttn.Click

        ' If the sound folder is missing, the user gets a message and the handler returns before
        ' any sound is played.
        If Not Directory.Exists(Application.StartupPath & "\SOUNDs\") Then MsgBox("Папки со звуками программы  " & vbCrLf & vbCrLf & Application.StartupPath & "\SOUNDs\" & vbCrLf & vbCrLf & "не существует." & vbCrLf & "Звуки программы не могут быть воспроизведены.", MsgBoxStyle.OkOnly, Me.ProductName + ": " + "Проверка существования звуковых файлов программы") : Focuss.Focus() : Exit Sub
        Focuss.Focus()
        ' Repaints the button so it looks released before the sound starts in the background.
        SoundCheck_Bttn.Refresh()
        PLRs.Play_BG_тише("SOUNDs", "Trevoga")

    End Sub
    ''' <summary>
    ''' Flips the mute flag, passes it to the window hBhWnd as command 1306, and shows the matching
    ''' icon.
    ''' </summary>
    Private Sub GrBeholda_Bttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrBeholda_Bttn.Click
        SoundMuteBehold = Not SoundMuteBehold
        SendMessageA(hBhWnd, WM_BHCMD, 1306, CUInt(SoundMuteBehold)) 'включаем-выключаем динамик бихевиориста
        If SoundMuteBehold = True Then
            GrBeholda_Bttn.Image = My.Resources.SoundOff
        End If
        If SoundMuteBehold = False Then
            GrBeholda_Bttn.Image = My.Resources.SoundOn
        End If
        Focuss.Focus()
    End Sub
    Private Sub NightMode_кн_клк(ByVal sender As Object, ByVal e As System.EventArgs) Handles ДеньНочь_кн.Click
        ' The button's ForeColor is the mode state: the default Control colour means day, so a
        ' click switches to night.
        If ДеньНочь_кн.ForeColor = Color.FromKnownColor(KnownColor.Control) Then
            ДеньНочь_кн.ForeColor = Color.DodgerBlue
            КсрабЗВ = Byte.Parse(Настр.СработокЗВ_НОЧЬЮ_нисп.Text)
            КсрабFn = Byte.Parse(Настр.СработокFn_НОЧЬЮ_нисп.Text)
            ДеньНочь_кн.Text = "Ночь " + Настр.СработокЗВ_НОЧЬЮ_нисп.Text
            ЗаписатьВотчёт("" & Format(Now.Hour, "00") & ":" & Format(Now.Minute, "00") & ":" & Format(Now.Second, "00") & "            Режим НОЧЬ")
        Else
            ДеньНочь_кн.ForeColor = Color.FromKnownColor(KnownColor.Control)
            КсрабЗВ = Byte.Parse(Настр.СработокЗВ_ДНЁМ_нисп.Text)
            КсрабFn = Byte.Parse(Настр.СработокFn_ДНЁМ_нисп.Text)
            ДеньНочь_кн.Text = "День " + Настр.СработокЗВ_ДНЁМ_нисп.Text
            ЗаписатьВотчёт("" & Format(Now.Hour, "00") & ":" & Format(Now.Minute, "00") & ":" & Format(Now.Second, "00") & "            Режим ДЕНЬ")
        End If
        Focuss.Focus()
    End Sub
    Private Sub ChnlName_Lbl_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChnlName_lbl.TextChanged
        ChnlName_lbl.BringToFront()
    End Sub
    ''' <summary>
    ''' Runs once per minute change. Text containing "!" skips all of the work below.
    ''' </summary>
    Private Sub ЭлКлк_Л_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ЭлКлк_Л.TextChanged
        If ЭлКлк_Л.Text.Contains("!") Then Exit Sub
        ПровВремениВклОтклКонтроляРст(sender)
        ' At midnight a daily report file is created if missing. Format with "00" gives at least
        ' two digits, so the year stays full and the name comes out like 05.03.2024.txt.
        If ЭлКлк_Л.Text = "00:00" Then
            Dim НапрямПапокОтчётовИЗвуков As String = Application.StartupPath & "\Отчёты\"
            If Not System.IO.Directory.Exists(НапрямПапокОтчётовИЗвуков) Then
                System.IO.Directory.CreateDirectory(НапрямПапокОтчётовИЗвуков)
            End If
            Dim ОтчётыНаSMB As String = НапрямПапокОтчётовИЗвуков & Format(Today.Day, "00") & "." & Format(Today.Month, "00") & "." & Format(Today.Year, "00") & ".txt"
            Try
                If Not IO.File.Exists(ОтчётыНаSMB) Then
                    System.IO.File.Create(ОтчётыНаSMB).Close()
                End If
            Catch ex As Exception
            End Try
        End If
        'ЗАПУСК По таймеру увеличения времени добавилось проверка - если не идёт Автопрослушка
        If Автопрослушка_идёт = True Then Exit Sub

        ' Auto-listening starts only if it is not already running and its checkbox is ticked.
        If Автопрослушка_V.Checked = False Then Exit Sub

        ' The setting gives the interval in minutes. Because the minute is always two digits,
        ' EndsWith is an exact match here: with "15" selected, 14:45 gives "45" and starts a run.
        If Настр.Автопрослушка_на_каждой_нисп.Text = "00" And Format(Now.Minute, "00").EndsWith("00") Then
            Автопрослушка_р_станций() : Exit Sub
        End If

        If Настр.Автопрослушка_на_каждой_нисп.Text = "10" And (Format(Now.Minute, "00").EndsWith("00") Or Format(Now.Minute, "00").EndsWith("10") Or Format(Now.Minute, "00").EndsWith("20") Or Format(Now.Minute, "00").EndsWith("30") Or Format(Now.Minute, "00").EndsWith("40") Or Format(Now.Minute, "00").EndsWith("50")) Then
            Автопрослушка_р_станций() : Exit Sub
        End If

        If Настр.Автопрослушка_на_каждой_нисп.Text = "15" And (Format(Now.Minute, "00").EndsWith("00") Or Format(Now.Minute, "00").EndsWith("15") Or Format(Now.Minute, "00").EndsWith("30") Or Format(Now.Minute, "00").EndsWith("45")) Then
            Автопрослушка_р_станций() : Exit Sub
        End If

        If Настр.Автопрослушка_на_каждой_нисп.Text = "20" And (Format(Now.Minute, "00").EndsWith("00") Or Format(Now.Minute, "00").EndsWith("20") Or Format(Now.Minute, "00").EndsWith("40")) Then
            Автопрослушка_р_станций() : Exit Sub
        End If

        If Настр.Автопрослушка_на_каждой_нисп.Text = "30" And (Format(Now.Minute, "00").EndsWith("00") Or Format(Now.Minute, "00").EndsWith("30")) Then
            Автопрослушка_р_станций() : Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' The same button starts auto-listening or, while it is running, has the station window switch
    ''' it off.
    ''' </summary>
    Private Sub Автопрослушка_кн_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Автопрослушка_кн.Click
        If Автопрослушка_идёт = False Then
            Автопрослушка_р_станций()
        Else
            Рстанции.Отключить_режим_Автопрослушки()
        End If
        Focuss.Focus()
    End Sub
    ''' <summary>
    ''' Starts auto-listening at the first station: it selects USB-1, highlights row 0 of the
    ''' station table, and sets TimerLR to half the per-station duration.
    ''' </summary>
    Private Sub Автопрослушка_р_станций()
        Dim ЦикловПрослуш As Int16 = Convert.ToInt16(Настр.Циклов_автопрослушки_нисп.Text)
        Dim ДлительнАвтопр1ст As Int16 = Convert.ToInt16(Настр.Длитть_автопросл_1станции_нисп.Text)
        ' Integer division, so a duration of 15 gives 7, and TimerLR gets 7000 ms.
        Dim ДлительнАвтопрослуш1_2 As Int16 = ДлительнАвтопр1ст \ 2 'Целочисленное Деление На 2
        SendMessageA(hBhWnd, WM_BHCMD, 1225, 1) 'USB-1
        ChnlName_lbl.Text = Рстанции.Табл_Рстанции("Рстанция", 0).Value
        Рстанции.Табл_Рстанции("N", 0).Style.BackColor = Color.LightSeaGreen
        Рстанции.Табл_Рстанции("Рстанция", 0).Style.BackColor = Color.LightSeaGreen
        Рстанции.Табл_Рстанции("Частота", 0).Style.BackColor = Color.LightSeaGreen
        Рстанции.Табл_Рстанции("LL", 0).Style.BackColor = Color.LightSeaGreen
        Рстанции.Табл_Рстанции("RR", 0).Style.BackColor = Color.LightSeaGreen
        Рстанции.Табл_Рстанции("Fn", 0).Style.BackColor = Color.LightSeaGreen
        Рстанции.Табл_Рстанции("Вкл", 0).Style.BackColor = Color.LightSeaGreen
        Рстанции.Табл_Рстанции("Откл", 0).Style.BackColor = Color.LightSeaGreen
        ' Only the interval is set here. TimerLR is neither started nor stopped.
        TimerLR.Interval = ДлительнАвтопрослуш1_2 * 1000
        отчётов = 1
        ' Turquoise on the channel label and the button marks the auto-listen mode.
        ChnlName_lbl.ForeColor = Color.Turquoise
        Автопрослушка_кн.ForeColor = Color.Turquoise
        Рстанции.Табл_Рстанции.Refresh()
        ' Forces an immediate repaint, because the volume call that follows runs before the
        ' message loop can paint.
        ChnlName_lbl.Refresh()
        Автопрослушка_кн.Refresh()

        Автопрослушка_идёт = True 'таймер автопрослушки выключает автопрослушку. 
        ВКЛючить_громкость()
    End Sub

End Class
