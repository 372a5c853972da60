' Builds hex-string request frames that write the counterclockwise settings of seven steps:
' condition types with their time or angle limits, step currents with error-condition flags, and
' over- and under-angle limits. Each function has the same shape. A head holds two command
' segments, each a zero control code, the length &H10 and an LSB-first command code, followed by
' the LSB-first user-mode address. The data starts with the current minute, the current second and
' CommunicationLib.G_strAuth, then holds two seven-entry blocks, each closed by FF padding. A
' checksum over head plus data is placed between them. Values come from the default RalsanexForm
' instance and from the shared G_TimeCCW, G_AngleCCW and G_CurrentCCW structures, so those must
' hold the intended values when a function is called.
Option Compare Text

Partial Public Class UserMode

    ''' <summary>
    ''' Builds one frame carrying both 0832 (condition type of each step) and 0833 (time or angle of
    ''' each step). Values are read from the default form instance My.Forms.RalsanexForm and from
    ''' G_TimeCCW and G_AngleCCW.
    ''' </summary>
    Public Function GetStrRequestCCWPhaseTypeWrite(ByVal MF As RalsanexForm) As String
        'Parameter : Get from form
        Dim strRet As String = String.Empty

        'Parameter : Must Initial
        Dim strSendData As String = String.Empty
        ' strCheckSum stays empty until head and data are both complete, because the checksum
        ' covers all of them.
        Dim strCheckSum As String = String.Empty
        Dim strValue As String = String.Empty

        ' sbHead collects everything that goes before the checksum and sbData everything after it.
        ' sbPhase and sbList build the two seven-entry blocks separately and are then copied into
        ' sbData in that order.
        Dim sbHead As New System.Text.StringBuilder
        Dim sbData As New System.Text.StringBuilder
        Dim sbPhase As New System.Text.StringBuilder
        Dim sbList As New System.Text.StringBuilder
        Dim sbFill As New System.Text.StringBuilder

        Dim iconvertedFromTime As Integer = 0
        Dim dblRadian As Double = 0.0

        ' Both helper objects are local to this call. The frame depends only on the form, the
        ' shared step structures, the clock and G_strAuth.
        Dim clsCommon As New CommonLib
        Dim clsComm As New CommunicationLib


        ' First command segment: six zero control-code arguments, the length &H10, then the
        ' condition-type command code in LSB-first order.
        sbHead.Append(clsComm.GetStrSCHex(&H0, &H0, &H0, &H0, &H0, &H0)) 'Control Code(I don't care)
        sbHead.Append(clsComm.GetStrCSHex(&H10)) 'Length
        sbHead.Append(clsCommon.ConvertLsbFirst(COMMAND_CCW_PHASE_TYPE_WRITE_STRING))
        ' Second command segment with the same layout, for the time/angle command. The data blocks
        ' below follow the same order: the type block first, then the value block.
        sbHead.Append(clsComm.GetStrSCHex(&H0, &H0, &H0, &H0, &H0, &H0)) 'Control Code(I don't care)
        sbHead.Append(clsComm.GetStrCSHex(&H10)) 'Length
        sbHead.Append(clsCommon.ConvertLsbFirst(COMMAND_CCW_PHASE_CONDITION_TIME_ANGLE_WRITE_STRING))

        'Address
        sbHead.Append(clsCommon.ConvertLsbFirst(USER_MODE_ADDRESS))

        'Parameter : Time
        sbData.Append(clsCommon.GetStrNowMinute)
        ' Minute and second are read from the clock while the frame is built, so two calls with
        ' identical settings still give different data and a different checksum.
        sbData.Append(clsCommon.GetStrNowSecond)
        ' The shared authentication string sits between the time stamp and the step blocks.
        sbData.Append(CommunicationLib.G_strAuth)

        ' String.Equals compares ordinally and case-sensitively, whatever Option Compare Text
        ' says, so the combo text must match the list item exactly. Each matching item appends one
        ' two-character code that sets a single bit: Clutch 01, Angle 02, Time 08, Over Current
        ' 20, Under Current 40. For example, steps 1 to 3 set to Clutch, Time, Angle give
        ' "010802".
        If My.Forms.RalsanexForm.ComboBoxCCW1stCondition.Text.Equals(My.Forms.RalsanexForm.LIST_ITEM_CLUTCH) Then
            sbPhase.Append("01")
        ElseIf My.Forms.RalsanexForm.ComboBoxCCW1stCondition.Text.Equals(My.Forms.RalsanexForm.LIST_ITEM_ANGLE) Then
            sbPhase.Append("02")
        ElseIf My.Forms.RalsanexForm.ComboBoxCCW1stCondition.Text.Equals(My.Forms.RalsanexForm.LIST_ITEM_TIME) Then
            sbPhase.Append("08")
        ElseIf My.Forms.RalsanexForm.ComboBoxCCW1stCondition.Text.Equals(My.Forms.RalsanexForm.LIST_ITEM_OVER_CURRENT) Then
            sbPhase.Append("20")
        ElseIf My.Forms.RalsanexForm.ComboBoxCCW1stCondition.Text.Equals(My.Forms.RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
            sbPhase.Append("40")
        End If

        ' Steps 2 to 7 repeat the same five-way mapping. A new condition item has to be added to
        ' all seven chains, and to the matching value selection further down.
        If My.Forms.RalsanexForm.ComboBoxCCW2ndCondition.Text.Equals(My.Forms.RalsanexForm.LIST_ITEM_CLUTCH) Then
            sbPhase.Append("01")
        ElseIf My.Forms.RalsanexForm.ComboBoxCCW2ndCondition.Text.Equals(My.Forms.RalsanexForm.LIST_ITEM_ANGLE) Then
            sbPhase.Append("02")
        ElseIf My.Forms.RalsanexForm.ComboBoxCCW2ndCondition.Text.Equals(My.Forms.RalsanexForm.LIST_ITEM_TIME) Then
            sbPhase.Append("08")
        ElseIf My.Forms.RalsanexForm.ComboBoxCCW2ndCondition.Text.Equals(My.Forms.RalsanexForm.LIST_ITEM_OVER_CURRENT) Then
            sbPhase.Append("20")
        ElseIf My.Forms.RalsanexForm.ComboBoxCCW2ndCondition.Text.Equals(My.Forms.RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
            sbPhase.Append("40")
        End If


        ' Third step, same mapping, appended after the second step's code so the codes stay in
        ' step order.
        If My.Forms.RalsanexForm.ComboBoxCCW3rdCondition.Text.Equals(My.Forms.RalsanexForm.LIST_ITEM_CLUTCH) Then
            sbPhase.Append("01")
        ElseIf My.Forms.RalsanexForm.ComboBoxCCW3rdCondition.Text.Equals(My.Forms.RalsanexForm.LIST_ITEM_ANGLE) Then
            sbPhase.Append("02")
        ElseIf My.Forms.RalsanexForm.ComboBoxCCW3rdCondition.Text.Equals(My.Forms.RalsanexForm.LIST_ITEM_TIME) Then
            sbPhase.Append("08")
        ElseIf My.Forms.RalsanexForm.ComboBoxCCW3rdCondition.Text.Equals(My.Forms.RalsanexForm.LIST_ITEM_OVER_CURRENT) Then
            sbPhase.Append("20")
        ElseIf My.Forms.RalsanexForm.ComboBoxCCW3rdCondition.Text.Equals(My.Forms.RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
            sbPhase.Append("40")
        End If

        ' Fourth step, same mapping.
        If My.Forms.RalsanexForm.ComboBoxCCW4thCondition.Text.Equals(My.Forms.RalsanexForm.LIST_ITEM_CLUTCH) Then
            sbPhase.Append("01")
        ElseIf My.Forms.RalsanexForm.ComboBoxCCW4thCondition.Text.Equals(My.Forms.RalsanexForm.LIST_ITEM_ANGLE) Then
            sbPhase.Append("02")
        ElseIf My.Forms.RalsanexForm.ComboBoxCCW4thCondition.Text.Equals(My.Forms.RalsanexForm.LIST_ITEM_TIME) Then
            sbPhase.Append("08")
        ElseIf My.Forms.RalsanexForm.ComboBoxCCW4thCondition.Text.Equals(My.Forms.RalsanexForm.LIST_ITEM_OVER_CURRENT) Then
            sbPhase.Append("20")
        ElseIf My.Forms.RalsanexForm.ComboBoxCCW4thCondition.Text.Equals(My.Forms.RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
            sbPhase.Append("40")
        End If

        ' Fifth step, same mapping.
        If My.Forms.RalsanexForm.ComboBoxCCW5thCondition.Text.Equals(My.Forms.RalsanexForm.LIST_ITEM_CLUTCH) Then
            sbPhase.Append("01")
        ElseIf My.Forms.RalsanexForm.ComboBoxCCW5thCondition.Text.Equals(My.Forms.RalsanexForm.LIST_ITEM_ANGLE) Then
            sbPhase.Append("02")
        ElseIf My.Forms.RalsanexForm.ComboBoxCCW5thCondition.Text.Equals(My.Forms.RalsanexForm.LIST_ITEM_TIME) Then
            sbPhase.Append("08")
        ElseIf My.Forms.RalsanexForm.ComboBoxCCW5thCondition.Text.Equals(My.Forms.RalsanexForm.LIST_ITEM_OVER_CURRENT) Then
            sbPhase.Append("20")
        ElseIf My.Forms.RalsanexForm.ComboBoxCCW5thCondition.Text.Equals(My.Forms.RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
            sbPhase.Append("40")
        End If

        ' Sixth step, same mapping.
        If My.Forms.RalsanexForm.ComboBoxCCW6thCondition.Text.Equals(My.Forms.RalsanexForm.LIST_ITEM_CLUTCH) Then
            sbPhase.Append("01")
        ElseIf My.Forms.RalsanexForm.ComboBoxCCW6thCondition.Text.Equals(My.Forms.RalsanexForm.LIST_ITEM_ANGLE) Then
            sbPhase.Append("02")
        ElseIf My.Forms.RalsanexForm.ComboBoxCCW6thCondition.Text.Equals(My.Forms.RalsanexForm.LIST_ITEM_TIME) Then
            sbPhase.Append("08")
        ElseIf My.Forms.RalsanexForm.ComboBoxCCW6thCondition.Text.Equals(My.Forms.RalsanexForm.LIST_ITEM_OVER_CURRENT) Then
            sbPhase.Append("20")
        ElseIf My.Forms.RalsanexForm.ComboBoxCCW6thCondition.Text.Equals(My.Forms.RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
            sbPhase.Append("40")
        End If

        ' Seventh and last step. After it, sbPhase holds the codes in step order, step 1 first.
        If My.Forms.RalsanexForm.ComboBoxCCW7thCondition.Text.Equals(My.Forms.RalsanexForm.LIST_ITEM_CLUTCH) Then
            sbPhase.Append("01")
        ElseIf My.Forms.RalsanexForm.ComboBoxCCW7thCondition.Text.Equals(My.Forms.RalsanexForm.LIST_ITEM_ANGLE) Then
            sbPhase.Append("02")
        ElseIf My.Forms.RalsanexForm.ComboBoxCCW7thCondition.Text.Equals(My.Forms.RalsanexForm.LIST_ITEM_TIME) Then
            sbPhase.Append("08")
        ElseIf My.Forms.RalsanexForm.ComboBoxCCW7thCondition.Text.Equals(My.Forms.RalsanexForm.LIST_ITEM_OVER_CURRENT) Then
            sbPhase.Append("20")
        ElseIf My.Forms.RalsanexForm.ComboBoxCCW7thCondition.Text.Equals(My.Forms.RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
            sbPhase.Append("40")
        End If

        ' Seven two-character codes make 7 bytes, and the nine FF reserve bytes that follow bring
        ' the type block to 16 bytes.
        sbData.Append(sbPhase.ToString)

        'Reserve
        sbData.Append("FFFFFFFFFFFFFFFFFF") '9 bytes

        ' Only the Time condition sends the step's time from G_TimeCCW. Clutch, Angle, Over
        ' Current and Under Current all send the step's angle from G_AngleCCW. This test reads the
        ' same combo box as the type code for step 1, so value and type always agree.
        If My.Forms.RalsanexForm.ComboBoxCCW1stCondition.Text.Equals(My.Forms.RalsanexForm.LIST_ITEM_TIME) Then
            iconvertedFromTime = ConvertTimeToSendData(G_TimeCCW.d1stTime)
        Else
            iconvertedFromTime = ConvertAngleToSendData(G_AngleCCW.ui1stAngle)
        End If

        ' Every step value goes through the same width-2 conversion, so all seven entries in
        ' sbList have the same width.
        strSendData = clsCommon.ConvertIntToSendData(iconvertedFromTime, 2) '1byte
        sbList.Append(strSendData)

        ' Step 2 makes the same time-or-angle choice, using d2ndTime or ui2ndAngle.
        If My.Forms.RalsanexForm.ComboBoxCCW2ndCondition.Text.Equals(My.Forms.RalsanexForm.LIST_ITEM_TIME) Then
            iconvertedFromTime = ConvertTimeToSendData(G_TimeCCW.d2ndTime)
        Else
            iconvertedFromTime = ConvertAngleToSendData(G_AngleCCW.ui2ndAngle)
        End If

        strSendData = clsCommon.ConvertIntToSendData(iconvertedFromTime, 2) '1byte
        sbList.Append(strSendData)

        ' Step 3, same choice. The value goes to sbList in step order, matching the position of
        ' its type code in sbPhase.
        If My.Forms.RalsanexForm.ComboBoxCCW3rdCondition.Text.Equals(My.Forms.RalsanexForm.LIST_ITEM_TIME) Then
            iconvertedFromTime = ConvertTimeToSendData(G_TimeCCW.d3rdTime)
        Else
            iconvertedFromTime = ConvertAngleToSendData(G_AngleCCW.ui3rdAngle)
        End If

        strSendData = clsCommon.ConvertIntToSendData(iconvertedFromTime, 2) '1byte
        sbList.Append(strSendData)

        ' Step 4, same choice.
        If My.Forms.RalsanexForm.ComboBoxCCW4thCondition.Text.Equals(My.Forms.RalsanexForm.LIST_ITEM_TIME) Then
            iconvertedFromTime = ConvertTimeToSendData(G_TimeCCW.d4thTime)
        Else
            iconvertedFromTime = ConvertAngleToSendData(G_AngleCCW.ui4thAngle)
        End If

        strSendData = clsCommon.ConvertIntToSendData(iconvertedFromTime, 2) '1byte
        sbList.Append(strSendData)

        ' Step 5, same choice.
        If My.Forms.RalsanexForm.ComboBoxCCW5thCondition.Text.Equals(My.Forms.RalsanexForm.LIST_ITEM_TIME) Then
            iconvertedFromTime = ConvertTimeToSendData(G_TimeCCW.d5thTime)
        Else
            iconvertedFromTime = ConvertAngleToSendData(G_AngleCCW.ui5thAngle)
        End If

        strSendData = clsCommon.ConvertIntToSendData(iconvertedFromTime, 2) '1byte
        sbList.Append(strSendData)

        ' Step 6, same choice.
        If My.Forms.RalsanexForm.ComboBoxCCW6thCondition.Text.Equals(My.Forms.RalsanexForm.LIST_ITEM_TIME) Then
            iconvertedFromTime = ConvertTimeToSendData(G_TimeCCW.d6thTime)
        Else
            iconvertedFromTime = ConvertAngleToSendData(G_AngleCCW.ui6thAngle)
        End If

        strSendData = clsCommon.ConvertIntToSendData(iconvertedFromTime, 2) '1byte
        sbList.Append(strSendData)

        ' Step 7, same choice. Its value is the last entry before the padding.
        If My.Forms.RalsanexForm.ComboBoxCCW7thCondition.Text.Equals(My.Forms.RalsanexForm.LIST_ITEM_TIME) Then
            iconvertedFromTime = ConvertTimeToSendData(G_TimeCCW.d7thTime)
        Else
            iconvertedFromTime = ConvertAngleToSendData(G_AngleCCW.ui7thAngle)
        End If

        strSendData = clsCommon.ConvertIntToSendData(iconvertedFromTime, 2) '1byte
        sbList.Append(strSendData)

        ' The value block follows the type block and its reserve bytes, and is closed by two FF
        ' bytes.
        sbData.Append(sbList.ToString)
        sbData.Append("FFFF") '2 bytes

        ' The checksum is computed over head and data joined together, before the checksum itself
        ' is inserted. Anything appended to sbHead or sbData after this line would not be covered
        ' by it.
        strCheckSum = clsComm.GetStrCheckSum(sbHead.ToString & sbData.ToString)

        ' The checksum goes between the head and the data, not at the end of the frame.
        strRet = sbHead.ToString & strCheckSum & sbData.ToString

        Return strRet

    End Function

    ''' <summary>
    ''' Builds the frame for the step currents together with each step's error-condition types. The
    ''' layout is the same as GetStrRequestCCWPhaseTypeWrite, with the current block first and the
    ''' error-type block second.
    ''' </summary>
    Public Function GetStrRequestCCWErrorTypeWrite(ByVal MF As RalsanexForm) As String
        'Parameter : Get from form
        Dim strRet As String = String.Empty

        'Parameter : Must Initial
        Dim strSendData As String = String.Empty
        ' As in the other builders, the checksum is only known once the whole head and data are
        ' built.
        Dim strCheckSum As String = String.Empty
        Dim strValue As String = String.Empty

        ' sbList collects the seven current values and sbFill the seven error-type values. sbPhase
        ' is not used to build this frame.
        Dim sbHead As New System.Text.StringBuilder
        Dim sbData As New System.Text.StringBuilder
        Dim sbPhase As New System.Text.StringBuilder
        Dim sbList As New System.Text.StringBuilder
        Dim sbFill As New System.Text.StringBuilder

        Dim iconvertedFromTime As Integer = 0
        Dim dblRadian As Double = 0.0

        Dim clsCommon As New CommonLib
        Dim clsComm As New CommunicationLib

        ' First segment, carrying the phase-condition current command. Its block (the currents) is
        ' the first one appended to sbData.
        sbHead.Append(clsComm.GetStrSCHex(&H0, &H0, &H0, &H0, &H0, &H0)) 'Control Code(I don't care)
        sbHead.Append(clsComm.GetStrCSHex(&H10)) 'Length
        sbHead.Append(clsCommon.ConvertLsbFirst(COMMAND_CCW_PHASE_CONDITION_CURRENT_WRITE_STRING))
        ' Second segment, carrying the error-type command. Its block is appended after the current
        ' block and its padding.
        sbHead.Append(clsComm.GetStrSCHex(&H0, &H0, &H0, &H0, &H0, &H0)) 'Control Code(I don't care)
        sbHead.Append(clsComm.GetStrCSHex(&H10)) 'Length
        sbHead.Append(clsCommon.ConvertLsbFirst(COMMAND_CCW_ERROR_TYPE_WRITE_STRING))

        'Address
        sbHead.Append(clsCommon.ConvertLsbFirst(USER_MODE_ADDRESS))


        'Parameter : Time
        sbData.Append(clsCommon.GetStrNowMinute)
        ' Same time stamp and authentication prefix as the other frames, taken when this call
        ' runs.
        sbData.Append(clsCommon.GetStrNowSecond)
        sbData.Append(CommunicationLib.G_strAuth)

        'Parameter : Current
        iconvertedFromTime = ConvertCurrentToSendData(G_CurrentCCW.d1stCurrent)
        ' No combo box decides anything here: every step's current from G_CurrentCCW goes through
        ' ConvertCurrentToSendData. iconvertedFromTime holds current values in this function
        ' despite its name.
        strSendData = clsCommon.ConvertIntToSendData(iconvertedFromTime, 2) '1byte
        sbList.Append(strSendData)

        ' Step 2 current, appended after step 1 so sbList stays in step order.
        iconvertedFromTime = ConvertCurrentToSendData(G_CurrentCCW.d2ndCurrent)
        strSendData = clsCommon.ConvertIntToSendData(iconvertedFromTime, 2) '1byte
        sbList.Append(strSendData)

        ' Step 3 current.
        iconvertedFromTime = ConvertCurrentToSendData(G_CurrentCCW.d3rdCurrent)
        strSendData = clsCommon.ConvertIntToSendData(iconvertedFromTime, 2) '1byte
        sbList.Append(strSendData)

        ' Step 4 current.
        iconvertedFromTime = ConvertCurrentToSendData(G_CurrentCCW.d4thCurrent)
        strSendData = clsCommon.ConvertIntToSendData(iconvertedFromTime, 2) '1byte
        sbList.Append(strSendData)

        ' Step 5 current.
        iconvertedFromTime = ConvertCurrentToSendData(G_CurrentCCW.d5thCurrent)
        strSendData = clsCommon.ConvertIntToSendData(iconvertedFromTime, 2) '1byte
        sbList.Append(strSendData)

        ' Step 6 current.
        iconvertedFromTime = ConvertCurrentToSendData(G_CurrentCCW.d6thCurrent)
        strSendData = clsCommon.ConvertIntToSendData(iconvertedFromTime, 2) '1byte
        sbList.Append(strSendData)

        ' Step 7 current, the last entry before the padding.
        iconvertedFromTime = ConvertCurrentToSendData(G_CurrentCCW.d7thCurrent)
        strSendData = clsCommon.ConvertIntToSendData(iconvertedFromTime, 2) '1byte
        sbList.Append(strSendData)

        sbData.Append(sbList.ToString)
        ' Two FF bytes close the current block, the same padding the phase frame uses after its
        ' value block.
        sbData.Append("FFFF") '2 bytes

        'Parameter : Error Condition Type
        iconvertedFromTime = ErrorConditionTypeSetting_Write(My.Forms.RalsanexForm, My.Forms.RalsanexForm.CheckBoxCCW1stClutch _
                                           , My.Forms.RalsanexForm.CheckBoxCCW1stOverAngle _
                                           , My.Forms.RalsanexForm.CheckBoxCCW1stUnderAngle _
                                           , My.Forms.RalsanexForm.CheckBoxCCW1stOverTime _
                                           , My.Forms.RalsanexForm.CheckBoxCCW1stUnderTime _
                                           , My.Forms.RalsanexForm.CheckBoxCCW1stOverCurrent _
                                           , My.Forms.RalsanexForm.CheckBoxCCW1stUnderCurrent)

        ' ErrorConditionTypeSetting_Write receives the form and one step's seven check boxes
        ' (clutch, over/under angle, over/under time, over/under current), in that argument order.
        ' It returns one integer, which is converted at width 2 like the currents. The argument
        ' order has to be kept the same for every step.
        strSendData = clsCommon.ConvertIntToSendData(iconvertedFromTime, 2) '1byte
        sbFill.Append(strSendData)

        iconvertedFromTime = ErrorConditionTypeSetting_Write(My.Forms.RalsanexForm, My.Forms.RalsanexForm.CheckBoxCCW2ndClutch _
                                   , My.Forms.RalsanexForm.CheckBoxCCW2ndOverAngle _
                                   , My.Forms.RalsanexForm.CheckBoxCCW2ndUnderAngle _
                                   , My.Forms.RalsanexForm.CheckBoxCCW2ndOverTime _
                                   , My.Forms.RalsanexForm.CheckBoxCCW2ndUnderTime _
                                   , My.Forms.RalsanexForm.CheckBoxCCW2ndOverCurrent _
                                   , My.Forms.RalsanexForm.CheckBoxCCW2ndUnderCurrent)
        ' Step 2 error types, same seven check boxes for the 2nd step.
        strSendData = clsCommon.ConvertIntToSendData(iconvertedFromTime, 2) '1byte
        sbFill.Append(strSendData)

        iconvertedFromTime = ErrorConditionTypeSetting_Write(My.Forms.RalsanexForm, My.Forms.RalsanexForm.CheckBoxCCW3rdClutch _
                                   , My.Forms.RalsanexForm.CheckBoxCCW3rdOverAngle _
                                   , My.Forms.RalsanexForm.CheckBoxCCW3rdUnderAngle _
                                   , My.Forms.RalsanexForm.CheckBoxCCW3rdOverTime _
                                   , My.Forms.RalsanexForm.CheckBoxCCW3rdUnderTime _
                                   , My.Forms.RalsanexForm.CheckBoxCCW3rdOverCurrent _
                                   , My.Forms.RalsanexForm.CheckBoxCCW3rdUnderCurrent)
        ' Step 3 error types.
        strSendData = clsCommon.ConvertIntToSendData(iconvertedFromTime, 2) '1byte
        sbFill.Append(strSendData)

        iconvertedFromTime = ErrorConditionTypeSetting_Write(My.Forms.RalsanexForm, My.Forms.RalsanexForm.CheckBoxCCW4thClutch _
                                   , My.Forms.RalsanexForm.CheckBoxCCW4thOverAngle _
                                   , My.Forms.RalsanexForm.CheckBoxCCW4thUnderAngle _
                                   , My.Forms.RalsanexForm.CheckBoxCCW4thOverTime _
                                   , My.Forms.RalsanexForm.CheckBoxCCW4thUnderTime _
                                   , My.Forms.RalsanexForm.CheckBoxCCW4thOverCurrent _
                                   , My.Forms.RalsanexForm.CheckBoxCCW4thUnderCurrent)
        ' Step 4 error types.
        strSendData = clsCommon.ConvertIntToSendData(iconvertedFromTime, 2) '1byte
        sbFill.Append(strSendData)

        iconvertedFromTime = ErrorConditionTypeSetting_Write(My.Forms.RalsanexForm, My.Forms.RalsanexForm.CheckBoxCCW5thClutch _
                                   , My.Forms.RalsanexForm.CheckBoxCCW5thOverAngle _
                                   , My.Forms.RalsanexForm.CheckBoxCCW5thUnderAngle _
                                   , My.Forms.RalsanexForm.CheckBoxCCW5thOverTime _
                                   , My.Forms.RalsanexForm.CheckBoxCCW5thUnderTime _
                                   , My.Forms.RalsanexForm.CheckBoxCCW5thOverCurrent _
                                   , My.Forms.RalsanexForm.CheckBoxCCW5thUnderCurrent)
        ' Step 5 error types.
        strSendData = clsCommon.ConvertIntToSendData(iconvertedFromTime, 2) '1byte
        sbFill.Append(strSendData)

        iconvertedFromTime = ErrorConditionTypeSetting_Write(My.Forms.RalsanexForm, My.Forms.RalsanexForm.CheckBoxCCW6thClutch _
                               , My.Forms.RalsanexForm.CheckBoxCCW6thOverAngle _
                               , My.Forms.RalsanexForm.CheckBoxCCW6thUnderAngle _
                               , My.Forms.RalsanexForm.CheckBoxCCW6thOverTime _
                               , My.Forms.RalsanexForm.CheckBoxCCW6thUnderTime _
                               , My.Forms.RalsanexForm.CheckBoxCCW6thOverCurrent _
                               , My.Forms.RalsanexForm.CheckBoxCCW6thUnderCurrent)
        ' Step 6 error types.
        strSendData = clsCommon.ConvertIntToSendData(iconvertedFromTime, 2) '1byte
        sbFill.Append(strSendData)

        iconvertedFromTime = ErrorConditionTypeSetting_Write(My.Forms.RalsanexForm, My.Forms.RalsanexForm.CheckBoxCCW7thClutch _
                                   , My.Forms.RalsanexForm.CheckBoxCCW7thOverAngle _
                                   , My.Forms.RalsanexForm.CheckBoxCCW7thUnderAngle _
                                   , My.Forms.RalsanexForm.CheckBoxCCW7thOverTime _
                                   , My.Forms.RalsanexForm.CheckBoxCCW7thUnderTime _
                                   , My.Forms.RalsanexForm.CheckBoxCCW7thOverCurrent _
                                   , My.Forms.RalsanexForm.CheckBoxCCW7thUnderCurrent)
        ' Step 7 error types, the last entry of sbFill.
        strSendData = clsCommon.ConvertIntToSendData(iconvertedFromTime, 2) '1byte
        sbFill.Append(strSendData)

        ' The error-type block follows the current block, in the same step order, and is closed by
        ' its own two FF bytes.
        sbData.Append(sbFill.ToString)
        sbData.Append("FFFF") '2 bytes

        ' The checksum covers both blocks and both paddings. It must stay after the final append.
        strCheckSum = clsComm.GetStrCheckSum(sbHead.ToString & sbData.ToString)

        ' Same assembly as the other builders: head, then checksum, then data.
        strRet = sbHead.ToString & strCheckSum & sbData.ToString

        Return strRet

    End Function

    ''' <summary>
    ''' Builds the frame for per-step over-angle and under-angle limits. Unlike the phase frame, it
    ''' reads the limits straight from the form's NumericUpDown controls rather than from
    ''' G_AngleCCW.
    ''' </summary>
    Public Function GetStrRequestCCWErrorAngleWrite(ByVal MF As RalsanexForm) As String
        'Parameter : Get from form
        Dim strRet As String = String.Empty

        'Parameter : Must Initial
        Dim strSendData As String = String.Empty
        ' The checksum is filled only after both angle blocks are in sbData.
        Dim strCheckSum As String = String.Empty
        Dim strValue As String = String.Empty

        ' sbList holds the seven over-angle values and sbFill the seven under-angle values.
        Dim sbHead As New System.Text.StringBuilder
        Dim sbData As New System.Text.StringBuilder
        Dim sbPhase As New System.Text.StringBuilder
        Dim sbList As New System.Text.StringBuilder
        Dim sbFill As New System.Text.StringBuilder

        Dim iconvertedFromTime As Integer = 0
        Dim dblRadian As Double = 0.0

        Dim clsCommon As New CommonLib
        Dim clsComm As New CommunicationLib

        ' First segment, carrying the over-angle command. The over-angle block is appended first
        ' to match it.
        sbHead.Append(clsComm.GetStrSCHex(&H0, &H0, &H0, &H0, &H0, &H0)) 'Control Code(I don't care)
        sbHead.Append(clsComm.GetStrCSHex(&H10)) 'Length
        sbHead.Append(clsCommon.ConvertLsbFirst(COMMAND_CCW_ERROR_OVER_ANGLE_WRITE_STRING))
        ' Second segment, carrying the under-angle command. Its block follows the over-angle block
        ' and padding.
        sbHead.Append(clsComm.GetStrSCHex(&H0, &H0, &H0, &H0, &H0, &H0)) 'Control Code(I don't care)
        sbHead.Append(clsComm.GetStrCSHex(&H10)) 'Length
        sbHead.Append(clsCommon.ConvertLsbFirst(COMMAND_CCW_ERROR_UNDER_ANGLE_WRITE_STRING))

        'Address
        sbHead.Append(clsCommon.ConvertLsbFirst(USER_MODE_ADDRESS))

        'Parameter : Time
        sbData.Append(clsCommon.GetStrNowMinute)
        ' Same minute, second and authentication prefix as the other frames.
        sbData.Append(clsCommon.GetStrNowSecond)
        sbData.Append(CommunicationLib.G_strAuth)

        'Parameter : Over Angle
        iconvertedFromTime = ConvertAngleToSendData(Convert.ToUInt32(My.Forms.RalsanexForm.NumericUpDownCCW1stOverAngle.Value))
        ' Convert.ToUInt32 on the control's Decimal value rounds half to even, so 12.5 becomes 12
        ' and 13.5 becomes 14. A negative value, or one above UInt32.MaxValue, throws
        ' OverflowException, which nothing in this function catches. The result then goes through
        ' the same ConvertAngleToSendData as the phase frame's angle values.
        strSendData = clsCommon.ConvertIntToSendData(iconvertedFromTime, 2) '1byte
        sbList.Append(strSendData)

        ' Step 2 over angle, same rounding and conversion.
        iconvertedFromTime = ConvertAngleToSendData(Convert.ToUInt32(My.Forms.RalsanexForm.NumericUpDownCCW2ndOverAngle.Value))
        strSendData = clsCommon.ConvertIntToSendData(iconvertedFromTime, 2) '1byte
        sbList.Append(strSendData)

        ' Step 3 over angle.
        iconvertedFromTime = ConvertAngleToSendData(Convert.ToUInt32(My.Forms.RalsanexForm.NumericUpDownCCW3rdOverAngle.Value))
        strSendData = clsCommon.ConvertIntToSendData(iconvertedFromTime, 2) '1byte
        sbList.Append(strSendData)

        ' Step 4 over angle.
        iconvertedFromTime = ConvertAngleToSendData(Convert.ToUInt32(My.Forms.RalsanexForm.NumericUpDownCCW4thOverAngle.Value))
        strSendData = clsCommon.ConvertIntToSendData(iconvertedFromTime, 2) '1byte
        sbList.Append(strSendData)

        ' Step 5 over angle.
        iconvertedFromTime = ConvertAngleToSendData(Convert.ToUInt32(My.Forms.RalsanexForm.NumericUpDownCCW5thOverAngle.Value))
        strSendData = clsCommon.ConvertIntToSendData(iconvertedFromTime, 2) '1byte
        sbList.Append(strSendData)

        ' Step 6 over angle.
        iconvertedFromTime = ConvertAngleToSendData(Convert.ToUInt32(My.Forms.RalsanexForm.NumericUpDownCCW6thOverAngle.Value))
        strSendData = clsCommon.ConvertIntToSendData(iconvertedFromTime, 2) '1byte
        sbList.Append(strSendData)

        ' Step 7 over angle, the last entry before the padding.
        iconvertedFromTime = ConvertAngleToSendData(Convert.ToUInt32(My.Forms.RalsanexForm.NumericUpDownCCW7thOverAngle.Value))
        strSendData = clsCommon.ConvertIntToSendData(iconvertedFromTime, 2) '1byte
        sbList.Append(strSendData)

        sbData.Append(sbList.ToString)
        ' Two FF bytes close the over-angle block before the under-angle values begin.
        sbData.Append("FFFF") '2 bytes

        'Parameter : Under Angle
        iconvertedFromTime = ConvertAngleToSendData(Convert.ToUInt32(My.Forms.RalsanexForm.NumericUpDownCCW1stUnderAngle.Value))
        ' Under angles use the same rounding and angle conversion and go into sbFill, so the two
        ' blocks stay separate until both are complete.
        strSendData = clsCommon.ConvertIntToSendData(iconvertedFromTime, 2) '1byte
        sbFill.Append(strSendData)

        ' Step 2 under angle.
        iconvertedFromTime = ConvertAngleToSendData(Convert.ToUInt32(My.Forms.RalsanexForm.NumericUpDownCCW2ndUnderAngle.Value))
        strSendData = clsCommon.ConvertIntToSendData(iconvertedFromTime, 2) '1byte
        sbFill.Append(strSendData)

        ' Step 3 under angle.
        iconvertedFromTime = ConvertAngleToSendData(Convert.ToUInt32(My.Forms.RalsanexForm.NumericUpDownCCW3rdUnderAngle.Value))
        strSendData = clsCommon.ConvertIntToSendData(iconvertedFromTime, 2) '1byte
        sbFill.Append(strSendData)

        ' Step 4 under angle.
        iconvertedFromTime = ConvertAngleToSendData(Convert.ToUInt32(My.Forms.RalsanexForm.NumericUpDownCCW4thUnderAngle.Value))
        strSendData = clsCommon.ConvertIntToSendData(iconvertedFromTime, 2) '1byte
        sbFill.Append(strSendData)

        ' Step 5 under angle.
        iconvertedFromTime = ConvertAngleToSendData(Convert.ToUInt32(My.Forms.RalsanexForm.NumericUpDownCCW5thUnderAngle.Value))
        strSendData = clsCommon.ConvertIntToSendData(iconvertedFromTime, 2) '1byte
        sbFill.Append(strSendData)

        ' Step 6 under angle.
        iconvertedFromTime = ConvertAngleToSendData(Convert.ToUInt32(My.Forms.RalsanexForm.NumericUpDownCCW6thUnderAngle.Value))
        strSendData = clsCommon.ConvertIntToSendData(iconvertedFromTime, 2) '1byte
        sbFill.Append(strSendData)

        ' Step 7 under angle, the last entry of sbFill.
        iconvertedFromTime = ConvertAngleToSendData(Convert.ToUInt32(My.Forms.RalsanexForm.NumericUpDownCCW7thUnderAngle.Value))
        strSendData = clsCommon.ConvertIntToSendData(iconvertedFromTime, 2) '1byte
        sbFill.Append(strSendData)

        sbData.Append(sbFill.ToString)
        ' Two FF bytes close the under-angle block, which is the end of the data part.
        sbData.Append("FFFF") '2 bytes

        ' The checksum is computed over head plus both angle blocks and their paddings, the same
        ' way as in the other two builders.
        strCheckSum = clsComm.GetStrCheckSum(sbHead.ToString & sbData.ToString)

        ' The checksum is inserted between head and data. The returned string is the finished
        ' frame.
        strRet = sbHead.ToString & strCheckSum & sbData.ToString

        Return strRet

    End Function

End Class
