' Reads valid ranges, limits, initial values, current CW and CCW settings and maintenance records
' from the MCU, and hands each reply's payload to a Set routine that fills the form. Every
' exchange builds the request, clears the reply, calls CommunicateData, stops on a nonzero code,
' refreshes CommunicationLib.G_strAuth from four two-character fields at offsets 24 to 31, and
' passes the 32-character slices at offsets 32 and 64 on. UserModeRestrieveMain reads limits
' first, then initial values, then current settings, and finishes with UserModeMaintenanceRead. A
' failed exchange ends the read. A failed Set routine only raises iErrFlg in the main routine but
' ends the maintenance read.
Option Compare Text
Imports System
Imports System.Windows.Forms

Partial Public Class UserMode

    ''' <summary>
    ''' Returns the nonzero code of the first exchange that fails, -1 when anything inside the Try
    ''' throws, or otherwise whatever UserModeMaintenanceRead returns. A clean chain of exchanges
    ''' therefore returns 0 even if some Set routines failed. Those failures show only through
    ''' iErrFlg, which this routine sets to 1 and never clears, so a caller that wants to tell a
    ''' full read from a partial one must zero it before the call. Steps already applied stay on MF
    ''' whichever way the routine exits.
    ''' </summary>
    Public Function UserModeRestrieveMain(ByVal MF As RalsanexForm, ByRef iErrFlg As Integer) As Integer

        '<SUMMARY>User Mode Main</SUMMARY>

        'Local
        Dim CL As CommonLib
        ' A single CommunicationLib instance carries every exchange of this read, and MF is passed
        ' to each CommunicateData call alongside the request string.
        Dim CMLib As CommunicationLib
        ' Holds only the current step's request; every block below overwrites it from its own
        ' GetStrRequest builder before sending, so no request text carries over between steps.
        Dim strCommand As String = String.Empty
        Dim iRC As Integer = 0
        ' Starts empty, which is why the first exchange below sends without clearing it first;
        ' every later block clears it explicitly before reuse.
        Dim strResponse As String = String.Empty
        Dim strStatus As String = String.Empty
        ' strData1 and strData2 are shared by all blocks. The phase wait time blocks fill only
        ' strData1, so strData2 then still holds the previous reply's second slice, which those
        ' blocks do not pass on.
        Dim strData1 As String = String.Empty
        Dim strData2 As String = String.Empty
        Dim strData3 As String = String.Empty
        Dim strData4 As String = String.Empty
        Dim strData5 As String = String.Empty
        Dim strErrCode As String = String.Empty
        Dim dResult As Double = Nothing
        Dim dResult2 As Double = Nothing
        Dim dResult3 As Double = Nothing
        Dim strJYRP As String = String.Empty
        Dim strCompanyCodeAndYear As String = String.Empty
        Dim strMachineNumber As String = String.Empty


        ' Both helpers are created before the Try, so the Catch always has a CommonLib to log
        ' through, even when the very first exchange throws.
        CL = New CommonLib
        CMLib = New CommunicationLib

        ' Everything that can throw, including a Substring on a reply shorter than its offsets
        ' need, sits inside this Try, and the Catch turns it into a return of -1.
        Try

            '----------------------------------------------------------
            ' 2-2.U2.Discharge Prohibition
            '----------------------------------------------------------
            'Send Command to Get Info
            strCommand = GetStrRequestDischargeProhibition()

            'Get DisCharge Prohibition from MCU
            iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
            ' A nonzero code means the exchange gave no usable reply, so the read stops before any
            ' form field or G_strAuth has been touched in this call, and iErrFlg keeps the value
            ' the caller gave it.
            If 0 <> iRC Then
                ' GetCurrentMethod().Name tags every entry from this routine with the routine's
                ' own name; the message text is what identifies the step, and the return code goes
                ' in the third argument.
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "DISCHARGE_PROHIBITION error", iRC.ToString)
                Return iRC
            End If

            ' Characters 24 to 31 of the reply are read as four two-character fields and passed to
            ' CL.authentication, whose result replaces the shared CommunicationLib.G_strAuth;
            ' characters before 24 are not read here. This first reply is used for nothing else,
            ' so no Set routine follows it. Every later block repeats this refresh, so after the
            ' call G_strAuth is the value derived from the last reply that got this far.
            CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
                strResponse.Substring(26, 2), _
                strResponse.Substring(28, 2), _
                strResponse.Substring(30, 2))

            '----------------------------------------------------------
            ' Common/Unique Valid (setting steps)
            '----------------------------------------------------------
            'Send Command to Get Info
            strCommand = GetStrRequestCommonValid()
            ' Cleared before the exchange so that, if CommunicateData returned 0 without writing a
            ' reply, the Substring calls below throw on the empty string instead of re-reading the
            ' discharge prohibition reply's fields.
            strResponse = String.Empty

            'Get Common/Unique Valid from MCU
            iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
            ' Returning here leaves G_strAuth as derived from the discharge prohibition reply and
            ' leaves the form untouched by this call.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Common Valid error", iRC.ToString)
                Return iRC
            End If

            ' Worked offsets for a 96-character reply: the four authentication fields are indices
            ' 24-25, 26-27, 28-29 and 30-31, strData1 below is 32-63 and strData2 is 64-95, so 96
            ' characters is the shortest reply this block accepts without throwing.
            CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
                strResponse.Substring(26, 2), _
                strResponse.Substring(28, 2), _
                strResponse.Substring(30, 2))

            ' For an 80-character reply the authentication reads and this line succeed, but the
            ' next Substring(64, 32) throws because 64 + 32 = 96 is past the end; the Catch then
            ' returns -1 with G_strAuth already replaced from the short reply.
            strData1 = strResponse.Substring(32, 32)
            strData2 = strResponse.Substring(64, 32)

            ' This sets the rotation, angle, time, slow start and current steps that every display
            ' step below rounds to, so it has to come first.
            iRC = SetCommonSettingsValid(MF, strData1, strData2)
            ' A Set routine failure is recorded but not fatal: iErrFlg is raised and the read
            ' moves on to the next request, so the later screens still fill even when this one was
            ' not applied.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetCommonSettingsValid error", iRC.ToString)
                ' Every block below raises iErrFlg only to 1; nothing in this routine lowers it,
                ' so one failure anywhere stays visible to the caller after the call returns.
                iErrFlg = 1
            End If

            '----------------------------------------------------------
            ' Phase condition / error condition types (valid items)
            '----------------------------------------------------------
            strCommand = GetStrRequestPhaseConditionValid()
            ' Cleared for the same reason as before the common valid exchange: a reply the
            ' exchange leaves unwritten must not be parsed as the previous one.
            strResponse = String.Empty

            iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
            ' A failure here returns with the common valid items already applied to the form and
            ' every later item unread.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Phase Condition Valid error", iRC.ToString)
                Return iRC
            End If

            CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
                strResponse.Substring(26, 2), _
                strResponse.Substring(28, 2), _
                strResponse.Substring(30, 2))

            ' The phase condition valid reply uses the same layout, so the same two 32-character
            ' slices are cut at offsets 32 and 64.
            strData1 = strResponse.Substring(32, 32)
            strData2 = strResponse.Substring(64, 32)

            ' Runs after SetCommonSettingsValid, so the form already carries the common valid
            ' items when the phase condition valid items are applied.
            iRC = SetPhaseConditionValid(MF, strData1, strData2)
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetPhaseConditionValid error", iRC.ToString)
                iErrFlg = 1
            End If

            '----------------------------------------------------------
            ' 3-2.U146 and U147.RestartDelayMaxMin
            '----------------------------------------------------------
            'Send Command to Get Info
            strCommand = GetStrRequestRestartDelayMaxMin()
            ' Each block starts from an empty reply string; without this line an exchange that
            ' writes nothing would leave the phase condition reply in place for the cuts below.
            strResponse = String.Empty
            'Get RestartDelay from MCU
            iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
            ' Returning here also skips the maintenance read at the end of the routine, so the
            ' maintenance records are not refreshed by this call.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "RotationMaxMin error", iRC.ToString)
                Return iRC
            End If

            CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
                strResponse.Substring(26, 2), _
                strResponse.Substring(28, 2), _
                strResponse.Substring(30, 2))

            strData1 = strResponse.Substring(32, 32)
            strData2 = strResponse.Substring(64, 32)

            ' Both slices of the restart delay reply go to setStrRequestRestartDelayMaxMin; as
            ' with the other Set routines, a nonzero result only raises iErrFlg and the rotation
            ' request is still sent.
            iRC = setStrRequestRestartDelayMaxMin(MF, strData1, strData2)
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "setStrRequestRestartDelayMaxMin error", iRC.ToString)
                iErrFlg = 1
            End If


            '----------------------------------------------------------
            ' 3-2.U82 and U83.RotationMinAngle/Max
            '----------------------------------------------------------
            'Send Command to Get Info
            strCommand = GetStrRequestRotationMinAngleMax()

            ' Reset so that this block parses only the rotation reply it asks for.
            strResponse = String.Empty

            'Get RotationMinAngle/Max from MCU
            iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
            ' By this point the common valid, phase condition valid and restart delay blocks have
            ' run, and their form fields stay as set when this exchange fails.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "RotationMin AngleMax error", iRC.ToString)
                Return iRC
            End If

            CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
                strResponse.Substring(26, 2), _
                strResponse.Substring(28, 2), _
                strResponse.Substring(30, 2))

            strData1 = strResponse.Substring(32, 32)
            strData2 = strResponse.Substring(64, 32)

            ' The rotation angle limits are applied after the restart delay limits; a failure
            ' raises iErrFlg and the time limits below are still requested.
            iRC = SetRotationMinAngleMax(MF, strData1, strData2)
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetRotationMinAngleMax error", iRC.ToString)
                iErrFlg = 1
            End If

            '----------------------------------------------------------
            ' 2-2.U98 U99.TimeCurrent/MAXSetting
            '----------------------------------------------------------
            'Send Command to Get Info
            strCommand = GetStrRequestTimeMax()
            strResponse = String.Empty

            'Get Time Current/Max from MCU
            iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
            ' Stops the read with the time exchange's own code, which is the value the caller
            ' receives; nothing in this block has changed state yet.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "TimeMax error", iRC.ToString)
                Return iRC
            End If

            CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
                strResponse.Substring(26, 2), _
                strResponse.Substring(28, 2), _
                strResponse.Substring(30, 2))

            ' Same layout again, four authentication fields and then two 32-character slices; a
            ' reply of 95 characters makes the strData2 cut throw into the Catch.
            strData1 = strResponse.Substring(32, 32)
            strData2 = strResponse.Substring(64, 32)

            ' Both slices of the time reply go to SetTimeCurrentMaxSetting, and the slow start
            ' limits are requested next whatever it returns.
            iRC = SetTimeCurrentMaxSetting(MF, strData1, strData2)
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetTimeCurrentMaxSetting error", iRC.ToString)
                iErrFlg = 1
            End If

            '----------------------------------------------------------
            ' 2-2.U134 U135.SlowStartMax/Min
            '----------------------------------------------------------
            'Send Command to Get Info
            strCommand = GetStrRequestSlowStartMax()
            strResponse = String.Empty

            'Get Slow Start Max/Min from MCU
            iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
            ' A failure here leaves the rotation and time limits applied but the slow start, mask
            ' and wait limits unread.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SlowStartMax error", iRC.ToString)
                Return iRC
            End If

            CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
                strResponse.Substring(26, 2), _
                strResponse.Substring(28, 2), _
                strResponse.Substring(30, 2))

            strData1 = strResponse.Substring(32, 32)
            strData2 = strResponse.Substring(64, 32)

            ' Applies the slow start limits; a failure is logged under the Set routine's name,
            ' which differs from the exchange's log text, so the two kinds of failure for one step
            ' can be told apart in the log.
            iRC = SetSlowStartMaxMinSetting(MF, strData1, strData2)
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetSlowStartMaxMinSetting error", iRC.ToString)
                iErrFlg = 1
            End If

            '----------------------------------------------------------
            ' 2-2.U80 and U81.Mask TimeCurrent/WaitConditionTime
            '----------------------------------------------------------
            'Send Command to Get Info
            strCommand = GetStrRequestMaskCurrentTimeMaxWaitConditionTimeMax()
            strResponse = String.Empty

            'Get Mask Time/Max Wait from MCU
            iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
            ' Returning here ends the read before any initial value or current setting is
            ' requested.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Mask,Wait Time Max error", iRC.ToString)
                Return iRC
            End If

            CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
                strResponse.Substring(26, 2), _
                strResponse.Substring(28, 2), _
                strResponse.Substring(30, 2))

            strData1 = strResponse.Substring(32, 32)
            strData2 = strResponse.Substring(64, 32)

            ' Last of the limit reads; every initial-value and current-setting block below runs
            ' only after all limit Set routines have been called, whatever they returned.
            iRC = SetMaskTimeMaxWaitConditionTimeMaxSetting(MF, strData1, strData2)
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetMaskTimeMaxWaitConditionTimeMaxSetting error", iRC.ToString)
                iErrFlg = 1
            End If

            '---------------------------------------------------------------------
            '2-2.U22.Settings[CommonSettings]Initial
            '---------------------------------------------------------------------
            'Send Command to Get Info

            strCommand = GetStrRequestInitCommonSettings()
            strResponse = String.Empty

            'Get Settings[CommonSettings] from MCU
            iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
            ' The initial-value reads start here; a failure returns while all limits, but no
            ' initial values, are on the form.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Init CommonSettings error", iRC.ToString)
                Return iRC
            End If

            CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
                strResponse.Substring(26, 2), _
                strResponse.Substring(28, 2), _
                strResponse.Substring(30, 2))

            strData1 = strResponse.Substring(32, 32)
            strData2 = strResponse.Substring(64, 32)

            'Reflect common settings screen fields based on result of common settings
            iRC = SetInitCommonSettingsSelect(MF, strData1, strData2)
            ' First of the initial-value Set routines; it is separate from SetCommonSettingsSelect
            ' further down, which applies the current common settings from a different request.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetInitCommonSettingsSelect error", iRC.ToString)
                iErrFlg = 1
            End If

            '---------------------------------------------------------------------
            '2-2.U23.Settings[CWFunction]Initial
            '---------------------------------------------------------------------
            'Send Command to Get Info
            strCommand = GetStrRequestInitCWFunction()
            strResponse = String.Empty

            'Get Init Settings[CWFunction] from MCU
            iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
            ' A failure here returns after the initial common settings were applied but before any
            ' CW initial value was read.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Init CW Function error", iRC.ToString)
                Return iRC
            End If

            CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
                strResponse.Substring(26, 2), _
                strResponse.Substring(28, 2), _
                strResponse.Substring(30, 2))

            strData1 = strResponse.Substring(32, 32)
            strData2 = strResponse.Substring(64, 32)

            'Reflect CW screen fields based on result
            iRC = SetInitCWFunction(MF, strData1, strData2)
            ' The CW initial values are read in the same order as the CW current settings later:
            ' function, phase type, error type, error angle, error time, error current, slow start
            ' time and phase wait time.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetInitCWFunction error", iRC.ToString)
                iErrFlg = 1
            End If

            '---------------------------------------------------------------------
            '2-2.U24.Settings[CW PhaseType]Initial
            '---------------------------------------------------------------------
            'Send Command to Get Info
            strCommand = GetStrRequestInitCWPhaseType()
            strResponse = String.Empty

            'Get Settings[CW PhaseType] from MCU
            iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
            ' Returning here keeps the initial CW function on the form and leaves the remaining CW
            ' and all CCW initial values unread.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Init CW Phase Type error", iRC.ToString)
                Return iRC
            End If

            CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
                strResponse.Substring(26, 2), _
                strResponse.Substring(28, 2), _
                strResponse.Substring(30, 2))

            strData1 = strResponse.Substring(32, 32)
            strData2 = strResponse.Substring(64, 32)

            'Reflect screen fields based on result
            iRC = SetInitCWPhaseType(MF, strData1, strData2)
            ' A failed phase type step raises iErrFlg only; the error type request below is sent
            ' regardless.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetInitCWPhaseType error", iRC.ToString)
                iErrFlg = 1
            End If

            '---------------------------------------------------------------------
            '2-2.U25.Settings[CW ErrorType]Initial
            '---------------------------------------------------------------------
            'Send Command to Get Info
            strCommand = GetStrRequestInitCWErrorType()
            strResponse = String.Empty

            'Get Settings[CW ErrorType] from MCU
            iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
            ' Stopping here leaves the CW function and phase type initial values applied and the
            ' CW error initial values unread.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Init CW Error Type error", iRC.ToString)
                Return iRC
            End If

            CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
                strResponse.Substring(26, 2), _
                strResponse.Substring(28, 2), _
                strResponse.Substring(30, 2))

            strData1 = strResponse.Substring(32, 32)
            strData2 = strResponse.Substring(64, 32)

            'Reflect screen fields based on result
            iRC = SetInitCWErrorType(MF, strData1, strData2)
            ' Like every Set failure in this routine, this one raises iErrFlg without stopping, so
            ' the error angle request is still sent next.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetInitCWErrorType error", iRC.ToString)
                iErrFlg = 1
            End If

            '---------------------------------------------------------------------
            '2-2.U26.Settings[CW ErrorAngle]Initial
            '---------------------------------------------------------------------
            'Send Command to Get Info
            strCommand = GetStrRequestInitCWErrorAngle()
            strResponse = String.Empty

            'Get Settings[CW ErrorAngle] from MCU
            iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
            ' A failure of the error angle exchange returns its code while the CW function, phase
            ' type and error type initial values are already on the form.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Init CW Error Angle error", iRC.ToString)
                Return iRC
            End If

            CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
                strResponse.Substring(26, 2), _
                strResponse.Substring(28, 2), _
                strResponse.Substring(30, 2))

            strData1 = strResponse.Substring(32, 32)
            strData2 = strResponse.Substring(64, 32)

            'Reflect screen fields based on result
            iRC = SetInitCWErrorAngle(MF, strData1, strData2)
            ' The error time request still follows a failed error angle step; only iErrFlg records
            ' that the angle was not applied.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetInitCWErrorAngle error", iRC.ToString)
                iErrFlg = 1
            End If

            '---------------------------------------------------------------------
            '2-2.U27.Settings[CW ErrorTime]Initial
            '---------------------------------------------------------------------
            'Send Command to Get Info
            strCommand = GetStrRequestInitCWErrorTime()
            strResponse = String.Empty

            'Get Settings[CW ErrorTime] from MCU
            iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
            ' Returning here skips the remaining CW initial values as well as every CCW initial
            ' value and all current settings.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Init CW Error Time error", iRC.ToString)
                Return iRC
            End If

            CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
                strResponse.Substring(26, 2), _
                strResponse.Substring(28, 2), _
                strResponse.Substring(30, 2))

            strData1 = strResponse.Substring(32, 32)
            strData2 = strResponse.Substring(64, 32)

            'Reflect screen fields based on result
            iRC = SetInitCWErrorTime(MF, strData1, strData2)
            ' Error time initial values are applied after the error angle ones; failure only
            ' raises iErrFlg.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetInitCWErrorTime error", iRC.ToString)
                iErrFlg = 1
            End If

            '---------------------------------------------------------------------
            '2-2.U28.Settings[CW ErrorCurrent]Initial
            '---------------------------------------------------------------------
            'Send Command to Get Info
            strCommand = GetStrRequestInitCWErrorCurrent()
            strResponse = String.Empty

            'Get Settings[CW ErrorCurrent] from MCU
            iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
            ' A failed error current exchange stops the read with the CW initial values up to the
            ' error time applied.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Init CW Error Current error", iRC.ToString)
                Return iRC
            End If

            CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
                strResponse.Substring(26, 2), _
                strResponse.Substring(28, 2), _
                strResponse.Substring(30, 2))

            strData1 = strResponse.Substring(32, 32)
            strData2 = strResponse.Substring(64, 32)

            'Reflect screen fields based on result
            iRC = SetInitCWErrorCurrent(MF, strData1, strData2)
            ' The slow start time request still follows a failed error current step.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetInitCWErrorCurrent error", iRC.ToString)
                iErrFlg = 1
            End If

            '---------------------------------------------------------------------
            '2-2.U29.Settings[CW SlowStartTime]Initial
            '---------------------------------------------------------------------
            'Send Command to Get Info
            strCommand = GetStrRequestInitCWSlowStartTime()
            strResponse = String.Empty

            'Get Settings[CW SlowStartTime] from MCU
            iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
            ' A failure here leaves only the CW phase wait time among the CW initial values
            ' unread.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Init CW SlowStart Time error", iRC.ToString)
                Return iRC
            End If

            CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
                strResponse.Substring(26, 2), _
                strResponse.Substring(28, 2), _
                strResponse.Substring(30, 2))

            strData1 = strResponse.Substring(32, 32)
            strData2 = strResponse.Substring(64, 32)

            'Reflect screen fields based on result
            iRC = SetInitCWSlowStartTime(MF, strData1, strData2)
            ' Applies the CW initial slow start time; on failure iErrFlg is raised and the phase
            ' wait time request is still sent.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetInitCWSlowStartTime error", iRC.ToString)
                iErrFlg = 1
            End If

            '---------------------------------------------------------------------
            '2-2.U30.Settings[CW Phase_WaitTime]Initial
            '---------------------------------------------------------------------
            'Send Command to Get Info
            strCommand = GetStrRequestInitCWPhaseWaitTime()
            strResponse = String.Empty

            'Get Settings[CW Phase_WaitTime] from MCU
            iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
            ' A failure of the phase wait time exchange returns before any CCW initial value is
            ' requested.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Init CW Phase Wait Time error", iRC.ToString)
                Return iRC
            End If

            CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
                strResponse.Substring(26, 2), _
                strResponse.Substring(28, 2), _
                strResponse.Substring(30, 2))

            ' The phase wait time reply is cut only once: characters 32 to 63 go to the Set
            ' routine, so a 64-character reply is enough for this block, while the blocks that cut
            ' both slices need 96.
            strData1 = strResponse.Substring(32, 32)

            'Reflect screen fields based on result
            iRC = SetInitCWPhaseWaitTime(MF, strData1)
            ' SetInitCWPhaseWaitTime takes a single slice; a failure raises iErrFlg and the CCW
            ' initial values are still requested.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetInitCWPhaseWaitTime error", iRC.ToString)
                iErrFlg = 1
            End If

            '---------------------------------------------------------------------
            '2-2.U31.Settings[CCWFunction]Initial
            '---------------------------------------------------------------------
            'Send Command to Get Info
            strCommand = GetStrRequestInitCCWFunction()
            strResponse = String.Empty

            'Get Settings[CCW Function] from MCU
            iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
            ' The CCW initial values start here and follow the CW block above item for item; a
            ' failure here returns with all CW initial values already on the form.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Init CCW Function error", iRC.ToString)
                Return iRC
            End If

            CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
                strResponse.Substring(26, 2), _
                strResponse.Substring(28, 2), _
                strResponse.Substring(30, 2))

            strData1 = strResponse.Substring(32, 32)
            strData2 = strResponse.Substring(64, 32)

            'Reflect screen fields based on result
            iRC = SetInitCCWFunction(MF, strData1, strData2)
            ' A failed CCW function step raises iErrFlg, and the CCW phase type request is still
            ' sent.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetInitCCWFunction error", iRC.ToString)
                iErrFlg = 1
            End If

            '---------------------------------------------------------------------
            '2-2.U32.Settings[CCW PhaseType]Initial
            '---------------------------------------------------------------------
            'Send Command to Get Info
            strCommand = GetStrRequestInitCCWPhaseType()
            strResponse = String.Empty

            'Get Settings[CCW PhaseType] from MCU
            iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
            ' Stopping here leaves only the CCW initial function applied among the CCW initial
            ' values.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Init CCW Phase Type error", iRC.ToString)
                Return iRC
            End If

            CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
                strResponse.Substring(26, 2), _
                strResponse.Substring(28, 2), _
                strResponse.Substring(30, 2))

            strData1 = strResponse.Substring(32, 32)
            strData2 = strResponse.Substring(64, 32)

            'Reflect screen fields based on result
            iRC = SetInitCCWPhaseType(MF, strData1, strData2)
            ' As in the CW block, the error type follows the phase type whatever the phase type
            ' step returned.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetInitCCWPhaseType error", iRC.ToString)
                iErrFlg = 1
            End If

            '---------------------------------------------------------------------
            '2-2.U33.Settings[CCW ErrorType]Initial
            '---------------------------------------------------------------------
            'Send Command to Get Info
            strCommand = GetStrRequestInitCCWErrorType()
            strResponse = String.Empty

            'Get Settings[CCW ErrorType] from MCU
            iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
            ' Returning here leaves the CCW error initial values, the CCW phase wait time and
            ' every current setting unread.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Init CCW Error Type error", iRC.ToString)
                Return iRC
            End If

            CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
                strResponse.Substring(26, 2), _
                strResponse.Substring(28, 2), _
                strResponse.Substring(30, 2))

            strData1 = strResponse.Substring(32, 32)
            strData2 = strResponse.Substring(64, 32)

            'Reflect screen fields based on result
            iRC = SetInitCCWErrorType(MF, strData1, strData2)
            ' The error angle request still follows a failed error type step; only iErrFlg records
            ' the miss.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetInitCCWErrorType error", iRC.ToString)
                iErrFlg = 1
            End If

            '---------------------------------------------------------------------
            '2-2.U34.Settings[CCW ErrorAngle]Initial
            '---------------------------------------------------------------------
            'Send Command to Get Info
            strCommand = GetStrRequestInitCCWErrorAngle()
            strResponse = String.Empty

            'Get Settings[CCW ErrorAngle] from MCU
            iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
            ' A failed CCW error angle exchange stops the read after the CCW function, phase type
            ' and error type initial values were applied.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Init CCW Error Angle error", iRC.ToString)
                Return iRC
            End If

            CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
                strResponse.Substring(26, 2), _
                strResponse.Substring(28, 2), _
                strResponse.Substring(30, 2))

            strData1 = strResponse.Substring(32, 32)
            strData2 = strResponse.Substring(64, 32)

            'Reflect screen fields based on result
            iRC = SetInitCCWErrorAngle(MF, strData1, strData2)
            ' Error angle failure raises iErrFlg, and the CCW error time is still requested next.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetInitCCWErrorAngle error", iRC.ToString)
                iErrFlg = 1
            End If

            '---------------------------------------------------------------------
            '2-2.U35.Settings[CCW ErrorTime]Initial
            '---------------------------------------------------------------------
            'Send Command to Get Info
            strCommand = GetStrRequestInitCCWErrorTime()
            strResponse = String.Empty

            'Get Settings[CCW ErrorTime] from MCU
            iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
            ' Returning here skips the CCW error current, slow start and phase wait initial values
            ' and everything after them.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Init CCW Error Time error", iRC.ToString)
                Return iRC
            End If

            CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
                strResponse.Substring(26, 2), _
                strResponse.Substring(28, 2), _
                strResponse.Substring(30, 2))

            strData1 = strResponse.Substring(32, 32)
            strData2 = strResponse.Substring(64, 32)

            'Reflect screen fields based on result
            iRC = SetInitCCWErrorTime(MF, strData1, strData2)
            ' A failed error time step raises iErrFlg; the error current request below is sent
            ' regardless.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetInitCCWErrorTime error", iRC.ToString)
                iErrFlg = 1
            End If

            '---------------------------------------------------------------------
            '2-2.U36.Settings[CCW ErrorCurrent]Initial
            '---------------------------------------------------------------------
            'Send Command to Get Info
            strCommand = GetStrRequestInitCCWErrorCurrent()
            strResponse = String.Empty

            'Get Settings[CCW ErrorCurrent] from MCU
            iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
            ' A failure here returns with the CCW initial values up to the error time applied.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Init CCW Error Current error", iRC.ToString)
                Return iRC
            End If

            CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
                strResponse.Substring(26, 2), _
                strResponse.Substring(28, 2), _
                strResponse.Substring(30, 2))

            strData1 = strResponse.Substring(32, 32)
            strData2 = strResponse.Substring(64, 32)

            'Reflect screen fields based on result
            iRC = SetInitCCWErrorCurrent(MF, strData1, strData2)
            ' The slow start time request still follows a failed error current step.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetInitCCWErrorCurrent error", iRC.ToString)
                iErrFlg = 1
            End If

            '---------------------------------------------------------------------
            '2-2.U37.Settings[CCW SlowStartTime]Initial
            '---------------------------------------------------------------------
            'Send Command to Get Info
            strCommand = GetStrRequestInitCCWSlowStartTime()
            strResponse = String.Empty

            'Get Settings[CCW SlowStartTime] from MCU
            iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
            ' Returning here leaves only the CCW initial phase wait time unread among the initial
            ' values.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Init CCW SlowStart Time error", iRC.ToString)
                Return iRC
            End If

            CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
                strResponse.Substring(26, 2), _
                strResponse.Substring(28, 2), _
                strResponse.Substring(30, 2))

            strData1 = strResponse.Substring(32, 32)
            strData2 = strResponse.Substring(64, 32)

            'Reflect screen fields based on result
            iRC = SetInitCCWSlowStartTime(MF, strData1, strData2)
            ' Applies the CCW initial slow start time; a failure raises iErrFlg and the phase wait
            ' time request is still sent.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetInitCCWSlowStartTime error", iRC.ToString)
                iErrFlg = 1
            End If

            '---------------------------------------------------------------------
            '2-2.U38.Settings[CCW Phase_WaitTime]Initial
            '---------------------------------------------------------------------
            'Send Command to Get Info
            strCommand = GetStrRequestInitCCWPhaseWaitTime()
            strResponse = String.Empty

            'Get Settings[CCW PhaseWaitTime] from MCU
            iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
            ' A failure of this exchange returns before any current setting is requested.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Init CCW Phase Wait Time error", iRC.ToString)
                Return iRC
            End If

            CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
                strResponse.Substring(26, 2), _
                strResponse.Substring(28, 2), _
                strResponse.Substring(30, 2))

            ' Single-slice cut again: a reply of 64 characters is accepted here, one of 63 throws
            ' into the Catch; strData2 still holds the CCW slow start reply's second slice and is
            ' not passed on.
            strData1 = strResponse.Substring(32, 32)

            'Reflect screen fields based on result
            iRC = SetInitCCWPhaseWaitTime(MF, strData1)
            ' Last initial-value step; the current settings below are requested only after every
            ' initial-value Set routine has been called.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetInitCCWPhaseWaitTime error", iRC.ToString)
                iErrFlg = 1
            End If

            '---------------------------------------------------------------------
            '2-2.U2.Settings[CommonSettings]
            '---------------------------------------------------------------------
            'Send Command to Get Info
            strCommand = GetStrRequestCommonSettings()
            strResponse = String.Empty
            'Get Settings[CommonSettings] from MCU
            iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
            ' Reaching this exchange means every limit and initial-value exchange returned 0,
            ' though some of their Set routines may have failed and raised iErrFlg.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Common Settings error", iRC.ToString)
                Return iRC
            End If

            CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
                strResponse.Substring(26, 2), _
                strResponse.Substring(28, 2), _
                strResponse.Substring(30, 2))

            strData1 = strResponse.Substring(32, 32)
            strData2 = strResponse.Substring(64, 32)

            ' Applies the current common settings after their initial values, so this call runs
            ' with the form as SetInitCommonSettingsSelect left it.
            iRC = SetCommonSettingsSelect(MF, strData1, strData2)
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetCommonSettingsSelect error", iRC.ToString)
                iErrFlg = 1
            End If

            '----------------------------------------------------------
            '2-2.U4.Settings[CW][CW Function]
            '----------------------------------------------------------
            'Send Command to Get Info
            strCommand = GetStrRequestCWFunction()
            strResponse = String.Empty

            'Get Settings[CW] from MCU
            iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
            ' A failure here returns with all limits and initial values applied but no current CW
            ' setting read.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CWSetting error", iRC.ToString)
                Return iRC
            End If

            CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
                strResponse.Substring(26, 2), _
                strResponse.Substring(28, 2), _
                strResponse.Substring(30, 2))

            strData1 = strResponse.Substring(32, 32)
            strData2 = strResponse.Substring(64, 32)

            ' The current CW function is applied before the other current CW items, matching the
            ' initial-value order above.
            iRC = SetCWFunction(MF, strData1, strData2)
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetCWFunction error", iRC.ToString)
                iErrFlg = 1
            End If

            '----------------------------------------------------------
            '2-2.U5.Settings[CW][CW Phase Type]
            '----------------------------------------------------------
            'Send Command to Get Info
            strCommand = GetStrRequestCWPhaseType()
            strResponse = String.Empty

            'Get Settings[CW] from MCU
            iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
            ' Returning here leaves the current CW function applied and the other current CW items
            ' unread.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CWSetting error", iRC.ToString)
                Return iRC
            End If

            CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
                strResponse.Substring(26, 2), _
                strResponse.Substring(28, 2), _
                strResponse.Substring(30, 2))

            strData1 = strResponse.Substring(32, 32)
            strData2 = strResponse.Substring(64, 32)

            ' A failed current phase type step raises iErrFlg; the current error type request
            ' follows regardless.
            iRC = SetCWPhaseType(MF, strData1, strData2)
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetCWPhaseType error", iRC.ToString)
                iErrFlg = 1
            End If

            '----------------------------------------------------------
            '2-2.U6.Settings[CW][CW Error Type]
            '----------------------------------------------------------
            'Send Command to Get Info
            strCommand = GetStrRequestCWErrorType()
            strResponse = String.Empty

            'Get Settings[CW] from MCU
            iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
            ' Stopping here leaves the current CW error items, slow start and phase wait time
            ' unread.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CWSetting error", iRC.ToString)
                Return iRC
            End If

            CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
                strResponse.Substring(26, 2), _
                strResponse.Substring(28, 2), _
                strResponse.Substring(30, 2))

            strData1 = strResponse.Substring(32, 32)
            strData2 = strResponse.Substring(64, 32)

            ' Error type failure only raises iErrFlg; the current error angle is still requested.
            iRC = SetCWErrorType(MF, strData1, strData2)
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetCWErrorType error", iRC.ToString)
                iErrFlg = 1
            End If

            '----------------------------------------------------------
            '2-2.U7.Settings[CW][CW Error Angle]
            '----------------------------------------------------------
            'Send Command to Get Info
            strCommand = GetStrRequestCWErrorAngle()
            strResponse = String.Empty

            'Get Settings[CW] from MCU
            iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
            ' A failed current error angle exchange returns while the current CW function, phase
            ' type and error type are on the form.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CWSetting error", iRC.ToString)
                Return iRC
            End If

            CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
                strResponse.Substring(26, 2), _
                strResponse.Substring(28, 2), _
                strResponse.Substring(30, 2))

            strData1 = strResponse.Substring(32, 32)
            strData2 = strResponse.Substring(64, 32)

            ' The current error time request follows whatever this step returned.
            iRC = SetCWErrorAngle(MF, strData1, strData2)
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetCWErrorAngle error", iRC.ToString)
                iErrFlg = 1
            End If

            '----------------------------------------------------------
            '2-2.U8.Settings[CW][CW Error Time]
            '----------------------------------------------------------
            'Send Command to Get Info
            strCommand = GetStrRequestCWErrorTime()
            strResponse = String.Empty

            'Get Settings[CW] from MCU
            iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
            ' Returning here skips the current CW error current, slow start and phase wait time
            ' and all CCW current settings.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CWSetting error", iRC.ToString)
                Return iRC
            End If

            CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
                strResponse.Substring(26, 2), _
                strResponse.Substring(28, 2), _
                strResponse.Substring(30, 2))

            strData1 = strResponse.Substring(32, 32)
            strData2 = strResponse.Substring(64, 32)

            ' A failed error time step raises iErrFlg, and the current error current request is
            ' sent regardless.
            iRC = SetCWErrorTime(MF, strData1, strData2)
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetCWErrorTime error", iRC.ToString)
                iErrFlg = 1
            End If

            '----------------------------------------------------------
            '2-2.U9.Settings[CW][CW Error Current]
            '----------------------------------------------------------
            'Send Command to Get Info
            strCommand = GetStrRequestCWErrorCurrent()
            strResponse = String.Empty

            'Get Settings[CW] from MCU
            iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
            ' A failure here returns with the current CW items up to the error time applied.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CWSetting error", iRC.ToString)
                Return iRC
            End If

            CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
                strResponse.Substring(26, 2), _
                strResponse.Substring(28, 2), _
                strResponse.Substring(30, 2))

            strData1 = strResponse.Substring(32, 32)
            strData2 = strResponse.Substring(64, 32)

            ' The current slow start time is requested next whatever this step returned.
            iRC = SetCWErrorCurrent(MF, strData1, strData2)
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetCWErrorCurrent error", iRC.ToString)
                iErrFlg = 1
            End If

            '----------------------------------------------------------
            '2-2.U10.Settings[CW][CW SlowStart Time]
            '----------------------------------------------------------
            'Send Command to Get Info
            strCommand = GetStrRequestCWSlowStartTime()
            strResponse = String.Empty

            'Get Settings[CW] from MCU
            iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
            ' Returning here leaves only the current CW phase wait time unread among the CW items.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CW SlowStart Time error", iRC.ToString)
                Return iRC
            End If

            CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
                strResponse.Substring(26, 2), _
                strResponse.Substring(28, 2), _
                strResponse.Substring(30, 2))

            strData1 = strResponse.Substring(32, 32)
            strData2 = strResponse.Substring(64, 32)

            ' Applies the current CW slow start time; a failure raises iErrFlg and the phase wait
            ' time request is still sent.
            iRC = SetCWSlowStartTime(MF, strData1, strData2)
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetCWSlowStartTime error", iRC.ToString)
                iErrFlg = 1
            End If

            '----------------------------------------------------------
            '2-2.U11.Settings[CW][CW Phase_WaitTime]
            '----------------------------------------------------------
            'Send Command to Get Info
            strCommand = GetStrRequestCWPhaseWaitTime()
            strResponse = String.Empty

            'Get Settings[CW] from MCU
            iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
            ' A failure of this exchange returns before any current CCW setting is requested.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CW Phase Wait Time error", iRC.ToString)
                Return iRC
            End If

            CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
                strResponse.Substring(26, 2), _
                strResponse.Substring(28, 2), _
                strResponse.Substring(30, 2))

            ' Single-slice cut for the current CW phase wait time; strData2 still holds the CW
            ' slow start reply's second slice and is not passed on.
            strData1 = strResponse.Substring(32, 32)

            ' Takes only the one slice; a failure raises iErrFlg and the current CCW settings are
            ' still requested.
            iRC = SetCWPhaseWaitTime(MF, strData1)
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetCWPhaseWaitTime error", iRC.ToString)
                iErrFlg = 1
            End If


            '----------------------------------------------------------
            '2-2.Settings[CCW][CCW Function]
            '----------------------------------------------------------
            'Send Command to Get Info
            strCommand = GetStrRequestCCWFunction()
            strResponse = String.Empty

            'Get Settings[CCW] from MCU
            iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
            ' The current CCW settings start here; a failure returns with every current CW setting
            ' already applied.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CCWSetting error", iRC.ToString)
                Return iRC
            End If

            CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
                strResponse.Substring(26, 2), _
                strResponse.Substring(28, 2), _
                strResponse.Substring(30, 2))

            strData1 = strResponse.Substring(32, 32)
            strData2 = strResponse.Substring(64, 32)

            ' The current CCW function comes first, matching the order used for the CW items and
            ' the initial values.
            iRC = SetCCWFunction(MF, strData1, strData2)
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetCCWFunction error", iRC.ToString)
                iErrFlg = 1
            End If

            '----------------------------------------------------------
            '2-2.U13.Settings[CCW][CCW Phase Type]
            '----------------------------------------------------------
            'Send Command to Get Info
            strCommand = GetStrRequestCCWPhaseType()
            strResponse = String.Empty

            'Get Settings[CCW] from MCU
            iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
            ' Returning here leaves the current CCW function applied and the other current CCW
            ' items unread.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CCWSetting error", iRC.ToString)
                Return iRC
            End If

            CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
                strResponse.Substring(26, 2), _
                strResponse.Substring(28, 2), _
                strResponse.Substring(30, 2))

            strData1 = strResponse.Substring(32, 32)
            strData2 = strResponse.Substring(64, 32)

            ' A failed phase type step raises iErrFlg; the current CCW error type is requested
            ' regardless.
            iRC = SetCCWPhaseType(MF, strData1, strData2)
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetCCWPhaseType error", iRC.ToString)
                iErrFlg = 1
            End If

            '----------------------------------------------------------
            '2-2.U14.Settings[CCW][CCW Error Type]
            '----------------------------------------------------------
            'Send Command to Get Info
            strCommand = GetStrRequestCCWErrorType()
            strResponse = String.Empty

            'Get Settings[CCW] from MCU
            iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
            ' Stopping here leaves the current CCW error items, slow start and phase wait time
            ' unread.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CCWSetting error", iRC.ToString)
                Return iRC
            End If

            CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
                strResponse.Substring(26, 2), _
                strResponse.Substring(28, 2), _
                strResponse.Substring(30, 2))

            strData1 = strResponse.Substring(32, 32)
            strData2 = strResponse.Substring(64, 32)

            ' Error type failure only raises iErrFlg, and the current error angle request is still
            ' sent.
            iRC = SetCCWErrorType(MF, strData1, strData2)
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetCCWErrorType error", iRC.ToString)
                iErrFlg = 1
            End If

            '----------------------------------------------------------
            '2-2.U15.Settings[CCW][CCW Error Angle]
            '----------------------------------------------------------
            'Send Command to Get Info
            strCommand = GetStrRequestCCWErrorAngle()
            strResponse = String.Empty

            'Get Settings[CCW] from MCU
            iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
            ' A failed error angle exchange returns with the current CCW function, phase type and
            ' error type applied.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CCWSetting error", iRC.ToString)
                Return iRC
            End If

            CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
                strResponse.Substring(26, 2), _
                strResponse.Substring(28, 2), _
                strResponse.Substring(30, 2))

            strData1 = strResponse.Substring(32, 32)
            strData2 = strResponse.Substring(64, 32)

            ' The current CCW error time is requested next whatever this step returned.
            iRC = SetCCWErrorAngle(MF, strData1, strData2)
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetCCWErrorAngle error", iRC.ToString)
                iErrFlg = 1
            End If

            '----------------------------------------------------------
            '2-2.U16.Settings[CCW][CCW Error Time]
            '----------------------------------------------------------
            'Send Command to Get Info
            strCommand = GetStrRequestCCWErrorTime()
            strResponse = String.Empty

            'Get Settings[CCW] from MCU
            iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
            ' Returning here skips the current CCW error current, slow start and phase wait time
            ' and the maintenance read.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CCWSetting error", iRC.ToString)
                Return iRC
            End If

            CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
                strResponse.Substring(26, 2), _
                strResponse.Substring(28, 2), _
                strResponse.Substring(30, 2))

            strData1 = strResponse.Substring(32, 32)
            strData2 = strResponse.Substring(64, 32)

            ' A failed error time step raises iErrFlg, and the error current request below is sent
            ' regardless.
            iRC = SetCCWErrorTime(MF, strData1, strData2)
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetCCWErrorTime error", iRC.ToString)
                iErrFlg = 1
            End If

            '----------------------------------------------------------
            '2-2.U17.Settings[CCW][CCW Error Current]
            '----------------------------------------------------------
            'Send Command to Get Info
            strCommand = GetStrRequestCCWErrorCurrent()
            strResponse = String.Empty

            'Get Settings[CCW] from MCU
            iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
            ' A failure here returns with the current CCW items up to the error time applied.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CCWSetting error", iRC.ToString)
                Return iRC
            End If

            CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
                strResponse.Substring(26, 2), _
                strResponse.Substring(28, 2), _
                strResponse.Substring(30, 2))

            strData1 = strResponse.Substring(32, 32)
            strData2 = strResponse.Substring(64, 32)

            ' The current slow start time is requested next whatever this step returned.
            iRC = SetCCWErrorCurrent(MF, strData1, strData2)
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetCCWErrorCurrent error", iRC.ToString)
                iErrFlg = 1
            End If

            '----------------------------------------------------------
            '2-2.U18.Settings[CCW][CCW Slowstart Time]
            '----------------------------------------------------------
            'Send Command to Get Info
            strCommand = GetStrRequestCCWSlowStartTime()
            strResponse = String.Empty

            'Get Settings[CCW] from MCU
            iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
            ' Returning here leaves only the current CCW phase wait time and the maintenance read
            ' undone.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CCW SlowStart Time error", iRC.ToString)
                Return iRC
            End If

            CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
                strResponse.Substring(26, 2), _
                strResponse.Substring(28, 2), _
                strResponse.Substring(30, 2))

            strData1 = strResponse.Substring(32, 32)
            strData2 = strResponse.Substring(64, 32)

            ' Applies the current CCW slow start time; a failure raises iErrFlg and the phase wait
            ' time request is still sent.
            iRC = SetCCWSlowStartTime(MF, strData1, strData2)
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetCCWSlowStartTime error", iRC.ToString)
                iErrFlg = 1
            End If

            '----------------------------------------------------------
            '2-2.U19.Settings[CCW][CCW Phase_WaitTime]
            '----------------------------------------------------------
            'Send Command to Get Info
            strCommand = GetStrRequestCCWPhaseWaitTime()
            strResponse = String.Empty

            'Get Settings[CCW] from MCU
            iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
            ' A failure of this last settings exchange returns before the maintenance records are
            ' read.
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "CCW Phase Wait Time error", iRC.ToString)
                Return iRC
            End If

            CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
                strResponse.Substring(26, 2), _
                strResponse.Substring(28, 2), _
                strResponse.Substring(30, 2))

            ' Single-slice cut for the current CCW phase wait time; strData2 still holds the slow
            ' start reply's slice and is not passed on.
            strData1 = strResponse.Substring(32, 32)

            ' Last Set routine of the settings read; its failure raises iErrFlg, but the
            ' maintenance read below still runs.
            iRC = SetCCWPhaseWaitTime(MF, strData1)
            If 0 <> iRC Then
                CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetCCWPhaseWaitTime error", iRC.ToString)
                iErrFlg = 1
            End If
            ' 2-2.Maintenance Info: info, total, trip, date and count, also read on connecting
            iRC = UserModeMaintenanceRead(MF, iErrFlg)
            ' No log here: UserModeMaintenanceRead writes its own entries, and its nonzero code is
            ' passed up unchanged as this routine's result.
            If 0 <> iRC Then
                Return iRC
            End If


        Catch ex As Exception
            ' The exception message goes where the step failures put their text, with an empty
            ' third field since there is no return code to record.
            CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            ' -1 covers short or missing replies as well as exceptions thrown by the Set routines
            ' or by the maintenance read; form fields filled before the throw stay filled.
            Return -1
        End Try

        ' Reached only when UserModeMaintenanceRead returned 0, so this always returns 0; Set
        ' routine failures along the way show only in iErrFlg.
        Return iRC
    End Function

    ''' <summary>
    ''' Reads the maintenance information into the UserMode counters that the start check (Shown)
    ''' and the maintenance dialog use: UserModeRestrieveMain and, on connecting, UsbBasicInfoMain
    ''' call it. Returns 0, or the code of the first failed exchange or display step; a reply too
    ''' short for the offsets throws to the caller's Try. iErrFlg is for NewCalsaFen's twin: every
    ''' failure here ends the read.
    ''' </summary>
    Public Function UserModeMaintenanceRead(ByVal MF As RalsanexForm, ByRef iErrFlg As Integer) As Integer
        ' Creates its own helpers rather than borrowing the caller's, so the routine needs only MF
        ' to run.
        Dim CL As New CommonLib
        Dim CMLib As New CommunicationLib
        Dim strCommand As String = String.Empty
        Dim iRC As Integer = 0
        Dim strResponse As String = String.Empty
        ' strData4 and strData5 carry the two 32-character slices of each of the five replies in
        ' turn, and each exchange overwrites both before its Set routine runs.
        Dim strData4 As String = String.Empty
        Dim strData5 As String = String.Empty

        '----------------------------------------------------------
        ' 2-2.Maintenance Info
        '----------------------------------------------------------

        'Send Command to Get Info
        strCommand = GetStrRequestMaintenanceInfo()
        ' Cleared so that an exchange that writes no reply makes the cuts below throw instead of
        ' parsing leftover text.
        strResponse = String.Empty

        'Get Maintenance Info from MCU
        iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
        ' Unlike the settings read, this routine has no path that continues past a failure:
        ' whether an exchange or a Set routine fails, the first nonzero code is returned.
        If 0 <> iRC Then
            CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "GetStrRequestMaintenanceInfo error", iRC.ToString)
            Return iRC
        End If

        ' Each of the five replies refreshes CommunicationLib.G_strAuth the same way; when this
        ' runs last from UserModeRestrieveMain, the count reply's value is what remains after the
        ' whole read.
        CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
            strResponse.Substring(26, 2), _
            strResponse.Substring(28, 2), _
            strResponse.Substring(30, 2))

        ' Same layout as the settings replies: characters 32 to 63 and 64 to 95, so each reply
        ' here must be at least 96 characters long.
        strData4 = strResponse.Substring(32, 32)
        strData5 = strResponse.Substring(64, 32)

        'SetMaintenanceInfo
        iRC = SetMaintenanceInfo(MF, strData4, strData5)
        ' A SetMaintenanceInfo failure returns before the total, trip, date and count requests are
        ' sent, so those records are not read in this call.
        If 0 <> iRC Then
            CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetMaintenanceInfo error", iRC.ToString)
            Return iRC
        End If

        'Send Command to Get Info
        strCommand = GetStrRequestTotalInfo()
        ' Cleared so the total request is parsed from its own reply, not from the maintenance info
        ' reply still held in strResponse.
        strResponse = String.Empty

        'Get Total Info from MCU
        iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
        ' A failed total exchange returns with the maintenance info applied and the total, trip,
        ' date and count records unread.
        If 0 <> iRC Then
            CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "GetStrRequestMaintenanceInfo error", iRC.ToString)
            Return iRC
        End If

        CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
            strResponse.Substring(26, 2), _
            strResponse.Substring(28, 2), _
            strResponse.Substring(30, 2))

        strData4 = strResponse.Substring(32, 32)
        ' Both slices of the total reply replace the maintenance info slices in strData4 and
        ' strData5.
        strData5 = strResponse.Substring(64, 32)

        'SetTotalInfo
        iRC = SetTotalInfo(MF, strData4, strData5)
        ' A SetTotalInfo failure ends the read here, before the trip request is sent.
        If 0 <> iRC Then
            CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetMaintenanceInfo error", iRC.ToString)
            Return iRC
        End If

        'Send Command to Get Info
        strCommand = GetStrRequestTripInfo()
        ' Reset so the trip request is parsed only from its own reply.
        strResponse = String.Empty

        'Get Trip Info from MCU
        iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
        ' Returning here leaves maintenance info and totals applied and trip, date and count
        ' unread.
        If 0 <> iRC Then
            CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "GetStrRequestMaintenanceInfo error", iRC.ToString)
            Return iRC
        End If

        CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
            strResponse.Substring(26, 2), _
            strResponse.Substring(28, 2), _
            strResponse.Substring(30, 2))

        strData4 = strResponse.Substring(32, 32)
        ' Trip slices overwrite the total slices; nothing below reads the earlier values.
        strData5 = strResponse.Substring(64, 32)

        'SetTripInfo
        iRC = SetTripInfo(MF, strData4, strData5)
        ' A SetTripInfo failure ends the read before the maintenance date is requested.
        If 0 <> iRC Then
            CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetMaintenanceInfo error", iRC.ToString)
            Return iRC
        End If

        'Send Command to Get Info
        strCommand = GetStrRequestMaintenanceDate()
        ' Reset so the maintenance date request is parsed only from its own reply.
        strResponse = String.Empty

        'Get Maintenance Date from MCU
        iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
        ' A failed date exchange returns with the info, total and trip records applied and only
        ' the date and count unread.
        If 0 <> iRC Then
            CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "GetStrRequestMaintenanceInfo error", iRC.ToString)
            Return iRC
        End If

        CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
            strResponse.Substring(26, 2), _
            strResponse.Substring(28, 2), _
            strResponse.Substring(30, 2))

        strData4 = strResponse.Substring(32, 32)
        ' Date slices overwrite the trip slices before SetMaintenanceDate receives them.
        strData5 = strResponse.Substring(64, 32)

        'SetMaintenanceDate
        iRC = SetMaintenanceDate(MF, strData4, strData5)
        ' A SetMaintenanceDate failure ends the read before the last request, the maintenance
        ' count, is sent.
        If 0 <> iRC Then
            CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetMaintenanceInfo error", iRC.ToString)
            Return iRC
        End If

        'Send Command to Get Info
        strCommand = GetStrRequestMaintenanceCount()
        ' Reset so the count request is parsed only from its own reply.
        strResponse = String.Empty

        'Get Maintenance Count from MCU
        iRC = CMLib.CommunicateData(MF, strCommand, strResponse)
        ' A failure here returns with every maintenance record but the count applied.
        If 0 <> iRC Then
            CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "GetStrRequestMaintenanceInfo error", iRC.ToString)
            Return iRC
        End If

        CommunicationLib.G_strAuth = CL.authentication(strResponse.Substring(24, 2), _
            strResponse.Substring(26, 2), _
            strResponse.Substring(28, 2), _
            strResponse.Substring(30, 2))

        strData4 = strResponse.Substring(32, 32)
        ' Count slices are the last ones cut; after this line strData4 and strData5 hold the count
        ' reply's payload.
        strData5 = strResponse.Substring(64, 32)

        'SetMaintenanceCount
        iRC = SetMaintenanceCount(MF, strData4, strData5)
        ' A SetMaintenanceCount failure is returned as the routine's result; nothing follows it.
        If 0 <> iRC Then
            CL.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "SetMaintenanceInfo error", iRC.ToString)
            Return iRC
        End If

        ' Every nonzero code was returned earlier, so this line always returns 0, after all five
        ' records were applied in order.
        Return iRC
    End Function

End Class
