' Converts between the raw integers exchanged with the device and the values shown on the setting
' screens, and builds the request that writes the maintenance counters. The Get*Value and
' GetSpeed* functions turn received integers into display values by dividing by a gear ratio or a
' unit factor and then rounding, and the Convert*ToSendData functions reverse this by multiplying
' and truncating. Several read shared state: G_dGearRation, the increment fields, RalsanexForm
' flags and text boxes, and the MaintenanceInfomation text boxes. Every function except the
' request builder catches its own exceptions, logs them through CommonLib.OutputLog with the
' method name, and returns a fallback of 0, an empty string or the encoded minimum.
Option Explicit On
Option Infer Off
Imports System.Text

Partial Public Class UserMode
    'リクエストコマンド

    '設定変更用

    'ギア比変換

    ''' Function name: GetStrRequestMaintenanceCountWrite
    '     Overview: メンテナンス情報（書き込み）取得要求コマンドの文字列を生成する
    Public Function GetStrRequestMaintenanceCountWrite() As String
        Dim uiData As UInt32 = 0

        Dim strSendData As String = String.Empty
        Dim strHeader As String = String.Empty
        Dim strCheckSum As String = String.Empty
        Dim strData As String = String.Empty

        Dim sbSendData As New StringBuilder
        Dim sbString As New StringBuilder
        Dim sbData1 As New StringBuilder
        Dim sbData2 As New StringBuilder

        Dim comLib As New CommonLib
        Dim commonLibrary As New CommunicationLib

        'ヘッダ部
        sbSendData.Append(commonLibrary.GetStrSCHex(0, 0, 0, 0, 0, 0))
        ' The header and the data-size field each start with a GetStrSCHex(0,0,0,0,0,0) prefix and
        ' then a GetStrCSHex value, 16 for the header and 8 for the data size. The append order is
        ' the frame layout, so reordering these calls changes the bytes sent.
        sbSendData.Append(commonLibrary.GetStrCSHex(16))

        'コマンド1
        sbSendData.Append(comLib.ConvertLsbFirst(COMMAND_MAINTENANCE_COUNT1_WRITE_STRING))

        'データサイズ
        sbSendData.Append(commonLibrary.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbSendData.Append(commonLibrary.GetStrCSHex(8))

        'コマンド2
        sbSendData.Append(comLib.ConvertLsbFirst(COMMAND_MAINTENANCE_COUNT2_WRITE_STRING))

        'アドレス
        sbSendData.Append(comLib.ConvertLsbFirst(USER_MODE_ADDRESS))

        ''' Data Section
        ''' <summary>
        ''' 分秒、秒数
        ''' </summary>
        sbData1.Append(comLib.GetStrNowMinute())
        ' The data section starts with the minute and second of the current time, followed by the
        ' authentication string held in CommunicationLib.G_strAuth.
        sbData1.Append(comLib.GetStrNowSecond())

        ''' <summary>
        ''' 認証データ
        ''' </summary>
        '=== 2016.05.06 modify begin ===
        sbData1.Append(CommunicationLib.G_strAuth)
        '=== 2016.05.06 modify end ===

        ''' <summary>
        ''' Maintenanceのメンテナンスカウンタ
        ''' </summary>
        uiData = Convert.ToUInt32(MaintenanceInfomation.TextBoxMITriggerAlarmCounter.Text)

        ' Each counter is read with Convert.ToUInt32, which throws on empty, non-numeric, negative
        ' or too-large text. Nothing here catches that, so the exception reaches the caller and no
        ' request string is returned.
        sbData2.Append(comLib.ConvertIntToSendData(uiData, 4))

        uiData = Convert.ToUInt32(MaintenanceInfomation.TextBoxMITriggerStopCounter.Text)
        sbData2.Append(comLib.ConvertIntToSendData(uiData, 4))


        uiData = Convert.ToUInt32(MaintenanceInfomation.TextBoxMIClutchAlarmCounter.Text)
        sbData2.Append(comLib.ConvertIntToSendData(uiData, 4))

        uiData = Convert.ToUInt32(MaintenanceInfomation.TextBoxMIClutchStopCounter.Text)
        sbData2.Append(comLib.ConvertIntToSendData(uiData, 4))
        ' The first four counters go into the data unpadded, right after the time and
        ' authentication fields.
        sbData1.Append(sbData2.ToString())

        uiData = Convert.ToUInt32(MaintenanceInfomation.TextBoxMIProcessAlarmCounter.Text)
        sbString.Append(comLib.ConvertIntToSendData(uiData, 4))

        uiData = Convert.ToUInt32(MaintenanceInfomation.TextBoxMIProcessStopCounter.Text)
        sbString.Append(comLib.ConvertIntToSendData(uiData, 4))
        ' The last two counters are right-padded with 'F' to 32 characters. If their converted
        ' text is already 32 characters or longer, PadRight leaves it unchanged.
        sbData1.Append(sbString.ToString.PadRight(32, "F"c))


        ' The checksum covers the header and the data together, but it is inserted between them,
        ' so the returned order is header, checksum, data.
        strCheckSum = commonLibrary.GetStrCheckSum(sbSendData.ToString & sbData1.ToString)
        strSendData = sbSendData.ToString & strCheckSum & sbData1.ToString

        Return strSendData
    End Function

    '文字列データのAscii Codeデータをhex文字列に変換
    Public Function ConvertAsciiCode(ByVal strData As String) As String
        ' Each character becomes its Asc code written as uppercase hex with no zero padding, so
        ' "AB" gives "4142" but a tab gives just "9". The output is therefore not always twice the
        ' input length.
        Dim strAsciiCode As String = String.Empty
        Dim strHex As String = String.Empty
        Dim strResult As String = String.Empty
        Dim intAsciiCode As Integer = 0
        Dim sbString As New StringBuilder

        Dim comLib As New CommonLib

        Try
            For i As Integer = 0 To strData.Length - 1
                intAsciiCode = Asc(strData.Chars(i))
                strHex = Convert.ToString(intAsciiCode, 16).ToUpper
                sbString.Append(strHex)
            Next

        Catch ex As Exception
            ' A Nothing argument fails on strData.Length and ends here, so the caller gets an
            ' empty string after the error is logged.
            comLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, strData)
            strResult = String.Empty
            Return strResult
        End Try

        strResult = sbString.ToString

        Return strResult

    End Function

    ''' Function name: GetSpeedMax
    '     Overview: 回転速度：最大の計算を行う
    Public Function GetSpeedMax(ByVal uiMax As UInt32, ByVal uiMin As UInt32, ByVal dGearRation As Double) As UInt32
        ' The result is uiMax divided by the ratio, rounded by ToHalfAdjust to 0 digits, and
        ' raised to uiMin if it is not above it. For example, uiMax 1000 with ratio 3 gives 333.33
        ' and then 333; with ratio 30 it gives 33, which a uiMin of 50 replaces.
        Dim itemp As Integer = 0
        Dim dwk As Double = 0
        Dim comLib As New CommonLib

        Try
            ''' 比率を掛ける
            ''' ×係数として掛ける
            dwk = uiMax / dGearRation

            ''' 四捨五入を行う
            ''' スケールの間隔の小数点以下1桁で四捨五入を行う
            dwk = CommonLib.ToHalfAdjust(dwk, 0)

            ' A zero ratio gives infinity or NaN, and a negative ratio gives a negative quotient.
            ' CUInt rejects these with OverflowException, and the catch returns 0 even when uiMin
            ' is larger.
            itemp = CUInt(dwk)

            ''' uiMin以上かをチェックをする
            ''' uiMin未満の場合、uiMinに置き換える
            If uiMin >= itemp Then
                itemp = uiMin
            End If
        Catch ex As Exception
            itemp = 0

            comLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try

        Return itemp
    End Function

    ''' Function name: GetSpeedMin
    '     Overview: 回転速度：最小の計算を行う
    ''' <summary>
    ''' 回転速度：最小の計算を行う
    ''' </summary>
    Public Function GetSpeedMin(ByVal uiMin As UInt32, ByVal dGearRation As Double) As UInt32
        ' This uses the same division and rounding as GetSpeedMax but has no lower bound, so uiMin
        ' 100 with ratio 3 gives 33.
        Dim itemp As Integer = 0
        Dim dwk As Double = 0
        Dim comLib As New CommonLib

        Try
            ''' 比率を掛ける
            ''' ×係数として掛ける
            dwk = uiMin / dGearRation

            ''' 四捨五入を行う
            ''' スケールの間隔の小数点以下1桁で四捨五入を行う
            dwk = CommonLib.ToHalfAdjust(dwk, 0)

            itemp = CUInt(dwk)

        Catch ex As Exception
            itemp = 0

            comLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try

        Return itemp
    End Function

    ''' Function name: GetSpeedDisp
    '     Overview: 回転速度変換処理
    ''' <summary>
    ''' 回転速度変換処理
    ''' </summary>
    Public Function GetSpeedDisp(ByVal uiData As Double, ByVal uiMax As UInt32, ByVal uiMin As UInt32) As UInt32
        ' The ratio comes from the shared G_dGearRation instead of a parameter, so the result
        ' depends on whatever ratio is currently stored. For example, uiData 900 with ratio 3
        ' gives 300, which a uiMax of 250 then caps to 250.
        Dim result As UInt32 = 0
        Dim dwk As Double = 0
        Dim comLib As New CommonLib

        Try
            ''' 最大<=最小の場合は最小を返す
            If uiMax <= uiMin Then
                ' An empty or inverted range skips the conversion entirely, so the caller gets
                ' uiMin even when uiData is valid.
                result = uiMin
                Return result
            End If

            ''' 比率を掛ける
            dwk = uiData / G_dGearRation

            ''' 四捨五入を行う
            ''' スケールの間隔の小数点以下1桁で四捨五入を行う
            dwk = CommonLib.ToHalfAdjust(dwk, 0)

            ' A negative or non-finite quotient throws here, and the catch returns 0, which can
            ' lie below uiMin.
            result = CUInt(dwk)

            '上限下限チェック
            If result < uiMin Then
                result = uiMin
            ElseIf result > uiMax Then
                result = uiMax
            End If

        Catch ex As Exception
            comLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            result = 0
        End Try

        Return result
    End Function

    ''' <summary>
    ''' This works the same way as GetSpeedDisp, except that the ratio is passed in and uiData is
    ''' unsigned, so it does not depend on the shared G_dGearRation.
    ''' </summary>
    Public Function GetSpeedDisp2(ByVal uiData As UInt32, ByVal uiMax As UInt32, ByVal uiMin As UInt32, ByVal dGearRatio As Double) As UInt32
        Dim result As UInt32 = 0
        Dim dwk As Double = 0
        Dim comLib As New CommonLib

        Try
            ''' 最大<=最小の場合は最小を返す
            If uiMax <= uiMin Then
                result = uiMin
                Return result
            End If

            ''' 比率を掛ける
            dwk = uiData / dGearRatio

            ''' 四捨五入を行う
            ''' スケールの間隔の小数点以下1桁で四捨五入を行う
            dwk = CommonLib.ToHalfAdjust(dwk, 0)

            result = CUInt(dwk)

            '上限下限チェック
            If result < uiMin Then
                result = uiMin
            ElseIf result > uiMax Then
                result = uiMax
            End If

        Catch ex As Exception
            comLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            result = 0
        End Try

        Return result
    End Function

    ''' Function name: GetAngleValue
    '     Overview: 締め付け角度の値を規定インクリメントに丸める
    Public Function GetAngleValue(ByVal uiData As UInt32, ByVal uiMax As UInt32) As UInt32
        ' uiData is rounded by CommonLib.ToRoundIncrement using the shared G_uiAngleIncrement. A
        ' uiMax of 0 means no upper limit, and there is no lower limit.
        Dim result As UInt32 = 0
        Dim dwk As Double = 0
        Dim dwkGearRation As Double = 0
        Dim fwk As Double = 0

        Dim comLib As New CommonLib

        dwkGearRation = G_dGearRation

        Try
            ''' 目標インクリメントで四捨五入して返す
            fwk = CommonLib.ToRoundIncrement(uiData, G_uiAngleIncrement)

            ' CUInt rejects a negative or out-of-range rounded value, and the catch then returns
            ' 0.
            result = CUInt(fwk)

            'Max指定があり、項目値が指定MAX値より大きい場合
            If 0 <> uiMax AndAlso result > uiMax Then
                'MAX値にする
                result = uiMax
            End If
        Catch ex As Exception
            comLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            result = 0
        End Try

        Return result
    End Function

    ''' Function name: GetTimeValue 
    '     Overview: 時間設定値を規定インクリメントに丸める
    Public Function GetTimeValue(ByVal uiData As UInt32, ByVal dMax As Double) As Double
        ' Milliseconds are divided by 1000 as a Double, so 2180 becomes 2.18 before rounding to
        ' G_dTimeIncrement; ConvertTimeToSendData does the reverse. A dMax of 0 turns the cap off.
        Dim result As Double = 0
        Dim dwk As Double = 0
        Dim itemp As UInt32 = 0

        Dim comLib As New CommonLib

        Try
            'ミリ秒単位から秒に変換
            dwk = uiData / 1000

            result = CommonLib.ToRoundIncrement(dwk, G_dTimeIncrement)

            'Max指定があり、項目値が指定MAX値より大きい場合
            If 0 <> dMax AndAlso result > dMax Then
                'MAX値にする
                result = dMax
            End If
        Catch ex As Exception
            comLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            result = 0
        End Try

        Return result
    End Function

    ''' Function name: GetCurrentValue
    '     Overview: 電流設定値を規定インクリメントに丸める
    Public Function GetCurrentValue(ByVal uiData As UInt32, ByVal dMax As Double) As Double
        ' Device current is in hundredths, so 10123 becomes 101.23 before rounding to
        ' G_dCurrentIncrement; ConvertCurrentToSendData is the inverse. A dMax of 0 turns the cap
        ' off.
        Dim result As Double = 0
        Dim dwk As Double = 0
        Dim itemp As UInt32 = 0
        Dim comLib As New CommonLib

        Try
            dwk = uiData / 100
            result = CommonLib.ToRoundIncrement(dwk, G_dCurrentIncrement)

            'Max指定があり、項目値が指定MAX値より大きい場合
            If 0 <> dMax AndAlso result > dMax Then
                'MAX値にする
                result = dMax
            End If
        Catch ex As Exception
            comLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            result = 0
        End Try

        Return result
    End Function

    ''' Function name: GetMaskTimeValue
    '     Overview: マスク時間設定値を規定インクリメントに丸める
    Public Function GetMaskTimeValue(ByVal uiData As UInt32, ByVal dMax As Double) As Double
        ' The steps and the G_dTimeIncrement are the same as in GetTimeValue, so both give the
        ' same result for equal inputs; ConvertMaskTimeToSendData is the inverse.
        Dim result As Double = 0
        Dim dwk As Double = 0
        Dim itemp As UInt32 = 0
        Dim comLib As New CommonLib

        Try
            'ミリ秒単位から秒に変換
            dwk = uiData / 1000

            '1) 秒単位にして目標インクリメントで四捨五入して返す
            result = CommonLib.ToRoundIncrement(dwk, G_dTimeIncrement)

            'Max指定があり、項目値が指定MAX値より大きい場合
            If 0 <> dMax AndAlso result > dMax Then
                'MAX値にする
                result = dMax
            End If
        Catch ex As Exception
            comLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            result = 0
        End Try

        Return result
    End Function

    ''' Function name: GetSlowStartValue
    '     Overview: スロースタート設定値を規定インクリメントに丸める
    Public Function GetSlowStartValue(ByVal uiData As UInt32, ByVal dMax As Double) As Double
        ' This uses the same millisecond-to-second conversion and dMax rule as GetTimeValue, but
        ' rounds with its own G_dSlowStartIncrement.
        Dim result As Double = 0
        Dim dwk As Double = 0
        Dim itemp As UInt32 = 0
        Dim comLib As New CommonLib

        Try
            'ミリ秒単位から秒に変換
            dwk = uiData / 1000

            result = CommonLib.ToRoundIncrement(dwk, G_dSlowStartIncrement)

            'Max指定があり、項目値が指定MAX値より大きい場合
            If 0 <> dMax AndAlso result > dMax Then
                'MAX値にする
                result = dMax
            End If
        Catch ex As Exception
            comLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            result = 0
        End Try

        Return result
    End Function

    ''' Function name: ConvertCurrentToSendData
    '     Overview: 締込電流を送信データに変換する
    Public Function ConvertCurrentToSendData(ByVal dData As Double) As UInt32
        Dim result As UInt32 = 0
        Dim dwk As Double = 0
        Dim comLib As New CommonLib

        '電流設定値101.23 → 10123
        Try
            ' The result is truncated, not rounded: 101.239 gives 10123. Decimal keeps 2.3 at 230.
            dwk = CDec(dData) * 100
            '小数点以下は切り捨て
            dwk = Math.Floor(dwk)
            ' Negative input gives a negative Integer that UInt32 cannot hold, so it returns 0
            ' through the catch. Products above Integer.MaxValue overflow CInt and also return 0.
            result = CInt(dwk)
        Catch ex As Exception
            comLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            result = 0
        End Try

        Return result
    End Function

    ''' Function name: ConvertTimeToSendData
    '     Overview: 制限時間、遅延時間のデータを送信データに変換する
    ''' <summary>
    ''' 制限時間、遅延時間のデータを送信データに変換する
    ''' </summary>
    Public Function ConvertTimeToSendData(ByVal dData As Double) As UInt32
        ' Seconds to milliseconds, truncated: 2.1805 gives 2180. Negative input returns 0
        ' through the catch. Decimal keeps 2.01 at 2010, where the Double product floors to 2009.
        Dim result As UInt32 = 0
        Dim dwk As Double = 0
        Dim comLib As New CommonLib

        Try
            'ミリ秒単位に変換
            dwk = CDec(dData) * 1000

            '小数点以下は切り捨て
            dwk = Math.Floor(dwk)
            ' Inputs above about 2147483.647 seconds overflow CInt and also return 0.
            result = CInt(dwk)
        Catch ex As Exception
            comLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            result = 0
        End Try

        Return result
    End Function

    ''' Function name: ConvertAngleToSendData
    '     Overview: 締め付け角度のデータを送信データに変換する
    Public Function ConvertAngleToSendData(ByVal uiData As UInt32) As UInt32
        Dim result As UInt32 = 0
        Dim dwk As Double = 0
        Dim dwkGearRation As Double = 0
        Dim comLib As New CommonLib

        Try

            ' When G_bRecievFlag is False and G_dGearRation is still 0, the ratio is taken from
            ' ModelList.G_dGearRationFile; in every other case G_dGearRation is used.
            If RalsanexForm.G_bRecievFlag = False Then
                If G_dGearRation = 0 Then
                    ''締付後の作業情報変更による異常回避
                    dwkGearRation = ModelList.G_dGearRationFile
                Else
                    dwkGearRation = G_dGearRation
                End If
            Else
                dwkGearRation = G_dGearRation
            End If

            ' The sent value equals uiData, because Floor does not change a whole number. Only
            ' values above Integer.MaxValue behave differently: they overflow CInt, and the catch
            ' returns 0.
            dwk = uiData
            dwk = Math.Floor(dwk)
            result = CInt(dwk)

        Catch ex As Exception
            comLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            result = 0
        End Try

        Return result
    End Function

    ''' Function name: ConvertMaskTimeToSendData
    '     Overview: マスク時間のデータを送信データに変換する
    Public Function ConvertMaskTimeToSendData(ByVal dData As Double) As UInt32
        Dim result As UInt32 = 0
        Dim dwk As Double = 0
        Dim comLib As New CommonLib

        'マスク時間設定値2.18 → 2180
        Try
            'ミリ秒単位に変換
            dwk = CDec(dData) * 1000

            '小数点以下は切り捨て
            dwk = Math.Floor(dwk)
            ' Values are truncated as in ConvertTimeToSendData, so 2.1809 gives 2180, and negative
            ' input returns 0 through the catch.
            result = CInt(dwk)

        Catch ex As Exception
            comLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            result = 0
        End Try

        Return result
    End Function

    ''' <summary>
    ''' The setting is multiplied by the total gear ratio, clamped to uiMin and uiMax, and encoded
    ''' by ConvertIntToSendData with a second argument of 2.
    ''' </summary>
    Public Function ConvertSpeedToSendData(ByVal dData As Decimal, ByVal uiMax As UInt32, ByVal uiMin As UInt32) As String
        Dim uiValueData As UInt32 = 0
        Dim dwk As Double = 0
        Dim strResult As String = String.Empty
        Dim dTotalGearRation As Double = 0
        Dim comLib As New CommonLib

        '仕様：
        'ギア比：1
        '設定値：30
        '→送信データ：0x1E (30)

        'ギア比：3
        '設定値：30
        '→送信データ：0x5A (90)
        Try
            ' CDbl parses the text with the current culture. Empty or non-numeric text throws, and
            ' the catch then sends the encoded uiMin.
            dTotalGearRation = CDbl(RalsanexForm.TextBoxTotalGearRation.Text)

            ' CUInt rounds a Decimal half to even, so 30.5 becomes 30 and 31.5 becomes 32. A
            ' negative setting throws and falls back to uiMin.
            uiValueData = CUInt(dData)
            ' The Double product is narrowed back to UInt32 with the same half-to-even rounding,
            ' so 41 times a ratio of 2.5 is 102.5, stored as 102.
            uiValueData = uiValueData * dTotalGearRation

            ' The upper limit is checked first, so if uiMax is below uiMin, a value above uiMax is
            ' set to uiMax.
            If uiMax < uiValueData Then
                '仕様
                '(5)上記計算式(1)~(3)にて算出した締付最大回転数が、本体設定(締付
                '最大回転数_FWD または REV のロック上限値)の上限値を超える場合は、
                '当該上限値を設定する。
                uiValueData = uiMax
            ElseIf uiMin > uiValueData Then
                uiValueData = uiMin
            End If

            strResult = comLib.ConvertIntToSendData(uiValueData, 2)

        Catch ex As Exception
            '例外が発生した
            comLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            ' Any failure still returns an encoded field, built from uiMin rather than an empty
            ' string.
            strResult = comLib.ConvertIntToSendData(uiMin, 2)
        End Try

        Return strResult
    End Function
End Class
