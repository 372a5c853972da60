<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChangePass
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ButtonWritesettings = New System.Windows.Forms.Button()
        Me.TextBoxOldPass = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxNewPass = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ButtonWritesettings
        '
        Me.ButtonWritesettings.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ButtonWritesettings.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.ButtonWritesettings.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonWritesettings.Location = New System.Drawing.Point(316, 88)
        Me.ButtonWritesettings.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ButtonWritesettings.Name = "ButtonWritesettings"
        Me.ButtonWritesettings.Size = New System.Drawing.Size(103, 25)
        Me.ButtonWritesettings.TabIndex = 4
        Me.ButtonWritesettings.Text = "OK"
        Me.ButtonWritesettings.UseVisualStyleBackColor = False
        '
        'TextBoxOldPass
        '
        Me.TextBoxOldPass.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.TextBoxOldPass.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxOldPass.Location = New System.Drawing.Point(155, 30)
        Me.TextBoxOldPass.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxOldPass.MaxLength = 8
        Me.TextBoxOldPass.Name = "TextBoxOldPass"
        Me.TextBoxOldPass.ShortcutsEnabled = False
        Me.TextBoxOldPass.Size = New System.Drawing.Size(140, 22)
        Me.TextBoxOldPass.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.0!)
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(18, 32)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Old Password:"
        '
        'TextBoxNewPass
        '
        Me.TextBoxNewPass.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.TextBoxNewPass.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxNewPass.Location = New System.Drawing.Point(155, 88)
        Me.TextBoxNewPass.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxNewPass.MaxLength = 8
        Me.TextBoxNewPass.Name = "TextBoxNewPass"
        Me.TextBoxNewPass.ShortcutsEnabled = False
        Me.TextBoxNewPass.Size = New System.Drawing.Size(140, 22)
        Me.TextBoxNewPass.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.0!)
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(18, 90)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(103, 15)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "New Password:"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Button1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Button1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button1.Location = New System.Drawing.Point(316, 32)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(103, 25)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "Initialize"
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'ChangePass
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(440, 143)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TextBoxNewPass)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ButtonWritesettings)
        Me.Controls.Add(Me.TextBoxOldPass)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ChangePass"
        Me.ShowIcon = False
        Me.Text = "Change Password"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonWritesettings As System.Windows.Forms.Button
    Friend WithEvents TextBoxOldPass As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxNewPass As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
