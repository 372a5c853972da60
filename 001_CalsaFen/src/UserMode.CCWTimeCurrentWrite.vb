' Builds the hex request strings that write the CCW stage settings (error times, error currents,
' slow-start and mask times, phase-wait times) from seven-stage NumericUpDown controls read
' through RalsanexForm, and packs seven-stage checkbox and combo box choices into integer bit
' masks. Each request method fills a header builder with one or two address entries plus
' USER_MODE_ADDRESS. It fills a data builder with the current minute and second,
' CommunicationLib.G_strAuth and the converted stage values. It then computes a checksum over both
' and inserts it between them. The request methods keep no state between calls, since each creates
' its own CommonLib and CommunicationLib. The bit-mask methods return a non-negative mask, or -1
' when an exception is caught and logged.
Option Compare Text
Option Explicit On
Option Infer Off

Imports System.Text

Partial Public Class UserMode

    ' コマンド文字列

    ' (The COMMAND_CCW_*_WRITE_STRING constants 0838-083E are declared in UserMode.vb.)
    ''' <summary>
    ''' These addresses are written in pairs, one pair per request: 0838 with 0839, 083A with 083B,
    ''' and 083C with 083D. 083E is sent alone, with FFFF in the second address slot. A changed
    ''' value here changes the header, and with it the checksum of that request.
    ''' </summary>

#Region "■CCW設定書込み"

    ''' <summary>
    ''' Builds the request that writes the over-time and under-time values of all seven CCW stages
    ''' as one string, which is only built and returned here. The result is header, then checksum,
    ''' then data. The data part carries the current minute and second, CommunicationLib.G_strAuth,
    ''' seven over-time values, FFFF, seven under-time values and a closing FFFF.
    ''' </summary>
    Public Function GetStrRequestCCWErrorTimeWrite(ByVal MF As RalsanexForm) As String

        Dim strSetData As String = String.Empty
        Dim strSendData As String = String.Empty
        Dim strRet As String = String.Empty
        Dim strCheckSum As String = String.Empty

        ' stbSetData1 collects the header and stbSetData2 the data part. They stay separate until
        ' the end because the checksum is inserted between them rather than appended.
        Dim stbSetData1 As New StringBuilder
        Dim stbSetData2 As New StringBuilder
        Dim stbSet1stOverTime As New StringBuilder              ' CCW1段目過時間
        Dim stbSet1stUnderTime As New StringBuilder             ' CCW1段目單時間
        Dim stbSetTempValue As New StringBuilder                ' 値設定用

        Dim iSetData As Integer = 0
        Dim dToCalc As Double = 0D

        ' A fresh CommonLib and CommunicationLib are created on every call, so nothing carries
        ' over from one request to the next.
        Dim cl As New CommonLib
        Dim CmLib As New CommunicationLib

        ' アドレス
        stbSetData1.Append(CmLib.GetStrSCHex(0, 0, 0, 0, 0, 0))     ' 内容
        ' Each address entry is three parts in this order: the GetStrSCHex result, the
        ' GetStrCSHex(16) result, and the address passed through ConvertLsbFirst. The same
        ' sequence repeats for the second address.
        stbSetData1.Append(CmLib.GetStrCSHex(16))                   ' チェックサム
        stbSetData1.Append(cl.ConvertLsbFirst(COMMAND_CCW_ERROR_OVER_TIME_WRITE_STRING))
        stbSetData1.Append(CmLib.GetStrSCHex(0, 0, 0, 0, 0, 0))     ' 内容
        stbSetData1.Append(CmLib.GetStrCSHex(16))                   ' チェックサム
        stbSetData1.Append(cl.ConvertLsbFirst(COMMAND_CCW_ERROR_UNDER_TIME_WRITE_STRING))
        ' USER_MODE_ADDRESS is appended once, after both address entries, and closes the header.
        ' The checksum later covers it too.
        stbSetData1.Append(cl.ConvertLsbFirst(USER_MODE_ADDRESS))

        ' データ書込み要求コマンド組立て（データ部）
        ' --- 現在時刻の分(M)
        stbSetData2.Append(cl.GetStrNowMinute())

        ' --- 現在時刻の秒(S)
        stbSetData2.Append(cl.GetStrNowSecond())

        ' --- 代替(UN)
        stbSetData2.Append(CommunicationLib.G_strAuth)

        ' == CCWエラー時間一括書込(0838h)
        ' --- 1段目過時間
        iSetData = CType(ConvertTimeToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW1stOverTime.Value)), Integer)
        ' Each stage value goes from NumericUpDown.Value (Decimal) to Double, through
        ' ConvertTimeToSendData, then to Integer with CType, and finally to text through
        ' ConvertIntToSendData with 2 as its second argument. If the converted value is a
        ' fractional Double, CType rounds it to the nearest integer, with halves going to the even
        ' neighbour, so 2.5 becomes 2 and 3.5 becomes 4. A value outside the Integer range raises
        ' OverflowException, which this method does not catch.
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        ' Despite its name, stbSet1stOverTime gathers all seven over-time fields, and stage order
        ' 1 to 7 is the order in which they appear in the data.
        stbSet1stOverTime.Append(strSetData)                            ' 設定データへ追加

        ' --- 2段目過時間
        iSetData = CType(ConvertTimeToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW2ndOverTime.Value)), Integer)
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSet1stOverTime.Append(strSetData)                            ' 設定データへ追加

        ' --- 3段目過時間
        iSetData = CType(ConvertTimeToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW3rdOverTime.Value)), Integer)
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSet1stOverTime.Append(strSetData)                            ' 設定データへ追加

        ' --- 4段目過時間
        iSetData = CType(ConvertTimeToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW4thOverTime.Value)), Integer)
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSet1stOverTime.Append(strSetData)                            ' 設定データへ追加

        ' --- 5段目過時間
        iSetData = CType(ConvertTimeToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW5thOverTime.Value)), Integer)
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSet1stOverTime.Append(strSetData)                            ' 設定データへ追加

        ' --- 6段目過時間
        iSetData = CType(ConvertTimeToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW6thOverTime.Value)), Integer)
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSet1stOverTime.Append(strSetData)                            ' 設定データへ追加

        ' --- 7段目過時間
        iSetData = CType(ConvertTimeToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW7thOverTime.Value)), Integer)
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        ' With the seventh value appended, the over-time block is complete and is copied into
        ' stbSetData2 as one piece.
        stbSet1stOverTime.Append(strSetData)                            ' 設定データへ追加

        ' 1段目過時間を設定データへ追加
        stbSetData2.Append(stbSet1stOverTime.ToString())
        ' 予備データを追加
        stbSetData2.Append("FFFF")

        ' --- 1段目単時間
        iSetData = CType(ConvertTimeToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW1stUnderTime.Value)), Integer)
        ' The under-time block uses the same conversion as the over-time block and follows its
        ' FFFF. Its position in the data therefore depends on the over-time block holding exactly
        ' seven fields.
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSet1stUnderTime.Append(strSetData)                            ' 設定データへ追加

        ' --- 2段目単時間
        iSetData = CType(ConvertTimeToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW2ndUnderTime.Value)), Integer)
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSet1stUnderTime.Append(strSetData)                            ' 設定データへ追加

        ' --- 3段目単時間
        iSetData = CType(ConvertTimeToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW3rdUnderTime.Value)), Integer)
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSet1stUnderTime.Append(strSetData)                            ' 設定データへ追加

        ' --- 4段目単時間
        iSetData = CType(ConvertTimeToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW4thUnderTime.Value)), Integer)
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSet1stUnderTime.Append(strSetData)                            ' 設定データへ追加

        ' --- 5段目単時間
        iSetData = CType(ConvertTimeToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW5thUnderTime.Value)), Integer)
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSet1stUnderTime.Append(strSetData)                            ' 設定データへ追加

        ' --- 6段目単時間
        iSetData = CType(ConvertTimeToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW6thUnderTime.Value)), Integer)
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSet1stUnderTime.Append(strSetData)                            ' 設定データへ追加

        ' --- 7段目単時間
        iSetData = CType(ConvertTimeToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW7thUnderTime.Value)), Integer)
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        ' The seventh under-time value completes the second block, and the FFFF that follows it
        ' ends the data part.
        stbSet1stUnderTime.Append(strSetData)                            ' 設定データへ追加

        ' 1段目単時間を設定データへ追加
        stbSetData2.Append(stbSet1stUnderTime.ToString())
        ' 予備データを追加
        stbSetData2.Append("FFFF")

        ' The checksum is computed over the header and data joined together, before the checksum
        ' itself exists, so it never covers its own characters. Anything appended to either
        ' builder after this point would not be reflected in it.
        strCheckSum = CmLib.GetStrCheckSum(stbSetData1.ToString() & stbSetData2.ToString())
        ' Placement example: with header H and data D, the result is H, then GetStrCheckSum(H &
        ' D), then D. Because D begins with the current minute and second, calls made at different
        ' times give different data and different checksums.
        strRet = stbSetData1.ToString() & strCheckSum & stbSetData2.ToString()

        Return strRet

    End Function

    ''' <summary>
    ''' Builds the error-current request in the same shape as GetStrRequestCCWErrorTimeWrite. The
    ''' header carries the over-current and under-current addresses instead, and every stage value
    ''' is converted with ConvertCurrentToSendData instead of ConvertTimeToSendData.
    ''' </summary>
    Public Function GetStrRequestCCWErrorCurrentWrite(ByVal MF As RalsanexForm) As String

        Dim strSetData As String = String.Empty
        Dim strSendData As String = String.Empty
        Dim strRet As String = String.Empty
        Dim strCheckSum As String = String.Empty

        Dim stbSetData1 As New StringBuilder
        Dim stbSetData2 As New StringBuilder
        ' Like its time counterpart, this builder holds all seven over-current fields, not only
        ' stage 1. stbSet1stUnderCurrent likewise holds all seven under-current fields.
        Dim stbSet1stOverCurrent As New StringBuilder              ' CCW1段目過電流
        Dim stbSet1stUnderCurrent As New StringBuilder             ' CCW1段目單電流
        Dim stbSetTempValue As New StringBuilder                ' 値設定用

        Dim iSetData As Integer = 0
        Dim dToCalc As Double = 0D

        Dim cl As New CommonLib
        Dim CmLib As New CommunicationLib

        ' アドレス
        stbSetData1.Append(CmLib.GetStrSCHex(0, 0, 0, 0, 0, 0))     ' 内容
        stbSetData1.Append(CmLib.GetStrCSHex(16))                   ' チェックサム
        stbSetData1.Append(cl.ConvertLsbFirst(COMMAND_CCW_ERROR_OVER_CURRENT_WRITE_STRING))
        stbSetData1.Append(CmLib.GetStrSCHex(0, 0, 0, 0, 0, 0))     ' 内容
        stbSetData1.Append(CmLib.GetStrCSHex(16))                   ' チェックサム
        stbSetData1.Append(cl.ConvertLsbFirst(COMMAND_CCW_ERROR_UNDER_CURRENT_WRITE_STRING))
        ' The header ends with USER_MODE_ADDRESS exactly as in the time request, so the two
        ' headers differ only in their two command addresses.
        stbSetData1.Append(cl.ConvertLsbFirst(USER_MODE_ADDRESS))

        ' データ書込み要求コマンド組立て（データ部）
        ' --- 現在時刻の分(M)
        stbSetData2.Append(cl.GetStrNowMinute())

        ' --- 現在時刻の秒(S)
        stbSetData2.Append(cl.GetStrNowSecond())

        ' --- 代替(UN)
        stbSetData2.Append(CommunicationLib.G_strAuth)

        ' == CCWエラー電流一括書込(083Ah)
        ' --- 1段目過電流
        iSetData = CType(ConvertCurrentToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW1stOverCurrent.Value)), Integer)
        ' Current values follow the same Decimal to Double to Integer to text path as the time
        ' values and differ only in the scaling function. The CType rounding and overflow
        ' behaviour described for the time request applies here as well.
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSet1stOverCurrent.Append(strSetData)                            ' 設定データへ追加

        ' --- 2段目過電流
        iSetData = CType(ConvertCurrentToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW2ndOverCurrent.Value)), Integer)
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSet1stOverCurrent.Append(strSetData)                            ' 設定データへ追加

        ' --- 3段目過電流
        iSetData = CType(ConvertCurrentToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW3rdOverCurrent.Value)), Integer)
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSet1stOverCurrent.Append(strSetData)                            ' 設定データへ追加

        ' --- 4段目過電流
        iSetData = CType(ConvertCurrentToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW4thOverCurrent.Value)), Integer)
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSet1stOverCurrent.Append(strSetData)                            ' 設定データへ追加

        ' --- 5段目過電流
        iSetData = CType(ConvertCurrentToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW5thOverCurrent.Value)), Integer)
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSet1stOverCurrent.Append(strSetData)                            ' 設定データへ追加

        ' --- 6段目過電流
        iSetData = CType(ConvertCurrentToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW6thOverCurrent.Value)), Integer)
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSet1stOverCurrent.Append(strSetData)                            ' 設定データへ追加

        ' --- 7段目過電流
        iSetData = CType(ConvertCurrentToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW7thOverCurrent.Value)), Integer)
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSet1stOverCurrent.Append(strSetData)                            ' 設定データへ追加

        ' 1段目過電流を設定データへ追加
        stbSetData2.Append(stbSet1stOverCurrent.ToString())
        ' 予備データを追加
        stbSetData2.Append("FFFF")

        ' --- 1段目単電流
        iSetData = CType(ConvertCurrentToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW1stUnderCurrent.Value)), Integer)
        ' The under-current block starts right after the FFFF that closes the over-current block.
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSet1stUnderCurrent.Append(strSetData)                            ' 設定データへ追加

        ' --- 2段目単電流
        iSetData = CType(ConvertCurrentToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW2ndUnderCurrent.Value)), Integer)
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSet1stUnderCurrent.Append(strSetData)                            ' 設定データへ追加

        ' --- 3段目単電流
        iSetData = CType(ConvertCurrentToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW3rdUnderCurrent.Value)), Integer)
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSet1stUnderCurrent.Append(strSetData)                            ' 設定データへ追加

        ' --- 4段目単電流
        iSetData = CType(ConvertCurrentToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW4thUnderCurrent.Value)), Integer)
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSet1stUnderCurrent.Append(strSetData)                            ' 設定データへ追加

        ' --- 5段目単電流
        iSetData = CType(ConvertCurrentToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW5thUnderCurrent.Value)), Integer)
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSet1stUnderCurrent.Append(strSetData)                            ' 設定データへ追加

        ' --- 6段目単電流
        iSetData = CType(ConvertCurrentToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW6thUnderCurrent.Value)), Integer)
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSet1stUnderCurrent.Append(strSetData)                            ' 設定データへ追加

        ' --- 7段目単電流
        iSetData = CType(ConvertCurrentToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW7thUnderCurrent.Value)), Integer)
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        ' The seventh under-current value ends the second block, and one more FFFF then ends the
        ' data part.
        stbSet1stUnderCurrent.Append(strSetData)                            ' 設定データへ追加

        ' 1段目単電流を設定データへ追加
        stbSetData2.Append(stbSet1stUnderCurrent.ToString())
        ' 予備データを追加
        stbSetData2.Append("FFFF")

        ' The checksum again spans the header and data joined together, and it is placed between
        ' them in the returned string.
        strCheckSum = CmLib.GetStrCheckSum(stbSetData1.ToString() & stbSetData2.ToString())
        strRet = stbSetData1.ToString() & strCheckSum & stbSetData2.ToString()

        Return strRet

    End Function

    ''' <summary>
    ''' Builds the paired slow-start and mask-time request. The header carries the slow-start
    ''' address and then the current-mask address. The data carries seven slow-start values, FFFF,
    ''' seven mask values and FFFF, with both groups converted by ConvertTimeToSendData.
    ''' </summary>
    Public Function GetStrRequestCCWSlowStartTimeWrite(ByVal MF As RalsanexForm) As String

        Dim strSetData As String = String.Empty
        Dim strSendData As String = String.Empty
        Dim strRet As String = String.Empty
        Dim strCheckSum As String = String.Empty

        Dim stbSetData1 As New StringBuilder
        Dim stbSetData2 As New StringBuilder
        ' stbSetCCWSlowStart holds the seven slow-start fields and stbSetCCWMask the seven mask
        ' fields. Each is copied into stbSetData2 as a whole once it is complete.
        Dim stbSetCCWSlowStart As New StringBuilder                 ' CCWスローストー
        Dim stbSetCCWMask As New StringBuilder                      ' CCW電流選択
        Dim stbSetTempValue As New StringBuilder                    ' 値設定用

        Dim iSetData As Integer = 0
        Dim dToCalc As Double = 0D

        Dim cl As New CommonLib
        Dim CmLib As New CommunicationLib

        ' アドレス
        stbSetData1.Append(CmLib.GetStrSCHex(0, 0, 0, 0, 0, 0))     ' 内容
        stbSetData1.Append(CmLib.GetStrCSHex(16))                   ' チェックサム
        stbSetData1.Append(cl.ConvertLsbFirst(COMMAND_CCW_SLOW_START_TIME_WRITE_STRING))
        stbSetData1.Append(CmLib.GetStrSCHex(0, 0, 0, 0, 0, 0))     ' 内容
        stbSetData1.Append(CmLib.GetStrCSHex(16))                   ' チェックサム
        ' The second address is COMMAND_CCW_CURRENT_MASK_TIME_WRITE_STRING, matching the mask-time
        ' block that follows the slow-start block in the data part.
        stbSetData1.Append(cl.ConvertLsbFirst(COMMAND_CCW_CURRENT_MASK_TIME_WRITE_STRING))
        stbSetData1.Append(cl.ConvertLsbFirst(USER_MODE_ADDRESS))

        ' データ書込み要求コマンド組立て（データ部）
        ' --- 現在時刻の分(M)
        stbSetData2.Append(cl.GetStrNowMinute())

        ' --- 現在時刻の秒(S)
        stbSetData2.Append(cl.GetStrNowSecond())

        ' --- 代替(UN)
        stbSetData2.Append(CommunicationLib.G_strAuth)

        ' == CCWスロースタート時間一括書込(083Ch)
        ' --- 1段目スロースタート時間
        iSetData = CType(ConvertTimeToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW1stSlowstart.Value)), Integer)
        ' Slow-start values use the time conversion, and an out-of-range value raises from CType
        ' with no local handling.
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSetCCWSlowStart.Append(strSetData)                            ' 設定データへ追加

        ' --- 2段目スロースタート時間
        iSetData = CType(ConvertTimeToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW2ndSlowstart.Value)), Integer)
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSetCCWSlowStart.Append(strSetData)                            ' 設定データへ追加

        ' --- 3段目スロースタート時間
        iSetData = CType(ConvertTimeToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW3rdSlowstart.Value)), Integer)
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSetCCWSlowStart.Append(strSetData)                            ' 設定データへ追加

        ' --- 4段目スロースタート時間
        iSetData = CType(ConvertTimeToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW4thSlowstart.Value)), Integer)
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSetCCWSlowStart.Append(strSetData)                            ' 設定データへ追加

        ' --- 5段目スロースタート時間
        iSetData = CType(ConvertTimeToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW5thSlowstart.Value)), Integer)
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSetCCWSlowStart.Append(strSetData)                            ' 設定データへ追加

        ' --- 6段目スロースタート時間
        iSetData = CType(ConvertTimeToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW6thSlowstart.Value)), Integer)
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSetCCWSlowStart.Append(strSetData)                            ' 設定データへ追加

        ' --- 7段目スロースタート時間
        iSetData = CType(ConvertTimeToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW7thSlowstart.Value)), Integer)
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSetCCWSlowStart.Append(strSetData)                            ' 設定データへ追加

        ' スロースタート時間を設定データへ追加
        stbSetData2.Append(stbSetCCWSlowStart.ToString())
        ' 予備データを追加
        stbSetData2.Append("FFFF")

        ' --- 1段目マスク時間
        iSetData = CType(ConvertTimeToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW1stMaskTime.Value)), Integer)
        ' Mask times are also converted with ConvertTimeToSendData, not with the current
        ' conversion.
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSetCCWMask.Append(strSetData)                            ' 設定データへ追加

        ' --- 2段目マスク時間
        iSetData = CType(ConvertTimeToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW2ndMaskTime.Value)), Integer)
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSetCCWMask.Append(strSetData)                            ' 設定データへ追加

        ' --- 3段目マスク時間
        iSetData = CType(ConvertTimeToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW3rdMaskTime.Value)), Integer)
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSetCCWMask.Append(strSetData)                            ' 設定データへ追加

        ' --- 4段目マスク時間
        iSetData = CType(ConvertTimeToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW4thMaskTime.Value)), Integer)
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSetCCWMask.Append(strSetData)                            ' 設定データへ追加

        ' --- 5段目マスク時間
        iSetData = CType(ConvertTimeToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW5thMaskTime.Value)), Integer)
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSetCCWMask.Append(strSetData)                            ' 設定データへ追加

        ' --- 6段目マスク時間
        iSetData = CType(ConvertTimeToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW6thMaskTime.Value)), Integer)
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSetCCWMask.Append(strSetData)                            ' 設定データへ追加

        ' --- 7段目マスク時間
        iSetData = CType(ConvertTimeToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW7thMaskTime.Value)), Integer)
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        ' After the seventh mask value, the closing FFFF ends the data part.
        stbSetCCWMask.Append(strSetData)                            ' 設定データへ追加

        ' マスク時間を設定データへ追加
        stbSetData2.Append(stbSetCCWMask.ToString())
        ' 予備データを追加
        stbSetData2.Append("FFFF")

        ' The checksum covers the header plus both blocks and their FFFF fields, and then sits
        ' between the header and the data.
        strCheckSum = CmLib.GetStrCheckSum(stbSetData1.ToString() & stbSetData2.ToString())
        strRet = stbSetData1.ToString() & strCheckSum & stbSetData2.ToString()

        Return strRet

    End Function

    ''' <summary>
    ''' Unlike the other three requests, the data part here has only one block: seven phase-wait
    ''' values followed by a single FFFF, with no second block.
    ''' </summary>
    Public Function GetStrRequestCCWPhaseWaitTimeWrite(ByVal MF As RalsanexForm) As String

        Dim strSetData As String = String.Empty
        Dim strSendData As String = String.Empty
        Dim strRet As String = String.Empty
        Dim strCheckSum As String = String.Empty

        Dim stbSetData1 As New StringBuilder
        Dim stbSetData2 As New StringBuilder
        Dim stbSetCCWSlowStart As New StringBuilder                 ' CCWスローストー
        Dim stbSetCCWMask As New StringBuilder                      ' CCW電流選択
        Dim stbSetTempValue As New StringBuilder                    ' 値設定用

        Dim iSetData As Integer = 0
        Dim dToCalc As Double = 0D

        Dim cl As New CommonLib
        Dim CmLib As New CommunicationLib

        ' アドレス
        stbSetData1.Append(CmLib.GetStrSCHex(0, 0, 0, 0, 0, 0))     ' 内容
        stbSetData1.Append(CmLib.GetStrCSHex(16))                   ' チェックサム
        stbSetData1.Append(cl.ConvertLsbFirst(COMMAND_CCW_PHASE_WAIT_TIME_WRITE_STRING))
        stbSetData1.Append(CmLib.GetStrSCHex(0, 0, 0, 0, 0, 0))     ' 内容
        stbSetData1.Append(CmLib.GetStrCSHex(16))                   ' チェックサム
        ' FFFF goes through ConvertLsbFirst just like a real address, so the header keeps the same
        ' sequence of fields as the paired requests.
        stbSetData1.Append(cl.ConvertLsbFirst("FFFF"))
        stbSetData1.Append(cl.ConvertLsbFirst(USER_MODE_ADDRESS))

        ' データ書込み要求コマンド組立て（データ部）
        ' --- 現在時刻の分(M)
        stbSetData2.Append(cl.GetStrNowMinute())

        ' --- 現在時刻の秒(S)
        stbSetData2.Append(cl.GetStrNowSecond())

        ' --- 代替(UN)
        stbSetData2.Append(CommunicationLib.G_strAuth)

        ' == CCWフェーズ待時間一括書込(083Eh)
        ' --- 1段目フェーズ待時間
        iSetData = CType(ConvertTimeToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW1stWaitCondition.Value)), Integer)
        ' Each phase-wait value is appended directly to stbSetData2 rather than through a block
        ' builder, since there is no second block to keep apart.
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSetData2.Append(strSetData)                            ' 設定データへ追加

        ' --- 2段目フェーズ待時間
        iSetData = CType(ConvertTimeToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW2ndWaitCondition.Value)), Integer)
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSetData2.Append(strSetData)                            ' 設定データへ追加

        ' --- 3段目フェーズ待時間
        iSetData = CType(ConvertTimeToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW3rdWaitCondition.Value)), Integer)
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSetData2.Append(strSetData)                            ' 設定データへ追加

        ' --- 4段目フェーズ待時間
        iSetData = CType(ConvertTimeToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW4thWaitCondition.Value)), Integer)
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSetData2.Append(strSetData)                            ' 設定データへ追加

        ' --- 5段目フェーズ待時間
        iSetData = CType(ConvertTimeToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW5thWaitCondition.Value)), Integer)
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSetData2.Append(strSetData)                            ' 設定データへ追加

        ' --- 6段目フェーズ待時間
        iSetData = CType(ConvertTimeToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW6thWaitCondition.Value)), Integer)
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        stbSetData2.Append(strSetData)                            ' 設定データへ追加

        ' --- 7段目フェーズ待時間
        iSetData = CType(ConvertTimeToSendData(Convert.ToDouble(RalsanexForm.NumericUpDownCCW7thWaitCondition.Value)), Integer)
        strSetData = cl.ConvertIntToSendData(iSetData, 2)
        ' After the seventh value, a single FFFF ends the data part.
        stbSetData2.Append(strSetData)                            ' 設定データへ追加

        ' 予備データを追加
        stbSetData2.Append("FFFF")

        ' Checksum placement is the same as in the other requests: it is computed over header and
        ' data joined together and inserted between them.
        strCheckSum = CmLib.GetStrCheckSum(stbSetData1.ToString() & stbSetData2.ToString())
        strRet = stbSetData1.ToString() & strCheckSum & stbSetData2.ToString()

        Return strRet

    End Function

    ''' <summary>
    ''' Packs seven checkbox states into the low seven bits, with checkbox n setting bit n-1. For
    ''' example, boxes 1 and 3 checked give &amp;H1 Or &amp;H4 = 5, and all seven checked give
    ''' &amp;H7F = 127. Nothing checked gives 0, and -1 means an exception was caught and logged.
    ''' </summary>
    Public Function ErrorConditionType_Write(ByVal checkbox1 As CheckBox, ByVal checkbox2 As CheckBox, ByVal checkbox3 As CheckBox, ByVal checkbox4 As CheckBox,
                                            ByVal checkbox5 As CheckBox, ByVal checkbox6 As CheckBox, ByVal checkbox7 As CheckBox) As Integer
        Dim strTempData As String = String.Empty

        Dim iRetData As Integer = 0

        Dim cl As New CommonLib

        Try
            ' Each test is independent and uses Or, so the order of the checks does not change the
            ' result.
            If checkbox1.Checked Then
                iRetData = iRetData Or &H1
            End If
            If checkbox2.Checked Then
                iRetData = iRetData Or &H2
            End If
            If checkbox3.Checked Then
                iRetData = iRetData Or &H4
            End If
            If checkbox4.Checked Then
                iRetData = iRetData Or &H8
            End If
            If checkbox5.Checked Then
                iRetData = iRetData Or &H10
            End If
            If checkbox6.Checked Then
                iRetData = iRetData Or &H20
            End If
            If checkbox7.Checked Then
                iRetData = iRetData Or &H40
            End If

        Catch ex As Exception
            ' On any exception, the method logs its own name and the message through
            ' CommonLib.OutputLog and returns -1. A Nothing checkbox, for instance, raises
            ' NullReferenceException and ends up here.
            cl.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name,
                                ex.Message, String.Empty)
            ' Valid masks are built only by Or-ing positive bits onto 0, so they are never
            ' negative and cannot be confused with -1.
            Return -1
        End Try

        Return iRetData
    End Function

    ''' <summary>
    ''' Packs seven direction combo boxes into two bits per box. Box n sets bit 2(n-1) when its text
    ''' matches strSetBitOn and bit 2(n-1)+1 when it matches strSetBitOff. Text matching neither
    ''' leaves both bits clear, and at most one bit of a pair can be set because the second test is
    ''' an ElseIf.
    ''' </summary>
    Public Function PhaseDirectionSetting_Write(ByVal MF As RalsanexForm, ByVal pDirectionComboBox1 As ComboBox,
                                    ByVal pDirectionComboBox2 As ComboBox, ByVal pDirectionComboBox3 As ComboBox,
                                    ByVal pDirectionComboBox4 As ComboBox, ByVal pDirectionComboBox5 As ComboBox,
                                    ByVal pDirectionComboBox6 As ComboBox, ByVal pDirectionComboBox7 As ComboBox,
                                    ByVal CWFlag As Boolean) As Integer
        Dim iRetData As Integer = 0

        Dim cl As New CommonLib

        Dim strSetBitOn As String  ' 1の場合設定
        Dim strSetBitOff As String  ' 0の場合設定

        strSetBitOn = String.Empty
        strSetBitOff = String.Empty

        ' CWFlag decides which list item sets the lower bit of each pair. For example, box 1
        ' showing LIST_ITEM_CW and box 2 showing LIST_ITEM_CCW give &H1 Or &H8 = 9 when CWFlag is
        ' True, and &H2 Or &H4 = 6 when it is False. These reads of MF run before the Try, so an
        ' exception from them reaches the caller instead of producing -1.
        If CWFlag Then
            strSetBitOn = MF.LIST_ITEM_CW
            strSetBitOff = MF.LIST_ITEM_CCW
        Else
            strSetBitOn = MF.LIST_ITEM_CCW
            strSetBitOff = MF.LIST_ITEM_CW
        End If

        Try
            ' String.Equals compares ordinally and case-sensitively, and Option Compare Text
            ' affects only VB operators such as =, not this method call. The combo box text must
            ' therefore match the list item exactly.
            If pDirectionComboBox1.Text.Equals(strSetBitOn) Then
                iRetData = iRetData Or &H1
            ElseIf pDirectionComboBox1.Text.Equals(strSetBitOff) Then
                iRetData = iRetData Or &H2
            End If

            If pDirectionComboBox2.Text.Equals(strSetBitOn) Then
                iRetData = iRetData Or &H4
            ElseIf pDirectionComboBox2.Text.Equals(strSetBitOff) Then
                iRetData = iRetData Or &H8
            End If

            If pDirectionComboBox3.Text.Equals(strSetBitOn) Then
                iRetData = iRetData Or &H10
            ElseIf pDirectionComboBox3.Text.Equals(strSetBitOff) Then
                iRetData = iRetData Or &H20
            End If

            If pDirectionComboBox4.Text.Equals(strSetBitOn) Then
                iRetData = iRetData Or &H40
            ElseIf pDirectionComboBox4.Text.Equals(strSetBitOff) Then
                iRetData = iRetData Or &H80
            End If

            If pDirectionComboBox5.Text.Equals(strSetBitOn) Then
                iRetData = iRetData Or &H100
            ElseIf pDirectionComboBox5.Text.Equals(strSetBitOff) Then
                iRetData = iRetData Or &H200
            End If

            If pDirectionComboBox6.Text.Equals(strSetBitOn) Then
                iRetData = iRetData Or &H400
            ElseIf pDirectionComboBox6.Text.Equals(strSetBitOff) Then
                iRetData = iRetData Or &H800
            End If

            If pDirectionComboBox7.Text.Equals(strSetBitOn) Then
                iRetData = iRetData Or &H1000
            ElseIf pDirectionComboBox7.Text.Equals(strSetBitOff) Then
                ' Box 7 uses bits 12 and 13. All seven boxes matching strSetBitOn give &H1555 =
                ' 5461, and all matching strSetBitOff give &H2AAA = 10922.
                iRetData = iRetData Or &H2000
            End If

        Catch ex As Exception
            cl.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name,
                                ex.Message, String.Empty)
            ' As in the other mask methods, -1 signals a caught and logged exception, while normal
            ' results are never negative.
            Return -1
        End Try

        Return iRetData
    End Function

    ''' <summary>
    ''' Packs seven checkbox states into the even bits only, with checkbox n setting bit 2(n-1), so
    ''' the odd bits always stay 0. Each stage therefore sits at the same bit as the first bit of
    ''' its pair in PhaseDirectionSetting_Write. All seven checked give &amp;H1555 = 5461.
    ''' </summary>
    Public Function LastPhaseSetting_Write(ByVal pLastCheckBox1 As CheckBox, ByVal pLastCheckBox2 As CheckBox, ByVal pLastCheckBox3 As CheckBox,
                                                ByVal pLastCheckBox4 As CheckBox, ByVal pLastCheckBox5 As CheckBox, ByVal pLastCheckBox6 As CheckBox,
                                                ByVal pLastCheckBox7 As CheckBox) As Integer
        Dim iRetData As Integer = 0

        Dim cl As New CommonLib

        Try

            ' For example, boxes 1 and 2 checked give &H1 Or &H4 = 5, not 3, because stage 2 lives
            ' at bit 2.
            If pLastCheckBox1.Checked Then
                iRetData = iRetData Or &H1
            End If
            If pLastCheckBox2.Checked Then
                iRetData = iRetData Or &H4
            End If
            If pLastCheckBox3.Checked Then
                iRetData = iRetData Or &H10
            End If
            If pLastCheckBox4.Checked Then
                iRetData = iRetData Or &H40
            End If
            If pLastCheckBox5.Checked Then
                iRetData = iRetData Or &H100
            End If
            If pLastCheckBox6.Checked Then
                iRetData = iRetData Or &H400
            End If
            If pLastCheckBox7.Checked Then
                ' Checkbox 7 sets bit 12, the highest bit used, so no result can exceed &H1555.
                iRetData = iRetData Or &H1000
            End If

        Catch ex As Exception
            cl.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name,
                                ex.Message, String.Empty)
            ' Returns -1 after logging when an exception is caught, such as one raised by a
            ' Nothing checkbox.
            Return -1
        End Try

        Return iRetData
    End Function

    ''' <summary>
    ''' Uses the same even-bit layout as LastPhaseSetting_Write: checkbox n sets bit 2(n-1), the odd
    ''' bits stay 0, and -1 means a caught and logged exception.
    ''' </summary>
    Public Function WorkOKSetting_Write(ByVal pWorkOKCheckBox1 As CheckBox, ByVal pWorkOKCheckBox2 As CheckBox, ByVal pWorkOKCheckBox3 As CheckBox,
                                            ByVal pWorkOKCheckBox4 As CheckBox, ByVal pWorkOKCheckBox5 As CheckBox, ByVal pWorkOKCheckBox6 As CheckBox,
                                            ByVal pWorkOKCheckBox7 As CheckBox) As Integer
        Dim iRetData As Integer = 0

        Dim cl As New CommonLib

        Try
            ' For example, only boxes 3 and 7 checked give &H10 Or &H1000 = &H1010 = 4112.
            If pWorkOKCheckBox1.Checked Then
                iRetData = iRetData Or &H1
            End If
            If pWorkOKCheckBox2.Checked Then
                iRetData = iRetData Or &H4
            End If
            If pWorkOKCheckBox3.Checked Then
                iRetData = iRetData Or &H10
            End If
            If pWorkOKCheckBox4.Checked Then
                iRetData = iRetData Or &H40
            End If
            If pWorkOKCheckBox5.Checked Then
                iRetData = iRetData Or &H100
            End If
            If pWorkOKCheckBox6.Checked Then
                iRetData = iRetData Or &H400
            End If
            If pWorkOKCheckBox7.Checked Then
                iRetData = iRetData Or &H1000
            End If

        Catch ex As Exception
            cl.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name,
                                ex.Message, String.Empty)
            Return -1
        End Try

        ' The result ranges from 0 (nothing checked) to &H1555 (all checked).
        Return iRetData
    End Function

    ''' <summary>
    ''' Packs seven brake combo boxes into the same even-bit layout, with box n setting bit 2(n-1)
    ''' when its text is exactly RalsanexForm.LIST_ITEM_ON. Any other text, including an empty one,
    ''' leaves that bit clear, and no bit marks an off state.
    ''' </summary>
    Public Function BrakeSetting_Write(ByVal pBrakeComboBox1 As ComboBox, ByVal pBrakeComboBox2 As ComboBox, ByVal pBrakeComboBox3 As ComboBox,
                                            ByVal pBrakeComboBox4 As ComboBox, ByVal pBrakeComboBox5 As ComboBox, ByVal pBrakeComboBox6 As ComboBox,
                                            ByVal pBrakeComboBox7 As ComboBox) As Integer
        Dim iRetData As Integer = 0

        Dim cl As New CommonLib

        Try
            ' The comparison uses LIST_ITEM_ON through RalsanexForm itself, not through a form
            ' instance passed in, because this method takes no form parameter.
            If pBrakeComboBox1.Text.Equals(RalsanexForm.LIST_ITEM_ON) Then
                ' The comparison is ordinal and case-sensitive, because String.Equals is not
                ' affected by Option Compare Text.
                iRetData = iRetData Or &H1
            End If
            If pBrakeComboBox2.Text.Equals(RalsanexForm.LIST_ITEM_ON) Then
                iRetData = iRetData Or &H4
            End If
            If pBrakeComboBox3.Text.Equals(RalsanexForm.LIST_ITEM_ON) Then
                iRetData = iRetData Or &H10
            End If
            If pBrakeComboBox4.Text.Equals(RalsanexForm.LIST_ITEM_ON) Then
                iRetData = iRetData Or &H40
            End If
            If pBrakeComboBox5.Text.Equals(RalsanexForm.LIST_ITEM_ON) Then
                iRetData = iRetData Or &H100
            End If
            If pBrakeComboBox6.Text.Equals(RalsanexForm.LIST_ITEM_ON) Then
                iRetData = iRetData Or &H400
            End If
            If pBrakeComboBox7.Text.Equals(RalsanexForm.LIST_ITEM_ON) Then
                ' Box 7 sets bit 12, so with all seven boxes on the result is &H1555 = 5461.
                iRetData = iRetData Or &H1000
            End If

        Catch ex As Exception
            cl.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name,
                                ex.Message, String.Empty)
            ' A Nothing combo box raises an exception when its Text is read, and the method ends
            ' here with -1 after logging.
            Return -1
        End Try

        Return iRetData
    End Function

#End Region

End Class
