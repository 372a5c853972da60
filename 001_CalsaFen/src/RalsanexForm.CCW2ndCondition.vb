' Reconfigures the CCW second-step condition editor whenever the combo box selection moves between
' time, angle, over/under current and clutch. The mode being left is inferred from the unit label
' text and from which of the two NumericUpDown controls is enabled. Its value is parked in shared
' buffers (G_CCWAngleBuf, G_CCWTimeBuf, UserMode.G_CurrentCCW), where -1 marks a buffer
' invalidated by a speed change. Controls are then gated by a bitmask from UserMode, and the
' incoming value is converted or restored, rounded to its increment and bounded. Option Compare
' Text makes the = and <> string tests case-insensitive, while String.Equals stays ordinal.
Option Compare Text
Option Strict Off
Option Explicit On

Imports System.Text

Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

    'Dim keep the last angle value.
    'Dim keep the last tim value.

#Region "Designer"
#End Region

#Region "ComboBoxCCW2ndCondition_SelectedValueChanged"
    ''' <summary>
    ''' SelectedValueChanged is raised for programmatic selection changes too, and the guard chain
    ''' below turns a re-selection of the mode already shown into a no-op. CheckBoxCCWLastPhase and
    ''' ViewPaintCCW run at the end in every case, even when nothing changed or an exception was
    ''' caught.
    ''' </summary>
    Private Sub ComboBoxCCW2ndCondition_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxCCW2ndCondition.SelectedValueChanged
        ' Used only to call GetUInteger on the condition-type setting; the other UserMode values
        ' here are read through the type name.
        Dim objUserMode As New UserMode()
        Dim objCommon As New CommonLib()
        Dim uiAngle As UInteger = 0
        Dim dTime As Double = 0.0R
        Dim bChangeCond As Boolean = False
        Dim uiMaxIncreValue As UInteger = 0
        Dim uiMinIncreValue As UInteger = 0
        Dim strTime As String = String.Empty
        Dim strAngle As String = String.Empty
        Dim strTextOfLabelUnit As String = String.Empty
        Dim arrByteAngle As Byte() = New Byte(1) {}

        arrByteAngle(0) = &HC2
        arrByteAngle(1) = &HB0
        'Degrees symbol. 
        strAngle = "[" & Encoding.UTF8.GetString(arrByteAngle) & "]"
        ' Snapshot of the unit label, taken before any branch below rewrites it. It is the only
        ' record of the mode being left, so later tests must read this variable rather than the
        ' label.
        strTextOfLabelUnit = LabelCCW2ndConditionUnit.Text

        ' Each empty branch is a state that already matches the selection, with label, selection
        ' and Enabled flags agreeing, so nothing is saved or reset. Example: the label shows the
        ' degree unit, Angle is selected, the second control is disabled and the first is enabled,
        ' so bChangeCond stays False. Any other combination falls to Else.
        If (strTextOfLabelUnit = strAngle And ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_CLUTCH) And CheckBoxCCW2ndClutch.Enabled = False) Then
        ElseIf (strTextOfLabelUnit = strAngle And ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_ANGLE) And NumericUpDownCCW2ndCondition2.Enabled = False _
          And NumericUpDownCCW2ndCondition.Enabled = True) Then
        ElseIf (strTextOfLabelUnit = "[s]" And ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_TIME) And NumericUpDownCCW2ndCondition2.Enabled = False) Then
        ElseIf (NumericUpDownCCW2ndCondition2.Enabled = True And ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_OVER_CURRENT)) Then
        ElseIf (NumericUpDownCCW2ndCondition2.Enabled = True And ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT)) Then
        Else
            bChangeCond = True
        End If

        If bChangeCond = True Then
            Try
                ' Leaving angle mode: a pending speed change invalidates the buffered angle with
                ' -1 and consumes the flag. Otherwise the angle on screen is kept for the
                ' time-to-angle restore further down.
                If ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_ANGLE) = False And strTextOfLabelUnit = strAngle Then
                    If True = G_bCCW2ndSpeedChange Then
                        G_CCWAngleBuf.i2ndAngle = -1
                        G_bCCW2ndSpeedChange = False
                    Else
                        If strTextOfLabelUnit <> "[-]" Then
                            G_CCWAngleBuf.i2ndAngle = NumericUpDownCCW2ndCondition.Value
                        End If
                    End If
                End If

                ' Same pattern for leaving time mode, keyed on the [s] label. At most one of this
                ' block and the previous one runs, because the label holds only one unit.
                If (ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_TIME) = False And strTextOfLabelUnit = "[s]") Then
                    If True = G_bCCW2ndSpeedChange Then
                        G_CCWTimeBuf.d2ndTime = -1
                        G_bCCW2ndSpeedChange = False
                    Else
                        If strTextOfLabelUnit <> "[-]" Then
                            G_CCWTimeBuf.d2ndTime = NumericUpDownCCW2ndCondition.Value
                        End If
                    End If
                End If

                ' Leaving a current mode (second control still enabled, but neither current item
                ' selected) stores the current value, so the current branch below can reload it
                ' from UserMode.G_CurrentCCW.
                If (ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) = False) And _
                     (ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) = False) And _
                     (NumericUpDownCCW2ndCondition2.Enabled = True) Then
                    UserMode.G_CurrentCCW.d2ndCurrent = NumericUpDownCCW2ndCondition2.Value
                End If

                ' Time mode: the first control edits the value and the second is disabled.
                If (ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_TIME) = True) Then

                    NumericUpDownCCW2ndCondition.Enabled = True
                    NumericUpDownCCW2ndCondition2.Enabled = False

                    'Control enable/disable of Condition.
                    If CBool(objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And 1UL) Then
                        CheckBoxCCW2ndClutch.Enabled = True
                    End If

                    ' GetUInteger returns a mask whose bits 1, 2, 4, 8, 16, 32 and 64 gate the
                    ' clutch check box and the over/under angle, time and current pairs; an unset
                    ' bit leaves that control untouched. In this time branch only the time pair
                    ' gets False as the third argument. Example: a mask of 10 (2 + 8) touches only
                    ' the over-angle pair (True) and the over-time pair (False).
                    If CBool(objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And 2UL) Then
                        'Output of good condition.
                        Call Phase_NOK_Condition_Enabled(CheckBoxCCW2ndOverAngle, NumericUpDownCCW2ndOverAngle, True)
                    End If

                    If CBool(objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And 4UL) Then
                        'Output of good condition.
                        Call Phase_NOK_Condition_Enabled(CheckBoxCCW2ndUnderAngle, NumericUpDownCCW2ndUnderAngle, True)
                    End If

                    If CBool(objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And 8UL) Then
                        'Output of good condition.
                        Call Phase_NOK_Condition_Enabled(CheckBoxCCW2ndOverTime, NumericUpDownCCW2ndOverTime, False)
                    End If

                    If CBool(objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And 16UL) Then
                        'Output of good condition.
                        Call Phase_NOK_Condition_Enabled(CheckBoxCCW2ndUnderTime, NumericUpDownCCW2ndUnderTime, False)
                    End If

                    If CBool(objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And 32UL) Then
                        'Output of good condition.
                        Call Phase_NOK_Condition_Enabled(CheckBoxCCW2ndOverCurrent, NumericUpDownCCW2ndOverCurrent, True)
                    End If

                    If CBool(objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And 64UL) Then
                        'Output of good condition.
                        Call Phase_NOK_Condition_Enabled(CheckBoxCCW2ndUnderCurrent, NumericUpDownCCW2ndUnderCurrent, True)
                    End If
                End If

                ' Angle mode mirrors the time branch, except that the angle pair receives False
                ' and the time pair receives True.
                If (ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_ANGLE) = True) Then

                    NumericUpDownCCW2ndCondition.Enabled = True
                    NumericUpDownCCW2ndCondition2.Enabled = False

                    'Control enable/disable of Condition.
                    If CBool(objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And 1UL) Then
                        CheckBoxCCW2ndClutch.Enabled = True
                    End If

                    If CBool(objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And 2UL) Then
                        'Output of good condition.
                        Call Phase_NOK_Condition_Enabled(CheckBoxCCW2ndOverAngle, NumericUpDownCCW2ndOverAngle, False)
                    End If

                    If CBool(objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And 4UL) Then
                        'Output of good condition.
                        Call Phase_NOK_Condition_Enabled(CheckBoxCCW2ndUnderAngle, NumericUpDownCCW2ndUnderAngle, False)
                    End If

                    If CBool(objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And 8UL) Then
                        'Output of good condition.
                        Call Phase_NOK_Condition_Enabled(CheckBoxCCW2ndOverTime, NumericUpDownCCW2ndOverTime, True)
                    End If

                    If CBool(objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And 16UL) Then
                        'Output of good condition.
                        Call Phase_NOK_Condition_Enabled(CheckBoxCCW2ndUnderTime, NumericUpDownCCW2ndUnderTime, True)
                    End If

                    If CBool(objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And 32UL) Then
                        'Output of good condition.
                        Call Phase_NOK_Condition_Enabled(CheckBoxCCW2ndOverCurrent, NumericUpDownCCW2ndOverCurrent, True)
                    End If

                    If CBool(objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And 64UL) Then
                        'Output of good condition.
                        Call Phase_NOK_Condition_Enabled(CheckBoxCCW2ndUnderCurrent, NumericUpDownCCW2ndUnderCurrent, True)
                    End If
                End If

                ' Both current items share one layout: the first control is disabled, the second
                ' edits the current, and only the current pair receives False.
                If (ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) = True) Or _
                    (ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) = True) Then

                    NumericUpDownCCW2ndCondition.Enabled = False
                    NumericUpDownCCW2ndCondition2.Enabled = True

                    'Control enable/disable of Condition.
                    If CBool(objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And 1UL) Then
                        CheckBoxCCW2ndClutch.Enabled = True
                    End If

                    If CBool(objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And 2UL) Then
                        'Output of good condition.
                        Call Phase_NOK_Condition_Enabled(CheckBoxCCW2ndOverAngle, NumericUpDownCCW2ndOverAngle, True)
                    End If

                    If CBool(objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And 4UL) Then
                        'Output of good condition.
                        Call Phase_NOK_Condition_Enabled(CheckBoxCCW2ndUnderAngle, NumericUpDownCCW2ndUnderAngle, True)
                    End If

                    If CBool(objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And 8UL) Then
                        'Output of good condition.
                        Call Phase_NOK_Condition_Enabled(CheckBoxCCW2ndOverTime, NumericUpDownCCW2ndOverTime, True)
                    End If

                    If CBool(objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And 16UL) Then
                        'Output of good condition.
                        Call Phase_NOK_Condition_Enabled(CheckBoxCCW2ndUnderTime, NumericUpDownCCW2ndUnderTime, True)
                    End If

                    If CBool(objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And 32UL) Then
                        'Output of good condition.
                        Call Phase_NOK_Condition_Enabled(CheckBoxCCW2ndOverCurrent, NumericUpDownCCW2ndOverCurrent, False)
                    End If

                    If CBool(objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And 64UL) Then
                        'Output of good condition.
                        Call Phase_NOK_Condition_Enabled(CheckBoxCCW2ndUnderCurrent, NumericUpDownCCW2ndUnderCurrent, False)
                    End If
                End If

                ' Clutch mode disables both value controls and the clutch check box (when bit 1 is
                ' set), and every gated pair receives True.
                If (ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_CLUTCH) = True) Then

                    NumericUpDownCCW2ndCondition.Enabled = False
                    NumericUpDownCCW2ndCondition2.Enabled = False

                    'Control enable/disable of Condition.
                    If CBool(objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And 1UL) Then
                        CheckBoxCCW2ndClutch.Enabled = False
                    End If

                    If CBool(objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And 2UL) Then
                        'Output of good condition.
                        Call Phase_NOK_Condition_Enabled(CheckBoxCCW2ndOverAngle, NumericUpDownCCW2ndOverAngle, True)
                    End If

                    If CBool(objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And 4UL) Then
                        'Output of good condition.
                        Call Phase_NOK_Condition_Enabled(CheckBoxCCW2ndUnderAngle, NumericUpDownCCW2ndUnderAngle, True)
                    End If

                    If CBool(objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And 8UL) Then
                        'Output of good condition.
                        Call Phase_NOK_Condition_Enabled(CheckBoxCCW2ndOverTime, NumericUpDownCCW2ndOverTime, True)
                    End If

                    If CBool(objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And 16UL) Then
                        'Output of good condition.
                        Call Phase_NOK_Condition_Enabled(CheckBoxCCW2ndUnderTime, NumericUpDownCCW2ndUnderTime, True)
                    End If

                    If CBool(objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And 32UL) Then
                        'Output of good condition.
                        Call Phase_NOK_Condition_Enabled(CheckBoxCCW2ndOverCurrent, NumericUpDownCCW2ndOverCurrent, True)
                    End If

                    If CBool(objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And 64UL) Then
                        'Output of good condition.
                        Call Phase_NOK_Condition_Enabled(CheckBoxCCW2ndUnderCurrent, NumericUpDownCCW2ndUnderCurrent, True)
                    End If
                End If

                ' Only Time uses the [s] unit. Every other selection, including the current and
                ' clutch items, falls to Else and shows the degree unit.
                If (ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_TIME) = True) Then
                    Dim uiDecimalPlace As Integer
                    Dim uiDecimalPlace2 As Integer = 1

                    strTime = "[s]"

                    LabelCCW2ndConditionUnit.Text = strTime

                    'Set round of Increment value.
                    uiDecimalPlace = (Decimal.GetBits(UserMode.G_dTimeIncrement)(3) And &HFF0000) >> &H10
                    ' Element 3 of Decimal.GetBits holds the scale in bits 16-23, that is, the
                    ' count of decimal digits as written. Example: an increment of 0.05D has scale
                    ' 2 and gives two places. 0.1D and 1D each give one place, and so does 0.001D,
                    ' because only a scale of exactly 2 is kept.
                    If uiDecimalPlace = 2 Then
                        uiDecimalPlace2 = 2
                    End If
                    NumericUpDownCCW2ndCondition.DecimalPlaces = uiDecimalPlace2
                    ' Maximum is widened before Value is assigned, because NumericUpDown throws
                    ' ArgumentOutOfRangeException for a Value above Maximum. The real limit is set
                    ' at the end of this branch.
                    NumericUpDownCCW2ndCondition.Maximum = 9999999
                    NumericUpDownCCW2ndCondition.Increment = UserMode.G_dTimeIncrement
                    ' With a valid buffer, the time is recomputed from the stored angle, the
                    ' current speed and the time limit. After a speed change (-1), the previously
                    ' stored time is used as it is.
                    If (G_CCWTimeBuf.d2ndTime <> -1) Then
                        dTime = ConvertAngleToTime(UserMode.G_AngleCCW.ui2ndAngle, NumericUpDownCCW2ndSpeed.Value, UserMode.G_TimeMax.d2ndTime)
                    Else
                        dTime = UserMode.G_TimeCCW.d2ndTime
                    End If
                    ' The time is snapped to the increment before display and write-back, so the
                    ' control value and UserMode.G_TimeCCW agree.
                    dTime = CommonLib.ToRoundIncrement(dTime, NumericUpDownCCW2ndCondition.Increment)
                    NumericUpDownCCW2ndCondition.Value = dTime
                    UserMode.G_TimeCCW.d2ndTime = dTime
                    ' When the gear ratio text equals the stored old ratio, the time buffered on
                    ' leaving time mode replaces the converted value on screen; UserMode.G_TimeCCW
                    ' keeps the converted one.
                    If (TextBoxTotalGearRation.Text.Equals(UserMode.G_dGearRationOld) = True) Then
                        If G_CCWTimeBuf.d2ndTime <> -1 Then
                            NumericUpDownCCW2ndCondition.Value = G_CCWTimeBuf.d2ndTime
                        End If
                    End If

                    ' Lowering Maximum pulls Value down to it when Value is higher, so the final
                    ' limit also clamps whatever was just displayed.
                    If ((ModelList.G_dGearRationFile = 0) And (UserMode.G_dGearRation = 0)) Then
                        'Can not change setting.
                        NumericUpDownCCW2ndCondition.Maximum = 0
                    Else
                        NumericUpDownCCW2ndCondition.Maximum = UserMode.G_TimeMax.d2ndTime
                    End If
                Else
                    ' Reached for Angle, both current items and Clutch; the degree unit and zero
                    ' decimal places are set on every pass.
                    Dim arrByteAngle2 As Byte() = New Byte(1) {}

                    arrByteAngle2(0) = &HC2
                    arrByteAngle2(1) = &HB0
                    'Degrees symbol. 
                    strAngle = "[" & Encoding.UTF8.GetString(arrByteAngle2) & "]"

                    'Convert Degrees.
                    LabelCCW2ndConditionUnit.Text = strAngle

                    'Set round of Increment value.
                    NumericUpDownCCW2ndCondition.DecimalPlaces = 0
                    ' Conversion runs only when the mode being left was time. Coming from current
                    ' or clutch, the label already showed degrees and the angle in the control is
                    ' left as it was.
                    If strTextOfLabelUnit = "[s]" Then
                        NumericUpDownCCW2ndCondition.Maximum = 9999999
                        NumericUpDownCCW2ndCondition.Increment = UserMode.G_uiAngleIncrement
                        ' Mirror of the time case: a valid buffer means the stored time is
                        ' converted to an angle at the current speed, capped by the angle limit;
                        ' -1 falls back to the stored angle.
                        If (G_CCWAngleBuf.i2ndAngle <> -1) Then
                            uiAngle = ConvertTimeToAngle(UserMode.G_TimeCCW.d2ndTime, NumericUpDownCCW2ndSpeed.Value, UserMode.G_AngleMax.ui2ndAngle)
                        Else
                            uiAngle = UserMode.G_AngleCCW.ui2ndAngle
                        End If
                        dTime = CommonLib.ToRoundIncrement(uiAngle, NumericUpDownCCW2ndCondition.Increment)
                        NumericUpDownCCW2ndCondition.Value = dTime
                        ' CUInt rounds to the nearest integer (ties to even) and throws
                        ' OverflowException for a negative or too-large value, which the Catch
                        ' below reports.
                        UserMode.G_AngleCCW.ui2ndAngle = CUInt(dTime)
                        ' Same gear-ratio check as in the time branch; the buffered angle
                        ' overrides only the display, not UserMode.G_AngleCCW.
                        If (TextBoxTotalGearRation.Text.Equals(UserMode.G_dGearRationOld) = True) Then
                            If G_CCWAngleBuf.i2ndAngle <> -1 Then
                                NumericUpDownCCW2ndCondition.Value = G_CCWAngleBuf.i2ndAngle
                            End If
                        End If
                        ' The limit is applied after Value, with the same clamping effect as in
                        ' the time branch.
                        NumericUpDownCCW2ndCondition.Maximum = UserMode.G_AngleMax.ui2ndAngle
                    End If

                    ' Current modes configure the second control. The decimal-place rule from the
                    ' time branch is applied to the current increment, and the value is reloaded
                    ' from UserMode.G_CurrentCCW, which the save step near the top fills when a
                    ' current mode is left.
                    If (ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) = True) Or _
                        (ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) = True) Then
                        Dim uiDecimalPlace As Integer
                        Dim uiDecimalPlace2 As Integer = 1

                        'Set round of Increment value.
                        uiDecimalPlace = (Decimal.GetBits(UserMode.G_dCurrentIncrement)(3) And &HFF0000) >> &H10
                        If uiDecimalPlace = 2 Then
                            uiDecimalPlace2 = 2
                        End If
                        NumericUpDownCCW2ndCondition2.DecimalPlaces = uiDecimalPlace2
                        ' Widened before Value is assigned, for the same reason as the time
                        ' control.
                        NumericUpDownCCW2ndCondition2.Maximum = 9999999
                        NumericUpDownCCW2ndCondition2.Increment = UserMode.G_dCurrentIncrement
                        dTime = UserMode.G_CurrentCCW.d2ndCurrent
                        NumericUpDownCCW2ndCondition2.Value = dTime
                        ' Same gear-ratio lock as in the time branch, applied to the current
                        ' limit.
                        If ((ModelList.G_dGearRationFile = 0) And (UserMode.G_dGearRation = 0)) Then
                            'Can not change setting.
                            NumericUpDownCCW2ndCondition2.Maximum = 0
                        Else
                            NumericUpDownCCW2ndCondition2.Maximum = UserMode.G_CurrentMax.d2ndCurrent
                        End If
                    End If
                End If
            Catch ex As Exception
                ' Any exception in the conversion steps is shown to the user and logged with this
                ' method's name. Controls changed before the throw keep their new state, and the
                ' calls after End Try still run.
                MessageBox.Show(My.Resources.MSG_ERR_CONVERT_CONDITION, My.Resources.MSG_TITLE, _
                                MessageBoxButtons.OK)
                objCommon.OutputLog(Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
            End Try
        End If

        'Check last phase.
        Call CheckBoxCCWLastPhase()
        'Viewer setting.
        Call ViewPaintCCW()

    End Sub
#End Region

End Class
