Partial Public Class ShowSetting
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        '
        'LabelCCWSpeed4th
        '
        Me.LabelCCWSpeed4th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCWSpeed4th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCWSpeed4th.Location = New System.Drawing.Point(5, 20)
        Me.LabelCCWSpeed4th.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCWSpeed4th.Name = "LabelCCWSpeed4th"
        Me.LabelCCWSpeed4th.Size = New System.Drawing.Size(38, 12)
        Me.LabelCCWSpeed4th.TabIndex = 161
        Me.LabelCCWSpeed4th.Text = "Speed:"
        '
        'LabelCCWPhase4th
        '
        Me.LabelCCWPhase4th.AutoSize = True
        Me.LabelCCWPhase4th.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.LabelCCWPhase4th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCWPhase4th.Location = New System.Drawing.Point(35, 0)
        Me.LabelCCWPhase4th.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCWPhase4th.Name = "LabelCCWPhase4th"
        Me.LabelCCWPhase4th.Size = New System.Drawing.Size(83, 15)
        Me.LabelCCWPhase4th.TabIndex = 0
        Me.LabelCCWPhase4th.Text = "4th. phase"
        '
        'LabelCCWConditionUnit4th
        '
        Me.LabelCCWConditionUnit4th.AutoSize = True
        Me.LabelCCWConditionUnit4th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCWConditionUnit4th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCWConditionUnit4th.Location = New System.Drawing.Point(107, 72)
        Me.LabelCCWConditionUnit4th.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCWConditionUnit4th.Name = "LabelCCWConditionUnit4th"
        Me.LabelCCWConditionUnit4th.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCWConditionUnit4th.TabIndex = 69
        Me.LabelCCWConditionUnit4th.Text = "[]"
        '
        'GroupBoxRE3rd
        '
        Me.GroupBoxRE3rd.Controls.Add(Me.LabelCCW3rdWaitConditionUnit)
        Me.GroupBoxRE3rd.Controls.Add(Me.LabelCCW3rdNOKConditionUnit6)
        Me.GroupBoxRE3rd.Controls.Add(Me.LabelCCW3rdWaitCondition)
        Me.GroupBoxRE3rd.Controls.Add(Me.LabelCCW3rdRadical)
        Me.GroupBoxRE3rd.Controls.Add(Me.TextBoxCCW3rdWaitCondition)
        Me.GroupBoxRE3rd.Controls.Add(Me.LabelCCW3rdNOKConditionUnit1)
        Me.GroupBoxRE3rd.Controls.Add(Me.LabelCCWWaitCondition3rd)
        Me.GroupBoxRE3rd.Controls.Add(Me.LabelCCW3rdNOKConditionUnit5)
        Me.GroupBoxRE3rd.Controls.Add(Me.LabelCCWNOKCondition3rd)
        Me.GroupBoxRE3rd.Controls.Add(Me.LabelCCW3rdNOKConditionUnit4)
        Me.GroupBoxRE3rd.Controls.Add(Me.LabelCCW3rdSpeed)
        Me.GroupBoxRE3rd.Controls.Add(Me.LabelCCW3rdNOKConditionUnit3)
        Me.GroupBoxRE3rd.Controls.Add(Me.LabelCCW3rdNOKCondition6)
        Me.GroupBoxRE3rd.Controls.Add(Me.LabelCCW3rdNOKConditionUnit2)
        Me.GroupBoxRE3rd.Controls.Add(Me.LabelCCW3rdNOKCondition5)
        Me.GroupBoxRE3rd.Controls.Add(Me.LabelCCW3rdNOKCondition4)
        Me.GroupBoxRE3rd.Controls.Add(Me.LabelCCWOKCondition3rd)
        Me.GroupBoxRE3rd.Controls.Add(Me.LabelCCW3rdNOKCondition3)
        Me.GroupBoxRE3rd.Controls.Add(Me.LabelCCW3rdNOKCondition2)
        Me.GroupBoxRE3rd.Controls.Add(Me.LabelCCW3rdNOKCondition1)
        Me.GroupBoxRE3rd.Controls.Add(Me.TextBoxCCW3rdNOKCondition6)
        Me.GroupBoxRE3rd.Controls.Add(Me.TextBoxCCW3rdNOKCondition5)
        Me.GroupBoxRE3rd.Controls.Add(Me.TextBoxCCW3rdNOKCondition4)
        Me.GroupBoxRE3rd.Controls.Add(Me.TextBoxCCW3rdNOKCondition3)
        Me.GroupBoxRE3rd.Controls.Add(Me.TextBoxCCW3rdNOKCondition2)
        Me.GroupBoxRE3rd.Controls.Add(Me.TextBoxCCW3rdNOKCondition1)
        Me.GroupBoxRE3rd.Controls.Add(Me.TextBoxREConditionUnit3rd)
        Me.GroupBoxRE3rd.Controls.Add(Me.TextBoxRECondition3rd)
        Me.GroupBoxRE3rd.Controls.Add(Me.TextBoxRESpeed3rd)
        Me.GroupBoxRE3rd.Controls.Add(Me.LabelCCWSpeed3rd)
        Me.GroupBoxRE3rd.Controls.Add(Me.LabelCCWPhase3rd)
        Me.GroupBoxRE3rd.Controls.Add(Me.LabelCCWConditionUnit3rd)
        Me.GroupBoxRE3rd.Location = New System.Drawing.Point(309, 5)
        Me.GroupBoxRE3rd.Name = "GroupBoxRE3rd"
        Me.GroupBoxRE3rd.Size = New System.Drawing.Size(150, 249)
        Me.GroupBoxRE3rd.TabIndex = 162
        Me.GroupBoxRE3rd.TabStop = False
        '
        'LabelCCW3rdWaitConditionUnit
        '
        Me.LabelCCW3rdWaitConditionUnit.AutoSize = True
        Me.LabelCCW3rdWaitConditionUnit.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW3rdWaitConditionUnit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW3rdWaitConditionUnit.Location = New System.Drawing.Point(107, 232)
        Me.LabelCCW3rdWaitConditionUnit.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW3rdWaitConditionUnit.Name = "LabelCCW3rdWaitConditionUnit"
        Me.LabelCCW3rdWaitConditionUnit.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW3rdWaitConditionUnit.TabIndex = 180
        Me.LabelCCW3rdWaitConditionUnit.Text = "[]"
        '
        'LabelCCW3rdNOKConditionUnit6
        '
        Me.LabelCCW3rdNOKConditionUnit6.AutoSize = True
        Me.LabelCCW3rdNOKConditionUnit6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW3rdNOKConditionUnit6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW3rdNOKConditionUnit6.Location = New System.Drawing.Point(107, 198)
        Me.LabelCCW3rdNOKConditionUnit6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW3rdNOKConditionUnit6.Name = "LabelCCW3rdNOKConditionUnit6"
        Me.LabelCCW3rdNOKConditionUnit6.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW3rdNOKConditionUnit6.TabIndex = 178
        Me.LabelCCW3rdNOKConditionUnit6.Text = "[]"
        '
        'LabelCCW3rdWaitCondition
        '
        Me.LabelCCW3rdWaitCondition.AutoSize = True
        Me.LabelCCW3rdWaitCondition.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW3rdWaitCondition.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW3rdWaitCondition.Location = New System.Drawing.Point(9, 231)
        Me.LabelCCW3rdWaitCondition.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW3rdWaitCondition.Name = "LabelCCW3rdWaitCondition"
        Me.LabelCCW3rdWaitCondition.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW3rdWaitCondition.TabIndex = 183
        Me.LabelCCW3rdWaitCondition.Text = "Clutch:"
        '
        'LabelCCW3rdRadical
        '
        Me.LabelCCW3rdRadical.AutoSize = True
        Me.LabelCCW3rdRadical.Font = New System.Drawing.Font("MS UI Gothic", 6.0!)
        Me.LabelCCW3rdRadical.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW3rdRadical.Location = New System.Drawing.Point(128, 34)
        Me.LabelCCW3rdRadical.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW3rdRadical.Name = "LabelCCW3rdRadical"
        Me.LabelCCW3rdRadical.Size = New System.Drawing.Size(13, 8)
        Me.LabelCCW3rdRadical.TabIndex = 203
        Me.LabelCCW3rdRadical.Text = "-1"
        '
        'TextBoxCCW3rdWaitCondition
        '
        Me.TextBoxCCW3rdWaitCondition.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW3rdWaitCondition.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW3rdWaitCondition.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW3rdWaitCondition.Location = New System.Drawing.Point(56, 231)
        Me.TextBoxCCW3rdWaitCondition.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW3rdWaitCondition.MaxLength = 32
        Me.TextBoxCCW3rdWaitCondition.Name = "TextBoxCCW3rdWaitCondition"
        Me.TextBoxCCW3rdWaitCondition.ReadOnly = True
        Me.TextBoxCCW3rdWaitCondition.ShortcutsEnabled = False
        Me.TextBoxCCW3rdWaitCondition.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW3rdWaitCondition.TabIndex = 181
        Me.TextBoxCCW3rdWaitCondition.Text = "0"
        Me.TextBoxCCW3rdWaitCondition.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelCCW3rdNOKConditionUnit1
        '
        Me.LabelCCW3rdNOKConditionUnit1.AutoSize = True
        Me.LabelCCW3rdNOKConditionUnit1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW3rdNOKConditionUnit1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW3rdNOKConditionUnit1.Location = New System.Drawing.Point(107, 108)
        Me.LabelCCW3rdNOKConditionUnit1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW3rdNOKConditionUnit1.Name = "LabelCCW3rdNOKConditionUnit1"
        Me.LabelCCW3rdNOKConditionUnit1.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW3rdNOKConditionUnit1.TabIndex = 173
        Me.LabelCCW3rdNOKConditionUnit1.Text = "[]"
        '
        'LabelCCWWaitCondition3rd
        '
        Me.LabelCCWWaitCondition3rd.AutoSize = True
        Me.LabelCCWWaitCondition3rd.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCWWaitCondition3rd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCWWaitCondition3rd.Location = New System.Drawing.Point(5, 215)
        Me.LabelCCWWaitCondition3rd.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCWWaitCondition3rd.Name = "LabelCCWWaitCondition3rd"
        Me.LabelCCWWaitCondition3rd.Size = New System.Drawing.Size(95, 12)
        Me.LabelCCWWaitCondition3rd.TabIndex = 182
        Me.LabelCCWWaitCondition3rd.Text = "[ Wait Condition ]"
        '
        'LabelCCW3rdNOKConditionUnit5
        '
        Me.LabelCCW3rdNOKConditionUnit5.AutoSize = True
        Me.LabelCCW3rdNOKConditionUnit5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW3rdNOKConditionUnit5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW3rdNOKConditionUnit5.Location = New System.Drawing.Point(107, 180)
        Me.LabelCCW3rdNOKConditionUnit5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW3rdNOKConditionUnit5.Name = "LabelCCW3rdNOKConditionUnit5"
        Me.LabelCCW3rdNOKConditionUnit5.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW3rdNOKConditionUnit5.TabIndex = 177
        Me.LabelCCW3rdNOKConditionUnit5.Text = "[]"
        '
        'LabelCCWNOKCondition3rd
        '
        Me.LabelCCWNOKCondition3rd.AutoSize = True
        Me.LabelCCWNOKCondition3rd.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCWNOKCondition3rd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCWNOKCondition3rd.Location = New System.Drawing.Point(5, 89)
        Me.LabelCCWNOKCondition3rd.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCWNOKCondition3rd.Name = "LabelCCWNOKCondition3rd"
        Me.LabelCCWNOKCondition3rd.Size = New System.Drawing.Size(96, 12)
        Me.LabelCCWNOKCondition3rd.TabIndex = 202
        Me.LabelCCWNOKCondition3rd.Text = "[ NOK Condition ]"
        '
        'LabelCCW3rdNOKConditionUnit4
        '
        Me.LabelCCW3rdNOKConditionUnit4.AutoSize = True
        Me.LabelCCW3rdNOKConditionUnit4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW3rdNOKConditionUnit4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW3rdNOKConditionUnit4.Location = New System.Drawing.Point(107, 162)
        Me.LabelCCW3rdNOKConditionUnit4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW3rdNOKConditionUnit4.Name = "LabelCCW3rdNOKConditionUnit4"
        Me.LabelCCW3rdNOKConditionUnit4.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW3rdNOKConditionUnit4.TabIndex = 176
        Me.LabelCCW3rdNOKConditionUnit4.Text = "[]"
        '
        'LabelCCW3rdSpeed
        '
        Me.LabelCCW3rdSpeed.AutoSize = True
        Me.LabelCCW3rdSpeed.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW3rdSpeed.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW3rdSpeed.Location = New System.Drawing.Point(107, 36)
        Me.LabelCCW3rdSpeed.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW3rdSpeed.Name = "LabelCCW3rdSpeed"
        Me.LabelCCW3rdSpeed.Size = New System.Drawing.Size(35, 12)
        Me.LabelCCW3rdSpeed.TabIndex = 204
        Me.LabelCCW3rdSpeed.Text = "min   "
        '
        'LabelCCW3rdNOKConditionUnit3
        '
        Me.LabelCCW3rdNOKConditionUnit3.AutoSize = True
        Me.LabelCCW3rdNOKConditionUnit3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW3rdNOKConditionUnit3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW3rdNOKConditionUnit3.Location = New System.Drawing.Point(107, 144)
        Me.LabelCCW3rdNOKConditionUnit3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW3rdNOKConditionUnit3.Name = "LabelCCW3rdNOKConditionUnit3"
        Me.LabelCCW3rdNOKConditionUnit3.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW3rdNOKConditionUnit3.TabIndex = 175
        Me.LabelCCW3rdNOKConditionUnit3.Text = "[]"
        '
        'LabelCCW3rdNOKCondition6
        '
        Me.LabelCCW3rdNOKCondition6.AutoSize = True
        Me.LabelCCW3rdNOKCondition6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW3rdNOKCondition6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW3rdNOKCondition6.Location = New System.Drawing.Point(9, 197)
        Me.LabelCCW3rdNOKCondition6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW3rdNOKCondition6.Name = "LabelCCW3rdNOKCondition6"
        Me.LabelCCW3rdNOKCondition6.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW3rdNOKCondition6.TabIndex = 201
        Me.LabelCCW3rdNOKCondition6.Text = "Clutch:"
        '
        'LabelCCW3rdNOKConditionUnit2
        '
        Me.LabelCCW3rdNOKConditionUnit2.AutoSize = True
        Me.LabelCCW3rdNOKConditionUnit2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW3rdNOKConditionUnit2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW3rdNOKConditionUnit2.Location = New System.Drawing.Point(107, 126)
        Me.LabelCCW3rdNOKConditionUnit2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW3rdNOKConditionUnit2.Name = "LabelCCW3rdNOKConditionUnit2"
        Me.LabelCCW3rdNOKConditionUnit2.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW3rdNOKConditionUnit2.TabIndex = 174
        Me.LabelCCW3rdNOKConditionUnit2.Text = "[]"
        '
        'LabelCCW3rdNOKCondition5
        '
        Me.LabelCCW3rdNOKCondition5.AutoSize = True
        Me.LabelCCW3rdNOKCondition5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW3rdNOKCondition5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW3rdNOKCondition5.Location = New System.Drawing.Point(9, 179)
        Me.LabelCCW3rdNOKCondition5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW3rdNOKCondition5.Name = "LabelCCW3rdNOKCondition5"
        Me.LabelCCW3rdNOKCondition5.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW3rdNOKCondition5.TabIndex = 200
        Me.LabelCCW3rdNOKCondition5.Text = "Clutch:"
        '
        'LabelCCW3rdNOKCondition4
        '
        Me.LabelCCW3rdNOKCondition4.AutoSize = True
        Me.LabelCCW3rdNOKCondition4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW3rdNOKCondition4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW3rdNOKCondition4.Location = New System.Drawing.Point(9, 161)
        Me.LabelCCW3rdNOKCondition4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW3rdNOKCondition4.Name = "LabelCCW3rdNOKCondition4"
        Me.LabelCCW3rdNOKCondition4.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW3rdNOKCondition4.TabIndex = 199
        Me.LabelCCW3rdNOKCondition4.Text = "Clutch:"
        '
        'LabelCCWOKCondition3rd
        '
        Me.LabelCCWOKCondition3rd.AutoSize = True
        Me.LabelCCWOKCondition3rd.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCWOKCondition3rd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCWOKCondition3rd.Location = New System.Drawing.Point(5, 53)
        Me.LabelCCWOKCondition3rd.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCWOKCondition3rd.Name = "LabelCCWOKCondition3rd"
        Me.LabelCCWOKCondition3rd.Size = New System.Drawing.Size(88, 12)
        Me.LabelCCWOKCondition3rd.TabIndex = 181
        Me.LabelCCWOKCondition3rd.Text = "[ OK Condition ]"
        '
        'LabelCCW3rdNOKCondition3
        '
        Me.LabelCCW3rdNOKCondition3.AutoSize = True
        Me.LabelCCW3rdNOKCondition3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW3rdNOKCondition3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW3rdNOKCondition3.Location = New System.Drawing.Point(9, 143)
        Me.LabelCCW3rdNOKCondition3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW3rdNOKCondition3.Name = "LabelCCW3rdNOKCondition3"
        Me.LabelCCW3rdNOKCondition3.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW3rdNOKCondition3.TabIndex = 198
        Me.LabelCCW3rdNOKCondition3.Text = "Clutch:"
        '
        'LabelCCW3rdNOKCondition2
        '
        Me.LabelCCW3rdNOKCondition2.AutoSize = True
        Me.LabelCCW3rdNOKCondition2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW3rdNOKCondition2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW3rdNOKCondition2.Location = New System.Drawing.Point(9, 125)
        Me.LabelCCW3rdNOKCondition2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW3rdNOKCondition2.Name = "LabelCCW3rdNOKCondition2"
        Me.LabelCCW3rdNOKCondition2.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW3rdNOKCondition2.TabIndex = 197
        Me.LabelCCW3rdNOKCondition2.Text = "Clutch:"
        '
        'LabelCCW3rdNOKCondition1
        '
        Me.LabelCCW3rdNOKCondition1.AutoSize = True
        Me.LabelCCW3rdNOKCondition1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW3rdNOKCondition1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW3rdNOKCondition1.Location = New System.Drawing.Point(9, 107)
        Me.LabelCCW3rdNOKCondition1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW3rdNOKCondition1.Name = "LabelCCW3rdNOKCondition1"
        Me.LabelCCW3rdNOKCondition1.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW3rdNOKCondition1.TabIndex = 196
        Me.LabelCCW3rdNOKCondition1.Text = "Clutch:"
        '
        'TextBoxCCW3rdNOKCondition6
        '
        Me.TextBoxCCW3rdNOKCondition6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW3rdNOKCondition6.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW3rdNOKCondition6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW3rdNOKCondition6.Location = New System.Drawing.Point(56, 197)
        Me.TextBoxCCW3rdNOKCondition6.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW3rdNOKCondition6.MaxLength = 32
        Me.TextBoxCCW3rdNOKCondition6.Name = "TextBoxCCW3rdNOKCondition6"
        Me.TextBoxCCW3rdNOKCondition6.ReadOnly = True
        Me.TextBoxCCW3rdNOKCondition6.ShortcutsEnabled = False
        Me.TextBoxCCW3rdNOKCondition6.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW3rdNOKCondition6.TabIndex = 195
        Me.TextBoxCCW3rdNOKCondition6.Text = "0"
        Me.TextBoxCCW3rdNOKCondition6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCCW3rdNOKCondition5
        '
        Me.TextBoxCCW3rdNOKCondition5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW3rdNOKCondition5.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW3rdNOKCondition5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW3rdNOKCondition5.Location = New System.Drawing.Point(56, 179)
        Me.TextBoxCCW3rdNOKCondition5.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW3rdNOKCondition5.MaxLength = 32
        Me.TextBoxCCW3rdNOKCondition5.Name = "TextBoxCCW3rdNOKCondition5"
        Me.TextBoxCCW3rdNOKCondition5.ReadOnly = True
        Me.TextBoxCCW3rdNOKCondition5.ShortcutsEnabled = False
        Me.TextBoxCCW3rdNOKCondition5.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW3rdNOKCondition5.TabIndex = 194
        Me.TextBoxCCW3rdNOKCondition5.Text = "0"
        Me.TextBoxCCW3rdNOKCondition5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCCW3rdNOKCondition4
        '
        Me.TextBoxCCW3rdNOKCondition4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW3rdNOKCondition4.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW3rdNOKCondition4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW3rdNOKCondition4.Location = New System.Drawing.Point(56, 161)
        Me.TextBoxCCW3rdNOKCondition4.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW3rdNOKCondition4.MaxLength = 32
        Me.TextBoxCCW3rdNOKCondition4.Name = "TextBoxCCW3rdNOKCondition4"
        Me.TextBoxCCW3rdNOKCondition4.ReadOnly = True
        Me.TextBoxCCW3rdNOKCondition4.ShortcutsEnabled = False
        Me.TextBoxCCW3rdNOKCondition4.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW3rdNOKCondition4.TabIndex = 193
        Me.TextBoxCCW3rdNOKCondition4.Text = "0"
        Me.TextBoxCCW3rdNOKCondition4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCCW3rdNOKCondition3
        '
        Me.TextBoxCCW3rdNOKCondition3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW3rdNOKCondition3.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW3rdNOKCondition3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW3rdNOKCondition3.Location = New System.Drawing.Point(56, 143)
        Me.TextBoxCCW3rdNOKCondition3.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW3rdNOKCondition3.MaxLength = 32
        Me.TextBoxCCW3rdNOKCondition3.Name = "TextBoxCCW3rdNOKCondition3"
        Me.TextBoxCCW3rdNOKCondition3.ReadOnly = True
        Me.TextBoxCCW3rdNOKCondition3.ShortcutsEnabled = False
        Me.TextBoxCCW3rdNOKCondition3.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW3rdNOKCondition3.TabIndex = 192
        Me.TextBoxCCW3rdNOKCondition3.Text = "0"
        Me.TextBoxCCW3rdNOKCondition3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCCW3rdNOKCondition2
        '
        Me.TextBoxCCW3rdNOKCondition2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW3rdNOKCondition2.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW3rdNOKCondition2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW3rdNOKCondition2.Location = New System.Drawing.Point(56, 125)
        Me.TextBoxCCW3rdNOKCondition2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW3rdNOKCondition2.MaxLength = 32
        Me.TextBoxCCW3rdNOKCondition2.Name = "TextBoxCCW3rdNOKCondition2"
        Me.TextBoxCCW3rdNOKCondition2.ReadOnly = True
        Me.TextBoxCCW3rdNOKCondition2.ShortcutsEnabled = False
        Me.TextBoxCCW3rdNOKCondition2.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW3rdNOKCondition2.TabIndex = 191
        Me.TextBoxCCW3rdNOKCondition2.Text = "0"
        Me.TextBoxCCW3rdNOKCondition2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCCW3rdNOKCondition1
        '
        Me.TextBoxCCW3rdNOKCondition1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW3rdNOKCondition1.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW3rdNOKCondition1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW3rdNOKCondition1.Location = New System.Drawing.Point(56, 107)
        Me.TextBoxCCW3rdNOKCondition1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW3rdNOKCondition1.MaxLength = 32
        Me.TextBoxCCW3rdNOKCondition1.Name = "TextBoxCCW3rdNOKCondition1"
        Me.TextBoxCCW3rdNOKCondition1.ReadOnly = True
        Me.TextBoxCCW3rdNOKCondition1.ShortcutsEnabled = False
        Me.TextBoxCCW3rdNOKCondition1.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW3rdNOKCondition1.TabIndex = 190
        Me.TextBoxCCW3rdNOKCondition1.Text = "0"
        Me.TextBoxCCW3rdNOKCondition1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxREConditionUnit3rd
        '
        Me.TextBoxREConditionUnit3rd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxREConditionUnit3rd.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxREConditionUnit3rd.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxREConditionUnit3rd.Location = New System.Drawing.Point(56, 71)
        Me.TextBoxREConditionUnit3rd.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxREConditionUnit3rd.MaxLength = 32
        Me.TextBoxREConditionUnit3rd.Name = "TextBoxREConditionUnit3rd"
        Me.TextBoxREConditionUnit3rd.ReadOnly = True
        Me.TextBoxREConditionUnit3rd.ShortcutsEnabled = False
        Me.TextBoxREConditionUnit3rd.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxREConditionUnit3rd.TabIndex = 164
        Me.TextBoxREConditionUnit3rd.Text = "0"
        Me.TextBoxREConditionUnit3rd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxRECondition3rd
        '
        Me.TextBoxRECondition3rd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxRECondition3rd.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.TextBoxRECondition3rd.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxRECondition3rd.Location = New System.Drawing.Point(9, 71)
        Me.TextBoxRECondition3rd.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxRECondition3rd.MaxLength = 32
        Me.TextBoxRECondition3rd.Name = "TextBoxRECondition3rd"
        Me.TextBoxRECondition3rd.ReadOnly = True
        Me.TextBoxRECondition3rd.ShortcutsEnabled = False
        Me.TextBoxRECondition3rd.Size = New System.Drawing.Size(50, 12)
        Me.TextBoxRECondition3rd.TabIndex = 163
        Me.TextBoxRECondition3rd.Text = "Clutch:"
        '
        'TextBoxRESpeed3rd
        '
        Me.TextBoxRESpeed3rd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxRESpeed3rd.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxRESpeed3rd.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxRESpeed3rd.Location = New System.Drawing.Point(56, 35)
        Me.TextBoxRESpeed3rd.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxRESpeed3rd.MaxLength = 32
        Me.TextBoxRESpeed3rd.Name = "TextBoxRESpeed3rd"
        Me.TextBoxRESpeed3rd.ReadOnly = True
        Me.TextBoxRESpeed3rd.ShortcutsEnabled = False
        Me.TextBoxRESpeed3rd.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxRESpeed3rd.TabIndex = 162
        Me.TextBoxRESpeed3rd.Text = "0"
        Me.TextBoxRESpeed3rd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelCCWSpeed3rd
        '
        Me.LabelCCWSpeed3rd.AutoSize = True
        Me.LabelCCWSpeed3rd.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCWSpeed3rd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCWSpeed3rd.Location = New System.Drawing.Point(5, 20)
        Me.LabelCCWSpeed3rd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCWSpeed3rd.Name = "LabelCCWSpeed3rd"
        Me.LabelCCWSpeed3rd.Size = New System.Drawing.Size(38, 12)
        Me.LabelCCWSpeed3rd.TabIndex = 161
        Me.LabelCCWSpeed3rd.Text = "Speed:"
        '
        'LabelCCWPhase3rd
        '
        Me.LabelCCWPhase3rd.AutoSize = True
        Me.LabelCCWPhase3rd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.LabelCCWPhase3rd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCWPhase3rd.Location = New System.Drawing.Point(35, 0)
        Me.LabelCCWPhase3rd.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCWPhase3rd.Name = "LabelCCWPhase3rd"
        Me.LabelCCWPhase3rd.Size = New System.Drawing.Size(82, 15)
        Me.LabelCCWPhase3rd.TabIndex = 0
        Me.LabelCCWPhase3rd.Text = "3rd. phase"
        '
        'LabelCCWConditionUnit3rd
        '
        Me.LabelCCWConditionUnit3rd.AutoSize = True
        Me.LabelCCWConditionUnit3rd.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCWConditionUnit3rd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCWConditionUnit3rd.Location = New System.Drawing.Point(107, 72)
        Me.LabelCCWConditionUnit3rd.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCWConditionUnit3rd.Name = "LabelCCWConditionUnit3rd"
        Me.LabelCCWConditionUnit3rd.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCWConditionUnit3rd.TabIndex = 69
        Me.LabelCCWConditionUnit3rd.Text = "[]"
        '
        'GroupBoxRE2nd
        '
        Me.GroupBoxRE2nd.Controls.Add(Me.LabelCCW2ndWaitConditionUnit)
        Me.GroupBoxRE2nd.Controls.Add(Me.LabelCCW2ndNOKConditionUnit6)
        Me.GroupBoxRE2nd.Controls.Add(Me.LabelCCW2ndWaitCondition)
        Me.GroupBoxRE2nd.Controls.Add(Me.LabelCCW2ndRadical)
        Me.GroupBoxRE2nd.Controls.Add(Me.TextBoxCCW2ndWaitCondition)
        Me.GroupBoxRE2nd.Controls.Add(Me.LabelCCW2ndNOKConditionUnit1)
        Me.GroupBoxRE2nd.Controls.Add(Me.LabelCCWWaitCondition2nd)
        Me.GroupBoxRE2nd.Controls.Add(Me.LabelCCW2ndNOKConditionUnit5)
        Me.GroupBoxRE2nd.Controls.Add(Me.LabelCCWNOKCondition2nd)
        Me.GroupBoxRE2nd.Controls.Add(Me.LabelCCW2ndNOKConditionUnit4)
        Me.GroupBoxRE2nd.Controls.Add(Me.LabelCCW2ndSpeed)
        Me.GroupBoxRE2nd.Controls.Add(Me.LabelCCW2ndNOKConditionUnit3)
        Me.GroupBoxRE2nd.Controls.Add(Me.LabelCCW2ndNOKCondition6)
        Me.GroupBoxRE2nd.Controls.Add(Me.LabelCCW2ndNOKConditionUnit2)
        Me.GroupBoxRE2nd.Controls.Add(Me.LabelCCW2ndNOKCondition5)
        Me.GroupBoxRE2nd.Controls.Add(Me.LabelCCW2ndNOKCondition4)
        Me.GroupBoxRE2nd.Controls.Add(Me.LabelCCW2ndNOKCondition3)
        Me.GroupBoxRE2nd.Controls.Add(Me.LabelCCWOKCondition2nd)
        Me.GroupBoxRE2nd.Controls.Add(Me.LabelCCW2ndNOKCondition2)
        Me.GroupBoxRE2nd.Controls.Add(Me.LabelCCW2ndNOKCondition1)
        Me.GroupBoxRE2nd.Controls.Add(Me.TextBoxCCW2ndNOKCondition6)
        Me.GroupBoxRE2nd.Controls.Add(Me.TextBoxCCW2ndNOKCondition5)
        Me.GroupBoxRE2nd.Controls.Add(Me.TextBoxCCW2ndNOKCondition4)
        Me.GroupBoxRE2nd.Controls.Add(Me.TextBoxCCW2ndNOKCondition3)
        Me.GroupBoxRE2nd.Controls.Add(Me.TextBoxCCW2ndNOKCondition2)
        Me.GroupBoxRE2nd.Controls.Add(Me.TextBoxCCW2ndNOKCondition1)
        Me.GroupBoxRE2nd.Controls.Add(Me.TextBoxREConditionUnit2nd)
        Me.GroupBoxRE2nd.Controls.Add(Me.TextBoxRECondition2nd)
        Me.GroupBoxRE2nd.Controls.Add(Me.TextBoxRESpeed2nd)
        Me.GroupBoxRE2nd.Controls.Add(Me.LabelCCWSpeed2nd)
        Me.GroupBoxRE2nd.Controls.Add(Me.LabelCCWPhase2nd)
        Me.GroupBoxRE2nd.Controls.Add(Me.LabelCCWConditionUnit2nd)
        Me.GroupBoxRE2nd.Location = New System.Drawing.Point(161, 5)
        Me.GroupBoxRE2nd.Name = "GroupBoxRE2nd"
        Me.GroupBoxRE2nd.Size = New System.Drawing.Size(150, 249)
        Me.GroupBoxRE2nd.TabIndex = 161
        Me.GroupBoxRE2nd.TabStop = False
        '
        'LabelCCW2ndWaitConditionUnit
        '
        Me.LabelCCW2ndWaitConditionUnit.AutoSize = True
        Me.LabelCCW2ndWaitConditionUnit.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW2ndWaitConditionUnit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW2ndWaitConditionUnit.Location = New System.Drawing.Point(107, 232)
        Me.LabelCCW2ndWaitConditionUnit.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW2ndWaitConditionUnit.Name = "LabelCCW2ndWaitConditionUnit"
        Me.LabelCCW2ndWaitConditionUnit.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW2ndWaitConditionUnit.TabIndex = 180
        Me.LabelCCW2ndWaitConditionUnit.Text = "[]"
        '
        'LabelCCW2ndNOKConditionUnit6
        '
        Me.LabelCCW2ndNOKConditionUnit6.AutoSize = True
        Me.LabelCCW2ndNOKConditionUnit6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW2ndNOKConditionUnit6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW2ndNOKConditionUnit6.Location = New System.Drawing.Point(107, 198)
        Me.LabelCCW2ndNOKConditionUnit6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW2ndNOKConditionUnit6.Name = "LabelCCW2ndNOKConditionUnit6"
        Me.LabelCCW2ndNOKConditionUnit6.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW2ndNOKConditionUnit6.TabIndex = 178
        Me.LabelCCW2ndNOKConditionUnit6.Text = "[]"
        '
        'LabelCCW2ndWaitCondition
        '
        Me.LabelCCW2ndWaitCondition.AutoSize = True
        Me.LabelCCW2ndWaitCondition.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW2ndWaitCondition.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW2ndWaitCondition.Location = New System.Drawing.Point(9, 231)
        Me.LabelCCW2ndWaitCondition.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW2ndWaitCondition.Name = "LabelCCW2ndWaitCondition"
        Me.LabelCCW2ndWaitCondition.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW2ndWaitCondition.TabIndex = 183
        Me.LabelCCW2ndWaitCondition.Text = "Clutch:"
        '
        'LabelCCW2ndRadical
        '
        Me.LabelCCW2ndRadical.AutoSize = True
        Me.LabelCCW2ndRadical.Font = New System.Drawing.Font("MS UI Gothic", 6.0!)
        Me.LabelCCW2ndRadical.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW2ndRadical.Location = New System.Drawing.Point(128, 34)
        Me.LabelCCW2ndRadical.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW2ndRadical.Name = "LabelCCW2ndRadical"
        Me.LabelCCW2ndRadical.Size = New System.Drawing.Size(13, 8)
        Me.LabelCCW2ndRadical.TabIndex = 169
        Me.LabelCCW2ndRadical.Text = "-1"
        '
        'TextBoxCCW2ndWaitCondition
        '
        Me.TextBoxCCW2ndWaitCondition.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW2ndWaitCondition.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW2ndWaitCondition.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW2ndWaitCondition.Location = New System.Drawing.Point(56, 231)
        Me.TextBoxCCW2ndWaitCondition.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW2ndWaitCondition.MaxLength = 32
        Me.TextBoxCCW2ndWaitCondition.Name = "TextBoxCCW2ndWaitCondition"
        Me.TextBoxCCW2ndWaitCondition.ReadOnly = True
        Me.TextBoxCCW2ndWaitCondition.ShortcutsEnabled = False
        Me.TextBoxCCW2ndWaitCondition.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW2ndWaitCondition.TabIndex = 181
        Me.TextBoxCCW2ndWaitCondition.Text = "0"
        Me.TextBoxCCW2ndWaitCondition.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelCCW2ndNOKConditionUnit1
        '
        Me.LabelCCW2ndNOKConditionUnit1.AutoSize = True
        Me.LabelCCW2ndNOKConditionUnit1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW2ndNOKConditionUnit1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW2ndNOKConditionUnit1.Location = New System.Drawing.Point(107, 108)
        Me.LabelCCW2ndNOKConditionUnit1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW2ndNOKConditionUnit1.Name = "LabelCCW2ndNOKConditionUnit1"
        Me.LabelCCW2ndNOKConditionUnit1.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW2ndNOKConditionUnit1.TabIndex = 173
        Me.LabelCCW2ndNOKConditionUnit1.Text = "[]"
        '
        'LabelCCWWaitCondition2nd
        '
        Me.LabelCCWWaitCondition2nd.AutoSize = True
        Me.LabelCCWWaitCondition2nd.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCWWaitCondition2nd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCWWaitCondition2nd.Location = New System.Drawing.Point(5, 215)
        Me.LabelCCWWaitCondition2nd.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCWWaitCondition2nd.Name = "LabelCCWWaitCondition2nd"
        Me.LabelCCWWaitCondition2nd.Size = New System.Drawing.Size(95, 12)
        Me.LabelCCWWaitCondition2nd.TabIndex = 182
        Me.LabelCCWWaitCondition2nd.Text = "[ Wait Condition ]"
        '
        'LabelCCW2ndNOKConditionUnit5
        '
        Me.LabelCCW2ndNOKConditionUnit5.AutoSize = True
        Me.LabelCCW2ndNOKConditionUnit5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW2ndNOKConditionUnit5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW2ndNOKConditionUnit5.Location = New System.Drawing.Point(107, 180)
        Me.LabelCCW2ndNOKConditionUnit5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW2ndNOKConditionUnit5.Name = "LabelCCW2ndNOKConditionUnit5"
        Me.LabelCCW2ndNOKConditionUnit5.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW2ndNOKConditionUnit5.TabIndex = 177
        Me.LabelCCW2ndNOKConditionUnit5.Text = "[]"
        '
        'LabelCCWNOKCondition2nd
        '
        Me.LabelCCWNOKCondition2nd.AutoSize = True
        Me.LabelCCWNOKCondition2nd.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCWNOKCondition2nd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCWNOKCondition2nd.Location = New System.Drawing.Point(5, 89)
        Me.LabelCCWNOKCondition2nd.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCWNOKCondition2nd.Name = "LabelCCWNOKCondition2nd"
        Me.LabelCCWNOKCondition2nd.Size = New System.Drawing.Size(96, 12)
        Me.LabelCCWNOKCondition2nd.TabIndex = 202
        Me.LabelCCWNOKCondition2nd.Text = "[ NOK Condition ]"
        '
        'LabelCCW2ndNOKConditionUnit4
        '
        Me.LabelCCW2ndNOKConditionUnit4.AutoSize = True
        Me.LabelCCW2ndNOKConditionUnit4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW2ndNOKConditionUnit4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW2ndNOKConditionUnit4.Location = New System.Drawing.Point(107, 162)
        Me.LabelCCW2ndNOKConditionUnit4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW2ndNOKConditionUnit4.Name = "LabelCCW2ndNOKConditionUnit4"
        Me.LabelCCW2ndNOKConditionUnit4.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW2ndNOKConditionUnit4.TabIndex = 176
        Me.LabelCCW2ndNOKConditionUnit4.Text = "[]"
        '
        'LabelCCW2ndSpeed
        '
        Me.LabelCCW2ndSpeed.AutoSize = True
        Me.LabelCCW2ndSpeed.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW2ndSpeed.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW2ndSpeed.Location = New System.Drawing.Point(107, 36)
        Me.LabelCCW2ndSpeed.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW2ndSpeed.Name = "LabelCCW2ndSpeed"
        Me.LabelCCW2ndSpeed.Size = New System.Drawing.Size(35, 12)
        Me.LabelCCW2ndSpeed.TabIndex = 170
        Me.LabelCCW2ndSpeed.Text = "min   "
        '
        'LabelCCW2ndNOKConditionUnit3
        '
        Me.LabelCCW2ndNOKConditionUnit3.AutoSize = True
        Me.LabelCCW2ndNOKConditionUnit3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW2ndNOKConditionUnit3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW2ndNOKConditionUnit3.Location = New System.Drawing.Point(107, 144)
        Me.LabelCCW2ndNOKConditionUnit3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW2ndNOKConditionUnit3.Name = "LabelCCW2ndNOKConditionUnit3"
        Me.LabelCCW2ndNOKConditionUnit3.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW2ndNOKConditionUnit3.TabIndex = 175
        Me.LabelCCW2ndNOKConditionUnit3.Text = "[]"
        '
        'LabelCCW2ndNOKCondition6
        '
        Me.LabelCCW2ndNOKCondition6.AutoSize = True
        Me.LabelCCW2ndNOKCondition6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW2ndNOKCondition6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW2ndNOKCondition6.Location = New System.Drawing.Point(9, 197)
        Me.LabelCCW2ndNOKCondition6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW2ndNOKCondition6.Name = "LabelCCW2ndNOKCondition6"
        Me.LabelCCW2ndNOKCondition6.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW2ndNOKCondition6.TabIndex = 201
        Me.LabelCCW2ndNOKCondition6.Text = "Clutch:"
        '
        'LabelCCW2ndNOKConditionUnit2
        '
        Me.LabelCCW2ndNOKConditionUnit2.AutoSize = True
        Me.LabelCCW2ndNOKConditionUnit2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW2ndNOKConditionUnit2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW2ndNOKConditionUnit2.Location = New System.Drawing.Point(107, 126)
        Me.LabelCCW2ndNOKConditionUnit2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW2ndNOKConditionUnit2.Name = "LabelCCW2ndNOKConditionUnit2"
        Me.LabelCCW2ndNOKConditionUnit2.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW2ndNOKConditionUnit2.TabIndex = 174
        Me.LabelCCW2ndNOKConditionUnit2.Text = "[]"
        '
        'LabelCCW2ndNOKCondition5
        '
        Me.LabelCCW2ndNOKCondition5.AutoSize = True
        Me.LabelCCW2ndNOKCondition5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW2ndNOKCondition5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW2ndNOKCondition5.Location = New System.Drawing.Point(9, 179)
        Me.LabelCCW2ndNOKCondition5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW2ndNOKCondition5.Name = "LabelCCW2ndNOKCondition5"
        Me.LabelCCW2ndNOKCondition5.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW2ndNOKCondition5.TabIndex = 200
        Me.LabelCCW2ndNOKCondition5.Text = "Clutch:"
        '
        'LabelCCW2ndNOKCondition4
        '
        Me.LabelCCW2ndNOKCondition4.AutoSize = True
        Me.LabelCCW2ndNOKCondition4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW2ndNOKCondition4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW2ndNOKCondition4.Location = New System.Drawing.Point(9, 161)
        Me.LabelCCW2ndNOKCondition4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW2ndNOKCondition4.Name = "LabelCCW2ndNOKCondition4"
        Me.LabelCCW2ndNOKCondition4.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW2ndNOKCondition4.TabIndex = 199
        Me.LabelCCW2ndNOKCondition4.Text = "Clutch:"
        '
        'LabelCCW2ndNOKCondition3
        '
        Me.LabelCCW2ndNOKCondition3.AutoSize = True
        Me.LabelCCW2ndNOKCondition3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW2ndNOKCondition3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW2ndNOKCondition3.Location = New System.Drawing.Point(9, 143)
        Me.LabelCCW2ndNOKCondition3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW2ndNOKCondition3.Name = "LabelCCW2ndNOKCondition3"
        Me.LabelCCW2ndNOKCondition3.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW2ndNOKCondition3.TabIndex = 198
        Me.LabelCCW2ndNOKCondition3.Text = "Clutch:"
        '
        'LabelCCWOKCondition2nd
        '
        Me.LabelCCWOKCondition2nd.AutoSize = True
        Me.LabelCCWOKCondition2nd.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCWOKCondition2nd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCWOKCondition2nd.Location = New System.Drawing.Point(5, 53)
        Me.LabelCCWOKCondition2nd.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCWOKCondition2nd.Name = "LabelCCWOKCondition2nd"
        Me.LabelCCWOKCondition2nd.Size = New System.Drawing.Size(88, 12)
        Me.LabelCCWOKCondition2nd.TabIndex = 180
        Me.LabelCCWOKCondition2nd.Text = "[ OK Condition ]"
        '
        'LabelCCW2ndNOKCondition2
        '
        Me.LabelCCW2ndNOKCondition2.AutoSize = True
        Me.LabelCCW2ndNOKCondition2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW2ndNOKCondition2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW2ndNOKCondition2.Location = New System.Drawing.Point(9, 125)
        Me.LabelCCW2ndNOKCondition2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW2ndNOKCondition2.Name = "LabelCCW2ndNOKCondition2"
        Me.LabelCCW2ndNOKCondition2.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW2ndNOKCondition2.TabIndex = 197
        Me.LabelCCW2ndNOKCondition2.Text = "Clutch:"
        '
        'LabelCCW2ndNOKCondition1
        '
        Me.LabelCCW2ndNOKCondition1.AutoSize = True
        Me.LabelCCW2ndNOKCondition1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW2ndNOKCondition1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW2ndNOKCondition1.Location = New System.Drawing.Point(9, 107)
        Me.LabelCCW2ndNOKCondition1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW2ndNOKCondition1.Name = "LabelCCW2ndNOKCondition1"
        Me.LabelCCW2ndNOKCondition1.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW2ndNOKCondition1.TabIndex = 196
        Me.LabelCCW2ndNOKCondition1.Text = "Clutch:"
        '
        'TextBoxCCW2ndNOKCondition6
        '
        Me.TextBoxCCW2ndNOKCondition6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW2ndNOKCondition6.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW2ndNOKCondition6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW2ndNOKCondition6.Location = New System.Drawing.Point(56, 197)
        Me.TextBoxCCW2ndNOKCondition6.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW2ndNOKCondition6.MaxLength = 32
    End Sub

End Class
