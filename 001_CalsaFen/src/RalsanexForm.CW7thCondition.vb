' Keeps the seventh clockwise phase's condition controls in step with the item chosen in
' ComboBoxCW7thCondition (time, angle, over/under current or clutch). When the choice no longer
' matches the current unit label and input states, the handler first saves the value being left
' into G_CWAngleBuf, G_CWTimeBuf or UserMode.G_CurrentCW. It then switches which NumericUpDown is
' enabled, enables the NOK check controls allowed by a bit mask, and reloads the input from those
' buffers and the UserMode values. CheckBoxCWLastPhase and ViewPaintCW run after every selection
' change, whether or not anything was reconfigured.
Option Compare Text

Imports System.Text
Imports System.Management


Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

#Region "CWコントロール群"
    ''' <summary>
    ''' The controls themselves carry the previous state: the unit label and the Enabled flags of
    ''' both inputs describe the condition that was active before this change, so they must be read
    ''' before anything below changes them.
    ''' </summary>
    Private Sub ComboBoxCW7thCondition_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxCW7thCondition.SelectedValueChanged
        Dim objUserMode As UserMode = New UserMode()

        Dim objCL As CommonLib = New CommonLib()
        Dim iCwAngle As UInt32 = 0
        Dim iCwTime As Double = 0
        ' Set to True when the on-screen layout does not yet match the selected item; only then is
        ' anything saved, converted or re-enabled.
        Dim nameErrorCondition As Boolean = False
        Dim iTimeDecimalPlace As UInt32 = 0
        Dim iAngleDecimalPlace As UInt32 = 0
        Dim sUnit As String = String.Empty
        Dim sCompareUnit As String = String.Empty
        Dim sTimeUnitCW As String = String.Empty    '時間条件単位'CW

        'CW7thディフォルト
        Dim CW7thDefault As Byte() = New Byte() {CByte(&HC2), CByte(&HB0)}
        ' Builds the unit text from the CW7thDefault bytes so it can be compared with the label
        ' exactly as the angle branch below writes it.
        sCompareUnit = "[" & System.Text.Encoding.UTF8.GetString(CW7thDefault) & "]"
        sTimeUnitCW = LabelCW7thConditionUnit.Text

        ' Each empty branch is a layout that already matches the selection. For example, label
        ' "[s]" with Time selected and Condition2 disabled means nothing needs to change. Under
        ' Option Compare Text the = tests on the label compare as text, while the .Equals calls
        ' stay ordinal.
        If sTimeUnitCW = "[-]" And ComboBoxCW7thCondition.Text.Equals(LIST_ITEM_CLUTCH) And CheckBoxCW7thClutch.Enabled = False Then
        ElseIf sTimeUnitCW = sCompareUnit And ComboBoxCW7thCondition.Text.Equals(LIST_ITEM_ANGLE) And NumericUpDownCW7thCondition2.Enabled = False And NumericUpDownCW7thCondition.Enabled = True Then
        ElseIf sTimeUnitCW = "[s]" And ComboBoxCW7thCondition.Text.Equals(LIST_ITEM_TIME) And NumericUpDownCW7thCondition2.Enabled = False Then
        ElseIf NumericUpDownCW7thCondition2.Enabled = True And ComboBoxCW7thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Then
        ElseIf NumericUpDownCW7thCondition2.Enabled = True And ComboBoxCW7thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
        Else
            ' Any other combination, such as label "[s]" with Angle selected, means the previous
            ' condition's layout is still showing and must be converted.
            nameErrorCondition = True
        End If

        If nameErrorCondition Then
            Try

                ' Leaving the angle condition. If G_bCW7thSpeedChange is set, the buffer gets the
                ' -1 marker and the flag is cleared, so the time branch below takes the stored
                ' UserMode time and does not convert from angle. Otherwise the angle being left is
                ' kept in the buffer.
                If ComboBoxCW7thCondition.Text.Equals(LIST_ITEM_ANGLE) = False And sTimeUnitCW = sCompareUnit Then
                    'ラジアン、且つ、条件がアングル以外の場合
                    '変更前の条件がアングルの場合
                    If G_bCW7thSpeedChange = True Then
                        G_CWAngleBuf.i7thAngle = -1
                        G_bCW7thSpeedChange = False
                    Else
                        '変更前の条件が"-"以外の場合
                        If (sTimeUnitCW <> "[-]") Then

                            'バッファへ格納
                            G_CWAngleBuf.i7thAngle = Convert.ToInt32(NumericUpDownCW7thCondition.Value)

                        End If
                    End If
                End If

                ' Leaving the time condition, handled the same way as the angle case: -1 after a
                ' speed change, otherwise the current time value is buffered for later reuse.
                If ComboBoxCW7thCondition.Text.Equals(LIST_ITEM_TIME) = False And sTimeUnitCW = "[s]" Then
                    '秒、且つ、条件が時間以外の場合
                    '変更前の条件が時間の場合
                    If G_bCW7thSpeedChange = True Then
                        G_CWTimeBuf.d7thTime = -1
                        G_bCW7thSpeedChange = False
                    Else
                        '変更前の条件が"-"以外の場合
                        If (sTimeUnitCW <> "[-]") Then

                            'バッファへ格納
                            G_CWTimeBuf.d7thTime = Convert.ToDouble(NumericUpDownCW7thCondition.Value)

                        End If
                    End If
                End If

                ' Condition2 is only enabled while a current condition is active, so an enabled
                ' Condition2 with a non-current choice means the current value being left is saved
                ' to UserMode.G_CurrentCW.
                If ComboBoxCW7thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) = False And ComboBoxCW7thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) = False Then
                    If NumericUpDownCW7thCondition2.Enabled = True Then
                        '変更後の条件が上/下電流以外の場合
                        'バッファへ格納
                        UserMode.G_CurrentCW.d7thCurrent = Convert.ToDouble(NumericUpDownCW7thCondition2.Value)
                    End If
                End If

                If ComboBoxCW7thCondition.Text.Equals(LIST_ITEM_TIME) Then
                    NumericUpDownCW7thCondition.Enabled = True
                    NumericUpDownCW7thCondition2.Enabled = False
                    ' Each bit of the type mask for the seventh condition gates one control: 1 is
                    ' clutch, 2/4 are over/under angle, 8/16 over/under time, 32/64 over/under
                    ' current. A control whose bit is clear is left as it is. For Time, False is
                    ' passed for the over/under time checks and True for the rest.
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str7thConditionType) And 1UL) <> 0 Then
                        CheckBoxCW7thClutch.Enabled = True
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str7thConditionType) And 2UL) <> 0 Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW7thOverAngle, NumericUpDownCW7thOverAngle, True)
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str7thConditionType) And 4UL) <> 0 Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW7thUnderAngle, NumericUpDownCW7thUnderAngle, True)
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str7thConditionType) And 8UL) <> 0 Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW7thOverTime, NumericUpDownCW7thOverTime, False)
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str7thConditionType) And 16UL) <> 0 Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW7thUnderTime, NumericUpDownCW7thUnderTime, False)
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str7thConditionType) And 32UL) <> 0 Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW7thOverCurrent, NumericUpDownCW7thOverCurrent, True)
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str7thConditionType) And 64UL) <> 0 Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW7thUnderCurrent, NumericUpDownCW7thUnderCurrent, True)
                    End If
                End If
                If ComboBoxCW7thCondition.Text.Equals(LIST_ITEM_ANGLE) Then
                    NumericUpDownCW7thCondition.Enabled = True
                    NumericUpDownCW7thCondition2.Enabled = False
                    ' Angle mirrors the Time case: the over/under angle checks get False and the
                    ' time and current checks get True.
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str7thConditionType) And 1UL) <> 0 Then
                        CheckBoxCW7thClutch.Enabled = True
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str7thConditionType) And 2UL) <> 0 Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW7thOverAngle, NumericUpDownCW7thOverAngle, False)
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str7thConditionType) And 4UL) <> 0 Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW7thUnderAngle, NumericUpDownCW7thUnderAngle, False)
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str7thConditionType) And 8UL) <> 0 Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW7thOverTime, NumericUpDownCW7thOverTime, True)
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str7thConditionType) And 16UL) <> 0 Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW7thUnderTime, NumericUpDownCW7thUnderTime, True)
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str7thConditionType) And 32UL) <> 0 Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW7thOverCurrent, NumericUpDownCW7thOverCurrent, True)
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str7thConditionType) And 64UL) <> 0 Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW7thUnderCurrent, NumericUpDownCW7thUnderCurrent, True)
                    End If
                End If
                If ComboBoxCW7thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or ComboBoxCW7thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                    NumericUpDownCW7thCondition.Enabled = False
                    NumericUpDownCW7thCondition2.Enabled = True
                    ' For either current condition, Condition takes no input and Condition2
                    ' carries the value. The over/under current checks get False.
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str7thConditionType) And 1UL) <> 0 Then
                        CheckBoxCW7thClutch.Enabled = True
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str7thConditionType) And 2UL) <> 0 Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW7thOverAngle, NumericUpDownCW7thOverAngle, True)
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str7thConditionType) And 4UL) <> 0 Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW7thUnderAngle, NumericUpDownCW7thUnderAngle, True)
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str7thConditionType) And 8UL) <> 0 Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW7thOverTime, NumericUpDownCW7thOverTime, True)
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str7thConditionType) And 16UL) <> 0 Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW7thUnderTime, NumericUpDownCW7thUnderTime, True)
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str7thConditionType) And 32UL) <> 0 Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW7thOverCurrent, NumericUpDownCW7thOverCurrent, False)
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str7thConditionType) And 64UL) <> 0 Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW7thUnderCurrent, NumericUpDownCW7thUnderCurrent, False)
                    End If
                End If
                If ComboBoxCW7thCondition.Text.Equals(LIST_ITEM_CLUTCH) Then
                    NumericUpDownCW7thCondition.Enabled = False
                    NumericUpDownCW7thCondition2.Enabled = False
                    ' Clutch needs no numeric value, so both inputs and the clutch checkbox are
                    ' disabled, and every other allowed check gets True.
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str7thConditionType) And 1UL) <> 0 Then
                        CheckBoxCW7thClutch.Enabled = False
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str7thConditionType) And 2UL) <> 0 Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW7thOverAngle, NumericUpDownCW7thOverAngle, True)
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str7thConditionType) And 4UL) <> 0 Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW7thUnderAngle, NumericUpDownCW7thUnderAngle, True)
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str7thConditionType) And 8UL) <> 0 Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW7thOverTime, NumericUpDownCW7thOverTime, True)
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str7thConditionType) And 16UL) <> 0 Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW7thUnderTime, NumericUpDownCW7thUnderTime, True)
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str7thConditionType) And 32UL) <> 0 Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW7thOverCurrent, NumericUpDownCW7thOverCurrent, True)
                    End If
                    If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str7thConditionType) And 64UL) <> 0 Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW7thUnderCurrent, NumericUpDownCW7thUnderCurrent, True)
                    End If

                End If

                If ComboBoxCW7thCondition.Text.Equals(LIST_ITEM_TIME) Then
                    sUnit = "[s]"
                    LabelCW7thConditionUnit.Text = sUnit
                    Dim iDecimalPlace As Integer = 1
                    ' Element 3 of Decimal.GetBits holds the scale in bits 16 to 23, so this gives
                    ' the increment's number of decimals. An increment of 0.01 gives scale 2, so
                    ' two places are shown. 0.1 or 1 keeps the default of one place.
                    Dim j As Integer = (Decimal.GetBits(New Decimal(UserMode.G_dTimeIncrement))(3) And &HFF0000) >> 16

                    If 2 = j Then
                        iDecimalPlace = 2
                    End If
                    NumericUpDownCW7thCondition.DecimalPlaces = iDecimalPlace
                    ' The temporary large Maximum lets the Value assignments below succeed before
                    ' the real limit is set. A NumericUpDown rejects a Value above its Maximum.
                    NumericUpDownCW7thCondition.Maximum = System.Convert.ToDecimal("9999999")
                    NumericUpDownCW7thCondition.Increment = System.Convert.ToDecimal(UserMode.G_dTimeIncrement)

                    ' A buffered time that is not the -1 marker means a time value should be
                    ' derived from the stored angle and the current speed. With the marker, the
                    ' stored UserMode time is reused as it is.
                    If G_CWTimeBuf.d7thTime <> -1 Then
                        iCwTime = ConvertAngleToTime(UserMode.G_AngleCW.ui7thAngle, Convert.ToUInt32(NumericUpDownCW7thSpeed.Value), UserMode.G_TimeMax.d7thTime)
                    Else
                        iCwTime = UserMode.G_TimeCW.d7thTime
                    End If
                    ' The time is snapped to the input's increment so the Value matches a step the
                    ' control can show.
                    iCwTime = CommonLib.ToRoundIncrement(iCwTime, Convert.ToDouble(NumericUpDownCW7thCondition.Increment))

                    'トータル減速比が変わった場合入力値を消し、制限値で初期化する
                    NumericUpDownCW7thCondition.Value = Convert.ToDecimal(iCwTime)
                    ' The rounded time is written back so UserMode holds the value now shown, even
                    ' if the buffered value below replaces it on screen.
                    UserMode.G_TimeCW.d7thTime = iCwTime
                    ' Only while the total gear ratio text still equals G_dGearRationOld is the
                    ' user's earlier buffered time restored in place of the computed one.
                    If TextBoxTotalGearRation.Text.Equals(UserMode.G_dGearRationOld) Then
                        If G_CWTimeBuf.d7thTime <> -1 Then
                            NumericUpDownCW7thCondition.Value = Convert.ToDecimal(G_CWTimeBuf.d7thTime)
                        End If
                    End If

                    ' With both gear ratios zero, the limit is 0. Setting a Maximum below the
                    ' current Value makes the control lower the Value to that Maximum.
                    If (ModelList.G_dGearRationFile = 0) And (UserMode.G_dGearRation = 0) Then
                        NumericUpDownCW7thCondition.Maximum = 0
                    Else
                        NumericUpDownCW7thCondition.Maximum = Convert.ToDecimal(UserMode.G_TimeMax.d7thTime)
                    End If

                Else

                    ' Every non-time choice (angle, current, clutch) gets the same unit label and
                    ' whole-number display. The value itself is converted only when the previous
                    ' label was seconds.
                    Dim CW7thCharBytes As Byte() = New Byte() {CByte(&HC2), CByte(&HB0)}
                    sUnit = "[" & System.Text.Encoding.UTF8.GetString(CW7thCharBytes) & "]"
                    LabelCW7thConditionUnit.Text = sUnit
                    NumericUpDownCW7thCondition.DecimalPlaces = 0
                    If sTimeUnitCW = "[s]" Then
                        NumericUpDownCW7thCondition.Maximum = System.Convert.ToDecimal("9999999")
                        NumericUpDownCW7thCondition.Increment = System.Convert.ToDecimal(UserMode.G_uiAngleIncrement)

                        If G_CWAngleBuf.i7thAngle <> -1 Then
                            ' Mirrors the time case. A buffered angle other than -1 triggers
                            ' conversion from the stored time at the current speed, and -1 reuses
                            ' the stored UserMode angle.
                            iCwAngle = ConvertTimeToAngle(UserMode.G_TimeCW.d7thTime, Convert.ToUInt32(NumericUpDownCW7thSpeed.Value), UserMode.G_AngleMax.ui7thAngle)
                        Else
                            iCwAngle = UserMode.G_AngleCW.ui7thAngle
                        End If
                        iCwTime = CommonLib.ToRoundIncrement(iCwAngle, System.Convert.ToDouble(NumericUpDownCW7thCondition.Increment))

                        'トータル減速比が変わった場合入力値を消し、制限値で初期化する
                        NumericUpDownCW7thCondition.Value = Convert.ToDecimal(iCwTime)
                        ' CUInt rounds the snapped value to the nearest whole number and stores it
                        ' as the current angle.
                        UserMode.G_AngleCW.ui7thAngle = CUInt(iCwTime)

                        If TextBoxTotalGearRation.Text.Equals(UserMode.G_dGearRationOld) Then
                            If G_CWAngleBuf.i7thAngle <> -1 Then
                                NumericUpDownCW7thCondition.Value = Convert.ToDecimal(G_CWAngleBuf.i7thAngle)
                            End If
                        End If
                        ' The real angle limit is applied last, after any buffered value has been
                        ' restored, so an out-of-range value ends up at the limit.
                        NumericUpDownCW7thCondition.Maximum = Convert.ToDecimal(UserMode.G_AngleMax.ui7thAngle)
                    End If
                End If

                ' Condition2 gets the same decimal-place rule as the time input, based on the
                ' scale of the current increment.
                If ComboBoxCW7thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or ComboBoxCW7thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                    Dim iDecimalPlace As Integer = 1
                    Dim j As Integer = (Decimal.GetBits(New Decimal(UserMode.G_dCurrentIncrement))(3) And &HFF0000) >> 16

                    If 2 = j Then
                        iDecimalPlace = 2
                    End If
                    ' Condition2 shows the number of decimals found above.
                    NumericUpDownCW7thCondition2.DecimalPlaces = iDecimalPlace
                    NumericUpDownCW7thCondition2.Maximum = System.Convert.ToDecimal("9999999")
                    NumericUpDownCW7thCondition2.Increment = System.Convert.ToDecimal(UserMode.G_dCurrentIncrement)

                    ' The current value comes from UserMode.G_CurrentCW, which the save step above
                    ' fills whenever a current condition is left.
                    iCwTime = UserMode.G_CurrentCW.d7thCurrent
                    NumericUpDownCW7thCondition2.Value = Convert.ToDecimal(iCwTime)
                    ' The zero-gear-ratio rule matches the one for the time input, and the real
                    ' limit is again set only after the Value.
                    If (ModelList.G_dGearRationFile = 0) And (UserMode.G_dGearRation = 0) Then
                        NumericUpDownCW7thCondition2.Maximum = 0
                    Else
                        NumericUpDownCW7thCondition2.Maximum = Convert.ToDecimal(UserMode.G_CurrentMax.d7thCurrent)
                    End If

                End If

            Catch ex As Exception
                ' Any failed conversion or out-of-range assignment stops the remaining
                ' reconfiguration, so the controls may be left partly updated. The error is shown
                ' and logged under this handler's name.
                MessageBox.Show(My.Resources.MSG_ERR_CONVERT_CONDITION, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                objCL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            End Try
        End If

        ' These run even when no reconfiguration happened or an exception was caught, so the
        ' last-phase check and the drawing follow every selection change.
        CheckBoxCWLastPhase()
        ViewPaintCW()

    End Sub

#End Region

End Class
