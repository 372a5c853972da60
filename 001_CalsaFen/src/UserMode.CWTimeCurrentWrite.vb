' Builds the request strings that write the CW and CCW per-phase user-mode settings, with one
' function per group of settings. Each function builds a command part from two slots and then the
' user-mode address. Each slot is a fixed string, the value 16 and an LSB-first command code. Each
' function then builds a data part: current minute, current second, CommunicationLib.G_strAuth,
' and then one or two blocks of per-phase values, each block closed by an FFFF pad. A checksum
' over command part plus data part is inserted between the two, so every result reads command,
' checksum, data.
Option Compare Text

Imports System.Text

Partial Public Class UserMode

#Region "-------- TabPage4 --------"
#Region "---- CW ----"
    ''' <summary>
    ''' Request Send Data Creation
    ''' </summary>
    Function GetStrRequestCWErrorTimeWrite(ByVal MF As RalsanexForm) As String
        ' The two command slots name the over-time code first and the under-time code second. The
        ' data blocks below keep that order, over-time block then under-time block, so swapping
        ' either the codes or the blocks would put the values under the other command.
        Dim retData As String = String.Empty
        Dim work1 As String = String.Empty
        Dim work2 As String = String.Empty
        Dim strCheckSum As String = String.Empty
        Dim strCommand As New StringBuilder
        Dim strData As New StringBuilder
        Dim strError As New StringBuilder
        Dim strError1 As New StringBuilder
        Dim strWorkData As New StringBuilder
        Dim setData As Integer = 0
        Dim dataBit As Double = 0
        Dim comLib As New CommonLib
        Dim comCom As New CommunicationLib

        'Command Fixed String
        strCommand.Append(comCom.GetStrSCHex(0, 0, 0, 0, 0, 0))
        'Command
        strCommand.Append(comCom.GetStrCSHex(16))
        'Command Data
        strCommand.Append(comLib.ConvertLsbFirst(COMMAND_CW_ERROR_OVER_TIME_WRITE_STRING))
        'Command Fixed String
        strCommand.Append(comCom.GetStrSCHex(0, 0, 0, 0, 0, 0))
        'Command
        strCommand.Append(comCom.GetStrCSHex(16))
        'Command Data
        strCommand.Append(comLib.ConvertLsbFirst(COMMAND_CW_ERROR_UNDER_TIME_WRITE_STRING))
        'Address
        strCommand.Append(comLib.ConvertLsbFirst(USER_MODE_ADDRESS))

        '1st Over Error Time
        strData.Append(comLib.GetStrNowMinute)
        ' Whatever the minute and second calls return becomes part of the checksummed data. Two
        ' frames built at different moments can therefore differ even when every setting is the
        ' same.
        strData.Append(comLib.GetStrNowSecond)
        ' The shared G_strAuth value is read at the moment of this call. That value is copied into
        ' the data and also covered by the checksum.
        strData.Append(CommunicationLib.G_strAuth)

        ' Each over-time control is converted to an integer by ConvertTimeToSendData and then
        ' encoded by ConvertIntToSendData with width 2. Nothing in the block marks which phase a
        ' value belongs to, so the order of these appends, 1st through 7th, is the only thing that
        ' fixes each value's slot.
        setData = ConvertTimeToSendData(RalsanexForm.NumericUpDownCW1stOverTime.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError.Append(work1)
        setData = ConvertTimeToSendData(RalsanexForm.NumericUpDownCW2ndOverTime.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError.Append(work1)
        setData = ConvertTimeToSendData(RalsanexForm.NumericUpDownCW3rdOverTime.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError.Append(work1)
        setData = ConvertTimeToSendData(RalsanexForm.NumericUpDownCW4thOverTime.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError.Append(work1)
        setData = ConvertTimeToSendData(RalsanexForm.NumericUpDownCW5thOverTime.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError.Append(work1)
        setData = ConvertTimeToSendData(RalsanexForm.NumericUpDownCW6thOverTime.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError.Append(work1)
        setData = ConvertTimeToSendData(RalsanexForm.NumericUpDownCW7thOverTime.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        ' The seventh value ends the phase sequence for this block; the pad that follows is
        ' appended to strData, not to strError.
        strError.Append(work1)
        'Idle Bit ( 1 bit Invalid )
        strData.Append(strError.ToString)
        ' The FFFF pad fills the slot after the seventh over-time value, which the comment above
        ' calls the invalid idle slot. It is appended only after the whole block, so it always
        ' ends that block.
        strData.Append("FFFF")

        '1st Under Error Time
        setData = ConvertTimeToSendData(RalsanexForm.NumericUpDownCW1stUnderTime.Value)
        ' The under-time values reuse setData and work1 but collect in the separate builder
        ' strError1. That block reaches strData as a whole, after the over-time block and its pad.
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError1.Append(work1)
        setData = ConvertTimeToSendData(RalsanexForm.NumericUpDownCW2ndUnderTime.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError1.Append(work1)
        setData = ConvertTimeToSendData(RalsanexForm.NumericUpDownCW3rdUnderTime.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError1.Append(work1)
        setData = ConvertTimeToSendData(RalsanexForm.NumericUpDownCW4thUnderTime.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError1.Append(work1)
        setData = ConvertTimeToSendData(RalsanexForm.NumericUpDownCW5thUnderTime.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError1.Append(work1)
        setData = ConvertTimeToSendData(RalsanexForm.NumericUpDownCW6thUnderTime.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError1.Append(work1)
        setData = ConvertTimeToSendData(RalsanexForm.NumericUpDownCW7thUnderTime.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError1.Append(work1)
        'Idle Bit ( 1 bit Invalid )
        strData.Append(strError1.ToString)
        ' Once this pad is appended the data part is complete, and the checksum below is taken
        ' over command part plus data part. Anything appended to strData after the checksum call
        ' would be sent without being summed.
        strData.Append("FFFF")

        'Check Sum
        strCheckSum = comCom.GetStrCheckSum(strCommand.ToString + strData.ToString)

        'Result Set
        retData = strCommand.ToString + strCheckSum + strData.ToString

        ' Traced layout of the result: fixed string, 16, over code, fixed string, 16, under code,
        ' address, checksum, minute, second, auth, seven over values, FFFF, seven under values,
        ' FFFF.
        Return (retData)
    End Function

    ''' <summary>
    ''' Request Send Data Creation
    ''' </summary>
    Function GetStrRequestCWErrorCurrentWrite(ByVal MF As RalsanexForm) As String
        ' Same frame layout as GetStrRequestCWErrorTimeWrite. The differences are the over-current
        ' and under-current command codes and that every value goes through
        ' ConvertCurrentToSendData instead of ConvertTimeToSendData.
        Dim retData As String = String.Empty
        Dim work1 As String = String.Empty
        Dim work2 As String = String.Empty
        Dim strCheckSum As String = String.Empty
        Dim strCommand As New StringBuilder
        Dim strData As New StringBuilder
        Dim strError As New StringBuilder
        Dim strError1 As New StringBuilder
        Dim strWorkData As New StringBuilder
        Dim setData As Integer = 0
        Dim dataBit As Double = 0
        Dim comLib As New CommonLib
        Dim comCom As New CommunicationLib

        'Command Fixed String
        strCommand.Append(comCom.GetStrSCHex(0, 0, 0, 0, 0, 0))
        'Command
        strCommand.Append(comCom.GetStrCSHex(16))
        'Command Data
        strCommand.Append(comLib.ConvertLsbFirst(COMMAND_CW_ERROR_OVER_CURRENT_WRITE_STRING))
        'Command Fixed String
        strCommand.Append(comCom.GetStrSCHex(0, 0, 0, 0, 0, 0))
        'Command
        strCommand.Append(comCom.GetStrCSHex(16))
        'Command Data
        strCommand.Append(comLib.ConvertLsbFirst(COMMAND_CW_ERROR_UNDER_CURRENT_WRITE_STRING))
        'Address
        strCommand.Append(comLib.ConvertLsbFirst(USER_MODE_ADDRESS))

        '1st Over Error Current
        strData.Append(comLib.GetStrNowMinute)
        ' Minute, second and auth head the data part here exactly as in the time-write frame, so
        ' the checksum covers them too.
        strData.Append(comLib.GetStrNowSecond)
        strData.Append(CommunicationLib.G_strAuth)

        ' Each over-current control is encoded by ConvertCurrentToSendData and then width 2.
        ' Moving a control between this function and the time function would change which
        ' converter encodes it.
        setData = ConvertCurrentToSendData(RalsanexForm.NumericUpDownCW1stOverCurrent.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError.Append(work1)
        setData = ConvertCurrentToSendData(RalsanexForm.NumericUpDownCW2ndOverCurrent.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError.Append(work1)
        setData = ConvertCurrentToSendData(RalsanexForm.NumericUpDownCW3rdOverCurrent.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError.Append(work1)
        setData = ConvertCurrentToSendData(RalsanexForm.NumericUpDownCW4thOverCurrent.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError.Append(work1)
        setData = ConvertCurrentToSendData(RalsanexForm.NumericUpDownCW5thOverCurrent.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError.Append(work1)
        setData = ConvertCurrentToSendData(RalsanexForm.NumericUpDownCW6thOverCurrent.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError.Append(work1)
        setData = ConvertCurrentToSendData(RalsanexForm.NumericUpDownCW7thOverCurrent.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError.Append(work1)
        'Idle Bit ( 1 bit Invalid )
        strData.Append(strError.ToString)
        ' This pad closes the over-current block so that the under-current block starts right
        ' after it.
        strData.Append("FFFF")

        '1st Under Error Current
        setData = ConvertCurrentToSendData(RalsanexForm.NumericUpDownCW1stUnderCurrent.Value)
        ' Under-current values collect in strError1 and land after the over-current pad. This
        ' matches the under-current code sitting in the second command slot.
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError1.Append(work1)
        setData = ConvertCurrentToSendData(RalsanexForm.NumericUpDownCW2ndUnderCurrent.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError1.Append(work1)
        setData = ConvertCurrentToSendData(RalsanexForm.NumericUpDownCW3rdUnderCurrent.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError1.Append(work1)
        setData = ConvertCurrentToSendData(RalsanexForm.NumericUpDownCW4thUnderCurrent.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError1.Append(work1)
        setData = ConvertCurrentToSendData(RalsanexForm.NumericUpDownCW5thUnderCurrent.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError1.Append(work1)
        setData = ConvertCurrentToSendData(RalsanexForm.NumericUpDownCW6thUnderCurrent.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError1.Append(work1)
        setData = ConvertCurrentToSendData(RalsanexForm.NumericUpDownCW7thUnderCurrent.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError1.Append(work1)
        'Idle Bit ( 1 bit Invalid )
        strData.Append(strError1.ToString)
        ' The data part ends here, and the checksum below covers it together with the command
        ' part.
        strData.Append("FFFF")

        'Check Sum
        strCheckSum = comCom.GetStrCheckSum(strCommand.ToString + strData.ToString)

        'Result Set
        retData = strCommand.ToString + strCheckSum + strData.ToString

        ' The returned string places the checksum between the command part and the data part, not
        ' at the end.
        Return (retData)
    End Function

    ''' <summary>
    ''' Request Send Data Creation
    ''' </summary>
    Function GetStrRequestCWSlowStartTimeWrite(ByVal MF As RalsanexForm) As String
        ' The first command slot carries the slow-start code and the second the current-mask code.
        ' The data blocks follow the same order: slow-start values, pad, mask-time values, pad.
        Dim retData As String = String.Empty
        Dim work1 As String = String.Empty
        Dim work2 As String = String.Empty
        Dim strCheckSum As String = String.Empty
        Dim strCommand As New StringBuilder
        Dim strData As New StringBuilder
        Dim strError As New StringBuilder
        Dim strError1 As New StringBuilder
        Dim strWorkData As New StringBuilder
        Dim setData As Integer = 0
        Dim dataBit As Double = 0
        Dim comLib As New CommonLib
        Dim comCom As New CommunicationLib

        'Command Fixed String
        strCommand.Append(comCom.GetStrSCHex(0, 0, 0, 0, 0, 0))
        'Command
        strCommand.Append(comCom.GetStrCSHex(16))
        'Command Data
        strCommand.Append(comLib.ConvertLsbFirst(COMMAND_CW_SLOW_START_TIME_WRITE_STRING))
        'Command Fixed String
        strCommand.Append(comCom.GetStrSCHex(0, 0, 0, 0, 0, 0))
        'Command
        strCommand.Append(comCom.GetStrCSHex(16))
        'Command Data
        strCommand.Append(comLib.ConvertLsbFirst(COMMAND_CW_CURRENT_MASK_TIME_WRITE_STRING))
        'Address
        strCommand.Append(comLib.ConvertLsbFirst(USER_MODE_ADDRESS))

        ' Minute, second and auth come first in the data part, as in the other write requests.
        strData.Append(comLib.GetStrNowMinute)
        strData.Append(comLib.GetStrNowSecond)
        strData.Append(CommunicationLib.G_strAuth)

        ' Both blocks in this function use ConvertTimeToSendData, so slow-start times and mask
        ' times share the same encoding. Each value is then written with width 2.
        setData = ConvertTimeToSendData(RalsanexForm.NumericUpDownCW1stSlowstart.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError.Append(work1)
        setData = ConvertTimeToSendData(RalsanexForm.NumericUpDownCW2ndSlowstart.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError.Append(work1)
        setData = ConvertTimeToSendData(RalsanexForm.NumericUpDownCW3rdSlowstart.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError.Append(work1)
        setData = ConvertTimeToSendData(RalsanexForm.NumericUpDownCW4thSlowstart.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError.Append(work1)
        setData = ConvertTimeToSendData(RalsanexForm.NumericUpDownCW5thSlowstart.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError.Append(work1)
        setData = ConvertTimeToSendData(RalsanexForm.NumericUpDownCW6thSlowstart.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError.Append(work1)
        setData = ConvertTimeToSendData(RalsanexForm.NumericUpDownCW7thSlowstart.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError.Append(work1)
        'Idle Bit ( 1 bit Invalid )
        strData.Append(strError.ToString)
        ' The pad ends the slow-start block before the mask-time block begins.
        strData.Append("FFFF")

        ' The mask-time values fill the block that pairs with the current-mask code in the second
        ' command slot. They are collected in strError1 and appended only after the slow-start
        ' block.
        setData = ConvertTimeToSendData(RalsanexForm.NumericUpDownCW1stMaskTime.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError1.Append(work1)
        setData = ConvertTimeToSendData(RalsanexForm.NumericUpDownCW2ndMaskTime.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError1.Append(work1)
        setData = ConvertTimeToSendData(RalsanexForm.NumericUpDownCW3rdMaskTime.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError1.Append(work1)
        setData = ConvertTimeToSendData(RalsanexForm.NumericUpDownCW4thMaskTime.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError1.Append(work1)
        setData = ConvertTimeToSendData(RalsanexForm.NumericUpDownCW5thMaskTime.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError1.Append(work1)
        setData = ConvertTimeToSendData(RalsanexForm.NumericUpDownCW6thMaskTime.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError1.Append(work1)
        setData = ConvertTimeToSendData(RalsanexForm.NumericUpDownCW7thMaskTime.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError1.Append(work1)
        'Idle Bit ( 1 bit Invalid )
        strData.Append(strError1.ToString)
        ' This pad ends the second block; the checksum is computed only after it.
        strData.Append("FFFF")

        'Check Sum
        strCheckSum = comCom.GetStrCheckSum(strCommand.ToString + strData.ToString)

        'Result Set
        retData = strCommand.ToString + strCheckSum + strData.ToString

        ' The result again reads command part, checksum, data part.
        Return (retData)
    End Function

    ''' <summary>
    ''' Request Send Data Creation
    ''' </summary>
    Function GetStrRequestCWPhaseWaitTimeWrite(ByVal MF As RalsanexForm) As String
        ' This function carries only one settings block. The second command slot still gets the
        ' fixed string and 16, but its code is the literal FFFF, passed through ConvertLsbFirst
        ' like the real codes. The command part therefore keeps the same two-slot shape as the
        ' other functions.
        Dim retData As String = String.Empty
        Dim work1 As String = String.Empty
        Dim work2 As String = String.Empty
        Dim strCheckSum As String = String.Empty
        Dim strCommand As New StringBuilder
        Dim strData As New StringBuilder
        Dim strError As New StringBuilder
        Dim strError1 As New StringBuilder
        Dim strWorkData As New StringBuilder
        Dim setData As Integer = 0
        Dim dataBit As Double = 0
        Dim comLib As New CommonLib
        Dim comCom As New CommunicationLib

        'Command Fixed String
        strCommand.Append(comCom.GetStrSCHex(0, 0, 0, 0, 0, 0))
        'Command
        strCommand.Append(comCom.GetStrCSHex(16))
        'Command Data
        strCommand.Append(comLib.ConvertLsbFirst(COMMAND_CW_PHASE_WAIT_TIME_WRITE_STRING))
        'Command Fixed String
        strCommand.Append(comCom.GetStrSCHex(0, 0, 0, 0, 0, 0))
        'Command
        strCommand.Append(comCom.GetStrCSHex(16))
        'Command Data
        strCommand.Append(comLib.ConvertLsbFirst("FFFF"))
        'Address
        strCommand.Append(comLib.ConvertLsbFirst(USER_MODE_ADDRESS))

        ' The data part opens with minute, second and auth, as in the other write requests.
        strData.Append(comLib.GetStrNowMinute)
        strData.Append(comLib.GetStrNowSecond)
        strData.Append(CommunicationLib.G_strAuth)

        ' The phase wait values are read from the WaitCondition numeric controls and converted
        ' with ConvertTimeToSendData, then width 2, in phase order 1st to 7th.
        setData = ConvertTimeToSendData(RalsanexForm.NumericUpDownCW1stWaitCondition.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError.Append(work1)
        setData = ConvertTimeToSendData(RalsanexForm.NumericUpDownCW2ndWaitCondition.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError.Append(work1)
        setData = ConvertTimeToSendData(RalsanexForm.NumericUpDownCW3rdWaitCondition.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError.Append(work1)
        setData = ConvertTimeToSendData(RalsanexForm.NumericUpDownCW4thWaitCondition.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError.Append(work1)
        setData = ConvertTimeToSendData(RalsanexForm.NumericUpDownCW5thWaitCondition.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError.Append(work1)
        setData = ConvertTimeToSendData(RalsanexForm.NumericUpDownCW6thWaitCondition.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError.Append(work1)
        setData = ConvertTimeToSendData(RalsanexForm.NumericUpDownCW7thWaitCondition.Value)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strError.Append(work1)
        'Idle Bit ( 1 bit Invalid )
        strData.Append(strError.ToString)
        ' Only one block and one pad follow the header, so this data part is one block shorter
        ' than in the three functions above.
        strData.Append("FFFF")

        'Check Sum
        strCheckSum = comCom.GetStrCheckSum(strCommand.ToString + strData.ToString)

        'Result Set
        retData = strCommand.ToString + strCheckSum + strData.ToString

        ' The checksum was taken over command part plus the single-block data part; the result
        ' places it between them.
        Return (retData)
    End Function
#End Region

#Region "---- CCW ----"
    ''' <summary>
    ''' Request Send Data Creation
    ''' </summary>
    Function GetStrRequestCCWFunctionWrite(ByVal MF As RalsanexForm) As String
        ' The first command slot carries the function code and the second the speed-status code.
        ' The data part follows as six function words, an FFFFFFFF pad, seven speeds and an FFFF
        ' pad.
        Dim retData As String = String.Empty
        Dim work1 As String = String.Empty
        Dim work2 As String = String.Empty
        Dim strCheckSum As String = String.Empty
        Dim strCommand As New StringBuilder
        Dim strData As New StringBuilder
        Dim strFunction As New StringBuilder
        Dim strSpeed As New StringBuilder
        Dim strWorkData As New StringBuilder
        Dim setData As Integer = 0
        Dim dataBit As Double = 0
        Dim comLib As New CommonLib
        Dim comCom As New CommunicationLib

        'Command Fixed String
        strCommand.Append(comCom.GetStrSCHex(0, 0, 0, 0, 0, 0))
        'Command
        strCommand.Append(comCom.GetStrCSHex(16))
        'Command Data
        strCommand.Append(comLib.ConvertLsbFirst(COMMAND_CCW_FUNCTION_WRITE_STRING))
        'Command Fixed String
        strCommand.Append(comCom.GetStrSCHex(0, 0, 0, 0, 0, 0))
        'Command
        strCommand.Append(comCom.GetStrCSHex(16))
        'Command Data
        strCommand.Append(comLib.ConvertLsbFirst(COMMAND_CCW_SPEED_STATUS_WRITE_STRING))
        'Address
        strCommand.Append(comLib.ConvertLsbFirst(USER_MODE_ADDRESS))

        ' Minute, second and auth lead the data part here as well and are covered by the checksum.
        strData.Append(comLib.GetStrNowMinute)
        strData.Append(comLib.GetStrNowSecond)
        strData.Append(CommunicationLib.G_strAuth)

        ' Each *_Setting_Write call takes the seven per-phase controls of one setting and returns
        ' a single integer, which is then written with width 2. Here one value stands for all
        ' seven phases of one setting, instead of one value per phase as in the CW blocks.
        setData = PhaseDirectionSetting_Write(RalsanexForm, _
             RalsanexForm.ComboBoxCCW1stDirection, _
             RalsanexForm.ComboBoxCCW2ndDirection, _
             RalsanexForm.ComboBoxCCW3rdDirection, _
             RalsanexForm.ComboBoxCCW4thDirection, _
             RalsanexForm.ComboBoxCCW5thDirection, _
             RalsanexForm.ComboBoxCCW6thDirection, _
             RalsanexForm.ComboBoxCCW7thDirection, _
             True)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strFunction.Append(work1)
        ' Last-phase setting comes from seven check boxes and is appended as the second function
        ' word.
        setData = LastPhaseSetting_Write(RalsanexForm.CheckBoxCCW1stLastPhase, _
             RalsanexForm.CheckBoxCCW2ndLastPhase, _
             RalsanexForm.CheckBoxCCW3rdLastPhase, _
             RalsanexForm.CheckBoxCCW4thLastPhase, _
             RalsanexForm.CheckBoxCCW5thLastPhase, _
             RalsanexForm.CheckBoxCCW6thLastPhase, _
             RalsanexForm.CheckBoxCCW7thLastPhase)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strFunction.Append(work1)
        ' The judgement check boxes feed WorkOKSetting_Write and form the third function word.
        setData = WorkOKSetting_Write(RalsanexForm.CheckBoxCCW1stJudgement, _
             RalsanexForm.CheckBoxCCW2ndJudgement, _
             RalsanexForm.CheckBoxCCW3rdJudgement, _
             RalsanexForm.CheckBoxCCW4thJudgement, _
             RalsanexForm.CheckBoxCCW5thJudgement, _
             RalsanexForm.CheckBoxCCW6thJudgement, _
             RalsanexForm.CheckBoxCCW7thJudgement)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strFunction.Append(work1)
        ' OK-indicate combo boxes form the fourth function word; the form itself is passed along
        ' with them.
        setData = OKIndicateSetting_Write(RalsanexForm, _
             RalsanexForm.ComboBoxCCW1stOKIndicate, _
             RalsanexForm.ComboBoxCCW2ndOKIndicate, _
             RalsanexForm.ComboBoxCCW3rdOKIndicate, _
             RalsanexForm.ComboBoxCCW4thOKIndicate, _
             RalsanexForm.ComboBoxCCW5thOKIndicate, _
             RalsanexForm.ComboBoxCCW6thOKIndicate, _
             RalsanexForm.ComboBoxCCW7thOKIndicate)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strFunction.Append(work1)
        ' Wait-condition combo boxes form the fifth function word.
        setData = WaitConditionSetting_Write(RalsanexForm, _
             RalsanexForm.ComboBoxCCW1stWaitCondition, _
             RalsanexForm.ComboBoxCCW2ndWaitCondition, _
             RalsanexForm.ComboBoxCCW3rdWaitCondition, _
             RalsanexForm.ComboBoxCCW4thWaitCondition, _
             RalsanexForm.ComboBoxCCW5thWaitCondition, _
             RalsanexForm.ComboBoxCCW6thWaitCondition, _
             RalsanexForm.ComboBoxCCW7thWaitCondition)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strFunction.Append(work1)
        ' Brake combo boxes form the sixth and last function word; unlike the direction,
        ' OK-indicate and wait-condition calls, this call is not passed the form.
        setData = BrakeSetting_Write(RalsanexForm.ComboBoxCCW1stPhaseBrake, _
             RalsanexForm.ComboBoxCCW2ndPhaseBrake, _
             RalsanexForm.ComboBoxCCW3rdPhaseBrake, _
             RalsanexForm.ComboBoxCCW4thPhaseBrake, _
             RalsanexForm.ComboBoxCCW5thPhaseBrake, _
             RalsanexForm.ComboBoxCCW6thPhaseBrake, _
             RalsanexForm.ComboBoxCCW7thPhaseBrake)
        work1 = comLib.ConvertIntToSendData(setData, 2)
        strFunction.Append(work1)
        ' The function words are appended in a fixed order: direction, last phase, judgement, OK
        ' indicate, wait condition, brake. Reordering the calls above changes which word lands in
        ' which position.
        strData.Append(strFunction.ToString)
        ' The pad after the function block is FFFFFFFF, twice the length of the FFFF pads used in
        ' the other blocks.
        strData.Append("FFFFFFFF")

        '1st Speed
        work1 = ConvertSpeedToSendData(MF.NumericUpDownCCW1stSpeed.Value, _
                                       G_SpeedMaxData.ui1stSpeed, G_SpeedMinData.ui1stSpeed)
        ' ConvertSpeedToSendData returns the encoded string directly and takes each phase's limits
        ' from the matching fields of G_SpeedMaxData and G_SpeedMinData. Those globals' current
        ' contents therefore shape each speed. The speeds are read from MF, while the function
        ' controls above are read through RalsanexForm.
        strSpeed.Append(work1)
        work1 = ConvertSpeedToSendData(MF.NumericUpDownCCW2ndSpeed.Value, _
                                       G_SpeedMaxData.ui2ndSpeed, G_SpeedMinData.ui2ndSpeed)
        strSpeed.Append(work1)
        work1 = ConvertSpeedToSendData(MF.NumericUpDownCCW3rdSpeed.Value, _
                                       G_SpeedMaxData.ui3rdSpeed, G_SpeedMinData.ui3rdSpeed)
        strSpeed.Append(work1)
        work1 = ConvertSpeedToSendData(MF.NumericUpDownCCW4thSpeed.Value, _
                                       G_SpeedMaxData.ui4thSpeed, G_SpeedMinData.ui4thSpeed)
        strSpeed.Append(work1)
        work1 = ConvertSpeedToSendData(MF.NumericUpDownCCW5thSpeed.Value, _
                                       G_SpeedMaxData.ui5thSpeed, G_SpeedMinData.ui5thSpeed)
        strSpeed.Append(work1)
        work1 = ConvertSpeedToSendData(MF.NumericUpDownCCW6thSpeed.Value, _
                                       G_SpeedMaxData.ui6thSpeed, G_SpeedMinData.ui6thSpeed)
        strSpeed.Append(work1)
        work1 = ConvertSpeedToSendData(MF.NumericUpDownCCW7thSpeed.Value, _
                                       G_SpeedMaxData.ui7thSpeed, G_SpeedMinData.ui7thSpeed)
        strSpeed.Append(work1)

        ' The speed block comes after the function block and its pad, matching the speed-status
        ' code's place in the second command slot.
        strData.Append(strSpeed.ToString)
        ' This FFFF pad ends the data part, so the checksum below covers everything up to it.
        strData.Append("FFFF")

        'Check Sum
        strCheckSum = comCom.GetStrCheckSum(strCommand.ToString + strData.ToString)

        'Result Set
        retData = strCommand.ToString + strCheckSum + strData.ToString

        ' Traced layout: fixed string, 16, function code, fixed string, 16, speed-status code,
        ' address, checksum, minute, second, auth, six function words, FFFFFFFF, seven speeds,
        ' FFFF.
        Return (retData)
    End Function
#End Region
#End Region

End Class
