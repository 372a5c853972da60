' Keeps the third CCW condition's controls in step with the item picked in
' ComboBoxCCW3rdCondition. When the pick differs from what the controls already show, the handler
' saves the value being left into a buffer, sets which value box and which error-check controls
' are enabled (limited by the bit mask in str3rdConditionType), and sets up the unit, decimals,
' range and value for the new item. Angle and time buffers use -1 to mean nothing is saved, and
' G_bCCW3rdSpeedChange forces that reset once and is then cleared. Values move both ways between
' the form's boxes and the shared UserMode fields. Under Option Compare Text the = string
' comparisons ignore case, while the .Equals calls compare exactly.
Option Compare Text
Option Explicit On
Imports System.Runtime.InteropServices
Imports System.Management
Imports System.Text

Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form


#Region "Initial"

#End Region

    ''' <summary>
    ''' Runs on every change of the selected condition, including programmatic ones. The old unit
    ''' label text is read before anything is changed, because it is the only record here of which
    ''' kind of value NumericUpDownCCW3rdCondition held before this call.
    ''' </summary>
    Private Sub ComboBoxCCW3rdCondition_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxCCW3rdCondition.SelectedValueChanged
        Dim bChange As Boolean
        Dim bytDegree As Byte()
        Dim clsCommon As CommonLib
        Dim dValue As Double
        Dim strOldUnit As String
        Dim strUnit As String
        Dim strDegree As String
        Dim uiAngle As UInteger
        Dim objUserMode As UserMode = New UserMode()
        clsCommon = New CommonLib()
        uiAngle = 0
        dValue = 0
        bChange = False
        strUnit = String.Empty
        strDegree = String.Empty
        strOldUnit = String.Empty
        bytDegree = New Byte() {194, 176}
        ' strDegree is the bracketed unit text for every non-time item. It is compared with the
        ' label's current text to tell whether the box was showing an angle-style value or "[s]"
        ' time.
        strDegree = "[" & System.Text.Encoding.UTF8.GetString(bytDegree) & "]"
        strOldUnit = LabelCCW3rdConditionUnit.Text

        ' Each clause matches a state where the controls already fit the selection, so nothing is
        ' rebuilt. Examples are time with "[s]" shown and the second box disabled, or a current
        ' item with the second box already enabled. Any other combination sets bChange. The plain
        ' And operators evaluate every comparison, with no short-circuit.
        If Not ((strOldUnit = strDegree And ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_CLUTCH) And Not CheckBoxCCW3rdClutch.Enabled) _
            OrElse (strOldUnit = strDegree And ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_ANGLE) And Not NumericUpDownCCW3rdCondition2.Enabled And NumericUpDownCCW3rdCondition.Enabled) _
            OrElse (strOldUnit = "[s]" And ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_TIME) And Not NumericUpDownCCW3rdCondition2.Enabled) _
            OrElse (NumericUpDownCCW3rdCondition2.Enabled And ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_OVER_CURRENT)) _
            OrElse (NumericUpDownCCW3rdCondition2.Enabled And ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT))) Then
            bChange = True
        End If

        If bChange Then
            Try
                ' Leaving the angle item (old unit strDegree, new item not angle) stores the shown
                ' angle in the buffer so it can be restored later. A pending speed change instead
                ' stores -1, meaning recompute, and clears the flag so it applies only once.
                If Not ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_ANGLE) And strOldUnit = strDegree Then
                    If G_bCCW3rdSpeedChange Then
                        G_CCWAngleBuf.i3rdAngle = -1
                        G_bCCW3rdSpeedChange = False
                    ElseIf strOldUnit <> "[-]" Then
                        G_CCWAngleBuf.i3rdAngle = Convert.ToInt32(NumericUpDownCCW3rdCondition.Value)
                    End If
                End If

                ' This is the same save rule for leaving the time item, keyed on the old "[s]"
                ' unit. Because of the ElseIf, a speed-change reset consumed here and one consumed
                ' in the angle block above cannot both happen on one call.
                If Not ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_TIME) And strOldUnit = "[s]" Then
                    If G_bCCW3rdSpeedChange Then
                        G_CCWTimeBuf.d3rdTime = -1
                        G_bCCW3rdSpeedChange = False
                    ElseIf strOldUnit <> "[-]" Then
                        G_CCWTimeBuf.d3rdTime = Convert.ToDouble(NumericUpDownCCW3rdCondition.Value)
                    End If
                End If

                ' Leaving a current item is detected by the second box still being enabled. Its
                ' value is written straight to the shared current rather than to a buffer.
                If Not ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) And Not ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) And NumericUpDownCCW3rdCondition2.Enabled Then
                    UserMode.G_CurrentCCW.d3rdCurrent = Convert.ToDouble(NumericUpDownCCW3rdCondition2.Value)
                End If

                ' For time, the first box is enabled and the second disabled. Only the time error
                ' checks (bits 8 and 16) get False, and the other enabled checks get True. An
                ' error check whose bit is clear in the mask is left untouched, so its enabled
                ' state stays as it was before.
                If ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_TIME) Then
                    NumericUpDownCCW3rdCondition.Enabled = True
                    NumericUpDownCCW3rdCondition2.Enabled = False
                    ' The mask bits are 1 for the clutch check, 2 and 4 for over and under angle,
                    ' 8 and 16 for over and under time, and 32 and 64 for over and under current.
                    ' For example, a mask of 6 touches only the two angle checks.
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And 1UL) <> 0UL Then
                        CheckBoxCCW3rdClutch.Enabled = True
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And 2UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW3rdOverAngle, NumericUpDownCCW3rdOverAngle, True)
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And 4UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW3rdUnderAngle, NumericUpDownCCW3rdUnderAngle, True)
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And 8UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW3rdOverTime, NumericUpDownCCW3rdOverTime, False)
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And 16UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW3rdUnderTime, NumericUpDownCCW3rdUnderTime, False)
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And 32UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW3rdOverCurrent, NumericUpDownCCW3rdOverCurrent, True)
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And 64UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW3rdUnderCurrent, NumericUpDownCCW3rdUnderCurrent, True)
                    End If
                End If

                ' The angle item mirrors the time block, except that the angle checks (bits 2 and
                ' 4) get False and the time checks get True.
                If ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_ANGLE) Then
                    NumericUpDownCCW3rdCondition.Enabled = True
                    NumericUpDownCCW3rdCondition2.Enabled = False
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And 1UL) <> 0UL Then
                        CheckBoxCCW3rdClutch.Enabled = True
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And 2UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW3rdOverAngle, NumericUpDownCCW3rdOverAngle, False)
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And 4UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW3rdUnderAngle, NumericUpDownCCW3rdUnderAngle, False)
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And 8UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW3rdOverTime, NumericUpDownCCW3rdOverTime, True)
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And 16UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW3rdUnderTime, NumericUpDownCCW3rdUnderTime, True)
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And 32UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW3rdOverCurrent, NumericUpDownCCW3rdOverCurrent, True)
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And 64UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW3rdUnderCurrent, NumericUpDownCCW3rdUnderCurrent, True)
                    End If
                End If

                ' Over and under current share one layout, with the value in the second box. The
                ' current checks (bits 32 and 64) get False and every other enabled check gets
                ' True.
                If ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                    NumericUpDownCCW3rdCondition.Enabled = False
                    NumericUpDownCCW3rdCondition2.Enabled = True
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And 1UL) <> 0UL Then
                        CheckBoxCCW3rdClutch.Enabled = True
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And 2UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW3rdOverAngle, NumericUpDownCCW3rdOverAngle, True)
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And 4UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW3rdUnderAngle, NumericUpDownCCW3rdUnderAngle, True)
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And 8UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW3rdOverTime, NumericUpDownCCW3rdOverTime, True)
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And 16UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW3rdUnderTime, NumericUpDownCCW3rdUnderTime, True)
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And 32UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW3rdOverCurrent, NumericUpDownCCW3rdOverCurrent, False)
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And 64UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW3rdUnderCurrent, NumericUpDownCCW3rdUnderCurrent, False)
                    End If
                End If

                ' The clutch item uses neither value box. The clutch check box itself is disabled
                ' directly, while all other enabled checks get True.
                If ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_CLUTCH) Then
                    NumericUpDownCCW3rdCondition.Enabled = False
                    NumericUpDownCCW3rdCondition2.Enabled = False
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And 1UL) <> 0UL Then
                        CheckBoxCCW3rdClutch.Enabled = False
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And 2UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW3rdOverAngle, NumericUpDownCCW3rdOverAngle, True)
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And 4UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW3rdUnderAngle, NumericUpDownCCW3rdUnderAngle, True)
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And 8UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW3rdOverTime, NumericUpDownCCW3rdOverTime, True)
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And 16UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW3rdUnderTime, NumericUpDownCCW3rdUnderTime, True)
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And 32UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW3rdOverCurrent, NumericUpDownCCW3rdOverCurrent, True)
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And 64UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW3rdUnderCurrent, NumericUpDownCCW3rdUnderCurrent, True)
                    End If
                End If

                ' iScale is read from the increment's decimal scale: bits 16 to 23 of the fourth
                ' Decimal.GetBits element. For example, 0.05 gives scale 2 and two decimal places.
                ' Scales 0, 1 or 3 all fall back to one place.
                Dim iScale, iPlaces As Integer
                If ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_TIME) Then
                    strUnit = "[s]"
                    LabelCCW3rdConditionUnit.Text = strUnit
                    iPlaces = 1
                    iScale = (Decimal.GetBits(CDec(UserMode.G_dTimeIncrement))(3) And &HFF0000) >> 16
                    If 2 = iScale Then
                        iPlaces = 2
                    End If
                    NumericUpDownCCW3rdCondition.DecimalPlaces = iPlaces
                    ' The maximum is raised temporarily so that assigning Value below cannot throw
                    ' for being out of range. The real limit is applied only after the value is
                    ' set.
                    NumericUpDownCCW3rdCondition.Maximum = 9999999D
                    NumericUpDownCCW3rdCondition.Increment = CDec(UserMode.G_dTimeIncrement)
                    ' If the time buffer holds a saved value, the shown time is converted from the
                    ' shared angle at the current speed, capped by the time maximum. With -1 in
                    ' the buffer, the stored shared time is used as is.
                    If G_CCWTimeBuf.d3rdTime <> -1 Then
                        dValue = ConvertAngleToTime(UserMode.G_AngleCCW.ui3rdAngle, Convert.ToUInt32(NumericUpDownCCW3rdSpeed.Value), UserMode.G_TimeMax.d3rdTime)
                    Else
                        dValue = UserMode.G_TimeCCW.d3rdTime
                    End If
                    ' The value is snapped to the box's increment and written back to the shared
                    ' time, so that the control and G_TimeCCW agree.
                    dValue = CommonLib.ToRoundIncrement(dValue, Convert.ToDouble(NumericUpDownCCW3rdCondition.Increment))
                    NumericUpDownCCW3rdCondition.Value = CDec(dValue)
                    UserMode.G_TimeCCW.d3rdTime = dValue
                    ' If the gear ratio text still equals the stored old ratio, the exact buffered
                    ' time replaces the converted one. The shared field keeps the rounded value.
                    If TextBoxTotalGearRation.Text.Equals(UserMode.G_dGearRationOld) AndAlso -1 <> G_CCWTimeBuf.d3rdTime Then
                        NumericUpDownCCW3rdCondition.Value = CDec(G_CCWTimeBuf.d3rdTime)
                    End If
                    ' When both the file and user gear ratios are zero, the maximum becomes zero,
                    ' which leaves no usable time range. Otherwise the maximum is the shared time
                    ' maximum.
                    If 0 = ModelList.G_dGearRationFile And 0 = UserMode.G_dGearRation Then
                        NumericUpDownCCW3rdCondition.Maximum = Decimal.Zero
                    Else
                        NumericUpDownCCW3rdCondition.Maximum = CDec(UserMode.G_TimeMax.d3rdTime)
                    End If
                Else
                    Dim bytDegree2 As Byte() = New Byte() {194, 176}
                    strUnit = "[" & System.Text.Encoding.UTF8.GetString(bytDegree2) & "]"
                    LabelCCW3rdConditionUnit.Text = strUnit
                    NumericUpDownCCW3rdCondition.DecimalPlaces = 0
                    ' The degree unit is shown for angle, current and clutch alike. The angle
                    ' value is reloaded only when coming from time. Switching between non-time
                    ' items leaves the first box's value and range as they were.
                    If strOldUnit = "[s]" Then
                        NumericUpDownCCW3rdCondition.Maximum = 9999999D
                        NumericUpDownCCW3rdCondition.Increment = CDec(UserMode.G_uiAngleIncrement)
                        ' This is the reverse of the time case. A saved buffer means the angle is
                        ' converted from the shared time and speed within the angle maximum, and
                        ' -1 means the stored shared angle is reused. The result is snapped to the
                        ' angle increment and stored back to the shared angle as a UInteger.
                        If G_CCWAngleBuf.i3rdAngle <> -1 Then
                            uiAngle = ConvertTimeToAngle(UserMode.G_TimeCCW.d3rdTime, Convert.ToUInt32(NumericUpDownCCW3rdSpeed.Value), UserMode.G_AngleMax.ui3rdAngle)
                        Else
                            uiAngle = UserMode.G_AngleCCW.ui3rdAngle
                        End If
                        dValue = CommonLib.ToRoundIncrement(uiAngle, Convert.ToDouble(NumericUpDownCCW3rdCondition.Increment))
                        NumericUpDownCCW3rdCondition.Value = CDec(dValue)
                        UserMode.G_AngleCCW.ui3rdAngle = CUInt(dValue)
                        ' With the gear ratio unchanged, the buffered angle is restored to the
                        ' box, but the shared angle keeps the rounded value.
                        If TextBoxTotalGearRation.Text.Equals(UserMode.G_dGearRationOld) AndAlso -1 <> G_CCWAngleBuf.i3rdAngle Then
                            NumericUpDownCCW3rdCondition.Value = CDec(G_CCWAngleBuf.i3rdAngle)
                        End If
                        NumericUpDownCCW3rdCondition.Maximum = CDec(UserMode.G_AngleMax.ui3rdAngle)
                    End If
                    ' Current items show the decimals of the current increment, as time does above.
                    If ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                        ' The decimals of the second box follow the current increment's scale,
                        ' using the same rule as for time: scale 2 gives two places, and anything
                        ' else gives one.
                        iScale = (Decimal.GetBits(CDec(UserMode.G_dCurrentIncrement))(3) And &HFF0000) >> 16
                        NumericUpDownCCW3rdCondition2.DecimalPlaces = If(2 = iScale, 2, 1)
                        ' The same temporary maximum is used here, so that loading the shared
                        ' current into the box cannot fail before its real limit is set.
                        NumericUpDownCCW3rdCondition2.Maximum = 9999999D
                        NumericUpDownCCW3rdCondition2.Increment = CDec(UserMode.G_dCurrentIncrement)
                        dValue = UserMode.G_CurrentCCW.d3rdCurrent
                        NumericUpDownCCW3rdCondition2.Value = CDec(dValue)
                        ' The zero-gear-ratio rule also collapses the current range to zero.
                        ' Otherwise the current maximum comes from the shared current maximum.
                        If 0 = ModelList.G_dGearRationFile And 0 = UserMode.G_dGearRation Then
                            NumericUpDownCCW3rdCondition2.Maximum = Decimal.Zero
                        Else
                            NumericUpDownCCW3rdCondition2.Maximum = CDec(UserMode.G_CurrentMax.d3rdCurrent)
                        End If
                    End If
                End If
            Catch ex As Exception
                ' Any failure in the rebuild, such as a value outside a box's range or a failed
                ' number conversion, shows a message and logs the method name and error text.
                ' Changes made before the failure are kept.
                MessageBox.Show(My.Resources.MSG_ERR_CONVERT_CONDITION, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                clsCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            End Try
        End If

        ' These two calls run on every selection change, whether or not the controls were rebuilt
        ' and even after an error was caught.
        CheckBoxCCWLastPhase()
        ViewPaintCCW()
    End Sub

End Class
