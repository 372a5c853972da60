' Fills the CCW tab with the stored initial settings of seven phases and seeds the Shared working
' and "before" copies kept on UserMode. Six settings each arrive as one packed number, which is
' written in binary and cut into two-digit pairs, one pair per phase. Speeds are fitted, rounded
' and scaled by the gear ratio, and each phase's angle and time are derived from one another
' according to its condition type. The condition combo boxes and speed controls are filled first
' because the angle/time step reads them. An exception ends all remaining steps with a message box
' and a log entry.
Option Compare Text

Imports CalsaFen.CommonLib

Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form


#Region "INIファイル設定処理(CCW)"

    '********************************************************************************
    '	機能        INIファイルの設定をCCWタブに設定する
    '	引数        なし
    '	戻り値      なし
    '	機能説明    なし
    '	備考        なし
    '********************************************************************************
    Private Sub CCWInitialize()

        ' The instance only supplies helper methods. The settings it reads and writes are Shared
        ' members reached through the type name (UserMode.G_...), so every value stored here stays
        ' visible to every other user of UserMode after this method returns.
        Dim clsUserMode As New UserMode                             ' 汎用処理クラスをインスタンス化
        ' Declared without New and created just before the Start log entry, so the normal path and
        ' the Catch block log through the same instance.
        Dim clsCommonLib As CommonLib                               ' 共通処理クラスをインスタンス化
        ' Holds the padded 14-digit binary text of whichever packed word is being decoded.
        Dim strWorkData As String                                   ' 作業用文字列
        ' Reused for each packed word, then for each two-digit pair cut out of it, and from the
        ' angle section on for a phase angle.
        Dim uiWorkData As UInt32                                    ' 作業用数値
        ' Holds a speed between GetSpeedDisp2 and rounding. Each speed block assigns it before
        ' reading it, so it needs no start value.
        Dim uiWorkSpeed As UInt32                                   ' 作業用速度
        ' Carries the rounded speed and its gear-scaled value. In the angle/time section it holds
        ' the phase time, despite its name.
        Dim dWorkSpeed As Double                                    ' 作業用速度(ギア比考慮後)

        ' None of these start values is read before being assigned again inside the Try.
        strWorkData = String.Empty
        uiWorkData = 0
        dWorkSpeed = 0

        clsCommonLib = New CommonLib

        ' 処理の開始を出力する
        clsCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Start", String.Empty)

        ' One Try covers every step. The first exception skips all later steps, so controls and
        ' Shared fields past the failing point keep whatever they held before this call.
        Try
            ' 処理回転方向
            uiWorkData = clsUserMode.GetUInteger(UserMode.G_strInitPhaseDirectionCCW)
            ' Binary text of the packed direction word, highest bit first; for example, 6 becomes
            ' "110".
            strWorkData = Convert.ToString(uiWorkData, 2)
            ' Padding to 14 digits gives two digits to each of seven phases and fixes the pair
            ' offsets, so 6 becomes "00000000000110". A value of 16384 (2^14) or more gives a
            ' longer string, and the fixed offsets then read higher digits instead.
            strWorkData = strWorkData.PadLeft(14, "0"c)

            ' Each pair is parsed as a decimal number, not as binary, so a phase receives 0, 1, 10
            ' or 11 rather than 0 to 3. For "00000000000110" this leftmost pair is "00", so the
            ' 7th phase gets 0.
            uiWorkData = Convert.ToInt32(strWorkData.Substring(0, 2), 10)
            ' The 7th phase owns the two highest bits. The matching entry of the Shared "before"
            ' phase record is passed together with the combo box.
            clsUserMode.PhaseDirectionSetting_Update(uiWorkData, ComboBoxCCW7thDirection, UserMode.G_PhaseCCWBefore.ui7thPhase, True)
            ' Digits 2-3 are bits 11 and 10. Raw 1024 pads to "00010000000000", so this pair is
            ' "01" and the 6th phase gets 1.
            uiWorkData = Convert.ToInt32(strWorkData.Substring(2, 2), 10)
            clsUserMode.PhaseDirectionSetting_Update(uiWorkData, ComboBoxCCW6thDirection, UserMode.G_PhaseCCWBefore.ui6thPhase, True)
            uiWorkData = Convert.ToInt32(strWorkData.Substring(4, 2), 10)
            clsUserMode.PhaseDirectionSetting_Update(uiWorkData, ComboBoxCCW5thDirection, UserMode.G_PhaseCCWBefore.ui5thPhase, True)
            uiWorkData = Convert.ToInt32(strWorkData.Substring(6, 2), 10)
            clsUserMode.PhaseDirectionSetting_Update(uiWorkData, ComboBoxCCW4thDirection, UserMode.G_PhaseCCWBefore.ui4thPhase, True)
            uiWorkData = Convert.ToInt32(strWorkData.Substring(8, 2), 10)
            clsUserMode.PhaseDirectionSetting_Update(uiWorkData, ComboBoxCCW3rdDirection, UserMode.G_PhaseCCWBefore.ui3rdPhase, True)
            ' Digits 10-11 are bits 3 and 2. Raw 12 pads to "00000000001100", which gives "11"
            ' (parsed as eleven) for the 2nd phase and "00" for the 1st.
            uiWorkData = Convert.ToInt32(strWorkData.Substring(10, 2), 10)
            clsUserMode.PhaseDirectionSetting_Update(uiWorkData, ComboBoxCCW2ndDirection, UserMode.G_PhaseCCWBefore.ui2ndPhase, True)
            uiWorkData = Convert.ToInt32(strWorkData.Substring(12, 2), 10)
            ' The 1st phase owns the two lowest bits. With raw 6 this pair is "10", so 10 is
            ' passed here, while the 2nd phase received 1 from "01".
            clsUserMode.PhaseDirectionSetting_Update(uiWorkData, ComboBoxCCW1stDirection, UserMode.G_PhaseCCWBefore.ui1stPhase, True)

            ' The end of the phase
            uiWorkData = clsUserMode.GetUInteger(UserMode.G_strInitLastPhaseStatusCCW)
            ' The last-phase word uses the same 14-digit layout as the direction word.
            strWorkData = Convert.ToString(uiWorkData, 2)
            strWorkData = strWorkData.PadLeft(14, "0"c)

            ' This block walks the phases from 1st to 7th, the reverse of the direction block, but
            ' each phase still reads the same offset (1st at 12, 7th at 0).
            uiWorkData = Convert.ToInt32(strWorkData.Substring(12, 2), 10)
            ' Only the check box is passed here. Unlike the direction step, no Shared "before"
            ' record is handed over for this setting.
            clsUserMode.LastPhaseSetting_Update(uiWorkData, CheckBoxCCW1stLastPhase)
            uiWorkData = Convert.ToInt32(strWorkData.Substring(10, 2), 10)
            clsUserMode.LastPhaseSetting_Update(uiWorkData, CheckBoxCCW2ndLastPhase)
            uiWorkData = Convert.ToInt32(strWorkData.Substring(8, 2), 10)
            clsUserMode.LastPhaseSetting_Update(uiWorkData, CheckBoxCCW3rdLastPhase)
            uiWorkData = Convert.ToInt32(strWorkData.Substring(6, 2), 10)
            clsUserMode.LastPhaseSetting_Update(uiWorkData, CheckBoxCCW4thLastPhase)
            uiWorkData = Convert.ToInt32(strWorkData.Substring(4, 2), 10)
            clsUserMode.LastPhaseSetting_Update(uiWorkData, CheckBoxCCW5thLastPhase)
            uiWorkData = Convert.ToInt32(strWorkData.Substring(2, 2), 10)
            clsUserMode.LastPhaseSetting_Update(uiWorkData, CheckBoxCCW6thLastPhase)
            uiWorkData = Convert.ToInt32(strWorkData.Substring(0, 2), 10)
            ' Raw 12288 (binary 11000000000000) has only this leftmost pair set to "11", so only
            ' the 7th check box gets 11 and every other phase gets 0.
            clsUserMode.LastPhaseSetting_Update(uiWorkData, CheckBoxCCW7thLastPhase)

            ' OK閾値チェックせずにスルーする
            uiWorkData = clsUserMode.GetUInteger(UserMode.G_strInitWorkOKStatusCCW)
            ' Packed word for passing through without the OK threshold check, laid out two digits
            ' per phase like the previous words.
            strWorkData = Convert.ToString(uiWorkData, 2)
            strWorkData = strWorkData.PadLeft(14, "0"c)

            uiWorkData = Convert.ToInt32(strWorkData.Substring(12, 2), 10)
            clsUserMode.WorkOKSetting_Update(uiWorkData, CheckBoxCCW1stJudgement)
            uiWorkData = Convert.ToInt32(strWorkData.Substring(10, 2), 10)
            clsUserMode.WorkOKSetting_Update(uiWorkData, CheckBoxCCW2ndJudgement)
            uiWorkData = Convert.ToInt32(strWorkData.Substring(8, 2), 10)
            clsUserMode.WorkOKSetting_Update(uiWorkData, CheckBoxCCW3rdJudgement)
            uiWorkData = Convert.ToInt32(strWorkData.Substring(6, 2), 10)
            clsUserMode.WorkOKSetting_Update(uiWorkData, CheckBoxCCW4thJudgement)
            uiWorkData = Convert.ToInt32(strWorkData.Substring(4, 2), 10)
            clsUserMode.WorkOKSetting_Update(uiWorkData, CheckBoxCCW5thJudgement)
            ' Digits 2-3 feed the 6th check box. Raw 3072 pads to "00110000000000", so this phase
            ' receives 11.
            uiWorkData = Convert.ToInt32(strWorkData.Substring(2, 2), 10)
            clsUserMode.WorkOKSetting_Update(uiWorkData, CheckBoxCCW6thJudgement)
            uiWorkData = Convert.ToInt32(strWorkData.Substring(0, 2), 10)
            clsUserMode.WorkOKSetting_Update(uiWorkData, CheckBoxCCW7thJudgement)

            '  BRK制御
            uiWorkData = clsUserMode.GetUInteger(UserMode.G_strInitBrakeCCW)
            ' The brake settings use the same packed layout. A failure in GetUInteger or in any
            ' _Update call from here on leaves the OK-indicate, wait, speed and all later steps
            ' unrun.
            strWorkData = Convert.ToString(uiWorkData, 2)
            ' When GetUInteger returns 0 the padded text is all zeros, and every phase below
            ' receives 0.
            strWorkData = strWorkData.PadLeft(14, "0"c)

            ' Raw 1 pads to "00000000000001", so the 1st brake combo receives 1 and phases 2 to 7
            ' receive 0.
            uiWorkData = Convert.ToInt32(strWorkData.Substring(12, 2), 10)
            clsUserMode.BrakeSetting_Update(uiWorkData, ComboBoxCCW1stPhaseBrake)
            uiWorkData = Convert.ToInt32(strWorkData.Substring(10, 2), 10)
            clsUserMode.BrakeSetting_Update(uiWorkData, ComboBoxCCW2ndPhaseBrake)
            uiWorkData = Convert.ToInt32(strWorkData.Substring(8, 2), 10)
            clsUserMode.BrakeSetting_Update(uiWorkData, ComboBoxCCW3rdPhaseBrake)
            uiWorkData = Convert.ToInt32(strWorkData.Substring(6, 2), 10)
            clsUserMode.BrakeSetting_Update(uiWorkData, ComboBoxCCW4thPhaseBrake)
            uiWorkData = Convert.ToInt32(strWorkData.Substring(4, 2), 10)
            clsUserMode.BrakeSetting_Update(uiWorkData, ComboBoxCCW5thPhaseBrake)
            uiWorkData = Convert.ToInt32(strWorkData.Substring(2, 2), 10)
            clsUserMode.BrakeSetting_Update(uiWorkData, ComboBoxCCW6thPhaseBrake)
            uiWorkData = Convert.ToInt32(strWorkData.Substring(0, 2), 10)
            clsUserMode.BrakeSetting_Update(uiWorkData, ComboBoxCCW7thPhaseBrake)

            ' その他OK操作設定初期値
            uiWorkData = clsUserMode.GetUInteger(UserMode.G_strInitOKIndicateCCW)
            ' The OK-indicate word is decoded pair by pair like the brake word above.
            strWorkData = Convert.ToString(uiWorkData, 2)
            strWorkData = strWorkData.PadLeft(14, "0"c)

            ' Raw 4 pads to "00000000000100", so this pair is "00" and the 1st combo receives 0,
            ' while the next pair "01" gives the 2nd combo 1.
            uiWorkData = Convert.ToInt32(strWorkData.Substring(12, 2), 10)
            clsUserMode.OKIndicateSetting_Update(uiWorkData, ComboBoxCCW1stOKIndicate)
            uiWorkData = Convert.ToInt32(strWorkData.Substring(10, 2), 10)
            clsUserMode.OKIndicateSetting_Update(uiWorkData, ComboBoxCCW2ndOKIndicate)
            uiWorkData = Convert.ToInt32(strWorkData.Substring(8, 2), 10)
            clsUserMode.OKIndicateSetting_Update(uiWorkData, ComboBoxCCW3rdOKIndicate)
            uiWorkData = Convert.ToInt32(strWorkData.Substring(6, 2), 10)
            clsUserMode.OKIndicateSetting_Update(uiWorkData, ComboBoxCCW4thOKIndicate)
            uiWorkData = Convert.ToInt32(strWorkData.Substring(4, 2), 10)
            clsUserMode.OKIndicateSetting_Update(uiWorkData, ComboBoxCCW5thOKIndicate)
            uiWorkData = Convert.ToInt32(strWorkData.Substring(2, 2), 10)
            clsUserMode.OKIndicateSetting_Update(uiWorkData, ComboBoxCCW6thOKIndicate)
            uiWorkData = Convert.ToInt32(strWorkData.Substring(0, 2), 10)
            clsUserMode.OKIndicateSetting_Update(uiWorkData, ComboBoxCCW7thOKIndicate)

            ' OK操作前待機種類
            uiWorkData = clsUserMode.GetUInteger(UserMode.G_strInitWaitConditionCCW)
            ' Its pairs select each phase's wait type. The wait times themselves are loaded later
            ' from G_InitWaitConditionCCW.
            strWorkData = Convert.ToString(uiWorkData, 2)
            strWorkData = strWorkData.PadLeft(14, "0"c)

            uiWorkData = Convert.ToInt32(strWorkData.Substring(12, 2), 10)
            clsUserMode.WaitConditionSetting_Update(uiWorkData, ComboBoxCCW1stWaitCondition)
            uiWorkData = Convert.ToInt32(strWorkData.Substring(10, 2), 10)
            clsUserMode.WaitConditionSetting_Update(uiWorkData, ComboBoxCCW2ndWaitCondition)
            uiWorkData = Convert.ToInt32(strWorkData.Substring(8, 2), 10)
            clsUserMode.WaitConditionSetting_Update(uiWorkData, ComboBoxCCW3rdWaitCondition)
            uiWorkData = Convert.ToInt32(strWorkData.Substring(6, 2), 10)
            clsUserMode.WaitConditionSetting_Update(uiWorkData, ComboBoxCCW4thWaitCondition)
            uiWorkData = Convert.ToInt32(strWorkData.Substring(4, 2), 10)
            clsUserMode.WaitConditionSetting_Update(uiWorkData, ComboBoxCCW5thWaitCondition)
            uiWorkData = Convert.ToInt32(strWorkData.Substring(2, 2), 10)
            clsUserMode.WaitConditionSetting_Update(uiWorkData, ComboBoxCCW6thWaitCondition)
            uiWorkData = Convert.ToInt32(strWorkData.Substring(0, 2), 10)
            clsUserMode.WaitConditionSetting_Update(uiWorkData, ComboBoxCCW7thWaitCondition)

            ' 回転数
            uiWorkSpeed = UserMode.G_InitSpeedCCWBase.ui1stSpeed
            ' 初期設定(基準値)の速度をラジオボタンに応じて変換する
            uiWorkSpeed = clsUserMode.GetSpeedDisp2(uiWorkSpeed, NumericUpDownCCW1stSpeed.Maximum, NumericUpDownCCW1stSpeed.Minimum, UserMode.G_dGearRation)
            ' INI設定(変換後)の速度に丸めの設定を反映する(指定桁で四捨五入)
            dWorkSpeed = clsCommonLib.ToRoundIncrement(uiWorkSpeed, UserMode.G_uiRotationCount)
            ' The rounded value goes into the Shared current-speed record first, and the control
            ' is then loaded from that record, so the screen and UserMode.G_InitSpeedCCW start out
            ' equal.
            UserMode.G_InitSpeedCCW.ui1stSpeed = dWorkSpeed
            ' NumericUpDown.Value throws ArgumentOutOfRangeException outside Minimum..Maximum.
            ' This control's bounds were handed to GetSpeedDisp2 above; a value still out of range
            ' ends the method through the Catch.
            NumericUpDownCCW1stSpeed.Value = UserMode.G_InitSpeedCCW.ui1stSpeed
            ' 速度に入力者とギア比をかけて逆算する
            dWorkSpeed = (UserMode.G_dGearRation * dWorkSpeed)
            ' 小数点2位か、3位で四捨五入する
            dWorkSpeed = clsCommonLib.ToHalfAdjust(dWorkSpeed, 2)
            ' The gear-scaled speed is rounded by ToHalfAdjust with 2 as its digit argument; for
            ' example, speed 100 with G_dGearRation 1.5 gives 150. It is kept in an unqualified
            ' record, apart from UserMode's speed record.
            G_dGearRation_SpeedBaseCCW.d1stSpeed = dWorkSpeed

            ' The 2nd to 7th phases repeat the 1st phase's steps, each with its own base field,
            ' control bounds and destination fields.
            uiWorkSpeed = UserMode.G_InitSpeedCCWBase.ui2ndSpeed
            uiWorkSpeed = clsUserMode.GetSpeedDisp2(uiWorkSpeed, NumericUpDownCCW2ndSpeed.Maximum, NumericUpDownCCW2ndSpeed.Minimum, UserMode.G_dGearRation)
            dWorkSpeed = clsCommonLib.ToRoundIncrement(uiWorkSpeed, UserMode.G_uiRotationCount)
            ' If this ui-named field has an integer type, assigning the Double narrows it
            ' implicitly, and VB rounds halves to even (2.5 becomes 2).
            UserMode.G_InitSpeedCCW.ui2ndSpeed = dWorkSpeed
            NumericUpDownCCW2ndSpeed.Value = UserMode.G_InitSpeedCCW.ui2ndSpeed
            ' The multiplication uses the rounded dWorkSpeed, not the GetSpeedDisp2 output, so
            ' rounding to the increment happens before gear scaling.
            dWorkSpeed = (UserMode.G_dGearRation * dWorkSpeed)
            dWorkSpeed = clsCommonLib.ToHalfAdjust(dWorkSpeed, 2)
            G_dGearRation_SpeedBaseCCW.d2ndSpeed = dWorkSpeed

            uiWorkSpeed = UserMode.G_InitSpeedCCWBase.ui3rdSpeed
            uiWorkSpeed = clsUserMode.GetSpeedDisp2(uiWorkSpeed, NumericUpDownCCW3rdSpeed.Maximum, NumericUpDownCCW3rdSpeed.Minimum, UserMode.G_dGearRation)
            dWorkSpeed = clsCommonLib.ToRoundIncrement(uiWorkSpeed, UserMode.G_uiRotationCount)
            UserMode.G_InitSpeedCCW.ui3rdSpeed = dWorkSpeed
            NumericUpDownCCW3rdSpeed.Value = UserMode.G_InitSpeedCCW.ui3rdSpeed
            dWorkSpeed = (UserMode.G_dGearRation * dWorkSpeed)
            dWorkSpeed = clsCommonLib.ToHalfAdjust(dWorkSpeed, 2)
            G_dGearRation_SpeedBaseCCW.d3rdSpeed = dWorkSpeed

            uiWorkSpeed = UserMode.G_InitSpeedCCWBase.ui4thSpeed
            uiWorkSpeed = clsUserMode.GetSpeedDisp2(uiWorkSpeed, NumericUpDownCCW4thSpeed.Maximum, NumericUpDownCCW4thSpeed.Minimum, UserMode.G_dGearRation)
            dWorkSpeed = clsCommonLib.ToRoundIncrement(uiWorkSpeed, UserMode.G_uiRotationCount)
            UserMode.G_InitSpeedCCW.ui4thSpeed = dWorkSpeed
            NumericUpDownCCW4thSpeed.Value = UserMode.G_InitSpeedCCW.ui4thSpeed
            dWorkSpeed = (UserMode.G_dGearRation * dWorkSpeed)
            dWorkSpeed = clsCommonLib.ToHalfAdjust(dWorkSpeed, 2)
            G_dGearRation_SpeedBaseCCW.d4thSpeed = dWorkSpeed

            uiWorkSpeed = UserMode.G_InitSpeedCCWBase.ui5thSpeed
            uiWorkSpeed = clsUserMode.GetSpeedDisp2(uiWorkSpeed, NumericUpDownCCW5thSpeed.Maximum, NumericUpDownCCW5thSpeed.Minimum, UserMode.G_dGearRation)
            dWorkSpeed = clsCommonLib.ToRoundIncrement(uiWorkSpeed, UserMode.G_uiRotationCount)
            UserMode.G_InitSpeedCCW.ui5thSpeed = dWorkSpeed
            NumericUpDownCCW5thSpeed.Value = UserMode.G_InitSpeedCCW.ui5thSpeed
            dWorkSpeed = (UserMode.G_dGearRation * dWorkSpeed)
            dWorkSpeed = clsCommonLib.ToHalfAdjust(dWorkSpeed, 2)
            G_dGearRation_SpeedBaseCCW.d5thSpeed = dWorkSpeed

            uiWorkSpeed = UserMode.G_InitSpeedCCWBase.ui6thSpeed
            uiWorkSpeed = clsUserMode.GetSpeedDisp2(uiWorkSpeed, NumericUpDownCCW6thSpeed.Maximum, NumericUpDownCCW6thSpeed.Minimum, UserMode.G_dGearRation)
            dWorkSpeed = clsCommonLib.ToRoundIncrement(uiWorkSpeed, UserMode.G_uiRotationCount)
            UserMode.G_InitSpeedCCW.ui6thSpeed = dWorkSpeed
            NumericUpDownCCW6thSpeed.Value = UserMode.G_InitSpeedCCW.ui6thSpeed
            dWorkSpeed = (UserMode.G_dGearRation * dWorkSpeed)
            dWorkSpeed = clsCommonLib.ToHalfAdjust(dWorkSpeed, 2)
            G_dGearRation_SpeedBaseCCW.d6thSpeed = dWorkSpeed

            uiWorkSpeed = UserMode.G_InitSpeedCCWBase.ui7thSpeed
            uiWorkSpeed = clsUserMode.GetSpeedDisp2(uiWorkSpeed, NumericUpDownCCW7thSpeed.Maximum, NumericUpDownCCW7thSpeed.Minimum, UserMode.G_dGearRation)
            dWorkSpeed = clsCommonLib.ToRoundIncrement(uiWorkSpeed, UserMode.G_uiRotationCount)
            UserMode.G_InitSpeedCCW.ui7thSpeed = dWorkSpeed
            ' This is the last speed control to be set. All seven now hold their values before the
            ' angle/time section reads them for its conversions.
            NumericUpDownCCW7thSpeed.Value = UserMode.G_InitSpeedCCW.ui7thSpeed
            dWorkSpeed = (UserMode.G_dGearRation * dWorkSpeed)
            dWorkSpeed = clsCommonLib.ToHalfAdjust(dWorkSpeed, 2)
            G_dGearRation_SpeedBaseCCW.d7thSpeed = dWorkSpeed

            ' マスク解除条件
            NumericUpDownCCW1stMaskTime.Value = UserMode.G_InitMaskTimeCCW.d1stTime
            ' Mask times are copied as stored, with no conversion. Each must lie inside its
            ' control's Minimum and Maximum, or Value throws and the Catch ends the method.
            NumericUpDownCCW2ndMaskTime.Value = UserMode.G_InitMaskTimeCCW.d2ndTime
            NumericUpDownCCW3rdMaskTime.Value = UserMode.G_InitMaskTimeCCW.d3rdTime
            NumericUpDownCCW4thMaskTime.Value = UserMode.G_InitMaskTimeCCW.d4thTime
            NumericUpDownCCW5thMaskTime.Value = UserMode.G_InitMaskTimeCCW.d5thTime
            NumericUpDownCCW6thMaskTime.Value = UserMode.G_InitMaskTimeCCW.d6thTime
            NumericUpDownCCW7thMaskTime.Value = UserMode.G_InitMaskTimeCCW.d7thTime

            ' スロースタート動作設定
            NumericUpDownCCW1stSlowstart.Value = UserMode.G_InitSlowStartCCW.d1stTime
            ' Slow-start times are loaded the same direct way as the mask times.
            NumericUpDownCCW2ndSlowstart.Value = UserMode.G_InitSlowStartCCW.d2ndTime
            NumericUpDownCCW3rdSlowstart.Value = UserMode.G_InitSlowStartCCW.d3rdTime
            NumericUpDownCCW4thSlowstart.Value = UserMode.G_InitSlowStartCCW.d4thTime
            NumericUpDownCCW5thSlowstart.Value = UserMode.G_InitSlowStartCCW.d5thTime
            NumericUpDownCCW6thSlowstart.Value = UserMode.G_InitSlowStartCCW.d6thTime
            NumericUpDownCCW7thSlowstart.Value = UserMode.G_InitSlowStartCCW.d7thTime

#Region "条件"
            ' 条件初期種類
            uiWorkData = clsUserMode.GetUInteger(UserMode.G_strInit1stPhaseConditionTypeCCW)
            ' 取得した値をチェックしてコンボボックスと単位を設定する
            clsUserMode.PhaseConditionType_Update(uiWorkData, ComboBoxCCW1stCondition, LabelCCW1stConditionUnit)

            ' 条件初期種類
            uiWorkData = clsUserMode.GetUInteger(UserMode.G_strInit2ndPhaseConditionTypeCCW)
            ' 取得した値をチェックしてコンボボックスと単位を設定する
            clsUserMode.PhaseConditionType_Update(uiWorkData, ComboBoxCCW2ndCondition, LabelCCW2ndConditionUnit)

            ' 条件初期種類
            uiWorkData = clsUserMode.GetUInteger(UserMode.G_strInit3rdPhaseConditionTypeCCW)
            ' 取得した値をチェックしてコンボボックスと単位を設定する
            clsUserMode.PhaseConditionType_Update(uiWorkData, ComboBoxCCW3rdCondition, LabelCCW3rdConditionUnit)

            ' 条件初期種類
            uiWorkData = clsUserMode.GetUInteger(UserMode.G_strInit4thPhaseConditionTypeCCW)
            ' 取得した値をチェックしてコンボボックスと単位を設定する
            clsUserMode.PhaseConditionType_Update(uiWorkData, ComboBoxCCW4thCondition, LabelCCW4thConditionUnit)

            ' 条件初期種類
            uiWorkData = clsUserMode.GetUInteger(UserMode.G_strInit5thPhaseConditionTypeCCW)
            ' 取得した値をチェックしてコンボボックスと単位を設定する
            clsUserMode.PhaseConditionType_Update(uiWorkData, ComboBoxCCW5thCondition, LabelCCW5thConditionUnit)

            ' 条件初期種類
            uiWorkData = clsUserMode.GetUInteger(UserMode.G_strInit6thPhaseConditionTypeCCW)
            ' 取得した値をチェックしてコンボボックスと単位を設定する
            clsUserMode.PhaseConditionType_Update(uiWorkData, ComboBoxCCW6thCondition, LabelCCW6thConditionUnit)

            ' 条件初期種類
            uiWorkData = clsUserMode.GetUInteger(UserMode.G_strInit7thPhaseConditionTypeCCW)
            ' 取得した値をチェックしてコンボボックスと単位を設定する
            clsUserMode.PhaseConditionType_Update(uiWorkData, ComboBoxCCW7thCondition, LabelCCW7thConditionUnit)
#End Region

#Region "ビス毎角度・時間設定"
            '--- 1st ------------------------------------------------------------
            ' 角度・時間
            uiWorkData = UserMode.G_InitAngleTimeCCWBase.ui1stAngle
            ' 取り込んだ値をコントロールに設定した後に扱いやすいように文字列を数値に変換して保持しておく
            If ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_TIME) Then
                ' レジスタから読み込んだ角度(内部)を時間(内部)に補正する
                dWorkSpeed = clsUserMode.GetTimeValue(uiWorkData, UserMode.G_TimeMax.d1stTime)
                ' 補正した時間を角度に補正する
                uiWorkData = ConvertTimeToAngle(dWorkSpeed, NumericUpDownCCW1stSpeed.Value, UserMode.G_AngleMax.ui1stAngle)
                ' 取得した値を設定不可であったラベルコントロールのみ丸めてから表示する
                NumericUpDownCCW1stCondition.Value = dWorkSpeed
            Else
                ' Every condition type other than LIST_ITEM_TIME, an empty Text included, lands in
                ' this branch and treats the stored base value as an angle bounded by this phase's
                ' G_AngleMax.
                uiWorkData = clsUserMode.GetAngleValue(uiWorkData, UserMode.G_AngleMax.ui1stAngle)
                ' The matching time is computed from that angle and
                ' NumericUpDownCCW1stSpeed.Value, which already holds the rounded speed set above.
                dWorkSpeed = ConvertAngleToTime(uiWorkData, NumericUpDownCCW1stSpeed.Value, UserMode.G_TimeMax.d1stTime)
                ' In this branch the condition control shows the angle. In the time branch the
                ' same control shows the time.
                NumericUpDownCCW1stCondition.Value = uiWorkData
            End If
            ' Whichever branch ran, the phase now has both an angle and a time, so the Shared
            ' angle, time and "before" records are all filled regardless of the condition type.
            UserMode.G_AngleCCW.ui1stAngle = uiWorkData
            ' 角度にギア比を適用させる
            G_dGearRation_AngleBaseCCW.d1stAngle = (UserMode.G_dGearRation * UserMode.G_AngleCCW.ui1stAngle)
            ' フォーム表示中に処理回転方向を変更した後の処理内容判定に使用する
            UserMode.G_AngleCCWBefore.ui1stAngle = uiWorkData
            ' In this section dWorkSpeed holds the phase time, not a speed.
            UserMode.G_TimeCCW.d1stTime = dWorkSpeed
            UserMode.G_TimeCCWBefore.d1stTime = dWorkSpeed

            '--- 2nd ------------------------------------------------------------
            ' 角度・時間
            uiWorkData = UserMode.G_InitAngleTimeCCWBase.ui2ndAngle
            ' String.Equals compares ordinally, so the Option Compare Text setting does not relax
            ' this match: the combo Text must equal LIST_ITEM_TIME exactly, case included.
            If ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_TIME) Then
                dWorkSpeed = clsUserMode.GetTimeValue(uiWorkData, UserMode.G_TimeMax.d2ndTime)
                ' In time mode the base field is read as a time bounded by this phase's G_TimeMax,
                ' and the angle is derived from it using the 2nd speed control's Value.
                uiWorkData = ConvertTimeToAngle(dWorkSpeed, NumericUpDownCCW2ndSpeed.Value, UserMode.G_AngleMax.ui2ndAngle)
                NumericUpDownCCW2ndCondition.Value = dWorkSpeed
            Else
                ' GetAngleValue receives the 2nd phase's angle maximum. ConvertAngleToTime then
                ' uses the 2nd speed control, already loaded above.
                uiWorkData = clsUserMode.GetAngleValue(uiWorkData, UserMode.G_AngleMax.ui2ndAngle)
                dWorkSpeed = ConvertAngleToTime(uiWorkData, NumericUpDownCCW2ndSpeed.Value, UserMode.G_TimeMax.d2ndTime)
                NumericUpDownCCW2ndCondition.Value = uiWorkData
            End If
            UserMode.G_AngleCCW.ui2ndAngle = uiWorkData
            ' The gear-scaled angle is a plain product and, unlike the gear-scaled speed, is not
            ' rounded; for example, angle 360 with ratio 1.5 stores 540.
            G_dGearRation_AngleBaseCCW.d2ndAngle = (UserMode.G_dGearRation * UserMode.G_AngleCCW.ui2ndAngle)
            UserMode.G_AngleCCWBefore.ui2ndAngle = uiWorkData
            UserMode.G_TimeCCW.d2ndTime = dWorkSpeed
            UserMode.G_TimeCCWBefore.d2ndTime = dWorkSpeed

            '--- 3rd ------------------------------------------------------------
            ' 角度・時間
            uiWorkData = UserMode.G_InitAngleTimeCCWBase.ui3rdAngle
            ' The 3rd phase follows the 1st phase's steps with the 3rd combo box, speed control
            ' and maxima.
            If ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_TIME) Then
                dWorkSpeed = clsUserMode.GetTimeValue(uiWorkData, UserMode.G_TimeMax.d3rdTime)
                uiWorkData = ConvertTimeToAngle(dWorkSpeed, NumericUpDownCCW3rdSpeed.Value, UserMode.G_AngleMax.ui3rdAngle)
                NumericUpDownCCW3rdCondition.Value = dWorkSpeed
            Else
                uiWorkData = clsUserMode.GetAngleValue(uiWorkData, UserMode.G_AngleMax.ui3rdAngle)
                dWorkSpeed = ConvertAngleToTime(uiWorkData, NumericUpDownCCW3rdSpeed.Value, UserMode.G_TimeMax.d3rdTime)
                NumericUpDownCCW3rdCondition.Value = uiWorkData
            End If
            ' These assignments run after either branch, so the Shared angle receives the derived
            ' angle even in time mode.
            UserMode.G_AngleCCW.ui3rdAngle = uiWorkData
            G_dGearRation_AngleBaseCCW.d3rdAngle = (UserMode.G_dGearRation * UserMode.G_AngleCCW.ui3rdAngle)
            UserMode.G_AngleCCWBefore.ui3rdAngle = uiWorkData
            UserMode.G_TimeCCW.d3rdTime = dWorkSpeed
            UserMode.G_TimeCCWBefore.d3rdTime = dWorkSpeed

            '--- 4th ------------------------------------------------------------
            ' 角度・時間
            uiWorkData = UserMode.G_InitAngleTimeCCWBase.ui4thAngle
            If ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_TIME) Then
                dWorkSpeed = clsUserMode.GetTimeValue(uiWorkData, UserMode.G_TimeMax.d4thTime)
                uiWorkData = ConvertTimeToAngle(dWorkSpeed, NumericUpDownCCW4thSpeed.Value, UserMode.G_AngleMax.ui4thAngle)
                NumericUpDownCCW4thCondition.Value = dWorkSpeed
            Else
                uiWorkData = clsUserMode.GetAngleValue(uiWorkData, UserMode.G_AngleMax.ui4thAngle)
                dWorkSpeed = ConvertAngleToTime(uiWorkData, NumericUpDownCCW4thSpeed.Value, UserMode.G_TimeMax.d4thTime)
                NumericUpDownCCW4thCondition.Value = uiWorkData
            End If
            UserMode.G_AngleCCW.ui4thAngle = uiWorkData
            G_dGearRation_AngleBaseCCW.d4thAngle = (UserMode.G_dGearRation * UserMode.G_AngleCCW.ui4thAngle)
            UserMode.G_AngleCCWBefore.ui4thAngle = uiWorkData
            UserMode.G_TimeCCW.d4thTime = dWorkSpeed
            UserMode.G_TimeCCWBefore.d4thTime = dWorkSpeed

            '--- 5th ------------------------------------------------------------
            ' 角度・時間
            uiWorkData = UserMode.G_InitAngleTimeCCWBase.ui5thAngle
            If ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_TIME) Then
                dWorkSpeed = clsUserMode.GetTimeValue(uiWorkData, UserMode.G_TimeMax.d5thTime)
                uiWorkData = ConvertTimeToAngle(dWorkSpeed, NumericUpDownCCW5thSpeed.Value, UserMode.G_AngleMax.ui5thAngle)
                NumericUpDownCCW5thCondition.Value = dWorkSpeed
            Else
                uiWorkData = clsUserMode.GetAngleValue(uiWorkData, UserMode.G_AngleMax.ui5thAngle)
                dWorkSpeed = ConvertAngleToTime(uiWorkData, NumericUpDownCCW5thSpeed.Value, UserMode.G_TimeMax.d5thTime)
                NumericUpDownCCW5thCondition.Value = uiWorkData
            End If
            UserMode.G_AngleCCW.ui5thAngle = uiWorkData
            G_dGearRation_AngleBaseCCW.d5thAngle = (UserMode.G_dGearRation * UserMode.G_AngleCCW.ui5thAngle)
            UserMode.G_AngleCCWBefore.ui5thAngle = uiWorkData
            UserMode.G_TimeCCW.d5thTime = dWorkSpeed
            UserMode.G_TimeCCWBefore.d5thTime = dWorkSpeed

            '--- 6th ------------------------------------------------------------
            ' 角度・時間
            uiWorkData = UserMode.G_InitAngleTimeCCWBase.ui6thAngle
            If ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_TIME) Then
                dWorkSpeed = clsUserMode.GetTimeValue(uiWorkData, UserMode.G_TimeMax.d6thTime)
                uiWorkData = ConvertTimeToAngle(dWorkSpeed, NumericUpDownCCW6thSpeed.Value, UserMode.G_AngleMax.ui6thAngle)
                NumericUpDownCCW6thCondition.Value = dWorkSpeed
            Else
                uiWorkData = clsUserMode.GetAngleValue(uiWorkData, UserMode.G_AngleMax.ui6thAngle)
                dWorkSpeed = ConvertAngleToTime(uiWorkData, NumericUpDownCCW6thSpeed.Value, UserMode.G_TimeMax.d6thTime)
                NumericUpDownCCW6thCondition.Value = uiWorkData
            End If
            UserMode.G_AngleCCW.ui6thAngle = uiWorkData
            G_dGearRation_AngleBaseCCW.d6thAngle = (UserMode.G_dGearRation * UserMode.G_AngleCCW.ui6thAngle)
            UserMode.G_AngleCCWBefore.ui6thAngle = uiWorkData
            UserMode.G_TimeCCW.d6thTime = dWorkSpeed
            UserMode.G_TimeCCWBefore.d6thTime = dWorkSpeed

            '--- 7th ------------------------------------------------------------
            ' 角度・時間
            uiWorkData = UserMode.G_InitAngleTimeCCWBase.ui7thAngle
            If ComboBoxCCW7thCondition.Text.Equals(LIST_ITEM_TIME) Then
                dWorkSpeed = clsUserMode.GetTimeValue(uiWorkData, UserMode.G_TimeMax.d7thTime)
                uiWorkData = ConvertTimeToAngle(dWorkSpeed, NumericUpDownCCW7thSpeed.Value, UserMode.G_AngleMax.ui7thAngle)
                ' NumericUpDown.Value is Decimal, so the Double time converts implicitly. An
                ' out-of-range time throws into the Catch before this phase's Shared angle and
                ' time are written.
                NumericUpDownCCW7thCondition.Value = dWorkSpeed
            Else
                uiWorkData = clsUserMode.GetAngleValue(uiWorkData, UserMode.G_AngleMax.ui7thAngle)
                dWorkSpeed = ConvertAngleToTime(uiWorkData, NumericUpDownCCW7thSpeed.Value, UserMode.G_TimeMax.d7thTime)
                NumericUpDownCCW7thCondition.Value = uiWorkData
            End If
            UserMode.G_AngleCCW.ui7thAngle = uiWorkData
            G_dGearRation_AngleBaseCCW.d7thAngle = (UserMode.G_dGearRation * UserMode.G_AngleCCW.ui7thAngle)
            UserMode.G_AngleCCWBefore.ui7thAngle = uiWorkData
            UserMode.G_TimeCCW.d7thTime = dWorkSpeed
            UserMode.G_TimeCCWBefore.d7thTime = dWorkSpeed

            ' The second condition value of each phase is the current, loaded directly from
            ' G_InitCurrentCCW with no conversion. The same values are copied into G_CurrentCCW
            ' further down.
            NumericUpDownCCW1stCondition2.Value = UserMode.G_InitCurrentCCW.d1stCurrent
            NumericUpDownCCW2ndCondition2.Value = UserMode.G_InitCurrentCCW.d2ndCurrent
            NumericUpDownCCW3rdCondition2.Value = UserMode.G_InitCurrentCCW.d3rdCurrent
            NumericUpDownCCW4thCondition2.Value = UserMode.G_InitCurrentCCW.d4thCurrent
            NumericUpDownCCW5thCondition2.Value = UserMode.G_InitCurrentCCW.d5thCurrent
            NumericUpDownCCW6thCondition2.Value = UserMode.G_InitCurrentCCW.d6thCurrent
            NumericUpDownCCW7thCondition2.Value = UserMode.G_InitCurrentCCW.d7thCurrent

            ' レジスタ操作時用に作業"前"の入力値を保持する
            UserMode.G_ClutchCCWBefore.ui1stClutch = 0
            ' Every flag is cleared before the checks below, so a phase keeps 1 only if its combo
            ' shows clutch now, even when this method runs again.
            UserMode.G_ClutchCCWBefore.ui2ndClutch = 0
            UserMode.G_ClutchCCWBefore.ui3rdClutch = 0
            UserMode.G_ClutchCCWBefore.ui4thClutch = 0
            UserMode.G_ClutchCCWBefore.ui5thClutch = 0
            UserMode.G_ClutchCCWBefore.ui6thClutch = 0
            UserMode.G_ClutchCCWBefore.ui7thClutch = 0
            ' A flag becomes 1 exactly when the phase's condition Text equals LIST_ITEM_CLUTCH.
            ' These checks must come after PhaseConditionType_Update has filled the combo boxes.
            If ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_CLUTCH) Then
                UserMode.G_ClutchCCWBefore.ui1stClutch = 1
            End If
            If ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_CLUTCH) Then
                UserMode.G_ClutchCCWBefore.ui2ndClutch = 1
            End If
            If ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_CLUTCH) Then
                UserMode.G_ClutchCCWBefore.ui3rdClutch = 1
            End If
            If ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_CLUTCH) Then
                UserMode.G_ClutchCCWBefore.ui4thClutch = 1
            End If
            If ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_CLUTCH) Then
                UserMode.G_ClutchCCWBefore.ui5thClutch = 1
            End If
            If ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_CLUTCH) Then
                UserMode.G_ClutchCCWBefore.ui6thClutch = 1
            End If
            If ComboBoxCCW7thCondition.Text.Equals(LIST_ITEM_CLUTCH) Then
                UserMode.G_ClutchCCWBefore.ui7thClutch = 1
            End If

            ' CCW 待機時間
            NumericUpDownCCW1stWaitCondition.Value = UserMode.G_InitWaitConditionCCW.d1stTime
            ' Wait times are loaded directly. The wait type that applies to each phase was set
            ' earlier from the packed wait-condition word.
            NumericUpDownCCW2ndWaitCondition.Value = UserMode.G_InitWaitConditionCCW.d2ndTime
            NumericUpDownCCW3rdWaitCondition.Value = UserMode.G_InitWaitConditionCCW.d3rdTime
            NumericUpDownCCW4thWaitCondition.Value = UserMode.G_InitWaitConditionCCW.d4thTime
            NumericUpDownCCW5thWaitCondition.Value = UserMode.G_InitWaitConditionCCW.d5thTime
            NumericUpDownCCW6thWaitCondition.Value = UserMode.G_InitWaitConditionCCW.d6thTime
            NumericUpDownCCW7thWaitCondition.Value = UserMode.G_InitWaitConditionCCW.d7thTime

            ' レジスタ操作時用に作業"前"の入力値を保持する

            '--- 1st ------------------------------------------------------------
            uiWorkData = UserMode.G_uiInit1stErrorConditionTypeCCW
            ' 取得した値の確認(存在してはいけない値があった場合強制的に0に書き換える)
            ' 取り込んだ値をコントロールに設定した後に扱いやすいように文字列を数値に変換して保持しておく
            clsUserMode.ErrorConditionType_Update(uiWorkData, CheckBoxCCW1stClutch, CheckBoxCCW1stOverAngle, CheckBoxCCW1stUnderAngle, CheckBoxCCW1stOverTime, CheckBoxCCW1stUnderTime, CheckBoxCCW1stOverCurrent, CheckBoxCCW1stUnderCurrent)

            '--- 2nd ------------------------------------------------------------
            uiWorkData = UserMode.G_uiInit2ndErrorConditionTypeCCW
            ' Each phase's error-condition word is already held as a number on UserMode, not read
            ' through GetUInteger, and ErrorConditionType_Update spreads it over that phase's
            ' seven check boxes.
            clsUserMode.ErrorConditionType_Update(uiWorkData, CheckBoxCCW2ndClutch, CheckBoxCCW2ndOverAngle, CheckBoxCCW2ndUnderAngle, CheckBoxCCW2ndOverTime, CheckBoxCCW2ndUnderTime, CheckBoxCCW2ndOverCurrent, CheckBoxCCW2ndUnderCurrent)

            '--- 3rd ------------------------------------------------------------
            uiWorkData = UserMode.G_uiInit3rdErrorConditionTypeCCW
            clsUserMode.ErrorConditionType_Update(uiWorkData, CheckBoxCCW3rdClutch, CheckBoxCCW3rdOverAngle, CheckBoxCCW3rdUnderAngle, CheckBoxCCW3rdOverTime, CheckBoxCCW3rdUnderTime, CheckBoxCCW3rdOverCurrent, CheckBoxCCW3rdUnderCurrent)

            '--- 4th ------------------------------------------------------------
            uiWorkData = UserMode.G_uiInit4thErrorConditionTypeCCW
            clsUserMode.ErrorConditionType_Update(uiWorkData, CheckBoxCCW4thClutch, CheckBoxCCW4thOverAngle, CheckBoxCCW4thUnderAngle, CheckBoxCCW4thOverTime, CheckBoxCCW4thUnderTime, CheckBoxCCW4thOverCurrent, CheckBoxCCW4thUnderCurrent)

            '--- 5th ------------------------------------------------------------
            uiWorkData = UserMode.G_uiInit5thErrorConditionTypeCCW
            clsUserMode.ErrorConditionType_Update(uiWorkData, CheckBoxCCW5thClutch, CheckBoxCCW5thOverAngle, CheckBoxCCW5thUnderAngle, CheckBoxCCW5thOverTime, CheckBoxCCW5thUnderTime, CheckBoxCCW5thOverCurrent, CheckBoxCCW5thUnderCurrent)

            '--- 6th ------------------------------------------------------------
            uiWorkData = UserMode.G_uiInit6thErrorConditionTypeCCW
            clsUserMode.ErrorConditionType_Update(uiWorkData, CheckBoxCCW6thClutch, CheckBoxCCW6thOverAngle, CheckBoxCCW6thUnderAngle, CheckBoxCCW6thOverTime, CheckBoxCCW6thUnderTime, CheckBoxCCW6thOverCurrent, CheckBoxCCW6thUnderCurrent)

            '--- 7th ------------------------------------------------------------
            uiWorkData = UserMode.G_uiInit7thErrorConditionTypeCCW
            ' After this call every phase's error check boxes are set. The numeric limits that
            ' follow are loaded whether or not their boxes are checked.
            clsUserMode.ErrorConditionType_Update(uiWorkData, CheckBoxCCW7thClutch, CheckBoxCCW7thOverAngle, CheckBoxCCW7thUnderAngle, CheckBoxCCW7thOverTime, CheckBoxCCW7thUnderTime, CheckBoxCCW7thOverCurrent, CheckBoxCCW7thUnderCurrent)

            '--------------------------------------------------------------------------
            ' 不良条件値
            '--------------------------------------------------------------------------
            '--- 1st ------------------------------------------------------------
            ' 過締め角度上限値
            NumericUpDownCCW1stOverAngle.Value = UserMode.G_InitErrorConditionOverAngleValueCCW.ui1stAngle
            ' 空転角度下限値
            NumericUpDownCCW1stUnderAngle.Value = UserMode.G_InitErrorConditionUnderAngleValueCCW.ui1stAngle
            ' 過締め時間上限値
            NumericUpDownCCW1stOverTime.Value = UserMode.G_InitErrorConditionOverTimeValueCCW.d1stTime
            ' 空転時間下限値
            NumericUpDownCCW1stUnderTime.Value = UserMode.G_InitErrorConditionUnderTimeValueCCW.d1stTime
            ' 過電流
            NumericUpDownCCW1stOverCurrent.Value = UserMode.G_InitErrorConditionOverCurrentValueCCW.d1stCurrent
            ' 低電流
            NumericUpDownCCW1stUnderCurrent.Value = UserMode.G_InitErrorConditionUnderCurrentValueCCW.d1stCurrent

            '--- 2nd ------------------------------------------------------------
            ' 過締め角度上限値
            NumericUpDownCCW2ndOverAngle.Value = UserMode.G_InitErrorConditionOverAngleValueCCW.ui2ndAngle
            ' 空転角度下限値
            NumericUpDownCCW2ndUnderAngle.Value = UserMode.G_InitErrorConditionUnderAngleValueCCW.ui2ndAngle
            ' 過締め時間上限値
            NumericUpDownCCW2ndOverTime.Value = UserMode.G_InitErrorConditionOverTimeValueCCW.d2ndTime
            ' 空転時間下限値
            NumericUpDownCCW2ndUnderTime.Value = UserMode.G_InitErrorConditionUnderTimeValueCCW.d2ndTime
            ' 過電流
            NumericUpDownCCW2ndOverCurrent.Value = UserMode.G_InitErrorConditionOverCurrentValueCCW.d2ndCurrent
            ' 低電流
            NumericUpDownCCW2ndUnderCurrent.Value = UserMode.G_InitErrorConditionUnderCurrentValueCCW.d2ndCurrent

            '--- 3rd ------------------------------------------------------------
            ' 過締め角度上限値
            NumericUpDownCCW3rdOverAngle.Value = UserMode.G_InitErrorConditionOverAngleValueCCW.ui3rdAngle
            ' 空転角度下限値
            NumericUpDownCCW3rdUnderAngle.Value = UserMode.G_InitErrorConditionUnderAngleValueCCW.ui3rdAngle
            ' 過締め時間上限値
            NumericUpDownCCW3rdOverTime.Value = UserMode.G_InitErrorConditionOverTimeValueCCW.d3rdTime
            ' 空転時間下限値
            NumericUpDownCCW3rdUnderTime.Value = UserMode.G_InitErrorConditionUnderTimeValueCCW.d3rdTime
            ' 過電流
            NumericUpDownCCW3rdOverCurrent.Value = UserMode.G_InitErrorConditionOverCurrentValueCCW.d3rdCurrent
            ' 低電流
            NumericUpDownCCW3rdUnderCurrent.Value = UserMode.G_InitErrorConditionUnderCurrentValueCCW.d3rdCurrent

            '--- 4th ------------------------------------------------------------
            ' 過締め角度上限値
            NumericUpDownCCW4thOverAngle.Value = UserMode.G_InitErrorConditionOverAngleValueCCW.ui4thAngle
            ' 空転角度下限値
            NumericUpDownCCW4thUnderAngle.Value = UserMode.G_InitErrorConditionUnderAngleValueCCW.ui4thAngle
            ' 過締め時間上限値
            NumericUpDownCCW4thOverTime.Value = UserMode.G_InitErrorConditionOverTimeValueCCW.d4thTime
            ' 空転時間下限値
            NumericUpDownCCW4thUnderTime.Value = UserMode.G_InitErrorConditionUnderTimeValueCCW.d4thTime
            ' 過電流
            NumericUpDownCCW4thOverCurrent.Value = UserMode.G_InitErrorConditionOverCurrentValueCCW.d4thCurrent
            ' 低電流
            NumericUpDownCCW4thUnderCurrent.Value = UserMode.G_InitErrorConditionUnderCurrentValueCCW.d4thCurrent

            '--- 5th ------------------------------------------------------------
            ' 過締め角度上限値
            NumericUpDownCCW5thOverAngle.Value = UserMode.G_InitErrorConditionOverAngleValueCCW.ui5thAngle
            ' 空転角度下限値
            NumericUpDownCCW5thUnderAngle.Value = UserMode.G_InitErrorConditionUnderAngleValueCCW.ui5thAngle
            ' 過締め時間上限値
            NumericUpDownCCW5thOverTime.Value = UserMode.G_InitErrorConditionOverTimeValueCCW.d5thTime
            ' 空転時間下限値
            NumericUpDownCCW5thUnderTime.Value = UserMode.G_InitErrorConditionUnderTimeValueCCW.d5thTime
            ' 過電流
            NumericUpDownCCW5thOverCurrent.Value = UserMode.G_InitErrorConditionOverCurrentValueCCW.d5thCurrent
            ' 低電流
            NumericUpDownCCW5thUnderCurrent.Value = UserMode.G_InitErrorConditionUnderCurrentValueCCW.d5thCurrent

            '--- 6th ------------------------------------------------------------
            ' 過締め角度上限値
            NumericUpDownCCW6thOverAngle.Value = UserMode.G_InitErrorConditionOverAngleValueCCW.ui6thAngle
            ' 空転角度下限値
            NumericUpDownCCW6thUnderAngle.Value = UserMode.G_InitErrorConditionUnderAngleValueCCW.ui6thAngle
            ' 過締め時間上限値
            NumericUpDownCCW6thOverTime.Value = UserMode.G_InitErrorConditionOverTimeValueCCW.d6thTime
            ' 空転時間下限値
            NumericUpDownCCW6thUnderTime.Value = UserMode.G_InitErrorConditionUnderTimeValueCCW.d6thTime
            ' 過電流
            NumericUpDownCCW6thOverCurrent.Value = UserMode.G_InitErrorConditionOverCurrentValueCCW.d6thCurrent
            ' 低電流
            NumericUpDownCCW6thUnderCurrent.Value = UserMode.G_InitErrorConditionUnderCurrentValueCCW.d6thCurrent

            '--- 7th ------------------------------------------------------------
            ' 過締め角度上限値
            NumericUpDownCCW7thOverAngle.Value = UserMode.G_InitErrorConditionOverAngleValueCCW.ui7thAngle
            ' 空転角度下限値
            NumericUpDownCCW7thUnderAngle.Value = UserMode.G_InitErrorConditionUnderAngleValueCCW.ui7thAngle
            ' 過締め時間上限値
            NumericUpDownCCW7thOverTime.Value = UserMode.G_InitErrorConditionOverTimeValueCCW.d7thTime
            ' 空転時間下限値
            NumericUpDownCCW7thUnderTime.Value = UserMode.G_InitErrorConditionUnderTimeValueCCW.d7thTime
            ' 過電流
            NumericUpDownCCW7thOverCurrent.Value = UserMode.G_InitErrorConditionOverCurrentValueCCW.d7thCurrent
            ' 低電流
            NumericUpDownCCW7thUnderCurrent.Value = UserMode.G_InitErrorConditionUnderCurrentValueCCW.d7thCurrent

#Region "この時点で確定しているINI設定（現状のカレント個所へコピーする）"
            UserMode.G_AngleCCW.ui1stAngle = UserMode.G_AngleCCW.ui1stAngle
            UserMode.G_AngleCCW.ui2ndAngle = UserMode.G_AngleCCW.ui2ndAngle
            UserMode.G_AngleCCW.ui3rdAngle = UserMode.G_AngleCCW.ui3rdAngle
            UserMode.G_AngleCCW.ui4thAngle = UserMode.G_AngleCCW.ui4thAngle
            UserMode.G_AngleCCW.ui5thAngle = UserMode.G_AngleCCW.ui5thAngle
            UserMode.G_AngleCCW.ui6thAngle = UserMode.G_AngleCCW.ui6thAngle
            UserMode.G_AngleCCW.ui7thAngle = UserMode.G_AngleCCW.ui7thAngle
            UserMode.G_TimeCCW.d1stTime = UserMode.G_TimeCCW.d1stTime
            UserMode.G_TimeCCW.d2ndTime = UserMode.G_TimeCCW.d2ndTime
            UserMode.G_TimeCCW.d3rdTime = UserMode.G_TimeCCW.d3rdTime
            UserMode.G_TimeCCW.d4thTime = UserMode.G_TimeCCW.d4thTime
            UserMode.G_TimeCCW.d5thTime = UserMode.G_TimeCCW.d5thTime
            UserMode.G_TimeCCW.d6thTime = UserMode.G_TimeCCW.d6thTime
            UserMode.G_TimeCCW.d7thTime = UserMode.G_TimeCCW.d7thTime
            ' The working current record is copied from the initial one, the same values the
            ' Condition2 controls received, so the screen and G_CurrentCCW agree after loading.
            UserMode.G_CurrentCCW.d1stCurrent = UserMode.G_InitCurrentCCW.d1stCurrent
            UserMode.G_CurrentCCW.d2ndCurrent = UserMode.G_InitCurrentCCW.d2ndCurrent
            UserMode.G_CurrentCCW.d3rdCurrent = UserMode.G_InitCurrentCCW.d3rdCurrent
            UserMode.G_CurrentCCW.d4thCurrent = UserMode.G_InitCurrentCCW.d4thCurrent
            UserMode.G_CurrentCCW.d5thCurrent = UserMode.G_InitCurrentCCW.d5thCurrent
            UserMode.G_CurrentCCW.d6thCurrent = UserMode.G_InitCurrentCCW.d6thCurrent
            UserMode.G_CurrentCCW.d7thCurrent = UserMode.G_InitCurrentCCW.d7thCurrent
#End Region
#End Region

#Region "高速データ取得用"
            '角度データ（内部格納単位）
            G_CCWAngleBuf.i1stAngle = -1
            ' -1 is written to all seven angle slots on every call. The angles loaded above are
            ' unsigned, so none of them can equal this marker.
            G_CCWAngleBuf.i2ndAngle = -1
            G_CCWAngleBuf.i3rdAngle = -1
            G_CCWAngleBuf.i4thAngle = -1
            G_CCWAngleBuf.i5thAngle = -1
            G_CCWAngleBuf.i6thAngle = -1
            G_CCWAngleBuf.i7thAngle = -1

            '時間データ（内部格納単位）
            G_CCWTimeBuf.d1stTime = -1
            ' The time slots get the same -1 on each call, so readings from an earlier run do not
            ' survive re-initialisation.
            G_CCWTimeBuf.d2ndTime = -1
            G_CCWTimeBuf.d3rdTime = -1
            G_CCWTimeBuf.d4thTime = -1
            G_CCWTimeBuf.d5thTime = -1
            G_CCWTimeBuf.d6thTime = -1
            G_CCWTimeBuf.d7thTime = -1

            '電流データ（内部格納単位）
            G_CCWCurrentBuf.d1stCurrent = -1
            ' The current slots are reset the same way. This reset is the last step and does not
            ' happen if any earlier step threw.
            G_CCWCurrentBuf.d2ndCurrent = -1
            G_CCWCurrentBuf.d3rdCurrent = -1
            G_CCWCurrentBuf.d4thCurrent = -1
            G_CCWCurrentBuf.d5thCurrent = -1
            G_CCWCurrentBuf.d6thCurrent = -1
            G_CCWCurrentBuf.d7thCurrent = -1
#End Region

        Catch ex As Exception
            ' The modal message box is shown before the log is written, so the log entry appears
            ' only after the user closes the dialog. The exception is not rethrown, so the caller
            ' sees a normal return.
            MessageBox.Show(My.Resources.MSG_ERR_REFLECT, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            ' Only the method name and ex.Message are logged; the stack trace is not recorded.
            clsCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try

    End Sub

#End Region
End Class
