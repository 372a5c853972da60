''' <summary>
''' Shared helpers: a size-rotated text log, current-time and date strings, hex and binary
''' conversions, decoding of a status and checksum pair, a bit-flag driven 16-bit authentication
''' transform, a reversible byte-wise hex encoding, little-endian hex packing, numeric rounding and
''' port shutdown. The class holds no instance state. Several methods create a fresh CommonLib only
''' to call OutputLog. Many members catch their own exceptions, log the method name, message and
''' input through OutputLog, and return an empty string or a fallback value, so callers must test
''' the result rather than catch. authentication, EncryptData and DecodeData read switches on
''' RalsanexForm, and when a switch is 1 they hand back their input without transforming it;
''' authentication then packs its 16-bit result with ConvertIntToSendData.
''' </summary>
Public Class CommonLib
    'ログファイル名
    Const LOG_FILE_NAME As String = "\CalsaFen.log"
    Const LOG_FILE_BAK As String = "\CalsaFen.log_bak"

    ''' <summary>
    ''' ログ出力
    ''' ログファイルが規定サイズ以上の場合は内容を破棄して上書き
    ''' </summary>
    ''' <param name="strlog1"></param>
    ''' <param name="strlog2"></param>
    ''' <param name="strlog3"></param>
    ''' <remarks></remarks>
    Public Sub OutputLog(ByVal strlog1 As String, _
                         ByVal strlog2 As String, _
                         ByVal strlog3 As String)

        ' Both paths are built inside the Try so a bad G_strLogPath is swallowed like every other
        ' logging failure; this method never throws to its caller.
        Dim strLogFileName As String = String.Empty
        Dim strLogFileBak As String = String.Empty
        Dim lngFileSizeCheck As Long = 0
        Try

            'ログファイル指定
            strLogFileName = RalsanexForm.G_strLogPath & LOG_FILE_NAME
            strLogFileBak = RalsanexForm.G_strLogPath & LOG_FILE_BAK

            If (IO.File.Exists(strLogFileName)) Then
                Dim r As New IO.FileInfo(strLogFileName)
                'ファイルサイズ取得
                lngFileSizeCheck = r.Length
                ' The limit is G_iLogSize megabytes, e.g. 5 gives 5,242,880 bytes; the file
                ' rotates only when strictly larger, so one final line can push it just over
                ' before the next call moves it.
                If (RalsanexForm.G_iLogSize * 1024 * 1024) < lngFileSizeCheck Then
                    'バックアップファイルが存在する場合は、バックアップファイルを削除
                    If (IO.File.Exists(strLogFileBak)) Then
                        ' Only one generation is kept: the previous backup is deleted because
                        ' File.Move fails if the target already exists.
                        IO.File.Delete(strLogFileBak)
                    End If
                    IO.File.Move(strLogFileName, strLogFileBak)
                End If
            End If

            'ログ用文字列の作成
            Dim strGetDateTime As String = DateTime.Now.ToString("yyyy/MM/dd HH:mm:ss.fff")
            Dim strLogInfo As String = String.Format("{0} {1} {2} {3}", strGetDateTime, strlog1, strlog2, strlog3)

            ' Opened in append mode, so after a rotation a new file is created. The writer is
            ' closed only on success; a failed write is silently dropped by the empty Catch.
            Dim sw As New System.IO.StreamWriter(strLogFileName, True, System.Text.Encoding.GetEncoding("utf-8"))

            sw.WriteLine(strLogInfo)
            sw.Close()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' 現在の分を16進表示で返す
    ''' </summary>
    ''' <returns>
    ''' String：現在の分の16進数文字列（2桁）</returns>
    ''' <remarks></remarks>
    Public Function GetStrNowMinute() As String

        Dim strGetNowMinute As String = String.Empty
        Dim strHexMinute As String = String.Empty
        Dim intGetNowMinute As Integer = DateTime.Now.Minute

        ' Uppercase hex of 0–59, e.g. minute 45 gives "2D" and minute 5 gives "5", which the
        ' padding turns into "05".
        strHexMinute = Convert.ToString(intGetNowMinute, 16).ToUpper
        strGetNowMinute = strHexMinute.PadLeft(2, "0"c)

        Return strGetNowMinute

    End Function

    ''' <summary>
    ''' 現在の秒を16進表示で返す
    ''' </summary>
    ''' <returns>
    ''' String：現在の秒の16進数文字列（2桁）</returns>
    ''' <remarks></remarks>
    Public Function GetStrNowSecond() As String

        Dim strGetNowSecond As String = String.Empty
        Dim strHexSecond As String = String.Empty
        Dim intGetNowSecond As Integer = DateTime.Now.Second

        ' Same scheme as the minute, e.g. second 59 gives "3B".
        strHexSecond = Convert.ToString(intGetNowSecond, 16).ToUpper
        strGetNowSecond = strHexSecond.PadLeft(2, "0"c)

        Return strGetNowSecond

    End Function

    ''' <summary>
    ''' 現在の日付文字列を取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetDateString() As String

        Dim strGetNowDate As String = String.Empty
        '日付文字列作成用
        Dim string_builder As New System.Text.StringBuilder()
        ' Read once so year, month and day come from the same instant even if the call straddles
        ' midnight.
        Dim now As DateTime = DateTime.Now

        string_builder.Append(now.Year.ToString())
        ' Month and day are zero-padded to two digits, giving year followed by MMdd, eight
        ' characters for a four-digit year.
        string_builder.Append(now.Month.ToString().PadLeft(2, "0"c))
        string_builder.Append(now.Day.ToString().PadLeft(2, "0"c))

        strGetNowDate = string_builder.ToString

        Return strGetNowDate

    End Function

    ''' <summary>
    ''' 二進数文字列を十六進数文字列に変換
    ''' </summary>
    ''' <returns></returns>
    ''' <example>
    ''' (例) strConvert = StrConvBinToHex("1000")
    '''     strConvertに"8"が返される。
    ''' </example>
    ''' <remarks></remarks>
    Public Function StrConvBinToHex(ByVal strBin As String) As String

        Dim strHex As String = String.Empty
        Dim i32Bin As Integer = 0

        Try

            '二進数文字列→数値
            i32Bin = Convert.ToInt32(strBin, 2)
            '数値→十六進数文字列
            strHex = Convert.ToString(i32Bin, 16).ToUpper()

        Catch ex As Exception
            OutputLog(Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, strBin)
        End Try

        Return strHex

    End Function

    ''' <summary>
    ''' ステータスコードチェック処理
    ''' </summary>
    ''' <param name="strSC1">受信データのステータスコード</param>
    ''' <param name="strCS1">受信データのチェックサム</param>
    ''' <returns>
    ''' 1:パリティーエラー
    ''' 2:フレーミングエラー
    ''' 3:パラメータエラー
    ''' 4:キューバッファーオーバーフローエラー
    ''' 0:エラーなし
    ''' </returns>
    ''' <remarks></remarks>
    ''' 
    Public Function judgeAck_Nack(ByVal strSC1 As String, ByVal strCS1 As String) As Integer

        ' The Catch returns -1 when either argument is not valid hex, a value outside the
        ' documented 0–4.
        judgeAck_Nack = 0

        Try
            Dim uiSC1 As UInt32 = Convert.ToUInt32(strSC1, 16)
            Dim uiCS1 As UInt32 = Convert.ToUInt32(strCS1, 16)

            'ステータスコードの判定
            'パラメータエラー
            If Not ((uiCS1 And 1) = 0) And Not ((uiCS1 And 2) = 0) Then
                Return 3
            End If

            'パリティーエラー
            If Not ((uiCS1 And 1) = 0) Or Not uiSC1 = &HC0 Then
                Return 1
            End If

            'フレーミングエラー
            If Not ((uiCS1 And 2) = 0) Then
                Return 2
            End If

            'キューオーバーフローエラー
            If Not ((uiCS1 And 4) = 0) Then
                Return 4
            End If


        Catch ex As Exception
            OutputLog(Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
            Return -1
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' 認証データを計算する
    ''' </summary>
    ''' <param name="strTm">0FHモード</param>
    ''' <param name="strTs">08Hモード</param>
    ''' <param name="strAU1">認証要求(AU1)</param>
    ''' <param name="strAU2">認証結果</param>
    ''' <returns>
    ''' 認証結果
    ''' 処理エラーの場合、String.Emptyが返る
    ''' </returns>
    ''' <remarks></remarks>
    Public Function authentication(ByVal strTm As String, ByVal strTs As String, _
                                   ByVal strAU1 As String, ByVal strAU2 As String) As String

        Dim strTemp As String = String.Empty
        Dim strTemp2 As String = String.Empty
        Dim strTemp3 As String = String.Empty
        Dim strTempRet As String = String.Empty '返り値
        Dim uiResult As UInteger

        ' AU2 is the high-order part, e.g. AU2 "12" and AU1 "34" give "1234", parsed as 0x1234;
        ' the mode pair is joined the same way, Ts before Tm.
        strTemp = strAU2 & strAU1
        strTemp2 = strTs & strTm

        Dim ui1 As UInt32
        Dim ui2 As UInt32
        Try
            'ステータス"A0--"
            ui1 = Convert.ToUInt32(strTemp, 16)
            'ステータス"0A0-"
            ui2 = Convert.ToUInt32(strTemp2, 16)
        Catch ex As Exception
            OutputLog(Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, strTemp)
            Return String.Empty
        End Try

        uiResult = ui1
        '認証オフフラグがONの場合認証を行わない
        If (1 = RalsanexForm.G_iAuthenticationOff) Then
            ' With authentication off, the concatenated AU2 & AU1 string is returned as is, not
            ' the byte-reversed form produced by ConvertIntToSendData at the end.
            Return strTemp
        End If

        strTemp3 = Convert10to2(CInt(ui2))

        ' Each set bit of the mode value ui2 applies one step to the running result, from bit 0 up
        ' to bit 15; the steps do not commute, so their order must stay fixed. Example with ui1
        ' 0x1234 and ui2 0x0003: bit 0 gives 0x1234 Xor 0x0003 = 0x1237, bit 1 swaps nibbles in
        ' each byte to 0x2173, and the method returns "7321".
        If ((ui2 And 1) <> 0) Then
            uiResult = ui1 Xor ui2
        End If

        If ((ui2 And 2) <> 0) Then
            ' Nibble swap inside each byte of the low 16 bits, e.g. 0x1237 becomes 0x2173; bits
            ' above 16 are dropped by the masks.
            uiResult = (((uiResult << 4) And &HF0F0) Or ((uiResult >> 4) And &HF0F))
        End If

        If ((ui2 And 4) <> 0) Then
            ' High part times low byte, e.g. 0x1234 gives 0x12 × 0x34 = 18 × 52 = 936 = 0x03A8.
            uiResult = ((uiResult >> 8) * (uiResult And &HFF))
        End If

        If ((ui2 And 8) <> 0) Then
            uiResult = uiResult Xor &HFFFF
        End If

        If ((ui2 And &H10) <> 0) Then
            uiResult = uiResult Xor ui2
        End If

        If ((ui2 And &H20) <> 0) Then
            ' The 16-bit rotation keeps the carry at bit 15 but leaves bits shifted above it, so
            ' the mask is needed to stay within 16 bits.
            uiResult = LeftRole2(uiResult, 3) And &HFFFF
        End If

        If ((ui2 And &H40) <> 0) Then
            ' Swaps each adjacent pair of bits, e.g. 0x0001 becomes 0x0002 and 0x0002 becomes
            ' 0x0001.
            uiResult = (((uiResult << 1) And &HAAAA) Or ((uiResult >> 1) And &H5555))
        End If

        If ((ui2 And &H80) <> 0) Then
            uiResult = ((uiResult >> 8) * (uiResult And &HFF))
        End If

        If ((ui2 And &H100) <> 0) Then
            uiResult = (uiResult + ui2) And &HFFFF
        End If

        If ((ui2 And &H200) <> 0) Then
            uiResult = RightRole2(uiResult, 2) And &HFFFF
        End If

        If ((ui2 And &H400) <> 0) Then
            uiResult = (((uiResult << 4) And &HF0F0) Or ((uiResult >> 4) And &HF0F))
        End If

        If ((ui2 And &H800) <> 0) Then
            uiResult = (Not uiResult) And &HFFFF
        End If

        If ((ui2 And &H1000) <> 0) Then
            ' Only the low 16 bits survive the mask, so this is effectively Xor with 0xAAAA.
            uiResult = (uiResult Xor &HFAAAA) And &HFFFF
        End If

        If ((ui2 And &H2000) <> 0) Then
            ' Moves the result halfway toward ui2 by halving the absolute difference, which avoids
            ' the unsigned underflow a plain subtraction would cause, e.g. 10 and 4 give 7.
            If (uiResult >= ui2) Then
                uiResult = (((uiResult - ui2) >> 1) + ui2)
            Else
                uiResult = (((ui2 - uiResult) >> 1) + uiResult)
            End If

        End If

        If ((ui2 And &H4000) <> 0) Then
            uiResult = uiResult Xor &HF0F0
        End If

        If ((ui2 And &H8000) <> 0) Then
            Dim uiWork As UInteger = 0
            ' Reverses the low 16 bits: each pass moves the lowest bit of uiResult into uiWork and
            ' shifts uiWork left on all but the last pass, so 0x0001 becomes 0x8000.
            For iCount = 0 To 0 + 15
                If ((uiResult And &H1) = &H1) Then
                    uiWork = uiWork + 1
                End If
                uiResult = uiResult >> 1
                If iCount < (15) Then
                    uiWork = uiWork << 1
                End If
            Next
            uiResult = uiWork
        End If

        ' Written as two bytes, low byte first, e.g. 0x2173 becomes "7321".
        strTempRet = ConvertIntToSendData(uiResult, 2)

        Return strTempRet

    End Function

    ''' <summary>
    ''' データ表現の変換とか（一回目）
    ''' </summary>
    ''' <param name="strDataCode">エンコード前データ</param>
    ''' <returns>
    ''' エンコード後データ
    ''' エンコードに失敗した場合、String.Emptyが返る
    ''' </returns>
    ''' <remarks></remarks>
    Public Function EncryptData(ByVal strDataCode As String) As String

        Dim strTemp As String = String.Empty
        Dim strTemp2 As String = String.Empty
        Dim strTempRet As String = String.Empty '返り値
        Dim string_builder As New System.Text.StringBuilder
        Dim commoncall As New CommonLib

        Dim ui1 As UInteger
        Dim ui2 As UInteger

        '暗号化オフフラグがONの場合変換を行わない
        If (1 = RalsanexForm.G_iEncryptOff) Then
            Return strDataCode
        End If

        Try

            Dim iCount As Integer
            ' Works on two hex characters per byte. An odd-length string makes the last Substring
            ' throw, so the whole result is empty, not partial; an empty input yields an empty
            ' string.
            For iCount = 0 To strDataCode.Length - 1 Step 2
                strTemp = strDataCode.Substring(iCount, 2)
                ui2 = CUInt(Convert.ToInt32(strTemp, 16))

                ' LeftRole can leave bits above bit 7; the masks in the nibble swap below discard
                ' them. Since a nibble swap is a 4-bit rotation, the two steps together equal an
                ' 8-bit rotate right by 2, e.g. "01" becomes "40".
                ui1 = LeftRole(ui2, 2)
                ui1 = ((ui1 << 4) And &HF0) Or ((ui1 >> 4) And &HF)
                strTemp2 = Convert.ToString(ui1, 16).ToUpper()
                string_builder.Append(strTemp2.PadLeft(2, "0"c))

            Next iCount

            strTempRet = string_builder.ToString

        Catch ex As Exception
            commoncall.OutputLog(Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, strDataCode)
        End Try

        Return strTempRet

    End Function

    ''' <summary>
    ''' データ表現の変換とか（二回目）
    ''' </summary>
    ''' <param name="strDataCode">デコード前データ</param>
    ''' <returns>
    ''' デコード後データ
    ''' デコードに失敗した場合、String.Emptyが返る
    ''' </returns>
    ''' <remarks></remarks>
    Public Function DecodeData(ByVal strDataCode As String) As String

        Dim strTemp As String = String.Empty
        Dim strTemp2 As String = String.Empty
        Dim strTempRet As String = String.Empty '返り値
        Dim string_builder As New System.Text.StringBuilder
        Dim commoncall As New CommonLib

        Dim ui1 As UInteger
        Dim ui2 As UInteger

        '暗号化オフフラグがONの場合変換を行わない
        If (1 = RalsanexForm.G_iEncryptOff) Then
            Return strDataCode
        End If

        Try

            Dim iCount As Integer
            For iCount = 0 To strDataCode.Length - 1 Step 2
                strTemp = strDataCode.Substring(iCount, 2)
                ui2 = CUInt(Convert.ToInt32(strTemp, 16))


                ' Rotate right 2 followed by a nibble swap equals an 8-bit rotate left by 2, which
                ' exactly undoes EncryptData, e.g. "40" becomes "01" again.
                ui1 = RightRole(ui2, 2)
                ui1 = ((ui1 << 4) And &HF0) Or ((ui1 >> 4) And &HF)
                strTemp2 = Convert.ToString(ui1, 16).ToUpper()
                string_builder.Append(strTemp2.PadLeft(2, "0"c))

            Next iCount

            strTempRet = string_builder.ToString


        Catch ex As Exception
            commoncall.OutputLog(Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, strDataCode)
        End Try

        Return strTempRet

    End Function

    ''' <summary>
    ''' ビットを左に回転
    ''' </summary>
    ''' <param name="orgNum">回転前数字</param>
    ''' <param name="roleNum">回転数</param>
    ''' <returns>回転後数字</returns>
    ''' <remarks></remarks>
    Public Function LeftRole(ByVal orgNum As UInt32, ByVal roleNum As Integer) As UInt32
        Dim common As New CommonLib
        Dim intRet As UInt32 = 0
        intRet = orgNum
        Try
            Dim j As Integer = Nothing
            For j = 0 To (roleNum - 1)
                ' Carry is taken from bit 7, so the low byte is a true 8-bit rotation, but the
                ' result is not masked, e.g. 0x81 rotated by 1 gives 0x103. Callers must mask to
                ' 0xFF. A count of 0 or less returns the input unchanged.
                If (intRet And &H80) Then
                    intRet = ((intRet << 1) Or 1)
                Else
                    intRet = (intRet << 1)
                End If
            Next j
        Catch ex As Exception
            common.OutputLog(Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, orgNum.ToString())
        End Try

        Return intRet
    End Function

    ''' <summary>
    ''' ビットを左に回転
    ''' </summary>
    ''' <param name="orgNum">回転前数字</param>
    ''' <param name="roleNum">回転数</param>
    ''' <returns>回転後数字</returns>
    ''' <remarks></remarks>
    Public Function LeftRole2(ByVal orgNum As UInt32, ByVal roleNum As Integer) As UInt32
        Dim common As New CommonLib
        Dim intRet As UInt32 = 0
        intRet = orgNum
        Try
            Dim j As Integer = Nothing
            For j = 0 To (roleNum - 1)
                ' 16-bit counterpart of LeftRole: carry from bit 15, result not masked, so
                ' authentication applies And &HFFFF after the call.
                If (intRet And &H8000) Then
                    intRet = ((intRet << 1) Or 1)
                Else
                    intRet = (intRet << 1)
                End If
            Next j
        Catch ex As Exception
            common.OutputLog(Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, orgNum.ToString())
        End Try

        Return intRet
    End Function

    ''' <summary>
    ''' ビットを右に回転
    ''' </summary>
    ''' <param name="orgNum">回転前数字</param>
    ''' <param name="roleNum">回転数</param>
    ''' <returns>回転後数字</returns>
    ''' <remarks></remarks>
    Public Function RightRole(ByVal orgNum As UInt32, ByVal roleNum As Integer) As UInt32
        Dim common As New CommonLib
        Dim intRet As UInt32 = 0
        intRet = orgNum
        Try
            Dim j As Integer = Nothing
            For j = 0 To (roleNum - 1)
                ' Wraps the low bit into bit 7, which forms a proper rotation only for inputs no
                ' wider than one byte, as DecodeData supplies.
                If (intRet And &H1) Then
                    intRet = ((intRet >> 1) Or &H80)
                Else
                    intRet = (intRet >> 1)
                End If
            Next j
        Catch ex As Exception
            common.OutputLog(Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, orgNum.ToString())
        End Try

        Return intRet
    End Function

    ''' <summary>
    ''' ビットを右に回転
    ''' </summary>
    ''' <param name="orgNum">回転前数字</param>
    ''' <param name="roleNum">回転数</param>
    ''' <returns>回転後数字</returns>
    ''' <remarks></remarks>
    Public Function RightRole2(ByVal orgNum As UInt32, ByVal roleNum As Integer) As UInt32
        Dim common As New CommonLib
        Dim intRet As UInt32 = 0
        intRet = orgNum
        Try
            Dim j As Integer = Nothing
            For j = 0 To (roleNum - 1)
                ' 16-bit counterpart of RightRole: the low bit wraps into bit 15.
                If (intRet And &H1) Then
                    intRet = ((intRet >> 1) Or &H8000)
                Else
                    intRet = (intRet >> 1)
                End If
            Next j
        Catch ex As Exception
            common.OutputLog(Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, orgNum.ToString())
        End Try

        Return intRet
    End Function

    ''' <summary>
    ''' 2バイトデータをValue逆順に
    ''' </summary>
    ''' <param name="strData">
    ''' 逆順する2バイトデータ
    ''' 例：”00010203”の場合、”03020100”を返す
    ''' </param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ConvertLsbFirst(ByVal strData As String) As String

        Dim strOrigData As String = String.Empty
        Dim ilen As Integer = 0
        Dim strSaveData As String = String.Empty
        Dim string_builder As New System.Text.StringBuilder()
        Dim commoncall As New CommonLib
        Try
            '2でまとめる
            ilen = strData.Length

            ' Walks pairs from the end of the string. An odd length fails when the index reaches
            ' -1, and the method returns an empty string; an empty input skips the loop and also
            ' returns empty.
            For iloop = ilen - 1 To 0 Step -2
                strOrigData = strData(iloop - 1) & strData(iloop)
                string_builder.Append(strOrigData)
            Next

            strSaveData = string_builder.ToString()
        Catch ex As Exception
            commoncall.OutputLog(Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, strData)
            Return strSaveData
        End Try
        Return strSaveData
    End Function

    ''' <summary>
    ''' 数値を1byteごと（2文字）に配置し、送信データを作る
    ''' </summary>
    ''' <param name="uiData">変換前数値</param>
    ''' <param name="iByteSize">変換するbyte数</param>
    ''' <returns>変換後送信データ</returns>
    ''' <example>
    ''' (例) strSendData = ConvertIntToSendData(&HFFFF, 2)
    '''     strSendDataに"FFFF"が返される
    ''' </example>
    ''' <remarks></remarks>
    Public Function ConvertIntToSendData(ByVal uiData As UInteger, ByVal iByteSize As Integer) As String
        Dim strHex As String = String.Empty
        Dim strFillHex As String = String.Empty
        Dim strStores As String = String.Empty
        Dim strSave As String = String.Empty
        Dim strData As String = String.Empty
        Dim iLen As Integer = 0
        Dim stringBuild As New System.Text.StringBuilder()
        Dim commoncall As New CommonLib

        Try
            strHex = Convert.ToString(uiData, 16).ToUpper()
            'Fill
            strFillHex = strHex.PadLeft(iByteSize * 2, "0"c)
            '文字の長さを調べる(書き込み)
            iLen = strFillHex.Length

            ' Reverses byte order to put the low byte first, e.g. "1234" becomes "3412".
            For i As Integer = iLen - 1 To 0 Step -2
                strStores = strFillHex(i - 1) & strFillHex(i)
                stringBuild.Append(strStores)
            Next

            strSave = stringBuild.ToString()

            strData = strSave
        Catch ex As Exception
            commoncall.OutputLog(Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
            strData = String.Empty
            Return strData
        End Try

        Return strData
    End Function

    '''<summary>
    '''端数処理（四捨五入）
    '''</summary>
    '''<param name="dValue">対象値</param>
    '''<param name="iDigits">丸める桁数</param>
    '''<returns>丸めた値</returns>
    '''<remarks></remarks>
    Public Shared Function ToHalfAdjust(ByVal dValue As Double, ByVal iDigits As Integer) As Double

        Dim dCoef As Double

        dCoef = System.Math.Pow(10, iDigits)

        ' Rounds halves away from zero, e.g. 1.25 at 1 digit gives floor(13.0)/10 = 1.3 and -1.25
        ' gives -1.3; a negative digit count rounds to tens or hundreds, e.g. 1234 at -2 gives
        ' 1200.
        If dValue > 0 Then
            Return System.Math.Floor((dValue * dCoef) + 0.5) / dCoef
        Else
            Return System.Math.Ceiling((dValue * dCoef) - 0.5) / dCoef
        End If

    End Function

    ''' <summary>
    ''' パーセント計算
    ''' </summary>
    ''' <param name="ulSum">総数</param>
    ''' <param name="uiTarget">個数</param>
    ''' <returns>パーセント(小数点無し)</returns>
    ''' <remarks></remarks>
    Public Shared Function GetPercent(ByVal ulSum As ULong, _
                                      ByVal uiTarget As UInteger) As UInteger

        Dim dblPersent As Double = 0
        Dim uiPersent As UInteger = 0

        ' Either value being zero returns 0, which also avoids dividing by zero.
        If 0 = ulSum Or 0 = uiTarget Then
            Return 0
        End If

        ' Uses floating-point division and truncates, e.g. 2 of 3 gives 66. A target larger than
        ' the sum gives more than 100.
        dblPersent = Math.Floor(uiTarget / ulSum * 100)

        uiPersent = CUInt(dblPersent)

        Return uiPersent

    End Function

    ''' <summary>
    ''' 値を任意の値に丸める
    ''' </summary>
    ''' <param name="dValue">対象数値</param>
    ''' <param name="dIncrement">丸める刻み値</param>
    ''' <returns>丸めた数値</returns>
    ''' <remarks></remarks>
    Public Shared Function ToRoundIncrement(
                            ByVal dValue As Double,
                            ByVal dIncrement As Double) As Double

        Dim iDigits As UInteger = 0
        Dim dDivide As Double = 0.0#
        Dim dCalc As Double = 0.0#
        dDivide = dValue / dIncrement

        ' 0 divided by 0 or a NaN argument yields NaN, which is reported as 0.
        If Double.IsNaN(dDivide) Then
            Return 0.0#
        End If

        ' Nearest multiple of the increment with halves rounded upward, e.g. 7 by 5 gives 5, 7.5
        ' by 5 gives 10 and -7.5 by 5 gives -5.
        dCalc = System.Math.Floor(dDivide + 0.5) * dIncrement

        Return dCalc

    End Function

    ''' <summary>
    ''' 10進数16bitから2進数bitに
    ''' </summary>
    ''' <param name="Value">変換する値</param>
    ''' <returns>変換した値</returns>
    ''' <remarks></remarks>
    Public Function Convert10to2(ByVal Value As Integer) As String
        Dim Bit As Integer
        Dim Temp As String = String.Empty
        ' Emits bits from bit 0 upward while 2^Bit does not exceed the value, prepending each one,
        ' e.g. 5 gives "101" and then "0000000000000101". Zero or a negative value skips the loop
        ' and gives sixteen zeros, and values above 0xFFFF give more than 16 characters.
        While Value >= (2 ^ Bit)
            If (Value And CLng(2 ^ Bit)) Then
                Temp = "1" & Temp
            Else
                Temp = "0" & Temp
            End If
            Bit = Bit + 1
        End While

        Return Temp.PadLeft(16, CChar("0"))

    End Function

    ''' <summary>
    '''SerialPortMF解放
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SerialPortMFDispose()

        '接続中
        If RalsanexForm.SerialPortMF.IsOpen Then
            'クローズ
            Try
                ' Only an UnauthorizedAccessException is caught and shown; other exceptions from
                ' Close propagate before Dispose runs. A port that is not open is neither closed
                ' nor disposed.
                RalsanexForm.SerialPortMF.Close()
                'ポートへのアクセスが禁止されている
            Catch uae As UnauthorizedAccessException
                MsgBox(uae.Message, vbCritical + vbOKOnly, "エラーSerialPortMFDispose")

            End Try
            'リソース開放
            RalsanexForm.SerialPortMF.Dispose()
        End If

    End Sub

End Class
