' Appends messages to a per-day text file in the "Отчёты" folder under the application's start
' folder, retrying while the file is locked. Messages pile up in ReportMsg until a write succeeds.
' After eight straight failures a warning is shown on two forms and a sound plays. Afterwards the
' report's refresh timer may start.
Imports System.IO

Module ЗаписьВотчёт

    Private ReportMsg As String
    ''' <summary>
    ''' Counts consecutive failed writes, reset on success or after the warning.
    ''' </summary>
    Public ЗанятРаз As Int16

    Public Sub ЗаписатьВотчёт(ByVal Soobsh As String)

        Dim RepPath As String = Application.StartupPath & "\Отчёты\"
        If Not System.IO.Directory.Exists(RepPath) Then
            System.IO.Directory.CreateDirectory(RepPath)
        End If

        If ReportMsg = "" Then
            ReportMsg = Soobsh
        Else
            ' Unsent earlier messages stay first, one per line.
            ReportMsg = ReportMsg & vbNewLine & Soobsh
        End If

        Dim IFN As Byte = FreeFile()

        ' Day and month are padded to two digits, giving one file per day.
        Dim FN As String = RepPath & Format(Today.Day, "00") & "." & Format(Today.Month, "00") & "." & Format(Today.Year, "00") & ".txt"
        Do
            Try
                FileOpen(IFN, FN, OpenMode.Append)
                PrintLine(IFN, ReportMsg)
                FileClose(IFN)
                ReportMsg = ""

                FileClose(IFN)
                ЗанятРаз = 0
            Catch EX As Exception
                ЗанятРаз += 1
                ' Eight failures with 100 ms sleeps between them mean about 700 ms of retrying
                ' before the warning.
                If ЗанятРаз >= 8 Then
                    ФормА.Tablo1.Text = "Файл отчёта занят" & vbNewLine & "(скорее всего, Диспетчером)"
                    ФормА.Tablo1.ForeColor = Color.OrangeRed
                    ФормА.Tablo1.BringToFront()
                    ФормА.Tablo1.Enabled = True
                    ФормА.Tablo1.Visible = True
                    ФормА.Tablo1.Refresh()

                    ZenraVo.Отчёт.Красное_табло.Text = "Файл отчёта занят" & vbNewLine & "(скорее всего, Диспетчером)"
                    ZenraVo.Отчёт.Красное_табло.Visible = True
                    ZenraVo.Отчёт.Красное_табло.Refresh()

                    PLRs.Play_BG_тише("SOUNDs", "Cria")

                    ЗанятРаз = 0
                    Exit Do     ' ReportMsg keeps the lines; the next write tries them again
                End If
                Threading.Thread.Sleep(100)
                Continue Do
            End Try
            ' Reached only after a successful write.
            Exit Do
        Loop

        FileClose(IFN)

        ' Refresh starts only when auto-refresh is checked and the report window is visible.
        If Настр.АвтоОбновлТаблОтчёта_V.Checked = True And ZenraVo.Отчёт.Visible = True Then
            ZenraVo.Отчёт.ОбновлОтчёта_тмр.Start()
        End If


    End Sub

End Module
