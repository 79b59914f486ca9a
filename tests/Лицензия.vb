<TestFixture>
Public Class Лицензия
    <Test>
    Public Sub СтартЗаканчиваетсяОтказом()
        Assert.That(Среда.ФормаПриСтарте.IsDisposed, "главное окно закрыто проверкой")
        Assert.That(ZenraVo.Меттл.VNKомli, [Is].EqualTo("НИ3я"))
        StringAssert.Contains("Программа ЗАКРЫТА", Среда.Отчёт())
        StringAssert.DoesNotContain("Программа ОТКРЫТА", Среда.Отчёт())
    End Sub

    <Test>
    Public Sub КаждаяПроверкаОтказывает()
        Assert.Throws(Of FormatException)(Sub() Forms.ФормА.ПровПоДате())
        ZenraVo.Меттл.VNKомli = ""
        ZenraVo.Вник.ТестСНп()
        Assert.That(ZenraVo.Меттл.VNKомli, [Is].EqualTo("НИ3я"))
        ZenraVo.Меттл.VNKомli = ""
        ZenraVo.Вник.ТестСНд()
        Assert.That(ZenraVo.Меттл.VNKомli, [Is].EqualTo("НИ3я"))
        Assert.That(ZenraVo.Вник.ДисН("/"), [Is].Not.Empty)
    End Sub
End Class
