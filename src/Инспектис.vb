''' <summary>
''' Данные лицензии этой копии. Копия не зарегистрирована: срока демо-периода, номера программы и
''' номера диска привязки в ней нет, поэтому ни одна из проверок не проходит.
''' </summary>
Module Меттл
    Public ФроllТиmm As String = "Y"
    Public Синод As String = ""
    Public Селенопикс As String = ""
    Public VNKомli As String = ""

    ''' <summary>
    ''' Демо-период вышел: папка Shiffts, на которую ежечасно смотрит ФормА (ЭлКлкHH_Л_TextChanged).
    ''' </summary>
    Public Sub ПриВыходеЗаДаты()
        Try
            IO.Directory.CreateDirectory(Application.StartupPath & "\Shiffts")
        Catch
        End Try
    End Sub
End Module

''' <summary>
''' Проверка лицензии при запуске (конец ФормА_Load): демо-период по датам, иначе регистрация —
''' номер программы (Вник.ТестСНп) и серийный номер диска (Вник.ТестСНд); при отказе Вник закрывает ФормА.
''' </summary>
Module Инспектис
    Public Sub ПровДемоРгстр()
        VNKомli = ""
        Dim ВДемоПериоде As Boolean
        Try
            ВДемоПериоде = ФормА.ПровПоДате()
        Catch
            Меттл.ПриВыходеЗаДаты()
        End Try
        If ВДемоПериоде Then Exit Sub
        Вник.ТестСНп()
        If VNKомli = "НИ3я" Then Exit Sub
        Вник.ТестСНд()
        If VNKомli <> "НИ3я" Or ПровСНдп() Then About.Рли_Л.Text = "Программа зарегистрирована"
    End Sub
End Module
