' Builds hex request strings for reading initial settings, and unpacks the hex data that comes
' back into the G_strInit*, G_uiInit* and G_dInit* fields shared across the class. Each
' GetStrRequest* method frames two command fields, a size, a checksum and a minute/second/auth
' trailer. Each Set* method cuts its two data strings at fixed offsets and reads little-endian hex
' numbers through GetUInteger. SetInitCWSetting must run before SetCWCCWInitSetting, because the
' latter chooses time or angle from the Fw condition codes the former stores. The time/angle
' conversions also read the current minimum values from RalsanexForm's numeric controls.
Option Compare Text

Partial Public Class UserMode


    'YG220より追加'

    ''Peculiar情報1で必要とするグローバル変数

    ''初期値で本フォームで使うグローバル変数群
    ''共通設定

    ''CW設定1

    ''CCW設定

    ''現在の値で本フォームで使うグローバル変数群

    ''toolpeculiar値




    Public Function GetUInteger(ByVal strData As String) As UInteger

        ' Turns a little-endian hex string into a UInteger: byte pairs are copied last-to-first,
        ' then parsed as base 16, so "3412" yields "1234", which is 4660. Any failure is logged
        ' with the raw input and returns 0, so a failure cannot be told apart from a real zero.
        ' Failures include a null input, an odd length, a non-hex character or more than eight
        ' digits.
        Dim strTemp As String = String.Empty
        Dim strData2 As String = String.Empty
        Dim uiRet As UInteger = 0
        Dim iRet As Integer = 0
        Dim uiNumber As Integer = 0
        Dim objStringBuilder As System.Text.StringBuilder = New System.Text.StringBuilder()
        Dim CommonLibFunc As CommonLib = New CommonLib

        Try
            uiNumber = strData.Length

            '指定された16進数の文字列を数値化する
            For i As Integer = uiNumber - 1 To 0 Step -2

                ' i starts at the last character and drops by two, so each pass takes the pair
                ' ending at i. For length 3 the second pass reaches i = 0, strData(-1) throws, and
                ' an odd length ends in the Catch.
                strTemp = strData(i - 1) & strData(i)
                objStringBuilder.Append(strTemp)
            Next
            strData2 = objStringBuilder.ToString
            uiRet = Convert.ToUInt32(strData2, 16)  ''10進数に変換
        Catch ex As Exception

            CommonLibFunc.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, strData)

            Return 0

        End Try
        Return uiRet

    End Function

    ''' <summary>
    ''' Works like GetUInteger, with the same byte reversal, but parses to 64 bits, so up to sixteen
    ''' hex digits fit. "0100000000000000" becomes "0000000000000001", which is 1. Failures are
    ''' logged and return 0.
    ''' </summary>
    Public Function GetULong(ByVal strData As String) As ULong

        Dim strTemp As String = String.Empty
        Dim strData2 As String = String.Empty
        Dim ulRet As ULong
        Dim uiNumber As Integer
        Dim objStringBuilder As System.Text.StringBuilder = New System.Text.StringBuilder()
        Dim CommonLibFunc As CommonLib = New CommonLib

        Try
            uiNumber = strData.Length

            '指定された16進数の文字列を数値化する
            For i As Integer = uiNumber - 1 To 0 Step -2

                strTemp = strData(i - 1) & strData(i)
                objStringBuilder.Append(strTemp)
            Next
            strData2 = objStringBuilder.ToString
            ulRet = Convert.ToUInt64(strData2, 16)  ''10進数に変換
        Catch ex As Exception

            CommonLibFunc.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, strData)

            Return 0

        End Try
        Return ulRet

    End Function


    ''' <summary>
    ''' Reverses byte pairs like GetUInteger, then divides by 10 to the power iPlace. "E803" becomes
    ''' "03E8" = 1000, and with iPlace 2 the result is 10.0. Errors return -1, a value that valid
    ''' input can also produce, for example raw -100 with iPlace 2.
    ''' </summary>
    Public Function GetDecimal(ByVal strData As String, ByVal iPlace As Integer) As Double

        Dim strTemp As String = String.Empty
        Dim strData2 As String = String.Empty
        Dim uiRet As Integer
        Dim uiNumber As Integer
        Dim objStringBuilder As System.Text.StringBuilder = New System.Text.StringBuilder()
        Dim CommonLibFunc As CommonLib = New CommonLib

        Try
            uiNumber = strData.Length
            '指定された16進数の文字列を数値化する.ただし、小数点位置を指定する。
            For i As Integer = uiNumber - 1 To 0 Step -2

                strTemp = strData(i - 1) & strData(i)
                objStringBuilder.Append(strTemp)
            Next
            strData2 = objStringBuilder.ToString
            ' Convert.ToInt32 with base 16 reads eight digits with the top bit set as two's
            ' complement, so "FFFFFFFF" gives -1, not 4294967295.
            uiRet = Convert.ToInt32(strData2, 16)  ''10進数に変換

            '値が0以外の場合
            If 0 <> uiRet Then
                ' The / operator together with ^ does Double division, so the fraction is kept. A
                ' zero value skips the division and comes back as 0.
                Return uiRet / (10 ^ iPlace)
            End If

            Return uiRet


        Catch ex As Exception

            CommonLibFunc.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, strData)

            Return -1

        End Try

    End Function

    ''' <summary>
    ''' Builds the request for the common and online initial settings. The header repeats an SC
    ''' field, a CS field and an LSB-first command code twice, then adds the size field. The trailer
    ''' is the current minute, second and CommunicationLib.G_strAuth, read at call time.
    ''' </summary>
    Public Function GetStrRequestCommonInitSetting() As String

        Dim strRet As String = String.Empty
        Dim strTmp As String = String.Empty
        Dim objStringBuilder As System.Text.StringBuilder = New System.Text.StringBuilder()
        Dim objStringBuilder2 As System.Text.StringBuilder = New System.Text.StringBuilder()
        Dim CommonLibFunc As CommonLib = New CommonLib
        Dim CommunicationLibFunc As CommunicationLib = New CommunicationLib

        objStringBuilder.Append(CommunicationLibFunc.GetStrSCHex(0, 0, 0, 0, 0, 0)) '' char and address
        objStringBuilder.Append(CommunicationLibFunc.GetStrCSHex(0))
        objStringBuilder.Append(CommonLibFunc.ConvertLsbFirst(COMMAND_COMMON_INIT_STRING)) '' comend
        objStringBuilder.Append(CommunicationLibFunc.GetStrSCHex(0, 0, 0, 0, 0, 0)) '' char and address
        objStringBuilder.Append(CommunicationLibFunc.GetStrCSHex(0))
        objStringBuilder.Append(CommonLibFunc.ConvertLsbFirst(COMMAND_ONLINE_INIT_STRING)) '' comend
        objStringBuilder.Append(CommonLibFunc.ConvertLsbFirst("0010")) '' data size '4 byte

        objStringBuilder2.Append(CommonLibFunc.GetStrNowMinute()) ''minute
        objStringBuilder2.Append(CommonLibFunc.GetStrNowSecond()) ''second
        objStringBuilder2.Append(CommunicationLib.G_strAuth)

        '5. Build error detection value

        strTmp = CommunicationLibFunc.GetStrCheckSum(objStringBuilder.ToString & objStringBuilder2.ToString())
        ' The checksum covers header plus trailer but sits between them in the result, so any
        ' change to either part needs a new checksum. Because the trailer holds the current minute
        ' and second, two calls in different seconds give different strings.
        strRet = objStringBuilder.ToString & strTmp & objStringBuilder2.ToString

        Return strRet

    End Function

    ''' <summary>
    ''' Copies seven two-character fields from strData1, at offsets 0 to 12, into the common
    ''' initial-value fields, keeping them as hex text with no numeric parsing. There is no Try, so
    ''' a null input, a strData1 shorter than 14 characters or a strData2 shorter than 2 throws to
    ''' the caller. Otherwise the method returns 0.
    ''' </summary>
    Public Function SetCommonInitSettings(ByVal MF As RalsanexForm, ByVal strData1 As String, ByVal strData2 As String) As Integer
        Dim strTemp As String = String.Empty

        '共通設定で必要なユーザー設定の抜き出し
        strTemp = strData1.Substring(0, 2)
        G_strInitLighting = strTemp

        strTemp = strData1.Substring(2, 2)
        G_strInitBuzzer = strTemp

        strTemp = strData1.Substring(4, 2)
        G_strInitTrigger = strTemp

        strTemp = strData1.Substring(6, 2)
        G_strInitEnable = strTemp

        strTemp = strData1.Substring(8, 2)
        G_strInitIndication = strTemp

        strTemp = strData1.Substring(10, 2)
        G_strInitTiming = strTemp

        strTemp = strData1.Substring(12, 2)
        G_strInitDetect = strTemp

        strTemp = strData2.Substring(0, 2)
        ' Only the first two characters of strData2 are used.
        G_strInitOnline = strTemp

        Return 0

    End Function

    ''2015/04/20 不具合対応
    Public Function GetStrRequestCWInitSetting() As String

        ' Same frame as GetStrRequestCommonInitSetting, carrying the two CW setting command codes.
        Dim strRet As String = String.Empty
        Dim strTmp As String = String.Empty
        Dim objStringBuilder As System.Text.StringBuilder = New System.Text.StringBuilder()
        Dim objStringBuilder2 As System.Text.StringBuilder = New System.Text.StringBuilder()
        Dim CommonLibFunc As CommonLib = New CommonLib
        Dim CommunicationLibFunc As CommunicationLib = New CommunicationLib

        objStringBuilder.Append(CommunicationLibFunc.GetStrSCHex(0, 0, 0, 0, 0, 0)) '' char and address
        objStringBuilder.Append(CommunicationLibFunc.GetStrCSHex(0))
        objStringBuilder.Append(CommonLibFunc.ConvertLsbFirst(COMMAND_CW_SETTING1_INIT_STRING)) '' comend
        objStringBuilder.Append(CommunicationLibFunc.GetStrSCHex(0, 0, 0, 0, 0, 0)) '' char and address
        objStringBuilder.Append(CommunicationLibFunc.GetStrCSHex(0))
        objStringBuilder.Append(CommonLibFunc.ConvertLsbFirst(COMMAND_CW_SETTING2_INIT_STRING)) '' comend
        objStringBuilder.Append(CommonLibFunc.ConvertLsbFirst("0010")) '' data size '4 byte

        objStringBuilder2.Append(CommonLibFunc.GetStrNowMinute()) ''minute
        objStringBuilder2.Append(CommonLibFunc.GetStrNowSecond()) ''second
        objStringBuilder2.Append(CommunicationLib.G_strAuth)

        '5. Build error detection value

        strTmp = CommunicationLibFunc.GetStrCheckSum(objStringBuilder.ToString & objStringBuilder2.ToString())
        strRet = objStringBuilder.ToString & strTmp & objStringBuilder2.ToString

        Return strRet

    End Function

    ''' <summary>
    ''' Unpacks the Fw fields. strData1 supplies control mode, torque, rundown, bit length and
    ''' workable limits. strData2 supplies eight flag and condition codes and three speeds. Any
    ''' exception is logged and returns -1, such as a short string or a speed CUInt cannot hold.
    ''' Fields assigned before the failing step keep their new values, and the rest keep their old
    ''' ones.
    ''' </summary>
    Public Function SetInitCWSetting(ByVal strData1 As String, ByVal strData2 As String) As Integer
        Dim uiRet As UInteger = 0
        Dim strTemp As String = String.Empty
        Dim CommonLibFunc As CommonLib = New CommonLib
        Dim dRet As Double = 0.0

        Try
            'CW設定１
            '指定するモードを変数に設定---------------------------
            strTemp = strData1.Substring(0, 2)
            If "AA".Equals(strTemp) Then
            End If

            ''ControllModeﾓｰﾄﾞ用
            strTemp = strData1.Substring(2, 1)
            ' Control mode takes single characters at offsets 2 and 3, unlike the two-character
            ' fields around it.
            G_strInitControlModeFw = strTemp

            strTemp = strData1.Substring(3, 1)

            G_strInitControlModeFw2 = strTemp

            ''Fwｼﾞｬｯｸﾄﾞ
            ''トルクレベル1-15 
            uiRet = GetUInteger(strData1.Substring(4, 4))
            ' Four hex characters are read as two little-endian bytes, so "0F00" gives 15.
            G_uiInitTorqueLevelFw = uiRet

            ''クラッチ付きなしの場合、0 -15 で16段階。
            ''よってランダウン0-14の15段階なので、表示に合わせて1-15と表示する。なので+1してあげる
            ''15-16がだったけど、セットされていないので、ここはなしとする。
            uiRet = GetUInteger(strData1.Substring(8, 2))
            ' One byte, stored one higher: "0E" (14) becomes 15, and a parse failure gives 0 + 1 =
            ' 1.
            G_uiInitRundownLevelFw = uiRet + 1

            ''0=0.25 1=0.5 2=1 3=2
            strTemp = strData1.Substring(10, 2)
            G_strInitBitLengthFw = strTemp

            strTemp = strData1.Substring(12, 2)
            G_strInitWorkableMinValidFw = strTemp

            strTemp = strData1.Substring(14, 2)
            G_strInitWorkableMaxValidFw = strTemp

            ''WorkAbleMin.Value
            dRet = GetUInteger(strData1.Substring(16, 8))
            dRet *= 0.001
            ' The eight digits hold thousandths: "E8030000" reads as 1000, which is scaled to 1.0
            ' before CommonLib.ToHalfAdjust with 1.
            G_dInitWorkableMinFw = CommonLib.ToHalfAdjust(dRet, 1)


            'NumericWorkAbleMaxFw
            dRet = GetUInteger(strData1.Substring(24, 8))
            dRet *= 0.001
            G_dInitWorkableMaxFw = CommonLib.ToHalfAdjust(dRet, 1)

            '指定するモードを変数に設定の続き----------------------
            ''strData2
            strTemp = strData2.Substring(0, 2)
            ' strData2 opens with eight two-character codes at offsets 0 to 14. The three
            ' condition codes stored here later pick the time or angle branch in
            ' SetCWCCWInitSetting.
            G_strInitPrePhaseValidFw = strTemp

            strTemp = strData2.Substring(2, 2)
            G_strInitPrePhaseDirectionFw = strTemp


            strTemp = strData2.Substring(4, 2)
            G_strInitPostPhaseValidFw = strTemp

            strTemp = strData2.Substring(6, 2)
            G_strInitPostPhaseDirectionFw = strTemp

            strTemp = strData2.Substring(8, 2)
            G_strInitPrePhaseConditionFw = strTemp

            strTemp = strData2.Substring(10, 2)
            G_strInitPostPhaseConditionFw = strTemp

            strTemp = strData2.Substring(12, 2)
            G_strInitLooseConditionFw = strTemp

            strTemp = strData2.Substring(14, 2)
            G_strInitDetectCancelValidFw = strTemp

            '2015/04/22 不具合対応
            uiRet = GetUInteger(strData2.Substring(16, 4))

            ' The raw four-digit speed goes through GetSpeedDisp with the pre-phase limits, then
            ' CommonLib.ToRoundIncrement with G_uiRotationCount. CUInt rounds that Double to an
            ' integer and throws OverflowException for a negative or too-large result, which lands
            ' in the Catch.
            G_uiInitPrePhaseSpeedFw = CUInt(CommonLib.ToRoundIncrement(GetSpeedDisp(uiRet, G_PrePhaseSpeedMax, G_PrePhaseSpeedMin), G_uiRotationCount))


            '2015/04/22 不具合対応
            uiRet = GetUInteger(strData2.Substring(20, 4))

            G_uiInitPostPhaseSpeedFw = CUInt(CommonLib.ToRoundIncrement(GetSpeedDisp(uiRet, G_PostPhaseSpeedMax, G_PostPhaseSpeedMin), G_uiRotationCount))

            '2015/04/22 不具合対応
            uiRet = GetUInteger(strData2.Substring(24, 4))

            ' Works like the two speeds above, with the after-loose limits. The three speeds sit
            ' at offsets 16, 20 and 24, four characters each.
            G_uiInitLooseSpeedFw = CUInt(CommonLib.ToRoundIncrement(GetSpeedDisp(uiRet, G_AfterLooseSpeedMax, G_AfterLooseSpeedMin), G_uiRotationCount))

        Catch ex As Exception

            CommonLibFunc.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            Return -1

        End Try

        Return 0

    End Function

    ''2015/04/20 不具合対応
    Public Function GetStrRequestCWCCWInitSetting() As String

        ' Same frame as the other requests, carrying the CW setting 3 and CCW setting 1 command
        ' codes.
        Dim strRet As String = String.Empty
        Dim strTmp As String = String.Empty
        Dim objStringBuilder As System.Text.StringBuilder = New System.Text.StringBuilder()
        Dim objStringBuilder2 As System.Text.StringBuilder = New System.Text.StringBuilder()
        Dim CommonLibFunc As CommonLib = New CommonLib
        Dim CommunicationLibFunc As CommunicationLib = New CommunicationLib

        objStringBuilder.Append(CommunicationLibFunc.GetStrSCHex(0, 0, 0, 0, 0, 0)) '' char and address
        objStringBuilder.Append(CommunicationLibFunc.GetStrCSHex(0))
        objStringBuilder.Append(CommonLibFunc.ConvertLsbFirst(COMMAND_CW_SETTING3_INIT_STRING)) '' comend
        objStringBuilder.Append(CommunicationLibFunc.GetStrSCHex(0, 0, 0, 0, 0, 0)) '' char and address
        objStringBuilder.Append(CommunicationLibFunc.GetStrCSHex(0))
        objStringBuilder.Append(CommonLibFunc.ConvertLsbFirst(COMMAND_CCW_SETTING1_INIT_STRING)) '' comend
        objStringBuilder.Append(CommonLibFunc.ConvertLsbFirst("0010")) '' data size '4 byte

        objStringBuilder2.Append(CommonLibFunc.GetStrNowMinute()) ''minute
        objStringBuilder2.Append(CommonLibFunc.GetStrNowSecond()) ''second
        objStringBuilder2.Append(CommunicationLib.G_strAuth)

        '5. Build error detection value

        strTmp = CommunicationLibFunc.GetStrCheckSum(objStringBuilder.ToString & objStringBuilder2.ToString())
        strRet = objStringBuilder.ToString & strTmp & objStringBuilder2.ToString

        Return strRet

    End Function

    ''' <summary>
    ''' strData1 holds four eight-digit values: the pre-phase, post-phase and after-loose amounts,
    ''' then detect cancel. strData2 fills the Re control-mode, torque, rundown, bit-length and
    ''' workable fields in the same layout SetInitCWSetting reads from its strData1. Errors are
    ''' logged and return -1.
    ''' </summary>
    Public Function SetCWCCWInitSetting(ByVal strData1 As String, ByVal strData2 As String) As Integer
        Dim uiRet As UInteger = 0
        Dim strTemp As String = String.Empty
        Dim CommonLibFunc As CommonLib = New CommonLib
        Dim dRet As Double = 0.0

        Try
            ''ここは時間や角度として設定
            ''pre-phase関連
            ''strData1
            uiRet = GetUInteger(strData1.Substring(0, 8))
            ' .Equals is an ordinal, case-sensitive comparison; Option Compare Text applies only
            ' to the = operator. A condition matching neither code leaves both the time and
            ' the angle at their previous values.
            If G_strInitPrePhaseConditionFw.Equals(TIME_STRING) Then '' 時間
                ' In time mode, GetTimeValue turns the raw value into a time capped by the
                ' pre-phase time maximum. The angle is then derived from that time using the
                ' form's current NumericPrePhaseMinFw value, so both fields are filled from one
                ' reading.
                dRet = GetTimeValue(uiRet, G_dPrePhasetimeMAX)

                G_dInitPrePhaseTimeFw = dRet

                ''画面反映後、苦難のCWケースがある事！
                G_uiInitPrePhaseAngleFw = RalsanexForm.ConvertTimeToAngle(dRet, CUInt(RalsanexForm.NumericPrePhaseMinFw.Value), G_uiPrePhaseangleMAX)

            ElseIf G_strInitPrePhaseConditionFw.Equals(ANGLE_VALID_STRING) Then '' 角度

                ' In angle mode the roles swap: GetAngleValue gives the angle, overwriting uiRet,
                ' and the time is derived from that angle with the same form minimum.
                uiRet = GetAngleValue(uiRet, G_uiPrePhaseangleMAX)

                G_uiInitPrePhaseAngleFw = uiRet

                G_dInitPrePhaseTimeFw = RalsanexForm.ConvertAngleToTime(uiRet, CUInt(RalsanexForm.NumericPrePhaseMinFw.Value), G_dPrePhasetimeMAX)

            End If

            ' Post-phase follows the same pattern at offset 8, with its own maximums and
            ' NumericPostPhaseMinFw.
            uiRet = GetUInteger(strData1.Substring(8, 8))
            If G_strInitPostPhaseConditionFw.Equals(TIME_STRING) Then '' 時間
                dRet = GetTimeValue(uiRet, G_dPostPhasetimeMAX)

                G_dInitPostPhaseTimeFw = dRet

                ''画面反映後、苦難のCWケースがある事！
                G_uiInitPostPhaseAngleFw = RalsanexForm.ConvertTimeToAngle(dRet, CUInt(RalsanexForm.NumericPostPhaseMinFw.Value), G_uiPostPhaseangleMAX)

            ElseIf G_strInitPostPhaseConditionFw.Equals(ANGLE_VALID_STRING) Then '' 角度
                uiRet = GetAngleValue(uiRet, G_uiPostPhaseangleMAX)

                G_uiInitPostPhaseAngleFw = uiRet

                G_dInitPostPhaseTimeFw = RalsanexForm.ConvertAngleToTime(uiRet, CUInt(RalsanexForm.NumericPostPhaseMinFw.Value), G_dPostPhasetimeMAX)

            End If

            ''ルーズ検出後
            uiRet = GetUInteger(strData1.Substring(16, 8))

            ' The after-loose amount at offset 16 uses the same time/angle split, with the
            ' after-loose maximums and NumericLooseMinFw.
            If G_strInitLooseConditionFw.Equals(TIME_STRING) Then '' 時間
                dRet = GetTimeValue(uiRet, G_dAfterloosetimeMAX)

                G_dInitLooseTimeFw = dRet

                ''画面反映後、苦難のCWケースがある事！
                G_uiInitLooseAngleFw = RalsanexForm.ConvertTimeToAngle(dRet, CUInt(RalsanexForm.NumericLooseMinFw.Value), G_uiAfterlooseangleMAX)

            ElseIf G_strInitLooseConditionFw.Equals(ANGLE_VALID_STRING) Then '' 角度

                uiRet = GetAngleValue(uiRet, G_uiAfterlooseangleMAX)

                G_uiInitLooseAngleFw = uiRet

                G_dInitLooseTimeFw = RalsanexForm.ConvertAngleToTime(uiRet, CUInt(RalsanexForm.NumericLooseMinFw.Value), G_dAfterloosetimeMAX)

            End If

            ' Detect cancel is also in thousandths: "D0070000" reverses to "000007D0" = 2000,
            ' giving 2.0.
            dRet = GetUInteger(strData1.Substring(24, 8))
            dRet *= 0.001
            G_dInitDetectCancelFw = CommonLib.ToHalfAdjust(dRet, 1)

            ''ここから追加 2015/04/20 不具合対応
            ''指定するモードを変数に設定---------------------------
            strTemp = strData2.Substring(0, 2)
            If "AA".Equals(strTemp) Then
            End If

            ''ControllModeﾓｰﾄﾞ用
            strTemp = strData2.Substring(2, 1)
            ' From here strData2 repeats the layout of SetInitCWSetting's strData1, writing the Re
            ' fields instead of the Fw ones.
            G_strInitControlModeRe = strTemp

            strTemp = strData2.Substring(3, 1)

            G_strInitControlModeRe2 = strTemp

            ''Fwｼﾞｬｯｸﾄﾞ
            ''トルクレベル1-15
            uiRet = GetUInteger(strData2.Substring(4, 4))
            G_uiInitTorqueLevelRe = uiRet

            ''クラッチ付きなしの場合、0 -15 で16段階。
            ''よってランダウン0-14の15段階なので、表示に合わせて1-15と表示する。なので+1してあげる
            ''15-16がだったけど、セットされていないので、ここはなしとする。
            uiRet = GetUInteger(strData2.Substring(8, 2))
            ' Stored one higher than the raw byte, as on the Fw side.
            G_uiInitRundownLevelRe = uiRet + 1

            ''0=0.25 1=0.5 2=1 3=2
            strTemp = strData2.Substring(10, 2)
            G_strInitBitLengthRe = strTemp

            strTemp = strData2.Substring(12, 2)
            G_strInitWorkableMinValidRe = strTemp

            strTemp = strData2.Substring(14, 2)
            G_strInitWorkableMaxValidRe = strTemp

            ''WorkAbleMin.Value
            dRet = GetUInteger(strData2.Substring(16, 8))
            dRet *= 0.001
            G_dInitWorkableMinRe = CommonLib.ToHalfAdjust(dRet, 1)


            'NumericWorkAbleMaxRe
            dRet = GetUInteger(strData2.Substring(24, 8))
            dRet *= 0.001
            ' The workable maximum is at offset 24, scaled by 0.001 like the minimum at offset 16.
            G_dInitWorkableMaxRe = CommonLib.ToHalfAdjust(dRet, 1)

            ''ここまで追加 2015/04/20 不具合対応


        Catch ex As Exception

            CommonLibFunc.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            Return -1

        End Try

        Return 0


    End Function

    Public Function GetStrRequestCCWInitSetting() As String

        ' Same frame again, carrying the CCW setting 2 and 3 command codes.
        Dim strRet As String = String.Empty
        Dim strTmp As String = String.Empty
        Dim objStringBuilder As System.Text.StringBuilder = New System.Text.StringBuilder()
        Dim objStringBuilder2 As System.Text.StringBuilder = New System.Text.StringBuilder()
        Dim CommonLibFunc As CommonLib = New CommonLib
        Dim CommunicationLibFunc As CommunicationLib = New CommunicationLib

        objStringBuilder.Append(CommunicationLibFunc.GetStrSCHex(0, 0, 0, 0, 0, 0)) '' char and address
        objStringBuilder.Append(CommunicationLibFunc.GetStrCSHex(0))
        objStringBuilder.Append(CommonLibFunc.ConvertLsbFirst(COMMAND_CCW_SETTING2_INIT_STRING)) '' comend
        objStringBuilder.Append(CommunicationLibFunc.GetStrSCHex(0, 0, 0, 0, 0, 0)) '' char and address
        objStringBuilder.Append(CommunicationLibFunc.GetStrCSHex(0))
        objStringBuilder.Append(CommonLibFunc.ConvertLsbFirst(COMMAND_CCW_SETTING3_INIT_STRING)) '' comend
        objStringBuilder.Append(CommonLibFunc.ConvertLsbFirst("0010")) '' data size '4 byte

        objStringBuilder2.Append(CommonLibFunc.GetStrNowMinute()) ''minute
        objStringBuilder2.Append(CommonLibFunc.GetStrNowSecond()) ''second
        objStringBuilder2.Append(CommunicationLib.G_strAuth)

        '5. Build error detection value

        strTmp = CommunicationLibFunc.GetStrCheckSum(objStringBuilder.ToString & objStringBuilder2.ToString())
        strRet = objStringBuilder.ToString & strTmp & objStringBuilder2.ToString

        Return strRet

    End Function

    ''' <summary>
    ''' Fills the remaining Re fields. strData1 uses the layout of SetInitCWSetting's strData2
    ''' (flags, condition codes, speeds), and strData2 uses the layout of SetCWCCWInitSetting's
    ''' strData1 (time or angle amounts, detect cancel). Errors are logged and return -1, leaving
    ''' any fields already written in place.
    ''' </summary>
    Public Function SetCCWInitSetting(ByVal strData1 As String, ByVal strData2 As String) As Integer
        Dim uiRet As UInteger = 0
        Dim strTemp As String = String.Empty
        Dim CommonLibFunc As CommonLib = New CommonLib
        Dim dRet As Double = 0.0

        Try
            '指定するモードを変数に設定の続き----------------------
            ''strData1
            strTemp = strData1.Substring(0, 2)
            G_strInitPrePhaseValidRe = strTemp

            strTemp = strData1.Substring(2, 2)
            G_strInitPrePhaseDirectionRe = strTemp


            strTemp = strData1.Substring(4, 2)
            G_strInitPostPhaseValidRe = strTemp

            strTemp = strData1.Substring(6, 2)
            G_strInitPostPhaseDirectionRe = strTemp

            strTemp = strData1.Substring(8, 2)
            ' The three condition codes stored here decide, further down in this same call,
            ' whether each strData2 amount is read as time or angle. That is why strData1 must be
            ' handled first.
            G_strInitPrePhaseConditionRe = strTemp

            strTemp = strData1.Substring(10, 2)
            G_strInitPostPhaseConditionRe = strTemp

            strTemp = strData1.Substring(12, 2)
            G_strInitLooseConditionRe = strTemp

            strTemp = strData1.Substring(14, 2)
            G_strInitDetectCancelValidRe = strTemp

            uiRet = GetUInteger(strData1.Substring(16, 4))

            ' The speed pipeline matches the Fw side: GetSpeedDisp, then ToRoundIncrement with
            ' G_uiRotationCount, then CUInt.
            G_uiInitPrePhaseSpeedRe = CUInt(CommonLib.ToRoundIncrement(GetSpeedDisp(uiRet, G_PrePhaseSpeedMax, G_PrePhaseSpeedMin), G_uiRotationCount))

            uiRet = GetUInteger(strData1.Substring(20, 4))

            G_uiInitPostPhaseSpeedRe = CUInt(CommonLib.ToRoundIncrement(GetSpeedDisp(uiRet, G_PostPhaseSpeedMax, G_PostPhaseSpeedMin), G_uiRotationCount))

            uiRet = GetUInteger(strData1.Substring(24, 4))

            G_uiInitLooseSpeedRe = CUInt(CommonLib.ToRoundIncrement(GetSpeedDisp(uiRet, G_AfterLooseSpeedMax, G_AfterLooseSpeedMin), G_uiRotationCount))

            'strData2
            ''ここは時間や角度として設定
            uiRet = GetUInteger(strData2.Substring(0, 8))

            ' Same time/angle split as the Fw side, but driven by the Re condition code and
            ' NumericPrePhaseMinRe. .Equals is again case-sensitive, and an unmatched code leaves
            ' both values as they were.
            If G_strInitPrePhaseConditionRe.Equals(TIME_STRING) Then '' 時間

                dRet = GetTimeValue(uiRet, G_dPrePhasetimeMAX)

                G_dInitPrePhaseTimeRe = dRet

                G_uiInitPrePhaseAngleRe = RalsanexForm.ConvertTimeToAngle(dRet, CUInt(RalsanexForm.NumericPrePhaseMinRe.Value), G_uiPrePhaseangleMAX)

            ElseIf G_strInitPrePhaseConditionRe.Equals(ANGLE_VALID_STRING) Then '' 角度

                uiRet = GetAngleValue(uiRet, G_uiPrePhaseangleMAX)

                G_uiInitPrePhaseAngleRe = uiRet

                G_dInitPrePhaseTimeRe = RalsanexForm.ConvertAngleToTime(uiRet, CUInt(RalsanexForm.NumericPrePhaseMinRe.Value), G_dPrePhasetimeMAX)

            End If

            uiRet = GetUInteger(strData2.Substring(8, 8))
            If G_strInitPostPhaseConditionRe.Equals(TIME_STRING) Then '' 時間

                dRet = GetTimeValue(uiRet, G_dPostPhasetimeMAX)

                G_dInitPostPhaseTimeRe = dRet

                ' The post-phase angle is derived from the time using NumericPostPhaseMinRe and
                ' the post-phase angle maximum.
                G_uiInitPostPhaseAngleRe = RalsanexForm.ConvertTimeToAngle(dRet, CUInt(RalsanexForm.NumericPostPhaseMinRe.Value), G_uiPostPhaseangleMAX)

            ElseIf G_strInitPostPhaseConditionRe.Equals(ANGLE_VALID_STRING) Then '' 角度

                uiRet = GetAngleValue(uiRet, G_uiPostPhaseangleMAX)

                G_uiInitPostPhaseAngleRe = uiRet

                G_dInitPostPhaseTimeRe = RalsanexForm.ConvertAngleToTime(uiRet, CUInt(RalsanexForm.NumericPostPhaseMinRe.Value), G_dPostPhasetimeMAX)

            End If

            uiRet = GetUInteger(strData2.Substring(16, 8))
            If G_strInitLooseConditionRe.Equals(TIME_STRING) Then '' 時間

                dRet = GetTimeValue(uiRet, G_dAfterloosetimeMAX)

                G_dInitLooseTimeRe = dRet

                ' The after-loose angle is derived from the time using NumericLooseMinRe and the
                ' after-loose angle maximum.
                G_uiInitLooseAngleRe = RalsanexForm.ConvertTimeToAngle(dRet, CUInt(RalsanexForm.NumericLooseMinRe.Value), G_uiAfterlooseangleMAX)

            ElseIf G_strInitLooseConditionRe.Equals(ANGLE_VALID_STRING) Then '' 角度

                uiRet = GetAngleValue(uiRet, G_uiAfterlooseangleMAX)

                G_uiInitLooseAngleRe = uiRet

                G_dInitLooseTimeRe = RalsanexForm.ConvertAngleToTime(uiRet, CUInt(RalsanexForm.NumericLooseMinRe.Value), G_dAfterloosetimeMAX)

            End If

            dRet = GetUInteger(strData2.Substring(24, 8))
            dRet *= 0.001
            ' The Re detect cancel is read as thousandths at offset 24, like the Fw value.
            G_dInitDetectCancelRe = CommonLib.ToHalfAdjust(dRet, 1)



        Catch ex As Exception

            CommonLibFunc.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            Return -1

        End Try

        Return 0

    End Function

    ''' <summary>
    ''' The second command slot holds the literal "FFFF" instead of a named command constant. The
    ''' rest of the frame matches the other requests.
    ''' </summary>
    Public Function GetStrRequestToolPeculiarinfo1() As String

        Dim strRet As String = String.Empty
        Dim strTmp As String = String.Empty
        Dim objStringBuilder As System.Text.StringBuilder = New System.Text.StringBuilder()
        Dim objStringBuilder2 As System.Text.StringBuilder = New System.Text.StringBuilder()
        Dim CommonLibFunc As CommonLib = New CommonLib
        Dim CommunicationLibFunc As CommunicationLib = New CommunicationLib

        objStringBuilder.Append(CommunicationLibFunc.GetStrSCHex(0, 0, 0, 0, 0, 0)) '' char and address
        objStringBuilder.Append(CommunicationLibFunc.GetStrCSHex(0))
        objStringBuilder.Append(CommonLibFunc.ConvertLsbFirst(COMMAND_TOOL_PECULIAR_STRING)) '' comend
        objStringBuilder.Append(CommunicationLibFunc.GetStrSCHex(0, 0, 0, 0, 0, 0)) '' char and address
        objStringBuilder.Append(CommunicationLibFunc.GetStrCSHex(0))
        objStringBuilder.Append(CommonLibFunc.ConvertLsbFirst("FFFF"))
        objStringBuilder.Append(CommonLibFunc.ConvertLsbFirst("0010")) '' data size '4 byte

        objStringBuilder2.Append(CommonLibFunc.GetStrNowMinute()) ''minute
        objStringBuilder2.Append(CommonLibFunc.GetStrNowSecond()) ''second
        objStringBuilder2.Append(CommunicationLib.G_strAuth)

        '5. Build error detection value

        strTmp = CommunicationLibFunc.GetStrCheckSum(objStringBuilder.ToString & objStringBuilder2.ToString())
        strRet = objStringBuilder.ToString & strTmp & objStringBuilder2.ToString

        Return strRet

    End Function

    ''' <summary>
    ''' Same layout as GetStrRequestToolPeculiarinfo1, including "FFFF" in the second slot, with
    ''' COMMAND_TOOL_VALID_STRING as the first command.
    ''' </summary>
    Public Function GetStrRequestToolSettingsValid() As String

        Dim strRet As String = String.Empty
        Dim strTmp As String = String.Empty
        Dim objStringBuilder As System.Text.StringBuilder = New System.Text.StringBuilder()
        Dim objStringBuilder2 As System.Text.StringBuilder = New System.Text.StringBuilder()
        Dim CommonLibFunc As CommonLib = New CommonLib
        Dim CommunicationLibFunc As CommunicationLib = New CommunicationLib

        objStringBuilder.Append(CommunicationLibFunc.GetStrSCHex(0, 0, 0, 0, 0, 0)) '' char and address
        objStringBuilder.Append(CommunicationLibFunc.GetStrCSHex(0))
        objStringBuilder.Append(CommonLibFunc.ConvertLsbFirst(COMMAND_TOOL_VALID_STRING)) '' comend
        objStringBuilder.Append(CommunicationLibFunc.GetStrSCHex(0, 0, 0, 0, 0, 0)) '' char and address
        objStringBuilder.Append(CommunicationLibFunc.GetStrCSHex(0))
        objStringBuilder.Append(CommonLibFunc.ConvertLsbFirst("FFFF"))
        objStringBuilder.Append(CommonLibFunc.ConvertLsbFirst("0010")) '' data size '4 byte

        objStringBuilder2.Append(CommonLibFunc.GetStrNowMinute()) ''minute
        objStringBuilder2.Append(CommonLibFunc.GetStrNowSecond()) ''second
        objStringBuilder2.Append(CommunicationLib.G_strAuth)

        '5. Build error detection value

        strTmp = CommunicationLibFunc.GetStrCheckSum(objStringBuilder.ToString & objStringBuilder2.ToString())
        strRet = objStringBuilder.ToString & strTmp & objStringBuilder2.ToString

        Return strRet

    End Function


End Class
