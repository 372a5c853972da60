' Handles a change in the condition selected for the sixth CW phase: time, angle, clutch, over
' current or under current. It first skips events where the unit label and the enabled states of
' the controls already match the selection. Otherwise it saves the value of the mode being left
' into shared buffers. It then enables or disables the entry boxes and the NOK check pairs
' according to a per-phase bitmask, and loads a converted, rounded value and its limits for the
' new mode. The -1 marker in G_CWAngleBuf and G_CWTimeBuf, and the G_bCW6thSpeedChange flag, are
' shared state that decide which stored value is reused. Option Compare Text makes the = string
' comparisons here case-insensitive, while the .Equals calls stay ordinal and case-sensitive.
Option Compare Text


Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

#Region "Event Procedures"
#Region "CW GroupBox"
    ''' <summary>
    ''' LabelCW6thConditionUnit.Text acts as the record of the previous mode, so the label must not
    ''' be rewritten until the old value has been saved into its buffer.
    ''' </summary>
    Private Sub ComboBoxCW6thCondition_SelectedValueChanged(ByVal sender As System.Object,
                                          ByVal e As System.EventArgs) Handles ComboBoxCW6thCondition.SelectedValueChanged
        Dim myUserMode As New UserMode
        Dim myCommonLib As New CommonLib
        Dim uiCalcAngle As UInteger = 0
        Dim CalcTime As Double = 0
        Dim bDataChange As Boolean = False
        Dim maxIncrement As UInteger = 0
        Dim decimalPlacesValue As UInteger = 0
        Dim strCWCondition As String = String.Empty
        Dim strCondition As String = String.Empty
        Dim strBkCondition As String = String.Empty
        ' An array declared with upper bound 1 holds two bytes. Decoded as UTF-8, they give the
        ' same unit text that the non-time branch below writes to the label, so the two strings
        ' compare equal.
        Dim byteChar(1) As Byte

        byteChar(0) = &HC2
        byteChar(1) = &HB0
        strCondition = "[" + System.Text.Encoding.UTF8.GetString(byteChar) + "]"
        ' The label still shows the unit of the previous mode, so it is the "before" state for
        ' every test below. It is only rewritten near the end of the Try block.
        strBkCondition = LabelCW6thConditionUnit.Text
        ' Each empty branch matches a case where the controls already reflect the selected mode,
        ' so the event changes nothing. For example, the label shows the non-time unit, Clutch is
        ' selected and the clutch check box is already disabled. Any other combination sets
        ' bDataChange.
        If strBkCondition = strCondition And ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_CLUTCH) And CheckBoxCW6thClutch.Enabled = False Then

        ElseIf strBkCondition = strCondition And ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_ANGLE) And
                NumericUpDownCW6thCondition2.Enabled = False And NumericUpDownCW6thCondition.Enabled = True Then
        ElseIf strBkCondition = "[s]" And ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_TIME) And
                NumericUpDownCW6thCondition2.Enabled = False Then

        ElseIf NumericUpDownCW6thCondition2.Enabled = True And ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Then

        ElseIf NumericUpDownCW6thCondition2.Enabled = True And ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then

        Else
            bDataChange = True
        End If

        If bDataChange Then
            Try
                ' Angle, clutch and both current modes all show the non-time unit, so this block
                ' runs when leaving any of them for anything but angle. If a speed change is
                ' pending, the angle buffer is marked -1 and the flag is consumed. Otherwise the
                ' box's current angle is kept in the buffer.
                If Not ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_ANGLE) And strBkCondition = strCondition Then
                    If G_bCW6thSpeedChange Then
                        G_CWAngleBuf.i6thAngle = -1
                        G_bCW6thSpeedChange = False
                    Else
                        If strBkCondition = "[-]" Then
                        Else
                            G_CWAngleBuf.i6thAngle = CInt(NumericUpDownCW6thCondition.Value)
                        End If

                    End If
                End If

                ' Same handling for the time buffer when leaving time mode. It cannot run in the
                ' same event as the block above, because the label holds only one of the two
                ' units.
                If Not ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_TIME) And strBkCondition = "[s]" Then
                    If G_bCW6thSpeedChange Then
                        G_CWTimeBuf.d6thTime = -1
                        G_bCW6thSpeedChange = False
                    Else
                        If strBkCondition = "[-]" Then
                        Else
                            G_CWTimeBuf.d6thTime = CDbl(NumericUpDownCW6thCondition.Value)
                        End If

                    End If
                End If

                ' The second entry box is enabled only while a current mode is shown. This
                ' therefore saves the current value when switching from a current mode to any
                ' other mode.
                If Not ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) And
                    Not ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) And
                    NumericUpDownCW6thCondition2.Enabled Then
                    UserMode.G_CurrentCW.d6thCurrent = CDbl(NumericUpDownCW6thCondition2.Value)
                End If

                ' Each bit of the phase's error-condition mask decides whether one control is
                ' touched at all: 1 clutch, 2 over angle, 4 under angle, 8 over time, 16 under
                ' time, 32 over current, 64 under current. An unset bit leaves that control as it
                ' was. In time mode, the over/under time pairs get False and the others get True.
                If ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_TIME) Then
                    NumericUpDownCW6thCondition.Enabled = True
                    NumericUpDownCW6thCondition2.Enabled = False
                    If 0 <> (myUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 1UL) Then
                        CheckBoxCW6thClutch.Enabled = True
                    End If
                    If 0 <> (myUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 2UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW6thOverAngle, NumericUpDownCW6thOverAngle, True)
                    End If
                    If 0 <> (myUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 4UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW6thUnderAngle, NumericUpDownCW6thUnderAngle, True)
                    End If
                    If 0 <> (myUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 8UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW6thOverTime, NumericUpDownCW6thOverTime, False)
                    End If
                    If 0 <> (myUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 16UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW6thUnderTime, NumericUpDownCW6thUnderTime, False)
                    End If
                    If 0 <> (myUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 32UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW6thOverCurrent, NumericUpDownCW6thOverCurrent, True)
                    End If
                    If 0 <> (myUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 64UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW6thUnderCurrent, NumericUpDownCW6thUnderCurrent, True)
                    End If
                End If

                ' Angle mode mirrors the time block but passes False for the over/under angle
                ' pairs instead. For example, a mask of 6 touches only the two angle pairs: both
                ' get False here and both get True in time mode.
                If ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_ANGLE) Then
                    NumericUpDownCW6thCondition.Enabled = True
                    NumericUpDownCW6thCondition2.Enabled = False
                    If 0 <> (myUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 1UL) Then
                        CheckBoxCW6thClutch.Enabled = True
                    End If
                    If 0 <> (myUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 2UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW6thOverAngle, NumericUpDownCW6thOverAngle, False)
                    End If
                    If 0 <> (myUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 4UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW6thUnderAngle, NumericUpDownCW6thUnderAngle, False)
                    End If
                    If 0 <> (myUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 8UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW6thOverTime, NumericUpDownCW6thOverTime, True)
                    End If
                    If 0 <> (myUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 16UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW6thUnderTime, NumericUpDownCW6thUnderTime, True)
                    End If
                    If 0 <> (myUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 32UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW6thOverCurrent, NumericUpDownCW6thOverCurrent, True)
                    End If
                    If 0 <> (myUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 64UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW6thUnderCurrent, NumericUpDownCW6thUnderCurrent, True)
                    End If
                End If

                ' Both current modes share one block. The first entry box is disabled, the second
                ' is enabled, and only the over/under current pairs receive False.
                If ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                    NumericUpDownCW6thCondition.Enabled = False
                    NumericUpDownCW6thCondition2.Enabled = True
                    If 0 <> (myUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 1UL) Then
                        CheckBoxCW6thClutch.Enabled = True
                    End If
                    If 0 <> (myUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 2UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW6thOverAngle, NumericUpDownCW6thOverAngle, True)
                    End If
                    If 0 <> (myUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 4UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW6thUnderAngle, NumericUpDownCW6thUnderAngle, True)
                    End If
                    If 0 <> (myUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 8UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW6thOverTime, NumericUpDownCW6thOverTime, True)
                    End If
                    If 0 <> (myUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 16UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW6thUnderTime, NumericUpDownCW6thUnderTime, True)
                    End If
                    If 0 <> (myUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 32UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW6thOverCurrent, NumericUpDownCW6thOverCurrent, False)
                    End If
                    If 0 <> (myUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 64UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW6thUnderCurrent, NumericUpDownCW6thUnderCurrent, False)
                    End If
                End If

                ' Clutch mode disables both entry boxes and, if bit 1 is set, the clutch check box
                ' itself. Every NOK pair whose bit is set receives True.
                If ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_CLUTCH) Then
                    NumericUpDownCW6thCondition.Enabled = False
                    NumericUpDownCW6thCondition2.Enabled = False
                    If 0 <> (myUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 1UL) Then
                        CheckBoxCW6thClutch.Enabled = False
                    End If
                    If 0 <> (myUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 2UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW6thOverAngle, NumericUpDownCW6thOverAngle, True)
                    End If
                    If 0 <> (myUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 4UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW6thUnderAngle, NumericUpDownCW6thUnderAngle, True)
                    End If
                    If 0 <> (myUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 8UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW6thOverTime, NumericUpDownCW6thOverTime, True)
                    End If
                    If 0 <> (myUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 16UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW6thUnderTime, NumericUpDownCW6thUnderTime, True)
                    End If
                    If 0 <> (myUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 32UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW6thOverCurrent, NumericUpDownCW6thOverCurrent, True)
                    End If
                    If 0 <> (myUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 64UL) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW6thUnderCurrent, NumericUpDownCW6thUnderCurrent, True)
                    End If
                End If

                ' The unit label is rewritten only here and in the Else branch, after the buffer
                ' blocks above have read the old unit.
                If ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_TIME) Then
                    strCWCondition = "[s]"
                    LabelCW6thConditionUnit.Text = strCWCondition
                    Dim decimalTimePlacesValue As Integer
                    Dim timeIncrement As Integer = 1
                    ' Element 3 of Decimal.GetBits keeps the scale in bits 16 to 23, so this
                    ' yields the decimal places of the increment. An increment of 0.01 gives 2,
                    ' and the box shows two places. An increment of 0.1 gives 1, and 1 gives 0, so
                    ' both fall back to one place.
                    decimalTimePlacesValue = (Decimal.GetBits(CDec(UserMode.G_dTimeIncrement))(3) And &HFF0000) >> 16
                    If 2 = decimalTimePlacesValue Then
                        timeIncrement = 2
                    End If

                    NumericUpDownCW6thCondition.DecimalPlaces = timeIncrement
                    ' The Maximum is raised temporarily so that assigning Value below stays within
                    ' range. NumericUpDown throws ArgumentOutOfRangeException for a Value outside
                    ' Minimum..Maximum. The real limit is set at the end of the block.
                    NumericUpDownCW6thCondition.Maximum = 9999999
                    NumericUpDownCW6thCondition.Increment = CDec(UserMode.G_dTimeIncrement)

                    ' A time buffer other than -1 means no speed change was flagged. The time is
                    ' then recomputed from the stored angle, the current speed and the phase's
                    ' time maximum. A buffer of -1 falls back to the last stored time.
                    If -1 <> G_CWTimeBuf.d6thTime Then
                        CalcTime = ConvertAngleToTime(UserMode.G_AngleCW.ui6thAngle, CUInt(NumericUpDownCW6thSpeed.Value), UserMode.G_TimeMax.d6thTime)
                    Else
                        CalcTime = UserMode.G_TimeCW.d6thTime
                    End If

                    ' The time is snapped to the box's increment before it is shown and written
                    ' back to UserMode.G_TimeCW, so the stored value and the display agree.
                    CalcTime = CommonLib.ToRoundIncrement(CalcTime, CDbl(NumericUpDownCW6thCondition.Increment))
                    NumericUpDownCW6thCondition.Value = CDec(CalcTime)
                    UserMode.G_TimeCW.d6thTime = CalcTime
                    ' When the gear-ratio text is unchanged, the buffered time replaces the
                    ' converted one on screen. UserMode.G_TimeCW keeps the converted value.
                    If TextBoxTotalGearRation.Text.Equals(UserMode.G_dGearRationOld) Then
                        If -1 <> G_CWTimeBuf.d6thTime Then
                            NumericUpDownCW6thCondition.Value = CDec(G_CWTimeBuf.d6thTime)
                        End If
                    End If
                    ' With both the file gear ratio and the current gear ratio at 0.0, the Maximum
                    ' becomes 0, which leaves no range in which to enter a time.
                    If 0.0 = ModelList.G_dGearRationFile And 0.0 = UserMode.G_dGearRation Then
                        NumericUpDownCW6thCondition.Maximum = 0
                    Else
                        NumericUpDownCW6thCondition.Maximum = CDec(UserMode.G_TimeMax.d6thTime)
                    End If
                Else
                    ' Every non-time mode shows this same unit, built from the same two bytes as
                    ' the comparison string at the top.
                    Dim angleByte(1) As Byte
                    angleByte(0) = &HC2
                    angleByte(1) = &HB0
                    strCWCondition = "[" + System.Text.Encoding.UTF8.GetString(angleByte) + "]"

                    LabelCW6thConditionUnit.Text = strCWCondition

                    ' Angles are whole numbers, so no decimal places are shown.
                    NumericUpDownCW6thCondition.DecimalPlaces = 0
                    ' The angle is converted only when arriving from time mode. Moving between
                    ' angle, clutch and current modes leaves the first box's value and limits
                    ' unchanged.
                    If strBkCondition = "[s]" Then
                        NumericUpDownCW6thCondition.Maximum = 9999999
                        NumericUpDownCW6thCondition.Increment = CDec(UserMode.G_uiAngleIncrement)

                        If G_CWAngleBuf.i6thAngle <> -1 Then
                            ' Mirrors the time path. A buffer other than -1 recomputes the angle
                            ' from the stored time, the speed and the phase's angle maximum, while
                            ' -1 reuses the stored angle.
                            uiCalcAngle = ConvertTimeToAngle(UserMode.G_TimeCW.d6thTime, CUInt(NumericUpDownCW6thSpeed.Value), UserMode.G_AngleMax.ui6thAngle)
                        Else
                            uiCalcAngle = UserMode.G_AngleCW.ui6thAngle
                        End If

                        ' CalcTime is reused here to hold the rounded angle. CUInt then turns it
                        ' into a whole number for UserMode.G_AngleCW.
                        CalcTime = CommonLib.ToRoundIncrement(uiCalcAngle, CDbl(NumericUpDownCW6thCondition.Increment))
                        NumericUpDownCW6thCondition.Value = CDec(CalcTime)
                        UserMode.G_AngleCW.ui6thAngle = CUInt(CalcTime)

                        ' As in time mode, an unchanged gear-ratio text restores the buffered
                        ' angle on screen without changing UserMode.G_AngleCW.
                        If TextBoxTotalGearRation.Text.Equals(UserMode.G_dGearRationOld) Then
                            If -1 <> G_CWAngleBuf.i6thAngle Then
                                NumericUpDownCW6thCondition.Value = G_CWAngleBuf.i6thAngle
                            End If
                        End If
                        NumericUpDownCW6thCondition.Maximum = CDec(UserMode.G_AngleMax.ui6thAngle)
                    End If

                    ' The current modes use the second box. Its decimal places come from the
                    ' current increment the same way as for time, so 0.01 gives two places and
                    ' other scales give one.
                    If ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                        Dim decimalCurrentPlacesValue As Integer
                        Dim Currentincrement As Integer = 1
                        decimalCurrentPlacesValue = (Decimal.GetBits(CDec(UserMode.G_dCurrentIncrement))(3) And &HFF0000) >> 16
                        If 2 = decimalCurrentPlacesValue Then
                            Currentincrement = 2
                        End If
                        NumericUpDownCW6thCondition2.DecimalPlaces = Currentincrement
                        NumericUpDownCW6thCondition2.Maximum = 9999999
                        NumericUpDownCW6thCondition2.Increment = CDec(UserMode.G_dCurrentIncrement)
                        ' The stored current is shown as is, without rounding to the increment.
                        ' The temporary Maximum keeps this assignment in range until the real
                        ' limit is set.
                        CalcTime = UserMode.G_CurrentCW.d6thCurrent
                        NumericUpDownCW6thCondition2.Value = CDec(CalcTime)
                        ' Zero gear ratios again leave no range. Otherwise the phase's current
                        ' maximum becomes the limit.
                        If 0.0 = ModelList.G_dGearRationFile And 0.0 = UserMode.G_dGearRation Then
                            NumericUpDownCW6thCondition2.Maximum = 0
                        Else
                            NumericUpDownCW6thCondition2.Maximum = CDec(UserMode.G_CurrentMax.d6thCurrent)
                        End If
                    End If
                End If
            Catch ex As Exception
                ' Any exception in the block, such as a failed conversion or an out-of-range
                ' value, ends the handling early. Changes made before it stay in place. The user
                ' sees a conversion error, and the method name and message are logged.
                MessageBox.Show(My.Resources.MSG_ERR_CONVERT_CONDITION, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                myCommonLib.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod().Name, ex.Message, String.Empty)
            End Try
        End If

        ' These two calls run on every event, including those that bDataChange skipped.
        CheckBoxCWLastPhase()
        ViewPaintCW()

    End Sub
#End Region
#End Region
End Class
