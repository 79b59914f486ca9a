<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Отчёт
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Отчёт))
        Me.Tabl_Ot4et = New System.Windows.Forms.DataGridView()
        Me.Время = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IndexSnimka = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Рстанция = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Событие = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClearTable_Bttn = New System.Windows.Forms.Button()
        Me.Today_Bttn = New System.Windows.Forms.Button()
        Me.AnotherDate_Bttn = New System.Windows.Forms.Button()
        Me.ElClock_Lbl = New System.Windows.Forms.Label()
        Me.ElClock_Tmr = New System.Windows.Forms.Timer(Me.components)
        Me.TodayDate_Lbl = New System.Windows.Forms.Label()
        Me.Segodnia_Lbl = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.AnotherDate_Lbl = New System.Windows.Forms.Label()
        Me.SaveNastrOt4eta_Bttn = New System.Windows.Forms.Button()
        Me.Sobitie_CB = New System.Windows.Forms.ComboBox()
        Me.Kanal_CB = New System.Windows.Forms.ComboBox()
        Me.PickDate_Clndr = New System.Windows.Forms.MonthCalendar()
        Me.VseStroki_Bttn = New System.Windows.Forms.Button()
        Me.ОбновитьТаблицу_Кн = New System.Windows.Forms.Button()
        Me.End_Bttn = New System.Windows.Forms.Button()
        Me.DlitAvarii_Lbl = New System.Windows.Forms.Label()
        Me.Красное_табло = New System.Windows.Forms.Label()
        Me.СкрытьНеконкретные_ЛКн = New System.Windows.Forms.Label()
        Me.СкрытьДействия_ЛКн = New System.Windows.Forms.Label()
        Me.Home_Bttn = New System.Windows.Forms.Button()
        Me.ОбновлОтчёта_тмр = New System.Windows.Forms.Timer(Me.components)
        Me.RIGHT_age = New System.Windows.Forms.PictureBox()
        Me.ОбновитьРС_Кн = New System.Windows.Forms.Button()
        Me.SaveNastrRst_Bttn = New System.Windows.Forms.Button()
        Me.ToTray_кн = New System.Windows.Forms.Button()
        Me.Svernut_кн = New System.Windows.Forms.Button()
        Me.Off_кн = New System.Windows.Forms.Button()
        Me.TOPicon = New System.Windows.Forms.PictureBox()
        Me.BOTTOM_age = New System.Windows.Forms.PictureBox()
        Me.LEFT_age = New System.Windows.Forms.PictureBox()
        Me.Top_Lbl = New System.Windows.Forms.Label()
        Me.TOP_age = New System.Windows.Forms.PictureBox()
        Me.NotifyIconn = New System.Windows.Forms.NotifyIcon(Me.components)
        CType(Me.Tabl_Ot4et, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RIGHT_age, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TOPicon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BOTTOM_age, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LEFT_age, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TOP_age, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Tabl_Ot4et
        '
        Me.Tabl_Ot4et.AllowUserToAddRows = False
        Me.Tabl_Ot4et.AllowUserToDeleteRows = False
        Me.Tabl_Ot4et.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tabl_Ot4et.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        Me.Tabl_Ot4et.BackgroundColor = System.Drawing.Color.Gray
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Tabl_Ot4et.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.Tabl_Ot4et.ColumnHeadersHeight = 24
        Me.Tabl_Ot4et.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Tabl_Ot4et.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Время, Me.IndexSnimka, Me.Рстанция, Me.Событие})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Info
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Tabl_Ot4et.DefaultCellStyle = DataGridViewCellStyle6
        Me.Tabl_Ot4et.GridColor = System.Drawing.Color.Gray
        Me.Tabl_Ot4et.Location = New System.Drawing.Point(0, 54)
        Me.Tabl_Ot4et.Name = "Tabl_Ot4et"
        Me.Tabl_Ot4et.RowHeadersVisible = False
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Tabl_Ot4et.RowsDefaultCellStyle = DataGridViewCellStyle7
        Me.Tabl_Ot4et.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Tabl_Ot4et.Size = New System.Drawing.Size(492, 427)
        Me.Tabl_Ot4et.TabIndex = 1
        '
        'Время
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.AppWorkspace
        DataGridViewCellStyle2.Format = "T"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.Время.DefaultCellStyle = DataGridViewCellStyle2
        Me.Время.Frozen = True
        Me.Время.HeaderText = "Время"
        Me.Время.MinimumWidth = 65
        Me.Время.Name = "Время"
        Me.Время.ReadOnly = True
        Me.Время.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Время.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Время.Width = 66
        '
        'IndexSnimka
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.IndexSnimka.DefaultCellStyle = DataGridViewCellStyle3
        Me.IndexSnimka.Frozen = True
        Me.IndexSnimka.HeaderText = "NS"
        Me.IndexSnimka.MinimumWidth = 20
        Me.IndexSnimka.Name = "IndexSnimka"
        Me.IndexSnimka.ReadOnly = True
        Me.IndexSnimka.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.IndexSnimka.Visible = False
        Me.IndexSnimka.Width = 20
        '
        'Рстанция
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.Рстанция.DefaultCellStyle = DataGridViewCellStyle4
        Me.Рстанция.Frozen = True
        Me.Рстанция.HeaderText = "Р/станция"
        Me.Рстанция.MinimumWidth = 68
        Me.Рстанция.Name = "Рстанция"
        Me.Рстанция.ReadOnly = True
        Me.Рстанция.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Рстанция.Width = 112
        '
        'Событие
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.Событие.DefaultCellStyle = DataGridViewCellStyle5
        Me.Событие.Frozen = True
        Me.Событие.HeaderText = "Событие"
        Me.Событие.MinimumWidth = 68
        Me.Событие.Name = "Событие"
        Me.Событие.ReadOnly = True
        Me.Событие.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Событие.Width = 290
        '
        'ClearTable_Bttn
        '
        Me.ClearTable_Bttn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ClearTable_Bttn.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.ClearTable_Bttn.BackgroundImage = CType(resources.GetObject("ClearTable_Bttn.BackgroundImage"), System.Drawing.Image)
        Me.ClearTable_Bttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClearTable_Bttn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ClearTable_Bttn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ClearTable_Bttn.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ClearTable_Bttn.ForeColor = System.Drawing.Color.Tomato
        Me.ClearTable_Bttn.Image = CType(resources.GetObject("ClearTable_Bttn.Image"), System.Drawing.Image)
        Me.ClearTable_Bttn.Location = New System.Drawing.Point(3, 591)
        Me.ClearTable_Bttn.Name = "ClearTable_Bttn"
        Me.ClearTable_Bttn.Size = New System.Drawing.Size(28, 24)
        Me.ClearTable_Bttn.TabIndex = 3
        Me.ClearTable_Bttn.UseVisualStyleBackColor = False
        '
        'Today_Bttn
        '
        Me.Today_Bttn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Today_Bttn.BackgroundImage = CType(resources.GetObject("Today_Bttn.BackgroundImage"), System.Drawing.Image)
        Me.Today_Bttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Today_Bttn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Today_Bttn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Today_Bttn.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Today_Bttn.ForeColor = System.Drawing.Color.Gainsboro
        Me.Today_Bttn.Location = New System.Drawing.Point(31, 591)
        Me.Today_Bttn.Name = "Today_Bttn"
        Me.Today_Bttn.Size = New System.Drawing.Size(72, 24)
        Me.Today_Bttn.TabIndex = 15
        Me.Today_Bttn.Text = "СЕГОДНЯ"
        Me.Today_Bttn.UseVisualStyleBackColor = True
        '
        'AnotherDate_Bttn
        '
        Me.AnotherDate_Bttn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AnotherDate_Bttn.BackgroundImage = CType(resources.GetObject("AnotherDate_Bttn.BackgroundImage"), System.Drawing.Image)
        Me.AnotherDate_Bttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AnotherDate_Bttn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AnotherDate_Bttn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.AnotherDate_Bttn.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.AnotherDate_Bttn.ForeColor = System.Drawing.Color.Gainsboro
        Me.AnotherDate_Bttn.Image = CType(resources.GetObject("AnotherDate_Bttn.Image"), System.Drawing.Image)
        Me.AnotherDate_Bttn.Location = New System.Drawing.Point(103, 591)
        Me.AnotherDate_Bttn.Name = "AnotherDate_Bttn"
        Me.AnotherDate_Bttn.Size = New System.Drawing.Size(38, 24)
        Me.AnotherDate_Bttn.TabIndex = 17
        Me.AnotherDate_Bttn.UseVisualStyleBackColor = True
        '
        'ElClock_Lbl
        '
        Me.ElClock_Lbl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ElClock_Lbl.BackColor = System.Drawing.Color.Transparent
        Me.ElClock_Lbl.Font = New System.Drawing.Font("Arial Narrow", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ElClock_Lbl.ForeColor = System.Drawing.Color.Gainsboro
        Me.ElClock_Lbl.Location = New System.Drawing.Point(388, 22)
        Me.ElClock_Lbl.Name = "ElClock_Lbl"
        Me.ElClock_Lbl.Size = New System.Drawing.Size(108, 27)
        Me.ElClock_Lbl.TabIndex = 255
        Me.ElClock_Lbl.Text = "00:00:00"
        Me.ElClock_Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ElClock_Tmr
        '
        Me.ElClock_Tmr.Enabled = True
        '
        'TodayDate_Lbl
        '
        Me.TodayDate_Lbl.BackColor = System.Drawing.Color.Transparent
        Me.TodayDate_Lbl.Font = New System.Drawing.Font("Arial Narrow", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TodayDate_Lbl.ForeColor = System.Drawing.Color.Gainsboro
        Me.TodayDate_Lbl.Location = New System.Drawing.Point(176, 25)
        Me.TodayDate_Lbl.Name = "TodayDate_Lbl"
        Me.TodayDate_Lbl.Size = New System.Drawing.Size(111, 27)
        Me.TodayDate_Lbl.TabIndex = 0
        Me.TodayDate_Lbl.Text = "28.08.2008"
        Me.TodayDate_Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Segodnia_Lbl
        '
        Me.Segodnia_Lbl.AutoSize = True
        Me.Segodnia_Lbl.BackColor = System.Drawing.Color.Transparent
        Me.Segodnia_Lbl.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Segodnia_Lbl.ForeColor = System.Drawing.Color.Gainsboro
        Me.Segodnia_Lbl.Location = New System.Drawing.Point(121, 32)
        Me.Segodnia_Lbl.Name = "Segodnia_Lbl"
        Me.Segodnia_Lbl.Size = New System.Drawing.Size(61, 20)
        Me.Segodnia_Lbl.TabIndex = 257
        Me.Segodnia_Lbl.Text = "Сегодня"
        Me.Segodnia_Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label1.Location = New System.Drawing.Point(4, 87)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 20)
        Me.Label1.TabIndex = 262
        Me.Label1.Text = "Отчёт за"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Visible = False
        '
        'AnotherDate_Lbl
        '
        Me.AnotherDate_Lbl.BackColor = System.Drawing.Color.Transparent
        Me.AnotherDate_Lbl.Font = New System.Drawing.Font("Arial Narrow", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.AnotherDate_Lbl.ForeColor = System.Drawing.Color.Gainsboro
        Me.AnotherDate_Lbl.Location = New System.Drawing.Point(6, 25)
        Me.AnotherDate_Lbl.Name = "AnotherDate_Lbl"
        Me.AnotherDate_Lbl.Size = New System.Drawing.Size(113, 27)
        Me.AnotherDate_Lbl.TabIndex = 261
        Me.AnotherDate_Lbl.Text = "28.08.2008"
        Me.AnotherDate_Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SaveNastrOt4eta_Bttn
        '
        Me.SaveNastrOt4eta_Bttn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SaveNastrOt4eta_Bttn.BackgroundImage = CType(resources.GetObject("SaveNastrOt4eta_Bttn.BackgroundImage"), System.Drawing.Image)
        Me.SaveNastrOt4eta_Bttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SaveNastrOt4eta_Bttn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SaveNastrOt4eta_Bttn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SaveNastrOt4eta_Bttn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.SaveNastrOt4eta_Bttn.ForeColor = System.Drawing.Color.Gainsboro
        Me.SaveNastrOt4eta_Bttn.Image = CType(resources.GetObject("SaveNastrOt4eta_Bttn.Image"), System.Drawing.Image)
        Me.SaveNastrOt4eta_Bttn.Location = New System.Drawing.Point(333, 591)
        Me.SaveNastrOt4eta_Bttn.Name = "SaveNastrOt4eta_Bttn"
        Me.SaveNastrOt4eta_Bttn.Size = New System.Drawing.Size(48, 24)
        Me.SaveNastrOt4eta_Bttn.TabIndex = 268
        Me.SaveNastrOt4eta_Bttn.UseVisualStyleBackColor = True
        '
        'Sobitie_CB
        '
        Me.Sobitie_CB.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Sobitie_CB.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.Sobitie_CB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Sobitie_CB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Sobitie_CB.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Sobitie_CB.ForeColor = System.Drawing.Color.Gainsboro
        Me.Sobitie_CB.FormattingEnabled = True
        Me.Sobitie_CB.Location = New System.Drawing.Point(143, 564)
        Me.Sobitie_CB.MaxDropDownItems = 16
        Me.Sobitie_CB.Name = "Sobitie_CB"
        Me.Sobitie_CB.Size = New System.Drawing.Size(189, 24)
        Me.Sobitie_CB.TabIndex = 271
        Me.Sobitie_CB.Text = "Все события"
        '
        'Kanal_CB
        '
        Me.Kanal_CB.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Kanal_CB.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.Kanal_CB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Kanal_CB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Kanal_CB.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Kanal_CB.ForeColor = System.Drawing.Color.Gainsboro
        Me.Kanal_CB.FormattingEnabled = True
        Me.Kanal_CB.Location = New System.Drawing.Point(4, 564)
        Me.Kanal_CB.MaxDropDownItems = 16
        Me.Kanal_CB.Name = "Kanal_CB"
        Me.Kanal_CB.Size = New System.Drawing.Size(136, 24)
        Me.Kanal_CB.TabIndex = 270
        Me.Kanal_CB.Text = "ВСЁ"
        '
        'PickDate_Clndr
        '
        Me.PickDate_Clndr.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PickDate_Clndr.BackColor = System.Drawing.SystemColors.Info
        Me.PickDate_Clndr.CalendarDimensions = New System.Drawing.Size(2, 1)
        Me.PickDate_Clndr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PickDate_Clndr.FirstDayOfWeek = System.Windows.Forms.Day.Monday
        Me.PickDate_Clndr.Location = New System.Drawing.Point(31, 397)
        Me.PickDate_Clndr.Margin = New System.Windows.Forms.Padding(2)
        Me.PickDate_Clndr.MaxSelectionCount = 1
        Me.PickDate_Clndr.Name = "PickDate_Clndr"
        Me.PickDate_Clndr.TabIndex = 283
        Me.PickDate_Clndr.TitleBackColor = System.Drawing.SystemColors.HotTrack
        Me.PickDate_Clndr.TitleForeColor = System.Drawing.Color.WhiteSmoke
        Me.PickDate_Clndr.TodayDate = New Date(CType(0, Long))
        Me.PickDate_Clndr.TrailingForeColor = System.Drawing.Color.DarkGray
        Me.PickDate_Clndr.Visible = False
        '
        'VseStroki_Bttn
        '
        Me.VseStroki_Bttn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.VseStroki_Bttn.BackgroundImage = CType(resources.GetObject("VseStroki_Bttn.BackgroundImage"), System.Drawing.Image)
        Me.VseStroki_Bttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.VseStroki_Bttn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.VseStroki_Bttn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.VseStroki_Bttn.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.VseStroki_Bttn.ForeColor = System.Drawing.Color.Gainsboro
        Me.VseStroki_Bttn.Location = New System.Drawing.Point(142, 591)
        Me.VseStroki_Bttn.Name = "VseStroki_Bttn"
        Me.VseStroki_Bttn.Size = New System.Drawing.Size(76, 24)
        Me.VseStroki_Bttn.TabIndex = 284
        Me.VseStroki_Bttn.Text = "Все строки"
        Me.VseStroki_Bttn.UseVisualStyleBackColor = True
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
        Me.ОбновитьТаблицу_Кн.Location = New System.Drawing.Point(333, 563)
        Me.ОбновитьТаблицу_Кн.Name = "ОбновитьТаблицу_Кн"
        Me.ОбновитьТаблицу_Кн.Size = New System.Drawing.Size(48, 25)
        Me.ОбновитьТаблицу_Кн.TabIndex = 379
        Me.ОбновитьТаблицу_Кн.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ОбновитьТаблицу_Кн.UseVisualStyleBackColor = False
        '
        'End_Bttn
        '
        Me.End_Bttn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.End_Bttn.BackgroundImage = CType(resources.GetObject("End_Bttn.BackgroundImage"), System.Drawing.Image)
        Me.End_Bttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.End_Bttn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.End_Bttn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.End_Bttn.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.End_Bttn.ForeColor = System.Drawing.Color.Gainsboro
        Me.End_Bttn.Image = CType(resources.GetObject("End_Bttn.Image"), System.Drawing.Image)
        Me.End_Bttn.Location = New System.Drawing.Point(290, 591)
        Me.End_Bttn.Name = "End_Bttn"
        Me.End_Bttn.Size = New System.Drawing.Size(43, 24)
        Me.End_Bttn.TabIndex = 380
        Me.End_Bttn.Text = "    End"
        Me.End_Bttn.UseVisualStyleBackColor = True
        '
        'DlitAvarii_Lbl
        '
        Me.DlitAvarii_Lbl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DlitAvarii_Lbl.BackColor = System.Drawing.Color.Transparent
        Me.DlitAvarii_Lbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DlitAvarii_Lbl.Font = New System.Drawing.Font("Arial Narrow", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.DlitAvarii_Lbl.ForeColor = System.Drawing.Color.DodgerBlue
        Me.DlitAvarii_Lbl.Location = New System.Drawing.Point(386, 26)
        Me.DlitAvarii_Lbl.Name = "DlitAvarii_Lbl"
        Me.DlitAvarii_Lbl.Size = New System.Drawing.Size(108, 26)
        Me.DlitAvarii_Lbl.TabIndex = 399
        Me.DlitAvarii_Lbl.Text = "00:00:00"
        Me.DlitAvarii_Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Красное_табло
        '
        Me.Красное_табло.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Красное_табло.BackColor = System.Drawing.Color.OrangeRed
        Me.Красное_табло.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Красное_табло.Font = New System.Drawing.Font("Arial Narrow", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Красное_табло.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Красное_табло.Location = New System.Drawing.Point(2, 262)
        Me.Красное_табло.Name = "Красное_табло"
        Me.Красное_табло.Size = New System.Drawing.Size(490, 126)
        Me.Красное_табло.TabIndex = 401
        Me.Красное_табло.Text = "Отчёта на данную дату" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "не существует"
        Me.Красное_табло.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Красное_табло.Visible = False
        '
        'СкрытьНеконкретные_ЛКн
        '
        Me.СкрытьНеконкретные_ЛКн.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.СкрытьНеконкретные_ЛКн.BackColor = System.Drawing.Color.SandyBrown
        Me.СкрытьНеконкретные_ЛКн.Cursor = System.Windows.Forms.Cursors.Hand
        Me.СкрытьНеконкретные_ЛКн.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.СкрытьНеконкретные_ЛКн.Location = New System.Drawing.Point(219, 592)
        Me.СкрытьНеконкретные_ЛКн.Name = "СкрытьНеконкретные_ЛКн"
        Me.СкрытьНеконкретные_ЛКн.Size = New System.Drawing.Size(27, 10)
        Me.СкрытьНеконкретные_ЛКн.TabIndex = 404
        Me.СкрытьНеконкретные_ЛКн.Text = "•"
        Me.СкрытьНеконкретные_ЛКн.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'СкрытьДействия_ЛКн
        '
        Me.СкрытьДействия_ЛКн.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.СкрытьДействия_ЛКн.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.СкрытьДействия_ЛКн.Cursor = System.Windows.Forms.Cursors.Hand
        Me.СкрытьДействия_ЛКн.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.СкрытьДействия_ЛКн.Location = New System.Drawing.Point(219, 604)
        Me.СкрытьДействия_ЛКн.Name = "СкрытьДействия_ЛКн"
        Me.СкрытьДействия_ЛКн.Size = New System.Drawing.Size(27, 10)
        Me.СкрытьДействия_ЛКн.TabIndex = 405
        Me.СкрытьДействия_ЛКн.Text = "•"
        '
        'Home_Bttn
        '
        Me.Home_Bttn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Home_Bttn.BackgroundImage = CType(resources.GetObject("Home_Bttn.BackgroundImage"), System.Drawing.Image)
        Me.Home_Bttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Home_Bttn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Home_Bttn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Home_Bttn.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Home_Bttn.ForeColor = System.Drawing.Color.Gainsboro
        Me.Home_Bttn.Image = CType(resources.GetObject("Home_Bttn.Image"), System.Drawing.Image)
        Me.Home_Bttn.Location = New System.Drawing.Point(247, 591)
        Me.Home_Bttn.Name = "Home_Bttn"
        Me.Home_Bttn.Size = New System.Drawing.Size(43, 24)
        Me.Home_Bttn.TabIndex = 408
        Me.Home_Bttn.Text = "    Home"
        Me.Home_Bttn.UseVisualStyleBackColor = True
        '
        'ОбновлОтчёта_тмр
        '
        Me.ОбновлОтчёта_тмр.Interval = 2000
        '
        'RIGHT_age
        '
        Me.RIGHT_age.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RIGHT_age.BackgroundImage = CType(resources.GetObject("RIGHT_age.BackgroundImage"), System.Drawing.Image)
        Me.RIGHT_age.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RIGHT_age.Cursor = System.Windows.Forms.Cursors.SizeWE
        Me.RIGHT_age.Location = New System.Drawing.Point(490, 0)
        Me.RIGHT_age.Name = "RIGHT_age"
        Me.RIGHT_age.Size = New System.Drawing.Size(2, 1024)
        Me.RIGHT_age.TabIndex = 622
        Me.RIGHT_age.TabStop = False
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
        Me.ОбновитьРС_Кн.Location = New System.Drawing.Point(562, -278)
        Me.ОбновитьРС_Кн.Name = "ОбновитьРС_Кн"
        Me.ОбновитьРС_Кн.Size = New System.Drawing.Size(27, 19)
        Me.ОбновитьРС_Кн.TabIndex = 627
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
        Me.SaveNastrRst_Bttn.Location = New System.Drawing.Point(588, -278)
        Me.SaveNastrRst_Bttn.Name = "SaveNastrRst_Bttn"
        Me.SaveNastrRst_Bttn.Size = New System.Drawing.Size(27, 19)
        Me.SaveNastrRst_Bttn.TabIndex = 626
        Me.SaveNastrRst_Bttn.UseVisualStyleBackColor = False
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
        Me.ToTray_кн.Location = New System.Drawing.Point(437, 2)
        Me.ToTray_кн.Name = "ToTray_кн"
        Me.ToTray_кн.Size = New System.Drawing.Size(26, 19)
        Me.ToTray_кн.TabIndex = 625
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
        Me.Svernut_кн.Location = New System.Drawing.Point(412, 2)
        Me.Svernut_кн.Name = "Svernut_кн"
        Me.Svernut_кн.Size = New System.Drawing.Size(26, 19)
        Me.Svernut_кн.TabIndex = 624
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
        Me.Off_кн.Location = New System.Drawing.Point(462, 2)
        Me.Off_кн.Name = "Off_кн"
        Me.Off_кн.Size = New System.Drawing.Size(26, 19)
        Me.Off_кн.TabIndex = 623
        Me.Off_кн.UseVisualStyleBackColor = False
        '
        'TOPicon
        '
        Me.TOPicon.BackColor = System.Drawing.Color.Transparent
        Me.TOPicon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.TOPicon.Image = CType(resources.GetObject("TOPicon.Image"), System.Drawing.Image)
        Me.TOPicon.Location = New System.Drawing.Point(4, 4)
        Me.TOPicon.Name = "TOPicon"
        Me.TOPicon.Size = New System.Drawing.Size(16, 15)
        Me.TOPicon.TabIndex = 619
        Me.TOPicon.TabStop = False
        '
        'BOTTOM_age
        '
        Me.BOTTOM_age.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BOTTOM_age.BackgroundImage = CType(resources.GetObject("BOTTOM_age.BackgroundImage"), System.Drawing.Image)
        Me.BOTTOM_age.Cursor = System.Windows.Forms.Cursors.SizeNS
        Me.BOTTOM_age.Location = New System.Drawing.Point(0, 616)
        Me.BOTTOM_age.Name = "BOTTOM_age"
        Me.BOTTOM_age.Size = New System.Drawing.Size(1024, 2)
        Me.BOTTOM_age.TabIndex = 620
        Me.BOTTOM_age.TabStop = False
        '
        'LEFT_age
        '
        Me.LEFT_age.BackgroundImage = CType(resources.GetObject("LEFT_age.BackgroundImage"), System.Drawing.Image)
        Me.LEFT_age.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.LEFT_age.Cursor = System.Windows.Forms.Cursors.SizeWE
        Me.LEFT_age.Location = New System.Drawing.Point(0, 0)
        Me.LEFT_age.Name = "LEFT_age"
        Me.LEFT_age.Size = New System.Drawing.Size(2, 2000)
        Me.LEFT_age.TabIndex = 621
        Me.LEFT_age.TabStop = False
        '
        'Top_Lbl
        '
        Me.Top_Lbl.BackColor = System.Drawing.Color.Transparent
        Me.Top_Lbl.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Top_Lbl.ForeColor = System.Drawing.Color.Gainsboro
        Me.Top_Lbl.Image = CType(resources.GetObject("Top_Lbl.Image"), System.Drawing.Image)
        Me.Top_Lbl.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Top_Lbl.Location = New System.Drawing.Point(0, 2)
        Me.Top_Lbl.Name = "Top_Lbl"
        Me.Top_Lbl.Size = New System.Drawing.Size(522, 20)
        Me.Top_Lbl.TabIndex = 618
        Me.Top_Lbl.Text = "        Отчёт FM"
        Me.Top_Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOP_age
        '
        Me.TOP_age.BackgroundImage = CType(resources.GetObject("TOP_age.BackgroundImage"), System.Drawing.Image)
        Me.TOP_age.Cursor = System.Windows.Forms.Cursors.SizeNS
        Me.TOP_age.Location = New System.Drawing.Point(0, 0)
        Me.TOP_age.Name = "TOP_age"
        Me.TOP_age.Size = New System.Drawing.Size(1024, 2)
        Me.TOP_age.TabIndex = 635
        Me.TOP_age.TabStop = False
        '
        'NotifyIconn
        '
        Me.NotifyIconn.Icon = CType(resources.GetObject("NotifyIconn.Icon"), System.Drawing.Icon)
        Me.NotifyIconn.Text = "Отчёт FM"
        '
        'Отчёт
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(492, 618)
        Me.Controls.Add(Me.RIGHT_age)
        Me.Controls.Add(Me.BOTTOM_age)
        Me.Controls.Add(Me.TOP_age)
        Me.Controls.Add(Me.LEFT_age)
        Me.Controls.Add(Me.ElClock_Lbl)
        Me.Controls.Add(Me.ToTray_кн)
        Me.Controls.Add(Me.Svernut_кн)
        Me.Controls.Add(Me.Off_кн)
        Me.Controls.Add(Me.TOPicon)
        Me.Controls.Add(Me.Top_Lbl)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ОбновитьРС_Кн)
        Me.Controls.Add(Me.SaveNastrRst_Bttn)
        Me.Controls.Add(Me.Home_Bttn)
        Me.Controls.Add(Me.Красное_табло)
        Me.Controls.Add(Me.End_Bttn)
        Me.Controls.Add(Me.ОбновитьТаблицу_Кн)
        Me.Controls.Add(Me.VseStroki_Bttn)
        Me.Controls.Add(Me.PickDate_Clndr)
        Me.Controls.Add(Me.Sobitie_CB)
        Me.Controls.Add(Me.Kanal_CB)
        Me.Controls.Add(Me.SaveNastrOt4eta_Bttn)
        Me.Controls.Add(Me.AnotherDate_Bttn)
        Me.Controls.Add(Me.Today_Bttn)
        Me.Controls.Add(Me.ClearTable_Bttn)
        Me.Controls.Add(Me.Tabl_Ot4et)
        Me.Controls.Add(Me.СкрытьНеконкретные_ЛКн)
        Me.Controls.Add(Me.СкрытьДействия_ЛКн)
        Me.Controls.Add(Me.Segodnia_Lbl)
        Me.Controls.Add(Me.TodayDate_Lbl)
        Me.Controls.Add(Me.AnotherDate_Lbl)
        Me.Controls.Add(Me.DlitAvarii_Lbl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(651, 0)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(492, 1200)
        Me.MinimumSize = New System.Drawing.Size(392, 184)
        Me.Name = "Отчёт"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " Отчёт FM"
        CType(Me.Tabl_Ot4et, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RIGHT_age, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TOPicon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BOTTOM_age, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LEFT_age, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TOP_age, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Tabl_Ot4et As System.Windows.Forms.DataGridView
    Friend WithEvents ClearTable_Bttn As System.Windows.Forms.Button
    Friend WithEvents Today_Bttn As System.Windows.Forms.Button
    Friend WithEvents AnotherDate_Bttn As System.Windows.Forms.Button
    Friend WithEvents ElClock_Lbl As System.Windows.Forms.Label
    Friend WithEvents ElClock_Tmr As System.Windows.Forms.Timer
    Friend WithEvents TodayDate_Lbl As System.Windows.Forms.Label
    Friend WithEvents Segodnia_Lbl As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents AnotherDate_Lbl As System.Windows.Forms.Label
    Friend WithEvents SaveNastrOt4eta_Bttn As System.Windows.Forms.Button
    Friend WithEvents Sobitie_CB As System.Windows.Forms.ComboBox
    Friend WithEvents Kanal_CB As System.Windows.Forms.ComboBox
    Friend WithEvents PickDate_Clndr As System.Windows.Forms.MonthCalendar
    Friend WithEvents VseStroki_Bttn As System.Windows.Forms.Button
    Friend WithEvents ОбновитьТаблицу_Кн As System.Windows.Forms.Button
    Friend WithEvents End_Bttn As System.Windows.Forms.Button
    Friend WithEvents DlitAvarii_Lbl As System.Windows.Forms.Label
    Friend WithEvents Красное_табло As System.Windows.Forms.Label
    Friend WithEvents СкрытьНеконкретные_ЛКн As System.Windows.Forms.Label
    Private WithEvents СкрытьДействия_ЛКн As System.Windows.Forms.Label
    Friend WithEvents Home_Bttn As System.Windows.Forms.Button
    Friend WithEvents ОбновлОтчёта_тмр As Timer
    Friend WithEvents RIGHT_age As PictureBox
    Friend WithEvents ОбновитьРС_Кн As Button
    Friend WithEvents SaveNastrRst_Bttn As Button
    Private WithEvents ToTray_кн As Button
    Private WithEvents Svernut_кн As Button
    Private WithEvents Off_кн As Button
    Friend WithEvents TOPicon As PictureBox
    Friend WithEvents BOTTOM_age As PictureBox
    Friend WithEvents LEFT_age As PictureBox
    Friend WithEvents Top_Lbl As Label
    Friend WithEvents TOP_age As PictureBox
    Friend WithEvents NotifyIconn As NotifyIcon
    Friend WithEvents Время As DataGridViewTextBoxColumn
    Friend WithEvents IndexSnimka As DataGridViewTextBoxColumn
    Friend WithEvents Рстанция As DataGridViewTextBoxColumn
    Friend WithEvents Событие As DataGridViewTextBoxColumn
End Class
