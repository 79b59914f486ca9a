Partial Class Настр
    Inherits System.Windows.Forms.Form

    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Настр))
        Me.ОбщНастр = New System.Windows.Forms.TabPage()
        Me.Громкость_lbl = New System.Windows.Forms.Label()
        Me.Контейнер_движка_гр = New System.Windows.Forms.GroupBox()
        Me.Движок_гр = New System.Windows.Forms.PictureBox()
        Me.Лунка = New System.Windows.Forms.PictureBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Подавать_сигнал_Тревога_V = New System.Windows.Forms.CheckBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Проверок_Fn_за_1_цикл_опроса_CB = New System.Windows.Forms.ComboBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Instance_CB = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.смс2Fn_нисп = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.смс1Fn_нисп = New System.Windows.Forms.ComboBox()
        Me.СработокFn_НОЧЬЮ_нисп = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.СработокFn_ДНЁМ_нисп = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ИнтИзмерУр_ТБ = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.СработокЗВ_НОЧЬЮ_нисп = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.СработокЗВ_ДНЁМ_нисп = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.смс2зв_нисп = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.смс1зв_нисп = New System.Windows.Forms.ComboBox()
        Me.Автостарт_V = New System.Windows.Forms.CheckBox()
        Me.RefreshChnlsFromBehold_INI_кн = New System.Windows.Forms.Button()
        Me.Шрифт_кн = New System.Windows.Forms.Button()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Отчётов_CB = New System.Windows.Forms.ComboBox()
        Me.Int_LR_lbl = New System.Windows.Forms.Label()
        Me.Int_LR_CB = New System.Windows.Forms.ComboBox()
        Me.ГрПрослПриОткрПрогр_V = New System.Windows.Forms.CheckBox()
        Me.Focuss = New System.Windows.Forms.Label()
        Me.SelectRstList_Bttn = New System.Windows.Forms.Button()
        Me.ПоказыватьОтчёт_V = New System.Windows.Forms.CheckBox()
        Me.ОбновитьВЫХустрва_кн = New System.Windows.Forms.Button()
        Me.ОбновитьВХустрва_кн = New System.Windows.Forms.Button()
        Me.OutDevice_LB = New System.Windows.Forms.ListBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ПоказыватьРстанции_V = New System.Windows.Forms.CheckBox()
        Me.ListName_TB = New System.Windows.Forms.TextBox()
        Me.ListName_lbl = New System.Windows.Forms.Label()
        Me.ВозобновлЗвукОповещ_V = New System.Windows.Forms.CheckBox()
        Me.About_Bttn = New System.Windows.Forms.Button()
        Me.Opisanie_Bttn = New System.Windows.Forms.Button()
        Me.ObnovitObshNastr_Bttn = New System.Windows.Forms.Button()
        Me.Svernyt0_Bttn = New System.Windows.Forms.Button()
        Me.SaveNastr_Bttn = New System.Windows.Forms.Button()
        Me.InDevice_LB = New System.Windows.Forms.ListBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.BeholdPyt_TB = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.YrovenNetZvyka_CB = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PicPredv_V = New System.Windows.Forms.CheckBox()
        Me.АвтоОбновлТаблОтчёта_V = New System.Windows.Forms.CheckBox()
        Me.Vsplivat_V = New System.Windows.Forms.CheckBox()
        Me.HranitZapisi_CB = New System.Windows.Forms.ComboBox()
        Me.HranitOt4eti_Lbl = New System.Windows.Forms.Label()
        Me.NastrLeft_Lbl = New System.Windows.Forms.Label()
        Me.NastrTop_Lbl = New System.Windows.Forms.Label()
        Me.BeholdPyt_Bttn = New System.Windows.Forms.Button()
        Me.СохрНастрАпрослуш_кн = New System.Windows.Forms.TabControl()
        Me.Fn = New System.Windows.Forms.TabPage()
        Me.ЗащитаОтВыходаЗаЭкран_V = New System.Windows.Forms.CheckBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.NastrFn_Bttn = New System.Windows.Forms.Button()
        Me.АвтопоискИстFn_V = New System.Windows.Forms.CheckBox()
        Me.FnHwndList_Lb = New System.Windows.Forms.ListBox()
        Me.HWND_lbl = New System.Windows.Forms.Label()
        Me.ContrFn_V = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.ОТЧЁТнеприлипатьРСт_тчк = New System.Windows.Forms.RadioButton()
        Me.ОТЧЁТснизуРСт_тчк = New System.Windows.Forms.RadioButton()
        Me.ОТЧЁТсправаРСт_тчк = New System.Windows.Forms.RadioButton()
        Me.ОТЧЁТсверхуРСт_тчк = New System.Windows.Forms.RadioButton()
        Me.ОТЧЁТслеваРСт_тчк = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ОТЧЁТнеприлипать_тчк = New System.Windows.Forms.RadioButton()
        Me.ОТЧЁТснизу_тчк = New System.Windows.Forms.RadioButton()
        Me.ОТЧЁТсправа_тчк = New System.Windows.Forms.RadioButton()
        Me.ОТЧЁТсверху_тчк = New System.Windows.Forms.RadioButton()
        Me.ОТЧЁТслева_тчк = New System.Windows.Forms.RadioButton()
        Me.ПрилипаниеРСТАНЦИИ_гр = New System.Windows.Forms.GroupBox()
        Me.РСнеприлипать_тчк = New System.Windows.Forms.RadioButton()
        Me.РСснизу_тчк = New System.Windows.Forms.RadioButton()
        Me.РСсправа_тчк = New System.Windows.Forms.RadioButton()
        Me.РСсверху_тчк = New System.Windows.Forms.RadioButton()
        Me.РСслева_тчк = New System.Windows.Forms.RadioButton()
        Me.FnFocuss = New System.Windows.Forms.Label()
        Me.Ant1_t4k = New System.Windows.Forms.RadioButton()
        Me.Ant2_t4k = New System.Windows.Forms.RadioButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Tablo1 = New System.Windows.Forms.Label()
        Me.Svernyt1_Bttn = New System.Windows.Forms.Button()
        Me.ObnNastr1_Bttn = New System.Windows.Forms.Button()
        Me.SohranitObshNastr1_Bttn = New System.Windows.Forms.Button()
        Me.Автопрослушивание = New System.Windows.Forms.TabPage()
        Me.СвернутьАпрослуш_кн = New System.Windows.Forms.Button()
        Me.ОбновитьАпрослуш_кн = New System.Windows.Forms.Button()
        Me.СохранитьАпрослуш_Кн = New System.Windows.Forms.Button()
        Me.Автопрослушка_на_каждой_нисп = New System.Windows.Forms.ComboBox()
        Me.Длитть_автопросл_1станции_нисп = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Циклов_автопрослушки_нисп = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Email = New System.Windows.Forms.TabPage()
        Me.ТемаEM_ТБ = New System.Windows.Forms.TextBox()
        Me.SSL_V = New System.Windows.Forms.CheckBox()
        Me.ЕМвосстFn_V = New System.Windows.Forms.CheckBox()
        Me.ЕМвосстЗВ_V = New System.Windows.Forms.CheckBox()
        Me.Sending_Box = New System.Windows.Forms.Label()
        Me.ProgressEM = New System.Windows.Forms.ProgressBar()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Порт = New System.Windows.Forms.TextBox()
        Me.ОтКого = New System.Windows.Forms.TextBox()
        Me.Пароль = New System.Windows.Forms.TextBox()
        Me.ИмяУчЗаписи = New System.Windows.Forms.TextBox()
        Me.ИмяСервера = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.EM_По_Нисп = New System.Windows.Forms.ComboBox()
        Me.EM_С_Нисп = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ЕМнетЗВ_V = New System.Windows.Forms.CheckBox()
        Me.ЕМнетFn_V = New System.Windows.Forms.CheckBox()
        Me.Tabl_EM = New System.Windows.Forms.DataGridView()
        Me.ИмяПолучателя = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ЭлПочта = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.V_EM = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ТекстEM_ТБ = New System.Windows.Forms.TextBox()
        Me.ЗнаковEm_Л = New System.Windows.Forms.Label()
        Me.Табло_Em = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.SvernytEM_Bttn = New System.Windows.Forms.Button()
        Me.ОбновитьEM_Кн = New System.Windows.Forms.Button()
        Me.СохрНастрEM_Кн = New System.Windows.Forms.Button()
        Me.СброситьЦветаEm_Кн = New System.Windows.Forms.Button()
        Me.ClearTableEM_Bttn = New System.Windows.Forms.Button()
        Me.ОтправитьEm_Кн = New System.Windows.Forms.Button()
        Me.СМС = New System.Windows.Forms.TabPage()
        Me.ПаузаМеждуСМС_lbl2 = New System.Windows.Forms.Label()
        Me.ПаузаМеждуСМС_нисп = New System.Windows.Forms.ComboBox()
        Me.ПаузаМеждуСМС_lbl = New System.Windows.Forms.Label()
        Me.СМС_владельцам_V = New System.Windows.Forms.CheckBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.СМСотчётОК_V = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Full_CMC_T4k = New System.Windows.Forms.RadioButton()
        Me.Short_CMC_T4k = New System.Windows.Forms.RadioButton()
        Me.СМСотчётОК_СВ = New System.Windows.Forms.ComboBox()
        Me.Модем_тчк = New System.Windows.Forms.RadioButton()
        Me.Шлюз_тчк = New System.Windows.Forms.RadioButton()
        Me.СМСбаланс_V = New System.Windows.Forms.CheckBox()
        Me.СМСнетЗВ_V = New System.Windows.Forms.CheckBox()
        Me.СМСвосстFn_V = New System.Windows.Forms.CheckBox()
        Me.СМСнетFn_V = New System.Windows.Forms.CheckBox()
        Me.КлючПроекта_ТБ = New System.Windows.Forms.TextBox()
        Me.Проект_ТБ = New System.Windows.Forms.TextBox()
        Me.КлючПроекта_Л = New System.Windows.Forms.Label()
        Me.Проект_Л = New System.Windows.Forms.Label()
        Me.СМС_По_Нисп = New System.Windows.Forms.ComboBox()
        Me.СМС_С_Нисп = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.СМСвосстЗВ_V = New System.Windows.Forms.CheckBox()
        Me.Баланс_Л = New System.Windows.Forms.Label()
        Me.Руб_Л = New System.Windows.Forms.Label()
        Me.Tabl_СМС = New System.Windows.Forms.DataGridView()
        Me.Nтелефона = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Получатель = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.V = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ОператорСС = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Регион = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Стоимость = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ТекстСМС_ТБ = New System.Windows.Forms.TextBox()
        Me.Знаков_Л = New System.Windows.Forms.Label()
        Me.ТекущийБаланс_Л = New System.Windows.Forms.Label()
        Me.Табло_СМС = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.СброситьЦветаСМС_Кн = New System.Windows.Forms.Button()
        Me.ClearTableСМС_Bttn = New System.Windows.Forms.Button()
        Me.ОтправитьСМС_Кн = New System.Windows.Forms.Button()
        Me.SvernytSMS_Bttn = New System.Windows.Forms.Button()
        Me.ОбновитьСМС_Кн = New System.Windows.Forms.Button()
        Me.СохрНастрСМС_Кн = New System.Windows.Forms.Button()
        Me.USB_modem = New System.Windows.Forms.TabPage()
        Me.СостМодемаНаПУ_V = New System.Windows.Forms.CheckBox()
        Me.ПодклМодемПриОткрПрогр_V = New System.Windows.Forms.CheckBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Port_CB = New System.Windows.Forms.ComboBox()
        Me.Potok_CB = New System.Windows.Forms.ComboBox()
        Me.Podskazki_V = New System.Windows.Forms.CheckBox()
        Me.Transliter_V = New System.Windows.Forms.CheckBox()
        Me.Tablo = New System.Windows.Forms.Label()
        Me.Potok_lbl = New System.Windows.Forms.Label()
        Me.Port_lbl = New System.Windows.Forms.Label()
        Me.GL_bttn = New System.Windows.Forms.Button()
        Me.RefreshPorts_bttn = New System.Windows.Forms.Button()
        Me.ClosePort_кн = New System.Windows.Forms.Button()
        Me.Connect_кн = New System.Windows.Forms.Button()
        Me.SvernytUSB_Bttn = New System.Windows.Forms.Button()
        Me.ОбновитьUSBmodem_Кн = New System.Windows.Forms.Button()
        Me.СохрНастрUSBmodem_Кн = New System.Windows.Forms.Button()
        Me.Font_Dial = New System.Windows.Forms.FontDialog()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.ОбщНастр.SuspendLayout()
        Me.Контейнер_движка_гр.SuspendLayout()
        CType(Me.Движок_гр, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Лунка, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.СохрНастрАпрослуш_кн.SuspendLayout()
        Me.Fn.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.ПрилипаниеРСТАНЦИИ_гр.SuspendLayout()
        Me.Автопрослушивание.SuspendLayout()
        Me.Email.SuspendLayout()
        CType(Me.Tabl_EM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.СМС.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Tabl_СМС, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.USB_modem.SuspendLayout()
        Me.SuspendLayout()
        '
        'ОбщНастр
        '
        Me.ОбщНастр.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.ОбщНастр.Controls.Add(Me.Громкость_lbl)
        Me.ОбщНастр.Controls.Add(Me.Контейнер_движка_гр)
        Me.ОбщНастр.Controls.Add(Me.Label67)
        Me.ОбщНастр.Controls.Add(Me.Подавать_сигнал_Тревога_V)
        Me.ОбщНастр.Controls.Add(Me.Label30)
        Me.ОбщНастр.Controls.Add(Me.TextBox8)
        Me.ОбщНастр.Controls.Add(Me.Проверок_Fn_за_1_цикл_опроса_CB)
        Me.ОбщНастр.Controls.Add(Me.TextBox6)
        Me.ОбщНастр.Controls.Add(Me.Instance_CB)
        Me.ОбщНастр.Controls.Add(Me.Label1)
        Me.ОбщНастр.Controls.Add(Me.TextBox5)
        Me.ОбщНастр.Controls.Add(Me.Label26)
        Me.ОбщНастр.Controls.Add(Me.смс2Fn_нисп)
        Me.ОбщНастр.Controls.Add(Me.Label27)
        Me.ОбщНастр.Controls.Add(Me.смс1Fn_нисп)
        Me.ОбщНастр.Controls.Add(Me.СработокFn_НОЧЬЮ_нисп)
        Me.ОбщНастр.Controls.Add(Me.Label15)
        Me.ОбщНастр.Controls.Add(Me.СработокFn_ДНЁМ_нисп)
        Me.ОбщНастр.Controls.Add(Me.Label24)
        Me.ОбщНастр.Controls.Add(Me.ИнтИзмерУр_ТБ)
        Me.ОбщНастр.Controls.Add(Me.Label14)
        Me.ОбщНастр.Controls.Add(Me.СработокЗВ_НОЧЬЮ_нисп)
        Me.ОбщНастр.Controls.Add(Me.Label13)
        Me.ОбщНастр.Controls.Add(Me.СработокЗВ_ДНЁМ_нисп)
        Me.ОбщНастр.Controls.Add(Me.Label12)
        Me.ОбщНастр.Controls.Add(Me.TextBox4)
        Me.ОбщНастр.Controls.Add(Me.Label9)
        Me.ОбщНастр.Controls.Add(Me.смс2зв_нисп)
        Me.ОбщНастр.Controls.Add(Me.Label11)
        Me.ОбщНастр.Controls.Add(Me.смс1зв_нисп)
        Me.ОбщНастр.Controls.Add(Me.Автостарт_V)
        Me.ОбщНастр.Controls.Add(Me.RefreshChnlsFromBehold_INI_кн)
        Me.ОбщНастр.Controls.Add(Me.Шрифт_кн)
        Me.ОбщНастр.Controls.Add(Me.TextBox3)
        Me.ОбщНастр.Controls.Add(Me.Label4)
        Me.ОбщНастр.Controls.Add(Me.Отчётов_CB)
        Me.ОбщНастр.Controls.Add(Me.Int_LR_lbl)
        Me.ОбщНастр.Controls.Add(Me.Int_LR_CB)
        Me.ОбщНастр.Controls.Add(Me.ГрПрослПриОткрПрогр_V)
        Me.ОбщНастр.Controls.Add(Me.Focuss)
        Me.ОбщНастр.Controls.Add(Me.SelectRstList_Bttn)
        Me.ОбщНастр.Controls.Add(Me.ПоказыватьОтчёт_V)
        Me.ОбщНастр.Controls.Add(Me.ОбновитьВЫХустрва_кн)
        Me.ОбщНастр.Controls.Add(Me.ОбновитьВХустрва_кн)
        Me.ОбщНастр.Controls.Add(Me.OutDevice_LB)
        Me.ОбщНастр.Controls.Add(Me.TextBox2)
        Me.ОбщНастр.Controls.Add(Me.TextBox1)
        Me.ОбщНастр.Controls.Add(Me.ПоказыватьРстанции_V)
        Me.ОбщНастр.Controls.Add(Me.ListName_TB)
        Me.ОбщНастр.Controls.Add(Me.ListName_lbl)
        Me.ОбщНастр.Controls.Add(Me.ВозобновлЗвукОповещ_V)
        Me.ОбщНастр.Controls.Add(Me.About_Bttn)
        Me.ОбщНастр.Controls.Add(Me.Opisanie_Bttn)
        Me.ОбщНастр.Controls.Add(Me.ObnovitObshNastr_Bttn)
        Me.ОбщНастр.Controls.Add(Me.Svernyt0_Bttn)
        Me.ОбщНастр.Controls.Add(Me.SaveNastr_Bttn)
        Me.ОбщНастр.Controls.Add(Me.InDevice_LB)
        Me.ОбщНастр.Controls.Add(Me.Label3)
        Me.ОбщНастр.Controls.Add(Me.BeholdPyt_TB)
        Me.ОбщНастр.Controls.Add(Me.Label8)
        Me.ОбщНастр.Controls.Add(Me.Label25)
        Me.ОбщНастр.Controls.Add(Me.YrovenNetZvyka_CB)
        Me.ОбщНастр.Controls.Add(Me.Label5)
        Me.ОбщНастр.Controls.Add(Me.PicPredv_V)
        Me.ОбщНастр.Controls.Add(Me.АвтоОбновлТаблОтчёта_V)
        Me.ОбщНастр.Controls.Add(Me.Vsplivat_V)
        Me.ОбщНастр.Controls.Add(Me.HranitZapisi_CB)
        Me.ОбщНастр.Controls.Add(Me.HranitOt4eti_Lbl)
        Me.ОбщНастр.Controls.Add(Me.NastrLeft_Lbl)
        Me.ОбщНастр.Controls.Add(Me.NastrTop_Lbl)
        Me.ОбщНастр.Controls.Add(Me.BeholdPyt_Bttn)
        Me.ОбщНастр.Location = New System.Drawing.Point(4, 22)
        Me.ОбщНастр.Name = "ОбщНастр"
        Me.ОбщНастр.Padding = New System.Windows.Forms.Padding(3)
        Me.ОбщНастр.Size = New System.Drawing.Size(680, 606)
        Me.ОбщНастр.TabIndex = 0
        Me.ОбщНастр.Text = "Общие настр."
        '
        'Громкость_lbl
        '
        Me.Громкость_lbl.AutoSize = True
        Me.Громкость_lbl.BackColor = System.Drawing.Color.Transparent
        Me.Громкость_lbl.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Громкость_lbl.ForeColor = System.Drawing.SystemColors.Control
        Me.Громкость_lbl.Location = New System.Drawing.Point(425, 266)
        Me.Громкость_lbl.Name = "Громкость_lbl"
        Me.Громкость_lbl.Size = New System.Drawing.Size(22, 16)
        Me.Громкость_lbl.TabIndex = 674
        Me.Громкость_lbl.Text = "00"
        Me.Громкость_lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Контейнер_движка_гр
        '
        Me.Контейнер_движка_гр.Controls.Add(Me.Движок_гр)
        Me.Контейнер_движка_гр.Controls.Add(Me.Лунка)
        Me.Контейнер_движка_гр.Location = New System.Drawing.Point(427, 281)
        Me.Контейнер_движка_гр.Name = "Контейнер_движка_гр"
        Me.Контейнер_движка_гр.Size = New System.Drawing.Size(16, 122)
        Me.Контейнер_движка_гр.TabIndex = 676
        Me.Контейнер_движка_гр.TabStop = False
        '
        'Движок_гр
        '
        Me.Движок_гр.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Движок_гр.Image = CType(resources.GetObject("Движок_гр.Image"), System.Drawing.Image)
        Me.Движок_гр.Location = New System.Drawing.Point(0, 80)
        Me.Движок_гр.Name = "Движок_гр"
        Me.Движок_гр.Size = New System.Drawing.Size(16, 22)
        Me.Движок_гр.TabIndex = 669
        Me.Движок_гр.TabStop = False
        '
        'Лунка
        '
        Me.Лунка.Image = CType(resources.GetObject("Лунка.Image"), System.Drawing.Image)
        Me.Лунка.Location = New System.Drawing.Point(0, 0)
        Me.Лунка.Name = "Лунка"
        Me.Лунка.Size = New System.Drawing.Size(16, 122)
        Me.Лунка.TabIndex = 668
        Me.Лунка.TabStop = False
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.Color.Transparent
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label67.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label67.Location = New System.Drawing.Point(350, 281)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(74, 122)
        Me.Label67.TabIndex = 675
        Me.Label67.Text = "Громкость" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "звуковых" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "оповещений:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "пик-пик" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "и голоса." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "МАХ = 99"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Подавать_сигнал_Тревога_V
        '
        Me.Подавать_сигнал_Тревога_V.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Подавать_сигнал_Тревога_V.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Подавать_сигнал_Тревога_V.Checked = True
        Me.Подавать_сигнал_Тревога_V.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Подавать_сигнал_Тревога_V.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Подавать_сигнал_Тревога_V.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Подавать_сигнал_Тревога_V.ForeColor = System.Drawing.Color.Gainsboro
        Me.Подавать_сигнал_Тревога_V.Location = New System.Drawing.Point(454, 365)
        Me.Подавать_сигнал_Тревога_V.Name = "Подавать_сигнал_Тревога_V"
        Me.Подавать_сигнал_Тревога_V.Size = New System.Drawing.Size(218, 45)
        Me.Подавать_сигнал_Тревога_V.TabIndex = 663
        Me.Подавать_сигнал_Тревога_V.Text = "Подавать перед" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "голосовым оповещением" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "сигнал тревоги"
        Me.Подавать_сигнал_Тревога_V.UseCompatibleTextRendering = True
        Me.Подавать_сигнал_Тревога_V.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label30.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label30.Location = New System.Drawing.Point(10, 250)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(162, 26)
        Me.Label30.TabIndex = 662
        Me.Label30.Text = "Проверок Fn за 1 цикл опроса" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "до вынесения оценки наличия"
        '
        'TextBox8
        '
        Me.TextBox8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TextBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TextBox8.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox8.Location = New System.Drawing.Point(236, 249)
        Me.TextBox8.Multiline = True
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(196, 27)
        Me.TextBox8.TabIndex = 661
        Me.TextBox8.Text = "При неуверенном приёме" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "лучше ставить больше 4."
        '
        'Проверок_Fn_за_1_цикл_опроса_CB
        '
        Me.Проверок_Fn_за_1_цикл_опроса_CB.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Проверок_Fn_за_1_цикл_опроса_CB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Проверок_Fn_за_1_цикл_опроса_CB.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Проверок_Fn_за_1_цикл_опроса_CB.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Проверок_Fn_за_1_цикл_опроса_CB.FormattingEnabled = True
        Me.Проверок_Fn_за_1_цикл_опроса_CB.Items.AddRange(New Object() {"4", "6", "8", "10", "12", "14", "16", "18", "20"})
        Me.Проверок_Fn_за_1_цикл_опроса_CB.Location = New System.Drawing.Point(172, 250)
        Me.Проверок_Fn_за_1_цикл_опроса_CB.MaxLength = 2
        Me.Проверок_Fn_за_1_цикл_опроса_CB.Name = "Проверок_Fn_за_1_цикл_опроса_CB"
        Me.Проверок_Fn_за_1_цикл_опроса_CB.Size = New System.Drawing.Size(56, 24)
        Me.Проверок_Fn_за_1_цикл_опроса_CB.TabIndex = 660
        Me.Проверок_Fn_за_1_цикл_опроса_CB.Text = "4"
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TextBox6.ForeColor = System.Drawing.Color.LightGray
        Me.TextBox6.Location = New System.Drawing.Point(322, 197)
        Me.TextBox6.Multiline = True
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(126, 58)
        Me.TextBox6.TabIndex = 659
        Me.TextBox6.Text = "Время ожидания звука" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "до признания" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "его о" & _
            "тсутствия"
        '
        'Instance_CB
        '
        Me.Instance_CB.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Instance_CB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Instance_CB.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Instance_CB.ForeColor = System.Drawing.Color.LightGray
        Me.Instance_CB.FormattingEnabled = True
        Me.Instance_CB.Items.AddRange(New Object() {"", "Inst1", "Inst2", "Inst3", "Inst4", "Inst5", "Inst6", "Inst7", "Inst8", "Inst9", "Inst0"})
        Me.Instance_CB.Location = New System.Drawing.Point(614, 418)
        Me.Instance_CB.Name = "Instance_CB"
        Me.Instance_CB.Size = New System.Drawing.Size(58, 23)
        Me.Instance_CB.TabIndex = 581
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label1.ForeColor = System.Drawing.Color.LightGray
        Me.Label1.Location = New System.Drawing.Point(453, 423)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(118, 13)
        Me.Label1.TabIndex = 580
        Me.Label1.Text = "Instance платы Behold"
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TextBox5.ForeColor = System.Drawing.Color.LightGray
        Me.TextBox5.Location = New System.Drawing.Point(233, 455)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(196, 20)
        Me.TextBox5.TabIndex = 658
        Me.TextBox5.Text = "конкретной сработке по НЕСУЩЕЙ"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label26.ForeColor = System.Drawing.Color.LightGray
        Me.Label26.Location = New System.Drawing.Point(155, 455)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(13, 13)
        Me.Label26.TabIndex = 657
        Me.Label26.Text = "и"
        '
        'смс2Fn_нисп
        '
        Me.смс2Fn_нисп.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.смс2Fn_нисп.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.смс2Fn_нисп.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.смс2Fn_нисп.ForeColor = System.Drawing.Color.LightGray
        Me.смс2Fn_нисп.FormattingEnabled = True
        Me.смс2Fn_нисп.Items.AddRange(New Object() {"4", "6", "8", "10", "12", "16", "20"})
        Me.смс2Fn_нисп.Location = New System.Drawing.Point(171, 451)
        Me.смс2Fn_нисп.MaxLength = 2
        Me.смс2Fn_нисп.Name = "смс2Fn_нисп"
        Me.смс2Fn_нисп.Size = New System.Drawing.Size(58, 24)
        Me.смс2Fn_нисп.TabIndex = 656
        Me.смс2Fn_нисп.Text = "6"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label27.ForeColor = System.Drawing.Color.LightGray
        Me.Label27.Location = New System.Drawing.Point(10, 450)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(83, 26)
        Me.Label27.TabIndex = 655
        Me.Label27.Text = "Отправлять" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "СМС/email" & Global.Microsoft.VisualBasic.ChrW(32) & " при"
        '
        'смс1Fn_нисп
        '
        Me.смс1Fn_нисп.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.смс1Fn_нисп.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.смс1Fn_нисп.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.смс1Fn_нисп.ForeColor = System.Drawing.Color.LightGray
        Me.смс1Fn_нисп.FormattingEnabled = True
        Me.смс1Fn_нисп.Items.AddRange(New Object() {"1", "2", "4", "6", "8", "10", "12", "16", "20"})
        Me.смс1Fn_нисп.Location = New System.Drawing.Point(108, 451)
        Me.смс1Fn_нисп.MaxLength = 4
        Me.смс1Fn_нисп.Name = "смс1Fn_нисп"
        Me.смс1Fn_нисп.Size = New System.Drawing.Size(44, 24)
        Me.смс1Fn_нисп.TabIndex = 654
        Me.смс1Fn_нисп.Text = "2"
        '
        'СработокFn_НОЧЬЮ_нисп
        '
        Me.СработокFn_НОЧЬЮ_нисп.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.СработокFn_НОЧЬЮ_нисп.Cursor = System.Windows.Forms.Cursors.Default
        Me.СработокFn_НОЧЬЮ_нисп.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.СработокFn_НОЧЬЮ_нисп.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.СработокFn_НОЧЬЮ_нисп.ForeColor = System.Drawing.Color.DodgerBlue
        Me.СработокFn_НОЧЬЮ_нисп.FormattingEnabled = True
        Me.СработокFn_НОЧЬЮ_нисп.Items.AddRange(New Object() {"1", "2", "3", "4", "6", "8"})
        Me.СработокFn_НОЧЬЮ_нисп.Location = New System.Drawing.Point(248, 378)
        Me.СработокFn_НОЧЬЮ_нисп.MaxLength = 2
        Me.СработокFn_НОЧЬЮ_нисп.Name = "СработокFn_НОЧЬЮ_нисп"
        Me.СработокFn_НОЧЬЮ_нисп.Size = New System.Drawing.Size(58, 24)
        Me.СработокFn_НОЧЬЮ_нисп.TabIndex = 653
        Me.СработокFn_НОЧЬЮ_нисп.Text = "2"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label15.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label15.Location = New System.Drawing.Point(10, 377)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(228, 26)
        Me.Label15.TabIndex = 652
        Me.Label15.Text = "Колво сработок до подачи сигнала тревоги" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "при отсутствии НЕСУЩЕЙ               НОЧЬЮ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'СработокFn_ДНЁМ_нисп
        '
        Me.СработокFn_ДНЁМ_нисп.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.СработокFn_ДНЁМ_нисп.Cursor = System.Windows.Forms.Cursors.Default
        Me.СработокFn_ДНЁМ_нисп.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.СработокFn_ДНЁМ_нисп.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.СработокFn_ДНЁМ_нисп.ForeColor = System.Drawing.Color.LightGray
        Me.СработокFn_ДНЁМ_нисп.FormattingEnabled = True
        Me.СработокFn_ДНЁМ_нисп.Items.AddRange(New Object() {"1", "2", "3", "4", "6", "8"})
        Me.СработокFn_ДНЁМ_нисп.Location = New System.Drawing.Point(248, 352)
        Me.СработокFn_ДНЁМ_нисп.MaxLength = 2
        Me.СработокFn_ДНЁМ_нисп.Name = "СработокFn_ДНЁМ_нисп"
        Me.СработокFn_ДНЁМ_нисп.Size = New System.Drawing.Size(58, 24)
        Me.СработокFn_ДНЁМ_нисп.TabIndex = 651
        Me.СработокFn_ДНЁМ_нисп.Text = "1"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label24.ForeColor = System.Drawing.Color.LightGray
        Me.Label24.Location = New System.Drawing.Point(10, 350)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(228, 26)
        Me.Label24.TabIndex = 650
        Me.Label24.Text = "Колво сработок до подачи сигнала тревоги" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "при отсутствии НЕСУЩЕЙ                 ДНЁМ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'ИнтИзмерУр_ТБ
        '
        Me.ИнтИзмерУр_ТБ.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.ИнтИзмерУр_ТБ.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ИнтИзмерУр_ТБ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ИнтИзмерУр_ТБ.ForeColor = System.Drawing.Color.LightGray
        Me.ИнтИзмерУр_ТБ.Location = New System.Drawing.Point(290, 210)
        Me.ИнтИзмерУр_ТБ.Multiline = True
        Me.ИнтИзмерУр_ТБ.Name = "ИнтИзмерУр_ТБ"
        Me.ИнтИзмерУр_ТБ.Size = New System.Drawing.Size(130, 20)
        Me.ИнтИзмерУр_ТБ.TabIndex = 649
        Me.ИнтИзмерУр_ТБ.Text = "10 с"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label14.ForeColor = System.Drawing.Color.LightGray
        Me.Label14.Location = New System.Drawing.Point(272, 211)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(19, 13)
        Me.Label14.TabIndex = 648
        Me.Label14.Text = " = "
        '
        'СработокЗВ_НОЧЬЮ_нисп
        '
        Me.СработокЗВ_НОЧЬЮ_нисп.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.СработокЗВ_НОЧЬЮ_нисп.Cursor = System.Windows.Forms.Cursors.Default
        Me.СработокЗВ_НОЧЬЮ_нисп.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.СработокЗВ_НОЧЬЮ_нисп.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.СработокЗВ_НОЧЬЮ_нисп.ForeColor = System.Drawing.Color.DodgerBlue
        Me.СработокЗВ_НОЧЬЮ_нисп.FormattingEnabled = True
        Me.СработокЗВ_НОЧЬЮ_нисп.Items.AddRange(New Object() {"1", "2", "3", "4", "6", "8"})
        Me.СработокЗВ_НОЧЬЮ_нисп.Location = New System.Drawing.Point(248, 320)
        Me.СработокЗВ_НОЧЬЮ_нисп.MaxLength = 2
        Me.СработокЗВ_НОЧЬЮ_нисп.Name = "СработокЗВ_НОЧЬЮ_нисп"
        Me.СработокЗВ_НОЧЬЮ_нисп.Size = New System.Drawing.Size(58, 24)
        Me.СработокЗВ_НОЧЬЮ_нисп.TabIndex = 647
        Me.СработокЗВ_НОЧЬЮ_нисп.Text = "4"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label13.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label13.Location = New System.Drawing.Point(10, 319)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(228, 26)
        Me.Label13.TabIndex = 646
        Me.Label13.Text = "Колво сработок до подачи сигнала тревоги" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "при отсутствии ЗВУКА                     НОЧЬЮ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'СработокЗВ_ДНЁМ_нисп
        '
        Me.СработокЗВ_ДНЁМ_нисп.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.СработокЗВ_ДНЁМ_нисп.Cursor = System.Windows.Forms.Cursors.Default
        Me.СработокЗВ_ДНЁМ_нисп.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.СработокЗВ_ДНЁМ_нисп.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.СработокЗВ_ДНЁМ_нисп.ForeColor = System.Drawing.Color.LightGray
        Me.СработокЗВ_ДНЁМ_нисп.FormattingEnabled = True
        Me.СработокЗВ_ДНЁМ_нисп.Items.AddRange(New Object() {"1", "2", "3", "4", "6", "8"})
        Me.СработокЗВ_ДНЁМ_нисп.Location = New System.Drawing.Point(248, 294)
        Me.СработокЗВ_ДНЁМ_нисп.MaxLength = 2
        Me.СработокЗВ_ДНЁМ_нисп.Name = "СработокЗВ_ДНЁМ_нисп"
        Me.СработокЗВ_ДНЁМ_нисп.Size = New System.Drawing.Size(58, 24)
        Me.СработокЗВ_ДНЁМ_нисп.TabIndex = 645
        Me.СработокЗВ_ДНЁМ_нисп.Text = "2"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label12.ForeColor = System.Drawing.Color.LightGray
        Me.Label12.Location = New System.Drawing.Point(10, 292)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(228, 26)
        Me.Label12.TabIndex = 644
        Me.Label12.Text = "Колво сработок до подачи сигнала тревоги" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "при отсутствии ЗВУКА                        ДНЁМ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TextBox4.ForeColor = System.Drawing.Color.LightGray
        Me.TextBox4.Location = New System.Drawing.Point(233, 423)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(196, 20)
        Me.TextBox4.TabIndex = 643
        Me.TextBox4.Text = "конкретной сработке по ЗВУКУ"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label9.ForeColor = System.Drawing.Color.LightGray
        Me.Label9.Location = New System.Drawing.Point(155, 423)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(13, 13)
        Me.Label9.TabIndex = 642
        Me.Label9.Text = "и"
        '
        'смс2зв_нисп
        '
        Me.смс2зв_нисп.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.смс2зв_нисп.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.смс2зв_нисп.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.смс2зв_нисп.ForeColor = System.Drawing.Color.LightGray
        Me.смс2зв_нисп.FormattingEnabled = True
        Me.смс2зв_нисп.Items.AddRange(New Object() {"4", "6", "8", "10", "12", "16", "20"})
        Me.смс2зв_нисп.Location = New System.Drawing.Point(171, 419)
        Me.смс2зв_нисп.MaxLength = 2
        Me.смс2зв_нисп.Name = "смс2зв_нисп"
        Me.смс2зв_нисп.Size = New System.Drawing.Size(58, 24)
        Me.смс2зв_нисп.TabIndex = 641
        Me.смс2зв_нисп.Text = "6"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label11.ForeColor = System.Drawing.Color.LightGray
        Me.Label11.Location = New System.Drawing.Point(10, 418)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(83, 26)
        Me.Label11.TabIndex = 640
        Me.Label11.Text = "Отправлять" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "СМС/email" & Global.Microsoft.VisualBasic.ChrW(32) & " при"
        '
        'смс1зв_нисп
        '
        Me.смс1зв_нисп.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.смс1зв_нисп.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.смс1зв_нисп.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.смс1зв_нисп.ForeColor = System.Drawing.Color.LightGray
        Me.смс1зв_нисп.FormattingEnabled = True
        Me.смс1зв_нисп.Items.AddRange(New Object() {"2", "4", "6", "8", "10", "12", "16", "20"})
        Me.смс1зв_нисп.Location = New System.Drawing.Point(108, 419)
        Me.смс1зв_нисп.MaxLength = 4
        Me.смс1зв_нисп.Name = "смс1зв_нисп"
        Me.смс1зв_нисп.Size = New System.Drawing.Size(44, 24)
        Me.смс1зв_нисп.TabIndex = 639
        Me.смс1зв_нисп.Text = "3"
        '
        'Автостарт_V
        '
        Me.Автостарт_V.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Автостарт_V.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Автостарт_V.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Автостарт_V.ForeColor = System.Drawing.Color.LightGray
        Me.Автостарт_V.Location = New System.Drawing.Point(454, 145)
        Me.Автостарт_V.Name = "Автостарт_V"
        Me.Автостарт_V.Size = New System.Drawing.Size(218, 32)
        Me.Автостарт_V.TabIndex = 638
        Me.Автостарт_V.Text = "Включать контроль" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "при открытии программы"
        Me.Автостарт_V.UseCompatibleTextRendering = True
        Me.Автостарт_V.UseVisualStyleBackColor = True
        '
        'RefreshChnlsFromBehold_INI_кн
        '
        Me.RefreshChnlsFromBehold_INI_кн.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.RefreshChnlsFromBehold_INI_кн.BackgroundImage = CType(resources.GetObject("RefreshChnlsFromBehold_INI_кн.BackgroundImage"), System.Drawing.Image)
        Me.RefreshChnlsFromBehold_INI_кн.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RefreshChnlsFromBehold_INI_кн.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RefreshChnlsFromBehold_INI_кн.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RefreshChnlsFromBehold_INI_кн.ForeColor = System.Drawing.Color.Gainsboro
        Me.RefreshChnlsFromBehold_INI_кн.Image = CType(resources.GetObject("RefreshChnlsFromBehold_INI_кн.Image"), System.Drawing.Image)
        Me.RefreshChnlsFromBehold_INI_кн.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RefreshChnlsFromBehold_INI_кн.Location = New System.Drawing.Point(432, 581)
        Me.RefreshChnlsFromBehold_INI_кн.Name = "RefreshChnlsFromBehold_INI_кн"
        Me.RefreshChnlsFromBehold_INI_кн.Size = New System.Drawing.Size(240, 24)
        Me.RefreshChnlsFromBehold_INI_кн.TabIndex = 637
        Me.RefreshChnlsFromBehold_INI_кн.Text = "Обновить список р/станций из Behold"
        Me.RefreshChnlsFromBehold_INI_кн.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RefreshChnlsFromBehold_INI_кн.UseVisualStyleBackColor = False
        '
        'Шрифт_кн
        '
        Me.Шрифт_кн.BackgroundImage = CType(resources.GetObject("Шрифт_кн.BackgroundImage"), System.Drawing.Image)
        Me.Шрифт_кн.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Шрифт_кн.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Шрифт_кн.ForeColor = System.Drawing.Color.Gainsboro
        Me.Шрифт_кн.Location = New System.Drawing.Point(230, 525)
        Me.Шрифт_кн.Name = "Шрифт_кн"
        Me.Шрифт_кн.Size = New System.Drawing.Size(202, 27)
        Me.Шрифт_кн.TabIndex = 636
        Me.Шрифт_кн.Text = "Шрифт колонки ""Р/ст"""
        Me.Шрифт_кн.UseVisualStyleBackColor = True
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TextBox3.ForeColor = System.Drawing.Color.LightGray
        Me.TextBox3.Location = New System.Drawing.Point(233, 210)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(49, 20)
        Me.TextBox3.TabIndex = 629
        Me.TextBox3.Text = "отчётов"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label4.ForeColor = System.Drawing.Color.LightGray
        Me.Label4.Location = New System.Drawing.Point(155, 211)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(14, 13)
        Me.Label4.TabIndex = 628
        Me.Label4.Text = "Х"
        '
        'Отчётов_CB
        '
        Me.Отчётов_CB.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Отчётов_CB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Отчётов_CB.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Отчётов_CB.ForeColor = System.Drawing.Color.LightGray
        Me.Отчётов_CB.FormattingEnabled = True
        Me.Отчётов_CB.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "12", "14", "15", "16", "18", "20"})
        Me.Отчётов_CB.Location = New System.Drawing.Point(172, 206)
        Me.Отчётов_CB.MaxLength = 2
        Me.Отчётов_CB.Name = "Отчётов_CB"
        Me.Отчётов_CB.Size = New System.Drawing.Size(56, 24)
        Me.Отчётов_CB.TabIndex = 627
        Me.Отчётов_CB.Text = "20"
        '
        'Int_LR_lbl
        '
        Me.Int_LR_lbl.AutoSize = True
        Me.Int_LR_lbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Int_LR_lbl.ForeColor = System.Drawing.Color.LightGray
        Me.Int_LR_lbl.Location = New System.Drawing.Point(10, 204)
        Me.Int_LR_lbl.Name = "Int_LR_lbl"
        Me.Int_LR_lbl.Size = New System.Drawing.Size(94, 26)
        Me.Int_LR_lbl.TabIndex = 626
        Me.Int_LR_lbl.Text = "Интервал измер." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "уровней L и R, с"
        '
        'Int_LR_CB
        '
        Me.Int_LR_CB.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Int_LR_CB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Int_LR_CB.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Int_LR_CB.ForeColor = System.Drawing.Color.LightGray
        Me.Int_LR_CB.FormattingEnabled = True
        Me.Int_LR_CB.Items.AddRange(New Object() {"0.2", "0.4", "0.5", "0.6", "0.8", "1.0", "1.2", "1.4", "1.6", "1.8", "2.0", "2.2", "2.4", "2.6", "2.8", "3.0", "3.2", "3.4", "3.6", "3.8", "4.0", "4.2", "4.4", "4.6", "4.8", "5.0"})
        Me.Int_LR_CB.Location = New System.Drawing.Point(108, 206)
        Me.Int_LR_CB.MaxLength = 4
        Me.Int_LR_CB.Name = "Int_LR_CB"
        Me.Int_LR_CB.Size = New System.Drawing.Size(44, 24)
        Me.Int_LR_CB.TabIndex = 625
        Me.Int_LR_CB.Text = "0.5"
        '
        'ГрПрослПриОткрПрогр_V
        '
        Me.ГрПрослПриОткрПрогр_V.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ГрПрослПриОткрПрогр_V.Checked = True
        Me.ГрПрослПриОткрПрогр_V.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ГрПрослПриОткрПрогр_V.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ГрПрослПриОткрПрогр_V.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ГрПрослПриОткрПрогр_V.ForeColor = System.Drawing.Color.LightGray
        Me.ГрПрослПриОткрПрогр_V.Location = New System.Drawing.Point(454, 181)
        Me.ГрПрослПриОткрПрогр_V.Name = "ГрПрослПриОткрПрогр_V"
        Me.ГрПрослПриОткрПрогр_V.Size = New System.Drawing.Size(218, 30)
        Me.ГрПрослПриОткрПрогр_V.TabIndex = 624
        Me.ГрПрослПриОткрПрогр_V.Text = "Включать громкую прослушку" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "р/станций при открытии программы"
        Me.ГрПрослПриОткрПрогр_V.UseCompatibleTextRendering = True
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
