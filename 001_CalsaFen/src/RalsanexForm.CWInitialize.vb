Option Compare Text

Imports System.Reflection.Assembly
Imports System.Runtime.CompilerServices
Imports CalsaFen.CommonConst
Imports CalsaFen.CommonLib
Imports CalsaFen.UserMode

Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

#Region "CWの初期化"
    ''' <summary>
    ''' Fills the clockwise tab for all seven steps from the stored defaults, writes the working and
    ''' "Before" globals to match, and resets the comparison buffers last. Errors are caught here
    ''' and not passed on to the caller.
    ''' </summary>
    Private Sub CWInitialize()
        ' One UserMode instance serves every read and decode in this routine. GetUInteger fetches
        ' the packed settings and condition types, and the *_Update, GetSpeedDisp2, GetTimeValue
        ' and GetAngleValue calls turn those stored values into control states.
        Dim modeData As New UserMode
        ' Holds the fourteen-character binary text of the setting being decoded. Each of the six
        ' packed sections overwrites it before reading its pairs, so no section depends on the
        ' string another section left behind.
        Dim dummy As String = String.Empty
        ' Holds several kinds of value in turn: a raw packed setting, a single two-digit pair, a
        ' converted speed, a stored angle default and finally an error type. Results of
        ' Convert.ToInt32 and of the speed, time and angle routines are converted implicitly when
        ' stored here.
        Dim getpara As UInteger = 0
        ' Holds, in turn, the increment-rounded speed, then the gear-ratio speed base, and later a
        ' step's time in the angle/time blocks.
        Dim displayval As Double = 0
        ' Used only for the start entry and the entry written in the Catch. A successful fill
        ' writes no closing log entry.
        Dim objComLib As New CommonLib

        ' This call sits before the Try, so the start entry is written even when the first read
        ' fails.
        objComLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, "Start", String.Empty)

        ' Every section below shares this one Try. The first exception skips all later sections,
        ' so earlier steps already show the new defaults while later controls and globals keep
        ' what they held before the call.
        Try

#Region "CW"
            'パラメータの取得（CW)
            '０．回転方向
            getpara = modeData.GetUInteger(G_strInitPhaseDirectionCW)
            ' Each setting packs two bits per step into one number. Padding the binary string to
            ' 14 digits puts each step at a fixed offset: the 7th step is the leftmost pair and
            ' the 1st step is the rightmost. The offsets only hold while the stored value is below
            ' 16384. A larger value makes a longer string, PadLeft leaves it unchanged, and every
            ' pair read below would shift.
            dummy = Convert.ToString(getpara, 2)
            ' PadLeft takes a Char, and the one-character string "0" is converted to that Char. A
            ' stored 0 gives Convert.ToString "0", which pads to fourteen zeros, so every step
            ' receives 0.
            dummy = dummy.PadLeft(14, "0")

            ' Each two-character pair is parsed as a decimal number, not as binary, so the update
            ' routines receive 0, 1, 10 or 11. Example: a stored 6 gives "00000000000110", so the
            ' 1st step receives 10 and the 2nd step receives 1.
            getpara = Convert.ToInt32(dummy.Substring(0, 2), 10)
            ' Direction is the only packed section decoded from the 7th step down to the 1st. It
            ' is also the only one whose calls receive the step's G_PhaseCWBefore field and True.
            ' Example: a stored 8192 is "10000000000000", so the 7th step receives 10 and every
            ' other step 0. A stored 4096 pads to "01000000000000", so the 7th step receives 1.
            modeData.PhaseDirectionSetting_Update(getpara, ComboBoxCW7thDirection, G_PhaseCWBefore.ui7thPhase, True)
            ' Offset 2 holds the 6th step's pair. Each step's offset is (7 − step) × 2, which puts
            ' the 7th step at 0 and the 1st step at 12.
            getpara = Convert.ToInt32(dummy.Substring(2, 2), 10)
            modeData.PhaseDirectionSetting_Update(getpara, ComboBoxCW6thDirection, G_PhaseCWBefore.ui6thPhase, True)
            getpara = Convert.ToInt32(dummy.Substring(4, 2), 10)
            modeData.PhaseDirectionSetting_Update(getpara, ComboBoxCW5thDirection, G_PhaseCWBefore.ui5thPhase, True)
            getpara = Convert.ToInt32(dummy.Substring(6, 2), 10)
            modeData.PhaseDirectionSetting_Update(getpara, ComboBoxCW4thDirection, G_PhaseCWBefore.ui4thPhase, True)
            getpara = Convert.ToInt32(dummy.Substring(8, 2), 10)
            modeData.PhaseDirectionSetting_Update(getpara, ComboBoxCW3rdDirection, G_PhaseCWBefore.ui3rdPhase, True)
            getpara = Convert.ToInt32(dummy.Substring(10, 2), 10)
            modeData.PhaseDirectionSetting_Update(getpara, ComboBoxCW2ndDirection, G_PhaseCWBefore.ui2ndPhase, True)
            getpara = Convert.ToInt32(dummy.Substring(12, 2), 10)
            ' Example: a stored 3 is "11", padded to twelve zeros followed by "11", so only the
            ' 1st step receives 11 and the six other combos receive 0.
            modeData.PhaseDirectionSetting_Update(getpara, ComboBoxCW1stDirection, G_PhaseCWBefore.ui1stPhase, True)

            '１．ラストステップ設定
            getpara = modeData.GetUInteger(G_strInitLastPhaseStatusCW)
            ' Same layout as the direction value: two binary digits per step, the rightmost pair
            ' for the 1st step, each parsed as decimal 0, 1, 10 or 11.
            dummy = Convert.ToString(getpara, 2)
            ' As in the direction section, a stored 0 here decodes to 0 for all seven checkboxes.
            dummy = dummy.PadLeft(14, "0")

            ' Example: a stored 12 is "1100", padded to "00000000001100". The 1st step reads "00"
            ' and gets 0, and the 2nd step reads "11" and gets 11.
            getpara = Convert.ToInt32(dummy.Substring(12, 2), 10)
            ' Unlike the direction calls, these receive only the pair value and the checkbox, with
            ' no Before field and no flag.
            modeData.LastPhaseSetting_Update(getpara, CheckBoxCW1stLastPhase)
            getpara = Convert.ToInt32(dummy.Substring(10, 2), 10)
            modeData.LastPhaseSetting_Update(getpara, CheckBoxCW2ndLastPhase)
            getpara = Convert.ToInt32(dummy.Substring(8, 2), 10)
            modeData.LastPhaseSetting_Update(getpara, CheckBoxCW3rdLastPhase)
            getpara = Convert.ToInt32(dummy.Substring(6, 2), 10)
            modeData.LastPhaseSetting_Update(getpara, CheckBoxCW4thLastPhase)
            getpara = Convert.ToInt32(dummy.Substring(4, 2), 10)
            modeData.LastPhaseSetting_Update(getpara, CheckBoxCW5thLastPhase)
            getpara = Convert.ToInt32(dummy.Substring(2, 2), 10)
            modeData.LastPhaseSetting_Update(getpara, CheckBoxCW6thLastPhase)
            getpara = Convert.ToInt32(dummy.Substring(0, 2), 10)
            modeData.LastPhaseSetting_Update(getpara, CheckBoxCW7thLastPhase)

            '２．OK判定
            getpara = modeData.GetUInteger(G_strInitWorkOKStatusCW)
            ' Same 14-digit, two-per-step layout, decoded from the 1st step up to the 7th.
            dummy = Convert.ToString(getpara, 2)
            ' A binary string of odd length still splits into aligned pairs, because any value up
            ' to 16383 pads out to exactly fourteen characters.
            dummy = dummy.PadLeft(14, "0")

            ' Example: a stored 5 is "101", padded to "00000000000101". Offset 12 gives "01" and
            ' offset 10 also gives "01", so the 1st and 2nd steps both receive 1 from a single
            ' odd-length string.
            getpara = Convert.ToInt32(dummy.Substring(12, 2), 10)
            ' The judgement checkboxes get the same 0, 1, 10 or 11 values as the other sections.
            ' How each value maps to a checked state is decided inside WorkOKSetting_Update, not
            ' here.
            modeData.WorkOKSetting_Update(getpara, CheckBoxCW1stJudgement)
            getpara = Convert.ToInt32(dummy.Substring(10, 2), 10)
            modeData.WorkOKSetting_Update(getpara, CheckBoxCW2ndJudgement)
            getpara = Convert.ToInt32(dummy.Substring(8, 2), 10)
            modeData.WorkOKSetting_Update(getpara, CheckBoxCW3rdJudgement)
            getpara = Convert.ToInt32(dummy.Substring(6, 2), 10)
            modeData.WorkOKSetting_Update(getpara, CheckBoxCW4thJudgement)
            getpara = Convert.ToInt32(dummy.Substring(4, 2), 10)
            modeData.WorkOKSetting_Update(getpara, CheckBoxCW5thJudgement)
            getpara = Convert.ToInt32(dummy.Substring(2, 2), 10)
            modeData.WorkOKSetting_Update(getpara, CheckBoxCW6thJudgement)
            getpara = Convert.ToInt32(dummy.Substring(0, 2), 10)
            modeData.WorkOKSetting_Update(getpara, CheckBoxCW7thJudgement)

            '３．ブレーキ強度
            getpara = modeData.GetUInteger(G_strInitBrakeCW)
            ' Same 14-digit, two-per-step layout as the sections above.
            dummy = Convert.ToString(getpara, 2)
            dummy = dummy.PadLeft(14, "0")


            ' Example: a stored 10 is "1010", padded to "00000000001010". The 1st step reads "10"
            ' and the 2nd step reads "10", so both brake combos receive 10.
            getpara = Convert.ToInt32(dummy.Substring(12, 2), 10)
            modeData.BrakeSetting_Update(getpara, ComboBoxCW1stPhaseBrake)
            getpara = Convert.ToInt32(dummy.Substring(10, 2), 10)
            modeData.BrakeSetting_Update(getpara, ComboBoxCW2ndPhaseBrake)
            getpara = Convert.ToInt32(dummy.Substring(8, 2), 10)
            modeData.BrakeSetting_Update(getpara, ComboBoxCW3rdPhaseBrake)
            getpara = Convert.ToInt32(dummy.Substring(6, 2), 10)
            modeData.BrakeSetting_Update(getpara, ComboBoxCW4thPhaseBrake)
            getpara = Convert.ToInt32(dummy.Substring(4, 2), 10)
            modeData.BrakeSetting_Update(getpara, ComboBoxCW5thPhaseBrake)
            getpara = Convert.ToInt32(dummy.Substring(2, 2), 10)
            modeData.BrakeSetting_Update(getpara, ComboBoxCW6thPhaseBrake)
            getpara = Convert.ToInt32(dummy.Substring(0, 2), 10)
            ' The 7th step reads the leftmost pair. Any stored value below 4096 has at most twelve
            ' binary digits, so its padded string begins "00" and this step receives 0.
            modeData.BrakeSetting_Update(getpara, ComboBoxCW7thPhaseBrake)

            '４．OK時インジケートランプ
            getpara = modeData.GetUInteger(G_strInitOKIndicateCW)
            ' Same 14-digit, two-per-step layout as the sections above.
            dummy = Convert.ToString(getpara, 2)
            dummy = dummy.PadLeft(14, "0")

            ' Example: a stored 9 is "1001", padded to "00000000001001". The 1st step reads "01"
            ' and receives 1, while the 2nd step reads "10" and receives 10.
            getpara = Convert.ToInt32(dummy.Substring(12, 2), 10)
            modeData.OKIndicateSetting_Update(getpara, ComboBoxCW1stOKIndicate)
            getpara = Convert.ToInt32(dummy.Substring(10, 2), 10)
            modeData.OKIndicateSetting_Update(getpara, ComboBoxCW2ndOKIndicate)
            getpara = Convert.ToInt32(dummy.Substring(8, 2), 10)
            modeData.OKIndicateSetting_Update(getpara, ComboBoxCW3rdOKIndicate)
            getpara = Convert.ToInt32(dummy.Substring(6, 2), 10)
            modeData.OKIndicateSetting_Update(getpara, ComboBoxCW4thOKIndicate)
            getpara = Convert.ToInt32(dummy.Substring(4, 2), 10)
            modeData.OKIndicateSetting_Update(getpara, ComboBoxCW5thOKIndicate)
            getpara = Convert.ToInt32(dummy.Substring(2, 2), 10)
            modeData.OKIndicateSetting_Update(getpara, ComboBoxCW6thOKIndicate)
            getpara = Convert.ToInt32(dummy.Substring(0, 2), 10)
            modeData.OKIndicateSetting_Update(getpara, ComboBoxCW7thOKIndicate)

            '５．待ち受け条件
            getpara = modeData.GetUInteger(G_strInitWaitConditionCW)
            ' Same 14-digit, two-per-step layout as the sections above.
            dummy = Convert.ToString(getpara, 2)
            dummy = dummy.PadLeft(14, "0")

            ' Example: a stored 48 is "110000", padded to "00000000110000". The 3rd step, at
            ' offset 8, receives 11, and the 1st and 2nd steps receive 0.
            getpara = Convert.ToInt32(dummy.Substring(12, 2), 10)
            modeData.WaitConditionSetting_Update(getpara, ComboBoxCW1stWaitCondition)
            getpara = Convert.ToInt32(dummy.Substring(10, 2), 10)
            modeData.WaitConditionSetting_Update(getpara, ComboBoxCW2ndWaitCondition)
            getpara = Convert.ToInt32(dummy.Substring(8, 2), 10)
            modeData.WaitConditionSetting_Update(getpara, ComboBoxCW3rdWaitCondition)
            getpara = Convert.ToInt32(dummy.Substring(6, 2), 10)
            modeData.WaitConditionSetting_Update(getpara, ComboBoxCW4thWaitCondition)
            getpara = Convert.ToInt32(dummy.Substring(4, 2), 10)
            modeData.WaitConditionSetting_Update(getpara, ComboBoxCW5thWaitCondition)
            getpara = Convert.ToInt32(dummy.Substring(2, 2), 10)
            modeData.WaitConditionSetting_Update(getpara, ComboBoxCW6thWaitCondition)
            getpara = Convert.ToInt32(dummy.Substring(0, 2), 10)
            ' This is the last packed decode. From here getpara is reloaded from base defaults and
            ' stored type values, and dummy is not read again.
            modeData.WaitConditionSetting_Update(getpara, ComboBoxCW7thWaitCondition)

            '６．スピード
            getpara = G_InitSpeedCWBase.ui1stSpeed
            ' The default speed goes through GetSpeedDisp2 with this control's own Maximum,
            ' Minimum and the gear ratio, and is then rounded to the rotation-count increment.
            getpara = modeData.GetSpeedDisp2(getpara, NumericUpDownCW1stSpeed.Maximum, NumericUpDownCW1stSpeed.Minimum, G_dGearRation)

            '回転数に応じた値を設定
            displayval = ToRoundIncrement(getpara, G_uiRotationCount)
            ' The init store is overwritten with the increment-rounded value, and the control
            ' below reads it back from there.
            G_InitSpeedCW.ui1stSpeed = displayval
            ' Setting a NumericUpDown Value outside its Minimum..Maximum throws
            ' ArgumentOutOfRangeException, which ends the whole fill in the Catch below. A value
            ' that differs from the current one also raises ValueChanged.
            NumericUpDownCW1stSpeed.Value = CDec(G_InitSpeedCW.ui1stSpeed)
            'スピードベースを設定
            displayval = G_dGearRation * displayval
            ' The speed base is the gear ratio times the displayed speed, passed through
            ' ToHalfAdjust with 2. For example, a ratio of 3.2 and a speed of 125 give 400.
            displayval = ToHalfAdjust(displayval, 2)
            ' Each step's base goes into its own field of G_dGearRation_SpeedBaseCW. It is written
            ' only after the control accepted the speed, so a rejected Value leaves this base and
            ' every later step's base unchanged.
            G_dGearRation_SpeedBaseCW.d1stSpeed = displayval


            ' Steps 2 to 7 repeat the 1st-step sequence, each using its own control's limits.
            getpara = G_InitSpeedCWBase.ui2ndSpeed
            ' The 2nd step's speed is bounded by NumericUpDownCW2ndSpeed's own Maximum and
            ' Minimum. Steps whose controls have different limits can therefore yield different
            ' speeds from equal base defaults.
            getpara = modeData.GetSpeedDisp2(getpara, NumericUpDownCW2ndSpeed.Maximum, NumericUpDownCW2ndSpeed.Minimum, G_dGearRation)
            '回転数に応じた値を設定
            displayval = ToRoundIncrement(getpara, G_uiRotationCount)
            ' The rounded speed is stored in G_InitSpeedCW, while the source is G_InitSpeedCWBase.
            ' Calling this routine again therefore starts from the base values, not from the
            ' previous rounded result.
            G_InitSpeedCW.ui2ndSpeed = displayval
            ' This control's Value is the speed the 2nd-step angle/time conversion reads further
            ' down, so changing what is assigned here also changes the derived angle or time.
            NumericUpDownCW2ndSpeed.Value = CDec(G_InitSpeedCW.ui2ndSpeed)
            'スピードベースを設定
            displayval = G_dGearRation * displayval
            ' From here displayval holds the speed base, not the displayed speed. The next step
            ' rebuilds it from its own base default.
            displayval = ToHalfAdjust(displayval, 2)
            G_dGearRation_SpeedBaseCW.d2ndSpeed = displayval

            ' The 3rd step runs the same pipeline: base default, conversion bounded by its
            ' control's limits, increment rounding, control Value, then the gear-ratio base.
            getpara = G_InitSpeedCWBase.ui3rdSpeed
            getpara = modeData.GetSpeedDisp2(getpara, NumericUpDownCW3rdSpeed.Maximum, NumericUpDownCW3rdSpeed.Minimum, G_dGearRation)
            '回転数に応じた値を設定
            displayval = ToRoundIncrement(getpara, G_uiRotationCount)
            G_InitSpeedCW.ui3rdSpeed = displayval
            NumericUpDownCW3rdSpeed.Value = CDec(G_InitSpeedCW.ui3rdSpeed)
            'スピードベースを設定
            displayval = G_dGearRation * displayval
            displayval = ToHalfAdjust(displayval, 2)
            G_dGearRation_SpeedBaseCW.d3rdSpeed = displayval

            getpara = G_InitSpeedCWBase.ui4thSpeed
            getpara = modeData.GetSpeedDisp2(getpara, NumericUpDownCW4thSpeed.Maximum, NumericUpDownCW4thSpeed.Minimum, G_dGearRation)
            '回転数に応じた値を設定
            displayval = ToRoundIncrement(getpara, G_uiRotationCount)
            G_InitSpeedCW.ui4thSpeed = displayval
            NumericUpDownCW4thSpeed.Value = CDec(G_InitSpeedCW.ui4thSpeed)
            'スピードベースを設定
            displayval = G_dGearRation * displayval
            displayval = ToHalfAdjust(displayval, 2)
            G_dGearRation_SpeedBaseCW.d4thSpeed = displayval

            getpara = G_InitSpeedCWBase.ui5thSpeed
            getpara = modeData.GetSpeedDisp2(getpara, NumericUpDownCW5thSpeed.Maximum, NumericUpDownCW5thSpeed.Minimum, G_dGearRation)
            '回転数に応じた値を設定
            displayval = ToRoundIncrement(getpara, G_uiRotationCount)
            G_InitSpeedCW.ui5thSpeed = displayval
            NumericUpDownCW5thSpeed.Value = CDec(G_InitSpeedCW.ui5thSpeed)
            'スピードベースを設定
            displayval = G_dGearRation * displayval
            displayval = ToHalfAdjust(displayval, 2)
            G_dGearRation_SpeedBaseCW.d5thSpeed = displayval

            getpara = G_InitSpeedCWBase.ui6thSpeed
            getpara = modeData.GetSpeedDisp2(getpara, NumericUpDownCW6thSpeed.Maximum, NumericUpDownCW6thSpeed.Minimum, G_dGearRation)
            '回転数に応じた値を設定
            displayval = ToRoundIncrement(getpara, G_uiRotationCount)
            G_InitSpeedCW.ui6thSpeed = displayval
            NumericUpDownCW6thSpeed.Value = CDec(G_InitSpeedCW.ui6thSpeed)
            'スピードベースを設定
            displayval = G_dGearRation * displayval
            displayval = ToHalfAdjust(displayval, 2)
            G_dGearRation_SpeedBaseCW.d6thSpeed = displayval

            ' The 7th step completes the speed controls. Every condition block below reads one of
            ' these seven Values.
            getpara = G_InitSpeedCWBase.ui7thSpeed
            getpara = modeData.GetSpeedDisp2(getpara, NumericUpDownCW7thSpeed.Maximum, NumericUpDownCW7thSpeed.Minimum, G_dGearRation)
            '回転数に応じた値を設定
            displayval = ToRoundIncrement(getpara, G_uiRotationCount)
            G_InitSpeedCW.ui7thSpeed = displayval
            NumericUpDownCW7thSpeed.Value = CDec(G_InitSpeedCW.ui7thSpeed)
            'スピードベースを設定
            displayval = G_dGearRation * displayval
            displayval = ToHalfAdjust(displayval, 2)
            ' All seven speed bases are now written. None of the mask, slow-start or limit
            ' sections below reads them.
            G_dGearRation_SpeedBaseCW.d7thSpeed = displayval

            '７．マスクタイム
            NumericUpDownCW1stMaskTime.Value = CDec(G_InitMaskTimeCW.d1stTime)
            ' Mask times go straight from an init global into a control through CDec, with no gear
            ' ratio or rounding. This routine writes no working or Before global for them. The
            ' slow-start, wait-time and limit sections follow the same pattern.
            NumericUpDownCW2ndMaskTime.Value = CDec(G_InitMaskTimeCW.d2ndTime)
            NumericUpDownCW3rdMaskTime.Value = CDec(G_InitMaskTimeCW.d3rdTime)
            NumericUpDownCW4thMaskTime.Value = CDec(G_InitMaskTimeCW.d4thTime)
            NumericUpDownCW5thMaskTime.Value = CDec(G_InitMaskTimeCW.d5thTime)
            NumericUpDownCW6thMaskTime.Value = CDec(G_InitMaskTimeCW.d6thTime)
            NumericUpDownCW7thMaskTime.Value = CDec(G_InitMaskTimeCW.d7thTime)

            '８．低速起動時間
            NumericUpDownCW1stSlowstart.Value = CDec(G_InitSlowStartCW.d1stTime)
            ' A slow-start default outside its control's range throws here. That stops the routine
            ' before any condition type, angle, time or current is set.
            NumericUpDownCW2ndSlowstart.Value = CDec(G_InitSlowStartCW.d2ndTime)
            NumericUpDownCW3rdSlowstart.Value = CDec(G_InitSlowStartCW.d3rdTime)
            NumericUpDownCW4thSlowstart.Value = CDec(G_InitSlowStartCW.d4thTime)
            NumericUpDownCW5thSlowstart.Value = CDec(G_InitSlowStartCW.d5thTime)
            NumericUpDownCW6thSlowstart.Value = CDec(G_InitSlowStartCW.d6thTime)
            NumericUpDownCW7thSlowstart.Value = CDec(G_InitSlowStartCW.d7thTime)

            '９．締付終了条件と単位選択
            '1次条件の初期種別を取得する
            getpara = modeData.GetUInteger(G_strInit1stPhaseConditionTypeCW)
            ' The condition type is passed to the update routine as a whole, not split into bit
            ' pairs like the settings above.
            modeData.PhaseConditionType_Update(getpara, ComboBoxCW1stCondition, LabelCW1stConditionUnit)
            '2次条件の初期種別を取得する
            getpara = modeData.GetUInteger(G_strInit2ndPhaseConditionTypeCW)
            ' The update also receives the step's unit label. The combo text tested in the
            ' angle/time blocks and the unit shown beside the condition both come from this one
            ' call.
            modeData.PhaseConditionType_Update(getpara, ComboBoxCW2ndCondition, LabelCW2ndConditionUnit)
            '3次条件の初期種別を取得する
            getpara = modeData.GetUInteger(G_strInit3rdPhaseConditionTypeCW)
            modeData.PhaseConditionType_Update(getpara, ComboBoxCW3rdCondition, LabelCW3rdConditionUnit)
            '4次条件の初期種別を取得する
            getpara = modeData.GetUInteger(G_strInit4thPhaseConditionTypeCW)
            modeData.PhaseConditionType_Update(getpara, ComboBoxCW4thCondition, LabelCW4thConditionUnit)
            '5次条件の初期種別を取得する
            getpara = modeData.GetUInteger(G_strInit5thPhaseConditionTypeCW)
            modeData.PhaseConditionType_Update(getpara, ComboBoxCW5thCondition, LabelCW5thConditionUnit)
            '6次条件の初期種別を取得する
            getpara = modeData.GetUInteger(G_strInit6thPhaseConditionTypeCW)
            modeData.PhaseConditionType_Update(getpara, ComboBoxCW6thCondition, LabelCW6thConditionUnit)
            '7次条件の初期種別を取得する
            getpara = modeData.GetUInteger(G_strInit7thPhaseConditionTypeCW)
            modeData.PhaseConditionType_Update(getpara, ComboBoxCW7thCondition, LabelCW7thConditionUnit)

            '角度・時間を初期値（データ管理クラスから）に設定する
            '***** 1次条件 *****
            getpara = G_InitAngleTimeCWBase.ui1stAngle  '初期値の取得
            ' String.Equals compares ordinally and is case-sensitive. Option Compare Text at the
            ' top of the file changes the = operator, not this method. The test depends on
            ' whatever text the combo holds at this point, so the condition-type step must stay
            ' above this block.
            If ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_TIME) Then
                '時間型（角度逆算）
                displayval = modeData.GetTimeValue(getpara, G_TimeMax.d1stTime)
                ' The angle is derived from the time and this step's speed control Value, passed
                ' as a Decimal. The speed controls must therefore be filled before this block.
                getpara = ConvertTimeToAngle(displayval, NumericUpDownCW1stSpeed.Value, G_AngleMax.ui1stAngle)
                ' In the time branch the control shows displayval, the time, and getpara is
                ' overwritten with the derived angle. After the If, getpara therefore holds an
                ' angle and displayval a time whichever branch ran, and the assignments after End
                ' If rely on that.
                NumericUpDownCW1stCondition.Value = CDec(displayval)
            Else
                '角度型
                getpara = modeData.GetAngleValue(getpara, G_AngleMax.ui1stAngle)
                ' Every condition type other than the time item takes this path, the clutch item
                ' included. The control then shows the angle, and the time is derived only for the
                ' globals.
                displayval = ConvertAngleToTime(getpara, NumericUpDownCW1stSpeed.Value, G_TimeMax.d1stTime)
                ' Here the roles flip: the control receives the angle held in getpara, and
                ' displayval carries the derived time into G_TimeCW and G_TimeCWBefore.
                NumericUpDownCW1stCondition.Value = CDec(getpara)
            End If
            '初期角度を変数に設定
            G_AngleCW.ui1stAngle = getpara
            '角度のベースを設定
            G_dGearRation_AngleBaseCW.d1stAngle = G_dGearRation * G_AngleCW.ui1stAngle
            'パラメータ設定画面から前画面へ遷移する際の取り扱いに備えて前画面用データに値を設定
            G_AngleCWBefore.ui1stAngle = getpara
            ' The angle and time globals are both written whichever type is selected. The "Before"
            ' copies get the same values, so current and previous start out equal. The angle base
            ' set above is the gear ratio times the angle, without the rounding the speed base
            ' gets; for example 2.5 × 720 = 1800.
            G_TimeCW.d1stTime = displayval
            G_TimeCWBefore.d1stTime = displayval

            '***** 2次条件 *****
            getpara = G_InitAngleTimeCWBase.ui2ndAngle  '初期値の取得
            ' getpara is reloaded from the 2nd-step base default, so nothing from the 1st-step
            ' block carries into this one.
            If ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_TIME) Then
                '時間型（角度逆算）
                displayval = modeData.GetTimeValue(getpara, G_TimeMax.d2ndTime)
                ' The speed passed is NumericUpDownCW2ndSpeed.Value, the increment-rounded speed
                ' set earlier, not the raw base default.
                getpara = ConvertTimeToAngle(displayval, NumericUpDownCW2ndSpeed.Value, G_AngleMax.ui2ndAngle)
                NumericUpDownCW2ndCondition.Value = CDec(displayval)
            Else
                '角度型
                getpara = modeData.GetAngleValue(getpara, G_AngleMax.ui2ndAngle)
                displayval = ConvertAngleToTime(getpara, NumericUpDownCW2ndSpeed.Value, G_TimeMax.d2ndTime)
                NumericUpDownCW2ndCondition.Value = CDec(getpara)
            End If
            '初期角度を変数に設定
            G_AngleCW.ui2ndAngle = getpara
            '角度のベースを設定
            G_dGearRation_AngleBaseCW.d2ndAngle = G_dGearRation * G_AngleCW.ui2ndAngle
            'パラメータ設定画面から前画面へ遷移する際の取り扱いに備えて前画面用データに値を設定
            G_AngleCWBefore.ui2ndAngle = getpara
            G_TimeCW.d2ndTime = displayval
            G_TimeCWBefore.d2ndTime = displayval

            '***** 3次条件 *****
            getpara = G_InitAngleTimeCWBase.ui3rdAngle  '初期値の取得
            ' The 3rd step makes the same branch on its combo text, using the 3rd speed control
            ' and the 3rd-step limits in G_TimeMax and G_AngleMax.
            If ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_TIME) Then
                '時間型（角度逆算）
                displayval = modeData.GetTimeValue(getpara, G_TimeMax.d3rdTime)
                getpara = ConvertTimeToAngle(displayval, NumericUpDownCW3rdSpeed.Value, G_AngleMax.ui3rdAngle)
                NumericUpDownCW3rdCondition.Value = CDec(displayval)
            Else
                '角度型
                getpara = modeData.GetAngleValue(getpara, G_AngleMax.ui3rdAngle)
                displayval = ConvertAngleToTime(getpara, NumericUpDownCW3rdSpeed.Value, G_TimeMax.d3rdTime)
                NumericUpDownCW3rdCondition.Value = CDec(getpara)
            End If
            '初期角度を変数に設定
            G_AngleCW.ui3rdAngle = getpara
            '角度のベースを設定
            G_dGearRation_AngleBaseCW.d3rdAngle = G_dGearRation * G_AngleCW.ui3rdAngle
            'パラメータ設定画面から前画面へ遷移する際の取り扱いに備えて前画面用データに値を設定
            G_AngleCWBefore.ui3rdAngle = getpara
            G_TimeCW.d3rdTime = displayval
            G_TimeCWBefore.d3rdTime = displayval

            '***** 4次条件 *****
            getpara = G_InitAngleTimeCWBase.ui4thAngle  '初期値の取得
            ' The 4th step reloads getpara from ui4thAngle and branches on ComboBoxCW4thCondition,
            ' as set by the condition-type calls above.
            If ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_TIME) Then
                '時間型（角度逆算）
                displayval = modeData.GetTimeValue(getpara, G_TimeMax.d4thTime)
                getpara = ConvertTimeToAngle(displayval, NumericUpDownCW4thSpeed.Value, G_AngleMax.ui4thAngle)
                NumericUpDownCW4thCondition.Value = CDec(displayval)
            Else
                '角度型
                getpara = modeData.GetAngleValue(getpara, G_AngleMax.ui4thAngle)
                displayval = ConvertAngleToTime(getpara, NumericUpDownCW4thSpeed.Value, G_TimeMax.d4thTime)
                NumericUpDownCW4thCondition.Value = CDec(getpara)
            End If
            '初期角度を変数に設定
            G_AngleCW.ui4thAngle = getpara
            '角度のベースを設定
            G_dGearRation_AngleBaseCW.d4thAngle = G_dGearRation * G_AngleCW.ui4thAngle
            'パラメータ設定画面から前画面へ遷移する際の取り扱いに備えて前画面用データに値を設定
            G_AngleCWBefore.ui4thAngle = getpara
            G_TimeCW.d4thTime = displayval
            G_TimeCWBefore.d4thTime = displayval

            '***** 5次条件 *****
            getpara = G_InitAngleTimeCWBase.ui5thAngle  '初期値の取得
            If ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_TIME) Then
                '時間型（角度逆算）
                displayval = modeData.GetTimeValue(getpara, G_TimeMax.d5thTime)
                getpara = ConvertTimeToAngle(displayval, NumericUpDownCW5thSpeed.Value, G_AngleMax.ui5thAngle)
                NumericUpDownCW5thCondition.Value = CDec(displayval)
            Else
                '角度型
                getpara = modeData.GetAngleValue(getpara, G_AngleMax.ui5thAngle)
                displayval = ConvertAngleToTime(getpara, NumericUpDownCW5thSpeed.Value, G_TimeMax.d5thTime)
                NumericUpDownCW5thCondition.Value = CDec(getpara)
            End If
            '初期角度を変数に設定
            G_AngleCW.ui5thAngle = getpara
            '角度のベースを設定
            G_dGearRation_AngleBaseCW.d5thAngle = G_dGearRation * G_AngleCW.ui5thAngle
            'パラメータ設定画面から前画面へ遷移する際の取り扱いに備えて前画面用データに値を設定
            G_AngleCWBefore.ui5thAngle = getpara
            G_TimeCW.d5thTime = displayval
            G_TimeCWBefore.d5thTime = displayval

            '***** 6次条件 *****
            getpara = G_InitAngleTimeCWBase.ui6thAngle  '初期値の取得
            If ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_TIME) Then
                '時間型（角度逆算）
                displayval = modeData.GetTimeValue(getpara, G_TimeMax.d6thTime)
                getpara = ConvertTimeToAngle(displayval, NumericUpDownCW6thSpeed.Value, G_AngleMax.ui6thAngle)
                NumericUpDownCW6thCondition.Value = CDec(displayval)
            Else
                '角度型
                getpara = modeData.GetAngleValue(getpara, G_AngleMax.ui6thAngle)
                displayval = ConvertAngleToTime(getpara, NumericUpDownCW6thSpeed.Value, G_TimeMax.d6thTime)
                NumericUpDownCW6thCondition.Value = CDec(getpara)
            End If
            '初期角度を変数に設定
            G_AngleCW.ui6thAngle = getpara
            '角度のベースを設定
            G_dGearRation_AngleBaseCW.d6thAngle = G_dGearRation * G_AngleCW.ui6thAngle
            'パラメータ設定画面から前画面へ遷移する際の取り扱いに備えて前画面用データに値を設定
            G_AngleCWBefore.ui6thAngle = getpara
            G_TimeCW.d6thTime = displayval
            G_TimeCWBefore.d6thTime = displayval

            '***** 7次条件 *****
            getpara = G_InitAngleTimeCWBase.ui7thAngle  '初期値の取得
            ' The 7th-step block ends the angle/time writes. After it, every step's G_AngleCW,
            ' G_AngleCWBefore, G_TimeCW, G_TimeCWBefore and angle base is set.
            If ComboBoxCW7thCondition.Text.Equals(LIST_ITEM_TIME) Then
                '時間型（角度逆算）
                displayval = modeData.GetTimeValue(getpara, G_TimeMax.d7thTime)
                getpara = ConvertTimeToAngle(displayval, NumericUpDownCW7thSpeed.Value, G_AngleMax.ui7thAngle)
                NumericUpDownCW7thCondition.Value = CDec(displayval)
            Else
                '角度型
                getpara = modeData.GetAngleValue(getpara, G_AngleMax.ui7thAngle)
                displayval = ConvertAngleToTime(getpara, NumericUpDownCW7thSpeed.Value, G_TimeMax.d7thTime)
                NumericUpDownCW7thCondition.Value = CDec(getpara)
            End If
            '初期角度を変数に設定
            G_AngleCW.ui7thAngle = getpara
            '角度のベースを設定
            G_dGearRation_AngleBaseCW.d7thAngle = G_dGearRation * G_AngleCW.ui7thAngle
            'パラメータ設定画面から前画面へ遷移する際の取り扱いに備えて前画面用データに値を設定
            G_AngleCWBefore.ui7thAngle = getpara
            G_TimeCW.d7thTime = displayval
            G_TimeCWBefore.d7thTime = displayval

            '１０．電流値
            NumericUpDownCW1stCondition2.Value = CDec(G_InitCurrentCW.d1stCurrent)
            ' The current controls receive the init current as stored. G_CurrentCW is filled from
            ' the same fields only after all later setters have run, so the two match only when
            ' none of those setters threw.
            NumericUpDownCW2ndCondition2.Value = CDec(G_InitCurrentCW.d2ndCurrent)
            NumericUpDownCW3rdCondition2.Value = CDec(G_InitCurrentCW.d3rdCurrent)
            NumericUpDownCW4thCondition2.Value = CDec(G_InitCurrentCW.d4thCurrent)
            NumericUpDownCW5thCondition2.Value = CDec(G_InitCurrentCW.d5thCurrent)
            NumericUpDownCW6thCondition2.Value = CDec(G_InitCurrentCW.d6thCurrent)
            NumericUpDownCW7thCondition2.Value = CDec(G_InitCurrentCW.d7thCurrent)

            '１１．クラッチ（変更ごとの状態は初期表示時の情報に合わせて設定）
            G_ClutchCWBefore.ui1stClutch = 0
            ' This section sets only the Before clutch flags. This routine writes no working
            ' clutch global.
            G_ClutchCWBefore.ui2ndClutch = 0
            G_ClutchCWBefore.ui3rdClutch = 0
            G_ClutchCWBefore.ui4thClutch = 0
            G_ClutchCWBefore.ui5thClutch = 0
            G_ClutchCWBefore.ui6thClutch = 0
            G_ClutchCWBefore.ui7thClutch = 0
            ' All seven flags were cleared just above, so after these tests each flag is exactly 1
            ' when its combo shows the clutch item and 0 otherwise, whatever it held before. This
            ' uses the same ordinal Equals as the angle/time test.
            If ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_CLUTCH) Then
                G_ClutchCWBefore.ui1stClutch = 1
            End If
            If ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_CLUTCH) Then
                G_ClutchCWBefore.ui2ndClutch = 1
            End If
            If ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_CLUTCH) Then
                G_ClutchCWBefore.ui3rdClutch = 1
            End If
            If ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_CLUTCH) Then
                G_ClutchCWBefore.ui4thClutch = 1
            End If
            If ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_CLUTCH) Then
                G_ClutchCWBefore.ui5thClutch = 1
            End If
            If ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_CLUTCH) Then
                G_ClutchCWBefore.ui6thClutch = 1
            End If
            If ComboBoxCW7thCondition.Text.Equals(LIST_ITEM_CLUTCH) Then
                G_ClutchCWBefore.ui7thClutch = 1
            End If

            '１２．待ち受け時間
            NumericUpDownCW1stWaitCondition.Value = CDec(G_InitWaitConditionCW.d1stTime)
            ' These wait times are filled independently of the wait-condition combos set from the
            ' packed value. Each time is set whatever condition its combo shows.
            NumericUpDownCW2ndWaitCondition.Value = CDec(G_InitWaitConditionCW.d2ndTime)
            NumericUpDownCW3rdWaitCondition.Value = CDec(G_InitWaitConditionCW.d3rdTime)
            NumericUpDownCW4thWaitCondition.Value = CDec(G_InitWaitConditionCW.d4thTime)
            NumericUpDownCW5thWaitCondition.Value = CDec(G_InitWaitConditionCW.d5thTime)
            NumericUpDownCW6thWaitCondition.Value = CDec(G_InitWaitConditionCW.d6thTime)
            NumericUpDownCW7thWaitCondition.Value = CDec(G_InitWaitConditionCW.d7thTime)

            '１３．エラー判定
            'パラメータの取得（CW)
            '１次
            getpara = G_uiInit1stErrorConditionTypeCW
            ' Error types come from globals that are already loaded, not from GetUInteger, and
            ' each is passed as a whole.
            modeData.ErrorConditionType_Update(getpara, CheckBoxCW1stClutch, CheckBoxCW1stOverAngle, CheckBoxCW1stUnderAngle, CheckBoxCW1stOverTime, CheckBoxCW1stUnderTime, CheckBoxCW1stOverCurrent, CheckBoxCW1stUnderCurrent)
            ' The checkboxes are passed by position in the order clutch, over angle, under angle,
            ' over time, under time, over current, under current. Swapping two arguments would
            ' swap which box each part of the type drives.
            getpara = G_uiInit2ndErrorConditionTypeCW
            modeData.ErrorConditionType_Update(getpara, CheckBoxCW2ndClutch, CheckBoxCW2ndOverAngle, CheckBoxCW2ndUnderAngle, CheckBoxCW2ndOverTime, CheckBoxCW2ndUnderTime, CheckBoxCW2ndOverCurrent, CheckBoxCW2ndUnderCurrent)
            getpara = G_uiInit3rdErrorConditionTypeCW
            modeData.ErrorConditionType_Update(getpara, CheckBoxCW3rdClutch, CheckBoxCW3rdOverAngle, CheckBoxCW3rdUnderAngle, CheckBoxCW3rdOverTime, CheckBoxCW3rdUnderTime, CheckBoxCW3rdOverCurrent, CheckBoxCW3rdUnderCurrent)
            getpara = G_uiInit4thErrorConditionTypeCW
            modeData.ErrorConditionType_Update(getpara, CheckBoxCW4thClutch, CheckBoxCW4thOverAngle, CheckBoxCW4thUnderAngle, CheckBoxCW4thOverTime, CheckBoxCW4thUnderTime, CheckBoxCW4thOverCurrent, CheckBoxCW4thUnderCurrent)
            getpara = G_uiInit5thErrorConditionTypeCW
            modeData.ErrorConditionType_Update(getpara, CheckBoxCW5thClutch, CheckBoxCW5thOverAngle, CheckBoxCW5thUnderAngle, CheckBoxCW5thOverTime, CheckBoxCW5thUnderTime, CheckBoxCW5thOverCurrent, CheckBoxCW5thUnderCurrent)
            getpara = G_uiInit6thErrorConditionTypeCW
            modeData.ErrorConditionType_Update(getpara, CheckBoxCW6thClutch, CheckBoxCW6thOverAngle, CheckBoxCW6thUnderAngle, CheckBoxCW6thOverTime, CheckBoxCW6thUnderTime, CheckBoxCW6thOverCurrent, CheckBoxCW6thUnderCurrent)
            getpara = G_uiInit7thErrorConditionTypeCW
            ' Every step's error boxes are set before any limit value below, so each limit control
            ' is filled after its box already reflects the stored type.
            modeData.ErrorConditionType_Update(getpara, CheckBoxCW7thClutch, CheckBoxCW7thOverAngle, CheckBoxCW7thUnderAngle, CheckBoxCW7thOverTime, CheckBoxCW7thUnderTime, CheckBoxCW7thOverCurrent, CheckBoxCW7thUnderCurrent)

            '１４．角度上下限
            NumericUpDownCW1stOverAngle.Value = CDec(G_InitErrorConditionOverAngleValueCW.ui1stAngle)
            ' Angle limits come from the ui fields, and time and current limits from the d fields.
            ' None of them passes through the gear ratio or the increment rounding used for the
            ' speeds.
            NumericUpDownCW1stUnderAngle.Value = CDec(G_InitErrorConditionUnderAngleValueCW.ui1stAngle)
            NumericUpDownCW1stOverTime.Value = CDec(G_InitErrorConditionOverTimeValueCW.d1stTime)
            NumericUpDownCW1stUnderTime.Value = CDec(G_InitErrorConditionUnderTimeValueCW.d1stTime)
            NumericUpDownCW1stOverCurrent.Value = CDec(G_InitErrorConditionOverCurrentValueCW.d1stCurrent)
            NumericUpDownCW1stUnderCurrent.Value = CDec(G_InitErrorConditionUnderCurrentValueCW.d1stCurrent)

            ' Each step fills its six limit controls in the same order. An out-of-range limit
            ' stops the routine here and leaves the later steps' limits and the G_CurrentCW copy
            ' below unchanged.
            NumericUpDownCW2ndOverAngle.Value = CDec(G_InitErrorConditionOverAngleValueCW.ui2ndAngle)
            NumericUpDownCW2ndUnderAngle.Value = CDec(G_InitErrorConditionUnderAngleValueCW.ui2ndAngle)
            NumericUpDownCW2ndOverTime.Value = CDec(G_InitErrorConditionOverTimeValueCW.d2ndTime)
            NumericUpDownCW2ndUnderTime.Value = CDec(G_InitErrorConditionUnderTimeValueCW.d2ndTime)
            NumericUpDownCW2ndOverCurrent.Value = CDec(G_InitErrorConditionOverCurrentValueCW.d2ndCurrent)
            NumericUpDownCW2ndUnderCurrent.Value = CDec(G_InitErrorConditionUnderCurrentValueCW.d2ndCurrent)

            NumericUpDownCW3rdOverAngle.Value = CDec(G_InitErrorConditionOverAngleValueCW.ui3rdAngle)
            NumericUpDownCW3rdUnderAngle.Value = CDec(G_InitErrorConditionUnderAngleValueCW.ui3rdAngle)
            NumericUpDownCW3rdOverTime.Value = CDec(G_InitErrorConditionOverTimeValueCW.d3rdTime)
            NumericUpDownCW3rdUnderTime.Value = CDec(G_InitErrorConditionUnderTimeValueCW.d3rdTime)
            NumericUpDownCW3rdOverCurrent.Value = CDec(G_InitErrorConditionOverCurrentValueCW.d3rdCurrent)
            NumericUpDownCW3rdUnderCurrent.Value = CDec(G_InitErrorConditionUnderCurrentValueCW.d3rdCurrent)

            NumericUpDownCW4thOverAngle.Value = CDec(G_InitErrorConditionOverAngleValueCW.ui4thAngle)
            NumericUpDownCW4thUnderAngle.Value = CDec(G_InitErrorConditionUnderAngleValueCW.ui4thAngle)
            NumericUpDownCW4thOverTime.Value = CDec(G_InitErrorConditionOverTimeValueCW.d4thTime)
            NumericUpDownCW4thUnderTime.Value = CDec(G_InitErrorConditionUnderTimeValueCW.d4thTime)
            NumericUpDownCW4thOverCurrent.Value = CDec(G_InitErrorConditionOverCurrentValueCW.d4thCurrent)
            NumericUpDownCW4thUnderCurrent.Value = CDec(G_InitErrorConditionUnderCurrentValueCW.d4thCurrent)

            NumericUpDownCW5thOverAngle.Value = CDec(G_InitErrorConditionOverAngleValueCW.ui5thAngle)
            NumericUpDownCW5thUnderAngle.Value = CDec(G_InitErrorConditionUnderAngleValueCW.ui5thAngle)
            NumericUpDownCW5thOverTime.Value = CDec(G_InitErrorConditionOverTimeValueCW.d5thTime)
            NumericUpDownCW5thUnderTime.Value = CDec(G_InitErrorConditionUnderTimeValueCW.d5thTime)
            NumericUpDownCW5thOverCurrent.Value = CDec(G_InitErrorConditionOverCurrentValueCW.d5thCurrent)
            NumericUpDownCW5thUnderCurrent.Value = CDec(G_InitErrorConditionUnderCurrentValueCW.d5thCurrent)

            NumericUpDownCW6thOverAngle.Value = CDec(G_InitErrorConditionOverAngleValueCW.ui6thAngle)
            NumericUpDownCW6thUnderAngle.Value = CDec(G_InitErrorConditionUnderAngleValueCW.ui6thAngle)
            NumericUpDownCW6thOverTime.Value = CDec(G_InitErrorConditionOverTimeValueCW.d6thTime)
            NumericUpDownCW6thUnderTime.Value = CDec(G_InitErrorConditionUnderTimeValueCW.d6thTime)
            NumericUpDownCW6thOverCurrent.Value = CDec(G_InitErrorConditionOverCurrentValueCW.d6thCurrent)
            NumericUpDownCW6thUnderCurrent.Value = CDec(G_InitErrorConditionUnderCurrentValueCW.d6thCurrent)

            ' The 7th step's limits are the last control writes. Everything after them updates
            ' globals only.
            NumericUpDownCW7thOverAngle.Value = CDec(G_InitErrorConditionOverAngleValueCW.ui7thAngle)
            NumericUpDownCW7thUnderAngle.Value = CDec(G_InitErrorConditionUnderAngleValueCW.ui7thAngle)
            NumericUpDownCW7thOverTime.Value = CDec(G_InitErrorConditionOverTimeValueCW.d7thTime)
            NumericUpDownCW7thUnderTime.Value = CDec(G_InitErrorConditionUnderTimeValueCW.d7thTime)
            NumericUpDownCW7thOverCurrent.Value = CDec(G_InitErrorConditionOverCurrentValueCW.d7thCurrent)
            NumericUpDownCW7thUnderCurrent.Value = CDec(G_InitErrorConditionUnderCurrentValueCW.d7thCurrent)

            'パラメータ数値変数値の更新
            G_AngleCW.ui1stAngle = G_AngleCW.ui1stAngle
            G_AngleCW.ui2ndAngle = G_AngleCW.ui2ndAngle
            G_AngleCW.ui3rdAngle = G_AngleCW.ui3rdAngle
            G_AngleCW.ui4thAngle = G_AngleCW.ui4thAngle
            G_AngleCW.ui5thAngle = G_AngleCW.ui5thAngle
            G_AngleCW.ui6thAngle = G_AngleCW.ui6thAngle
            G_AngleCW.ui7thAngle = G_AngleCW.ui7thAngle

            G_TimeCW.d1stTime = G_TimeCW.d1stTime
            G_TimeCW.d2ndTime = G_TimeCW.d2ndTime
            G_TimeCW.d3rdTime = G_TimeCW.d3rdTime
            G_TimeCW.d4thTime = G_TimeCW.d4thTime
            G_TimeCW.d5thTime = G_TimeCW.d5thTime
            G_TimeCW.d6thTime = G_TimeCW.d6thTime
            G_TimeCW.d7thTime = G_TimeCW.d7thTime

            ' The working current is copied directly from the init store, the same source the
            ' Condition2 controls were filled from.
            G_CurrentCW.d1stCurrent = G_InitCurrentCW.d1stCurrent
            G_CurrentCW.d2ndCurrent = G_InitCurrentCW.d2ndCurrent
            G_CurrentCW.d3rdCurrent = G_InitCurrentCW.d3rdCurrent
            G_CurrentCW.d4thCurrent = G_InitCurrentCW.d4thCurrent
            G_CurrentCW.d5thCurrent = G_InitCurrentCW.d5thCurrent
            G_CurrentCW.d6thCurrent = G_InitCurrentCW.d6thCurrent
            G_CurrentCW.d7thCurrent = G_InitCurrentCW.d7thCurrent


            '１５．角度・時間・電流バッファの初期化
            'CW基本動作値バッファの初期化
            G_CWAngleBuf.i1stAngle = -1
            ' The buffers are reset only after everything above has succeeded. An exception
            ' earlier leaves them with whatever they held before this call.
            G_CWAngleBuf.i2ndAngle = -1
            G_CWAngleBuf.i3rdAngle = -1
            G_CWAngleBuf.i4thAngle = -1
            G_CWAngleBuf.i5thAngle = -1
            G_CWAngleBuf.i6thAngle = -1
            G_CWAngleBuf.i7thAngle = -1

            ' The time and current buffers use the same -1 marker as the angle buffer.
            G_CWTimeBuf.d1stTime = -1
            ' Each step gets its own -1 marker. No single flag covers the whole buffer, so each
            ' field is reset one by one.
            G_CWTimeBuf.d2ndTime = -1
            G_CWTimeBuf.d3rdTime = -1
            G_CWTimeBuf.d4thTime = -1
            G_CWTimeBuf.d5thTime = -1
            G_CWTimeBuf.d6thTime = -1
            G_CWTimeBuf.d7thTime = -1

            ' The current buffer reset is the last statement in the Try. On success nothing else
            ' runs before the Sub returns.
            G_CWCurrentBuf.d1stCurrent = -1
            G_CWCurrentBuf.d2ndCurrent = -1
            G_CWCurrentBuf.d3rdCurrent = -1
            G_CWCurrentBuf.d4thCurrent = -1
            G_CWCurrentBuf.d5thCurrent = -1
            G_CWCurrentBuf.d6thCurrent = -1
            G_CWCurrentBuf.d7thCurrent = -1

#End Region

        Catch ex As Exception

            ' An exception leaves every control and global after the failing line at its previous
            ' value. The message is shown first, and the log entry is written only after the box
            ' is dismissed.
            System.Windows.Forms.MessageBox.Show(My.Resources.MSG_ERR_REFLECT, My.Resources.MSG_TITLE, MessageBoxButtons.OK)

            ' Only ex.Message is logged with the method name, not the stack trace or the section
            ' that failed. The Sub then returns normally, leaving whatever partial fill was
            ' reached.
            objComLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)

        End Try
    End Sub
#End Region


End Class
