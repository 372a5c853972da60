Partial Class ShowSetting
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Me.LabelCCW7thNOKCondition5.Location = New System.Drawing.Point(9, 179)
        Me.LabelCCW7thNOKCondition5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW7thNOKCondition5.Name = "LabelCCW7thNOKCondition5"
        Me.LabelCCW7thNOKCondition5.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW7thNOKCondition5.TabIndex = 200
        Me.LabelCCW7thNOKCondition5.Text = "Clutch:"
        '
        'LabelCCW7thNOKCondition4
        '
        Me.LabelCCW7thNOKCondition4.AutoSize = True
        Me.LabelCCW7thNOKCondition4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW7thNOKCondition4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW7thNOKCondition4.Location = New System.Drawing.Point(9, 161)
        Me.LabelCCW7thNOKCondition4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW7thNOKCondition4.Name = "LabelCCW7thNOKCondition4"
        Me.LabelCCW7thNOKCondition4.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW7thNOKCondition4.TabIndex = 199
        Me.LabelCCW7thNOKCondition4.Text = "Clutch:"
        '
        'LabelCCW7thNOKCondition3
        '
        Me.LabelCCW7thNOKCondition3.AutoSize = True
        Me.LabelCCW7thNOKCondition3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW7thNOKCondition3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW7thNOKCondition3.Location = New System.Drawing.Point(9, 143)
        Me.LabelCCW7thNOKCondition3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW7thNOKCondition3.Name = "LabelCCW7thNOKCondition3"
        Me.LabelCCW7thNOKCondition3.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW7thNOKCondition3.TabIndex = 198
        Me.LabelCCW7thNOKCondition3.Text = "Clutch:"
        '
        'LabelCCW7thNOKCondition2
        '
        Me.LabelCCW7thNOKCondition2.AutoSize = True
        Me.LabelCCW7thNOKCondition2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW7thNOKCondition2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW7thNOKCondition2.Location = New System.Drawing.Point(9, 125)
        Me.LabelCCW7thNOKCondition2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW7thNOKCondition2.Name = "LabelCCW7thNOKCondition2"
        Me.LabelCCW7thNOKCondition2.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW7thNOKCondition2.TabIndex = 197
        Me.LabelCCW7thNOKCondition2.Text = "Clutch:"
        '
        'LabelCCW7thNOKCondition1
        '
        Me.LabelCCW7thNOKCondition1.AutoSize = True
        Me.LabelCCW7thNOKCondition1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW7thNOKCondition1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW7thNOKCondition1.Location = New System.Drawing.Point(9, 107)
        Me.LabelCCW7thNOKCondition1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW7thNOKCondition1.Name = "LabelCCW7thNOKCondition1"
        Me.LabelCCW7thNOKCondition1.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW7thNOKCondition1.TabIndex = 196
        Me.LabelCCW7thNOKCondition1.Text = "Clutch:"
        '
        'TextBoxCCW7thNOKCondition6
        '
        Me.TextBoxCCW7thNOKCondition6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW7thNOKCondition6.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW7thNOKCondition6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW7thNOKCondition6.Location = New System.Drawing.Point(56, 197)
        Me.TextBoxCCW7thNOKCondition6.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW7thNOKCondition6.MaxLength = 32
        Me.TextBoxCCW7thNOKCondition6.Name = "TextBoxCCW7thNOKCondition6"
        Me.TextBoxCCW7thNOKCondition6.ReadOnly = True
        Me.TextBoxCCW7thNOKCondition6.ShortcutsEnabled = False
        Me.TextBoxCCW7thNOKCondition6.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW7thNOKCondition6.TabIndex = 195
        Me.TextBoxCCW7thNOKCondition6.Text = "0"
        Me.TextBoxCCW7thNOKCondition6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCCW7thNOKCondition5
        '
        Me.TextBoxCCW7thNOKCondition5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW7thNOKCondition5.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW7thNOKCondition5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW7thNOKCondition5.Location = New System.Drawing.Point(56, 179)
        Me.TextBoxCCW7thNOKCondition5.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW7thNOKCondition5.MaxLength = 32
        Me.TextBoxCCW7thNOKCondition5.Name = "TextBoxCCW7thNOKCondition5"
        Me.TextBoxCCW7thNOKCondition5.ReadOnly = True
        Me.TextBoxCCW7thNOKCondition5.ShortcutsEnabled = False
        Me.TextBoxCCW7thNOKCondition5.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW7thNOKCondition5.TabIndex = 194
        Me.TextBoxCCW7thNOKCondition5.Text = "0"
        Me.TextBoxCCW7thNOKCondition5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCCW7thNOKCondition4
        '
        Me.TextBoxCCW7thNOKCondition4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW7thNOKCondition4.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW7thNOKCondition4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW7thNOKCondition4.Location = New System.Drawing.Point(56, 161)
        Me.TextBoxCCW7thNOKCondition4.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW7thNOKCondition4.MaxLength = 32
        Me.TextBoxCCW7thNOKCondition4.Name = "TextBoxCCW7thNOKCondition4"
        Me.TextBoxCCW7thNOKCondition4.ReadOnly = True
        Me.TextBoxCCW7thNOKCondition4.ShortcutsEnabled = False
        Me.TextBoxCCW7thNOKCondition4.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW7thNOKCondition4.TabIndex = 193
        Me.TextBoxCCW7thNOKCondition4.Text = "0"
        Me.TextBoxCCW7thNOKCondition4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCCW7thNOKCondition3
        '
        Me.TextBoxCCW7thNOKCondition3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW7thNOKCondition3.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW7thNOKCondition3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW7thNOKCondition3.Location = New System.Drawing.Point(56, 143)
        Me.TextBoxCCW7thNOKCondition3.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW7thNOKCondition3.MaxLength = 32
        Me.TextBoxCCW7thNOKCondition3.Name = "TextBoxCCW7thNOKCondition3"
        Me.TextBoxCCW7thNOKCondition3.ReadOnly = True
        Me.TextBoxCCW7thNOKCondition3.ShortcutsEnabled = False
        Me.TextBoxCCW7thNOKCondition3.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW7thNOKCondition3.TabIndex = 192
        Me.TextBoxCCW7thNOKCondition3.Text = "0"
        Me.TextBoxCCW7thNOKCondition3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCCW7thNOKCondition2
        '
        Me.TextBoxCCW7thNOKCondition2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW7thNOKCondition2.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW7thNOKCondition2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW7thNOKCondition2.Location = New System.Drawing.Point(56, 125)
        Me.TextBoxCCW7thNOKCondition2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW7thNOKCondition2.MaxLength = 32
        Me.TextBoxCCW7thNOKCondition2.Name = "TextBoxCCW7thNOKCondition2"
        Me.TextBoxCCW7thNOKCondition2.ReadOnly = True
        Me.TextBoxCCW7thNOKCondition2.ShortcutsEnabled = False
        Me.TextBoxCCW7thNOKCondition2.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW7thNOKCondition2.TabIndex = 191
        Me.TextBoxCCW7thNOKCondition2.Text = "0"
        Me.TextBoxCCW7thNOKCondition2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCCW7thNOKCondition1
        '
        Me.TextBoxCCW7thNOKCondition1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW7thNOKCondition1.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW7thNOKCondition1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW7thNOKCondition1.Location = New System.Drawing.Point(56, 107)
        Me.TextBoxCCW7thNOKCondition1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW7thNOKCondition1.MaxLength = 32
        Me.TextBoxCCW7thNOKCondition1.Name = "TextBoxCCW7thNOKCondition1"
        Me.TextBoxCCW7thNOKCondition1.ReadOnly = True
        Me.TextBoxCCW7thNOKCondition1.ShortcutsEnabled = False
        Me.TextBoxCCW7thNOKCondition1.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW7thNOKCondition1.TabIndex = 190
        Me.TextBoxCCW7thNOKCondition1.Text = "0"
        Me.TextBoxCCW7thNOKCondition1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxREConditionUnit7th
        '
        Me.TextBoxREConditionUnit7th.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxREConditionUnit7th.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxREConditionUnit7th.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxREConditionUnit7th.Location = New System.Drawing.Point(56, 71)
        Me.TextBoxREConditionUnit7th.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxREConditionUnit7th.MaxLength = 32
        Me.TextBoxREConditionUnit7th.Name = "TextBoxREConditionUnit7th"
        Me.TextBoxREConditionUnit7th.ReadOnly = True
        Me.TextBoxREConditionUnit7th.ShortcutsEnabled = False
        Me.TextBoxREConditionUnit7th.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxREConditionUnit7th.TabIndex = 164
        Me.TextBoxREConditionUnit7th.Text = "0"
        Me.TextBoxREConditionUnit7th.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxRECondition7th
        '
        Me.TextBoxRECondition7th.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxRECondition7th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.TextBoxRECondition7th.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxRECondition7th.Location = New System.Drawing.Point(9, 71)
        Me.TextBoxRECondition7th.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxRECondition7th.MaxLength = 32
        Me.TextBoxRECondition7th.Name = "TextBoxRECondition7th"
        Me.TextBoxRECondition7th.ReadOnly = True
        Me.TextBoxRECondition7th.ShortcutsEnabled = False
        Me.TextBoxRECondition7th.Size = New System.Drawing.Size(50, 12)
        Me.TextBoxRECondition7th.TabIndex = 163
        Me.TextBoxRECondition7th.Text = "Clutch:"
        '
        'TextBoxRESpeed7th
        '
        Me.TextBoxRESpeed7th.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxRESpeed7th.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxRESpeed7th.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxRESpeed7th.Location = New System.Drawing.Point(56, 35)
        Me.TextBoxRESpeed7th.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxRESpeed7th.MaxLength = 32
        Me.TextBoxRESpeed7th.Name = "TextBoxRESpeed7th"
        Me.TextBoxRESpeed7th.ReadOnly = True
        Me.TextBoxRESpeed7th.ShortcutsEnabled = False
        Me.TextBoxRESpeed7th.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxRESpeed7th.TabIndex = 162
        Me.TextBoxRESpeed7th.Text = "0"
        Me.TextBoxRESpeed7th.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelCCWSpeed7th
        '
        Me.LabelCCWSpeed7th.AutoSize = True
        Me.LabelCCWSpeed7th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCWSpeed7th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCWSpeed7th.Location = New System.Drawing.Point(5, 20)
        Me.LabelCCWSpeed7th.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCWSpeed7th.Name = "LabelCCWSpeed7th"
        Me.LabelCCWSpeed7th.Size = New System.Drawing.Size(38, 12)
        Me.LabelCCWSpeed7th.TabIndex = 161
        Me.LabelCCWSpeed7th.Text = "Speed:"
        '
        'LabelCCWPhase7th
        '
        Me.LabelCCWPhase7th.AutoSize = True
        Me.LabelCCWPhase7th.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.LabelCCWPhase7th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCWPhase7th.Location = New System.Drawing.Point(35, 0)
        Me.LabelCCWPhase7th.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCWPhase7th.Name = "LabelCCWPhase7th"
        Me.LabelCCWPhase7th.Size = New System.Drawing.Size(83, 15)
        Me.LabelCCWPhase7th.TabIndex = 0
        Me.LabelCCWPhase7th.Text = "7th. phase"
        '
        'LabelCCWConditionUnit7th
        '
        Me.LabelCCWConditionUnit7th.AutoSize = True
        Me.LabelCCWConditionUnit7th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCWConditionUnit7th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCWConditionUnit7th.Location = New System.Drawing.Point(107, 72)
        Me.LabelCCWConditionUnit7th.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCWConditionUnit7th.Name = "LabelCCWConditionUnit7th"
        Me.LabelCCWConditionUnit7th.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCWConditionUnit7th.TabIndex = 69
        Me.LabelCCWConditionUnit7th.Text = "[]"
        '
        'GroupBoxRE6th
        '
        Me.GroupBoxRE6th.Controls.Add(Me.LabelCCW6thWaitConditionUnit)
        Me.GroupBoxRE6th.Controls.Add(Me.LabelCCW6thNOKConditionUnit6)
        Me.GroupBoxRE6th.Controls.Add(Me.LabelCCW6thWaitCondition)
        Me.GroupBoxRE6th.Controls.Add(Me.LabelCCW6thRadical)
        Me.GroupBoxRE6th.Controls.Add(Me.TextBoxCCW6thWaitCondition)
        Me.GroupBoxRE6th.Controls.Add(Me.LabelCCW6thNOKConditionUnit1)
        Me.GroupBoxRE6th.Controls.Add(Me.LabelCCWWaitCondition6th)
        Me.GroupBoxRE6th.Controls.Add(Me.LabelCCW6thNOKConditionUnit5)
        Me.GroupBoxRE6th.Controls.Add(Me.LabelCCWNOKCondition6th)
        Me.GroupBoxRE6th.Controls.Add(Me.LabelCCW6thNOKConditionUnit4)
        Me.GroupBoxRE6th.Controls.Add(Me.LabelCCW6thSpeed)
        Me.GroupBoxRE6th.Controls.Add(Me.LabelCCW6thNOKConditionUnit3)
        Me.GroupBoxRE6th.Controls.Add(Me.LabelCCWOKCondition6th)
        Me.GroupBoxRE6th.Controls.Add(Me.LabelCCW6thNOKConditionUnit2)
        Me.GroupBoxRE6th.Controls.Add(Me.LabelCCW6thNOKCondition6)
        Me.GroupBoxRE6th.Controls.Add(Me.LabelCCW6thNOKCondition5)
        Me.GroupBoxRE6th.Controls.Add(Me.LabelCCW6thNOKCondition4)
        Me.GroupBoxRE6th.Controls.Add(Me.LabelCCW6thNOKCondition3)
        Me.GroupBoxRE6th.Controls.Add(Me.LabelCCW6thNOKCondition2)
        Me.GroupBoxRE6th.Controls.Add(Me.LabelCCW6thNOKCondition1)
        Me.GroupBoxRE6th.Controls.Add(Me.TextBoxCCW6thNOKCondition6)
        Me.GroupBoxRE6th.Controls.Add(Me.TextBoxCCW6thNOKCondition5)
        Me.GroupBoxRE6th.Controls.Add(Me.TextBoxCCW6thNOKCondition4)
        Me.GroupBoxRE6th.Controls.Add(Me.TextBoxCCW6thNOKCondition3)
        Me.GroupBoxRE6th.Controls.Add(Me.TextBoxCCW6thNOKCondition2)
        Me.GroupBoxRE6th.Controls.Add(Me.TextBoxCCW6thNOKCondition1)
        Me.GroupBoxRE6th.Controls.Add(Me.TextBoxREConditionUnit6th)
        Me.GroupBoxRE6th.Controls.Add(Me.TextBoxRECondition6th)
        Me.GroupBoxRE6th.Controls.Add(Me.TextBoxRESpeed6th)
        Me.GroupBoxRE6th.Controls.Add(Me.LabelCCWSpeed6th)
        Me.GroupBoxRE6th.Controls.Add(Me.LabelCCWPhase6th)
        Me.GroupBoxRE6th.Controls.Add(Me.LabelCCWConditionUnit6th)
        Me.GroupBoxRE6th.Location = New System.Drawing.Point(753, 5)
        Me.GroupBoxRE6th.Name = "GroupBoxRE6th"
        Me.GroupBoxRE6th.Size = New System.Drawing.Size(150, 249)
        Me.GroupBoxRE6th.TabIndex = 165
        Me.GroupBoxRE6th.TabStop = False
        '
        'LabelCCW6thWaitConditionUnit
        '
        Me.LabelCCW6thWaitConditionUnit.AutoSize = True
        Me.LabelCCW6thWaitConditionUnit.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW6thWaitConditionUnit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW6thWaitConditionUnit.Location = New System.Drawing.Point(107, 232)
        Me.LabelCCW6thWaitConditionUnit.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW6thWaitConditionUnit.Name = "LabelCCW6thWaitConditionUnit"
        Me.LabelCCW6thWaitConditionUnit.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW6thWaitConditionUnit.TabIndex = 180
        Me.LabelCCW6thWaitConditionUnit.Text = "[]"
        '
        'LabelCCW6thNOKConditionUnit6
        '
        Me.LabelCCW6thNOKConditionUnit6.AutoSize = True
        Me.LabelCCW6thNOKConditionUnit6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW6thNOKConditionUnit6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW6thNOKConditionUnit6.Location = New System.Drawing.Point(107, 198)
        Me.LabelCCW6thNOKConditionUnit6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW6thNOKConditionUnit6.Name = "LabelCCW6thNOKConditionUnit6"
        Me.LabelCCW6thNOKConditionUnit6.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW6thNOKConditionUnit6.TabIndex = 178
        Me.LabelCCW6thNOKConditionUnit6.Text = "[]"
        '
        'LabelCCW6thWaitCondition
        '
        Me.LabelCCW6thWaitCondition.AutoSize = True
        Me.LabelCCW6thWaitCondition.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW6thWaitCondition.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW6thWaitCondition.Location = New System.Drawing.Point(9, 231)
        Me.LabelCCW6thWaitCondition.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW6thWaitCondition.Name = "LabelCCW6thWaitCondition"
        Me.LabelCCW6thWaitCondition.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW6thWaitCondition.TabIndex = 183
        Me.LabelCCW6thWaitCondition.Text = "Clutch:"
        '
        'LabelCCW6thRadical
        '
        Me.LabelCCW6thRadical.AutoSize = True
        Me.LabelCCW6thRadical.Font = New System.Drawing.Font("MS UI Gothic", 6.0!)
        Me.LabelCCW6thRadical.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW6thRadical.Location = New System.Drawing.Point(128, 34)
        Me.LabelCCW6thRadical.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW6thRadical.Name = "LabelCCW6thRadical"
        Me.LabelCCW6thRadical.Size = New System.Drawing.Size(13, 8)
        Me.LabelCCW6thRadical.TabIndex = 169
        Me.LabelCCW6thRadical.Text = "-1"
        '
        'TextBoxCCW6thWaitCondition
        '
        Me.TextBoxCCW6thWaitCondition.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW6thWaitCondition.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW6thWaitCondition.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW6thWaitCondition.Location = New System.Drawing.Point(56, 231)
        Me.TextBoxCCW6thWaitCondition.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW6thWaitCondition.MaxLength = 32
        Me.TextBoxCCW6thWaitCondition.Name = "TextBoxCCW6thWaitCondition"
        Me.TextBoxCCW6thWaitCondition.ReadOnly = True
        Me.TextBoxCCW6thWaitCondition.ShortcutsEnabled = False
        Me.TextBoxCCW6thWaitCondition.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW6thWaitCondition.TabIndex = 181
        Me.TextBoxCCW6thWaitCondition.Text = "0"
        Me.TextBoxCCW6thWaitCondition.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelCCW6thNOKConditionUnit1
        '
        Me.LabelCCW6thNOKConditionUnit1.AutoSize = True
        Me.LabelCCW6thNOKConditionUnit1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW6thNOKConditionUnit1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW6thNOKConditionUnit1.Location = New System.Drawing.Point(107, 108)
        Me.LabelCCW6thNOKConditionUnit1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW6thNOKConditionUnit1.Name = "LabelCCW6thNOKConditionUnit1"
        Me.LabelCCW6thNOKConditionUnit1.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW6thNOKConditionUnit1.TabIndex = 173
        Me.LabelCCW6thNOKConditionUnit1.Text = "[]"
        '
        'LabelCCWWaitCondition6th
        '
        Me.LabelCCWWaitCondition6th.AutoSize = True
        Me.LabelCCWWaitCondition6th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCWWaitCondition6th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCWWaitCondition6th.Location = New System.Drawing.Point(5, 215)
        Me.LabelCCWWaitCondition6th.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCWWaitCondition6th.Name = "LabelCCWWaitCondition6th"
        Me.LabelCCWWaitCondition6th.Size = New System.Drawing.Size(95, 12)
        Me.LabelCCWWaitCondition6th.TabIndex = 182
        Me.LabelCCWWaitCondition6th.Text = "[ Wait Condition ]"
        '
        'LabelCCW6thNOKConditionUnit5
        '
        Me.LabelCCW6thNOKConditionUnit5.AutoSize = True
        Me.LabelCCW6thNOKConditionUnit5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW6thNOKConditionUnit5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW6thNOKConditionUnit5.Location = New System.Drawing.Point(107, 180)
        Me.LabelCCW6thNOKConditionUnit5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW6thNOKConditionUnit5.Name = "LabelCCW6thNOKConditionUnit5"
        Me.LabelCCW6thNOKConditionUnit5.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW6thNOKConditionUnit5.TabIndex = 177
        Me.LabelCCW6thNOKConditionUnit5.Text = "[]"
        '
        'LabelCCWNOKCondition6th
        '
        Me.LabelCCWNOKCondition6th.AutoSize = True
        Me.LabelCCWNOKCondition6th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCWNOKCondition6th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCWNOKCondition6th.Location = New System.Drawing.Point(5, 89)
        Me.LabelCCWNOKCondition6th.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCWNOKCondition6th.Name = "LabelCCWNOKCondition6th"
        Me.LabelCCWNOKCondition6th.Size = New System.Drawing.Size(96, 12)
        Me.LabelCCWNOKCondition6th.TabIndex = 202
        Me.LabelCCWNOKCondition6th.Text = "[ NOK Condition ]"
        '
        'LabelCCW6thNOKConditionUnit4
        '
        Me.LabelCCW6thNOKConditionUnit4.AutoSize = True
        Me.LabelCCW6thNOKConditionUnit4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW6thNOKConditionUnit4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW6thNOKConditionUnit4.Location = New System.Drawing.Point(107, 162)
        Me.LabelCCW6thNOKConditionUnit4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW6thNOKConditionUnit4.Name = "LabelCCW6thNOKConditionUnit4"
        Me.LabelCCW6thNOKConditionUnit4.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW6thNOKConditionUnit4.TabIndex = 176
        Me.LabelCCW6thNOKConditionUnit4.Text = "[]"
        '
        'LabelCCW6thSpeed
        '
        Me.LabelCCW6thSpeed.AutoSize = True
        Me.LabelCCW6thSpeed.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW6thSpeed.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW6thSpeed.Location = New System.Drawing.Point(107, 36)
        Me.LabelCCW6thSpeed.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW6thSpeed.Name = "LabelCCW6thSpeed"
        Me.LabelCCW6thSpeed.Size = New System.Drawing.Size(35, 12)
        Me.LabelCCW6thSpeed.TabIndex = 170
        Me.LabelCCW6thSpeed.Text = "min   "
        '
        'LabelCCW6thNOKConditionUnit3
        '
        Me.LabelCCW6thNOKConditionUnit3.AutoSize = True
        Me.LabelCCW6thNOKConditionUnit3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW6thNOKConditionUnit3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW6thNOKConditionUnit3.Location = New System.Drawing.Point(107, 144)
        Me.LabelCCW6thNOKConditionUnit3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW6thNOKConditionUnit3.Name = "LabelCCW6thNOKConditionUnit3"
        Me.LabelCCW6thNOKConditionUnit3.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW6thNOKConditionUnit3.TabIndex = 175
        Me.LabelCCW6thNOKConditionUnit3.Text = "[]"
        '
        'LabelCCWOKCondition6th
        '
        Me.LabelCCWOKCondition6th.AutoSize = True
        Me.LabelCCWOKCondition6th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCWOKCondition6th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCWOKCondition6th.Location = New System.Drawing.Point(5, 53)
        Me.LabelCCWOKCondition6th.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCWOKCondition6th.Name = "LabelCCWOKCondition6th"
        Me.LabelCCWOKCondition6th.Size = New System.Drawing.Size(88, 12)
        Me.LabelCCWOKCondition6th.TabIndex = 184
        Me.LabelCCWOKCondition6th.Text = "[ OK Condition ]"
        '
        'LabelCCW6thNOKConditionUnit2
        '
        Me.LabelCCW6thNOKConditionUnit2.AutoSize = True
        Me.LabelCCW6thNOKConditionUnit2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW6thNOKConditionUnit2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW6thNOKConditionUnit2.Location = New System.Drawing.Point(107, 126)
        Me.LabelCCW6thNOKConditionUnit2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW6thNOKConditionUnit2.Name = "LabelCCW6thNOKConditionUnit2"
        Me.LabelCCW6thNOKConditionUnit2.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW6thNOKConditionUnit2.TabIndex = 174
        Me.LabelCCW6thNOKConditionUnit2.Text = "[]"
        '
        'LabelCCW6thNOKCondition6
        '
        Me.LabelCCW6thNOKCondition6.AutoSize = True
        Me.LabelCCW6thNOKCondition6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW6thNOKCondition6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW6thNOKCondition6.Location = New System.Drawing.Point(9, 197)
        Me.LabelCCW6thNOKCondition6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW6thNOKCondition6.Name = "LabelCCW6thNOKCondition6"
        Me.LabelCCW6thNOKCondition6.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW6thNOKCondition6.TabIndex = 201
        Me.LabelCCW6thNOKCondition6.Text = "Clutch:"
        '
        'LabelCCW6thNOKCondition5
        '
        Me.LabelCCW6thNOKCondition5.AutoSize = True
        Me.LabelCCW6thNOKCondition5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW6thNOKCondition5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW6thNOKCondition5.Location = New System.Drawing.Point(9, 179)
        Me.LabelCCW6thNOKCondition5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW6thNOKCondition5.Name = "LabelCCW6thNOKCondition5"
        Me.LabelCCW6thNOKCondition5.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW6thNOKCondition5.TabIndex = 200
        Me.LabelCCW6thNOKCondition5.Text = "Clutch:"
        '
        'LabelCCW6thNOKCondition4
        '
        Me.LabelCCW6thNOKCondition4.AutoSize = True
        Me.LabelCCW6thNOKCondition4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW6thNOKCondition4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW6thNOKCondition4.Location = New System.Drawing.Point(9, 161)
        Me.LabelCCW6thNOKCondition4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW6thNOKCondition4.Name = "LabelCCW6thNOKCondition4"
        Me.LabelCCW6thNOKCondition4.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW6thNOKCondition4.TabIndex = 199
        Me.LabelCCW6thNOKCondition4.Text = "Clutch:"
        '
        'LabelCCW6thNOKCondition3
        '
        Me.LabelCCW6thNOKCondition3.AutoSize = True
        Me.LabelCCW6thNOKCondition3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW6thNOKCondition3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW6thNOKCondition3.Location = New System.Drawing.Point(9, 143)
        Me.LabelCCW6thNOKCondition3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW6thNOKCondition3.Name = "LabelCCW6thNOKCondition3"
        Me.LabelCCW6thNOKCondition3.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW6thNOKCondition3.TabIndex = 198
        Me.LabelCCW6thNOKCondition3.Text = "Clutch:"
        '
        'LabelCCW6thNOKCondition2
        '
        Me.LabelCCW6thNOKCondition2.AutoSize = True
        Me.LabelCCW6thNOKCondition2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW6thNOKCondition2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW6thNOKCondition2.Location = New System.Drawing.Point(9, 125)
        Me.LabelCCW6thNOKCondition2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW6thNOKCondition2.Name = "LabelCCW6thNOKCondition2"
        Me.LabelCCW6thNOKCondition2.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW6thNOKCondition2.TabIndex = 197
        Me.LabelCCW6thNOKCondition2.Text = "Clutch:"
        '
        'LabelCCW6thNOKCondition1
        '
        Me.LabelCCW6thNOKCondition1.AutoSize = True
        Me.LabelCCW6thNOKCondition1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW6thNOKCondition1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW6thNOKCondition1.Location = New System.Drawing.Point(9, 107)
        Me.LabelCCW6thNOKCondition1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW6thNOKCondition1.Name = "LabelCCW6thNOKCondition1"
        Me.LabelCCW6thNOKCondition1.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW6thNOKCondition1.TabIndex = 196
        Me.LabelCCW6thNOKCondition1.Text = "Clutch:"
        '
        'TextBoxCCW6thNOKCondition6
        '
        Me.TextBoxCCW6thNOKCondition6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW6thNOKCondition6.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW6thNOKCondition6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW6thNOKCondition6.Location = New System.Drawing.Point(56, 197)
        Me.TextBoxCCW6thNOKCondition6.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW6thNOKCondition6.MaxLength = 32
        Me.TextBoxCCW6thNOKCondition6.Name = "TextBoxCCW6thNOKCondition6"
        Me.TextBoxCCW6thNOKCondition6.ReadOnly = True
        Me.TextBoxCCW6thNOKCondition6.ShortcutsEnabled = False
        Me.TextBoxCCW6thNOKCondition6.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW6thNOKCondition6.TabIndex = 195
        Me.TextBoxCCW6thNOKCondition6.Text = "0"
        Me.TextBoxCCW6thNOKCondition6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCCW6thNOKCondition5
        '
        Me.TextBoxCCW6thNOKCondition5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW6thNOKCondition5.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW6thNOKCondition5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW6thNOKCondition5.Location = New System.Drawing.Point(56, 179)
        Me.TextBoxCCW6thNOKCondition5.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW6thNOKCondition5.MaxLength = 32
        Me.TextBoxCCW6thNOKCondition5.Name = "TextBoxCCW6thNOKCondition5"
        Me.TextBoxCCW6thNOKCondition5.ReadOnly = True
        Me.TextBoxCCW6thNOKCondition5.ShortcutsEnabled = False
        Me.TextBoxCCW6thNOKCondition5.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW6thNOKCondition5.TabIndex = 194
        Me.TextBoxCCW6thNOKCondition5.Text = "0"
        Me.TextBoxCCW6thNOKCondition5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCCW6thNOKCondition4
        '
        Me.TextBoxCCW6thNOKCondition4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW6thNOKCondition4.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW6thNOKCondition4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW6thNOKCondition4.Location = New System.Drawing.Point(56, 161)
        Me.TextBoxCCW6thNOKCondition4.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW6thNOKCondition4.MaxLength = 32
        Me.TextBoxCCW6thNOKCondition4.Name = "TextBoxCCW6thNOKCondition4"
        Me.TextBoxCCW6thNOKCondition4.ReadOnly = True
        Me.TextBoxCCW6thNOKCondition4.ShortcutsEnabled = False
        Me.TextBoxCCW6thNOKCondition4.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW6thNOKCondition4.TabIndex = 193
        Me.TextBoxCCW6thNOKCondition4.Text = "0"
        Me.TextBoxCCW6thNOKCondition4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCCW6thNOKCondition3
        '
        Me.TextBoxCCW6thNOKCondition3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW6thNOKCondition3.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW6thNOKCondition3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW6thNOKCondition3.Location = New System.Drawing.Point(56, 143)
        Me.TextBoxCCW6thNOKCondition3.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW6thNOKCondition3.MaxLength = 32
        Me.TextBoxCCW6thNOKCondition3.Name = "TextBoxCCW6thNOKCondition3"
        Me.TextBoxCCW6thNOKCondition3.ReadOnly = True
        Me.TextBoxCCW6thNOKCondition3.ShortcutsEnabled = False
        Me.TextBoxCCW6thNOKCondition3.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW6thNOKCondition3.TabIndex = 192
        Me.TextBoxCCW6thNOKCondition3.Text = "0"
        Me.TextBoxCCW6thNOKCondition3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCCW6thNOKCondition2
        '
        Me.TextBoxCCW6thNOKCondition2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW6thNOKCondition2.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW6thNOKCondition2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW6thNOKCondition2.Location = New System.Drawing.Point(56, 125)
        Me.TextBoxCCW6thNOKCondition2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW6thNOKCondition2.MaxLength = 32
        Me.TextBoxCCW6thNOKCondition2.Name = "TextBoxCCW6thNOKCondition2"
        Me.TextBoxCCW6thNOKCondition2.ReadOnly = True
        Me.TextBoxCCW6thNOKCondition2.ShortcutsEnabled = False
        Me.TextBoxCCW6thNOKCondition2.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW6thNOKCondition2.TabIndex = 191
        Me.TextBoxCCW6thNOKCondition2.Text = "0"
        Me.TextBoxCCW6thNOKCondition2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCCW6thNOKCondition1
        '
        Me.TextBoxCCW6thNOKCondition1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW6thNOKCondition1.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW6thNOKCondition1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW6thNOKCondition1.Location = New System.Drawing.Point(56, 107)
        Me.TextBoxCCW6thNOKCondition1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW6thNOKCondition1.MaxLength = 32
        Me.TextBoxCCW6thNOKCondition1.Name = "TextBoxCCW6thNOKCondition1"
        Me.TextBoxCCW6thNOKCondition1.ReadOnly = True
        Me.TextBoxCCW6thNOKCondition1.ShortcutsEnabled = False
        Me.TextBoxCCW6thNOKCondition1.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW6thNOKCondition1.TabIndex = 190
        Me.TextBoxCCW6thNOKCondition1.Text = "0"
        Me.TextBoxCCW6thNOKCondition1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxREConditionUnit6th
        '
        Me.TextBoxREConditionUnit6th.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxREConditionUnit6th.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxREConditionUnit6th.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxREConditionUnit6th.Location = New System.Drawing.Point(56, 71)
        Me.TextBoxREConditionUnit6th.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxREConditionUnit6th.MaxLength = 32
        Me.TextBoxREConditionUnit6th.Name = "TextBoxREConditionUnit6th"
        Me.TextBoxREConditionUnit6th.ReadOnly = True
        Me.TextBoxREConditionUnit6th.ShortcutsEnabled = False
        Me.TextBoxREConditionUnit6th.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxREConditionUnit6th.TabIndex = 164
        Me.TextBoxREConditionUnit6th.Text = "0"
        Me.TextBoxREConditionUnit6th.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxRECondition6th
        '
        Me.TextBoxRECondition6th.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxRECondition6th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.TextBoxRECondition6th.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxRECondition6th.Location = New System.Drawing.Point(9, 71)
        Me.TextBoxRECondition6th.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxRECondition6th.MaxLength = 32
        Me.TextBoxRECondition6th.Name = "TextBoxRECondition6th"
        Me.TextBoxRECondition6th.ReadOnly = True
        Me.TextBoxRECondition6th.ShortcutsEnabled = False
        Me.TextBoxRECondition6th.Size = New System.Drawing.Size(50, 12)
        Me.TextBoxRECondition6th.TabIndex = 163
        Me.TextBoxRECondition6th.Text = "Clutch:"
        '
        'TextBoxRESpeed6th
        '
        Me.TextBoxRESpeed6th.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxRESpeed6th.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxRESpeed6th.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxRESpeed6th.Location = New System.Drawing.Point(56, 35)
        Me.TextBoxRESpeed6th.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxRESpeed6th.MaxLength = 32
        Me.TextBoxRESpeed6th.Name = "TextBoxRESpeed6th"
        Me.TextBoxRESpeed6th.ReadOnly = True
        Me.TextBoxRESpeed6th.ShortcutsEnabled = False
        Me.TextBoxRESpeed6th.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxRESpeed6th.TabIndex = 162
        Me.TextBoxRESpeed6th.Text = "0"
        Me.TextBoxRESpeed6th.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelCCWSpeed6th
        '
        Me.LabelCCWSpeed6th.AutoSize = True
        Me.LabelCCWSpeed6th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCWSpeed6th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCWSpeed6th.Location = New System.Drawing.Point(5, 20)
        Me.LabelCCWSpeed6th.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCWSpeed6th.Name = "LabelCCWSpeed6th"
        Me.LabelCCWSpeed6th.Size = New System.Drawing.Size(38, 12)
        Me.LabelCCWSpeed6th.TabIndex = 161
        Me.LabelCCWSpeed6th.Text = "Speed:"
        '
        'LabelCCWPhase6th
        '
        Me.LabelCCWPhase6th.AutoSize = True
        Me.LabelCCWPhase6th.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.LabelCCWPhase6th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCWPhase6th.Location = New System.Drawing.Point(35, 0)
        Me.LabelCCWPhase6th.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCWPhase6th.Name = "LabelCCWPhase6th"
        Me.LabelCCWPhase6th.Size = New System.Drawing.Size(83, 15)
        Me.LabelCCWPhase6th.TabIndex = 0
        Me.LabelCCWPhase6th.Text = "6th. phase"
        '
        'LabelCCWConditionUnit6th
        '
        Me.LabelCCWConditionUnit6th.AutoSize = True
        Me.LabelCCWConditionUnit6th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCWConditionUnit6th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCWConditionUnit6th.Location = New System.Drawing.Point(107, 72)
        Me.LabelCCWConditionUnit6th.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCWConditionUnit6th.Name = "LabelCCWConditionUnit6th"
        Me.LabelCCWConditionUnit6th.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCWConditionUnit6th.TabIndex = 69
        Me.LabelCCWConditionUnit6th.Text = "[]"
        '
        'GroupBoxRE5th
        '
        Me.GroupBoxRE5th.Controls.Add(Me.LabelCCW5thWaitConditionUnit)
        Me.GroupBoxRE5th.Controls.Add(Me.LabelCCW5thNOKConditionUnit6)
        Me.GroupBoxRE5th.Controls.Add(Me.LabelCCW5thWaitCondition)
        Me.GroupBoxRE5th.Controls.Add(Me.LabelCCW5thRadical)
        Me.GroupBoxRE5th.Controls.Add(Me.TextBoxCCW5thWaitCondition)
        Me.GroupBoxRE5th.Controls.Add(Me.LabelCCW5thNOKConditionUnit1)
        Me.GroupBoxRE5th.Controls.Add(Me.LabelCCWWaitCondition5th)
        Me.GroupBoxRE5th.Controls.Add(Me.LabelCCW5thNOKConditionUnit5)
        Me.GroupBoxRE5th.Controls.Add(Me.LabelCCWNOKCondition5th)
        Me.GroupBoxRE5th.Controls.Add(Me.LabelCCW5thNOKConditionUnit4)
        Me.GroupBoxRE5th.Controls.Add(Me.LabelCCW5thSpeed)
        Me.GroupBoxRE5th.Controls.Add(Me.LabelCCW5thNOKConditionUnit3)
        Me.GroupBoxRE5th.Controls.Add(Me.LabelCCW5thNOKCondition6)
        Me.GroupBoxRE5th.Controls.Add(Me.LabelCCW5thNOKConditionUnit2)
        Me.GroupBoxRE5th.Controls.Add(Me.LabelCCWOKCondition5th)
        Me.GroupBoxRE5th.Controls.Add(Me.LabelCCW5thNOKCondition5)
        Me.GroupBoxRE5th.Controls.Add(Me.LabelCCW5thNOKCondition4)
        Me.GroupBoxRE5th.Controls.Add(Me.LabelCCW5thNOKCondition3)
        Me.GroupBoxRE5th.Controls.Add(Me.LabelCCW5thNOKCondition2)
        Me.GroupBoxRE5th.Controls.Add(Me.LabelCCW5thNOKCondition1)
        Me.GroupBoxRE5th.Controls.Add(Me.TextBoxCCW5thNOKCondition6)
        Me.GroupBoxRE5th.Controls.Add(Me.TextBoxCCW5thNOKCondition5)
        Me.GroupBoxRE5th.Controls.Add(Me.TextBoxCCW5thNOKCondition4)
        Me.GroupBoxRE5th.Controls.Add(Me.TextBoxCCW5thNOKCondition3)
        Me.GroupBoxRE5th.Controls.Add(Me.TextBoxCCW5thNOKCondition2)
        Me.GroupBoxRE5th.Controls.Add(Me.TextBoxCCW5thNOKCondition1)
        Me.GroupBoxRE5th.Controls.Add(Me.TextBoxREConditionUnit5th)
        Me.GroupBoxRE5th.Controls.Add(Me.TextBoxRECondition5th)
        Me.GroupBoxRE5th.Controls.Add(Me.TextBoxRESpeed5th)
        Me.GroupBoxRE5th.Controls.Add(Me.LabelCCWSpeed5th)
        Me.GroupBoxRE5th.Controls.Add(Me.LabelCCWPhase5th)
        Me.GroupBoxRE5th.Controls.Add(Me.LabelCCWConditionUnit5th)
        Me.GroupBoxRE5th.Location = New System.Drawing.Point(605, 5)
        Me.GroupBoxRE5th.Name = "GroupBoxRE5th"
        Me.GroupBoxRE5th.Size = New System.Drawing.Size(150, 249)
        Me.GroupBoxRE5th.TabIndex = 164
        Me.GroupBoxRE5th.TabStop = False
        '
        'LabelCCW5thWaitConditionUnit
        '
        Me.LabelCCW5thWaitConditionUnit.AutoSize = True
        Me.LabelCCW5thWaitConditionUnit.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW5thWaitConditionUnit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW5thWaitConditionUnit.Location = New System.Drawing.Point(107, 232)
        Me.LabelCCW5thWaitConditionUnit.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW5thWaitConditionUnit.Name = "LabelCCW5thWaitConditionUnit"
        Me.LabelCCW5thWaitConditionUnit.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW5thWaitConditionUnit.TabIndex = 180
        Me.LabelCCW5thWaitConditionUnit.Text = "[]"
        '
        'LabelCCW5thNOKConditionUnit6
        '
        Me.LabelCCW5thNOKConditionUnit6.AutoSize = True
        Me.LabelCCW5thNOKConditionUnit6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW5thNOKConditionUnit6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW5thNOKConditionUnit6.Location = New System.Drawing.Point(107, 198)
        Me.LabelCCW5thNOKConditionUnit6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW5thNOKConditionUnit6.Name = "LabelCCW5thNOKConditionUnit6"
        Me.LabelCCW5thNOKConditionUnit6.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW5thNOKConditionUnit6.TabIndex = 178
        Me.LabelCCW5thNOKConditionUnit6.Text = "[]"
        '
        'LabelCCW5thWaitCondition
        '
        Me.LabelCCW5thWaitCondition.AutoSize = True
        Me.LabelCCW5thWaitCondition.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW5thWaitCondition.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW5thWaitCondition.Location = New System.Drawing.Point(9, 231)
        Me.LabelCCW5thWaitCondition.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW5thWaitCondition.Name = "LabelCCW5thWaitCondition"
        Me.LabelCCW5thWaitCondition.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW5thWaitCondition.TabIndex = 183
        Me.LabelCCW5thWaitCondition.Text = "Clutch:"
        '
        'LabelCCW5thRadical
        '
        Me.LabelCCW5thRadical.AutoSize = True
        Me.LabelCCW5thRadical.Font = New System.Drawing.Font("MS UI Gothic", 6.0!)
        Me.LabelCCW5thRadical.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW5thRadical.Location = New System.Drawing.Point(128, 34)
        Me.LabelCCW5thRadical.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW5thRadical.Name = "LabelCCW5thRadical"
        Me.LabelCCW5thRadical.Size = New System.Drawing.Size(13, 8)
        Me.LabelCCW5thRadical.TabIndex = 169
        Me.LabelCCW5thRadical.Text = "-1"
        '
        'TextBoxCCW5thWaitCondition
        '
        Me.TextBoxCCW5thWaitCondition.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW5thWaitCondition.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW5thWaitCondition.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW5thWaitCondition.Location = New System.Drawing.Point(56, 231)
    End Sub

End Class
