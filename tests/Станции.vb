''' <summary>Окно радиостанций, как им пользуются: таблица и её файлы, строки, флаги, проверки звука, замок правки, файл каналов тюнера.</summary>
<TestFixture>
Public Class Станции
    Private Shared ReadOnly Ст As ZenraVo.Рстанции = Forms.Рстанции
    Private Shared ReadOnly Т As DataGridView = Forms.Рстанции.Табл_Рстанции
    Private Shared Было As New Dictionary(Of String, String())

    ''' <summary>Щелчок по ячейке: она становится текущей, затем CellClick.</summary>
    Private Shared Sub Щёлкнуть(ByVal Колонка As String, ByVal Строка As Integer)
        Т.CurrentCell = Т.Item(Колонка, Строка)
        Среда.Нажать(Ст, "Табл_Рстанции_CellClick", Т, New DataGridViewCellEventArgs(Т.Columns(Колонка).Index, Строка))
    End Sub

    Private Shared Sub Замок(ByVal Кнопка As String)
        Среда.Нажать(Ст, "Ред_кн_Click", Среда.Элемент(Ст, Кнопка))
    End Sub

    <OneTimeSetUp>
    Public Sub Открыть()
        For Each Ф As String In {"Рстанции.ini", "НастрРст.ini"}
            Было(Ф) = File.ReadAllLines(Path.Combine(Среда.Польз, Ф))
        Next
        Среда.Нажать(Forms.ФормА, "ShowRst_Bttn_Click")
    End Sub

    <SetUp>
    Public Sub Обновить()
        Ст.ОбновитьРС_Кн_Click(Nothing, EventArgs.Empty)
    End Sub

    <TearDown>
    Public Sub Вернуть()
        For Each Ф As String In Было.Keys
            Среда.Файл(Ф, Было(Ф))
        Next
    End Sub

    <OneTimeTearDown>
    Public Sub Закрыть()
        Среда.Нажать(Ст, "Off_кн_клк")
        Ст.ОбновитьРС_Кн_Click(Nothing, EventArgs.Empty)
    End Sub

    <Test>
    Public Sub ТаблицаИОкноСохраняютсяИЧитаются()
        Т.Item("Получатель", 1).Value = "Петров"
        Ст.Height = 300
        Среда.Нажать(Ст, "SaveNastrRst_Bttn_Click")
        Assert.That(File.ReadAllLines(Path.Combine(Среда.Польз, "Рстанции.ini"))(0), [Is].EqualTo(Было("Рстанции.ini")(0)))
        Т.Item("Получатель", 1).Value = "" : Ст.Height = 200
        Ст.ОбновитьРС_Кн_Click(Nothing, EventArgs.Empty)
        Assert.That(Т.Item("Получатель", 1).Value, [Is].EqualTo("Петров"))
        Assert.That(Ст.Height, [Is].EqualTo(300))
        Среда.Нажать(Ст, "TOP_age_MouseDown", Nothing, New MouseEventArgs(MouseButtons.Left, 1, 5, 1, 0))
        Среда.Нажать(Ст, "TOP_age_MouseMove", Nothing, New MouseEventArgs(MouseButtons.Left, 0, 5, 0, 0))   ' верхний край на 1 вверх
        Assert.That(Ст.Height, [Is].EqualTo(301))
    End Sub

    <Test>
    Public Sub СтрокиДобавляютсяПеремещаютсяУдаляются()
        Среда.Нажать(Ст, "AddRstation_PB_Click")
        Assert.That(Т.Item("N", 3).Value, [Is].EqualTo(4))
        Т.CurrentCell = Т.Item("Рстанция", 2)
        Среда.Нажать(Ст, "MoveUp_Bttn_Click")
        Assert.That(Т.Item("Рстанция", 1).Value, [Is].EqualTo("Радио_Три"))
        Assert.That(Т.Item("Звук", 1).Style.BackColor, [Is].EqualTo(Color.LimeGreen))   ' флаг звука живёт только в цвете
        Т.CurrentCell = Т.Item("Рстанция", 0)
        Среда.Нажать(Ст, "MoveDn_Bttn_Click")
        Assert.That(Т.Item("Рстанция", 0).Value, [Is].EqualTo("Радио_Три"))
        Assert.That(Т.Item("V_SMS", 0).Style.BackColor, [Is].EqualTo(Color.LimeGreen))
        Т.CurrentCell = Т.Item("Рстанция", 3)
        Среда.Нажать(Ст, "PictureBox1_Click")
        Assert.That(Т.RowCount, [Is].EqualTo(3))
    End Sub

    <Test>
    Public Sub HomeИEndВедутКПервойИПоследнейСтанции()
        Т.CurrentCell = Т.Item("Рстанция", 1)
        Среда.Нажать(Ст, "End_кн_клк")
        Assert.That(Т.CurrentCell.RowIndex, [Is].EqualTo(Т.RowCount - 1))
        Среда.Нажать(Ст, "Home_кн_клк")
        Assert.That(Т.CurrentCell.RowIndex, [Is].EqualTo(0))
    End Sub

    <Test>
    Public Sub ФлагиСтанцийПереключаютсяИСохраняются()
        Щёлкнуть("V_рс", 0)
        Щёлкнуть("Звук", 1)                                   ' зелёный -> выкл
        Среда.Нажать(Ст, "Рстанции_HotKeys", Ст, New KeyEventArgs(Keys.Control Or Keys.Shift Or Keys.D))
        Щёлкнуть("V_SMS", 2)                                  ' колонка СМС видна в широком окне
        Среда.Нажать(Ст, "Рстанции_HotKeys", Ст, New KeyEventArgs(Keys.Control Or Keys.Shift Or Keys.D))
        Среда.Нажать(Ст, "SaveNastrRst_Bttn_Click")
        Dim Строки() As String = File.ReadAllLines(Path.Combine(Среда.Польз, "Рстанции.ini"))
        StringAssert.StartsWith("Радио_Один•101,7•False•True•", Строки(0))
        StringAssert.StartsWith("Радио_Два•102,1•True•False•", Строки(1))
        StringAssert.EndsWith("Смирнов•False", Строки(2))
        CType(Среда.Элемент(Ст, "Fn_V"), CheckBox).Checked = True
        Assert.That(Т.Item("V_рс", 0).Value, [Is].True)
        CType(Среда.Элемент(Ст, "Fn_V"), CheckBox).Checked = False
    End Sub

    <Test>
    Public Sub ПравкаТолькоБезЗамка()
        Т.CurrentCell = Т.Item("Вкл", 0)
        Assert.That(Т.BeginEdit(True), [Is].False)
        Замок("РедНельзя_кн")
        Assert.That(Т.BeginEdit(True), [Is].True)
        Т.EditingControl.Text = "0930"                        ' время четырьмя цифрами
        Т.EndEdit()
        Assert.That(Т.Item("Вкл", 0).Value, [Is].EqualTo("09:30"))
        Замок("РедМожно_кн")
        Assert.That(Т.BeginEdit(True), [Is].False)
    End Sub

    <Test>
    Public Sub ПроверкаЗвуковИНазванийСтанций()
        Dim Плеер As Object = Forms.PLRs.WMP_2.Player
        Dim Раз As Integer = Плеер.PlayCount
        Среда.Нажать(Ст, "SoundTest_PB_Click")
        Assert.That(Плеер.PlayCount, [Is].EqualTo(Раз + 5))
        Dim Папка As String = Path.Combine(Среда.Папка, "Рстанции")
        Directory.CreateDirectory(Папка)
        For Р As Integer = 0 To 2
            File.Copy(Path.Combine(Среда.Папка, "SOUNDs", "Pic.wav"), Path.Combine(Папка, Т.Item("Рстанция", Р).Value & ".wav"), True)
        Next
        Среда.Нажать(Ст, "НазвРстTest_PB_Click")
        Directory.Delete(Папка, True)
        Assert.That(Т.Item("Рстанция", 2).Style.BackColor, [Is].EqualTo(Color.LimeGreen))
        StringAssert.EndsWith("Pic.wav", Плеер.LastPlayed)
    End Sub

    <Test>
    Public Sub ФайлКаналовТюнераПишетсяИзТаблицы()
        Dim Н As ZenraVo.Настр = Forms.Настр
        Dim Путь As String = Н.BeholdPyt_TB.Text, Список As String = Н.ListName_TB.Text
        Н.BeholdPyt_TB.Text = Path.Combine(Среда.Папка, "BeholdTV")
        Н.Instance_CB.Text = "" : Н.ListName_TB.Text = "Станции"
        Т.Item("Частота", 1).Value = "98,6"
        Щёлкнуть("V_рс", 2)
        Среда.Нажать(Ст, "SaveNastrRst_Bttn_Click")
        Н.RefreshChnlsFromBehold_INI_кн_Click(Nothing, EventArgs.Empty)
        Н.BeholdPyt_TB.Text = Путь : Н.ListName_TB.Text = Список
        File.Delete(Path.Combine(Среда.Папка, "BeholdTV", "Channels", "FM", "Станции.ini"))
        Assert.That(Т.RowCount, [Is].EqualTo(3))
        Assert.That(Т.Item("Рстанция", 2).Value, [Is].EqualTo("Радио_Три"))
        Assert.That(Т.Item("Частота", 1).Value, [Is].EqualTo("98,6"))
        Assert.That(Т.Item("V_рс", 1).Value, [Is].True)
        Assert.That(Т.Item("V_рс", 2).Value, [Is].Null)
    End Sub
End Class
