' Reacts to a change of the CW second-phase condition list (time, angle, over or under current,
' clutch) and reconfigures the matching input controls. It first compares the previous unit label
' and the enabled state of the two numeric boxes with the new selection, and does nothing more
' when they already match. Otherwise it keeps the value being left in the shared buffers
' G_CWAngleBuf, G_CWTimeBuf or UserMode.G_CurrentCW. It then enables the NOK check controls
' allowed by the bit mask in str2ndConditionType, and sets the unit, precision, increment, value
' and limit for the new kind, converting between angle and time where needed. Option Compare Text
' makes the = comparisons on unit strings here ignore case, but the .Equals calls against the
' LIST_ITEM constants stay case-sensitive.
Option Compare Text

Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

#Region "ModeCW_EditCondition"

    '2013/05/21 Add Start
    Private Sub ComboBoxCW2ndCondition_SelectedValueChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxCW2ndCondition.SelectedValueChanged
        ' Stays False when the controls already show the kind just selected. In that case all
        ' reconfiguration is skipped and only the closing calls run.
        Dim bViewEvent As Boolean = False
        Dim objUserMode As New UserMode
        Dim objCom As New CommonLib
        Dim uiAngle As UInteger = 0
        Dim dAngleCheck As Double
        Dim dTime As Double = Nothing
        Dim dCurrent As Double = Nothing
        Dim strUnit As String = String.Empty
        Dim strU As String = String.Empty
        Dim strBuf As String = String.Empty
        Dim arrUnicode(1) As Byte

        ' The two bytes are decoded as UTF-8 and wrapped in brackets. The result is compared with
        ' the unit label, and the same text is written to the label for the angle choice further
        ' down.
        arrUnicode(0) = &HC2
        arrUnicode(1) = &HB0

        ' "［°］"
        strU = "[" & System.Text.Encoding.UTF8.GetString(arrUnicode) & "]"
        ' The combo already holds the new item, so the unit label read here is the only record of
        ' which kind was shown before the change.
        strBuf = LabelCW2ndConditionUnit.Text

        ' Each empty branch matches a state in which the controls already fit the selection. For
        ' example, a label of "[s]" with the time item selected and Condition2 disabled means
        ' nothing needs to change. The two current kinds are recognised only by Condition2 being
        ' enabled, not by the label.
        If (strBuf = strU _
            And ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_CLUTCH) _
            And CheckBoxCW2ndClutch.Enabled = False) Then
            ' ［°］
        ElseIf (strBuf = strU _
            And ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_ANGLE) _
            And NumericUpDownCW2ndCondition2.Enabled = False _
            And NumericUpDownCW2ndCondition.Enabled = True) Then
            ' ［°］
        ElseIf (strBuf = "[s]" _
           And ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_TIME) _
           And NumericUpDownCW2ndCondition2.Enabled = False) Then
            ' ［s］
        ElseIf ((NumericUpDownCW2ndCondition2.Enabled = True) And ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_OVER_CURRENT)) Then
            ' ［A］
        ElseIf ((NumericUpDownCW2ndCondition2.Enabled = True) And ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT)) Then
            ' ［A］
        Else
            bViewEvent = True
        End If

        If (bViewEvent = True) Then
            Try
                ' Leaving the angle kind while the label still shows the angle unit stores the old
                ' angle so it can be restored later. If G_bCW2ndSpeedChange is set, the buffer is
                ' marked -1 instead and the flag is cleared.
                If (ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_ANGLE) = False) Then

                    ' [°](s)->°[°]( NumericUpDownCW1stCondition.Enabled = True )
                    If (strBuf = strU) Then
                        ' -1 marks a buffer as invalid, and every later read of a buffer is
                        ' guarded by a check against -1.
                        If (G_bCW2ndSpeedChange = True) Then
                            '20180911 No.15 Start
                            G_CWAngleBuf.i2ndAngle = -1
                            '20180911 No.15 End
                            G_bCW2ndSpeedChange = False
                        Else
                            If (strBuf = "[-]") Then
                            Else
                                ' Convert.ToInt32 rounds the Decimal box value to a whole number
                                ' before it is kept as the buffered angle.
                                G_CWAngleBuf.i2ndAngle = Convert.ToInt32(NumericUpDownCW2ndCondition.Value)
                            End If
                        End If
                    End If
                End If

                ' Works the same way for time: leaving the time kind while the label shows "[s]"
                ' buffers the old time, or marks it -1 when the speed-change flag is set.
                If (ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_TIME) = False) Then

                    ' [s]→°[°](NumericUpDownCW2ndCondition.Enabled = True  )
                    If (strBuf = "[s]") Then

                        If (G_bCW2ndSpeedChange = True) Then
                            '20180911 No.15 Start
                            G_CWTimeBuf.d2ndTime = -1
                            '20180911 No.15 End
                            G_bCW2ndSpeedChange = False
                        Else
                            If (strBuf = "[-]") Then
                            Else
                                G_CWTimeBuf.d2ndTime = Convert.ToDouble(NumericUpDownCW2ndCondition.Value)
                            End If
                        End If

                    End If

                End If

                ' [°]:Angle :Condition.Enabled = True  , Condition2.Enabled = False
                ' [s]:Time  :Condition.Enabled = True  , Condition2.Enabled = False
                ' [A]:Current:Condition.Enabled = False , Condition2.Enabled = True
                ' [-]:Clutch :Condition.Enabled = False , Condition2.Enabled = False

                '最終工程に格納するバッファに格納する。
                If (ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) = False And ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) = False And NumericUpDownCW2ndCondition2.Enabled = True) Then
                    ' This runs only when the new item is not a current kind while Condition2 is
                    ' still enabled, that is, when leaving a current selection. The typed current
                    ' is saved before Condition2 is disabled by the branches below.
                    UserMode.G_CurrentCW.d2ndCurrent = Convert.ToDouble(NumericUpDownCW2ndCondition2.Value)
                End If

                '2013/05/21 Add End

                '時間
                If (ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_TIME)) Then
                    ' In time mode the time box is active and the current box is off. Each bit of
                    ' the mask read from str2ndConditionType gates one NOK control, and controls
                    ' whose bit is clear are left as they are. Here the over and under time pairs
                    ' get False and every other pair gets True.
                    NumericUpDownCW2ndCondition.Enabled = True
                    NumericUpDownCW2ndCondition2.Enabled = False
                    ' GetUInteger converts the same string again for every bit test, so all seven
                    ' tests in each branch use one mask.
                    If ((objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And &H1UL) <> 0UL) Then			' 2nd Clutch
                        CheckBoxCW2ndClutch.Enabled = True
                    End If


                    If ((objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And &H2UL) <> 0UL) Then			' 2nd Over Angle
                        Phase_NOK_Condition_Enabled(CheckBoxCW2ndOverAngle, NumericUpDownCW2ndOverAngle, True)
                    End If

                    If ((objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And &H4UL) <> 0UL) Then			' 2nd Under Angle
                        Phase_NOK_Condition_Enabled(CheckBoxCW2ndUnderAngle, NumericUpDownCW2ndUnderAngle, True)
                    End If

                    If ((objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And &H8UL) <> 0UL) Then			' 2nd Over Time
                        Phase_NOK_Condition_Enabled(CheckBoxCW2ndOverTime, NumericUpDownCW2ndOverTime, False)
                    End If

                    If ((objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And &H10UL) <> 0UL) Then			' 2nd Under Time
                        Phase_NOK_Condition_Enabled(CheckBoxCW2ndUnderTime, NumericUpDownCW2ndUnderTime, False)
                    End If

                    If ((objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And &H20UL) <> 0UL) Then			' 2nd Over Current
                        Phase_NOK_Condition_Enabled(CheckBoxCW2ndOverCurrent, NumericUpDownCW2ndOverCurrent, True)
                    End If

                    If ((objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And &H40UL) <> 0UL) Then			' 2nd Under Current
                        Phase_NOK_Condition_Enabled(CheckBoxCW2ndUnderCurrent, NumericUpDownCW2ndUnderCurrent, True)
                    End If
                End If

                ' In angle mode the time pairs get True again and the angle pairs get False. The
                ' current pairs stay True.
                If (ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_ANGLE)) Then
                    NumericUpDownCW2ndCondition.Enabled = True
                    NumericUpDownCW2ndCondition2.Enabled = False

                    If ((objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And &H1UL) <> 0UL) Then			' 2nd Clutch
                        CheckBoxCW2ndClutch.Enabled = True
                    End If


                    If ((objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And &H2UL) <> 0UL) Then			' 2nd Over Angle
                        Phase_NOK_Condition_Enabled(CheckBoxCW2ndOverAngle, NumericUpDownCW2ndOverAngle, False)
                    End If

                    If ((objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And &H4UL) <> 0UL) Then			' 2nd Under Angle
                        Phase_NOK_Condition_Enabled(CheckBoxCW2ndUnderAngle, NumericUpDownCW2ndUnderAngle, False)
                    End If

                    If ((objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And &H8UL) <> 0UL) Then			' 2nd Over Time
                        Phase_NOK_Condition_Enabled(CheckBoxCW2ndOverTime, NumericUpDownCW2ndOverTime, True)
                    End If

                    If ((objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And &H10UL) <> 0UL) Then			' 2nd Under Time
                        Phase_NOK_Condition_Enabled(CheckBoxCW2ndUnderTime, NumericUpDownCW2ndUnderTime, True)
                    End If

                    If ((objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And &H20UL) <> 0UL) Then			' 2nd Over Current
                        Phase_NOK_Condition_Enabled(CheckBoxCW2ndOverCurrent, NumericUpDownCW2ndOverCurrent, True)
                    End If

                    If ((objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And &H40UL) <> 0UL) Then			' 2nd Under Current
                        Phase_NOK_Condition_Enabled(CheckBoxCW2ndUnderCurrent, NumericUpDownCW2ndUnderCurrent, True)
                    End If

                End If

                ' Both current kinds share one layout: the angle/time box is off, the current box
                ' is on, and only the over and under current pairs receive False.
                If (ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_OVER_CURRENT)) Or (ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT)) Then

                    NumericUpDownCW2ndCondition.Enabled = False
                    NumericUpDownCW2ndCondition2.Enabled = True

                    If ((objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And &H1UL) <> 0UL) Then			' 2nd Clutch
                        CheckBoxCW2ndClutch.Enabled = True
                    End If


                    If ((objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And &H2UL) <> 0UL) Then			' 2nd Over Angle
                        Phase_NOK_Condition_Enabled(CheckBoxCW2ndOverAngle, NumericUpDownCW2ndOverAngle, True)
                    End If

                    If ((objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And &H4UL) <> 0UL) Then			' 2nd Under Angle
                        Phase_NOK_Condition_Enabled(CheckBoxCW2ndUnderAngle, NumericUpDownCW2ndUnderAngle, True)
                    End If

                    If ((objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And &H8UL) <> 0UL) Then			' 2nd Over Time
                        Phase_NOK_Condition_Enabled(CheckBoxCW2ndOverTime, NumericUpDownCW2ndOverTime, True)
                    End If

                    If ((objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And &H10UL) <> 0UL) Then			' 2nd Under Time
                        Phase_NOK_Condition_Enabled(CheckBoxCW2ndUnderTime, NumericUpDownCW2ndUnderTime, True)
                    End If

                    If ((objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And &H20UL) <> 0UL) Then			' 2nd Over Current
                        Phase_NOK_Condition_Enabled(CheckBoxCW2ndOverCurrent, NumericUpDownCW2ndOverCurrent, False)
                    End If

                    If ((objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And &H40UL) <> 0UL) Then			' 2nd Under Current
                        Phase_NOK_Condition_Enabled(CheckBoxCW2ndUnderCurrent, NumericUpDownCW2ndUnderCurrent, False)
                    End If

                End If

                ' With clutch selected both numeric boxes are disabled. The clutch checkbox is
                ' also disabled when bit &H1 is set, while all six NOK pairs receive True.
                If (ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_CLUTCH)) Then

                    NumericUpDownCW2ndCondition.Enabled = False
                    NumericUpDownCW2ndCondition2.Enabled = False

                    If ((objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And &H1UL) <> 0UL) Then			' 2nd Clutch
                        CheckBoxCW2ndClutch.Enabled = False
                    End If


                    If ((objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And &H2UL) <> 0UL) Then			' 2nd Over Angle
                        Phase_NOK_Condition_Enabled(CheckBoxCW2ndOverAngle, NumericUpDownCW2ndOverAngle, True)
                    End If

                    If ((objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And &H4UL) <> 0UL) Then			' 2nd Under Angle
                        Phase_NOK_Condition_Enabled(CheckBoxCW2ndUnderAngle, NumericUpDownCW2ndUnderAngle, True)
                    End If

                    If ((objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And &H8UL) <> 0UL) Then			' 2nd Over Time
                        Phase_NOK_Condition_Enabled(CheckBoxCW2ndOverTime, NumericUpDownCW2ndOverTime, True)
                    End If

                    If ((objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And &H10UL) <> 0UL) Then			' 2nd Under Time
                        Phase_NOK_Condition_Enabled(CheckBoxCW2ndUnderTime, NumericUpDownCW2ndUnderTime, True)
                    End If

                    If ((objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And &H20UL) <> 0UL) Then			' 2nd Over Current
                        Phase_NOK_Condition_Enabled(CheckBoxCW2ndOverCurrent, NumericUpDownCW2ndOverCurrent, True)
                    End If

                    If ((objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str2ndConditionType) And &H40UL) <> 0UL) Then			' 2nd Under Current
                        Phase_NOK_Condition_Enabled(CheckBoxCW2ndUnderCurrent, NumericUpDownCW2ndUnderCurrent, True)
                    End If

                End If

                If (ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_TIME)) Then
                    strUnit = "[s]"
                    LabelCW2ndConditionUnit.Text = strUnit
                    Dim decimalPlaces As Integer = 1
                    ' Element 3 of Decimal.GetBits holds the scale in bits 16 to 23, so masking
                    ' with &HFF0000 and shifting by 16 gives the number of decimal digits of the
                    ' increment. A scale of 2 gives two decimal places; any other scale, including
                    ' 0 or 3, leaves the default of one.
                    Dim precision As Integer = (Decimal.GetBits(New Decimal(UserMode.G_dTimeIncrement))(3) And &HFF0000) >> 16
                    If (precision = 2) Then
                        decimalPlaces = precision
                    End If
                    NumericUpDownCW2ndCondition.DecimalPlaces = decimalPlaces
                    ' The maximum is widened before Value is assigned, so the assignment cannot
                    ' fall outside an older, smaller limit. The real limit is set at the end of
                    ' this block.
                    NumericUpDownCW2ndCondition.Maximum = 9999999
                    NumericUpDownCW2ndCondition.Increment = New Decimal(UserMode.G_dTimeIncrement)

                    'エラーコンデｨション表示
                    If (G_CWTimeBuf.d2ndTime <> -1) Then
                        'ビューのテーブルの最終工程に記録されている角度をUserModeに表示するために角度を時間に変換。
                        dTime = ConvertAngleToTime(UserMode.G_AngleCW.ui2ndAngle, Convert.ToUInt32(NumericUpDownCW2ndSpeed.Value), UserMode.G_TimeMax.d2ndTime)
                    Else
                        ' With no buffered time, the stored UserMode.G_TimeCW time is shown as it
                        ' is. Otherwise the time is derived from the stored angle and the current
                        ' speed box value through ConvertAngleToTime, with the time maximum passed
                        ' along.
                        dTime = UserMode.G_TimeCW.d2ndTime
                    End If
                    ' The time is rounded against the increment just set on the box and written
                    ' back to UserMode.G_TimeCW, so the model and the box hold the same figure.
                    dTime = objCom.ToRoundIncrement(dTime, Convert.ToDouble(NumericUpDownCW2ndCondition.Increment))
                    NumericUpDownCW2ndCondition.Value = Convert.ToDecimal(dTime)
                    UserMode.G_TimeCW.d2ndTime = dTime

                    ' If the gear ratio text still equals the old value and a time was buffered,
                    ' the buffered entry replaces the converted one in the box. UserMode.G_TimeCW
                    ' keeps the converted value.
                    If (TextBoxTotalGearRation.Text.Equals(UserMode.G_dGearRationOld) = True) Then
                        If (-1 <> G_CWTimeBuf.d2ndTime) Then
                            NumericUpDownCW2ndCondition.Value = Convert.ToDecimal(G_CWTimeBuf.d2ndTime)
                        End If
                    End If

                    ' When both gear ratios are 0 the limit becomes 0, which also pulls the box
                    ' value down to 0.
                    If (ModelList.G_dGearRationFile = 0 And UserMode.G_dGearRation = 0) Then
                        NumericUpDownCW2ndCondition.Maximum = 0
                    Else
                        NumericUpDownCW2ndCondition.Maximum = Convert.ToDecimal(UserMode.G_TimeMax.d2ndTime)
                    End If

                Else
                    ' This branch serves angle, both current kinds and clutch. All of them get the
                    ' angle unit label and whole-number display on the first box.
                    Dim arrUnicodeAngle(1) As Byte

                    arrUnicodeAngle(0) = &HC2
                    arrUnicodeAngle(1) = &HB0

                    ' "［°］"
                    strUnit = "[" & System.Text.Encoding.UTF8.GetString(arrUnicodeAngle) & "]"
                    LabelCW2ndConditionUnit.Text = strUnit
                    NumericUpDownCW2ndCondition.DecimalPlaces = 0
                    ' The angle is recomputed only when coming from time. Coming from a current
                    ' kind or clutch leaves the first box's value, increment and limit as they
                    ' were.
                    If (strBuf = "[s]") Then
                        NumericUpDownCW2ndCondition.Maximum = 9999999
                        NumericUpDownCW2ndCondition.Increment = New Decimal(UserMode.G_uiAngleIncrement)

                        'エラーコンデｨション表示
                        If (G_CWAngleBuf.i2ndAngle <> -1) Then
                            'ビューのテーブルの最終工程に記録されている時間に対する角度を求める。
                            uiAngle = ConvertTimeToAngle(UserMode.G_TimeCW.d2ndTime, Convert.ToUInt32(NumericUpDownCW2ndSpeed.Value), UserMode.G_AngleMax.ui2ndAngle)
                        Else
                            ' With no buffered angle, the stored UserMode.G_AngleCW angle is used
                            ' directly instead of converting the stored time.
                            uiAngle = UserMode.G_AngleCW.ui2ndAngle
                        End If

                        ' The UInteger angle is widened to Double for rounding to the increment.
                        ' CUInt then rounds the result back when it is stored in
                        ' UserMode.G_AngleCW.
                        dAngleCheck = objCom.ToRoundIncrement(uiAngle, Convert.ToDouble(NumericUpDownCW2ndCondition.Increment))
                        NumericUpDownCW2ndCondition.Value = Convert.ToDecimal(dAngleCheck)
                        UserMode.G_AngleCW.ui2ndAngle = CUInt(dAngleCheck)

                        ' Under the same unchanged gear ratio test as for time, a buffered angle
                        ' overrides the converted one in the box only.
                        If (TextBoxTotalGearRation.Text.Equals(UserMode.G_dGearRationOld) = True) Then
                            If (-1 <> G_CWAngleBuf.i2ndAngle) Then
                                NumericUpDownCW2ndCondition.Value = Convert.ToDecimal(G_CWAngleBuf.i2ndAngle)
                            End If
                        End If

                        NumericUpDownCW2ndCondition.Maximum = Convert.ToDecimal(UserMode.G_AngleMax.ui2ndAngle)
                    End If

                    ' The current box takes its decimal places from the current increment by the
                    ' same scale extraction used for time: a scale of 2 gives two places, anything
                    ' else gives one.
                    If (ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_OVER_CURRENT)) Or (ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT)) Then
                        Dim decimalPlacesCur As Integer = 1
                        Dim precisionCur As Integer = (Decimal.GetBits(New Decimal(UserMode.G_dCurrentIncrement))(3) And &HFF0000) >> 16
                        If (precisionCur = 2) Then
                            decimalPlacesCur = precisionCur
                        End If
                        NumericUpDownCW2ndCondition2.DecimalPlaces = decimalPlacesCur
                        ' The limit is widened first so the value assignment below cannot fall
                        ' outside it.
                        NumericUpDownCW2ndCondition2.Maximum = 9999999
                        NumericUpDownCW2ndCondition2.Increment = New Decimal(UserMode.G_dCurrentIncrement)

                        'ビュ｜電流**************
                        dCurrent = UserMode.G_CurrentCW.d2ndCurrent

                        ' The box shows the last current kept in UserMode.G_CurrentCW, which is
                        ' the value saved when a current kind was last left.
                        NumericUpDownCW2ndCondition2.Value = Convert.ToDecimal(dCurrent)

                        ' As for time, zero gear ratios set the limit to 0 and clamp the current
                        ' box to 0.
                        If (ModelList.G_dGearRationFile = 0 And UserMode.G_dGearRation = 0) Then
                            NumericUpDownCW2ndCondition2.Maximum = 0
                        Else
                            NumericUpDownCW2ndCondition2.Maximum = Convert.ToDecimal(UserMode.G_CurrentMax.d2ndCurrent) '**ビュ｜電流
                        End If
                    End If
                End If
            Catch ex As Exception

                ' Any exception from a conversion or value assignment inside the block ends up
                ' here. Control changes made before the failure stay in place, and the method name
                ' and message are written to the log.
                MessageBox.Show(My.Resources.MSG_ERR_CONVERT_CONDITION, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                objCom.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)

            End Try
        End If
        '最後の工程のチェックボックスの状態を判定する要望あり（2012.02.xx）
        CheckBoxCWLastPhase()

        '2013/05/21 チェックマーク入れた後はComboBoxCW2ndConditionのindexが変わっても表示したままになるように修正
        ViewPaintCW()
        '2013/05/21 End

    End Sub
    '2013/05/21 Add End

#End Region

End Class
