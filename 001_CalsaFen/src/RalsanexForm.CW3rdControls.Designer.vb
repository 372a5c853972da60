Partial Class RalsanexForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents ComboBoxCW2ndCondition As System.Windows.Forms.ComboBox
    Friend WithEvents LabelCW2ndCondition As System.Windows.Forms.Label
    Friend WithEvents LabelCW2ndConditionUnit As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCW2ndCondition As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownCW2ndMaskTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelCW2ndMaskTime As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCW2ndDirection As System.Windows.Forms.ComboBox
    Friend WithEvents LabelCW2ndSlowstart As System.Windows.Forms.Label
    Friend WithEvents LabelCW2ndDirection As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCW2ndSpeed As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelCW2ndSpeed As System.Windows.Forms.Label
    Friend WithEvents LabelCW2ndRadical As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCW2ndSlowstart As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox3rdCWNextPhase As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxCW3rdJudgement As System.Windows.Forms.CheckBox
    Friend WithEvents LabelCW3rdJudgement As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCW3rdWaitCondition As System.Windows.Forms.ComboBox
    Friend WithEvents LabelFwNextPhase3rd As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCW3rdWaitCondition As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBoxCW3rdLastPhase As System.Windows.Forms.CheckBox
    Friend WithEvents LabelCW3rdWaitConditionUnit As System.Windows.Forms.Label
    Friend WithEvents LabelCW3rdLastPhase As System.Windows.Forms.Label
    Friend WithEvents LabelCW3rdWaitCondition As System.Windows.Forms.Label
    Friend WithEvents GroupBox3rdCWPhaseOK As System.Windows.Forms.GroupBox
    Friend WithEvents LabelFwOKCondition3rd As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCW3rdCondition As System.Windows.Forms.ComboBox
    Friend WithEvents LabelCW3rdCondition As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCW3rdCondition As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelCW3rdConditionUnit As System.Windows.Forms.Label
    Friend WithEvents GroupBox3rdCWPhaseParameter As System.Windows.Forms.GroupBox
    Friend WithEvents NumericUpDownCW3rdSlowstart As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBoxCW3rdDirection As System.Windows.Forms.ComboBox
    Friend WithEvents LabelCW3rdSlowstart As System.Windows.Forms.Label
    Friend WithEvents LabelCW3rdDirection As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCW3rdMaskTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelCW3rdMaskTime As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCW3rdOKIndicate As System.Windows.Forms.ComboBox
    Friend WithEvents LabelCW3rdIndicate As System.Windows.Forms.Label
    Friend WithEvents LabelFwParameter3rd As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCW3rdSpeed As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelCW3rdRadical As System.Windows.Forms.Label
    Friend WithEvents LabelCW3rdSpeed As System.Windows.Forms.Label
    Friend WithEvents GroupBox3rdCWPhaseNOK As System.Windows.Forms.GroupBox
    Friend WithEvents NumericUpDownCW3rdUnderCurrent As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBoxCW3rdUnderCurrent As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCW3rdOverCurrent As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCW3rdUnderTime As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCW3rdOverTime As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCW3rdUnderAngle As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCW3rdOverAngle As System.Windows.Forms.CheckBox

End Class
