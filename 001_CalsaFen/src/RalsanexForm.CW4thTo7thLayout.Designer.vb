Partial Class RalsanexForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RalsanexForm))
        Me.NumericUpDownCW4thMaskTime.Name = "NumericUpDownCW4thMaskTime"
        resources.ApplyResources(Me.LabelCW4thMaskTime, "LabelCW4thMaskTime")
        Me.LabelCW4thMaskTime.Name = "LabelCW4thMaskTime"
        resources.ApplyResources(Me.LabelFwParameter4th, "LabelFwParameter4th")
        Me.LabelFwParameter4th.Name = "LabelFwParameter4th"
        resources.ApplyResources(Me.LabelCW4thRadical, "LabelCW4thRadical")
        Me.LabelCW4thRadical.Name = "LabelCW4thRadical"
        resources.ApplyResources(Me.NumericUpDownCW4thSpeed, "NumericUpDownCW4thSpeed")
        Me.NumericUpDownCW4thSpeed.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW4thSpeed.Name = "NumericUpDownCW4thSpeed"
        resources.ApplyResources(Me.LabelCW4thSpeed, "LabelCW4thSpeed")
        Me.LabelCW4thSpeed.Name = "LabelCW4thSpeed"
        Me.GroupBox4thCWPhaseNOK.Controls.Add(Me.LabelCW4thNOKCondition)
        Me.GroupBox4thCWPhaseNOK.Controls.Add(Me.NumericUpDownCW4thUnderCurrent)
        Me.GroupBox4thCWPhaseNOK.Controls.Add(Me.CheckBoxCW4thUnderCurrent)
        Me.GroupBox4thCWPhaseNOK.Controls.Add(Me.CheckBoxCW4thOverCurrent)
        Me.GroupBox4thCWPhaseNOK.Controls.Add(Me.CheckBoxCW4thUnderTime)
        Me.GroupBox4thCWPhaseNOK.Controls.Add(Me.CheckBoxCW4thOverTime)
        Me.GroupBox4thCWPhaseNOK.Controls.Add(Me.CheckBoxCW4thUnderAngle)
        Me.GroupBox4thCWPhaseNOK.Controls.Add(Me.CheckBoxCW4thOverAngle)
        Me.GroupBox4thCWPhaseNOK.Controls.Add(Me.CheckBoxCW4thClutch)
        Me.GroupBox4thCWPhaseNOK.Controls.Add(Me.NumericUpDownCW4thOverCurrent)
        Me.GroupBox4thCWPhaseNOK.Controls.Add(Me.NumericUpDownCW4thUnderTime)
        Me.GroupBox4thCWPhaseNOK.Controls.Add(Me.NumericUpDownCW4thOverTime)
        Me.GroupBox4thCWPhaseNOK.Controls.Add(Me.NumericUpDownCW4thUnderAngle)
        Me.GroupBox4thCWPhaseNOK.Controls.Add(Me.NumericUpDownCW4thOverAngle)
        Me.GroupBox4thCWPhaseNOK.Controls.Add(Me.LabelFwNOKCondition4th)
        resources.ApplyResources(Me.GroupBox4thCWPhaseNOK, "GroupBox4thCWPhaseNOK")
        Me.GroupBox4thCWPhaseNOK.Name = "GroupBox4thCWPhaseNOK"
        Me.GroupBox4thCWPhaseNOK.TabStop = False
        resources.ApplyResources(Me.LabelCW4thNOKCondition, "LabelCW4thNOKCondition")
        Me.LabelCW4thNOKCondition.Name = "LabelCW4thNOKCondition"
        resources.ApplyResources(Me.NumericUpDownCW4thUnderCurrent, "NumericUpDownCW4thUnderCurrent")
        Me.NumericUpDownCW4thUnderCurrent.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW4thUnderCurrent.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW4thUnderCurrent.Name = "NumericUpDownCW4thUnderCurrent"
        resources.ApplyResources(Me.CheckBoxCW4thUnderCurrent, "CheckBoxCW4thUnderCurrent")
        Me.CheckBoxCW4thUnderCurrent.Name = "CheckBoxCW4thUnderCurrent"
        Me.CheckBoxCW4thUnderCurrent.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBoxCW4thOverCurrent, "CheckBoxCW4thOverCurrent")
        Me.CheckBoxCW4thOverCurrent.Name = "CheckBoxCW4thOverCurrent"
        Me.CheckBoxCW4thOverCurrent.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBoxCW4thUnderTime, "CheckBoxCW4thUnderTime")
        Me.CheckBoxCW4thUnderTime.Name = "CheckBoxCW4thUnderTime"
        Me.CheckBoxCW4thUnderTime.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBoxCW4thOverTime, "CheckBoxCW4thOverTime")
        Me.CheckBoxCW4thOverTime.Name = "CheckBoxCW4thOverTime"
        Me.CheckBoxCW4thOverTime.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBoxCW4thUnderAngle, "CheckBoxCW4thUnderAngle")
        Me.CheckBoxCW4thUnderAngle.Name = "CheckBoxCW4thUnderAngle"
        Me.CheckBoxCW4thUnderAngle.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBoxCW4thOverAngle, "CheckBoxCW4thOverAngle")
        Me.CheckBoxCW4thOverAngle.Name = "CheckBoxCW4thOverAngle"
        Me.CheckBoxCW4thOverAngle.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBoxCW4thClutch, "CheckBoxCW4thClutch")
        Me.CheckBoxCW4thClutch.Name = "CheckBoxCW4thClutch"
        Me.CheckBoxCW4thClutch.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.NumericUpDownCW4thOverCurrent, "NumericUpDownCW4thOverCurrent")
        Me.NumericUpDownCW4thOverCurrent.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW4thOverCurrent.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW4thOverCurrent.Name = "NumericUpDownCW4thOverCurrent"
        Me.NumericUpDownCW4thUnderTime.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownCW4thUnderTime, "NumericUpDownCW4thUnderTime")
        Me.NumericUpDownCW4thUnderTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW4thUnderTime.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW4thUnderTime.Name = "NumericUpDownCW4thUnderTime"
        Me.NumericUpDownCW4thOverTime.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownCW4thOverTime, "NumericUpDownCW4thOverTime")
        Me.NumericUpDownCW4thOverTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW4thOverTime.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW4thOverTime.Name = "NumericUpDownCW4thOverTime"
        resources.ApplyResources(Me.NumericUpDownCW4thUnderAngle, "NumericUpDownCW4thUnderAngle")
        Me.NumericUpDownCW4thUnderAngle.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW4thUnderAngle.Name = "NumericUpDownCW4thUnderAngle"
        resources.ApplyResources(Me.NumericUpDownCW4thOverAngle, "NumericUpDownCW4thOverAngle")
        Me.NumericUpDownCW4thOverAngle.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW4thOverAngle.Name = "NumericUpDownCW4thOverAngle"
        resources.ApplyResources(Me.LabelFwNOKCondition4th, "LabelFwNOKCondition4th")
        Me.LabelFwNOKCondition4th.Name = "LabelFwNOKCondition4th"
        Me.CW5thPhase.Controls.Add(Me.GroupBox5thCWNextPhase)
        Me.CW5thPhase.Controls.Add(Me.GroupBox5thCWPhaseOK)
        Me.CW5thPhase.Controls.Add(Me.GroupBox5thCWPhaseParameter)
        Me.CW5thPhase.Controls.Add(Me.GroupBox5thCWPhaseNOK)
        resources.ApplyResources(Me.CW5thPhase, "CW5thPhase")
        Me.CW5thPhase.Name = "CW5thPhase"
        Me.GroupBox5thCWNextPhase.Controls.Add(Me.ComboBoxCW5thPhaseBrake)
        Me.GroupBox5thCWNextPhase.Controls.Add(Me.LabelCW5thPhaseBrake)
        Me.GroupBox5thCWNextPhase.Controls.Add(Me.ComboBoxCW5thWaitCondition)
        Me.GroupBox5thCWNextPhase.Controls.Add(Me.LabelFwNextPhase5th)
        Me.GroupBox5thCWNextPhase.Controls.Add(Me.NumericUpDownCW5thWaitCondition)
        Me.GroupBox5thCWNextPhase.Controls.Add(Me.CheckBoxCW5thLastPhase)
        Me.GroupBox5thCWNextPhase.Controls.Add(Me.LabelCW5thWaitConditionUnit)
        Me.GroupBox5thCWNextPhase.Controls.Add(Me.LabelCW5thLastPhase)
        Me.GroupBox5thCWNextPhase.Controls.Add(Me.ComboBoxCW5thOKIndicate)
        Me.GroupBox5thCWNextPhase.Controls.Add(Me.LabelCW5thWaitCondition)
        Me.GroupBox5thCWNextPhase.Controls.Add(Me.LabelCW5thIndicate)
        resources.ApplyResources(Me.GroupBox5thCWNextPhase, "GroupBox5thCWNextPhase")
        Me.GroupBox5thCWNextPhase.Name = "GroupBox5thCWNextPhase"
        Me.GroupBox5thCWNextPhase.TabStop = False
        resources.ApplyResources(Me.ComboBoxCW5thPhaseBrake, "ComboBoxCW5thPhaseBrake")
        Me.ComboBoxCW5thPhaseBrake.FormattingEnabled = True
        Me.ComboBoxCW5thPhaseBrake.Name = "ComboBoxCW5thPhaseBrake"
        resources.ApplyResources(Me.LabelCW5thPhaseBrake, "LabelCW5thPhaseBrake")
        Me.LabelCW5thPhaseBrake.Name = "LabelCW5thPhaseBrake"
        resources.ApplyResources(Me.ComboBoxCW5thWaitCondition, "ComboBoxCW5thWaitCondition")
        Me.ComboBoxCW5thWaitCondition.FormattingEnabled = True
        Me.ComboBoxCW5thWaitCondition.Name = "ComboBoxCW5thWaitCondition"
        resources.ApplyResources(Me.LabelFwNextPhase5th, "LabelFwNextPhase5th")
        Me.LabelFwNextPhase5th.Name = "LabelFwNextPhase5th"
        Me.NumericUpDownCW5thWaitCondition.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownCW5thWaitCondition, "NumericUpDownCW5thWaitCondition")
        Me.NumericUpDownCW5thWaitCondition.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW5thWaitCondition.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW5thWaitCondition.Name = "NumericUpDownCW5thWaitCondition"
        resources.ApplyResources(Me.CheckBoxCW5thLastPhase, "CheckBoxCW5thLastPhase")
        Me.CheckBoxCW5thLastPhase.Name = "CheckBoxCW5thLastPhase"
        Me.CheckBoxCW5thLastPhase.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.LabelCW5thWaitConditionUnit, "LabelCW5thWaitConditionUnit")
        Me.LabelCW5thWaitConditionUnit.Name = "LabelCW5thWaitConditionUnit"
        resources.ApplyResources(Me.LabelCW5thLastPhase, "LabelCW5thLastPhase")
        Me.LabelCW5thLastPhase.Name = "LabelCW5thLastPhase"
        resources.ApplyResources(Me.ComboBoxCW5thOKIndicate, "ComboBoxCW5thOKIndicate")
        Me.ComboBoxCW5thOKIndicate.FormattingEnabled = True
        Me.ComboBoxCW5thOKIndicate.Name = "ComboBoxCW5thOKIndicate"
        resources.ApplyResources(Me.LabelCW5thWaitCondition, "LabelCW5thWaitCondition")
        Me.LabelCW5thWaitCondition.Name = "LabelCW5thWaitCondition"
        resources.ApplyResources(Me.LabelCW5thIndicate, "LabelCW5thIndicate")
        Me.LabelCW5thIndicate.Name = "LabelCW5thIndicate"
        Me.GroupBox5thCWPhaseOK.Controls.Add(Me.NumericUpDownCW5thCondition2)
        Me.GroupBox5thCWPhaseOK.Controls.Add(Me.LabelCW5thConditionUnit2)
        Me.GroupBox5thCWPhaseOK.Controls.Add(Me.CheckBoxCW5thJudgement)
        Me.GroupBox5thCWPhaseOK.Controls.Add(Me.LabelFwOKCondition5th)
        Me.GroupBox5thCWPhaseOK.Controls.Add(Me.LabelCW5thJudgement)
        Me.GroupBox5thCWPhaseOK.Controls.Add(Me.ComboBoxCW5thCondition)
        Me.GroupBox5thCWPhaseOK.Controls.Add(Me.LabelCW5thCondition)
        Me.GroupBox5thCWPhaseOK.Controls.Add(Me.NumericUpDownCW5thCondition)
        Me.GroupBox5thCWPhaseOK.Controls.Add(Me.LabelCW5thConditionUnit)
        resources.ApplyResources(Me.GroupBox5thCWPhaseOK, "GroupBox5thCWPhaseOK")
        Me.GroupBox5thCWPhaseOK.Name = "GroupBox5thCWPhaseOK"
        Me.GroupBox5thCWPhaseOK.TabStop = False
        resources.ApplyResources(Me.NumericUpDownCW5thCondition2, "NumericUpDownCW5thCondition2")
        Me.NumericUpDownCW5thCondition2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW5thCondition2.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW5thCondition2.Name = "NumericUpDownCW5thCondition2"
        resources.ApplyResources(Me.LabelCW5thConditionUnit2, "LabelCW5thConditionUnit2")
        Me.LabelCW5thConditionUnit2.Name = "LabelCW5thConditionUnit2"
        resources.ApplyResources(Me.CheckBoxCW5thJudgement, "CheckBoxCW5thJudgement")
        Me.CheckBoxCW5thJudgement.Name = "CheckBoxCW5thJudgement"
        Me.CheckBoxCW5thJudgement.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.LabelFwOKCondition5th, "LabelFwOKCondition5th")
        Me.LabelFwOKCondition5th.Name = "LabelFwOKCondition5th"
        resources.ApplyResources(Me.LabelCW5thJudgement, "LabelCW5thJudgement")
        Me.LabelCW5thJudgement.Name = "LabelCW5thJudgement"
        resources.ApplyResources(Me.ComboBoxCW5thCondition, "ComboBoxCW5thCondition")
        Me.ComboBoxCW5thCondition.FormattingEnabled = True
        Me.ComboBoxCW5thCondition.Name = "ComboBoxCW5thCondition"
        resources.ApplyResources(Me.LabelCW5thCondition, "LabelCW5thCondition")
        Me.LabelCW5thCondition.Name = "LabelCW5thCondition"
        resources.ApplyResources(Me.NumericUpDownCW5thCondition, "NumericUpDownCW5thCondition")
        Me.NumericUpDownCW5thCondition.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW5thCondition.Name = "NumericUpDownCW5thCondition"
        resources.ApplyResources(Me.LabelCW5thConditionUnit, "LabelCW5thConditionUnit")
        Me.LabelCW5thConditionUnit.Name = "LabelCW5thConditionUnit"
        Me.GroupBox5thCWPhaseParameter.Controls.Add(Me.NumericUpDownCW5thSlowstart)
        Me.GroupBox5thCWPhaseParameter.Controls.Add(Me.ComboBoxCW5thDirection)
        Me.GroupBox5thCWPhaseParameter.Controls.Add(Me.NumericUpDownCW5thMaskTime)
        Me.GroupBox5thCWPhaseParameter.Controls.Add(Me.LabelCW5thSlowstart)
        Me.GroupBox5thCWPhaseParameter.Controls.Add(Me.LabelCW5thMaskTime)
        Me.GroupBox5thCWPhaseParameter.Controls.Add(Me.LabelCW5thDirection)
        Me.GroupBox5thCWPhaseParameter.Controls.Add(Me.LabelFwParameter5th)
        Me.GroupBox5thCWPhaseParameter.Controls.Add(Me.NumericUpDownCW5thSpeed)
        Me.GroupBox5thCWPhaseParameter.Controls.Add(Me.LabelCW5thRadical)
        Me.GroupBox5thCWPhaseParameter.Controls.Add(Me.LabelCW5thSpeed)
        resources.ApplyResources(Me.GroupBox5thCWPhaseParameter, "GroupBox5thCWPhaseParameter")
        Me.GroupBox5thCWPhaseParameter.Name = "GroupBox5thCWPhaseParameter"
        Me.GroupBox5thCWPhaseParameter.TabStop = False
        Me.NumericUpDownCW5thSlowstart.DecimalPlaces = 2
        resources.ApplyResources(Me.NumericUpDownCW5thSlowstart, "NumericUpDownCW5thSlowstart")
        Me.NumericUpDownCW5thSlowstart.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW5thSlowstart.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW5thSlowstart.Name = "NumericUpDownCW5thSlowstart"
        resources.ApplyResources(Me.ComboBoxCW5thDirection, "ComboBoxCW5thDirection")
        Me.ComboBoxCW5thDirection.FormattingEnabled = True
        Me.ComboBoxCW5thDirection.Name = "ComboBoxCW5thDirection"
        Me.NumericUpDownCW5thMaskTime.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownCW5thMaskTime, "NumericUpDownCW5thMaskTime")
        Me.NumericUpDownCW5thMaskTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW5thMaskTime.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW5thMaskTime.Name = "NumericUpDownCW5thMaskTime"
        resources.ApplyResources(Me.LabelCW5thSlowstart, "LabelCW5thSlowstart")
        Me.LabelCW5thSlowstart.Name = "LabelCW5thSlowstart"
        resources.ApplyResources(Me.LabelCW5thMaskTime, "LabelCW5thMaskTime")
        Me.LabelCW5thMaskTime.Name = "LabelCW5thMaskTime"
        resources.ApplyResources(Me.LabelCW5thDirection, "LabelCW5thDirection")
        Me.LabelCW5thDirection.Name = "LabelCW5thDirection"
        resources.ApplyResources(Me.LabelFwParameter5th, "LabelFwParameter5th")
        Me.LabelFwParameter5th.Name = "LabelFwParameter5th"
        resources.ApplyResources(Me.NumericUpDownCW5thSpeed, "NumericUpDownCW5thSpeed")
        Me.NumericUpDownCW5thSpeed.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW5thSpeed.Name = "NumericUpDownCW5thSpeed"
        resources.ApplyResources(Me.LabelCW5thRadical, "LabelCW5thRadical")
        Me.LabelCW5thRadical.Name = "LabelCW5thRadical"
        resources.ApplyResources(Me.LabelCW5thSpeed, "LabelCW5thSpeed")
        Me.LabelCW5thSpeed.Name = "LabelCW5thSpeed"
        Me.GroupBox5thCWPhaseNOK.Controls.Add(Me.LabelCW5thNOKCondition)
        Me.GroupBox5thCWPhaseNOK.Controls.Add(Me.NumericUpDownCW5thUnderCurrent)
        Me.GroupBox5thCWPhaseNOK.Controls.Add(Me.CheckBoxCW5thUnderCurrent)
        Me.GroupBox5thCWPhaseNOK.Controls.Add(Me.CheckBoxCW5thOverCurrent)
        Me.GroupBox5thCWPhaseNOK.Controls.Add(Me.CheckBoxCW5thUnderTime)
        Me.GroupBox5thCWPhaseNOK.Controls.Add(Me.CheckBoxCW5thOverTime)
        Me.GroupBox5thCWPhaseNOK.Controls.Add(Me.CheckBoxCW5thUnderAngle)
        Me.GroupBox5thCWPhaseNOK.Controls.Add(Me.CheckBoxCW5thOverAngle)
        Me.GroupBox5thCWPhaseNOK.Controls.Add(Me.CheckBoxCW5thClutch)
        Me.GroupBox5thCWPhaseNOK.Controls.Add(Me.NumericUpDownCW5thOverCurrent)
        Me.GroupBox5thCWPhaseNOK.Controls.Add(Me.NumericUpDownCW5thUnderTime)
        Me.GroupBox5thCWPhaseNOK.Controls.Add(Me.NumericUpDownCW5thOverTime)
        Me.GroupBox5thCWPhaseNOK.Controls.Add(Me.NumericUpDownCW5thUnderAngle)
        Me.GroupBox5thCWPhaseNOK.Controls.Add(Me.NumericUpDownCW5thOverAngle)
        Me.GroupBox5thCWPhaseNOK.Controls.Add(Me.LabelFwNOKCondition5th)
        resources.ApplyResources(Me.GroupBox5thCWPhaseNOK, "GroupBox5thCWPhaseNOK")
        Me.GroupBox5thCWPhaseNOK.Name = "GroupBox5thCWPhaseNOK"
        Me.GroupBox5thCWPhaseNOK.TabStop = False
        resources.ApplyResources(Me.LabelCW5thNOKCondition, "LabelCW5thNOKCondition")
        Me.LabelCW5thNOKCondition.Name = "LabelCW5thNOKCondition"
        resources.ApplyResources(Me.NumericUpDownCW5thUnderCurrent, "NumericUpDownCW5thUnderCurrent")
        Me.NumericUpDownCW5thUnderCurrent.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW5thUnderCurrent.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW5thUnderCurrent.Name = "NumericUpDownCW5thUnderCurrent"
        resources.ApplyResources(Me.CheckBoxCW5thUnderCurrent, "CheckBoxCW5thUnderCurrent")
        Me.CheckBoxCW5thUnderCurrent.Name = "CheckBoxCW5thUnderCurrent"
        Me.CheckBoxCW5thUnderCurrent.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBoxCW5thOverCurrent, "CheckBoxCW5thOverCurrent")
        Me.CheckBoxCW5thOverCurrent.Name = "CheckBoxCW5thOverCurrent"
        Me.CheckBoxCW5thOverCurrent.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBoxCW5thUnderTime, "CheckBoxCW5thUnderTime")
        Me.CheckBoxCW5thUnderTime.Name = "CheckBoxCW5thUnderTime"
        Me.CheckBoxCW5thUnderTime.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBoxCW5thOverTime, "CheckBoxCW5thOverTime")
        Me.CheckBoxCW5thOverTime.Name = "CheckBoxCW5thOverTime"
        Me.CheckBoxCW5thOverTime.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBoxCW5thUnderAngle, "CheckBoxCW5thUnderAngle")
        Me.CheckBoxCW5thUnderAngle.Name = "CheckBoxCW5thUnderAngle"
        Me.CheckBoxCW5thUnderAngle.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBoxCW5thOverAngle, "CheckBoxCW5thOverAngle")
        Me.CheckBoxCW5thOverAngle.Name = "CheckBoxCW5thOverAngle"
        Me.CheckBoxCW5thOverAngle.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBoxCW5thClutch, "CheckBoxCW5thClutch")
        Me.CheckBoxCW5thClutch.Name = "CheckBoxCW5thClutch"
        Me.CheckBoxCW5thClutch.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.NumericUpDownCW5thOverCurrent, "NumericUpDownCW5thOverCurrent")
        Me.NumericUpDownCW5thOverCurrent.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW5thOverCurrent.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW5thOverCurrent.Name = "NumericUpDownCW5thOverCurrent"
        Me.NumericUpDownCW5thUnderTime.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownCW5thUnderTime, "NumericUpDownCW5thUnderTime")
        Me.NumericUpDownCW5thUnderTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW5thUnderTime.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW5thUnderTime.Name = "NumericUpDownCW5thUnderTime"
        Me.NumericUpDownCW5thOverTime.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownCW5thOverTime, "NumericUpDownCW5thOverTime")
        Me.NumericUpDownCW5thOverTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW5thOverTime.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW5thOverTime.Name = "NumericUpDownCW5thOverTime"
        resources.ApplyResources(Me.NumericUpDownCW5thUnderAngle, "NumericUpDownCW5thUnderAngle")
        Me.NumericUpDownCW5thUnderAngle.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW5thUnderAngle.Name = "NumericUpDownCW5thUnderAngle"
        resources.ApplyResources(Me.NumericUpDownCW5thOverAngle, "NumericUpDownCW5thOverAngle")
        Me.NumericUpDownCW5thOverAngle.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW5thOverAngle.Name = "NumericUpDownCW5thOverAngle"
        resources.ApplyResources(Me.LabelFwNOKCondition5th, "LabelFwNOKCondition5th")
        Me.LabelFwNOKCondition5th.Name = "LabelFwNOKCondition5th"
        Me.CW6thPhase.Controls.Add(Me.GroupBox6thCWNextPhase)
        Me.CW6thPhase.Controls.Add(Me.GroupBox6thCWPhaseOK)
        Me.CW6thPhase.Controls.Add(Me.GroupBox6thCWPhaseParameter)
        Me.CW6thPhase.Controls.Add(Me.GroupBox6thCWPhaseNOK)
        resources.ApplyResources(Me.CW6thPhase, "CW6thPhase")
        Me.CW6thPhase.Name = "CW6thPhase"
        Me.GroupBox6thCWNextPhase.Controls.Add(Me.LabelCW6thIndicate)
        Me.GroupBox6thCWNextPhase.Controls.Add(Me.ComboBoxCW6thPhaseBrake)
        Me.GroupBox6thCWNextPhase.Controls.Add(Me.LabelCW6thPhaseBrake)
        Me.GroupBox6thCWNextPhase.Controls.Add(Me.ComboBoxCW6thOKIndicate)
        Me.GroupBox6thCWNextPhase.Controls.Add(Me.ComboBoxCW6thWaitCondition)
        Me.GroupBox6thCWNextPhase.Controls.Add(Me.LabelFwNextPhase6th)
        Me.GroupBox6thCWNextPhase.Controls.Add(Me.NumericUpDownCW6thWaitCondition)
        Me.GroupBox6thCWNextPhase.Controls.Add(Me.CheckBoxCW6thLastPhase)
        Me.GroupBox6thCWNextPhase.Controls.Add(Me.LabelCW6thWaitConditionUnit)
        Me.GroupBox6thCWNextPhase.Controls.Add(Me.LabelCW6thLastPhase)
        Me.GroupBox6thCWNextPhase.Controls.Add(Me.LabelCW6thWaitCondition)
        resources.ApplyResources(Me.GroupBox6thCWNextPhase, "GroupBox6thCWNextPhase")
        Me.GroupBox6thCWNextPhase.Name = "GroupBox6thCWNextPhase"
        Me.GroupBox6thCWNextPhase.TabStop = False
        resources.ApplyResources(Me.LabelCW6thIndicate, "LabelCW6thIndicate")
        Me.LabelCW6thIndicate.Name = "LabelCW6thIndicate"
        resources.ApplyResources(Me.ComboBoxCW6thPhaseBrake, "ComboBoxCW6thPhaseBrake")
        Me.ComboBoxCW6thPhaseBrake.FormattingEnabled = True
        Me.ComboBoxCW6thPhaseBrake.Name = "ComboBoxCW6thPhaseBrake"
        resources.ApplyResources(Me.LabelCW6thPhaseBrake, "LabelCW6thPhaseBrake")
        Me.LabelCW6thPhaseBrake.Name = "LabelCW6thPhaseBrake"
        resources.ApplyResources(Me.ComboBoxCW6thOKIndicate, "ComboBoxCW6thOKIndicate")
        Me.ComboBoxCW6thOKIndicate.FormattingEnabled = True
        Me.ComboBoxCW6thOKIndicate.Name = "ComboBoxCW6thOKIndicate"
        resources.ApplyResources(Me.ComboBoxCW6thWaitCondition, "ComboBoxCW6thWaitCondition")
        Me.ComboBoxCW6thWaitCondition.FormattingEnabled = True
        Me.ComboBoxCW6thWaitCondition.Name = "ComboBoxCW6thWaitCondition"
        resources.ApplyResources(Me.LabelFwNextPhase6th, "LabelFwNextPhase6th")
        Me.LabelFwNextPhase6th.Name = "LabelFwNextPhase6th"
        Me.NumericUpDownCW6thWaitCondition.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownCW6thWaitCondition, "NumericUpDownCW6thWaitCondition")
        Me.NumericUpDownCW6thWaitCondition.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW6thWaitCondition.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW6thWaitCondition.Name = "NumericUpDownCW6thWaitCondition"
        resources.ApplyResources(Me.CheckBoxCW6thLastPhase, "CheckBoxCW6thLastPhase")
        Me.CheckBoxCW6thLastPhase.Name = "CheckBoxCW6thLastPhase"
        Me.CheckBoxCW6thLastPhase.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.LabelCW6thWaitConditionUnit, "LabelCW6thWaitConditionUnit")
        Me.LabelCW6thWaitConditionUnit.Name = "LabelCW6thWaitConditionUnit"
        resources.ApplyResources(Me.LabelCW6thLastPhase, "LabelCW6thLastPhase")
        Me.LabelCW6thLastPhase.Name = "LabelCW6thLastPhase"
        resources.ApplyResources(Me.LabelCW6thWaitCondition, "LabelCW6thWaitCondition")
        Me.LabelCW6thWaitCondition.Name = "LabelCW6thWaitCondition"
        Me.GroupBox6thCWPhaseOK.Controls.Add(Me.NumericUpDownCW6thCondition2)
        Me.GroupBox6thCWPhaseOK.Controls.Add(Me.CheckBoxCW6thJudgement)
        Me.GroupBox6thCWPhaseOK.Controls.Add(Me.LabelCW6thJudgement)
        Me.GroupBox6thCWPhaseOK.Controls.Add(Me.LabelCW6thConditionUnit2)
        Me.GroupBox6thCWPhaseOK.Controls.Add(Me.LabelFwOKCondition6th)
        Me.GroupBox6thCWPhaseOK.Controls.Add(Me.ComboBoxCW6thCondition)
        Me.GroupBox6thCWPhaseOK.Controls.Add(Me.LabelCW6thCondition)
        Me.GroupBox6thCWPhaseOK.Controls.Add(Me.LabelCW6thConditionUnit)
        Me.GroupBox6thCWPhaseOK.Controls.Add(Me.NumericUpDownCW6thCondition)
        resources.ApplyResources(Me.GroupBox6thCWPhaseOK, "GroupBox6thCWPhaseOK")
        Me.GroupBox6thCWPhaseOK.Name = "GroupBox6thCWPhaseOK"
        Me.GroupBox6thCWPhaseOK.TabStop = False
        resources.ApplyResources(Me.NumericUpDownCW6thCondition2, "NumericUpDownCW6thCondition2")
        Me.NumericUpDownCW6thCondition2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW6thCondition2.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW6thCondition2.Name = "NumericUpDownCW6thCondition2"
        resources.ApplyResources(Me.CheckBoxCW6thJudgement, "CheckBoxCW6thJudgement")
        Me.CheckBoxCW6thJudgement.Name = "CheckBoxCW6thJudgement"
        Me.CheckBoxCW6thJudgement.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.LabelCW6thJudgement, "LabelCW6thJudgement")
        Me.LabelCW6thJudgement.Name = "LabelCW6thJudgement"
        resources.ApplyResources(Me.LabelCW6thConditionUnit2, "LabelCW6thConditionUnit2")
        Me.LabelCW6thConditionUnit2.Name = "LabelCW6thConditionUnit2"
        resources.ApplyResources(Me.LabelFwOKCondition6th, "LabelFwOKCondition6th")
        Me.LabelFwOKCondition6th.Name = "LabelFwOKCondition6th"
        resources.ApplyResources(Me.ComboBoxCW6thCondition, "ComboBoxCW6thCondition")
        Me.ComboBoxCW6thCondition.FormattingEnabled = True
        Me.ComboBoxCW6thCondition.Name = "ComboBoxCW6thCondition"
        resources.ApplyResources(Me.LabelCW6thCondition, "LabelCW6thCondition")
        Me.LabelCW6thCondition.Name = "LabelCW6thCondition"
        resources.ApplyResources(Me.LabelCW6thConditionUnit, "LabelCW6thConditionUnit")
        Me.LabelCW6thConditionUnit.Name = "LabelCW6thConditionUnit"
        resources.ApplyResources(Me.NumericUpDownCW6thCondition, "NumericUpDownCW6thCondition")
        Me.NumericUpDownCW6thCondition.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW6thCondition.Name = "NumericUpDownCW6thCondition"
        Me.GroupBox6thCWPhaseParameter.Controls.Add(Me.NumericUpDownCW6thSlowstart)
        Me.GroupBox6thCWPhaseParameter.Controls.Add(Me.LabelFwParameter6th)
        Me.GroupBox6thCWPhaseParameter.Controls.Add(Me.LabelCW6thRadical)
        Me.GroupBox6thCWPhaseParameter.Controls.Add(Me.ComboBoxCW6thDirection)
        Me.GroupBox6thCWPhaseParameter.Controls.Add(Me.LabelCW6thSlowstart)
        Me.GroupBox6thCWPhaseParameter.Controls.Add(Me.LabelCW6thDirection)
        Me.GroupBox6thCWPhaseParameter.Controls.Add(Me.NumericUpDownCW6thMaskTime)
        Me.GroupBox6thCWPhaseParameter.Controls.Add(Me.NumericUpDownCW6thSpeed)
        Me.GroupBox6thCWPhaseParameter.Controls.Add(Me.LabelCW6thMaskTime)
        Me.GroupBox6thCWPhaseParameter.Controls.Add(Me.LabelCW6thSpeed)
        resources.ApplyResources(Me.GroupBox6thCWPhaseParameter, "GroupBox6thCWPhaseParameter")
        Me.GroupBox6thCWPhaseParameter.Name = "GroupBox6thCWPhaseParameter"
        Me.GroupBox6thCWPhaseParameter.TabStop = False
        Me.NumericUpDownCW6thSlowstart.DecimalPlaces = 2
        resources.ApplyResources(Me.NumericUpDownCW6thSlowstart, "NumericUpDownCW6thSlowstart")
        Me.NumericUpDownCW6thSlowstart.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW6thSlowstart.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW6thSlowstart.Name = "NumericUpDownCW6thSlowstart"
        resources.ApplyResources(Me.LabelFwParameter6th, "LabelFwParameter6th")
        Me.LabelFwParameter6th.Name = "LabelFwParameter6th"
        resources.ApplyResources(Me.LabelCW6thRadical, "LabelCW6thRadical")
        Me.LabelCW6thRadical.Name = "LabelCW6thRadical"
        resources.ApplyResources(Me.ComboBoxCW6thDirection, "ComboBoxCW6thDirection")
        Me.ComboBoxCW6thDirection.FormattingEnabled = True
        Me.ComboBoxCW6thDirection.Name = "ComboBoxCW6thDirection"
        resources.ApplyResources(Me.LabelCW6thSlowstart, "LabelCW6thSlowstart")
        Me.LabelCW6thSlowstart.Name = "LabelCW6thSlowstart"
        resources.ApplyResources(Me.LabelCW6thDirection, "LabelCW6thDirection")
        Me.LabelCW6thDirection.Name = "LabelCW6thDirection"
        Me.NumericUpDownCW6thMaskTime.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownCW6thMaskTime, "NumericUpDownCW6thMaskTime")
        Me.NumericUpDownCW6thMaskTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW6thMaskTime.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW6thMaskTime.Name = "NumericUpDownCW6thMaskTime"
        resources.ApplyResources(Me.NumericUpDownCW6thSpeed, "NumericUpDownCW6thSpeed")
        Me.NumericUpDownCW6thSpeed.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW6thSpeed.Name = "NumericUpDownCW6thSpeed"
        resources.ApplyResources(Me.LabelCW6thMaskTime, "LabelCW6thMaskTime")
        Me.LabelCW6thMaskTime.Name = "LabelCW6thMaskTime"
        resources.ApplyResources(Me.LabelCW6thSpeed, "LabelCW6thSpeed")
        Me.LabelCW6thSpeed.Name = "LabelCW6thSpeed"
        Me.GroupBox6thCWPhaseNOK.Controls.Add(Me.LabelCW6thNOKCondition)
        Me.GroupBox6thCWPhaseNOK.Controls.Add(Me.NumericUpDownCW6thUnderCurrent)
        Me.GroupBox6thCWPhaseNOK.Controls.Add(Me.CheckBoxCW6thUnderCurrent)
        Me.GroupBox6thCWPhaseNOK.Controls.Add(Me.CheckBoxCW6thOverCurrent)
        Me.GroupBox6thCWPhaseNOK.Controls.Add(Me.CheckBoxCW6thUnderTime)
        Me.GroupBox6thCWPhaseNOK.Controls.Add(Me.CheckBoxCW6thOverTime)
        Me.GroupBox6thCWPhaseNOK.Controls.Add(Me.CheckBoxCW6thUnderAngle)
        Me.GroupBox6thCWPhaseNOK.Controls.Add(Me.CheckBoxCW6thOverAngle)
        Me.GroupBox6thCWPhaseNOK.Controls.Add(Me.CheckBoxCW6thClutch)
        Me.GroupBox6thCWPhaseNOK.Controls.Add(Me.NumericUpDownCW6thOverCurrent)
        Me.GroupBox6thCWPhaseNOK.Controls.Add(Me.NumericUpDownCW6thUnderTime)
        Me.GroupBox6thCWPhaseNOK.Controls.Add(Me.NumericUpDownCW6thOverTime)
        Me.GroupBox6thCWPhaseNOK.Controls.Add(Me.NumericUpDownCW6thUnderAngle)
        Me.GroupBox6thCWPhaseNOK.Controls.Add(Me.NumericUpDownCW6thOverAngle)
        Me.GroupBox6thCWPhaseNOK.Controls.Add(Me.LabelFwNOKCondition6th)
        resources.ApplyResources(Me.GroupBox6thCWPhaseNOK, "GroupBox6thCWPhaseNOK")
        Me.GroupBox6thCWPhaseNOK.Name = "GroupBox6thCWPhaseNOK"
        Me.GroupBox6thCWPhaseNOK.TabStop = False
        resources.ApplyResources(Me.LabelCW6thNOKCondition, "LabelCW6thNOKCondition")
        Me.LabelCW6thNOKCondition.Name = "LabelCW6thNOKCondition"
        resources.ApplyResources(Me.NumericUpDownCW6thUnderCurrent, "NumericUpDownCW6thUnderCurrent")
        Me.NumericUpDownCW6thUnderCurrent.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW6thUnderCurrent.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW6thUnderCurrent.Name = "NumericUpDownCW6thUnderCurrent"
        resources.ApplyResources(Me.CheckBoxCW6thUnderCurrent, "CheckBoxCW6thUnderCurrent")
        Me.CheckBoxCW6thUnderCurrent.Name = "CheckBoxCW6thUnderCurrent"
        Me.CheckBoxCW6thUnderCurrent.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBoxCW6thOverCurrent, "CheckBoxCW6thOverCurrent")
        Me.CheckBoxCW6thOverCurrent.Name = "CheckBoxCW6thOverCurrent"
        Me.CheckBoxCW6thOverCurrent.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBoxCW6thUnderTime, "CheckBoxCW6thUnderTime")
        Me.CheckBoxCW6thUnderTime.Name = "CheckBoxCW6thUnderTime"
        Me.CheckBoxCW6thUnderTime.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBoxCW6thOverTime, "CheckBoxCW6thOverTime")
        Me.CheckBoxCW6thOverTime.Name = "CheckBoxCW6thOverTime"
        Me.CheckBoxCW6thOverTime.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBoxCW6thUnderAngle, "CheckBoxCW6thUnderAngle")
        Me.CheckBoxCW6thUnderAngle.Name = "CheckBoxCW6thUnderAngle"
        Me.CheckBoxCW6thUnderAngle.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBoxCW6thOverAngle, "CheckBoxCW6thOverAngle")
        Me.CheckBoxCW6thOverAngle.Name = "CheckBoxCW6thOverAngle"
        Me.CheckBoxCW6thOverAngle.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBoxCW6thClutch, "CheckBoxCW6thClutch")
        Me.CheckBoxCW6thClutch.Name = "CheckBoxCW6thClutch"
        Me.CheckBoxCW6thClutch.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.NumericUpDownCW6thOverCurrent, "NumericUpDownCW6thOverCurrent")
        Me.NumericUpDownCW6thOverCurrent.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW6thOverCurrent.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW6thOverCurrent.Name = "NumericUpDownCW6thOverCurrent"
        Me.NumericUpDownCW6thUnderTime.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownCW6thUnderTime, "NumericUpDownCW6thUnderTime")
        Me.NumericUpDownCW6thUnderTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW6thUnderTime.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW6thUnderTime.Name = "NumericUpDownCW6thUnderTime"
        Me.NumericUpDownCW6thOverTime.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownCW6thOverTime, "NumericUpDownCW6thOverTime")
        Me.NumericUpDownCW6thOverTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW6thOverTime.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW6thOverTime.Name = "NumericUpDownCW6thOverTime"
        resources.ApplyResources(Me.NumericUpDownCW6thUnderAngle, "NumericUpDownCW6thUnderAngle")
        Me.NumericUpDownCW6thUnderAngle.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW6thUnderAngle.Name = "NumericUpDownCW6thUnderAngle"
        resources.ApplyResources(Me.NumericUpDownCW6thOverAngle, "NumericUpDownCW6thOverAngle")
        Me.NumericUpDownCW6thOverAngle.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW6thOverAngle.Name = "NumericUpDownCW6thOverAngle"
        resources.ApplyResources(Me.LabelFwNOKCondition6th, "LabelFwNOKCondition6th")
        Me.LabelFwNOKCondition6th.Name = "LabelFwNOKCondition6th"
        Me.CW7thPhase.Controls.Add(Me.GroupBox7thCWNextPhase)
        Me.CW7thPhase.Controls.Add(Me.GroupBox7thCWPhaseOK)
        Me.CW7thPhase.Controls.Add(Me.GroupBox7thCWPhaseParameter)
        Me.CW7thPhase.Controls.Add(Me.GroupBox7thCWPhaseNOK)
        resources.ApplyResources(Me.CW7thPhase, "CW7thPhase")
        Me.CW7thPhase.Name = "CW7thPhase"
        Me.GroupBox7thCWNextPhase.Controls.Add(Me.LabelCW7thIndicate)
        Me.GroupBox7thCWNextPhase.Controls.Add(Me.ComboBoxCW7thPhaseBrake)
        Me.GroupBox7thCWNextPhase.Controls.Add(Me.LabelCW7thPhaseBrake)
        Me.GroupBox7thCWNextPhase.Controls.Add(Me.ComboBoxCW7thWaitCondition)
        Me.GroupBox7thCWNextPhase.Controls.Add(Me.LabelFwNextPhase7th)
        Me.GroupBox7thCWNextPhase.Controls.Add(Me.NumericUpDownCW7thWaitCondition)
        Me.GroupBox7thCWNextPhase.Controls.Add(Me.CheckBoxCW7thLastPhase)
        Me.GroupBox7thCWNextPhase.Controls.Add(Me.LabelCW7thWaitConditionUnit)
        Me.GroupBox7thCWNextPhase.Controls.Add(Me.LabelCW7thLastPhase)
        Me.GroupBox7thCWNextPhase.Controls.Add(Me.ComboBoxCW7thOKIndicate)
        Me.GroupBox7thCWNextPhase.Controls.Add(Me.LabelCW7thWaitCondition)
        resources.ApplyResources(Me.GroupBox7thCWNextPhase, "GroupBox7thCWNextPhase")
        Me.GroupBox7thCWNextPhase.Name = "GroupBox7thCWNextPhase"
        Me.GroupBox7thCWNextPhase.TabStop = False
        resources.ApplyResources(Me.LabelCW7thIndicate, "LabelCW7thIndicate")
        Me.LabelCW7thIndicate.Name = "LabelCW7thIndicate"
        resources.ApplyResources(Me.ComboBoxCW7thPhaseBrake, "ComboBoxCW7thPhaseBrake")
        Me.ComboBoxCW7thPhaseBrake.FormattingEnabled = True
        Me.ComboBoxCW7thPhaseBrake.Name = "ComboBoxCW7thPhaseBrake"
        resources.ApplyResources(Me.LabelCW7thPhaseBrake, "LabelCW7thPhaseBrake")
        Me.LabelCW7thPhaseBrake.Name = "LabelCW7thPhaseBrake"
        resources.ApplyResources(Me.ComboBoxCW7thWaitCondition, "ComboBoxCW7thWaitCondition")
        Me.ComboBoxCW7thWaitCondition.FormattingEnabled = True
        Me.ComboBoxCW7thWaitCondition.Name = "ComboBoxCW7thWaitCondition"
        resources.ApplyResources(Me.LabelFwNextPhase7th, "LabelFwNextPhase7th")
        Me.LabelFwNextPhase7th.Name = "LabelFwNextPhase7th"
        Me.NumericUpDownCW7thWaitCondition.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownCW7thWaitCondition, "NumericUpDownCW7thWaitCondition")
        Me.NumericUpDownCW7thWaitCondition.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW7thWaitCondition.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW7thWaitCondition.Name = "NumericUpDownCW7thWaitCondition"
        resources.ApplyResources(Me.CheckBoxCW7thLastPhase, "CheckBoxCW7thLastPhase")
        Me.CheckBoxCW7thLastPhase.Name = "CheckBoxCW7thLastPhase"
        Me.CheckBoxCW7thLastPhase.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.LabelCW7thWaitConditionUnit, "LabelCW7thWaitConditionUnit")
        Me.LabelCW7thWaitConditionUnit.Name = "LabelCW7thWaitConditionUnit"
        resources.ApplyResources(Me.LabelCW7thLastPhase, "LabelCW7thLastPhase")
        Me.LabelCW7thLastPhase.Name = "LabelCW7thLastPhase"
        resources.ApplyResources(Me.ComboBoxCW7thOKIndicate, "ComboBoxCW7thOKIndicate")
        Me.ComboBoxCW7thOKIndicate.FormattingEnabled = True
        Me.ComboBoxCW7thOKIndicate.Name = "ComboBoxCW7thOKIndicate"
        resources.ApplyResources(Me.LabelCW7thWaitCondition, "LabelCW7thWaitCondition")
        Me.LabelCW7thWaitCondition.Name = "LabelCW7thWaitCondition"
        Me.GroupBox7thCWPhaseOK.Controls.Add(Me.NumericUpDownCW7thCondition2)
        Me.GroupBox7thCWPhaseOK.Controls.Add(Me.CheckBoxCW7thJudgement)
        Me.GroupBox7thCWPhaseOK.Controls.Add(Me.LabelCW7thConditionUnit2)
        Me.GroupBox7thCWPhaseOK.Controls.Add(Me.LabelCW7thJudgement)
        Me.GroupBox7thCWPhaseOK.Controls.Add(Me.LabelFwOKCondition7th)
        Me.GroupBox7thCWPhaseOK.Controls.Add(Me.ComboBoxCW7thCondition)
        Me.GroupBox7thCWPhaseOK.Controls.Add(Me.LabelCW7thCondition)
        Me.GroupBox7thCWPhaseOK.Controls.Add(Me.LabelCW7thConditionUnit)
        Me.GroupBox7thCWPhaseOK.Controls.Add(Me.NumericUpDownCW7thCondition)
        resources.ApplyResources(Me.GroupBox7thCWPhaseOK, "GroupBox7thCWPhaseOK")
        Me.GroupBox7thCWPhaseOK.Name = "GroupBox7thCWPhaseOK"
        Me.GroupBox7thCWPhaseOK.TabStop = False
        resources.ApplyResources(Me.NumericUpDownCW7thCondition2, "NumericUpDownCW7thCondition2")
        Me.NumericUpDownCW7thCondition2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW7thCondition2.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW7thCondition2.Name = "NumericUpDownCW7thCondition2"
        resources.ApplyResources(Me.CheckBoxCW7thJudgement, "CheckBoxCW7thJudgement")
        Me.CheckBoxCW7thJudgement.Name = "CheckBoxCW7thJudgement"
        Me.CheckBoxCW7thJudgement.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.LabelCW7thConditionUnit2, "LabelCW7thConditionUnit2")
        Me.LabelCW7thConditionUnit2.Name = "LabelCW7thConditionUnit2"
        resources.ApplyResources(Me.LabelCW7thJudgement, "LabelCW7thJudgement")
        Me.LabelCW7thJudgement.Name = "LabelCW7thJudgement"
        resources.ApplyResources(Me.LabelFwOKCondition7th, "LabelFwOKCondition7th")
        Me.LabelFwOKCondition7th.Name = "LabelFwOKCondition7th"
        resources.ApplyResources(Me.ComboBoxCW7thCondition, "ComboBoxCW7thCondition")
        Me.ComboBoxCW7thCondition.FormattingEnabled = True
        Me.ComboBoxCW7thCondition.Name = "ComboBoxCW7thCondition"
        resources.ApplyResources(Me.LabelCW7thCondition, "LabelCW7thCondition")
        Me.LabelCW7thCondition.Name = "LabelCW7thCondition"
        resources.ApplyResources(Me.LabelCW7thConditionUnit, "LabelCW7thConditionUnit")
        Me.LabelCW7thConditionUnit.Name = "LabelCW7thConditionUnit"
        resources.ApplyResources(Me.NumericUpDownCW7thCondition, "NumericUpDownCW7thCondition")
        Me.NumericUpDownCW7thCondition.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW7thCondition.Name = "NumericUpDownCW7thCondition"
        Me.GroupBox7thCWPhaseParameter.Controls.Add(Me.LabelCW7thRadical)
        Me.GroupBox7thCWPhaseParameter.Controls.Add(Me.LabelCW7thSlowstart)
        Me.GroupBox7thCWPhaseParameter.Controls.Add(Me.ComboBoxCW7thDirection)
        Me.GroupBox7thCWPhaseParameter.Controls.Add(Me.NumericUpDownCW7thMaskTime)
        Me.GroupBox7thCWPhaseParameter.Controls.Add(Me.LabelCW7thMaskTime)
        Me.GroupBox7thCWPhaseParameter.Controls.Add(Me.LabelCW7thDirection)
        Me.GroupBox7thCWPhaseParameter.Controls.Add(Me.LabelCW7thSpeed)
        Me.GroupBox7thCWPhaseParameter.Controls.Add(Me.NumericUpDownCW7thSlowstart)
        Me.GroupBox7thCWPhaseParameter.Controls.Add(Me.LabelFwParameter7th)
        Me.GroupBox7thCWPhaseParameter.Controls.Add(Me.NumericUpDownCW7thSpeed)
        resources.ApplyResources(Me.GroupBox7thCWPhaseParameter, "GroupBox7thCWPhaseParameter")
        Me.GroupBox7thCWPhaseParameter.Name = "GroupBox7thCWPhaseParameter"
        Me.GroupBox7thCWPhaseParameter.TabStop = False
        resources.ApplyResources(Me.LabelCW7thRadical, "LabelCW7thRadical")
        Me.LabelCW7thRadical.Name = "LabelCW7thRadical"
        resources.ApplyResources(Me.LabelCW7thSlowstart, "LabelCW7thSlowstart")
        Me.LabelCW7thSlowstart.Name = "LabelCW7thSlowstart"
        resources.ApplyResources(Me.ComboBoxCW7thDirection, "ComboBoxCW7thDirection")
        Me.ComboBoxCW7thDirection.FormattingEnabled = True
        Me.ComboBoxCW7thDirection.Name = "ComboBoxCW7thDirection"
        Me.NumericUpDownCW7thMaskTime.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownCW7thMaskTime, "NumericUpDownCW7thMaskTime")
        Me.NumericUpDownCW7thMaskTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW7thMaskTime.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW7thMaskTime.Name = "NumericUpDownCW7thMaskTime"
        resources.ApplyResources(Me.LabelCW7thMaskTime, "LabelCW7thMaskTime")
        Me.LabelCW7thMaskTime.Name = "LabelCW7thMaskTime"
        resources.ApplyResources(Me.LabelCW7thDirection, "LabelCW7thDirection")
    End Sub

End Class
