Option Compare Text

Imports System.Runtime.InteropServices

''' <summary>
''' メンテナンス情報クラス
''' </summary>
''' <remarks>
''' メンテナンス情報画面の動作を管理する
''' </remarks>
Public Class MaintenanceInfomation

    '--------------------------------------------------------------------
    ' イベントハンドラー
    '--------------------------------------------------------------------
#Region "イベントハンドラー"
    ''' <summary>
    ''' ロードハンドラ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MaintenanceInfomation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' 選択言語に応じて表示項目の言語を設定する
        SetLanguage()

        '----------------------------------------------------------------
        ' データ設定
        '----------------------------------------------------------------
        ' 総合計情報
        Dim strTotalMaintenanceLastData As New Text.StringBuilder
        ' 警告&停止セレクトモードチェック用
        Dim blAlarmStopModeCheckFlg As Boolean = False
        ' 警告セレクトモードチェック用
        Dim blAlarmModeCheckFlg As Boolean = False
        ' 総打撃時間
        Dim dImpactTimeCount As Double = 0
        ' Scratch values reused for each of the four time fields below: stored seconds become a
        ' TimeSpan, then its standard text, then a whole-hour count that decides whether the day
        ' part must be folded into the hours.
        Dim strTotalImpactTime As String
        Dim TotalIImpactTimeSpan As TimeSpan
        ' 打撃時間計算時に使用
        Dim uiTotalImpactTimeAdjust As UInteger = 0
        Dim ullTotalImpactTimeAdjust As ULong = 0
        ' Holds the position of the first colon in the TimeSpan text; only the text after that
        ' colon survives when the hours are rebuilt.
        Dim pullTotalImpactTimeIncrementCheck As Long = 0
        strTotalImpactTime = ""

        ' 総トリガー回数
        TextBoxMITotalTrigger.Text = UserMode.G_uiTotalMotorDriveCount.ToString
        ' 積算トリガー回数
        TextBoxMITripTrigger.Text = UserMode.G_uiTripMotorDriveCount.ToString
        ' 総オートストップ回数
        TextBoxMITotalAutoStopCount.Text = UserMode.G_uiTotalOkCount.ToString
        ' 積算オートストップ回数
        TextBoxMITripAutoStopCount.Text = UserMode.G_uiTripOkCount.ToString
        ' 総打撃時間
        TotalIImpactTimeSpan = New TimeSpan(0, 0, CInt(UserMode.G_dTotalImpactTime))
        ' TimeSpan.ToString produces [d.]hh:mm:ss, so anything of a day or more carries a day
        ' prefix; 90000 seconds gives "1.01:00:00", which is not a form the time boxes use.
        strTotalImpactTime = TotalIImpactTimeSpan.ToString()
        ' Whole hours including days: 90000 seconds gives a TotalHours of 25, above 23, so the
        ' rewrite below runs; 3600 seconds gives 1 and the plain text is kept.
        ullTotalImpactTimeAdjust = CULng(Math.Floor(TotalIImpactTimeSpan.TotalHours))
        ' 24時間以上の場合
        If ullTotalImpactTimeAdjust > 23 Then
            ' In "1.01:00:00" the first colon sits at index 4, right after the day and hour part,
            ' so the substring taken next is "00:00".
            pullTotalImpactTimeIncrementCheck = strTotalImpactTime.IndexOf(":")
            strTotalImpactTime = strTotalImpactTime.Substring(pullTotalImpactTimeIncrementCheck + 1)
            ' Prefixes the total hour count, turning 90000 seconds into "25:00:00"; this hour
            ' count can exceed two digits, e.g. 360000 seconds shows as "100:00:00".
            strTotalImpactTime = ullTotalImpactTimeAdjust.ToString() + ":" + strTotalImpactTime
        End If
        ' After the fold the box never holds a day separator, which keeps it in the same h:mm:ss
        ' shape the Leave handlers parse.
        TextBoxMITotalImpactTime.Text = strTotalImpactTime

        ' 積算打撃時間
        TotalIImpactTimeSpan = New TimeSpan(0, 0, CInt(UserMode.G_dTripImpactTime))
        ' The trip time goes through the same conversion; 3661 seconds has 1 whole hour, not above
        ' 23, so "01:01:01" is used unchanged.
        strTotalImpactTime = TotalIImpactTimeSpan.ToString()
        ullTotalImpactTimeAdjust = CULng(Math.Floor(TotalIImpactTimeSpan.TotalHours))
        ' 24時間以上の場合
        If ullTotalImpactTimeAdjust > 23 Then
            pullTotalImpactTimeIncrementCheck = strTotalImpactTime.IndexOf(":")
            strTotalImpactTime = strTotalImpactTime.Substring(pullTotalImpactTimeIncrementCheck + 1)
            strTotalImpactTime = ullTotalImpactTimeAdjust.ToString() + ":" + strTotalImpactTime
        End If
        TextBoxMITripImpactTime.Text = strTotalImpactTime

        ' 最終メンテナンスクリア日時
        If 0 = UserMode.G_uiLastMaintenanceYear Then
            ' A stored year of zero leaves the date box empty instead of printing the zero year,
            ' month and day.
            TextBoxMILastDate.Text = String.Empty
        Else
            ' Year, month and day are joined with slashes and no zero padding, so a month of 3 and
            ' a day of 5 appear as "3" and "5".
            strTotalMaintenanceLastData.Append(UserMode.G_uiLastMaintenanceYear)
            strTotalMaintenanceLastData.Append("/")
            strTotalMaintenanceLastData.Append(UserMode.G_uiLastMaintenanceMonth)
            strTotalMaintenanceLastData.Append("/")
            strTotalMaintenanceLastData.Append(UserMode.G_uiLastMaintenanceDay)
            TextBoxMILastDate.Text = strTotalMaintenanceLastData.ToString()
        End If
        ' 全部イネーブルにする
        RadioButtonMIImpactTime.Enabled = True
        ' Every maintenance control is first enabled, and the mode branches below disable what the
        ' stored mode does not use, so the final state comes only from those branches.
        RadioButtonMCAutoStopCount.Enabled = True
        RadioButtonMCTrigger.Enabled = True
        TextBoxMIAlarmTime.Enabled = True
        TextBoxMIStopTime.Enabled = True
        TextBoxMCAlarmCounter.Enabled = True
        TextBoxMCStopCounter.Enabled = True

        ' カウント回数選択
        If "AAAA".Equals(UserMode.G_strCountSelectMode) Then
            ' 警告
            RadioButtonMCAlarm.Checked = True
            blAlarmStopModeCheckFlg = True
            ' In alarm-only count mode the alarm count stays editable and the stop count does not,
            ' the same state RadioButtonMCAlarm_CheckedChanged sets; checking the radio above also
            ' raises that handler when its state changes.
            TextBoxMCStopCounter.Enabled = False
        ElseIf "5555".Equals(UserMode.G_strCountSelectMode) Then
            ' 警告ストップ
            RadioButtonMCAS.Checked = True
            blAlarmStopModeCheckFlg = True
        Else
            ' OFF
            RadioButtonMCOff.Checked = True
            ' Any count mode code other than "AAAA" or "5555" lands here as OFF, which disables
            ' both target radios and both count boxes.
            RadioButtonMCAutoStopCount.Enabled = False
            RadioButtonMCTrigger.Enabled = False
            TextBoxMCAlarmCounter.Enabled = False
            TextBoxMCStopCounter.Enabled = False
        End If

        ' The count target is chosen independently of the mode: "AAAA" selects the trigger count
        ' and every other value selects the auto-stop count, even when the mode is OFF and both
        ' radios are disabled.
        If "AAAA".Equals(UserMode.G_strCountSelectType) Then
            ' トリガー
            RadioButtonMCTrigger.Checked = True
        Else
            ' オートストップ
            RadioButtonMCAutoStopCount.Checked = True
        End If

        ' MaxLength is the digit count of the configured maximum, so a maximum of 50000 allows
        ' five digits; an entry such as 99999 still fits and is reduced later by
        ' TextBoxMCAlarmCounter_Leave.
        TextBoxMCAlarmCounter.MaxLength = UserMode.G_uiCounterSettingMax.ToString.Length()
        TextBoxMCAlarmCounter.Text = UserMode.G_uiAlarmCountSetting.ToString()
        ' オートストップ回数
        TextBoxMCStopCounter.MaxLength = UserMode.G_uiCounterSettingMax.ToString.Length()
        ' When the stored stop count equals 4294967295 the stop box shows the alarm count instead
        ' of that number.
        If UserMode.G_uiStopCounterSetting = "4294967295" Then
            TextBoxMCStopCounter.Text = UserMode.G_uiAlarmCountSetting.ToString()
        Else
            TextBoxMCStopCounter.Text = UserMode.G_uiStopCounterSetting.ToString()
        End If

        ' タイムカウントセレクト
        If "AAAA".Equals(UserMode.G_strTimeSelectMode) Then
            ' 警告
            RadioButtonMIAlarm.Checked = True
            blAlarmStopModeCheckFlg = True
            ' Alarm-only time mode keeps the stop time box disabled, matching
            ' RadioButtonMIAlarm_CheckedChanged.
            TextBoxMIStopTime.Enabled = False
        ElseIf "5555".Equals(UserMode.G_strTimeSelectMode) Then
            ' 警告ストップ
            RadioButtonMIAS.Checked = True
            blAlarmStopModeCheckFlg = True
        Else
            ' OFF
            RadioButtonMIOff.Checked = True
            ' OFF, or any time mode code other than "AAAA" or "5555", disables the impact-time
            ' target and both time boxes.
            RadioButtonMIImpactTime.Enabled = False
            TextBoxMIAlarmTime.Enabled = False
            TextBoxMIStopTime.Enabled = False
        End If

        ' Impact time is the only time target, so it is checked whatever the mode, including OFF.
        RadioButtonMIImpactTime.Checked = True
        ' The maximum is held in seconds, and its digit count is at least that of its hour part,
        ' so adding six characters leaves room for ":mm:ss" after the hours.
        TextBoxMIAlarmTime.MaxLength = UserMode.G_dTimeSettingMax.ToString.Length + 6
        ' Alarm seconds use the same day-folding conversion as the impact times; 360000 seconds
        ' becomes "4.04:00:00" and is then shown as "100:00:00".
        TotalIImpactTimeSpan = New TimeSpan(0, 0, CInt(UserMode.G_dAlarmTimeSetting))
        strTotalImpactTime = TotalIImpactTimeSpan.ToString()
        ullTotalImpactTimeAdjust = CULng(Math.Floor(TotalIImpactTimeSpan.TotalHours))
        ' 24時間以上の場合
        If ullTotalImpactTimeAdjust > 23 Then
            pullTotalImpactTimeIncrementCheck = strTotalImpactTime.IndexOf(":")
            strTotalImpactTime = strTotalImpactTime.Substring(pullTotalImpactTimeIncrementCheck + 1)
            strTotalImpactTime = ullTotalImpactTimeAdjust.ToString() + ":" + strTotalImpactTime
        End If
        TextBoxMIAlarmTime.Text = strTotalImpactTime

        ' 比較用として現在設定値を設定
        UserMode.G_dSetAlarmTimeSettingValue = UserMode.G_dAlarmTimeSetting

        ' The stop box gets the same length limit as the alarm box, so both accept the same
        ' largest typed time.
        TextBoxMIStopTime.MaxLength = UserMode.G_dTimeSettingMax.ToString.Length + 6
        ' A stored stop time equal to 4294967295 is displayed as the alarm time, the same
        ' substitution the stop count uses.
        If UserMode.G_dStopTimeSetting = "4294967295" Then
            TotalIImpactTimeSpan = New TimeSpan(0, 0, CInt(UserMode.G_dAlarmTimeSetting))
        Else
            TotalIImpactTimeSpan = New TimeSpan(0, 0, CInt(UserMode.G_dStopTimeSetting))
        End If
        strTotalImpactTime = TotalIImpactTimeSpan.ToString()
        ullTotalImpactTimeAdjust = CULng(Math.Floor(TotalIImpactTimeSpan.TotalHours))
        ' 24時間以上の場合
        If ullTotalImpactTimeAdjust > 23 Then
            pullTotalImpactTimeIncrementCheck = strTotalImpactTime.IndexOf(":")
            strTotalImpactTime = strTotalImpactTime.Substring(pullTotalImpactTimeIncrementCheck + 1)
            strTotalImpactTime = ullTotalImpactTimeAdjust.ToString() + ":" + strTotalImpactTime
        End If
        TextBoxMIStopTime.Text = strTotalImpactTime

        ' 比較用として現在設定値を設定
        If UserMode.G_dStopTimeSetting = "4294967295" Then
            ' The comparison copy takes the same substitution as the display, so the Leave
            ' handlers compare against the seconds the user actually sees in the stop box.
            UserMode.G_dSetStopTimeSettingValue = UserMode.G_dAlarmTimeSetting
        Else
            UserMode.G_dSetStopTimeSettingValue = UserMode.G_dStopTimeSetting
        End If

        ' メンテナンスグループを無効状態にする
        GroupBoxMIMaintenance.Enabled = False

        ' [積算情報クリア]ボタンにフォーカスを設定する
        ButtonMITripClear.Select()
    End Sub

    ''' <summary>
    ''' デバイス通知イベント
    ''' </summary>
    ''' <param name="m"></param>
    ''' <remarks></remarks>
    Protected Overrides Sub WndProc(ByRef m As Message)
        ' A CommonLib instance is created for each message, since both the port release and the
        ' error log below go through it.
        Dim Common As New CommonLib
        Dim VolumeName As RalsanexForm.DEV_BROADCAST_VOLUME

        Try
            Select Case m.Msg

                ' Only WM_DEVICECHANGE is inspected; every message, this one included, still goes
                ' on to MyBase.WndProc unless an exception is raised first.
                Case RalsanexForm.WM_DEVICECHANGE

                    VolumeName = New RalsanexForm.DEV_BROADCAST_VOLUME

                    ' LParam is copied into a DEV_BROADCAST_VOLUME, and only its dbcv_devicetype
                    ' field is used, to set volume notifications apart from all other device
                    ' types.
                    VolumeName = CType(Marshal.PtrToStructure(m.LParam, GetType(RalsanexForm.DEV_BROADCAST_VOLUME)), RalsanexForm.DEV_BROADCAST_VOLUME)

                    'デバイス種別が「DBT_DEVTYP_VOLUME」以外の場合
                    If VolumeName.dbcv_devicetype <> RalsanexForm.DBT_DEVTYP_VOLUME Then

                        ' The port check runs only when a port number has been chosen; with an
                        ' empty or null G_strPortNum the message is passed on without any port
                        ' activity.
                        If False = String.IsNullOrEmpty(RalsanexForm.G_strPortNum) Then
                            'COMポートオープン
                            RalsanexForm.SerialPortMF.Open()

                            ' Opening the port acts as a probe: if it does not end up open the
                            ' dialog closes, and if it does open it is released again straight
                            ' away through SerialPortMFDispose.
                            If False = RalsanexForm.SerialPortMF.IsOpen Then
                                Me.Close()
                            Else
                                Common.SerialPortMFDispose()
                            End If
                        End If
                    End If

            End Select

            ' Handing the message to the base class keeps the form's normal window handling; it is
            ' reached after the device check, including when the probe succeeded.
            MyBase.WndProc(m)

        Catch ex As Exception
            ' A failure while reading the structure or opening the port is logged under the method
            ' name and closes the dialog, and the base WndProc is not called for that message.
            Common.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
            Me.Close()
        End Try
    End Sub


    ''' <summary>
    ''' メンテナンスセレクトモードの状態変更時のイベントハンドラー(OFF)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub RadioButtonMCOff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonMCOff.CheckedChanged

        ' メンテナンスセレクトモード(OFF)選択時処理
        RadioButtonMCTrigger.Enabled = False
        ' CheckedChanged reports both checking and unchecking, so these disables run whenever this
        ' radio changes state; the handler of the other radio that changed runs as well.
        RadioButtonMCAutoStopCount.Enabled = False
        TextBoxMCAlarmCounter.Enabled = False
        TextBoxMCStopCounter.Enabled = False
    End Sub

    ''' <summary>
    ''' メンテナンスセレクトモードの状態変更時のイベントハンドラー(警告)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub RadioButtonMCAlarm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonMCAlarm.CheckedChanged

        ' メンテナンスセレクトモード(警告)選択時処理
        RadioButtonMCTrigger.Enabled = True
        ' Alarm-only count mode: both target radios and the alarm count are editable, and the stop
        ' count is locked.
        RadioButtonMCAutoStopCount.Enabled = True
        TextBoxMCAlarmCounter.Enabled = True
        TextBoxMCStopCounter.Enabled = False
    End Sub

    ''' <summary>
    ''' メンテナンスセレクトモードの状態変更時のイベントハンドラー(警告停止)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub RadioButtonMCAS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonMCAS.CheckedChanged

        ' メンテナンスセレクトモード(警告停止)選択時処理
        RadioButtonMCTrigger.Enabled = True
        ' Alarm-and-stop count mode enables every count control, including the stop count.
        RadioButtonMCAutoStopCount.Enabled = True
        TextBoxMCAlarmCounter.Enabled = True
        TextBoxMCStopCounter.Enabled = True
    End Sub

    ''' <summary>
    ''' タイムセレクトモードの状態変更時のイベントハンドラー(OFF)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub RadioButtonMIOff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonMIOff.CheckedChanged

        ' タイムセレクトモード(OFF)選択時処理
        RadioButtonMIImpactTime.Enabled = False
        ' Time OFF disables the impact-time target and both time boxes; the shared time copies are
        ' not changed by this handler.
        TextBoxMIAlarmTime.Enabled = False
        TextBoxMIStopTime.Enabled = False
    End Sub

    ''' <summary>
    ''' タイムセレクトモードの状態変更時のイベントハンドラー(警告)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub RadioButtonMIAlarm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonMIAlarm.CheckedChanged

        ' タイムセレクトモード(警告)選択時処理
        RadioButtonMIImpactTime.Enabled = True
        ' Alarm-only time mode opens the alarm time box and keeps the stop time box locked.
        TextBoxMIAlarmTime.Enabled = True
        TextBoxMIStopTime.Enabled = False
    End Sub

    ''' <summary>
    ''' タイムセレクトモードの状態変更時のイベントハンドラー(警告停止)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub RadioButtonMIAlarmStop_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonMIAS.CheckedChanged

        ' タイムセレクトモード(警告停止)選択時処理
        RadioButtonMIImpactTime.Enabled = True
        ' Alarm-and-stop time mode enables both time boxes, so the pair can be edited and ordered
        ' by their Leave handlers.
        TextBoxMIAlarmTime.Enabled = True
        TextBoxMIStopTime.Enabled = True
    End Sub

    ''' <summary>
    ''' 積算情報クリアボタンクリック時のイベントハンドラー
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>以下の操作を行う<br/>
    ''' ・積算情報クリアボタン(ButtonMITripClear)が押された場合、積算情報のテキストボックスをクリア</remarks>
    Private Sub ButtonMITripClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMITripClear.Click

        ' 積算情報クリア処理
        TextBoxMITripTrigger.Text = "0"
        ' Only the displayed trip values are reset here; this handler does not change the UserMode
        ' trip fields and does not communicate with the tool.
        TextBoxMITripAutoStopCount.Text = "0"
        ' The trip time is written directly in hh:mm:ss form, the same text the Load conversion
        ' gives for zero seconds.
        TextBoxMITripImpactTime.Text = "00:00:00"

        ' A single DateTime.Now reading feeds both the stored clear date and the shown text, so
        ' the two cannot differ even if the day changes during the handler.
        Dim dateNow As DateTime = DateTime.Now

        ' 最終メンテナンスクリア時日時(年)の設定
        UserMode.G_uiLastMaintenanceYearClear = dateNow.Year
        ' The date parts go into G_uiLastMaintenanceYearClear, MonthClear and DayClear, fields
        ' separate from the G_uiLastMaintenance ones that Load displays.
        UserMode.G_uiLastMaintenanceMonthClear = dateNow.Month
        UserMode.G_uiLastMaintenanceDayClear = dateNow.Day

        ' 最終メンテナンスクリア時日時(年月日)の設定
        Dim sbNow As New Text.StringBuilder
        ' Built in the same unpadded year/month/day form as the Load display, so both paths show
        ' dates alike.
        sbNow.Append(dateNow.Year.ToString())
        sbNow.Append("/")
        sbNow.Append(dateNow.Month.ToString())
        sbNow.Append("/")
        sbNow.Append(dateNow.Day.ToString())
        TextBoxMILastDate.Text = sbNow.ToString

        ' This is the only place in the form that enables the maintenance group, so its settings
        ' can be edited only after the trip information has been cleared.
        GroupBoxMIMaintenance.Enabled = True

    End Sub

    ''' <summary>
    ''' ツール書込みボタンクリック時のイベントハンドラー
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks> 
    ''' 以下の操作を行う <br/>
    ''' 入力された値をツールに反映する<br/>
    ''' </remarks>
    Private Sub ButtonMIWrite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMIWrite.Click

        ' Result of the last tool call: 0 is success, and it alone leads to the completion box and
        ' the success text at the end.
        Dim iRet As Integer = 0
        ' Counts how often the write returned 1, so one basic-info refresh and retry is allowed
        ' before giving up.
        Dim iCounter As Integer = 0
        Dim oUsbBasicInfo As UsbBasicInfo
        Dim oUserMode As UserMode
        Dim Common As CommonLib
        Dim liststrTemp As List(Of String)

        oUserMode = New UserMode
        oUsbBasicInfo = New UsbBasicInfo
        Common = New CommonLib
        ' An empty list passed along with each status text to OutputErrMsg.
        liststrTemp = New List(Of String)
        Common.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, "Start", String.Empty)

        ' 選択言語に応じて通信中を表示
        If Language.G_iLanguage = 0 Then
            ' The status line shows a progress text picked by language index; indexes 0 to 2 share
            ' the English text, and an index outside 0 to 10 shows nothing.
            RalsanexForm.OutputErrMsg("Communication" & ChrW(&H2026), liststrTemp)
        ElseIf Language.G_iLanguage = 1 Then
            RalsanexForm.OutputErrMsg("Communication" & ChrW(&H2026), liststrTemp)
        ElseIf Language.G_iLanguage = 2 Then
            RalsanexForm.OutputErrMsg("Communication" & ChrW(&H2026), liststrTemp)
        ElseIf Language.G_iLanguage = 3 Then
            RalsanexForm.OutputErrMsg("Kommunikation" & ChrW(&H2026), liststrTemp)
        ElseIf Language.G_iLanguage = 4 Then
            RalsanexForm.OutputErrMsg("Comunicazione" & ChrW(&H2026), liststrTemp)
        ElseIf Language.G_iLanguage = 5 Then
            RalsanexForm.OutputErrMsg("Communicatie***", liststrTemp)
        ElseIf Language.G_iLanguage = 6 Then
            RalsanexForm.OutputErrMsg("Comunicación" & ChrW(&H2026), liststrTemp)
        ElseIf Language.G_iLanguage = 7 Then
            RalsanexForm.OutputErrMsg("Comunicação" & ChrW(&H2026), liststrTemp)
        ElseIf Language.G_iLanguage = 8 Then
            RalsanexForm.OutputErrMsg("通信中" & ChrW(&H2026), liststrTemp)
        ElseIf Language.G_iLanguage = 9 Then
            RalsanexForm.OutputErrMsg("การสื่อสาร...", liststrTemp)
        ElseIf Language.G_iLanguage = 10 Then
            RalsanexForm.OutputErrMsg("Komunikasi" & ChrW(&H2026), liststrTemp)
        End If
        ' The whole dialog is disabled and the wait cursor shown for the exchange; both are
        ' restored after the Try block, on success, on a reported failure and after an exception.
        Me.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        Try

            ' Retry loop: a result of 1 leads to a basic-info refresh and another write, and any
            ' other result ends the loop.
            Do
                '基本情報表示時保持データを更新
                iRet = oUserMode.UserModeWriteMaintenanceMain(RalsanexForm)

                ' Trace: first write returns 1, the counter becomes 1, the refresh returns 0, and
                ' the second write returns 0 and ends the loop as a success; had it returned 1
                ' again, the counter check below would stop it.
                If 1 = iRet Then
                    iCounter = iCounter + 1

                    ' A second result of 1 stops the loop with iRet still 1, which the mapping
                    ' below reports as an invalid command.
                    If 2 <= iCounter Then
                        Common.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, _
                                         "UserModeWriteMaintenanceMain error", _
                                         iRet.ToString())
                        Exit Do
                    End If
                    ' UserModeでは基本情報が取得できないため、NomalModeに変更
                    iRet = oUsbBasicInfo.UsbBasicInfoMain(RalsanexForm)

                    ' A failed refresh replaces iRet with the UsbBasicInfoMain code, so the
                    ' message chosen below reflects that code rather than the write's.
                    If 0 <> iRet Then
                        Common.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, _
                                         "UsbBasicInfoMain error", _
                                         iRet.ToString())
                        Exit Do
                    End If
                    ' 情報を再表示
                    RalsanexForm.TextBoxModel.Text = UsbBasicInfo.G_structProductInfo.strModelNo
                    ' The main form's model, serial, tool and control boxes are updated from
                    ' G_structProductInfo before the write is tried again.
                    RalsanexForm.TextBoxID.Text = UsbBasicInfo.G_structProductInfo.strSerialNo
                    RalsanexForm.TextBoxTool.Text = UsbBasicInfo.G_structProductInfo.strToolNo
                    RalsanexForm.TextBoxControl.Text = UsbBasicInfo.G_structProductInfo.strCtrlNo
                Else
                    ' Only -1 is logged inside the loop; 0 and every other code leave silently and
                    ' are reported after it.
                    If -1 = iRet Then
                        Common.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, _
                                             "UserModeWriteMaintenanceMain error", _
                                             iRet.ToString())
                    End If
                    Exit Do
                End If
            Loop

            ' Maps the final code to a message: -1 communication error, 3 version mismatch, 4
            ' category mismatch, and anything else, including 1, the invalid-command text.
            If 0 <> iRet Then
                If -1 = iRet Then
                    MessageBox.Show(My.Resources.MSG_ERR_COMMUNICATE, My.Resources.MSG_TITLE, _
                                        MessageBoxButtons.OK)
                ElseIf 3 = iRet Then
                    MessageBox.Show(My.Resources.MSG_ERR_VERSION_MISMATCH, My.Resources.MSG_TITLE, _
                                        MessageBoxButtons.OK)
                ElseIf 4 = iRet Then
                    MessageBox.Show(My.Resources.MSG_ERR_CATEGOLY_INCONNECT, My.Resources.MSG_TITLE, _
                                        MessageBoxButtons.OK)
                Else
                    MessageBox.Show(My.Resources.MSG_ERR_INVALID_COMMAND, My.Resources.MSG_TITLE, _
                                    MessageBoxButtons.OK)
                End If
                ' Each non-zero outcome is logged once more with its code under the same text,
                ' whichever call produced the code.
                Common.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, _
                                         "UserModeWriteMaintenanceMain error", _
                                         iRet.ToString())
            End If

            ' This runs after failures as well as success; the Catch issues it after an exception.
            oUserMode.ExecDischargeRelease(RalsanexForm)

        Catch ex As Exception
            Common.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, _
                             String.Empty)
            ' An exception counts as a failure, so neither the completion box nor the success text
            ' is shown. It is shown as a communication error, and the release is issued as well.
            iRet = -1
            MessageBox.Show(My.Resources.MSG_ERR_COMMUNICATE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            oUserMode.ExecDischargeRelease(RalsanexForm)
        End Try
        ' 正常完了時の処理
        If 0 = iRet Then
            ' Completion is reported only when the last call returned 0; a loop exit with any
            ' other code skips it.
            MessageBox.Show(My.Resources.MSG_INFO_WRITE_COMPLETE, My.Resources.MSG_TITLE, _
                           MessageBoxButtons.OK)

        End If
        ' The dialog is enabled again on every path, before the success text, so it is usable once
        ' the message boxes are closed.
        Me.Enabled = True
        ' The success text replaces the progress text only on success; after a failure this form
        ' writes no second status text.
        If 0 = iRet Then
            ' 選択言語に応じて通信完了表示する
            If Language.G_iLanguage = 0 Then
                ' Indexes 0 and 1 both use the English text, and an index outside 0 to 10 writes
                ' nothing.
                RalsanexForm.OutputErrMsg("Success!", liststrTemp)
            ElseIf Language.G_iLanguage = 1 Then
                RalsanexForm.OutputErrMsg("Success!", liststrTemp)
            ElseIf Language.G_iLanguage = 2 Then
                RalsanexForm.OutputErrMsg("Succès!", liststrTemp)
            ElseIf Language.G_iLanguage = 3 Then
                RalsanexForm.OutputErrMsg("Erfolgreich", liststrTemp)
            ElseIf Language.G_iLanguage = 4 Then
                RalsanexForm.OutputErrMsg("Successo!", liststrTemp)
            ElseIf Language.G_iLanguage = 5 Then
                RalsanexForm.OutputErrMsg("Succes!", liststrTemp)
            ElseIf Language.G_iLanguage = 6 Then
                RalsanexForm.OutputErrMsg("¡Éxito!", liststrTemp)
            ElseIf Language.G_iLanguage = 7 Then
                RalsanexForm.OutputErrMsg("Sucesso!", liststrTemp)
            ElseIf Language.G_iLanguage = 8 Then
                RalsanexForm.OutputErrMsg("成功！", liststrTemp)
            ElseIf Language.G_iLanguage = 9 Then
                RalsanexForm.OutputErrMsg("สำเร็จ!", liststrTemp)
            ElseIf Language.G_iLanguage = 10 Then
                RalsanexForm.OutputErrMsg("Keberhasilan!", liststrTemp)
            End If
        End If
        ' The cursor is reset last, after any success text has been written to the main form.
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' 総合計オートストップ回数設定テキストボックスキー押下時イベントハンドラー
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TextBoxMITotalOK_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxMITotalAutoStopCount.KeyPress
        Dim iKeyValue As Integer

        ' Asc gives the character code, so 48 to 57 are the digits 0 to 9 and 8 is backspace.
        iKeyValue = Asc(e.KeyChar)

        ' Setting Handled drops the key, so only digits and backspace reach the box; typing "a" or
        ' "-" leaves the text unchanged.
        If False = ((48 <= iKeyValue) And (iKeyValue <= 57)) Then
            ' 0～9のキー入力のみ許可する以外の文字の入力され場合
            If (8 <> iKeyValue) Then
                ' BS(back space)のキー入力のみ許可する以外の文字の入力され場合
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' 積算オートストップ回数設定テキストボックスキー押下時イベントハンドラー
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TextBoxMITripOK_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxMITripAutoStopCount.KeyPress
        ' The same digit-and-backspace filter as the total auto-stop box, applied to the trip
        ' auto-stop box.
        Dim iKeyValue As Integer

        iKeyValue = Asc(e.KeyChar)

        If False = ((48 <= iKeyValue) And (iKeyValue <= 57)) Then
            ' 0～9のキー入力のみ許可する以外の文字の入力され場合
            If (8 <> iKeyValue) Then
                ' BS(back space)のキー入力のみ許可する以外の文字の入力され場合
                e.Handled = True
            End If
        End If
    End Sub


    ''' <summary>
    ''' メンテナンスカウント回数警告回数設定テキストボックスキー押下時イベントハンドラー
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TextBoxMCAlarmCounter_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles TextBoxMCAlarmCounter.KeyPress

        ' Digits and backspace only; the numeric range and the order against the stop count are
        ' enforced later by TextBoxMCAlarmCounter_Leave.
        Dim iKeyValue As Integer

        iKeyValue = Asc(e.KeyChar)

        If False = ((48 <= iKeyValue) And (iKeyValue <= 57)) Then
            ' 0～9のキー入力のみ許可する以外の文字の入力され場合
            If (8 <> iKeyValue) Then
                ' BS(back space)のキー入力のみ許可する以外の文字の入力され場合
                e.Handled = True
            End If
        End If

    End Sub


    ''' <summary>
    ''' メンテナンスカウント回数警告回数設定テキストボックスフォーカス移動時イベントハンドラー
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TextBoxMCAlarmCounter_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles TextBoxMCAlarmCounter.Leave
        Dim strValue As String
        Dim ullIntValue As ULong
        Dim ullIntStopValue As ULong

        strValue = TextBoxMCAlarmCounter.Text
        ' An empty box becomes "0" and the handler returns before any comparison, so the stop
        ' count is left as it is.
        If "" = strValue Then
            ' 入力なしの場合
            TextBoxMCAlarmCounter.Text = "0"
            Exit Sub
        End If

        ' Both boxes are read as UInt64, so even a number above the UInteger range compares
        ' correctly with the maximum.
        ullIntValue = Convert.ToUInt64(TextBoxMCAlarmCounter.Text)
        ullIntStopValue = Convert.ToUInt64(TextBoxMCStopCounter.Text)
        ' Clamp: with a maximum of 50000, an entry of 70000 is rewritten as 50000 and that value
        ' is the one used for the ordering check below.
        If UserMode.G_uiCounterSettingMax < ullIntValue Then
            TextBoxMCAlarmCounter.Text = UserMode.G_uiCounterSettingMax.ToString()
            ullIntValue = UserMode.G_uiCounterSettingMax.ToString()
        End If
        ' A larger alarm count raises the stop count to match: alarm 300 with stop 200 leaves both
        ' boxes at 300.
        If ullIntStopValue < ullIntValue Then
            TextBoxMCStopCounter.Text = ullIntValue
        End If

    End Sub

    ''' <summary>
    ''' メンテナンスカウント回数オートストップ回数設定テキストボックスキー押下時イベントハンドラー
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TextBoxMCStopCounter_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles TextBoxMCStopCounter.KeyPress

        ' Digits and backspace only; the range and the ordering against the alarm count are
        ' checked in TextBoxMCStopCounter_Leave.
        Dim iKeyValue As Integer

        iKeyValue = Asc(e.KeyChar)

        If False = ((48 <= iKeyValue) And (iKeyValue <= 57)) Then
            ' 0～9のキー入力のみ許可する以外の文字の入力され場合
            If (8 <> iKeyValue) Then
                ' BS(back space)のキー入力のみ許可する以外の文字の入力され場合
                e.Handled = True
            End If
        End If

    End Sub


    ''' <summary>
    ''' メンテナンスカウント回数オートストップ回数設定テキストボックスフォーカス移動時イベントハンドラー
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TextBoxMCStopCounter_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles TextBoxMCStopCounter.Leave
        Dim strValue As String
        Dim ullIntValue As ULong
        Dim ullIntStopValue As ULong

        strValue = TextBoxMCStopCounter.Text
        If "" = strValue Then
            ' 入力なしの場合
            TextBoxMCStopCounter.Text = "0"
            ' Clearing the stop count also zeroes the alarm count, so the pair stays ordered with
            ' both at zero.
            TextBoxMCAlarmCounter.Text = "0"
            Exit Sub
        End If

        ullIntValue = Convert.ToUInt64(TextBoxMCAlarmCounter.Text)
        ullIntStopValue = Convert.ToUInt64(TextBoxMCStopCounter.Text)
        ' The stop count is clamped to the shared maximum before the comparison, in the same way
        ' as the alarm count.
        If (UserMode.G_uiCounterSettingMax < ullIntStopValue) Then
            ' 上限値より大きい場合、上限値を設定する
            TextBoxMCStopCounter.Text = UserMode.G_uiCounterSettingMax.ToString()
            ullIntStopValue = UserMode.G_uiCounterSettingMax.ToString()
        End If
        ' A stop count below the alarm count pulls the alarm down: stop 150 with alarm 300 leaves
        ' both boxes at 150.
        If ullIntStopValue < ullIntValue Then
            TextBoxMCAlarmCounter.Text = ullIntStopValue
        End If

    End Sub

    ''' <summary>
    ''' メンテナンス設定時間警告時間設定テキストボックスキー押下時イベントハンドラー
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TextBoxMICounter_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles TextBoxMIAlarmTime.KeyPress

        Dim iKeyValue As Integer
        Dim iIndexPos As Long = 0
        Dim strTextBoxMIAlarmTimeValue As String
        Dim ullTextBoxMIAlarmTimeSepCnt As UInt64 = 0

        iKeyValue = Asc(e.KeyChar)

        ' Colons already in the box are counted, stopping at two, by one search and a second
        ' search in the text after the first colon; "12:30" gives 1 and "1:2:3" gives 2.
        strTextBoxMIAlarmTimeValue = TextBoxMIAlarmTime.Text
        ' キーの総数を確認するため、コロンを除外する
        iIndexPos = strTextBoxMIAlarmTimeValue.IndexOf(":")
        If -1 <> iIndexPos Then
            ullTextBoxMIAlarmTimeSepCnt = 1
            strTextBoxMIAlarmTimeValue = strTextBoxMIAlarmTimeValue.Substring(iIndexPos + 1)
            iIndexPos = strTextBoxMIAlarmTimeValue.IndexOf(":")
            If -1 <> iIndexPos Then
                ullTextBoxMIAlarmTimeSepCnt = 2
            End If
        End If

        ' Digits and backspace always pass; a colon passes only while fewer than two are present,
        ' so a third colon and every other key are dropped.
        If False = ((48 <= iKeyValue) And (iKeyValue <= 57)) Then
            ' 0～9のキー入力のみ許可する以外の文字の入力され場合
            If (8 <> iKeyValue) Then
                ' BS(back space)のキー入力のみ許可する以外の文字の入力され場合

                If (58 = iKeyValue) And (2 <> ullTextBoxMIAlarmTimeSepCnt) Then
                    ' 「:」のキー入力で「:」の数が2ではない場合
                Else
                    e.Handled = True
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' メンテナンス設定時間警告時間設定テキストボックスフォーカス移動時イベントハンドラー
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TextBoxMICounter_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles TextBoxMIAlarmTime.Leave
        Dim strTextBoxMIAlarmTimeValue As String
        Dim iIndexPos As Long
        ' Holds the typed hour, minute and second pieces at indexes 0, 1 and 2.
        Dim strAlarmTime(2) As String
        Dim strTextBoxMIStopTimeValue As String
        Dim strTextBoxMIAlarmTimeSpan As TimeSpan
        Dim ullTextBoxMIAlarmTimeVal As UInt64 = 0

        Dim ullTimeH As UInt64 = 0
        Dim ullTimeM As UInt64 = 0
        Dim ullTimeS As UInt64 = 0

        ' The stop time in seconds, taken from the shared comparison copy rather than from the
        ' stop box text.
        Dim ullTextBoxMICounterStopVal As UInt64 = 0

        strTextBoxMIAlarmTimeValue = TextBoxMIAlarmTime.Text

        ' An empty box becomes "00:00:00" and the shared alarm copy is reset to 0; the stop time
        ' is not touched.
        If "" = strTextBoxMIAlarmTimeValue Then
            ' 入力なしの場合
            TextBoxMIAlarmTime.Text = "00:00:00"
            UserMode.G_dSetAlarmTimeSettingValue = 0
            Exit Sub
        End If
        strTextBoxMIStopTimeValue = TextBoxMIStopTime.Text
        iIndexPos = 0

        ' 「:」の数
        Dim ullAlramCreMax As UInt64 = 0
        Dim ullCreMax As UInt64 = 0
        Dim strTmp As String

        ' Colons in the entered text, capped at two, decide which parts were typed: none means
        ' seconds only, one means minutes and seconds, two means hours, minutes and seconds.
        strTmp = TextBoxMIAlarmTime.Text
        iIndexPos = strTmp.IndexOf(":")
        If -1 <> iIndexPos Then
            ullAlramCreMax = 1
            strTmp = strTmp.Substring(iIndexPos + 1)
            iIndexPos = strTmp.IndexOf(":")
            If -1 <> iIndexPos Then
                ullAlramCreMax = 2
            End If
        End If

        ' ullCreMax is a countdown used up by the parsing steps, while ullAlramCreMax keeps the
        ' original colon count for the final assembly.
        ullCreMax = ullAlramCreMax


        ' Hours step: the text before the first colon becomes the hour piece, and the rest moves
        ' on to the minutes step.
        If ullCreMax = 2 Then
            iIndexPos = strTextBoxMIAlarmTimeValue.IndexOf(":")

            ' For "::5" the first colon is at index 0, so the hour piece becomes "00".
            If 0 = iIndexPos Then
                strAlarmTime(0) = "00"
            Else
                strAlarmTime(0) = Mid(strTextBoxMIAlarmTimeValue, 1, iIndexPos)
            End If

            strTextBoxMIAlarmTimeValue = strTextBoxMIAlarmTimeValue.Substring(iIndexPos + 1)

            strTmp = Mid(strTextBoxMIAlarmTimeValue, 1, 1)

            ' An empty minute part, as in "1::5", is filled with "00" so the minutes step still
            ' finds digits before its colon.
            If strTmp = ":" Then
                strTextBoxMIAlarmTimeValue = "00" & strTextBoxMIAlarmTimeValue
            End If

            ullTimeH = Convert.ToUInt32(strAlarmTime(0), 10)
            ullCreMax = ullCreMax - 1
        End If

        ' Minutes step: the same split on the next colon; an empty seconds part left after it, as
        ' in "2:", becomes "00".
        If ullCreMax = 1 Then
            iIndexPos = strTextBoxMIAlarmTimeValue.IndexOf(":")

            If 0 = iIndexPos Then
                strAlarmTime(1) = "00"
            Else
                strAlarmTime(1) = Mid(strTextBoxMIAlarmTimeValue, 1, iIndexPos)
            End If

            strTextBoxMIAlarmTimeValue = strTextBoxMIAlarmTimeValue.Substring(iIndexPos + 1)

            If strTextBoxMIAlarmTimeValue = "" Then
                strTextBoxMIAlarmTimeValue = "00"
            End If


            ullTimeM = Convert.ToUInt32(strAlarmTime(1), 10)

            ullCreMax = ullCreMax - 1
        End If
        ' The Try covers the seconds conversion and the TimeSpan build, and an OverflowException
        ' in it falls back to the maximum time.
        Try
        If ullCreMax = 0 Then
            strAlarmTime(2) = strTextBoxMIAlarmTimeValue
            ullTimeS = Convert.ToUInt32(strAlarmTime(2), 10)
        End If

        ' The pieces are read again according to the original colon count, so parts that were not
        ' typed are forced to zero.
        If ullAlramCreMax = 2 Then
            ullTimeH = Convert.ToUInt32(strAlarmTime(0), 10)
            ullTimeM = Convert.ToUInt32(strAlarmTime(1), 10)
            ullTimeS = Convert.ToUInt32(strAlarmTime(2), 10)
        ElseIf ullAlramCreMax = 1 Then
            ullTimeH = CUInt(0)
            ullTimeM = Convert.ToUInt32(strAlarmTime(1), 10)
            ullTimeS = Convert.ToUInt32(strAlarmTime(2), 10)
        Else
            ullTimeH = CUInt(0)
            ullTimeM = CUInt(0)
            ullTimeS = Convert.ToUInt32(strAlarmTime(2), 10)
        End If

        ' Traces: "1:2:3" becomes 1 h 2 min 3 s, "2:" becomes 2 min, and "90" becomes 90 s, which
        ' the TimeSpan normalises to 1 min 30 s.
        strTextBoxMIAlarmTimeSpan = New TimeSpan(ullTimeH, ullTimeM, ullTimeS)
        Catch ex As OverflowException
            ' A value too large to convert is above the maximum, so the maximum is used.
            strTextBoxMIAlarmTimeSpan = New TimeSpan(0, 0, CInt(UserMode.G_dTimeSettingMax))
        End Try

        ' The total in seconds is the value checked against the limit and stored for the stop-time
        ' comparison.
        ullTextBoxMIAlarmTimeVal = Convert.ToUInt64(strTextBoxMIAlarmTimeSpan.TotalSeconds)

        ' 文字列秒を時、分、秒の形成にする
        strTextBoxMIAlarmTimeValue = strTextBoxMIAlarmTimeSpan.ToString()

        ' 24時間以上に対応対策
        ullTimeH = CULng(Math.Floor(strTextBoxMIAlarmTimeSpan.TotalHours))

        ' 24時間以上の場合
        If ullTimeH > 23 Then
            ' The same day folding as on Load: "90" is written back as "00:01:30" and 100 hours as
            ' "100:00:00".
            iIndexPos = strTextBoxMIAlarmTimeValue.IndexOf(":")
            strTextBoxMIAlarmTimeValue = strTextBoxMIAlarmTimeValue.Substring(iIndexPos + 1)
            strTextBoxMIAlarmTimeValue = ullTimeH.ToString & ":" & strTextBoxMIAlarmTimeValue
        End If

        ' The box is rewritten in normalised form even when the value is clamped just below.
        TextBoxMIAlarmTime.Text = strTextBoxMIAlarmTimeValue

        ullTimeH = CUInt(0)
        ullTimeM = CUInt(0)
        ' The stop bound comes from G_dSetStopTimeSettingValue, kept in seconds by Load and by the
        ' stop Leave handler.
        ullTimeS = CULng(UserMode.G_dSetStopTimeSettingValue)
        strTextBoxMIAlarmTimeSpan = New TimeSpan(ullTimeH, ullTimeM, ullTimeS)
        ullTextBoxMICounterStopVal = Convert.ToUInt64(strTextBoxMIAlarmTimeSpan.TotalSeconds)

        ' Above the maximum, both the text and the seconds value are replaced by the maximum
        ' before the value is stored.
        If UserMode.G_dTimeSettingMax < ullTextBoxMIAlarmTimeVal Then '上限値より大きい場合、上限値を設定する
            strTextBoxMIAlarmTimeSpan = New TimeSpan(0, 0, CInt(UserMode.G_dTimeSettingMax))
            strTextBoxMIAlarmTimeValue = strTextBoxMIAlarmTimeSpan.ToString

            ullTimeH = CULng(Math.Floor(strTextBoxMIAlarmTimeSpan.TotalHours))

            If ullTimeH > 23 Then

                iIndexPos = strTextBoxMIAlarmTimeValue.IndexOf(":")
                strTextBoxMIAlarmTimeValue = strTextBoxMIAlarmTimeValue.Substring(iIndexPos + 1)
                strTextBoxMIAlarmTimeValue = ullTimeH.ToString & ":" & strTextBoxMIAlarmTimeValue
            End If
            TextBoxMIAlarmTime.Text = strTextBoxMIAlarmTimeValue
            ' The stored seconds come from the maximum's text form, so the ordering check below
            ' uses the clamped value.
            ullTextBoxMIAlarmTimeVal = CULng(UserMode.G_dTimeSettingMax.ToString())

        End If

        ' The shared alarm copy is updated here; the stop Leave handler reads it as its lower
        ' bound.
        UserMode.G_dSetAlarmTimeSettingValue = ullTextBoxMIAlarmTimeVal

        ' When the alarm now exceeds the stop time, the stop box is raised to the alarm: alarm
        ' 7200 s against stop 3600 s leaves both boxes showing "02:00:00".
        If ullTextBoxMICounterStopVal < ullTextBoxMIAlarmTimeVal Then
            strTextBoxMIAlarmTimeSpan = New TimeSpan(0, 0, CInt(ullTextBoxMIAlarmTimeVal))
            strTextBoxMIAlarmTimeValue = strTextBoxMIAlarmTimeSpan.ToString

            ullTimeH = CULng(Math.Floor(strTextBoxMIAlarmTimeSpan.TotalHours))

            ' 24時間以上の場合
            If ullTimeH > 23 Then

                iIndexPos = strTextBoxMIAlarmTimeValue.IndexOf(":")
                strTextBoxMIAlarmTimeValue = strTextBoxMIAlarmTimeValue.Substring(iIndexPos + 1)
                strTextBoxMIAlarmTimeValue = ullTimeH.ToString & ":" & strTextBoxMIAlarmTimeValue
            End If
            TextBoxMIStopTime.Text = strTextBoxMIAlarmTimeValue
            ' The stop copy takes the alarm seconds just stored, keeping the two shared values in
            ' order.
            UserMode.G_dSetStopTimeSettingValue = UserMode.G_dSetAlarmTimeSettingValue
        End If

    End Sub


    ''' <summary>
    ''' メンテナンス設定時間停止時間設定テキストボックスキー押下時イベントハンドラー
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TextBoxMIStopCounter_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles TextBoxMIStopTime.KeyPress

        Dim iKeyValue As Integer
        Dim iIndexPos As Long = 0
        Dim strTextBoxMIStopTimeValue As String
        Dim ullTextBoxMIStopTimeSepCnt As UInt64 = 0

        iKeyValue = Asc(e.KeyChar)

        ' Same colon count as in the alarm box, capped at two, so a third colon can be refused.
        strTextBoxMIStopTimeValue = TextBoxMIStopTime.Text
        ' キーの総数を確認するため、コロンを除外する
        iIndexPos = strTextBoxMIStopTimeValue.IndexOf(":")
        If -1 <> iIndexPos Then
            ullTextBoxMIStopTimeSepCnt = 1
            strTextBoxMIStopTimeValue = strTextBoxMIStopTimeValue.Substring(iIndexPos + 1)
            iIndexPos = strTextBoxMIStopTimeValue.IndexOf(":")
            If -1 <> iIndexPos Then
                ullTextBoxMIStopTimeSepCnt = 2
            End If
        End If

        ' Digits and backspace pass; a colon passes only while fewer than two are present, and
        ' every other key is dropped.
        If False = ((48 <= iKeyValue) And (iKeyValue <= 57)) Then
            ' 0～9のキー入力のみ許可する以外の文字の入力され場合
            If (8 <> iKeyValue) Then
                ' BS(back space)のキー入力のみ許可する以外の文字の入力され場合
                If (58 = iKeyValue) And (2 <> ullTextBoxMIStopTimeSepCnt) Then
                    ' 「:」のキー入力で「:」の数が2ではない場合
                Else
                    ' BS(back space)のキー入力のみ許可する以外の文字の入力された場合
                    e.Handled = True
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' メンテナンス設定時間停止時間設定テキストボックスフォーカス移動時イベントハンドラー
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TextBoxMIStopCounter_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles TextBoxMIStopTime.Leave
        Dim strTextBoxMIStopTimeValue As String
        Dim iIndexPos As Long
        ' The same three-piece layout as the alarm parser, here holding the stop hours, minutes
        ' and seconds.
        Dim strAlarmTime(2) As String
        Dim strALarmValue As String

        Dim strTextBoxMIStopTimeSpan As TimeSpan
        Dim ullTextBoxMIStopTimeVal As UInt64 = 0

        Dim ullTimeH As UInt64 = 0
        Dim ullTimeM As UInt64 = 0
        Dim ullTimeS As UInt64 = 0

        Dim ullTextBoxMICounterAlarmVal As UInt64 = 0

        strTextBoxMIStopTimeValue = TextBoxMIStopTime.Text

        ' An empty stop box resets both time boxes and both shared copies to zero, so the alarm
        ' cannot stay above an empty stop.
        If "" = strTextBoxMIStopTimeValue Then
            ' 入力なしの場合
            TextBoxMIStopTime.Text = "00:00:00"
            TextBoxMIAlarmTime.Text = "00:00:00"
            UserMode.G_dSetStopTimeSettingValue = 0
            UserMode.G_dSetAlarmTimeSettingValue = 0
            Exit Sub
        End If

        Dim ullStopCreMax As UInt64 = 0
        Dim ullCreMax As UInt64 = 0
        Dim strTmp As String
        strALarmValue = TextBoxMIAlarmTime.Text
        iIndexPos = 0

        ' The colon count of the stop text, capped at two, selects the same parsing path as
        ' TextBoxMICounter_Leave.
        strTmp = TextBoxMIStopTime.Text
        iIndexPos = strTmp.IndexOf(":")
        If -1 <> iIndexPos Then
            ullStopCreMax = 1
            strTmp = strTmp.Substring(iIndexPos + 1)
            iIndexPos = strTmp.IndexOf(":")
            If -1 <> iIndexPos Then
                ullStopCreMax = 2
            End If
        End If

        ullCreMax = ullStopCreMax

        ' Hours, minutes and seconds are split off as in the alarm parser; "::5" yields 5 s and
        ' "0:90:0" yields 90 min.
        If ullCreMax = 2 Then
            iIndexPos = strTextBoxMIStopTimeValue.IndexOf(":")

            If 0 = iIndexPos Then
                strAlarmTime(0) = "00"
            Else
                strAlarmTime(0) = Mid(strTextBoxMIStopTimeValue, 1, iIndexPos)
            End If

            strTextBoxMIStopTimeValue = strTextBoxMIStopTimeValue.Substring(iIndexPos + 1)

            strTmp = Mid(strTextBoxMIStopTimeValue, 1, 1)

            If strTmp = ":" Then
                strTextBoxMIStopTimeValue = "00" & strTextBoxMIStopTimeValue
            End If

            ullTimeH = Convert.ToUInt32(strAlarmTime(0), 10)
            ullCreMax = ullCreMax - 1
        End If

        If ullCreMax = 1 Then
            iIndexPos = strTextBoxMIStopTimeValue.IndexOf(":")

            If 0 = iIndexPos Then
                strAlarmTime(1) = "00"
            Else
                strAlarmTime(1) = Mid(strTextBoxMIStopTimeValue, 1, iIndexPos)
            End If

            strTextBoxMIStopTimeValue = strTextBoxMIStopTimeValue.Substring(iIndexPos + 1)

            If strTextBoxMIStopTimeValue = "" Then
                strTextBoxMIStopTimeValue = "00"
            End If

            ullTimeM = Convert.ToUInt32(strAlarmTime(1), 10)

            ullCreMax = ullCreMax - 1
        End If
        ' Overflowing digits fall back to the maximum time, as in the alarm handler.
        Try
        If ullCreMax = 0 Then
            strAlarmTime(2) = strTextBoxMIStopTimeValue
            ullTimeS = Convert.ToUInt32(strAlarmTime(2), 10)
        End If

        If ullStopCreMax = 2 Then
            ullTimeH = Convert.ToUInt32(strAlarmTime(0), 10)
            ullTimeM = Convert.ToUInt32(strAlarmTime(1), 10)
            ullTimeS = Convert.ToUInt32(strAlarmTime(2), 10)
        ElseIf ullStopCreMax = 1 Then
            ullTimeH = CUInt(0)
            ullTimeM = Convert.ToUInt32(strAlarmTime(1), 10)
            ullTimeS = Convert.ToUInt32(strAlarmTime(2), 10)
        Else
            ullTimeH = CUInt(0)
            ullTimeM = CUInt(0)
            ullTimeS = Convert.ToUInt32(strAlarmTime(2), 10)
        End If

        strTextBoxMIStopTimeSpan = New TimeSpan(ullTimeH, ullTimeM, ullTimeS)
        Catch ex As OverflowException
            ' A value too large to convert is above the maximum, so the maximum is used.
            strTextBoxMIStopTimeSpan = New TimeSpan(0, 0, CInt(UserMode.G_dTimeSettingMax))
        End Try

        ' Stop time total in seconds, checked against the maximum below.
        ullTextBoxMIStopTimeVal = Convert.ToUInt64(strTextBoxMIStopTimeSpan.TotalSeconds)

        ' 文字列秒を時、分、秒の形成にする
        strTextBoxMIStopTimeValue = strTextBoxMIStopTimeSpan.ToString()

        ullTimeH = CULng(Math.Floor(strTextBoxMIStopTimeSpan.TotalHours))

        ' 24時間以上の場合
        If ullTimeH > 23 Then

            iIndexPos = strTextBoxMIStopTimeValue.IndexOf(":")
            strTextBoxMIStopTimeValue = strTextBoxMIStopTimeValue.Substring(iIndexPos + 1)
            strTextBoxMIStopTimeValue = ullTimeH.ToString & ":" & strTextBoxMIStopTimeValue

        End If

        ' The normalised stop text is written back before clamping, e.g. "0:90:0" is shown as
        ' "01:30:00".
        TextBoxMIStopTime.Text = strTextBoxMIStopTimeValue

        ullTimeH = CUInt(0)
        ullTimeM = CUInt(0)
        ' The alarm bound comes from G_dSetAlarmTimeSettingValue, kept in seconds by Load and by
        ' the alarm Leave handler.
        ullTimeS = CULng(UserMode.G_dSetAlarmTimeSettingValue)

        strTextBoxMIStopTimeSpan = New TimeSpan(ullTimeH, ullTimeM, ullTimeS)
        ullTextBoxMICounterAlarmVal = Convert.ToUInt64(strTextBoxMIStopTimeSpan.TotalSeconds)

        ' Clamp to the shared maximum, as done for the alarm time.
        If UserMode.G_dTimeSettingMax < ullTextBoxMIStopTimeVal Then '上限値より大きい場合、上限値を設定する

            strTextBoxMIStopTimeSpan = New TimeSpan(0, 0, CInt(UserMode.G_dTimeSettingMax))
            strTextBoxMIStopTimeValue = strTextBoxMIStopTimeSpan.ToString

            ullTimeH = CULng(Math.Floor(strTextBoxMIStopTimeSpan.TotalHours))

            If ullTimeH > 23 Then

                iIndexPos = strTextBoxMIStopTimeValue.IndexOf(":")
                strTextBoxMIStopTimeValue = strTextBoxMIStopTimeValue.Substring(iIndexPos + 1)
                strTextBoxMIStopTimeValue = ullTimeH.ToString & ":" & strTextBoxMIStopTimeValue

            End If

            TextBoxMIStopTime.Text = strTextBoxMIStopTimeValue
            ' The clamped stop seconds come from the maximum's text form, so the ordering check
            ' uses them.
            ullTextBoxMIStopTimeVal = UserMode.G_dTimeSettingMax.ToString()
        End If

        ' The shared stop copy is updated; the alarm Leave handler reads it as its upper bound.
        UserMode.G_dSetStopTimeSettingValue = ullTextBoxMIStopTimeVal

        ' A stop time below the alarm pulls the alarm down: stop 1800 s against alarm 3600 s
        ' leaves both boxes showing "00:30:00".
        If ullTextBoxMIStopTimeVal < ullTextBoxMICounterAlarmVal Then
            strTextBoxMIStopTimeSpan = New TimeSpan(0, 0, CInt(ullTextBoxMIStopTimeVal))
            strTextBoxMIStopTimeValue = strTextBoxMIStopTimeSpan.ToString

            ullTimeH = CULng(Math.Floor(strTextBoxMIStopTimeSpan.TotalHours))

            ' 24時間以上の場合
            If ullTimeH > 23 Then

                iIndexPos = strTextBoxMIStopTimeValue.IndexOf(":")
                strTextBoxMIStopTimeValue = strTextBoxMIStopTimeValue.Substring(iIndexPos + 1)
                strTextBoxMIStopTimeValue = ullTimeH.ToString & ":" & strTextBoxMIStopTimeValue
            End If
            TextBoxMIAlarmTime.Text = strTextBoxMIStopTimeValue
            ' The alarm copy follows the stop value, so both shared values match what the boxes
            ' show.
            UserMode.G_dSetAlarmTimeSettingValue = UserMode.G_dSetStopTimeSettingValue
        End If
    End Sub

#End Region

    '--------------------------------------------------------------------
    ' その他メソッド
    '--------------------------------------------------------------------
#Region "その他メソッド"

#Region "言語設定メソッド"
    ''' <summary>
    ''' 選択言語に応じて語学設定するメソッド
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetLanguage()
        ' A language index from 0 to 10 selects one caption set; any other index calls none of
        ' them, leaving the designer texts and positions.
        If Language.G_iLanguage = 0 Then
            SetLanguage_Japanese()
        ElseIf Language.G_iLanguage = 1 Then
            SetLanguage_English()
        ElseIf Language.G_iLanguage = 2 Then
            SetLanguage_French()
        ElseIf Language.G_iLanguage = 3 Then
            SetLanguage_German()
        ElseIf Language.G_iLanguage = 4 Then
            SetLanguage_Italian()
        ElseIf Language.G_iLanguage = 5 Then
            SetLanguage_Dutch()
        ElseIf Language.G_iLanguage = 6 Then
            SetLanguage_Spanish()
        ElseIf Language.G_iLanguage = 7 Then
            SetLanguage_Portuguese()
        ElseIf Language.G_iLanguage = 8 Then
            SetLanguage_Chinese()
        ElseIf Language.G_iLanguage = 9 Then
            SetLanguage_THAI()
        ElseIf Language.G_iLanguage = 10 Then
            SetLanguage_Indonesian()
        End If
    End Sub

    ''' <summary>
    ''' 日本語の語学設定をするメソッド
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetLanguage_Japanese()
        ' Each language method sets the form title, places the same set of labels and target
        ' radios, then fills every caption; the two impact-time labels keep their designer
        ' positions in every language.
        Me.Text = "メンテナンス情報"

        ' Section headings sit at y 0 and only their x changes between languages, e.g. 138 here
        ' against 120 in English.
        LabelTotalIInfo.Location = New Point(138, 0)
        LabelMITotalTrigger.Location = New Point(20, 30)
        LabelMITotalAutoStop.Location = New Point(20, 72)
        ' Moved 2023/10/30 ADD START
        LabelTotalIInfo.Text = "総合計情報"
        LabelMITotalTrigger.Text = "総トリガ回数 :"
        LabelMITotalAutoStop.Text = "総オートストップ回数 :"
        LabelMITotalImpactTime.Text = "総打撃時間 :"
        ' Moved 2023/10/30 ADD END


        LabelTripInfo.Location = New Point(142, 0)
        LabelMITripTrigger.Location = New Point(20, 33)
        LabelMITripAutoStop.Location = New Point(20, 78)
        LabelMILastDate.Location = New Point(20, 168)

        LabelTripInfo.Text = "積算情報"
        LabelMITripTrigger.Text = "積算トリガ回数 :"
        LabelMITripAutoStop.Text = "積算オートストップ回数 :"
        LabelMITripImpactTime.Text = "積算打撃時間 :"
        LabelMILastDate.Text = "最終メンテナンスクリア日時 :"
        ButtonMITripClear.Text = "積算情報クリア "
        ' ADD END 2023/10/30

        LabelMIMaintenance.Location = New Point(140, 0)
        LabelMCSelect.Location = New Point(21, 71)
        RadioButtonMCTrigger.Location = New Point(8, 6)
        RadioButtonMCAutoStopCount.Location = New Point(161, 6)

        ' メンテナンスグループ
        ' MOVED 2023/10/30 ADD START
        LabelMIMaintenance.Text = "メンテナンス警告/駆動禁止設定"
        LabelMaintenanceCountSetting.Text = "メンテナンス設定(回数情報) :"
        LabelMCSelect.Text = "モード選択 :"
        RadioButtonMCOff.Text = "OFF"
        RadioButtonMCAlarm.Text = "警告のみ"
        ' The full-width ＆ is an ordinary character in a caption, so it needs no doubling, unlike
        ' the ASCII && used by other languages.
        RadioButtonMCAS.Text = "警告＆駆動禁止"
        LabelMCType.Text = "対象 :"
        RadioButtonMCTrigger.Text = "トリガ回数"
        RadioButtonMCAutoStopCount.Text = "オートストップ回数"
        LabelMISelect.Location = New Point(21, 249)
        LabelMCAlarmCount.Location = New Point(21, 158)
        LabelMCStopCount.Location = New Point(265, 158)
        LabelMCAlarmCount.Text = "警告回数 :"
        LabelMCStopCount.Text = "駆動禁止回数 :"
        LabelMaintenanceImpactTimeSetting.Text = "メンテナンス設定(時間情報) :"
        LabelMISelect.Text = "モード選択 :"
        RadioButtonMIOff.Text = "OFF"
        RadioButtonMIAlarm.Text = "警告のみ"
        RadioButtonMIAS.Text = "警告＆駆動禁止"
        LabelMIType.Text = "対象 :"
        RadioButtonMIImpactTime.Text = "打撃時間"
        LabelMIAlarmTime.Location = New Point(21, 335)
        LabelMIStopTime.Location = New Point(265, 335)
        LabelMIAlarmTime.Text = "警告時間 :"
        LabelMIStopTime.Text = "駆動禁止時間 :"
        ButtonMIWrite.Text = "メンテナンス設定書込み"
        ' MOVED 2023/10/30 ADD END

    End Sub

    ''' <summary>
    ''' 英語の語学設定をするメソッド
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetLanguage_English()
        ' English captions with the same positions as Japanese except the two upper headings,
        ' which start further left at x 120 and 123.
        Me.Text = "Maintenance information"

        LabelTotalIInfo.Location = New Point(120, 0)
        LabelMITotalTrigger.Location = New Point(20, 30)
        LabelMITotalAutoStop.Location = New Point(20, 72)
        ' Moved 2023/10/30 ADD START
        LabelTotalIInfo.Text = "Total Information"
        LabelMITotalTrigger.Text = "Total Trigger count :"
        LabelMITotalAutoStop.Text = "Total Auto-Stop count :"
        LabelMITotalImpactTime.Text = "Total Impact time :"
        ' Moved 2023/10/30 ADD END


        LabelTripInfo.Location = New Point(123, 0)
        LabelMITripTrigger.Location = New Point(20, 33)
        LabelMITripAutoStop.Location = New Point(20, 78)
        LabelMILastDate.Location = New Point(20, 168)

        LabelTripInfo.Text = "Trip Information"
        LabelMITripTrigger.Text = "Trip Trigger count :"
        LabelMITripAutoStop.Text = "Trip Auto-Stop count :"
        LabelMITripImpactTime.Text = "Trip Impact time :"
        LabelMILastDate.Text = "Last maintenance date :"
        ButtonMITripClear.Text = "Trip Information clear"
        ' ADD END 2023/10/30

        LabelMIMaintenance.Location = New Point(140, 0)
        LabelMCSelect.Location = New Point(21, 71)
        RadioButtonMCTrigger.Location = New Point(8, 6)
        RadioButtonMCAutoStopCount.Location = New Point(161, 6)

        ' メンテナンスグループ
        ' MOVED 2023/10/30 ADD START
        LabelMIMaintenance.Text = "Maintenance alarm / stop setting"
        LabelMaintenanceCountSetting.Text = "Maintenance count setting :"
        LabelMCSelect.Text = "Select Mode :"
        RadioButtonMCOff.Text = "OFF"
        RadioButtonMCAlarm.Text = "Alarm"
        ' && shows a single ampersand, because a lone & in a radio caption marks the next letter
        ' as its access key.
        RadioButtonMCAS.Text = "Alarm && Stop"
        LabelMCType.Text = "Type :"
        RadioButtonMCTrigger.Text = "Trigger count"
        RadioButtonMCAutoStopCount.Text = "Auto-Stop count"
        LabelMISelect.Location = New Point(21, 249)
        LabelMCAlarmCount.Location = New Point(21, 158)
        LabelMCStopCount.Location = New Point(265, 158)
        LabelMCAlarmCount.Text = "Alarm Count :"
        LabelMCStopCount.Text = "Stop Count :"
        LabelMaintenanceImpactTimeSetting.Text = "Maintenance impact time setting :"
        LabelMISelect.Text = "Select Mode :"
        RadioButtonMIOff.Text = "OFF"
        RadioButtonMIAlarm.Text = "Alarm"
        RadioButtonMIAS.Text = "Alarm && Stop"
        LabelMIType.Text = "Type :"
        RadioButtonMIImpactTime.Text = "Impact time"
        LabelMIAlarmTime.Location = New Point(21, 335)
        LabelMIStopTime.Location = New Point(265, 335)
        LabelMIAlarmTime.Text = "Alarm Time :"
        LabelMIStopTime.Text = "Stop Time :"
        ButtonMIWrite.Text = "Write Setting in Tool"
        ' MOVED 2023/10/30 ADD END

    End Sub

    ''' <summary>
    ''' フランス語の語学設定をするメソッド
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetLanguage_French()
        Me.Text = "Informations sur la maintenance"

        LabelTotalIInfo.Location = New Point(120, 0)
        ' The trigger label moves up to y 24, against 30 in English, and its caption is split over
        ' two lines by vbCrLf.
        LabelMITotalTrigger.Location = New Point(20, 24)
        LabelMITotalAutoStop.Location = New Point(20, 72)
        ' Moved 2023/10/30 ADD START
        LabelTotalIInfo.Text = "informations Total"
        LabelMITotalTrigger.Text = "Nombre total d'action" & vbCrLf & "gâchette:"
        LabelMITotalAutoStop.Text = "Nombre total d'arrêts auto:"
        LabelMITotalImpactTime.Text = "Temps total d'impact:"
        ' Moved 2023/10/30 ADD END


        LabelTripInfo.Location = New Point(123, 0)
        LabelMITripTrigger.Location = New Point(20, 27)
        LabelMITripAutoStop.Location = New Point(20, 78)
        ' The last-date label moves up to y 162 along with its caption, which vbCrLf splits over
        ' two lines.
        LabelMILastDate.Location = New Point(20, 162)

        LabelTripInfo.Text = "Cumul informations"
        LabelMITripTrigger.Text = "Nombre période d'action" & vbCrLf & "gâchette:"
        LabelMITripAutoStop.Text = "Cumul auto-stop :"
        LabelMITripImpactTime.Text = "Cumul temps de frappe :"
        LabelMILastDate.Text = "Dernière date" & vbCrLf & "de maintenance:"
        ButtonMITripClear.Text = "Effacer les infos de cumul"
        ' ADD END 2023/10/30

        LabelMIMaintenance.Location = New Point(140, 0)
        LabelMCSelect.Location = New Point(21, 71)
        ' The trigger radio sits at y 0 instead of 6, and its caption is likewise split over two
        ' lines.
        RadioButtonMCTrigger.Location = New Point(8, 0)
        RadioButtonMCAutoStopCount.Location = New Point(161, 6)

        ' メンテナンスグループ
        ' MOVED 2023/10/30 ADD START
        LabelMIMaintenance.Text = "Maintenace alarme / réglage arrêt"
        LabelMaintenanceCountSetting.Text = "Paramètre décompte:"
        LabelMCSelect.Text = "Select Mode :"
        RadioButtonMCOff.Text = "OFF"
        RadioButtonMCAlarm.Text = "Alarme"
        RadioButtonMCAS.Text = "Alarme et Arrêt"
        LabelMCType.Text = "Type :"
        RadioButtonMCTrigger.Text = "Nombre d'action" & vbCrLf & "gâchette:"
        RadioButtonMCAutoStopCount.Text = "Nombre Auto-Stop"
        LabelMISelect.Location = New Point(21, 249)
        LabelMCAlarmCount.Location = New Point(21, 158)
        LabelMCStopCount.Location = New Point(265, 158)
        LabelMCAlarmCount.Text = "Nombre alarme:"
        LabelMCStopCount.Text = "Nombre d'arrêts:"
        LabelMaintenanceImpactTimeSetting.Text = "Réglage du temps de maintenance:"
        LabelMISelect.Text = "Select Mode :"
        RadioButtonMIOff.Text = "OFF"
        RadioButtonMIAlarm.Text = "Alarme"
        RadioButtonMIAS.Text = "Alarme et Arrêt"
        LabelMIType.Text = "Type :"
        RadioButtonMIImpactTime.Text = "Temps d'impacte"
        LabelMIAlarmTime.Location = New Point(21, 335)
        LabelMIStopTime.Location = New Point(265, 335)
        LabelMIAlarmTime.Text = "Temps d'alarme:"
        LabelMIStopTime.Text = "Temps d'arrêt:"
        ButtonMIWrite.Text = "Ecriture de maintenance"
        ' MOVED 2023/10/30 ADD END

    End Sub

    ''' <summary>
    ''' ドイツ語の語学設定をするメソッド
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetLanguage_German()
        ' German captions; the trigger labels use the raised y 24 and 27 positions together with
        ' two-line captions.
        Me.Text = "Wartungsinformation"

        LabelTotalIInfo.Location = New Point(120, 0)
        LabelMITotalTrigger.Location = New Point(20, 24)
        LabelMITotalAutoStop.Location = New Point(20, 72)
        ' Moved 2023/10/30 ADD START
        LabelTotalIInfo.Text = "Gesamtanzeige"
        ' vbCrLf breaks this caption after the counter text, so the word for total appears on a
        ' second line.
        LabelMITotalTrigger.Text = "Zähler Schalterbetätigung" & vbCrLf & "Gesamt:"
        LabelMITotalAutoStop.Text = "Auto-Stop Anzahl Gesamt:"
        LabelMITotalImpactTime.Text = "Schlagzeit Gesamt:"
        ' Moved 2023/10/30 ADD END


        LabelTripInfo.Location = New Point(123, 0)
        LabelMITripTrigger.Location = New Point(20, 27)
        LabelMITripAutoStop.Location = New Point(20, 78)
        LabelMILastDate.Location = New Point(20, 168)

        LabelTripInfo.Text = "Einzelanzeige"
        LabelMITripTrigger.Text = "Zähler Schalterbetätigung" & vbCrLf & "Trip:"
        LabelMITripAutoStop.Text = "Anto-Stop Anzahl:"
        LabelMITripImpactTime.Text = "Schlagzeit:"
        LabelMILastDate.Text = "Zuletzt zurückgesetzt:"
        ButtonMITripClear.Text = "Anzeige löschen"
        ' ADD END 2023/10/30

        LabelMIMaintenance.Location = New Point(140, 0)
        LabelMCSelect.Location = New Point(21, 71)
        RadioButtonMCTrigger.Location = New Point(8, 6)
        RadioButtonMCAutoStopCount.Location = New Point(161, 6)

        ' メンテナンスグループ
        ' MOVED 2023/10/30 ADD START
        LabelMIMaintenance.Text = "Wartungsalarm / Stoppeinstellung"
        LabelMaintenanceCountSetting.Text = "Wartungsalarmeinstellungen:"
        LabelMCSelect.Text = "Modus auswählen:"
        ' The OFF radios read "Aus" here, while the underlying mode handling is the same for every
        ' language.
        RadioButtonMCOff.Text = "Aus"
        RadioButtonMCAlarm.Text = "Alarm"
        RadioButtonMCAS.Text = "Alarm && Stopp"
        LabelMCType.Text = "Typ:"
        RadioButtonMCTrigger.Text = "Zählt Schalter"
        RadioButtonMCAutoStopCount.Text = "Auto-Stopp-Zähler"
        LabelMISelect.Location = New Point(21, 249)
        LabelMCAlarmCount.Location = New Point(21, 158)
        LabelMCStopCount.Location = New Point(265, 158)
        LabelMCAlarmCount.Text = "Alarmzähler:"
        LabelMCStopCount.Text = "Stoppzähler:"
        LabelMaintenanceImpactTimeSetting.Text = "Stoppeinstellung:"
        LabelMISelect.Text = "Modus auswählen:"
        RadioButtonMIOff.Text = "Aus"
        RadioButtonMIAlarm.Text = "Alarm"
        RadioButtonMIAS.Text = "Alarm && Stopp"
        LabelMIType.Text = "Typ:"
        RadioButtonMIImpactTime.Text = "Schlagzeit"
        LabelMIAlarmTime.Location = New Point(21, 335)
        LabelMIStopTime.Location = New Point(265, 335)
        LabelMIAlarmTime.Text = "Alarmzeit:"
        LabelMIStopTime.Text = "Stoppzeit:"
        ButtonMIWrite.Text = "Vorgabe im Werkzeug speichern"
        ' MOVED 2023/10/30 ADD END

    End Sub

    ''' <summary>
    ''' イタリア語の語学設定をするメソッド
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetLanguage_Italian()
        ' Italian captions with two-line trigger labels at y 24 and 27, as in French and German.
        Me.Text = "Informazioni sulla manutenzione"

        LabelTotalIInfo.Location = New Point(120, 0)
        LabelMITotalTrigger.Location = New Point(20, 24)
        LabelMITotalAutoStop.Location = New Point(20, 72)
        ' Moved 2023/10/30 ADD START
        LabelTotalIInfo.Text = "Informazioni generali"
        LabelMITotalTrigger.Text = "Conteggio tot. attivazioni" & vbCrLf & "pulsante:"
        LabelMITotalAutoStop.Text = "Conteggio totale auto-stop:"
        LabelMITotalImpactTime.Text = "Tempo di impatto totale:"
        ' Moved 2023/10/30 ADD END


        LabelTripInfo.Location = New Point(123, 0)
        LabelMITripTrigger.Location = New Point(20, 27)
        LabelMITripAutoStop.Location = New Point(20, 78)
        LabelMILastDate.Location = New Point(20, 168)

        LabelTripInfo.Text = "Informazioni attività"
        LabelMITripTrigger.Text = "Conteggio parziale attivazioni" & vbCrLf & "pulsante:"
        LabelMITripAutoStop.Text = "Conteggio auto stop:"
        LabelMITripImpactTime.Text = "Tempo impatto:"
        LabelMILastDate.Text = "Data ultima manutenzione:"
        ButtonMITripClear.Text = "Cancella informazioni attività"
        ' ADD END 2023/10/30

        LabelMIMaintenance.Location = New Point(100, 0)
        LabelMCSelect.Location = New Point(21, 71)
        RadioButtonMCTrigger.Location = New Point(8, 6)
        RadioButtonMCAutoStopCount.Location = New Point(161, 6)

        ' メンテナンスグループ
        ' MOVED 2023/10/30 ADD START
        LabelMIMaintenance.Text = "Impostazione manutenzione allarme/arresto"
        LabelMaintenanceCountSetting.Text = "Impostazione manutenzione conteggio:"
        LabelMCSelect.Text = "Seleziona modalità:"
        RadioButtonMCOff.Text = "OFF"
        RadioButtonMCAlarm.Text = "Allarme "
        RadioButtonMCAS.Text = "Allarme && Stop "
        LabelMCType.Text = "Tipo:"
        RadioButtonMCTrigger.Text = "Conteggio"
        RadioButtonMCAutoStopCount.Text = "Conteggio auto stop:"
        LabelMISelect.Location = New Point(21, 249)
        LabelMCAlarmCount.Location = New Point(21, 158)
        LabelMCStopCount.Location = New Point(265, 158)
        LabelMCAlarmCount.Text = "Cont. allarme:"
        LabelMCStopCount.Text = "Cont. arresto:"
        LabelMaintenanceImpactTimeSetting.Text = "Impostazione del tempo di manutenzione:"
        LabelMISelect.Text = "Seleziona modalità:"
        RadioButtonMIOff.Text = "OFF"
        RadioButtonMIAlarm.Text = "Allarme "
        RadioButtonMIAS.Text = "Allarme && Stop "
        LabelMIType.Text = "Tipo:"
        RadioButtonMIImpactTime.Text = "Tempo impatto"
        LabelMIAlarmTime.Location = New Point(21, 335)
        LabelMIStopTime.Location = New Point(265, 335)
        LabelMIAlarmTime.Text = "Tempo allarme:"
        LabelMIStopTime.Text = "Tempo arresto:"
        ButtonMIWrite.Text = "Scrittura impostazione strumento"
        ' MOVED 2023/10/30 ADD END

    End Sub

    ''' <summary>
    ''' オランダ語の語学設定をするメソッド
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetLanguage_Dutch()
        ' Dutch captions; the total trigger label keeps y 30 because its caption stays on one
        ' line.
        Me.Text = "Onderhoudsinformatie"

        LabelTotalIInfo.Location = New Point(120, 0)
        LabelMITotalTrigger.Location = New Point(20, 30)
        LabelMITotalAutoStop.Location = New Point(20, 72)
        ' Moved 2023/10/30 ADD START
        LabelTotalIInfo.Text = "Totale Informatie"
        LabelMITotalTrigger.Text = "Totaal aant.inschakelingen:"
        LabelMITotalAutoStop.Text = "Totaal aantal Auto-Stop:"
        LabelMITotalImpactTime.Text = "Totale Werktijd:"
        ' Moved 2023/10/30 ADD END


        LabelTripInfo.Location = New Point(123, 0)
        LabelMITripTrigger.Location = New Point(20, 27)
        LabelMITripAutoStop.Location = New Point(20, 72)
        LabelMILastDate.Location = New Point(20, 168)

        LabelTripInfo.Text = "Interval Informatie"
        LabelMITripTrigger.Text = "Aantal inschakelingen" & vbCrLf & "per interval:"
        ' Both trip labels break over two lines, with the auto-stop label placed at y 72.
        LabelMITripAutoStop.Text = "Aantal Auto-Stop" & vbCrLf & "per interval:"
        LabelMITripImpactTime.Text = "Werktijd per interval:"
        LabelMILastDate.Text = "Datum laatste onderhoud:"
        ButtonMITripClear.Text = "Reset Interval Informatie"
        ' ADD END 2023/10/30

        LabelMIMaintenance.Location = New Point(140, 0)
        LabelMCSelect.Location = New Point(21, 71)
        RadioButtonMCTrigger.Location = New Point(8, 6)
        RadioButtonMCAutoStopCount.Location = New Point(161, 6)

        ' メンテナンスグループ
        ' MOVED 2023/10/30 ADD START
        LabelMIMaintenance.Text = "Onderhoud Alarm / Stop instelling"
        LabelMaintenanceCountSetting.Text = "Onderhoudsinstelling aantallen:"
        LabelMCSelect.Text = "Selecteer Modus:"
        RadioButtonMCOff.Text = "UIT"
        RadioButtonMCAlarm.Text = "Alarm"
        RadioButtonMCAS.Text = "Alarm && stop"
        LabelMCType.Text = "Type:"
        RadioButtonMCTrigger.Text = "Aant.inschakelingen"
        RadioButtonMCAutoStopCount.Text = "Auto-Stop aantal"
        LabelMISelect.Location = New Point(21, 249)
        LabelMCAlarmCount.Location = New Point(21, 158)
        LabelMCStopCount.Location = New Point(265, 158)
        LabelMCAlarmCount.Text = "Alarm aantal:"
        LabelMCStopCount.Text = "Stop aantal:"
        LabelMaintenanceImpactTimeSetting.Text = "Onderhoudsinstelling Tijd:"
        LabelMISelect.Text = "Selecteer Modus:"
        RadioButtonMIOff.Text = "UIT"
        RadioButtonMIAlarm.Text = "Alarm"
        RadioButtonMIAS.Text = "Alarm && stop"
        LabelMIType.Text = "Type:"
        RadioButtonMIImpactTime.Text = "Werktijd"
        LabelMIAlarmTime.Location = New Point(21, 335)
        LabelMIStopTime.Location = New Point(265, 335)
        LabelMIAlarmTime.Text = "Alarm Tijd:"
        LabelMIStopTime.Text = "Stop Tijd:"
        ButtonMIWrite.Text = "Schrijf Instellingen naar Machine"
        ' MOVED 2023/10/30 ADD END

    End Sub

    ''' <summary>
    ''' スペイン語の語学設定をするメソッド
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetLanguage_Spanish()
        ' Spanish captions; here the auto-stop labels break over two lines and move up to y 66 and
        ' 72.
        Me.Text = "Información de mantenimiento"

        LabelTotalIInfo.Location = New Point(120, 0)
        LabelMITotalTrigger.Location = New Point(20, 30)
        LabelMITotalAutoStop.Location = New Point(20, 66)
        ' Moved 2023/10/30 ADD START
        LabelTotalIInfo.Text = "Información total"
        LabelMITotalTrigger.Text = "Conteo total de gatillo:"
        LabelMITotalAutoStop.Text = "Conteo de paro automático" & vbCrLf & "total:"
        LabelMITotalImpactTime.Text = "Tiempo de impacto total:"
        ' Moved 2023/10/30 ADD END


        LabelTripInfo.Location = New Point(123, 0)
        LabelMITripTrigger.Location = New Point(20, 33)
        LabelMITripAutoStop.Location = New Point(20, 72)
        LabelMILastDate.Location = New Point(20, 162)

        LabelTripInfo.Text = "Informe de viaje"
        LabelMITripTrigger.Text = "Conteo de gatillo de viaje:"
        LabelMITripAutoStop.Text = "Conteo de paro automático" & vbCrLf & "de viaje:"
        LabelMITripImpactTime.Text = "Tiempo de impacto de viaje:"
        LabelMILastDate.Text = "Última fecha" & vbCrLf & "de mantenimiento:"
        ButtonMITripClear.Text = "Borrar información de viaje"
        ' ADD END 2023/10/30

        LabelMIMaintenance.Location = New Point(78, 0)
        LabelMCSelect.Location = New Point(21, 65)
        RadioButtonMCTrigger.Location = New Point(8, 6)
        RadioButtonMCAutoStopCount.Location = New Point(161, 6)

        ' メンテナンスグループ
        ' MOVED 2023/10/30 ADD START
        LabelMIMaintenance.Text = "Alarma de mantenimiento / configuración de paro"
        LabelMaintenanceCountSetting.Text = "Configuración del conteo de mantenimiento:"
        LabelMCSelect.Text = "Modo" & vbCrLf & "de configuración:"
        RadioButtonMCOff.Text = "Apagado"
        RadioButtonMCAlarm.Text = "Alarma"
        RadioButtonMCAS.Text = "Alarma && Paro"
        LabelMCType.Text = "Tipo:"
        RadioButtonMCTrigger.Text = "Conteo de gatillo"
        RadioButtonMCAutoStopCount.Text = "Conteo de paro automático"
        ' The time mode label and alarm count label move up six pixels to 243 and 152, next to
        ' their two-line captions.
        LabelMISelect.Location = New Point(21, 243)
        LabelMCAlarmCount.Location = New Point(21, 152)
        LabelMCStopCount.Location = New Point(265, 158)
        LabelMCAlarmCount.Text = "Conteo" & vbCrLf & "de alarma:"
        LabelMCStopCount.Text = "Conteo de paro:"
        LabelMaintenanceImpactTimeSetting.Text = "Configuración de tiempo para el mantenimiento:"
        LabelMISelect.Text = "Modo" & vbCrLf & "de configuración:"
        RadioButtonMIOff.Text = "Apagado"
        RadioButtonMIAlarm.Text = "Alarma"
        RadioButtonMIAS.Text = "Alarma && Paro"
        LabelMIType.Text = "Tipo:"
        RadioButtonMIImpactTime.Text = "Tiempo de impacto"
        LabelMIAlarmTime.Location = New Point(21, 329)
        LabelMIStopTime.Location = New Point(265, 335)
        LabelMIAlarmTime.Text = "Tiempo" & vbCrLf & "de alarma:"
        LabelMIStopTime.Text = "Tiempo de paro:"
        ' The write button's caption is split over two lines.
        ButtonMIWrite.Text = "Escribir configuración" & vbCrLf & "en la herramienta"
        ' MOVED 2023/10/30 ADD END

    End Sub

    ''' <summary>
    ''' ポルトガル語の語学設定をするメソッド
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetLanguage_Portuguese()
        ' Portuguese captions; the total auto-stop label moves up to y 66 with its two-line
        ' caption.
        Me.Text = "Informação de manutenção"

        LabelTotalIInfo.Location = New Point(120, 0)
        LabelMITotalTrigger.Location = New Point(20, 30)
        LabelMITotalAutoStop.Location = New Point(20, 66)
        ' Moved 2023/10/30 ADD START
        LabelTotalIInfo.Text = "Informação total"
        LabelMITotalTrigger.Text = "Contagem total do gatilho:"
        LabelMITotalAutoStop.Text = "Contagem total da parada" & vbCrLf & "automática:"
        LabelMITotalImpactTime.Text = "Tempo total de impacto:"
        ' Moved 2023/10/30 ADD END


        LabelTripInfo.Location = New Point(123, 0)
        LabelMITripTrigger.Location = New Point(20, 33)
        LabelMITripAutoStop.Location = New Point(20, 72)
        LabelMILastDate.Location = New Point(20, 168)

        LabelTripInfo.Text = "Informação de uso"
        LabelMITripTrigger.Text = "Contagem de uso do gatilho:"
        LabelMITripAutoStop.Text = "Contagel de uso da parada" & vbCrLf & "automática:"
        LabelMITripImpactTime.Text = "Tempo de uso do impacto:"
        LabelMILastDate.Text = "Data da última manutenção:"
        ButtonMITripClear.Text = "Limpeza de informação de uso"
        ' ADD END 2023/10/30

        LabelMIMaintenance.Location = New Point(88, 0)
        LabelMCSelect.Location = New Point(21, 71)
        ' Both target radios move to y 0, and their captions break over two lines.
        RadioButtonMCTrigger.Location = New Point(8, 0)
        RadioButtonMCAutoStopCount.Location = New Point(161, 0)

        ' メンテナンスグループ
        ' MOVED 2023/10/30 ADD START
        LabelMIMaintenance.Text = "Alarme de manutenção/ configuração de parada"
        LabelMaintenanceCountSetting.Text = "Configuração de contagem de manutenção:"
        LabelMCSelect.Text = "Modo de seleção:"
        RadioButtonMCOff.Text = "DESLIGADO"
        RadioButtonMCAlarm.Text = "Alarme"
        RadioButtonMCAS.Text = "Alarme e parada"
        LabelMCType.Text = "Tipo:"
        RadioButtonMCTrigger.Text = "Contagem de" & vbCrLf & "gatilho"
        RadioButtonMCAutoStopCount.Text = "Contagem de parada" & vbCrLf & "automática"
        LabelMISelect.Location = New Point(21, 249)
        ' The count and time labels move up to y 152 and 329, and their captions are split over
        ' two lines.
        LabelMCAlarmCount.Location = New Point(21, 152)
        LabelMCStopCount.Location = New Point(265, 152)
        LabelMCAlarmCount.Text = "Contagem de" & vbCrLf & "alarme:"
        LabelMCStopCount.Text = "Contagem de" & vbCrLf & "parada:"
        LabelMaintenanceImpactTimeSetting.Text = "Configuração de tempo de manutenção:"
        LabelMISelect.Text = "Modo de seleção:"
        RadioButtonMIOff.Text = "DESLIGADO"
        RadioButtonMIAlarm.Text = "Alarme"
        RadioButtonMIAS.Text = "Alarme e parada"
        LabelMIType.Text = "Tipo:"
        RadioButtonMIImpactTime.Text = "Tempo de impacto"
        LabelMIAlarmTime.Location = New Point(21, 329)
        LabelMIStopTime.Location = New Point(265, 329)
        LabelMIAlarmTime.Text = "Tempo de" & vbCrLf & "alarme:"
        LabelMIStopTime.Text = "Tempo de" & vbCrLf & "parada:"
        ButtonMIWrite.Text = "Configuração de gravação na ferramenta"
        ' MOVED 2023/10/30 ADD END

    End Sub

    ''' <summary>
    ''' 中国語の語学設定をするメソッド
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetLanguage_Chinese()

        ' Chinese captions set without any multi-line text.
        Me.Text = "维护保养信息"

        ' Moved 2023/10/30 ADD START
        LabelTotalIInfo.Location = New Point(136, 0)
        LabelMITotalTrigger.Location = New Point(20, 30)
        LabelMITotalAutoStop.Location = New Point(20, 72)

        LabelTotalIInfo.Text = "综合信息"
        LabelMITotalTrigger.Text = "触发器总数 :"
        LabelMITotalAutoStop.Text = "自动停止总数 :"
        LabelMITotalImpactTime.Text = "冲击总时间 :"
        ' Moved 2023/10/30 ADD END

        LabelTripInfo.Location = New Point(136, 0)
        LabelMITripTrigger.Location = New Point(20, 33)
        LabelMITripAutoStop.Location = New Point(20, 78)
        LabelMILastDate.Location = New Point(20, 168)

        LabelTripInfo.Text = "小计信息"
        LabelMITripTrigger.Text = "小计触发器数 :"
        LabelMITripAutoStop.Text = "小计自动停止数 :"
        LabelMITripImpactTime.Text = "小计冲击时间 :"
        LabelMILastDate.Text = "上次维护保养日期 :"
        ButtonMITripClear.Text = "清空小计信息"
        ' ADD END 2023/10/30

        LabelMIMaintenance.Location = New Point(166, 0)
        LabelMCSelect.Location = New Point(21, 71)
        RadioButtonMCTrigger.Location = New Point(8, 6)
        RadioButtonMCAutoStopCount.Location = New Point(161, 6)

        ' メンテナンスグループ
        ' MOVED 2023/10/30 ADD START
        LabelMIMaintenance.Text = "维护保养报警/停止设置"
        LabelMaintenanceCountSetting.Text = "维护保养次数设置 :"
        LabelMCSelect.Text = "模式选择 :"
        RadioButtonMCOff.Text = "关"
        RadioButtonMCAlarm.Text = "报警"
        ' The doubled && again shows one ampersand between the two words.
        RadioButtonMCAS.Text = "报警&&停止"
        LabelMCType.Text = "类型 :"
        RadioButtonMCTrigger.Text = "触发器次数"
        RadioButtonMCAutoStopCount.Text = "自动停止次数"
        LabelMISelect.Location = New Point(21, 249)
        LabelMCAlarmCount.Location = New Point(21, 158)
        LabelMCStopCount.Location = New Point(265, 158)
        LabelMCAlarmCount.Text = "报警次数 :"
        LabelMCStopCount.Text = "停止次数 :"
        LabelMaintenanceImpactTimeSetting.Text = "维护保养时间设置 :"
        LabelMISelect.Text = "模式选择 :"
        RadioButtonMIOff.Text = "关"
        RadioButtonMIAlarm.Text = "报警"
        RadioButtonMIAS.Text = "报警&&停止"
        LabelMIType.Text = "类型 :"
        RadioButtonMIImpactTime.Text = "冲击时间"
        LabelMIAlarmTime.Location = New Point(21, 335)
        LabelMIStopTime.Location = New Point(265, 335)
        LabelMIAlarmTime.Text = "报警时间 :"
        LabelMIStopTime.Text = "停止时间 :"
        ButtonMIWrite.Text = "将设置写入工具"
        ' MOVED 2023/10/30 ADD END

    End Sub

    ''' <summary>
    ''' タイ語の語学設定をするメソッド
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetLanguage_THAI()

        ' Thai captions; the auto-stop radio moves to y 0 and the count labels to y 152 for their
        ' two-line captions.
        Me.Text = "ข้อมูลการซ่อมบำรุง"

        ' Moved 2023/10/30 ADD START
        LabelTotalIInfo.Location = New Point(138, 0)
        LabelMITotalTrigger.Location = New Point(20, 30)
        LabelMITotalAutoStop.Location = New Point(20, 72)

        LabelTotalIInfo.Text = "ข้อมูลยอดรวม"
        LabelMITotalTrigger.Text = "จำนวนครั้งทริกเกอร์รวม :"
        LabelMITotalAutoStop.Text = "จำนวนครั้งหยุดอัตโนมัติรวม :"
        LabelMITotalImpactTime.Text = "เวลากระแทกรวม :"
        ' Moved 2023/10/30 ADD END

        LabelTripInfo.Location = New Point(148, 0)
        LabelMITripTrigger.Location = New Point(20, 33)
        LabelMITripAutoStop.Location = New Point(20, 78)
        LabelMILastDate.Location = New Point(20, 168)

        LabelTripInfo.Text = "ข้อมูลสะสม"
        LabelMITripTrigger.Text = "จำนวนครั้งทริกเกอร์สะสม :"
        LabelMITripAutoStop.Text = "จำนวนครั้งหยุดอัตโนมัติสะสม :"
        LabelMITripImpactTime.Text = "เวลากระแทกสะสม :"
        LabelMILastDate.Text = "วันที่ซ่อมบำรุงล่าสุด :"
        ButtonMITripClear.Text = "ล้างข้อมูลสะสม"
        ' ADD END 2023/10/30

        LabelMIMaintenance.Location = New Point(158, 0)
        LabelMCSelect.Location = New Point(21, 71)
        RadioButtonMCTrigger.Location = New Point(8, 6)
        ' The auto-stop target radio moves to y 0 while the trigger radio stays at y 6.
        RadioButtonMCAutoStopCount.Location = New Point(161, 0)

        ' メンテナンスグループ
        ' MOVED 2023/10/30 ADD START
        LabelMIMaintenance.Text = "แจ้งเตือนการซ่อมบำรุง/ตั้งค่าห้ามหมุน"
        LabelMaintenanceCountSetting.Text = "ตั้งค่าจำนวนครั้งซ่อมบำรุง :"
        LabelMCSelect.Text = "เลือกโหมด :"
        RadioButtonMCOff.Text = "OFF"
        RadioButtonMCAlarm.Text = "แจ้งเตือน"
        RadioButtonMCAS.Text = "แจ้งเตือนและหยุด"
        LabelMCType.Text = "เป้าหมาย :"
        RadioButtonMCTrigger.Text = "จำนวนครั้งทริกเกอร์"
        RadioButtonMCAutoStopCount.Text = "นับจำนวนการหยุด" & vbCrLf & "อัตโนมัติ"
        LabelMISelect.Location = New Point(21, 249)
        ' Both count labels move up to y 152, and their captions are split over two lines.
        LabelMCAlarmCount.Location = New Point(21, 152)
        LabelMCStopCount.Location = New Point(265, 152)
        LabelMCAlarmCount.Text = "นับจำนวนครั้งที่" & vbCrLf & "แจ้งเตือน"
        LabelMCStopCount.Text = "นับจำนวน" & vbCrLf & "ครั้งที่หยุด"
        LabelMaintenanceImpactTimeSetting.Text = "ตั้งค่าเวลาซ่อมบำรุง :"
        LabelMISelect.Text = "เลือกโหมด :"
        RadioButtonMIOff.Text = "OFF"
        RadioButtonMIAlarm.Text = "แจ้งเตือน"
        RadioButtonMIAS.Text = "แจ้งเตือนและหยุด"
        LabelMIType.Text = "เป้าหมาย :"
        RadioButtonMIImpactTime.Text = "เวลากระแทก"
        LabelMIAlarmTime.Location = New Point(21, 335)
        LabelMIStopTime.Location = New Point(265, 335)
        LabelMIAlarmTime.Text = "เวลาแจ้งเตือน :"
        LabelMIStopTime.Text = "เวลาห้ามหมุน :"
        ButtonMIWrite.Text = "เขียนการตั้งค่าซ่อมบำรุง"
        ' MOVED 2023/10/30 ADD END

    End Sub

    ''' <summary>
    ''' インドネシア語の語学設定をするメソッド
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetLanguage_Indonesian()
        ' Indonesian captions; the trip labels, date label and clear button caption each use two
        ' lines.
        Me.Text = "Informasi pemeliharaan"

        LabelTotalIInfo.Location = New Point(120, 0)
        LabelMITotalTrigger.Location = New Point(20, 30)
        LabelMITotalAutoStop.Location = New Point(20, 72)
        ' Moved 2023/10/30 ADD START
        LabelTotalIInfo.Text = "Informasi Total"
        LabelMITotalTrigger.Text = "Jumlah Pemicu total:"
        LabelMITotalAutoStop.Text = "Jumlah total auto-stop:"
        LabelMITotalImpactTime.Text = "Total waktu impak:"
        ' Moved 2023/10/30 ADD END


        LabelTripInfo.Location = New Point(123, 0)
        LabelMITripTrigger.Location = New Point(20, 27)
        LabelMITripAutoStop.Location = New Point(20, 72)
        LabelMILastDate.Location = New Point(20, 162)

        LabelTripInfo.Text = "Informasi akumulasi"
        LabelMITripTrigger.Text = "Hitungan Pemicu" & vbCrLf & "akumulasi:"
        LabelMITripAutoStop.Text = "Hitungan Auto-Stop" & vbCrLf & "akumulasi:"
        LabelMITripImpactTime.Text = "Akumulasi waktu impak:"
        LabelMILastDate.Text = "Tanggal perawatan" & vbCrLf & "terakhir:"
        ' The trip clear button caption is split over two lines.
        ButtonMITripClear.Text = "Hapus informasi" & vbCrLf & "akumulasi"
        ' ADD END 2023/10/30

        LabelMIMaintenance.Location = New Point(110, 0)
        LabelMCSelect.Location = New Point(21, 71)
        RadioButtonMCTrigger.Location = New Point(8, 6)
        RadioButtonMCAutoStopCount.Location = New Point(161, 6)

        ' メンテナンスグループ
        ' MOVED 2023/10/30 ADD START
        LabelMIMaintenance.Text = "Alarm pemeliharaan / hentikan pengaturan"
        LabelMaintenanceCountSetting.Text = "Pengaturan hitungan pemeliharaan:"
        LabelMCSelect.Text = "Memilih mode:"
        RadioButtonMCOff.Text = "OFF"
        RadioButtonMCAlarm.Text = "Alarm"
        RadioButtonMCAS.Text = "Alarm && Stop"
        LabelMCType.Text = "Tipe"
        RadioButtonMCTrigger.Text = "Hitungan pemicu"
        RadioButtonMCAutoStopCount.Text = "Hitungan Auto-Stop"
        LabelMISelect.Location = New Point(21, 249)
        ' The count labels move up to y 152 with their two-line captions, while the time labels
        ' keep y 335.
        LabelMCAlarmCount.Location = New Point(21, 152)
        LabelMCStopCount.Location = New Point(265, 152)
        LabelMCAlarmCount.Text = "Hitungan" & vbCrLf & "Alarm:"
        LabelMCStopCount.Text = "Berhenti" & vbCrLf & "menghitung:"
        LabelMaintenanceImpactTimeSetting.Text = "Pengaturan waktu perawatan:"
        LabelMISelect.Text = "Memilih mode:"
        RadioButtonMIOff.Text = "OFF"
        RadioButtonMIAlarm.Text = "Alarm"
        RadioButtonMIAS.Text = "Alarm && Stop"
        LabelMIType.Text = "Tipe"
        RadioButtonMIImpactTime.Text = "Waktu impak"
        LabelMIAlarmTime.Location = New Point(21, 335)
        LabelMIStopTime.Location = New Point(265, 335)
        LabelMIAlarmTime.Text = "Waktu Alarm:"
        LabelMIStopTime.Text = "Hentikan waktu:"
        ButtonMIWrite.Text = "Pengaturan Tulisan di Alat"
        ' MOVED 2023/10/30 ADD END

    End Sub

#End Region

#End Region

End Class
