' Handles the interface and carrier-check tab of the settings form. Cell clicks and checkboxes
' mark stations in the grid on Рстанции, and dialogs fill in the program folder and list name.
' RefreshChnlsFromBehold_INI_кн_Click rebuilds that grid from a channel ini file whose path comes
' from BeholdPyt_TB, Instance_CB and ListName_TB. NastrFn finds an external settings window by a
' title built from ListName_TB, walks its child windows to a text indicator and stores that handle
' in FnHwndList_Lb. TestFn later reads the selected handle's text again to report whether the
' carrier is present. Hover handlers write hints to Tablo only while Podskazki_V is checked.
Option Explicit On
Imports System.IO, System.IO.Ports
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Math

Partial Public Class Настр
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Has no Handles clause here. Clicking a V_рс cell flips its Boolean value and recolours it:
    ''' LimeGreen for True, Info for False. Clicking a Звук cell flips only its background colour.
    ''' Clicks in any other column only clear the selection. This relies on CurrentCell being set
    ''' when the handler runs.
    ''' </summary>
    Private Sub Табл_Рстанции_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        If Рстанции.Табл_Рстанции.Columns(Рстанции.Табл_Рстанции.CurrentCell.ColumnIndex).Name = "V_рс" Then
            ' The colour is changed together with the value, so the cell's look always matches its
            ' state.
            If Рстанции.Табл_Рстанции("V_рс", Рстанции.Табл_Рстанции.CurrentRow.Index).Value = False Then
                Рстанции.Табл_Рстанции("V_рс", Рстанции.Табл_Рстанции.CurrentRow.Index).Value = True
                Рстанции.Табл_Рстанции("V_рс", Рстанции.Табл_Рстанции.CurrentRow.Index).Style.BackColor = Color.LimeGreen
            Else
                Рстанции.Табл_Рстанции("V_рс", Рстанции.Табл_Рстанции.CurrentRow.Index).Value = False
                Рстанции.Табл_Рстанции("V_рс", Рстанции.Табл_Рстанции.CurrentRow.Index).Style.BackColor = Color.FromKnownColor(KnownColor.Info)
            End If
            Рстанции.Табл_Рстанции.ClearSelection()
            Рстанции.Табл_Рстанции.ClearSelection()
            ' Returns early and skips the final ClearSelection, because selection was already
            ' cleared just above.
            Exit Sub
        Else
            ' The Звук state is kept only in BackColor. The cell's Value, which holds the sound
            ' image, is never changed here.
            If Рстанции.Табл_Рстанции.Columns(Рстанции.Табл_Рстанции.CurrentCell.ColumnIndex).Name = "Звук" Then
                For I As Integer = 0 To Рстанции.Табл_Рстанции.Rows.Count - 1
                    ' The loop visits every row, but only the row of the current cell is changed.
                    If I = Рстанции.Табл_Рстанции.CurrentCell.RowIndex Then
                        If Рстанции.Табл_Рстанции("Звук", I).Style.BackColor <> Color.LimeGreen Then
                            Рстанции.Табл_Рстанции("Звук", I).Style.BackColor = Color.LimeGreen
                        Else
                            Рстанции.Табл_Рстанции("Звук", I).Style.BackColor = Color.FromKnownColor(KnownColor.Info)
                        End If
                    End If
                Next
            End If
        End If
        Рстанции.Табл_Рстанции.ClearSelection()
    End Sub

    ''' <summary>
    ''' Saves the general settings through the shared save handler, then closes VB file number 2 and
    ''' moves focus to FnFocuss.
    ''' </summary>
    Private Sub SohranitObshNastr1_Bttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SohranitObshNastr1_Bttn.Click
        SaveObshNastr_Bttn_Click(sender, e)
        FileClose(2)
        FnFocuss.Focus()
    End Sub

    ''' <summary>
    ''' The dialog opens at the current path, and its result is ignored. On Cancel, SelectedPath
    ''' still holds the starting text, so the field is rewritten with the same folder. SelectedPath
    ''' is empty only when the field was already empty.
    ''' </summary>
    Private Sub BeholdPyt_Bttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeholdPyt_Bttn.Click
        Dim FolderBrowse As New FolderBrowserDialog
        Dim ВыбраннаяПапка As String
        FolderBrowse.SelectedPath = BeholdPyt_TB.Text
        FolderBrowse.ShowDialog()
        ВыбраннаяПапка = FolderBrowse.SelectedPath
        If ВыбраннаяПапка = "" Then Focuss.Focus() : Exit Sub
        BeholdPyt_TB.Text = ВыбраннаяПапка & "\"
        ' Example: a chosen "C:\TV\BeholdTV" becomes "C:\TV\BeholdTV\". On Cancel, an existing
        ' "C:\TV\BeholdTV\" first becomes "C:\TV\BeholdTV\\" and then, after this Replace,
        ' "C:\TV\BeholdTV\" again.
        BeholdPyt_TB.Text = Replace(BeholdPyt_TB.Text, "\\", "\")
        ' This only warns. The path is kept in the field even when it fails the check.
        If BeholdPyt_TB.Text.EndsWith("BeholdTV\") = False Then
            MsgBox("Путь к папке Behold должен оканчиваться на" & vbCrLf & vbCrLf & _
                  "BeholdTV\" & vbCrLf & vbCrLf & "В подпапки этой папки для указания пути не заходите.")
        End If
        Focuss.Focus()
    End Sub

    ''' <summary>
    ''' Clicking the message panel clears it and puts NastrFn_Bttn back to its idle caption and
    ''' colour.
    ''' </summary>
    Private Sub Tablo1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tablo1.Click
        Tablo1.Text = ""
        NastrFn_Bttn.Text = "Настроить контроль Fn"
        NastrFn_Bttn.ForeColor = Color.FromKnownColor(KnownColor.Control)
        Focuss.Focus()
    End Sub

    ''' <summary>
    ''' Reloads the settings from the ini file, re-runs ФормА's location handler so positions follow
    ''' the reloaded values, plays a sound and moves focus away. The handler that follows does the
    ''' same steps.
    ''' </summary>
    Private Sub ObnNastr1_Bttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ObnNastr1_Bttn.Click
        NastrFromINI()
        ФормА.ФормА_LocationChanged(sender, e)
        PLRs.PlaySound2("Vshick", "BG")
        Focus_Out()
    End Sub

    Private Sub ОбновитьАпрослуш_кн_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ОбновитьАпрослуш_кн.Click
        NastrFromINI()
        ФормА.ФормА_LocationChanged(sender, e)
        PLRs.PlaySound2("Vshick", "BG")
        Focus_Out()
    End Sub

    ''' <summary>
    ''' Saves settings through the same handler used on the general tab. Unlike
    ''' SohranitObshNastr1_Bttn_Click, it does not close file number 2.
    ''' </summary>
    Private Sub СохранитьАпрослуш_Кн_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles СохранитьАпрослуш_Кн.Click
        SaveObshNastr_Bttn_Click(sender, e)
        Focus_Out()
    End Sub

    ''' <summary>
    ''' Has no Handles clause here. Sets every row's V_рс to the state of Рстанции.Fn_V, using the
    ''' same colours as a single-cell click. With an empty grid, both loops run zero times.
    ''' </summary>
    Private Sub V_V_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Рстанции.Fn_V.Checked = True Then
            For I As Integer = 0 To Рстанции.Табл_Рстанции.Rows.Count - 1
                Рстанции.Табл_Рстанции("V_рс", I).Value = True
                Рстанции.Табл_Рстанции("V_рс", I).Style.BackColor = Color.LimeGreen
            Next
        Else
            For I As Integer = 0 To Рстанции.Табл_Рстанции.Rows.Count - 1
                Рстанции.Табл_Рстанции("V_рс", I).Value = False
                Рстанции.Табл_Рстанции("V_рс", I).Style.BackColor = Color.FromKnownColor(KnownColor.Info)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Switches between the minimum and maximum size. Any other current size, for example after a
    ''' manual resize, goes to MinimumSize.
    ''' </summary>
    Private Sub FormSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.Size = Me.MinimumSize Then
            Me.Size = Me.MaximumSize
        Else
            Me.Size = Me.MinimumSize
        End If
    End Sub

    Private Sub InDevice_LB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InDevice_LB.SelectedIndexChanged
        Focuss.Focus()
    End Sub
    Private Sub outDevice_LB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutDevice_LB.SelectedIndexChanged
        Focuss.Focus()
    End Sub

    ''' <summary>
    ''' Runs the carrier-indicator search, then returns focus to FnFocuss.
    ''' </summary>
    Public Sub NastrFn_Bttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NastrFn_Bttn.Click
        NastrFn()
        FnFocuss.Focus()
    End Sub

    ''' <summary>
    ''' Control is stopped first so no timer reads a stale handle while the list is rebuilt. The
    ''' window title depends on ListName_TB: for a list "Main" it searches for "Настройки - FM радио
    ''' (Main)". At most one handle is added per run, because the list is cleared below.
    ''' </summary>
    Public Sub NastrFn()        'Поиск окна Behold программы поворотников в момент мигания, клонирование его содержания 
        ФормА.StopControl() 'отключаем контроль
        ФормА.StartControl_Bttn.BringToFront() 'чтобы пользователь не мог во время исполнения следующей процедуры включить контроль
        Tablo1.Text = ""
        Tablo1.ForeColor = Color.LimeGreen
        ФормА.FnOK_lbl.Text = "" 'Очищаем поле индикатора наличия в эфире несущей частоты.
        FnHwndList_Lb.Items.Clear() 'очищаем список окон вывода данных о статусе текущих несущих частот
        NastrFn_Bttn.ForeColor = Color.FromKnownColor(KnownColor.Control)
        NastrFn_Bttn.Text = "Идёт настройка..." 'рабочий вариант - "Идёт настройка..."
        ' Refresh repaints the caption at once, since the rest of the method runs on the UI thread
        ' before pending paint messages are processed.
        NastrFn_Bttn.Refresh()
        Dim H As Integer
        ' GetWindowText copies at most Capacity characters into this buffer, so longer indicator
        ' text is cut short.
        Dim TestFnString As New StringBuilder(256)
        ' With a null class name, FindWindow matches on the exact title alone and returns 0 when
        ' no such window exists.
        H = ФормА.FindWindow(vbNullString, "Настройки - FM радио (" & ListName_TB.Text & ")")
        HWND_lbl.Text = H.ToString
        If H > 0 Then     'Окно настроек Behold найдено.
            Tablo1.Text = "Окно настроек Behold" & vbCrLf & _
                          """Настройки - FM радио""" & vbCrLf & _
                          "найдено." & vbCrLf & vbCrLf & _
                          "Идёт поиск данных о несущей частоте."
            Tablo1.ForeColor = Color.LimeGreen
            Tablo1.BringToFront()
            Tablo1.Visible = True
            Tablo1.Refresh()
            PLRs.PlaySound2("Pic", "BG")

            Dim HWND As IntPtr
            ' GetWindow is called with GW_CHILD (first child) and GW_HWNDNEXT (next sibling). This
            ' fixed path of child and sibling steps only lands on the carrier indicator while the
            ' tuner window keeps exactly this control layout. If the layout differs, the text read
            ' below will not match and the search counts as failed.
            HWND = GetWindow(H, GW_CHILD) 'Любой из этих способов возвращает следующее после окна настроек фм-радио по порядку подчинения объекта ОС, т.е. сегмент вставки
            HWND = GetWindow(HWND, GW_CHILD) 'Следующий объект ОС после сегмента вставки - это кнопка "Фаза"
            HWND = GetWindow(HWND, GW_CHILD) 'Следующий объект ОС после кнопки "Фаза" - это кнопка "Выбор аудиокарты"
            HWND = GetWindow(HWND, GW_HWNDNEXT) 'Ещё любой из этих двух способов возвращает элемент, предшествующий "Выбор аудиокарты", в моём случае он имеет арифметически большее значение индекса, т.е. будет ПОВЕРХ "Выбора аудиокарты"
            HWND = GetWindow(HWND, GW_HWNDNEXT) 'Ещё любой из этих двух способов возвращает элемент, предшествующий тому, что в строке выше, в моём случае это искомое абсолютное значение индекса поля метки несущей
            ' If any step finds no child or sibling, it returns zero. Every later step then also
            ' gets zero, and the text read stays empty, which leads to the not-found branch.
            HWND = GetWindow(HWND, GW_CHILD)
            HWND = GetWindow(HWND, GW_CHILD)
            HWND = GetWindow(HWND, GW_HWNDNEXT) 'Ещё любой из этих двух способов возвращает элемент, предшествующий тому, что в строке выше, в моём случае это искомое абсолютное значение индекса ТЕКУЩЕГО состояния НАЛИЧИЯ несущей
            'Теперь занимаемся вытаскиванием содержимого поля индикатора несущей, в нём м.б. только буквa "ОК", если её видно - поворотники проверяющей программы мигают:
            GetWindowText(HWND, TestFnString, TestFnString.Capacity)
            ' "OK" (carrier present) and "---" (carrier absent) both show that the handle is the
            ' indicator. The handle is stored as decimal text, which TestFn parses back.
            If TestFnString.ToString = "OK" Or TestFnString.ToString = "---" Then
                FnHwndList_Lb.Items.Add(HWND.ToString)
                FnHwndList_Lb.Refresh()
                PLRs.PlaySound2("Pic", "BG")
            Else
                ' Failure is reported both here and on ФормА.Tablo1, so it is visible even when
                ' this form is hidden.
                Tablo1.Text = "Источник данных" & vbCrLf & "о статусе несущей частоты" & vbCrLf & "НЕ найден!" & vbCrLf & _
                              "Для контроля Fn должно быть открыто" & vbCrLf & "(или открыто и свёрнуто)" & vbCrLf & "окно настроек Behold на закладке " & _
                              " """ & "FM радио" & """." & vbCrLf & "Причём, сначала должна быть открыта" & vbCrLf & _
                              "программа Behold," & vbCrLf & "потом уже  " & Application.ProductName & "."
                Tablo1.ForeColor = Color.OrangeRed
                Tablo1.BringToFront()
                Tablo1.Visible = True
                NastrFn_Bttn.Text = "Настроить контроль Fn"
                NastrFn_Bttn.ForeColor = Color.FromKnownColor(KnownColor.Control)
                ФормА.Tablo1.Text = "Источник данных" & vbCrLf & "о статусе несущей частоты" & vbCrLf & "НЕ найден!"
                ФормА.Tablo1.ForeColor = Color.OrangeRed
                ФормА.Tablo1.BringToFront()
                ФормА.Tablo1.Enabled = True
                ФормА.Tablo1.Visible = True
                PLRs.PlaySound2("Cria", "Wait")
            End If
        Else
            ' Title not found: nothing is added to the list, and the follow-up block below runs
            ' its H <= 0 case.
            Tablo1.Text = "Настроить определение" & vbCrLf & "наличия в эфире несущей частоты" & vbCrLf & "НЕ УДАЛОСЬ!" & vbCrLf & vbCrLf & _
                           "Для контроля Fn должно быть открыто" & vbCrLf & "(или открыто и свёрнуто)" & vbCrLf & "окно настроек Behold на закладке " & _
                           " """ & "FM радио" & """."
            Tablo1.ForeColor = Color.OrangeRed
            Tablo1.BringToFront()
            Tablo1.Visible = True
            NastrFn_Bttn.Text = "Настроить контроль Fn"
            NastrFn_Bttn.ForeColor = Color.FromKnownColor(KnownColor.Control)
            PLRs.PlaySound2("Pock", "Wait")
        End If
        ' This runs after either branch above. When the window was not found and nothing was added,
        ' it repeats that branch's message; a found window keeps its own message.
        If FnHwndList_Lb.Items.Count = 0 And H <= 0 Then
            Tablo1.Text = "Настроить определение" & vbCrLf & "наличия в эфире несущей частоты" & vbCrLf & "НЕ УДАЛОСЬ!" & vbCrLf & vbCrLf & _
                          "Для контроля Fn должно быть открыто" & vbCrLf & "(или открыто и свёрнуто)" & vbCrLf & "окно настроек Behold на закладке " & _
                          " """ & "FM радио" & """."
            Tablo1.ForeColor = Color.OrangeRed
            Tablo1.BringToFront()
            Tablo1.Visible = True
            NastrFn_Bttn.Text = "Настроить контроль Fn"
            NastrFn_Bttn.ForeColor = Color.FromKnownColor(KnownColor.Control)
            PLRs.PlaySound2("Pock", "Wait")
        ElseIf FnHwndList_Lb.Items.Count > 0 Then
            ' Selecting the last item raises FnHwndList_Lb_SelectedIndexChanged, which clears
            ' ФормА.Tablo1 because an item is now chosen.
            FnHwndList_Lb.SelectedIndex = FnHwndList_Lb.Items.Count - 1
            Tablo1.Text = "Контроль несущей настроен"
            Tablo1.ForeColor = Color.LimeGreen
            Tablo1.BringToFront()
            Tablo1.Visible = True
            PLRs.PlaySound2("Pic", "Wait")
            NastrFn_Bttn.Text = "Настроить контроль Fn"
        End If
        ' This runs in every case. With an empty list it sets -1, which leaves nothing selected.
        ' TestFn needs a selected item.
        FnHwndList_Lb.SelectedIndex = FnHwndList_Lb.Items.Count - 1
    End Sub

    ''' <summary>
    ''' Requires a selected item in FnHwndList_Lb; with none, Integer.Parse gets Nothing and throws.
    ''' There are three outcomes. "OK" gives "Fn ЕСТЬ" with a green "Оk" label. Empty text gives "Fn
    ''' НЕТ" with "Off". Any other text, for example "---", gives "Fn НЕТ" with "!!!".
    ''' </summary>
    Public Function TestFn()        'Разбираем статус наличия в эфире несущей частоты
        Dim Hwnd As Integer = Integer.Parse(FnHwndList_Lb.SelectedItem) 'За дескриптор окна, статус которого надо исследовать, приняли выбранный в списке элемент ЕГО номер
        Dim FnOtvet As String = ""
        GetWindowText(Hwnd, TestFnBuffer, TestFnBuffer.Capacity)
        If TestFnBuffer.ToString = "OK" Then
            FnOtvet = "Fn ЕСТЬ"
            ФормА.FnOK_lbl.Text = "Оk"
            ФормА.FnOK_lbl.ForeColor = Color.LimeGreen
        Else                                             'буква OK "привинчивается" к контрольной метке Fn при включении несущей
            FnOtvet = "Fn НЕТ"                               'и "отвинчивается" при её выключении
            ФормА.FnOK_lbl.Text = "!!!"
            ФормА.FnOK_lbl.ForeColor = Color.OrangeRed
            ' Empty text overrides the "!!!" set just above, so "Off" separates an unreadable
            ' indicator from one that shows no carrier.
            If TestFnBuffer.ToString = "" Then
                ФормА.FnOK_lbl.Text = "Off"
                ФормА.FnOK_lbl.ForeColor = Color.OrangeRed
            End If
        End If
        ФормА.FnOK_lbl.Refresh()
        Return FnOtvet
    End Function

    'Из-за того, что .Handle одного и того же окна для одного и того же СЕАНСА ОС остаётся неизменным, приходится его искать через обычное приложение программы Behold
    'Отлов изменения состояния индикатора несущей теперь происходит в модуле ФормА по таймеру TimerLR

    Private Sub FnHwndList_Lb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FnHwndList_Lb.SelectedIndexChanged
        ' With Fn monitoring on but no handle chosen, ФормА.Tablo1 shows a prompt to pick one.
        ' Otherwise the panel is cleared.
        If ContrFn_V.Checked = True And FnHwndList_Lb.SelectedItem = "" Then
            ФормА.Tablo1.ForeColor = Color.OrangeRed
            ФормА.Tablo1.Text = "Выберите строку c номером в поле Fn" & vbCrLf & "(закладка ""Интерфейс / Fn"")" & vbCrLf & _
                                "или отключите контроль Fn (сняв флажок ""Контролировать Fn""."
            ФормА.Tablo1.Enabled = True
            ФормА.Tablo1.Visible = True
            ФормА.Tablo1.BringToFront()
        Else
            ФормА.Tablo1.ForeColor = Color.LimeGreen
            ФормА.Tablo1.Text = ""
        End If
        Focuss.Focus()
    End Sub

    ''' <summary>
    ''' Choosing a handle by hand resets NastrFn_Bttn's caption and colour.
    ''' </summary>
    Private Sub FnHwndList_Lb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FnHwndList_Lb.Click
        NastrFn_Bttn.Text = "Настроить контроль Fn"
        NastrFn_Bttn.ForeColor = Color.FromKnownColor(KnownColor.Control)
        Focuss.Focus()
    End Sub

    ''' <summary>
    ''' Has no Handles clause here, and does the same reset as the list click.
    ''' </summary>
    Private Sub Indicator_PB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        NastrFn_Bttn.Text = "Настроить контроль Fn"
        NastrFn_Bttn.ForeColor = Color.FromKnownColor(KnownColor.Control)
        Focuss.Focus()
    End Sub


    ''' <summary>
    ''' Turning the checkbox on or off updates ФормА.FnOK_lbl right away. Sounds play only while
    ''' ФормА.TimerLR is running. Turning it off during that time also shows a warning in Tablo1.
    ''' </summary>
    Public Sub ContrFn_V_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContrFn_V.CheckedChanged
        If ContrFn_V.Checked Then
            ФормА.FnOK_lbl.Text = "On"
            ФормА.FnOK_lbl.ForeColor = Color.LimeGreen
            Tablo1.Text = ""
            Tablo1.ForeColor = Color.LimeGreen
            If ФормА.TimerLR.Enabled = True Then PLRs.PlaySound2("Pic", "Wait")
        Else
            ФормА.FnOK_lbl.Text = "Off"
            ФормА.FnOK_lbl.ForeColor = Color.OrangeRed
            If ФормА.TimerLR.Enabled = True Then
                PLRs.PlaySound2("Cria", "Wait")
                Tablo1.Text = "Вы остановили контроль несущей" & vbCrLf & _
                              "в то время, как контроль р/станций включен!" & vbCrLf & _
                              "Можете остаться без контроля несущей."
                Tablo1.ForeColor = Color.OrangeRed
            End If
        End If
        NastrFn_Bttn.Text = "Настроить контроль Fn"
        NastrFn_Bttn.ForeColor = Color.FromKnownColor(KnownColor.Control)
    End Sub

    ''' <summary>
    ''' Only the base file name is kept, so "...\Channels\FM\Main.ini" gives "Main". That name is
    ''' used both for the ini path in RefreshChnlsFromBehold_INI_кн_Click and for the window title
    ''' in NastrFn. Cancel returns an empty FileName and exits.
    ''' </summary>
    Private Sub SelectRstList_Bttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectRstList_Bttn.Click

        Dim SelectList As New OpenFileDialog
        Dim ВыбранныйФайл As String
        SelectList.InitialDirectory = BeholdPyt_TB.Text
        SelectList.ShowDialog()
        ВыбранныйФайл = SelectList.FileName
        If ВыбранныйФайл = "" Then Focuss.Focus() : Exit Sub
        ListName_TB.Text = Path.GetFileNameWithoutExtension(ВыбранныйФайл)
        Focuss.Focus()

    End Sub

    ''' <summary>
    ''' Clears the station grid and refills it from the ini file, one row per Name= line. With
    ''' Instance_CB set to "Inst2", the path becomes BeholdPyt_TB &amp; "\Instances\2\Channels\FM\"
    ''' &amp; list name &amp; ".ini".
    ''' </summary>
    Public Sub RefreshChnlsFromBehold_INI_кн_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshChnlsFromBehold_INI_кн.Click
        Dim INIPath As String = ""
        Dim VchodnayaStringa As String
        Dim F As Byte
        Dim N As Short
        Dim V As Boolean = False
        ' Only a file number is reserved here. The file is not opened until the path checks pass.
        F = FreeFile()
        PLRs.PlaySound2("Vshick", "BG")
        If Trim(Instance_CB.Text) = "" Then
            INIPath = Trim(BeholdPyt_TB.Text & "\Channels\FM\" & ListName_TB.Text & ".ini")
        End If
        If Trim(Instance_CB.Text) <> "" Then
            INIPath = Trim(BeholdPyt_TB.Text & "\Instances\" & _
                  Replace(Trim(Instance_CB.Text), "Inst", "") & "\Channels\FM\" & ListName_TB.Text & ".ini")
        End If
        ' This check comes before Rows.Clear, so a missing file leaves the current grid as it was.
        If INIPath = "" Or File.Exists(INIPath) = False Then
            MsgBox("Поле пути к файлу ini аналоговых каналов Behold-a не заполнено или" & vbCr & _
                   "указанного в этом поле файла не существует." & vbCr & _
                   "Программа может работать некорректно.", , ProductName)
            Exit Sub
        End If

        Рстанции.Табл_Рстанции.Rows.Clear()
        Рстанции.Табл_Рстанции.ClearSelection()

        ' If opening fails, the grid has already been cleared and stays empty.
        Try
            FileOpen(F, INIPath, OpenMode.Input)
        Catch
            MsgBox("Ошибка открытия файла ini FM радиостанций Behold." & vbCr & INIPath & _
                   vbCr & "Возможно, его не существует или он занят другим приложением." & _
                   vbCr & "Программа может работать некорректно.", , ProductName)
            Exit Sub
        End Try
        ' V keeps its last value across entries. An entry with no SkipThis line inherits the
        ' previous entry's flag, and V starts as False.
        While Not EOF(F)
            VchodnayaStringa = LineInput(F)
            If VchodnayaStringa = "SkipThis=1" Then V = True
            If VchodnayaStringa = "SkipThis=0" Then V = False


            ' N starts at 0, so the first station gets number 1. It counts Name= lines, skipped
            ' entries included.
            If VchodnayaStringa.StartsWith("Name=") Then N = N + 1
            If VchodnayaStringa.StartsWith("Name=") Then
                Рстанции.Табл_Рстанции.Rows.Add() 'Добавляем строку в стыковый гридвью
                Рстанции.Табл_Рстанции("N", Рстанции.Табл_Рстанции.Rows.Count - 1).Value = N.ToString
                Рстанции.Табл_Рстанции("Рстанция", Рстанции.Табл_Рстанции.Rows.Count - 1).Value = VchodnayaStringa.Replace("Name=", "")
            End If
            Dim Частота As String
            ' Each Frequency= line writes to the last added row, so it must follow a Name= line.
            ' The value is in hundredths: "10170" shows as 101.7. Non-numeric text makes
            ' Int32.Parse throw.
            If VchodnayaStringa.StartsWith("Frequency=") Then
                Частота = VchodnayaStringa.Replace("Frequency=", "")
                Рстанции.Табл_Рстанции("Частота", Рстанции.Табл_Рстанции.Rows.Count - 1).Value = (Int32.Parse(Частота) / 100).ToString
                ' Skipped entries leave V_рс unset with the default colour. Every entry, skipped
                ' or not, gets a green Звук cell with the SoundOn image.
                If V = False Then Рстанции.Табл_Рстанции("V_рс", Рстанции.Табл_Рстанции.Rows.Count - 1).Value = True
                If V = False Then Рстанции.Табл_Рстанции("V_рс", Рстанции.Табл_Рстанции.Rows.Count - 1).Style.BackColor = Color.LimeGreen
                Рстанции.Табл_Рстанции("Звук", Рстанции.Табл_Рстанции.Rows.Count - 1).Style.BackColor = Color.LimeGreen
                Рстанции.Табл_Рстанции("Звук", Рстанции.Табл_Рстанции.Rows.Count - 1).Value = My.Resources.SoundOn
            End If
        End While
        ' Closes the reserved file number only after every line has been read.
        FileClose(F)
        Focus_Out()
    End Sub
    ''' <summary>
    ''' Has no Handles clause here. It shows the hint about removing a port from the list of faulty
    ''' ports.
    ''' </summary>
    Private Sub MyEvents_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
        Onn("Удалить этот порт из списка глючных портов." & vbCrLf & _
            "Рекомендуется нажимать только после" & vbCrLf & _
            "переконфигурации устройств компьютера, " & vbCrLf & _
            "чтобы снова могли быть опрошены ВСЕ порты.")
    End Sub

    Private Sub RefreshPorts_bttn_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles RefreshPorts_bttn.MouseHover
        Onn("Обновить список портов")
    End Sub
    Private Sub ClosePort_кн_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClosePort_кн.MouseHover
        Onn("Отключить COM-порт,  выбранный в поле.")
    End Sub
    Private Sub Connect_кн_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Connect_кн.MouseHover
        Onn("Подключить COM-порт,  выбранный в поле.")
    End Sub
    Private Sub Transliter_V_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Transliter_V.MouseHover
        Onn("Если птичка установлена," & vbCrLf & _
            "русские буквы отправляемого сообщения" & vbCrLf & _
            "заменятся на соответствующие им английские." & vbCrLf & _
            "Получателю сообщение придёт английскими буквами.")
    End Sub

    Private Sub Podskazki_V_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Podskazki_V.MouseHover
        Onn("Показывать / НЕ показывать   подсказки" & vbCrLf & _
            "о назначении элементов формы программы" & vbCrLf & _
            "при наведении на них курсором мышки.")
    End Sub
    Private Sub Port_CB_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Port_CB.MouseHover
        Onn("COM-порт, выбранный для отправки СМС." & vbCrLf & _
            "Если порт подключен, поле порта ЗЕЛЁНОЕ." & vbCrLf & _
            "Если порт НЕ подключен, - КРАСНОЕ.")
    End Sub


    ''' <summary>
    ''' Writes hints only while Podskazki_V is checked, so turning hints off stops all of them in
    ''' one place.
    ''' </summary>
    Private Sub Onn(ByVal Podsk As String)
        If Podskazki_V.Checked Then Tablo.Text = Podsk : Tablo.ForeColor = Color.Orange
    End Sub
    ''' <summary>
    ''' Clears the hint when the mouse leaves any of the six listed controls. This also depends on
    ''' Podskazki_V, so text shown before it was unchecked stays in Tablo.
    ''' </summary>
    Private Sub Off(ByVal sender As Object, ByVal e As System.EventArgs) Handles Port_CB.MouseLeave, Podskazki_V.MouseLeave, Transliter_V.MouseLeave, RefreshPorts_bttn.MouseLeave, ClosePort_кн.MouseLeave, Connect_кн.MouseLeave
        If Podskazki_V.Checked Then Tablo.Text = "" : Tablo.ForeColor = Color.Gray
    End Sub

    ''' <summary>
    ''' Port_lbl and Potok_lbl are shown only while hints are on.
    ''' </summary>
    Private Sub Podskazki_V_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Podskazki_V.CheckedChanged
        If Podskazki_V.Checked = True Then
            Port_lbl.Visible = True
            Potok_lbl.Visible = True
        Else
            Port_lbl.Visible = False
            Potok_lbl.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Checking the box first closes the COM port through ClosePort_кн_Click, then shows the
    ''' project, key and balance fields. Unchecking only hides them and does not reopen the port.
    ''' </summary>
    Private Sub Шлюз_тчк_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Шлюз_тчк.CheckedChanged
        If Шлюз_тчк.Checked Then
            ClosePort_кн_Click(sender, e)
            Проект_Л.Visible = True
            Проект_ТБ.Visible = True
            КлючПроекта_Л.Visible = True
            КлючПроекта_ТБ.Visible = True
            ТекущийБаланс_Л.Visible = True
            Баланс_Л.Visible = True
            Руб_Л.Visible = True
            СМСбаланс_V.Visible = True
        Else
            Проект_Л.Visible = False
            Проект_ТБ.Visible = False
            КлючПроекта_Л.Visible = False
            КлючПроекта_ТБ.Visible = False
            ТекущийБаланс_Л.Visible = False
            Баланс_Л.Visible = False
            Руб_Л.Visible = False
            СМСбаланс_V.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Any of the four РС positions re-runs ФормА's location handler so the new choice takes effect
    ''' at once.
    ''' </summary>
    Private Sub ПРИЛИПАНИЕ_РС_тчк_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles РСсправа_тчк.Click, РСсверху_тчк.Click, РСслева_тчк.Click, РСснизу_тчк.Click
        ФормА.ФормА_LocationChanged(sender, e)
        Focuss.Focus()
    End Sub
    ''' <summary>
    ''' Checks ОТЧЁТнеприлипатьРСт_тчк before the location handler runs, so the layout is
    ''' recalculated with that option set alongside the chosen ОТЧЁТ position.
    ''' </summary>
    Private Sub ПРИЛИПАНИЕ_ОТЧЁТ_тчк_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ОТЧЁТснизу_тчк.Click, ОТЧЁТсправа_тчк.Click, ОТЧЁТсверху_тчк.Click, ОТЧЁТслева_тчк.Click
        ОТЧЁТнеприлипатьРСт_тчк.Checked = True
        ФормА.ФормА_LocationChanged(sender, e)
        Focuss.Focus()
    End Sub
    ''' <summary>
    ''' This mirrors the handler above: ОТЧЁТнеприлипать_тчк is checked before the layout is
    ''' recalculated.
    ''' </summary>
    Private Sub ПРИЛИПАНИЕ_ОТЧЁТ_РСт_тчк_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ОТЧЁТснизуРСт_тчк.Click, ОТЧЁТсправаРСт_тчк.Click, ОТЧЁТсверхуРСт_тчк.Click, ОТЧЁТслеваРСт_тчк.Click
        ОТЧЁТнеприлипать_тчк.Checked = True
        ФормА.ФормА_LocationChanged(sender, e)
        Focuss.Focus()
    End Sub

    ''' <summary>
    ''' The text is in seconds and is converted to milliseconds, e.g. "0,5" becomes "0.5", then 0.5,
    ''' then 500 ms. A point or a comma is the decimal separator, whatever the culture. A result of
    ''' 0 is rejected by Timer.Interval.
    ''' </summary>
    Private Sub Int_LR_CB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Int_LR_CB.SelectedIndexChanged
        ФормА.TimerLR.Interval = Double.Parse(Replace(Int_LR_CB.Text, ",", "."), Globalization.CultureInfo.InvariantCulture) * 1000
        ПодсчётИнтервалаИзмерУровнейLR()
    End Sub
    ''' <summary>
    ''' Recalculates the derived interval without touching ФормА.TimerLR.Interval, which only
    ''' Int_LR_CB sets.
    ''' </summary>
    Private Sub Отчётов_CB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Отчётов_CB.SelectedIndexChanged
        ПодсчётИнтервалаИзмерУровнейLR()
    End Sub

End Class
