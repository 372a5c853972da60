Partial Class RalsanexForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents NumericUpDownCW7thWaitCondition As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBoxCW7thLastPhase As System.Windows.Forms.CheckBox
    Friend WithEvents LabelCW7thWaitConditionUnit As System.Windows.Forms.Label
    Friend WithEvents LabelCW7thLastPhase As System.Windows.Forms.Label
    Friend WithEvents LabelCW7thWaitCondition As System.Windows.Forms.Label
    Friend WithEvents GroupBox7thCWPhaseOK As System.Windows.Forms.GroupBox
    Friend WithEvents LabelFwOKCondition7th As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCW7thCondition As System.Windows.Forms.ComboBox
    Friend WithEvents LabelCW7thCondition As System.Windows.Forms.Label
    Friend WithEvents LabelCW7thConditionUnit As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCW7thCondition As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox7thCWPhaseParameter As System.Windows.Forms.GroupBox
    Friend WithEvents LabelCW7thIndicate As System.Windows.Forms.Label
    Friend WithEvents LabelCW7thRadical As System.Windows.Forms.Label
    Friend WithEvents LabelCW7thSlowstart As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCW7thDirection As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDownCW7thMaskTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelCW7thMaskTime As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCW7thOKIndicate As System.Windows.Forms.ComboBox
    Friend WithEvents LabelCW7thDirection As System.Windows.Forms.Label
    Friend WithEvents LabelCW7thSpeed As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCW7thSlowstart As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelFwParameter7th As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCW7thSpeed As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox7thCWPhaseNOK As System.Windows.Forms.GroupBox
    Friend WithEvents NumericUpDownCW7thUnderCurrent As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBoxCW7thUnderCurrent As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCW7thOverCurrent As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCW7thUnderTime As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCW7thOverTime As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCW7thUnderAngle As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCW7thOverAngle As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCW7thClutch As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDownCW7thOverCurrent As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownCW7thUnderTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownCW7thOverTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownCW7thUnderAngle As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownCW7thOverAngle As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelFwNOKCondition7th As System.Windows.Forms.Label
    Friend WithEvents TabControlCCWPhase As System.Windows.Forms.TabControl
    Friend WithEvents CCW1stPhase As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1stCCWNextPhase As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxCCW1stJudgement As System.Windows.Forms.CheckBox
    Friend WithEvents LabelCCW1stJudgement As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCCW1stWaitCondition As System.Windows.Forms.ComboBox
    Friend WithEvents LabelReNextPhase1st As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCCW1stWaitCondition As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBoxCCW1stLastPhase As System.Windows.Forms.CheckBox
    Friend WithEvents LabelCCW1stWaitConditionUnit As System.Windows.Forms.Label
    Friend WithEvents LabelCCW1stLastPhase As System.Windows.Forms.Label

End Class
