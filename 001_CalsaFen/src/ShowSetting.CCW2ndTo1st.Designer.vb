Partial Class ShowSetting
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ShowSetting))
        Me.TextBoxCCW2ndNOKCondition6.Name = "TextBoxCCW2ndNOKCondition6"
        Me.TextBoxCCW2ndNOKCondition6.ReadOnly = True
        Me.TextBoxCCW2ndNOKCondition6.ShortcutsEnabled = False
        Me.TextBoxCCW2ndNOKCondition6.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW2ndNOKCondition6.TabIndex = 195
        Me.TextBoxCCW2ndNOKCondition6.Text = "0"
        Me.TextBoxCCW2ndNOKCondition6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBoxCCW2ndNOKCondition5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW2ndNOKCondition5.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW2ndNOKCondition5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW2ndNOKCondition5.Location = New System.Drawing.Point(56, 179)
        Me.TextBoxCCW2ndNOKCondition5.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW2ndNOKCondition5.MaxLength = 32
        Me.TextBoxCCW2ndNOKCondition5.Name = "TextBoxCCW2ndNOKCondition5"
        Me.TextBoxCCW2ndNOKCondition5.ReadOnly = True
        Me.TextBoxCCW2ndNOKCondition5.ShortcutsEnabled = False
        Me.TextBoxCCW2ndNOKCondition5.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW2ndNOKCondition5.TabIndex = 194
        Me.TextBoxCCW2ndNOKCondition5.Text = "0"
        Me.TextBoxCCW2ndNOKCondition5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBoxCCW2ndNOKCondition4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW2ndNOKCondition4.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW2ndNOKCondition4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW2ndNOKCondition4.Location = New System.Drawing.Point(56, 161)
        Me.TextBoxCCW2ndNOKCondition4.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW2ndNOKCondition4.MaxLength = 32
        Me.TextBoxCCW2ndNOKCondition4.Name = "TextBoxCCW2ndNOKCondition4"
        Me.TextBoxCCW2ndNOKCondition4.ReadOnly = True
        Me.TextBoxCCW2ndNOKCondition4.ShortcutsEnabled = False
        Me.TextBoxCCW2ndNOKCondition4.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW2ndNOKCondition4.TabIndex = 193
        Me.TextBoxCCW2ndNOKCondition4.Text = "0"
        Me.TextBoxCCW2ndNOKCondition4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBoxCCW2ndNOKCondition3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW2ndNOKCondition3.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW2ndNOKCondition3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW2ndNOKCondition3.Location = New System.Drawing.Point(56, 143)
        Me.TextBoxCCW2ndNOKCondition3.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW2ndNOKCondition3.MaxLength = 32
        Me.TextBoxCCW2ndNOKCondition3.Name = "TextBoxCCW2ndNOKCondition3"
        Me.TextBoxCCW2ndNOKCondition3.ReadOnly = True
        Me.TextBoxCCW2ndNOKCondition3.ShortcutsEnabled = False
        Me.TextBoxCCW2ndNOKCondition3.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW2ndNOKCondition3.TabIndex = 192
        Me.TextBoxCCW2ndNOKCondition3.Text = "0"
        Me.TextBoxCCW2ndNOKCondition3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBoxCCW2ndNOKCondition2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW2ndNOKCondition2.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW2ndNOKCondition2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW2ndNOKCondition2.Location = New System.Drawing.Point(56, 125)
        Me.TextBoxCCW2ndNOKCondition2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW2ndNOKCondition2.MaxLength = 32
        Me.TextBoxCCW2ndNOKCondition2.Name = "TextBoxCCW2ndNOKCondition2"
        Me.TextBoxCCW2ndNOKCondition2.ReadOnly = True
        Me.TextBoxCCW2ndNOKCondition2.ShortcutsEnabled = False
        Me.TextBoxCCW2ndNOKCondition2.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW2ndNOKCondition2.TabIndex = 191
        Me.TextBoxCCW2ndNOKCondition2.Text = "0"
        Me.TextBoxCCW2ndNOKCondition2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBoxCCW2ndNOKCondition1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW2ndNOKCondition1.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW2ndNOKCondition1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW2ndNOKCondition1.Location = New System.Drawing.Point(56, 107)
        Me.TextBoxCCW2ndNOKCondition1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW2ndNOKCondition1.MaxLength = 32
        Me.TextBoxCCW2ndNOKCondition1.Name = "TextBoxCCW2ndNOKCondition1"
        Me.TextBoxCCW2ndNOKCondition1.ReadOnly = True
        Me.TextBoxCCW2ndNOKCondition1.ShortcutsEnabled = False
        Me.TextBoxCCW2ndNOKCondition1.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW2ndNOKCondition1.TabIndex = 190
        Me.TextBoxCCW2ndNOKCondition1.Text = "0"
        Me.TextBoxCCW2ndNOKCondition1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBoxREConditionUnit2nd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxREConditionUnit2nd.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxREConditionUnit2nd.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxREConditionUnit2nd.Location = New System.Drawing.Point(56, 71)
        Me.TextBoxREConditionUnit2nd.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxREConditionUnit2nd.MaxLength = 32
        Me.TextBoxREConditionUnit2nd.Name = "TextBoxREConditionUnit2nd"
        Me.TextBoxREConditionUnit2nd.ReadOnly = True
        Me.TextBoxREConditionUnit2nd.ShortcutsEnabled = False
        Me.TextBoxREConditionUnit2nd.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxREConditionUnit2nd.TabIndex = 164
        Me.TextBoxREConditionUnit2nd.Text = "0"
        Me.TextBoxREConditionUnit2nd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBoxRECondition2nd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxRECondition2nd.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.TextBoxRECondition2nd.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxRECondition2nd.Location = New System.Drawing.Point(9, 71)
        Me.TextBoxRECondition2nd.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxRECondition2nd.MaxLength = 32
        Me.TextBoxRECondition2nd.Name = "TextBoxRECondition2nd"
        Me.TextBoxRECondition2nd.ReadOnly = True
        Me.TextBoxRECondition2nd.ShortcutsEnabled = False
        Me.TextBoxRECondition2nd.Size = New System.Drawing.Size(50, 12)
        Me.TextBoxRECondition2nd.TabIndex = 163
        Me.TextBoxRECondition2nd.Text = "Clutch:"
        Me.TextBoxRESpeed2nd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxRESpeed2nd.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxRESpeed2nd.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxRESpeed2nd.Location = New System.Drawing.Point(56, 35)
        Me.TextBoxRESpeed2nd.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxRESpeed2nd.MaxLength = 32
        Me.TextBoxRESpeed2nd.Name = "TextBoxRESpeed2nd"
        Me.TextBoxRESpeed2nd.ReadOnly = True
        Me.TextBoxRESpeed2nd.ShortcutsEnabled = False
        Me.TextBoxRESpeed2nd.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxRESpeed2nd.TabIndex = 162
        Me.TextBoxRESpeed2nd.Text = "0"
        Me.TextBoxRESpeed2nd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LabelCCWSpeed2nd.AutoSize = True
        Me.LabelCCWSpeed2nd.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCWSpeed2nd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCWSpeed2nd.Location = New System.Drawing.Point(5, 20)
        Me.LabelCCWSpeed2nd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCWSpeed2nd.Name = "LabelCCWSpeed2nd"
        Me.LabelCCWSpeed2nd.Size = New System.Drawing.Size(38, 12)
        Me.LabelCCWSpeed2nd.TabIndex = 161
        Me.LabelCCWSpeed2nd.Text = "Speed:"
        Me.LabelCCWPhase2nd.AutoSize = True
        Me.LabelCCWPhase2nd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.LabelCCWPhase2nd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCWPhase2nd.Location = New System.Drawing.Point(35, 0)
        Me.LabelCCWPhase2nd.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCWPhase2nd.Name = "LabelCCWPhase2nd"
        Me.LabelCCWPhase2nd.Size = New System.Drawing.Size(85, 15)
        Me.LabelCCWPhase2nd.TabIndex = 0
        Me.LabelCCWPhase2nd.Text = "2nd. phase"
        Me.LabelCCWConditionUnit2nd.AutoSize = True
        Me.LabelCCWConditionUnit2nd.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCWConditionUnit2nd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCWConditionUnit2nd.Location = New System.Drawing.Point(107, 72)
        Me.LabelCCWConditionUnit2nd.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCWConditionUnit2nd.Name = "LabelCCWConditionUnit2nd"
        Me.LabelCCWConditionUnit2nd.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCWConditionUnit2nd.TabIndex = 69
        Me.LabelCCWConditionUnit2nd.Text = "[]"
        Me.GroupBoxRE1st.Controls.Add(Me.LabelCCW1stWaitConditionUnit)
        Me.GroupBoxRE1st.Controls.Add(Me.LabelCCW1stNOKConditionUnit6)
        Me.GroupBoxRE1st.Controls.Add(Me.LabelCCW1stWaitCondition)
        Me.GroupBoxRE1st.Controls.Add(Me.LabelCCW1stRadical)
        Me.GroupBoxRE1st.Controls.Add(Me.TextBoxCCW1stWaitCondition)
        Me.GroupBoxRE1st.Controls.Add(Me.LabelCCW1stNOKConditionUnit1)
        Me.GroupBoxRE1st.Controls.Add(Me.LabelCCWWaitCondition1st)
        Me.GroupBoxRE1st.Controls.Add(Me.LabelCCW1stNOKConditionUnit5)
        Me.GroupBoxRE1st.Controls.Add(Me.LabelCCWOKCondition1st)
        Me.GroupBoxRE1st.Controls.Add(Me.LabelCCW1stNOKConditionUnit4)
        Me.GroupBoxRE1st.Controls.Add(Me.LabelCCW1stSpeed)
        Me.GroupBoxRE1st.Controls.Add(Me.LabelCCW1stNOKConditionUnit3)
        Me.GroupBoxRE1st.Controls.Add(Me.LabelCCWNOKCondition1st)
        Me.GroupBoxRE1st.Controls.Add(Me.LabelCCW1stNOKConditionUnit2)
        Me.GroupBoxRE1st.Controls.Add(Me.LabelCCW1stNOKCondition6)
        Me.GroupBoxRE1st.Controls.Add(Me.LabelCCW1stNOKCondition5)
        Me.GroupBoxRE1st.Controls.Add(Me.LabelCCW1stNOKCondition4)
        Me.GroupBoxRE1st.Controls.Add(Me.LabelCCW1stNOKCondition3)
        Me.GroupBoxRE1st.Controls.Add(Me.LabelCCW1stNOKCondition2)
        Me.GroupBoxRE1st.Controls.Add(Me.LabelCCW1stNOKCondition1)
        Me.GroupBoxRE1st.Controls.Add(Me.TextBoxCCW1stNOKCondition6)
        Me.GroupBoxRE1st.Controls.Add(Me.TextBoxCCW1stNOKCondition5)
        Me.GroupBoxRE1st.Controls.Add(Me.TextBoxCCW1stNOKCondition4)
        Me.GroupBoxRE1st.Controls.Add(Me.TextBoxCCW1stNOKCondition3)
        Me.GroupBoxRE1st.Controls.Add(Me.TextBoxCCW1stNOKCondition2)
        Me.GroupBoxRE1st.Controls.Add(Me.TextBoxCCW1stNOKCondition1)
        Me.GroupBoxRE1st.Controls.Add(Me.TextBoxREConditionUnit1st)
        Me.GroupBoxRE1st.Controls.Add(Me.TextBoxRECondition1st)
        Me.GroupBoxRE1st.Controls.Add(Me.TextBoxRESpeed1st)
        Me.GroupBoxRE1st.Controls.Add(Me.LabelCCWSpeed1st)
        Me.GroupBoxRE1st.Controls.Add(Me.LabelCCWPhase1st)
        Me.GroupBoxRE1st.Controls.Add(Me.LabelCCWConditionUnit1st)
        Me.GroupBoxRE1st.Location = New System.Drawing.Point(13, 5)
        Me.GroupBoxRE1st.Name = "GroupBoxRE1st"
        Me.GroupBoxRE1st.Size = New System.Drawing.Size(150, 249)
        Me.GroupBoxRE1st.TabIndex = 160
        Me.GroupBoxRE1st.TabStop = False
        Me.LabelCCW1stWaitConditionUnit.AutoSize = True
        Me.LabelCCW1stWaitConditionUnit.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW1stWaitConditionUnit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW1stWaitConditionUnit.Location = New System.Drawing.Point(107, 232)
        Me.LabelCCW1stWaitConditionUnit.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW1stWaitConditionUnit.Name = "LabelCCW1stWaitConditionUnit"
        Me.LabelCCW1stWaitConditionUnit.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW1stWaitConditionUnit.TabIndex = 180
        Me.LabelCCW1stWaitConditionUnit.Text = "[]"
        Me.LabelCCW1stNOKConditionUnit6.AutoSize = True
        Me.LabelCCW1stNOKConditionUnit6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW1stNOKConditionUnit6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW1stNOKConditionUnit6.Location = New System.Drawing.Point(107, 198)
        Me.LabelCCW1stNOKConditionUnit6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW1stNOKConditionUnit6.Name = "LabelCCW1stNOKConditionUnit6"
        Me.LabelCCW1stNOKConditionUnit6.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW1stNOKConditionUnit6.TabIndex = 172
        Me.LabelCCW1stNOKConditionUnit6.Text = "[]"
        Me.LabelCCW1stWaitCondition.AutoSize = True
        Me.LabelCCW1stWaitCondition.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW1stWaitCondition.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW1stWaitCondition.Location = New System.Drawing.Point(9, 231)
        Me.LabelCCW1stWaitCondition.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW1stWaitCondition.Name = "LabelCCW1stWaitCondition"
        Me.LabelCCW1stWaitCondition.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW1stWaitCondition.TabIndex = 183
        Me.LabelCCW1stWaitCondition.Text = "Clutch:"
        Me.LabelCCW1stRadical.AutoSize = True
        Me.LabelCCW1stRadical.Font = New System.Drawing.Font("MS UI Gothic", 6.0!)
        Me.LabelCCW1stRadical.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW1stRadical.Location = New System.Drawing.Point(128, 19)
        Me.LabelCCW1stRadical.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW1stRadical.Name = "LabelCCW1stRadical"
        Me.LabelCCW1stRadical.Size = New System.Drawing.Size(13, 8)
        Me.LabelCCW1stRadical.TabIndex = 167
        Me.LabelCCW1stRadical.Text = "-1"
        Me.TextBoxCCW1stWaitCondition.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW1stWaitCondition.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW1stWaitCondition.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW1stWaitCondition.Location = New System.Drawing.Point(56, 231)
        Me.TextBoxCCW1stWaitCondition.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW1stWaitCondition.MaxLength = 32
        Me.TextBoxCCW1stWaitCondition.Name = "TextBoxCCW1stWaitCondition"
        Me.TextBoxCCW1stWaitCondition.ReadOnly = True
        Me.TextBoxCCW1stWaitCondition.ShortcutsEnabled = False
        Me.TextBoxCCW1stWaitCondition.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW1stWaitCondition.TabIndex = 181
        Me.TextBoxCCW1stWaitCondition.Text = "0"
        Me.TextBoxCCW1stWaitCondition.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LabelCCW1stNOKConditionUnit1.AutoSize = True
        Me.LabelCCW1stNOKConditionUnit1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW1stNOKConditionUnit1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW1stNOKConditionUnit1.Location = New System.Drawing.Point(107, 108)
        Me.LabelCCW1stNOKConditionUnit1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW1stNOKConditionUnit1.Name = "LabelCCW1stNOKConditionUnit1"
        Me.LabelCCW1stNOKConditionUnit1.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW1stNOKConditionUnit1.TabIndex = 167
        Me.LabelCCW1stNOKConditionUnit1.Text = "[]"
        Me.LabelCCWWaitCondition1st.AutoSize = True
        Me.LabelCCWWaitCondition1st.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCWWaitCondition1st.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCWWaitCondition1st.Location = New System.Drawing.Point(5, 215)
        Me.LabelCCWWaitCondition1st.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCWWaitCondition1st.Name = "LabelCCWWaitCondition1st"
        Me.LabelCCWWaitCondition1st.Size = New System.Drawing.Size(95, 12)
        Me.LabelCCWWaitCondition1st.TabIndex = 182
        Me.LabelCCWWaitCondition1st.Text = "[ Wait Condition ]"
        Me.LabelCCW1stNOKConditionUnit5.AutoSize = True
        Me.LabelCCW1stNOKConditionUnit5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW1stNOKConditionUnit5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW1stNOKConditionUnit5.Location = New System.Drawing.Point(107, 180)
        Me.LabelCCW1stNOKConditionUnit5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW1stNOKConditionUnit5.Name = "LabelCCW1stNOKConditionUnit5"
        Me.LabelCCW1stNOKConditionUnit5.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW1stNOKConditionUnit5.TabIndex = 171
        Me.LabelCCW1stNOKConditionUnit5.Text = "[]"
        Me.LabelCCWOKCondition1st.AutoSize = True
        Me.LabelCCWOKCondition1st.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCWOKCondition1st.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCWOKCondition1st.Location = New System.Drawing.Point(5, 53)
        Me.LabelCCWOKCondition1st.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCWOKCondition1st.Name = "LabelCCWOKCondition1st"
        Me.LabelCCWOKCondition1st.Size = New System.Drawing.Size(88, 12)
        Me.LabelCCWOKCondition1st.TabIndex = 179
        Me.LabelCCWOKCondition1st.Text = "[ OK Condition ]"
        Me.LabelCCW1stNOKConditionUnit4.AutoSize = True
        Me.LabelCCW1stNOKConditionUnit4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW1stNOKConditionUnit4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW1stNOKConditionUnit4.Location = New System.Drawing.Point(107, 162)
        Me.LabelCCW1stNOKConditionUnit4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW1stNOKConditionUnit4.Name = "LabelCCW1stNOKConditionUnit4"
        Me.LabelCCW1stNOKConditionUnit4.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW1stNOKConditionUnit4.TabIndex = 170
        Me.LabelCCW1stNOKConditionUnit4.Text = "[]"
        Me.LabelCCW1stSpeed.AutoSize = True
        Me.LabelCCW1stSpeed.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW1stSpeed.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW1stSpeed.Location = New System.Drawing.Point(107, 36)
        Me.LabelCCW1stSpeed.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW1stSpeed.Name = "LabelCCW1stSpeed"
        Me.LabelCCW1stSpeed.Size = New System.Drawing.Size(35, 12)
        Me.LabelCCW1stSpeed.TabIndex = 168
        Me.LabelCCW1stSpeed.Text = "min   "
        Me.LabelCCW1stNOKConditionUnit3.AutoSize = True
        Me.LabelCCW1stNOKConditionUnit3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW1stNOKConditionUnit3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW1stNOKConditionUnit3.Location = New System.Drawing.Point(107, 144)
        Me.LabelCCW1stNOKConditionUnit3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW1stNOKConditionUnit3.Name = "LabelCCW1stNOKConditionUnit3"
        Me.LabelCCW1stNOKConditionUnit3.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW1stNOKConditionUnit3.TabIndex = 169
        Me.LabelCCW1stNOKConditionUnit3.Text = "[]"
        Me.LabelCCWNOKCondition1st.AutoSize = True
        Me.LabelCCWNOKCondition1st.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCWNOKCondition1st.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCWNOKCondition1st.Location = New System.Drawing.Point(5, 89)
        Me.LabelCCWNOKCondition1st.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCWNOKCondition1st.Name = "LabelCCWNOKCondition1st"
        Me.LabelCCWNOKCondition1st.Size = New System.Drawing.Size(96, 12)
        Me.LabelCCWNOKCondition1st.TabIndex = 189
        Me.LabelCCWNOKCondition1st.Text = "[ NOK Condition ]"
        Me.LabelCCW1stNOKConditionUnit2.AutoSize = True
        Me.LabelCCW1stNOKConditionUnit2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW1stNOKConditionUnit2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW1stNOKConditionUnit2.Location = New System.Drawing.Point(107, 126)
        Me.LabelCCW1stNOKConditionUnit2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCW1stNOKConditionUnit2.Name = "LabelCCW1stNOKConditionUnit2"
        Me.LabelCCW1stNOKConditionUnit2.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCW1stNOKConditionUnit2.TabIndex = 168
        Me.LabelCCW1stNOKConditionUnit2.Text = "[]"
        Me.LabelCCW1stNOKCondition6.AutoSize = True
        Me.LabelCCW1stNOKCondition6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW1stNOKCondition6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW1stNOKCondition6.Location = New System.Drawing.Point(9, 197)
        Me.LabelCCW1stNOKCondition6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW1stNOKCondition6.Name = "LabelCCW1stNOKCondition6"
        Me.LabelCCW1stNOKCondition6.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW1stNOKCondition6.TabIndex = 188
        Me.LabelCCW1stNOKCondition6.Text = "Clutch:"
        Me.LabelCCW1stNOKCondition5.AutoSize = True
        Me.LabelCCW1stNOKCondition5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW1stNOKCondition5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW1stNOKCondition5.Location = New System.Drawing.Point(9, 179)
        Me.LabelCCW1stNOKCondition5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW1stNOKCondition5.Name = "LabelCCW1stNOKCondition5"
        Me.LabelCCW1stNOKCondition5.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW1stNOKCondition5.TabIndex = 187
        Me.LabelCCW1stNOKCondition5.Text = "Clutch:"
        Me.LabelCCW1stNOKCondition4.AutoSize = True
        Me.LabelCCW1stNOKCondition4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW1stNOKCondition4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW1stNOKCondition4.Location = New System.Drawing.Point(9, 161)
        Me.LabelCCW1stNOKCondition4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW1stNOKCondition4.Name = "LabelCCW1stNOKCondition4"
        Me.LabelCCW1stNOKCondition4.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW1stNOKCondition4.TabIndex = 186
        Me.LabelCCW1stNOKCondition4.Text = "Clutch:"
        Me.LabelCCW1stNOKCondition3.AutoSize = True
        Me.LabelCCW1stNOKCondition3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW1stNOKCondition3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW1stNOKCondition3.Location = New System.Drawing.Point(9, 143)
        Me.LabelCCW1stNOKCondition3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW1stNOKCondition3.Name = "LabelCCW1stNOKCondition3"
        Me.LabelCCW1stNOKCondition3.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW1stNOKCondition3.TabIndex = 185
        Me.LabelCCW1stNOKCondition3.Text = "Clutch:"
        Me.LabelCCW1stNOKCondition2.AutoSize = True
        Me.LabelCCW1stNOKCondition2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW1stNOKCondition2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW1stNOKCondition2.Location = New System.Drawing.Point(9, 125)
        Me.LabelCCW1stNOKCondition2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW1stNOKCondition2.Name = "LabelCCW1stNOKCondition2"
        Me.LabelCCW1stNOKCondition2.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW1stNOKCondition2.TabIndex = 184
        Me.LabelCCW1stNOKCondition2.Text = "Clutch:"
        Me.LabelCCW1stNOKCondition1.AutoSize = True
        Me.LabelCCW1stNOKCondition1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCW1stNOKCondition1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCW1stNOKCondition1.Location = New System.Drawing.Point(9, 107)
        Me.LabelCCW1stNOKCondition1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCW1stNOKCondition1.Name = "LabelCCW1stNOKCondition1"
        Me.LabelCCW1stNOKCondition1.Size = New System.Drawing.Size(40, 12)
        Me.LabelCCW1stNOKCondition1.TabIndex = 183
        Me.LabelCCW1stNOKCondition1.Text = "Clutch:"
        Me.TextBoxCCW1stNOKCondition6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW1stNOKCondition6.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW1stNOKCondition6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW1stNOKCondition6.Location = New System.Drawing.Point(56, 197)
        Me.TextBoxCCW1stNOKCondition6.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW1stNOKCondition6.MaxLength = 32
        Me.TextBoxCCW1stNOKCondition6.Name = "TextBoxCCW1stNOKCondition6"
        Me.TextBoxCCW1stNOKCondition6.ReadOnly = True
        Me.TextBoxCCW1stNOKCondition6.ShortcutsEnabled = False
        Me.TextBoxCCW1stNOKCondition6.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW1stNOKCondition6.TabIndex = 182
        Me.TextBoxCCW1stNOKCondition6.Text = "0"
        Me.TextBoxCCW1stNOKCondition6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBoxCCW1stNOKCondition5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW1stNOKCondition5.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW1stNOKCondition5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW1stNOKCondition5.Location = New System.Drawing.Point(56, 179)
        Me.TextBoxCCW1stNOKCondition5.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW1stNOKCondition5.MaxLength = 32
        Me.TextBoxCCW1stNOKCondition5.Name = "TextBoxCCW1stNOKCondition5"
        Me.TextBoxCCW1stNOKCondition5.ReadOnly = True
        Me.TextBoxCCW1stNOKCondition5.ShortcutsEnabled = False
        Me.TextBoxCCW1stNOKCondition5.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW1stNOKCondition5.TabIndex = 181
        Me.TextBoxCCW1stNOKCondition5.Text = "0"
        Me.TextBoxCCW1stNOKCondition5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBoxCCW1stNOKCondition4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW1stNOKCondition4.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW1stNOKCondition4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW1stNOKCondition4.Location = New System.Drawing.Point(56, 161)
        Me.TextBoxCCW1stNOKCondition4.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW1stNOKCondition4.MaxLength = 32
        Me.TextBoxCCW1stNOKCondition4.Name = "TextBoxCCW1stNOKCondition4"
        Me.TextBoxCCW1stNOKCondition4.ReadOnly = True
        Me.TextBoxCCW1stNOKCondition4.ShortcutsEnabled = False
        Me.TextBoxCCW1stNOKCondition4.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW1stNOKCondition4.TabIndex = 180
        Me.TextBoxCCW1stNOKCondition4.Text = "0"
        Me.TextBoxCCW1stNOKCondition4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBoxCCW1stNOKCondition3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW1stNOKCondition3.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW1stNOKCondition3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW1stNOKCondition3.Location = New System.Drawing.Point(56, 143)
        Me.TextBoxCCW1stNOKCondition3.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW1stNOKCondition3.MaxLength = 32
        Me.TextBoxCCW1stNOKCondition3.Name = "TextBoxCCW1stNOKCondition3"
        Me.TextBoxCCW1stNOKCondition3.ReadOnly = True
        Me.TextBoxCCW1stNOKCondition3.ShortcutsEnabled = False
        Me.TextBoxCCW1stNOKCondition3.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW1stNOKCondition3.TabIndex = 179
        Me.TextBoxCCW1stNOKCondition3.Text = "0"
        Me.TextBoxCCW1stNOKCondition3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBoxCCW1stNOKCondition2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW1stNOKCondition2.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW1stNOKCondition2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW1stNOKCondition2.Location = New System.Drawing.Point(56, 125)
        Me.TextBoxCCW1stNOKCondition2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW1stNOKCondition2.MaxLength = 32
        Me.TextBoxCCW1stNOKCondition2.Name = "TextBoxCCW1stNOKCondition2"
        Me.TextBoxCCW1stNOKCondition2.ReadOnly = True
        Me.TextBoxCCW1stNOKCondition2.ShortcutsEnabled = False
        Me.TextBoxCCW1stNOKCondition2.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW1stNOKCondition2.TabIndex = 178
        Me.TextBoxCCW1stNOKCondition2.Text = "0"
        Me.TextBoxCCW1stNOKCondition2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBoxCCW1stNOKCondition1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCCW1stNOKCondition1.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCCW1stNOKCondition1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCCW1stNOKCondition1.Location = New System.Drawing.Point(56, 107)
        Me.TextBoxCCW1stNOKCondition1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCCW1stNOKCondition1.MaxLength = 32
        Me.TextBoxCCW1stNOKCondition1.Name = "TextBoxCCW1stNOKCondition1"
        Me.TextBoxCCW1stNOKCondition1.ReadOnly = True
        Me.TextBoxCCW1stNOKCondition1.ShortcutsEnabled = False
        Me.TextBoxCCW1stNOKCondition1.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCCW1stNOKCondition1.TabIndex = 177
        Me.TextBoxCCW1stNOKCondition1.Text = "0"
        Me.TextBoxCCW1stNOKCondition1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBoxREConditionUnit1st.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxREConditionUnit1st.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxREConditionUnit1st.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxREConditionUnit1st.Location = New System.Drawing.Point(56, 71)
        Me.TextBoxREConditionUnit1st.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxREConditionUnit1st.MaxLength = 32
        Me.TextBoxREConditionUnit1st.Name = "TextBoxREConditionUnit1st"
        Me.TextBoxREConditionUnit1st.ReadOnly = True
        Me.TextBoxREConditionUnit1st.ShortcutsEnabled = False
        Me.TextBoxREConditionUnit1st.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxREConditionUnit1st.TabIndex = 164
        Me.TextBoxREConditionUnit1st.Text = "0"
        Me.TextBoxREConditionUnit1st.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBoxRECondition1st.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxRECondition1st.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.TextBoxRECondition1st.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxRECondition1st.Location = New System.Drawing.Point(9, 71)
        Me.TextBoxRECondition1st.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxRECondition1st.MaxLength = 32
        Me.TextBoxRECondition1st.Name = "TextBoxRECondition1st"
        Me.TextBoxRECondition1st.ReadOnly = True
        Me.TextBoxRECondition1st.ShortcutsEnabled = False
        Me.TextBoxRECondition1st.Size = New System.Drawing.Size(50, 12)
        Me.TextBoxRECondition1st.TabIndex = 163
        Me.TextBoxRECondition1st.Text = "Clutch:"
        Me.TextBoxRESpeed1st.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxRESpeed1st.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxRESpeed1st.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxRESpeed1st.Location = New System.Drawing.Point(56, 35)
        Me.TextBoxRESpeed1st.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxRESpeed1st.MaxLength = 32
        Me.TextBoxRESpeed1st.Name = "TextBoxRESpeed1st"
        Me.TextBoxRESpeed1st.ReadOnly = True
        Me.TextBoxRESpeed1st.ShortcutsEnabled = False
        Me.TextBoxRESpeed1st.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxRESpeed1st.TabIndex = 162
        Me.TextBoxRESpeed1st.Text = "0"
        Me.TextBoxRESpeed1st.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LabelCCWSpeed1st.AutoSize = True
        Me.LabelCCWSpeed1st.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCWSpeed1st.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCWSpeed1st.Location = New System.Drawing.Point(5, 20)
        Me.LabelCCWSpeed1st.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCCWSpeed1st.Name = "LabelCCWSpeed1st"
        Me.LabelCCWSpeed1st.Size = New System.Drawing.Size(38, 12)
        Me.LabelCCWSpeed1st.TabIndex = 161
        Me.LabelCCWSpeed1st.Text = "Speed:"
        Me.LabelCCWPhase1st.AutoSize = True
        Me.LabelCCWPhase1st.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.LabelCCWPhase1st.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCWPhase1st.Location = New System.Drawing.Point(35, 0)
        Me.LabelCCWPhase1st.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCWPhase1st.Name = "LabelCCWPhase1st"
        Me.LabelCCWPhase1st.Size = New System.Drawing.Size(82, 15)
        Me.LabelCCWPhase1st.TabIndex = 0
        Me.LabelCCWPhase1st.Text = "1st. phase"
        Me.LabelCCWConditionUnit1st.AutoSize = True
        Me.LabelCCWConditionUnit1st.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCCWConditionUnit1st.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCCWConditionUnit1st.Location = New System.Drawing.Point(107, 72)
        Me.LabelCCWConditionUnit1st.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCCWConditionUnit1st.Name = "LabelCCWConditionUnit1st"
        Me.LabelCCWConditionUnit1st.Size = New System.Drawing.Size(13, 12)
        Me.LabelCCWConditionUnit1st.TabIndex = 69
        Me.LabelCCWConditionUnit1st.Text = "[]"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1109, 642)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ShowSetting"
        Me.Text = "Setting graph"
        CType(Me.PictureBoxCCW, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageForward.ResumeLayout(False)
        Me.GroupBoxFW7th.ResumeLayout(False)
        Me.GroupBoxFW7th.PerformLayout()
        Me.GroupBoxFW6th.ResumeLayout(False)
        Me.GroupBoxFW6th.PerformLayout()
        Me.GroupBoxFW5th.ResumeLayout(False)
        Me.GroupBoxFW5th.PerformLayout()
        Me.GroupBoxFW4th.ResumeLayout(False)
        Me.GroupBoxFW4th.PerformLayout()
        Me.GroupBoxFW3rd.ResumeLayout(False)
        Me.GroupBoxFW3rd.PerformLayout()
        Me.GroupBoxFW2nd.ResumeLayout(False)
        Me.GroupBoxFW2nd.PerformLayout()
        Me.GroupBoxFW1st.ResumeLayout(False)
        Me.GroupBoxFW1st.PerformLayout()
        CType(Me.PictureBoxCW, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageReverse.ResumeLayout(False)
        Me.GroupBoxRE7th.ResumeLayout(False)
        Me.GroupBoxRE7th.PerformLayout()
        Me.GroupBoxRE6th.ResumeLayout(False)
        Me.GroupBoxRE6th.PerformLayout()
        Me.GroupBoxRE5th.ResumeLayout(False)
        Me.GroupBoxRE5th.PerformLayout()
        Me.GroupBoxRE4th.ResumeLayout(False)
        Me.GroupBoxRE4th.PerformLayout()
        Me.GroupBoxRE3rd.ResumeLayout(False)
        Me.GroupBoxRE3rd.PerformLayout()
        Me.GroupBoxRE2nd.ResumeLayout(False)
        Me.GroupBoxRE2nd.PerformLayout()
        Me.GroupBoxRE1st.ResumeLayout(False)
        Me.GroupBoxRE1st.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
