Option Compare Text

Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

#Region "Phase speed and condition update"
    ''' <summary>
    ''' Rounds the speed to the control's Increment and writes it back. The write requests read
    ''' the speed from the control itself, so the control is where the value is kept.
    ''' </summary>
    Private Sub NumericUpDownCW1stSpeed_Update()
        ' Rounds the speed and condition controls of seven CW and seven CCW phases and draws the
        ' CCW speed profile. Each _Update routine passes its NumericUpDown's Value and Increment
        ' to CommonLib.ToRoundIncrement and writes the result back, so the control itself holds
        ' the rounded number. Condition routines also store that number in the shared UserMode
        ' time and angle structures. They derive the other unit from the same phase's speed
        ' control as it stands, so rounding a phase's speed before its condition keeps both values
        ' tied to the rounded speed. Each routine catches and logs its own exceptions instead of
        ' rethrowing. GetRectanglePositionCCW reads the CCW phase controls into the shared
        ' G_listPointCCW.
        Dim result_d As Double = 0
        ' The CommonLib instance is used only by OutputLog in the Catch; ToRoundIncrement is
        ' called through the type.
        Dim c_clslib As New CommonLib

        Try
            ' The result is held as a Double, so it passes through floating point before CDec
            ' turns it back into the Decimal the control needs.
            result_d = CommonLib.ToRoundIncrement(NumericUpDownCW1stSpeed.Value, NumericUpDownCW1stSpeed.Increment)
            ' The Value setter throws ArgumentOutOfRangeException when the number falls outside
            ' Minimum..Maximum. That exception lands in the Catch and the control keeps its
            ' previous value. Assigning a number equal to the current Value changes nothing and
            ' raises no ValueChanged.
            NumericUpDownCW1stSpeed.Value = CDec(result_d)
            ' Control.Update repaints the invalidated area at once, so the rounded number shows
            ' before any further work on the UI thread.
            NumericUpDownCW1stSpeed.Update()
        Catch ex As Exception
            ' The error is logged with the method name and message and not rethrown, so a caller
            ' can't tell a failed rounding from a successful one.
            c_clslib.OutputLog(Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' Same rounding and write-back as the 1st CW speed, for the 2nd CW phase. The fourteen speed
    ''' routines differ only in the control they touch, so a change to the rounding rule has to be
    ''' repeated in each one to keep them alike.
    ''' </summary>
    Private Sub NumericUpDownCW2ndSpeed_Update()
        Dim result_d As Double = 0
        Dim c_clslib As New CommonLib

        Try
            ' The rounded speed is kept only in the control. The condition routines of the same
            ' phase read it from there when converting between time and angle.
            result_d = CommonLib.ToRoundIncrement(NumericUpDownCW2ndSpeed.Value, NumericUpDownCW2ndSpeed.Increment)
            NumericUpDownCW2ndSpeed.Value = CDec(result_d)
            NumericUpDownCW2ndSpeed.Update()
        Catch ex As Exception
            c_clslib.OutputLog(Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' GetCurrentMethod().Name returns this routine's own name, and that name is the only part of a
    ''' log entry that tells which phase and direction failed.
    ''' </summary>
    Private Sub NumericUpDownCW3rdSpeed_Update()
        Dim result_d As Double = 0
        Dim c_clslib As New CommonLib

        Try
            result_d = CommonLib.ToRoundIncrement(NumericUpDownCW3rdSpeed.Value, NumericUpDownCW3rdSpeed.Increment)
            NumericUpDownCW3rdSpeed.Value = CDec(result_d)
            NumericUpDownCW3rdSpeed.Update()
        Catch ex As Exception
            c_clslib.OutputLog(Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' The 4th CW speed follows the same order: round, assign, repaint.
    ''' </summary>
    Private Sub NumericUpDownCW4thSpeed_Update()
        Dim result_d As Double = 0
        Dim c_clslib As New CommonLib

        Try
            result_d = CommonLib.ToRoundIncrement(NumericUpDownCW4thSpeed.Value, NumericUpDownCW4thSpeed.Increment)
            NumericUpDownCW4thSpeed.Value = CDec(result_d)
            NumericUpDownCW4thSpeed.Update()
        Catch ex As Exception
            c_clslib.OutputLog(Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' For the 5th CW phase. The assignment is the only write, so a failure anywhere in the Try
    ''' leaves the control's earlier value in place.
    ''' </summary>
    Private Sub NumericUpDownCW5thSpeed_Update()
        Dim result_d As Double = 0
        Dim c_clslib As New CommonLib

        Try
            result_d = CommonLib.ToRoundIncrement(NumericUpDownCW5thSpeed.Value, NumericUpDownCW5thSpeed.Increment)
            NumericUpDownCW5thSpeed.Value = CDec(result_d)
            NumericUpDownCW5thSpeed.Update()
        Catch ex As Exception
            c_clslib.OutputLog(Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' 6th CW phase. Unlike the condition routines below, no field outside the control is changed.
    ''' </summary>
    Private Sub NumericUpDownCW6thSpeed_Update()
        Dim result_d As Double = 0
        Dim c_clslib As New CommonLib

        Try
            result_d = CommonLib.ToRoundIncrement(NumericUpDownCW6thSpeed.Value, NumericUpDownCW6thSpeed.Increment)
            NumericUpDownCW6thSpeed.Value = CDec(result_d)
            NumericUpDownCW6thSpeed.Update()
        Catch ex As Exception
            c_clslib.OutputLog(Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    Private Sub NumericUpDownCW7thSpeed_Update()
        Dim result_d As Double = 0
        Dim c_clslib As New CommonLib

        Try
            result_d = CommonLib.ToRoundIncrement(NumericUpDownCW7thSpeed.Value, NumericUpDownCW7thSpeed.Increment)
            NumericUpDownCW7thSpeed.Value = CDec(result_d)
            NumericUpDownCW7thSpeed.Update()
        Catch ex As Exception
            c_clslib.OutputLog(Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' The CCW speeds are rounded by the same rule on their own controls, and nothing here links
    ''' them to the CW speed of the same phase. GetRectanglePositionCCW later reads these controls
    ''' as they stand.
    ''' </summary>
    Private Sub NumericUpDownCCW1stSpeed_Update()
        Dim result_d As Double = 0
        Dim c_clslib As New CommonLib

        Try
            result_d = CommonLib.ToRoundIncrement(NumericUpDownCCW1stSpeed.Value, NumericUpDownCCW1stSpeed.Increment)
            NumericUpDownCCW1stSpeed.Value = CDec(result_d)
            NumericUpDownCCW1stSpeed.Update()
        Catch ex As Exception
            c_clslib.OutputLog(Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    Private Sub NumericUpDownCCW2ndSpeed_Update()
        Dim result_d As Double = 0
        Dim c_clslib As New CommonLib

        Try
            result_d = CommonLib.ToRoundIncrement(NumericUpDownCCW2ndSpeed.Value, NumericUpDownCCW2ndSpeed.Increment)
            NumericUpDownCCW2ndSpeed.Value = CDec(result_d)
            NumericUpDownCCW2ndSpeed.Update()
        Catch ex As Exception
            c_clslib.OutputLog(Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    Private Sub NumericUpDownCCW3rdSpeed_Update()
        Dim result_d As Double = 0
        Dim c_clslib As New CommonLib

        Try
            result_d = CommonLib.ToRoundIncrement(NumericUpDownCCW3rdSpeed.Value, NumericUpDownCCW3rdSpeed.Increment)
            NumericUpDownCCW3rdSpeed.Value = CDec(result_d)
            NumericUpDownCCW3rdSpeed.Update()
        Catch ex As Exception
            c_clslib.OutputLog(Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' 4th CCW phase. Its rounded value becomes the level of the 4th flat run in the CCW graph.
    ''' </summary>
    Private Sub NumericUpDownCCW4thSpeed_Update()
        Dim result_d As Double = 0
        Dim c_clslib As New CommonLib

        Try
            result_d = CommonLib.ToRoundIncrement(NumericUpDownCCW4thSpeed.Value, NumericUpDownCCW4thSpeed.Increment)
            NumericUpDownCCW4thSpeed.Value = CDec(result_d)
            NumericUpDownCCW4thSpeed.Update()
        Catch ex As Exception
            c_clslib.OutputLog(Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    Private Sub NumericUpDownCCW5thSpeed_Update()
        Dim result_d As Double = 0
        Dim c_clslib As New CommonLib

        Try
            result_d = CommonLib.ToRoundIncrement(NumericUpDownCCW5thSpeed.Value, NumericUpDownCCW5thSpeed.Increment)
            NumericUpDownCCW5thSpeed.Value = CDec(result_d)
            NumericUpDownCCW5thSpeed.Update()
        Catch ex As Exception
            c_clslib.OutputLog(Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    Private Sub NumericUpDownCCW6thSpeed_Update()
        Dim result_d As Double = 0
        Dim c_clslib As New CommonLib

        Try
            result_d = CommonLib.ToRoundIncrement(NumericUpDownCCW6thSpeed.Value, NumericUpDownCCW6thSpeed.Increment)
            NumericUpDownCCW6thSpeed.Value = CDec(result_d)
            NumericUpDownCCW6thSpeed.Update()
        Catch ex As Exception
            c_clslib.OutputLog(Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' 7th and last CCW phase. Its value sets the level of the graph's final run before the end
    ''' point.
    ''' </summary>
    Private Sub NumericUpDownCCW7thSpeed_Update()
        Dim result_d As Double = 0
        Dim c_clslib As New CommonLib

        Try
            result_d = CommonLib.ToRoundIncrement(NumericUpDownCCW7thSpeed.Value, NumericUpDownCCW7thSpeed.Increment)
            NumericUpDownCCW7thSpeed.Value = CDec(result_d)
            NumericUpDownCCW7thSpeed.Update()
        Catch ex As Exception
            c_clslib.OutputLog(Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' Rounds the condition to the control's Increment, keeps it in G_TimeCW when the phase ends
    ''' on time and in G_AngleCW otherwise (the fields the phase-type write sends), keeps the other
    ''' of the pair converted at the phase speed, and writes the rounded value back.
    ''' </summary>
    Private Sub NumericUpDownCW1stCondition_Update()
        Dim result_d As Double = 0
        Dim c_clslib As New CommonLib

        Try
            ' Rounding comes before the branch, so the stored field, the derived field and the
            ' write-back all start from the same rounded number.
            result_d = CommonLib.ToRoundIncrement(NumericUpDownCW1stCondition.Value, NumericUpDownCW1stCondition.Increment)
            ' String.Equals compares ordinally and is not affected by Option Compare Text, so the
            ' combo text must match LIST_ITEM_TIME exactly, case included. Any other text, an
            ' empty one included, takes the angle branch.
            If ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_TIME) Then
                UserMode.G_TimeCW.d1stTime = result_d
                ' CUInt rounds the Decimal speed to the nearest integer with halves to even (12.5
                ' gives 12, 13.5 gives 14). It throws OverflowException for a negative speed,
                ' which ends the update with the time already stored but the angle and the control
                ' unchanged.
                UserMode.G_AngleCW.ui1stAngle = ConvertTimeToAngle(result_d, CUInt(NumericUpDownCW1stSpeed.Value), UserMode.G_AngleMax.ui1stAngle)
            Else
                ' CUInt also rounds here: a rounded condition of 90.5 is stored as 90 and 91.5 as
                ' 92, while the control still shows 90.5 after the write-back.
                UserMode.G_AngleCW.ui1stAngle = CUInt(result_d)
                ' The stored integer angle is read back instead of result_d, so the time comes
                ' from the angle as kept. The assignment above must therefore stay first.
                UserMode.G_TimeCW.d1stTime = ConvertAngleToTime(UserMode.G_AngleCW.ui1stAngle, CUInt(NumericUpDownCW1stSpeed.Value), UserMode.G_TimeMax.d1stTime)
            End If
            ' The write-back comes after the UserMode fields are set. If the setter throws for an
            ' out-of-range value, those fields hold the new number while the control keeps its old
            ' one.
            NumericUpDownCW1stCondition.Value = CDec(result_d)
            NumericUpDownCW1stCondition.Update()
        Catch ex As Exception
            c_clslib.OutputLog(Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' The 2nd CW condition repeats the 1st, using the 2nd entries of G_TimeCW, G_AngleCW,
    ''' G_TimeMax and G_AngleMax and the 2nd CW speed control.
    ''' </summary>
    Private Sub NumericUpDownCW2ndCondition_Update()
        Dim result_d As Double = 0
        Dim c_clslib As New CommonLib

        Try
            result_d = CommonLib.ToRoundIncrement(NumericUpDownCW2ndCondition.Value, NumericUpDownCW2ndCondition.Increment)
            If ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_TIME) Then
                UserMode.G_TimeCW.d2ndTime = result_d
                ' The speed passed here is the control's current Value. If
                ' NumericUpDownCW2ndSpeed_Update has not run since the speed was edited, the
                ' conversion works from the unrounded speed.
                UserMode.G_AngleCW.ui2ndAngle = ConvertTimeToAngle(result_d, CUInt(NumericUpDownCW2ndSpeed.Value), UserMode.G_AngleMax.ui2ndAngle)
            Else
                UserMode.G_AngleCW.ui2ndAngle = CUInt(result_d)
                UserMode.G_TimeCW.d2ndTime = ConvertAngleToTime(UserMode.G_AngleCW.ui2ndAngle, CUInt(NumericUpDownCW2ndSpeed.Value), UserMode.G_TimeMax.d2ndTime)
            End If
            NumericUpDownCW2ndCondition.Value = CDec(result_d)
            NumericUpDownCW2ndCondition.Update()
        Catch ex As Exception
            c_clslib.OutputLog(Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' Which field is set directly and which is derived depends only on the combo text at call
    ''' time. Switching the combo and then calling this routine reinterprets the same number in the
    ''' new unit.
    ''' </summary>
    Private Sub NumericUpDownCW3rdCondition_Update()
        Dim result_d As Double = 0
        Dim c_clslib As New CommonLib

        Try
            result_d = CommonLib.ToRoundIncrement(NumericUpDownCW3rdCondition.Value, NumericUpDownCW3rdCondition.Increment)
            If ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_TIME) Then
                UserMode.G_TimeCW.d3rdTime = result_d
                UserMode.G_AngleCW.ui3rdAngle = ConvertTimeToAngle(result_d, CUInt(NumericUpDownCW3rdSpeed.Value), UserMode.G_AngleMax.ui3rdAngle)
            Else
                UserMode.G_AngleCW.ui3rdAngle = CUInt(result_d)
                UserMode.G_TimeCW.d3rdTime = ConvertAngleToTime(UserMode.G_AngleCW.ui3rdAngle, CUInt(NumericUpDownCW3rdSpeed.Value), UserMode.G_TimeMax.d3rdTime)
            End If
            NumericUpDownCW3rdCondition.Value = CDec(result_d)
            NumericUpDownCW3rdCondition.Update()
        Catch ex As Exception
            c_clslib.OutputLog(Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' 4th CW condition, with the same branch and order as the 1st.
    ''' </summary>
    Private Sub NumericUpDownCW4thCondition_Update()
        Dim result_d As Double = 0
        Dim c_clslib As New CommonLib

        Try
            result_d = CommonLib.ToRoundIncrement(NumericUpDownCW4thCondition.Value, NumericUpDownCW4thCondition.Increment)
            If ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_TIME) Then
                UserMode.G_TimeCW.d4thTime = result_d
                UserMode.G_AngleCW.ui4thAngle = ConvertTimeToAngle(result_d, CUInt(NumericUpDownCW4thSpeed.Value), UserMode.G_AngleMax.ui4thAngle)
            Else
                UserMode.G_AngleCW.ui4thAngle = CUInt(result_d)
                UserMode.G_TimeCW.d4thTime = ConvertAngleToTime(UserMode.G_AngleCW.ui4thAngle, CUInt(NumericUpDownCW4thSpeed.Value), UserMode.G_TimeMax.d4thTime)
            End If
            NumericUpDownCW4thCondition.Value = CDec(result_d)
            NumericUpDownCW4thCondition.Update()
        Catch ex As Exception
            c_clslib.OutputLog(Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' 5th CW condition. The 5th time and angle are always written together, so the pair stays
    ''' consistent after each successful call.
    ''' </summary>
    Private Sub NumericUpDownCW5thCondition_Update()
        Dim result_d As Double = 0
        Dim c_clslib As New CommonLib

        Try
            result_d = CommonLib.ToRoundIncrement(NumericUpDownCW5thCondition.Value, NumericUpDownCW5thCondition.Increment)
            If ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_TIME) Then
                UserMode.G_TimeCW.d5thTime = result_d
                UserMode.G_AngleCW.ui5thAngle = ConvertTimeToAngle(result_d, CUInt(NumericUpDownCW5thSpeed.Value), UserMode.G_AngleMax.ui5thAngle)
            Else
                UserMode.G_AngleCW.ui5thAngle = CUInt(result_d)
                UserMode.G_TimeCW.d5thTime = ConvertAngleToTime(UserMode.G_AngleCW.ui5thAngle, CUInt(NumericUpDownCW5thSpeed.Value), UserMode.G_TimeMax.d5thTime)
            End If
            NumericUpDownCW5thCondition.Value = CDec(result_d)
            NumericUpDownCW5thCondition.Update()
        Catch ex As Exception
            c_clslib.OutputLog(Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' 6th CW condition.
    ''' </summary>
    Private Sub NumericUpDownCW6thCondition_Update()
        Dim result_d As Double = 0
        Dim c_clslib As New CommonLib

        Try
            result_d = CommonLib.ToRoundIncrement(NumericUpDownCW6thCondition.Value, NumericUpDownCW6thCondition.Increment)
            If ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_TIME) Then
                UserMode.G_TimeCW.d6thTime = result_d
                UserMode.G_AngleCW.ui6thAngle = ConvertTimeToAngle(result_d, CUInt(NumericUpDownCW6thSpeed.Value), UserMode.G_AngleMax.ui6thAngle)
            Else
                UserMode.G_AngleCW.ui6thAngle = CUInt(result_d)
                UserMode.G_TimeCW.d6thTime = ConvertAngleToTime(UserMode.G_AngleCW.ui6thAngle, CUInt(NumericUpDownCW6thSpeed.Value), UserMode.G_TimeMax.d6thTime)
            End If
            NumericUpDownCW6thCondition.Value = CDec(result_d)
            NumericUpDownCW6thCondition.Update()
        Catch ex As Exception
            c_clslib.OutputLog(Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' 7th CW condition, the last one stored in G_TimeCW and G_AngleCW.
    ''' </summary>
    Private Sub NumericUpDownCW7thCondition_Update()
        Dim result_d As Double = 0
        Dim c_clslib As New CommonLib

        Try
            result_d = CommonLib.ToRoundIncrement(NumericUpDownCW7thCondition.Value, NumericUpDownCW7thCondition.Increment)
            If ComboBoxCW7thCondition.Text.Equals(LIST_ITEM_TIME) Then
                UserMode.G_TimeCW.d7thTime = result_d
                UserMode.G_AngleCW.ui7thAngle = ConvertTimeToAngle(result_d, CUInt(NumericUpDownCW7thSpeed.Value), UserMode.G_AngleMax.ui7thAngle)
            Else
                UserMode.G_AngleCW.ui7thAngle = CUInt(result_d)
                UserMode.G_TimeCW.d7thTime = ConvertAngleToTime(UserMode.G_AngleCW.ui7thAngle, CUInt(NumericUpDownCW7thSpeed.Value), UserMode.G_TimeMax.d7thTime)
            End If
            NumericUpDownCW7thCondition.Value = CDec(result_d)
            NumericUpDownCW7thCondition.Update()
        Catch ex As Exception
            c_clslib.OutputLog(Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the CW routine but stores into G_TimeCCW and G_AngleCCW. The limits passed to the
    ''' conversions still come from G_AngleMax and G_TimeMax, which both directions share.
    ''' </summary>
    Private Sub NumericUpDownCCW1stCondition_Update()
        Dim result_d As Double = 0
        Dim c_clslib As New CommonLib

        Try
            result_d = CommonLib.ToRoundIncrement(NumericUpDownCCW1stCondition.Value, NumericUpDownCCW1stCondition.Increment)
            If ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_TIME) Then
                UserMode.G_TimeCCW.d1stTime = result_d
                ' On the CCW side too, a negative speed makes CUInt throw, leaving
                ' G_TimeCCW.d1stTime set but the angle and the control unchanged.
                UserMode.G_AngleCCW.ui1stAngle = ConvertTimeToAngle(result_d, CUInt(NumericUpDownCCW1stSpeed.Value), UserMode.G_AngleMax.ui1stAngle)
            Else
                UserMode.G_AngleCCW.ui1stAngle = CUInt(result_d)
                UserMode.G_TimeCCW.d1stTime = ConvertAngleToTime(UserMode.G_AngleCCW.ui1stAngle, CUInt(NumericUpDownCCW1stSpeed.Value), UserMode.G_TimeMax.d1stTime)
            End If
            NumericUpDownCCW1stCondition.Value = CDec(result_d)
            NumericUpDownCCW1stCondition.Update()
        Catch ex As Exception
            c_clslib.OutputLog(Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' 2nd CCW condition.
    ''' </summary>
    Private Sub NumericUpDownCCW2ndCondition_Update()
        Dim result_d As Double = 0
        Dim c_clslib As New CommonLib

        Try
            result_d = CommonLib.ToRoundIncrement(NumericUpDownCCW2ndCondition.Value, NumericUpDownCCW2ndCondition.Increment)
            If ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_TIME) Then
                UserMode.G_TimeCCW.d2ndTime = result_d
                UserMode.G_AngleCCW.ui2ndAngle = ConvertTimeToAngle(result_d, CUInt(NumericUpDownCCW2ndSpeed.Value), UserMode.G_AngleMax.ui2ndAngle)
            Else
                UserMode.G_AngleCCW.ui2ndAngle = CUInt(result_d)
                UserMode.G_TimeCCW.d2ndTime = ConvertAngleToTime(UserMode.G_AngleCCW.ui2ndAngle, CUInt(NumericUpDownCCW2ndSpeed.Value), UserMode.G_TimeMax.d2ndTime)
            End If
            NumericUpDownCCW2ndCondition.Value = CDec(result_d)
            NumericUpDownCCW2ndCondition.Update()
        Catch ex As Exception
            c_clslib.OutputLog(Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' 3rd CCW condition, read from ComboBoxCCW3rdCondition rather than its CW counterpart.
    ''' </summary>
    Private Sub NumericUpDownCCW3rdCondition_Update()
        Dim result_d As Double = 0
        Dim c_clslib As New CommonLib

        Try
            result_d = CommonLib.ToRoundIncrement(NumericUpDownCCW3rdCondition.Value, NumericUpDownCCW3rdCondition.Increment)
            If ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_TIME) Then
                UserMode.G_TimeCCW.d3rdTime = result_d
                UserMode.G_AngleCCW.ui3rdAngle = ConvertTimeToAngle(result_d, CUInt(NumericUpDownCCW3rdSpeed.Value), UserMode.G_AngleMax.ui3rdAngle)
            Else
                UserMode.G_AngleCCW.ui3rdAngle = CUInt(result_d)
                UserMode.G_TimeCCW.d3rdTime = ConvertAngleToTime(UserMode.G_AngleCCW.ui3rdAngle, CUInt(NumericUpDownCCW3rdSpeed.Value), UserMode.G_TimeMax.d3rdTime)
            End If
            NumericUpDownCCW3rdCondition.Value = CDec(result_d)
            NumericUpDownCCW3rdCondition.Update()
        Catch ex As Exception
            c_clslib.OutputLog(Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    Private Sub NumericUpDownCCW4thCondition_Update()
        Dim result_d As Double = 0
        Dim c_clslib As New CommonLib

        Try
            result_d = CommonLib.ToRoundIncrement(NumericUpDownCCW4thCondition.Value, NumericUpDownCCW4thCondition.Increment)
            If ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_TIME) Then
                UserMode.G_TimeCCW.d4thTime = result_d
                UserMode.G_AngleCCW.ui4thAngle = ConvertTimeToAngle(result_d, CUInt(NumericUpDownCCW4thSpeed.Value), UserMode.G_AngleMax.ui4thAngle)
            Else
                UserMode.G_AngleCCW.ui4thAngle = CUInt(result_d)
                UserMode.G_TimeCCW.d4thTime = ConvertAngleToTime(UserMode.G_AngleCCW.ui4thAngle, CUInt(NumericUpDownCCW4thSpeed.Value), UserMode.G_TimeMax.d4thTime)
            End If
            NumericUpDownCCW4thCondition.Value = CDec(result_d)
            NumericUpDownCCW4thCondition.Update()
        Catch ex As Exception
            c_clslib.OutputLog(Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' 5th CCW condition.
    ''' </summary>
    Private Sub NumericUpDownCCW5thCondition_Update()
        Dim result_d As Double = 0
        Dim c_clslib As New CommonLib

        Try
            result_d = CommonLib.ToRoundIncrement(NumericUpDownCCW5thCondition.Value, NumericUpDownCCW5thCondition.Increment)
            If ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_TIME) Then
                UserMode.G_TimeCCW.d5thTime = result_d
                UserMode.G_AngleCCW.ui5thAngle = ConvertTimeToAngle(result_d, CUInt(NumericUpDownCCW5thSpeed.Value), UserMode.G_AngleMax.ui5thAngle)
            Else
                UserMode.G_AngleCCW.ui5thAngle = CUInt(result_d)
                UserMode.G_TimeCCW.d5thTime = ConvertAngleToTime(UserMode.G_AngleCCW.ui5thAngle, CUInt(NumericUpDownCCW5thSpeed.Value), UserMode.G_TimeMax.d5thTime)
            End If
            NumericUpDownCCW5thCondition.Value = CDec(result_d)
            NumericUpDownCCW5thCondition.Update()
        Catch ex As Exception
            c_clslib.OutputLog(Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    Private Sub NumericUpDownCCW6thCondition_Update()
        Dim result_d As Double = 0
        Dim c_clslib As New CommonLib

        Try
            result_d = CommonLib.ToRoundIncrement(NumericUpDownCCW6thCondition.Value, NumericUpDownCCW6thCondition.Increment)
            If ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_TIME) Then
                UserMode.G_TimeCCW.d6thTime = result_d
                UserMode.G_AngleCCW.ui6thAngle = ConvertTimeToAngle(result_d, CUInt(NumericUpDownCCW6thSpeed.Value), UserMode.G_AngleMax.ui6thAngle)
            Else
                UserMode.G_AngleCCW.ui6thAngle = CUInt(result_d)
                UserMode.G_TimeCCW.d6thTime = ConvertAngleToTime(UserMode.G_AngleCCW.ui6thAngle, CUInt(NumericUpDownCCW6thSpeed.Value), UserMode.G_TimeMax.d6thTime)
            End If
            NumericUpDownCCW6thCondition.Value = CDec(result_d)
            NumericUpDownCCW6thCondition.Update()
        Catch ex As Exception
            c_clslib.OutputLog(Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' 7th CCW condition, the last entry of the CCW time and angle pair.
    ''' </summary>
    Private Sub NumericUpDownCCW7thCondition_Update()
        Dim result_d As Double = 0
        Dim c_clslib As New CommonLib

        Try
            result_d = CommonLib.ToRoundIncrement(NumericUpDownCCW7thCondition.Value, NumericUpDownCCW7thCondition.Increment)
            If ComboBoxCCW7thCondition.Text.Equals(LIST_ITEM_TIME) Then
                UserMode.G_TimeCCW.d7thTime = result_d
                UserMode.G_AngleCCW.ui7thAngle = ConvertTimeToAngle(result_d, CUInt(NumericUpDownCCW7thSpeed.Value), UserMode.G_AngleMax.ui7thAngle)
            Else
                UserMode.G_AngleCCW.ui7thAngle = CUInt(result_d)
                UserMode.G_TimeCCW.d7thTime = ConvertAngleToTime(UserMode.G_AngleCCW.ui7thAngle, CUInt(NumericUpDownCCW7thSpeed.Value), UserMode.G_TimeMax.d7thTime)
            End If
            NumericUpDownCCW7thCondition.Value = CDec(result_d)
            NumericUpDownCCW7thCondition.Update()
        Catch ex As Exception
            c_clslib.OutputLog(Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' The current condition: rounded to Increment and kept in G_CurrentCW, which the error-type write
    ''' sends.
    ''' </summary>
    Private Sub NumericUpDownCW1stCondition2_Update()
        Dim result_d As Double = 0
        Dim c_clslib As New CommonLib

        Try
            ' No unit choice is involved here. The rounded value goes straight into
            ' G_CurrentCW.d1stCurrent.
            result_d = CommonLib.ToRoundIncrement(NumericUpDownCW1stCondition2.Value, NumericUpDownCW1stCondition2.Increment)
            ' The field is set before the write-back, so it takes the new value even when the
            ' Value setter then throws.
            UserMode.G_CurrentCW.d1stCurrent = result_d
            NumericUpDownCW1stCondition2.Value = CDec(result_d)
            NumericUpDownCW1stCondition2.Update()
        Catch ex As Exception
            c_clslib.OutputLog(Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub
#End Region

#Region "Graph"
    ''' <summary>
    ''' Builds the CCW speed profile polyline in G_listPointCCW from the seven reverse phase controls,
    ''' with the same points as GetRectanglePositionCW. Returns 0, or -1 after a logged exception.
    ''' </summary>
    Public Function GetRectanglePositionCCW() As Integer

        ' Starts at the x of the first polyline point. Each loop pass adds 148 before use, so
        ' phase 1 lands at 159, not 11.
        Dim dWork1 As Double = 11
        ' Parallel lists indexed by phase 0..6 hold the x positions, y positions, brake text and
        ' wait state. The first loop fills them and the second reads them together.
        Dim dHRetimaList As List(Of Double) = New List(Of Double)()
        Dim Max As UInt32 = 0
        Dim VretimaList As List(Of UInt32) = New List(Of UInt32)()
        Dim firstPoint As Point
        Dim secondPoint As Point
        Dim strPhaseBrakeList As List(Of String) = New List(Of String)()
        Dim strWaitConditionList As List(Of String) = New List(Of String)()
        Dim comm As CommonLib = New CommonLib()
        Dim returncode As Integer = 0

        ' The arrays list the seven CCW phases in index order so one loop can read phase i from
        ' each. Their order must match across all five arrays.
        Dim cmbDirection() As ComboBox = {ComboBoxCCW1stDirection, ComboBoxCCW2ndDirection, ComboBoxCCW3rdDirection, ComboBoxCCW4thDirection, ComboBoxCCW5thDirection, ComboBoxCCW6thDirection, ComboBoxCCW7thDirection}
        Dim nudSpeed() As NumericUpDown = {NumericUpDownCCW1stSpeed, NumericUpDownCCW2ndSpeed, NumericUpDownCCW3rdSpeed, NumericUpDownCCW4thSpeed, NumericUpDownCCW5thSpeed, NumericUpDownCCW6thSpeed, NumericUpDownCCW7thSpeed}
        Dim cmbPhaseBrake() As ComboBox = {ComboBoxCCW1stPhaseBrake, ComboBoxCCW2ndPhaseBrake, ComboBoxCCW3rdPhaseBrake, ComboBoxCCW4thPhaseBrake, ComboBoxCCW5thPhaseBrake, ComboBoxCCW6thPhaseBrake, ComboBoxCCW7thPhaseBrake}
        Dim cmbWaitCondition() As ComboBox = {ComboBoxCCW1stWaitCondition, ComboBoxCCW2ndWaitCondition, ComboBoxCCW3rdWaitCondition, ComboBoxCCW4thWaitCondition, ComboBoxCCW5thWaitCondition, ComboBoxCCW6thWaitCondition, ComboBoxCCW7thWaitCondition}
        Dim nudWaitCondition() As NumericUpDown = {NumericUpDownCCW1stWaitCondition, NumericUpDownCCW2ndWaitCondition, NumericUpDownCCW3rdWaitCondition, NumericUpDownCCW4thWaitCondition, NumericUpDownCCW5thWaitCondition, NumericUpDownCCW6thWaitCondition, NumericUpDownCCW7thWaitCondition}

        'clear list
        G_listPointCCW.Clear()

        ' G_listPointCCW is cleared before this Try, so an exception partway leaves it holding
        ' only the points added so far, and the caller gets -1.
        Try
            ' Fetched once and passed as the scale to every vertical-position call, so all seven
            ' phases share one scale.
            Max = GetSpeedMaxMaximum()

            For i As Integer = 0 To 6
                ' Phase x positions 159, 307, ... 1047, as on the CW side.
                dWork1 = dWork1 + 148
                dHRetimaList.Add(dWork1)

                ' A CCW direction goes through GetVerticalPositionNeg and any other text through
                ' GetVerticalPositionPos. CType to Int64 rounds the Decimal speed with halves to
                ' even, and the conversion to UInt32 throws OverflowException if the helper
                ' returns a negative number.
                If cmbDirection(i).Text.Equals(LIST_ITEM_CCW) Then
                    VretimaList.Add(CType(GetVerticalPositionNeg(CType(nudSpeed(i).Value, Int64), Max), UInt32))
                Else
                    VretimaList.Add(CType(GetVerticalPositionPos(CType(nudSpeed(i).Value, Int64), Max), UInt32))
                End If

                ' The brake text is kept as shown. Only LIST_ITEM_ON counts as braking below, so
                ' any other entry draws the phase without a drop to center.
                strPhaseBrakeList.Add(cmbPhaseBrake(i).Text)

                ' A time wait of 0 counts as Off, like Off itself.
                If cmbWaitCondition(i).Text.Equals(LIST_ITEM_OFF) Or (cmbWaitCondition(i).Text.Equals(LIST_ITEM_TIME) And nudWaitCondition(i).Value = 0) Then
                    ' The wait list holds only LIST_ITEM_OFF or LIST_ITEM_ON, whatever the combo
                    ' shows, so the drawing loop needs a single test.
                    strWaitConditionList.Add(LIST_ITEM_OFF)
                Else
                    strWaitConditionList.Add(LIST_ITEM_ON)
                End If
            Next

            'First point
            G_listPointCCW.Add(New Point(11, VERTICAL_CENTER))
            ' The profile starts on the center line at x 11 and moves to phase 1's level at x 24,
            ' where phase 1's flat run begins.
            G_listPointCCW.Add(New Point(24, CInt(VretimaList(0))))

            ' Runs i from 1 to 7 with i - 1 as the phase index. Each pass adds the end of that
            ' phase's flat run, then its closing point, then the start of the next phase.
            For i As Integer = 1 To dHRetimaList.Count
                ' For phase 1 this is (159, V0), so the segment from (24, V0) to (159, V0) is the
                ' phase's level run.
                firstPoint = New Point(CInt(dHRetimaList(i - 1)), CInt(VretimaList(i - 1)))
                G_listPointCCW.Add(firstPoint)

                ' Not binds tighter than And, so the test holds only when neither brake nor wait
                ' is On. Either branch adds exactly one point, so a completed run always yields 23
                ' points: 2 at the start, 2 per phase, 6 transitions and 1 end.
                If Not strPhaseBrakeList(i - 1).Equals(LIST_ITEM_ON) And Not strWaitConditionList(i - 1).Equals(LIST_ITEM_ON) Then
                    G_listPointCCW.Add(firstPoint)
                Else
                    ' With brake or wait On, the line drops vertically to VERTICAL_CENTER at the
                    ' phase's end x.
                    secondPoint = New Point(CInt(dHRetimaList(i - 1)), VERTICAL_CENTER)
                    G_listPointCCW.Add(secondPoint)
                End If

                ' Stops after the 7th phase's closing point, because the transition below reads
                ' VretimaList(i), which has no index 7. The line then goes to (1050,
                ' VERTICAL_CENTER), 3 pixels past phase 7's end at 1047.
                If i = dHRetimaList.Count Then
                    Exit For
                End If

                ' The next phase starts 24 pixels right of this one's end, for example (183, V1)
                ' after phase 1 ends at 159. This gives a slope either from center or from the
                ' previous level.
                secondPoint = New Point(CInt(dHRetimaList(i - 1) + 24), CInt(VretimaList(i)))
                G_listPointCCW.Add(secondPoint)
            Next

            'End point
            G_listPointCCW.Add(New Point(1050, VERTICAL_CENTER))

        Catch ex As Exception
            ' Any exception in either loop, such as an OverflowException from a conversion, ends
            ' the build here and is logged under this function's name.
            comm.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            ' -1 tells the caller the list is incomplete. Otherwise returncode keeps the 0 it was
            ' given at the top.
            returncode = -1
        End Try

        ' Both paths leave through this single Return, so the result reflects only whether the Try
        ' completed.
        Return returncode

    End Function
#End Region

End Class
