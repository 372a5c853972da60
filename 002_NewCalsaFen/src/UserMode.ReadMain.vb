Option Compare Text

Imports System.Management
Imports System.Threading

Partial Public Class UserMode

#Region "変数"
    'グローバル変数
#End Region

#Region "処理"
    ''' <summary>
    ''' ユーザモード処理(参照)用
    ''' </summary>
    ''' <param name="MF">メインフォーム</param>
    ''' <param name="iErrFlg">エラーフラグ</param>
    ''' <returns>正常：0 , 異常：9</returns>
    ''' <remarks></remarks>
    Public Function UserModeRestrieveMain(MF As RalsanexForm, ByRef iErrFlg As Integer) As Integer

        ' Reads every setting block from the tool in a fixed order and fills the form and the
        ' shared globals. It returns 0 when all steps pass, the nonzero CommunicateData result of
        ' the step that stopped it, a nonzero result from a step whose setter failure ends the
        ' read, or -1 when any exception is thrown. iErrFlg is only ever set to 1 here and never
        ' cleared, so the caller must pass it in as 0 to tell partial success apart.
        Dim Tmp As CommonLib
        ' Tmp supplies logging, the authentication value and rounding, and Tmp2 runs each
        ' request-reply exchange. Both are created fresh for this call. What they produce is kept
        ' in CommunicationLib.G_strAuth, UsbBasicInfo.G_structProductInfo and the unqualified G_
        ' fields, which are still there after the call returns.
        Dim Tmp2 As CommunicationLib
        ' iRes holds the result of the latest exchange or setter and is tested right after it.
        ' Zero means go on. A nonzero value is either returned at once or, in the steps that only
        ' raise iErrFlg, overwritten by the next call.
        Dim iRes As Integer = 0

        Dim dHanakomaTime As Double = 0.0
        Dim dRotationTime As Double = 0.0
        Dim dSeconds As Double = 0.0
        Dim strSendData As String = String.Empty
        Dim strAns As String = String.Empty
        Dim strData As String = String.Empty
        Dim strAnsHex As String = String.Empty
        Dim strJoinValueLow As String = String.Empty
        Dim strJoinValueHigh As String = String.Empty
        Dim strJoinValueLowOrg As String = String.Empty
        Dim strJoinValueHighOrg As String = String.Empty
        Dim strSwPosition As String = String.Empty
        Dim strCw As String = String.Empty
        Dim strCcw As String = String.Empty
        Dim strCwOrg As String = String.Empty
        Dim strCcwOrg As String = String.Empty

        'インスタンス生成
        Tmp = New CommonLib
        ' UsbInfo builds the requests for the model/serial, tool and control numbers and decodes
        ' their replies. All other requests come from GetStrRequest functions called without a
        ' qualifier.
        Tmp2 = New CommunicationLib
        Dim UsbInfo As New UsbBasicInfo

        ' strAscii_Left_Lo and strAscii_Right_Hi hold the two decoded halves of the tool and
        ' control numbers before they are joined. strAsciiLists holds the decoded serial number,
        ' so it can be both stored and tested for empty.
        Dim strAscii_Left_Hi As String = String.Empty
        Dim strAscii_Left_Lo As String = String.Empty
        Dim strAscii_Right_Hi As String = String.Empty
        Dim strAsciiLists As String = String.Empty

        ' Every Substring below needs a reply of at least 96 characters. A shorter reply throws,
        ' and the Catch turns that into -1, leaving whatever earlier steps already wrote to the
        ' form and globals.
        Try

            'ディスチャージ処理を行う
            strSendData = GetStrRequestDischargeProhibition()
            ' The authentication value is taken from the reply before iRes is checked. A failed
            ' exchange therefore still replaces G_strAuth from whatever strAns holds, and it
            ' throws into the Catch if strAns is shorter than 32 characters.
            iRes = Tmp2.CommunicateData(MF, strSendData, strAns)
            ' Characters 24 to 31 of each reply are passed as four two-character fields. G_strAuth
            ' is replaced after every exchange, so it always holds the value derived from the most
            ' recent reply.
            CommunicationLib.G_strAuth = Tmp.authentication(strAns.Substring(24, 2), strAns.Substring(26, 2), strAns.Substring(28, 2), strAns.Substring(30, 2))
            '戻り値チェック
            If 0 <> iRes Then
                ' Each step failure logs the method name found through reflection, a fixed label
                ' and the numeric result.
                Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "DISCHARGE_PROHIBITION error", iRes.ToString)
                ' Nothing later in this method runs after this return, so no later block is loaded
                ' into the form or the globals during this call.
                Return iRes
            End If

            'Model No/Serial Noを取得する
            strSendData = UsbInfo.GetStrRequestModelSerialNo()
            ' Model and serial number arrive in one reply: the model number in the first payload
            ' block (characters 32 to 63) and the serial number in the second (64 to 95).
            iRes = Tmp2.CommunicateData(MF, strSendData, strAns)
            CommunicationLib.G_strAuth = Tmp.authentication(strAns.Substring(24, 2), strAns.Substring(26, 2), strAns.Substring(28, 2), strAns.Substring(30, 2))
            '戻り値チェック
            If 0 <> iRes Then
                Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Model No/Serial No error", iRes.ToString)
                Return iRes
            End If

            'Model No/Serial Noの値を格納する
            strJoinValueLow = strAns.Substring(32, 32)
            ' From here to the end of the method, strJoinValueLow always holds reply characters 32
            ' to 63 and strAscii_Left_Hi holds characters 64 to 95, whichever request produced the
            ' reply.
            strAscii_Left_Hi = strAns.Substring(64, 32)
            'ModelNoを文字コードへ変換
            UsbBasicInfo.G_structProductInfo.strModelNo = UsbInfo.GetStrAsciiCode(strJoinValueLow)

            ' The model number is decoded with GetStrAsciiCode, but the serial number goes through
            ' GetStrSerialNo. An empty result from it is what opens the serial box below.
            strAsciiLists = UsbInfo.GetStrSerialNo(strAscii_Left_Hi)
            UsbBasicInfo.G_structProductInfo.strSerialNo = strAsciiLists

            'Serial Numberが空だったらtextboxを活性してボタンを表示
            If String.IsNullOrEmpty(strAsciiLists) Then
                ' The serial box is only unlocked here and locked again in UserModeWriteSerialMain
                ' after a matching read-back. A later failure in this method leaves it unlocked.
                MF.TextBoxID.ReadOnly = False
                ' When the serial number is not empty, this method leaves TextBoxID and
                ' ButtonWritesereal in whatever state an earlier read or write left them.
                MF.ButtonWritesereal.Visible = True
            End If

            'ToolNoを取得する
            strSendData = UsbInfo.GetStrRequestToolNo()
            iRes = Tmp2.CommunicateData(MF, strSendData, strAns)
            CommunicationLib.G_strAuth = Tmp.authentication(strAns.Substring(24, 2), strAns.Substring(26, 2), strAns.Substring(28, 2), strAns.Substring(30, 2))
            '戻り値チェック
            If 0 <> iRes Then
                Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Tool No error", iRes.ToString)
                Return iRes
            End If

            'ToolNoが未設定値だったら空にする
            strJoinValueLow = strAns.Substring(32, 32)
            strAscii_Left_Hi = strAns.Substring(64, 32)
            ' A tool number counts as unset only when both blocks are all F. String.Equals is
            ' ordinal and case-sensitive, so lower-case "f" would not match, and Option Compare
            ' Text does not change that.
            If "FFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFF".Equals(strJoinValueLow) And "FFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFF".Equals(strAscii_Left_Hi) Then
                ' An unset tool number is stored as an empty string. UserModeMaintenanceRead later
                ' copies that string to TextBoxTool, so the form shows a blank box and not the
                ' decoded filler.
                UsbBasicInfo.G_structProductInfo.strToolNo = String.Empty
            Else
                'ToolNo取得
                strAscii_Left_Lo = UsbInfo.GetStrAsciiCode(strAscii_Left_Hi)
                ' The second block is decoded first and joined before the first block. For
                ' example, if the second block decodes to "AB" and the first to "CD", strToolNo
                ' becomes "ABCD". When only one block is all F, both blocks are still decoded and
                ' joined.
                strAscii_Right_Hi = UsbInfo.GetStrAsciiCode(strJoinValueLow)
                UsbBasicInfo.G_structProductInfo.strToolNo = strAscii_Left_Lo & strAscii_Right_Hi
            End If

            'CtrlNoを取得する
            strSendData = UsbInfo.GetStrRequestCtrlNo()
            ' strAns is emptied before this exchange, unlike the model and tool requests. If
            ' CommunicateData leaves it unchanged, the Substring below sees an empty string and
            ' throws, rather than reusing the tool-number reply.
            strAns = String.Empty
            iRes = Tmp2.CommunicateData(MF, strSendData, strAns)
            CommunicationLib.G_strAuth = Tmp.authentication(strAns.Substring(24, 2), strAns.Substring(26, 2), strAns.Substring(28, 2), strAns.Substring(30, 2))
            '戻り値チェック
            If 0 <> iRes Then
                Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Control No error", iRes.ToString)
                Return iRes
            End If

            'CtrlNoが未設定値だったら空にする
            strJoinValueLow = strAns.Substring(32, 32)
            strAscii_Left_Hi = strAns.Substring(64, 32)

            ' Uses the same all-F unset rule and the same block order as the tool number.
            If "FFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFF".Equals(strJoinValueLow) And "FFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFF".Equals(strAscii_Left_Hi) Then
                ' An unset control number is also stored as an empty string, so TextBoxControl
                ' ends up blank after UserModeMaintenanceRead copies it.
                UsbBasicInfo.G_structProductInfo.strCtrlNo = String.Empty
            Else
                'CtrlNo取得
                strAscii_Left_Lo = UsbInfo.GetStrAsciiCode(strAscii_Left_Hi)
                strAscii_Right_Hi = UsbInfo.GetStrAsciiCode(strJoinValueLow)
                ' The control number joins its blocks in the same second-then-first order as the
                ' tool number. A change to that order has to be made in both places to keep them
                ' alike.
                UsbBasicInfo.G_structProductInfo.strCtrlNo = strAscii_Left_Lo & strAscii_Right_Hi
            End If

            '情報が返ってきたタイミングにスリープを入れないと
            '最初の情報取得に失敗する
            System.Threading.Thread.Sleep(RalsanexForm.G_iWaitTime * 3)

            '##########################################################################################
            '■COMMON_SETTINGS_VALID・COMMON_SETTINGS_SELECTの取得処理
            '＊取得・設定のみで書き込みは行わない
            '##########################################################################################
            '共通設定を取得する
            strSendData = GetStrRequestCommonValid()
            ' Common settings are the first block passed to setters that take MF. The first
            ' payload block goes to SetCommonSettingsValid and the second to
            ' SetCommonSettingsSelect.
            iRes = Tmp2.CommunicateData(MF, strSendData, strAns)
            CommunicationLib.G_strAuth = Tmp.authentication(strAns.Substring(24, 2), strAns.Substring(26, 2), strAns.Substring(28, 2), strAns.Substring(30, 2))
            '戻り値チェック
            If 0 <> iRes Then
                Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Common settings valid/invalid error", iRes.ToString)
                Return iRes
            End If

            '共通設定の値を設定する
            strJoinValueLow = strAns.Substring(32, 32)
            strAscii_Left_Hi = strAns.Substring(64, 32)
            '共通設定の有効または無効を設定
            iRes = SetCommonSettingsValid(MF, strJoinValueLow)
            ' For the common and online settings, a setter failure only raises iErrFlg and reading
            ' goes on, but a communication failure still ends the method.
            If 0 <> iRes Then
                'エラーを発見するがシーケンスは中断しないため、設定処理を継続する
                Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetCommonSettingsValid error", iRes.ToString)
                ' Once iRes is reused by the next setter, iErrFlg is the only record of this
                ' failure. A full read can therefore return 0 with iErrFlg at 1.
                iErrFlg = 1
            End If
            '設定に対するメッセージの選択
            iRes = SetCommonSettingsSelect(MF, strAscii_Left_Hi)
            ' SetCommonSettingsSelect runs even when SetCommonSettingsValid failed, because that
            ' failure only set iErrFlg. Its own result replaces iRes.
            If 0 <> iRes Then
                'エラーを発見するがシーケンスは中断しないため、設定処理を継続する
                Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetCommonSettingsSelect error", iRes.ToString)
                iErrFlg = 1
            End If

            '##########################################################################################
            '■ONLINE_SETTINGS_VALID・ONLINE_SETTINGS_SELECTの取得処理
            '＊取得・設定のみで書き込みは行わない
            '##########################################################################################
            'オンライン設定を取得する
            strSendData = GetStrRequestOnlineValid()
            ' Online settings use the same two-block split as the common settings: the first block
            ' goes to SetOnlineSettingsValid and the second to SetOnlineSettingsSelect, and setter
            ' failures only raise iErrFlg.
            strAns = String.Empty
            iRes = Tmp2.CommunicateData(MF, strSendData, strAns)
            CommunicationLib.G_strAuth = Tmp.authentication(strAns.Substring(24, 2), strAns.Substring(26, 2), strAns.Substring(28, 2), strAns.Substring(30, 2))
            If 0 <> iRes Then
                Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "GetStrRequestOnlineValid error", iRes.ToString)
                Return iRes
            End If

            'オンライン設定の値を設定する
            strJoinValueLow = strAns.Substring(32, 32)
            strAscii_Left_Hi = strAns.Substring(64, 32)
            'オンライン設定の有効または無効を設定
            iRes = SetOnlineSettingsValid(MF, strJoinValueLow)
            If 0 <> iRes Then
                'エラーを発見するがシーケンスは中断しないため、設定処理を継続する
                Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetOnlineSettingsValid error", iRes.ToString)
                iErrFlg = 1
            End If
            '設定に対するメッセージの選択
            iRes = SetOnlineSettingsSelect(MF, strAscii_Left_Hi)
            If 0 <> iRes Then
                'エラーを発見するがシーケンスは中断しないため、設定処理を継続する
                Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetOnlineSettingsSelect error", iRes.ToString)
                iErrFlg = 1
            End If

            ' Tool_Basic_Info to Alarm/Maintenance/Info, also read on connecting
            iRes = UserModeMaintenanceRead(MF, iErrFlg)
            ' iErrFlg is passed on by reference, so any flag raised inside stays set for this
            ' caller. An exception thrown there on a short reply is caught by this method's Catch
            ' and becomes -1. A nonzero result is returned unchanged and not logged again here.
            ' This call also copies the model, serial, tool and control numbers read above into
            ' the form, so it has to come after those four exchanges.
            If 0 <> iRes Then
                Return iRes
            End If

            '##########################################################################################
            '■Tool_Peculiar_Info1の取得処理
            '＊取得・設定のみで書き込みは行わない
            '##########################################################################################
            'Tool_Peculiar_Info1を取得する
            strSendData = GetStrRequestToolPeculiarinfo1()
            ' Tool_Peculiar_Info1 is read only after UserModeMaintenanceRead has filled the
            ' counters and the four number boxes. A failure from here on leaves all of those
            ' already set.
            strAns = String.Empty
            '取得したい情報に対する送信コマンドの作成が終わったら下記のメソッドで送信コマンドを送り結果は変数ansで返ってくる
            'この間でエラーコードが返ってきたら終了する。
            iRes = Tmp2.CommunicateData(MF, strSendData, strAns)
            CommunicationLib.G_strAuth = Tmp.authentication(strAns.Substring(24, 2), strAns.Substring(26, 2), strAns.Substring(28, 2), strAns.Substring(30, 2))
            If 0 <> iRes Then
                Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "ToolPeculiarinfo1 error", iRes.ToString)
                Return iRes
            End If

            'Tool_Peculiar_Info1の値を設定する
            strJoinValueLow = strAns.Substring(32, 32)

            ' Tool_Peculiar_Info1 first block in four-character fields: 0 angle base, 4 angle, 8
            ' time base, 12 rotation count, 16 gear ratio.
            G_uiRotationAngleBase = GetUInteger(strJoinValueLow.Substring(0, 4))
            ' Each value is logged right after it is set and before any check, so whatever
            ' GetUInteger returned shows in the log. Of the fields in this block, only the gear
            ' ratio below is tested for a failure value.
            Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "G_uiRotationAngleBase", G_uiRotationAngleBase.ToString)
            G_uiRotationAngle = GetUInteger(strJoinValueLow.Substring(4, 4))
            Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "G_uiRotationAngle", G_uiRotationAngle.ToString)
            G_uiRotationTimeBase = GetUInteger(strJoinValueLow.Substring(8, 4))
            Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "G_uiRotationTimeBase", G_uiRotationTimeBase.ToString)
            G_uiRotationCount = GetUInteger(strJoinValueLow.Substring(12, 4))
            Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "G_iRotationCount", G_uiRotationCount.ToString)
            G_dGearRation = GetDecimal(strJoinValueLow.Substring(16, 4), 2)
            ' GetDecimal signals failure with -1. The ratio is zeroed and only flagged, so reading
            ' continues with a zero gear ratio.
            If -1 = G_dGearRation Then
                Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "GearRation GetDecimal error", strJoinValueLow)
                G_dGearRation = 0
                ' From here on G_dGearRation is 0 and not -1, so later code can tell a decode
                ' failure from a genuine zero ratio only through iErrFlg.
                iErrFlg = 1
            End If
            ' G_dGearRationOld is set from the final value, so both fields are equal after each
            ' read, including the 0 put in on a failure.
            G_dGearRationOld = G_dGearRation
            ' The angle step shown on the form is the tool's rotation angle itself.
            G_uiAngleIncrement = G_uiRotationAngle
            ' Time base to seconds, for example 1234 gives 1.234 before ToHalfAdjust with 2
            ' digits.
            dRotationTime = G_uiRotationTimeBase * 0.001
            dRotationTime = Tmp.ToHalfAdjust(dRotationTime, 2)
            ' G_dTimeIncrement holds rounded seconds, while G_uiRotationTimeBase keeps the raw
            ' value. Code that uses one of them must not treat it as the other's unit.
            G_dTimeIncrement = dRotationTime

            '##########################################################################################
            '■TOOL_SETTINGS_VALIDの取得処理
            '＊取得・設定のみで書き込みは行わない
            '##########################################################################################
            'TOOL_SETTINGS_VALIDを取得する
            strSendData = GetStrRequestToolSettingsValid()
            ' Like the other requests from here on, strAns is emptied before the exchange, so a
            ' reply that is not filled in throws in the Catch instead of reusing old data.
            strAns = String.Empty
            '取得したい情報に対する送信コマンドの作成が終わったら下記のメソッドで送信コマンドを送り結果は変数ansで返ってくる
            'この間でエラーコードが返ってきたら終了する。
            iRes = Tmp2.CommunicateData(MF, strSendData, strAns)
            CommunicationLib.G_strAuth = Tmp.authentication(strAns.Substring(24, 2), strAns.Substring(26, 2), strAns.Substring(28, 2), strAns.Substring(30, 2))
            If 0 <> iRes Then
                Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "GetStrRequestToolSettingsValid error", iRes.ToString)
                Return iRes
            End If

            'TOOL_SETTINGS_VALIDの値を設定する
            strJoinValueLow = strAns.Substring(32, 32)
            strAscii_Left_Hi = strAns.Substring(64, 32)
            ' From tool settings onward, every setter failure ends the read, so the remaining
            ' blocks are not loaded.
            iRes = SetToolSettingsValid(MF, strJoinValueLow)
            If 0 <> iRes Then
                Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetToolSettingsValid error", iRes.ToString)
                ' When this return is taken, the globals set from Tool_Peculiar_Info1 and every
                ' earlier block stay as they were written.
                Return iRes
            End If

            '##########################################################################################
            '■Rotation_Max_Min_1....の取得処理
            '＊取得・設定のみで書き込みは行わない
            '##########################################################################################
            'Rotation_Max_Min_1を取得する
            strSendData = GetStrRequestRotationMaxMin1()
            strAns = String.Empty
            '取得したい情報に対する送信コマンドの作成が終わったら下記のメソッドで送信コマンドを送り結果は変数ansで返ってくる
            'この間でエラーコードが返ってきたら終了する。
            iRes = Tmp2.CommunicateData(MF, strSendData, strAns)
            CommunicationLib.G_strAuth = Tmp.authentication(strAns.Substring(24, 2), strAns.Substring(26, 2), strAns.Substring(28, 2), strAns.Substring(30, 2))
            If 0 <> iRes Then
                Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "RotationMaxMin1 error", iRes.ToString)
                Return iRes
            End If

            'Rotation_Max_Min1...の値を設定する
            strJoinValueLow = strAns.Substring(32, 32)
            strAscii_Left_Hi = strAns.Substring(64, 32)
            ' SetRotationMaxMin1 and SetRotationMaxMin3 receive the form, while SetRotationMaxMin2
            ' receives only the two payload blocks.
            iRes = SetRotationMaxMin1(MF, strJoinValueLow, strAscii_Left_Hi)
            If 0 <> iRes Then
                Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetRotationMaxMin1 error", iRes.ToString)
                Return iRes
            End If

            '##########################################################################################
            '■Rotation_Max_Min_2の取得処理
            '＊取得・設定のみで書き込みは行わない
            '##########################################################################################
            'Rotation_Max_Min_2を取得する
            strSendData = GetStrRequestRotationMaxMin2()
            strAns = String.Empty
            '取得したい情報に対する送信コマンドの作成が終わったら下記のメソッドで送信コマンドを送り結果は変数ansで返ってくる
            'この間でエラーコードが返ってきたら終了する。
            iRes = Tmp2.CommunicateData(MF, strSendData, strAns)
            CommunicationLib.G_strAuth = Tmp.authentication(strAns.Substring(24, 2), strAns.Substring(26, 2), strAns.Substring(28, 2), strAns.Substring(30, 2))
            If 0 <> iRes Then
                Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "RotationMaxMin3 error", iRes.ToString)
                Return iRes
            End If

            'Rotation_Max_Min2の値を設定する
            strJoinValueLow = strAns.Substring(32, 32)
            strAscii_Left_Hi = strAns.Substring(64, 32)
            ' SetMaxSetting runs only after both SetRotationMaxMin1 and SetRotationMaxMin2 have
            ' returned 0.
            iRes = SetRotationMaxMin2(strJoinValueLow, strAscii_Left_Hi)
            If 0 <> iRes Then
                Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetRotationMaxMin3 error", iRes.ToString)
                Return iRes
            End If

            '取得したデータはテキストボックス選択肢に格納する
            iRes = SetMaxSetting(MF)

            ' A failure here also skips Rotation_Max_Min_3 and every block after it.
            If 0 <> iRes Then
                Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetMaxSetting error", iRes.ToString)
                Return iRes
            End If
            '##########################################################################################
            '■Rotation_Max_Min_3の取得処理
            '＊取得・設定のみで書き込みは行わない
            '##########################################################################################
            'Rotation_Max_Min_3を取得する
            strSendData = GetStrRequestRotationMaxMin3()
            strAns = String.Empty
            '取得したい情報に対する送信コマンドの作成が終わったら下記のメソッドで送信コマンドを送り結果は変数ansで返ってくる
            'この間でエラーコードが返ってきたら終了する。
            iRes = Tmp2.CommunicateData(MF, strSendData, strAns)
            CommunicationLib.G_strAuth = Tmp.authentication(strAns.Substring(24, 2), strAns.Substring(26, 2), strAns.Substring(28, 2), strAns.Substring(30, 2))
            If 0 <> iRes Then
                Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "RotationMaxMin1 error", iRes.ToString)
                Return iRes
            End If

            'Rotation_Max_Min3の値を設定する
            strJoinValueLow = strAns.Substring(32, 32)
            strAscii_Left_Hi = strAns.Substring(64, 32)
            ' Rotation_Max_Min_3 is read after SetMaxSetting, so SetMaxSetting cannot use values
            ' from this reply during the same read.
            iRes = SetRotationMaxMin3(MF, strJoinValueLow, strAscii_Left_Hi)
            If 0 <> iRes Then
                Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetRotationMaxMin3 error", iRes.ToString)
                Return iRes
            End If

            '##########################################################################################
            '■CW_CCW_Angle_Max_Min...の取得処理
            '実行モードと制御モードの取得
            '##########################################################################################
            '正転制御モード取得
            If RalsanexForm.ComboBoxControlModeFw.Text.Equals(RalsanexForm.LIST_ITEM_CW_MODE_LOOSE) Then
                'ゆるめへ変更
                RalsanexForm.RadioButtonControlModeStopLooseFw_Checked()
            ElseIf RalsanexForm.ComboBoxControlModeFw.Text.Equals(RalsanexForm.LIST_ITEM_CW_MODE_FREE) Then
                'フリーへ変更
                RalsanexForm.RadioButtonTorqueLevelFreeFw_Checked()
            Else
                'インパクトへ変更
                RalsanexForm.RadioButtonControlModeStopImpactFw_Checked()
            End If

            '逆転制御モード取得
            If RalsanexForm.ComboBoxControlModeRe.Text.Equals(RalsanexForm.LIST_ITEM_CCW_MODE_LOOSE) Then
                'ゆるめへ変更
                RalsanexForm.RadioButtonControlModeStopLooseRe_Checked()
            ElseIf RalsanexForm.ComboBoxControlModeRe.Text.Equals(RalsanexForm.LIST_ITEM_CCW_MODE_FREE) Then
                'フリーへ変更
                RalsanexForm.RadioButtonTorqueLevelFreeRe_Checked()
            Else
                'インパクトへ変更
                RalsanexForm.RadioButtonControlModeStopImpactRe_Checked()
            End If

            '##########################################################################################
            '■CW_Settingの取得処理
            '＊取得・設定のみで書き込みは行わない
            '##########################################################################################
            'CW_Settingを取得する
            strSendData = GetStrRequestCWSetting()
            ' Each control-mode handler above is chosen by comparing the combo box text with
            ' String.Equals, which is ordinal and ignores Option Compare Text. Any text other than
            ' the loose or free item, including empty, selects the impact handler, for the forward
            ' and the reverse direction alike.
            strAns = String.Empty
            '取得したい情報に対する送信コマンドの作成が終わったら下記のメソッドで送信コマンドを送り結果は変数ansで返ってくる
            'この間でエラーコードが返ってきたら終了する。
            iRes = Tmp2.CommunicateData(MF, strSendData, strAns)
            CommunicationLib.G_strAuth = Tmp.authentication(strAns.Substring(24, 2), strAns.Substring(26, 2), strAns.Substring(28, 2), strAns.Substring(30, 2))
            If 0 <> iRes Then
                Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "GetStrRequestCWSetting error", iRes.ToString)
                Return iRes
            End If

            'CW_Settingの値を設定する
            strJoinValueLow = strAns.Substring(32, 32)
            strAscii_Left_Hi = strAns.Substring(64, 32)
            ' CW, CW/CCW and CCW settings must be read after the control-mode handlers above have
            ' run, because those handlers act on the mode taken from the form.
            iRes = SetCWSetting(strJoinValueLow, strAscii_Left_Hi)
            ' The three direction settings are read in the fixed order CW, CW/CCW, CCW. Each
            ' setter gets both payload blocks and no form argument, and any failure ends the read.
            If 0 <> iRes Then
                Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetCWSetting error", iRes.ToString)
                Return iRes
            End If

            '##########################################################################################
            '■CW_Settingの取得処理終了
            '##########################################################################################

            '##########################################################################################
            '■CW_CCW_Settingの取得処理
            '＊取得・設定のみで書き込みは行わない
            '##########################################################################################
            'CW_CCW_Settingを取得する
            strSendData = GetStrRequestCWCCWSetting()
            strAns = String.Empty
            '取得したい情報に対する送信コマンドの作成が終わったら下記のメソッドで送信コマンドを送り結果は変数ansで返ってくる
            'この間でエラーコードが返ってきたら終了する。
            iRes = Tmp2.CommunicateData(MF, strSendData, strAns)
            CommunicationLib.G_strAuth = Tmp.authentication(strAns.Substring(24, 2), strAns.Substring(26, 2), strAns.Substring(28, 2), strAns.Substring(30, 2))
            If 0 <> iRes Then
                Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "GetStrRequestCWCCWSetting error", iRes.ToString)
                Return iRes
            End If

            'CW_CCW_Settingの値を設定する
            strJoinValueLow = strAns.Substring(32, 32)
            strAscii_Left_Hi = strAns.Substring(64, 32)
            iRes = SetCWCCWSetting(strJoinValueLow, strAscii_Left_Hi)
            If 0 <> iRes Then
                Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetCWCCWSetting error", iRes.ToString)
                Return iRes
            End If

            '##########################################################################################
            '■CCW_Settingの取得処理
            '＊取得・設定のみで書き込みは行わない
            '##########################################################################################
            'CCW_Settingを取得する
            strSendData = GetStrRequestCCWSetting()
            strAns = String.Empty
            '取得したい情報に対する送信コマンドの作成が終わったら下記のメソッドで送信コマンドを送り結果は変数ansで返ってくる
            'この間でエラーコードが返ってきたら終了する。
            iRes = Tmp2.CommunicateData(MF, strSendData, strAns)
            CommunicationLib.G_strAuth = Tmp.authentication(strAns.Substring(24, 2), strAns.Substring(26, 2), strAns.Substring(28, 2), strAns.Substring(30, 2))
            If 0 <> iRes Then
                Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "GetStrRequestCCWSetting error", iRes.ToString)
                Return iRes
            End If

            'CCW_Settingの値を設定する
            strJoinValueLow = strAns.Substring(32, 32)
            strAscii_Left_Hi = strAns.Substring(64, 32)
            iRes = SetCCWSetting(strJoinValueLow, strAscii_Left_Hi)
            If 0 <> iRes Then
                Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetCCWSetting error", iRes.ToString)
                Return iRes
            End If

            '##########################################################################################
            '■Common_Init_Settingの取得処理
            '＊取得・設定のみで書き込みは行わない
            '##########################################################################################
            'Common_Init_Settingを取得する
            strSendData = GetStrRequestCommonInitSetting()
            '取得したい情報に対する送信コマンドの作成が終わったら下記のメソッドで送信コマンドを送り結果は変数ansで返ってくる
            'この間でエラーコードが返ってきたら終了する。
            iRes = Tmp2.CommunicateData(MF, strSendData, strAns)
            ' The Init blocks reuse strAns without clearing it first. Each one still depends on
            ' CommunicateData filling it with at least 96 characters.
            CommunicationLib.G_strAuth = Tmp.authentication(strAns.Substring(24, 2), strAns.Substring(26, 2), strAns.Substring(28, 2), strAns.Substring(30, 2))
            If 0 <> iRes Then
                Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Common settings valid/invalid error", iRes.ToString)
                Return iRes
            End If

            '共通設定の値を設定する
            strJoinValueLow = strAns.Substring(32, 32)
            ' SetCommonInitSettings receives the form and both blocks, while the three direction
            ' init setters below receive only the blocks.
            strAscii_Left_Hi = strAns.Substring(64, 32)
            '共通設定の初期値を設定
            iRes = SetCommonInitSettings(MF, strJoinValueLow, strAscii_Left_Hi)
            If 0 <> iRes Then
                Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetCommonSettingsValid error", iRes.ToString)
                Return iRes
            End If

            '##########################################################################################
            '■CW_Init_Settingsの取得処理
            '＊取得・設定のみで書き込みは行わない
            '##########################################################################################
            'CW_Init_Settingsを取得する
            strSendData = GetStrRequestCWInitSetting()
            '取得したい情報に対する送信コマンドの作成が終わったら下記のメソッドで送信コマンドを送り結果は変数ansで返ってくる
            'この間でエラーコードが返ってきたら終了する。
            iRes = Tmp2.CommunicateData(MF, strSendData, strAns)
            CommunicationLib.G_strAuth = Tmp.authentication(strAns.Substring(24, 2), strAns.Substring(26, 2), strAns.Substring(28, 2), strAns.Substring(30, 2))
            If 0 <> iRes Then
                Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Common settings valid/invalid error", iRes.ToString)
                Return iRes
            End If

            'CW_Init_Settingsの値を設定する
            strJoinValueLow = strAns.Substring(32, 32)
            strAscii_Left_Hi = strAns.Substring(64, 32)
            'CW設定の初期値を設定
            iRes = SetInitCWSetting(strJoinValueLow, strAscii_Left_Hi)
            If 0 <> iRes Then
                Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetCommonSettingsValid error", iRes.ToString)
                Return iRes
            End If

            '##########################################################################################
            '■CW_Init_CCW_Settingの取得処理
            '＊取得・設定のみで書き込みは行わない
            '##########################################################################################
            'CW_Init_CCW_Settingを取得する
            strSendData = GetStrRequestCWCCWInitSetting()
            '取得したい情報に対する送信コマンドの作成が終わったら下記のメソッドで送信コマンドを送り結果は変数ansで返ってくる
            'この間でエラーコードが返ってきたら終了する。
            iRes = Tmp2.CommunicateData(MF, strSendData, strAns)
            CommunicationLib.G_strAuth = Tmp.authentication(strAns.Substring(24, 2), strAns.Substring(26, 2), strAns.Substring(28, 2), strAns.Substring(30, 2))
            If 0 <> iRes Then
                Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Common settings valid/invalid error", iRes.ToString)
                Return iRes
            End If

            'CW_Init_CCW_Settingの値を設定する
            strJoinValueLow = strAns.Substring(32, 32)
            strAscii_Left_Hi = strAns.Substring(64, 32)
            'CW_CCW設定の初期値を設定
            iRes = SetCWCCWInitSetting(strJoinValueLow, strAscii_Left_Hi)
            If 0 <> iRes Then
                Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetCommonSettingsValid error", iRes.ToString)
                Return iRes
            End If

            '##########################################################################################
            '■CCW_Init_Settingの取得処理
            '＊取得・設定のみで書き込みは行わない
            '##########################################################################################
            'CCW_Init_Settingを取得する
            strSendData = GetStrRequestCCWInitSetting()
            '取得したい情報に対する送信コマンドの作成が終わったら下記のメソッドで送信コマンドを送り結果は変数ansで返ってくる
            'この間でエラーコードが返ってきたら終了する。
            iRes = Tmp2.CommunicateData(MF, strSendData, strAns)
            CommunicationLib.G_strAuth = Tmp.authentication(strAns.Substring(24, 2), strAns.Substring(26, 2), strAns.Substring(28, 2), strAns.Substring(30, 2))
            If 0 <> iRes Then
                Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Common settings valid/invalid error", iRes.ToString)
                Return iRes
            End If

            'CCW_Init_Settingの値を設定する
            strJoinValueLow = strAns.Substring(32, 32)
            strAscii_Left_Hi = strAns.Substring(64, 32)
            'CCW設定の初期値を設定
            iRes = SetCCWInitSetting(strJoinValueLow, strAscii_Left_Hi)
            If 0 <> iRes Then
                Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetCommonSettingsValid error", iRes.ToString)
                ' Getting past this check means every step returned 0, so the final Return gives
                ' 0. A call that flagged errors is told apart only through iErrFlg.
                Return iRes
            End If

        Catch ex As Exception
            ' The exception message is logged with an empty third field, whereas the step failures
            ' log iRes. The entry therefore does not name the step that threw.
            Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            Return -1
        End Try

        '// Return
        Return iRes
    End Function

    ''' <summary>
    ''' Reads the tool basic information and the maintenance information into the UserMode
    ''' counters that the start check (Shown) and the maintenance dialog use: UserModeRestrieveMain
    ''' and, on connecting, UsbBasicInfoMain call it. Returns 0, or the code of the first failed
    ''' exchange or of SetImpactMaintenanceInfo; a reply too short for the offsets throws to the
    ''' caller's Try. The other setter failures only set iErrFlg to 1.
    ''' </summary>
    Public Function UserModeMaintenanceRead(ByVal MF As RalsanexForm, ByRef iErrFlg As Integer) As Integer
        ' The caller's CommonLib and CommunicationLib are not passed in. Results travel back only
        ' through the shared globals, iErrFlg and the return value.
        Dim Tmp As New CommonLib
        Dim Tmp2 As New CommunicationLib
        Dim iRes As Integer = 0
        Dim strSendData As String = String.Empty
        Dim strAns As String = String.Empty
        Dim strJoinValueLow As String = String.Empty
        Dim strAscii_Left_Hi As String = String.Empty

        '##########################################################################################
        '■Tool_Basic_Infoの取得処理
        '＊取得・設定のみで書き込みは行わない
        '##########################################################################################
        'Tool_Basic_Infoを取得する
        strSendData = GetStrRequestToolBasicInfo()
        ' This reply has the same layout as in the main read: the authentication value comes from
        ' characters 24 to 31 and the payload blocks start at 32 and 64. The number text boxes
        ' filled after this block take UsbBasicInfo.G_structProductInfo as it stands when this
        ' method is called.
        strAns = String.Empty
        '取得したい情報に対する送信コマンドの作成が終わったら下記のメソッドで送信コマンドを送り結果は変数ansで返ってくる
        'この間でエラーコードが返ってきたら終了する。
        iRes = Tmp2.CommunicateData(MF, strSendData, strAns)
        CommunicationLib.G_strAuth = Tmp.authentication(strAns.Substring(24, 2), strAns.Substring(26, 2), strAns.Substring(28, 2), strAns.Substring(30, 2))
        If 0 <> iRes Then
            Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "ToolBasicInfo error", iRes.ToString)
            Return iRes
        End If

        'Tool_Basic_Infoの値を設定する
        strJoinValueLow = strAns.Substring(32, 32)
        ' Tool_Basic_Info first block, in four-character fields: 0 sampling interval, 4 to 15
        ' the three current thresholds, 16 the current conversion constant.
        G_uiSamplingInterval = GetUInteger(strJoinValueLow.Substring(0, 4))
        Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "G_uiSamplingInterval", G_uiSamplingInterval.ToString)
        G_uiElecThresholdLevel1to2 = GetUInteger(strJoinValueLow.Substring(4, 4))
        Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "G_uiElecThresholdLevel1to2", G_uiElecThresholdLevel1to2.ToString)
        G_uiElecThresholdLevel2to3 = GetUInteger(strJoinValueLow.Substring(8, 4))
        Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "G_uiElecThresholdLevel2to3", G_uiElecThresholdLevel2to3.ToString)
        G_uiElecThresholdLevel3to4 = GetUInteger(strJoinValueLow.Substring(12, 4))
        Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "G_uiElecThresholdLevel3to4", G_uiElecThresholdLevel3to4.ToString)
        G_uiElecConversion = GetUInteger(strJoinValueLow.Substring(16, 4))
        Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "G_uiElecConversion", G_uiElecConversion.ToString)
        ' Each of the five values is compared with UInt64.MaxValue, which is treated as
        ' GetUInteger's failure result. Or evaluates every comparison, and any match sets iErrFlg.
        If UInt64.MaxValue = G_uiSamplingInterval _
            Or UInt64.MaxValue = G_uiElecThresholdLevel1to2 _
            Or UInt64.MaxValue = G_uiElecThresholdLevel2to3 _
            Or UInt64.MaxValue = G_uiElecThresholdLevel3to4 _
            Or UInt64.MaxValue = G_uiElecConversion Then
            Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "ToolBasicInfo Decode error", String.Empty)
            ' Unlike the gear ratio in the main read, values that fail here are left as returned
            ' rather than zeroed, and the read goes on.
            iErrFlg = 1
        End If
        ' The second block uses its own field width, so its offsets (0 and 8) do not line up with
        ' the four-character fields of the first block.
        strAscii_Left_Hi = strAns.Substring(64, 32)
        ' The second block uses eight-character fields: 0 counter setting maximum, 8 time
        ' setting maximum as a sample count.
        G_uiCounterSettingMax = GetUInteger(strAscii_Left_Hi.Substring(0, 8))
        Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "G_uiCounterSettingMax", G_uiCounterSettingMax.ToString)
        G_dTimeSettingMax = GetUInteger(strAscii_Left_Hi.Substring(8, 8))
        Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "G_uiTimeSettingMax", G_dTimeSettingMax.ToString)
        If UInt64.MaxValue = G_uiCounterSettingMax _
            Or G_dTimeSettingMax = -1 Then
            Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetMotorDrive error", iRes.ToString)
            iErrFlg = 1
        End If
        ' Converts the sample count to seconds using the sampling interval in
        ' milliseconds. For example, 1500 samples at 10 ms gives 1500 × 10 × 0.001 = 15 s.
        ' It must run after G_uiSamplingInterval is set above.
        G_dTimeSettingMax = G_dTimeSettingMax * G_uiSamplingInterval * 0.001

        'MODEL_NOの設定
        RalsanexForm.TextBoxModel.Text = UsbBasicInfo.G_structProductInfo.strModelNo
        'SERIAL_NOの設定
        RalsanexForm.TextBoxID.Text = UsbBasicInfo.G_structProductInfo.strSerialNo
        'TOOL_NOの設定
        RalsanexForm.TextBoxTool.Text = UsbBasicInfo.G_structProductInfo.strToolNo
        'CTRL_NOの設定
        RalsanexForm.TextBoxControl.Text = UsbBasicInfo.G_structProductInfo.strCtrlNo

        '##########################################################################################
        '■Motor_Drive_Infoの取得処理
        '＊取得・設定のみで書き込みは行わない
        '##########################################################################################
        'Motor_Drive_Infoを取得する
        strSendData = GetStrRequestMotorDriveInfo()
        ' Motor_Drive_Info is the first of four counter blocks, and each clears strAns before its
        ' exchange. An exchange failure in any of them still ends this method, even though their
        ' setter failures only flag.
        strAns = String.Empty
        '取得したい情報に対する送信コマンドの作成が終わったら下記のメソッドで送信コマンドを送り結果は変数ansで返ってくる
        'この間でエラーコードが返ってきたら終了する。
        iRes = Tmp2.CommunicateData(MF, strSendData, strAns)
        CommunicationLib.G_strAuth = Tmp.authentication(strAns.Substring(24, 2), strAns.Substring(26, 2), strAns.Substring(28, 2), strAns.Substring(30, 2))
        If 0 <> iRes Then
            Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "GetStrRequestMotorDriveInfo error", iRes.ToString)
            Return iRes
        End If

        'Motor_Drive_Infoの値を設定する
        strJoinValueLow = strAns.Substring(32, 32)
        strAscii_Left_Hi = strAns.Substring(64, 32)
        ' Motor drive, time stamp, total distance and trip distance setter failures only flag
        ' iErrFlg, so the rest of the read still runs.
        iRes = SetMotorDrive(strJoinValueLow, strAscii_Left_Hi)
        ' SetMotorDrive receives both payload blocks.
        If 0 <> iRes Then
            Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetMotorDrive error", iRes.ToString)
            iErrFlg = 1
        End If

        '##########################################################################################
        '■Time_Stamp_Infoの取得処理
        '＊取得・設定のみで書き込みは行わない
        '##########################################################################################
        'Time_Stamp_Infoを取得する
        strSendData = GetStrRequestTimeStampInfo()
        strAns = String.Empty
        '取得したい情報に対する送信コマンドの作成が終わったら下記のメソッドで送信コマンドを送り結果は変数ansで返ってくる
        'この間でエラーコードが返ってきたら終了する。
        iRes = Tmp2.CommunicateData(MF, strSendData, strAns)
        CommunicationLib.G_strAuth = Tmp.authentication(strAns.Substring(24, 2), strAns.Substring(26, 2), strAns.Substring(28, 2), strAns.Substring(30, 2))
        If 0 <> iRes Then
            Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "GetStrRequestTimeStampInfo error", iRes.ToString)
            Return iRes
        End If

        'Time_Stamp_Infoの値を設定する
        strJoinValueLow = strAns.Substring(32, 32)
        strAscii_Left_Hi = strAns.Substring(64, 32)
        ' SetTimeStampInfo receives only the first payload block.
        iRes = SetTimeStampInfo(strJoinValueLow)
        If 0 <> iRes Then
            Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetTimeStampInfo error", iRes.ToString)
            iErrFlg = 1
        End If

        '##########################################################################################
        '■Total_Dist_Infoの取得処理
        '＊取得・設定のみで書き込みは行わない
        '##########################################################################################
        'Total_Dist_Infoを取得する
        strSendData = GetStrRequestTotalDistInfo()
        strAns = String.Empty
        '取得したい情報に対する送信コマンドの作成が終わったら下記のメソッドで送信コマンドを送り結果は変数ansで返ってくる
        'この間でエラーコードが返ってきたら終了する。
        iRes = Tmp2.CommunicateData(MF, strSendData, strAns)
        CommunicationLib.G_strAuth = Tmp.authentication(strAns.Substring(24, 2), strAns.Substring(26, 2), strAns.Substring(28, 2), strAns.Substring(30, 2))
        If 0 <> iRes Then
            Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "GetStrRequestTotalDistInfo error", iRes.ToString)
            Return iRes
        End If

        'Total_Dist_Infoの値を設定する
        strJoinValueLow = strAns.Substring(32, 32)
        strAscii_Left_Hi = strAns.Substring(64, 32)
        ' The total and trip distance setters both receive the two payload blocks. A failure is
        ' logged under the setter's name and only raises iErrFlg.
        iRes = SetStrRequestTotalDistInfo(strJoinValueLow, strAscii_Left_Hi)
        If 0 <> iRes Then
            Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetStrRequestTotalDistInfo error", iRes.ToString)
            iErrFlg = 1
        End If

        '##########################################################################################
        '■Trip_Dist_Infoの取得処理
        '＊取得・設定のみで書き込みは行わない
        '##########################################################################################
        'Trip_Dist_Infoを取得する
        strSendData = GetStrRequestTripDistInfo()
        strAns = String.Empty
        '取得したい情報に対する送信コマンドの作成が終わったら下記のメソッドで送信コマンドを送り結果は変数ansで返ってくる
        'この間でエラーコードが返ってきたら終了する。
        iRes = Tmp2.CommunicateData(MF, strSendData, strAns)
        CommunicationLib.G_strAuth = Tmp.authentication(strAns.Substring(24, 2), strAns.Substring(26, 2), strAns.Substring(28, 2), strAns.Substring(30, 2))
        If 0 <> iRes Then
            Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "GetStrRequestTripDistInfo error", iRes.ToString)
            Return iRes
        End If

        'Trip_Dist_Infoの値を設定する
        strJoinValueLow = strAns.Substring(32, 32)
        strAscii_Left_Hi = strAns.Substring(64, 32)
        iRes = SetStrRequestTripDistInfo(strJoinValueLow, strAscii_Left_Hi)
        If 0 <> iRes Then
            Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetStrRequestTripDistInfo error", iRes.ToString)
            iErrFlg = 1
        End If

        '##########################################################################################
        '■Alarm/Maintenance/Infoの取得処理
        '＊取得・設定のみで書き込みは行わない
        '##########################################################################################
        'Alarm/Maintenance/Infoを取得する
        strSendData = GetStrRequestAlarmMaintenanceInfo()
        strAns = String.Empty
        '取得したい情報に対する送信コマンドの作成が終わったら下記のメソッドで送信コマンドを送り結果は変数ansで返ってくる
        'この間でエラーコードが返ってきたら終了する。
        iRes = Tmp2.CommunicateData(MF, strSendData, strAns)
        CommunicationLib.G_strAuth = Tmp.authentication(strAns.Substring(24, 2), strAns.Substring(26, 2), strAns.Substring(28, 2), strAns.Substring(30, 2))
        If 0 <> iRes Then
            Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "GetStrRequestAlarmMaintenanceInfo error", iRes.ToString)
            Return iRes
        End If

        'Alarm/Maintenance/Infoの値を設定する
        strJoinValueLow = strAns.Substring(32, 32)
        strAscii_Left_Hi = strAns.Substring(64, 32)
        ' Unlike the counter blocks above, a setter failure here ends the read.
        iRes = SetImpactMaintenanceInfo(strJoinValueLow, strAscii_Left_Hi)
        If 0 <> iRes Then
            Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetImpactMaintenanceInfo error", iRes.ToString)
            ' This is the last step, so a failure here returns with the basic info, the number
            ' boxes, the motor drive, time stamp and distance values already stored.
            Return iRes
        End If

        ' This line is reached only when SetImpactMaintenanceInfo returned 0, so it returns 0 even
        ' when iErrFlg was set earlier in the method.
        Return iRes
    End Function


    ''' <summary>
    ''' ユーザモード処理(書き込み)用
    ''' </summary>
    ''' <param name="MF">メインフォーム</param>
    ''' <returns>正常：0 , 異常：9</returns>
    ''' <remarks></remarks>
    Public Function UserModeWriteSerialMain(MF As RalsanexForm) As Integer

        ' Writes the serial number typed into TextBoxID, then reads it back. There is no Try here,
        ' so a short successful reply or another exception reaches the caller instead of becoming -1.
        Dim Tmp As CommonLib
        ' The three exchanges run in a fixed order: discharge prohibition, ID write, then
        ' read-back of model and serial. Each result is checked right after its exchange, and a
        ' failure stops the sequence.
        Dim Tmp2 As CommunicationLib
        Dim iRes As Integer = 0
        Dim strReadIDSerial As String = String.Empty
        Dim strSendData As String = String.Empty
        Dim strAns As String = String.Empty
        Dim strAsciiLists As String = String.Empty
        Dim strJoinValueHigh As String = String.Empty

        'インスタンス生成
        Tmp2 = New CommunicationLib
        Dim UsbInfo As New UsbBasicInfo
        Tmp = New CommonLib

        'ディスチャージ処理を行う
        strSendData = GetStrRequestDischargeProhibition()
        ' Discharge prohibition is sent first, as in the read path, before any write command is
        ' sent.
        iRes = Tmp2.CommunicateData(MF, strSendData, strAns)
        ' G_strAuth is updated when the exchange succeeded or when the reply has the 32 characters
        ' that Substring(30, 2) needs. For example, iRes 5 with a 40-character reply still updates
        ' it, while iRes 5 with a 10-character reply leaves it unchanged.
        If 0 = iRes OrElse Len(strAns) >= 32 Then
            CommunicationLib.G_strAuth = Tmp.authentication(strAns.Substring(24, 2), strAns.Substring(26, 2), strAns.Substring(28, 2), strAns.Substring(30, 2))
        End If
        '戻り値チェック
        If 0 <> iRes Then
            ' A discharge failure returns its code without a log line, and no write command is
            ' sent.
            Return iRes
        End If

        'Serial No書き込み用にIDを送信
        strSendData = GetStrRequestIDWrite(MF)
        '戻り値に空白が含まれていたらエラーを返す
        If String.IsNullOrEmpty(strSendData) Then
            ' GetStrRequestIDWrite builds the command using MF. An empty or Nothing result counts
            ' as failure and is logged and returned as -1 before anything is sent to the tool.
            Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "GetStrRequestIDWrite error", String.Empty)
            Return -1
        End If
        ' strAns is not cleared between exchanges in this method, so it holds the discharge reply
        ' until CommunicateData fills it again.
        iRes = Tmp2.CommunicateData(MF, strSendData, strAns)
        If 0 = iRes OrElse Len(strAns) >= 32 Then
            CommunicationLib.G_strAuth = Tmp.authentication(strAns.Substring(24, 2), strAns.Substring(26, 2), strAns.Substring(28, 2), strAns.Substring(30, 2))
        End If
        '戻り値チェック
        If 0 <> iRes Then
            ' Only the label is logged here and not the result code, but the code itself is still
            ' returned to the caller.
            Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Write ID error", String.Empty)
            Return iRes
        End If

        'serial noを取得する
        strSendData = UsbInfo.GetStrRequestModelSerialNo()
        ' Reads the serial number back from the second payload block, the same place the read path
        ' takes it from.
        iRes = Tmp2.CommunicateData(MF, strSendData, strAns)
        ' The read-back uses the same request as the main read, so the serial number is decoded
        ' from characters 64 to 95 of this reply.
        If 0 = iRes OrElse Len(strAns) >= 32 Then
            CommunicationLib.G_strAuth = Tmp.authentication(strAns.Substring(24, 2), strAns.Substring(26, 2), strAns.Substring(28, 2), strAns.Substring(30, 2))
        End If
        If 0 <> iRes Then
            Tmp.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Model No/Serial No error", iRes.ToString)
            Return iRes
        End If

        ' 取得したserial_noをAscii変換する
        strAsciiLists = UsbInfo.GetStrSerialNo(strAns.Substring(64, 32))
        'BOX上のserial_noと端末上のSerial_noが一致したらボタン消す
        If (MF.TextBoxID.Text.CompareTo(strAsciiLists)) = 0 Then

            ' CompareTo is culture-sensitive and case-sensitive and ignores Option Compare Text,
            ' so "ab12" in the box against a stored "AB12" counts as a mismatch. Only an exact
            ' match hides the button and locks the box. A mismatch leaves both as they are, and
            ' the method still returns 0.
            MF.ButtonWritesereal.Visible = False
            MF.TextBoxID.ReadOnly = True

        End If

        '戻り値を返す
        Return iRes

    End Function

    ''' <summary>
    ''' ユーザーモードtool書き込み
    ''' </summary>
    ''' <param name="MF"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function UserModeWriteToolMain(MF As RalsanexForm) As Integer

        ' Writes the tool number and then the control number from the form. Like the serial write,
        ' it has no Try, so exceptions reach the caller.
        Dim Tmp As CommonLib
        ' The exchanges run in the order discharge prohibition, tool number write, control number
        ' write. Each command is built from MF, and each exchange uses the same authentication
        ' guard as the serial write.
        Dim Tmp2 As CommunicationLib
        Dim iRes As Integer = 0
        Dim strReadIDSerial As String = String.Empty
        Dim strSendData As String = String.Empty
        Dim strAns As String = String.Empty
        Dim strAsciiLists As String = String.Empty
        Dim strJoinValueHigh As String = String.Empty

        'インスタンス生成
        Tmp2 = New CommunicationLib
        Dim UsbInfo As New UsbBasicInfo
        Tmp = New CommonLib

        'ディスチャージ処理を行う
        strSendData = GetStrRequestDischargeProhibition()
        iRes = Tmp2.CommunicateData(MF, strSendData, strAns)
        If 0 = iRes OrElse Len(strAns) >= 32 Then
            CommunicationLib.G_strAuth = Tmp.authentication(strAns.Substring(24, 2), strAns.Substring(26, 2), strAns.Substring(28, 2), strAns.Substring(30, 2))
        End If
        '戻り値チェック
        If 0 <> iRes Then
            ' As in the serial write, a discharge failure returns its code without logging and
            ' before any write command is sent.
            Return iRes
        End If

        'Tool_No書き込み用に送信コマンドを作成
        '書き込み処理
        strSendData = GetStrRequestToolNoWrite(MF)
        '戻り値に空白が含まれていたらエラーを返す
        If String.IsNullOrEmpty(strSendData) Then
            ' Unlike the serial write, an empty command here returns -1 without a log line.
            ' Nothing has been written to the tool yet at this point.
            Return -1
        End If
        iRes = Tmp2.CommunicateData(MF, strSendData, strAns)
        If 0 = iRes OrElse Len(strAns) >= 32 Then
            CommunicationLib.G_strAuth = Tmp.authentication(strAns.Substring(24, 2), strAns.Substring(26, 2), strAns.Substring(28, 2), strAns.Substring(30, 2))
        End If
        '戻り値チェック
        If 0 <> iRes Then
            Return iRes
        End If

        'Ctrl_No書き込み用に送信コマンドを作成
        '書き込み処理
        strSendData = GetStrRequestCtrlNoWrite(MF)
        '戻り値に空白が含まれていたらエラーを返す
        If String.IsNullOrEmpty(strSendData) Then
            ' By this point the tool number write has already succeeded. A -1 here therefore means
            ' the tool number was written but the control number was not sent.
            Return -1
        End If
        iRes = Tmp2.CommunicateData(MF, strSendData, strAns)
        If 0 = iRes OrElse Len(strAns) >= 32 Then
            CommunicationLib.G_strAuth = Tmp.authentication(strAns.Substring(24, 2), strAns.Substring(26, 2), strAns.Substring(28, 2), strAns.Substring(30, 2))
        End If
        '戻り値チェック
        If 0 <> iRes Then
            ' A failed control number exchange returns its code after the tool number has already
            ' been written, so the caller gets a nonzero result for a partly applied write.
            Return iRes
        End If

        ' Returns 0 only when both writes succeed. Unlike the serial write, nothing is read back
        ' to check the stored values.
        Return iRes

    End Function

#End Region

End Class
