Option Compare Text

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WritePass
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxTool = New System.Windows.Forms.TextBox()
        Me.ButtonWritesettings = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(29, 32)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 16)
        Me.Label1.TabIndex = 202
        Me.Label1.Text = "Password:"
        'TextBoxTool
        Me.TextBoxTool.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.TextBoxTool.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxTool.Location = New System.Drawing.Point(127, 30)
        Me.TextBoxTool.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxTool.MaxLength = 8
        Me.TextBoxTool.Name = "TextBoxTool"
        Me.TextBoxTool.ShortcutsEnabled = False
        Me.TextBoxTool.Size = New System.Drawing.Size(140, 22)
        Me.TextBoxTool.TabIndex = 203
        'ButtonWritesettings
        Me.ButtonWritesettings.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ButtonWritesettings.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonWritesettings.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonWritesettings.Location = New System.Drawing.Point(282, 30)
        Me.ButtonWritesettings.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ButtonWritesettings.Name = "ButtonWritesettings"
        Me.ButtonWritesettings.Size = New System.Drawing.Size(103, 25)
        Me.ButtonWritesettings.TabIndex = 204
        Me.ButtonWritesettings.Text = "OK"
        Me.ButtonWritesettings.UseVisualStyleBackColor = False
        'WritePass
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(431, 84)
        Me.Controls.Add(Me.ButtonWritesettings)
        Me.Controls.Add(Me.TextBoxTool)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "WritePass"
        Me.ShowIcon = False
        Me.Text = "Write Password"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxTool As System.Windows.Forms.TextBox
    Friend WithEvents ButtonWritesettings As System.Windows.Forms.Button
End Class
