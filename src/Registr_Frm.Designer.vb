<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Registr_Frm
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Registr_Frm))
        Me.ОтправитьЗапрос_Кн = New System.Windows.Forms.Button
        Me.Табло = New System.Windows.Forms.Label
        Me.ЭлПочта_ТБ = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.НмрКвитанции_ТБ = New System.Windows.Forms.TextBox
        Me.TextPisma_TB = New System.Windows.Forms.TextBox
        Me.ObyazYslovie_Lbl = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.СписокДисков_ЛБ = New System.Windows.Forms.ListBox
        Me.ИмяПольз_ТБ = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.SiteLink = New System.Windows.Forms.LinkLabel
        Me.ДискПривязки_Л = New System.Windows.Forms.Label
        Me.ОбновитьСписокДисков_кн = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'ОтправитьЗапрос_Кн
        '
        Me.ОтправитьЗапрос_Кн.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ОтправитьЗапрос_Кн.Enabled = False
        Me.ОтправитьЗапрос_Кн.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ОтправитьЗапрос_Кн.Location = New System.Drawing.Point(12, 546)
        Me.ОтправитьЗапрос_Кн.Name = "ОтправитьЗапрос_Кн"
        Me.ОтправитьЗапрос_Кн.Size = New System.Drawing.Size(460, 28)
        Me.ОтправитьЗапрос_Кн.TabIndex = 0
        Me.ОтправитьЗапрос_Кн.Text = "Oтпpaвить заявку на зарегистрированную вepсию прoгрaммы"
        Me.ОтправитьЗапрос_Кн.UseVisualStyleBackColor = True
        '
        'Табло
        '
        Me.Табло.BackColor = System.Drawing.Color.Transparent
        Me.Табло.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Табло.Font = New System.Drawing.Font("Arial Narrow", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Табло.ForeColor = System.Drawing.Color.Black
        Me.Табло.Location = New System.Drawing.Point(12, 8)
        Me.Табло.Name = "Табло"
        Me.Табло.Size = New System.Drawing.Size(460, 135)
        Me.Табло.TabIndex = 375
        Me.Табло.Text = "Заявка на зарегистрированную версию программы"
        Me.Табло.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ЭлПочта_ТБ
        '
        Me.ЭлПочта_ТБ.Font = New System.Drawing.Font("Arial Narrow", 9.75!)
        Me.ЭлПочта_ТБ.ForeColor = System.Drawing.Color.Gray
        Me.ЭлПочта_ТБ.Location = New System.Drawing.Point(265, 465)
        Me.ЭлПочта_ТБ.Name = "ЭлПочта_ТБ"
        Me.ЭлПочта_ТБ.Size = New System.Drawing.Size(207, 22)
        Me.ЭлПочта_ТБ.TabIndex = 376
        Me.ЭлПочта_ТБ.Text = "Адрес электронной почты"
        Me.ЭлПочта_ТБ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial Narrow", 9.75!)
        Me.Label1.Location = New System.Drawing.Point(12, 455)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(248, 32)
        Me.Label1.TabIndex = 377
        Me.Label1.Text = "Оставьте, пожалуйста, адрес своей" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "электрон" & _
            "ной почты для обратной связи."
        '
        'НмрКвитанции_ТБ
        '
        Me.НмрКвитанции_ТБ.Font = New System.Drawing.Font("Arial Narrow", 9.75!)
        Me.НмрКвитанции_ТБ.ForeColor = System.Drawing.Color.Gray
        Me.НмрКвитанции_ТБ.Location = New System.Drawing.Point(265, 281)
        Me.НмрКвитанции_ТБ.Name = "НмрКвитанции_ТБ"
        Me.НмрКвитанции_ТБ.Size = New System.Drawing.Size(207, 22)
        Me.НмрКвитанции_ТБ.TabIndex = 378
        Me.НмрКвитанции_ТБ.Text = "Номер квитанции"
        Me.НмрКвитанции_ТБ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.НмрКвитанции_ТБ.Visible = False
        '
        'TextPisma_TB
        '
        Me.TextPisma_TB.Font = New System.Drawing.Font("Arial Narrow", 9.75!)
        Me.TextPisma_TB.Location = New System.Drawing.Point(12, 159)
        Me.TextPisma_TB.Multiline = True
        Me.TextPisma_TB.Name = "TextPisma_TB"
        Me.TextPisma_TB.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextPisma_TB.Size = New System.Drawing.Size(460, 116)
        Me.TextPisma_TB.TabIndex = 380
        Me.TextPisma_TB.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Прошу выслать мне зарегистрированную версию программы." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Про" & _
            "грамма оплачена."
        Me.TextPisma_TB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ObyazYslovie_Lbl
        '
        Me.ObyazYslovie_Lbl.AutoSize = True
        Me.ObyazYslovie_Lbl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ObyazYslovie_Lbl.ForeColor = System.Drawing.Color.Red
        Me.ObyazYslovie_Lbl.Location = New System.Drawing.Point(266, 528)
        Me.ObyazYslovie_Lbl.Name = "ObyazYslovie_Lbl"
        Me.ObyazYslovie_Lbl.Size = New System.Drawing.Size(206, 14)
        Me.ObyazYslovie_Lbl.TabIndex = 381
        Me.ObyazYslovie_Lbl.Text = "Все поля обязательны для заполнения"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial Narrow", 9.75!)
        Me.Label3.Location = New System.Drawing.Point(12, 357)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(250, 60)
        Me.Label3.TabIndex = 390
        Me.Label3.Text = "Выберите диск," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "к которому должен быть привязан" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "В" & _
            "аш экземпляр программы."
        '
        'СписокДисков_ЛБ
        '
        Me.СписокДисков_ЛБ.FormattingEnabled = True
        Me.СписокДисков_ЛБ.Items.AddRange(New Object() {"Список дисков"})
        Me.СписокДисков_ЛБ.Location = New System.Drawing.Point(265, 355)
        Me.СписокДисков_ЛБ.Name = "СписокДисков_ЛБ"
        Me.СписокДисков_ЛБ.Size = New System.Drawing.Size(207, 95)
        Me.СписокДисков_ЛБ.TabIndex = 384
        '
        'ИмяПольз_ТБ
        '
        Me.ИмяПольз_ТБ.Font = New System.Drawing.Font("Arial Narrow", 9.75!)
        Me.ИмяПольз_ТБ.ForeColor = System.Drawing.Color.Gray
        Me.ИмяПольз_ТБ.Location = New System.Drawing.Point(265, 501)
        Me.ИмяПольз_ТБ.Name = "ИмяПольз_ТБ"
        Me.ИмяПольз_ТБ.Size = New System.Drawing.Size(207, 22)
        Me.ИмяПольз_ТБ.TabIndex = 385
        Me.ИмяПольз_ТБ.Text = "Ваше имя"
        Me.ИмяПольз_ТБ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial Narrow", 9.75!)
        Me.Label4.Location = New System.Drawing.Point(12, 504)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(244, 32)
        Me.Label4.TabIndex = 386
        Me.Label4.Text = "Ваше имя (как к Вам обращаться)."
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial Narrow", 9.75!)
        Me.Label5.Location = New System.Drawing.Point(12, 334)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(250, 21)
        Me.Label5.TabIndex = 387
        Me.Label5.Text = "Выбранный Вами диск привязки:"
        '
        'SiteLink
        '
        Me.SiteLink.ActiveLinkColor = System.Drawing.Color.DarkOrange
        Me.SiteLink.AutoSize = True
        Me.SiteLink.BackColor = System.Drawing.Color.Transparent
        Me.SiteLink.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SiteLink.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.SiteLink.LinkColor = System.Drawing.Color.MediumBlue
        Me.SiteLink.Location = New System.Drawing.Point(351, 309)
        Me.SiteLink.Name = "SiteLink"
        Me.SiteLink.Size = New System.Drawing.Size(121, 14)
        Me.SiteLink.TabIndex = 451
        Me.SiteLink.TabStop = True
        Me.SiteLink.Text = "Об оплате программы"
        Me.SiteLink.VisitedLinkColor = System.Drawing.Color.DarkMagenta
        '
        'ДискПривязки_Л
        '
        Me.ДискПривязки_Л.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ДискПривязки_Л.ForeColor = System.Drawing.Color.Gray
        Me.ДискПривязки_Л.Location = New System.Drawing.Point(265, 334)
        Me.ДискПривязки_Л.Name = "ДискПривязки_Л"
        Me.ДискПривязки_Л.Size = New System.Drawing.Size(207, 21)
        Me.ДискПривязки_Л.TabIndex = 387
        Me.ДискПривязки_Л.Text = "Диск привязки не выбран"
        Me.ДискПривязки_Л.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ОбновитьСписокДисков_кн
        '
        Me.ОбновитьСписокДисков_кн.BackColor = System.Drawing.SystemColors.Control
        Me.ОбновитьСписокДисков_кн.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ОбновитьСписокДисков_кн.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ОбновитьСписокДисков_кн.Font = New System.Drawing.Font("Arial Narrow", 9.75!)
        Me.ОбновитьСписокДисков_кн.ForeColor = System.Drawing.Color.Black
        Me.ОбновитьСписокДисков_кн.Image = CType(resources.GetObject("ОбновитьСписокДисков_кн.Image"), System.Drawing.Image)
        Me.ОбновитьСписокДисков_кн.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ОбновитьСписокДисков_кн.Location = New System.Drawing.Point(12, 425)
        Me.ОбновитьСписокДисков_кн.Name = "ОбновитьСписокДисков_кн"
        Me.ОбновитьСписокДисков_кн.Size = New System.Drawing.Size(250, 25)
        Me.ОбновитьСписокДисков_кн.TabIndex = 452
        Me.ОбновитьСписокДисков_кн.Text = "Получить/обновить список дисков"
        Me.ОбновитьСписокДисков_кн.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ОбновитьСписокДисков_кн.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial Narrow", 9.75!)
        Me.Label2.Location = New System.Drawing.Point(12, 277)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label2.Size = New System.Drawing.Size(250, 49)
        Me.Label2.TabIndex = 453
        Me.Label2.Text = "Укажите № квитанции" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "или последние 4 цифры счёта" & _
            " или кошелька," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "с которого был выполнен платёж."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Visible = False
        '
        'Registr_Frm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(482, 595)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ОбновитьСписокДисков_кн)
        Me.Controls.Add(Me.SiteLink)
        Me.Controls.Add(Me.ДискПривязки_Л)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ИмяПольз_ТБ)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.СписокДисков_ЛБ)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ObyazYslovie_Lbl)
        Me.Controls.Add(Me.ЭлПочта_ТБ)
        Me.Controls.Add(Me.НмрКвитанции_ТБ)
        Me.Controls.Add(Me.TextPisma_TB)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Табло)
        Me.Controls.Add(Me.ОтправитьЗапрос_Кн)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(492, 624)
        Me.MinimumSize = New System.Drawing.Size(492, 624)
        Me.Name = "Registr_Frm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Peгиcтрaция"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents ОтправитьЗапрос_Кн As System.Windows.Forms.Button
    Private WithEvents Табло As System.Windows.Forms.Label
    Private WithEvents ЭлПочта_ТБ As System.Windows.Forms.TextBox
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents НмрКвитанции_ТБ As System.Windows.Forms.TextBox
    Private WithEvents TextPisma_TB As System.Windows.Forms.TextBox
    Private WithEvents ObyazYslovie_Lbl As System.Windows.Forms.Label
    Private WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents СписокДисков_ЛБ As System.Windows.Forms.ListBox
    Private WithEvents ИмяПольз_ТБ As System.Windows.Forms.TextBox
    Private WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents SiteLink As System.Windows.Forms.LinkLabel
    Private WithEvents ДискПривязки_Л As System.Windows.Forms.Label
    Friend WithEvents ОбновитьСписокДисков_кн As System.Windows.Forms.Button
    Private WithEvents Label2 As System.Windows.Forms.Label
End Class
