' Copies the clockwise-rotation step settings from RalsanexForm into this form's display controls,
' one step at a time for seven steps. Each step makes one call to SetGraphDataMain. The call
' passes this form's destination text boxes and labels for that step. It then passes the step's
' settings read from RalsanexForm's NumericUpDown controls, converted to Integer for speed and
' Double for the rest. The condition and wait-condition combo boxes and the clutch and limit check
' boxes follow, with the check boxes passed as controls rather than as their checked state.
' Nothing is cached here, and every value is read from RalsanexForm at the moment of each call.
Partial Public Class ShowSetting
    Inherits Form

    ''' <summary>
    ''' Steps run in order from 1st to 7th, each as a separate call with the same argument layout.
    ''' To cover another step, copy a block and change every step suffix in it. Arguments are
    ''' positional and many of them are Double, so swapping the OverAngle and UnderAngle values
    ''' would still compile but would feed the wrong limit. CInt rounds the Decimal speed half to
    ''' even, so 1500.5 becomes 1500 and 1501.5 becomes 1502. It throws OverflowException outside
    ''' the Integer range.
    ''' </summary>
    Private Sub SetGraphDataCW()
        '正転速度:1st
        Call SetGraphDataMain(TextBoxFWSpeed1st, TextBoxFWCondition1st, TextBoxFWConditionUnit1st,
                              TextBoxCW1stNOKCondition1, TextBoxCW1stNOKCondition2, TextBoxCW1stNOKCondition3, TextBoxCW1stNOKCondition4, TextBoxCW1stNOKCondition5, TextBoxCW1stNOKCondition6,
                              LabelCW1stNOKCondition1, LabelCW1stNOKCondition2, LabelCW1stNOKCondition3, LabelCW1stNOKCondition4, LabelCW1stNOKCondition5, LabelCW1stNOKCondition6,
                              LabelCWConditionUnit1st, LabelCW1stNOKConditionUnit1, LabelCW1stNOKConditionUnit2, LabelCW1stNOKConditionUnit3, LabelCW1stNOKConditionUnit4, LabelCW1stNOKConditionUnit5, LabelCW1stNOKConditionUnit6,
                              CInt(RalsanexForm.NumericUpDownCW1stSpeed.Value), RalsanexForm.ComboBoxCW1stCondition.Text, CDbl(RalsanexForm.NumericUpDownCW1stCondition.Value), CDbl(RalsanexForm.NumericUpDownCW1stCondition2.Value), CDbl(RalsanexForm.NumericUpDownCW1stOverAngle.Value), CDbl(RalsanexForm.NumericUpDownCW1stUnderAngle.Value), CDbl(RalsanexForm.NumericUpDownCW1stOverTime.Value), CDbl(RalsanexForm.NumericUpDownCW1stUnderTime.Value), CDbl(RalsanexForm.NumericUpDownCW1stOverCurrent.Value), CDbl(RalsanexForm.NumericUpDownCW1stUnderCurrent.Value),
                              RalsanexForm.CheckBoxCW1stClutch, RalsanexForm.CheckBoxCW1stOverAngle, RalsanexForm.CheckBoxCW1stUnderAngle, RalsanexForm.CheckBoxCW1stOverTime, RalsanexForm.CheckBoxCW1stUnderTime, RalsanexForm.CheckBoxCW1stOverCurrent, RalsanexForm.CheckBoxCW1stUnderCurrent,
                              RalsanexForm.ComboBoxCW1stWaitCondition, CDbl(RalsanexForm.NumericUpDownCW1stWaitCondition.Value), LabelCW1stWaitCondition, TextBoxCW1stWaitCondition, LabelCW1stWaitConditionUnit)

        '正転速度:2nd
        Call SetGraphDataMain(TextBoxFWSpeed2nd, TextBoxFWCondition2nd, TextBoxFWConditionUnit2nd,
                              TextBoxCW2ndNOKCondition1, TextBoxCW2ndNOKCondition2, TextBoxCW2ndNOKCondition3, TextBoxCW2ndNOKCondition4, TextBoxCW2ndNOKCondition5, TextBoxCW2ndNOKCondition6,
                              LabelCW2ndNOKCondition1, LabelCW2ndNOKCondition2, LabelCW2ndNOKCondition3, LabelCW2ndNOKCondition4, LabelCW2ndNOKCondition5, LabelCW2ndNOKCondition6,
                              LabelCWConditionUnit2nd, LabelCW2ndNOKConditionUnit1, LabelCW2ndNOKConditionUnit2, LabelCW2ndNOKConditionUnit3, LabelCW2ndNOKConditionUnit4, LabelCW2ndNOKConditionUnit5, LabelCW2ndNOKConditionUnit6,
                              CInt(RalsanexForm.NumericUpDownCW2ndSpeed.Value), RalsanexForm.ComboBoxCW2ndCondition.Text, CDbl(RalsanexForm.NumericUpDownCW2ndCondition.Value), CDbl(RalsanexForm.NumericUpDownCW2ndCondition2.Value), CDbl(RalsanexForm.NumericUpDownCW2ndOverAngle.Value), CDbl(RalsanexForm.NumericUpDownCW2ndUnderAngle.Value), CDbl(RalsanexForm.NumericUpDownCW2ndOverTime.Value), CDbl(RalsanexForm.NumericUpDownCW2ndUnderTime.Value), CDbl(RalsanexForm.NumericUpDownCW2ndOverCurrent.Value), CDbl(RalsanexForm.NumericUpDownCW2ndUnderCurrent.Value),
                              RalsanexForm.CheckBoxCW2ndClutch, RalsanexForm.CheckBoxCW2ndOverAngle, RalsanexForm.CheckBoxCW2ndUnderAngle, RalsanexForm.CheckBoxCW2ndOverTime, RalsanexForm.CheckBoxCW2ndUnderTime, RalsanexForm.CheckBoxCW2ndOverCurrent, RalsanexForm.CheckBoxCW2ndUnderCurrent,
                              RalsanexForm.ComboBoxCW2ndWaitCondition, CDbl(RalsanexForm.NumericUpDownCW2ndWaitCondition.Value), LabelCW2ndWaitCondition, TextBoxCW2ndWaitCondition, LabelCW2ndWaitConditionUnit)

        '正転速度:3rd
        Call SetGraphDataMain(TextBoxFWSpeed3rd, TextBoxFWCondition3rd, TextBoxFWConditionUnit3rd,
                              TextBoxCW3rdNOKCondition1, TextBoxCW3rdNOKCondition2, TextBoxCW3rdNOKCondition3, TextBoxCW3rdNOKCondition4, TextBoxCW3rdNOKCondition5, TextBoxCW3rdNOKCondition6,
                              LabelCW3rdNOKCondition1, LabelCW3rdNOKCondition2, LabelCW3rdNOKCondition3, LabelCW3rdNOKCondition4, LabelCW3rdNOKCondition5, LabelCW3rdNOKCondition6,
                              LabelCWConditionUnit3rd, LabelCW3rdNOKConditionUnit1, LabelCW3rdNOKConditionUnit2, LabelCW3rdNOKConditionUnit3, LabelCW3rdNOKConditionUnit4, LabelCW3rdNOKConditionUnit5, LabelCW3rdNOKConditionUnit6,
                              CInt(RalsanexForm.NumericUpDownCW3rdSpeed.Value), RalsanexForm.ComboBoxCW3rdCondition.Text, CDbl(RalsanexForm.NumericUpDownCW3rdCondition.Value), CDbl(RalsanexForm.NumericUpDownCW3rdCondition2.Value), CDbl(RalsanexForm.NumericUpDownCW3rdOverAngle.Value), CDbl(RalsanexForm.NumericUpDownCW3rdUnderAngle.Value), CDbl(RalsanexForm.NumericUpDownCW3rdOverTime.Value), CDbl(RalsanexForm.NumericUpDownCW3rdUnderTime.Value), CDbl(RalsanexForm.NumericUpDownCW3rdOverCurrent.Value), CDbl(RalsanexForm.NumericUpDownCW3rdUnderCurrent.Value),
                              RalsanexForm.CheckBoxCW3rdClutch, RalsanexForm.CheckBoxCW3rdOverAngle, RalsanexForm.CheckBoxCW3rdUnderAngle, RalsanexForm.CheckBoxCW3rdOverTime, RalsanexForm.CheckBoxCW3rdUnderTime, RalsanexForm.CheckBoxCW3rdOverCurrent, RalsanexForm.CheckBoxCW3rdUnderCurrent,
                              RalsanexForm.ComboBoxCW3rdWaitCondition, CDbl(RalsanexForm.NumericUpDownCW3rdWaitCondition.Value), LabelCW3rdWaitCondition, TextBoxCW3rdWaitCondition, LabelCW3rdWaitConditionUnit)

        '正転速度:4th
        Call SetGraphDataMain(TextBoxFWSpeed4th, TextBoxFWCondition4th, TextBoxFWConditionUnit4th,
                              TextBoxCW4thNOKCondition1, TextBoxCW4thNOKCondition2, TextBoxCW4thNOKCondition3, TextBoxCW4thNOKCondition4, TextBoxCW4thNOKCondition5, TextBoxCW4thNOKCondition6,
                              LabelCW4thNOKCondition1, LabelCW4thNOKCondition2, LabelCW4thNOKCondition3, LabelCW4thNOKCondition4, LabelCW4thNOKCondition5, LabelCW4thNOKCondition6,
                              LabelCWConditionUnit4th, LabelCW4thNOKConditionUnit1, LabelCW4thNOKConditionUnit2, LabelCW4thNOKConditionUnit3, LabelCW4thNOKConditionUnit4, LabelCW4thNOKConditionUnit5, LabelCW4thNOKConditionUnit6,
                              CInt(RalsanexForm.NumericUpDownCW4thSpeed.Value), RalsanexForm.ComboBoxCW4thCondition.Text, CDbl(RalsanexForm.NumericUpDownCW4thCondition.Value), CDbl(RalsanexForm.NumericUpDownCW4thCondition2.Value), CDbl(RalsanexForm.NumericUpDownCW4thOverAngle.Value), CDbl(RalsanexForm.NumericUpDownCW4thUnderAngle.Value), CDbl(RalsanexForm.NumericUpDownCW4thOverTime.Value), CDbl(RalsanexForm.NumericUpDownCW4thUnderTime.Value), CDbl(RalsanexForm.NumericUpDownCW4thOverCurrent.Value), CDbl(RalsanexForm.NumericUpDownCW4thUnderCurrent.Value),
                              RalsanexForm.CheckBoxCW4thClutch, RalsanexForm.CheckBoxCW4thOverAngle, RalsanexForm.CheckBoxCW4thUnderAngle, RalsanexForm.CheckBoxCW4thOverTime, RalsanexForm.CheckBoxCW4thUnderTime, RalsanexForm.CheckBoxCW4thOverCurrent, RalsanexForm.CheckBoxCW4thUnderCurrent,
                              RalsanexForm.ComboBoxCW4thWaitCondition, CDbl(RalsanexForm.NumericUpDownCW4thWaitCondition.Value), LabelCW4thWaitCondition, TextBoxCW4thWaitCondition, LabelCW4thWaitConditionUnit)

        '正転速度:5th
        Call SetGraphDataMain(TextBoxFWSpeed5th, TextBoxFWCondition5th, TextBoxFWConditionUnit5th,
                              TextBoxCW5thNOKCondition1, TextBoxCW5thNOKCondition2, TextBoxCW5thNOKCondition3, TextBoxCW5thNOKCondition4, TextBoxCW5thNOKCondition5, TextBoxCW5thNOKCondition6,
                              LabelCW5thNOKCondition1, LabelCW5thNOKCondition2, LabelCW5thNOKCondition3, LabelCW5thNOKCondition4, LabelCW5thNOKCondition5, LabelCW5thNOKCondition6,
                              LabelCWConditionUnit5th, LabelCW5thNOKConditionUnit1, LabelCW5thNOKConditionUnit2, LabelCW5thNOKConditionUnit3, LabelCW5thNOKConditionUnit4, LabelCW5thNOKConditionUnit5, LabelCW5thNOKConditionUnit6,
                              CInt(RalsanexForm.NumericUpDownCW5thSpeed.Value), RalsanexForm.ComboBoxCW5thCondition.Text, CDbl(RalsanexForm.NumericUpDownCW5thCondition.Value), CDbl(RalsanexForm.NumericUpDownCW5thCondition2.Value), CDbl(RalsanexForm.NumericUpDownCW5thOverAngle.Value), CDbl(RalsanexForm.NumericUpDownCW5thUnderAngle.Value), CDbl(RalsanexForm.NumericUpDownCW5thOverTime.Value), CDbl(RalsanexForm.NumericUpDownCW5thUnderTime.Value), CDbl(RalsanexForm.NumericUpDownCW5thOverCurrent.Value), CDbl(RalsanexForm.NumericUpDownCW5thUnderCurrent.Value),
                              RalsanexForm.CheckBoxCW5thClutch, RalsanexForm.CheckBoxCW5thOverAngle, RalsanexForm.CheckBoxCW5thUnderAngle, RalsanexForm.CheckBoxCW5thOverTime, RalsanexForm.CheckBoxCW5thUnderTime, RalsanexForm.CheckBoxCW5thOverCurrent, RalsanexForm.CheckBoxCW5thUnderCurrent,
                              RalsanexForm.ComboBoxCW5thWaitCondition, CDbl(RalsanexForm.NumericUpDownCW5thWaitCondition.Value), LabelCW5thWaitCondition, TextBoxCW5thWaitCondition, LabelCW5thWaitConditionUnit)

        '正転速度:6th
        Call SetGraphDataMain(TextBoxFWSpeed6th, TextBoxFWCondition6th, TextBoxFWConditionUnit6th,
                              TextBoxCW6thNOKCondition1, TextBoxCW6thNOKCondition2, TextBoxCW6thNOKCondition3, TextBoxCW6thNOKCondition4, TextBoxCW6thNOKCondition5, TextBoxCW6thNOKCondition6,
                              LabelCW6thNOKCondition1, LabelCW6thNOKCondition2, LabelCW6thNOKCondition3, LabelCW6thNOKCondition4, LabelCW6thNOKCondition5, LabelCW6thNOKCondition6,
                              LabelCWConditionUnit6th, LabelCW6thNOKConditionUnit1, LabelCW6thNOKConditionUnit2, LabelCW6thNOKConditionUnit3, LabelCW6thNOKConditionUnit4, LabelCW6thNOKConditionUnit5, LabelCW6thNOKConditionUnit6,
                              CInt(RalsanexForm.NumericUpDownCW6thSpeed.Value), RalsanexForm.ComboBoxCW6thCondition.Text, CDbl(RalsanexForm.NumericUpDownCW6thCondition.Value), CDbl(RalsanexForm.NumericUpDownCW6thCondition2.Value), CDbl(RalsanexForm.NumericUpDownCW6thOverAngle.Value), CDbl(RalsanexForm.NumericUpDownCW6thUnderAngle.Value), CDbl(RalsanexForm.NumericUpDownCW6thOverTime.Value), CDbl(RalsanexForm.NumericUpDownCW6thUnderTime.Value), CDbl(RalsanexForm.NumericUpDownCW6thOverCurrent.Value), CDbl(RalsanexForm.NumericUpDownCW6thUnderCurrent.Value),
                              RalsanexForm.CheckBoxCW6thClutch, RalsanexForm.CheckBoxCW6thOverAngle, RalsanexForm.CheckBoxCW6thUnderAngle, RalsanexForm.CheckBoxCW6thOverTime, RalsanexForm.CheckBoxCW6thUnderTime, RalsanexForm.CheckBoxCW6thOverCurrent, RalsanexForm.CheckBoxCW6thUnderCurrent,
                              RalsanexForm.ComboBoxCW6thWaitCondition, CDbl(RalsanexForm.NumericUpDownCW6thWaitCondition.Value), LabelCW6thWaitCondition, TextBoxCW6thWaitCondition, LabelCW6thWaitConditionUnit)

        '正転速度:7th
        Call SetGraphDataMain(TextBoxFWSpeed7th, TextBoxFWCondition7th, TextBoxFWConditionUnit7th,
                              TextBoxCW7thNOKCondition1, TextBoxCW7thNOKCondition2, TextBoxCW7thNOKCondition3, TextBoxCW7thNOKCondition4, TextBoxCW7thNOKCondition5, TextBoxCW7thNOKCondition6,
                              LabelCW7thNOKCondition1, LabelCW7thNOKCondition2, LabelCW7thNOKCondition3, LabelCW7thNOKCondition4, LabelCW7thNOKCondition5, LabelCW7thNOKCondition6,
                              LabelCWConditionUnit7th, LabelCW7thNOKConditionUnit1, LabelCW7thNOKConditionUnit2, LabelCW7thNOKConditionUnit3, LabelCW7thNOKConditionUnit4, LabelCW7thNOKConditionUnit5, LabelCW7thNOKConditionUnit6,
                              CInt(RalsanexForm.NumericUpDownCW7thSpeed.Value), RalsanexForm.ComboBoxCW7thCondition.Text, CDbl(RalsanexForm.NumericUpDownCW7thCondition.Value), CDbl(RalsanexForm.NumericUpDownCW7thCondition2.Value), CDbl(RalsanexForm.NumericUpDownCW7thOverAngle.Value), CDbl(RalsanexForm.NumericUpDownCW7thUnderAngle.Value), CDbl(RalsanexForm.NumericUpDownCW7thOverTime.Value), CDbl(RalsanexForm.NumericUpDownCW7thUnderTime.Value), CDbl(RalsanexForm.NumericUpDownCW7thOverCurrent.Value), CDbl(RalsanexForm.NumericUpDownCW7thUnderCurrent.Value),
                              RalsanexForm.CheckBoxCW7thClutch, RalsanexForm.CheckBoxCW7thOverAngle, RalsanexForm.CheckBoxCW7thUnderAngle, RalsanexForm.CheckBoxCW7thOverTime, RalsanexForm.CheckBoxCW7thUnderTime, RalsanexForm.CheckBoxCW7thOverCurrent, RalsanexForm.CheckBoxCW7thUnderCurrent,
                              RalsanexForm.ComboBoxCW7thWaitCondition, CDbl(RalsanexForm.NumericUpDownCW7thWaitCondition.Value), LabelCW7thWaitCondition, TextBoxCW7thWaitCondition, LabelCW7thWaitConditionUnit)
    End Sub

End Class
