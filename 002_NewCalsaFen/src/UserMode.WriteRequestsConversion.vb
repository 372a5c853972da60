' Builds the hex-text request frames that write settings to the device, converts values between
' the units shown in the form and the counts the device uses, and parses received subdata into
' shared globals. Each frame builder assembles a header of two SC, CS and command-code groups,
' with the codes passed through ConvertLsbFirst and the header closed by "0010". It then builds a
' data area that starts with the current minute, the current second and CommunicationLib's auth
' string, followed by fixed-width fields. The CommunicationLib checksum of header plus data is
' placed between the two. The conversions read G_dGearRation, G_uiRotationAngleBase,
' G_uiSamplingInterval and the increment globals, so those must hold device values before frames
' are built or replies parsed. Option Compare Text makes string equality here case-insensitive,
' and Option Strict Off permits the implicit Double-to-UInteger narrowing that several methods
' rely on.
Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class UserMode
    ''' <summary>
    ''' 条件出荷の設定
    ''' </summary>
    ''' <param name="MF"></param>
    ''' <returns>処理結果[String]</returns>
    Public Function GetStrRequestCCWConditionWrite(ByVal MF As RalsanexForm) As String
        ' The frame takes no form input: every numeric field comes from locals left at zero, so
        ' two calls differ only in the minute, second and auth prefix.
        Dim CC As CommonLib
        Dim CON As CommunicationLib
        Dim strBuilder_SCCS As New Text.StringBuilder
        Dim strBuilder_2 As New Text.StringBuilder
        Dim strBuilder_Common_HEX As New Text.StringBuilder
        Dim strBuilder_Data As New Text.StringBuilder
        Dim pCRC As String = String.Empty
        Dim strSendData As String = String.Empty
        Dim strResult As String = String.Empty
        Dim strDataHex As String = String.Empty
        Dim uintExpectedData As UInteger = 0
        Dim uintReservedArea1 As UInteger = 0
        Dim uintReservedArea2 As UInteger = 0
        Dim uintReservedArea3 As UInteger = 0
        Dim uintReservedArea4 As UInteger = 0
        Dim uintReservedArea5 As UInteger = 0
        Dim uintReservedArea6 As UInteger = 0

        CC = New CommonLib
        CON = New CommunicationLib

        'SC、CS
        strBuilder_SCCS.Append(CON.GetStrSCHex(0, 0, 0, 0, 0, 0))
        strBuilder_SCCS.Append(CON.GetStrCSHex(16))
        strBuilder_SCCS.Append(CC.ConvertLsbFirst(COMMAND_CCW_CONDITION_WRITE1_STRING))
        strBuilder_SCCS.Append(CON.GetStrSCHex(0, 0, 0, 0, 0, 0))
        strBuilder_SCCS.Append(CON.GetStrCSHex(16))
        strBuilder_SCCS.Append(CC.ConvertLsbFirst("00B0"))          'Common
        strBuilder_SCCS.Append(CC.ConvertLsbFirst("0010"))
        'データエリア

        strBuilder_2.Append(CC.GetStrNowMinute)
        strBuilder_2.Append(CC.GetStrNowSecond)
        strBuilder_2.Append(CON.G_strAuth)

        ' Three zero words go into strBuilder_Data, the fixed "FFFFFFFF" follows them, and four
        ' more zero words come after that. The separate builders only fix that order.
        strDataHex = CC.ConvertIntToSendData(uintExpectedData, 4)
        strBuilder_Data.Append(strDataHex)
        strDataHex = CC.ConvertIntToSendData(uintReservedArea1, 4)
        strBuilder_Data.Append(strDataHex)
        strDataHex = CC.ConvertIntToSendData(uintReservedArea2, 4)
        strBuilder_Data.Append(strDataHex)

        '強制入力値は固定値で送る
        strBuilder_2.Append(strBuilder_Data.ToString)
        strBuilder_2.Append("FFFFFFFF")

        strDataHex = CC.ConvertIntToSendData(uintReservedArea3, 4)
        strBuilder_Common_HEX.Append(strDataHex)
        strDataHex = CC.ConvertIntToSendData(uintReservedArea4, 4)
        strBuilder_Common_HEX.Append(strDataHex)
        strDataHex = CC.ConvertIntToSendData(uintReservedArea5, 4)
        strBuilder_Common_HEX.Append(strDataHex)
        strDataHex = CC.ConvertIntToSendData(uintReservedArea6, 4)
        strBuilder_Common_HEX.Append(strDataHex)

        strBuilder_2.Append(strBuilder_Common_HEX.ToString)

        ' The checksum is computed over the header followed by the data area, but in the returned
        ' frame it sits between the two. The concatenation order on this line and the next must
        ' therefore stay different.
        pCRC = CON.GetStrCheckSum(strBuilder_SCCS.ToString & strBuilder_2.ToString)
        strSendData = strBuilder_SCCS.ToString & pCRC & strBuilder_2.ToString

        Return strSendData
    End Function

    ''' <summary>
    ''' ID書き込み
    ''' </summary>
    ''' <param name="MF"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetStrRequestIDWrite(ByVal MF As RalsanexForm) As String
        ' Unlike the condition write, the second header group uses CS 0 and the code "FFFF". The
        ' method returns String.Empty instead of a frame when the ID box is empty or its
        ' conversion yields nothing, so an empty return means nothing was built.
        Dim CC As CommonLib
        Dim CON As CommunicationLib
        Dim strBuilder_SCCS As New Text.StringBuilder
        Dim strBuilder_2 As New Text.StringBuilder
        Dim strBuilder_Common_HEX As New Text.StringBuilder
        Dim strBuilder_Data As New Text.StringBuilder
        Dim pCRC As String = String.Empty
        Dim strResult As String = String.Empty
        Dim strTextIDSendData As String = String.Empty
        Dim strTextIDVal As String = String.Empty
        Dim strSendData As String = String.Empty

        CC = New CommonLib
        CON = New CommunicationLib

        'SC、CS
        strBuilder_SCCS.Append(CON.GetStrSCHex(0, 0, 0, 0, 0, 0))
        strBuilder_SCCS.Append(CON.GetStrCSHex(16))
        strBuilder_SCCS.Append(CC.ConvertLsbFirst(COMMAND_ID_WRITE_STRING))
        strBuilder_SCCS.Append(CON.GetStrSCHex(0, 0, 0, 0, 0, 0))
        strBuilder_SCCS.Append(CON.GetStrCSHex(0))
        strBuilder_SCCS.Append(CC.ConvertLsbFirst("FFFF"))          'Common
        strBuilder_SCCS.Append(CC.ConvertLsbFirst("0010"))

        'データエリアの取得
        strBuilder_2.Append(CC.GetStrNowMinute)
        strBuilder_2.Append(CC.GetStrNowSecond)
        strBuilder_2.Append(CON.G_strAuth)

        strTextIDVal = MF.TextBoxID.Text
        ' ConvertSerialNoToSendData is only called for non-empty text. An empty box leaves
        ' strTextIDSendData empty and falls into the early return below.
        If (Not String.IsNullOrEmpty(strTextIDVal)) Then
            strTextIDSendData = ConvertSerialNoToSendData(strTextIDVal)
        End If

        If String.IsNullOrEmpty(strTextIDSendData) = True Then
            Return String.Empty
        Else
            ' The converted ID is padded on the right with "F" to 32 characters. A conversion that
            ' is already 32 characters or longer is appended unchanged, which lengthens the data
            ' area.
            strBuilder_2.Append(strTextIDSendData.PadRight(32, "F"))
        End If

        pCRC = CON.GetStrCheckSum(strBuilder_SCCS.ToString & strBuilder_2.ToString)
        strSendData = strBuilder_SCCS.ToString & pCRC & strBuilder_2.ToString

        Return strSendData
    End Function

    ''' <summary>
    ''' 工具No.書き込みコマンド作成
    ''' </summary>
    ''' <param name="MF"></param>
    ''' <returns></returns>
    ''' <remarks>２つのコマンドに分けられている（1)0030 16byte 2)0030 26byte）</remarks>
    Public Function GetStrRequestToolNoWrite(ByVal MF As RalsanexForm) As String

        ' The tool box text is padded with "*" to 32 characters and turned into hex by
        ' ConvertAsciiCode, and its two 32-digit halves are appended in reverse order, each
        ' through ConvertLsbFirst. Text longer than 32 characters is not cut here, but only its
        ' first 32 characters reach the frame, because only the first 64 hex digits are sliced.
        Dim CC As CommonLib
        Dim CON As CommunicationLib
        Dim strBuilder_SCCS As New Text.StringBuilder
        Dim strBuilder_2 As New Text.StringBuilder
        Dim strBuilder_Common_HEX As New Text.StringBuilder
        Dim strBuilder_Data As New Text.StringBuilder
        Dim pCRC As String = String.Empty
        Dim strResult As String = String.Empty
        Dim strTextToolInfo As String = String.Empty
        Dim strTextToolInfoSendData As String = String.Empty
        Dim strSendData As String = String.Empty

        CC = New CommonLib
        CON = New CommunicationLib

        'SC、CS
        strBuilder_SCCS.Append(CON.GetStrSCHex(0, 0, 0, 0, 0, 0))                           '0-5
        strBuilder_SCCS.Append(CON.GetStrCSHex(16))                                         '6-7
        strBuilder_SCCS.Append(CC.ConvertLsbFirst(COMMAND_TOOL_NO1_WRITE_STRING))           '8-11
        strBuilder_SCCS.Append(CON.GetStrSCHex(0, 0, 0, 0, 0, 0))                           '12-17
        strBuilder_SCCS.Append(CON.GetStrCSHex(16))                                         '18-19
        strBuilder_SCCS.Append(CC.ConvertLsbFirst(COMMAND_TOOL_NO2_WRITE_STRING))           '20-23
        strBuilder_SCCS.Append(CC.ConvertLsbFirst("0010"))                                  '24-27

        'データエリアの取得
        strBuilder_2.Append(CC.GetStrNowMinute)                                                     'Minute
        strBuilder_2.Append(CC.GetStrNowSecond)                                                     'Second
        strBuilder_2.Append(CON.G_strAuth)                                                          'Auth

        strTextToolInfo = MF.TextBoxTool.Text
        ' Padding to 32 characters gives the hex string the 64 digits that the two Substring calls
        ' below need, with each "*" contributing "2A".
        strTextToolInfo = strTextToolInfo.PadRight(32, "*")

        'ASCII変換
        strTextToolInfoSendData = ConvertAsciiCode(strTextToolInfo)

        '工具情報は逆順で送信する
        strBuilder_2.Append(CC.ConvertLsbFirst(strTextToolInfoSendData.Substring(32, 32)))
        strBuilder_2.Append(CC.ConvertLsbFirst(strTextToolInfoSendData.Substring(0, 32)))


        pCRC = CON.GetStrCheckSum(strBuilder_SCCS.ToString & strBuilder_2.ToString)
        strSendData = strBuilder_SCCS.ToString & pCRC & strBuilder_2.ToString

        Return strSendData
    End Function


    ''' <summary>
    ''' Mirrors GetStrRequestToolNoWrite step for step, using the control number box and the control
    ''' command codes in place of the tool ones. The same "*" padding, hex conversion, reversed
    ''' halves and first-32-characters limit apply.
    ''' </summary>
    Public Function GetStrRequestCtrlNoWrite(ByVal MF As RalsanexForm) As String
        Dim CC As CommonLib
        Dim CON As CommunicationLib
        Dim strBuilder_SCCS As New Text.StringBuilder
        Dim strBuilder_2 As New Text.StringBuilder
        Dim strBuilder_Common_HEX As New Text.StringBuilder
        Dim strBuilder_Data As New Text.StringBuilder
        Dim pCRC As String = String.Empty
        Dim strResult As String = String.Empty
        Dim strTextToolInfo As String = String.Empty
        Dim strTextToolInfoSendData As String = String.Empty
        Dim strSendData As String = String.Empty

        CC = New CommonLib
        CON = New CommunicationLib

        'SC、CS
        strBuilder_SCCS.Append(CON.GetStrSCHex(0, 0, 0, 0, 0, 0))                           '0-5
        strBuilder_SCCS.Append(CON.GetStrCSHex(16))                                         '6-7
        strBuilder_SCCS.Append(CC.ConvertLsbFirst(COMMAND_CTRL_NO1_WRITE_STRING))           '8-11
        strBuilder_SCCS.Append(CON.GetStrSCHex(0, 0, 0, 0, 0, 0))                           '12-17
        strBuilder_SCCS.Append(CON.GetStrCSHex(16))                                         '18-19
        strBuilder_SCCS.Append(CC.ConvertLsbFirst(COMMAND_CTRL_NO2_WRITE_STRING))           '20-23
        strBuilder_SCCS.Append(CC.ConvertLsbFirst("0010"))                                  '24-27

        'データエリアの取得
        strBuilder_2.Append(CC.GetStrNowMinute)                                                     'Minute
        strBuilder_2.Append(CC.GetStrNowSecond)                                                     'Second
        strBuilder_2.Append(CON.G_strAuth)                                                          'Auth

        strTextToolInfo = MF.TextBoxControl.Text
        strTextToolInfo = strTextToolInfo.PadRight(32, "*")

        'ASCII変換
        strTextToolInfoSendData = ConvertAsciiCode(strTextToolInfo)

        '工具情報は逆順で送信する
        strBuilder_2.Append(CC.ConvertLsbFirst(strTextToolInfoSendData.Substring(32, 32)))
        strBuilder_2.Append(CC.ConvertLsbFirst(strTextToolInfoSendData.Substring(0, 32)))


        pCRC = CON.GetStrCheckSum(strBuilder_SCCS.ToString & strBuilder_2.ToString)
        strSendData = strBuilder_SCCS.ToString & pCRC & strBuilder_2.ToString

        Return strSendData
    End Function

    ''' <summary>
    ''' 点検時期設定コマンド作成
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetStrRequestMaintenanceWrite() As String

        ' Builds the inspection-timing frame from MaintenanceInfomation's text boxes and the
        ' last-maintenance date globals. The first header group uses CS 16 with "00B0", and the
        ' second uses CS 8 with the time-stamp write code.
        Dim CC As CommonLib
        Dim CON As CommunicationLib
        Dim strBuilder_SCCS As New Text.StringBuilder
        Dim strBuilder_2 As New Text.StringBuilder
        Dim strBuilder_Common_HEX As New Text.StringBuilder
        Dim strBuilder_Data As New Text.StringBuilder
        Dim pCRC As String = String.Empty
        Dim strResult As String = String.Empty
        Dim strSendData As String = String.Empty
        Dim uintTripOutputCount As UInteger = 0

        CC = New CommonLib
        CON = New CommunicationLib

        'SC、CS
        strBuilder_SCCS.Append(CON.GetStrSCHex(0, 0, 0, 0, 0, 0))
        strBuilder_SCCS.Append(CON.GetStrCSHex(16))
        strBuilder_SCCS.Append(CC.ConvertLsbFirst("00B0"))          'Common
        strBuilder_SCCS.Append(CON.GetStrSCHex(0, 0, 0, 0, 0, 0))
        strBuilder_SCCS.Append(CON.GetStrCSHex(8))
        strBuilder_SCCS.Append(CC.ConvertLsbFirst(COMMAND_TIME_STAMP_WRITE_STRING))
        strBuilder_SCCS.Append(CC.ConvertLsbFirst("0010"))

        'データエリア
        strBuilder_2.Append(CC.GetStrNowMinute)
        strBuilder_2.Append(CC.GetStrNowSecond)
        strBuilder_2.Append(CON.G_strAuth)

        '点検時期設定
        '11.TRIP時点検予告 回数
        uintTripOutputCount = Convert.ToUInt32(MaintenanceInfomation.TextBoxMITripTrigger.Text)
        strBuilder_Data.Append(CC.ConvertIntToSendData(uintTripOutputCount, 4))
        '12.将来拡張エリア
        uintTripOutputCount = 0
        strBuilder_Data.Append(CC.ConvertIntToSendData(uintTripOutputCount, 4))
        '13.TRIP時点検自動停止 回数
        uintTripOutputCount = Convert.ToUInt32(MaintenanceInfomation.TextBoxMITripAutoStopCount.Text)
        strBuilder_Data.Append(CC.ConvertIntToSendData(uintTripOutputCount, 4))
        '14.将来拡張エリア
        uintTripOutputCount = 0
        strBuilder_Data.Append(CC.ConvertIntToSendData(uintTripOutputCount, 4))

        strBuilder_2.Append(strBuilder_Data.ToString)

        '保全予定のみの日付を送る
        strBuilder_Common_HEX.Append(CC.ConvertIntToSendData(G_uiLastMaintenanceYearClear, 2))
        strBuilder_Common_HEX.Append(CC.ConvertIntToSendData(G_uiLastMaintenanceMonthClear, 1))
        strBuilder_Common_HEX.Append(CC.ConvertIntToSendData(G_uiLastMaintenanceDayClear, 1))
        strBuilder_2.Append(strBuilder_Common_HEX.ToString.PadRight(32, "F"))

        pCRC = CON.GetStrCheckSum(strBuilder_SCCS.ToString & strBuilder_2.ToString)
        strSendData = strBuilder_SCCS.ToString & pCRC & strBuilder_2.ToString

        Return strSendData
    End Function

    ''' <summary>
    ''' TRIP時要求積算書き込み
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetStrRequestTripElecWrite() As String

        ' Each of the six global levels is turned into sampling counts by value * 1000 /
        ' G_uiSamplingInterval before encoding. The four distribution levels form the first block,
        ' and the Hi and Low sum levels form the second, which is padded with "F" to 32
        ' characters. The header pairs "00B2" at CS 16 with the TRIP setting code at CS 8.
        Dim CC As CommonLib
        Dim CON As CommunicationLib
        Dim strBuilder_SCCS As New Text.StringBuilder
        Dim strBuilder_2 As New Text.StringBuilder
        Dim strBuilder_Common_HEX As New Text.StringBuilder
        Dim strBuilder_Data As New Text.StringBuilder
        Dim pCRC As String = String.Empty
        Dim strResult As String = String.Empty
        Dim strSendData As String = String.Empty
        Dim uintSetValue As UInteger = 0
        Dim dCnvData As Double = 0.0

        CC = New CommonLib
        CON = New CommunicationLib

        'SC、CS
        strBuilder_SCCS.Append(CON.GetStrSCHex(0, 0, 0, 0, 0, 0))
        strBuilder_SCCS.Append(CON.GetStrCSHex(16))
        strBuilder_SCCS.Append(CC.ConvertLsbFirst("00B2"))          'Common
        strBuilder_SCCS.Append(CON.GetStrSCHex(0, 0, 0, 0, 0, 0))
        strBuilder_SCCS.Append(CON.GetStrCSHex(8))
        strBuilder_SCCS.Append(CC.ConvertLsbFirst(COMMAND_TRIP_ELEC_SUM_SETTING_WRITE_STRING))
        strBuilder_SCCS.Append(CC.ConvertLsbFirst("0010"))

        'データエリア
        strBuilder_2.Append(CC.GetStrNowMinute)
        strBuilder_2.Append(CC.GetStrNowSecond)
        strBuilder_2.Append(CON.G_strAuth)

        'TRIP時9.点検後積算電力
        '電算データに変換
        dCnvData = CDbl(G_dTripElecDistLevel1 * 1000 / G_uiSamplingInterval)
        strBuilder_Data.Append(CC.ConvertIntToSendData(dCnvData, 4))
        '電算データに変換
        dCnvData = CDbl(G_dTripElecDistLevel2 * 1000 / G_uiSamplingInterval)
        strBuilder_Data.Append(CC.ConvertIntToSendData(dCnvData, 4))
        '電算データに変換
        dCnvData = CDbl(G_dTripElecDistLevel3 * 1000 / G_uiSamplingInterval)
        strBuilder_Data.Append(CC.ConvertIntToSendData(dCnvData, 4))
        '電算データに変換
        dCnvData = CDbl(G_dTripElecDistLevel4 * 1000 / G_uiSamplingInterval)
        strBuilder_Data.Append(CC.ConvertIntToSendData(dCnvData, 4))

        'Data
        strBuilder_2.Append(strBuilder_Data.ToString)

        '電算データに変換
        dCnvData = CDbl(G_dTripElecSumLevelHi * 1000 / G_uiSamplingInterval)
        strBuilder_Common_HEX.Append(CC.ConvertIntToSendData(dCnvData, 4))
        '電算データに変換
        dCnvData = CDbl(G_dTripElecSumLevelLow * 1000 / G_uiSamplingInterval)
        strBuilder_Common_HEX.Append(CC.ConvertIntToSendData(dCnvData, 4))

        strBuilder_2.Append(strBuilder_Common_HEX.ToString.PadRight(32, "F"))

        pCRC = CON.GetStrCheckSum(strBuilder_SCCS.ToString & strBuilder_2.ToString)
        strSendData = strBuilder_SCCS.ToString & pCRC & strBuilder_2.ToString

        Return strSendData
    End Function

    ''' <summary>
    ''' 点検設定回数or時間を設定
    ''' また、点検自動停止の回数or時間を設定
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetStrRequestAlarmSettingWrite() As String
        ' The first block holds the count-based settings: the mode word, the trigger word, and the
        ' alarm and stop counters. The second block holds the time-based ones: the mode word,
        ' "FFFF", and the alarm and stop times as sampling counts. Each block is padded with "F"
        ' to 32 characters.
        Dim CC As CommonLib
        Dim CON As CommunicationLib
        Dim strBuilder_SCCS As New Text.StringBuilder
        Dim strBuilder_2 As New Text.StringBuilder
        Dim strBuilder_Common_HEX As New Text.StringBuilder
        Dim strBuilder_Data As New Text.StringBuilder
        Dim pCRC As String = String.Empty
        Dim strResult As String = String.Empty
        Dim strSendData As String = String.Empty
        Dim uintSetValue As UInteger = 0
        Dim dSetValue As Double = 0.0

        CC = New CommonLib
        CON = New CommunicationLib

        'SC、CS
        strBuilder_SCCS.Append(CON.GetStrSCHex(0, 0, 0, 0, 0, 0))
        strBuilder_SCCS.Append(CON.GetStrCSHex(16))
        strBuilder_SCCS.Append(CC.ConvertLsbFirst(COMMAND_COUNT_ALARM_SETTING_STRING))
        strBuilder_SCCS.Append(CON.GetStrSCHex(0, 0, 0, 0, 0, 0))
        strBuilder_SCCS.Append(CON.GetStrCSHex(8))
        strBuilder_SCCS.Append(CC.ConvertLsbFirst(COMMAND_TIME_ALARM_SETTING_WRITE_STRING))
        strBuilder_SCCS.Append(CC.ConvertLsbFirst("0010"))

        'データエリア
        strBuilder_2.Append(CC.GetStrNowMinute)
        strBuilder_2.Append(CC.GetStrNowSecond)
        strBuilder_2.Append(CON.G_strAuth)

        ' Off, Alarm and AS map to "1111", "AAAA" and "5555". If none of the three buttons is
        ' checked, nothing is appended, so every later field moves four digits left and the
        ' padding grows by four.
        If MaintenanceInfomation.RadioButtonMCOff.Checked = True Then
            strBuilder_Data.Append("1111")
        ElseIf MaintenanceInfomation.RadioButtonMCAlarm.Checked = True Then
            strBuilder_Data.Append("AAAA")
        ElseIf MaintenanceInfomation.RadioButtonMCAS.Checked = True Then
            strBuilder_Data.Append("5555")
        End If

        ' A checked Trigger button sends "AAAA" and any other state sends "6666"; unlike the mode
        ' word, this always appends exactly four digits.
        If MaintenanceInfomation.RadioButtonMCTrigger.Checked = True Then
            strBuilder_Data.Append("AAAA")
        Else
            strBuilder_Data.Append("6666")
        End If
        ' Both counters go through Convert.ToUInt32, which throws on blank or non-numeric text; no
        ' handler in this method catches it.
        uintSetValue = Convert.ToUInt32(MaintenanceInfomation.TextBoxMCAlarmCounter.Text)
        strBuilder_Data.Append(CC.ConvertIntToSendData(uintSetValue, 4))
        uintSetValue = Convert.ToUInt32(MaintenanceInfomation.TextBoxMCStopCounter.Text)
        strBuilder_Data.Append(CC.ConvertIntToSendData(uintSetValue, 4))

        strBuilder_2.Append(strBuilder_Data.ToString.PadRight(32, "F"))

        ' The time-based mode uses the same three-way mapping and shifts the same way when no
        ' button is checked; "FFFF" then fills the slot where the first block has its trigger
        ' word.
        If MaintenanceInfomation.RadioButtonMIOff.Checked = True Then
            strBuilder_Common_HEX.Append("1111")
        ElseIf MaintenanceInfomation.RadioButtonMIAlarm.Checked = True Then
            strBuilder_Common_HEX.Append("AAAA")
        ElseIf MaintenanceInfomation.RadioButtonMIAS.Checked = True Then
            strBuilder_Common_HEX.Append("5555")
        End If
        strBuilder_Common_HEX.Append("FFFF")
        ' The setting is used directly as a Double, so fractional seconds such as 1.5 are kept.
        ' This turns seconds into sampling counts. For example, 3 s with a 10 ms interval gives 3
        ' * 1000 / 10 = 300. SetMotorDrive applies the inverse, count * interval * 0.001.
        dSetValue = G_dSetAlarmTimeSettingValue * 1000 / G_uiSamplingInterval
        strBuilder_Common_HEX.Append(CC.ConvertIntToSendData(dSetValue, 4))
        dSetValue = G_dSetStopTimeSettingValue * 1000 / G_uiSamplingInterval
        strBuilder_Common_HEX.Append(CC.ConvertIntToSendData(dSetValue, 4))

        strBuilder_2.Append(strBuilder_Common_HEX.ToString.PadRight(32, "F"))

        pCRC = CON.GetStrCheckSum(strBuilder_SCCS.ToString & strBuilder_2.ToString)
        strSendData = strBuilder_SCCS.ToString & pCRC & strBuilder_2.ToString

        Return strSendData
    End Function

    ''' <summary>
    ''' （初期化用）
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetStrRequestCommonValid2() As String

        ' Both header groups use CS 0, with the common-2 and online codes. The data area holds
        ' only the minute, second and auth prefix, and the checksum covers the header and that
        ' prefix.
        Dim CC As CommonLib
        Dim CON As CommunicationLib
        Dim strBuilder_SCCS As New Text.StringBuilder
        Dim strBuilder_2 As New Text.StringBuilder
        Dim strBuilder_Common_HEX As New Text.StringBuilder
        Dim strBuilder_Data As New Text.StringBuilder
        Dim pCRC As String = String.Empty
        Dim strResult As String = String.Empty
        Dim strSendData As String = String.Empty
        Dim uintTripOutputCount As UInteger = 0

        CC = New CommonLib
        CON = New CommunicationLib

        'SC、CS
        strBuilder_SCCS.Append(CON.GetStrSCHex(0, 0, 0, 0, 0, 0))
        strBuilder_SCCS.Append(CON.GetStrCSHex(0))
        strBuilder_SCCS.Append(CC.ConvertLsbFirst(COMMAND_COMMON2_STRING))
        strBuilder_SCCS.Append(CON.GetStrSCHex(0, 0, 0, 0, 0, 0))
        strBuilder_SCCS.Append(CON.GetStrCSHex(0))
        strBuilder_SCCS.Append(CC.ConvertLsbFirst(COMMAND_ONLINE_STRING))
        strBuilder_SCCS.Append(CC.ConvertLsbFirst("0010"))

        'データエリア
        strBuilder_2.Append(CC.GetStrNowMinute)
        strBuilder_2.Append(CC.GetStrNowSecond)
        strBuilder_2.Append(CON.G_strAuth)

        pCRC = CON.GetStrCheckSum(strBuilder_SCCS.ToString & strBuilder_2.ToString)
        strSendData = strBuilder_SCCS.ToString & pCRC & strBuilder_2.ToString

        Return strSendData
    End Function

    ''' <summary>
    ''' アスキーコードに変換する
    ''' </summary>
    ''' <param name="strData"></param>
    ''' <returns>ペアリングIDのアスキーコード変換後文字列</returns>
    ''' <remarks></remarks>
    Public Function ConvertAsciiCode(ByVal strData As String) As String

        ' Returns the upper-case hex of each character's code, joined with no separator. For
        ' example, "A1" gives 41 and 31, so the result is "4131". An empty argument yields
        ' String.Empty, and so does a Nothing argument, whose exception from strData.Length is
        ' logged.
        Dim CC As CommonLib
        Dim strResult As String = String.Empty
        Dim strTempAsc As String = String.Empty
        Dim intTempAsc As Integer = 0
        Dim strBuilder_2 As New Text.StringBuilder

        CC = New CommonLib

        Try
            Dim i As Integer

            'ペアリングIDのアスキーコード変換処理
            For i = 0 To strData.Length - 1
                ' Asc works in the system ANSI code page, so a double-byte character yields a
                ' negative code and eight hex digits. Codes below 16 yield a single digit because no
                ' zero padding is applied. Either case changes the length that callers slice at fixed
                ' offsets; the tool and control number boxes they read take only typed codes 32 to 126.
                intTempAsc = Asc(strData(i))                            'ID１バイトずつアスキーコード変換
                strTempAsc = Convert.ToString(intTempAsc, 16).ToUpper   'アスキー数値16進数変換で連結。
                strBuilder_2.Append(strTempAsc)                         'String.Builderにデータを連結。
            Next
        Catch ex As Exception
            CC.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, strData)
            strResult = String.Empty
            Return strResult
        End Try

        strResult = strBuilder_2.ToString

        Return strResult
    End Function

    ''' <summary>
    ''' 設定できる範囲の確認
    ''' </summary>
    ''' <param name="strData"></param>
    ''' <param name="iMode"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function isConditionRange(ByVal strData As String, ByVal iMode As Integer) As Integer
        ' Checks that the leading two-digit pairs of strData all read as zero: three pairs for
        ' iMode 0 and four for iMode 1; any other mode checks nothing and returns 0. The result is
        ' 0 when all checked pairs are zero and the 1-based position of the first nonzero pair
        ' otherwise. It is -1 when the string is too short or GetUInteger throws.
        Dim CC As CommonLib
        Dim iRet As Integer
        Dim uiData As UInteger = 0
        Dim iCount As Integer = 0

        iCount = 0
        CC = New CommonLib

        If (0 = iMode) Then
            iCount = 3
        ElseIf (1 = iMode) Then
            iCount = 4
        End If

        Try
            Dim i As Integer
            For i = 0 To iCount - 1
                ' For example, iMode 0 with "000300" reads "00" and then "03". The second pair is
                ' nonzero, so the method logs index 1 and returns 2.
                uiData = GetUInteger(strData.Substring(i * 2, 2))
                If (0 <> uiData) Then
                    CC.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, "out of range", i.ToString)
                    iRet = i + 1
                    Return iRet
                End If
            Next i
        Catch ex As Exception
            CC.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, strData)
            Return -1
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' 速度の最大値を取得
    ''' </summary>
    ''' <param name="uiMax"></param>
    ''' <param name="uiMin"></param>
    ''' <param name="dGearRation"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetSpeedMax(ByVal uiMax As UInteger, ByVal uiMin As UInteger, ByVal dGearRation As Double) As UInteger
        ' Divides the device maximum by the gear ratio, rounds with ToHalfAdjust, and raises the
        ' result to uiMin when it is not above it. For example, 3000 at ratio 4 gives 750, and
        ' with uiMin 800 the result is 800. Any exception, such as converting a value outside the
        ' UInteger range, is logged and gives 0.
        Dim dTempData As Double = 0.0
        Dim uiResult As Integer = 0

        dTempData = 0.0
        Dim CC As New CommonLib
        Try
            dTempData = uiMax / dGearRation
            dTempData = CommonLib.ToHalfAdjust(dTempData, 0)
            uiResult = CUInt(dTempData)

            If uiMin >= uiResult Then
                uiResult = uiMin
            End If
        Catch ex As Exception
            uiResult = 0
            CC.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
        End Try

        Return uiResult
    End Function

    ''' <summary>
    ''' H20FWグラフィックデータの速度下限値
    ''' </summary>
    ''' <param name="uiMin"></param>
    ''' <param name="dGearRation"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetSpeedMin(ByVal uiMin As UInteger, ByVal dGearRation As Double) As UInteger
        ' Uses the same division and rounding as GetSpeedMax but with no clamp. For example, 500
        ' at ratio 4 gives 125. Exceptions are logged and give 0.
        Dim dTempData As Double = 0.0
        Dim uiResult As Integer = 0

        dTempData = 0.0
        Dim CC As New CommonLib
        Try
            dTempData = uiMin / dGearRation
            dTempData = CommonLib.ToHalfAdjust(dTempData, 0)
            uiResult = CUInt(dTempData)
        Catch ex As Exception
            uiResult = 0
            CC.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
        End Try

        Return uiResult
    End Function

    ''' <summary>
    ''' 速度入力時の範囲補正
    ''' </summary>
    ''' <param name="uiData"></param>
    ''' <param name="uiMax"></param>
    ''' <param name="uiMin"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetSpeedDisp(ByVal uiData As UInteger, ByVal uiMax As UInteger, ByVal uiMin As UInteger) As UInteger
        ' Turns a device speed into a display speed with the global G_dGearRation, then clamps it
        ' to uiMin..uiMax, both in display units. When uiMax is not above uiMin, uiMin is returned
        ' before any division.
        Dim uiResult As UInteger = 0
        Dim dTempData As Double = 0.0

        dTempData = 0.0
        Dim CC As New CommonLib
        Try
            If (uiMax <= uiMin) Then
                uiResult = uiMin
                Return uiResult
            End If

            ' This rounds half up, as GetSpeedMax and GetSpeedMin do, so 1000 at ratio 3 gives
            ' 333.33, shown as 333, and 100 at ratio 1.5 gives 66.67, shown as 67. A ratio of 0
            ' gives Infinity or NaN, the UInteger conversion throws, and the result is 0 rather
            ' than a clamped bound.
            dTempData = uiData / G_dGearRation
            dTempData = CommonLib.ToHalfAdjust(dTempData, 0)
            uiResult = dTempData

            If uiResult < uiMin Then
                uiResult = uiMin
            ElseIf uiResult > uiMax Then
                uiResult = uiMax
            End If
        Catch ex As Exception
            CC.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
            uiResult = 0
        End Try

        Return uiResult
    End Function

    ''' <summary>
    ''' 速度入力時の範囲補正
    ''' </summary>
    ''' <param name="uiData"></param>
    ''' <param name="uiMax"></param>
    ''' <param name="uiMin"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetSpeedDisp2(ByVal uiData As UInteger, ByVal uiMax As UInteger, ByVal uiMin As UInteger, ByVal dGearRatio As Double) As UInteger
        ' Works like GetSpeedDisp but takes the ratio as an argument instead of reading the
        ' global. For example, 1200 at ratio 4 gives 300, and with bounds 50 to 250 the result is
        ' 250.
        Dim uiResult As UInteger = 0
        Dim dTempData As Double = 0.0

        dTempData = 0.0
        Dim CC As New CommonLib
        Try
            If (uiMax <= uiMin) Then
                uiResult = uiMin
                Return uiResult
            End If

            dTempData = uiData / dGearRatio
            dTempData = CommonLib.ToHalfAdjust(dTempData, 0)
            uiResult = dTempData

            If uiResult < uiMin Then
                uiResult = uiMin
            ElseIf uiResult > uiMax Then
                uiResult = uiMax
            End If
        Catch ex As Exception
            CC.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
            uiResult = 0
        End Try

        Return uiResult
    End Function

    ''' <summary>
    ''' Turns a device count into degrees, the reverse of ConvertAngleToSendData: count / (ratio *
    ''' G_uiRotationAngleBase) * 360, then ToRoundIncrement with G_uiAngleIncrement. For example,
    ''' 5000 at ratio 2 and base 1000 gives 900 before the increment step. A zero G_dGearRation
    ''' falls back to ModelList.G_dGearRationFile.
    ''' </summary>
    Public Function GetAngleValue(ByVal uiData As UInteger, ByVal uiMax As UInteger) As UInteger
        Dim uiResult As UInteger = 0
        Dim dTempResult As Double = 0.0
        Dim dTempData As Double = 0.0
        Dim dTempRatio As Double = G_dGearRation

        dTempData = 0.0
        Dim CC As New CommonLib
        Try
            If dTempRatio = 0.0 Then
                dTempRatio = ModelList.G_dGearRationFile
            End If
            ' A zero count, a ratio that is still zero after the fallback, or a zero rotation base
            ' returns 0 without dividing.
            If uiData = 0 Or dTempRatio = 0.0 Or G_uiRotationAngleBase = 0 Then
                uiResult = 0
            Else
                dTempData = uiData / (dTempRatio * G_uiRotationAngleBase) * 360
                dTempResult = CommonLib.ToRoundIncrement(dTempData, G_uiAngleIncrement)
                ' Assigning the Double to a UInteger rounds to nearest with ties to even. A uiMax
                ' of 0 means no upper limit.
                uiResult = dTempResult

                If uiMax <> 0 Then
                    If uiResult > uiMax Then
                        uiResult = uiMax
                    End If
                End If
            End If
        Catch ex As Exception
            CC.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
            uiResult = 0
        End Try

        Return uiResult
    End Function

    ''' <summary>
    ''' 時間情報を変換
    ''' </summary>
    ''' <param name="uiData">時間[ms]</param>
    ''' <param name="dMax">最大[sec]</param>
    ''' <returns>時間[sec]</returns>
    ''' <remarks></remarks>
    Public Function GetTimeValue(ByVal uiData As UInteger, ByVal dMax As Double) As Double
        ' Turns milliseconds into seconds, steps them with ToRoundIncrement at G_dTimeIncrement,
        ' and caps them at dMax unless dMax is 0. For example, 1234 ms gives 1.234 before the
        ' increment step, and with dMax 1.0 the result is 1.0. This is the reverse of
        ' ConvertTimeToSendData.
        Dim dResult As Double = 0
        Dim dTempResult As Double = 0.0
        Dim dTempData As Double = 0.0

        dResult = 0.0
        dTempData = 0.0
        Dim uiResult As UInteger = 0
        Dim CC As New CommonLib
        Try
            ' The / operator in VB always divides as floating point, so the millisecond fraction
            ' survives into the increment step.
            dTempData = uiData / 1000
            dTempResult = CommonLib.ToRoundIncrement(dTempData, G_dTimeIncrement)
            dResult = dTempResult

            If dMax <> 0 Then
                If dResult > dMax Then
                    dResult = dMax
                End If
            End If
        Catch ex As Exception
            CC.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
            dResult = 0.0
        End Try

        Return dResult
    End Function

    ''' <summary>
    ''' 送信データへ変換するメソッド[ms]
    ''' </summary>
    ''' <param name="dData">時間[sec]</param>
    ''' <returns>送信データ[ms]</returns>
    ''' <remarks>sec→msec</remarks>
    Public Function ConvertTimeToSendData(ByVal dData As Double) As UInteger
        Dim uiResult As UInteger = 0
        Dim dTempData As Double = 0

        'msec単位なので/1000したものを設定範囲にして
        'いるのでデータはmsecで持つ
        dTempData = 0.0
        Dim CC As New CommonLib
        Try
            ' This converts seconds to ms and floors the result, so 1.2345 gives 1234. CInt
            ' followed by the UInteger conversion limits the result to 0 through 2,147,483,647.
            ' Negative or larger input is caught and returns 0. Decimal keeps 2.01 s at 2010 ms.
            dTempData = CDec(dData) * 1000
            dTempData = Math.Floor(dTempData)
            uiResult = CInt(dTempData)
        Catch ex As Exception
            CC.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
            uiResult = 0
        End Try

        Return uiResult
    End Function

    ''' <summary>
    ''' ギヤ比を適用した送信データを返す
    ''' </summary>
    ''' <param name="uiData"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ConvertAngleToSendData(ByVal uiData As UInteger) As UInteger
        ' Chooses the ratio by the receive flag. While RalsanexForm.G_bRecievFlag is False, a zero
        ' G_dGearRation falls back to ModelList.G_dGearRationFile. Once the flag is set,
        ' G_dGearRation is used as it stands, and a zero ratio makes the product 0.
        Dim uiResult As UInteger = 0
        Dim dTempData As Double = 0.0
        Dim dTempRatio As Double = 0.0

        dTempData = 0.0
        Dim CC As New CommonLib
        Try
            If RalsanexForm.G_bRecievFlag = False Then
                If G_dGearRation = 0 Then
                    dTempRatio = ModelList.G_dGearRationFile
                Else
                    dTempRatio = G_dGearRation
                End If
            Else
                dTempRatio = G_dGearRation
            End If

            ' This converts degrees to counts and floors the result. For example, 900 at ratio 2
            ' and base 1000 gives 900 * 2 * 1000 / 360 = 5000. Decimal keeps 100 at ratio 1.13
            ' and base 360 at 113, where the Double product floors to 112.
            dTempData = uiData * CDec(dTempRatio) * G_uiRotationAngleBase / 360
            dTempData = Math.Floor(dTempData)
            ' A count above Integer.MaxValue makes CInt throw, and the catch returns 0.
            uiResult = CInt(dTempData)
        Catch ex As Exception
            CC.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
            uiResult = 0
        End Try

        Return uiResult
    End Function

    ''' <summary>
    ''' 指令トルク数値の変換（修正：2014/03/03　for 投入機能の変更）
    ''' </summary>
    ''' <param name="dData"></param>
    ''' <param name="uiMax"></param>
    ''' <param name="uiMin"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ConvertSpeedToSendData(ByVal dData As Decimal, ByVal uiMax As UInteger, ByVal uiMin As UInteger) As String
        ' Reverse of GetSpeedDisp: converts a display speed to device units with G_dGearRation,
        ' clamps it to uiMin..uiMax in device units, and encodes it with width 2. Decimal.ToUInt32
        ' drops the fraction, so 100.9 becomes 100 before scaling. An input of -1 or less throws,
        ' and the catch encodes uiMin instead.
        Dim uiResult As UInteger = 0
        Dim dTempData As Double = 0.0
        Dim strSendData As String = String.Empty
        Dim dTempRatio As Double = 0.0

        dTempData = 0.0
        Dim CC As New CommonLib
        Try
            dTempRatio = G_dGearRation
            uiResult = Decimal.ToUInt32(dData)
            ' Multiplying by the Double ratio and storing back into a UInteger rounds to nearest,
            ' with ties going to even. For example, 101 at ratio 2.5 gives 252.5, which is stored
            ' as 252. GetSpeedDisp rounds on the way back, so 252 / 2.5 = 100.8 is shown as 101.
            uiResult = uiResult * dTempRatio
            ' Clamping happens after scaling, so uiMax and uiMin are compared with the device-unit
            ' value, and the width-2 encoding never receives more than uiMax.
            If uiMax < uiResult Then
                uiResult = uiMax
            ElseIf uiMin > uiResult Then
                uiResult = uiMin
            End If
            strSendData = CC.ConvertIntToSendData(uiResult, 2)
        Catch ex As Exception
            CC.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
            strSendData = CC.ConvertIntToSendData(uiMin, 2)
        End Try

        Return strSendData
    End Function

    ''' <summary>
    ''' モータドライブ回数及びモータドライブ時間を設定する
    ''' </summary>
    ''' <param name="strData1">総累計状態（１５）[String]　Subdata</param>
    ''' <param name="strData2">TRIP累計状態（１５）[String]　Subdata</param>
    ''' <returns>処理結果[int]</returns>
    ''' <remarks></remarks>
    Public Function SetMotorDrive(ByVal strData1 As String, ByVal strData2 As String) As Integer
        ' Splits each subdata string into four 8-digit fields at offsets 0, 8, 16 and 24 and
        ' stores them in shared globals: the counts as read, and the times converted from sampling
        ' counts to seconds. Both strings need at least 32 characters. If one is shorter,
        ' Substring throws and the method returns -1, but globals assigned before the failing
        ' field keep their new values.
        Dim CC As CommonLib
        CC = New CommonLib

        Try
            'サブデータを分割
            '総累計状態（１５）
            G_uiTotalMotorDriveCount = GetUInteger(strData1.Substring(0, 8))                                            'モータドライブ回数（４）４バイト
            G_dTotalMotorDriveTime = GetUInteger(strData1.Substring(8, 8))                                              'モータドライブ時間（５）４バイト
            ' For example, 3000 counts at a 10 ms interval give 3000 * 10 * 0.001 = 30 seconds.
            ' G_uiSamplingInterval must be set before this runs, or every time becomes 0.
            G_dTotalMotorDriveTime = G_dTotalMotorDriveTime * G_uiSamplingInterval * 0.001                              'モータドライブ時間（５）４バイト[sec]
            G_uiTotalOkCount = GetUInteger(strData1.Substring(16, 8))                                                   'OK数（６）４バイト
            G_dTotalImpactTime = GetUInteger(strData1.Substring(24, 8))                                                 '実打撃時間（７）４バイト
            G_dTotalImpactTime = G_dTotalImpactTime * G_uiSamplingInterval * 0.001                                      '実打撃時間（７）４バイト[sec]

            'TRIP累計状態（１５）
            G_uiTripMotorDriveCount = GetUInteger(strData2.Substring(0, 8))                                             'モータドライブ回数（４）４バイト
            G_dTripMotorDriveTime = GetUInteger(strData2.Substring(8, 8))                                               'モータドライブ時間（５）４バイト
            G_dTripMotorDriveTime = G_dTripMotorDriveTime * G_uiSamplingInterval * 0.001                                'モータドライブ時間（５）４バイト[sec]
            G_uiTripOkCount = GetUInteger(strData2.Substring(16, 8))                                                    'OK数（６）４バイト
            G_dTripImpactTime = GetUInteger(strData2.Substring(24, 8))                                                  '実打撃時間（７）４バイト
            G_dTripImpactTime = G_dTripImpactTime * G_uiSamplingInterval * 0.001                                        '実打撃時間（７）４バイト[sec]

        Catch ex As Exception
            CC.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
            Return -1
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' 時刻・使用開始年月日 情報を設定する
    ''' </summary>
    ''' <param name="strData">最終保全点検日[String]　Subdata</param>
    ''' <returns>処理結果[int]</returns>
    ''' <remarks></remarks>
    Public Function SetTimeStampInfo(ByVal strData) As Integer
        ' strData has no declared type, so it is an Object and Substring is late bound; an
        ' argument that is not a string fails at run time and returns -1. The year is read from
        ' digits 0 to 3, the month from 4 to 5 and the day from 6 to 7.
        Dim CC As CommonLib
        CC = New CommonLib

        Try
            '年数が取得できない場合０クリア[Hex2バイト]
            If "FFFF" = strData.Substring(0, 4) Then
                G_uiLastMaintenanceYear = 0
                G_uiLastMaintenanceMonth = 0
                G_uiLastMaintenanceDay = 0
            Else
                ' A string shorter than 8 characters throws partway through this branch, so a year
                ' may already be stored while the month and day keep older values, and the method
                ' returns -1.
                G_uiLastMaintenanceYear = GetUInteger(strData.Substring(0, 4))      '最終保全点検日（０３）１バイト
                G_uiLastMaintenanceMonth = GetUInteger(strData.Substring(4, 2))     '２バイト
                G_uiLastMaintenanceDay = GetUInteger(strData.Substring(6, 2))       '２バイト
            End If

        Catch ex As Exception
            CC.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
            Return -1
        End Try

        Return 0
    End Function

End Class
