' Turns the device's replies about the CCW phase settings into values on the form's controls and
' in shared global state, and builds the request string that asks for those settings.
' SetCCWFunction unpacks, for seven phases, the direction, last-phase flag, torque judgement, OK
' signal, wait condition, brake and speed. SetCCWPhaseType unpacks each phase's completion
' condition type and its time or angle value. When SetCCWPhaseType converts between time and
' angle, it reads the speed controls that SetCCWFunction fills, so the speed data must be applied
' first for those conversions to use it. Both decoders copy what they apply into the Before
' globals and the gear-ratio globals. They return 0 on success, and on any exception they log it
' and return -1, keeping whatever was applied before the failure.
Option Compare Text

Imports System.Text

Partial Public Class UserMode
    'address

    'Maxデータ保持用

    '変更前データ保持用

    '回転数保持用

    Public Function SetCCWFunction(ByVal MF As RalsanexForm, ByVal strData1 As String, ByVal strData2 As String) As Integer
        ' strData1 is cut into six 4-character fields at offsets 0, 4, 8, 12, 16 and 20, so it
        ' needs at least 24 characters. strData2 holds seven speed fields and needs at least 28. A
        ' shorter string makes Substring throw, which ends in the Catch with -1.
        Dim strBin As String = String.Empty
        Dim uiTemp As UInt32 = 0
        Dim uiSpeed1st As UInt32 = 0
        Dim uiSpeed2nd As UInt32 = 0
        Dim uiSpeed3rd As UInt32 = 0
        Dim uiSpeed4th As UInt32 = 0
        Dim uiSpeed5th As UInt32 = 0
        Dim uiSpeed6th As UInt32 = 0
        Dim uiSpeed7th As UInt32 = 0
        Dim dTemp As Double = 0
        ' udtComLib is used only for the log call in the Catch; the rounding helpers below are
        ' called through the CommonLib type itself.
        Dim udtComLib As New CommonLib

        Try
            '回転方向
            uiTemp = GetUInteger(strData1.Substring(0, 4))
            ' Each 4-character field packs seven 2-bit phase values. The number is written in base
            ' 2 and left-padded to 14 digits, so the 1st phase is the last two digits and the 7th
            ' phase the first two. For example, 6 gives 00000000000110, so the 1st phase reads 10
            ' (2) and the 2nd reads 01 (1).
            strBin = Convert.ToString(uiTemp, 2)
            ' PadLeft only adds zeros and never shortens the string, so the fixed 2-digit offsets
            ' line up only while the field value is below 16384 (14 bits).
            strBin = strBin.PadLeft(14, "0"c)

            ' Substring(0, 2) is the top pair, which belongs to the 7th phase. This section runs
            ' from the 7th phase down to the 1st, and the later sections run from the 1st up to
            ' the 7th, but each phase always takes the same pair.
            uiTemp = Convert.ToInt32(strBin.Substring(0, 2), 2)
            ' Only the direction updates also receive the phase's slot in G_PhaseCCWBefore and a
            ' True flag; the other sections pass just the 2-bit value and the control.
            PhaseDirectionSetting_Update(uiTemp, MF.ComboBoxCCW7thDirection, G_PhaseCCWBefore.ui7thPhase, True)

            uiTemp = Convert.ToInt32(strBin.Substring(2, 2), 2)
            PhaseDirectionSetting_Update(uiTemp, MF.ComboBoxCCW6thDirection, G_PhaseCCWBefore.ui6thPhase, True)

            uiTemp = Convert.ToInt32(strBin.Substring(4, 2), 2)
            PhaseDirectionSetting_Update(uiTemp, MF.ComboBoxCCW5thDirection, G_PhaseCCWBefore.ui5thPhase, True)

            uiTemp = Convert.ToInt32(strBin.Substring(6, 2), 2)
            PhaseDirectionSetting_Update(uiTemp, MF.ComboBoxCCW4thDirection, G_PhaseCCWBefore.ui4thPhase, True)

            uiTemp = Convert.ToInt32(strBin.Substring(8, 2), 2)
            PhaseDirectionSetting_Update(uiTemp, MF.ComboBoxCCW3rdDirection, G_PhaseCCWBefore.ui3rdPhase, True)

            uiTemp = Convert.ToInt32(strBin.Substring(10, 2), 2)
            PhaseDirectionSetting_Update(uiTemp, MF.ComboBoxCCW2ndDirection, G_PhaseCCWBefore.ui2ndPhase, True)

            uiTemp = Convert.ToInt32(strBin.Substring(12, 2), 2)
            PhaseDirectionSetting_Update(uiTemp, MF.ComboBoxCCW1stDirection, G_PhaseCCWBefore.ui1stPhase, True)
            '*****************************************************************************

            'トルク判定
            uiTemp = GetUInteger(strData1.Substring(8, 4))
            ' The torque judgement field sits at offset 8 of strData1, uses the same 2-bit layout,
            ' and is applied to check boxes.
            strBin = Convert.ToString(uiTemp, 2)
            strBin = strBin.PadLeft(14, "0"c)

            uiTemp = Convert.ToInt32(strBin.Substring(12, 2), 2)
            ' This section and the OK signal, wait and brake sections reach their controls through
            ' the RalsanexForm name. The direction, last-phase and speed sections go through the
            ' MF argument instead.
            WorkOKSetting_Update(uiTemp, RalsanexForm.CheckBoxCCW1stJudgement)

            uiTemp = Convert.ToInt32(strBin.Substring(10, 2), 2)
            WorkOKSetting_Update(uiTemp, RalsanexForm.CheckBoxCCW2ndJudgement)

            uiTemp = Convert.ToInt32(strBin.Substring(8, 2), 2)
            WorkOKSetting_Update(uiTemp, RalsanexForm.CheckBoxCCW3rdJudgement)

            uiTemp = Convert.ToInt32(strBin.Substring(6, 2), 2)
            WorkOKSetting_Update(uiTemp, RalsanexForm.CheckBoxCCW4thJudgement)

            uiTemp = Convert.ToInt32(strBin.Substring(4, 2), 2)
            WorkOKSetting_Update(uiTemp, RalsanexForm.CheckBoxCCW5thJudgement)

            uiTemp = Convert.ToInt32(strBin.Substring(2, 2), 2)
            WorkOKSetting_Update(uiTemp, RalsanexForm.CheckBoxCCW6thJudgement)

            uiTemp = Convert.ToInt32(strBin.Substring(0, 2), 2)
            WorkOKSetting_Update(uiTemp, RalsanexForm.CheckBoxCCW7thJudgement)
            '*****************************************************************************

            'OK信号
            uiTemp = GetUInteger(strData1.Substring(12, 4))
            ' The OK signal field is at offset 12 and feeds one combo box per phase.
            strBin = Convert.ToString(uiTemp, 2)
            strBin = strBin.PadLeft(14, "0"c)

            uiTemp = Convert.ToInt32(strBin.Substring(12, 2), 2)
            OKIndicateSetting_Update(uiTemp, RalsanexForm.ComboBoxCCW1stOKIndicate)

            uiTemp = Convert.ToInt32(strBin.Substring(10, 2), 2)
            OKIndicateSetting_Update(uiTemp, RalsanexForm.ComboBoxCCW2ndOKIndicate)

            uiTemp = Convert.ToInt32(strBin.Substring(8, 2), 2)
            OKIndicateSetting_Update(uiTemp, RalsanexForm.ComboBoxCCW3rdOKIndicate)

            uiTemp = Convert.ToInt32(strBin.Substring(6, 2), 2)
            OKIndicateSetting_Update(uiTemp, RalsanexForm.ComboBoxCCW4thOKIndicate)

            uiTemp = Convert.ToInt32(strBin.Substring(4, 2), 2)
            OKIndicateSetting_Update(uiTemp, RalsanexForm.ComboBoxCCW5thOKIndicate)

            uiTemp = Convert.ToInt32(strBin.Substring(2, 2), 2)
            OKIndicateSetting_Update(uiTemp, RalsanexForm.ComboBoxCCW6thOKIndicate)

            uiTemp = Convert.ToInt32(strBin.Substring(0, 2), 2)
            OKIndicateSetting_Update(uiTemp, RalsanexForm.ComboBoxCCW7thOKIndicate)
            '*****************************************************************************

            'ウェイト条件(和集合)
            uiTemp = GetUInteger(strData1.Substring(16, 4))
            ' The wait condition field is at offset 16, with the same phase order as above.
            strBin = Convert.ToString(uiTemp, 2)
            strBin = strBin.PadLeft(14, "0"c)

            uiTemp = Convert.ToInt32(strBin.Substring(12, 2), 2)
            WaitConditionSetting_Update(uiTemp, RalsanexForm.ComboBoxCCW1stWaitCondition)

            uiTemp = Convert.ToInt32(strBin.Substring(10, 2), 2)
            WaitConditionSetting_Update(uiTemp, RalsanexForm.ComboBoxCCW2ndWaitCondition)

            uiTemp = Convert.ToInt32(strBin.Substring(8, 2), 2)
            WaitConditionSetting_Update(uiTemp, RalsanexForm.ComboBoxCCW3rdWaitCondition)

            uiTemp = Convert.ToInt32(strBin.Substring(6, 2), 2)
            WaitConditionSetting_Update(uiTemp, RalsanexForm.ComboBoxCCW4thWaitCondition)

            uiTemp = Convert.ToInt32(strBin.Substring(4, 2), 2)
            WaitConditionSetting_Update(uiTemp, RalsanexForm.ComboBoxCCW5thWaitCondition)

            uiTemp = Convert.ToInt32(strBin.Substring(2, 2), 2)
            WaitConditionSetting_Update(uiTemp, RalsanexForm.ComboBoxCCW6thWaitCondition)

            uiTemp = Convert.ToInt32(strBin.Substring(0, 2), 2)
            WaitConditionSetting_Update(uiTemp, RalsanexForm.ComboBoxCCW7thWaitCondition)
            '*****************************************************************************

            'ブレーキ・弱打
            uiTemp = GetUInteger(strData1.Substring(20, 4))
            ' The brake field is at offset 20, the last of the six fields in strData1.
            strBin = Convert.ToString(uiTemp, 2)
            strBin = strBin.PadLeft(14, "0"c)

            uiTemp = Convert.ToInt32(strBin.Substring(12, 2), 2)
            BrakeSetting_Update(uiTemp, RalsanexForm.ComboBoxCCW1stPhaseBrake)

            uiTemp = Convert.ToInt32(strBin.Substring(10, 2), 2)
            BrakeSetting_Update(uiTemp, RalsanexForm.ComboBoxCCW2ndPhaseBrake)

            uiTemp = Convert.ToInt32(strBin.Substring(8, 2), 2)
            BrakeSetting_Update(uiTemp, RalsanexForm.ComboBoxCCW3rdPhaseBrake)

            uiTemp = Convert.ToInt32(strBin.Substring(6, 2), 2)
            BrakeSetting_Update(uiTemp, RalsanexForm.ComboBoxCCW4thPhaseBrake)

            uiTemp = Convert.ToInt32(strBin.Substring(4, 2), 2)
            BrakeSetting_Update(uiTemp, RalsanexForm.ComboBoxCCW5thPhaseBrake)

            uiTemp = Convert.ToInt32(strBin.Substring(2, 2), 2)
            BrakeSetting_Update(uiTemp, RalsanexForm.ComboBoxCCW6thPhaseBrake)

            uiTemp = Convert.ToInt32(strBin.Substring(0, 2), 2)
            BrakeSetting_Update(uiTemp, RalsanexForm.ComboBoxCCW7thPhaseBrake)
            '*****************************************************************************

            '最終Phase
            uiTemp = GetUInteger(strData1.Substring(4, 4))
            ' The last-phase field is at offset 4, between direction and torque, although it is
            ' decoded after the brake field.
            strBin = Convert.ToString(uiTemp, 2)
            strBin = strBin.PadLeft(14, "0"c)

            'UIチェック初期化
            MF.CheckBoxCCW1stLastPhase.Checked = False
            MF.CheckBoxCCW2ndLastPhase.Checked = False
            MF.CheckBoxCCW3rdLastPhase.Checked = False
            MF.CheckBoxCCW4thLastPhase.Checked = False
            MF.CheckBoxCCW5thLastPhase.Checked = False
            MF.CheckBoxCCW6thLastPhase.Checked = False
            MF.CheckBoxCCW7thLastPhase.Checked = False

            uiTemp = Convert.ToInt32(strBin.Substring(12, 2), 2)
            LastPhaseSetting_Update(uiTemp, MF.CheckBoxCCW1stLastPhase)

            uiTemp = Convert.ToInt32(strBin.Substring(10, 2), 2)
            LastPhaseSetting_Update(uiTemp, MF.CheckBoxCCW2ndLastPhase)

            uiTemp = Convert.ToInt32(strBin.Substring(8, 2), 2)
            LastPhaseSetting_Update(uiTemp, MF.CheckBoxCCW3rdLastPhase)

            uiTemp = Convert.ToInt32(strBin.Substring(6, 2), 2)
            LastPhaseSetting_Update(uiTemp, MF.CheckBoxCCW4thLastPhase)

            uiTemp = Convert.ToInt32(strBin.Substring(4, 2), 2)
            LastPhaseSetting_Update(uiTemp, MF.CheckBoxCCW5thLastPhase)

            uiTemp = Convert.ToInt32(strBin.Substring(2, 2), 2)
            LastPhaseSetting_Update(uiTemp, MF.CheckBoxCCW6thLastPhase)

            uiTemp = Convert.ToInt32(strBin.Substring(0, 2), 2)
            LastPhaseSetting_Update(uiTemp, MF.CheckBoxCCW7thLastPhase)
            '*****************************************************************************

            '第1Phaseの速度
            '第2Phaseの速度
            '第3Phaseの速度
            '第4Phaseの速度
            '第5Phaseの速度
            '第6Phaseの速度
            '第7Phaseの速度
            uiSpeed1st = GetUInteger(strData2.Substring(0, 4))
            ' Speeds follow in phase order, one every 4 characters: the 1st at offset 0 through
            ' the 7th at offset 24.
            uiSpeed2nd = GetUInteger(strData2.Substring(4, 4))
            uiSpeed3rd = GetUInteger(strData2.Substring(8, 4))
            uiSpeed4th = GetUInteger(strData2.Substring(12, 4))
            uiSpeed5th = GetUInteger(strData2.Substring(16, 4))
            uiSpeed6th = GetUInteger(strData2.Substring(20, 4))
            uiSpeed7th = GetUInteger(strData2.Substring(24, 4))

            ' Each raw speed is scaled by GetSpeedDisp with that phase's G_SpeedMax and
            ' G_SpeedMin, then passed through ToRoundIncrement with G_uiRotationCount before it
            ' goes into the NumericUpDown. Setting a Value outside the control's Minimum to
            ' Maximum range throws ArgumentOutOfRangeException. That ends the method in the Catch
            ' and leaves the later phases and the globals below unchanged.
            MF.NumericUpDownCCW1stSpeed.Value = CommonLib.ToRoundIncrement(GetSpeedDisp(uiSpeed1st, G_SpeedMax.ui1stSpeed, _
                G_SpeedMin.ui1stSpeed), G_uiRotationCount)
            MF.NumericUpDownCCW2ndSpeed.Value = CommonLib.ToRoundIncrement(GetSpeedDisp(uiSpeed2nd, G_SpeedMax.ui2ndSpeed, _
                G_SpeedMin.ui2ndSpeed), G_uiRotationCount)
            MF.NumericUpDownCCW3rdSpeed.Value = CommonLib.ToRoundIncrement(GetSpeedDisp(uiSpeed3rd, G_SpeedMax.ui3rdSpeed, _
                G_SpeedMin.ui3rdSpeed), G_uiRotationCount)
            MF.NumericUpDownCCW4thSpeed.Value = CommonLib.ToRoundIncrement(GetSpeedDisp(uiSpeed4th, G_SpeedMax.ui4thSpeed, _
                G_SpeedMin.ui4thSpeed), G_uiRotationCount)
            MF.NumericUpDownCCW5thSpeed.Value = CommonLib.ToRoundIncrement(GetSpeedDisp(uiSpeed5th, G_SpeedMax.ui5thSpeed, _
                G_SpeedMin.ui5thSpeed), G_uiRotationCount)
            MF.NumericUpDownCCW6thSpeed.Value = CommonLib.ToRoundIncrement(GetSpeedDisp(uiSpeed6th, G_SpeedMax.ui6thSpeed, _
                G_SpeedMin.ui6thSpeed), G_uiRotationCount)
            MF.NumericUpDownCCW7thSpeed.Value = CommonLib.ToRoundIncrement(GetSpeedDisp(uiSpeed7th, G_SpeedMax.ui7thSpeed, _
                G_SpeedMin.ui7thSpeed), G_uiRotationCount)
            '*****************************************************************************

            '前データを更新
            G_SpeedCCWBefore.ui1stSpeed = MF.NumericUpDownCCW1stSpeed.Value
            ' The Before speeds are read back from the controls, not taken from the computed
            ' numbers, so they hold exactly what each control accepted. These are the same values
            ' SetCCWPhaseType reads from these controls.
            G_SpeedCCWBefore.ui2ndSpeed = MF.NumericUpDownCCW2ndSpeed.Value
            G_SpeedCCWBefore.ui3rdSpeed = MF.NumericUpDownCCW3rdSpeed.Value
            G_SpeedCCWBefore.ui4thSpeed = MF.NumericUpDownCCW4thSpeed.Value
            G_SpeedCCWBefore.ui5thSpeed = MF.NumericUpDownCCW5thSpeed.Value
            G_SpeedCCWBefore.ui6thSpeed = MF.NumericUpDownCCW6thSpeed.Value
            G_SpeedCCWBefore.ui7thSpeed = MF.NumericUpDownCCW7thSpeed.Value

            'スピードベースの1次減速比を計算
            '▼扱う範囲はMaxの範囲位としてG_dGearRationする
            dTemp = G_dGearRation * MF.NumericUpDownCCW1stSpeed.Value
            ' The speed-based gear figure is G_dGearRation times the displayed speed, passed
            ' through ToHalfAdjust with 2 and stored on the form's G_dGearRation_SpeedBaseCCW. The
            ' angle-based figures in SetCCWPhaseType are stored without this rounding step.
            dTemp = CommonLib.ToHalfAdjust(dTemp, 2)
            RalsanexForm.G_dGearRation_SpeedBaseCCW.d1stSpeed = dTemp

            dTemp = G_dGearRation * MF.NumericUpDownCCW2ndSpeed.Value
            dTemp = CommonLib.ToHalfAdjust(dTemp, 2)
            RalsanexForm.G_dGearRation_SpeedBaseCCW.d2ndSpeed = dTemp

            dTemp = G_dGearRation * MF.NumericUpDownCCW3rdSpeed.Value
            dTemp = CommonLib.ToHalfAdjust(dTemp, 2)
            RalsanexForm.G_dGearRation_SpeedBaseCCW.d3rdSpeed = dTemp

            dTemp = G_dGearRation * MF.NumericUpDownCCW4thSpeed.Value
            dTemp = CommonLib.ToHalfAdjust(dTemp, 2)
            RalsanexForm.G_dGearRation_SpeedBaseCCW.d4thSpeed = dTemp

            dTemp = G_dGearRation * MF.NumericUpDownCCW5thSpeed.Value
            dTemp = CommonLib.ToHalfAdjust(dTemp, 2)
            RalsanexForm.G_dGearRation_SpeedBaseCCW.d5thSpeed = dTemp

            dTemp = G_dGearRation * MF.NumericUpDownCCW6thSpeed.Value
            dTemp = CommonLib.ToHalfAdjust(dTemp, 2)
            RalsanexForm.G_dGearRation_SpeedBaseCCW.d6thSpeed = dTemp

            dTemp = G_dGearRation * MF.NumericUpDownCCW7thSpeed.Value
            dTemp = CommonLib.ToHalfAdjust(dTemp, 2)
            RalsanexForm.G_dGearRation_SpeedBaseCCW.d7thSpeed = dTemp
            '*****************************************************************************

        Catch ex As Exception
            ' Any exception from parsing, slicing or a control assignment is logged under this
            ' method's name with its message and reported as -1. Controls and globals already set
            ' stay as they are.
            udtComLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            Return -1

        End Try

        ' 0 means every section, from direction through the gear figures, was applied.
        Return 0

    End Function

    ''' <summary>
    ''' Builds one request that asks for two things, the CCW phase types and the CCW condition times
    ''' or angles, with the checksum placed between the command part and the trailing data.
    ''' </summary>
    Public Function GetStrRequestCCWPhaseType() As String
        ' The request part is made of a zero header, the first command, a second zero header, the
        ' second command and USER_MODE_ADDRESS. Both commands and the address go through
        ' ConvertLsbFirst.
        Dim strRequest As String = String.Empty
        Dim strData2 As String = String.Empty
        Dim sbRequest As New StringBuilder
        Dim sbData2 As New StringBuilder
        Dim udtComLib As New CommonLib
        Dim udtComm As New CommunicationLib

        '固定部
        sbRequest.Append(udtComm.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbRequest.Append(udtComm.GetStrCSHex(0))

        'コマンド
        'CCW
        sbRequest.Append(udtComLib.ConvertLsbFirst(COMMAND_CCW_PHASE_TYPE_STRING))

        ' A second zero SC/CS block comes before the second command, so one request carries both
        ' command codes.
        sbRequest.Append(udtComm.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbRequest.Append(udtComm.GetStrCSHex(0))

        'CCW
        sbRequest.Append(udtComLib.ConvertLsbFirst(COMMAND_CCW_PHASE_CONDITION_TIME_ANGLE_STRING))

        'アドレス
        'データ
        sbRequest.Append(udtComLib.ConvertLsbFirst(USER_MODE_ADDRESS))

        ' The trailing data is the current minute, the current second and
        ' CommunicationLib.G_strAuth, so the request text and its checksum can change from one
        ' call to the next.
        sbData2.Append(udtComLib.GetStrNowMinute)
        sbData2.Append(udtComLib.GetStrNowSecond)
        sbData2.Append(CommunicationLib.G_strAuth)

        'CS
        strData2 = udtComm.GetStrCheckSum(sbRequest.ToString & sbData2.ToString)

        'EOA
        strRequest = sbRequest.ToString & strData2 & sbData2.ToString

        ' GetStrCheckSum covers the request part and the trailing data together, but the result
        ' sits between them in the returned string: request, checksum, then minute, second and
        ' auth.
        Return strRequest

    End Function

    ''' <summary>
    ''' The condition combos are updated first, then SetCCWConditionMaxSetting runs, then each
    ''' phase's value is decoded as a time or an angle according to its combo. The other quantity is
    ''' derived through the form's conversion methods using that phase's speed control.
    ''' </summary>
    Public Function SetCCWPhaseType(ByVal MF As RalsanexForm, ByVal strData1 As String _
        , ByVal strData2 As String) As Integer
        ' strData1 holds seven 2-character condition types at offsets 0 to 12, so it needs at
        ' least 14 characters. strData2 holds seven 4-character condition values at offsets 0 to
        ' 24, so it needs at least 28.
        Dim udtComLib As New CommonLib
        Dim uiTemp As UInt32 = 0
        Dim uiAngle As UInt32 = 0
        Dim dTime As Double = 0
        Dim strBin As String = String.Empty

        Try
            '上位4byteが動作モード
            '第1Phaseの完了条件
            '第2Phaseの完了条件
            '第3Phaseの完了条件
            '第4Phaseの完了条件
            '第5Phaseの完了条件
            '第6Phaseの完了条件
            '第7Phaseの完了条件
            uiTemp = GetUInteger(strData1.Substring(0, 2))
            ' PhaseConditionType_Update sets both the condition combo box and its unit label. The
            ' combo text it leaves decides below whether the phase value is read as a time or as
            ' an angle.
            PhaseConditionType_Update(uiTemp, MF.ComboBoxCCW1stCondition, MF.LabelCCW1stConditionUnit)

            uiTemp = GetUInteger(strData1.Substring(2, 2))
            PhaseConditionType_Update(uiTemp, MF.ComboBoxCCW2ndCondition, MF.LabelCCW2ndConditionUnit)

            uiTemp = GetUInteger(strData1.Substring(4, 2))
            PhaseConditionType_Update(uiTemp, MF.ComboBoxCCW3rdCondition, MF.LabelCCW3rdConditionUnit)

            uiTemp = GetUInteger(strData1.Substring(6, 2))
            PhaseConditionType_Update(uiTemp, MF.ComboBoxCCW4thCondition, MF.LabelCCW4thConditionUnit)

            uiTemp = GetUInteger(strData1.Substring(8, 2))
            PhaseConditionType_Update(uiTemp, MF.ComboBoxCCW5thCondition, MF.LabelCCW5thConditionUnit)

            uiTemp = GetUInteger(strData1.Substring(10, 2))
            PhaseConditionType_Update(uiTemp, MF.ComboBoxCCW6thCondition, MF.LabelCCW6thConditionUnit)

            uiTemp = GetUInteger(strData1.Substring(12, 2))
            PhaseConditionType_Update(uiTemp, MF.ComboBoxCCW7thCondition, MF.LabelCCW7thConditionUnit)
            '*****************************************************************************

            SetCCWConditionMaxSetting(MF)

            '第1Phaseの完了条件(角度or時間)
            uiTemp = GetUInteger(strData2.Substring(0, 4))

            ' SetCCWConditionMaxSetting has just run, after all seven types were set and before
            ' any condition value is assigned. Text.Equals is an ordinal, case-sensitive
            ' comparison, because Option Compare Text changes only the = operator and Like, not
            ' this call. Any other text, an empty combo included, takes the angle branch.
            If MF.ComboBoxCCW1stCondition.Text.Equals(MF.LIST_ITEM_TIME) Then
                '第1Phaseの完了条件が時間の時
                dTime = GetTimeValue(uiTemp, G_TimeMax.d1stTime)
                ' In time mode the time is the primary value, and the angle is derived from it
                ' using the phase's current speed control. The speeds must therefore already be
                ' loaded for this angle to match them.
                uiAngle = MF.ConvertTimeToAngle(dTime, MF.NumericUpDownCCW1stSpeed.Value, G_AngleMax.ui1stAngle)

                ' The condition control shows the time in time mode and the angle otherwise; both
                ' values are stored in the globals either way.
                MF.NumericUpDownCCW1stCondition.Value = dTime

            Else
                ' In angle mode the raw field is decoded by GetAngleValue with the phase's
                ' G_AngleMax, and the time is derived from that angle and the same speed.
                uiAngle = GetAngleValue(uiTemp, G_AngleMax.ui1stAngle)
                dTime = MF.ConvertAngleToTime(uiAngle, MF.NumericUpDownCCW1stSpeed.Value, G_TimeMax.d1stTime)

                MF.NumericUpDownCCW1stCondition.Value = uiAngle

            End If

            ' The current and Before copies get identical values, so a freshly read phase starts
            ' out unchanged. The angle-based gear figure is G_dGearRation times the angle, stored
            ' unrounded, and it is built from the angle even when the phase is in time mode.
            G_AngleCCW.ui1stAngle = uiAngle
            RalsanexForm.G_dGearRation_AngleBaseCCW.d1stAngle = G_dGearRation * G_AngleCCW.ui1stAngle

            G_AngleCCWBefore.ui1stAngle = uiAngle
            G_TimeCCW.d1stTime = dTime
            G_TimeCCWBefore.d1stTime = dTime

            '第2Phaseの完了条件(角度or時間)
            uiTemp = GetUInteger(strData2.Substring(4, 4))

            ' The 2nd to 7th phases repeat the 1st phase's steps with their own field, combo,
            ' speed control, limits and global slots.
            If MF.ComboBoxCCW2ndCondition.Text.Equals(MF.LIST_ITEM_TIME) Then
                '第2Phaseの完了条件が時間の時
                dTime = GetTimeValue(uiTemp, G_TimeMax.d2ndTime)
                uiAngle = MF.ConvertTimeToAngle(dTime, MF.NumericUpDownCCW2ndSpeed.Value, G_AngleMax.ui2ndAngle)

                MF.NumericUpDownCCW2ndCondition.Value = dTime

            Else
                uiAngle = GetAngleValue(uiTemp, G_AngleMax.ui2ndAngle)
                dTime = MF.ConvertAngleToTime(uiAngle, MF.NumericUpDownCCW2ndSpeed.Value, G_TimeMax.d2ndTime)

                MF.NumericUpDownCCW2ndCondition.Value = uiAngle

            End If

            G_AngleCCW.ui2ndAngle = uiAngle
            RalsanexForm.G_dGearRation_AngleBaseCCW.d2ndAngle = G_dGearRation * G_AngleCCW.ui2ndAngle

            G_AngleCCWBefore.ui2ndAngle = uiAngle
            G_TimeCCW.d2ndTime = dTime
            G_TimeCCWBefore.d2ndTime = dTime

            '第3Phaseの完了条件
            uiTemp = GetUInteger(strData2.Substring(8, 4))

            ' The 3rd phase field is at offset 8 of strData2.
            If MF.ComboBoxCCW3rdCondition.Text.Equals(MF.LIST_ITEM_TIME) Then
                '第3Phaseの完了条件が時間の時
                dTime = GetTimeValue(uiTemp, G_TimeMax.d3rdTime)
                uiAngle = MF.ConvertTimeToAngle(dTime, MF.NumericUpDownCCW3rdSpeed.Value, G_AngleMax.ui3rdAngle)

                MF.NumericUpDownCCW3rdCondition.Value = dTime

            Else
                uiAngle = GetAngleValue(uiTemp, G_AngleMax.ui3rdAngle)
                dTime = MF.ConvertAngleToTime(uiAngle, MF.NumericUpDownCCW3rdSpeed.Value, G_TimeMax.d3rdTime)

                MF.NumericUpDownCCW3rdCondition.Value = uiAngle

            End If

            G_AngleCCW.ui3rdAngle = uiAngle
            RalsanexForm.G_dGearRation_AngleBaseCCW.d3rdAngle = G_dGearRation * G_AngleCCW.ui3rdAngle

            G_AngleCCWBefore.ui3rdAngle = uiAngle
            G_TimeCCW.d3rdTime = dTime
            G_TimeCCWBefore.d3rdTime = dTime

            '第4Phaseの完了条件
            uiTemp = GetUInteger(strData2.Substring(12, 4))

            ' The 4th phase field is at offset 12.
            If MF.ComboBoxCCW4thCondition.Text.Equals(MF.LIST_ITEM_TIME) Then
                '第4Phaseの完了条件が時間の時
                dTime = GetTimeValue(uiTemp, G_TimeMax.d4thTime)
                uiAngle = MF.ConvertTimeToAngle(dTime, MF.NumericUpDownCCW4thSpeed.Value, G_AngleMax.ui4thAngle)

                MF.NumericUpDownCCW4thCondition.Value = dTime

            Else
                uiAngle = GetAngleValue(uiTemp, G_AngleMax.ui4thAngle)
                dTime = MF.ConvertAngleToTime(uiAngle, MF.NumericUpDownCCW4thSpeed.Value, G_TimeMax.d4thTime)

                MF.NumericUpDownCCW4thCondition.Value = uiAngle

            End If

            G_AngleCCW.ui4thAngle = uiAngle
            RalsanexForm.G_dGearRation_AngleBaseCCW.d4thAngle = G_dGearRation * G_AngleCCW.ui4thAngle

            G_AngleCCWBefore.ui4thAngle = uiAngle
            G_TimeCCW.d4thTime = dTime
            G_TimeCCWBefore.d4thTime = dTime

            '第5Phaseの完了条件
            uiTemp = GetUInteger(strData2.Substring(16, 4))

            ' The 5th phase field is at offset 16.
            If MF.ComboBoxCCW5thCondition.Text.Equals(MF.LIST_ITEM_TIME) Then
                '第5Phaseの完了条件が時間の時
                dTime = GetTimeValue(uiTemp, G_TimeMax.d5thTime)
                uiAngle = MF.ConvertTimeToAngle(dTime, MF.NumericUpDownCCW5thSpeed.Value, G_AngleMax.ui5thAngle)

                MF.NumericUpDownCCW5thCondition.Value = dTime

            Else
                uiAngle = GetAngleValue(uiTemp, G_AngleMax.ui5thAngle)
                dTime = MF.ConvertAngleToTime(uiAngle, MF.NumericUpDownCCW5thSpeed.Value, G_TimeMax.d5thTime)

                MF.NumericUpDownCCW5thCondition.Value = uiAngle

            End If

            G_AngleCCW.ui5thAngle = uiAngle
            RalsanexForm.G_dGearRation_AngleBaseCCW.d5thAngle = G_dGearRation * G_AngleCCW.ui5thAngle

            G_AngleCCWBefore.ui5thAngle = uiAngle
            G_TimeCCW.d5thTime = dTime
            G_TimeCCWBefore.d5thTime = dTime

            '第6Phaseの完了条件
            uiTemp = GetUInteger(strData2.Substring(20, 4))

            ' The 6th phase field is at offset 20.
            If MF.ComboBoxCCW6thCondition.Text.Equals(MF.LIST_ITEM_TIME) Then
                '第6Phaseの完了条件が時間の時
                dTime = GetTimeValue(uiTemp, G_TimeMax.d6thTime)
                uiAngle = MF.ConvertTimeToAngle(dTime, MF.NumericUpDownCCW6thSpeed.Value, G_AngleMax.ui6thAngle)

                MF.NumericUpDownCCW6thCondition.Value = dTime

            Else
                uiAngle = GetAngleValue(uiTemp, G_AngleMax.ui6thAngle)
                dTime = MF.ConvertAngleToTime(uiAngle, MF.NumericUpDownCCW6thSpeed.Value, G_TimeMax.d6thTime)

                MF.NumericUpDownCCW6thCondition.Value = uiAngle

            End If

            G_AngleCCW.ui6thAngle = uiAngle
            RalsanexForm.G_dGearRation_AngleBaseCCW.d6thAngle = G_dGearRation * G_AngleCCW.ui6thAngle

            G_AngleCCWBefore.ui6thAngle = uiAngle
            G_TimeCCW.d6thTime = dTime
            G_TimeCCWBefore.d6thTime = dTime

            '第7Phaseの完了条件
            uiTemp = GetUInteger(strData2.Substring(24, 4))

            ' The 7th phase field is at offset 24, the last one read, so strData2 must reach 28
            ' characters.
            If MF.ComboBoxCCW7thCondition.Text.Equals(MF.LIST_ITEM_TIME) Then
                '第7Phaseの完了条件が時間の時
                dTime = GetTimeValue(uiTemp, G_TimeMax.d7thTime)
                uiAngle = MF.ConvertTimeToAngle(dTime, MF.NumericUpDownCCW7thSpeed.Value, G_AngleMax.ui7thAngle)

                MF.NumericUpDownCCW7thCondition.Value = dTime

            Else
                uiAngle = GetAngleValue(uiTemp, G_AngleMax.ui7thAngle)
                dTime = MF.ConvertAngleToTime(uiAngle, MF.NumericUpDownCCW7thSpeed.Value, G_TimeMax.d7thTime)

                MF.NumericUpDownCCW7thCondition.Value = uiAngle

            End If

            G_AngleCCW.ui7thAngle = uiAngle
            ' Like the other phases, the stored gear figure for the 7th phase uses the angle just
            ' written to G_AngleCCW.
            RalsanexForm.G_dGearRation_AngleBaseCCW.d7thAngle = G_dGearRation * G_AngleCCW.ui7thAngle

            G_AngleCCWBefore.ui7thAngle = uiAngle
            G_TimeCCW.d7thTime = dTime
            G_TimeCCWBefore.d7thTime = dTime
            '*****************************************************************************

        Catch ex As Exception
            ' A failure in any phase is logged under this method's name and returns -1. Phases
            ' already decoded keep their new control values and globals.
            udtComLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            Return -1

        End Try

        ' 0 means all seven condition types and values were applied.
        Return 0

    End Function

End Class
