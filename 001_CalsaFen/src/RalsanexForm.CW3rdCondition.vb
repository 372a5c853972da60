' Reconfigures the CW third-stage condition inputs each time the condition combo box selection
' changes. It first compares the unit label and enabled states with the new selection and skips
' reconfiguring when they already match. Otherwise it saves the outgoing value into G_CWAngleBuf,
' G_CWTimeBuf or UserMode.G_CurrentCW, and sets which of the two numeric inputs and which
' NOK-condition controls are active. It then reloads the unit, decimals, increment, value and
' maximum from UserMode globals. Every path ends with CheckBoxCWLastPhase and ViewPaintCW. Option
' Compare Text makes the = and <> string tests here case-insensitive, but the .Equals calls are
' not affected by it.
Option Compare Text

Imports System.Text
Imports System.Reflection

Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

    '==========================================
    '画面の項目のステータス
    '==========================================

#Region "テストモード"
    '***********************************************************************************
    '' <summary>CW側3段目の締結状態選択が変更されたとき</summary>
    '***********************************************************************************
    Private Sub ComboBoxCW3rdCondition_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboBoxCW3rdCondition.SelectedValueChanged
        ' test supplies GetUInteger, which turns the stored condition-type string into the bit
        ' mask read in every mode branch below; objCom is used only to log a caught exception.
        Dim test As New UserMode
        Dim objCom As New CommonLib

        Dim uiAngle As UInteger = 0
        ' dTime carries whichever value is being written back: a rounded time, a rounded angle
        ' before CUInt, or a current.
        Dim dTime As Double = 0
        Dim bPaint As Boolean = False
        Dim bHalf As UInteger = 0
        Dim bInHalf As UInteger = 0
        Dim timeUnit As String = String.Empty
        Dim str2_5Unit As String = String.Empty
        Dim strLabelCW3rdConditionUnit As String = String.Empty

        Dim arrUnit2_5(1) As Byte

        'UIでは[°]表示だが文字列取得は2バイト文字が帰ってくるのでbackSlash付の単位文字列を取得する
        arrUnit2_5(0) = &HC2
        arrUnit2_5(1) = &HB0
        ' str2_5Unit is built exactly as the Else branch further down builds the label text, so
        ' comparing against it tells whether the label currently shows the angle unit.
        str2_5Unit = "[" & Encoding.UTF8.GetString(arrUnit2_5) & "]"

        ' The label text is captured before anything changes, so strLabelCW3rdConditionUnit keeps
        ' the previous selection's unit for every test below, even after the label is rewritten.
        strLabelCW3rdConditionUnit = LabelCW3rdConditionUnit.Text
        ' The four skip tests detect a form already laid out for the new selection, e.g. Clutch
        ' chosen while the label shows the angle unit and the clutch box is already disabled;
        ' jumping to NO_REPAINT leaves bPaint False, so reconfiguration is skipped but the final
        ' last-phase check and repaint still run.
        If ((strLabelCW3rdConditionUnit = str2_5Unit) And (ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_CLUTCH))) Then
            If CheckBoxCW3rdClutch.Enabled = False Then
                GoTo NO_REPAINT
            End If
        End If

        ' Angle counts as already set up only when the primary input is enabled and Condition2
        ' disabled, which is what the Angle branch below sets.
        If ((strLabelCW3rdConditionUnit = str2_5Unit) And (ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_ANGLE))) Then
            If ((NumericUpDownCW3rdCondition2.Enabled = False) And (NumericUpDownCW3rdCondition.Enabled = True)) Then
                GoTo NO_REPAINT
            End If
        End If

        ' Time counts as set up when the label already reads seconds and Condition2 is off.
        If ((strLabelCW3rdConditionUnit = "[s]") And (ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_TIME))) Then
            If NumericUpDownCW3rdCondition2.Enabled = False Then
                GoTo NO_REPAINT
            End If
        End If

        ' For either current mode an enabled Condition2 alone means the layout is in place; the
        ' label is not checked.
        If ((NumericUpDownCW3rdCondition2.Enabled = True) And (ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_OVER_CURRENT))) Then
            GoTo NO_REPAINT
        End If

        If ((NumericUpDownCW3rdCondition2.Enabled = True) And (ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT))) Then
            GoTo NO_REPAINT
        End If

        ' Reached only when none of the skip tests matched.
        bPaint = True

NO_REPAINT:

        If True = bPaint Then
            Try
                'AngleコンボからAngle以外への変更
                If ((Not ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_ANGLE)) And (strLabelCW3rdConditionUnit = str2_5Unit)) Then
                    If True = G_bCW3rdSpeedChange Then
                        G_CWAngleBuf.i3rdAngle = -1
                        G_bCW3rdSpeedChange = False
                    Else
                        If strLabelCW3rdConditionUnit <> "[-]" Then
                            G_CWAngleBuf.i3rdAngle = Convert.ToInt32(NumericUpDownCW3rdCondition.Value)
                        End If
                    End If
                End If
                ' The time buffer follows the same rule, with -1 meaning nothing buffered; a later
                ' switch into Time tests it to decide whether to rebuild the time from the angle.
                If ((Not ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_TIME)) And (strLabelCW3rdConditionUnit = "[s]")) Then
                    '秒の場合
                    If True = G_bCW3rdSpeedChange Then
                        G_CWTimeBuf.d3rdTime = -1
                        G_bCW3rdSpeedChange = False
                    Else
                        If strLabelCW3rdConditionUnit <> "[-]" Then
                            G_CWTimeBuf.d3rdTime = Convert.ToDouble(NumericUpDownCW3rdCondition.Value)
                        End If
                    End If

                End If
                ' Condition2 is enabled only while a current mode is active, so this saves its
                ' value when moving away from Over/Under Current, before the branches below change
                ' its enabled state.
                If ((Not ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_OVER_CURRENT)) And (Not ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT)) And (NumericUpDownCW3rdCondition2.Enabled = True)) Then
                    UserMode.G_CurrentCW.d3rdCurrent = Convert.ToDouble(NumericUpDownCW3rdCondition2.Value)
                End If
                ' Each mode branch reads the condition-type string as a bit mask: &H1 clutch,
                ' &H2/&H4 over/under angle, &H8/&H10 over/under time, &H20/&H40 over/under
                ' current. Only controls whose bit is set are touched; the pair matching the
                ' selected kind gets False and every other flagged pair True, e.g. Time passes
                ' False for the two time checks.
                If ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_TIME) Then
                    '  Time選択
                    NumericUpDownCW3rdCondition.Enabled = True
                    NumericUpDownCW3rdCondition2.Enabled = False
                    ' GetUInteger is called afresh for each bit; a nonzero And result converts to
                    ' True.
                    If (test.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And &H1) Then
                        CheckBoxCW3rdClutch.Enabled = True
                    End If
                    If (test.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And &H2) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW3rdOverAngle, NumericUpDownCW3rdOverAngle, True)
                    End If
                    If (test.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And &H4) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW3rdUnderAngle, NumericUpDownCW3rdUnderAngle, True)
                    End If
                    If (test.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And &H8) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW3rdOverTime, NumericUpDownCW3rdOverTime, False)
                    End If
                    If (test.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And &H10) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW3rdUnderTime, NumericUpDownCW3rdUnderTime, False)
                    End If
                    If (test.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And &H20) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW3rdOverCurrent, NumericUpDownCW3rdOverCurrent, True)
                    End If
                    If (test.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And &H40) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW3rdUnderCurrent, NumericUpDownCW3rdUnderCurrent, True)
                    End If
                End If

                ' Angle mirrors Time but passes False for the angle pair and True for the time
                ' pair.
                If ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_ANGLE) Then
                    'Angle選択
                    NumericUpDownCW3rdCondition.Enabled = True
                    NumericUpDownCW3rdCondition2.Enabled = False
                    If (test.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And &H1) Then
                        CheckBoxCW3rdClutch.Enabled = True
                    End If
                    If (test.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And &H2) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW3rdOverAngle, NumericUpDownCW3rdOverAngle, False)
                    End If
                    If (test.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And &H4) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW3rdUnderAngle, NumericUpDownCW3rdUnderAngle, False)
                    End If
                    If (test.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And &H8) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW3rdOverTime, NumericUpDownCW3rdOverTime, True)
                    End If
                    If (test.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And &H10) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW3rdUnderTime, NumericUpDownCW3rdUnderTime, True)
                    End If
                    If (test.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And &H20) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW3rdOverCurrent, NumericUpDownCW3rdOverCurrent, True)
                    End If
                    If (test.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And &H40) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW3rdUnderCurrent, NumericUpDownCW3rdUnderCurrent, True)
                    End If
                End If

                ' Either current mode swaps the inputs, and False goes to the two current checks
                ' while the other flagged pairs get True.
                If ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                    ' OverCurrent　OR   UnderCurrent　選択
                    ' →締結状態左の単位なし、右↑↓ボタン無効
                    NumericUpDownCW3rdCondition.Enabled = False
                    NumericUpDownCW3rdCondition2.Enabled = True
                    If (test.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And &H1) Then
                        CheckBoxCW3rdClutch.Enabled = True
                    End If
                    If (test.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And &H2) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW3rdOverAngle, NumericUpDownCW3rdOverAngle, True)
                    End If
                    If (test.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And &H4) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW3rdUnderAngle, NumericUpDownCW3rdUnderAngle, True)
                    End If
                    If (test.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And &H8) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW3rdOverTime, NumericUpDownCW3rdOverTime, True)
                    End If
                    If (test.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And &H10) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW3rdUnderTime, NumericUpDownCW3rdUnderTime, True)
                    End If
                    If (test.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And &H20) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW3rdOverCurrent, NumericUpDownCW3rdOverCurrent, False)
                    End If
                    If (test.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And &H40) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW3rdUnderCurrent, NumericUpDownCW3rdUnderCurrent, False)
                    End If
                End If

                ' Clutch disables both numeric inputs and, when bit &H1 is set, the clutch
                ' checkbox itself; every other flagged NOK pair gets True.
                If ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_CLUTCH) Then
                    'Clutch選択
                    '→締結状態右側はチェックボックスのみ有効(当画面上では触れない）
                    NumericUpDownCW3rdCondition.Enabled = False
                    NumericUpDownCW3rdCondition2.Enabled = False
                    If (test.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And &H1) Then
                        CheckBoxCW3rdClutch.Enabled = False
                    End If
                    If (test.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And &H2) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW3rdOverAngle, NumericUpDownCW3rdOverAngle, True)
                    End If
                    If (test.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And &H4) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW3rdUnderAngle, NumericUpDownCW3rdUnderAngle, True)
                    End If
                    If (test.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And &H8) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW3rdOverTime, NumericUpDownCW3rdOverTime, True)
                    End If
                    If (test.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And &H10) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW3rdUnderTime, NumericUpDownCW3rdUnderTime, True)
                    End If
                    If (test.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And &H20) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW3rdOverCurrent, NumericUpDownCW3rdOverCurrent, True)
                    End If
                    If (test.GetUInteger(UserMode.G_strErrorConDitionType.str3rdConditionType) And &H40) Then
                        Phase_NOK_Condition_Enabled(CheckBoxCW3rdUnderCurrent, NumericUpDownCW3rdUnderCurrent, True)
                    End If
                End If

                ' Unit and range setup splits only into Time versus the rest; Angle, Clutch and
                ' both current modes all take the Else branch.
                If ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_TIME) Then
                    '締結状態がTimeである場合、単位が秒(s)に変わり、右↑↓ボタン有効
                    timeUnit = "[s]"
                    LabelCW3rdConditionUnit.Text = timeUnit

                    Dim iDecimalPlaces As Integer = 1
                    ' Element 3 of Decimal.GetBits holds the scale in bits 16-23, the digits after
                    ' the point as stored: 0.01D gives 2 so two places are shown, while 0.1D, 1D
                    ' or 0.001D all keep the default of one place.
                    Dim iDecimalPoint As Integer = (Decimal.GetBits(UserMode.G_dTimeIncrement)(3) And &HFF0000) >> 16
                    If (2 = iDecimalPoint) Then
                        'G_dTimeIncrement の decimal点が2桁
                        iDecimalPlaces = 2
                    End If
                    NumericUpDownCW3rdCondition.DecimalPlaces = iDecimalPlaces

                    ' Maximum is raised first because assigning a Value above Maximum throws; the
                    ' real limit is set after the value is written, which clamps it if needed.
                    NumericUpDownCW3rdCondition.Maximum = 9999999
                    NumericUpDownCW3rdCondition.Increment = UserMode.G_dTimeIncrement
                    '2013.05.08 移行データにTime単位実数型秒(小数点第2位)がある時は、そのデータを表示する
                    If (False = (-1 = G_CWTimeBuf.d3rdTime)) Then
                        'この条件に入る時、製品のデータは秒(小数点第2位)である
                        dTime = ConvertAngleToTime(UserMode.G_AngleCW.ui3rdAngle, Convert.ToUInt32(NumericUpDownCW3rdSpeed.Value), UserMode.G_TimeMax.d3rdTime)
                    Else
                        '通常処理
                        dTime = UserMode.G_TimeCW.d3rdTime
                    End If
                    ' dTime came from ConvertAngleToTime (stored angle, current speed input, time
                    ' maximum) when G_CWTimeBuf.d3rdTime holds a buffered time, or from G_TimeCW
                    ' otherwise; it is snapped to the control's Increment and written back to
                    ' G_TimeCW so state and display agree.
                    dTime = CommonLib.ToRoundIncrement(dTime, Convert.ToDouble(NumericUpDownCW3rdCondition.Increment))
                    NumericUpDownCW3rdCondition.Value = dTime
                    UserMode.G_TimeCW.d3rdTime = dTime

                    'Total Gear Ratio が0から0以外に変わる時、NumericUpDownCW3rdConditionの描画データを処理前のCW値から処理し、NumericUpDownCW3rdCondition値を更新する。
                    If ((TextBoxTotalGearRation.Text.Equals(UserMode.G_dGearRationOld) = True) AndAlso (-1 <> G_CWTimeBuf.d3rdTime)) Then
                        ' Only the displayed value is replaced here; UserMode.G_TimeCW.d3rdTime
                        ' keeps the rounded value just stored.
                        NumericUpDownCW3rdCondition.Value = G_CWTimeBuf.d3rdTime
                    End If

                    'TotalGearRation　変更後エラーチェック ----------------------------------------
                    If ((0 = ModelList.G_dGearRationFile) And (0 = UserMode.G_dGearRation)) Then
                        'ギア比をまだ取得していない時TimeのMax値が不定である、該当するエラーチェックをしない
                        NumericUpDownCW3rdCondition.Maximum = 0
                        ' A Maximum of 0 clamps any higher displayed value down to it; the jump
                        ' then leaves the Try straight for the last-phase check and repaint.
                        GoTo NUM_UPDOWN_AFTER_GOTO
                    Else
                        'Timeの欄にエラーが存在する場合のチェック
                        NumericUpDownCW3rdCondition.Maximum = UserMode.G_TimeMax.d3rdTime
                    End If
                Else
                    ' AngleまたはClutchのとき　単位　°　単位に変わる
                    Dim arrUnit(1) As Byte

                    'UIでは[°]表示だが文字列取得は2バイト文字が帰ってくるのでbackSlash付の単位文字列を取得する
                    arrUnit(0) = &HC2
                    arrUnit(1) = &HB0
                    ' This is the same string as str2_5Unit, so the next change event's skip tests
                    ' recognise the label.
                    timeUnit = "[" & Encoding.UTF8.GetString(arrUnit) & "]"

                    LabelCW3rdConditionUnit.Text = timeUnit
                    ' Angles are stored as UInteger, so no decimals are shown; in the current
                    ' modes this only affects the disabled primary input.
                    NumericUpDownCW3rdCondition.DecimalPlaces = 0

                    ' Increment, value and maximum are reloaded only when coming from Time;
                    ' switching among Angle, Clutch and the current modes keeps the primary
                    ' input's existing settings.
                    If (strLabelCW3rdConditionUnit = "[s]") Then
                        '秒からAngleへの変更の時
                        NumericUpDownCW3rdCondition.Maximum = 9999999
                        NumericUpDownCW3rdCondition.Increment = UserMode.G_uiAngleIncrement
                        If (-1 <> G_CWAngleBuf.i3rdAngle) Then
                            'この条件に入る時、モデルは秒(小数点第2位)であり、画面のギア比は変わっているため値を再計算する
                            uiAngle = ConvertTimeToAngle(UserMode.G_TimeCW.d3rdTime, Convert.ToUInt32(NumericUpDownCW3rdSpeed.Value), UserMode.G_AngleMax.ui3rdAngle)
                        Else
                            '通常処理
                            uiAngle = UserMode.G_AngleCW.ui3rdAngle
                        End If
                        ' uiAngle comes from ConvertTimeToAngle when an angle was buffered on
                        ' leaving Angle, else from G_AngleCW; it is rounded to the angle increment
                        ' and stored back with CUInt, which throws for a negative result and so
                        ' would land in the Catch.
                        dTime = CommonLib.ToRoundIncrement(uiAngle, Convert.ToDouble(NumericUpDownCW3rdCondition.Increment))
                        NumericUpDownCW3rdCondition.Value = dTime
                        UserMode.G_AngleCW.ui3rdAngle = CUInt(dTime)

                        'Total Gear Ratio が0から0以外に変わる時、NumericUpDownCW3rdConditionの描画データを処理前のCW値から処理し、NumericUpDownCW3rdCondition値を更新する。
                        If ((TextBoxTotalGearRation.Text.Equals(UserMode.G_dGearRationOld) = True) AndAlso (-1 <> G_CWAngleBuf.i3rdAngle)) Then
                            ' As in the Time path, only the display takes the buffered angle;
                            ' G_AngleCW keeps the rounded value.
                            NumericUpDownCW3rdCondition.Value = G_CWAngleBuf.i3rdAngle
                        End If

                        'TotalGearRation　変更後エラーチェック -------------------------------------
                        'Timeの欄にエラーが存在する場合のチェック
                        NumericUpDownCW3rdCondition.Maximum = UserMode.G_AngleMax.ui3rdAngle
                    End If

                    If ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                        ' Over Current選択　OR Under Current選択
                        ' →単位なし　-点表示a.b

                        Dim iDecimalPlaces As Integer = 1
                        ' Same scale read as for time: an increment stored with two decimal digits
                        ' shows two places, any other scale shows one.
                        Dim iDecimalPoint As Integer = (Decimal.GetBits(UserMode.G_dCurrentIncrement)(3) And &HFF0000) >> 16
                        If (2 = iDecimalPoint) Then
                            'G_dCurrentIncrement の decimal点が2桁
                            iDecimalPlaces = 2
                        End If
                        ' Condition2 shows the decimals computed from G_dCurrentIncrement above.
                        NumericUpDownCW3rdCondition2.DecimalPlaces = iDecimalPlaces
                        ' Raised before Value is assigned so the stored current cannot hit a stale
                        ' limit; unlike time and angle, the current is not rounded to the
                        ' increment.
                        NumericUpDownCW3rdCondition2.Maximum = 9999999
                        NumericUpDownCW3rdCondition2.Increment = UserMode.G_dCurrentIncrement
                        dTime = UserMode.G_CurrentCW.d3rdCurrent
                        NumericUpDownCW3rdCondition2.Value = dTime

                        'TotalGearRation　変更後エラーチェック -------------------------------------
                        If ((0 = ModelList.G_dGearRationFile) And (0 = UserMode.G_dGearRation)) Then
                            'ギア比をまだ取得していない時TimeのMax値が不定である、該当するエラーチェックをしない
                            NumericUpDownCW3rdCondition2.Maximum = 0
                        Else
                            'Timeの欄にエラーが存在する場合のチェック
                            NumericUpDownCW3rdCondition2.Maximum = UserMode.G_CurrentMax.d3rdCurrent
                        End If
                    End If
                End If

            Catch ex As Exception
                ' Any exception in the reconfiguration, such as an out-of-range Value or a failed
                ' conversion, is reported and logged; controls keep whatever was already set
                ' before the failure, and execution continues to the final checks.
                MessageBox.Show(My.Resources.MSG_ERR_CONVERT_CONDITION, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                'LOGファイルへ
                objCom.OutputLog(MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            End Try
        End If

' Every path reaches here: skipped reconfiguration, normal completion, the zero-gear-ratio jump,
' and a caught error.
NUM_UPDOWN_AFTER_GOTO:
        'LastPhaseのチェック(GroupBoxCW内のチェックボックスLastPhaseの場合のみ)
        CheckBoxCWLastPhase()

        '締結状態描画
        ViewPaintCW()

    End Sub

#End Region

End Class
