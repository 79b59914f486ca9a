<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class About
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(About))
        Me.OK_Bttn = New System.Windows.Forms.Button()
        Me.Sait_Lbl = New System.Windows.Forms.Label()
        Me.Phone_Lbl = New System.Windows.Forms.Label()
        Me.Рли_Л = New System.Windows.Forms.Label()
        Me.SiteLink = New System.Windows.Forms.LinkLabel()
        Me.Email_Lbl = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Vers_Lbl = New System.Windows.Forms.Label()
        Me.AboutPicture_PB = New System.Windows.Forms.PictureBox()
        Me.Close_Bttn = New System.Windows.Forms.Label()
        Me.Emblem_PB = New System.Windows.Forms.PictureBox()
        Me.Описание_ЛБ = New System.Windows.Forms.ListBox()
        CType(Me.AboutPicture_PB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Emblem_PB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OK_Bttn
        '
        Me.OK_Bttn.BackgroundImage = CType(resources.GetObject("OK_Bttn.BackgroundImage"), System.Drawing.Image)
        Me.OK_Bttn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OK_Bttn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.OK_Bttn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.OK_Bttn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.OK_Bttn.ForeColor = System.Drawing.Color.Gainsboro
        Me.OK_Bttn.Location = New System.Drawing.Point(515, 368)
        Me.OK_Bttn.Name = "OK_Bttn"
        Me.OK_Bttn.Size = New System.Drawing.Size(75, 24)
        Me.OK_Bttn.TabIndex = 454
        Me.OK_Bttn.Text = "&ОК"
        '
        'Sait_Lbl
        '
        Me.Sait_Lbl.AutoSize = True
        Me.Sait_Lbl.BackColor = System.Drawing.Color.Transparent
        Me.Sait_Lbl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Sait_Lbl.ForeColor = System.Drawing.Color.Silver
        Me.Sait_Lbl.Location = New System.Drawing.Point(409, 350)
        Me.Sait_Lbl.Name = "Sait_Lbl"
        Me.Sait_Lbl.Size = New System.Drawing.Size(99, 14)
        Me.Sait_Lbl.TabIndex = 453
        Me.Sait_Lbl.Text = "- сайт программы"
        Me.Sait_Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Phone_Lbl
        '
        Me.Phone_Lbl.AutoSize = True
        Me.Phone_Lbl.BackColor = System.Drawing.Color.Transparent
        Me.Phone_Lbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.Phone_Lbl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Phone_Lbl.ForeColor = System.Drawing.Color.Silver
        Me.Phone_Lbl.Location = New System.Drawing.Point(419, 365)
        Me.Phone_Lbl.Name = "Phone_Lbl"
        Me.Phone_Lbl.Size = New System.Drawing.Size(89, 14)
        Me.Phone_Lbl.TabIndex = 452
        Me.Phone_Lbl.Text = "8-900-123-45-67"
        Me.Phone_Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Рли_Л
        '
        Me.Рли_Л.AutoSize = True
        Me.Рли_Л.BackColor = System.Drawing.Color.Transparent
        Me.Рли_Л.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Рли_Л.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Рли_Л.ForeColor = System.Drawing.Color.Tomato
        Me.Рли_Л.Location = New System.Drawing.Point(299, 313)
        Me.Рли_Л.Name = "Рли_Л"
        Me.Рли_Л.Size = New System.Drawing.Size(132, 14)
        Me.Рли_Л.TabIndex = 451
        Me.Рли_Л.Text = "Peгистрaция пpoгрaммы"
        Me.Рли_Л.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SiteLink
        '
        Me.SiteLink.ActiveLinkColor = System.Drawing.Color.OrangeRed
        Me.SiteLink.AutoSize = True
        Me.SiteLink.BackColor = System.Drawing.Color.Transparent
        Me.SiteLink.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SiteLink.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.SiteLink.LinkColor = System.Drawing.Color.DodgerBlue
        Me.SiteLink.Location = New System.Drawing.Point(299, 350)
        Me.SiteLink.Name = "SiteLink"
        Me.SiteLink.Size = New System.Drawing.Size(95, 14)
        Me.SiteLink.TabIndex = 450
        Me.SiteLink.TabStop = True
        Me.SiteLink.Text = "www.fm-monitor.example"
        Me.SiteLink.VisitedLinkColor = System.Drawing.Color.DodgerBlue
        '
        'Email_Lbl
        '
        Me.Email_Lbl.AutoSize = True
        Me.Email_Lbl.BackColor = System.Drawing.Color.Transparent
        Me.Email_Lbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Email_Lbl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Email_Lbl.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Email_Lbl.Image = CType(resources.GetObject("Email_Lbl.Image"), System.Drawing.Image)
        Me.Email_Lbl.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Email_Lbl.Location = New System.Drawing.Point(299, 365)
        Me.Email_Lbl.Name = "Email_Lbl"
        Me.Email_Lbl.Size = New System.Drawing.Size(110, 14)
        Me.Email_Lbl.TabIndex = 449
        Me.Email_Lbl.Text = "      info@fm-monitor.example"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Silver
        Me.Label7.Location = New System.Drawing.Point(299, 379)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(183, 14)
        Me.Label7.TabIndex = 448
        Me.Label7.Text = "Copyright © Иван Петров 2014"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Vers_Lbl
        '
        Me.Vers_Lbl.AutoSize = True
        Me.Vers_Lbl.BackColor = System.Drawing.Color.Transparent
        Me.Vers_Lbl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Vers_Lbl.ForeColor = System.Drawing.Color.Silver
        Me.Vers_Lbl.Location = New System.Drawing.Point(299, 288)
        Me.Vers_Lbl.Name = "Vers_Lbl"
        Me.Vers_Lbl.Size = New System.Drawing.Size(44, 14)
        Me.Vers_Lbl.TabIndex = 447
        Me.Vers_Lbl.Text = "Версия"
        Me.Vers_Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AboutPicture_PB
        '
        Me.AboutPicture_PB.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.AboutPicture_PB.Image = CType(resources.GetObject("AboutPicture_PB.Image"), System.Drawing.Image)
        Me.AboutPicture_PB.ImageLocation = ""
        Me.AboutPicture_PB.Location = New System.Drawing.Point(0, 0)
        Me.AboutPicture_PB.Name = "AboutPicture_PB"
        Me.AboutPicture_PB.Size = New System.Drawing.Size(598, 402)
        Me.AboutPicture_PB.TabIndex = 455
        Me.AboutPicture_PB.TabStop = False
        '
        'Close_Bttn
        '
        Me.Close_Bttn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Close_Bttn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Close_Bttn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Close_Bttn.ForeColor = System.Drawing.Color.DarkGray
        Me.Close_Bttn.Image = CType(resources.GetObject("Close_Bttn.Image"), System.Drawing.Image)
        Me.Close_Bttn.Location = New System.Drawing.Point(574, 4)
        Me.Close_Bttn.Name = "Close_Bttn"
        Me.Close_Bttn.Size = New System.Drawing.Size(17, 16)
        Me.Close_Bttn.TabIndex = 457
        '
        'Emblem_PB
        '
        Me.Emblem_PB.BackgroundImage = CType(resources.GetObject("Emblem_PB.BackgroundImage"), System.Drawing.Image)
        Me.Emblem_PB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Emblem_PB.Location = New System.Drawing.Point(296, 32)
        Me.Emblem_PB.Name = "Emblem_PB"
        Me.Emblem_PB.Size = New System.Drawing.Size(288, 119)
        Me.Emblem_PB.TabIndex = 461
        Me.Emblem_PB.TabStop = False
        '
        'Описание_ЛБ
        '
        Me.Описание_ЛБ.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.Описание_ЛБ.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Описание_ЛБ.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Описание_ЛБ.ForeColor = System.Drawing.Color.Silver
        Me.Описание_ЛБ.FormattingEnabled = True
        Me.Описание_ЛБ.ItemHeight = 15
        Me.Описание_ЛБ.Items.AddRange(New Object() {"Контроль эфира FM-радиостанций:", "• наличие/отсутствие несущей частоты", "• наличие/отсутствие полезного звукового сигнала", "", "• ведётся отчёт о всех замеченных неполадках", "• имеет звуковое оповещение", "• оповещение по СМС и e-mail"})
        Me.Описание_ЛБ.Location = New System.Drawing.Point(302, 156)
        Me.Описание_ЛБ.Name = "Описание_ЛБ"
        Me.Описание_ЛБ.Size = New System.Drawing.Size(293, 120)
        Me.Описание_ЛБ.TabIndex = 462
        '
        'About
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(598, 402)
        Me.Controls.Add(Me.Описание_ЛБ)
        Me.Controls.Add(Me.Emblem_PB)
        Me.Controls.Add(Me.Close_Bttn)
        Me.Controls.Add(Me.OK_Bttn)
        Me.Controls.Add(Me.Sait_Lbl)
        Me.Controls.Add(Me.Phone_Lbl)
        Me.Controls.Add(Me.Рли_Л)
        Me.Controls.Add(Me.SiteLink)
        Me.Controls.Add(Me.Email_Lbl)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Vers_Lbl)
        Me.Controls.Add(Me.AboutPicture_PB)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(598, 402)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(598, 402)
        Me.Name = "About"
        Me.Padding = New System.Windows.Forms.Padding(9)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "О программе"
        Me.TopMost = True
        CType(Me.AboutPicture_PB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Emblem_PB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Sait_Lbl As System.Windows.Forms.Label
    Friend WithEvents Phone_Lbl As System.Windows.Forms.Label
    Friend WithEvents Рли_Л As System.Windows.Forms.Label
    Friend WithEvents SiteLink As System.Windows.Forms.LinkLabel
    Friend WithEvents Email_Lbl As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Vers_Lbl As System.Windows.Forms.Label
    Friend WithEvents AboutPicture_PB As System.Windows.Forms.PictureBox
    Private WithEvents OK_Bttn As System.Windows.Forms.Button
    Friend WithEvents Close_Bttn As System.Windows.Forms.Label
    Friend WithEvents Emblem_PB As System.Windows.Forms.PictureBox
    Friend WithEvents Описание_ЛБ As System.Windows.Forms.ListBox
End Class
