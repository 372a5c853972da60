' Stand-in for the hardware tool (its controller) at the other end of the programs' serial line.
' socat gives it the line on standard input and output (stubs/run.sh). It speaks the protocol as
' CalsaFen's CommunicationLib/CommonLib speak it (../shared/ref/protocol.md): each request frame is
' unscrambled, answered from the tool memory (ToolMemory.vb) and the answer scrambled back.
Imports System.Collections.Concurrent
Imports System.Threading

Module Program

    Private Const ADDRESS_BASIC_INFO As String = "0000"
    ' Time without new bytes after which a started frame counts as complete.
    Private Const FRAME_GAP_MS As Integer = 30

    Private m_objMemory As ToolMemory
    Private ReadOnly m_queInput As New BlockingCollection(Of Byte())
    Private ReadOnly m_rndAuth As New Random

    Function Main(ByVal args() As String) As Integer
        Dim strMemoryFile As String = If(args.Length > 0, args(0), "tool-memory.txt")
        Dim strControlFile As String = Environment.GetEnvironmentVariable("TOOL_STANDIN_CONTROL")
        Dim lstFrame As New List(Of Byte)
        Dim bytChunk As Byte() = Nothing
        Dim iLength As Integer

        Console.SetError(New StreamWriter(Console.OpenStandardError()) With {.AutoFlush = True})
        If String.IsNullOrEmpty(strControlFile) Then
            strControlFile = "/tmp/tool-standin.control"
        End If
        Try
            m_objMemory = New ToolMemory(strMemoryFile, strControlFile)
        Catch ex As Exception
            Console.Error.WriteLine("ToolStandIn: " & ex.Message)
            Return 1
        End Try

        Dim thrRead As New Thread(AddressOf ReadInput)
        thrRead.IsBackground = True
        thrRead.Start()
        Console.Error.WriteLine("ToolStandIn: ready")

        Dim stmOut As Stream = Console.OpenStandardOutput()
        Do
            Try
                If lstFrame.Count = 0 Then
                    bytChunk = m_queInput.Take()
                ElseIf Not m_queInput.TryTake(bytChunk, FRAME_GAP_MS) Then
                    ' The program writes a whole frame at once, so a pause ends it.
                    Answer(lstFrame.ToArray(), stmOut)
                    lstFrame.Clear()
                    Continue Do
                End If
            Catch ex As InvalidOperationException
                ' The line was closed.
                Return 0
            End Try
            lstFrame.AddRange(bytChunk)
            If lstFrame.Count >= 16 Then
                iLength = GetFrameLength(Decode(lstFrame.GetRange(0, 16).ToArray()))
                If lstFrame.Count >= iLength Then
                    Answer(lstFrame.GetRange(0, iLength).ToArray(), stmOut)
                    lstFrame.Clear()
                End If
            End If
        Loop
    End Function

    Private Sub ReadInput()
        Dim stmIn As Stream = Console.OpenStandardInput()
        Dim bytBuf(4095) As Byte
        Dim iRead As Integer
        Try
            Do
                iRead = stmIn.Read(bytBuf, 0, bytBuf.Length)
                If iRead <= 0 Then Exit Do
                Dim bytChunk(iRead - 1) As Byte
                Array.Copy(bytBuf, bytChunk, iRead)
                m_queInput.Add(bytChunk)
            Loop
        Catch ex As Exception
            Console.Error.WriteLine("ToolStandIn: " & ex.Message)
        End Try
        m_queInput.CompleteAdding()
    End Sub

    ''' <summary>
    ''' Bytes a request takes, from its command table (the CS fields are not reliable): reads 16,
    ''' writes 48, the ID write and the phase wait writes (D1 only) 32.
    ''' </summary>
    Private Function GetFrameLength(ByVal strHead As String) As Integer
        Dim strCmd1 As String = SwapBytes(strHead.Substring(4, 4))

        If SwapBytes(strHead.Substring(16, 4)) = ADDRESS_BASIC_INFO OrElse Not IsWrite(strCmd1) Then
            Return 16
        End If
        Select Case strCmd1
            Case "0F00", "00F0", "081E", "083E"
                Return 32
        End Select
        Return 48
    End Function

    ''' <summary>CalsaFen writes 08xx, 09xx and 0Fxx; NewCalsaFen writes 00A0 to 00FF.</summary>
    Private Function IsWrite(ByVal strCommand As String) As Boolean
        Dim uiCommand As UInteger = Convert.ToUInt32(strCommand, 16)
        Return (uiCommand >= &H800UI AndAlso uiCommand <= &H9FFUI) OrElse (uiCommand >= &HF00UI AndAlso uiCommand <= &HF04UI) _
            OrElse (uiCommand >= &HA0UI AndAlso uiCommand <= &HFFUI)
    End Function

    ''' <summary>
    ''' The block whose read returns what this write stores (protocol.md s.5), or Empty.
    ''' </summary>
    Private Function GetWriteBlock(ByVal strCommand As String) As String
        Dim uiCommand As UInteger = Convert.ToUInt32(strCommand, 16)

        Select Case uiCommand
            Case &H800UI To &H8FFUI         ' settings -> current settings 03xx
                Return (uiCommand - &H500UI).ToString("X4")
            Case &H900UI To &H905UI         ' trip, date/setting, counts -> 0404-0409
                Return (uiCommand - &H4FCUI).ToString("X4")
            Case &HF00UI To &HF04UI         ' ID, tool no., control no. -> 0002-0006
                Return (uiCommand - &HEFEUI).ToString("X4")
            Case &HF0UI To &HF4UI
                Return (uiCommand - &HEEUI).ToString("X4")
            Case &HA0UI                     ' common selections
                Return "0011"
            Case &HA1UI                     ' online selection
                Return "0013"
            Case &HA2UI To &HA7UI           ' CW / CCW settings -> 0080-0085
                Return (uiCommand - &H22UI).ToString("X4")
            Case &HB0UI
                Return "0023"
            Case &HB1UI
                Return "0024"
            Case &HB2UI To &HB5UI
                Return (uiCommand - &H8AUI).ToString("X4")
        End Select
        Return String.Empty
    End Function

    Private Sub Answer(ByVal bytRequest As Byte(), ByVal stmOut As Stream)
        Dim strRequest As String = Decode(bytRequest)
        Dim strReply As String

        Try
            m_objMemory.ReadControl()
            If bytRequest.Length < 16 Then
                Console.Error.WriteLine("ToolStandIn: short frame " & strRequest)
                Return
            End If
            Console.Error.WriteLine("ToolStandIn: {0} {1}/{2} @{3} ({4} bytes)", m_objMemory.Mode, SwapBytes(strRequest.Substring(4, 4)),
                                    SwapBytes(strRequest.Substring(12, 4)), SwapBytes(strRequest.Substring(16, 4)), bytRequest.Length)
            If m_objMemory.Mode = "silent" Then Return
            strReply = GetReply(strRequest)
            Dim bytReply As Byte() = Encrypt(strReply)
            stmOut.Write(bytReply, 0, bytReply.Length)
            stmOut.Flush()
        Catch ex As Exception
            Console.Error.WriteLine("ToolStandIn: " & ex.Message & " " & strRequest)
        End Try
    End Sub

    ''' <summary>
    ''' The decoded reply: status C0/00 in both pairs, chars 4-7 echoed, Tm = Ts = "00" so the
    ''' next authentication is AU1.AU2 as sent, then D1 and D2 (D1 only for the 32-byte 0000 basic reply).
    ''' </summary>
    Private Function GetReply(ByVal strRequest As String) As String
        Dim strCmd1 As String = SwapBytes(strRequest.Substring(4, 4))
        Dim strCmd2 As String = SwapBytes(strRequest.Substring(12, 4))
        Dim strAddress As String = SwapBytes(strRequest.Substring(16, 4))
        Dim strData As String
        Dim strEcho As String = strRequest.Substring(4, 4)
        Dim strBlock As String

        If strAddress = ADDRESS_BASIC_INFO AndAlso strCmd1 = "0000" Then
            ' Board and battery as CommunicateData reads them: byte-swapped hex at chars 40-47.
            strData = "00000000" & SwapBytes(m_objMemory.Board.ToString("X4")) & SwapBytes(m_objMemory.Battery.ToString("X4")) & New String("0"c, 16)
        ElseIf IsWrite(strCmd1) Then
            strBlock = GetWriteBlock(strCmd1)
            If strBlock <> String.Empty AndAlso strRequest.Length >= 64 Then
                m_objMemory.SetBlock(strBlock, strRequest.Substring(32, 32))
                If strRequest.Length >= 96 AndAlso GetWriteBlock(strCmd2) <> String.Empty Then
                    m_objMemory.SetBlock(GetWriteBlock(strCmd2), strRequest.Substring(64, 32))
                End If
            End If
            strData = New String("0"c, 64)
            If m_objMemory.Mode = "range" Then strData = strData.Replace("00", "01")
        Else
            strData = m_objMemory.GetBlock(strCmd1) & m_objMemory.GetBlock(strCmd2)
        End If

        If m_objMemory.Mode = "badecho" Then
            strEcho = (Convert.ToUInt32(strEcho, 16) Xor &HFFFFUI).ToString("X4")
        End If
        Dim strHead As String = "C0" & If(m_objMemory.Mode = "nack", "01", "00") & strEcho & "C000" & strRequest.Substring(12, 8)
        Dim strTail As String = "0000" & m_rndAuth.Next(0, &H10000).ToString("X4") & strData
        Return strHead & GetCheckSum(strHead & strTail) & strTail
    End Function

    ''' <summary>16-bit sum of the bytes, low byte first, as CommunicationLib.GetStrCheckSum.</summary>
    Private Function GetCheckSum(ByVal strHex As String) As String
        Dim uiSum As UInteger = 0
        For iIndex As Integer = 0 To strHex.Length - 2 Step 2
            uiSum += Convert.ToUInt32(strHex.Substring(iIndex, 2), 16)
        Next
        Return SwapBytes((uiSum And &HFFFFUI).ToString("X4"))
    End Function

    ''' <summary>"1203" -> "0312": the protocol sends 16-bit values low byte first.</summary>
    Private Function SwapBytes(ByVal strHex As String) As String
        Return strHex.Substring(2, 2) & strHex.Substring(0, 2)
    End Function

    ''' <summary>Undoes CommonLib.EncryptData: each byte rotated left by 2.</summary>
    Private Function Decode(ByVal bytData As Byte()) As String
        Dim sbText As New Text.StringBuilder
        For Each bytOne As Byte In bytData
            sbText.Append((((CInt(bytOne) << 2) Or (bytOne >> 6)) And &HFF).ToString("X2"))
        Next
        Return sbText.ToString()
    End Function

    ''' <summary>As CommonLib.EncryptData: each byte rotated right by 2.</summary>
    Private Function Encrypt(ByVal strHex As String) As Byte()
        Dim bytData(strHex.Length \ 2 - 1) As Byte
        Dim iByte As Integer
        For iIndex As Integer = 0 To bytData.Length - 1
            iByte = Convert.ToInt32(strHex.Substring(iIndex * 2, 2), 16)
            bytData(iIndex) = CByte(((iByte >> 2) Or (iByte << 6)) And &HFF)
        Next
        Return bytData
    End Function

End Module
