' Handles a change of the CCW first-phase condition selection on RalsanexForm. It first decides
' from the unit label and the enabled state of the two numeric inputs whether the new item really
' changes the displayed mode; only then does it save the outgoing value into the shared CCW
' buffers or UserMode globals. Next it switches the inputs and NOK condition controls per the
' error-condition-type bit mask, and reconfigures the main input for time or angle (converting
' between them) or the second input for current. The flag G_bCCW1stSpeedChange and the -1 markers
' in G_CCWAngleBuf and G_CCWTimeBuf steer these conversions. Whatever happens, the last-phase
' check and the CCW repaint run at the end.
Option Compare Text
Option Strict Off
Option Explicit On
Imports System.Text
Imports System.Runtime.InteropServices
Imports Microsoft.Win32

Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Option Strict Off lets the Decimal values of the NumericUpDown controls flow into Double,
    ''' UInteger and buffer fields without explicit casts, and lets masked UInteger results act as
    ''' Boolean conditions.
    ''' </summary>
    Private Sub ComboBoxCCW1stCondition_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboBoxCCW1stCondition.SelectedValueChanged

        ' objUserMode is used only to read the condition-type mask, and objCommonLib only to write
        ' the error log.
        Dim objUserMode = New UserMode
        Dim objCommonLib = New CommonLib
        Dim WorkRotation As UInteger = 0
        Dim WorkTime As Double = 0
        Dim bProc As Boolean = False
        Dim ulBit As UInteger = 0
        Dim lBit As UInteger = 0
        Dim str_NewUnit As String = String.Empty
        Dim STR_ANGLE_UNIT As String = String.Empty
        Dim str_ConditionUnit As String = String.Empty
        ' Builds the angle unit text from two bytes decoded as UTF-8 and wrapped in brackets; it
        ' is the same text the non-time branch below writes into the unit label, so comparing the
        ' label with it tells whether the main input currently shows an angle.
        Dim byCode() As Byte
        ReDim byCode(1)
        byCode(0) = &HC2
        byCode(1) = &HB0
        STR_ANGLE_UNIT = "[" & UTF8Encoding.UTF8.GetString(byCode, 0, 2) & "]"
        ' The unit label is captured before any step rewrites it, because it is the only record of
        ' which mode the main input was in before this selection.
        str_ConditionUnit = LabelCCW1stConditionUnit.Text

        ' Each empty branch matches a selection that already agrees with what is shown, so the
        ' controls are left alone; for example, the time item while the label reads "[s]" and the
        ' second input is off. With Option Compare Text the = tests on the unit are
        ' case-insensitive, while .Equals on the combo text compares exactly.
        If str_ConditionUnit = STR_ANGLE_UNIT And ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_CLUTCH) And _
                 CheckBoxCCW1stClutch.Enabled = False Then
            ' none process
        ElseIf str_ConditionUnit = STR_ANGLE_UNIT And ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_ANGLE) And _
               NumericUpDownCCW1stCondition2.Enabled = False And NumericUpDownCCW1stCondition.Enabled = True Then
            ' none process
        ElseIf str_ConditionUnit = "[s]" And ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_TIME) And _
            NumericUpDownCCW1stCondition2.Enabled = False Then
            ' none process
        ElseIf NumericUpDownCCW1stCondition2.Enabled = True And ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Then
            ' none process
        ElseIf NumericUpDownCCW1stCondition2.Enabled = True And ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
            ' none process
        Else
            ' Only a selection that differs from the displayed state reaches the reconfiguration
            ' below.
            bProc = True
        End If
        If bProc Then
            Try
                ' Leaving angle mode: the angle shown is kept in G_CCWAngleBuf so it can be
                ' restored later. After a speed change the buffer is set to -1 instead, which
                ' makes a later return to angle use the stored UserMode angle rather than
                ' converting from time.
                If Not ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_ANGLE) And str_ConditionUnit = STR_ANGLE_UNIT Then

                    If G_bCCW1stSpeedChange = True Then
                        G_CCWAngleBuf.i1stAngle = -1
                        G_bCCW1stSpeedChange = False
                    Else
                        If "[-]" <> str_ConditionUnit Then
                            G_CCWAngleBuf.i1stAngle = NumericUpDownCCW1stCondition.Value
                        End If
                    End If
                End If

                ' Leaving time mode works the same way for G_CCWTimeBuf; both blocks clear
                ' G_bCCW1stSpeedChange, so the flag is consumed by whichever runs first.
                If Not ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_TIME) And str_ConditionUnit = "[s]" Then
                    If G_bCCW1stSpeedChange = True Then
                        G_CCWTimeBuf.d1stTime = -1
                        G_bCCW1stSpeedChange = False
                    Else
                        If "[-]" <> str_ConditionUnit Then
                            G_CCWTimeBuf.d1stTime = NumericUpDownCCW1stCondition.Value
                        End If
                    End If
                End If

                ' Leaving a current item while the second input is active saves its value into
                ' G_CurrentCCW, which the current block near the end reloads when a current item
                ' is chosen again.
                If Not ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) And Not ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) And NumericUpDownCCW1stCondition2.Enabled = True Then
                    UserMode.G_CurrentCCW.d1stCurrent = NumericUpDownCCW1stCondition2.Value
                End If

                ' Each mode block follows one pattern. Bit 1 of the mask governs the clutch
                ' checkbox, and bits 2, 4, 8, 16, 32 and 64 each pass one NOK checkbox/input pair
                ' to Phase_NOK_Condition_Enabled. The flag is False only for the pair of the
                ' selected kind (here the over/under time pair). Pairs whose bit is clear are left
                ' untouched; for mask 5, only the clutch checkbox and the under-angle pair are
                ' changed.
                If ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_TIME) Then
                    NumericUpDownCCW1stCondition.Enabled = True
                    NumericUpDownCCW1stCondition2.Enabled = False
                    ' Under Option Strict Off a nonzero masked value converts to True, so this
                    ' test means the same as the 0 <> form used for the other bits.
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 1UL) Then
                        CheckBoxCCW1stClutch.Enabled = True
                    End If
                    If 0 <> (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 2UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW1stOverAngle, NumericUpDownCCW1stOverAngle, True)
                    End If
                    If 0 <> (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 4UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW1stUnderAngle, NumericUpDownCCW1stUnderAngle, True)
                    End If
                    If 0 <> (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 8UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW1stOverTime, NumericUpDownCCW1stOverTime, False)
                    End If
                    If 0 <> (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 16UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW1stUnderTime, NumericUpDownCCW1stUnderTime, False)
                    End If
                    If 0 <> (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 32UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW1stOverCurrent, NumericUpDownCCW1stOverCurrent, True)
                    End If
                    If 0 <> (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 64UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW1stUnderCurrent, NumericUpDownCCW1stUnderCurrent, True)
                    End If
                End If

                ' Angle mode passes False for the over/under angle pair and True for the others.
                If ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_ANGLE) Then
                    NumericUpDownCCW1stCondition.Enabled = True
                    NumericUpDownCCW1stCondition2.Enabled = False
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 1UL) Then
                        CheckBoxCCW1stClutch.Enabled = True
                    End If
                    If 0 <> (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 2UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW1stOverAngle, NumericUpDownCCW1stOverAngle, False)
                    End If
                    If 0 <> (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 4UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW1stUnderAngle, NumericUpDownCCW1stUnderAngle, False)
                    End If
                    If 0 <> (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 8UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW1stOverTime, NumericUpDownCCW1stOverTime, True)
                    End If
                    If 0 <> (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 16UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW1stUnderTime, NumericUpDownCCW1stUnderTime, True)
                    End If
                    If 0 <> (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 32UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW1stOverCurrent, NumericUpDownCCW1stOverCurrent, True)
                    End If
                    If 0 <> (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 64UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW1stUnderCurrent, NumericUpDownCCW1stUnderCurrent, True)
                    End If
                End If

                ' Either current item moves input from the main control to the second control and
                ' passes False for the over/under current pair.
                If ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                    NumericUpDownCCW1stCondition.Enabled = False
                    NumericUpDownCCW1stCondition2.Enabled = True
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 1UL) Then
                        CheckBoxCCW1stClutch.Enabled = True
                    End If
                    If 0 <> (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 2UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW1stOverAngle, NumericUpDownCCW1stOverAngle, True)
                    End If
                    If 0 <> (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 4UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW1stUnderAngle, NumericUpDownCCW1stUnderAngle, True)
                    End If
                    If 0 <> (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 8UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW1stOverTime, NumericUpDownCCW1stOverTime, True)
                    End If
                    If 0 <> (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 16UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW1stUnderTime, NumericUpDownCCW1stUnderTime, True)
                    End If
                    If 0 <> (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 32UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW1stOverCurrent, NumericUpDownCCW1stOverCurrent, False)
                    End If
                    If 0 <> (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 64UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW1stUnderCurrent, NumericUpDownCCW1stUnderCurrent, False)
                    End If
                End If

                ' The clutch item disables both numeric inputs and the clutch checkbox itself, and
                ' passes True for all six NOK pairs.
                If ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_CLUTCH) Then
                    NumericUpDownCCW1stCondition.Enabled = False
                    NumericUpDownCCW1stCondition2.Enabled = False
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 1UL) Then
                        CheckBoxCCW1stClutch.Enabled = False
                    End If
                    If 0 <> (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 2UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW1stOverAngle, NumericUpDownCCW1stOverAngle, True)
                    End If
                    If 0 <> (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 4UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW1stUnderAngle, NumericUpDownCCW1stUnderAngle, True)
                    End If
                    If 0 <> (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 8UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW1stOverTime, NumericUpDownCCW1stOverTime, True)
                    End If
                    If 0 <> (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 16UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW1stUnderTime, NumericUpDownCCW1stUnderTime, True)
                    End If
                    If 0 <> (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 32UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW1stOverCurrent, NumericUpDownCCW1stOverCurrent, True)
                    End If
                    If 0 <> (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 64UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW1stUnderCurrent, NumericUpDownCCW1stUnderCurrent, True)
                    End If
                End If

                ' The main input becomes a time field: "[s]" unit, decimals and step taken from
                ' G_dTimeIncrement, and a value either converted from the stored angle or taken
                ' from the stored time.
                If ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_TIME) Then
                    Dim iDot As Integer
                    Dim iDecimal As Integer = 1
                    str_NewUnit = "[s]"
                    LabelCCW1stConditionUnit.Text = str_NewUnit
                    ' Element 3 of Decimal.GetBits holds the scale in bits 16 to 23. An increment
                    ' of 0.01 has scale 2 and gives 2 decimal places; 0.1 or 1 gives 1 place, and
                    ' only a scale of exactly 2 changes the default.
                    iDot = CInt((Decimal.GetBits(CDec(UserMode.G_dTimeIncrement))(3) And &HFF0000) >> 16)
                    If iDot = 2 Then
                        iDecimal = 2
                    End If
                    NumericUpDownCCW1stCondition.DecimalPlaces = iDecimal
                    ' The maximum is raised temporarily so that assigning Value below cannot throw
                    ' for being out of range; the real limit is applied afterwards.
                    NumericUpDownCCW1stCondition.Maximum = 9999999
                    NumericUpDownCCW1stCondition.Increment = CDec(UserMode.G_dTimeIncrement)
                    ' A buffer other than -1 means the time is derived from the stored angle, the
                    ' current speed and the time limit; after a speed change the buffer is -1 and
                    ' the stored time is used as is.
                    If G_CCWTimeBuf.d1stTime <> -1 Then
                        WorkTime = ConvertAngleToTime(UserMode.G_AngleCCW.ui1stAngle, NumericUpDownCCW1stSpeed.Value, UserMode.G_TimeMax.d1stTime)
                    Else
                        WorkTime = UserMode.G_TimeCCW.d1stTime
                    End If
                    ' The time is snapped to the increment before it is shown and stored, so the
                    ' control and G_TimeCCW hold the same value.
                    WorkTime = CommonLib.ToRoundIncrement(WorkTime, NumericUpDownCCW1stCondition.Increment)
                    NumericUpDownCCW1stCondition.Value = WorkTime
                    UserMode.G_TimeCCW.d1stTime = WorkTime
                    ' When the gear ratio text still equals the old ratio, the time buffered on
                    ' leaving time mode replaces the converted value.
                    If TextBoxTotalGearRation.Text.Equals(UserMode.G_dGearRationOld) Then
                        If G_CCWTimeBuf.d1stTime <> -1 Then
                            NumericUpDownCCW1stCondition.Value = G_CCWTimeBuf.d1stTime
                        End If
                    End If
                    ' With both gear ratios zero the maximum becomes 0, and NumericUpDown then
                    ' pulls Value down to 0.
                    If 0 = ModelList.G_dGearRationFile And 0 = UserMode.G_dGearRation Then
                        NumericUpDownCCW1stCondition.Maximum = 0
                    Else
                        NumericUpDownCCW1stCondition.Maximum = UserMode.G_TimeMax.d1stTime
                    End If
                    ' Exit Try skips the angle and current blocks below; the time item needs
                    ' neither, and the last-phase check and repaint still follow.
                    Exit Try

                Else
                    ' Every non-time item shows the main input in the angle unit with whole
                    ' numbers only.
                    byCode(0) = &HC2
                    byCode(1) = &HB0

                    str_NewUnit = "[" & UTF8Encoding.UTF8.GetString(byCode, 0, 2) & "]"
                    LabelCCW1stConditionUnit.Text = str_NewUnit
                    NumericUpDownCCW1stCondition.DecimalPlaces = 0
                    ' Conversion happens only when the previous mode was time; moving between
                    ' angle, current and clutch keeps the value already shown.
                    If (str_ConditionUnit = "[s]") Then
                        NumericUpDownCCW1stCondition.Maximum = 9999999
                        NumericUpDownCCW1stCondition.Increment = CDec(UserMode.G_uiAngleIncrement)
                        If G_CCWAngleBuf.i1stAngle <> -1 Then
                            WorkRotation = ConvertTimeToAngle(UserMode.G_TimeCCW.d1stTime, NumericUpDownCCW1stSpeed.Value, UserMode.G_AngleMax.ui1stAngle)
                        Else
                            WorkRotation = UserMode.G_AngleCCW.ui1stAngle
                        End If
                        ' WorkTime is reused to hold the angle snapped to the angle increment,
                        ' which is then stored as an unsigned integer.
                        WorkTime = CommonLib.ToRoundIncrement(WorkRotation, NumericUpDownCCW1stCondition.Increment)
                        NumericUpDownCCW1stCondition.Value = CDec(WorkTime)
                        UserMode.G_AngleCCW.ui1stAngle = CUInt(WorkTime)
                        If TextBoxTotalGearRation.Text.Equals(UserMode.G_dGearRationOld) Then
                            If G_CCWAngleBuf.i1stAngle <> -1 Then
                                NumericUpDownCCW1stCondition.Value = G_CCWAngleBuf.i1stAngle
                            End If
                        End If
                        ' The angle limit is applied after the value is set, for the same reason
                        ' the time branch delays its maximum.
                        NumericUpDownCCW1stCondition.Maximum = UserMode.G_AngleMax.ui1stAngle
                    End If
                End If

                If ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                    Dim iDot As Integer
                    Dim iDecimal As Integer = 1

                    ' The decimal places of the second input follow the scale of
                    ' G_dCurrentIncrement by the same rule as the time increment.
                    iDot = CInt((Decimal.GetBits(CDec(UserMode.G_dCurrentIncrement))(3) And &HFF0000) >> 16)
                    If iDot = 2 Then
                        iDecimal = 2
                    End If
                    ' Increment comes from G_dCurrentIncrement, and the decimal places follow its
                    ' scale.
                    NumericUpDownCCW1stCondition2.DecimalPlaces = iDecimal
                    ' Raised first so the saved current can be assigned before the real limit is
                    ' set.
                    NumericUpDownCCW1stCondition2.Maximum = 9999999
                    NumericUpDownCCW1stCondition2.Increment = CDec(UserMode.G_dCurrentIncrement)
                    WorkTime = UserMode.G_CurrentCCW.d1stCurrent
                    NumericUpDownCCW1stCondition2.Value = CDec(WorkTime)
                    ' The same zero-gear-ratio rule caps the current at 0.
                    If 0 = ModelList.G_dGearRationFile And 0 = UserMode.G_dGearRation Then
                        NumericUpDownCCW1stCondition2.Maximum = 0
                    Else
                        NumericUpDownCCW1stCondition2.Maximum = UserMode.G_CurrentMax.d1stCurrent
                    End If

                End If

            Catch ex As Exception
                ' Any exception in the steps above shows a conversion error and logs the method
                ' name with the message. The remaining configuration is skipped, but the
                ' last-phase check and repaint below still run.
                MessageBox.Show(My.Resources.MSG_ERR_CONVERT_CONDITION, _
                   My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                objCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            End Try
        End If

        ' Check process - last condition
        CheckBoxCCWLastPhase()

        ' Set strings for paint view CCW 
        ViewPaintCCW()

    End Sub

End Class
