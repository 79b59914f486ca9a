''' <summary>
''' Главное окно: пользователи, его настройки, обновление окон, день/ночь, трей и закрытие, часы,
''' пауза перебора станций и громкость тюнера. Окно не показано (его Load не запускался): так же
''' оно стоит и свёрнутым в трей.
''' </summary>
<TestFixture>
Public Class ГлавноеОкно
    ''' <summary>Ответ на следующее окно сообщения программы с этой кнопкой нажатием её.</summary>
    Private Shared Sub Ответить(ByVal Кнопка As String)
        Dim Т As New Timer With {.Interval = 100}
        AddHandler Т.Tick, Sub()
                               For Each Ф As Form In System.Windows.Forms.Application.OpenForms
                                   If Ф.Modal Then
                                       For Each К As Control In Ф.Controls
                                           If TypeOf К Is Button AndAlso К.Text.Replace("&", "") = Кнопка Then Т.Stop() : CType(К, Button).PerformClick() : Exit Sub
                                       Next
                                   End If
                               Next
                           End Sub
        Т.Start()
    End Sub

    Private Shared Sub Мышь(ByVal Окно As Object, ByVal Обработчик As String, ByVal Y As Integer)
        Среда.Нажать(Окно, Обработчик, Nothing, New MouseEventArgs(MouseButtons.Left, 1, 5, Y, 0))
    End Sub

    ''' <summary>Пуск контроля кнопкой, с согласием работать без контроля несущей.</summary>
    Private Shared Sub Пуск(ByVal Ф As ZenraVo.ФормА)
        Forms.Рстанции.ОбновитьРС_Кн_Click(Nothing, EventArgs.Empty)
        Forms.Настр.ContrFn_V.Checked = False
        Forms.Настр.OutDevice_LB.SelectedIndex = 0
        Ответить("Yes")
        Среда.Нажать(Ф, "StartControl_Bttn_Click")
    End Sub

    <Test>
    Public Sub ПользовательВыбираетсяСохраняетсяПодНовымИменемИУдаляется()
        Dim Ф As ZenraVo.ФормА = Forms.ФормА
        Dim Текущий As String = Path.Combine(Среда.Папка, "Пользователи", "Пользователь.ini")
        Dim Было As String = File.ReadAllText(Текущий)
        Мышь(Ф, "User_нисп_MouseClick", 0)
        Ф.User_нисп.SelectedItem = "Пресет по умолчанию"
        Assert.That(Ф.Top_lbl.Text, [Is].EqualTo(" Пресет по умолчанию"))
        Ф.User_нисп.Text = "Смена 1.2"
        Среда.Нажать(Ф, "СохранитьНастр_кн_Click")
        Dim Новый As String = Path.Combine(Среда.Папка, "Пользователи", "Смена 1.2")
        Assert.That(Directory.GetFiles(Новый).Length, [Is].EqualTo(Directory.GetFiles(Среда.Польз).Length))
        Assert.That(File.ReadAllText(Path.Combine(Новый, "Рстанции.ini")), [Is].EqualTo(File.ReadAllText(Path.Combine(Среда.Польз, "Рстанции.ini"))))
        Ф.User_нисп.Text = ""
        Ф.ПолучаемНазвПользователя()
        Assert.That(Ф.User_нисп.Text, [Is].EqualTo("Смена 1.2"))
        Мышь(Ф, "User_нисп_MouseClick", 0)
        Assert.That(Ф.User_нисп.Items, Has.Member("Смена 1.2"))
        Ф.User_нисп.SelectedItem = "Смена 1.2"
        Assert.That(Forms.Рстанции.Табл_Рстанции.RowCount, [Is].EqualTo(3))
        Ответить("Yes")
        Среда.Нажать(Ф, "Удалить_польз_кн_Click")
        Assert.That(Directory.Exists(Новый), [Is].False)
        Assert.That(Ф.User_нисп.Text, [Is].EqualTo("Пресет по умолчанию"))
        File.WriteAllText(Текущий, Было)
    End Sub

    <Test>
    Public Sub УдалениеПользователяЧьяПапкаУжеУдаленаИДругихНет()
        Dim Ф As ZenraVo.ФормА = Forms.ФормА
        Dim Убрана As String = Path.Combine(Среда.Папка, "Пресет.bak")
        Directory.Move(Среда.Польз, Убрана)                       ' папку удалили вручную, других пользователей нет
        Try
            Ф.User_нисп.Text = "Пресет по умолчанию"
            Ответить("Yes") : Ответить("OK")
            Среда.Нажать(Ф, "Удалить_польз_кн_Click")
            Assert.That(Ф.User_нисп.Items, [Is].Empty)
        Finally
            Directory.Move(Убрана, Среда.Польз)
            Ф.User_нисп.Text = "Пресет по умолчанию"
        End Try
    End Sub

    <Test>
    Public Sub ЗанятыйФайлОтчётаНеОстанавливаетПрограммуИСтрокаНеТеряется()
        Dim Файл As String = Path.Combine(Среда.Папка, "Отчёты", Format(Today, "dd.MM.yyyy") & ".txt")
        Dim Держит As New FileStream(Файл, FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.None)   ' другая программа держит файл
        Dim Отпущен As Boolean = False
        Dim Отпустить As New Threading.Timer(Sub()
                                                 Отпущен = True
                                                 Держит.Dispose()
                                             End Sub, Nothing, 3000, Threading.Timeout.Infinite)
        ZenraVo.ЗаписьВотчёт.ЗаписатьВотчёт("12:00:00            Строка при занятом файле")
        Dim Вернулась As Boolean = Not Отпущен
        Отпустить.Dispose() : Держит.Dispose()
        Assert.That(Вернулась, "запись не ждёт, пока файл отпустят")
        StringAssert.Contains("Файл отчёта занят", Forms.ФормА.Tablo1.Text)
        ZenraVo.ЗаписьВотчёт.ЗаписатьВотчёт("12:00:01            Следующая строка")
        StringAssert.Contains("Строка при занятом файле", Среда.Отчёт())
    End Sub

    <Test>
    Public Sub ДвижокГромкостиДоходитДоТюнераНастройкиОкнаЧитаются()
        Dim Ф As ZenraVo.ФормА = Forms.ФормА
        Dim Тюнер As IntPtr = ZenraVo.ФормА.FindWindow("TMain", "BeholdTV")
        Dim Файл As String = Path.Combine(Среда.Польз, System.Windows.Forms.Application.ProductName & ".ini")
        Dim Было As String = File.ReadAllText(Файл)
        Среда.Нажать(Ф, "Refresh_Bttn_Click")                ' как при загрузке окна
        Мышь(Ф, "DvizhokGrBehold_MouseDown", 10)
        Мышь(Ф, "DvizhokGrBehold_MouseMove", 0)            ' на 10 вверх: 42 -> 52
        Assert.That(ZenraVo.ФормА.SendMessageA(Тюнер, 1224, 1247, 0), [Is].EqualTo(52 * &HFFFF \ 100))
        Ф.Location = New Point(40, 30)
        Среда.Нажать(Ф, "СохранитьНастр_кн_Click")
        Ф.Location = New Point(0, 0)
        Мышь(Ф, "DvizhokGrBehold_MouseDown", 0)
        Мышь(Ф, "DvizhokGrBehold_MouseMove", 20)
        Ф.NastrFromINI()
        File.WriteAllText(Файл, Было)
        Assert.That(Ф.Location, [Is].EqualTo(New Point(40, 30)))
        Assert.That(Ф.VolumeBehold_lbl.Text, [Is].EqualTo("52"))
        Мышь(Ф, "DvizhokGrBehold_MouseDown", 1)
        Мышь(Ф, "DvizhokGrBehold_MouseMove", 0)            ' дальше от прочитанной громкости
        Assert.That(ZenraVo.ФормА.SendMessageA(Тюнер, 1224, 1247, 0), [Is].EqualTo(53 * &HFFFF \ 100))
    End Sub

    <Test>
    Public Sub ОбновлениеПеречитываетВсеОкна()
        Dim Ф As ZenraVo.ФормА = Forms.ФормА
        Среда.Нажать(Ф, "ShowTableOt4et_Bttn_Click")
        ZenraVo.ЗаписьВотчёт.ЗаписатьВотчёт("12:00:00            Проверка обновления")
        Forms.Рстанции.Табл_Рстанции.Rows.Clear()
        Forms.Настр.ContrFn_V.Checked = True
        Forms.Настр.Tabl_СМС.Rows.Clear()
        Среда.Нажать(Ф, "Refresh_Bttn_Click")
        Assert.That(Forms.Рстанции.Табл_Рстанции.RowCount, [Is].EqualTo(3))
        Assert.That(Forms.Настр.ContrFn_V.Checked, [Is].False)
        Assert.That(Forms.Настр.Tabl_СМС.Item("Получатель", 1).Value, [Is].EqualTo("Петров"))
        Dim Т As DataGridView = Forms.Отчёт.Tabl_Ot4et
        Assert.That(Т.Item("Событие", Т.RowCount - 1).Value, [Is].EqualTo("Проверка обновления"))
        Среда.Нажать(Forms.Отчёт, "Off_кн_клк")
        Assert.That(Ф.StartControl_Bttn.Enabled, [Is].True)
    End Sub

    <Test>
    Public Sub ДеньИНочьМеняютПороги()
        Dim Ф As ZenraVo.ФормА = Forms.ФормА
        Среда.Нажать(Ф, "NightMode_кн_клк")
        Assert.That(Ф.ДеньНочь_кн.Text, [Is].EqualTo("Ночь " & Forms.Настр.СработокЗВ_НОЧЬЮ_нисп.Text))
        StringAssert.Contains("Режим НОЧЬ", Среда.Отчёт())
        Среда.Нажать(Ф, "NightMode_кн_клк")
        Assert.That(Ф.ДеньНочь_кн.Text, [Is].EqualTo("День " & Forms.Настр.СработокЗВ_ДНЁМ_нисп.Text))
        StringAssert.Contains("Режим ДЕНЬ", Среда.Отчёт())
    End Sub

    <Test>
    Public Sub ЧасыСоздаютОтчётДня()
        Dim Ф As ZenraVo.ФормА = Forms.ФормА
        Dim Папка As String = Path.Combine(Среда.Папка, "Отчёты")
        Dim Сегодня As String = Path.Combine(Папка, Format(Today, "dd.MM.yyyy") & ".txt")
        File.Move(Сегодня, Сегодня & ".bak")
        Ф.ЭлКлк_Л.Text = "23:59" : Ф.ЭлКлк_Л.Text = "00:00"
        Dim Создан As Boolean = File.Exists(Сегодня)
        File.Delete(Сегодня) : File.Move(Сегодня & ".bak", Сегодня)
        Assert.That(Создан, "отчёт дня создан в полночь")
    End Sub

    <Test>
    Public Sub ВсеСтанцииВнеРасписанияПереборНеЗависает()
        Dim Ф As ZenraVo.ФормА = Forms.ФормА
        Пуск(Ф)
        Dim Т As DataGridView = Forms.Рстанции.Табл_Рстанции
        For Р As Integer = 0 To Т.RowCount - 1                 ' окно расписания — через час
            Т.Item("Вкл", Р).Value = Format(Now.AddHours(1), "HH:00")
            Т.Item("Откл", Р).Value = Format(Now.AddHours(2), "HH:00")
        Next
        Ф.ПровВремениВклОтклКонтроляРст(New Label())
        For Тик As Integer = 1 To 4                          ' переход к следующей станции возвращается
            Среда.Нажать(Ф, "TimerLR_Tick")
        Next
        Среда.Нажать(Ф, "StopControl_Bttn_Click")
        StringAssert.Contains("ОСТАНОВИЛИ контроль (не проставлены птички", Среда.Отчёт())
    End Sub

    <Test>
    Public Sub ПаузаОстанавливаетПереборИВТрее()
        Dim Ф As ZenraVo.ФормА = Forms.ФормА
        Пуск(Ф)
        Среда.Нажать(Ф, "ToTray_Bttn_Click")                 ' контроль идёт и из трея
        Dim Т As DataGridView = Forms.Рстанции.Табл_Рстанции
        Т.CurrentCell = Т.Item("Рстанция", 1)                ' канал 2: L = 0
        For Тик As Integer = 1 To 4
            Среда.Нажать(Ф, "TimerLR_Tick")
        Next
        Assert.That(Ф.nChnl_lbl.Text, [Is].EqualTo("3"))
        Среда.Нажать(Ф, "Pause_bttn_Click")
        Т.CurrentCell = Т.Item("Рстанция", 1)
        For Тик As Integer = 1 To 4
            Среда.Нажать(Ф, "TimerLR_Tick")
        Next
        Assert.That(Ф.nChnl_lbl.Text, [Is].EqualTo("2"))
        Среда.Нажать(Ф, "Pause_bttn_Click")
        Среда.Нажать(Ф, "StopControl_Bttn_Click")
    End Sub

    <Test>
    Public Sub ИзТреяОкноВозвращаетсяИЗагружается()
        Dim Ф As ZenraVo.ФормА = Forms.ФормА
        Среда.Нажать(Ф, "ToTray_Bttn_Click")
        Assert.That(Ф.NotifyIconn.Visible, [Is].True)
        Среда.Нажать(Ф, "NotifyIconn_Click")
        System.Windows.Forms.Application.DoEvents()
        Assert.That(Ф.NotifyIconn.Visible, [Is].False)
        Assert.That(Ф.IsDisposed, "показанное впервые окно загружается, и проверка лицензии его закрывает")
    End Sub

    <Test>
    Public Sub ЗакрытиеВоВремяКонтроляАварийное()
        Dim Ф As ZenraVo.ФормА = Forms.ФормА
        Dim Ящик As String = Path.Combine(Среда.Папка, "MainSms.outbox.txt")
        If File.Exists(Ящик) Then File.Delete(Ящик)
        ZenraVo.ТС.ОбновитьСМС()
        Пуск(Ф)
        Среда.Нажать(Ф, "Svernut_Bttn_Click")
        Ф.Close()
        StringAssert.Contains("Программа ЗАКРЫТА аварийно", Среда.Отчёт())
        StringAssert.Contains("Аварийное закрытие программы ZenraVo", File.ReadAllText(Ящик))
    End Sub
End Class
