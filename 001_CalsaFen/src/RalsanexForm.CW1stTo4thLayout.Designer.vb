Option Compare Text

Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーは、このプロシージャの変更のみを使用して変更できます。  
    'コード エディターは使用しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RalsanexForm))
        Me.TabPageForward.Controls.Add(Me.TabControlCWPhase)
        resources.ApplyResources(Me.TabPageForward, "TabPageForward")
        Me.TabPageForward.Name = "TabPageForward"
        Me.ButtonForwardIniatialize.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.ButtonForwardIniatialize, "ButtonForwardIniatialize")
        Me.ButtonForwardIniatialize.Name = "ButtonForwardIniatialize"
        Me.ButtonForwardIniatialize.UseVisualStyleBackColor = True
        '
        'TabControlCWPhase
        '
        Me.TabControlCWPhase.Controls.Add(Me.CW1stPhase)
        Me.TabControlCWPhase.Controls.Add(Me.CW2ndPhase)
        Me.TabControlCWPhase.Controls.Add(Me.CW3rdPhase)
        Me.TabControlCWPhase.Controls.Add(Me.CW4thPhase)
        Me.TabControlCWPhase.Controls.Add(Me.CW5thPhase)
        Me.TabControlCWPhase.Controls.Add(Me.CW6thPhase)
        Me.TabControlCWPhase.Controls.Add(Me.CW7thPhase)
        resources.ApplyResources(Me.TabControlCWPhase, "TabControlCWPhase")
        Me.TabControlCWPhase.Name = "TabControlCWPhase"
        Me.TabControlCWPhase.SelectedIndex = 0
        Me.TabControlCWPhase.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        '
        'CW1stPhase
        '
        Me.CW1stPhase.Controls.Add(Me.GroupBox1stCWNextPhase)
        Me.CW1stPhase.Controls.Add(Me.GroupBox1stCWPhaseOK)
        Me.CW1stPhase.Controls.Add(Me.GroupBox1stCWPhaseParameter)
        Me.CW1stPhase.Controls.Add(Me.GroupBox1stCWPhaseNOK)
        resources.ApplyResources(Me.CW1stPhase, "CW1stPhase")
        Me.CW1stPhase.Name = "CW1stPhase"
        '
        'GroupBox1stCWNextPhase
        '
        Me.GroupBox1stCWNextPhase.Controls.Add(Me.ComboBoxCW1stPhaseBrake)
        Me.GroupBox1stCWNextPhase.Controls.Add(Me.ComboBoxCW1stOKIndicate)
        Me.GroupBox1stCWNextPhase.Controls.Add(Me.LabelCW1stPhaseBrake)
        Me.GroupBox1stCWNextPhase.Controls.Add(Me.LabelCW1stIndicate)
        Me.GroupBox1stCWNextPhase.Controls.Add(Me.ComboBoxCW1stWaitCondition)
        Me.GroupBox1stCWNextPhase.Controls.Add(Me.LabelFwNextPhase1st)
        Me.GroupBox1stCWNextPhase.Controls.Add(Me.NumericUpDownCW1stWaitCondition)
        Me.GroupBox1stCWNextPhase.Controls.Add(Me.CheckBoxCW1stLastPhase)
        Me.GroupBox1stCWNextPhase.Controls.Add(Me.LabelCW1stWaitConditionUnit)
        Me.GroupBox1stCWNextPhase.Controls.Add(Me.LabelCW1stLastPhase)
        Me.GroupBox1stCWNextPhase.Controls.Add(Me.LabelCW1stWaitCondition)
        resources.ApplyResources(Me.GroupBox1stCWNextPhase, "GroupBox1stCWNextPhase")
        Me.GroupBox1stCWNextPhase.Name = "GroupBox1stCWNextPhase"
        Me.GroupBox1stCWNextPhase.TabStop = False
        '
        'ComboBoxCW1stPhaseBrake
        '
        resources.ApplyResources(Me.ComboBoxCW1stPhaseBrake, "ComboBoxCW1stPhaseBrake")
        Me.ComboBoxCW1stPhaseBrake.FormattingEnabled = True
        Me.ComboBoxCW1stPhaseBrake.Name = "ComboBoxCW1stPhaseBrake"
        '
        'LabelCW1stPhaseBrake
        '
        resources.ApplyResources(Me.LabelCW1stPhaseBrake, "LabelCW1stPhaseBrake")
        Me.LabelCW1stPhaseBrake.Name = "LabelCW1stPhaseBrake"
        '
        'ComboBoxCW1stWaitCondition
        '
        resources.ApplyResources(Me.ComboBoxCW1stWaitCondition, "ComboBoxCW1stWaitCondition")
        Me.ComboBoxCW1stWaitCondition.FormattingEnabled = True
        Me.ComboBoxCW1stWaitCondition.Name = "ComboBoxCW1stWaitCondition"
        '
        'LabelFwNextPhase1st
        '
        resources.ApplyResources(Me.LabelFwNextPhase1st, "LabelFwNextPhase1st")
        Me.LabelFwNextPhase1st.Name = "LabelFwNextPhase1st"
        '
        'NumericUpDownCW1stWaitCondition
        '
        Me.NumericUpDownCW1stWaitCondition.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownCW1stWaitCondition, "NumericUpDownCW1stWaitCondition")
        Me.NumericUpDownCW1stWaitCondition.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW1stWaitCondition.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW1stWaitCondition.Name = "NumericUpDownCW1stWaitCondition"
        '
        'CheckBoxCW1stLastPhase
        '
        resources.ApplyResources(Me.CheckBoxCW1stLastPhase, "CheckBoxCW1stLastPhase")
        Me.CheckBoxCW1stLastPhase.Name = "CheckBoxCW1stLastPhase"
        Me.CheckBoxCW1stLastPhase.UseVisualStyleBackColor = True
        '
        'LabelCW1stWaitConditionUnit
        '
        resources.ApplyResources(Me.LabelCW1stWaitConditionUnit, "LabelCW1stWaitConditionUnit")
        Me.LabelCW1stWaitConditionUnit.Name = "LabelCW1stWaitConditionUnit"
        '
        'LabelCW1stLastPhase
        '
        resources.ApplyResources(Me.LabelCW1stLastPhase, "LabelCW1stLastPhase")
        Me.LabelCW1stLastPhase.Name = "LabelCW1stLastPhase"
        '
        'LabelCW1stWaitCondition
        '
        resources.ApplyResources(Me.LabelCW1stWaitCondition, "LabelCW1stWaitCondition")
        Me.LabelCW1stWaitCondition.Name = "LabelCW1stWaitCondition"
        '
        'GroupBox1stCWPhaseOK
        '
        Me.GroupBox1stCWPhaseOK.Controls.Add(Me.NumericUpDownCW1stCondition2)
        Me.GroupBox1stCWPhaseOK.Controls.Add(Me.LabelCW1stConditionUnit2)
        Me.GroupBox1stCWPhaseOK.Controls.Add(Me.LabelFwOKCondition1st)
        Me.GroupBox1stCWPhaseOK.Controls.Add(Me.CheckBoxCW1stJudgement)
        Me.GroupBox1stCWPhaseOK.Controls.Add(Me.LabelCW1stCondition)
        Me.GroupBox1stCWPhaseOK.Controls.Add(Me.ComboBoxCW1stCondition)
        Me.GroupBox1stCWPhaseOK.Controls.Add(Me.LabelCW1stJudgement)
        Me.GroupBox1stCWPhaseOK.Controls.Add(Me.NumericUpDownCW1stCondition)
        Me.GroupBox1stCWPhaseOK.Controls.Add(Me.LabelCW1stConditionUnit)
        resources.ApplyResources(Me.GroupBox1stCWPhaseOK, "GroupBox1stCWPhaseOK")
        Me.GroupBox1stCWPhaseOK.Name = "GroupBox1stCWPhaseOK"
        Me.GroupBox1stCWPhaseOK.TabStop = False
        '
        'NumericUpDownCW1stCondition2
        '
        resources.ApplyResources(Me.NumericUpDownCW1stCondition2, "NumericUpDownCW1stCondition2")
        Me.NumericUpDownCW1stCondition2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW1stCondition2.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW1stCondition2.Name = "NumericUpDownCW1stCondition2"
        '
        'LabelCW1stConditionUnit2
        '
        resources.ApplyResources(Me.LabelCW1stConditionUnit2, "LabelCW1stConditionUnit2")
        Me.LabelCW1stConditionUnit2.Name = "LabelCW1stConditionUnit2"
        '
        'LabelFwOKCondition1st
        '
        resources.ApplyResources(Me.LabelFwOKCondition1st, "LabelFwOKCondition1st")
        Me.LabelFwOKCondition1st.Name = "LabelFwOKCondition1st"
        '
        'CheckBoxCW1stJudgement
        '
        resources.ApplyResources(Me.CheckBoxCW1stJudgement, "CheckBoxCW1stJudgement")
        Me.CheckBoxCW1stJudgement.Name = "CheckBoxCW1stJudgement"
        Me.CheckBoxCW1stJudgement.UseVisualStyleBackColor = True
        '
        'LabelCW1stJudgement
        '
        resources.ApplyResources(Me.LabelCW1stJudgement, "LabelCW1stJudgement")
        Me.LabelCW1stJudgement.Name = "LabelCW1stJudgement"
        '
        'CW2ndPhase
        '
        Me.CW2ndPhase.Controls.Add(Me.GroupBox2ndCWNextPhase)
        Me.CW2ndPhase.Controls.Add(Me.GroupBox2ndCWPhaseOK)
        Me.CW2ndPhase.Controls.Add(Me.GroupBox2ndCWPhaseParameter)
        Me.CW2ndPhase.Controls.Add(Me.GroupBox2ndCWPhaseNOK)
        resources.ApplyResources(Me.CW2ndPhase, "CW2ndPhase")
        Me.CW2ndPhase.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CW2ndPhase.Name = "CW2ndPhase"
        '
        'GroupBox2ndCWNextPhase
        '
        Me.GroupBox2ndCWNextPhase.Controls.Add(Me.ComboBoxCW2ndPhaseBrake)
        Me.GroupBox2ndCWNextPhase.Controls.Add(Me.LabelCW2ndPhaseBrake)
        Me.GroupBox2ndCWNextPhase.Controls.Add(Me.ComboBoxCW2ndWaitCondition)
        Me.GroupBox2ndCWNextPhase.Controls.Add(Me.ComboBoxCW2ndOKIndicate)
        Me.GroupBox2ndCWNextPhase.Controls.Add(Me.LabelFwNextPhase2nd)
        Me.GroupBox2ndCWNextPhase.Controls.Add(Me.NumericUpDownCW2ndWaitCondition)
        Me.GroupBox2ndCWNextPhase.Controls.Add(Me.CheckBoxCW2ndLastPhase)
        Me.GroupBox2ndCWNextPhase.Controls.Add(Me.LabelCW2ndWaitConditionUnit)
        Me.GroupBox2ndCWNextPhase.Controls.Add(Me.LabelCW2ndLastPhase)
        Me.GroupBox2ndCWNextPhase.Controls.Add(Me.LabelCW2ndWaitCondition)
        Me.GroupBox2ndCWNextPhase.Controls.Add(Me.LabelCW2ndIndicate)
        resources.ApplyResources(Me.GroupBox2ndCWNextPhase, "GroupBox2ndCWNextPhase")
        Me.GroupBox2ndCWNextPhase.Name = "GroupBox2ndCWNextPhase"
        Me.GroupBox2ndCWNextPhase.TabStop = False
        '
        'ComboBoxCW2ndPhaseBrake
        '
        resources.ApplyResources(Me.ComboBoxCW2ndPhaseBrake, "ComboBoxCW2ndPhaseBrake")
        Me.ComboBoxCW2ndPhaseBrake.FormattingEnabled = True
        Me.ComboBoxCW2ndPhaseBrake.Name = "ComboBoxCW2ndPhaseBrake"
        '
        'LabelCW2ndPhaseBrake
        '
        resources.ApplyResources(Me.LabelCW2ndPhaseBrake, "LabelCW2ndPhaseBrake")
        Me.LabelCW2ndPhaseBrake.Name = "LabelCW2ndPhaseBrake"
        '
        'ComboBoxCW2ndWaitCondition
        '
        resources.ApplyResources(Me.ComboBoxCW2ndWaitCondition, "ComboBoxCW2ndWaitCondition")
        Me.ComboBoxCW2ndWaitCondition.FormattingEnabled = True
        Me.ComboBoxCW2ndWaitCondition.Name = "ComboBoxCW2ndWaitCondition"
        '
        'ComboBoxCW2ndOKIndicate
        '
        resources.ApplyResources(Me.ComboBoxCW2ndOKIndicate, "ComboBoxCW2ndOKIndicate")
        Me.ComboBoxCW2ndOKIndicate.FormattingEnabled = True
        Me.ComboBoxCW2ndOKIndicate.Name = "ComboBoxCW2ndOKIndicate"
        '
        'LabelFwNextPhase2nd
        '
        resources.ApplyResources(Me.LabelFwNextPhase2nd, "LabelFwNextPhase2nd")
        Me.LabelFwNextPhase2nd.Name = "LabelFwNextPhase2nd"
        '
        'NumericUpDownCW2ndWaitCondition
        '
        Me.NumericUpDownCW2ndWaitCondition.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownCW2ndWaitCondition, "NumericUpDownCW2ndWaitCondition")
        Me.NumericUpDownCW2ndWaitCondition.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW2ndWaitCondition.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW2ndWaitCondition.Name = "NumericUpDownCW2ndWaitCondition"
        '
        'CheckBoxCW2ndLastPhase
        '
        resources.ApplyResources(Me.CheckBoxCW2ndLastPhase, "CheckBoxCW2ndLastPhase")
        Me.CheckBoxCW2ndLastPhase.Name = "CheckBoxCW2ndLastPhase"
        Me.CheckBoxCW2ndLastPhase.UseVisualStyleBackColor = True
        '
        'LabelCW2ndWaitConditionUnit
        '
        resources.ApplyResources(Me.LabelCW2ndWaitConditionUnit, "LabelCW2ndWaitConditionUnit")
        Me.LabelCW2ndWaitConditionUnit.Name = "LabelCW2ndWaitConditionUnit"
        '
        'LabelCW2ndLastPhase
        '
        resources.ApplyResources(Me.LabelCW2ndLastPhase, "LabelCW2ndLastPhase")
        Me.LabelCW2ndLastPhase.Name = "LabelCW2ndLastPhase"
        '
        'LabelCW2ndWaitCondition
        '
        resources.ApplyResources(Me.LabelCW2ndWaitCondition, "LabelCW2ndWaitCondition")
        Me.LabelCW2ndWaitCondition.Name = "LabelCW2ndWaitCondition"
        '
        'LabelCW2ndIndicate
        '
        resources.ApplyResources(Me.LabelCW2ndIndicate, "LabelCW2ndIndicate")
        Me.LabelCW2ndIndicate.Name = "LabelCW2ndIndicate"
        '
        'GroupBox2ndCWPhaseOK
        '
        Me.GroupBox2ndCWPhaseOK.Controls.Add(Me.NumericUpDownCW2ndCondition2)
        Me.GroupBox2ndCWPhaseOK.Controls.Add(Me.LabelCW2ndConditionUnit2)
        Me.GroupBox2ndCWPhaseOK.Controls.Add(Me.CheckBoxCW2ndJudgement)
        Me.GroupBox2ndCWPhaseOK.Controls.Add(Me.LabelFwOKCondition2nd)
        Me.GroupBox2ndCWPhaseOK.Controls.Add(Me.LabelCW2ndJudgement)
        Me.GroupBox2ndCWPhaseOK.Controls.Add(Me.ComboBoxCW2ndCondition)
        Me.GroupBox2ndCWPhaseOK.Controls.Add(Me.LabelCW2ndCondition)
        Me.GroupBox2ndCWPhaseOK.Controls.Add(Me.LabelCW2ndConditionUnit)
        Me.GroupBox2ndCWPhaseOK.Controls.Add(Me.NumericUpDownCW2ndCondition)
        resources.ApplyResources(Me.GroupBox2ndCWPhaseOK, "GroupBox2ndCWPhaseOK")
        Me.GroupBox2ndCWPhaseOK.Name = "GroupBox2ndCWPhaseOK"
        Me.GroupBox2ndCWPhaseOK.TabStop = False
        '
        'NumericUpDownCW2ndCondition2
        '
        resources.ApplyResources(Me.NumericUpDownCW2ndCondition2, "NumericUpDownCW2ndCondition2")
        Me.NumericUpDownCW2ndCondition2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW2ndCondition2.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW2ndCondition2.Name = "NumericUpDownCW2ndCondition2"
        '
        'LabelCW2ndConditionUnit2
        '
        resources.ApplyResources(Me.LabelCW2ndConditionUnit2, "LabelCW2ndConditionUnit2")
        Me.LabelCW2ndConditionUnit2.Name = "LabelCW2ndConditionUnit2"
        '
        'CheckBoxCW2ndJudgement
        '
        resources.ApplyResources(Me.CheckBoxCW2ndJudgement, "CheckBoxCW2ndJudgement")
        Me.CheckBoxCW2ndJudgement.Name = "CheckBoxCW2ndJudgement"
        Me.CheckBoxCW2ndJudgement.UseVisualStyleBackColor = True
        '
        'LabelFwOKCondition2nd
        '
        resources.ApplyResources(Me.LabelFwOKCondition2nd, "LabelFwOKCondition2nd")
        Me.LabelFwOKCondition2nd.Name = "LabelFwOKCondition2nd"
        '
        'LabelCW2ndJudgement
        '
        resources.ApplyResources(Me.LabelCW2ndJudgement, "LabelCW2ndJudgement")
        Me.LabelCW2ndJudgement.Name = "LabelCW2ndJudgement"
        '
        'ComboBoxCW2ndCondition
        '
        resources.ApplyResources(Me.ComboBoxCW2ndCondition, "ComboBoxCW2ndCondition")
        Me.ComboBoxCW2ndCondition.FormattingEnabled = True
        Me.ComboBoxCW2ndCondition.Name = "ComboBoxCW2ndCondition"
        '
        'LabelCW2ndCondition
        '
        resources.ApplyResources(Me.LabelCW2ndCondition, "LabelCW2ndCondition")
        Me.LabelCW2ndCondition.Name = "LabelCW2ndCondition"
        '
        'LabelCW2ndConditionUnit
        '
        resources.ApplyResources(Me.LabelCW2ndConditionUnit, "LabelCW2ndConditionUnit")
        Me.LabelCW2ndConditionUnit.Name = "LabelCW2ndConditionUnit"
        '
        'NumericUpDownCW2ndCondition
        '
        resources.ApplyResources(Me.NumericUpDownCW2ndCondition, "NumericUpDownCW2ndCondition")
        Me.NumericUpDownCW2ndCondition.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW2ndCondition.Name = "NumericUpDownCW2ndCondition"
        '
        'GroupBox2ndCWPhaseParameter
        '
        Me.GroupBox2ndCWPhaseParameter.Controls.Add(Me.NumericUpDownCW2ndSlowstart)
        Me.GroupBox2ndCWPhaseParameter.Controls.Add(Me.NumericUpDownCW2ndMaskTime)
        Me.GroupBox2ndCWPhaseParameter.Controls.Add(Me.LabelCW2ndMaskTime)
        Me.GroupBox2ndCWPhaseParameter.Controls.Add(Me.ComboBoxCW2ndDirection)
        Me.GroupBox2ndCWPhaseParameter.Controls.Add(Me.LabelCW2ndSlowstart)
        Me.GroupBox2ndCWPhaseParameter.Controls.Add(Me.LabelCW2ndDirection)
        Me.GroupBox2ndCWPhaseParameter.Controls.Add(Me.NumericUpDownCW2ndSpeed)
        Me.GroupBox2ndCWPhaseParameter.Controls.Add(Me.LabelFwParameter2nd)
        Me.GroupBox2ndCWPhaseParameter.Controls.Add(Me.LabelCW2ndRadical)
        Me.GroupBox2ndCWPhaseParameter.Controls.Add(Me.LabelCW2ndSpeed)
        resources.ApplyResources(Me.GroupBox2ndCWPhaseParameter, "GroupBox2ndCWPhaseParameter")
        Me.GroupBox2ndCWPhaseParameter.Name = "GroupBox2ndCWPhaseParameter"
        Me.GroupBox2ndCWPhaseParameter.TabStop = False
        '
        'NumericUpDownCW2ndSlowstart
        '
        Me.NumericUpDownCW2ndSlowstart.DecimalPlaces = 2
        resources.ApplyResources(Me.NumericUpDownCW2ndSlowstart, "NumericUpDownCW2ndSlowstart")
        Me.NumericUpDownCW2ndSlowstart.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW2ndSlowstart.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW2ndSlowstart.Name = "NumericUpDownCW2ndSlowstart"
        '
        'NumericUpDownCW2ndMaskTime
        '
        Me.NumericUpDownCW2ndMaskTime.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownCW2ndMaskTime, "NumericUpDownCW2ndMaskTime")
        Me.NumericUpDownCW2ndMaskTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW2ndMaskTime.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW2ndMaskTime.Name = "NumericUpDownCW2ndMaskTime"
        '
        'LabelCW2ndMaskTime
        '
        resources.ApplyResources(Me.LabelCW2ndMaskTime, "LabelCW2ndMaskTime")
        Me.LabelCW2ndMaskTime.Name = "LabelCW2ndMaskTime"
        '
        'ComboBoxCW2ndDirection
        '
        resources.ApplyResources(Me.ComboBoxCW2ndDirection, "ComboBoxCW2ndDirection")
        Me.ComboBoxCW2ndDirection.FormattingEnabled = True
        Me.ComboBoxCW2ndDirection.Name = "ComboBoxCW2ndDirection"
        '
        'LabelCW2ndSlowstart
        '
        resources.ApplyResources(Me.LabelCW2ndSlowstart, "LabelCW2ndSlowstart")
        Me.LabelCW2ndSlowstart.Name = "LabelCW2ndSlowstart"
        '
        'LabelCW2ndDirection
        '
        resources.ApplyResources(Me.LabelCW2ndDirection, "LabelCW2ndDirection")
        Me.LabelCW2ndDirection.Name = "LabelCW2ndDirection"
        '
        'NumericUpDownCW2ndSpeed
        '
        resources.ApplyResources(Me.NumericUpDownCW2ndSpeed, "NumericUpDownCW2ndSpeed")
        Me.NumericUpDownCW2ndSpeed.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW2ndSpeed.Name = "NumericUpDownCW2ndSpeed"
        '
        'LabelFwParameter2nd
        '
        resources.ApplyResources(Me.LabelFwParameter2nd, "LabelFwParameter2nd")
        Me.LabelFwParameter2nd.Name = "LabelFwParameter2nd"
        '
        'LabelCW2ndRadical
        '
        resources.ApplyResources(Me.LabelCW2ndRadical, "LabelCW2ndRadical")
        Me.LabelCW2ndRadical.Name = "LabelCW2ndRadical"
        '
        'LabelCW2ndSpeed
        '
        resources.ApplyResources(Me.LabelCW2ndSpeed, "LabelCW2ndSpeed")
        Me.LabelCW2ndSpeed.Name = "LabelCW2ndSpeed"
        '
        'GroupBox2ndCWPhaseNOK
        '
        Me.GroupBox2ndCWPhaseNOK.Controls.Add(Me.LabelCW2ndNOKCondition)
        Me.GroupBox2ndCWPhaseNOK.Controls.Add(Me.NumericUpDownCW2ndUnderCurrent)
        Me.GroupBox2ndCWPhaseNOK.Controls.Add(Me.CheckBoxCW2ndUnderCurrent)
        Me.GroupBox2ndCWPhaseNOK.Controls.Add(Me.CheckBoxCW2ndOverCurrent)
        Me.GroupBox2ndCWPhaseNOK.Controls.Add(Me.CheckBoxCW2ndUnderTime)
        Me.GroupBox2ndCWPhaseNOK.Controls.Add(Me.CheckBoxCW2ndOverTime)
        Me.GroupBox2ndCWPhaseNOK.Controls.Add(Me.CheckBoxCW2ndUnderAngle)
        Me.GroupBox2ndCWPhaseNOK.Controls.Add(Me.CheckBoxCW2ndOverAngle)
        Me.GroupBox2ndCWPhaseNOK.Controls.Add(Me.CheckBoxCW2ndClutch)
        Me.GroupBox2ndCWPhaseNOK.Controls.Add(Me.NumericUpDownCW2ndOverCurrent)
        Me.GroupBox2ndCWPhaseNOK.Controls.Add(Me.NumericUpDownCW2ndUnderTime)
        Me.GroupBox2ndCWPhaseNOK.Controls.Add(Me.NumericUpDownCW2ndOverTime)
        Me.GroupBox2ndCWPhaseNOK.Controls.Add(Me.NumericUpDownCW2ndUnderAngle)
        Me.GroupBox2ndCWPhaseNOK.Controls.Add(Me.NumericUpDownCW2ndOverAngle)
        Me.GroupBox2ndCWPhaseNOK.Controls.Add(Me.LabelFwNOKCondition2nd)
        resources.ApplyResources(Me.GroupBox2ndCWPhaseNOK, "GroupBox2ndCWPhaseNOK")
        Me.GroupBox2ndCWPhaseNOK.Name = "GroupBox2ndCWPhaseNOK"
        Me.GroupBox2ndCWPhaseNOK.TabStop = False
        '
        'LabelCW2ndNOKCondition
        '
        resources.ApplyResources(Me.LabelCW2ndNOKCondition, "LabelCW2ndNOKCondition")
        Me.LabelCW2ndNOKCondition.Name = "LabelCW2ndNOKCondition"
        '
        'NumericUpDownCW2ndUnderCurrent
        '
        resources.ApplyResources(Me.NumericUpDownCW2ndUnderCurrent, "NumericUpDownCW2ndUnderCurrent")
        Me.NumericUpDownCW2ndUnderCurrent.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW2ndUnderCurrent.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW2ndUnderCurrent.Name = "NumericUpDownCW2ndUnderCurrent"
        '
        'CheckBoxCW2ndUnderCurrent
        '
        resources.ApplyResources(Me.CheckBoxCW2ndUnderCurrent, "CheckBoxCW2ndUnderCurrent")
        Me.CheckBoxCW2ndUnderCurrent.Name = "CheckBoxCW2ndUnderCurrent"
        Me.CheckBoxCW2ndUnderCurrent.UseVisualStyleBackColor = True
        '
        'CheckBoxCW2ndOverCurrent
        '
        resources.ApplyResources(Me.CheckBoxCW2ndOverCurrent, "CheckBoxCW2ndOverCurrent")
        Me.CheckBoxCW2ndOverCurrent.Name = "CheckBoxCW2ndOverCurrent"
        Me.CheckBoxCW2ndOverCurrent.UseVisualStyleBackColor = True
        '
        'CheckBoxCW2ndUnderTime
        '
        resources.ApplyResources(Me.CheckBoxCW2ndUnderTime, "CheckBoxCW2ndUnderTime")
        Me.CheckBoxCW2ndUnderTime.Name = "CheckBoxCW2ndUnderTime"
        Me.CheckBoxCW2ndUnderTime.UseVisualStyleBackColor = True
        '
        'CheckBoxCW2ndOverTime
        '
        resources.ApplyResources(Me.CheckBoxCW2ndOverTime, "CheckBoxCW2ndOverTime")
        Me.CheckBoxCW2ndOverTime.Name = "CheckBoxCW2ndOverTime"
        Me.CheckBoxCW2ndOverTime.UseVisualStyleBackColor = True
        '
        'CheckBoxCW2ndUnderAngle
        '
        resources.ApplyResources(Me.CheckBoxCW2ndUnderAngle, "CheckBoxCW2ndUnderAngle")
        Me.CheckBoxCW2ndUnderAngle.Name = "CheckBoxCW2ndUnderAngle"
        Me.CheckBoxCW2ndUnderAngle.UseVisualStyleBackColor = True
        '
        'CheckBoxCW2ndOverAngle
        '
        resources.ApplyResources(Me.CheckBoxCW2ndOverAngle, "CheckBoxCW2ndOverAngle")
        Me.CheckBoxCW2ndOverAngle.Name = "CheckBoxCW2ndOverAngle"
        Me.CheckBoxCW2ndOverAngle.UseVisualStyleBackColor = True
        '
        'CheckBoxCW2ndClutch
        '
        resources.ApplyResources(Me.CheckBoxCW2ndClutch, "CheckBoxCW2ndClutch")
        Me.CheckBoxCW2ndClutch.Name = "CheckBoxCW2ndClutch"
        Me.CheckBoxCW2ndClutch.UseVisualStyleBackColor = True
        '
        'NumericUpDownCW2ndOverCurrent
        '
        resources.ApplyResources(Me.NumericUpDownCW2ndOverCurrent, "NumericUpDownCW2ndOverCurrent")
        Me.NumericUpDownCW2ndOverCurrent.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW2ndOverCurrent.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW2ndOverCurrent.Name = "NumericUpDownCW2ndOverCurrent"
        '
        'NumericUpDownCW2ndUnderTime
        '
        Me.NumericUpDownCW2ndUnderTime.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownCW2ndUnderTime, "NumericUpDownCW2ndUnderTime")
        Me.NumericUpDownCW2ndUnderTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW2ndUnderTime.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW2ndUnderTime.Name = "NumericUpDownCW2ndUnderTime"
        '
        'NumericUpDownCW2ndOverTime
        '
        Me.NumericUpDownCW2ndOverTime.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownCW2ndOverTime, "NumericUpDownCW2ndOverTime")
        Me.NumericUpDownCW2ndOverTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW2ndOverTime.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW2ndOverTime.Name = "NumericUpDownCW2ndOverTime"
        '
        'NumericUpDownCW2ndUnderAngle
        '
        resources.ApplyResources(Me.NumericUpDownCW2ndUnderAngle, "NumericUpDownCW2ndUnderAngle")
        Me.NumericUpDownCW2ndUnderAngle.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW2ndUnderAngle.Name = "NumericUpDownCW2ndUnderAngle"
        '
        'NumericUpDownCW2ndOverAngle
        '
        resources.ApplyResources(Me.NumericUpDownCW2ndOverAngle, "NumericUpDownCW2ndOverAngle")
        Me.NumericUpDownCW2ndOverAngle.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW2ndOverAngle.Name = "NumericUpDownCW2ndOverAngle"
        '
        'LabelFwNOKCondition2nd
        '
        resources.ApplyResources(Me.LabelFwNOKCondition2nd, "LabelFwNOKCondition2nd")
        Me.LabelFwNOKCondition2nd.Name = "LabelFwNOKCondition2nd"
        '
        'CW3rdPhase
        '
        Me.CW3rdPhase.Controls.Add(Me.GroupBox3rdCWNextPhase)
        Me.CW3rdPhase.Controls.Add(Me.GroupBox3rdCWPhaseOK)
        Me.CW3rdPhase.Controls.Add(Me.GroupBox3rdCWPhaseParameter)
        Me.CW3rdPhase.Controls.Add(Me.GroupBox3rdCWPhaseNOK)
        resources.ApplyResources(Me.CW3rdPhase, "CW3rdPhase")
        Me.CW3rdPhase.Name = "CW3rdPhase"
        '
        'GroupBox3rdCWNextPhase
        '
        Me.GroupBox3rdCWNextPhase.Controls.Add(Me.ComboBoxCW3rdPhaseBrake)
        Me.GroupBox3rdCWNextPhase.Controls.Add(Me.LabelCW3rdPhaseBrake)
        Me.GroupBox3rdCWNextPhase.Controls.Add(Me.ComboBoxCW3rdWaitCondition)
        Me.GroupBox3rdCWNextPhase.Controls.Add(Me.LabelFwNextPhase3rd)
        Me.GroupBox3rdCWNextPhase.Controls.Add(Me.NumericUpDownCW3rdWaitCondition)
        Me.GroupBox3rdCWNextPhase.Controls.Add(Me.CheckBoxCW3rdLastPhase)
        Me.GroupBox3rdCWNextPhase.Controls.Add(Me.LabelCW3rdWaitConditionUnit)
        Me.GroupBox3rdCWNextPhase.Controls.Add(Me.LabelCW3rdLastPhase)
        Me.GroupBox3rdCWNextPhase.Controls.Add(Me.ComboBoxCW3rdOKIndicate)
        Me.GroupBox3rdCWNextPhase.Controls.Add(Me.LabelCW3rdWaitCondition)
        Me.GroupBox3rdCWNextPhase.Controls.Add(Me.LabelCW3rdIndicate)
        resources.ApplyResources(Me.GroupBox3rdCWNextPhase, "GroupBox3rdCWNextPhase")
        Me.GroupBox3rdCWNextPhase.Name = "GroupBox3rdCWNextPhase"
        Me.GroupBox3rdCWNextPhase.TabStop = False
        '
        'ComboBoxCW3rdPhaseBrake
        '
        resources.ApplyResources(Me.ComboBoxCW3rdPhaseBrake, "ComboBoxCW3rdPhaseBrake")
        Me.ComboBoxCW3rdPhaseBrake.FormattingEnabled = True
        Me.ComboBoxCW3rdPhaseBrake.Name = "ComboBoxCW3rdPhaseBrake"
        '
        'LabelCW3rdPhaseBrake
        '
        resources.ApplyResources(Me.LabelCW3rdPhaseBrake, "LabelCW3rdPhaseBrake")
        Me.LabelCW3rdPhaseBrake.Name = "LabelCW3rdPhaseBrake"
        '
        'ComboBoxCW3rdWaitCondition
        '
        resources.ApplyResources(Me.ComboBoxCW3rdWaitCondition, "ComboBoxCW3rdWaitCondition")
        Me.ComboBoxCW3rdWaitCondition.FormattingEnabled = True
        Me.ComboBoxCW3rdWaitCondition.Name = "ComboBoxCW3rdWaitCondition"
        '
        'LabelFwNextPhase3rd
        '
        resources.ApplyResources(Me.LabelFwNextPhase3rd, "LabelFwNextPhase3rd")
        Me.LabelFwNextPhase3rd.Name = "LabelFwNextPhase3rd"
        '
        'NumericUpDownCW3rdWaitCondition
        '
        Me.NumericUpDownCW3rdWaitCondition.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownCW3rdWaitCondition, "NumericUpDownCW3rdWaitCondition")
        Me.NumericUpDownCW3rdWaitCondition.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW3rdWaitCondition.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW3rdWaitCondition.Name = "NumericUpDownCW3rdWaitCondition"
        '
        'CheckBoxCW3rdLastPhase
        '
        resources.ApplyResources(Me.CheckBoxCW3rdLastPhase, "CheckBoxCW3rdLastPhase")
        Me.CheckBoxCW3rdLastPhase.Name = "CheckBoxCW3rdLastPhase"
        Me.CheckBoxCW3rdLastPhase.UseVisualStyleBackColor = True
        '
        'LabelCW3rdWaitConditionUnit
        '
        resources.ApplyResources(Me.LabelCW3rdWaitConditionUnit, "LabelCW3rdWaitConditionUnit")
        Me.LabelCW3rdWaitConditionUnit.Name = "LabelCW3rdWaitConditionUnit"
        '
        'LabelCW3rdLastPhase
        '
        resources.ApplyResources(Me.LabelCW3rdLastPhase, "LabelCW3rdLastPhase")
        Me.LabelCW3rdLastPhase.Name = "LabelCW3rdLastPhase"
        '
        'ComboBoxCW3rdOKIndicate
        '
        resources.ApplyResources(Me.ComboBoxCW3rdOKIndicate, "ComboBoxCW3rdOKIndicate")
        Me.ComboBoxCW3rdOKIndicate.FormattingEnabled = True
        Me.ComboBoxCW3rdOKIndicate.Name = "ComboBoxCW3rdOKIndicate"
        '
        'LabelCW3rdWaitCondition
        '
        resources.ApplyResources(Me.LabelCW3rdWaitCondition, "LabelCW3rdWaitCondition")
        Me.LabelCW3rdWaitCondition.Name = "LabelCW3rdWaitCondition"
        '
        'LabelCW3rdIndicate
        '
        resources.ApplyResources(Me.LabelCW3rdIndicate, "LabelCW3rdIndicate")
        Me.LabelCW3rdIndicate.Name = "LabelCW3rdIndicate"
        '
        'GroupBox3rdCWPhaseOK
        '
        Me.GroupBox3rdCWPhaseOK.Controls.Add(Me.NumericUpDownCW3rdCondition2)
        Me.GroupBox3rdCWPhaseOK.Controls.Add(Me.LabelCW3rdConditionUnit2)
        Me.GroupBox3rdCWPhaseOK.Controls.Add(Me.CheckBoxCW3rdJudgement)
        Me.GroupBox3rdCWPhaseOK.Controls.Add(Me.LabelFwOKCondition3rd)
        Me.GroupBox3rdCWPhaseOK.Controls.Add(Me.LabelCW3rdJudgement)
        Me.GroupBox3rdCWPhaseOK.Controls.Add(Me.ComboBoxCW3rdCondition)
        Me.GroupBox3rdCWPhaseOK.Controls.Add(Me.LabelCW3rdCondition)
        Me.GroupBox3rdCWPhaseOK.Controls.Add(Me.NumericUpDownCW3rdCondition)
        Me.GroupBox3rdCWPhaseOK.Controls.Add(Me.LabelCW3rdConditionUnit)
        resources.ApplyResources(Me.GroupBox3rdCWPhaseOK, "GroupBox3rdCWPhaseOK")
        Me.GroupBox3rdCWPhaseOK.Name = "GroupBox3rdCWPhaseOK"
        Me.GroupBox3rdCWPhaseOK.TabStop = False
        '
        'NumericUpDownCW3rdCondition2
        '
        resources.ApplyResources(Me.NumericUpDownCW3rdCondition2, "NumericUpDownCW3rdCondition2")
        Me.NumericUpDownCW3rdCondition2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW3rdCondition2.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW3rdCondition2.Name = "NumericUpDownCW3rdCondition2"
        '
        'LabelCW3rdConditionUnit2
        '
        resources.ApplyResources(Me.LabelCW3rdConditionUnit2, "LabelCW3rdConditionUnit2")
        Me.LabelCW3rdConditionUnit2.Name = "LabelCW3rdConditionUnit2"
        '
        'CheckBoxCW3rdJudgement
        '
        resources.ApplyResources(Me.CheckBoxCW3rdJudgement, "CheckBoxCW3rdJudgement")
        Me.CheckBoxCW3rdJudgement.Name = "CheckBoxCW3rdJudgement"
        Me.CheckBoxCW3rdJudgement.UseVisualStyleBackColor = True
        '
        'LabelFwOKCondition3rd
        '
        resources.ApplyResources(Me.LabelFwOKCondition3rd, "LabelFwOKCondition3rd")
        Me.LabelFwOKCondition3rd.Name = "LabelFwOKCondition3rd"
        '
        'LabelCW3rdJudgement
        '
        resources.ApplyResources(Me.LabelCW3rdJudgement, "LabelCW3rdJudgement")
        Me.LabelCW3rdJudgement.Name = "LabelCW3rdJudgement"
        '
        'ComboBoxCW3rdCondition
        '
        resources.ApplyResources(Me.ComboBoxCW3rdCondition, "ComboBoxCW3rdCondition")
        Me.ComboBoxCW3rdCondition.FormattingEnabled = True
        Me.ComboBoxCW3rdCondition.Name = "ComboBoxCW3rdCondition"
        '
        'LabelCW3rdCondition
        '
        resources.ApplyResources(Me.LabelCW3rdCondition, "LabelCW3rdCondition")
        Me.LabelCW3rdCondition.Name = "LabelCW3rdCondition"
        '
        'NumericUpDownCW3rdCondition
        '
        resources.ApplyResources(Me.NumericUpDownCW3rdCondition, "NumericUpDownCW3rdCondition")
        Me.NumericUpDownCW3rdCondition.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW3rdCondition.Name = "NumericUpDownCW3rdCondition"
        '
        'LabelCW3rdConditionUnit
        '
        resources.ApplyResources(Me.LabelCW3rdConditionUnit, "LabelCW3rdConditionUnit")
        Me.LabelCW3rdConditionUnit.Name = "LabelCW3rdConditionUnit"
        '
        'GroupBox3rdCWPhaseParameter
        '
        Me.GroupBox3rdCWPhaseParameter.Controls.Add(Me.NumericUpDownCW3rdSlowstart)
        Me.GroupBox3rdCWPhaseParameter.Controls.Add(Me.ComboBoxCW3rdDirection)
        Me.GroupBox3rdCWPhaseParameter.Controls.Add(Me.LabelCW3rdSlowstart)
        Me.GroupBox3rdCWPhaseParameter.Controls.Add(Me.LabelCW3rdDirection)
        Me.GroupBox3rdCWPhaseParameter.Controls.Add(Me.NumericUpDownCW3rdMaskTime)
        Me.GroupBox3rdCWPhaseParameter.Controls.Add(Me.LabelCW3rdMaskTime)
        Me.GroupBox3rdCWPhaseParameter.Controls.Add(Me.LabelFwParameter3rd)
        Me.GroupBox3rdCWPhaseParameter.Controls.Add(Me.NumericUpDownCW3rdSpeed)
        Me.GroupBox3rdCWPhaseParameter.Controls.Add(Me.LabelCW3rdRadical)
        Me.GroupBox3rdCWPhaseParameter.Controls.Add(Me.LabelCW3rdSpeed)
        resources.ApplyResources(Me.GroupBox3rdCWPhaseParameter, "GroupBox3rdCWPhaseParameter")
        Me.GroupBox3rdCWPhaseParameter.Name = "GroupBox3rdCWPhaseParameter"
        Me.GroupBox3rdCWPhaseParameter.TabStop = False
        '
        'NumericUpDownCW3rdSlowstart
        '
        Me.NumericUpDownCW3rdSlowstart.DecimalPlaces = 2
        resources.ApplyResources(Me.NumericUpDownCW3rdSlowstart, "NumericUpDownCW3rdSlowstart")
        Me.NumericUpDownCW3rdSlowstart.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW3rdSlowstart.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW3rdSlowstart.Name = "NumericUpDownCW3rdSlowstart"
        '
        'ComboBoxCW3rdDirection
        '
        resources.ApplyResources(Me.ComboBoxCW3rdDirection, "ComboBoxCW3rdDirection")
        Me.ComboBoxCW3rdDirection.FormattingEnabled = True
        Me.ComboBoxCW3rdDirection.Name = "ComboBoxCW3rdDirection"
        '
        'LabelCW3rdSlowstart
        '
        resources.ApplyResources(Me.LabelCW3rdSlowstart, "LabelCW3rdSlowstart")
        Me.LabelCW3rdSlowstart.Name = "LabelCW3rdSlowstart"
        '
        'LabelCW3rdDirection
        '
        resources.ApplyResources(Me.LabelCW3rdDirection, "LabelCW3rdDirection")
        Me.LabelCW3rdDirection.Name = "LabelCW3rdDirection"
        '
        'NumericUpDownCW3rdMaskTime
        '
        Me.NumericUpDownCW3rdMaskTime.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownCW3rdMaskTime, "NumericUpDownCW3rdMaskTime")
        Me.NumericUpDownCW3rdMaskTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW3rdMaskTime.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW3rdMaskTime.Name = "NumericUpDownCW3rdMaskTime"
        '
        'LabelCW3rdMaskTime
        '
        resources.ApplyResources(Me.LabelCW3rdMaskTime, "LabelCW3rdMaskTime")
        Me.LabelCW3rdMaskTime.Name = "LabelCW3rdMaskTime"
        '
        'LabelFwParameter3rd
        '
        resources.ApplyResources(Me.LabelFwParameter3rd, "LabelFwParameter3rd")
        Me.LabelFwParameter3rd.Name = "LabelFwParameter3rd"
        '
        'NumericUpDownCW3rdSpeed
        '
        resources.ApplyResources(Me.NumericUpDownCW3rdSpeed, "NumericUpDownCW3rdSpeed")
        Me.NumericUpDownCW3rdSpeed.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW3rdSpeed.Name = "NumericUpDownCW3rdSpeed"
        '
        'LabelCW3rdRadical
        '
        resources.ApplyResources(Me.LabelCW3rdRadical, "LabelCW3rdRadical")
        Me.LabelCW3rdRadical.Name = "LabelCW3rdRadical"
        '
        'LabelCW3rdSpeed
        '
        resources.ApplyResources(Me.LabelCW3rdSpeed, "LabelCW3rdSpeed")
        Me.LabelCW3rdSpeed.Name = "LabelCW3rdSpeed"
        '
        'GroupBox3rdCWPhaseNOK
        '
        Me.GroupBox3rdCWPhaseNOK.Controls.Add(Me.LabelCW3rdNOKCondition)
        Me.GroupBox3rdCWPhaseNOK.Controls.Add(Me.NumericUpDownCW3rdUnderCurrent)
        Me.GroupBox3rdCWPhaseNOK.Controls.Add(Me.CheckBoxCW3rdUnderCurrent)
        Me.GroupBox3rdCWPhaseNOK.Controls.Add(Me.CheckBoxCW3rdOverCurrent)
        Me.GroupBox3rdCWPhaseNOK.Controls.Add(Me.CheckBoxCW3rdUnderTime)
        Me.GroupBox3rdCWPhaseNOK.Controls.Add(Me.CheckBoxCW3rdOverTime)
        Me.GroupBox3rdCWPhaseNOK.Controls.Add(Me.CheckBoxCW3rdUnderAngle)
        Me.GroupBox3rdCWPhaseNOK.Controls.Add(Me.CheckBoxCW3rdOverAngle)
        Me.GroupBox3rdCWPhaseNOK.Controls.Add(Me.CheckBoxCW3rdClutch)
        Me.GroupBox3rdCWPhaseNOK.Controls.Add(Me.NumericUpDownCW3rdOverCurrent)
        Me.GroupBox3rdCWPhaseNOK.Controls.Add(Me.NumericUpDownCW3rdUnderTime)
        Me.GroupBox3rdCWPhaseNOK.Controls.Add(Me.NumericUpDownCW3rdOverTime)
        Me.GroupBox3rdCWPhaseNOK.Controls.Add(Me.NumericUpDownCW3rdUnderAngle)
        Me.GroupBox3rdCWPhaseNOK.Controls.Add(Me.NumericUpDownCW3rdOverAngle)
        Me.GroupBox3rdCWPhaseNOK.Controls.Add(Me.LabelFwNOKCondition3rd)
        resources.ApplyResources(Me.GroupBox3rdCWPhaseNOK, "GroupBox3rdCWPhaseNOK")
        Me.GroupBox3rdCWPhaseNOK.Name = "GroupBox3rdCWPhaseNOK"
        Me.GroupBox3rdCWPhaseNOK.TabStop = False
        '
        'LabelCW3rdNOKCondition
        '
        resources.ApplyResources(Me.LabelCW3rdNOKCondition, "LabelCW3rdNOKCondition")
        Me.LabelCW3rdNOKCondition.Name = "LabelCW3rdNOKCondition"
        '
        'NumericUpDownCW3rdUnderCurrent
        '
        resources.ApplyResources(Me.NumericUpDownCW3rdUnderCurrent, "NumericUpDownCW3rdUnderCurrent")
        Me.NumericUpDownCW3rdUnderCurrent.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW3rdUnderCurrent.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW3rdUnderCurrent.Name = "NumericUpDownCW3rdUnderCurrent"
        '
        'CheckBoxCW3rdUnderCurrent
        '
        resources.ApplyResources(Me.CheckBoxCW3rdUnderCurrent, "CheckBoxCW3rdUnderCurrent")
        Me.CheckBoxCW3rdUnderCurrent.Name = "CheckBoxCW3rdUnderCurrent"
        Me.CheckBoxCW3rdUnderCurrent.UseVisualStyleBackColor = True
        '
        'CheckBoxCW3rdOverCurrent
        '
        resources.ApplyResources(Me.CheckBoxCW3rdOverCurrent, "CheckBoxCW3rdOverCurrent")
        Me.CheckBoxCW3rdOverCurrent.Name = "CheckBoxCW3rdOverCurrent"
        Me.CheckBoxCW3rdOverCurrent.UseVisualStyleBackColor = True
        '
        'CheckBoxCW3rdUnderTime
        '
        resources.ApplyResources(Me.CheckBoxCW3rdUnderTime, "CheckBoxCW3rdUnderTime")
        Me.CheckBoxCW3rdUnderTime.Name = "CheckBoxCW3rdUnderTime"
        Me.CheckBoxCW3rdUnderTime.UseVisualStyleBackColor = True
        '
        'CheckBoxCW3rdOverTime
        '
        resources.ApplyResources(Me.CheckBoxCW3rdOverTime, "CheckBoxCW3rdOverTime")
        Me.CheckBoxCW3rdOverTime.Name = "CheckBoxCW3rdOverTime"
        Me.CheckBoxCW3rdOverTime.UseVisualStyleBackColor = True
        '
        'CheckBoxCW3rdUnderAngle
        '
        resources.ApplyResources(Me.CheckBoxCW3rdUnderAngle, "CheckBoxCW3rdUnderAngle")
        Me.CheckBoxCW3rdUnderAngle.Name = "CheckBoxCW3rdUnderAngle"
        Me.CheckBoxCW3rdUnderAngle.UseVisualStyleBackColor = True
        '
        'CheckBoxCW3rdOverAngle
        '
        resources.ApplyResources(Me.CheckBoxCW3rdOverAngle, "CheckBoxCW3rdOverAngle")
        Me.CheckBoxCW3rdOverAngle.Name = "CheckBoxCW3rdOverAngle"
        Me.CheckBoxCW3rdOverAngle.UseVisualStyleBackColor = True
        '
        'CheckBoxCW3rdClutch
        '
        resources.ApplyResources(Me.CheckBoxCW3rdClutch, "CheckBoxCW3rdClutch")
        Me.CheckBoxCW3rdClutch.Name = "CheckBoxCW3rdClutch"
        Me.CheckBoxCW3rdClutch.UseVisualStyleBackColor = True
        '
        'NumericUpDownCW3rdOverCurrent
        '
        resources.ApplyResources(Me.NumericUpDownCW3rdOverCurrent, "NumericUpDownCW3rdOverCurrent")
        Me.NumericUpDownCW3rdOverCurrent.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW3rdOverCurrent.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW3rdOverCurrent.Name = "NumericUpDownCW3rdOverCurrent"
        '
        'NumericUpDownCW3rdUnderTime
        '
        Me.NumericUpDownCW3rdUnderTime.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownCW3rdUnderTime, "NumericUpDownCW3rdUnderTime")
        Me.NumericUpDownCW3rdUnderTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW3rdUnderTime.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW3rdUnderTime.Name = "NumericUpDownCW3rdUnderTime"
        '
        'NumericUpDownCW3rdOverTime
        '
        Me.NumericUpDownCW3rdOverTime.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownCW3rdOverTime, "NumericUpDownCW3rdOverTime")
        Me.NumericUpDownCW3rdOverTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW3rdOverTime.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW3rdOverTime.Name = "NumericUpDownCW3rdOverTime"
        '
        'NumericUpDownCW3rdUnderAngle
        '
        resources.ApplyResources(Me.NumericUpDownCW3rdUnderAngle, "NumericUpDownCW3rdUnderAngle")
        Me.NumericUpDownCW3rdUnderAngle.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW3rdUnderAngle.Name = "NumericUpDownCW3rdUnderAngle"
        '
        'NumericUpDownCW3rdOverAngle
        '
        resources.ApplyResources(Me.NumericUpDownCW3rdOverAngle, "NumericUpDownCW3rdOverAngle")
        Me.NumericUpDownCW3rdOverAngle.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW3rdOverAngle.Name = "NumericUpDownCW3rdOverAngle"
        '
        'LabelFwNOKCondition3rd
        '
        resources.ApplyResources(Me.LabelFwNOKCondition3rd, "LabelFwNOKCondition3rd")
        Me.LabelFwNOKCondition3rd.Name = "LabelFwNOKCondition3rd"
        '
        'CW4thPhase
        '
        Me.CW4thPhase.Controls.Add(Me.GroupBox4thCWNextPhase)
        Me.CW4thPhase.Controls.Add(Me.GroupBox4thCWPhaseOK)
        Me.CW4thPhase.Controls.Add(Me.GroupBox4thCWPhaseParameter)
        Me.CW4thPhase.Controls.Add(Me.GroupBox4thCWPhaseNOK)
        resources.ApplyResources(Me.CW4thPhase, "CW4thPhase")
        Me.CW4thPhase.Name = "CW4thPhase"
        '
        'GroupBox4thCWNextPhase
        '
        Me.GroupBox4thCWNextPhase.Controls.Add(Me.ComboBoxCW4thPhaseBrake)
        Me.GroupBox4thCWNextPhase.Controls.Add(Me.LabelCW4thPhaseBrake)
        Me.GroupBox4thCWNextPhase.Controls.Add(Me.ComboBoxCW4thWaitCondition)
        Me.GroupBox4thCWNextPhase.Controls.Add(Me.LabelFwNextPhase4th)
        Me.GroupBox4thCWNextPhase.Controls.Add(Me.NumericUpDownCW4thWaitCondition)
        Me.GroupBox4thCWNextPhase.Controls.Add(Me.CheckBoxCW4thLastPhase)
        Me.GroupBox4thCWNextPhase.Controls.Add(Me.ComboBoxCW4thOKIndicate)
        Me.GroupBox4thCWNextPhase.Controls.Add(Me.LabelCW4thWaitConditionUnit)
        Me.GroupBox4thCWNextPhase.Controls.Add(Me.LabelCW4thLastPhase)
        Me.GroupBox4thCWNextPhase.Controls.Add(Me.LabelCW4thIndicate)
        Me.GroupBox4thCWNextPhase.Controls.Add(Me.LabelCW4thWaitCondition)
        resources.ApplyResources(Me.GroupBox4thCWNextPhase, "GroupBox4thCWNextPhase")
        Me.GroupBox4thCWNextPhase.Name = "GroupBox4thCWNextPhase"
        Me.GroupBox4thCWNextPhase.TabStop = False
        '
        'ComboBoxCW4thPhaseBrake
        '
        resources.ApplyResources(Me.ComboBoxCW4thPhaseBrake, "ComboBoxCW4thPhaseBrake")
        Me.ComboBoxCW4thPhaseBrake.FormattingEnabled = True
        Me.ComboBoxCW4thPhaseBrake.Name = "ComboBoxCW4thPhaseBrake"
        '
        'LabelCW4thPhaseBrake
        '
        resources.ApplyResources(Me.LabelCW4thPhaseBrake, "LabelCW4thPhaseBrake")
        Me.LabelCW4thPhaseBrake.Name = "LabelCW4thPhaseBrake"
        '
        'ComboBoxCW4thWaitCondition
        '
        resources.ApplyResources(Me.ComboBoxCW4thWaitCondition, "ComboBoxCW4thWaitCondition")
        Me.ComboBoxCW4thWaitCondition.FormattingEnabled = True
        Me.ComboBoxCW4thWaitCondition.Name = "ComboBoxCW4thWaitCondition"
        '
        'LabelFwNextPhase4th
        '
        resources.ApplyResources(Me.LabelFwNextPhase4th, "LabelFwNextPhase4th")
        Me.LabelFwNextPhase4th.Name = "LabelFwNextPhase4th"
        '
        'NumericUpDownCW4thWaitCondition
        '
        Me.NumericUpDownCW4thWaitCondition.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownCW4thWaitCondition, "NumericUpDownCW4thWaitCondition")
        Me.NumericUpDownCW4thWaitCondition.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW4thWaitCondition.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW4thWaitCondition.Name = "NumericUpDownCW4thWaitCondition"
        '
        'CheckBoxCW4thLastPhase
        '
        resources.ApplyResources(Me.CheckBoxCW4thLastPhase, "CheckBoxCW4thLastPhase")
        Me.CheckBoxCW4thLastPhase.Name = "CheckBoxCW4thLastPhase"
        Me.CheckBoxCW4thLastPhase.UseVisualStyleBackColor = True
        '
        'ComboBoxCW4thOKIndicate
        '
        resources.ApplyResources(Me.ComboBoxCW4thOKIndicate, "ComboBoxCW4thOKIndicate")
        Me.ComboBoxCW4thOKIndicate.FormattingEnabled = True
        Me.ComboBoxCW4thOKIndicate.Name = "ComboBoxCW4thOKIndicate"
        '
        'LabelCW4thWaitConditionUnit
        '
        resources.ApplyResources(Me.LabelCW4thWaitConditionUnit, "LabelCW4thWaitConditionUnit")
        Me.LabelCW4thWaitConditionUnit.Name = "LabelCW4thWaitConditionUnit"
        '
        'LabelCW4thLastPhase
        '
        resources.ApplyResources(Me.LabelCW4thLastPhase, "LabelCW4thLastPhase")
        Me.LabelCW4thLastPhase.Name = "LabelCW4thLastPhase"
        '
        'LabelCW4thIndicate
        '
        resources.ApplyResources(Me.LabelCW4thIndicate, "LabelCW4thIndicate")
        Me.LabelCW4thIndicate.Name = "LabelCW4thIndicate"
        '
        'LabelCW4thWaitCondition
        '
        resources.ApplyResources(Me.LabelCW4thWaitCondition, "LabelCW4thWaitCondition")
        Me.LabelCW4thWaitCondition.Name = "LabelCW4thWaitCondition"
        '
        'GroupBox4thCWPhaseOK
        '
        Me.GroupBox4thCWPhaseOK.Controls.Add(Me.NumericUpDownCW4thCondition2)
        Me.GroupBox4thCWPhaseOK.Controls.Add(Me.LabelCW4thConditionUnit2)
        Me.GroupBox4thCWPhaseOK.Controls.Add(Me.CheckBoxCW4thJudgement)
        Me.GroupBox4thCWPhaseOK.Controls.Add(Me.LabelCW4thJudgement)
        Me.GroupBox4thCWPhaseOK.Controls.Add(Me.LabelFwOKCondition4th)
        Me.GroupBox4thCWPhaseOK.Controls.Add(Me.ComboBoxCW4thCondition)
        Me.GroupBox4thCWPhaseOK.Controls.Add(Me.LabelCW4thCondition)
        Me.GroupBox4thCWPhaseOK.Controls.Add(Me.NumericUpDownCW4thCondition)
        Me.GroupBox4thCWPhaseOK.Controls.Add(Me.LabelCW4thConditionUnit)
        resources.ApplyResources(Me.GroupBox4thCWPhaseOK, "GroupBox4thCWPhaseOK")
        Me.GroupBox4thCWPhaseOK.Name = "GroupBox4thCWPhaseOK"
        Me.GroupBox4thCWPhaseOK.TabStop = False
        '
        'NumericUpDownCW4thCondition2
        '
        resources.ApplyResources(Me.NumericUpDownCW4thCondition2, "NumericUpDownCW4thCondition2")
        Me.NumericUpDownCW4thCondition2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW4thCondition2.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW4thCondition2.Name = "NumericUpDownCW4thCondition2"
        '
        'LabelCW4thConditionUnit2
        '
        resources.ApplyResources(Me.LabelCW4thConditionUnit2, "LabelCW4thConditionUnit2")
        Me.LabelCW4thConditionUnit2.Name = "LabelCW4thConditionUnit2"
        '
        'CheckBoxCW4thJudgement
        '
        resources.ApplyResources(Me.CheckBoxCW4thJudgement, "CheckBoxCW4thJudgement")
        Me.CheckBoxCW4thJudgement.Name = "CheckBoxCW4thJudgement"
        Me.CheckBoxCW4thJudgement.UseVisualStyleBackColor = True
        '
        'LabelCW4thJudgement
        '
        resources.ApplyResources(Me.LabelCW4thJudgement, "LabelCW4thJudgement")
        Me.LabelCW4thJudgement.Name = "LabelCW4thJudgement"
        '
        'LabelFwOKCondition4th
        '
        resources.ApplyResources(Me.LabelFwOKCondition4th, "LabelFwOKCondition4th")
        Me.LabelFwOKCondition4th.Name = "LabelFwOKCondition4th"
        '
        'ComboBoxCW4thCondition
        '
        resources.ApplyResources(Me.ComboBoxCW4thCondition, "ComboBoxCW4thCondition")
        Me.ComboBoxCW4thCondition.FormattingEnabled = True
        Me.ComboBoxCW4thCondition.Name = "ComboBoxCW4thCondition"
        '
        'LabelCW4thCondition
        '
        resources.ApplyResources(Me.LabelCW4thCondition, "LabelCW4thCondition")
        Me.LabelCW4thCondition.Name = "LabelCW4thCondition"
        '
        'NumericUpDownCW4thCondition
        '
        resources.ApplyResources(Me.NumericUpDownCW4thCondition, "NumericUpDownCW4thCondition")
        Me.NumericUpDownCW4thCondition.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW4thCondition.Name = "NumericUpDownCW4thCondition"
        '
        'LabelCW4thConditionUnit
        '
        resources.ApplyResources(Me.LabelCW4thConditionUnit, "LabelCW4thConditionUnit")
        Me.LabelCW4thConditionUnit.Name = "LabelCW4thConditionUnit"
        '
        'GroupBox4thCWPhaseParameter
        '
        Me.GroupBox4thCWPhaseParameter.Controls.Add(Me.NumericUpDownCW4thSlowstart)
        Me.GroupBox4thCWPhaseParameter.Controls.Add(Me.ComboBoxCW4thDirection)
        Me.GroupBox4thCWPhaseParameter.Controls.Add(Me.LabelCW4thSlowstart)
        Me.GroupBox4thCWPhaseParameter.Controls.Add(Me.LabelCW4thDirection)
        Me.GroupBox4thCWPhaseParameter.Controls.Add(Me.NumericUpDownCW4thMaskTime)
        Me.GroupBox4thCWPhaseParameter.Controls.Add(Me.LabelCW4thMaskTime)
        Me.GroupBox4thCWPhaseParameter.Controls.Add(Me.LabelFwParameter4th)
        Me.GroupBox4thCWPhaseParameter.Controls.Add(Me.LabelCW4thRadical)
        Me.GroupBox4thCWPhaseParameter.Controls.Add(Me.NumericUpDownCW4thSpeed)
        Me.GroupBox4thCWPhaseParameter.Controls.Add(Me.LabelCW4thSpeed)
        resources.ApplyResources(Me.GroupBox4thCWPhaseParameter, "GroupBox4thCWPhaseParameter")
        Me.GroupBox4thCWPhaseParameter.Name = "GroupBox4thCWPhaseParameter"
        Me.GroupBox4thCWPhaseParameter.TabStop = False
        '
        'NumericUpDownCW4thSlowstart
        '
        Me.NumericUpDownCW4thSlowstart.DecimalPlaces = 2
        resources.ApplyResources(Me.NumericUpDownCW4thSlowstart, "NumericUpDownCW4thSlowstart")
        Me.NumericUpDownCW4thSlowstart.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW4thSlowstart.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW4thSlowstart.Name = "NumericUpDownCW4thSlowstart"
        '
        'ComboBoxCW4thDirection
        '
        resources.ApplyResources(Me.ComboBoxCW4thDirection, "ComboBoxCW4thDirection")
        Me.ComboBoxCW4thDirection.FormattingEnabled = True
        Me.ComboBoxCW4thDirection.Name = "ComboBoxCW4thDirection"
        '
        'LabelCW4thSlowstart
        '
        resources.ApplyResources(Me.LabelCW4thSlowstart, "LabelCW4thSlowstart")
        Me.LabelCW4thSlowstart.Name = "LabelCW4thSlowstart"
        '
        'LabelCW4thDirection
        '
        resources.ApplyResources(Me.LabelCW4thDirection, "LabelCW4thDirection")
        Me.LabelCW4thDirection.Name = "LabelCW4thDirection"
        '
        'NumericUpDownCW4thMaskTime
        '
        Me.NumericUpDownCW4thMaskTime.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownCW4thMaskTime, "NumericUpDownCW4thMaskTime")
        Me.NumericUpDownCW4thMaskTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW4thMaskTime.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
    End Sub

End Class
