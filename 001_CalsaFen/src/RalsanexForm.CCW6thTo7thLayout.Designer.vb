Partial Class RalsanexForm
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RalsanexForm))
        CheckBoxCCW6thJudgement.UseVisualStyleBackColor = True
        resources.ApplyResources(LabelCCW6thConditionUnit2, "LabelCCW6thConditionUnit2")
        LabelCCW6thConditionUnit2.Name = "LabelCCW6thConditionUnit2"
        resources.ApplyResources(LabelCCW6thJudgement, "LabelCCW6thJudgement")
        LabelCCW6thJudgement.Name = "LabelCCW6thJudgement"
        resources.ApplyResources(LabelReOKCondition6th, "LabelReOKCondition6th")
        LabelReOKCondition6th.Name = "LabelReOKCondition6th"
        resources.ApplyResources(ComboBoxCCW6thCondition, "ComboBoxCCW6thCondition")
        ComboBoxCCW6thCondition.FormattingEnabled = True
        ComboBoxCCW6thCondition.Name = "ComboBoxCCW6thCondition"
        resources.ApplyResources(LabelCCW6thCondition, "LabelCCW6thCondition")
        LabelCCW6thCondition.Name = "LabelCCW6thCondition"
        resources.ApplyResources(LabelCCW6thConditionUnit, "LabelCCW6thConditionUnit")
        LabelCCW6thConditionUnit.Name = "LabelCCW6thConditionUnit"
        resources.ApplyResources(NumericUpDownCCW6thCondition, "NumericUpDownCCW6thCondition")
        NumericUpDownCCW6thCondition.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        NumericUpDownCCW6thCondition.Name = "NumericUpDownCCW6thCondition"
        GroupBox6thCCWPhaseParameter.Controls.Add(LabelCCW6thRadical)
        GroupBox6thCCWPhaseParameter.Controls.Add(ComboBoxCCW6thDirection)
        GroupBox6thCCWPhaseParameter.Controls.Add(NumericUpDownCCW6thMaskTime)
        GroupBox6thCCWPhaseParameter.Controls.Add(LabelCCW6thSlowstart)
        GroupBox6thCCWPhaseParameter.Controls.Add(LabelCCW6thMaskTime)
        GroupBox6thCCWPhaseParameter.Controls.Add(NumericUpDownCCW6thSlowstart)
        GroupBox6thCCWPhaseParameter.Controls.Add(LabelCCW6thDirection)
        GroupBox6thCCWPhaseParameter.Controls.Add(LabelReParameter6th)
        GroupBox6thCCWPhaseParameter.Controls.Add(LabelCCW6thSpeed)
        GroupBox6thCCWPhaseParameter.Controls.Add(NumericUpDownCCW6thSpeed)
        resources.ApplyResources(GroupBox6thCCWPhaseParameter, "GroupBox6thCCWPhaseParameter")
        GroupBox6thCCWPhaseParameter.Name = "GroupBox6thCCWPhaseParameter"
        GroupBox6thCCWPhaseParameter.TabStop = False
        resources.ApplyResources(LabelCCW6thRadical, "LabelCCW6thRadical")
        LabelCCW6thRadical.Name = "LabelCCW6thRadical"
        resources.ApplyResources(ComboBoxCCW6thDirection, "ComboBoxCCW6thDirection")
        ComboBoxCCW6thDirection.FormattingEnabled = True
        ComboBoxCCW6thDirection.Name = "ComboBoxCCW6thDirection"
        NumericUpDownCCW6thMaskTime.DecimalPlaces = 1
        resources.ApplyResources(NumericUpDownCCW6thMaskTime, "NumericUpDownCCW6thMaskTime")
        NumericUpDownCCW6thMaskTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        NumericUpDownCCW6thMaskTime.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        NumericUpDownCCW6thMaskTime.Name = "NumericUpDownCCW6thMaskTime"
        resources.ApplyResources(LabelCCW6thSlowstart, "LabelCCW6thSlowstart")
        LabelCCW6thSlowstart.Name = "LabelCCW6thSlowstart"
        resources.ApplyResources(LabelCCW6thMaskTime, "LabelCCW6thMaskTime")
        LabelCCW6thMaskTime.Name = "LabelCCW6thMaskTime"
        NumericUpDownCCW6thSlowstart.DecimalPlaces = 2
        resources.ApplyResources(NumericUpDownCCW6thSlowstart, "NumericUpDownCCW6thSlowstart")
        NumericUpDownCCW6thSlowstart.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        NumericUpDownCCW6thSlowstart.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        NumericUpDownCCW6thSlowstart.Name = "NumericUpDownCCW6thSlowstart"
        resources.ApplyResources(LabelCCW6thDirection, "LabelCCW6thDirection")
        LabelCCW6thDirection.Name = "LabelCCW6thDirection"
        resources.ApplyResources(LabelReParameter6th, "LabelReParameter6th")
        LabelReParameter6th.Name = "LabelReParameter6th"
        resources.ApplyResources(LabelCCW6thSpeed, "LabelCCW6thSpeed")
        LabelCCW6thSpeed.Name = "LabelCCW6thSpeed"
        resources.ApplyResources(NumericUpDownCCW6thSpeed, "NumericUpDownCCW6thSpeed")
        NumericUpDownCCW6thSpeed.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        NumericUpDownCCW6thSpeed.Name = "NumericUpDownCCW6thSpeed"
        GroupBox6thCCWPhaseNOK.Controls.Add(LabelCCW6thNOKCondition)
        GroupBox6thCCWPhaseNOK.Controls.Add(NumericUpDownCCW6thUnderCurrent)
        GroupBox6thCCWPhaseNOK.Controls.Add(CheckBoxCCW6thUnderCurrent)
        GroupBox6thCCWPhaseNOK.Controls.Add(CheckBoxCCW6thOverCurrent)
        GroupBox6thCCWPhaseNOK.Controls.Add(CheckBoxCCW6thUnderTime)
        GroupBox6thCCWPhaseNOK.Controls.Add(CheckBoxCCW6thOverTime)
        GroupBox6thCCWPhaseNOK.Controls.Add(CheckBoxCCW6thUnderAngle)
        GroupBox6thCCWPhaseNOK.Controls.Add(CheckBoxCCW6thOverAngle)
        GroupBox6thCCWPhaseNOK.Controls.Add(CheckBoxCCW6thClutch)
        GroupBox6thCCWPhaseNOK.Controls.Add(NumericUpDownCCW6thOverCurrent)
        GroupBox6thCCWPhaseNOK.Controls.Add(NumericUpDownCCW6thUnderTime)
        GroupBox6thCCWPhaseNOK.Controls.Add(NumericUpDownCCW6thOverTime)
        GroupBox6thCCWPhaseNOK.Controls.Add(NumericUpDownCCW6thUnderAngle)
        GroupBox6thCCWPhaseNOK.Controls.Add(NumericUpDownCCW6thOverAngle)
        GroupBox6thCCWPhaseNOK.Controls.Add(LabelReNOKCondition6th)
        resources.ApplyResources(GroupBox6thCCWPhaseNOK, "GroupBox6thCCWPhaseNOK")
        GroupBox6thCCWPhaseNOK.Name = "GroupBox6thCCWPhaseNOK"
        GroupBox6thCCWPhaseNOK.TabStop = False
        resources.ApplyResources(LabelCCW6thNOKCondition, "LabelCCW6thNOKCondition")
        LabelCCW6thNOKCondition.Name = "LabelCCW6thNOKCondition"
        resources.ApplyResources(NumericUpDownCCW6thUnderCurrent, "NumericUpDownCCW6thUnderCurrent")
        NumericUpDownCCW6thUnderCurrent.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        NumericUpDownCCW6thUnderCurrent.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        NumericUpDownCCW6thUnderCurrent.Name = "NumericUpDownCCW6thUnderCurrent"
        resources.ApplyResources(CheckBoxCCW6thUnderCurrent, "CheckBoxCCW6thUnderCurrent")
        CheckBoxCCW6thUnderCurrent.Name = "CheckBoxCCW6thUnderCurrent"
        CheckBoxCCW6thUnderCurrent.UseVisualStyleBackColor = True
        resources.ApplyResources(CheckBoxCCW6thOverCurrent, "CheckBoxCCW6thOverCurrent")
        CheckBoxCCW6thOverCurrent.Name = "CheckBoxCCW6thOverCurrent"
        CheckBoxCCW6thOverCurrent.UseVisualStyleBackColor = True
        resources.ApplyResources(CheckBoxCCW6thUnderTime, "CheckBoxCCW6thUnderTime")
        CheckBoxCCW6thUnderTime.Name = "CheckBoxCCW6thUnderTime"
        CheckBoxCCW6thUnderTime.UseVisualStyleBackColor = True
        resources.ApplyResources(CheckBoxCCW6thOverTime, "CheckBoxCCW6thOverTime")
        CheckBoxCCW6thOverTime.Name = "CheckBoxCCW6thOverTime"
        CheckBoxCCW6thOverTime.UseVisualStyleBackColor = True
        resources.ApplyResources(CheckBoxCCW6thUnderAngle, "CheckBoxCCW6thUnderAngle")
        CheckBoxCCW6thUnderAngle.Name = "CheckBoxCCW6thUnderAngle"
        CheckBoxCCW6thUnderAngle.UseVisualStyleBackColor = True
        resources.ApplyResources(CheckBoxCCW6thOverAngle, "CheckBoxCCW6thOverAngle")
        CheckBoxCCW6thOverAngle.Name = "CheckBoxCCW6thOverAngle"
        CheckBoxCCW6thOverAngle.UseVisualStyleBackColor = True
        resources.ApplyResources(CheckBoxCCW6thClutch, "CheckBoxCCW6thClutch")
        CheckBoxCCW6thClutch.Name = "CheckBoxCCW6thClutch"
        CheckBoxCCW6thClutch.UseVisualStyleBackColor = True
        resources.ApplyResources(NumericUpDownCCW6thOverCurrent, "NumericUpDownCCW6thOverCurrent")
        NumericUpDownCCW6thOverCurrent.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        NumericUpDownCCW6thOverCurrent.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        NumericUpDownCCW6thOverCurrent.Name = "NumericUpDownCCW6thOverCurrent"
        NumericUpDownCCW6thUnderTime.DecimalPlaces = 1
        resources.ApplyResources(NumericUpDownCCW6thUnderTime, "NumericUpDownCCW6thUnderTime")
        NumericUpDownCCW6thUnderTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        NumericUpDownCCW6thUnderTime.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        NumericUpDownCCW6thUnderTime.Name = "NumericUpDownCCW6thUnderTime"
        NumericUpDownCCW6thOverTime.DecimalPlaces = 1
        resources.ApplyResources(NumericUpDownCCW6thOverTime, "NumericUpDownCCW6thOverTime")
        NumericUpDownCCW6thOverTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        NumericUpDownCCW6thOverTime.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        NumericUpDownCCW6thOverTime.Name = "NumericUpDownCCW6thOverTime"
        resources.ApplyResources(NumericUpDownCCW6thUnderAngle, "NumericUpDownCCW6thUnderAngle")
        NumericUpDownCCW6thUnderAngle.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        NumericUpDownCCW6thUnderAngle.Name = "NumericUpDownCCW6thUnderAngle"
        resources.ApplyResources(NumericUpDownCCW6thOverAngle, "NumericUpDownCCW6thOverAngle")
        NumericUpDownCCW6thOverAngle.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        NumericUpDownCCW6thOverAngle.Name = "NumericUpDownCCW6thOverAngle"
        resources.ApplyResources(LabelReNOKCondition6th, "LabelReNOKCondition6th")
        LabelReNOKCondition6th.Name = "LabelReNOKCondition6th"
        CCW7thPhase.Controls.Add(GroupBox7thCCWNextPhase)
        CCW7thPhase.Controls.Add(GroupBox7thCCWPhaseOK)
        CCW7thPhase.Controls.Add(GroupBox7thCCWPhaseParameter)
        CCW7thPhase.Controls.Add(GroupBox7thCCWPhaseNOK)
        resources.ApplyResources(CCW7thPhase, "CCW7thPhase")
        CCW7thPhase.Name = "CCW7thPhase"
        GroupBox7thCCWNextPhase.Controls.Add(LabelCCW7thIndicate)
        GroupBox7thCCWNextPhase.Controls.Add(ComboBoxCCW7thPhaseBrake)
        GroupBox7thCCWNextPhase.Controls.Add(LabelCCW7thPhaseBrake)
        GroupBox7thCCWNextPhase.Controls.Add(ComboBoxCCW7thWaitCondition)
        GroupBox7thCCWNextPhase.Controls.Add(LabelReNextPhase7th)
        GroupBox7thCCWNextPhase.Controls.Add(NumericUpDownCCW7thWaitCondition)
        GroupBox7thCCWNextPhase.Controls.Add(CheckBoxCCW7thLastPhase)
        GroupBox7thCCWNextPhase.Controls.Add(LabelCCW7thWaitConditionUnit)
        GroupBox7thCCWNextPhase.Controls.Add(LabelCCW7thLastPhase)
        GroupBox7thCCWNextPhase.Controls.Add(LabelCCW7thWaitCondition)
        GroupBox7thCCWNextPhase.Controls.Add(ComboBoxCCW7thOKIndicate)
        resources.ApplyResources(GroupBox7thCCWNextPhase, "GroupBox7thCCWNextPhase")
        GroupBox7thCCWNextPhase.Name = "GroupBox7thCCWNextPhase"
        GroupBox7thCCWNextPhase.TabStop = False
        resources.ApplyResources(LabelCCW7thIndicate, "LabelCCW7thIndicate")
        LabelCCW7thIndicate.Name = "LabelCCW7thIndicate"
        resources.ApplyResources(ComboBoxCCW7thPhaseBrake, "ComboBoxCCW7thPhaseBrake")
        ComboBoxCCW7thPhaseBrake.FormattingEnabled = True
        ComboBoxCCW7thPhaseBrake.Name = "ComboBoxCCW7thPhaseBrake"
        resources.ApplyResources(LabelCCW7thPhaseBrake, "LabelCCW7thPhaseBrake")
        LabelCCW7thPhaseBrake.Name = "LabelCCW7thPhaseBrake"
        resources.ApplyResources(ComboBoxCCW7thWaitCondition, "ComboBoxCCW7thWaitCondition")
        ComboBoxCCW7thWaitCondition.FormattingEnabled = True
        ComboBoxCCW7thWaitCondition.Name = "ComboBoxCCW7thWaitCondition"
        resources.ApplyResources(LabelReNextPhase7th, "LabelReNextPhase7th")
        LabelReNextPhase7th.Name = "LabelReNextPhase7th"
        NumericUpDownCCW7thWaitCondition.DecimalPlaces = 1
        resources.ApplyResources(NumericUpDownCCW7thWaitCondition, "NumericUpDownCCW7thWaitCondition")
        NumericUpDownCCW7thWaitCondition.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        NumericUpDownCCW7thWaitCondition.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        NumericUpDownCCW7thWaitCondition.Name = "NumericUpDownCCW7thWaitCondition"
        resources.ApplyResources(CheckBoxCCW7thLastPhase, "CheckBoxCCW7thLastPhase")
        CheckBoxCCW7thLastPhase.Name = "CheckBoxCCW7thLastPhase"
        CheckBoxCCW7thLastPhase.UseVisualStyleBackColor = True
        resources.ApplyResources(LabelCCW7thWaitConditionUnit, "LabelCCW7thWaitConditionUnit")
        LabelCCW7thWaitConditionUnit.Name = "LabelCCW7thWaitConditionUnit"
        resources.ApplyResources(LabelCCW7thLastPhase, "LabelCCW7thLastPhase")
        LabelCCW7thLastPhase.Name = "LabelCCW7thLastPhase"
        resources.ApplyResources(LabelCCW7thWaitCondition, "LabelCCW7thWaitCondition")
        LabelCCW7thWaitCondition.Name = "LabelCCW7thWaitCondition"
        resources.ApplyResources(ComboBoxCCW7thOKIndicate, "ComboBoxCCW7thOKIndicate")
        ComboBoxCCW7thOKIndicate.FormattingEnabled = True
        ComboBoxCCW7thOKIndicate.Name = "ComboBoxCCW7thOKIndicate"
        GroupBox7thCCWPhaseOK.Controls.Add(NumericUpDownCCW7thCondition2)
        GroupBox7thCCWPhaseOK.Controls.Add(CheckBoxCCW7thJudgement)
        GroupBox7thCCWPhaseOK.Controls.Add(LabelCCW7thConditionUnit2)
        GroupBox7thCCWPhaseOK.Controls.Add(LabelCCW7thJudgement)
        GroupBox7thCCWPhaseOK.Controls.Add(LabelReOKCondition7th)
        GroupBox7thCCWPhaseOK.Controls.Add(ComboBoxCCW7thCondition)
        GroupBox7thCCWPhaseOK.Controls.Add(LabelCCW7thCondition)
        GroupBox7thCCWPhaseOK.Controls.Add(LabelCCW7thConditionUnit)
        GroupBox7thCCWPhaseOK.Controls.Add(NumericUpDownCCW7thCondition)
        resources.ApplyResources(GroupBox7thCCWPhaseOK, "GroupBox7thCCWPhaseOK")
        GroupBox7thCCWPhaseOK.Name = "GroupBox7thCCWPhaseOK"
        GroupBox7thCCWPhaseOK.TabStop = False
        resources.ApplyResources(NumericUpDownCCW7thCondition2, "NumericUpDownCCW7thCondition2")
        NumericUpDownCCW7thCondition2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        NumericUpDownCCW7thCondition2.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        NumericUpDownCCW7thCondition2.Name = "NumericUpDownCCW7thCondition2"
        resources.ApplyResources(CheckBoxCCW7thJudgement, "CheckBoxCCW7thJudgement")
        CheckBoxCCW7thJudgement.Name = "CheckBoxCCW7thJudgement"
        CheckBoxCCW7thJudgement.UseVisualStyleBackColor = True
        resources.ApplyResources(LabelCCW7thConditionUnit2, "LabelCCW7thConditionUnit2")
        LabelCCW7thConditionUnit2.Name = "LabelCCW7thConditionUnit2"
        resources.ApplyResources(LabelCCW7thJudgement, "LabelCCW7thJudgement")
        LabelCCW7thJudgement.Name = "LabelCCW7thJudgement"
        resources.ApplyResources(LabelReOKCondition7th, "LabelReOKCondition7th")
        LabelReOKCondition7th.Name = "LabelReOKCondition7th"
        resources.ApplyResources(ComboBoxCCW7thCondition, "ComboBoxCCW7thCondition")
        ComboBoxCCW7thCondition.FormattingEnabled = True
        ComboBoxCCW7thCondition.Name = "ComboBoxCCW7thCondition"
        resources.ApplyResources(LabelCCW7thCondition, "LabelCCW7thCondition")
        LabelCCW7thCondition.Name = "LabelCCW7thCondition"
        resources.ApplyResources(LabelCCW7thConditionUnit, "LabelCCW7thConditionUnit")
        LabelCCW7thConditionUnit.Name = "LabelCCW7thConditionUnit"
        resources.ApplyResources(NumericUpDownCCW7thCondition, "NumericUpDownCCW7thCondition")
        NumericUpDownCCW7thCondition.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        NumericUpDownCCW7thCondition.Name = "NumericUpDownCCW7thCondition"
        GroupBox7thCCWPhaseParameter.Controls.Add(LabelCCW7thRadical)
        GroupBox7thCCWPhaseParameter.Controls.Add(NumericUpDownCCW7thMaskTime)
        GroupBox7thCCWPhaseParameter.Controls.Add(LabelCCW7thSlowstart)
        GroupBox7thCCWPhaseParameter.Controls.Add(LabelCCW7thMaskTime)
        GroupBox7thCCWPhaseParameter.Controls.Add(ComboBoxCCW7thDirection)
        GroupBox7thCCWPhaseParameter.Controls.Add(LabelCCW7thDirection)
        GroupBox7thCCWPhaseParameter.Controls.Add(LabelCCW7thSpeed)
        GroupBox7thCCWPhaseParameter.Controls.Add(NumericUpDownCCW7thSlowstart)
        GroupBox7thCCWPhaseParameter.Controls.Add(LabelReParameter7th)
        GroupBox7thCCWPhaseParameter.Controls.Add(NumericUpDownCCW7thSpeed)
        resources.ApplyResources(GroupBox7thCCWPhaseParameter, "GroupBox7thCCWPhaseParameter")
        GroupBox7thCCWPhaseParameter.Name = "GroupBox7thCCWPhaseParameter"
        GroupBox7thCCWPhaseParameter.TabStop = False
        resources.ApplyResources(LabelCCW7thRadical, "LabelCCW7thRadical")
        LabelCCW7thRadical.Name = "LabelCCW7thRadical"
        NumericUpDownCCW7thMaskTime.DecimalPlaces = 1
        resources.ApplyResources(NumericUpDownCCW7thMaskTime, "NumericUpDownCCW7thMaskTime")
        NumericUpDownCCW7thMaskTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        NumericUpDownCCW7thMaskTime.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        NumericUpDownCCW7thMaskTime.Name = "NumericUpDownCCW7thMaskTime"
        resources.ApplyResources(LabelCCW7thSlowstart, "LabelCCW7thSlowstart")
        LabelCCW7thSlowstart.Name = "LabelCCW7thSlowstart"
        resources.ApplyResources(LabelCCW7thMaskTime, "LabelCCW7thMaskTime")
        LabelCCW7thMaskTime.Name = "LabelCCW7thMaskTime"
        resources.ApplyResources(ComboBoxCCW7thDirection, "ComboBoxCCW7thDirection")
        ComboBoxCCW7thDirection.FormattingEnabled = True
        ComboBoxCCW7thDirection.Name = "ComboBoxCCW7thDirection"
        resources.ApplyResources(LabelCCW7thDirection, "LabelCCW7thDirection")
        LabelCCW7thDirection.Name = "LabelCCW7thDirection"
        resources.ApplyResources(LabelCCW7thSpeed, "LabelCCW7thSpeed")
        LabelCCW7thSpeed.Name = "LabelCCW7thSpeed"
        NumericUpDownCCW7thSlowstart.DecimalPlaces = 2
        resources.ApplyResources(NumericUpDownCCW7thSlowstart, "NumericUpDownCCW7thSlowstart")
        NumericUpDownCCW7thSlowstart.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        NumericUpDownCCW7thSlowstart.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        NumericUpDownCCW7thSlowstart.Name = "NumericUpDownCCW7thSlowstart"
        resources.ApplyResources(LabelReParameter7th, "LabelReParameter7th")
        LabelReParameter7th.Name = "LabelReParameter7th"
        resources.ApplyResources(NumericUpDownCCW7thSpeed, "NumericUpDownCCW7thSpeed")
        NumericUpDownCCW7thSpeed.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        NumericUpDownCCW7thSpeed.Name = "NumericUpDownCCW7thSpeed"
        GroupBox7thCCWPhaseNOK.Controls.Add(LabelCCW7thNOKCondition)
        GroupBox7thCCWPhaseNOK.Controls.Add(NumericUpDownCCW7thUnderCurrent)
        GroupBox7thCCWPhaseNOK.Controls.Add(CheckBoxCCW7thUnderCurrent)
        GroupBox7thCCWPhaseNOK.Controls.Add(CheckBoxCCW7thOverCurrent)
        GroupBox7thCCWPhaseNOK.Controls.Add(CheckBoxCCW7thUnderTime)
        GroupBox7thCCWPhaseNOK.Controls.Add(CheckBoxCCW7thOverTime)
        GroupBox7thCCWPhaseNOK.Controls.Add(CheckBoxCCW7thUnderAngle)
        GroupBox7thCCWPhaseNOK.Controls.Add(CheckBoxCCW7thOverAngle)
        GroupBox7thCCWPhaseNOK.Controls.Add(CheckBoxCCW7thClutch)
        GroupBox7thCCWPhaseNOK.Controls.Add(NumericUpDownCCW7thOverCurrent)
        GroupBox7thCCWPhaseNOK.Controls.Add(NumericUpDownCCW7thUnderTime)
        GroupBox7thCCWPhaseNOK.Controls.Add(NumericUpDownCCW7thOverTime)
        GroupBox7thCCWPhaseNOK.Controls.Add(NumericUpDownCCW7thUnderAngle)
        GroupBox7thCCWPhaseNOK.Controls.Add(NumericUpDownCCW7thOverAngle)
        GroupBox7thCCWPhaseNOK.Controls.Add(LabelReNOKCondition7th)
        resources.ApplyResources(GroupBox7thCCWPhaseNOK, "GroupBox7thCCWPhaseNOK")
        GroupBox7thCCWPhaseNOK.Name = "GroupBox7thCCWPhaseNOK"
        GroupBox7thCCWPhaseNOK.TabStop = False
        resources.ApplyResources(LabelCCW7thNOKCondition, "LabelCCW7thNOKCondition")
        LabelCCW7thNOKCondition.Name = "LabelCCW7thNOKCondition"
        resources.ApplyResources(NumericUpDownCCW7thUnderCurrent, "NumericUpDownCCW7thUnderCurrent")
        NumericUpDownCCW7thUnderCurrent.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        NumericUpDownCCW7thUnderCurrent.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        NumericUpDownCCW7thUnderCurrent.Name = "NumericUpDownCCW7thUnderCurrent"
        resources.ApplyResources(CheckBoxCCW7thUnderCurrent, "CheckBoxCCW7thUnderCurrent")
        CheckBoxCCW7thUnderCurrent.Name = "CheckBoxCCW7thUnderCurrent"
        CheckBoxCCW7thUnderCurrent.UseVisualStyleBackColor = True
        resources.ApplyResources(CheckBoxCCW7thOverCurrent, "CheckBoxCCW7thOverCurrent")
        CheckBoxCCW7thOverCurrent.Name = "CheckBoxCCW7thOverCurrent"
        CheckBoxCCW7thOverCurrent.UseVisualStyleBackColor = True
        resources.ApplyResources(CheckBoxCCW7thUnderTime, "CheckBoxCCW7thUnderTime")
        CheckBoxCCW7thUnderTime.Name = "CheckBoxCCW7thUnderTime"
        CheckBoxCCW7thUnderTime.UseVisualStyleBackColor = True
        resources.ApplyResources(CheckBoxCCW7thOverTime, "CheckBoxCCW7thOverTime")
        CheckBoxCCW7thOverTime.Name = "CheckBoxCCW7thOverTime"
        CheckBoxCCW7thOverTime.UseVisualStyleBackColor = True
        resources.ApplyResources(CheckBoxCCW7thUnderAngle, "CheckBoxCCW7thUnderAngle")
        CheckBoxCCW7thUnderAngle.Name = "CheckBoxCCW7thUnderAngle"
        CheckBoxCCW7thUnderAngle.UseVisualStyleBackColor = True
        resources.ApplyResources(CheckBoxCCW7thOverAngle, "CheckBoxCCW7thOverAngle")
        CheckBoxCCW7thOverAngle.Name = "CheckBoxCCW7thOverAngle"
        CheckBoxCCW7thOverAngle.UseVisualStyleBackColor = True
        resources.ApplyResources(CheckBoxCCW7thClutch, "CheckBoxCCW7thClutch")
        CheckBoxCCW7thClutch.Name = "CheckBoxCCW7thClutch"
        CheckBoxCCW7thClutch.UseVisualStyleBackColor = True
        resources.ApplyResources(NumericUpDownCCW7thOverCurrent, "NumericUpDownCCW7thOverCurrent")
        NumericUpDownCCW7thOverCurrent.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        NumericUpDownCCW7thOverCurrent.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        NumericUpDownCCW7thOverCurrent.Name = "NumericUpDownCCW7thOverCurrent"
        NumericUpDownCCW7thUnderTime.DecimalPlaces = 1
        resources.ApplyResources(NumericUpDownCCW7thUnderTime, "NumericUpDownCCW7thUnderTime")
        NumericUpDownCCW7thUnderTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        NumericUpDownCCW7thUnderTime.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        NumericUpDownCCW7thUnderTime.Name = "NumericUpDownCCW7thUnderTime"
        NumericUpDownCCW7thOverTime.DecimalPlaces = 1
        resources.ApplyResources(NumericUpDownCCW7thOverTime, "NumericUpDownCCW7thOverTime")
        NumericUpDownCCW7thOverTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        NumericUpDownCCW7thOverTime.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        NumericUpDownCCW7thOverTime.Name = "NumericUpDownCCW7thOverTime"
        resources.ApplyResources(NumericUpDownCCW7thUnderAngle, "NumericUpDownCCW7thUnderAngle")
        NumericUpDownCCW7thUnderAngle.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        NumericUpDownCCW7thUnderAngle.Name = "NumericUpDownCCW7thUnderAngle"
        resources.ApplyResources(NumericUpDownCCW7thOverAngle, "NumericUpDownCCW7thOverAngle")
        NumericUpDownCCW7thOverAngle.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        NumericUpDownCCW7thOverAngle.Name = "NumericUpDownCCW7thOverAngle"
        resources.ApplyResources(LabelReNOKCondition7th, "LabelReNOKCondition7th")
        LabelReNOKCondition7th.Name = "LabelReNOKCondition7th"
        GroupBoxAccessInPC.BackColor = System.Drawing.SystemColors.Control
        GroupBoxAccessInPC.Controls.Add(Panel6)
        GroupBoxAccessInPC.Controls.Add(Label12)
        GroupBoxAccessInPC.Controls.Add(NumericUpDown4)
        GroupBoxAccessInPC.Controls.Add(Label13)
        GroupBoxAccessInPC.Controls.Add(Label17)
        GroupBoxAccessInPC.Controls.Add(LabelAccessPC)
        GroupBoxAccessInPC.Controls.Add(ButtonViewdata)
        GroupBoxAccessInPC.Controls.Add(ButtonSavesettings)
        GroupBoxAccessInPC.FlatStyle = System.Windows.Forms.FlatStyle.System
        resources.ApplyResources(GroupBoxAccessInPC, "GroupBoxAccessInPC")
        GroupBoxAccessInPC.Name = "GroupBoxAccessInPC"
        GroupBoxAccessInPC.TabStop = False
        Panel6.Controls.Add(RadioButton7)
        Panel6.Controls.Add(RadioButton8)
        resources.ApplyResources(Panel6, "Panel6")
        Panel6.Name = "Panel6"
        resources.ApplyResources(RadioButton7, "RadioButton7")
        RadioButton7.Checked = True
        RadioButton7.Name = "RadioButton7"
        RadioButton7.TabStop = True
        RadioButton7.UseVisualStyleBackColor = True
        resources.ApplyResources(RadioButton8, "RadioButton8")
        RadioButton8.Name = "RadioButton8"
        RadioButton8.UseVisualStyleBackColor = True
        resources.ApplyResources(Label12, "Label12")
        Label12.Name = "Label12"
        resources.ApplyResources(NumericUpDown4, "NumericUpDown4")
        NumericUpDown4.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        NumericUpDown4.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        NumericUpDown4.Name = "NumericUpDown4"
        resources.ApplyResources(Label13, "Label13")
        Label13.Name = "Label13"
        resources.ApplyResources(Label17, "Label17")
        Label17.Name = "Label17"
        resources.ApplyResources(LabelAccessPC, "LabelAccessPC")
        LabelAccessPC.Name = "LabelAccessPC"
        GroupBoxAccessToTool.BackColor = System.Drawing.SystemColors.Control
        GroupBoxAccessToTool.Controls.Add(Panel7)
        GroupBoxAccessToTool.Controls.Add(Label6)
        GroupBoxAccessToTool.Controls.Add(NumericUpDown3)
        GroupBoxAccessToTool.Controls.Add(Label7)
        GroupBoxAccessToTool.Controls.Add(Label10)
        GroupBoxAccessToTool.Controls.Add(ButtonRestrieve)
        GroupBoxAccessToTool.Controls.Add(ButtonWritesettings)
        GroupBoxAccessToTool.FlatStyle = System.Windows.Forms.FlatStyle.System
        resources.ApplyResources(GroupBoxAccessToTool, "GroupBoxAccessToTool")
        GroupBoxAccessToTool.Name = "GroupBoxAccessToTool"
        GroupBoxAccessToTool.TabStop = False
        Panel7.Controls.Add(RadioButton9)
        Panel7.Controls.Add(RadioButton10)
        resources.ApplyResources(Panel7, "Panel7")
        Panel7.Name = "Panel7"
        resources.ApplyResources(RadioButton9, "RadioButton9")
        RadioButton9.Checked = True
        RadioButton9.Name = "RadioButton9"
        RadioButton9.TabStop = True
        RadioButton9.UseVisualStyleBackColor = True
        resources.ApplyResources(RadioButton10, "RadioButton10")
        RadioButton10.Name = "RadioButton10"
        RadioButton10.UseVisualStyleBackColor = True
        resources.ApplyResources(Label6, "Label6")
        Label6.Name = "Label6"
        resources.ApplyResources(NumericUpDown3, "NumericUpDown3")
        NumericUpDown3.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        NumericUpDown3.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        NumericUpDown3.Name = "NumericUpDown3"
        resources.ApplyResources(Label7, "Label7")
        Label7.Name = "Label7"
        resources.ApplyResources(Label10, "Label10")
        Label10.Name = "Label10"
        resources.ApplyResources(LabelAccessTool, "LabelAccessTool")
        LabelAccessTool.Name = "LabelAccessTool"
        GroupBoxFactoryInit.BackColor = System.Drawing.SystemColors.Control
        GroupBoxFactoryInit.Controls.Add(Panel8)
        GroupBoxFactoryInit.Controls.Add(ButtonIniatialize)
        GroupBoxFactoryInit.Controls.Add(Label43)
        GroupBoxFactoryInit.Controls.Add(NumericUpDown12)
        GroupBoxFactoryInit.Controls.Add(Label44)
        GroupBoxFactoryInit.Controls.Add(Label45)
        GroupBoxFactoryInit.FlatStyle = System.Windows.Forms.FlatStyle.System
        resources.ApplyResources(GroupBoxFactoryInit, "GroupBoxFactoryInit")
        GroupBoxFactoryInit.Name = "GroupBoxFactoryInit"
        GroupBoxFactoryInit.TabStop = False
        Panel8.Controls.Add(RadioButton15)
        Panel8.Controls.Add(RadioButton18)
        resources.ApplyResources(Panel8, "Panel8")
        Panel8.Name = "Panel8"
        resources.ApplyResources(RadioButton15, "RadioButton15")
        RadioButton15.Checked = True
        RadioButton15.Name = "RadioButton15"
        RadioButton15.TabStop = True
        RadioButton15.UseVisualStyleBackColor = True
        resources.ApplyResources(RadioButton18, "RadioButton18")
        RadioButton18.Name = "RadioButton18"
        RadioButton18.UseVisualStyleBackColor = True
        resources.ApplyResources(Label43, "Label43")
        Label43.Name = "Label43"
        resources.ApplyResources(NumericUpDown12, "NumericUpDown12")
        NumericUpDown12.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        NumericUpDown12.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        NumericUpDown12.Name = "NumericUpDown12"
        resources.ApplyResources(Label44, "Label44")
        Label44.Name = "Label44"
        resources.ApplyResources(Label45, "Label45")
        Label45.Name = "Label45"
        resources.ApplyResources(LabelFactory, "LabelFactory")
        LabelFactory.Name = "LabelFactory"
        GroupBoxMaintenance.BackColor = System.Drawing.SystemColors.Control
        GroupBoxMaintenance.Controls.Add(Panel9)
        GroupBoxMaintenance.Controls.Add(Label37)
        GroupBoxMaintenance.Controls.Add(NumericUpDown11)
        GroupBoxMaintenance.Controls.Add(Label40)
        GroupBoxMaintenance.Controls.Add(Label41)
        GroupBoxMaintenance.Controls.Add(ButtonMaintenance)
        GroupBoxMaintenance.FlatStyle = System.Windows.Forms.FlatStyle.System
        resources.ApplyResources(GroupBoxMaintenance, "GroupBoxMaintenance")
        GroupBoxMaintenance.Name = "GroupBoxMaintenance"
        GroupBoxMaintenance.TabStop = False
        Panel9.Controls.Add(RadioButton11)
        Panel9.Controls.Add(RadioButton14)
        resources.ApplyResources(Panel9, "Panel9")
        Panel9.Name = "Panel9"
        resources.ApplyResources(RadioButton11, "RadioButton11")
        RadioButton11.Checked = True
        RadioButton11.Name = "RadioButton11"
        RadioButton11.TabStop = True
        RadioButton11.UseVisualStyleBackColor = True
        resources.ApplyResources(RadioButton14, "RadioButton14")
        RadioButton14.Name = "RadioButton14"
        RadioButton14.UseVisualStyleBackColor = True
        resources.ApplyResources(Label37, "Label37")
        Label37.Name = "Label37"
        resources.ApplyResources(NumericUpDown11, "NumericUpDown11")
        NumericUpDown11.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        NumericUpDown11.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        NumericUpDown11.Name = "NumericUpDown11"
        resources.ApplyResources(Label40, "Label40")
        Label40.Name = "Label40"
        resources.ApplyResources(Label41, "Label41")
        Label41.Name = "Label41"
        resources.ApplyResources(LabelMaintenance, "LabelMaintenance")
        LabelMaintenance.Name = "LabelMaintenance"
        GroupBoxSettingGraph.BackColor = System.Drawing.SystemColors.Control
        GroupBoxSettingGraph.Controls.Add(Panel10)
        GroupBoxSettingGraph.Controls.Add(ButtonSettingGraph)
        GroupBoxSettingGraph.Controls.Add(Label20)
        GroupBoxSettingGraph.Controls.Add(NumericUpDown9)
        GroupBoxSettingGraph.Controls.Add(Label21)
        GroupBoxSettingGraph.Controls.Add(Label22)
        GroupBoxSettingGraph.FlatStyle = System.Windows.Forms.FlatStyle.System
        resources.ApplyResources(GroupBoxSettingGraph, "GroupBoxSettingGraph")
        GroupBoxSettingGraph.Name = "GroupBoxSettingGraph"
        GroupBoxSettingGraph.TabStop = False
        Panel10.Controls.Add(RadioButton1)
        Panel10.Controls.Add(RadioButton2)
        resources.ApplyResources(Panel10, "Panel10")
        Panel10.Name = "Panel10"
        resources.ApplyResources(RadioButton1, "RadioButton1")
        RadioButton1.Checked = True
        RadioButton1.Name = "RadioButton1"
        RadioButton1.TabStop = True
        RadioButton1.UseVisualStyleBackColor = True
        resources.ApplyResources(RadioButton2, "RadioButton2")
        RadioButton2.Name = "RadioButton2"
        RadioButton2.UseVisualStyleBackColor = True
        ButtonSettingGraph.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(ButtonSettingGraph, "ButtonSettingGraph")
        ButtonSettingGraph.Name = "ButtonSettingGraph"
        ButtonSettingGraph.UseVisualStyleBackColor = True
        resources.ApplyResources(Label20, "Label20")
        Label20.Name = "Label20"
        resources.ApplyResources(NumericUpDown9, "NumericUpDown9")
        NumericUpDown9.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        NumericUpDown9.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        NumericUpDown9.Name = "NumericUpDown9"
        resources.ApplyResources(Label21, "Label21")
        Label21.Name = "Label21"
        resources.ApplyResources(Label22, "Label22")
        Label22.Name = "Label22"
        resources.ApplyResources(LabelSettingGraph, "LabelSettingGraph")
        LabelSettingGraph.Name = "LabelSettingGraph"
        resources.ApplyResources(PictureBoxIcon, "PictureBoxIcon")
        PictureBoxIcon.InitialImage = My.Resources.Resources.screw_64x64
        PictureBoxIcon.Name = "PictureBoxIcon"
        PictureBoxIcon.TabStop = False
        resources.ApplyResources(Label2, "Label2")
        Label2.Name = "Label2"
        resources.ApplyResources(Label1, "Label1")
        Label1.Name = "Label1"
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Controls.Add(Me.LabelSettingGraph)
        Me.Controls.Add(Me.LabelMaintenance)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBoxSettingGraph)
        Me.Controls.Add(Me.PictureBoxIcon)
        Me.Controls.Add(Me.LabelAccessTool)
        Me.Controls.Add(Me.GroupBoxMaintenance)
        Me.Controls.Add(Me.LabelFactory)
        Me.Controls.Add(Me.GroupBoxFactoryInit)
        Me.Controls.Add(Me.GroupBoxRetrigger)
        Me.Controls.Add(Me.GroupBoxAccessToTool)
        Me.Controls.Add(Me.GroupBoxAccessInPC)
        Me.Controls.Add(Me.RichTextBoxLog)
        Me.Controls.Add(Me.TabControlCW)
        Me.Controls.Add(Me.PictureBoxLogo)
        Me.Controls.Add(Me.GroupBoxGear)
        Me.Controls.Add(Me.GroupBoxModel)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.GroupBoxCommon)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "RalsanexForm"
        Me.GroupBoxModel.ResumeLayout(False)
        Me.GroupBoxModel.PerformLayout()
        CType(Me.NumericUpDownRetriggerDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxGear.ResumeLayout(False)
        Me.GroupBoxGear.PerformLayout()
        CType(Me.NumericUpDownGearRationUser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxRetrigger.ResumeLayout(False)
        Me.GroupBoxRetrigger.PerformLayout()
        CType(Me.NumericUpDownRetriggerDelayNOK, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxCommon.ResumeLayout(False)
        Me.GroupBoxCommon.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1stCWPhaseNOK.ResumeLayout(False)
        Me.GroupBox1stCWPhaseNOK.PerformLayout()
        CType(Me.NumericUpDownCW1stUnderCurrent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCW1stOverCurrent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCW1stUnderTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCW1stOverTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCW1stUnderAngle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCW1stOverAngle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1stCWPhaseParameter.ResumeLayout(False)
        Me.GroupBox1stCWPhaseParameter.PerformLayout()
        CType(Me.NumericUpDownCW1stSlowstart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCW1stMaskTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCW1stSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCW1stCondition, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlCW.ResumeLayout(False)
        Me.TabPageForward.ResumeLayout(False)
        Me.TabControlCWPhase.ResumeLayout(False)
        Me.CW1stPhase.ResumeLayout(False)
        Me.GroupBox1stCWNextPhase.ResumeLayout(False)
        Me.GroupBox1stCWNextPhase.PerformLayout()
        CType(Me.NumericUpDownCW1stWaitCondition, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1stCWPhaseOK.ResumeLayout(False)
        Me.GroupBox1stCWPhaseOK.PerformLayout()
        CType(Me.NumericUpDownCW1stCondition2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CW2ndPhase.ResumeLayout(False)
        Me.GroupBox2ndCWNextPhase.ResumeLayout(False)
        Me.GroupBox2ndCWNextPhase.PerformLayout()
        CType(Me.NumericUpDownCW2ndWaitCondition, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2ndCWPhaseOK.ResumeLayout(False)
        Me.GroupBox2ndCWPhaseOK.PerformLayout()
        CType(Me.NumericUpDownCW2ndCondition2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCW2ndCondition, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2ndCWPhaseParameter.ResumeLayout(False)
        Me.GroupBox2ndCWPhaseParameter.PerformLayout()
        CType(Me.NumericUpDownCW2ndSlowstart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCW2ndMaskTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCW2ndSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2ndCWPhaseNOK.ResumeLayout(False)
        Me.GroupBox2ndCWPhaseNOK.PerformLayout()
        CType(Me.NumericUpDownCW2ndUnderCurrent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCW2ndOverCurrent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCW2ndUnderTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCW2ndOverTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCW2ndUnderAngle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCW2ndOverAngle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CW3rdPhase.ResumeLayout(False)
        Me.GroupBox3rdCWNextPhase.ResumeLayout(False)
        Me.GroupBox3rdCWNextPhase.PerformLayout()
        CType(Me.NumericUpDownCW3rdWaitCondition, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3rdCWPhaseOK.ResumeLayout(False)
        Me.GroupBox3rdCWPhaseOK.PerformLayout()
        CType(Me.NumericUpDownCW3rdCondition2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCW3rdCondition, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3rdCWPhaseParameter.ResumeLayout(False)
        Me.GroupBox3rdCWPhaseParameter.PerformLayout()
        CType(Me.NumericUpDownCW3rdSlowstart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCW3rdMaskTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCW3rdSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3rdCWPhaseNOK.ResumeLayout(False)
        Me.GroupBox3rdCWPhaseNOK.PerformLayout()
        CType(Me.NumericUpDownCW3rdUnderCurrent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCW3rdOverCurrent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCW3rdUnderTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCW3rdOverTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCW3rdUnderAngle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCW3rdOverAngle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CW4thPhase.ResumeLayout(False)
        Me.GroupBox4thCWNextPhase.ResumeLayout(False)
        Me.GroupBox4thCWNextPhase.PerformLayout()
        CType(Me.NumericUpDownCW4thWaitCondition, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4thCWPhaseOK.ResumeLayout(False)
        Me.GroupBox4thCWPhaseOK.PerformLayout()
        CType(Me.NumericUpDownCW4thCondition2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCW4thCondition, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4thCWPhaseParameter.ResumeLayout(False)
        Me.GroupBox4thCWPhaseParameter.PerformLayout()
        CType(Me.NumericUpDownCW4thSlowstart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCW4thMaskTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCW4thSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4thCWPhaseNOK.ResumeLayout(False)
        Me.GroupBox4thCWPhaseNOK.PerformLayout()
        CType(Me.NumericUpDownCW4thUnderCurrent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCW4thOverCurrent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCW4thUnderTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCW4thOverTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCW4thUnderAngle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCW4thOverAngle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CW5thPhase.ResumeLayout(False)
        Me.GroupBox5thCWNextPhase.ResumeLayout(False)
        Me.GroupBox5thCWNextPhase.PerformLayout()
        CType(Me.NumericUpDownCW5thWaitCondition, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5thCWPhaseOK.ResumeLayout(False)
        Me.GroupBox5thCWPhaseOK.PerformLayout()
        CType(Me.NumericUpDownCW5thCondition2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCW5thCondition, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5thCWPhaseParameter.ResumeLayout(False)
        Me.GroupBox5thCWPhaseParameter.PerformLayout()
        CType(Me.NumericUpDownCW5thSlowstart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCW5thMaskTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCW5thSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5thCWPhaseNOK.ResumeLayout(False)
        Me.GroupBox5thCWPhaseNOK.PerformLayout()
        CType(Me.NumericUpDownCW5thUnderCurrent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCW5thOverCurrent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCW5thUnderTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCW5thOverTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCW5thUnderAngle, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
