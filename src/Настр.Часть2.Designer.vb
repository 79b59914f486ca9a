Partial Class Настр
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Настр))
        Me.ГрПрослПриОткрПрогр_V.UseVisualStyleBackColor = True
        '
        'Focuss
        '
        Me.Focuss.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Focuss.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Focuss.ForeColor = System.Drawing.Color.LimeGreen
        Me.Focuss.Location = New System.Drawing.Point(313, 4)
        Me.Focuss.Name = "Focuss"
        Me.Focuss.Size = New System.Drawing.Size(56, 20)
        Me.Focuss.TabIndex = 486
        Me.Focuss.Text = "Focuss"
        Me.Focuss.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SelectRstList_Bttn
        '
        Me.SelectRstList_Bttn.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.SelectRstList_Bttn.BackgroundImage = CType(resources.GetObject("SelectRstList_Bttn.BackgroundImage"), System.Drawing.Image)
        Me.SelectRstList_Bttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SelectRstList_Bttn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SelectRstList_Bttn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SelectRstList_Bttn.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.SelectRstList_Bttn.ForeColor = System.Drawing.Color.Black
        Me.SelectRstList_Bttn.Image = CType(resources.GetObject("SelectRstList_Bttn.Image"), System.Drawing.Image)
        Me.SelectRstList_Bttn.Location = New System.Drawing.Point(646, 528)
        Me.SelectRstList_Bttn.Name = "SelectRstList_Bttn"
        Me.SelectRstList_Bttn.Size = New System.Drawing.Size(26, 24)
        Me.SelectRstList_Bttn.TabIndex = 615
        Me.SelectRstList_Bttn.TabStop = False
        Me.SelectRstList_Bttn.UseVisualStyleBackColor = False
        '
        'ПоказыватьОтчёт_V
        '
        Me.ПоказыватьОтчёт_V.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ПоказыватьОтчёт_V.Checked = True
        Me.ПоказыватьОтчёт_V.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ПоказыватьОтчёт_V.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ПоказыватьОтчёт_V.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ПоказыватьОтчёт_V.ForeColor = System.Drawing.Color.LightGray
        Me.ПоказыватьОтчёт_V.Location = New System.Drawing.Point(454, 255)
        Me.ПоказыватьОтчёт_V.Name = "ПоказыватьОтчёт_V"
        Me.ПоказыватьОтчёт_V.Size = New System.Drawing.Size(218, 30)
        Me.ПоказыватьОтчёт_V.TabIndex = 623
        Me.ПоказыватьОтчёт_V.Text = "Показывать отчёт" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "при запуске программы"
        Me.ПоказыватьОтчёт_V.UseCompatibleTextRendering = True
        Me.ПоказыватьОтчёт_V.UseVisualStyleBackColor = True
        '
        'ОбновитьВЫХустрва_кн
        '
        Me.ОбновитьВЫХустрва_кн.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ОбновитьВЫХустрва_кн.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.ОбновитьВЫХустрва_кн.BackgroundImage = CType(resources.GetObject("ОбновитьВЫХустрва_кн.BackgroundImage"), System.Drawing.Image)
        Me.ОбновитьВЫХустрва_кн.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ОбновитьВЫХустрва_кн.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ОбновитьВЫХустрва_кн.ForeColor = System.Drawing.Color.Gainsboro
        Me.ОбновитьВЫХустрва_кн.Image = CType(resources.GetObject("ОбновитьВЫХустрва_кн.Image"), System.Drawing.Image)
        Me.ОбновитьВЫХустрва_кн.Location = New System.Drawing.Point(342, 32)
        Me.ОбновитьВЫХустрва_кн.Name = "ОбновитьВЫХустрва_кн"
        Me.ОбновитьВЫХустрва_кн.Size = New System.Drawing.Size(27, 22)
        Me.ОбновитьВЫХустрва_кн.TabIndex = 622
        Me.ОбновитьВЫХустрва_кн.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ОбновитьВЫХустрва_кн.UseVisualStyleBackColor = False
        '
        'ОбновитьВХустрва_кн
        '
        Me.ОбновитьВХустрва_кн.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ОбновитьВХустрва_кн.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.ОбновитьВХустрва_кн.BackgroundImage = CType(resources.GetObject("ОбновитьВХустрва_кн.BackgroundImage"), System.Drawing.Image)
        Me.ОбновитьВХустрва_кн.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ОбновитьВХустрва_кн.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ОбновитьВХустрва_кн.ForeColor = System.Drawing.Color.Gainsboro
        Me.ОбновитьВХустрва_кн.Image = CType(resources.GetObject("ОбновитьВХустрва_кн.Image"), System.Drawing.Image)
        Me.ОбновитьВХустрва_кн.Location = New System.Drawing.Point(313, 32)
        Me.ОбновитьВХустрва_кн.Name = "ОбновитьВХустрва_кн"
        Me.ОбновитьВХустрва_кн.Size = New System.Drawing.Size(27, 22)
        Me.ОбновитьВХустрва_кн.TabIndex = 621
        Me.ОбновитьВХустрва_кн.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ОбновитьВХустрва_кн.UseVisualStyleBackColor = False
        '
        'OutDevice_LB
        '
        Me.OutDevice_LB.BackColor = System.Drawing.SystemColors.Control
        Me.OutDevice_LB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OutDevice_LB.FormattingEnabled = True
        Me.OutDevice_LB.Location = New System.Drawing.Point(342, 57)
        Me.OutDevice_LB.Name = "OutDevice_LB"
        Me.OutDevice_LB.Size = New System.Drawing.Size(330, 82)
        Me.OutDevice_LB.TabIndex = 595
        Me.OutDevice_LB.TabStop = False
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TextBox2.ForeColor = System.Drawing.Color.LightGray
        Me.TextBox2.Location = New System.Drawing.Point(456, 440)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(209, 30)
        Me.TextBox2.TabIndex = 620
        Me.TextBox2.Text = "Если тюнер Behold в компьютере один," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "это поле лучше оставить пустым."
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TextBox1.ForeColor = System.Drawing.Color.LightGray
        Me.TextBox1.Location = New System.Drawing.Point(233, 141)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(212, 60)
        Me.TextBox1.TabIndex = 619
        Me.TextBox1.Text = "Высота тонкого столбика" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "между индикаторами L и R каналов." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ВЫШЕ этого уровня = зву" & _
            "к ЕСТЬ." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "НИЖЕ этого уровня = звука НЕТ."
        '
        'ПоказыватьРстанции_V
        '
        Me.ПоказыватьРстанции_V.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ПоказыватьРстанции_V.Checked = True
        Me.ПоказыватьРстанции_V.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ПоказыватьРстанции_V.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ПоказыватьРстанции_V.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ПоказыватьРстанции_V.ForeColor = System.Drawing.Color.LightGray
        Me.ПоказыватьРстанции_V.Location = New System.Drawing.Point(454, 285)
        Me.ПоказыватьРстанции_V.Name = "ПоказыватьРстанции_V"
        Me.ПоказыватьРстанции_V.Size = New System.Drawing.Size(218, 30)
        Me.ПоказыватьРстанции_V.TabIndex = 616
        Me.ПоказыватьРстанции_V.Text = "Показывать список радиостанций" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "при запуске программы"
        Me.ПоказыватьРстанции_V.UseCompatibleTextRendering = True
        Me.ПоказыватьРстанции_V.UseVisualStyleBackColor = True
        '
        'ListName_TB
        '
        Me.ListName_TB.BackColor = System.Drawing.Color.DimGray
        Me.ListName_TB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ListName_TB.ForeColor = System.Drawing.Color.LightGray
        Me.ListName_TB.Location = New System.Drawing.Point(432, 553)
        Me.ListName_TB.Name = "ListName_TB"
        Me.ListName_TB.Size = New System.Drawing.Size(240, 22)
        Me.ListName_TB.TabIndex = 613
        Me.ListName_TB.Text = "Moscow"
        '
        'ListName_lbl
        '
        Me.ListName_lbl.AutoSize = True
        Me.ListName_lbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ListName_lbl.ForeColor = System.Drawing.Color.LightGray
        Me.ListName_lbl.Location = New System.Drawing.Point(431, 536)
        Me.ListName_lbl.Name = "ListName_lbl"
        Me.ListName_lbl.Size = New System.Drawing.Size(206, 13)
        Me.ListName_lbl.TabIndex = 614
        Me.ListName_lbl.Text = "Название списка радиостанций Behold"
        Me.ListName_lbl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ВозобновлЗвукОповещ_V
        '
        Me.ВозобновлЗвукОповещ_V.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ВозобновлЗвукОповещ_V.Checked = True
        Me.ВозобновлЗвукОповещ_V.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ВозобновлЗвукОповещ_V.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ВозобновлЗвукОповещ_V.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ВозобновлЗвукОповещ_V.ForeColor = System.Drawing.Color.LightGray
        Me.ВозобновлЗвукОповещ_V.Location = New System.Drawing.Point(454, 315)
        Me.ВозобновлЗвукОповещ_V.Name = "ВозобновлЗвукОповещ_V"
        Me.ВозобновлЗвукОповещ_V.Size = New System.Drawing.Size(218, 30)
        Me.ВозобновлЗвукОповещ_V.TabIndex = 598
        Me.ВозобновлЗвукОповещ_V.Text = "Возобновлять звук. оповещение " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "после  восстановления вещания"
        Me.ВозобновлЗвукОповещ_V.UseCompatibleTextRendering = True
        Me.ВозобновлЗвукОповещ_V.UseVisualStyleBackColor = True
        '
        'About_Bttn
        '
        Me.About_Bttn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.About_Bttn.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.About_Bttn.BackgroundImage = CType(resources.GetObject("About_Bttn.BackgroundImage"), System.Drawing.Image)
        Me.About_Bttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.About_Bttn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.About_Bttn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.About_Bttn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.About_Bttn.ForeColor = System.Drawing.Color.LightGray
        Me.About_Bttn.Location = New System.Drawing.Point(541, 1)
        Me.About_Bttn.Name = "About_Bttn"
        Me.About_Bttn.Size = New System.Drawing.Size(27, 25)
        Me.About_Bttn.TabIndex = 498
        Me.About_Bttn.Text = "©"
        Me.About_Bttn.UseVisualStyleBackColor = False
        '
        'Opisanie_Bttn
        '
        Me.Opisanie_Bttn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Opisanie_Bttn.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.Opisanie_Bttn.BackgroundImage = CType(resources.GetObject("Opisanie_Bttn.BackgroundImage"), System.Drawing.Image)
        Me.Opisanie_Bttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Opisanie_Bttn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Opisanie_Bttn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Opisanie_Bttn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Opisanie_Bttn.ForeColor = System.Drawing.Color.LightGray
        Me.Opisanie_Bttn.Image = CType(resources.GetObject("Opisanie_Bttn.Image"), System.Drawing.Image)
        Me.Opisanie_Bttn.Location = New System.Drawing.Point(567, 1)
        Me.Opisanie_Bttn.Name = "Opisanie_Bttn"
        Me.Opisanie_Bttn.Size = New System.Drawing.Size(27, 25)
        Me.Opisanie_Bttn.TabIndex = 497
        Me.Opisanie_Bttn.UseVisualStyleBackColor = False
        '
        'ObnovitObshNastr_Bttn
        '
        Me.ObnovitObshNastr_Bttn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ObnovitObshNastr_Bttn.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.ObnovitObshNastr_Bttn.BackgroundImage = CType(resources.GetObject("ObnovitObshNastr_Bttn.BackgroundImage"), System.Drawing.Image)
        Me.ObnovitObshNastr_Bttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ObnovitObshNastr_Bttn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ObnovitObshNastr_Bttn.ForeColor = System.Drawing.Color.Gainsboro
        Me.ObnovitObshNastr_Bttn.Image = CType(resources.GetObject("ObnovitObshNastr_Bttn.Image"), System.Drawing.Image)
        Me.ObnovitObshNastr_Bttn.Location = New System.Drawing.Point(593, 1)
        Me.ObnovitObshNastr_Bttn.Name = "ObnovitObshNastr_Bttn"
        Me.ObnovitObshNastr_Bttn.Size = New System.Drawing.Size(27, 25)
        Me.ObnovitObshNastr_Bttn.TabIndex = 496
        Me.ObnovitObshNastr_Bttn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ObnovitObshNastr_Bttn.UseVisualStyleBackColor = False
        '
        'Svernyt0_Bttn
        '
        Me.Svernyt0_Bttn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Svernyt0_Bttn.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Svernyt0_Bttn.BackgroundImage = CType(resources.GetObject("Svernyt0_Bttn.BackgroundImage"), System.Drawing.Image)
        Me.Svernyt0_Bttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Svernyt0_Bttn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Svernyt0_Bttn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Svernyt0_Bttn.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Svernyt0_Bttn.ForeColor = System.Drawing.Color.LightGray
        Me.Svernyt0_Bttn.Image = CType(resources.GetObject("Svernyt0_Bttn.Image"), System.Drawing.Image)
        Me.Svernyt0_Bttn.Location = New System.Drawing.Point(645, 1)
        Me.Svernyt0_Bttn.Name = "Svernyt0_Bttn"
        Me.Svernyt0_Bttn.Size = New System.Drawing.Size(27, 25)
        Me.Svernyt0_Bttn.TabIndex = 469
        Me.Svernyt0_Bttn.UseVisualStyleBackColor = False
        '
        'SaveNastr_Bttn
        '
        Me.SaveNastr_Bttn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SaveNastr_Bttn.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.SaveNastr_Bttn.BackgroundImage = CType(resources.GetObject("SaveNastr_Bttn.BackgroundImage"), System.Drawing.Image)
        Me.SaveNastr_Bttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SaveNastr_Bttn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SaveNastr_Bttn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SaveNastr_Bttn.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.SaveNastr_Bttn.ForeColor = System.Drawing.Color.Gainsboro
        Me.SaveNastr_Bttn.Image = CType(resources.GetObject("SaveNastr_Bttn.Image"), System.Drawing.Image)
        Me.SaveNastr_Bttn.Location = New System.Drawing.Point(619, 1)
        Me.SaveNastr_Bttn.Name = "SaveNastr_Bttn"
        Me.SaveNastr_Bttn.Size = New System.Drawing.Size(27, 25)
        Me.SaveNastr_Bttn.TabIndex = 341
        Me.SaveNastr_Bttn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SaveNastr_Bttn.UseVisualStyleBackColor = False
        '
        'InDevice_LB
        '
        Me.InDevice_LB.BackColor = System.Drawing.SystemColors.Control
        Me.InDevice_LB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InDevice_LB.FormattingEnabled = True
        Me.InDevice_LB.Location = New System.Drawing.Point(10, 57)
        Me.InDevice_LB.Name = "InDevice_LB"
        Me.InDevice_LB.Size = New System.Drawing.Size(330, 82)
        Me.InDevice_LB.TabIndex = 594
        Me.InDevice_LB.TabStop = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label3.ForeColor = System.Drawing.Color.LightGray
        Me.Label3.Location = New System.Drawing.Point(339, 38)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(333, 16)
        Me.Label3.TabIndex = 591
        Me.Label3.Text = "ВЫХОДное звук. устр-во для контроля звука программой"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BeholdPyt_TB
        '
        Me.BeholdPyt_TB.BackColor = System.Drawing.Color.DimGray
        Me.BeholdPyt_TB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.BeholdPyt_TB.ForeColor = System.Drawing.Color.LightGray
        Me.BeholdPyt_TB.Location = New System.Drawing.Point(10, 553)
        Me.BeholdPyt_TB.Name = "BeholdPyt_TB"
        Me.BeholdPyt_TB.Size = New System.Drawing.Size(422, 22)
        Me.BeholdPyt_TB.TabIndex = 586
        Me.BeholdPyt_TB.Text = "C:\Program Files\BeholdTV\"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label8.ForeColor = System.Drawing.Color.LightGray
        Me.Label8.Location = New System.Drawing.Point(10, 536)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(150, 13)
        Me.Label8.TabIndex = 588
        Me.Label8.Text = "Папка с программой Behold"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label25.ForeColor = System.Drawing.Color.LightGray
        Me.Label25.Location = New System.Drawing.Point(10, 164)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(129, 13)
        Me.Label25.TabIndex = 585
        Me.Label25.Text = "Порог отсутствия звука"
        '
        'YrovenNetZvyka_CB
        '
        Me.YrovenNetZvyka_CB.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.YrovenNetZvyka_CB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.YrovenNetZvyka_CB.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.YrovenNetZvyka_CB.ForeColor = System.Drawing.Color.LightGray
        Me.YrovenNetZvyka_CB.FormatString = "N0"
        Me.YrovenNetZvyka_CB.FormattingEnabled = True
        Me.YrovenNetZvyka_CB.Items.AddRange(New Object() {"0", "4", "6", "8", "10", "12", "14", "16", "18", "20", "22", "24", "26", "28", "30", "32", "34", "36", "38", "40", "42", "44", "46", "48", "50", "60", "70", "80", "90", "98"})
        Me.YrovenNetZvyka_CB.Location = New System.Drawing.Point(172, 159)
        Me.YrovenNetZvyka_CB.MaxLength = 2
        Me.YrovenNetZvyka_CB.Name = "YrovenNetZvyka_CB"
        Me.YrovenNetZvyka_CB.Size = New System.Drawing.Size(56, 24)
        Me.YrovenNetZvyka_CB.TabIndex = 584
        Me.YrovenNetZvyka_CB.Text = "16"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label5.ForeColor = System.Drawing.Color.LightGray
        Me.Label5.Location = New System.Drawing.Point(7, 38)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(333, 16)
        Me.Label5.TabIndex = 576
        Me.Label5.Text = "ВХОДное звук. устр-во для громкой прослушки р/станций"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PicPredv_V
        '
        Me.PicPredv_V.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PicPredv_V.Checked = True
        Me.PicPredv_V.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PicPredv_V.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicPredv_V.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.PicPredv_V.ForeColor = System.Drawing.Color.LightGray
        Me.PicPredv_V.Location = New System.Drawing.Point(454, 340)
        Me.PicPredv_V.Name = "PicPredv_V"
        Me.PicPredv_V.Size = New System.Drawing.Size(218, 30)
        Me.PicPredv_V.TabIndex = 573
        Me.PicPredv_V.Text = "Пикать при предв. сработках"
        Me.PicPredv_V.UseCompatibleTextRendering = True
        Me.PicPredv_V.UseVisualStyleBackColor = True
        '
        'АвтоОбновлТаблОтчёта_V
        '
        Me.АвтоОбновлТаблОтчёта_V.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.АвтоОбновлТаблОтчёта_V.Checked = True
        Me.АвтоОбновлТаблОтчёта_V.CheckState = System.Windows.Forms.CheckState.Checked
        Me.АвтоОбновлТаблОтчёта_V.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.АвтоОбновлТаблОтчёта_V.ForeColor = System.Drawing.Color.LightGray
        Me.АвтоОбновлТаблОтчёта_V.Location = New System.Drawing.Point(454, 235)
        Me.АвтоОбновлТаблОтчёта_V.Name = "АвтоОбновлТаблОтчёта_V"
        Me.АвтоОбновлТаблОтчёта_V.Size = New System.Drawing.Size(218, 20)
        Me.АвтоОбновлТаблОтчёта_V.TabIndex = 570
        Me.АвтоОбновлТаблОтчёта_V.Text = "Автообновление табличного отчёта"
        Me.АвтоОбновлТаблОтчёта_V.UseCompatibleTextRendering = True
        Me.АвтоОбновлТаблОтчёта_V.UseVisualStyleBackColor = True
        '
        'Vsplivat_V
        '
        Me.Vsplivat_V.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Vsplivat_V.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Vsplivat_V.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Vsplivat_V.ForeColor = System.Drawing.Color.LightGray
        Me.Vsplivat_V.Location = New System.Drawing.Point(454, 212)
        Me.Vsplivat_V.Name = "Vsplivat_V"
        Me.Vsplivat_V.Size = New System.Drawing.Size(218, 20)
        Me.Vsplivat_V.TabIndex = 568
        Me.Vsplivat_V.Text = "Всплывать при авариях"
        Me.Vsplivat_V.UseCompatibleTextRendering = True
        Me.Vsplivat_V.UseVisualStyleBackColor = True
        '
        'HranitZapisi_CB
        '
        Me.HranitZapisi_CB.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.HranitZapisi_CB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.HranitZapisi_CB.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.HranitZapisi_CB.ForeColor = System.Drawing.Color.LightGray
        Me.HranitZapisi_CB.FormattingEnabled = True
        Me.HranitZapisi_CB.Items.AddRange(New Object() {"--", "2", "4", "7", "8", "10", "14", "20", "30", "32", "60", "90"})
        Me.HranitZapisi_CB.Location = New System.Drawing.Point(105, 491)
        Me.HranitZapisi_CB.Name = "HranitZapisi_CB"
        Me.HranitZapisi_CB.Size = New System.Drawing.Size(40, 24)
        Me.HranitZapisi_CB.TabIndex = 556
        Me.HranitZapisi_CB.Text = "32"
        '
        'HranitOt4eti_Lbl
        '
        Me.HranitOt4eti_Lbl.ForeColor = System.Drawing.Color.LightGray
        Me.HranitOt4eti_Lbl.Location = New System.Drawing.Point(10, 491)
        Me.HranitOt4eti_Lbl.Name = "HranitOt4eti_Lbl"
        Me.HranitOt4eti_Lbl.Size = New System.Drawing.Size(179, 29)
        Me.HranitOt4eti_Lbl.TabIndex = 555
        Me.HranitOt4eti_Lbl.Text = "Хранить отчёты                    дней.  Потом удалять."
        '
        'NastrLeft_Lbl
        '
        Me.NastrLeft_Lbl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NastrLeft_Lbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.NastrLeft_Lbl.ForeColor = System.Drawing.Color.Gray
        Me.NastrLeft_Lbl.Location = New System.Drawing.Point(431, 2)
        Me.NastrLeft_Lbl.Name = "NastrLeft_Lbl"
        Me.NastrLeft_Lbl.Size = New System.Drawing.Size(35, 20)
        Me.NastrLeft_Lbl.TabIndex = 485
        Me.NastrLeft_Lbl.Text = "0000"
        Me.NastrLeft_Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.NastrLeft_Lbl.Visible = False
        '
        'NastrTop_Lbl
        '
        Me.NastrTop_Lbl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NastrTop_Lbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.NastrTop_Lbl.ForeColor = System.Drawing.Color.Gray
        Me.NastrTop_Lbl.Location = New System.Drawing.Point(482, 2)
        Me.NastrTop_Lbl.Name = "NastrTop_Lbl"
        Me.NastrTop_Lbl.Size = New System.Drawing.Size(31, 20)
        Me.NastrTop_Lbl.TabIndex = 484
        Me.NastrTop_Lbl.Text = "0000"
        Me.NastrTop_Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.NastrTop_Lbl.Visible = False
        '
        'BeholdPyt_Bttn
        '
        Me.BeholdPyt_Bttn.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.BeholdPyt_Bttn.BackgroundImage = CType(resources.GetObject("BeholdPyt_Bttn.BackgroundImage"), System.Drawing.Image)
        Me.BeholdPyt_Bttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BeholdPyt_Bttn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BeholdPyt_Bttn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BeholdPyt_Bttn.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BeholdPyt_Bttn.ForeColor = System.Drawing.Color.Black
        Me.BeholdPyt_Bttn.Image = CType(resources.GetObject("BeholdPyt_Bttn.Image"), System.Drawing.Image)
        Me.BeholdPyt_Bttn.Location = New System.Drawing.Point(172, 528)
        Me.BeholdPyt_Bttn.Name = "BeholdPyt_Bttn"
        Me.BeholdPyt_Bttn.Size = New System.Drawing.Size(58, 24)
        Me.BeholdPyt_Bttn.TabIndex = 587
        Me.BeholdPyt_Bttn.TabStop = False
        Me.BeholdPyt_Bttn.UseVisualStyleBackColor = False
        '
        'СохрНастрАпрослуш_кн
        '
        Me.СохрНастрАпрослуш_кн.Controls.Add(Me.ОбщНастр)
        Me.СохрНастрАпрослуш_кн.Controls.Add(Me.Fn)
        Me.СохрНастрАпрослуш_кн.Controls.Add(Me.Автопрослушивание)
        Me.СохрНастрАпрослуш_кн.Controls.Add(Me.Email)
        Me.СохрНастрАпрослуш_кн.Controls.Add(Me.СМС)
        Me.СохрНастрАпрослуш_кн.Controls.Add(Me.USB_modem)
        Me.СохрНастрАпрослуш_кн.Location = New System.Drawing.Point(-2, -1)
        Me.СохрНастрАпрослуш_кн.Name = "СохрНастрАпрослуш_кн"
        Me.СохрНастрАпрослуш_кн.SelectedIndex = 0
        Me.СохрНастрАпрослуш_кн.Size = New System.Drawing.Size(688, 632)
        Me.СохрНастрАпрослуш_кн.TabIndex = 378
        '
        'Fn
        '
        Me.Fn.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.Fn.Controls.Add(Me.ЗащитаОтВыходаЗаЭкран_V)
        Me.Fn.Controls.Add(Me.TextBox7)
        Me.Fn.Controls.Add(Me.GroupBox3)
        Me.Fn.Controls.Add(Me.GroupBox4)
        Me.Fn.Controls.Add(Me.GroupBox2)
        Me.Fn.Controls.Add(Me.ПрилипаниеРСТАНЦИИ_гр)
        Me.Fn.Controls.Add(Me.FnFocuss)
        Me.Fn.Controls.Add(Me.Ant1_t4k)
        Me.Fn.Controls.Add(Me.Ant2_t4k)
        Me.Fn.Controls.Add(Me.Label10)
        Me.Fn.Controls.Add(Me.Tablo1)
        Me.Fn.Controls.Add(Me.Svernyt1_Bttn)
        Me.Fn.Controls.Add(Me.ObnNastr1_Bttn)
        Me.Fn.Controls.Add(Me.SohranitObshNastr1_Bttn)
        Me.Fn.Location = New System.Drawing.Point(4, 22)
        Me.Fn.Name = "Fn"
        Me.Fn.Padding = New System.Windows.Forms.Padding(3)
        Me.Fn.Size = New System.Drawing.Size(680, 606)
        Me.Fn.TabIndex = 7
        Me.Fn.Text = "Интерфейс / Fn"
        '
        'ЗащитаОтВыходаЗаЭкран_V
        '
        Me.ЗащитаОтВыходаЗаЭкран_V.AutoSize = True
        Me.ЗащитаОтВыходаЗаЭкран_V.Checked = True
        Me.ЗащитаОтВыходаЗаЭкран_V.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ЗащитаОтВыходаЗаЭкран_V.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ЗащитаОтВыходаЗаЭкран_V.ForeColor = System.Drawing.Color.Gainsboro
        Me.ЗащитаОтВыходаЗаЭкран_V.Location = New System.Drawing.Point(495, 559)
        Me.ЗащитаОтВыходаЗаЭкран_V.Name = "ЗащитаОтВыходаЗаЭкран_V"
        Me.ЗащитаОтВыходаЗаЭкран_V.Size = New System.Drawing.Size(175, 30)
        Me.ЗащитаОтВыходаЗаЭкран_V.TabIndex = 627
        Me.ЗащитаОтВыходаЗаЭкран_V.Text = "Не давать окнам программы" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "выходить за пределы экрана"
        Me.ЗащитаОтВыходаЗаЭкран_V.UseVisualStyleBackColor = True
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TextBox7.ForeColor = System.Drawing.Color.LightGray
        Me.TextBox7.Location = New System.Drawing.Point(10, 502)
        Me.TextBox7.Multiline = True
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(325, 87)
        Me.TextBox7.TabIndex = 626
        Me.TextBox7.Text = resources.GetString("TextBox7.Text")
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.NastrFn_Bttn)
        Me.GroupBox3.Controls.Add(Me.АвтопоискИстFn_V)
        Me.GroupBox3.Controls.Add(Me.FnHwndList_Lb)
        Me.GroupBox3.Controls.Add(Me.HWND_lbl)
        Me.GroupBox3.Controls.Add(Me.ContrFn_V)
        Me.GroupBox3.ForeColor = System.Drawing.Color.LightGray
        Me.GroupBox3.Location = New System.Drawing.Point(345, 340)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(325, 120)
        Me.GroupBox3.TabIndex = 625
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Настройка определения статуса Fn (состояния несущей)"
        '
        'NastrFn_Bttn
        '
        Me.NastrFn_Bttn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.NastrFn_Bttn.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.NastrFn_Bttn.BackgroundImage = CType(resources.GetObject("NastrFn_Bttn.BackgroundImage"), System.Drawing.Image)
        Me.NastrFn_Bttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.NastrFn_Bttn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NastrFn_Bttn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.NastrFn_Bttn.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.NastrFn_Bttn.ForeColor = System.Drawing.Color.LightGray
        Me.NastrFn_Bttn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.NastrFn_Bttn.Location = New System.Drawing.Point(5, 92)
        Me.NastrFn_Bttn.Name = "NastrFn_Bttn"
        Me.NastrFn_Bttn.Size = New System.Drawing.Size(164, 24)
        Me.NastrFn_Bttn.TabIndex = 612
        Me.NastrFn_Bttn.Text = "Настроить контроль Fn"
        Me.NastrFn_Bttn.UseVisualStyleBackColor = False
        '
        'АвтопоискИстFn_V
        '
        Me.АвтопоискИстFn_V.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.АвтопоискИстFn_V.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.АвтопоискИстFn_V.Checked = True
        Me.АвтопоискИстFn_V.CheckState = System.Windows.Forms.CheckState.Checked
        Me.АвтопоискИстFn_V.Cursor = System.Windows.Forms.Cursors.Hand
        Me.АвтопоискИстFn_V.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.АвтопоискИстFn_V.ForeColor = System.Drawing.Color.LightGray
        Me.АвтопоискИстFn_V.Location = New System.Drawing.Point(8, 19)
        Me.АвтопоискИстFn_V.Name = "АвтопоискИстFn_V"
        Me.АвтопоискИстFn_V.Size = New System.Drawing.Size(300, 23)
        Me.АвтопоискИстFn_V.TabIndex = 626
        Me.АвтопоискИстFn_V.Text = "Автопоиск источника Fn при запуске контроля"
        Me.АвтопоискИстFn_V.UseCompatibleTextRendering = True
        Me.АвтопоискИстFn_V.UseVisualStyleBackColor = True
        '
        'FnHwndList_Lb
        '
        Me.FnHwndList_Lb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FnHwndList_Lb.BackColor = System.Drawing.SystemColors.Info
        Me.FnHwndList_Lb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FnHwndList_Lb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.FnHwndList_Lb.FormattingEnabled = True
        Me.FnHwndList_Lb.Items.AddRange(New Object() {"Поле контроля Fn"})
        Me.FnHwndList_Lb.Location = New System.Drawing.Point(179, 74)
        Me.FnHwndList_Lb.Name = "FnHwndList_Lb"
        Me.FnHwndList_Lb.Size = New System.Drawing.Size(129, 43)
        Me.FnHwndList_Lb.TabIndex = 614
        '
        'HWND_lbl
        '
        Me.HWND_lbl.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.HWND_lbl.AutoSize = True
        Me.HWND_lbl.ForeColor = System.Drawing.Color.Gray
        Me.HWND_lbl.Location = New System.Drawing.Point(180, 59)
        Me.HWND_lbl.Name = "HWND_lbl"
        Me.HWND_lbl.Size = New System.Drawing.Size(102, 13)
        Me.HWND_lbl.TabIndex = 626
        Me.HWND_lbl.Text = "HWND настр (max)"
        '
        'ContrFn_V
        '
        Me.ContrFn_V.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ContrFn_V.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ContrFn_V.Checked = True
        Me.ContrFn_V.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ContrFn_V.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ContrFn_V.ForeColor = System.Drawing.Color.LightGray
        Me.ContrFn_V.Location = New System.Drawing.Point(8, 71)
        Me.ContrFn_V.Name = "ContrFn_V"
        Me.ContrFn_V.Size = New System.Drawing.Size(160, 20)
        Me.ContrFn_V.TabIndex = 613
        Me.ContrFn_V.Text = "Контролировать Fn"
        Me.ContrFn_V.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.ОТЧЁТнеприлипатьРСт_тчк)
        Me.GroupBox4.Controls.Add(Me.ОТЧЁТснизуРСт_тчк)
        Me.GroupBox4.Controls.Add(Me.ОТЧЁТсправаРСт_тчк)
        Me.GroupBox4.Controls.Add(Me.ОТЧЁТсверхуРСт_тчк)
        Me.GroupBox4.Controls.Add(Me.ОТЧЁТслеваРСт_тчк)
        Me.GroupBox4.ForeColor = System.Drawing.Color.LightGray
        Me.GroupBox4.Location = New System.Drawing.Point(10, 340)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(299, 120)
        Me.GroupBox4.TabIndex = 625
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Прилипание окна  ОТЧЁТ к окну  Р/СТАНЦИИ"
        '
        'ОТЧЁТнеприлипатьРСт_тчк
        '
        Me.ОТЧЁТнеприлипатьРСт_тчк.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ОТЧЁТнеприлипатьРСт_тчк.Checked = True
        Me.ОТЧЁТнеприлипатьРСт_тчк.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ОТЧЁТнеприлипатьРСт_тчк.ForeColor = System.Drawing.Color.LightGray
        Me.ОТЧЁТнеприлипатьРСт_тчк.Location = New System.Drawing.Point(186, 82)
        Me.ОТЧЁТнеприлипатьРСт_тчк.Name = "ОТЧЁТнеприлипатьРСт_тчк"
        Me.ОТЧЁТнеприлипатьРСт_тчк.Size = New System.Drawing.Size(100, 16)
        Me.ОТЧЁТнеприлипатьРСт_тчк.TabIndex = 508
        Me.ОТЧЁТнеприлипатьРСт_тчк.TabStop = True
        Me.ОТЧЁТнеприлипатьРСт_тчк.Text = "не прилипать"
        Me.ОТЧЁТнеприлипатьРСт_тчк.UseVisualStyleBackColor = True
        '
        'ОТЧЁТснизуРСт_тчк
        '
        Me.ОТЧЁТснизуРСт_тчк.AutoSize = True
        Me.ОТЧЁТснизуРСт_тчк.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ОТЧЁТснизуРСт_тчк.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ОТЧЁТснизуРСт_тчк.ForeColor = System.Drawing.Color.LightGray
        Me.ОТЧЁТснизуРСт_тчк.Location = New System.Drawing.Point(60, 81)
        Me.ОТЧЁТснизуРСт_тчк.Name = "ОТЧЁТснизуРСт_тчк"
        Me.ОТЧЁТснизуРСт_тчк.Size = New System.Drawing.Size(40, 30)
        Me.ОТЧЁТснизуРСт_тчк.TabIndex = 507
        Me.ОТЧЁТснизуРСт_тчк.Text = "снизу"
        Me.ОТЧЁТснизуРСт_тчк.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ОТЧЁТснизуРСт_тчк.UseVisualStyleBackColor = True
        '
        'ОТЧЁТсправаРСт_тчк
        '
        Me.ОТЧЁТсправаРСт_тчк.AutoSize = True
        Me.ОТЧЁТсправаРСт_тчк.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ОТЧЁТсправаРСт_тчк.ForeColor = System.Drawing.Color.LightGray
        Me.ОТЧЁТсправаРСт_тчк.Location = New System.Drawing.Point(98, 58)
        Me.ОТЧЁТсправаРСт_тчк.Name = "ОТЧЁТсправаРСт_тчк"
        Me.ОТЧЁТсправаРСт_тчк.Size = New System.Drawing.Size(61, 17)
        Me.ОТЧЁТсправаРСт_тчк.TabIndex = 506
        Me.ОТЧЁТсправаРСт_тчк.Text = "справа"
        Me.ОТЧЁТсправаРСт_тчк.UseVisualStyleBackColor = True
        '
        'ОТЧЁТсверхуРСт_тчк
        '
        Me.ОТЧЁТсверхуРСт_тчк.AutoSize = True
        Me.ОТЧЁТсверхуРСт_тчк.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ОТЧЁТсверхуРСт_тчк.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ОТЧЁТсверхуРСт_тчк.ForeColor = System.Drawing.Color.LightGray
        Me.ОТЧЁТсверхуРСт_тчк.Location = New System.Drawing.Point(57, 22)
        Me.ОТЧЁТсверхуРСт_тчк.Name = "ОТЧЁТсверхуРСт_тчк"
        Me.ОТЧЁТсверхуРСт_тчк.Size = New System.Drawing.Size(45, 30)
        Me.ОТЧЁТсверхуРСт_тчк.TabIndex = 504
        Me.ОТЧЁТсверхуРСт_тчк.Text = "сверху"
        Me.ОТЧЁТсверхуРСт_тчк.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ОТЧЁТсверхуРСт_тчк.UseVisualStyleBackColor = True
        '
        'ОТЧЁТслеваРСт_тчк
        '
        Me.ОТЧЁТслеваРСт_тчк.AutoSize = True
        Me.ОТЧЁТслеваРСт_тчк.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ОТЧЁТслеваРСт_тчк.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ОТЧЁТслеваРСт_тчк.ForeColor = System.Drawing.Color.LightGray
        Me.ОТЧЁТслеваРСт_тчк.Location = New System.Drawing.Point(6, 58)
        Me.ОТЧЁТслеваРСт_тчк.Name = "ОТЧЁТслеваРСт_тчк"
        Me.ОТЧЁТслеваРСт_тчк.Size = New System.Drawing.Size(55, 17)
        Me.ОТЧЁТслеваРСт_тчк.TabIndex = 505
        Me.ОТЧЁТслеваРСт_тчк.Text = "слева"
        Me.ОТЧЁТслеваРСт_тчк.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ОТЧЁТслеваРСт_тчк.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ОТЧЁТнеприлипать_тчк)
        Me.GroupBox2.Controls.Add(Me.ОТЧЁТснизу_тчк)
        Me.GroupBox2.Controls.Add(Me.ОТЧЁТсправа_тчк)
        Me.GroupBox2.Controls.Add(Me.ОТЧЁТсверху_тчк)
        Me.GroupBox2.Controls.Add(Me.ОТЧЁТслева_тчк)
        Me.GroupBox2.ForeColor = System.Drawing.Color.LightGray
        Me.GroupBox2.Location = New System.Drawing.Point(10, 180)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(299, 120)
        Me.GroupBox2.TabIndex = 624
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Прилипание окна  ОТЧЁТ  к основной ПУ"
        '
        'ОТЧЁТнеприлипать_тчк
        '
        Me.ОТЧЁТнеприлипать_тчк.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ОТЧЁТнеприлипать_тчк.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ОТЧЁТнеприлипать_тчк.ForeColor = System.Drawing.Color.LightGray
        Me.ОТЧЁТнеприлипать_тчк.Location = New System.Drawing.Point(186, 82)
        Me.ОТЧЁТнеприлипать_тчк.Name = "ОТЧЁТнеприлипать_тчк"
        Me.ОТЧЁТнеприлипать_тчк.Size = New System.Drawing.Size(100, 16)
        Me.ОТЧЁТнеприлипать_тчк.TabIndex = 508
        Me.ОТЧЁТнеприлипать_тчк.Text = "не прилипать"
        Me.ОТЧЁТнеприлипать_тчк.UseVisualStyleBackColor = True
        '
        'ОТЧЁТснизу_тчк
        '
        Me.ОТЧЁТснизу_тчк.AutoSize = True
        Me.ОТЧЁТснизу_тчк.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ОТЧЁТснизу_тчк.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ОТЧЁТснизу_тчк.ForeColor = System.Drawing.Color.LightGray
        Me.ОТЧЁТснизу_тчк.Location = New System.Drawing.Point(60, 81)
        Me.ОТЧЁТснизу_тчк.Name = "ОТЧЁТснизу_тчк"
        Me.ОТЧЁТснизу_тчк.Size = New System.Drawing.Size(40, 30)
        Me.ОТЧЁТснизу_тчк.TabIndex = 507
        Me.ОТЧЁТснизу_тчк.Text = "снизу"
        Me.ОТЧЁТснизу_тчк.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ОТЧЁТснизу_тчк.UseVisualStyleBackColor = True
        '
        'ОТЧЁТсправа_тчк
        '
        Me.ОТЧЁТсправа_тчк.AutoSize = True
        Me.ОТЧЁТсправа_тчк.Checked = True
        Me.ОТЧЁТсправа_тчк.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ОТЧЁТсправа_тчк.ForeColor = System.Drawing.Color.LightGray
        Me.ОТЧЁТсправа_тчк.Location = New System.Drawing.Point(98, 58)
        Me.ОТЧЁТсправа_тчк.Name = "ОТЧЁТсправа_тчк"
        Me.ОТЧЁТсправа_тчк.Size = New System.Drawing.Size(61, 17)
        Me.ОТЧЁТсправа_тчк.TabIndex = 506
        Me.ОТЧЁТсправа_тчк.TabStop = True
        Me.ОТЧЁТсправа_тчк.Text = "справа"
        Me.ОТЧЁТсправа_тчк.UseVisualStyleBackColor = True
        '
        'ОТЧЁТсверху_тчк
        '
        Me.ОТЧЁТсверху_тчк.AutoSize = True
        Me.ОТЧЁТсверху_тчк.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ОТЧЁТсверху_тчк.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ОТЧЁТсверху_тчк.ForeColor = System.Drawing.Color.LightGray
        Me.ОТЧЁТсверху_тчк.Location = New System.Drawing.Point(57, 22)
        Me.ОТЧЁТсверху_тчк.Name = "ОТЧЁТсверху_тчк"
        Me.ОТЧЁТсверху_тчк.Size = New System.Drawing.Size(45, 30)
        Me.ОТЧЁТсверху_тчк.TabIndex = 504
        Me.ОТЧЁТсверху_тчк.Text = "сверху"
        Me.ОТЧЁТсверху_тчк.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ОТЧЁТсверху_тчк.UseVisualStyleBackColor = True
        '
        'ОТЧЁТслева_тчк
        '
        Me.ОТЧЁТслева_тчк.AutoSize = True
        Me.ОТЧЁТслева_тчк.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ОТЧЁТслева_тчк.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ОТЧЁТслева_тчк.ForeColor = System.Drawing.Color.LightGray
        Me.ОТЧЁТслева_тчк.Location = New System.Drawing.Point(6, 58)
        Me.ОТЧЁТслева_тчк.Name = "ОТЧЁТслева_тчк"
        Me.ОТЧЁТслева_тчк.Size = New System.Drawing.Size(55, 17)
        Me.ОТЧЁТслева_тчк.TabIndex = 505
        Me.ОТЧЁТслева_тчк.Text = "слева"
        Me.ОТЧЁТслева_тчк.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ОТЧЁТслева_тчк.UseVisualStyleBackColor = True
        '
        'ПрилипаниеРСТАНЦИИ_гр
        '
        Me.ПрилипаниеРСТАНЦИИ_гр.Controls.Add(Me.РСнеприлипать_тчк)
        Me.ПрилипаниеРСТАНЦИИ_гр.Controls.Add(Me.РСснизу_тчк)
        Me.ПрилипаниеРСТАНЦИИ_гр.Controls.Add(Me.РСсправа_тчк)
        Me.ПрилипаниеРСТАНЦИИ_гр.Controls.Add(Me.РСсверху_тчк)
        Me.ПрилипаниеРСТАНЦИИ_гр.Controls.Add(Me.РСслева_тчк)
        Me.ПрилипаниеРСТАНЦИИ_гр.ForeColor = System.Drawing.Color.LightGray
        Me.ПрилипаниеРСТАНЦИИ_гр.Location = New System.Drawing.Point(10, 20)
        Me.ПрилипаниеРСТАНЦИИ_гр.Name = "ПрилипаниеРСТАНЦИИ_гр"
        Me.ПрилипаниеРСТАНЦИИ_гр.Size = New System.Drawing.Size(299, 120)
        Me.ПрилипаниеРСТАНЦИИ_гр.TabIndex = 623
        Me.ПрилипаниеРСТАНЦИИ_гр.TabStop = False
        Me.ПрилипаниеРСТАНЦИИ_гр.Text = "Прилипание окна  Р/СТАНЦИИ  к основной ПУ"
        '
        'РСнеприлипать_тчк
        '
        Me.РСнеприлипать_тчк.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.РСнеприлипать_тчк.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.РСнеприлипать_тчк.ForeColor = System.Drawing.Color.LightGray
        Me.РСнеприлипать_тчк.Location = New System.Drawing.Point(186, 82)
        Me.РСнеприлипать_тчк.Name = "РСнеприлипать_тчк"
        Me.РСнеприлипать_тчк.Size = New System.Drawing.Size(100, 16)
        Me.РСнеприлипать_тчк.TabIndex = 508
        Me.РСнеприлипать_тчк.Text = "не прилипать"
        Me.РСнеприлипать_тчк.UseVisualStyleBackColor = True
        '
        'РСснизу_тчк
        '
        Me.РСснизу_тчк.AutoSize = True
        Me.РСснизу_тчк.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.РСснизу_тчк.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.РСснизу_тчк.ForeColor = System.Drawing.Color.LightGray
        Me.РСснизу_тчк.Location = New System.Drawing.Point(60, 81)
        Me.РСснизу_тчк.Name = "РСснизу_тчк"
        Me.РСснизу_тчк.Size = New System.Drawing.Size(40, 30)
        Me.РСснизу_тчк.TabIndex = 507
        Me.РСснизу_тчк.Text = "снизу"
        Me.РСснизу_тчк.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.РСснизу_тчк.UseVisualStyleBackColor = True
        '
        'РСсправа_тчк
        '
        Me.РСсправа_тчк.AutoSize = True
        Me.РСсправа_тчк.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.РСсправа_тчк.ForeColor = System.Drawing.Color.LightGray
        Me.РСсправа_тчк.Location = New System.Drawing.Point(98, 58)
        Me.РСсправа_тчк.Name = "РСсправа_тчк"
        Me.РСсправа_тчк.Size = New System.Drawing.Size(61, 17)
        Me.РСсправа_тчк.TabIndex = 506
        Me.РСсправа_тчк.Text = "справа"
        Me.РСсправа_тчк.UseVisualStyleBackColor = True
        '
        'РСсверху_тчк
        '
        Me.РСсверху_тчк.AutoSize = True
        Me.РСсверху_тчк.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.РСсверху_тчк.Checked = True
        Me.РСсверху_тчк.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.РСсверху_тчк.ForeColor = System.Drawing.Color.LightGray
        Me.РСсверху_тчк.Location = New System.Drawing.Point(57, 22)
        Me.РСсверху_тчк.Name = "РСсверху_тчк"
        Me.РСсверху_тчк.Size = New System.Drawing.Size(45, 30)
        Me.РСсверху_тчк.TabIndex = 504
        Me.РСсверху_тчк.TabStop = True
        Me.РСсверху_тчк.Text = "сверху"
        Me.РСсверху_тчк.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.РСсверху_тчк.UseVisualStyleBackColor = True
        '
        'РСслева_тчк
        '
        Me.РСслева_тчк.AutoSize = True
        Me.РСслева_тчк.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.РСслева_тчк.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.РСслева_тчк.ForeColor = System.Drawing.Color.LightGray
        Me.РСслева_тчк.Location = New System.Drawing.Point(6, 58)
        Me.РСслева_тчк.Name = "РСслева_тчк"
        Me.РСслева_тчк.Size = New System.Drawing.Size(55, 17)
        Me.РСслева_тчк.TabIndex = 505
        Me.РСслева_тчк.Text = "слева"
        Me.РСслева_тчк.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.РСслева_тчк.UseVisualStyleBackColor = True
        '
        'FnFocuss
        '
        Me.FnFocuss.AutoSize = True
        Me.FnFocuss.ForeColor = System.Drawing.Color.LimeGreen
        Me.FnFocuss.Location = New System.Drawing.Point(316, 7)
        Me.FnFocuss.Name = "FnFocuss"
        Me.FnFocuss.Size = New System.Drawing.Size(53, 13)
        Me.FnFocuss.TabIndex = 616
        Me.FnFocuss.Text = "FnFocuss"
        '
        'Ant1_t4k
        '
        Me.Ant1_t4k.AutoSize = True
        Me.Ant1_t4k.BackColor = System.Drawing.Color.Transparent
        Me.Ant1_t4k.ForeColor = System.Drawing.Color.LightGray
        Me.Ant1_t4k.Location = New System.Drawing.Point(386, 4)
        Me.Ant1_t4k.Name = "Ant1_t4k"
        Me.Ant1_t4k.Size = New System.Drawing.Size(97, 17)
        Me.Ant1_t4k.TabIndex = 602
        Me.Ant1_t4k.Text = "Антенна 1  FM"
        Me.Ant1_t4k.UseVisualStyleBackColor = False
        '
        'Ant2_t4k
        '
        Me.Ant2_t4k.AutoSize = True
        Me.Ant2_t4k.BackColor = System.Drawing.Color.Transparent
        Me.Ant2_t4k.Checked = True
        Me.Ant2_t4k.ForeColor = System.Drawing.Color.LightGray
        Me.Ant2_t4k.Location = New System.Drawing.Point(495, 4)
        Me.Ant2_t4k.Name = "Ant2_t4k"
        Me.Ant2_t4k.Size = New System.Drawing.Size(96, 17)
        Me.Ant2_t4k.TabIndex = 601
        Me.Ant2_t4k.TabStop = True
        Me.Ant2_t4k.Text = "Антенна 2  TB"
        Me.Ant2_t4k.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label10.ForeColor = System.Drawing.Color.LightGray
        Me.Label10.Location = New System.Drawing.Point(378, 21)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(222, 13)
    End Sub

End Class
