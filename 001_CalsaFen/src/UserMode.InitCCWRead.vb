Option Compare Text

Imports System.Text

Partial Public Class UserMode

    ' Read requests and parsers of UserModeRestrieveMain that have a CW or non-Init twin elsewhere:
    ' the rest of the Init reads (021A-021E, 0230-023E) and the current common and CW function reads.

    ''' <summary>
    ''' Same request layout as GetStrRequestInitCWErrorTime, with the CW over-current and under-current commands.
    ''' </summary>
    Public Function GetStrRequestInitCWErrorCurrent() As String
        ' The over-current command fills the first slot and the under-current command the second.
        ' SetInitCWErrorCurrent reads in the same order: the over block from strData1 and the
        ' under block from strData2. Swapping these two constants would swap which global
        ' structures each block ends up in.
        Return GetStrRequestUserModeRead(COMMAND_INIT_CW_ERROR_OVER_CURRENT_STRING, COMMAND_INIT_CW_ERROR_UNDER_CURRENT_STRING)
    End Function

    ''' <summary>
    ''' Same shape as SetInitCWErrorTime, with currents converted through GetCurrentValue against the
    ''' per-phase G_CurrentMax entry: over currents from strData1, under currents from strData2.
    ''' </summary>
    Public Function SetInitCWErrorCurrent(ByVal MF As RalsanexForm, ByVal strData1 As String, ByVal strData2 As String) As Integer
        ' Holds each raw field after GetUInteger, so one number is both stored in the Base
        ' structure and passed to GetCurrentValue. It is reused for all fourteen fields, seven per
        ' input string.
        Dim uiData As UInt32 = 0
        ' Used only in the Catch block, to log the failing method's name and the exception
        ' message.
        Dim CL As CommonLib = New CommonLib

        ' Each field sits at offset 4 × (phase − 1): phase 1 at 0, phase 5 at 16, phase 7 at 24.
        ' So strData1 and strData2 each need at least 28 characters. A shorter or Nothing string
        ' makes Substring throw, which lands in the Catch and returns -1.
        Try
            uiData = GetUInteger(strData1.Substring(0, 4))
            ' The raw value is written to the Base structure before conversion. If GetCurrentValue
            ' throws on the next line, Base already holds the new number while the converted entry
            ' keeps its previous value.
            G_InitErrorConditionOverCurrentValueCWBase.d1stCurrent = uiData
            ' G_CurrentMax is read at call time, one entry per phase. The converted value
            ' therefore depends on whatever maxima are loaded when this parser runs, and phase 1
            ' is scaled only by the phase-1 maximum.
            G_InitErrorConditionOverCurrentValueCW.d1stCurrent = GetCurrentValue(uiData, G_CurrentMax.d1stCurrent)

            uiData = GetUInteger(strData1.Substring(4, 4))
            G_InitErrorConditionOverCurrentValueCWBase.d2ndCurrent = uiData
            ' Phase 2 follows the same pattern at offset 4, scaled by its own d2ndCurrent maximum,
            ' not by the phase-1 entry.
            G_InitErrorConditionOverCurrentValueCW.d2ndCurrent = GetCurrentValue(uiData, G_CurrentMax.d2ndCurrent)

            uiData = GetUInteger(strData1.Substring(8, 4))
            G_InitErrorConditionOverCurrentValueCWBase.d3rdCurrent = uiData
            G_InitErrorConditionOverCurrentValueCW.d3rdCurrent = GetCurrentValue(uiData, G_CurrentMax.d3rdCurrent)

            uiData = GetUInteger(strData1.Substring(12, 4))
            G_InitErrorConditionOverCurrentValueCWBase.d4thCurrent = uiData
            G_InitErrorConditionOverCurrentValueCW.d4thCurrent = GetCurrentValue(uiData, G_CurrentMax.d4thCurrent)

            uiData = GetUInteger(strData1.Substring(16, 4))
            G_InitErrorConditionOverCurrentValueCWBase.d5thCurrent = uiData
            G_InitErrorConditionOverCurrentValueCW.d5thCurrent = GetCurrentValue(uiData, G_CurrentMax.d5thCurrent)

            uiData = GetUInteger(strData1.Substring(20, 4))
            G_InitErrorConditionOverCurrentValueCWBase.d6thCurrent = uiData
            G_InitErrorConditionOverCurrentValueCW.d6thCurrent = GetCurrentValue(uiData, G_CurrentMax.d6thCurrent)

            uiData = GetUInteger(strData1.Substring(24, 4))
            G_InitErrorConditionOverCurrentValueCWBase.d7thCurrent = uiData
            G_InitErrorConditionOverCurrentValueCW.d7thCurrent = GetCurrentValue(uiData, G_CurrentMax.d7thCurrent)

            ' The under block reuses the same per-phase G_CurrentMax entries as the over block.
            ' The two halves differ only in source string and target structures, so the over and
            ' under limits for a phase share one scale.
            uiData = GetUInteger(strData2.Substring(0, 4))
            G_InitErrorConditionUnderCurrentValueCWBase.d1stCurrent = uiData
            G_InitErrorConditionUnderCurrentValueCW.d1stCurrent = GetCurrentValue(uiData, G_CurrentMax.d1stCurrent)

            uiData = GetUInteger(strData2.Substring(4, 4))
            G_InitErrorConditionUnderCurrentValueCWBase.d2ndCurrent = uiData
            G_InitErrorConditionUnderCurrentValueCW.d2ndCurrent = GetCurrentValue(uiData, G_CurrentMax.d2ndCurrent)

            uiData = GetUInteger(strData2.Substring(8, 4))
            G_InitErrorConditionUnderCurrentValueCWBase.d3rdCurrent = uiData
            G_InitErrorConditionUnderCurrentValueCW.d3rdCurrent = GetCurrentValue(uiData, G_CurrentMax.d3rdCurrent)

            uiData = GetUInteger(strData2.Substring(12, 4))
            G_InitErrorConditionUnderCurrentValueCWBase.d4thCurrent = uiData
            G_InitErrorConditionUnderCurrentValueCW.d4thCurrent = GetCurrentValue(uiData, G_CurrentMax.d4thCurrent)

            uiData = GetUInteger(strData2.Substring(16, 4))
            G_InitErrorConditionUnderCurrentValueCWBase.d5thCurrent = uiData
            G_InitErrorConditionUnderCurrentValueCW.d5thCurrent = GetCurrentValue(uiData, G_CurrentMax.d5thCurrent)

            uiData = GetUInteger(strData2.Substring(20, 4))
            G_InitErrorConditionUnderCurrentValueCWBase.d6thCurrent = uiData
            G_InitErrorConditionUnderCurrentValueCW.d6thCurrent = GetCurrentValue(uiData, G_CurrentMax.d6thCurrent)

            uiData = GetUInteger(strData2.Substring(24, 4))
            G_InitErrorConditionUnderCurrentValueCWBase.d7thCurrent = uiData
            ' The seventh under-current field, at offset 24, is the last read. Reaching the next
            ' statement means all fourteen Base and converted pairs were written.
            G_InitErrorConditionUnderCurrentValueCW.d7thCurrent = GetCurrentValue(uiData, G_CurrentMax.d7thCurrent)
        Catch ex As System.Exception
            ' Fields parsed before the failure stay written and are not rolled back. After a -1
            ' return the structures can hold a mix of this reply's values and earlier ones.
            CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            ' -1 tells the caller the reply could not be parsed. The caller cannot tell from it
            ' how many phases were already stored.
            Return -1
        End Try

        ' Reached only when every Substring, GetUInteger and GetCurrentValue call succeeded.
        Return 0
    End Function

    ''' <summary>
    ''' Same request layout, with the CW slow start time and current mask time commands.
    ''' </summary>
    Public Function GetStrRequestInitCWSlowStartTime() As String
        ' The slow start command goes first and the mask time second. This matches
        ' SetInitCWSlowStartTime, which reads slow start from strData1 and mask times from
        ' strData2.
        Return GetStrRequestUserModeRead(COMMAND_INIT_CW_SLOW_START_TIME_STRING, COMMAND_INIT_CW_CURRENT_MASK_TIME_STRING)
    End Function

    ''' <summary>
    ''' Slow start times from strData1 (GetSlowStartValue) and mask times from strData2 (GetTimeValue),
    ''' both against the per-phase G_TimeMax entry, as SetCWSlowStartTime reads them.
    ''' </summary>
    Public Function SetInitCWSlowStartTime(ByVal MF As RalsanexForm, ByVal strData1 As String, ByVal strData2 As String) As Integer
        Dim uiData As UInt32 = 0
        Dim CL As CommonLib = New CommonLib

        ' Same fixed 4-character fields at offsets 0 to 24, so both strings must be at least 28
        ' characters or the method returns -1 partway through.
        Try
            uiData = GetUInteger(strData1.Substring(0, 4))
            ' The raw value is kept in G_InitSlowStartCWBase alongside the converted value, so
            ' both the unscaled and scaled forms of each phase are available after the read.
            G_InitSlowStartCWBase.d1stTime = uiData
            ' Slow start uses GetSlowStartValue, while the mask block below uses GetTimeValue.
            ' Both take the same G_TimeMax entry, so the two halves differ only in the conversion
            ' applied. Moving a field between blocks would change how it is scaled.
            G_InitSlowStartCW.d1stTime = GetSlowStartValue(uiData, G_TimeMax.d1stTime)

            uiData = GetUInteger(strData1.Substring(4, 4))
            G_InitSlowStartCWBase.d2ndTime = uiData
            G_InitSlowStartCW.d2ndTime = GetSlowStartValue(uiData, G_TimeMax.d2ndTime)

            uiData = GetUInteger(strData1.Substring(8, 4))
            G_InitSlowStartCWBase.d3rdTime = uiData
            G_InitSlowStartCW.d3rdTime = GetSlowStartValue(uiData, G_TimeMax.d3rdTime)

            uiData = GetUInteger(strData1.Substring(12, 4))
            G_InitSlowStartCWBase.d4thTime = uiData
            G_InitSlowStartCW.d4thTime = GetSlowStartValue(uiData, G_TimeMax.d4thTime)

            uiData = GetUInteger(strData1.Substring(16, 4))
            G_InitSlowStartCWBase.d5thTime = uiData
            G_InitSlowStartCW.d5thTime = GetSlowStartValue(uiData, G_TimeMax.d5thTime)

            uiData = GetUInteger(strData1.Substring(20, 4))
            G_InitSlowStartCWBase.d6thTime = uiData
            G_InitSlowStartCW.d6thTime = GetSlowStartValue(uiData, G_TimeMax.d6thTime)

            uiData = GetUInteger(strData1.Substring(24, 4))
            G_InitSlowStartCWBase.d7thTime = uiData
            G_InitSlowStartCW.d7thTime = GetSlowStartValue(uiData, G_TimeMax.d7thTime)

            ' Mask times come from strData2 and start again at offset 0. Phase 1 of the mask block
            ' is strData2 characters 0 to 3, not a continuation of strData1.
            uiData = GetUInteger(strData2.Substring(0, 4))
            G_InitMaskTimeCWBase.d1stTime = uiData
            ' GetTimeValue with G_TimeMax is the same conversion the wait-time and error-time
            ' parsers use for their time fields.
            G_InitMaskTimeCW.d1stTime = GetTimeValue(uiData, G_TimeMax.d1stTime)

            uiData = GetUInteger(strData2.Substring(4, 4))
            G_InitMaskTimeCWBase.d2ndTime = uiData
            G_InitMaskTimeCW.d2ndTime = GetTimeValue(uiData, G_TimeMax.d2ndTime)

            uiData = GetUInteger(strData2.Substring(8, 4))
            G_InitMaskTimeCWBase.d3rdTime = uiData
            G_InitMaskTimeCW.d3rdTime = GetTimeValue(uiData, G_TimeMax.d3rdTime)

            uiData = GetUInteger(strData2.Substring(12, 4))
            G_InitMaskTimeCWBase.d4thTime = uiData
            G_InitMaskTimeCW.d4thTime = GetTimeValue(uiData, G_TimeMax.d4thTime)

            uiData = GetUInteger(strData2.Substring(16, 4))
            G_InitMaskTimeCWBase.d5thTime = uiData
            G_InitMaskTimeCW.d5thTime = GetTimeValue(uiData, G_TimeMax.d5thTime)

            uiData = GetUInteger(strData2.Substring(20, 4))
            G_InitMaskTimeCWBase.d6thTime = uiData
            G_InitMaskTimeCW.d6thTime = GetTimeValue(uiData, G_TimeMax.d6thTime)

            uiData = GetUInteger(strData2.Substring(24, 4))
            G_InitMaskTimeCWBase.d7thTime = uiData
            G_InitMaskTimeCW.d7thTime = GetTimeValue(uiData, G_TimeMax.d7thTime)
        Catch ex As System.Exception
            ' A failure in the mask half leaves the whole slow start block already stored. Callers
            ' cannot assume the two structures were updated together.
            CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            Return -1
        End Try

        ' 0 means both the slow start block and the mask block were fully stored.
        Return 0
    End Function

    ''' <summary>
    ''' CW phase wait time only, with FFFF in the second command slot like GetStrRequestCWPhaseWaitTime.
    ''' </summary>
    Public Function GetStrRequestInitCWPhaseWaitTime() As String
        ' COMMAND_INVALID_STRING fills the second slot because GetStrRequestUserModeRead always
        ' emits two command entries. This read carries a single data block, which
        ' SetInitCWPhaseWaitTime receives as strData1.
        Return GetStrRequestUserModeRead(COMMAND_INIT_CW_PHASE_WAIT_TIME_STRING, COMMAND_INVALID_STRING)
    End Function

    ''' <summary>
    ''' One block of seven wait times, converted through GetTimeValue against G_TimeMax.
    ''' </summary>
    Public Function SetInitCWPhaseWaitTime(ByVal MF As RalsanexForm, ByVal strData1 As String) As Integer
        ' Holds each parsed field in turn. Only one block is handled, so it is reused seven times.
        Dim uiData As UInt32 = 0
        Dim CL As CommonLib = New CommonLib

        ' Only strData1 is parsed, so it alone needs at least 28 characters. The method takes no
        ' second data string.
        Try
            uiData = GetUInteger(strData1.Substring(0, 4))
            ' The raw value goes into the Base structure first, so Base can be updated even if the
            ' conversion on the next line throws.
            G_InitWaitConditionCWBase.d1stTime = uiData
            ' Wait times scale with GetTimeValue against the per-phase G_TimeMax entry, the same
            ' conversion as the mask and error times.
            G_InitWaitConditionCW.d1stTime = GetTimeValue(uiData, G_TimeMax.d1stTime)

            uiData = GetUInteger(strData1.Substring(4, 4))
            G_InitWaitConditionCWBase.d2ndTime = uiData
            G_InitWaitConditionCW.d2ndTime = GetTimeValue(uiData, G_TimeMax.d2ndTime)

            uiData = GetUInteger(strData1.Substring(8, 4))
            G_InitWaitConditionCWBase.d3rdTime = uiData
            G_InitWaitConditionCW.d3rdTime = GetTimeValue(uiData, G_TimeMax.d3rdTime)

            uiData = GetUInteger(strData1.Substring(12, 4))
            G_InitWaitConditionCWBase.d4thTime = uiData
            G_InitWaitConditionCW.d4thTime = GetTimeValue(uiData, G_TimeMax.d4thTime)

            uiData = GetUInteger(strData1.Substring(16, 4))
            G_InitWaitConditionCWBase.d5thTime = uiData
            G_InitWaitConditionCW.d5thTime = GetTimeValue(uiData, G_TimeMax.d5thTime)

            uiData = GetUInteger(strData1.Substring(20, 4))
            G_InitWaitConditionCWBase.d6thTime = uiData
            G_InitWaitConditionCW.d6thTime = GetTimeValue(uiData, G_TimeMax.d6thTime)

            uiData = GetUInteger(strData1.Substring(24, 4))
            G_InitWaitConditionCWBase.d7thTime = uiData
            ' Phase 7 at offset 24 is the last field. A string of exactly 28 characters is
            ' consumed completely.
            G_InitWaitConditionCW.d7thTime = GetTimeValue(uiData, G_TimeMax.d7thTime)
        Catch ex As System.Exception
            ' Wait times already stored for earlier phases stay in place after a failure here.
            CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            Return -1
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Same request layout, with the CCW function and CCW speed status commands.
    ''' </summary>
    Public Function GetStrRequestInitCCWFunction() As String
        ' The CCW function command goes first and the speed status second. SetInitCCWFunction
        ' reads status text from strData1 and speeds from strData2 in that order.
        Return GetStrRequestUserModeRead(COMMAND_INIT_CCW_FUNCTION_STRING, COMMAND_INIT_CCW_SPEED_STATUS_STRING)
    End Function

    ''' <summary>
    ''' CCW twin of SetInitCWFunction: six 4-character status fields kept as text, then seven raw
    ''' speeds.
    ''' </summary>
    Public Function SetInitCCWFunction(ByVal MF As RalsanexForm, ByVal strData1 As String, ByVal strData2 As String) As Integer
        ' Used only for the speed block. The status fields of strData1 are copied as text and
        ' never pass through GetUInteger.
        Dim uiSpeedData As UInt32 = 0
        Dim CL As CommonLib = New CommonLib

        Try
            ' The six status fields are stored as raw 4-character substrings at offsets 0 to 20,
            ' so strData1 needs at least 24 characters. Substring does not inspect the content, so
            ' any characters, numeric or not, are copied as they are.
            G_strInitPhaseDirectionCCW = strData1.Substring(0, 4)
            G_strInitLastPhaseStatusCCW = strData1.Substring(4, 4)
            G_strInitWorkOKStatusCCW = strData1.Substring(8, 4)
            G_strInitOKIndicateCCW = strData1.Substring(12, 4)
            G_strInitWaitConditionCCW = strData1.Substring(16, 4)
            ' The last status field is at offset 20. Characters beyond 24 in strData1, if any, are
            ' ignored.
            G_strInitBrakeCCW = strData1.Substring(20, 4)

            ' Speeds are stored only in G_InitSpeedCCWBase. Unlike the time, current and angle
            ' parsers, there is no converted twin and no maximum table, so strData2 needs 28
            ' characters but no G_*Max value matters here.
            uiSpeedData = GetUInteger(strData2.Substring(0, 4))
            G_InitSpeedCCWBase.ui1stSpeed = uiSpeedData

            uiSpeedData = GetUInteger(strData2.Substring(4, 4))
            G_InitSpeedCCWBase.ui2ndSpeed = uiSpeedData

            uiSpeedData = GetUInteger(strData2.Substring(8, 4))
            G_InitSpeedCCWBase.ui3rdSpeed = uiSpeedData

            uiSpeedData = GetUInteger(strData2.Substring(12, 4))
            G_InitSpeedCCWBase.ui4thSpeed = uiSpeedData

            uiSpeedData = GetUInteger(strData2.Substring(16, 4))
            G_InitSpeedCCWBase.ui5thSpeed = uiSpeedData

            uiSpeedData = GetUInteger(strData2.Substring(20, 4))
            G_InitSpeedCCWBase.ui6thSpeed = uiSpeedData

            uiSpeedData = GetUInteger(strData2.Substring(24, 4))
            ' The seventh speed at offset 24 completes the block, and nothing further is taken
            ' from strData2.
            G_InitSpeedCCWBase.ui7thSpeed = uiSpeedData
        Catch ex As System.Exception
            ' If a speed field fails, all six status strings and any earlier speeds have already
            ' been replaced.
            CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            Return -1
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Same request layout, with the CCW phase type and phase condition time-angle commands.
    ''' </summary>
    Public Function GetStrRequestInitCCWPhaseType() As String
        ' The phase type command goes first and the time-angle command second. SetInitCCWPhaseType
        ' reads 2-character types from strData1 and 4-character angles from strData2.
        Return GetStrRequestUserModeRead(COMMAND_INIT_CCW_PHASE_TYPE_STRING, COMMAND_INIT_CCW_PHASE_CONDITION_TIME_ANGLE_STRING)
    End Function

    ''' <summary>
    ''' CCW twin of SetInitCWPhaseType: seven 2-character condition types, then seven unscaled angles.
    ''' </summary>
    Public Function SetInitCCWPhaseType(ByVal MF As RalsanexForm, ByVal strData1 As String, ByVal strData2 As String) As Integer
        ' Used only for the angle block. The condition types are kept as text.
        Dim uiData As UInt32 = 0
        Dim CL As CommonLib = New CommonLib

        Try
            ' Condition types are 2 characters wide, not 4: offsets run 0, 2, 4 up to 12, so
            ' strData1 needs at least 14 characters. Each is stored as text without parsing.
            G_strInit1stPhaseConditionTypeCCW = strData1.Substring(0, 2)
            G_strInit2ndPhaseConditionTypeCCW = strData1.Substring(2, 2)
            G_strInit3rdPhaseConditionTypeCCW = strData1.Substring(4, 2)
            G_strInit4thPhaseConditionTypeCCW = strData1.Substring(6, 2)
            G_strInit5thPhaseConditionTypeCCW = strData1.Substring(8, 2)
            G_strInit6thPhaseConditionTypeCCW = strData1.Substring(10, 2)
            ' The seventh type at offset 12 ends the type block. A 14-character strData1 is fully
            ' consumed.
            G_strInit7thPhaseConditionTypeCCW = strData1.Substring(12, 2)

            ' Angles are stored raw in G_InitAngleTimeCCWBase only. GetAngleValue and G_AngleMax
            ' are not applied here, unlike in SetInitCCWErrorAngle.
            uiData = GetUInteger(strData2.Substring(0, 4))
            G_InitAngleTimeCCWBase.ui1stAngle = uiData

            uiData = GetUInteger(strData2.Substring(4, 4))
            G_InitAngleTimeCCWBase.ui2ndAngle = uiData

            uiData = GetUInteger(strData2.Substring(8, 4))
            G_InitAngleTimeCCWBase.ui3rdAngle = uiData

            uiData = GetUInteger(strData2.Substring(12, 4))
            G_InitAngleTimeCCWBase.ui4thAngle = uiData

            uiData = GetUInteger(strData2.Substring(16, 4))
            G_InitAngleTimeCCWBase.ui5thAngle = uiData

            uiData = GetUInteger(strData2.Substring(20, 4))
            G_InitAngleTimeCCWBase.ui6thAngle = uiData

            uiData = GetUInteger(strData2.Substring(24, 4))
            ' The seventh angle is at offset 24, so strData2 needs 28 characters even though
            ' strData1 needs only 14.
            G_InitAngleTimeCCWBase.ui7thAngle = uiData
        Catch ex As System.Exception
            ' Condition types already copied stay updated when an angle field fails.
            CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            Return -1
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Same request layout, with the CCW phase condition current and CCW error type commands.
    ''' </summary>
    Public Function GetStrRequestInitCCWErrorType() As String
        ' The phase condition current command goes first and the error type command second. In
        ' SetInitCCWErrorType, strData1 therefore carries currents and strData2 carries error
        ' types.
        Return GetStrRequestUserModeRead(COMMAND_INIT_CCW_PHASE_CONDITION_CURRENT_STRING, COMMAND_INIT_CCW_ERROR_TYPE_STRING)
    End Function

    ''' <summary>
    ''' CCW twin of SetInitCWErrorType: phase condition currents from strData1, error condition types
    ''' from strData2.
    ''' </summary>
    Public Function SetInitCCWErrorType(ByVal MF As RalsanexForm, ByVal strData1 As String, ByVal strData2 As String) As Integer
        ' Holds only the current fields. The error types below are assigned directly from
        ' GetUInteger without this variable.
        Dim uiData As UInt32 = 0
        Dim CL As CommonLib = New CommonLib

        Try
            ' Currents follow the common 4-character layout at offsets 0 to 24 of strData1.
            uiData = GetUInteger(strData1.Substring(0, 4))
            ' The raw current is kept next to its scaled form, so both views of each phase are
            ' available after a successful read.
            G_InitCurrentCCWBase.d1stCurrent = uiData
            ' Scaled against the per-phase G_CurrentMax entry, the same conversion the
            ' error-current parsers use.
            G_InitCurrentCCW.d1stCurrent = GetCurrentValue(uiData, G_CurrentMax.d1stCurrent)

            uiData = GetUInteger(strData1.Substring(4, 4))
            G_InitCurrentCCWBase.d2ndCurrent = uiData
            G_InitCurrentCCW.d2ndCurrent = GetCurrentValue(uiData, G_CurrentMax.d2ndCurrent)

            uiData = GetUInteger(strData1.Substring(8, 4))
            G_InitCurrentCCWBase.d3rdCurrent = uiData
            G_InitCurrentCCW.d3rdCurrent = GetCurrentValue(uiData, G_CurrentMax.d3rdCurrent)

            uiData = GetUInteger(strData1.Substring(12, 4))
            G_InitCurrentCCWBase.d4thCurrent = uiData
            G_InitCurrentCCW.d4thCurrent = GetCurrentValue(uiData, G_CurrentMax.d4thCurrent)

            uiData = GetUInteger(strData1.Substring(16, 4))
            G_InitCurrentCCWBase.d5thCurrent = uiData
            G_InitCurrentCCW.d5thCurrent = GetCurrentValue(uiData, G_CurrentMax.d5thCurrent)

            uiData = GetUInteger(strData1.Substring(20, 4))
            G_InitCurrentCCWBase.d6thCurrent = uiData
            G_InitCurrentCCW.d6thCurrent = GetCurrentValue(uiData, G_CurrentMax.d6thCurrent)

            uiData = GetUInteger(strData1.Substring(24, 4))
            G_InitCurrentCCWBase.d7thCurrent = uiData
            ' After the seventh current, strData1 is finished and parsing moves to the error types
            ' in strData2.
            G_InitCurrentCCW.d7thCurrent = GetCurrentValue(uiData, G_CurrentMax.d7thCurrent)

            ' Error condition types are parsed with GetUInteger and written straight to seven
            ' separate globals. There is no Base copy and no scaling, and a failure partway leaves
            ' the earlier types updated.
            G_uiInit1stErrorConditionTypeCCW = GetUInteger(strData2.Substring(0, 4))
            G_uiInit2ndErrorConditionTypeCCW = GetUInteger(strData2.Substring(4, 4))
            G_uiInit3rdErrorConditionTypeCCW = GetUInteger(strData2.Substring(8, 4))
            G_uiInit4thErrorConditionTypeCCW = GetUInteger(strData2.Substring(12, 4))
            G_uiInit5thErrorConditionTypeCCW = GetUInteger(strData2.Substring(16, 4))
            G_uiInit6thErrorConditionTypeCCW = GetUInteger(strData2.Substring(20, 4))
            ' The seventh type at offset 24 requires strData2 to be at least 28 characters.
            G_uiInit7thErrorConditionTypeCCW = GetUInteger(strData2.Substring(24, 4))
        Catch ex As System.Exception
            ' All seven currents may already be stored when an error type fails.
            CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            Return -1
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Same request layout, with the CCW over-angle and under-angle commands.
    ''' </summary>
    Public Function GetStrRequestInitCCWErrorAngle() As String
        ' The over-angle command goes first and the under-angle second, matching the strData1 and
        ' strData2 order in SetInitCCWErrorAngle.
        Return GetStrRequestUserModeRead(COMMAND_INIT_CCW_ERROR_OVER_ANGLE_STRING, COMMAND_INIT_CCW_ERROR_UNDER_ANGLE_STRING)
    End Function

    ''' <summary>
    ''' CCW twin of SetInitCWErrorAngle.
    ''' </summary>
    Public Function SetInitCCWErrorAngle(ByVal MF As RalsanexForm, ByVal strData1 As String, ByVal strData2 As String) As Integer
        ' Holds each raw angle so the same value feeds both the Base structure and GetAngleValue.
        Dim uiData As UInt32 = 0
        Dim CL As CommonLib = New CommonLib

        Try
            ' Fourteen 4-character angle fields, seven per string at offsets 0 to 24.
            uiData = GetUInteger(strData1.Substring(0, 4))
            ' The Base structure receives the unscaled angle before conversion, so it can be
            ' updated even if GetAngleValue fails.
            G_InitErrorConditionOverAngleValueCCWBase.ui1stAngle = uiData
            ' Angles scale through GetAngleValue against G_AngleMax, just as currents use
            ' G_CurrentMax and times use G_TimeMax.
            G_InitErrorConditionOverAngleValueCCW.ui1stAngle = GetAngleValue(uiData, G_AngleMax.ui1stAngle)

            uiData = GetUInteger(strData1.Substring(4, 4))
            G_InitErrorConditionOverAngleValueCCWBase.ui2ndAngle = uiData
            G_InitErrorConditionOverAngleValueCCW.ui2ndAngle = GetAngleValue(uiData, G_AngleMax.ui2ndAngle)

            uiData = GetUInteger(strData1.Substring(8, 4))
            G_InitErrorConditionOverAngleValueCCWBase.ui3rdAngle = uiData
            G_InitErrorConditionOverAngleValueCCW.ui3rdAngle = GetAngleValue(uiData, G_AngleMax.ui3rdAngle)

            uiData = GetUInteger(strData1.Substring(12, 4))
            G_InitErrorConditionOverAngleValueCCWBase.ui4thAngle = uiData
            G_InitErrorConditionOverAngleValueCCW.ui4thAngle = GetAngleValue(uiData, G_AngleMax.ui4thAngle)

            uiData = GetUInteger(strData1.Substring(16, 4))
            G_InitErrorConditionOverAngleValueCCWBase.ui5thAngle = uiData
            G_InitErrorConditionOverAngleValueCCW.ui5thAngle = GetAngleValue(uiData, G_AngleMax.ui5thAngle)

            uiData = GetUInteger(strData1.Substring(20, 4))
            G_InitErrorConditionOverAngleValueCCWBase.ui6thAngle = uiData
            G_InitErrorConditionOverAngleValueCCW.ui6thAngle = GetAngleValue(uiData, G_AngleMax.ui6thAngle)

            uiData = GetUInteger(strData1.Substring(24, 4))
            G_InitErrorConditionOverAngleValueCCWBase.ui7thAngle = uiData
            G_InitErrorConditionOverAngleValueCCW.ui7thAngle = GetAngleValue(uiData, G_AngleMax.ui7thAngle)

            ' Under angles use the same G_AngleMax entries as the over angles, so one phase's over
            ' and under limits share a scale.
            uiData = GetUInteger(strData2.Substring(0, 4))
            G_InitErrorConditionUnderAngleValueCCWBase.ui1stAngle = uiData
            G_InitErrorConditionUnderAngleValueCCW.ui1stAngle = GetAngleValue(uiData, G_AngleMax.ui1stAngle)

            uiData = GetUInteger(strData2.Substring(4, 4))
            G_InitErrorConditionUnderAngleValueCCWBase.ui2ndAngle = uiData
            G_InitErrorConditionUnderAngleValueCCW.ui2ndAngle = GetAngleValue(uiData, G_AngleMax.ui2ndAngle)

            uiData = GetUInteger(strData2.Substring(8, 4))
            G_InitErrorConditionUnderAngleValueCCWBase.ui3rdAngle = uiData
            G_InitErrorConditionUnderAngleValueCCW.ui3rdAngle = GetAngleValue(uiData, G_AngleMax.ui3rdAngle)

            uiData = GetUInteger(strData2.Substring(12, 4))
            G_InitErrorConditionUnderAngleValueCCWBase.ui4thAngle = uiData
            G_InitErrorConditionUnderAngleValueCCW.ui4thAngle = GetAngleValue(uiData, G_AngleMax.ui4thAngle)

            uiData = GetUInteger(strData2.Substring(16, 4))
            G_InitErrorConditionUnderAngleValueCCWBase.ui5thAngle = uiData
            G_InitErrorConditionUnderAngleValueCCW.ui5thAngle = GetAngleValue(uiData, G_AngleMax.ui5thAngle)

            uiData = GetUInteger(strData2.Substring(20, 4))
            G_InitErrorConditionUnderAngleValueCCWBase.ui6thAngle = uiData
            G_InitErrorConditionUnderAngleValueCCW.ui6thAngle = GetAngleValue(uiData, G_AngleMax.ui6thAngle)

            uiData = GetUInteger(strData2.Substring(24, 4))
            G_InitErrorConditionUnderAngleValueCCWBase.ui7thAngle = uiData
            ' The last under-angle field. Past this point all fourteen Base and converted pairs
            ' are written.
            G_InitErrorConditionUnderAngleValueCCW.ui7thAngle = GetAngleValue(uiData, G_AngleMax.ui7thAngle)
        Catch ex As System.Exception
            ' Over-angle values already stored remain when an under-angle field fails.
            CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            Return -1
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Same request layout, with the CCW over-time and under-time commands.
    ''' </summary>
    Public Function GetStrRequestInitCCWErrorTime() As String
        ' The over-time command goes first and the under-time second, matching the strData1 and
        ' strData2 order in SetInitCCWErrorTime.
        Return GetStrRequestUserModeRead(COMMAND_INIT_CCW_ERROR_OVER_TIME_STRING, COMMAND_INIT_CCW_ERROR_UNDER_TIME_STRING)
    End Function

    ''' <summary>
    ''' CCW twin of SetInitCWErrorTime.
    ''' </summary>
    Public Function SetInitCCWErrorTime(ByVal MF As RalsanexForm, ByVal strData1 As String, ByVal strData2 As String) As Integer
        ' Holds each raw time so the same number goes to Base and to GetTimeValue.
        Dim uiData As UInt32 = 0
        Dim CL As CommonLib = New CommonLib

        Try
            ' Fourteen 4-character fields: the over times in strData1 and the under times in
            ' strData2, each at offsets 0 to 24.
            uiData = GetUInteger(strData1.Substring(0, 4))
            G_InitErrorConditionOverTimeValueCCWBase.d1stTime = uiData
            ' Scaled with GetTimeValue against the per-phase G_TimeMax entry.
            G_InitErrorConditionOverTimeValueCCW.d1stTime = GetTimeValue(uiData, G_TimeMax.d1stTime)

            uiData = GetUInteger(strData1.Substring(4, 4))
            G_InitErrorConditionOverTimeValueCCWBase.d2ndTime = uiData
            G_InitErrorConditionOverTimeValueCCW.d2ndTime = GetTimeValue(uiData, G_TimeMax.d2ndTime)

            uiData = GetUInteger(strData1.Substring(8, 4))
            G_InitErrorConditionOverTimeValueCCWBase.d3rdTime = uiData
            G_InitErrorConditionOverTimeValueCCW.d3rdTime = GetTimeValue(uiData, G_TimeMax.d3rdTime)

            uiData = GetUInteger(strData1.Substring(12, 4))
            G_InitErrorConditionOverTimeValueCCWBase.d4thTime = uiData
            G_InitErrorConditionOverTimeValueCCW.d4thTime = GetTimeValue(uiData, G_TimeMax.d4thTime)

            uiData = GetUInteger(strData1.Substring(16, 4))
            G_InitErrorConditionOverTimeValueCCWBase.d5thTime = uiData
            G_InitErrorConditionOverTimeValueCCW.d5thTime = GetTimeValue(uiData, G_TimeMax.d5thTime)

            uiData = GetUInteger(strData1.Substring(20, 4))
            G_InitErrorConditionOverTimeValueCCWBase.d6thTime = uiData
            G_InitErrorConditionOverTimeValueCCW.d6thTime = GetTimeValue(uiData, G_TimeMax.d6thTime)

            uiData = GetUInteger(strData1.Substring(24, 4))
            G_InitErrorConditionOverTimeValueCCWBase.d7thTime = uiData
            G_InitErrorConditionOverTimeValueCCW.d7thTime = GetTimeValue(uiData, G_TimeMax.d7thTime)

            ' The under block restarts at offset 0 of strData2 and reuses the same per-phase time
            ' maxima as the over block.
            uiData = GetUInteger(strData2.Substring(0, 4))
            G_InitErrorConditionUnderTimeValueCCWBase.d1stTime = uiData
            G_InitErrorConditionUnderTimeValueCCW.d1stTime = GetTimeValue(uiData, G_TimeMax.d1stTime)

            uiData = GetUInteger(strData2.Substring(4, 4))
            G_InitErrorConditionUnderTimeValueCCWBase.d2ndTime = uiData
            G_InitErrorConditionUnderTimeValueCCW.d2ndTime = GetTimeValue(uiData, G_TimeMax.d2ndTime)

            uiData = GetUInteger(strData2.Substring(8, 4))
            G_InitErrorConditionUnderTimeValueCCWBase.d3rdTime = uiData
            G_InitErrorConditionUnderTimeValueCCW.d3rdTime = GetTimeValue(uiData, G_TimeMax.d3rdTime)

            uiData = GetUInteger(strData2.Substring(12, 4))
            G_InitErrorConditionUnderTimeValueCCWBase.d4thTime = uiData
            G_InitErrorConditionUnderTimeValueCCW.d4thTime = GetTimeValue(uiData, G_TimeMax.d4thTime)

            uiData = GetUInteger(strData2.Substring(16, 4))
            G_InitErrorConditionUnderTimeValueCCWBase.d5thTime = uiData
            G_InitErrorConditionUnderTimeValueCCW.d5thTime = GetTimeValue(uiData, G_TimeMax.d5thTime)

            uiData = GetUInteger(strData2.Substring(20, 4))
            G_InitErrorConditionUnderTimeValueCCWBase.d6thTime = uiData
            G_InitErrorConditionUnderTimeValueCCW.d6thTime = GetTimeValue(uiData, G_TimeMax.d6thTime)

            uiData = GetUInteger(strData2.Substring(24, 4))
            G_InitErrorConditionUnderTimeValueCCWBase.d7thTime = uiData
            G_InitErrorConditionUnderTimeValueCCW.d7thTime = GetTimeValue(uiData, G_TimeMax.d7thTime)
        Catch ex As System.Exception
            ' A failure in the under block leaves all over times already replaced.
            CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            Return -1
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Same request layout, with the CCW over-current and under-current commands.
    ''' </summary>
    Public Function GetStrRequestInitCCWErrorCurrent() As String
        ' The over-current command goes first and the under-current second, matching
        ' SetInitCCWErrorCurrent.
        Return GetStrRequestUserModeRead(COMMAND_INIT_CCW_ERROR_OVER_CURRENT_STRING, COMMAND_INIT_CCW_ERROR_UNDER_CURRENT_STRING)
    End Function

    ''' <summary>
    ''' CCW twin of SetInitCWErrorCurrent.
    ''' </summary>
    Public Function SetInitCCWErrorCurrent(ByVal MF As RalsanexForm, ByVal strData1 As String, ByVal strData2 As String) As Integer
        ' Holds each raw current so one number feeds both the Base structure and GetCurrentValue.
        Dim uiData As UInt32 = 0
        Dim CL As CommonLib = New CommonLib

        Try
            ' Both strings need at least 28 characters, one 4-character field per phase at offsets
            ' 0 to 24.
            uiData = GetUInteger(strData1.Substring(0, 4))
            G_InitErrorConditionOverCurrentValueCCWBase.d1stCurrent = uiData
            ' Scaled against the per-phase G_CurrentMax entry, the same table the CW error
            ' currents use.
            G_InitErrorConditionOverCurrentValueCCW.d1stCurrent = GetCurrentValue(uiData, G_CurrentMax.d1stCurrent)

            uiData = GetUInteger(strData1.Substring(4, 4))
            G_InitErrorConditionOverCurrentValueCCWBase.d2ndCurrent = uiData
            G_InitErrorConditionOverCurrentValueCCW.d2ndCurrent = GetCurrentValue(uiData, G_CurrentMax.d2ndCurrent)

            uiData = GetUInteger(strData1.Substring(8, 4))
            G_InitErrorConditionOverCurrentValueCCWBase.d3rdCurrent = uiData
            G_InitErrorConditionOverCurrentValueCCW.d3rdCurrent = GetCurrentValue(uiData, G_CurrentMax.d3rdCurrent)

            uiData = GetUInteger(strData1.Substring(12, 4))
            G_InitErrorConditionOverCurrentValueCCWBase.d4thCurrent = uiData
            G_InitErrorConditionOverCurrentValueCCW.d4thCurrent = GetCurrentValue(uiData, G_CurrentMax.d4thCurrent)

            uiData = GetUInteger(strData1.Substring(16, 4))
            G_InitErrorConditionOverCurrentValueCCWBase.d5thCurrent = uiData
            G_InitErrorConditionOverCurrentValueCCW.d5thCurrent = GetCurrentValue(uiData, G_CurrentMax.d5thCurrent)

            uiData = GetUInteger(strData1.Substring(20, 4))
            G_InitErrorConditionOverCurrentValueCCWBase.d6thCurrent = uiData
            G_InitErrorConditionOverCurrentValueCCW.d6thCurrent = GetCurrentValue(uiData, G_CurrentMax.d6thCurrent)

            uiData = GetUInteger(strData1.Substring(24, 4))
            G_InitErrorConditionOverCurrentValueCCWBase.d7thCurrent = uiData
            G_InitErrorConditionOverCurrentValueCCW.d7thCurrent = GetCurrentValue(uiData, G_CurrentMax.d7thCurrent)

            ' The under-current block reuses the same per-phase maxima as the over block.
            uiData = GetUInteger(strData2.Substring(0, 4))
            G_InitErrorConditionUnderCurrentValueCCWBase.d1stCurrent = uiData
            G_InitErrorConditionUnderCurrentValueCCW.d1stCurrent = GetCurrentValue(uiData, G_CurrentMax.d1stCurrent)

            uiData = GetUInteger(strData2.Substring(4, 4))
            G_InitErrorConditionUnderCurrentValueCCWBase.d2ndCurrent = uiData
            G_InitErrorConditionUnderCurrentValueCCW.d2ndCurrent = GetCurrentValue(uiData, G_CurrentMax.d2ndCurrent)

            uiData = GetUInteger(strData2.Substring(8, 4))
            G_InitErrorConditionUnderCurrentValueCCWBase.d3rdCurrent = uiData
            G_InitErrorConditionUnderCurrentValueCCW.d3rdCurrent = GetCurrentValue(uiData, G_CurrentMax.d3rdCurrent)

            uiData = GetUInteger(strData2.Substring(12, 4))
            G_InitErrorConditionUnderCurrentValueCCWBase.d4thCurrent = uiData
            G_InitErrorConditionUnderCurrentValueCCW.d4thCurrent = GetCurrentValue(uiData, G_CurrentMax.d4thCurrent)

            uiData = GetUInteger(strData2.Substring(16, 4))
            G_InitErrorConditionUnderCurrentValueCCWBase.d5thCurrent = uiData
            G_InitErrorConditionUnderCurrentValueCCW.d5thCurrent = GetCurrentValue(uiData, G_CurrentMax.d5thCurrent)

            uiData = GetUInteger(strData2.Substring(20, 4))
            G_InitErrorConditionUnderCurrentValueCCWBase.d6thCurrent = uiData
            G_InitErrorConditionUnderCurrentValueCCW.d6thCurrent = GetCurrentValue(uiData, G_CurrentMax.d6thCurrent)

            uiData = GetUInteger(strData2.Substring(24, 4))
            G_InitErrorConditionUnderCurrentValueCCWBase.d7thCurrent = uiData
            G_InitErrorConditionUnderCurrentValueCCW.d7thCurrent = GetCurrentValue(uiData, G_CurrentMax.d7thCurrent)
        Catch ex As System.Exception
            ' Over currents already written stay in place when an under-current field fails.
            CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            Return -1
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Same request layout, with the CCW slow start time and current mask time commands.
    ''' </summary>
    Public Function GetStrRequestInitCCWSlowStartTime() As String
        ' The slow start command goes first and the mask time second, the order
        ' SetInitCCWSlowStartTime reads them.
        Return GetStrRequestUserModeRead(COMMAND_INIT_CCW_SLOW_START_TIME_STRING, COMMAND_INIT_CCW_CURRENT_MASK_TIME_STRING)
    End Function

    ''' <summary>
    ''' CCW twin of SetInitCWSlowStartTime.
    ''' </summary>
    Public Function SetInitCCWSlowStartTime(ByVal MF As RalsanexForm, ByVal strData1 As String, ByVal strData2 As String) As Integer
        ' Holds each raw time for both the Base store and the conversion call.
        Dim uiData As UInt32 = 0
        Dim CL As CommonLib = New CommonLib

        Try
            ' Each string needs at least 28 characters, one 4-character field per phase.
            uiData = GetUInteger(strData1.Substring(0, 4))
            G_InitSlowStartCCWBase.d1stTime = uiData
            ' GetSlowStartValue applies to the slow start block only. The mask block below
            ' switches to GetTimeValue against the same G_TimeMax entries.
            G_InitSlowStartCCW.d1stTime = GetSlowStartValue(uiData, G_TimeMax.d1stTime)

            uiData = GetUInteger(strData1.Substring(4, 4))
            G_InitSlowStartCCWBase.d2ndTime = uiData
            G_InitSlowStartCCW.d2ndTime = GetSlowStartValue(uiData, G_TimeMax.d2ndTime)

            uiData = GetUInteger(strData1.Substring(8, 4))
            G_InitSlowStartCCWBase.d3rdTime = uiData
            G_InitSlowStartCCW.d3rdTime = GetSlowStartValue(uiData, G_TimeMax.d3rdTime)

            uiData = GetUInteger(strData1.Substring(12, 4))
            G_InitSlowStartCCWBase.d4thTime = uiData
            G_InitSlowStartCCW.d4thTime = GetSlowStartValue(uiData, G_TimeMax.d4thTime)

            uiData = GetUInteger(strData1.Substring(16, 4))
            G_InitSlowStartCCWBase.d5thTime = uiData
            G_InitSlowStartCCW.d5thTime = GetSlowStartValue(uiData, G_TimeMax.d5thTime)

            uiData = GetUInteger(strData1.Substring(20, 4))
            G_InitSlowStartCCWBase.d6thTime = uiData
            G_InitSlowStartCCW.d6thTime = GetSlowStartValue(uiData, G_TimeMax.d6thTime)

            uiData = GetUInteger(strData1.Substring(24, 4))
            G_InitSlowStartCCWBase.d7thTime = uiData
            G_InitSlowStartCCW.d7thTime = GetSlowStartValue(uiData, G_TimeMax.d7thTime)

            ' Mask times restart at offset 0 of strData2.
            uiData = GetUInteger(strData2.Substring(0, 4))
            G_InitMaskTimeCCWBase.d1stTime = uiData
            ' Converted with GetTimeValue, the same conversion used for wait and error times.
            G_InitMaskTimeCCW.d1stTime = GetTimeValue(uiData, G_TimeMax.d1stTime)

            uiData = GetUInteger(strData2.Substring(4, 4))
            G_InitMaskTimeCCWBase.d2ndTime = uiData
            G_InitMaskTimeCCW.d2ndTime = GetTimeValue(uiData, G_TimeMax.d2ndTime)

            uiData = GetUInteger(strData2.Substring(8, 4))
            G_InitMaskTimeCCWBase.d3rdTime = uiData
            G_InitMaskTimeCCW.d3rdTime = GetTimeValue(uiData, G_TimeMax.d3rdTime)

            uiData = GetUInteger(strData2.Substring(12, 4))
            G_InitMaskTimeCCWBase.d4thTime = uiData
            G_InitMaskTimeCCW.d4thTime = GetTimeValue(uiData, G_TimeMax.d4thTime)

            uiData = GetUInteger(strData2.Substring(16, 4))
            G_InitMaskTimeCCWBase.d5thTime = uiData
            G_InitMaskTimeCCW.d5thTime = GetTimeValue(uiData, G_TimeMax.d5thTime)

            uiData = GetUInteger(strData2.Substring(20, 4))
            G_InitMaskTimeCCWBase.d6thTime = uiData
            G_InitMaskTimeCCW.d6thTime = GetTimeValue(uiData, G_TimeMax.d6thTime)

            uiData = GetUInteger(strData2.Substring(24, 4))
            G_InitMaskTimeCCWBase.d7thTime = uiData
            G_InitMaskTimeCCW.d7thTime = GetTimeValue(uiData, G_TimeMax.d7thTime)
        Catch ex As System.Exception
            ' The slow start structures may already be fully updated when a mask field fails.
            CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            Return -1
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' CCW phase wait time only, with FFFF in the second command slot.
    ''' </summary>
    Public Function GetStrRequestInitCCWPhaseWaitTime() As String
        ' COMMAND_INVALID_STRING fills the unused second slot, since the request builder always
        ' emits two command entries. The single reply block goes to SetInitCCWPhaseWaitTime as
        ' strData1.
        Return GetStrRequestUserModeRead(COMMAND_INIT_CCW_PHASE_WAIT_TIME_STRING, COMMAND_INVALID_STRING)
    End Function

    ''' <summary>
    ''' CCW twin of SetInitCWPhaseWaitTime.
    ''' </summary>
    Public Function SetInitCCWPhaseWaitTime(ByVal MF As RalsanexForm, ByVal strData1 As String) As Integer
        ' Holds each raw wait time for both the Base store and GetTimeValue.
        Dim uiData As UInt32 = 0
        Dim CL As CommonLib = New CommonLib

        Try
            ' Only strData1 is read, and it must hold at least 28 characters.
            uiData = GetUInteger(strData1.Substring(0, 4))
            G_InitWaitConditionCCWBase.d1stTime = uiData
            ' Scaled with GetTimeValue against the per-phase G_TimeMax entry.
            G_InitWaitConditionCCW.d1stTime = GetTimeValue(uiData, G_TimeMax.d1stTime)

            uiData = GetUInteger(strData1.Substring(4, 4))
            G_InitWaitConditionCCWBase.d2ndTime = uiData
            G_InitWaitConditionCCW.d2ndTime = GetTimeValue(uiData, G_TimeMax.d2ndTime)

            uiData = GetUInteger(strData1.Substring(8, 4))
            G_InitWaitConditionCCWBase.d3rdTime = uiData
            G_InitWaitConditionCCW.d3rdTime = GetTimeValue(uiData, G_TimeMax.d3rdTime)

            uiData = GetUInteger(strData1.Substring(12, 4))
            G_InitWaitConditionCCWBase.d4thTime = uiData
            G_InitWaitConditionCCW.d4thTime = GetTimeValue(uiData, G_TimeMax.d4thTime)

            uiData = GetUInteger(strData1.Substring(16, 4))
            G_InitWaitConditionCCWBase.d5thTime = uiData
            G_InitWaitConditionCCW.d5thTime = GetTimeValue(uiData, G_TimeMax.d5thTime)

            uiData = GetUInteger(strData1.Substring(20, 4))
            G_InitWaitConditionCCWBase.d6thTime = uiData
            G_InitWaitConditionCCW.d6thTime = GetTimeValue(uiData, G_TimeMax.d6thTime)

            uiData = GetUInteger(strData1.Substring(24, 4))
            G_InitWaitConditionCCWBase.d7thTime = uiData
            G_InitWaitConditionCCW.d7thTime = GetTimeValue(uiData, G_TimeMax.d7thTime)
        Catch ex As System.Exception
            ' Wait times for phases before the failing field remain stored.
            CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            Return -1
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Current common (0300) and unique (0301) settings, the blocks GetStrRequestCommonSettingsWrite sends.
    ''' </summary>
    Public Function GetStrRequestCommonSettings() As String
        ' The common settings command goes first and the unique settings command second.
        ' SetCommonSettingsSelect reads 2-character option codes from strData1 and 4-character
        ' numeric fields from strData2.
        Return GetStrRequestUserModeRead(COMMAND_COMMON_SETTING_STRING, COMMAND_UNIQUE_SETTING_STRING)
    End Function

    ''' <summary>
    ''' Shows the current common settings: the five option codes of strData1 as CommonIniatialize
    ''' maps them, and the gear ratios (hundredths) and retrigger delays (thousandths) of strData2 in
    ''' the order GetStrRequestCommonSettingsWrite sends them. The user gear ratio goes in after the
    ''' total, so its ValueChanged handler works out the total shown.
    ''' </summary>
    Public Function SetCommonSettingsSelect(ByVal MF As RalsanexForm, ByVal strData1 As String, ByVal strData2 As String) As Integer
        ' Holds a 2-character option code when it is tested against two values, so each three-way
        ' choice takes its Substring only once.
        Dim strData As String = String.Empty
        ' Used only in the Catch block for logging.
        Dim CL As CommonLib = New CommonLib

        ' strData1 holds five 2-character codes at offsets 0, 2, 4, 6 and 8, so it needs at least
        ' 10 characters. strData2 holds seven 4-character fields at offsets 0 to 24 and needs 28.
        Try
            ' 照明
            strData = strData1.Substring(0, 2)
            ' String.Equals compares ordinally and case-sensitively, because Option Compare Text
            ' governs only the = and relational operators. A code such as "aa" therefore does not
            ' match and falls through to the last branch.
            If "AA".Equals(strData) Then
                MF.ComboBoxLighting.Text = RalsanexForm.LIST_ITEM_LIGHT_OFF
            ElseIf "55".Equals(strData) Then
                MF.ComboBoxLighting.Text = RalsanexForm.LIST_ITEM_DIM
            Else
                ' Any code that is neither AA nor 55, including unexpected ones, selects the
                ' bright item instead of failing.
                MF.ComboBoxLighting.Text = RalsanexForm.LIST_ITEM_BRIGHT
            End If

            ' ブザー
            If "AA".Equals(strData1.Substring(2, 2)) Then
                ' The buzzer has two outcomes: AA selects off, and every other code selects on.
                MF.ComboBoxBuzzer.Text = RalsanexForm.LIST_ITEM_OFF
            Else
                MF.ComboBoxBuzzer.Text = RalsanexForm.LIST_ITEM_ON
            End If

            ' ブレーキ
            If "AA".Equals(strData1.Substring(4, 2)) Then
                ' Same two-way rule as the buzzer, applied to the third code at offset 4.
                MF.ComboBoxBrake.Text = RalsanexForm.LIST_ITEM_OFF
            Else
                MF.ComboBoxBrake.Text = RalsanexForm.LIST_ITEM_ON
            End If

            ' 回転禁止スイッチ
            strData = strData1.Substring(6, 2)
            If "AA".Equals(strData) Then
                ' AA and 55 each select a single direction. Any other code selects the combined
                ' forward and reverse item.
                MF.ComboBoxEnableRotation.Text = RalsanexForm.LIST_ITEM_FWD
            ElseIf "55".Equals(strData) Then
                MF.ComboBoxEnableRotation.Text = RalsanexForm.LIST_ITEM_REV
            Else
                MF.ComboBoxEnableRotation.Text = RalsanexForm.LIST_ITEM_FWDREV
            End If

            ' ネジ残
            strData = strData1.Substring(8, 2)
            If "AA".Equals(strData) Then
                ' Same three-way mapping as the rotation switch, applied to the fifth code at
                ' offset 8.
                MF.ComboBoxIndication.Text = RalsanexForm.LIST_ITEM_FWD
            ElseIf "55".Equals(strData) Then
                MF.ComboBoxIndication.Text = RalsanexForm.LIST_ITEM_REV
            Else
                MF.ComboBoxIndication.Text = RalsanexForm.LIST_ITEM_FWDREV
            End If

            ' 変速比
            G_dGearRationPlanetaryOld = GetUInteger(strData2.Substring(0, 4)) / 100
            ' VB's / operator divides in floating point, so a raw 1250 becomes 12.5, not 12. The
            ' offsets used here skip 12, which holds the user ratio set further down, while the
            ' total comes from offset 16.
            G_dGearRationPlanetary2Old = GetUInteger(strData2.Substring(4, 4)) / 100
            G_dGearRationHeadOld = GetUInteger(strData2.Substring(8, 4)) / 100
            ' All four ratio globals are written before any text box or control is touched, so any
            ' handler triggered by the control updates below sees this reply's values.
            G_dTotalGearRation = GetUInteger(strData2.Substring(16, 4)) / 100

            ' A raw zero displays as a dash instead of 0.00. The exact Double comparison works
            ' here because 0 / 100 is exactly 0.
            If G_dGearRationPlanetaryOld = 0 Then
                MF.TextBoxPlanetary.Text = "-"
            Else
                ' F2 gives two decimals, so a stored 12.5 displays as 12.50 and 3 displays as
                ' 3.00.
                MF.TextBoxPlanetary.Text = G_dGearRationPlanetaryOld.ToString("F2")
            End If

            ' Same dash-for-zero rule for the second planetary ratio.
            If G_dGearRationPlanetary2Old = 0 Then
                MF.TextBoxPlanetary2.Text = "-"
            Else
                MF.TextBoxPlanetary2.Text = G_dGearRationPlanetary2Old.ToString("F2")
            End If

            ' Same dash-for-zero rule for the head ratio.
            If G_dGearRationHeadOld = 0 Then
                MF.TextBoxGearRationHead.Text = "-"
            Else
                MF.TextBoxGearRationHead.Text = G_dGearRationHeadOld.ToString("F2")
            End If

            ' Same dash-for-zero rule for the total. A zero total therefore shows a dash even when
            ' the other ratios are nonzero.
            If G_dTotalGearRation = 0 Then
                MF.TextBoxGearRation.Text = "-"
            Else
                MF.TextBoxGearRation.Text = G_dTotalGearRation.ToString("F2")
            End If

            ' Raw 250 becomes 2.5. NumericUpDown raises ValueChanged only when the new value
            ' differs from the current one, and throws ArgumentOutOfRangeException outside its
            ' Minimum and Maximum. That exception is caught below, and the retrigger delays then
            ' stay unchanged.
            MF.NumericUpDownGearRationUser.Value = Convert.ToDecimal(GetUInteger(strData2.Substring(12, 4)) / 100)

            ' 再起動遅延時間
            MF.NumericUpDownRetriggerDelay.Value = Convert.ToDecimal(GetUInteger(strData2.Substring(20, 4)) / 1000)
            ' Retrigger delays are in thousandths: raw 1500 becomes 1.5. The first delay comes
            ' from offset 20 and the NOK delay from offset 24. Each is range-checked by its
            ' control in the same way as the user ratio.
            MF.NumericUpDownRetriggerDelayNOK.Value = Convert.ToDecimal(GetUInteger(strData2.Substring(24, 4)) / 1000)

        Catch ex As System.Exception
            ' Controls and globals set before the failure keep their new values, since nothing is
            ' reverted.
            CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            Return -1
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Current CW function (0310) and CW speed status (0311), the CW twin of GetStrRequestCCWFunction.
    ''' </summary>
    Public Function GetStrRequestCWFunction() As String
        ' The CW function command goes first and the speed status second, the same pairing used
        ' for the CCW function read.
        Return GetStrRequestUserModeRead(COMMAND_CW_FUNCTION_STRING, COMMAND_CW_SPEED_STATUS_STRING)
    End Function

    ''' <summary>
    ''' The read request all of the above share: two command entries, each after all-zero SC and CS,
    ''' the user-mode address, then the checksum over those and the minute, second and G_strAuth
    ''' that follow it.
    ''' </summary>
    Private Function GetStrRequestUserModeRead(ByVal strCommand1 As String, ByVal strCommand2 As String) As String
        Dim strDataCay As String = String.Empty
        Dim strCRC As String = String.Empty
        ' Collects everything covered by the checksum that precedes it in the output: the two
        ' command entries and the address.
        Dim strBufferData As New StringBuilder
        ' Collects the minute, second and G_strAuth, which appear after the checksum in the output
        ' but are still included in its input.
        Dim strCRCData As New StringBuilder
        Dim CL As New CommonLib
        Dim CommLib As New CommunicationLib

        ' Each command entry is prefixed by an SC and a CS, both built from zero arguments, so the
        ' two entries share an identical prefix whichever commands they carry.
        strBufferData.Append(CommLib.GetStrSCHex(0, 0, 0, 0, 0, 0))
        strBufferData.Append(CommLib.GetStrCSHex(0))
        ' Commands and the address pass through ConvertLsbFirst before appending, so callers
        ' supply the constants in their natural order. A caller passing an already reordered
        ' string would have it reordered again.
        strBufferData.Append(CL.ConvertLsbFirst(strCommand1))
        strBufferData.Append(CommLib.GetStrSCHex(0, 0, 0, 0, 0, 0))
        strBufferData.Append(CommLib.GetStrCSHex(0))
        ' The second slot is always filled, even when a read needs only one block, which is why
        ' single-block reads pass COMMAND_INVALID_STRING.
        strBufferData.Append(CL.ConvertLsbFirst(strCommand2))
        ' The user-mode address closes the checksummed buffer and is the same for every request
        ' built here.
        strBufferData.Append(CL.ConvertLsbFirst(USER_MODE_ADDRESS))
        ' Minute and second come from the clock at call time, so building the same request in a
        ' different second yields a different trailer and can yield a different checksum.
        strCRCData.Append(CL.GetStrNowMinute())
        strCRCData.Append(CL.GetStrNowSecond())
        strCRCData.Append(CommunicationLib.G_strAuth)
        ' The checksum input is the buffer followed by the trailer, in that order. Reordering any
        ' of the appends above changes the checksum for the same commands.
        strCRC = CommLib.GetStrCheckSum(strBufferData.ToString & strCRCData.ToString)

        ' Final layout: SC, CS, command 1, SC, CS, command 2, address, checksum, minute, second,
        ' G_strAuth. The checksum sits between the buffer and the trailer it also covers.
        strDataCay = strBufferData.ToString & strCRC & strCRCData.ToString
        Return strDataCay
    End Function

End Class
