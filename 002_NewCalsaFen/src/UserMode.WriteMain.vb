Option Compare Text

Partial Public Class UserMode

    '******************************************************************************
    '   処理名      ：ＵＳＢ書込み処理(Maintenance Main)
    '   機能        ：ＵＳＢ経由での書き込み処理(Maintenance Main)
    '   引数        ：MF     (I)フォーム
    '   戻り値      ：0         ：正常
    '                   0以外   ：エラー
    '   機能説明    ：本関数をコールして、ＵＳＢの書込み(Maintenance Main)を行う。
    '   備考        ：MDF_所持クラス格納場所_CD00023.xls
    '******************************************************************************
    Public Function UserModeWriteMaintenanceMain(ByVal MF As RalsanexForm) As Integer
        Dim clsComm As CommunicationLib
        Dim iRes As Integer = 0
        Dim strRequest As String = String.Empty
        Dim strResponse As String
        Dim strData As String = String.Empty
        Dim clsCmn As CommonLib                                                 'CommonLibクラス
        strResponse = String.Empty                                      '変数初期化

        ' A single CommunicationLib instance carries all four exchanges, but the authentication
        ' value passed between them is the shared CommunicationLib.G_strAuth, reached through the
        ' class name rather than through this instance.
        clsComm = New CommunicationLib()
        Dim UBI As New UsbBasicInfo                                         'USB基本情報
        '<CD00081>int add
        clsCmn = New CommonLib
        'Discharge Prohibition
        strRequest = GetStrRequestDischargeProhibition()
        ' The prohibition goes first because its stamp carries "FFFF" in place of the
        ' authentication value, so it needs no earlier reply. After every exchange, reply
        ' characters 24 to 31 (four two-character fields) become the new G_strAuth. The next
        ' frame's stamp embeds that value, so it must be refreshed before the next request is
        ' built. A successful reply must therefore be at least 32 characters long, or Substring throws.
        iRes = clsComm.CommunicateData(MF, strRequest, strResponse)

        '<CD00081>  modify start
        If 0 = iRes OrElse Len(strResponse) >= 32 Then
            ' Because the test uses OrElse, a failed exchange whose reply still has 32 or more
            ' characters also replaces G_strAuth before its error code is returned below; a failed
            ' exchange with a shorter reply leaves the previous value in place.
            CommunicationLib.G_strAuth = clsCmn.authentication(strResponse.Substring(24, 2), strResponse.Substring(26, 2), strResponse.Substring(28, 2), strResponse.Substring(30, 2))
        End If
        '<CD00081>  modify end

        If 0 <> iRes Then
            ' A non-zero code from CommunicationData is handed straight back, so the later write
            ' requests are never sent and none of the G_ globals assigned at the end of this
            ' method are touched.
            Return iRes
        End If

        'REQUEST(PC->Maintenance)
        strRequest = GetStrRequestMaintenanceWrite()
        'RESPONSE(Maintenance->PC)
        If String.IsNullOrEmpty(strRequest) = True Then
            ' An empty request ends the sequence with -1 before anything is sent for this step; at
            ' that point the tool has already received and answered the prohibition frame.
            Return -1
        End If
        iRes = clsComm.CommunicateData(MF, strRequest, strResponse)

        '<CD00081>  modify start
        If 0 = iRes OrElse Len(strResponse) >= 32 Then
            ' Same refresh as after the prohibition, so the trip-electrical request built next
            ' carries the authentication value taken from the maintenance-write reply.
            CommunicationLib.G_strAuth = clsCmn.authentication(strResponse.Substring(24, 2), strResponse.Substring(26, 2), strResponse.Substring(28, 2), strResponse.Substring(30, 2))
        End If
        '<CD00081>  modify end

        If 0 <> iRes Then
            ' Stops the chain at the second of four exchanges; the trip and alarm writes are not
            ' attempted.
            Return iRes
        End If

        ' Third of the four writes, with the same order as before: build, reject empty with -1,
        ' exchange, refresh G_strAuth, then check the result.
        strRequest = GetStrRequestTripElecWrite()
        If String.IsNullOrEmpty(strRequest) = True Then
            Return -1
        End If

        iRes = clsComm.CommunicateData(MF, strRequest, strResponse)

        '<CD00081>  modify start
        If 0 = iRes OrElse Len(strResponse) >= 32 Then
            CommunicationLib.G_strAuth = clsCmn.authentication(strResponse.Substring(24, 2), strResponse.Substring(26, 2), strResponse.Substring(28, 2), strResponse.Substring(30, 2))
        End If
        '<CD00081>  modify end
        If 0 <> iRes Then
            Return iRes
        End If

        ' Fourth and last write. Its reply provides the authentication value that any request
        ' built after this method returns will carry.
        strRequest = GetStrRequestAlarmSettingWrite()
        If String.IsNullOrEmpty(strRequest) = True Then
            Return -1
        End If

        iRes = clsComm.CommunicateData(MF, strRequest, strResponse)

        '<CD00081>  modify start
        If 0 = iRes OrElse Len(strResponse) >= 32 Then
            CommunicationLib.G_strAuth = clsCmn.authentication(strResponse.Substring(24, 2), strResponse.Substring(26, 2), strResponse.Substring(28, 2), strResponse.Substring(30, 2))
        End If
        '<CD00081>  modify end

        If 0 <> iRes Then
            ' Past this return all four writes have succeeded. The Convert.ToUInt32 reads that
            ' follow throw FormatException on empty or non-numeric text and OverflowException on
            ' negative values or values above 4294967295, after the tool has already accepted the
            ' writes and with any earlier globals already assigned.
            Return iRes
        End If

        '<CD00008> 追加 Start
        'Analyze response(Maintenance)
        'Trip Motor Drive Count Trigger On
        G_uiTripMotorDriveCount = Convert.ToUInt32(MaintenanceInfomation.TextBoxMITripTrigger.Text)
        'Trip Motor Drive Count Trigger Off
        G_uiTripOkCount = Convert.ToUInt32(MaintenanceInfomation.TextBoxMITripAutoStopCount.Text)
        'Trip Impact Time
        G_dTripImpactTime = 0.0

        'Count Select Mode
        If MaintenanceInfomation.RadioButtonMCAS.Checked Then           'Auto Stop
            ' The radio buttons are tested in order, so if neither Auto Stop nor Alarm is checked
            ' the Off code 1111 is stored. The same three-way mapping (5555, AAAA, 1111) is used
            ' for the time mode below.
            G_strCountSelectMode = "5555"
        ElseIf MaintenanceInfomation.RadioButtonMCAlarm.Checked Then        'Alarm
            G_strCountSelectMode = "AAAA"
        Else                                    'Off
            G_strCountSelectMode = "1111"
        End If

        'Count Select Type
        If MaintenanceInfomation.RadioButtonMCTrigger.Checked Then      'Trigger On
            ' Only two states exist for the count type: AAAA when the trigger radio button is
            ' checked, 6666 for anything else.
            G_strCountSelectType = "AAAA"
        Else                                    'Trigger Off
            G_strCountSelectType = "6666"
        End If

        'Time Select Mode
        If MaintenanceInfomation.RadioButtonMIAS.Checked Then           'Auto Stop
            G_strTimeSelectMode = "5555"
        ElseIf MaintenanceInfomation.RadioButtonMIAlarm.Checked Then     'Alarm
            G_strTimeSelectMode = "AAAA"
        Else                                    'Off
            ' The time select type is not read from the form; it is always set to AAAA.
            G_strTimeSelectMode = "1111"
        End If

        'Time Select Type  --> Hardware Timer
        G_strTimeSelectType = "AAAA"

        'Alarm Count Setting
        G_uiAlarmCountSetting = Convert.ToUInt32(MaintenanceInfomation.TextBoxMCAlarmCounter.Text)
        'Stop Count Setting
        G_uiStopCounterSetting = Convert.ToUInt32(MaintenanceInfomation.TextBoxMCStopCounter.Text)


        'Alarm Time Setting
        G_dAlarmTimeSetting = G_dSetAlarmTimeSettingValue
        'Stop Time Setting
        G_dStopTimeSetting = G_dSetStopTimeSettingValue

        'Last Maintenance Date
        G_uiLastMaintenanceYear = G_uiLastMaintenanceYearClear
        ' The last maintenance date is not taken from the form: year, month and day are each
        ' copied from their matching Clear value.
        G_uiLastMaintenanceMonth = G_uiLastMaintenanceMonthClear
        G_uiLastMaintenanceDay = G_uiLastMaintenanceDayClear
        '<CD00008> 追加 End

        Return 0
    End Function

    '******************************************************************************
    '   処理名      ：ＵＳＢ書込み処理(Common Settings )
    '   機能        ：ＵＳＢ経由での書き込み処理(Common Settings )
    '   引数        ：MF     (I)フォーム
    '   戻り値      ：0         ：正常
    '                   0以外   ：エラー
    '                   -2      ：範囲外エラー
    '   機能説明    ：本関数をコールして、ＵＳＢの書込み(Common Settings )を行う。
    '   備考        ：MDF_所持クラス格納場所_CD00023.xls
    '******************************************************************************
    Public Function UserModeWriteSettingMain(ByVal MF As RalsanexForm) As Integer
        Dim clsCmn As CommonLib
        Dim clsComm As CommunicationLib
        Dim iRes As Integer = 0            'エラーコード
        Dim strRequest As String                'リクエスト
        Dim strResponse As String               'レスポンス
        Dim strCWSetting As String = String.Empty
        Dim strCCWSetting As String = String.Empty
        Dim strCSetting As String = String.Empty
        Dim strTSetting As String = String.Empty
        Dim strmode As String = String.Empty
        Dim stryourice As String = String.Empty
        Dim strData As String = String.Empty                'レスポンスデータ
        Dim retVal As UInteger = 0


        strRequest = String.Empty
        strResponse = String.Empty
        strCWSetting = String.Empty
        strCCWSetting = String.Empty
        strCSetting = String.Empty
        strTSetting = String.Empty
        strmode = String.Empty
        stryourice = String.Empty

        clsCmn = New CommonLib
        clsComm = New CommunicationLib

        Dim UBI As New UsbBasicInfo                         'USB基本情報
        '**** Start CD00081
        'Discharge Prohibition
        strRequest = GetStrRequestDischargeProhibition()
        ' Same opening as the maintenance write: the prohibition frame needs no earlier reply, and
        ' its reply supplies the authentication value for the common-settings request. Unlike that
        ' routine, each failure here is first written to the log with the method name and the
        ' code.
        iRes = clsComm.CommunicateData(MF, strRequest, strResponse)

        '<CD00081>  modify start
        If 0 = iRes OrElse Len(strResponse) >= 32 Then
            CommunicationLib.G_strAuth = clsCmn.authentication(strResponse.Substring(24, 2), strResponse.Substring(26, 2), strResponse.Substring(28, 2), strResponse.Substring(30, 2))
        End If
        '<CD00081>  modify end
        If 0 <> iRes Then
            ' GetCurrentMethod().Name gives this method's name, so every log line from this
            ' routine is tagged the same way; the message text tells the failed step apart.
            clsCmn.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name,
                                 "GetStrRequestDischargeProhibition error",
                                 iRes.ToString())
            Return iRes
        End If

        '*** end CD0081
        strRequest = GetStrRequestCommonSettingsWrite(MF)                   'Setting Common
        'Response valid
        iRes = clsComm.CommunicateData(MF, strRequest, strResponse)

        ' Refreshes G_strAuth from the common-settings reply before the CW request is built, since
        ' that request is built from whatever value G_strAuth holds at that moment.
        If 0 = iRes OrElse Len(strResponse) >= 32 Then
            CommunicationLib.G_strAuth = clsCmn.authentication(strResponse.Substring(24, 2), strResponse.Substring(26, 2), strResponse.Substring(28, 2), strResponse.Substring(30, 2))
        End If
        If 0 <> iRes Then
            clsCmn.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name,
                                  "Common settings error",
                                  iRes.ToString())
            Return iRes
        End If

        ' CW setting write. Besides the authentication fields, its reply carries two data fields
        ' that are range-checked below before the sequence continues.
        strRequest = GetStrRequestCWSettingWrite(MF)
        iRes = clsComm.CommunicateData(MF, strRequest, strResponse)

        If 0 = iRes OrElse Len(strResponse) >= 32 Then
            CommunicationLib.G_strAuth = clsCmn.authentication(strResponse.Substring(24, 2), strResponse.Substring(26, 2), strResponse.Substring(28, 2), strResponse.Substring(30, 2))
        End If
        If 0 <> iRes Then
            clsCmn.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name,
                                 "CWSetting error",
                                 iRes.ToString())
            Return iRes
        End If

        'check number range
        stryourice = strResponse.Substring(32, 32)  'Your choice
        ' The reply is cut into two 32-character fields at offsets 32 and 64, so a successful
        ' reply here must hold at least 96 characters or Substring throws
        ' ArgumentOutOfRangeException; the 32-character test above covers only the authentication
        ' read.
        strmode = strResponse.Substring(64, 32)     'Mode
        ' Both checkers return a UInteger where 0 means in range. Any other value goes only to the
        ' log, and the caller receives the fixed code -2.
        retVal = isWorkabletimeRange(stryourice)

        If 0 <> retVal Then
            clsCmn.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name,
                                        "CW Workable time out of range",
                                        retVal.ToString())
            ' Returning here leaves the two CCW-related writes unsent, although the common and CW
            ' settings have already been written.
            Return -2
        End If
        ' The second field (offset 64) of the CW reply goes to isSpeedConditionRange, and the
        ' first to isWorkabletimeRange.
        retVal = isSpeedConditionRange(strmode)

        If 0 <> retVal Then
            clsCmn.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name,
                                        "CW Speed or Condition out of range",
                                        retVal.ToString())
            Return -2
        End If

        'CCW(TQUP) 
        strRequest = GetStrRequestCWCCWSettingWrite(MF)
        'Response valid
        iRes = clsComm.CommunicateData(MF, strRequest, strResponse)
        ' For this reply the two checkers are applied in the opposite order to the CW reply: the
        ' first field goes through isSpeedConditionRange and the second through
        ' isWorkabletimeRange. Like the CW reply, it needs at least 96 characters.
        If 0 = iRes OrElse Len(strResponse) >= 32 Then
            CommunicationLib.G_strAuth = clsCmn.authentication(strResponse.Substring(24, 2), strResponse.Substring(26, 2), strResponse.Substring(28, 2), strResponse.Substring(30, 2))
        End If

        If 0 <> iRes Then
            clsCmn.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name,
                                "CCWSetting error",
                                iRes.ToString())
            Return iRes
        End If

        'check number range
        stryourice = strResponse.Substring(32, 32)  'Your choice
        strmode = strResponse.Substring(64, 32)     'Mode
        ' A non-zero result from either checker ends the routine with -2, so the final CCW setting
        ' write is sent only when both fields of this reply pass.
        retVal = isSpeedConditionRange(stryourice)

        If 0 <> retVal Then
            clsCmn.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name,
                                        "CW Speed or Condition out of range",
                                        retVal.ToString())
            Return -2
        End If
        retVal = isWorkabletimeRange(strmode)

        If 0 <> retVal Then
            clsCmn.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name,
                                        "CCWSpeed out of range",
                                        retVal.ToString())
            Return -2
        End If

        ' Last write of the sequence. Both of its reply fields are checked with
        ' isSpeedConditionRange, and again the reply must reach 96 characters for the two
        ' Substring calls.
        strRequest = GetStrRequestCCWSettingWrite(MF)

        'Response valid
        iRes = clsComm.CommunicateData(MF, strRequest, strResponse)
        If 0 = iRes OrElse Len(strResponse) >= 32 Then
            CommunicationLib.G_strAuth = clsCmn.authentication(strResponse.Substring(24, 2), strResponse.Substring(26, 2), strResponse.Substring(28, 2), strResponse.Substring(30, 2))
        End If

        If 0 <> iRes Then
            clsCmn.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name,
                                 "CCWSetting error",
                                 iRes.ToString())
            Return iRes
        End If

        ' Field offsets are the same as for the two earlier replies: 32 characters starting at 32,
        ' then 32 starting at 64.
        stryourice = strResponse.Substring(32, 32)  'Your choice
        strmode = strResponse.Substring(64, 32)     'Mode

        'check number range
        retVal = isSpeedConditionRange(stryourice)

        ' The first out-of-range field stops the check, so only one retVal is ever logged per
        ' call.
        If 0 <> retVal Then
            clsCmn.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name,
                                        "CCWSpeed out of range",
                                        retVal.ToString())
            Return -2
        End If

        'check number range
        retVal = isSpeedConditionRange(strmode)

        ' Same -2 path as above; the routine reports no detail beyond the log entry.
        If 0 <> retVal Then
            clsCmn.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name,
                                        "CW Speed or Condition out of range",
                                        retVal.ToString())
            Return -2
        End If

        ' iRes is always 0 here, because each non-zero exchange result has already been returned
        ' above.
        Return iRes

    End Function

    '******************************************************************************
    '   処理名      ：Discharge Release
    '   機能        :
    '   機能説明    :
    '   引数        ：MF     (I)フォーム
    '   戻り値      ：なし
    '   備考        ：MDF_所持クラス格納場所_CD00080.xls
    '******************************************************************************
    Public Sub ExecDischargeRelease(ByVal MF As RalsanexForm)
        Dim clsComm As CommunicationLib
        Dim clsCmn As CommonLib
        Dim strRequest As String = String.Empty
        Dim strResponse As String = String.Empty
        clsComm = New CommunicationLib()
        clsCmn = New CommonLib

        Try

            ' The release frame stamps in the current G_strAuth, so it relies on the last exchange
            ' that refreshed that value. This routine does not update G_strAuth from the release
            ' reply.
            strRequest = GetStrRequestDischargeRelease()
            ' The integer result and the reply are both ignored, so a refused release is not
            ' reported to the caller.
            clsComm.CommunicateData(MF, strRequest, strResponse)


        Catch ex As Exception
            ' Only exceptions thrown while building or sending the frame reach this handler; they
            ' are logged with the method name and the exception message, and the caller sees
            ' nothing.
            clsCmn.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    '******************************************************************************
    '   処理名      ：Set Common Settings (Valid)
    '   機能        :
    '   機能説明    :
    '   引数        ：MF     (I)フォーム
    '   引数        ：strData     (I)前段のコマンドで取得したデータ
    '   戻り値      ：0         ：正常
    '                   0以外   ：エラー
    '   備考        ：
    '******************************************************************************
    Public Function SetCommonSettingsValid(ByVal MF As RalsanexForm, ByVal strData As String) As Integer
        Dim iRes As Integer = 0
        Dim strTarget As String = String.Empty
        Dim objCurrent As Object = Nothing


        'lighting
        strTarget = strData.Substring(0, 2)
        ' strData must hold at least 16 characters (eight two-character codes at offsets 0 to 14)
        ' or Substring throws. Here and for each control below, only 66 disables. Any other code,
        ' including an unexpected one, leaves or makes the control enabled.
        If "66".Equals(strTarget) Then
            MF.ComboBoxLighting.Enabled = False
        Else
            MF.ComboBoxLighting.Enabled = True
        End If

        ' Offset 2 is a second lighting code that decides which items the list offers, separate
        ' from the enabled state set from offset 0.
        strTarget = strData.Substring(2, 2)
        ' The selection is saved before the list is cleared, because clearing drops the selection.
        ' It is restored by item, not by position, so an item missing from the new list leaves
        ' nothing selected.
        objCurrent = MF.ComboBoxLighting.SelectedItem
        MF.ComboBoxLighting.Items.Clear()
        ' The raw offset-2 code is stored before the list is rebuilt, for every value including 66
        ' and FF.
        G_strLightingDimValid = strTarget

        ' Example: FF or 66 gives Bright and Light Off only, so a saved Dim selection is lost. A
        ' code such as 00 gives Bright, Dim and Light Off, and a saved Dim comes back.
        If "66".Equals(strTarget) Or "FF".Equals(strTarget) Then
            MF.ComboBoxLighting.Items.Add(RalsanexForm.LIST_ITEM_BRIGHT)
            MF.ComboBoxLighting.Items.Add(RalsanexForm.LIST_ITEM_LIGHT_OFF)
        Else
            MF.ComboBoxLighting.Items.Add(RalsanexForm.LIST_ITEM_BRIGHT)
            MF.ComboBoxLighting.Items.Add(RalsanexForm.LIST_ITEM_DIM)
            MF.ComboBoxLighting.Items.Add(RalsanexForm.LIST_ITEM_LIGHT_OFF)
        End If
        ' Assigning the saved object back matches it among the new items, so it works because the
        ' lists are refilled with the same RalsanexForm constants.
        MF.ComboBoxLighting.SelectedItem = objCurrent


        'Buzzer
        strTarget = strData.Substring(4, 2)
        ' Buzzer, trigger, rotation, indication and timing (offsets 4, 6, 8, 10 and 12) only
        ' switch Enabled; their item lists and selections are not changed here.
        If "66".Equals(strTarget) Then
            MF.ComboBoxBuzzer.Enabled = False
        Else
            MF.ComboBoxBuzzer.Enabled = True
        End If

        'Trigger
        strTarget = strData.Substring(6, 2)
        If "66".Equals(strTarget) Then
            MF.ComboBoxTrigger.Enabled = False
        Else
            MF.ComboBoxTrigger.Enabled = True
        End If

        'Enable Rotation  
        strTarget = strData.Substring(8, 2)
        If "66".Equals(strTarget) Then
            MF.ComboBoxEnableRotation.Enabled = False
        Else
            MF.ComboBoxEnableRotation.Enabled = True
        End If

        'Indication
        strTarget = strData.Substring(10, 2)
        If "66".Equals(strTarget) Then
            MF.ComboBoxIndication.Enabled = False
        Else
            MF.ComboBoxIndication.Enabled = True
        End If

        'Timming 
        strTarget = strData.Substring(12, 2)
        If "66".Equals(strTarget) Then
            MF.ComboBoxTimming.Enabled = False
        Else
            MF.ComboBoxTimming.Enabled = True
        End If

        'Impact Drop warning (Value)
        strTarget = strData.Substring(14, 2)
        ' For "66" the list is kept as it was and only disabled. "55" offers Alarm and Off, "33"
        ' offers Auto Stop and Off, and any other code offers all three. The selection is restored
        ' by item as with lighting.
        objCurrent = MF.ComboBoxImpactSpeed.SelectedItem 'CD00002                
        ' The impact code is stored in G_strIMpactDropWarningValid for every value, including 66,
        ' before any branch runs.
        G_strIMpactDropWarningValid = strTarget

        ' The 55 and 33 branches each leave two items. 55 leaves Alarm and Off and 33 leaves Auto
        ' Stop and Off, so the item each one drops differs.
        If "66".Equals(strTarget) Then
            MF.ComboBoxImpactSpeed.Enabled = False
        ElseIf "55".Equals(strTarget) Then  'Alarm Only 
            MF.ComboBoxImpactSpeed.Items.Clear()
            MF.ComboBoxImpactSpeed.Items.Add(RalsanexForm.LIST_ITEM_ALARM)
            MF.ComboBoxImpactSpeed.Items.Add(RalsanexForm.LIST_ITEM_OFF)
        ElseIf "33".Equals(strTarget) Then 'IMpact DefaultAutostop Only
            MF.ComboBoxImpactSpeed.Items.Clear()
            MF.ComboBoxImpactSpeed.Items.Add(RalsanexForm.LIST_ITEM_AUTOSTOP)
            MF.ComboBoxImpactSpeed.Items.Add(RalsanexForm.LIST_ITEM_OFF)
        Else
            MF.ComboBoxImpactSpeed.Items.Clear()
            MF.ComboBoxImpactSpeed.Items.Add(RalsanexForm.LIST_ITEM_AUTOSTOP)
            MF.ComboBoxImpactSpeed.Items.Add(RalsanexForm.LIST_ITEM_ALARM)
            MF.ComboBoxImpactSpeed.Items.Add(RalsanexForm.LIST_ITEM_OFF)
        End If

        ' Example: under 55, a saved Auto Stop is not among the Alarm/Off items. Under 66 the list
        ' was never cleared, so the same entry is put back.
        MF.ComboBoxImpactSpeed.SelectedItem = objCurrent

        ' Always 0, because iRes is never changed; a short strData ends in an exception rather
        ' than in a return code.
        Return iRes

    End Function

    '******************************************************************************
    '   処理名      ：Set Common Settings (Select)
    '   機能        :
    '   機能説明    :
    '   引数        ：MF     (I)フォーム
    '   引数        ：strData     (I)前段のコマンドで取得したデータ
    '   戻り値      ：0         ：正常
    '                   0以外   ：エラー
    '   備考        ：
    '******************************************************************************
    Public Function SetCommonSettingsSelect(ByVal MF As RalsanexForm, ByVal strData As String) As Integer
        Dim strTarget As String = String.Empty

        'lighting
        strTarget = strData.Substring(0, 2)
        ' Select codes use AA and 55, and anything else falls to the default, so an unknown code
        ' shows Bright. strData needs 14 characters. Each field after lighting sits two characters
        ' earlier than in the Valid data, because lighting has one code here against two there.
        If "AA".Equals(strTarget) Then
            MF.ComboBoxLighting.Text = RalsanexForm.LIST_ITEM_LIGHT_OFF
        ElseIf "55".Equals(strTarget) Then
            MF.ComboBoxLighting.Text = RalsanexForm.LIST_ITEM_DIM
        Else
            MF.ComboBoxLighting.Text = RalsanexForm.LIST_ITEM_BRIGHT
        End If

        'Buzzer
        strTarget = strData.Substring(2, 2)
        ' For buzzer and trigger, AA shows Off and every other code shows On.
        If "AA".Equals(strTarget) Then
            MF.ComboBoxBuzzer.Text = RalsanexForm.LIST_ITEM_OFF
        Else
            MF.ComboBoxBuzzer.Text = RalsanexForm.LIST_ITEM_ON
        End If

        'Trigger
        strTarget = strData.Substring(4, 2)
        If "AA".Equals(strTarget) Then
            MF.ComboBoxTrigger.Text = RalsanexForm.LIST_ITEM_OFF
        Else
            MF.ComboBoxTrigger.Text = RalsanexForm.LIST_ITEM_ON
        End If

        'Enable Rotation  
        strTarget = strData.Substring(6, 2)
        ' AA means forward only, 55 reverse only, and any other code both directions.
        If "AA".Equals(strTarget) Then
            MF.ComboBoxEnableRotation.Text = RalsanexForm.LIST_ITEM_FWD
        ElseIf "55".Equals(strTarget) Then
            MF.ComboBoxEnableRotation.Text = RalsanexForm.LIST_ITEM_REV
        Else
            MF.ComboBoxEnableRotation.Text = RalsanexForm.LIST_ITEM_FWDREV
        End If

        'Revolution Indication  

        If MF.ComboBoxEnableRotation.Text.Equals(RalsanexForm.LIST_ITEM_FWD) Then
            ' The Indication list is rebuilt from the rotation text set just above, so the
            ' rotation block must run first. Forward leaves the single Forward item and disables
            ' the reverse tab page, Reverse does the opposite, and both directions offer all three
            ' items and enable both pages.
            MF.ComboBoxIndication.Items.Clear()
            MF.ComboBoxIndication.Items.Add(RalsanexForm.LIST_ITEM_FWD)
            MF.TabPageForward.Enabled = True
            MF.TabPageReverse.Enabled = False
        ElseIf MF.ComboBoxEnableRotation.Text.Equals(RalsanexForm.LIST_ITEM_REV) Then
            MF.ComboBoxIndication.Items.Clear()
            MF.ComboBoxIndication.Items.Add(RalsanexForm.LIST_ITEM_REV)
            MF.TabPageForward.Enabled = False
            MF.TabPageReverse.Enabled = True
        Else
            MF.ComboBoxIndication.Items.Clear()
            MF.ComboBoxIndication.Items.Add(RalsanexForm.LIST_ITEM_FWDREV)
            MF.ComboBoxIndication.Items.Add(RalsanexForm.LIST_ITEM_FWD)
            MF.ComboBoxIndication.Items.Add(RalsanexForm.LIST_ITEM_REV)
            MF.TabPageForward.Enabled = True
            MF.TabPageReverse.Enabled = True
        End If

        'Indication
        strTarget = strData.Substring(8, 2)
        ' The indication text is assigned whatever the rebuilt list holds. For example, rotation
        ' AA with indication 55 asks for Reverse while only Forward is listed.
        If "AA".Equals(strTarget) Then
            MF.ComboBoxIndication.Text = RalsanexForm.LIST_ITEM_FWD
        ElseIf "55".Equals(strTarget) Then
            MF.ComboBoxIndication.Text = RalsanexForm.LIST_ITEM_REV
        Else
            MF.ComboBoxIndication.Text = RalsanexForm.LIST_ITEM_FWDREV
        End If

        'Timming
        strTarget = strData.Substring(10, 2)
        ' AA selects work-fix timing; any other code, including 55, selects torque-up.
        If "AA".Equals(strTarget) Then
            MF.ComboBoxTimming.Text = RalsanexForm.LIST_ITEM_WORKFIX
        Else
            MF.ComboBoxTimming.Text = RalsanexForm.LIST_ITEM_TORQUEUP
        End If

        'IMpact Drop warning (Select)
        strTarget = strData.Substring(12, 2)
        ' These select codes mean something different from the Valid codes: 55 here selects Alarm,
        ' whereas 55 in the Valid data limits the list to Alarm and Off.
        If "AA".Equals(strTarget) Then
            MF.ComboBoxImpactSpeed.Text = RalsanexForm.LIST_ITEM_OFF
        ElseIf "55".Equals(strTarget) Then
            MF.ComboBoxImpactSpeed.Text = RalsanexForm.LIST_ITEM_ALARM
        Else
            MF.ComboBoxImpactSpeed.Text = RalsanexForm.LIST_ITEM_AUTOSTOP
        End If


        Return 0

    End Function


    '******************************************************************************
    '   処理名      ：Set Online Settings(Valid)
    '   機能        ：
    '   機能説明    ：
    '   引数        ：MF     (I)フォーム
    '   引数        ：strData     (I)前段のコマンドで取得したデータ
    '   戻り値      ：0         ：正常
    '                   0以外   ：エラー
    '   備考        ：
    '******************************************************************************
    Public Function SetOnlineSettingsValid(ByVal MF As RalsanexForm, ByVal strData As String) As Integer
        Dim strTarget As String = String.Empty
        Dim clsCmn As CommonLib

        clsCmn = New CommonLib()

        'Online Setting 
        strTarget = strData.Substring(0, 2)
        ' Reads only the first two characters, so strData needs at least two or Substring throws.
        ' 66 disables the control, any other code enables it, and the result is always 0.
        If "66".Equals(strTarget) Then
            MF.ComboBoxOnlineSetting.Enabled = False
        Else
            MF.ComboBoxOnlineSetting.Enabled = True
        End If

        Return 0

    End Function


    '******************************************************************************
    '   処理名      ：Set Online Settings(Select)
    '   機能        ：
    '   機能説明    ：
    '   引数        ：MF     (I)フォーム
    '   引数        ：strData     (I)前段のコマンドで取得したデータ
    '   戻り値      ：0         ：正常
    '                   0以外   ：エラー
    '   備考        ：
    '******************************************************************************
    Public Function SetOnlineSettingsSelect(ByVal MF As RalsanexForm, ByVal strData As String) As Integer
        Dim strTarget As String = String.Empty
        Dim clsCmn As CommonLib

        clsCmn = New CommonLib()

        'Online Setting
        strTarget = strData.Substring(0, 2)
        ' AA shows On and any other code Off. This is the reverse of the buzzer and trigger
        ' mapping in SetCommonSettingsSelect, where AA shows Off.
        If "AA".Equals(strTarget) Then
            MF.ComboBoxOnlineSetting.Text = RalsanexForm.LIST_ITEM_ON
        Else
            MF.ComboBoxOnlineSetting.Text = RalsanexForm.LIST_ITEM_OFF
        End If

        Return 0

    End Function



    '******************************************************************************
    '   処理名      ：Discharge Prohibition
    '   機能        :
    '   機能説明    :
    '   引数        ：
    '   戻り値      ：リクエスト文字列
    '   備考         :
    '******************************************************************************
    Public Function GetStrRequestDischargeProhibition() As String
        Dim strRequest As String = String.Empty
        Dim strSum As String = String.Empty
        ' The header and the stamp are built in separate builders because the checksum must be
        ' placed between them in the final string.
        Dim sbTotal As New Text.StringBuilder()
        Dim sbStamp As New Text.StringBuilder()

        Dim clsCmn As CommonLib = New CommonLib()
        Dim clsComm As CommunicationLib = New CommunicationLib()

        ' Each command word is preceded by its own SCHex/CSHex pair built from zeros, and
        ' ConvertLsbFirst reorders every word before it is appended.
        sbTotal.Append(clsComm.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbTotal.Append(clsComm.GetStrCSHex(0))
        sbTotal.Append(clsCmn.ConvertLsbFirst(COMMAND_DISCHARGE_PROHIBITION_STRING))
        sbTotal.Append(clsComm.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbTotal.Append(clsComm.GetStrCSHex(0))
        ' The second word slot holds FFFF instead of a second command, as it also does in the
        ' release and time-stamp frames.
        sbTotal.Append(clsCmn.ConvertLsbFirst("FFFF"))
        sbTotal.Append(clsCmn.ConvertLsbFirst("0010"))
        ' The stamp is read from the clock at build time, so two frames built in different seconds
        ' differ in both stamp and checksum.
        sbStamp.Append(clsCmn.GetStrNowMinute())
        sbStamp.Append(clsCmn.GetStrNowSecond())
        sbStamp.Append("FFFF")

        ' The checksum covers header and stamp together but is placed between them, so changing
        ' any stamp part after this line would leave the sum not matching the frame sent.
        strSum = clsComm.GetStrCheckSum(sbTotal.ToString() + sbStamp.ToString())

        ' Final layout is header, then checksum, then stamp. The same concatenation closes every
        ' builder in this file.
        strRequest = sbTotal.ToString() + strSum + sbStamp.ToString()

        Return strRequest

    End Function

    '******************************************************************************
    '   処理名      ：Discharge Release
    '   機能        :
    '   機能説明    :
    '   引数        ：
    '   戻り値      ：リクエスト文字列
    '   備考         :
    '******************************************************************************
    Public Function GetStrRequestDischargeRelease() As String
        Dim strRequest As String = String.Empty
        Dim strSum As String = String.Empty
        Dim sbTotal As New Text.StringBuilder()
        Dim sbStamp As New Text.StringBuilder()

        Dim clsCmn As CommonLib = New CommonLib()
        Dim clsComm As CommunicationLib = New CommunicationLib()

        sbTotal.Append(clsComm.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbTotal.Append(clsComm.GetStrCSHex(0))
        ' Apart from the command word, the header is the same as the prohibition frame's.
        sbTotal.Append(clsCmn.ConvertLsbFirst(COMMAND_DISCHARGE_RELEASE_STRING))
        sbTotal.Append(clsComm.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbTotal.Append(clsComm.GetStrCSHex(0))
        sbTotal.Append(clsCmn.ConvertLsbFirst("FFFF"))
        sbTotal.Append(clsCmn.ConvertLsbFirst("0010"))
        sbStamp.Append(clsCmn.GetStrNowMinute())
        sbStamp.Append(clsCmn.GetStrNowSecond())
        ' Unlike the prohibition frame, the stamp carries the stored G_strAuth, so this frame's
        ' checksum also changes whenever that value is refreshed.
        sbStamp.Append(CommunicationLib.G_strAuth)

        strSum = clsComm.GetStrCheckSum(sbTotal.ToString() + sbStamp.ToString())

        strRequest = sbTotal.ToString() + strSum + sbStamp.ToString()

        Return strRequest

    End Function

    '******************************************************************************
    '   処理名      ：Common Settings (Valid)
    '   機能        :
    '   機能説明    :
    '   引数        ：
    '   戻り値      ：リクエスト文字列
    '   備考         :
    '******************************************************************************
    Public Function GetStrRequestCommonValid() As String
        Dim strRequest As String = String.Empty
        Dim strSum As String = String.Empty
        Dim sbTotal As New Text.StringBuilder()
        Dim sbStamp As New Text.StringBuilder()

        Dim clsCmn As CommonLib = New CommonLib()
        Dim clsComm As CommunicationLib = New CommunicationLib()

        sbTotal.Append(clsComm.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbTotal.Append(clsComm.GetStrCSHex(0))
        ' The first command slot holds the literal 0010, and COMMAND_COMMON2_STRING goes in the
        ' second slot ahead of the usual 0010 word, the reverse of the other builders where a
        ' constant comes first.
        sbTotal.Append(clsCmn.ConvertLsbFirst("0010"))
        sbTotal.Append(clsComm.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbTotal.Append(clsComm.GetStrCSHex(0))
        ' Example order of the header: zero pair, LSB-first 0010, zero pair, LSB-first
        ' COMMAND_COMMON2_STRING, LSB-first 0010.
        sbTotal.Append(clsCmn.ConvertLsbFirst(COMMAND_COMMON2_STRING))
        sbTotal.Append(clsCmn.ConvertLsbFirst("0010"))
        sbStamp.Append(clsCmn.GetStrNowMinute())
        sbStamp.Append(clsCmn.GetStrNowSecond())
        sbStamp.Append(CommunicationLib.G_strAuth)

        strSum = clsComm.GetStrCheckSum(sbTotal.ToString() + sbStamp.ToString())

        strRequest = sbTotal.ToString() + strSum + sbStamp.ToString()

        Return strRequest

    End Function

    '******************************************************************************
    '   処理名      ：Online Settings (Valid)
    '   機能        :
    '   機能説明    :
    '   引数        ：
    '   戻り値      ：リクエスト文字列
    '   備考         :
    '******************************************************************************
    Public Function GetStrRequestOnlineValid() As String
        Dim strRequest As String = String.Empty
        Dim strSum As String = String.Empty
        Dim sbTotal As New Text.StringBuilder()
        Dim sbStamp As New Text.StringBuilder()

        Dim clsCmn As CommonLib = New CommonLib()
        Dim clsComm As CommunicationLib = New CommunicationLib()

        sbTotal.Append(clsComm.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbTotal.Append(clsComm.GetStrCSHex(0))
        ' Both command slots take constants, COMMAND_ONLINE_STRING then COMMAND_ONLINE2_STRING;
        ' the rest of the frame follows the same pattern as the common request.
        sbTotal.Append(clsCmn.ConvertLsbFirst(COMMAND_ONLINE_STRING))
        sbTotal.Append(clsComm.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbTotal.Append(clsComm.GetStrCSHex(0))
        sbTotal.Append(clsCmn.ConvertLsbFirst(COMMAND_ONLINE2_STRING))
        sbTotal.Append(clsCmn.ConvertLsbFirst("0010"))
        sbStamp.Append(clsCmn.GetStrNowMinute())
        sbStamp.Append(clsCmn.GetStrNowSecond())
        sbStamp.Append(CommunicationLib.G_strAuth)

        strSum = clsComm.GetStrCheckSum(sbTotal.ToString() + sbStamp.ToString())

        strRequest = sbTotal.ToString() + strSum + sbStamp.ToString()

        Return strRequest

    End Function

    '******************************************************************************
    '   処理名      ：Tool Basic info
    '   機能        :
    '   機能説明    :
    '   引数        ：
    '   戻り値      ：リクエスト文字列
    '   備考         :
    '******************************************************************************
    Public Function GetStrRequestToolBasicInfo() As String
        Dim strRequest As String = String.Empty
        Dim strSum As String = String.Empty
        Dim sbTotal As New Text.StringBuilder()
        Dim sbStamp As New Text.StringBuilder()

        Dim clsCmn As CommonLib = New CommonLib()
        Dim clsComm As CommunicationLib = New CommunicationLib()

        sbTotal.Append(clsComm.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbTotal.Append(clsComm.GetStrCSHex(0))
        ' Requests the two tool basic-info words in one frame; only the two constants differ from
        ' the online request.
        sbTotal.Append(clsCmn.ConvertLsbFirst(COMMAND_TOOL_BASIC1_STRING))
        sbTotal.Append(clsComm.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbTotal.Append(clsComm.GetStrCSHex(0))
        sbTotal.Append(clsCmn.ConvertLsbFirst(COMMAND_TOOL_BASIC2_STRING))
        sbTotal.Append(clsCmn.ConvertLsbFirst("0010"))
        sbStamp.Append(clsCmn.GetStrNowMinute())
        sbStamp.Append(clsCmn.GetStrNowSecond())
        sbStamp.Append(CommunicationLib.G_strAuth)

        strSum = clsComm.GetStrCheckSum(sbTotal.ToString() + sbStamp.ToString())

        strRequest = sbTotal.ToString() + strSum + sbStamp.ToString()

        Return strRequest

    End Function

    '******************************************************************************
    '   処理名      ：Motor Drive
    '   機能        :
    '   機能説明    :
    '   引数        ：
    '   戻り値      ：リクエスト文字列
    '   備考         :
    '******************************************************************************
    Public Function GetStrRequestMotorDriveInfo() As String
        Dim strRequest As String = String.Empty
        Dim strSum As String = String.Empty
        Dim sbTotal As New Text.StringBuilder()
        Dim sbStamp As New Text.StringBuilder()

        Dim clsCmn As CommonLib = New CommonLib()
        Dim clsComm As CommunicationLib = New CommunicationLib()


        sbTotal.Append(clsComm.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbTotal.Append(clsComm.GetStrCSHex(0))
        ' The total and trip motor-drive constants share one frame, total first.
        sbTotal.Append(clsCmn.ConvertLsbFirst(COMMAND_TOTAL_MOTOR_DRIVE_STRING))
        sbTotal.Append(clsComm.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbTotal.Append(clsComm.GetStrCSHex(0))
        sbTotal.Append(clsCmn.ConvertLsbFirst(COMMAND_TRIP_MOTOR_DRIVE_STRING))
        sbTotal.Append(clsCmn.ConvertLsbFirst("0010"))
        sbStamp.Append(clsCmn.GetStrNowMinute())
        sbStamp.Append(clsCmn.GetStrNowSecond())
        sbStamp.Append(CommunicationLib.G_strAuth)

        strSum = clsComm.GetStrCheckSum(sbTotal.ToString() + sbStamp.ToString())

        strRequest = sbTotal.ToString() + strSum + sbStamp.ToString()

        Return strRequest

    End Function

    '******************************************************************************
    '   処理名      ：Time Stamp
    '   機能        :
    '   機能説明    :
    '   引数        ：
    '   戻り値      ：リクエスト文字列
    '   備考         :
    '******************************************************************************
    Public Function GetStrRequestTimeStampInfo() As String
        Dim strRequest As String = String.Empty
        Dim strSum As String = String.Empty
        Dim sbTotal As New Text.StringBuilder()
        Dim sbStamp As New Text.StringBuilder()

        Dim clsCmn As CommonLib = New CommonLib()
        Dim clsComm As CommunicationLib = New CommunicationLib()


        sbTotal.Append(clsComm.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbTotal.Append(clsComm.GetStrCSHex(0))
        ' This is the only read request here whose second slot is FFFF, yet its stamp still
        ' carries G_strAuth, so it must be built after a reply has set that value.
        sbTotal.Append(clsCmn.ConvertLsbFirst(COMMAND_TIME_STAMP_STRING))
        sbTotal.Append(clsComm.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbTotal.Append(clsComm.GetStrCSHex(0))
        sbTotal.Append(clsCmn.ConvertLsbFirst("FFFF"))
        sbTotal.Append(clsCmn.ConvertLsbFirst("0010"))
        sbStamp.Append(clsCmn.GetStrNowMinute())
        sbStamp.Append(clsCmn.GetStrNowSecond())
        sbStamp.Append(CommunicationLib.G_strAuth)

        strSum = clsComm.GetStrCheckSum(sbTotal.ToString() + sbStamp.ToString())

        strRequest = sbTotal.ToString() + strSum + sbStamp.ToString()

        Return strRequest

    End Function

    '******************************************************************************
    '   処理名      ：Total Dist(Tool + Maintenance)
    '   機能        :
    '   機能説明    :
    '   引数        ：
    '   戻り値      ：リクエスト文字列
    '   備考         :
    '******************************************************************************
    Public Function GetStrRequestTotalDistInfo() As String
        Dim strRequest As String = String.Empty
        Dim strSum As String = String.Empty
        Dim sbTotal As New Text.StringBuilder()
        Dim sbStamp As New Text.StringBuilder()

        Dim clsCmn As CommonLib = New CommonLib()
        Dim clsComm As CommunicationLib = New CommunicationLib()


        sbTotal.Append(clsComm.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbTotal.Append(clsComm.GetStrCSHex(0))
        ' Pairs the total electrical dist and sum constants in one frame, dist first.
        sbTotal.Append(clsCmn.ConvertLsbFirst(COMMAND_TOTAL_ELEC_DIST_STRING))
        sbTotal.Append(clsComm.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbTotal.Append(clsComm.GetStrCSHex(0))
        sbTotal.Append(clsCmn.ConvertLsbFirst(COMMAND_TOTAL_ELEC_SUM_STRING))
        sbTotal.Append(clsCmn.ConvertLsbFirst("0010"))
        sbStamp.Append(clsCmn.GetStrNowMinute())
        sbStamp.Append(clsCmn.GetStrNowSecond())
        sbStamp.Append(CommunicationLib.G_strAuth)

        strSum = clsComm.GetStrCheckSum(sbTotal.ToString() + sbStamp.ToString())

        strRequest = sbTotal.ToString() + strSum + sbStamp.ToString()

        Return strRequest

    End Function

    '******************************************************************************
    '   処理名      ：Trip Dist(Trip + Maintenance)
    '   機能        :
    '   機能説明    :
    '   引数        ：
    '   戻り値      ：リクエスト文字列
    '   備考         :
    '******************************************************************************
    Public Function GetStrRequestTripDistInfo() As String
        Dim strRequest As String = String.Empty
        Dim strSum As String = String.Empty
        Dim sbTotal As New Text.StringBuilder()
        Dim sbStamp As New Text.StringBuilder()

        Dim clsCmn As CommonLib = New CommonLib()
        Dim clsComm As CommunicationLib = New CommunicationLib()


        sbTotal.Append(clsComm.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbTotal.Append(clsComm.GetStrCSHex(0))
        ' Same frame as the total request, but with the trip dist and trip sum constants.
        sbTotal.Append(clsCmn.ConvertLsbFirst(COMMAND_TRIP_ELEC_DIST_STRING))
        sbTotal.Append(clsComm.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbTotal.Append(clsComm.GetStrCSHex(0))
        sbTotal.Append(clsCmn.ConvertLsbFirst(COMMAND_TRIP_ELEC_SUM_STRING))
        sbTotal.Append(clsCmn.ConvertLsbFirst("0010"))
        sbStamp.Append(clsCmn.GetStrNowMinute())
        sbStamp.Append(clsCmn.GetStrNowSecond())
        sbStamp.Append(CommunicationLib.G_strAuth)

        strSum = clsComm.GetStrCheckSum(sbTotal.ToString() + sbStamp.ToString())

        strRequest = sbTotal.ToString() + strSum + sbStamp.ToString()

        Return strRequest

    End Function


    '******************************************************************************
    '   処理名      ：Alarm Maintenance
    '   機能        :
    '   機能説明    :
    '   引数        ：
    '   戻り値      ：リクエスト文字列
    '   備考         :
    '******************************************************************************
    Public Function GetStrRequestAlarmMaintenanceInfo() As String
        Dim strRequest As String = String.Empty
        Dim strSum As String = String.Empty
        Dim sbTotal As New Text.StringBuilder()
        Dim sbStamp As New Text.StringBuilder()

        Dim clsCmn As CommonLib = New CommonLib()
        Dim clsComm As CommunicationLib = New CommunicationLib()


        sbTotal.Append(clsComm.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbTotal.Append(clsComm.GetStrCSHex(0))
        ' Carries the count-alarm constant first and the time-alarm-setting constant second; like
        ' every builder except the prohibition, its stamp depends on the current G_strAuth.
        sbTotal.Append(clsCmn.ConvertLsbFirst(COMMAND_COUNT_ALARM_STRING))
        sbTotal.Append(clsComm.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbTotal.Append(clsComm.GetStrCSHex(0))
        sbTotal.Append(clsCmn.ConvertLsbFirst(COMMAND_TIME_ALARM_SETTING_STRING))
        sbTotal.Append(clsCmn.ConvertLsbFirst("0010"))
        sbStamp.Append(clsCmn.GetStrNowMinute())
        sbStamp.Append(clsCmn.GetStrNowSecond())
        sbStamp.Append(CommunicationLib.G_strAuth)

        strSum = clsComm.GetStrCheckSum(sbTotal.ToString() + sbStamp.ToString())

        strRequest = sbTotal.ToString() + strSum + sbStamp.ToString()

        ' The frame is returned unsent; the caller passes it to CommunicateData and must refresh
        ' G_strAuth from the reply before building the next frame.
        Return strRequest

    End Function

End Class
