' Builds the request frames that read trip, maintenance-date and maintenance-count data from the
' device, parses the replies into shared G_ fields, and builds the write frames for the common
' settings and the CW function/speed settings. Each Get method joins a header of two command
' blocks and USER_MODE_ADDRESS with a minute, second and G_strAuth footer, then places a checksum
' between them. The checksum is computed over the header and footer together. Each Set method cuts
' one reply's two data strings at fixed offsets into globals, returning 0 on success and -1 after
' logging a failure. The write builders read combo boxes and check boxes through the RalsanexForm
' default instance and numeric values through the passed MF.
Option Compare Text

Imports System.Text

Partial Public Class UserMode

    ' SpeedStructData

    ''' <summary>
    ''' Get the send data complete string
    ''' </summary>
    Public Function GetStrRequestTripInfo() As String
        ' Builds one read frame that asks for two blocks at once, the motor-time trip info and the
        ' electrical-distance trip info.
        Dim strSendData As String = String.Empty
        Dim strCSData As String = String.Empty
        Dim sbData As New StringBuilder
        Dim sbFooter As New StringBuilder
        Dim CmnLib As New CommonLib
        Dim ComLib As New CommunicationLib

        ' Each command block is the same three parts: an SC hex header of zeros, a CS hex value of
        ' 0 for a read, and the command string converted to LSB-first order.
        sbData.Append(ComLib.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbData.Append(ComLib.GetStrCSHex(0))
        sbData.Append(CmnLib.ConvertLsbFirst(COMMAND_TRIP_MOTOR_TIME_INFO_STRING))
        sbData.Append(ComLib.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbData.Append(ComLib.GetStrCSHex(0))
        sbData.Append(CmnLib.ConvertLsbFirst(COMMAND_TRIP_ELEC_DIST_INFO_STRING))
        ' The address is appended once, after both command blocks, so it closes the header for the
        ' pair.
        sbData.Append(CmnLib.ConvertLsbFirst(USER_MODE_ADDRESS))

        ''# footer "TTAA"
        sbFooter.Append(CmnLib.GetStrNowMinute())
        sbFooter.Append(CmnLib.GetStrNowSecond())
        sbFooter.Append(CommunicationLib.G_strAuth)

        ' The checksum covers header plus footer but is placed between them, so the frame is
        ' header, checksum, footer. Changing any appended part or its order changes the checksum.
        strCSData = ComLib.GetStrCheckSum(sbData.ToString + sbFooter.ToString)
        strSendData = sbData.ToString + strCSData + sbFooter.ToString

        Return strSendData

    End Function

    ''' <summary>
    ''' Set the Trip setting information
    ''' </summary>
    Public Function SetTripInfo(ByVal MF As RalsanexForm,
                                ByVal strData1 As String,
                                ByVal strData2 As String) As Integer

        ' Parses the trip reply: strData1 must hold at least 32 characters and strData2 at least
        ' 32, each as four 8-character fields.
        Dim COMLib As New CommonLib
        Try
            ' Fields sit at offsets 0, 8, 16 and 24. A 20-character strData1 sets the first two
            ' globals, then Substring(16, 8) throws.
            G_uiTripMotorDriveCount = GetUInteger(strData1.Substring(0, 8))
            G_uiTripMotorDriveTime = GetUInteger(strData1.Substring(8, 8))
            G_uiTripClutchCount = GetUInteger(strData1.Substring(16, 8))
            G_uiTripWorkOKCount = GetUInteger(strData1.Substring(24, 8))
            ' The distance levels receive the same GetUInteger result as the counts, stored in the
            ' G_dTrip fields.
            G_dTripElecDistLevel1 = GetUInteger(strData2.Substring(0, 8))
            G_dTripElecDistLevel2 = GetUInteger(strData2.Substring(8, 8))
            G_dTripElecDistLevel3 = GetUInteger(strData2.Substring(16, 8))
            G_dTripElecDistLevel4 = GetUInteger(strData2.Substring(24, 8))

        Catch ex As Exception
            ' Any exception, such as a too-short string in Substring or a failure inside
            ' GetUInteger, is logged under this method's name and turns into -1. Globals assigned
            ' before the failing field keep their new values, so a failed parse can leave a mix of
            ' old and new data.
            COMLib.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod().Name,
                         ex.Message,
                         String.Empty)
            Return -1
        End Try

        ' 0 means all eight fields were read.
        Return 0
    End Function

    ''' <summary>
    ''' Get the data 2 send data complete string
    ''' </summary>
    Public Function GetStrRequestMaintenanceDate() As String
        ' Same frame layout as GetStrRequestTripInfo, but it asks for the last maintenance date
        ' block and the maintenance setting block.
        Dim strSendData As String = String.Empty
        Dim strCSData As String = String.Empty
        Dim sbData As New StringBuilder
        Dim sbFooter As New StringBuilder
        Dim CmnLib As New CommonLib
        Dim ComLib As New CommunicationLib

        sbData.Append(ComLib.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbData.Append(ComLib.GetStrCSHex(0))
        sbData.Append(CmnLib.ConvertLsbFirst(COMMAND_MAINTENANCE_DATE_STRING))
        sbData.Append(ComLib.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbData.Append(ComLib.GetStrCSHex(0))
        sbData.Append(CmnLib.ConvertLsbFirst(COMMAND_MAINTENANCE_SETTING_STRING))
        sbData.Append(CmnLib.ConvertLsbFirst(USER_MODE_ADDRESS))

        ''# footer "TTAA"
        sbFooter.Append(CmnLib.GetStrNowMinute())
        sbFooter.Append(CmnLib.GetStrNowSecond())
        sbFooter.Append(CommunicationLib.G_strAuth)

        strCSData = ComLib.GetStrCheckSum(sbData.ToString + sbFooter.ToString)
        strSendData = sbData.ToString + strCSData + sbFooter.ToString

        Return strSendData

    End Function

    ''' <summary>
    ''' Set information data 2
    ''' </summary>
    Public Function SetMaintenanceDate(ByVal MF As RalsanexForm,
                                ByVal strData1 As String,
                                ByVal strData2 As String) As Integer

        Dim COMLib As New CommonLib
        Try
            ' Four F characters in the year position mark a date that was never set, and all three
            ' date fields become 0. Option Compare Text makes this = comparison case-insensitive,
            ' so "ffff" matches too.
            If "FFFF" = strData1.Substring(0, 4) Then
                G_uiLastMaintenanceYear = 0
                G_uiLastMaintenanceMonth = 0
                G_uiLastMaintenanceDay = 0
            Else
                ' The date is read as a 4-character year at offset 0, a 2-character month at
                ' offset 4 and a 2-character day at offset 6, so strData1 needs at least 8
                ' characters.
                G_uiLastMaintenanceYear = GetUInteger(strData1.Substring(0, 4))
                G_uiLastMaintenanceMonth = GetUInteger(strData1.Substring(4, 2))
                G_uiLastMaintenanceDay = GetUInteger(strData1.Substring(6, 2))
            End If
            ' The three count settings are kept as raw 2-character strings, not parsed, so
            ' strData2 needs at least 6 characters. A date stored before a short strData2 throws
            ' still stays set.
            G_strMotorDriveMaintenanceCountSetting = strData2.Substring(0, 2)
            G_strClutchMaintenanceCountSetting = strData2.Substring(2, 2)
            G_strWorkOKMaintenanceCountSetting = strData2.Substring(4, 2)

        Catch ex As Exception
            ' Failure path as in SetTripInfo: log, then return -1 with earlier assignments kept.
            COMLib.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod().Name,
                         ex.Message,
                         String.Empty)
            Return -1
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Get the add data maintenance number complete string
    ''' </summary>
    Public Function GetStrRequestMaintenanceCount() As String
        ' Same frame layout, asking for the two maintenance count blocks.
        Dim strSendData As String = String.Empty
        Dim strCSData As String = String.Empty
        Dim sbData As New StringBuilder
        Dim sbFooter As New StringBuilder
        Dim CmnLib As New CommonLib
        Dim ComLib As New CommunicationLib

        sbData.Append(ComLib.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbData.Append(ComLib.GetStrCSHex(0))
        sbData.Append(CmnLib.ConvertLsbFirst(COMMAND_MAINTENANCE_COUNT1_STRING))
        sbData.Append(ComLib.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbData.Append(ComLib.GetStrCSHex(0))
        sbData.Append(CmnLib.ConvertLsbFirst(COMMAND_MAINTENANCE_COUNT2_STRING))
        sbData.Append(CmnLib.ConvertLsbFirst(USER_MODE_ADDRESS))

        ''# footer "TTAA"
        sbFooter.Append(CmnLib.GetStrNowMinute())
        sbFooter.Append(CmnLib.GetStrNowSecond())
        sbFooter.Append(CommunicationLib.G_strAuth)

        strCSData = ComLib.GetStrCheckSum(sbData.ToString + sbFooter.ToString)
        strSendData = sbData.ToString + strCSData + sbFooter.ToString

        Return strSendData

    End Function

    ''' <summary>
    ''' Set add data maintenance time data 2
    ''' </summary>
    Public Function SetMaintenanceCount(ByVal MF As RalsanexForm,
                                ByVal strData1 As String,
                                ByVal strData2 As String) As Integer

        Dim COMLib As New CommonLib
        Try
            ' strData1 carries four 8-character counts (alarm and stop for motor drive, then for
            ' clutch), so it needs 32 characters. strData2 carries the work-OK pair and needs 16.
            G_uiMotorDriveMaintenanceAlarmCount = GetUInteger(strData1.Substring(0, 8))
            G_uiMotorDriveMaintenanceStopCount = GetUInteger(strData1.Substring(8, 8))
            G_uiClutchMaintenanceAlarmCount = GetUInteger(strData1.Substring(16, 8))
            G_uiClutchMaintenanceStopCount = GetUInteger(strData1.Substring(24, 8))
            G_uiWorkOKMaintenanceAlarmCount = GetUInteger(strData2.Substring(0, 8))
            G_uiWorkOKMaintenanceStopCount = GetUInteger(strData2.Substring(8, 8))

        Catch ex As Exception
            ' Logs the failure and returns -1. Counts already assigned stay changed.
            COMLib.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod().Name,
                         ex.Message,
                         String.Empty)
            Return -1
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Get Common Settings Write String
    ''' </summary>
    ''' <param name="MF">object form</param>
    Public Function GetStrRequestCommonSettingsWrite(ByVal MF As RalsanexForm) As String
        ' Builds the common settings write frame: a header with the common and unique write
        ' commands, then the footer, then two parameter blocks, with the checksum inserted after
        ' the header.
        Dim strSendData As String = String.Empty
        Dim strCSData As String = String.Empty
        Dim strTempData As String = String.Empty
        Dim strFooter As String = String.Empty
        Dim sbData1 As New StringBuilder
        Dim sbData2 As New StringBuilder
        Dim sbFooter As New StringBuilder
        Dim sbTemp1 As New StringBuilder
        Dim sbTemp2 As New StringBuilder
        Dim dTemp As Double = 0
        Dim iTemp As Integer = 0
        Dim ComLib As New CommonLib
        Dim CommLib As New CommunicationLib

        sbData1.Append(CommLib.GetStrSCHex(0, 0, 0, 0, 0, 0))
        ' The common settings command and the unique setting command below both pass 16, as in
        ' the CW write.
        sbData1.Append(CommLib.GetStrCSHex(16)) ''# common settings command
        sbData1.Append(ComLib.ConvertLsbFirst(COMMAND_COMMON_SETTING_WRITE_STRING))
        sbData1.Append(CommLib.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbData1.Append(CommLib.GetStrCSHex(16)) ''# unique setting command
        sbData1.Append(ComLib.ConvertLsbFirst(COMMAND_UNIQUE_SETTING_WRITE_STRING))
        sbData1.Append(ComLib.ConvertLsbFirst(USER_MODE_ADDRESS))

        ' In write frames the minute, second and auth go straight after the header and before the
        ' parameters, so they sit inside sbData2 rather than ending the frame.
        sbData2.Append(ComLib.GetStrNowMinute())
        sbData2.Append(ComLib.GetStrNowSecond())
        sbData2.Append(CommunicationLib.G_strAuth)

        ''# ModeUserSetting
        ''Common 1 parameters

        If RalsanexForm.ComboBoxLighting.Text.Equals(RalsanexForm.LIST_ITEM_LIGHT_OFF) Then
            ' These reads use String.Equals, which Option Compare Text does not affect, so case
            ' must match. Any other text, an empty selection included, falls to the last branch.
            ' The combo boxes are read through the RalsanexForm default instance, while the
            ' numeric values below come from MF.
            sbTemp1.Append("AA")
        ElseIf RalsanexForm.ComboBoxLighting.Text.Equals(RalsanexForm.LIST_ITEM_DIM) Then
            ' The lighting code is AA for the light-off item, 55 for dim, and 11 for anything
            ' else.
            sbTemp1.Append("55")
        Else
            sbTemp1.Append("11")
        End If

        ' Buzzer is two-way: only an exact match with the off item gives AA, and every other text,
        ' an empty one included, gives 66.
        If RalsanexForm.ComboBoxBuzzer.Text.Equals(RalsanexForm.LIST_ITEM_OFF) Then
            sbTemp1.Append("AA")
        Else
            sbTemp1.Append("66")
        End If

        ' Brake follows the same two-way rule as the buzzer, with AA for off and 66 otherwise.
        If RalsanexForm.ComboBoxBrake.Text.Equals(RalsanexForm.LIST_ITEM_OFF) Then
            sbTemp1.Append("AA")
        Else
            sbTemp1.Append("66")
        End If

        ' Rotation and indication are three-way: AA for forward, 55 for reverse, and 11 for any
        ' other text.
        If RalsanexForm.ComboBoxEnableRotation.Text.Equals(RalsanexForm.LIST_ITEM_FWD) Then
            sbTemp1.Append("AA")
        ElseIf RalsanexForm.ComboBoxEnableRotation.Text.Equals(RalsanexForm.LIST_ITEM_REV) Then
            sbTemp1.Append("55")
        Else
            sbTemp1.Append("11")
        End If

        If RalsanexForm.ComboBoxIndication.Text.Equals(RalsanexForm.LIST_ITEM_FWD) Then
            sbTemp1.Append("AA")
        ElseIf RalsanexForm.ComboBoxIndication.Text.Equals(RalsanexForm.LIST_ITEM_REV) Then
            sbTemp1.Append("55")
        Else
            sbTemp1.Append("11")
        End If
        ' The five codes add up to 10 hex characters, in the order lighting, buzzer, brake,
        ' rotation, indication.
        sbData2.Append(sbTemp1.ToString)

        ' 22 F characters pad the first block, giving 32 hex characters in all. Adding a code here
        ' means shortening this padding to keep that length.
        sbData2.Append("FFFFFFFFFFFFFFFFFFFFFF")

        'Common 2 parameters
        '' Gear ration Planetary (100倍)
        dTemp = CDec(G_dGearRationPlanetaryOld) * 100
        ' The ×100 is done in Decimal, so 1.15 gives exactly 115, not 114.99999999999999.
        ' Floor comes before CUInt so the fraction is cut off; CUInt alone would round. For
        ' example, 3.456 becomes 345.6 and floors to 345, where CUInt would give 346. A negative
        ' value or one above UInteger.MaxValue makes CUInt throw, and nothing in this method
        ' catches it.
        dTemp = Math.Floor(dTemp)
        strTempData = ComLib.ConvertIntToSendData(CUInt(dTemp), 2)
        sbTemp2.Append(strTempData)

        '' Gear ration Planetary2 (100倍)
        dTemp = CDec(G_dGearRationPlanetary2Old) * 100
        dTemp = Math.Floor(dTemp)
        strTempData = ComLib.ConvertIntToSendData(CUInt(dTemp), 2)
        sbTemp2.Append(strTempData)

        '' Gear ration Head (100倍)
        dTemp = CDec(G_dGearRationHeadOld) * 100
        dTemp = Math.Floor(dTemp)
        strTempData = ComLib.ConvertIntToSendData(CUInt(dTemp), 2)
        sbTemp2.Append(strTempData)

        '' Gear ration User (100倍)
        dTemp = CDbl(MF.NumericUpDownGearRationUser.Value * 100)
        dTemp = Math.Floor(dTemp)
        strTempData = ComLib.ConvertIntToSendData(CUInt(dTemp), 2)
        sbTemp2.Append(strTempData)

        ''Gear ration total (100倍)
        dTemp = CDec(G_dTotalGearRation) * 100
        dTemp = Math.Floor(dTemp)
        strTempData = ComLib.ConvertIntToSendData(CUInt(dTemp), 2)
        sbTemp2.Append(strTempData)

        '' Retrigger delay (1000倍)
        dTemp = CDbl(MF.NumericUpDownRetriggerDelay.Value * 1000)
        dTemp = Math.Floor(dTemp)
        strTempData = ComLib.ConvertIntToSendData(CUInt(dTemp), 2)
        sbTemp2.Append(strTempData)

        '' Retrigger Delay NOK (1000倍)
        dTemp = CDbl(MF.NumericUpDownRetriggerDelayNOK.Value * 1000)
        dTemp = Math.Floor(dTemp)
        strTempData = ComLib.ConvertIntToSendData(CUInt(dTemp), 2)
        sbTemp2.Append(strTempData)

        ' The second block holds seven values in fixed order: planetary, planetary2, head, user,
        ' total, retrigger delay, retrigger delay NOK.
        sbData2.Append(sbTemp2.ToString)

        ' A closing FFFF follows the parameters, and it falls inside the checksummed span.
        sbData2.Append("FFFF")
        ''# For add checksum
        strCSData = CommLib.GetStrCheckSum(sbData1.ToString + sbData2.ToString)
        strSendData = sbData1.ToString + strCSData + sbData2.ToString

        ''# Create complete send data string

        Return strSendData

    End Function

    ''' <summary>
    ''' Get CW Function setting write string
    ''' </summary>
    ''' <remarks>Get completely send string data</remarks>
    Public Function GetStrRequestCWFunctionWrite(ByVal MF As RalsanexForm) As String
        ' Builds the CW write frame: a header with the CW function and CW speed commands, the
        ' footer, then a function block and a speed block covering seven phases.
        Dim strSendData As String = String.Empty
        Dim strCSData As String = String.Empty
        Dim strTempData As String = String.Empty
        Dim strFooter As String = String.Empty
        Dim sbData1 As New StringBuilder
        Dim sbData2 As New StringBuilder
        Dim sbFooter As New StringBuilder
        Dim sbTemp1 As New StringBuilder
        Dim sbTemp2 As New StringBuilder
        Dim iTemp As Integer = 0
        Dim dTemp As Double = 0
        Dim ComLib As New CommonLib
        Dim CommLib As New CommunicationLib

        sbData1.Append(CommLib.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbData1.Append(CommLib.GetStrCSHex(16)) ''# CW function setting command
        sbData1.Append(ComLib.ConvertLsbFirst(COMMAND_CW_FUNCTION_WRITE_STRING))
        sbData1.Append(CommLib.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbData1.Append(CommLib.GetStrCSHex(16)) ''# CW speed setting command
        sbData1.Append(ComLib.ConvertLsbFirst(COMMAND_CW_SPEED_STATUS_WRITE_STRING))
        sbData1.Append(ComLib.ConvertLsbFirst(USER_MODE_ADDRESS))

        sbData2.Append(ComLib.GetStrNowMinute())
        sbData2.Append(ComLib.GetStrNowSecond())
        sbData2.Append(CommunicationLib.G_strAuth)

        ''# ModeUserSetting
        ''CW 1 parameters
        ''#phase direction
        iTemp = PhaseDirectionSetting_Write(RalsanexForm,
                                            RalsanexForm.ComboBoxCW1stDirection,
                                            RalsanexForm.ComboBoxCW2ndDirection,
                                            RalsanexForm.ComboBoxCW3rdDirection,
                                            RalsanexForm.ComboBoxCW4thDirection,
                                            RalsanexForm.ComboBoxCW5thDirection,
                                            RalsanexForm.ComboBoxCW6thDirection,
                                            RalsanexForm.ComboBoxCW7thDirection,
                                            True)
        ' Each helper reduces seven per-phase controls to one integer, which is packed with a
        ' width of 2. CUInt throws an OverflowException if a helper returns a negative value, and
        ' this method does not catch it.
        strTempData = ComLib.ConvertIntToSendData(CUInt(iTemp), 2)
        sbTemp1.Append(strTempData)

        ''#Last Phase
        iTemp = LastPhaseSetting_Write(RalsanexForm.CheckBoxCW1stLastPhase,
                                       RalsanexForm.CheckBoxCW2ndLastPhase,
                                       RalsanexForm.CheckBoxCW3rdLastPhase,
                                       RalsanexForm.CheckBoxCW4thLastPhase,
                                       RalsanexForm.CheckBoxCW5thLastPhase,
                                       RalsanexForm.CheckBoxCW6thLastPhase,
                                       RalsanexForm.CheckBoxCW7thLastPhase)
        ' The last-phase result is packed the same way, after the direction value.
        strTempData = ComLib.ConvertIntToSendData(CUInt(iTemp), 2)
        sbTemp1.Append(strTempData)

        ''#work OK
        iTemp = WorkOKSetting_Write(RalsanexForm.CheckBoxCW1stJudgement,
                                    RalsanexForm.CheckBoxCW2ndJudgement,
                                    RalsanexForm.CheckBoxCW3rdJudgement,
                                    RalsanexForm.CheckBoxCW4thJudgement,
                                    RalsanexForm.CheckBoxCW5thJudgement,
                                    RalsanexForm.CheckBoxCW6thJudgement,
                                    RalsanexForm.CheckBoxCW7thJudgement)
        ' The work-OK judgement flags follow, from the seven judgement check boxes.
        strTempData = ComLib.ConvertIntToSendData(CUInt(iTemp), 2)
        sbTemp1.Append(strTempData)

        ''#Complete indicate
        iTemp = OKIndicateSetting_Write(RalsanexForm,
                                        RalsanexForm.ComboBoxCW1stOKIndicate,
                                        RalsanexForm.ComboBoxCW2ndOKIndicate,
                                        RalsanexForm.ComboBoxCW3rdOKIndicate,
                                        RalsanexForm.ComboBoxCW4thOKIndicate,
                                        RalsanexForm.ComboBoxCW5thOKIndicate,
                                        RalsanexForm.ComboBoxCW6thOKIndicate,
                                        RalsanexForm.ComboBoxCW7thOKIndicate)
        ' The OK-indicate value is next. Like phase direction, it also gets the form itself.
        strTempData = ComLib.ConvertIntToSendData(CUInt(iTemp), 2)
        sbTemp1.Append(strTempData)

        ''#Wait above condition
        iTemp = WaitConditionSetting_Write(RalsanexForm,
                                           RalsanexForm.ComboBoxCW1stWaitCondition,
                                           RalsanexForm.ComboBoxCW2ndWaitCondition,
                                           RalsanexForm.ComboBoxCW3rdWaitCondition,
                                           RalsanexForm.ComboBoxCW4thWaitCondition,
                                           RalsanexForm.ComboBoxCW5thWaitCondition,
                                           RalsanexForm.ComboBoxCW6thWaitCondition,
                                           RalsanexForm.ComboBoxCW7thWaitCondition)
        ' The wait-condition value comes fifth, built from the seven wait-condition combo boxes.
        strTempData = ComLib.ConvertIntToSendData(CUInt(iTemp), 2)
        sbTemp1.Append(strTempData)

        ''#phase brake
        iTemp = BrakeSetting_Write(RalsanexForm.ComboBoxCW1stPhaseBrake,
                                   RalsanexForm.ComboBoxCW2ndPhaseBrake,
                                   RalsanexForm.ComboBoxCW3rdPhaseBrake,
                                   RalsanexForm.ComboBoxCW4thPhaseBrake,
                                   RalsanexForm.ComboBoxCW5thPhaseBrake,
                                   RalsanexForm.ComboBoxCW6thPhaseBrake,
                                   RalsanexForm.ComboBoxCW7thPhaseBrake)
        ' The brake value is the sixth and last entry of the function block.
        strTempData = ComLib.ConvertIntToSendData(CUInt(iTemp), 2)
        sbTemp1.Append(strTempData)

        ' Six packed values form the function block: direction, last phase, work OK, OK indicate,
        ' wait condition, brake.
        sbData2.Append(sbTemp1.ToString)
        ' Eight F characters pad the function block before the speed block starts.
        sbData2.Append("FFFFFFFF")

        ''CW2:Speed setting
        ''#CW 1st Speed 2bytes
        strTempData = ConvertSpeedToSendData(MF.NumericUpDownCW1stSpeed.Value,
                                                G_SpeedMaxData.ui1stSpeed,
                                                G_SpeedMinData.ui1stSpeed)
        ' Each phase speed is read from MF and converted together with that phase's limits from
        ' G_SpeedMaxData and G_SpeedMinData. The 1st speed uses the ui1stSpeed fields, and the
        ' others follow the same pairing.
        sbTemp2.Append(strTempData)
        ''#CW 2nd Speed 2bytes
        strTempData = ConvertSpeedToSendData(MF.NumericUpDownCW2ndSpeed.Value,
                                                G_SpeedMaxData.ui2ndSpeed,
                                                G_SpeedMinData.ui2ndSpeed)
        ' The 2nd speed uses the ui2ndSpeed limits. Keeping each phase matched to its own limit
        ' pair keeps the seven speeds in phase order.
        sbTemp2.Append(strTempData)
        ''#CW 3rd Speed 2bytes
        strTempData = ConvertSpeedToSendData(MF.NumericUpDownCW3rdSpeed.Value,
                                                G_SpeedMaxData.ui3rdSpeed,
                                                G_SpeedMinData.ui3rdSpeed)
        sbTemp2.Append(strTempData)
        ''#CW 4th Speed 2bytes
        strTempData = ConvertSpeedToSendData(MF.NumericUpDownCW4thSpeed.Value,
                                                G_SpeedMaxData.ui4thSpeed,
                                                G_SpeedMinData.ui4thSpeed)
        sbTemp2.Append(strTempData)
        ''#CW 5th Speed 2bytes
        strTempData = ConvertSpeedToSendData(MF.NumericUpDownCW5thSpeed.Value,
                                                G_SpeedMaxData.ui5thSpeed,
                                                G_SpeedMinData.ui5thSpeed)
        sbTemp2.Append(strTempData)
        ''#CW 6th Speed 2bytes
        strTempData = ConvertSpeedToSendData(MF.NumericUpDownCW6thSpeed.Value,
                                                G_SpeedMaxData.ui6thSpeed,
                                                G_SpeedMinData.ui6thSpeed)
        sbTemp2.Append(strTempData)
        ''#CW 7th Speed 2bytes
        strTempData = ConvertSpeedToSendData(MF.NumericUpDownCW7thSpeed.Value,
                                                G_SpeedMaxData.ui7thSpeed,
                                                G_SpeedMinData.ui7thSpeed)
        ' The 7th speed closes the block, giving seven converted speeds in a row.
        sbTemp2.Append(strTempData)

        sbData2.Append(sbTemp2.ToString)
        ' A closing FFFF follows the speeds, as in the common settings frame.
        sbData2.Append("FFFF")

        ''# For add checksum
        strCSData = CommLib.GetStrCheckSum(sbData1.ToString + sbData2.ToString)
        ' The frame is header, checksum, then footer plus both blocks, with the checksum computed
        ' over everything except itself.
        strSendData = sbData1.ToString + strCSData + sbData2.ToString

        ''# Create complete send data string

        Return strSendData

    End Function


End Class
