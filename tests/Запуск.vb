Imports NUnit.Framework.Api
Imports NUnit.Framework.Interfaces
Imports NUnit.Framework.Internal

''' <summary>
''' Запускает тесты этой сборки (с аргументом: только классов, чьё имя подходит под образец) в одном
''' потоке (окна программы живут в нём) и печатает итог
''' строкой "N passed, N failed".
''' </summary>
Module Запуск
    ''' <summary>Вывод программы: NUnit подменяет Console.Out на время тестов.</summary>
    Private Вывод As IO.TextWriter

    Private Class Слушатель
        Implements ITestListener
        Public Sub TestStarted(ByVal test As ITest) Implements ITestListener.TestStarted
        End Sub
        Public Sub TestFinished(ByVal result As ITestResult) Implements ITestListener.TestFinished
            If result.Test.IsSuite Then Return
            Вывод.WriteLine(result.ResultState.Status.ToString & ": " & result.FullName)
            If result.ResultState.Status = TestStatus.Failed Then Вывод.WriteLine(result.Message & vbLf & result.StackTrace)
        End Sub
        Public Sub TestOutput(ByVal output As TestOutput) Implements ITestListener.TestOutput
            Вывод.Write(output.Text)
        End Sub
        Public Sub SendMessage(ByVal message As TestMessage) Implements ITestListener.SendMessage
        End Sub
    End Class

    Private Sub Показать(ByVal Р As ITestResult)
        If Р.Test.IsSuite AndAlso Р.ResultState.Status = TestStatus.Failed AndAlso Р.ResultState.Site <> FailureSite.Child Then
            Console.WriteLine("Failed: " & Р.FullName & vbLf & Р.Message & vbLf & Р.StackTrace)
        End If
        For Each Д As ITestResult In Р.Children
            Показать(Д)
        Next
    End Sub

    <STAThread>
    Function Main(ByVal Аргументы() As String) As Integer
        Console.OutputEncoding = New Text.UTF8Encoding(False)
        Вывод = Console.Out
        Dim Прогон As New NUnitTestAssemblyRunner(New DefaultTestAssemblyBuilder())
        Прогон.Load(GetType(Запуск).Assembly, New Collections.Generic.Dictionary(Of String, Object) From {{"SynchronousEvents", True}, {"NumberOfTestWorkers", 0}})
        Dim Итог As ITestResult = Прогон.Run(New Слушатель(), If(Аргументы.Length = 0, TestFilter.Empty, TestFilter.FromXml(TNode.FromXml("<filter><class re='1'>" & Аргументы(0) & "</class></filter>"))))
        Показать(Итог)
        Console.WriteLine(Итог.PassCount & " passed, " & (Итог.FailCount + Итог.InconclusiveCount) & " failed")
        Return If(Итог.FailCount = 0 AndAlso Итог.PassCount > 0, 0, 1)
    End Function
End Module
