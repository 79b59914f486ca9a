' A borderless settings form that the user can drag by any point on it, or through the mouse
' handlers for the form and for a label. When ЗащитаОтВыходаЗаЭкран_V is checked, the form is
' pulled back inside the primary screen's working area when the mouse is released. On load it
' fills InDevice_LB and OutDevice_LB with active Core Audio endpoints that match WinMM device
' names, and then reads the stored settings. When shown it refreshes ТС, selects the newest
' FnHwndList_Lb entry and applies the gateway checkbox state.
Partial Public Class Настр
    Inherits System.Windows.Forms.Form

#Region "Сетевые и Почтовые Аккаунты"

#End Region
    Private Shared Function FindWindowEx(ByVal parentHandle As IntPtr, ByVal childAfter As IntPtr, ByVal lclassName As String, ByVal windowTitle As String) As IntPtr
    End Function

#Region "Перетаскиваем не форму за скрытым трейм "
    Private Const WM_NCHITTEST As Integer = &H84
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        If m.Msg = WM_NCHITTEST Then ' позваляет перемешать за границы формы 
            ' Answering every hit test with HTCAPTION makes Windows treat the whole window as its
            ' title bar, so the borderless form can be dragged from any point.
            m.Result = New IntPtr(HTCAPTION)
        Else
            ' All other messages go to the base class, so painting, input and closing still work.
            MyBase.WndProc(m)
        End If
    End Sub
    ''' <summary>
    ''' Stores where the pointer sits inside the label when it is pressed, and Lbl_MouseMove uses
    ''' that offset.
    ''' </summary>
    Private Sub Lbl_MouseDown(sender As Object, e As MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            BarX = e.X
            BarY = e.Y
        End If
    End Sub
    Private Sub Настр_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Moving = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub
    ''' <summary>
    ''' The label moves with the form, so e.X stays relative to the same grab point; pressing at
    ''' X=10 and then reporting X=15 shifts Left by 5.
    ''' </summary>
    Private Sub Lbl_MouseMove(sender As Object, e As MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Top = (Me.Top + e.Y) - BarY
            Me.Left = (Me.Left + e.X) - BarX
        End If
    End Sub

    ''' <summary>
    ''' Works only between a left press and a left release, which set and clear Moving; with
    ''' MouseDownX=20 and e.X=27 the form moves 7 pixels right.
    ''' </summary>
    Private Sub Настр_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        If Moving Then
            Dim newpoint As Point = New Point
            newpoint.X = Me.Location.X + (e.X - MouseDownX)
            newpoint.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = newpoint
        End If
    End Sub
    ''' <summary>
    ''' Clamps against the primary screen's working area; with height 1040 and a form 300 tall, Top
    ''' 900 becomes 740. The bottom and right checks run last, so a form larger than the area ends
    ''' up with a negative Top or Left.
    ''' </summary>
    Private Sub lbl_MouseUp(sender As Object, e As MouseEventArgs)
        If ЗащитаОтВыходаЗаЭкран_V.Checked = True Then
            If Me.Left < 0 Then Me.Left = 0
            If Me.Top < 0 Then Me.Top = 0
            If Me.Top > My.Computer.Screen.WorkingArea.Height - Me.Height Then ' позваляет эвакуироват форму при обновлении расширения если скажем было 2560 стало 1920 чтоб форма осталась на мониторе а не ушла за экран .
                Me.Top = My.Computer.Screen.WorkingArea.Height - Me.Height
            End If
            If Me.Left > My.Computer.Screen.WorkingArea.Width - Me.Width Then
                Me.Left = My.Computer.Screen.WorkingArea.Width - Me.Width
            End If
        End If
    End Sub
    ''' <summary>
    ''' Only a left release clears Moving, but the clamp below runs on a release of any button.
    ''' </summary>
    Private Sub Настр_MouseUp(sender As Object, e As MouseEventArgs) Handles Me.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Moving = False
        End If
        If ЗащитаОтВыходаЗаЭкран_V.Checked = True Then
            If Me.Left < 0 Then Me.Left = 0
            If Me.Top < 0 Then Me.Top = 0
            If Me.Top > My.Computer.Screen.WorkingArea.Height - Me.Height Then ' позваляет эвакуироват форму при обновлении расширения если скажем было 2560 стало 1920 чтоб форма осталась на мониторе а не ушла за экран .
                Me.Top = My.Computer.Screen.WorkingArea.Height - Me.Height
            End If
            If Me.Left > My.Computer.Screen.WorkingArea.Width - Me.Width Then
                Me.Left = My.Computer.Screen.WorkingArea.Width - Me.Width
            End If
        End If
    End Sub

#End Region

#Region "Здесь мы будем знакомится с устройствами вывода и ввода звука."
    ''' <summary>
    ''' Both device lists are filled before NastrFromINI runs.
    ''' </summary>
    Private Sub Настр_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ПолучаемНазванияВХОДныхЗвукУстройств()
        ПолучаемНазванияВЫХОДныхЗвукУстройств()
        Tablo.Text = ""
        Tablo.ForeColor = Color.Black 'Black
        NastrFromINI()
    End Sub
    Private Sub ОбновитьВХустрва_кн_Click(sender As Object, e As EventArgs) Handles ОбновитьВХустрва_кн.Click
        ПолучаемНазванияВХОДныхЗвукУстройств()
        PLRs.PlaySound2("Pic", "Wait")
        Focus_Out()
    End Sub
    Private Sub ОбновитьВЫХустрва_кн_Click(sender As Object, e As EventArgs) Handles ОбновитьВЫХустрва_кн.Click
        ПолучаемНазванияВЫХОДныхЗвукУстройств()
        PLRs.PlaySound2("Pic", "Wait")
        Focus_Out()
    End Sub
    ''' <summary>
    ''' Each WaveIn product name is passed to УстрваIN, which adds at most one matching endpoint per
    ''' name. With no devices the list is only cleared, and two WaveIn devices that match the same
    ''' endpoint add it twice.
    ''' </summary>
    Private Sub ПолучаемНазванияВХОДныхЗвукУстройств()
        Dim Количество_Устройств As Integer =
        NAudio.Wave.WaveIn.DeviceCount
        Dim waveInDevice As Integer
        waveInDevice = 0
        InDevice_LB.Items.Clear()
        While waveInDevice < Количество_Устройств
            Dim deviceInfo =
                NAudio.Wave.WaveIn.GetCapabilities(waveInDevice)
            УстрваIN(deviceInfo.ProductName)
            waveInDevice += 1
        End While
    End Sub
    Private Sub ПолучаемНазванияВЫХОДныхЗвукУстройств()
        Dim Количество_Устройств As Integer =
            NAudio.Wave.WaveOut.DeviceCount
        Dim waveOutDevice As Integer
        waveOutDevice = 0
        Dim Совместимые As String
        While waveOutDevice < Количество_Устройств
            Dim deviceInfo =
                NAudio.Wave.WaveOut.GetCapabilities(waveOutDevice)
            waveOutDevice += 1
        End While
        ' Only playback endpoints are listed.
        Dim enumerator As New NAudio.CoreAudioApi.MMDeviceEnumerator
        Dim OutputDevices As NAudio.CoreAudioApi.MMDeviceCollection =
            enumerator.EnumerateAudioEndPoints(NAudio.CoreAudioApi.DataFlow.Render,
                                               NAudio.CoreAudioApi.DeviceState.Active)
        OutDevice_LB.Items.Clear()
        OutDevice_LB.SelectedItems.Clear()
        ' Every active render endpoint is tested against every WaveOut product name, with no early
        ' exit. An endpoint whose text contains two of those names is added twice, and the sound
        ' plays on each match. The items added are the MMDevice objects, not strings.
        For i = 0 To OutputDevices.Count - 1
            Совместимые = OutputDevices(i).ToString
            For waveOutDevice = 0 To Количество_Устройств - 1
                Dim deviceInfo = NAudio.Wave.WaveOut.GetCapabilities(waveOutDevice)
                If Совместимые.Contains(deviceInfo.ProductName) Then
                    OutDevice_LB.Items.Add(OutputDevices(i))
                    PLRs.PlaySound2("Pic", "Wait")
                End If
            Next
        Next

    End Sub ' только готовые активные 
    ''' <summary>
    ''' Builds a new enumerator on each call and adds the text of the first active capture endpoint
    ''' that contains the given name. A name that matches nothing adds nothing.
    ''' </summary>
    Private Sub УстрваIN(Устрво As String)
        Dim enumerator As New NAudio.CoreAudioApi.MMDeviceEnumerator
        Dim InputDevices As NAudio.CoreAudioApi.MMDeviceCollection =
            enumerator.EnumerateAudioEndPoints(NAudio.CoreAudioApi.DataFlow.Capture,
                                               NAudio.CoreAudioApi.DeviceState.Active)
        Dim Совместимые As String
        For i = 0 To InputDevices.Count - 1
            Совместимые = InputDevices(i).ToString
            If Совместимые.Contains(Устрво) Then
                InDevice_LB.Items.Add(Совместимые)
                PLRs.PlaySound2("Pic", "Wait")
                Exit Sub
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same matching as УстрваIN for render endpoints, except that the endpoint text is trimmed
    ''' before the check and before it is stored.
    ''' </summary>
    Private Sub УстрваOUT(Устрво As String)
        Dim enumerator As New NAudio.CoreAudioApi.MMDeviceEnumerator
        Dim OutputDevices As NAudio.CoreAudioApi.MMDeviceCollection =
            enumerator.EnumerateAudioEndPoints(NAudio.CoreAudioApi.DataFlow.Render,
                                               NAudio.CoreAudioApi.DeviceState.Active)
        Dim Совместимые As String
        For i = 0 To OutputDevices.Count - 1
            Совместимые = OutputDevices(i).ToString
            Совместимые = Trim(Совместимые)
            If Совместимые.Contains(Устрво) Then
                OutDevice_LB.Items.Add(Совместимые)
                PLRs.PlaySound2("Pic", "Wait")
                Exit Sub
            End If
        Next
    End Sub
#End Region ' только готовые активные 

    Private Sub Настр_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ТС.ОбновитьСМС()
        ТС.ОбновитьEM()
        Tablo1.Text = ""
        ' Selects the last entry only when the list has items.
        If FnHwndList_Lb.Items.Count > 0 Then
            FnHwndList_Lb.SelectedIndex = FnHwndList_Lb.Items.Count - 1
        End If
        Шлюз_тчк_CheckedChanged(sender, e)

        ' Four spaces go into both focus fields before Focus_Out is called.
        Focuss.Text = "    " : FnFocuss.Text = "    " : Focus_Out()
    End Sub
End Class
