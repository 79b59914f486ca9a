' Settings-form handlers that push their values to other forms as they change. The USB-modem
' status icon on ФормА follows the back colour of Port_CB and the Модем_тчк checkbox. A draggable
' slider inside Лунка sets the shared Громкость field, which is applied to every player on PLRs.
' The drag only works when MouseDown has stored МУ_T before MouseMove reads it.
Imports System.Windows.Forms

Partial Public Class Настр
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A comma is swapped for a point and parsed in the invariant culture, so both are decimal separators.
    ''' For example, "0.5" and "10" give "5 с". Any text that fails to parse shows "????" instead of
    ''' raising.
    ''' </summary>
    Private Sub ПодсчётИнтервалаИзмерУровнейLR()
        Try
            ИнтИзмерУр_ТБ.Text = (Double.Parse(Replace(Int_LR_CB.Text, ",", "."), Globalization.CultureInfo.InvariantCulture) * Double.Parse(Отчётов_CB.Text)).ToString + " с"
        Catch ex As Exception
            ИнтИзмерУр_ТБ.Text = "????"
        End Try
    End Sub

    Private Sub Шрифт_кн_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Шрифт_кн.Click

        ' The dialog opens on the button's current font, so Cancel keeps it. The grid column font
        ' is reassigned either way.
        Font_Dial.Font = Шрифт_кн.Font
        If Font_Dial.ShowDialog = Windows.Forms.DialogResult.OK Then
            Шрифт_кн.Font = Font_Dial.Font
        End If

        Рстанции.Табл_Рстанции.Columns("Рстанция").DefaultCellStyle.Font = Шрифт_кн.Font

        Focuss.Focus()
    End Sub
    ''' <summary>
    ''' Port_CB's back colour acts as the modem state signal, so any colour change picks the icon
    ''' again.
    ''' </summary>
    Private Sub Port_CB_BackColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Port_CB.BackColorChanged
        При_изменении_состояния_USB_модема()

    End Sub
    Private Sub При_изменении_состояния_USB_модема()

        ' The icon comes from the colour's name text. For example, Color.Tomato gives "Color
        ' [Tomato]", which shows the red icon. Any colour whose name contains neither Green, Red
        ' nor Tomato keeps the black icon. When the box is unchecked, only the label is refreshed.
        If Модем_тчк.Checked Then
            ФормА.СостUSBмодема_lbl.Visible = True
            ФормА.СостUSBмодема_lbl.Image = My.Resources.USB_modem_black
            If Port_CB.BackColor.ToString.Contains("Green") Then
                ФормА.СостUSBмодема_lbl.Image = My.Resources.USB_modem_GREEN
            End If
            If Port_CB.BackColor.ToString.Contains("Tomato") Or Port_CB.BackColor.ToString.Contains("Red") Then
                ФормА.СостUSBмодема_lbl.Image = My.Resources.USB_modem_RED
            End If
        End If

        ФормА.СостUSBмодема_lbl.Refresh()
    End Sub

    Private Sub Модем_тчк_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Модем_тчк.CheckedChanged

        ' Visibility is set here because the helper only sets it to True and never hides the
        ' label.
        If Модем_тчк.Checked Then
            ФормА.СостUSBмодема_lbl.Visible = True
        Else
            ФормА.СостUSBмодема_lbl.Visible = False
        End If
        При_изменении_состояния_USB_модема()

        ПаузаМеждуСМС_нисп.Visible = Модем_тчк.Checked
        ПаузаМеждуСМС_lbl.Visible = Модем_тчк.Checked
        ПаузаМеждуСМС_lbl2.Visible = Модем_тчк.Checked

    End Sub

    ''' <summary>
    ''' Only a whole number from 0 to 255 is taken. Anything else, including empty text while it
    ''' is being typed, keeps the previous count.
    ''' </summary>
    Private Sub Проверок_Fn_за_1_цикл_опроса_CB_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Проверок_Fn_за_1_цикл_опроса_CB.TextChanged
        Dim Проверок As Byte
        If Byte.TryParse(Проверок_Fn_за_1_цикл_опроса_CB.Text, Проверок) Then ФормА.Max_Тиков_Fn = Проверок
    End Sub

    Private Sub Автопрослушка_на_каждой_нисп_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Автопрослушка_на_каждой_нисп.TextChanged
        ФормА.Автопрослушка_кн.Text = Автопрослушка_на_каждой_нисп.Text
    End Sub

    Private Sub Движок_гр_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Движок_гр.MouseDown

        ' Stores the grab point in the slider's own coordinates. MouseMove measures its drag
        ' offset against this point.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            МУ_T = e.Location.Y
        End If

    End Sub
    Public Sub Движок_гр_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Движок_гр.MouseMove

        ' e.Location is relative to the slider, which moves with the drag, so each move shifts it
        ' by the pointer's offset from the grab point.
        If e.Button = Windows.Forms.MouseButtons.Left Then

            Движок_гр.Top = Движок_гр.Top + (e.Location.Y - МУ_T)
            ' Clamps the slider inside the Лунка groove.
            If Движок_гр.Top < Лунка.Top Then Движок_гр.Top = Лунка.Top
            If Движок_гр.Top + Движок_гр.Height > Лунка.Top + Лунка.Height Then Движок_гр.Top = Лунка.Top + Лунка.Height - Движок_гр.Height

            Громкость = Лунка.Top + Лунка.Height - Движок_гр.Top - Движок_гр.Height
            Громкость_lbl.Text = Format(Громкость, "00")
            ' Only the label is capped. The players still receive the full value. For example,
            ' groove top 10, height 120, slider height 20 and slider top 10 give 10+120-10-20=100.
            If Громкость > 99 Then Громкость_lbl.Text = 99

            Громкость_всех_плееров()
        End If

    End Sub
    Private Sub Громкость_всех_плееров()

        ' The same value is written to all five players.
        PLRs.WMP_1.settings.volume = Громкость
        PLRs.WMP_2.settings.volume = Громкость
        PLRs.WMP_3.settings.volume = Громкость

        PLRs.WMP_F.settings.volume = Громкость
        PLRs.WMP_CH.settings.volume = Громкость

    End Sub

End Class
