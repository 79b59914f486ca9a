Partial Class Настр
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Настр))
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Label35.Visible = False
        Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Label2.ForeColor = System.Drawing.Color.LightGray
        Label2.Location = New System.Drawing.Point(216, 439)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(222, 34)
        Label2.TabIndex = 511
        Label2.Text = "16:00 Контроль картинки ведётся  Контроль Fn ведётся!"
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label2.Visible = False
        '
        'СМСотчётОК_V
        '
        СМСотчётОК_V.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        СМСотчётОК_V.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        СМСотчётОК_V.ForeColor = System.Drawing.Color.LightGray
        СМСотчётОК_V.Location = New System.Drawing.Point(468, 447)
        СМСотчётОК_V.Name = "СМСотчётОК_V"
        СМСотчётОК_V.Size = New System.Drawing.Size(209, 22)
        СМСотчётОК_V.TabIndex = 509
        СМСотчётОК_V.Text = "о работоспособности программы"
        СМСотчётОК_V.UseCompatibleTextRendering = True
        СМСотчётОК_V.UseVisualStyleBackColor = True
        СМСотчётОК_V.Visible = False
        '
        'GroupBox1
        '
        GroupBox1.Controls.Add(Full_CMC_T4k)
        GroupBox1.Controls.Add(Short_CMC_T4k)
        GroupBox1.Controls.Add(СМСотчётОК_СВ)
        GroupBox1.ForeColor = System.Drawing.Color.LightGray
        GroupBox1.Location = New System.Drawing.Point(1, 428)
        GroupBox1.Name = "GroupBox1"
        GroupBox1.Size = New System.Drawing.Size(679, 74)
        GroupBox1.TabIndex = 513
        GroupBox1.TabStop = False
        GroupBox1.Visible = False
        '
        'Full_CMC_T4k
        '
        Full_CMC_T4k.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Full_CMC_T4k.Font = New System.Drawing.Font("Arial", 9.75!)
        Full_CMC_T4k.ForeColor = System.Drawing.Color.LightGray
        Full_CMC_T4k.Location = New System.Drawing.Point(2, 18)
        Full_CMC_T4k.Name = "Full_CMC_T4k"
        Full_CMC_T4k.Size = New System.Drawing.Size(191, 20)
        Full_CMC_T4k.TabIndex = 504
        Full_CMC_T4k.Text = "Полное   СМС-сообщение"
        Full_CMC_T4k.UseVisualStyleBackColor = True
        Full_CMC_T4k.Visible = False
        '
        'Short_CMC_T4k
        '
        Short_CMC_T4k.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Short_CMC_T4k.Checked = True
        Short_CMC_T4k.Font = New System.Drawing.Font("Arial", 9.75!)
        Short_CMC_T4k.ForeColor = System.Drawing.Color.LightGray
        Short_CMC_T4k.Location = New System.Drawing.Point(2, 49)
        Short_CMC_T4k.Name = "Short_CMC_T4k"
        Short_CMC_T4k.Size = New System.Drawing.Size(191, 20)
        Short_CMC_T4k.TabIndex = 505
        Short_CMC_T4k.TabStop = True
        Short_CMC_T4k.Text = "Короткое СМС-сообщение"
        Short_CMC_T4k.UseVisualStyleBackColor = True
        Short_CMC_T4k.Visible = False
        '
        'СМСотчётОК_СВ
        '
        СМСотчётОК_СВ.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        СМСотчётОК_СВ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        СМСотчётОК_СВ.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        СМСотчётОК_СВ.ForeColor = System.Drawing.Color.LightGray
        СМСотчётОК_СВ.FormattingEnabled = True
        СМСотчётОК_СВ.Items.AddRange(New Object() {"каждые  20 минут", "каждые  30 минут", "каждый  час", "каждые  2 часа", "каждые  4 часа", "каждые  8 часов", "каждые  12 часов"})
        СМСотчётОК_СВ.Location = New System.Drawing.Point(466, 48)
        СМСотчётОК_СВ.MaxDropDownItems = 7
        СМСотчётОК_СВ.Name = "СМСотчётОК_СВ"
        СМСотчётОК_СВ.Size = New System.Drawing.Size(209, 24)
        СМСотчётОК_СВ.TabIndex = 510
        СМСотчётОК_СВ.Text = "каждый  час"
        СМСотчётОК_СВ.Visible = False
        '
        'Модем_тчк
        '
        Модем_тчк.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Модем_тчк.Checked = True
        Модем_тчк.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Модем_тчк.ForeColor = System.Drawing.Color.LightGray
        Модем_тчк.Location = New System.Drawing.Point(354, 313)
        Модем_тчк.Name = "Модем_тчк"
        Модем_тчк.Size = New System.Drawing.Size(86, 20)
        Модем_тчк.TabIndex = 504
        Модем_тчк.TabStop = True
        Модем_тчк.Text = "USB-модем"
        Модем_тчк.UseVisualStyleBackColor = True
        '
        'Шлюз_тчк
        '
        Шлюз_тчк.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Шлюз_тчк.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Шлюз_тчк.ForeColor = System.Drawing.Color.LightGray
        Шлюз_тчк.Location = New System.Drawing.Point(354, 291)
        Шлюз_тчк.Name = "Шлюз_тчк"
        Шлюз_тчк.Size = New System.Drawing.Size(86, 20)
        Шлюз_тчк.TabIndex = 503
        Шлюз_тчк.Text = "СМС-шлюз"
        Шлюз_тчк.UseVisualStyleBackColor = True
        '
        'СМСбаланс_V
        '
        СМСбаланс_V.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        СМСбаланс_V.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        СМСбаланс_V.ForeColor = System.Drawing.Color.LightGray
        СМСбаланс_V.Location = New System.Drawing.Point(467, 363)
        СМСбаланс_V.Name = "СМСбаланс_V"
        СМСбаланс_V.Size = New System.Drawing.Size(210, 22)
        СМСбаланс_V.TabIndex = 502
        СМСбаланс_V.Text = "о необх-ти пополнить баланс"
        СМСбаланс_V.UseCompatibleTextRendering = True
        СМСбаланс_V.UseVisualStyleBackColor = True
        '
        'СМСнетЗВ_V
        '
        СМСнетЗВ_V.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        СМСнетЗВ_V.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        СМСнетЗВ_V.ForeColor = System.Drawing.Color.LightGray
        СМСнетЗВ_V.Location = New System.Drawing.Point(467, 304)
        СМСнетЗВ_V.Name = "СМСнетЗВ_V"
        СМСнетЗВ_V.Size = New System.Drawing.Size(210, 22)
        СМСнетЗВ_V.TabIndex = 501
        СМСнетЗВ_V.Text = "если нет ЗВУКА"
        СМСнетЗВ_V.UseCompatibleTextRendering = True
        СМСнетЗВ_V.UseVisualStyleBackColor = True
        '
        'СМСвосстFn_V
        '
        СМСвосстFn_V.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        СМСвосстFn_V.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        СМСвосстFn_V.ForeColor = System.Drawing.Color.LightGray
        СМСвосстFn_V.Location = New System.Drawing.Point(467, 323)
        СМСвосстFn_V.Name = "СМСвосстFn_V"
        СМСвосстFn_V.Size = New System.Drawing.Size(210, 22)
        СМСвосстFn_V.TabIndex = 500
        СМСвосстFn_V.Text = "о восстановлении Fn"
        СМСвосстFn_V.UseCompatibleTextRendering = True
        СМСвосстFn_V.UseVisualStyleBackColor = True
        '
        'СМСнетFn_V
        '
        СМСнетFn_V.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        СМСнетFn_V.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        СМСнетFn_V.ForeColor = System.Drawing.Color.LightGray
        СМСнетFn_V.Location = New System.Drawing.Point(467, 285)
        СМСнетFn_V.Name = "СМСнетFn_V"
        СМСнетFn_V.Size = New System.Drawing.Size(210, 22)
        СМСнетFn_V.TabIndex = 499
        СМСнетFn_V.Text = "если нет Fn"
        СМСнетFn_V.UseCompatibleTextRendering = True
        СМСнетFn_V.UseVisualStyleBackColor = True
        '
        'КлючПроекта_ТБ
        '
        КлючПроекта_ТБ.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        КлючПроекта_ТБ.BorderStyle = System.Windows.Forms.BorderStyle.None
        КлючПроекта_ТБ.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        КлючПроекта_ТБ.ForeColor = System.Drawing.Color.Gray
        КлючПроекта_ТБ.Location = New System.Drawing.Point(327, 340)
        КлючПроекта_ТБ.Name = "КлючПроекта_ТБ"
        КлючПроекта_ТБ.Size = New System.Drawing.Size(136, 15)
        КлючПроекта_ТБ.TabIndex = 495
        КлючПроекта_ТБ.Text = "КлючПроекта"
        '
        'Проект_ТБ
        '
        Проект_ТБ.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Проект_ТБ.BorderStyle = System.Windows.Forms.BorderStyle.None
        Проект_ТБ.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Проект_ТБ.ForeColor = System.Drawing.Color.Gray
        Проект_ТБ.Location = New System.Drawing.Point(64, 340)
        Проект_ТБ.Name = "Проект_ТБ"
        Проект_ТБ.Size = New System.Drawing.Size(136, 15)
        Проект_ТБ.TabIndex = 494
        Проект_ТБ.Text = "НазваниеПроекта"
        '
        'КлючПроекта_Л
        '
        КлючПроекта_Л.AutoSize = True
        КлючПроекта_Л.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        КлючПроекта_Л.ForeColor = System.Drawing.Color.Gray
        КлючПроекта_Л.Location = New System.Drawing.Point(228, 340)
        КлючПроекта_Л.Name = "КлючПроекта_Л"
        КлючПроекта_Л.Size = New System.Drawing.Size(78, 16)
        КлючПроекта_Л.TabIndex = 493
        КлючПроекта_Л.Text = "Ключ проекта"
        КлючПроекта_Л.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Проект_Л
        '
        Проект_Л.AutoSize = True
        Проект_Л.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Проект_Л.ForeColor = System.Drawing.Color.Gray
        Проект_Л.Location = New System.Drawing.Point(9, 340)
        Проект_Л.Name = "Проект_Л"
        Проект_Л.Size = New System.Drawing.Size(45, 16)
        Проект_Л.TabIndex = 492
        Проект_Л.Text = "Проект"
        Проект_Л.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'СМС_По_Нисп
        '
        СМС_По_Нисп.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        СМС_По_Нисп.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        СМС_По_Нисп.ForeColor = System.Drawing.Color.LightGray
        СМС_По_Нисп.FormattingEnabled = True
        СМС_По_Нисп.Items.AddRange(New Object() {"0", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24"})
        СМС_По_Нисп.Location = New System.Drawing.Point(354, 363)
        СМС_По_Нисп.Name = "СМС_По_Нисп"
        СМС_По_Нисп.Size = New System.Drawing.Size(53, 21)
        СМС_По_Нисп.TabIndex = 464
        СМС_По_Нисп.Text = "22"
        '
        'СМС_С_Нисп
        '
        СМС_С_Нисп.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        СМС_С_Нисп.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        СМС_С_Нисп.ForeColor = System.Drawing.Color.LightGray
        СМС_С_Нисп.FormattingEnabled = True
        СМС_С_Нисп.Items.AddRange(New Object() {"0", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
        СМС_С_Нисп.Location = New System.Drawing.Point(260, 363)
        СМС_С_Нисп.Name = "СМС_С_Нисп"
        СМС_С_Нисп.Size = New System.Drawing.Size(53, 21)
        СМС_С_Нисп.TabIndex = 463
        СМС_С_Нисп.Text = "8"
        '
        'Label7
        '
        Label7.AutoSize = True
        Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Label7.ForeColor = System.Drawing.Color.LightGray
        Label7.Location = New System.Drawing.Point(6, 365)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(446, 16)
        Label7.TabIndex = 462
        Label7.Text = "Отправлять СМС-уведомления только с                     до                часов"
        Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'СМСвосстЗВ_V
        '
        СМСвосстЗВ_V.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        СМСвосстЗВ_V.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        СМСвосстЗВ_V.ForeColor = System.Drawing.Color.LightGray
        СМСвосстЗВ_V.Location = New System.Drawing.Point(467, 342)
        СМСвосстЗВ_V.Name = "СМСвосстЗВ_V"
        СМСвосстЗВ_V.Size = New System.Drawing.Size(210, 22)
        СМСвосстЗВ_V.TabIndex = 461
        СМСвосстЗВ_V.Text = "о восстановлении ЗВУКА"
        СМСвосстЗВ_V.UseCompatibleTextRendering = True
        СМСвосстЗВ_V.UseVisualStyleBackColor = True
        '
        'Баланс_Л
        '
        Баланс_Л.AutoSize = True
        Баланс_Л.Cursor = System.Windows.Forms.Cursors.Hand
        Баланс_Л.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Баланс_Л.ForeColor = System.Drawing.Color.LightGray
        Баланс_Л.Location = New System.Drawing.Point(97, 5)
        Баланс_Л.Name = "Баланс_Л"
        Баланс_Л.Size = New System.Drawing.Size(20, 16)
        Баланс_Л.TabIndex = 450
        Баланс_Л.Text = "00"
        Баланс_Л.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Руб_Л
        '
        Руб_Л.AutoSize = True
        Руб_Л.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Руб_Л.ForeColor = System.Drawing.Color.LightGray
        Руб_Л.Location = New System.Drawing.Point(138, 6)
        Руб_Л.Name = "Руб_Л"
        Руб_Л.Size = New System.Drawing.Size(29, 16)
        Руб_Л.TabIndex = 455
        Руб_Л.Text = "руб."
        Руб_Л.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tabl_СМС
        '
        Tabl_СМС.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Menu
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Tabl_СМС.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Tabl_СМС.ColumnHeadersHeight = 24
        Tabl_СМС.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Tabl_СМС.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Nтелефона, Получатель, V, ОператорСС, Регион, Стоимость})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Info
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Tabl_СМС.DefaultCellStyle = DataGridViewCellStyle1
        Tabl_СМС.GridColor = System.Drawing.SystemColors.AppWorkspace
        Tabl_СМС.Location = New System.Drawing.Point(0, 134)
        Tabl_СМС.Name = "Tabl_СМС"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Tabl_СМС.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Tabl_СМС.RowHeadersVisible = False
        Tabl_СМС.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Tabl_СМС.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Tabl_СМС.Size = New System.Drawing.Size(680, 126)
        Tabl_СМС.TabIndex = 447
        '
        'Nтелефона
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Info
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle3.Format = "T"
        DataGridViewCellStyle3.NullValue = Nothing
        Nтелефона.DefaultCellStyle = DataGridViewCellStyle3
        Nтелефона.HeaderText = "№ телефона"
        Nтелефона.MaxInputLength = 12
        Nтелефона.MinimumWidth = 100
        Nтелефона.Name = "Nтелефона"
        Nтелефона.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Получатель
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Info
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Получатель.DefaultCellStyle = DataGridViewCellStyle4
        Получатель.HeaderText = "Имя получателя"
        Получатель.MaxInputLength = 20
        Получатель.MinimumWidth = 172
        Получатель.Name = "Получатель"
        Получатель.Width = 172
        '
        'V
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Info
        DataGridViewCellStyle5.NullValue = CType(False, Object)
        V.DefaultCellStyle = DataGridViewCellStyle5
        V.HeaderText = ""
        V.MinimumWidth = 22
        V.Name = "V"
        V.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        V.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        V.ToolTipText = "Отправлять ли СМС этому получателю"
        V.Width = 22
        '
        'ОператорСС
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Info
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        ОператорСС.DefaultCellStyle = DataGridViewCellStyle6
        ОператорСС.HeaderText = "Оператор СС"
        ОператорСС.MaxInputLength = 90
        ОператорСС.MinimumWidth = 168
        ОператорСС.Name = "ОператорСС"
        ОператорСС.ReadOnly = True
        ОператорСС.Width = 168
        '
        'Регион
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Info
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Регион.DefaultCellStyle = DataGridViewCellStyle7
        Регион.HeaderText = "Регион"
        Регион.MaxInputLength = 90
        Регион.MinimumWidth = 150
        Регион.Name = "Регион"
        Регион.ReadOnly = True
        Регион.Width = 150
        '
        'Стоимость
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Info
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Стоимость.DefaultCellStyle = DataGridViewCellStyle8
        Стоимость.HeaderText = " р."
        Стоимость.MaxInputLength = 20
        Стоимость.MinimumWidth = 49
        Стоимость.Name = "Стоимость"
        Стоимость.ReadOnly = True
        Стоимость.ToolTipText = "Стоимоcть одной СМС данному оператору, руб."
        Стоимость.Width = 49
        '
        'ТекстСМС_ТБ
        '
        ТекстСМС_ТБ.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        ТекстСМС_ТБ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        ТекстСМС_ТБ.Font = New System.Drawing.Font("Arial Narrow", 11.25!)
        ТекстСМС_ТБ.ForeColor = System.Drawing.Color.Gray
        ТекстСМС_ТБ.Location = New System.Drawing.Point(6, 291)
        ТекстСМС_ТБ.Multiline = True
        ТекстСМС_ТБ.Name = "ТекстСМС_ТБ"
        ТекстСМС_ТБ.Size = New System.Drawing.Size(343, 42)
        ТекстСМС_ТБ.TabIndex = 452
        ТекстСМС_ТБ.Text = "Текст сообщения для отправки СМС вручную"
        ТекстСМС_ТБ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Знаков_Л
        '
        Знаков_Л.Cursor = System.Windows.Forms.Cursors.Hand
        Знаков_Л.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Знаков_Л.ForeColor = System.Drawing.Color.LightGray
        Знаков_Л.Location = New System.Drawing.Point(140, 266)
        Знаков_Л.Name = "Знаков_Л"
        Знаков_Л.Size = New System.Drawing.Size(69, 23)
        Знаков_Л.TabIndex = 451
        Знаков_Л.Text = "00/70"
        Знаков_Л.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ТекущийБаланс_Л
        '
        ТекущийБаланс_Л.AutoSize = True
        ТекущийБаланс_Л.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        ТекущийБаланс_Л.ForeColor = System.Drawing.Color.LightGray
        ТекущийБаланс_Л.Location = New System.Drawing.Point(0, 5)
        ТекущийБаланс_Л.Name = "ТекущийБаланс_Л"
        ТекущийБаланс_Л.Size = New System.Drawing.Size(91, 16)
        ТекущийБаланс_Л.TabIndex = 449
        ТекущийБаланс_Л.Text = "Текущий баланс"
        ТекущийБаланс_Л.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Табло_СМС
        '
        Табло_СМС.Cursor = System.Windows.Forms.Cursors.Hand
        Табло_СМС.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Табло_СМС.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Табло_СМС.Location = New System.Drawing.Point(3, 30)
        Табло_СМС.Name = "Табло_СМС"
        Табло_СМС.Size = New System.Drawing.Size(674, 100)
        Табло_СМС.TabIndex = 446
        Табло_СМС.Text = "Табло" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "5" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "6"
        Табло_СМС.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Label17.AutoSize = True
        Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Label17.ForeColor = System.Drawing.Color.LightGray
        Label17.Location = New System.Drawing.Point(467, 269)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(180, 13)
        Label17.TabIndex = 460
        Label17.Text = "ОТПРАВЛЯТЬ СМС-уведомления:"
        Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'СброситьЦветаСМС_Кн
        '
        СброситьЦветаСМС_Кн.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        СброситьЦветаСМС_Кн.BackgroundImage = CType(resources.GetObject("СброситьЦветаСМС_Кн.BackgroundImage"), System.Drawing.Image)
        СброситьЦветаСМС_Кн.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        СброситьЦветаСМС_Кн.Cursor = System.Windows.Forms.Cursors.Hand
        СброситьЦветаСМС_Кн.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        СброситьЦветаСМС_Кн.Font = New System.Drawing.Font("Arial Narrow", 9.75!)
        СброситьЦветаСМС_Кн.ForeColor = System.Drawing.Color.LightYellow
        СброситьЦветаСМС_Кн.Image = CType(resources.GetObject("СброситьЦветаСМС_Кн.Image"), System.Drawing.Image)
        СброситьЦветаСМС_Кн.Location = New System.Drawing.Point(229, 264)
        СброситьЦветаСМС_Кн.Name = "СброситьЦветаСМС_Кн"
        СброситьЦветаСМС_Кн.Size = New System.Drawing.Size(120, 24)
        СброситьЦветаСМС_Кн.TabIndex = 465
        СброситьЦветаСМС_Кн.Text = "Сбросить цвета"
        СброситьЦветаСМС_Кн.UseVisualStyleBackColor = False
        '
        'ClearTableСМС_Bttn
        '
        ClearTableСМС_Bttn.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        ClearTableСМС_Bttn.BackgroundImage = CType(resources.GetObject("ClearTableСМС_Bttn.BackgroundImage"), System.Drawing.Image)
        ClearTableСМС_Bttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        ClearTableСМС_Bttn.Cursor = System.Windows.Forms.Cursors.Hand
        ClearTableСМС_Bttn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        ClearTableСМС_Bttn.Font = New System.Drawing.Font("Arial Narrow", 9.75!)
        ClearTableСМС_Bttn.ForeColor = System.Drawing.Color.Tomato
        ClearTableСМС_Bttn.Image = CType(resources.GetObject("ClearTableСМС_Bttn.Image"), System.Drawing.Image)
        ClearTableСМС_Bttn.Location = New System.Drawing.Point(6, 264)
        ClearTableСМС_Bttn.Name = "ClearTableСМС_Bttn"
        ClearTableСМС_Bttn.Size = New System.Drawing.Size(114, 24)
        ClearTableСМС_Bttn.TabIndex = 454
        ClearTableСМС_Bttn.Text = "Очистить таблицу"
        ClearTableСМС_Bttn.UseVisualStyleBackColor = False
        '
        'ОтправитьСМС_Кн
        '
        ОтправитьСМС_Кн.Cursor = System.Windows.Forms.Cursors.Hand
        ОтправитьСМС_Кн.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        ОтправитьСМС_Кн.Font = New System.Drawing.Font("Arial Narrow", 9.75!)
        ОтправитьСМС_Кн.ForeColor = System.Drawing.Color.Gainsboro
        ОтправитьСМС_Кн.Image = CType(resources.GetObject("ОтправитьСМС_Кн.Image"), System.Drawing.Image)
        ОтправитьСМС_Кн.Location = New System.Drawing.Point(354, 264)
        ОтправитьСМС_Кн.Name = "ОтправитьСМС_Кн"
        ОтправитьСМС_Кн.Size = New System.Drawing.Size(110, 24)
        ОтправитьСМС_Кн.TabIndex = 445
        ОтправитьСМС_Кн.Text = "Отправить СМС"
        ОтправитьСМС_Кн.UseVisualStyleBackColor = True
        '
        'SvernytSMS_Bttn
        '
        SvernytSMS_Bttn.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        SvernytSMS_Bttn.BackgroundImage = CType(resources.GetObject("SvernytSMS_Bttn.BackgroundImage"), System.Drawing.Image)
        SvernytSMS_Bttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        SvernytSMS_Bttn.Cursor = System.Windows.Forms.Cursors.Hand
        SvernytSMS_Bttn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        SvernytSMS_Bttn.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        SvernytSMS_Bttn.ForeColor = System.Drawing.Color.LightGray
        SvernytSMS_Bttn.Image = CType(resources.GetObject("SvernytSMS_Bttn.Image"), System.Drawing.Image)
        SvernytSMS_Bttn.Location = New System.Drawing.Point(652, 0)
        SvernytSMS_Bttn.Name = "SvernytSMS_Bttn"
        SvernytSMS_Bttn.Size = New System.Drawing.Size(27, 25)
        SvernytSMS_Bttn.TabIndex = 444
        SvernytSMS_Bttn.UseVisualStyleBackColor = False
        '
        'ОбновитьСМС_Кн
        '
        ОбновитьСМС_Кн.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        ОбновитьСМС_Кн.BackgroundImage = CType(resources.GetObject("ОбновитьСМС_Кн.BackgroundImage"), System.Drawing.Image)
        ОбновитьСМС_Кн.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        ОбновитьСМС_Кн.Cursor = System.Windows.Forms.Cursors.Hand
        ОбновитьСМС_Кн.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        ОбновитьСМС_Кн.ForeColor = System.Drawing.Color.Gainsboro
        ОбновитьСМС_Кн.Image = CType(resources.GetObject("ОбновитьСМС_Кн.Image"), System.Drawing.Image)
        ОбновитьСМС_Кн.Location = New System.Drawing.Point(600, 0)
        ОбновитьСМС_Кн.Name = "ОбновитьСМС_Кн"
        ОбновитьСМС_Кн.Size = New System.Drawing.Size(27, 25)
        ОбновитьСМС_Кн.TabIndex = 443
        ОбновитьСМС_Кн.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ОбновитьСМС_Кн.UseVisualStyleBackColor = False
        '
        'СохрНастрСМС_Кн
        '
        СохрНастрСМС_Кн.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        СохрНастрСМС_Кн.BackgroundImage = CType(resources.GetObject("СохрНастрСМС_Кн.BackgroundImage"), System.Drawing.Image)
        СохрНастрСМС_Кн.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        СохрНастрСМС_Кн.Cursor = System.Windows.Forms.Cursors.Hand
        СохрНастрСМС_Кн.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        СохрНастрСМС_Кн.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        СохрНастрСМС_Кн.ForeColor = System.Drawing.Color.Gainsboro
        СохрНастрСМС_Кн.Image = CType(resources.GetObject("СохрНастрСМС_Кн.Image"), System.Drawing.Image)
        СохрНастрСМС_Кн.Location = New System.Drawing.Point(626, 0)
        СохрНастрСМС_Кн.Name = "СохрНастрСМС_Кн"
        СохрНастрСМС_Кн.Size = New System.Drawing.Size(27, 25)
        СохрНастрСМС_Кн.TabIndex = 442
        СохрНастрСМС_Кн.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        СохрНастрСМС_Кн.UseVisualStyleBackColor = False
        '
        'USB_modem
        '
        USB_modem.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        USB_modem.Controls.Add(СостМодемаНаПУ_V)
        USB_modem.Controls.Add(ПодклМодемПриОткрПрогр_V)
        USB_modem.Controls.Add(Label29)
        USB_modem.Controls.Add(Label28)
        USB_modem.Controls.Add(Port_CB)
        USB_modem.Controls.Add(Potok_CB)
        USB_modem.Controls.Add(Podskazki_V)
        USB_modem.Controls.Add(Transliter_V)
        USB_modem.Controls.Add(Tablo)
        USB_modem.Controls.Add(Potok_lbl)
        USB_modem.Controls.Add(Port_lbl)
        USB_modem.Controls.Add(GL_bttn)
        USB_modem.Controls.Add(RefreshPorts_bttn)
        USB_modem.Controls.Add(ClosePort_кн)
        USB_modem.Controls.Add(Connect_кн)
        USB_modem.Controls.Add(SvernytUSB_Bttn)
        USB_modem.Controls.Add(ОбновитьUSBmodem_Кн)
        USB_modem.Controls.Add(СохрНастрUSBmodem_Кн)
        USB_modem.Location = New System.Drawing.Point(4, 22)
        USB_modem.Name = "USB_modem"
        USB_modem.Size = New System.Drawing.Size(680, 606)
        USB_modem.TabIndex = 8
        USB_modem.Text = "USB модем"
        '
        'СостМодемаНаПУ_V
        '
        СостМодемаНаПУ_V.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        СостМодемаНаПУ_V.Cursor = System.Windows.Forms.Cursors.Hand
        СостМодемаНаПУ_V.ForeColor = System.Drawing.Color.Gray
        СостМодемаНаПУ_V.Location = New System.Drawing.Point(487, 264)
        СостМодемаНаПУ_V.Name = "СостМодемаНаПУ_V"
        СостМодемаНаПУ_V.Size = New System.Drawing.Size(190, 34)
        СостМодемаНаПУ_V.TabIndex = 647
        СостМодемаНаПУ_V.Text = "Отображать состояние" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "USB-модема на ПУ программы"
        СостМодемаНаПУ_V.UseVisualStyleBackColor = True
        СостМодемаНаПУ_V.Visible = False
        '
        'ПодклМодемПриОткрПрогр_V
        '
        ПодклМодемПриОткрПрогр_V.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        ПодклМодемПриОткрПрогр_V.Cursor = System.Windows.Forms.Cursors.Hand
        ПодклМодемПриОткрПрогр_V.ForeColor = System.Drawing.Color.Gray
        ПодклМодемПриОткрПрогр_V.Location = New System.Drawing.Point(487, 216)
        ПодклМодемПриОткрПрогр_V.Name = "ПодклМодемПриОткрПрогр_V"
        ПодклМодемПриОткрПрогр_V.Size = New System.Drawing.Size(190, 32)
        ПодклМодемПриОткрПрогр_V.TabIndex = 646
        ПодклМодемПриОткрПрогр_V.Text = "Подключать модем" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "при открытии программы"
        ПодклМодемПриОткрПрогр_V.UseVisualStyleBackColor = True
        ПодклМодемПриОткрПрогр_V.Visible = False
        '
        'Label29
        '
        Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Label29.ForeColor = System.Drawing.Color.LightGray
        Label29.Location = New System.Drawing.Point(442, 82)
        Label29.Name = "Label29"
        Label29.Size = New System.Drawing.Size(36, 18)
        Label29.TabIndex = 645
        Label29.Text = ">>>>"
        '
        'Label28
        '
        Label28.AutoSize = True
        Label28.ForeColor = System.Drawing.Color.LightGray
        Label28.Location = New System.Drawing.Point(92, 82)
        Label28.Name = "Label28"
        Label28.Size = New System.Drawing.Size(338, 39)
        Label28.TabIndex = 644
        Label28.Text = "Если указанный в поле модем НЕ подключен (поле НЕ зелёное)," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "но он в системе сущес" &
    "твует и значится под указанным портом," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "то п" &
    "ри отправке СМС этот модем подключится автоматически."
        '
        'Port_CB
        '
        Port_CB.BackColor = System.Drawing.Color.Tomato
        Port_CB.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Port_CB.ForeColor = System.Drawing.Color.Black
        Port_CB.FormattingEnabled = True
        Port_CB.Items.AddRange(New Object() {"Com1", "Com2", "Com3", "Com4", "Com5", "Com6", "Com7", "Com8", "Com9", "Com10", "Com11", "Com12", "Com13", "Com14", "Com15", "Com16", "Com17", "Com18", "Com19", "Com20"})
        Port_CB.Location = New System.Drawing.Point(488, 80)
        Port_CB.Name = "Port_CB"
        Port_CB.Size = New System.Drawing.Size(163, 21)
        Port_CB.TabIndex = 635
        '
        'Potok_CB
        '
        Potok_CB.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Potok_CB.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Potok_CB.ForeColor = System.Drawing.Color.LightGray
        Potok_CB.FormattingEnabled = True
        Potok_CB.Items.AddRange(New Object() {"2400", "9600", "19200", "38400", "57600", "115200", "460800", "921600"})
        Potok_CB.Location = New System.Drawing.Point(579, 56)
        Potok_CB.Name = "Potok_CB"
        Potok_CB.Size = New System.Drawing.Size(72, 21)
        Potok_CB.TabIndex = 636
        Potok_CB.Text = "9600"
        '
        'Podskazki_V
        '
        Podskazki_V.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Podskazki_V.Checked = True
        Podskazki_V.CheckState = System.Windows.Forms.CheckState.Checked
        Podskazki_V.Cursor = System.Windows.Forms.Cursors.Hand
        Podskazki_V.ForeColor = System.Drawing.Color.LightGray
        Podskazki_V.Location = New System.Drawing.Point(488, 159)
        Podskazki_V.Name = "Podskazki_V"
        Podskazki_V.Size = New System.Drawing.Size(189, 22)
        Podskazki_V.TabIndex = 641
        Podskazki_V.Text = "Показывать подсказки"
        Podskazki_V.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Podskazki_V.UseVisualStyleBackColor = True
        '
        'Transliter_V
        '
        Transliter_V.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Transliter_V.Checked = True
        Transliter_V.CheckState = System.Windows.Forms.CheckState.Checked
        Transliter_V.Cursor = System.Windows.Forms.Cursors.Hand
        Transliter_V.ForeColor = System.Drawing.Color.LightGray
        Transliter_V.Location = New System.Drawing.Point(487, 133)
        Transliter_V.Name = "Transliter_V"
        Transliter_V.Size = New System.Drawing.Size(190, 24)
        Transliter_V.TabIndex = 639
        Transliter_V.Text = "Транслитерировать сообщения"
        Transliter_V.UseVisualStyleBackColor = True
        '
        'Tablo
        '
        Tablo.Cursor = System.Windows.Forms.Cursors.Hand
        Tablo.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Tablo.ForeColor = System.Drawing.Color.Gray
        Tablo.Location = New System.Drawing.Point(4, 3)
        Tablo.Name = "Tablo"
        Tablo.Size = New System.Drawing.Size(478, 74)
        Tablo.TabIndex = 633
        Tablo.Text = "ТАБЛО"
        Tablo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Potok_lbl
        '
        Potok_lbl.AutoSize = True
        Potok_lbl.ForeColor = System.Drawing.Color.LightGray
        Potok_lbl.Location = New System.Drawing.Point(542, 60)
        Potok_lbl.Name = "Potok_lbl"
        Potok_lbl.Size = New System.Drawing.Size(38, 13)
        Potok_lbl.TabIndex = 643
        Potok_lbl.Text = "Поток"
        '
        'Port_lbl
        '
        Port_lbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Port_lbl.ForeColor = System.Drawing.Color.LightGray
        Port_lbl.Location = New System.Drawing.Point(488, 65)
        Port_lbl.Name = "Port_lbl"
        Port_lbl.Size = New System.Drawing.Size(36, 18)
        Port_lbl.TabIndex = 642
        Port_lbl.Text = "Порт"
        '
        'GL_bttn
        '
        GL_bttn.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        GL_bttn.BackgroundImage = CType(resources.GetObject("GL_bttn.BackgroundImage"), System.Drawing.Image)
        GL_bttn.Cursor = System.Windows.Forms.Cursors.Hand
        GL_bttn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        GL_bttn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        GL_bttn.ForeColor = System.Drawing.Color.Gainsboro
        GL_bttn.Location = New System.Drawing.Point(625, 33)
        GL_bttn.Name = "GL_bttn"
        GL_bttn.Size = New System.Drawing.Size(27, 22)
        GL_bttn.TabIndex = 640
        GL_bttn.Text = "00"
        GL_bttn.UseVisualStyleBackColor = False
        GL_bttn.Visible = False
        '
        'RefreshPorts_bttn
        '
        RefreshPorts_bttn.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        RefreshPorts_bttn.BackgroundImage = CType(resources.GetObject("RefreshPorts_bttn.BackgroundImage"), System.Drawing.Image)
        RefreshPorts_bttn.Cursor = System.Windows.Forms.Cursors.Hand
        RefreshPorts_bttn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        RefreshPorts_bttn.ForeColor = System.Drawing.Color.Gainsboro
        RefreshPorts_bttn.Image = CType(resources.GetObject("RefreshPorts_bttn.Image"), System.Drawing.Image)
        RefreshPorts_bttn.Location = New System.Drawing.Point(651, 79)
        RefreshPorts_bttn.Name = "RefreshPorts_bttn"
        RefreshPorts_bttn.Size = New System.Drawing.Size(26, 23)
        RefreshPorts_bttn.TabIndex = 638
        RefreshPorts_bttn.UseVisualStyleBackColor = False
        '
        'ClosePort_кн
        '
        ClosePort_кн.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        ClosePort_кн.BackgroundImage = CType(resources.GetObject("ClosePort_кн.BackgroundImage"), System.Drawing.Image)
        ClosePort_кн.Cursor = System.Windows.Forms.Cursors.Hand
        ClosePort_кн.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        ClosePort_кн.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        ClosePort_кн.ForeColor = System.Drawing.Color.Tomato
        ClosePort_кн.Location = New System.Drawing.Point(487, 107)
        ClosePort_кн.Name = "ClosePort_кн"
        ClosePort_кн.Size = New System.Drawing.Size(89, 22)
        ClosePort_кн.TabIndex = 637
        ClosePort_кн.Text = "Отключить"
        ClosePort_кн.UseVisualStyleBackColor = False
        '
        'Connect_кн
        '
        Connect_кн.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Connect_кн.BackgroundImage = CType(resources.GetObject("Connect_кн.BackgroundImage"), System.Drawing.Image)
        Connect_кн.Cursor = System.Windows.Forms.Cursors.Hand
        Connect_кн.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Connect_кн.ForeColor = System.Drawing.Color.LimeGreen
        Connect_кн.Location = New System.Drawing.Point(578, 107)
        Connect_кн.Name = "Connect_кн"
        Connect_кн.Size = New System.Drawing.Size(99, 22)
        Connect_кн.TabIndex = 634
        Connect_кн.Text = "Подключить"
        Connect_кн.UseVisualStyleBackColor = False
        '
        'SvernytUSB_Bttn
        '
        SvernytUSB_Bttn.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        SvernytUSB_Bttn.BackgroundImage = CType(resources.GetObject("SvernytUSB_Bttn.BackgroundImage"), System.Drawing.Image)
        SvernytUSB_Bttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        SvernytUSB_Bttn.Cursor = System.Windows.Forms.Cursors.Hand
        SvernytUSB_Bttn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        SvernytUSB_Bttn.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        SvernytUSB_Bttn.ForeColor = System.Drawing.Color.LightGray
        SvernytUSB_Bttn.Image = CType(resources.GetObject("SvernytUSB_Bttn.Image"), System.Drawing.Image)
        SvernytUSB_Bttn.Location = New System.Drawing.Point(652, 0)
        SvernytUSB_Bttn.Name = "SvernytUSB_Bttn"
        SvernytUSB_Bttn.Size = New System.Drawing.Size(27, 25)
        SvernytUSB_Bttn.TabIndex = 632
        SvernytUSB_Bttn.UseVisualStyleBackColor = False
        '
        'ОбновитьUSBmodem_Кн
        '
        ОбновитьUSBmodem_Кн.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        ОбновитьUSBmodem_Кн.BackgroundImage = CType(resources.GetObject("ОбновитьUSBmodem_Кн.BackgroundImage"), System.Drawing.Image)
        ОбновитьUSBmodem_Кн.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        ОбновитьUSBmodem_Кн.Cursor = System.Windows.Forms.Cursors.Hand
        ОбновитьUSBmodem_Кн.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        ОбновитьUSBmodem_Кн.ForeColor = System.Drawing.Color.Gainsboro
        ОбновитьUSBmodem_Кн.Image = CType(resources.GetObject("ОбновитьUSBmodem_Кн.Image"), System.Drawing.Image)
        ОбновитьUSBmodem_Кн.Location = New System.Drawing.Point(600, 0)
        ОбновитьUSBmodem_Кн.Name = "ОбновитьUSBmodem_Кн"
        ОбновитьUSBmodem_Кн.Size = New System.Drawing.Size(27, 25)
        ОбновитьUSBmodem_Кн.TabIndex = 631
        ОбновитьUSBmodem_Кн.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ОбновитьUSBmodem_Кн.UseVisualStyleBackColor = False
        '
        'СохрНастрUSBmodem_Кн
        '
        СохрНастрUSBmodem_Кн.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        СохрНастрUSBmodem_Кн.BackgroundImage = CType(resources.GetObject("СохрНастрUSBmodem_Кн.BackgroundImage"), System.Drawing.Image)
        СохрНастрUSBmodem_Кн.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        СохрНастрUSBmodem_Кн.Cursor = System.Windows.Forms.Cursors.Hand
        СохрНастрUSBmodem_Кн.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        СохрНастрUSBmodem_Кн.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        СохрНастрUSBmodem_Кн.ForeColor = System.Drawing.Color.Gainsboro
        СохрНастрUSBmodem_Кн.Image = CType(resources.GetObject("СохрНастрUSBmodem_Кн.Image"), System.Drawing.Image)
        СохрНастрUSBmodem_Кн.Location = New System.Drawing.Point(626, 0)
        СохрНастрUSBmodem_Кн.Name = "СохрНастрUSBmodem_Кн"
        СохрНастрUSBmodem_Кн.Size = New System.Drawing.Size(27, 25)
        СохрНастрUSBmodem_Кн.TabIndex = 630
        СохрНастрUSBmodem_Кн.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        СохрНастрUSBmodem_Кн.UseVisualStyleBackColor = False
        '
        'Font_Dial
        '
        Font_Dial.Color = System.Drawing.SystemColors.ControlText
        Font_Dial.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'DataGridViewImageColumn1
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.NullValue = CType(resources.GetObject("DataGridViewCellStyle16.NullValue"), Object)
        DataGridViewImageColumn1.DefaultCellStyle = DataGridViewCellStyle15
        DataGridViewImageColumn1.Frozen = True
        DataGridViewImageColumn1.HeaderText = ""
        DataGridViewImageColumn1.Image = CType(resources.GetObject("DataGridViewImageColumn1.Image"), System.Drawing.Image)
        DataGridViewImageColumn1.MinimumWidth = 22
        DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        DataGridViewImageColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewImageColumn1.Width = 22
        '
        'Настр
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(684, 630)
        Me.ControlBox = False
        Me.Controls.Add(СохрНастрАпрослуш_кн)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(684, 630)
        Me.MinimumSize = New System.Drawing.Size(384, 380)
        Me.Name = "Настр"
        Me.ShowInTaskbar = False
        Me.Text = "Настройки программы"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        ОбщНастр.ResumeLayout(False)
        ОбщНастр.PerformLayout()
        Контейнер_движка_гр.ResumeLayout(False)
        CType(Движок_гр, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Лунка, System.ComponentModel.ISupportInitialize).EndInit()
        СохрНастрАпрослуш_кн.ResumeLayout(False)
        Fn.ResumeLayout(False)
        Fn.PerformLayout()
        GroupBox3.ResumeLayout(False)
        GroupBox3.PerformLayout()
        GroupBox4.ResumeLayout(False)
        GroupBox4.PerformLayout()
        GroupBox2.ResumeLayout(False)
        GroupBox2.PerformLayout()
        ПрилипаниеРСТАНЦИИ_гр.ResumeLayout(False)
        ПрилипаниеРСТАНЦИИ_гр.PerformLayout()
        Автопрослушивание.ResumeLayout(False)
        Автопрослушивание.PerformLayout()
        Email.ResumeLayout(False)
        Email.PerformLayout()
        CType(Tabl_EM, System.ComponentModel.ISupportInitialize).EndInit()
        СМС.ResumeLayout(False)
        СМС.PerformLayout()
        GroupBox1.ResumeLayout(False)
        CType(Tabl_СМС, System.ComponentModel.ISupportInitialize).EndInit()
        USB_modem.ResumeLayout(False)
        USB_modem.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
