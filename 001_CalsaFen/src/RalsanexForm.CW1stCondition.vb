' Keeps the first clockwise phase's condition controls, and three seventh-phase reverse (CCW)
' limit controls, consistent with the selected condition. The checkbox handlers enable a limit's
' value box only when its box is ticked and the condition does not measure that limit's quantity,
' then repaint the CCW view. The combo handler saves the outgoing value into shared buffers
' (G_CWAngleBuf, G_CWTimeBuf, UserMode.G_CurrentCW), converts time and angle through the speed
' box, re-gates limit controls with Phase_NOK_Condition_Enabled under a bitmask, then refreshes
' the last phase and CW view. Option Compare Text makes = string tests case-insensitive;
' String.Equals stays ordinal.
Option Compare Text

Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The value box ends up enabled only when the box is ticked and the condition is anything but
    ''' LIST_ITEM_TIME; the outer test already excludes the time item, so the True branch is the one
    ''' taken whenever the inner test is reached. Example: ticked with angle selected gives enabled,
    ''' ticked with time selected gives disabled, unticked gives disabled whatever the condition.
    ''' </summary>
    Private Sub CheckBoxCCW7thUnderTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW7thUnderTime.CheckedChanged
        '逆転（戻し）計測の：「□トルク基準値に達しない時間上限を判定する」without「Condition ≠ 時間」にてEnableを設定
        If (CheckBoxCCW7thUnderTime.Checked = True And Not ComboBoxCCW7thCondition.Text.Equals(LIST_ITEM_TIME)) Then
            If (ComboBoxCCW7thCondition.Text.Equals(LIST_ITEM_TIME)) Then
                NumericUpDownCCW7thUnderTime.Enabled = False
            Else
                NumericUpDownCCW7thUnderTime.Enabled = True
            End If
        Else
            NumericUpDownCCW7thUnderTime.Enabled = False
        End If
        ' The repaint runs on every tick change, even when the enabled state did not change.
        ViewPaintCCW()
    End Sub

    '******************************************************************
    '   機能    ： 戻し第7工程 電流上限CheckBoxがCheckedChanged場合のイベント
    '   返り値  ： N/A
    '   頼り先  ： N/A
    '   頼られ先： N/A
    '******************************************************************
    Private Sub CheckBoxCCW7thOverCurrent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW7thOverCurrent.CheckedChanged
        '逆転（戻し）計測の：「□描き始めからのトルク基準値を超える最大電流Mon.（平均化終了）を判定する」without「Condition ≠ 電流」にてEnableを設定
        If (CheckBoxCCW7thOverCurrent.Checked = True And Not ComboBoxCCW7thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) And Not ComboBoxCCW7thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT)) Then
            ' Both current items block this limit, so an over-current limit is unavailable under
            ' an under-current condition too; once reached the inner test is not true, leaving the
            ' box enabled exactly when ticked and the condition is neither current item.
            If (ComboBoxCCW7thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT)) Then
                NumericUpDownCCW7thOverCurrent.Enabled = False
            Else
                NumericUpDownCCW7thOverCurrent.Enabled = True
            End If
        Else
            NumericUpDownCCW7thOverCurrent.Enabled = False
        End If
        ViewPaintCCW()
    End Sub

    '******************************************************************
    '   機能    ： 戻し第7工程 電流下限CheckBoxがCheckedChanged場合のイベント
    '   返り値  ： N/A
    '   頼り先  ： N/A
    '   頼られ先： N/A
    '******************************************************************
    Private Sub CheckBoxCCW7thUnderCurrent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW7thUnderCurrent.CheckedChanged
        '逆転（戻し）計測の：「□描き始めからのトルク基準値を超える最小電流Mon.（平均化終了）を判定する」without「Condition ≠ 電流」にてEnableを設定
        If (CheckBoxCCW7thUnderCurrent.Checked = True And Not ComboBoxCCW7thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) And Not ComboBoxCCW7thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT)) Then
            ' Same rule as the over-current handler: enabled only when ticked and the condition is
            ' neither LIST_ITEM_OVER_CURRENT nor LIST_ITEM_UNDER_CURRENT, otherwise disabled, then
            ' the CCW view is repainted.
            If (ComboBoxCCW7thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT)) Then
                NumericUpDownCCW7thUnderCurrent.Enabled = False
            Else
                NumericUpDownCCW7thUnderCurrent.Enabled = True
            End If
        Else
            NumericUpDownCCW7thUnderCurrent.Enabled = False
        End If
        ViewPaintCCW()
    End Sub

    ''' <summary>
    ''' Gates a limit checkbox and its value box as a pair: the checkbox takes the flag directly,
    ''' while the value box is enabled only when the flag is True and the checkbox is already
    ''' ticked. Example: True with an unticked box gives checkbox enabled and value disabled; False
    ''' disables both whatever the tick. Checked itself is never changed here.
    ''' </summary>
    Private Sub Phase_NOK_Condition_Enabled(ByVal checkbox As System.Windows.Forms.CheckBox, ByVal NumericUpDown As System.Windows.Forms.NumericUpDown, ByVal enable As Boolean)
        checkbox.Enabled = enable
        If (enable = False) Then
            NumericUpDown.Enabled = enable
        ElseIf (checkbox.Checked = False) Then
            NumericUpDown.Enabled = False
        Else
            NumericUpDown.Enabled = True
        End If
    End Sub

    '******************************************************************
    '   機能    ： 元転第1工程逆転（戻し）計測 Condition selectedvalueがChanged場合のイベント
    '   返り値  ： N/A
    '   頼り先  ： N/A
    '   頼られ先： N/A
    '******************************************************************
    Private Sub ComboBoxCW1stCondition_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxCW1stCondition.SelectedValueChanged
        ' um supplies GetUInteger for the bitmask reads and clib the log output in the Catch; the
        ' other locals are reset below before use.
        Dim um As New UserMode
        Dim clib As New CommonLib
        Dim fExcept As Boolean
        Dim uiAngle As UInteger
        Dim dTime As Double
        Dim strConditionUnit As String
        Dim uiPhaseType As UInteger
        Dim uiConditionType As UInteger
        Dim strUnitOld As String
        Dim strUnitNew As String

        Dim iDecimalPlaces As Integer
        Dim iScale As Integer
        Dim bytUni() As Byte
        Dim bits As Integer()

        uiAngle = 0
        dTime = 0.0
        fExcept = False

        uiPhaseType = 0
        uiConditionType = 0

        strConditionUnit = String.Empty
        strUnitNew = String.Empty
        strUnitOld = String.Empty

        ' These two bytes, decoded as UTF-8 and bracketed, form the angle unit label that the else
        ' branch below also writes, so comparing with the current label tells whether the previous
        ' condition was shown in angle units.
        ReDim bytUni(1)
        bytUni(0) = &HC2
        bytUni(1) = &HB0

        strUnitNew = "[" & System.Text.Encoding.UTF8.GetString(bytUni) & "]"
        strUnitOld = Me.LabelCW1stConditionUnit.Text

        ' fExcept is set when the controls already match the selected condition, so a repeated
        ' SelectedValueChanged does not reconvert or overwrite saved values: clutch with angle
        ' label and clutch box disabled, angle with angle label and only the main box enabled,
        ' time with the "[s]" label and Condition2 disabled, or either current item with
        ' Condition2 already enabled. Only the closing refresh calls then run.
        If strUnitOld = strUnitNew And Me.ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_CLUTCH) And Not CheckBoxCW1stClutch.Enabled Then
            fExcept = True
        ElseIf strUnitOld = strUnitNew And Me.ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_ANGLE) And Not Me.NumericUpDownCW1stCondition2.Enabled And Me.NumericUpDownCW1stCondition.Enabled Then
            fExcept = True
        ElseIf strUnitOld = "[s]" And Me.ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_TIME) And Not Me.NumericUpDownCW1stCondition2.Enabled Then
            fExcept = True
        ElseIf Me.NumericUpDownCW1stCondition2.Enabled And Me.ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Then
            fExcept = True
        ElseIf Me.NumericUpDownCW1stCondition2.Enabled And Me.ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
            fExcept = True
        End If

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'トルク[°] 単位に変換時
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        If (False = fExcept) Then
            Try
                '****************************************************************
                '   1.Conditionを変更後のtoqueの元値(角度,時間)を設定
                '****************************************************************
                '前の結果なかった場合、保持
                If Not Me.ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_ANGLE) And strUnitOld = strUnitNew Then
                    If G_bCW1stSpeedChange Then
                        G_CWAngleBuf.i1stAngle = -1
                        G_bCW1stSpeedChange = False
                    Else
                        If strUnitOld = "[-]" Then
                        Else
                            'if excel folderから読み込みの場合、以降でConditionにより角度をセットする
                            G_CWAngleBuf.i1stAngle = CInt(Me.NumericUpDownCW1stCondition.Value)
                        End If
                    End If
                End If
                'Condition選択値が「時間」から変更された場合
                If Not Me.ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_TIME) And strUnitOld = "[s]" Then
                    If G_bCW1stSpeedChange Then
                        G_CWTimeBuf.d1stTime = -1
                        G_bCW1stSpeedChange = False
                    Else
                        If strUnitOld = "[-]" Then
                        Else
                            'if excel folderから読み込みの場合、以降でConditionにより時間をセットする
                            G_CWTimeBuf.d1stTime = CDbl(Me.NumericUpDownCW1stCondition.Value)
                        End If
                    End If
                End If
                ' Condition2 is enabled only in the current modes, so its being enabled means the
                ' previous condition was a current item; its value is kept in UserMode.G_CurrentCW
                ' before the controls are reassigned.
                If Not Me.ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) And Not Me.ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) And NumericUpDownCW1stCondition2.Enabled Then
                    UserMode.G_CurrentCW.d1stCurrent = CDbl(Me.NumericUpDownCW1stCondition2.Value)
                End If
                'Conditionが'時間'の場合
                If Me.ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_TIME) Then
                    NumericUpDownCW1stCondition.Enabled = True
                    NumericUpDownCW1stCondition2.Enabled = False
                    If (um.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 1UL) <> 0UL Then
                        CheckBoxCW1stClutch.Enabled = True
                    End If
                    '判定▲ --> EasyOp Only
                    If (um.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 2UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW1stOverAngle, NumericUpDownCW1stOverAngle, True)
                    End If
                    '判定▼ --> EasyOp Only
                    If (um.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 4UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW1stUnderAngle, NumericUpDownCW1stUnderAngle, True)
                    End If
                    If (um.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 8UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW1stOverTime, NumericUpDownCW1stOverTime, False)
                    End If
                    If (um.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 16UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW1stUnderTime, NumericUpDownCW1stUnderTime, False)
                    End If
                    If (um.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 32UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW1stOverCurrent, NumericUpDownCW1stOverCurrent, True)
                    End If
                    If (um.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 64UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW1stUnderCurrent, NumericUpDownCW1stUnderCurrent, True)
                    End If
                End If
                'Conditionが'角度'の場合
                If Me.ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_ANGLE) Then
                    NumericUpDownCW1stCondition.Enabled = True
                    NumericUpDownCW1stCondition2.Enabled = False
                    If (um.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 1UL) <> 0UL Then
                        CheckBoxCW1stClutch.Enabled = True
                    End If
                    If (um.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 2UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW1stOverAngle, NumericUpDownCW1stOverAngle, False)
                    End If
                    If (um.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 4UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW1stUnderAngle, NumericUpDownCW1stUnderAngle, False)
                    End If
                    If (um.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 8UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW1stOverTime, NumericUpDownCW1stOverTime, True)
                    End If
                    If (um.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 16UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW1stUnderTime, NumericUpDownCW1stUnderTime, True)
                    End If
                    If (um.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 32UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW1stOverCurrent, NumericUpDownCW1stOverCurrent, True)
                    End If
                    If (um.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 64UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW1stUnderCurrent, NumericUpDownCW1stUnderCurrent, True)
                    End If
                End If
                ' Either current item uses Condition2 instead of the main value box, disabling the
                ' current limits while enabling the clutch, angle and time controls whose bits are
                ' set.
                If Me.ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or Me.ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                    NumericUpDownCW1stCondition.Enabled = False
                    NumericUpDownCW1stCondition2.Enabled = True
                    If (um.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 1UL) <> 0UL Then
                        CheckBoxCW1stClutch.Enabled = True
                    End If
                    If (um.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 2UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW1stOverAngle, NumericUpDownCW1stOverAngle, True)
                    End If
                    If (um.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 4UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW1stUnderAngle, NumericUpDownCW1stUnderAngle, True)
                    End If
                    If (um.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 8UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW1stOverTime, NumericUpDownCW1stOverTime, True)
                    End If
                    If (um.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 16UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW1stUnderTime, NumericUpDownCW1stUnderTime, True)
                    End If
                    If (um.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 32UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW1stOverCurrent, NumericUpDownCW1stOverCurrent, False)
                    End If
                    If (um.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 64UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW1stUnderCurrent, NumericUpDownCW1stUnderCurrent, False)
                    End If
                End If
                ' Clutch mode needs neither value box and disables the clutch checkbox itself when
                ' bit 1 is set, while enabling every limit pair whose bit is set.
                If Me.ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_CLUTCH) Then
                    NumericUpDownCW1stCondition.Enabled = False
                    NumericUpDownCW1stCondition2.Enabled = False
                    If (um.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 1UL) <> 0UL Then
                        CheckBoxCW1stClutch.Enabled = False
                    End If
                    If (um.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 2UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW1stOverAngle, NumericUpDownCW1stOverAngle, True)
                    End If
                    If (um.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 4UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW1stUnderAngle, NumericUpDownCW1stUnderAngle, True)
                    End If
                    If (um.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 8UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW1stOverTime, NumericUpDownCW1stOverTime, True)
                    End If
                    If (um.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 16UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW1stUnderTime, NumericUpDownCW1stUnderTime, True)
                    End If
                    If (um.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 32UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW1stOverCurrent, NumericUpDownCW1stOverCurrent, True)
                    End If
                    If (um.GetUInteger(UserMode.G_strErrorConDitionType.str1stConditionType) And 64UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW1stUnderCurrent, NumericUpDownCW1stUnderCurrent, True)
                    End If
                End If
                ' Time mode shows two decimals only when G_dTimeIncrement converts to a Decimal of
                ' scale 2, read from bits 16 to 23 of GetBits element 3; any other scale gives
                ' one. Example: 0.05 has scale 2 and gives two decimals, while 0.1 or 0.001 give
                ' one.
                If Me.ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_TIME) Then
                    strConditionUnit = "[s]"
                    Me.LabelCW1stConditionUnit.Text = strConditionUnit
                    iDecimalPlaces = 1
                    bits = Decimal.GetBits(New Decimal(UserMode.G_dTimeIncrement))
                    iScale = (bits(3) And &HFF0000) >> 16
                    If (2 = iScale) Then
                        iDecimalPlaces = 2
                    End If
                    Me.NumericUpDownCW1stCondition.DecimalPlaces = iDecimalPlaces
                    ' Maximum is raised before Value is assigned because NumericUpDown throws on a
                    ' Value above Maximum, which the Catch would turn into the conversion error;
                    ' the real limit is set further down.
                    Me.NumericUpDownCW1stCondition.Maximum = 9999999
                    Me.NumericUpDownCW1stCondition.Increment = UserMode.G_dTimeIncrement
                    ' A buffer not marked -1 means the time is derived from the stored angle
                    ' through the current speed, passing the phase time maximum; after a speed
                    ' change (-1) the stored UserMode time is used as is.
                    If G_CWTimeBuf.d1stTime <> -1 Then
                        dTime = ConvertAngleToTime(UserMode.G_AngleCW.ui1stAngle, CUInt(Me.NumericUpDownCW1stSpeed.Value), UserMode.G_TimeMax.d1stTime)
                    Else
                        dTime = UserMode.G_TimeCW.d1stTime
                    End If
                    'やる必要がある　EasyOP review
                    dTime = CommonLib.ToRoundIncrement(dTime, CDbl(Me.NumericUpDownCW1stCondition.Increment))
                    Me.NumericUpDownCW1stCondition.Value = CDec(dTime)
                    UserMode.G_TimeCW.d1stTime = dTime
                    ' With the gear ratio text unchanged, the time buffered when leaving time mode
                    ' is shown instead, so switching away and back restores the user's value while
                    ' the global keeps the converted one.
                    If Me.TextBoxTotalGearRation.Text.Equals(UserMode.G_dGearRationOld) Then
                        If G_CWTimeBuf.d1stTime <> -1 Then
                            Me.NumericUpDownCW1stCondition.Value = CDec(G_CWTimeBuf.d1stTime)
                        End If
                    End If
                    'if excel folderから読み込みの場合、6個小部品はEnable制御の為
                    If ModelList.G_dGearRationFile = False And UserMode.G_dGearRation = 0 Then
                        Me.NumericUpDownCW1stCondition.Maximum = 0
                    Else
                        Me.NumericUpDownCW1stCondition.Maximum = CDec(UserMode.G_TimeMax.d1stTime)
                    End If
                Else
                    'トルク[°]へ表示
                    bytUni = New Byte(1) {}
                    bytUni(0) = &HC2
                    bytUni(1) = &HB0

                    strConditionUnit = "[" & System.Text.Encoding.UTF8.GetString(bytUni) & "]"
                    Me.LabelCW1stConditionUnit.Text = strConditionUnit
                    Me.NumericUpDownCW1stCondition.DecimalPlaces = 0
                    If strUnitOld = "[s]" Then
                        Me.NumericUpDownCW1stCondition.Maximum = 9999999
                        Me.NumericUpDownCW1stCondition.Increment = UserMode.G_uiAngleIncrement
                        ' Mirror of the time path: a buffer not marked -1 means the angle is
                        ' recomputed from UserMode.G_TimeCW via the speed, else the stored angle
                        ' is reused; the UInteger is widened to Double for rounding and narrowed
                        ' back with CUInt for the global.
                        If G_CWAngleBuf.i1stAngle <> -1 Then
                            uiAngle = ConvertTimeToAngle(UserMode.G_TimeCW.d1stTime, CUInt(Me.NumericUpDownCW1stSpeed.Value), UserMode.G_AngleMax.ui1stAngle)
                        Else
                            uiAngle = UserMode.G_AngleCW.ui1stAngle
                        End If
                        'やる必要がある　EasyOP review
                        dTime = CommonLib.ToRoundIncrement(uiAngle, CDbl(Me.NumericUpDownCW1stCondition.Increment))
                        Me.NumericUpDownCW1stCondition.Value = CDec(dTime)
                        UserMode.G_AngleCW.ui1stAngle = CUInt(dTime)
                        ' As in the time path, an unchanged gear ratio restores the angle buffered
                        ' when angle mode was left.
                        If Me.TextBoxTotalGearRation.Text.Equals(UserMode.G_dGearRationOld) Then
                            If G_CWAngleBuf.i1stAngle <> -1 Then
                                Me.NumericUpDownCW1stCondition.Value = CDec(G_CWAngleBuf.i1stAngle)
                            End If
                        End If
                        Me.NumericUpDownCW1stCondition.Maximum = CDec(UserMode.G_AngleMax.ui1stAngle)
                    End If
                End If
                ' Current modes fill Condition2 from UserMode.G_CurrentCW, the value saved above
                ' when a current mode was left, with no conversion through speed.
                If Me.ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or Me.ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                    Dim iDecimalCurrent As Integer
                    Dim bitsCurr As Integer()

                    iDecimalCurrent = 1
                    ' The initial 1 is always overwritten and, unlike the time path, the scale is
                    ' not capped: an increment of 0.5 gives 1, 0.25 gives 2, 0.001 gives 3.
                    bitsCurr = Decimal.GetBits(New Decimal(UserMode.G_dCurrentIncrement))
                    iDecimalCurrent = (bitsCurr(3) And &HFF0000) >> 16
                    If (2 = iDecimalCurrent) Then
                        iDecimalCurrent = 2
                    End If
                    ' Condition2 shows as many decimal places as the scale of the current
                    ' increment.
                    Me.NumericUpDownCW1stCondition2.DecimalPlaces = iDecimalCurrent
                    Me.NumericUpDownCW1stCondition2.Maximum = 9999999
                    Me.NumericUpDownCW1stCondition2.Increment = UserMode.G_dCurrentIncrement
                    dTime = UserMode.G_CurrentCW.d1stCurrent
                    Me.NumericUpDownCW1stCondition2.Value = CDec(dTime)
                    'if excel folderから読み込み場合、6個小部品はEnable制御の為
                    If ModelList.G_dGearRationFile = False And UserMode.G_dGearRation = 0 Then
                        Me.NumericUpDownCW1stCondition2.Maximum = 0
                    Else
                        Me.NumericUpDownCW1stCondition2.Maximum = CDec(UserMode.G_CurrentMax.d1stCurrent)
                    End If
                End If
            Catch ex As Exception
                ' Any exception in the conversion shows the generic conversion error and logs the
                ' method name with the message; control changes made before the failure stay in
                ' effect.
                MessageBox.Show(My.Resources.MSG_ERR_CONVERT_CONDITION, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                clib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            End Try
        End If

        ' These run on every selection change, including skipped conversions and after a caught
        ' error.
        CheckBoxCWLastPhase()
        ViewPaintCW()

    End Sub

End Class
