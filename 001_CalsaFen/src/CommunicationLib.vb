' Sends an encrypted hex command over a serial port and interprets the reply, and also provides
' helpers that build command bytes and a checksum. CommunicateData encrypts the command and tries
' ports in an order fixed by RalsanexForm's port settings. On each port it writes the bytes, reads
' whatever arrived after a fixed wait, decodes it, and checks echoed fields, battery fields and
' two status pairs through CommonLib. A retry on the same port rebuilds the command with a new
' authentication value taken from the reply and kept in the shared G_strAuth. The method returns
' an integer code and passes the decoded reply out by reference; a code of 0 also stores the port
' in RalsanexForm.G_strPortNum. GetStrSCHex and GetStrCSHex turn flags or a size into a padded hex
' byte string, and GetStrCheckSum sums the bytes of a hex string.
Option Compare Text
Option Explicit On
Option Infer Off
Imports System
Imports System.Configuration.ConfigurationManager
Imports System.Text
Imports System.Windows.Forms

Public Class CommunicationLib

    ''' <summary>
    ''' Groups the fields of a command frame as strings; CommunicateData below works on one flat hex
    ''' string and does not read or fill this structure.
    ''' </summary>
    Public Structure commandStruct
        Public strStartCode1 As String
        Public strCommunicationStatus1 As String
        Public strCommand1 As String
        Public strStartCode2 As String
        Public strCommunicationStatus2 As String
        Public strCommand2 As String
        Public strAddress As String
        Public strReserve As String
        Public strTminute As String
        Public strTsecond As String
        Public strAuthentication As String
    End Structure

    ''' <summary>
    ''' Shared by every instance and overwritten each time CommunicateData derives a new
    ''' authentication value from a reply, so after a call it holds the last value computed, not
    ''' necessarily one tied to the current command.
    ''' </summary>
    Public Shared G_strAuth As String = String.Empty

    ''' <summary>
    ''' Returns 0 when the second status pair ends the exchange normally. It returns 1 when the
    ''' error-limit path is reached, 2 when ACK/NACK/timeout retries run out, and 3, 4 or 5 for
    ''' battery field checks. It returns -1 on encryption failure, a -1 status, or no usable reply.
    ''' strReciev receives the decoded reply as hex text, or an empty string. strCommand must be hex
    ''' text of at least 32 characters, because chars 4..7 and 16..19 are read and chars 29..32
    ''' (1-based) are overwritten on retry.
    ''' </summary>
    Public Function CommunicateData(ByVal MF As RalsanexForm, ByVal strCommand As String, ByRef strReciev As String) As Integer

        Dim objCommonLib As CommonLib
        Dim iReturn As Integer = 0
        Dim strSend As String = String.Empty
        Dim strCommand1 As String = String.Empty
        Dim strCommandProcess As String = String.Empty
        Dim strCommand2 As String = String.Empty
        Dim strCommunicationStatus1 As String = String.Empty
        Dim strCommunicationStatus2 As String = String.Empty
        Dim strRecieveData As String = String.Empty
        Dim iAck As Integer = 0
        Dim iNack As Integer = 0
        Dim iTimeOut As Integer = 0
        Dim iErrorRtoLMaxOver As Integer = 0
        ' Each of the four counters below must stay under this value to allow a retry, so each
        ' status kind allows exactly one resend. The counters live at method level, so a retry
        ' used on one port also counts against later ports.
        Dim iTryCount As Integer = 2
        Dim iByteData As UInt32 = 0
        Dim iResult As Integer = 0
        Dim sbRecieveStrings As New StringBuilder
        Dim objBatteryInfo As String = String.Empty
        Dim objBastryVoltage2 As String = String.Empty
        Dim portNames() As String
        Dim comName As String = String.Empty
        objCommonLib = New CommonLib
        Dim lsContCmd As New List(Of String)
        Dim iByteDataAtHead As UInt32 = 0
        Dim iByteDataAtHead2 As UInt32 = 0
        Dim strDataAtHead As String = String.Empty
        Dim strDataAtHead2 As String = String.Empty

        Try
            Dim bytSend As Byte()
            ' If strCommand is shorter than 20 characters, these Substring calls throw, and the
            ' outer Catch logs the error. strRecieveData then stays empty, so the method returns
            ' -1 without touching any port.
            objBatteryInfo = strCommand.Substring(4, 4)
            objBastryVoltage2 = strCommand.Substring(16, 4)
            objCommonLib.SerialPortMFDispose()
            '指令加密
            strSend = objCommonLib.EncryptData(strCommand)
            ' Encryption failure ends the call before any port is opened, and strReciev is left
            ' unchanged.
            If String.IsNullOrEmpty(strSend) Then
                objCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, "EncryptData error", strCommand)
                Return -1
            End If
            '指令转为字节
            Dim lsSendCmd As New List(Of Byte)
            ' Mid is 1-based, so each step takes one two-character pair as a hex byte; for example
            ' "A1B2" gives bytes &HA1 and &HB2.
            For iIndex As Integer = 1 To strSend.Length Step 2
                Dim u8 As Byte
                u8 = Convert.ToByte(Mid(strSend, iIndex, 2), 16)
                lsSendCmd.Add(u8)
            Next
            bytSend = lsSendCmd.ToArray()

            Dim i16indexHead As Integer = BitConverter.ToInt32(bytSend, 0)
            ' Port priority: a fixed default port if configured, otherwise the port remembered
            ' from the last call that returned 0, otherwise every port the system reports.
            If String.IsNullOrEmpty(RalsanexForm.G_strPortNumDef) = False Then
                portNames = {RalsanexForm.G_strPortNumDef}
            Else
                If String.IsNullOrEmpty(RalsanexForm.G_strPortNum) = True Then
                    portNames = System.IO.Ports.SerialPort.GetPortNames()
                Else
                    portNames = {RalsanexForm.G_strPortNum}
                End If
            End If
            ' comName is the method-level variable, so after the loop it names the last port
            ' tried; it is used in logs and saved at the end when the result is 0.
            For Each comName In portNames
                Try

                    '操作串口端口
                    MF.SerialPortMF.PortName = comName
                    ' A port already open is skipped rather than reused, because this method opens
                    ' and configures the port itself.
                    If MF.SerialPortMF.IsOpen Then
                        objCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, "SerialPort Already Open", comName)
                        Continue For
                    Else
                        MF.SerialPortMF.Open()
                    End If
                    If Not MF.SerialPortMF.IsOpen Then
                        objCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, "SerialPort Open error", comName)
                        Continue For
                    End If
                    MF.SerialPortMF.ReadTimeout = RalsanexForm.G_iReadTimeOut
                    MF.SerialPortMF.WriteTimeout = RalsanexForm.G_iWriteTimeOut

                    '波特率
                    MF.SerialPortMF.BaudRate = RalsanexForm.G_iBaudRate
                    '数据位
                    MF.SerialPortMF.DataBits = RalsanexForm.G_iDataBits
                    '校验
                    MF.SerialPortMF.Parity = RalsanexForm.G_Parity
                    '停止位
                    MF.SerialPortMF.StopBits = RalsanexForm.G_StopBits

                    ' Each pass sends bytSend and checks one reply. Continue Do resends on the
                    ' same port with refreshed authentication, Continue For moves to the next
                    ' port, and Exit For ends the whole scan.
                    Do

                        '发送指令
                        MF.SerialPortMF.DiscardInBuffer()
                        MF.SerialPortMF.DiscardOutBuffer()
                        MF.SerialPortMF.Write(bytSend, 0, bytSend.Length)
                        ' Only bytes that arrived within G_iWaitTime are read, because the buffer
                        ' is sized from BytesToRead after the sleep. A late or partial reply
                        ' therefore counts as too short, and zero bytes gives a zero-length read.
                        Threading.Thread.Sleep(RalsanexForm.G_iWaitTime)
                        Dim bytReceiv(MF.SerialPortMF.BytesToRead - 1) As Byte
                        iReturn = MF.SerialPortMF.Read(bytReceiv, 0, bytReceiv.Length)
                        ' Accepts replies of 16 to 48 bytes inclusive. Any other length abandons
                        ' this port with no data kept and moves to the next one.
                        If 16 > iReturn Or 48 < iReturn Then
                            objCommonLib.SerialPortMFDispose()
                            For iIndex As Integer = 0 To bytReceiv.Length - 1
                                iByteData = Convert.ToUInt32(bytReceiv(iIndex))
                                ' Format "X" drops the leading zero for values under 16, so
                                ' PadLeft keeps two characters per byte; for example 10 becomes
                                ' "A", then "0A".
                                strCommandProcess = iByteData.ToString("X")
                                sbRecieveStrings.Append(strCommandProcess.PadLeft(2, "0"c))
                            Next
                            strRecieveData = sbRecieveStrings.ToString
                            strRecieveData = String.Empty
                            sbRecieveStrings = New StringBuilder
                            Continue For
                        Else
                            For iIndex As Integer = 0 To bytReceiv.Length - 1
                                iByteData = Convert.ToUInt32(bytReceiv(iIndex))
                                strCommandProcess = iByteData.ToString("X")
                                sbRecieveStrings.Append(strCommandProcess.PadLeft(2, "0"c))
                            Next
                        End If
                        strRecieveData = sbRecieveStrings.ToString
                        ' All Substring offsets below index this decoded hex text, not raw bytes.
                        ' A decoded string that is too short throws, and the per-port Catch
                        ' handles it.
                        strRecieveData = objCommonLib.DecodeData(strRecieveData)
                        ' The reply's chars 4..7 must equal the command's chars 4..7. A mismatch
                        ' is logged and the next port is tried with the data cleared.
                        If objBatteryInfo.CompareTo(strRecieveData.Substring(4, 4)) <> 0 Then
                            objCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, "C1 No Mutch " & objBatteryInfo, strRecieveData)
                            objCommonLib.SerialPortMFDispose()
                            strRecieveData = String.Empty
                            sbRecieveStrings = New StringBuilder
                            Continue For
                        End If
                        '获取电池电量信息，主板信息判断电池信息正常才继续其它信息的获取
                        If objBastryVoltage2.CompareTo(objCommonLib.ConvertLsbFirst("0000")) = 0 Then
                            '电池信息 返回电量信息
                            If objBatteryInfo.CompareTo("0000") = 0 Then
                                ' "FFFF" in chars 44..47 means no battery data, so this port is
                                ' dropped and the next one is tried.
                                strCommandProcess = strRecieveData.Substring(44, 4)
                                '判断电池信息不返回 结束数据获取
                                If strCommandProcess.CompareTo("FFFF") = 0 Then
                                    objCommonLib.SerialPortMFDispose()
                                    strRecieveData = String.Empty
                                    sbRecieveStrings = New StringBuilder
                                    Continue For
                                End If
                                ' The four hex chars are swapped byte-wise and then parsed as
                                ' hex, e.g. "0200" becomes "0002" and gives 2.
                                strDataAtHead = strCommandProcess.Substring(2, 2)
                                strDataAtHead &= strCommandProcess.Substring(0, 2)
                                ' The same byte swap is applied to chars 40..43 below, so both
                                ' fields are read as two-byte hex values with the low byte first.
                                iByteDataAtHead = Convert.ToUInt32(strDataAtHead, 16)
                                strCommandProcess = strRecieveData.Substring(40, 4)
                                strDataAtHead2 = strCommandProcess.Substring(2, 2)
                                strDataAtHead2 &= strCommandProcess.Substring(0, 2)
                                iByteDataAtHead2 = Convert.ToUInt32(strDataAtHead2, 16)
                                '判断电池信息是否异常
                                If iByteDataAtHead2 <> 2 Then
                                    iReturn = 5
                                    Exit For
                                Else
                                    If iByteDataAtHead <> 2 Then
                                        If iByteDataAtHead < 2 Then
                                            iReturn = 3
                                        Else
                                            iReturn = 4
                                        End If
                                        Exit For
                                    Else
                                        ' Chars 48..51 equal to "1111" set the form's flag.
                                        ' Nothing in this method ever clears the flag, so once set
                                        ' it stays set for later calls.
                                        strCommandProcess = strRecieveData.Substring(48, 4)
                                        '电池类型
                                        If strCommandProcess.CompareTo("1111") = 0 Then
                                            MF.gOutputBatteryInfo = True
                                        End If
                                    End If
                                End If
                            End If
                            '电池信息续电池3主板情报
                            If objBatteryInfo.CompareTo("0300") = 0 Then
                                ' iReturn still holds the byte count from Read here, which is
                                ' between 16 and 48. This branch therefore moves to the next port
                                ' only when exactly 16 bytes came back, and it keeps
                                ' strRecieveData rather than clearing it.
                                If iReturn <= 16 Then
                                    Continue For
                                End If
                            End If
                        End If
                        '获取状态*****************************************
                        strCommunicationStatus1 = strRecieveData.Substring(0, 2)
                        strCommand1 = strRecieveData.Substring(2, 2)
                        strCommunicationStatus2 = strRecieveData.Substring(8, 2)
                        strCommand2 = strRecieveData.Substring(10, 2)
                        ' Codes 1, 2 and 3 retry once and then return 2. Code 4 retries once and
                        ' then returns 1. Code -1 clears the data and returns -1.
                        iReturn = objCommonLib.judgeAck_Nack(strCommunicationStatus1, strCommand1)
                        Select Case iReturn
                            Case 1
                                iAck += 1
                                If iTryCount > iAck Then
                                    ' A new authentication value is built from reply chars 24..31
                                    ' in four pairs and written over command chars 29..32
                                    ' (1-based) by the Mid statement. The command is then
                                    ' re-encrypted and re-split into bytes before the resend.
                                    G_strAuth = objCommonLib.authentication(strRecieveData.Substring(24, 2),
                                                                            strRecieveData.Substring(26, 2), strRecieveData.Substring(28, 2), strRecieveData.Substring(30, 2))
                                    Mid(strCommand, 29, 4) = G_strAuth
                                    strSend = objCommonLib.EncryptData(strCommand)
                                    bytSend.Initialize()
                                    lsSendCmd.Clear()
                                    '指令转为字节
                                    For iIndex As Integer = 1 To strSend.Length Step 2
                                        Dim u8 As Byte
                                        u8 = Convert.ToByte(Mid(strSend, iIndex, 2), 16)
                                        lsSendCmd.Add(u8)
                                    Next
                                    bytSend = lsSendCmd.ToArray()
                                    strRecieveData = String.Empty
                                    sbRecieveStrings = New StringBuilder
                                    ' Resends on the same port. Clearing the builder first keeps
                                    ' the next reply from being appended to this one.
                                    Continue Do
                                Else
                                    iReturn = 2
                                    Exit For
                                End If
                            Case 2
                                iNack += 1
                                If iTryCount > iNack Then
                                    G_strAuth = objCommonLib.authentication(strRecieveData.Substring(24, 2),
                                                                          strRecieveData.Substring(26, 2), strRecieveData.Substring(28, 2), strRecieveData.Substring(30, 2))
                                    Mid(strCommand, 29, 4) = G_strAuth
                                    strSend = objCommonLib.EncryptData(strCommand)
                                    bytSend.Initialize()
                                    lsSendCmd.Clear()
                                    '指令转为字节
                                    For iIndex As Integer = 1 To strSend.Length Step 2
                                        Dim u8 As Byte
                                        u8 = Convert.ToByte(Mid(strSend, iIndex, 2), 16)
                                        lsSendCmd.Add(u8)
                                    Next
                                    bytSend = lsSendCmd.ToArray()
                                    strRecieveData = String.Empty
                                    sbRecieveStrings = New StringBuilder
                                    Continue Do
                                Else
                                    iReturn = 2
                                    Exit For
                                End If
                            Case 3
                                iTimeOut += 1
                                If iTryCount > iTimeOut Then
                                    G_strAuth = objCommonLib.authentication(strRecieveData.Substring(24, 2),
                                                                            strRecieveData.Substring(26, 2), strRecieveData.Substring(28, 2), strRecieveData.Substring(30, 2))
                                    Mid(strCommand, 29, 4) = G_strAuth
                                    strSend = objCommonLib.EncryptData(strCommand)
                                    bytSend.Initialize()
                                    lsSendCmd.Clear()
                                    '指令转为字节
                                    For iIndex As Integer = 1 To strSend.Length Step 2
                                        Dim u8 As Byte
                                        u8 = Convert.ToByte(Mid(strSend, iIndex, 2), 16)
                                        lsSendCmd.Add(u8)
                                    Next
                                    bytSend = lsSendCmd.ToArray()
                                    strRecieveData = String.Empty
                                    sbRecieveStrings = New StringBuilder
                                    Continue Do
                                Else
                                    iReturn = 2
                                    Exit For
                                End If
                            Case 4
                                iErrorRtoLMaxOver += 1
                                If iTryCount > iErrorRtoLMaxOver Then
                                    G_strAuth = objCommonLib.authentication(strRecieveData.Substring(24, 2),
                                                                            strRecieveData.Substring(26, 2), strRecieveData.Substring(28, 2), strRecieveData.Substring(30, 2))
                                    Mid(strCommand, 29, 4) = G_strAuth
                                    strSend = objCommonLib.EncryptData(strCommand)
                                    bytSend.Initialize()
                                    lsSendCmd.Clear()
                                    '指令转为字节
                                    For iIndex As Integer = 1 To strSend.Length Step 2
                                        Dim u8 As Byte
                                        u8 = Convert.ToByte(Mid(strSend, iIndex, 2), 16)
                                        lsSendCmd.Add(u8)
                                    Next
                                    bytSend = lsSendCmd.ToArray()
                                    strRecieveData = String.Empty
                                    sbRecieveStrings = New StringBuilder
                                    Continue Do
                                Else
                                    iReturn = 1
                                    Exit For
                                End If
                            ' Clearing the data here makes the end-of-method check keep -1 as the
                            ' result.
                            Case -1
                                strRecieveData = String.Empty
                                iReturn = -1
                                Exit For
                        End Select

                        ' Codes 1 to 3 behave as in the first check. Code 4 falls through to the
                        ' shared error path below. Code 0 or any other value ends the scan with
                        ' the decoded reply kept, so 0 becomes the success result.
                        iReturn = objCommonLib.judgeAck_Nack(strCommunicationStatus2, strCommand2)
                        Select Case iReturn
                            Case 1
                                iAck += 1
                                If iTryCount > iAck Then
                                    G_strAuth = objCommonLib.authentication(strRecieveData.Substring(24, 2),
                                                                              strRecieveData.Substring(26, 2), strRecieveData.Substring(28, 2), strRecieveData.Substring(30, 2))
                                    Mid(strCommand, 29, 4) = G_strAuth
                                    strSend = objCommonLib.EncryptData(strCommand)
                                    bytSend.Initialize()
                                    lsSendCmd.Clear()
                                    '指令转为字节
                                    For iIndex As Integer = 1 To strSend.Length Step 2
                                        Dim u8 As Byte
                                        u8 = Convert.ToByte(Mid(strSend, iIndex, 2), 16)
                                        lsSendCmd.Add(u8)
                                    Next
                                    bytSend = lsSendCmd.ToArray()
                                    strRecieveData = String.Empty
                                    sbRecieveStrings = New StringBuilder
                                    Continue Do
                                Else
                                    iReturn = 2
                                    Exit For
                                End If
                            Case 2
                                iNack += 1
                                If iTryCount > iNack Then
                                    G_strAuth = objCommonLib.authentication(strRecieveData.Substring(24, 2),
                                                                          strRecieveData.Substring(26, 2), strRecieveData.Substring(28, 2), strRecieveData.Substring(30, 2))
                                    Mid(strCommand, 29, 4) = G_strAuth
                                    strSend = objCommonLib.EncryptData(strCommand)
                                    bytSend.Initialize()
                                    lsSendCmd.Clear()
                                    '指令转为字节
                                    For iIndex As Integer = 1 To strSend.Length Step 2
                                        Dim u8 As Byte
                                        u8 = Convert.ToByte(Mid(strSend, iIndex, 2), 16)
                                        lsSendCmd.Add(u8)
                                    Next
                                    bytSend = lsSendCmd.ToArray()
                                    strRecieveData = String.Empty
                                    sbRecieveStrings = New StringBuilder
                                    Continue Do
                                Else
                                    iReturn = 2
                                    Exit For
                                End If
                            Case 3
                                iTimeOut += 1
                                If iTryCount > iTimeOut Then
                                    G_strAuth = objCommonLib.authentication(strRecieveData.Substring(24, 2),
                                                                          strRecieveData.Substring(26, 2), strRecieveData.Substring(28, 2), strRecieveData.Substring(30, 2))
                                    Mid(strCommand, 29, 4) = G_strAuth
                                    strSend = objCommonLib.EncryptData(strCommand)
                                    bytSend.Initialize()
                                    lsSendCmd.Clear()
                                    '指令转为字节
                                    For iIndex As Integer = 1 To strSend.Length Step 2
                                        Dim u8 As Byte
                                        u8 = Convert.ToByte(Mid(strSend, iIndex, 2), 16)
                                        lsSendCmd.Add(u8)
                                    Next
                                    bytSend = lsSendCmd.ToArray()
                                    strRecieveData = String.Empty
                                    sbRecieveStrings = New StringBuilder
                                    Continue Do
                                Else
                                    iReturn = 2
                                    Exit For
                                End If
                            Case 4
                            Case -1
                                strRecieveData = String.Empty
                                iReturn = -1
                                Exit For
                            Case 0
                                Exit For
                            Case Else
                                Exit For
                        End Select

                        ' This shares its counter with the first check's code 4. If the first
                        ' check already resent once for code 4 (count 1), reaching here makes the
                        ' count 2, and 2 <= 2 leaves the loop with result 1. Otherwise the rebuilt
                        ' command is resent.
                        iErrorRtoLMaxOver += 1
                        G_strAuth = objCommonLib.authentication(strRecieveData.Substring(24, 2),
                            strRecieveData.Substring(26, 2), strRecieveData.Substring(28, 2), strRecieveData.Substring(30, 2))
                        Mid(strCommand, 29, 4) = G_strAuth
                        strSend = objCommonLib.EncryptData(strCommand)
                        bytSend.Initialize()
                        lsSendCmd.Clear()
                        '指令转为字节
                        For iIndex As Integer = 1 To strSend.Length Step 2
                            Dim u8 As Byte
                            u8 = Convert.ToByte(Mid(strSend, iIndex, 2), 16)
                            lsSendCmd.Add(u8)
                        Next
                        bytSend = lsSendCmd.ToArray()
                        ' The authentication value and bytes are rebuilt before this limit test,
                        ' so when the loop exits the new bytes are never sent.
                        If iTryCount <= iErrorRtoLMaxOver Then
                            Exit Do
                        End If
                        strRecieveData = String.Empty
                        sbRecieveStrings = New StringBuilder
                    Loop
                    ' Reached only through Exit Do from the error-limit path; the decoded reply is
                    ' kept alongside result 1.
                    iReturn = 1
                    Exit For
                Catch ex As Exception
                    If MF.SerialPortMF.IsOpen = True Then
                        objCommonLib.SerialPortMFDispose()
                    End If
                    objCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, "")
                    objCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, comName, strRecieveData)
                    objCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.GetType().ToString(), ex.GetBaseException.ToString())
                    strRecieveData = String.Empty
                    Continue For
                End Try

            Next

        Catch ex As Exception
            ' Catches failures outside the port loop, such as a short strCommand or a non-hex
            ' character during the first byte conversion.
            objCommonLib.OutputLog("CommunicateData Outer", ex.Message, "")
            objCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, comName, strRecieveData)
            objCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.GetType().ToString(), ex.GetBaseException.ToString())
        Finally
            ' Success and battery-code exits leave the loop without disposing the port, so this is
            ' where it is released on those paths.
            If MF.SerialPortMF.IsOpen = True Then
                objCommonLib.SerialPortMFDispose()
            End If
        End Try

        '数据接收失败
        If String.IsNullOrEmpty(strRecieveData) Then
            objCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, "Data Reciev Failed", String.Empty)
            If 1 <> iReturn Then
                iReturn = -1
            End If
        End If

        ' Only a result of 0 remembers the port. The next call then tries just that port unless
        ' G_strPortNumDef is set.
        If 0 = iReturn Then
            RalsanexForm.G_strPortNum = comName
        End If

        strReciev = strRecieveData

        Return iReturn

    End Function

    '开始送信数据 other 充电器 battery1~4 电池
    Public Function GetStrSCHex(ByVal iOther As Integer, ByVal iCharge As Integer, ByVal iBattery1 As Integer, ByVal iBattery2 As Integer, ByVal iBattery3 As Integer, ByVal iBattery4 As Integer) As String

        ' Builds an eight-bit string "11" followed by six flags in a fixed order: other, charger,
        ' and batteries 1 to 4. A flag is "1" only when its argument equals 1. For example,
        ' other=1, battery1=1 and everything else 0 gives "11101000" before the hex conversion.
        Dim strTempBin As String = String.Empty
        Dim strTempHex As String = String.Empty

        strTempBin = "11"

        If 1 = iOther Then
            strTempBin &= "1"
        Else
            strTempBin &= "0"

        End If

        If 1 = iCharge Then
            strTempBin &= "1"
        Else
            strTempBin &= "0"

        End If

        If 1 = iBattery1 Then
            strTempBin &= "1"
        Else
            strTempBin &= "0"

        End If

        If 1 = iBattery2 Then
            strTempBin &= "1"
        Else
            strTempBin &= "0"

        End If

        If 1 = iBattery3 Then
            strTempBin &= "1"
        Else
            strTempBin &= "0"

        End If

        If 1 = iBattery4 Then
            strTempBin &= "1"
        Else
            strTempBin &= "0"

        End If

        Dim clsCommonLib As New CommonLib
        ' PadLeft keeps the result at least two characters long if the conversion returns fewer.
        strTempHex = clsCommonLib.StrConvBinToHex(strTempBin).PadLeft(2, "0"c)

        Return strTempHex

    End Function

    '查询容量个数
    Public Function GetStrCSHex(ByVal iSize As Integer) As String

        ' Maps size 2, 4, 8 or 16 to a three-bit code (001, 010, 011, 100) in the top bits,
        ' followed by five zero bits. Any other size gives "00000000". For example, 8 gives
        ' "01100000".
        Dim strTempBin As String = String.Empty
        Dim strTempHex As String = String.Empty

        Select Case iSize
            Case 2
                strTempBin = "001"
            Case 4
                strTempBin = "010"
            Case 8
                strTempBin = "011"
            Case 16
                strTempBin = "100"
            Case Else
                strTempBin = "000"
        End Select

        strTempBin &= "00000"

        Dim clsCommonLib As New CommonLib
        strTempHex = clsCommonLib.StrConvBinToHex(strTempBin).PadLeft(2, "0"c)

        Return strTempHex

    End Function

    ''' <summary>
    ''' Adds every byte of a hex string and passes the total to ConvertIntToSendData with length 2.
    ''' For example, "0102FF" sums to 1 + 2 + 255 = 258. Null or non-hex input throws inside the
    ''' Try, is logged, and returns an empty string.
    ''' </summary>
    Public Function GetStrCheckSum(ByVal strTarget As String) As String

        Dim lsTargetCmd As List(Of Byte)
        Dim u8 As Byte
        Dim strCheckSum As String = String.Empty
        Dim strCheckSumHex As String = String.Empty
        Dim iCheckSum As UInt32 = 0
        Dim clsCommonLib As CommonLib
        lsTargetCmd = New List(Of Byte)
        clsCommonLib = New CommonLib
        Try
            '根据指令计算校验和
            For iIndex As Integer = 1 To strTarget.Length Step 2
                ' On odd-length input, the last Mid call returns a single character, which is read
                ' as one hex digit; for example, a trailing "F" adds 15.
                u8 = Convert.ToByte(Mid(strTarget, iIndex, 2), 16)
                iCheckSum += u8
            Next
            '转为字符串
            strCheckSumHex = clsCommonLib.ConvertIntToSendData(iCheckSum, 2)
        Catch ex As Exception
            clsCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
        End Try

        Return strCheckSumHex

    End Function

End Class
