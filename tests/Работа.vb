''' <summary>Работа программы после отказа лицензии: окна программы, как их соединяет она сама.</summary>
<TestFixture>
Public Class Работа
    Private Shared Function Настр() As ZenraVo.Настр
        Return Forms.Настр
    End Function

    <Test>
    Public Sub НастройкиСохраняютсяИЧитаются()
        Настр.HranitZapisi_CB.Text = "10"
        Настр.СМС_С_Нисп.Text = "7"
        Настр.Шрифт_кн.Font = New Font(Настр.Шрифт_кн.Font.FontFamily, 12)
        Среда.Нажать(Настр, "SaveObshNastr_Bttn_Click")
        Настр.HranitZapisi_CB.Text = "90"
        Настр.СМС_С_Нисп.Text = "0"
        Настр.Шрифт_кн.Font = New Font(Настр.Шрифт_кн.Font.FontFamily, 8)
        Настр.ObnovitObshNastr_Bttn_Click(Nothing, EventArgs.Empty)
        Assert.That(Настр.HranitZapisi_CB.Text, [Is].EqualTo("10"))
        Assert.That(Настр.СМС_С_Нисп.Text, [Is].EqualTo("7"))
        Assert.That(Forms.Рстанции.Табл_Рстанции.Columns("Рстанция").DefaultCellStyle.Font.Size, [Is].EqualTo(12))
        Настр.Int_LR_CB.SelectedItem = "1.2"
        Assert.That(Forms.ФормА.TimerLR.Interval, [Is].EqualTo(1200))
    End Sub

    <Test>
    Public Sub ОкнаПрилипаютКГлавномуОкну()
        Dim Ф As ZenraVo.ФормА = Forms.ФормА
        Настр.РСсправа_тчк.Checked = True
        Настр.ОТЧЁТснизуРСт_тчк.Checked = True
        Среда.Нажать(Настр, "ПРИЛИПАНИЕ_ОТЧЁТ_РСт_тчк_Click", Настр.ОТЧЁТснизуРСт_тчк)
        Assert.That(Forms.Рстанции.Left, [Is].EqualTo(Ф.Left + Ф.Width))
        Assert.That(Forms.Рстанции.Top + Forms.Рстанции.Height, [Is].EqualTo(Ф.Top + Ф.Height))
        Assert.That(Forms.Отчёт.Location, [Is].EqualTo(New Point(Forms.Рстанции.Left, Forms.Рстанции.Bottom)))
    End Sub

    <Test>
    Public Sub СтарыеОтчётыУдаляются()
        Dim Папка As String = Path.Combine(Среда.Папка, "Отчёты")
        Directory.CreateDirectory(Папка)
        Dim Старый As String = Path.Combine(Папка, Format(Today.AddDays(-8), "dd.MM.yyyy") & ".txt")
        Dim Новый As String = Path.Combine(Папка, Format(Today.AddDays(-6), "dd.MM.yyyy") & ".txt")
        File.WriteAllText(Старый, "") : File.WriteAllText(Новый, "")
        Настр.HranitZapisi_CB.Text = "7"
        Настр.DelOldOt4eti()
        Assert.That(File.Exists(Старый), [Is].False)
        Assert.That(File.Exists(Новый), [Is].True)
    End Sub

    <Test>
    Public Sub ПорогТишиныНаГлавномОкнеИВКонтроле()
        Dim Ст As ZenraVo.Рстанции = Forms.Рстанции
        Ст.ОбновитьРС_Кн_Click(Nothing, EventArgs.Empty)
        For Р As Integer = 0 To 2
            For Each К As String In {"LL", "RR"}               ' Fn пуст, как после обновления таблицы во время контроля
                Ст.Табл_Рстанции.Item(К, Р).Value = "0"
            Next
        Next
        Настр.ContrFn_V.Checked = False
        Настр.OutDevice_LB.SelectedIndex = 0
        Настр.YrovenNetZvyka_CB.SelectedItem = "80"
        Assert.That(Forms.ФормА.ZakrYrovnaNetZvyka_PB.Height, [Is].EqualTo(20))
        Ст.Табл_Рстанции.CurrentCell = Ст.Табл_Рстанции.Item("Рстанция", 0)   ' канал 1: L 70, R 65
        For Т As Integer = 1 To 4
            Среда.Нажать(Forms.ФормА, "TimerLR_Tick")
        Next
        Настр.YrovenNetZvyka_CB.SelectedItem = "16"
        StringAssert.Contains("Радио_Один    Нет ЗВУКА 1 раз", Среда.Отчёт())
        Dim Порог As Reflection.FieldInfo = GetType(ZenraVo.ФормА).GetField("КсрабЗВ", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Dim Был As Object = Порог.GetValue(Forms.ФормА)
        Порог.SetValue(Forms.ФормА, CByte(2))
        Ст.Табл_Рстанции.Item("LL", 1).Value = 1 : Ст.Табл_Рстанции.Item("RR", 1).Value = 1 : Ст.Табл_Рстанции.Item("Fn", 1).Value = 0
        Ст.Табл_Рстанции.CurrentCell = Ст.Табл_Рстанции.Item("Рстанция", 1)   ' канал 2: L 0 доходит до порога, у R одна сработка
        For Т As Integer = 1 To 8
            Среда.Нажать(Forms.ФормА, "TimerLR_Tick")
            If Ст.Табл_Рстанции.Item("LL", 1).Value = 2 Then Exit For
        Next
        Порог.SetValue(Forms.ФормА, Был)
        Assert.That(Ст.Табл_Рстанции.Item("LL", 1).Style.ForeColor, [Is].EqualTo(Color.OrangeRed))
    End Sub

    <Test>
    Public Sub ОПрограммеОткрываетсяИзНастроек()
        Среда.Нажать(Настр, "About_Bttn_Click")
        Assert.That(Forms.About.Visible, [Is].True)
        Assert.That(Forms.About.Vers_Lbl.Text, [Is].EqualTo("Версия  1.0.0.0"))
        Forms.About.Hide()
    End Sub

    <Test>
    Public Sub НесущаяНастраиваетсяИЧитается()
        Настр.ListName_TB.Text = "FM"
        Настр.NastrFn()
        Assert.That(Настр.FnHwndList_Lb.Items.Count, [Is].EqualTo(1))
        Настр.Проверок_Fn_за_1_цикл_опроса_CB.Text = "6"
        Настр.Проверок_Fn_за_1_цикл_опроса_CB.Text = ""      ' поле стёрто при вводе: число проверок прежнее
        Assert.That(Forms.ФормА.Max_Тиков_Fn, [Is].EqualTo(6))
        Dim Ст As ZenraVo.Рстанции = Forms.Рстанции
        Ст.ОбновитьРС_Кн_Click(Nothing, EventArgs.Empty)
        Ст.Табл_Рстанции.CurrentCell = Ст.Табл_Рстанции.Item("Рстанция", 0)
        Assert.That(Настр.TestFn(), [Is].EqualTo("Fn ЕСТЬ"))
        Ст.Табл_Рстанции.CurrentCell = Ст.Табл_Рстанции.Item("Рстанция", 2)
        Assert.That(Настр.TestFn(), [Is].EqualTo("Fn НЕТ"))
    End Sub

    <Test>
    Public Sub СМСвручнуюДоходитДоШлюза()
        Dim Ящик As String = Path.Combine(Среда.Папка, "MainSms.outbox.txt")
        If File.Exists(Ящик) Then File.Delete(Ящик)
        ZenraVo.ТС.ОбновитьСМС()
        Настр.ТекстСМС_ТБ.Text = "Проверка связи"
        Среда.Нажать(Настр, "ОтправитьСМС_Кн_Click")
        StringAssert.Contains("Проверка связи", File.ReadAllText(Ящик))
        StringAssert.Contains("Иванов СМС отправлено вручную", Среда.Отчёт())
        StringAssert.Contains("Петров СМС НЕ отправлено, т.к. номер телефона не является числом", Среда.Отчёт())
        Assert.That(Настр.Tabl_СМС.Item("Получатель", 0).Style.BackColor, [Is].Not.EqualTo(Color.LightGoldenrodYellow))
        Настр.СброситьЦветаСМС()
        Assert.That(Настр.Tabl_СМС.Item("Получатель", 0).Style.BackColor, [Is].EqualTo(Color.LightGoldenrodYellow))
        Среда.Нажать(Настр, "ClearTable_Bttn_Click", Настр.ClearTableСМС_Bttn)
        Assert.That(Настр.Tabl_СМС.Rows(0).IsNewRow)
        ZenraVo.ТС.ОбновитьСМС()
    End Sub

    <Test>
    Public Sub EmailВручнуюДоходитДоСервера()
        ZenraVo.ТС.ОбновитьEM()
        Настр.ТемаEM_ТБ.Text = "Тема проверки"
        Настр.ТекстEM_ТБ.Text = "Текст проверки"
        Среда.Нажать(Настр, "ОтправитьEm_Кн_Click")
        StringAssert.Contains("Иванов E-mail отправлен вручную", Среда.Отчёт())
        Assert.That(Directory.GetFiles(Path.Combine(Среда.Папка, "mail"), "*", SearchOption.AllDirectories), [Is].Not.Empty)
    End Sub
End Class

<TestFixture>
Public Class Модем
    <Test>
    Public Sub СМСчерезМодемИОшибкаПорта()
        Dim Н As ZenraVo.Настр = Forms.Настр
        Dim Ящик As String = Path.Combine(Среда.Папка, "Modem", "Modem.outbox.txt")
        If File.Exists(Ящик) Then File.Delete(Ящик)
        Н.Модем_тчк.Checked = True
        Н.Шлюз_тчк.Checked = False
        Н.Transliter_V.Checked = False
        Н.ПаузаМеждуСМС_нисп.Text = "0"
        Среда.Нажать(Н, "RefreshPorts_bttn_Click")
        Assert.That(Н.Port_CB.Items.Contains("/dev/ttyUSB7"))
        Н.Connectt("/dev/ttyUSB99")
        Assert.That(Н.Port_CB.BackColor, [Is].EqualTo(Color.Red))
        Н.Port_CB.Text = "/dev/ttyUSB7"
        Н.Connect_кн_Click(Nothing, EventArgs.Empty)
        Assert.That(Н.Port_CB.BackColor, [Is].EqualTo(Color.Green))
        ZenraVo.ТС.ОбновитьСМС()
        Н.ТекстСМС_ТБ.Text = "Модем на связи"
        Среда.Нажать(Н, "ОтправитьСМС_Кн_Click")
        StringAssert.Contains("Модем на связи", File.ReadAllText(Ящик))
        Н.Transliter_V.Checked = True                       ' транслит: получатель видит латиницу
        Среда.Нажать(Н, "ОтправитьСМС_Кн_Click")
        StringAssert.Contains("Modem na svyazi", File.ReadAllText(Ящик))
        Н.ClosePort_кн_Click(Nothing, EventArgs.Empty)
        Assert.That(Н.Port_CB.BackColor, [Is].EqualTo(Color.Red))
        Н.Модем_тчк.Checked = False
        Н.Шлюз_тчк.Checked = True
    End Sub
End Class

<TestFixture>
Public Class Оповещения
    Private Shared Function Настр() As ZenraVo.Настр
        Return Forms.Настр
    End Function

    Private Shared Function Писем() As Integer
        Return Directory.GetFiles(Path.Combine(Среда.Папка, "mail"), "*", SearchOption.AllDirectories).Length
    End Function

    <Test>
    Public Sub ОбновлениеСМСпоказываетБалансЦенуОператора()
        ZenraVo.ТС.ОбновитьСМС()
        Assert.That(Double.Parse(Настр.Баланс_Л.Text), [Is].GreaterThan(0))
        Assert.That(Настр.Tabl_СМС.Item("ОператорСС", 0).Value, [Is].EqualTo("МТС"))
        Assert.That(CDbl(Настр.Tabl_СМС.Item("Стоимость", 0).Value), [Is].EqualTo(1.5))
    End Sub

    <Test>
    Public Sub ОповещениеОБалансеСвоимТекстомПоСвоейПтичке()
        Dim Счёт As String = Path.Combine(Среда.Папка, "MainSms.account")
        Dim Ящик As String = Path.Combine(Среда.Папка, "MainSms.outbox.txt")
        ZenraVo.ТС.ОбновитьСМС()
        Dim Было As String = File.ReadAllText(Счёт)
        File.WriteAllText(Счёт, Text.RegularExpressions.Regex.Replace(Было, "balance=.*", "balance=18"))
        File.Delete(Ящик)
        Настр.ТекстСМС_ТБ.Text = "Текст из поля"
        Настр.СМС_владельцам_V.Checked = False
        Try
            Настр.СМСбаланс_V.Checked = False : Настр.СМСвосстЗВ_V.Checked = True
            ZenraVo.ТС.ОбновитьСМС()
            Assert.That(File.Exists(Ящик), [Is].False)
            Настр.СМСбаланс_V.Checked = True : Настр.СМСвосстЗВ_V.Checked = False
            ZenraVo.ТС.ОбновитьСМС()
            Dim Отправлено() As String = File.ReadAllLines(Ящик)
            Assert.That(Отправлено, Has.Length.EqualTo(1))
            StringAssert.EndsWith(vbTab & "89123456789" & vbTab & "Ваш баланс на СМС-сервисе 18 руб.", Отправлено(0))
            Assert.That(Настр.Баланс_Л.ForeColor, [Is].EqualTo(Color.Orange))
        Finally
            Настр.СМСбаланс_V.Checked = False
            File.WriteAllText(Счёт, Было)
        End Try
    End Sub

    <Test>
    Public Sub ПтичкаПолучателяЗасчитываетсяСразуПослеЩелчка()
        ZenraVo.ТС.ОбновитьEM()
        Dim Т As DataGridView = Настр.Tabl_EM
        Т.CurrentCell = Т.Item("V_EM", 0)
        Т.BeginEdit(False)
        CType(Т.CurrentCell, DataGridViewCheckBoxCell).EditingCellFormattedValue = False   ' птичка снята щелчком
        Среда.Нажать(Настр, "Tabl_CellClick", Т, New DataGridViewCellEventArgs(Т.CurrentCell.ColumnIndex, 0))
        System.Windows.Forms.Application.DoEvents()
        Dim Было As Integer = Писем()
        Настр.Send_Em("Тема", "Текст")
        Assert.That(Т.Item("V_EM", 0).Value, [Is].False)
        Assert.That(Писем(), [Is].EqualTo(Было))
        Assert.That(Т.SelectedCells.Count, [Is].EqualTo(0))
        ZenraVo.ТС.ОбновитьEM()
    End Sub

    <Test>
    Public Sub СохранениеСМСиEmailЧитаетсяОбратно()
        ZenraVo.ТС.ОбновитьСМС()
        ZenraVo.ТС.СохрНастрСМС()
        Настр.Проект_ТБ.Text = "другой"
        ZenraVo.ТС.ОбновитьСМС()
        Assert.That(Настр.Проект_ТБ.Text, [Is].EqualTo("zenravo"))
        Assert.That(Настр.Tabl_СМС.Item("Nтелефона", 0).Value, [Is].EqualTo("89123456789"))
        ZenraVo.ТС.ОбновитьEM()
        ZenraVo.ТС.СохрНастрEM()
        Настр.Порт.Text = "1"
        ZenraVo.ТС.ОбновитьEM()
        Assert.That(Настр.Порт.Text, [Is].EqualTo("2525"))
        Assert.That(Настр.Tabl_EM.Item("ЭлПочта", 0).Value, [Is].EqualTo("ivanov@localhost"))
        Настр.Пароль.Text = "se=cret"
        ZenraVo.ТС.СохрНастрEM()
        ZenraVo.ТС.ОбновитьEM()
        Assert.That(Настр.Пароль.Text, [Is].EqualTo("se=cret"))
        Настр.Пароль.Text = "secret" : ZenraVo.ТС.СохрНастрEM()
        Настр.Пароль.Text = ""
        ZenraVo.ТС.СохрНастрEM()
        Assert.That(Настр.Табло_Em.Text, [Is].EqualTo("Не все поля заполнены."))
        ZenraVo.ТС.ОбновитьEM()
    End Sub

    <Test>
    Public Sub КонтрольОбходитСтанцииПишетОтчётИШлётОповещения()
        Dim Ящик As String = Path.Combine(Среда.Папка, "MainSms.outbox.txt")
        If File.Exists(Ящик) Then File.Delete(Ящик)
        ZenraVo.ТС.ОбновитьСМС()
        ZenraVo.ТС.ОбновитьEM()
        Настр.СМС_С_Нисп.Text = "0" : Настр.СМС_По_Нисп.Text = "24"
        Настр.EM_С_Нисп.Text = "0" : Настр.EM_По_Нисп.Text = "24"
        Настр.смс1зв_нисп.Text = "1" : Настр.СработокЗВ_ДНЁМ_нисп.Text = "1" : Настр.СработокЗВ_НОЧЬЮ_нисп.Text = "1"
        Настр.СМСнетЗВ_V.Checked = True : Настр.ЕМнетЗВ_V.Checked = True : Настр.СМС_владельцам_V.Checked = True
        Настр.ListName_TB.Text = "FM"
        Настр.NastrFn()
        Настр.FnHwndList_Lb.SelectedIndex = 0
        Настр.ContrFn_V.Checked = True
        Настр.Проверок_Fn_за_1_цикл_опроса_CB.Text = "1"
        Настр.OutDevice_LB.SelectedIndex = 0
        Dim Было As Integer = Писем()
        Dim Ст As ZenraVo.Рстанции = Forms.Рстанции
        Ст.ОбновитьРС_Кн_Click(Nothing, EventArgs.Empty)
        Ст.Табл_Рстанции.CurrentCell = Ст.Табл_Рстанции.Item("Рстанция", 0)
        Forms.ФормА.StartControl_Bttn_Click(Nothing, EventArgs.Empty)
        For Т As Integer = 1 To 40                          ' круг по трём станциям
            Среда.Нажать(Forms.ФормА, "TimerLR_Tick")
            If File.Exists(Ящик) Then Exit For
        Next
        Forms.ФормА.StopControl_Bttn_Click(Nothing, EventArgs.Empty)
        Настр.ContrFn_V.Checked = False
        For Each Строка As String In {"НАЧАЛИ контроль", "Радио_Два    Нет ЗВУКА L 1 раз", "Радио_Три    Нет НЕСУЩЕЙ 1 раз", "ОСТАНОВИЛИ контроль"}
            StringAssert.Contains(Строка, Среда.Отчёт())
        Next
        Assert.That(Ст.Табл_Рстанции.Item("Fn", 2).Value.ToString, [Is].EqualTo("1"))
        StringAssert.Contains("Нет звука 1: Радио_Два(L1)", File.ReadAllText(Ящик))
        StringAssert.IsMatch("89120000002\t\d\d:\d\d Радио_Два: нет звука L 1 раз\r?\n", File.ReadAllText(Ящик))   ' владелец станции: её собственный текст
        Assert.That(Писем(), [Is].EqualTo(Было + 1))
        Assert.That(Forms.ФормА.TimerLR.Enabled, [Is].False)
    End Sub
End Class

<TestFixture>
Public Class Тюнер
    <Test>
    Public Sub СледующийИПредыдущийКаналПереключаютТюнер()
        Dim Ст As ZenraVo.Рстанции = Forms.Рстанции
        Ст.ОбновитьРС_Кн_Click(Nothing, EventArgs.Empty)
        Ст.Табл_Рстанции.CurrentCell = Ст.Табл_Рстанции.Item("Рстанция", 0)
        Среда.Нажать(Forms.ФормА, "NextCh_Bttn_Click")
        Assert.That(Forms.ФормА.nChnl_lbl.Text, [Is].EqualTo("2"))
        Assert.That(Forms.ФормА.ChnlName_lbl.Text, [Is].EqualTo("Радио_Два"))
        Среда.Нажать(Forms.ФормА, "PrevCh_Bttn_Click")
        Среда.Нажать(Forms.ФормА, "PrevCh_Bttn_Click")              ' с первой — на последнюю
        Assert.That(Forms.ФормА.nChnl_lbl.Text, [Is].EqualTo("3"))
        Assert.That(Forms.ФормА.ChnlName_lbl.Text, [Is].EqualTo("Радио_Три"))
    End Sub

    <Test>
    Public Sub СтанцииЧитаютсяИзФайлаКаналовТюнера()
        Dim Папка As String = Path.Combine(Среда.Папка, "BeholdTV", "Channels", "FM")
        Directory.CreateDirectory(Папка)
        File.WriteAllLines(Path.Combine(Папка, "FM.ini"), {"[FM1]", "Name=Альфа", "SkipThis=0", "Frequency=10170", "[FM2]", "Name=Бета", "SkipThis=1", "Frequency=10420"})
        Dim Н As ZenraVo.Настр = Forms.Настр
        Н.BeholdPyt_TB.Text = Path.Combine(Среда.Папка, "BeholdTV")
        Н.Instance_CB.Text = ""
        Н.ListName_TB.Text = "FM"
        Н.RefreshChnlsFromBehold_INI_кн_Click(Nothing, EventArgs.Empty)
        Dim Т As DataGridView = Forms.Рстанции.Табл_Рстанции
        Assert.That(Т.RowCount, [Is].EqualTo(2))
        Assert.That(Т.Item("Рстанция", 1).Value, [Is].EqualTo("Бета"))
        Assert.That(Т.Item("V_рс", 0).Value, [Is].True)
        Assert.That(Т.Item("V_рс", 1).Value, [Is].Null)
    End Sub

    <Test>
    Public Sub РасписаниеОтключаетКонтрольСтанции()
        Dim Ст As ZenraVo.Рстанции = Forms.Рстанции
        Ст.ОбновитьРС_Кн_Click(Nothing, EventArgs.Empty)
        Ст.Табл_Рстанции.Item("Вкл", 0).Value = "25:99"               ' неверное время: эта строка пропускается, остальные проверяются
        Ст.Табл_Рстанции.Item("Откл", 0).Value = "26:00"
        Ст.Табл_Рстанции.Item("Вкл", 1).Value = Format(Now.AddHours(1), "HH:00")
        Ст.Табл_Рстанции.Item("Откл", 1).Value = Format(Now.AddHours(2), "HH:00")
        Forms.ФормА.ПровВремениВклОтклКонтроляРст(New Label())
        Assert.That(Ст.Табл_Рстанции.Item("Вкл", 1).Style.ForeColor, [Is].EqualTo(Color.OrangeRed))
        StringAssert.Contains("Радио_Два    Контр р/ст ВЫКЛюч по расписанию", Среда.Отчёт())
    End Sub

    <Test>
    Public Sub ПрослушкаИЗвукТюнера()
        Dim Н As ZenraVo.Настр = Forms.Настр
        Dim Ф As ZenraVo.ФормА = Forms.ФормА
        Н.InDevice_LB.SelectedIndex = 0
        Среда.Нажать(Ф, "GromkProsl_Bttn_Click")
        Assert.That(Ф.SoundOnOff_V.Checked, [Is].True)
        Среда.Нажать(Ф, "GromkProsl_Bttn_Click")
        Assert.That(Ф.SoundOnOff_V.Checked, [Is].False)
        Н.OutDevice_LB.SelectedIndex = 0
        Forms.Рстанции.ОбновитьРС_Кн_Click(Nothing, EventArgs.Empty)
        Forms.Рстанции.Табл_Рстанции.CurrentCell = Forms.Рстанции.Табл_Рстанции.Item("Рстанция", 0)
        Dim Выход As Object = Н.OutDevice_LB.SelectedItem
        Assert.That(Выход.AudioMeterInformation.PeakValues(0), [Is].GreaterThan(0))
        Среда.Нажать(Ф, "GrBeholda_Bttn_Click")
        Assert.That(Выход.AudioMeterInformation.PeakValues(0), [Is].EqualTo(0))
        Среда.Нажать(Ф, "GrBeholda_Bttn_Click")
    End Sub

    <Test>
    Public Sub АвтопрослушкаОбходитСтанцииИОтключается()
        Dim Ф As ZenraVo.ФормА = Forms.ФормА
        Dim Тюнер As String = Path.Combine(Среда.Папка, "BeholdTV.txt")
        Dim Было() As String = File.ReadAllLines(Тюнер)
        File.WriteAllLines(Тюнер, {"list=FM", "70 65 OK Радио_Один", "60 60 OK Радио_Два", "60 70 OK Радио_Три"})
        Forms.Рстанции.ОбновитьРС_Кн_Click(Nothing, EventArgs.Empty)
        Forms.Настр.InDevice_LB.SelectedIndex = 0
        Forms.Настр.OutDevice_LB.SelectedIndex = 0
        Forms.Настр.ContrFn_V.Checked = False
        Среда.Нажать(Ф, "Автопрослушка_кн_Click")
        Assert.That(Ф.Автопрослушка_идёт, [Is].True)
        Dim Каналы As String = ""
        For Т As Integer = 1 To 6                        ' по два такта со звуком на станцию
            Среда.Нажать(Ф, "TimerLR_Tick")
            If Т Mod 2 = 0 Then Каналы &= Ф.nChnl_lbl.Text
        Next
        File.WriteAllLines(Тюнер, Было)
        Assert.That(Каналы, [Is].EqualTo("231"))
        Assert.That(Ф.Автопрослушка_идёт, [Is].False)
        Assert.That(Ф.SoundOnOff_V.Checked, [Is].False)
        Среда.Нажать(Ф, "Автопрослушка_кн_Click")
        Assert.That(Ф.Автопрослушка_идёт, [Is].True)
        Среда.Нажать(Ф, "Автопрослушка_кн_Click")
        Assert.That(Ф.Автопрослушка_идёт, [Is].False)
    End Sub

    <Test>
    Public Sub ИндикаторУровняИПроверкаЗвука()
        Dim Ф As ZenraVo.ФормА = Forms.ФормА
        Forms.Настр.OutDevice_LB.SelectedIndex = 0
        Forms.Рстанции.ОбновитьРС_Кн_Click(Nothing, EventArgs.Empty)
        Forms.Рстанции.Табл_Рстанции.CurrentCell = Forms.Рстанции.Табл_Рстанции.Item("Рстанция", 0)   ' L 70, R 65
        Среда.Нажать(Ф, "TimerInd_Tick")
        Assert.That(Ф.L_lbl.Text & Ф.R_lbl.Text, [Is].EqualTo("76"))
        Assert.That(Ф.Zakr_LL.Height, [Is].EqualTo(30))
        Среда.Нажать(Ф, "SoundCheck_Bttn_Click")
        StringAssert.EndsWith("Trevoga.wav", Forms.PLRs.WMP_1.URL)
    End Sub

    <Test>
    Public Sub ОбновлениеЗвуковыхУстройств()
        Dim Н As ZenraVo.Настр = Forms.Настр
        Среда.Нажать(Н, "ОбновитьВЫХустрва_кн_Click")
        Среда.Нажать(Н, "ОбновитьВХустрва_кн_Click")
        Assert.That(Н.OutDevice_LB.Items.Count, [Is].EqualTo(1))
        StringAssert.Contains("Speakers", Н.OutDevice_LB.Items(0).ToString)
        StringAssert.Contains("Line In", Н.InDevice_LB.Items(0).ToString)
    End Sub
End Class

<TestFixture>
Public Class Регистрация
    <Test>
    Public Sub ЗапросНаРегистрациюУходитПисьмомАБезСервераНет()
        Dim А As ZenraVo.About = Forms.About
        А.Show()
        Среда.Нажать(А, "Рли_Л_Click")
        Dim Р As ZenraVo.Registr_Frm = Forms.Registr_Frm
        Assert.That(Р.Visible, [Is].True)
        Среда.Нажать(Р, "ОбновитьСписокДисков_кн_Click")
        Assert.That(CType(Среда.Элемент(Р, "СписокДисков_ЛБ"), ListBox).Items.Count, [Is].GreaterThan(0))
        CType(Среда.Элемент(Р, "СписокДисков_ЛБ"), ListBox).SelectedIndex = 0
        Среда.Элемент(Р, "ИмяПольз_ТБ").Text = "Иван"
        Assert.That(Среда.Элемент(Р, "ОтправитьЗапрос_Кн").Enabled, [Is].False)
        Среда.Элемент(Р, "ЭлПочта_ТБ").Text = "ivan@mail.localhost"
        Assert.That(Среда.Элемент(Р, "ОтправитьЗапрос_Кн").Enabled, [Is].True)
        Dim Было As Integer = Directory.GetFiles(Path.Combine(Среда.Папка, "mail"), "*", SearchOption.AllDirectories).Length
        Среда.Нажать(Р, "SendZaprosNaRegistr_Bttn_Click")
        StringAssert.Contains("OTПPAВЛЕHА", Среда.Элемент(Р, "Табло").Text)
        Assert.That(Directory.GetFiles(Path.Combine(Среда.Папка, "mail"), "*", SearchOption.AllDirectories).Length, [Is].EqualTo(Было + 1))
        Assert.That(Directory.GetFiles(Среда.Папка, "*.dkl"), [Is].Empty)
        Forms.Настр.Порт.Text = "9"                   ' сервер почты недоступен, FTP поставщика тоже (hosts: 127.0.0.1)
        Среда.Нажать(Р, "SendZaprosNaRegistr_Bttn_Click")
        ZenraVo.ТС.ОбновитьEM()
        StringAssert.Contains("HЕ УДAЛOCЬ", Среда.Элемент(Р, "Табло").Text)
        Assert.That(Directory.GetFiles(Среда.Папка, "*.dkl"), [Is].Empty)
        Р.Hide() : А.Hide()
    End Sub
End Class
