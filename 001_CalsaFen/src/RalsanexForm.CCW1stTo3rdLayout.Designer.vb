Partial Class RalsanexForm
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RalsanexForm))
        '
        'LabelCW7thDirection
        '
        Me.LabelCW7thDirection.Name = "LabelCW7thDirection"
        '
        'LabelCW7thSpeed
        '
        resources.ApplyResources(Me.LabelCW7thSpeed, "LabelCW7thSpeed")
        Me.LabelCW7thSpeed.Name = "LabelCW7thSpeed"
        '
        'NumericUpDownCW7thSlowstart
        '
        Me.NumericUpDownCW7thSlowstart.DecimalPlaces = 2
        resources.ApplyResources(Me.NumericUpDownCW7thSlowstart, "NumericUpDownCW7thSlowstart")
        Me.NumericUpDownCW7thSlowstart.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW7thSlowstart.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW7thSlowstart.Name = "NumericUpDownCW7thSlowstart"
        '
        'LabelFwParameter7th
        '
        resources.ApplyResources(Me.LabelFwParameter7th, "LabelFwParameter7th")
        Me.LabelFwParameter7th.Name = "LabelFwParameter7th"
        '
        'NumericUpDownCW7thSpeed
        '
        resources.ApplyResources(Me.NumericUpDownCW7thSpeed, "NumericUpDownCW7thSpeed")
        Me.NumericUpDownCW7thSpeed.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW7thSpeed.Name = "NumericUpDownCW7thSpeed"
        '
        'GroupBox7thCWPhaseNOK
        '
        Me.GroupBox7thCWPhaseNOK.Controls.Add(Me.LabelCW7thNOKCondition)
        Me.GroupBox7thCWPhaseNOK.Controls.Add(Me.NumericUpDownCW7thUnderCurrent)
        Me.GroupBox7thCWPhaseNOK.Controls.Add(Me.CheckBoxCW7thUnderCurrent)
        Me.GroupBox7thCWPhaseNOK.Controls.Add(Me.CheckBoxCW7thOverCurrent)
        Me.GroupBox7thCWPhaseNOK.Controls.Add(Me.CheckBoxCW7thUnderTime)
        Me.GroupBox7thCWPhaseNOK.Controls.Add(Me.CheckBoxCW7thOverTime)
        Me.GroupBox7thCWPhaseNOK.Controls.Add(Me.CheckBoxCW7thUnderAngle)
        Me.GroupBox7thCWPhaseNOK.Controls.Add(Me.CheckBoxCW7thOverAngle)
        Me.GroupBox7thCWPhaseNOK.Controls.Add(Me.CheckBoxCW7thClutch)
        Me.GroupBox7thCWPhaseNOK.Controls.Add(Me.NumericUpDownCW7thOverCurrent)
        Me.GroupBox7thCWPhaseNOK.Controls.Add(Me.NumericUpDownCW7thUnderTime)
        Me.GroupBox7thCWPhaseNOK.Controls.Add(Me.NumericUpDownCW7thOverTime)
        Me.GroupBox7thCWPhaseNOK.Controls.Add(Me.NumericUpDownCW7thUnderAngle)
        Me.GroupBox7thCWPhaseNOK.Controls.Add(Me.NumericUpDownCW7thOverAngle)
        Me.GroupBox7thCWPhaseNOK.Controls.Add(Me.LabelFwNOKCondition7th)
        resources.ApplyResources(Me.GroupBox7thCWPhaseNOK, "GroupBox7thCWPhaseNOK")
        Me.GroupBox7thCWPhaseNOK.Name = "GroupBox7thCWPhaseNOK"
        Me.GroupBox7thCWPhaseNOK.TabStop = False
        '
        'LabelCW7thNOKCondition
        '
        resources.ApplyResources(Me.LabelCW7thNOKCondition, "LabelCW7thNOKCondition")
        Me.LabelCW7thNOKCondition.Name = "LabelCW7thNOKCondition"
        '
        'NumericUpDownCW7thUnderCurrent
        '
        resources.ApplyResources(Me.NumericUpDownCW7thUnderCurrent, "NumericUpDownCW7thUnderCurrent")
        Me.NumericUpDownCW7thUnderCurrent.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW7thUnderCurrent.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW7thUnderCurrent.Name = "NumericUpDownCW7thUnderCurrent"
        '
        'CheckBoxCW7thUnderCurrent
        '
        resources.ApplyResources(Me.CheckBoxCW7thUnderCurrent, "CheckBoxCW7thUnderCurrent")
        Me.CheckBoxCW7thUnderCurrent.Name = "CheckBoxCW7thUnderCurrent"
        Me.CheckBoxCW7thUnderCurrent.UseVisualStyleBackColor = True
        '
        'CheckBoxCW7thOverCurrent
        '
        resources.ApplyResources(Me.CheckBoxCW7thOverCurrent, "CheckBoxCW7thOverCurrent")
        Me.CheckBoxCW7thOverCurrent.Name = "CheckBoxCW7thOverCurrent"
        Me.CheckBoxCW7thOverCurrent.UseVisualStyleBackColor = True
        '
        'CheckBoxCW7thUnderTime
        '
        resources.ApplyResources(Me.CheckBoxCW7thUnderTime, "CheckBoxCW7thUnderTime")
        Me.CheckBoxCW7thUnderTime.Name = "CheckBoxCW7thUnderTime"
        Me.CheckBoxCW7thUnderTime.UseVisualStyleBackColor = True
        '
        'CheckBoxCW7thOverTime
        '
        resources.ApplyResources(Me.CheckBoxCW7thOverTime, "CheckBoxCW7thOverTime")
        Me.CheckBoxCW7thOverTime.Name = "CheckBoxCW7thOverTime"
        Me.CheckBoxCW7thOverTime.UseVisualStyleBackColor = True
        '
        'CheckBoxCW7thUnderAngle
        '
        resources.ApplyResources(Me.CheckBoxCW7thUnderAngle, "CheckBoxCW7thUnderAngle")
        Me.CheckBoxCW7thUnderAngle.Name = "CheckBoxCW7thUnderAngle"
        Me.CheckBoxCW7thUnderAngle.UseVisualStyleBackColor = True
        '
        'CheckBoxCW7thOverAngle
        '
        resources.ApplyResources(Me.CheckBoxCW7thOverAngle, "CheckBoxCW7thOverAngle")
        Me.CheckBoxCW7thOverAngle.Name = "CheckBoxCW7thOverAngle"
        Me.CheckBoxCW7thOverAngle.UseVisualStyleBackColor = True
        '
        'CheckBoxCW7thClutch
        '
        resources.ApplyResources(Me.CheckBoxCW7thClutch, "CheckBoxCW7thClutch")
        Me.CheckBoxCW7thClutch.Name = "CheckBoxCW7thClutch"
        Me.CheckBoxCW7thClutch.UseVisualStyleBackColor = True
        '
        'NumericUpDownCW7thOverCurrent
        '
        resources.ApplyResources(Me.NumericUpDownCW7thOverCurrent, "NumericUpDownCW7thOverCurrent")
        Me.NumericUpDownCW7thOverCurrent.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW7thOverCurrent.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW7thOverCurrent.Name = "NumericUpDownCW7thOverCurrent"
        '
        'NumericUpDownCW7thUnderTime
        '
        Me.NumericUpDownCW7thUnderTime.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownCW7thUnderTime, "NumericUpDownCW7thUnderTime")
        Me.NumericUpDownCW7thUnderTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW7thUnderTime.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW7thUnderTime.Name = "NumericUpDownCW7thUnderTime"
        '
        'NumericUpDownCW7thOverTime
        '
        Me.NumericUpDownCW7thOverTime.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownCW7thOverTime, "NumericUpDownCW7thOverTime")
        Me.NumericUpDownCW7thOverTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW7thOverTime.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW7thOverTime.Name = "NumericUpDownCW7thOverTime"
        '
        'NumericUpDownCW7thUnderAngle
        '
        resources.ApplyResources(Me.NumericUpDownCW7thUnderAngle, "NumericUpDownCW7thUnderAngle")
        Me.NumericUpDownCW7thUnderAngle.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW7thUnderAngle.Name = "NumericUpDownCW7thUnderAngle"
        '
        'NumericUpDownCW7thOverAngle
        '
        resources.ApplyResources(Me.NumericUpDownCW7thOverAngle, "NumericUpDownCW7thOverAngle")
        Me.NumericUpDownCW7thOverAngle.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW7thOverAngle.Name = "NumericUpDownCW7thOverAngle"
        '
        'LabelFwNOKCondition7th
        '
        resources.ApplyResources(Me.LabelFwNOKCondition7th, "LabelFwNOKCondition7th")
        Me.LabelFwNOKCondition7th.Name = "LabelFwNOKCondition7th"
        '
        'TabPageReverse
        '
        Me.TabPageReverse.Controls.Add(Me.ButtonReverseIniatialize)
        Me.TabPageReverse.Controls.Add(Me.TabControlCCWPhase)
        resources.ApplyResources(Me.TabPageReverse, "TabPageReverse")
        Me.TabPageReverse.Name = "TabPageReverse"
        '
        'ButtonReverseIniatialize
        '
        Me.ButtonReverseIniatialize.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.ButtonReverseIniatialize, "ButtonReverseIniatialize")
        Me.ButtonReverseIniatialize.Name = "ButtonReverseIniatialize"
        Me.ButtonReverseIniatialize.UseVisualStyleBackColor = True
        '
        'TabControlCCWPhase
        '
        Me.TabControlCCWPhase.Controls.Add(Me.CCW1stPhase)
        Me.TabControlCCWPhase.Controls.Add(Me.CCW2ndPhase)
        Me.TabControlCCWPhase.Controls.Add(Me.CCW3rdPhase)
        Me.TabControlCCWPhase.Controls.Add(Me.CCW4thPhase)
        Me.TabControlCCWPhase.Controls.Add(Me.CCW5thPhase)
        Me.TabControlCCWPhase.Controls.Add(Me.CCW6thPhase)
        Me.TabControlCCWPhase.Controls.Add(Me.CCW7thPhase)
        resources.ApplyResources(Me.TabControlCCWPhase, "TabControlCCWPhase")
        Me.TabControlCCWPhase.Name = "TabControlCCWPhase"
        Me.TabControlCCWPhase.SelectedIndex = 0
        Me.TabControlCCWPhase.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        '
        'CCW1stPhase
        '
        Me.CCW1stPhase.Controls.Add(Me.GroupBox1stCCWNextPhase)
        Me.CCW1stPhase.Controls.Add(Me.GroupBox1stCCWPhaseOK)
        Me.CCW1stPhase.Controls.Add(Me.GroupBox1stCCWPhaseParameter)
        Me.CCW1stPhase.Controls.Add(Me.GroupBox1stCCWPhaseNOK)
        resources.ApplyResources(Me.CCW1stPhase, "CCW1stPhase")
        Me.CCW1stPhase.Name = "CCW1stPhase"
        '
        'GroupBox1stCCWNextPhase
        '
        Me.GroupBox1stCCWNextPhase.Controls.Add(Me.ComboBoxCCW1stPhaseBrake)
        Me.GroupBox1stCCWNextPhase.Controls.Add(Me.LabelCCW1stPhaseBrake)
        Me.GroupBox1stCCWNextPhase.Controls.Add(Me.ComboBoxCCW1stWaitCondition)
        Me.GroupBox1stCCWNextPhase.Controls.Add(Me.LabelReNextPhase1st)
        Me.GroupBox1stCCWNextPhase.Controls.Add(Me.NumericUpDownCCW1stWaitCondition)
        Me.GroupBox1stCCWNextPhase.Controls.Add(Me.CheckBoxCCW1stLastPhase)
        Me.GroupBox1stCCWNextPhase.Controls.Add(Me.LabelCCW1stWaitConditionUnit)
        Me.GroupBox1stCCWNextPhase.Controls.Add(Me.LabelCCW1stLastPhase)
        Me.GroupBox1stCCWNextPhase.Controls.Add(Me.LabelCCW1stWaitCondition)
        Me.GroupBox1stCCWNextPhase.Controls.Add(Me.ComboBoxCCW1stOKIndicate)
        Me.GroupBox1stCCWNextPhase.Controls.Add(Me.LabelCCW1stIndicate)
        resources.ApplyResources(Me.GroupBox1stCCWNextPhase, "GroupBox1stCCWNextPhase")
        Me.GroupBox1stCCWNextPhase.Name = "GroupBox1stCCWNextPhase"
        Me.GroupBox1stCCWNextPhase.TabStop = False
        '
        'ComboBoxCCW1stPhaseBrake
        '
        resources.ApplyResources(Me.ComboBoxCCW1stPhaseBrake, "ComboBoxCCW1stPhaseBrake")
        Me.ComboBoxCCW1stPhaseBrake.FormattingEnabled = True
        Me.ComboBoxCCW1stPhaseBrake.Name = "ComboBoxCCW1stPhaseBrake"
        '
        'LabelCCW1stPhaseBrake
        '
        resources.ApplyResources(Me.LabelCCW1stPhaseBrake, "LabelCCW1stPhaseBrake")
        Me.LabelCCW1stPhaseBrake.Name = "LabelCCW1stPhaseBrake"
        '
        'ComboBoxCCW1stWaitCondition
        '
        resources.ApplyResources(Me.ComboBoxCCW1stWaitCondition, "ComboBoxCCW1stWaitCondition")
        Me.ComboBoxCCW1stWaitCondition.FormattingEnabled = True
        Me.ComboBoxCCW1stWaitCondition.Name = "ComboBoxCCW1stWaitCondition"
        '
        'LabelReNextPhase1st
        '
        resources.ApplyResources(Me.LabelReNextPhase1st, "LabelReNextPhase1st")
        Me.LabelReNextPhase1st.Name = "LabelReNextPhase1st"
        '
        'NumericUpDownCCW1stWaitCondition
        '
        Me.NumericUpDownCCW1stWaitCondition.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownCCW1stWaitCondition, "NumericUpDownCCW1stWaitCondition")
        Me.NumericUpDownCCW1stWaitCondition.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCCW1stWaitCondition.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW1stWaitCondition.Name = "NumericUpDownCCW1stWaitCondition"
        '
        'CheckBoxCCW1stLastPhase
        '
        resources.ApplyResources(Me.CheckBoxCCW1stLastPhase, "CheckBoxCCW1stLastPhase")
        Me.CheckBoxCCW1stLastPhase.Name = "CheckBoxCCW1stLastPhase"
        Me.CheckBoxCCW1stLastPhase.UseVisualStyleBackColor = True
        '
        'LabelCCW1stWaitConditionUnit
        '
        resources.ApplyResources(Me.LabelCCW1stWaitConditionUnit, "LabelCCW1stWaitConditionUnit")
        Me.LabelCCW1stWaitConditionUnit.Name = "LabelCCW1stWaitConditionUnit"
        '
        'LabelCCW1stLastPhase
        '
        resources.ApplyResources(Me.LabelCCW1stLastPhase, "LabelCCW1stLastPhase")
        Me.LabelCCW1stLastPhase.Name = "LabelCCW1stLastPhase"
        '
        'LabelCCW1stWaitCondition
        '
        resources.ApplyResources(Me.LabelCCW1stWaitCondition, "LabelCCW1stWaitCondition")
        Me.LabelCCW1stWaitCondition.Name = "LabelCCW1stWaitCondition"
        '
        'ComboBoxCCW1stOKIndicate
        '
        resources.ApplyResources(Me.ComboBoxCCW1stOKIndicate, "ComboBoxCCW1stOKIndicate")
        Me.ComboBoxCCW1stOKIndicate.FormattingEnabled = True
        Me.ComboBoxCCW1stOKIndicate.Name = "ComboBoxCCW1stOKIndicate"
        '
        'LabelCCW1stIndicate
        '
        resources.ApplyResources(Me.LabelCCW1stIndicate, "LabelCCW1stIndicate")
        Me.LabelCCW1stIndicate.Name = "LabelCCW1stIndicate"
        '
        'GroupBox1stCCWPhaseOK
        '
        Me.GroupBox1stCCWPhaseOK.Controls.Add(Me.NumericUpDownCCW1stCondition2)
        Me.GroupBox1stCCWPhaseOK.Controls.Add(Me.LabelCCW1stConditionUnit2)
        Me.GroupBox1stCCWPhaseOK.Controls.Add(Me.CheckBoxCCW1stJudgement)
        Me.GroupBox1stCCWPhaseOK.Controls.Add(Me.ComboBoxCCW1stCondition)
        Me.GroupBox1stCCWPhaseOK.Controls.Add(Me.LabelCCW1stJudgement)
        Me.GroupBox1stCCWPhaseOK.Controls.Add(Me.LabelReOKCondition1st)
        Me.GroupBox1stCCWPhaseOK.Controls.Add(Me.LabelCCW1stCondition)
        Me.GroupBox1stCCWPhaseOK.Controls.Add(Me.LabelCCW1stConditionUnit)
        Me.GroupBox1stCCWPhaseOK.Controls.Add(Me.NumericUpDownCCW1stCondition)
        resources.ApplyResources(Me.GroupBox1stCCWPhaseOK, "GroupBox1stCCWPhaseOK")
        Me.GroupBox1stCCWPhaseOK.Name = "GroupBox1stCCWPhaseOK"
        Me.GroupBox1stCCWPhaseOK.TabStop = False
        '
        'NumericUpDownCCW1stCondition2
        '
        resources.ApplyResources(Me.NumericUpDownCCW1stCondition2, "NumericUpDownCCW1stCondition2")
        Me.NumericUpDownCCW1stCondition2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCCW1stCondition2.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW1stCondition2.Name = "NumericUpDownCCW1stCondition2"
        '
        'LabelCCW1stConditionUnit2
        '
        resources.ApplyResources(Me.LabelCCW1stConditionUnit2, "LabelCCW1stConditionUnit2")
        Me.LabelCCW1stConditionUnit2.Name = "LabelCCW1stConditionUnit2"
        '
        'CheckBoxCCW1stJudgement
        '
        resources.ApplyResources(Me.CheckBoxCCW1stJudgement, "CheckBoxCCW1stJudgement")
        Me.CheckBoxCCW1stJudgement.Name = "CheckBoxCCW1stJudgement"
        Me.CheckBoxCCW1stJudgement.UseVisualStyleBackColor = True
        '
        'ComboBoxCCW1stCondition
        '
        resources.ApplyResources(Me.ComboBoxCCW1stCondition, "ComboBoxCCW1stCondition")
        Me.ComboBoxCCW1stCondition.FormattingEnabled = True
        Me.ComboBoxCCW1stCondition.Name = "ComboBoxCCW1stCondition"
        '
        'LabelCCW1stJudgement
        '
        resources.ApplyResources(Me.LabelCCW1stJudgement, "LabelCCW1stJudgement")
        Me.LabelCCW1stJudgement.Name = "LabelCCW1stJudgement"
        '
        'LabelReOKCondition1st
        '
        resources.ApplyResources(Me.LabelReOKCondition1st, "LabelReOKCondition1st")
        Me.LabelReOKCondition1st.Name = "LabelReOKCondition1st"
        '
        'LabelCCW1stCondition
        '
        resources.ApplyResources(Me.LabelCCW1stCondition, "LabelCCW1stCondition")
        Me.LabelCCW1stCondition.Name = "LabelCCW1stCondition"
        '
        'LabelCCW1stConditionUnit
        '
        resources.ApplyResources(Me.LabelCCW1stConditionUnit, "LabelCCW1stConditionUnit")
        Me.LabelCCW1stConditionUnit.Name = "LabelCCW1stConditionUnit"
        '
        'NumericUpDownCCW1stCondition
        '
        resources.ApplyResources(Me.NumericUpDownCCW1stCondition, "NumericUpDownCCW1stCondition")
        Me.NumericUpDownCCW1stCondition.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW1stCondition.Name = "NumericUpDownCCW1stCondition"
        '
        'GroupBox1stCCWPhaseParameter
        '
        Me.GroupBox1stCCWPhaseParameter.Controls.Add(Me.LabelCCW1stRadical)
        Me.GroupBox1stCCWPhaseParameter.Controls.Add(Me.NumericUpDownCCW1stMaskTime)
        Me.GroupBox1stCCWPhaseParameter.Controls.Add(Me.LabelCCW1stSlowstart)
        Me.GroupBox1stCCWPhaseParameter.Controls.Add(Me.LabelCCW1stMaskTime)
        Me.GroupBox1stCCWPhaseParameter.Controls.Add(Me.ComboBoxCCW1stDirection)
        Me.GroupBox1stCCWPhaseParameter.Controls.Add(Me.NumericUpDownCCW1stSlowstart)
        Me.GroupBox1stCCWPhaseParameter.Controls.Add(Me.LabelCCW1stDirection)
        Me.GroupBox1stCCWPhaseParameter.Controls.Add(Me.LabelCCW1stSpeed)
        Me.GroupBox1stCCWPhaseParameter.Controls.Add(Me.LabelReParameter1st)
        Me.GroupBox1stCCWPhaseParameter.Controls.Add(Me.NumericUpDownCCW1stSpeed)
        resources.ApplyResources(Me.GroupBox1stCCWPhaseParameter, "GroupBox1stCCWPhaseParameter")
        Me.GroupBox1stCCWPhaseParameter.Name = "GroupBox1stCCWPhaseParameter"
        Me.GroupBox1stCCWPhaseParameter.TabStop = False
        '
        'LabelCCW1stRadical
        '
        resources.ApplyResources(Me.LabelCCW1stRadical, "LabelCCW1stRadical")
        Me.LabelCCW1stRadical.Name = "LabelCCW1stRadical"
        '
        'NumericUpDownCCW1stMaskTime
        '
        Me.NumericUpDownCCW1stMaskTime.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownCCW1stMaskTime, "NumericUpDownCCW1stMaskTime")
        Me.NumericUpDownCCW1stMaskTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCCW1stMaskTime.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW1stMaskTime.Name = "NumericUpDownCCW1stMaskTime"
        '
        'LabelCCW1stSlowstart
        '
        resources.ApplyResources(Me.LabelCCW1stSlowstart, "LabelCCW1stSlowstart")
        Me.LabelCCW1stSlowstart.Name = "LabelCCW1stSlowstart"
        '
        'LabelCCW1stMaskTime
        '
        resources.ApplyResources(Me.LabelCCW1stMaskTime, "LabelCCW1stMaskTime")
        Me.LabelCCW1stMaskTime.Name = "LabelCCW1stMaskTime"
        '
        'ComboBoxCCW1stDirection
        '
        resources.ApplyResources(Me.ComboBoxCCW1stDirection, "ComboBoxCCW1stDirection")
        Me.ComboBoxCCW1stDirection.FormattingEnabled = True
        Me.ComboBoxCCW1stDirection.Name = "ComboBoxCCW1stDirection"
        '
        'NumericUpDownCCW1stSlowstart
        '
        Me.NumericUpDownCCW1stSlowstart.DecimalPlaces = 2
        resources.ApplyResources(Me.NumericUpDownCCW1stSlowstart, "NumericUpDownCCW1stSlowstart")
        Me.NumericUpDownCCW1stSlowstart.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCCW1stSlowstart.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW1stSlowstart.Name = "NumericUpDownCCW1stSlowstart"
        '
        'LabelCCW1stDirection
        '
        resources.ApplyResources(Me.LabelCCW1stDirection, "LabelCCW1stDirection")
        Me.LabelCCW1stDirection.Name = "LabelCCW1stDirection"
        '
        'LabelCCW1stSpeed
        '
        resources.ApplyResources(Me.LabelCCW1stSpeed, "LabelCCW1stSpeed")
        Me.LabelCCW1stSpeed.Name = "LabelCCW1stSpeed"
        '
        'LabelReParameter1st
        '
        resources.ApplyResources(Me.LabelReParameter1st, "LabelReParameter1st")
        Me.LabelReParameter1st.Name = "LabelReParameter1st"
        '
        'NumericUpDownCCW1stSpeed
        '
        resources.ApplyResources(Me.NumericUpDownCCW1stSpeed, "NumericUpDownCCW1stSpeed")
        Me.NumericUpDownCCW1stSpeed.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW1stSpeed.Name = "NumericUpDownCCW1stSpeed"
        '
        'GroupBox1stCCWPhaseNOK
        '
        Me.GroupBox1stCCWPhaseNOK.Controls.Add(Me.LabelCCW1stNOKCondition)
        Me.GroupBox1stCCWPhaseNOK.Controls.Add(Me.NumericUpDownCCW1stUnderCurrent)
        Me.GroupBox1stCCWPhaseNOK.Controls.Add(Me.CheckBoxCCW1stUnderCurrent)
        Me.GroupBox1stCCWPhaseNOK.Controls.Add(Me.CheckBoxCCW1stOverCurrent)
        Me.GroupBox1stCCWPhaseNOK.Controls.Add(Me.CheckBoxCCW1stUnderTime)
        Me.GroupBox1stCCWPhaseNOK.Controls.Add(Me.CheckBoxCCW1stOverTime)
        Me.GroupBox1stCCWPhaseNOK.Controls.Add(Me.CheckBoxCCW1stUnderAngle)
        Me.GroupBox1stCCWPhaseNOK.Controls.Add(Me.CheckBoxCCW1stOverAngle)
        Me.GroupBox1stCCWPhaseNOK.Controls.Add(Me.CheckBoxCCW1stClutch)
        Me.GroupBox1stCCWPhaseNOK.Controls.Add(Me.NumericUpDownCCW1stOverCurrent)
        Me.GroupBox1stCCWPhaseNOK.Controls.Add(Me.NumericUpDownCCW1stUnderTime)
        Me.GroupBox1stCCWPhaseNOK.Controls.Add(Me.NumericUpDownCCW1stOverTime)
        Me.GroupBox1stCCWPhaseNOK.Controls.Add(Me.NumericUpDownCCW1stUnderAngle)
        Me.GroupBox1stCCWPhaseNOK.Controls.Add(Me.NumericUpDownCCW1stOverAngle)
        Me.GroupBox1stCCWPhaseNOK.Controls.Add(Me.LabelReNOKCondition1st)
        resources.ApplyResources(Me.GroupBox1stCCWPhaseNOK, "GroupBox1stCCWPhaseNOK")
        Me.GroupBox1stCCWPhaseNOK.Name = "GroupBox1stCCWPhaseNOK"
        Me.GroupBox1stCCWPhaseNOK.TabStop = False
        '
        'LabelCCW1stNOKCondition
        '
        resources.ApplyResources(Me.LabelCCW1stNOKCondition, "LabelCCW1stNOKCondition")
        Me.LabelCCW1stNOKCondition.Name = "LabelCCW1stNOKCondition"
        '
        'NumericUpDownCCW1stUnderCurrent
        '
        resources.ApplyResources(Me.NumericUpDownCCW1stUnderCurrent, "NumericUpDownCCW1stUnderCurrent")
        Me.NumericUpDownCCW1stUnderCurrent.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCCW1stUnderCurrent.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW1stUnderCurrent.Name = "NumericUpDownCCW1stUnderCurrent"
        '
        'CheckBoxCCW1stUnderCurrent
        '
        resources.ApplyResources(Me.CheckBoxCCW1stUnderCurrent, "CheckBoxCCW1stUnderCurrent")
        Me.CheckBoxCCW1stUnderCurrent.Name = "CheckBoxCCW1stUnderCurrent"
        Me.CheckBoxCCW1stUnderCurrent.UseVisualStyleBackColor = True
        '
        'CheckBoxCCW1stOverCurrent
        '
        resources.ApplyResources(Me.CheckBoxCCW1stOverCurrent, "CheckBoxCCW1stOverCurrent")
        Me.CheckBoxCCW1stOverCurrent.Name = "CheckBoxCCW1stOverCurrent"
        Me.CheckBoxCCW1stOverCurrent.UseVisualStyleBackColor = True
        '
        'CheckBoxCCW1stUnderTime
        '
        resources.ApplyResources(Me.CheckBoxCCW1stUnderTime, "CheckBoxCCW1stUnderTime")
        Me.CheckBoxCCW1stUnderTime.Name = "CheckBoxCCW1stUnderTime"
        Me.CheckBoxCCW1stUnderTime.UseVisualStyleBackColor = True
        '
        'CheckBoxCCW1stOverTime
        '
        resources.ApplyResources(Me.CheckBoxCCW1stOverTime, "CheckBoxCCW1stOverTime")
        Me.CheckBoxCCW1stOverTime.Name = "CheckBoxCCW1stOverTime"
        Me.CheckBoxCCW1stOverTime.UseVisualStyleBackColor = True
        '
        'CheckBoxCCW1stUnderAngle
        '
        resources.ApplyResources(Me.CheckBoxCCW1stUnderAngle, "CheckBoxCCW1stUnderAngle")
        Me.CheckBoxCCW1stUnderAngle.Name = "CheckBoxCCW1stUnderAngle"
        Me.CheckBoxCCW1stUnderAngle.UseVisualStyleBackColor = True
        '
        'CheckBoxCCW1stOverAngle
        '
        resources.ApplyResources(Me.CheckBoxCCW1stOverAngle, "CheckBoxCCW1stOverAngle")
        Me.CheckBoxCCW1stOverAngle.Name = "CheckBoxCCW1stOverAngle"
        Me.CheckBoxCCW1stOverAngle.UseVisualStyleBackColor = True
        '
        'CheckBoxCCW1stClutch
        '
        resources.ApplyResources(Me.CheckBoxCCW1stClutch, "CheckBoxCCW1stClutch")
        Me.CheckBoxCCW1stClutch.Name = "CheckBoxCCW1stClutch"
        Me.CheckBoxCCW1stClutch.UseVisualStyleBackColor = True
        '
        'NumericUpDownCCW1stOverCurrent
        '
        resources.ApplyResources(Me.NumericUpDownCCW1stOverCurrent, "NumericUpDownCCW1stOverCurrent")
        Me.NumericUpDownCCW1stOverCurrent.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCCW1stOverCurrent.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW1stOverCurrent.Name = "NumericUpDownCCW1stOverCurrent"
        '
        'NumericUpDownCCW1stUnderTime
        '
        Me.NumericUpDownCCW1stUnderTime.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownCCW1stUnderTime, "NumericUpDownCCW1stUnderTime")
        Me.NumericUpDownCCW1stUnderTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCCW1stUnderTime.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW1stUnderTime.Name = "NumericUpDownCCW1stUnderTime"
        '
        'NumericUpDownCCW1stOverTime
        '
        Me.NumericUpDownCCW1stOverTime.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownCCW1stOverTime, "NumericUpDownCCW1stOverTime")
        Me.NumericUpDownCCW1stOverTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCCW1stOverTime.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW1stOverTime.Name = "NumericUpDownCCW1stOverTime"
        '
        'NumericUpDownCCW1stUnderAngle
        '
        resources.ApplyResources(Me.NumericUpDownCCW1stUnderAngle, "NumericUpDownCCW1stUnderAngle")
        Me.NumericUpDownCCW1stUnderAngle.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW1stUnderAngle.Name = "NumericUpDownCCW1stUnderAngle"
        '
        'NumericUpDownCCW1stOverAngle
        '
        resources.ApplyResources(Me.NumericUpDownCCW1stOverAngle, "NumericUpDownCCW1stOverAngle")
        Me.NumericUpDownCCW1stOverAngle.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW1stOverAngle.Name = "NumericUpDownCCW1stOverAngle"
        '
        'LabelReNOKCondition1st
        '
        resources.ApplyResources(Me.LabelReNOKCondition1st, "LabelReNOKCondition1st")
        Me.LabelReNOKCondition1st.Name = "LabelReNOKCondition1st"
        '
        'CCW2ndPhase
        '
        Me.CCW2ndPhase.Controls.Add(Me.GroupBox2ndCCWNextPhase)
        Me.CCW2ndPhase.Controls.Add(Me.GroupBox2ndCCWPhaseNOK)
        Me.CCW2ndPhase.Controls.Add(Me.GroupBox2ndCCWPhaseOK)
        Me.CCW2ndPhase.Controls.Add(Me.GroupBox2ndCCWPhaseParameter)
        resources.ApplyResources(Me.CCW2ndPhase, "CCW2ndPhase")
        Me.CCW2ndPhase.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CCW2ndPhase.Name = "CCW2ndPhase"
        '
        'GroupBox2ndCCWNextPhase
        '
        Me.GroupBox2ndCCWNextPhase.Controls.Add(Me.ComboBoxCCW2ndPhaseBrake)
        Me.GroupBox2ndCCWNextPhase.Controls.Add(Me.ComboBoxCCW2ndOKIndicate)
        Me.GroupBox2ndCCWNextPhase.Controls.Add(Me.LabelCCW2ndPhaseBrake)
        Me.GroupBox2ndCCWNextPhase.Controls.Add(Me.ComboBoxCCW2ndWaitCondition)
        Me.GroupBox2ndCCWNextPhase.Controls.Add(Me.LabelReNextPhase2nd)
        Me.GroupBox2ndCCWNextPhase.Controls.Add(Me.NumericUpDownCCW2ndWaitCondition)
        Me.GroupBox2ndCCWNextPhase.Controls.Add(Me.LabelCCW2ndIndicate)
        Me.GroupBox2ndCCWNextPhase.Controls.Add(Me.CheckBoxCCW2ndLastPhase)
        Me.GroupBox2ndCCWNextPhase.Controls.Add(Me.LabelCCW2ndWaitConditionUnit)
        Me.GroupBox2ndCCWNextPhase.Controls.Add(Me.LabelCCW2ndLastPhase)
        Me.GroupBox2ndCCWNextPhase.Controls.Add(Me.LabelCCW2ndWaitCondition)
        resources.ApplyResources(Me.GroupBox2ndCCWNextPhase, "GroupBox2ndCCWNextPhase")
        Me.GroupBox2ndCCWNextPhase.Name = "GroupBox2ndCCWNextPhase"
        Me.GroupBox2ndCCWNextPhase.TabStop = False
        '
        'ComboBoxCCW2ndPhaseBrake
        '
        resources.ApplyResources(Me.ComboBoxCCW2ndPhaseBrake, "ComboBoxCCW2ndPhaseBrake")
        Me.ComboBoxCCW2ndPhaseBrake.FormattingEnabled = True
        Me.ComboBoxCCW2ndPhaseBrake.Name = "ComboBoxCCW2ndPhaseBrake"
        '
        'ComboBoxCCW2ndOKIndicate
        '
        resources.ApplyResources(Me.ComboBoxCCW2ndOKIndicate, "ComboBoxCCW2ndOKIndicate")
        Me.ComboBoxCCW2ndOKIndicate.FormattingEnabled = True
        Me.ComboBoxCCW2ndOKIndicate.Name = "ComboBoxCCW2ndOKIndicate"
        '
        'LabelCCW2ndPhaseBrake
        '
        resources.ApplyResources(Me.LabelCCW2ndPhaseBrake, "LabelCCW2ndPhaseBrake")
        Me.LabelCCW2ndPhaseBrake.Name = "LabelCCW2ndPhaseBrake"
        '
        'ComboBoxCCW2ndWaitCondition
        '
        resources.ApplyResources(Me.ComboBoxCCW2ndWaitCondition, "ComboBoxCCW2ndWaitCondition")
        Me.ComboBoxCCW2ndWaitCondition.FormattingEnabled = True
        Me.ComboBoxCCW2ndWaitCondition.Name = "ComboBoxCCW2ndWaitCondition"
        '
        'LabelReNextPhase2nd
        '
        resources.ApplyResources(Me.LabelReNextPhase2nd, "LabelReNextPhase2nd")
        Me.LabelReNextPhase2nd.Name = "LabelReNextPhase2nd"
        '
        'NumericUpDownCCW2ndWaitCondition
        '
        Me.NumericUpDownCCW2ndWaitCondition.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownCCW2ndWaitCondition, "NumericUpDownCCW2ndWaitCondition")
        Me.NumericUpDownCCW2ndWaitCondition.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCCW2ndWaitCondition.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW2ndWaitCondition.Name = "NumericUpDownCCW2ndWaitCondition"
        '
        'LabelCCW2ndIndicate
        '
        resources.ApplyResources(Me.LabelCCW2ndIndicate, "LabelCCW2ndIndicate")
        Me.LabelCCW2ndIndicate.Name = "LabelCCW2ndIndicate"
        '
        'CheckBoxCCW2ndLastPhase
        '
        resources.ApplyResources(Me.CheckBoxCCW2ndLastPhase, "CheckBoxCCW2ndLastPhase")
        Me.CheckBoxCCW2ndLastPhase.Name = "CheckBoxCCW2ndLastPhase"
        Me.CheckBoxCCW2ndLastPhase.UseVisualStyleBackColor = True
        '
        'LabelCCW2ndWaitConditionUnit
        '
        resources.ApplyResources(Me.LabelCCW2ndWaitConditionUnit, "LabelCCW2ndWaitConditionUnit")
        Me.LabelCCW2ndWaitConditionUnit.Name = "LabelCCW2ndWaitConditionUnit"
        '
        'LabelCCW2ndLastPhase
        '
        resources.ApplyResources(Me.LabelCCW2ndLastPhase, "LabelCCW2ndLastPhase")
        Me.LabelCCW2ndLastPhase.Name = "LabelCCW2ndLastPhase"
        '
        'LabelCCW2ndWaitCondition
        '
        resources.ApplyResources(Me.LabelCCW2ndWaitCondition, "LabelCCW2ndWaitCondition")
        Me.LabelCCW2ndWaitCondition.Name = "LabelCCW2ndWaitCondition"
        '
        'GroupBox2ndCCWPhaseNOK
        '
        Me.GroupBox2ndCCWPhaseNOK.Controls.Add(Me.LabelCCW2ndNOKCondition)
        Me.GroupBox2ndCCWPhaseNOK.Controls.Add(Me.NumericUpDownCCW2ndUnderCurrent)
        Me.GroupBox2ndCCWPhaseNOK.Controls.Add(Me.CheckBoxCCW2ndUnderCurrent)
        Me.GroupBox2ndCCWPhaseNOK.Controls.Add(Me.CheckBoxCCW2ndOverCurrent)
        Me.GroupBox2ndCCWPhaseNOK.Controls.Add(Me.CheckBoxCCW2ndUnderTime)
        Me.GroupBox2ndCCWPhaseNOK.Controls.Add(Me.CheckBoxCCW2ndOverTime)
        Me.GroupBox2ndCCWPhaseNOK.Controls.Add(Me.CheckBoxCCW2ndUnderAngle)
        Me.GroupBox2ndCCWPhaseNOK.Controls.Add(Me.CheckBoxCCW2ndOverAngle)
        Me.GroupBox2ndCCWPhaseNOK.Controls.Add(Me.CheckBoxCCW2ndClutch)
        Me.GroupBox2ndCCWPhaseNOK.Controls.Add(Me.NumericUpDownCCW2ndOverCurrent)
        Me.GroupBox2ndCCWPhaseNOK.Controls.Add(Me.NumericUpDownCCW2ndUnderTime)
        Me.GroupBox2ndCCWPhaseNOK.Controls.Add(Me.NumericUpDownCCW2ndOverTime)
        Me.GroupBox2ndCCWPhaseNOK.Controls.Add(Me.NumericUpDownCCW2ndUnderAngle)
        Me.GroupBox2ndCCWPhaseNOK.Controls.Add(Me.NumericUpDownCCW2ndOverAngle)
        Me.GroupBox2ndCCWPhaseNOK.Controls.Add(Me.LabelReNOKCondition2nd)
        resources.ApplyResources(Me.GroupBox2ndCCWPhaseNOK, "GroupBox2ndCCWPhaseNOK")
        Me.GroupBox2ndCCWPhaseNOK.Name = "GroupBox2ndCCWPhaseNOK"
        Me.GroupBox2ndCCWPhaseNOK.TabStop = False
        '
        'LabelCCW2ndNOKCondition
        '
        resources.ApplyResources(Me.LabelCCW2ndNOKCondition, "LabelCCW2ndNOKCondition")
        Me.LabelCCW2ndNOKCondition.Name = "LabelCCW2ndNOKCondition"
        '
        'NumericUpDownCCW2ndUnderCurrent
        '
        resources.ApplyResources(Me.NumericUpDownCCW2ndUnderCurrent, "NumericUpDownCCW2ndUnderCurrent")
        Me.NumericUpDownCCW2ndUnderCurrent.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCCW2ndUnderCurrent.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW2ndUnderCurrent.Name = "NumericUpDownCCW2ndUnderCurrent"
        '
        'CheckBoxCCW2ndUnderCurrent
        '
        resources.ApplyResources(Me.CheckBoxCCW2ndUnderCurrent, "CheckBoxCCW2ndUnderCurrent")
        Me.CheckBoxCCW2ndUnderCurrent.Name = "CheckBoxCCW2ndUnderCurrent"
        Me.CheckBoxCCW2ndUnderCurrent.UseVisualStyleBackColor = True
        '
        'CheckBoxCCW2ndOverCurrent
        '
        resources.ApplyResources(Me.CheckBoxCCW2ndOverCurrent, "CheckBoxCCW2ndOverCurrent")
        Me.CheckBoxCCW2ndOverCurrent.Name = "CheckBoxCCW2ndOverCurrent"
        Me.CheckBoxCCW2ndOverCurrent.UseVisualStyleBackColor = True
        '
        'CheckBoxCCW2ndUnderTime
        '
        resources.ApplyResources(Me.CheckBoxCCW2ndUnderTime, "CheckBoxCCW2ndUnderTime")
        Me.CheckBoxCCW2ndUnderTime.Name = "CheckBoxCCW2ndUnderTime"
        Me.CheckBoxCCW2ndUnderTime.UseVisualStyleBackColor = True
        '
        'CheckBoxCCW2ndOverTime
        '
        resources.ApplyResources(Me.CheckBoxCCW2ndOverTime, "CheckBoxCCW2ndOverTime")
        Me.CheckBoxCCW2ndOverTime.Name = "CheckBoxCCW2ndOverTime"
        Me.CheckBoxCCW2ndOverTime.UseVisualStyleBackColor = True
        '
        'CheckBoxCCW2ndUnderAngle
        '
        resources.ApplyResources(Me.CheckBoxCCW2ndUnderAngle, "CheckBoxCCW2ndUnderAngle")
        Me.CheckBoxCCW2ndUnderAngle.Name = "CheckBoxCCW2ndUnderAngle"
        Me.CheckBoxCCW2ndUnderAngle.UseVisualStyleBackColor = True
        '
        'CheckBoxCCW2ndOverAngle
        '
        resources.ApplyResources(Me.CheckBoxCCW2ndOverAngle, "CheckBoxCCW2ndOverAngle")
        Me.CheckBoxCCW2ndOverAngle.Name = "CheckBoxCCW2ndOverAngle"
        Me.CheckBoxCCW2ndOverAngle.UseVisualStyleBackColor = True
        '
        'CheckBoxCCW2ndClutch
        '
        resources.ApplyResources(Me.CheckBoxCCW2ndClutch, "CheckBoxCCW2ndClutch")
        Me.CheckBoxCCW2ndClutch.Name = "CheckBoxCCW2ndClutch"
        Me.CheckBoxCCW2ndClutch.UseVisualStyleBackColor = True
        '
        'NumericUpDownCCW2ndOverCurrent
        '
        resources.ApplyResources(Me.NumericUpDownCCW2ndOverCurrent, "NumericUpDownCCW2ndOverCurrent")
        Me.NumericUpDownCCW2ndOverCurrent.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCCW2ndOverCurrent.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW2ndOverCurrent.Name = "NumericUpDownCCW2ndOverCurrent"
        '
        'NumericUpDownCCW2ndUnderTime
        '
        Me.NumericUpDownCCW2ndUnderTime.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownCCW2ndUnderTime, "NumericUpDownCCW2ndUnderTime")
        Me.NumericUpDownCCW2ndUnderTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCCW2ndUnderTime.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW2ndUnderTime.Name = "NumericUpDownCCW2ndUnderTime"
        '
        'NumericUpDownCCW2ndOverTime
        '
        Me.NumericUpDownCCW2ndOverTime.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownCCW2ndOverTime, "NumericUpDownCCW2ndOverTime")
        Me.NumericUpDownCCW2ndOverTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCCW2ndOverTime.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW2ndOverTime.Name = "NumericUpDownCCW2ndOverTime"
        '
        'NumericUpDownCCW2ndUnderAngle
        '
        resources.ApplyResources(Me.NumericUpDownCCW2ndUnderAngle, "NumericUpDownCCW2ndUnderAngle")
        Me.NumericUpDownCCW2ndUnderAngle.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW2ndUnderAngle.Name = "NumericUpDownCCW2ndUnderAngle"
        '
        'NumericUpDownCCW2ndOverAngle
        '
        resources.ApplyResources(Me.NumericUpDownCCW2ndOverAngle, "NumericUpDownCCW2ndOverAngle")
        Me.NumericUpDownCCW2ndOverAngle.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW2ndOverAngle.Name = "NumericUpDownCCW2ndOverAngle"
        '
        'LabelReNOKCondition2nd
        '
        resources.ApplyResources(Me.LabelReNOKCondition2nd, "LabelReNOKCondition2nd")
        Me.LabelReNOKCondition2nd.Name = "LabelReNOKCondition2nd"
        '
        'GroupBox2ndCCWPhaseOK
        '
        Me.GroupBox2ndCCWPhaseOK.Controls.Add(Me.NumericUpDownCCW2ndCondition2)
        Me.GroupBox2ndCCWPhaseOK.Controls.Add(Me.CheckBoxCCW2ndJudgement)
        Me.GroupBox2ndCCWPhaseOK.Controls.Add(Me.LabelCCW2ndConditionUnit2)
        Me.GroupBox2ndCCWPhaseOK.Controls.Add(Me.LabelCCW2ndJudgement)
        Me.GroupBox2ndCCWPhaseOK.Controls.Add(Me.LabelReOKCondition2nd)
        Me.GroupBox2ndCCWPhaseOK.Controls.Add(Me.ComboBoxCCW2ndCondition)
        Me.GroupBox2ndCCWPhaseOK.Controls.Add(Me.LabelCCW2ndCondition)
        Me.GroupBox2ndCCWPhaseOK.Controls.Add(Me.LabelCCW2ndConditionUnit)
        Me.GroupBox2ndCCWPhaseOK.Controls.Add(Me.NumericUpDownCCW2ndCondition)
        resources.ApplyResources(Me.GroupBox2ndCCWPhaseOK, "GroupBox2ndCCWPhaseOK")
        Me.GroupBox2ndCCWPhaseOK.Name = "GroupBox2ndCCWPhaseOK"
        Me.GroupBox2ndCCWPhaseOK.TabStop = False
        '
        'NumericUpDownCCW2ndCondition2
        '
        resources.ApplyResources(Me.NumericUpDownCCW2ndCondition2, "NumericUpDownCCW2ndCondition2")
        Me.NumericUpDownCCW2ndCondition2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCCW2ndCondition2.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW2ndCondition2.Name = "NumericUpDownCCW2ndCondition2"
        '
        'CheckBoxCCW2ndJudgement
        '
        resources.ApplyResources(Me.CheckBoxCCW2ndJudgement, "CheckBoxCCW2ndJudgement")
        Me.CheckBoxCCW2ndJudgement.Name = "CheckBoxCCW2ndJudgement"
        Me.CheckBoxCCW2ndJudgement.UseVisualStyleBackColor = True
        '
        'LabelCCW2ndConditionUnit2
        '
        resources.ApplyResources(Me.LabelCCW2ndConditionUnit2, "LabelCCW2ndConditionUnit2")
        Me.LabelCCW2ndConditionUnit2.Name = "LabelCCW2ndConditionUnit2"
        '
        'LabelCCW2ndJudgement
        '
        resources.ApplyResources(Me.LabelCCW2ndJudgement, "LabelCCW2ndJudgement")
        Me.LabelCCW2ndJudgement.Name = "LabelCCW2ndJudgement"
        '
        'LabelReOKCondition2nd
        '
        resources.ApplyResources(Me.LabelReOKCondition2nd, "LabelReOKCondition2nd")
        Me.LabelReOKCondition2nd.Name = "LabelReOKCondition2nd"
        '
        'ComboBoxCCW2ndCondition
        '
        resources.ApplyResources(Me.ComboBoxCCW2ndCondition, "ComboBoxCCW2ndCondition")
        Me.ComboBoxCCW2ndCondition.FormattingEnabled = True
        Me.ComboBoxCCW2ndCondition.Name = "ComboBoxCCW2ndCondition"
        '
        'LabelCCW2ndCondition
        '
        resources.ApplyResources(Me.LabelCCW2ndCondition, "LabelCCW2ndCondition")
        Me.LabelCCW2ndCondition.Name = "LabelCCW2ndCondition"
        '
        'LabelCCW2ndConditionUnit
        '
        resources.ApplyResources(Me.LabelCCW2ndConditionUnit, "LabelCCW2ndConditionUnit")
        Me.LabelCCW2ndConditionUnit.Name = "LabelCCW2ndConditionUnit"
        '
        'NumericUpDownCCW2ndCondition
        '
        resources.ApplyResources(Me.NumericUpDownCCW2ndCondition, "NumericUpDownCCW2ndCondition")
        Me.NumericUpDownCCW2ndCondition.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW2ndCondition.Name = "NumericUpDownCCW2ndCondition"
        '
        'GroupBox2ndCCWPhaseParameter
        '
        Me.GroupBox2ndCCWPhaseParameter.Controls.Add(Me.NumericUpDownCCW2ndSlowstart)
        Me.GroupBox2ndCCWPhaseParameter.Controls.Add(Me.ComboBoxCCW2ndDirection)
        Me.GroupBox2ndCCWPhaseParameter.Controls.Add(Me.NumericUpDownCCW2ndMaskTime)
        Me.GroupBox2ndCCWPhaseParameter.Controls.Add(Me.LabelCCW2ndSlowstart)
        Me.GroupBox2ndCCWPhaseParameter.Controls.Add(Me.LabelCCW2ndMaskTime)
        Me.GroupBox2ndCCWPhaseParameter.Controls.Add(Me.LabelCCW2ndDirection)
        Me.GroupBox2ndCCWPhaseParameter.Controls.Add(Me.LabelReParameter2nd)
        Me.GroupBox2ndCCWPhaseParameter.Controls.Add(Me.NumericUpDownCCW2ndSpeed)
        Me.GroupBox2ndCCWPhaseParameter.Controls.Add(Me.LabelCCW2ndRadical)
        Me.GroupBox2ndCCWPhaseParameter.Controls.Add(Me.LabelCCW2ndSpeed)
        resources.ApplyResources(Me.GroupBox2ndCCWPhaseParameter, "GroupBox2ndCCWPhaseParameter")
        Me.GroupBox2ndCCWPhaseParameter.Name = "GroupBox2ndCCWPhaseParameter"
        Me.GroupBox2ndCCWPhaseParameter.TabStop = False
        '
        'NumericUpDownCCW2ndSlowstart
        '
        Me.NumericUpDownCCW2ndSlowstart.DecimalPlaces = 2
        resources.ApplyResources(Me.NumericUpDownCCW2ndSlowstart, "NumericUpDownCCW2ndSlowstart")
        Me.NumericUpDownCCW2ndSlowstart.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCCW2ndSlowstart.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW2ndSlowstart.Name = "NumericUpDownCCW2ndSlowstart"
        '
        'ComboBoxCCW2ndDirection
        '
        resources.ApplyResources(Me.ComboBoxCCW2ndDirection, "ComboBoxCCW2ndDirection")
        Me.ComboBoxCCW2ndDirection.FormattingEnabled = True
        Me.ComboBoxCCW2ndDirection.Name = "ComboBoxCCW2ndDirection"
        '
        'NumericUpDownCCW2ndMaskTime
        '
        Me.NumericUpDownCCW2ndMaskTime.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownCCW2ndMaskTime, "NumericUpDownCCW2ndMaskTime")
        Me.NumericUpDownCCW2ndMaskTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCCW2ndMaskTime.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW2ndMaskTime.Name = "NumericUpDownCCW2ndMaskTime"
        '
        'LabelCCW2ndSlowstart
        '
        resources.ApplyResources(Me.LabelCCW2ndSlowstart, "LabelCCW2ndSlowstart")
        Me.LabelCCW2ndSlowstart.Name = "LabelCCW2ndSlowstart"
        '
        'LabelCCW2ndMaskTime
        '
        resources.ApplyResources(Me.LabelCCW2ndMaskTime, "LabelCCW2ndMaskTime")
        Me.LabelCCW2ndMaskTime.Name = "LabelCCW2ndMaskTime"
        '
        'LabelCCW2ndDirection
        '
        resources.ApplyResources(Me.LabelCCW2ndDirection, "LabelCCW2ndDirection")
        Me.LabelCCW2ndDirection.Name = "LabelCCW2ndDirection"
        '
        'LabelReParameter2nd
        '
        resources.ApplyResources(Me.LabelReParameter2nd, "LabelReParameter2nd")
        Me.LabelReParameter2nd.Name = "LabelReParameter2nd"
        '
        'NumericUpDownCCW2ndSpeed
        '
        resources.ApplyResources(Me.NumericUpDownCCW2ndSpeed, "NumericUpDownCCW2ndSpeed")
        Me.NumericUpDownCCW2ndSpeed.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW2ndSpeed.Name = "NumericUpDownCCW2ndSpeed"
        '
        'LabelCCW2ndRadical
        '
        resources.ApplyResources(Me.LabelCCW2ndRadical, "LabelCCW2ndRadical")
        Me.LabelCCW2ndRadical.Name = "LabelCCW2ndRadical"
        '
        'LabelCCW2ndSpeed
        '
        resources.ApplyResources(Me.LabelCCW2ndSpeed, "LabelCCW2ndSpeed")
        Me.LabelCCW2ndSpeed.Name = "LabelCCW2ndSpeed"
        '
        'CCW3rdPhase
        '
        Me.CCW3rdPhase.Controls.Add(Me.GroupBox3rdCCWNextPhase)
        Me.CCW3rdPhase.Controls.Add(Me.GroupBox3rdCCWPhaseOK)
        Me.CCW3rdPhase.Controls.Add(Me.GroupBox3rdCCWPhaseParameter)
        Me.CCW3rdPhase.Controls.Add(Me.GroupBox3rdCCWPhaseNOK)
        resources.ApplyResources(Me.CCW3rdPhase, "CCW3rdPhase")
        Me.CCW3rdPhase.Name = "CCW3rdPhase"
        '
        'GroupBox3rdCCWNextPhase
        '
        Me.GroupBox3rdCCWNextPhase.Controls.Add(Me.ComboBoxCCW3rdPhaseBrake)
        Me.GroupBox3rdCCWNextPhase.Controls.Add(Me.LabelCCW3rdPhaseBrake)
        Me.GroupBox3rdCCWNextPhase.Controls.Add(Me.ComboBoxCCW3rdWaitCondition)
        Me.GroupBox3rdCCWNextPhase.Controls.Add(Me.LabelReNextPhase3rd)
        Me.GroupBox3rdCCWNextPhase.Controls.Add(Me.NumericUpDownCCW3rdWaitCondition)
        Me.GroupBox3rdCCWNextPhase.Controls.Add(Me.CheckBoxCCW3rdLastPhase)
        Me.GroupBox3rdCCWNextPhase.Controls.Add(Me.LabelCCW3rdWaitConditionUnit)
        Me.GroupBox3rdCCWNextPhase.Controls.Add(Me.ComboBoxCCW3rdOKIndicate)
        Me.GroupBox3rdCCWNextPhase.Controls.Add(Me.LabelCCW3rdLastPhase)
        Me.GroupBox3rdCCWNextPhase.Controls.Add(Me.LabelCCW3rdWaitCondition)
        Me.GroupBox3rdCCWNextPhase.Controls.Add(Me.LabelCCW3rdIndicate)
        resources.ApplyResources(Me.GroupBox3rdCCWNextPhase, "GroupBox3rdCCWNextPhase")
        Me.GroupBox3rdCCWNextPhase.Name = "GroupBox3rdCCWNextPhase"
        Me.GroupBox3rdCCWNextPhase.TabStop = False
        '
        'ComboBoxCCW3rdPhaseBrake
        '
        resources.ApplyResources(Me.ComboBoxCCW3rdPhaseBrake, "ComboBoxCCW3rdPhaseBrake")
        Me.ComboBoxCCW3rdPhaseBrake.FormattingEnabled = True
        Me.ComboBoxCCW3rdPhaseBrake.Name = "ComboBoxCCW3rdPhaseBrake"
        '
        'LabelCCW3rdPhaseBrake
        '
        resources.ApplyResources(Me.LabelCCW3rdPhaseBrake, "LabelCCW3rdPhaseBrake")
        Me.LabelCCW3rdPhaseBrake.Name = "LabelCCW3rdPhaseBrake"
        '
        'ComboBoxCCW3rdWaitCondition
        '
        resources.ApplyResources(Me.ComboBoxCCW3rdWaitCondition, "ComboBoxCCW3rdWaitCondition")
        Me.ComboBoxCCW3rdWaitCondition.FormattingEnabled = True
        Me.ComboBoxCCW3rdWaitCondition.Name = "ComboBoxCCW3rdWaitCondition"
        '
        'LabelReNextPhase3rd
        '
        resources.ApplyResources(Me.LabelReNextPhase3rd, "LabelReNextPhase3rd")
        Me.LabelReNextPhase3rd.Name = "LabelReNextPhase3rd"
        '
        'NumericUpDownCCW3rdWaitCondition
        '
        Me.NumericUpDownCCW3rdWaitCondition.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownCCW3rdWaitCondition, "NumericUpDownCCW3rdWaitCondition")
        Me.NumericUpDownCCW3rdWaitCondition.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCCW3rdWaitCondition.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW3rdWaitCondition.Name = "NumericUpDownCCW3rdWaitCondition"
        '
        'CheckBoxCCW3rdLastPhase
        '
        resources.ApplyResources(Me.CheckBoxCCW3rdLastPhase, "CheckBoxCCW3rdLastPhase")
        Me.CheckBoxCCW3rdLastPhase.Name = "CheckBoxCCW3rdLastPhase"
        Me.CheckBoxCCW3rdLastPhase.UseVisualStyleBackColor = True
        '
        'LabelCCW3rdWaitConditionUnit
        '
        resources.ApplyResources(Me.LabelCCW3rdWaitConditionUnit, "LabelCCW3rdWaitConditionUnit")
        Me.LabelCCW3rdWaitConditionUnit.Name = "LabelCCW3rdWaitConditionUnit"
        '
        'ComboBoxCCW3rdOKIndicate
        '
        resources.ApplyResources(Me.ComboBoxCCW3rdOKIndicate, "ComboBoxCCW3rdOKIndicate")
        Me.ComboBoxCCW3rdOKIndicate.FormattingEnabled = True
        Me.ComboBoxCCW3rdOKIndicate.Name = "ComboBoxCCW3rdOKIndicate"
        '
        'LabelCCW3rdLastPhase
        '
        resources.ApplyResources(Me.LabelCCW3rdLastPhase, "LabelCCW3rdLastPhase")
        Me.LabelCCW3rdLastPhase.Name = "LabelCCW3rdLastPhase"
        '
        'LabelCCW3rdWaitCondition
        '
        resources.ApplyResources(Me.LabelCCW3rdWaitCondition, "LabelCCW3rdWaitCondition")
        Me.LabelCCW3rdWaitCondition.Name = "LabelCCW3rdWaitCondition"
        '
        'LabelCCW3rdIndicate
        '
        resources.ApplyResources(Me.LabelCCW3rdIndicate, "LabelCCW3rdIndicate")
        Me.LabelCCW3rdIndicate.Name = "LabelCCW3rdIndicate"
        '
        'GroupBox3rdCCWPhaseOK
        '
        Me.GroupBox3rdCCWPhaseOK.Controls.Add(Me.NumericUpDownCCW3rdCondition2)
        Me.GroupBox3rdCCWPhaseOK.Controls.Add(Me.LabelCCW3rdConditionUnit2)
        Me.GroupBox3rdCCWPhaseOK.Controls.Add(Me.CheckBoxCCW3rdJudgement)
        Me.GroupBox3rdCCWPhaseOK.Controls.Add(Me.LabelReOKCondition3rd)
        Me.GroupBox3rdCCWPhaseOK.Controls.Add(Me.LabelCCW3rdJudgement)
        Me.GroupBox3rdCCWPhaseOK.Controls.Add(Me.ComboBoxCCW3rdCondition)
        Me.GroupBox3rdCCWPhaseOK.Controls.Add(Me.LabelCCW3rdCondition)
        Me.GroupBox3rdCCWPhaseOK.Controls.Add(Me.NumericUpDownCCW3rdCondition)
        Me.GroupBox3rdCCWPhaseOK.Controls.Add(Me.LabelCCW3rdConditionUnit)
        resources.ApplyResources(Me.GroupBox3rdCCWPhaseOK, "GroupBox3rdCCWPhaseOK")
        Me.GroupBox3rdCCWPhaseOK.Name = "GroupBox3rdCCWPhaseOK"
        Me.GroupBox3rdCCWPhaseOK.TabStop = False
        '
        'NumericUpDownCCW3rdCondition2
        '
        resources.ApplyResources(Me.NumericUpDownCCW3rdCondition2, "NumericUpDownCCW3rdCondition2")
        Me.NumericUpDownCCW3rdCondition2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCCW3rdCondition2.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW3rdCondition2.Name = "NumericUpDownCCW3rdCondition2"
        '
        'LabelCCW3rdConditionUnit2
        '
        resources.ApplyResources(Me.LabelCCW3rdConditionUnit2, "LabelCCW3rdConditionUnit2")
        Me.LabelCCW3rdConditionUnit2.Name = "LabelCCW3rdConditionUnit2"
        '
        'CheckBoxCCW3rdJudgement
        '
        resources.ApplyResources(Me.CheckBoxCCW3rdJudgement, "CheckBoxCCW3rdJudgement")
        Me.CheckBoxCCW3rdJudgement.Name = "CheckBoxCCW3rdJudgement"
        Me.CheckBoxCCW3rdJudgement.UseVisualStyleBackColor = True
        '
        'LabelReOKCondition3rd
        '
        resources.ApplyResources(Me.LabelReOKCondition3rd, "LabelReOKCondition3rd")
        Me.LabelReOKCondition3rd.Name = "LabelReOKCondition3rd"
        '
        'LabelCCW3rdJudgement
        '
        resources.ApplyResources(Me.LabelCCW3rdJudgement, "LabelCCW3rdJudgement")
        Me.LabelCCW3rdJudgement.Name = "LabelCCW3rdJudgement"
        '
        'ComboBoxCCW3rdCondition
        '
        resources.ApplyResources(Me.ComboBoxCCW3rdCondition, "ComboBoxCCW3rdCondition")
        Me.ComboBoxCCW3rdCondition.FormattingEnabled = True
        Me.ComboBoxCCW3rdCondition.Name = "ComboBoxCCW3rdCondition"
        '
        'LabelCCW3rdCondition
        '
        resources.ApplyResources(Me.LabelCCW3rdCondition, "LabelCCW3rdCondition")
        Me.LabelCCW3rdCondition.Name = "LabelCCW3rdCondition"
        '
        'NumericUpDownCCW3rdCondition
        '
        resources.ApplyResources(Me.NumericUpDownCCW3rdCondition, "NumericUpDownCCW3rdCondition")
        Me.NumericUpDownCCW3rdCondition.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW3rdCondition.Name = "NumericUpDownCCW3rdCondition"
        '
        'LabelCCW3rdConditionUnit
        '
        resources.ApplyResources(Me.LabelCCW3rdConditionUnit, "LabelCCW3rdConditionUnit")
    End Sub
End Class
