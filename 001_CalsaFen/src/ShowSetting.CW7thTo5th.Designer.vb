Partial Public Class ShowSetting
    Inherits System.Windows.Forms.Form

    'ノート: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'LabelCW7thNOKCondition1
        '
        Me.LabelCW7thNOKCondition1.AutoSize = True
        Me.LabelCW7thNOKCondition1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW7thNOKCondition1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW7thNOKCondition1.Location = New System.Drawing.Point(9, 107)
        Me.LabelCW7thNOKCondition1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW7thNOKCondition1.Name = "LabelCW7thNOKCondition1"
        Me.LabelCW7thNOKCondition1.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW7thNOKCondition1.TabIndex = 207
        Me.LabelCW7thNOKCondition1.Text = "Clutch:"
        '
        'TextBoxCW7thNOKCondition6
        '
        Me.TextBoxCW7thNOKCondition6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW7thNOKCondition6.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW7thNOKCondition6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW7thNOKCondition6.Location = New System.Drawing.Point(56, 197)
        Me.TextBoxCW7thNOKCondition6.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW7thNOKCondition6.MaxLength = 32
        Me.TextBoxCW7thNOKCondition6.Name = "TextBoxCW7thNOKCondition6"
        Me.TextBoxCW7thNOKCondition6.ReadOnly = True
        Me.TextBoxCW7thNOKCondition6.ShortcutsEnabled = False
        Me.TextBoxCW7thNOKCondition6.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW7thNOKCondition6.TabIndex = 206
        Me.TextBoxCW7thNOKCondition6.Text = "0"
        Me.TextBoxCW7thNOKCondition6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCW7thNOKCondition5
        '
        Me.TextBoxCW7thNOKCondition5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW7thNOKCondition5.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW7thNOKCondition5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW7thNOKCondition5.Location = New System.Drawing.Point(56, 179)
        Me.TextBoxCW7thNOKCondition5.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW7thNOKCondition5.MaxLength = 32
        Me.TextBoxCW7thNOKCondition5.Name = "TextBoxCW7thNOKCondition5"
        Me.TextBoxCW7thNOKCondition5.ReadOnly = True
        Me.TextBoxCW7thNOKCondition5.ShortcutsEnabled = False
        Me.TextBoxCW7thNOKCondition5.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW7thNOKCondition5.TabIndex = 205
        Me.TextBoxCW7thNOKCondition5.Text = "0"
        Me.TextBoxCW7thNOKCondition5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCW7thNOKCondition4
        '
        Me.TextBoxCW7thNOKCondition4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW7thNOKCondition4.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW7thNOKCondition4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW7thNOKCondition4.Location = New System.Drawing.Point(56, 161)
        Me.TextBoxCW7thNOKCondition4.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW7thNOKCondition4.MaxLength = 32
        Me.TextBoxCW7thNOKCondition4.Name = "TextBoxCW7thNOKCondition4"
        Me.TextBoxCW7thNOKCondition4.ReadOnly = True
        Me.TextBoxCW7thNOKCondition4.ShortcutsEnabled = False
        Me.TextBoxCW7thNOKCondition4.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW7thNOKCondition4.TabIndex = 204
        Me.TextBoxCW7thNOKCondition4.Text = "0"
        Me.TextBoxCW7thNOKCondition4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCW7thNOKCondition3
        '
        Me.TextBoxCW7thNOKCondition3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW7thNOKCondition3.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW7thNOKCondition3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW7thNOKCondition3.Location = New System.Drawing.Point(56, 143)
        Me.TextBoxCW7thNOKCondition3.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW7thNOKCondition3.MaxLength = 32
        Me.TextBoxCW7thNOKCondition3.Name = "TextBoxCW7thNOKCondition3"
        Me.TextBoxCW7thNOKCondition3.ReadOnly = True
        Me.TextBoxCW7thNOKCondition3.ShortcutsEnabled = False
        Me.TextBoxCW7thNOKCondition3.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW7thNOKCondition3.TabIndex = 203
        Me.TextBoxCW7thNOKCondition3.Text = "0"
        Me.TextBoxCW7thNOKCondition3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCW7thNOKCondition2
        '
        Me.TextBoxCW7thNOKCondition2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW7thNOKCondition2.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW7thNOKCondition2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW7thNOKCondition2.Location = New System.Drawing.Point(56, 125)
        Me.TextBoxCW7thNOKCondition2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW7thNOKCondition2.MaxLength = 32
        Me.TextBoxCW7thNOKCondition2.Name = "TextBoxCW7thNOKCondition2"
        Me.TextBoxCW7thNOKCondition2.ReadOnly = True
        Me.TextBoxCW7thNOKCondition2.ShortcutsEnabled = False
        Me.TextBoxCW7thNOKCondition2.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW7thNOKCondition2.TabIndex = 202
        Me.TextBoxCW7thNOKCondition2.Text = "0"
        Me.TextBoxCW7thNOKCondition2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCW7thNOKCondition1
        '
        Me.TextBoxCW7thNOKCondition1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW7thNOKCondition1.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW7thNOKCondition1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW7thNOKCondition1.Location = New System.Drawing.Point(56, 107)
        Me.TextBoxCW7thNOKCondition1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW7thNOKCondition1.MaxLength = 32
        Me.TextBoxCW7thNOKCondition1.Name = "TextBoxCW7thNOKCondition1"
        Me.TextBoxCW7thNOKCondition1.ReadOnly = True
        Me.TextBoxCW7thNOKCondition1.ShortcutsEnabled = False
        Me.TextBoxCW7thNOKCondition1.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW7thNOKCondition1.TabIndex = 201
        Me.TextBoxCW7thNOKCondition1.Text = "0"
        Me.TextBoxCW7thNOKCondition1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxFWConditionUnit7th
        '
        Me.TextBoxFWConditionUnit7th.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFWConditionUnit7th.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxFWConditionUnit7th.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxFWConditionUnit7th.Location = New System.Drawing.Point(56, 71)
        Me.TextBoxFWConditionUnit7th.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxFWConditionUnit7th.MaxLength = 32
        Me.TextBoxFWConditionUnit7th.Name = "TextBoxFWConditionUnit7th"
        Me.TextBoxFWConditionUnit7th.ReadOnly = True
        Me.TextBoxFWConditionUnit7th.ShortcutsEnabled = False
        Me.TextBoxFWConditionUnit7th.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxFWConditionUnit7th.TabIndex = 164
        Me.TextBoxFWConditionUnit7th.Text = "0"
        Me.TextBoxFWConditionUnit7th.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxFWCondition7th
        '
        Me.TextBoxFWCondition7th.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFWCondition7th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.TextBoxFWCondition7th.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxFWCondition7th.Location = New System.Drawing.Point(9, 71)
        Me.TextBoxFWCondition7th.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxFWCondition7th.MaxLength = 32
        Me.TextBoxFWCondition7th.Name = "TextBoxFWCondition7th"
        Me.TextBoxFWCondition7th.ReadOnly = True
        Me.TextBoxFWCondition7th.ShortcutsEnabled = False
        Me.TextBoxFWCondition7th.Size = New System.Drawing.Size(50, 12)
        Me.TextBoxFWCondition7th.TabIndex = 163
        Me.TextBoxFWCondition7th.Text = "Clutch:"
        '
        'TextBoxFWSpeed7th
        '
        Me.TextBoxFWSpeed7th.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFWSpeed7th.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxFWSpeed7th.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxFWSpeed7th.Location = New System.Drawing.Point(56, 35)
        Me.TextBoxFWSpeed7th.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxFWSpeed7th.MaxLength = 32
        Me.TextBoxFWSpeed7th.Name = "TextBoxFWSpeed7th"
        Me.TextBoxFWSpeed7th.ReadOnly = True
        Me.TextBoxFWSpeed7th.ShortcutsEnabled = False
        Me.TextBoxFWSpeed7th.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxFWSpeed7th.TabIndex = 162
        Me.TextBoxFWSpeed7th.Text = "0"
        Me.TextBoxFWSpeed7th.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelCWPhase7th
        '
        Me.LabelCWPhase7th.AutoSize = True
        Me.LabelCWPhase7th.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.LabelCWPhase7th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCWPhase7th.Location = New System.Drawing.Point(35, 0)
        Me.LabelCWPhase7th.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCWPhase7th.Name = "LabelCWPhase7th"
        Me.LabelCWPhase7th.Size = New System.Drawing.Size(83, 15)
        Me.LabelCWPhase7th.TabIndex = 0
        Me.LabelCWPhase7th.Text = "7th. phase"
        '
        'LabelCWConditionUnit7th
        '
        Me.LabelCWConditionUnit7th.AutoSize = True
        Me.LabelCWConditionUnit7th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCWConditionUnit7th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCWConditionUnit7th.Location = New System.Drawing.Point(107, 72)
        Me.LabelCWConditionUnit7th.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCWConditionUnit7th.Name = "LabelCWConditionUnit7th"
        Me.LabelCWConditionUnit7th.Size = New System.Drawing.Size(13, 12)
        Me.LabelCWConditionUnit7th.TabIndex = 69
        Me.LabelCWConditionUnit7th.Text = "[]"
        '
        'GroupBoxFW6th
        '
        Me.GroupBoxFW6th.Controls.Add(Me.LabelCW6thWaitConditionUnit)
        Me.GroupBoxFW6th.Controls.Add(Me.LabelCWSpeed6th)
        Me.GroupBoxFW6th.Controls.Add(Me.LabelCW6thWaitCondition)
        Me.GroupBoxFW6th.Controls.Add(Me.LabelCW6thNOKConditionUnit6)
        Me.GroupBoxFW6th.Controls.Add(Me.TextBoxCW6thWaitCondition)
        Me.GroupBoxFW6th.Controls.Add(Me.LabelCW6thRadical)
        Me.GroupBoxFW6th.Controls.Add(Me.LabelCWWaitCondition6th)
        Me.GroupBoxFW6th.Controls.Add(Me.LabelCW6thNOKConditionUnit1)
        Me.GroupBoxFW6th.Controls.Add(Me.LabelCW6thNOKConditionUnit5)
        Me.GroupBoxFW6th.Controls.Add(Me.LabelCWNOKCondition6th)
        Me.GroupBoxFW6th.Controls.Add(Me.LabelCW6thNOKConditionUnit4)
        Me.GroupBoxFW6th.Controls.Add(Me.LabelCW6thSpeed)
        Me.GroupBoxFW6th.Controls.Add(Me.LabelCW6thNOKConditionUnit3)
        Me.GroupBoxFW6th.Controls.Add(Me.LabelCWOKCondition6th)
        Me.GroupBoxFW6th.Controls.Add(Me.LabelCW6thNOKConditionUnit2)
        Me.GroupBoxFW6th.Controls.Add(Me.LabelCW6thNOKCondition6)
        Me.GroupBoxFW6th.Controls.Add(Me.LabelCW6thNOKCondition5)
        Me.GroupBoxFW6th.Controls.Add(Me.LabelCW6thNOKCondition4)
        Me.GroupBoxFW6th.Controls.Add(Me.LabelCW6thNOKCondition3)
        Me.GroupBoxFW6th.Controls.Add(Me.LabelCW6thNOKCondition2)
        Me.GroupBoxFW6th.Controls.Add(Me.LabelCW6thNOKCondition1)
        Me.GroupBoxFW6th.Controls.Add(Me.TextBoxCW6thNOKCondition6)
        Me.GroupBoxFW6th.Controls.Add(Me.TextBoxCW6thNOKCondition5)
        Me.GroupBoxFW6th.Controls.Add(Me.TextBoxCW6thNOKCondition4)
        Me.GroupBoxFW6th.Controls.Add(Me.TextBoxCW6thNOKCondition3)
        Me.GroupBoxFW6th.Controls.Add(Me.TextBoxCW6thNOKCondition2)
        Me.GroupBoxFW6th.Controls.Add(Me.TextBoxCW6thNOKCondition1)
        Me.GroupBoxFW6th.Controls.Add(Me.TextBoxFWConditionUnit6th)
        Me.GroupBoxFW6th.Controls.Add(Me.TextBoxFWCondition6th)
        Me.GroupBoxFW6th.Controls.Add(Me.TextBoxFWSpeed6th)
        Me.GroupBoxFW6th.Controls.Add(Me.LabelCWPhase6th)
        Me.GroupBoxFW6th.Controls.Add(Me.LabelCWConditionUnit6th)
        Me.GroupBoxFW6th.Location = New System.Drawing.Point(753, 5)
        Me.GroupBoxFW6th.Name = "GroupBoxFW6th"
        Me.GroupBoxFW6th.Size = New System.Drawing.Size(150, 249)
        Me.GroupBoxFW6th.TabIndex = 158
        Me.GroupBoxFW6th.TabStop = False
        '
        'LabelCW6thWaitConditionUnit
        '
        Me.LabelCW6thWaitConditionUnit.AutoSize = True
        Me.LabelCW6thWaitConditionUnit.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW6thWaitConditionUnit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW6thWaitConditionUnit.Location = New System.Drawing.Point(107, 232)
        Me.LabelCW6thWaitConditionUnit.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW6thWaitConditionUnit.Name = "LabelCW6thWaitConditionUnit"
        Me.LabelCW6thWaitConditionUnit.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW6thWaitConditionUnit.TabIndex = 180
        Me.LabelCW6thWaitConditionUnit.Text = "[]"
        '
        'LabelCWSpeed6th
        '
        Me.LabelCWSpeed6th.AutoSize = True
        Me.LabelCWSpeed6th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCWSpeed6th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCWSpeed6th.Location = New System.Drawing.Point(5, 20)
        Me.LabelCWSpeed6th.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCWSpeed6th.Name = "LabelCWSpeed6th"
        Me.LabelCWSpeed6th.Size = New System.Drawing.Size(38, 12)
        Me.LabelCWSpeed6th.TabIndex = 161
        Me.LabelCWSpeed6th.Text = "Speed:"
        '
        'LabelCW6thWaitCondition
        '
        Me.LabelCW6thWaitCondition.AutoSize = True
        Me.LabelCW6thWaitCondition.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW6thWaitCondition.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW6thWaitCondition.Location = New System.Drawing.Point(9, 231)
        Me.LabelCW6thWaitCondition.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW6thWaitCondition.Name = "LabelCW6thWaitCondition"
        Me.LabelCW6thWaitCondition.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW6thWaitCondition.TabIndex = 183
        Me.LabelCW6thWaitCondition.Text = "Clutch:"
        '
        'LabelCW6thNOKConditionUnit6
        '
        Me.LabelCW6thNOKConditionUnit6.AutoSize = True
        Me.LabelCW6thNOKConditionUnit6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW6thNOKConditionUnit6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW6thNOKConditionUnit6.Location = New System.Drawing.Point(107, 198)
        Me.LabelCW6thNOKConditionUnit6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW6thNOKConditionUnit6.Name = "LabelCW6thNOKConditionUnit6"
        Me.LabelCW6thNOKConditionUnit6.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW6thNOKConditionUnit6.TabIndex = 171
        Me.LabelCW6thNOKConditionUnit6.Text = "[]"
        '
        'TextBoxCW6thWaitCondition
        '
        Me.TextBoxCW6thWaitCondition.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW6thWaitCondition.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW6thWaitCondition.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW6thWaitCondition.Location = New System.Drawing.Point(56, 231)
        Me.TextBoxCW6thWaitCondition.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW6thWaitCondition.MaxLength = 32
        Me.TextBoxCW6thWaitCondition.Name = "TextBoxCW6thWaitCondition"
        Me.TextBoxCW6thWaitCondition.ReadOnly = True
        Me.TextBoxCW6thWaitCondition.ShortcutsEnabled = False
        Me.TextBoxCW6thWaitCondition.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW6thWaitCondition.TabIndex = 181
        Me.TextBoxCW6thWaitCondition.Text = "0"
        Me.TextBoxCW6thWaitCondition.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelCW6thRadical
        '
        Me.LabelCW6thRadical.AutoSize = True
        Me.LabelCW6thRadical.Font = New System.Drawing.Font("MS UI Gothic", 6.0!)
        Me.LabelCW6thRadical.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW6thRadical.Location = New System.Drawing.Point(128, 34)
        Me.LabelCW6thRadical.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW6thRadical.Name = "LabelCW6thRadical"
        Me.LabelCW6thRadical.Size = New System.Drawing.Size(13, 8)
        Me.LabelCW6thRadical.TabIndex = 162
        Me.LabelCW6thRadical.Text = "-1"
        '
        'LabelCWWaitCondition6th
        '
        Me.LabelCWWaitCondition6th.AutoSize = True
        Me.LabelCWWaitCondition6th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCWWaitCondition6th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCWWaitCondition6th.Location = New System.Drawing.Point(5, 215)
        Me.LabelCWWaitCondition6th.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCWWaitCondition6th.Name = "LabelCWWaitCondition6th"
        Me.LabelCWWaitCondition6th.Size = New System.Drawing.Size(95, 12)
        Me.LabelCWWaitCondition6th.TabIndex = 182
        Me.LabelCWWaitCondition6th.Text = "[ Wait Condition ]"
        '
        'LabelCW6thNOKConditionUnit1
        '
        Me.LabelCW6thNOKConditionUnit1.AutoSize = True
        Me.LabelCW6thNOKConditionUnit1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW6thNOKConditionUnit1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW6thNOKConditionUnit1.Location = New System.Drawing.Point(107, 108)
        Me.LabelCW6thNOKConditionUnit1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW6thNOKConditionUnit1.Name = "LabelCW6thNOKConditionUnit1"
        Me.LabelCW6thNOKConditionUnit1.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW6thNOKConditionUnit1.TabIndex = 166
        Me.LabelCW6thNOKConditionUnit1.Text = "[]"
        '
        'LabelCW6thNOKConditionUnit5
        '
        Me.LabelCW6thNOKConditionUnit5.AutoSize = True
        Me.LabelCW6thNOKConditionUnit5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW6thNOKConditionUnit5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW6thNOKConditionUnit5.Location = New System.Drawing.Point(107, 180)
        Me.LabelCW6thNOKConditionUnit5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW6thNOKConditionUnit5.Name = "LabelCW6thNOKConditionUnit5"
        Me.LabelCW6thNOKConditionUnit5.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW6thNOKConditionUnit5.TabIndex = 170
        Me.LabelCW6thNOKConditionUnit5.Text = "[]"
        '
        'LabelCWNOKCondition6th
        '
        Me.LabelCWNOKCondition6th.AutoSize = True
        Me.LabelCWNOKCondition6th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCWNOKCondition6th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCWNOKCondition6th.Location = New System.Drawing.Point(5, 89)
        Me.LabelCWNOKCondition6th.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCWNOKCondition6th.Name = "LabelCWNOKCondition6th"
        Me.LabelCWNOKCondition6th.Size = New System.Drawing.Size(96, 12)
        Me.LabelCWNOKCondition6th.TabIndex = 215
        Me.LabelCWNOKCondition6th.Text = "[ NOK Condition ]"
        '
        'LabelCW6thNOKConditionUnit4
        '
        Me.LabelCW6thNOKConditionUnit4.AutoSize = True
        Me.LabelCW6thNOKConditionUnit4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW6thNOKConditionUnit4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW6thNOKConditionUnit4.Location = New System.Drawing.Point(107, 162)
        Me.LabelCW6thNOKConditionUnit4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW6thNOKConditionUnit4.Name = "LabelCW6thNOKConditionUnit4"
        Me.LabelCW6thNOKConditionUnit4.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW6thNOKConditionUnit4.TabIndex = 169
        Me.LabelCW6thNOKConditionUnit4.Text = "[]"
        '
        'LabelCW6thSpeed
        '
        Me.LabelCW6thSpeed.AutoSize = True
        Me.LabelCW6thSpeed.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW6thSpeed.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW6thSpeed.Location = New System.Drawing.Point(107, 36)
        Me.LabelCW6thSpeed.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW6thSpeed.Name = "LabelCW6thSpeed"
        Me.LabelCW6thSpeed.Size = New System.Drawing.Size(35, 12)
        Me.LabelCW6thSpeed.TabIndex = 163
        Me.LabelCW6thSpeed.Text = "min   "
        '
        'LabelCW6thNOKConditionUnit3
        '
        Me.LabelCW6thNOKConditionUnit3.AutoSize = True
        Me.LabelCW6thNOKConditionUnit3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW6thNOKConditionUnit3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW6thNOKConditionUnit3.Location = New System.Drawing.Point(107, 144)
        Me.LabelCW6thNOKConditionUnit3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW6thNOKConditionUnit3.Name = "LabelCW6thNOKConditionUnit3"
        Me.LabelCW6thNOKConditionUnit3.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW6thNOKConditionUnit3.TabIndex = 168
        Me.LabelCW6thNOKConditionUnit3.Text = "[]"
        '
        'LabelCWOKCondition6th
        '
        Me.LabelCWOKCondition6th.AutoSize = True
        Me.LabelCWOKCondition6th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCWOKCondition6th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCWOKCondition6th.Location = New System.Drawing.Point(5, 53)
        Me.LabelCWOKCondition6th.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCWOKCondition6th.Name = "LabelCWOKCondition6th"
        Me.LabelCWOKCondition6th.Size = New System.Drawing.Size(88, 12)
        Me.LabelCWOKCondition6th.TabIndex = 183
        Me.LabelCWOKCondition6th.Text = "[ OK Condition ]"
        '
        'LabelCW6thNOKConditionUnit2
        '
        Me.LabelCW6thNOKConditionUnit2.AutoSize = True
        Me.LabelCW6thNOKConditionUnit2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW6thNOKConditionUnit2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW6thNOKConditionUnit2.Location = New System.Drawing.Point(107, 126)
        Me.LabelCW6thNOKConditionUnit2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW6thNOKConditionUnit2.Name = "LabelCW6thNOKConditionUnit2"
        Me.LabelCW6thNOKConditionUnit2.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW6thNOKConditionUnit2.TabIndex = 167
        Me.LabelCW6thNOKConditionUnit2.Text = "[]"
        '
        'LabelCW6thNOKCondition6
        '
        Me.LabelCW6thNOKCondition6.AutoSize = True
        Me.LabelCW6thNOKCondition6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW6thNOKCondition6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW6thNOKCondition6.Location = New System.Drawing.Point(9, 197)
        Me.LabelCW6thNOKCondition6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW6thNOKCondition6.Name = "LabelCW6thNOKCondition6"
        Me.LabelCW6thNOKCondition6.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW6thNOKCondition6.TabIndex = 212
        Me.LabelCW6thNOKCondition6.Text = "Clutch:"
        '
        'LabelCW6thNOKCondition5
        '
        Me.LabelCW6thNOKCondition5.AutoSize = True
        Me.LabelCW6thNOKCondition5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW6thNOKCondition5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW6thNOKCondition5.Location = New System.Drawing.Point(9, 179)
        Me.LabelCW6thNOKCondition5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW6thNOKCondition5.Name = "LabelCW6thNOKCondition5"
        Me.LabelCW6thNOKCondition5.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW6thNOKCondition5.TabIndex = 211
        Me.LabelCW6thNOKCondition5.Text = "Clutch:"
        '
        'LabelCW6thNOKCondition4
        '
        Me.LabelCW6thNOKCondition4.AutoSize = True
        Me.LabelCW6thNOKCondition4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW6thNOKCondition4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW6thNOKCondition4.Location = New System.Drawing.Point(9, 161)
        Me.LabelCW6thNOKCondition4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW6thNOKCondition4.Name = "LabelCW6thNOKCondition4"
        Me.LabelCW6thNOKCondition4.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW6thNOKCondition4.TabIndex = 210
        Me.LabelCW6thNOKCondition4.Text = "Clutch:"
        '
        'LabelCW6thNOKCondition3
        '
        Me.LabelCW6thNOKCondition3.AutoSize = True
        Me.LabelCW6thNOKCondition3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW6thNOKCondition3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW6thNOKCondition3.Location = New System.Drawing.Point(9, 143)
        Me.LabelCW6thNOKCondition3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW6thNOKCondition3.Name = "LabelCW6thNOKCondition3"
        Me.LabelCW6thNOKCondition3.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW6thNOKCondition3.TabIndex = 209
        Me.LabelCW6thNOKCondition3.Text = "Clutch:"
        '
        'LabelCW6thNOKCondition2
        '
        Me.LabelCW6thNOKCondition2.AutoSize = True
        Me.LabelCW6thNOKCondition2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW6thNOKCondition2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW6thNOKCondition2.Location = New System.Drawing.Point(9, 125)
        Me.LabelCW6thNOKCondition2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW6thNOKCondition2.Name = "LabelCW6thNOKCondition2"
        Me.LabelCW6thNOKCondition2.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW6thNOKCondition2.TabIndex = 208
        Me.LabelCW6thNOKCondition2.Text = "Clutch:"
        '
        'LabelCW6thNOKCondition1
        '
        Me.LabelCW6thNOKCondition1.AutoSize = True
        Me.LabelCW6thNOKCondition1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW6thNOKCondition1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW6thNOKCondition1.Location = New System.Drawing.Point(9, 107)
        Me.LabelCW6thNOKCondition1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW6thNOKCondition1.Name = "LabelCW6thNOKCondition1"
        Me.LabelCW6thNOKCondition1.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW6thNOKCondition1.TabIndex = 207
        Me.LabelCW6thNOKCondition1.Text = "Clutch:"
        '
        'TextBoxCW6thNOKCondition6
        '
        Me.TextBoxCW6thNOKCondition6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW6thNOKCondition6.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW6thNOKCondition6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW6thNOKCondition6.Location = New System.Drawing.Point(56, 197)
        Me.TextBoxCW6thNOKCondition6.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW6thNOKCondition6.MaxLength = 32
        Me.TextBoxCW6thNOKCondition6.Name = "TextBoxCW6thNOKCondition6"
        Me.TextBoxCW6thNOKCondition6.ReadOnly = True
        Me.TextBoxCW6thNOKCondition6.ShortcutsEnabled = False
        Me.TextBoxCW6thNOKCondition6.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW6thNOKCondition6.TabIndex = 206
        Me.TextBoxCW6thNOKCondition6.Text = "0"
        Me.TextBoxCW6thNOKCondition6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCW6thNOKCondition5
        '
        Me.TextBoxCW6thNOKCondition5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW6thNOKCondition5.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW6thNOKCondition5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW6thNOKCondition5.Location = New System.Drawing.Point(56, 179)
        Me.TextBoxCW6thNOKCondition5.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW6thNOKCondition5.MaxLength = 32
        Me.TextBoxCW6thNOKCondition5.Name = "TextBoxCW6thNOKCondition5"
        Me.TextBoxCW6thNOKCondition5.ReadOnly = True
        Me.TextBoxCW6thNOKCondition5.ShortcutsEnabled = False
        Me.TextBoxCW6thNOKCondition5.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW6thNOKCondition5.TabIndex = 205
        Me.TextBoxCW6thNOKCondition5.Text = "0"
        Me.TextBoxCW6thNOKCondition5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCW6thNOKCondition4
        '
        Me.TextBoxCW6thNOKCondition4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW6thNOKCondition4.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW6thNOKCondition4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW6thNOKCondition4.Location = New System.Drawing.Point(56, 161)
        Me.TextBoxCW6thNOKCondition4.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW6thNOKCondition4.MaxLength = 32
        Me.TextBoxCW6thNOKCondition4.Name = "TextBoxCW6thNOKCondition4"
        Me.TextBoxCW6thNOKCondition4.ReadOnly = True
        Me.TextBoxCW6thNOKCondition4.ShortcutsEnabled = False
        Me.TextBoxCW6thNOKCondition4.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW6thNOKCondition4.TabIndex = 204
        Me.TextBoxCW6thNOKCondition4.Text = "0"
        Me.TextBoxCW6thNOKCondition4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCW6thNOKCondition3
        '
        Me.TextBoxCW6thNOKCondition3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW6thNOKCondition3.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW6thNOKCondition3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW6thNOKCondition3.Location = New System.Drawing.Point(56, 143)
        Me.TextBoxCW6thNOKCondition3.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW6thNOKCondition3.MaxLength = 32
        Me.TextBoxCW6thNOKCondition3.Name = "TextBoxCW6thNOKCondition3"
        Me.TextBoxCW6thNOKCondition3.ReadOnly = True
        Me.TextBoxCW6thNOKCondition3.ShortcutsEnabled = False
        Me.TextBoxCW6thNOKCondition3.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW6thNOKCondition3.TabIndex = 203
        Me.TextBoxCW6thNOKCondition3.Text = "0"
        Me.TextBoxCW6thNOKCondition3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCW6thNOKCondition2
        '
        Me.TextBoxCW6thNOKCondition2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW6thNOKCondition2.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW6thNOKCondition2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW6thNOKCondition2.Location = New System.Drawing.Point(56, 125)
        Me.TextBoxCW6thNOKCondition2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW6thNOKCondition2.MaxLength = 32
        Me.TextBoxCW6thNOKCondition2.Name = "TextBoxCW6thNOKCondition2"
        Me.TextBoxCW6thNOKCondition2.ReadOnly = True
        Me.TextBoxCW6thNOKCondition2.ShortcutsEnabled = False
        Me.TextBoxCW6thNOKCondition2.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW6thNOKCondition2.TabIndex = 202
        Me.TextBoxCW6thNOKCondition2.Text = "0"
        Me.TextBoxCW6thNOKCondition2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCW6thNOKCondition1
        '
        Me.TextBoxCW6thNOKCondition1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW6thNOKCondition1.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW6thNOKCondition1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW6thNOKCondition1.Location = New System.Drawing.Point(56, 107)
        Me.TextBoxCW6thNOKCondition1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW6thNOKCondition1.MaxLength = 32
        Me.TextBoxCW6thNOKCondition1.Name = "TextBoxCW6thNOKCondition1"
        Me.TextBoxCW6thNOKCondition1.ReadOnly = True
        Me.TextBoxCW6thNOKCondition1.ShortcutsEnabled = False
        Me.TextBoxCW6thNOKCondition1.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW6thNOKCondition1.TabIndex = 201
        Me.TextBoxCW6thNOKCondition1.Text = "0"
        Me.TextBoxCW6thNOKCondition1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxFWConditionUnit6th
        '
        Me.TextBoxFWConditionUnit6th.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFWConditionUnit6th.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxFWConditionUnit6th.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxFWConditionUnit6th.Location = New System.Drawing.Point(56, 71)
        Me.TextBoxFWConditionUnit6th.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxFWConditionUnit6th.MaxLength = 32
        Me.TextBoxFWConditionUnit6th.Name = "TextBoxFWConditionUnit6th"
        Me.TextBoxFWConditionUnit6th.ReadOnly = True
        Me.TextBoxFWConditionUnit6th.ShortcutsEnabled = False
        Me.TextBoxFWConditionUnit6th.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxFWConditionUnit6th.TabIndex = 164
        Me.TextBoxFWConditionUnit6th.Text = "0"
        Me.TextBoxFWConditionUnit6th.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxFWCondition6th
        '
        Me.TextBoxFWCondition6th.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFWCondition6th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.TextBoxFWCondition6th.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxFWCondition6th.Location = New System.Drawing.Point(9, 71)
        Me.TextBoxFWCondition6th.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxFWCondition6th.MaxLength = 32
        Me.TextBoxFWCondition6th.Name = "TextBoxFWCondition6th"
        Me.TextBoxFWCondition6th.ReadOnly = True
        Me.TextBoxFWCondition6th.ShortcutsEnabled = False
        Me.TextBoxFWCondition6th.Size = New System.Drawing.Size(50, 12)
        Me.TextBoxFWCondition6th.TabIndex = 163
        Me.TextBoxFWCondition6th.Text = "Clutch:"
        '
        'TextBoxFWSpeed6th
        '
        Me.TextBoxFWSpeed6th.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFWSpeed6th.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxFWSpeed6th.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxFWSpeed6th.Location = New System.Drawing.Point(56, 35)
        Me.TextBoxFWSpeed6th.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxFWSpeed6th.MaxLength = 32
        Me.TextBoxFWSpeed6th.Name = "TextBoxFWSpeed6th"
        Me.TextBoxFWSpeed6th.ReadOnly = True
        Me.TextBoxFWSpeed6th.ShortcutsEnabled = False
        Me.TextBoxFWSpeed6th.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxFWSpeed6th.TabIndex = 162
        Me.TextBoxFWSpeed6th.Text = "0"
        Me.TextBoxFWSpeed6th.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelCWPhase6th
        '
        Me.LabelCWPhase6th.AutoSize = True
        Me.LabelCWPhase6th.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.LabelCWPhase6th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCWPhase6th.Location = New System.Drawing.Point(35, 0)
        Me.LabelCWPhase6th.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCWPhase6th.Name = "LabelCWPhase6th"
        Me.LabelCWPhase6th.Size = New System.Drawing.Size(83, 15)
        Me.LabelCWPhase6th.TabIndex = 0
        Me.LabelCWPhase6th.Text = "6th. phase"
        '
        'LabelCWConditionUnit6th
        '
        Me.LabelCWConditionUnit6th.AutoSize = True
        Me.LabelCWConditionUnit6th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCWConditionUnit6th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCWConditionUnit6th.Location = New System.Drawing.Point(107, 72)
        Me.LabelCWConditionUnit6th.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCWConditionUnit6th.Name = "LabelCWConditionUnit6th"
        Me.LabelCWConditionUnit6th.Size = New System.Drawing.Size(13, 12)
        Me.LabelCWConditionUnit6th.TabIndex = 69
        Me.LabelCWConditionUnit6th.Text = "[]"
        '
        'GroupBoxFW5th
        '
        Me.GroupBoxFW5th.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBoxFW5th.Controls.Add(Me.LabelCW5thWaitConditionUnit)
        Me.GroupBoxFW5th.Controls.Add(Me.LabelCWSpeed5th)
        Me.GroupBoxFW5th.Controls.Add(Me.LabelCW5thWaitCondition)
        Me.GroupBoxFW5th.Controls.Add(Me.LabelCW5thNOKConditionUnit6)
        Me.GroupBoxFW5th.Controls.Add(Me.TextBoxCW5thWaitCondition)
        Me.GroupBoxFW5th.Controls.Add(Me.LabelCW5thRadical)
        Me.GroupBoxFW5th.Controls.Add(Me.LabelCWWaitCondition5th)
        Me.GroupBoxFW5th.Controls.Add(Me.LabelCW5thNOKConditionUnit1)
        Me.GroupBoxFW5th.Controls.Add(Me.LabelCW5thNOKConditionUnit5)
        Me.GroupBoxFW5th.Controls.Add(Me.LabelCWNOKCondition5th)
        Me.GroupBoxFW5th.Controls.Add(Me.LabelCW5thNOKConditionUnit4)
        Me.GroupBoxFW5th.Controls.Add(Me.LabelCW5thSpeed)
        Me.GroupBoxFW5th.Controls.Add(Me.LabelCW5thNOKConditionUnit3)
        Me.GroupBoxFW5th.Controls.Add(Me.LabelCW5thNOKCondition6)
        Me.GroupBoxFW5th.Controls.Add(Me.LabelCW5thNOKConditionUnit2)
        Me.GroupBoxFW5th.Controls.Add(Me.LabelCWOKCondition5th)
        Me.GroupBoxFW5th.Controls.Add(Me.LabelCW5thNOKCondition5)
        Me.GroupBoxFW5th.Controls.Add(Me.LabelCW5thNOKCondition4)
        Me.GroupBoxFW5th.Controls.Add(Me.LabelCW5thNOKCondition3)
        Me.GroupBoxFW5th.Controls.Add(Me.LabelCW5thNOKCondition2)
        Me.GroupBoxFW5th.Controls.Add(Me.LabelCW5thNOKCondition1)
        Me.GroupBoxFW5th.Controls.Add(Me.TextBoxCW5thNOKCondition6)
        Me.GroupBoxFW5th.Controls.Add(Me.TextBoxCW5thNOKCondition5)
        Me.GroupBoxFW5th.Controls.Add(Me.TextBoxCW5thNOKCondition4)
        Me.GroupBoxFW5th.Controls.Add(Me.TextBoxCW5thNOKCondition3)
        Me.GroupBoxFW5th.Controls.Add(Me.TextBoxCW5thNOKCondition2)
        Me.GroupBoxFW5th.Controls.Add(Me.TextBoxCW5thNOKCondition1)
        Me.GroupBoxFW5th.Controls.Add(Me.TextBoxFWConditionUnit5th)
        Me.GroupBoxFW5th.Controls.Add(Me.TextBoxFWCondition5th)
        Me.GroupBoxFW5th.Controls.Add(Me.TextBoxFWSpeed5th)
        Me.GroupBoxFW5th.Controls.Add(Me.LabelCWPhase5th)
        Me.GroupBoxFW5th.Controls.Add(Me.LabelCWConditionUnit5th)
        Me.GroupBoxFW5th.Location = New System.Drawing.Point(605, 5)
        Me.GroupBoxFW5th.Name = "GroupBoxFW5th"
        Me.GroupBoxFW5th.Size = New System.Drawing.Size(150, 249)
        Me.GroupBoxFW5th.TabIndex = 157
        Me.GroupBoxFW5th.TabStop = False
        '
        'LabelCW5thWaitConditionUnit
        '
        Me.LabelCW5thWaitConditionUnit.AutoSize = True
        Me.LabelCW5thWaitConditionUnit.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW5thWaitConditionUnit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW5thWaitConditionUnit.Location = New System.Drawing.Point(107, 232)
        Me.LabelCW5thWaitConditionUnit.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW5thWaitConditionUnit.Name = "LabelCW5thWaitConditionUnit"
        Me.LabelCW5thWaitConditionUnit.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW5thWaitConditionUnit.TabIndex = 180
        Me.LabelCW5thWaitConditionUnit.Text = "[]"
        '
        'LabelCWSpeed5th
        '
        Me.LabelCWSpeed5th.AutoSize = True
        Me.LabelCWSpeed5th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCWSpeed5th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCWSpeed5th.Location = New System.Drawing.Point(5, 20)
        Me.LabelCWSpeed5th.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCWSpeed5th.Name = "LabelCWSpeed5th"
        Me.LabelCWSpeed5th.Size = New System.Drawing.Size(38, 12)
        Me.LabelCWSpeed5th.TabIndex = 161
        Me.LabelCWSpeed5th.Text = "Speed:"
        '
        'LabelCW5thWaitCondition
        '
        Me.LabelCW5thWaitCondition.AutoSize = True
        Me.LabelCW5thWaitCondition.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW5thWaitCondition.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW5thWaitCondition.Location = New System.Drawing.Point(9, 231)
        Me.LabelCW5thWaitCondition.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW5thWaitCondition.Name = "LabelCW5thWaitCondition"
        Me.LabelCW5thWaitCondition.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW5thWaitCondition.TabIndex = 183
        Me.LabelCW5thWaitCondition.Text = "Clutch:"
        '
        'LabelCW5thNOKConditionUnit6
        '
        Me.LabelCW5thNOKConditionUnit6.AutoSize = True
        Me.LabelCW5thNOKConditionUnit6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW5thNOKConditionUnit6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW5thNOKConditionUnit6.Location = New System.Drawing.Point(107, 198)
        Me.LabelCW5thNOKConditionUnit6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW5thNOKConditionUnit6.Name = "LabelCW5thNOKConditionUnit6"
        Me.LabelCW5thNOKConditionUnit6.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW5thNOKConditionUnit6.TabIndex = 171
        Me.LabelCW5thNOKConditionUnit6.Text = "[]"
        '
        'TextBoxCW5thWaitCondition
        '
        Me.TextBoxCW5thWaitCondition.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW5thWaitCondition.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW5thWaitCondition.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW5thWaitCondition.Location = New System.Drawing.Point(56, 231)
        Me.TextBoxCW5thWaitCondition.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW5thWaitCondition.MaxLength = 32
        Me.TextBoxCW5thWaitCondition.Name = "TextBoxCW5thWaitCondition"
        Me.TextBoxCW5thWaitCondition.ReadOnly = True
        Me.TextBoxCW5thWaitCondition.ShortcutsEnabled = False
        Me.TextBoxCW5thWaitCondition.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW5thWaitCondition.TabIndex = 181
        Me.TextBoxCW5thWaitCondition.Text = "0"
        Me.TextBoxCW5thWaitCondition.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelCW5thRadical
        '
        Me.LabelCW5thRadical.AutoSize = True
        Me.LabelCW5thRadical.Font = New System.Drawing.Font("MS UI Gothic", 6.0!)
        Me.LabelCW5thRadical.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW5thRadical.Location = New System.Drawing.Point(128, 34)
        Me.LabelCW5thRadical.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW5thRadical.Name = "LabelCW5thRadical"
        Me.LabelCW5thRadical.Size = New System.Drawing.Size(13, 8)
        Me.LabelCW5thRadical.TabIndex = 162
        Me.LabelCW5thRadical.Text = "-1"
        '
        'LabelCWWaitCondition5th
        '
        Me.LabelCWWaitCondition5th.AutoSize = True
        Me.LabelCWWaitCondition5th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCWWaitCondition5th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCWWaitCondition5th.Location = New System.Drawing.Point(5, 215)
        Me.LabelCWWaitCondition5th.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCWWaitCondition5th.Name = "LabelCWWaitCondition5th"
        Me.LabelCWWaitCondition5th.Size = New System.Drawing.Size(95, 12)
        Me.LabelCWWaitCondition5th.TabIndex = 182
        Me.LabelCWWaitCondition5th.Text = "[ Wait Condition ]"
        '
        'LabelCW5thNOKConditionUnit1
        '
        Me.LabelCW5thNOKConditionUnit1.AutoSize = True
        Me.LabelCW5thNOKConditionUnit1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW5thNOKConditionUnit1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW5thNOKConditionUnit1.Location = New System.Drawing.Point(107, 108)
        Me.LabelCW5thNOKConditionUnit1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW5thNOKConditionUnit1.Name = "LabelCW5thNOKConditionUnit1"
        Me.LabelCW5thNOKConditionUnit1.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW5thNOKConditionUnit1.TabIndex = 166
        Me.LabelCW5thNOKConditionUnit1.Text = "[]"
        '
        'LabelCW5thNOKConditionUnit5
        '
        Me.LabelCW5thNOKConditionUnit5.AutoSize = True
        Me.LabelCW5thNOKConditionUnit5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW5thNOKConditionUnit5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW5thNOKConditionUnit5.Location = New System.Drawing.Point(107, 180)
        Me.LabelCW5thNOKConditionUnit5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW5thNOKConditionUnit5.Name = "LabelCW5thNOKConditionUnit5"
        Me.LabelCW5thNOKConditionUnit5.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW5thNOKConditionUnit5.TabIndex = 170
        Me.LabelCW5thNOKConditionUnit5.Text = "[]"
        '
        'LabelCWNOKCondition5th
        '
        Me.LabelCWNOKCondition5th.AutoSize = True
        Me.LabelCWNOKCondition5th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCWNOKCondition5th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCWNOKCondition5th.Location = New System.Drawing.Point(5, 89)
        Me.LabelCWNOKCondition5th.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCWNOKCondition5th.Name = "LabelCWNOKCondition5th"
    End Sub
End Class
