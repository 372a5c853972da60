' Keeps the CCW seventh-phase condition editor, and the wait-condition rows of both directions, in
' step with what the user picks in their combo boxes. The seventh-phase handler first works out
' from its unit label and the enabled state of its two numeric fields whether the mode really
' changed. If it did, it saves the value being left, updates the error-condition controls allowed
' by a bit mask, and sets unit, decimals, increment, limits and value for time, angle, current or
' clutch. Values move through shared form-wide state: angle and time buffers that use -1 as a
' marker, the stored CCW angle, time and current, their maximums and a speed-change flag. The wait
' handlers only switch a numeric field and an OK-indicate combo on or off, and every handler ends
' with the repaint routine for its direction.
Option Compare Text
Option Explicit On

Imports System.Text

Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works out the previous mode from the unit label and which numeric fields are enabled, not
    ''' from a saved previous selection. Because of that, the label text and the enabled flags must
    ''' always be left matching the chosen mode, or the next change is misread.
    ''' </summary>
    Private Sub ComboBoxCCW7thCondition_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles ComboBoxCCW7thCondition.SelectedValueChanged
        Dim UserMode As New UserMode
        Dim com As New CommonLib
        ' These are scratch values. Later in the non-time branch, dBufferTime also holds the
        ' rounded angle and then the current value.
        Dim uiBufferAngle As UInt32 = 0
        Dim dBufferTime As Double = 0
        Dim blChange As Boolean = False
        Dim uiBufOverCurrent As UInteger = 0
        Dim uiBufUnderCurrent As UInteger = 0
        Dim strMeasure As String = String.Empty
        Dim strMeasureTemp As String = String.Empty
        Dim strMeasureDefault As String = String.Empty
        ' Two bytes are decoded as UTF-8 and put in brackets to make the non-time unit text. The
        ' same text is built again in the non-time branch and must stay byte-for-byte equal, or
        ' the label comparisons stop matching.
        Dim fDegree() As Byte = New Byte(1) {}
        fDegree(0) = CType(&HC2I, Byte)
        fDegree(1) = CType(&HB0I, Byte)
        strMeasureDefault = "[" & Encoding.UTF8.GetString(fDegree) & "]"

        ' The label is compared with =, which ignores case under Option Compare Text. The combo
        ' text is compared with String.Equals, which is ordinal and case-sensitive.
        strMeasure = LabelCCW7thConditionUnit.Text

        'Without clutch function
        If (strMeasure = strMeasureDefault And ComboBoxCCW7thCondition.Text.Equals(LIST_ITEM_CLUTCH) And CheckBoxCCW7thClutch.Enabled = False) Then

        ElseIf (strMeasure = strMeasureDefault And ComboBoxCCW7thCondition.Text.Equals(LIST_ITEM_ANGLE) And NumericUpDownCCW7thCondition2.Enabled = False And NumericUpDownCCW7thCondition.Enabled = True) Then

        ElseIf (strMeasure = "[s]" And ComboBoxCCW7thCondition.Text.Equals(LIST_ITEM_TIME) And NumericUpDownCCW7thCondition2.Enabled = False) Then

        ElseIf (NumericUpDownCCW7thCondition2.Enabled = True And ComboBoxCCW7thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT)) Then

        ElseIf (NumericUpDownCCW7thCondition2.Enabled = True And ComboBoxCCW7thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT)) Then

        Else
            ' Each empty branch above is a state where the label and the enabled fields already
            ' fit the selected item. For example: the label shows the non-time unit, Angle is
            ' picked, the second field is disabled and the main field is enabled. Only a mismatch
            ' reaches this line, so picking the same mode again does no buffering or
            ' reconfiguration.
            blChange = True
        End If

        ' When nothing changed, this whole block is skipped, but the last-phase check and the
        ' repaint at the end still run.
        If blChange Then

            'Conditions changed from a certain level change.
            Try
                'Buffer Angle
                If (ComboBoxCCW7thCondition.Text.Equals(LIST_ITEM_ANGLE) = False And strMeasure = strMeasureDefault) Then
                    ' This block runs when the label shows the non-time unit and a non-angle item
                    ' is now selected. A pending speed change stores -1 in the angle buffer and
                    ' clears the flag; otherwise the main field's value is saved. The label cannot
                    ' show both units at once, so at most one of this block and the time block
                    ' runs per call.
                    If (G_bCCW7thSpeedChange) Then
                        G_CCWAngleBuf.i7thAngle = -1
                        G_bCCW7thSpeedChange = False
                    Else
                        If (strMeasure <> "[-]") Then
                            ' Convert.ToInt32 rounds a Decimal to the nearest integer, with halves
                            ' going to the even neighbour.
                            G_CCWAngleBuf.i7thAngle = Convert.ToInt32(NumericUpDownCCW7thCondition.Value)
                        End If
                    End If
                End If

                'Buffer Time
                If (ComboBoxCCW7thCondition.Text.Equals(LIST_ITEM_TIME) = False And strMeasure = "[s]") Then
                    ' This mirrors the angle block for seconds. Leaving time mode saves the
                    ' seconds value, unless a speed change is pending, in which case it stores -1
                    ' and clears the flag.
                    If (G_bCCW7thSpeedChange) Then
                        G_CCWTimeBuf.d7thTime = -1
                        G_bCCW7thSpeedChange = False
                    Else
                        If (strMeasure <> "[-]") Then
                            G_CCWTimeBuf.d7thTime = Convert.ToDouble(NumericUpDownCCW7thCondition.Value)
                        End If
                    End If
                End If

                'Buffer current
                If ComboBoxCCW7thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) = False And ComboBoxCCW7thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) = False And NumericUpDownCCW7thCondition2.Enabled = True Then
                    ' The second field is enabled only in the two current modes, so this saves the
                    ' current value when moving from a current mode to any other mode. Moving
                    ' between over and under current skips it, and the stored value stays.
                    G_CurrentCCW.d7thCurrent = Convert.ToDouble(NumericUpDownCCW7thCondition2.Value)
                End If

                'Set Current
                If (ComboBoxCCW7thCondition.Text.Equals(LIST_ITEM_TIME)) Then
                    ' Each mode block first sets the two numeric fields, then updates each NOK
                    ' condition whose bit is set in the phase's mask; controls whose bit is clear
                    ' keep their state. The third argument is False only for the pair that matches
                    ' the selected mode, here over and under time, and True for every other pair.
                    NumericUpDownCCW7thCondition.Enabled = True
                    NumericUpDownCCW7thCondition2.Enabled = False
                    ' GetUInteger's result is masked with one bit, and a non-zero result converts
                    ' to True. For example, a mask of 5 (1+4) touches only the clutch box and the
                    ' under-angle pair. The mask is read again for every test.
                    If UserMode.GetUInteger(G_strErrorConDitionType.str7thConditionType) And 1UL Then 'Clutch
                        CheckBoxCCW7thClutch.Enabled = True
                    End If
                    If UserMode.GetUInteger(G_strErrorConDitionType.str7thConditionType) And 2UL Then 'Over angle
                        Phase_NOK_Condition_Enabled(CheckBoxCCW7thOverAngle, NumericUpDownCCW7thOverAngle, True)
                    End If
                    If UserMode.GetUInteger(G_strErrorConDitionType.str7thConditionType) And 4UL Then 'Under angle
                        Phase_NOK_Condition_Enabled(CheckBoxCCW7thUnderAngle, NumericUpDownCCW7thUnderAngle, True)
                    End If
                    If UserMode.GetUInteger(G_strErrorConDitionType.str7thConditionType) And 8UL Then 'Over time
                        Phase_NOK_Condition_Enabled(CheckBoxCCW7thOverTime, NumericUpDownCCW7thOverTime, False)
                    End If
                    If UserMode.GetUInteger(G_strErrorConDitionType.str7thConditionType) And 16UL Then 'Under time
                        Phase_NOK_Condition_Enabled(CheckBoxCCW7thUnderTime, NumericUpDownCCW7thUnderTime, False)
                    End If
                    If UserMode.GetUInteger(G_strErrorConDitionType.str7thConditionType) And 32UL Then 'Over current
                        Phase_NOK_Condition_Enabled(CheckBoxCCW7thOverCurrent, NumericUpDownCCW7thOverCurrent, True)
                    End If
                    If UserMode.GetUInteger(G_strErrorConDitionType.str7thConditionType) And 64UL Then 'Under current
                        Phase_NOK_Condition_Enabled(CheckBoxCCW7thUnderCurrent, NumericUpDownCCW7thUnderCurrent, True)
                    End If
                End If
                ' In angle mode the over and under angle pair get False, and the time and current
                ' pairs get True.
                If (ComboBoxCCW7thCondition.Text.Equals(LIST_ITEM_ANGLE)) Then
                    NumericUpDownCCW7thCondition.Enabled = True
                    NumericUpDownCCW7thCondition2.Enabled = False
                    If UserMode.GetUInteger(G_strErrorConDitionType.str7thConditionType) And 1UL Then 'Clutch
                        CheckBoxCCW7thClutch.Enabled = True
                    End If
                    If UserMode.GetUInteger(G_strErrorConDitionType.str7thConditionType) And 2UL Then 'Over angle
                        Phase_NOK_Condition_Enabled(CheckBoxCCW7thOverAngle, NumericUpDownCCW7thOverAngle, False)
                    End If
                    If UserMode.GetUInteger(G_strErrorConDitionType.str7thConditionType) And 4UL Then 'Under angle
                        Phase_NOK_Condition_Enabled(CheckBoxCCW7thUnderAngle, NumericUpDownCCW7thUnderAngle, False)
                    End If
                    If UserMode.GetUInteger(G_strErrorConDitionType.str7thConditionType) And 8UL Then 'Over time
                        Phase_NOK_Condition_Enabled(CheckBoxCCW7thOverTime, NumericUpDownCCW7thOverTime, True)
                    End If
                    If UserMode.GetUInteger(G_strErrorConDitionType.str7thConditionType) And 16UL Then 'Under time
                        Phase_NOK_Condition_Enabled(CheckBoxCCW7thUnderTime, NumericUpDownCCW7thUnderTime, True)
                    End If
                    If UserMode.GetUInteger(G_strErrorConDitionType.str7thConditionType) And 32UL Then 'Over current
                        Phase_NOK_Condition_Enabled(CheckBoxCCW7thOverCurrent, NumericUpDownCCW7thOverCurrent, True)
                    End If
                    If UserMode.GetUInteger(G_strErrorConDitionType.str7thConditionType) And 64UL Then 'Under current
                        Phase_NOK_Condition_Enabled(CheckBoxCCW7thUnderCurrent, NumericUpDownCCW7thUnderCurrent, True)
                    End If
                End If
                ' Both current items share one layout: the main field is disabled and the second
                ' field carries the value. The over and under current pair get False.
                If (ComboBoxCCW7thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) = True Or ComboBoxCCW7thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) = True) Then
                    NumericUpDownCCW7thCondition.Enabled = False
                    NumericUpDownCCW7thCondition2.Enabled = True
                    If UserMode.GetUInteger(G_strErrorConDitionType.str7thConditionType) And 1UL Then 'Clutch
                        CheckBoxCCW7thClutch.Enabled = True
                    End If
                    If UserMode.GetUInteger(G_strErrorConDitionType.str7thConditionType) And 2UL Then 'Over angle
                        Phase_NOK_Condition_Enabled(CheckBoxCCW7thOverAngle, NumericUpDownCCW7thOverAngle, True)
                    End If
                    If UserMode.GetUInteger(G_strErrorConDitionType.str7thConditionType) And 4UL Then 'Under angle
                        Phase_NOK_Condition_Enabled(CheckBoxCCW7thUnderAngle, NumericUpDownCCW7thUnderAngle, True)
                    End If
                    If UserMode.GetUInteger(G_strErrorConDitionType.str7thConditionType) And 8UL Then 'Over time
                        Phase_NOK_Condition_Enabled(CheckBoxCCW7thOverTime, NumericUpDownCCW7thOverTime, True)
                    End If
                    If UserMode.GetUInteger(G_strErrorConDitionType.str7thConditionType) And 16UL Then 'Under time
                        Phase_NOK_Condition_Enabled(CheckBoxCCW7thUnderTime, NumericUpDownCCW7thUnderTime, True)
                    End If
                    If UserMode.GetUInteger(G_strErrorConDitionType.str7thConditionType) And 32UL Then 'Over current
                        Phase_NOK_Condition_Enabled(CheckBoxCCW7thOverCurrent, NumericUpDownCCW7thOverCurrent, False)
                    End If
                    If UserMode.GetUInteger(G_strErrorConDitionType.str7thConditionType) And 64UL Then 'Under current
                        Phase_NOK_Condition_Enabled(CheckBoxCCW7thUnderCurrent, NumericUpDownCCW7thUnderCurrent, False)
                    End If
                End If
                ' Clutch mode uses neither numeric field. It disables the clutch check box itself
                ' when its bit is set, and all six limit pairs get True.
                If (ComboBoxCCW7thCondition.Text.Equals(LIST_ITEM_CLUTCH)) Then
                    NumericUpDownCCW7thCondition.Enabled = False
                    NumericUpDownCCW7thCondition2.Enabled = False
                    If UserMode.GetUInteger(G_strErrorConDitionType.str7thConditionType) And 1UL Then 'Clutch
                        CheckBoxCCW7thClutch.Enabled = False
                    End If
                    If UserMode.GetUInteger(G_strErrorConDitionType.str7thConditionType) And 2UL Then 'Over angle
                        Phase_NOK_Condition_Enabled(CheckBoxCCW7thOverAngle, NumericUpDownCCW7thOverAngle, True)
                    End If
                    If UserMode.GetUInteger(G_strErrorConDitionType.str7thConditionType) And 4UL Then 'Under angle
                        Phase_NOK_Condition_Enabled(CheckBoxCCW7thUnderAngle, NumericUpDownCCW7thUnderAngle, True)
                    End If
                    If UserMode.GetUInteger(G_strErrorConDitionType.str7thConditionType) And 8UL Then 'Over time
                        Phase_NOK_Condition_Enabled(CheckBoxCCW7thOverTime, NumericUpDownCCW7thOverTime, True)
                    End If
                    If UserMode.GetUInteger(G_strErrorConDitionType.str7thConditionType) And 16UL Then 'Under time
                        Phase_NOK_Condition_Enabled(CheckBoxCCW7thUnderTime, NumericUpDownCCW7thUnderTime, True)
                    End If
                    If UserMode.GetUInteger(G_strErrorConDitionType.str7thConditionType) And 32UL Then 'Over current
                        Phase_NOK_Condition_Enabled(CheckBoxCCW7thOverCurrent, NumericUpDownCCW7thOverCurrent, True)
                    End If
                    If UserMode.GetUInteger(G_strErrorConDitionType.str7thConditionType) And 64UL Then 'Under current
                        Phase_NOK_Condition_Enabled(CheckBoxCCW7thUnderCurrent, NumericUpDownCCW7thUnderCurrent, True)
                    End If
                End If
                ' Sets the main field up for seconds. Its value is converted from the stored angle
                ' when the time buffer is not -1, and taken from the stored time otherwise, then
                ' fitted to the increment.
                If (ComboBoxCCW7thCondition.Text.Equals(LIST_ITEM_TIME)) Then
                    Dim intDecPlace As Integer = 1
                    Dim intDec As Integer = 0
                    strMeasureTemp = "[s]"
                    LabelCCW7thConditionUnit.Text = strMeasureTemp
                    ' A decimal's scale sits in bits 16 to 23 of the fourth GetBits element. A
                    ' time increment of 0.01 has scale 2, so two decimal places are shown. Scale 1
                    ' (0.1) or scale 3 (0.001) leaves the field at one.
                    intDec = (Decimal.GetBits(New Decimal(G_dTimeIncrement))(3) And &HFF0000) >> 16
                    If (&H2 = intDec) Then
                        intDecPlace = 2
                    End If
                    NumericUpDownCCW7thCondition.DecimalPlaces = intDecPlace
                    ' A very large temporary maximum lets the Value assignment below succeed
                    ' whatever the converted time is, since NumericUpDown rejects a Value above
                    ' Maximum. The real limit is applied only after the value is placed.
                    NumericUpDownCCW7thCondition.Maximum = New Decimal(9999999)

                    NumericUpDownCCW7thCondition.Increment = New Decimal(G_dTimeIncrement)
                    If G_CCWTimeBuf.d7thTime <> -1 Then
                        ' The conversion takes the stored angle, the speed read from the phase's
                        ' speed field, and the phase's time maximum.
                        dBufferTime = ConvertAngleToTime(G_AngleCCW.ui7thAngle, Convert.ToUInt32(NumericUpDownCCW7thSpeed.Value), G_TimeMax.d7thTime)
                    Else
                        dBufferTime = G_TimeCCW.d7thTime
                    End If
                    ' The result goes through ToRoundIncrement with the field's current increment
                    ' before it is shown and becomes the stored time.
                    dBufferTime = CommonLib.ToRoundIncrement(dBufferTime, Convert.ToDouble(NumericUpDownCCW7thCondition.Increment))
                    NumericUpDownCCW7thCondition.Value = New Decimal(dBufferTime)
                    G_TimeCCW.d7thTime = dBufferTime

                    ' When the gear-ratio text is unchanged and a time was buffered, the field
                    ' shows the buffered time instead. G_TimeCCW already holds the converted value
                    ' and is not updated to match.
                    If (TextBoxTotalGearRation.Text.Equals(G_dGearRationOld) AndAlso Not -1.0R = G_CCWTimeBuf.d7thTime) Then
                        NumericUpDownCCW7thCondition.Value = New Decimal(G_CCWTimeBuf.d7thTime)
                    End If
                    ' With both gear-ratio values at zero the field's maximum becomes 0; otherwise
                    ' it is the phase's time maximum. And does not short-circuit, so both
                    ' comparisons are always evaluated.
                    If (0.0R = ModelList.G_dGearRationFile And 0.0R = G_dGearRation) Then
                        NumericUpDownCCW7thCondition.Maximum = New Decimal(0)
                    Else
                        NumericUpDownCCW7thCondition.Maximum = New Decimal(G_TimeMax.d7thTime)
                    End If
                Else
                    ' Angle, current and clutch all put the non-time unit on the label and zero
                    ' decimal places on the main field.
                    Dim fDegreeTemp() As Byte = New Byte(1) {}
                    fDegreeTemp(0) = CType(&HC2I, Byte)
                    fDegreeTemp(1) = CType(&HB0I, Byte)
                    strMeasureTemp = "[" & Encoding.UTF8.GetString(fDegreeTemp) & "]"
                    LabelCCW7thConditionUnit.Text = strMeasureTemp
                    NumericUpDownCCW7thCondition.DecimalPlaces = 0
                    ' Only a switch away from time (the label showed seconds) converts the stored
                    ' time into an angle. Moving among angle, current and clutch leaves the main
                    ' field's value, increment and limits alone.
                    If (strMeasure = "[s]") Then
                        NumericUpDownCCW7thCondition.Maximum = New Decimal(9999999)

                        NumericUpDownCCW7thCondition.Increment = New Decimal(G_uiAngleIncrement)

                        If G_CCWAngleBuf.i7thAngle <> -1 Then
                            ' This mirrors the time branch: it converts from the stored time when
                            ' the angle buffer is not -1, and takes the stored angle otherwise.
                            uiBufferAngle = ConvertTimeToAngle(G_TimeCCW.d7thTime, Convert.ToUInt32(NumericUpDownCCW7thSpeed.Value), G_AngleMax.ui7thAngle)
                        Else
                            uiBufferAngle = G_AngleCCW.ui7thAngle
                        End If
                        ' The rounded angle is held in a Double and then stored with CUInt. A
                        ' negative result would raise OverflowException and end in the Catch.
                        dBufferTime = CommonLib.ToRoundIncrement(uiBufferAngle, Convert.ToDouble(NumericUpDownCCW7thCondition.Increment))
                        NumericUpDownCCW7thCondition.Value = New Decimal(dBufferTime)
                        G_AngleCCW.ui7thAngle = CUInt(dBufferTime)

                        ' This is the same buffered-value override as for time, using the integer
                        ' angle buffer; the stored angle keeps the converted value.
                        If (TextBoxTotalGearRation.Text.Equals(G_dGearRationOld) AndAlso Not -1 = G_CCWAngleBuf.i7thAngle) Then
                            NumericUpDownCCW7thCondition.Value = New Decimal(G_CCWAngleBuf.i7thAngle)
                        End If

                        ' The angle maximum is applied only after the value is placed, for the
                        ' same reason as the temporary maximum above.
                        NumericUpDownCCW7thCondition.Maximum = New Decimal(G_AngleMax.ui7thAngle)
                    End If

                    ' The current modes set up the second field from the current increment and
                    ' show the stored current as it is, with no conversion.
                    If (ComboBoxCCW7thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) = True Or ComboBoxCCW7thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) = True) Then
                        Dim intDecPlace As Integer = 1
                        Dim intDec As Integer = 0
                        ' This is the same scale test as for time: an increment of 0.01 gives two
                        ' decimal places, and any other scale gives one.
                        intDec = (Decimal.GetBits(New Decimal(G_dCurrentIncrement))(3) And &HFF0000) >> 16
                        If (&H2 = intDec) Then
                            intDecPlace = 2
                        End If
                        NumericUpDownCCW7thCondition2.DecimalPlaces = intDecPlace
                        NumericUpDownCCW7thCondition2.Maximum = New Decimal(9999999)
                        NumericUpDownCCW7thCondition2.Increment = New Decimal(G_dCurrentIncrement)
                        ' dBufferTime is reused here only to carry the stored current into the
                        ' field.
                        dBufferTime = G_CurrentCCW.d7thCurrent
                        NumericUpDownCCW7thCondition2.Value = New Decimal(dBufferTime)

                        ' The current limit also depends on the gear ratios: if both are zero the
                        ' maximum is 0, otherwise it is the phase's current maximum.
                        If (0.0R = ModelList.G_dGearRationFile And 0.0R = G_dGearRation) Then
                            NumericUpDownCCW7thCondition2.Maximum = New Decimal(0)
                        Else
                            NumericUpDownCCW7thCondition2.Maximum = New Decimal(G_CurrentMax.d7thCurrent)
                        End If
                    End If
                End If
            Catch ex As Exception
                ' Any exception in the block, such as a conversion or range error, shows one
                ' generic message and logs the method name with the exception text. Settings made
                ' before the failure stay in place.
                MessageBox.Show(My.Resources.MSG_ERR_CONVERT_CONDITION, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                com.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod().Name, ex.Message, String.Empty)
            End Try
        End If
        ' Runs whether or not anything was reconfigured, and always before the repaint.
        CheckBoxCCWLastPhase()
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' ComboBox CW The first pause condition changed.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComboBoxCW1stWaitCondition_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles ComboBoxCW1stWaitCondition.SelectedValueChanged
        Dim com As New CommonLib

        Try
            ' When G_strIndicateValid equals "66", this row's controls are left as they are. Of
            ' the wait handlers here, only this one has that check.
            If G_strIndicateValid.Equals("66") = True Then
            ElseIf (ComboBoxCW1stWaitCondition.Text.Equals(LIST_ITEM_OFF) = True) Then
                ' Off disables both the wait value and the OK-indicate choice. Switch needs no
                ' value but keeps OK-indicate. Any other item enables both.
                NumericUpDownCW1stWaitCondition.Enabled = False
                ComboBoxCW1stOKIndicate.Enabled = False
            ElseIf (ComboBoxCW1stWaitCondition.Text.Equals(LIST_ITEM_SWITCH) = True) Then
                NumericUpDownCW1stWaitCondition.Enabled = False
                ComboBoxCW1stOKIndicate.Enabled = True
            Else
                NumericUpDownCW1stWaitCondition.Enabled = True
                ComboBoxCW1stOKIndicate.Enabled = True
            End If
        Catch ex As Exception
            MessageBox.Show(My.Resources.MSG_ERR_CONVERT_CONDITION, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            com.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
        ' Repaints the CW view even after the Catch has run.
        ViewPaintCW()
    End Sub
    ''' <summary>
    ''' ComboBox CW The second pause condition changed.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComboBoxCW2ndWaitCondition_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles ComboBoxCW2ndWaitCondition.SelectedValueChanged
        Dim com As New CommonLib

        Try

            ' This is the same three-way mapping as the first CW row, written as nested Ifs and
            ' without the indicate-valid check.
            If (ComboBoxCW2ndWaitCondition.Text.Equals(LIST_ITEM_OFF) = True) Then
                NumericUpDownCW2ndWaitCondition.Enabled = False
                ComboBoxCW2ndOKIndicate.Enabled = False
            Else
                If (ComboBoxCW2ndWaitCondition.Text.Equals(LIST_ITEM_SWITCH) = True) Then
                    NumericUpDownCW2ndWaitCondition.Enabled = False
                    ComboBoxCW2ndOKIndicate.Enabled = True
                Else
                    ' Any text other than the exact Off or Switch items enables both controls;
                    ' this includes an empty selection, because Equals is case-sensitive.
                    NumericUpDownCW2ndWaitCondition.Enabled = True
                    ComboBoxCW2ndOKIndicate.Enabled = True
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(My.Resources.MSG_ERR_CONVERT_CONDITION, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            com.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
        ViewPaintCW()
    End Sub
    ''' <summary>
    ''' ComboBox CW The third pause condition changed.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComboBoxCW3rdWaitCondition_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles ComboBoxCW3rdWaitCondition.SelectedValueChanged
        Dim com As New CommonLib

        Try
            ' Only the third CW row's own field and combo are touched. Other rows keep their
            ' state.
            If (ComboBoxCW3rdWaitCondition.Text.Equals(LIST_ITEM_OFF) = True) Then
                NumericUpDownCW3rdWaitCondition.Enabled = False
                ComboBoxCW3rdOKIndicate.Enabled = False
            Else
                If (ComboBoxCW3rdWaitCondition.Text.Equals(LIST_ITEM_SWITCH) = True) Then
                    NumericUpDownCW3rdWaitCondition.Enabled = False
                    ComboBoxCW3rdOKIndicate.Enabled = True
                Else
                    ' Both controls are enabled for every remaining item, so a time or value-based
                    ' wait can be edited together with its OK indication.
                    NumericUpDownCW3rdWaitCondition.Enabled = True
                    ComboBoxCW3rdOKIndicate.Enabled = True
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(My.Resources.MSG_ERR_CONVERT_CONDITION, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            com.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
        ViewPaintCW()
    End Sub
    ''' <summary>
    ''' ComboBox CW The fourth pause condition changed.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComboBoxCW4thWaitCondition_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles ComboBoxCW4thWaitCondition.SelectedValueChanged
        Dim com As New CommonLib

        Try
            ' The fourth CW row follows the same mapping: Off disables both controls, and Switch
            ' disables only the numeric value.
            If (ComboBoxCW4thWaitCondition.Text.Equals(LIST_ITEM_OFF) = True) Then
                NumericUpDownCW4thWaitCondition.Enabled = False
                ComboBoxCW4thOKIndicate.Enabled = False
            Else
                If (ComboBoxCW4thWaitCondition.Text.Equals(LIST_ITEM_SWITCH) = True) Then
                    NumericUpDownCW4thWaitCondition.Enabled = False
                    ComboBoxCW4thOKIndicate.Enabled = True
                Else
                    NumericUpDownCW4thWaitCondition.Enabled = True
                    ComboBoxCW4thOKIndicate.Enabled = True
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(My.Resources.MSG_ERR_CONVERT_CONDITION, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            com.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
        ' The CW repaint runs after every outcome, including an exception.
        ViewPaintCW()
    End Sub
    ''' <summary>
    ''' ComboBox CW The fifth pause condition changed.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComboBoxCW5thWaitCondition_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles ComboBoxCW5thWaitCondition.SelectedValueChanged
        Dim com As New CommonLib

        Try
            ' The fifth CW row uses the same rules and never checks the indicate-valid setting.
            If (ComboBoxCW5thWaitCondition.Text.Equals(LIST_ITEM_OFF) = True) Then
                NumericUpDownCW5thWaitCondition.Enabled = False
                ComboBoxCW5thOKIndicate.Enabled = False
            Else
                ' For Switch, the OK-indicate combo stays available while the wait value is
                ' disabled.
                If (ComboBoxCW5thWaitCondition.Text.Equals(LIST_ITEM_SWITCH) = True) Then
                    NumericUpDownCW5thWaitCondition.Enabled = False
                    ComboBoxCW5thOKIndicate.Enabled = True
                Else
                    NumericUpDownCW5thWaitCondition.Enabled = True
                    ComboBoxCW5thOKIndicate.Enabled = True
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(My.Resources.MSG_ERR_CONVERT_CONDITION, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            com.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
        ViewPaintCW()
    End Sub
    ''' <summary>
    ''' ComboBox CW The sixth pause condition changed.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComboBoxCW6thWaitCondition_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles ComboBoxCW6thWaitCondition.SelectedValueChanged
        Dim com As New CommonLib

        Try
            ' The sixth CW row is handled with the same logic, and the text is read fresh on each
            ' event.
            If (ComboBoxCW6thWaitCondition.Text.Equals(LIST_ITEM_OFF) = True) Then
                NumericUpDownCW6thWaitCondition.Enabled = False
                ComboBoxCW6thOKIndicate.Enabled = False
            Else
                If (ComboBoxCW6thWaitCondition.Text.Equals(LIST_ITEM_SWITCH) = True) Then
                    NumericUpDownCW6thWaitCondition.Enabled = False
                    ComboBoxCW6thOKIndicate.Enabled = True
                Else
                    NumericUpDownCW6thWaitCondition.Enabled = True
                    ComboBoxCW6thOKIndicate.Enabled = True
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(My.Resources.MSG_ERR_CONVERT_CONDITION, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            com.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
        ViewPaintCW()
    End Sub
    ''' <summary>
    ''' ComboBox CW The seventh pause condition changed.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComboBoxCW7thWaitCondition_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles ComboBoxCW7thWaitCondition.SelectedValueChanged
        Dim com As New CommonLib

        Try
            ' The seventh CW row follows the same Off and Switch rules. It is separate from the
            ' seventh-phase condition handled by the first method.
            If (ComboBoxCW7thWaitCondition.Text.Equals(LIST_ITEM_OFF) = True) Then
                NumericUpDownCW7thWaitCondition.Enabled = False
                ComboBoxCW7thOKIndicate.Enabled = False
            Else
                If (ComboBoxCW7thWaitCondition.Text.Equals(LIST_ITEM_SWITCH) = True) Then
                    NumericUpDownCW7thWaitCondition.Enabled = False
                    ComboBoxCW7thOKIndicate.Enabled = True
                Else
                    NumericUpDownCW7thWaitCondition.Enabled = True
                    ComboBoxCW7thOKIndicate.Enabled = True
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(My.Resources.MSG_ERR_CONVERT_CONDITION, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            com.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
        ' Repaints the CW view last, after the enabled states are set.
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' ComboBox CCW The first pause condition changed.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComboBoxCCW1stWaitCondition_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles ComboBoxCCW1stWaitCondition.SelectedValueChanged
        Dim com As New CommonLib

        Try
            ' The first CCW row uses the same mapping as the CW rows, but ends with the CCW
            ' repaint.
            If (ComboBoxCCW1stWaitCondition.Text.Equals(LIST_ITEM_OFF) = True) Then
                NumericUpDownCCW1stWaitCondition.Enabled = False
                ComboBoxCCW1stOKIndicate.Enabled = False
            Else
                If (ComboBoxCCW1stWaitCondition.Text.Equals(LIST_ITEM_SWITCH) = True) Then
                    NumericUpDownCCW1stWaitCondition.Enabled = False
                    ComboBoxCCW1stOKIndicate.Enabled = True
                Else
                    NumericUpDownCCW1stWaitCondition.Enabled = True
                    ComboBoxCCW1stOKIndicate.Enabled = True
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(My.Resources.MSG_ERR_CONVERT_CONDITION, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            com.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
        ' Uses ViewPaintCCW, not ViewPaintCW, so only the CCW view is redrawn.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' ComboBox CCW The second pause condition changed.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComboBoxCCW2ndWaitCondition_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles ComboBoxCCW2ndWaitCondition.SelectedValueChanged
        Dim com As New CommonLib

        Try
            ' The second CCW row: Off disables both controls, Switch disables the value, and
            ' anything else enables both.
            If (ComboBoxCCW2ndWaitCondition.Text.Equals(LIST_ITEM_OFF) = True) Then
                NumericUpDownCCW2ndWaitCondition.Enabled = False
                ComboBoxCCW2ndOKIndicate.Enabled = False
            Else
                If (ComboBoxCCW2ndWaitCondition.Text.Equals(LIST_ITEM_SWITCH) = True) Then
                    NumericUpDownCCW2ndWaitCondition.Enabled = False
                    ComboBoxCCW2ndOKIndicate.Enabled = True
                Else
                    NumericUpDownCCW2ndWaitCondition.Enabled = True
                    ComboBoxCCW2ndOKIndicate.Enabled = True
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(My.Resources.MSG_ERR_CONVERT_CONDITION, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            com.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
        ' Repaints the CCW view whether or not an error was reported.
        ViewPaintCCW()
    End Sub

End Class
