' Stand-in for the hardware tool's memory: 16-byte data blocks keyed by the command code that reads
' them, loaded from tool-memory.txt ("CODE=32 hex digits" lines, '#' starts a comment, spaces in the
' data are ignored), and the control file that tells the stand-in how to answer:
'   mode normal|silent|nack|badecho|range   board N   battery N   set CODE=HEX32 (once)   reset (once)
Imports System.Text.RegularExpressions

Public Class ToolMemory

    Private ReadOnly m_strMemoryFile As String
    Private ReadOnly m_strControlFile As String
    Private ReadOnly m_dicBlock As New Dictionary(Of String, String)

    Public Property Mode As String = "normal"
    Public Property Board As Integer = 2
    Public Property Battery As Integer = 2

    Public Sub New(ByVal strMemoryFile As String, ByVal strControlFile As String)
        m_strMemoryFile = strMemoryFile
        m_strControlFile = strControlFile
        Load()
    End Sub

    ''' <summary>The block a read of this code returns; a block the file does not hold reads as zeros.</summary>
    Public Function GetBlock(ByVal strCode As String) As String
        Dim strBlock As String = Nothing
        If m_dicBlock.TryGetValue(strCode, strBlock) Then Return strBlock
        Return New String("0"c, 32)
    End Function

    Public Sub SetBlock(ByVal strCode As String, ByVal strData As String)
        m_dicBlock(strCode) = strData.ToUpperInvariant()
    End Sub

    ''' <summary>(Re)loads the factory state from the memory file.</summary>
    Public Sub Load()
        m_dicBlock.Clear()
        For Each strLine As String In File.ReadAllLines(m_strMemoryFile)
            If Not String.IsNullOrWhiteSpace(StripComment(strLine)) AndAlso Not Poke(strLine) Then
                Console.Error.WriteLine("ToolStandIn: bad memory line: " & strLine)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reads the control file before each request. Mode, board and battery hold while their lines
    ''' stay; "set" and "reset" are applied once and removed from the file.
    ''' </summary>
    Public Sub ReadControl()
        Dim lstKeep As New List(Of String)
        Dim bOnce As Boolean = False
        Dim strWords() As String

        Mode = "normal"
        Board = 2
        Battery = 2
        If Not File.Exists(m_strControlFile) Then Return
        Try
            For Each strLine As String In File.ReadAllLines(m_strControlFile)
                strWords = StripComment(strLine).Split(New Char() {" "c, ControlChars.Tab}, 2, StringSplitOptions.RemoveEmptyEntries)
                If strWords.Length = 0 Then Continue For
                Select Case strWords(0).ToLowerInvariant()
                    Case "reset"
                        Load()
                        bOnce = True
                        Continue For
                    Case "set"
                        If strWords.Length < 2 OrElse Not Poke(strWords(1)) Then
                            Console.Error.WriteLine("ToolStandIn: bad control line: " & strLine)
                        End If
                        bOnce = True
                        Continue For
                    Case "mode"
                        If strWords.Length > 1 Then Mode = strWords(1).Trim().ToLowerInvariant()
                    Case "board"
                        If strWords.Length > 1 Then Board = Integer.Parse(strWords(1).Trim())
                    Case "battery"
                        If strWords.Length > 1 Then Battery = Integer.Parse(strWords(1).Trim())
                    Case Else
                        Console.Error.WriteLine("ToolStandIn: bad control line: " & strLine)
                End Select
                lstKeep.Add(strLine)
            Next
            If bOnce Then File.WriteAllLines(m_strControlFile, lstKeep)
        Catch ex As Exception
            Console.Error.WriteLine("ToolStandIn: control file: " & ex.Message)
        End Try
    End Sub

    ''' <summary>Stores one "CODE=HEX32" entry; False when the text is not one.</summary>
    Private Function Poke(ByVal strEntry As String) As Boolean
        Dim strParts() As String = StripComment(strEntry).Replace(" ", "").Replace(ControlChars.Tab, "").ToUpperInvariant().Split("="c)
        If strParts.Length <> 2 OrElse Not Regex.IsMatch(strParts(0), "^[0-9A-F]{4}$") OrElse Not Regex.IsMatch(strParts(1), "^[0-9A-F]{32}$") Then
            Return False
        End If
        m_dicBlock(strParts(0)) = strParts(1)
        Return True
    End Function

    Private Function StripComment(ByVal strLine As String) As String
        Dim iHash As Integer = strLine.IndexOf("#"c)
        Return If(iHash >= 0, strLine.Substring(0, iHash), strLine)
    End Function

End Class
