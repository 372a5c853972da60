' Reads and writes counter-clockwise (CCW) stage settings and maintenance and total counters by
' exchanging text frames with a connected unit, and fills the form or global variables from the
' replies. Each GetStrRequest function builds one request frame that asks for two command blocks
' at once. Its matching Set function takes the reply data, one string per command block, and cuts
' it into fixed-width fields. The two functions in a pair must agree on command order and field
' layout. The Set functions return 0 when every field has been applied and -1 after logging the
' first exception.
Option Compare Text

Imports System.Text

Partial Public Class UserMode


    ''' <summary>
    ''' Builds the request for the CCW over-time and under-time settings. The frame is made of two
    ''' command blocks, the user mode address, a checksum and an authentication tail. The same frame
    ''' layout is used by every GetStrRequest function in this class; only the two command constants
    ''' change.
    ''' </summary>
    Public Function GetStrRequestCCWErrorTime() As String
        Dim strRtn As String = String.Empty
        Dim strChkSum As String = String.Empty
        Dim sbSnd As New StringBuilder
        Dim sbAuth As New StringBuilder
        Dim cl As New CommonLib()
        Dim comla As New CommunicationLib()

        '送信電文組み立て
        sbSnd.Append(comla.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbSnd.Append(comla.GetStrCSHex(0))
        ' The command constant passes through ConvertLsbFirst before it is appended, so the frame
        ' holds the order that helper produces. The user mode address below is converted the same
        ' way.
        sbSnd.Append(cl.ConvertLsbFirst(COMMAND_CCW_ERROR_OVER_TIME_STRING))

        ' The second block repeats the zero-argument SC and CS headers in front of the under-time
        ' command. SetCCWErrorTime fills the Over controls from its first data string and the
        ' Under controls from its second, which is the same order in which the two commands are
        ' appended here.
        sbSnd.Append(comla.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbSnd.Append(comla.GetStrCSHex(0))
        sbSnd.Append(cl.ConvertLsbFirst(COMMAND_CcW_ERROR_UNDER_TIME_STRING))

        ' The address is appended once, after both command blocks, so it is part of the body that
        ' the checksum covers.
        sbSnd.Append(cl.ConvertLsbFirst(USER_MODE_ADDRESS))

        ' The authentication tail is kept in its own builder: the current minute, the current
        ' second, then the shared G_strAuth. It depends on the clock, so two requests built in
        ' different seconds differ in their tail and therefore in their checksum.
        sbAuth.Append(cl.GetStrNowMinute)
        sbAuth.Append(cl.GetStrNowSecond)
        sbAuth.Append(CommunicationLib.G_strAuth)

        ' The checksum is taken over body and tail joined together, yet it is placed between them
        ' in the frame. Both this line and the next must use the same two builders, or the
        ' checksum no longer covers what is sent.
        strChkSum = comla.GetStrCheckSum(sbSnd.ToString() & sbAuth.ToString())
        ' With body B and tail A, the result is B & GetStrCheckSum(B & A) & A.
        strRtn = sbSnd.ToString() & strChkSum & sbAuth.ToString()

        Return strRtn
    End Function

    ''' <summary>
    ''' Decodes the reply to GetStrRequestCCWErrorTime into the fourteen over-time and under-time
    ''' controls of the form. Each data string carries seven 4-character fields, one per stage. It
    ''' returns 0 on success, or -1 after logging the exception.
    ''' </summary>
    Public Function SetCCWErrorTime(ByVal MF As RalsanexForm, ByVal strData1 As String, ByVal strData2 As String) As Integer
        Dim uiWk As UInteger = 0
        Dim dVal As Double = 0
        Dim dRtn As Double = 0
        Dim cl As New CommonLib()

        Try
            ' Fields sit at offsets 0, 4, 8, 12, 16, 20 and 24, so each data string needs at least
            ' 28 characters. A shorter string makes Substring throw partway through, after the
            ' earlier controls have already been set.
            uiWk = GetUInteger(strData1.Substring(0, 4))                           '0338
            ' Each stage is scaled against its own maximum: stage 1 uses G_TimeMax.d1stTime, stage
            ' 2 uses d2ndTime, and so on through d7thTime. Moving a field to another stage means
            ' changing both the offset and the maximum.
            dRtn = GetTimeValue(uiWk, G_TimeMax.d1stTime)
            ' The value is passed through ToRoundIncrement with the control's own Increment before
            ' it is assigned. NumericUpDown.Value throws ArgumentOutOfRangeException for values
            ' outside the control's Minimum and Maximum, and that exception ends up in the Catch
            ' below.
            MF.NumericUpDownCCW1stOverTime.Value = CommonLib.ToRoundIncrement(dRtn, MF.NumericUpDownCCW1stOverTime.Increment)

            uiWk = GetUInteger(strData1.Substring(4, 4))                           '0338
            dRtn = GetTimeValue(uiWk, G_TimeMax.d2ndTime)
            MF.NumericUpDownCCW2ndOverTime.Value = CommonLib.ToRoundIncrement(dRtn, MF.NumericUpDownCCW2ndOverTime.Increment)

            uiWk = GetUInteger(strData1.Substring(8, 4))                           '0338
            dRtn = GetTimeValue(uiWk, G_TimeMax.d3rdTime)
            MF.NumericUpDownCCW3rdOverTime.Value = CommonLib.ToRoundIncrement(dRtn, MF.NumericUpDownCCW3rdOverTime.Increment)

            uiWk = GetUInteger(strData1.Substring(12, 4))                           '0338
            dRtn = GetTimeValue(uiWk, G_TimeMax.d4thTime)
            MF.NumericUpDownCCW4thOverTime.Value = CommonLib.ToRoundIncrement(dRtn, MF.NumericUpDownCCW4thOverTime.Increment)

            uiWk = GetUInteger(strData1.Substring(16, 4))                           '0338
            dRtn = GetTimeValue(uiWk, G_TimeMax.d5thTime)
            MF.NumericUpDownCCW5thOverTime.Value = CommonLib.ToRoundIncrement(dRtn, MF.NumericUpDownCCW5thOverTime.Increment)

            uiWk = GetUInteger(strData1.Substring(20, 4))                           '0338
            dRtn = GetTimeValue(uiWk, G_TimeMax.d6thTime)
            MF.NumericUpDownCCW6thOverTime.Value = CommonLib.ToRoundIncrement(dRtn, MF.NumericUpDownCCW6thOverTime.Increment)

            uiWk = GetUInteger(strData1.Substring(24, 4))                           '0338
            dRtn = GetTimeValue(uiWk, G_TimeMax.d7thTime)
            MF.NumericUpDownCCW7thOverTime.Value = CommonLib.ToRoundIncrement(dRtn, MF.NumericUpDownCCW7thOverTime.Increment)


            ' The second string uses the same seven-field layout with the same per-stage maximums,
            ' and feeds the Under controls.
            uiWk = GetUInteger(strData2.Substring(0, 4))                           '0339
            dRtn = GetTimeValue(uiWk, G_TimeMax.d1stTime)
            MF.NumericUpDownCCW1stUnderTime.Value = CommonLib.ToRoundIncrement(dRtn, MF.NumericUpDownCCW1stUnderTime.Increment)

            uiWk = GetUInteger(strData2.Substring(4, 4))                           '0339
            dRtn = GetTimeValue(uiWk, G_TimeMax.d2ndTime)
            MF.NumericUpDownCCW2ndUnderTime.Value = CommonLib.ToRoundIncrement(dRtn, MF.NumericUpDownCCW2ndUnderTime.Increment)

            uiWk = GetUInteger(strData2.Substring(8, 4))                           '0339
            dRtn = GetTimeValue(uiWk, G_TimeMax.d3rdTime)
            MF.NumericUpDownCCW3rdUnderTime.Value = CommonLib.ToRoundIncrement(dRtn, MF.NumericUpDownCCW3rdUnderTime.Increment)

            uiWk = GetUInteger(strData2.Substring(12, 4))                           '0339
            dRtn = GetTimeValue(uiWk, G_TimeMax.d4thTime)
            MF.NumericUpDownCCW4thUnderTime.Value = CommonLib.ToRoundIncrement(dRtn, MF.NumericUpDownCCW4thUnderTime.Increment)

            uiWk = GetUInteger(strData2.Substring(16, 4))                           '0339
            dRtn = GetTimeValue(uiWk, G_TimeMax.d5thTime)
            MF.NumericUpDownCCW5thUnderTime.Value = CommonLib.ToRoundIncrement(dRtn, MF.NumericUpDownCCW5thUnderTime.Increment)

            uiWk = GetUInteger(strData2.Substring(20, 4))                           '0339
            dRtn = GetTimeValue(uiWk, G_TimeMax.d6thTime)
            MF.NumericUpDownCCW6thUnderTime.Value = CommonLib.ToRoundIncrement(dRtn, MF.NumericUpDownCCW6thUnderTime.Increment)

            uiWk = GetUInteger(strData2.Substring(24, 4))                           '0339
            dRtn = GetTimeValue(uiWk, G_TimeMax.d7thTime)
            MF.NumericUpDownCCW7thUnderTime.Value = CommonLib.ToRoundIncrement(dRtn, MF.NumericUpDownCCW7thUnderTime.Increment)

        Catch ex As Exception
            ' The method name is read through reflection, so the log entry names this function
            ' without a hard-coded string.
            cl.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
            ' Controls that were assigned before the exception keep their new values; nothing is
            ' rolled back.
            Return -1
        End Try
        ' This is reached only when all fourteen controls have been assigned.
        Return 0
    End Function

    ''' <summary>
    ''' Builds the request for the CCW over-current and under-current settings. The frame layout and
    ''' checksum placement are the same as in GetStrRequestCCWErrorTime.
    ''' </summary>
    Public Function GetStrRequestCCWErrorCurrent() As String
        Dim strRtn As String = String.Empty
        Dim strChkSum As String = String.Empty
        Dim sbSnd As New StringBuilder
        Dim sbAuth As New StringBuilder
        Dim cl As New CommonLib()
        Dim comla As New CommunicationLib()

        '送信電文組み立て
        sbSnd.Append(comla.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbSnd.Append(comla.GetStrCSHex(0))
        sbSnd.Append(cl.ConvertLsbFirst(COMMAND_CCW_ERROR_OVER_CURRENT_STRING))

        sbSnd.Append(comla.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbSnd.Append(comla.GetStrCSHex(0))
        sbSnd.Append(cl.ConvertLsbFirst(COMMAND_CCW_ERROR_UNDER_CURRENT_STRING))

        sbSnd.Append(cl.ConvertLsbFirst(USER_MODE_ADDRESS))

        sbAuth.Append(cl.GetStrNowMinute)
        sbAuth.Append(cl.GetStrNowSecond)
        sbAuth.Append(CommunicationLib.G_strAuth)

        strChkSum = comla.GetStrCheckSum(sbSnd.ToString() & sbAuth.ToString())
        strRtn = sbSnd.ToString() & strChkSum & sbAuth.ToString()

        Return strRtn
    End Function


    ''' <summary>
    ''' Decodes the current reply with the same 28-character, seven-field layout as SetCCWErrorTime.
    ''' It converts each field with GetCurrentValue and the matching G_CurrentMax stage maximum. It
    ''' leaves every Increment unchanged, so the rounding uses whatever increment each control
    ''' already has.
    ''' </summary>
    Public Function SetCCWErrorCurrent(ByVal MF As RalsanexForm, ByVal strData1 As String, ByVal strData2 As String) As Integer
        Dim uiWk As UInteger = 0
        Dim dVal As Double = 0
        Dim cl As New CommonLib()

        Try
            uiWk = GetUInteger(strData1.Substring(0, 4))                           '033A
            ' The stage number selects both the field offset and the G_CurrentMax member. For
            ' example, the fourth stage reads offset 12 and uses d4thCurrent.
            dVal = GetCurrentValue(uiWk, G_CurrentMax.d1stCurrent)
            MF.NumericUpDownCCW1stOverCurrent.Value = CommonLib.ToRoundIncrement(dVal, MF.NumericUpDownCCW1stOverCurrent.Increment)

            uiWk = GetUInteger(strData1.Substring(4, 4))                           '033A
            dVal = GetCurrentValue(uiWk, G_CurrentMax.d2ndCurrent)
            MF.NumericUpDownCCW2ndOverCurrent.Value = CommonLib.ToRoundIncrement(dVal, MF.NumericUpDownCCW2ndOverCurrent.Increment)

            uiWk = GetUInteger(strData1.Substring(8, 4))                           '033A
            dVal = GetCurrentValue(uiWk, G_CurrentMax.d3rdCurrent)
            MF.NumericUpDownCCW3rdOverCurrent.Value = CommonLib.ToRoundIncrement(dVal, MF.NumericUpDownCCW3rdOverCurrent.Increment)

            uiWk = GetUInteger(strData1.Substring(12, 4))                           '033A
            dVal = GetCurrentValue(uiWk, G_CurrentMax.d4thCurrent)
            MF.NumericUpDownCCW4thOverCurrent.Value = CommonLib.ToRoundIncrement(dVal, MF.NumericUpDownCCW4thOverCurrent.Increment)

            uiWk = GetUInteger(strData1.Substring(16, 4))                           '033A
            dVal = GetCurrentValue(uiWk, G_CurrentMax.d5thCurrent)
            MF.NumericUpDownCCW5thOverCurrent.Value = CommonLib.ToRoundIncrement(dVal, MF.NumericUpDownCCW5thOverCurrent.Increment)

            uiWk = GetUInteger(strData1.Substring(20, 4))                           '033A
            dVal = GetCurrentValue(uiWk, G_CurrentMax.d6thCurrent)
            MF.NumericUpDownCCW6thOverCurrent.Value = CommonLib.ToRoundIncrement(dVal, MF.NumericUpDownCCW6thOverCurrent.Increment)

            uiWk = GetUInteger(strData1.Substring(24, 4))                           '033A
            dVal = GetCurrentValue(uiWk, G_CurrentMax.d7thCurrent)
            MF.NumericUpDownCCW7thOverCurrent.Value = CommonLib.ToRoundIncrement(dVal, MF.NumericUpDownCCW7thOverCurrent.Increment)


            ' The under-current values come from the second data string and use the same offsets
            ' and maximums.
            uiWk = GetUInteger(strData2.Substring(0, 4))                           '033B
            dVal = GetCurrentValue(uiWk, G_CurrentMax.d1stCurrent)
            MF.NumericUpDownCCW1stUnderCurrent.Value = CommonLib.ToRoundIncrement(dVal, MF.NumericUpDownCCW1stUnderCurrent.Increment)

            uiWk = GetUInteger(strData2.Substring(4, 4))                           '033B
            dVal = GetCurrentValue(uiWk, G_CurrentMax.d2ndCurrent)
            MF.NumericUpDownCCW2ndUnderCurrent.Value = CommonLib.ToRoundIncrement(dVal, MF.NumericUpDownCCW2ndUnderCurrent.Increment)

            uiWk = GetUInteger(strData2.Substring(8, 4))                           '033B
            dVal = GetCurrentValue(uiWk, G_CurrentMax.d3rdCurrent)
            MF.NumericUpDownCCW3rdUnderCurrent.Value = CommonLib.ToRoundIncrement(dVal, MF.NumericUpDownCCW3rdUnderCurrent.Increment)

            uiWk = GetUInteger(strData2.Substring(12, 4))                           '033B
            dVal = GetCurrentValue(uiWk, G_CurrentMax.d4thCurrent)
            MF.NumericUpDownCCW4thUnderCurrent.Value = CommonLib.ToRoundIncrement(dVal, MF.NumericUpDownCCW4thUnderCurrent.Increment)

            uiWk = GetUInteger(strData2.Substring(16, 4))                           '033B
            dVal = GetCurrentValue(uiWk, G_CurrentMax.d5thCurrent)
            MF.NumericUpDownCCW5thUnderCurrent.Value = CommonLib.ToRoundIncrement(dVal, MF.NumericUpDownCCW5thUnderCurrent.Increment)

            uiWk = GetUInteger(strData2.Substring(20, 4))                           '033B
            dVal = GetCurrentValue(uiWk, G_CurrentMax.d6thCurrent)
            MF.NumericUpDownCCW6thUnderCurrent.Value = CommonLib.ToRoundIncrement(dVal, MF.NumericUpDownCCW6thUnderCurrent.Increment)

            uiWk = GetUInteger(strData2.Substring(24, 4))                           '033B
            dVal = GetCurrentValue(uiWk, G_CurrentMax.d7thCurrent)
            MF.NumericUpDownCCW7thUnderCurrent.Value = CommonLib.ToRoundIncrement(dVal, MF.NumericUpDownCCW7thUnderCurrent.Increment)

        Catch ex As Exception
            cl.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
            ' The first failing field stops the method; later controls keep their previous values.
            Return -1
        End Try
        Return 0
    End Function

    ''' <summary>
    ''' Builds the request that pairs the slow-start time command with the current-mask time
    ''' command. SetCCWSlowStartTime expects the data strings in that same order.
    ''' </summary>
    Public Function GetStrRequestCCWSlowStartTime() As String
        Dim strRtn As String = String.Empty
        Dim strChkSum As String = String.Empty
        Dim sbSnd As New StringBuilder
        Dim sbAuth As New StringBuilder
        Dim cl As New CommonLib()
        Dim comla As New CommunicationLib()

        '送信電文組み立て
        sbSnd.Append(comla.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbSnd.Append(comla.GetStrCSHex(0))
        sbSnd.Append(cl.ConvertLsbFirst(COMMAND_CCW_SLOW_START_TIME_STRING))

        sbSnd.Append(comla.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbSnd.Append(comla.GetStrCSHex(0))
        sbSnd.Append(cl.ConvertLsbFirst(COMMAND_CCW_CURRENT_MASK_TIME_STRING))

        sbSnd.Append(cl.ConvertLsbFirst(USER_MODE_ADDRESS))

        sbAuth.Append(cl.GetStrNowMinute)
        sbAuth.Append(cl.GetStrNowSecond)
        sbAuth.Append(CommunicationLib.G_strAuth)

        strChkSum = comla.GetStrCheckSum(sbSnd.ToString() & sbAuth.ToString())
        strRtn = sbSnd.ToString() & strChkSum & sbAuth.ToString()

        Return strRtn
    End Function

    ''' <summary>
    ''' Fills the seven slow-start controls from the first string and the seven mask-time controls
    ''' from the second. Each group's Increment is set before any Value is assigned, so the rounding
    ''' uses the new step.
    ''' </summary>
    Public Function SetCCWSlowStartTime(ByVal MF As RalsanexForm, ByVal strData1 As String, ByVal strData2 As String) As Integer
        Dim uiWk As UInteger = 0
        Dim dVal As Double = 0
        Dim dRtn As Double = 0
        Dim cl As New CommonLib()

        Try
            ' The Increments must be assigned before the Values below, because ToRoundIncrement
            ' reads the control's Increment. If the order were reversed, values would be rounded
            ' to the control's previous step.
            MF.NumericUpDownCCW1stSlowstart.Increment = G_dSlowStartIncrement
            MF.NumericUpDownCCW2ndSlowstart.Increment = G_dSlowStartIncrement
            MF.NumericUpDownCCW3rdSlowstart.Increment = G_dSlowStartIncrement
            MF.NumericUpDownCCW4thSlowstart.Increment = G_dSlowStartIncrement
            MF.NumericUpDownCCW5thSlowstart.Increment = G_dSlowStartIncrement
            MF.NumericUpDownCCW6thSlowstart.Increment = G_dSlowStartIncrement
            MF.NumericUpDownCCW7thSlowstart.Increment = G_dSlowStartIncrement

            uiWk = GetUInteger(strData1.Substring(0, 4))                           '033C
            ' Slow-start fields go through GetSlowStartValue rather than GetTimeValue, but they
            ' are still scaled against the G_TimeMax stage maximums.
            dRtn = GetSlowStartValue(uiWk, G_TimeMax.d1stTime)
            MF.NumericUpDownCCW1stSlowstart.Value = CommonLib.ToRoundIncrement(dRtn, MF.NumericUpDownCCW1stSlowstart.Increment)

            uiWk = GetUInteger(strData1.Substring(4, 4))                           '033C
            dRtn = GetSlowStartValue(uiWk, G_TimeMax.d2ndTime)
            MF.NumericUpDownCCW2ndSlowstart.Value = CommonLib.ToRoundIncrement(dRtn, MF.NumericUpDownCCW2ndSlowstart.Increment)

            uiWk = GetUInteger(strData1.Substring(8, 4))                           '033C
            dRtn = GetSlowStartValue(uiWk, G_TimeMax.d3rdTime)
            MF.NumericUpDownCCW3rdSlowstart.Value = CommonLib.ToRoundIncrement(dRtn, MF.NumericUpDownCCW3rdSlowstart.Increment)

            uiWk = GetUInteger(strData1.Substring(12, 4))                           '033C
            dRtn = GetSlowStartValue(uiWk, G_TimeMax.d4thTime)
            MF.NumericUpDownCCW4thSlowstart.Value = CommonLib.ToRoundIncrement(dRtn, MF.NumericUpDownCCW4thSlowstart.Increment)

            uiWk = GetUInteger(strData1.Substring(16, 4))                           '033C
            dRtn = GetSlowStartValue(uiWk, G_TimeMax.d5thTime)
            MF.NumericUpDownCCW5thSlowstart.Value = CommonLib.ToRoundIncrement(dRtn, MF.NumericUpDownCCW5thSlowstart.Increment)

            uiWk = GetUInteger(strData1.Substring(20, 4))                           '033C
            dRtn = GetSlowStartValue(uiWk, G_TimeMax.d6thTime)
            MF.NumericUpDownCCW6thSlowstart.Value = CommonLib.ToRoundIncrement(dRtn, MF.NumericUpDownCCW6thSlowstart.Increment)

            uiWk = GetUInteger(strData1.Substring(24, 4))                           '033C
            dRtn = GetSlowStartValue(uiWk, G_TimeMax.d7thTime)
            MF.NumericUpDownCCW7thSlowstart.Value = CommonLib.ToRoundIncrement(dRtn, MF.NumericUpDownCCW7thSlowstart.Increment)


            ' The mask-time controls get G_dTimeIncrement, not the slow-start increment. The two
            ' groups of controls therefore round to different steps.
            MF.NumericUpDownCCW1stMaskTime.Increment = G_dTimeIncrement
            MF.NumericUpDownCCW2ndMaskTime.Increment = G_dTimeIncrement
            MF.NumericUpDownCCW3rdMaskTime.Increment = G_dTimeIncrement
            MF.NumericUpDownCCW4thMaskTime.Increment = G_dTimeIncrement
            MF.NumericUpDownCCW5thMaskTime.Increment = G_dTimeIncrement
            MF.NumericUpDownCCW6thMaskTime.Increment = G_dTimeIncrement
            MF.NumericUpDownCCW7thMaskTime.Increment = G_dTimeIncrement

            ' The second string has the same 4-character, seven-stage layout and is converted with
            ' GetTimeValue.
            uiWk = GetUInteger(strData2.Substring(0, 4))                           '033D
            dRtn = GetTimeValue(uiWk, G_TimeMax.d1stTime)
            MF.NumericUpDownCCW1stMaskTime.Value = CommonLib.ToRoundIncrement(dRtn, MF.NumericUpDownCCW1stMaskTime.Increment)

            uiWk = GetUInteger(strData2.Substring(4, 4))                           '033D
            dRtn = GetTimeValue(uiWk, G_TimeMax.d2ndTime)
            MF.NumericUpDownCCW2ndMaskTime.Value = CommonLib.ToRoundIncrement(dRtn, MF.NumericUpDownCCW2ndMaskTime.Increment)

            uiWk = GetUInteger(strData2.Substring(8, 4))                           '033D
            dRtn = GetTimeValue(uiWk, G_TimeMax.d3rdTime)
            MF.NumericUpDownCCW3rdMaskTime.Value = CommonLib.ToRoundIncrement(dRtn, MF.NumericUpDownCCW3rdMaskTime.Increment)

            uiWk = GetUInteger(strData2.Substring(12, 4))                           '033D
            dRtn = GetTimeValue(uiWk, G_TimeMax.d4thTime)
            MF.NumericUpDownCCW4thMaskTime.Value = CommonLib.ToRoundIncrement(dRtn, MF.NumericUpDownCCW4thMaskTime.Increment)

            uiWk = GetUInteger(strData2.Substring(16, 4))                           '033D
            dRtn = GetTimeValue(uiWk, G_TimeMax.d5thTime)
            MF.NumericUpDownCCW5thMaskTime.Value = CommonLib.ToRoundIncrement(dRtn, MF.NumericUpDownCCW5thMaskTime.Increment)

            uiWk = GetUInteger(strData2.Substring(20, 4))                           '033D
            dRtn = GetTimeValue(uiWk, G_TimeMax.d6thTime)
            MF.NumericUpDownCCW6thMaskTime.Value = CommonLib.ToRoundIncrement(dRtn, MF.NumericUpDownCCW6thMaskTime.Increment)

            uiWk = GetUInteger(strData2.Substring(24, 4))                           '033D
            dRtn = GetTimeValue(uiWk, G_TimeMax.d7thTime)
            MF.NumericUpDownCCW7thMaskTime.Value = CommonLib.ToRoundIncrement(dRtn, MF.NumericUpDownCCW7thMaskTime.Increment)

        Catch ex As Exception
            cl.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
            ' Returns -1, and the Increments and Values set before the failure stay in place.
            Return -1
        End Try
        Return 0
    End Function

    ''' <summary>
    ''' Builds the request for the phase wait time. Only the first command block names a real
    ''' command constant.
    ''' </summary>
    Public Function GetStrRequestCCWPhaseWaitTime() As String
        Dim strRtn As String = String.Empty
        Dim strChkSum As String = String.Empty
        Dim sbSnd As New StringBuilder
        Dim sbAuth As New StringBuilder
        Dim cl As New CommonLib()
        Dim comla As New CommunicationLib()

        '送信電文組み立て
        sbSnd.Append(comla.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbSnd.Append(comla.GetStrCSHex(0))
        sbSnd.Append(cl.ConvertLsbFirst(COMMAND_CCW_PHASE_WAIT_TIME_STRING))

        sbSnd.Append(comla.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbSnd.Append(comla.GetStrCSHex(0))
        ' The second block carries the literal "FFFF" in place of a command constant. This matches
        ' SetCCWPhaseWaitTime, which takes a single data string.
        sbSnd.Append(cl.ConvertLsbFirst("FFFF"))

        sbSnd.Append(cl.ConvertLsbFirst(USER_MODE_ADDRESS))

        sbAuth.Append(cl.GetStrNowMinute)
        sbAuth.Append(cl.GetStrNowSecond)
        sbAuth.Append(CommunicationLib.G_strAuth)

        strChkSum = comla.GetStrCheckSum(sbSnd.ToString() & sbAuth.ToString())
        strRtn = sbSnd.ToString() & strChkSum & sbAuth.ToString()

        Return strRtn
    End Function

    ''' <summary>
    ''' Fills the seven wait-condition controls from one 28-character string. The Increments are set
    ''' to G_dTimeIncrement first, and each field is then converted with GetTimeValue against its
    ''' stage maximum.
    ''' </summary>
    Public Function SetCCWPhaseWaitTime(ByVal MF As RalsanexForm, ByVal strData As String) As Integer
        Dim uiWk As UInteger = 0
        Dim dVal As Double = 0
        Dim dRtn As Double = 0
        Dim cl As New CommonLib()

        Try
            ' The Increments are assigned before the Values for the same reason as in
            ' SetCCWSlowStartTime: the rounding reads the Increment.
            MF.NumericUpDownCCW1stWaitCondition.Increment = G_dTimeIncrement
            MF.NumericUpDownCCW2ndWaitCondition.Increment = G_dTimeIncrement
            MF.NumericUpDownCCW3rdWaitCondition.Increment = G_dTimeIncrement
            MF.NumericUpDownCCW4thWaitCondition.Increment = G_dTimeIncrement
            MF.NumericUpDownCCW5thWaitCondition.Increment = G_dTimeIncrement
            MF.NumericUpDownCCW6thWaitCondition.Increment = G_dTimeIncrement
            MF.NumericUpDownCCW7thWaitCondition.Increment = G_dTimeIncrement

            ' The offsets run 0 to 24 in steps of 4, with stage n at offset 4 × (n − 1).
            uiWk = GetUInteger(strData.Substring(0, 4))                           '033E
            dRtn = GetTimeValue(uiWk, G_TimeMax.d1stTime)
            MF.NumericUpDownCCW1stWaitCondition.Value = CommonLib.ToRoundIncrement(dRtn, MF.NumericUpDownCCW1stWaitCondition.Increment)

            uiWk = GetUInteger(strData.Substring(4, 4))                           '033E
            dRtn = GetTimeValue(uiWk, G_TimeMax.d2ndTime)
            MF.NumericUpDownCCW2ndWaitCondition.Value = CommonLib.ToRoundIncrement(dRtn, MF.NumericUpDownCCW2ndWaitCondition.Increment)

            uiWk = GetUInteger(strData.Substring(8, 4))                           '033E
            dRtn = GetTimeValue(uiWk, G_TimeMax.d3rdTime)
            MF.NumericUpDownCCW3rdWaitCondition.Value = CommonLib.ToRoundIncrement(dRtn, MF.NumericUpDownCCW3rdWaitCondition.Increment)

            uiWk = GetUInteger(strData.Substring(12, 4))                           '033E
            dRtn = GetTimeValue(uiWk, G_TimeMax.d4thTime)
            MF.NumericUpDownCCW4thWaitCondition.Value = CommonLib.ToRoundIncrement(dRtn, MF.NumericUpDownCCW4thWaitCondition.Increment)

            uiWk = GetUInteger(strData.Substring(16, 4))                           '033E
            dRtn = GetTimeValue(uiWk, G_TimeMax.d5thTime)
            MF.NumericUpDownCCW5thWaitCondition.Value = CommonLib.ToRoundIncrement(dRtn, MF.NumericUpDownCCW5thWaitCondition.Increment)

            uiWk = GetUInteger(strData.Substring(20, 4))                           '033E
            dRtn = GetTimeValue(uiWk, G_TimeMax.d6thTime)
            MF.NumericUpDownCCW6thWaitCondition.Value = CommonLib.ToRoundIncrement(dRtn, MF.NumericUpDownCCW6thWaitCondition.Increment)

            uiWk = GetUInteger(strData.Substring(24, 4))                           '033E
            dRtn = GetTimeValue(uiWk, G_TimeMax.d7thTime)
            MF.NumericUpDownCCW7thWaitCondition.Value = CommonLib.ToRoundIncrement(dRtn, MF.NumericUpDownCCW7thWaitCondition.Increment)

        Catch ex As Exception
            ' On any parsing or control error, the exception is logged and -1 is returned.
            cl.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
            Return -1
        End Try
        Return 0
    End Function

    ''' <summary>
    ''' Builds the request that pairs the basic maintenance command with the counter-setting maximum
    ''' command. The frame layout is the same as in the other request builders.
    ''' </summary>
    Public Function GetStrRequestMaintenanceInfo() As String
        Dim strRtn As String = String.Empty
        Dim strChkSum As String = String.Empty
        Dim sbSnd As New StringBuilder
        Dim sbAuth As New StringBuilder
        Dim cl As New CommonLib()
        Dim comla As New CommunicationLib()

        '送信電文組み立て
        sbSnd.Append(comla.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbSnd.Append(comla.GetStrCSHex(0))
        sbSnd.Append(cl.ConvertLsbFirst(COMMAND_MAINTENANCE_BASIC_STRING))

        sbSnd.Append(comla.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbSnd.Append(comla.GetStrCSHex(0))
        sbSnd.Append(cl.ConvertLsbFirst(COMMAND_MAINTENANCE_COUNT_SETTING_MAX_STRING))

        sbSnd.Append(cl.ConvertLsbFirst(USER_MODE_ADDRESS))

        sbAuth.Append(cl.GetStrNowMinute)
        sbAuth.Append(cl.GetStrNowSecond)
        sbAuth.Append(CommunicationLib.G_strAuth)

        strChkSum = comla.GetStrCheckSum(sbSnd.ToString() & sbAuth.ToString())
        strRtn = sbSnd.ToString() & strChkSum & sbAuth.ToString()

        Return strRtn
    End Function

    ''' <summary>
    ''' Stores the maintenance reply in global variables instead of form controls. The MF argument
    ''' is not read.
    ''' </summary>
    Public Function SetMaintenanceInfo(ByVal MF As RalsanexForm, ByVal strData1 As String, ByVal strData2 As String) As Integer
        Dim cl As New CommonLib()

        Try
            ' The first string holds four 4-character fields at offsets 0, 4, 8 and 12, so it
            ' needs at least 16 characters.
            G_uiSamplingInterval = GetUInteger(strData1.Substring(0, 4))        '0400
            G_uiElecThresholdLevel0to1 = GetUInteger(strData1.Substring(4, 4))  '0400
            G_uiElecThresholdLevel1to2 = GetUInteger(strData1.Substring(8, 4))  '0400
            G_uiElecThresholdLevel2to3 = GetUInteger(strData1.Substring(12, 4)) '0400

            ' The counter maximum is a single 8-character field, so the second string needs at
            ' least 8 characters. Globals assigned before a failure keep their new values.
            G_uiCounterSettingMax = GetUInteger(strData2.Substring(0, 8))       '0401
        Catch ex As Exception
            cl.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
            ' Returns -1 after the failure has been logged.
            Return -1
        End Try
        Return 0
    End Function

    ''' <summary>
    ''' Builds the request that pairs the total motor time command with the total distribution
    ''' command. SetTotalInfo reads their replies in that order.
    ''' </summary>
    Public Function GetStrRequestTotalInfo() As String
        Dim strRtn As String = String.Empty
        Dim strChkSum As String = String.Empty
        Dim sbSnd As New StringBuilder
        Dim sbAuth As New StringBuilder
        Dim cl As New CommonLib()
        Dim comla As New CommunicationLib()

        '送信電文組み立て
        sbSnd.Append(comla.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbSnd.Append(comla.GetStrCSHex(0))
        sbSnd.Append(cl.ConvertLsbFirst(COMMAND_TOTAL_MOTOR_TIME_INFO_STRING))

        sbSnd.Append(comla.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbSnd.Append(comla.GetStrCSHex(0))
        sbSnd.Append(cl.ConvertLsbFirst(COMMAND_TOTAL_ELEC_DIST_INFO_STRING))

        sbSnd.Append(cl.ConvertLsbFirst(USER_MODE_ADDRESS))

        sbAuth.Append(cl.GetStrNowMinute)
        sbAuth.Append(cl.GetStrNowSecond)
        sbAuth.Append(CommunicationLib.G_strAuth)

        strChkSum = comla.GetStrCheckSum(sbSnd.ToString() & sbAuth.ToString())
        strRtn = sbSnd.ToString() & strChkSum & sbAuth.ToString()

        Return strRtn
    End Function

    ''' <summary>
    ''' Copies eight 8-character totals from the two reply strings into globals. The MF argument is
    ''' unused here as well.
    ''' </summary>
    Public Function SetTotalInfo(ByVal MF As RalsanexForm, ByVal strData1 As String, ByVal strData2 As String) As Integer
        Dim cl As New CommonLib()

        Try
            ' The fields are 8 characters wide, at offsets 0, 8, 16 and 24, so each string needs
            ' at least 32 characters. For example, the clutch count is read from characters 16
            ' through 23.
            G_uiTotalMotorDriveCount = GetUInteger(strData1.Substring(0, 8))	'0402
            G_uiTotalMotorDriveTime = GetUInteger(strData1.Substring(8, 8))		'0402
            G_uiTotalClutchCount = GetUInteger(strData1.Substring(16, 8))		'0402
            G_uiTotalWorkOKCount = GetUInteger(strData1.Substring(24, 8))		'0402

            ' The second string has the same four-field, 8-character layout and fills the four
            ' level totals.
            G_dTotalElecDistLevel1 = GetUInteger(strData2.Substring(0, 8))		'0403
            G_dTotalElecDistLevel2 = GetUInteger(strData2.Substring(8, 8))		'0403
            G_dTotalElecDistLevel3 = GetUInteger(strData2.Substring(16, 8))		'0403
            G_dTotalElecDistLevel4 = GetUInteger(strData2.Substring(24, 8))		'0403

        Catch ex As Exception
            cl.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
            ' Returns -1, and the totals assigned before the exception are not restored.
            Return -1
        End Try
        ' 0 means that all eight totals were parsed and stored.
        Return 0

    End Function

End Class
