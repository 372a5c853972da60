' Handles a new choice of end condition for the sixth CCW step. It switches that step's input
' between a time field, an angle field, a current field, or no field when clutch is chosen. It
' also converts the value already entered into the new unit and enables the error-condition
' controls that fit the new mode. The unit label text and the Enabled state of the two numeric
' boxes record the previous mode, so they are read before being rewritten; G_bCCW6thSpeedChange
' decides whether a buffered value survives. Option Compare Text makes the = and <> checks on the
' label case-insensitive, while the .Equals checks on the combo text stay ordinal.
Option Compare Text

Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

#Region "CCWイベント"

    ''' <summary>
    ''' The order of steps matters. The old value is first saved from the controls as they stood,
    ''' then the Enabled flags are switched, and only then are the label, decimal places, increment
    ''' and value rewritten for the new mode.
    ''' </summary>
    Private Sub ComboBoxCCW6thCondition_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboBoxCCW6thCondition.SelectedValueChanged

        Dim ModeUser As New UserMode
        Dim cmnLib As New CommonLib
        Dim uiAngleValue As UInteger
        Dim dTimeValue As Double
        Dim i As Integer
        Dim bSkip As Boolean
        Dim uiTmp1 As UInteger
        Dim uiTmp2 As UInteger
        Dim strConditionUnitBuf As String
        Dim strConditionUnitNew As String
        Dim strConditionUnitAngle As String
        Dim bytevalue(1) As Byte          '16進数配列
        Dim hexvalue As Integer

        uiAngleValue = 0
        dTimeValue = 0
        bSkip = False
        uiTmp1 = 0
        uiTmp2 = 0
        strConditionUnitNew = String.Empty
        strConditionUnitAngle = String.Empty
        strConditionUnitBuf = String.Empty

        bytevalue(0) = &HC2
        bytevalue(1) = &HB0
        ' The angle unit text is built here only to compare against the current label; the same
        ' two bytes are rebuilt further down when the label is rewritten.
        strConditionUnitAngle = "[" & System.Text.Encoding.UTF8.GetString(bytevalue) & "]"

        '単位表記が選択済みの条件と一致する場合は変換しない
        strConditionUnitBuf = LabelCCW6thConditionUnit.Text
        ' Each of the following tests recognises a selection that is already in force, judged by
        ' the label and the Enabled flags. One example is choosing clutch again while the angle
        ' unit is shown and the clutch check box is already disabled. A true test sets bSkip, so
        ' nothing is saved or converted.
        If strConditionUnitBuf = strConditionUnitAngle And ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_CLUTCH) And Not CheckBoxCCW6thClutch.Enabled Then
            bSkip = True
        End If

        If strConditionUnitBuf = strConditionUnitAngle And ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_ANGLE) And Not NumericUpDownCCW6thCondition2.Enabled And NumericUpDownCCW6thCondition.Enabled Then
            bSkip = True
        End If

        ' Time is already active when the label shows seconds and the second box is disabled.
        If strConditionUnitBuf = "[s]" And ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_TIME) And Not NumericUpDownCCW6thCondition2.Enabled Then
            bSkip = True
        End If

        ' Moving between over current and under current keeps the second box enabled, so the
        ' current value is left untouched.
        If NumericUpDownCCW6thCondition2.Enabled And ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Then
            bSkip = True
        End If

        If NumericUpDownCCW6thCondition2.Enabled And ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
            bSkip = True
        End If

        ' When skipped, control goes straight to the last-phase check and the repaint at the end.
        If bSkip = False Then

            Try

                ' Leaving angle mode: the angle shown is kept in G_CCWAngleBuf so a later return
                ' to angle can restore it.
                If ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_ANGLE) = False And strConditionUnitBuf = strConditionUnitAngle Then

                    ' A speed change makes the old angle meaningless, so the buffer is marked -1
                    ' and the flag is cleared. Only one of this block and the time block below can
                    ' run, because the label cannot show both units.
                    If G_bCCW6thSpeedChange Then

                        'スピードの変更があった場合、設定された値を破棄する
                        '"-"表示のために無効な値に設定する
                        G_CCWAngleBuf.i6thAngle = -1
                        G_bCCW6thSpeedChange = False

                    Else

                        If strConditionUnitBuf <> "[-]" Then
                            'スピードに変更なしの場合、回転角度の値を以前の設定を反映する
                            G_CCWAngleBuf.i6thAngle = Convert.ToInt32(NumericUpDownCCW6thCondition.Value)
                        End If

                    End If

                End If

                ' Leaving time mode: the same rule as the angle block, using G_CCWTimeBuf and the
                ' seconds label.
                If ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_TIME) = False And strConditionUnitBuf = "[s]" Then

                    If G_bCCW6thSpeedChange Then

                        'スピードの変更があった場合、設定された値を破棄する
                        '"-"表示のために無効な値に設定する
                        G_CCWTimeBuf.d6thTime = -1
                        G_bCCW6thSpeedChange = False

                    Else

                        If strConditionUnitBuf <> "[-]" Then
                            'スピードに変更なしの場合、経過時間値を以前の設定を反映する
                            G_CCWTimeBuf.d6thTime = Convert.ToDouble(NumericUpDownCCW6thCondition.Value)
                        End If

                    End If

                End If

                ' An enabled second box means current mode was active and is now being left, so
                ' its value is saved into the stored sixth-step current.
                If ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) = False And ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) = False And NumericUpDownCCW6thCondition2.Enabled Then
                    UserMode.G_CurrentCCW.d6thCurrent = Convert.ToDouble(NumericUpDownCCW6thCondition2.Value)
                End If

                ' Time mode takes its value in the first box; the second box, used only for
                ' current, is turned off.
                If (ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_TIME)) Then

                    NumericUpDownCCW6thCondition.Enabled = True         'NumericUpDownの入力を許可
                    NumericUpDownCCW6thCondition2.Enabled = False       'NumericUpDownの入力を許可しない

                    'エラーステップ発生条件の選択肢によって、入力を許可する
                    'クラッチ
                    If (ModeUser.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 1UL) <> 0UL Then
                        ' Bit 1 of the sixth step's error-condition type governs the clutch box;
                        ' bits 2 and 4 the angle pair, 8 and 16 the time pair, 32 and 64 the
                        ' current pair. A clear bit leaves that control as it was.
                        CheckBoxCCW6thClutch.Enabled = True         'CheckBoxの入力を許可
                    End If
                    '角度
                    If (ModeUser.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 2UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW6thOverAngle, NumericUpDownCCW6thOverAngle, True)
                    End If
                    If (ModeUser.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 4UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW6thUnderAngle, NumericUpDownCCW6thUnderAngle, True)
                    End If
                    '時間
                    If (ModeUser.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 8UL) <> 0UL Then
                        ' In time mode the time pair gets False and the other pairs True. The
                        ' angle and current branches below mirror this for their own pair, and
                        ' clutch mode disables the clutch box instead.
                        Phase_NOK_Condition_Enabled(CheckBoxCCW6thOverTime, NumericUpDownCCW6thOverTime, False)
                    End If
                    If (ModeUser.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 16UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW6thUnderTime, NumericUpDownCCW6thUnderTime, False)
                    End If
                    '電流
                    If (ModeUser.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 32UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW6thOverCurrent, NumericUpDownCCW6thOverCurrent, True)
                    End If
                    If (ModeUser.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 64UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW6thUnderCurrent, NumericUpDownCCW6thUnderCurrent, True)
                    End If

                End If

                ' Angle mode uses the same first box as time mode, so only the error-condition
                ' pairs differ from the time branch.
                If (ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_ANGLE)) Then

                    NumericUpDownCCW6thCondition.Enabled = True         'NumericUpDownの入力を許可
                    NumericUpDownCCW6thCondition2.Enabled = False       'NumericUpDownの入力を許可しない

                    'エラーステップ発生条件の選択肢によって、入力を許可する
                    'クラッチ
                    If (ModeUser.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 1UL) <> 0UL Then
                        CheckBoxCCW6thClutch.Enabled = True         'CheckBoxの入力を許可
                    End If
                    '角度
                    If (ModeUser.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 2UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW6thOverAngle, NumericUpDownCCW6thOverAngle, False)
                    End If
                    If (ModeUser.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 4UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW6thUnderAngle, NumericUpDownCCW6thUnderAngle, False)
                    End If
                    '時間
                    If (ModeUser.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 8UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW6thOverTime, NumericUpDownCCW6thOverTime, True)
                    End If
                    If (ModeUser.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 16UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW6thUnderTime, NumericUpDownCCW6thUnderTime, True)
                    End If
                    '電流
                    If (ModeUser.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 32UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW6thOverCurrent, NumericUpDownCCW6thOverCurrent, True)
                    End If
                    If (ModeUser.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 64UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW6thUnderCurrent, NumericUpDownCCW6thUnderCurrent, True)
                    End If

                End If

                ' Both current choices share the second box and disable the first.
                If (ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT)) Then

                    NumericUpDownCCW6thCondition.Enabled = False        'NumericUpDownの入力を許可しない
                    NumericUpDownCCW6thCondition2.Enabled = True        'NumericUpDownの入力を許可

                    'エラーステップ発生条件の選択肢によって、入力を許可する
                    'クラッチ
                    If (ModeUser.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 1UL) <> 0UL Then
                        CheckBoxCCW6thClutch.Enabled = True         'CheckBoxの入力を許可
                    End If
                    '角度
                    If (ModeUser.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 2UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW6thOverAngle, NumericUpDownCCW6thOverAngle, True)
                    End If
                    If (ModeUser.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 4UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW6thUnderAngle, NumericUpDownCCW6thUnderAngle, True)
                    End If
                    '時間
                    If (ModeUser.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 8UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW6thOverTime, NumericUpDownCCW6thOverTime, True)
                    End If
                    If (ModeUser.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 16UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW6thUnderTime, NumericUpDownCCW6thUnderTime, True)
                    End If
                    '電流
                    If (ModeUser.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 32UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW6thOverCurrent, NumericUpDownCCW6thOverCurrent, False)
                    End If
                    If (ModeUser.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 64UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW6thUnderCurrent, NumericUpDownCCW6thUnderCurrent, False)
                    End If

                End If

                ' Clutch needs no numeric value, so both boxes are disabled.
                If ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_CLUTCH) Then

                    NumericUpDownCCW6thCondition.Enabled = False
                    NumericUpDownCCW6thCondition2.Enabled = False

                    'エラーステップ発生条件の選択肢によって、入力を許可する
                    'クラッチ
                    If (ModeUser.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 1UL) <> 0UL Then
                        CheckBoxCCW6thClutch.Enabled = False    'クラッチのCheckBoxの入力を許可しない
                    End If
                    '角度
                    If (ModeUser.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 2UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW6thOverAngle, NumericUpDownCCW6thOverAngle, True)
                    End If
                    If (ModeUser.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 4UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW6thUnderAngle, NumericUpDownCCW6thUnderAngle, True)
                    End If
                    '時間
                    If (ModeUser.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 8UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW6thOverTime, NumericUpDownCCW6thOverTime, True)
                    End If
                    If (ModeUser.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 16UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW6thUnderTime, NumericUpDownCCW6thUnderTime, True)
                    End If
                    '電流
                    If (ModeUser.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 32UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW6thOverCurrent, NumericUpDownCCW6thOverCurrent, True)
                    End If
                    If (ModeUser.GetUInteger(UserMode.G_strErrorConDitionType.str6thConditionType) And 64UL) <> 0UL Then
                        Phase_NOK_Condition_Enabled(CheckBoxCCW6thUnderCurrent, NumericUpDownCCW6thUnderCurrent, True)
                    End If

                End If

                If (ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_TIME)) Then

                    strConditionUnitNew = "[s]"
                    LabelCCW6thConditionUnit.Text = strConditionUnitNew

                    i = 1
                    ' Word 3 of Decimal.GetBits holds the scale in bits 16 to 23. For example, an
                    ' increment of 0.01 gives &H20000, which masks and shifts to 2, so two decimal
                    ' places are shown. Any other scale, such as 1 for 0.1, leaves one place.
                    hexvalue = (Decimal.GetBits(UserMode.G_dTimeIncrement)(3) And &HFF0000) >> 16

                    If (hexvalue = 2) Then
                        i = 2
                    End If
                    NumericUpDownCCW6thCondition.DecimalPlaces = i
                    ' The maximum is widened first so that assigning Value cannot fall outside the
                    ' range and throw; the real maximum is restored afterwards.
                    NumericUpDownCCW6thCondition.Maximum = 9999999           '桁数の再設定
                    NumericUpDownCCW6thCondition.Increment = UserMode.G_dTimeIncrement        'パラメータ情報INIから読込(2015.7.30 追加)
                    ' When the angle buffer holds a value (not -1), the stored angle is converted
                    ' to time using the step's speed and time maximum. Otherwise the stored time
                    ' is reused.
                    If (G_CCWTimeBuf.d6thTime <> -1) Then
                        dTimeValue = ConvertAngleToTime(UserMode.G_AngleCCW.ui6thAngle, Convert.ToUInt32(NumericUpDownCCW6thSpeed.Value), UserMode.G_TimeMax.d6thTime)
                    Else
                        dTimeValue = UserMode.G_TimeCCW.d6thTime
                    End If
                    ' The result is snapped to the increment before it is shown and saved, so the
                    ' box receives a value it can step from.
                    dTimeValue = CommonLib.ToRoundIncrement(dTimeValue, Convert.ToDouble(NumericUpDownCCW6thCondition.Increment))
                    NumericUpDownCCW6thCondition.Value = dTimeValue               '数値より時間へ変換
                    UserMode.G_TimeCCW.d6thTime = dTimeValue                     '時間を保存
                    ' If the total gear ratio text still equals the old ratio, the buffered time
                    ' is shown instead of the converted one. G_TimeCCW keeps the converted value.
                    If TextBoxTotalGearRation.Text.Equals(UserMode.G_dGearRationOld) AndAlso G_CCWTimeBuf.d6thTime <> -1 Then
                        NumericUpDownCCW6thCondition.Value = G_CCWTimeBuf.d6thTime
                    End If
                    ' When both gear ratios are zero the range collapses to zero; lowering Maximum
                    ' below Value pulls Value down to it.
                    If 0 = ModelList.G_dGearRationFile And 0 = UserMode.G_dGearRation Then
                        NumericUpDownCCW6thCondition.Maximum = 0
                    Else
                        NumericUpDownCCW6thCondition.Maximum = UserMode.G_TimeMax.d6thTime          '最大値を保持を復帰
                    End If

                Else

                    '"°"は日本語変換してもメッセージ表示にて文字化けしないために16進数で定義
                    bytevalue(0) = &HC2
                    bytevalue(1) = &HB0
                    strConditionUnitNew = "[" & System.Text.Encoding.UTF8.GetString(bytevalue) & "]"
                    ' Every selection other than time lands here, so current and clutch also get
                    ' the angle unit label and zero decimal places.
                    LabelCCW6thConditionUnit.Text = strConditionUnitNew

                    NumericUpDownCCW6thCondition.DecimalPlaces = 0

                    ' Only a move away from seconds needs conversion; when the previous label is
                    ' already the angle unit, the existing angle stays as it is.
                    If strConditionUnitBuf = "[s]" Then

                        NumericUpDownCCW6thCondition.Maximum = 9999999       '桁数の再設定
                        NumericUpDownCCW6thCondition.Increment = UserMode.G_uiAngleIncrement     'パラメータ情報INIから読込(2015.7.30 追加)
                        If (G_CCWAngleBuf.i6thAngle <> -1) Then
                            ' This is the reverse of the time branch: the stored time becomes an
                            ' angle through the speed and the angle maximum. A -1 buffer falls
                            ' back to the stored angle.
                            uiAngleValue = ConvertTimeToAngle(UserMode.G_TimeCCW.d6thTime, Convert.ToUInt32(NumericUpDownCCW6thSpeed.Value), UserMode.G_AngleMax.ui6thAngle)
                        Else
                            uiAngleValue = UserMode.G_AngleCCW.ui6thAngle
                        End If
                        ' dTimeValue is reused here to hold the angle rounded to the angle
                        ' increment.
                        dTimeValue = CommonLib.ToRoundIncrement(uiAngleValue, Convert.ToDouble(NumericUpDownCCW6thCondition.Increment))
                        NumericUpDownCCW6thCondition.Value = dTimeValue               '時間より数値へ変換
                        ' The rounded value is a whole multiple of the integer angle increment, so
                        ' CUInt stores it without a fractional part.
                        UserMode.G_AngleCCW.ui6thAngle = CUInt(dTimeValue)           '回転角度を保存
                        ' As in the time branch, an unchanged gear ratio brings back the buffered
                        ' angle for display only.
                        If TextBoxTotalGearRation.Text.Equals(UserMode.G_dGearRationOld) AndAlso G_CCWAngleBuf.i6thAngle <> -1 Then
                            NumericUpDownCCW6thCondition.Value = G_CCWAngleBuf.i6thAngle
                        End If
                        ' Unlike the time branch, the angle maximum is restored without the zero
                        ' gear-ratio check.
                        NumericUpDownCCW6thCondition.Maximum = UserMode.G_AngleMax.ui6thAngle            '最大値を保持を復帰

                    End If

                End If

                ' Current mode needs no unit conversion. It sets up the second box's decimals,
                ' increment and range, then reloads the stored current.
                If (ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT)) Then

                    Dim j As Integer
                    j = 1
                    ' This uses the same scale-byte rule as the time branch, so an increment of
                    ' 0.01 gives two decimal places and others give one.
                    hexvalue = (Decimal.GetBits(UserMode.G_dCurrentIncrement)(3) And &HFF0000) >> 16

                    If (hexvalue = 2) Then
                        j = 2
                    End If
                    NumericUpDownCCW6thCondition2.DecimalPlaces = j
                    NumericUpDownCCW6thCondition2.Maximum = 9999999          '桁数の再設定
                    NumericUpDownCCW6thCondition2.Increment = UserMode.G_dCurrentIncrement        'パラメータ情報INIから読込(2015.7.30 追加)

                    ' The value saved when current mode was last left, or the stored setting, is
                    ' shown again as it was.
                    dTimeValue = UserMode.G_CurrentCCW.d6thCurrent
                    NumericUpDownCCW6thCondition2.Value = dTimeValue
                    ' Both gear ratios at zero force the current range to zero as well, which
                    ' clamps the value shown.
                    If 0 = ModelList.G_dGearRationFile And 0 = UserMode.G_dGearRation Then
                        NumericUpDownCCW6thCondition2.Maximum = 0
                    Else
                        NumericUpDownCCW6thCondition2.Maximum = UserMode.G_CurrentMax.d6thCurrent          '最大値を保持を復帰
                    End If

                End If

            Catch ex As Exception
                ' Any failure during conversion or value assignment shows one message and logs the
                ' method name and exception text. Controls already changed before the failure keep
                ' their new state.
                MessageBox.Show(My.Resources.Resources.MSG_ERR_CONVERT_CONDITION, My.Resources.Resources.MSG_TITLE, MessageBoxButtons.OK)
                cmnLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            End Try

        End If

        ' These two calls run whether the change was skipped, completed or failed, so the
        ' last-phase state and the CCW frame always reflect the controls as they now stand.
        CheckBoxCCWLastPhase()                  '最終フェーズチェック
        ViewPaintCCW()                          'CCW(逆マイナス回転)用フレームの描画

    End Sub

#End Region

End Class
