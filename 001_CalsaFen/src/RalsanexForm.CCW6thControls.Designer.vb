Partial Class RalsanexForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents NumericUpDownCCW4thSpeed As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelCCW4thRadical As System.Windows.Forms.Label
    Friend WithEvents LabelCCW4thSpeed As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCCW5thCondition As System.Windows.Forms.ComboBox
    Friend WithEvents LabelCCW5thCondition As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCCW5thCondition As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelCCW5thConditionUnit As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCCW5thDirection As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDownCCW5thMaskTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelCCW5thSlowstart As System.Windows.Forms.Label
    Friend WithEvents LabelCCW5thMaskTime As System.Windows.Forms.Label
    Friend WithEvents LabelCCW5thDirection As System.Windows.Forms.Label
    Friend WithEvents LabelCCW5thRadical As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCCW5thSpeed As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelCCW5thSpeed As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCCW6thUnderCurrent As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBoxCCW6thUnderCurrent As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCCW6thOverCurrent As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCCW6thUnderTime As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCCW6thOverTime As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCCW6thUnderAngle As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCCW6thOverAngle As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCCW6thClutch As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDownCCW6thOverCurrent As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownCCW6thUnderTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownCCW6thOverTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownCCW6thUnderAngle As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownCCW6thOverAngle As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBoxCCW6thCondition As System.Windows.Forms.ComboBox
    Friend WithEvents LabelCCW6thCondition As System.Windows.Forms.Label
    Friend WithEvents LabelCCW6thConditionUnit As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCCW6thCondition As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelCCW6thIndicate As System.Windows.Forms.Label
    Friend WithEvents LabelCCW6thRadical As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCCW6thOKIndicate As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxCCW6thDirection As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDownCCW6thMaskTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelCCW6thSlowstart As System.Windows.Forms.Label
    Friend WithEvents LabelCCW6thMaskTime As System.Windows.Forms.Label
    Friend WithEvents LabelCCW6thDirection As System.Windows.Forms.Label
    Friend WithEvents LabelCCW6thSpeed As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCCW6thSpeed As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBoxCCW7thCondition As System.Windows.Forms.ComboBox
End Class
