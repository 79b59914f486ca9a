''' <summary>
''' Окно отчёта: таблица из файла отчёта (строки пишет ЗаписьВотчёт), дата, фильтры, цвета, скрытие,
''' длительность аварии, автообновление и настройки окна. Отчёт за сегодня возвращается как был.
''' </summary>
<TestFixture>
Public Class ОкноОтчёта
    Private Shared ReadOnly Сегодня As String = Path.Combine(Среда.Папка, "Отчёты", Format(Today, "dd.MM.yyyy") & ".txt")
    Private Shared ReadOnly Вчера As String = Path.Combine(Среда.Папка, "Отчёты", Format(Today.AddDays(-1), "dd.MM.yyyy") & ".txt")
    Private Shared Было As String

    Private Shared Function О() As ZenraVo.Отчёт
        Return Forms.Отчёт
    End Function

    Private Shared Function Ряд(ByVal Событие As String) As DataGridViewRow
        Return О.Tabl_Ot4et.Rows.Cast(Of DataGridViewRow).FirstOrDefault(Function(Р) Р.Cells("Событие").Value = Событие)
    End Function

    ''' <summary>Обработчик мыши окна, как его вызывает щелчок по элементу.</summary>
    Private Shared Sub Щёлкнуть(ByVal Обработчик As String, ByVal Элемент As Control)
        Среда.Нажать(О, Обработчик, Элемент, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
    End Sub

    <OneTimeSetUp>
    Public Sub Отчёты()
        Было = File.ReadAllText(Сегодня)
        For Each С As String In {"Текст Петров СМС НЕ отправлено, т.к. номер телефона не является числом.", "10:00:00        Радио_Два    Нет ЗВУКА L 1 раз", "10:00:05        Радио_Два    Нет ЗВУКА L 11 раз",
                                 "11:15:40        Радио_Два    Звук ВОССТАНОВЛЕН", "11:16:00        Радио_Один    Нет ЗВУКА R 1 раз",
                                 "11:17:00            НАЧАЛИ контроль"}
            ZenraVo.ЗаписьВотчёт.ЗаписатьВотчёт(С)
        Next
        File.WriteAllLines(Вчера, {"09:00:00        Радио_Три    Нет НЕСУЩЕЙ 4 раз"})
        Среда.Нажать(Forms.ФормА, "ShowTableOt4et_Bttn_Click")
    End Sub

    <SetUp>
    Public Sub Сначала()
        О.Kanal_CB.Text = "ВСЁ" : О.Sobitie_CB.Text = "Все события"
        Среда.Нажать(О, "Today_Bttn_Click")
    End Sub

    <OneTimeTearDown>
    Public Sub Вернуть()
        Среда.Нажать(О, "Off_кн_клк")
        File.WriteAllText(Сегодня, Было)
        File.Delete(Вчера)
        Среда.Файл("НастрОтчёта.ini", "")
    End Sub

    <Test>
    Public Sub ОтчётЗаСегодняИЗаВыбраннуюДатуВЦветах()
        Assert.That(Ряд("Нет ЗВУКА L 11 раз").Cells("Рстанция").Value, [Is].EqualTo("Радио_Два"))
        Assert.That(Ряд("Нет ЗВУКА L 1 раз").Cells("Событие").Style.BackColor, [Is].EqualTo(Color.SandyBrown))
        Assert.That(Ряд("Нет ЗВУКА L 11 раз").Cells("Время").Style.BackColor, [Is].EqualTo(Color.OrangeRed))
        Assert.That(Ряд("Звук ВОССТАНОВЛЕН").Cells("Событие").Style.BackColor, [Is].EqualTo(Color.Aquamarine))
        Assert.That(Ряд("НАЧАЛИ контроль").Cells("Событие").Style.BackColor, [Is].EqualTo(Color.Green))
        Среда.Нажать(О, "AnotherDate_Bttn_Click")
        О.PickDate_Clndr.SetDate(Today.AddDays(-1))
        Assert.That(О.Tabl_Ot4et.RowCount, [Is].EqualTo(1))
        Assert.That(Ряд("Нет НЕСУЩЕЙ 4 раз").Cells("Рстанция").Value, [Is].EqualTo("Радио_Три"))
        Assert.That(О.AnotherDate_Lbl.Text, [Is].EqualTo(Format(Today.AddDays(-1), "dd.MM.yyyy")))
        Среда.Нажать(О, "AnotherDate_Bttn_Click")
        О.PickDate_Clndr.SetDate(Today.AddDays(-3))
        Assert.That(О.Tabl_Ot4et.RowCount, [Is].EqualTo(0))
        Assert.That(О.Красное_табло.Visible, [Is].True)
        Среда.Нажать(О, "Today_Bttn_Click")
        Assert.That(О.AnotherDate_Lbl.Text, [Is].EqualTo("Сегодня"))
        Assert.That(Ряд("НАЧАЛИ контроль"), [Is].Not.Null)
    End Sub

    <Test>
    Public Sub ФильтрПоКаналуИСобытию()
        Щёлкнуть("Kanal_CB_MouseClick", О.Kanal_CB)
        О.Kanal_CB.SelectedItem = "Радио_Два"
        Assert.That(Ряд("Нет ЗВУКА L 11 раз").Visible, [Is].True)
        Assert.That(Ряд("НАЧАЛИ контроль").Visible, [Is].False)
        Assert.That(Ряд("Нет ЗВУКА R 1 раз").Visible, [Is].False)
        Среда.Нажать(О, "Today_Bttn_Click")                 ' перечитанный файл: канал держится
        Assert.That(Ряд("Нет ЗВУКА R 1 раз").Visible, [Is].False)
        Щёлкнуть("Sobitie_CB_MouseClick", О.Sobitie_CB)
        О.Sobitie_CB.SelectedItem = "Нет ЗВУКА  (только конкретно)"
        Assert.That(Ряд("Нет ЗВУКА L 11 раз").Visible, [Is].True)
        Assert.That(Ряд("Нет ЗВУКА L 1 раз").Visible, [Is].False)
        Assert.That(Ряд("Звук ВОССТАНОВЛЕН").Visible, [Is].False)
    End Sub

    <Test>
    Public Sub СкрытьНеконкретныеИДействия()
        Среда.Нажать(О, "СкрытьНеконкретные_ЛКн_Click")
        Assert.That(Ряд("Нет ЗВУКА L 1 раз").Visible, [Is].False)
        Assert.That(Ряд("Нет ЗВУКА L 11 раз").Visible, [Is].True)
        Среда.Нажать(О, "СкрытьНеконкретные_ЛКн_Click")
        Assert.That(Ряд("Нет ЗВУКА L 1 раз").Visible, [Is].True)
        Среда.Нажать(О, "СкрытьДействия_ЛКн_Click")
        Assert.That(Ряд("НАЧАЛИ контроль").Visible, [Is].False)
        Assert.That(Ряд("Звук ВОССТАНОВЛЕН").Visible, [Is].True)
        Среда.Нажать(О, "СкрытьДействия_ЛКн_Click")
        Assert.That(Ряд("НАЧАЛИ контроль").Visible, [Is].True)
    End Sub

    <Test>
    Public Sub ПустыеСтрокиУбираются()
        О.Tabl_Ot4et.Rows.Add() : О.Tabl_Ot4et.Rows.Add()
        Dim Было As Integer = О.Tabl_Ot4et.RowCount
        О.DelEmptySrings()
        Assert.That(О.Tabl_Ot4et.RowCount, [Is].EqualTo(Было - 2))
    End Sub

    <Test>
    Public Sub ДлительностьАварииОтПропажиДоВосстановления()
        О.Tabl_Ot4et.ClearSelection()
        Ряд("Нет ЗВУКА L 11 раз").Cells("Событие").Selected = True
        Ряд("Звук ВОССТАНОВЛЕН").Cells("Событие").Selected = True
        Щёлкнуть("ДлиттьАварии", О.Tabl_Ot4et)
        Assert.That(О.DlitAvarii_Lbl.Text, [Is].EqualTo("01:15:35"))
    End Sub

    <Test>
    Public Sub НоваяСтрокаОтчётаСамаПоявляетсяВТаблице()
        Assert.That(Forms.Настр.АвтоОбновлТаблОтчёта_V.Checked, [Is].True)
        Dim Конец As Date = Now.AddMilliseconds(2500)      ' первый такт таймера запоминает время файла
        Do While Now < Конец : System.Windows.Forms.Application.DoEvents() : Threading.Thread.Sleep(50) : Loop
        ZenraVo.ЗаписьВотчёт.ЗаписатьВотчёт("11:20:00        Радио_Три    Нет ЗВУКА 5 раз")
        Конец = Now.AddSeconds(5)
        Do While Ряд("Нет ЗВУКА 5 раз") Is Nothing AndAlso Now < Конец : System.Windows.Forms.Application.DoEvents() : Threading.Thread.Sleep(50) : Loop
        Assert.That(Ряд("Нет ЗВУКА 5 раз"), [Is].Not.Null)
    End Sub

    <Test>
    Public Sub НастройкиОкнаСохраняютсяИЧитаютсяПриОткрытии()
        О.Kanal_CB.Text = "Радио_Два" : О.Sobitie_CB.Text = "Нет ЗВУКА  (все)" : О.Height = 500
        Среда.Нажать(О, "SaveNastrOt4eta_Bttn_Click")
        Forms.Отчёт = Nothing                               ' окно открывается заново и читает НастрОтчёта.ini
        Среда.Нажать(Forms.ФормА, "ShowTableOt4et_Bttn_Click")
        Среда.Файл("НастрОтчёта.ini", "")
        Assert.That(О.Kanal_CB.Text, [Is].EqualTo("Радио_Два"))
        Assert.That(О.Sobitie_CB.Text, [Is].EqualTo("Нет ЗВУКА  (все)"))
        Assert.That(О.Height, [Is].EqualTo(500))
        Assert.That(Ряд("Нет ЗВУКА L 11 раз").Visible, [Is].True)
        Assert.That(Ряд("Нет ЗВУКА R 1 раз").Visible, [Is].False)
        Assert.That(Ряд("Звук ВОССТАНОВЛЕН").Visible, [Is].False)
    End Sub
End Class
