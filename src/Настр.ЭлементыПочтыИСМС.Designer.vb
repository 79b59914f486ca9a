Partial Class Настр
    Inherits System.Windows.Forms.Form

    Friend WithEvents ОбщНастр As System.Windows.Forms.TabPage
    Friend WithEvents About_Bttn As System.Windows.Forms.Button
    Friend WithEvents Opisanie_Bttn As System.Windows.Forms.Button
    Friend WithEvents ObnovitObshNastr_Bttn As System.Windows.Forms.Button
    Friend WithEvents Focuss As System.Windows.Forms.Label
    Friend WithEvents NastrLeft_Lbl As System.Windows.Forms.Label
    Friend WithEvents NastrTop_Lbl As System.Windows.Forms.Label
    Friend WithEvents Svernyt0_Bttn As System.Windows.Forms.Button
    Friend WithEvents SaveNastr_Bttn As System.Windows.Forms.Button
    Friend WithEvents СохрНастрАпрослуш_кн As System.Windows.Forms.TabControl
    Friend WithEvents HranitZapisi_CB As System.Windows.Forms.ComboBox
    Friend WithEvents HranitOt4eti_Lbl As System.Windows.Forms.Label
    Friend WithEvents Vsplivat_V As System.Windows.Forms.CheckBox

#Region "Настройка EM" '###############################################################################################################################################
    Friend WithEvents Email As System.Windows.Forms.TabPage
    Friend WithEvents SvernytEM_Bttn As System.Windows.Forms.Button
    Friend WithEvents ОбновитьEM_Кн As System.Windows.Forms.Button
    Friend WithEvents СохрНастрEM_Кн As System.Windows.Forms.Button
    Friend WithEvents Sending_Box As System.Windows.Forms.Label
    Friend WithEvents ProgressEM As System.Windows.Forms.ProgressBar
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Порт As System.Windows.Forms.TextBox
    Friend WithEvents ОтКого As System.Windows.Forms.TextBox
    Friend WithEvents Пароль As System.Windows.Forms.TextBox
    Friend WithEvents ИмяУчЗаписи As System.Windows.Forms.TextBox
    Friend WithEvents ИмяСервера As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents ТемаEM_ТБ As System.Windows.Forms.TextBox
    Friend WithEvents СброситьЦветаEm_Кн As System.Windows.Forms.Button
    Friend WithEvents EM_По_Нисп As System.Windows.Forms.ComboBox
    Friend WithEvents EM_С_Нисп As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ЕМнетЗВ_V As System.Windows.Forms.CheckBox
    Friend WithEvents ЕМнетFn_V As System.Windows.Forms.CheckBox
    Friend WithEvents Tabl_EM As System.Windows.Forms.DataGridView
    Friend WithEvents ClearTableEM_Bttn As System.Windows.Forms.Button
    Friend WithEvents ТекстEM_ТБ As System.Windows.Forms.TextBox
    Friend WithEvents ЗнаковEm_Л As System.Windows.Forms.Label
    Friend WithEvents Табло_Em As System.Windows.Forms.Label
    Friend WithEvents ОтправитьEm_Кн As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
#End Region

#Region "Настройка СМС" '###############################################################################################################################################

    Friend WithEvents СМС As System.Windows.Forms.TabPage
    Friend WithEvents КлючПроекта_ТБ As System.Windows.Forms.TextBox
    Friend WithEvents Проект_ТБ As System.Windows.Forms.TextBox
    Friend WithEvents КлючПроекта_Л As System.Windows.Forms.Label
    Friend WithEvents Проект_Л As System.Windows.Forms.Label
    Friend WithEvents СброситьЦветаСМС_Кн As System.Windows.Forms.Button
    Friend WithEvents СМС_По_Нисп As System.Windows.Forms.ComboBox
    Friend WithEvents СМС_С_Нисп As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents СМСвосстЗВ_V As System.Windows.Forms.CheckBox
    Friend WithEvents Баланс_Л As System.Windows.Forms.Label
    Friend WithEvents Руб_Л As System.Windows.Forms.Label
    Friend WithEvents Tabl_СМС As System.Windows.Forms.DataGridView
    Friend WithEvents Nтелефона As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Получатель As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents V As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ОператорСС As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Регион As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Стоимость As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClearTableСМС_Bttn As System.Windows.Forms.Button
    Friend WithEvents ТекстСМС_ТБ As System.Windows.Forms.TextBox
    Friend WithEvents Знаков_Л As System.Windows.Forms.Label
    Friend WithEvents ТекущийБаланс_Л As System.Windows.Forms.Label
    Friend WithEvents Табло_СМС As System.Windows.Forms.Label
    Friend WithEvents ОтправитьСМС_Кн As System.Windows.Forms.Button

#End Region

    Friend WithEvents SvernytSMS_Bttn As System.Windows.Forms.Button
    Friend WithEvents ОбновитьСМС_Кн As System.Windows.Forms.Button
    Friend WithEvents СохрНастрСМС_Кн As System.Windows.Forms.Button

End Class
