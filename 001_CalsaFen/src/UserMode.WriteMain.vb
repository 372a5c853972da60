Option Compare Text

Imports System.Configuration
Imports System.Text
Imports CalsaFen.CommonLib
Imports CalsaFen.CommunicationLib
Imports CalsaFen.UsbBasicInfo

Partial Public Class UserMode

    '' ユーザーモードアドレス

    ' トリップ回数現在値

    '' 最終メンテナンス日

    ' Clear時 初期値--追加--Start
    '' 最終メンテナンス日
    ' Clear時 初期値--追加--End

#Region "Brief Explanation"
    '''<summary>
    '''   執行處理：　ユーザーモードID書込みと、入力された情報を読んだ後、読取情報を更新する
    '''</summary>
    '''<param name="MF">RalsanexFormクラスのインスタンス</param>
    '''<returns>0:成功 , 0以外:失敗</returns>
#End Region
    ''' <summary>
    ''' Runs three device exchanges in a fixed order: discharge prohibition, then the ID write, then
    ''' a model/serial read that checks what was stored. The first nonzero CommunicateData code is
    ''' returned as is, and -1 is returned when the ID request cannot be built. Every successful
    ''' exchange replaces G_strAuth with a value taken from its own reply, so frames built later
    ''' from G_strAuth carry the most recent value.
    ''' </summary>
    Public Function UserModeWriteSerialMain(ByVal MF As RalsanexForm) As Integer

        Dim objCommon As CommonLib
        Dim objCommunication As CommunicationLib
        Dim intResultRtn As Integer = 0
        Dim strRequest As String = String.Empty
        Dim strDischargeMode As String = String.Empty
        ' Reused for every exchange in this method. Each CommunicateData call is expected to leave
        ' its reply here, and the Substring reads below assume a reply of at least 32 characters;
        ' a shorter one raises ArgumentOutOfRangeException.
        Dim strResponce As String               '受信データ
        Dim strSerialNoModel As String = String.Empty
        Dim strSerialNo As String = String.Empty

        strResponce = String.Empty
        objCommunication = New CommunicationLib()
        Dim objUsbBasicInfo As UsbBasicInfo = New UsbBasicInfo()
        objCommon = New CommonLib()

        '' ----- DischargeProhibition- start ----
        strDischargeMode = GetStrRequestDischargeProhibition()

        ' Discharge prohibition must come first because its frame carries the literal "FFFF" in
        ' the authentication slot rather than G_strAuth. A failure here is returned without a log
        ' entry, unlike the later steps.
        intResultRtn = objCommunication.CommunicateData(MF, strDischargeMode, strResponce)
        If intResultRtn <> 0 Then
            Return intResultRtn
        End If

        ' Characters 24–31 of the reply are split into four 2-character pairs for authentication.
        ' For example, if those characters are "1A2B3C4D", the pairs passed are "1A", "2B", "3C"
        ' and "4D".
        G_strAuth = objCommon.authentication(strResponce.Substring(24, 2), strResponce.Substring(26, 2), strResponce.Substring(28, 2), strResponce.Substring(30, 2))
        ' ----- DischargeProhibition- end -----

        '' ----- ID - start ----
        strRequest = GetStrRequestIDWrite(MF)

        ' An empty request means GetStrRequestIDWrite could not build a frame from the form. The
        ' method logs and stops before anything is sent, so the discharge prohibition stays the
        ' only exchange made.
        If String.IsNullOrEmpty(strRequest) = True Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "GetStrRequestIDWrite error", String.Empty)
            Return -1
        End If

        ' Nothing has been changed on the device by this method until this exchange succeeds.
        intResultRtn = objCommunication.CommunicateData(MF, strRequest, strResponce)
        If intResultRtn <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Write ID error", String.Empty)
            Return intResultRtn
        End If

        ' Refresh the authentication value from the ID-write reply before the next request is
        ' built.
        G_strAuth = objCommon.authentication(strResponce.Substring(24, 2), strResponce.Substring(26, 2), strResponce.Substring(28, 2), strResponce.Substring(30, 2))
        ' ----- ID - end ----

        '' ----- ModelNO/SerialNo - start ----
        strRequest = objUsbBasicInfo.GetStrRequestModelSerialNo()
        ' Reads the model and serial number back, so the ID just written can be compared with the
        ' value the device now reports.
        intResultRtn = objCommunication.CommunicateData(MF, strRequest, strResponce)
        If intResultRtn <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Model No/Serial No error", intResultRtn.ToString())
            Return intResultRtn
        End If

        ' The serial field occupies characters 64–95 of the reply, so this read needs a reply of
        ' at least 96 characters.
        strSerialNo = objUsbBasicInfo.GetStrSerialNo(strResponce.Substring(64, 32))

        ' CompareTo returns 0 only when both strings compare equal. On a match, the write button
        ' is hidden and the ID box becomes read-only, so the form cannot write the ID again. On a
        ' mismatch the controls stay as they are and no error code is returned.
        If MF.TextBoxID.Text.CompareTo(strSerialNo) = 0 Then
            MF.ButtonWritesereal.Visible = False
            MF.TextBoxID.ReadOnly = True
        End If
        '' ----- ModelNO/SerialNo - end ----

        G_strAuth = objCommon.authentication(strResponce.Substring(24, 2), strResponce.Substring(26, 2), strResponce.Substring(28, 2), strResponce.Substring(30, 2))

        ' Every earlier failure has already returned, so this value is always 0 here.
        Return intResultRtn
    End Function

#Region "Brief Explanation"
    '''<summary>
    ''' 工具シリアル処理：　ユーザーモードID書込みと、入力された情報を読んだ後、読取情報を更新する
    '''</summary>
    '''<param name="MF">RalsanexFormクラスのインスタンス</param>
    '''<returns>0:成功 , 0以外:失敗</returns>
#End Region
    ''' <summary>
    ''' Writes the tool number and then the control number, each after a discharge prohibition sent
    ''' first. The steps run strictly in order, and each needs the previous one to succeed. If the
    ''' control-number step fails, the tool number already written stays on the device. Empty
    ''' requests give -1, communication failures return their own code, and no failure in this
    ''' method is logged.
    ''' </summary>
    Public Function UserModeWriteToolMain(ByVal MF As RalsanexForm) As Integer

        Dim objCommon As CommonLib
        Dim objCommunication As CommunicationLib
        Dim intResultRtn As Integer = 0
        Dim strRequest As String = String.Empty
        Dim strDischargeMode As String = String.Empty
        Dim strResponce As String               '受信データ
        Dim strSerialNoModel As String = String.Empty
        Dim strSerialNo As String = String.Empty

        strResponce = String.Empty
        objCommunication = New CommunicationLib()
        Dim objUsbBasicInfo As UsbBasicInfo = New UsbBasicInfo()
        objCommon = New CommonLib()

        '' ----- DischargeProhibition- start ----
        strDischargeMode = GetStrRequestDischargeProhibition()

        ' Discharge prohibition always opens the sequence, using its "FFFF" authentication slot.
        intResultRtn = objCommunication.CommunicateData(MF, strDischargeMode, strResponce)
        If intResultRtn <> 0 Then
            Return intResultRtn
        End If

        ' Characters 24–31 of the reply become the new G_strAuth; the reply must be at least 32
        ' characters long.
        G_strAuth = objCommon.authentication(strResponce.Substring(24, 2), strResponce.Substring(26, 2), strResponce.Substring(28, 2), strResponce.Substring(30, 2))
        ' ----- DischargeProhibition- end -----

        '' ----- Tool no - start ----
        strRequest = GetStrRequestToolNoWrite(MF)

        ' GetStrRequestToolNoWrite returns an empty string when no frame can be built. The method
        ' then stops with -1 before sending.
        If String.IsNullOrEmpty(strRequest) = True Then
            Return -1
        End If

        ' The tool-number write is the first exchange that changes device data in this method.
        intResultRtn = objCommunication.CommunicateData(MF, strRequest, strResponce)
        If intResultRtn <> 0 Then
            Return intResultRtn
        End If

        ' Refresh authentication from the tool-number reply.
        G_strAuth = objCommon.authentication(strResponce.Substring(24, 2), strResponce.Substring(26, 2), strResponce.Substring(28, 2), strResponce.Substring(30, 2))
        '' ----- Tool no - end ----

        '' ----- Ctrl no - start ----
        strRequest = GetStrRequestCtrlNoWrite(MF)

        ' The same empty-request rule applies to the control-number frame. The tool number has
        ' already been written at this point.
        If String.IsNullOrEmpty(strRequest) = True Then
            Return -1
        End If

        ' Second data write. A failure leaves the tool number written but not the control number.
        intResultRtn = objCommunication.CommunicateData(MF, strRequest, strResponce)
        If intResultRtn <> 0 Then
            Return intResultRtn
        End If
        ' Refresh authentication from the control-number reply; the success code 0 is then
        ' returned.
        G_strAuth = objCommon.authentication(strResponce.Substring(24, 2), strResponce.Substring(26, 2), strResponce.Substring(28, 2), strResponce.Substring(30, 2))
        '' ----- Ctrl no - end ----

        Return intResultRtn
    End Function

#Region "Brief Explanation"
    '''<summary>
    '''   執行処理：　ユーザーモードMaintenance情報(Maintenance Date、Trip Counter、Trigger Mode、Clutch Mode、Process Mode)の書き込み
    '''              現在線工具データ(Trip Data)を更新する
    '''</summary>
    '''<param name="MF">RalsanexFormクラスのインスタンス</param>
    '''<returns>0:成功 , 0以外:失敗</returns>
#End Region
    ''' <summary>
    ''' Sends discharge prohibition and then three maintenance writes in order: maintenance,
    ''' maintenance date and maintenance count. Only after all four exchanges succeed does it copy
    ''' the form's counters and modes into the G_ globals. Any failure returns early and leaves the
    ''' globals untouched. Conversion exceptions from the text boxes are not caught here, so they
    ''' reach the caller after the device has already been written.
    ''' </summary>
    Public Function UserModeWriteMaintenanceMain(ByVal MF As RalsanexForm) As Integer
        Dim objCommon As CommonLib
        Dim objCommunication As CommunicationLib
        Dim intResultRtn As Integer = 0
        Dim strRequest As String = String.Empty
        Dim strDischargeMode As String = String.Empty
        Dim strResponce As String               '受信データ

        strResponce = String.Empty
        objCommunication = New CommunicationLib()
        Dim objUsbBasicInfo As UsbBasicInfo = New UsbBasicInfo()
        objCommon = New CommonLib()

        '' ----- DischargeProhibition- start ----
        strDischargeMode = GetStrRequestDischargeProhibition()

        ' Opening exchange; it must succeed before any maintenance frame is sent.
        intResultRtn = objCommunication.CommunicateData(MF, strDischargeMode, strResponce)
        If intResultRtn <> 0 Then
            Return intResultRtn
        End If

        ' Refresh authentication from characters 24–31 of the prohibition reply.
        G_strAuth = objCommon.authentication(strResponce.Substring(24, 2), strResponce.Substring(26, 2), strResponce.Substring(28, 2), strResponce.Substring(30, 2))
        ' ----- DischargeProhibition- end -----

        '' ----- Maintenance - start ----
        strRequest = GetStrRequestMaintenanceWrite()

        ' An empty maintenance frame ends the method with -1; nothing has been written yet.
        If String.IsNullOrEmpty(strRequest) = True Then
            Return -1
        End If

        ' First maintenance write. A failure returns the communication code unchanged.
        intResultRtn = objCommunication.CommunicateData(MF, strRequest, strResponce)
        If intResultRtn <> 0 Then
            Return intResultRtn
        End If

        ' The maintenance-date frame that follows is built after this refresh.
        G_strAuth = objCommon.authentication(strResponce.Substring(24, 2), strResponce.Substring(26, 2), strResponce.Substring(28, 2), strResponce.Substring(30, 2))
        '' ----- Maintenance - end ----

        '' ----- Maintenance Date - start ----
        strRequest = GetStrRequestMaintenanceDateWrite()

        ' An empty date frame returns -1, but the maintenance write above has already reached the
        ' device.
        If String.IsNullOrEmpty(strRequest) = True Then
            Return -1
        End If

        ' Maintenance-date exchange.
        intResultRtn = objCommunication.CommunicateData(MF, strRequest, strResponce)
        If intResultRtn <> 0 Then
            Return intResultRtn
        End If

        ' Refresh authentication from the date reply.
        G_strAuth = objCommon.authentication(strResponce.Substring(24, 2), strResponce.Substring(26, 2), strResponce.Substring(28, 2), strResponce.Substring(30, 2))
        '' ----- Maintenance Date - end ----

        '' ----- Maintenance Count - start ----
        strRequest = GetStrRequestMaintenanceCountWrite()

        ' An empty count frame returns -1 after two maintenance writes have already been made.
        If String.IsNullOrEmpty(strRequest) = True Then
            Return -1
        End If

        ' Last device exchange in this method; past this point, only local state changes.
        intResultRtn = objCommunication.CommunicateData(MF, strRequest, strResponce)
        If intResultRtn <> 0 Then
            Return intResultRtn
        End If

        ' Refresh authentication from the count reply; later frames built from G_strAuth use this
        ' value.
        G_strAuth = objCommon.authentication(strResponce.Substring(24, 2), strResponce.Substring(26, 2), strResponce.Substring(28, 2), strResponce.Substring(30, 2))

        '' ----- Maintenance Count - end ----

        '' ユーザーモードデータ保持
        '' Maintenance Count
        G_uiTripMotorDriveCount = Convert.ToUInt32(MaintenanceInfomation.TextBoxMITripTrigger.Text)
        ' Convert.ToUInt32 parses the text. For example, "12" gives 12, "-1" raises
        ' OverflowException and "" raises FormatException. Because these assignments run one by
        ' one, a failing box leaves the globals assigned before it already updated.
        G_uiTripClutchCount = Convert.ToUInt32(MaintenanceInfomation.TextBoxMITripClutchOK.Text)
        G_uiTripWorkOKCount = Convert.ToUInt32(MaintenanceInfomation.TextBoxMITripProcess.Text)

        ' Clear時 初期値--修正--Start
        '' Maintenance Date
        G_uiLastMaintenanceYear = G_uiLastMaintenanceYearClear
        ' The last-maintenance date fields are reset to their Clear constants rather than read
        ' from the form.
        G_uiLastMaintenanceMonth = G_uiLastMaintenanceMonthClear
        G_uiLastMaintenanceDay = G_uiLastMaintenanceDayClear
        ' Clear時 初期値--修正 End

        '' Maintenance Mode
        If MaintenanceInfomation.ComboBoxMITriggerMode.Text.Equals(MaintenanceInfomation.LIST_ITEM_ALARM) = True Then
            ' The combo text is compared with String.Equals, which is ordinal and not affected by
            ' Option Compare Text. For example, LIST_ITEM_ALARM_STOP gives "55".
            G_strMotorDriveMaintenanceCountSetting = "AA"
        ElseIf MaintenanceInfomation.ComboBoxMITriggerMode.Text.Equals(MaintenanceInfomation.LIST_ITEM_ALARM_STOP) = True Then
            G_strMotorDriveMaintenanceCountSetting = "55"
        Else
            ' Any text other than the two alarm items, including an empty combo, maps to "11".
            G_strMotorDriveMaintenanceCountSetting = "11"
        End If

        ' Same three-way mapping for the clutch mode: alarm to "AA", alarm-stop to "55", anything
        ' else to "11".
        If MaintenanceInfomation.ComboBoxMIClutchMode.Text.Equals(MaintenanceInfomation.LIST_ITEM_ALARM) = True Then
            G_strClutchMaintenanceCountSetting = "AA"
        ElseIf MaintenanceInfomation.ComboBoxMIClutchMode.Text.Equals(MaintenanceInfomation.LIST_ITEM_ALARM_STOP) = True Then
            G_strClutchMaintenanceCountSetting = "55"
        Else
            G_strClutchMaintenanceCountSetting = "11"
        End If

        ' Same mapping for the process mode, stored in the WorkOK setting.
        If MaintenanceInfomation.ComboBoxMIProcessMode.Text.Equals(MaintenanceInfomation.LIST_ITEM_ALARM) = True Then
            G_strWorkOKMaintenanceCountSetting = "AA"
        ElseIf MaintenanceInfomation.ComboBoxMIProcessMode.Text.Equals(MaintenanceInfomation.LIST_ITEM_ALARM_STOP) = True Then
            G_strWorkOKMaintenanceCountSetting = "55"
        Else
            G_strWorkOKMaintenanceCountSetting = "11"
        End If

        '' Maintenance Count
        G_uiMotorDriveMaintenanceAlarmCount = Convert.ToUInt32(MaintenanceInfomation.TextBoxMITriggerAlarmCounter.Text)
        ' Same parsing rules as the trip counts above. One bad box stops the remaining counters
        ' from being updated.
        G_uiMotorDriveMaintenanceStopCount = Convert.ToUInt32(MaintenanceInfomation.TextBoxMITriggerStopCounter.Text)
        G_uiClutchMaintenanceAlarmCount = Convert.ToUInt32(MaintenanceInfomation.TextBoxMIClutchAlarmCounter.Text)
        G_uiClutchMaintenanceStopCount = Convert.ToUInt32(MaintenanceInfomation.TextBoxMIClutchStopCounter.Text)
        G_uiWorkOKMaintenanceAlarmCount = Convert.ToUInt32(MaintenanceInfomation.TextBoxMIProcessAlarmCounter.Text)
        G_uiWorkOKMaintenanceStopCount = Convert.ToUInt32(MaintenanceInfomation.TextBoxMIProcessStopCounter.Text)

        ' Always returns 0 once the exchanges have succeeded; exceptions are the only other way
        ' out.
        Return 0
    End Function

#Region "Brief Explanation"
    '''<summary>
    '''   執行処理：　ユーザーモードSetting情報(Common、Unique)の書き込み
    '''</summary>
    '''<param name="MF">RalsanexFormクラスのインスタンス</param>
    '''<returns>0:成功 , 0以外:失敗</returns>
#End Region
    ''' <summary>
    ''' Sends discharge prohibition, the common settings, then eight CW settings and the same eight
    ''' for CCW: seventeen exchanges in fixed order. After each reply, G_strAuth is refreshed and
    ''' one or two 32-character fields are passed to isJudgeRange. A communication failure returns
    ''' its code, and a nonzero isJudgeRange result logs and returns -2. Settings written before a
    ''' failure are not undone here.
    ''' </summary>
    Public Function UserModeWriteSettingMain(ByVal MF As RalsanexForm) As Integer

        Dim intResult As Integer = 0
        Dim strRequestCommonSettings As String = String.Empty
        Dim strRequestCWFunction As String = String.Empty
        Dim strRequestCWPhaseType As String = String.Empty
        Dim strRequestCWErrorType As String = String.Empty
        Dim strRequestCWErrorAngle As String = String.Empty
        Dim strRequestCWErrorTime As String = String.Empty
        Dim strRequestCWErrorCurrent As String = String.Empty
        Dim strRequestCWSlowStartTime As String = String.Empty
        Dim strRequestCWPhaseWaitTime As String = String.Empty
        Dim strRequestCCWFunction As String = String.Empty
        Dim strRequestCCWPhaseType As String = String.Empty
        Dim strRequestCCWErrorType As String = String.Empty
        Dim strRequestCCWErrorAngle As String = String.Empty
        Dim strRequestCCWErrorTime As String = String.Empty
        Dim strRequestCCWErrorCurrent As String = String.Empty
        Dim strRequestCCWSlowStartTime As String = String.Empty
        Dim strRequestCCWPhaseWaitTime As String = String.Empty
        Dim strRequestDischargeProhibition As String = String.Empty
        Dim strSendData As String = String.Empty
        Dim strReceiveData As String = String.Empty
        ' Holds characters 32–63 of the latest reply; it is overwritten on every step.
        Dim resultReceivedData As String = String.Empty
        ' Holds characters 64–95 of the latest reply. It is not reassigned in the wait-time steps,
        ' so it keeps the previous step's value there.
        Dim resultBeforeData As String = String.Empty
        ' Result of the latest isJudgeRange call; any nonzero value aborts the method.
        Dim ret As UInt32 = 0

        Dim objCommon As CommonLib = New CommonLib
        Dim objCommunicationLib As CommunicationLib = New CommunicationLib
        Dim objUsbBasicInfo As UsbBasicInfo = New UsbBasicInfo


        ' ----- DischargeProhibition- start ----
        strRequestDischargeProhibition = GetStrRequestDischargeProhibition()

        ' Unlike the write methods above, a prohibition failure here is logged together with its
        ' code.
        intResult = objCommunicationLib.CommunicateData(MF, strRequestDischargeProhibition, strReceiveData)
        If intResult <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "GetStrRequestDischargeProhibition error", intResult.ToString)
            Return intResult
        End If

        ' Characters 24–31 of the reply become G_strAuth, which requires a reply of at least 32
        ' characters.
        G_strAuth = objCommon.authentication(strReceiveData.Substring(24, 2), strReceiveData.Substring(26, 2), strReceiveData.Substring(28, 2), strReceiveData.Substring(30, 2))

        ' ----- DischargeProhibition- end -----

        ' ----- Common settings turn on/off- start ----
        strRequestCommonSettings = GetStrRequestCommonSettingsWrite(MF)
        ' First settings write. Its reply must reach 96 characters, because both fields are cut
        ' out of it below.
        intResult = objCommunicationLib.CommunicateData(MF, strRequestCommonSettings, strReceiveData)
        If intResult <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Common settings error", intResult.ToString)
            Return intResult
        End If

        G_strAuth = objCommon.authentication(strReceiveData.Substring(24, 2), strReceiveData.Substring(26, 2), strReceiveData.Substring(28, 2), strReceiveData.Substring(30, 2))
        ' Characters 32–63 of the reply; this step does not check them.
        resultReceivedData = strReceiveData.Substring(32, 32)
        resultBeforeData = strReceiveData.Substring(64, 32)

        ' Common settings check
        ret = isJudgeRange(resultBeforeData, 3)

        ' Only the 64–95 field is checked for the common settings. It is the only call in this
        ' method that passes 3 to isJudgeRange; every other call passes 7.
        If ret <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Unique out of range", ret.ToString)
            Return -2
        End If
        ' ----- Common settings turn on/off- end ----


        ' ----- CW settings -rotation direction- start ----
        strRequestCWFunction = GetStrRequestCWFunctionWrite(MF)
        ' CW function write; its check looks only at the 64–95 field.
        intResult = objCommunicationLib.CommunicateData(MF, strRequestCWFunction, strReceiveData)
        If intResult <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CW Function error", intResult.ToString)
            Return intResult
        End If

        G_strAuth = objCommon.authentication(strReceiveData.Substring(24, 2), strReceiveData.Substring(26, 2), strReceiveData.Substring(28, 2), strReceiveData.Substring(30, 2))
        resultReceivedData = strReceiveData.Substring(32, 32)
        resultBeforeData = strReceiveData.Substring(64, 32)

        ' CW Function check
        ret = isJudgeRange(resultBeforeData, 7)
        ' A nonzero result logs under its range message and returns -2; the CW function has
        ' already been written at this point.
        If ret <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CW Speed out of range", ret.ToString)
            Return -2
        End If
        ' ----- CW Function setting - end ----

        ' ----- CW PhaseType setting - start ----
        strRequestCWPhaseType = GetStrRequestCWPhaseTypeWrite(MF)
        ' CW phase-type write, again checking only the 64–95 field.
        intResult = objCommunicationLib.CommunicateData(MF, strRequestCWPhaseType, strReceiveData)
        If intResult <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CW Phase Type error", intResult.ToString)
            Return intResult
        End If

        G_strAuth = objCommon.authentication(strReceiveData.Substring(24, 2), strReceiveData.Substring(26, 2), strReceiveData.Substring(28, 2), strReceiveData.Substring(30, 2))
        resultReceivedData = strReceiveData.Substring(32, 32)
        resultBeforeData = strReceiveData.Substring(64, 32)

        ' CW PhaseType check
        ret = isJudgeRange(resultBeforeData, 7)
        ' Range failure returns -2 without sending any later setting.
        If ret <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CW Phase Condition Angle/Time out of range", ret.ToString)
            Return -2
        End If
        ' ----- CW PhaseCondition setting - end ----

        ' ----- CW Errortype setting - start ----
        strRequestCWErrorType = GetStrRequestCWErrorTypeWrite(MF)
        ' CW error-type write. From here the 32–63 field is the one checked.
        intResult = objCommunicationLib.CommunicateData(MF, strRequestCWErrorType, strReceiveData)
        If intResult <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CW Error Type error", intResult.ToString)
            Return intResult
        End If
        G_strAuth = objCommon.authentication(strReceiveData.Substring(24, 2), strReceiveData.Substring(26, 2), strReceiveData.Substring(28, 2), strReceiveData.Substring(30, 2))
        resultReceivedData = strReceiveData.Substring(32, 32)
        resultBeforeData = strReceiveData.Substring(64, 32)


        ' CW Errortype check
        ret = isJudgeRange(resultReceivedData, 7)
        ' Only the 32–63 field is judged for the error type.
        If ret <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CW Phase Condition Current out of range", ret.ToString)
            Return -2
        End If
        ' ----- CW Errortype  - end ----

        ' ----- CW ErrorAngle setting - start ----
        strRequestCWErrorAngle = GetStrRequestCWErrorAngleWrite(MF)

        ' CW error-angle write; both fields of its reply are checked, 32–63 first.
        intResult = objCommunicationLib.CommunicateData(MF, strRequestCWErrorAngle, strReceiveData)
        If intResult <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CW Error Condition Angle error", intResult.ToString)
            Return intResult
        End If
        G_strAuth = objCommon.authentication(strReceiveData.Substring(24, 2), strReceiveData.Substring(26, 2), strReceiveData.Substring(28, 2), strReceiveData.Substring(30, 2))
        resultReceivedData = strReceiveData.Substring(32, 32)
        resultBeforeData = strReceiveData.Substring(64, 32)
        ' CW ErrorAngle(plus) check
        ret = isJudgeRange(resultReceivedData, 7)
        ' Failing the 32–63 check returns before the 64–95 field is looked at.
        If ret <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CW Error Condition >Angle out of range", ret.ToString)
            Return -2
        End If
        ' CW ErrorAngle(minus) check
        ret = isJudgeRange(resultBeforeData, 7)
        ' Second check of the same reply, on the 64–95 field.
        If ret <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CW Error Condition <Angle out of range", ret.ToString)
            Return -2
        End If
        ' ----- CW ErrorAngle setting - end ----


        ' ----- CW Error Condition>Time / <Time settings -start ----
        strRequestCWErrorTime = GetStrRequestCWErrorTimeWrite(MF)
        ' CW error-time write with the same two-field check as the error angle.
        intResult = objCommunicationLib.CommunicateData(MF, strRequestCWErrorTime, strReceiveData)
        If intResult <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CW Error Condition Time error", intResult.ToString)
            Return intResult
        End If
        G_strAuth = objCommon.authentication(strReceiveData.Substring(24, 2), strReceiveData.Substring(26, 2), strReceiveData.Substring(28, 2), strReceiveData.Substring(30, 2))
        resultReceivedData = strReceiveData.Substring(32, 32)
        resultBeforeData = strReceiveData.Substring(64, 32)

        ' CW Condition Time setting(plus) check
        ret = isJudgeRange(resultReceivedData, 7)
        ' Checks characters 32–63 of the error-time reply.
        If ret <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CW Error Condition >Time out of range", ret.ToString)
            Return -2
        End If

        ' CW Condition Time setting(minus) check
        ret = isJudgeRange(resultBeforeData, 7)
        ' Checks characters 64–95 of the error-time reply.
        If ret <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CW Error Condition <Time out of range", ret.ToString)
            Return -2
        End If
        ' ----- CW Error Condition Time settings - end ----

        ' ----- CW Error Condition Current settings -start ----
        strRequestCWErrorCurrent = GetStrRequestCWErrorCurrentWrite(MF)
        ' CW error-current write; both reply fields are checked.
        intResult = objCommunicationLib.CommunicateData(MF, strRequestCWErrorCurrent, strReceiveData)
        If intResult <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CW Error Condition Current error", intResult.ToString)
            Return intResult
        End If

        G_strAuth = objCommon.authentication(strReceiveData.Substring(24, 2), strReceiveData.Substring(26, 2), strReceiveData.Substring(28, 2), strReceiveData.Substring(30, 2))
        resultReceivedData = strReceiveData.Substring(32, 32)
        resultBeforeData = strReceiveData.Substring(64, 32)

        ' CW Condition Current check
        ret = isJudgeRange(resultReceivedData, 7)
        ' The 32–63 field must pass before the 64–95 field is tested.
        If ret <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CW Error Condition >Current out of range", ret.ToString)
            Return -2
        End If

        ' Checks characters 64–95 of the error-current reply.
        ret = isJudgeRange(resultBeforeData, 7)
        If ret <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CW Error Condition <Current out of range", ret.ToString)
            Return -2
        End If
        ' ----- CW Error Condition Current settings -end ----

        ' ----- CW SlowStartTime setting - start ----
        strRequestCWSlowStartTime = GetStrRequestCWSlowStartTimeWrite(MF)
        ' CW slow-start-time write; both reply fields are checked.
        intResult = objCommunicationLib.CommunicateData(MF, strRequestCWSlowStartTime, strReceiveData)
        If intResult <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CW SlowStartTime error", intResult.ToString)
            Return intResult
        End If
        G_strAuth = objCommon.authentication(strReceiveData.Substring(24, 2), strReceiveData.Substring(26, 2), strReceiveData.Substring(28, 2), strReceiveData.Substring(30, 2))
        resultReceivedData = strReceiveData.Substring(32, 32)
        resultBeforeData = strReceiveData.Substring(64, 32)
        ' CW SlowStartTime check
        ret = isJudgeRange(resultReceivedData, 7)
        ' Checks characters 32–63 of the slow-start reply.
        If ret <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CW SlowStartTime out of range", ret.ToString)
            Return -2
        End If
        ' Checks characters 64–95 of the same reply, logged under its own range message.
        ret = isJudgeRange(resultBeforeData, 7)
        If ret <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CW Current Mask Time out of range", ret.ToString)
            Return -2
        End If
        ' ----- CW SlowStartTime setting - end ----

        ' ----- CW Wait Time setting - start ----
        strRequestCWPhaseWaitTime = GetStrRequestCWPhaseWaitTimeWrite(MF)
        ' CW wait-time write. Only the 32–63 field is read, so a 64-character reply is enough
        ' here.
        intResult = objCommunicationLib.CommunicateData(MF, strRequestCWPhaseWaitTime, strReceiveData)
        If intResult <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CW Wait Time error", intResult.ToString)
            Return intResult
        End If
        G_strAuth = objCommon.authentication(strReceiveData.Substring(24, 2), strReceiveData.Substring(26, 2), strReceiveData.Substring(28, 2), strReceiveData.Substring(30, 2))
        ' resultBeforeData is not refreshed in this step and is not checked afterwards.
        resultReceivedData = strReceiveData.Substring(32, 32)
        ' CW WaitTime check
        ret = isJudgeRange(resultReceivedData, 7)
        ' Last CW check. CCW settings are sent only when every CW check has passed.
        If ret <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CW Wait Time out of range", ret.ToString)
            Return -2
        End If
        ' ----- CW Wait Time setting - end ----

        ' ----- CCW Function setting - start ----
        strRequestCCWFunction = GetStrRequestCCWFunctionWrite(MF)
        ' CCW steps mirror the CW steps in the same order, with the same field choices and checks.
        intResult = objCommunicationLib.CommunicateData(MF, strRequestCCWFunction, strReceiveData)
        If intResult <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CCW Function error", intResult.ToString)
            Return intResult
        End If
        G_strAuth = objCommon.authentication(strReceiveData.Substring(24, 2), strReceiveData.Substring(26, 2), strReceiveData.Substring(28, 2), strReceiveData.Substring(30, 2))
        resultReceivedData = strReceiveData.Substring(32, 32)
        resultBeforeData = strReceiveData.Substring(64, 32)

        ' CCW Function check
        ret = isJudgeRange(resultBeforeData, 7)
        ' As with CW, only the 64–95 field is judged for the CCW function.
        If ret <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CCW Speed out of range", ret.ToString)
            Return -2
        End If
        ' ----- CCW Function setting - end ----

        ' ----- CCW PhaseType setting - start ----
        strRequestCCWPhaseType = GetStrRequestCCWPhaseTypeWrite(MF)
        ' CCW phase-type write; its check looks only at the 64–95 field.
        intResult = objCommunicationLib.CommunicateData(MF, strRequestCCWPhaseType, strReceiveData)
        If intResult <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CCW Phase Type error", intResult.ToString)
            Return intResult
        End If

        G_strAuth = objCommon.authentication(strReceiveData.Substring(24, 2), strReceiveData.Substring(26, 2), strReceiveData.Substring(28, 2), strReceiveData.Substring(30, 2))
        resultReceivedData = strReceiveData.Substring(32, 32)
        resultBeforeData = strReceiveData.Substring(64, 32)

        ' CCW PhaseType check
        ret = isJudgeRange(resultBeforeData, 7)
        ' Range failure returns -2 with every CW setting already written.
        If ret <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CCW Phase Condition Angle/Time out of range", ret.ToString)
            Return -2
        End If
        ' ----- CCW PhaseCondition setting - end ----

        ' ----- CCW Errortype setting - start ----
        strRequestCCWErrorType = GetStrRequestCCWErrorTypeWrite(MF)
        ' CCW error-type write; only the 32–63 field is checked.
        intResult = objCommunicationLib.CommunicateData(MF, strRequestCCWErrorType, strReceiveData)
        If intResult <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CCW Error Type error", intResult.ToString)
            Return intResult
        End If
        G_strAuth = objCommon.authentication(strReceiveData.Substring(24, 2), strReceiveData.Substring(26, 2), strReceiveData.Substring(28, 2), strReceiveData.Substring(30, 2))
        resultReceivedData = strReceiveData.Substring(32, 32)
        resultBeforeData = strReceiveData.Substring(64, 32)

        ' CCW Errortype check
        ret = isJudgeRange(resultReceivedData, 7)
        ' Checks characters 32–63 of the CCW error-type reply.
        If ret <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CCW Phase Condition Current out of range", ret.ToString)
            Return -2
        End If
        ' ----- CCW Errortype setting - end ----

        ' ----- CCW ErrorAngle setting - start ----
        strRequestCCWErrorAngle = GetStrRequestCCWErrorAngleWrite(MF)

        ' CCW error-angle write; both fields are checked in turn.
        intResult = objCommunicationLib.CommunicateData(MF, strRequestCCWErrorAngle, strReceiveData)
        If intResult <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CCW Error Condition Angle error", intResult.ToString)
            Return intResult
        End If
        G_strAuth = objCommon.authentication(strReceiveData.Substring(24, 2), strReceiveData.Substring(26, 2), strReceiveData.Substring(28, 2), strReceiveData.Substring(30, 2))
        resultReceivedData = strReceiveData.Substring(32, 32)
        resultBeforeData = strReceiveData.Substring(64, 32)
        ' CCW ErrorAngle(plus) check
        ret = isJudgeRange(resultReceivedData, 7)
        ' Checks characters 32–63 first.
        If ret <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CCW Error Condition >Angle out of range", ret.ToString)
            Return -2
        End If
        ' CCW ErrorAngle(minus) check
        ret = isJudgeRange(resultBeforeData, 7)
        ' Then checks characters 64–95 of the same reply.
        If ret <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CCW Error Condition <Angle out of range", ret.ToString)
            Return -2
        End If
        ' ----- CCW ErrorAngle setting - end ----

        ' ----- CCW Error Condition>Time / <Time settings -start ----
        strRequestCCWErrorTime = GetStrRequestCCWErrorTimeWrite(MF)
        ' CCW error-time write; both fields are checked.
        intResult = objCommunicationLib.CommunicateData(MF, strRequestCCWErrorTime, strReceiveData)
        If intResult <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CCW Error Condition Time error", intResult.ToString)
            Return intResult
        End If
        G_strAuth = objCommon.authentication(strReceiveData.Substring(24, 2), strReceiveData.Substring(26, 2), strReceiveData.Substring(28, 2), strReceiveData.Substring(30, 2))
        resultReceivedData = strReceiveData.Substring(32, 32)
        resultBeforeData = strReceiveData.Substring(64, 32)

        ' CCW Condition Time setting(plus) check
        ret = isJudgeRange(resultReceivedData, 7)
        ' Checks characters 32–63 of the CCW error-time reply.
        If ret <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CCW Error Condition >Time out of range", ret.ToString)
            Return -2
        End If

        ' CCW Condition Time setting(minus) check
        ret = isJudgeRange(resultBeforeData, 7)
        ' Checks characters 64–95 of the CCW error-time reply.
        If ret <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CCW Error Condition <Time out of range", ret.ToString)
            Return -2
        End If
        ' ----- CCW Error Condition Time settings - end ----

        ' ----- CCW Error Condition Current settings -start ----
        strRequestCCWErrorCurrent = GetStrRequestCCWErrorCurrentWrite(MF)
        ' CCW error-current write; both fields are checked.
        intResult = objCommunicationLib.CommunicateData(MF, strRequestCCWErrorCurrent, strReceiveData)
        If intResult <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CCW Error Condition Current error", intResult.ToString)
            Return intResult
        End If

        G_strAuth = objCommon.authentication(strReceiveData.Substring(24, 2), strReceiveData.Substring(26, 2), strReceiveData.Substring(28, 2), strReceiveData.Substring(30, 2))
        resultReceivedData = strReceiveData.Substring(32, 32)
        resultBeforeData = strReceiveData.Substring(64, 32)

        ' CCW Condition Current check
        ret = isJudgeRange(resultReceivedData, 7)
        ' Checks characters 32–63 of the CCW error-current reply.
        If ret <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CCW Error Condition >Current out of range", ret.ToString)
            Return -2
        End If

        ' Checks characters 64–95 of the CCW error-current reply.
        ret = isJudgeRange(resultBeforeData, 7)
        If ret <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CCW Error Condition <Current out of range", ret.ToString)
            Return -2
        End If
        ' ----- CCW Error Condition Current settings -end ----

        ' ----- CCW SlowStartTime setting - start ----
        strRequestCCWSlowStartTime = GetStrRequestCCWSlowStartTimeWrite(MF)
        ' CCW slow-start-time write; both fields are checked.
        intResult = objCommunicationLib.CommunicateData(MF, strRequestCCWSlowStartTime, strReceiveData)
        If intResult <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CCW SlowStartTime error", intResult.ToString)
            Return intResult
        End If
        G_strAuth = objCommon.authentication(strReceiveData.Substring(24, 2), strReceiveData.Substring(26, 2), strReceiveData.Substring(28, 2), strReceiveData.Substring(30, 2))
        resultReceivedData = strReceiveData.Substring(32, 32)
        resultBeforeData = strReceiveData.Substring(64, 32)
        ' CCW SlowStartTime check
        ret = isJudgeRange(resultReceivedData, 7)
        ' Checks characters 32–63 of the CCW slow-start reply.
        If ret <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CCW SlowStartTime out of range", ret.ToString)
            Return -2
        End If

        ' Checks characters 64–95 of the CCW slow-start reply.
        ret = isJudgeRange(resultBeforeData, 7)
        If ret <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CCW Current Mask Time out of range", ret.ToString)
            Return -2
        End If
        ' ----- CCW SlowStartTime setting - end ----

        ' ----- CCW Wait Time setting - start ----
        strRequestCCWPhaseWaitTime = GetStrRequestCCWPhaseWaitTimeWrite(MF)
        ' Final exchange of the sequence. As with CW, only characters 32–63 are read.
        intResult = objCommunicationLib.CommunicateData(MF, strRequestCCWPhaseWaitTime, strReceiveData)
        If intResult <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CCW Wait Time error", intResult.ToString)
            Return intResult
        End If
        G_strAuth = objCommon.authentication(strReceiveData.Substring(24, 2), strReceiveData.Substring(26, 2), strReceiveData.Substring(28, 2), strReceiveData.Substring(30, 2))
        ' A successful final check leaves intResult at 0, which is then returned.
        resultReceivedData = strReceiveData.Substring(32, 32)
        ' CCW WaitTime check
        ret = isJudgeRange(resultReceivedData, 7)
        ' Last range check; a pass completes the whole settings sequence.
        If ret <> 0 Then
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CCW Wait Time out of range", ret.ToString)
            Return -2
        End If
        ' ----- CCW Wait Time setting - end ----

        Return intResult
    End Function


#Region "Brief Explanation"
    '''<summary>
    '''    放電解除処理　
    '''</summary>
    '''<param name="MF">RalsanexFormクラスのインスタンス</param>
    '''<remarks>ユーザーモードから出る前に、放電を解除する。受信データ内容は重要ではない為、そのまま空白を返す。</remarks>
#End Region
    ''' <summary>
    ''' Sends the discharge-release frame, which carries the current G_strAuth. It therefore relies
    ''' on an earlier exchange in this class having set that value. The method reports nothing to
    ''' its caller.
    ''' </summary>
    Public Sub ExecDischargeRelease(ByVal MF As RalsanexForm)
        Dim objCommon As CommonLib
        Dim objCommunication As CommunicationLib
        Dim strDischargeRelease As String = String.Empty
        Dim strResponce As String = String.Empty

        objCommunication = New CommunicationLib()
        objCommon = New CommonLib()

        Try
            ' ----- Discharge Release - start ----
            strDischargeRelease = GetStrRequestDischargeRelease()

            ' The return code and the reply are both ignored; a failed release is not retried or
            ' reported.
            objCommunication.CommunicateData(MF, strDischargeRelease, strResponce)
            ' ----- Discharge Release - end----
        Catch ex As Exception
            ' Any exception raised while building or sending the frame is logged and swallowed, so
            ' this Sub never throws.
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

#Region "Brief Explanation"
    ''' <summary>
    ''' UserMode CommonSettings2データの有効を取得する
    ''' </summary>
    ''' <param name="MF"></param>
    ''' <param name="strData">Make機器から取得したデータ</param>
    ''' <returns>0 正常終了</returns>
#End Region
    ''' <summary>
    ''' Reads only the first two characters of strData to decide whether ComboBoxIndication can be
    ''' used. The call further down still needs strData to be at least 10 characters long, or
    ''' Substring throws.
    ''' </summary>
    Public Function SetCommonSettings2Valid(ByVal MF As RalsanexForm, ByVal strData As String) As Integer
        Dim checkPoint As Double = 0
        Dim checkPoint2 As Double = 0
        Dim receive_setting_kind As String = String.Empty
        Dim ujudge As UInt32 = 0

        Dim objCommon As CommonLib = New CommonLib

        ' -----Setting kind check-----
        receive_setting_kind = strData.Substring(0, 2)
        ' String.Equals is ordinal, so only an exact "66" disables the combo box; any other pair
        ' enables it.
        If "66".Equals(receive_setting_kind) Then
            MF.ComboBoxIndication.Enabled = False
        Else
            MF.ComboBoxIndication.Enabled = True
        End If

        receive_setting_kind = strData.Substring(8, 2)

        ' Always returns 0; bad input shows up only as an exception.
        Return 0
    End Function




#Region "Brief Explanation"
    ''' <summary>
    ''' UserMode CommonSettings2データを選択する
    ''' </summary>
    ''' <param name="MF"></param>
    ''' <param name="strData">Make機器から取得したデータ</param>
    ''' <returns>0 正常終了</returns>
#End Region
    ''' <summary>
    ''' Sets ComboBoxIndication from characters 2–3 of strData, so strData needs at least 4
    ''' characters.
    ''' </summary>
    Public Function SetCommonSettings2Select(ByVal MF As RalsanexForm, ByVal strData As String) As Integer
        Dim checkPoint As Double = 0
        Dim checkPoint2 As Double = 0
        Dim receive_setting_kind As String = String.Empty
        Dim ujudge As UInt32 = 0

        Dim objCommon As CommonLib = New CommonLib

        ' Common settings 2 page judge.
        '  AA以外(コンボ選択をonに設定)、AA(コンボ選択をoffに設定)
        receive_setting_kind = strData.Substring(2, 2)
        ' Exact ordinal match: "AA" selects OFF, and any other pair, such as "55", selects ON.
        If "AA".Equals(receive_setting_kind) Then
            MF.ComboBoxIndication.Text = RalsanexForm.LIST_ITEM_OFF
        Else
            MF.ComboBoxIndication.Text = RalsanexForm.LIST_ITEM_ON
        End If


        ' Always returns 0.
        Return 0
    End Function

#Region "Brief Explanation"
    ''' <summary>
    ''' ユーザーモード用 放電禁止要求コマンドを取得する
    ''' </summary>
    ''' <returns>放電禁止要求コマンド</returns>
#End Region
    ''' <summary>
    ''' Builds the discharge-prohibition frame. The frame is a header, then a checksum computed over
    ''' header plus tail, then the tail itself. The authentication slot holds the literal "FFFF"
    ''' instead of G_strAuth, so this frame can open an exchange sequence before any reply has set
    ''' G_strAuth.
    ''' </summary>
    Public Function GetStrRequestDischargeProhibition() As String
        Dim strRequest As String = String.Empty
        Dim strCheckSum As String = String.Empty
        Dim sbHeader As StringBuilder
        Dim sbTail As StringBuilder

        sbHeader = New StringBuilder
        sbTail = New StringBuilder

        Dim objCommon As CommonLib = New CommonLib
        Dim objCommunicationLib As CommunicationLib = New CommunicationLib

        ' ヘッダー
        sbHeader.Append(objCommunicationLib.GetStrSCHex(0, 0, 0, 0, 0, 0)) 'SC
        sbHeader.Append(objCommunicationLib.GetStrCSHex(0)) 'CS
        sbHeader.Append(objCommon.ConvertLsbFirst(COMMAND_DISCHARGE_PROHIBITION_STRING)) ' DC
        sbHeader.Append(objCommunicationLib.GetStrSCHex(0, 0, 0, 0, 0, 0)) 'DS
        sbHeader.Append(objCommunicationLib.GetStrCSHex(0)) 'CS
        sbHeader.Append(objCommon.ConvertLsbFirst("FFFF")) 'AD1
        sbHeader.Append(objCommon.ConvertLsbFirst(USER_MODE_ADDRESS)) 'AD2

        ' テール
        sbTail.Append(objCommon.GetStrNowMinute()) 'MI
        sbTail.Append(objCommon.GetStrNowSecond()) 'SE
        ' The tail holds the current minute and second, then the authentication value. The time is
        ' captured once here, so the checksum below covers the exact time sent.
        sbTail.Append("FFFF") 'Authentication

        ' The checksum covers the header and tail joined together, without the checksum itself.
        ' Any change to a field after this point would make the sent checksum wrong.
        strCheckSum = objCommunicationLib.GetStrCheckSum(sbHeader.ToString() + sbTail.ToString())

        ' The checksum goes between the header and the tail. For example, header H, tail T and
        ' checksum C give H + C + T.
        strRequest = sbHeader.ToString() + strCheckSum + sbTail.ToString()

        Return strRequest
    End Function

#Region "Brief Explanation"
    ''' <summary>
    ''' 放電解除要求コマンドを取得する
    ''' </summary>
    ''' <returns>放電解除要求コマンド</returns>
#End Region
    ''' <summary>
    ''' Same frame layout as the prohibition frame, but with the release command. The authentication
    ''' slot carries the current G_strAuth, so the frame's contents depend on the last reply
    ''' processed.
    ''' </summary>
    Public Function GetStrRequestDischargeRelease() As String
        Dim strRequest As String = String.Empty
        Dim strCheckSum As String = String.Empty
        Dim sbHeader As StringBuilder
        Dim sbTail As StringBuilder

        sbHeader = New StringBuilder
        sbTail = New StringBuilder

        Dim objCommon As CommonLib = New CommonLib
        Dim objCommunicationLib As CommunicationLib = New CommunicationLib

        ' ヘッダー
        sbHeader.Append(objCommunicationLib.GetStrSCHex(0, 0, 0, 0, 0, 0)) 'SC
        sbHeader.Append(objCommunicationLib.GetStrCSHex(0)) 'CS
        sbHeader.Append(objCommon.ConvertLsbFirst(COMMAND_DISCHARGE_RELEASE_STRING)) ' DC
        sbHeader.Append(objCommunicationLib.GetStrSCHex(0, 0, 0, 0, 0, 0)) 'DS
        sbHeader.Append(objCommunicationLib.GetStrCSHex(0)) 'CS
        sbHeader.Append(objCommon.ConvertLsbFirst("FFFF")) 'AD1
        sbHeader.Append(objCommon.ConvertLsbFirst(USER_MODE_ADDRESS)) 'AD2

        ' テール
        sbTail.Append(objCommon.GetStrNowMinute()) 'MI
        sbTail.Append(objCommon.GetStrNowSecond()) 'SE
        ' G_strAuth is appended as is; its value comes from the last authentication call in this
        ' class.
        sbTail.Append(G_strAuth) 'Authentication

        ' The checksum includes G_strAuth through the tail, so a different G_strAuth gives a
        ' different checksum.
        strCheckSum = objCommunicationLib.GetStrCheckSum(sbHeader.ToString() + sbTail.ToString())

        strRequest = sbHeader.ToString() + strCheckSum + sbTail.ToString()

        Return strRequest
    End Function

    ''' <summary>
    ''' Builds a frame in the same header-checksum-tail layout. It uses COMMAND_COMMON_STRING as the
    ''' command, COMMAND_UNIQUE_STRING in the AD1 slot, and the current G_strAuth in the tail.
    ''' </summary>
    Public Function GetStrRequestCommonValid() As String
        Dim strRequest As String = String.Empty
        Dim strCheckSum As String = String.Empty
        Dim sbHeader As StringBuilder
        Dim sbTail As StringBuilder

        sbHeader = New StringBuilder
        sbTail = New StringBuilder

        Dim objCommon As CommonLib = New CommonLib
        Dim objCommunicationLib As CommunicationLib = New CommunicationLib

        ' ヘッダー
        sbHeader.Append(objCommunicationLib.GetStrSCHex(0, 0, 0, 0, 0, 0)) 'SC
        sbHeader.Append(objCommunicationLib.GetStrCSHex(0)) 'CS
        sbHeader.Append(objCommon.ConvertLsbFirst(COMMAND_COMMON_STRING)) ' DC
        sbHeader.Append(objCommunicationLib.GetStrSCHex(0, 0, 0, 0, 0, 0)) 'DS
        sbHeader.Append(objCommunicationLib.GetStrCSHex(0)) 'CS
        ' AD1 carries COMMAND_UNIQUE_STRING here, in LSB-first order, where the discharge frames
        ' put "FFFF".
        sbHeader.Append(objCommon.ConvertLsbFirst(COMMAND_UNIQUE_STRING)) 'AD1
        sbHeader.Append(objCommon.ConvertLsbFirst(USER_MODE_ADDRESS)) 'AD2

        ' テール
        sbTail.Append(objCommon.GetStrNowMinute()) 'MI
        sbTail.Append(objCommon.GetStrNowSecond()) 'SE
        ' As in the release frame, the tail carries G_strAuth, so this frame must be built after
        ' an exchange has set it.
        sbTail.Append(G_strAuth) 'Authentication

        strCheckSum = objCommunicationLib.GetStrCheckSum(sbHeader.ToString() + sbTail.ToString())

        ' Same assembly order as the other builders: header, checksum, tail.
        strRequest = sbHeader.ToString() + strCheckSum + sbTail.ToString()

        Return strRequest
    End Function

End Class
