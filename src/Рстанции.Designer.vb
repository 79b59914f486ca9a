<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Рстанции
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Рстанции))
        Me.SaveNastrRst_кн = New System.Windows.Forms.Button()
        Me.ОбновитьТаблицу_Кн = New System.Windows.Forms.Button()
        Me.End_кн = New System.Windows.Forms.Button()
        Me.Home_кн = New System.Windows.Forms.Button()
        Me.TOPicon = New System.Windows.Forms.PictureBox()
        Me.RIGHT_age = New System.Windows.Forms.PictureBox()
        Me.BOTTOM_age = New System.Windows.Forms.PictureBox()
        Me.LEFT_age = New System.Windows.Forms.PictureBox()
        Me.Top_lbl = New System.Windows.Forms.Label()
        Me.ToTray_кн = New System.Windows.Forms.Button()
        Me.Svernut_кн = New System.Windows.Forms.Button()
        Me.Off_кн = New System.Windows.Forms.Button()
        Me.NotifyIconn = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Табл_Рстанции = New System.Windows.Forms.DataGridView()
        Me.N = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Рстанция = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Частота = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Fn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.V_рс = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Звук = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Вкл = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Откл = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Получатель = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Nтелефона = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.V_SMS = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SoundTest_PB = New System.Windows.Forms.PictureBox()
        Me.MoveDn_Bttn = New System.Windows.Forms.Button()
        Me.MoveUp_Bttn = New System.Windows.Forms.Button()
        Me.AddRstation_PB = New System.Windows.Forms.PictureBox()
        Me.Fn_V = New System.Windows.Forms.CheckBox()
        Me.ОбновитьРС_Кн = New System.Windows.Forms.Button()
        Me.SaveNastrRst_Bttn = New System.Windows.Forms.Button()
        Me.Tablo2 = New System.Windows.Forms.Label()
        Me.Tablo1 = New System.Windows.Forms.Label()
        Me.CMC_V = New System.Windows.Forms.CheckBox()
        Me.Focuss = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TOP_age = New System.Windows.Forms.PictureBox()
        Me.НазвРстTest_PB = New System.Windows.Forms.PictureBox()
        Me.Проверить_ВКЛ_ОТКЛ_кн = New System.Windows.Forms.Button()
        Me.РедНельзя_кн = New System.Windows.Forms.Button()
        Me.РедМожно_кн = New System.Windows.Forms.Button()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.TOPicon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RIGHT_age, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BOTTOM_age, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LEFT_age, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Табл_Рстанции, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SoundTest_PB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddRstation_PB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TOP_age, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.НазвРстTest_PB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SaveNastrRst_кн
        '
        Me.SaveNastrRst_кн.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SaveNastrRst_кн.BackgroundImage = CType(resources.GetObject("SaveNastrRst_кн.BackgroundImage"), System.Drawing.Image)
        Me.SaveNastrRst_кн.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SaveNastrRst_кн.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SaveNastrRst_кн.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SaveNastrRst_кн.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.SaveNastrRst_кн.ForeColor = System.Drawing.Color.Gainsboro
        Me.SaveNastrRst_кн.Image = CType(resources.GetObject("SaveNastrRst_кн.Image"), System.Drawing.Image)
        Me.SaveNastrRst_кн.Location = New System.Drawing.Point(353, -356)
        Me.SaveNastrRst_кн.Name = "SaveNastrRst_кн"
        Me.SaveNastrRst_кн.Size = New System.Drawing.Size(26, 20)
        Me.SaveNastrRst_кн.TabIndex = 268
        Me.SaveNastrRst_кн.UseVisualStyleBackColor = True
        '
        'ОбновитьТаблицу_Кн
        '
        Me.ОбновитьТаблицу_Кн.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ОбновитьТаблицу_Кн.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.ОбновитьТаблицу_Кн.BackgroundImage = CType(resources.GetObject("ОбновитьТаблицу_Кн.BackgroundImage"), System.Drawing.Image)
        Me.ОбновитьТаблицу_Кн.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ОбновитьТаблицу_Кн.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ОбновитьТаблицу_Кн.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ОбновитьТаблицу_Кн.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ОбновитьТаблицу_Кн.ForeColor = System.Drawing.Color.Gainsboro
        Me.ОбновитьТаблицу_Кн.Image = CType(resources.GetObject("ОбновитьТаблицу_Кн.Image"), System.Drawing.Image)
        Me.ОбновитьТаблицу_Кн.Location = New System.Drawing.Point(328, -356)
        Me.ОбновитьТаблицу_Кн.Name = "ОбновитьТаблицу_Кн"
        Me.ОбновитьТаблицу_Кн.Size = New System.Drawing.Size(26, 20)
        Me.ОбновитьТаблицу_Кн.TabIndex = 379
        Me.ОбновитьТаблицу_Кн.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ОбновитьТаблицу_Кн.UseVisualStyleBackColor = False
        '
        'End_кн
        '
        Me.End_кн.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.End_кн.BackgroundImage = CType(resources.GetObject("End_кн.BackgroundImage"), System.Drawing.Image)
        Me.End_кн.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.End_кн.Cursor = System.Windows.Forms.Cursors.Hand
        Me.End_кн.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.End_кн.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.End_кн.ForeColor = System.Drawing.Color.Gainsboro
        Me.End_кн.Image = CType(resources.GetObject("End_кн.Image"), System.Drawing.Image)
        Me.End_кн.Location = New System.Drawing.Point(303, -356)
        Me.End_кн.Name = "End_кн"
        Me.End_кн.Size = New System.Drawing.Size(26, 20)
        Me.End_кн.TabIndex = 380
        Me.End_кн.Text = "    End"
        Me.End_кн.UseVisualStyleBackColor = True
        '
        'Home_кн
        '
        Me.Home_кн.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Home_кн.BackgroundImage = CType(resources.GetObject("Home_кн.BackgroundImage"), System.Drawing.Image)
        Me.Home_кн.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Home_кн.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Home_кн.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Home_кн.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Home_кн.ForeColor = System.Drawing.Color.Gainsboro
        Me.Home_кн.Image = CType(resources.GetObject("Home_кн.Image"), System.Drawing.Image)
        Me.Home_кн.Location = New System.Drawing.Point(278, -356)
        Me.Home_кн.Name = "Home_кн"
        Me.Home_кн.Size = New System.Drawing.Size(26, 20)
        Me.Home_кн.TabIndex = 408
        Me.Home_кн.Text = "    Home"
        Me.Home_кн.UseVisualStyleBackColor = True
        '
        'TOPicon
        '
        Me.TOPicon.BackColor = System.Drawing.Color.Transparent
        Me.TOPicon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.TOPicon.Image = CType(resources.GetObject("TOPicon.Image"), System.Drawing.Image)
        Me.TOPicon.Location = New System.Drawing.Point(3, 3)
        Me.TOPicon.Name = "TOPicon"
        Me.TOPicon.Size = New System.Drawing.Size(16, 15)
        Me.TOPicon.TabIndex = 586
        Me.TOPicon.TabStop = False
        '
        'RIGHT_age
        '
        Me.RIGHT_age.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RIGHT_age.BackgroundImage = CType(resources.GetObject("RIGHT_age.BackgroundImage"), System.Drawing.Image)
        Me.RIGHT_age.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RIGHT_age.Location = New System.Drawing.Point(690, 0)
        Me.RIGHT_age.Name = "RIGHT_age"
        Me.RIGHT_age.Size = New System.Drawing.Size(2, 1024)
        Me.RIGHT_age.TabIndex = 589
        Me.RIGHT_age.TabStop = False
        '
        'BOTTOM_age
        '
        Me.BOTTOM_age.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BOTTOM_age.BackgroundImage = CType(resources.GetObject("BOTTOM_age.BackgroundImage"), System.Drawing.Image)
        Me.BOTTOM_age.Cursor = System.Windows.Forms.Cursors.SizeNS
        Me.BOTTOM_age.Location = New System.Drawing.Point(0, 332)
        Me.BOTTOM_age.Name = "BOTTOM_age"
        Me.BOTTOM_age.Size = New System.Drawing.Size(1024, 2)
        Me.BOTTOM_age.TabIndex = 587
        Me.BOTTOM_age.TabStop = False
        '
        'LEFT_age
        '
        Me.LEFT_age.BackgroundImage = CType(resources.GetObject("LEFT_age.BackgroundImage"), System.Drawing.Image)
        Me.LEFT_age.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.LEFT_age.Location = New System.Drawing.Point(0, 0)
        Me.LEFT_age.Name = "LEFT_age"
        Me.LEFT_age.Size = New System.Drawing.Size(2, 2000)
        Me.LEFT_age.TabIndex = 588
        Me.LEFT_age.TabStop = False
        '
        'Top_lbl
        '
        Me.Top_lbl.BackColor = System.Drawing.Color.Transparent
        Me.Top_lbl.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Top_lbl.ForeColor = System.Drawing.Color.Gainsboro
        Me.Top_lbl.Image = CType(resources.GetObject("Top_lbl.Image"), System.Drawing.Image)
        Me.Top_lbl.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Top_lbl.Location = New System.Drawing.Point(-2, 1)
        Me.Top_lbl.Name = "Top_lbl"
        Me.Top_lbl.Size = New System.Drawing.Size(686, 20)
        Me.Top_lbl.TabIndex = 585
        Me.Top_lbl.Text = "        Р/станции"
        Me.Top_lbl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToTray_кн
        '
        Me.ToTray_кн.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToTray_кн.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.ToTray_кн.BackgroundImage = CType(resources.GetObject("ToTray_кн.BackgroundImage"), System.Drawing.Image)
        Me.ToTray_кн.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToTray_кн.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ToTray_кн.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ToTray_кн.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ToTray_кн.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ToTray_кн.ForeColor = System.Drawing.SystemColors.Control
        Me.ToTray_кн.Image = CType(resources.GetObject("ToTray_кн.Image"), System.Drawing.Image)
        Me.ToTray_кн.Location = New System.Drawing.Point(637, 2)
        Me.ToTray_кн.Name = "ToTray_кн"
        Me.ToTray_кн.Size = New System.Drawing.Size(26, 19)
        Me.ToTray_кн.TabIndex = 592
        Me.ToTray_кн.UseVisualStyleBackColor = False
        '
        'Svernut_кн
        '
        Me.Svernut_кн.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Svernut_кн.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.Svernut_кн.BackgroundImage = CType(resources.GetObject("Svernut_кн.BackgroundImage"), System.Drawing.Image)
        Me.Svernut_кн.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Svernut_кн.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Svernut_кн.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Svernut_кн.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Svernut_кн.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Svernut_кн.ForeColor = System.Drawing.SystemColors.Control
        Me.Svernut_кн.Image = CType(resources.GetObject("Svernut_кн.Image"), System.Drawing.Image)
        Me.Svernut_кн.Location = New System.Drawing.Point(612, 2)
        Me.Svernut_кн.Name = "Svernut_кн"
        Me.Svernut_кн.Size = New System.Drawing.Size(26, 19)
        Me.Svernut_кн.TabIndex = 591
        Me.Svernut_кн.UseVisualStyleBackColor = False
        '
        'Off_кн
        '
        Me.Off_кн.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Off_кн.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.Off_кн.BackgroundImage = CType(resources.GetObject("Off_кн.BackgroundImage"), System.Drawing.Image)
        Me.Off_кн.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Off_кн.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Off_кн.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Off_кн.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Off_кн.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Off_кн.ForeColor = System.Drawing.SystemColors.Control
        Me.Off_кн.Image = CType(resources.GetObject("Off_кн.Image"), System.Drawing.Image)
        Me.Off_кн.Location = New System.Drawing.Point(662, 2)
        Me.Off_кн.Name = "Off_кн"
        Me.Off_кн.Size = New System.Drawing.Size(26, 19)
        Me.Off_кн.TabIndex = 590
        Me.Off_кн.UseVisualStyleBackColor = False
        '
        'NotifyIconn
        '
        Me.NotifyIconn.Icon = CType(resources.GetObject("NotifyIconn.Icon"), System.Drawing.Icon)
        Me.NotifyIconn.Text = "Отчёт"
        '
        'Табл_Рстанции
        '
        Me.Табл_Рстанции.AllowUserToAddRows = False
        Me.Табл_Рстанции.AllowUserToDeleteRows = False
        Me.Табл_Рстанции.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Табл_Рстанции.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Menu
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial Narrow", 9.75!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Табл_Рстанции.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.Табл_Рстанции.ColumnHeadersHeight = 22
        Me.Табл_Рстанции.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Табл_Рстанции.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.N, Me.Рстанция, Me.Частота, Me.LL, Me.RR, Me.Fn, Me.V_рс, Me.Звук, Me.Вкл, Me.Откл, Me.Получатель, Me.Nтелефона, Me.V_SMS})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Info
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Табл_Рстанции.DefaultCellStyle = DataGridViewCellStyle2
        Me.Табл_Рстанции.GridColor = System.Drawing.SystemColors.AppWorkspace
        Me.Табл_Рстанции.Location = New System.Drawing.Point(0, 21)
        Me.Табл_Рстанции.Name = "Табл_Рстанции"
        Me.Табл_Рстанции.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Табл_Рстанции.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.Табл_Рстанции.RowHeadersVisible = False
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Info
        Me.Табл_Рстанции.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.Табл_Рстанции.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Табл_Рстанции.Size = New System.Drawing.Size(690, 282)
        Me.Табл_Рстанции.TabIndex = 593
        '
        'N
        '
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.N.DefaultCellStyle = DataGridViewCellStyle5
        Me.N.Frozen = True
        Me.N.HeaderText = "№"
        Me.N.MaxInputLength = 2
        Me.N.MinimumWidth = 22
        Me.N.Name = "N"
        Me.N.ReadOnly = True
        Me.N.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.N.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.N.Width = 22
        '
        'Рстанция
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Рстанция.DefaultCellStyle = DataGridViewCellStyle6
        Me.Рстанция.Frozen = True
        Me.Рстанция.HeaderText = "Р/ст        "
        Me.Рстанция.MaxInputLength = 20
        Me.Рстанция.MinimumWidth = 96
        Me.Рстанция.Name = "Рстанция"
        Me.Рстанция.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Рстанция.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Рстанция.ToolTipText = "Название радиостанции"
        Me.Рстанция.Width = 96
        '
        'Частота
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle7.Format = "T"
        DataGridViewCellStyle7.NullValue = Nothing
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.White
        Me.Частота.DefaultCellStyle = DataGridViewCellStyle7
        Me.Частота.Frozen = True
        Me.Частота.HeaderText = "Частота"
        Me.Частота.MaxInputLength = 6
        Me.Частота.MinimumWidth = 50
        Me.Частота.Name = "Частота"
        Me.Частота.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Частота.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Частота.ToolTipText = "Частота, МГц        Например:  98,6        Ни на что не влияет. Отображается чи" & _
            "сто для информации."
        Me.Частота.Width = 50
        '
        'LL
        '
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.Info
        Me.LL.DefaultCellStyle = DataGridViewCellStyle8
        Me.LL.Frozen = True
        Me.LL.HeaderText = "L"
        Me.LL.MinimumWidth = 29
        Me.LL.Name = "LL"
        Me.LL.ReadOnly = True
        Me.LL.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.LL.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.LL.ToolTipText = "Количество сработок по отсутствию ЗВУКА L канала данной радиостанции"
        Me.LL.Width = 29
        '
        'RR
        '
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.Info
        Me.RR.DefaultCellStyle = DataGridViewCellStyle9
        Me.RR.Frozen = True
        Me.RR.HeaderText = "R"
        Me.RR.MinimumWidth = 29
        Me.RR.Name = "RR"
        Me.RR.ReadOnly = True
        Me.RR.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.RR.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.RR.ToolTipText = "Количество сработок по отсутствию ЗВУКА R канала данной радиостанции"
        Me.RR.Width = 29
        '
        'Fn
        '
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.Info
        Me.Fn.DefaultCellStyle = DataGridViewCellStyle10
        Me.Fn.Frozen = True
        Me.Fn.HeaderText = "Fn"
        Me.Fn.MinimumWidth = 30
        Me.Fn.Name = "Fn"
        Me.Fn.ReadOnly = True
        Me.Fn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Fn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Fn.ToolTipText = "Количество сработок по отсутствию НЕСУЩЕЙ данной радиостанции "
        Me.Fn.Width = 30
        '
        'V_рс
        '
        Me.V_рс.Frozen = True
        Me.V_рс.HeaderText = ""
        Me.V_рс.MinimumWidth = 22
        Me.V_рс.Name = "V_рс"
        Me.V_рс.ReadOnly = True
        Me.V_рс.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.V_рс.ToolTipText = "Контролировать ли наличие полезного звукового сигнала и несущей данной радиостанц" & _
            "ии"
        Me.V_рс.Width = 22
        '
        'Звук
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.NullValue = CType(resources.GetObject("DataGridViewCellStyle8.NullValue"), Object)
        Me.Звук.DefaultCellStyle = DataGridViewCellStyle11
        Me.Звук.Frozen = True
        Me.Звук.HeaderText = ""
        Me.Звук.Image = CType(resources.GetObject("Звук.Image"), System.Drawing.Image)
        Me.Звук.MinimumWidth = 22
        Me.Звук.Name = "Звук"
        Me.Звук.ReadOnly = True
        Me.Звук.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Звук.ToolTipText = "Подавать ли сигнал звукового оповещения при обнаружении неполадок данной радиостан" & _
            "ции"
        Me.Звук.Width = 22
        '
        'Вкл
        '
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle12.Format = "t"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.Вкл.DefaultCellStyle = DataGridViewCellStyle12
        Me.Вкл.Frozen = True
        Me.Вкл.HeaderText = "Вкл"
        Me.Вкл.MaxInputLength = 5
        Me.Вкл.MinimumWidth = 36
        Me.Вкл.Name = "Вкл"
        Me.Вкл.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Вкл.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Вкл.ToolTipText = "Время ВКЛючения контроля наличия полезного звукового сигнала/несущей"
        Me.Вкл.Width = 36
        '
        'Откл
        '
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle13.Format = "t"
        DataGridViewCellStyle13.NullValue = Nothing
        Me.Откл.DefaultCellStyle = DataGridViewCellStyle13
        Me.Откл.Frozen = True
        Me.Откл.HeaderText = "Откл"
        Me.Откл.MaxInputLength = 5
        Me.Откл.MinimumWidth = 36
        Me.Откл.Name = "Откл"
        Me.Откл.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Откл.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Откл.ToolTipText = "Время ОТКЛючения контроля наличия полезного звукового сигнала/несущей"
        Me.Откл.Width = 36
        '
        'Получатель
        '
        Me.Получатель.Frozen = True
        Me.Получатель.HeaderText = "Имя получателя"
        Me.Получатель.MaxInputLength = 20
        Me.Получатель.MinimumWidth = 172
        Me.Получатель.Name = "Получатель"
        Me.Получатель.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Получатель.ToolTipText = "Имя владельца р/станции"
        Me.Получатель.Width = 172
        '
        'Nтелефона
        '
        Me.Nтелефона.Frozen = True
        Me.Nтелефона.HeaderText = "№ телефона"
        Me.Nтелефона.MaxInputLength = 12
        Me.Nтелефона.MinimumWidth = 104
        Me.Nтелефона.Name = "Nтелефона"
        Me.Nтелефона.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Nтелефона.ToolTipText = "Номер телефона владельца р/станции для отправки ему СМС-оповещений (только о об ав" & _
            "ариях и восстановлениях вещания)"
        Me.Nтелефона.Width = 104
        '
        'V_SMS
        '
        Me.V_SMS.Frozen = True
        Me.V_SMS.HeaderText = ""
        Me.V_SMS.MinimumWidth = 22
        Me.V_SMS.Name = "V_SMS"
        Me.V_SMS.ReadOnly = True
        Me.V_SMS.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.V_SMS.ToolTipText = "Отправлять ли СМС-уведомления данному владельцу р/станции"
        Me.V_SMS.Width = 22
        '
        'SoundTest_PB
        '
        Me.SoundTest_PB.BackColor = System.Drawing.SystemColors.Menu
        Me.SoundTest_PB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SoundTest_PB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SoundTest_PB.Image = CType(resources.GetObject("SoundTest_PB.Image"), System.Drawing.Image)
        Me.SoundTest_PB.Location = New System.Drawing.Point(282, 26)
        Me.SoundTest_PB.Name = "SoundTest_PB"
        Me.SoundTest_PB.Size = New System.Drawing.Size(16, 16)
        Me.SoundTest_PB.TabIndex = 610
        Me.SoundTest_PB.TabStop = False
        '
        'MoveDn_Bttn
        '
        Me.MoveDn_Bttn.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.MoveDn_Bttn.BackgroundImage = CType(resources.GetObject("MoveDn_Bttn.BackgroundImage"), System.Drawing.Image)
        Me.MoveDn_Bttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MoveDn_Bttn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MoveDn_Bttn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.MoveDn_Bttn.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.MoveDn_Bttn.ForeColor = System.Drawing.Color.Gainsboro
        Me.MoveDn_Bttn.Image = CType(resources.GetObject("MoveDn_Bttn.Image"), System.Drawing.Image)
        Me.MoveDn_Bttn.Location = New System.Drawing.Point(167, 2)
        Me.MoveDn_Bttn.Name = "MoveDn_Bttn"
        Me.MoveDn_Bttn.Size = New System.Drawing.Size(24, 19)
        Me.MoveDn_Bttn.TabIndex = 608
        Me.MoveDn_Bttn.UseVisualStyleBackColor = False
        '
        'MoveUp_Bttn
        '
        Me.MoveUp_Bttn.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.MoveUp_Bttn.BackgroundImage = CType(resources.GetObject("MoveUp_Bttn.BackgroundImage"), System.Drawing.Image)
        Me.MoveUp_Bttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MoveUp_Bttn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MoveUp_Bttn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.MoveUp_Bttn.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.MoveUp_Bttn.ForeColor = System.Drawing.Color.Gainsboro
        Me.MoveUp_Bttn.Image = CType(resources.GetObject("MoveUp_Bttn.Image"), System.Drawing.Image)
        Me.MoveUp_Bttn.Location = New System.Drawing.Point(144, 2)
        Me.MoveUp_Bttn.Name = "MoveUp_Bttn"
        Me.MoveUp_Bttn.Size = New System.Drawing.Size(24, 19)
        Me.MoveUp_Bttn.TabIndex = 607
        Me.MoveUp_Bttn.UseVisualStyleBackColor = False
        '
        'AddRstation_PB
        '
        Me.AddRstation_PB.BackColor = System.Drawing.SystemColors.Info
        Me.AddRstation_PB.BackgroundImage = CType(resources.GetObject("AddRstation_PB.BackgroundImage"), System.Drawing.Image)
        Me.AddRstation_PB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.AddRstation_PB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AddRstation_PB.Location = New System.Drawing.Point(205, 3)
        Me.AddRstation_PB.Name = "AddRstation_PB"
        Me.AddRstation_PB.Size = New System.Drawing.Size(22, 18)
        Me.AddRstation_PB.TabIndex = 606
        Me.AddRstation_PB.TabStop = False
        '
        'Fn_V
        '
        Me.Fn_V.AutoSize = True
        Me.Fn_V.BackColor = System.Drawing.SystemColors.Control
        Me.Fn_V.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Fn_V.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Fn_V.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Fn_V.ForeColor = System.Drawing.Color.Gainsboro
        Me.Fn_V.Location = New System.Drawing.Point(261, 27)
        Me.Fn_V.Name = "Fn_V"
        Me.Fn_V.Size = New System.Drawing.Size(15, 14)
        Me.Fn_V.TabIndex = 615
        Me.Fn_V.UseCompatibleTextRendering = True
        Me.Fn_V.UseVisualStyleBackColor = False
        '
        'ОбновитьРС_Кн
        '
        Me.ОбновитьРС_Кн.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ОбновитьРС_Кн.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.ОбновитьРС_Кн.BackgroundImage = CType(resources.GetObject("ОбновитьРС_Кн.BackgroundImage"), System.Drawing.Image)
        Me.ОбновитьРС_Кн.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ОбновитьРС_Кн.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ОбновитьРС_Кн.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ОбновитьРС_Кн.ForeColor = System.Drawing.SystemColors.Control
        Me.ОбновитьРС_Кн.Image = CType(resources.GetObject("ОбновитьРС_Кн.Image"), System.Drawing.Image)
        Me.ОбновитьРС_Кн.Location = New System.Drawing.Point(557, 2)
        Me.ОбновитьРС_Кн.Name = "ОбновитьРС_Кн"
        Me.ОбновитьРС_Кн.Size = New System.Drawing.Size(27, 19)
        Me.ОбновитьРС_Кн.TabIndex = 617
        Me.ОбновитьРС_Кн.UseVisualStyleBackColor = False
        '
        'SaveNastrRst_Bttn
        '
        Me.SaveNastrRst_Bttn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SaveNastrRst_Bttn.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.SaveNastrRst_Bttn.BackgroundImage = CType(resources.GetObject("SaveNastrRst_Bttn.BackgroundImage"), System.Drawing.Image)
        Me.SaveNastrRst_Bttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SaveNastrRst_Bttn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SaveNastrRst_Bttn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SaveNastrRst_Bttn.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.SaveNastrRst_Bttn.ForeColor = System.Drawing.SystemColors.Control
        Me.SaveNastrRst_Bttn.Image = CType(resources.GetObject("SaveNastrRst_Bttn.Image"), System.Drawing.Image)
        Me.SaveNastrRst_Bttn.Location = New System.Drawing.Point(583, 2)
        Me.SaveNastrRst_Bttn.Name = "SaveNastrRst_Bttn"
        Me.SaveNastrRst_Bttn.Size = New System.Drawing.Size(27, 19)
        Me.SaveNastrRst_Bttn.TabIndex = 616
        Me.SaveNastrRst_Bttn.UseVisualStyleBackColor = False
        '
        'Tablo2
        '
        Me.Tablo2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Tablo2.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.Tablo2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Tablo2.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Tablo2.ForeColor = System.Drawing.Color.LimeGreen
        Me.Tablo2.Location = New System.Drawing.Point(203, 125)
        Me.Tablo2.Name = "Tablo2"
        Me.Tablo2.Size = New System.Drawing.Size(300, 51)
        Me.Tablo2.TabIndex = 614
        Me.Tablo2.Text = "Табло2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Табло2"
        Me.Tablo2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Tablo1
        '
        Me.Tablo1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Tablo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.Tablo1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Tablo1.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Tablo1.ForeColor = System.Drawing.Color.LimeGreen
        Me.Tablo1.Location = New System.Drawing.Point(203, 57)
        Me.Tablo1.Name = "Tablo1"
        Me.Tablo1.Size = New System.Drawing.Size(300, 80)
        Me.Tablo1.TabIndex = 613
        Me.Tablo1.Text = "Табло1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Табло1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Табло1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Табло1"
        Me.Tablo1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CMC_V
        '
        Me.CMC_V.AutoSize = True
        Me.CMC_V.BackColor = System.Drawing.SystemColors.Control
        Me.CMC_V.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CMC_V.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CMC_V.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CMC_V.ForeColor = System.Drawing.Color.Gainsboro
        Me.CMC_V.Location = New System.Drawing.Point(653, 27)
        Me.CMC_V.Name = "CMC_V"
        Me.CMC_V.Size = New System.Drawing.Size(15, 14)
        Me.CMC_V.TabIndex = 618
        Me.CMC_V.UseCompatibleTextRendering = True
        Me.CMC_V.UseVisualStyleBackColor = False
        '
        'Focuss
        '
        Me.Focuss.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Focuss.AutoSize = True
        Me.Focuss.BackColor = System.Drawing.Color.Transparent
        Me.Focuss.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Focuss.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Focuss.ForeColor = System.Drawing.Color.LimeGreen
        Me.Focuss.Location = New System.Drawing.Point(627, 291)
        Me.Focuss.Name = "Focuss"
        Me.Focuss.Size = New System.Drawing.Size(42, 16)
        Me.Focuss.TabIndex = 619
        Me.Focuss.Text = "Focuss"
        Me.Focuss.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.Info
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Location = New System.Drawing.Point(228, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(22, 18)
        Me.PictureBox1.TabIndex = 620
        Me.PictureBox1.TabStop = False
        '
        'TOP_age
        '
        Me.TOP_age.BackgroundImage = CType(resources.GetObject("TOP_age.BackgroundImage"), System.Drawing.Image)
        Me.TOP_age.Cursor = System.Windows.Forms.Cursors.SizeNS
        Me.TOP_age.Location = New System.Drawing.Point(0, 0)
        Me.TOP_age.Name = "TOP_age"
        Me.TOP_age.Size = New System.Drawing.Size(1024, 2)
        Me.TOP_age.TabIndex = 637
        Me.TOP_age.TabStop = False
        '
        'НазвРстTest_PB
        '
        Me.НазвРстTest_PB.BackColor = System.Drawing.SystemColors.Menu
        Me.НазвРстTest_PB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.НазвРстTest_PB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.НазвРстTest_PB.Image = CType(resources.GetObject("НазвРстTest_PB.Image"), System.Drawing.Image)
        Me.НазвРстTest_PB.Location = New System.Drawing.Point(93, 26)
        Me.НазвРстTest_PB.Name = "НазвРстTest_PB"
        Me.НазвРстTest_PB.Size = New System.Drawing.Size(16, 16)
        Me.НазвРстTest_PB.TabIndex = 638
        Me.НазвРстTest_PB.TabStop = False
        '
        'Проверить_ВКЛ_ОТКЛ_кн
        '
        Me.Проверить_ВКЛ_ОТКЛ_кн.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Проверить_ВКЛ_ОТКЛ_кн.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Проверить_ВКЛ_ОТКЛ_кн.Location = New System.Drawing.Point(332, 33)
        Me.Проверить_ВКЛ_ОТКЛ_кн.Name = "Проверить_ВКЛ_ОТКЛ_кн"
        Me.Проверить_ВКЛ_ОТКЛ_кн.Size = New System.Drawing.Size(10, 10)
        Me.Проверить_ВКЛ_ОТКЛ_кн.TabIndex = 639
        Me.Проверить_ВКЛ_ОТКЛ_кн.Text = "Проверить ВКЛ/ВЫКЛ"
        Me.Проверить_ВКЛ_ОТКЛ_кн.UseVisualStyleBackColor = False
        '
        'РедНельзя_кн
        '
        Me.РедНельзя_кн.BackgroundImage = CType(resources.GetObject("РедНельзя_кн.BackgroundImage"), System.Drawing.Image)
        Me.РедНельзя_кн.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.РедНельзя_кн.Cursor = System.Windows.Forms.Cursors.Hand
        Me.РедНельзя_кн.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.РедНельзя_кн.ForeColor = System.Drawing.Color.Gainsboro
        Me.РедНельзя_кн.Image = CType(resources.GetObject("РедНельзя_кн.Image"), System.Drawing.Image)
        Me.РедНельзя_кн.Location = New System.Drawing.Point(118, 2)
        Me.РедНельзя_кн.Name = "РедНельзя_кн"
        Me.РедНельзя_кн.Size = New System.Drawing.Size(27, 19)
        Me.РедНельзя_кн.TabIndex = 662
        Me.РедНельзя_кн.UseVisualStyleBackColor = True
        '
        'РедМожно_кн
        '
        Me.РедМожно_кн.BackgroundImage = CType(resources.GetObject("РедМожно_кн.BackgroundImage"), System.Drawing.Image)
        Me.РедМожно_кн.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.РедМожно_кн.Cursor = System.Windows.Forms.Cursors.Hand
        Me.РедМожно_кн.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.РедМожно_кн.ForeColor = System.Drawing.Color.Gainsboro
        Me.РедМожно_кн.Image = CType(resources.GetObject("РедМожно_кн.Image"), System.Drawing.Image)
        Me.РедМожно_кн.Location = New System.Drawing.Point(118, 2)
        Me.РедМожно_кн.Name = "РедМожно_кн"
        Me.РедМожно_кн.Size = New System.Drawing.Size(27, 19)
        Me.РедМожно_кн.TabIndex = 663
        Me.РедМожно_кн.UseVisualStyleBackColor = True
        '
        'TT
        '
        Me.TT.IsBalloon = True
        '
        'Рстанции
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(692, 334)
        Me.Controls.Add(Me.TOP_age)
        Me.Controls.Add(Me.РедНельзя_кн)
        Me.Controls.Add(Me.РедМожно_кн)
        Me.Controls.Add(Me.Проверить_ВКЛ_ОТКЛ_кн)
        Me.Controls.Add(Me.НазвРстTest_PB)
        Me.Controls.Add(Me.BOTTOM_age)
        Me.Controls.Add(Me.RIGHT_age)
        Me.Controls.Add(Me.LEFT_age)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Focuss)
        Me.Controls.Add(Me.CMC_V)
        Me.Controls.Add(Me.ОбновитьРС_Кн)
        Me.Controls.Add(Me.SaveNastrRst_Bttn)
        Me.Controls.Add(Me.Fn_V)
        Me.Controls.Add(Me.Tablo2)
        Me.Controls.Add(Me.Tablo1)
        Me.Controls.Add(Me.SoundTest_PB)
        Me.Controls.Add(Me.MoveDn_Bttn)
        Me.Controls.Add(Me.MoveUp_Bttn)
        Me.Controls.Add(Me.AddRstation_PB)
        Me.Controls.Add(Me.Табл_Рстанции)
        Me.Controls.Add(Me.Home_кн)
        Me.Controls.Add(Me.End_кн)
        Me.Controls.Add(Me.ОбновитьТаблицу_Кн)
        Me.Controls.Add(Me.SaveNastrRst_кн)
        Me.Controls.Add(Me.ToTray_кн)
        Me.Controls.Add(Me.Svernut_кн)
        Me.Controls.Add(Me.Off_кн)
        Me.Controls.Add(Me.TOPicon)
        Me.Controls.Add(Me.Top_lbl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(652, 0)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(692, 1200)
        Me.MinimumSize = New System.Drawing.Size(392, 84)
        Me.Name = "Рстанции"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Р/станции"
        CType(Me.TOPicon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RIGHT_age, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BOTTOM_age, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LEFT_age, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Табл_Рстанции, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SoundTest_PB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddRstation_PB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TOP_age, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.НазвРстTest_PB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SaveNastrRst_кн As System.Windows.Forms.Button
    Friend WithEvents ОбновитьТаблицу_Кн As System.Windows.Forms.Button
    Friend WithEvents End_кн As System.Windows.Forms.Button
    Friend WithEvents Home_кн As System.Windows.Forms.Button
    Friend WithEvents TOPicon As System.Windows.Forms.PictureBox
    Friend WithEvents RIGHT_age As System.Windows.Forms.PictureBox
    Friend WithEvents BOTTOM_age As System.Windows.Forms.PictureBox
    Friend WithEvents LEFT_age As System.Windows.Forms.PictureBox
    Friend WithEvents Top_lbl As System.Windows.Forms.Label
    Private WithEvents ToTray_кн As System.Windows.Forms.Button
    Private WithEvents Svernut_кн As System.Windows.Forms.Button
    Private WithEvents Off_кн As System.Windows.Forms.Button
    Friend WithEvents NotifyIconn As System.Windows.Forms.NotifyIcon
    Friend WithEvents Табл_Рстанции As System.Windows.Forms.DataGridView
    Friend WithEvents SoundTest_PB As System.Windows.Forms.PictureBox
    Friend WithEvents MoveDn_Bttn As System.Windows.Forms.Button
    Friend WithEvents MoveUp_Bttn As System.Windows.Forms.Button
    Friend WithEvents AddRstation_PB As System.Windows.Forms.PictureBox
    Friend WithEvents Fn_V As System.Windows.Forms.CheckBox
    Friend WithEvents ОбновитьРС_Кн As System.Windows.Forms.Button
    Friend WithEvents SaveNastrRst_Bttn As System.Windows.Forms.Button
    Friend WithEvents Tablo2 As System.Windows.Forms.Label
    Friend WithEvents Tablo1 As System.Windows.Forms.Label
    Friend WithEvents CMC_V As System.Windows.Forms.CheckBox
    Friend WithEvents Focuss As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TOP_age As System.Windows.Forms.PictureBox
    Friend WithEvents НазвРстTest_PB As System.Windows.Forms.PictureBox
    Friend WithEvents Проверить_ВКЛ_ОТКЛ_кн As System.Windows.Forms.Button
    Friend WithEvents РедНельзя_кн As System.Windows.Forms.Button
    Friend WithEvents РедМожно_кн As System.Windows.Forms.Button
    Friend WithEvents N As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Рстанция As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Частота As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Fn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents V_рс As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Звук As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Вкл As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Откл As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Получатель As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Nтелефона As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents V_SMS As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents TT As System.Windows.Forms.ToolTip

End Class
