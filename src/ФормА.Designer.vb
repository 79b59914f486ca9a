Partial Class ФормА
    Inherits System.Windows.Forms.Form

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ФормА))
        Me.ChnlName_lbl = New System.Windows.Forms.Label()
        Me.Zv_lbl = New System.Windows.Forms.Label()
        Me.R_lbl = New System.Windows.Forms.Label()
        Me.L_lbl = New System.Windows.Forms.Label()
        Me.Fn_Lbl = New System.Windows.Forms.Label()
        Me.Fnes_Lbl = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TimerInd = New System.Windows.Forms.Timer(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.TimerLR = New System.Windows.Forms.Timer(Me.components)
        Me.nChnl_lbl = New System.Windows.Forms.Label()
        Me.Tablo1 = New System.Windows.Forms.Label()
        Me.Focuss = New System.Windows.Forms.Label()
        Me.NotifyIconn = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ЭлКлкHH_Л = New System.Windows.Forms.Label()
        Me.ЭлКлкSS_Л = New System.Windows.Forms.Label()
        Me.ЭлКлк_Л = New System.Windows.Forms.Label()
        Me.ЭлКлк_Тмр = New System.Windows.Forms.Timer(Me.components)
        Me.VolumeBehold_lbl = New System.Windows.Forms.Label()
        Me.DvizhokBehold = New System.Windows.Forms.TrackBar()
        Me.FnOK_lbl = New System.Windows.Forms.Label()
        Me.SoundOnOff_V = New System.Windows.Forms.CheckBox()
        Me.User_нисп = New System.Windows.Forms.ComboBox()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.Удалить_польз_кн = New System.Windows.Forms.Button()
        Me.Автопрослушка_кн = New System.Windows.Forms.Button()
        Me.Автопрослушка_V = New System.Windows.Forms.CheckBox()
        Me.СостUSBмодема_lbl = New System.Windows.Forms.Label()
        Me.сф_тмр = New System.Windows.Forms.Timer(Me.components)
        Me.Pause_grey_bttn = New System.Windows.Forms.Button()
        Me.Pause_red_bttn = New System.Windows.Forms.Button()
        Me.BOTTOM_age = New System.Windows.Forms.PictureBox()
        Me.RIGHT_age = New System.Windows.Forms.PictureBox()
        Me.TOP_age = New System.Windows.Forms.PictureBox()
        Me.LEFT_age = New System.Windows.Forms.PictureBox()
        Me.ShowRst_Bttn = New System.Windows.Forms.Button()
        Me.ДеньНочь_кн = New System.Windows.Forms.Button()
        Me.GromkProsl_Bttn = New System.Windows.Forms.Button()
        Me.SoundCheck_Bttn = New System.Windows.Forms.Button()
        Me.GrBeholda_Bttn = New System.Windows.Forms.Button()
        Me.DvizhokGrBehold = New System.Windows.Forms.PictureBox()
        Me.LynkaZapisi = New System.Windows.Forms.PictureBox()
        Me.ShowTableOt4et_Bttn = New System.Windows.Forms.Button()
        Me.СохранитьНастр_кн = New System.Windows.Forms.Button()
        Me.Nastr_Bttn = New System.Windows.Forms.Button()
        Me.Refresh_Bttn = New System.Windows.Forms.Button()
        Me.ToTray_Bttn = New System.Windows.Forms.Button()
        Me.Svernut_Bttn = New System.Windows.Forms.Button()
        Me.Off_Bttn = New System.Windows.Forms.Button()
        Me.Top_lbl = New System.Windows.Forms.Label()
        Me.ZakrYrovnaNetZvyka_PB = New System.Windows.Forms.PictureBox()
        Me.FonNetZvyka_PB = New System.Windows.Forms.PictureBox()
        Me.Zakr_RR = New System.Windows.Forms.PictureBox()
        Me.YrovenR_PB = New System.Windows.Forms.PictureBox()
        Me.Zakr_LL = New System.Windows.Forms.PictureBox()
        Me.YrovenL_PB = New System.Windows.Forms.PictureBox()
        Me.LR_S4_Zakr_Fn_PB = New System.Windows.Forms.PictureBox()
        Me.LR_S4Fn_L_PB = New System.Windows.Forms.PictureBox()
        Me.LR_S4_Zakr_R_PB = New System.Windows.Forms.PictureBox()
        Me.LR_S4_R_PB = New System.Windows.Forms.PictureBox()
        Me.LR_S4_Zakr_L_PB = New System.Windows.Forms.PictureBox()
        Me.LR_S4_L_PB = New System.Windows.Forms.PictureBox()
        Me.PrevCh_Bttn = New System.Windows.Forms.Button()
        Me.NextCh_Bttn = New System.Windows.Forms.Button()
        Me.StartControl_Bttn = New System.Windows.Forms.Button()
        Me.StopControl_Bttn = New System.Windows.Forms.Button()
        CType(Me.DvizhokBehold, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BOTTOM_age, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RIGHT_age, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TOP_age, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LEFT_age, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DvizhokGrBehold, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LynkaZapisi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZakrYrovnaNetZvyka_PB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FonNetZvyka_PB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Zakr_RR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.YrovenR_PB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Zakr_LL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.YrovenL_PB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LR_S4_Zakr_Fn_PB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LR_S4Fn_L_PB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LR_S4_Zakr_R_PB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LR_S4_R_PB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LR_S4_Zakr_L_PB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LR_S4_L_PB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ChnlName_lbl
        '
        Me.ChnlName_lbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ChnlName_lbl.Font = New System.Drawing.Font("Arial Narrow", 18.0!)
        Me.ChnlName_lbl.ForeColor = System.Drawing.Color.LimeGreen
        Me.ChnlName_lbl.Location = New System.Drawing.Point(143, 23)
        Me.ChnlName_lbl.Name = "ChnlName_lbl"
        Me.ChnlName_lbl.Size = New System.Drawing.Size(246, 30)
        Me.ChnlName_lbl.TabIndex = 339
        Me.ChnlName_lbl.Text = "Название канала"
        Me.ChnlName_lbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Zv_lbl
        '
        Me.Zv_lbl.AutoSize = True
        Me.Zv_lbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Zv_lbl.ForeColor = System.Drawing.SystemColors.Control
        Me.Zv_lbl.Location = New System.Drawing.Point(44, 65)
        Me.Zv_lbl.MinimumSize = New System.Drawing.Size(22, 16)
        Me.Zv_lbl.Name = "Zv_lbl"
        Me.Zv_lbl.Size = New System.Drawing.Size(22, 16)
        Me.Zv_lbl.TabIndex = 357
        Me.Zv_lbl.Text = "00"
        Me.Zv_lbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'R_lbl
        '
        Me.R_lbl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.R_lbl.ForeColor = System.Drawing.Color.Gray
        Me.R_lbl.Location = New System.Drawing.Point(30, 66)
        Me.R_lbl.MinimumSize = New System.Drawing.Size(22, 16)
        Me.R_lbl.Name = "R_lbl"
        Me.R_lbl.Size = New System.Drawing.Size(22, 16)
        Me.R_lbl.TabIndex = 359
        Me.R_lbl.Text = "0"
        Me.R_lbl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L_lbl
        '
        Me.L_lbl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_lbl.ForeColor = System.Drawing.Color.Gray
        Me.L_lbl.Location = New System.Drawing.Point(22, 66)
        Me.L_lbl.MinimumSize = New System.Drawing.Size(22, 16)
        Me.L_lbl.Name = "L_lbl"
        Me.L_lbl.Size = New System.Drawing.Size(22, 16)
        Me.L_lbl.TabIndex = 358
        Me.L_lbl.Text = "0"
        Me.L_lbl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Fn_Lbl
        '
        Me.Fn_Lbl.AutoSize = True
        Me.Fn_Lbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Fn_Lbl.ForeColor = System.Drawing.SystemColors.Control
        Me.Fn_Lbl.Location = New System.Drawing.Point(66, 65)
        Me.Fn_Lbl.MinimumSize = New System.Drawing.Size(22, 16)
        Me.Fn_Lbl.Name = "Fn_Lbl"
        Me.Fn_Lbl.Size = New System.Drawing.Size(22, 16)
        Me.Fn_Lbl.TabIndex = 354
        Me.Fn_Lbl.Text = "00"
        Me.Fn_Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Fnes_Lbl
        '
        Me.Fnes_Lbl.AutoSize = True
        Me.Fnes_Lbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Fnes_Lbl.ForeColor = System.Drawing.Color.Gray
        Me.Fnes_Lbl.Location = New System.Drawing.Point(66, 51)
        Me.Fnes_Lbl.Name = "Fnes_Lbl"
        Me.Fnes_Lbl.Size = New System.Drawing.Size(23, 16)
        Me.Fnes_Lbl.TabIndex = 353
        Me.Fnes_Lbl.Text = "Fn"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Gray
        Me.Label18.Location = New System.Drawing.Point(43, 51)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(23, 16)
        Me.Label18.TabIndex = 352
        Me.Label18.Text = "Зв"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(-14, 176)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(21, MOUSEEVENTF_MIDDLEDOWN)
        Me.Label17.TabIndex = 341
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "All Supported Files|*.mp3;*.mp2;*.mp1;*.ogg;*.oga;*.flac;*.wav;*.ac3;*.aac|Mp3 Fi" & _
            "les|*.mp3|Mp2 Files|*.mp2|Mp1 Files|*.mp1|Ogg Files|*.ogg|FLAC files|*.flac|Wav f" & _
            "iles|*.wav|AC-3|*.ac3|AAC|*.aac"
        Me.OpenFileDialog1.Multiselect = True
        Me.OpenFileDialog1.Title = "Open song"
        '
        'TimerInd
        '
        Me.TimerInd.Interval = 50
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "Wave File|*.wav"
        Me.SaveFileDialog1.Title = "Save to wave file"
        '
        'TimerLR
        '
        Me.TimerLR.Interval = 500
        '
        'nChnl_lbl
        '
        Me.nChnl_lbl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nChnl_lbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.nChnl_lbl.Font = New System.Drawing.Font("Arial Narrow", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.nChnl_lbl.ForeColor = System.Drawing.Color.LimeGreen
        Me.nChnl_lbl.Location = New System.Drawing.Point(94, 23)
        Me.nChnl_lbl.Name = "nChnl_lbl"
        Me.nChnl_lbl.Size = New System.Drawing.Size(50, 30)
        Me.nChnl_lbl.TabIndex = 386
        Me.nChnl_lbl.Text = "==="
        Me.nChnl_lbl.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Tablo1
        '
        Me.Tablo1.BackColor = System.Drawing.Color.Transparent
        Me.Tablo1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Tablo1.Font = New System.Drawing.Font("Arial Narrow", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Tablo1.ForeColor = System.Drawing.Color.LimeGreen
        Me.Tablo1.Location = New System.Drawing.Point(94, 52)
        Me.Tablo1.Name = "Tablo1"
        Me.Tablo1.Size = New System.Drawing.Size(295, 104)
        Me.Tablo1.TabIndex = 388
        Me.Tablo1.Text = "Табло 11  Табло 11  Табло 11" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Табло 22  Табло 22  Табло 22" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Табло 33  Табло 33  Табло 33" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Табло 44  Табло 44  Табло 44"
        Me.Tablo1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Focuss
        '
        Me.Focuss.BackColor = System.Drawing.Color.Transparent
        Me.Focuss.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Focuss.ForeColor = System.Drawing.SystemColors.Control
        Me.Focuss.Location = New System.Drawing.Point(343, 191)
        Me.Focuss.Name = "Focuss"
        Me.Focuss.Size = New System.Drawing.Size(39, 20)
        Me.Focuss.TabIndex = 588
        Me.Focuss.Text = "Focuss"
        Me.Focuss.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NotifyIconn
        '
        Me.NotifyIconn.Icon = CType(resources.GetObject("NotifyIconn.Icon"), System.Drawing.Icon)
        Me.NotifyIconn.Text = "ZenraVo"
        '
        'ЭлКлкHH_Л
        '
        Me.ЭлКлкHH_Л.BackColor = System.Drawing.Color.Transparent
        Me.ЭлКлкHH_Л.Font = New System.Drawing.Font("Arial Narrow", 12.75!)
        Me.ЭлКлкHH_Л.ForeColor = System.Drawing.SystemColors.Control
        Me.ЭлКлкHH_Л.Location = New System.Drawing.Point(95, 130)
        Me.ЭлКлкHH_Л.Name = "ЭлКлкHH_Л"
        Me.ЭлКлкHH_Л.Size = New System.Drawing.Size(34, 26)
        Me.ЭлКлкHH_Л.TabIndex = 596
        Me.ЭлКлкHH_Л.Text = "HH"
        Me.ЭлКлкHH_Л.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ЭлКлкHH_Л.Visible = False
        '
        'ЭлКлкSS_Л
        '
        Me.ЭлКлкSS_Л.BackColor = System.Drawing.Color.Transparent
        Me.ЭлКлкSS_Л.Font = New System.Drawing.Font("Arial Narrow", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ЭлКлкSS_Л.ForeColor = System.Drawing.SystemColors.Control
        Me.ЭлКлкSS_Л.Location = New System.Drawing.Point(295, 87)
        Me.ЭлКлкSS_Л.Name = "ЭлКлкSS_Л"
        Me.ЭлКлкSS_Л.Size = New System.Drawing.Size(68, 35)
        Me.ЭлКлкSS_Л.TabIndex = 595
        Me.ЭлКлкSS_Л.Text = ".00"
        Me.ЭлКлкSS_Л.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ЭлКлк_Л
        '
        Me.ЭлКлк_Л.BackColor = System.Drawing.Color.Transparent
        Me.ЭлКлк_Л.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ЭлКлк_Л.Font = New System.Drawing.Font("Arial Narrow", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ЭлКлк_Л.ForeColor = System.Drawing.Color.Gainsboro
        Me.ЭлКлк_Л.Location = New System.Drawing.Point(149, 59)
        Me.ЭлКлк_Л.Name = "ЭлКлк_Л"
        Me.ЭлКлк_Л.Size = New System.Drawing.Size(167, 77)
        Me.ЭлКлк_Л.TabIndex = 594
        Me.ЭлКлк_Л.Text = "00:00!!"
        Me.ЭлКлк_Л.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TT.SetToolTip(Me.ЭлКлк_Л, resources.GetString("ЭлКлк_Л.ToolTip"))
        '
        'ЭлКлк_Тмр
        '
        Me.ЭлКлк_Тмр.Enabled = True
        '
        'VolumeBehold_lbl
        '
        Me.VolumeBehold_lbl.AutoSize = True
        Me.VolumeBehold_lbl.BackColor = System.Drawing.Color.Transparent
        Me.VolumeBehold_lbl.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.VolumeBehold_lbl.ForeColor = System.Drawing.SystemColors.Control
        Me.VolumeBehold_lbl.Location = New System.Drawing.Point(2, 44)
        Me.VolumeBehold_lbl.Name = "VolumeBehold_lbl"
        Me.VolumeBehold_lbl.Size = New System.Drawing.Size(22, 16)
        Me.VolumeBehold_lbl.TabIndex = 607
        Me.VolumeBehold_lbl.Text = "00"
        Me.VolumeBehold_lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DvizhokBehold
        '
        Me.DvizhokBehold.BackColor = System.Drawing.Color.Black
        Me.DvizhokBehold.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DvizhokBehold.Location = New System.Drawing.Point(147, 187)
        Me.DvizhokBehold.Maximum = 100
        Me.DvizhokBehold.Name = "DvizhokBehold"
        Me.DvizhokBehold.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.DvizhokBehold.Size = New System.Drawing.Size(45, 123)
        Me.DvizhokBehold.TabIndex = 608
        Me.DvizhokBehold.TickFrequency = 5
        Me.DvizhokBehold.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        Me.DvizhokBehold.Value = 42
        Me.DvizhokBehold.Visible = False
        '
        'FnOK_lbl
        '
        Me.FnOK_lbl.Font = New System.Drawing.Font("Arial Narrow", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FnOK_lbl.ForeColor = System.Drawing.Color.LimeGreen
        Me.FnOK_lbl.Location = New System.Drawing.Point(46, 23)
        Me.FnOK_lbl.Margin = New System.Windows.Forms.Padding(0)
        Me.FnOK_lbl.Name = "FnOK_lbl"
        Me.FnOK_lbl.Size = New System.Drawing.Size(46, 30)
        Me.FnOK_lbl.TabIndex = 615
        Me.FnOK_lbl.Text = "Fn"
        Me.FnOK_lbl.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'SoundOnOff_V
        '
        Me.SoundOnOff_V.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SoundOnOff_V.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.SoundOnOff_V.ForeColor = System.Drawing.SystemColors.Control
        Me.SoundOnOff_V.Location = New System.Drawing.Point(253, 192)
        Me.SoundOnOff_V.Name = "SoundOnOff_V"
        Me.SoundOnOff_V.Size = New System.Drawing.Size(26, 20)
        Me.SoundOnOff_V.TabIndex = 616
        Me.SoundOnOff_V.UseVisualStyleBackColor = True
        Me.SoundOnOff_V.Visible = False
        '
        'User_нисп
        '
        Me.User_нисп.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.User_нисп.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.User_нисп.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.User_нисп.ForeColor = System.Drawing.Color.Gainsboro
        Me.User_нисп.FormattingEnabled = True
        Me.User_нисп.Location = New System.Drawing.Point(140, WM_NCHITTEST)
        Me.User_нисп.Name = "User_нисп"
        Me.User_нисп.Size = New System.Drawing.Size(223, 24)
        Me.User_нисп.TabIndex = 639
        Me.User_нисп.Text = "Пресет по умолчанию"
        Me.TT.SetToolTip(Me.User_нисп, "Для закрытия строки с пользователем кликните по часам.")
        Me.TT.IsBalloon = True
        '
        'Удалить_польз_кн
        '
        Me.Удалить_польз_кн.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Удалить_польз_кн.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.Удалить_польз_кн.BackgroundImage = CType(resources.GetObject("Удалить_польз_кн.BackgroundImage"), System.Drawing.Image)
        Me.Удалить_польз_кн.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Удалить_польз_кн.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Удалить_польз_кн.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Удалить_польз_кн.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Удалить_польз_кн.ForeColor = System.Drawing.SystemColors.Control
        Me.Удалить_польз_кн.Image = CType(resources.GetObject("Удалить_польз_кн.Image"), System.Drawing.Image)
        Me.Удалить_польз_кн.Location = New System.Drawing.Point(363, 131)
        Me.Удалить_польз_кн.Name = "Удалить_польз_кн"
        Me.Удалить_польз_кн.Size = New System.Drawing.Size(26, 26)
        Me.Удалить_польз_кн.TabIndex = 640
        Me.TT.SetToolTip(Me.Удалить_польз_кн, "Удалить данного пользователя." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Для закрытия строки с пользователем кликните по ча" & _
        "сам.")
        Me.Удалить_польз_кн.UseVisualStyleBackColor = False
        '
        'Автопрослушка_кн
        '
        Me.Автопрослушка_кн.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Автопрослушка_кн.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.Автопрослушка_кн.BackgroundImage = CType(resources.GetObject("Автопрослушка_кн.BackgroundImage"), System.Drawing.Image)
        Me.Автопрослушка_кн.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Автопрослушка_кн.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Автопрослушка_кн.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Автопрослушка_кн.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Автопрослушка_кн.ForeColor = System.Drawing.SystemColors.Control
        Me.Автопрослушка_кн.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Автопрослушка_кн.Location = New System.Drawing.Point(165, 157)
        Me.Автопрослушка_кн.Name = "Автопрослушка_кн"
        Me.Автопрослушка_кн.Size = New System.Drawing.Size(44, 24)
        Me.Автопрослушка_кн.TabIndex = 642
        Me.Автопрослушка_кн.Text = "Пр"
        Me.Автопрослушка_кн.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TT.SetToolTip(Me.Автопрослушка_кн, "Включить/выключить громкую автопрослушку р/станций." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Автопрослушка остановитс" & _
        "я автоматически по окончании указанного цикла прослушек." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.Автопрослушка_кн.UseVisualStyleBackColor = False
        '
        'Автопрослушка_V
        '
        Me.Автопрослушка_V.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Автопрослушка_V.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Автопрослушка_V.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Автопрослушка_V.Checked = True
        Me.Автопрослушка_V.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Автопрослушка_V.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Автопрослушка_V.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Автопрослушка_V.ForeColor = System.Drawing.Color.Black
        Me.Автопрослушка_V.Location = New System.Drawing.Point(168, 159)
        Me.Автопрослушка_V.Name = "Автопрослушка_V"
        Me.Автопрослушка_V.Size = New System.Drawing.Size(12, 12)
        Me.Автопрослушка_V.TabIndex = 670
        Me.Автопрослушка_V.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TT.SetToolTip(Me.Автопрослушка_V, "Включить/выключить периодическое" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "громкое автопрослушивание радиоста" & _
        "нций")
        Me.Автопрослушка_V.UseVisualStyleBackColor = False
        '
        'СостUSBмодема_lbl
        '
        Me.СостUSBмодема_lbl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.СостUSBмодема_lbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.СостUSBмодема_lbl.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.СостUSBмодема_lbl.ForeColor = System.Drawing.Color.Gainsboro
        Me.СостUSBмодема_lbl.Location = New System.Drawing.Point(4, 26)
        Me.СостUSBмодема_lbl.Name = "СостUSBмодема_lbl"
        Me.СостUSBмодема_lbl.Size = New System.Drawing.Size(42, 20)
        Me.СостUSBмодема_lbl.TabIndex = 641
        Me.СостUSBмодема_lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.СостUSBмодема_lbl.Visible = False
        '
        'сф_тмр
        '
        Me.сф_тмр.Interval = 88000
        '
        'Pause_grey_bttn
        '
        Me.Pause_grey_bttn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pause_grey_bttn.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.Pause_grey_bttn.BackgroundImage = CType(resources.GetObject("Pause_grey_bttn.BackgroundImage"), System.Drawing.Image)
        Me.Pause_grey_bttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pause_grey_bttn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pause_grey_bttn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Pause_grey_bttn.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Pause_grey_bttn.ForeColor = System.Drawing.SystemColors.Control
        Me.Pause_grey_bttn.Image = CType(resources.GetObject("Pause_grey_bttn.Image"), System.Drawing.Image)
        Me.Pause_grey_bttn.Location = New System.Drawing.Point(263, 157)
        Me.Pause_grey_bttn.Name = "Pause_grey_bttn"
        Me.Pause_grey_bttn.Size = New System.Drawing.Size(26, 24)
        Me.Pause_grey_bttn.TabIndex = 637
        Me.Pause_grey_bttn.UseVisualStyleBackColor = False
        '
        'Pause_red_bttn
        '
        Me.Pause_red_bttn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pause_red_bttn.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.Pause_red_bttn.BackgroundImage = CType(resources.GetObject("Pause_red_bttn.BackgroundImage"), System.Drawing.Image)
        Me.Pause_red_bttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pause_red_bttn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pause_red_bttn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Pause_red_bttn.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Pause_red_bttn.ForeColor = System.Drawing.SystemColors.Control
        Me.Pause_red_bttn.Image = CType(resources.GetObject("Pause_red_bttn.Image"), System.Drawing.Image)
        Me.Pause_red_bttn.Location = New System.Drawing.Point(263, 157)
        Me.Pause_red_bttn.Name = "Pause_red_bttn"
        Me.Pause_red_bttn.Size = New System.Drawing.Size(26, 24)
        Me.Pause_red_bttn.TabIndex = 638
        Me.Pause_red_bttn.UseVisualStyleBackColor = False
        Me.Pause_red_bttn.Visible = False
        '
        'BOTTOM_age
        '
        Me.BOTTOM_age.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BOTTOM_age.BackgroundImage = CType(resources.GetObject("BOTTOM_age.BackgroundImage"), System.Drawing.Image)
        Me.BOTTOM_age.Cursor = System.Windows.Forms.Cursors.Default
        Me.BOTTOM_age.Location = New System.Drawing.Point(0, 182)
        Me.BOTTOM_age.Name = "BOTTOM_age"
        Me.BOTTOM_age.Size = New System.Drawing.Size(WM_USER, 2)
        Me.BOTTOM_age.TabIndex = 603
        Me.BOTTOM_age.TabStop = False
        '
        'RIGHT_age
        '
        Me.RIGHT_age.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RIGHT_age.BackgroundImage = CType(resources.GetObject("RIGHT_age.BackgroundImage"), System.Drawing.Image)
        Me.RIGHT_age.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RIGHT_age.Location = New System.Drawing.Point(390, 0)
        Me.RIGHT_age.Name = "RIGHT_age"
        Me.RIGHT_age.Size = New System.Drawing.Size(2, WM_USER)
        Me.RIGHT_age.TabIndex = 604
        Me.RIGHT_age.TabStop = False
        '
        'TOP_age
        '
        Me.TOP_age.BackgroundImage = CType(resources.GetObject("TOP_age.BackgroundImage"), System.Drawing.Image)
        Me.TOP_age.Cursor = System.Windows.Forms.Cursors.Default
        Me.TOP_age.Location = New System.Drawing.Point(0, 0)
        Me.TOP_age.Name = "TOP_age"
        Me.TOP_age.Size = New System.Drawing.Size(WM_USER, 2)
        Me.TOP_age.TabIndex = 636
        Me.TOP_age.TabStop = False
        '
        'LEFT_age
        '
        Me.LEFT_age.BackgroundImage = CType(resources.GetObject("LEFT_age.BackgroundImage"), System.Drawing.Image)
        Me.LEFT_age.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.LEFT_age.Location = New System.Drawing.Point(0, 0)
        Me.LEFT_age.Name = "LEFT_age"
        Me.LEFT_age.Size = New System.Drawing.Size(2, 2000)
        Me.LEFT_age.TabIndex = 602
        Me.LEFT_age.TabStop = False
        '
        'ShowRst_Bttn
        '
        Me.ShowRst_Bttn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ShowRst_Bttn.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.ShowRst_Bttn.BackgroundImage = CType(resources.GetObject("ShowRst_Bttn.BackgroundImage"), System.Drawing.Image)
        Me.ShowRst_Bttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ShowRst_Bttn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ShowRst_Bttn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ShowRst_Bttn.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ShowRst_Bttn.ForeColor = System.Drawing.Color.Gainsboro
        Me.ShowRst_Bttn.Location = New System.Drawing.Point(144, 2)
        Me.ShowRst_Bttn.Name = "ShowRst_Bttn"
        Me.ShowRst_Bttn.Size = New System.Drawing.Size(66, 20)
        Me.ShowRst_Bttn.TabIndex = 617
        Me.ShowRst_Bttn.Text = "Р/станции"
        Me.ShowRst_Bttn.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ShowRst_Bttn.UseVisualStyleBackColor = False
        '
        'ДеньНочь_кн
        '
        Me.ДеньНочь_кн.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ДеньНочь_кн.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.ДеньНочь_кн.BackgroundImage = CType(resources.GetObject("ДеньНочь_кн.BackgroundImage"), System.Drawing.Image)
        Me.ДеньНочь_кн.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ДеньНочь_кн.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ДеньНочь_кн.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ДеньНочь_кн.Font = New System.Drawing.Font("Arial Narrow", 9.0!)
        Me.ДеньНочь_кн.ForeColor = System.Drawing.SystemColors.Control
        Me.ДеньНочь_кн.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ДеньНочь_кн.Location = New System.Drawing.Point(313, 157)
        Me.ДеньНочь_кн.Name = "ДеньНочь_кн"
        Me.ДеньНочь_кн.Size = New System.Drawing.Size(51, 24)
        Me.ДеньНочь_кн.TabIndex = 611
        Me.ДеньНочь_кн.Text = "День 2"
        Me.ДеньНочь_кн.UseVisualStyleBackColor = False
        '
        'GromkProsl_Bttn
        '
        Me.GromkProsl_Bttn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GromkProsl_Bttn.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.GromkProsl_Bttn.BackgroundImage = CType(resources.GetObject("GromkProsl_Bttn.BackgroundImage"), System.Drawing.Image)
        Me.GromkProsl_Bttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GromkProsl_Bttn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GromkProsl_Bttn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GromkProsl_Bttn.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GromkProsl_Bttn.ForeColor = System.Drawing.Color.Gainsboro
        Me.GromkProsl_Bttn.Image = My.Resources.Resources.SoundOff
        Me.GromkProsl_Bttn.Location = New System.Drawing.Point(288, 157)
        Me.GromkProsl_Bttn.Name = "GromkProsl_Bttn"
        Me.GromkProsl_Bttn.Size = New System.Drawing.Size(26, 24)
        Me.GromkProsl_Bttn.TabIndex = 613
        Me.GromkProsl_Bttn.UseVisualStyleBackColor = False
        '
        'SoundCheck_Bttn
        '
        Me.SoundCheck_Bttn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SoundCheck_Bttn.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.SoundCheck_Bttn.BackgroundImage = CType(resources.GetObject("SoundCheck_Bttn.BackgroundImage"), System.Drawing.Image)
        Me.SoundCheck_Bttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SoundCheck_Bttn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SoundCheck_Bttn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SoundCheck_Bttn.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.SoundCheck_Bttn.ForeColor = System.Drawing.SystemColors.Control
        Me.SoundCheck_Bttn.Image = CType(resources.GetObject("SoundCheck_Bttn.Image"), System.Drawing.Image)
        Me.SoundCheck_Bttn.Location = New System.Drawing.Point(363, 157)
        Me.SoundCheck_Bttn.Name = "SoundCheck_Bttn"
        Me.SoundCheck_Bttn.Size = New System.Drawing.Size(26, 24)
        Me.SoundCheck_Bttn.TabIndex = 612
        Me.SoundCheck_Bttn.UseVisualStyleBackColor = False
        '
        'GrBeholda_Bttn
        '
        Me.GrBeholda_Bttn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBeholda_Bttn.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.GrBeholda_Bttn.BackgroundImage = CType(resources.GetObject("GrBeholda_Bttn.BackgroundImage"), System.Drawing.Image)
        Me.GrBeholda_Bttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GrBeholda_Bttn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GrBeholda_Bttn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GrBeholda_Bttn.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GrBeholda_Bttn.ForeColor = System.Drawing.Color.Gainsboro
        Me.GrBeholda_Bttn.Image = CType(resources.GetObject("GrBeholda_Bttn.Image"), System.Drawing.Image)
        Me.GrBeholda_Bttn.Location = New System.Drawing.Point(91, 157)
        Me.GrBeholda_Bttn.Name = "GrBeholda_Bttn"
        Me.GrBeholda_Bttn.Size = New System.Drawing.Size(26, 24)
        Me.GrBeholda_Bttn.TabIndex = 610
        Me.GrBeholda_Bttn.UseVisualStyleBackColor = False
        '
        'DvizhokGrBehold
        '
        Me.DvizhokGrBehold.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DvizhokGrBehold.Image = CType(resources.GetObject("DvizhokGrBehold.Image"), System.Drawing.Image)
        Me.DvizhokGrBehold.Location = New System.Drawing.Point(4, 118)
        Me.DvizhokGrBehold.Name = "DvizhokGrBehold"
        Me.DvizhokGrBehold.Size = New System.Drawing.Size(16, 22)
        Me.DvizhokGrBehold.TabIndex = 606
        Me.DvizhokGrBehold.TabStop = False
        '
        'LynkaZapisi
        '
        Me.LynkaZapisi.Image = CType(resources.GetObject("LynkaZapisi.Image"), System.Drawing.Image)
        Me.LynkaZapisi.Location = New System.Drawing.Point(4, 60)
        Me.LynkaZapisi.Name = "LynkaZapisi"
        Me.LynkaZapisi.Size = New System.Drawing.Size(16, 122)
        Me.LynkaZapisi.TabIndex = 605
        Me.LynkaZapisi.TabStop = False
        '
        'ShowTableOt4et_Bttn
        '
        Me.ShowTableOt4et_Bttn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ShowTableOt4et_Bttn.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.ShowTableOt4et_Bttn.BackgroundImage = CType(resources.GetObject("ShowTableOt4et_Bttn.BackgroundImage"), System.Drawing.Image)
        Me.ShowTableOt4et_Bttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ShowTableOt4et_Bttn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ShowTableOt4et_Bttn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ShowTableOt4et_Bttn.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ShowTableOt4et_Bttn.ForeColor = System.Drawing.Color.Gainsboro
        Me.ShowTableOt4et_Bttn.Image = CType(resources.GetObject("ShowTableOt4et_Bttn.Image"), System.Drawing.Image)
        Me.ShowTableOt4et_Bttn.Location = New System.Drawing.Point(209, 2)
        Me.ShowTableOt4et_Bttn.Name = "ShowTableOt4et_Bttn"
        Me.ShowTableOt4et_Bttn.Size = New System.Drawing.Size(27, 20)
        Me.ShowTableOt4et_Bttn.TabIndex = 597
        Me.ShowTableOt4et_Bttn.UseVisualStyleBackColor = False
        '
        'СохранитьНастр_кн
        '
        Me.СохранитьНастр_кн.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.СохранитьНастр_кн.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.СохранитьНастр_кн.BackgroundImage = CType(resources.GetObject("СохранитьНастр_кн.BackgroundImage"), System.Drawing.Image)
        Me.СохранитьНастр_кн.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.СохранитьНастр_кн.Cursor = System.Windows.Forms.Cursors.Hand
        Me.СохранитьНастр_кн.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.СохранитьНастр_кн.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.СохранитьНастр_кн.ForeColor = System.Drawing.Color.Gainsboro
        Me.СохранитьНастр_кн.Image = CType(resources.GetObject("СохранитьНастр_кн.Image"), System.Drawing.Image)
        Me.СохранитьНастр_кн.Location = New System.Drawing.Point(285, 2)
        Me.СохранитьНастр_кн.Name = "СохранитьНастр_кн"
        Me.СохранитьНастр_кн.Size = New System.Drawing.Size(26, 20)
        Me.СохранитьНастр_кн.TabIndex = 589
        Me.СохранитьНастр_кн.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.СохранитьНастр_кн.UseVisualStyleBackColor = False
        '
        'Nastr_Bttn
        '
        Me.Nastr_Bttn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Nastr_Bttn.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.Nastr_Bttn.BackgroundImage = CType(resources.GetObject("Nastr_Bttn.BackgroundImage"), System.Drawing.Image)
        Me.Nastr_Bttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Nastr_Bttn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Nastr_Bttn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Nastr_Bttn.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Nastr_Bttn.ForeColor = System.Drawing.Color.Gainsboro
        Me.Nastr_Bttn.Image = CType(resources.GetObject("Nastr_Bttn.Image"), System.Drawing.Image)
        Me.Nastr_Bttn.Location = New System.Drawing.Point(235, 2)
        Me.Nastr_Bttn.Name = "Nastr_Bttn"
        Me.Nastr_Bttn.Size = New System.Drawing.Size(26, 20)
        Me.Nastr_Bttn.TabIndex = 591
        Me.Nastr_Bttn.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Nastr_Bttn.UseVisualStyleBackColor = False
        '
        'Refresh_Bttn
        '
        Me.Refresh_Bttn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Refresh_Bttn.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.Refresh_Bttn.BackgroundImage = CType(resources.GetObject("Refresh_Bttn.BackgroundImage"), System.Drawing.Image)
        Me.Refresh_Bttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Refresh_Bttn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Refresh_Bttn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Refresh_Bttn.ForeColor = System.Drawing.Color.Gainsboro
        Me.Refresh_Bttn.Image = CType(resources.GetObject("Refresh_Bttn.Image"), System.Drawing.Image)
        Me.Refresh_Bttn.Location = New System.Drawing.Point(260, 2)
        Me.Refresh_Bttn.Name = "Refresh_Bttn"
        Me.Refresh_Bttn.Size = New System.Drawing.Size(26, 20)
        Me.Refresh_Bttn.TabIndex = 590
        Me.Refresh_Bttn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Refresh_Bttn.UseVisualStyleBackColor = False
        '
        'ToTray_Bttn
        '
        Me.ToTray_Bttn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToTray_Bttn.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.ToTray_Bttn.BackgroundImage = CType(resources.GetObject("ToTray_Bttn.BackgroundImage"), System.Drawing.Image)
        Me.ToTray_Bttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToTray_Bttn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ToTray_Bttn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ToTray_Bttn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ToTray_Bttn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ToTray_Bttn.ForeColor = System.Drawing.SystemColors.Control
        Me.ToTray_Bttn.Image = CType(resources.GetObject("ToTray_Bttn.Image"), System.Drawing.Image)
        Me.ToTray_Bttn.Location = New System.Drawing.Point(338, 2)
        Me.ToTray_Bttn.Name = "ToTray_Bttn"
        Me.ToTray_Bttn.Size = New System.Drawing.Size(26, 19)
        Me.ToTray_Bttn.TabIndex = 587
        Me.ToTray_Bttn.UseVisualStyleBackColor = False
        '
        'Svernut_Bttn
        '
        Me.Svernut_Bttn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Svernut_Bttn.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.Svernut_Bttn.BackgroundImage = CType(resources.GetObject("Svernut_Bttn.BackgroundImage"), System.Drawing.Image)
        Me.Svernut_Bttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Svernut_Bttn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Svernut_Bttn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Svernut_Bttn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Svernut_Bttn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Svernut_Bttn.ForeColor = System.Drawing.SystemColors.Control
        Me.Svernut_Bttn.Image = CType(resources.GetObject("Svernut_Bttn.Image"), System.Drawing.Image)
        Me.Svernut_Bttn.Location = New System.Drawing.Point(313, 2)
        Me.Svernut_Bttn.Name = "Svernut_Bttn"
        Me.Svernut_Bttn.Size = New System.Drawing.Size(26, 19)
        Me.Svernut_Bttn.TabIndex = 586
        Me.Svernut_Bttn.UseVisualStyleBackColor = False
        '
        'Off_Bttn
        '
        Me.Off_Bttn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Off_Bttn.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.Off_Bttn.BackgroundImage = CType(resources.GetObject("Off_Bttn.BackgroundImage"), System.Drawing.Image)
        Me.Off_Bttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Off_Bttn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Off_Bttn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Off_Bttn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Off_Bttn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Off_Bttn.ForeColor = System.Drawing.SystemColors.Control
        Me.Off_Bttn.Image = CType(resources.GetObject("Off_Bttn.Image"), System.Drawing.Image)
        Me.Off_Bttn.Location = New System.Drawing.Point(363, 2)
        Me.Off_Bttn.Name = "Off_Bttn"
        Me.Off_Bttn.Size = New System.Drawing.Size(26, 19)
        Me.Off_Bttn.TabIndex = 585
        Me.Off_Bttn.UseVisualStyleBackColor = False
        '
        'Top_lbl
        '
        Me.Top_lbl.BackColor = System.Drawing.Color.Transparent
        Me.Top_lbl.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Top_lbl.ForeColor = System.Drawing.Color.Gainsboro
        Me.Top_lbl.Image = CType(resources.GetObject("Top_lbl.Image"), System.Drawing.Image)
        Me.Top_lbl.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Top_lbl.Location = New System.Drawing.Point(-2, 2)
        Me.Top_lbl.Name = "Top_lbl"
        Me.Top_lbl.Size = New System.Drawing.Size(387, 20)
        Me.Top_lbl.TabIndex = 583
        Me.Top_lbl.Text = " ZenraVo"
        Me.Top_lbl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ZakrYrovnaNetZvyka_PB
        '
        Me.ZakrYrovnaNetZvyka_PB.InitialImage = CType(resources.GetObject("ZakrYrovnaNetZvyka_PB.InitialImage"), System.Drawing.Image)
        Me.ZakrYrovnaNetZvyka_PB.Location = New System.Drawing.Point(31, 82)
        Me.ZakrYrovnaNetZvyka_PB.MaximumSize = New System.Drawing.Size(2, 100)
        Me.ZakrYrovnaNetZvyka_PB.Name = "ZakrYrovnaNetZvyka_PB"
        Me.ZakrYrovnaNetZvyka_PB.Size = New System.Drawing.Size(2, 60)
        Me.ZakrYrovnaNetZvyka_PB.TabIndex = 355
        Me.ZakrYrovnaNetZvyka_PB.TabStop = False
        '
        'FonNetZvyka_PB
        '
        Me.FonNetZvyka_PB.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.FonNetZvyka_PB.InitialImage = CType(resources.GetObject("FonNetZvyka_PB.InitialImage"), System.Drawing.Image)
        Me.FonNetZvyka_PB.Location = New System.Drawing.Point(31, 83)
        Me.FonNetZvyka_PB.MaximumSize = New System.Drawing.Size(2, 97)
        Me.FonNetZvyka_PB.Name = "FonNetZvyka_PB"
        Me.FonNetZvyka_PB.Size = New System.Drawing.Size(2, 97)
        Me.FonNetZvyka_PB.TabIndex = 356
        Me.FonNetZvyka_PB.TabStop = False
        '
        'Zakr_RR
        '
        Me.Zakr_RR.Image = CType(resources.GetObject("Zakr_RR.Image"), System.Drawing.Image)
        Me.Zakr_RR.InitialImage = CType(resources.GetObject("Zakr_RR.InitialImage"), System.Drawing.Image)
        Me.Zakr_RR.Location = New System.Drawing.Point(MOUSEEVENTF_MIDDLEDOWN, 82)
        Me.Zakr_RR.Name = "Zakr_RR"
        Me.Zakr_RR.Size = New System.Drawing.Size(7, 100)
        Me.Zakr_RR.TabIndex = 345
        Me.Zakr_RR.TabStop = False
        '
        'YrovenR_PB
        '
        Me.YrovenR_PB.Image = CType(resources.GetObject("YrovenR_PB.Image"), System.Drawing.Image)
        Me.YrovenR_PB.Location = New System.Drawing.Point(MOUSEEVENTF_MIDDLEDOWN, 82)
        Me.YrovenR_PB.Name = "YrovenR_PB"
        Me.YrovenR_PB.Size = New System.Drawing.Size(7, 100)
        Me.YrovenR_PB.TabIndex = 343
        Me.YrovenR_PB.TabStop = False
        '
        'Zakr_LL
        '
        Me.Zakr_LL.Image = CType(resources.GetObject("Zakr_LL.Image"), System.Drawing.Image)
        Me.Zakr_LL.InitialImage = CType(resources.GetObject("Zakr_LL.InitialImage"), System.Drawing.Image)
        Me.Zakr_LL.Location = New System.Drawing.Point(24, 82)
        Me.Zakr_LL.Name = "Zakr_LL"
        Me.Zakr_LL.Size = New System.Drawing.Size(7, 100)
        Me.Zakr_LL.TabIndex = 344
        Me.Zakr_LL.TabStop = False
        '
        'YrovenL_PB
        '
        Me.YrovenL_PB.Image = CType(resources.GetObject("YrovenL_PB.Image"), System.Drawing.Image)
        Me.YrovenL_PB.Location = New System.Drawing.Point(24, 82)
        Me.YrovenL_PB.Name = "YrovenL_PB"
        Me.YrovenL_PB.Size = New System.Drawing.Size(7, 100)
        Me.YrovenL_PB.TabIndex = 342
        Me.YrovenL_PB.TabStop = False
        '
        'LR_S4_Zakr_Fn_PB
        '
        Me.LR_S4_Zakr_Fn_PB.Image = CType(resources.GetObject("LR_S4_Zakr_Fn_PB.Image"), System.Drawing.Image)
        Me.LR_S4_Zakr_Fn_PB.InitialImage = CType(resources.GetObject("LR_S4_Zakr_Fn_PB.InitialImage"), System.Drawing.Image)
        Me.LR_S4_Zakr_Fn_PB.Location = New System.Drawing.Point(68, 82)
        Me.LR_S4_Zakr_Fn_PB.Name = "LR_S4_Zakr_Fn_PB"
        Me.LR_S4_Zakr_Fn_PB.Size = New System.Drawing.Size(16, 100)
        Me.LR_S4_Zakr_Fn_PB.TabIndex = 350
        Me.LR_S4_Zakr_Fn_PB.TabStop = False
        '
        'LR_S4Fn_L_PB
        '
        Me.LR_S4Fn_L_PB.Image = CType(resources.GetObject("LR_S4Fn_L_PB.Image"), System.Drawing.Image)
        Me.LR_S4Fn_L_PB.Location = New System.Drawing.Point(68, 82)
        Me.LR_S4Fn_L_PB.Name = "LR_S4Fn_L_PB"
        Me.LR_S4Fn_L_PB.Size = New System.Drawing.Size(16, 100)
        Me.LR_S4Fn_L_PB.TabIndex = 351
        Me.LR_S4Fn_L_PB.TabStop = False
        '
        'LR_S4_Zakr_R_PB
        '
        Me.LR_S4_Zakr_R_PB.Image = CType(resources.GetObject("LR_S4_Zakr_R_PB.Image"), System.Drawing.Image)
        Me.LR_S4_Zakr_R_PB.InitialImage = CType(resources.GetObject("LR_S4_Zakr_R_PB.InitialImage"), System.Drawing.Image)
        Me.LR_S4_Zakr_R_PB.Location = New System.Drawing.Point(54, 82)
        Me.LR_S4_Zakr_R_PB.Name = "LR_S4_Zakr_R_PB"
        Me.LR_S4_Zakr_R_PB.Size = New System.Drawing.Size(8, 100)
        Me.LR_S4_Zakr_R_PB.TabIndex = 348
        Me.LR_S4_Zakr_R_PB.TabStop = False
        '
        'LR_S4_R_PB
        '
        Me.LR_S4_R_PB.Image = CType(resources.GetObject("LR_S4_R_PB.Image"), System.Drawing.Image)
        Me.LR_S4_R_PB.Location = New System.Drawing.Point(54, 82)
        Me.LR_S4_R_PB.Name = "LR_S4_R_PB"
        Me.LR_S4_R_PB.Size = New System.Drawing.Size(8, 100)
        Me.LR_S4_R_PB.TabIndex = 349
        Me.LR_S4_R_PB.TabStop = False
        '
        'LR_S4_Zakr_L_PB
        '
        Me.LR_S4_Zakr_L_PB.Image = CType(resources.GetObject("LR_S4_Zakr_L_PB.Image"), System.Drawing.Image)
        Me.LR_S4_Zakr_L_PB.InitialImage = CType(resources.GetObject("LR_S4_Zakr_L_PB.InitialImage"), System.Drawing.Image)
        Me.LR_S4_Zakr_L_PB.Location = New System.Drawing.Point(46, 82)
        Me.LR_S4_Zakr_L_PB.Name = "LR_S4_Zakr_L_PB"
        Me.LR_S4_Zakr_L_PB.Size = New System.Drawing.Size(8, 100)
        Me.LR_S4_Zakr_L_PB.TabIndex = 346
        Me.LR_S4_Zakr_L_PB.TabStop = False
        '
        'LR_S4_L_PB
        '
        Me.LR_S4_L_PB.Image = CType(resources.GetObject("LR_S4_L_PB.Image"), System.Drawing.Image)
        Me.LR_S4_L_PB.Location = New System.Drawing.Point(46, 82)
        Me.LR_S4_L_PB.Name = "LR_S4_L_PB"
        Me.LR_S4_L_PB.Size = New System.Drawing.Size(8, 100)
        Me.LR_S4_L_PB.TabIndex = 347
        Me.LR_S4_L_PB.TabStop = False
        '
        'PrevCh_Bttn
        '
        Me.PrevCh_Bttn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrevCh_Bttn.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.PrevCh_Bttn.BackgroundImage = CType(resources.GetObject("PrevCh_Bttn.BackgroundImage"), System.Drawing.Image)
        Me.PrevCh_Bttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PrevCh_Bttn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.PrevCh_Bttn.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.PrevCh_Bttn.ForeColor = System.Drawing.SystemColors.Control
        Me.PrevCh_Bttn.Image = CType(resources.GetObject("PrevCh_Bttn.Image"), System.Drawing.Image)
        Me.PrevCh_Bttn.Location = New System.Drawing.Point(116, 157)
        Me.PrevCh_Bttn.Name = "PrevCh_Bttn"
        Me.PrevCh_Bttn.Size = New System.Drawing.Size(24, 24)
        Me.PrevCh_Bttn.TabIndex = 336
        Me.PrevCh_Bttn.UseVisualStyleBackColor = False
        '
        'NextCh_Bttn
        '
        Me.NextCh_Bttn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NextCh_Bttn.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.NextCh_Bttn.BackgroundImage = CType(resources.GetObject("NextCh_Bttn.BackgroundImage"), System.Drawing.Image)
        Me.NextCh_Bttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.NextCh_Bttn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.NextCh_Bttn.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.NextCh_Bttn.ForeColor = System.Drawing.SystemColors.Control
        Me.NextCh_Bttn.Image = CType(resources.GetObject("NextCh_Bttn.Image"), System.Drawing.Image)
        Me.NextCh_Bttn.Location = New System.Drawing.Point(139, 157)
        Me.NextCh_Bttn.Name = "NextCh_Bttn"
        Me.NextCh_Bttn.Size = New System.Drawing.Size(24, 24)
        Me.NextCh_Bttn.TabIndex = 335
        Me.NextCh_Bttn.UseVisualStyleBackColor = False
        '
        'StartControl_Bttn
        '
        Me.StartControl_Bttn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StartControl_Bttn.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.StartControl_Bttn.BackgroundImage = CType(resources.GetObject("StartControl_Bttn.BackgroundImage"), System.Drawing.Image)
        Me.StartControl_Bttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.StartControl_Bttn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.StartControl_Bttn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.StartControl_Bttn.ForeColor = System.Drawing.SystemColors.Control
        Me.StartControl_Bttn.Image = CType(resources.GetObject("StartControl_Bttn.Image"), System.Drawing.Image)
        Me.StartControl_Bttn.Location = New System.Drawing.Point(208, 157)
        Me.StartControl_Bttn.Name = "StartControl_Bttn"
        Me.StartControl_Bttn.Size = New System.Drawing.Size(55, 24)
        Me.StartControl_Bttn.TabIndex = 598
        Me.StartControl_Bttn.UseVisualStyleBackColor = False
        '
        'StopControl_Bttn
        '
        Me.StopControl_Bttn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StopControl_Bttn.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.StopControl_Bttn.BackgroundImage = CType(resources.GetObject("StopControl_Bttn.BackgroundImage"), System.Drawing.Image)
        Me.StopControl_Bttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.StopControl_Bttn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.StopControl_Bttn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.StopControl_Bttn.ForeColor = System.Drawing.SystemColors.Control
        Me.StopControl_Bttn.Image = CType(resources.GetObject("StopControl_Bttn.Image"), System.Drawing.Image)
        Me.StopControl_Bttn.Location = New System.Drawing.Point(208, 157)
        Me.StopControl_Bttn.Name = "StopControl_Bttn"
        Me.StopControl_Bttn.Size = New System.Drawing.Size(55, 24)
        Me.StopControl_Bttn.TabIndex = 599
        Me.StopControl_Bttn.Text = " "
        Me.StopControl_Bttn.UseVisualStyleBackColor = False
        '
        'ФормА
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(MOUSEEVENTF_MIDDLEUP, MOUSEEVENTF_MIDDLEUP, MOUSEEVENTF_MIDDLEUP)
        Me.ClientSize = New System.Drawing.Size(392, 184)
        Me.Controls.Add(Me.Автопрослушка_V)
        Me.Controls.Add(Me.Автопрослушка_кн)
        Me.Controls.Add(Me.СостUSBмодема_lbl)
        Me.Controls.Add(Me.Удалить_польз_кн)
        Me.Controls.Add(Me.User_нисп)
        Me.Controls.Add(Me.Pause_grey_bttn)
        Me.Controls.Add(Me.Pause_red_bttn)
        Me.Controls.Add(Me.BOTTOM_age)
        Me.Controls.Add(Me.RIGHT_age)
        Me.Controls.Add(Me.TOP_age)
        Me.Controls.Add(Me.LEFT_age)
        Me.Controls.Add(Me.ShowRst_Bttn)
        Me.Controls.Add(Me.ДеньНочь_кн)
        Me.Controls.Add(Me.SoundOnOff_V)
        Me.Controls.Add(Me.GromkProsl_Bttn)
        Me.Controls.Add(Me.ChnlName_lbl)
        Me.Controls.Add(Me.SoundCheck_Bttn)
        Me.Controls.Add(Me.GrBeholda_Bttn)
        Me.Controls.Add(Me.ЭлКлкSS_Л)
        Me.Controls.Add(Me.ЭлКлк_Л)
        Me.Controls.Add(Me.DvizhokBehold)
        Me.Controls.Add(Me.VolumeBehold_lbl)
        Me.Controls.Add(Me.DvizhokGrBehold)
        Me.Controls.Add(Me.LynkaZapisi)
        Me.Controls.Add(Me.ShowTableOt4et_Bttn)
        Me.Controls.Add(Me.ЭлКлкHH_Л)
        Me.Controls.Add(Me.СохранитьНастр_кн)
        Me.Controls.Add(Me.Nastr_Bttn)
        Me.Controls.Add(Me.Refresh_Bttn)
        Me.Controls.Add(Me.Focuss)
        Me.Controls.Add(Me.ToTray_Bttn)
        Me.Controls.Add(Me.Svernut_Bttn)
        Me.Controls.Add(Me.Off_Bttn)
        Me.Controls.Add(Me.Top_lbl)
        Me.Controls.Add(Me.Tablo1)
        Me.Controls.Add(Me.nChnl_lbl)
        Me.Controls.Add(Me.Zv_lbl)
        Me.Controls.Add(Me.R_lbl)
        Me.Controls.Add(Me.L_lbl)
        Me.Controls.Add(Me.ZakrYrovnaNetZvyka_PB)
        Me.Controls.Add(Me.FonNetZvyka_PB)
        Me.Controls.Add(Me.Zakr_RR)
        Me.Controls.Add(Me.YrovenR_PB)
        Me.Controls.Add(Me.Zakr_LL)
        Me.Controls.Add(Me.YrovenL_PB)
        Me.Controls.Add(Me.Fn_Lbl)
        Me.Controls.Add(Me.Fnes_Lbl)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.LR_S4_Zakr_Fn_PB)
        Me.Controls.Add(Me.LR_S4Fn_L_PB)
        Me.Controls.Add(Me.LR_S4_Zakr_R_PB)
        Me.Controls.Add(Me.LR_S4_R_PB)
        Me.Controls.Add(Me.LR_S4_Zakr_L_PB)
        Me.Controls.Add(Me.LR_S4_L_PB)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.PrevCh_Bttn)
        Me.Controls.Add(Me.NextCh_Bttn)
        Me.Controls.Add(Me.StartControl_Bttn)
        Me.Controls.Add(Me.StopControl_Bttn)
        Me.Controls.Add(Me.FnOK_lbl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(392, 184)
        Me.MinimumSize = New System.Drawing.Size(392, 184)
        Me.Name = "ФормА"
        Me.Text = "ZenraVo"
        CType(Me.DvizhokBehold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BOTTOM_age, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RIGHT_age, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TOP_age, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LEFT_age, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DvizhokGrBehold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LynkaZapisi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZakrYrovnaNetZvyka_PB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FonNetZvyka_PB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Zakr_RR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.YrovenR_PB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Zakr_LL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.YrovenL_PB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LR_S4_Zakr_Fn_PB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LR_S4Fn_L_PB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LR_S4_Zakr_R_PB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LR_S4_R_PB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LR_S4_Zakr_L_PB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LR_S4_L_PB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
