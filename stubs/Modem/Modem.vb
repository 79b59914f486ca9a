' Stand-in for the USB GSM modem that ZenraVo sends SMS through (serial port, AT commands).
' It talks on its standard input and output; start.sh puts it behind a pseudo-terminal with socat,
' so the program opens it like a serial port (/dev/ttyUSB7). Nothing is sent anywhere: each
' message is appended to Modem.outbox.txt beside Modem.exe (or the file named by MODEM_OUTBOX):
'   yyyy-MM-dd HH:mm:ss <TAB> number <TAB> text
' Commands end with CR (CR LF or a lone LF also work); replies look like "\r\nOK\r\n".
'   AT, ATZ (reset), ATE0/ATE1 (echo off/on; on at power-on), ATI, AT+CPIN?, AT+CSQ, AT+CREG?,
'   AT+CMEE=<n>, AT+CSMP=<...>
'   AT+CMGF=0|1  0 = PDU mode (the power-on default), 1 = text mode; AT+CMGF?
'   AT+CSCS="GSM"|"IRA"|"UCS2"; AT+CSCS?  (in UCS2 text and number are hex of UTF-16BE)
'   AT+CMGS="<number>"[,<type>]  text mode only: prompt "> ", then the text ended by Ctrl-Z (0x1A)
'       -> "+CMGS: <ref>" and OK; ESC (0x1B) cancels -> OK. PDU mode, a number other than an
'       optional + and 4 to 20 digits, or a text over 160 characters (70 in UCS2) -> ERROR.
'   anything else -> ERROR.   MODEM_DELAY_MS (default 500) is how long one message takes to go.
Imports System.Collections.Generic
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

Module Modem
    Private Output As Stream
    Private Log As StreamWriter
    Private Echo As Boolean = True
    Private TextMode As Boolean = False
    Private Charset As String = "GSM"
    Private Number As String = ""
    Private MessageRef As Integer = 0
    Private ReadOnly Latin1 As Encoding = Encoding.GetEncoding(28591)

    Sub Main()
        Dim input As Stream = Console.OpenStandardInput()
        Output = Console.OpenStandardOutput()
        Log = New StreamWriter(Console.OpenStandardError()) With {.AutoFlush = True}
        Log.WriteLine(Now.ToString("HH:mm:ss") & " modem stand-in ready")
        Dim line As New List(Of Byte)          ' command being typed
        Dim text As List(Of Byte) = Nothing    ' message after the "> " prompt; Nothing = command state
        Dim lastCR As Boolean = False
        Dim buf(1023) As Byte
        Do
            Dim n As Integer = input.Read(buf, 0, buf.Length)
            If n <= 0 Then Exit Do
            For i As Integer = 0 To n - 1
                Dim b As Byte = buf(i)
                If text IsNot Nothing Then
                    Select Case b
                        Case &H1A : SendMessage(text.ToArray()) : text = Nothing
                        Case &H1B : Log.WriteLine("   cancelled") : Reply("OK") : text = Nothing
                        Case 13 : text.Add(10) : Write(vbCrLf & "> ")
                        Case 10 : If Not lastCR Then text.Add(10)
                        Case Else : text.Add(b) : If Echo Then Output.WriteByte(b)
                    End Select
                ElseIf b = 13 OrElse b = 10 Then
                    If b = 13 OrElse Not lastCR Then
                        If Echo Then Output.WriteByte(b)
                        Dim cmd As String = Latin1.GetString(line.ToArray()).Trim()
                        line.Clear()
                        If cmd <> "" AndAlso Execute(cmd) Then
                            text = New List(Of Byte)
                            Write(vbCrLf & "> ")
                        End If
                    End If
                ElseIf b = 8 Then
                    If line.Count > 0 Then line.RemoveAt(line.Count - 1)
                ElseIf b = &H1A OrElse b = &H1B Then
                    line.Clear()   ' the end of a message whose AT+CMGS was refused
                Else
                    line.Add(b)
                    If Echo Then Output.WriteByte(b)
                End If
                lastCR = (b = 13)
            Next
            Output.Flush()
        Loop
    End Sub

    ' Runs one command line; returns True when the "> " prompt for a message text must follow.
    Private Function Execute(cmd As String) As Boolean
        Log.WriteLine(Now.ToString("HH:mm:ss") & " << " & cmd)
        Dim u As String = cmd.ToUpperInvariant()
        If Not u.StartsWith("AT") Then Reply("ERROR") : Return False
        Dim c As String = u.Substring(2)
        If c = "" Then
            Reply("OK")
        ElseIf c = "Z" Then
            Echo = True : TextMode = False : Charset = "GSM"
            Reply("OK")
        ElseIf c = "E" OrElse c = "E0" OrElse c = "E1" Then
            Echo = (c = "E1")
            Reply("OK")
        ElseIf c = "I" Then
            Reply("ZenraVo USB modem stand-in", "OK")
        ElseIf c = "+CPIN?" Then
            Reply("+CPIN: READY", "OK")
        ElseIf c = "+CSQ" Then
            Reply("+CSQ: 20,99", "OK")
        ElseIf c = "+CREG?" Then
            Reply("+CREG: 0,1", "OK")
        ElseIf c.StartsWith("+CMEE=") OrElse c.StartsWith("+CSMP=") Then
            Reply("OK")
        ElseIf c = "+CMGF=0" OrElse c = "+CMGF=1" Then
            TextMode = (c = "+CMGF=1")
            Reply("OK")
        ElseIf c = "+CMGF?" Then
            Reply("+CMGF: " & If(TextMode, "1", "0"), "OK")
        ElseIf c = "+CSCS?" Then
            Reply("+CSCS: """ & Charset & """", "OK")
        ElseIf c.StartsWith("+CSCS=") Then
            Dim cs As String = c.Substring(6).Trim().Trim(""""c)
            If cs = "GSM" OrElse cs = "IRA" OrElse cs = "UCS2" Then
                Charset = cs
                Reply("OK")
            Else
                Reply("ERROR")
            End If
        ElseIf c.StartsWith("+CMGS=") Then
            Number = ParseNumber(cmd.Substring(8))
            If TextMode AndAlso Number IsNot Nothing Then Return True
            Log.WriteLine("   refused: " & If(TextMode, "bad number", "PDU mode (AT+CMGF=0)"))
            Reply("ERROR")
        Else
            Reply("ERROR")
        End If
        Return False
    End Function

    ' "<number>"[,<type>] -> the number, or Nothing unless it is an optional + and 4 to 20 digits.
    Private Function ParseNumber(arg As String) As String
        Dim s As String = arg.Split(","c)(0).Trim().Trim(""""c)
        If Charset = "UCS2" Then
            Dim decoded As String = FromUcs2Hex(s)
            If decoded IsNot Nothing AndAlso Regex.IsMatch(decoded, "^\+?[0-9]+$") Then s = decoded
        End If
        If Regex.IsMatch(s, "^\+?[0-9]{4,20}$") Then Return s
        Return Nothing
    End Function

    Private Sub SendMessage(raw As Byte())
        Dim msg As String
        Dim limit As Integer = 160
        If Charset = "UCS2" Then
            msg = FromUcs2Hex(Regex.Replace(Latin1.GetString(raw), "\s", ""))
            limit = 70
        Else
            Try
                msg = New UTF8Encoding(False, True).GetString(raw)
            Catch ex As DecoderFallbackException
                msg = Latin1.GetString(raw)
            End Try
        End If
        If msg Is Nothing OrElse msg.Length > limit Then
            Log.WriteLine("   refused: " & If(msg Is Nothing, "text is not UCS2 hex", "text longer than " & limit))
            Reply("ERROR")
            Return
        End If
        Dim delay As Integer
        If Not Integer.TryParse(Environment.GetEnvironmentVariable("MODEM_DELAY_MS"), delay) Then delay = 500
        Threading.Thread.Sleep(Math.Max(0, delay))
        Dim outbox As String = Environment.GetEnvironmentVariable("MODEM_OUTBOX")
        If String.IsNullOrEmpty(outbox) Then outbox = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Modem.outbox.txt")
        Try
            File.AppendAllText(outbox, Now.ToString("yyyy-MM-dd HH:mm:ss") & vbTab & Number & vbTab &
                               msg.Replace(vbCr, " ").Replace(vbLf, " ") & Environment.NewLine, Encoding.UTF8)
        Catch ex As Exception
            Log.WriteLine("   outbox: " & ex.Message)
            Reply("ERROR")
            Return
        End Try
        MessageRef = (MessageRef + 1) Mod 256
        Log.WriteLine("   sent to " & Number & ": " & msg)
        Reply("+CMGS: " & MessageRef, "OK")
    End Sub

    ' Hex of UTF-16BE ("041F0440" = "Пр") -> text; Nothing if it is not such hex.
    Private Function FromUcs2Hex(hex As String) As String
        If hex.Length = 0 OrElse hex.Length Mod 4 <> 0 OrElse Not Regex.IsMatch(hex, "^[0-9A-Fa-f]+$") Then Return Nothing
        Dim bytes(hex.Length \ 2 - 1) As Byte
        For i As Integer = 0 To bytes.Length - 1
            bytes(i) = Convert.ToByte(hex.Substring(i * 2, 2), 16)
        Next
        Return Encoding.BigEndianUnicode.GetString(bytes)
    End Function

    Private Sub Reply(ParamArray lines As String())
        For Each s As String In lines
            Write(vbCrLf & s & vbCrLf)
        Next
        Log.WriteLine("   >> " & String.Join(" ", lines))
    End Sub

    Private Sub Write(s As String)
        Dim bytes As Byte() = Latin1.GetBytes(s)
        Output.Write(bytes, 0, bytes.Length)
        Output.Flush()
    End Sub
End Module
