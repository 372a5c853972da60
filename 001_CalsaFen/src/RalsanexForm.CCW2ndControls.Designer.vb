Partial Class RalsanexForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents NumericUpDownCCW2ndWaitCondition As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBoxCCW2ndLastPhase As System.Windows.Forms.CheckBox
    Friend WithEvents LabelCCW2ndWaitConditionUnit As System.Windows.Forms.Label
    Friend WithEvents LabelCCW2ndLastPhase As System.Windows.Forms.Label
    Friend WithEvents LabelCCW2ndWaitCondition As System.Windows.Forms.Label
    Friend WithEvents GroupBox2ndCCWPhaseNOK As System.Windows.Forms.GroupBox
    Friend WithEvents NumericUpDownCCW2ndUnderCurrent As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBoxCCW2ndUnderCurrent As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCCW2ndOverCurrent As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCCW2ndUnderTime As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCCW2ndOverTime As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCCW2ndUnderAngle As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCCW2ndOverAngle As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCCW2ndClutch As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDownCCW2ndOverCurrent As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownCCW2ndUnderTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownCCW2ndOverTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownCCW2ndUnderAngle As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownCCW2ndOverAngle As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelReNOKCondition2nd As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCCW2ndSlowstart As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBoxCCW2ndOKIndicate As System.Windows.Forms.ComboBox
    Friend WithEvents LabelCCW2ndIndicate As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCCW3rdCondition As System.Windows.Forms.ComboBox
    Friend WithEvents LabelCCW3rdCondition As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCCW3rdCondition As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelCCW3rdConditionUnit As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCCW3rdDirection As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDownCCW3rdMaskTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelCCW3rdSlowstart As System.Windows.Forms.Label
    Friend WithEvents LabelCCW3rdMaskTime As System.Windows.Forms.Label
    Friend WithEvents LabelCCW3rdDirection As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCCW3rdSpeed As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelCCW3rdRadical As System.Windows.Forms.Label
    Friend WithEvents LabelCCW3rdSpeed As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCCW4thCondition As System.Windows.Forms.ComboBox
    Friend WithEvents LabelCCW4thCondition As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCCW4thCondition As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelCCW4thConditionUnit As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCCW4thDirection As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDownCCW4thMaskTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelCCW4thSlowstart As System.Windows.Forms.Label
    Friend WithEvents LabelCCW4thMaskTime As System.Windows.Forms.Label
    Friend WithEvents LabelCCW4thDirection As System.Windows.Forms.Label
End Class
