Option Compare Text

Imports System.Text

''' <summary>
''' USB基本情報: reads the tool's basic information (board and battery check, model, serial, tool
''' and control numbers) at address 0000. NewCalsaFen compiles this file as a linked file, so it
''' uses only members that both programs' forms and libraries have.
''' </summary>
Public Class UsbBasicInfo

    '   基本情報アドレス
    Private Const USB_BASIC_ADDRESS As String = "0000"

    Public Structure ProductInfoStruct
        Public strModelNo As String
        Public strSerialNo As String
        Public strToolNo As String
        Public strCtrlNo As String
    End Structure

    ''' <summary>
    ''' Filled by UsbBasicInfoMain (and 002's retrieve); the callers copy it into the text boxes.
    ''' </summary>
    Public Shared G_structProductInfo As ProductInfoStruct

#Region "Brief Explanation"
    '''<summary>
    '''   USB基本情報取得： sends the commands of RalsanexForm.DicUsbBasicCommand in order and keeps
    '''   what the tool answers in G_structProductInfo, then reads the maintenance information
    '''   (UserMode.UserModeMaintenanceRead).
    '''</summary>
    '''<param name="MF">RalsanexFormクラスのインスタンス</param>
    '''<returns>0:接続 , -1:応答なし , 3/4/5:CommunicateDataの電池・基板判定</returns>
#End Region
    Public Function UsbBasicInfoMain(ByVal MF As RalsanexForm) As Integer
        Dim objCommon As New CommonLib
        Dim objCommunication As New CommunicationLib
        Dim intResultRtn As Integer = 0
        Dim strRequest As String = String.Empty
        Dim strResponce As String = String.Empty
        Dim strData1 As String = String.Empty
        Dim strData2 As String = String.Empty

        Try
            ' The table is Shared and SetCommandDic throws when called twice, so it is filled once.
            If 0 = RalsanexForm.DicUsbBasicCommand.Count Then
                MF.SetCommandDic()
            End If

            ' Each key is the first command of a request; its value is the reply length in bytes.
            For Each kvCommand As KeyValuePair(Of String, Integer) In RalsanexForm.DicUsbBasicCommand
                Select Case kvCommand.Key
                    Case "0001"
                        strRequest = GetStrRequestModelSerialNo()
                    Case "0003"
                        strRequest = GetStrRequestToolNo()
                    Case "0005"
                        strRequest = GetStrRequestCtrlNo()
                    Case Else
                        ' The board and battery check opens the exchange, so it carries the
                        ' default authentication like the discharge prohibition request.
                        strRequest = GetStrRequestBasicInfo(kvCommand.Key, "FFFF", "FFFF")
                End Select

                intResultRtn = objCommunication.CommunicateData(MF, strRequest, strResponce)
                If intResultRtn <> 0 Then
                    objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Basic info " & kvCommand.Key & " error", intResultRtn.ToString())
                    Return intResultRtn
                End If
                If strResponce.Length < kvCommand.Value * 2 Then
                    objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Basic info " & kvCommand.Key & " short reply", strResponce)
                    Return -1
                End If

                CommunicationLib.G_strAuth = objCommon.authentication(strResponce.Substring(24, 2), strResponce.Substring(26, 2), strResponce.Substring(28, 2), strResponce.Substring(30, 2))

                If kvCommand.Value >= 48 Then
                    strData1 = strResponce.Substring(32, 32)
                    strData2 = strResponce.Substring(64, 32)
                End If
                Select Case kvCommand.Key
                    Case "0001"
                        G_structProductInfo.strModelNo = GetStrAsciiCode(strData1)
                        G_structProductInfo.strSerialNo = GetStrSerialNo(strData2)
                    Case "0003"
                        ' Tool and control numbers go out second half first (GetStrRequestToolNoWrite),
                        ' so the second block holds the start of the text.
                        G_structProductInfo.strToolNo = GetStrAsciiCode(strData2) & GetStrAsciiCode(strData1)
                    Case "0005"
                        G_structProductInfo.strCtrlNo = GetStrAsciiCode(strData2) & GetStrAsciiCode(strData1)
                End Select
            Next

            ' Connecting also reads the maintenance information that the start check (Shown),
            ' DeviceUpdate and the maintenance dialog use; display failures are not reported here.
            intResultRtn = New UserMode().UserModeMaintenanceRead(MF, 0)
            If intResultRtn <> 0 Then
                Return intResultRtn
            End If
        Catch ex As Exception
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            Return -1
        End Try

        ' A connected tool: the maintenance button is what the form reads as "tool present", and a
        ' tool without a serial number lets the user enter and write one.
        MF.ButtonMaintenance.Enabled = True
        If String.IsNullOrEmpty(G_structProductInfo.strSerialNo) Then
            MF.TextBoxID.ReadOnly = False
            MF.ButtonWritesereal.Visible = True
        End If

        Return 0
    End Function

    ''' <summary>
    ''' Model number (0001) and serial number (0002) request.
    ''' </summary>
    Public Function GetStrRequestModelSerialNo() As String
        Return GetStrRequestBasicInfo("0001", "0002", CommunicationLib.G_strAuth)
    End Function

    ''' <summary>
    ''' Tool number request, both halves (0003, 0004).
    ''' </summary>
    Public Function GetStrRequestToolNo() As String
        Return GetStrRequestBasicInfo("0003", "0004", CommunicationLib.G_strAuth)
    End Function

    ''' <summary>
    ''' Control number request, both halves (0005, 0006).
    ''' </summary>
    Public Function GetStrRequestCtrlNo() As String
        Return GetStrRequestBasicInfo("0005", "0006", CommunicationLib.G_strAuth)
    End Function

    ''' <summary>
    ''' Read request at the basic information address, laid out as the UserMode requests: header,
    ''' checksum over header and tail, then minute, second and authentication.
    ''' </summary>
    Private Function GetStrRequestBasicInfo(ByVal strCommand1 As String, ByVal strCommand2 As String, ByVal strAuth As String) As String
        Dim strRequest As String = String.Empty
        Dim strCheckSum As String = String.Empty
        Dim sbHeader As New StringBuilder
        Dim sbTail As New StringBuilder
        Dim objCommon As CommonLib = New CommonLib
        Dim objCommunicationLib As CommunicationLib = New CommunicationLib

        ' ヘッダー
        sbHeader.Append(objCommunicationLib.GetStrSCHex(0, 0, 0, 0, 0, 0)) 'SC
        sbHeader.Append(objCommunicationLib.GetStrCSHex(0)) 'CS
        sbHeader.Append(objCommon.ConvertLsbFirst(strCommand1))
        sbHeader.Append(objCommunicationLib.GetStrSCHex(0, 0, 0, 0, 0, 0)) 'SC
        sbHeader.Append(objCommunicationLib.GetStrCSHex(0)) 'CS
        sbHeader.Append(objCommon.ConvertLsbFirst(strCommand2))
        sbHeader.Append(objCommon.ConvertLsbFirst(USB_BASIC_ADDRESS))

        ' テール
        sbTail.Append(objCommon.GetStrNowMinute()) 'MI
        sbTail.Append(objCommon.GetStrNowSecond()) 'SE
        sbTail.Append(strAuth) 'Authentication

        strCheckSum = objCommunicationLib.GetStrCheckSum(sbHeader.ToString() + sbTail.ToString())

        strRequest = sbHeader.ToString() + strCheckSum + sbTail.ToString()

        Return strRequest
    End Function

    ''' <summary>
    ''' Reads back what ConvertSerialNoToSendData wrote: year+2000 (2 bytes), month, day, terminal,
    ''' factory letter as ASCII and number (2 bytes), e.g. "E8070A0701" &amp; "4A" &amp; "0500" gives
    ''' "24KAH1J005". A block of all F (no serial number) gives an empty string.
    ''' </summary>
    Public Function GetStrSerialNo(ByVal strData As String) As String
        Dim sbSerial As New StringBuilder
        Dim strDay As String = String.Empty
        Dim objCommon As New CommonLib

        If "FFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFF".Equals(strData) Then
            Return String.Empty
        End If

        Try
            sbSerial.Append((Convert.ToInt32(objCommon.ConvertLsbFirst(strData.Substring(0, 4)), 16) - 2000).ToString("00"))
            sbSerial.Append(ConvDateForSirealNo(Convert.ToInt32(strData.Substring(4, 2), 16).ToString))
            strDay = Convert.ToInt32(strData.Substring(6, 2), 16).ToString("00")
            sbSerial.Append(ConvDateForSirealNo(strDay.Substring(0, 1)))
            sbSerial.Append(ConvDateForSirealNo(strDay.Substring(1, 1)))
            sbSerial.Append(Convert.ToInt32(strData.Substring(8, 2), 16).ToString)
            sbSerial.Append(Chr(Convert.ToInt32(strData.Substring(10, 2), 16)))
            sbSerial.Append(Convert.ToInt32(objCommon.ConvertLsbFirst(strData.Substring(12, 4)), 16).ToString("000"))
        Catch ex As Exception
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, strData)
            Return String.Empty
        End Try

        Return sbSerial.ToString
    End Function

    ''' <summary>
    ''' Reads back ASCII hex that was sent low byte first (ConvertLsbFirst of ConvertAsciiCode), so
    ''' "3231" gives "12". "FF" bytes (unset) are skipped and the '*' padding of the writers is cut.
    ''' </summary>
    Public Function GetStrAsciiCode(ByVal strData As String) As String
        Dim sbText As New StringBuilder
        Dim strHex As String = String.Empty
        Dim objCommon As New CommonLib

        Try
            For iIndex As Integer = strData.Length - 2 To 0 Step -2
                strHex = strData.Substring(iIndex, 2)
                If Not "FF".Equals(strHex) Then
                    sbText.Append(Chr(Convert.ToInt32(strHex, 16)))
                End If
            Next
        Catch ex As Exception
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, strData)
            Return String.Empty
        End Try

        Return sbText.ToString.TrimEnd("*"c)
    End Function

    ''' <summary>
    ''' Inverse of UserMode.ConvNumFromSirealNo: a number becomes the letter that many places after
    ''' "A", so "0" gives "A", "7" gives "H" and the month "12" gives "M".
    ''' </summary>
    Public Function ConvDateForSirealNo(ByVal strData As String) As String
        Dim outString As String = String.Empty
        Dim objCommon As New CommonLib

        Try
            outString = Chr(&H41 + Convert.ToInt32(strData)).ToString
        Catch ex As Exception
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, strData)
            Return String.Empty
        End Try

        Return outString
    End Function

End Class
