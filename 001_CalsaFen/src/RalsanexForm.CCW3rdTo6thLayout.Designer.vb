Imports System.IO.Ports
Imports System.ComponentModel
Imports System.Security.AccessControl
Imports System.Management

Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

#Region "Form related methods (InitializeComponent and Form_Load)"

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim Resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RalsanexForm))
        '
        'LabelCCW3rdConditionUnit
        '
        Me.LabelCCW3rdConditionUnit.Name = "LabelCCW3rdConditionUnit"
        '
        'GroupBox3rdCCWPhaseParameter
        '
        Me.GroupBox3rdCCWPhaseParameter.Controls.Add(Me.NumericUpDownCCW3rdSlowstart)
        Me.GroupBox3rdCCWPhaseParameter.Controls.Add(Me.ComboBoxCCW3rdDirection)
        Me.GroupBox3rdCCWPhaseParameter.Controls.Add(Me.NumericUpDownCCW3rdMaskTime)
        Me.GroupBox3rdCCWPhaseParameter.Controls.Add(Me.LabelCCW3rdSlowstart)
        Me.GroupBox3rdCCWPhaseParameter.Controls.Add(Me.LabelCCW3rdMaskTime)
        Me.GroupBox3rdCCWPhaseParameter.Controls.Add(Me.LabelCCW3rdDirection)
        Me.GroupBox3rdCCWPhaseParameter.Controls.Add(Me.LabelReParameter3rd)
        Me.GroupBox3rdCCWPhaseParameter.Controls.Add(Me.NumericUpDownCCW3rdSpeed)
        Me.GroupBox3rdCCWPhaseParameter.Controls.Add(Me.LabelCCW3rdRadical)
        Me.GroupBox3rdCCWPhaseParameter.Controls.Add(Me.LabelCCW3rdSpeed)
        Resources.ApplyResources(Me.GroupBox3rdCCWPhaseParameter, "GroupBox3rdCCWPhaseParameter")
        Me.GroupBox3rdCCWPhaseParameter.Name = "GroupBox3rdCCWPhaseParameter"
        Me.GroupBox3rdCCWPhaseParameter.TabStop = False
        '
        'NumericUpDownCCW3rdSlowstart
        '
        Me.NumericUpDownCCW3rdSlowstart.DecimalPlaces = 2
        Resources.ApplyResources(Me.NumericUpDownCCW3rdSlowstart, "NumericUpDownCCW3rdSlowstart")
        Me.NumericUpDownCCW3rdSlowstart.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCCW3rdSlowstart.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW3rdSlowstart.Name = "NumericUpDownCCW3rdSlowstart"
        '
        'ComboBoxCCW3rdDirection
        '
        Resources.ApplyResources(Me.ComboBoxCCW3rdDirection, "ComboBoxCCW3rdDirection")
        Me.ComboBoxCCW3rdDirection.FormattingEnabled = True
        Me.ComboBoxCCW3rdDirection.Name = "ComboBoxCCW3rdDirection"
        '
        'NumericUpDownCCW3rdMaskTime
        '
        Me.NumericUpDownCCW3rdMaskTime.DecimalPlaces = 1
        Resources.ApplyResources(Me.NumericUpDownCCW3rdMaskTime, "NumericUpDownCCW3rdMaskTime")
        Me.NumericUpDownCCW3rdMaskTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCCW3rdMaskTime.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW3rdMaskTime.Name = "NumericUpDownCCW3rdMaskTime"
        '
        'LabelCCW3rdSlowstart
        '
        Resources.ApplyResources(Me.LabelCCW3rdSlowstart, "LabelCCW3rdSlowstart")
        Me.LabelCCW3rdSlowstart.Name = "LabelCCW3rdSlowstart"
        '
        'LabelCCW3rdMaskTime
        '
        Resources.ApplyResources(Me.LabelCCW3rdMaskTime, "LabelCCW3rdMaskTime")
        Me.LabelCCW3rdMaskTime.Name = "LabelCCW3rdMaskTime"
        '
        'LabelCCW3rdDirection
        '
        Resources.ApplyResources(Me.LabelCCW3rdDirection, "LabelCCW3rdDirection")
        Me.LabelCCW3rdDirection.Name = "LabelCCW3rdDirection"
        '
        'LabelReParameter3rd
        '
        Resources.ApplyResources(Me.LabelReParameter3rd, "LabelReParameter3rd")
        Me.LabelReParameter3rd.Name = "LabelReParameter3rd"
        '
        'NumericUpDownCCW3rdSpeed
        '
        Resources.ApplyResources(Me.NumericUpDownCCW3rdSpeed, "NumericUpDownCCW3rdSpeed")
        Me.NumericUpDownCCW3rdSpeed.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW3rdSpeed.Name = "NumericUpDownCCW3rdSpeed"
        '
        'LabelCCW3rdRadical
        '
        Resources.ApplyResources(Me.LabelCCW3rdRadical, "LabelCCW3rdRadical")
        Me.LabelCCW3rdRadical.Name = "LabelCCW3rdRadical"
        '
        'LabelCCW3rdSpeed
        '
        Resources.ApplyResources(Me.LabelCCW3rdSpeed, "LabelCCW3rdSpeed")
        Me.LabelCCW3rdSpeed.Name = "LabelCCW3rdSpeed"
        '
        'GroupBox3rdCCWPhaseNOK
        '
        Me.GroupBox3rdCCWPhaseNOK.Controls.Add(Me.LabelCCW3rdNOKCondition)
        Me.GroupBox3rdCCWPhaseNOK.Controls.Add(Me.NumericUpDownCCW3rdUnderCurrent)
        Me.GroupBox3rdCCWPhaseNOK.Controls.Add(Me.CheckBoxCCW3rdUnderCurrent)
        Me.GroupBox3rdCCWPhaseNOK.Controls.Add(Me.CheckBoxCCW3rdOverCurrent)
        Me.GroupBox3rdCCWPhaseNOK.Controls.Add(Me.CheckBoxCCW3rdUnderTime)
        Me.GroupBox3rdCCWPhaseNOK.Controls.Add(Me.CheckBoxCCW3rdOverTime)
        Me.GroupBox3rdCCWPhaseNOK.Controls.Add(Me.CheckBoxCCW3rdUnderAngle)
        Me.GroupBox3rdCCWPhaseNOK.Controls.Add(Me.CheckBoxCCW3rdOverAngle)
        Me.GroupBox3rdCCWPhaseNOK.Controls.Add(Me.CheckBoxCCW3rdClutch)
        Me.GroupBox3rdCCWPhaseNOK.Controls.Add(Me.NumericUpDownCCW3rdOverCurrent)
        Me.GroupBox3rdCCWPhaseNOK.Controls.Add(Me.NumericUpDownCCW3rdUnderTime)
        Me.GroupBox3rdCCWPhaseNOK.Controls.Add(Me.NumericUpDownCCW3rdOverTime)
        Me.GroupBox3rdCCWPhaseNOK.Controls.Add(Me.NumericUpDownCCW3rdUnderAngle)
        Me.GroupBox3rdCCWPhaseNOK.Controls.Add(Me.NumericUpDownCCW3rdOverAngle)
        Me.GroupBox3rdCCWPhaseNOK.Controls.Add(Me.LabelReNOKCondition3rd)
        Resources.ApplyResources(Me.GroupBox3rdCCWPhaseNOK, "GroupBox3rdCCWPhaseNOK")
        Me.GroupBox3rdCCWPhaseNOK.Name = "GroupBox3rdCCWPhaseNOK"
        Me.GroupBox3rdCCWPhaseNOK.TabStop = False
        '
        'LabelCCW3rdNOKCondition
        '
        Resources.ApplyResources(Me.LabelCCW3rdNOKCondition, "LabelCCW3rdNOKCondition")
        Me.LabelCCW3rdNOKCondition.Name = "LabelCCW3rdNOKCondition"
        '
        'NumericUpDownCCW3rdUnderCurrent
        '
        Resources.ApplyResources(Me.NumericUpDownCCW3rdUnderCurrent, "NumericUpDownCCW3rdUnderCurrent")
        Me.NumericUpDownCCW3rdUnderCurrent.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCCW3rdUnderCurrent.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW3rdUnderCurrent.Name = "NumericUpDownCCW3rdUnderCurrent"
        '
        'CheckBoxCCW3rdUnderCurrent
        '
        Resources.ApplyResources(Me.CheckBoxCCW3rdUnderCurrent, "CheckBoxCCW3rdUnderCurrent")
        Me.CheckBoxCCW3rdUnderCurrent.Name = "CheckBoxCCW3rdUnderCurrent"
        Me.CheckBoxCCW3rdUnderCurrent.UseVisualStyleBackColor = True
        '
        'CheckBoxCCW3rdOverCurrent
        '
        Resources.ApplyResources(Me.CheckBoxCCW3rdOverCurrent, "CheckBoxCCW3rdOverCurrent")
        Me.CheckBoxCCW3rdOverCurrent.Name = "CheckBoxCCW3rdOverCurrent"
        Me.CheckBoxCCW3rdOverCurrent.UseVisualStyleBackColor = True
        '
        'CheckBoxCCW3rdUnderTime
        '
        Resources.ApplyResources(Me.CheckBoxCCW3rdUnderTime, "CheckBoxCCW3rdUnderTime")
        Me.CheckBoxCCW3rdUnderTime.Name = "CheckBoxCCW3rdUnderTime"
        Me.CheckBoxCCW3rdUnderTime.UseVisualStyleBackColor = True
        '
        'CheckBoxCCW3rdOverTime
        '
        Resources.ApplyResources(Me.CheckBoxCCW3rdOverTime, "CheckBoxCCW3rdOverTime")
        Me.CheckBoxCCW3rdOverTime.Name = "CheckBoxCCW3rdOverTime"
        Me.CheckBoxCCW3rdOverTime.UseVisualStyleBackColor = True
        '
        'CheckBoxCCW3rdUnderAngle
        '
        Resources.ApplyResources(Me.CheckBoxCCW3rdUnderAngle, "CheckBoxCCW3rdUnderAngle")
        Me.CheckBoxCCW3rdUnderAngle.Name = "CheckBoxCCW3rdUnderAngle"
        Me.CheckBoxCCW3rdUnderAngle.UseVisualStyleBackColor = True
        '
        'CheckBoxCCW3rdOverAngle
        '
        Resources.ApplyResources(Me.CheckBoxCCW3rdOverAngle, "CheckBoxCCW3rdOverAngle")
        Me.CheckBoxCCW3rdOverAngle.Name = "CheckBoxCCW3rdOverAngle"
        Me.CheckBoxCCW3rdOverAngle.UseVisualStyleBackColor = True
        '
        'CheckBoxCCW3rdClutch
        '
        Resources.ApplyResources(Me.CheckBoxCCW3rdClutch, "CheckBoxCCW3rdClutch")
        Me.CheckBoxCCW3rdClutch.Name = "CheckBoxCCW3rdClutch"
        Me.CheckBoxCCW3rdClutch.UseVisualStyleBackColor = True
        '
        'NumericUpDownCCW3rdOverCurrent
        '
        Resources.ApplyResources(Me.NumericUpDownCCW3rdOverCurrent, "NumericUpDownCCW3rdOverCurrent")
        Me.NumericUpDownCCW3rdOverCurrent.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCCW3rdOverCurrent.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW3rdOverCurrent.Name = "NumericUpDownCCW3rdOverCurrent"
        '
        'NumericUpDownCCW3rdUnderTime
        '
        Me.NumericUpDownCCW3rdUnderTime.DecimalPlaces = 1
        Resources.ApplyResources(Me.NumericUpDownCCW3rdUnderTime, "NumericUpDownCCW3rdUnderTime")
        Me.NumericUpDownCCW3rdUnderTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCCW3rdUnderTime.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW3rdUnderTime.Name = "NumericUpDownCCW3rdUnderTime"
        '
        'NumericUpDownCCW3rdOverTime
        '
        Me.NumericUpDownCCW3rdOverTime.DecimalPlaces = 1
        Resources.ApplyResources(Me.NumericUpDownCCW3rdOverTime, "NumericUpDownCCW3rdOverTime")
        Me.NumericUpDownCCW3rdOverTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCCW3rdOverTime.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW3rdOverTime.Name = "NumericUpDownCCW3rdOverTime"
        '
        'NumericUpDownCCW3rdUnderAngle
        '
        Resources.ApplyResources(Me.NumericUpDownCCW3rdUnderAngle, "NumericUpDownCCW3rdUnderAngle")
        Me.NumericUpDownCCW3rdUnderAngle.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW3rdUnderAngle.Name = "NumericUpDownCCW3rdUnderAngle"
        '
        'NumericUpDownCCW3rdOverAngle
        '
        Resources.ApplyResources(Me.NumericUpDownCCW3rdOverAngle, "NumericUpDownCCW3rdOverAngle")
        Me.NumericUpDownCCW3rdOverAngle.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW3rdOverAngle.Name = "NumericUpDownCCW3rdOverAngle"
        '
        'LabelReNOKCondition3rd
        '
        Resources.ApplyResources(Me.LabelReNOKCondition3rd, "LabelReNOKCondition3rd")
        Me.LabelReNOKCondition3rd.Name = "LabelReNOKCondition3rd"
        '
        'CCW4thPhase
        '
        Me.CCW4thPhase.Controls.Add(Me.GroupBox4thCCWNextPhase)
        Me.CCW4thPhase.Controls.Add(Me.GroupBox4thCCWPhaseOK)
        Me.CCW4thPhase.Controls.Add(Me.GroupBox4thCCWPhaseParameter)
        Me.CCW4thPhase.Controls.Add(Me.GroupBox4thCCWPhaseNOK)
        Resources.ApplyResources(Me.CCW4thPhase, "CCW4thPhase")
        Me.CCW4thPhase.Name = "CCW4thPhase"
        '
        'GroupBox4thCCWNextPhase
        '
        Me.GroupBox4thCCWNextPhase.Controls.Add(Me.ComboBoxCCW4thPhaseBrake)
        Me.GroupBox4thCCWNextPhase.Controls.Add(Me.LabelCCW4thPhaseBrake)
        Me.GroupBox4thCCWNextPhase.Controls.Add(Me.ComboBoxCCW4thWaitCondition)
        Me.GroupBox4thCCWNextPhase.Controls.Add(Me.LabelReNextPhase4th)
        Me.GroupBox4thCCWNextPhase.Controls.Add(Me.NumericUpDownCCW4thWaitCondition)
        Me.GroupBox4thCCWNextPhase.Controls.Add(Me.CheckBoxCCW4thLastPhase)
        Me.GroupBox4thCCWNextPhase.Controls.Add(Me.LabelCCW4thWaitConditionUnit)
        Me.GroupBox4thCCWNextPhase.Controls.Add(Me.ComboBoxCCW4thOKIndicate)
        Me.GroupBox4thCCWNextPhase.Controls.Add(Me.LabelCCW4thLastPhase)
        Me.GroupBox4thCCWNextPhase.Controls.Add(Me.LabelCCW4thWaitCondition)
        Me.GroupBox4thCCWNextPhase.Controls.Add(Me.LabelCCW4thIndicate)
        Resources.ApplyResources(Me.GroupBox4thCCWNextPhase, "GroupBox4thCCWNextPhase")
        Me.GroupBox4thCCWNextPhase.Name = "GroupBox4thCCWNextPhase"
        Me.GroupBox4thCCWNextPhase.TabStop = False
        '
        'ComboBoxCCW4thPhaseBrake
        '
        Resources.ApplyResources(Me.ComboBoxCCW4thPhaseBrake, "ComboBoxCCW4thPhaseBrake")
        Me.ComboBoxCCW4thPhaseBrake.FormattingEnabled = True
        Me.ComboBoxCCW4thPhaseBrake.Name = "ComboBoxCCW4thPhaseBrake"
        '
        'LabelCCW4thPhaseBrake
        '
        Resources.ApplyResources(Me.LabelCCW4thPhaseBrake, "LabelCCW4thPhaseBrake")
        Me.LabelCCW4thPhaseBrake.Name = "LabelCCW4thPhaseBrake"
        '
        'ComboBoxCCW4thWaitCondition
        '
        Resources.ApplyResources(Me.ComboBoxCCW4thWaitCondition, "ComboBoxCCW4thWaitCondition")
        Me.ComboBoxCCW4thWaitCondition.FormattingEnabled = True
        Me.ComboBoxCCW4thWaitCondition.Name = "ComboBoxCCW4thWaitCondition"
        '
        'LabelReNextPhase4th
        '
        Resources.ApplyResources(Me.LabelReNextPhase4th, "LabelReNextPhase4th")
        Me.LabelReNextPhase4th.Name = "LabelReNextPhase4th"
        '
        'NumericUpDownCCW4thWaitCondition
        '
        Me.NumericUpDownCCW4thWaitCondition.DecimalPlaces = 1
        Resources.ApplyResources(Me.NumericUpDownCCW4thWaitCondition, "NumericUpDownCCW4thWaitCondition")
        Me.NumericUpDownCCW4thWaitCondition.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCCW4thWaitCondition.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW4thWaitCondition.Name = "NumericUpDownCCW4thWaitCondition"
        '
        'CheckBoxCCW4thLastPhase
        '
        Resources.ApplyResources(Me.CheckBoxCCW4thLastPhase, "CheckBoxCCW4thLastPhase")
        Me.CheckBoxCCW4thLastPhase.Name = "CheckBoxCCW4thLastPhase"
        Me.CheckBoxCCW4thLastPhase.UseVisualStyleBackColor = True
        '
        'LabelCCW4thWaitConditionUnit
        '
        Resources.ApplyResources(Me.LabelCCW4thWaitConditionUnit, "LabelCCW4thWaitConditionUnit")
        Me.LabelCCW4thWaitConditionUnit.Name = "LabelCCW4thWaitConditionUnit"
        '
        'ComboBoxCCW4thOKIndicate
        '
        Resources.ApplyResources(Me.ComboBoxCCW4thOKIndicate, "ComboBoxCCW4thOKIndicate")
        Me.ComboBoxCCW4thOKIndicate.FormattingEnabled = True
        Me.ComboBoxCCW4thOKIndicate.Name = "ComboBoxCCW4thOKIndicate"
        '
        'LabelCCW4thLastPhase
        '
        Resources.ApplyResources(Me.LabelCCW4thLastPhase, "LabelCCW4thLastPhase")
        Me.LabelCCW4thLastPhase.Name = "LabelCCW4thLastPhase"
        '
        'LabelCCW4thWaitCondition
        '
        Resources.ApplyResources(Me.LabelCCW4thWaitCondition, "LabelCCW4thWaitCondition")
        Me.LabelCCW4thWaitCondition.Name = "LabelCCW4thWaitCondition"
        '
        'LabelCCW4thIndicate
        '
        Resources.ApplyResources(Me.LabelCCW4thIndicate, "LabelCCW4thIndicate")
        Me.LabelCCW4thIndicate.Name = "LabelCCW4thIndicate"
        '
        'GroupBox4thCCWPhaseOK
        '
        Me.GroupBox4thCCWPhaseOK.Controls.Add(Me.NumericUpDownCCW4thCondition2)
        Me.GroupBox4thCCWPhaseOK.Controls.Add(Me.LabelCCW4thConditionUnit2)
        Me.GroupBox4thCCWPhaseOK.Controls.Add(Me.CheckBoxCCW4thJudgement)
        Me.GroupBox4thCCWPhaseOK.Controls.Add(Me.LabelReOKCondition4th)
        Me.GroupBox4thCCWPhaseOK.Controls.Add(Me.LabelCCW4thJudgement)
        Me.GroupBox4thCCWPhaseOK.Controls.Add(Me.ComboBoxCCW4thCondition)
        Me.GroupBox4thCCWPhaseOK.Controls.Add(Me.LabelCCW4thCondition)
        Me.GroupBox4thCCWPhaseOK.Controls.Add(Me.NumericUpDownCCW4thCondition)
        Me.GroupBox4thCCWPhaseOK.Controls.Add(Me.LabelCCW4thConditionUnit)
        Resources.ApplyResources(Me.GroupBox4thCCWPhaseOK, "GroupBox4thCCWPhaseOK")
        Me.GroupBox4thCCWPhaseOK.Name = "GroupBox4thCCWPhaseOK"
        Me.GroupBox4thCCWPhaseOK.TabStop = False
        '
        'NumericUpDownCCW4thCondition2
        '
        Resources.ApplyResources(Me.NumericUpDownCCW4thCondition2, "NumericUpDownCCW4thCondition2")
        Me.NumericUpDownCCW4thCondition2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCCW4thCondition2.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW4thCondition2.Name = "NumericUpDownCCW4thCondition2"
        '
        'LabelCCW4thConditionUnit2
        '
        Resources.ApplyResources(Me.LabelCCW4thConditionUnit2, "LabelCCW4thConditionUnit2")
        Me.LabelCCW4thConditionUnit2.Name = "LabelCCW4thConditionUnit2"
        '
        'CheckBoxCCW4thJudgement
        '
        Resources.ApplyResources(Me.CheckBoxCCW4thJudgement, "CheckBoxCCW4thJudgement")
        Me.CheckBoxCCW4thJudgement.Name = "CheckBoxCCW4thJudgement"
        Me.CheckBoxCCW4thJudgement.UseVisualStyleBackColor = True
        '
        'LabelReOKCondition4th
        '
        Resources.ApplyResources(Me.LabelReOKCondition4th, "LabelReOKCondition4th")
        Me.LabelReOKCondition4th.Name = "LabelReOKCondition4th"
        '
        'LabelCCW4thJudgement
        '
        Resources.ApplyResources(Me.LabelCCW4thJudgement, "LabelCCW4thJudgement")
        Me.LabelCCW4thJudgement.Name = "LabelCCW4thJudgement"
        '
        'ComboBoxCCW4thCondition
        '
        Resources.ApplyResources(Me.ComboBoxCCW4thCondition, "ComboBoxCCW4thCondition")
        Me.ComboBoxCCW4thCondition.FormattingEnabled = True
        Me.ComboBoxCCW4thCondition.Name = "ComboBoxCCW4thCondition"
        '
        'LabelCCW4thCondition
        '
        Resources.ApplyResources(Me.LabelCCW4thCondition, "LabelCCW4thCondition")
        Me.LabelCCW4thCondition.Name = "LabelCCW4thCondition"
        '
        'NumericUpDownCCW4thCondition
        '
        Resources.ApplyResources(Me.NumericUpDownCCW4thCondition, "NumericUpDownCCW4thCondition")
        Me.NumericUpDownCCW4thCondition.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW4thCondition.Name = "NumericUpDownCCW4thCondition"
        '
        'LabelCCW4thConditionUnit
        '
        Resources.ApplyResources(Me.LabelCCW4thConditionUnit, "LabelCCW4thConditionUnit")
        Me.LabelCCW4thConditionUnit.Name = "LabelCCW4thConditionUnit"
        '
        'GroupBox4thCCWPhaseParameter
        '
        Me.GroupBox4thCCWPhaseParameter.Controls.Add(Me.NumericUpDownCCW4thSlowstart)
        Me.GroupBox4thCCWPhaseParameter.Controls.Add(Me.ComboBoxCCW4thDirection)
        Me.GroupBox4thCCWPhaseParameter.Controls.Add(Me.NumericUpDownCCW4thMaskTime)
        Me.GroupBox4thCCWPhaseParameter.Controls.Add(Me.LabelCCW4thSlowstart)
        Me.GroupBox4thCCWPhaseParameter.Controls.Add(Me.LabelCCW4thMaskTime)
        Me.GroupBox4thCCWPhaseParameter.Controls.Add(Me.LabelCCW4thDirection)
        Me.GroupBox4thCCWPhaseParameter.Controls.Add(Me.LabelReParameter4th)
        Me.GroupBox4thCCWPhaseParameter.Controls.Add(Me.NumericUpDownCCW4thSpeed)
        Me.GroupBox4thCCWPhaseParameter.Controls.Add(Me.LabelCCW4thRadical)
        Me.GroupBox4thCCWPhaseParameter.Controls.Add(Me.LabelCCW4thSpeed)
        Resources.ApplyResources(Me.GroupBox4thCCWPhaseParameter, "GroupBox4thCCWPhaseParameter")
        Me.GroupBox4thCCWPhaseParameter.Name = "GroupBox4thCCWPhaseParameter"
        Me.GroupBox4thCCWPhaseParameter.TabStop = False
        '
        'NumericUpDownCCW4thSlowstart
        '
        Me.NumericUpDownCCW4thSlowstart.DecimalPlaces = 2
        Resources.ApplyResources(Me.NumericUpDownCCW4thSlowstart, "NumericUpDownCCW4thSlowstart")
        Me.NumericUpDownCCW4thSlowstart.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCCW4thSlowstart.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW4thSlowstart.Name = "NumericUpDownCCW4thSlowstart"
        '
        'ComboBoxCCW4thDirection
        '
        Resources.ApplyResources(Me.ComboBoxCCW4thDirection, "ComboBoxCCW4thDirection")
        Me.ComboBoxCCW4thDirection.FormattingEnabled = True
        Me.ComboBoxCCW4thDirection.Name = "ComboBoxCCW4thDirection"
        '
        'NumericUpDownCCW4thMaskTime
        '
        Me.NumericUpDownCCW4thMaskTime.DecimalPlaces = 1
        Resources.ApplyResources(Me.NumericUpDownCCW4thMaskTime, "NumericUpDownCCW4thMaskTime")
        Me.NumericUpDownCCW4thMaskTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCCW4thMaskTime.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW4thMaskTime.Name = "NumericUpDownCCW4thMaskTime"
        '
        'LabelCCW4thSlowstart
        '
        Resources.ApplyResources(Me.LabelCCW4thSlowstart, "LabelCCW4thSlowstart")
        Me.LabelCCW4thSlowstart.Name = "LabelCCW4thSlowstart"
        '
        'LabelCCW4thMaskTime
        '
        Resources.ApplyResources(Me.LabelCCW4thMaskTime, "LabelCCW4thMaskTime")
        Me.LabelCCW4thMaskTime.Name = "LabelCCW4thMaskTime"
        '
        'LabelCCW4thDirection
        '
        Resources.ApplyResources(Me.LabelCCW4thDirection, "LabelCCW4thDirection")
        Me.LabelCCW4thDirection.Name = "LabelCCW4thDirection"
        '
        'LabelReParameter4th
        '
        Resources.ApplyResources(Me.LabelReParameter4th, "LabelReParameter4th")
        Me.LabelReParameter4th.Name = "LabelReParameter4th"
        '
        'NumericUpDownCCW4thSpeed
        '
        Resources.ApplyResources(Me.NumericUpDownCCW4thSpeed, "NumericUpDownCCW4thSpeed")
        Me.NumericUpDownCCW4thSpeed.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW4thSpeed.Name = "NumericUpDownCCW4thSpeed"
        '
        'LabelCCW4thRadical
        '
        Resources.ApplyResources(Me.LabelCCW4thRadical, "LabelCCW4thRadical")
        Me.LabelCCW4thRadical.Name = "LabelCCW4thRadical"
        '
        'LabelCCW4thSpeed
        '
        Resources.ApplyResources(Me.LabelCCW4thSpeed, "LabelCCW4thSpeed")
        Me.LabelCCW4thSpeed.Name = "LabelCCW4thSpeed"
        '
        'GroupBox4thCCWPhaseNOK
        '
        Me.GroupBox4thCCWPhaseNOK.Controls.Add(Me.LabelCCW4thNOKCondition)
        Me.GroupBox4thCCWPhaseNOK.Controls.Add(Me.NumericUpDownCCW4thUnderCurrent)
        Me.GroupBox4thCCWPhaseNOK.Controls.Add(Me.CheckBoxCCW4thUnderCurrent)
        Me.GroupBox4thCCWPhaseNOK.Controls.Add(Me.CheckBoxCCW4thOverCurrent)
        Me.GroupBox4thCCWPhaseNOK.Controls.Add(Me.CheckBoxCCW4thUnderTime)
        Me.GroupBox4thCCWPhaseNOK.Controls.Add(Me.CheckBoxCCW4thOverTime)
        Me.GroupBox4thCCWPhaseNOK.Controls.Add(Me.CheckBoxCCW4thUnderAngle)
        Me.GroupBox4thCCWPhaseNOK.Controls.Add(Me.CheckBoxCCW4thOverAngle)
        Me.GroupBox4thCCWPhaseNOK.Controls.Add(Me.CheckBoxCCW4thClutch)
        Me.GroupBox4thCCWPhaseNOK.Controls.Add(Me.NumericUpDownCCW4thOverCurrent)
        Me.GroupBox4thCCWPhaseNOK.Controls.Add(Me.NumericUpDownCCW4thUnderTime)
        Me.GroupBox4thCCWPhaseNOK.Controls.Add(Me.NumericUpDownCCW4thOverTime)
        Me.GroupBox4thCCWPhaseNOK.Controls.Add(Me.NumericUpDownCCW4thUnderAngle)
        Me.GroupBox4thCCWPhaseNOK.Controls.Add(Me.NumericUpDownCCW4thOverAngle)
        Me.GroupBox4thCCWPhaseNOK.Controls.Add(Me.LabelReNOKCondition4th)
        Resources.ApplyResources(Me.GroupBox4thCCWPhaseNOK, "GroupBox4thCCWPhaseNOK")
        Me.GroupBox4thCCWPhaseNOK.Name = "GroupBox4thCCWPhaseNOK"
        Me.GroupBox4thCCWPhaseNOK.TabStop = False
        '
        'LabelCCW4thNOKCondition
        '
        Resources.ApplyResources(Me.LabelCCW4thNOKCondition, "LabelCCW4thNOKCondition")
        Me.LabelCCW4thNOKCondition.Name = "LabelCCW4thNOKCondition"
        '
        'NumericUpDownCCW4thUnderCurrent
        '
        Resources.ApplyResources(Me.NumericUpDownCCW4thUnderCurrent, "NumericUpDownCCW4thUnderCurrent")
        Me.NumericUpDownCCW4thUnderCurrent.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCCW4thUnderCurrent.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW4thUnderCurrent.Name = "NumericUpDownCCW4thUnderCurrent"
        '
        'CheckBoxCCW4thUnderCurrent
        '
        Resources.ApplyResources(Me.CheckBoxCCW4thUnderCurrent, "CheckBoxCCW4thUnderCurrent")
        Me.CheckBoxCCW4thUnderCurrent.Name = "CheckBoxCCW4thUnderCurrent"
        Me.CheckBoxCCW4thUnderCurrent.UseVisualStyleBackColor = True
        '
        'CheckBoxCCW4thOverCurrent
        '
        Resources.ApplyResources(Me.CheckBoxCCW4thOverCurrent, "CheckBoxCCW4thOverCurrent")
        Me.CheckBoxCCW4thOverCurrent.Name = "CheckBoxCCW4thOverCurrent"
        Me.CheckBoxCCW4thOverCurrent.UseVisualStyleBackColor = True
        '
        'CheckBoxCCW4thUnderTime
        '
        Resources.ApplyResources(Me.CheckBoxCCW4thUnderTime, "CheckBoxCCW4thUnderTime")
        Me.CheckBoxCCW4thUnderTime.Name = "CheckBoxCCW4thUnderTime"
        Me.CheckBoxCCW4thUnderTime.UseVisualStyleBackColor = True
        '
        'CheckBoxCCW4thOverTime
        '
        Resources.ApplyResources(Me.CheckBoxCCW4thOverTime, "CheckBoxCCW4thOverTime")
        Me.CheckBoxCCW4thOverTime.Name = "CheckBoxCCW4thOverTime"
        Me.CheckBoxCCW4thOverTime.UseVisualStyleBackColor = True
        '
        'CheckBoxCCW4thUnderAngle
        '
        Resources.ApplyResources(Me.CheckBoxCCW4thUnderAngle, "CheckBoxCCW4thUnderAngle")
        Me.CheckBoxCCW4thUnderAngle.Name = "CheckBoxCCW4thUnderAngle"
        Me.CheckBoxCCW4thUnderAngle.UseVisualStyleBackColor = True
        '
        'CheckBoxCCW4thOverAngle
        '
        Resources.ApplyResources(Me.CheckBoxCCW4thOverAngle, "CheckBoxCCW4thOverAngle")
        Me.CheckBoxCCW4thOverAngle.Name = "CheckBoxCCW4thOverAngle"
        Me.CheckBoxCCW4thOverAngle.UseVisualStyleBackColor = True
        '
        'CheckBoxCCW4thClutch
        '
        Resources.ApplyResources(Me.CheckBoxCCW4thClutch, "CheckBoxCCW4thClutch")
        Me.CheckBoxCCW4thClutch.Name = "CheckBoxCCW4thClutch"
        Me.CheckBoxCCW4thClutch.UseVisualStyleBackColor = True
        '
        'NumericUpDownCCW4thOverCurrent
        '
        Resources.ApplyResources(Me.NumericUpDownCCW4thOverCurrent, "NumericUpDownCCW4thOverCurrent")
        Me.NumericUpDownCCW4thOverCurrent.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCCW4thOverCurrent.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW4thOverCurrent.Name = "NumericUpDownCCW4thOverCurrent"
        '
        'NumericUpDownCCW4thUnderTime
        '
        Me.NumericUpDownCCW4thUnderTime.DecimalPlaces = 1
        Resources.ApplyResources(Me.NumericUpDownCCW4thUnderTime, "NumericUpDownCCW4thUnderTime")
        Me.NumericUpDownCCW4thUnderTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCCW4thUnderTime.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW4thUnderTime.Name = "NumericUpDownCCW4thUnderTime"
        '
        'NumericUpDownCCW4thOverTime
        '
        Me.NumericUpDownCCW4thOverTime.DecimalPlaces = 1
        Resources.ApplyResources(Me.NumericUpDownCCW4thOverTime, "NumericUpDownCCW4thOverTime")
        Me.NumericUpDownCCW4thOverTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCCW4thOverTime.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW4thOverTime.Name = "NumericUpDownCCW4thOverTime"
        '
        'NumericUpDownCCW4thUnderAngle
        '
        Resources.ApplyResources(Me.NumericUpDownCCW4thUnderAngle, "NumericUpDownCCW4thUnderAngle")
        Me.NumericUpDownCCW4thUnderAngle.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW4thUnderAngle.Name = "NumericUpDownCCW4thUnderAngle"
        '
        'NumericUpDownCCW4thOverAngle
        '
        Resources.ApplyResources(Me.NumericUpDownCCW4thOverAngle, "NumericUpDownCCW4thOverAngle")
        Me.NumericUpDownCCW4thOverAngle.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW4thOverAngle.Name = "NumericUpDownCCW4thOverAngle"
        '
        'LabelReNOKCondition4th
        '
        Resources.ApplyResources(Me.LabelReNOKCondition4th, "LabelReNOKCondition4th")
        Me.LabelReNOKCondition4th.Name = "LabelReNOKCondition4th"
        '
        'CCW5thPhase
        '
        Me.CCW5thPhase.Controls.Add(Me.GroupBox5thCCWNextPhase)
        Me.CCW5thPhase.Controls.Add(Me.GroupBox5thCCWPhaseOK)
        Me.CCW5thPhase.Controls.Add(Me.GroupBox5thCCWPhaseParameter)
        Me.CCW5thPhase.Controls.Add(Me.GroupBox5thCCWPhaseNOK)
        Resources.ApplyResources(Me.CCW5thPhase, "CCW5thPhase")
        Me.CCW5thPhase.Name = "CCW5thPhase"
        '
        'GroupBox5thCCWNextPhase
        '
        Me.GroupBox5thCCWNextPhase.Controls.Add(Me.ComboBoxCCW5thPhaseBrake)
        Me.GroupBox5thCCWNextPhase.Controls.Add(Me.LabelCCW5thPhaseBrake)
        Me.GroupBox5thCCWNextPhase.Controls.Add(Me.ComboBoxCCW5thWaitCondition)
        Me.GroupBox5thCCWNextPhase.Controls.Add(Me.LabelReNextPhase5th)
        Me.GroupBox5thCCWNextPhase.Controls.Add(Me.NumericUpDownCCW5thWaitCondition)
        Me.GroupBox5thCCWNextPhase.Controls.Add(Me.CheckBoxCCW5thLastPhase)
        Me.GroupBox5thCCWNextPhase.Controls.Add(Me.LabelCCW5thWaitConditionUnit)
        Me.GroupBox5thCCWNextPhase.Controls.Add(Me.LabelCCW5thLastPhase)
        Me.GroupBox5thCCWNextPhase.Controls.Add(Me.ComboBoxCCW5thOKIndicate)
        Me.GroupBox5thCCWNextPhase.Controls.Add(Me.LabelCCW5thWaitCondition)
        Me.GroupBox5thCCWNextPhase.Controls.Add(Me.LabelCCW5thIndicate)
        Resources.ApplyResources(Me.GroupBox5thCCWNextPhase, "GroupBox5thCCWNextPhase")
        Me.GroupBox5thCCWNextPhase.Name = "GroupBox5thCCWNextPhase"
        Me.GroupBox5thCCWNextPhase.TabStop = False
        '
        'ComboBoxCCW5thPhaseBrake
        '
        Resources.ApplyResources(Me.ComboBoxCCW5thPhaseBrake, "ComboBoxCCW5thPhaseBrake")
        Me.ComboBoxCCW5thPhaseBrake.FormattingEnabled = True
        Me.ComboBoxCCW5thPhaseBrake.Name = "ComboBoxCCW5thPhaseBrake"
        '
        'LabelCCW5thPhaseBrake
        '
        Resources.ApplyResources(Me.LabelCCW5thPhaseBrake, "LabelCCW5thPhaseBrake")
        Me.LabelCCW5thPhaseBrake.Name = "LabelCCW5thPhaseBrake"
        '
        'ComboBoxCCW5thWaitCondition
        '
        Resources.ApplyResources(Me.ComboBoxCCW5thWaitCondition, "ComboBoxCCW5thWaitCondition")
        Me.ComboBoxCCW5thWaitCondition.FormattingEnabled = True
        Me.ComboBoxCCW5thWaitCondition.Name = "ComboBoxCCW5thWaitCondition"
        '
        'LabelReNextPhase5th
        '
        Resources.ApplyResources(Me.LabelReNextPhase5th, "LabelReNextPhase5th")
        Me.LabelReNextPhase5th.Name = "LabelReNextPhase5th"
        '
        'NumericUpDownCCW5thWaitCondition
        '
        Me.NumericUpDownCCW5thWaitCondition.DecimalPlaces = 1
        Resources.ApplyResources(Me.NumericUpDownCCW5thWaitCondition, "NumericUpDownCCW5thWaitCondition")
        Me.NumericUpDownCCW5thWaitCondition.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCCW5thWaitCondition.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW5thWaitCondition.Name = "NumericUpDownCCW5thWaitCondition"
        '
        'CheckBoxCCW5thLastPhase
        '
        Resources.ApplyResources(Me.CheckBoxCCW5thLastPhase, "CheckBoxCCW5thLastPhase")
        Me.CheckBoxCCW5thLastPhase.Name = "CheckBoxCCW5thLastPhase"
        Me.CheckBoxCCW5thLastPhase.UseVisualStyleBackColor = True
        '
        'LabelCCW5thWaitConditionUnit
        '
        Resources.ApplyResources(Me.LabelCCW5thWaitConditionUnit, "LabelCCW5thWaitConditionUnit")
        Me.LabelCCW5thWaitConditionUnit.Name = "LabelCCW5thWaitConditionUnit"
        '
        'LabelCCW5thLastPhase
        '
        Resources.ApplyResources(Me.LabelCCW5thLastPhase, "LabelCCW5thLastPhase")
        Me.LabelCCW5thLastPhase.Name = "LabelCCW5thLastPhase"
        '
        'ComboBoxCCW5thOKIndicate
        '
        Resources.ApplyResources(Me.ComboBoxCCW5thOKIndicate, "ComboBoxCCW5thOKIndicate")
        Me.ComboBoxCCW5thOKIndicate.FormattingEnabled = True
        Me.ComboBoxCCW5thOKIndicate.Name = "ComboBoxCCW5thOKIndicate"
        '
        'LabelCCW5thWaitCondition
        '
        Resources.ApplyResources(Me.LabelCCW5thWaitCondition, "LabelCCW5thWaitCondition")
        Me.LabelCCW5thWaitCondition.Name = "LabelCCW5thWaitCondition"
        '
        'LabelCCW5thIndicate
        '
        Resources.ApplyResources(Me.LabelCCW5thIndicate, "LabelCCW5thIndicate")
        Me.LabelCCW5thIndicate.Name = "LabelCCW5thIndicate"
        '
        'GroupBox5thCCWPhaseOK
        '
        Me.GroupBox5thCCWPhaseOK.Controls.Add(Me.NumericUpDownCCW5thCondition2)
        Me.GroupBox5thCCWPhaseOK.Controls.Add(Me.LabelCCW5thConditionUnit2)
        Me.GroupBox5thCCWPhaseOK.Controls.Add(Me.CheckBoxCCW5thJudgement)
        Me.GroupBox5thCCWPhaseOK.Controls.Add(Me.LabelReOKCondition5th)
        Me.GroupBox5thCCWPhaseOK.Controls.Add(Me.LabelCCW5thJudgement)
        Me.GroupBox5thCCWPhaseOK.Controls.Add(Me.ComboBoxCCW5thCondition)
        Me.GroupBox5thCCWPhaseOK.Controls.Add(Me.LabelCCW5thCondition)
        Me.GroupBox5thCCWPhaseOK.Controls.Add(Me.NumericUpDownCCW5thCondition)
        Me.GroupBox5thCCWPhaseOK.Controls.Add(Me.LabelCCW5thConditionUnit)
        Resources.ApplyResources(Me.GroupBox5thCCWPhaseOK, "GroupBox5thCCWPhaseOK")
        Me.GroupBox5thCCWPhaseOK.Name = "GroupBox5thCCWPhaseOK"
        Me.GroupBox5thCCWPhaseOK.TabStop = False
        '
        'NumericUpDownCCW5thCondition2
        '
        Resources.ApplyResources(Me.NumericUpDownCCW5thCondition2, "NumericUpDownCCW5thCondition2")
        Me.NumericUpDownCCW5thCondition2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCCW5thCondition2.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW5thCondition2.Name = "NumericUpDownCCW5thCondition2"
        '
        'LabelCCW5thConditionUnit2
        '
        Resources.ApplyResources(Me.LabelCCW5thConditionUnit2, "LabelCCW5thConditionUnit2")
        Me.LabelCCW5thConditionUnit2.Name = "LabelCCW5thConditionUnit2"
        '
        'CheckBoxCCW5thJudgement
        '
        Resources.ApplyResources(Me.CheckBoxCCW5thJudgement, "CheckBoxCCW5thJudgement")
        Me.CheckBoxCCW5thJudgement.Name = "CheckBoxCCW5thJudgement"
        Me.CheckBoxCCW5thJudgement.UseVisualStyleBackColor = True
        '
        'LabelReOKCondition5th
        '
        Resources.ApplyResources(Me.LabelReOKCondition5th, "LabelReOKCondition5th")
        Me.LabelReOKCondition5th.Name = "LabelReOKCondition5th"
        '
        'LabelCCW5thJudgement
        '
        Resources.ApplyResources(Me.LabelCCW5thJudgement, "LabelCCW5thJudgement")
        Me.LabelCCW5thJudgement.Name = "LabelCCW5thJudgement"
        '
        'ComboBoxCCW5thCondition
        '
        Resources.ApplyResources(Me.ComboBoxCCW5thCondition, "ComboBoxCCW5thCondition")
        Me.ComboBoxCCW5thCondition.FormattingEnabled = True
        Me.ComboBoxCCW5thCondition.Name = "ComboBoxCCW5thCondition"
        '
        'LabelCCW5thCondition
        '
        Resources.ApplyResources(Me.LabelCCW5thCondition, "LabelCCW5thCondition")
        Me.LabelCCW5thCondition.Name = "LabelCCW5thCondition"
        '
        'NumericUpDownCCW5thCondition
        '
        Resources.ApplyResources(Me.NumericUpDownCCW5thCondition, "NumericUpDownCCW5thCondition")
        Me.NumericUpDownCCW5thCondition.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW5thCondition.Name = "NumericUpDownCCW5thCondition"
        '
        'LabelCCW5thConditionUnit
        '
        Resources.ApplyResources(Me.LabelCCW5thConditionUnit, "LabelCCW5thConditionUnit")
        Me.LabelCCW5thConditionUnit.Name = "LabelCCW5thConditionUnit"
        '
        'GroupBox5thCCWPhaseParameter
        '
        Me.GroupBox5thCCWPhaseParameter.Controls.Add(Me.NumericUpDownCCW5thSlowstart)
        Me.GroupBox5thCCWPhaseParameter.Controls.Add(Me.ComboBoxCCW5thDirection)
        Me.GroupBox5thCCWPhaseParameter.Controls.Add(Me.NumericUpDownCCW5thMaskTime)
        Me.GroupBox5thCCWPhaseParameter.Controls.Add(Me.LabelCCW5thSlowstart)
        Me.GroupBox5thCCWPhaseParameter.Controls.Add(Me.LabelCCW5thMaskTime)
        Me.GroupBox5thCCWPhaseParameter.Controls.Add(Me.LabelCCW5thDirection)
        Me.GroupBox5thCCWPhaseParameter.Controls.Add(Me.LabelReParameter5th)
        Me.GroupBox5thCCWPhaseParameter.Controls.Add(Me.LabelCCW5thRadical)
        Me.GroupBox5thCCWPhaseParameter.Controls.Add(Me.NumericUpDownCCW5thSpeed)
        Me.GroupBox5thCCWPhaseParameter.Controls.Add(Me.LabelCCW5thSpeed)
        Resources.ApplyResources(Me.GroupBox5thCCWPhaseParameter, "GroupBox5thCCWPhaseParameter")
        Me.GroupBox5thCCWPhaseParameter.Name = "GroupBox5thCCWPhaseParameter"
        Me.GroupBox5thCCWPhaseParameter.TabStop = False
        '
        'NumericUpDownCCW5thSlowstart
        '
        Me.NumericUpDownCCW5thSlowstart.DecimalPlaces = 2
        Resources.ApplyResources(Me.NumericUpDownCCW5thSlowstart, "NumericUpDownCCW5thSlowstart")
        Me.NumericUpDownCCW5thSlowstart.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCCW5thSlowstart.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW5thSlowstart.Name = "NumericUpDownCCW5thSlowstart"
        '
        'ComboBoxCCW5thDirection
        '
        Resources.ApplyResources(Me.ComboBoxCCW5thDirection, "ComboBoxCCW5thDirection")
        Me.ComboBoxCCW5thDirection.FormattingEnabled = True
        Me.ComboBoxCCW5thDirection.Name = "ComboBoxCCW5thDirection"
        '
        'NumericUpDownCCW5thMaskTime
        '
        Me.NumericUpDownCCW5thMaskTime.DecimalPlaces = 1
        Resources.ApplyResources(Me.NumericUpDownCCW5thMaskTime, "NumericUpDownCCW5thMaskTime")
        Me.NumericUpDownCCW5thMaskTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCCW5thMaskTime.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW5thMaskTime.Name = "NumericUpDownCCW5thMaskTime"
        '
        'LabelCCW5thSlowstart
        '
        Resources.ApplyResources(Me.LabelCCW5thSlowstart, "LabelCCW5thSlowstart")
        Me.LabelCCW5thSlowstart.Name = "LabelCCW5thSlowstart"
        '
        'LabelCCW5thMaskTime
        '
        Resources.ApplyResources(Me.LabelCCW5thMaskTime, "LabelCCW5thMaskTime")
        Me.LabelCCW5thMaskTime.Name = "LabelCCW5thMaskTime"
        '
        'LabelCCW5thDirection
        '
        Resources.ApplyResources(Me.LabelCCW5thDirection, "LabelCCW5thDirection")
        Me.LabelCCW5thDirection.Name = "LabelCCW5thDirection"
        '
        'LabelReParameter5th
        '
        Resources.ApplyResources(Me.LabelReParameter5th, "LabelReParameter5th")
        Me.LabelReParameter5th.Name = "LabelReParameter5th"
        '
        'LabelCCW5thRadical
        '
        Resources.ApplyResources(Me.LabelCCW5thRadical, "LabelCCW5thRadical")
        Me.LabelCCW5thRadical.Name = "LabelCCW5thRadical"
        '
        'NumericUpDownCCW5thSpeed
        '
        Resources.ApplyResources(Me.NumericUpDownCCW5thSpeed, "NumericUpDownCCW5thSpeed")
        Me.NumericUpDownCCW5thSpeed.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW5thSpeed.Name = "NumericUpDownCCW5thSpeed"
        '
        'LabelCCW5thSpeed
        '
        Resources.ApplyResources(Me.LabelCCW5thSpeed, "LabelCCW5thSpeed")
        Me.LabelCCW5thSpeed.Name = "LabelCCW5thSpeed"
        '
        'GroupBox5thCCWPhaseNOK
        '
        Me.GroupBox5thCCWPhaseNOK.Controls.Add(Me.LabelCCW5thNOKCondition)
        Me.GroupBox5thCCWPhaseNOK.Controls.Add(Me.NumericUpDownCCW5thUnderCurrent)
        Me.GroupBox5thCCWPhaseNOK.Controls.Add(Me.CheckBoxCCW5thUnderCurrent)
        Me.GroupBox5thCCWPhaseNOK.Controls.Add(Me.CheckBoxCCW5thOverCurrent)
        Me.GroupBox5thCCWPhaseNOK.Controls.Add(Me.CheckBoxCCW5thUnderTime)
        Me.GroupBox5thCCWPhaseNOK.Controls.Add(Me.CheckBoxCCW5thOverTime)
        Me.GroupBox5thCCWPhaseNOK.Controls.Add(Me.CheckBoxCCW5thUnderAngle)
        Me.GroupBox5thCCWPhaseNOK.Controls.Add(Me.CheckBoxCCW5thOverAngle)
        Me.GroupBox5thCCWPhaseNOK.Controls.Add(Me.CheckBoxCCW5thClutch)
        Me.GroupBox5thCCWPhaseNOK.Controls.Add(Me.NumericUpDownCCW5thOverCurrent)
        Me.GroupBox5thCCWPhaseNOK.Controls.Add(Me.NumericUpDownCCW5thUnderTime)
        Me.GroupBox5thCCWPhaseNOK.Controls.Add(Me.NumericUpDownCCW5thOverTime)
        Me.GroupBox5thCCWPhaseNOK.Controls.Add(Me.NumericUpDownCCW5thUnderAngle)
        Me.GroupBox5thCCWPhaseNOK.Controls.Add(Me.NumericUpDownCCW5thOverAngle)
        Me.GroupBox5thCCWPhaseNOK.Controls.Add(Me.LabelReNOKCondition5th)
        Resources.ApplyResources(Me.GroupBox5thCCWPhaseNOK, "GroupBox5thCCWPhaseNOK")
        Me.GroupBox5thCCWPhaseNOK.Name = "GroupBox5thCCWPhaseNOK"
        Me.GroupBox5thCCWPhaseNOK.TabStop = False
        '
        'LabelCCW5thNOKCondition
        '
        Resources.ApplyResources(Me.LabelCCW5thNOKCondition, "LabelCCW5thNOKCondition")
        Me.LabelCCW5thNOKCondition.Name = "LabelCCW5thNOKCondition"
        '
        'NumericUpDownCCW5thUnderCurrent
        '
        Resources.ApplyResources(Me.NumericUpDownCCW5thUnderCurrent, "NumericUpDownCCW5thUnderCurrent")
        Me.NumericUpDownCCW5thUnderCurrent.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCCW5thUnderCurrent.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW5thUnderCurrent.Name = "NumericUpDownCCW5thUnderCurrent"
        '
        'CheckBoxCCW5thUnderCurrent
        '
        Resources.ApplyResources(Me.CheckBoxCCW5thUnderCurrent, "CheckBoxCCW5thUnderCurrent")
        Me.CheckBoxCCW5thUnderCurrent.Name = "CheckBoxCCW5thUnderCurrent"
        Me.CheckBoxCCW5thUnderCurrent.UseVisualStyleBackColor = True
        '
        'CheckBoxCCW5thOverCurrent
        '
        Resources.ApplyResources(Me.CheckBoxCCW5thOverCurrent, "CheckBoxCCW5thOverCurrent")
        Me.CheckBoxCCW5thOverCurrent.Name = "CheckBoxCCW5thOverCurrent"
        Me.CheckBoxCCW5thOverCurrent.UseVisualStyleBackColor = True
        '
        'CheckBoxCCW5thUnderTime
        '
        Resources.ApplyResources(Me.CheckBoxCCW5thUnderTime, "CheckBoxCCW5thUnderTime")
        Me.CheckBoxCCW5thUnderTime.Name = "CheckBoxCCW5thUnderTime"
        Me.CheckBoxCCW5thUnderTime.UseVisualStyleBackColor = True
        '
        'CheckBoxCCW5thOverTime
        '
        Resources.ApplyResources(Me.CheckBoxCCW5thOverTime, "CheckBoxCCW5thOverTime")
        Me.CheckBoxCCW5thOverTime.Name = "CheckBoxCCW5thOverTime"
        Me.CheckBoxCCW5thOverTime.UseVisualStyleBackColor = True
        '
        'CheckBoxCCW5thUnderAngle
        '
        Resources.ApplyResources(Me.CheckBoxCCW5thUnderAngle, "CheckBoxCCW5thUnderAngle")
        Me.CheckBoxCCW5thUnderAngle.Name = "CheckBoxCCW5thUnderAngle"
        Me.CheckBoxCCW5thUnderAngle.UseVisualStyleBackColor = True
        '
        'CheckBoxCCW5thOverAngle
        '
        Resources.ApplyResources(Me.CheckBoxCCW5thOverAngle, "CheckBoxCCW5thOverAngle")
        Me.CheckBoxCCW5thOverAngle.Name = "CheckBoxCCW5thOverAngle"
        Me.CheckBoxCCW5thOverAngle.UseVisualStyleBackColor = True
        '
        'CheckBoxCCW5thClutch
        '
        Resources.ApplyResources(Me.CheckBoxCCW5thClutch, "CheckBoxCCW5thClutch")
        Me.CheckBoxCCW5thClutch.Name = "CheckBoxCCW5thClutch"
        Me.CheckBoxCCW5thClutch.UseVisualStyleBackColor = True
        '
        'NumericUpDownCCW5thOverCurrent
        '
        Resources.ApplyResources(Me.NumericUpDownCCW5thOverCurrent, "NumericUpDownCCW5thOverCurrent")
        Me.NumericUpDownCCW5thOverCurrent.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCCW5thOverCurrent.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW5thOverCurrent.Name = "NumericUpDownCCW5thOverCurrent"
        '
        'NumericUpDownCCW5thUnderTime
        '
        Me.NumericUpDownCCW5thUnderTime.DecimalPlaces = 1
        Resources.ApplyResources(Me.NumericUpDownCCW5thUnderTime, "NumericUpDownCCW5thUnderTime")
        Me.NumericUpDownCCW5thUnderTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCCW5thUnderTime.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW5thUnderTime.Name = "NumericUpDownCCW5thUnderTime"
        '
        'NumericUpDownCCW5thOverTime
        '
        Me.NumericUpDownCCW5thOverTime.DecimalPlaces = 1
        Resources.ApplyResources(Me.NumericUpDownCCW5thOverTime, "NumericUpDownCCW5thOverTime")
        Me.NumericUpDownCCW5thOverTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCCW5thOverTime.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW5thOverTime.Name = "NumericUpDownCCW5thOverTime"
        '
        'NumericUpDownCCW5thUnderAngle
        '
        Resources.ApplyResources(Me.NumericUpDownCCW5thUnderAngle, "NumericUpDownCCW5thUnderAngle")
        Me.NumericUpDownCCW5thUnderAngle.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW5thUnderAngle.Name = "NumericUpDownCCW5thUnderAngle"
        '
        'NumericUpDownCCW5thOverAngle
        '
        Resources.ApplyResources(Me.NumericUpDownCCW5thOverAngle, "NumericUpDownCCW5thOverAngle")
        Me.NumericUpDownCCW5thOverAngle.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW5thOverAngle.Name = "NumericUpDownCCW5thOverAngle"
        '
        'LabelReNOKCondition5th
        '
        Resources.ApplyResources(Me.LabelReNOKCondition5th, "LabelReNOKCondition5th")
        Me.LabelReNOKCondition5th.Name = "LabelReNOKCondition5th"
        '
        'CCW6thPhase
        '
        Me.CCW6thPhase.Controls.Add(Me.GroupBox6thCCWNextPhase)
        Me.CCW6thPhase.Controls.Add(Me.GroupBox6thCCWPhaseOK)
        Me.CCW6thPhase.Controls.Add(Me.GroupBox6thCCWPhaseParameter)
        Me.CCW6thPhase.Controls.Add(Me.GroupBox6thCCWPhaseNOK)
        Resources.ApplyResources(Me.CCW6thPhase, "CCW6thPhase")
        Me.CCW6thPhase.Name = "CCW6thPhase"
        '
        'GroupBox6thCCWNextPhase
        '
        Me.GroupBox6thCCWNextPhase.Controls.Add(Me.LabelCCW6thIndicate)
        Me.GroupBox6thCCWNextPhase.Controls.Add(Me.ComboBoxCCW6thPhaseBrake)
        Me.GroupBox6thCCWNextPhase.Controls.Add(Me.LabelCCW6thPhaseBrake)
        Me.GroupBox6thCCWNextPhase.Controls.Add(Me.ComboBoxCCW6thWaitCondition)
        Me.GroupBox6thCCWNextPhase.Controls.Add(Me.LabelReNextPhase6th)
        Me.GroupBox6thCCWNextPhase.Controls.Add(Me.ComboBoxCCW6thOKIndicate)
        Me.GroupBox6thCCWNextPhase.Controls.Add(Me.NumericUpDownCCW6thWaitCondition)
        Me.GroupBox6thCCWNextPhase.Controls.Add(Me.CheckBoxCCW6thLastPhase)
        Me.GroupBox6thCCWNextPhase.Controls.Add(Me.LabelCCW6thWaitConditionUnit)
        Me.GroupBox6thCCWNextPhase.Controls.Add(Me.LabelCCW6thLastPhase)
        Me.GroupBox6thCCWNextPhase.Controls.Add(Me.LabelCCW6thWaitCondition)
        Resources.ApplyResources(Me.GroupBox6thCCWNextPhase, "GroupBox6thCCWNextPhase")
        Me.GroupBox6thCCWNextPhase.Name = "GroupBox6thCCWNextPhase"
        Me.GroupBox6thCCWNextPhase.TabStop = False
        '
        'LabelCCW6thIndicate
        '
        Resources.ApplyResources(Me.LabelCCW6thIndicate, "LabelCCW6thIndicate")
        Me.LabelCCW6thIndicate.Name = "LabelCCW6thIndicate"
        '
        'ComboBoxCCW6thPhaseBrake
        '
        Resources.ApplyResources(Me.ComboBoxCCW6thPhaseBrake, "ComboBoxCCW6thPhaseBrake")
        Me.ComboBoxCCW6thPhaseBrake.FormattingEnabled = True
        Me.ComboBoxCCW6thPhaseBrake.Name = "ComboBoxCCW6thPhaseBrake"
        '
        'LabelCCW6thPhaseBrake
        '
        Resources.ApplyResources(Me.LabelCCW6thPhaseBrake, "LabelCCW6thPhaseBrake")
        Me.LabelCCW6thPhaseBrake.Name = "LabelCCW6thPhaseBrake"
        '
        'ComboBoxCCW6thWaitCondition
        '
        Resources.ApplyResources(Me.ComboBoxCCW6thWaitCondition, "ComboBoxCCW6thWaitCondition")
        Me.ComboBoxCCW6thWaitCondition.FormattingEnabled = True
        Me.ComboBoxCCW6thWaitCondition.Name = "ComboBoxCCW6thWaitCondition"
        '
        'LabelReNextPhase6th
        '
        Resources.ApplyResources(Me.LabelReNextPhase6th, "LabelReNextPhase6th")
        Me.LabelReNextPhase6th.Name = "LabelReNextPhase6th"
        '
        'ComboBoxCCW6thOKIndicate
        '
        Resources.ApplyResources(Me.ComboBoxCCW6thOKIndicate, "ComboBoxCCW6thOKIndicate")
        Me.ComboBoxCCW6thOKIndicate.FormattingEnabled = True
        Me.ComboBoxCCW6thOKIndicate.Name = "ComboBoxCCW6thOKIndicate"
        '
        'NumericUpDownCCW6thWaitCondition
        '
        Me.NumericUpDownCCW6thWaitCondition.DecimalPlaces = 1
        Resources.ApplyResources(Me.NumericUpDownCCW6thWaitCondition, "NumericUpDownCCW6thWaitCondition")
        Me.NumericUpDownCCW6thWaitCondition.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCCW6thWaitCondition.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW6thWaitCondition.Name = "NumericUpDownCCW6thWaitCondition"
        '
        'CheckBoxCCW6thLastPhase
        '
        Resources.ApplyResources(Me.CheckBoxCCW6thLastPhase, "CheckBoxCCW6thLastPhase")
        Me.CheckBoxCCW6thLastPhase.Name = "CheckBoxCCW6thLastPhase"
        Me.CheckBoxCCW6thLastPhase.UseVisualStyleBackColor = True
        '
        'LabelCCW6thWaitConditionUnit
        '
        Resources.ApplyResources(Me.LabelCCW6thWaitConditionUnit, "LabelCCW6thWaitConditionUnit")
        Me.LabelCCW6thWaitConditionUnit.Name = "LabelCCW6thWaitConditionUnit"
        '
        'LabelCCW6thLastPhase
        '
        Resources.ApplyResources(Me.LabelCCW6thLastPhase, "LabelCCW6thLastPhase")
        Me.LabelCCW6thLastPhase.Name = "LabelCCW6thLastPhase"
        '
        'LabelCCW6thWaitCondition
        '
        Resources.ApplyResources(Me.LabelCCW6thWaitCondition, "LabelCCW6thWaitCondition")
        Me.LabelCCW6thWaitCondition.Name = "LabelCCW6thWaitCondition"
        '
        'GroupBox6thCCWPhaseOK
        '
        Me.GroupBox6thCCWPhaseOK.Controls.Add(Me.NumericUpDownCCW6thCondition2)
        Me.GroupBox6thCCWPhaseOK.Controls.Add(Me.CheckBoxCCW6thJudgement)
        Me.GroupBox6thCCWPhaseOK.Controls.Add(Me.LabelCCW6thConditionUnit2)
        Me.GroupBox6thCCWPhaseOK.Controls.Add(Me.LabelCCW6thJudgement)
        Me.GroupBox6thCCWPhaseOK.Controls.Add(Me.LabelReOKCondition6th)
        Me.GroupBox6thCCWPhaseOK.Controls.Add(Me.ComboBoxCCW6thCondition)
        Me.GroupBox6thCCWPhaseOK.Controls.Add(Me.LabelCCW6thCondition)
        Me.GroupBox6thCCWPhaseOK.Controls.Add(Me.LabelCCW6thConditionUnit)
        Me.GroupBox6thCCWPhaseOK.Controls.Add(Me.NumericUpDownCCW6thCondition)
        Resources.ApplyResources(Me.GroupBox6thCCWPhaseOK, "GroupBox6thCCWPhaseOK")
        Me.GroupBox6thCCWPhaseOK.Name = "GroupBox6thCCWPhaseOK"
        Me.GroupBox6thCCWPhaseOK.TabStop = False
        '
        'NumericUpDownCCW6thCondition2
        '
        Resources.ApplyResources(Me.NumericUpDownCCW6thCondition2, "NumericUpDownCCW6thCondition2")
        Me.NumericUpDownCCW6thCondition2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCCW6thCondition2.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCCW6thCondition2.Name = "NumericUpDownCCW6thCondition2"
        '
        'CheckBoxCCW6thJudgement
        '
        Resources.ApplyResources(Me.CheckBoxCCW6thJudgement, "CheckBoxCCW6thJudgement")
        Me.CheckBoxCCW6thJudgement.Name = "CheckBoxCCW6thJudgement"
    End Sub
#End Region

End Class
