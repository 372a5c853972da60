' Encodes a ten-character serial number such as "24KAH1J005" into the hex data of the ID write,
' the reverse of UsbBasicInfo.GetStrSerialNo. ConvertSerialNoToSendData reads fixed positions
' (year, month letter, two day letters, terminal digit, factory letter, three-digit number), and
' ConvNumFromSirealNo turns each letter into its distance from "A". An empty result means some
' part did not parse.
Option Compare Text

' Serial number encoding of the ID write. NewCalsaFen compiles this file too (linked in its project).
Partial Public Class UserMode

    ''' <summary>
    ''' strData needs at least ten characters, because Substring runs outside any Try and shorter
    ''' text throws instead of returning empty.
    ''' </summary>
    Public Function ConvertSerialNoToSendData(ByVal strData As String) As String
        Dim outStr As String = String.Empty
        Dim strSerialData As String = String.Empty
        Dim strYear As String = String.Empty
        Dim strSerial1 As String = String.Empty
        Dim strSerial2 As String = String.Empty
        Dim strSerial3 As String = String.Empty
        Dim strSerial4 As String = String.Empty
        Dim strSerial5 As String = String.Empty
        Dim backData As Byte()
        Dim sbTemp As New System.Text.StringBuilder
        Dim cmLib As New CommonLib

        Dim iYear As Integer = 0
        Dim iSerial1 As Integer = 0
        Dim iSerial2 As Integer = 0
        Dim iSerial3 As Integer = 0
        Dim iSerial4 As Integer = 0

        If Integer.TryParse(strData.Substring(0, 2), iYear) = False Then
            Return outStr
        End If
        ' "24" becomes 2024 in two bytes ("E807" in the GetStrSerialNo example).
        strYear = cmLib.ConvertIntToSendData(iYear + 2000, 2)                                 ' 1 byte         (year)

        ' The month letter "K" gives 10, sent as the byte "0A". An empty reply from
        ' ConvNumFromSirealNo fails the TryParse below.
        strSerial1 = ConvNumFromSirealNo(strData.Substring(2, 1))                              ' 2 byte         
        If Integer.TryParse(strSerial1, iSerial1) = False Then
            Return outStr
        End If
        strSerial1 = cmLib.ConvertIntToSendData(iSerial1, 1)

        ' The two day letters are single digits, joined before parsing. "A" and "H" give "0" &
        ' "7", which is day 7.
        strSerial2 = ConvNumFromSirealNo(strData.Substring(3, 1))                              ' 3,4 byte         
        strSerial3 = ConvNumFromSirealNo(strData.Substring(4, 1))
        If Integer.TryParse(strSerial2 & strSerial3, iSerial2) = False Then
            Return outStr
        End If
        strSerial2 = cmLib.ConvertIntToSendData(iSerial2, 1)

        If Integer.TryParse(strData.Substring(5, 1), iSerial3) = False Then
            Return outStr
        End If
        strSerial3 = cmLib.ConvertIntToSendData(iSerial3, 1)

        ' The factory letter is sent as its ASCII code in hex, so "J" gives "4A".
        backData = System.Text.Encoding.GetEncoding("us-ascii").GetBytes(strData.Substring(6, 1))   ' 15 byte      Serial number                               
        strSerial4 = Convert.ToString(backData(0), 16).ToUpper()


        If Integer.TryParse(strData.Substring(7, 3), iSerial4) = False Then
            Return outStr
        End If

        ' "005" becomes 5 in two bytes ("0500").
        strSerial5 = cmLib.ConvertIntToSendData(iSerial4, 2)        ' 16, 17 byte

        sbTemp.Append(strYear)
        sbTemp.Append(strSerial1)
        sbTemp.Append(strSerial2)
        sbTemp.Append(strSerial3)
        sbTemp.Append(strSerial4)
        sbTemp.Append(strSerial5)

        outStr = sbTemp.ToString

        Return outStr
    End Function

    ''' <summary>
    ''' Only the first character counts. It returns the offset from "A" as decimal text ("A" gives
    ''' "0", "H" gives "7"), or empty when the conversion throws.
    ''' </summary>
    Public Function ConvNumFromSirealNo(ByVal strData As String) As String
        Dim outStirng As String = String.Empty
        Dim backData As Byte()
        Dim strBackData As String = String.Empty
        Dim iNum As Integer = 0
        Dim uiData As UInteger
        Dim uiOffSetData As UInteger = &H41      'A'
        Dim cmLib As New CommonLib

        Try
            backData = System.Text.Encoding.GetEncoding("us-ascii").GetBytes(strData)
            strBackData = Convert.ToString(backData(0), 16)
            uiData = Convert.ToInt32(strBackData, 16)
            uiData = uiData - uiOffSetData                            'A'ο̲ӮƲڸ
            outStirng = uiData.ToString
        Catch ex As Exception
            cmLib.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod().Name, ex.Message, String.Empty)
            outStirng = String.Empty
            Return outStirng
        End Try
        Return outStirng
    End Function

End Class
