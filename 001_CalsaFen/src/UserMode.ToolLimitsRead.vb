' Builds the user-mode query frames that ask the tool for its setting limits, and turns the
' replies into shared limit globals and NumericUpDown ranges on the RalsanexForm. Each GetStr
' function joins two sub-command blocks (SC, CS and an LSB-first command code) and the user-mode
' address, adds a tail of minute, second and G_strAuth, and inserts a checksum of both parts
' between them. Each Set function cuts its two reply strings into 4-character fields, scales them
' and stores or applies seven per-step limits. On any exception a Set function logs it and returns
' -1 instead of 0. SetRotationMinAngleMax reads G_SpeedMaxData, which only
' setStrRequestRestartDelayMaxMin fills in this class, so that reply has to be parsed first.
Partial Public Class UserMode
#Region "確認コマンド"
#End Region

#Region "構造体"
#End Region

#Region "変数"

#End Region

#Region "リスタート時間最大最小問い合わせ"
    '**********************************************************************
    ' Name        :GetStrRequestRestartDelayMaxMin()
    ' Description :再起動時間最大最小問い合わせコマンド作成
    ' Arguments   :void
    ' Return      :問い合わせコマンド
    ' History     :--年--月--日:作成
    '**********************************************************************
    Public Function GetStrRequestRestartDelayMaxMin() As String
        '-- 変数
        Dim strResCmd As String = String.Empty
        ' strFcsData receives the checksum. sbFcsTarget collects the command blocks and
        ' sbSumTarget the time-and-auth tail. They are kept apart so the checksum can be placed
        ' between them.
        Dim strFcsData As String = String.Empty
        Dim sbFcsTarget As New System.Text.StringBuilder
        Dim sbSumTarget As New System.Text.StringBuilder
        Dim ComLib As New CommonLib                                        '共通関数
        Dim CLib As New CommunicationLib                                   '通信関数
        '-- 宣言
        '-- 処理
        '先頭文字コードから作成
        sbFcsTarget.Append(CLib.GetStrSCHex(0, 0, 0, 0, 0, 0)) 'SC
        ' Every block starts with SC and CS built from the same fixed arguments, so the two blocks
        ' differ only in their command code.
        sbFcsTarget.Append(CLib.GetStrCSHex(0))                'CS
        ' The first command code is the literal "0110" rather than a named constant. Like every
        ' code here, it is reordered by ConvertLsbFirst before it is appended.
        sbFcsTarget.Append(ComLib.ConvertLsbFirst("0110"))     'コマンド：回転数前半減数値最大最小/後半再起動時間最大最小
        sbFcsTarget.Append(CLib.GetStrSCHex(0, 0, 0, 0, 0, 0)) 'SC
        sbFcsTarget.Append(CLib.GetStrCSHex(0))                'CS
        ' The second block repeats SC and CS and then carries the maximum-speed code.
        sbFcsTarget.Append(ComLib.ConvertLsbFirst(COMMAND_ROTATION_MAX_STRING))    'コマンド
        ' The user-mode address follows only the second block and closes the command part.
        sbFcsTarget.Append(ComLib.ConvertLsbFirst(USER_MODE_ADDRESS))              'ユーザ設定のアドレス

        'SumData用
        sbSumTarget.Append(ComLib.GetStrNowMinute()) '分
        ' Minute and second are read in two separate calls when the frame is built. Frames built
        ' at different times therefore carry a different tail and a different checksum.
        sbSumTarget.Append(ComLib.GetStrNowSecond()) '秒
        ' G_strAuth is read through the class name, not the CLib instance, and ends the frame.
        sbSumTarget.Append(CommunicationLib.G_strAuth)         'ETX

        ' The checksum covers the command part and the tail together. Changing either one after
        ' this line would make the sent checksum stale.
        strFcsData = CLib.GetStrCheckSum(sbFcsTarget.ToString & sbSumTarget.ToString)
        ' Final layout is command part, then checksum, then tail. The checksum is computed over
        ' the two outer pieces but placed between them.
        strResCmd = sbFcsTarget.ToString & strFcsData & sbSumTarget.ToString

        Return strResCmd

    End Function
#End Region

#Region "回転数最大最小値再問い合わせコマンド"
    '**********************************************************************
    ' Name        :setStrRequestRestartDelayMaxMin()
    ' Description :回転数最大最小値再問い合わせ
    ' Arguments   :strData 回転数格数
    '             :strData・・・Data1
    ' Return      :結果コマンド
    '               0:正常終了
    ' History     :2011年 8月24日:作成
    '**********************************************************************
    Public Function setStrRequestRestartDelayMaxMin(ByVal MF As RalsanexForm, ByVal strData1 As String, ByVal strData2 As String) As Integer
        ' ComLib is used here only to log a caught exception.
        Dim ComLib As New CommonLib                                    '共通関数
        ' Assigning Nothing to a UInteger gives 0, so all seven step locals start at zero.
        Dim i1stSpeed As UInteger = Nothing
        Dim i2ndSpeed As UInteger = Nothing
        Dim i3rdSpeed As UInteger = Nothing
        Dim i4thSpeed As UInteger = Nothing
        Dim i5thSpeed As UInteger = Nothing
        Dim i6thSpeed As UInteger = Nothing
        Dim i7thSpeed As UInteger = Nothing
        ' iRotationWrap is the scratch value reused for each of the four fields of strData1.
        Dim iRotationWrap As UInteger = 0
        ' iErrFlg is set only in the Catch block. The success path returns 0 directly.
        Dim iErrFlg As Integer
        Dim d As Double = 0

        ' strData1 must hold at least 16 characters and strData2 at least 28. A shorter string
        ' makes Substring throw, which lands in the Catch.
        Try
            iRotationWrap = GetUInteger(strData1.Substring(0, 4))
            ' The / operator on UInteger yields a Double, so a field of 250 gives 2.5 rather than
            ' a truncated 2.
            G_dGearRationMax = iRotationWrap / 100
            iRotationWrap = GetUInteger(strData1.Substring(4, 4))
            G_dGearRationMin = iRotationWrap / 100
            iRotationWrap = GetUInteger(strData1.Substring(8, 4))
            ' Delay fields are scaled by 1000 instead of 100, so a field of 1500 becomes 1.5.
            G_dRetriggerDelayMax = iRotationWrap / 1000
            iRotationWrap = GetUInteger(strData1.Substring(12, 4))
            G_dRetriggerDelayMin = iRotationWrap / 1000

            ' Both retrigger-delay controls get the same range. The Double converts to the Decimal
            ' that NumericUpDown uses, and each control pulls its current Value into the new
            ' range.
            MF.NumericUpDownRetriggerDelay.Maximum = G_dRetriggerDelayMax
            MF.NumericUpDownRetriggerDelay.Minimum = G_dRetriggerDelayMin
            MF.NumericUpDownRetriggerDelayNOK.Maximum = G_dRetriggerDelayMax
            MF.NumericUpDownRetriggerDelayNOK.Minimum = G_dRetriggerDelayMin

            ' The step comes from G_uiRotationStep, which must already be set. It is converted
            ' once to Double and copied as the Increment of all fourteen CW and CCW speed
            ' controls.
            d = G_uiRotationStep
            MF.NumericUpDownCW1stSpeed.Increment = d
            MF.NumericUpDownCW2ndSpeed.Increment = d
            MF.NumericUpDownCW3rdSpeed.Increment = d
            MF.NumericUpDownCW4thSpeed.Increment = d
            MF.NumericUpDownCW5thSpeed.Increment = d
            MF.NumericUpDownCW6thSpeed.Increment = d
            MF.NumericUpDownCW7thSpeed.Increment = d
            MF.NumericUpDownCCW1stSpeed.Increment = d
            MF.NumericUpDownCCW2ndSpeed.Increment = d
            MF.NumericUpDownCCW3rdSpeed.Increment = d
            MF.NumericUpDownCCW4thSpeed.Increment = d
            MF.NumericUpDownCCW5thSpeed.Increment = d
            MF.NumericUpDownCCW6thSpeed.Increment = d
            MF.NumericUpDownCCW7thSpeed.Increment = d

            'Step3 機能統合(回転数最小値は締付角度最大未使用)
            ''Step2 パラメータ追加(回転数最小値は締付角度最大未使用)
            '回転数最大値格数1～7
            i1stSpeed = GetUInteger(strData2.Substring(0, 4))
            ' The seven 4-character fields at offsets 0, 4, … 24 are the per-step maximum speeds.
            ' They are stored raw, without scaling, for SetRotationMinAngleMax to read later.
            i2ndSpeed = GetUInteger(strData2.Substring(4, 4))
            i3rdSpeed = GetUInteger(strData2.Substring(8, 4))
            i4thSpeed = GetUInteger(strData2.Substring(12, 4))
            i5thSpeed = GetUInteger(strData2.Substring(16, 4))
            i6thSpeed = GetUInteger(strData2.Substring(20, 4))
            i7thSpeed = GetUInteger(strData2.Substring(24, 4))
            G_SpeedMaxData.ui1stSpeed = i1stSpeed
            G_SpeedMaxData.ui2ndSpeed = i2ndSpeed
            G_SpeedMaxData.ui3rdSpeed = i3rdSpeed
            G_SpeedMaxData.ui4thSpeed = i4thSpeed
            G_SpeedMaxData.ui5thSpeed = i5thSpeed
            G_SpeedMaxData.ui6thSpeed = i6thSpeed
            G_SpeedMaxData.ui7thSpeed = i7thSpeed

        Catch ex As Exception
            ' If the exception comes from strData2, the gear-ratio and delay globals and the
            ' control ranges set above stay changed, while G_SpeedMaxData keeps its previous
            ' values. Nothing is rolled back.
            ComLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
            iErrFlg = -1
            ' GoTo skips Return 0, so the caller receives -1.
            GoTo ErrorProc
        End Try
        Return 0
ErrorProc:
        Return iErrFlg
    End Function
#End Region

#Region "回転数最小値締付角度最大値問い合わせコマンド"
    '**********************************************************************
    ' Name        :GetStrRequestRotationMinAngleMax()
    ' Description :回転数最小値締付角度最大値問い合わせコマンド作成
    ' Arguments   :void
    ' Return      :問い合わせコマンド
    ' History     :--年--月--日:作成
    '**********************************************************************
    Public Function GetStrRequestRotationMinAngleMax() As String
        '-- 変数
        Dim strResCmd As String = String.Empty
        ' These locals follow the same layout as GetStrRequestRestartDelayMaxMin, with the
        ' checksum placed between the command part and the tail.
        Dim strFcsData As String = String.Empty
        Dim sbFcsTarget As New System.Text.StringBuilder
        Dim sbSumTarget As New System.Text.StringBuilder
        Dim ComLib As New CommonLib                                        '共通関数
        Dim CLib As New CommunicationLib                                   '通信関数
        '-- 宣言
        '-- 処理
        '先頭文字コードから作成
        sbFcsTarget.Append(CLib.GetStrSCHex(0, 0, 0, 0, 0, 0)) 'SC
        sbFcsTarget.Append(CLib.GetStrCSHex(0))                'CS
        ' The first block carries the minimum-speed code in place of the literal used by the
        ' restart-delay query.
        sbFcsTarget.Append(ComLib.ConvertLsbFirst(COMMAND_ROTATION_MIN_STRING))     'コマンド：回転数最小値
        '締付角度最大値
        sbFcsTarget.Append(CLib.GetStrSCHex(0, 0, 0, 0, 0, 0)) 'SC
        sbFcsTarget.Append(CLib.GetStrCSHex(0))                'CS
        ' The second block carries the angle-maximum code, followed by the same user-mode address.
        sbFcsTarget.Append(ComLib.ConvertLsbFirst(COMMAND_ANGLE_MAX_STRING))    'コマンド
        sbFcsTarget.Append(ComLib.ConvertLsbFirst(USER_MODE_ADDRESS))           'ユーザー設定のアドレス

        'SumData用
        sbSumTarget.Append(ComLib.GetStrNowMinute()) '分
        sbSumTarget.Append(ComLib.GetStrNowSecond()) '秒
        sbSumTarget.Append(CommunicationLib.G_strAuth)         'ETX
        ' The checksum again spans the command part plus the minute, second and G_strAuth tail,
        ' and is inserted between them.
        strFcsData = CLib.GetStrCheckSum(sbFcsTarget.ToString & sbSumTarget.ToString)
        strResCmd = sbFcsTarget.ToString & strFcsData & sbSumTarget.ToString

        Return strResCmd
    End Function
#End Region

#Region "回転数最小値締付角度最大値再問い合わせ"

    '**********************************************************************
    ' Name        :SetRotationMinAngleMax()
    ' Description :回転数最小値締付角度最大値設定
    ' Arguments   :strData 回転数格数
    '             :strData・・・Data1
    ' Return      :結果コマンド
    '               0:正常終了
    ' History     :2011年 8月24日:作成
    '**********************************************************************
    Public Function SetRotationMinAngleMax(ByVal MF As RalsanexForm, ByVal strData1 As String, ByVal strData2 As String) As Integer
        Dim ComLib As New CommonLib                                    '共通関数
        Dim dRotation As Double = Nothing
        Dim i1stSpeed As UInteger = Nothing
        Dim i2ndSpeed As UInteger = Nothing
        Dim i3rdSpeed As UInteger = Nothing
        Dim i4thSpeed As UInteger = Nothing
        Dim i5thSpeed As UInteger = Nothing
        Dim i6thSpeed As UInteger = Nothing
        Dim i7thSpeed As UInteger = Nothing
        ' The iMax locals receive the raw maximum speeds from G_SpeedMaxData. If
        ' setStrRequestRestartDelayMaxMin has not run, they hold whatever that structure held
        ' before.
        Dim iMax1st As UInteger = Nothing
        Dim iMax2nd As UInteger = Nothing
        Dim iMax3rd As UInteger = Nothing
        Dim iMax4th As UInteger = Nothing
        Dim iMax5th As UInteger = Nothing
        Dim iMax6th As UInteger = Nothing
        Dim iMax7th As UInteger = Nothing
        Dim iErrFlg As Integer

        ' strData1 and strData2 each need at least 28 characters, or Substring throws into the
        ' Catch.
        Try
            '回転数最小値格数1～7
            i1stSpeed = GetUInteger(strData1.Substring(0, 4))
            ' The raw minimum speeds are read from the same seven offsets as the maxima, 0 through
            ' 24 in steps of 4.
            i2ndSpeed = GetUInteger(strData1.Substring(4, 4))
            i3rdSpeed = GetUInteger(strData1.Substring(8, 4))
            i4thSpeed = GetUInteger(strData1.Substring(12, 4))
            i5thSpeed = GetUInteger(strData1.Substring(16, 4))
            i6thSpeed = GetUInteger(strData1.Substring(20, 4))
            i7thSpeed = GetUInteger(strData1.Substring(24, 4))
            ' The raw minima are kept in G_SpeedMinData before any gear-ratio conversion or
            ' rounding.
            G_SpeedMinData.ui1stSpeed = i1stSpeed
            G_SpeedMinData.ui2ndSpeed = i2ndSpeed
            G_SpeedMinData.ui3rdSpeed = i3rdSpeed
            G_SpeedMinData.ui4thSpeed = i4thSpeed
            G_SpeedMinData.ui5thSpeed = i5thSpeed
            G_SpeedMinData.ui6thSpeed = i6thSpeed
            G_SpeedMinData.ui7thSpeed = i7thSpeed

            iMax1st = G_SpeedMaxData.ui1stSpeed
            iMax2nd = G_SpeedMaxData.ui2ndSpeed
            iMax3rd = G_SpeedMaxData.ui3rdSpeed
            iMax4th = G_SpeedMaxData.ui4thSpeed
            iMax5th = G_SpeedMaxData.ui5thSpeed
            iMax6th = G_SpeedMaxData.ui6thSpeed
            iMax7th = G_SpeedMaxData.ui7thSpeed

            'Step3 機能統合(回転数格数・数字を小数点モードにすると異なる格数があるなら
            dRotation = G_uiRotationCount
            ' G_uiRotationCount is read once as a Double and passed as the second argument of all
            ' fourteen ToRoundIncrement calls below.
            G_SpeedMin.ui1stSpeed = CommonLib.ToRoundIncrement(GetSpeedMin(i1stSpeed, G_dGearRation), dRotation)

            ' The maximum is computed after the minimum because GetSpeedMax takes the
            ' already-rounded minimum as an argument. Reversing the two lines would feed it the
            ' previous minimum. Both calls use G_dGearRation.
            G_SpeedMax.ui1stSpeed = CommonLib.ToRoundIncrement(GetSpeedMax(iMax1st, G_SpeedMin.ui1stSpeed, G_dGearRation), dRotation)
            ' Minimum is set before Maximum. If the new minimum exceeds the control's current
            ' maximum, the NumericUpDown raises its Maximum to match, and the next line then sets
            ' the computed maximum. CW and CCW controls share one range per step.
            MF.NumericUpDownCW1stSpeed.Minimum = G_SpeedMin.ui1stSpeed
            MF.NumericUpDownCW1stSpeed.Maximum = G_SpeedMax.ui1stSpeed
            MF.NumericUpDownCCW1stSpeed.Minimum = G_SpeedMin.ui1stSpeed
            MF.NumericUpDownCCW1stSpeed.Maximum = G_SpeedMax.ui1stSpeed


            ' Steps 2 to 7 repeat the step-1 sequence: minimum first, then maximum from that
            ' minimum, then both directions' controls.
            G_SpeedMin.ui2ndSpeed = CommonLib.ToRoundIncrement(GetSpeedMin(i2ndSpeed, G_dGearRation), dRotation)
            G_SpeedMax.ui2ndSpeed = CommonLib.ToRoundIncrement(GetSpeedMax(iMax2nd, G_SpeedMin.ui2ndSpeed, G_dGearRation), dRotation)
            MF.NumericUpDownCW2ndSpeed.Minimum = G_SpeedMin.ui2ndSpeed
            MF.NumericUpDownCW2ndSpeed.Maximum = G_SpeedMax.ui2ndSpeed
            MF.NumericUpDownCCW2ndSpeed.Minimum = G_SpeedMin.ui2ndSpeed
            MF.NumericUpDownCCW2ndSpeed.Maximum = G_SpeedMax.ui2ndSpeed

            G_SpeedMin.ui3rdSpeed = CommonLib.ToRoundIncrement(GetSpeedMin(i3rdSpeed, G_dGearRation), dRotation)
            G_SpeedMax.ui3rdSpeed = CommonLib.ToRoundIncrement(GetSpeedMax(iMax3rd, G_SpeedMin.ui3rdSpeed, G_dGearRation), dRotation)
            MF.NumericUpDownCW3rdSpeed.Minimum = G_SpeedMin.ui3rdSpeed
            MF.NumericUpDownCW3rdSpeed.Maximum = G_SpeedMax.ui3rdSpeed
            MF.NumericUpDownCCW3rdSpeed.Minimum = G_SpeedMin.ui3rdSpeed
            MF.NumericUpDownCCW3rdSpeed.Maximum = G_SpeedMax.ui3rdSpeed

            G_SpeedMin.ui4thSpeed = CommonLib.ToRoundIncrement(GetSpeedMin(i4thSpeed, G_dGearRation), dRotation)
            G_SpeedMax.ui4thSpeed = CommonLib.ToRoundIncrement(GetSpeedMax(iMax4th, G_SpeedMin.ui4thSpeed, G_dGearRation), dRotation)
            MF.NumericUpDownCW4thSpeed.Minimum = G_SpeedMin.ui4thSpeed
            MF.NumericUpDownCW4thSpeed.Maximum = G_SpeedMax.ui4thSpeed
            MF.NumericUpDownCCW4thSpeed.Minimum = G_SpeedMin.ui4thSpeed
            MF.NumericUpDownCCW4thSpeed.Maximum = G_SpeedMax.ui4thSpeed

            G_SpeedMin.ui5thSpeed = CommonLib.ToRoundIncrement(GetSpeedMin(i5thSpeed, G_dGearRation), dRotation)
            G_SpeedMax.ui5thSpeed = CommonLib.ToRoundIncrement(GetSpeedMax(iMax5th, G_SpeedMin.ui5thSpeed, G_dGearRation), dRotation)
            MF.NumericUpDownCW5thSpeed.Minimum = G_SpeedMin.ui5thSpeed
            MF.NumericUpDownCW5thSpeed.Maximum = G_SpeedMax.ui5thSpeed
            MF.NumericUpDownCCW5thSpeed.Minimum = G_SpeedMin.ui5thSpeed
            MF.NumericUpDownCCW5thSpeed.Maximum = G_SpeedMax.ui5thSpeed

            G_SpeedMin.ui6thSpeed = CommonLib.ToRoundIncrement(GetSpeedMin(i6thSpeed, G_dGearRation), dRotation)
            G_SpeedMax.ui6thSpeed = CommonLib.ToRoundIncrement(GetSpeedMax(iMax6th, G_SpeedMin.ui6thSpeed, G_dGearRation), dRotation)
            MF.NumericUpDownCW6thSpeed.Minimum = G_SpeedMin.ui6thSpeed
            MF.NumericUpDownCW6thSpeed.Maximum = G_SpeedMax.ui6thSpeed
            MF.NumericUpDownCCW6thSpeed.Minimum = G_SpeedMin.ui6thSpeed
            MF.NumericUpDownCCW6thSpeed.Maximum = G_SpeedMax.ui6thSpeed

            G_SpeedMin.ui7thSpeed = CommonLib.ToRoundIncrement(GetSpeedMin(i7thSpeed, G_dGearRation), dRotation)
            G_SpeedMax.ui7thSpeed = CommonLib.ToRoundIncrement(GetSpeedMax(iMax7th, G_SpeedMin.ui7thSpeed, G_dGearRation), dRotation)
            MF.NumericUpDownCW7thSpeed.Minimum = G_SpeedMin.ui7thSpeed
            MF.NumericUpDownCW7thSpeed.Maximum = G_SpeedMax.ui7thSpeed
            MF.NumericUpDownCCW7thSpeed.Minimum = G_SpeedMin.ui7thSpeed
            MF.NumericUpDownCCW7thSpeed.Maximum = G_SpeedMax.ui7thSpeed

            ' G_SpeedMaxBefore receives a copy of the seven rounded maxima just applied to the
            ' controls.
            G_SpeedMaxBefore.ui1stSpeed = G_SpeedMax.ui1stSpeed
            G_SpeedMaxBefore.ui2ndSpeed = G_SpeedMax.ui2ndSpeed
            G_SpeedMaxBefore.ui3rdSpeed = G_SpeedMax.ui3rdSpeed
            G_SpeedMaxBefore.ui4thSpeed = G_SpeedMax.ui4thSpeed
            G_SpeedMaxBefore.ui5thSpeed = G_SpeedMax.ui5thSpeed
            G_SpeedMaxBefore.ui6thSpeed = G_SpeedMax.ui6thSpeed
            G_SpeedMaxBefore.ui7thSpeed = G_SpeedMax.ui7thSpeed
            '----締付角度最大値
            G_AngleMaxData.ui1stAngle = GetUInteger(strData2.Substring(0, 4))
            ' The angle maxima come from strData2 at the same 4-character offsets and are kept raw
            ' in G_AngleMaxData.
            G_AngleMaxData.ui2ndAngle = GetUInteger(strData2.Substring(4, 4))
            G_AngleMaxData.ui3rdAngle = GetUInteger(strData2.Substring(8, 4))
            G_AngleMaxData.ui4thAngle = GetUInteger(strData2.Substring(12, 4))
            G_AngleMaxData.ui5thAngle = GetUInteger(strData2.Substring(16, 4))
            G_AngleMaxData.ui6thAngle = GetUInteger(strData2.Substring(20, 4))
            G_AngleMaxData.ui7thAngle = GetUInteger(strData2.Substring(24, 4))
            'Step16 小数点演算誤差が発生しないように変更
            G_AngleMax.ui1stAngle = GetAngleValue(G_AngleMaxData.ui1stAngle, 0)
            ' Each raw angle is converted with GetAngleValue into G_AngleMax. Unlike the speeds,
            ' no control range is set from the angles here.
            G_AngleMax.ui2ndAngle = GetAngleValue(G_AngleMaxData.ui2ndAngle, 0)
            G_AngleMax.ui3rdAngle = GetAngleValue(G_AngleMaxData.ui3rdAngle, 0)
            G_AngleMax.ui4thAngle = GetAngleValue(G_AngleMaxData.ui4thAngle, 0)
            G_AngleMax.ui5thAngle = GetAngleValue(G_AngleMaxData.ui5thAngle, 0)
            G_AngleMax.ui6thAngle = GetAngleValue(G_AngleMaxData.ui6thAngle, 0)
            G_AngleMax.ui7thAngle = GetAngleValue(G_AngleMaxData.ui7thAngle, 0)

        Catch ex As Exception
            ' An exception in the angle fields leaves the speed globals and control ranges already
            ' updated, while G_AngleMax keeps its old values.
            ComLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
            iErrFlg = -1
            GoTo ErrorProc
        End Try
        Return 0
ErrorProc:
        Return iErrFlg
    End Function
#End Region

#Region "締付時間最大、締付電流最大問い合わせコマンド"
    '**********************************************************************
    ' Name        :GetStrRequestTimeMax()
    ' Description :締付時間最大、締付電流最大問い合わせコマンド作成
    ' Arguments   :void
    ' Return      :問い合わせコマンド
    ' History     :--年--月--日:作成
    '**********************************************************************
    Public Function GetStrRequestTimeMax() As String
        '-- 変数
        Dim strResCmd As String = String.Empty
        Dim strFcsData As String = String.Empty
        Dim sbFcsTarget As New System.Text.StringBuilder
        Dim sbSumTarget As New System.Text.StringBuilder
        Dim ComLib As New CommonLib                                        '共通関数
        Dim CLib As New CommunicationLib                                   '通信関数
        '-- 宣言
        '-- 処理
        '先頭文字コードから作成
        sbFcsTarget.Append(CLib.GetStrSCHex(0, 0, 0, 0, 0, 0)) 'SC
        ' The first block carries the time-maximum code. The next two lines add the
        ' current-maximum block, then the user-mode address.
        sbFcsTarget.Append(CLib.GetStrCSHex(0))                'CS
        sbFcsTarget.Append(ComLib.ConvertLsbFirst(COMMAND_TIME_MAX_STRING))     'コマンド
        sbFcsTarget.Append(CLib.GetStrSCHex(0, 0, 0, 0, 0, 0)) 'SC
        sbFcsTarget.Append(CLib.GetStrCSHex(0))                'CS
        sbFcsTarget.Append(ComLib.ConvertLsbFirst(COMMAND_CURRENT_MAX_STRING))    'コマンド
        sbFcsTarget.Append(ComLib.ConvertLsbFirst(USER_MODE_ADDRESS))              'ユーザー設定のアドレス

        'SumData用
        sbSumTarget.Append(ComLib.GetStrNowMinute()) '分
        sbSumTarget.Append(ComLib.GetStrNowSecond()) '秒
        sbSumTarget.Append(CommunicationLib.G_strAuth)         'ETX
        ' The checksum and frame assembly match the other query builders, so a change to the frame
        ' layout has to be made in each of them.
        strFcsData = CLib.GetStrCheckSum(sbFcsTarget.ToString & sbSumTarget.ToString)
        strResCmd = sbFcsTarget.ToString & strFcsData & sbSumTarget.ToString

        Return strResCmd
    End Function
#End Region

#Region "締付時間最大、締付電流最大再問い合わせ"

    '**********************************************************************
    ' Name        :SetTimeCurrentMaxSetting()
    ' Description :締付時間最大、締付電流最大設定
    ' Arguments   :strData 等速回転時間
    '             :strData・・・Data1
    ' Return      :結果コマンド
    '               0:正常終了
    ' History     :2011年 8月24日:作成
    '**********************************************************************
    Public Function SetTimeCurrentMaxSetting(ByVal MF As RalsanexForm, ByVal strData1 As String, ByVal strData2 As String) As Integer
        Dim ComLib As New CommonLib                                    '共通関数
        Dim iErrFlg As Integer
        ' The seven u…Time locals are reused for the current fields of strData2 once the time
        ' maxima are stored.
        Dim u1stTime As UInteger = 0
        Dim u2ndTime As UInteger = 0
        Dim u3rdTime As UInteger = 0
        Dim u4thTime As UInteger = 0
        Dim u5thTime As UInteger = 0
        Dim u6thTime As UInteger = 0
        Dim u7thTime As UInteger = 0

        Try
            ' strData1 supplies the seven time maxima at offsets 0 to 24. Both reply strings need
            ' at least 28 characters.
            u1stTime = GetUInteger(strData1.Substring(0, 4))
            u2ndTime = GetUInteger(strData1.Substring(4, 4))
            u3rdTime = GetUInteger(strData1.Substring(8, 4))
            u4thTime = GetUInteger(strData1.Substring(12, 4))
            u5thTime = GetUInteger(strData1.Substring(16, 4))
            u6thTime = GetUInteger(strData1.Substring(20, 4))
            u7thTime = GetUInteger(strData1.Substring(24, 4))
            ' GetTimeValue converts each raw field into the value stored in G_TimeMax. This method
            ' changes no form control.
            G_TimeMax.d1stTime = GetTimeValue(u1stTime, 0)
            G_TimeMax.d2ndTime = GetTimeValue(u2ndTime, 0)
            G_TimeMax.d3rdTime = GetTimeValue(u3rdTime, 0)
            G_TimeMax.d4thTime = GetTimeValue(u4thTime, 0)
            G_TimeMax.d5thTime = GetTimeValue(u5thTime, 0)
            G_TimeMax.d6thTime = GetTimeValue(u6thTime, 0)
            G_TimeMax.d7thTime = GetTimeValue(u7thTime, 0)

            ' From here the same locals hold the raw current maxima read from strData2.
            u1stTime = GetUInteger(strData2.Substring(0, 4))
            u2ndTime = GetUInteger(strData2.Substring(4, 4))
            u3rdTime = GetUInteger(strData2.Substring(8, 4))
            u4thTime = GetUInteger(strData2.Substring(12, 4))
            u5thTime = GetUInteger(strData2.Substring(16, 4))
            u6thTime = GetUInteger(strData2.Substring(20, 4))
            u7thTime = GetUInteger(strData2.Substring(24, 4))
            ' GetCurrentValue converts each raw field into G_CurrentMax, again without touching
            ' the form.
            G_CurrentMax.d1stCurrent = GetCurrentValue(u1stTime, 0)
            G_CurrentMax.d2ndCurrent = GetCurrentValue(u2ndTime, 0)
            G_CurrentMax.d3rdCurrent = GetCurrentValue(u3rdTime, 0)
            G_CurrentMax.d4thCurrent = GetCurrentValue(u4thTime, 0)
            G_CurrentMax.d5thCurrent = GetCurrentValue(u5thTime, 0)
            G_CurrentMax.d6thCurrent = GetCurrentValue(u6thTime, 0)
            G_CurrentMax.d7thCurrent = GetCurrentValue(u7thTime, 0)

        Catch ex As Exception
            ' If strData2 is too short, G_TimeMax is already updated while G_CurrentMax keeps its
            ' previous values.
            ComLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
            iErrFlg = -1
            GoTo ErrorProc
        End Try
        Return 0
ErrorProc:
        Return iErrFlg
    End Function
#End Region

#Region "減速開始_時間最大最小値問い合わせコマンド"
    '**********************************************************************
    ' Name        :GetStrRequestSlowStartMax()
    ' Description :減速開始_時間最小問い合わせコマンド作成
    ' Arguments   :void
    ' Return      :問い合わせコマンド
    ' History     :--年--月--日:作成
    '**********************************************************************
    Public Function GetStrRequestSlowStartMax() As String
        '-- 変数
        Dim strResCmd As String = String.Empty
        Dim strFcsData As String = String.Empty
        Dim sbFcsTarget As New System.Text.StringBuilder
        Dim sbSumTarget As New System.Text.StringBuilder
        Dim ComLib As New CommonLib                                        '共通関数
        Dim CLib As New CommunicationLib                                   '通信関数
        '-- 宣言
        '-- 処理
        '先頭文字コードから作成
        sbFcsTarget.Append(CLib.GetStrSCHex(0, 0, 0, 0, 0, 0)) 'SC
        sbFcsTarget.Append(CLib.GetStrCSHex(0))                'CS
        ' The first block carries the maximum slow-start time code, and the second block the
        ' minimum.
        sbFcsTarget.Append(ComLib.ConvertLsbFirst(COMMAND_SLOWSTART_TIME_MAX_STRING))     'コマンド
        sbFcsTarget.Append(CLib.GetStrSCHex(0, 0, 0, 0, 0, 0)) 'SC
        sbFcsTarget.Append(CLib.GetStrCSHex(0))                'CS
        sbFcsTarget.Append(ComLib.ConvertLsbFirst(COMMAND_SLOWSTART_TIME_MIN_STRING))    'コマンド
        sbFcsTarget.Append(ComLib.ConvertLsbFirst(USER_MODE_ADDRESS))              'ユーザー設定のアドレス

        'SumData用
        sbSumTarget.Append(ComLib.GetStrNowMinute()) '分
        sbSumTarget.Append(ComLib.GetStrNowSecond()) '秒
        sbSumTarget.Append(CommunicationLib.G_strAuth)         'ETX
        ' The checksum and assembly follow the same pattern as the other builders.
        strFcsData = CLib.GetStrCheckSum(sbFcsTarget.ToString & sbSumTarget.ToString)
        strResCmd = sbFcsTarget.ToString & strFcsData & sbSumTarget.ToString

        Return strResCmd
    End Function
#End Region

#Region "スロースタート時間最大最小値再問い合わせ"

    '**********************************************************************
    ' Name        :SetSlowStartMaxMinSetting()
    ' Description :スロースタート時間最大最小値Get
    ' Arguments   :strData スロースタート時間
    '             :strDataMax・・・Data1最大
    '             :strDataMin・・・Data2最小
    ' Return      :結果コマンド
    '               0:正常終了
    ' History     :2011年 8月24日:作成
    '**********************************************************************
    Public Function SetSlowStartMaxMinSetting(ByVal MF As RalsanexForm, ByVal strDataMax As String, ByVal strDataMin As String) As Integer
        Dim ComLib As New CommonLib                                    '共通関数
        Dim iErrFlg As Integer
        ' uTime is the single scratch value reused for all fourteen fields of both strings.
        Dim uTime As UInteger = 0

        ' strDataMax and strDataMin each need at least 28 characters. A shorter string throws into
        ' the Catch.
        Try
            '最大値
            uTime = GetUInteger(strDataMax.Substring(0, 4)) '終了前減速密時間最大値
            ' Each maximum is scaled by GetSlowStartValue, stored, and set as the Maximum of the
            ' CW and CCW slow-start controls of the same step.
            G_SlowStartMax.d1stTime = GetSlowStartValue(uTime, 0)
            MF.NumericUpDownCW1stSlowstart.Maximum = G_SlowStartMax.d1stTime
            MF.NumericUpDownCCW1stSlowstart.Maximum = G_SlowStartMax.d1stTime

            ' Steps 2 to 7 take the next 4-character field of strDataMax and update both
            ' directions the same way.
            uTime = GetUInteger(strDataMax.Substring(4, 4)) '終了前減速密時間最大値
            G_SlowStartMax.d2ndTime = GetSlowStartValue(uTime, 0)
            MF.NumericUpDownCW2ndSlowstart.Maximum = G_SlowStartMax.d2ndTime
            MF.NumericUpDownCCW2ndSlowstart.Maximum = G_SlowStartMax.d2ndTime

            uTime = GetUInteger(strDataMax.Substring(8, 4)) '終了前減速密時間最大値
            G_SlowStartMax.d3rdTime = GetSlowStartValue(uTime, 0)
            MF.NumericUpDownCW3rdSlowstart.Maximum = G_SlowStartMax.d3rdTime
            MF.NumericUpDownCCW3rdSlowstart.Maximum = G_SlowStartMax.d3rdTime

            uTime = GetUInteger(strDataMax.Substring(12, 4)) '終了前減速密時間最大値
            G_SlowStartMax.d4thTime = GetSlowStartValue(uTime, 0)
            MF.NumericUpDownCW4thSlowstart.Maximum = G_SlowStartMax.d4thTime
            MF.NumericUpDownCCW4thSlowstart.Maximum = G_SlowStartMax.d4thTime

            uTime = GetUInteger(strDataMax.Substring(16, 4)) '終了前減速密時間最大値
            G_SlowStartMax.d5thTime = GetSlowStartValue(uTime, 0)
            MF.NumericUpDownCW5thSlowstart.Maximum = G_SlowStartMax.d5thTime
            MF.NumericUpDownCCW5thSlowstart.Maximum = G_SlowStartMax.d5thTime

            uTime = GetUInteger(strDataMax.Substring(20, 4)) '終了前減速密時間最大値
            G_SlowStartMax.d6thTime = GetSlowStartValue(uTime, 0)
            MF.NumericUpDownCW6thSlowstart.Maximum = G_SlowStartMax.d6thTime
            MF.NumericUpDownCCW6thSlowstart.Maximum = G_SlowStartMax.d6thTime

            uTime = GetUInteger(strDataMax.Substring(24, 4)) '終了前減速密時間最大値
            G_SlowStartMax.d7thTime = GetSlowStartValue(uTime, 0)
            MF.NumericUpDownCW7thSlowstart.Maximum = G_SlowStartMax.d7thTime
            MF.NumericUpDownCCW7thSlowstart.Maximum = G_SlowStartMax.d7thTime

            '最小値
            uTime = GetUInteger(strDataMin.Substring(0, 4)) '終了前減速密時間最小値
            ' The minima are applied only after all seven maxima. Each control therefore checks
            ' its new Minimum against the new Maximum, and a minimum above it would raise that
            ' control's Maximum.
            G_SlowStartMin.d1stTime = GetSlowStartValue(uTime, 0)
            MF.NumericUpDownCW1stSlowstart.Minimum = G_SlowStartMin.d1stTime
            MF.NumericUpDownCCW1stSlowstart.Minimum = G_SlowStartMin.d1stTime

            uTime = GetUInteger(strDataMin.Substring(4, 4)) '終了前減速密時間最小値
            G_SlowStartMin.d2ndTime = GetSlowStartValue(uTime, 0)
            MF.NumericUpDownCW2ndSlowstart.Minimum = G_SlowStartMin.d2ndTime
            MF.NumericUpDownCCW2ndSlowstart.Minimum = G_SlowStartMin.d2ndTime

            uTime = GetUInteger(strDataMin.Substring(8, 4)) '終了前減速密時間最小値
            G_SlowStartMin.d3rdTime = GetSlowStartValue(uTime, 0)
            MF.NumericUpDownCW3rdSlowstart.Minimum = G_SlowStartMin.d3rdTime
            MF.NumericUpDownCCW3rdSlowstart.Minimum = G_SlowStartMin.d3rdTime

            uTime = GetUInteger(strDataMin.Substring(12, 4)) '終了前減速密時間最小値
            G_SlowStartMin.d4thTime = GetSlowStartValue(uTime, 0)
            MF.NumericUpDownCW4thSlowstart.Minimum = G_SlowStartMin.d4thTime
            MF.NumericUpDownCCW4thSlowstart.Minimum = G_SlowStartMin.d4thTime

            uTime = GetUInteger(strDataMin.Substring(16, 4)) '終了前減速密時間最小値
            G_SlowStartMin.d5thTime = GetSlowStartValue(uTime, 0)
            MF.NumericUpDownCW5thSlowstart.Minimum = G_SlowStartMin.d5thTime
            MF.NumericUpDownCCW5thSlowstart.Minimum = G_SlowStartMin.d5thTime

            uTime = GetUInteger(strDataMin.Substring(20, 4)) '終了前減速密時間最小値
            G_SlowStartMin.d6thTime = GetSlowStartValue(uTime, 0)
            MF.NumericUpDownCW6thSlowstart.Minimum = G_SlowStartMin.d6thTime
            MF.NumericUpDownCCW6thSlowstart.Minimum = G_SlowStartMin.d6thTime

            uTime = GetUInteger(strDataMin.Substring(24, 4)) '終了前減速密時間最小値
            G_SlowStartMin.d7thTime = GetSlowStartValue(uTime, 0)
            MF.NumericUpDownCW7thSlowstart.Minimum = G_SlowStartMin.d7thTime
            MF.NumericUpDownCCW7thSlowstart.Minimum = G_SlowStartMin.d7thTime

        Catch ex As Exception
            ' If strDataMin is short, the maxima are already applied to the controls while the
            ' minima keep their earlier values.
            ComLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
            iErrFlg = -1
            GoTo ErrorProc
        End Try
        Return 0
ErrorProc:
        Return iErrFlg
    End Function
#End Region

#Region "マスク電流5格数_最大時間_待ち条件時間最大値問い合わせコマンド"
    '**********************************************************************
    ' Name        :GetStrRequestMaskCurrentTimeMaxWaitConditionTimeMax()
    ' Description :マスク電流5格数_最大時間_待ち条件時間最大値問い合わせ
    ' Arguments   :void
    ' Return      :問い合わせコマンド
    ' History     :--年--月--日:作成
    '**********************************************************************
    Public Function GetStrRequestMaskCurrentTimeMaxWaitConditionTimeMax() As String
        '-- 変数
        Dim strResCmd As String = String.Empty
        Dim strFcsData As String = String.Empty
        Dim sbFcsTarget As New System.Text.StringBuilder
        Dim sbSumTarget As New System.Text.StringBuilder
        Dim ComLib As New CommonLib                                        '共通関数
        Dim CLib As New CommunicationLib                                   '通信関数
        '-- 宣言
        '-- 処理
        '先頭文字コードから作成
        sbFcsTarget.Append(CLib.GetStrSCHex(0, 0, 0, 0, 0, 0)) 'SC
        sbFcsTarget.Append(CLib.GetStrCSHex(0))                'CS
        ' The first block carries the mask-current time-maximum code, and the second block the
        ' wait-condition time-maximum code.
        sbFcsTarget.Append(ComLib.ConvertLsbFirst(COMMAND_MASK_CURRENT_TIME_MAX_STRING))     'コマンド
        sbFcsTarget.Append(CLib.GetStrSCHex(0, 0, 0, 0, 0, 0)) 'SC
        sbFcsTarget.Append(CLib.GetStrCSHex(0))                'CS
        sbFcsTarget.Append(ComLib.ConvertLsbFirst(COMMAND_WAIT_CONDITION_TIME_MAX_STRING))    'コマンド
        sbFcsTarget.Append(ComLib.ConvertLsbFirst(USER_MODE_ADDRESS))              'ユーザー設定のアドレス

        'SumData用
        sbSumTarget.Append(ComLib.GetStrNowMinute()) '分
        sbSumTarget.Append(ComLib.GetStrNowSecond()) '秒
        sbSumTarget.Append(CommunicationLib.G_strAuth)         'ETX
        ' The checksum is taken over the command blocks, address and tail, then placed between
        ' them as in the other builders.
        strFcsData = CLib.GetStrCheckSum(sbFcsTarget.ToString & sbSumTarget.ToString)
        strResCmd = sbFcsTarget.ToString & strFcsData & sbSumTarget.ToString

        ' Only the frame string is returned. Sending it and parsing the reply happen outside this
        ' method.
        Return strResCmd
    End Function
#End Region
End Class
