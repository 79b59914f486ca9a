''' <summary>
''' Общая подготовка: файлы пользователя «Тест» в папке программы и запуск главного окна, которое
''' доходит до проверки лицензии и закрывается ею. Все тесты идут после этого отказа.
''' </summary>
<SetUpFixture>
Public Class Среда
    Public Shared ReadOnly Папка As String = System.Windows.Forms.Application.StartupPath
    Public Shared ReadOnly Польз As String = Path.Combine(Папка, "Пользователи", "Пресет по умолчанию")
    Public Shared ФормаПриСтарте As ZenraVo.ФормА

    Public Shared Sub Файл(ByVal Имя As String, ByVal ParamArray Строки() As String)
        File.WriteAllLines(Path.Combine(Польз, Имя), Строки)
    End Sub

    Public Shared Function Отчёт() As String
        Dim Ф As String = Path.Combine(Папка, "Отчёты", Format(Today, "dd.MM.yyyy") & ".txt")
        Return If(File.Exists(Ф), File.ReadAllText(Ф), "")
    End Function

    ''' <summary>Вызов закрытого обработчика окна, как его вызывает нажатие (или событие От с аргументами Е).</summary>
    Public Shared Sub Нажать(ByVal Окно As Object, ByVal Обработчик As String, Optional ByVal От As Object = Nothing, Optional ByVal Е As EventArgs = Nothing)
        Окно.GetType().GetMethod(Обработчик, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic).Invoke(Окно, {If(От, Окно), If(Е, EventArgs.Empty)})
    End Sub

    ''' <summary>Закрытый элемент окна по имени.</summary>
    Public Shared Function Элемент(ByVal Окно As Object, ByVal Имя As String) As Control
        Return Окно.GetType().GetProperty(Имя, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(Окно)
    End Function

    <OneTimeSetUp>
    Public Sub Старт()
        For Each П As String In {"Пользователи", "Отчёты", "Shiffts"}
            If Directory.Exists(Path.Combine(Папка, П)) Then Directory.Delete(Path.Combine(Папка, П), True)
        Next
        For Each Ф As String In {"MainSms.account", "MainSms.outbox.txt"}   ' счёт шлюза СМС заводится заново, с полным балансом
            File.Delete(Path.Combine(Папка, Ф))
        Next
        Directory.CreateDirectory(Польз)
        File.WriteAllLines(Path.Combine(Папка, "Пользователи", "Пользователь.ini"), {"Пользователь=Пресет по умолчанию"})
        Файл(System.Windows.Forms.Application.ProductName & ".ini", "Top=0", "Left=0")
        Файл("Nastr.ini", "Top=0", "Left=0", "Контролировать Fn=False", "Интервал LR=0,5", "Кол-во отчётов=2", "Уровень отсутствия звука=16",
             "Список радиостанций=FM", "SSL=False", "Шлюз•=True", "Модем•=False", "Пауза между отправками СМС=0", "Включать громкую прослушку при открытии программы=False",
             "Показывать отчёт при запуске программы=False", "Показывать список радиостанций при запуске программы=False",
             "Автопрослушка_на_каждой_нисп=")           ' без периода часы не запускают автопрослушку: тесты не зависят от времени суток
        Файл("НастрСМС.ini", "Проект=zenravo", "Ключ проекта=demo-key", "", "89123456789•Иванов•True", "12ab•Петров•True")
        Файл("НастрEmail.ini", "Порт=2525", "ИмяСервера=127.0.0.1", "ИмяУчЗаписи=zenravo", "ОтКого=zenravo@localhost", "Пароль=secret", "", "Иванов•ivanov@localhost•True")
        Файл("НастрРст.ini", "Рстанции Top=0")
        Файл("НастрОтчёта.ini", "")
        Файл("Рстанции.ini", "Радио_Один•101,7•True•True•••89120000001•Сидоров•True",
             "Радио_Два•102,1•True•True•••89120000002•Кузнецов•True",
             "Радио_Три•103,5•True•True•••89120000003•Смирнов•True")
        File.WriteAllLines(Path.Combine(Папка, "BeholdTV.txt"), {"list=FM", "70 65 OK Радио_Один", "0 60 OK Радио_Два", "60 70 --- Радио_Три"})
        ФормаПриСтарте = Forms.ФормА
        ФормаПриСтарте.Show()
        System.Windows.Forms.Application.DoEvents()
    End Sub
End Class
