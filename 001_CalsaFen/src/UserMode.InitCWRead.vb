' Builds the request strings that ask for the initial settings, and parses the two data strings of
' each reply into shared G_ globals and, for time maxima, into the form's NumericUpDown limits.
' Each GetStrRequest builder is followed by a Set method that cuts its two strings into
' fixed-width fields with Substring, passes numeric fields through GetUInteger, and stores raw and
' sometimes converted values. The converters GetCurrentValue, GetAngleValue and GetTimeValue take
' limits from G_CurrentMax, G_AngleMax and G_TimeMax, so those globals must be filled before the
' setters that read them run. Setters with a Try block log and return -1 on any exception, keeping
' whatever fields were stored before the failure.
Option Compare Text

Partial Public Class UserMode

    ''' <summary>
    ''' Reads seven 4-character fields from each string: mask-time maxima from strDataMax1 and
    ''' wait-condition maxima from strDataMax2. Each field goes through GetTimeValue with 0 as its
    ''' second argument, and the result is stored in the shared record and set as the Maximum of
    ''' both the CW and CCW control for that step. Field n starts at offset 4*(n-1), so each string
    ''' needs at least 28 characters, and the 7th field is characters 24 to 27.
    ''' </summary>
    Public Function SetMaskTimeMaxWaitConditionTimeMaxSetting(ByVal MF As RalsanexForm, ByVal strDataMax1 As String, ByVal strDataMax2 As String) As Integer
        Dim biRet As Integer = 0
        Dim uiData As UInt32 = 0
        ' Only the Catch block uses CL, to log the failure.
        Dim CL As CommonLib = New CommonLib

        Try
            ' Nothing is rolled back. If strDataMax1 has 27 characters, Substring(24, 4) throws
            ' after steps 1 to 6 have already changed the globals and controls, so the method
            ' returns -1 after a partial update.
            uiData = GetUInteger(strDataMax1.Substring(0, 4))
            G_CurrentMaskTimeMax.d1stTime = GetTimeValue(uiData, 0)
            ' Setting NumericUpDown.Maximum below a control's current Value makes WinForms lower
            ' that Value to the new Maximum. This step can therefore change the values shown in
            ' the form, not only their limits.
            MF.NumericUpDownCW1stMaskTime.Maximum = G_CurrentMaskTimeMax.d1stTime
            MF.NumericUpDownCCW1stMaskTime.Maximum = G_CurrentMaskTimeMax.d1stTime

            ' Steps 2 to 7 repeat step 1 at offsets 4, 8, 12, 16, 20 and 24, and each writes its
            ' own numbered field and its own pair of controls.
            uiData = GetUInteger(strDataMax1.Substring(4, 4))
            G_CurrentMaskTimeMax.d2ndTime = GetTimeValue(uiData, 0)
            MF.NumericUpDownCW2ndMaskTime.Maximum = G_CurrentMaskTimeMax.d2ndTime
            MF.NumericUpDownCCW2ndMaskTime.Maximum = G_CurrentMaskTimeMax.d2ndTime

            uiData = GetUInteger(strDataMax1.Substring(8, 4))
            G_CurrentMaskTimeMax.d3rdTime = GetTimeValue(uiData, 0)
            MF.NumericUpDownCW3rdMaskTime.Maximum = G_CurrentMaskTimeMax.d3rdTime
            MF.NumericUpDownCCW3rdMaskTime.Maximum = G_CurrentMaskTimeMax.d3rdTime

            uiData = GetUInteger(strDataMax1.Substring(12, 4))
            G_CurrentMaskTimeMax.d4thTime = GetTimeValue(uiData, 0)
            MF.NumericUpDownCW4thMaskTime.Maximum = G_CurrentMaskTimeMax.d4thTime
            MF.NumericUpDownCCW4thMaskTime.Maximum = G_CurrentMaskTimeMax.d4thTime

            uiData = GetUInteger(strDataMax1.Substring(16, 4))
            G_CurrentMaskTimeMax.d5thTime = GetTimeValue(uiData, 0)
            MF.NumericUpDownCW5thMaskTime.Maximum = G_CurrentMaskTimeMax.d5thTime
            MF.NumericUpDownCCW5thMaskTime.Maximum = G_CurrentMaskTimeMax.d5thTime

            uiData = GetUInteger(strDataMax1.Substring(20, 4))
            G_CurrentMaskTimeMax.d6thTime = GetTimeValue(uiData, 0)
            MF.NumericUpDownCW6thMaskTime.Maximum = G_CurrentMaskTimeMax.d6thTime
            MF.NumericUpDownCCW6thMaskTime.Maximum = G_CurrentMaskTimeMax.d6thTime

            uiData = GetUInteger(strDataMax1.Substring(24, 4))
            G_CurrentMaskTimeMax.d7thTime = GetTimeValue(uiData, 0)
            MF.NumericUpDownCW7thMaskTime.Maximum = G_CurrentMaskTimeMax.d7thTime
            MF.NumericUpDownCCW7thMaskTime.Maximum = G_CurrentMaskTimeMax.d7thTime

            ' The wait-condition maxima use the same layout from strDataMax2. They are reached
            ' only after all seven mask-time fields succeed, so a short or null strDataMax1 leaves
            ' every wait-condition limit as it was.
            uiData = GetUInteger(strDataMax2.Substring(0, 4))
            G_WaitConditionTimeMax.d1stTime = GetTimeValue(uiData, 0)
            MF.NumericUpDownCW1stWaitCondition.Maximum = G_WaitConditionTimeMax.d1stTime
            MF.NumericUpDownCCW1stWaitCondition.Maximum = G_WaitConditionTimeMax.d1stTime

            uiData = GetUInteger(strDataMax2.Substring(4, 4))
            G_WaitConditionTimeMax.d2ndTime = GetTimeValue(uiData, 0)
            MF.NumericUpDownCW2ndWaitCondition.Maximum = G_WaitConditionTimeMax.d2ndTime
            MF.NumericUpDownCCW2ndWaitCondition.Maximum = G_WaitConditionTimeMax.d2ndTime

            uiData = GetUInteger(strDataMax2.Substring(8, 4))
            G_WaitConditionTimeMax.d3rdTime = GetTimeValue(uiData, 0)
            MF.NumericUpDownCW3rdWaitCondition.Maximum = G_WaitConditionTimeMax.d3rdTime
            MF.NumericUpDownCCW3rdWaitCondition.Maximum = G_WaitConditionTimeMax.d3rdTime

            uiData = GetUInteger(strDataMax2.Substring(12, 4))
            G_WaitConditionTimeMax.d4thTime = GetTimeValue(uiData, 0)
            MF.NumericUpDownCW4thWaitCondition.Maximum = G_WaitConditionTimeMax.d4thTime
            MF.NumericUpDownCCW4thWaitCondition.Maximum = G_WaitConditionTimeMax.d4thTime

            uiData = GetUInteger(strDataMax2.Substring(16, 4))
            G_WaitConditionTimeMax.d5thTime = GetTimeValue(uiData, 0)
            MF.NumericUpDownCW5thWaitCondition.Maximum = G_WaitConditionTimeMax.d5thTime
            MF.NumericUpDownCCW5thWaitCondition.Maximum = G_WaitConditionTimeMax.d5thTime

            uiData = GetUInteger(strDataMax2.Substring(20, 4))
            G_WaitConditionTimeMax.d6thTime = GetTimeValue(uiData, 0)
            MF.NumericUpDownCW6thWaitCondition.Maximum = G_WaitConditionTimeMax.d6thTime
            MF.NumericUpDownCCW6thWaitCondition.Maximum = G_WaitConditionTimeMax.d6thTime

            uiData = GetUInteger(strDataMax2.Substring(24, 4))
            G_WaitConditionTimeMax.d7thTime = GetTimeValue(uiData, 0)
            MF.NumericUpDownCW7thWaitCondition.Maximum = G_WaitConditionTimeMax.d7thTime
            MF.NumericUpDownCCW7thWaitCondition.Maximum = G_WaitConditionTimeMax.d7thTime
        Catch ex As System.Exception
            CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            Return -1
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Builds one request string for two commands: the common-setting and unique-setting codes.
    ''' Each command block is a zeroed SC header, a zeroed CS field and the command code in
    ''' LSB-first order. The LSB-first user-mode address follows the second block. There is no Try
    ''' block, so any exception from the helper libraries reaches the caller.
    ''' </summary>
    Public Function GetStrRequestInitCommonSettings() As String
        Dim strDataCay As String = String.Empty
        Dim strCRC As String = String.Empty
        Dim strBufferData As New System.Text.StringBuilder
        Dim strCRCData As New System.Text.StringBuilder
        Dim CL As New CommonLib
        Dim CommLib As New CommunicationLib

        ' Both blocks are built the same way with all-zero header arguments; only the command
        ' constant differs between them.
        strBufferData.Append(CommLib.GetStrSCHex(0, 0, 0, 0, 0, 0))
        strBufferData.Append(CommLib.GetStrCSHex(0))
        strBufferData.Append(CL.ConvertLsbFirst(COMMAND_INIT_COMMON_SETTING_STRING))
        strBufferData.Append(CommLib.GetStrSCHex(0, 0, 0, 0, 0, 0))
        strBufferData.Append(CommLib.GetStrCSHex(0))
        strBufferData.Append(CL.ConvertLsbFirst(COMMAND_INIT_UNIQUE_SETTING_STRING))
        strBufferData.Append(CL.ConvertLsbFirst(USER_MODE_ADDRESS))
        ' The trailer holds the current minute and second followed by CommunicationLib.G_strAuth.
        ' Because it depends on the clock, two calls made in different seconds return different
        ' strings.
        strCRCData.Append(CL.GetStrNowMinute())
        strCRCData.Append(CL.GetStrNowSecond())
        strCRCData.Append(CommunicationLib.G_strAuth)
        ' The checksum is computed over the command blocks and the trailer together but is placed
        ' between them. For blocks B and trailer T, the output is B, then checksum(B & T), then T.
        strCRC = CommLib.GetStrCheckSum(strBufferData.ToString & strCRCData.ToString)

        strDataCay = strBufferData.ToString & strCRC & strCRCData.ToString
        Return strDataCay
    End Function

    ''' <summary>
    ''' Stores the common settings without conversion and without error handling. It reads five
    ''' 2-character codes from strData1 at offsets 0, 2, 4, 6 and 8, so strData1 needs at least 10
    ''' characters. Because there is no Try block, a short or null string throws to the caller
    ''' instead of returning -1; otherwise the method always returns 0.
    ''' </summary>
    Public Function SetInitCommonSettingsSelect(ByVal MF As RalsanexForm, ByVal strData1 As String, ByVal strData2 As String) As Integer
        Dim strData As String = String.Empty

        ' The five codes are kept as 2-character strings exactly as received, with no validation
        ' of their content.
        strData = strData1.Substring(0, 2)
        G_strInitLighting = strData

        strData = strData1.Substring(2, 2)
        G_strInitBuzzer = strData

        strData = strData1.Substring(4, 2)
        G_strInitBrake = strData

        strData = strData1.Substring(6, 2)
        G_strInitAllowed = strData

        strData = strData1.Substring(8, 2)
        G_strInitScrew = strData

        ' Numeric fields from strData2 start at offsets 0, 8, 12, 16, 20 and 24; characters 4 to 7
        ' are not read. The last field ends at character 27, so strData2 needs at least 28
        ' characters. Gear ratios and restart delays are stored as GetUInteger returns them, with
        ' no scaling.
        G_dInitPlanetaryGearRation = GetUInteger(strData2.Substring(0, 4))

        G_dInitHeadGearRation = GetUInteger(strData2.Substring(8, 4))

        G_dInitUserGearRation = GetUInteger(strData2.Substring(12, 4))

        G_dInitTotalGearRation = GetUInteger(strData2.Substring(16, 4))

        G_dInitRestartDelayOK = GetUInteger(strData2.Substring(20, 4))

        G_dInitRestartDelayNOK = GetUInteger(strData2.Substring(24, 4))

        Return 0
    End Function

    ''' <summary>
    ''' Uses the same frame layout, clock-based trailer and checksum placement as
    ''' GetStrRequestInitCommonSettings, but requests the CW function and CW speed status commands.
    ''' SetInitCWFunction below takes two data strings, and its second one holds speeds.
    ''' </summary>
    Public Function GetStrRequestInitCWFunction() As String
        Dim strDataCay As String = String.Empty
        Dim strCRC As String = String.Empty
        Dim strBufferData As New System.Text.StringBuilder
        Dim strCRCData As New System.Text.StringBuilder
        Dim CL As New CommonLib
        Dim CommLib As New CommunicationLib

        strBufferData.Append(CommLib.GetStrSCHex(0, 0, 0, 0, 0, 0))
        strBufferData.Append(CommLib.GetStrCSHex(0))
        strBufferData.Append(CL.ConvertLsbFirst(COMMAND_INIT_CW_FUNCTION_STRING))
        strBufferData.Append(CommLib.GetStrSCHex(0, 0, 0, 0, 0, 0))
        strBufferData.Append(CommLib.GetStrCSHex(0))
        strBufferData.Append(CL.ConvertLsbFirst(COMMAND_INIT_CW_SPEED_STATUS_STRING))
        strBufferData.Append(CL.ConvertLsbFirst(USER_MODE_ADDRESS))
        strCRCData.Append(CL.GetStrNowMinute())
        strCRCData.Append(CL.GetStrNowSecond())
        strCRCData.Append(CommunicationLib.G_strAuth)
        ' The checksum input is the buffer followed by the minute, second and G_strAuth. The
        ' checksum itself is not part of its own input.
        strCRC = CommLib.GetStrCheckSum(strBufferData.ToString & strCRCData.ToString)

        strDataCay = strBufferData.ToString & strCRC & strCRCData.ToString
        Return strDataCay
    End Function

    ''' <summary>
    ''' Stores the CW function settings. It takes six 4-character status fields from strData1 (24
    ''' characters needed), kept as strings, and seven speeds from strData2 (28 characters needed),
    ''' stored as integers. On any exception it logs and returns -1, and fields read before the
    ''' failure stay stored.
    ''' </summary>
    Public Function SetInitCWFunction(ByVal MF As RalsanexForm, ByVal strData1 As String, ByVal strData2 As String) As Integer
        Dim strData As String = String.Empty
        Dim uiData As UInt32 = 0
        Dim dData As Double = 0
        Dim uiSpeedData As UInt32 = 0
        Dim dMultiple As Double = 0

        dMultiple = CDbl(G_dInitPlanetaryGearRation / 100)
        Dim CL As CommonLib = New CommonLib

        Try
            ' These status fields are 4 characters wide and kept as text, unlike the 2-character
            ' codes stored by SetInitCommonSettingsSelect.
            G_strInitPhaseDirectionCW = strData1.Substring(0, 4)

            G_strInitLastPhaseStatusCW = strData1.Substring(4, 4)

            G_strInitWorkOKStatusCW = strData1.Substring(8, 4)

            G_strInitOKIndicateCW = strData1.Substring(12, 4)

            G_strInitWaitConditionCW = strData1.Substring(16, 4)

            G_strInitBrakeCW = strData1.Substring(20, 4)

            ' Speeds are stored only in their raw form in G_InitSpeedCWBase. Unlike the current,
            ' angle and time setters in this class, no limit-based conversion is applied.
            uiSpeedData = GetUInteger(strData2.Substring(0, 4))
            G_InitSpeedCWBase.ui1stSpeed = uiSpeedData

            uiSpeedData = GetUInteger(strData2.Substring(4, 4))
            G_InitSpeedCWBase.ui2ndSpeed = uiSpeedData

            uiSpeedData = GetUInteger(strData2.Substring(8, 4))
            G_InitSpeedCWBase.ui3rdSpeed = uiSpeedData

            uiSpeedData = GetUInteger(strData2.Substring(12, 4))
            G_InitSpeedCWBase.ui4thSpeed = uiSpeedData

            uiSpeedData = GetUInteger(strData2.Substring(16, 4))
            G_InitSpeedCWBase.ui5thSpeed = uiSpeedData

            uiSpeedData = GetUInteger(strData2.Substring(20, 4))
            G_InitSpeedCWBase.ui6thSpeed = uiSpeedData

            uiSpeedData = GetUInteger(strData2.Substring(24, 4))
            G_InitSpeedCWBase.ui7thSpeed = uiSpeedData

        Catch ex As System.Exception
            ' After a failure, some G_strInit…CW fields or speeds may already hold new values
            ' while later ones keep their previous values.
            CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            Return -1
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Same frame construction, requesting the CW phase type and the phase condition time/angle
    ''' commands. The checksum and trailer are built as in the other request builders.
    ''' </summary>
    Public Function GetStrRequestInitCWPhaseType() As String
        Dim strDataCay As String = String.Empty
        Dim strCRC As String = String.Empty
        Dim strBufferData As New System.Text.StringBuilder
        Dim strCRCData As New System.Text.StringBuilder
        Dim CL As New CommonLib
        Dim CommLib As New CommunicationLib

        strBufferData.Append(CommLib.GetStrSCHex(0, 0, 0, 0, 0, 0))
        strBufferData.Append(CommLib.GetStrCSHex(0))
        strBufferData.Append(CL.ConvertLsbFirst(COMMAND_INIT_CW_PHASE_TYPE_STRING))
        strBufferData.Append(CommLib.GetStrSCHex(0, 0, 0, 0, 0, 0))
        strBufferData.Append(CommLib.GetStrCSHex(0))
        strBufferData.Append(CL.ConvertLsbFirst(COMMAND_INIT_CW_PHASE_CONDITION_TIME_ANGLE_STRING))
        strBufferData.Append(CL.ConvertLsbFirst(USER_MODE_ADDRESS))
        strCRCData.Append(CL.GetStrNowMinute())
        strCRCData.Append(CL.GetStrNowSecond())
        strCRCData.Append(CommunicationLib.G_strAuth)
        strCRC = CommLib.GetStrCheckSum(strBufferData.ToString & strCRCData.ToString)

        strDataCay = strBufferData.ToString & strCRC & strCRCData.ToString
        Return strDataCay
    End Function

    ''' <summary>
    ''' Stores seven 2-character phase condition type codes from strData1 (at least 14 characters)
    ''' and seven 4-character values from strData2 (at least 28 characters). The codes are kept as
    ''' strings and the values as raw integers in G_InitAngleTimeCWBase. Nothing is converted
    ''' against a maximum here.
    ''' </summary>
    Public Function SetInitCWPhaseType(ByVal MF As RalsanexForm, ByVal strData1 As String, ByVal strData2 As String) As Integer
        Dim uiData As UInt32 = 0
        Dim CL As CommonLib = New CommonLib

        Try
            ' Type code n starts at offset 2*(n-1), so the 7th code is characters 12 and 13.
            G_strInit1stPhaseConditionTypeCW = strData1.Substring(0, 2)
            G_strInit2ndPhaseConditionTypeCW = strData1.Substring(2, 2)
            G_strInit3rdPhaseConditionTypeCW = strData1.Substring(4, 2)
            G_strInit4thPhaseConditionTypeCW = strData1.Substring(6, 2)
            G_strInit5thPhaseConditionTypeCW = strData1.Substring(8, 2)
            G_strInit6thPhaseConditionTypeCW = strData1.Substring(10, 2)
            G_strInit7thPhaseConditionTypeCW = strData1.Substring(12, 2)

            ' Field widths differ between the two strings: strData2 field n starts at 4*(n-1), so
            ' the 7th field is characters 24 to 27.
            uiData = GetUInteger(strData2.Substring(0, 4))
            G_InitAngleTimeCWBase.ui1stAngle = uiData

            uiData = GetUInteger(strData2.Substring(4, 4))
            G_InitAngleTimeCWBase.ui2ndAngle = uiData

            uiData = GetUInteger(strData2.Substring(8, 4))
            G_InitAngleTimeCWBase.ui3rdAngle = uiData

            uiData = GetUInteger(strData2.Substring(12, 4))
            G_InitAngleTimeCWBase.ui4thAngle = uiData

            uiData = GetUInteger(strData2.Substring(16, 4))
            G_InitAngleTimeCWBase.ui5thAngle = uiData

            uiData = GetUInteger(strData2.Substring(20, 4))
            G_InitAngleTimeCWBase.ui6thAngle = uiData

            uiData = GetUInteger(strData2.Substring(24, 4))
            G_InitAngleTimeCWBase.ui7thAngle = uiData

        Catch ex As System.Exception
            ' A failure while reading strData2 leaves all seven type codes already updated,
            ' because they are read first.
            CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            Return -1
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Same frame construction. The first command names the phase condition current, and
    ''' SetInitCWErrorType below reads currents from its first data string. The second command is
    ''' the CW error type.
    ''' </summary>
    Public Function GetStrRequestInitCWErrorType() As String
        Dim strDataCay As String = String.Empty
        Dim strCRC As String = String.Empty
        Dim strBufferData As New System.Text.StringBuilder
        Dim strCRCData As New System.Text.StringBuilder
        Dim CL As New CommonLib
        Dim CommLib As New CommunicationLib

        strBufferData.Append(CommLib.GetStrSCHex(0, 0, 0, 0, 0, 0))
        strBufferData.Append(CommLib.GetStrCSHex(0))
        strBufferData.Append(CL.ConvertLsbFirst(COMMAND_INIT_CW_PHASE_CONDITION_CURRENT_STRING))
        strBufferData.Append(CommLib.GetStrSCHex(0, 0, 0, 0, 0, 0))
        strBufferData.Append(CommLib.GetStrCSHex(0))
        strBufferData.Append(CL.ConvertLsbFirst(COMMAND_INIT_CW_ERROR_TYPE_STRING))
        strBufferData.Append(CL.ConvertLsbFirst(USER_MODE_ADDRESS))
        strCRCData.Append(CL.GetStrNowMinute())
        strCRCData.Append(CL.GetStrNowSecond())
        strCRCData.Append(CommunicationLib.G_strAuth)
        strCRC = CommLib.GetStrCheckSum(strBufferData.ToString & strCRCData.ToString)

        strDataCay = strBufferData.ToString & strCRC & strCRCData.ToString
        Return strDataCay
    End Function

    ''' <summary>
    ''' Reads seven currents from strData1 and seven error condition types from strData2, each field
    ''' 4 characters wide at offsets 0 to 24. Both strings need at least 28 characters. It returns
    ''' -1 after logging on any exception.
    ''' </summary>
    Public Function SetInitCWErrorType(ByVal MF As RalsanexForm, ByVal strData1 As String, ByVal strData2 As String) As Integer
        Dim uiData As UInt32 = 0

        Dim CL As CommonLib = New CommonLib

        Try
            ' Each current is kept twice: the raw integer in G_InitCurrentCWBase and the
            ' GetCurrentValue result in G_InitCurrentCW. The conversion uses the matching step of
            ' G_CurrentMax, so step 3 uses G_CurrentMax.d3rdCurrent. G_CurrentMax must already
            ' hold this device's limits.
            uiData = GetUInteger(strData1.Substring(0, 4))
            G_InitCurrentCWBase.d1stCurrent = uiData
            G_InitCurrentCW.d1stCurrent = GetCurrentValue(uiData, G_CurrentMax.d1stCurrent)

            uiData = GetUInteger(strData1.Substring(4, 4))
            G_InitCurrentCWBase.d2ndCurrent = uiData
            G_InitCurrentCW.d2ndCurrent = GetCurrentValue(uiData, G_CurrentMax.d2ndCurrent)

            uiData = GetUInteger(strData1.Substring(8, 4))
            G_InitCurrentCWBase.d3rdCurrent = uiData
            G_InitCurrentCW.d3rdCurrent = GetCurrentValue(uiData, G_CurrentMax.d3rdCurrent)

            uiData = GetUInteger(strData1.Substring(12, 4))
            G_InitCurrentCWBase.d4thCurrent = uiData
            G_InitCurrentCW.d4thCurrent = GetCurrentValue(uiData, G_CurrentMax.d4thCurrent)

            uiData = GetUInteger(strData1.Substring(16, 4))
            G_InitCurrentCWBase.d5thCurrent = uiData
            G_InitCurrentCW.d5thCurrent = GetCurrentValue(uiData, G_CurrentMax.d5thCurrent)

            uiData = GetUInteger(strData1.Substring(20, 4))
            G_InitCurrentCWBase.d6thCurrent = uiData
            G_InitCurrentCW.d6thCurrent = GetCurrentValue(uiData, G_CurrentMax.d6thCurrent)

            uiData = GetUInteger(strData1.Substring(24, 4))
            G_InitCurrentCWBase.d7thCurrent = uiData
            G_InitCurrentCW.d7thCurrent = GetCurrentValue(uiData, G_CurrentMax.d7thCurrent)

            ' Error condition types are stored as plain integers, without a Base/converted split
            ' and without conversion.
            G_uiInit1stErrorConditionTypeCW = GetUInteger(strData2.Substring(0, 4))

            G_uiInit2ndErrorConditionTypeCW = GetUInteger(strData2.Substring(4, 4))

            G_uiInit3rdErrorConditionTypeCW = GetUInteger(strData2.Substring(8, 4))

            G_uiInit4thErrorConditionTypeCW = GetUInteger(strData2.Substring(12, 4))

            G_uiInit5thErrorConditionTypeCW = GetUInteger(strData2.Substring(16, 4))

            G_uiInit6thErrorConditionTypeCW = GetUInteger(strData2.Substring(20, 4))

            G_uiInit7thErrorConditionTypeCW = GetUInteger(strData2.Substring(24, 4))

        Catch ex As System.Exception
            ' A short strData2 fails only after all seven currents, raw and converted, have been
            ' stored.
            CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            Return -1
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Same frame construction, requesting the CW over-angle and under-angle error commands in that
    ''' order.
    ''' </summary>
    Public Function GetStrRequestInitCWErrorAngle() As String
        Dim strDataCay As String = String.Empty
        Dim strCRC As String = String.Empty
        Dim strBufferData As New System.Text.StringBuilder
        Dim strCRCData As New System.Text.StringBuilder
        Dim CL As New CommonLib
        Dim CommLib As New CommunicationLib

        strBufferData.Append(CommLib.GetStrSCHex(0, 0, 0, 0, 0, 0))
        strBufferData.Append(CommLib.GetStrCSHex(0))
        strBufferData.Append(CL.ConvertLsbFirst(COMMAND_INIT_CW_ERROR_OVER_ANGLE_STRING))
        strBufferData.Append(CommLib.GetStrSCHex(0, 0, 0, 0, 0, 0))
        strBufferData.Append(CommLib.GetStrCSHex(0))
        strBufferData.Append(CL.ConvertLsbFirst(COMMAND_INIT_CW_ERROR_UNDER_ANGLE_STRING))
        strBufferData.Append(CL.ConvertLsbFirst(USER_MODE_ADDRESS))
        strCRCData.Append(CL.GetStrNowMinute())
        strCRCData.Append(CL.GetStrNowSecond())
        strCRCData.Append(CommunicationLib.G_strAuth)
        strCRC = CommLib.GetStrCheckSum(strBufferData.ToString & strCRCData.ToString)

        strDataCay = strBufferData.ToString & strCRC & strCRCData.ToString
        Return strDataCay
    End Function

    ''' <summary>
    ''' Over-angle limits come from strData1 and under-angle limits from strData2, each as seven
    ''' 4-character fields, so both strings need at least 28 characters. Over and under values
    ''' convert against the same G_AngleMax step: step 5 of both uses G_AngleMax.ui5thAngle.
    ''' </summary>
    Public Function SetInitCWErrorAngle(ByVal MF As RalsanexForm, ByVal strData1 As String, ByVal strData2 As String) As Integer
        Dim uiData As UInt32 = 0
        Dim CL As CommonLib = New CommonLib

        Try
            ' The raw value goes to the Base record and the GetAngleValue result to the record
            ' without Base. Code that edits or sends these values back must keep both records in
            ' step.
            uiData = GetUInteger(strData1.Substring(0, 4))
            G_InitErrorConditionOverAngleValueCWBase.ui1stAngle = uiData
            G_InitErrorConditionOverAngleValueCW.ui1stAngle = GetAngleValue(uiData, G_AngleMax.ui1stAngle)

            uiData = GetUInteger(strData1.Substring(4, 4))
            G_InitErrorConditionOverAngleValueCWBase.ui2ndAngle = uiData
            G_InitErrorConditionOverAngleValueCW.ui2ndAngle = GetAngleValue(uiData, G_AngleMax.ui2ndAngle)

            uiData = GetUInteger(strData1.Substring(8, 4))
            G_InitErrorConditionOverAngleValueCWBase.ui3rdAngle = uiData
            G_InitErrorConditionOverAngleValueCW.ui3rdAngle = GetAngleValue(uiData, G_AngleMax.ui3rdAngle)

            uiData = GetUInteger(strData1.Substring(12, 4))
            G_InitErrorConditionOverAngleValueCWBase.ui4thAngle = uiData
            G_InitErrorConditionOverAngleValueCW.ui4thAngle = GetAngleValue(uiData, G_AngleMax.ui4thAngle)

            uiData = GetUInteger(strData1.Substring(16, 4))
            G_InitErrorConditionOverAngleValueCWBase.ui5thAngle = uiData
            G_InitErrorConditionOverAngleValueCW.ui5thAngle = GetAngleValue(uiData, G_AngleMax.ui5thAngle)

            uiData = GetUInteger(strData1.Substring(20, 4))
            G_InitErrorConditionOverAngleValueCWBase.ui6thAngle = uiData
            G_InitErrorConditionOverAngleValueCW.ui6thAngle = GetAngleValue(uiData, G_AngleMax.ui6thAngle)

            uiData = GetUInteger(strData1.Substring(24, 4))
            G_InitErrorConditionOverAngleValueCWBase.ui7thAngle = uiData
            G_InitErrorConditionOverAngleValueCW.ui7thAngle = GetAngleValue(uiData, G_AngleMax.ui7thAngle)

            ' The under-angle values are read only after all over-angle values succeed. A failure
            ' at step n here leaves every over-angle value and under-angle steps 1 to n-1 updated.
            uiData = GetUInteger(strData2.Substring(0, 4))
            G_InitErrorConditionUnderAngleValueCWBase.ui1stAngle = uiData
            G_InitErrorConditionUnderAngleValueCW.ui1stAngle = GetAngleValue(uiData, G_AngleMax.ui1stAngle)

            uiData = GetUInteger(strData2.Substring(4, 4))
            G_InitErrorConditionUnderAngleValueCWBase.ui2ndAngle = uiData
            G_InitErrorConditionUnderAngleValueCW.ui2ndAngle = GetAngleValue(uiData, G_AngleMax.ui2ndAngle)

            uiData = GetUInteger(strData2.Substring(8, 4))
            G_InitErrorConditionUnderAngleValueCWBase.ui3rdAngle = uiData
            G_InitErrorConditionUnderAngleValueCW.ui3rdAngle = GetAngleValue(uiData, G_AngleMax.ui3rdAngle)

            uiData = GetUInteger(strData2.Substring(12, 4))
            G_InitErrorConditionUnderAngleValueCWBase.ui4thAngle = uiData
            G_InitErrorConditionUnderAngleValueCW.ui4thAngle = GetAngleValue(uiData, G_AngleMax.ui4thAngle)

            uiData = GetUInteger(strData2.Substring(16, 4))
            G_InitErrorConditionUnderAngleValueCWBase.ui5thAngle = uiData
            G_InitErrorConditionUnderAngleValueCW.ui5thAngle = GetAngleValue(uiData, G_AngleMax.ui5thAngle)

            uiData = GetUInteger(strData2.Substring(20, 4))
            G_InitErrorConditionUnderAngleValueCWBase.ui6thAngle = uiData
            G_InitErrorConditionUnderAngleValueCW.ui6thAngle = GetAngleValue(uiData, G_AngleMax.ui6thAngle)

            uiData = GetUInteger(strData2.Substring(24, 4))
            G_InitErrorConditionUnderAngleValueCWBase.ui7thAngle = uiData
            G_InitErrorConditionUnderAngleValueCW.ui7thAngle = GetAngleValue(uiData, G_AngleMax.ui7thAngle)

        Catch ex As System.Exception
            ' The -1 result does not say which field failed; the logged exception message is the
            ' only detail.
            CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            Return -1
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Same frame construction, requesting the CW over-time and under-time error commands. As in
    ''' every builder, the output depends on the current minute and second.
    ''' </summary>
    Public Function GetStrRequestInitCWErrorTime() As String
        Dim strDataCay As String = String.Empty
        Dim strCRC As String = String.Empty
        Dim strBufferData As New System.Text.StringBuilder
        Dim strCRCData As New System.Text.StringBuilder
        Dim CL As New CommonLib
        Dim CommLib As New CommunicationLib

        strBufferData.Append(CommLib.GetStrSCHex(0, 0, 0, 0, 0, 0))
        strBufferData.Append(CommLib.GetStrCSHex(0))
        strBufferData.Append(CL.ConvertLsbFirst(COMMAND_INIT_CW_ERROR_OVER_TIME_STRING))
        strBufferData.Append(CommLib.GetStrSCHex(0, 0, 0, 0, 0, 0))
        strBufferData.Append(CommLib.GetStrCSHex(0))
        strBufferData.Append(CL.ConvertLsbFirst(COMMAND_INIT_CW_ERROR_UNDER_TIME_STRING))
        strBufferData.Append(CL.ConvertLsbFirst(USER_MODE_ADDRESS))
        strCRCData.Append(CL.GetStrNowMinute())
        strCRCData.Append(CL.GetStrNowSecond())
        strCRCData.Append(CommunicationLib.G_strAuth)
        strCRC = CommLib.GetStrCheckSum(strBufferData.ToString & strCRCData.ToString)

        strDataCay = strBufferData.ToString & strCRC & strCRCData.ToString
        Return strDataCay
    End Function

    ''' <summary>
    ''' Mirrors SetInitCWErrorAngle for times. Raw fields go to the Over/UnderTime Base records, and
    ''' GetTimeValue results go to the converted records. Both strings need at least 28 characters,
    ''' laid out as seven 4-character fields.
    ''' </summary>
    Public Function SetInitCWErrorTime(ByVal MF As RalsanexForm, ByVal strData1 As String, ByVal strData2 As String) As Integer
        Dim uiData As UInt32 = 0
        Dim CL As CommonLib = New CommonLib

        Try
            uiData = GetUInteger(strData1.Substring(0, 4))
            G_InitErrorConditionOverTimeValueCWBase.d1stTime = uiData
            ' The second GetTimeValue argument here is the step's G_TimeMax entry, while
            ' SetMaskTimeMaxWaitConditionTimeMaxSetting passes 0. These converted times therefore
            ' depend on G_TimeMax being set before this method runs.
            G_InitErrorConditionOverTimeValueCW.d1stTime = GetTimeValue(uiData, G_TimeMax.d1stTime)

            uiData = GetUInteger(strData1.Substring(4, 4))
            G_InitErrorConditionOverTimeValueCWBase.d2ndTime = uiData
            G_InitErrorConditionOverTimeValueCW.d2ndTime = GetTimeValue(uiData, G_TimeMax.d2ndTime)

            uiData = GetUInteger(strData1.Substring(8, 4))
            G_InitErrorConditionOverTimeValueCWBase.d3rdTime = uiData
            G_InitErrorConditionOverTimeValueCW.d3rdTime = GetTimeValue(uiData, G_TimeMax.d3rdTime)

            uiData = GetUInteger(strData1.Substring(12, 4))
            G_InitErrorConditionOverTimeValueCWBase.d4thTime = uiData
            G_InitErrorConditionOverTimeValueCW.d4thTime = GetTimeValue(uiData, G_TimeMax.d4thTime)

            uiData = GetUInteger(strData1.Substring(16, 4))
            G_InitErrorConditionOverTimeValueCWBase.d5thTime = uiData
            G_InitErrorConditionOverTimeValueCW.d5thTime = GetTimeValue(uiData, G_TimeMax.d5thTime)

            uiData = GetUInteger(strData1.Substring(20, 4))
            G_InitErrorConditionOverTimeValueCWBase.d6thTime = uiData
            G_InitErrorConditionOverTimeValueCW.d6thTime = GetTimeValue(uiData, G_TimeMax.d6thTime)

            uiData = GetUInteger(strData1.Substring(24, 4))
            G_InitErrorConditionOverTimeValueCWBase.d7thTime = uiData
            G_InitErrorConditionOverTimeValueCW.d7thTime = GetTimeValue(uiData, G_TimeMax.d7thTime)

            ' The under-time values use the same G_TimeMax step as the over-time values, so step 2
            ' of both converts against G_TimeMax.d2ndTime.
            uiData = GetUInteger(strData2.Substring(0, 4))
            G_InitErrorConditionUnderTimeValueCWBase.d1stTime = uiData
            G_InitErrorConditionUnderTimeValueCW.d1stTime = GetTimeValue(uiData, G_TimeMax.d1stTime)

            uiData = GetUInteger(strData2.Substring(4, 4))
            G_InitErrorConditionUnderTimeValueCWBase.d2ndTime = uiData
            G_InitErrorConditionUnderTimeValueCW.d2ndTime = GetTimeValue(uiData, G_TimeMax.d2ndTime)

            uiData = GetUInteger(strData2.Substring(8, 4))
            G_InitErrorConditionUnderTimeValueCWBase.d3rdTime = uiData
            G_InitErrorConditionUnderTimeValueCW.d3rdTime = GetTimeValue(uiData, G_TimeMax.d3rdTime)

            uiData = GetUInteger(strData2.Substring(12, 4))
            G_InitErrorConditionUnderTimeValueCWBase.d4thTime = uiData
            G_InitErrorConditionUnderTimeValueCW.d4thTime = GetTimeValue(uiData, G_TimeMax.d4thTime)

            uiData = GetUInteger(strData2.Substring(16, 4))
            G_InitErrorConditionUnderTimeValueCWBase.d5thTime = uiData
            G_InitErrorConditionUnderTimeValueCW.d5thTime = GetTimeValue(uiData, G_TimeMax.d5thTime)

            uiData = GetUInteger(strData2.Substring(20, 4))
            G_InitErrorConditionUnderTimeValueCWBase.d6thTime = uiData
            G_InitErrorConditionUnderTimeValueCW.d6thTime = GetTimeValue(uiData, G_TimeMax.d6thTime)

            uiData = GetUInteger(strData2.Substring(24, 4))
            G_InitErrorConditionUnderTimeValueCWBase.d7thTime = uiData
            G_InitErrorConditionUnderTimeValueCW.d7thTime = GetTimeValue(uiData, G_TimeMax.d7thTime)

        Catch ex As System.Exception
            ' As in the other setters, the failure is logged under the method name and -1 is
            ' returned, while values stored before the failing field remain in the globals.
            CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            Return -1
        End Try

        Return 0
    End Function

End Class
