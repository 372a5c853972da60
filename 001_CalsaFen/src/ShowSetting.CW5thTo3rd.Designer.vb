Partial Class ShowSetting
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'LabelCWNOKCondition5th
        '
        Me.LabelCWNOKCondition5th.Size = New System.Drawing.Size(96, 12)
        Me.LabelCWNOKCondition5th.TabIndex = 214
        Me.LabelCWNOKCondition5th.Text = "[ NOK Condition ]"
        '
        'LabelCW5thNOKConditionUnit4
        '
        Me.LabelCW5thNOKConditionUnit4.AutoSize = True
        Me.LabelCW5thNOKConditionUnit4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW5thNOKConditionUnit4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW5thNOKConditionUnit4.Location = New System.Drawing.Point(107, 162)
        Me.LabelCW5thNOKConditionUnit4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW5thNOKConditionUnit4.Name = "LabelCW5thNOKConditionUnit4"
        Me.LabelCW5thNOKConditionUnit4.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW5thNOKConditionUnit4.TabIndex = 169
        Me.LabelCW5thNOKConditionUnit4.Text = "[]"
        '
        'LabelCW5thSpeed
        '
        Me.LabelCW5thSpeed.AutoSize = True
        Me.LabelCW5thSpeed.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW5thSpeed.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW5thSpeed.Location = New System.Drawing.Point(107, 36)
        Me.LabelCW5thSpeed.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW5thSpeed.Name = "LabelCW5thSpeed"
        Me.LabelCW5thSpeed.Size = New System.Drawing.Size(35, 12)
        Me.LabelCW5thSpeed.TabIndex = 163
        Me.LabelCW5thSpeed.Text = "min   "
        '
        'LabelCW5thNOKConditionUnit3
        '
        Me.LabelCW5thNOKConditionUnit3.AutoSize = True
        Me.LabelCW5thNOKConditionUnit3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW5thNOKConditionUnit3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW5thNOKConditionUnit3.Location = New System.Drawing.Point(107, 144)
        Me.LabelCW5thNOKConditionUnit3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW5thNOKConditionUnit3.Name = "LabelCW5thNOKConditionUnit3"
        Me.LabelCW5thNOKConditionUnit3.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW5thNOKConditionUnit3.TabIndex = 168
        Me.LabelCW5thNOKConditionUnit3.Text = "[]"
        '
        'LabelCW5thNOKCondition6
        '
        Me.LabelCW5thNOKCondition6.AutoSize = True
        Me.LabelCW5thNOKCondition6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW5thNOKCondition6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW5thNOKCondition6.Location = New System.Drawing.Point(9, 197)
        Me.LabelCW5thNOKCondition6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW5thNOKCondition6.Name = "LabelCW5thNOKCondition6"
        Me.LabelCW5thNOKCondition6.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW5thNOKCondition6.TabIndex = 212
        Me.LabelCW5thNOKCondition6.Text = "Clutch:"
        '
        'LabelCW5thNOKConditionUnit2
        '
        Me.LabelCW5thNOKConditionUnit2.AutoSize = True
        Me.LabelCW5thNOKConditionUnit2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW5thNOKConditionUnit2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW5thNOKConditionUnit2.Location = New System.Drawing.Point(107, 126)
        Me.LabelCW5thNOKConditionUnit2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW5thNOKConditionUnit2.Name = "LabelCW5thNOKConditionUnit2"
        Me.LabelCW5thNOKConditionUnit2.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW5thNOKConditionUnit2.TabIndex = 167
        Me.LabelCW5thNOKConditionUnit2.Text = "[]"
        '
        'LabelCWOKCondition5th
        '
        Me.LabelCWOKCondition5th.AutoSize = True
        Me.LabelCWOKCondition5th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCWOKCondition5th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCWOKCondition5th.Location = New System.Drawing.Point(5, 53)
        Me.LabelCWOKCondition5th.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCWOKCondition5th.Name = "LabelCWOKCondition5th"
        Me.LabelCWOKCondition5th.Size = New System.Drawing.Size(88, 12)
        Me.LabelCWOKCondition5th.TabIndex = 182
        Me.LabelCWOKCondition5th.Text = "[ OK Condition ]"
        '
        'LabelCW5thNOKCondition5
        '
        Me.LabelCW5thNOKCondition5.AutoSize = True
        Me.LabelCW5thNOKCondition5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW5thNOKCondition5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW5thNOKCondition5.Location = New System.Drawing.Point(9, 179)
        Me.LabelCW5thNOKCondition5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW5thNOKCondition5.Name = "LabelCW5thNOKCondition5"
        Me.LabelCW5thNOKCondition5.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW5thNOKCondition5.TabIndex = 211
        Me.LabelCW5thNOKCondition5.Text = "Clutch:"
        '
        'LabelCW5thNOKCondition4
        '
        Me.LabelCW5thNOKCondition4.AutoSize = True
        Me.LabelCW5thNOKCondition4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW5thNOKCondition4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW5thNOKCondition4.Location = New System.Drawing.Point(9, 161)
        Me.LabelCW5thNOKCondition4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW5thNOKCondition4.Name = "LabelCW5thNOKCondition4"
        Me.LabelCW5thNOKCondition4.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW5thNOKCondition4.TabIndex = 210
        Me.LabelCW5thNOKCondition4.Text = "Clutch:"
        '
        'LabelCW5thNOKCondition3
        '
        Me.LabelCW5thNOKCondition3.AutoSize = True
        Me.LabelCW5thNOKCondition3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW5thNOKCondition3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW5thNOKCondition3.Location = New System.Drawing.Point(9, 143)
        Me.LabelCW5thNOKCondition3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW5thNOKCondition3.Name = "LabelCW5thNOKCondition3"
        Me.LabelCW5thNOKCondition3.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW5thNOKCondition3.TabIndex = 209
        Me.LabelCW5thNOKCondition3.Text = "Clutch:"
        '
        'LabelCW5thNOKCondition2
        '
        Me.LabelCW5thNOKCondition2.AutoSize = True
        Me.LabelCW5thNOKCondition2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW5thNOKCondition2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW5thNOKCondition2.Location = New System.Drawing.Point(9, 125)
        Me.LabelCW5thNOKCondition2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW5thNOKCondition2.Name = "LabelCW5thNOKCondition2"
        Me.LabelCW5thNOKCondition2.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW5thNOKCondition2.TabIndex = 208
        Me.LabelCW5thNOKCondition2.Text = "Clutch:"
        '
        'LabelCW5thNOKCondition1
        '
        Me.LabelCW5thNOKCondition1.AutoSize = True
        Me.LabelCW5thNOKCondition1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW5thNOKCondition1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW5thNOKCondition1.Location = New System.Drawing.Point(9, 107)
        Me.LabelCW5thNOKCondition1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW5thNOKCondition1.Name = "LabelCW5thNOKCondition1"
        Me.LabelCW5thNOKCondition1.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW5thNOKCondition1.TabIndex = 207
        Me.LabelCW5thNOKCondition1.Text = "Clutch:"
        '
        'TextBoxCW5thNOKCondition6
        '
        Me.TextBoxCW5thNOKCondition6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW5thNOKCondition6.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW5thNOKCondition6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW5thNOKCondition6.Location = New System.Drawing.Point(56, 197)
        Me.TextBoxCW5thNOKCondition6.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW5thNOKCondition6.MaxLength = 32
        Me.TextBoxCW5thNOKCondition6.Name = "TextBoxCW5thNOKCondition6"
        Me.TextBoxCW5thNOKCondition6.ReadOnly = True
        Me.TextBoxCW5thNOKCondition6.ShortcutsEnabled = False
        Me.TextBoxCW5thNOKCondition6.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW5thNOKCondition6.TabIndex = 206
        Me.TextBoxCW5thNOKCondition6.Text = "0"
        Me.TextBoxCW5thNOKCondition6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCW5thNOKCondition5
        '
        Me.TextBoxCW5thNOKCondition5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW5thNOKCondition5.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW5thNOKCondition5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW5thNOKCondition5.Location = New System.Drawing.Point(56, 179)
        Me.TextBoxCW5thNOKCondition5.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW5thNOKCondition5.MaxLength = 32
        Me.TextBoxCW5thNOKCondition5.Name = "TextBoxCW5thNOKCondition5"
        Me.TextBoxCW5thNOKCondition5.ReadOnly = True
        Me.TextBoxCW5thNOKCondition5.ShortcutsEnabled = False
        Me.TextBoxCW5thNOKCondition5.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW5thNOKCondition5.TabIndex = 205
        Me.TextBoxCW5thNOKCondition5.Text = "0"
        Me.TextBoxCW5thNOKCondition5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCW5thNOKCondition4
        '
        Me.TextBoxCW5thNOKCondition4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW5thNOKCondition4.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW5thNOKCondition4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW5thNOKCondition4.Location = New System.Drawing.Point(56, 161)
        Me.TextBoxCW5thNOKCondition4.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW5thNOKCondition4.MaxLength = 32
        Me.TextBoxCW5thNOKCondition4.Name = "TextBoxCW5thNOKCondition4"
        Me.TextBoxCW5thNOKCondition4.ReadOnly = True
        Me.TextBoxCW5thNOKCondition4.ShortcutsEnabled = False
        Me.TextBoxCW5thNOKCondition4.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW5thNOKCondition4.TabIndex = 204
        Me.TextBoxCW5thNOKCondition4.Text = "0"
        Me.TextBoxCW5thNOKCondition4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCW5thNOKCondition3
        '
        Me.TextBoxCW5thNOKCondition3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW5thNOKCondition3.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW5thNOKCondition3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW5thNOKCondition3.Location = New System.Drawing.Point(56, 143)
        Me.TextBoxCW5thNOKCondition3.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW5thNOKCondition3.MaxLength = 32
        Me.TextBoxCW5thNOKCondition3.Name = "TextBoxCW5thNOKCondition3"
        Me.TextBoxCW5thNOKCondition3.ReadOnly = True
        Me.TextBoxCW5thNOKCondition3.ShortcutsEnabled = False
        Me.TextBoxCW5thNOKCondition3.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW5thNOKCondition3.TabIndex = 203
        Me.TextBoxCW5thNOKCondition3.Text = "0"
        Me.TextBoxCW5thNOKCondition3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCW5thNOKCondition2
        '
        Me.TextBoxCW5thNOKCondition2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW5thNOKCondition2.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW5thNOKCondition2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW5thNOKCondition2.Location = New System.Drawing.Point(56, 125)
        Me.TextBoxCW5thNOKCondition2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW5thNOKCondition2.MaxLength = 32
        Me.TextBoxCW5thNOKCondition2.Name = "TextBoxCW5thNOKCondition2"
        Me.TextBoxCW5thNOKCondition2.ReadOnly = True
        Me.TextBoxCW5thNOKCondition2.ShortcutsEnabled = False
        Me.TextBoxCW5thNOKCondition2.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW5thNOKCondition2.TabIndex = 202
        Me.TextBoxCW5thNOKCondition2.Text = "0"
        Me.TextBoxCW5thNOKCondition2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCW5thNOKCondition1
        '
        Me.TextBoxCW5thNOKCondition1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW5thNOKCondition1.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW5thNOKCondition1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW5thNOKCondition1.Location = New System.Drawing.Point(56, 107)
        Me.TextBoxCW5thNOKCondition1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW5thNOKCondition1.MaxLength = 32
        Me.TextBoxCW5thNOKCondition1.Name = "TextBoxCW5thNOKCondition1"
        Me.TextBoxCW5thNOKCondition1.ReadOnly = True
        Me.TextBoxCW5thNOKCondition1.ShortcutsEnabled = False
        Me.TextBoxCW5thNOKCondition1.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW5thNOKCondition1.TabIndex = 201
        Me.TextBoxCW5thNOKCondition1.Text = "0"
        Me.TextBoxCW5thNOKCondition1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxFWConditionUnit5th
        '
        Me.TextBoxFWConditionUnit5th.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFWConditionUnit5th.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxFWConditionUnit5th.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxFWConditionUnit5th.Location = New System.Drawing.Point(56, 71)
        Me.TextBoxFWConditionUnit5th.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxFWConditionUnit5th.MaxLength = 32
        Me.TextBoxFWConditionUnit5th.Name = "TextBoxFWConditionUnit5th"
        Me.TextBoxFWConditionUnit5th.ReadOnly = True
        Me.TextBoxFWConditionUnit5th.ShortcutsEnabled = False
        Me.TextBoxFWConditionUnit5th.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxFWConditionUnit5th.TabIndex = 164
        Me.TextBoxFWConditionUnit5th.Text = "0"
        Me.TextBoxFWConditionUnit5th.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxFWCondition5th
        '
        Me.TextBoxFWCondition5th.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFWCondition5th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.TextBoxFWCondition5th.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxFWCondition5th.Location = New System.Drawing.Point(9, 71)
        Me.TextBoxFWCondition5th.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxFWCondition5th.MaxLength = 32
        Me.TextBoxFWCondition5th.Name = "TextBoxFWCondition5th"
        Me.TextBoxFWCondition5th.ReadOnly = True
        Me.TextBoxFWCondition5th.ShortcutsEnabled = False
        Me.TextBoxFWCondition5th.Size = New System.Drawing.Size(50, 12)
        Me.TextBoxFWCondition5th.TabIndex = 163
        Me.TextBoxFWCondition5th.Text = "Clutch:"
        '
        'TextBoxFWSpeed5th
        '
        Me.TextBoxFWSpeed5th.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFWSpeed5th.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxFWSpeed5th.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxFWSpeed5th.Location = New System.Drawing.Point(56, 35)
        Me.TextBoxFWSpeed5th.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxFWSpeed5th.MaxLength = 32
        Me.TextBoxFWSpeed5th.Name = "TextBoxFWSpeed5th"
        Me.TextBoxFWSpeed5th.ReadOnly = True
        Me.TextBoxFWSpeed5th.ShortcutsEnabled = False
        Me.TextBoxFWSpeed5th.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxFWSpeed5th.TabIndex = 162
        Me.TextBoxFWSpeed5th.Text = "0"
        Me.TextBoxFWSpeed5th.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelCWPhase5th
        '
        Me.LabelCWPhase5th.AutoSize = True
        Me.LabelCWPhase5th.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.LabelCWPhase5th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCWPhase5th.Location = New System.Drawing.Point(36, 0)
        Me.LabelCWPhase5th.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCWPhase5th.Name = "LabelCWPhase5th"
        Me.LabelCWPhase5th.Size = New System.Drawing.Size(83, 15)
        Me.LabelCWPhase5th.TabIndex = 0
        Me.LabelCWPhase5th.Text = "5th. phase"
        '
        'LabelCWConditionUnit5th
        '
        Me.LabelCWConditionUnit5th.AutoSize = True
        Me.LabelCWConditionUnit5th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCWConditionUnit5th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCWConditionUnit5th.Location = New System.Drawing.Point(107, 72)
        Me.LabelCWConditionUnit5th.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCWConditionUnit5th.Name = "LabelCWConditionUnit5th"
        Me.LabelCWConditionUnit5th.Size = New System.Drawing.Size(13, 12)
        Me.LabelCWConditionUnit5th.TabIndex = 69
        Me.LabelCWConditionUnit5th.Text = "[]"
        '
        'GroupBoxFW4th
        '
        Me.GroupBoxFW4th.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBoxFW4th.Controls.Add(Me.LabelCW4thWaitConditionUnit)
        Me.GroupBoxFW4th.Controls.Add(Me.LabelCWSpeed4th)
        Me.GroupBoxFW4th.Controls.Add(Me.LabelCW4thWaitCondition)
        Me.GroupBoxFW4th.Controls.Add(Me.LabelCW4thNOKConditionUnit6)
        Me.GroupBoxFW4th.Controls.Add(Me.TextBoxCW4thWaitCondition)
        Me.GroupBoxFW4th.Controls.Add(Me.LabelCW4thRadical)
        Me.GroupBoxFW4th.Controls.Add(Me.LabelCWWaitCondition4th)
        Me.GroupBoxFW4th.Controls.Add(Me.LabelCW4thNOKConditionUnit1)
        Me.GroupBoxFW4th.Controls.Add(Me.LabelCW4thNOKConditionUnit5)
        Me.GroupBoxFW4th.Controls.Add(Me.LabelCW4thSpeed)
        Me.GroupBoxFW4th.Controls.Add(Me.LabelCW4thNOKConditionUnit4)
        Me.GroupBoxFW4th.Controls.Add(Me.LabelCWNOKCondition4th)
        Me.GroupBoxFW4th.Controls.Add(Me.LabelCW4thNOKConditionUnit3)
        Me.GroupBoxFW4th.Controls.Add(Me.LabelCW4thNOKCondition6)
        Me.GroupBoxFW4th.Controls.Add(Me.LabelCW4thNOKConditionUnit2)
        Me.GroupBoxFW4th.Controls.Add(Me.LabelCW4thNOKCondition5)
        Me.GroupBoxFW4th.Controls.Add(Me.LabelCWOKCondition4th)
        Me.GroupBoxFW4th.Controls.Add(Me.LabelCW4thNOKCondition4)
        Me.GroupBoxFW4th.Controls.Add(Me.LabelCW4thNOKCondition3)
        Me.GroupBoxFW4th.Controls.Add(Me.LabelCW4thNOKCondition2)
        Me.GroupBoxFW4th.Controls.Add(Me.LabelCW4thNOKCondition1)
        Me.GroupBoxFW4th.Controls.Add(Me.TextBoxCW4thNOKCondition6)
        Me.GroupBoxFW4th.Controls.Add(Me.TextBoxCW4thNOKCondition5)
        Me.GroupBoxFW4th.Controls.Add(Me.TextBoxCW4thNOKCondition4)
        Me.GroupBoxFW4th.Controls.Add(Me.TextBoxCW4thNOKCondition3)
        Me.GroupBoxFW4th.Controls.Add(Me.TextBoxCW4thNOKCondition2)
        Me.GroupBoxFW4th.Controls.Add(Me.TextBoxCW4thNOKCondition1)
        Me.GroupBoxFW4th.Controls.Add(Me.TextBoxFWConditionUnit4th)
        Me.GroupBoxFW4th.Controls.Add(Me.TextBoxFWCondition4th)
        Me.GroupBoxFW4th.Controls.Add(Me.TextBoxFWSpeed4th)
        Me.GroupBoxFW4th.Controls.Add(Me.LabelCWPhase4th)
        Me.GroupBoxFW4th.Controls.Add(Me.LabelCWConditionUnit4th)
        Me.GroupBoxFW4th.Location = New System.Drawing.Point(457, 5)
        Me.GroupBoxFW4th.Name = "GroupBoxFW4th"
        Me.GroupBoxFW4th.Size = New System.Drawing.Size(150, 249)
        Me.GroupBoxFW4th.TabIndex = 156
        Me.GroupBoxFW4th.TabStop = False
        '
        'LabelCW4thWaitConditionUnit
        '
        Me.LabelCW4thWaitConditionUnit.AutoSize = True
        Me.LabelCW4thWaitConditionUnit.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW4thWaitConditionUnit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW4thWaitConditionUnit.Location = New System.Drawing.Point(107, 232)
        Me.LabelCW4thWaitConditionUnit.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW4thWaitConditionUnit.Name = "LabelCW4thWaitConditionUnit"
        Me.LabelCW4thWaitConditionUnit.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW4thWaitConditionUnit.TabIndex = 180
        Me.LabelCW4thWaitConditionUnit.Text = "[]"
        '
        'LabelCWSpeed4th
        '
        Me.LabelCWSpeed4th.AutoSize = True
        Me.LabelCWSpeed4th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCWSpeed4th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCWSpeed4th.Location = New System.Drawing.Point(5, 20)
        Me.LabelCWSpeed4th.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCWSpeed4th.Name = "LabelCWSpeed4th"
        Me.LabelCWSpeed4th.Size = New System.Drawing.Size(38, 12)
        Me.LabelCWSpeed4th.TabIndex = 161
        Me.LabelCWSpeed4th.Text = "Speed:"
        '
        'LabelCW4thWaitCondition
        '
        Me.LabelCW4thWaitCondition.AutoSize = True
        Me.LabelCW4thWaitCondition.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW4thWaitCondition.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW4thWaitCondition.Location = New System.Drawing.Point(9, 231)
        Me.LabelCW4thWaitCondition.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW4thWaitCondition.Name = "LabelCW4thWaitCondition"
        Me.LabelCW4thWaitCondition.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW4thWaitCondition.TabIndex = 183
        Me.LabelCW4thWaitCondition.Text = "Clutch:"
        '
        'LabelCW4thNOKConditionUnit6
        '
        Me.LabelCW4thNOKConditionUnit6.AutoSize = True
        Me.LabelCW4thNOKConditionUnit6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW4thNOKConditionUnit6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW4thNOKConditionUnit6.Location = New System.Drawing.Point(107, 198)
        Me.LabelCW4thNOKConditionUnit6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW4thNOKConditionUnit6.Name = "LabelCW4thNOKConditionUnit6"
        Me.LabelCW4thNOKConditionUnit6.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW4thNOKConditionUnit6.TabIndex = 171
        Me.LabelCW4thNOKConditionUnit6.Text = "[]"
        '
        'TextBoxCW4thWaitCondition
        '
        Me.TextBoxCW4thWaitCondition.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW4thWaitCondition.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW4thWaitCondition.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW4thWaitCondition.Location = New System.Drawing.Point(56, 231)
        Me.TextBoxCW4thWaitCondition.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW4thWaitCondition.MaxLength = 32
        Me.TextBoxCW4thWaitCondition.Name = "TextBoxCW4thWaitCondition"
        Me.TextBoxCW4thWaitCondition.ReadOnly = True
        Me.TextBoxCW4thWaitCondition.ShortcutsEnabled = False
        Me.TextBoxCW4thWaitCondition.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW4thWaitCondition.TabIndex = 181
        Me.TextBoxCW4thWaitCondition.Text = "0"
        Me.TextBoxCW4thWaitCondition.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelCW4thRadical
        '
        Me.LabelCW4thRadical.AutoSize = True
        Me.LabelCW4thRadical.Font = New System.Drawing.Font("MS UI Gothic", 6.0!)
        Me.LabelCW4thRadical.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW4thRadical.Location = New System.Drawing.Point(128, 34)
        Me.LabelCW4thRadical.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW4thRadical.Name = "LabelCW4thRadical"
        Me.LabelCW4thRadical.Size = New System.Drawing.Size(13, 8)
        Me.LabelCW4thRadical.TabIndex = 214
        Me.LabelCW4thRadical.Text = "-1"
        '
        'LabelCWWaitCondition4th
        '
        Me.LabelCWWaitCondition4th.AutoSize = True
        Me.LabelCWWaitCondition4th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCWWaitCondition4th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCWWaitCondition4th.Location = New System.Drawing.Point(5, 215)
        Me.LabelCWWaitCondition4th.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCWWaitCondition4th.Name = "LabelCWWaitCondition4th"
        Me.LabelCWWaitCondition4th.Size = New System.Drawing.Size(95, 12)
        Me.LabelCWWaitCondition4th.TabIndex = 182
        Me.LabelCWWaitCondition4th.Text = "[ Wait Condition ]"
        '
        'LabelCW4thNOKConditionUnit1
        '
        Me.LabelCW4thNOKConditionUnit1.AutoSize = True
        Me.LabelCW4thNOKConditionUnit1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW4thNOKConditionUnit1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW4thNOKConditionUnit1.Location = New System.Drawing.Point(107, 108)
        Me.LabelCW4thNOKConditionUnit1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW4thNOKConditionUnit1.Name = "LabelCW4thNOKConditionUnit1"
        Me.LabelCW4thNOKConditionUnit1.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW4thNOKConditionUnit1.TabIndex = 166
        Me.LabelCW4thNOKConditionUnit1.Text = "[]"
        '
        'LabelCW4thNOKConditionUnit5
        '
        Me.LabelCW4thNOKConditionUnit5.AutoSize = True
        Me.LabelCW4thNOKConditionUnit5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW4thNOKConditionUnit5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW4thNOKConditionUnit5.Location = New System.Drawing.Point(107, 180)
        Me.LabelCW4thNOKConditionUnit5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW4thNOKConditionUnit5.Name = "LabelCW4thNOKConditionUnit5"
        Me.LabelCW4thNOKConditionUnit5.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW4thNOKConditionUnit5.TabIndex = 170
        Me.LabelCW4thNOKConditionUnit5.Text = "[]"
        '
        'LabelCW4thSpeed
        '
        Me.LabelCW4thSpeed.AutoSize = True
        Me.LabelCW4thSpeed.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW4thSpeed.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW4thSpeed.Location = New System.Drawing.Point(107, 36)
        Me.LabelCW4thSpeed.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW4thSpeed.Name = "LabelCW4thSpeed"
        Me.LabelCW4thSpeed.Size = New System.Drawing.Size(35, 12)
        Me.LabelCW4thSpeed.TabIndex = 215
        Me.LabelCW4thSpeed.Text = "min   "
        '
        'LabelCW4thNOKConditionUnit4
        '
        Me.LabelCW4thNOKConditionUnit4.AutoSize = True
        Me.LabelCW4thNOKConditionUnit4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW4thNOKConditionUnit4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW4thNOKConditionUnit4.Location = New System.Drawing.Point(107, 162)
        Me.LabelCW4thNOKConditionUnit4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW4thNOKConditionUnit4.Name = "LabelCW4thNOKConditionUnit4"
        Me.LabelCW4thNOKConditionUnit4.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW4thNOKConditionUnit4.TabIndex = 169
        Me.LabelCW4thNOKConditionUnit4.Text = "[]"
        '
        'LabelCWNOKCondition4th
        '
        Me.LabelCWNOKCondition4th.AutoSize = True
        Me.LabelCWNOKCondition4th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCWNOKCondition4th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCWNOKCondition4th.Location = New System.Drawing.Point(5, 89)
        Me.LabelCWNOKCondition4th.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCWNOKCondition4th.Name = "LabelCWNOKCondition4th"
        Me.LabelCWNOKCondition4th.Size = New System.Drawing.Size(96, 12)
        Me.LabelCWNOKCondition4th.TabIndex = 213
        Me.LabelCWNOKCondition4th.Text = "[ NOK Condition ]"
        '
        'LabelCW4thNOKConditionUnit3
        '
        Me.LabelCW4thNOKConditionUnit3.AutoSize = True
        Me.LabelCW4thNOKConditionUnit3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW4thNOKConditionUnit3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW4thNOKConditionUnit3.Location = New System.Drawing.Point(107, 144)
        Me.LabelCW4thNOKConditionUnit3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW4thNOKConditionUnit3.Name = "LabelCW4thNOKConditionUnit3"
        Me.LabelCW4thNOKConditionUnit3.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW4thNOKConditionUnit3.TabIndex = 168
        Me.LabelCW4thNOKConditionUnit3.Text = "[]"
        '
        'LabelCW4thNOKCondition6
        '
        Me.LabelCW4thNOKCondition6.AutoSize = True
        Me.LabelCW4thNOKCondition6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW4thNOKCondition6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW4thNOKCondition6.Location = New System.Drawing.Point(9, 197)
        Me.LabelCW4thNOKCondition6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW4thNOKCondition6.Name = "LabelCW4thNOKCondition6"
        Me.LabelCW4thNOKCondition6.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW4thNOKCondition6.TabIndex = 212
        Me.LabelCW4thNOKCondition6.Text = "Clutch:"
        '
        'LabelCW4thNOKConditionUnit2
        '
        Me.LabelCW4thNOKConditionUnit2.AutoSize = True
        Me.LabelCW4thNOKConditionUnit2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW4thNOKConditionUnit2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW4thNOKConditionUnit2.Location = New System.Drawing.Point(107, 126)
        Me.LabelCW4thNOKConditionUnit2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW4thNOKConditionUnit2.Name = "LabelCW4thNOKConditionUnit2"
        Me.LabelCW4thNOKConditionUnit2.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW4thNOKConditionUnit2.TabIndex = 167
        Me.LabelCW4thNOKConditionUnit2.Text = "[]"
        '
        'LabelCW4thNOKCondition5
        '
        Me.LabelCW4thNOKCondition5.AutoSize = True
        Me.LabelCW4thNOKCondition5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW4thNOKCondition5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW4thNOKCondition5.Location = New System.Drawing.Point(9, 179)
        Me.LabelCW4thNOKCondition5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW4thNOKCondition5.Name = "LabelCW4thNOKCondition5"
        Me.LabelCW4thNOKCondition5.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW4thNOKCondition5.TabIndex = 211
        Me.LabelCW4thNOKCondition5.Text = "Clutch:"
        '
        'LabelCWOKCondition4th
        '
        Me.LabelCWOKCondition4th.AutoSize = True
        Me.LabelCWOKCondition4th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCWOKCondition4th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCWOKCondition4th.Location = New System.Drawing.Point(5, 53)
        Me.LabelCWOKCondition4th.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCWOKCondition4th.Name = "LabelCWOKCondition4th"
        Me.LabelCWOKCondition4th.Size = New System.Drawing.Size(88, 12)
        Me.LabelCWOKCondition4th.TabIndex = 181
        Me.LabelCWOKCondition4th.Text = "[ OK Condition ]"
        '
        'LabelCW4thNOKCondition4
        '
        Me.LabelCW4thNOKCondition4.AutoSize = True
        Me.LabelCW4thNOKCondition4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW4thNOKCondition4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW4thNOKCondition4.Location = New System.Drawing.Point(9, 161)
        Me.LabelCW4thNOKCondition4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW4thNOKCondition4.Name = "LabelCW4thNOKCondition4"
        Me.LabelCW4thNOKCondition4.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW4thNOKCondition4.TabIndex = 210
        Me.LabelCW4thNOKCondition4.Text = "Clutch:"
        '
        'LabelCW4thNOKCondition3
        '
        Me.LabelCW4thNOKCondition3.AutoSize = True
        Me.LabelCW4thNOKCondition3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW4thNOKCondition3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW4thNOKCondition3.Location = New System.Drawing.Point(9, 143)
        Me.LabelCW4thNOKCondition3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW4thNOKCondition3.Name = "LabelCW4thNOKCondition3"
        Me.LabelCW4thNOKCondition3.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW4thNOKCondition3.TabIndex = 209
        Me.LabelCW4thNOKCondition3.Text = "Clutch:"
        '
        'LabelCW4thNOKCondition2
        '
        Me.LabelCW4thNOKCondition2.AutoSize = True
        Me.LabelCW4thNOKCondition2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW4thNOKCondition2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW4thNOKCondition2.Location = New System.Drawing.Point(9, 125)
        Me.LabelCW4thNOKCondition2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW4thNOKCondition2.Name = "LabelCW4thNOKCondition2"
        Me.LabelCW4thNOKCondition2.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW4thNOKCondition2.TabIndex = 208
        Me.LabelCW4thNOKCondition2.Text = "Clutch:"
        '
        'LabelCW4thNOKCondition1
        '
        Me.LabelCW4thNOKCondition1.AutoSize = True
        Me.LabelCW4thNOKCondition1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW4thNOKCondition1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW4thNOKCondition1.Location = New System.Drawing.Point(9, 107)
        Me.LabelCW4thNOKCondition1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW4thNOKCondition1.Name = "LabelCW4thNOKCondition1"
        Me.LabelCW4thNOKCondition1.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW4thNOKCondition1.TabIndex = 207
        Me.LabelCW4thNOKCondition1.Text = "Clutch:"
        '
        'TextBoxCW4thNOKCondition6
        '
        Me.TextBoxCW4thNOKCondition6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW4thNOKCondition6.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW4thNOKCondition6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW4thNOKCondition6.Location = New System.Drawing.Point(56, 197)
        Me.TextBoxCW4thNOKCondition6.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW4thNOKCondition6.MaxLength = 32
        Me.TextBoxCW4thNOKCondition6.Name = "TextBoxCW4thNOKCondition6"
        Me.TextBoxCW4thNOKCondition6.ReadOnly = True
        Me.TextBoxCW4thNOKCondition6.ShortcutsEnabled = False
        Me.TextBoxCW4thNOKCondition6.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW4thNOKCondition6.TabIndex = 206
        Me.TextBoxCW4thNOKCondition6.Text = "0"
        Me.TextBoxCW4thNOKCondition6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCW4thNOKCondition5
        '
        Me.TextBoxCW4thNOKCondition5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW4thNOKCondition5.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW4thNOKCondition5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW4thNOKCondition5.Location = New System.Drawing.Point(56, 179)
        Me.TextBoxCW4thNOKCondition5.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW4thNOKCondition5.MaxLength = 32
        Me.TextBoxCW4thNOKCondition5.Name = "TextBoxCW4thNOKCondition5"
        Me.TextBoxCW4thNOKCondition5.ReadOnly = True
        Me.TextBoxCW4thNOKCondition5.ShortcutsEnabled = False
        Me.TextBoxCW4thNOKCondition5.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW4thNOKCondition5.TabIndex = 205
        Me.TextBoxCW4thNOKCondition5.Text = "0"
        Me.TextBoxCW4thNOKCondition5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCW4thNOKCondition4
        '
        Me.TextBoxCW4thNOKCondition4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW4thNOKCondition4.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW4thNOKCondition4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW4thNOKCondition4.Location = New System.Drawing.Point(56, 161)
        Me.TextBoxCW4thNOKCondition4.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW4thNOKCondition4.MaxLength = 32
        Me.TextBoxCW4thNOKCondition4.Name = "TextBoxCW4thNOKCondition4"
        Me.TextBoxCW4thNOKCondition4.ReadOnly = True
        Me.TextBoxCW4thNOKCondition4.ShortcutsEnabled = False
        Me.TextBoxCW4thNOKCondition4.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW4thNOKCondition4.TabIndex = 204
        Me.TextBoxCW4thNOKCondition4.Text = "0"
        Me.TextBoxCW4thNOKCondition4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCW4thNOKCondition3
        '
        Me.TextBoxCW4thNOKCondition3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW4thNOKCondition3.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW4thNOKCondition3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW4thNOKCondition3.Location = New System.Drawing.Point(56, 143)
        Me.TextBoxCW4thNOKCondition3.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW4thNOKCondition3.MaxLength = 32
        Me.TextBoxCW4thNOKCondition3.Name = "TextBoxCW4thNOKCondition3"
        Me.TextBoxCW4thNOKCondition3.ReadOnly = True
        Me.TextBoxCW4thNOKCondition3.ShortcutsEnabled = False
        Me.TextBoxCW4thNOKCondition3.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW4thNOKCondition3.TabIndex = 203
        Me.TextBoxCW4thNOKCondition3.Text = "0"
        Me.TextBoxCW4thNOKCondition3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCW4thNOKCondition2
        '
        Me.TextBoxCW4thNOKCondition2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW4thNOKCondition2.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW4thNOKCondition2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW4thNOKCondition2.Location = New System.Drawing.Point(56, 125)
        Me.TextBoxCW4thNOKCondition2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW4thNOKCondition2.MaxLength = 32
        Me.TextBoxCW4thNOKCondition2.Name = "TextBoxCW4thNOKCondition2"
        Me.TextBoxCW4thNOKCondition2.ReadOnly = True
        Me.TextBoxCW4thNOKCondition2.ShortcutsEnabled = False
        Me.TextBoxCW4thNOKCondition2.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW4thNOKCondition2.TabIndex = 202
        Me.TextBoxCW4thNOKCondition2.Text = "0"
        Me.TextBoxCW4thNOKCondition2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCW4thNOKCondition1
        '
        Me.TextBoxCW4thNOKCondition1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW4thNOKCondition1.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW4thNOKCondition1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW4thNOKCondition1.Location = New System.Drawing.Point(56, 107)
        Me.TextBoxCW4thNOKCondition1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW4thNOKCondition1.MaxLength = 32
        Me.TextBoxCW4thNOKCondition1.Name = "TextBoxCW4thNOKCondition1"
        Me.TextBoxCW4thNOKCondition1.ReadOnly = True
        Me.TextBoxCW4thNOKCondition1.ShortcutsEnabled = False
        Me.TextBoxCW4thNOKCondition1.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW4thNOKCondition1.TabIndex = 201
        Me.TextBoxCW4thNOKCondition1.Text = "0"
        Me.TextBoxCW4thNOKCondition1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxFWConditionUnit4th
        '
        Me.TextBoxFWConditionUnit4th.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFWConditionUnit4th.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxFWConditionUnit4th.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxFWConditionUnit4th.Location = New System.Drawing.Point(56, 71)
        Me.TextBoxFWConditionUnit4th.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxFWConditionUnit4th.MaxLength = 32
        Me.TextBoxFWConditionUnit4th.Name = "TextBoxFWConditionUnit4th"
        Me.TextBoxFWConditionUnit4th.ReadOnly = True
        Me.TextBoxFWConditionUnit4th.ShortcutsEnabled = False
        Me.TextBoxFWConditionUnit4th.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxFWConditionUnit4th.TabIndex = 164
        Me.TextBoxFWConditionUnit4th.Text = "0"
        Me.TextBoxFWConditionUnit4th.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxFWCondition4th
        '
        Me.TextBoxFWCondition4th.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFWCondition4th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.TextBoxFWCondition4th.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxFWCondition4th.Location = New System.Drawing.Point(9, 71)
        Me.TextBoxFWCondition4th.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxFWCondition4th.MaxLength = 32
        Me.TextBoxFWCondition4th.Name = "TextBoxFWCondition4th"
        Me.TextBoxFWCondition4th.ReadOnly = True
        Me.TextBoxFWCondition4th.ShortcutsEnabled = False
        Me.TextBoxFWCondition4th.Size = New System.Drawing.Size(50, 12)
        Me.TextBoxFWCondition4th.TabIndex = 163
        Me.TextBoxFWCondition4th.Text = "Clutch:"
        '
        'TextBoxFWSpeed4th
        '
        Me.TextBoxFWSpeed4th.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFWSpeed4th.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxFWSpeed4th.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxFWSpeed4th.Location = New System.Drawing.Point(56, 35)
        Me.TextBoxFWSpeed4th.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxFWSpeed4th.MaxLength = 32
        Me.TextBoxFWSpeed4th.Name = "TextBoxFWSpeed4th"
        Me.TextBoxFWSpeed4th.ReadOnly = True
        Me.TextBoxFWSpeed4th.ShortcutsEnabled = False
        Me.TextBoxFWSpeed4th.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxFWSpeed4th.TabIndex = 162
        Me.TextBoxFWSpeed4th.Text = "0"
        Me.TextBoxFWSpeed4th.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelCWPhase4th
        '
        Me.LabelCWPhase4th.AutoSize = True
        Me.LabelCWPhase4th.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.LabelCWPhase4th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCWPhase4th.Location = New System.Drawing.Point(35, 0)
        Me.LabelCWPhase4th.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCWPhase4th.Name = "LabelCWPhase4th"
        Me.LabelCWPhase4th.Size = New System.Drawing.Size(83, 15)
        Me.LabelCWPhase4th.TabIndex = 0
        Me.LabelCWPhase4th.Text = "4th. phase"
        '
        'LabelCWConditionUnit4th
        '
        Me.LabelCWConditionUnit4th.AutoSize = True
        Me.LabelCWConditionUnit4th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCWConditionUnit4th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCWConditionUnit4th.Location = New System.Drawing.Point(107, 72)
        Me.LabelCWConditionUnit4th.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCWConditionUnit4th.Name = "LabelCWConditionUnit4th"
        Me.LabelCWConditionUnit4th.Size = New System.Drawing.Size(13, 12)
        Me.LabelCWConditionUnit4th.TabIndex = 69
        Me.LabelCWConditionUnit4th.Text = "[]"
        '
        'GroupBoxFW3rd
        '
        Me.GroupBoxFW3rd.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBoxFW3rd.Controls.Add(Me.LabelCW3rdWaitConditionUnit)
        Me.GroupBoxFW3rd.Controls.Add(Me.LabelCWSpeed3rd)
        Me.GroupBoxFW3rd.Controls.Add(Me.LabelCW3rdWaitCondition)
        Me.GroupBoxFW3rd.Controls.Add(Me.LabelCW3rdNOKConditionUnit6)
        Me.GroupBoxFW3rd.Controls.Add(Me.TextBoxCW3rdWaitCondition)
        Me.GroupBoxFW3rd.Controls.Add(Me.LabelCW3rdRadical)
        Me.GroupBoxFW3rd.Controls.Add(Me.LabelCWWaitCondition3rd)
        Me.GroupBoxFW3rd.Controls.Add(Me.LabelCW3rdNOKConditionUnit1)
        Me.GroupBoxFW3rd.Controls.Add(Me.LabelCW3rdNOKConditionUnit5)
        Me.GroupBoxFW3rd.Controls.Add(Me.LabelCWNOKCondition3rd)
        Me.GroupBoxFW3rd.Controls.Add(Me.LabelCW3rdNOKConditionUnit4)
        Me.GroupBoxFW3rd.Controls.Add(Me.LabelCW3rdSpeed)
        Me.GroupBoxFW3rd.Controls.Add(Me.LabelCW3rdNOKConditionUnit3)
        Me.GroupBoxFW3rd.Controls.Add(Me.LabelCW3rdNOKCondition6)
        Me.GroupBoxFW3rd.Controls.Add(Me.LabelCW3rdNOKConditionUnit2)
        Me.GroupBoxFW3rd.Controls.Add(Me.LabelCW3rdNOKCondition5)
        Me.GroupBoxFW3rd.Controls.Add(Me.LabelCW3rdNOKCondition4)
        Me.GroupBoxFW3rd.Controls.Add(Me.LabelCWOKCondition3rd)
        Me.GroupBoxFW3rd.Controls.Add(Me.LabelCW3rdNOKCondition3)
        Me.GroupBoxFW3rd.Controls.Add(Me.LabelCW3rdNOKCondition2)
        Me.GroupBoxFW3rd.Controls.Add(Me.LabelCW3rdNOKCondition1)
        Me.GroupBoxFW3rd.Controls.Add(Me.TextBoxCW3rdNOKCondition6)
        Me.GroupBoxFW3rd.Controls.Add(Me.TextBoxCW3rdNOKCondition5)
        Me.GroupBoxFW3rd.Controls.Add(Me.TextBoxCW3rdNOKCondition4)
        Me.GroupBoxFW3rd.Controls.Add(Me.TextBoxCW3rdNOKCondition3)
        Me.GroupBoxFW3rd.Controls.Add(Me.TextBoxCW3rdNOKCondition2)
        Me.GroupBoxFW3rd.Controls.Add(Me.TextBoxCW3rdNOKCondition1)
        Me.GroupBoxFW3rd.Controls.Add(Me.TextBoxFWConditionUnit3rd)
        Me.GroupBoxFW3rd.Controls.Add(Me.TextBoxFWCondition3rd)
        Me.GroupBoxFW3rd.Controls.Add(Me.TextBoxFWSpeed3rd)
        Me.GroupBoxFW3rd.Controls.Add(Me.LabelCWPhase3rd)
        Me.GroupBoxFW3rd.Controls.Add(Me.LabelCWConditionUnit3rd)
        Me.GroupBoxFW3rd.Location = New System.Drawing.Point(309, 5)
    End Sub

End Class
