Partial Class Настр
    Inherits System.Windows.Forms.Form

    'Примечание: следующая процедура является обязательной для редактора форм Windows Forms
    'Для ее изменения используйте редактор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Настр))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Label10.TabIndex = 617
        Label10.Text = "Только для сохранения настроек в Behold"
        '
        'Tablo1
        '
        Tablo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Tablo1.Cursor = System.Windows.Forms.Cursors.Hand
        Tablo1.Font = New System.Drawing.Font("Arial Narrow", 11.25!)
        Tablo1.ForeColor = System.Drawing.Color.LimeGreen
        Tablo1.Location = New System.Drawing.Point(345, 120)
        Tablo1.Name = "Tablo1"
        Tablo1.Size = New System.Drawing.Size(331, 206)
        Tablo1.TabIndex = 565
        Tablo1.Text = "Табло1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Табло2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
            "Табло3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Табло4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Табло5" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Табло6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
            "Табло7" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Табло8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Табло9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Табло10"
        Tablo1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Svernyt1_Bttn
        '
        Svernyt1_Bttn.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Svernyt1_Bttn.BackgroundImage = CType(resources.GetObject("Svernyt1_Bttn.BackgroundImage"), System.Drawing.Image)
        Svernyt1_Bttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Svernyt1_Bttn.Cursor = System.Windows.Forms.Cursors.Hand
        Svernyt1_Bttn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Svernyt1_Bttn.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Svernyt1_Bttn.ForeColor = System.Drawing.Color.LightGray
        Svernyt1_Bttn.Image = CType(resources.GetObject("Svernyt1_Bttn.Image"), System.Drawing.Image)
        Svernyt1_Bttn.Location = New System.Drawing.Point(652, 0)
        Svernyt1_Bttn.Name = "Svernyt1_Bttn"
        Svernyt1_Bttn.Size = New System.Drawing.Size(27, 25)
        Svernyt1_Bttn.TabIndex = 569
        Svernyt1_Bttn.UseVisualStyleBackColor = False
        '
        'ObnNastr1_Bttn
        '
        ObnNastr1_Bttn.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        ObnNastr1_Bttn.BackgroundImage = CType(resources.GetObject("ObnNastr1_Bttn.BackgroundImage"), System.Drawing.Image)
        ObnNastr1_Bttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        ObnNastr1_Bttn.Cursor = System.Windows.Forms.Cursors.Hand
        ObnNastr1_Bttn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        ObnNastr1_Bttn.ForeColor = System.Drawing.Color.Gainsboro
        ObnNastr1_Bttn.Image = CType(resources.GetObject("ObnNastr1_Bttn.Image"), System.Drawing.Image)
        ObnNastr1_Bttn.Location = New System.Drawing.Point(600, 0)
        ObnNastr1_Bttn.Name = "ObnNastr1_Bttn"
        ObnNastr1_Bttn.Size = New System.Drawing.Size(27, 25)
        ObnNastr1_Bttn.TabIndex = 568
        ObnNastr1_Bttn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ObnNastr1_Bttn.UseVisualStyleBackColor = False
        '
        'SohranitObshNastr1_Bttn
        '
        SohranitObshNastr1_Bttn.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        SohranitObshNastr1_Bttn.BackgroundImage = CType(resources.GetObject("SohranitObshNastr1_Bttn.BackgroundImage"), System.Drawing.Image)
        SohranitObshNastr1_Bttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        SohranitObshNastr1_Bttn.Cursor = System.Windows.Forms.Cursors.Hand
        SohranitObshNastr1_Bttn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        SohranitObshNastr1_Bttn.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        SohranitObshNastr1_Bttn.ForeColor = System.Drawing.Color.Gainsboro
        SohranitObshNastr1_Bttn.Image = CType(resources.GetObject("SohranitObshNastr1_Bttn.Image"), System.Drawing.Image)
        SohranitObshNastr1_Bttn.Location = New System.Drawing.Point(626, 0)
        SohranitObshNastr1_Bttn.Name = "SohranitObshNastr1_Bttn"
        SohranitObshNastr1_Bttn.Size = New System.Drawing.Size(27, 25)
        SohranitObshNastr1_Bttn.TabIndex = 567
        SohranitObshNastr1_Bttn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        SohranitObshNastr1_Bttn.UseVisualStyleBackColor = False
        '
        'Автопрослушивание
        '
        Автопрослушивание.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Автопрослушивание.Controls.Add(Me.СвернутьАпрослуш_кн)
        Автопрослушивание.Controls.Add(Me.ОбновитьАпрослуш_кн)
        Автопрослушивание.Controls.Add(Me.СохранитьАпрослуш_Кн)
        Автопрослушивание.Controls.Add(Me.Автопрослушка_на_каждой_нисп)
        Автопрослушивание.Controls.Add(Me.Длитть_автопросл_1станции_нисп)
        Автопрослушивание.Controls.Add(Me.Label33)
        Автопрослушивание.Controls.Add(Me.Циклов_автопрослушки_нисп)
        Автопрослушивание.Controls.Add(Me.Label32)
        Автопрослушивание.Controls.Add(Me.Label31)
        Автопрослушивание.Controls.Add(Me.TextBox9)
        Автопрослушивание.Location = New System.Drawing.Point(4, 22)
        Автопрослушивание.Name = "Автопрослушивание"
        Автопрослушивание.Padding = New System.Windows.Forms.Padding(3)
        Автопрослушивание.Size = New System.Drawing.Size(680, 606)
        Автопрослушивание.TabIndex = 9
        Автопрослушивание.Text = "Автопрослушивание"
        '
        'СвернутьАпрослуш_кн
        '
        СвернутьАпрослуш_кн.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        СвернутьАпрослуш_кн.BackgroundImage = CType(resources.GetObject("СвернутьАпрослуш_кн.BackgroundImage"), System.Drawing.Image)
        СвернутьАпрослуш_кн.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        СвернутьАпрослуш_кн.Cursor = System.Windows.Forms.Cursors.Hand
        СвернутьАпрослуш_кн.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        СвернутьАпрослуш_кн.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        СвернутьАпрослуш_кн.ForeColor = System.Drawing.Color.LightGray
        СвернутьАпрослуш_кн.Image = CType(resources.GetObject("СвернутьАпрослуш_кн.Image"), System.Drawing.Image)
        СвернутьАпрослуш_кн.Location = New System.Drawing.Point(652, 0)
        СвернутьАпрослуш_кн.Name = "СвернутьАпрослуш_кн"
        СвернутьАпрослуш_кн.Size = New System.Drawing.Size(27, 25)
        СвернутьАпрослуш_кн.TabIndex = 672
        СвернутьАпрослуш_кн.UseVisualStyleBackColor = False
        '
        'ОбновитьАпрослуш_кн
        '
        ОбновитьАпрослуш_кн.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        ОбновитьАпрослуш_кн.BackgroundImage = CType(resources.GetObject("ОбновитьАпрослуш_кн.BackgroundImage"), System.Drawing.Image)
        ОбновитьАпрослуш_кн.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        ОбновитьАпрослуш_кн.Cursor = System.Windows.Forms.Cursors.Hand
        ОбновитьАпрослуш_кн.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        ОбновитьАпрослуш_кн.ForeColor = System.Drawing.Color.Gainsboro
        ОбновитьАпрослуш_кн.Image = CType(resources.GetObject("ОбновитьАпрослуш_кн.Image"), System.Drawing.Image)
        ОбновитьАпрослуш_кн.Location = New System.Drawing.Point(600, 0)
        ОбновитьАпрослуш_кн.Name = "ОбновитьАпрослуш_кн"
        ОбновитьАпрослуш_кн.Size = New System.Drawing.Size(27, 25)
        ОбновитьАпрослуш_кн.TabIndex = 671
        ОбновитьАпрослуш_кн.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ОбновитьАпрослуш_кн.UseVisualStyleBackColor = False
        '
        'СохранитьАпрослуш_Кн
        '
        СохранитьАпрослуш_Кн.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        СохранитьАпрослуш_Кн.BackgroundImage = CType(resources.GetObject("СохранитьАпрослуш_Кн.BackgroundImage"), System.Drawing.Image)
        СохранитьАпрослуш_Кн.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        СохранитьАпрослуш_Кн.Cursor = System.Windows.Forms.Cursors.Hand
        СохранитьАпрослуш_Кн.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        СохранитьАпрослуш_Кн.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        СохранитьАпрослуш_Кн.ForeColor = System.Drawing.Color.Gainsboro
        СохранитьАпрослуш_Кн.Image = CType(resources.GetObject("СохранитьАпрослуш_Кн.Image"), System.Drawing.Image)
        СохранитьАпрослуш_Кн.Location = New System.Drawing.Point(626, 0)
        СохранитьАпрослуш_Кн.Name = "СохранитьАпрослуш_Кн"
        СохранитьАпрослуш_Кн.Size = New System.Drawing.Size(27, 25)
        СохранитьАпрослуш_Кн.TabIndex = 670
        СохранитьАпрослуш_Кн.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        СохранитьАпрослуш_Кн.UseVisualStyleBackColor = False
        '
        'Автопрослушка_на_каждой_нисп
        '
        Автопрослушка_на_каждой_нисп.BackColor = System.Drawing.Color.LightSeaGreen
        Автопрослушка_на_каждой_нисп.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Автопрослушка_на_каждой_нисп.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Автопрослушка_на_каждой_нисп.ForeColor = System.Drawing.Color.Black
        Автопрослушка_на_каждой_нисп.FormattingEnabled = True
        Автопрослушка_на_каждой_нисп.Items.AddRange(New Object() {"00", "10", "15", "20", "30"})
        Автопрослушка_на_каждой_нисп.Location = New System.Drawing.Point(176, 274)
        Автопрослушка_на_каждой_нисп.MaxLength = 2
        Автопрослушка_на_каждой_нисп.Name = "Автопрослушка_на_каждой_нисп"
        Автопрослушка_на_каждой_нисп.Size = New System.Drawing.Size(56, 24)
        Автопрослушка_на_каждой_нисп.TabIndex = 663
        Автопрослушка_на_каждой_нисп.Text = "20"
        '
        'Длитть_автопросл_1станции_нисп
        '
        Длитть_автопросл_1станции_нисп.BackColor = System.Drawing.Color.LightSeaGreen
        Длитть_автопросл_1станции_нисп.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Длитть_автопросл_1станции_нисп.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Длитть_автопросл_1станции_нисп.ForeColor = System.Drawing.Color.Black
        Длитть_автопросл_1станции_нисп.FormattingEnabled = True
        Длитть_автопросл_1станции_нисп.Items.AddRange(New Object() {"2", "3", "4", "5", "6", "8", "10", "12", "14", "16", "18", "20", "25", "30", "40"})
        Длитть_автопросл_1станции_нисп.Location = New System.Drawing.Point(176, 362)
        Длитть_автопросл_1станции_нисп.MaxLength = 2
        Длитть_автопросл_1станции_нисп.Name = "Длитть_автопросл_1станции_нисп"
        Длитть_автопросл_1станции_нисп.Size = New System.Drawing.Size(56, 24)
        Длитть_автопросл_1станции_нисп.TabIndex = 667
        Длитть_автопросл_1станции_нисп.Text = "8"
        '
        'Label33
        '
        Label33.AutoSize = True
        Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Label33.ForeColor = System.Drawing.Color.WhiteSmoke
        Label33.Location = New System.Drawing.Point(6, 367)
        Label33.Name = "Label33"
        Label33.Size = New System.Drawing.Size(272, 13)
        Label33.TabIndex = 668
        Label33.Text = "Каждую станцию прослушивать                      секунд."
        '
        'Циклов_автопрослушки_нисп
        '
        Циклов_автопрослушки_нисп.BackColor = System.Drawing.Color.LightSeaGreen
        Циклов_автопрослушки_нисп.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Циклов_автопрослушки_нисп.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Циклов_автопрослушки_нисп.ForeColor = System.Drawing.Color.Black
        Циклов_автопрослушки_нисп.FormattingEnabled = True
        Циклов_автопрослушки_нисп.Items.AddRange(New Object() {"1", "2", "3", "4", "6", "8", "10"})
        Циклов_автопрослушки_нисп.Location = New System.Drawing.Point(176, 330)
        Циклов_автопрослушки_нисп.MaxLength = 2
        Циклов_автопрослушки_нисп.Name = "Циклов_автопрослушки_нисп"
        Циклов_автопрослушки_нисп.Size = New System.Drawing.Size(56, 24)
        Циклов_автопрослушки_нисп.TabIndex = 663
        Циклов_автопрослушки_нисп.Text = "2"
        '
        'Label32
        '
        Label32.AutoSize = True
        Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Label32.ForeColor = System.Drawing.Color.WhiteSmoke
        Label32.Location = New System.Drawing.Point(6, 335)
        Label32.Name = "Label32"
        Label32.Size = New System.Drawing.Size(267, 13)
        Label32.TabIndex = 666
        Label32.Text = "Прослушивать                                                   цикла."
        '
        'Label31
        '
        Label31.AutoSize = True
        Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Label31.ForeColor = System.Drawing.Color.WhiteSmoke
        Label31.Location = New System.Drawing.Point(6, 256)
        Label31.Name = "Label31"
        Label31.Size = New System.Drawing.Size(299, 52)
        Label31.TabIndex = 665
        Label31.Text = "Автоматически включать" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "громкую прослушку р/станций" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
            "на каждой                                                          минуте часа." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "00 = в начале каждого часа."
        '
        'TextBox9
        '
        TextBox9.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        TextBox9.BorderStyle = System.Windows.Forms.BorderStyle.None
        TextBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        TextBox9.ForeColor = System.Drawing.Color.WhiteSmoke
        TextBox9.Location = New System.Drawing.Point(311, 256)
        TextBox9.Multiline = True
        TextBox9.Name = "TextBox9"
        TextBox9.Size = New System.Drawing.Size(320, 130)
        TextBox9.TabIndex = 664
        TextBox9.Text = resources.GetString("TextBox9.Text")
        '
        'Email
        '
        Email.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Email.Controls.Add(Me.ТемаEM_ТБ)
        Email.Controls.Add(Me.SSL_V)
        Email.Controls.Add(Me.ЕМвосстFn_V)
        Email.Controls.Add(Me.ЕМвосстЗВ_V)
        Email.Controls.Add(Me.Sending_Box)
        Email.Controls.Add(Me.ProgressEM)
        Email.Controls.Add(Me.Label23)
        Email.Controls.Add(Me.Порт)
        Email.Controls.Add(Me.ОтКого)
        Email.Controls.Add(Me.Пароль)
        Email.Controls.Add(Me.ИмяУчЗаписи)
        Email.Controls.Add(Me.ИмяСервера)
        Email.Controls.Add(Me.Label19)
        Email.Controls.Add(Me.Label20)
        Email.Controls.Add(Me.Label21)
        Email.Controls.Add(Me.Label22)
        Email.Controls.Add(Me.EM_По_Нисп)
        Email.Controls.Add(Me.EM_С_Нисп)
        Email.Controls.Add(Me.Label6)
        Email.Controls.Add(Me.Label16)
        Email.Controls.Add(Me.ЕМнетЗВ_V)
        Email.Controls.Add(Me.ЕМнетFn_V)
        Email.Controls.Add(Me.Tabl_EM)
        Email.Controls.Add(Me.ТекстEM_ТБ)
        Email.Controls.Add(Me.ЗнаковEm_Л)
        Email.Controls.Add(Me.Табло_Em)
        Email.Controls.Add(Me.Label18)
        Email.Controls.Add(Me.SvernytEM_Bttn)
        Email.Controls.Add(Me.ОбновитьEM_Кн)
        Email.Controls.Add(Me.СохрНастрEM_Кн)
        Email.Controls.Add(Me.СброситьЦветаEm_Кн)
        Email.Controls.Add(Me.ClearTableEM_Bttn)
        Email.Controls.Add(Me.ОтправитьEm_Кн)
        Email.Location = New System.Drawing.Point(4, 22)
        Email.Name = "Email"
        Email.Size = New System.Drawing.Size(680, 606)
        Email.TabIndex = 5
        Email.Text = "E-mail-уведомл. "
        '
        'ТемаEM_ТБ
        '
        ТемаEM_ТБ.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        ТемаEM_ТБ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        ТемаEM_ТБ.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        ТемаEM_ТБ.ForeColor = System.Drawing.Color.Gray
        ТемаEM_ТБ.Location = New System.Drawing.Point(6, 319)
        ТемаEM_ТБ.Multiline = True
        ТемаEM_ТБ.Name = "ТемаEM_ТБ"
        ТемаEM_ТБ.Size = New System.Drawing.Size(408, 26)
        ТемаEM_ТБ.TabIndex = 484
        ТемаEM_ТБ.Text = "Тема письма"
        ТемаEM_ТБ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SSL_V
        '
        SSL_V.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        SSL_V.Checked = True
        SSL_V.CheckState = System.Windows.Forms.CheckState.Checked
        SSL_V.Font = New System.Drawing.Font("Arial Narrow", 9.75!)
        SSL_V.ForeColor = System.Drawing.Color.LightGray
        SSL_V.Location = New System.Drawing.Point(598, 151)
        SSL_V.Name = "SSL_V"
        SSL_V.Size = New System.Drawing.Size(53, 22)
        SSL_V.TabIndex = 503
        SSL_V.Text = "SSL"
        SSL_V.UseCompatibleTextRendering = True
        SSL_V.UseVisualStyleBackColor = True
        '
        'ЕМвосстFn_V
        '
        ЕМвосстFn_V.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        ЕМвосстFn_V.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ЕМвосстFn_V.ForeColor = System.Drawing.Color.LightGray
        ЕМвосстFn_V.Location = New System.Drawing.Point(418, 379)
        ЕМвосстFn_V.Name = "ЕМвосстFn_V"
        ЕМвосстFn_V.Size = New System.Drawing.Size(233, 22)
        ЕМвосстFn_V.TabIndex = 502
        ЕМвосстFn_V.Text = "о восстановлении Fn"
        ЕМвосстFn_V.UseCompatibleTextRendering = True
        ЕМвосстFn_V.UseVisualStyleBackColor = True
        '
        'ЕМвосстЗВ_V
        '
        ЕМвосстЗВ_V.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        ЕМвосстЗВ_V.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ЕМвосстЗВ_V.ForeColor = System.Drawing.Color.LightGray
        ЕМвосстЗВ_V.Location = New System.Drawing.Point(418, 398)
        ЕМвосстЗВ_V.Name = "ЕМвосстЗВ_V"
        ЕМвосстЗВ_V.Size = New System.Drawing.Size(233, 22)
        ЕМвосстЗВ_V.TabIndex = 501
        ЕМвосстЗВ_V.Text = "о восстановлении ЗВУКА"
        ЕМвосстЗВ_V.UseCompatibleTextRendering = True
        ЕМвосстЗВ_V.UseVisualStyleBackColor = True
        '
        'Sending_Box
        '
        Sending_Box.AutoSize = True
        Sending_Box.Font = New System.Drawing.Font("Arial Narrow", 9.75!)
        Sending_Box.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Sending_Box.Location = New System.Drawing.Point(3, 7)
        Sending_Box.Name = "Sending_Box"
        Sending_Box.Size = New System.Drawing.Size(84, 16)
        Sending_Box.TabIndex = 497
        Sending_Box.Text = "Идёт отправка"
        Sending_Box.Visible = False
        '
        'ProgressEM
        '
        ProgressEM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        ProgressEM.Location = New System.Drawing.Point(105, 5)
        ProgressEM.MarqueeAnimationSpeed = 16
        ProgressEM.Name = "ProgressEM"
        ProgressEM.Size = New System.Drawing.Size(161, 20)
        ProgressEM.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        ProgressEM.TabIndex = 496
        ProgressEM.Visible = False
        '
        'Label23
        '
        Label23.AutoSize = True
        Label23.Font = New System.Drawing.Font("Arial Narrow", 9.75!)
        Label23.ForeColor = System.Drawing.Color.LightGray
        Label23.Location = New System.Drawing.Point(418, 153)
        Label23.Name = "Label23"
        Label23.Size = New System.Drawing.Size(34, 16)
        Label23.TabIndex = 495
        Label23.Text = "Порт"
        '
        'Порт
        '
        Порт.BackColor = System.Drawing.SystemColors.Control
        Порт.Location = New System.Drawing.Point(504, 153)
        Порт.Name = "Порт"
        Порт.Size = New System.Drawing.Size(49, 20)
        Порт.TabIndex = 494
        Порт.Text = "25"
        '
        'ОтКого
        '
        ОтКого.BackColor = System.Drawing.SystemColors.Control
        ОтКого.Location = New System.Drawing.Point(504, 231)
        ОтКого.Name = "ОтКого"
        ОтКого.Size = New System.Drawing.Size(173, 20)
        ОтКого.TabIndex = 491
        ОтКого.Text = "notify@mail.example"
        '
        'Пароль
        '
        Пароль.BackColor = System.Drawing.SystemColors.Control
        Пароль.Location = New System.Drawing.Point(504, 257)
        Пароль.Name = "Пароль"
        Пароль.Size = New System.Drawing.Size(173, 20)
        Пароль.TabIndex = 490
        Пароль.Text = "PASSWORD_PLACEHOLDER"
        '
        'ИмяУчЗаписи
        '
        ИмяУчЗаписи.BackColor = System.Drawing.SystemColors.Control
        ИмяУчЗаписи.Location = New System.Drawing.Point(504, 205)
        ИмяУчЗаписи.Name = "ИмяУчЗаписи"
        ИмяУчЗаписи.Size = New System.Drawing.Size(173, 20)
        ИмяУчЗаписи.TabIndex = 488
        ИмяУчЗаписи.Text = "notify@mail.example"
        '
        'ИмяСервера
        '
        ИмяСервера.BackColor = System.Drawing.SystemColors.Control
        ИмяСервера.Location = New System.Drawing.Point(504, 179)
        ИмяСервера.Name = "ИмяСервера"
        ИмяСервера.Size = New System.Drawing.Size(173, 20)
        ИмяСервера.TabIndex = 485
        ИмяСервера.Text = "smtp.mail.ru"
        '
        'Label19
        '
        Label19.AutoSize = True
        Label19.Font = New System.Drawing.Font("Arial Narrow", 9.75!)
        Label19.ForeColor = System.Drawing.Color.LightGray
        Label19.Location = New System.Drawing.Point(418, 232)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(87, 16)
        Label19.TabIndex = 492
        Label19.Text = "Адрес эл.почты"
        '
        'Label20
        '
        Label20.AutoSize = True
        Label20.Font = New System.Drawing.Font("Arial Narrow", 9.75!)
        Label20.ForeColor = System.Drawing.Color.LightGray
        Label20.Location = New System.Drawing.Point(418, 258)
        Label20.Name = "Label20"
        Label20.Size = New System.Drawing.Size(46, 16)
        Label20.TabIndex = 489
        Label20.Text = "Пароль"
        '
        'Label21
        '
        Label21.AutoSize = True
        Label21.Font = New System.Drawing.Font("Arial Narrow", 9.75!)
        Label21.ForeColor = System.Drawing.Color.LightGray
        Label21.Location = New System.Drawing.Point(418, 206)
        Label21.Name = "Label21"
        Label21.Size = New System.Drawing.Size(81, 16)
        Label21.TabIndex = 487
        Label21.Text = "Имя уч.записи"
        '
        'Label22
        '
        Label22.AutoSize = True
        Label22.Font = New System.Drawing.Font("Arial Narrow", 9.75!)
        Label22.ForeColor = System.Drawing.Color.LightGray
        Label22.Location = New System.Drawing.Point(418, 180)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(73, 16)
        Label22.TabIndex = 486
        Label22.Text = "Имя сервера"
        '
        'EM_По_Нисп
        '
        EM_По_Нисп.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        EM_По_Нисп.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        EM_По_Нисп.ForeColor = System.Drawing.Color.LightGray
        EM_По_Нисп.FormattingEnabled = True
        EM_По_Нисп.Items.AddRange(New Object() {"0", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24"})
        EM_По_Нисп.Location = New System.Drawing.Point(277, 391)
        EM_По_Нисп.Name = "EM_По_Нисп"
        EM_По_Нисп.Size = New System.Drawing.Size(53, 21)
        EM_По_Нисп.TabIndex = 482
        EM_По_Нисп.Text = "22"
        '
        'EM_С_Нисп
        '
        EM_С_Нисп.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        EM_С_Нисп.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        EM_С_Нисп.ForeColor = System.Drawing.Color.LightGray
        EM_С_Нисп.FormattingEnabled = True
        EM_С_Нисп.Items.AddRange(New Object() {"0", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
        EM_С_Нисп.Location = New System.Drawing.Point(180, 391)
        EM_С_Нисп.Name = "EM_С_Нисп"
        EM_С_Нисп.Size = New System.Drawing.Size(53, 21)
        EM_С_Нисп.TabIndex = 481
        EM_С_Нисп.Text = "8"
        '
        'Label6
        '
        Label6.AutoSize = True
        Label6.Font = New System.Drawing.Font("Arial", 9.75!)
        Label6.ForeColor = System.Drawing.Color.LightGray
        Label6.Location = New System.Drawing.Point(2, 393)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(374, 16)
        Label6.TabIndex = 480
        Label6.Text = "Отправлять E-mail только с                     до                 часов"
        Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Label16.AutoSize = True
        Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Label16.ForeColor = System.Drawing.Color.LightGray
        Label16.Location = New System.Drawing.Point(418, 322)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(205, 13)
        Label16.TabIndex = 478
        Label16.Text = "ОТПРАВЛЯТЬ E-mail-УВЕДОМЛЕНИЯ:"
        Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ЕМнетЗВ_V
        '
        ЕМнетЗВ_V.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        ЕМнетЗВ_V.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ЕМнетЗВ_V.ForeColor = System.Drawing.Color.LightGray
        ЕМнетЗВ_V.Location = New System.Drawing.Point(418, 355)
        ЕМнетЗВ_V.Name = "ЕМнетЗВ_V"
        ЕМнетЗВ_V.Size = New System.Drawing.Size(233, 22)
        ЕМнетЗВ_V.TabIndex = 476
        ЕМнетЗВ_V.Text = "если нет ЗВУКА"
        ЕМнетЗВ_V.UseCompatibleTextRendering = True
        ЕМнетЗВ_V.UseVisualStyleBackColor = True
        '
        'ЕМнетFn_V
        '
        ЕМнетFn_V.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        ЕМнетFn_V.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ЕМнетFn_V.ForeColor = System.Drawing.Color.LightGray
        ЕМнетFn_V.Location = New System.Drawing.Point(418, 337)
        ЕМнетFn_V.Name = "ЕМнетFn_V"
        ЕМнетFn_V.Size = New System.Drawing.Size(233, 22)
        ЕМнетFn_V.TabIndex = 475
        ЕМнетFn_V.Text = "если нет Fn"
        ЕМнетFn_V.UseCompatibleTextRendering = True
        ЕМнетFn_V.UseVisualStyleBackColor = True
        '
        'Tabl_EM
        '
        Tabl_EM.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Menu
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Tabl_EM.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Tabl_EM.ColumnHeadersHeight = 24
        Tabl_EM.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Tabl_EM.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ИмяПолучателя, Me.ЭлПочта, Me.V_EM})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Info
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Tabl_EM.DefaultCellStyle = DataGridViewCellStyle2
        Tabl_EM.GridColor = System.Drawing.SystemColors.AppWorkspace
        Tabl_EM.Location = New System.Drawing.Point(0, 134)
        Tabl_EM.Name = "Tabl_EM"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Tabl_EM.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Tabl_EM.RowHeadersVisible = False
        Tabl_EM.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Tabl_EM.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Tabl_EM.Size = New System.Drawing.Size(414, 126)
        Tabl_EM.TabIndex = 471
        '
        'ИмяПолучателя
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Info
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ИмяПолучателя.DefaultCellStyle = DataGridViewCellStyle4
        Me.ИмяПолучателя.HeaderText = "Имя получателя"
        Me.ИмяПолучателя.MaxInputLength = 20
        Me.ИмяПолучателя.MinimumWidth = 172
        Me.ИмяПолучателя.Name = "ИмяПолучателя"
        Me.ИмяПолучателя.Width = 172
        '
        'ЭлПочта
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Info
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle5.Format = "T"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.ЭлПочта.DefaultCellStyle = DataGridViewCellStyle5
        Me.ЭлПочта.HeaderText = "E-mail получателя"
        Me.ЭлПочта.MaxInputLength = 58
        Me.ЭлПочта.MinimumWidth = 200
        Me.ЭлПочта.Name = "ЭлПочта"
        Me.ЭлПочта.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ЭлПочта.Width = 200
        '
        'V_EM
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Info
        DataGridViewCellStyle6.NullValue = False
        Me.V_EM.DefaultCellStyle = DataGridViewCellStyle6
        Me.V_EM.HeaderText = ""
        Me.V_EM.MinimumWidth = 22
        Me.V_EM.Name = "V_EM"
        Me.V_EM.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.V_EM.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.V_EM.ToolTipText = "Отправлять ли СМС этому получателю"
        Me.V_EM.Width = 22
        '
        'ТекстEM_ТБ
        '
        ТекстEM_ТБ.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        ТекстEM_ТБ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        ТекстEM_ТБ.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        ТекстEM_ТБ.ForeColor = System.Drawing.Color.Gray
        ТекстEM_ТБ.Location = New System.Drawing.Point(6, 344)
        ТекстEM_ТБ.Multiline = True
        ТекстEM_ТБ.Name = "ТекстEM_ТБ"
        ТекстEM_ТБ.Size = New System.Drawing.Size(408, 42)
        ТекстEM_ТБ.TabIndex = 473
        ТекстEM_ТБ.Text = "Текст сообщения для отправки E-mail вручную"
        ТекстEM_ТБ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ЗнаковEm_Л
        '
        ЗнаковEm_Л.Cursor = System.Windows.Forms.Cursors.Hand
        ЗнаковEm_Л.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        ЗнаковEm_Л.ForeColor = System.Drawing.Color.LightGray
        ЗнаковEm_Л.Location = New System.Drawing.Point(125, 266)
        ЗнаковEm_Л.Name = "ЗнаковEm_Л"
        ЗнаковEm_Л.Size = New System.Drawing.Size(50, 23)
        ЗнаковEm_Л.TabIndex = 472
        ЗнаковEm_Л.Text = "0000"
        ЗнаковEm_Л.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Табло_Em
        '
        Табло_Em.Cursor = System.Windows.Forms.Cursors.Hand
        Табло_Em.Font = New System.Drawing.Font("Arial Narrow", 9.75!)
        Табло_Em.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Табло_Em.Location = New System.Drawing.Point(3, 30)
        Табло_Em.Name = "Табло_Em"
        Табло_Em.Size = New System.Drawing.Size(674, 100)
        Табло_Em.TabIndex = 470
        Табло_Em.Text = "Табло" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "5" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "6"
        Табло_Em.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Label18.AutoSize = True
        Label18.Font = New System.Drawing.Font("Arial Narrow", 9.75!)
        Label18.ForeColor = System.Drawing.Color.LightGray
        Label18.Location = New System.Drawing.Point(501, 134)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(159, 16)
        Label18.TabIndex = 493
        Label18.Text = "НАСТРОЙКИ ОТПРАВИТЕЛЯ"
        '
        'SvernytEM_Bttn
        '
        SvernytEM_Bttn.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        SvernytEM_Bttn.BackgroundImage = CType(resources.GetObject("SvernytEM_Bttn.BackgroundImage"), System.Drawing.Image)
        SvernytEM_Bttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        SvernytEM_Bttn.Cursor = System.Windows.Forms.Cursors.Hand
        SvernytEM_Bttn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        SvernytEM_Bttn.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        SvernytEM_Bttn.ForeColor = System.Drawing.Color.LightGray
        SvernytEM_Bttn.Image = CType(resources.GetObject("SvernytEM_Bttn.Image"), System.Drawing.Image)
        SvernytEM_Bttn.Location = New System.Drawing.Point(652, 0)
        SvernytEM_Bttn.Name = "SvernytEM_Bttn"
        SvernytEM_Bttn.Size = New System.Drawing.Size(27, 25)
        SvernytEM_Bttn.TabIndex = 468
        SvernytEM_Bttn.UseVisualStyleBackColor = False
        '
        'ОбновитьEM_Кн
        '
        ОбновитьEM_Кн.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        ОбновитьEM_Кн.BackgroundImage = CType(resources.GetObject("ОбновитьEM_Кн.BackgroundImage"), System.Drawing.Image)
        ОбновитьEM_Кн.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        ОбновитьEM_Кн.Cursor = System.Windows.Forms.Cursors.Hand
        ОбновитьEM_Кн.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        ОбновитьEM_Кн.ForeColor = System.Drawing.SystemColors.Control
        ОбновитьEM_Кн.Image = CType(resources.GetObject("ОбновитьEM_Кн.Image"), System.Drawing.Image)
        ОбновитьEM_Кн.Location = New System.Drawing.Point(600, 0)
        ОбновитьEM_Кн.Name = "ОбновитьEM_Кн"
        ОбновитьEM_Кн.Size = New System.Drawing.Size(27, 25)
        ОбновитьEM_Кн.TabIndex = 467
        ОбновитьEM_Кн.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ОбновитьEM_Кн.UseVisualStyleBackColor = False
        '
        'СохрНастрEM_Кн
        '
        СохрНастрEM_Кн.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        СохрНастрEM_Кн.BackgroundImage = CType(resources.GetObject("СохрНастрEM_Кн.BackgroundImage"), System.Drawing.Image)
        СохрНастрEM_Кн.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        СохрНастрEM_Кн.Cursor = System.Windows.Forms.Cursors.Hand
        СохрНастрEM_Кн.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        СохрНастрEM_Кн.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        СохрНастрEM_Кн.ForeColor = System.Drawing.SystemColors.Control
        СохрНастрEM_Кн.Image = CType(resources.GetObject("СохрНастрEM_Кн.Image"), System.Drawing.Image)
        СохрНастрEM_Кн.Location = New System.Drawing.Point(626, 0)
        СохрНастрEM_Кн.Name = "СохрНастрEM_Кн"
        СохрНастрEM_Кн.Size = New System.Drawing.Size(27, 25)
        СохрНастрEM_Кн.TabIndex = 466
        СохрНастрEM_Кн.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        СохрНастрEM_Кн.UseVisualStyleBackColor = False
        '
        'СброситьЦветаEm_Кн
        '
        СброситьЦветаEm_Кн.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        СброситьЦветаEm_Кн.BackgroundImage = CType(resources.GetObject("СброситьЦветаEm_Кн.BackgroundImage"), System.Drawing.Image)
        СброситьЦветаEm_Кн.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        СброситьЦветаEm_Кн.Cursor = System.Windows.Forms.Cursors.Hand
        СброситьЦветаEm_Кн.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        СброситьЦветаEm_Кн.Font = New System.Drawing.Font("Arial Narrow", 9.75!)
        СброситьЦветаEm_Кн.ForeColor = System.Drawing.Color.LightYellow
        СброситьЦветаEm_Кн.Image = CType(resources.GetObject("СброситьЦветаEm_Кн.Image"), System.Drawing.Image)
        СброситьЦветаEm_Кн.Location = New System.Drawing.Point(180, 264)
        СброситьЦветаEm_Кн.Name = "СброситьЦветаEm_Кн"
        СброситьЦветаEm_Кн.Size = New System.Drawing.Size(120, 24)
        СброситьЦветаEm_Кн.TabIndex = 483
        СброситьЦветаEm_Кн.Text = "Сбросить цвета"
        СброситьЦветаEm_Кн.UseVisualStyleBackColor = False
        '
        'ClearTableEM_Bttn
        '
        ClearTableEM_Bttn.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        ClearTableEM_Bttn.BackgroundImage = CType(resources.GetObject("ClearTableEM_Bttn.BackgroundImage"), System.Drawing.Image)
        ClearTableEM_Bttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        ClearTableEM_Bttn.Cursor = System.Windows.Forms.Cursors.Hand
        ClearTableEM_Bttn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        ClearTableEM_Bttn.Font = New System.Drawing.Font("Arial Narrow", 9.75!)
        ClearTableEM_Bttn.ForeColor = System.Drawing.Color.Tomato
        ClearTableEM_Bttn.Image = CType(resources.GetObject("ClearTableEM_Bttn.Image"), System.Drawing.Image)
        ClearTableEM_Bttn.Location = New System.Drawing.Point(6, 264)
        ClearTableEM_Bttn.Name = "ClearTableEM_Bttn"
        ClearTableEM_Bttn.Size = New System.Drawing.Size(114, 24)
        ClearTableEM_Bttn.TabIndex = 474
        ClearTableEM_Bttn.Text = "Очистить таблицу"
        ClearTableEM_Bttn.UseVisualStyleBackColor = False
        '
        'ОтправитьEm_Кн
        '
        ОтправитьEm_Кн.Cursor = System.Windows.Forms.Cursors.Hand
        ОтправитьEm_Кн.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        ОтправитьEm_Кн.Font = New System.Drawing.Font("Arial Narrow", 9.75!)
        ОтправитьEm_Кн.ForeColor = System.Drawing.Color.Gainsboro
        ОтправитьEm_Кн.Image = CType(resources.GetObject("ОтправитьEm_Кн.Image"), System.Drawing.Image)
        ОтправитьEm_Кн.Location = New System.Drawing.Point(304, 264)
        ОтправитьEm_Кн.Name = "ОтправитьEm_Кн"
        ОтправитьEm_Кн.Size = New System.Drawing.Size(110, 24)
        ОтправитьEm_Кн.TabIndex = 469
        ОтправитьEm_Кн.Text = "Отправить E-mail"
        ОтправитьEm_Кн.UseVisualStyleBackColor = True
        '
        'СМС
        '
        СМС.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        СМС.Controls.Add(Me.ПаузаМеждуСМС_lbl2)
        СМС.Controls.Add(Me.ПаузаМеждуСМС_нисп)
        СМС.Controls.Add(Me.ПаузаМеждуСМС_lbl)
        СМС.Controls.Add(Me.СМС_владельцам_V)
        СМС.Controls.Add(Me.Label35)
        СМС.Controls.Add(Me.Label2)
        СМС.Controls.Add(Me.СМСотчётОК_V)
        СМС.Controls.Add(Me.GroupBox1)
        СМС.Controls.Add(Me.Модем_тчк)
        СМС.Controls.Add(Me.Шлюз_тчк)
        СМС.Controls.Add(Me.СМСбаланс_V)
        СМС.Controls.Add(Me.СМСнетЗВ_V)
        СМС.Controls.Add(Me.СМСвосстFn_V)
        СМС.Controls.Add(Me.СМСнетFn_V)
        СМС.Controls.Add(Me.КлючПроекта_ТБ)
        СМС.Controls.Add(Me.Проект_ТБ)
        СМС.Controls.Add(Me.КлючПроекта_Л)
        СМС.Controls.Add(Me.Проект_Л)
        СМС.Controls.Add(Me.СМС_По_Нисп)
        СМС.Controls.Add(Me.СМС_С_Нисп)
        СМС.Controls.Add(Me.Label7)
        СМС.Controls.Add(Me.СМСвосстЗВ_V)
        СМС.Controls.Add(Me.Баланс_Л)
        СМС.Controls.Add(Me.Руб_Л)
        СМС.Controls.Add(Me.Tabl_СМС)
        СМС.Controls.Add(Me.ТекстСМС_ТБ)
        СМС.Controls.Add(Me.Знаков_Л)
        СМС.Controls.Add(Me.ТекущийБаланс_Л)
        СМС.Controls.Add(Me.Табло_СМС)
        СМС.Controls.Add(Me.Label17)
        СМС.Controls.Add(Me.СброситьЦветаСМС_Кн)
        СМС.Controls.Add(Me.ClearTableСМС_Bttn)
        СМС.Controls.Add(Me.ОтправитьСМС_Кн)
        СМС.Controls.Add(Me.SvernytSMS_Bttn)
        СМС.Controls.Add(Me.ОбновитьСМС_Кн)
        СМС.Controls.Add(Me.СохрНастрСМС_Кн)
        СМС.ForeColor = System.Drawing.Color.Gainsboro
        СМС.Location = New System.Drawing.Point(4, 22)
        СМС.Name = "СМС"
        СМС.Size = New System.Drawing.Size(680, 606)
        СМС.TabIndex = 6
        СМС.Text = "СМС-уведомл. "
        '
        'ПаузаМеждуСМС_lbl2
        '
        ПаузаМеждуСМС_lbl2.AutoSize = True
        ПаузаМеждуСМС_lbl2.Cursor = System.Windows.Forms.Cursors.Hand
        ПаузаМеждуСМС_lbl2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ПаузаМеждуСМС_lbl2.ForeColor = System.Drawing.Color.LightGray
        ПаузаМеждуСМС_lbl2.Location = New System.Drawing.Point(413, 393)
        ПаузаМеждуСМС_lbl2.Name = "ПаузаМеждуСМС_lbl2"
        ПаузаМеждуСМС_lbl2.Size = New System.Drawing.Size(223, 26)
        ПаузаМеждуСМС_lbl2.TabIndex = 651
        ПаузаМеждуСМС_lbl2.Text = "Необходима для обеспечения надёжности" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "отправки по нескольким номерам подряд"
        '
        'ПаузаМеждуСМС_нисп
        '
        ПаузаМеждуСМС_нисп.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        ПаузаМеждуСМС_нисп.Cursor = System.Windows.Forms.Cursors.Hand
        ПаузаМеждуСМС_нисп.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ПаузаМеждуСМС_нисп.ForeColor = System.Drawing.Color.LightGray
        ПаузаМеждуСМС_нисп.FormattingEnabled = True
        ПаузаМеждуСМС_нисп.Items.AddRange(New Object() {"0.2", "0.4", "0.5", "0.6", "0.8", "1.0", "1.2", "1.4", "1.6", "1.8", "2.0", "2.2", "2.4", "2.6", "2.8", "3.0", "3.2", "3.4", "3.6", "3.8", "4.0", "4.2", "4.4", "4.6", "4.8", "5.0", "5.2", "5.4", "5.6", "5.8", "6.0"})
        ПаузаМеждуСМС_нисп.Location = New System.Drawing.Point(354, 396)
        ПаузаМеждуСМС_нисп.Name = "ПаузаМеждуСМС_нисп"
        ПаузаМеждуСМС_нисп.Size = New System.Drawing.Size(53, 21)
        ПаузаМеждуСМС_нисп.TabIndex = 649
        ПаузаМеждуСМС_нисп.Text = "4.0"
        '
        'ПаузаМеждуСМС_lbl
        '
        ПаузаМеждуСМС_lbl.AutoSize = True
        ПаузаМеждуСМС_lbl.Cursor = System.Windows.Forms.Cursors.Hand
        ПаузаМеждуСМС_lbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        ПаузаМеждуСМС_lbl.ForeColor = System.Drawing.Color.LightGray
        ПаузаМеждуСМС_lbl.Location = New System.Drawing.Point(6, 397)
        ПаузаМеждуСМС_lbl.Name = "ПаузаМеждуСМС_lbl"
        ПаузаМеждуСМС_lbl.Size = New System.Drawing.Size(322, 16)
        ПаузаМеждуСМС_lbl.TabIndex = 648
        ПаузаМеждуСМС_lbl.Text = "Пауза между отправками СМС через USB-модем, с"
        ПаузаМеждуСМС_lbl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'СМС_владельцам_V
        '
        СМС_владельцам_V.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        СМС_владельцам_V.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        СМС_владельцам_V.ForeColor = System.Drawing.Color.LightGray
        СМС_владельцам_V.Location = New System.Drawing.Point(3, 518)
        СМС_владельцам_V.Name = "СМС_владельцам_V"
        СМС_владельцам_V.Size = New System.Drawing.Size(674, 22)
        СМС_владельцам_V.TabIndex = 647
        СМС_владельцам_V.Text = "ОТПРАВЛЯТЬ СМС-уведомления о пропадании и восстановлении ЗВУКА и Fn владельцам радиостан" &
            "ций"
        СМС_владельцам_V.UseCompatibleTextRendering = True
        СМС_владельцам_V.UseVisualStyleBackColor = True
        СМС_владельцам_V.Visible = False
        '
        'Label35
        '
        Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Label35.ForeColor = System.Drawing.Color.LightGray
        Label35.Location = New System.Drawing.Point(216, 472)
        Label35.Name = "Label35"
        Label35.Size = New System.Drawing.Size(222, 19)
        Label35.TabIndex = 512
        Label35.Text = "16:00 К++ Fn++  или  16:00 К-- Fn--"
        Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    End Sub

End Class
