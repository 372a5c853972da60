' Converts hex data strings into the seven-stage CW error time, error current, slow-start,
' mask-time and phase-wait controls of a RalsanexForm, and builds the request strings that ask for
' those blocks. Each Set method cuts its input into 4-character fields at offsets 0, 4, ..., 24,
' turns each field into an unsigned integer, scales it against that stage's maximum from G_TimeMax
' or G_CurrentMax, and writes it rounded to the control's Increment. A Set method returns 0 when
' every control was written, or logs the exception and returns -1; stages written before the
' failure keep their new values. Each GetStrRequest method appends two zeroed SC/CS headers, each
' followed by a command slot, then the user-mode address. It finishes with a checksum computed
' over that body plus the minute, second and auth pieces that follow it.
Imports System.Text

Partial Public Class UserMode

    'CW Error Time 1st 13 04 00 00 ED FE 00 00 A6 FE 00 00 DC FE 00 00 4D FF 00 00 B2 FE 00 00 17 0D 12 35 36 00
    'CW Error Current 1st 27 01 00 00 7D 01 00 00 37 01 00 00 00 00 00 00 30 03 00 00 97 03 00 00 FE FF 03 00 8E C1 02 04
    Public Function SetCWErrorTime(ByVal MF As RalsanexForm,
                               ByVal strData1 As String,
                               ByVal strData2 As String) As Integer

        ' uiTemp is reused for all fourteen fields. It holds the integer that GetUInteger returns
        ' for one 4-character field until GetTimeValue scales it into dRealValue.
        Dim uiTemp As UInteger = &H0US
        Dim dValue As Double = 0.0
        Dim dRealValue As Double = 0.0
        ' objCommonLib is only used by the Catch block for logging. Rounding goes through the
        ' shared CommonLib.ToRoundIncrement instead.
        Dim objCommonLib As New CommonLib

        ' Fields are read, converted and assigned strictly in order, over stages 1 to 7 and then
        ' under stages 1 to 7. Any exception, such as a short string, a failed conversion or a
        ' value outside a control's range, stops the sequence at that field. Controls already
        ' assigned keep their new values and the rest keep their old ones.
        Try
            'Current Max CW(over)   CW(error)
            '1st Time 1000ms        22 02 00 00
            '2nd Time 1200ms        4C 04 00 00
            '3rd Time 1400ms        76 06 00 00
            '4th Time 1600ms        A0 08 00 00
            '5th Time 1800ms        CA 0A 00 00
            '6th Time 2000ms        F4 0C 00 00
            '7th Time 3100ms        92 18 00 00

            '1st
            uiTemp = GetUInteger(strData1.Substring(0, 4))
            ' strData1 carries the seven over-time stages, stage n at offset 4*(n-1). The 7th
            ' field spans characters 24 to 27, so strData1 needs at least 28 characters. A shorter
            ' string makes Substring throw ArgumentOutOfRangeException, and Nothing makes it throw
            ' NullReferenceException; both are caught below. Each stage is scaled against its own
            ' maximum, here G_TimeMax.d1stTime.
            dRealValue = GetTimeValue(uiTemp, G_TimeMax.d1stTime)
            ' Rounding uses whatever Increment the control already has, because this method never
            ' sets one. The form's configured step therefore decides the precision.
            ' NumericUpDown.Value throws ArgumentOutOfRangeException when the rounded result lies
            ' outside the control's Minimum..Maximum, which ends the method with -1.
            MF.NumericUpDownCW1stOverTime.Value = CommonLib.ToRoundIncrement(dRealValue,
                                                                             Convert.ToDouble(MF.NumericUpDownCW1stOverTime.Increment))
            '2nd
            uiTemp = GetUInteger(strData1.Substring(4, 4))
            ' Stage 2 repeats the stage-1 steps with the offset moved four characters and the
            ' second-stage maximum. Stages 3 to 7 continue the same pattern with offsets 8 to 24
            ' and their own maxima.
            dRealValue = GetTimeValue(uiTemp, G_TimeMax.d2ndTime)
            MF.NumericUpDownCW2ndOverTime.Value = CommonLib.ToRoundIncrement(dRealValue,
                                                                             Convert.ToDouble(MF.NumericUpDownCW2ndOverTime.Increment))
            '3rd
            uiTemp = GetUInteger(strData1.Substring(8, 4))
            dRealValue = GetTimeValue(uiTemp, G_TimeMax.d3rdTime)
            MF.NumericUpDownCW3rdOverTime.Value = CommonLib.ToRoundIncrement(dRealValue,
                                                                              Convert.ToDouble(MF.NumericUpDownCW3rdOverTime.Increment))
            '4th
            uiTemp = GetUInteger(strData1.Substring(12, 4))
            dRealValue = GetTimeValue(uiTemp, G_TimeMax.d4thTime)
            MF.NumericUpDownCW4thOverTime.Value = CommonLib.ToRoundIncrement(dRealValue,
                                                                              Convert.ToDouble(MF.NumericUpDownCW4thOverTime.Increment))
            '5th
            uiTemp = GetUInteger(strData1.Substring(16, 4))
            dRealValue = GetTimeValue(uiTemp, G_TimeMax.d5thTime)
            MF.NumericUpDownCW5thOverTime.Value = CommonLib.ToRoundIncrement(dRealValue,
                                                                              Convert.ToDouble(MF.NumericUpDownCW5thOverTime.Increment))
            '6th
            uiTemp = GetUInteger(strData1.Substring(20, 4))
            dRealValue = GetTimeValue(uiTemp, G_TimeMax.d6thTime)
            MF.NumericUpDownCW6thOverTime.Value = CommonLib.ToRoundIncrement(dRealValue,
                                                                              Convert.ToDouble(MF.NumericUpDownCW6thOverTime.Increment))
            '7th
            uiTemp = GetUInteger(strData1.Substring(24, 4))
            ' The last over-time field uses G_TimeMax.d7thTime. Once it is assigned, all of
            ' strData1 that is used, characters 0 to 27, has been consumed.
            dRealValue = GetTimeValue(uiTemp, G_TimeMax.d7thTime)
            MF.NumericUpDownCW7thOverTime.Value = CommonLib.ToRoundIncrement(dRealValue,
                                                                              Convert.ToDouble(MF.NumericUpDownCW7thOverTime.Increment))

            '1st
            uiTemp = GetUInteger(strData2.Substring(0, 4))
            ' strData2 holds the under-time stages in the same layout as strData1 and is scaled
            ' with the same per-stage maxima. An identical raw field therefore yields the same
            ' time in the over and under controls of a stage.
            dRealValue = GetTimeValue(uiTemp, G_TimeMax.d1stTime)
            MF.NumericUpDownCW1stUnderTime.Value = CommonLib.ToRoundIncrement(dRealValue,
                                                                              Convert.ToDouble(MF.NumericUpDownCW1stUnderTime.Increment))
            '2nd
            uiTemp = GetUInteger(strData2.Substring(4, 4))
            dRealValue = GetTimeValue(uiTemp, G_TimeMax.d2ndTime)
            MF.NumericUpDownCW2ndUnderTime.Value = CommonLib.ToRoundIncrement(dRealValue,
                                                                               Convert.ToDouble(MF.NumericUpDownCW2ndUnderTime.Increment))
            '3rd
            uiTemp = GetUInteger(strData2.Substring(8, 4))
            dRealValue = GetTimeValue(uiTemp, G_TimeMax.d3rdTime)
            MF.NumericUpDownCW3rdUnderTime.Value = CommonLib.ToRoundIncrement(dRealValue,
                                                                               Convert.ToDouble(MF.NumericUpDownCW3rdUnderTime.Increment))
            '4th
            uiTemp = GetUInteger(strData2.Substring(12, 4))
            dRealValue = GetTimeValue(uiTemp, G_TimeMax.d4thTime)
            MF.NumericUpDownCW4thUnderTime.Value = CommonLib.ToRoundIncrement(dRealValue,
                                                                               Convert.ToDouble(MF.NumericUpDownCW4thUnderTime.Increment))
            '5th
            uiTemp = GetUInteger(strData2.Substring(16, 4))
            dRealValue = GetTimeValue(uiTemp, G_TimeMax.d5thTime)
            MF.NumericUpDownCW5thUnderTime.Value = CommonLib.ToRoundIncrement(dRealValue,
                                                                               Convert.ToDouble(MF.NumericUpDownCW5thUnderTime.Increment))
            '6th
            uiTemp = GetUInteger(strData2.Substring(20, 4))
            dRealValue = GetTimeValue(uiTemp, G_TimeMax.d6thTime)
            MF.NumericUpDownCW6thUnderTime.Value = CommonLib.ToRoundIncrement(dRealValue,
                                                                               Convert.ToDouble(MF.NumericUpDownCW6thUnderTime.Increment))
            '7th
            uiTemp = GetUInteger(strData2.Substring(24, 4))
            ' This is the last of the fourteen conversions. Reaching the next line means every
            ' control in both groups accepted its value.
            dRealValue = GetTimeValue(uiTemp, G_TimeMax.d7thTime)
            MF.NumericUpDownCW7thUnderTime.Value = CommonLib.ToRoundIncrement(dRealValue,
                                                                               Convert.ToDouble(MF.NumericUpDownCW7thUnderTime.Increment))
        Catch ex As Exception
            ' GetCurrentMethod().Name gives the enclosing method's name, so the log entry is
            ' tagged with this method. Only the exception message is recorded, not the stage that
            ' failed.
            objCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)

            ' -1 tells the caller the block was not fully applied. The return value alone does not
            ' show which stage failed.
            Return -1
        End Try

        ' 0 is returned only after every field of both strings has been converted and assigned.
        Return 0
    End Function

    ''' <summary>
    ''' Builds the request with the over-current command in the first slot and the under-current
    ''' command in the second. The layout matches the two strings that SetCWErrorCurrent takes,
    ''' strData1 for over and strData2 for under.
    ''' </summary>
    Public Function GetStrRequestCWErrorCurrent() As String
        Dim strData As String = String.Empty
        Dim strCheckSum As String = String.Empty
        ' strSCCS accumulates the body. The body both starts the final string and forms the first
        ' part of the checksum input. strTimeAuth holds the trailing minute, second and auth
        ' pieces, which come after the checksum in the output.
        Dim strSCCS As New StringBuilder
        Dim strTimeAuth As New StringBuilder
        Dim objCommonLib As New CommonLib
        ' commonRalsanex provides the SC/CS header fields and the checksum. objCommonLib provides
        ' the byte-order conversion and the minute and second strings.
        Dim commonRalsanex As New CommunicationLib

        ' All six SC arguments and the single CS argument are zero. Each command slot therefore
        ' starts with an identical zeroed header.
        strSCCS.Append(commonRalsanex.GetStrSCHex(0, 0, 0, 0, 0, 0))

        strSCCS.Append(commonRalsanex.GetStrCSHex(0))
        ' Command constants pass through ConvertLsbFirst before being appended. The body carries
        ' them in the order ConvertLsbFirst produces rather than as the constants are written.
        strSCCS.Append(objCommonLib.ConvertLsbFirst(COMMAND_CW_ERROR_OVER_CURRENT_STRING))

        ' The second slot repeats the zeroed SC and CS header before its own command.
        strSCCS.Append(commonRalsanex.GetStrSCHex(0, 0, 0, 0, 0, 0))

        strSCCS.Append(commonRalsanex.GetStrCSHex(0))

        strSCCS.Append(objCommonLib.ConvertLsbFirst(COMMAND_CW_ERROR_UNDER_CURRENT_STRING))
        ' The user-mode address follows both command slots and is the last piece of the body.
        strSCCS.Append(objCommonLib.ConvertLsbFirst(USER_MODE_ADDRESS))
        strTimeAuth.Append(objCommonLib.GetStrNowMinute())
        strTimeAuth.Append(objCommonLib.GetStrNowSecond())
        ' G_strAuth is reached through the CommunicationLib class, so every builder here appends
        ' the same shared auth value.
        strTimeAuth.Append(CommunicationLib.G_strAuth)
        ' The checksum input is the body followed by the minute, second and auth pieces, even
        ' though those pieces are placed after the checksum. Changing any of them after this line
        ' would leave the checksum not matching the string.
        strCheckSum = commonRalsanex.GetStrCheckSum(strSCCS.ToString() & strTimeAuth.ToString())
        ' Final layout for body B and tail T (minute & second & auth): B & GetStrCheckSum(B & T) &
        ' T.
        strData = strSCCS.ToString & strCheckSum & strTimeAuth.ToString

        Return strData
    End Function

    'CW Error Time 1st 13 04 00 00 ED FE 00 00 A6 FE 00 00 DC FE 00 00 4D FF 00 00 B2 FE 00 00 17 0D 12 35 36 00
    'CW Error Current 1st 27 01 00 00 7D 01 00 00 37 01 00 00 00 00 00 00 30 03 00 00 97 03 00 00 FE FF 03 00 8E C1 02 04
    Public Function SetCWErrorCurrent(ByVal MF As RalsanexForm,
                               ByVal strData1 As String,
                               ByVal strData2 As String) As Integer

        ' uiTemp and dValue carry one field at a time. Here dValue, not dRealValue, receives each
        ' scaled current.
        Dim uiTemp As UInteger = &H0US
        Dim dValue As Double = 0.0
        Dim objCommonLib As New CommonLib

        ' Over-current stages 1 to 7 are assigned first, then under-current stages 1 to 7. An
        ' exception partway leaves the earlier controls updated, as in SetCWErrorTime.
        Try
            'Current Max CW(over)   CW(error)
            '1st     295A     1A 01 00 00
            '2nd     758A     7D 01 00 00
            '3rd     959a     37 01 00 00
            '4th       0a     00 00 00 00
            '5th     301a     30 03 00 00
            '6th     917a     97 03 00 00
            '7th    E31a      FE FF 03 00

            '1st
            uiTemp = GetUInteger(strData1.Substring(0, 4))
            ' Currents are scaled with GetCurrentValue against the G_CurrentMax stage limits
            ' instead of the time conversion. The 4-character fields at offsets 0 to 24 and the
            ' 28-character minimum length are the same as for times.
            dValue = GetCurrentValue(uiTemp, G_CurrentMax.d1stCurrent)
            ' The control's existing Increment is used for rounding, because this method does not
            ' set it. The Value setter rejects results outside the control's Minimum..Maximum.
            MF.NumericUpDownCW1stOverCurrent.Value = CommonLib.ToRoundIncrement(dValue,
                                                                                Convert.ToDouble(MF.NumericUpDownCW1stOverCurrent.Increment))
            '2nd
            uiTemp = GetUInteger(strData1.Substring(4, 4))
            dValue = GetCurrentValue(uiTemp, G_CurrentMax.d2ndCurrent)
            MF.NumericUpDownCW2ndOverCurrent.Value = CommonLib.ToRoundIncrement(dValue,
                                                                                Convert.ToDouble(MF.NumericUpDownCW2ndOverCurrent.Increment))
            '3rd
            uiTemp = GetUInteger(strData1.Substring(8, 4))
            dValue = GetCurrentValue(uiTemp, G_CurrentMax.d3rdCurrent)
            MF.NumericUpDownCW3rdOverCurrent.Value = CommonLib.ToRoundIncrement(dValue,
                                                                                Convert.ToDouble(MF.NumericUpDownCW3rdOverCurrent.Increment))
            '4th
            uiTemp = GetUInteger(strData1.Substring(12, 4))
            dValue = GetCurrentValue(uiTemp, G_CurrentMax.d4thCurrent)
            MF.NumericUpDownCW4thOverCurrent.Value = CommonLib.ToRoundIncrement(dValue,
                                                                                Convert.ToDouble(MF.NumericUpDownCW4thOverCurrent.Increment))
            '5th
            uiTemp = GetUInteger(strData1.Substring(16, 4))
            dValue = GetCurrentValue(uiTemp, G_CurrentMax.d5thCurrent)
            MF.NumericUpDownCW5thOverCurrent.Value = CommonLib.ToRoundIncrement(dValue,
                                                                                Convert.ToDouble(MF.NumericUpDownCW5thOverCurrent.Increment))
            '6th
            uiTemp = GetUInteger(strData1.Substring(20, 4))
            dValue = GetCurrentValue(uiTemp, G_CurrentMax.d6thCurrent)
            MF.NumericUpDownCW6thOverCurrent.Value = CommonLib.ToRoundIncrement(dValue,
                                                                                Convert.ToDouble(MF.NumericUpDownCW6thOverCurrent.Increment))
            '7th
            uiTemp = GetUInteger(strData1.Substring(24, 4))
            dValue = GetCurrentValue(uiTemp, G_CurrentMax.d7thCurrent)
            MF.NumericUpDownCW7thOverCurrent.Value = CommonLib.ToRoundIncrement(dValue,
                                                                                Convert.ToDouble(MF.NumericUpDownCW7thOverCurrent.Increment))

            '1st
            uiTemp = GetUInteger(strData2.Substring(0, 4))
            ' Under-current stages read strData2 with the same offsets and the same per-stage
            ' current maxima as the over-current stages.
            dValue = GetCurrentValue(uiTemp, G_CurrentMax.d1stCurrent)
            MF.NumericUpDownCW1stUnderCurrent.Value = CommonLib.ToRoundIncrement(dValue,
                                                                                  Convert.ToDouble(MF.NumericUpDownCW1stUnderCurrent.Increment))
            '2nd
            uiTemp = GetUInteger(strData2.Substring(4, 4))
            dValue = GetCurrentValue(uiTemp, G_CurrentMax.d2ndCurrent)
            MF.NumericUpDownCW2ndUnderCurrent.Value = CommonLib.ToRoundIncrement(dValue,
                                                                                  Convert.ToDouble(MF.NumericUpDownCW2ndUnderCurrent.Increment))
            '3rd
            uiTemp = GetUInteger(strData2.Substring(8, 4))
            dValue = GetCurrentValue(uiTemp, G_CurrentMax.d3rdCurrent)
            MF.NumericUpDownCW3rdUnderCurrent.Value = CommonLib.ToRoundIncrement(dValue,
                                                                                  Convert.ToDouble(MF.NumericUpDownCW3rdUnderCurrent.Increment))
            '4th
            uiTemp = GetUInteger(strData2.Substring(12, 4))
            dValue = GetCurrentValue(uiTemp, G_CurrentMax.d4thCurrent)
            MF.NumericUpDownCW4thUnderCurrent.Value = CommonLib.ToRoundIncrement(dValue,
                                                                                  Convert.ToDouble(MF.NumericUpDownCW4thUnderCurrent.Increment))
            '5th
            uiTemp = GetUInteger(strData2.Substring(16, 4))
            dValue = GetCurrentValue(uiTemp, G_CurrentMax.d5thCurrent)
            MF.NumericUpDownCW5thUnderCurrent.Value = CommonLib.ToRoundIncrement(dValue,
                                                                                  Convert.ToDouble(MF.NumericUpDownCW5thUnderCurrent.Increment))
            '6th
            uiTemp = GetUInteger(strData2.Substring(20, 4))
            dValue = GetCurrentValue(uiTemp, G_CurrentMax.d6thCurrent)
            MF.NumericUpDownCW6thUnderCurrent.Value = CommonLib.ToRoundIncrement(dValue,
                                                                                  Convert.ToDouble(MF.NumericUpDownCW6thUnderCurrent.Increment))
            '7th
            uiTemp = GetUInteger(strData2.Substring(24, 4))
            dValue = GetCurrentValue(uiTemp, G_CurrentMax.d7thCurrent)
            MF.NumericUpDownCW7thUnderCurrent.Value = CommonLib.ToRoundIncrement(dValue,
                                                                                  Convert.ToDouble(MF.NumericUpDownCW7thUnderCurrent.Increment))
        Catch ex As Exception
            ' The failure is logged under this method's name with only the exception message.
            objCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)

            ' -1 means the current block was only partly applied or not at all.
            Return -1
        End Try

        ' 0 means all fourteen current controls were assigned.
        Return 0
    End Function

    ''' <summary>
    ''' Builds the request with the slow-start time command in the first slot and the current mask
    ''' time command in the second. This is the order in which SetCWSlowStartTime converts its
    ''' strData1 and strData2.
    ''' </summary>
    Public Function GetStrRequestCWSlowStartTime() As String
        Dim strData As String = String.Empty
        Dim strCheckSum As String = String.Empty
        Dim strSCCS As New StringBuilder
        Dim strTimeAuth As New StringBuilder
        Dim objCommonLib As New CommonLib
        Dim commonRalsanex As New CommunicationLib

        ' The same zeroed SC/CS header precedes each command slot, as in the other builders.
        strSCCS.Append(commonRalsanex.GetStrSCHex(0, 0, 0, 0, 0, 0))
        strSCCS.Append(commonRalsanex.GetStrCSHex(0))

        strSCCS.Append(objCommonLib.ConvertLsbFirst(COMMAND_CW_SLOW_START_TIME_STRING))

        strSCCS.Append(commonRalsanex.GetStrSCHex(0, 0, 0, 0, 0, 0))
        strSCCS.Append(commonRalsanex.GetStrCSHex(0))

        ' The mask-time command fills the second slot, just before the user-mode address.
        strSCCS.Append(objCommonLib.ConvertLsbFirst(COMMAND_CW_CURRENT_MASK_TIME_STRING))
        strSCCS.Append(objCommonLib.ConvertLsbFirst(USER_MODE_ADDRESS))

        strTimeAuth.Append(objCommonLib.GetStrNowMinute())
        strTimeAuth.Append(objCommonLib.GetStrNowSecond())
        strTimeAuth.Append(CommunicationLib.G_strAuth)
        ' The checksum again covers body plus minute, second and auth, and is inserted between
        ' them in the result.
        strCheckSum = commonRalsanex.GetStrCheckSum(strSCCS.ToString() & strTimeAuth.ToString())
        strData = strSCCS.ToString & strCheckSum & strTimeAuth.ToString

        Return strData
    End Function

    'SS 00 00 67 BA 00 00 BC BA D9 00 00 2A BB 00 00 1C C3 00 00 1A C3 00 00 18 C3 00 00 16 C3 12 35 36 00
    'CMT DC FE 00 00 4D FF 00 00 B2 FE 00 00 B2 FE 00 00 B2 FE 00 00 B2 FE 00 00 BE 00 00 00 20 80 00 00 20 8D 12 35 36 00
    Public Function SetCWSlowStartTime(ByVal MF As RalsanexForm,
                               ByVal strData1 As String,
                               ByVal strData2 As String) As Integer

        ' dRealValue carries each converted slow-start or mask time before rounding.
        Dim uiTemp As UInteger = &H0US
        Dim dValue As Double = 0.0
        Dim dRealValue As Double = 0.0
        Dim objCommonLib As New CommonLib

        ' Every Increment in a group is set before any Value in that group is written. The
        ' rounding reads back each control's Increment, so assigning values first would round with
        ' the form's previous step. Slow-start controls get G_dSlowStartIncrement and mask-time
        ' controls get G_dTimeIncrement.
        Try
            'Slow Start 	CMT		Slow Start BWD Value
            '1st	0%~600%	    0%~0xFFFF	0%~16.67%	
            '2nd	0%~600%	    0%~0xFFFF	0%~16.67%	
            '3rd	0%~600%	    0%~0xFFFF	0%~16.67%	
            '4th	0%~600%	    0%~0xFFFF	0%~16.67%	
            '5th	0%~600%	    0%~0xFFFF	0%~16.67%	
            '6th	0%~600%	    0%~0xFFFF	0%~16.67%	
            '7th	0%~600%	    0%~0xFFFF	0%~16.67%	
            MF.NumericUpDownCW1stSlowstart.Increment = G_dSlowStartIncrement
            MF.NumericUpDownCW2ndSlowstart.Increment = G_dSlowStartIncrement
            MF.NumericUpDownCW3rdSlowstart.Increment = G_dSlowStartIncrement
            MF.NumericUpDownCW4thSlowstart.Increment = G_dSlowStartIncrement
            MF.NumericUpDownCW5thSlowstart.Increment = G_dSlowStartIncrement
            MF.NumericUpDownCW6thSlowstart.Increment = G_dSlowStartIncrement
            MF.NumericUpDownCW7thSlowstart.Increment = G_dSlowStartIncrement

            '1st
            uiTemp = GetUInteger(strData1.Substring(0, 4))
            ' Slow-start fields come from strData1 and are converted with GetSlowStartValue, but
            ' still scaled against the G_TimeMax stage maxima. Stage n is read at offset 4*(n-1).
            dRealValue = GetSlowStartValue(uiTemp, G_TimeMax.d1stTime)
            ' The rounding step here is G_dSlowStartIncrement, since that was just assigned to
            ' this control's Increment.
            MF.NumericUpDownCW1stSlowstart.Value = CommonLib.ToRoundIncrement(dRealValue,
                                                                       Convert.ToDouble(MF.NumericUpDownCW1stSlowstart.Increment))
            '2nd
            uiTemp = GetUInteger(strData1.Substring(4, 4))
            dRealValue = GetSlowStartValue(uiTemp, G_TimeMax.d2ndTime)
            MF.NumericUpDownCW2ndSlowstart.Value = CommonLib.ToRoundIncrement(dRealValue,
                                                                       Convert.ToDouble(MF.NumericUpDownCW2ndSlowstart.Increment))
            '3rd
            uiTemp = GetUInteger(strData1.Substring(8, 4))
            dRealValue = GetSlowStartValue(uiTemp, G_TimeMax.d3rdTime)
            MF.NumericUpDownCW3rdSlowstart.Value = CommonLib.ToRoundIncrement(dRealValue,
                                                                       Convert.ToDouble(MF.NumericUpDownCW3rdSlowstart.Increment))
            '4th
            uiTemp = GetUInteger(strData1.Substring(12, 4))
            dRealValue = GetSlowStartValue(uiTemp, G_TimeMax.d4thTime)
            MF.NumericUpDownCW4thSlowstart.Value = CommonLib.ToRoundIncrement(dRealValue,
                                                                       Convert.ToDouble(MF.NumericUpDownCW4thSlowstart.Increment))
            '5th
            uiTemp = GetUInteger(strData1.Substring(16, 4))
            dRealValue = GetSlowStartValue(uiTemp, G_TimeMax.d5thTime)
            MF.NumericUpDownCW5thSlowstart.Value = CommonLib.ToRoundIncrement(dRealValue,
                                                                       Convert.ToDouble(MF.NumericUpDownCW5thSlowstart.Increment))
            '6th
            uiTemp = GetUInteger(strData1.Substring(20, 4))
            dRealValue = GetSlowStartValue(uiTemp, G_TimeMax.d6thTime)
            MF.NumericUpDownCW6thSlowstart.Value = CommonLib.ToRoundIncrement(dRealValue,
                                                                       Convert.ToDouble(MF.NumericUpDownCW6thSlowstart.Increment))
            '7th
            uiTemp = GetUInteger(strData1.Substring(24, 4))
            dRealValue = GetSlowStartValue(uiTemp, G_TimeMax.d7thTime)
            MF.NumericUpDownCW7thSlowstart.Value = CommonLib.ToRoundIncrement(dRealValue,
                                                                       Convert.ToDouble(MF.NumericUpDownCW7thSlowstart.Increment))

            'Mask Time 0.0~3.0(s)  BWD Value 0x00000000~0x028F   	
            '1st    0.000~0.072 	0x00000000~0x0015
            '2nd    0.000~0.200 	0x00000000~0x003A
            '3rd    0.000~0.312 	0x00000000~0x005D
            '4th    0.000~0.496 	0x00000000~0x0093
            '5th    0.000~0.680 	0x00000000~0x00C8
            '6th    0.000~0.800 	0x00000000~0x00EC
            '7th    0.000~1.096 	0x00000000~0x0147

            MF.NumericUpDownCW1stMaskTime.Increment = G_dTimeIncrement
            ' Mask-time controls use G_dTimeIncrement rather than the slow-start step, so their
            ' rounding follows the time increment. The first mask control receives it in the
            ' unnumbered line just above.
            MF.NumericUpDownCW2ndMaskTime.Increment = G_dTimeIncrement
            MF.NumericUpDownCW3rdMaskTime.Increment = G_dTimeIncrement
            MF.NumericUpDownCW4thMaskTime.Increment = G_dTimeIncrement
            MF.NumericUpDownCW5thMaskTime.Increment = G_dTimeIncrement
            MF.NumericUpDownCW6thMaskTime.Increment = G_dTimeIncrement
            MF.NumericUpDownCW7thMaskTime.Increment = G_dTimeIncrement

            '082F    1440    1
            '096B    1440    1.05
            '0AA7    1440    1.1
            '118F    1440    2.05
            '137B    1440    2.2
            '14A7    1440    2.5

            '1st
            uiTemp = GetUInteger(strData2.Substring(0, 4))
            ' Mask times come from strData2 and are converted with GetTimeValue against the same
            ' per-stage G_TimeMax maxima as the error times.
            dRealValue = GetTimeValue(uiTemp, G_TimeMax.d1stTime)

            ' Stage 1 caps its rounded value with Math.Min at G_TimeMax.d1stTime. Rounding up to
            ' the next increment therefore cannot push it above that stage's maximum. Stages 2 to
            ' 7 below assign their rounded value directly.
            MF.NumericUpDownCW1stMaskTime.Value = Math.Min(CommonLib.ToRoundIncrement(dRealValue,
                                                                   Convert.ToDouble(MF.NumericUpDownCW1stMaskTime.Increment)),
                                                                   G_TimeMax.d1stTime)
            '2nd
            uiTemp = GetUInteger(strData2.Substring(4, 4))
            dRealValue = GetTimeValue(uiTemp, G_TimeMax.d2ndTime)
            MF.NumericUpDownCW2ndMaskTime.Value = CommonLib.ToRoundIncrement(dRealValue,
                                                                 Convert.ToDouble(MF.NumericUpDownCW2ndMaskTime.Increment))
            '3rd
            uiTemp = GetUInteger(strData2.Substring(8, 4))
            dRealValue = GetTimeValue(uiTemp, G_TimeMax.d3rdTime)
            MF.NumericUpDownCW3rdMaskTime.Value = CommonLib.ToRoundIncrement(dRealValue,
                                                                Convert.ToDouble(MF.NumericUpDownCW3rdMaskTime.Increment))
            '4th
            uiTemp = GetUInteger(strData2.Substring(12, 4))
            dRealValue = GetTimeValue(uiTemp, G_TimeMax.d4thTime)
            MF.NumericUpDownCW4thMaskTime.Value = CommonLib.ToRoundIncrement(dRealValue,
                                                                Convert.ToDouble(MF.NumericUpDownCW4thMaskTime.Increment))
            '5th
            uiTemp = GetUInteger(strData2.Substring(16, 4))
            dRealValue = GetTimeValue(uiTemp, G_TimeMax.d5thTime)
            MF.NumericUpDownCW5thMaskTime.Value = CommonLib.ToRoundIncrement(dRealValue,
                                                                Convert.ToDouble(MF.NumericUpDownCW5thMaskTime.Increment))
            '6th
            uiTemp = GetUInteger(strData2.Substring(20, 4))
            dRealValue = GetTimeValue(uiTemp, G_TimeMax.d6thTime)
            MF.NumericUpDownCW6thMaskTime.Value = CommonLib.ToRoundIncrement(dRealValue,
                                                                Convert.ToDouble(MF.NumericUpDownCW6thMaskTime.Increment))
            '7th
            uiTemp = GetUInteger(strData2.Substring(24, 4))
            dRealValue = GetTimeValue(uiTemp, G_TimeMax.d7thTime)
            MF.NumericUpDownCW7thMaskTime.Value = CommonLib.ToRoundIncrement(dRealValue,
                                                                Convert.ToDouble(MF.NumericUpDownCW7thMaskTime.Increment))
        Catch ex As Exception
            ' The log entry is tagged with this method's name.
            objCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)

            ' -1 can follow after some slow-start or mask-time controls, including their
            ' Increments, were already changed.
            Return -1
        End Try

        ' 0 means all seven slow-start and all seven mask-time controls were assigned.
        Return 0
    End Function

    ''' <summary>
    ''' Builds the request with the phase-wait time command in the first slot.
    ''' </summary>
    Public Function GetStrRequestCWPhaseWaitTime() As String
        Dim strData As String = String.Empty
        Dim strCheckSum As String = String.Empty
        Dim strSCCS As New StringBuilder
        Dim strTimeAuth As New StringBuilder
        Dim objCommonLib As New CommonLib
        Dim commonRalsanex As New CommunicationLib

        strSCCS.Append(commonRalsanex.GetStrSCHex(0, 0, 0, 0, 0, 0))
        strSCCS.Append(commonRalsanex.GetStrCSHex(0))

        strSCCS.Append(objCommonLib.ConvertLsbFirst(COMMAND_CW_PHASE_WAIT_TIME_STRING))

        strSCCS.Append(commonRalsanex.GetStrSCHex(0, 0, 0, 0, 0, 0))
        strSCCS.Append(commonRalsanex.GetStrCSHex(0))
        ' The second slot carries the literal FFFF, passed through ConvertLsbFirst like the
        ' command constants. It takes the place the other builders fill with a second command
        ' constant.
        strSCCS.Append(objCommonLib.ConvertLsbFirst("FFFF"))

        strSCCS.Append(objCommonLib.ConvertLsbFirst(USER_MODE_ADDRESS))

        ' Minute, second and auth follow the body and also feed the checksum below.
        strTimeAuth.Append(objCommonLib.GetStrNowMinute())
        strTimeAuth.Append(objCommonLib.GetStrNowSecond())
        strTimeAuth.Append(CommunicationLib.G_strAuth)
        strCheckSum = commonRalsanex.GetStrCheckSum(strSCCS.ToString() & strTimeAuth.ToString())
        strData = strSCCS.ToString & strCheckSum & strTimeAuth.ToString

        Return strData
    End Function

    'SS 00 00 67 BA 00 00 BC BA D9 00 00 2A BB 00 00 1C C3 00 00 1A C3 00 00 18 C3 00 00 16 C3 12 35 36 00
    'CMT DC FE 00 00 4D FF 00 00 B2 FE 00 00 B2 FE 00 00 B2 FE 00 00 B2 FE 00 00 BE 00 00 00 20 80 00 00 20 8D 12 35 36 00
    Public Function SetCWPhaseWaitTime(ByVal MF As RalsanexForm,
                               ByVal strData As String) As Integer

        ' This setter takes a single data string rather than two.
        Dim uiTemp As UInteger = &H0US
        Dim dRealValue As Double = 0.0
        Dim objCommonLib As New CommonLib

        ' All seven wait-condition Increments are set to G_dTimeIncrement before any value is
        ' written, because each value is rounded with the control's Increment. An exception
        ' afterwards leaves the new Increments in place even if no value was assigned.
        Try

            'Phase Wait Condition
            'DC FE 00 00
            '4D FF 00 00 B2 FE 00 00 B2 FE 00 00 B2 FE 00 00 B2 FE 00 00 BE 00 00 00 20 80 00 00 20 8D 12 35 36 00

            'CMT	Time BWD Value
            '0.0~1.292(s)	0x00000000~0x0305 

            MF.NumericUpDownCW1stWaitCondition.Increment = G_dTimeIncrement
            MF.NumericUpDownCW2ndWaitCondition.Increment = G_dTimeIncrement
            MF.NumericUpDownCW3rdWaitCondition.Increment = G_dTimeIncrement
            MF.NumericUpDownCW4thWaitCondition.Increment = G_dTimeIncrement
            MF.NumericUpDownCW5thWaitCondition.Increment = G_dTimeIncrement
            MF.NumericUpDownCW6thWaitCondition.Increment = G_dTimeIncrement
            MF.NumericUpDownCW7thWaitCondition.Increment = G_dTimeIncrement
            '1st
            uiTemp = GetUInteger(strData.Substring(0, 4))
            ' All seven wait-condition stages come from strData, four characters each at offsets 0
            ' to 24. It therefore needs at least 28 characters, and each stage is scaled against
            ' its G_TimeMax maximum.
            dRealValue = GetTimeValue(uiTemp, G_TimeMax.d1stTime)
            ' Rounding here uses G_dTimeIncrement, just assigned above, and the control's range
            ' still limits what Value accepts.
            MF.NumericUpDownCW1stWaitCondition.Value = CommonLib.ToRoundIncrement(dRealValue,
                                                                                   Convert.ToDouble(MF.NumericUpDownCW1stWaitCondition.Increment))
            '2nd
            uiTemp = GetUInteger(strData.Substring(4, 4))
            dRealValue = GetTimeValue(uiTemp, G_TimeMax.d2ndTime)
            MF.NumericUpDownCW2ndWaitCondition.Value = CommonLib.ToRoundIncrement(dRealValue,
                                                                                   Convert.ToDouble(MF.NumericUpDownCW2ndWaitCondition.Increment))
            '3rd
            uiTemp = GetUInteger(strData.Substring(8, 4))
            dRealValue = GetTimeValue(uiTemp, G_TimeMax.d3rdTime)
            MF.NumericUpDownCW3rdWaitCondition.Value = CommonLib.ToRoundIncrement(dRealValue,
                                                                                   Convert.ToDouble(MF.NumericUpDownCW3rdWaitCondition.Increment))
            '4th
            uiTemp = GetUInteger(strData.Substring(12, 4))
            dRealValue = GetTimeValue(uiTemp, G_TimeMax.d4thTime)
            MF.NumericUpDownCW4thWaitCondition.Value = CommonLib.ToRoundIncrement(dRealValue,
                                                                                   Convert.ToDouble(MF.NumericUpDownCW4thWaitCondition.Increment))
            '5th
            uiTemp = GetUInteger(strData.Substring(16, 4))
            dRealValue = GetTimeValue(uiTemp, G_TimeMax.d5thTime)
            MF.NumericUpDownCW5thWaitCondition.Value = CommonLib.ToRoundIncrement(dRealValue,
                                                                                   Convert.ToDouble(MF.NumericUpDownCW5thWaitCondition.Increment))
            '6th
            uiTemp = GetUInteger(strData.Substring(20, 4))
            dRealValue = GetTimeValue(uiTemp, G_TimeMax.d6thTime)
            MF.NumericUpDownCW6thWaitCondition.Value = CommonLib.ToRoundIncrement(dRealValue,
                                                                                   Convert.ToDouble(MF.NumericUpDownCW6thWaitCondition.Increment))
            '7th
            uiTemp = GetUInteger(strData.Substring(24, 4))
            ' The 7th stage reads characters 24 to 27, the last ones this method uses.
            dRealValue = GetTimeValue(uiTemp, G_TimeMax.d7thTime)
            MF.NumericUpDownCW7thWaitCondition.Value = CommonLib.ToRoundIncrement(dRealValue,
                                                                                   Convert.ToDouble(MF.NumericUpDownCW7thWaitCondition.Increment))

        Catch ex As Exception
            ' The failure is logged under this method's name with the exception message only.
            objCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)

            ' -1 means some wait-condition controls may already hold new values.
            Return -1
        End Try

        ' 0 means all seven wait-condition controls were assigned.
        Return 0
    End Function

    ''' <summary>
    ''' Builds the request with the CCW function command in the first slot and the CCW speed status
    ''' command in the second. The header, address, checksum and auth layout is the same as in the
    ''' CW builders.
    ''' </summary>
    Public Function GetStrRequestCCWFunction() As String
        Dim strData As String = String.Empty
        Dim strCheckSum As String = String.Empty
        Dim strSCCS As New StringBuilder
        Dim strTimeAuth As New StringBuilder
        Dim objCommonLib As New CommonLib
        Dim commonRalsanex As New CommunicationLib

        strSCCS.Append(commonRalsanex.GetStrSCHex(0, 0, 0, 0, 0, 0))

        strSCCS.Append(commonRalsanex.GetStrCSHex(0))
        ' The first command is converted with ConvertLsbFirst like every other command constant
        ' here.
        strSCCS.Append(objCommonLib.ConvertLsbFirst(COMMAND_CCW_FUNCTION_STRING))

        strSCCS.Append(commonRalsanex.GetStrSCHex(0, 0, 0, 0, 0, 0))

        strSCCS.Append(commonRalsanex.GetStrCSHex(0))

        ' The speed status command fills the second slot, directly before the user-mode address.
        strSCCS.Append(objCommonLib.ConvertLsbFirst(COMMAND_CCW_SPEED_STATUS_STRING))
        strSCCS.Append(objCommonLib.ConvertLsbFirst(USER_MODE_ADDRESS))
        strTimeAuth.Append(objCommonLib.GetStrNowMinute())
        strTimeAuth.Append(objCommonLib.GetStrNowSecond())
        strTimeAuth.Append(CommunicationLib.G_strAuth)
        ' As in every builder here, the checksum covers body plus minute, second and auth, and the
        ' result places it between them.
        strCheckSum = commonRalsanex.GetStrCheckSum(strSCCS.ToString() & strTimeAuth.ToString())
        strData = strSCCS.ToString & strCheckSum & strTimeAuth.ToString

        Return strData
    End Function

End Class
