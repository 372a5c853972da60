Partial Class ShowSetting
    Inherits System.Windows.Forms.Form

    '注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'GroupBoxFW3rd
        '
        Me.GroupBoxFW3rd.Name = "GroupBoxFW3rd"
        Me.GroupBoxFW3rd.Size = New System.Drawing.Size(150, 249)
        Me.GroupBoxFW3rd.TabIndex = 155
        Me.GroupBoxFW3rd.TabStop = False
        '
        'LabelCW3rdWaitConditionUnit
        '
        Me.LabelCW3rdWaitConditionUnit.AutoSize = True
        Me.LabelCW3rdWaitConditionUnit.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW3rdWaitConditionUnit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW3rdWaitConditionUnit.Location = New System.Drawing.Point(107, 232)
        Me.LabelCW3rdWaitConditionUnit.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW3rdWaitConditionUnit.Name = "LabelCW3rdWaitConditionUnit"
        Me.LabelCW3rdWaitConditionUnit.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW3rdWaitConditionUnit.TabIndex = 180
        Me.LabelCW3rdWaitConditionUnit.Text = "[]"
        '
        'LabelCWSpeed3rd
        '
        Me.LabelCWSpeed3rd.AutoSize = True
        Me.LabelCWSpeed3rd.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCWSpeed3rd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCWSpeed3rd.Location = New System.Drawing.Point(5, 20)
        Me.LabelCWSpeed3rd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCWSpeed3rd.Name = "LabelCWSpeed3rd"
        Me.LabelCWSpeed3rd.Size = New System.Drawing.Size(38, 12)
        Me.LabelCWSpeed3rd.TabIndex = 161
        Me.LabelCWSpeed3rd.Text = "Speed:"
        '
        'LabelCW3rdWaitCondition
        '
        Me.LabelCW3rdWaitCondition.AutoSize = True
        Me.LabelCW3rdWaitCondition.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW3rdWaitCondition.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW3rdWaitCondition.Location = New System.Drawing.Point(9, 231)
        Me.LabelCW3rdWaitCondition.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW3rdWaitCondition.Name = "LabelCW3rdWaitCondition"
        Me.LabelCW3rdWaitCondition.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW3rdWaitCondition.TabIndex = 183
        Me.LabelCW3rdWaitCondition.Text = "Clutch:"
        '
        'LabelCW3rdNOKConditionUnit6
        '
        Me.LabelCW3rdNOKConditionUnit6.AutoSize = True
        Me.LabelCW3rdNOKConditionUnit6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW3rdNOKConditionUnit6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW3rdNOKConditionUnit6.Location = New System.Drawing.Point(107, 198)
        Me.LabelCW3rdNOKConditionUnit6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW3rdNOKConditionUnit6.Name = "LabelCW3rdNOKConditionUnit6"
        Me.LabelCW3rdNOKConditionUnit6.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW3rdNOKConditionUnit6.TabIndex = 171
        Me.LabelCW3rdNOKConditionUnit6.Text = "[]"
        '
        'TextBoxCW3rdWaitCondition
        '
        Me.TextBoxCW3rdWaitCondition.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW3rdWaitCondition.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW3rdWaitCondition.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW3rdWaitCondition.Location = New System.Drawing.Point(56, 231)
        Me.TextBoxCW3rdWaitCondition.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW3rdWaitCondition.MaxLength = 32
        Me.TextBoxCW3rdWaitCondition.Name = "TextBoxCW3rdWaitCondition"
        Me.TextBoxCW3rdWaitCondition.ReadOnly = True
        Me.TextBoxCW3rdWaitCondition.ShortcutsEnabled = False
        Me.TextBoxCW3rdWaitCondition.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW3rdWaitCondition.TabIndex = 181
        Me.TextBoxCW3rdWaitCondition.Text = "0"
        Me.TextBoxCW3rdWaitCondition.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelCW3rdRadical
        '
        Me.LabelCW3rdRadical.AutoSize = True
        Me.LabelCW3rdRadical.Font = New System.Drawing.Font("MS UI Gothic", 6.0!)
        Me.LabelCW3rdRadical.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW3rdRadical.Location = New System.Drawing.Point(128, 34)
        Me.LabelCW3rdRadical.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW3rdRadical.Name = "LabelCW3rdRadical"
        Me.LabelCW3rdRadical.Size = New System.Drawing.Size(13, 8)
        Me.LabelCW3rdRadical.TabIndex = 162
        Me.LabelCW3rdRadical.Text = "-1"
        '
        'LabelCWWaitCondition3rd
        '
        Me.LabelCWWaitCondition3rd.AutoSize = True
        Me.LabelCWWaitCondition3rd.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCWWaitCondition3rd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCWWaitCondition3rd.Location = New System.Drawing.Point(5, 215)
        Me.LabelCWWaitCondition3rd.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCWWaitCondition3rd.Name = "LabelCWWaitCondition3rd"
        Me.LabelCWWaitCondition3rd.Size = New System.Drawing.Size(95, 12)
        Me.LabelCWWaitCondition3rd.TabIndex = 182
        Me.LabelCWWaitCondition3rd.Text = "[ Wait Condition ]"
        '
        'LabelCW3rdNOKConditionUnit1
        '
        Me.LabelCW3rdNOKConditionUnit1.AutoSize = True
        Me.LabelCW3rdNOKConditionUnit1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW3rdNOKConditionUnit1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW3rdNOKConditionUnit1.Location = New System.Drawing.Point(107, 108)
        Me.LabelCW3rdNOKConditionUnit1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW3rdNOKConditionUnit1.Name = "LabelCW3rdNOKConditionUnit1"
        Me.LabelCW3rdNOKConditionUnit1.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW3rdNOKConditionUnit1.TabIndex = 166
        Me.LabelCW3rdNOKConditionUnit1.Text = "[]"
        '
        'LabelCW3rdNOKConditionUnit5
        '
        Me.LabelCW3rdNOKConditionUnit5.AutoSize = True
        Me.LabelCW3rdNOKConditionUnit5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW3rdNOKConditionUnit5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW3rdNOKConditionUnit5.Location = New System.Drawing.Point(107, 180)
        Me.LabelCW3rdNOKConditionUnit5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW3rdNOKConditionUnit5.Name = "LabelCW3rdNOKConditionUnit5"
        Me.LabelCW3rdNOKConditionUnit5.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW3rdNOKConditionUnit5.TabIndex = 170
        Me.LabelCW3rdNOKConditionUnit5.Text = "[]"
        '
        'LabelCWNOKCondition3rd
        '
        Me.LabelCWNOKCondition3rd.AutoSize = True
        Me.LabelCWNOKCondition3rd.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCWNOKCondition3rd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCWNOKCondition3rd.Location = New System.Drawing.Point(5, 89)
        Me.LabelCWNOKCondition3rd.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCWNOKCondition3rd.Name = "LabelCWNOKCondition3rd"
        Me.LabelCWNOKCondition3rd.Size = New System.Drawing.Size(96, 12)
        Me.LabelCWNOKCondition3rd.TabIndex = 201
        Me.LabelCWNOKCondition3rd.Text = "[ NOK Condition ]"
        '
        'LabelCW3rdNOKConditionUnit4
        '
        Me.LabelCW3rdNOKConditionUnit4.AutoSize = True
        Me.LabelCW3rdNOKConditionUnit4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW3rdNOKConditionUnit4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW3rdNOKConditionUnit4.Location = New System.Drawing.Point(107, 162)
        Me.LabelCW3rdNOKConditionUnit4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW3rdNOKConditionUnit4.Name = "LabelCW3rdNOKConditionUnit4"
        Me.LabelCW3rdNOKConditionUnit4.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW3rdNOKConditionUnit4.TabIndex = 169
        Me.LabelCW3rdNOKConditionUnit4.Text = "[]"
        '
        'LabelCW3rdSpeed
        '
        Me.LabelCW3rdSpeed.AutoSize = True
        Me.LabelCW3rdSpeed.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW3rdSpeed.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW3rdSpeed.Location = New System.Drawing.Point(107, 36)
        Me.LabelCW3rdSpeed.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW3rdSpeed.Name = "LabelCW3rdSpeed"
        Me.LabelCW3rdSpeed.Size = New System.Drawing.Size(35, 12)
        Me.LabelCW3rdSpeed.TabIndex = 163
        Me.LabelCW3rdSpeed.Text = "min   "
        '
        'LabelCW3rdNOKConditionUnit3
        '
        Me.LabelCW3rdNOKConditionUnit3.AutoSize = True
        Me.LabelCW3rdNOKConditionUnit3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW3rdNOKConditionUnit3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW3rdNOKConditionUnit3.Location = New System.Drawing.Point(107, 144)
        Me.LabelCW3rdNOKConditionUnit3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW3rdNOKConditionUnit3.Name = "LabelCW3rdNOKConditionUnit3"
        Me.LabelCW3rdNOKConditionUnit3.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW3rdNOKConditionUnit3.TabIndex = 168
        Me.LabelCW3rdNOKConditionUnit3.Text = "[]"
        '
        'LabelCW3rdNOKCondition6
        '
        Me.LabelCW3rdNOKCondition6.AutoSize = True
        Me.LabelCW3rdNOKCondition6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW3rdNOKCondition6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW3rdNOKCondition6.Location = New System.Drawing.Point(9, 197)
        Me.LabelCW3rdNOKCondition6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW3rdNOKCondition6.Name = "LabelCW3rdNOKCondition6"
        Me.LabelCW3rdNOKCondition6.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW3rdNOKCondition6.TabIndex = 200
        Me.LabelCW3rdNOKCondition6.Text = "Clutch:"
        '
        'LabelCW3rdNOKConditionUnit2
        '
        Me.LabelCW3rdNOKConditionUnit2.AutoSize = True
        Me.LabelCW3rdNOKConditionUnit2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW3rdNOKConditionUnit2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW3rdNOKConditionUnit2.Location = New System.Drawing.Point(107, 126)
        Me.LabelCW3rdNOKConditionUnit2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW3rdNOKConditionUnit2.Name = "LabelCW3rdNOKConditionUnit2"
        Me.LabelCW3rdNOKConditionUnit2.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW3rdNOKConditionUnit2.TabIndex = 167
        Me.LabelCW3rdNOKConditionUnit2.Text = "[]"
        '
        'LabelCW3rdNOKCondition5
        '
        Me.LabelCW3rdNOKCondition5.AutoSize = True
        Me.LabelCW3rdNOKCondition5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW3rdNOKCondition5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW3rdNOKCondition5.Location = New System.Drawing.Point(9, 179)
        Me.LabelCW3rdNOKCondition5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW3rdNOKCondition5.Name = "LabelCW3rdNOKCondition5"
        Me.LabelCW3rdNOKCondition5.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW3rdNOKCondition5.TabIndex = 199
        Me.LabelCW3rdNOKCondition5.Text = "Clutch:"
        '
        'LabelCW3rdNOKCondition4
        '
        Me.LabelCW3rdNOKCondition4.AutoSize = True
        Me.LabelCW3rdNOKCondition4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW3rdNOKCondition4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW3rdNOKCondition4.Location = New System.Drawing.Point(9, 161)
        Me.LabelCW3rdNOKCondition4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW3rdNOKCondition4.Name = "LabelCW3rdNOKCondition4"
        Me.LabelCW3rdNOKCondition4.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW3rdNOKCondition4.TabIndex = 198
        Me.LabelCW3rdNOKCondition4.Text = "Clutch:"
        '
        'LabelCWOKCondition3rd
        '
        Me.LabelCWOKCondition3rd.AutoSize = True
        Me.LabelCWOKCondition3rd.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCWOKCondition3rd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCWOKCondition3rd.Location = New System.Drawing.Point(5, 53)
        Me.LabelCWOKCondition3rd.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCWOKCondition3rd.Name = "LabelCWOKCondition3rd"
        Me.LabelCWOKCondition3rd.Size = New System.Drawing.Size(88, 12)
        Me.LabelCWOKCondition3rd.TabIndex = 180
        Me.LabelCWOKCondition3rd.Text = "[ OK Condition ]"
        '
        'LabelCW3rdNOKCondition3
        '
        Me.LabelCW3rdNOKCondition3.AutoSize = True
        Me.LabelCW3rdNOKCondition3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW3rdNOKCondition3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW3rdNOKCondition3.Location = New System.Drawing.Point(9, 143)
        Me.LabelCW3rdNOKCondition3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW3rdNOKCondition3.Name = "LabelCW3rdNOKCondition3"
        Me.LabelCW3rdNOKCondition3.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW3rdNOKCondition3.TabIndex = 197
        Me.LabelCW3rdNOKCondition3.Text = "Clutch:"
        '
        'LabelCW3rdNOKCondition2
        '
        Me.LabelCW3rdNOKCondition2.AutoSize = True
        Me.LabelCW3rdNOKCondition2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW3rdNOKCondition2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW3rdNOKCondition2.Location = New System.Drawing.Point(9, 125)
        Me.LabelCW3rdNOKCondition2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW3rdNOKCondition2.Name = "LabelCW3rdNOKCondition2"
        Me.LabelCW3rdNOKCondition2.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW3rdNOKCondition2.TabIndex = 196
        Me.LabelCW3rdNOKCondition2.Text = "Clutch:"
        '
        'LabelCW3rdNOKCondition1
        '
        Me.LabelCW3rdNOKCondition1.AutoSize = True
        Me.LabelCW3rdNOKCondition1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW3rdNOKCondition1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW3rdNOKCondition1.Location = New System.Drawing.Point(9, 107)
        Me.LabelCW3rdNOKCondition1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW3rdNOKCondition1.Name = "LabelCW3rdNOKCondition1"
        Me.LabelCW3rdNOKCondition1.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW3rdNOKCondition1.TabIndex = 195
        Me.LabelCW3rdNOKCondition1.Text = "Clutch:"
        '
        'TextBoxCW3rdNOKCondition6
        '
        Me.TextBoxCW3rdNOKCondition6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW3rdNOKCondition6.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW3rdNOKCondition6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW3rdNOKCondition6.Location = New System.Drawing.Point(56, 197)
        Me.TextBoxCW3rdNOKCondition6.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW3rdNOKCondition6.MaxLength = 32
        Me.TextBoxCW3rdNOKCondition6.Name = "TextBoxCW3rdNOKCondition6"
        Me.TextBoxCW3rdNOKCondition6.ReadOnly = True
        Me.TextBoxCW3rdNOKCondition6.ShortcutsEnabled = False
        Me.TextBoxCW3rdNOKCondition6.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW3rdNOKCondition6.TabIndex = 194
        Me.TextBoxCW3rdNOKCondition6.Text = "0"
        Me.TextBoxCW3rdNOKCondition6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCW3rdNOKCondition5
        '
        Me.TextBoxCW3rdNOKCondition5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW3rdNOKCondition5.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW3rdNOKCondition5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW3rdNOKCondition5.Location = New System.Drawing.Point(56, 179)
        Me.TextBoxCW3rdNOKCondition5.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW3rdNOKCondition5.MaxLength = 32
        Me.TextBoxCW3rdNOKCondition5.Name = "TextBoxCW3rdNOKCondition5"
        Me.TextBoxCW3rdNOKCondition5.ReadOnly = True
        Me.TextBoxCW3rdNOKCondition5.ShortcutsEnabled = False
        Me.TextBoxCW3rdNOKCondition5.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW3rdNOKCondition5.TabIndex = 193
        Me.TextBoxCW3rdNOKCondition5.Text = "0"
        Me.TextBoxCW3rdNOKCondition5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCW3rdNOKCondition4
        '
        Me.TextBoxCW3rdNOKCondition4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW3rdNOKCondition4.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW3rdNOKCondition4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW3rdNOKCondition4.Location = New System.Drawing.Point(56, 161)
        Me.TextBoxCW3rdNOKCondition4.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW3rdNOKCondition4.MaxLength = 32
        Me.TextBoxCW3rdNOKCondition4.Name = "TextBoxCW3rdNOKCondition4"
        Me.TextBoxCW3rdNOKCondition4.ReadOnly = True
        Me.TextBoxCW3rdNOKCondition4.ShortcutsEnabled = False
        Me.TextBoxCW3rdNOKCondition4.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW3rdNOKCondition4.TabIndex = 192
        Me.TextBoxCW3rdNOKCondition4.Text = "0"
        Me.TextBoxCW3rdNOKCondition4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCW3rdNOKCondition3
        '
        Me.TextBoxCW3rdNOKCondition3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW3rdNOKCondition3.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW3rdNOKCondition3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW3rdNOKCondition3.Location = New System.Drawing.Point(56, 143)
        Me.TextBoxCW3rdNOKCondition3.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW3rdNOKCondition3.MaxLength = 32
        Me.TextBoxCW3rdNOKCondition3.Name = "TextBoxCW3rdNOKCondition3"
        Me.TextBoxCW3rdNOKCondition3.ReadOnly = True
        Me.TextBoxCW3rdNOKCondition3.ShortcutsEnabled = False
        Me.TextBoxCW3rdNOKCondition3.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW3rdNOKCondition3.TabIndex = 191
        Me.TextBoxCW3rdNOKCondition3.Text = "0"
        Me.TextBoxCW3rdNOKCondition3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCW3rdNOKCondition2
        '
        Me.TextBoxCW3rdNOKCondition2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW3rdNOKCondition2.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW3rdNOKCondition2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW3rdNOKCondition2.Location = New System.Drawing.Point(56, 125)
        Me.TextBoxCW3rdNOKCondition2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW3rdNOKCondition2.MaxLength = 32
        Me.TextBoxCW3rdNOKCondition2.Name = "TextBoxCW3rdNOKCondition2"
        Me.TextBoxCW3rdNOKCondition2.ReadOnly = True
        Me.TextBoxCW3rdNOKCondition2.ShortcutsEnabled = False
        Me.TextBoxCW3rdNOKCondition2.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW3rdNOKCondition2.TabIndex = 190
        Me.TextBoxCW3rdNOKCondition2.Text = "0"
        Me.TextBoxCW3rdNOKCondition2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCW3rdNOKCondition1
        '
        Me.TextBoxCW3rdNOKCondition1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW3rdNOKCondition1.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW3rdNOKCondition1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW3rdNOKCondition1.Location = New System.Drawing.Point(56, 107)
        Me.TextBoxCW3rdNOKCondition1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW3rdNOKCondition1.MaxLength = 32
        Me.TextBoxCW3rdNOKCondition1.Name = "TextBoxCW3rdNOKCondition1"
        Me.TextBoxCW3rdNOKCondition1.ReadOnly = True
        Me.TextBoxCW3rdNOKCondition1.ShortcutsEnabled = False
        Me.TextBoxCW3rdNOKCondition1.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW3rdNOKCondition1.TabIndex = 189
        Me.TextBoxCW3rdNOKCondition1.Text = "0"
        Me.TextBoxCW3rdNOKCondition1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxFWConditionUnit3rd
        '
        Me.TextBoxFWConditionUnit3rd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFWConditionUnit3rd.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxFWConditionUnit3rd.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxFWConditionUnit3rd.Location = New System.Drawing.Point(56, 71)
        Me.TextBoxFWConditionUnit3rd.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxFWConditionUnit3rd.MaxLength = 32
        Me.TextBoxFWConditionUnit3rd.Name = "TextBoxFWConditionUnit3rd"
        Me.TextBoxFWConditionUnit3rd.ReadOnly = True
        Me.TextBoxFWConditionUnit3rd.ShortcutsEnabled = False
        Me.TextBoxFWConditionUnit3rd.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxFWConditionUnit3rd.TabIndex = 164
        Me.TextBoxFWConditionUnit3rd.Text = "0"
        Me.TextBoxFWConditionUnit3rd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxFWCondition3rd
        '
        Me.TextBoxFWCondition3rd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFWCondition3rd.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.TextBoxFWCondition3rd.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxFWCondition3rd.Location = New System.Drawing.Point(9, 71)
        Me.TextBoxFWCondition3rd.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxFWCondition3rd.MaxLength = 32
        Me.TextBoxFWCondition3rd.Name = "TextBoxFWCondition3rd"
        Me.TextBoxFWCondition3rd.ReadOnly = True
        Me.TextBoxFWCondition3rd.ShortcutsEnabled = False
        Me.TextBoxFWCondition3rd.Size = New System.Drawing.Size(50, 12)
        Me.TextBoxFWCondition3rd.TabIndex = 163
        Me.TextBoxFWCondition3rd.Text = "Clutch:"
        '
        'TextBoxFWSpeed3rd
        '
        Me.TextBoxFWSpeed3rd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFWSpeed3rd.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxFWSpeed3rd.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxFWSpeed3rd.Location = New System.Drawing.Point(56, 35)
        Me.TextBoxFWSpeed3rd.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxFWSpeed3rd.MaxLength = 32
        Me.TextBoxFWSpeed3rd.Name = "TextBoxFWSpeed3rd"
        Me.TextBoxFWSpeed3rd.ReadOnly = True
        Me.TextBoxFWSpeed3rd.ShortcutsEnabled = False
        Me.TextBoxFWSpeed3rd.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxFWSpeed3rd.TabIndex = 162
        Me.TextBoxFWSpeed3rd.Text = "0"
        Me.TextBoxFWSpeed3rd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelCWPhase3rd
        '
        Me.LabelCWPhase3rd.AutoSize = True
        Me.LabelCWPhase3rd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.LabelCWPhase3rd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCWPhase3rd.Location = New System.Drawing.Point(35, 0)
        Me.LabelCWPhase3rd.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCWPhase3rd.Name = "LabelCWPhase3rd"
        Me.LabelCWPhase3rd.Size = New System.Drawing.Size(82, 15)
        Me.LabelCWPhase3rd.TabIndex = 0
        Me.LabelCWPhase3rd.Text = "3rd. phase"
        '
        'LabelCWConditionUnit3rd
        '
        Me.LabelCWConditionUnit3rd.AutoSize = True
        Me.LabelCWConditionUnit3rd.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCWConditionUnit3rd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCWConditionUnit3rd.Location = New System.Drawing.Point(107, 72)
        Me.LabelCWConditionUnit3rd.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCWConditionUnit3rd.Name = "LabelCWConditionUnit3rd"
        Me.LabelCWConditionUnit3rd.Size = New System.Drawing.Size(13, 12)
        Me.LabelCWConditionUnit3rd.TabIndex = 69
        Me.LabelCWConditionUnit3rd.Text = "[]"
        '
        'GroupBoxFW2nd
        '
        Me.GroupBoxFW2nd.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBoxFW2nd.Controls.Add(Me.LabelCW2ndWaitConditionUnit)
        Me.GroupBoxFW2nd.Controls.Add(Me.LabelCWSpeed2nd)
        Me.GroupBoxFW2nd.Controls.Add(Me.LabelCW2ndWaitCondition)
        Me.GroupBoxFW2nd.Controls.Add(Me.LabelCW2ndNOKConditionUnit6)
        Me.GroupBoxFW2nd.Controls.Add(Me.TextBoxCW2ndWaitCondition)
        Me.GroupBoxFW2nd.Controls.Add(Me.LabelCW2ndRadical)
        Me.GroupBoxFW2nd.Controls.Add(Me.LabelCWWaitCondition2nd)
        Me.GroupBoxFW2nd.Controls.Add(Me.LabelCW2ndNOKConditionUnit1)
        Me.GroupBoxFW2nd.Controls.Add(Me.LabelCW2ndNOKConditionUnit5)
        Me.GroupBoxFW2nd.Controls.Add(Me.LabelCWNOKCondition2nd)
        Me.GroupBoxFW2nd.Controls.Add(Me.LabelCW2ndNOKConditionUnit4)
        Me.GroupBoxFW2nd.Controls.Add(Me.LabelCW2ndSpeed)
        Me.GroupBoxFW2nd.Controls.Add(Me.LabelCW2ndNOKConditionUnit3)
        Me.GroupBoxFW2nd.Controls.Add(Me.LabelCW2ndNOKCondition6)
        Me.GroupBoxFW2nd.Controls.Add(Me.LabelCW2ndNOKConditionUnit2)
        Me.GroupBoxFW2nd.Controls.Add(Me.LabelCW2ndNOKCondition5)
        Me.GroupBoxFW2nd.Controls.Add(Me.LabelCW2ndNOKCondition4)
        Me.GroupBoxFW2nd.Controls.Add(Me.LabelCW2ndNOKCondition3)
        Me.GroupBoxFW2nd.Controls.Add(Me.LabelCWOKCondition2nd)
        Me.GroupBoxFW2nd.Controls.Add(Me.LabelCW2ndNOKCondition2)
        Me.GroupBoxFW2nd.Controls.Add(Me.LabelCW2ndNOKCondition1)
        Me.GroupBoxFW2nd.Controls.Add(Me.TextBoxCW2ndNOKCondition6)
        Me.GroupBoxFW2nd.Controls.Add(Me.TextBoxCW2ndNOKCondition5)
        Me.GroupBoxFW2nd.Controls.Add(Me.TextBoxCW2ndNOKCondition4)
        Me.GroupBoxFW2nd.Controls.Add(Me.TextBoxCW2ndNOKCondition3)
        Me.GroupBoxFW2nd.Controls.Add(Me.TextBoxCW2ndNOKCondition2)
        Me.GroupBoxFW2nd.Controls.Add(Me.TextBoxCW2ndNOKCondition1)
        Me.GroupBoxFW2nd.Controls.Add(Me.TextBoxFWConditionUnit2nd)
        Me.GroupBoxFW2nd.Controls.Add(Me.TextBoxFWCondition2nd)
        Me.GroupBoxFW2nd.Controls.Add(Me.TextBoxFWSpeed2nd)
        Me.GroupBoxFW2nd.Controls.Add(Me.LabelCWPhase2nd)
        Me.GroupBoxFW2nd.Controls.Add(Me.LabelCWConditionUnit2nd)
        Me.GroupBoxFW2nd.Location = New System.Drawing.Point(161, 5)
        Me.GroupBoxFW2nd.Name = "GroupBoxFW2nd"
        Me.GroupBoxFW2nd.Size = New System.Drawing.Size(150, 249)
        Me.GroupBoxFW2nd.TabIndex = 154
        Me.GroupBoxFW2nd.TabStop = False
        '
        'LabelCW2ndWaitConditionUnit
        '
        Me.LabelCW2ndWaitConditionUnit.AutoSize = True
        Me.LabelCW2ndWaitConditionUnit.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW2ndWaitConditionUnit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW2ndWaitConditionUnit.Location = New System.Drawing.Point(107, 232)
        Me.LabelCW2ndWaitConditionUnit.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW2ndWaitConditionUnit.Name = "LabelCW2ndWaitConditionUnit"
        Me.LabelCW2ndWaitConditionUnit.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW2ndWaitConditionUnit.TabIndex = 180
        Me.LabelCW2ndWaitConditionUnit.Text = "[]"
        '
        'LabelCWSpeed2nd
        '
        Me.LabelCWSpeed2nd.AutoSize = True
        Me.LabelCWSpeed2nd.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCWSpeed2nd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCWSpeed2nd.Location = New System.Drawing.Point(5, 20)
        Me.LabelCWSpeed2nd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCWSpeed2nd.Name = "LabelCWSpeed2nd"
        Me.LabelCWSpeed2nd.Size = New System.Drawing.Size(38, 12)
        Me.LabelCWSpeed2nd.TabIndex = 161
        Me.LabelCWSpeed2nd.Text = "Speed:"
        '
        'LabelCW2ndWaitCondition
        '
        Me.LabelCW2ndWaitCondition.AutoSize = True
        Me.LabelCW2ndWaitCondition.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW2ndWaitCondition.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW2ndWaitCondition.Location = New System.Drawing.Point(9, 231)
        Me.LabelCW2ndWaitCondition.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW2ndWaitCondition.Name = "LabelCW2ndWaitCondition"
        Me.LabelCW2ndWaitCondition.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW2ndWaitCondition.TabIndex = 183
        Me.LabelCW2ndWaitCondition.Text = "Clutch:"
        '
        'LabelCW2ndNOKConditionUnit6
        '
        Me.LabelCW2ndNOKConditionUnit6.AutoSize = True
        Me.LabelCW2ndNOKConditionUnit6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW2ndNOKConditionUnit6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW2ndNOKConditionUnit6.Location = New System.Drawing.Point(107, 198)
        Me.LabelCW2ndNOKConditionUnit6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW2ndNOKConditionUnit6.Name = "LabelCW2ndNOKConditionUnit6"
        Me.LabelCW2ndNOKConditionUnit6.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW2ndNOKConditionUnit6.TabIndex = 171
        Me.LabelCW2ndNOKConditionUnit6.Text = "[]"
        '
        'TextBoxCW2ndWaitCondition
        '
        Me.TextBoxCW2ndWaitCondition.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW2ndWaitCondition.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW2ndWaitCondition.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW2ndWaitCondition.Location = New System.Drawing.Point(56, 231)
        Me.TextBoxCW2ndWaitCondition.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW2ndWaitCondition.MaxLength = 32
        Me.TextBoxCW2ndWaitCondition.Name = "TextBoxCW2ndWaitCondition"
        Me.TextBoxCW2ndWaitCondition.ReadOnly = True
        Me.TextBoxCW2ndWaitCondition.ShortcutsEnabled = False
        Me.TextBoxCW2ndWaitCondition.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW2ndWaitCondition.TabIndex = 181
        Me.TextBoxCW2ndWaitCondition.Text = "0"
        Me.TextBoxCW2ndWaitCondition.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelCW2ndRadical
        '
        Me.LabelCW2ndRadical.AutoSize = True
        Me.LabelCW2ndRadical.Font = New System.Drawing.Font("MS UI Gothic", 6.0!)
        Me.LabelCW2ndRadical.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW2ndRadical.Location = New System.Drawing.Point(128, 34)
        Me.LabelCW2ndRadical.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW2ndRadical.Name = "LabelCW2ndRadical"
        Me.LabelCW2ndRadical.Size = New System.Drawing.Size(13, 8)
        Me.LabelCW2ndRadical.TabIndex = 162
        Me.LabelCW2ndRadical.Text = "-1"
        '
        'LabelCWWaitCondition2nd
        '
        Me.LabelCWWaitCondition2nd.AutoSize = True
        Me.LabelCWWaitCondition2nd.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCWWaitCondition2nd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCWWaitCondition2nd.Location = New System.Drawing.Point(5, 215)
        Me.LabelCWWaitCondition2nd.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCWWaitCondition2nd.Name = "LabelCWWaitCondition2nd"
        Me.LabelCWWaitCondition2nd.Size = New System.Drawing.Size(95, 12)
        Me.LabelCWWaitCondition2nd.TabIndex = 182
        Me.LabelCWWaitCondition2nd.Text = "[ Wait Condition ]"
        '
        'LabelCW2ndNOKConditionUnit1
        '
        Me.LabelCW2ndNOKConditionUnit1.AutoSize = True
        Me.LabelCW2ndNOKConditionUnit1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW2ndNOKConditionUnit1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW2ndNOKConditionUnit1.Location = New System.Drawing.Point(107, 108)
        Me.LabelCW2ndNOKConditionUnit1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW2ndNOKConditionUnit1.Name = "LabelCW2ndNOKConditionUnit1"
        Me.LabelCW2ndNOKConditionUnit1.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW2ndNOKConditionUnit1.TabIndex = 166
        Me.LabelCW2ndNOKConditionUnit1.Text = "[]"
        '
        'LabelCW2ndNOKConditionUnit5
        '
        Me.LabelCW2ndNOKConditionUnit5.AutoSize = True
        Me.LabelCW2ndNOKConditionUnit5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW2ndNOKConditionUnit5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW2ndNOKConditionUnit5.Location = New System.Drawing.Point(107, 180)
        Me.LabelCW2ndNOKConditionUnit5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW2ndNOKConditionUnit5.Name = "LabelCW2ndNOKConditionUnit5"
        Me.LabelCW2ndNOKConditionUnit5.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW2ndNOKConditionUnit5.TabIndex = 170
        Me.LabelCW2ndNOKConditionUnit5.Text = "[]"
        '
        'LabelCWNOKCondition2nd
        '
        Me.LabelCWNOKCondition2nd.AutoSize = True
        Me.LabelCWNOKCondition2nd.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCWNOKCondition2nd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCWNOKCondition2nd.Location = New System.Drawing.Point(5, 89)
        Me.LabelCWNOKCondition2nd.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCWNOKCondition2nd.Name = "LabelCWNOKCondition2nd"
        Me.LabelCWNOKCondition2nd.Size = New System.Drawing.Size(96, 12)
        Me.LabelCWNOKCondition2nd.TabIndex = 189
        Me.LabelCWNOKCondition2nd.Text = "[ NOK Condition ]"
        '
        'LabelCW2ndNOKConditionUnit4
        '
        Me.LabelCW2ndNOKConditionUnit4.AutoSize = True
        Me.LabelCW2ndNOKConditionUnit4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW2ndNOKConditionUnit4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW2ndNOKConditionUnit4.Location = New System.Drawing.Point(107, 162)
        Me.LabelCW2ndNOKConditionUnit4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW2ndNOKConditionUnit4.Name = "LabelCW2ndNOKConditionUnit4"
        Me.LabelCW2ndNOKConditionUnit4.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW2ndNOKConditionUnit4.TabIndex = 169
        Me.LabelCW2ndNOKConditionUnit4.Text = "[]"
        '
        'LabelCW2ndSpeed
        '
        Me.LabelCW2ndSpeed.AutoSize = True
        Me.LabelCW2ndSpeed.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW2ndSpeed.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW2ndSpeed.Location = New System.Drawing.Point(107, 36)
        Me.LabelCW2ndSpeed.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW2ndSpeed.Name = "LabelCW2ndSpeed"
        Me.LabelCW2ndSpeed.Size = New System.Drawing.Size(35, 12)
        Me.LabelCW2ndSpeed.TabIndex = 163
        Me.LabelCW2ndSpeed.Text = "min   "
        '
        'LabelCW2ndNOKConditionUnit3
        '
        Me.LabelCW2ndNOKConditionUnit3.AutoSize = True
        Me.LabelCW2ndNOKConditionUnit3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW2ndNOKConditionUnit3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW2ndNOKConditionUnit3.Location = New System.Drawing.Point(107, 144)
        Me.LabelCW2ndNOKConditionUnit3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW2ndNOKConditionUnit3.Name = "LabelCW2ndNOKConditionUnit3"
        Me.LabelCW2ndNOKConditionUnit3.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW2ndNOKConditionUnit3.TabIndex = 168
        Me.LabelCW2ndNOKConditionUnit3.Text = "[]"
        '
        'LabelCW2ndNOKCondition6
        '
        Me.LabelCW2ndNOKCondition6.AutoSize = True
        Me.LabelCW2ndNOKCondition6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW2ndNOKCondition6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW2ndNOKCondition6.Location = New System.Drawing.Point(9, 197)
        Me.LabelCW2ndNOKCondition6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW2ndNOKCondition6.Name = "LabelCW2ndNOKCondition6"
        Me.LabelCW2ndNOKCondition6.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW2ndNOKCondition6.TabIndex = 188
        Me.LabelCW2ndNOKCondition6.Text = "Clutch:"
        '
        'LabelCW2ndNOKConditionUnit2
        '
        Me.LabelCW2ndNOKConditionUnit2.AutoSize = True
        Me.LabelCW2ndNOKConditionUnit2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW2ndNOKConditionUnit2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW2ndNOKConditionUnit2.Location = New System.Drawing.Point(107, 126)
        Me.LabelCW2ndNOKConditionUnit2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW2ndNOKConditionUnit2.Name = "LabelCW2ndNOKConditionUnit2"
        Me.LabelCW2ndNOKConditionUnit2.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW2ndNOKConditionUnit2.TabIndex = 167
        Me.LabelCW2ndNOKConditionUnit2.Text = "[]"
        '
        'LabelCW2ndNOKCondition5
        '
        Me.LabelCW2ndNOKCondition5.AutoSize = True
        Me.LabelCW2ndNOKCondition5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW2ndNOKCondition5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW2ndNOKCondition5.Location = New System.Drawing.Point(9, 179)
        Me.LabelCW2ndNOKCondition5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW2ndNOKCondition5.Name = "LabelCW2ndNOKCondition5"
        Me.LabelCW2ndNOKCondition5.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW2ndNOKCondition5.TabIndex = 187
        Me.LabelCW2ndNOKCondition5.Text = "Clutch:"
        '
        'LabelCW2ndNOKCondition4
        '
        Me.LabelCW2ndNOKCondition4.AutoSize = True
        Me.LabelCW2ndNOKCondition4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW2ndNOKCondition4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW2ndNOKCondition4.Location = New System.Drawing.Point(9, 161)
        Me.LabelCW2ndNOKCondition4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW2ndNOKCondition4.Name = "LabelCW2ndNOKCondition4"
        Me.LabelCW2ndNOKCondition4.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW2ndNOKCondition4.TabIndex = 186
        Me.LabelCW2ndNOKCondition4.Text = "Clutch:"
        '
        'LabelCW2ndNOKCondition3
        '
        Me.LabelCW2ndNOKCondition3.AutoSize = True
        Me.LabelCW2ndNOKCondition3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW2ndNOKCondition3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW2ndNOKCondition3.Location = New System.Drawing.Point(9, 143)
        Me.LabelCW2ndNOKCondition3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW2ndNOKCondition3.Name = "LabelCW2ndNOKCondition3"
        Me.LabelCW2ndNOKCondition3.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW2ndNOKCondition3.TabIndex = 185
        Me.LabelCW2ndNOKCondition3.Text = "Clutch:"
        '
        'LabelCWOKCondition2nd
        '
        Me.LabelCWOKCondition2nd.AutoSize = True
        Me.LabelCWOKCondition2nd.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCWOKCondition2nd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCWOKCondition2nd.Location = New System.Drawing.Point(5, 53)
        Me.LabelCWOKCondition2nd.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCWOKCondition2nd.Name = "LabelCWOKCondition2nd"
        Me.LabelCWOKCondition2nd.Size = New System.Drawing.Size(88, 12)
        Me.LabelCWOKCondition2nd.TabIndex = 179
        Me.LabelCWOKCondition2nd.Text = "[ OK Condition ]"
        '
        'LabelCW2ndNOKCondition2
        '
        Me.LabelCW2ndNOKCondition2.AutoSize = True
        Me.LabelCW2ndNOKCondition2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW2ndNOKCondition2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW2ndNOKCondition2.Location = New System.Drawing.Point(9, 125)
        Me.LabelCW2ndNOKCondition2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW2ndNOKCondition2.Name = "LabelCW2ndNOKCondition2"
        Me.LabelCW2ndNOKCondition2.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW2ndNOKCondition2.TabIndex = 184
        Me.LabelCW2ndNOKCondition2.Text = "Clutch:"
        '
        'LabelCW2ndNOKCondition1
        '
        Me.LabelCW2ndNOKCondition1.AutoSize = True
        Me.LabelCW2ndNOKCondition1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW2ndNOKCondition1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW2ndNOKCondition1.Location = New System.Drawing.Point(9, 107)
        Me.LabelCW2ndNOKCondition1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW2ndNOKCondition1.Name = "LabelCW2ndNOKCondition1"
        Me.LabelCW2ndNOKCondition1.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW2ndNOKCondition1.TabIndex = 183
        Me.LabelCW2ndNOKCondition1.Text = "Clutch:"
        '
        'TextBoxCW2ndNOKCondition6
        '
        Me.TextBoxCW2ndNOKCondition6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW2ndNOKCondition6.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW2ndNOKCondition6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW2ndNOKCondition6.Location = New System.Drawing.Point(56, 197)
        Me.TextBoxCW2ndNOKCondition6.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW2ndNOKCondition6.MaxLength = 32
        Me.TextBoxCW2ndNOKCondition6.Name = "TextBoxCW2ndNOKCondition6"
        Me.TextBoxCW2ndNOKCondition6.ReadOnly = True
        Me.TextBoxCW2ndNOKCondition6.ShortcutsEnabled = False
        Me.TextBoxCW2ndNOKCondition6.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW2ndNOKCondition6.TabIndex = 182
        Me.TextBoxCW2ndNOKCondition6.Text = "0"
        Me.TextBoxCW2ndNOKCondition6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCW2ndNOKCondition5
        '
        Me.TextBoxCW2ndNOKCondition5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW2ndNOKCondition5.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW2ndNOKCondition5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW2ndNOKCondition5.Location = New System.Drawing.Point(56, 179)
        Me.TextBoxCW2ndNOKCondition5.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW2ndNOKCondition5.MaxLength = 32
        Me.TextBoxCW2ndNOKCondition5.Name = "TextBoxCW2ndNOKCondition5"
        Me.TextBoxCW2ndNOKCondition5.ReadOnly = True
        Me.TextBoxCW2ndNOKCondition5.ShortcutsEnabled = False
        Me.TextBoxCW2ndNOKCondition5.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW2ndNOKCondition5.TabIndex = 181
        Me.TextBoxCW2ndNOKCondition5.Text = "0"
        Me.TextBoxCW2ndNOKCondition5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCW2ndNOKCondition4
        '
        Me.TextBoxCW2ndNOKCondition4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW2ndNOKCondition4.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW2ndNOKCondition4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW2ndNOKCondition4.Location = New System.Drawing.Point(56, 161)
        Me.TextBoxCW2ndNOKCondition4.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW2ndNOKCondition4.MaxLength = 32
        Me.TextBoxCW2ndNOKCondition4.Name = "TextBoxCW2ndNOKCondition4"
        Me.TextBoxCW2ndNOKCondition4.ReadOnly = True
        Me.TextBoxCW2ndNOKCondition4.ShortcutsEnabled = False
        Me.TextBoxCW2ndNOKCondition4.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW2ndNOKCondition4.TabIndex = 180
        Me.TextBoxCW2ndNOKCondition4.Text = "0"
        Me.TextBoxCW2ndNOKCondition4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCW2ndNOKCondition3
        '
        Me.TextBoxCW2ndNOKCondition3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW2ndNOKCondition3.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW2ndNOKCondition3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW2ndNOKCondition3.Location = New System.Drawing.Point(56, 143)
        Me.TextBoxCW2ndNOKCondition3.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW2ndNOKCondition3.MaxLength = 32
        Me.TextBoxCW2ndNOKCondition3.Name = "TextBoxCW2ndNOKCondition3"
        Me.TextBoxCW2ndNOKCondition3.ReadOnly = True
        Me.TextBoxCW2ndNOKCondition3.ShortcutsEnabled = False
        Me.TextBoxCW2ndNOKCondition3.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW2ndNOKCondition3.TabIndex = 179
        Me.TextBoxCW2ndNOKCondition3.Text = "0"
        Me.TextBoxCW2ndNOKCondition3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCW2ndNOKCondition2
        '
        Me.TextBoxCW2ndNOKCondition2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW2ndNOKCondition2.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW2ndNOKCondition2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW2ndNOKCondition2.Location = New System.Drawing.Point(56, 125)
        Me.TextBoxCW2ndNOKCondition2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW2ndNOKCondition2.MaxLength = 32
        Me.TextBoxCW2ndNOKCondition2.Name = "TextBoxCW2ndNOKCondition2"
        Me.TextBoxCW2ndNOKCondition2.ReadOnly = True
        Me.TextBoxCW2ndNOKCondition2.ShortcutsEnabled = False
        Me.TextBoxCW2ndNOKCondition2.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW2ndNOKCondition2.TabIndex = 178
        Me.TextBoxCW2ndNOKCondition2.Text = "0"
        Me.TextBoxCW2ndNOKCondition2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCW2ndNOKCondition1
        '
        Me.TextBoxCW2ndNOKCondition1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW2ndNOKCondition1.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW2ndNOKCondition1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW2ndNOKCondition1.Location = New System.Drawing.Point(56, 107)
    End Sub

End Class
