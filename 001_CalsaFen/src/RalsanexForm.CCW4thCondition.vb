' Handles a change of the CCW 4th-phase condition selection by saving the old value, switching the
' input controls and moving the value into the new unit. When the selection really changes, the
' value being left is saved into G_CCWAngleBuf, G_CCWTimeBuf or G_CurrentCCW. The NOK check boxes
' flagged in the 4th condition-type bit mask are then enabled or disabled, and the main numeric
' box is rebuilt for time ("[s]") or for the unit built from a byte table. Values are converted
' between angle and time using the current speed. CheckBoxCCWLastPhase and ViewPaintCCW run
' afterwards on every call. Option Compare Text makes the "=" string comparisons below
' case-insensitive, but String.Equals calls still compare ordinally.
Option Compare Text

Imports System.Text
Imports System.IO.Ports
Imports System.Data

Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

#Region "Selectedvalue Function"
    ''' <summary>
    ''' Shares the buffers and the G_bCCW4thSpeedChange flag with other members of the form, so the
    ''' order of the save and convert steps below matters.
    ''' </summary>
    Private Sub ComboBoxCCW4thCondition_SelectedValueChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxCCW4thCondition.SelectedValueChanged
        Dim UM As New UserMode
        Dim MySQL As New CommonLib
        Dim iScrewTimeDiff As UInteger = 0
        Dim iCheck As Double = 0.0
        Dim bAfter As Boolean = False
        Dim iTimeDiffOver As UInteger = 0
        Dim iTimeDiffUnder As UInteger = 0
        Dim strPhaseCe As String = String.Empty
        Dim strPhaseCeTemp As String = String.Empty
        Dim strPhaseList As String = String.Empty
        Dim byteCeTime() As Byte = {&HC2, &HB0}

        ' Builds the same bracketed label text that the non-time branch writes later from an
        ' identical byte table, so comparing it with the unit label shows whether the box was last
        ' set up for a non-time unit.
        strPhaseCe = "[" & System.Text.Encoding.UTF8.GetString(byteCeTime) & "]"
        strPhaseList = LabelCCW4thConditionUnit.Text
        ' Each empty branch matches a selection whose controls are already in that state, for
        ' example Clutch with the clutch check box already disabled, so re-selecting it changes
        ' nothing; every other case sets bAfter.
        If strPhaseList = strPhaseCe And Me.ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_CLUTCH) And Me.CheckBoxCCW4thClutch.Enabled = False Then
        ElseIf strPhaseList = strPhaseCe And Me.ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_ANGLE) And Me.NumericUpDownCCW4thCondition2.Enabled = False And Me.NumericUpDownCCW4thCondition.Enabled = True Then
        ElseIf strPhaseList = "[s]" And Me.ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_TIME) And Me.NumericUpDownCCW4thCondition2.Enabled = False Then
        ElseIf Me.NumericUpDownCCW4thCondition2.Enabled = True And Me.ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Then
        ElseIf Me.NumericUpDownCCW4thCondition2.Enabled = True And Me.ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
        Else
            bAfter = True
        End If

        If bAfter Then
            Try

                ' Leaving a non-time unit: the displayed value goes into the angle buffer, or -1
                ' if the speed changed since it was stored. The flag is cleared so only one save
                ' consumes it.
                If Me.ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_ANGLE) = False And strPhaseList = strPhaseCe Then
                    If G_bCCW4thSpeedChange Then
                        G_CCWAngleBuf.i4thAngle = -1         'スピード変わり、１次バッファを-1に
                        G_bCCW4thSpeedChange = False
                    Else
                        If strPhaseList = "[-]" Then
                        Else
                            G_CCWAngleBuf.i4thAngle = System.Convert.ToInt32(Me.NumericUpDownCCW4thCondition.Value)
                        End If
                    End If
                End If
                ' Same save for the time buffer, used when the box was showing seconds. This can't
                ' run together with the block above, because the unit label can't hold both texts.
                If Me.ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_TIME) = False And strPhaseList = "[s]" Then
                    If G_bCCW4thSpeedChange Then
                        G_CCWTimeBuf.d4thTime = -1         'スピード変わり、１次バッファを-1に
                        G_bCCW4thSpeedChange = False
                    Else
                        If strPhaseList = "[-]" Then
                        Else
                            G_CCWTimeBuf.d4thTime = System.Convert.ToDouble(Me.NumericUpDownCCW4thCondition.Value)
                        End If
                    End If
                End If
                ' Keeps the current value from the second box before the selection moves away from
                ' Over/Under Current; the branch at 225 reads it back when a current item is
                ' chosen again.
                If Me.ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) = False And Me.ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) = False And Me.NumericUpDownCCW4thCondition2.Enabled = True Then
                    UserMode.G_CurrentCCW.d4thCurrent = System.Convert.ToDouble(Me.NumericUpDownCCW4thCondition2.Value)
                End If

                ' Bit values of str4thConditionType: 1 is clutch, 2/4 are over/under angle, 8/16
                ' are over/under time, 32/64 are over/under current. A pair whose bit is clear is
                ' left as it was. Here the time pair gets False and every other pair gets True.
                If Me.ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_TIME) Then
                    Me.NumericUpDownCCW4thCondition.Enabled = True
                    Me.NumericUpDownCCW4thCondition2.Enabled = False
                    If (UM.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) And 1UL) <> 0UL Then
                        Me.CheckBoxCCW4thClutch.Enabled = True
                    End If
                    If (UM.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) And 2UL) <> 0UL Then
                        Me.Phase_NOK_Condition_Enabled(Me.CheckBoxCCW4thOverAngle, Me.NumericUpDownCCW4thOverAngle, True)
                    End If
                    If (UM.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) And 4UL) <> 0UL Then
                        Me.Phase_NOK_Condition_Enabled(Me.CheckBoxCCW4thUnderAngle, Me.NumericUpDownCCW4thUnderAngle, True)
                    End If
                    If (UM.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) And 8UL) <> 0UL Then
                        Me.Phase_NOK_Condition_Enabled(Me.CheckBoxCCW4thOverTime, Me.NumericUpDownCCW4thOverTime, False)
                    End If
                    If (UM.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) And 16UL) <> 0UL Then
                        Me.Phase_NOK_Condition_Enabled(Me.CheckBoxCCW4thUnderTime, Me.NumericUpDownCCW4thUnderTime, False)
                    End If
                    If (UM.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) And 32UL) <> 0UL Then
                        Me.Phase_NOK_Condition_Enabled(Me.CheckBoxCCW4thOverCurrent, Me.NumericUpDownCCW4thOverCurrent, True)
                    End If
                    If (UM.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) And 64UL) <> 0UL Then
                        Me.Phase_NOK_Condition_Enabled(Me.CheckBoxCCW4thUnderCurrent, Me.NumericUpDownCCW4thUnderCurrent, True)
                    End If
                End If

                ' Angle layout: the main box is active, and the over/under angle pair is the one
                ' passed False.
                If Me.ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_ANGLE) Then
                    Me.NumericUpDownCCW4thCondition.Enabled = True
                    Me.NumericUpDownCCW4thCondition2.Enabled = False
                    If (UM.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) And 1UL) <> 0UL Then
                        Me.CheckBoxCCW4thClutch.Enabled = True
                    End If
                    If (UM.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) And 2UL) <> 0UL Then
                        Me.Phase_NOK_Condition_Enabled(Me.CheckBoxCCW4thOverAngle, Me.NumericUpDownCCW4thOverAngle, False)
                    End If
                    If (UM.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) And 4UL) <> 0UL Then
                        Me.Phase_NOK_Condition_Enabled(Me.CheckBoxCCW4thUnderAngle, Me.NumericUpDownCCW4thUnderAngle, False)
                    End If
                    If (UM.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) And 8UL) <> 0UL Then
                        Me.Phase_NOK_Condition_Enabled(Me.CheckBoxCCW4thOverTime, Me.NumericUpDownCCW4thOverTime, True)
                    End If
                    If (UM.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) And 16UL) <> 0UL Then
                        Me.Phase_NOK_Condition_Enabled(Me.CheckBoxCCW4thUnderTime, Me.NumericUpDownCCW4thUnderTime, True)
                    End If
                    If (UM.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) And 32UL) <> 0UL Then
                        Me.Phase_NOK_Condition_Enabled(Me.CheckBoxCCW4thOverCurrent, Me.NumericUpDownCCW4thOverCurrent, True)
                    End If
                    If (UM.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) And 64UL) <> 0UL Then
                        Me.Phase_NOK_Condition_Enabled(Me.CheckBoxCCW4thUnderCurrent, Me.NumericUpDownCCW4thUnderCurrent, True)
                    End If
                End If

                ' Both current items use the second numeric box, so the main box is disabled and
                ' the over/under current pair gets False.
                If Me.ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or Me.ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                    Me.NumericUpDownCCW4thCondition.Enabled = False
                    Me.NumericUpDownCCW4thCondition2.Enabled = True
                    If (UM.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) And 1UL) <> 0UL Then
                        Me.CheckBoxCCW4thClutch.Enabled = True
                    End If
                    If (UM.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) And 2UL) <> 0UL Then
                        Me.Phase_NOK_Condition_Enabled(Me.CheckBoxCCW4thOverAngle, Me.NumericUpDownCCW4thOverAngle, True)
                    End If
                    If (UM.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) And 4UL) <> 0UL Then
                        Me.Phase_NOK_Condition_Enabled(Me.CheckBoxCCW4thUnderAngle, Me.NumericUpDownCCW4thUnderAngle, True)
                    End If
                    If (UM.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) And 8UL) <> 0UL Then
                        Me.Phase_NOK_Condition_Enabled(Me.CheckBoxCCW4thOverTime, Me.NumericUpDownCCW4thOverTime, True)
                    End If
                    If (UM.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) And 16UL) <> 0UL Then
                        Me.Phase_NOK_Condition_Enabled(Me.CheckBoxCCW4thUnderTime, Me.NumericUpDownCCW4thUnderTime, True)
                    End If
                    If (UM.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) And 32UL) <> 0UL Then
                        Me.Phase_NOK_Condition_Enabled(Me.CheckBoxCCW4thOverCurrent, Me.NumericUpDownCCW4thOverCurrent, False)
                    End If
                    If (UM.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) And 64UL) <> 0UL Then
                        Me.Phase_NOK_Condition_Enabled(Me.CheckBoxCCW4thUnderCurrent, Me.NumericUpDownCCW4thUnderCurrent, False)
                    End If
                End If

                ' Clutch takes no numeric input, so both boxes are disabled. Only the clutch check
                ' box is turned off, and all the other pairs get True.
                If Me.ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_CLUTCH) Then
                    Me.NumericUpDownCCW4thCondition.Enabled = False
                    Me.NumericUpDownCCW4thCondition2.Enabled = False
                    If (UM.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) And 1UL) <> 0UL Then
                        Me.CheckBoxCCW4thClutch.Enabled = False
                    End If
                    If (UM.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) And 2UL) <> 0UL Then
                        Me.Phase_NOK_Condition_Enabled(Me.CheckBoxCCW4thOverAngle, Me.NumericUpDownCCW4thOverAngle, True)
                    End If
                    If (UM.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) And 4UL) <> 0UL Then
                        Me.Phase_NOK_Condition_Enabled(Me.CheckBoxCCW4thUnderAngle, Me.NumericUpDownCCW4thUnderAngle, True)
                    End If
                    If (UM.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) And 8UL) <> 0UL Then
                        Me.Phase_NOK_Condition_Enabled(Me.CheckBoxCCW4thOverTime, Me.NumericUpDownCCW4thOverTime, True)
                    End If
                    If (UM.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) And 16UL) <> 0UL Then
                        Me.Phase_NOK_Condition_Enabled(Me.CheckBoxCCW4thUnderTime, Me.NumericUpDownCCW4thUnderTime, True)
                    End If
                    If (UM.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) And 32UL) <> 0UL Then
                        Me.Phase_NOK_Condition_Enabled(Me.CheckBoxCCW4thOverCurrent, Me.NumericUpDownCCW4thOverCurrent, True)
                    End If
                    If (UM.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) And 64UL) <> 0UL Then
                        Me.Phase_NOK_Condition_Enabled(Me.CheckBoxCCW4thUnderCurrent, Me.NumericUpDownCCW4thUnderCurrent, True)
                    End If
                End If

                ' Time branch: the label becomes "[s]" and the box's precision follows
                ' G_dTimeIncrement.
                If Me.ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_TIME) Then
                    strPhaseCe = "[s]"
                    Me.LabelCCW4thConditionUnit.Text = strPhaseCe
                    Dim iDeci As Integer = 1
                    ' Element 3 of Decimal.GetBits holds the scale in bits 16-23. An increment of
                    ' 0.01 gives 2, so there are 2 decimals; 0.1, 1 or 0.001 give other values,
                    ' which keep the default of 1.
                    Dim iNum1 = (System.Decimal.GetBits(CDec(UserMode.G_dTimeIncrement))(3) And &HFF0000) >> 16     ' 小数点以下の桁数
                    If 2 = iNum1 Then
                        iDeci = 2
                    End If
                    Me.NumericUpDownCCW4thCondition.DecimalPlaces = iDeci  '小数点以下の桁数
                    ' The wide temporary maximum stops the Value assignment below from throwing
                    ' when the converted time exceeds the old limit; the real maximum is set at
                    ' 195.
                    Me.NumericUpDownCCW4thCondition.Maximum = 9999999       '整数部桁数
                    Me.NumericUpDownCCW4thCondition.Increment = CDec(UserMode.G_dTimeIncrement) '小数点以下の桁数を増やす値
                    ' If the time buffer is not -1, the stored angle is converted to time at the
                    ' current speed and capped with G_TimeMax. A buffer of -1, left by a speed
                    ' change, uses the stored G_TimeCCW instead.
                    If G_CCWTimeBuf.d4thTime <> -1 Then
                        iCheck = ConvertAngleToTime(UserMode.G_AngleCCW.ui4thAngle, System.Convert.ToUInt32(Me.NumericUpDownCCW4thSpeed.Value), UserMode.G_TimeMax.d4thTime)     '角度>時間変換
                    Else
                        iCheck = UserMode.G_TimeCCW.d4thTime
                    End If
                    ' The result passes through ToRoundIncrement with the box's increment. It is
                    ' then written to both the box and G_TimeCCW so they start equal.
                    iCheck = CommonLib.ToRoundIncrement(iCheck, CDbl(Me.NumericUpDownCCW4thCondition.Increment))
                    Me.NumericUpDownCCW4thCondition.Value = CDec(iCheck)
                    UserMode.G_TimeCCW.d4thTime = iCheck

                    ' If the gear-ratio text still equals G_dGearRationOld, a buffered time
                    ' replaces the converted value in the box only; G_TimeCCW keeps the converted
                    ' value.
                    If Me.TextBoxTotalGearRation.Text.Equals(UserMode.G_dGearRationOld) Then
                        If G_CCWTimeBuf.d4thTime <> -1 Then
                            Me.NumericUpDownCCW4thCondition.Value = CDec(G_CCWTimeBuf.d4thTime)
                        End If
                    End If

                    ' With no gear ratio from the file or the user, the maximum drops to 0.
                    ' NumericUpDown then clamps Value down to 0.
                    If ModelList.G_dGearRationFile = 0 And UserMode.G_dGearRation = 0 Then '未選択の時
                        Me.NumericUpDownCCW4thCondition.Maximum = 0 '整数部桁数
                    Else
                        Me.NumericUpDownCCW4thCondition.Maximum = CDec(UserMode.G_TimeMax.d4thTime)
                    End If
                Else
                    ' Angle, current and clutch all share this unit label and whole-number
                    ' display.
                    Dim byteCeAngle() As Byte = {&HC2, &HB0}
                    strPhaseCe = "[" & System.Text.Encoding.UTF8.GetString(byteCeAngle) & "]"
                    Me.LabelCCW4thConditionUnit.Text = strPhaseCe

                    Me.NumericUpDownCCW4thCondition.DecimalPlaces = 0   '小数点以下の桁数
                    ' Conversion only happens when coming from seconds. Moving between non-time
                    ' items, for example Angle to Clutch, keeps the box's existing value,
                    ' increment and maximum.
                    If strPhaseList = "[s]" Then
                        Me.NumericUpDownCCW4thCondition.Maximum = 9999999  '整数部桁数
                        Me.NumericUpDownCCW4thCondition.Increment = CDec(UserMode.G_uiAngleIncrement)  '小数点以下の桁数を増やす値
                        If G_CCWAngleBuf.i4thAngle <> -1 Then
                            ' Mirrors the time path: a buffered angle that is not -1 triggers a
                            ' time-to-angle conversion at the current speed, capped with
                            ' G_AngleMax. A buffer of -1 uses the stored G_AngleCCW.
                            iScrewTimeDiff = ConvertTimeToAngle(UserMode.G_TimeCCW.d4thTime, System.Convert.ToUInt32(Me.NumericUpDownCCW4thSpeed.Value), UserMode.G_AngleMax.ui4thAngle)   '時間>角度変換
                        Else
                            iScrewTimeDiff = UserMode.G_AngleCCW.ui4thAngle
                        End If
                        iCheck = CommonLib.ToRoundIncrement(iScrewTimeDiff, CDbl(Me.NumericUpDownCCW4thCondition.Increment))
                        Me.NumericUpDownCCW4thCondition.Value = CDec(iCheck)
                        ' CUInt rounds to the nearest whole number and throws OverflowException
                        ' for a negative result; that exception lands in the Catch below.
                        UserMode.G_AngleCCW.ui4thAngle = CUInt(iCheck)
                        ' Same gear-ratio check as the time path. A buffered angle overrides only
                        ' the displayed value.
                        If Me.TextBoxTotalGearRation.Text.Equals(UserMode.G_dGearRationOld) Then
                            If G_CCWAngleBuf.i4thAngle <> -1 Then
                                Me.NumericUpDownCCW4thCondition.Value = CDec(G_CCWAngleBuf.i4thAngle)
                            End If
                        End If
                        ' Set after the value, so a value above G_AngleMax is clamped by the
                        ' control.
                        Me.NumericUpDownCCW4thCondition.Maximum = CDec(UserMode.G_AngleMax.ui4thAngle)  '整数部桁数
                    End If

                    ' The current setup reuses the scale trick at 227 with G_dCurrentIncrement.
                    ' The value is the one saved at 62 and is shown without rounding.
                    If Me.ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or Me.ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                        Dim iDeci As Integer = 1
                        Dim iNum1 = (System.Decimal.GetBits(CDec(UserMode.G_dCurrentIncrement))(3) And &HFF0000) >> 16     ' 小数点以下の桁数
                        If 2 = iNum1 Then
                            iDeci = 2
                        End If
                        Me.NumericUpDownCCW4thCondition2.DecimalPlaces = iDeci     '小数点以下の桁数
                        Me.NumericUpDownCCW4thCondition2.Maximum = 9999999       '整数部桁数
                        Me.NumericUpDownCCW4thCondition2.Increment = CDec(UserMode.G_dCurrentIncrement)    '小数点以下の桁数を増やす値
                        iCheck = UserMode.G_CurrentCCW.d4thCurrent
                        Me.NumericUpDownCCW4thCondition2.Value = CDec(iCheck)

                        ' As for time, a missing gear ratio forces the current maximum, and so the
                        ' value, to 0.
                        If ModelList.G_dGearRationFile = 0 And UserMode.G_dGearRation = 0 Then '未選択の時
                            Me.NumericUpDownCCW4thCondition2.Maximum = 0 '整数部桁数
                        Else
                            Me.NumericUpDownCCW4thCondition2.Maximum = CDec(UserMode.G_CurrentMax.d4thCurrent)
                        End If
                    End If
                End If
            Catch ex As Exception
                ' Any failure in conversion or value assignment reaches here, including values
                ' outside the limits and overflow. The user sees the conversion error, and the
                ' method name and message are logged. Controls already changed above stay changed.
                MessageBox.Show(My.Resources.MSG_ERR_CONVERT_CONDITION, My.Resources.MSG_TITLE, MessageBoxButtons.OK)       '角度、時間等変換できない
                MySQL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)   '例外をログファイル表示
            End Try
        End If
        ' Runs even when bAfter is False, so the last-phase state and the CCW drawing refresh on
        ' every selection event.
        Me.CheckBoxCCWLastPhase()       '最終相
        Me.ViewPaintCCW()
    End Sub
#End Region
End Class
