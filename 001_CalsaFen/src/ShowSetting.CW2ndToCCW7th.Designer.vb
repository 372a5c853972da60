Partial Class ShowSetting
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.TextBoxCW2ndNOKCondition1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW2ndNOKCondition1.MaxLength = 32
        Me.TextBoxCW2ndNOKCondition1.Name = "TextBoxCW2ndNOKCondition1"
        Me.TextBoxCW2ndNOKCondition1.ReadOnly = True
        Me.TextBoxCW2ndNOKCondition1.ShortcutsEnabled = False
        Me.TextBoxCW2ndNOKCondition1.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW2ndNOKCondition1.TabIndex = 177
        Me.TextBoxCW2ndNOKCondition1.Text = "0"
        Me.TextBoxCW2ndNOKCondition1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxFWConditionUnit2nd
        '
        Me.TextBoxFWConditionUnit2nd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFWConditionUnit2nd.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxFWConditionUnit2nd.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxFWConditionUnit2nd.Location = New System.Drawing.Point(56, 71)
        Me.TextBoxFWConditionUnit2nd.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxFWConditionUnit2nd.MaxLength = 32
        Me.TextBoxFWConditionUnit2nd.Name = "TextBoxFWConditionUnit2nd"
        Me.TextBoxFWConditionUnit2nd.ReadOnly = True
        Me.TextBoxFWConditionUnit2nd.ShortcutsEnabled = False
        Me.TextBoxFWConditionUnit2nd.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxFWConditionUnit2nd.TabIndex = 164
        Me.TextBoxFWConditionUnit2nd.Text = "0"
        Me.TextBoxFWConditionUnit2nd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxFWCondition2nd
        '
        Me.TextBoxFWCondition2nd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFWCondition2nd.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.TextBoxFWCondition2nd.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxFWCondition2nd.Location = New System.Drawing.Point(9, 71)
        Me.TextBoxFWCondition2nd.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxFWCondition2nd.MaxLength = 32
        Me.TextBoxFWCondition2nd.Name = "TextBoxFWCondition2nd"
        Me.TextBoxFWCondition2nd.ReadOnly = True
        Me.TextBoxFWCondition2nd.ShortcutsEnabled = False
        Me.TextBoxFWCondition2nd.Size = New System.Drawing.Size(50, 12)
        Me.TextBoxFWCondition2nd.TabIndex = 163
        Me.TextBoxFWCondition2nd.Text = "Clutch:"
        '
        'TextBoxFWSpeed2nd
        '
        Me.TextBoxFWSpeed2nd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFWSpeed2nd.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxFWSpeed2nd.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxFWSpeed2nd.Location = New System.Drawing.Point(56, 35)
        Me.TextBoxFWSpeed2nd.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxFWSpeed2nd.MaxLength = 32
        Me.TextBoxFWSpeed2nd.Name = "TextBoxFWSpeed2nd"
        Me.TextBoxFWSpeed2nd.ReadOnly = True
        Me.TextBoxFWSpeed2nd.ShortcutsEnabled = False
        Me.TextBoxFWSpeed2nd.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxFWSpeed2nd.TabIndex = 162
        Me.TextBoxFWSpeed2nd.Text = "0"
        Me.TextBoxFWSpeed2nd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelCWPhase2nd
        '
        Me.LabelCWPhase2nd.AutoSize = True
        Me.LabelCWPhase2nd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.LabelCWPhase2nd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCWPhase2nd.Location = New System.Drawing.Point(35, 0)
        Me.LabelCWPhase2nd.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCWPhase2nd.Name = "LabelCWPhase2nd"
        Me.LabelCWPhase2nd.Size = New System.Drawing.Size(85, 15)
        Me.LabelCWPhase2nd.TabIndex = 0
        Me.LabelCWPhase2nd.Text = "2nd. phase"
        '
        'LabelCWConditionUnit2nd
        '
        Me.LabelCWConditionUnit2nd.AutoSize = True
        Me.LabelCWConditionUnit2nd.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCWConditionUnit2nd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCWConditionUnit2nd.Location = New System.Drawing.Point(107, 72)
        Me.LabelCWConditionUnit2nd.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCWConditionUnit2nd.Name = "LabelCWConditionUnit2nd"
        Me.LabelCWConditionUnit2nd.Size = New System.Drawing.Size(13, 12)
        Me.LabelCWConditionUnit2nd.TabIndex = 69
        Me.LabelCWConditionUnit2nd.Text = "[]"
        '
        'GroupBoxFW1st
        '
        Me.GroupBoxFW1st.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBoxFW1st.Controls.Add(Me.LabelCW1stWaitConditionUnit)
        Me.GroupBoxFW1st.Controls.Add(Me.LabelCW1stWaitCondition)
        Me.GroupBoxFW1st.Controls.Add(Me.TextBoxCW1stWaitCondition)
        Me.GroupBoxFW1st.Controls.Add(Me.LabelCWWaitCondition1st)
        Me.GroupBoxFW1st.Controls.Add(Me.LabelCWSpeed1st)
        Me.GroupBoxFW1st.Controls.Add(Me.LabelCW1stNOKConditionUnit6)
        Me.GroupBoxFW1st.Controls.Add(Me.LabelCW1stNOKConditionUnit1)
        Me.GroupBoxFW1st.Controls.Add(Me.LabelCW1stNOKConditionUnit5)
        Me.GroupBoxFW1st.Controls.Add(Me.LabelCW1stRadical)
        Me.GroupBoxFW1st.Controls.Add(Me.LabelCW1stNOKConditionUnit4)
        Me.GroupBoxFW1st.Controls.Add(Me.LabelCWOKCondition1st)
        Me.GroupBoxFW1st.Controls.Add(Me.LabelCW1stNOKConditionUnit3)
        Me.GroupBoxFW1st.Controls.Add(Me.LabelCW1stSpeed)
        Me.GroupBoxFW1st.Controls.Add(Me.LabelCW1stNOKConditionUnit2)
        Me.GroupBoxFW1st.Controls.Add(Me.LabelCWNOKCondition1st)
        Me.GroupBoxFW1st.Controls.Add(Me.LabelCW1stNOKCondition6)
        Me.GroupBoxFW1st.Controls.Add(Me.LabelCW1stNOKCondition5)
        Me.GroupBoxFW1st.Controls.Add(Me.LabelCW1stNOKCondition4)
        Me.GroupBoxFW1st.Controls.Add(Me.LabelCW1stNOKCondition3)
        Me.GroupBoxFW1st.Controls.Add(Me.LabelCW1stNOKCondition2)
        Me.GroupBoxFW1st.Controls.Add(Me.LabelCW1stNOKCondition1)
        Me.GroupBoxFW1st.Controls.Add(Me.TextBoxCW1stNOKCondition6)
        Me.GroupBoxFW1st.Controls.Add(Me.TextBoxCW1stNOKCondition5)
        Me.GroupBoxFW1st.Controls.Add(Me.TextBoxCW1stNOKCondition4)
        Me.GroupBoxFW1st.Controls.Add(Me.TextBoxCW1stNOKCondition3)
        Me.GroupBoxFW1st.Controls.Add(Me.TextBoxCW1stNOKCondition2)
        Me.GroupBoxFW1st.Controls.Add(Me.TextBoxCW1stNOKCondition1)
        Me.GroupBoxFW1st.Controls.Add(Me.TextBoxFWConditionUnit1st)
        Me.GroupBoxFW1st.Controls.Add(Me.TextBoxFWCondition1st)
        Me.GroupBoxFW1st.Controls.Add(Me.TextBoxFWSpeed1st)
        Me.GroupBoxFW1st.Controls.Add(Me.LabelCWPhase1st)
        Me.GroupBoxFW1st.Controls.Add(Me.LabelCWConditionUnit1st)
        Me.GroupBoxFW1st.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBoxFW1st.Location = New System.Drawing.Point(13, 5)
        Me.GroupBoxFW1st.Name = "GroupBoxFW1st"
        Me.GroupBoxFW1st.Size = New System.Drawing.Size(150, 249)
        Me.GroupBoxFW1st.TabIndex = 153
        Me.GroupBoxFW1st.TabStop = False
        '
        'LabelCW1stWaitConditionUnit
        '
        Me.LabelCW1stWaitConditionUnit.AutoSize = True
        Me.LabelCW1stWaitConditionUnit.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW1stWaitConditionUnit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW1stWaitConditionUnit.Location = New System.Drawing.Point(107, 232)
        Me.LabelCW1stWaitConditionUnit.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW1stWaitConditionUnit.Name = "LabelCW1stWaitConditionUnit"
        Me.LabelCW1stWaitConditionUnit.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW1stWaitConditionUnit.TabIndex = 171
        Me.LabelCW1stWaitConditionUnit.Text = "[]"
        '
        'LabelCW1stWaitCondition
        '
        Me.LabelCW1stWaitCondition.AutoSize = True
        Me.LabelCW1stWaitCondition.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW1stWaitCondition.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW1stWaitCondition.Location = New System.Drawing.Point(9, 231)
        Me.LabelCW1stWaitCondition.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW1stWaitCondition.Name = "LabelCW1stWaitCondition"
        Me.LabelCW1stWaitCondition.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW1stWaitCondition.TabIndex = 179
        Me.LabelCW1stWaitCondition.Text = "Clutch:"
        '
        'TextBoxCW1stWaitCondition
        '
        Me.TextBoxCW1stWaitCondition.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW1stWaitCondition.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW1stWaitCondition.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW1stWaitCondition.Location = New System.Drawing.Point(56, 231)
        Me.TextBoxCW1stWaitCondition.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW1stWaitCondition.MaxLength = 32
        Me.TextBoxCW1stWaitCondition.Name = "TextBoxCW1stWaitCondition"
        Me.TextBoxCW1stWaitCondition.ReadOnly = True
        Me.TextBoxCW1stWaitCondition.ShortcutsEnabled = False
        Me.TextBoxCW1stWaitCondition.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW1stWaitCondition.TabIndex = 172
        Me.TextBoxCW1stWaitCondition.Text = "0"
        Me.TextBoxCW1stWaitCondition.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelCWWaitCondition1st
        '
        Me.LabelCWWaitCondition1st.AutoSize = True
        Me.LabelCWWaitCondition1st.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCWWaitCondition1st.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCWWaitCondition1st.Location = New System.Drawing.Point(5, 215)
        Me.LabelCWWaitCondition1st.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCWWaitCondition1st.Name = "LabelCWWaitCondition1st"
        Me.LabelCWWaitCondition1st.Size = New System.Drawing.Size(95, 12)
        Me.LabelCWWaitCondition1st.TabIndex = 178
        Me.LabelCWWaitCondition1st.Text = "[ Wait Condition ]"
        '
        'LabelCWSpeed1st
        '
        Me.LabelCWSpeed1st.AutoSize = True
        Me.LabelCWSpeed1st.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCWSpeed1st.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCWSpeed1st.Location = New System.Drawing.Point(5, 20)
        Me.LabelCWSpeed1st.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCWSpeed1st.Name = "LabelCWSpeed1st"
        Me.LabelCWSpeed1st.Size = New System.Drawing.Size(38, 12)
        Me.LabelCWSpeed1st.TabIndex = 161
        Me.LabelCWSpeed1st.Text = "Speed:"
        '
        'LabelCW1stNOKConditionUnit6
        '
        Me.LabelCW1stNOKConditionUnit6.AutoSize = True
        Me.LabelCW1stNOKConditionUnit6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW1stNOKConditionUnit6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW1stNOKConditionUnit6.Location = New System.Drawing.Point(107, 198)
        Me.LabelCW1stNOKConditionUnit6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW1stNOKConditionUnit6.Name = "LabelCW1stNOKConditionUnit6"
        Me.LabelCW1stNOKConditionUnit6.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW1stNOKConditionUnit6.TabIndex = 165
        Me.LabelCW1stNOKConditionUnit6.Text = "[]"
        '
        'LabelCW1stNOKConditionUnit1
        '
        Me.LabelCW1stNOKConditionUnit1.AutoSize = True
        Me.LabelCW1stNOKConditionUnit1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW1stNOKConditionUnit1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW1stNOKConditionUnit1.Location = New System.Drawing.Point(107, 108)
        Me.LabelCW1stNOKConditionUnit1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW1stNOKConditionUnit1.Name = "LabelCW1stNOKConditionUnit1"
        Me.LabelCW1stNOKConditionUnit1.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW1stNOKConditionUnit1.TabIndex = 160
        Me.LabelCW1stNOKConditionUnit1.Text = "[]"
        '
        'LabelCW1stNOKConditionUnit5
        '
        Me.LabelCW1stNOKConditionUnit5.AutoSize = True
        Me.LabelCW1stNOKConditionUnit5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW1stNOKConditionUnit5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW1stNOKConditionUnit5.Location = New System.Drawing.Point(107, 180)
        Me.LabelCW1stNOKConditionUnit5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW1stNOKConditionUnit5.Name = "LabelCW1stNOKConditionUnit5"
        Me.LabelCW1stNOKConditionUnit5.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW1stNOKConditionUnit5.TabIndex = 164
        Me.LabelCW1stNOKConditionUnit5.Text = "[]"
        '
        'LabelCW1stRadical
        '
        Me.LabelCW1stRadical.AutoSize = True
        Me.LabelCW1stRadical.Font = New System.Drawing.Font("MS UI Gothic", 6.0!)
        Me.LabelCW1stRadical.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW1stRadical.Location = New System.Drawing.Point(128, 34)
        Me.LabelCW1stRadical.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW1stRadical.Name = "LabelCW1stRadical"
        Me.LabelCW1stRadical.Size = New System.Drawing.Size(13, 8)
        Me.LabelCW1stRadical.TabIndex = 160
        Me.LabelCW1stRadical.Text = "-1"
        '
        'LabelCW1stNOKConditionUnit4
        '
        Me.LabelCW1stNOKConditionUnit4.AutoSize = True
        Me.LabelCW1stNOKConditionUnit4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW1stNOKConditionUnit4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW1stNOKConditionUnit4.Location = New System.Drawing.Point(107, 162)
        Me.LabelCW1stNOKConditionUnit4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW1stNOKConditionUnit4.Name = "LabelCW1stNOKConditionUnit4"
        Me.LabelCW1stNOKConditionUnit4.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW1stNOKConditionUnit4.TabIndex = 163
        Me.LabelCW1stNOKConditionUnit4.Text = "[]"
        '
        'LabelCWOKCondition1st
        '
        Me.LabelCWOKCondition1st.AutoSize = True
        Me.LabelCWOKCondition1st.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCWOKCondition1st.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCWOKCondition1st.Location = New System.Drawing.Point(5, 53)
        Me.LabelCWOKCondition1st.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCWOKCondition1st.Name = "LabelCWOKCondition1st"
        Me.LabelCWOKCondition1st.Size = New System.Drawing.Size(88, 12)
        Me.LabelCWOKCondition1st.TabIndex = 178
        Me.LabelCWOKCondition1st.Text = "[ OK Condition ]"
        '
        'LabelCW1stNOKConditionUnit3
        '
        Me.LabelCW1stNOKConditionUnit3.AutoSize = True
        Me.LabelCW1stNOKConditionUnit3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW1stNOKConditionUnit3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW1stNOKConditionUnit3.Location = New System.Drawing.Point(107, 144)
        Me.LabelCW1stNOKConditionUnit3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW1stNOKConditionUnit3.Name = "LabelCW1stNOKConditionUnit3"
        Me.LabelCW1stNOKConditionUnit3.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW1stNOKConditionUnit3.TabIndex = 162
        Me.LabelCW1stNOKConditionUnit3.Text = "[]"
        '
        'LabelCW1stSpeed
        '
        Me.LabelCW1stSpeed.AutoSize = True
        Me.LabelCW1stSpeed.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW1stSpeed.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW1stSpeed.Location = New System.Drawing.Point(107, 36)
        Me.LabelCW1stSpeed.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW1stSpeed.Name = "LabelCW1stSpeed"
        Me.LabelCW1stSpeed.Size = New System.Drawing.Size(35, 12)
        Me.LabelCW1stSpeed.TabIndex = 161
        Me.LabelCW1stSpeed.Text = "min   "
        '
        'LabelCW1stNOKConditionUnit2
        '
        Me.LabelCW1stNOKConditionUnit2.AutoSize = True
        Me.LabelCW1stNOKConditionUnit2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW1stNOKConditionUnit2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW1stNOKConditionUnit2.Location = New System.Drawing.Point(107, 126)
        Me.LabelCW1stNOKConditionUnit2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW1stNOKConditionUnit2.Name = "LabelCW1stNOKConditionUnit2"
        Me.LabelCW1stNOKConditionUnit2.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW1stNOKConditionUnit2.TabIndex = 161
        Me.LabelCW1stNOKConditionUnit2.Text = "[]"
        '
        'LabelCWNOKCondition1st
        '
        Me.LabelCWNOKCondition1st.AutoSize = True
        Me.LabelCWNOKCondition1st.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCWNOKCondition1st.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCWNOKCondition1st.Location = New System.Drawing.Point(5, 89)
        Me.LabelCWNOKCondition1st.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCWNOKCondition1st.Name = "LabelCWNOKCondition1st"
        Me.LabelCWNOKCondition1st.Size = New System.Drawing.Size(96, 12)
        Me.LabelCWNOKCondition1st.TabIndex = 177
        Me.LabelCWNOKCondition1st.Text = "[ NOK Condition ]"
        '
        'LabelCW1stNOKCondition6
        '
        Me.LabelCW1stNOKCondition6.AutoSize = True
        Me.LabelCW1stNOKCondition6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW1stNOKCondition6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW1stNOKCondition6.Location = New System.Drawing.Point(9, 197)
        Me.LabelCW1stNOKCondition6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW1stNOKCondition6.Name = "LabelCW1stNOKCondition6"
        Me.LabelCW1stNOKCondition6.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW1stNOKCondition6.TabIndex = 176
        Me.LabelCW1stNOKCondition6.Text = "Clutch:"
        '
        'LabelCW1stNOKCondition5
        '
        Me.LabelCW1stNOKCondition5.AutoSize = True
        Me.LabelCW1stNOKCondition5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW1stNOKCondition5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW1stNOKCondition5.Location = New System.Drawing.Point(9, 179)
        Me.LabelCW1stNOKCondition5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW1stNOKCondition5.Name = "LabelCW1stNOKCondition5"
        Me.LabelCW1stNOKCondition5.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW1stNOKCondition5.TabIndex = 175
        Me.LabelCW1stNOKCondition5.Text = "Clutch:"
        '
        'LabelCW1stNOKCondition4
        '
        Me.LabelCW1stNOKCondition4.AutoSize = True
        Me.LabelCW1stNOKCondition4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW1stNOKCondition4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW1stNOKCondition4.Location = New System.Drawing.Point(9, 161)
        Me.LabelCW1stNOKCondition4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW1stNOKCondition4.Name = "LabelCW1stNOKCondition4"
        Me.LabelCW1stNOKCondition4.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW1stNOKCondition4.TabIndex = 174
        Me.LabelCW1stNOKCondition4.Text = "Clutch:"
        '
        'LabelCW1stNOKCondition3
        '
        Me.LabelCW1stNOKCondition3.AutoSize = True
        Me.LabelCW1stNOKCondition3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW1stNOKCondition3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW1stNOKCondition3.Location = New System.Drawing.Point(9, 143)
        Me.LabelCW1stNOKCondition3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW1stNOKCondition3.Name = "LabelCW1stNOKCondition3"
        Me.LabelCW1stNOKCondition3.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW1stNOKCondition3.TabIndex = 173
        Me.LabelCW1stNOKCondition3.Text = "Clutch:"
        '
        'LabelCW1stNOKCondition2
        '
        Me.LabelCW1stNOKCondition2.AutoSize = True
        Me.LabelCW1stNOKCondition2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW1stNOKCondition2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW1stNOKCondition2.Location = New System.Drawing.Point(9, 125)
        Me.LabelCW1stNOKCondition2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW1stNOKCondition2.Name = "LabelCW1stNOKCondition2"
        Me.LabelCW1stNOKCondition2.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW1stNOKCondition2.TabIndex = 172
        Me.LabelCW1stNOKCondition2.Text = "Clutch:"
        '
        'LabelCW1stNOKCondition1
        '
        Me.LabelCW1stNOKCondition1.AutoSize = True
        Me.LabelCW1stNOKCondition1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW1stNOKCondition1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW1stNOKCondition1.Location = New System.Drawing.Point(9, 107)
        Me.LabelCW1stNOKCondition1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW1stNOKCondition1.Name = "LabelCW1stNOKCondition1"
        Me.LabelCW1stNOKCondition1.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW1stNOKCondition1.TabIndex = 171
        Me.LabelCW1stNOKCondition1.Text = "Clutch:"
        '
        'TextBoxCW1stNOKCondition6
        '
        Me.TextBoxCW1stNOKCondition6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW1stNOKCondition6.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW1stNOKCondition6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW1stNOKCondition6.Location = New System.Drawing.Point(56, 197)
        Me.TextBoxCW1stNOKCondition6.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW1stNOKCondition6.MaxLength = 32
        Me.TextBoxCW1stNOKCondition6.Name = "TextBoxCW1stNOKCondition6"
        Me.TextBoxCW1stNOKCondition6.ReadOnly = True
        Me.TextBoxCW1stNOKCondition6.ShortcutsEnabled = False
        Me.TextBoxCW1stNOKCondition6.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW1stNOKCondition6.TabIndex = 170
        Me.TextBoxCW1stNOKCondition6.Text = "0"
        Me.TextBoxCW1stNOKCondition6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCW1stNOKCondition5
        '
        Me.TextBoxCW1stNOKCondition5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW1stNOKCondition5.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW1stNOKCondition5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW1stNOKCondition5.Location = New System.Drawing.Point(56, 179)
        Me.TextBoxCW1stNOKCondition5.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW1stNOKCondition5.MaxLength = 32
        Me.TextBoxCW1stNOKCondition5.Name = "TextBoxCW1stNOKCondition5"
        Me.TextBoxCW1stNOKCondition5.ReadOnly = True
        Me.TextBoxCW1stNOKCondition5.ShortcutsEnabled = False
        Me.TextBoxCW1stNOKCondition5.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW1stNOKCondition5.TabIndex = 169
        Me.TextBoxCW1stNOKCondition5.Text = "0"
        Me.TextBoxCW1stNOKCondition5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCW1stNOKCondition4
        '
        Me.TextBoxCW1stNOKCondition4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW1stNOKCondition4.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW1stNOKCondition4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW1stNOKCondition4.Location = New System.Drawing.Point(56, 161)
        Me.TextBoxCW1stNOKCondition4.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW1stNOKCondition4.MaxLength = 32
        Me.TextBoxCW1stNOKCondition4.Name = "TextBoxCW1stNOKCondition4"
        Me.TextBoxCW1stNOKCondition4.ReadOnly = True
        Me.TextBoxCW1stNOKCondition4.ShortcutsEnabled = False
        Me.TextBoxCW1stNOKCondition4.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW1stNOKCondition4.TabIndex = 168
        Me.TextBoxCW1stNOKCondition4.Text = "0"
        Me.TextBoxCW1stNOKCondition4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCW1stNOKCondition3
        '
        Me.TextBoxCW1stNOKCondition3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW1stNOKCondition3.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW1stNOKCondition3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW1stNOKCondition3.Location = New System.Drawing.Point(56, 143)
        Me.TextBoxCW1stNOKCondition3.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW1stNOKCondition3.MaxLength = 32
        Me.TextBoxCW1stNOKCondition3.Name = "TextBoxCW1stNOKCondition3"
        Me.TextBoxCW1stNOKCondition3.ReadOnly = True
        Me.TextBoxCW1stNOKCondition3.ShortcutsEnabled = False
        Me.TextBoxCW1stNOKCondition3.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW1stNOKCondition3.TabIndex = 167
        Me.TextBoxCW1stNOKCondition3.Text = "0"
        Me.TextBoxCW1stNOKCondition3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCW1stNOKCondition2
        '
        Me.TextBoxCW1stNOKCondition2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW1stNOKCondition2.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW1stNOKCondition2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW1stNOKCondition2.Location = New System.Drawing.Point(56, 125)
        Me.TextBoxCW1stNOKCondition2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW1stNOKCondition2.MaxLength = 32
        Me.TextBoxCW1stNOKCondition2.Name = "TextBoxCW1stNOKCondition2"
        Me.TextBoxCW1stNOKCondition2.ReadOnly = True
        Me.TextBoxCW1stNOKCondition2.ShortcutsEnabled = False
        Me.TextBoxCW1stNOKCondition2.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW1stNOKCondition2.TabIndex = 166
        Me.TextBoxCW1stNOKCondition2.Text = "0"
        Me.TextBoxCW1stNOKCondition2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCW1stNOKCondition1
        '
        Me.TextBoxCW1stNOKCondition1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW1stNOKCondition1.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW1stNOKCondition1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW1stNOKCondition1.Location = New System.Drawing.Point(56, 107)
        Me.TextBoxCW1stNOKCondition1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW1stNOKCondition1.MaxLength = 32
        Me.TextBoxCW1stNOKCondition1.Name = "TextBoxCW1stNOKCondition1"
        Me.TextBoxCW1stNOKCondition1.ReadOnly = True
        Me.TextBoxCW1stNOKCondition1.ShortcutsEnabled = False
        Me.TextBoxCW1stNOKCondition1.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW1stNOKCondition1.TabIndex = 165
        Me.TextBoxCW1stNOKCondition1.Text = "0"
        Me.TextBoxCW1stNOKCondition1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxFWConditionUnit1st
        '
        Me.TextBoxFWConditionUnit1st.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFWConditionUnit1st.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxFWConditionUnit1st.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxFWConditionUnit1st.Location = New System.Drawing.Point(56, 71)
        Me.TextBoxFWConditionUnit1st.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxFWConditionUnit1st.MaxLength = 32
        Me.TextBoxFWConditionUnit1st.Name = "TextBoxFWConditionUnit1st"
        Me.TextBoxFWConditionUnit1st.ReadOnly = True
        Me.TextBoxFWConditionUnit1st.ShortcutsEnabled = False
        Me.TextBoxFWConditionUnit1st.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxFWConditionUnit1st.TabIndex = 164
        Me.TextBoxFWConditionUnit1st.Text = "0"
        Me.TextBoxFWConditionUnit1st.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxFWCondition1st
        '
        Me.TextBoxFWCondition1st.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFWCondition1st.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.TextBoxFWCondition1st.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxFWCondition1st.Location = New System.Drawing.Point(9, 71)
        Me.TextBoxFWCondition1st.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxFWCondition1st.MaxLength = 32
        Me.TextBoxFWCondition1st.Name = "TextBoxFWCondition1st"
        Me.TextBoxFWCondition1st.ReadOnly = True
        Me.TextBoxFWCondition1st.ShortcutsEnabled = False
        Me.TextBoxFWCondition1st.Size = New System.Drawing.Size(50, 12)
        Me.TextBoxFWCondition1st.TabIndex = 163
        Me.TextBoxFWCondition1st.Text = "Clutch:"
        '
        'TextBoxFWSpeed1st
        '
        Me.TextBoxFWSpeed1st.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFWSpeed1st.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxFWSpeed1st.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxFWSpeed1st.Location = New System.Drawing.Point(67, 35)
        Me.TextBoxFWSpeed1st.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxFWSpeed1st.MaxLength = 32
        Me.TextBoxFWSpeed1st.Name = "TextBoxFWSpeed1st"
        Me.TextBoxFWSpeed1st.ReadOnly = True
        Me.TextBoxFWSpeed1st.ShortcutsEnabled = False
        Me.TextBoxFWSpeed1st.Size = New System.Drawing.Size(39, 14)
        Me.TextBoxFWSpeed1st.TabIndex = 162
        Me.TextBoxFWSpeed1st.Text = "0"
        Me.TextBoxFWSpeed1st.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelCWPhase1st
        '
        Me.LabelCWPhase1st.AutoSize = True
        Me.LabelCWPhase1st.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.LabelCWPhase1st.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCWPhase1st.Location = New System.Drawing.Point(35, 0)
        Me.LabelCWPhase1st.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCWPhase1st.Name = "LabelCWPhase1st"
        Me.LabelCWPhase1st.Size = New System.Drawing.Size(82, 15)
        Me.LabelCWPhase1st.TabIndex = 0
        Me.LabelCWPhase1st.Text = "1st. phase"
        '
        'LabelCWConditionUnit1st
        '
        Me.LabelCWConditionUnit1st.AutoSize = True
        Me.LabelCWConditionUnit1st.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCWConditionUnit1st.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCWConditionUnit1st.Location = New System.Drawing.Point(107, 72)
        Me.LabelCWConditionUnit1st.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCWConditionUnit1st.Name = "LabelCWConditionUnit1st"
        Me.LabelCWConditionUnit1st.Size = New System.Drawing.Size(13, 12)
        Me.LabelCWConditionUnit1st.TabIndex = 69
        Me.LabelCWConditionUnit1st.Text = "[]"
        '
        'PictureBoxCW
        '
        Me.PictureBoxCW.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxCW.Location = New System.Drawing.Point(3, 256)
        Me.PictureBoxCW.Name = "PictureBoxCW"
        Me.PictureBoxCW.Size = New System.Drawing.Size(1090, 344)
        Me.PictureBoxCW.TabIndex = 2
        Me.PictureBoxCW.TabStop = False
        '
        'TabPageReverse
        '
        Me.TabPageReverse.BackColor = System.Drawing.SystemColors.Control
        Me.TabPageReverse.Controls.Add(Me.GroupBoxRE7th)
        Me.TabPageReverse.Controls.Add(Me.GroupBoxRE6th)
        Me.TabPageReverse.Controls.Add(Me.GroupBoxRE5th)
        Me.TabPageReverse.Controls.Add(Me.GroupBoxRE4th)
        Me.TabPageReverse.Controls.Add(Me.GroupBoxRE3rd)
        Me.TabPageReverse.Controls.Add(Me.GroupBoxRE2nd)
        Me.TabPageReverse.Controls.Add(Me.GroupBoxRE1st)
        Me.TabPageReverse.Controls.Add(Me.PictureBoxCCW)
        Me.TabPageReverse.Location = New System.Drawing.Point(4, 25)
        Me.TabPageReverse.Name = "TabPageReverse"
        Me.TabPageReverse.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageReverse.Size = New System.Drawing.Size(1090, 602)
        Me.TabPageReverse.TabIndex = 1
        Me.TabPageReverse.Text = "F/R lever：Reverse position"
        '
        'GroupBoxRE7th
        '
        Me.GroupBoxRE7th.Controls.Add(Me.LabelCCW7thWaitConditionUnit)
        Me.GroupBoxRE7th.Controls.Add(Me.LabelCCW7thNOKConditionUnit6)
        Me.GroupBoxRE7th.Controls.Add(Me.LabelCCW7thWaitCondition)
        Me.GroupBoxRE7th.Controls.Add(Me.LabelCCW7thRadical)
        Me.GroupBoxRE7th.Controls.Add(Me.TextBoxCCW7thWaitCondition)
        Me.GroupBoxRE7th.Controls.Add(Me.LabelCCW7thNOKConditionUnit1)
        Me.GroupBoxRE7th.Controls.Add(Me.LabelCCWWaitCondition7th)
        Me.GroupBoxRE7th.Controls.Add(Me.LabelCCW7thNOKConditionUnit5)
        Me.GroupBoxRE7th.Controls.Add(Me.LabelCCWOKCondition7th)
        Me.GroupBoxRE7th.Controls.Add(Me.LabelCCW7thNOKConditionUnit4)
        Me.GroupBoxRE7th.Controls.Add(Me.LabelCCW7thSpeed)
        Me.GroupBoxRE7th.Controls.Add(Me.LabelCCW7thNOKConditionUnit3)
        Me.GroupBoxRE7th.Controls.Add(Me.LabelCCWNOKCondition7th)
        Me.GroupBoxRE7th.Controls.Add(Me.LabelCCW7thNOKConditionUnit2)
        Me.GroupBoxRE7th.Controls.Add(Me.LabelCCW7thNOKCondition6)
        Me.GroupBoxRE7th.Controls.Add(Me.LabelCCW7thNOKCondition5)
        Me.GroupBoxRE7th.Controls.Add(Me.LabelCCW7thNOKCondition4)
        Me.GroupBoxRE7th.Controls.Add(Me.LabelCCW7thNOKCondition3)
        Me.GroupBoxRE7th.Controls.Add(Me.LabelCCW7thNOKCondition2)
        Me.GroupBoxRE7th.Controls.Add(Me.LabelCCW7thNOKCondition1)
        Me.GroupBoxRE7th.Controls.Add(Me.TextBoxCCW7thNOKCondition6)
        Me.GroupBoxRE7th.Controls.Add(Me.TextBoxCCW7thNOKCondition5)
        Me.GroupBoxRE7th.Controls.Add(Me.TextBoxCCW7thNOKCondition4)
        Me.GroupBoxRE7th.Controls.Add(Me.TextBoxCCW7thNOKCondition3)
        Me.GroupBoxRE7th.Controls.Add(Me.TextBoxCCW7thNOKCondition2)
        Me.GroupBoxRE7th.Controls.Add(Me.TextBoxCCW7thNOKCondition1)
        Me.GroupBoxRE7th.Controls.Add(Me.TextBoxREConditionUnit7th)
        Me.GroupBoxRE7th.Controls.Add(Me.TextBoxRECondition7th)
        Me.GroupBoxRE7th.Controls.Add(Me.TextBoxRESpeed7th)
        Me.GroupBoxRE7th.Controls.Add(Me.LabelCCWSpeed7th)
        Me.GroupBoxRE7th.Controls.Add(Me.LabelCCWPhase7th)
        Me.GroupBoxRE7th.Controls.Add(Me.LabelCCWConditionUnit7th)
        Me.GroupBoxRE7th.Location = New System.Drawing.Point(901, 5)
        Me.GroupBoxRE7th.Name = "GroupBoxRE7th"
        Me.GroupBoxRE7th.Size = New System.Drawing.Size(150, 249)
        Me.GroupBoxRE7th.TabIndex = 166
        Me.GroupBoxRE7th.TabStop = False
        '
        'LabelCCW7thWaitConditionUnit
        '
        Me.LabelCCW7thWaitConditionUnit.AutoSize = True
        Me.LabelCCW7thWaitConditionUnit.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW7thWaitConditionUnit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW7thWaitConditionUnit.Location = New System.Drawing.Point(107, 232)
        Me.LabelCCW7thWaitConditionUnit.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW7thWaitConditionUnit.Name = "LabelCCW7thWaitConditionUnit"
        Me.LabelCCW7thWaitConditionUnit.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW7thWaitConditionUnit.TabIndex = 180
        Me.LabelCCW7thWaitConditionUnit.Text = "[]"
        '
        'LabelCCW7thNOKConditionUnit6
        '
        Me.LabelCCW7thNOKConditionUnit6.AutoSize = True
        Me.LabelCCW7thNOKConditionUnit6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW7thNOKConditionUnit6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW7thNOKConditionUnit6.Location = New System.Drawing.Point(107, 198)
        Me.LabelCCW7thNOKConditionUnit6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW7thNOKConditionUnit6.Name = "LabelCCW7thNOKConditionUnit6"
        Me.LabelCCW7thNOKConditionUnit6.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW7thNOKConditionUnit6.TabIndex = 178
        Me.LabelCCW7thNOKConditionUnit6.Text = "[]"
        '
        'LabelCCW7thWaitCondition
        '
        Me.LabelCCW7thWaitCondition.AutoSize = True
        Me.LabelCCW7thWaitCondition.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW7thWaitCondition.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW7thWaitCondition.Location = New System.Drawing.Point(9, 231)
        Me.LabelCCW7thWaitCondition.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW7thWaitCondition.Name = "LabelCCW7thWaitCondition"
        Me.LabelCCW7thWaitCondition.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW7thWaitCondition.TabIndex = 183
        Me.LabelCCW7thWaitCondition.Text = "Clutch:"
        '
        'LabelCCW7thRadical
        '
        Me.LabelCCW7thRadical.AutoSize = True
        Me.LabelCCW7thRadical.Font = New System.Drawing.Font("MS UI Gothic", 6.0!)
        Me.LabelCCW7thRadical.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW7thRadical.Location = New System.Drawing.Point(128, 34)
        Me.LabelCCW7thRadical.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW7thRadical.Name = "LabelCCW7thRadical"
        Me.LabelCCW7thRadical.Size = New System.Drawing.Size(13, 8)
        Me.LabelCCW7thRadical.TabIndex = 169
        Me.LabelCCW7thRadical.Text = "-1"
        '
        'TextBoxCCW7thWaitCondition
        '
        Me.TextBoxCCW7thWaitCondition.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW7thWaitCondition.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW7thWaitCondition.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW7thWaitCondition.Location = New System.Drawing.Point(56, 231)
        Me.TextBoxCCW7thWaitCondition.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW7thWaitCondition.MaxLength = 32
        Me.TextBoxCCW7thWaitCondition.Name = "TextBoxCCW7thWaitCondition"
        Me.TextBoxCCW7thWaitCondition.ReadOnly = True
        Me.TextBoxCCW7thWaitCondition.ShortcutsEnabled = False
        Me.TextBoxCCW7thWaitCondition.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW7thWaitCondition.TabIndex = 181
        Me.TextBoxCCW7thWaitCondition.Text = "0"
        Me.TextBoxCCW7thWaitCondition.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelCCW7thNOKConditionUnit1
        '
        Me.LabelCCW7thNOKConditionUnit1.AutoSize = True
        Me.LabelCCW7thNOKConditionUnit1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW7thNOKConditionUnit1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW7thNOKConditionUnit1.Location = New System.Drawing.Point(107, 108)
        Me.LabelCCW7thNOKConditionUnit1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW7thNOKConditionUnit1.Name = "LabelCCW7thNOKConditionUnit1"
        Me.LabelCCW7thNOKConditionUnit1.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW7thNOKConditionUnit1.TabIndex = 173
        Me.LabelCCW7thNOKConditionUnit1.Text = "[]"
        '
        'LabelCCWWaitCondition7th
        '
        Me.LabelCCWWaitCondition7th.AutoSize = True
        Me.LabelCCWWaitCondition7th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCWWaitCondition7th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCWWaitCondition7th.Location = New System.Drawing.Point(5, 215)
        Me.LabelCCWWaitCondition7th.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCWWaitCondition7th.Name = "LabelCCWWaitCondition7th"
        Me.LabelCCWWaitCondition7th.Size = New System.Drawing.Size(95, 12)
        Me.LabelCCWWaitCondition7th.TabIndex = 182
        Me.LabelCCWWaitCondition7th.Text = "[ Wait Condition ]"
        '
        'LabelCCW7thNOKConditionUnit5
        '
        Me.LabelCCW7thNOKConditionUnit5.AutoSize = True
        Me.LabelCCW7thNOKConditionUnit5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW7thNOKConditionUnit5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW7thNOKConditionUnit5.Location = New System.Drawing.Point(107, 180)
        Me.LabelCCW7thNOKConditionUnit5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW7thNOKConditionUnit5.Name = "LabelCCW7thNOKConditionUnit5"
        Me.LabelCCW7thNOKConditionUnit5.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW7thNOKConditionUnit5.TabIndex = 177
        Me.LabelCCW7thNOKConditionUnit5.Text = "[]"
        '
        'LabelCCWOKCondition7th
        '
        Me.LabelCCWOKCondition7th.AutoSize = True
        Me.LabelCCWOKCondition7th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCWOKCondition7th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCWOKCondition7th.Location = New System.Drawing.Point(5, 53)
        Me.LabelCCWOKCondition7th.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCWOKCondition7th.Name = "LabelCCWOKCondition7th"
        Me.LabelCCWOKCondition7th.Size = New System.Drawing.Size(88, 12)
        Me.LabelCCWOKCondition7th.TabIndex = 185
        Me.LabelCCWOKCondition7th.Text = "[ OK Condition ]"
        '
        'LabelCCW7thNOKConditionUnit4
        '
        Me.LabelCCW7thNOKConditionUnit4.AutoSize = True
        Me.LabelCCW7thNOKConditionUnit4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW7thNOKConditionUnit4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW7thNOKConditionUnit4.Location = New System.Drawing.Point(107, 162)
        Me.LabelCCW7thNOKConditionUnit4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW7thNOKConditionUnit4.Name = "LabelCCW7thNOKConditionUnit4"
        Me.LabelCCW7thNOKConditionUnit4.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW7thNOKConditionUnit4.TabIndex = 176
        Me.LabelCCW7thNOKConditionUnit4.Text = "[]"
        '
        'LabelCCW7thSpeed
        '
        Me.LabelCCW7thSpeed.AutoSize = True
        Me.LabelCCW7thSpeed.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW7thSpeed.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW7thSpeed.Location = New System.Drawing.Point(107, 36)
        Me.LabelCCW7thSpeed.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW7thSpeed.Name = "LabelCCW7thSpeed"
        Me.LabelCCW7thSpeed.Size = New System.Drawing.Size(35, 12)
        Me.LabelCCW7thSpeed.TabIndex = 170
        Me.LabelCCW7thSpeed.Text = "min   "
        '
        'LabelCCW7thNOKConditionUnit3
        '
        Me.LabelCCW7thNOKConditionUnit3.AutoSize = True
        Me.LabelCCW7thNOKConditionUnit3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW7thNOKConditionUnit3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW7thNOKConditionUnit3.Location = New System.Drawing.Point(107, 144)
        Me.LabelCCW7thNOKConditionUnit3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW7thNOKConditionUnit3.Name = "LabelCCW7thNOKConditionUnit3"
        Me.LabelCCW7thNOKConditionUnit3.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW7thNOKConditionUnit3.TabIndex = 175
        Me.LabelCCW7thNOKConditionUnit3.Text = "[]"
        '
        'LabelCCWNOKCondition7th
        '
        Me.LabelCCWNOKCondition7th.AutoSize = True
        Me.LabelCCWNOKCondition7th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCWNOKCondition7th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCWNOKCondition7th.Location = New System.Drawing.Point(5, 89)
        Me.LabelCCWNOKCondition7th.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCWNOKCondition7th.Name = "LabelCCWNOKCondition7th"
        Me.LabelCCWNOKCondition7th.Size = New System.Drawing.Size(96, 12)
        Me.LabelCCWNOKCondition7th.TabIndex = 202
        Me.LabelCCWNOKCondition7th.Text = "[ NOK Condition ]"
        '
        'LabelCCW7thNOKConditionUnit2
        '
        Me.LabelCCW7thNOKConditionUnit2.AutoSize = True
        Me.LabelCCW7thNOKConditionUnit2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW7thNOKConditionUnit2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW7thNOKConditionUnit2.Location = New System.Drawing.Point(107, 126)
        Me.LabelCCW7thNOKConditionUnit2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW7thNOKConditionUnit2.Name = "LabelCCW7thNOKConditionUnit2"
        Me.LabelCCW7thNOKConditionUnit2.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW7thNOKConditionUnit2.TabIndex = 174
        Me.LabelCCW7thNOKConditionUnit2.Text = "[]"
        '
        'LabelCCW7thNOKCondition6
        '
        Me.LabelCCW7thNOKCondition6.AutoSize = True
        Me.LabelCCW7thNOKCondition6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW7thNOKCondition6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW7thNOKCondition6.Location = New System.Drawing.Point(9, 197)
        Me.LabelCCW7thNOKCondition6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW7thNOKCondition6.Name = "LabelCCW7thNOKCondition6"
        Me.LabelCCW7thNOKCondition6.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW7thNOKCondition6.TabIndex = 201
        Me.LabelCCW7thNOKCondition6.Text = "Clutch:"
        '
        'LabelCCW7thNOKCondition5
        '
        Me.LabelCCW7thNOKCondition5.AutoSize = True
        Me.LabelCCW7thNOKCondition5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW7thNOKCondition5.ImeMode = System.Windows.Forms.ImeMode.NoControl
    End Sub
End Class
