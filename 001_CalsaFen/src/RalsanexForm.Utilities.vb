' Holds form helpers that fill condition-type unit labels, recompute the total gear ratio,
' validate a 10-character serial number, convert between angle and time, write to the log box and
' the ID file, and build the polyline points for the CW graph. The gear-ratio path runs from the
' Leave and click handlers through NumericUpDownGearRation_Update to
' TextBoxTotalGearRation_Update, which writes the shared UserMode gear fields.
' GetRectanglePositionCW calls GetSpeedMaxMaximum and the vertical-position helpers and refills
' the shared G_listPointCW, which InitializeGlobalVar also clears. Most methods catch their own
' exceptions, log them through CommonLib.OutputLog and return a fallback value instead of
' rethrowing.
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

#Region "CONSTANT"

#End Region

#Region "GLOBAL VARIABLE"

#End Region

#Region "CONTROLS"
#End Region

    ' <summary>
    '   Init the Controls
    ' </summary>
    Private Function InitPhaseCondition_Update(ByVal pComboBox As ComboBox _
                                               , ByVal pLabel1 As Label _
                                               , ByVal pLabel2 As Label _
                                               , pConditionType As String) As Integer

        ' Sets the combo text and the two unit labels for one condition type and returns 0, or -1
        ' if an exception was caught and logged. A type matching none of the five constants leaves
        ' all three controls untouched and still returns 0.
        Dim comm As CommonLib = New CommonLib()

        Try
            Dim strDegree As String = String.Empty
            Dim bits As Byte()
            ' The two bytes are decoded as UTF-8 and wrapped in brackets; every branch except the
            ' time one uses this string as the first unit label.
            ReDim bits(1)
            bits(0) = &HC2
            bits(1) = &HB0
            strDegree = "[" & System.Text.Encoding.UTF8.GetString(bits) & "]"

            ' The second label is "[%]" in every branch, and only the time type gets "[s]" as its
            ' first label.
            If CONDITION_TYPE_CLUTCH_STRING.Equals(pConditionType) Then
                pComboBox.Text = LIST_ITEM_CLUTCH
                pLabel1.Text = strDegree
                pLabel2.Text = "[%]"
            ElseIf CONDITION_TYPE_ANGLE_STRING.Equals(pConditionType) Then

                pComboBox.Text = LIST_ITEM_ANGLE
                pLabel1.Text = strDegree
                pLabel2.Text = "[%]"
            ElseIf CONDITION_TYPE_TIME_STRING.Equals(pConditionType) Then
                pComboBox.Text = LIST_ITEM_TIME
                pLabel1.Text = "[s]"
                pLabel2.Text = "[%]"
            ElseIf CONDITION_TYPE_OVER_CURRENT_STRING.Equals(pConditionType) Then
                pComboBox.Text = LIST_ITEM_OVER_CURRENT
                pLabel1.Text = strDegree
                pLabel2.Text = "[%]"
            ElseIf CONDITION_TYPE_UNDER_CURRENT_STRING.Equals(pConditionType) Then
                pComboBox.Text = LIST_ITEM_UNDER_CURRENT
                pLabel1.Text = strDegree
                pLabel2.Text = "[%]"
            End If

        Catch ex As Exception
            comm.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            Return -1
        End Try
        Return 0
    End Function

    Private Sub ButtonCommonInitialize_Click(sender As Object, e As EventArgs)

        ' Logs "Start" before the guard, so the entry is written even when the method exits early.
        Dim objUserMode As UserMode = New UserMode()
        Dim comm As CommonLib = New CommonLib()
        comm.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Start", String.Empty)

        Try
            ' A control whose Maximum and Minimum are both zero has no usable range, so the ratio
            ' is not recomputed.
            If Decimal.Zero = NumericUpDownGearRationUser.Maximum And Decimal.Zero = NumericUpDownGearRationUser.Minimum Then
                Exit Sub
            End If

            NumericUpDownGearRationUser.Refresh()

            'Gear Ration
            NumericUpDownGearRation_Update()

        Catch ex As Exception
            MessageBox.Show(My.Resources.MSG_ERR_REFLECT, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            comm.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)

        End Try
    End Sub

    ''' <summary>
    ''' An emptied text box is refilled with the control's Minimum, so the Text property is never
    ''' left blank after focus moves away.
    ''' </summary>
    Private Sub NumericUpDownGearRationUser_Leave(sender As Object, e As EventArgs) Handles NumericUpDownGearRationUser.Leave
        If String.IsNullOrEmpty(NumericUpDownGearRationUser.Text) Then
            NumericUpDownGearRationUser.Text = NumericUpDownGearRationUser.Minimum.ToString
        End If
    End Sub

    ''' <summary>
    ''' Single entry point for the gear-ratio recalculation, used by the click handler.
    ''' </summary>
    Private Sub NumericUpDownGearRation_Update()

        'Gear Ration
        TextBoxTotalGearRation_Update()

    End Sub

    ''' <summary>
    ''' Derives the displayed total gear ratio from the shared base ratio and the user factor.
    ''' Example: base 3.5 and factor 1.2 give 4.2, shown as "4.20".
    ''' </summary>
    Private Sub TextBoxTotalGearRation_Update()

        Dim dTotalGearRationTmp As Double = UserMode.G_dTotalGearRation * Convert.ToDouble(NumericUpDownGearRationUser.Value)

        ' The product goes through CommonLib.ToHalfAdjust with 2 digits before it is displayed or
        ' stored, so the text box and UserMode hold the same value.
        dTotalGearRationTmp = CommonLib.ToHalfAdjust(dTotalGearRationTmp, 2)

        TextBoxTotalGearRation.Text = dTotalGearRationTmp.ToString("F2")

        ' The new ratio is stored before ReflectGearRation is called, and G_dGearRationOld still
        ' holds the previous value while that call runs; it is overwritten only afterwards.
        UserMode.G_dGearRation = dTotalGearRationTmp
        ReflectGearRation()

        'Set Gear Ration original value
        UserMode.G_dGearRationOld = dTotalGearRationTmp
    End Sub

#Region "Serial No"
    ''' <summary>
    ''' Resets the shared graph state: both point lists are emptied and both condition structures
    ''' are replaced with fresh default instances.
    ''' </summary>
    Public Sub InitializeGlobalVar()

        G_listPointCW.Clear()
        G_listPointCCW.Clear()
        G_ConditionCW = New ConditionStruct()
        G_ConditionCCW = New ConditionStruct()

    End Sub

    ''' <summary>
    ''' Checks the ID text box position by position and returns False at the first failing field,
    ''' logging which one failed together with the whole string. A made-up ID such as "00CAB1A123"
    ''' passes every check.
    ''' </summary>
    Public Function validateSerialno() As Boolean

        Dim iRcvConvertVal As Integer = 0
        Dim strID As String = String.Empty
        Dim comm As CommonLib = New CommonLib()

        strID = Me.TextBoxID.Text

        '0:YEAR ( 0~9 )
        '1:YEAR ( 0~9 )
        '2:MONTH ( B~M )
        '3:DATE(1 ) ( A~J )
        '4:DATE(2 ) ( A~J )
        '5:TERMINAL ( 0~9 )
        '6:FACTORY ( A-Z )
        '7:NUMBER ( 0~9 )
        '8:NUMBER ( 0~9 )
        '9:NUMBER ( 0~9 )

        If 10 <> strID.Length Then
            comm.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Serial No length err", strID)
            Return False
        End If

        ' The length check above guarantees that every Substring and Chars call below stays in
        ' range, including Substring(7, 3).
        If Not Regex.IsMatch(strID.Substring(0, 2), "^[0-9]{2}$") Then
            comm.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Serial No Year err", strID)
            Return False
        End If

        ' Each single Char is converted to a one-character string for Regex.IsMatch, so the "+"
        ' quantifier can only ever match one character here.
        If Not Regex.IsMatch(strID.Chars(2), "^[B-M]+$") Then
            comm.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Serial No Month err", strID)
            Return False
        End If

        If Not Regex.IsMatch(strID.Chars(3), "^[A-J]+$") Then
            comm.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Serial No Day 1 err", strID)
            Return False
        End If

        If Not Regex.IsMatch(strID.Chars(4), "^[A-J]+$") Then
            comm.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Serial No Day 2 err", strID)
            Return False
        End If

        ' TryParse on the single character at index 5 accepts only a digit; the parsed value
        ' itself is not used.
        If Not Integer.TryParse(strID.Chars(5), iRcvConvertVal) Then
            comm.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Serial No Terminal err", strID)
            Return False
        End If

        If Not Regex.IsMatch(strID.Chars(6), "^[A-Z]+$") Then
            comm.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Serial No Factory err", strID)
            Return False
        End If

        If Not Regex.IsMatch(strID.Substring(7, 3), "^[0-9]{3}$") Then
            comm.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Serial No Number err", strID)
            Return False
        End If

        Return True
    End Function
#End Region

#Region "Angle To Time"
    ''' <summary>
    ''' Converts an angle to a time by dividing by six times the speed. Example: angle 300 at speed
    ''' 10 gives 300 / 60 = 5.0 before the adjustment and cap.
    ''' </summary>
    Public Function ConvertAngleToTime(ByVal uiAngle As UInt32, ByVal uiSpeed As UInt32, ByVal dTimeMax As Double) As Double

        Dim dTime As Double = 0
        Dim dRoundTime As Double = 0
        Dim comm As CommonLib = New CommonLib()

        Try
            ' A zero angle returns 0 immediately, before any division by the speed.
            If 0 = uiAngle Then
                Return uiAngle
            End If

            'Check the value
            dTime = uiAngle * (1 / (6 * CType(uiSpeed, Int64)))

            ' A NaN quotient is returned as 0 without reaching the cap or the 0.1 floor below.
            If Double.IsNaN(dTime) Then
                dRoundTime = 0
                Return dRoundTime
            End If

            ' The raw time goes through CommonLib.ToHalfAdjust with 1 digit, and only that
            ' adjusted value is compared against dTimeMax.
            dRoundTime = CommonLib.ToHalfAdjust(dTime, 1)

            'if result time > max time, assign max time
            If dTimeMax < dRoundTime Then
                dRoundTime = dTimeMax
            End If

            ' A nonzero angle whose adjusted time comes out as 0 is raised to 0.1, so a nonzero
            ' angle never maps to zero time.
            If 0 = dRoundTime Then
                dRoundTime = 0.1
            End If

        Catch ex As Exception
            comm.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
        ' If an exception was caught, whatever dRoundTime held at that point is returned, 0 if it
        ' had not yet been assigned.
        Return dRoundTime


    End Function
#End Region

#Region "Convert Time To Angle"
    ''' <summary>
    ''' Converts a time back to an angle as time × 6 × speed, capped at uiAngleMax. Example: 2.5 at
    ''' speed 10 gives 150.
    ''' </summary>
    Public Function ConvertTimeToAngle(ByVal dTime As Double, ByVal uiSpeed As UInt32, ByVal uiAngleMax As UInt32) As UInt32

        Dim uiAngle As Double = 0
        Dim comm As CommonLib = New CommonLib()

        Try
            ' Zero time short-circuits to 0.
            If 0 = dTime Then
                Return dTime
            End If

            'Check the value
            uiAngle = dTime * 6 * uiSpeed

            'if result angle > max angle, assign max angle
            If uiAngleMax < uiAngle Then
                ' The cap is applied to the Double product before conversion, so values above
                ' uiAngleMax never reach the UInt32 conversion.
                uiAngle = uiAngleMax
            End If

        Catch ex As Exception
            comm.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
        ' The Double is converted to UInt32 here with Visual Basic rounding, outside the Try, so a
        ' product that does not fit UInt32, such as one from a negative time, raises to the caller
        ' instead of being logged.
        Return uiAngle

    End Function
#End Region

#Region "Output Log"
    ''' <summary>
    ''' Builds a message made of a space, errMsg, the comma-joined details and a trailing space;
    ''' errMsg and the details are not separated. Example: "E1" with {"a","b"} becomes " E1a,b ".
    ''' </summary>
    Public Sub OutputErrMsg(ByVal errMsg As String, ByVal detailList As List(Of String))

        Dim str As String
        Dim sbTime As StringBuilder = New StringBuilder()
        Dim sbMsg As StringBuilder = New StringBuilder()

        sbTime.Append(DateTime.Now.ToString())
        sbMsg.Append(" ")
        sbMsg.Append(errMsg)

        str = String.Join(",", detailList.ToArray())
        sbMsg.Append(str)
        sbMsg.Append(" ")

        ' The timestamp is written only when the log already has text; the first message in an
        ' empty box appears without a time line.
        If String.IsNullOrEmpty(Me.RichTextBoxLog.Text) Then
            Me.RichTextBoxLog.Text = sbMsg.ToString()
        Else
            Me.RichTextBoxLog.AppendText(Environment.NewLine & sbTime.ToString())
            Me.RichTextBoxLog.AppendText(Environment.NewLine & sbMsg.ToString())
        End If
        Me.RichTextBoxLog.ScrollToCaret()
        Me.RichTextBoxLog.Update()
    End Sub

    ''' <summary>
    ''' Replaces the log box content with the ID list: the first entry gets a "next" prefix in the
    ''' current language, and every later entry follows on its own line.
    ''' </summary>
    Public Sub DisplayID(ByVal strIDList As List(Of String))

        Dim sb As StringBuilder = New StringBuilder()
        Dim comm As CommonLib = New CommonLib()

        Try
            RichTextBoxLog.Clear()
            RichTextBoxLog.Update()

            ' If the language matches none of these codes, no prefix line is written and the first
            ' ID is not shown at all; the loop below still appends entries 1 onward, each after a
            ' newline.
            If Language.G_iLanguage = LanguageCode.ENGLISH Then
                Me.RichTextBoxLog.Text = "Next :" & strIDList(0)
            ElseIf Language.G_iLanguage = LanguageCode.CHINESE Then
                Me.RichTextBoxLog.Text = "Next :" & strIDList(0)
            ElseIf Language.G_iLanguage = LanguageCode.FRENCH Then
                Me.RichTextBoxLog.Text = "Suivant :" & strIDList(0)
            ElseIf Language.G_iLanguage = LanguageCode.GERMAN Then
                Me.RichTextBoxLog.Text = "Nächster:" & strIDList(0)
            ElseIf Language.G_iLanguage = LanguageCode.ITALIAN Then
                Me.RichTextBoxLog.Text = "Prossimo:" & strIDList(0)
            ElseIf Language.G_iLanguage = LanguageCode.DUTCH Then
                Me.RichTextBoxLog.Text = "Volgende:" & strIDList(0)
            ElseIf Language.G_iLanguage = LanguageCode.SPANISH Then
                Me.RichTextBoxLog.Text = "Siguiente:" & strIDList(0)
            ElseIf Language.G_iLanguage = LanguageCode.CZECH Then
                Me.RichTextBoxLog.Text = "Další:" & strIDList(0)
            ElseIf Language.G_iLanguage = LanguageCode.SLOVAK Then
                Me.RichTextBoxLog.Text = "Ďalej:" & strIDList(0)
            ElseIf Language.G_iLanguage = LanguageCode.HUNGARIAN Then
                Me.RichTextBoxLog.Text = "Következő :" & strIDList(0)
            ElseIf Language.G_iLanguage = LanguageCode.POLAND Then
                Me.RichTextBoxLog.Text = "Następny:" & strIDList(0)
            End If

            ' Starts at index 1 because index 0 was already written with the prefix. With an empty
            ' list, the strIDList(0) access above fails in any matching branch, and the catch
            ' leaves the box cleared.
            For Me_COMM_Cnt As Integer = 1 To strIDList.Count - 1
                RichTextBoxLog.AppendText(Environment.NewLine & strIDList(Me_COMM_Cnt))
            Next
            Me.RichTextBoxLog.ScrollToCaret()
            Me.RichTextBoxLog.Update()
        Catch ex As Exception
            comm.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites G_strIDFile rather than appending, writing one ID per line in Shift_JIS. An
    ''' exception is logged, and the Using block still closes the writer.
    ''' </summary>
    Public Sub WriteIDFile(ByVal strIDList As List(Of String))

        Dim sb As StringBuilder = New StringBuilder()
        Dim comm As CommonLib = New CommonLib()

        Try
            ' The False argument truncates any existing file, so the file always holds exactly the
            ' current list.
            Using sw As New StreamWriter(G_strIDFile, False, System.Text.Encoding.GetEncoding("shift_jis"))
            For Me_COMM_Cnt As Integer = 0 To strIDList.Count - 1
                sw.WriteLine(strIDList(Me_COMM_Cnt))
            Next
            End Using
        Catch ex As Exception
            comm.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Returns the largest of fourteen speeds: the Maximum of the seven CW step controls and the
    ''' seven stored UserMode.G_SpeedMaxBefore values. The result is the vertical scale for the
    ''' graph.
    ''' </summary>
    Public Function GetSpeedMaxMaximum() As UInt32

        Dim maxSpeed As UInt32 = 0

        Dim lListSpeed As List(Of Double) = New List(Of Double)()
        Dim comm As CommonLib = New CommonLib()
        Try

            lListSpeed.Add(CType(Me.NumericUpDownCW1stSpeed.Maximum, Double))
            lListSpeed.Add(CType(Me.NumericUpDownCW2ndSpeed.Maximum, Double))
            lListSpeed.Add(CType(Me.NumericUpDownCW3rdSpeed.Maximum, Double))
            lListSpeed.Add(CType(Me.NumericUpDownCW4thSpeed.Maximum, Double))
            lListSpeed.Add(CType(Me.NumericUpDownCW5thSpeed.Maximum, Double))
            lListSpeed.Add(CType(Me.NumericUpDownCW6thSpeed.Maximum, Double))
            lListSpeed.Add(CType(Me.NumericUpDownCW7thSpeed.Maximum, Double))

            lListSpeed.Add(CType(UserMode.G_SpeedMaxBefore.ui1stSpeed, Double))
            lListSpeed.Add(CType(UserMode.G_SpeedMaxBefore.ui2ndSpeed, Double))
            lListSpeed.Add(CType(UserMode.G_SpeedMaxBefore.ui3rdSpeed, Double))
            lListSpeed.Add(CType(UserMode.G_SpeedMaxBefore.ui4thSpeed, Double))
            lListSpeed.Add(CType(UserMode.G_SpeedMaxBefore.ui5thSpeed, Double))
            lListSpeed.Add(CType(UserMode.G_SpeedMaxBefore.ui6thSpeed, Double))
            lListSpeed.Add(CType(UserMode.G_SpeedMaxBefore.ui7thSpeed, Double))

            ' Max returns a Double that is converted to UInt32 inside the Try, so a failed
            ' conversion is caught and yields 0.
            maxSpeed = lListSpeed.Max()

        Catch ex As Exception
            comm.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            ' A zero result here makes every vertical-position call in GetRectanglePositionCW
            ' divide by zero and fall back to VERTICAL_CENTER.
            maxSpeed = 0
        End Try

        Return maxSpeed

    End Function

#Region "Horizontal and Vertical Position"
    ''' <summary>
    ''' Maps a value to an X offset on a 383-unit scale through a whole percentage. Example:
    ''' condition 25 and range 100 give 25 %, then 383 × 0.25 = 95.75, floored to 95.
    ''' </summary>
    Public Function GethorizontalPosition(dCondition As Double, dRange As Double) As UInt32
        Dim comm As CommonLib = New CommonLib()
        Dim dResult As Double
        Dim dPer As Double
        Dim iPer As Integer
        Dim iResult As Integer
        Try

            ' The percentage is floored before scaling, so the offset moves only in steps of 1 %
            ' of 383.
            dPer = Math.Floor(dCondition / dRange * 100)

            iPer = dPer

            dResult = 383 * (dPer / 100)

            ' With a zero range the quotient is infinite or NaN, CInt throws, and the catch
            ' returns 0.
            iResult = CInt(Math.Floor(dResult))

        Catch ex As Exception
            comm.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, dCondition.ToString())

            ' The UInt32 conversion at the Return sits outside the Try, so a negative result from
            ' a negative condition is not caught here.
            iResult = 0
        End Try

        Return CType(iResult, UInt32)

    End Function

    ''' <summary>
    ''' Divides a fixed 1030-unit width into iCnt equal slots and returns the floored slot width.
    ''' Example: iCnt 7 gives 147.14, floored to 147. iCnt 0 yields an infinite quotient that fails
    ''' CInt and returns 0.
    ''' </summary>
    Public Function GethorizontalPositionPos(iCnt As UInt32) As UInt32
        Dim comm As CommonLib = New CommonLib()
        Dim iResult As Integer
        Dim dPer As Double

        Try

            dPer = 1030 / iCnt
            iResult = CInt(Math.Floor(dPer))

        Catch ex As Exception
            comm.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, iCnt.ToString())

            iResult = 0
        End Try

        Return CType(iResult, UInt32)

    End Function

    ''' <summary>
    ''' Returns a Y coordinate that is the floored percentage below VERTICAL_CENTER, so a larger
    ''' value gives a smaller Y. Example: 50 of 200 is 25 %, giving VERTICAL_CENTER − 25.
    ''' </summary>
    Public Function GetVerticalPositionPos(ByVal lCondition As Long, ByVal lRange As Long) As Integer
        Dim comm As CommonLib = New CommonLib()
        Dim dResult As Double
        Dim dPer As Double
        Dim iPer As Integer

        Try
            ' Long / Long with "/" is floating-point division in Visual Basic, so a zero range
            ' gives an infinite or NaN result instead of a DivideByZeroException.
            dPer = Math.Floor(lCondition / lRange * 100)

            iPer = CType(dPer, Integer)

            ' The offset is in whole percent units, so the curve can move at most 100 units away
            ' from the center when the value does not exceed the range.
            dResult = Me.VERTICAL_CENTER - iPer

        Catch ex As Exception
            comm.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, lCondition.ToString())
            ' Any failure, including the zero-range case, puts the point on the center line.
            Return Me.VERTICAL_CENTER
        End Try
        Return CType(dResult, Integer)

    End Function

    ''' <summary>
    ''' Mirror of GetVerticalPositionPos: the percentage is added to VERTICAL_CENTER, so the point
    ''' lands on the opposite side of the center line, and it uses the same floor and fallback.
    ''' </summary>
    Public Function GetVerticalPositionNeg(ByVal lCondition As Long, ByVal lRange As Long) As Integer
        Dim comm As CommonLib = New CommonLib()
        Dim dResult As Double
        Dim dPer As Double
        Dim iPer As Integer

        Try
            dPer = Math.Floor(lCondition / lRange * 100)

            iPer = CType(dPer, Integer)

            dResult = iPer + Me.VERTICAL_CENTER

        Catch ex As Exception
            comm.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, lCondition.ToString())
            Return Me.VERTICAL_CENTER
        End Try

        Return CType(dResult, Integer)

    End Function
#End Region

#Region "Graph"
    ''' <summary>
    ''' Rebuilds G_listPointCW as a polyline for the seven CW steps and returns 0, or -1 after
    ''' logging an exception; on failure the list keeps only the points added so far, since it is
    ''' cleared first.
    ''' </summary>
    Public Function GetRectanglePositionCW() As Integer

        Dim dWork1 As Double = 0
        Dim dWork2 As Double = 0
        Dim dWork3 As Double = 0
        Dim dWork4 As Double = 0
        Dim dWork5 As Double = 0
        Dim dWork6 As Double = 0
        Dim dWork7 As Double = 0
        Dim dHRetima As Double = 0

        Dim dHRetimaList As List(Of Double) = New List(Of Double)()
        Dim Max As UInt32 = 0

        Dim Vretima As UInt32 = 0

        Dim VretimaList As List(Of UInt32) = New List(Of UInt32)()
        Dim list_ChkRetima As List(Of UInt32) = New List(Of UInt32)()

        '  First line pooint
        Dim firstPoint As Point
        Dim secondPoint As Point


        Dim dExecTimeMax As Double = 0

        Dim iRectangleCnt As UInt32 = 7

        Dim strPhaseBrakeList As List(Of String) = New List(Of String)()
        Dim strWaitConditionList As List(Of String) = New List(Of String)()

        Dim comm As CommonLib = New CommonLib()
        Dim objUserMode As UserMode = New UserMode()

        'clear list
        Me.G_listPointCW.Clear()

        Dim returncode As Integer = 0
        Dim idxPosi As Integer = 0

        Try
            ' X anchors start at 11 and step by 148 seven times: 159, 307, 455, 603, 751, 899 and
            ' 1047.
            dWork1 = 11

            For i As Integer = 0 To iRectangleCnt - 1 '7
                dWork1 = dWork1 + 148
                dHRetimaList.Add(dWork1)
            Next

            ' Every step height is scaled against this single maximum, so all seven steps share
            ' one vertical scale.
            Max = GetSpeedMaxMaximum()

            ' A CCW direction places the step on the Neg side of the center line and any other
            ' text on the Pos side. The Integer result is cast to UInt32, so a negative Y throws
            ' and the whole method returns -1.
            If Me.ComboBoxCW1stDirection.Text.Equals(LIST_ITEM_CCW) Then
                VretimaList.Add(CType(GetVerticalPositionNeg(CType(Me.NumericUpDownCW1stSpeed.Value, Int64), Max), UInt32))
            Else
                VretimaList.Add(CType(GetVerticalPositionPos(CType(Me.NumericUpDownCW1stSpeed.Value, Int64), Max), UInt32))
            End If

            If Me.ComboBoxCW2ndDirection.Text.Equals(LIST_ITEM_CCW) Then
                VretimaList.Add(CType(GetVerticalPositionNeg(CType(Me.NumericUpDownCW2ndSpeed.Value, Int64), Max), UInt32))
            Else
                VretimaList.Add(CType(GetVerticalPositionPos(CType(Me.NumericUpDownCW2ndSpeed.Value, Int64), Max), UInt32))
            End If

            If Me.ComboBoxCW3rdDirection.Text.Equals(LIST_ITEM_CCW) Then
                VretimaList.Add(CType(GetVerticalPositionNeg(CType(Me.NumericUpDownCW3rdSpeed.Value, Int64), Max), UInt32))
            Else
                VretimaList.Add(CType(GetVerticalPositionPos(CType(Me.NumericUpDownCW3rdSpeed.Value, Int64), Max), UInt32))
            End If

            If Me.ComboBoxCW4thDirection.Text.Equals(LIST_ITEM_CCW) Then
                VretimaList.Add(CType(GetVerticalPositionNeg(CType(Me.NumericUpDownCW4thSpeed.Value, Int64), Max), UInt32))
            Else
                VretimaList.Add(CType(GetVerticalPositionPos(CType(Me.NumericUpDownCW4thSpeed.Value, Int64), Max), UInt32))
            End If

            If Me.ComboBoxCW5thDirection.Text.Equals(LIST_ITEM_CCW) Then
                VretimaList.Add(CType(GetVerticalPositionNeg(CType(Me.NumericUpDownCW5thSpeed.Value, Int64), Max), UInt32))
            Else
                VretimaList.Add(CType(GetVerticalPositionPos(CType(Me.NumericUpDownCW5thSpeed.Value, Int64), Max), UInt32))
            End If

            If Me.ComboBoxCW6thDirection.Text.Equals(LIST_ITEM_CCW) Then
                VretimaList.Add(CType(GetVerticalPositionNeg(CType(Me.NumericUpDownCW6thSpeed.Value, Int64), Max), UInt32))
            Else
                VretimaList.Add(CType(GetVerticalPositionPos(CType(Me.NumericUpDownCW6thSpeed.Value, Int64), Max), UInt32))
            End If

            If Me.ComboBoxCW7thDirection.Text.Equals(LIST_ITEM_CCW) Then
                VretimaList.Add(CType(GetVerticalPositionNeg(CType(Me.NumericUpDownCW7thSpeed.Value, Int64), Max), UInt32))
            Else
                VretimaList.Add(CType(GetVerticalPositionPos(CType(Me.NumericUpDownCW7thSpeed.Value, Int64), Max), UInt32))
            End If

            'First point
            secondPoint = New Point(11, Me.VERTICAL_CENTER)    ' First  1
            ' The polyline starts on the center line at X 11 and rises to the first step height at
            ' X 24.
            Me.G_listPointCW.Add(secondPoint)
            secondPoint = New Point(24, VretimaList(0))
            Me.G_listPointCW.Add(secondPoint)

            strPhaseBrakeList.Add(Me.ComboBoxCW1stPhaseBrake.Text)
            strPhaseBrakeList.Add(Me.ComboBoxCW2ndPhaseBrake.Text)
            strPhaseBrakeList.Add(Me.ComboBoxCW3rdPhaseBrake.Text)
            strPhaseBrakeList.Add(Me.ComboBoxCW4thPhaseBrake.Text)
            strPhaseBrakeList.Add(Me.ComboBoxCW5thPhaseBrake.Text)
            strPhaseBrakeList.Add(Me.ComboBoxCW6thPhaseBrake.Text)
            strPhaseBrakeList.Add(Me.ComboBoxCW7thPhaseBrake.Text)


            ' A wait counts as ON unless its combo says OFF or it is a TIME wait with value 0; the
            ' second case is treated the same as OFF.
            If Not Me.ComboBoxCW1stWaitCondition.Text.Equals(Me.LIST_ITEM_OFF) Then
                If Me.ComboBoxCW1stWaitCondition.Text.Equals(Me.LIST_ITEM_TIME) And Me.NumericUpDownCW1stWaitCondition.Value = 0 Then
                    strWaitConditionList.Add(Me.LIST_ITEM_OFF)
                Else
                    strWaitConditionList.Add(Me.LIST_ITEM_ON)
                End If
            Else
                strWaitConditionList.Add(Me.LIST_ITEM_OFF)
            End If

            If Not Me.ComboBoxCW2ndWaitCondition.Text.Equals(Me.LIST_ITEM_OFF) Then
                If Me.ComboBoxCW2ndWaitCondition.Text.Equals(Me.LIST_ITEM_TIME) And Me.NumericUpDownCW2ndWaitCondition.Value = 0 Then
                    strWaitConditionList.Add(Me.LIST_ITEM_OFF)
                Else
                    strWaitConditionList.Add(Me.LIST_ITEM_ON)
                End If
            Else
                strWaitConditionList.Add(Me.LIST_ITEM_OFF)
            End If

            If Not Me.ComboBoxCW3rdWaitCondition.Text.Equals(Me.LIST_ITEM_OFF) Then
                If Me.ComboBoxCW3rdWaitCondition.Text.Equals(Me.LIST_ITEM_TIME) And Me.NumericUpDownCW3rdWaitCondition.Value = 0 Then
                    strWaitConditionList.Add(Me.LIST_ITEM_OFF)
                Else
                    strWaitConditionList.Add(Me.LIST_ITEM_ON)
                End If
            Else
                strWaitConditionList.Add(Me.LIST_ITEM_OFF)
            End If

            If Not Me.ComboBoxCW4thWaitCondition.Text.Equals(Me.LIST_ITEM_OFF) Then
                If Me.ComboBoxCW4thWaitCondition.Text.Equals(Me.LIST_ITEM_TIME) And Me.NumericUpDownCW4thWaitCondition.Value = 0 Then
                    strWaitConditionList.Add(Me.LIST_ITEM_OFF)
                Else
                    strWaitConditionList.Add(Me.LIST_ITEM_ON)
                End If
            Else
                strWaitConditionList.Add(Me.LIST_ITEM_OFF)
            End If

            If Not Me.ComboBoxCW5thWaitCondition.Text.Equals(Me.LIST_ITEM_OFF) Then
                If Me.ComboBoxCW5thWaitCondition.Text.Equals(Me.LIST_ITEM_TIME) And Me.NumericUpDownCW5thWaitCondition.Value = 0 Then
                    strWaitConditionList.Add(Me.LIST_ITEM_OFF)
                Else
                    strWaitConditionList.Add(Me.LIST_ITEM_ON)
                End If
            Else
                strWaitConditionList.Add(Me.LIST_ITEM_OFF)
            End If

            If Not Me.ComboBoxCW6thWaitCondition.Text.Equals(Me.LIST_ITEM_OFF) Then
                If Me.ComboBoxCW6thWaitCondition.Text.Equals(Me.LIST_ITEM_TIME) And Me.NumericUpDownCW6thWaitCondition.Value = 0 Then
                    strWaitConditionList.Add(Me.LIST_ITEM_OFF)
                Else
                    strWaitConditionList.Add(Me.LIST_ITEM_ON)
                End If
            Else
                strWaitConditionList.Add(Me.LIST_ITEM_OFF)
            End If

            If Not Me.ComboBoxCW7thWaitCondition.Text.Equals(Me.LIST_ITEM_OFF) Then
                If Me.ComboBoxCW7thWaitCondition.Text.Equals(Me.LIST_ITEM_TIME) And Me.NumericUpDownCW7thWaitCondition.Value = 0 Then
                    strWaitConditionList.Add(Me.LIST_ITEM_OFF)
                Else
                    strWaitConditionList.Add(Me.LIST_ITEM_ON)
                End If
            Else
                strWaitConditionList.Add(Me.LIST_ITEM_OFF)
            End If

            For i As Integer = 1 To dHRetimaList.Count
                ' For each step the point (anchor X, step Y) is added, then a second point: the
                ' same point again when neither the phase brake nor the wait is ON, otherwise a
                ' drop to the center line at the same X. Either way each step adds two points, so
                ' the indices of later points do not shift.
                firstPoint = New Point(CType(dHRetimaList(i - 1), Integer), CType(VretimaList(i - 1), Integer))  'first   0
                Me.G_listPointCW.Add(firstPoint)

                '2020.08.26 Restore the Trial #20 add the Modification Start
                If Not strPhaseBrakeList(i - 1).Equals(Me.LIST_ITEM_ON) And Not strWaitConditionList(i - 1).Equals(Me.LIST_ITEM_ON) Then
                    'Skip
                    Me.G_listPointCW.Add(firstPoint)
                Else
                    secondPoint = New Point(CType(dHRetimaList(i - 1), Int32), Me.VERTICAL_CENTER)
                    Me.G_listPointCW.Add(secondPoint)
                End If
                '2020.08.26 Restore the Trial #20 add the Modification End

                If i = dHRetimaList.Count Then
                    Exit For
                End If

                ' Between steps the line moves 24 units right of the current anchor at the next
                ' step's height; the last step skips this, so seven steps give 2 + 14 + 6 + 1 = 23
                ' points.
                secondPoint = New Point(CType(dHRetimaList(i - 1) + 24, Integer), VretimaList(i))    'secound 1
                Me.G_listPointCW.Add(secondPoint)                    '    Last
                idxPosi = i
            Next

            ' The polyline always ends on the center line at X 1050, just right of the last anchor
            ' at 1047.
            secondPoint = New Point(1050, Me.VERTICAL_CENTER)      'End  7
            Me.G_listPointCW.Add(secondPoint)

        Catch ex As Exception
            comm.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            ' The return code is the only failure signal; the caller receives no exception.
            returncode = -1
        End Try

        Return returncode

    End Function
#End Region

End Class
