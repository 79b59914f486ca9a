' Stand-in for MainSms.dll, the SMS gateway's client library that ZenraVo calls (module ТС, src/__.vb).
' It sends nothing over the network. The account lives in a text file beside this DLL and every
' "sent" message is appended to an outbox file there:
'   MainSms.account     the account; made with the defaults below on first use; edit it freely
'   MainSms.outbox.txt  one line a message: yyyy-MM-dd HH:mm:ss <TAB> number (digits) <TAB> text
' MainSms.account (UTF-8, one "name=value" a line, lines starting with # are comments):
'   project=zenravo                      project name the program must be set to
'   key=demo-key                         key of the project
'   balance=100                          balance in roubles; send lowers it and rewrites this line
'   price=1.5                            price of one message part (160 Latin or 70 other characters)
'   operator=8912;МТС;Свердловская обл.  number prefix (digits only); operator; region.
'                                        Any number of these lines; the longest matching prefix wins.
' Numbers may be typed any way ("+7 912-345-67-89", "89123456789"): only the digits are matched.
' A wrong project or key makes every call answer status "error".
Imports System.Collections.Generic
Imports System.Globalization
Imports System.IO
Imports System.Text

Namespace MainSms

    Public Class Response
        Public status As String = "success"
        Public message As String = ""
    End Class

    Public Class ResponseBalance
        Inherits Response
        Public balance As Double
    End Class

    Public Class ResponsePrice
        Inherits Response
        Public price As Double
    End Class

    Public Class ResponseSend
        Inherits Response
    End Class

    Public Class PhoneInfo
        Public phone As String
        Public name As String
        Public region As String
    End Class

    Public Class ResponseInfo
        Inherits Response
        Public info As New List(Of PhoneInfo)
    End Class

    Public Class Mainsms
        Private ReadOnly myProject As String
        Private ReadOnly myKey As String
        Private Shared ReadOnly FileLock As New Object

        Private Const DefaultAccount As String =
            "# Account of the MainSms stand-in (replaces the SMS gateway). Format: name=value." & vbCrLf &
            "# project, key: what ZenraVo must be set to; balance: roubles; price: per message part" & vbCrLf &
            "# (160 Latin or 70 other characters). operator=<number prefix>;<operator>;<region>," & vbCrLf &
            "# prefix in digits as the number is typed (8912... or +7912... -> 7912), longest wins." & vbCrLf &
            "project=zenravo" & vbCrLf &
            "key=demo-key" & vbCrLf &
            "balance=100" & vbCrLf &
            "price=1.5" & vbCrLf &
            "operator=8912;МТС;Свердловская обл." & vbCrLf &
            "operator=7912;МТС;Свердловская обл." & vbCrLf &
            "operator=8922;МегаФон;Свердловская обл." & vbCrLf &
            "operator=7922;МегаФон;Свердловская обл." & vbCrLf &
            "operator=8916;МТС;Москва и Московская обл." & vbCrLf &
            "operator=7916;МТС;Москва и Московская обл." & vbCrLf &
            "operator=8903;Билайн;Москва и Московская обл." & vbCrLf &
            "operator=7903;Билайн;Москва и Московская обл." & vbCrLf

        Private Class Account
            Public Lines As String()
            Public Project As String = ""
            Public Key As String = ""
            Public Balance As Double
            Public Price As Double
            Public Operators As New List(Of String())   ' prefix, name, region
        End Class

        Public Sub New(project As String, key As String)
            myProject = If(project, "").Trim()
            myKey = If(key, "").Trim()
        End Sub

        Public Function balance() As ResponseBalance
            Dim r As New ResponseBalance
            SyncLock FileLock
                Dim acc As Account = Open(r)
                If acc IsNot Nothing Then r.balance = acc.Balance
            End SyncLock
            Return r
        End Function

        Public Function price(number As String, text As String) As ResponsePrice
            Dim r As New ResponsePrice
            SyncLock FileLock
                Dim acc As Account = Open(r)
                If acc Is Nothing OrElse Not CheckNumber(number, r) Then Return r
                r.price = Math.Round(acc.Price * Parts(text), 2)
            End SyncLock
            Return r
        End Function

        Public Function info(number As String) As ResponseInfo
            Dim r As New ResponseInfo
            SyncLock FileLock
                Dim acc As Account = Open(r)
                If acc Is Nothing OrElse Not CheckNumber(number, r) Then Return r
                Dim digits As String = OnlyDigits(number)
                Dim best As String() = Nothing
                For Each op As String() In acc.Operators
                    If digits.StartsWith(op(0)) AndAlso (best Is Nothing OrElse op(0).Length > best(0).Length) Then best = op
                Next
                If best Is Nothing Then
                    Fail(r, "Оператор номера " & number & " не определён")
                Else
                    r.info.Add(New PhoneInfo With {.phone = digits, .name = best(1), .region = best(2)})
                End If
            End SyncLock
            Return r
        End Function

        Public Function send(project As String, number As String, text As String) As ResponseSend
            Dim r As New ResponseSend
            SyncLock FileLock
                Dim acc As Account = Open(r)
                If acc Is Nothing OrElse Not CheckNumber(number, r) Then Return r
                If If(project, "").Trim() <> acc.Project Then Return Fail(r, "Неверное имя проекта: " & project)
                If String.IsNullOrEmpty(text) Then Return Fail(r, "Текст сообщения пуст")
                Dim n As Integer = Parts(text)
                Dim cost As Double = Math.Round(acc.Price * n, 2)
                If acc.Balance < cost Then
                    Return Fail(r, "Недостаточно средств: баланс " & acc.Balance & ", стоимость " & cost)
                End If
                Try
                    SaveBalance(acc, Math.Round(acc.Balance - cost, 2))
                    Dim line As String = Now.ToString("yyyy-MM-dd HH:mm:ss") & vbTab & OnlyDigits(number) & vbTab &
                        text.Replace(vbCr, " ").Replace(vbLf, " ") & Environment.NewLine
                    File.AppendAllText(InFolder("MainSms.outbox.txt"), line, Encoding.UTF8)
                Catch ex As Exception
                    Return Fail(r, "Ошибка записи: " & ex.Message)
                End Try
                r.message = "Отправлено частей: " & n & ", стоимость " & cost
            End SyncLock
            Return r
        End Function

        ' Reads the account and checks project and key; on failure fills r and returns Nothing.
        Private Function Open(r As Response) As Account
            Dim acc As Account
            Try
                acc = Load()
            Catch ex As Exception
                Fail(r, "Ошибка файла счёта " & InFolder("MainSms.account") & ": " & ex.Message)
                Return Nothing
            End Try
            If myProject <> acc.Project OrElse myKey <> acc.Key Then
                Fail(r, "Неверное имя проекта или ключ")
                Return Nothing
            End If
            Return acc
        End Function

        Private Shared Function Load() As Account
            Dim path As String = InFolder("MainSms.account")
            If Not File.Exists(path) Then File.WriteAllText(path, DefaultAccount, New UTF8Encoding(True))
            Dim acc As New Account With {.Lines = File.ReadAllLines(path, Encoding.UTF8)}
            For Each raw As String In acc.Lines
                Dim line As String = raw.Trim()
                Dim eq As Integer = line.IndexOf("="c)
                If line.StartsWith("#") OrElse eq < 1 Then Continue For
                Dim value As String = line.Substring(eq + 1).Trim()
                Select Case line.Substring(0, eq).Trim().ToLowerInvariant()
                    Case "project" : acc.Project = value
                    Case "key" : acc.Key = value
                    Case "balance" : acc.Balance = ToNumber(value, "balance")
                    Case "price" : acc.Price = ToNumber(value, "price")
                    Case "operator"
                        Dim f As String() = value.Split(";"c)
                        Dim prefix As String = OnlyDigits(f(0))
                        If prefix <> "" Then
                            acc.Operators.Add(New String() {prefix, If(f.Length > 1, f(1).Trim(), ""), If(f.Length > 2, f(2).Trim(), "")})
                        End If
                End Select
            Next
            Return acc
        End Function

        ' Rewrites the file with the new balance line, keeping every other line as it was.
        Private Shared Sub SaveBalance(acc As Account, newBalance As Double)
            Dim lines As New List(Of String)(acc.Lines)
            Dim newLine As String = "balance=" & newBalance.ToString("0.##", CultureInfo.InvariantCulture)
            Dim i As Integer = lines.FindIndex(Function(s) s.Trim().ToLowerInvariant().StartsWith("balance") AndAlso s.Contains("="))
            If i >= 0 Then lines(i) = newLine Else lines.Add(newLine)
            File.WriteAllLines(InFolder("MainSms.account"), lines, New UTF8Encoding(True))
            acc.Balance = newBalance
        End Sub

        Private Shared Function ToNumber(value As String, name As String) As Double
            Dim d As Double
            If Not Double.TryParse(value.Replace(","c, "."c), NumberStyles.Float, CultureInfo.InvariantCulture, d) Then
                Throw New FormatException(name & "=" & value & " is not a number")
            End If
            Return d
        End Function

        ' A number is accepted with 10 to 15 digits and no characters but + - ( ) _ and spaces.
        Private Shared Function CheckNumber(number As String, r As Response) As Boolean
            Dim s As String = If(number, "")
            For Each c As Char In s
                If Not Char.IsDigit(c) AndAlso "+-()_ ".IndexOf(c) < 0 Then
                    Fail(r, "Неверный номер телефона: " & s)
                    Return False
                End If
            Next
            Dim n As Integer = OnlyDigits(s).Length
            If n < 10 OrElse n > 15 Then
                Fail(r, "Неверный номер телефона: " & s)
                Return False
            End If
            Return True
        End Function

        Private Shared Function OnlyDigits(s As String) As String
            Dim sb As New StringBuilder
            For Each c As Char In If(s, "")
                If c >= "0"c AndAlso c <= "9"c Then sb.Append(c)
            Next
            Return sb.ToString()
        End Function

        ' Message parts: 160 characters each for plain Latin (ASCII) text, 70 for any other.
        Private Shared Function Parts(text As String) As Integer
            Dim s As String = If(text, "")
            Dim perPart As Integer = 160
            For Each c As Char In s
                If AscW(c) > 127 Then perPart = 70 : Exit For
            Next
            Return Math.Max(1, CInt(Math.Ceiling(s.Length / perPart)))
        End Function

        Private Shared Function Fail(Of T As Response)(r As T, text As String) As T
            r.status = "error"
            r.message = text
            Return r
        End Function

        Private Shared Function InFolder(name As String) As String
            Return Path.Combine(Path.GetDirectoryName(GetType(Mainsms).Assembly.Location), name)
        End Function
    End Class

End Namespace
