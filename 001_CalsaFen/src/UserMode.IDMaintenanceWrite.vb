' Decodes fixed-width fields from received data into global limits and into the mask-time controls
' on the main form, and builds the hex request strings that write the ID, tool number, control
' number and maintenance settings. The Set functions cut 4-character fields by offset, convert
' them with GetUInteger, scale them, then store or display them, returning 0 on success and -1
' after logging a failure. All four GetStrRequest...Write functions build one frame layout: a
' command header, the user-mode address, then a parameter block led by the current minute, second
' and auth value. A checksum over header plus parameters sits between the two. Option Compare Text
' makes = and Like on strings case-insensitive here, but String.Equals calls stay ordinal and
' case-sensitive.
Option Compare Text

Partial Public Class UserMode


    '
    '   Ұ䷲Ұ͸ į
    '
    '   None
    '
    '   Nothing
    '
    '   Ұ͸ ұ   Ұ
    Public Function SetRetriggerDelayMaxMin(ByVal MF As RalsanexForm, ByVal strData As String) As Integer
        ' Stays 0 unless an error path returns -1 directly, so reaching the end always means
        ' success.
        Dim iRet As Integer = 0

        Dim iRes As Integer
        Dim uiParam As UInt32 = 0
        Dim cmLib As New CommonLib

        Try
            ' strData must hold at least 8 characters, the max field at 0-3 and the min field at
            ' 4-7; a shorter string makes Substring throw, which the Catch logs and turns into -1.
            uiParam = GetUInteger(strData.Substring(0, 4))
            If uiParam = ULong.MaxValue Then
                cmLib.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod().Name, "Retrigger Delay Max GetInteger error", strData)
                Return -1
            End If
            ' The "/" operator yields a Double, so the raw count is scaled to thousandths: a field
            ' that decodes to 2500 stores 2.5.
            G_dRetriggerDelayMax = uiParam / 1000

            uiParam = GetUInteger(strData.Substring(4, 4))
            If uiParam = ULong.MaxValue Then
                cmLib.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod().Name, "Retrigger Delay Min GetInteger error", strData)
                Return -1
            End If
            G_dRetriggerDelayMin = uiParam / 1000

            ' With both gear ratio values at zero the limits are kept in the globals but the form
            ' control is left unchanged, and the call still reports success.
            If ModelList.G_dGearRationFile = 0 And G_dGearRation = 0 Then          '̬򱲹
                Return 0
            End If

            ' NumericUpDown keeps Minimum <= Maximum by moving the other bound, and clamps Value
            ' into the range, so setting Maximum before Minimum decides which bound gets pushed
            ' when the new range does not overlap the old one.
            MF.NumericUpDownRetriggerDelay.Maximum = G_dRetriggerDelayMax
            MF.NumericUpDownRetriggerDelay.Minimum = G_dRetriggerDelayMin

        Catch ex As Exception
            ' Any exception, including a short strData or a form property rejecting the value,
            ' ends here with the message logged and -1 returned.
            cmLib.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod().Name, ex.Message, String.Empty)
            Return -1
        End Try

        Return iRet
    End Function

    '
    '   ٷӯӭ׹ Max/Min 软
    '
    '   None
    '
    '   Nothing
    '
    '   ٷӯӭ׹ ұ   Ұ
    Public Function SetGearRationMaxMin(ByVal MF As RalsanexForm, ByVal strData As String) As Integer
        ' Set only on the normal path; the early return for zero gear ratios and the final return
        ' both give 0.
        Dim iRet As Integer = 0

        Dim uiParam As UInt32 = 0
        Dim cmLib As New CommonLib

        Try

            ' Same 8-character layout as the retrigger delay data: max field at 0-3, min field at
            ' 4-7.
            uiParam = GetUInteger(strData.Substring(0, 4))
            If uiParam = ULong.MaxValue Then
                cmLib.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod().Name, "Gear Ration Max GetInteger error", strData)
                Return -1
            End If
            ' Scaled to hundredths here, not thousandths: a field decoding to 350 stores 3.5.
            G_dGearRationMax = uiParam / 100

            uiParam = GetUInteger(strData.Substring(4, 4))
            If uiParam = ULong.MaxValue Then
                cmLib.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod().Name, "Gear Ration Min GetInteger error", strData)
                Return -1
            End If
            G_dGearRationMin = uiParam / 100

            ' Unlike the retrigger delay function, nothing follows this check, so both branches
            ' end with 0 and only the stored globals matter.
            If ModelList.G_dGearRationFile = 0 And G_dGearRation = 0 Then          '̬򱲹
                Return 0
            End If

        Catch ex As Exception
            ' A failure can happen after G_dGearRationMax is already updated, leaving the max
            ' changed while the min keeps its old value.
            cmLib.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod().Name, ex.Message, String.Empty)
            Return -1
        End Try

        Return iRet
    End Function

    '
    '   ůŰӫ软
    '
    '   None
    '
    '   Nothing
    '
    '   ůŰӫ ұ     Ұ
    Public Function SetCWMaskTime(ByVal strData) As Integer
        ' Reused for each of the seven fields; every field is decoded into its own local before
        ' any control is touched.
        Dim uiParam As UInt32 = 0
        Dim dCW1stMaskTime As Double = 0
        Dim dCW2ndMaskTime As Double = 0
        Dim dCW3rdMaskTime As Double = 0
        Dim dCW4thMaskTime As Double = 0
        Dim dCW5thMaskTime As Double = 0
        Dim dCW6thMaskTime As Double = 0
        Dim dCW7thMaskTime As Double = 0

        Dim cmLib As New CommonLib

        Try
            ' ěŰӫĀ (2)
            uiParam = GetUInteger(strData.Substring(0, 4))                          'bytesData(4)
            ' The raw value is paired with the matching entry of G_CurrentMaskTimeMax so
            ' GetMaskTimeValue can produce a time tied to that slot's current maximum.
            dCW1stMaskTime = GetMaskTimeValue(uiParam, _
                                              G_CurrentMaskTimeMax.d1stTime)        'ı(uiParam)

            'ͱŰӫĀ (3)
            uiParam = GetUInteger(strData.Substring(4, 4))                          'bytesData(4)
            dCW2ndMaskTime = GetMaskTimeValue(uiParam, _
                                              G_CurrentMaskTimeMax.d2ndTime)        'ı(uiParam)

            'ϸŰӫĀ (4)
            uiParam = GetUInteger(strData.Substring(8, 4))                          'bytesData(4)
            dCW3rdMaskTime = GetMaskTimeValue(uiParam, _
                                              G_CurrentMaskTimeMax.d3rdTime)        'ı(uiParam)

            'ĸŰӫĀ (5)
            uiParam = GetUInteger(strData.Substring(12, 4))                         'bytesData(4)
            dCW4thMaskTime = GetMaskTimeValue(uiParam, _
                                              G_CurrentMaskTimeMax.d4thTime)        'ı(uiParam)

            '帲ŰӫĀ (6) (15.Dask6000SeriesĿݱꬾ߭)
            uiParam = GetUInteger(strData.Substring(16, 4))                         'bytesData(4)
            dCW5thMaskTime = GetMaskTimeValue(uiParam, _
                                              G_CurrentMaskTimeMax.d5thTime)        'ı(uiParam)

            'ŰӫĀ (8)
            uiParam = GetUInteger(strData.Substring(20, 4))                         'bytesData(4)
            dCW6thMaskTime = GetMaskTimeValue(uiParam, _
                                              G_CurrentMaskTimeMax.d6thTime)        'ı(uiParam)

            'ȸŰӫĀ (9)
            uiParam = GetUInteger(strData.Substring(24, 4))                         'bytesData(4)
            dCW7thMaskTime = GetMaskTimeValue(uiParam, _
                                              G_CurrentMaskTimeMax.d7thTime)        'ı(uiParam)


            '
            '   षӫӫМ䏲ŰӫڱֶƲ ü
            '
            RalsanexForm.NumericUpDownCW1stMaskTime.Maximum = G_CurrentMaskTimeMax.d1stTime
            ' All seven maxima are set before any Value, because assigning a Value above the
            ' control's current Maximum throws ArgumentOutOfRangeException.
            RalsanexForm.NumericUpDownCW2ndMaskTime.Maximum = G_CurrentMaskTimeMax.d2ndTime
            RalsanexForm.NumericUpDownCW3rdMaskTime.Maximum = G_CurrentMaskTimeMax.d3rdTime
            RalsanexForm.NumericUpDownCW4thMaskTime.Maximum = G_CurrentMaskTimeMax.d4thTime
            RalsanexForm.NumericUpDownCW5thMaskTime.Maximum = G_CurrentMaskTimeMax.d5thTime
            RalsanexForm.NumericUpDownCW6thMaskTime.Maximum = G_CurrentMaskTimeMax.d6thTime
            RalsanexForm.NumericUpDownCW7thMaskTime.Maximum = G_CurrentMaskTimeMax.d7thTime
            ' Each decoded time is passed through CommonLib.ToRoundIncrement with that control's
            ' own Increment before being assigned, and the controls are reached through
            ' RalsanexForm directly rather than through a passed-in form.
            RalsanexForm.NumericUpDownCW1stMaskTime.Value = CommonLib.ToRoundIncrement(dCW1stMaskTime, _
                                            RalsanexForm.NumericUpDownCW1stMaskTime.Increment)
            RalsanexForm.NumericUpDownCW2ndMaskTime.Value = CommonLib.ToRoundIncrement(dCW2ndMaskTime, _
                                            RalsanexForm.NumericUpDownCW2ndMaskTime.Increment)
            RalsanexForm.NumericUpDownCW3rdMaskTime.Value = CommonLib.ToRoundIncrement(dCW3rdMaskTime, _
                                            RalsanexForm.NumericUpDownCW3rdMaskTime.Increment)
            RalsanexForm.NumericUpDownCW4thMaskTime.Value = CommonLib.ToRoundIncrement(dCW4thMaskTime, _
                                            RalsanexForm.NumericUpDownCW4thMaskTime.Increment)
            RalsanexForm.NumericUpDownCW5thMaskTime.Value = CommonLib.ToRoundIncrement(dCW5thMaskTime, _
                                            RalsanexForm.NumericUpDownCW5thMaskTime.Increment)
            RalsanexForm.NumericUpDownCW6thMaskTime.Value = CommonLib.ToRoundIncrement(dCW6thMaskTime, _
                                            RalsanexForm.NumericUpDownCW6thMaskTime.Increment)
            RalsanexForm.NumericUpDownCW7thMaskTime.Value = CommonLib.ToRoundIncrement(dCW7thMaskTime, _
                                            RalsanexForm.NumericUpDownCW7thMaskTime.Increment)


            ' Update forces each control to repaint its invalidated area right away rather than
            ' waiting for the next paint message.
            RalsanexForm.NumericUpDownCW1stMaskTime.Update()
            RalsanexForm.NumericUpDownCW2ndMaskTime.Update()
            RalsanexForm.NumericUpDownCW3rdMaskTime.Update()
            RalsanexForm.NumericUpDownCW4thMaskTime.Update()
            RalsanexForm.NumericUpDownCW5thMaskTime.Update()
            RalsanexForm.NumericUpDownCW6thMaskTime.Update()
            RalsanexForm.NumericUpDownCW7thMaskTime.Update()

        Catch ex As Exception
            ' A failure part way through leaves earlier controls already changed; only the log
            ' entry and the -1 result show it.
            cmLib.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod().Name, ex.Message, String.Empty)
            Return -1
        End Try

        Return 0
    End Function


    ''' <summary>
    ''' Turns a model number into send data: pad to 16 with '*', reverse the characters, then write
    ''' each ASCII byte as hex.
    ''' </summary>
    Public Function ConvertModelNoToSendData(ByVal strData As String) As String   'ߌ߲
        Dim outStr As String = String.Empty
        Dim subStr As String = String.Empty
        Dim subStrModelName As String = String.Empty
        Dim backData As Byte()
        Dim iLength As Integer = 0
        Dim iCnt As Integer = 0
        Dim sbTemp As New System.Text.StringBuilder
        Dim sbTemp2 As New System.Text.StringBuilder
        Dim cmLib As New CommonLib

        ' A null strData throws here, outside the Try, so the exception reaches the caller instead
        ' of being logged.
        iLength = strData.Length
        ' Empty input returns an empty string rather than sixteen '*' characters.
        If iLength = 0 Then            '׸ָĿݴ
            Return outStr
        End If

        ' PadRight only lengthens, so input longer than 16 characters is sent at its full length,
        ' not cut to 16.
        subStr = strData.PadRight(16, "*"c)
        iLength = subStr.Length
        Try
            ' Reversing the padded text puts the padding first: "AB" becomes "AB**************"
            ' and then "**************BA".
            For i As Integer = iLength - 1 To 0 Step -1            '׸LSB FIRSTݻӶŲ
                sbTemp.Append(subStr(i))
            Next
            subStrModelName = sbTemp.ToString

            ' The ASCII encoder replaces characters it cannot represent with '?', so non-ASCII
            ' input is sent as that byte.
            backData = System.Text.Encoding.GetEncoding("us-ascii").GetBytes(subStrModelName)
            iLength = backData.Length

            For i As Integer = 0 To iLength - 1
                ' Convert.ToString(b, 16) gives lowercase hex without a leading zero, so
                ' "**************BA" becomes fourteen "2a" pairs followed by "42" and "41"; a byte
                ' below &H10 would add only one digit.
                sbTemp2.Append(Convert.ToString(backData(i), 16))      'ϽħֱƲٲ ֶ
            Next

            outStr = sbTemp2.ToString

        Catch ex As Exception
            ' On failure the caller gets an empty string, the same result as empty input, so the
            ' two cannot be told apart.
            cmLib.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod().Name, ex.Message, String.Empty)
            outStr = String.Empty
            Return outStr
        End Try

        outStr = sbTemp2.ToString
        Return outStr

    End Function

    ''' <summary>
    ''' Builds an initial ID from the current date followed by the terminal number, factory ID and
    ''' the fixed suffix "001".
    ''' </summary>
    Public Function GetStrInitialID() As String
        Dim outstrUserModeID As String = String.Empty

        Dim iNowYear As Integer = 0
        Dim iNowMonth As Integer = 0
        Dim iNowDay As Integer = 0
        Dim iNowNum As Integer = 0

        Dim iTmp As Integer = 0
        Dim sbTmpID As New Text.StringBuilder
        Dim strTmpID As String
        Dim strFactoryID As String = String.Empty
        Dim strYear As String = String.Empty
        Dim strManufactureMonth As String = String.Empty
        Dim strMonth As String = String.Empty
        Dim strDay As String = String.Empty
        Dim strStepDay As String = String.Empty
        Dim strStepMounth As String = String.Empty
        Dim cmLib As New CommonLib

        Dim uiLib As New UsbBasicInfo

        ' Date.Now is read once, so year, month and day all come from the same moment even if the
        ' call runs past midnight.
        Dim datNowTime As DateTime = Date.Now

        '    Ʋڸƾ̲

        ' ձª۲ŲࡦԲ׸ֺ ʯ׸پ
        'KEY->DB->CSV->ID(7)    '' ID(7ڸ̲)
        ' 1ڸ:۸ (10ͼ̲𱲹꾮Էµ ̾ػеѲݷ, ҵ׳ 2׸ֽڻѲ
        ' 1ڸ:ķ (1̾Ͳֶٷֶ(I/II/III/IV/V))
        ' 2ڸ:ֿ (̸)
        ' 11׸:ۯݸݵїݸݻ (ʡ׸̲)
        ' 12 (̸) - 13(4)ĸڸ:ڸ


        ' ۸
        iNowYear = datNowTime.Year
        strYear = iNowYear.ToString
        ' Keeps the last two digits of the four-digit year.
        strYear = strYear.Substring(2, 2)

        iNowMonth = datNowTime.Month                           ''  1ڸڶƲܲ
        strManufactureMonth = uiLib.ConvDateForSirealNo(iNowMonth.ToString)

        ' ֳ
        iNowDay = datNowTime.Day

        ' The day is zero-padded so both digits exist: day 7 becomes "07", and "0" and "7" are
        ' converted separately below.
        strDay = iNowDay.ToString.PadLeft(2, "0"c)
        strStepMounth = uiLib.ConvDateForSirealNo(strDay.Substring(0, 1))   ''  2ڸ
        strStepDay = uiLib.ConvDateForSirealNo(strDay.Substring(1, 1))   ''  3ڸ

        ' Order of the ID: two year digits, converted month, converted first and second day
        ' digits, then the form's terminal number and factory ID.
        sbTmpID.Append(strYear)
        sbTmpID.Append(strManufactureMonth)
        sbTmpID.Append(strStepMounth)
        sbTmpID.Append(strStepDay)


        '  ID

        sbTmpID.Append(RalsanexForm.G_strIDefTerminalNo)
        sbTmpID.Append(RalsanexForm.G_strIDefFactoryID)
        ' The trailing sequence part is always the literal "001"; nothing here increments it.
        sbTmpID.Append("001")

        outstrUserModeID = sbTmpID.ToString

        Return outstrUserModeID
    End Function

    '
    '   ߧݲĿ
    '
    '   None
    '
    '    Nothing
    '
    '   ݱ߱     ⱾĿ ұ
    Public Function isJudgeRange(ByVal strData As String, ByVal iNum As UInteger) As Integer
        ' Returns 1 as soon as any of the first iNum two-character fields is non-zero, 0 when all
        ' are zero, and -1 on error.
        Dim uiWork As UInteger = 0
        Dim cmLib As New CommonLib
        Try
            For i As Integer = 0 To CInt(iNum - 1)
                ' Field i covers characters i*2 and i*2+1, so strData needs at least iNum*2
                ' characters; a shorter string throws and gives -1.
                uiWork = GetUInteger(strData.Substring(i * 2, 2))
                If uiWork <> 0 Then                 'Ϳվ"0"Ʋܻކ
                    Return 1
                End If
            Next
        Catch ex As Exception
            cmLib.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod().Name, ex.Message, String.Empty)
            Return -1
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Builds the ID write request from the form's ID text box, or returns an empty string when
    ''' there is nothing to send.
    ''' </summary>
    Public Function GetStrRequestIDWrite(ByVal MF As RalsanexForm) As String
        Dim strResult As String = String.Empty
        Dim strTemp As String = String.Empty
        Dim strForContinue As String = String.Empty
        Dim strID As String = String.Empty
        Dim strCheckSum As String = String.Empty
        Dim sbSendData As New System.Text.StringBuilder
        Dim sbData As New System.Text.StringBuilder
        Dim sbParam As New System.Text.StringBuilder
        Dim sbTemp As New System.Text.StringBuilder
        Dim cmLib As New CommonLib
        Dim cmComLib As New CommunicationLib

        '   Command
        sbSendData.Append(cmComLib.GetStrSCHex(&H0, &H0, &H0, &H0, &H0, &H0))
        sbSendData.Append(cmComLib.GetStrCSHex(&H10))
        sbSendData.Append(cmLib.ConvertLsbFirst(COMMAND_ID_WRITE_STRING))
        '   Parameter
        sbSendData.Append(cmComLib.GetStrSCHex(&H0, &H0, &H0, &H0, &H0, &H0))
        sbSendData.Append(cmComLib.GetStrCSHex(&H0))
        sbSendData.Append(cmLib.ConvertLsbFirst("FFFF"))
        '   User Mode Address
        sbSendData.Append(cmLib.ConvertLsbFirst(USER_MODE_ADDRESS))

        '    Parameter 
        sbParam.Append(cmLib.GetStrNowMinute)
        sbParam.Append(cmLib.GetStrNowSecond)
        sbParam.Append(CommunicationLib.G_strAuth)

        strID = MF.TextBoxID.Text

        If String.IsNullOrEmpty(strID) = False Then
            strForContinue = ConvertSerialNoToSendData(strID)                   ' ID(Serial No)

        End If

        ' Covers both an empty text box and a conversion that produced nothing, so the caller must
        ' handle an empty request.
        If String.IsNullOrEmpty(strForContinue) = True Then
            Return String.Empty
        End If

        ' The converted serial number is filled with 'F' up to 32 characters; longer results are
        ' not cut.
        sbParam.Append(strForContinue.PadRight(32, "F"c))
        ' The checksum covers header and parameters joined together, but is placed between them in
        ' the result.
        strCheckSum = cmComLib.GetStrCheckSum(sbSendData.ToString & sbParam.ToString)      ' Check sum

        strResult = sbSendData.ToString & strCheckSum & sbParam.ToString

        Return strResult
    End Function

    ''' <summary>
    ''' Builds the tool number write request, split across two codes, from the form's tool text box.
    ''' </summary>
    Public Function GetStrRequestToolNoWrite(ByVal MF As RalsanexForm) As String
        Dim strResult As String = String.Empty
        Dim strCheckSum As String = String.Empty
        Dim strTemp As String = String.Empty
        Dim strForContinue As String = String.Empty
        Dim strToolNo As String = String.Empty
        Dim sbSendData As New System.Text.StringBuilder
        Dim sbData As New System.Text.StringBuilder
        Dim sbParam As New System.Text.StringBuilder
        Dim sbTemp As New System.Text.StringBuilder
        Dim cmLib As New CommonLib
        Dim cmComLib As New CommunicationLib

        '   Command
        sbSendData.Append(cmComLib.GetStrSCHex(&H0, &H0, &H0, &H0, &H0, &H0))
        sbSendData.Append(cmComLib.GetStrCSHex(&H10))
        sbSendData.Append(cmLib.ConvertLsbFirst(COMMAND_TOOL_NO1_WRITE_STRING))
        '   Parameter
        sbSendData.Append(cmComLib.GetStrSCHex(&H0, &H0, &H0, &H0, &H0, &H0))
        sbSendData.Append(cmComLib.GetStrCSHex(&H10))
        sbSendData.Append(cmLib.ConvertLsbFirst(COMMAND_TOOL_NO2_WRITE_STRING))
        '   User Mode Address
        sbSendData.Append(cmLib.ConvertLsbFirst(USER_MODE_ADDRESS))

        '    Parameter 
        sbParam.Append(cmLib.GetStrNowMinute)
        sbParam.Append(cmLib.GetStrNowSecond)
        sbParam.Append(CommunicationLib.G_strAuth)

        ' Padding with '*' to 32 characters gives the fixed width before conversion; text longer
        ' than 32 is not cut.
        strTemp = MF.TextBoxTool.Text.PadRight(32, "*"c)                        'Tool Noʬ꼴
        strForContinue = ConvertAsciiCode(strTemp)                              '  (Tool No)

        ' ConvertAsciiCode must give at least 64 characters; the second 32-character half is sent
        ' first, then the first half, each made LSB-first. There is no Try here, so a short result
        ' throws to the caller.
        sbParam.Append(cmLib.ConvertLsbFirst(strForContinue.Substring(32, 32)))
        sbParam.Append(cmLib.ConvertLsbFirst(strForContinue.Substring(0, 32)))

        ' Same checksum placement as the ID request: computed over header plus parameters,
        ' inserted between them.
        strCheckSum = cmComLib.GetStrCheckSum(sbSendData.ToString & sbParam.ToString)      ' Check sum

        strResult = sbSendData.ToString & strCheckSum & sbParam.ToString

        Return strResult
    End Function


    ''' <summary>
    ''' Builds the control number write request with the same two-code layout and half swap as the
    ''' tool number request.
    ''' </summary>
    Public Function GetStrRequestCtrlNoWrite(ByVal MF As RalsanexForm) As String
        Dim strResult As String = String.Empty
        Dim strCheckSum As String = String.Empty
        Dim strTemp As String = String.Empty
        Dim strForContinue As String = String.Empty
        Dim strCtrlNo As String = String.Empty
        Dim sbSendData As New System.Text.StringBuilder
        Dim sbData As New System.Text.StringBuilder
        Dim sbParam As New System.Text.StringBuilder
        Dim sbTemp As New System.Text.StringBuilder
        Dim cmLib As New CommonLib
        Dim cmComLib As New CommunicationLib

        '   Command
        sbSendData.Append(cmComLib.GetStrSCHex(&H0, &H0, &H0, &H0, &H0, &H0))
        sbSendData.Append(cmComLib.GetStrCSHex(&H10))
        sbSendData.Append(cmLib.ConvertLsbFirst(COMMAND_CTRL_NO1_WRITE_STRING))
        '   Parameter
        sbSendData.Append(cmComLib.GetStrSCHex(&H0, &H0, &H0, &H0, &H0, &H0))
        sbSendData.Append(cmComLib.GetStrCSHex(&H10))
        sbSendData.Append(cmLib.ConvertLsbFirst(COMMAND_CTRL_NO2_WRITE_STRING))
        '   User Mode Address
        sbSendData.Append(cmLib.ConvertLsbFirst(USER_MODE_ADDRESS))

        '    Parameter 
        sbParam.Append(cmLib.GetStrNowMinute)
        sbParam.Append(cmLib.GetStrNowSecond)
        sbParam.Append(CommunicationLib.G_strAuth)

        ' Read from the control text box and padded with '*' to 32 characters before conversion.
        strTemp = MF.TextBoxControl.Text.PadRight(32, "*"c)                         'ControlNo.ʬ꼴
        strForContinue = ConvertAsciiCode(strTemp)                              '  (Control No)

        ' Upper half first, then lower half, matching the tool number order; a converted string
        ' shorter than 64 characters throws to the caller.
        sbParam.Append(cmLib.ConvertLsbFirst(strForContinue.Substring(32, 32)))
        sbParam.Append(cmLib.ConvertLsbFirst(strForContinue.Substring(0, 32)))

        strCheckSum = cmComLib.GetStrCheckSum(sbSendData.ToString & sbParam.ToString)      ' Check sum

        strResult = sbSendData.ToString & strCheckSum & sbParam.ToString

        Return strResult
    End Function

    ''' <summary>
    ''' Builds the maintenance write request: four trip counters followed by four trip distance
    ''' levels, each as a 4-byte field.
    ''' </summary>
    Public Function GetStrRequestMaintenanceWrite() As String
        Dim strResult As String = String.Empty
        Dim strTemp As String = String.Empty
        Dim strForContinue As String = String.Empty
        Dim uiData As UInt32 = 0
        Dim strCheckSum As String = String.Empty
        Dim sbSendData As New System.Text.StringBuilder
        Dim sbData As New System.Text.StringBuilder
        Dim sbParam As New System.Text.StringBuilder
        Dim sbTemp As New System.Text.StringBuilder
        Dim cmLib As New CommonLib
        Dim cmComLib As New CommunicationLib
        '   Command
        sbSendData.Append(cmComLib.GetStrSCHex(&H0, &H0, &H0, &H0, &H0, &H0)) 'Sub Command = 0000
        sbSendData.Append(cmComLib.GetStrCSHex(&H10))                        'Command Size = 16 Byte
        sbSendData.Append(cmLib.ConvertLsbFirst(COMMAND_TRIP_MOTOR_TIME_INFO_WRITE_STRING))      ' Code = &H0900
        '   Parameter
        sbSendData.Append(cmComLib.GetStrSCHex(&H0, &H0, &H0, &H0, &H0, &H0)) 'Sub Command = 0000
        sbSendData.Append(cmComLib.GetStrCSHex(&H8))                        'Command Size = 8 Byte
        sbSendData.Append(cmLib.ConvertLsbFirst(COMMAND_TRIP_ELEC_DIST_INFO_WRITE_STRING))      ' Code = &H0901
        '   User Mode Address
        sbSendData.Append(cmLib.ConvertLsbFirst(USER_MODE_ADDRESS))

        '   Parameter 
        sbParam.Append(cmLib.GetStrNowMinute)
        sbParam.Append(cmLib.GetStrNowSecond)
        sbParam.Append(CommunicationLib.G_strAuth)
        ' ϲĦ׸ (4Byte)
        uiData = Convert.ToUInt32(MaintenanceInfomation.TextBoxMITripTrigger.Text) 'ı()    Ϳȣ888888888 ʲ ƯʲѴ
        sbTemp.Append(cmLib.ConvertIntToSendData(uiData, 4))
        '    ϲڲ*8 (4Byte)
        uiData = G_uiTripMotorDriveTime
        sbTemp.Append(cmLib.ConvertIntToSendData(uiData, 4))
        ' ϲ (4 Byte)
        uiData = Convert.ToUInt32(MaintenanceInfomation.TextBoxMITripClutchOK.Text)
        sbTemp.Append(cmLib.ConvertIntToSendData(uiData, 4))
        ' ϲ (4 Byte)
        uiData = Convert.ToUInt32(MaintenanceInfomation.TextBoxMITripProcess.Text)
        sbTemp.Append(cmLib.ConvertIntToSendData(uiData, 4))

        ' The trip block goes in before the level block, so the device sees the four counters and
        ' then the four levels.
        sbParam.Append(sbTemp.ToString)
        '۸먲ϴħ
        uiData = G_dTripElecDistLevel1    'dTripElecDistLevel1
        sbData.Append(cmLib.ConvertIntToSendData(uiData, 4))        '  1(14ͼ֣)
        uiData = G_dTripElecDistLevel2    'dTripElecDistLevel2
        sbData.Append(cmLib.ConvertIntToSendData(uiData, 4))        '  2(5ͼ֣)
        uiData = G_dTripElecDistLevel3    'dTripElecDistLevel3
        sbData.Append(cmLib.ConvertIntToSendData(uiData, 4))        '  3(͹ť)
        uiData = G_dTripElecDistLevel4    'dTripElecDistLevel4
        sbData.Append(cmLib.ConvertIntToSendData(uiData, 4))        '  4(ħֹĹ͹ť)

        sbParam.Append(sbData.ToString)

        ' The checksum covers header plus both parameter blocks and is placed after the header.
        strCheckSum = cmComLib.GetStrCheckSum(sbSendData.ToString & sbParam.ToString)      ' Check sum

        strResult = sbSendData.ToString & strCheckSum & sbParam.ToString

        Return strResult
    End Function

    ''' <summary>
    ''' Builds the maintenance date and mode request: the last clear date, then one mode code for
    ''' each of the trigger, clutch and process settings.
    ''' </summary>
    Public Function GetStrRequestMaintenanceDateWrite() As String
        Dim strResult As String = String.Empty
        Dim strTemp As String = String.Empty
        Dim strForContinue As String = String.Empty
        Dim uiData As UInt32 = 0
        Dim strCheckSum As String = String.Empty
        Dim sbSendData As New System.Text.StringBuilder
        Dim sbData As New System.Text.StringBuilder
        Dim sbParam As New System.Text.StringBuilder
        Dim sbTemp As New System.Text.StringBuilder
        Dim cmLib As New CommonLib
        Dim cmComLib As New CommunicationLib
        '   Command
        sbSendData.Append(cmComLib.GetStrSCHex(&H0, &H0, &H0, &H0, &H0, &H0)) 'Sub Command = 0000
        sbSendData.Append(cmComLib.GetStrCSHex(&H10))                        'Command Size = 16 Byte
        sbSendData.Append(cmLib.ConvertLsbFirst(COMMAND_MAINTENANCE_DATE_WRITE_STRING))      ' Code = &H0902
        '   Parameter 
        sbSendData.Append(cmComLib.GetStrSCHex(&H0, &H0, &H0, &H0, &H0, &H0)) 'Sub Command = 0000
        sbSendData.Append(cmComLib.GetStrCSHex(&H8))                        'Command Size = 8 Byte
        sbSendData.Append(cmLib.ConvertLsbFirst(COMMAND_MAINTENANCE_SETTING_WRITE_STRING))      ' Code = &H0903
        '   User Mode Address
        sbSendData.Append(cmLib.ConvertLsbFirst(USER_MODE_ADDRESS))

        '   Parameter 
        sbParam.Append(cmLib.GetStrNowMinute)
        sbParam.Append(cmLib.GetStrNowSecond)
        sbParam.Append(CommunicationLib.G_strAuth)

        ' ͬ۸, ڸ*3  () 
        sbTemp.Append(cmLib.ConvertIntToSendData(G_uiLastMaintenanceYearClear, 2))      'tagUserModeKnd.uiLastMaintenanceYearClear 2byte
        sbTemp.Append(cmLib.ConvertIntToSendData(G_uiLastMaintenanceMonthClear, 1))     'tagUserModeKnd.uiLastMaintenanceMonthClear 1byte
        sbTemp.Append(cmLib.ConvertIntToSendData(G_uiLastMaintenanceDayClear, 1))       'tagUserModeKnd.uiLastMaintenanceDayClear 1byte

        sbParam.Append(sbTemp.ToString.PadRight(32, "F"c))

        ' ϲ(Ķ), ϲ, ϲ۸
        If (MaintenanceInfomation.ComboBoxMITriggerMode.Text.Equals(MaintenanceInfomation.LIST_ITEM_ALARM) = True) Then
            sbData.Append("AA")
        ElseIf (MaintenanceInfomation.ComboBoxMITriggerMode.Text.Equals(MaintenanceInfomation.LIST_ITEM_ALARM_STOP) = True) Then
            sbData.Append("55")
        Else
            sbData.Append("11")
        End If

        ' Equals is an ordinal, case-sensitive match, so combo text differing only in letter case
        ' falls through to "11".
        If (MaintenanceInfomation.ComboBoxMIClutchMode.Text.Equals(MaintenanceInfomation.LIST_ITEM_ALARM) = True) Then
            sbData.Append("AA")
        ElseIf (MaintenanceInfomation.ComboBoxMIClutchMode.Text.Equals(MaintenanceInfomation.LIST_ITEM_ALARM_STOP) = True) Then
            sbData.Append("55")
        Else
            sbData.Append("11")
        End If

        If (MaintenanceInfomation.ComboBoxMIProcessMode.Text.Equals(MaintenanceInfomation.LIST_ITEM_ALARM) = True) Then
            sbData.Append("AA")
        ElseIf (MaintenanceInfomation.ComboBoxMIProcessMode.Text.Equals(MaintenanceInfomation.LIST_ITEM_ALARM_STOP) = True) Then
            sbData.Append("55")
        Else
            sbData.Append("11")
        End If

        ' With all three modes set the block is six characters, such as "AA5511", followed by 26
        ' 'F' characters.
        sbParam.Append(sbData.ToString.PadRight(32, "F"c))

        ' Same checksum rule as the other requests: over header plus parameters, inserted after
        ' the header.
        strCheckSum = cmComLib.GetStrCheckSum(sbSendData.ToString & sbParam.ToString)      ' Check sum

        strResult = sbSendData.ToString & strCheckSum & sbParam.ToString

        Return strResult

    End Function


End Class
