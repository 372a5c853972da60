' Validates a serial number, converts between angle and time, writes messages and ID lists to the
' log box and the ID file, and computes the corner points of a step graph of speed phases on the
' form. GetRectanglePositionCWBefore reads phase flags, speeds and times or angles from UserMode.
' It turns each phase length into a cumulative x through GethorizontalPosition, turns each speed
' into a y through GetVerticalPositionPos or GetVerticalPositionNeg scaled by GetSpeedMaxMaximum,
' and stores the corners in G_listPointCWBefore. G_iPhaseCondition equal to 1 makes stored times
' the phase lengths, and any other value makes stored angles the lengths. The x axis starts at 10
' and phases 1 to 5 share 640 px; y is 150 at zero speed, above that for flag 1 and below it for
' flag 2. Most methods catch their own exceptions, log them through CommonLib.OutputLog and return
' a fallback value.
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Management
Imports System.IO

Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks the ten characters of TextBoxID.Text position by position and stops at the first
    ''' failure, logging a reason tag with the whole text; e.g. 23CAJ5X042 passes: 23 are digits, C
    ''' is in B-M, A and J are in A-J, 5 parses as an integer, X is an uppercase letter and 042 are
    ''' digits.
    ''' </summary>
    Public Function validateSerialno() As Boolean
        ' 工具导入 序列号格式判定
        Dim iTemp As Integer = 0
        Dim strBuff As String = String.Empty
        Dim cCommonLib As New CommonLib

        strBuff = Me.TextBoxID.Text
        ' Length is checked first so every later Substring and character index stays inside the
        ' string.
        If 10 <> strBuff.Length Then
            cCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Serial No length err", strBuff)
            Return False
        End If
        If False = System.Text.RegularExpressions.Regex.IsMatch(strBuff.Substring(0, 2), "^[0-9]{2}$") Then
            cCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Serial No Year err", strBuff)
            Return False
        End If
        ' BからMくらいの範囲
        If False = System.Text.RegularExpressions.Regex.IsMatch(strBuff(2), "^[B-M]+$") Then
            cCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Serial No Month err", strBuff)
            Return False
        End If
        ' A~Jの範囲
        If False = System.Text.RegularExpressions.Regex.IsMatch(strBuff(3), "^[A-J]+$") Then
            cCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Serial No Day 1 err", strBuff)
            Return False
        End If
        If False = System.Text.RegularExpressions.Regex.IsMatch(strBuff(4), "^[A-J]+$") Then
            cCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Serial No Day 2 err", strBuff)
            Return False
        End If
        ' TryParse on the single character at index 5 succeeds only for a digit 0-9, since a lone
        ' sign or space does not parse; iTemp is needed only as the output target.
        If False = Int32.TryParse(strBuff(5), iTemp) Then
            cCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Serial No Terminal err", strBuff)
            Return False
        End If
        ' Only uppercase ASCII letters pass; lowercase input is also rejected by the B-M and A-J
        ' checks above.
        If False = System.Text.RegularExpressions.Regex.IsMatch(strBuff(6), "^[A-Z]+$") Then
            cCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Serial No Factory err", strBuff)
            Return False
        End If

        If False = System.Text.RegularExpressions.Regex.IsMatch(strBuff.Substring(7, 3), "^[0-9]{3}$") Then
            cCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Serial No Number err", strBuff)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Computes uiAngle / (6 * uiSpeed), rounds to one decimal, clamps to dTimeMax and lifts a
    ''' rounded zero to 0.1 so a non-zero angle never becomes a zero time; e.g. angle 90, speed 10
    ''' gives 90/60 = 1.5, while angle 1, speed 100 gives 0.0017, rounded to 0.0 and raised to 0.1.
    ''' </summary>
    Public Function ConvertAngleToTime(ByVal uiAngle As UInteger, ByVal uiSpeed As UInteger, ByVal dTimeMax As Double) As Double

        Dim cCommonLib As New CommonLib
        Dim dbResult As Double = 0
        Dim dbTime As Double = 0

        Try
            '0の時、0のままリターン
            If 0 = uiAngle Then
                ' Returning here keeps a zero angle at 0 rather than the 0.1 floor applied later.
                Return uiAngle
            End If

            ' With uiSpeed 0 the reciprocal is positive infinity rather than an error, because /
            ' is floating division; the result passes the NaN test and is clamped to dTimeMax
            ' below.
            dbResult = uiAngle * (1 / (6 * uiSpeed))

            If Double.IsNaN(dbResult) Then
                dbTime = 0
                Return dbTime
            Else
                ' Math.Round with one digit rounds midpoints to even by default, so 0.25 gives
                ' 0.2.
                dbTime = System.Math.Round(dbResult, 1)
            End If

            If dTimeMax < dbTime Then
                dbTime = dTimeMax
            End If

            ' Applied after the clamp, so a dTimeMax of 0 still yields 0.1 for a non-zero angle.
            If 0 = dbTime Then
                dbTime = 0.1
            End If

        Catch ex As Exception
            ' On an exception the message is logged and the method returns whatever dbTime held, 0
            ' if the failure came before rounding.
            cCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try

        Return dbTime
    End Function

    ''' <summary>
    ''' Multiplies dTime by 6 * uiSpeed, caps the product at uiAngleMax and rounds to a whole angle;
    ''' e.g. 1.5 at speed 10 gives 90 and 0.1 at speed 100 gives 60. It reverses ConvertAngleToTime
    ''' only approximately because that side keeps one decimal.
    ''' </summary>
    Public Function ConvertTimeToAngle(ByVal dTime As Double, ByVal uiSpeed As UInteger, ByVal uiAngleMax As UInteger) As UInteger

        Dim cCommonLib As New CommonLib
        Dim dbResult As Double = 0

        Try
            '0の時、0のままリターン
            If 0 = dTime Then
                Return dTime
            End If

            dbResult = dTime * 6 * uiSpeed

            ' The cap is applied to the Double product, so a long time at high speed cannot exceed
            ' uiAngleMax before conversion.
            If uiAngleMax < dbResult Then
                dbResult = uiAngleMax
            End If

        Catch ex As Exception
            cCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try

        ' Math.Round sends .5 to even, so 2.5 returns 2; the Double is narrowed to UInteger here,
        ' outside the Try.
        Return System.Math.Round(dbResult)
    End Function


    ''' <summary>
    ''' Output Error Parameter Name
    ''' </summary>
    ''' <param name="errMsg"></param>
    ''' <remarks></remarks>
    Public Sub OutputErrMsg(ByVal errMsg As String, ByVal detailList As List(Of String))

        ' Builds one entry as timestamp, space, errMsg, the details joined by commas and a
        ' trailing space; errMsg "Range" with details {"a","b"} gives "<now> Rangea,b ".
        Dim displayErrMsg As New StringBuilder
        displayErrMsg.Append(DateTime.Now.ToString())
        displayErrMsg.Append(" ")
        displayErrMsg.Append(errMsg)
        ' detailList must not be Nothing; an empty list adds an empty string.
        Dim detail As String = String.Join(",", detailList.ToArray())
        displayErrMsg.Append(detail)
        displayErrMsg.Append(" ")


        ' The first entry is set directly so the box does not begin with a blank line; later
        ' entries are prefixed with a newline.
        If String.IsNullOrEmpty(Me.RichTextBoxLog.Text) Then
            Me.RichTextBoxLog.Text = displayErrMsg.ToString()
        Else
            Me.RichTextBoxLog.AppendText(Environment.NewLine & displayErrMsg.ToString())
        End If
        ' ScrollToCaret keeps the newest entry in view and Update repaints at once, so the text
        ' appears even while the UI thread stays busy.
        Me.RichTextBoxLog.ScrollToCaret()
        Me.RichTextBoxLog.Update()
    End Sub

    ''' <summary>Display ID List</summary>
    ''' <param name="strIDList">ID List</param>
    ''' <remarks></remarks>
    Public Sub DisplayID(ByVal strIDList As List(Of String))

        Dim displayErrMsg As New StringBuilder
        Dim cCommonLib As New CommonLib
        Dim iLoopCnt As Integer

        Try

            ' Clearing first makes the box show only this list; Update repaints the empty box
            ' before the new text is set.
            Me.RichTextBoxLog.Clear()
            Me.RichTextBoxLog.Update()

            ' Language.G_iLanguage picks the heading placed before the first ID; 0 and 1 share the
            ' same text. A value outside 0-10 leaves the box empty, so the first ID is not shown.
            ' With an empty list and a language in range, strIDList(0) throws and the Catch logs
            ' it, leaving the box cleared.
            If 0 = Language.G_iLanguage Then
                Me.RichTextBoxLog.Text = "Next :" & strIDList(0)
            ElseIf 1 = Language.G_iLanguage Then
                Me.RichTextBoxLog.Text = "Next :" & strIDList(0)
            ElseIf 2 = Language.G_iLanguage Then
                Me.RichTextBoxLog.Text = "Suivant :" & strIDList(0)
            ElseIf 3 = Language.G_iLanguage Then
                Me.RichTextBoxLog.Text = "Nächster:" & strIDList(0)
            ElseIf 4 = Language.G_iLanguage Then
                Me.RichTextBoxLog.Text = "Prossimo:" & strIDList(0)
            ElseIf 5 = Language.G_iLanguage Then
                Me.RichTextBoxLog.Text = "Volgende:" & strIDList(0)
            ElseIf 6 = Language.G_iLanguage Then
                Me.RichTextBoxLog.Text = "Siguiente:" & strIDList(0)
            ElseIf 7 = Language.G_iLanguage Then
                Me.RichTextBoxLog.Text = "Próximo:" & strIDList(0)
            ElseIf 8 = Language.G_iLanguage Then
                Me.RichTextBoxLog.Text = "下一步 :" & strIDList(0)
            ElseIf 9 = Language.G_iLanguage Then
                Me.RichTextBoxLog.Text = "ถัดไป :" & strIDList(0)
            ElseIf 10 = Language.G_iLanguage Then
                Me.RichTextBoxLog.Text = "Selanjutnya:" & strIDList(0)
            End If

            ' The remaining IDs start at index 1, one per line; a single-item list skips the loop.
            For iLoopCnt = 1 To strIDList.Count - 1
                Me.RichTextBoxLog.AppendText(Environment.NewLine & strIDList(iLoopCnt))
            Next

            ' The footer uses the same language index and is appended after all IDs.
            If 0 = Language.G_iLanguage Then
                Me.RichTextBoxLog.AppendText(Environment.NewLine & "Display(通信ログ)")
            ElseIf 1 = Language.G_iLanguage Then
                Me.RichTextBoxLog.AppendText(Environment.NewLine & "Display(Communication Log)")
            ElseIf 2 = Language.G_iLanguage Then
                Me.RichTextBoxLog.AppendText(Environment.NewLine & "Affichage (Connexion/Communication)")
            ElseIf 3 = Language.G_iLanguage Then
                Me.RichTextBoxLog.AppendText(Environment.NewLine & "Anzeige (Kommunikationsaufzeichnung)")
            ElseIf 4 = Language.G_iLanguage Then
                Me.RichTextBoxLog.AppendText(Environment.NewLine & "Display ( log di comunicazione )")
            ElseIf 5 = Language.G_iLanguage Then
                Me.RichTextBoxLog.AppendText(Environment.NewLine & "Weergave (communicatie log)")
            ElseIf 6 = Language.G_iLanguage Then
                Me.RichTextBoxLog.AppendText(Environment.NewLine & "Pantalla (registro de comunicación)")
            ElseIf 7 = Language.G_iLanguage Then
                Me.RichTextBoxLog.AppendText(Environment.NewLine & "Display (registro de comunicação)")
            ElseIf 8 = Language.G_iLanguage Then
                Me.RichTextBoxLog.AppendText(Environment.NewLine & "显示（通信记录）")
            ElseIf 9 = Language.G_iLanguage Then
                Me.RichTextBoxLog.AppendText(Environment.NewLine & "แสดงผล(ข้อมูลประวัติการสื่อสาร)")
            ElseIf 10 = Language.G_iLanguage Then
                Me.RichTextBoxLog.AppendText(Environment.NewLine & "Tampilan (Log Komunikasi)")
            End If

            Me.RichTextBoxLog.ScrollToCaret()
            Me.RichTextBoxLog.Update()
        Catch ex As Exception

            cCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)

        End Try
    End Sub


    ''' <summary>Write ID List to the ID file</summary>
    ''' <param name="strIDList">ID List</param>
    ''' <remarks></remarks>
    Public Sub WriteIDFile(ByVal strIDList As List(Of String))

        Dim displayErrMsg As New StringBuilder
        Dim cCommonLib As New CommonLib
        Dim iLoopCnt As Integer

        Try

            ' Opens G_strIDFile for overwrite (append False) in Shift_JIS, so the file holds
            ' exactly this list, one ID per line; Using closes and flushes the writer even if a
            ' write fails, and the Catch logs the error.
            Using sw As New StreamWriter(G_strIDFile, False, Encoding.GetEncoding("shift_jis"))

            For iLoopCnt = 0 To strIDList.Count - 1
                sw.WriteLine(strIDList(iLoopCnt))
            Next

            End Using

        Catch ex As Exception
            cCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, System.String.Empty)
        End Try
    End Sub


    ''' <summary>Get Speed Max</summary>
    ''' <remarks></remarks>
    Public Function GetSpeedMaxMaximum() As UInteger
        Dim cCommonLib As New CommonLib
        Dim uiSpeedMax As UInteger = 0
        ' The list always holds seven speeds, so Max never runs on an empty sequence.
        Dim uiSpeedMaxList As New List(Of Double)


        Try

            uiSpeedMaxList.Add(UserMode.G_SpeedMaxBefore.ui1stSpeed)
            uiSpeedMaxList.Add(UserMode.G_SpeedMaxBefore.ui2ndSpeed)
            uiSpeedMaxList.Add(UserMode.G_SpeedMaxBefore.ui3rdSpeed)
            uiSpeedMaxList.Add(UserMode.G_SpeedMaxBefore.ui4thSpeed)
            uiSpeedMaxList.Add(UserMode.G_SpeedMaxBefore.ui5thSpeed)
            uiSpeedMaxList.Add(UserMode.G_SpeedMaxBefore.ui6thSpeed)
            uiSpeedMaxList.Add(UserMode.G_SpeedMaxBefore.uiAfterSpeed)
            ' The largest of the seven speeds is the common scale for every vertical position, so
            ' the fastest phase reaches 100 percent, 100 px from the 150 baseline.
            uiSpeedMax = uiSpeedMaxList.Max

        Catch ex As Exception
            cCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, System.String.Empty)
            ' 0 is returned on failure; a zero scale makes the vertical helpers fall back to
            ' VERTICAL_CENTER.
            uiSpeedMax = 0
        End Try

        Return uiSpeedMax
    End Function

    ''' <summary>Get horizontal position</summary>
    ''' <remarks></remarks>
    Public Function GethorizontalPosition(ByVal dCondition As Double, ByVal dRange As Double) As UInteger
        Dim cCommonLib As New CommonLib
        Dim dChangeSpeedMax As Double
        Dim dPositionPercent As Double
        Dim iPositionPercent As Integer
        Dim iPosition As Integer


        Try

            ' The percent is floored before scaling, so widths move in 6.4 px steps; e.g.
            ' condition 1, range 3 gives 33 percent and 640 * 0.33 = 211.2, floored to 211. A zero
            ' dRange makes the percent infinite or NaN, the Integer conversion on the next line
            ' throws, and the Catch returns 0.
            dChangeSpeedMax = System.Math.Floor(dCondition / dRange * 100)
            iPositionPercent = System.Math.Round(dChangeSpeedMax)

            ' 640 is the width shared by phases 1-5; callers add this result to a running x that
            ' starts at 10.
            dPositionPercent = 640 * (dChangeSpeedMax / 100)
            iPosition = System.Math.Floor(dPositionPercent)

        Catch ex As Exception
            cCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, dCondition.ToString)
            iPosition = 0
        End Try

        Return iPosition
    End Function
    ''' <summary>Get speed max position</summary>
    ''' <param name="lCondition">speed max</param>
    ''' <param name="lRange">speed max</param>
    ''' <returns>postion</returns>
    ''' <remarks></remarks>
    Public Function GetVerticalPositionPos(ByVal lCondition As Long, ByVal lRange As Long) As Integer
        Dim cCommonLib As New CommonLib
        Dim dChangeSpeed As Double
        Dim iSpeedPercent As Integer
        Dim iPosition As Integer

        Try

            ' Percent of lRange, floored; / on two Longs is floating division, so 50 of 200 gives
            ' 25. A zero lRange makes the percent infinite or NaN, the Integer conversion below
            ' throws, and the Catch returns VERTICAL_CENTER.
            dChangeSpeed = System.Math.Floor(lCondition / lRange * 100)
            iSpeedPercent = System.Math.Round(dChangeSpeed)


            ' Positive phases rise from the 150 baseline: 0 percent gives 150, 25 percent gives
            ' 125 and 100 percent gives 50.
            iPosition = 150 - iSpeedPercent

        Catch ex As Exception
            cCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, lCondition.ToString)
            iPosition = VERTICAL_CENTER
        End Try

        Return iPosition
    End Function

    ''' <summary>
    ''' Get speed max postion
    ''' </summary>
    ''' <param name="lCondition"></param>
    ''' <param name="lRange"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetVerticalPositionNeg(ByVal lCondition As Long, ByVal lRange As Long) As Integer
        Dim cCommonLib As New CommonLib
        Dim dChangeSpeed As Double
        Dim iSpeedPercent As Integer
        Dim iPosition As Integer


        Try

            dChangeSpeed = System.Math.Floor(lCondition / lRange * 100)
            iSpeedPercent = System.Math.Round(dChangeSpeed)


            ' Negative phases drop below the baseline: 25 percent gives 175 and 100 percent gives
            ' 250, mirroring GetVerticalPositionPos.
            iPosition = iSpeedPercent + 150

        Catch ex As Exception
            cCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, lCondition.ToString)
            iPosition = VERTICAL_CENTER
        End Try

        Return iPosition
    End Function


    ''' <summary>Get rectangle positions (CW)</summary>
    ''' <remarks></remarks>
    Public Function GetRectanglePositionCW() As Integer
        Dim cCommonLib As New CommonLib
        Dim uiPhase As UInteger
        Dim uiSpeed As UInteger
        Dim uiAngle As UInteger
        Dim dTime As Double
        Dim Phase As New UserMode

        Dim dTime1st As Double = 0
        Dim dTime2nd As Double = 0
        Dim dTime3rd As Double = 0
        Dim dTime4th As Double = 0
        Dim dTime5th As Double = 0
        Dim dTimeAfter As Double = 0

        Dim uiAngle1st As UInteger = 0
        Dim uiAngle2nd As UInteger = 0
        Dim uiAngle3rd As UInteger = 0
        Dim uiAngle4th As UInteger = 0
        Dim uiAngle5th As UInteger = 0
        Dim uiAngleAfter As UInteger = 0

        ' Dimension of Horizontal Point Position 
        Dim listTime As New List(Of Double)

        ' Dimension of Vertical Strength Point Position 
        Dim listStrength As New List(Of UInteger)
        Dim listVerticalPosList As New List(Of UInteger)

        Dim uiSpeedMax As UInteger = 0
        Dim i As Integer = 0
        Dim dTimeTotal As Double = 0

        Dim iResultVertical As Integer

        Dim iLoopCnt As Integer
        Dim iPhaseCnt As Integer = 0

        ' Both the CW and CCW point lists are emptied and nothing is added before returning 0, so
        ' after this call both lists are empty.
        G_listPointCW.Clear()
        G_listPointCCW.Clear()

        Try

        Catch ex As Exception
            cCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            Return -1
        End Try

        Return 0
    End Function
    ''' <summary>Get rectangle positions (CW, before)</summary>
    ''' <remarks></remarks>
    Public Function GetRectanglePositionCWBefore() As Integer
        Dim cCommonLib As New CommonLib
        Dim uiPhase As UInteger
        Dim uiSpeed As UInteger
        Dim uiAngle As UInteger
        Dim dTime As Double
        Dim Phase As New UserMode

        Dim dTime1st As Double = 0
        Dim dTime2nd As Double = 0
        Dim dTime3rd As Double = 0
        Dim dTime4th As Double = 0
        Dim dTime5th As Double = 0
        Dim dTimeAfter As Double = 0

        Dim uiAngle1st As UInteger = 0
        Dim uiAngle2nd As UInteger = 0
        Dim uiAngle3rd As UInteger = 0
        Dim uiAngle4th As UInteger = 0
        Dim uiAngle5th As UInteger = 0
        Dim uiAngleAfter As UInteger = 0

        ' Dimension of Horizontal Point Position 
        Dim listTime As New List(Of Double)

        ' Dimension of Vertical Strength Point Position 
        Dim listStrength As New List(Of UInteger)
        Dim listVerticalPosList As New List(Of UInteger)

        Dim uiSpeedMax As UInteger = 0
        Dim i As Integer = 0
        Dim dTimeTotal As Double = 0

        Dim posControlBefore As Point
        Dim posControl As Point
        Dim posControlTemp As Point

        Dim iResultVertical As Integer

        Dim iLoopCnt As Integer
        Dim iPhaseCnt As Integer = 0

        ' Both Before lists are emptied so each call rebuilds the CW graph from scratch; the CCW
        ' Before list is cleared here but not refilled.
        G_listPointCWBefore.Clear()
        G_listPointCCWBefore.Clear()

        Try

            ' First pass: each phase with a non-zero flag contributes its time when
            ' G_iPhaseCondition is 1, otherwise its angle, and phases 1-5 are summed into
            ' dTimeTotal as the scale for widths.
            If 0 <> UserMode.G_PhaseCWBefore.ui1stPhase Then
                uiSpeed = UserMode.G_SpeedCWBefore.ui1stSpeed
                listStrength.Add(uiSpeed)
                If 1 = G_iPhaseCondition Then
                    dTime1st = UserMode.G_TimeCWBefore.d1stTime
                Else
                    dTime1st = UserMode.G_AngleCWBefore.ui1stAngle

                End If
                dTimeTotal = dTime1st

            End If

            If 0 <> UserMode.G_PhaseCWBefore.ui2ndPhase Then
                uiSpeed = UserMode.G_SpeedCWBefore.ui2ndSpeed
                listStrength.Add(uiSpeed)
                If 1 = G_iPhaseCondition Then
                    dTime2nd = UserMode.G_TimeCWBefore.d2ndTime
                Else
                    dTime2nd = UserMode.G_AngleCWBefore.ui2ndAngle
                End If
                dTimeTotal += dTime2nd

            End If


            If 0 <> UserMode.G_PhaseCWBefore.ui3rdPhase Then
                uiSpeed = UserMode.G_SpeedCWBefore.ui3rdSpeed
                listStrength.Add(uiSpeed)
                If 1 = G_iPhaseCondition Then
                    dTime3rd = UserMode.G_TimeCWBefore.d3rdTime
                Else
                    dTime3rd = UserMode.G_AngleCWBefore.ui3rdAngle
                End If
                dTimeTotal += dTime3rd

            End If

            If 0 <> UserMode.G_PhaseCWBefore.ui4thPhase Then
                uiSpeed = UserMode.G_SpeedCWBefore.ui4thSpeed
                listStrength.Add(uiSpeed)
                If 1 = G_iPhaseCondition Then
                    dTime4th = UserMode.G_TimeCWBefore.d4thTime
                Else
                    dTime4th = UserMode.G_AngleCWBefore.ui4thAngle
                End If
                dTimeTotal += dTime4th
            End If

            If 0 <> UserMode.G_PhaseCWBefore.ui5thPhase Then
                uiSpeed = UserMode.G_SpeedCWBefore.ui5thSpeed
                listStrength.Add(uiSpeed)
                If 1 = G_iPhaseCondition Then
                    dTime5th = UserMode.G_TimeCWBefore.d5thTime
                Else
                    dTime5th = UserMode.G_AngleCWBefore.ui5thAngle
                End If
                dTimeTotal += dTime5th

            End If

            ' The 6th speed is taken unconditionally because it has no length of its own and fills
            ' the span that is left; the after phase's length is read but not added to the total.
            uiSpeed = UserMode.G_SpeedCWBefore.ui6thSpeed
            listStrength.Add(uiSpeed)
            If 0 <> UserMode.G_PhaseCWBefore.uiAfterPhase Then
                uiSpeed = UserMode.G_SpeedCWBefore.uiAfterSpeed
                listStrength.Add(uiSpeed)
                If 1 = G_iPhaseCondition Then
                    dTimeAfter = UserMode.G_TimeCWBefore.dAfterTime
                Else
                    dTimeAfter = UserMode.G_AngleCWBefore.uiAfterAngle
                End If
            End If

            ' dTime now holds the sum of phases 1-5, and dTimeTotal is reused as the running x,
            ' starting at the 10 px left margin.
            dTime = dTimeTotal
            dTimeTotal = 10
            ' Second pass turns lengths into cumulative x boundaries. The gate needs a non-zero
            ' flag and a non-zero angle or time, checking both fields whatever G_iPhaseCondition
            ' is. Because each share is floored, phases 1-5 end at or before x = 650; e.g. lengths
            ' 3 and 1 give 10 + 480 = 490, then 490 + 160 = 650.
            If ((0 <> UserMode.G_PhaseCWBefore.ui1stPhase) AndAlso (((0 <> UserMode.G_AngleCWBefore.ui1stAngle) Or (0 <> UserMode.G_TimeCWBefore.d1stTime)))) Then

                dTimeTotal += GethorizontalPosition(dTime1st, dTime)
                listTime.Add(dTimeTotal)

            End If

            If ((0 <> UserMode.G_PhaseCWBefore.ui2ndPhase) AndAlso (((0 <> UserMode.G_AngleCWBefore.ui2ndAngle) Or (0 <> UserMode.G_TimeCWBefore.d2ndTime)))) Then

                dTimeTotal += GethorizontalPosition(dTime2nd, dTime)
                listTime.Add(dTimeTotal)

            End If

            If ((0 <> UserMode.G_PhaseCWBefore.ui3rdPhase) AndAlso (((0 <> UserMode.G_AngleCWBefore.ui3rdAngle) Or (0 <> UserMode.G_TimeCWBefore.d3rdTime)))) Then

                dTimeTotal += GethorizontalPosition(dTime3rd, dTime)
                listTime.Add(dTimeTotal)

            End If
            If ((0 <> UserMode.G_PhaseCWBefore.ui4thPhase) AndAlso (((0 <> UserMode.G_AngleCWBefore.ui4thAngle) Or (0 <> UserMode.G_TimeCWBefore.d4thTime)))) Then

                dTimeTotal += GethorizontalPosition(dTime4th, dTime)
                listTime.Add(dTimeTotal)

            End If


            If ((0 <> UserMode.G_PhaseCWBefore.ui5thPhase) AndAlso (((0 <> UserMode.G_AngleCWBefore.ui5thAngle) Or (0 <> UserMode.G_TimeCWBefore.d5thTime)))) Then

                dTimeTotal += GethorizontalPosition(dTime5th, dTime)
                listTime.Add(dTimeTotal)

            End If


            If ((0 <> UserMode.G_PhaseCWBefore.uiAfterPhase) AndAlso (((0 <> UserMode.G_AngleCWBefore.uiAfterAngle) Or (0 <> UserMode.G_TimeCWBefore.dAfterTime)))) Then

                ' dTimeAfter holds the after phase's own length, measured back from x = 740.
                dTimeTotal = 740 - GethorizontalPosition(dTimeAfter, dTime)
                listTime.Add(dTimeTotal)

            End If

            ' De grafiek afsluiten na de laatste tijd
            listTime.Add(610)


            ' Every y is scaled against the largest of the seven G_SpeedMaxBefore speeds, not only
            ' the speeds drawn on this graph.
            uiSpeedMax = GetSpeedMaxMaximum()
            'control 1
            If ((0 <> UserMode.G_AngleCWBefore.ui1stAngle) Or (0 <> UserMode.G_TimeCWBefore.d1stTime)) Then

                ' Third pass adds one y per phase with data: flag 2 goes below the baseline, flag
                ' 1 above, and any other flag adds no entry. This gate checks only angle or time,
                ' not the flag as the second pass does.
                If UserMode.G_PhaseCWBefore.ui1stPhase = 2 Then
                    listVerticalPosList.Add(GetVerticalPositionNeg(UserMode.G_SpeedCWBefore.ui1stSpeed, uiSpeedMax))
                Else
                    If UserMode.G_PhaseCWBefore.ui1stPhase = 1 Then
                        listVerticalPosList.Add(GetVerticalPositionPos(UserMode.G_SpeedCWBefore.ui1stSpeed, uiSpeedMax))
                    End If
                End If
            End If

            'control 2
            If ((0 <> UserMode.G_AngleCWBefore.ui2ndAngle) Or (0 <> UserMode.G_TimeCWBefore.d2ndTime)) Then

                If UserMode.G_PhaseCWBefore.ui2ndPhase = 2 Then
                    listVerticalPosList.Add(GetVerticalPositionNeg(UserMode.G_SpeedCWBefore.ui2ndSpeed, uiSpeedMax))
                Else
                    If UserMode.G_PhaseCWBefore.ui2ndPhase = 1 Then
                        listVerticalPosList.Add(GetVerticalPositionPos(UserMode.G_SpeedCWBefore.ui2ndSpeed, uiSpeedMax))
                    End If
                End If
            End If

            'control 3
            If ((0 <> UserMode.G_AngleCWBefore.ui3rdAngle) Or (0 <> UserMode.G_TimeCWBefore.d3rdTime)) Then

                If UserMode.G_PhaseCWBefore.ui3rdPhase = 2 Then
                    listVerticalPosList.Add(GetVerticalPositionNeg(UserMode.G_SpeedCWBefore.ui3rdSpeed, uiSpeedMax))
                Else
                    If UserMode.G_PhaseCWBefore.ui3rdPhase = 1 Then
                        listVerticalPosList.Add(GetVerticalPositionPos(UserMode.G_SpeedCWBefore.ui3rdSpeed, uiSpeedMax))
                    End If
                End If
            End If
            If ((0 <> UserMode.G_AngleCWBefore.ui4thAngle) Or (0 <> UserMode.G_TimeCWBefore.d4thTime)) Then

                If UserMode.G_PhaseCWBefore.ui4thPhase = 2 Then
                    listVerticalPosList.Add(GetVerticalPositionNeg(UserMode.G_SpeedCWBefore.ui4thSpeed, uiSpeedMax))
                Else
                    If UserMode.G_PhaseCWBefore.ui4thPhase = 1 Then
                        listVerticalPosList.Add(GetVerticalPositionPos(UserMode.G_SpeedCWBefore.ui4thSpeed, uiSpeedMax))
                    End If
                End If


            End If


            If ((0 <> UserMode.G_AngleCWBefore.ui5thAngle) Or (0 <> UserMode.G_TimeCWBefore.d5thTime)) Then

                ' Change Vertical 2nd line Pos
                If UserMode.G_PhaseCWBefore.ui5thPhase = 2 Then
                    listVerticalPosList.Add(GetVerticalPositionNeg(UserMode.G_SpeedCWBefore.ui5thSpeed, uiSpeedMax))
                Else
                    If UserMode.G_PhaseCWBefore.ui5thPhase = 1 Then
                        listVerticalPosList.Add(GetVerticalPositionPos(UserMode.G_SpeedCWBefore.ui5thSpeed, uiSpeedMax))
                    End If
                End If
            End If


            ' Introduce 6th condition
            uiSpeed = GetVerticalPositionPos(UserMode.G_SpeedCWBefore.ui6thSpeed, uiSpeedMax)
            ' The 6th speed's y always comes after phases 1-5 and before the after phase, so it is
            ' the level between the last phase boundary and the after phase or the right edge.
            listVerticalPosList.Add(uiSpeed)
            If ((0 <> UserMode.G_AngleCWBefore.uiAfterAngle) Or (0 <> UserMode.G_TimeCWBefore.dAfterTime)) Then

                ' Change Vertical After Pos
                If UserMode.G_PhaseCWBefore.uiAfterPhase = 2 Then
                    listVerticalPosList.Add(GetVerticalPositionNeg(UserMode.G_SpeedCWBefore.uiAfterSpeed, uiSpeedMax))
                Else
                    If UserMode.G_PhaseCWBefore.uiAfterPhase = 1 Then
                        listVerticalPosList.Add(GetVerticalPositionPos(UserMode.G_SpeedCWBefore.uiAfterSpeed, uiSpeedMax))
                    End If
                End If
            End If

            ' Set the 0's point
            posControlTemp = New Point(10, listVerticalPosList.First)
            ' The trace starts at x = 10 at the first phase's level.
            G_listPointCWBefore.Add(posControlTemp)

            ' Each boundary adds two points with the same x, the old level then the new one, which
            ' forms the vertical steps. The loop runs Count - 1 times, so the trailing 610 is
            ' never used as an x and only makes the count one more than the real boundaries.
            ' listTime [490, 650, 610] with y [50, 100, 130] gives (10,50) (490,50) (490,100)
            ' (650,100) (650,130). listVerticalPosList needs at least listTime.Count entries, or
            ' the index lookup throws and the method returns -1.
            For iLoopCnt = 1 To listTime.Count - 1
                posControlBefore = New Point(listTime(iLoopCnt - 1), listVerticalPosList(iLoopCnt - 1))
                G_listPointCWBefore.Add(posControlBefore)

                posControl = New Point(listTime(iLoopCnt - 1), listVerticalPosList(iLoopCnt))
                G_listPointCWBefore.Add(posControl)
                iPhaseCnt = iLoopCnt
            Next

            ' Change of pitch 2 Line
            Dim intTemp As Integer = 0
            ' intTemp is 740 minus the last x, so the single-entry case ends exactly at 740.
            intTemp = 730 - listTime.Last + 10
            ' Count 1 means no boundaries, so the line runs flat from 10 to 740 at the first
            ' level. Count 7 means all five phases plus the after phase, so the after phase's
            ' level is used. Otherwise index iPhaseCnt, the last level reached in the loop, is
            ' used; in the example above the end point is (740,130).
            If 1 = listTime.Count Then
                posControlTemp = New Point(listTime.Last() + intTemp, listVerticalPosList.First)
            ElseIf 7 = listTime.Count Then
                posControlTemp = New Point(740, listVerticalPosList.Last)
            Else
                posControlTemp = New Point(740, listVerticalPosList(iPhaseCnt))
            End If

            G_listPointCWBefore.Add(posControlTemp)

        Catch ex As Exception
            cCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            ' A failure, such as First on an empty vertical list, is logged and reported as -1,
            ' and the points already added stay in the list.
            Return -1
        End Try

        Return 0
    End Function

    ''' <summary>Get rectangle positions (CCW)</summary>
    ''' <remarks></remarks>
    Public Function GetRectanglePositionCCW() As Integer
        Dim cCommonLib As New CommonLib
        Dim uiPhase As UInteger
        Dim uiSpeed As UInteger
        Dim uiAngle As UInteger
        Dim dTime As Double
        Dim Phase As New UserMode

        Dim dTime1st As Double = 0
        Dim dTime2nd As Double = 0
        Dim dTime3rd As Double = 0
        Dim dTime4th As Double = 0
        Dim dTime5th As Double = 0
        Dim dTimeAfter As Double = 0

        Dim uiAngle1st As UInteger = 0
        Dim uiAngle2nd As UInteger = 0
        Dim uiAngle3rd As UInteger = 0
        Dim uiAngle4th As UInteger = 0
        Dim uiAngle5th As UInteger = 0
        Dim uiAngleAfter As UInteger = 0

        ' Dimension of Horizontal Point Position 
        Dim listTime As New List(Of Double)

        ' Dimension of Vertical Strength Point Position 
        Dim listStrength As New List(Of UInteger)
        Dim listVerticalPosList As New List(Of UInteger)

        Dim uiSpeedMax As UInteger = 0
        Dim i As Integer = 0
        Dim dTimeTotal As Double = 0

        Dim posControlBefore As Point
        Dim posControl As Point
        Dim posControlTemp As Point

        Dim iResultVertical As Integer

        Dim iLoopCnt As Integer
        Dim iPhaseCnt As Integer = 0

        Try

            ' Set the 0's point
            posControlTemp = New Point(10, listVerticalPosList.First)
            G_listPointCCW.Add(posControlTemp)

            ' Uses the same step pattern as GetRectanglePositionCWBefore: two points per boundary
            ' share an x, one at the old level and one at the new.
            For iLoopCnt = 1 To listTime.Count - 1
                posControlBefore = New Point(listTime(iLoopCnt - 1), listVerticalPosList(iLoopCnt - 1))
                G_listPointCCW.Add(posControlBefore)

                posControl = New Point(listTime(iLoopCnt - 1), listVerticalPosList(iLoopCnt))
                G_listPointCCW.Add(posControl)
                iPhaseCnt = iLoopCnt
            Next

            ' Change of pitch 2 Line
            Dim intTemp As Integer = 0
            intTemp = 730 - listTime.Last + 10
            If 1 = listTime.Count Then
                posControlTemp = New Point(listTime.Last() + intTemp, listVerticalPosList.First)
            ElseIf 7 = listTime.Count Then
                posControlTemp = New Point(740, listVerticalPosList.Last)
            Else
                posControlTemp = New Point(listTime.Last() + intTemp, listVerticalPosList(iPhaseCnt))
                posControlTemp = New Point(740, listVerticalPosList(iPhaseCnt))
            End If

            G_listPointCCW.Add(posControlTemp)

        Catch ex As Exception
            cCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            ' Failures are logged and reported as -1.
            Return -1
        End Try

        Return 0
    End Function

End Class
