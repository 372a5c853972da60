Option Compare Text

Imports CalsaFen.UserMode
Imports CalsaFen.CommonLib
Imports CalsaFen.ModelList
Imports System.Reflection
Imports System.Text


Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Switches the end condition of the CCW 5th step. It saves the outgoing angle, time or current
    ''' into the buffers, converts the stored value into the new unit, and sets the unit label,
    ''' decimals, increment and maximum. It also enables the fault-limit inputs that match the new
    ''' condition.
    ''' </summary>
    Private Sub ComboBoxCCW5thCondition_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxCCW5thCondition.SelectedValueChanged

        Dim oUserModeClass As New UserMode
        Dim oComLibClass As New CommonLib

        Dim intAngleValue As UInteger = 0
        Dim dblTimeValue As Double = 0
        Dim bolConverFail As Boolean = False
        Dim CurrentValue As UInteger = 0
        Dim uiClutchValue As UInteger = 0
        Dim strAngleUnit As String = String.Empty
        Dim strTimeUnit As String = String.Empty
        Dim strLabelUnit As String = String.Empty

        ' These two bytes are decoded as UTF-8 into the same bracketed unit text written to the
        ' label below for a non-time selection, so a label left by one matches strTimeUnit here.
        Dim B(1) As Byte
        B(0) = &HC2
        B(1) = &HB0
        strTimeUnit = "[" & System.Text.Encoding.UTF8.GetString(B) & "]"

        strLabelUnit = LabelCCW5thConditionUnit.Text
        ' The branches of this chain are the selections that need no conversion. Any other change
        ' reaches the Else and sets bolConverFail, which is the only way into the buffering and
        ' conversion block. Under Option Compare Text, the "=" tests on the label ignore case, but
        ' Equals on the combo text does not.
        If (strLabelUnit = strTimeUnit And ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_CLUTCH) And CheckBoxCCW5thClutch.Enabled = False) Then
            '[degree]and for clutch,don't clear time -> condition error
        ElseIf (strLabelUnit = strTimeUnit And ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_ANGLE) And NumericUpDownCCW5thCondition2.Enabled = False And NumericUpDownCCW5thCondition.Enabled = True) Then
            '[degree] change to another angle,don't clear time --> condition error
        ElseIf (strLabelUnit = "[s]" And ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_TIME) And NumericUpDownCCW5thCondition2.Enabled = False) Then
            '[sec] change to other time,don't clear time --> condition error
        ElseIf (NumericUpDownCCW5thCondition2.Enabled = True And ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT)) Then
            'over current from CW to CCW don't clear current                  
        ElseIf (NumericUpDownCCW5thCondition2.Enabled = True And ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT)) Then
            'Under current from CW to CCW don't clear current
        Else
            ' This flag, when True, means the selection must be converted. The name does not mean
            ' a failure.
            bolConverFail = True
        End If

        'clear angle and time when convert it
        If (bolConverFail = True) Then

            ' Any exception in the conversion shows the message and logs it. Controls changed
            ' before the failure keep their new state, and the two calls after the block still run.
            Try
                'not Angle item,record angle value to angle buffer and clear its time value when it is converted
                If (ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_ANGLE) = False And strLabelUnit = strTimeUnit) Then
                    ' The speed-change flag is consumed once. It marks the angle buffer as empty
                    ' (-1) instead of saving the shown value, and it is cleared here. It is
                    ' cleared below only in the other branch, because the two label tests exclude
                    ' each other.
                    If G_bCCW5thSpeedChange Then
                        G_CCWAngleBuf.i5thAngle = -1
                        G_bCCW5thSpeedChange = False
                    Else
                        If (strLabelUnit = "[-]") Then
                            '[-] don't save angle value,otherwise will save wrong angle
                        Else
                            ' Keeps the angle shown before leaving angle mode, so that the angle
                            ' branch below can put it back if the gear ratio text has not changed.
                            G_CCWAngleBuf.i5thAngle = NumericUpDownCCW5thCondition.Value
                        End If
                    End If
                End If

                'not Time item,record time value to time buffer and clear its angle value that it is converted
                If (ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_TIME) = False And strLabelUnit = "[s]") Then
                    If G_bCCW5thSpeedChange Then
                        G_CCWTimeBuf.d5thTime = -1
                        G_bCCW5thSpeedChange = False
                    Else
                        If (strLabelUnit = "[-]") Then
                            '[-] don't save time value,otherwise will save wrong time
                        Else
                            ' Keeps the time shown before leaving time mode, so that the time
                            ' branch below can restore it under the same gear ratio condition.
                            G_CCWTimeBuf.d5thTime = NumericUpDownCCW5thCondition.Value
                        End If
                    End If
                End If

                'not over and under current,record current value
                If ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) = False And _
                    ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) = False And _
                    NumericUpDownCCW5thCondition2.Enabled = True Then
                    '[mA] display value
                    G_CurrentCCW.d5thCurrent = NumericUpDownCCW5thCondition2.Value
                End If

                ' Each selection enables only the fault limits whose bit is set in
                ' str5thConditionType, and passes False for the limit of the same kind as the
                ' selected end condition. Controls whose bit is clear are left in their current
                ' state.
                If (ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_TIME) = True) Then
                    NumericUpDownCCW5thCondition.Enabled = True
                    NumericUpDownCCW5thCondition2.Enabled = False
                    ' This is a bitwise And on the UInteger mask, and any nonzero result counts as
                    ' True.
                    If (oUserModeClass.GetUInteger(G_strErrorConDitionType.str5thConditionType) And CLUTCH) Then
                        CheckBoxCCW5thClutch.Enabled = True
                    End If
                    If (oUserModeClass.GetUInteger(G_strErrorConDitionType.str5thConditionType) And OVER_ANGLE) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW5thOverAngle, _
                                                NumericUpDownCCW5thOverAngle, _
                                                True)
                    End If
                    If (oUserModeClass.GetUInteger(G_strErrorConDitionType.str5thConditionType) And UNDER_ANGLE) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW5thUnderAngle, _
                                                NumericUpDownCCW5thUnderAngle, _
                                                True)
                    End If
                    If (oUserModeClass.GetUInteger(G_strErrorConDitionType.str5thConditionType) And OVER_TIME) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW5thOverTime, _
                                                NumericUpDownCCW5thOverTime, _
                                                False)
                    End If
                    If (oUserModeClass.GetUInteger(G_strErrorConDitionType.str5thConditionType) And UNDER_TIME) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW5thUnderTime, _
                                                NumericUpDownCCW5thUnderTime, _
                                                False)
                    End If
                    If (oUserModeClass.GetUInteger(G_strErrorConDitionType.str5thConditionType) And OVER_CURRENT) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW5thOverCurrent, _
                                                NumericUpDownCCW5thOverCurrent, _
                                                True)
                    End If
                    If (oUserModeClass.GetUInteger(G_strErrorConDitionType.str5thConditionType) And Under_CURRENT) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW5thUnderCurrent, _
                                                NumericUpDownCCW5thUnderCurrent, _
                                                True)
                    End If
                End If
                If (ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_ANGLE) = True) Then
                    NumericUpDownCCW5thCondition.Enabled = True
                    NumericUpDownCCW5thCondition2.Enabled = False
                    If (oUserModeClass.GetUInteger(G_strErrorConDitionType.str5thConditionType) And CLUTCH) Then
                        CheckBoxCCW5thClutch.Enabled = True
                    End If
                    If (oUserModeClass.GetUInteger(G_strErrorConDitionType.str5thConditionType) And OVER_ANGLE) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW5thOverAngle, _
                                                    NumericUpDownCCW5thOverAngle, _
                                                    False)
                    End If
                    If (oUserModeClass.GetUInteger(G_strErrorConDitionType.str5thConditionType) And UNDER_ANGLE) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW5thUnderAngle, _
                                                    NumericUpDownCCW5thUnderAngle, _
                                                    False)
                    End If
                    If (oUserModeClass.GetUInteger(G_strErrorConDitionType.str5thConditionType) And OVER_TIME) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW5thOverTime, _
                                                    NumericUpDownCCW5thOverTime, _
                                                    True)
                    End If
                    If (oUserModeClass.GetUInteger(G_strErrorConDitionType.str5thConditionType) And UNDER_TIME) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW5thUnderTime, _
                                                NumericUpDownCCW5thUnderTime, _
                                                True)
                    End If
                    If (oUserModeClass.GetUInteger(G_strErrorConDitionType.str5thConditionType) And OVER_CURRENT) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW5thOverCurrent, _
                                                NumericUpDownCCW5thOverCurrent, _
                                                True)
                    End If
                    If (oUserModeClass.GetUInteger(G_strErrorConDitionType.str5thConditionType) And Under_CURRENT) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW5thUnderCurrent, _
                                                NumericUpDownCCW5thUnderCurrent, _
                                                True)
                    End If
                End If
                ' Current conditions use the second box. The first box is disabled, so the current
                ' block below writes only to NumericUpDownCCW5thCondition2.
                If (ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) = True Or ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) = True) Then
                    NumericUpDownCCW5thCondition.Enabled = False
                    NumericUpDownCCW5thCondition2.Enabled = True
                    If (oUserModeClass.GetUInteger(G_strErrorConDitionType.str5thConditionType) And CLUTCH) Then
                        CheckBoxCCW5thClutch.Enabled = True
                    End If
                    If (oUserModeClass.GetUInteger(G_strErrorConDitionType.str5thConditionType) And OVER_ANGLE) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW5thOverAngle, _
                                                    NumericUpDownCCW5thOverAngle, _
                                                    True)
                    End If
                    If (oUserModeClass.GetUInteger(G_strErrorConDitionType.str5thConditionType) And UNDER_ANGLE) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW5thUnderAngle, _
                                                    NumericUpDownCCW5thUnderAngle, _
                                                    True)
                    End If
                    If (oUserModeClass.GetUInteger(G_strErrorConDitionType.str5thConditionType) And OVER_TIME) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW5thOverTime, _
                                                    NumericUpDownCCW5thOverTime, _
                                                    True)
                    End If
                    If (oUserModeClass.GetUInteger(G_strErrorConDitionType.str5thConditionType) And UNDER_TIME) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW5thUnderTime, _
                                                    NumericUpDownCCW5thUnderTime, _
                                                    True)
                    End If
                    If (oUserModeClass.GetUInteger(G_strErrorConDitionType.str5thConditionType) And OVER_CURRENT) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW5thOverCurrent, _
                                                    NumericUpDownCCW5thOverCurrent, _
                                                    False)
                    End If
                    If (oUserModeClass.GetUInteger(G_strErrorConDitionType.str5thConditionType) And Under_CURRENT) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW5thUnderCurrent, _
                                                    NumericUpDownCCW5thUnderCurrent, _
                                                    False)
                    End If
                End If

                ' With clutch as the end condition, both value boxes and the clutch fault checkbox
                ' are disabled. Every other limit whose bit is set stays available.
                If (ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_CLUTCH) = True) Then
                    NumericUpDownCCW5thCondition.Enabled = False
                    NumericUpDownCCW5thCondition2.Enabled = False
                    If (oUserModeClass.GetUInteger(G_strErrorConDitionType.str5thConditionType) And CLUTCH) Then
                        CheckBoxCCW5thClutch.Enabled = False
                    End If
                    If (oUserModeClass.GetUInteger(G_strErrorConDitionType.str5thConditionType) And OVER_ANGLE) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW5thOverAngle, _
                                                    NumericUpDownCCW5thOverAngle, _
                                                    True)
                    End If
                    If (oUserModeClass.GetUInteger(G_strErrorConDitionType.str5thConditionType) And UNDER_ANGLE) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW5thUnderAngle, _
                                                    NumericUpDownCCW5thUnderAngle, _
                                                    True)
                    End If
                    If (oUserModeClass.GetUInteger(G_strErrorConDitionType.str5thConditionType) And OVER_TIME) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW5thOverTime, _
                                                    NumericUpDownCCW5thOverTime, _
                                                    True)
                    End If
                    If (oUserModeClass.GetUInteger(G_strErrorConDitionType.str5thConditionType) And UNDER_TIME) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW5thUnderTime, _
                                                    NumericUpDownCCW5thUnderTime, _
                                                    True)
                    End If
                    If (oUserModeClass.GetUInteger(G_strErrorConDitionType.str5thConditionType) And OVER_CURRENT) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW5thOverCurrent, _
                                                    NumericUpDownCCW5thOverCurrent, _
                                                    True)
                    End If
                    If (oUserModeClass.GetUInteger(G_strErrorConDitionType.str5thConditionType) And Under_CURRENT) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW5thUnderCurrent, _
                                                    NumericUpDownCCW5thUnderCurrent, _
                                                    True)
                    End If
                End If

                Dim iTempMin As Int32
                Dim iDecimalPlace As Int32
                If (ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_TIME) = True) Then

                    strTimeUnit = "[s]"
                    LabelCCW5thConditionUnit.Text = strTimeUnit

                    iDecimalPlace = 1
                    ' Reads the scale byte (bits 16 to 23 of flags word 3) of the increment as a
                    ' Decimal. For example, 0.05 gives a flags word of &H20000, so the scale is 2
                    ' and two decimal places are shown. A scale of 0, 1 or 3 gives one place.
                    iTempMin = (Decimal.GetBits(G_dTimeIncrement)(3) And &HFF0000) >> 16
                    If (2 = iTempMin) Then
                        iDecimalPlace = 2
                    End If
                    NumericUpDownCCW5thCondition.DecimalPlaces = iDecimalPlace
                    ' Maximum is raised to 9999999 before any Value is assigned, because
                    ' NumericUpDown throws when Value lies above Maximum. The real limit is
                    ' applied only after the value is written, further below.
                    NumericUpDownCCW5thCondition.Maximum = 9999999
                    NumericUpDownCCW5thCondition.Increment = CDec(G_dTimeIncrement)
                    ' While the time buffer is not -1, the time is recomputed from the stored
                    ' angle and the current speed, with G_TimeMax passed in. When the buffer is
                    ' -1, the stored G_TimeCCW value is used as is.
                    If Not G_CCWTimeBuf.d5thTime = -1 Then
                        'angle value convert to time value when input angle value to "-" and change it to another speed
                        dblTimeValue = ConvertAngleToTime(G_AngleCCW.ui5thAngle, System.Convert.ToUInt32(NumericUpDownCCW5thSpeed.Value), G_TimeMax.d5thTime)
                    Else
                        dblTimeValue = G_TimeCCW.d5thTime
                    End If

                    ' The value is rounded to the increment before assignment, so the box's spin
                    ' steps stay aligned with the stored value.
                    dblTimeValue = ToRoundIncrement(dblTimeValue, NumericUpDownCCW5thCondition.Increment)
                    NumericUpDownCCW5thCondition.Value = dblTimeValue
                    ' This is stored before the restore below. G_TimeCCW keeps the converted and
                    ' rounded value even when the box then shows the buffered time.
                    G_TimeCCW.d5thTime = dblTimeValue
                    ' The buffered value replaces the converted one only while the gear ratio text
                    ' still equals G_dGearRationOld and the buffer is not -1.
                    If (TextBoxTotalGearRation.Text.Equals(G_dGearRationOld)) Then
                        If Not -1 = G_CCWTimeBuf.d5thTime Then
                            NumericUpDownCCW5thCondition.Value = G_CCWTimeBuf.d5thTime
                        End If
                    End If

                    If (0 = G_dGearRationFile And 0 = G_dGearRation) Then
                        ' When both gear ratios are zero, the maximum drops to 0. Lowering Maximum
                        ' below the current Value makes NumericUpDown pull the value down to it,
                        ' so the time shown is clamped rather than rejected.
                        NumericUpDownCCW5thCondition.Maximum = 0
                    Else
                        NumericUpDownCCW5thCondition.Maximum = G_TimeMax.d5thTime
                    End If

                Else
                    ' Every selection other than time gets this unit label, including clutch and
                    ' the current conditions.
                    Dim B2(1) As Byte
                    B2(0) = &HC2
                    B2(1) = &HB0
                    strAngleUnit = "[" & System.Text.Encoding.UTF8.GetString(B2) & "]"
                    LabelCCW5thConditionUnit.Text = strAngleUnit
                    NumericUpDownCCW5thCondition.DecimalPlaces = 0
                    ' Angle conversion runs only when coming from time. Otherwise the first box
                    ' keeps its increment, maximum and value.
                    If (strLabelUnit = "[s]") Then
                        NumericUpDownCCW5thCondition.Maximum = 9999999
                        NumericUpDownCCW5thCondition.Increment = CDec(G_uiAngleIncrement)
                        'time value convert to angle value when input time value to "-" and change to another speed
                        If Not G_CCWAngleBuf.i5thAngle = -1 Then
                            'time value convert to angle value when input time value to "-" and change it to another speed
                            intAngleValue = ConvertTimeToAngle(G_TimeCCW.d5thTime, System.Convert.ToUInt32(NumericUpDownCCW5thSpeed.Value), G_AngleMax.ui5thAngle)
                        Else
                            intAngleValue = G_AngleCCW.ui5thAngle
                        End If

                        ' The angle is rounded to the angle increment before it is shown, and
                        ' G_AngleCCW stores the rounded figure as a whole number.
                        dblTimeValue = ToRoundIncrement(intAngleValue, NumericUpDownCCW5thCondition.Increment)

                        NumericUpDownCCW5thCondition.Value = dblTimeValue
                        G_AngleCCW.ui5thAngle = System.Math.Round(dblTimeValue)

                        If (TextBoxTotalGearRation.Text.Equals(G_dGearRationOld)) Then
                            If Not -1 = G_CCWAngleBuf.i5thAngle Then
                                NumericUpDownCCW5thCondition.Value = G_CCWAngleBuf.i5thAngle
                            End If
                        End If
                        'CCW  Angle Condition Max is from setting
                        NumericUpDownCCW5thCondition.Maximum = G_AngleMax.ui5thAngle
                    End If
                End If
                If (ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) = True Or ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) = True) Then

                    Dim iTempMin2 As Int32
                    Dim iDecimalPlace2 As Int32

                    iDecimalPlace2 = 1
                    iTempMin2 = (Decimal.GetBits(G_dCurrentIncrement)(3) And &HFF0000) >> 16
                    If (2 = iTempMin2) Then
                        iDecimalPlace2 = 2
                    End If

                    ' Current shows the decimals of the increment's scale found above.
                    NumericUpDownCCW5thCondition2.DecimalPlaces = iDecimalPlace2
                    ' The maximum is raised before Value is set for the same reason as for the time
                    ' field. It is then narrowed below, where a lower limit clamps the shown
                    ' current.
                    NumericUpDownCCW5thCondition2.Maximum = 9999999
                    NumericUpDownCCW5thCondition2.Increment = CDec(G_dCurrentIncrement)
                    dblTimeValue = G_CurrentCCW.d5thCurrent

                    NumericUpDownCCW5thCondition2.Value = dblTimeValue

                    If (0 = G_dGearRationFile And 0 = G_dGearRation) Then
                        NumericUpDownCCW5thCondition2.Maximum = 0
                    Else
                        NumericUpDownCCW5thCondition2.Maximum = G_CurrentMax.d5thCurrent
                    End If
                End If

            Catch ex As Exception
                MessageBox.Show(My.Resources.MSG_ERR_CONVERT_CONDITION, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                oComLibClass.OutputLog(MethodInfo.GetCurrentMethod.Name, ex.Message, String.Empty)
            End Try
        End If

        ' This runs on every selection change, whether or not a conversion took place.
        CheckBoxCCWLastPhase()

        ViewPaintCCW()


    End Sub

End Class
