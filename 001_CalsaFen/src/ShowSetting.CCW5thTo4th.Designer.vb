Partial Public Class ShowSetting
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナーで生成されたコード "

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()

        '
        'TextBoxCCW5thWaitCondition
        '
        Me.TextBoxCCW5thWaitCondition.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW5thWaitCondition.MaxLength = 32
        Me.TextBoxCCW5thWaitCondition.Name = "TextBoxCCW5thWaitCondition"
        Me.TextBoxCCW5thWaitCondition.ReadOnly = True
        Me.TextBoxCCW5thWaitCondition.ShortcutsEnabled = False
        Me.TextBoxCCW5thWaitCondition.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW5thWaitCondition.TabIndex = 181
        Me.TextBoxCCW5thWaitCondition.Text = "0"
        Me.TextBoxCCW5thWaitCondition.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelCCW5thNOKConditionUnit1
        '
        Me.LabelCCW5thNOKConditionUnit1.AutoSize = True
        Me.LabelCCW5thNOKConditionUnit1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW5thNOKConditionUnit1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW5thNOKConditionUnit1.Location = New System.Drawing.Point(107, 108)
        Me.LabelCCW5thNOKConditionUnit1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW5thNOKConditionUnit1.Name = "LabelCCW5thNOKConditionUnit1"
        Me.LabelCCW5thNOKConditionUnit1.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW5thNOKConditionUnit1.TabIndex = 173
        Me.LabelCCW5thNOKConditionUnit1.Text = "[]"
        '
        'LabelCCWWaitCondition5th
        '
        Me.LabelCCWWaitCondition5th.AutoSize = True
        Me.LabelCCWWaitCondition5th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCWWaitCondition5th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCWWaitCondition5th.Location = New System.Drawing.Point(5, 215)
        Me.LabelCCWWaitCondition5th.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCWWaitCondition5th.Name = "LabelCCWWaitCondition5th"
        Me.LabelCCWWaitCondition5th.Size = New System.Drawing.Size(95, 12)
        Me.LabelCCWWaitCondition5th.TabIndex = 182
        Me.LabelCCWWaitCondition5th.Text = "[ Wait Condition ]"
        '
        'LabelCCW5thNOKConditionUnit5
        '
        Me.LabelCCW5thNOKConditionUnit5.AutoSize = True
        Me.LabelCCW5thNOKConditionUnit5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW5thNOKConditionUnit5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW5thNOKConditionUnit5.Location = New System.Drawing.Point(107, 180)
        Me.LabelCCW5thNOKConditionUnit5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW5thNOKConditionUnit5.Name = "LabelCCW5thNOKConditionUnit5"
        Me.LabelCCW5thNOKConditionUnit5.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW5thNOKConditionUnit5.TabIndex = 177
        Me.LabelCCW5thNOKConditionUnit5.Text = "[]"
        '
        'LabelCCWNOKCondition5th
        '
        Me.LabelCCWNOKCondition5th.AutoSize = True
        Me.LabelCCWNOKCondition5th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCWNOKCondition5th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCWNOKCondition5th.Location = New System.Drawing.Point(5, 89)
        Me.LabelCCWNOKCondition5th.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCWNOKCondition5th.Name = "LabelCCWNOKCondition5th"
        Me.LabelCCWNOKCondition5th.Size = New System.Drawing.Size(96, 12)
        Me.LabelCCWNOKCondition5th.TabIndex = 202
        Me.LabelCCWNOKCondition5th.Text = "[ NOK Condition ]"
        '
        'LabelCCW5thNOKConditionUnit4
        '
        Me.LabelCCW5thNOKConditionUnit4.AutoSize = True
        Me.LabelCCW5thNOKConditionUnit4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW5thNOKConditionUnit4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW5thNOKConditionUnit4.Location = New System.Drawing.Point(107, 162)
        Me.LabelCCW5thNOKConditionUnit4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW5thNOKConditionUnit4.Name = "LabelCCW5thNOKConditionUnit4"
        Me.LabelCCW5thNOKConditionUnit4.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW5thNOKConditionUnit4.TabIndex = 176
        Me.LabelCCW5thNOKConditionUnit4.Text = "[]"
        '
        'LabelCCW5thSpeed
        '
        Me.LabelCCW5thSpeed.AutoSize = True
        Me.LabelCCW5thSpeed.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW5thSpeed.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW5thSpeed.Location = New System.Drawing.Point(107, 36)
        Me.LabelCCW5thSpeed.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW5thSpeed.Name = "LabelCCW5thSpeed"
        Me.LabelCCW5thSpeed.Size = New System.Drawing.Size(35, 12)
        Me.LabelCCW5thSpeed.TabIndex = 170
        Me.LabelCCW5thSpeed.Text = "min   "
        '
        'LabelCCW5thNOKConditionUnit3
        '
        Me.LabelCCW5thNOKConditionUnit3.AutoSize = True
        Me.LabelCCW5thNOKConditionUnit3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW5thNOKConditionUnit3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW5thNOKConditionUnit3.Location = New System.Drawing.Point(107, 144)
        Me.LabelCCW5thNOKConditionUnit3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW5thNOKConditionUnit3.Name = "LabelCCW5thNOKConditionUnit3"
        Me.LabelCCW5thNOKConditionUnit3.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW5thNOKConditionUnit3.TabIndex = 175
        Me.LabelCCW5thNOKConditionUnit3.Text = "[]"
        '
        'LabelCCW5thNOKCondition6
        '
        Me.LabelCCW5thNOKCondition6.AutoSize = True
        Me.LabelCCW5thNOKCondition6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW5thNOKCondition6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW5thNOKCondition6.Location = New System.Drawing.Point(9, 197)
        Me.LabelCCW5thNOKCondition6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW5thNOKCondition6.Name = "LabelCCW5thNOKCondition6"
        Me.LabelCCW5thNOKCondition6.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW5thNOKCondition6.TabIndex = 201
        Me.LabelCCW5thNOKCondition6.Text = "Clutch:"
        '
        'LabelCCW5thNOKConditionUnit2
        '
        Me.LabelCCW5thNOKConditionUnit2.AutoSize = True
        Me.LabelCCW5thNOKConditionUnit2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW5thNOKConditionUnit2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW5thNOKConditionUnit2.Location = New System.Drawing.Point(107, 126)
        Me.LabelCCW5thNOKConditionUnit2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW5thNOKConditionUnit2.Name = "LabelCCW5thNOKConditionUnit2"
        Me.LabelCCW5thNOKConditionUnit2.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW5thNOKConditionUnit2.TabIndex = 174
        Me.LabelCCW5thNOKConditionUnit2.Text = "[]"
        '
        'LabelCCWOKCondition5th
        '
        Me.LabelCCWOKCondition5th.AutoSize = True
        Me.LabelCCWOKCondition5th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCWOKCondition5th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCWOKCondition5th.Location = New System.Drawing.Point(5, 53)
        Me.LabelCCWOKCondition5th.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCWOKCondition5th.Name = "LabelCCWOKCondition5th"
        Me.LabelCCWOKCondition5th.Size = New System.Drawing.Size(88, 12)
        Me.LabelCCWOKCondition5th.TabIndex = 183
        Me.LabelCCWOKCondition5th.Text = "[ OK Condition ]"
        '
        'LabelCCW5thNOKCondition5
        '
        Me.LabelCCW5thNOKCondition5.AutoSize = True
        Me.LabelCCW5thNOKCondition5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW5thNOKCondition5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW5thNOKCondition5.Location = New System.Drawing.Point(9, 179)
        Me.LabelCCW5thNOKCondition5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW5thNOKCondition5.Name = "LabelCCW5thNOKCondition5"
        Me.LabelCCW5thNOKCondition5.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW5thNOKCondition5.TabIndex = 200
        Me.LabelCCW5thNOKCondition5.Text = "Clutch:"
        '
        'LabelCCW5thNOKCondition4
        '
        Me.LabelCCW5thNOKCondition4.AutoSize = True
        Me.LabelCCW5thNOKCondition4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW5thNOKCondition4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW5thNOKCondition4.Location = New System.Drawing.Point(9, 161)
        Me.LabelCCW5thNOKCondition4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW5thNOKCondition4.Name = "LabelCCW5thNOKCondition4"
        Me.LabelCCW5thNOKCondition4.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW5thNOKCondition4.TabIndex = 199
        Me.LabelCCW5thNOKCondition4.Text = "Clutch:"
        '
        'LabelCCW5thNOKCondition3
        '
        Me.LabelCCW5thNOKCondition3.AutoSize = True
        Me.LabelCCW5thNOKCondition3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW5thNOKCondition3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW5thNOKCondition3.Location = New System.Drawing.Point(9, 143)
        Me.LabelCCW5thNOKCondition3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW5thNOKCondition3.Name = "LabelCCW5thNOKCondition3"
        Me.LabelCCW5thNOKCondition3.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW5thNOKCondition3.TabIndex = 198
        Me.LabelCCW5thNOKCondition3.Text = "Clutch:"
        '
        'LabelCCW5thNOKCondition2
        '
        Me.LabelCCW5thNOKCondition2.AutoSize = True
        Me.LabelCCW5thNOKCondition2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW5thNOKCondition2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW5thNOKCondition2.Location = New System.Drawing.Point(9, 125)
        Me.LabelCCW5thNOKCondition2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW5thNOKCondition2.Name = "LabelCCW5thNOKCondition2"
        Me.LabelCCW5thNOKCondition2.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW5thNOKCondition2.TabIndex = 197
        Me.LabelCCW5thNOKCondition2.Text = "Clutch:"
        '
        'LabelCCW5thNOKCondition1
        '
        Me.LabelCCW5thNOKCondition1.AutoSize = True
        Me.LabelCCW5thNOKCondition1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW5thNOKCondition1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW5thNOKCondition1.Location = New System.Drawing.Point(9, 107)
        Me.LabelCCW5thNOKCondition1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW5thNOKCondition1.Name = "LabelCCW5thNOKCondition1"
        Me.LabelCCW5thNOKCondition1.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW5thNOKCondition1.TabIndex = 196
        Me.LabelCCW5thNOKCondition1.Text = "Clutch:"
        '
        'TextBoxCCW5thNOKCondition6
        '
        Me.TextBoxCCW5thNOKCondition6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW5thNOKCondition6.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW5thNOKCondition6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW5thNOKCondition6.Location = New System.Drawing.Point(56, 197)
        Me.TextBoxCCW5thNOKCondition6.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW5thNOKCondition6.MaxLength = 32
        Me.TextBoxCCW5thNOKCondition6.Name = "TextBoxCCW5thNOKCondition6"
        Me.TextBoxCCW5thNOKCondition6.ReadOnly = True
        Me.TextBoxCCW5thNOKCondition6.ShortcutsEnabled = False
        Me.TextBoxCCW5thNOKCondition6.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW5thNOKCondition6.TabIndex = 195
        Me.TextBoxCCW5thNOKCondition6.Text = "0"
        Me.TextBoxCCW5thNOKCondition6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCCW5thNOKCondition5
        '
        Me.TextBoxCCW5thNOKCondition5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW5thNOKCondition5.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW5thNOKCondition5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW5thNOKCondition5.Location = New System.Drawing.Point(56, 179)
        Me.TextBoxCCW5thNOKCondition5.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW5thNOKCondition5.MaxLength = 32
        Me.TextBoxCCW5thNOKCondition5.Name = "TextBoxCCW5thNOKCondition5"
        Me.TextBoxCCW5thNOKCondition5.ReadOnly = True
        Me.TextBoxCCW5thNOKCondition5.ShortcutsEnabled = False
        Me.TextBoxCCW5thNOKCondition5.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW5thNOKCondition5.TabIndex = 194
        Me.TextBoxCCW5thNOKCondition5.Text = "0"
        Me.TextBoxCCW5thNOKCondition5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCCW5thNOKCondition4
        '
        Me.TextBoxCCW5thNOKCondition4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW5thNOKCondition4.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW5thNOKCondition4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW5thNOKCondition4.Location = New System.Drawing.Point(56, 161)
        Me.TextBoxCCW5thNOKCondition4.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW5thNOKCondition4.MaxLength = 32
        Me.TextBoxCCW5thNOKCondition4.Name = "TextBoxCCW5thNOKCondition4"
        Me.TextBoxCCW5thNOKCondition4.ReadOnly = True
        Me.TextBoxCCW5thNOKCondition4.ShortcutsEnabled = False
        Me.TextBoxCCW5thNOKCondition4.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW5thNOKCondition4.TabIndex = 193
        Me.TextBoxCCW5thNOKCondition4.Text = "0"
        Me.TextBoxCCW5thNOKCondition4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCCW5thNOKCondition3
        '
        Me.TextBoxCCW5thNOKCondition3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW5thNOKCondition3.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW5thNOKCondition3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW5thNOKCondition3.Location = New System.Drawing.Point(56, 143)
        Me.TextBoxCCW5thNOKCondition3.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW5thNOKCondition3.MaxLength = 32
        Me.TextBoxCCW5thNOKCondition3.Name = "TextBoxCCW5thNOKCondition3"
        Me.TextBoxCCW5thNOKCondition3.ReadOnly = True
        Me.TextBoxCCW5thNOKCondition3.ShortcutsEnabled = False
        Me.TextBoxCCW5thNOKCondition3.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW5thNOKCondition3.TabIndex = 192
        Me.TextBoxCCW5thNOKCondition3.Text = "0"
        Me.TextBoxCCW5thNOKCondition3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCCW5thNOKCondition2
        '
        Me.TextBoxCCW5thNOKCondition2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW5thNOKCondition2.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW5thNOKCondition2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW5thNOKCondition2.Location = New System.Drawing.Point(56, 125)
        Me.TextBoxCCW5thNOKCondition2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW5thNOKCondition2.MaxLength = 32
        Me.TextBoxCCW5thNOKCondition2.Name = "TextBoxCCW5thNOKCondition2"
        Me.TextBoxCCW5thNOKCondition2.ReadOnly = True
        Me.TextBoxCCW5thNOKCondition2.ShortcutsEnabled = False
        Me.TextBoxCCW5thNOKCondition2.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW5thNOKCondition2.TabIndex = 191
        Me.TextBoxCCW5thNOKCondition2.Text = "0"
        Me.TextBoxCCW5thNOKCondition2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCCW5thNOKCondition1
        '
        Me.TextBoxCCW5thNOKCondition1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW5thNOKCondition1.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW5thNOKCondition1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW5thNOKCondition1.Location = New System.Drawing.Point(56, 107)
        Me.TextBoxCCW5thNOKCondition1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW5thNOKCondition1.MaxLength = 32
        Me.TextBoxCCW5thNOKCondition1.Name = "TextBoxCCW5thNOKCondition1"
        Me.TextBoxCCW5thNOKCondition1.ReadOnly = True
        Me.TextBoxCCW5thNOKCondition1.ShortcutsEnabled = False
        Me.TextBoxCCW5thNOKCondition1.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW5thNOKCondition1.TabIndex = 190
        Me.TextBoxCCW5thNOKCondition1.Text = "0"
        Me.TextBoxCCW5thNOKCondition1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxREConditionUnit5th
        '
        Me.TextBoxREConditionUnit5th.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxREConditionUnit5th.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxREConditionUnit5th.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxREConditionUnit5th.Location = New System.Drawing.Point(56, 71)
        Me.TextBoxREConditionUnit5th.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxREConditionUnit5th.MaxLength = 32
        Me.TextBoxREConditionUnit5th.Name = "TextBoxREConditionUnit5th"
        Me.TextBoxREConditionUnit5th.ReadOnly = True
        Me.TextBoxREConditionUnit5th.ShortcutsEnabled = False
        Me.TextBoxREConditionUnit5th.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxREConditionUnit5th.TabIndex = 164
        Me.TextBoxREConditionUnit5th.Text = "0"
        Me.TextBoxREConditionUnit5th.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxRECondition5th
        '
        Me.TextBoxRECondition5th.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxRECondition5th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.TextBoxRECondition5th.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxRECondition5th.Location = New System.Drawing.Point(9, 71)
        Me.TextBoxRECondition5th.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxRECondition5th.MaxLength = 32
        Me.TextBoxRECondition5th.Name = "TextBoxRECondition5th"
        Me.TextBoxRECondition5th.ReadOnly = True
        Me.TextBoxRECondition5th.ShortcutsEnabled = False
        Me.TextBoxRECondition5th.Size = New System.Drawing.Size(50, 12)
        Me.TextBoxRECondition5th.TabIndex = 163
        Me.TextBoxRECondition5th.Text = "Clutch:"
        '
        'TextBoxRESpeed5th
        '
        Me.TextBoxRESpeed5th.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxRESpeed5th.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxRESpeed5th.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxRESpeed5th.Location = New System.Drawing.Point(56, 35)
        Me.TextBoxRESpeed5th.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxRESpeed5th.MaxLength = 32
        Me.TextBoxRESpeed5th.Name = "TextBoxRESpeed5th"
        Me.TextBoxRESpeed5th.ReadOnly = True
        Me.TextBoxRESpeed5th.ShortcutsEnabled = False
        Me.TextBoxRESpeed5th.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxRESpeed5th.TabIndex = 162
        Me.TextBoxRESpeed5th.Text = "0"
        Me.TextBoxRESpeed5th.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelCCWSpeed5th
        '
        Me.LabelCCWSpeed5th.AutoSize = True
        Me.LabelCCWSpeed5th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCWSpeed5th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCWSpeed5th.Location = New System.Drawing.Point(5, 20)
        Me.LabelCCWSpeed5th.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCWSpeed5th.Name = "LabelCCWSpeed5th"
        Me.LabelCCWSpeed5th.Size = New System.Drawing.Size(38, 12)
        Me.LabelCCWSpeed5th.TabIndex = 161
        Me.LabelCCWSpeed5th.Text = "Speed:"
        '
        'LabelCCWPhase5th
        '
        Me.LabelCCWPhase5th.AutoSize = True
        Me.LabelCCWPhase5th.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.LabelCCWPhase5th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCWPhase5th.Location = New System.Drawing.Point(36, 0)
        Me.LabelCCWPhase5th.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCWPhase5th.Name = "LabelCCWPhase5th"
        Me.LabelCCWPhase5th.Size = New System.Drawing.Size(83, 15)
        Me.LabelCCWPhase5th.TabIndex = 0
        Me.LabelCCWPhase5th.Text = "5th. phase"
        '
        'LabelCCWConditionUnit5th
        '
        Me.LabelCCWConditionUnit5th.AutoSize = True
        Me.LabelCCWConditionUnit5th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCWConditionUnit5th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCWConditionUnit5th.Location = New System.Drawing.Point(107, 72)
        Me.LabelCCWConditionUnit5th.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCWConditionUnit5th.Name = "LabelCCWConditionUnit5th"
        Me.LabelCCWConditionUnit5th.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCWConditionUnit5th.TabIndex = 69
        Me.LabelCCWConditionUnit5th.Text = "[]"
        '
        'GroupBoxRE4th
        '
        Me.GroupBoxRE4th.Controls.Add(Me.LabelCCW4thWaitConditionUnit)
        Me.GroupBoxRE4th.Controls.Add(Me.LabelCCW4thNOKConditionUnit6)
        Me.GroupBoxRE4th.Controls.Add(Me.LabelCCW4thWaitCondition)
        Me.GroupBoxRE4th.Controls.Add(Me.LabelCCW4thRadical)
        Me.GroupBoxRE4th.Controls.Add(Me.TextBoxCCW4thWaitCondition)
        Me.GroupBoxRE4th.Controls.Add(Me.LabelCCW4thNOKConditionUnit1)
        Me.GroupBoxRE4th.Controls.Add(Me.LabelCCWWaitCondition4th)
        Me.GroupBoxRE4th.Controls.Add(Me.LabelCCW4thNOKConditionUnit5)
        Me.GroupBoxRE4th.Controls.Add(Me.LabelCCWNOKCondition4th)
        Me.GroupBoxRE4th.Controls.Add(Me.LabelCCW4thNOKConditionUnit4)
        Me.GroupBoxRE4th.Controls.Add(Me.LabelCCW4thSpeed)
        Me.GroupBoxRE4th.Controls.Add(Me.LabelCCW4thNOKConditionUnit3)
        Me.GroupBoxRE4th.Controls.Add(Me.LabelCCW4thNOKCondition6)
        Me.GroupBoxRE4th.Controls.Add(Me.LabelCCW4thNOKConditionUnit2)
        Me.GroupBoxRE4th.Controls.Add(Me.LabelCCW4thNOKCondition5)
        Me.GroupBoxRE4th.Controls.Add(Me.LabelCCWOKCondition4th)
        Me.GroupBoxRE4th.Controls.Add(Me.LabelCCW4thNOKCondition4)
        Me.GroupBoxRE4th.Controls.Add(Me.LabelCCW4thNOKCondition3)
        Me.GroupBoxRE4th.Controls.Add(Me.LabelCCW4thNOKCondition2)
        Me.GroupBoxRE4th.Controls.Add(Me.LabelCCW4thNOKCondition1)
        Me.GroupBoxRE4th.Controls.Add(Me.TextBoxCCW4thNOKCondition6)
        Me.GroupBoxRE4th.Controls.Add(Me.TextBoxCCW4thNOKCondition5)
        Me.GroupBoxRE4th.Controls.Add(Me.TextBoxCCW4thNOKCondition4)
        Me.GroupBoxRE4th.Controls.Add(Me.TextBoxCCW4thNOKCondition3)
        Me.GroupBoxRE4th.Controls.Add(Me.TextBoxCCW4thNOKCondition2)
        Me.GroupBoxRE4th.Controls.Add(Me.TextBoxCCW4thNOKCondition1)
        Me.GroupBoxRE4th.Controls.Add(Me.TextBoxREConditionUnit4th)
        Me.GroupBoxRE4th.Controls.Add(Me.TextBoxRECondition4th)
        Me.GroupBoxRE4th.Controls.Add(Me.TextBoxRESpeed4th)
        Me.GroupBoxRE4th.Controls.Add(Me.LabelCCWSpeed4th)
        Me.GroupBoxRE4th.Controls.Add(Me.LabelCCWPhase4th)
        Me.GroupBoxRE4th.Controls.Add(Me.LabelCCWConditionUnit4th)
        Me.GroupBoxRE4th.Location = New System.Drawing.Point(457, 5)
        Me.GroupBoxRE4th.Name = "GroupBoxRE4th"
        Me.GroupBoxRE4th.Size = New System.Drawing.Size(150, 249)
        Me.GroupBoxRE4th.TabIndex = 163
        Me.GroupBoxRE4th.TabStop = False
        '
        'LabelCCW4thWaitConditionUnit
        '
        Me.LabelCCW4thWaitConditionUnit.AutoSize = True
        Me.LabelCCW4thWaitConditionUnit.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW4thWaitConditionUnit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW4thWaitConditionUnit.Location = New System.Drawing.Point(107, 232)
        Me.LabelCCW4thWaitConditionUnit.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW4thWaitConditionUnit.Name = "LabelCCW4thWaitConditionUnit"
        Me.LabelCCW4thWaitConditionUnit.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW4thWaitConditionUnit.TabIndex = 180
        Me.LabelCCW4thWaitConditionUnit.Text = "[]"
        '
        'LabelCCW4thNOKConditionUnit6
        '
        Me.LabelCCW4thNOKConditionUnit6.AutoSize = True
        Me.LabelCCW4thNOKConditionUnit6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW4thNOKConditionUnit6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW4thNOKConditionUnit6.Location = New System.Drawing.Point(107, 198)
        Me.LabelCCW4thNOKConditionUnit6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW4thNOKConditionUnit6.Name = "LabelCCW4thNOKConditionUnit6"
        Me.LabelCCW4thNOKConditionUnit6.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW4thNOKConditionUnit6.TabIndex = 178
        Me.LabelCCW4thNOKConditionUnit6.Text = "[]"
        '
        'LabelCCW4thWaitCondition
        '
        Me.LabelCCW4thWaitCondition.AutoSize = True
        Me.LabelCCW4thWaitCondition.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW4thWaitCondition.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW4thWaitCondition.Location = New System.Drawing.Point(9, 231)
        Me.LabelCCW4thWaitCondition.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW4thWaitCondition.Name = "LabelCCW4thWaitCondition"
        Me.LabelCCW4thWaitCondition.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW4thWaitCondition.TabIndex = 183
        Me.LabelCCW4thWaitCondition.Text = "Clutch:"
        '
        'LabelCCW4thRadical
        '
        Me.LabelCCW4thRadical.AutoSize = True
        Me.LabelCCW4thRadical.Font = New System.Drawing.Font("MS UI Gothic", 6.0!)
        Me.LabelCCW4thRadical.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW4thRadical.Location = New System.Drawing.Point(128, 34)
        Me.LabelCCW4thRadical.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW4thRadical.Name = "LabelCCW4thRadical"
        Me.LabelCCW4thRadical.Size = New System.Drawing.Size(13, 8)
        Me.LabelCCW4thRadical.TabIndex = 169
        Me.LabelCCW4thRadical.Text = "-1"
        '
        'TextBoxCCW4thWaitCondition
        '
        Me.TextBoxCCW4thWaitCondition.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW4thWaitCondition.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW4thWaitCondition.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW4thWaitCondition.Location = New System.Drawing.Point(56, 231)
        Me.TextBoxCCW4thWaitCondition.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW4thWaitCondition.MaxLength = 32
        Me.TextBoxCCW4thWaitCondition.Name = "TextBoxCCW4thWaitCondition"
        Me.TextBoxCCW4thWaitCondition.ReadOnly = True
        Me.TextBoxCCW4thWaitCondition.ShortcutsEnabled = False
        Me.TextBoxCCW4thWaitCondition.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW4thWaitCondition.TabIndex = 181
        Me.TextBoxCCW4thWaitCondition.Text = "0"
        Me.TextBoxCCW4thWaitCondition.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelCCW4thNOKConditionUnit1
        '
        Me.LabelCCW4thNOKConditionUnit1.AutoSize = True
        Me.LabelCCW4thNOKConditionUnit1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW4thNOKConditionUnit1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW4thNOKConditionUnit1.Location = New System.Drawing.Point(107, 108)
        Me.LabelCCW4thNOKConditionUnit1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW4thNOKConditionUnit1.Name = "LabelCCW4thNOKConditionUnit1"
        Me.LabelCCW4thNOKConditionUnit1.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW4thNOKConditionUnit1.TabIndex = 173
        Me.LabelCCW4thNOKConditionUnit1.Text = "[]"
        '
        'LabelCCWWaitCondition4th
        '
        Me.LabelCCWWaitCondition4th.AutoSize = True
        Me.LabelCCWWaitCondition4th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCWWaitCondition4th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCWWaitCondition4th.Location = New System.Drawing.Point(5, 215)
        Me.LabelCCWWaitCondition4th.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCWWaitCondition4th.Name = "LabelCCWWaitCondition4th"
        Me.LabelCCWWaitCondition4th.Size = New System.Drawing.Size(95, 12)
        Me.LabelCCWWaitCondition4th.TabIndex = 182
        Me.LabelCCWWaitCondition4th.Text = "[ Wait Condition ]"
        '
        'LabelCCW4thNOKConditionUnit5
        '
        Me.LabelCCW4thNOKConditionUnit5.AutoSize = True
        Me.LabelCCW4thNOKConditionUnit5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW4thNOKConditionUnit5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW4thNOKConditionUnit5.Location = New System.Drawing.Point(107, 180)
        Me.LabelCCW4thNOKConditionUnit5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW4thNOKConditionUnit5.Name = "LabelCCW4thNOKConditionUnit5"
        Me.LabelCCW4thNOKConditionUnit5.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW4thNOKConditionUnit5.TabIndex = 177
        Me.LabelCCW4thNOKConditionUnit5.Text = "[]"
        '
        'LabelCCWNOKCondition4th
        '
        Me.LabelCCWNOKCondition4th.AutoSize = True
        Me.LabelCCWNOKCondition4th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCWNOKCondition4th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCWNOKCondition4th.Location = New System.Drawing.Point(5, 89)
        Me.LabelCCWNOKCondition4th.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCWNOKCondition4th.Name = "LabelCCWNOKCondition4th"
        Me.LabelCCWNOKCondition4th.Size = New System.Drawing.Size(96, 12)
        Me.LabelCCWNOKCondition4th.TabIndex = 202
        Me.LabelCCWNOKCondition4th.Text = "[ NOK Condition ]"
        '
        'LabelCCW4thNOKConditionUnit4
        '
        Me.LabelCCW4thNOKConditionUnit4.AutoSize = True
        Me.LabelCCW4thNOKConditionUnit4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW4thNOKConditionUnit4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW4thNOKConditionUnit4.Location = New System.Drawing.Point(107, 162)
        Me.LabelCCW4thNOKConditionUnit4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW4thNOKConditionUnit4.Name = "LabelCCW4thNOKConditionUnit4"
        Me.LabelCCW4thNOKConditionUnit4.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW4thNOKConditionUnit4.TabIndex = 176
        Me.LabelCCW4thNOKConditionUnit4.Text = "[]"
        '
        'LabelCCW4thSpeed
        '
        Me.LabelCCW4thSpeed.AutoSize = True
        Me.LabelCCW4thSpeed.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW4thSpeed.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW4thSpeed.Location = New System.Drawing.Point(107, 36)
        Me.LabelCCW4thSpeed.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW4thSpeed.Name = "LabelCCW4thSpeed"
        Me.LabelCCW4thSpeed.Size = New System.Drawing.Size(35, 12)
        Me.LabelCCW4thSpeed.TabIndex = 170
        Me.LabelCCW4thSpeed.Text = "min   "
        '
        'LabelCCW4thNOKConditionUnit3
        '
        Me.LabelCCW4thNOKConditionUnit3.AutoSize = True
        Me.LabelCCW4thNOKConditionUnit3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW4thNOKConditionUnit3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW4thNOKConditionUnit3.Location = New System.Drawing.Point(107, 144)
        Me.LabelCCW4thNOKConditionUnit3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW4thNOKConditionUnit3.Name = "LabelCCW4thNOKConditionUnit3"
        Me.LabelCCW4thNOKConditionUnit3.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW4thNOKConditionUnit3.TabIndex = 175
        Me.LabelCCW4thNOKConditionUnit3.Text = "[]"
        '
        'LabelCCW4thNOKCondition6
        '
        Me.LabelCCW4thNOKCondition6.AutoSize = True
        Me.LabelCCW4thNOKCondition6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW4thNOKCondition6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW4thNOKCondition6.Location = New System.Drawing.Point(9, 197)
        Me.LabelCCW4thNOKCondition6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW4thNOKCondition6.Name = "LabelCCW4thNOKCondition6"
        Me.LabelCCW4thNOKCondition6.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW4thNOKCondition6.TabIndex = 201
        Me.LabelCCW4thNOKCondition6.Text = "Clutch:"
        '
        'LabelCCW4thNOKConditionUnit2
        '
        Me.LabelCCW4thNOKConditionUnit2.AutoSize = True
        Me.LabelCCW4thNOKConditionUnit2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW4thNOKConditionUnit2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW4thNOKConditionUnit2.Location = New System.Drawing.Point(107, 126)
        Me.LabelCCW4thNOKConditionUnit2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW4thNOKConditionUnit2.Name = "LabelCCW4thNOKConditionUnit2"
        Me.LabelCCW4thNOKConditionUnit2.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW4thNOKConditionUnit2.TabIndex = 174
        Me.LabelCCW4thNOKConditionUnit2.Text = "[]"
        '
        'LabelCCW4thNOKCondition5
        '
        Me.LabelCCW4thNOKCondition5.AutoSize = True
        Me.LabelCCW4thNOKCondition5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW4thNOKCondition5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW4thNOKCondition5.Location = New System.Drawing.Point(9, 179)
        Me.LabelCCW4thNOKCondition5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW4thNOKCondition5.Name = "LabelCCW4thNOKCondition5"
        Me.LabelCCW4thNOKCondition5.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW4thNOKCondition5.TabIndex = 200
        Me.LabelCCW4thNOKCondition5.Text = "Clutch:"
        '
        'LabelCCWOKCondition4th
        '
        Me.LabelCCWOKCondition4th.AutoSize = True
        Me.LabelCCWOKCondition4th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCWOKCondition4th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCWOKCondition4th.Location = New System.Drawing.Point(5, 53)
        Me.LabelCCWOKCondition4th.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCWOKCondition4th.Name = "LabelCCWOKCondition4th"
        Me.LabelCCWOKCondition4th.Size = New System.Drawing.Size(88, 12)
        Me.LabelCCWOKCondition4th.TabIndex = 182
        Me.LabelCCWOKCondition4th.Text = "[ OK Condition ]"
        '
        'LabelCCW4thNOKCondition4
        '
        Me.LabelCCW4thNOKCondition4.AutoSize = True
        Me.LabelCCW4thNOKCondition4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW4thNOKCondition4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW4thNOKCondition4.Location = New System.Drawing.Point(9, 161)
        Me.LabelCCW4thNOKCondition4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW4thNOKCondition4.Name = "LabelCCW4thNOKCondition4"
        Me.LabelCCW4thNOKCondition4.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW4thNOKCondition4.TabIndex = 199
        Me.LabelCCW4thNOKCondition4.Text = "Clutch:"
        '
        'LabelCCW4thNOKCondition3
        '
        Me.LabelCCW4thNOKCondition3.AutoSize = True
        Me.LabelCCW4thNOKCondition3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW4thNOKCondition3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW4thNOKCondition3.Location = New System.Drawing.Point(9, 143)
        Me.LabelCCW4thNOKCondition3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW4thNOKCondition3.Name = "LabelCCW4thNOKCondition3"
        Me.LabelCCW4thNOKCondition3.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW4thNOKCondition3.TabIndex = 198
        Me.LabelCCW4thNOKCondition3.Text = "Clutch:"
        '
        'LabelCCW4thNOKCondition2
        '
        Me.LabelCCW4thNOKCondition2.AutoSize = True
        Me.LabelCCW4thNOKCondition2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW4thNOKCondition2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW4thNOKCondition2.Location = New System.Drawing.Point(9, 125)
        Me.LabelCCW4thNOKCondition2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW4thNOKCondition2.Name = "LabelCCW4thNOKCondition2"
        Me.LabelCCW4thNOKCondition2.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW4thNOKCondition2.TabIndex = 197
        Me.LabelCCW4thNOKCondition2.Text = "Clutch:"
        '
        'LabelCCW4thNOKCondition1
        '
        Me.LabelCCW4thNOKCondition1.AutoSize = True
        Me.LabelCCW4thNOKCondition1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW4thNOKCondition1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW4thNOKCondition1.Location = New System.Drawing.Point(9, 107)
        Me.LabelCCW4thNOKCondition1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW4thNOKCondition1.Name = "LabelCCW4thNOKCondition1"
        Me.LabelCCW4thNOKCondition1.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW4thNOKCondition1.TabIndex = 196
        Me.LabelCCW4thNOKCondition1.Text = "Clutch:"
        '
        'TextBoxCCW4thNOKCondition6
        '
        Me.TextBoxCCW4thNOKCondition6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW4thNOKCondition6.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW4thNOKCondition6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW4thNOKCondition6.Location = New System.Drawing.Point(56, 197)
        Me.TextBoxCCW4thNOKCondition6.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW4thNOKCondition6.MaxLength = 32
        Me.TextBoxCCW4thNOKCondition6.Name = "TextBoxCCW4thNOKCondition6"
        Me.TextBoxCCW4thNOKCondition6.ReadOnly = True
        Me.TextBoxCCW4thNOKCondition6.ShortcutsEnabled = False
        Me.TextBoxCCW4thNOKCondition6.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW4thNOKCondition6.TabIndex = 195
        Me.TextBoxCCW4thNOKCondition6.Text = "0"
        Me.TextBoxCCW4thNOKCondition6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCCW4thNOKCondition5
        '
        Me.TextBoxCCW4thNOKCondition5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW4thNOKCondition5.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW4thNOKCondition5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW4thNOKCondition5.Location = New System.Drawing.Point(56, 179)
        Me.TextBoxCCW4thNOKCondition5.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW4thNOKCondition5.MaxLength = 32
        Me.TextBoxCCW4thNOKCondition5.Name = "TextBoxCCW4thNOKCondition5"
        Me.TextBoxCCW4thNOKCondition5.ReadOnly = True
        Me.TextBoxCCW4thNOKCondition5.ShortcutsEnabled = False
        Me.TextBoxCCW4thNOKCondition5.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW4thNOKCondition5.TabIndex = 194
        Me.TextBoxCCW4thNOKCondition5.Text = "0"
        Me.TextBoxCCW4thNOKCondition5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCCW4thNOKCondition4
        '
        Me.TextBoxCCW4thNOKCondition4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW4thNOKCondition4.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW4thNOKCondition4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW4thNOKCondition4.Location = New System.Drawing.Point(56, 161)
        Me.TextBoxCCW4thNOKCondition4.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW4thNOKCondition4.MaxLength = 32
        Me.TextBoxCCW4thNOKCondition4.Name = "TextBoxCCW4thNOKCondition4"
        Me.TextBoxCCW4thNOKCondition4.ReadOnly = True
        Me.TextBoxCCW4thNOKCondition4.ShortcutsEnabled = False
        Me.TextBoxCCW4thNOKCondition4.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW4thNOKCondition4.TabIndex = 193
        Me.TextBoxCCW4thNOKCondition4.Text = "0"
        Me.TextBoxCCW4thNOKCondition4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCCW4thNOKCondition3
        '
        Me.TextBoxCCW4thNOKCondition3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW4thNOKCondition3.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW4thNOKCondition3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW4thNOKCondition3.Location = New System.Drawing.Point(56, 143)
        Me.TextBoxCCW4thNOKCondition3.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW4thNOKCondition3.MaxLength = 32
        Me.TextBoxCCW4thNOKCondition3.Name = "TextBoxCCW4thNOKCondition3"
        Me.TextBoxCCW4thNOKCondition3.ReadOnly = True
        Me.TextBoxCCW4thNOKCondition3.ShortcutsEnabled = False
        Me.TextBoxCCW4thNOKCondition3.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW4thNOKCondition3.TabIndex = 192
        Me.TextBoxCCW4thNOKCondition3.Text = "0"
        Me.TextBoxCCW4thNOKCondition3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCCW4thNOKCondition2
        '
        Me.TextBoxCCW4thNOKCondition2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW4thNOKCondition2.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW4thNOKCondition2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW4thNOKCondition2.Location = New System.Drawing.Point(56, 125)
        Me.TextBoxCCW4thNOKCondition2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW4thNOKCondition2.MaxLength = 32
        Me.TextBoxCCW4thNOKCondition2.Name = "TextBoxCCW4thNOKCondition2"
        Me.TextBoxCCW4thNOKCondition2.ReadOnly = True
        Me.TextBoxCCW4thNOKCondition2.ShortcutsEnabled = False
        Me.TextBoxCCW4thNOKCondition2.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW4thNOKCondition2.TabIndex = 191
        Me.TextBoxCCW4thNOKCondition2.Text = "0"
        Me.TextBoxCCW4thNOKCondition2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCCW4thNOKCondition1
        '
        Me.TextBoxCCW4thNOKCondition1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW4thNOKCondition1.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW4thNOKCondition1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW4thNOKCondition1.Location = New System.Drawing.Point(56, 107)
        Me.TextBoxCCW4thNOKCondition1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW4thNOKCondition1.MaxLength = 32
        Me.TextBoxCCW4thNOKCondition1.Name = "TextBoxCCW4thNOKCondition1"
        Me.TextBoxCCW4thNOKCondition1.ReadOnly = True
        Me.TextBoxCCW4thNOKCondition1.ShortcutsEnabled = False
        Me.TextBoxCCW4thNOKCondition1.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW4thNOKCondition1.TabIndex = 190
        Me.TextBoxCCW4thNOKCondition1.Text = "0"
        Me.TextBoxCCW4thNOKCondition1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxREConditionUnit4th
        '
        Me.TextBoxREConditionUnit4th.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxREConditionUnit4th.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxREConditionUnit4th.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxREConditionUnit4th.Location = New System.Drawing.Point(56, 71)
        Me.TextBoxREConditionUnit4th.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxREConditionUnit4th.MaxLength = 32
        Me.TextBoxREConditionUnit4th.Name = "TextBoxREConditionUnit4th"
        Me.TextBoxREConditionUnit4th.ReadOnly = True
        Me.TextBoxREConditionUnit4th.ShortcutsEnabled = False
        Me.TextBoxREConditionUnit4th.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxREConditionUnit4th.TabIndex = 164
        Me.TextBoxREConditionUnit4th.Text = "0"
        Me.TextBoxREConditionUnit4th.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxRECondition4th
        '
        Me.TextBoxRECondition4th.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxRECondition4th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.TextBoxRECondition4th.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxRECondition4th.Location = New System.Drawing.Point(9, 71)
        Me.TextBoxRECondition4th.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxRECondition4th.MaxLength = 32
        Me.TextBoxRECondition4th.Name = "TextBoxRECondition4th"
        Me.TextBoxRECondition4th.ReadOnly = True
        Me.TextBoxRECondition4th.ShortcutsEnabled = False
        Me.TextBoxRECondition4th.Size = New System.Drawing.Size(50, 12)
        Me.TextBoxRECondition4th.TabIndex = 163
        Me.TextBoxRECondition4th.Text = "Clutch:"
        '
        'TextBoxRESpeed4th
        '
        Me.TextBoxRESpeed4th.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxRESpeed4th.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxRESpeed4th.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxRESpeed4th.Location = New System.Drawing.Point(56, 35)
        Me.TextBoxRESpeed4th.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxRESpeed4th.MaxLength = 32
        Me.TextBoxRESpeed4th.Name = "TextBoxRESpeed4th"
        Me.TextBoxRESpeed4th.ReadOnly = True
        Me.TextBoxRESpeed4th.ShortcutsEnabled = False
        Me.TextBoxRESpeed4th.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxRESpeed4th.TabIndex = 162
        Me.TextBoxRESpeed4th.Text = "0"
        Me.TextBoxRESpeed4th.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelCCWSpeed4th
        '
        Me.LabelCCWSpeed4th.AutoSize = True
    End Sub

#End Region
End Class
