' Shows one day's event report, read from a text file named by date, in the grid Tabl_Ot4et,
' filters it by station and by event kind, colours rows by event and shows the time between the
' first and last selected rows. Most actions run ВыборкаПоКАНАЛУ, which reloads the file for Datta
' and applies the station filter, then ВыборкаПоСОБЫТИЮ, which hides rows by event, colours them
' and returns to the row saved in StrN. FromFormINI must run before these, since it sets the combo
' texts they read. The window is moved and resized through its own mouse handlers, and a timer
' reloads today's report when its file changes.
Imports System.IO
Imports System.Runtime.InteropServices

Public Class Отчёт
    ''' <summary>
    ''' Date of the report on show, as a short date string. FromOt4etTXT uses it as the file name
    ''' under Отчёты, so it must have the same text as those file names. It is set by Ot4et_Load,
    ''' Today_Bttn_Click, the calendar and the refresh timer.
    ''' </summary>
    Dim Datta As String
    ''' <summary>
    ''' Row index saved before a reload, so that the same row, or the next visible one, can become
    ''' current again afterwards. It is a Short, so a RowIndex above 32767 makes the assignment
    ''' throw. The empty catches around those assignments then keep the old value.
    ''' </summary>
    Dim StrN As Short
#Region "Передвижение окна"
    ''' <summary>
    ''' Answering every WM_NCHITTEST with HTCAPTION, without calling the base procedure, makes
    ''' Windows treat any point of the form as its title bar. Pressing anywhere on the form and
    ''' dragging therefore moves the window.
    ''' </summary>
    Private Const WM_NCHITTEST As Integer = &H84
    Private Const HTCAPTION As Integer = &H2
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Select Case m.Msg
            Case WM_NCHITTEST
                m.Result = HTCAPTION
            Case Else
                MyBase.WndProc(m)
        End Select
    End Sub
    ''' <summary>
    ''' Mouse-down point inside the pressed control. Top_Lbl and all four edge controls share it. It
    ''' is declared without a type, so it is Object and the arithmetic on it is late-bound. Only one
    ''' drag at a time can use it.
    ''' </summary>
    Public BarX, BarY
    Private Sub Lbl_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Top_Lbl.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            BarX = e.X
            BarY = e.Y
        End If
    End Sub
    ''' <summary>
    ''' Drag state for presses on the form surface itself. Form_MouseDown, Form_MouseMove and
    ''' Form_MouseUp use it instead of BarX and BarY.
    ''' </summary>
    Dim Moving As Boolean = False
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer
    Private Sub Form_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub
        Moving = True
        MouseDownX = e.X
        MouseDownY = e.Y
    End Sub
    ''' <summary>
    ''' Top_Lbl moves with the form, so e.X and e.Y stay relative to the label, and their offset
    ''' from the press point equals the cursor's travel. Example: pressed at Y 5 and now at Y 12,
    ''' the form moves 7 pixels down. The cursor is then again at Y 5 inside the label.
    ''' </summary>
    Private Sub Lbl_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Top_Lbl.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Top = Me.Top + e.Y - BarY
            Me.Left = Me.Left + e.X - BarX
        End If
    End Sub
    Private Sub Form_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        Dim p As New Point
        If Moving Then
            ' Same offset method as Lbl_MouseMove. Example: pressed at X 40 and now at X 55,
            ' Location.X grows by 15.
            p.X = Me.Location.X + (e.X - MouseDownX)
            p.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = p
        End If
    End Sub
    ''' <summary>
    ''' Runs when the drag ends. Only when the screen guard option in Настр is checked, the form is
    ''' pushed back inside the working area of the primary screen. Example: with a working height of
    ''' 1040, a form height of 400 and Top 700, Top ends as 640.
    ''' </summary>
    Private Sub Lbl_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Top_Lbl.MouseUp
        If Настр.ЗащитаОтВыходаЗаЭкран_V.Checked = True Then
            If Me.Left < 0 Then Me.Left = 0
            If Me.Top < 0 Then Me.Top = 0
            If Me.Top > My.Computer.Screen.WorkingArea.Height - Me.Height Then Me.Top = My.Computer.Screen.WorkingArea.Height - Me.Height
            If Me.Left > My.Computer.Screen.WorkingArea.Width - Me.Width Then Me.Left = My.Computer.Screen.WorkingArea.Width - Me.Width
        End If
    End Sub
    ''' <summary>
    ''' Ends the surface drag first, then applies the same clamp as Lbl_MouseUp.
    ''' </summary>
    Private Sub Form_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then Moving = False
        If Настр.ЗащитаОтВыходаЗаЭкран_V.Checked = True Then
            If Me.Left < 0 Then Me.Left = 0
            If Me.Top < 0 Then Me.Top = 0
            If Me.Top > My.Computer.Screen.WorkingArea.Height - Me.Height Then Me.Top = My.Computer.Screen.WorkingArea.Height - Me.Height
            If Me.Left > My.Computer.Screen.WorkingArea.Width - Me.Width Then Me.Left = My.Computer.Screen.WorkingArea.Width - Me.Width
        End If
    End Sub
    '-------------------------------
    Dim NIZ, ПРАВО As Short
    '--------
    Private Sub TOP_age_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TOP_age.MouseDown
        ' The bottom edge is fixed at the press, so TOP_age_MouseMove can grow the height upward
        ' and place Top from it without the bottom drifting.
        NIZ = Me.Top + Me.Height
        If e.Button = Windows.Forms.MouseButtons.Left Then
            BarX = e.X
            BarY = e.Y
        End If
    End Sub
    Private Sub TOP_age_MouseMove(sender As Object, e As MouseEventArgs) Handles TOP_age.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Dragging up gives a negative offset and so a larger height. Example: NIZ 500, height
            ' 400 and offset -10 give height 410 and Top 90, so the bottom stays at 500.
            Me.Height = Me.Height - (e.Y - BarY)
            Me.Top = NIZ - Me.Height
        End If
    End Sub
    '------------------
    Private Sub BOTTOM_age_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BOTTOM_age.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            BarX = e.X
            BarY = e.Y
        End If
    End Sub
    Private Sub BOTTOM_age_MouseMove(sender As Object, e As MouseEventArgs) Handles BOTTOM_age.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Dragging the bottom edge changes only Height; Top stays where it is.
            Me.Height = Me.Height + e.Y - BarY
        End If
    End Sub
    '-------
    Private Sub LEFT_age_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LEFT_age.MouseDown
        ПРАВО = Me.Left + Me.Width
        If e.Button = Windows.Forms.MouseButtons.Left Then
            BarX = e.X
            BarY = e.Y
        End If
    End Sub
    ''' <summary>
    ''' ПРАВО, taken in LEFT_age_MouseDown, keeps the right edge still. Width grows by the leftward
    ''' travel and Left is recomputed from it, mirroring TOP_age_MouseMove.
    ''' </summary>
    Private Sub LEFT_age_MouseMove(sender As Object, e As MouseEventArgs) Handles LEFT_age.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Width = Me.Width - (e.X - BarX)
            Me.Left = ПРАВО - Me.Width
        End If
    End Sub
    '------------
    Private Sub RIGHT_age_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RIGHT_age.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            BarX = e.X
            BarY = e.Y
        End If
    End Sub
    Private Sub RIGHT_age_MouseMove(sender As Object, e As MouseEventArgs) Handles RIGHT_age.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' As with BOTTOM_age_MouseMove, dragging the right edge changes only Width.
            Me.Width = Me.Width + e.X - BarX
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Any size change refits the grid, its columns and the buttons. This includes changes made by
    ''' the edge controls and by FromFormINI.
    ''' </summary>
    Private Sub Отчёт_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ПодогнатьТаблицу()
    End Sub
    ''' <summary>
    ''' Stretches Tabl_Ot4et, Красное_табло and two buttons to the form width, and keeps 59 pixels
    ''' below the grid.
    ''' </summary>
    Private Sub ПодогнатьТаблицу()
        Tabl_Ot4et.Height = Me.Height - Tabl_Ot4et.Top - 59
        Tabl_Ot4et.Width = Me.Width - 1
        Красное_табло.Width = Tabl_Ot4et.Width

        ' The event column takes the width left after Время, Рстанция and 20 pixels. Example: a
        ' form 800 wide gives a grid 799 wide; with Время 70 and Рстанция 120, the event column
        ' becomes 589.
        Tabl_Ot4et.Columns.Item("Событие").Width = Tabl_Ot4et.Width - Tabl_Ot4et.Columns.Item("Время").Width - Tabl_Ot4et.Columns.Item("Рстанция").Width - 20
        ОбновитьТаблицу_Кн.Width = Me.Width - ОбновитьТаблицу_Кн.Left - 3
        SaveNastrOt4eta_Bttn.Width = Me.Width - SaveNastrOt4eta_Bttn.Left - 3
    End Sub


#Region "Mini, Max, Quit"
    ''' <summary>
    ''' Win32 ShowWindow. It is used with the two commands below to minimise and restore the window
    ''' through its handle.
    ''' </summary>
    Private Declare Function ShowWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal nCmdShow As Integer) As Integer
    Private Const SW_MINIMIZE As Integer = 6
    Private Const SW_RESTORE As Integer = 9
    ''' <summary>
    ''' LastWriteTime text of today's report, as seen on the previous timer tick. It stays empty
    ''' until the first tick that finds the file, and that tick only records the time.
    ''' </summary>
    Dim ВремяПерез As String

    ''' <summary>
    ''' Going to the tray minimises and hides the window and shows NotifyIconn. NotifyIconn_клк
    ''' reverses all three steps.
    ''' </summary>
    Private Sub ToTray_кн_клк(sender As Object, e As EventArgs) Handles ToTray_кн.Click
        Focus_Out()
        ShowWindow(Me.Handle, SW_MINIMIZE)
        Me.Hide()
        NotifyIconn.Visible = True
    End Sub
    Private Sub NotifyIconn_клк(sender As Object, e As EventArgs) Handles NotifyIconn.Click
        ' SW_RESTORE undoes the minimise done in ToTray_кн_клк before the form is shown.
        ShowWindow(Me.Handle, SW_RESTORE)
        Me.Show()
        Me.BringToFront()
        ФормА.ФормА_LocationChanged(sender, e)
        NotifyIconn.Visible = False
    End Sub
    ''' <summary>
    ''' The tray tooltip is refreshed from the form caption each time the cursor passes over the
    ''' icon.
    ''' </summary>
    Private Sub NotifyIconn_MouseMove(sender As Object, e As MouseEventArgs) Handles NotifyIconn.MouseMove
        NotifyIconn.Text = Me.Text
    End Sub

    Private Sub Svernut_кн_клк(sender As Object, e As EventArgs) Handles Svernut_кн.Click
        Focus_Out()
        ShowWindow(Me.Handle, SW_MINIMIZE)
    End Sub
    ''' <summary>
    ''' Hides the form without closing it. Ot4et_FormClosing therefore does not run, and
    ''' ОбновлОтчёта_тмр keeps whatever state it had.
    ''' </summary>
    Private Sub Off_кн_клк(sender As Object, e As EventArgs) Handles Off_кн.Click
        Focus_Out()
        Me.Hide()
    End Sub
#End Region

    ''' <summary>
    ''' The order matters. Datta must be set before the filters read the file for it. FromFormINI
    ''' must run before the filters because it fills Kanal_CB, Sobitie_CB and the hide flag they
    ''' use. End_Bttn_Click then moves to the last visible row.
    ''' </summary>
    Private Sub Ot4et_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = "Отчёт FM"

        Datta = Now.Date.ToShortDateString

        FromFormINI()

        ВыборкаПоКАНАЛУ(sender, e)
        ВыборкаПоСОБЫТИЮ(sender, e)

        AnotherDate_Lbl.Text = "Сегодня"
        AnotherDate_Lbl.ForeColor = Color.LimeGreen

        ' With an empty grid, RowCount - 1 is -1 and the assignment throws, which the empty catch
        ' absorbs. Making the last row current scrolls it into view, and ClearSelection then
        ' removes the highlight.
        Try : Tabl_Ot4et.CurrentCell = Tabl_Ot4et.Item("Событие", Tabl_Ot4et.RowCount - 1) : Catch : End Try
        Tabl_Ot4et.ClearSelection()
        PickDate_Clndr.Hide()

        Красное_табло.Text = "Отчёта на данную дату" & vbNewLine & "не существует"
        ' ElClock_Lbl and DlitAvarii_Lbl take turns on top by being brought to the front, as
        ' ДлиттьАварии also does. The edge controls are raised afterwards so they stay above the
        ' labels.
        ElClock_Lbl.BringToFront()
        RIGHT_age.BringToFront()
        BOTTOM_age.BringToFront()

        End_Bttn_Click(sender, e)
        Focus_Out()
    End Sub
    Private Sub Ot4et_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' The refresh timer runs only when the option in Настр is on and the form is visible.
        If Настр.АвтоОбновлТаблОтчёта_V.Checked = True And Me.Visible = True Then
            ОбновлОтчёта_тмр.Start()
        Else
            ОбновлОтчёта_тмр.Stop()
        End If
        ФормА.ФормА_LocationChanged(sender, e)
    End Sub
    ''' <summary>
    ''' Stops the timer, so no tick reloads the report while the form closes.
    ''' </summary>
    Private Sub Ot4et_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ОбновлОтчёта_тмр.Stop()
    End Sub

    ''' <summary>
    ''' Returns to today's report with the same steps as Ot4et_Load, but does not read the INI
    ''' again. Assigning the string to TodayDate converts it implicitly to a Date.
    ''' </summary>
    Public Sub Today_Bttn_Click(sender As Object, e As EventArgs) Handles Today_Bttn.Click
        Datta = Now.Date.ToShortDateString
        PickDate_Clndr.TodayDate = Datta

        ВыборкаПоКАНАЛУ(sender, e)
        ВыборкаПоСОБЫТИЮ(sender, e)

        AnotherDate_Lbl.Text = "Сегодня"
        AnotherDate_Lbl.ForeColor = Color.LimeGreen

        PickDate_Clndr.Hide()
        Try : Tabl_Ot4et.CurrentCell = Tabl_Ot4et.Item("Событие", Tabl_Ot4et.RowCount - 1) : Catch : End Try
        Tabl_Ot4et.ClearSelection()
        Focus_Out()
    End Sub
    ''' <summary>
    ''' Full refresh. Both hide flags go back to "•" (shown). FromFormINI then sets the combos and
    ''' СкрытьНеконкретные_ЛКн back to the saved values, so unsaved choices are replaced whenever
    ''' the file exists.
    ''' </summary>
    Public Sub ОбновитьТаблицу_Кн_Click(sender As Object, e As EventArgs) Handles ОбновитьТаблицу_Кн.Click
        Try : StrN = Tabl_Ot4et.CurrentCell.RowIndex : Catch : End Try

        СкрытьНеконкретные_ЛКн.Text = "•"
        СкрытьДействия_ЛКн.Text = "•"

        FromFormINI()

        ВыборкаПоКАНАЛУ(sender, e)
        ВыборкаПоСОБЫТИЮ(sender, e)

        ' Makes current the first row at or after StrN that accepts it. Making a hidden row
        ' current throws, so the loop skips such rows. Example: with StrN 5 and rows 5 and 6
        ' hidden, row 7 is chosen. If no row accepts, the loop just ends.
        Dim i As Short = 0
        For i = StrN To Tabl_Ot4et.Rows.Count - 1
            Try
                Tabl_Ot4et.CurrentCell = Tabl_Ot4et.Item("Событие", i)
            Catch
                Continue For
            End Try
            Exit For
        Next

        PickDate_Clndr.Hide()
        Focus_Out()
    End Sub
    ''' <summary>
    ''' Public reload that does not restore the current row. It resets only СкрытьДействия_ЛКн, so
    ''' СкрытьНеконкретные_ЛКн changes only if FromFormINI reads a value for it.
    ''' </summary>
    Public Sub ОбновитьТаблицу(sender As Object, e As EventArgs)
        СкрытьДействия_ЛКн.Text = "•"
        FromFormINI()
        ВыборкаПоКАНАЛУ(sender, e)
        ВыборкаПоСОБЫТИЮ(sender, e)
    End Sub
    ''' <summary>
    ''' A date picked in the calendar becomes Datta. The label shows "Сегодня" in green only when
    ''' that date is today; otherwise it shows the date itself in orange-red.
    ''' </summary>
    Private Sub PickDate_Clndr_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles PickDate_Clndr.DateChanged
        Datta = PickDate_Clndr.SelectionStart.ToShortDateString

        ВыборкаПоКАНАЛУ(sender, e)
        ВыборкаПоСОБЫТИЮ(sender, e)

        If Datta = Now.Date.ToShortDateString Then
            AnotherDate_Lbl.Text = "Сегодня"
            AnotherDate_Lbl.ForeColor = Color.LimeGreen
        Else
            AnotherDate_Lbl.Text = Datta
            AnotherDate_Lbl.ForeColor = Color.OrangeRed
        End If

        Try : Tabl_Ot4et.CurrentCell = Tabl_Ot4et.Item("Событие", Tabl_Ot4et.RowCount - 1) : Catch : End Try
        Tabl_Ot4et.ClearSelection()
        PickDate_Clndr.Hide()
        Focus_Out()
    End Sub


#Region "INI-Файл настроек формы отчёта"
    ''' <summary>
    ''' Reads key=value lines. setting(1) is all the text after the first "=". Sizes are converted
    ''' implicitly when assigned. A bad number throws, and the catch stops reading the lines that
    ''' follow. A missing file shows a message and leaves the defaults.
    ''' </summary>
    Sub FromFormINI()
        Dim поиск As String
        ' Each user has a folder under Пользователи, named by the text in ФормА.User_нисп, that
        ' holds this INI file.
        Dim ini_файл As String = Application.StartupPath & "\Пользователи\" & ФормА.User_нисп.Text & "\НастрОтчёта.ini"
        Dim ini_Num As Byte = FreeFile()
        Dim setting() As String = New String(1) {}

        If Not System.IO.File.Exists(ini_файл) Then
            MessageBox.Show("Файла INI настроек формы отчёта" & vbNewLine & ini_файл & vbNewLine & "не существует." & vbNewLine & "Форма отчёта будет настроена по умолчанию.", Application.ProductName)
            Exit Sub
        End If

        Try
            FileClose(ini_Num)
            FileOpen(ini_Num, ini_файл, OpenMode.Input)
            While Not EOF(ini_Num)
                поиск = LineInput(ini_Num)
                ' Splitting into at most two parts keeps any "=" inside the value. Example:
                ' "Канал=A=B" gives setting(1) "A=B". Keys must start at the first character of a
                ' line. A line that matches no key is skipped, such as the blank line
                ' SaveNastrOt4eta_Bttn_Click writes.
                setting = поиск.Split(New Char() {"="c}, 2)

                If поиск.StartsWith("ТаблОтчётов Top=") Then
                    Me.Top = setting(1)
                End If
                If поиск.StartsWith("ТаблОтчётов Left=") Then
                    Me.Left = setting(1)
                End If
                If поиск.StartsWith("ТаблОтчётов Width=") Then
                    Me.Width = setting(1)
                End If
                If поиск.StartsWith("ТаблОтчётов Height=") Then
                    Me.Height = setting(1)
                End If

                If поиск.StartsWith("Канал=") Then
                    Kanal_CB.Text = setting(1)
                End If
                If поиск.StartsWith("Событие=") Then
                    Sobitie_CB.Text = setting(1)
                End If

                ' The saved text is the flag value itself, "" or "•". ВыборкаПоСОБЫТИЮ reads that
                ' value to hide or show the " 1 раз" rows.
                If поиск.StartsWith("СкрытьНеконкретные=") Then
                    СкрытьНеконкретные_ЛКн.Text = setting(1)
                End If

            End While
        Catch
            FileClose(ini_Num)
        End Try

        FileClose(ini_Num)
    End Sub
    Private Sub SaveNastrOt4eta_Bttn_Click(sender As Object, e As EventArgs) Handles SaveNastrOt4eta_Bttn.Click
        ' Creates the user folder when it is missing, so the first save works for a new user.
        If Not System.IO.Directory.Exists(Application.StartupPath & "\Пользователи\" & ФормА.User_нисп.Text) Then
            System.IO.Directory.CreateDirectory(Trim(Application.StartupPath) & "\Пользователи\" & ФормА.User_нисп.Text)
        End If

        Try
            ' Uses the fixed file number 40 instead of FreeFile. Closing it first frees the number
            ' if it is still open.
            FileClose(40)
            FileOpen(40, Application.StartupPath & "\Пользователи\" & ФормА.User_нисп.Text & "\НастрОтчёта.ini", OpenMode.Output)

            ' Each key is written exactly as FromFormINI looks for it at the start of a line.
            ' Changing a key on one side means changing it on the other.
            PrintLine(40, "ТаблОтчётов Top=" & Me.Top)
            PrintLine(40, "ТаблОтчётов Left=" & Me.Left)
            PrintLine(40, "ТаблОтчётов Width=" & Me.Width)
            PrintLine(40, "ТаблОтчётов Height=" & Me.Height)

            PrintLine(40, "")
            PrintLine(40, "Канал=" & Kanal_CB.Text)
            PrintLine(40, "Событие=" & Sobitie_CB.Text)
            PrintLine(40, "СкрытьНеконкретные=" & СкрытьНеконкретные_ЛКн.Text)

            FileClose(40)
        Catch
            FileClose(40)
            MsgBox("Ошибка сохранения настроек формы отчёта.", , ProductName)
        End Try

        PickDate_Clndr.Hide()
        Focus_Out()
    End Sub
#End Region

    ''' <summary>
    ''' The parameter shadows the Datta field, so the caller chooses the date. Every call first
    ''' clears the grid, the duration label and the red board. Any earlier hiding, deleting or
    ''' colouring is lost.
    ''' </summary>
    Sub FromOt4etTXT(ByVal Datta As String)
        Dim Файл As String = Application.StartupPath & "\Отчёты\" & Datta & ".txt"

        Tabl_Ot4et.Rows.Clear()
        DlitAvarii_Lbl.Text = "00:00:00"
        Красное_табло.Text = ""
        Красное_табло.Visible = False
        Try
            If System.IO.File.Exists(Файл) Then
                Dim i As Integer = 0
                ' VB array bounds are inclusive, so this array has one more element than the file
                ' has lines. That last element stays Nothing. Nothing <> "" is False in VB, so the
                ' loop below skips it.
                Dim arrayfromfile(System.IO.File.ReadAllLines(Файл).Count) As String

                Dim FileNum As Byte = FreeFile()
                FileOpen(FileNum, Файл, OpenMode.Input)
                Do While Not EOF(FileNum)
                    ' Trim removes only the outer spaces, so the four-space separators inside the
                    ' line survive.
                    arrayfromfile(i) = Trim(LineInput(FileNum))
                    i += 1
                Loop
                FileClose(FileNum)

                ЗаписьВотчёт.ЗанятРаз = 0

                ' The busy counter in ЗаписьВотчёт was reset just above, because the file was read
                ' without error.
                Dim str As String
                For Each str In arrayfromfile
                    Try
                        ' Fields are separated by exactly four spaces, in the order time, NS,
                        ' station, event. Anything after the fourth field is dropped. A line with
                        ' fewer than four fields throws, and the catch below skips that line.
                        If str <> "" Then Tabl_Ot4et.Rows.Add(Split(str, "    ")(0), Split(str, "    ")(1), Split(str, "    ")(2), Split(str, "    ")(3))
                    Catch ex As Exception

                    End Try
                Next

            Else
                Красное_табло.Text = "Отчёта на  " & Datta & vbNewLine & "не существует"
                Красное_табло.Visible = True
                Красное_табло.Refresh()
            End If
        Catch EX As Exception
            ЗаписьВотчёт.ЗанятРаз += 1
            ' Counts failed reads in a row, meaning any exception while opening or reading the
            ' file. A successful read resets the count, and a missing file neither counts nor
            ' resets. On the eighth failure in a row, both boards show the busy message, a sound
            ' plays through PLRs, and the count starts again from 0.
            If ЗаписьВотчёт.ЗанятРаз >= 8 Then
                ФормА.Tablo1.Text = "Файл отчёта занят" & vbNewLine & "(скорее всего, Диспетчером)"
                ФормА.Tablo1.ForeColor = Color.OrangeRed
                ФормА.Tablo1.BringToFront()
                ФормА.Tablo1.Enabled = True
                ФормА.Tablo1.Visible = True
                ФормА.Tablo1.Refresh()

                Красное_табло.Text = "Файл отчёта занят" & vbNewLine & "(скорее всего, Диспетчером)"
                Красное_табло.Visible = True
                Красное_табло.Refresh()

                PLRs.Play_BG_тише("SOUNDs", "Cria")
                ЗаписьВотчёт.ЗанятРаз = 0
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the station list after the two fixed entries, taking stations from the rows now in
    ''' the grid, hidden ones included. The refresh timer is stopped so that no tick rebuilds the
    ''' grid while the list is open. The selection handlers and Ot4et_Shown start it again.
    ''' </summary>
    Private Sub Kanal_CB_MouseClick(sender As Object, e As MouseEventArgs) Handles Kanal_CB.MouseClick
        ОбновлОтчёта_тмр.Stop()
        Dim NCB_Есть As Boolean = False
        Dim CBstr As String
        Dim st As Integer
        Kanal_CB.Items.Clear()
        Kanal_CB.Items.Add("ВСЁ")
        Kanal_CB.Items.Add("ТОЛЬКО р/станции")

        For st = 0 To Tabl_Ot4et.Rows.Count - 1
            CBstr = Tabl_Ot4et.Item("Рстанция", st).Value
            If CBstr <> "" Then
                NCB_Есть = False
                For Each s In Kanal_CB.Items
                    ' Each candidate is compared with every item already in the list, so each
                    ' station name appears once. Rows with an empty station add nothing.
                    If s = CBstr Then NCB_Есть = True
                Next
                If Not NCB_Есть Then Kanal_CB.Items.Add(CBstr)
            End If
        Next
        PickDate_Clndr.Hide()
    End Sub
    ''' <summary>
    ''' ВыборкаПоСОБЫТИЮ compares Sobitie_CB.Text with these texts, including the two spaces in the
    ''' "Нет ЗВУКА" entries. An item changed here must be changed there too.
    ''' </summary>
    Private Sub Sobitie_CB_MouseClick(sender As Object, e As MouseEventArgs) Handles Sobitie_CB.MouseClick
        ОбновлОтчёта_тмр.Stop()
        Sobitie_CB.Items.Clear()
        Sobitie_CB.Items.Add("ВСЕ события")
        Sobitie_CB.Items.Add("Нет НЕСУЩЕЙ")
        Sobitie_CB.Items.Add("Fn ВОССТАНОВЛЕНА")
        Sobitie_CB.Items.Add("Нет ЗВУКА  (все)")
        Sobitie_CB.Items.Add("Нет ЗВУКА  (только конкретно)")
        Sobitie_CB.Items.Add("Звук ВОССТАНОВЛЕН")
        Sobitie_CB.Items.Add("Всё ТОЛЬКО по ЗВУКУ")
        Sobitie_CB.Items.Add("Программа ОТКРЫТА")
        Sobitie_CB.Items.Add("Программа ЗАКРЫТА")
        Sobitie_CB.Items.Add("НАЧАЛИ контроль")
        Sobitie_CB.Items.Add("ОСТАНОВИЛИ контроль")
        PickDate_Clndr.Hide()
    End Sub

    ''' <summary>
    ''' Handles keys on both the grid and the form. Delete removes the current row from the grid
    ''' only. The file is untouched, so the row returns on the next reload.
    ''' </summary>
    Private Sub Tabl_Ot4et_KeyDown(sender As Object, e As KeyEventArgs) Handles Tabl_Ot4et.KeyDown, MyBase.KeyDown
        If Tabl_Ot4et.RowCount = 0 Then Exit Sub

        If e.KeyCode = Keys.Delete Then
            Tabl_Ot4et.Rows.RemoveAt(Tabl_Ot4et.CurrentRow.Index)
        End If

        If e.KeyCode = Keys.Home Then
            Dim I As Integer
            Dim N As Integer
            ' Home and End look for the first or last visible row. If no row is visible, N stays
            ' 0, and making the hidden row 0 current throws into the empty catch.
            For I = 0 To Tabl_Ot4et.RowCount - 1
                If Tabl_Ot4et.Item("Событие", I).Visible = True Then
                    N = I
                    Exit For
                End If
            Next
            Try : Tabl_Ot4et.CurrentCell = Tabl_Ot4et.Item("Событие", N) : Catch : End Try
        End If

        If e.KeyCode = Keys.End Then
            Dim I As Integer
            Dim N As Integer
            For I = Tabl_Ot4et.RowCount - 1 To 0 Step -1
                If Tabl_Ot4et.Item("Событие", I).Visible = True Then
                    N = I
                    Exit For
                End If
            Next
            Try : Tabl_Ot4et.CurrentCell = Tabl_Ot4et.Item("Событие", N) : Catch : End Try
        End If

        PickDate_Clndr.Hide()
        Focus_Out()
    End Sub
    ''' <summary>
    ''' Same search as the Home key, followed by ClearSelection so that no row stays highlighted.
    ''' </summary>
    Private Sub Home_Bttn_Click(sender As Object, e As EventArgs) Handles Home_Bttn.Click
        Dim I As Integer
        Dim N As Integer
        For I = 0 To Tabl_Ot4et.RowCount - 1
            If Tabl_Ot4et.Item("Событие", I).Visible = True Then
                N = I
                Exit For
            End If
        Next
        Try : Tabl_Ot4et.CurrentCell = Tabl_Ot4et.Item("Событие", N) : Catch : End Try
        Tabl_Ot4et.ClearSelection()
        PickDate_Clndr.Hide()
        Focus_Out()
    End Sub
    Private Sub End_Bttn_Click(sender As Object, e As EventArgs) Handles End_Bttn.Click
        ToEnd()
        PickDate_Clndr.Hide()
        Focus_Out()
    End Sub
    ''' <summary>
    ''' End_Bttn_Click and the refresh timer both use this. It makes the last visible row current,
    ''' which scrolls to it, and then clears the highlight.
    ''' </summary>
    Sub ToEnd()
        Dim I As Integer
        Dim N As Integer
        For I = Tabl_Ot4et.RowCount - 1 To 0 Step -1
            If Tabl_Ot4et.Item("Событие", I).Visible = True Then
                N = I
                Exit For
            End If
        Next
        Try : Tabl_Ot4et.CurrentCell = Tabl_Ot4et.Item("Событие", N) : Catch : End Try
        Tabl_Ot4et.ClearSelection()
    End Sub

    ''' <summary>
    ''' Reloads and refilters for the new station. It then repeats the station filter after the
    ''' event filter, so rows of other stations end hidden even if the event step showed them again.
    ''' </summary>
    Private Sub Kanal_CB_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Kanal_CB.SelectedIndexChanged
        Try : StrN = Tabl_Ot4et.CurrentCell.RowIndex : Catch : End Try

        ВыборкаПоКАНАЛУ(sender, e)
        ВыборкаПоСОБЫТИЮ(sender, e)
        If Kanal_CB.Text <> "ВСЁ" And Kanal_CB.Text <> "ТОЛЬКО р/станции" Then
            With Tabl_Ot4et
                For st = 0 To .Rows.Count - 1
                    If .Item("Рстанция", st).Value <> Kanal_CB.Text Then .Rows(st).Visible = False
                Next
            End With
        End If


        Dim i As Short = 0
        For i = StrN To Tabl_Ot4et.Rows.Count - 1
            Try
                Tabl_Ot4et.CurrentCell = Tabl_Ot4et.Item("Событие", i)
            Catch
                Continue For
            End Try
            Exit For
        Next

        ' Restarts the timer that was stopped when the list was opened, if auto refresh is on in
        ' Настр.
        If Настр.АвтоОбновлТаблОтчёта_V.Checked Then
            ОбновлОтчёта_тмр.Start()
        Else
            ОбновлОтчёта_тмр.Stop()
        End If
    End Sub
    ''' <summary>
    ''' Runs the same sequence as Kanal_CB_SelectedIndexChanged when the event choice changes.
    ''' </summary>
    Private Sub Sobitie_CB_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Sobitie_CB.SelectedIndexChanged
        Try : StrN = Tabl_Ot4et.CurrentCell.RowIndex : Catch : End Try

        ВыборкаПоКАНАЛУ(sender, e)
        ВыборкаПоСОБЫТИЮ(sender, e)
        If Kanal_CB.Text <> "ВСЁ" And Kanal_CB.Text <> "ТОЛЬКО р/станции" Then
            With Tabl_Ot4et
                For st = 0 To .Rows.Count - 1
                    If .Item("Рстанция", st).Value <> Kanal_CB.Text Then .Rows(st).Visible = False
                Next
            End With
        End If

        Dim i As Short = 0
        For i = StrN To Tabl_Ot4et.Rows.Count - 1
            Try
                Tabl_Ot4et.CurrentCell = Tabl_Ot4et.Item("Событие", i)
            Catch
                Continue For
            End Try
            Exit For
        Next

        If Настр.АвтоОбновлТаблОтчёта_V.Checked Then
            ОбновлОтчёта_тмр.Start()
        Else
            ОбновлОтчёта_тмр.Stop()
        End If
    End Sub

    ''' <summary>
    ''' Always reloads first, so every row starts visible and uncoloured. "ВСЁ" keeps all rows.
    ''' "ТОЛЬКО р/станции" hides rows with an empty station. Any other text keeps only rows whose
    ''' station equals it exactly.
    ''' </summary>
    Sub ВыборкаПоКАНАЛУ(sender As Object, e As EventArgs)
        FromOt4etTXT(Datta)
        If Kanal_CB.Text = "ВСЁ" Then
            Exit Sub
        End If
        If Kanal_CB.Text = "ТОЛЬКО р/станции" Then
            With Tabl_Ot4et
                For st = 0 To .Rows.Count - 1
                    ' In VB a missing cell value compares equal to "", so such rows are hidden
                    ' here as well.
                    If .Item("Рстанция", st).Value = "" Then .Rows(st).Visible = False
                Next
            End With


            Exit Sub
        End If
        With Tabl_Ot4et
            For st = 0 To .Rows.Count - 1
                .Rows(st).Visible = True
                If .Item("Рстанция", st).Value <> Kanal_CB.Text Then .Rows(st).Visible = False
            Next
        End With
    End Sub
    ''' <summary>
    ''' Hides rows by event text on top of the station filter, then colours every row, hidden ones
    ''' included. Most options test with Contains. "Программа ОТКРЫТА", "НАЧАЛИ контроль" and
    ''' "ОСТАНОВИЛИ контроль" are matched by the exact combo text. The " 1 раз" flag and the return
    ''' to StrN apply only in the final Else branch.
    ''' </summary>
    Sub ВыборкаПоСОБЫТИЮ(sender As Object, e As EventArgs)
        Try : StrN = Tabl_Ot4et.CurrentCell.RowIndex : Catch : End Try
        ' "ВСЕ события" hides nothing. Unlike the Else branch, it does not apply the " 1 раз"
        ' flag.
        If Sobitie_CB.Text = "ВСЕ события" Then
        ElseIf Sobitie_CB.Text.Contains("Нет НЕСУЩЕЙ") Then
            With Tabl_Ot4et
                For st = 0 To .Rows.Count - 1
                    If Not .Item("Событие", st).Value.ToString.Contains("Нет НЕСУЩЕЙ") Then .Rows(st).Visible = False
                Next
            End With
        ElseIf Sobitie_CB.Text.Contains("Fn ВОССТАНОВЛЕНА") Then
            With Tabl_Ot4et
                For st = 0 To .Rows.Count - 1
                    If Not .Item("Событие", st).Value.ToString.Contains("Fn ВОССТАНОВЛЕНА") Then .Rows(st).Visible = False
                Next
            End With
        ElseIf Sobitie_CB.Text.Contains("Нет ЗВУКА  (все)") Then
            With Tabl_Ot4et
                For st = 0 To .Rows.Count - 1
                    If Not .Item("Событие", st).Value.ToString.Contains("Нет ЗВУКА") Then .Rows(st).Visible = False
                Next
            End With
        ElseIf Sobitie_CB.Text.Contains("Нет ЗВУКА  (только конкретно)") Then
            With Tabl_Ot4et
                For st = 0 To .Rows.Count - 1
                    If Not .Item("Событие", st).Value.ToString.Contains("Нет ЗВУКА") Then .Rows(st).Visible = False
                    ' And binds tighter than Or, so this reads as (no sound and " 1 раз") or (no
                    ' carrier and " 1 раз"). Example: a sound row containing " 1 раз" is hidden,
                    ' while one containing " 3 раз" stays.
                    If .Item("Событие", st).Value.ToString.Contains("Нет ЗВУКА") And .Item("Событие", st).Value.ToString.Contains(" 1 раз") Or .Item("Событие", st).Value.ToString.Contains("Нет НЕСУЩЕЙ") And .Item("Событие", st).Value.ToString.Contains(" 1 раз") Then .Rows(st).Visible = False
                Next
            End With
        ElseIf Sobitie_CB.Text.Contains("Звук ВОССТАНОВЛЕН") Then
            With Tabl_Ot4et
                For st = 0 To .Rows.Count - 1
                    If Not .Item("Событие", st).Value.ToString.Contains("Звук ВОССТАНОВЛЕН") Then .Rows(st).Visible = False
                Next
            End With
        ElseIf Sobitie_CB.Text = "Программа ОТКРЫТА" Then
            With Tabl_Ot4et
                For st = 0 To .Rows.Count - 1
                    If Not .Item("Событие", st).Value.ToString.Contains("Программа ОТКРЫТА") Then .Rows(st).Visible = False
                Next
            End With
        ElseIf Sobitie_CB.Text.Contains("Программа ЗАКРЫТА") Then
            With Tabl_Ot4et
                For st = 0 To .Rows.Count - 1
                    ' A row stays when its event contains either of the two literals tested here.
                    ' PodkrasitStroki tests the same pair.
                    If Not .Item("Событие", st).Value.ToString.Contains("Программа ЗАКРЫТА") And Not .Item("Событие", st).Value.ToString.Contains("Пpoгрaммa ЗAКPЫTА") Then .Rows(st).Visible = False
                Next
            End With
        ElseIf Sobitie_CB.Text = "НАЧАЛИ контроль" Then
            With Tabl_Ot4et
                For st = 0 To .Rows.Count - 1
                    If Not .Item("Событие", st).Value.ToString.Contains("НАЧАЛИ контроль") Then .Rows(st).Visible = False
                Next
            End With
        ElseIf Sobitie_CB.Text = "ОСТАНОВИЛИ контроль" Then
            With Tabl_Ot4et
                For st = 0 To .Rows.Count - 1
                    If Not .Item("Событие", st).Value.ToString.Contains("ОСТАНОВИЛИ контроль") Then .Rows(st).Visible = False
                Next
            End With
        Else
            ' Reached for "Всё ТОЛЬКО по ЗВУКУ" and for any combo text that no branch above
            ' matches, such as empty text. For the sound-only choice, it reloads through
            ' ВыборкаПоКАНАЛУ and keeps the rows about loss or return of sound.
            If Sobitie_CB.Text = "Всё ТОЛЬКО по ЗВУКУ" Then
                ВыборкаПоКАНАЛУ(sender, e)
                With Tabl_Ot4et
                    For st = 0 To .Rows.Count - 1
                        If Not .Item("Событие", st).Value.ToString.Contains("Нет ЗВУКА") And Not .Item("Событие", st).Value.ToString.Contains("Звук ВОССТАНОВЛЕН") Then .Rows(st).Visible = False
                    Next
                End With
            End If

            'Показ прерывистых контролей звука
            If СкрытьНеконкретные_ЛКн.Text = "" Then
                ' СкрытьНеконкретные_ЛКн.Text works as a flag: "" hides the " 1 раз" sound rows and
                ' "•" shows them, only for the station chosen in Kanal_CB (" 1 раз" with the space,
                ' so "11 раз" is not taken for a one-time row).
                With Tabl_Ot4et
                    For st = 0 To .Rows.Count - 1
                        If .Item("Событие", st).Value.ToString.Contains("Нет ЗВУКА") And .Item("Событие", st).Value.ToString.Contains(" 1 раз") Then .Rows(st).Visible = False
                    Next
                End With
            Else
                With Tabl_Ot4et
                    For st = 0 To .Rows.Count - 1
                        ' Example: with Kanal_CB set to one station, a " 1 раз" sound row of
                        ' another station stays hidden.
                        If .Item("Событие", st).Value.ToString.Contains("Нет ЗВУКА") And .Item("Событие", st).Value.ToString.Contains(" 1 раз") And (Kanal_CB.Text = "ВСЁ" Or Kanal_CB.Text = "ТОЛЬКО р/станции" Or .Item("Рстанция", st).Value = Kanal_CB.Text) Then .Rows(st).Visible = True
                    Next
                End With
            End If

            ' Same restoring loop as in ОбновитьТаблицу_Кн_Click, using StrN.
            Dim i As Short = 0
            For i = StrN To Tabl_Ot4et.Rows.Count - 1
                Try
                    Tabl_Ot4et.CurrentCell = Tabl_Ot4et.Item("Событие", i)
                Catch
                    Continue For
                End Try
                Exit For
            Next
        End If

        ' Colours are set after filtering, on all rows. СкрытьНеконкретные_ЛКн_Click can therefore
        ' find SandyBrown rows even while they are hidden.
        PodkrasitStroki()
        PickDate_Clndr.Hide()
    End Sub

    ''' <summary>
    ''' Does nothing when the current row is the last one; otherwise it removes that row from the
    ''' grid only.
    ''' </summary>
    Private Sub DelString()
        If Tabl_Ot4et.CurrentRow.Index + 1 = Tabl_Ot4et.Rows.Count Then Exit Sub

        Tabl_Ot4et.Rows.RemoveAt(Tabl_Ot4et.CurrentRow.Index)
        PickDate_Clndr.Hide()
        Focus_Out()
    End Sub
    ''' <summary>
    ''' Removes rows whose cells are all blank after Trim. A row that has text but empty Время and
    ''' Рстанция cells is blanked and removed as well. Trim of a missing value gives "", so empty
    ''' cells count as blank.
    ''' </summary>
    Sub DelEmptySrings()
        Dim j As Integer
        Dim i As Integer
        Dim EmptyString As Boolean = True

        j = 0
        EmptyString = True
        For i = 0 To Tabl_Ot4et.RowCount - 1
            If i >= Tabl_Ot4et.RowCount Then Exit For     ' the bound was taken before rows were removed

            EmptyString = True
            For j = 0 To Tabl_Ot4et.ColumnCount - 1
                EmptyString = True
                If Trim(Tabl_Ot4et.Item(j, i).Value) <> "" Then
                    EmptyString = False
                    Exit For
                End If
            Next
            If EmptyString = False And Trim(Tabl_Ot4et.Item("Время", i).Value) = "" And Trim(Tabl_Ot4et.Item("Рстанция", i).Value) = "" Then
                For j = 0 To Tabl_Ot4et.ColumnCount - 1
                    Try : Tabl_Ot4et.Item(j, i).Value = "" : EmptyString = True : Catch : End Try
                Next
            End If

            If EmptyString = True Then
                Try
                    ' Stepping i back makes the next pass check the row that moved into this
                    ' index. Example: with rows 0 to 4 and row 1 blank, row 1 is removed and i
                    ' goes back to 0. The next pass uses index 1, which now holds the former row
                    ' 2.
                    Tabl_Ot4et.Rows.RemoveAt(i) : i -= 1
                Catch
                    Exit For
                End Try
            End If
        Next
    End Sub

    ''' <summary>
    ''' Empties only the display; the report file keeps its lines.
    ''' </summary>
    Private Sub ClearTable_Bttn_Click(sender As Object, e As EventArgs) Handles ClearTable_Bttn.Click
        Tabl_Ot4et.Rows.Clear()
        Tabl_Ot4et.ClearSelection()
        PickDate_Clndr.Hide()
        Focus_Out()
    End Sub
    ''' <summary>
    ''' Shows the calendar. Nearly every other handler hides it again.
    ''' </summary>
    Private Sub AnotherDate_Bttn_Click(sender As Object, e As EventArgs) Handles AnotherDate_Bttn.Click
        PickDate_Clndr.Show()
        Focus_Out()
    End Sub

    ''' <summary>
    ''' The first matching branch sets a row's colours, so branch order decides the result. One Try
    ''' wraps the whole loop, so an error on any row silently leaves the later rows uncoloured. Rows
    ''' keep their earlier colours unless a branch overwrites them. This matters when the method
    ''' runs without a reload, as in VseStroki.
    ''' </summary>
    Private Sub PodkrasitStroki()
        Try
            With Tabl_Ot4et
                For str As Integer = 0 To .Rows.Count - 1
                    If .Item("Событие", str).Value.ToString.Contains("НАЧАЛИ контроль") Then
                        For i = 0 To .ColumnCount - 1
                            .Item(i, str).Style.BackColor = Color.Green
                            .Item(i, str).Style.ForeColor = Color.White

                        Next

                    ElseIf .Item("Событие", str).Value.ToString.Contains("ОСТАНОВИЛИ контроль") Or .Item("Событие", str).Value.ToString.Contains("КОНТРОЛЬ ОСТАНОВЛЕН") Then
                        For i = 0 To .ColumnCount - 1
                            .Item(i, str).Style.BackColor = Color.DarkRed
                            .Item(i, str).Style.ForeColor = Color.White
                        Next

                    ' Only an event exactly equal to "Программа ОТКРЫТА" is coloured here. Longer
                    ' text that contains it falls through to the later branches.
                    ElseIf .Item("Событие", str).Value = "Программа ОТКРЫТА" Then
                        For i = 0 To .ColumnCount - 1
                            .Item(i, str).Style.BackColor = Color.LightGoldenrodYellow
                            .Item(i, str).Style.ForeColor = Color.Black
                        Next
                    ElseIf .Item("Событие", str).Value.ToString.Contains("Программа ЗАКРЫТА") Or .Item("Событие", str).Value.ToString.Contains("Пpoгрaммa ЗAКPЫTА") Then
                        For i = 0 To .ColumnCount - 1
                            .Item(i, str).Style.BackColor = Color.DarkRed
                            .Item(i, str).Style.ForeColor = Color.White
                        Next

                    ElseIf .Item("Событие", str).Value.ToString.Contains("ВЫКЛюч по расписанию") Or .Item("Событие", str).Value.ToString.Contains("ВЫКЛюч по расписаниюо") Then
                        For i = 0 To .ColumnCount - 1
                            .Item(i, str).Style.BackColor = Color.DarkRed
                            .Item(i, str).Style.ForeColor = Color.White
                        Next
                    ElseIf .Item("Событие", str).Value.ToString.Contains("ВКЛючен по расписанию") Or .Item("Событие", str).Value.ToString.Contains("ВКЛючен по расписанию") Then
                        For i = 0 To .ColumnCount - 1
                            .Item(i, str).Style.BackColor = Color.Green
                            .Item(i, str).Style.ForeColor = Color.White
                        Next

                    ElseIf (.Item("Событие", str).Value.ToString.Contains("Нет ЗВУКА") Or .Item("Событие", str).Value.ToString.Contains("Нет НЕСУЩЕЙ")) And .Item("Событие", str).Value.ToString.Contains(" 1 раз") Then
                        ' This branch tests " 1 раз" with a leading space, like the filters. The
                        ' SandyBrown set here is what СкрытьНеконкретные_ЛКн_Click searches for,
                        ' so both places must use the same colour.
                        For i = 0 To .ColumnCount - 1
                            .Item(i, str).Style.BackColor = Color.SandyBrown
                            .Item(i, str).Style.ForeColor = Color.Black
                        Next

                    Else
                        ' Rows that reach this Else can be coloured twice: a loss of sound or
                        ' carrier turns OrangeRed first, and the chain below can still change it.
                        ' Example: an event with "Нет ЗВУКА" and "СМС НЕ отправлено" keeps the
                        ' OrangeRed background with dark red text. An event with "Нет ЗВУКА" and
                        ' "ВОССТАНОВЛЕН" ends Aquamarine.
                        If .Item("Событие", str).Value.ToString.Contains("Нет ЗВУКА") Or .Item("Событие", str).Value.ToString.Contains("Нет НЕСУЩЕЙ") Then
                            For i = 0 To .ColumnCount - 1
                                .Item(i, str).Style.BackColor = Color.OrangeRed
                                .Item(i, str).Style.ForeColor = Color.White
                            Next
                        End If

                        If .Item("Событие", str).Value.ToString.Contains("ВОССТАНОВЛЕН") Then
                            For i = 0 To .ColumnCount - 1
                                .Item(i, str).Style.BackColor = Color.Aquamarine
                                .Item(i, str).Style.ForeColor = Color.Black
                            Next
                        ElseIf .Item("Событие", str).Value.ToString.Contains("Режим НОЧЬ") Then
                            For i = 0 To .ColumnCount - 1
                                .Item(i, str).Style.BackColor = Color.FromArgb(64, 64, 64)
                                .Item(i, str).Style.ForeColor = Color.DodgerBlue
                            Next
                        ElseIf .Item("Событие", str).Value.ToString.Contains("Режим ДЕНЬ") Then
                            For i = 0 To .ColumnCount - 1
                                .Item(i, str).Style.BackColor = Color.FromArgb(64, 64, 64)
                                .Item(i, str).Style.ForeColor = Color.White
                            Next
                        ElseIf .Item("Событие", str).Value.ToString.Contains("не может быть воспроизведён") Then
                            For i = 0 To .ColumnCount - 1
                                .Item(i, str).Style.ForeColor = Color.Gainsboro
                            Next
                        ElseIf .Item("Событие", str).Value.ToString.Contains("СМС НЕ отправлено") Or .Item("Событие", str).Value.ToString.Contains("E-mail НЕ отправлено") Then
                            For i = 0 To .ColumnCount - 1
                                .Item(i, str).Style.ForeColor = Color.FromArgb(192, 0, 0)
                            Next
                        ElseIf (.Item("Событие", str).Value.ToString.Contains("Нет ЗВУКА ") And .Item("Событие", str).Value.ToString.Contains("отправлено ")) Or (.Item("Событие", str).Value.ToString.Contains("ВОССТАНОВЛЕН") And .Item("Событие", str).Value.ToString.Contains("отправлено ")) Then
                            For i = 0 To .ColumnCount - 1
                                .Item(i, str).Style.ForeColor = Color.Black
                            Next
                        End If
                    End If

                Next
            End With
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Shows every row of the report for Datta, ignoring both combos. It calls FromOt4etTXT
    ''' directly without the filters, colours the rows and resets both hide flags to "•". The combos
    ''' keep their text, so the next filter call applies them again.
    ''' </summary>
    Private Sub VseStroki_Bttn_Click(sender As Object, e As EventArgs) Handles VseStroki_Bttn.Click
        Try : StrN = Tabl_Ot4et.CurrentCell.RowIndex : Catch : End Try

        FromOt4etTXT(Datta)
        PodkrasitStroki()

        СкрытьНеконкретные_ЛКн.Text = "•"
        СкрытьДействия_ЛКн.Text = "•"

        Dim i As Short = 0
        For i = StrN To Tabl_Ot4et.Rows.Count - 1
            Try
                Tabl_Ot4et.CurrentCell = Tabl_Ot4et.Item("Событие", i)
            Catch
                Continue For
            End Try
            Exit For
        Next

        PickDate_Clndr.Hide()
        Focus_Out()
    End Sub
    ''' <summary>
    ''' Makes every row visible again without reloading, sets each row to the column header height,
    ''' and colours the rows. The current row goes back to StrN, or to the last row when that fails.
    ''' </summary>
    Sub VseStroki()
        For i = 0 To Tabl_Ot4et.Rows.Count - 1
            Tabl_Ot4et.Rows(i).Height = Tabl_Ot4et.ColumnHeadersHeight
            Tabl_Ot4et.Rows(i).Visible = True
            Tabl_Ot4et.Rows(i).Height = Tabl_Ot4et.ColumnHeadersHeight
        Next

        Try : Tabl_Ot4et.CurrentCell = Tabl_Ot4et.Item("Событие", StrN) : Catch : Tabl_Ot4et.CurrentCell = Tabl_Ot4et.Item("Событие", Tabl_Ot4et.Rows.Count - 1) : End Try

        PodkrasitStroki()
    End Sub

    ''' <summary>
    ''' Отчёт_Resize handles the same event and also sets Tabl_Ot4et.Height with its own formula. A
    ''' change to one formula needs the other checked.
    ''' </summary>
    Private Sub Ot4et_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        Tabl_Ot4et.Height = Me.Height - TodayDate_Lbl.Height - 88
    End Sub
    Private Sub Tabl_Ot4et_SizeChanged(sender As Object, e As EventArgs) Handles Tabl_Ot4et.SizeChanged
    End Sub

    ''' <summary>
    ''' The "00" format pads each part to two digits. Example: 9:05:07 shows as "09:05:07".
    ''' </summary>
    Private Sub ElClock_Tmr_Tick(sender As Object, e As EventArgs) Handles ElClock_Tmr.Tick
        ElClock_Lbl.Text = Format(Now.Hour, "00") & ":" & Format(Now.Minute, "00") & ":" & Format(Now.Second, "00")
        TodayDate_Lbl.Text = Format(Now.Day, "00") & "." & Format(Now.Month, "00") & "." & Format(Now.Year, "0000")
    End Sub


    ''' <summary>
    ''' Recomputes the span of the selection after each mouse release on a non-empty grid. With one
    ''' cell or none selected, the clock comes back to the front; otherwise the duration label is
    ''' shown in its place.
    ''' </summary>
    Private Sub ДлиттьАварии(sender As Object, e As MouseEventArgs) Handles Tabl_Ot4et.MouseUp
        If Tabl_Ot4et.RowCount = 0 Then Exit Sub
        DlitAvarii()

        If Tabl_Ot4et.SelectedCells.Count <= 1 Then
            ElClock_Lbl.BringToFront()
            RIGHT_age.BringToFront()
            BOTTOM_age.BringToFront()
        Else
            DlitAvarii_Lbl.BringToFront()
            RIGHT_age.BringToFront()
            BOTTOM_age.BringToFront()
        End If

        Focus_Out()

    End Sub
    Private Sub DlitAvarii_Lbl_Click(sender As Object, e As EventArgs) Handles DlitAvarii_Lbl.Click
        DlitAvarii_Lbl.Text = ""
        ElClock_Lbl.BringToFront()
        RIGHT_age.BringToFront()
        BOTTOM_age.BringToFront()
    End Sub
    ''' <summary>
    ''' Takes the times of the first and last rows whose Событие cell is selected, searching from
    ''' the top and from the bottom, and shows their difference as hh:mm:ss. With one selected row
    ''' both times are equal, giving "00:00:00". If no Событие cell is selected, both times keep
    ''' their default value, which also gives "00:00:00". A time that Date.Parse rejects shows
    ''' "--:--:--".
    ''' </summary>
    Private Sub DlitAvarii()
        Dim DDA As DateTime
        Dim CDA As Date
        Dim DDTchas As Long
        Dim DDTmin As Long
        Dim DDTsec As Long
        Dim IndexStr As Integer

        For IndexStr = 0 To Tabl_Ot4et.Rows.Count - 1
            Try
                If Tabl_Ot4et.Item("Событие", IndexStr).Selected = True Then
                    CDA = Date.Parse(Tabl_Ot4et.Item("Время", IndexStr).Value)
                    ' Flips the selection of this row's Время cell, not of the Событие cell that
                    ' was tested.
                    Tabl_Ot4et.Item("Время", IndexStr).Selected = Not Tabl_Ot4et.Item("Время", IndexStr).Selected
                    Exit For
                End If
            Catch
                DlitAvarii_Lbl.Text = "--:--:--"
                Exit Sub
            End Try
        Next

        For IndexStr = Tabl_Ot4et.Rows.Count - 1 To 0 Step -1
            Try
                If Tabl_Ot4et.Item("Событие", IndexStr).Selected = True Then
                    DDA = Date.Parse(Tabl_Ot4et.Item("Время", IndexStr).Value)
                    Tabl_Ot4et.Item("Время", IndexStr).Selected = Not Tabl_Ot4et.Item("Время", IndexStr).Selected
                    Exit For
                End If
            Catch
                DlitAvarii_Lbl.Text = "--:--:--"
                Exit Sub
            End Try
        Next

        ' DateDiff gives the span separately in hours, minutes and seconds. Abs makes the order of
        ' the two rows irrelevant. Minutes and seconds are then reduced by the whole hours and
        ' minutes. Example: 10:15:30 and 12:40:30 give 2, 145 and 8700; 145 - 120 = 25 and 8700 -
        ' 7200 - 1500 = 0, so the label shows "02:25:00".
        DDTchas = DateDiff(DateInterval.Hour, DDA, CDA)
        DDTmin = DateDiff(DateInterval.Minute, DDA, CDA)
        DDTsec = DateDiff(DateInterval.Second, DDA, CDA)

        DDTchas = Math.Abs(DDTchas)
        DDTmin = Math.Abs(DDTmin)
        DDTsec = Math.Abs(DDTsec)
        DDTmin -= DDTchas * 60
        DDTsec -= (DDTchas * (60 * 60)) + ((DDTmin * 60))

        DlitAvarii_Lbl.Text = Format(DDTchas, "00") & ":" & Format(DDTmin, "00") & ":" & Format(DDTsec, "00")
    End Sub

    ''' <summary>
    ''' Clicking the red board hides it until FromOt4etTXT shows it again for a missing or busy
    ''' file.
    ''' </summary>
    Private Sub Красное_табло_Click(sender As Object, e As EventArgs) Handles Красное_табло.Click
        Красное_табло.Text = ""
        Красное_табло.Visible = False
    End Sub

    ''' <summary>
    ''' Works by colour. SandyBrown rows are the " 1 раз" rows coloured by PodkrasitStroki, so this
    ''' must run on a coloured grid. The flag text switches between "" (hidden) and "•" (shown),
    ''' matching its meaning in ВыборкаПоСОБЫТИЮ.
    ''' </summary>
    Private Sub СкрытьНеконкретные_ЛКн_Click(sender As Object, e As EventArgs) Handles СкрытьНеконкретные_ЛКн.Click
        Try : StrN = Tabl_Ot4et.CurrentCell.RowIndex : Catch : End Try

        If СкрытьНеконкретные_ЛКн.Text = "" Then
            With Tabl_Ot4et
                For str As Integer = 0 To .Rows.Count - 1
                    If .Item("Событие", str).Style.BackColor = Color.SandyBrown Then .Rows(str).Visible = True
                Next
            End With
            СкрытьНеконкретные_ЛКн.Text = "•"
        Else
            With Tabl_Ot4et
                For str As Integer = 0 To .Rows.Count - 1
                    If .Item("Событие", str).Style.BackColor = Color.SandyBrown Then .Rows(str).Visible = False
                Next
            End With
            СкрытьНеконкретные_ЛКн.Text = ""

            Dim i As Short = 0
            For i = StrN To Tabl_Ot4et.Rows.Count - 1
                Try
                    Tabl_Ot4et.CurrentCell = Tabl_Ot4et.Item("Событие", i)
                Catch
                    Continue For
                End Try
                Exit For
            Next

        End If

        ' Showing rows by colour ignores the station, so the station filter is applied again
        ' afterwards.
        If Kanal_CB.Text <> "ВСЁ" And Kanal_CB.Text <> "ТОЛЬКО р/станции" Then
            With Tabl_Ot4et
                For st = 0 To .Rows.Count - 1
                    If .Item("Рстанция", st).Value <> Kanal_CB.Text Then .Rows(st).Visible = False
                Next
            End With
        End If
        Focus_Out()
    End Sub
    ''' <summary>
    ''' When the flag is "", the hidden rows come back only through a full ОбновитьТаблицу_Кн_Click,
    ''' which also resets СкрытьНеконкретные_ЛКн and rereads the INI. Otherwise, rows of the listed
    ''' service events are hidden by their text and the flag becomes "".
    ''' </summary>
    Private Sub СкрытьДействия_ЛКн_Click(sender As Object, e As EventArgs) Handles СкрытьДействия_ЛКн.Click
        Try : StrN = Tabl_Ot4et.CurrentCell.RowIndex : Catch : End Try

        If СкрытьДействия_ЛКн.Text = "" Then
            ОбновитьТаблицу_Кн_Click(sender, e)
            СкрытьДействия_ЛКн.Text = "•"
        Else
            With Tabl_Ot4et
                For str As Integer = 0 To .Rows.Count - 1
                    If .Item("Событие", str).Value.ToString.Contains("Программа ОТКРЫТА") Or _
                        .Item("Событие", str).Value.ToString.Contains("Программа ЗАКРЫТА") Or _
                        .Item("Событие", str).Value.ToString.Contains("контроль звука") Or _
                        .Item("Событие", str).Value.ToString.Contains("контроль несущей") Or _
                        .Item("Событие", str).Value.ToString.Contains("Контр р/ст") Or _
                        .Item("Событие", str).Value.ToString.Contains("НАЧАЛИ контроль") Or _
                        .Item("Событие", str).Value.ToString.Contains("ОСТАНОВИЛИ контроль") Or _
                        .Item("Событие", str).Value.ToString.Contains("Режим НОЧЬ") Or _
                        .Item("Событие", str).Value.ToString.Contains("Режим ДЕНЬ") Or _
                        .Item("Событие", str).Value.ToString.Contains("не может быть воспроизведён") Or _
                        .Item("Событие", str).Value.ToString.Contains("СМС НЕ отправлено") Or _
                        .Item("Событие", str).Value.ToString.Contains("E-mail НЕ отправлено") Or _
                        .Item("Событие", str).Value.ToString.Contains("Звуковое оповещение") _
                       Then .Rows(str).Visible = False
                Next
            End With

            Dim i As Short = 0
            For i = StrN To Tabl_Ot4et.Rows.Count - 1
                Try
                    Tabl_Ot4et.CurrentCell = Tabl_Ot4et.Item("Событие", i)
                Catch
                    Continue For
                End Try
                Exit For
            Next

            СкрытьДействия_ЛКн.Text = ""
        End If
        Focus_Out()
    End Sub

    ''' <summary>
    ''' Moves focus to the grid, so that keys reach Tabl_Ot4et_KeyDown with its Delete, Home and End
    ''' handling. Most handlers end with this call.
    ''' </summary>
    Sub Focus_Out()
        Tabl_Ot4et.Focus()
    End Sub

    ''' <summary>
    ''' Builds today's file name as day.month.year, with two-digit day and month; the year keeps all
    ''' its digits despite the "00" format. This name is built separately from Datta, so the check
    ''' and the reload refer to the same file only when the short date format gives the same text.
    ''' </summary>
    Private Sub ОбновлОтчёта_тмр_Tick(sender As Object, e As EventArgs) Handles ОбновлОтчёта_тмр.Tick
        Dim ФайлОтчёта As System.IO.FileInfo

        ' Without today's file, the tick ends before ВремяПерез is updated.
        If System.IO.File.Exists(Application.StartupPath & "\Отчёты\" & Format(Today.Day, "00") & "." & Format(Today.Month, "00") & "." & Format(Today.Year, "00") & ".txt") = False Then Exit Sub

        ФайлОтчёта = New System.IO.FileInfo(Application.StartupPath & "\Отчёты\" & Format(Today.Day, "00") & "." & Format(Today.Month, "00") & "." & Format(Today.Year, "00") & ".txt")

        ' Reloads only when the write time differs from the last one seen and a time was seen
        ' before. A reload switches the view to today even if another date was open, resets both
        ' hide flags, and ends on the last visible row.
        If ФайлОтчёта.LastWriteTime.ToString <> ВремяПерез And ВремяПерез <> "" Then
            СкрытьНеконкретные_ЛКн.Text = "•"
            СкрытьДействия_ЛКн.Text = "•"

            Datta = Now.Date.ToShortDateString
            ' SetDate converts the string implicitly and moves the calendar selection. If the
            ' selection changes, PickDate_Clndr_DateChanged also runs and reloads the report.
            PickDate_Clndr.SetDate(Datta)

            ВыборкаПоКАНАЛУ(sender, e)
            ВыборкаПоСОБЫТИЮ(sender, e)

            AnotherDate_Lbl.Text = "Сегодня"
            AnotherDate_Lbl.ForeColor = Color.LimeGreen

            ToEnd()
        End If
        ВремяПерез = ФайлОтчёта.LastWriteTime.ToString
    End Sub

End Class
