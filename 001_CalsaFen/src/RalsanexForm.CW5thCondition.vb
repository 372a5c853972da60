' Reacts to a new choice in the CW fifth-phase condition combo box by reconfiguring the
' fifth-phase controls: which numeric input is active, which error-condition controls are enabled,
' and the unit label, decimal places, increment, value and maximum of the active input. It first
' compares the selection with the current unit label and enabled states, and reconfigures only
' when they disagree. Before switching, it records the value being left in the angle or time
' buffer or in the stored current setting, so the new layout can convert from it or restore it.
' Option Compare Text makes the = comparisons with the unit label case-insensitive, while the
' String.Equals calls against the list items stay ordinal and case-sensitive.
Option Compare Text

Imports System
Imports System.Text
Imports System.Configuration

Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' SelectedValueChanged also fires when code sets the selection, so a repeated call with the
    ''' form already in the matching layout falls through the first If chain and only refreshes.
    ''' </summary>
    Private Sub ComboBoxCW5thCondition_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxCW5thCondition.SelectedValueChanged

        Dim Angle As New UserMode
        Dim api As New CommonLib         'API Common Library Class
        Dim uiAngle As UInteger = &H0
        ' dTime is reused: it holds the rounded angle in the angle branch and the current value in
        ' the current branch before each is written to a control.
        Dim dTime As Double = 0.0
        Dim NumericChange As Boolean = False
        Dim uiDecimal As UInteger = &H0
        Dim uiRes As UInteger = &H0
        Dim strClutchUnit As String = String.Empty
        Dim strConditionUnit As String = String.Empty
        Dim LabelConditionUnit As String = String.Empty
        Dim LabelUnitCode As Byte() = New Byte(1) {}
        Dim strUnit As String

        LabelUnitCode(0) = &HC2
        LabelUnitCode(1) = &HB0

        ' strUnit equals the text the else branch below writes for every non-time selection, so a
        ' label equal to it means the form is in the angle, current or clutch layout, not
        ' specifically the angle one.
        strUnit = "[" & System.Text.Encoding.UTF8.GetString(LabelUnitCode) & "]"         'Angle unit code
        ' Read before anything changes, so it records the layout being left; every later test uses
        ' this old value, not the label set further down.
        LabelConditionUnit = LabelCW5thConditionUnit.Text

        ' Each branch matches a state where the form already fits the selection, e.g. label "[s]",
        ' Time chosen and Condition2 disabled. Because current and clutch also show the angle
        ' label, clutch is recognised by its disabled checkbox and angle by which input is
        ' enabled; the current tests only check that Condition2 is enabled, so moving between over
        ' and under current never reconfigures.
        If (LabelConditionUnit = strUnit) And (ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_CLUTCH)) And (CheckBoxCW5thClutch.Enabled = False) Then
            'do nothing
        ElseIf (LabelConditionUnit = strUnit) And (ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_ANGLE)) And (NumericUpDownCW5thCondition2.Enabled = False) And (NumericUpDownCW5thCondition.Enabled = True) Then
            'do nothing
        ElseIf (LabelConditionUnit = "[s]") And (ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_TIME)) And (NumericUpDownCW5thCondition2.Enabled = False) Then
            'do nothing
        ElseIf (NumericUpDownCW5thCondition2.Enabled = True) And (ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT)) Then
            'do nothing
        ElseIf (NumericUpDownCW5thCondition2.Enabled = True) And (ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT)) Then
            'do nothing
        Else
            NumericChange = True
        End If


        If NumericChange = True Then

            Try

                ' Runs when leaving a layout that shows the angle label for a non-angle choice.
                ' The speed-change flag is consumed here: the first switch after it marks the
                ' buffer with -1, later switches store the Condition value. The time block below
                ' can't also run, since the label is only one unit.
                If Not ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_ANGLE) And LabelConditionUnit = strUnit Then
                    If G_bCW5thSpeedChange = True Then
                        ' -1 is the only value the angle branch below treats as an unusable
                        ' buffer.
                        G_CWAngleBuf.i5thAngle = -1
                        G_bCW5thSpeedChange = False
                    Else
                        If LabelConditionUnit = "[-]" Then
                            'Do nothing
                        Else
                            G_CWAngleBuf.i5thAngle = NumericUpDownCW5thCondition.Value
                        End If
                    End If
                End If

                ' Mirror of the angle block for leaving the time layout; only one of the two
                ' blocks can consume G_bCW5thSpeedChange on a given call.
                If Not ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_TIME) And LabelConditionUnit = "[s]" Then
                    If G_bCW5thSpeedChange = True Then
                        G_CWTimeBuf.d5thTime = -1
                        G_bCW5thSpeedChange = False
                    Else
                        If LabelConditionUnit = "[-]" Then
                            'Do nothing
                        Else
                            G_CWTimeBuf.d5thTime = NumericUpDownCW5thCondition.Value
                        End If
                    End If
                End If

                'Save the 5th condition current setting before changing the current unit 
                If Not ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) And Not ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) And NumericUpDownCW5thCondition2.Enabled = True Then
                    ' Condition2 is enabled only in the over/under current layout, so this
                    ' captures the current value on the way out; the current branch below restores
                    ' it from G_CurrentCW on return.
                    UserMode.G_CurrentCW.d5thCurrent = NumericUpDownCW5thCondition2.Value
                End If


                ' In each condition layout, the error-condition controls of the same kind as the
                ' chosen condition are passed False and all others True; here over and under time
                ' get False.
                If ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_TIME) Then
                    NumericUpDownCW5thCondition.Enabled = True
                    NumericUpDownCW5thCondition2.Enabled = False

                    'Clutch
                    If (Angle.GetUInteger(UserMode.G_strErrorConDitionType.str5thConditionType) And &H1) Then
                        CheckBoxCW5thClutch.Enabled = True
                    End If

                    'Over angle
                    If (Angle.GetUInteger(UserMode.G_strErrorConDitionType.str5thConditionType) And &H2) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW5thOverAngle, NumericUpDownCW5thOverAngle, True)
                    End If

                    'Under angle
                    If (Angle.GetUInteger(UserMode.G_strErrorConDitionType.str5thConditionType) And &H4) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW5thUnderAngle, NumericUpDownCW5thUnderAngle, True)
                    End If

                    'Over time
                    If (Angle.GetUInteger(UserMode.G_strErrorConDitionType.str5thConditionType) And &H8) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW5thOverTime, NumericUpDownCW5thOverTime, False)
                    End If

                    'Under time
                    If (Angle.GetUInteger(UserMode.G_strErrorConDitionType.str5thConditionType) And &H10) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW5thUnderTime, NumericUpDownCW5thUnderTime, False)
                    End If

                    'Over current
                    If (Angle.GetUInteger(UserMode.G_strErrorConDitionType.str5thConditionType) And &H20) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW5thOverCurrent, NumericUpDownCW5thOverCurrent, True)
                    End If

                    'Under current
                    If (Angle.GetUInteger(UserMode.G_strErrorConDitionType.str5thConditionType) And &H40) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW5thUnderCurrent, NumericUpDownCW5thUnderCurrent, True)
                    End If

                End If

                ' Angle layout: same input enabling as time, but the over and under angle controls
                ' are the ones passed False.
                If ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_ANGLE) Then
                    NumericUpDownCW5thCondition.Enabled = True
                    NumericUpDownCW5thCondition2.Enabled = False

                    'Clutch
                    If (Angle.GetUInteger(UserMode.G_strErrorConDitionType.str5thConditionType) And &H1) Then
                        CheckBoxCW5thClutch.Enabled = True
                    End If

                    'Over angle
                    If (Angle.GetUInteger(UserMode.G_strErrorConDitionType.str5thConditionType) And &H2) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW5thOverAngle, NumericUpDownCW5thOverAngle, False)
                    End If

                    'Under angle
                    If (Angle.GetUInteger(UserMode.G_strErrorConDitionType.str5thConditionType) And &H4) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW5thUnderAngle, NumericUpDownCW5thUnderAngle, False)
                    End If

                    'Over time
                    If (Angle.GetUInteger(UserMode.G_strErrorConDitionType.str5thConditionType) And &H8) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW5thOverTime, NumericUpDownCW5thOverTime, True)
                    End If

                    'Under time
                    If (Angle.GetUInteger(UserMode.G_strErrorConDitionType.str5thConditionType) And &H10) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW5thUnderTime, NumericUpDownCW5thUnderTime, True)
                    End If

                    'Over current
                    If (Angle.GetUInteger(UserMode.G_strErrorConDitionType.str5thConditionType) And &H20) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW5thOverCurrent, NumericUpDownCW5thOverCurrent, True)
                    End If

                    'Under current
                    If (Angle.GetUInteger(UserMode.G_strErrorConDitionType.str5thConditionType) And &H40) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW5thUnderCurrent, NumericUpDownCW5thUnderCurrent, True)
                    End If

                End If

                ' Both current choices share one layout; Condition is disabled and Condition2
                ' takes the value, with the current controls passed False.
                If ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                    NumericUpDownCW5thCondition.Enabled = False
                    NumericUpDownCW5thCondition2.Enabled = True

                    'Clutch
                    If (Angle.GetUInteger(UserMode.G_strErrorConDitionType.str5thConditionType) And &H1) Then
                        CheckBoxCW5thClutch.Enabled = True
                    End If

                    'Over angle
                    If (Angle.GetUInteger(UserMode.G_strErrorConDitionType.str5thConditionType) And &H2) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW5thOverAngle, NumericUpDownCW5thOverAngle, True)
                    End If

                    'Under angle
                    If (Angle.GetUInteger(UserMode.G_strErrorConDitionType.str5thConditionType) And &H4) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW5thUnderAngle, NumericUpDownCW5thUnderAngle, True)
                    End If

                    'Over time
                    If (Angle.GetUInteger(UserMode.G_strErrorConDitionType.str5thConditionType) And &H8) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW5thOverTime, NumericUpDownCW5thOverTime, True)
                    End If

                    'Under time
                    If (Angle.GetUInteger(UserMode.G_strErrorConDitionType.str5thConditionType) And &H10) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW5thUnderTime, NumericUpDownCW5thUnderTime, True)
                    End If

                    'Over current
                    If (Angle.GetUInteger(UserMode.G_strErrorConDitionType.str5thConditionType) And &H20) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW5thOverCurrent, NumericUpDownCW5thOverCurrent, False)
                    End If

                    'Under current
                    If (Angle.GetUInteger(UserMode.G_strErrorConDitionType.str5thConditionType) And &H40) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW5thUnderCurrent, NumericUpDownCW5thUnderCurrent, False)
                    End If

                End If

                ' Clutch has no numeric value, so both inputs are disabled, and the clutch
                ' checkbox is disabled when its bit is set, which is what the first If chain later
                ' recognises.
                If ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_CLUTCH) Then
                    NumericUpDownCW5thCondition.Enabled = False
                    NumericUpDownCW5thCondition2.Enabled = False

                    'Clutch
                    If (Angle.GetUInteger(UserMode.G_strErrorConDitionType.str5thConditionType) And &H1) Then
                        CheckBoxCW5thClutch.Enabled = False
                    End If

                    'Over angle
                    If (Angle.GetUInteger(UserMode.G_strErrorConDitionType.str5thConditionType) And &H2) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW5thOverAngle, NumericUpDownCW5thOverAngle, True)
                    End If

                    'Under angle
                    If (Angle.GetUInteger(UserMode.G_strErrorConDitionType.str5thConditionType) And &H4) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW5thUnderAngle, NumericUpDownCW5thUnderAngle, True)
                    End If

                    'Over time
                    If (Angle.GetUInteger(UserMode.G_strErrorConDitionType.str5thConditionType) And &H8) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW5thOverTime, NumericUpDownCW5thOverTime, True)
                    End If

                    'Under time
                    If (Angle.GetUInteger(UserMode.G_strErrorConDitionType.str5thConditionType) And &H10) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW5thUnderTime, NumericUpDownCW5thUnderTime, True)
                    End If

                    'Over current
                    If (Angle.GetUInteger(UserMode.G_strErrorConDitionType.str5thConditionType) And &H20) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW5thOverCurrent, NumericUpDownCW5thOverCurrent, True)
                    End If

                    'Under current
                    If (Angle.GetUInteger(UserMode.G_strErrorConDitionType.str5thConditionType) And &H40) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW5thUnderCurrent, NumericUpDownCW5thUnderCurrent, True)
                    End If

                End If

                ' Second pass: sets the unit and numeric range, split between time and every other
                ' choice.
                If ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_TIME) Then

                    strClutchUnit = "[s]"
                    LabelCW5thConditionUnit.Text = strClutchUnit

                    uiDecimal = 1
                    ' Takes the scale byte of the increment's decimal form. An increment of 0.01
                    ' has scale 2 and gives two decimal places; 0.1 or 0.5 has scale 1, and any
                    ' scale other than 2 also leaves one place.
                    uiRes = (Decimal.GetBits(UserMode.G_dTimeIncrement)(3) And &HFF0000) >> 16
                    If 2 = uiRes Then
                        uiDecimal = 2
                    End If
                    NumericUpDownCW5thCondition.DecimalPlaces = uiDecimal
                    ' NumericUpDown.Value throws ArgumentOutOfRangeException above Maximum, so the
                    ' maximum is lifted first and the real limit is applied at the end of this
                    ' branch.
                    NumericUpDownCW5thCondition.Maximum = 9999999
                    NumericUpDownCW5thCondition.Increment = UserMode.G_dTimeIncrement

                    'Time
                    If (G_CWTimeBuf.d5thTime <> -1) Then
                        dTime = ConvertAngleToTime(UserMode.G_AngleCW.ui5thAngle, NumericUpDownCW5thSpeed.Value, UserMode.G_TimeMax.d5thTime)
                    Else
                        dTime = UserMode.G_TimeCW.d5thTime
                    End If
                    ' The same rounded value goes to the control and to G_TimeCW, keeping the two
                    ' in step.
                    dTime = api.ToRoundIncrement(dTime, (NumericUpDownCW5thCondition.Increment))
                    NumericUpDownCW5thCondition.Value = dTime
                    UserMode.G_TimeCW.d5thTime = dTime

                    ' When the gear-ratio box still shows the old ratio, a buffered time replaces
                    ' the converted one on screen only; G_TimeCW keeps the converted value.
                    If TextBoxTotalGearRation.Text.Equals(UserMode.G_dGearRationOld) Then
                        If G_CWTimeBuf.d5thTime <> -1 Then
                            NumericUpDownCW5thCondition.Value = G_CWTimeBuf.d5thTime
                        End If
                    End If

                    ' With both gear ratios zero the maximum is 0, and lowering Maximum below
                    ' Value makes the NumericUpDown clamp Value to it, so the displayed time
                    ' becomes 0.
                    If 0 = ModelList.G_dGearRationFile And 0 = UserMode.G_dGearRation Then
                        NumericUpDownCW5thCondition.Maximum = 0
                    Else
                        NumericUpDownCW5thCondition.Maximum = UserMode.G_TimeMax.d5thTime
                    End If

                Else

                    ' Every non-time choice, including current and clutch, gets the angle label
                    ' and whole-number display.
                    Dim byteUnit As Byte() = New Byte(1) {}

                    byteUnit(0) = &HC2
                    byteUnit(1) = &HB0

                    strConditionUnit = "[" & System.Text.Encoding.UTF8.GetString(byteUnit) & "]"         'Angle unit code
                    LabelCW5thConditionUnit.Text = strConditionUnit

                    NumericUpDownCW5thCondition.DecimalPlaces = 0

                    ' Conversion happens only when the old label was "[s]", i.e. when coming from
                    ' the time layout; moving among angle, current and clutch keeps the Condition
                    ' value as it is.
                    If LabelConditionUnit = "[s]" Then

                        NumericUpDownCW5thCondition.Maximum = 9999999
                        NumericUpDownCW5thCondition.Increment = UserMode.G_uiAngleIncrement

                        ' Mirror of the time case: a buffer other than -1 converts the stored time
                        ' to an angle using the speed and angle maximum, otherwise the stored
                        ' angle is reused.
                        If G_CWAngleBuf.i5thAngle <> -1 Then
                            uiAngle = ConvertTimeToAngle(UserMode.G_TimeCW.d5thTime, NumericUpDownCW5thSpeed.Value, UserMode.G_AngleMax.ui5thAngle)
                        Else
                            uiAngle = UserMode.G_AngleCW.ui5thAngle
                        End If

                        ' The rounded angle passes through dTime and is written to both the
                        ' control and G_AngleCW before the buffered angle may replace the
                        ' displayed value.
                        dTime = api.ToRoundIncrement(uiAngle, NumericUpDownCW5thCondition.Increment)
                        NumericUpDownCW5thCondition.Value = dTime
                        UserMode.G_AngleCW.ui5thAngle = dTime

                        If TextBoxTotalGearRation.Text.Equals(UserMode.G_dGearRationOld) Then
                            If G_CWAngleBuf.i5thAngle <> -1 Then
                                NumericUpDownCW5thCondition.Value = G_CWAngleBuf.i5thAngle
                            End If
                        End If
                        ' Setting the real maximum here can clamp the displayed angle if it
                        ' exceeds G_AngleMax.
                        NumericUpDownCW5thCondition.Maximum = UserMode.G_AngleMax.ui5thAngle

                    End If

                    If ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or _
                       ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                        ' Same scale rule as the time increment, applied to the current increment
                        ' for Condition2.
                        uiDecimal = 1
                        uiRes = (Decimal.GetBits(UserMode.G_dCurrentIncrement)(3) And &HFF0000) >> 16
                        If 2 = uiRes Then
                            uiDecimal = 2
                        End If
                        NumericUpDownCW5thCondition2.DecimalPlaces = uiDecimal
                        NumericUpDownCW5thCondition2.Maximum = 9999999
                        NumericUpDownCW5thCondition2.Increment = UserMode.G_dCurrentIncrement

                        dTime = UserMode.G_CurrentCW.d5thCurrent
                        NumericUpDownCW5thCondition2.Value = dTime

                        ' Same zero-gear-ratio rule as time: a maximum of 0 clamps the restored
                        ' current to 0.
                        If 0 = ModelList.G_dGearRationFile And 0 = UserMode.G_dGearRation Then
                            NumericUpDownCW5thCondition2.Maximum = 0
                        Else
                            NumericUpDownCW5thCondition2.Maximum = UserMode.G_CurrentMax.d5thCurrent
                        End If


                    End If
                End If

            Catch ex As Exception

                ' Any exception from the conversions, rounding or a value outside a control's
                ' range lands here; controls already changed before the failure stay changed, and
                ' only the method name and message are logged.
                MessageBox.Show(My.Resources.MSG_ERR_CONVERT_CONDITION, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                api.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)

            End Try

        End If

        ' These two calls run on every event, whether the layout was changed, left as it was, or
        ' interrupted by a caught exception.
        CheckBoxCWLastPhase()

        ViewPaintCW()

    End Sub

End Class
