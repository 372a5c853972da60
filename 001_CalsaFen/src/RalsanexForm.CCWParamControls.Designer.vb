Partial Class RalsanexForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox7thCCWPhaseNOK As System.Windows.Forms.GroupBox
    Friend WithEvents NumericUpDownCCW7thUnderCurrent As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBoxCCW7thUnderCurrent As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCCW7thOverCurrent As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCCW7thUnderTime As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCCW7thOverTime As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCCW7thUnderAngle As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCCW7thOverAngle As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCCW7thClutch As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDownCCW7thOverCurrent As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownCCW7thUnderTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownCCW7thOverTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownCCW7thUnderAngle As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownCCW7thOverAngle As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelReNOKCondition7th As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCCW1stCondition As System.Windows.Forms.ComboBox
    Friend WithEvents LabelCCW1stCondition As System.Windows.Forms.Label
    Friend WithEvents LabelCCW1stConditionUnit As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCCW1stCondition As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelCCW1stRadical As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCCW1stMaskTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelCCW1stSlowstart As System.Windows.Forms.Label
    Friend WithEvents LabelCCW1stMaskTime As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCCW1stDirection As System.Windows.Forms.ComboBox
    Friend WithEvents LabelCCW1stDirection As System.Windows.Forms.Label
    Friend WithEvents LabelCCW1stSpeed As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCCW1stSpeed As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBoxCCW2ndCondition As System.Windows.Forms.ComboBox
    Friend WithEvents LabelCCW2ndCondition As System.Windows.Forms.Label
    Friend WithEvents LabelCCW2ndConditionUnit As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCCW2ndCondition As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBoxCCW2ndDirection As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDownCCW2ndMaskTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelCCW2ndSlowstart As System.Windows.Forms.Label
    Friend WithEvents LabelCCW2ndMaskTime As System.Windows.Forms.Label
    Friend WithEvents LabelCCW2ndDirection As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCCW2ndSpeed As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelCCW2ndRadical As System.Windows.Forms.Label
    Friend WithEvents LabelCCW2ndSpeed As System.Windows.Forms.Label
    Friend WithEvents GroupBox2ndCCWNextPhase As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxCCW2ndJudgement As System.Windows.Forms.CheckBox
    Friend WithEvents LabelCCW2ndJudgement As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCCW2ndWaitCondition As System.Windows.Forms.ComboBox
    Friend WithEvents LabelReNextPhase2nd As System.Windows.Forms.Label

End Class
