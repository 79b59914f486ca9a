' Keeps a per-user list of radio stations in the grid Табл_Рстанции and links it to an external
' program. Рстанции_Load and ОбновитьРС_Кн_Click read the window geometry from НастрРст.ini and
' the list from Рстанции.ini, both under StartupPath\Пользователи\<ФормА.User_нисп.Text>.
' SaveNastrRst_Bttn_Click writes both files back and then exports an FM channel file whose [FM<n>]
' sections are numbered by grid row. Selecting a row sends the external window a message carrying
' that same 1-based row number, so the grid order and the channel numbering must stay aligned. The
' window is moved and resized by its own mouse handlers, and it shares the auto-listen flag, the
' current row and several settings with the forms ФормА and Настр.
Imports System.Runtime.InteropServices
Public Class Рстанции

        '-------------------------======= Отправляем событие в BeholdTV    ==================================
    Const WIN_CLASS As String = "TMain"
    ''' <summary>
    ''' APP_NAME is the window title used when Настр.Instance_CB is empty; with an instance chosen,
    ''' Табл_Рстанции_SelectionChanged searches by a title built from the instance name instead.
    ''' </summary>
    Const APP_NAME As String = "BeholdTV"
    ''' <summary>
    ''' Looked up once when the form is constructed. Табл_Рстанции_SelectionChanged looks the window
    ''' up again before every send, so this value only matters until the first selection. FindWindow
    ''' gives a zero handle when no window matches.
    ''' </summary>
    Private hBhWnd As IntPtr = FindWindow(WIN_CLASS, APP_NAME)        'Находим окно программы

        ''' <summary>
        ''' Returns the handle of the top-level window that matches both the class and the title, or
        ''' a zero handle when there is none.
        ''' </summary>
        <DllImport("user32.dll", EntryPoint:="FindWindow", CharSet:=CharSet.Auto)> _
        Public Shared Function FindWindow(<MarshalAs(UnmanagedType.LPTStr)> ByVal lpClassName As String, <MarshalAs(UnmanagedType.LPTStr)> ByVal lpWindowName As String) As IntPtr
        End Function 'FindWindow

        ''' <summary>
        ''' The send is synchronous: the call returns only after the target window has processed the
        ''' message, so a target that does not respond also stalls this form.
        ''' </summary>
        <DllImport("user32.dll", EntryPoint:="SendMessageA", CharSet:=CharSet.Auto)> _
        Public Shared Function SendMessageA(ByVal hBhWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As UInt32) As Integer
        End Function 'SendMessageA

        <DllImport("User32.dll", EntryPoint:="PostMessage")> _
        Public Shared Function PostMessage(ByVal hBhWnd As IntPtr, ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
        End Function

        ''' <summary>
        ''' Used with SW_MINIMIZE and SW_RESTORE by the tray button, the minimise button and the
        ''' tray icon.
        ''' </summary>
        Private Declare Function ShowWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal nCmdShow As Integer) As Integer 'показ/скрытие окна на панели задач
        Const WM_USER As Integer = 1024
        ''' <summary>
        ''' A private message number in the WM_USER range (1024 + 200 = 1224).
        ''' Табл_Рстанции_SelectionChanged sends it with wParam WM_BHCMD + 1 (1225).
        ''' </summary>
        Const WM_BHCMD As Integer = WM_USER + 200

    '-------------------------------------------------------------------------------------------

    '    регулировка размера формы за края с удержанием формы В ЭКРАНЕ!!!!!!!!!!!
    Private Const WM_NCHITTEST As Integer = 132 ' переменные из VisualC++
    ''' <summary>
    ''' The hit-test result that means the title bar; WndProc returns it.
    ''' </summary>
    Private Const HTCAPTION As Integer = 2      '

    ''' <summary>
    ''' Answers every WM_NCHITTEST with HTCAPTION, so Windows treats any point of the form that no
    ''' child control covers as title bar, and the user can drag the window from there. No border
    ''' hit codes are ever returned, so the system offers no edge resizing; the TOP_age and
    ''' BOTTOM_age handlers provide it. All other messages go to the base procedure.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        If m.Msg = WM_NCHITTEST Then
            m.Result = New IntPtr(HTCAPTION)
        Else
            MyBase.WndProc(m)
            Exit Sub
        End If
    End Sub

    '_____________________________________================================================================
    Public BarX
    ''' <summary>
    ''' BarX and BarY are untyped (Object) fields. They hold the mouse point, relative to the
    ''' pressed control, where a left-button drag began. Top_lbl dragging and both edge resizers
    ''' overwrite them on each press.
    ''' </summary>
    Public BarY
    ''' <summary>
    ''' Records the grab point inside Top_lbl. Lbl_MouseMove then moves the form by the mouse's
    ''' offset from this point.
    ''' </summary>
    Private Sub Lbl_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Top_lbl.MouseDown

        If e.Button = Windows.Forms.MouseButtons.Left Then
            BarX = e.X
            BarY = e.Y
        End If

    End Sub
    ''' <summary>
    ''' Starts a drag on the form body. The grab point goes to MouseDownX and MouseDownY, which are
    ''' kept apart from the BarX and BarY used by the labels.
    ''' </summary>
    Private Sub Form_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Moving = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub
    ''' <summary>
    ''' Top_lbl moves with the form, so e.Y - BarY is the distance moved since the last event.
    ''' Example: grabbed at Y = 5 and the next event is at Y = 12, so the form moves down 7 pixels
    ''' and the label is again under the cursor at Y = 5.
    ''' </summary>
    Private Sub Lbl_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Top_lbl.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Top = Me.Top + e.Y - BarY
            Me.Left = Me.Left + e.X - BarX
        End If
    End Sub
    ''' <summary>
    ''' Uses the same offset technique as Lbl_MouseMove, applied through Location. It moves the form
    ''' only while Moving is set, and Form_MouseUp clears that flag.
    ''' </summary>
    Private Sub Form_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        If Moving Then
            Dim v As Point
            v.X = Me.Location.X + (e.X - MouseDownX)
            v.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = v
        End If
    End Sub
    ''' <summary>
    ''' When the Настр option is checked, pulls the form back inside the primary working area after
    ''' a title-label drag. Only the working area's width and height are used, so the left and top
    ''' limits are 0. Example: working area 1920×1040, form 300×600 with Top = 500; since 500 &gt;
    ''' 1040 − 600 = 440, Top becomes 440.
    ''' </summary>
    Private Sub lbl_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Top_lbl.MouseUp
        If Настр.ЗащитаОтВыходаЗаЭкран_V.Checked Then
            If Me.Left < 0 Then Me.Left = 0
            If Me.Top < 0 Then Me.Top = 0

            If Me.Top > My.Computer.Screen.WorkingArea.Height - Me.Height Then Me.Top = My.Computer.Screen.WorkingArea.Height - Me.Height
            If Me.Left > My.Computer.Screen.WorkingArea.Width - Me.Width Then Me.Left = My.Computer.Screen.WorkingArea.Width - Me.Width
        End If
    End Sub

    ''' <summary>
    ''' Form_MouseDown sets this flag and Form_MouseUp clears it; Form_MouseMove moves the form only
    ''' while it is True.
    ''' </summary>
    Dim Moving As Boolean = False
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer
    ''' <summary>
    ''' Ends a form-body drag and applies the same clamping as lbl_MouseUp. The clamping runs on any
    ''' button release, not only the left one.
    ''' </summary>
    Private Sub Form_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Moving = False
        End If

        If Настр.ЗащитаОтВыходаЗаЭкран_V.Checked Then
            If Me.Left < 0 Then Me.Left = 0
            If Me.Top < 0 Then Me.Top = 0

            If Me.Top > My.Computer.Screen.WorkingArea.Height - Me.Height Then Me.Top = My.Computer.Screen.WorkingArea.Height - Me.Height
            If Me.Left > My.Computer.Screen.WorkingArea.Width - Me.Width Then Me.Left = My.Computer.Screen.WorkingArea.Width - Me.Width
        End If
    End Sub
    '_____________-----------      ----------    ------------         ------------------

    '<<<<<<<<-- ИЗМЕНЕНИЕ РАЗМЕРОВ ФОРМЫ ЗА ГРАНЬ -------------------
    Dim NIZ As Short
    ''' <summary>
    ''' Stores the form's bottom edge in NIZ at press time, so TOP_age_MouseMove can keep that edge
    ''' fixed while the top edge moves.
    ''' </summary>
    Private Sub TOP_age_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TOP_age.MouseDown

        NIZ = Me.Top + Me.Height
        If e.Button = Windows.Forms.MouseButtons.Left Then
            BarX = e.X : BarY = e.Y
        End If
    End Sub

    ''' <summary>
    ''' Dragging the top edge down by d pixels shrinks the height by d, and Top is then recomputed
    ''' from NIZ. Example: Top 100, Height 400, NIZ 500; an event with e.Y − BarY = −20 sets Height
    ''' to 420 and Top to 80. Top is computed from the height the form actually took after its
    ''' MinimumSize/MaximumSize limits, so the bottom edge stays at NIZ even when the height is
    ''' clamped.
    ''' </summary>
    Private Sub TOP_age_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TOP_age.MouseMove

        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Height = Me.Height - (e.Y - BarY)
            Me.Top = NIZ - Me.Height
        End If

    End Sub
    '-----------------

    Private Sub BOTTOM_age_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BOTTOM_age.MouseDown
        ' Only the grab Y matters for the bottom edge; BarX is stored but BOTTOM_age_MouseMove
        ' does not use it.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            BarX = e.X : BarY = e.Y
        End If
    End Sub

    ''' <summary>
    ''' Grows the height by the pointer's offset from the grab point and leaves the top edge where
    ''' it is.
    ''' </summary>
    Private Sub BOTTOM_age_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BOTTOM_age.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Height = Me.Height + e.Y - BarY
        End If
    End Sub
    '-------->>>>>>>>-- ИЗМЕНЕНИЕ РАЗМЕРОВ ФОРМЫ ЗА ГРАНЬ--СМ. ВЫШЕ.

    Private Sub Радиостанции_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Runs on every resize, including those made by the edge handlers and by Wide_Narrow.
        Rst_Resize()
    End Sub
    ''' <summary>
    ''' Stretches the grid so its bottom sits one pixel above the form's bottom edge. Example: form
    ''' Height 500 and grid Top 40 give a grid Height of 459.
    ''' </summary>
    Private Sub Rst_Resize()
        Табл_Рстанции.Height = Me.Height - Табл_Рстанции.Top - 1
    End Sub

    ''' <summary>
    ''' Minimises first, then hides the form and shows the tray icon; NotifyIconn_клк undoes these
    ''' steps.
    ''' </summary>
    Private Sub ToTray_кн_клк(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToTray_кн.Click

        Focus_Out()
        ShowWindow(Me.Handle, SW_MINIMIZE) 'показ/скрытие окна на панели задач
        Me.Hide()
        NotifyIconn.Visible = True
    End Sub
    ''' <summary>
    ''' Restores the window in the reverse order of ToTray_кн_клк, then calls
    ''' ФормА.ФормА_LocationChanged and hides the tray icon again.
    ''' </summary>
    Private Sub NotifyIconn_клк(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotifyIconn.Click
        ShowWindow(Me.Handle, SW_RESTORE)
        Me.Show()
        Me.BringToFront()
        ФормА.ФормА_LocationChanged(sender, e)
        NotifyIconn.Visible = False
    End Sub

    ''' <summary>
    ''' Copies the form's current caption into the tray tooltip each time the pointer moves over the
    ''' icon.
    ''' </summary>
    Private Sub NotifyIconn_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIconn.MouseMove
        NotifyIconn.Text = Text
    End Sub

    ''' <summary>
    ''' These are the standard ShowWindow commands: 6 minimises the window, and 9 restores its
    ''' previous size and position.
    ''' </summary>
    Private Const SW_MINIMIZE As Integer = 6
    Private Const SW_RESTORE As Integer = 9

    ''' <summary>
    ''' Minimises without hiding, so the window stays on the taskbar and no tray icon appears.
    ''' </summary>
    Private Sub Svernut_кн_клк(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Svernut_кн.Click
        Focus_Out()
        ShowWindow(Me.Handle, SW_MINIMIZE) 'показ/скрытие окна на панели задач
    End Sub

    ''' <summary>
    ''' Only hides the form; the grid contents and the window position stay in memory.
    ''' </summary>
    Private Sub Off_кн_клк(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Off_кн.Click
        Focus_Out()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Ctrl+Shift+D toggles between the narrow and wide layouts. All three operands are Booleans,
    ''' so And acts as a logical and that evaluates every test.
    ''' </summary>
    Private Sub Рстанции_HotKeys(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.Control And e.Shift And e.KeyCode = Keys.D Then    ' доп. панель

            Wide_Narrow()  'подробно
        End If
    End Sub

    ''' <summary>
    ''' A width equal to MinimumSize.Width counts as narrow; any other width counts as wide and gets
    ''' narrowed. The wide layout shows the phone, recipient and SMS columns and the Настр SMS
    ''' checkbox, and the narrow layout hides them.
    ''' </summary>
    Private Sub Wide_Narrow()
        If Me.Width = Me.MinimumSize.Width Then
            Me.Width = Me.MaximumSize.Width
            Табл_Рстанции.Columns("Nтелефона").Visible = True
            Табл_Рстанции.Columns("Получатель").Visible = True

            Табл_Рстанции.Columns("V_SMS").Visible = True ' отправка или нет СМС
            Настр.СМС_владельцам_V.Visible = True
        Else
            Me.Width = Me.MinimumSize.Width
            Табл_Рстанции.Columns("Nтелефона").Visible = False
            Табл_Рстанции.Columns("Получатель").Visible = False
            Табл_Рстанции.Columns("V_SMS").Visible = False ' отправка или нет СМС
            Настр.СМС_владельцам_V.Visible = False
        End If
        Focus_Out()
    End Sub

    ''' <summary>
    ''' Applies the saved geometry, then makes the last row current so the grid opens scrolled to
    ''' its end. The Try swallows the error an empty grid raises, where RowCount - 1 is −1. This
    ''' handler does not call ЗаполнитьСписокРстанций.
    ''' </summary>
    Private Sub Рстанции_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = "Р/станции"
        '************************************
        FromFormINI()
        '*************************************************************
        Try
            Табл_Рстанции.CurrentCell = Табл_Рстанции("Рстанция", Табл_Рстанции.RowCount - 1) ' ПОСЛЕДНЯЯ строка
        Catch : End Try
        Табл_Рстанции.ClearSelection()

        ' Both status labels start empty and hidden. Later messages set their text, colour and
        ' Visible together.
        Tablo1.Text = ""
        Tablo2.Text = ""
        Tablo1.Visible = False
        Tablo2.Visible = False

        Focuss.Text = ""
        Focus_Out()
    End Sub
    ''' <summary>
    ''' Runs after Load, so the narrow width set here replaces any Width read from НастрРст.ini. The
    ''' window therefore always opens in the narrow layout.
    ''' </summary>
    Private Sub Рстанции_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.Width = MinimumSize.Width
        Табл_Рстанции.Columns("Nтелефона").Visible = False
        Табл_Рстанции.Columns("Получатель").Visible = False
        Табл_Рстанции.Columns("V_SMS").Visible = False ' отправка или нет СМС
        Настр.СМС_владельцам_V.Visible = False
        ФормА.ФормА_LocationChanged(sender, e)
    End Sub
    ''' <summary>
    ''' Reloads the geometry first and then the list. ЗаполнитьСписокРстанций clears the grid only
    ''' when Рстанции.ini can be opened.
    ''' </summary>
    Public Sub ОбновитьРС_Кн_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ОбновитьРС_Кн.Click

        FromFormINI()
        ЗаполнитьСписокРстанций()
        Focus_Out()
    End Sub
    ''' <summary>
    ''' Applies only the lines that start with the prefixes "Рстанции Top=", "Рстанции Left=",
    ''' "Рстанции Width=" and "Рстанции Height=", which are exactly the lines
    ''' SaveNastrRst_Bttn_Click writes. Every matched prefix contains "=", so parts(1) exists for
    ''' those lines. Example: "Рстанции Width=320" sets Width to 320 by implicit conversion. A
    ''' non-numeric value throws; the Catch closes the file and skips the remaining lines, but
    ''' Top_lbl is still updated. A missing file shows a message and returns without touching
    ''' Top_lbl.
    ''' </summary>
    Private Sub FromFormINI()

        Dim parts(1) As String
        Dim ini As String 'чтение
        Dim filepath As String = Application.StartupPath + "\Пользователи\" + ФормА.User_нисп.Text + "\НастрРст.ini"
        Dim fn2 As Byte
        ' FreeFile returns the next unused VB file number, which is stored here in a Byte.
        fn2 = FreeFile()
        If Not System.IO.File.Exists(filepath) Then 'НЕТ ФАЙЛА САМОГО INI
            MessageBox.Show("Файла INI настроек окна радиостанций" + vbCrLf + filepath + vbCrLf + "не существует." + vbCrLf + _
                "Окно радиостанций будет настроено по умолчанию.", _
                Application.ProductName)
            Exit Sub
        End If
        Try
            ' Closes the number first so that FileOpen cannot fail because the number is still
            ' open.
            FileClose(fn2) : FileOpen(fn2, filepath, OpenMode.Input) 'открываем INI настроек окна
            While Not EOF(fn2) 'читаем строку из INI пока не конец.........
                ini = LineInput(fn2)
                parts = ini.Split(New [Char]() {"="c})
                If ini.StartsWith("Рстанции Top=") Then Me.Top = parts(1)
                If ini.StartsWith("Рстанции Left=") Then Me.Left = parts(1)
                If ini.StartsWith("Рстанции Width=") Then Me.Width = parts(1)
                If ini.StartsWith("Рстанции Height=") Then Me.Height = parts(1)
            End While
        Catch
            FileClose(fn2)
        End Try
        Top_lbl.Text = "        " + Настр.ListName_TB.Text
        FileClose(fn2)
    End Sub

    ''' <summary>
    ''' Writes the four geometry lines that FromFormINI reads, using the fixed file number 40. It
    ''' then saves the station list and exports the channel file, and both of these run even if the
    ''' geometry write failed.
    ''' </summary>
    Private Sub SaveNastrRst_Bttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveNastrRst_Bttn.Click

        ' Creates the user folder when it is missing, so that the FileOpen calls here and in
        ' СохрСписокРадиостанций can create files inside it.
        If System.IO.Directory.Exists(Application.StartupPath + "\Пользователи\" + ФормА.User_нисп.Text) = False Then ' If папки нет
            System.IO.Directory.CreateDirectory(Trim(Application.StartupPath) + "\Пользователи\" + ФормА.User_нисп.Text) ' Если папки нет - создать, а папка ЕСТЬ БЫТЬ!
        End If
        Try
            FileClose(40) : FileOpen(40, Application.StartupPath + "\Пользователи\" + ФормА.User_нисп.Text + "\НастрРст.ini", OpenMode.Output)
            PrintLine(40, "Рстанции Top=" & Me.Top)
            PrintLine(40, "Рстанции Left=" & Me.Left)
            PrintLine(40, "Рстанции Width=" & Me.Width)
            PrintLine(40, "Рстанции Height=" & Me.Height)
            FileClose(40)
        Catch
            FileClose(40)
            MsgBox("Ошибка сохранения настроек списка радиостанций.", , Me.ProductName)
        End Try
        СохрСписокРадиостанций() ' На всякий случай сохраняем всё в файл
        NastrKanalovBehold()
        Focus_Out()
    End Sub
    '________________запись списка р-станций --------------------------------------------------------------
    Private Sub СохрСписокРадиостанций()

        ПроверкаЧастотыРстанций()

        ' The frequency check only colours bad cells and shows the hint; the list is saved either
        ' way. Each row with a non-empty name becomes one line of nine "•"-separated fields: name,
        ' frequency, V_рс flag, sound flag, Откл, Вкл, phone, recipient and SMS flag.
        ' ЗаполнитьСписокРстанций reads the fields back by position, so both methods must use the
        ' same order.
        Try
            If System.IO.Directory.Exists(Application.StartupPath + "\Пользователи\" + ФормА.User_нисп.Text) = False Then ' If папки нет
                System.IO.Directory.CreateDirectory(Trim(Application.StartupPath) + "\Пользователи\" + ФормА.User_нисп.Text) ' Если папки нет - создать, а папка ЕСТЬ БЫТЬ!
            End If

            FileClose(2)
            Dim СМСвладельцу, ПолезныйЗвукWord, ПолезныйЗвук As Boolean
            FileOpen(2, Application.StartupPath + "\Пользователи\" + ФормА.User_нисп.Text + "\Рстанции.ini", OpenMode.Output)
            ' Rows with an empty name are not written, so after a reload they are gone and N is
            ' renumbered.
            For ТекСтрока = 0 To Табл_Рстанции.Rows.Count - 1
                If Табл_Рстанции.Item("Рстанция", ТекСтрока).Value <> "" Then
                    If Табл_Рстанции.Item("V_рс", ТекСтрока).Value = True Then ПолезныйЗвукWord = True
                    ' Nothing and False both give False, so a flag that was unchecked or never set
                    ' is saved as "False".
                    If Табл_Рстанции.Item("V_рс", ТекСтрока).Value = False Or Табл_Рстанции.Item("V_рс", ТекСтрока).Value = Nothing Then ПолезныйЗвукWord = False
                    If Табл_Рстанции.Item("V_SMS", ТекСтрока).Value = True Then СМСвладельцу = True
                    If Табл_Рстанции.Item("V_SMS", ТекСтрока).Value = False Or Табл_Рстанции.Item("V_SMS", ТекСтрока).Value = Nothing Then СМСвладельцу = False

                    ' The sound flag is not read from a cell value. It is True only when the Звук
                    ' cell's background is LimeGreen, which is the state Табл_Рстанции_CellClick
                    ' and loading set; Info and Moccasin both save as False.
                    If Табл_Рстанции.Item("Звук", ТекСтрока).Style.BackColor = Color.LimeGreen Then ПолезныйЗвук = True Else ПолезныйЗвук = False

                    PrintLine(2, Табл_Рстанции.Item("Рстанция", ТекСтрока).Value + "•" + Табл_Рстанции.Item("Частота", ТекСтрока).Value + "•" + _
                              ПолезныйЗвукWord.ToString + "•" + ПолезныйЗвук.ToString + "•" + _
                              Табл_Рстанции.Item("Откл", ТекСтрока).Value + "•" + Табл_Рстанции.Item("Вкл", ТекСтрока).Value + "•" + _
                              Табл_Рстанции.Item("Nтелефона", ТекСтрока).Value + "•" + Табл_Рстанции.Item("Получатель", ТекСтрока).Value + "•" + СМСвладельцу.ToString)
                End If
            Next
        Catch ex As Exception
            ' On failure, the lines already written stay in the file. The message goes to Tablo1,
            ' and its Visible setting is not changed here.
            Tablo1.Text = "Ошибка сохранения списка р/станций."
            Tablo1.ForeColor = Color.OrangeRed
            FileClose(2)
        End Try
        FileClose(2)
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from Рстанции.ini. Without the file, or when it cannot be opened, the
    ''' method returns before Rows.Clear and the grid keeps its rows.
    ''' </summary>
    Sub ЗаполнитьСписокРстанций()
        Dim filepath As String = Application.StartupPath + "\Пользователи\" + ФормА.User_нисп.Text + "\Рстанции.ini"
        Dim fn As Byte = FreeFile()
        If Not System.IO.File.Exists(filepath) Then 'проверяем наличие файла, открываем только если он есть.
            MsgBox("Файла настроек радиостанций" + vbCrLf + filepath + vbCrLf + "не существует.", , Application.ProductName)
            Exit Sub
        End If
        ' bytIndex is a Byte, so on the 257th row Convert.ToByte(256) throws. The Catch then
        ' closes the file and stops reading, and the row just added stays empty.
        Dim bytIndex As Byte
        Dim strText As String
        Try
            FileClose(fn) : FileOpen(fn, filepath, OpenMode.Input)
        Catch ex As Exception
            MsgBox((filepath + vbCrLf) + ex.Message)
            Exit Sub
        End Try
        Табл_Рстанции.Rows.Clear()
        ' Every line, blank ones included, first adds a row and then fills it by field position. A
        ' line with fewer than nine fields throws on the first missing index, which ends the
        ' reading and leaves that row partly filled. For example, an empty last line leaves a row
        ' holding only its N and an empty name.
        Do While Not EOF(fn)
            strText = LineInput(fn)
            strText = Trim(strText)
            Табл_Рстанции.Rows.Add() : Try : bytIndex = System.Convert.ToByte(Табл_Рстанции.Rows.Count - 1)
                Табл_Рстанции.Item("N", bytIndex).Value = (bytIndex + 1).ToString
                Табл_Рстанции.Item("Рстанция", bytIndex).Value = Split(strText, "•")(0)
                Табл_Рстанции.Item("Частота", bytIndex).Value = Split(strText, "•")(1)

                Табл_Рстанции.Item("V_рс", bytIndex).Value = Boolean.Parse(Split(strText, "•")(2))

                ' Only True flags get a LimeGreen background; False rows keep their unset style
                ' colour.
                If Boolean.Parse(Split(strText, "•")(2)) = ("True") Then Табл_Рстанции.Item("V_рс", bytIndex).Style.BackColor = Color.LimeGreen

                ' Field 3 restores the sound state only as a LimeGreen Звук background; the cell's
                ' image value is not set here. A False row keeps an unset colour, so its first
                ' click in Табл_Рстанции_CellClick takes it to Moccasin.
                If Boolean.Parse(Split(strText, "•")(3)) = ("True") Then Табл_Рстанции.Item("Звук", bytIndex).Style.BackColor = Color.LimeGreen

                Табл_Рстанции.Item("Откл", bytIndex).Value = Split(strText, "•")(4)
                Табл_Рстанции.Item("Вкл", bytIndex).Value = Split(strText, "•")(5)
                Табл_Рстанции.Item("Nтелефона", bytIndex).Value = Split(strText, "•")(6)

                Табл_Рстанции.Item("Получатель", bytIndex).Value = Split(strText, "•")(7)

                Табл_Рстанции.Item("V_SMS", bytIndex).Value = Boolean.Parse(Split(strText, "•")(8))

                If Boolean.Parse(Split(strText, "•")(8)) = ("True") Then Табл_Рстанции.Item("V_SMS", bytIndex).Style.BackColor = Color.LimeGreen

            Catch ex As Exception
                FileClose(fn)
                Exit Do
            End Try
        Loop
        FileClose(fn)
    End Sub

    '________________-------------------------------------------------------------------------------------------

    '***************************************************************************************************************
    '___________________________________________ Открытие файла настроек Beholda _______________________________________________
    Private Sub NastrKanalovBehold()


        ' Holds the frequency text that is written after "Frequency=".
        Dim Частота As String = ""

        Dim ПутьБехолда As String = ""
        ' With no instance, the file goes to <BeholdPyt_TB>\Channels\FM\. With an instance, "Inst"
        ' is removed from its name and the rest names a subfolder of Instances; for example,
        ' "Inst2" gives \Instances\2\Channels\FM\. Any doubled backslash, such as from a base path
        ' that ends in "\", is then collapsed to one.
        If Trim(Настр.Instance_CB.Text) = "" Then
            ПутьБехолда = Настр.BeholdPyt_TB.Text + "\Channels\FM\"
        Else
            ПутьБехолда = Настр.BeholdPyt_TB.Text + "\Instances\" + Replace(Настр.Instance_CB.Text, "Inst", "") + "\Channels\FM\"
        End If

        ПутьБехолда = Replace(ПутьБехолда, "\\", "\")

        ' Both labels start LimeGreen. Later code sets Tablo2.ForeColor to OrangeRed as a failure
        ' flag and tests it after the loop.
        Tablo1.ForeColor = Color.LimeGreen
        Tablo2.ForeColor = Color.LimeGreen

        ' Writes the [Options] header into <ListName_TB>.ini and replaces any previous file.
        ' CountFMStation is the grid's full row count, including the rows skipped below for
        ' lacking a name or frequency. If this block fails, the file stays closed, every PrintLine
        ' in the next block throws, and each row that would be exported is marked OrangeRed.
        Try
            If System.IO.Directory.Exists(ПутьБехолда) = False Then ' If папки нет
                System.IO.Directory.CreateDirectory(ПутьБехолда) ' Если папки нет - создать, а папка ЕСТЬ БЫТЬ!
            End If
            FileClose(24)
            FileOpen(24, ПутьБехолда + Настр.ListName_TB.Text + ".ini", OpenMode.Output)
            PrintLine(24, "[Options]")
            PrintLine(24, "IndexStored=1")
            PrintLine(24, "CountFMStation=" + Табл_Рстанции.Rows.Count.ToString)
            PrintLine(24, "")
        Catch ex As Exception
            FileClose(24)
            Tablo1.ForeColor = Color.OrangeRed

            Tablo1.Text = "Настройки р/станций сохранить НЕ УДАЛОСЬ!"
            Tablo1.Visible = True
        End Try

        Try
            Dim S As Integer
            For S = 0 To Табл_Рстанции.Rows.Count - 1
                ' Only rows with both a name and a frequency get a section. The section number is
                ' the row index + 1, not a running count, so skipped rows leave gaps. Each number
                ' matches the lParam that Табл_Рстанции_SelectionChanged sends for that row.
                If Табл_Рстанции.Item("Рстанция", S).Value <> "" And Табл_Рстанции.Item("Частота", S).Value <> "" Then
                    ' Each row has its own Try. On success the name colour is set back to the N
                    ' column's colour; on failure the name turns OrangeRed, Tablo2.ForeColor turns
                    ' OrangeRed, and the loop moves on to the next row.
                    Try
                        PrintLine(24, "[FM" + (S + 1).ToString + "]")
                        ' A V_рс value of True writes SkipThis=0 and False writes SkipThis=1; a
                        ' row whose value is Nothing gets neither line.
                        If Табл_Рстанции.Item("V_рс", S).Value = True Then PrintLine(24, "SkipThis=0")
                        If Табл_Рстанции.Item("V_рс", S).Value = False Then PrintLine(24, "SkipThis=1")
                        PrintLine(24, "Name=" + Табл_Рстанции.Item("Рстанция", S).Value)
                        ' InputRF follows whichever antenna option is checked in Настр, and the
                        ' line is left out when neither is checked.
                        If Настр.Ant1_t4k.Checked = True Then PrintLine(24, "InputRF=0")
                        If Настр.Ant2_t4k.Checked = True Then PrintLine(24, "InputRF=1")

                        Частота = Табл_Рстанции.Item("Частота", S).Value
                        Частота = (Double.Parse(Частота) * 100) 'преобразовать частоту 99.9 в 9990
                        ' Double.Parse uses the current culture, which matches the "100,2" hint
                        ' shown by ПроверкаЧастотыРстанций. For example, "100,5" under a
                        ' comma-decimal culture becomes 100.5 × 100 = 10050. A value that does not
                        ' parse throws into the per-row Catch.
                        PrintLine(24, "Frequency=" + Частота)
                        ' The remaining keys get the same fixed values for every station.
                        PrintLine(24, "IFGain=0")
                        PrintLine(24, "FMAudioMode=0")
                        PrintLine(24, "Balance=32768")
                        PrintLine(24, "Volume=65535")
                        PrintLine(24, "Tone=0")
                        PrintLine(24, "Equalizer=0")
                        PrintLine(24, "VirtualEffect=0")
                        PrintLine(24, "DBB=0")

                        PrintLine(24, "")
                        Табл_Рстанции.Item("Рстанция", S).Style.ForeColor = Табл_Рстанции.Item("N", S).Style.ForeColor
                    Catch ex As Exception
                        Табл_Рстанции.Item("Рстанция", S).Style.ForeColor = Color.OrangeRed
                        Tablo2.ForeColor = Color.OrangeRed
                    End Try
                End If
            Next

            FileClose(24)
            ' Tablo2's colour doubles as the flag that some row failed, which is set inside the
            ' loop.
            If Tablo2.ForeColor = Color.OrangeRed Then
                Tablo2.Text = "Не все каналы сохранены в Behold успешно."
                Tablo2.Visible = True
            Else
                Tablo2.ForeColor = Color.LimeGreen
            End If

        Catch ex As Exception
            Tablo2.Text = "Ошибка сохранения настроек р/станций в Behold."
            Tablo2.ForeColor = Color.OrangeRed
            Tablo2.Visible = True
        End Try

    End Sub

    ''' <summary>
    ''' Checks the rows from top to bottom and stops at the first bad frequency, so the rows after
    ''' it keep their current colour. The good rows before it get the N column's colour back.
    ''' </summary>
    Private Sub ПроверкаЧастотыРстанций()
        Dim S As Integer
        For S = 0 To Табл_Рстанции.RowCount - 1
            If ПроверкаЧастоты(S) = False Then
                Табл_Рстанции.Item("Частота", S).Style.BackColor = Color.Tomato
                Tablo1.Text = "Неправильно указана частота радиостанции."
                Tablo1.ForeColor = Color.OrangeRed
                Tablo1.Visible = True
                Tablo2.Text = "Пример:      100,2"
                Tablo2.ForeColor = Настр.Svernyt1_Bttn.ForeColor
                Tablo2.Visible = True
                Exit Sub
            Else
                Табл_Рстанции.Item("Частота", S).Style.BackColor = Табл_Рстанции.Item("N", S).Style.BackColor
            End If
        Next
    End Sub
    ''' <summary>
    ''' The Function has no declared type and returns a Boolean through its result. The parameter is
    ''' a Byte, so passing a row index above 255 overflows. IsNumeric is false for an empty or
    ''' Nothing value, so a blank frequency counts as wrong.
    ''' </summary>
    Private Function ПроверкаЧастоты(ByVal sn As Byte)
        If IsNumeric(Табл_Рстанции.Item("Частота", sn).Value) = False Then
            Табл_Рстанции.Item("Частота", sn).Style.BackColor = Color.Tomato
            ПроверкаЧастоты = False
        Else
            Табл_Рстанции.Item("Частота", sn).Style.BackColor = Табл_Рстанции.Item("N", sn).Style.BackColor
            ПроверкаЧастоты = True
        End If
    End Function


    ''' <summary>
    ''' Goes to the first row whose Рстанция cell is visible; if no cell is visible, НачСтрока stays
    ''' 0. The Try swallows the error an empty grid raises.
    ''' </summary>
    Private Sub Home_кн_клк(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Home_кн.Click
        Dim S As Integer
        Dim НачСтрока As Integer
        For S = 0 To Табл_Рстанции.RowCount - 1
            If Табл_Рстанции.Item("Рстанция", S).Visible = True Then
                НачСтрока = S
                Exit For
            End If
        Next

        Try
            Табл_Рстанции.CurrentCell = Табл_Рстанции("Рстанция", НачСтрока) ' Идём В НАЧАЛО таблицы
        Catch : End Try
        Табл_Рстанции.ClearSelection()
        Focus_Out()
    End Sub
    Private Sub End_кн_клк(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles End_кн.Click
        ToEnd()
        Focus_Out()
    End Sub
    ''' <summary>
    ''' Works like Home_кн_клк but scans from the bottom. It does not call Focus_Out; End_кн_клк
    ''' does that.
    ''' </summary>
    Private Sub ToEnd()
        Dim S As Integer
        Dim НачСтрока As Integer
        For S = Табл_Рстанции.RowCount - 1 To 0 Step -1
            If Табл_Рстанции.Item("Рстанция", S).Visible = True Then
                НачСтрока = S
                Exit For
            End If
        Next

        Try
            Табл_Рстанции.CurrentCell = Табл_Рстанции("Рстанция", НачСтрока) ' Идём В КОНЕЦ таблицы
        Catch : End Try
        Табл_Рстанции.ClearSelection()

    End Sub
    ''' <summary>
    ''' Never removes the last row: the method returns when the current row is the final one.
    ''' </summary>
    Private Sub DelString()
        If (Табл_Рстанции.CurrentRow.Index + 1) = Табл_Рстанции.Rows.Count Then Exit Sub

        Табл_Рстанции.Rows.RemoveAt(Табл_Рстанции.CurrentRow.Index)
        Focus_Out()
    End Sub

    ''' <summary>
    ''' Removes rows that are blank in every column. A row that has content but blank Время and
    ''' Канал cells is cleared first and then removed too. After each removal, C is decreased so the
    ''' For step revisits the same index, which now holds the next row. Example: with rows 0..3,
    ''' removing row 1 sets C to 0, and the next pass checks index 1, which was row 2.
    ''' </summary>
    Public Sub DelEmptySrings()
        Dim S As Integer
        Dim boolTablas As Boolean = True
        S = 0
        boolTablas = True
        Dim C As Integer
        For C = 0 To Табл_Рстанции.RowCount - 1
            If C >= Табл_Рстанции.RowCount Then Exit For     ' the bound was taken before rows were removed
            boolTablas = True
            For S = 0 To Табл_Рстанции.ColumnCount - 1
                ' Trim turns Nothing into an empty string, so unset cells count as blank. The loop
                ' stops at the first cell that is not blank.
                If Trim(Табл_Рстанции.Item(S, C).Value) = "" Then boolTablas = True Else boolTablas = False : Exit For
            Next
            If boolTablas = False And Trim(Табл_Рстанции.Item("Время", C).Value) = "" And Trim(Табл_Рстанции.Item("Канал", C).Value) = "" Then
                For S = 0 To Табл_Рстанции.ColumnCount - 1
                    ' boolTablas becomes True once any cell accepts the clear, which sends the row
                    ' to removal below.
                    Try : Табл_Рстанции.Item(S, C).Value = "" : boolTablas = True : Catch : End Try
                Next
            End If
            If boolTablas = True Then
                ' If a removal fails, the whole scan stops.
                Try : Табл_Рстанции.Rows.RemoveAt(C) : C = (C - 1) : Catch : Exit For : End Try
            End If
        Next
    End Sub

    ''' <summary>
    ''' Removes every row, so СохрСписокРадиостанций has nothing to write until rows are added
    ''' again.
    ''' </summary>
    Private Sub ClearTable_кн_клк(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Табл_Рстанции.Rows.Clear()
        Табл_Рстанции.ClearSelection()
        Focus_Out()
    End Sub

    ''' <summary>
    ''' Appends a row and numbers it with the new row count, which is its 1-based position.
    ''' </summary>
    Private Sub AddRstation_PB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddRstation_PB.Click
        Табл_Рстанции.Rows.Add()
        Табл_Рстанции.Item("N", Табл_Рстанции.RowCount - 1).Value = Табл_Рстанции.RowCount
    End Sub

    '======================================================================
    Dim ВыделСтанция As String = ""
    ''' <summary>
    ''' Removes the current row even when it is the last one, which DelString does not allow.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Табл_Рстанции.Rows.RemoveAt(Табл_Рстанции.CurrentRow.Index)
    End Sub
    '***************************************************************************************************************

    '________________________----------------------------------------------------------------------
    Private Sub Fn_V_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fn_V.CheckedChanged
        ' Uses the same value and colour pairs as Табл_Рстанции_CellClick: True with LimeGreen and
        ' False with Info.
        If Fn_V.Checked = True Then
            ' The colour is set together with the value.
            For S As Integer = 0 To Табл_Рстанции.Rows.Count - 1
                Табл_Рстанции.Item("V_рс", S).Value = True
                Табл_Рстанции.Item("V_рс", S).Style.BackColor = Color.LimeGreen
            Next
        Else
            For S As Integer = 0 To Табл_Рстанции.Rows.Count - 1
                Табл_Рстанции.Item("V_рс", S).Value = False
                Табл_Рстанции.Item("V_рс", S).Style.BackColor = Color.FromKnownColor(KnownColor.Info)
            Next
        End If

    End Sub

    Private Sub CMC_V_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMC_V.CheckedChanged
        ' Applies the same bulk switch as Fn_V_CheckedChanged, here to the V_SMS column.
        If CMC_V.Checked = True Then
            For S As Integer = 0 To Табл_Рстанции.Rows.Count - 1
                Табл_Рстанции.Item("V_SMS", S).Value = True
                Табл_Рстанции.Item("V_SMS", S).Style.BackColor = Color.LimeGreen
            Next
        Else
            For S As Integer = 0 To Табл_Рстанции.Rows.Count - 1
                Табл_Рстанции.Item("V_SMS", S).Value = False
                Табл_Рстанции.Item("V_SMS", S).Style.BackColor = Color.FromKnownColor(KnownColor.Info)
            Next
        End If

    End Sub

    '___________________________________________________________________________________________
    Private Sub SoundTest_PB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SoundTest_PB.Click
        ' Moves focus away and repaints the button before the first sound. The five sounds are
        ' then requested in order, and each PLRs.PlaySound2 call is given "Wait".
        Focus_Out()
        SoundTest_PB.Refresh()
        PLRs.PlaySound2("Pic", "Wait")
        PLRs.PlaySound2("Trevoga", "Wait")
        PLRs.PlaySound2("НетЗвука", "Wait")
        PLRs.PlaySound2("НетFn", "Wait")
        PLRs.PlaySound2("Pock", "Wait")
    End Sub

    ''' <summary>
    ''' For each row, looks for &lt;StartupPath&gt;\Рстанции\&lt;name&gt;.wav. When the file exists,
    ''' the name turns LimeGreen and the file plays to completion; Refresh runs first so the colour
    ''' shows during playback. When it is missing, the name turns Tomato and is added to a list.
    ''' Afterwards any missing names are shown in a message after the "Cria" sound; otherwise "Pic"
    ''' plays.
    ''' </summary>
    Private Sub НазвРстTest_PB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles НазвРстTest_PB.Click
        Focus_Out()
        НазвРстTest_PB.Refresh()
        Dim ФайлЗвукаРСТ As String
        Dim НазвФайлаРСТ As String = ""
        For i As Integer = 0 To Табл_Рстанции.RowCount - 1
            ФайлЗвукаРСТ = Application.StartupPath + "\Рстанции\" + Табл_Рстанции.Item("Рстанция", i).Value + ".wav"
            If System.IO.File.Exists(ФайлЗвукаРСТ) Then
                Табл_Рстанции.Item("Рстанция", i).Style.BackColor = Color.LimeGreen
                Табл_Рстанции.Refresh()
                My.Computer.Audio.Play(ФайлЗвукаРСТ, AudioPlayMode.WaitToComplete)
            Else
                Табл_Рстанции.Item("Рстанция", i).Style.BackColor = Color.Tomato
                Табл_Рстанции.Refresh()
                If НазвФайлаРСТ = "" Then
                    НазвФайлаРСТ = Табл_Рстанции.Item("Рстанция", i).Value
                Else
                    НазвФайлаРСТ = НазвФайлаРСТ + vbCrLf + Табл_Рстанции.Item("Рстанция", i).Value
                End If
            End If
        Next
        If НазвФайлаРСТ <> "" Then
            PLRs.PlaySound2("Cria", "Wait")
            MsgBox("Звуковые файлы названий радиостанций:" + vbCrLf + vbCrLf + _
                   НазвФайлаРСТ + vbCrLf + vbCrLf + _
                   "не могут быть воспроизведены, т.к. их нет в папке" + vbCrLf + vbCrLf + _
                   Application.StartupPath + "\Рстанции\.", , Application.ProductName + "    Проверка звук.файлов - названий радиостанций")
        Else
            PLRs.PlaySound2("Pic", "Wait")
        End If
        Focus_Out()
    End Sub

    '=====================================

    Private Sub MoveUp_Bttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoveUp_Bttn.Click
        ' Moves the current row up one place by building two new rows around it and deleting the
        ' originals.
        Tablo1.Text = ""
        Tablo1.ForeColor = Color.LimeGreen
        Tablo1.Visible = False
        If Табл_Рстанции.Rows.Count = 0 Then
            Tablo1.Text = "Таблица не заполнена."
            Tablo1.ForeColor = Color.OrangeRed
            Tablo1.BringToFront()
            Tablo1.Visible = True
            Focus_Out()
            Exit Sub
        End If
        ' Index 0 has no row above it, so the method reports this and returns.
        Dim НомерТРСК As Short = Табл_Рстанции.CurrentRow.Index
        If НомерТРСК = 0 Then
            Tablo1.Text = "Упёрлись в потолок."
            Tablo1.ForeColor = Color.OrangeRed
            Tablo1.BringToFront()
            Tablo1.Visible = True
            Табл_Рстанции.CurrentCell = Табл_Рстанции("Рстанция", 0) ' Идём В НАЧАЛО таблицы
            Focus_Out()
            Exit Sub
        End If

        ' Trace for current row k = 3: InsertCopy(3, 3) puts a new row at 3 and pushes the current
        ' row to 4, then InsertCopy(2, 4) puts another new row at 4 and pushes the current row to
        ' 5. The loop copies values and colours into row 3 from row 5 (the current row) and into
        ' row 4 from row 2 (the row above). Removing row 2 shifts everything up, and removing row
        ' 4 drops the old current row, so the two rows have swapped. The moved row is then made
        ' current and painted Orange.
        Try
            Табл_Рстанции.Rows.InsertCopy(НомерТРСК, НомерТРСК)
            Табл_Рстанции.Rows.InsertCopy(НомерТРСК - 1, НомерТРСК + 1)
            For S = 0 To Табл_Рстанции.ColumnCount - 1
                Табл_Рстанции.Item(S, НомерТРСК).Value = Табл_Рстанции.Item(S, НомерТРСК + 2).Value
                Табл_Рстанции.Item(S, НомерТРСК + 1).Value = Табл_Рстанции.Item(S, НомерТРСК - 1).Value
                Табл_Рстанции.Item(S, НомерТРСК).Style.BackColor = Табл_Рстанции.Item(S, НомерТРСК + 2).Style.BackColor
                Табл_Рстанции.Item(S, НомерТРСК + 1).Style.BackColor = Табл_Рстанции.Item(S, НомерТРСК - 1).Style.BackColor
            Next
            Табл_Рстанции.Rows.Remove(Табл_Рстанции.Rows(НомерТРСК - 1))
            Табл_Рстанции.Rows.Remove(Табл_Рстанции.Rows(НомерТРСК + 1))
            Табл_Рстанции.CurrentCell = Табл_Рстанции("Рстанция", НомерТРСК - 1)
            Табл_Рстанции.ClearSelection()
            Табл_Рстанции.Item("N", НомерТРСК - 1).Style.BackColor = Color.Orange
            Табл_Рстанции.Item("Рстанция", НомерТРСК - 1).Style.BackColor = Color.Orange
            Табл_Рстанции.Item("Частота", НомерТРСК - 1).Style.BackColor = Color.Orange
            Табл_Рстанции.Item("LL", НомерТРСК - 1).Style.BackColor = Color.Orange
            Табл_Рстанции.Item("RR", НомерТРСК - 1).Style.BackColor = Color.Orange
            Табл_Рстанции.Item("Fn", НомерТРСК - 1).Style.BackColor = Color.Orange
            Табл_Рстанции.Item("Откл", НомерТРСК - 1).Style.BackColor = Color.Orange
            Табл_Рстанции.Item("Вкл", НомерТРСК - 1).Style.BackColor = Color.Orange
        Catch
            Tablo1.Text = "Ошибка перемещения строки." + vbCrLf + _
                "Выделите нужную строку." + vbCrLf + _
                "За пределы таблицы не переносим."
            Tablo1.ForeColor = Color.OrangeRed
            Tablo1.BringToFront()
            Tablo1.Visible = True
        End Try
        Focus_Out()
    End Sub

    ''' <summary>
    ''' Works like MoveUp_Bttn_Click but swaps the current row with the one below it.
    ''' </summary>
    Private Sub MoveDn_Bttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoveDn_Bttn.Click
        Tablo1.Text = ""
        Tablo1.ForeColor = Color.LimeGreen
        Tablo1.Visible = False
        If Табл_Рстанции.Rows.Count = 0 Then
            Tablo1.Text = "Таблица не заполнена."
            Tablo1.ForeColor = Color.OrangeRed
            Tablo1.BringToFront()
            Tablo1.Visible = True
            Focus_Out()
            Exit Sub
        End If

        Dim НомерТРСК As Short = Табл_Рстанции.CurrentRow.Index
        ' The last index cannot move down, so the method reports this and returns.
        If НомерТРСК = Табл_Рстанции.Rows.Count - 1 Then
            Tablo1.Text = "Упёрлись в низ таблицы."
            Tablo1.ForeColor = Color.OrangeRed
            Tablo1.BringToFront()
            Tablo1.Visible = True
            Табл_Рстанции.CurrentCell = Табл_Рстанции("Рстанция", Табл_Рстанции.Rows.Count - 1) ' Идём В КОНЕЦ таблицы
            Focus_Out()
            Exit Sub
        End If

        ' Trace for k = 3: InsertCopy(3, 4) adds a new row at 4 and pushes the lower row to 5,
        ' then InsertCopy(5, 4) adds another new row at 4 and pushes the lower row to 6. Row 5
        ' takes the values and colours of row 3 (the current row), and row 4 takes those of row 6
        ' (the lower row). Removing row 3 shifts the rows up so rows 3 and 4 hold the lower and
        ' current rows, and removing row 5 drops the old lower row.
        Try
            Табл_Рстанции.Rows.InsertCopy(НомерТРСК, НомерТРСК + 1)
            Табл_Рстанции.Rows.InsertCopy(НомерТРСК + 2, НомерТРСК + 1)
            For S = 0 To Табл_Рстанции.ColumnCount - 1
                Табл_Рстанции.Item(S, НомерТРСК + 2).Value = Табл_Рстанции.Item(S, НомерТРСК).Value
                Табл_Рстанции.Item(S, НомерТРСК + 1).Value = Табл_Рстанции.Item(S, НомерТРСК + 3).Value
                Табл_Рстанции.Item(S, НомерТРСК + 2).Style.BackColor = Табл_Рстанции.Item(S, НомерТРСК).Style.BackColor
                Табл_Рстанции.Item(S, НомерТРСК + 1).Style.BackColor = Табл_Рстанции.Item(S, НомерТРСК + 3).Style.BackColor
            Next
            Табл_Рстанции.Rows.Remove(Табл_Рстанции.Rows(НомерТРСК))
            Табл_Рстанции.Rows.Remove(Табл_Рстанции.Rows(НомерТРСК + 2))
            Табл_Рстанции.CurrentCell = Табл_Рстанции("Рстанция", НомерТРСК + 1)
            Табл_Рстанции.ClearSelection()
            Табл_Рстанции.Item("N", НомерТРСК + 1).Style.BackColor = Color.Orange
            Табл_Рстанции.Item("Рстанция", НомерТРСК + 1).Style.BackColor = Color.Orange
            Табл_Рстанции.Item("Частота", НомерТРСК + 1).Style.BackColor = Color.Orange
            Табл_Рстанции.Item("LL", НомерТРСК + 1).Style.BackColor = Color.Orange
            Табл_Рстанции.Item("RR", НомерТРСК + 1).Style.BackColor = Color.Orange
            Табл_Рстанции.Item("Fn", НомерТРСК + 1).Style.BackColor = Color.Orange
            Табл_Рстанции.Item("Откл", НомерТРСК + 1).Style.BackColor = Color.Orange
            Табл_Рстанции.Item("Вкл", НомерТРСК + 1).Style.BackColor = Color.Orange
        Catch
            Tablo1.Text = "Ошибка перемещения ролика." + vbCrLf + _
                "Выделите нужную строку." + vbCrLf + _
                "За пределы таблицы не переносим."
            Tablo1.ForeColor = Color.OrangeRed
            Tablo1.BringToFront()
            Tablo1.Visible = True
        End Try
        Focus_Out()
    End Sub

    ''' <summary>
    ''' Clicks in the V_рс and V_SMS columns toggle the value and the colour together, and clicks in
    ''' the Звук column cycle its background and image. Табл_Рстанции_SelectionChanged ignores these
    ''' same columns, so toggling a flag does not retune.
    ''' </summary>
    Private Sub Табл_Рстанции_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Табл_Рстанции.CellClick
        If Табл_Рстанции.Columns(Табл_Рстанции.CurrentCell.ColumnIndex).Name = "V_рс" Then
            ' A value of Nothing compares equal to False here, so an unset flag becomes True on
            ' its first click.
            If Табл_Рстанции.Item("V_рс", Табл_Рстанции.CurrentRow.Index).Value = False Then
                Табл_Рстанции.Item("V_рс", Табл_Рстанции.CurrentRow.Index).Value = True
                Табл_Рстанции.Item("V_рс", Табл_Рстанции.CurrentRow.Index).Style.BackColor = Color.LimeGreen
            Else
                Табл_Рстанции.Item("V_рс", Табл_Рстанции.CurrentRow.Index).Value = False
                Табл_Рстанции.Item("V_рс", Табл_Рстанции.CurrentRow.Index).Style.BackColor = Color.FromKnownColor(KnownColor.Info)
            End If
            Табл_Рстанции.ClearSelection()
            Табл_Рстанции.ClearSelection()
            Exit Sub
        End If

        If Табл_Рстанции.Columns(Табл_Рстанции.CurrentCell.ColumnIndex).Name = "V_SMS" Then
            If Табл_Рстанции.Item("V_SMS", Табл_Рстанции.CurrentRow.Index).Value = False Then
                Табл_Рстанции.Item("V_SMS", Табл_Рстанции.CurrentRow.Index).Value = True
                Табл_Рстанции.Item("V_SMS", Табл_Рстанции.CurrentRow.Index).Style.BackColor = Color.LimeGreen
            Else
                Табл_Рстанции.Item("V_SMS", Табл_Рстанции.CurrentRow.Index).Value = False
                Табл_Рстанции.Item("V_SMS", Табл_Рстанции.CurrentRow.Index).Style.BackColor = Color.FromKnownColor(KnownColor.Info)
            End If
            Табл_Рстанции.ClearSelection()
            Табл_Рстанции.ClearSelection()
            Exit Sub
        End If

        ' Звук cycles LimeGreen → Info → Moccasin (SoundOff image) → LimeGreen (SoundOn image). A
        ' style colour whose Name is "0" (an unset colour) is first turned into Info, so a fresh
        ' cell goes straight to Moccasin. Each Exit For stops the later checks from acting on the
        ' colour just set.
        If Табл_Рстанции.Columns(Табл_Рстанции.CurrentCell.ColumnIndex).Name = "Звук" Then
            For S = 0 To Табл_Рстанции.Rows.Count - 1
                If S = Табл_Рстанции.CurrentCell.RowIndex Then
                    If Табл_Рстанции.Item("Звук", S).Style.BackColor.Name = "0" Then
                        Табл_Рстанции.Item("Звук", S).Style.BackColor = Color.FromKnownColor(KnownColor.Info)
                    End If
                    If Табл_Рстанции.Item("Звук", S).Style.BackColor = Color.LimeGreen Then
                        Табл_Рстанции.Item("Звук", S).Style.BackColor = Color.FromKnownColor(KnownColor.Info)
                        Exit For
                    End If
                    If Табл_Рстанции.Item("Звук", S).Style.BackColor = Color.FromKnownColor(KnownColor.Info) Then
                        Табл_Рстанции.Item("Звук", S).Style.BackColor = Color.FromKnownColor(KnownColor.Moccasin)
                        Табл_Рстанции.Item("Звук", S).Value = My.Resources.SoundOff
                        Exit For
                    End If
                    If Табл_Рстанции.Item("Звук", S).Style.BackColor = Color.FromKnownColor(KnownColor.Moccasin) Then
                        Табл_Рстанции.Item("Звук", S).Style.BackColor = Color.LimeGreen
                        Табл_Рстанции.Item("Звук", S).Value = My.Resources.SoundOn
                        Exit For
                    End If
                End If
            Next
        End If
        Табл_Рстанции.ClearSelection()


        '-----------------------------------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' Whenever the current row becomes the first row while ФормА.Автопрослушка_идёт is True,
    ''' auto-listening is switched off. The Try swallows the error raised when there is no current
    ''' row.
    ''' </summary>
    Private Sub Табл_Рстанции_CurrentCellChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Табл_Рстанции.CurrentCellChanged

        Try

            If Табл_Рстанции.CurrentRow.Index = 0 Then

                '**********************************ОСТАНОВ ПРОГРАММЫ ПЕРЕДОПРОСА В НАЧАЛЕ
                If ФормА.Автопрослушка_идёт = True Then
                    Отключить_режим_Автопрослушки()
                End If
                '******************************************************


            End If

        Catch ex As Exception : End Try

    End Sub

    ''' <summary>
    ''' Selecting a cell outside the flag and time columns retunes the external program and repaints
    ''' the grid. The row index + 1 is sent as lParam, the same number NastrKanalovBehold gives that
    ''' row's [FM] section. The window is looked up again on every selection, by a title that
    ''' includes the instance name when Настр.Instance_CB has one.
    ''' </summary>
    Private Sub Табл_Рстанции_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Табл_Рстанции.SelectionChanged
        If Табл_Рстанции.Columns(Табл_Рстанции.CurrentCell.ColumnIndex).Name = "V_рс" Or _
           Табл_Рстанции.Columns(Табл_Рстанции.CurrentCell.ColumnIndex).Name = "Звук" Or _
          Табл_Рстанции.Columns(Табл_Рстанции.CurrentCell.ColumnIndex).Name = "V_SMS" Or _
          Табл_Рстанции.Columns(Табл_Рстанции.CurrentCell.ColumnIndex).Name = "Вкл" Or _
             Табл_Рстанции.Columns(Табл_Рстанции.CurrentCell.ColumnIndex).Name = "Откл" Then Exit Sub

        '-------------------------- Выделение строки при выборе ячейки

        Dim nMRST As Integer = Табл_Рстанции.CurrentCell.RowIndex


        ФормА.CurrRowN = Табл_Рстанции.CurrentCell.RowIndex

        ' Stops before sending if the index lies past the last row, although ФормА.CurrRowN has
        ' already been set.
        If nMRST > Табл_Рстанции.RowCount - 1 Then Exit Sub

        If Настр.Instance_CB.Text <> "" Then
            hBhWnd = FindWindow(WIN_CLASS, "BeholdTV." & Настр.Instance_CB.Text)
        Else
            hBhWnd = FindWindow(WIN_CLASS, APP_NAME)
        End If
        ' SendMessageA waits until the external window has handled the message, and only then does
        ' ФормА.ChInfo run.
        SendMessageA(hBhWnd, WM_BHCMD, WM_BHCMD + 1, nMRST + 1)
        ФормА.ChInfo() '--------------------------------------

        ' Resets every cell outside the three flag columns to Info, so only the new current row
        ' ends up highlighted.
        For S = 0 To Табл_Рстанции.RowCount - 1
            For J = 0 To Табл_Рстанции.ColumnCount - 1
                '------------ Раскраска фона таблицы
                If Табл_Рстанции.Columns(Табл_Рстанции.Item(J, S).ColumnIndex).Name <> "Звук" And _
                    Табл_Рстанции.Columns(Табл_Рстанции.Item(J, S).ColumnIndex).Name <> "V_рс" And _
                   Табл_Рстанции.Columns(Табл_Рстанции.Item(J, S).ColumnIndex).Name <> "V_SMS" Then

                    Табл_Рстанции.Item(J, S).Style.BackColor = Color.FromKnownColor(KnownColor.Info)
                End If
            Next
        Next

        ' Orange marks a selection made by hand, and LightSeaGreen marks one made while
        ' auto-listening runs.
        If ФормА.Автопрослушка_идёт = False Then
            Табл_Рстанции.Item("N", nMRST).Style.BackColor = Color.Orange
            Табл_Рстанции.Item("Рстанция", nMRST).Style.BackColor = Color.Orange
            Табл_Рстанции.Item("Частота", nMRST).Style.BackColor = Color.Orange
            Табл_Рстанции.Item("LL", nMRST).Style.BackColor = Color.Orange
            Табл_Рстанции.Item("RR", nMRST).Style.BackColor = Color.Orange
            Табл_Рстанции.Item("Fn", nMRST).Style.BackColor = Color.Orange
            Табл_Рстанции.Item("Откл", nMRST).Style.BackColor = Color.Orange
            Табл_Рстанции.Item("Вкл", nMRST).Style.BackColor = Color.Orange

        Else
            Табл_Рстанции.Item("N", nMRST).Style.BackColor = Color.LightSeaGreen
            Табл_Рстанции.Item("Рстанция", nMRST).Style.BackColor = Color.LightSeaGreen
            Табл_Рстанции.Item("Частота", nMRST).Style.BackColor = Color.LightSeaGreen
            Табл_Рстанции.Item("LL", nMRST).Style.BackColor = Color.LightSeaGreen
            Табл_Рстанции.Item("RR", nMRST).Style.BackColor = Color.LightSeaGreen
            Табл_Рстанции.Item("Fn", nMRST).Style.BackColor = Color.LightSeaGreen
            Табл_Рстанции.Item("Вкл", nMRST).Style.BackColor = Color.LightSeaGreen
            Табл_Рстанции.Item("Откл", nMRST).Style.BackColor = Color.LightSeaGreen

        End If
        Табл_Рстанции.ClearSelection()

        '------------------------------------------------------------
    End Sub
    ''' <summary>
    ''' Int_LR_CB holds seconds. "," is turned into "." before Double.Parse in the invariant culture,
    ''' so "1.5" and "1,5" give 1500 ms under any culture. Byte.Parse limits the report count to
    ''' 0..255.
    ''' </summary>
    Public Sub Отключить_режим_Автопрослушки()

        ФормА.nChnl_lbl.ForeColor = Color.LimeGreen
        ФормА.ChnlName_lbl.ForeColor = Color.LimeGreen

        ФормА.Автопрослушка_кн.ForeColor = Color.FromName("Control")
        ФормА.TimerLR.Interval = Double.Parse(Replace(Настр.Int_LR_CB.Text, ",", "."), Globalization.CultureInfo.InvariantCulture) * 1000
        ФормА.отчётов = Byte.Parse(Настр.Отчётов_CB.Text)
        ФормА.ВЫКЛючить_громкость()

        ФормА.Автопрослушка_идёт = False
    End Sub


    '---------------- проверка и установка текущего времени на старт отсчёта контроля звукового сигнала---------
    Private Sub Проверить_ВКЛ_ОТКЛ_кн_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Проверить_ВКЛ_ОТКЛ_кн.Click
        ФормА.ПровВремениВклОтклКонтроляРст(sender)
        ' Moves focus off the button after ФормА has run its check.
        Focus_Out()
    End Sub

    ''' <summary>
    ''' Clicking either status label clears and hides both of them.
    ''' </summary>
    Private Sub Tablo12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tablo1.Click, Tablo2.Click
        Tablo1.Text = ""
        Tablo2.Text = ""
        Tablo1.Visible = False
        Tablo2.Visible = False
        Focus_Out()
    End Sub

    ''' <summary>
    ''' РедМожно_кн and РедНельзя_кн sit on top of each other. Clicking one sets ReadOnly and brings
    ''' the other to the front, so the visible button always offers the opposite state. sender.name
    ''' is resolved at run time.
    ''' </summary>
    Private Sub Ред_кн_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles РедМожно_кн.Click, РедНельзя_кн.Click

        If sender.name = "РедМожно_кн" Then
            Табл_Рстанции.ReadOnly = True
            РедНельзя_кн.BringToFront()
        Else
            Табл_Рстанции.ReadOnly = False
            РедМожно_кн.BringToFront()
        End If
        Focuss.Focus()
    End Sub

    ''' <summary>
    ''' Rewrites a four-digit entry in Вкл or Откл as HH:MM; for example, "0730" becomes "07:30".
    ''' Writing the new value raises this event again, but "07:30" is not numeric, so the rewrite
    ''' happens only once.
    ''' </summary>
    Private Sub Табл_Рстанции_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Табл_Рстанции.CellValueChanged
        Dim s As String
        Dim s2 As String
        Dim s1 As String
        ' время вводится четырьмя цифрами, вставляем двоеточие
        If Табл_Рстанции.RowCount <= 0 Then Exit Sub
        Select Case Табл_Рстанции.Columns(e.ColumnIndex).Name
            Case "Вкл", "Откл"
                s = Табл_Рстанции.Item(e.ColumnIndex, e.RowIndex).Value.ToString
                If IsNumeric(s) And s.Length = 4 Then
                    s1 = s.Chars(0) + s.Chars(1)
                    s2 = s.Chars(2) + s.Chars(3)
                    Табл_Рстанции.Item(e.ColumnIndex, e.RowIndex).Value = (s1 + ":" + s2) 'тут перезаписываем в таблицу правильное время

                End If
        End Select
    End Sub

    ''' <summary>
    ''' Most handlers end by calling this method, which moves keyboard focus from the clicked button
    ''' or the grid to the Focuss control.
    ''' </summary>
    Public Sub Focus_Out()
        Focuss.Focus()
    End Sub
End Class
