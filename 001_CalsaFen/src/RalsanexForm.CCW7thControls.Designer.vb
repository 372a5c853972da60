Partial Class RalsanexForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents LabelCCW7thCondition As System.Windows.Forms.Label
    Friend WithEvents LabelCCW7thConditionUnit As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCCW7thCondition As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelCCW7thRadical As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCCW7thMaskTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelCCW7thSlowstart As System.Windows.Forms.Label
    Friend WithEvents LabelCCW7thMaskTime As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCCW7thDirection As System.Windows.Forms.ComboBox
    Friend WithEvents LabelCCW7thDirection As System.Windows.Forms.Label
    Friend WithEvents LabelCCW7thSpeed As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCCW7thSpeed As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox7thCCWNextPhase As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxCCW7thJudgement As System.Windows.Forms.CheckBox
    Friend WithEvents LabelCCW7thJudgement As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCCW7thWaitCondition As System.Windows.Forms.ComboBox
    Friend WithEvents LabelReNextPhase7th As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCCW7thWaitCondition As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBoxCCW7thLastPhase As System.Windows.Forms.CheckBox
    Friend WithEvents LabelCCW7thWaitConditionUnit As System.Windows.Forms.Label
    Friend WithEvents LabelCCW7thLastPhase As System.Windows.Forms.Label
    Friend WithEvents LabelCCW7thWaitCondition As System.Windows.Forms.Label
    Friend WithEvents ONOFFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ONToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OFFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PassChangeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangeAppToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NumericUpDownCW1stCondition2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelCW1stConditionUnit2 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCW2ndCondition2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelCW2ndConditionUnit2 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCW3rdCondition2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelCW3rdConditionUnit2 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCW4thCondition2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelCW4thConditionUnit2 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCW5thCondition2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelCW5thConditionUnit2 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCW6thCondition2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelCW6thConditionUnit2 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCW7thCondition2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelCW7thConditionUnit2 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCCW1stCondition2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelCCW1stConditionUnit2 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCCW2ndCondition2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelCCW2ndConditionUnit2 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCCW3rdCondition2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelCCW3rdConditionUnit2 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCCW4thCondition2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelCCW4thConditionUnit2 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCCW5thCondition2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelCCW5thConditionUnit2 As System.Windows.Forms.Label

End Class
