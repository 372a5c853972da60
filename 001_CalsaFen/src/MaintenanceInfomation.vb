' Shows the tool's maintenance counters and lets the user choose a mode plus alarm and stop
' thresholds for each of three counter kinds (trigger, clutch, work OK), then writes them to the
' tool. Load runs SetLanguage first, which rewrites the three combo item strings, then fills the
' combos from those strings and maps the stored mode codes and counts from UserMode's shared
' fields into the controls. The write group starts disabled and only the trip clear button enables
' it; that button also stores the clear date into UserMode. The Leave handlers keep each alarm
' count at or below its stop count and within UserMode.G_uiCounterSettingMax. The write button
' passes the work to UserMode, and on one result code reloads the product info through
' UsbBasicInfo before writing once more.
Option Compare Text

''' <summary>
''' Form class whose three public string fields stand for the OFF, alarm and alarm-and-stop choices.
''' The same fields fill the combos, are compared against when stored codes are mapped and when
''' counter boxes are enabled, and are reassigned by each SetLanguage_ method. The listed texts and
''' the compared texts therefore agree only if SetLanguage runs before SetComboBox, which is the
''' order Load uses.
''' </summary>
Public Class MaintenanceInfomation

    ''' <summary>
    ''' 無効表示
    ''' </summary>
    Public LIST_ITEM_OFF As String = "OFF"

    ''' <summary>
    ''' 警告表示
    ''' </summary>
    Public LIST_ITEM_ALARM As String = "Alarm"

    ''' <summary>
    ''' 警告＆駆動禁止表示
    ''' </summary>
    Public LIST_ITEM_ALARM_STOP As String = "Alarm&Stop"

    ''' <summary>
    ''' 初期処理
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub MaintenanceInfomation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Must come before SetComboBox further down. It overwrites LIST_ITEM_OFF, LIST_ITEM_ALARM
        ' and LIST_ITEM_ALARM_STOP with the chosen language's texts, and both the combo item lists
        ' and the mode mapping below read those fields. For a language index outside 0 to 10 no
        ' SetLanguage_ method runs, so the captions keep their designer texts and the three fields
        ' keep the English values they are declared with.
        SetLanguage()
        Dim blnMaintenanceStsOffClear As Boolean
        ' Builder for the last clear date text. It is filled only when a non-zero year is stored.
        Dim SB As New Text.StringBuilder
        blnMaintenanceStsOffClear = False

        Dim iLoadFlg As Boolean = False

        ' 総トリガー回数
        TextBoxMITotalTrigger.Text = UserMode.G_uiTotalMotorDriveCount.ToString

        ' 積算トリガー回数
        TextBoxMITripTrigger.Text = UserMode.G_uiTripMotorDriveCount.ToString

        ' 総クラッチ回数
        TextBoxMITotalClutchOK.Text = UserMode.G_uiTotalClutchCount.ToString

        ' 積算クラッチ回数
        TextBoxMITripClutchOK.Text = UserMode.G_uiTripClutchCount.ToString

        ' 総OK回数
        TextBoxMITotalProcess.Text = UserMode.G_uiTotalWorkOKCount.ToString

        ' 積算OK回数
        TextBoxMITripProcess.Text = UserMode.G_uiTripWorkOKCount.ToString

        'コンボボックス設定
        SetComboBox()

        '-------------------------------------------------------------
        ' トリガ回数リセット日設定
        '-------------------------------------------------------------
        If UserMode.G_uiLastMaintenanceYear = 0 Then
            ' A stored year of 0 leaves the date box blank instead of building a text out of zero
            ' parts, so month and day are not read in that case.
            TextBoxMILastDate.Text = String.Empty
        Else

            ' Year, month and day are appended as plain numbers with slash separators and no zero
            ' padding, so month 3 and day 7 appear as 3 and 7, not 03 and 07.
            ' ButtonMITripClear_Click builds the same format, so the box looks the same whichever
            ' path filled it.
            SB.Append(UserMode.G_uiLastMaintenanceYear)
            SB.Append("/")
            SB.Append(UserMode.G_uiLastMaintenanceMonth)
            SB.Append("/")
            SB.Append(UserMode.G_uiLastMaintenanceDay)
            TextBoxMILastDate.Text = SB.ToString
        End If

        '-------------------------------------------------------------
        ' モード
        '-------------------------------------------------------------
        If "AA".Equals(UserMode.G_strMotorDriveMaintenanceCountSetting) Then
            ' Stored mode code "AA" selects the alarm item. String.Equals is an ordinal,
            ' case-sensitive comparison that Option Compare Text does not affect, so only the
            ' exact two characters match.
            ComboBoxMITriggerMode.Text = LIST_ITEM_ALARM
        ElseIf "55".Equals(UserMode.G_strMotorDriveMaintenanceCountSetting) Then
            ' Stored code "55" selects the alarm-and-stop item.
            ComboBoxMITriggerMode.Text = LIST_ITEM_ALARM_STOP
        Else
            ' Every other value ends here and selects OFF. That includes Nothing:
            ' "AA".Equals(Nothing) returns False instead of throwing, so an unset setting falls
            ' through both tests.
            ComboBoxMITriggerMode.Text = LIST_ITEM_OFF
        End If

        ' Same three-way mapping as for the trigger mode, applied to the clutch setting and the
        ' clutch combo.
        If "AA".Equals(UserMode.G_strClutchMaintenanceCountSetting) Then
            ComboBoxMIClutchMode.Text = LIST_ITEM_ALARM
        ElseIf "55".Equals(UserMode.G_strClutchMaintenanceCountSetting) Then
            ComboBoxMIClutchMode.Text = LIST_ITEM_ALARM_STOP
        Else
            ComboBoxMIClutchMode.Text = LIST_ITEM_OFF
        End If

        ' Same mapping again for the work OK setting. The three combos are set independently, so
        ' each kind can have its own mode.
        If "AA".Equals(UserMode.G_strWorkOKMaintenanceCountSetting) Then
            ComboBoxMIProcessMode.Text = LIST_ITEM_ALARM
        ElseIf "55".Equals(UserMode.G_strWorkOKMaintenanceCountSetting) Then
            ComboBoxMIProcessMode.Text = LIST_ITEM_ALARM_STOP
        Else
            ComboBoxMIProcessMode.Text = LIST_ITEM_OFF
        End If

        ' 文字制限数
        TextBoxMITriggerAlarmCounter.MaxLength = UserMode.G_uiCounterSettingMax.ToString.Length
        ' Each counter box, here and on the lines around, gets the digit count of the maximum as
        ' its length limit. With a maximum of 65000, for example, the limit is 5 characters, so
        ' 99999 can still be typed; the Leave handlers then clamp it back to 65000. The limit only
        ' bounds the number of digits, not the value.
        TextBoxMITriggerStopCounter.MaxLength = UserMode.G_uiCounterSettingMax.ToString.Length
        TextBoxMIClutchAlarmCounter.MaxLength = UserMode.G_uiCounterSettingMax.ToString.Length
        TextBoxMIClutchStopCounter.MaxLength = UserMode.G_uiCounterSettingMax.ToString.Length
        TextBoxMIProcessAlarmCounter.MaxLength = UserMode.G_uiCounterSettingMax.ToString.Length
        TextBoxMIProcessStopCounter.MaxLength = UserMode.G_uiCounterSettingMax.ToString.Length

        ' The boxes are filled with the stored thresholds. Setting Text in code raises no
        ' KeyPress, so these values are not filtered. They are only clamped and paired when a box
        ' later loses focus.
        TextBoxMITriggerAlarmCounter.Text = UserMode.G_uiMotorDriveMaintenanceAlarmCount.ToString()
        TextBoxMITriggerStopCounter.Text = UserMode.G_uiMotorDriveMaintenanceStopCount.ToString()
        TextBoxMIClutchAlarmCounter.Text = UserMode.G_uiClutchMaintenanceAlarmCount.ToString()
        TextBoxMIClutchStopCounter.Text = UserMode.G_uiClutchMaintenanceStopCount.ToString()
        TextBoxMIProcessAlarmCounter.Text = UserMode.G_uiWorkOKMaintenanceAlarmCount.ToString()
        TextBoxMIProcessStopCounter.Text = UserMode.G_uiWorkOKMaintenanceStopCount.ToString()

        '-------------------------------------------------------------
        ' トリガー-アラームカウンタ
        '-------------------------------------------------------------
        If UserMode.G_uiMotorDriveMaintenanceStopCount = "4294967295" Then
            ' When the stored stop count equals 4294967295, the largest UInt32 value, the stop box
            ' shows the alarm count instead. Alarm and stop then start out equal, which already
            ' meets the rule that the Leave handlers keep: alarm at most stop.
            TextBoxMITriggerStopCounter.Text = UserMode.G_uiMotorDriveMaintenanceAlarmCount.ToString()
        Else
            ' Otherwise the stop box keeps the stored stop count.
            TextBoxMITriggerStopCounter.Text = UserMode.G_uiMotorDriveMaintenanceStopCount.ToString()
        End If

        '-------------------------------------------------------------
        ' クラッチ-アラームカウンタ
        '-------------------------------------------------------------
        If UserMode.G_uiClutchMaintenanceStopCount = "4294967295" Then
            ' Same 4294967295 test for the clutch pair: the clutch stop box then takes the clutch
            ' alarm count.
            TextBoxMIClutchStopCounter.Text = UserMode.G_uiClutchMaintenanceAlarmCount.ToString()
        Else
            TextBoxMIClutchStopCounter.Text = UserMode.G_uiClutchMaintenanceStopCount.ToString()
        End If

        '-------------------------------------------------------------
        ' 仕事OK-アラームカウンタ
        '-------------------------------------------------------------
        If UserMode.G_uiWorkOKMaintenanceStopCount = "4294967295" Then
            ' Same test for the work OK pair. After these three blocks every stop box holds either
            ' its stored stop count or the matching alarm count.
            TextBoxMIProcessStopCounter.Text = UserMode.G_uiWorkOKMaintenanceAlarmCount.ToString()
        Else
            TextBoxMIProcessStopCounter.Text = UserMode.G_uiWorkOKMaintenanceStopCount.ToString()
        End If

        'メンテ設定書込みボタン使用不可
        GroupBoxMIMaintenance.Enabled = False

        'フォーカスを『積算情報クリア』ボタンに移動
        ButtonMITripClear.Select()

    End Sub

    ''' <summary>
    ''' WndProc初期処理
    ''' </summary>
    ''' <param name="m">メッセージ</param>
    ''' <remarks></remarks>
    Protected Overrides Sub WndProc(ByRef m As Message)

        ' A new CommonLib is created for each message. It supplies the port release call and the
        ' log writer used below.
        Dim cCommonLib As New CommonLib

        ' Any exception here is caught below, whether it comes from marshalling LParam, from
        ' opening the port or from base message processing. The form then logs it and closes.
        Try
            ' Only WM_DEVICECHANGE gets special handling. Every other message goes straight to the
            ' base WndProc after the Select.
            Select Case m.Msg
                Case WM_DEVICECHANGE
                    ' USB抜き差し処理

                    Dim deviceInterface As New RalsanexForm.DEV_BROADCAST_VOLUME

                    ' LParam is copied into the DEV_BROADCAST_VOLUME layout only to read its
                    ' device type field. The volume-specific fields are not used here.
                    deviceInterface = CType( _
                    System.Runtime.InteropServices.Marshal.PtrToStructure( _
                    m.LParam, GetType(RalsanexForm.DEV_BROADCAST_VOLUME)),  _
                    RalsanexForm.DEV_BROADCAST_VOLUME)

                    '----------------------------------------------------------------------
                    ' システム通知以外は無視
                    '----------------------------------------------------------------------
                    If Not (deviceInterface.dbcv_devicetype = DBT_DEVICETYPE.DBT_DEVICETYPE_VOLUME) Then

                        ' Reached only for device types other than volume, so plugging in or
                        ' removing a USB drive does nothing here. With an empty port name there is
                        ' no port to check, and the message is just passed on.
                        If Not String.IsNullOrEmpty(RalsanexForm.G_strPortNum) Then

                            ' ポート開く
                            RalsanexForm.SerialPortMF.Open()

                            ' Opening the port works as a check that the COM device is still
                            ' there. If SerialPort.Open throws, as it does when the port is
                            ' missing, the Catch closes the form. If Open returns but the port is
                            ' not open, this branch closes it. If the port is open, it is handed
                            ' to SerialPortMFDispose.
                            If Not RalsanexForm.SerialPortMF.IsOpen() Then

                                ' PCがスリープから復帰する際（本当は復帰しているが）判定すると
                                ' 一度だけCOMポートが無くなる現象が発生するので画面を閉じる
                                Me.Close()
                            Else

                                ' Dispose
                                cCommonLib.SerialPortMFDispose()

                            End If

                        End If
                    End If

            End Select
            ' Called after the Select for every message, WM_DEVICECHANGE included, so default
            ' window processing still happens. It also runs after Me.Close above.
            MyBase.WndProc(m)
        Catch ex As Exception

            ' The log gets this method's name and the exception text. Because the base call is
            ' inside the Try, an exception in default message processing also ends the form here.
            cCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            Me.Close()
        End Try

    End Sub

    ''' <summary>
    ''' メンテ値積算クリア処理
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub ButtonMITripClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMITripClear.Click

        ' The trip counters are zeroed on screen only. This method never writes to UserMode's trip
        ' count fields, so reopening the form shows the stored trip counts again.
        TextBoxMITripTrigger.Text = "0"
        TextBoxMITripClutchOK.Text = "0"
        TextBoxMITripProcess.Text = "0"

        ' DateTime.Now is read once, so year, month and day all come from the same instant even if
        ' the click happens as the day changes.
        Dim CurrentDateTime As DateTime = DateTime.Now

        ' The clear date goes into the ...Clear fields. These are separate from the
        ' G_uiLastMaintenance fields that Load displays, so this click does not change what Load
        ' shows next time.
        UserMode.G_uiLastMaintenanceYearClear = CUInt(CurrentDateTime.Year)
        UserMode.G_uiLastMaintenanceMonthClear = CUInt(CurrentDateTime.Month)
        UserMode.G_uiLastMaintenanceDayClear = CUInt(CurrentDateTime.Day)

        ' 最終メンテナンスクリア日時表示
        Dim SB As New Text.StringBuilder
        ' Same unpadded year/month/day text that Load builds from the stored date.
        SB.Append(CurrentDateTime.Year.ToString)
        SB.Append("/")
        SB.Append(CurrentDateTime.Month.ToString)
        SB.Append("/")
        SB.Append(CurrentDateTime.Day.ToString)
        ' Once the date is shown, the lines that follow enable the write group, which Load left
        ' disabled, so writing is only possible after a trip clear. They then apply the same
        ' enable rules as the three SelectedValueChanged handlers: OFF disables both boxes, alarm
        ' enables only the alarm box, anything else enables both.
        TextBoxMILastDate.Text = SB.ToString

        'メンテ設定書込みボタン使用可
        GroupBoxMIMaintenance.Enabled = True

        '-------------------------------------------------------------
        ' トリガー
        '-------------------------------------------------------------
        If ComboBoxMITriggerMode.Text.Equals(LIST_ITEM_OFF) Then
            ' アラームカウンタを無効にする
            TextBoxMITriggerAlarmCounter.Enabled = False
            ' 駆動禁止カウンタを無効にする
            TextBoxMITriggerStopCounter.Enabled = False
        ElseIf ComboBoxMITriggerMode.Text.Equals(LIST_ITEM_ALARM) Then
            ' アラームカウンタを有効にする
            TextBoxMITriggerAlarmCounter.Enabled = True
            ' 駆動禁止カウンタを無効にする
            TextBoxMITriggerStopCounter.Enabled = False
        Else
            ' アラームカウンタを有効にする
            TextBoxMITriggerAlarmCounter.Enabled = True
            '駆動禁止カウンタを有効にする
            TextBoxMITriggerStopCounter.Enabled = True
        End If

        '-------------------------------------------------------------
        ' クラッチ
        '-------------------------------------------------------------
        If ComboBoxMIClutchMode.Text.Equals(LIST_ITEM_OFF) Then
            ' アラームカウンタを無効にする
            TextBoxMIClutchAlarmCounter.Enabled = False
            ' 駆動禁止カウンタを無効にする
            TextBoxMIClutchStopCounter.Enabled = False
        ElseIf ComboBoxMIClutchMode.Text.Equals(LIST_ITEM_ALARM) Then
            ' アラームカウンタを有効にする
            TextBoxMIClutchAlarmCounter.Enabled = True
            ' 駆動禁止カウンタを無効にする
            TextBoxMIClutchStopCounter.Enabled = False
        Else
            ' アラームカウンタを有効にする
            TextBoxMIClutchAlarmCounter.Enabled = True
            '駆動禁止カウンタを有効にする
            TextBoxMIClutchStopCounter.Enabled = True
        End If

        '-------------------------------------------------------------
        ' 仕事OK
        '-------------------------------------------------------------
        If ComboBoxMIProcessMode.Text.Equals(LIST_ITEM_OFF) Then
            ' アラームカウンタを無効にする
            TextBoxMIProcessAlarmCounter.Enabled = False
            ' 駆動禁止カウンタを無効にする
            TextBoxMIProcessStopCounter.Enabled = False
        ElseIf ComboBoxMIProcessMode.Text.Equals(LIST_ITEM_ALARM) Then
            ' アラームカウンタを有効にする
            TextBoxMIProcessAlarmCounter.Enabled = True
            ' 駆動禁止カウンタを無効にする
            TextBoxMIProcessStopCounter.Enabled = False
        Else
            ' アラームカウンタを有効にする
            TextBoxMIProcessAlarmCounter.Enabled = True
            ' 駆動禁止カウンタを有効にする
            TextBoxMIProcessStopCounter.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' メンテ情報設定保存処理
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub ButtonMIWrite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMIWrite.Click

        ' Result code shared by every step of the write. 0 means success throughout; -1, 1, 3, 4,
        ' 5 and other values choose different messages and logs below. The type is Integer despite
        ' the ui prefix, so -1 can be stored.
        Dim uiReturn As Integer = 0
        ' Counts retries of the write. The retry branch allows it to reach 1.
        Dim uiRetryCnt As Integer = 0
        ' The maintenance write and the release command both go through this UserMode instance.
        Dim cUserMode As New UserMode
        ' UsbBasicInfo instance. It is used only on the path that reloads the product info before
        ' writing again.
        Dim cUsbInfo As New UsbBasicInfo
        Dim cCommonLib As New CommonLib
        ' Empty list passed with every status text sent to RalsanexForm.OutputErrMsg.
        Dim slCommand As New List(Of String)

        ' ログ出力
        cCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Start", String.Empty)

        ' 通信中…
        If Language.G_iLanguage = 0 Then
            ' 日本語の場合
            RalsanexForm.OutputErrMsg("Communication…", slCommand)
        ElseIf Language.G_iLanguage = 1 Then
            ' 英語の場合
            RalsanexForm.OutputErrMsg("Communication…", slCommand)
        ElseIf Language.G_iLanguage = 2 Then
            ' フランス語の場合
            RalsanexForm.OutputErrMsg("Communication…", slCommand)
        ElseIf Language.G_iLanguage = 3 Then
            ' ドイツ語の場合
            RalsanexForm.OutputErrMsg("Kommunikation…", slCommand)
        ElseIf Language.G_iLanguage = 4 Then
            ' イタリア語の場合
            RalsanexForm.OutputErrMsg("Comunicazione…", slCommand)
        ElseIf Language.G_iLanguage = 5 Then
            ' オランダ語の場合
            RalsanexForm.OutputErrMsg("Communicatie***", slCommand)
        ElseIf Language.G_iLanguage = 6 Then
            ' スペイン語の場合
            RalsanexForm.OutputErrMsg("Comunicación…", slCommand)
        ElseIf Language.G_iLanguage = 7 Then
            ' チェコ語の場合
            RalsanexForm.OutputErrMsg("Komunikace…", slCommand)
        ElseIf Language.G_iLanguage = 8 Then
            ' スロバキア語の場合
            RalsanexForm.OutputErrMsg("Komunikácia…", slCommand)
        ElseIf Language.G_iLanguage = 9 Then
            ' ハンガリー語の場合
            RalsanexForm.OutputErrMsg("Kommunikációs ...", slCommand)
        ElseIf Language.G_iLanguage = 10 Then
            ' ポーランド語の場合
            RalsanexForm.OutputErrMsg("Komunikacja…", slCommand)
        End If

        '操作禁止
        Me.Enabled = False
        ' The form is disabled and shows the wait cursor for the whole exchange. Me.Enabled is set
        ' back to True after the Try on every path, and the cursor is reset at the very end.
        Me.Cursor = Cursors.WaitCursor

        ' Every path through this Try reaches an ExecDischargeRelease call: on success or a
        ' reported failure after the result checks, on an exception inside the Catch.
        Try

            'メンテ回数と時間の書込み
            uiReturn = cUserMode.UserModeWriteMaintenanceMain(RalsanexForm)
            ' A result of 1 leads to one call of UsbBasicInfoMain, which reloads the product info
            ' shown on the main form. If that call fails, uiReturn holds its result; otherwise the
            ' write is issued once more and uiReturn holds that result, which every check below reads.
            If uiReturn = 1 Then
                ' Counts this retry. With the counter now at 1, the limit check below lets it
                ' through.
                uiRetryCnt += 1
                If uiRetryCnt < 2 Then
                    'USB基本情報初期処理起動
                    uiReturn = cUsbInfo.UsbBasicInfoMain(RalsanexForm)
                    ' A non-zero result from UsbBasicInfoMain is only logged. A zero result
                    ' refreshes the four product fields on the main form and repeats the write.
                    If Not uiReturn = 0 Then
                        'USB基本情報初期処理異常終了
                        cCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "UsbBasicInfoMain error", uiReturn.ToString())
                    Else
                        '情報表示
                        RalsanexForm.TextBoxModel.Text = UsbBasicInfo.G_structProductInfo.strModelNo
                        ' The four main-form boxes are refreshed from
                        ' UsbBasicInfo.G_structProductInfo only after the reload returned 0, right
                        ' before the write is repeated.
                        RalsanexForm.TextBoxID.Text = UsbBasicInfo.G_structProductInfo.strSerialNo
                        RalsanexForm.TextBoxTool.Text = UsbBasicInfo.G_structProductInfo.strToolNo
                        RalsanexForm.TextBoxControl.Text = UsbBasicInfo.G_structProductInfo.strCtrlNo
                        'メンテ回数と時間の再書込み
                        uiReturn = cUserMode.UserModeWriteMaintenanceMain(RalsanexForm)
                    End If
                Else
                    'UserModeMaintenanceWrite失敗
                    cCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "UserModeWriteMaintenanceMain error", uiReturn.ToString())
                End If

            ElseIf uiReturn = -1 Then
                'USB通信異常の場合
                cCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "UserModeWriteMaintenanceMain error", uiReturn.ToString())
            End If

            ' Traced result mapping: -1 shows the communication message; 3 or 4 the version
            ' mismatch message; 5 the category message; any other non-zero value, for example 1
            ' left over after the repeated write or 2, the invalid command message. Each failure
            ' is then logged with its code. A result of 0 skips the whole block.
            If Not uiReturn = 0 Then
                If uiReturn = -1 Then
                    MessageBox.Show(My.Resources.Resources.MSG_ERR_COMMUNICATE, My.Resources.Resources.MSG_TITLE, MessageBoxButtons.OK)
                ElseIf uiReturn = 3 Then
                    ' Codes 3 and 4 lead to the same message, so a caller cannot tell them apart
                    ' on screen; only the log keeps the number.
                    MessageBox.Show(My.Resources.Resources.MSG_ERR_VERSION_MISMATCH, My.Resources.Resources.MSG_TITLE, MessageBoxButtons.OK)
                ElseIf uiReturn = 4 Then
                    MessageBox.Show(My.Resources.Resources.MSG_ERR_VERSION_MISMATCH, My.Resources.Resources.MSG_TITLE, MessageBoxButtons.OK)
                ElseIf uiReturn = 5 Then
                    ' Code 5 is the only result that shows the category message.
                    MessageBox.Show(My.Resources.Resources.MSG_ERR_CATEGOLY_INCONNECT, My.Resources.Resources.MSG_TITLE, MessageBoxButtons.OK)
                Else
                    ' Catch-all for non-zero codes not listed above, 1 and 2 included.
                    MessageBox.Show(My.Resources.Resources.MSG_ERR_INVALID_COMMAND, My.Resources.Resources.MSG_TITLE, MessageBoxButtons.OK)
                End If
                'UserModeMaintenanceWrite失敗
                cCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "UserModeWriteMaintenanceMain error", uiReturn.ToString())
            End If

            'データ解放命令
            cUserMode.ExecDischargeRelease(RalsanexForm)

        Catch ex As Exception
            ' An exception is logged and shown as a communication error. Setting -1 keeps the
            ' completion message from showing. ExecDischargeRelease is issued here as well.
            cCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            uiReturn = -1
            MessageBox.Show(My.Resources.Resources.MSG_ERR_COMMUNICATE, My.Resources.Resources.MSG_TITLE, MessageBoxButtons.OK)
            'データ解放命令
            cUserMode.ExecDischargeRelease(RalsanexForm)
        End Try

        '書き込み完了
        If uiReturn = 0 Then
            ' The completion message appears only when the final uiReturn is 0. On the retry path
            ' that is the repeated write's result, or the UsbBasicInfoMain result if it failed.
            MessageBox.Show(My.Resources.Resources.MSG_INFO_WRITE_COMPLETE, My.Resources.Resources.MSG_TITLE, MessageBoxButtons.OK)
        End If

        '操作許可
        Me.Enabled = True

        ' 正常時
        If Not uiReturn = 0 Then
            ' 異常時は成功表示しない
        ElseIf Language.G_iLanguage = 0 Then
            ' 日本語の場合
            RalsanexForm.OutputErrMsg("Success!", slCommand)
        ElseIf Language.G_iLanguage = 1 Then
            ' 英語の場合
            RalsanexForm.OutputErrMsg("Success!", slCommand)
        ElseIf Language.G_iLanguage = 2 Then
            ' フランス語の場合
            RalsanexForm.OutputErrMsg("Succès!", slCommand)
        ElseIf Language.G_iLanguage = 3 Then
            ' ドイツ語の場合
            RalsanexForm.OutputErrMsg("Erfolgreich", slCommand)
        ElseIf Language.G_iLanguage = 4 Then
            ' イタリア語の場合
            RalsanexForm.OutputErrMsg("Successo!", slCommand)
        ElseIf Language.G_iLanguage = 5 Then
            ' オランダ語の場合
            RalsanexForm.OutputErrMsg("Succes!", slCommand)
        ElseIf Language.G_iLanguage = 6 Then
            ' スペイン語の場合
            RalsanexForm.OutputErrMsg("Éxito!", slCommand)
        ElseIf Language.G_iLanguage = 7 Then
            ' チェコ語の場合
            RalsanexForm.OutputErrMsg("Úspěch!", slCommand)
        ElseIf Language.G_iLanguage = 8 Then
            ' スロバキア語の場合
            RalsanexForm.OutputErrMsg("Úspech!", slCommand)
        ElseIf Language.G_iLanguage = 9 Then
            ' ハンガリー語の場合
            RalsanexForm.OutputErrMsg("Siker!", slCommand)
        ElseIf Language.G_iLanguage = 10 Then
            ' ポーランド語の場合
            RalsanexForm.OutputErrMsg("Sukces!", slCommand)
        End If

        ' The wait cursor set before the Try is reset last, after every message box has closed and
        ' after the status text. Me.Enabled was already restored a few steps earlier.
        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' メンテナンス警告/駆動禁止設定　トリガー-アラームカウンタKeyPress処理
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">KeyPressEventArgsイベントデータ</param>
    ''' <remarks></remarks>
    Private Sub TextBoxMITotalOK_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        ' Asc gives the character code. Keys.D0 to Keys.D9 are 48 to 57, the same as the codes of
        ' '0' to '9', and Keys.Back is 8, the Backspace character, so the key enum works as a
        ' character range here. For '7' (55) the key passes; for 'a' (97) or '-' (45) Handled is
        ' set and the character is dropped.
        Dim code As Integer

        ' Character Convert
        code = Asc(e.KeyChar)

        ' 数字(0～9)と制御コード(BackSpace)以外なら
        ' イベントをキャンセルする
        If (Not (code >= Keys.D0 And code <= Keys.D9) _
            AndAlso code <> Keys.Back) Then e.Handled = True

    End Sub

    ''' <summary>
    ''' メンテナンス警告/駆動禁止設定　クラッチ-アラームカウンタKeyPress処理
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">KeyPressEventArgsイベントデータ</param>
    ''' <remarks></remarks>
    Private Sub TextBoxMITripOK_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        ' Same digit-and-Backspace filter. Control characters other than Backspace, such as the
        ' Ctrl+C character (code 3), fall outside the range and are dropped too.
        Dim code As Integer

        ' Character Convert
        code = Asc(e.KeyChar)

        ' 数字(0～9)と制御コード(BackSpace)以外なら
        ' イベントをキャンセルする
        If (Not (code >= Keys.D0 And code <= Keys.D9) _
            AndAlso code <> Keys.Back) Then e.Handled = True

    End Sub

    ''' <summary>
    ''' トリガー-アラームカウンタKeyPress処理
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">KeyPressEventArgsイベントデータ</param>
    ''' <remarks></remarks>
    Private Sub TextBoxMICounter_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxMITriggerAlarmCounter.KeyPress

        ' Filter for the trigger alarm box. Only 0 to 9 and Backspace reach the text. Delete and
        ' the arrow keys produce no KeyPress character, so editing with them still works.
        Dim code As Integer

        ' Character Convert
        code = Asc(e.KeyChar)

        ' 数字(0～9)と制御コード(BackSpace)以外なら
        ' イベントをキャンセルする
        If (Not (code >= Keys.D0 And code <= Keys.D9) _
            AndAlso code <> Keys.Back) Then e.Handled = True

    End Sub

    ''' <summary>
    ''' メンテナンス - アラーム回数
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub TextBoxMICounter_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxMITriggerAlarmCounter.Leave

        ' Select Case compares strings under Option Compare Text. Under those rules an empty Text
        ' and vbNullString (Nothing) are equal, so a box cleared by the user takes the first
        ' branch.
        Select Case Me.TextBoxMITriggerAlarmCounter.Text

            Case vbNullString
                ' An emptied alarm box becomes 0. The stop box is left alone, because a UInt64
                ' stop count is never below 0.
                TextBoxMITriggerAlarmCounter.Text = "0"

            Case Else

                ' Both boxes are parsed, the stop box as well, because the rule below compares the
                ' two values.
                Dim uiTextBoxCount As UInt64 = Convert.ToUInt64(TextBoxMITriggerAlarmCounter.Text)
                Dim uiTextBoxSec As UInt64 = Convert.ToUInt64(TextBoxMITriggerStopCounter.Text)

                ' Clamp: a value above the maximum is replaced by the maximum, both in the box and
                ' in the local used for the comparison. With a maximum of 65000 and 70000 typed,
                ' the box shows 65000.
                If UserMode.G_uiCounterSettingMax < uiTextBoxCount Then
                    TextBoxMITriggerAlarmCounter.Text = UserMode.G_uiCounterSettingMax.ToString()
                    ' The local is reloaded from the maximum's text so the comparison below uses
                    ' the clamped number, not the typed one.
                    uiTextBoxCount = CULng(UserMode.G_uiCounterSettingMax.ToString)
                End If

                '---------------------------------------------------------------
                ' アラーム回数と駆動禁止回数チェック
                ' アラーム回数が駆動禁止回数より大きい場合、駆動禁止回数をアラーム回数にあわせる
                '---------------------------------------------------------------
                If uiTextBoxSec < uiTextBoxCount Then
                    ' An alarm above the stop count raises the stop count to match: alarm 500 with
                    ' stop 300 leaves both boxes at 500. An alarm at or below the stop count
                    ' changes nothing. The stop box takes a value that was already clamped to the
                    ' maximum.
                    TextBoxMITriggerStopCounter.Text = CStr(uiTextBoxCount)
                End If

        End Select

    End Sub

    ''' <summary>
    ''' メンテナンス - トリガー駆動禁止回数KeyPress処理
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">KeyPressEventArgsイベントデータ</param>
    ''' <remarks></remarks>
    Private Sub TextBoxMIStopCounter_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxMITriggerStopCounter.KeyPress

        ' Same digit-and-Backspace filter, on the trigger stop box.
        Dim code As Integer

        ' Character Convert
        code = Asc(e.KeyChar)

        ' 数字(0～9)と制御コード(BackSpace)以外なら
        ' イベントをキャンセルする
        If (Not (code >= Keys.D0 And code <= Keys.D9) _
            AndAlso code <> Keys.Back) Then e.Handled = True

    End Sub

    ''' <summary>
    ''' メンテナンス - トリガー駆動禁止回数
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub TextBoxMIStopCounter_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxMITriggerStopCounter.Leave

        ' Same empty-text match as in the alarm handler, this time for the trigger stop box.
        Select Case Me.TextBoxMITriggerStopCounter.Text

            Case vbNullString
                ' An emptied stop box sets both boxes to 0. A stop count of 0 only leaves room for
                ' an alarm count of 0.
                TextBoxMITriggerStopCounter.Text = "0"
                TextBoxMITriggerAlarmCounter.Text = "0"

            Case Else

                ' Both boxes are parsed so the pair can be compared once the stop value is
                ' clamped.
                Dim uiTextBoxCount As UInt64 = Convert.ToUInt64(TextBoxMITriggerAlarmCounter.Text)
                Dim uiTextBoxSec As UInt64 = Convert.ToUInt64(TextBoxMITriggerStopCounter.Text)

                ' The stop count is clamped to the maximum the same way the alarm handler clamps
                ' its value; the local follows the clamped text.
                If UserMode.G_uiCounterSettingMax < uiTextBoxSec Then
                    TextBoxMITriggerStopCounter.Text = UserMode.G_uiCounterSettingMax.ToString()
                    uiTextBoxSec = CULng(UserMode.G_uiCounterSettingMax.ToString)
                End If

                '---------------------------------------------------------------
                ' アラーム回数と駆動禁止回数チェック
                ' アラーム回数が駆動禁止回数より大きい場合、駆動禁止回数をアラーム回数にあわせる
                '---------------------------------------------------------------
                If uiTextBoxSec < uiTextBoxCount Then
                    ' A stop count below the alarm count lowers the alarm to match, the reverse of
                    ' the alarm handler: stop 200 with alarm 500 leaves both boxes at 200.
                    ' Whichever box is left last decides, and after either handler the pair has
                    ' alarm at most stop.
                    TextBoxMITriggerAlarmCounter.Text = CStr(uiTextBoxSec)
                End If

        End Select

    End Sub

    ''' <summary>
    ''' クラッチ-アラームカウンタKeyPress処理
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">KeyPressEventArgsイベントデータ</param>
    ''' <remarks></remarks>
    Private Sub TextBoxMIClutchAlarmCounter_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxMIClutchAlarmCounter.KeyPress

        ' Digit-and-Backspace filter for the clutch alarm box.
        Dim code As Integer

        ' Character Convert
        code = Asc(e.KeyChar)

        ' 数字(0～9)と制御コード(BackSpace)以外なら
        ' イベントをキャンセルする
        If (Not (code >= Keys.D0 And code <= Keys.D9) _
            AndAlso code <> Keys.Back) Then e.Handled = True

    End Sub

    ''' <summary>
    ''' メンテナンス - クラッチ- アラーム回数
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub TextBoxMIClutchAlarmCounter_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxMIClutchAlarmCounter.Leave

        ' Clutch copy of the trigger alarm handler: same empty case, clamp and raise-stop rule,
        ' applied to the clutch pair.
        Select Case Me.TextBoxMIClutchAlarmCounter.Text

            Case vbNullString
                ' An emptied clutch alarm box becomes 0; the clutch stop box stays as it is.
                TextBoxMIClutchAlarmCounter.Text = "0"

            Case Else

                ' The clutch alarm and stop texts are both parsed for the comparison below.
                Dim uiTextBoxCount As UInt64 = Convert.ToUInt64(TextBoxMIClutchAlarmCounter.Text)
                Dim uiTextBoxSec As UInt64 = Convert.ToUInt64(TextBoxMIClutchStopCounter.Text)

                ' With a maximum of 9999, for example, 12000 typed here becomes 9999 in the box
                ' and in the local.
                If UserMode.G_uiCounterSettingMax < uiTextBoxCount Then
                    TextBoxMIClutchAlarmCounter.Text = UserMode.G_uiCounterSettingMax.ToString()
                    uiTextBoxCount = CULng(UserMode.G_uiCounterSettingMax.ToString)
                End If

                '---------------------------------------------------------------
                ' アラーム回数と駆動禁止回数チェック
                ' アラーム回数が駆動禁止回数より大きい場合、駆動禁止回数をアラーム回数にあわせる
                '---------------------------------------------------------------
                If uiTextBoxSec < uiTextBoxCount Then
                    ' Clutch stop is raised to the clutch alarm: alarm 800 with stop 100 becomes
                    ' 800 and 800.
                    TextBoxMIClutchStopCounter.Text = CStr(uiTextBoxCount)
                End If

        End Select

    End Sub

    ''' <summary>
    ''' クラッチ - アラーム回数KeyPress処理
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">KeyPressEventArgsイベントデータ</param>
    ''' <remarks></remarks>
    Private Sub TextBoxMIClutchStopCounter_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxMIClutchStopCounter.KeyPress

        ' Digit-and-Backspace filter for the clutch stop box.
        Dim code As Integer

        ' Character Convert
        code = Asc(e.KeyChar)

        ' 数字(0～9)と制御コード(BackSpace)以外なら
        ' イベントをキャンセルする
        If (Not (code >= Keys.D0 And code <= Keys.D9) _
            AndAlso code <> Keys.Back) Then e.Handled = True

    End Sub

    ''' <summary>
    ''' メンテナンス - クラッチ - 駆動禁止回数
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub TextBoxMIClutchStopCounter_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxMIClutchStopCounter.Leave

        ' Clutch copy of the trigger stop handler.
        Select Case Me.TextBoxMIClutchStopCounter.Text

            Case vbNullString
                ' Clearing the clutch stop box zeroes both clutch boxes.
                TextBoxMIClutchStopCounter.Text = "0"
                TextBoxMIClutchAlarmCounter.Text = "0"

            Case Else

                Dim uiTextBoxCount As UInt64 = Convert.ToUInt64(TextBoxMIClutchAlarmCounter.Text)
                Dim uiTextBoxSec As UInt64 = Convert.ToUInt64(TextBoxMIClutchStopCounter.Text)

                ' The clutch stop count is clamped to the maximum before the pair is compared.
                If UserMode.G_uiCounterSettingMax < uiTextBoxSec Then
                    TextBoxMIClutchStopCounter.Text = UserMode.G_uiCounterSettingMax.ToString()
                    uiTextBoxSec = CULng(UserMode.G_uiCounterSettingMax.ToString)
                End If

                '---------------------------------------------------------------
                ' アラーム回数と駆動禁止回数チェック
                ' アラーム回数が駆動禁止回数より大きい場合、駆動禁止回数をアラーム回数にあわせる
                '---------------------------------------------------------------
                If uiTextBoxSec < uiTextBoxCount Then
                    ' Clutch alarm is lowered to the clutch stop: stop 50 with alarm 80 becomes 50
                    ' and 50.
                    TextBoxMIClutchAlarmCounter.Text = CStr(uiTextBoxSec)
                End If

        End Select

    End Sub

    ''' <summary>
    ''' 仕事OK - アラームカウンタKeyPress処理
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">KeyPressEventArgsイベントデータ</param>
    ''' <remarks></remarks>
    Private Sub TextBoxMIProcessAlarmCounter_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxMIProcessAlarmCounter.KeyPress

        ' Digit-and-Backspace filter for the work OK alarm box.
        Dim code As Integer

        ' Character Convert
        code = Asc(e.KeyChar)

        ' 数字(0～9)と制御コード(BackSpace)以外なら
        ' イベントをキャンセルする
        If (Not (code >= Keys.D0 And code <= Keys.D9) _
            AndAlso code <> Keys.Back) Then e.Handled = True

    End Sub

    ''' <summary>
    ''' メンテナンス - 仕事OK - 警告回数
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub TextBoxMIProcessAlarmCounter_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxMIProcessAlarmCounter.Leave

        ' Work OK copy of the alarm handler, the same as for trigger and clutch.
        Select Case Me.TextBoxMIProcessAlarmCounter.Text

            Case vbNullString
                ' An emptied work OK alarm box becomes 0, and its stop box is left unchanged.
                TextBoxMIProcessAlarmCounter.Text = "0"

            Case Else

                ' Both work OK texts are parsed.
                Dim uiTextBoxCount As UInt64 = Convert.ToUInt64(TextBoxMIProcessAlarmCounter.Text)
                Dim uiTextBoxSec As UInt64 = Convert.ToUInt64(TextBoxMIProcessStopCounter.Text)

                ' Work OK alarm values above the maximum are clamped here.
                If UserMode.G_uiCounterSettingMax < uiTextBoxCount Then
                    TextBoxMIProcessAlarmCounter.Text = UserMode.G_uiCounterSettingMax.ToString()
                    uiTextBoxCount = CULng(UserMode.G_uiCounterSettingMax.ToString)
                End If

                '---------------------------------------------------------------
                ' アラーム回数と駆動禁止回数チェック
                ' アラーム回数が駆動禁止回数より大きい場合、駆動禁止回数をアラーム回数にあわせる
                '---------------------------------------------------------------
                If uiTextBoxSec < uiTextBoxCount Then
                    ' Work OK stop is raised to the work OK alarm when it is lower, for example
                    ' stop 10 and alarm 40 become 40 and 40.
                    TextBoxMIProcessStopCounter.Text = CStr(uiTextBoxCount)
                End If

        End Select

    End Sub

    ''' <summary>
    ''' メンテナンス - 仕事OK - 駆動禁止回数
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub TextBoxMIProcessStopCounter_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxMIProcessStopCounter.KeyPress

        ' Digit-and-Backspace filter for the work OK stop box.
        Dim code As Integer

        ' Character Convert
        code = Asc(e.KeyChar)

        ' 数字(0～9)と制御コード(BackSpace)以外なら
        ' イベントをキャンセルする
        If (Not (code >= Keys.D0 And code <= Keys.D9) _
            AndAlso code <> Keys.Back) Then e.Handled = True

    End Sub

    ''' <summary>
    ''' メンテナンス - 仕事OK - 駆動禁止回数
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub TextBoxMIProcessStopCounter_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxMIProcessStopCounter.Leave

        ' Work OK copy of the stop handler.
        Select Case Me.TextBoxMIProcessStopCounter.Text

            Case vbNullString
                ' Clearing the work OK stop box zeroes both work OK boxes.
                TextBoxMIProcessStopCounter.Text = "0"
                TextBoxMIProcessAlarmCounter.Text = "0"

            Case Else

                Dim uiTextBoxCount As UInt64 = Convert.ToUInt64(TextBoxMIProcessAlarmCounter.Text)
                Dim uiTextBoxSec As UInt64 = Convert.ToUInt64(TextBoxMIProcessStopCounter.Text)

                ' The work OK stop count is clamped to the maximum.
                If UserMode.G_uiCounterSettingMax < uiTextBoxSec Then
                    TextBoxMIProcessStopCounter.Text = UserMode.G_uiCounterSettingMax.ToString()
                    uiTextBoxSec = CULng(UserMode.G_uiCounterSettingMax.ToString)
                End If

                '---------------------------------------------------------------
                ' アラーム回数と駆動禁止回数チェック
                ' アラーム回数が駆動禁止回数より大きい場合、駆動禁止回数をアラーム回数にあわせる
                '---------------------------------------------------------------
                If uiTextBoxSec < uiTextBoxCount Then
                    ' Work OK alarm is lowered to the work OK stop when it is higher, for example
                    ' alarm 40 and stop 10 become 10 and 10.
                    TextBoxMIProcessAlarmCounter.Text = CStr(uiTextBoxSec)
                End If

        End Select

    End Sub

    ''' <summary>
    ''' トリガー部分のコンボボックス変更処理
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub ComboBoxMITriggerMode_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxMITriggerMode.SelectedValueChanged

        '-------------------------------------------------------------
        ' トリガー
        '-------------------------------------------------------------
        If ComboBoxMITriggerMode.Text.Equals(LIST_ITEM_OFF) Then
            ' アラームカウンタを無効にする
            TextBoxMITriggerAlarmCounter.Enabled = False
            ' 駆動禁止カウンタを無効にする
            TextBoxMITriggerStopCounter.Enabled = False

        ElseIf ComboBoxMITriggerMode.Text.Equals(LIST_ITEM_ALARM) Then
            ' アラームカウンタを有効にする
            TextBoxMITriggerAlarmCounter.Enabled = True
            ' 駆動禁止カウンタを無効にする
            TextBoxMITriggerStopCounter.Enabled = False

        Else
            ' アラームカウンタを有効にする
            TextBoxMITriggerAlarmCounter.Enabled = True
            '駆動禁止カウンタを有効にする
            TextBoxMITriggerStopCounter.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' クラッチ部分のコンボボックス変更処理
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub ComboBoxMIClutchMode_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxMIClutchMode.SelectedValueChanged

        '-------------------------------------------------------------
        ' クラッチ
        '-------------------------------------------------------------
        If ComboBoxMIClutchMode.Text.Equals(LIST_ITEM_OFF) Then
            ' アラームカウンタを無効にする
            TextBoxMIClutchAlarmCounter.Enabled = False
            ' 駆動禁止カウンタを無効にする
            TextBoxMIClutchStopCounter.Enabled = False

        ElseIf ComboBoxMIClutchMode.Text.Equals(LIST_ITEM_ALARM) Then
            ' アラームカウンタを有効にする
            TextBoxMIClutchAlarmCounter.Enabled = True
            ' 駆動禁止カウンタを無効にする
            TextBoxMIClutchStopCounter.Enabled = False

        Else
            ' アラームカウンタを有効にする
            TextBoxMIClutchAlarmCounter.Enabled = True
            '駆動禁止カウンタを有効にする
            TextBoxMIClutchStopCounter.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' プロセス部分のコンボボックス変更処理
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub ComboBoxMIProcessMode_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxMIProcessMode.SelectedValueChanged

        '-------------------------------------------------------------
        ' 仕事OK
        '-------------------------------------------------------------
        If ComboBoxMIProcessMode.Text.Equals(LIST_ITEM_OFF) Then
            ' アラームカウンタを無効にする
            TextBoxMIProcessAlarmCounter.Enabled = False
            ' 駆動禁止カウンタを無効にする
            TextBoxMIProcessStopCounter.Enabled = False

        ElseIf ComboBoxMIProcessMode.Text.Equals(LIST_ITEM_ALARM) Then
            ' アラームカウンタを有効にする
            TextBoxMIProcessAlarmCounter.Enabled = True
            ' 駆動禁止カウンタを無効にする
            TextBoxMIProcessStopCounter.Enabled = False

        Else
            ' アラームカウンタを有効にする
            TextBoxMIProcessAlarmCounter.Enabled = True
            ' 駆動禁止カウンタを有効にする
            TextBoxMIProcessStopCounter.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' コンボボックス設定用メソッド
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetComboBox()

        Dim iCnt As Integer = 0

        '-----------------------------------------------------------------------------------------------------
        ' トリガーコンボボックス
        '-----------------------------------------------------------------------------------------------------
        ComboBoxMITriggerMode.Items.Clear()
        ' Items go in the order OFF, alarm, alarm-and-stop, using the texts SetLanguage just
        ' assigned. Clearing first means a repeated call does not duplicate items.
        ComboBoxMITriggerMode.Items.Add(LIST_ITEM_OFF)
        ComboBoxMITriggerMode.Items.Add(LIST_ITEM_ALARM)
        ComboBoxMITriggerMode.Items.Add(LIST_ITEM_ALARM_STOP)
        ' OFF is the starting choice. Load replaces it right away with the item mapped from the
        ' stored mode code.
        ComboBoxMITriggerMode.Text = LIST_ITEM_OFF

        '-----------------------------------------------------------------------------------------------------
        ' クラッチコンボボックス
        '-----------------------------------------------------------------------------------------------------
        ComboBoxMIClutchMode.Items.Clear()
        ' Clutch combo gets the same three items in the same order.
        ComboBoxMIClutchMode.Items.Add(LIST_ITEM_OFF)
        ComboBoxMIClutchMode.Items.Add(LIST_ITEM_ALARM)
        ComboBoxMIClutchMode.Items.Add(LIST_ITEM_ALARM_STOP)
        ComboBoxMIClutchMode.Text = LIST_ITEM_OFF

        '-----------------------------------------------------------------------------------------------------
        ' プロセスコンボボックス
        '-----------------------------------------------------------------------------------------------------
        ComboBoxMIProcessMode.Items.Clear()
        ' Work OK combo gets the same three items in the same order.
        ComboBoxMIProcessMode.Items.Add(LIST_ITEM_OFF)
        ComboBoxMIProcessMode.Items.Add(LIST_ITEM_ALARM)
        ComboBoxMIProcessMode.Items.Add(LIST_ITEM_ALARM_STOP)
        ' After this all three combos start on OFF until Load maps the stored codes.
        ComboBoxMIProcessMode.Text = LIST_ITEM_OFF

    End Sub

    ''' <summary>
    ''' 言語毎に文字を設定する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetLanguage()

        ' 日本語の場合
        If Language.G_iLanguage = 0 Then
            ' Each index from 0 to 10 calls exactly one language method. Each of those methods
            ' sets the form title, all captions, the x positions of the labels and the three
            ' LIST_ITEM texts.
            SetLanguage_Japanese()
            ' 英語の場合
        ElseIf Language.G_iLanguage = 1 Then
            SetLanguage_English()
            ' フランス語の場合
        ElseIf Language.G_iLanguage = 2 Then
            SetLanguage_French()
            ' ドイツ語の場合
        ElseIf Language.G_iLanguage = 3 Then
            SetLanguage_German()
            ' イタリア語の場合
        ElseIf Language.G_iLanguage = 4 Then
            SetLanguage_Italian()
            ' オランダ語の場合
        ElseIf Language.G_iLanguage = 5 Then
            SetLanguage_Dutch()
            ' スペイン語の場合
        ElseIf Language.G_iLanguage = 6 Then
            SetLanguage_Spanish()
            ' チェコ語の場合
        ElseIf Language.G_iLanguage = 7 Then
            SetLanguage_Czech()
            ' スロバキア語の場合
        ElseIf Language.G_iLanguage = 8 Then
            SetLanguage_Slovak()
            ' ハンガリー語の場合
        ElseIf Language.G_iLanguage = 9 Then
            SetLanguage_Hungarian()
            ' ポーランド語の場合
        ElseIf Language.G_iLanguage = 10 Then
            ' Index 10 is the last branch handled. A higher index leaves every caption and list
            ' text untouched.
            SetLanguage_Polish()
        End If

    End Sub

    ''' <summary>
    ''' 日本語に設定する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetLanguage_Japanese()

        ' メンテナンス情報
        Me.Text = "メンテナンス情報"

        ' 総合計情報
        LabelMITotalInfo.Text = "総合計情報"
        ' The position is set along with the caption because caption length differs by language.
        ' Only x moves the group header; y stays 0 in every language.
        LabelMITotalInfo.Location = New System.Drawing.Point(131, 0)

        ' 総トリガー回数 :
        LabelMITotalTrigger.Text = "総トリガ回数 :"
        ' 総クラッチ回数 :
        LabelMITotalClutch.Text = "総クラッチ回数 :"
        ' 総OK回数 :
        LabelMITotalProcess.Text = "総OK回数 :"

        ' 積算情報
        LabelMITripInfo.Text = "積算情報"
        ' Trip header x position for the Japanese caption.
        LabelMITripInfo.Location = New System.Drawing.Point(135, 0)

        ' トリガー回数 :
        LabelMITripTrigger.Text = "積算トリガ回数 :"
        ' トリガー回数 :
        LabelMITripClutch.Text = "積算クラッチ回数 :"
        ' トリガー回数 :
        LabelMITripProcess.Text = "積算OK回数 :"

        ' 最終メンテナンスクリア日時 :
        LabelMILastDate.Text = "最終メンテナンスクリア日時 :"

        ' 積算情報クリア
        ButtonMITripClear.Text = "積算情報クリア "

        ' メンテナンス - アラームカウンタ/駆動禁止設定書込み
        LabelMIMaintenance.Text = "メンテナンス警告/駆動禁止設定"
        ' Settings header x position for the Japanese caption.
        LabelMIMaintenance.Location = New System.Drawing.Point(74, 0)

        ' メンテナンス - トリガーカウントラベル設定
        LabelMITriggerCount.Text = "トリガ回数設定"
        ' トリガー - モード
        LabelMITriggerMode.Text = "モード :"
        ' Across the language methods, the mode, alarm and stop labels keep the same y values (62,
        ' 94 and 126 for trigger; 198, 230 and 262 for clutch; 334, 366 and 397 for work OK). Only
        ' x changes with the width of the caption.
        LabelMITriggerMode.Location = New System.Drawing.Point(95, 62)
        ' トリガー - アラーム回数
        LabelMITriggerAlarmCount.Text = "警告回数 :"
        LabelMITriggerAlarmCount.Location = New System.Drawing.Point(69, 94)
        ' トリガー - 駆動禁止回数
        LabelMITriggerStopCount.Text = "駆動禁止回数 :"
        LabelMITriggerStopCount.Location = New System.Drawing.Point(39, 126)

        'メンテナンス - クラッチカウントラベル
        LabelMIClutchCount.Text = "クラッチ回数設定"
        'クラッチ - モード
        LabelMIClutchMode.Text = "モード :"
        LabelMIClutchMode.Location = New System.Drawing.Point(95, 198)
        'クラッチ - アラーム回数
        LabelMIClutchAlarmCount.Text = "警告回数 :"
        LabelMIClutchAlarmCount.Location = New System.Drawing.Point(69, 230)
        ' トリガー - 駆動禁止回数
        LabelMIClutchStopCount.Text = "駆動禁止回数 :"
        LabelMIClutchStopCount.Location = New System.Drawing.Point(39, 262)

        'メンテナンス - 仕事ＯＫカウントラベル
        LabelMIProcessCount.Text = "OK回数設定"
        ' OK- モード
        LabelMIProcessMode.Text = "モード :"
        LabelMIProcessMode.Location = New System.Drawing.Point(95, 334)
        'OK- アラーム回数
        LabelMIProcessAlarmCount.Text = "警告回数 :"
        LabelMIProcessAlarmCount.Location = New System.Drawing.Point(69, 366)
        ' OK- 駆動禁止回数
        LabelMIProcessStopCount.Text = "駆動禁止回数 :"
        ' Last positioned label. The combo texts set after the button caption differ from the
        ' field defaults, so in Japanese the Text.Equals checks compare against those Japanese
        ' strings.
        LabelMIProcessStopCount.Location = New System.Drawing.Point(39, 397)

        ' メンテナンス設定書込みボタン
        ButtonMIWrite.Text = "メンテナンス設定書込み"

        'コンボボックスリスト
        'リストアイテム無効
        LIST_ITEM_OFF = "OFF"
        'リストアイテム警告のみ
        LIST_ITEM_ALARM = "警告のみ"
        'リストアイテム警告＆駆動禁止
        LIST_ITEM_ALARM_STOP = "警告＆駆動禁止"

    End Sub

    ''' <summary>
    ''' 英語に設定する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetLanguage_English()

        ' メンテナンス情報
        Me.Text = "Maintenance information"

        ' 総合計情報
        LabelMITotalInfo.Text = "Total Information"
        ' English texts. The combo strings assigned at the end of this method equal the declared
        ' field defaults.
        LabelMITotalInfo.Location = New System.Drawing.Point(111, 0)

        ' 総トリガー回数 :
        LabelMITotalTrigger.Text = "Total Trigger count :"
        ' 総クラッチ回数 :
        LabelMITotalClutch.Text = "Total Clutch Activation" & vbNewLine & "count :"
        ' 総OK回数 :
        LabelMITotalProcess.Text = "Total OK Operations count :"

        ' 積算情報
        LabelMITripInfo.Text = "Trip Information"
        LabelMITripInfo.Location = New System.Drawing.Point(121, 0)

        ' トリガー回数 :
        LabelMITripTrigger.Text = "Trip Trigger count :"
        ' トリガー回数 :
        LabelMITripClutch.Text = "Trip Clutch Activation" & vbNewLine & "count :"
        ' トリガー回数 :
        LabelMITripProcess.Text = "Trip OK Operations count :"

        ' 最終メンテナンスクリア日時 :
        LabelMILastDate.Text = "Last maintenance date :"

        ' 積算情報クリア
        ButtonMITripClear.Text = "Clear Trip Information"

        ' メンテナンス - アラームカウンタ/駆動禁止設定書込み
        LabelMIMaintenance.Text = "Maintenance alarm / stop settings"
        ' Settings header x position for the English caption.
        LabelMIMaintenance.Location = New System.Drawing.Point(56, 0)

        ' メンテナンス - トリガーカウントラベル設定
        LabelMITriggerCount.Text = "Trigger count settings"
        ' トリガー - モード
        LabelMITriggerMode.Text = "Mode:"
        LabelMITriggerMode.Location = New System.Drawing.Point(95, 62)
        ' トリガー - アラーム回数
        LabelMITriggerAlarmCount.Text = "Alarm Count:"
        LabelMITriggerAlarmCount.Location = New System.Drawing.Point(50, 94)
        ' トリガー - 駆動禁止回数
        LabelMITriggerStopCount.Text = "Stop Count:"
        LabelMITriggerStopCount.Location = New System.Drawing.Point(56, 126)

        'メンテナンス - クラッチカウントラベル
        LabelMIClutchCount.Text = "Clutch Activation count settings"
        'クラッチ - モード
        LabelMIClutchMode.Text = "Mode:"
        LabelMIClutchMode.Location = New System.Drawing.Point(95, 198)
        'クラッチ - アラーム回数
        LabelMIClutchAlarmCount.Text = "Alarm Count:"
        LabelMIClutchAlarmCount.Location = New System.Drawing.Point(50, 230)
        ' トリガー - 駆動禁止回数
        LabelMIClutchStopCount.Text = "Stop Count:"
        LabelMIClutchStopCount.Location = New System.Drawing.Point(56, 262)

        'メンテナンス - 仕事ＯＫカウントラベル
        LabelMIProcessCount.Text = "OK Operations count settings"
        ' 仕事OK - モード
        LabelMIProcessMode.Text = "Mode:"
        LabelMIProcessMode.Location = New System.Drawing.Point(95, 334)
        'OK- アラーム回数
        LabelMIProcessAlarmCount.Text = "Alarm Count:"
        LabelMIProcessAlarmCount.Location = New System.Drawing.Point(50, 366)
        ' OK- 駆動禁止回数
        LabelMIProcessStopCount.Text = "Stop Count:"
        ' Last positioned English label; the English y values match the Japanese ones.
        LabelMIProcessStopCount.Location = New System.Drawing.Point(56, 397)

        ' メンテナンス設定書込みボタン
        ButtonMIWrite.Text = "Write Setting in Tool"

        'コンボボックスリスト
        'リストアイテム無効
        LIST_ITEM_OFF = "OFF"
        'リストアイテム警告のみ
        LIST_ITEM_ALARM = "Alarm"
        'リストアイテム警告＆駆動禁止
        LIST_ITEM_ALARM_STOP = "Alarm&Stop"

    End Sub

    ''' <summary>
    ''' フランス語に設定する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetLanguage_French()

        ' メンテナンス情報
        Me.Text = "Informations sur la maintenance"

        ' 総合計情報
        LabelMITotalInfo.Text = "informations Total"
        ' French texts. Several captions are split with vbNewLine so they take two lines in the
        ' same label space.
        LabelMITotalInfo.Location = New System.Drawing.Point(111, 0)

        ' 総トリガー回数 :
        LabelMITotalTrigger.Text = "Nombre total d'action" & vbNewLine & "gâchette :"
        ' 総クラッチ回数 :
        LabelMITotalClutch.Text = "Nombre total d'activation" & vbNewLine & "de l'embrayage :"
        ' 総OK回数 :
        LabelMITotalProcess.Text = "Nombre total" & vbNewLine & "d'opérations OK :"

        ' 積算情報
        LabelMITripInfo.Text = "Cumul informations"
        LabelMITripInfo.Location = New System.Drawing.Point(121, 0)

        ' トリガー回数 :
        LabelMITripTrigger.Text = "Nombre période d'action" & vbNewLine & "gâchette :"
        ' トリガー回数 :
        LabelMITripClutch.Text = "Nb période d'activation" & vbNewLine & "de l'embrayage :"
        ' トリガー回数 :
        LabelMITripProcess.Text = "Nombre période" & vbNewLine & "d'opérations OK :"

        ' 最終メンテナンスクリア日時 :
        LabelMILastDate.Text = "Dernière date de" & vbNewLine & "maintenance :"

        ' 積算情報クリア
        ButtonMITripClear.Text = "Effacer les infos de cumul"

        ' メンテナンス - アラームカウンタ/駆動禁止設定書込み
        LabelMIMaintenance.Text = "Maintenace alarme / réglage arrêt"
        LabelMIMaintenance.Location = New System.Drawing.Point(56, 0)

        ' メンテナンス - トリガーカウントラベル設定
        LabelMITriggerCount.Text = "Réglage nombre d'action gâchette"
        ' トリガー - モード
        LabelMITriggerMode.Text = "Mode:"
        LabelMITriggerMode.Location = New System.Drawing.Point(95, 62)
        ' トリガー - アラーム回数
        LabelMITriggerAlarmCount.Text = "Nombre alarme:"
        LabelMITriggerAlarmCount.Location = New System.Drawing.Point(34, 94)
        ' トリガー - 駆動禁止回数
        LabelMITriggerStopCount.Text = "Nombre d'arrêts:"
        LabelMITriggerStopCount.Location = New System.Drawing.Point(28, 126)

        'メンテナンス - クラッチカウントラベル
        LabelMIClutchCount.Text = "Réglage nombre d'activation embrayage"
        'クラッチ - モード
        LabelMIClutchMode.Text = "Mode:"
        LabelMIClutchMode.Location = New System.Drawing.Point(95, 198)
        'クラッチ - アラーム回数
        LabelMIClutchAlarmCount.Text = "Nombre alarme:"
        LabelMIClutchAlarmCount.Location = New System.Drawing.Point(34, 230)
        ' トリガー - 駆動禁止回数
        LabelMIClutchStopCount.Text = "Nombre d'arrêts:"
        LabelMIClutchStopCount.Location = New System.Drawing.Point(28, 262)

        'メンテナンス - 仕事ＯＫカウントラベル
        LabelMIProcessCount.Text = "Réglage nombre d'opérations OK"
        ' OK- モード
        LabelMIProcessMode.Text = "Mode:"
        LabelMIProcessMode.Location = New System.Drawing.Point(95, 334)
        'OK- アラーム回数
        LabelMIProcessAlarmCount.Text = "Nombre alarme:"
        LabelMIProcessAlarmCount.Location = New System.Drawing.Point(34, 366)
        ' OK- 駆動禁止回数
        LabelMIProcessStopCount.Text = "Nombre d'arrêts:"
        ' Last French label position. The alarm texts set at the end of this method are the
        ' strings the enable rules compare against.
        LabelMIProcessStopCount.Location = New System.Drawing.Point(28, 397)

        ' メンテナンス設定書込みボタン
        ButtonMIWrite.Text = "Ecriture de maintenance"

        'コンボボックスリスト
        'リストアイテム無効
        LIST_ITEM_OFF = "OFF"
        'リストアイテム警告のみ
        LIST_ITEM_ALARM = "Alarme"
        'リストアイテム警告＆駆動禁止
        LIST_ITEM_ALARM_STOP = "Alarme et Arrêt"

    End Sub

    ''' <summary>
    ''' ドイツ語に設定する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetLanguage_German()

        ' メンテナンス情報
        Me.Text = "Wartungsinformation"

        ' 総合計情報
        LabelMITotalInfo.Text = "Gesamtanzeige"
        ' German texts. Here the OFF item is "Aus", so LIST_ITEM_OFF no longer reads "OFF" and
        ' every OFF comparison uses "Aus".
        LabelMITotalInfo.Location = New System.Drawing.Point(111, 0)

        ' 総トリガー回数 :
        LabelMITotalTrigger.Text = "Zähler Schalterbetätigung" & vbNewLine & "Gesamt:"
        ' 総クラッチ回数 :
        LabelMITotalClutch.Text = "Zähler Kupplung" & vbNewLine & "Gesamt:"
        ' 総OK回数 :
        LabelMITotalProcess.Text = "Zähler OK Bewertung" & vbNewLine & "Gesamt:"

        ' 積算情報
        LabelMITripInfo.Text = "Einzelanzeige"
        ' Trip header moves to x 91 for the German caption, unlike the 121 used by most other
        ' languages.
        LabelMITripInfo.Location = New System.Drawing.Point(91, 0)

        ' トリガー回数 :
        LabelMITripTrigger.Text = "Zähler Schalterbetätigung" & vbNewLine & "Trip:"
        ' トリガー回数 :
        LabelMITripClutch.Text = "Zähler Kupplung" & vbNewLine & "Trip:"
        ' トリガー回数 :
        LabelMITripProcess.Text = "Zähler OK Bewertung" & vbNewLine & "Trip:"

        ' 最終メンテナンスクリア日時 :
        LabelMILastDate.Text = "Zuletzt zurückgesetzt:"

        ' 積算情報クリア
        ButtonMITripClear.Text = "Anzeige löschen"

        ' メンテナンス - アラームカウンタ/駆動禁止設定書込み
        LabelMIMaintenance.Text = "Wartungsalarm / Stoppeinstellung"
        LabelMIMaintenance.Location = New System.Drawing.Point(56, 0)

        ' メンテナンス - トリガーカウントラベル設定
        LabelMITriggerCount.Text = "Einstellung"
        ' トリガー - モード
        LabelMITriggerMode.Text = "Modus :"
        ' German mode labels sit at x 88 because "Modus :" is wider than "Mode:".
        LabelMITriggerMode.Location = New System.Drawing.Point(88, 62)
        ' トリガー - アラーム回数
        LabelMITriggerAlarmCount.Text = "Alarmzähler:"
        LabelMITriggerAlarmCount.Location = New System.Drawing.Point(62, 94)
        ' トリガー - 駆動禁止回数
        LabelMITriggerStopCount.Text = "Stoppzähler:"
        LabelMITriggerStopCount.Location = New System.Drawing.Point(61, 126)

        'メンテナンス - クラッチカウントラベル
        LabelMIClutchCount.Text = "Zählereinstellung für Kupplungsauslösung"
        'クラッチ - モード
        LabelMIClutchMode.Text = "Modus :"
        LabelMIClutchMode.Location = New System.Drawing.Point(88, 198)
        'クラッチ - アラーム回数
        LabelMIClutchAlarmCount.Text = "Alarmzähler:"
        LabelMIClutchAlarmCount.Location = New System.Drawing.Point(62, 230)
        ' トリガー - 駆動禁止回数
        LabelMIClutchStopCount.Text = "Stoppzähler:"
        LabelMIClutchStopCount.Location = New System.Drawing.Point(61, 262)

        'メンテナンス - 仕事ＯＫカウントラベル
        LabelMIProcessCount.Text = "Zählereinstellung für OK Bewertung"
        ' OK- モード
        LabelMIProcessMode.Text = "Modus :"
        LabelMIProcessMode.Location = New System.Drawing.Point(88, 334)
        'OK- アラーム回数
        LabelMIProcessAlarmCount.Text = "Alarmzähler:"
        LabelMIProcessAlarmCount.Location = New System.Drawing.Point(62, 366)
        ' OK- 駆動禁止回数
        LabelMIProcessStopCount.Text = "Stoppzähler:"
        LabelMIProcessStopCount.Location = New System.Drawing.Point(61, 397)

        ' メンテナンス設定書込みボタン
        ButtonMIWrite.Text = "Vorgabe im Werkzeug speichern"

        'コンボボックスリスト
        'リストアイテム無効
        LIST_ITEM_OFF = "Aus"
        'リストアイテム警告のみ
        LIST_ITEM_ALARM = "Alarm"
        'リストアイテム警告＆駆動禁止
        LIST_ITEM_ALARM_STOP = "Alarm & Stopp"

    End Sub

    ''' <summary>
    ''' イタリア語に設定する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetLanguage_Italian()

        ' メンテナンス情報
        Me.Text = "Informazioni sulla manutenzione"

        ' 総合計情報
        LabelMITotalInfo.Text = "Informazioni generali"
        ' Italian texts.
        LabelMITotalInfo.Location = New System.Drawing.Point(111, 0)

        ' 総トリガー回数 :
        LabelMITotalTrigger.Text = "Conteggio parziale" & vbNewLine & "pulsante:"
        ' 総クラッチ回数 :
        LabelMITotalClutch.Text = "Attivazione totale della" & vbNewLine & "frizione Conteggio:"
        ' 総OK回数 :
        LabelMITotalProcess.Text = "Conteggio totale" & vbNewLine & "operazioni OK:"
        ' 積算情報
        LabelMITripInfo.Text = "Informazioni attività"
        LabelMITripInfo.Location = New System.Drawing.Point(121, 0)

        ' トリガー回数 :
        LabelMITripTrigger.Text = "Conteggio parziale" & vbNewLine & "attivazioni pulsante:"
        ' トリガー回数 :
        LabelMITripClutch.Text = "Percorso attivazione della" & vbNewLine & "frizione conteggio:"
        ' トリガー回数 :
        LabelMITripProcess.Text = "Percorso conteggio" & vbNewLine & "operazioni OK:"

        ' 最終メンテナンスクリア日時 :
        LabelMILastDate.Text = "Data ultima manutenzione:"

        ' 積算情報クリア
        ButtonMITripClear.Text = "Cancella informazioni attività"

        ' メンテナンス - アラームカウンタ/駆動禁止設定書込み
        LabelMIMaintenance.Text = "Impostazione manutenzione allarme/arresto"
        ' The long Italian settings header starts further left, at x 26.
        LabelMIMaintenance.Location = New System.Drawing.Point(26, 0)

        ' メンテナンス - トリガーカウントラベル設定
        LabelMITriggerCount.Text = "Impostazioni conteggio pulsante"
        ' トリガー - モード
        LabelMITriggerMode.Text = "Modalità:"
        ' Italian mode labels use x 79 for "Modalità:".
        LabelMITriggerMode.Location = New System.Drawing.Point(79, 62)
        ' トリガー - アラーム回数
        LabelMITriggerAlarmCount.Text = "Cont. allarme:"
        LabelMITriggerAlarmCount.Location = New System.Drawing.Point(46, 94)
        ' トリガー - 駆動禁止回数
        LabelMITriggerStopCount.Text = "Cont. arresto:"
        LabelMITriggerStopCount.Location = New System.Drawing.Point(45, 126)

        'メンテナンス - クラッチカウントラベル
        LabelMIClutchCount.Text = "Impostazioni conteggio attivazione frizione"
        'クラッチ - モード
        LabelMIClutchMode.Text = "Modalità:"
        LabelMIClutchMode.Location = New System.Drawing.Point(79, 198)
        'クラッチ - アラーム回数
        LabelMIClutchAlarmCount.Text = "Cont. allarme:"
        LabelMIClutchAlarmCount.Location = New System.Drawing.Point(46, 230)
        ' トリガー - 駆動禁止回数
        LabelMIClutchStopCount.Text = "Cont. arresto:"
        LabelMIClutchStopCount.Location = New System.Drawing.Point(45, 262)

        'メンテナンス - 仕事ＯＫカウントラベル
        LabelMIProcessCount.Text = "Impostazioni conteggio operazioni OK"
        ' OK- モード
        LabelMIProcessMode.Text = "Modalità:"
        LabelMIProcessMode.Location = New System.Drawing.Point(79, 334)
        'OK- アラーム回数
        LabelMIProcessAlarmCount.Text = "Cont. allarme:"
        LabelMIProcessAlarmCount.Location = New System.Drawing.Point(46, 366)
        ' OK- 駆動禁止回数
        LabelMIProcessStopCount.Text = "Cont. arresto:"
        LabelMIProcessStopCount.Location = New System.Drawing.Point(45, 397)

        ' メンテナンス設定書込みボタン
        ButtonMIWrite.Text = "Scrittura impostazione strumento"

        'コンボボックスリスト
        'リストアイテム無効
        LIST_ITEM_OFF = "OFF"
        'リストアイテム警告のみ
        LIST_ITEM_ALARM = "Allarme"
        'リストアイテム警告＆駆動禁止
        LIST_ITEM_ALARM_STOP = "Allarme & Stop"

    End Sub

    ''' <summary>
    ''' オランダ語に設定する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetLanguage_Dutch()

        ' メンテナンス情報
        Me.Text = "Onderhoudsinformatie"

        ' 総合計情報
        LabelMITotalInfo.Text = "Totaal Informatie"
        ' Dutch texts. OFF becomes "UIT".
        LabelMITotalInfo.Location = New System.Drawing.Point(111, 0)

        ' 総トリガー回数 :
        LabelMITotalTrigger.Text = "Aantal inschakelingen:"
        ' 総クラッチ回数 :
        LabelMITotalClutch.Text = "Aantal aandraaimomenten:"
        ' 総OK回数 :
        LabelMITotalProcess.Text = "Aantal OK bevestigingen:"

        ' 積算情報
        LabelMITripInfo.Text = "Periode Informatie"
        LabelMITripInfo.Location = New System.Drawing.Point(121, 0)

        ' トリガー回数 :
        LabelMITripTrigger.Text = "Aantal inschakelingen:"
        ' トリガー回数 :
        LabelMITripClutch.Text = "Aantal aandraaimomenten:"
        ' トリガー回数 :
        LabelMITripProcess.Text = "Aantal OK bevestigingen:"
        ' 最終メンテナンスクリア日時 :
        LabelMILastDate.Text = "Datum laatste onderhoud:"

        ' 積算情報クリア
        ButtonMITripClear.Text = "Reset periode informatie"

        ' メンテナンス - アラームカウンタ/駆動禁止設定書込み
        LabelMIMaintenance.Text = "Onderhoudsalarm / stop instelling"
        LabelMIMaintenance.Location = New System.Drawing.Point(56, 0)

        ' メンテナンス - トリガーカウントラベル設定
        LabelMITriggerCount.Text = "Instelling aantal inschakelingen"
        ' トリガー - モード
        LabelMITriggerMode.Text = "Modus:"
        ' Dutch mode labels use x 93.
        LabelMITriggerMode.Location = New System.Drawing.Point(93, 62)
        ' トリガー - アラーム回数
        LabelMITriggerAlarmCount.Text = "Alarm aantal:"
        LabelMITriggerAlarmCount.Location = New System.Drawing.Point(56, 94)
        ' トリガー - 駆動禁止回数
        LabelMITriggerStopCount.Text = "Stop aantal:"
        LabelMITriggerStopCount.Location = New System.Drawing.Point(62, 126)

        'メンテナンス - クラッチカウントラベル
        LabelMIClutchCount.Text = "Instelling aantal aandraaimomenten"
        'クラッチ - モード
        LabelMIClutchMode.Text = "Modus:"
        LabelMIClutchMode.Location = New System.Drawing.Point(93, 198)
        'クラッチ - アラーム回数
        LabelMIClutchAlarmCount.Text = "Alarm aantal:"
        LabelMIClutchAlarmCount.Location = New System.Drawing.Point(56, 230)
        ' トリガー - 駆動禁止回数
        LabelMIClutchStopCount.Text = "Stop aantal:"
        LabelMIClutchStopCount.Location = New System.Drawing.Point(62, 262)

        'メンテナンス - 仕事ＯＫカウントラベル
        LabelMIProcessCount.Text = "Instelling aantal OK bevestigingen"
        ' OK- モード
        LabelMIProcessMode.Text = "Modus:"
        LabelMIProcessMode.Location = New System.Drawing.Point(93, 334)
        'OK- アラーム回数
        LabelMIProcessAlarmCount.Text = "Alarm aantal:"
        LabelMIProcessAlarmCount.Location = New System.Drawing.Point(56, 366)
        ' OK- 駆動禁止回数
        LabelMIProcessStopCount.Text = "Stop aantal:"
        LabelMIProcessStopCount.Location = New System.Drawing.Point(62, 397)

        ' メンテナンス設定書込みボタン
        ButtonMIWrite.Text = "Schrijf Instellingen naar Machine"

        'コンボボックスリスト
        'リストアイテム無効
        LIST_ITEM_OFF = "UIT"
        'リストアイテム警告のみ
        LIST_ITEM_ALARM = "Alarm"
        'リストアイテム警告＆駆動禁止
        LIST_ITEM_ALARM_STOP = "Alarm & stop"

    End Sub

    ''' <summary>
    ''' スペイン語に設定する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetLanguage_Spanish()

        ' メンテナンス情報
        Me.Text = "Información de mantenimiento"

        ' 総合計情報
        LabelMITotalInfo.Text = "Información total"
        ' Spanish texts.
        LabelMITotalInfo.Location = New System.Drawing.Point(111, 0)

        ' 総トリガー回数 :
        LabelMITotalTrigger.Text = "Conteo total de gatillo:"
        ' 総クラッチ回数 :
        LabelMITotalClutch.Text = "Conteo total de activación" & vbNewLine & "de embrague:"
        ' 総OK回数 :
        LabelMITotalProcess.Text = "Conteo total de operaciones" & vbNewLine & "correctas:"

        ' 積算情報
        LabelMITripInfo.Text = "Informe de viaje"
        LabelMITripInfo.Location = New System.Drawing.Point(121, 0)

        ' トリガー回数 :
        LabelMITripTrigger.Text = "Conteo de gatillo de viaje:"
        ' トリガー回数 :
        LabelMITripClutch.Text = "Conteo de activación" & vbNewLine & "de embrague de viaje:"
        ' トリガー回数 :
        LabelMITripProcess.Text = "Conteo de operaciones" & vbNewLine & "de viaje correctas:"

        ' 最終メンテナンスクリア日時 :
        LabelMILastDate.Text = "Última fecha" & vbNewLine & "de mantenimiento:"

        ' 積算情報クリア
        ButtonMITripClear.Text = "Borrar información de viaje"

        ' メンテナンス - アラームカウンタ/駆動禁止設定書込み
        LabelMIMaintenance.Text = "Alarma de mantenimiento / configuración" & vbNewLine & "de paro"
        ' The Spanish settings header is split over two lines and moved to x 30.
        LabelMIMaintenance.Location = New System.Drawing.Point(30, 0)

        ' メンテナンス - トリガーカウントラベル設定
        LabelMITriggerCount.Text = "Configuración de conteo de gatillo"
        ' トリガー - モード
        LabelMITriggerMode.Text = "Modo:"
        LabelMITriggerMode.Location = New System.Drawing.Point(95, 62)
        ' トリガー - アラーム回数
        LabelMITriggerAlarmCount.Text = "Conteo de alarma:"
        ' "Conteo de alarma:" is long, so the Spanish alarm labels start at x 17.
        LabelMITriggerAlarmCount.Location = New System.Drawing.Point(17, 94)
        ' トリガー - 駆動禁止回数
        LabelMITriggerStopCount.Text = "Conteo de paro:"
        LabelMITriggerStopCount.Location = New System.Drawing.Point(30, 126)

        'メンテナンス - クラッチカウントラベル
        LabelMIClutchCount.Text = "Configuración de conteo de activación de embrague"
        'クラッチ - モード
        LabelMIClutchMode.Text = "Modo:"
        LabelMIClutchMode.Location = New System.Drawing.Point(95, 198)
        'クラッチ - アラーム回数
        LabelMIClutchAlarmCount.Text = "Conteo de alarma:"
        LabelMIClutchAlarmCount.Location = New System.Drawing.Point(17, 230)
        ' トリガー - 駆動禁止回数
        LabelMIClutchStopCount.Text = "Conteo de paro:"
        LabelMIClutchStopCount.Location = New System.Drawing.Point(30, 262)

        'メンテナンス - 仕事ＯＫカウントラベル
        LabelMIProcessCount.Text = "Configuración de conteo de operaciones correctas"
        ' OK- モード
        LabelMIProcessMode.Text = "Modo:"
        LabelMIProcessMode.Location = New System.Drawing.Point(95, 334)
        'OK- アラーム回数
        LabelMIProcessAlarmCount.Text = "Conteo de alarma:"
        LabelMIProcessAlarmCount.Location = New System.Drawing.Point(17, 366)
        ' OK- 駆動禁止回数
        LabelMIProcessStopCount.Text = "Conteo de paro:"
        LabelMIProcessStopCount.Location = New System.Drawing.Point(30, 397)

        ' メンテナンス設定書込みボタン
        ButtonMIWrite.Text = "Escribir configuración" & vbNewLine & _
                             "en la herramienta"

        'コンボボックスリスト
        'リストアイテム無効
        LIST_ITEM_OFF = "Apagado"
        'リストアイテム警告のみ
        LIST_ITEM_ALARM = "Alarma"
        'リストアイテム警告＆駆動禁止
        LIST_ITEM_ALARM_STOP = "Alarma & Paro"

    End Sub

    ''' <summary>
    ''' チェコ語に設定する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetLanguage_Czech()

        ' メンテナンス情報
        Me.Text = "Informace pro údržbu"

        ' 総合計情報
        LabelMITotalInfo.Text = "Celkové informace"
        ' Czech texts. OFF becomes "Vypnuto".
        LabelMITotalInfo.Location = New System.Drawing.Point(111, 0)

        ' 総トリガー回数 :
        LabelMITotalTrigger.Text = "Stisknutí spínače celkem:"
        ' 総クラッチ回数 :
        LabelMITotalClutch.Text = "Aktivace spojky celkem" & vbNewLine & "počet:"
        ' 総OK回数 :
        LabelMITotalProcess.Text = "OK operace celkem:"

        ' 積算情報
        LabelMITripInfo.Text = "Informace k aktuální operaci"
        ' The longer Czech trip header starts at x 80.
        LabelMITripInfo.Location = New System.Drawing.Point(80, 0)

        ' トリガー回数 :
        LabelMITripTrigger.Text = "Počet stisknutí spínače:"
        ' トリガー回数 :
        LabelMITripClutch.Text = "Aktivace spojky" & vbNewLine & "počet:"
        ' トリガー回数 :
        LabelMITripProcess.Text = "Počet dokončených operací:"

        ' 最終メンテナンスクリア日時 :
        LabelMILastDate.Text = "Poslední data údržby:"

        ' 積算情報クリア
        ButtonMITripClear.Text = "Vynulování počítadla"

        ' メンテナンス - アラームカウンタ/駆動禁止設定書込み
        LabelMIMaintenance.Text = "Nastavení upozornění/zastavení při údržbě"
        LabelMIMaintenance.Location = New System.Drawing.Point(27, 0)

        ' メンテナンス - トリガーカウントラベル設定
        LabelMITriggerCount.Text = "Počet nastavení spínače"
        ' トリガー - モード
        LabelMITriggerMode.Text = "Typ:"
        ' The short Czech mode caption "Typ:" sits further right, at x 110.
        LabelMITriggerMode.Location = New System.Drawing.Point(110, 62)
        ' トリガー - アラーム回数
        LabelMITriggerAlarmCount.Text = "Počet upozornění:"
        LabelMITriggerAlarmCount.Location = New System.Drawing.Point(20, 94)
        ' トリガー - 駆動禁止回数
        LabelMITriggerStopCount.Text = "Počet zastavení:"
        LabelMITriggerStopCount.Location = New System.Drawing.Point(31, 126)

        'メンテナンス - クラッチカウントラベル
        LabelMIClutchCount.Text = "Nastavení záznamů aktivace spojky"
        'クラッチ - モード
        LabelMIClutchMode.Text = "Typ:"
        LabelMIClutchMode.Location = New System.Drawing.Point(110, 198)
        'クラッチ - アラーム回数
        LabelMIClutchAlarmCount.Text = "Počet upozornění:"
        LabelMIClutchAlarmCount.Location = New System.Drawing.Point(20, 230)
        ' トリガー - 駆動禁止回数
        LabelMIClutchStopCount.Text = "Počet zastavení:"
        LabelMIClutchStopCount.Location = New System.Drawing.Point(31, 262)

        'メンテナンス - 仕事ＯＫカウントラベル
        LabelMIProcessCount.Text = "Nastavení záznamů dokončených operací"
        ' OK- モード
        LabelMIProcessMode.Text = "Typ:"
        LabelMIProcessMode.Location = New System.Drawing.Point(110, 334)
        'OK- アラーム回数
        LabelMIProcessAlarmCount.Text = "Počet upozornění:"
        LabelMIProcessAlarmCount.Location = New System.Drawing.Point(20, 366)
        ' OK- 駆動禁止回数
        LabelMIProcessStopCount.Text = "Počet zastavení:"
        LabelMIProcessStopCount.Location = New System.Drawing.Point(31, 397)

        ' メンテナンス設定書込みボタン
        ButtonMIWrite.Text = "Zapsat nastavení do stroje"

        'コンボボックスリスト
        'リストアイテム無効
        LIST_ITEM_OFF = "Vypnuto"
        'リストアイテム警告のみ
        LIST_ITEM_ALARM = "Upozornění"
        'リストアイテム警告＆駆動禁止
        LIST_ITEM_ALARM_STOP = "Upozornění & Zastavení"

    End Sub

    ''' <summary>
    ''' スロバキア語に設定する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetLanguage_Slovak()

        ' メンテナンス情報
        Me.Text = "Informácie o údržbe"

        ' 総合計情報
        LabelMITotalInfo.Text = "Celkové informácie"
        ' Slovak texts.
        LabelMITotalInfo.Location = New System.Drawing.Point(111, 0)

        ' 総トリガー回数 :
        LabelMITotalTrigger.Text = "Celkový počet spustení:"
        ' 総クラッチ回数 :
        LabelMITotalClutch.Text = "Celkový počet aktivácií" & vbNewLine & "spojky:"
        ' 総OK回数 :
        LabelMITotalProcess.Text = "Celkový počet OK operácií:"

        ' 積算情報
        LabelMITripInfo.Text = "Informácie o vypnutí"
        LabelMITripInfo.Location = New System.Drawing.Point(107, 0)

        ' トリガー回数 :
        LabelMITripTrigger.Text = "Počet vypnutí vypínača:"
        ' トリガー回数 :
        LabelMITripClutch.Text = "Počet aktivácií vypínacej" & vbNewLine & "spojky:"
        ' トリガー回数 :
        LabelMITripProcess.Text = "Počet OK operácií vypnutia:"

        ' 最終メンテナンスクリア日時 :
        LabelMILastDate.Text = "Dátum poslednej údržby:"

        ' 積算情報クリア
        ButtonMITripClear.Text = "Vymazanie počtu vypnutí"

        ' メンテナンス - アラームカウンタ/駆動禁止設定書込み
        LabelMIMaintenance.Text = "Alarm údržby / nastavenia zastavenia"
        ' Slovak settings header x position.
        LabelMIMaintenance.Location = New System.Drawing.Point(52, 0)

        ' メンテナンス - トリガーカウントラベル設定
        LabelMITriggerCount.Text = "Nastavenia počtu zapnutí"
        ' トリガー - モード
        LabelMITriggerMode.Text = "Režim:"
        LabelMITriggerMode.Location = New System.Drawing.Point(95, 62)
        ' トリガー - アラーム回数
        LabelMITriggerAlarmCount.Text = "Počet alarmov:"
        LabelMITriggerAlarmCount.Location = New System.Drawing.Point(42, 94)
        ' トリガー - 駆動禁止回数
        LabelMITriggerStopCount.Text = "Počet zastavení:"
        LabelMITriggerStopCount.Location = New System.Drawing.Point(30, 126)

        'メンテナンス - クラッチカウントラベル
        LabelMIClutchCount.Text = "Nastavenia počtu aktivácií spojky"
        'クラッチ - モード
        LabelMIClutchMode.Text = "Režim:"
        LabelMIClutchMode.Location = New System.Drawing.Point(95, 198)
        'クラッチ - アラーム回数
        LabelMIClutchAlarmCount.Text = "Počet alarmov:"
        LabelMIClutchAlarmCount.Location = New System.Drawing.Point(42, 230)
        ' トリガー - 駆動禁止回数
        LabelMIClutchStopCount.Text = "Počet zastavení:"
        LabelMIClutchStopCount.Location = New System.Drawing.Point(30, 262)

        'メンテナンス - 仕事ＯＫカウントラベル
        LabelMIProcessCount.Text = "Nastavenia počtu operácií"
        ' OK- モード
        LabelMIProcessMode.Text = "Režim:"
        LabelMIProcessMode.Location = New System.Drawing.Point(95, 334)
        'OK- アラーム回数
        LabelMIProcessAlarmCount.Text = "Počet alarmov:"
        LabelMIProcessAlarmCount.Location = New System.Drawing.Point(42, 366)
        ' OK- 駆動禁止回数
        LabelMIProcessStopCount.Text = "Počet zastavení:"
        LabelMIProcessStopCount.Location = New System.Drawing.Point(30, 397)

        ' メンテナンス設定書込みボタン
        ButtonMIWrite.Text = "Nastavenie zápisu v náradí"

        'コンボボックスリスト
        'リストアイテム無効
        LIST_ITEM_OFF = "VYPNÚŤ"
        'リストアイテム警告のみ
        LIST_ITEM_ALARM = "Alarm"
        'リストアイテム警告＆駆動禁止
        LIST_ITEM_ALARM_STOP = "Alarm a zastavenie"

    End Sub

    ''' <summary>
    ''' ハンガリー語に設定する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetLanguage_Hungarian()

        ' メンテナンス情報
        Me.Text = "Karbantartási információ"

        ' 総合計情報
        LabelMITotalInfo.Text = "Összes információ"
        ' Hungarian texts. Both group headers use x 106.
        LabelMITotalInfo.Location = New System.Drawing.Point(106, 0)

        ' 総トリガー回数 :
        LabelMITotalTrigger.Text = "Összes bekapcsolás" & vbNewLine & "száma:"
        ' 総クラッチ回数 :
        LabelMITotalClutch.Text = "Összes kuplungolás aktiválása" & vbNewLine & "száma:"
        ' 総OK回数 :
        LabelMITotalProcess.Text = "Összes OK művelet száma:"

        ' 積算情報
        LabelMITripInfo.Text = "Információ keresés"
        LabelMITripInfo.Location = New System.Drawing.Point(106, 0)

        ' トリガー回数 :
        LabelMITripTrigger.Text = "Folyamatos kapcsolás" & vbNewLine & "száma:"
        ' トリガー回数 :
        LabelMITripClutch.Text = "Kuplungolás aktiválása" & vbNewLine & "száma:"
        ' トリガー回数 :
        LabelMITripProcess.Text = "OK elvégzett csavarozások" & vbNewLine & "száma:"

        ' 最終メンテナンスクリア日時 :
        LabelMILastDate.Text = "Utolsó karbantartás" & vbNewLine & "dátuma:"

        ' 積算情報クリア
        ButtonMITripClear.Text = "Számláló nullázásá"

        ' メンテナンス - アラームカウンタ/駆動禁止設定書込み
        LabelMIMaintenance.Text = "Karbantartás figyelmeztetás/stop beállítás"
        LabelMIMaintenance.Location = New System.Drawing.Point(28, 0)

        ' メンテナンス - トリガーカウントラベル設定
        LabelMITriggerCount.Text = "Csavarozások száma beállítás"
        ' トリガー - モード
        LabelMITriggerMode.Text = "Mód:"
        LabelMITriggerMode.Location = New System.Drawing.Point(112, 62)
        ' トリガー - アラーム回数
        LabelMITriggerAlarmCount.Text = "Figyelmeztetés" & vbNewLine & "száma:"
        ' The Hungarian alarm caption takes two lines; its x is 46, like in Italian.
        LabelMITriggerAlarmCount.Location = New System.Drawing.Point(46, 94)
        ' トリガー - 駆動禁止回数
        LabelMITriggerStopCount.Text = "STOP száma:"
        LabelMITriggerStopCount.Location = New System.Drawing.Point(56, 126)

        'メンテナンス - クラッチカウントラベル
        LabelMIClutchCount.Text = "Tengelykapcsoló szám beállítása"
        'クラッチ - モード
        LabelMIClutchMode.Text = "Mód:"
        LabelMIClutchMode.Location = New System.Drawing.Point(112, 198)
        'クラッチ - アラーム回数
        LabelMIClutchAlarmCount.Text = "Figyelmeztetés" & vbNewLine & "száma:"
        LabelMIClutchAlarmCount.Location = New System.Drawing.Point(46, 230)
        ' トリガー - 駆動禁止回数
        LabelMIClutchStopCount.Text = "STOP száma:"
        LabelMIClutchStopCount.Location = New System.Drawing.Point(56, 262)

        'メンテナンス - 仕事ＯＫカウントラベル
        LabelMIProcessCount.Text = "A munka rendben van"
        ' OK- モード
        LabelMIProcessMode.Text = "Mód:"
        LabelMIProcessMode.Location = New System.Drawing.Point(112, 334)
        'OK- アラーム回数
        LabelMIProcessAlarmCount.Text = "Figyelmeztetés" & vbNewLine & "száma:"
        LabelMIProcessAlarmCount.Location = New System.Drawing.Point(46, 366)
        ' OK- 駆動禁止回数
        LabelMIProcessStopCount.Text = "STOP száma:"
        LabelMIProcessStopCount.Location = New System.Drawing.Point(56, 397)

        ' メンテナンス設定書込みボタン
        ButtonMIWrite.Text = "Beállítások szerszámra írása"

        'コンボボックスリスト
        'リストアイテム無効
        LIST_ITEM_OFF = "KIKAPCSOLÁS"
        'リストアイテム警告のみ
        LIST_ITEM_ALARM = "Riasztás"
        'リストアイテム警告＆駆動禁止
        LIST_ITEM_ALARM_STOP = "Riasztás & Leállítás"

    End Sub

    ''' <summary>
    ''' ポーランド語に設定する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetLanguage_Polish()

        ' メンテナンス情報
        Me.Text = "Informacje o konserwacji"

        ' 総合計情報
        LabelMITotalInfo.Text = "Informacje zbiorcze"
        ' Polish texts.
        LabelMITotalInfo.Location = New System.Drawing.Point(111, 0)

        ' 総トリガー回数 :
        LabelMITotalTrigger.Text = "Łączny licznik spustu:"
        ' 総クラッチ回数 :
        LabelMITotalClutch.Text = "Łączna aktywacja sprzęgła" & vbNewLine & _
        "ilość:"
        ' 総OK回数 :
        LabelMITotalProcess.Text = "Łączna ilość operacji OK:"

        ' 積算情報
        LabelMITripInfo.Text = "Informacja o turze"
        LabelMITripInfo.Location = New System.Drawing.Point(111, 0)

        ' トリガー回数 :
        LabelMITripTrigger.Text = "Licznik tury spustu:"
        ' トリガー回数 :
        LabelMITripClutch.Text = "Aktywacja tury sprzęgła" & vbNewLine & _
        "licznik:"
        ' トリガー回数 :
        LabelMITripProcess.Text = "Licznik operacji tury OK:"

        ' 最終メンテナンスクリア日時 :
        LabelMILastDate.Text = "Data ostatniej konserwacji:"

        ' 積算情報クリア
        ButtonMITripClear.Text = "Resetowanie licznika tury"

        ' メンテナンス - アラームカウンタ/駆動禁止設定書込み
        LabelMIMaintenance.Text = "Ustawienia alarmu / zatrzymania konserwacji"
        LabelMIMaintenance.Location = New System.Drawing.Point(20, 0)

        ' メンテナンス - トリガーカウントラベル設定
        LabelMITriggerCount.Text = "Ustawienia licznika spustu"
        ' トリガー - モード
        LabelMITriggerMode.Text = "Tryb:"
        LabelMITriggerMode.Location = New System.Drawing.Point(105, 62)
        ' トリガー - アラーム回数
        LabelMITriggerAlarmCount.Text = "Licznik alarmu:"
        LabelMITriggerAlarmCount.Location = New System.Drawing.Point(43, 94)
        ' トリガー - 駆動禁止回数
        LabelMITriggerStopCount.Text = "Licznik zatrzymania:"
        ' "Licznik zatrzymania:" is the widest stop caption, so the Polish stop labels start at x
        ' 10.
        LabelMITriggerStopCount.Location = New System.Drawing.Point(10, 126)

        'メンテナンス - クラッチカウントラベル
        LabelMIClutchCount.Text = "Ustawienia licznikia aktywacji sprzęgła"
        'クラッチ - モード
        LabelMIClutchMode.Text = "Tryb:"
        LabelMIClutchMode.Location = New System.Drawing.Point(105, 198)
        'クラッチ - アラーム回数
        LabelMIClutchAlarmCount.Text = "Licznik alarmu:"
        LabelMIClutchAlarmCount.Location = New System.Drawing.Point(43, 230)
        ' トリガー - 駆動禁止回数
        LabelMIClutchStopCount.Text = "Licznik zatrzymania:"
        LabelMIClutchStopCount.Location = New System.Drawing.Point(10, 262)

        'メンテナンス - 仕事ＯＫカウントラベル
        LabelMIProcessCount.Text = "Ustawienia licznika operacji ok"
        ' OK- モード
        LabelMIProcessMode.Text = "Tryb:"
        LabelMIProcessMode.Location = New System.Drawing.Point(105, 334)
        'OK- アラーム回数
        LabelMIProcessAlarmCount.Text = "Licznik alarmu:"
        LabelMIProcessAlarmCount.Location = New System.Drawing.Point(43, 366)
        ' OK- 駆動禁止回数
        LabelMIProcessStopCount.Text = "Licznik zatrzymania:"
        LabelMIProcessStopCount.Location = New System.Drawing.Point(10, 397)

        ' メンテナンス設定書込みボタン
        ButtonMIWrite.Text = "Zapisz ustawienia w narzędziu"

        'コンボボックスリスト
        'リストアイテム無効
        LIST_ITEM_OFF = "WYŁ."
        'リストアイテム警告のみ
        LIST_ITEM_ALARM = "Alarm"
        'リストアイテム警告＆駆動禁止
        LIST_ITEM_ALARM_STOP = "Alarm & Stop"

    End Sub

#Region "メソッド"
    ''' <summary>
    ''' ComboBoxKeyPress無効
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComboBoxMITriggerMode_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBoxMITriggerMode.KeyPress
        ' Handled = True drops every typed character, so the mode cannot be edited as free text
        ' and the combo's Text stays one of the three LIST_ITEM strings that the enable rules
        ' compare against.
        e.Handled = True
    End Sub

    ''' <summary>
    ''' ComboBoxClick
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComboBoxMITriggerMode_Click(sender As Object, e As System.EventArgs) Handles ComboBoxMITriggerMode.Click
        ' ドロップダウンリストをアクティブ
        ComboBoxMITriggerMode.DroppedDown = True
    End Sub

    ''' <summary>
    ''' ComboBoxKeyPress無効
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComboBoxMIClutchMode_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBoxMIClutchMode.KeyPress
        ' Same typing block for the clutch combo.
        e.Handled = True
    End Sub

    ''' <summary>
    ''' ComboBoxClick
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComboBoxMIClutchMode_Click(sender As Object, e As System.EventArgs) Handles ComboBoxMIClutchMode.Click
        ' ドロップダウンリストをアクティブ
        ComboBoxMIClutchMode.DroppedDown = True
    End Sub

    ''' <summary>
    ''' ComboBoxKeyPress無効
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComboBoxMIProcessMode_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBoxMIProcessMode.KeyPress
        ' Same typing block for the work OK combo. Together with the Click handlers, the mode is
        ' changed through the opened list.
        e.Handled = True
    End Sub

    ''' <summary>
    ''' ComboBoxClick
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComboBoxMIProcessMode_Click(sender As Object, e As System.EventArgs) Handles ComboBoxMIProcessMode.Click
        ' ドロップダウンリストをアクティブ
        ComboBoxMIProcessMode.DroppedDown = True
    End Sub

#End Region

End Class
