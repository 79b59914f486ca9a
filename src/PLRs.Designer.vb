<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PLRs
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PLRs))
        Me.WMP_1 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.WMP_2 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.WMP_3 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.WMP_F = New AxWMPLib.AxWindowsMediaPlayer()
        Me.WMP_CH = New AxWMPLib.AxWindowsMediaPlayer()
        CType(Me.WMP_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WMP_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WMP_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WMP_F, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WMP_CH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WMP_1
        '
        Me.WMP_1.Enabled = True
        Me.WMP_1.Location = New System.Drawing.Point(1, 12)
        Me.WMP_1.Name = "WMP_1"
        Me.WMP_1.OcxState = CType(resources.GetObject("WMP_1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.WMP_1.Size = New System.Drawing.Size(196, 84)
        Me.WMP_1.TabIndex = 0
        Me.WMP_1.Visible = False
        '
        'WMP_2
        '
        Me.WMP_2.Enabled = True
        Me.WMP_2.Location = New System.Drawing.Point(1, 133)
        Me.WMP_2.Name = "WMP_2"
        Me.WMP_2.OcxState = CType(resources.GetObject("WMP_2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.WMP_2.Size = New System.Drawing.Size(196, 87)
        Me.WMP_2.TabIndex = 1
        Me.WMP_2.Visible = False
        '
        'WMP_3
        '
        Me.WMP_3.Enabled = True
        Me.WMP_3.Location = New System.Drawing.Point(203, 12)
        Me.WMP_3.Name = "WMP_3"
        Me.WMP_3.OcxState = CType(resources.GetObject("WMP_3.OcxState"), System.Windows.Forms.AxHost.State)
        Me.WMP_3.Size = New System.Drawing.Size(197, 84)
        Me.WMP_3.TabIndex = 2
        Me.WMP_3.Visible = False
        '
        'WMP_F
        '
        Me.WMP_F.Enabled = True
        Me.WMP_F.Location = New System.Drawing.Point(203, 133)
        Me.WMP_F.Name = "WMP_F"
        Me.WMP_F.OcxState = CType(resources.GetObject("WMP_F.OcxState"), System.Windows.Forms.AxHost.State)
        Me.WMP_F.Size = New System.Drawing.Size(197, 87)
        Me.WMP_F.TabIndex = 3
        Me.WMP_F.Visible = False
        '
        'WMP_CH
        '
        Me.WMP_CH.Enabled = True
        Me.WMP_CH.Location = New System.Drawing.Point(113, 226)
        Me.WMP_CH.Name = "WMP_CH"
        Me.WMP_CH.OcxState = CType(resources.GetObject("WMP_CH.OcxState"), System.Windows.Forms.AxHost.State)
        Me.WMP_CH.Size = New System.Drawing.Size(196, 88)
        Me.WMP_CH.TabIndex = 4
        Me.WMP_CH.Visible = False
        '
        'PLRs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(401, 353)
        Me.Controls.Add(Me.WMP_CH)
        Me.Controls.Add(Me.WMP_F)
        Me.Controls.Add(Me.WMP_3)
        Me.Controls.Add(Me.WMP_2)
        Me.Controls.Add(Me.WMP_1)
        Me.Name = "PLRs"
        Me.Text = "Player"
        CType(Me.WMP_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WMP_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WMP_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WMP_F, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WMP_CH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WMP_1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents WMP_2 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents WMP_3 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents WMP_F As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents WMP_CH As AxWMPLib.AxWindowsMediaPlayer
End Class
