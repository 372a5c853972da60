' Keeps the form's per-stage settings controls consistent. Six routines handle the CCW mask-time
' spin boxes for the 2nd through 7th stage: each passes the control's Value and Increment to
' CommonLib.ToRoundIncrement, stores the result in the matching field of UserMode.G_MaskTimeCCW
' and writes it back to the control. The CW CheckedChanged handlers switch an angle, time or
' current limit spin box on only while its check box is ticked and the stage's condition combo is
' not showing the matching list item, and then call ViewPaintCW. The state these routines share is
' the UserMode.G_MaskTimeCCW record and the Text of each stage's condition combo, which is read at
' the moment a check box changes. Errors in the mask-time routines are logged through
' CommonLib.OutputLog and are not rethrown.
Option Compare Text
Option Strict On

Imports System.Drawing.Printing

Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

    'CCW
    Private Sub NumericUpDownCCW2ndMaskTime_Update()
        ' result_d starts at 0. If ToRoundIncrement throws, both assignments after it are skipped,
        ' so neither the shared field nor the control changes.
        Dim result_d As Double = 0
        ' A new CommonLib instance is made on each call and is used only by the Catch block.
        ' ToRoundIncrement is called through the type name instead.
        Dim c_clslib As New CommonLib

        Try
            ' Value and Increment are both read from the same control, so changing that control's
            ' Increment in the designer changes what is passed here. The result is held as a
            ' Double.
            result_d = CommonLib.ToRoundIncrement(NumericUpDownCCW2ndMaskTime.Value, NumericUpDownCCW2ndMaskTime.Increment)
            ' The shared field is written before the control. If the write-back below throws,
            ' UserMode.G_MaskTimeCCW already holds the new value while the spin box still shows
            ' the old one.
            UserMode.G_MaskTimeCCW.d2ndTime = result_d
            ' Option Strict On forbids the implicit narrowing from Double to Decimal, so CDec is
            ' needed. A value outside the control's Minimum..Maximum raises
            ' ArgumentOutOfRangeException, which the Catch logs. Assigning a different value also
            ' raises the control's ValueChanged event.
            NumericUpDownCCW2ndMaskTime.Value = CDec(result_d)
            ' Update makes the control repaint any invalidated area at once, instead of waiting
            ' for the next paint message.
            NumericUpDownCCW2ndMaskTime.Update()
        Catch ex As Exception
            ' Logs the method name found by reflection, here "NumericUpDownCCW2ndMaskTime_Update",
            ' together with the exception message and an empty third argument. The exception is
            ' swallowed, so the caller carries on.
            c_clslib.OutputLog(Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the same three steps for the 3rd stage: compute, store in d3rdTime, write back. Each
    ''' stage owns its own field, so updating one stage never touches another.
    ''' </summary>
    Private Sub NumericUpDownCCW3rdMaskTime_Update()
        Dim result_d As Double = 0
        Dim c_clslib As New CommonLib

        Try
            ' Reads only NumericUpDownCCW3rdMaskTime. A value typed into another stage's spin box
            ' does not affect this result.
            result_d = CommonLib.ToRoundIncrement(NumericUpDownCCW3rdMaskTime.Value, NumericUpDownCCW3rdMaskTime.Increment)
            UserMode.G_MaskTimeCCW.d3rdTime = result_d
            NumericUpDownCCW3rdMaskTime.Value = CDec(result_d)
            NumericUpDownCCW3rdMaskTime.Update()
        Catch ex As Exception
            ' The logged name is "NumericUpDownCCW3rdMaskTime_Update", which tells the 3rd-stage
            ' failure apart from the other stages' failures.
            c_clslib.OutputLog(Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' Handles the 4th stage and writes UserMode.G_MaskTimeCCW.d4thTime. It follows the same order
    ''' as the other stages: field first, then control.
    ''' </summary>
    Private Sub NumericUpDownCCW4thMaskTime_Update()
        Dim result_d As Double = 0
        Dim c_clslib As New CommonLib

        Try
            result_d = CommonLib.ToRoundIncrement(NumericUpDownCCW4thMaskTime.Value, NumericUpDownCCW4thMaskTime.Increment)
            UserMode.G_MaskTimeCCW.d4thTime = result_d
            ' Writing the computed value back keeps the displayed number equal to d4thTime after a
            ' successful call.
            NumericUpDownCCW4thMaskTime.Value = CDec(result_d)
            NumericUpDownCCW4thMaskTime.Update()
        Catch ex As Exception
            c_clslib.OutputLog(Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try

    End Sub

    ''' <summary>
    ''' Handles the 5th stage and stores into d5thTime.
    ''' </summary>
    Private Sub NumericUpDownCCW5thMaskTime_Update()
        Dim result_d As Double = 0
        Dim c_clslib As New CommonLib

        Try
            result_d = CommonLib.ToRoundIncrement(NumericUpDownCCW5thMaskTime.Value, NumericUpDownCCW5thMaskTime.Increment)
            UserMode.G_MaskTimeCCW.d5thTime = result_d
            ' If CDec overflows or the Value assignment is rejected, control jumps to the Catch,
            ' and d5thTime keeps the value set just above.
            NumericUpDownCCW5thMaskTime.Value = CDec(result_d)
            NumericUpDownCCW5thMaskTime.Update()
        Catch ex As Exception
            c_clslib.OutputLog(Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try

    End Sub

    ''' <summary>
    ''' Handles the 6th stage and stores into d6thTime.
    ''' </summary>
    Private Sub NumericUpDownCCW6thMaskTime_Update()
        Dim result_d As Double = 0
        Dim c_clslib As New CommonLib

        Try
            result_d = CommonLib.ToRoundIncrement(NumericUpDownCCW6thMaskTime.Value, NumericUpDownCCW6thMaskTime.Increment)
            UserMode.G_MaskTimeCCW.d6thTime = result_d
            NumericUpDownCCW6thMaskTime.Value = CDec(result_d)
            ' The repaint is forced only after the new Value is accepted, so a failed assignment
            ' skips it.
            NumericUpDownCCW6thMaskTime.Update()
        Catch ex As Exception
            c_clslib.OutputLog(Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try

    End Sub

    ''' <summary>
    ''' Handles the 7th stage and stores into d7thTime.
    ''' </summary>
    Private Sub NumericUpDownCCW7thMaskTime_Update()
        Dim result_d As Double = 0
        Dim c_clslib As New CommonLib

        Try
            result_d = CommonLib.ToRoundIncrement(NumericUpDownCCW7thMaskTime.Value, NumericUpDownCCW7thMaskTime.Increment)
            UserMode.G_MaskTimeCCW.d7thTime = result_d
            NumericUpDownCCW7thMaskTime.Value = CDec(result_d)
            NumericUpDownCCW7thMaskTime.Update()
        Catch ex As Exception
            ' The log entry names "NumericUpDownCCW7thMaskTime_Update". Nothing is returned to
            ' signal the failure.
            c_clslib.OutputLog(Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try

    End Sub

    'd1stClutch
    Private Sub CheckBoxCW1stClutch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW1stClutch.CheckedChanged
        ' The handler also runs when code sets Checked, for example while loading saved settings.
        If (CheckBoxCW1stClutch.Checked = True) Then
        Else
        End If

        ' Whichever state the 1st-stage clutch box ends in, the handler finishes with this
        ' ViewPaintCW call.
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' Enables the 1st-stage over-angle spin box only while its check box is ticked and
    ''' ComboBoxCW1stCondition is not showing LIST_ITEM_ANGLE. Every other combination disables it.
    ''' </summary>
    Private Sub CheckBoxCW1stOverAngle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW1stOverAngle.CheckedChanged
        ' Option Compare Text does not apply to String.Equals, so this comparison is ordinal and
        ' case-sensitive. And evaluates both sides, which costs nothing here because neither side
        ' has a side effect. Example: ticked with the combo on LIST_ITEM_TIME gives True And True,
        ' so the spin box is enabled.
        If ((CheckBoxCW1stOverAngle.Checked = True) And (ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_ANGLE) <> True)) Then
            If (ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_ANGLE) = True) Then
                NumericUpDownCW1stOverAngle.Enabled = False
            Else
                NumericUpDownCW1stOverAngle.Enabled = True
            End If
        Else
            ' Reached when the box is unticked, or when it is ticked while the combo shows
            ' LIST_ITEM_ANGLE. In the second case the spin box stays disabled even though its
            ' check box is on.
            NumericUpDownCW1stOverAngle.Enabled = False
        End If

        ' ViewPaintCW is called after Enabled is settled, so it sees the final state.
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' The under-angle box follows the same rule as over-angle and also depends on LIST_ITEM_ANGLE.
    ''' Selecting the angle item therefore blocks both angle limits of the 1st stage.
    ''' </summary>
    Private Sub CheckBoxCW1stUnderAngle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW1stUnderAngle.CheckedChanged
        ' The combo is read only when this check box changes. This file does not re-check the rule
        ' when only the combo selection changes.
        If ((CheckBoxCW1stUnderAngle.Checked = True) And (ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_ANGLE) <> True)) Then
            If (ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_ANGLE) = True) Then
                NumericUpDownCW1stUnderAngle.Enabled = False
            Else
                NumericUpDownCW1stUnderAngle.Enabled = True
            End If
        Else
            NumericUpDownCW1stUnderAngle.Enabled = False
        End If

        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' The time limits depend on LIST_ITEM_TIME instead. Example: ticked with the combo on
    ''' LIST_ITEM_ANGLE enables this box, while the angle boxes stay disabled.
    ''' </summary>
    Private Sub CheckBoxCW1stOverTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW1stOverTime.CheckedChanged
        If ((CheckBoxCW1stOverTime.Checked = True) And (ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_TIME) <> True)) Then
            If (ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_TIME) = True) Then
                NumericUpDownCW1stOverTime.Enabled = False
            Else
                NumericUpDownCW1stOverTime.Enabled = True
            End If
        Else
            ' Ticked with the combo on LIST_ITEM_TIME lands here, so over-time cannot be set while
            ' time is the stage condition.
            NumericUpDownCW1stOverTime.Enabled = False
        End If

        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' The under-time rule matches over-time: enabled only when ticked and the combo is not on
    ''' LIST_ITEM_TIME.
    ''' </summary>
    Private Sub CheckBoxCW1stUnderTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW1stUnderTime.CheckedChanged
        If ((CheckBoxCW1stUnderTime.Checked = True) And (ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_TIME) <> True)) Then
            If (ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_TIME) = True) Then
                NumericUpDownCW1stUnderTime.Enabled = False
            Else
                NumericUpDownCW1stUnderTime.Enabled = True
            End If
        Else
            NumericUpDownCW1stUnderTime.Enabled = False
        End If

        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' The current limits depend on two items. Either LIST_ITEM_OVER_CURRENT or
    ''' LIST_ITEM_UNDER_CURRENT in the combo disables this box.
    ''' </summary>
    Private Sub CheckBoxCW1stOverCurrent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW1stOverCurrent.CheckedChanged
        ' Both inequalities must hold together with Checked. Example: ticked with the combo on
        ' LIST_ITEM_UNDER_CURRENT gives True And (True And False), so the outcome is disabled.
        If ((CheckBoxCW1stOverCurrent.Checked = True) And ((ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) <> True) And (ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) <> True))) Then
            If (ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) = True) Then
                NumericUpDownCW1stOverCurrent.Enabled = False
            Else
                NumericUpDownCW1stOverCurrent.Enabled = True
            End If
        Else
            ' Reached when unticked or when either current item is selected.
            NumericUpDownCW1stOverCurrent.Enabled = False
        End If

        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' The under-current box uses the same two-item test as over-current, so the two current limits
    ''' are blocked together.
    ''' </summary>
    Private Sub CheckBoxCW1stUnderCurrent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW1stUnderCurrent.CheckedChanged
        If ((CheckBoxCW1stUnderCurrent.Checked = True) And ((ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) <> True) And (ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) <> True))) Then
            If (ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) = True) Then
                NumericUpDownCW1stUnderCurrent.Enabled = False
            Else
                NumericUpDownCW1stUnderCurrent.Enabled = True
            End If
        Else
            ' Example: ticked with the combo on LIST_ITEM_OVER_CURRENT ends here, and the
            ' under-current box is disabled as well.
            NumericUpDownCW1stUnderCurrent.Enabled = False
        End If

        ViewPaintCW()
    End Sub

    'd2ndClutch
    Private Sub CheckBoxCW2ndClutch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW2ndClutch.CheckedChanged
        ' The 2nd-stage clutch handler, like the 1st, ends in the same ViewPaintCW call whatever
        ' the state.
        If (CheckBoxCW2ndClutch.Checked = True) Then
        Else
        End If

        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' The 2nd-stage angle rule reads ComboBoxCW2ndCondition, so each stage's limits depend only on
    ''' that stage's own combo.
    ''' </summary>
    Private Sub CheckBoxCW2ndOverAngle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW2ndOverAngle.CheckedChanged
        ' Example: ticked while the 2nd combo shows LIST_ITEM_ANGLE gives True And False, so the
        ' 2nd over-angle box is disabled.
        If ((CheckBoxCW2ndOverAngle.Checked = True) And (ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_ANGLE) <> True)) Then
            If (ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_ANGLE) = True) Then
                NumericUpDownCW2ndOverAngle.Enabled = False
            Else
                NumericUpDownCW2ndOverAngle.Enabled = True
            End If
        Else
            NumericUpDownCW2ndOverAngle.Enabled = False
        End If

        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' The 2nd-stage under-angle box is enabled under the same condition as the 2nd over-angle box.
    ''' </summary>
    Private Sub CheckBoxCW2ndUnderAngle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW2ndUnderAngle.CheckedChanged
        If ((CheckBoxCW2ndUnderAngle.Checked = True) And (ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_ANGLE) <> True)) Then
            If (ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_ANGLE) = True) Then
                NumericUpDownCW2ndUnderAngle.Enabled = False
            Else
                NumericUpDownCW2ndUnderAngle.Enabled = True
            End If
        Else
            NumericUpDownCW2ndUnderAngle.Enabled = False
        End If

        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' The 2nd-stage over-time box is disabled whenever ComboBoxCW2ndCondition equals
    ''' LIST_ITEM_TIME, even when its check box is ticked.
    ''' </summary>
    Private Sub CheckBoxCW2ndOverTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW2ndOverTime.CheckedChanged
        If ((CheckBoxCW2ndOverTime.Checked = True) And (ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_TIME) <> True)) Then
            If (ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_TIME) = True) Then
                NumericUpDownCW2ndOverTime.Enabled = False
            Else
                NumericUpDownCW2ndOverTime.Enabled = True
            End If
        Else
            NumericUpDownCW2ndOverTime.Enabled = False
        End If

        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' The 2nd-stage under-time box is enabled only while ticked and the 2nd combo is off
    ''' LIST_ITEM_TIME.
    ''' </summary>
    Private Sub CheckBoxCW2ndUnderTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW2ndUnderTime.CheckedChanged
        If ((CheckBoxCW2ndUnderTime.Checked = True) And (ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_TIME) <> True)) Then
            If (ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_TIME) = True) Then
                NumericUpDownCW2ndUnderTime.Enabled = False
            Else
                NumericUpDownCW2ndUnderTime.Enabled = True
            End If
        Else
            ' Unticking always disables the spin box, whatever the combo shows.
            NumericUpDownCW2ndUnderTime.Enabled = False
        End If

        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' For the 2nd stage, either current item in ComboBoxCW2ndCondition disables the over-current
    ''' box.
    ''' </summary>
    Private Sub CheckBoxCW2ndOverCurrent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW2ndOverCurrent.CheckedChanged
        If ((CheckBoxCW2ndOverCurrent.Checked = True) And ((ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) <> True) And (ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) <> True))) Then
            If (ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) = True) Then
                NumericUpDownCW2ndOverCurrent.Enabled = False
            Else
                NumericUpDownCW2ndOverCurrent.Enabled = True
            End If
        Else
            NumericUpDownCW2ndOverCurrent.Enabled = False
        End If

        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' The 2nd-stage under-current box uses the same pair of inequalities, so it is enabled only
    ''' for a non-current condition.
    ''' </summary>
    Private Sub CheckBoxCW2ndUnderCurrent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW2ndUnderCurrent.CheckedChanged
        If ((CheckBoxCW2ndUnderCurrent.Checked = True) And ((ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) <> True) And (ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) <> True))) Then
            If (ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) = True) Then
                NumericUpDownCW2ndUnderCurrent.Enabled = False
            Else
                NumericUpDownCW2ndUnderCurrent.Enabled = True
            End If
        Else
            NumericUpDownCW2ndUnderCurrent.Enabled = False
        End If

        ViewPaintCW()
    End Sub

    'd3rdClutch
    Private Sub CheckBoxCW3rdClutch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW3rdClutch.CheckedChanged
        ' Toggling the 3rd-stage clutch box only leads to the repaint call.
        If (CheckBoxCW3rdClutch.Checked = True) Then
        Else
        End If

        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' The 3rd-stage over-angle box depends on ComboBoxCW3rdCondition and LIST_ITEM_ANGLE.
    ''' </summary>
    Private Sub CheckBoxCW3rdOverAngle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW3rdOverAngle.CheckedChanged
        If ((CheckBoxCW3rdOverAngle.Checked = True) And (ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_ANGLE) <> True)) Then
            If (ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_ANGLE) = True) Then
                NumericUpDownCW3rdOverAngle.Enabled = False
            Else
                NumericUpDownCW3rdOverAngle.Enabled = True
            End If
        Else
            NumericUpDownCW3rdOverAngle.Enabled = False
        End If

        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' The 3rd-stage under-angle box follows the same test as over-angle.
    ''' </summary>
    Private Sub CheckBoxCW3rdUnderAngle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW3rdUnderAngle.CheckedChanged
        If ((CheckBoxCW3rdUnderAngle.Checked = True) And (ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_ANGLE) <> True)) Then
            If (ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_ANGLE) = True) Then
                NumericUpDownCW3rdUnderAngle.Enabled = False
            Else
                NumericUpDownCW3rdUnderAngle.Enabled = True
            End If
        Else
            NumericUpDownCW3rdUnderAngle.Enabled = False
        End If

        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' The 3rd-stage over-time box depends on LIST_ITEM_TIME. Example: ticked with the combo on
    ''' LIST_ITEM_OVER_CURRENT enables it.
    ''' </summary>
    Private Sub CheckBoxCW3rdOverTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW3rdOverTime.CheckedChanged
        If ((CheckBoxCW3rdOverTime.Checked = True) And (ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_TIME) <> True)) Then
            If (ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_TIME) = True) Then
                NumericUpDownCW3rdOverTime.Enabled = False
            Else
                NumericUpDownCW3rdOverTime.Enabled = True
            End If
        Else
            NumericUpDownCW3rdOverTime.Enabled = False
        End If

        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' The 3rd-stage under-time box is disabled when unticked or when time is the selected
    ''' condition.
    ''' </summary>
    Private Sub CheckBoxCW3rdUnderTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW3rdUnderTime.CheckedChanged
        If ((CheckBoxCW3rdUnderTime.Checked = True) And (ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_TIME) <> True)) Then
            If (ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_TIME) = True) Then
                NumericUpDownCW3rdUnderTime.Enabled = False
            Else
                NumericUpDownCW3rdUnderTime.Enabled = True
            End If
        Else
            NumericUpDownCW3rdUnderTime.Enabled = False
        End If

        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' The 3rd-stage over-current box is disabled when ComboBoxCW3rdCondition shows either current
    ''' item.
    ''' </summary>
    Private Sub CheckBoxCW3rdOverCurrent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW3rdOverCurrent.CheckedChanged
        If ((CheckBoxCW3rdOverCurrent.Checked = True) And ((ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) <> True) And (ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) <> True))) Then
            If (ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) = True) Then
                NumericUpDownCW3rdOverCurrent.Enabled = False
            Else
                NumericUpDownCW3rdOverCurrent.Enabled = True
            End If
        Else
            NumericUpDownCW3rdOverCurrent.Enabled = False
        End If

        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' For the 3rd-stage under-current box, ticked with the combo on LIST_ITEM_TIME enables the
    ''' spin box.
    ''' </summary>
    Private Sub CheckBoxCW3rdUnderCurrent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW3rdUnderCurrent.CheckedChanged
        If ((CheckBoxCW3rdUnderCurrent.Checked = True) And ((ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) <> True) And (ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) <> True))) Then
            If (ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) = True) Then
                NumericUpDownCW3rdUnderCurrent.Enabled = False
            Else
                NumericUpDownCW3rdUnderCurrent.Enabled = True
            End If
        Else
            NumericUpDownCW3rdUnderCurrent.Enabled = False
        End If

        ViewPaintCW()
    End Sub

    'd4thClutch
    Private Sub CheckBoxCW4thClutch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW4thClutch.CheckedChanged
        ' Toggling the 4th-stage clutch box only leads to the repaint call.
        If (CheckBoxCW4thClutch.Checked = True) Then
        Else
        End If

        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' The 4th-stage over-angle box depends on ComboBoxCW4thCondition and LIST_ITEM_ANGLE.
    ''' </summary>
    Private Sub CheckBoxCW4thOverAngle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW4thOverAngle.CheckedChanged
        If ((CheckBoxCW4thOverAngle.Checked = True) And (ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_ANGLE) <> True)) Then
            If (ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_ANGLE) = True) Then
                NumericUpDownCW4thOverAngle.Enabled = False
            Else
                NumericUpDownCW4thOverAngle.Enabled = True
            End If
        Else
            NumericUpDownCW4thOverAngle.Enabled = False
        End If

        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' The 4th-stage under-angle box is enabled only while ticked and the 4th combo is not on the
    ''' angle item.
    ''' </summary>
    Private Sub CheckBoxCW4thUnderAngle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW4thUnderAngle.CheckedChanged
        If ((CheckBoxCW4thUnderAngle.Checked = True) And (ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_ANGLE) <> True)) Then
            If (ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_ANGLE) = True) Then
                NumericUpDownCW4thUnderAngle.Enabled = False
            Else
                NumericUpDownCW4thUnderAngle.Enabled = True
            End If
        Else
            NumericUpDownCW4thUnderAngle.Enabled = False
        End If

        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' The 4th-stage over-time box depends on LIST_ITEM_TIME in ComboBoxCW4thCondition.
    ''' </summary>
    Private Sub CheckBoxCW4thOverTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW4thOverTime.CheckedChanged
        If ((CheckBoxCW4thOverTime.Checked = True) And (ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_TIME) <> True)) Then
            If (ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_TIME) = True) Then
                NumericUpDownCW4thOverTime.Enabled = False
            Else
                NumericUpDownCW4thOverTime.Enabled = True
            End If
        Else
            NumericUpDownCW4thOverTime.Enabled = False
        End If

        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' Example for the 4th-stage under-time box: ticked with the combo on LIST_ITEM_TIME gives True
    ''' And False, so it is disabled.
    ''' </summary>
    Private Sub CheckBoxCW4thUnderTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW4thUnderTime.CheckedChanged
        If ((CheckBoxCW4thUnderTime.Checked = True) And (ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_TIME) <> True)) Then
            If (ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_TIME) = True) Then
                NumericUpDownCW4thUnderTime.Enabled = False
            Else
                NumericUpDownCW4thUnderTime.Enabled = True
            End If
        Else
            NumericUpDownCW4thUnderTime.Enabled = False
        End If

        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' The 4th-stage over-current box is blocked by either current item in ComboBoxCW4thCondition.
    ''' </summary>
    Private Sub CheckBoxCW4thOverCurrent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW4thOverCurrent.CheckedChanged
        If ((CheckBoxCW4thOverCurrent.Checked = True) And ((ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) <> True) And (ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) <> True))) Then
            If (ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) = True) Then
                NumericUpDownCW4thOverCurrent.Enabled = False
            Else
                NumericUpDownCW4thOverCurrent.Enabled = True
            End If
        Else
            NumericUpDownCW4thOverCurrent.Enabled = False
        End If

        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' The 4th-stage under-current box shares the same two-item test.
    ''' </summary>
    Private Sub CheckBoxCW4thUnderCurrent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW4thUnderCurrent.CheckedChanged
        If ((CheckBoxCW4thUnderCurrent.Checked = True) And ((ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) <> True) And (ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) <> True))) Then
            If (ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) = True) Then
                NumericUpDownCW4thUnderCurrent.Enabled = False
            Else
                NumericUpDownCW4thUnderCurrent.Enabled = True
            End If
        Else
            NumericUpDownCW4thUnderCurrent.Enabled = False
        End If

        ViewPaintCW()
    End Sub

    'd5thClutch
    Private Sub CheckBoxCW5thClutch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW5thClutch.CheckedChanged
        ' Toggling the 5th-stage clutch box only leads to the repaint call.
        If (CheckBoxCW5thClutch.Checked = True) Then
        Else
        End If

        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' The 5th-stage over-angle box depends on ComboBoxCW5thCondition and LIST_ITEM_ANGLE.
    ''' </summary>
    Private Sub CheckBoxCW5thOverAngle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW5thOverAngle.CheckedChanged
        If ((CheckBoxCW5thOverAngle.Checked = True) And (ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_ANGLE) <> True)) Then
            If (ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_ANGLE) = True) Then
                NumericUpDownCW5thOverAngle.Enabled = False
            Else
                NumericUpDownCW5thOverAngle.Enabled = True
            End If
        Else
            NumericUpDownCW5thOverAngle.Enabled = False
        End If

        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' The 5th-stage under-angle box uses the same angle test.
    ''' </summary>
    Private Sub CheckBoxCW5thUnderAngle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW5thUnderAngle.CheckedChanged
        If ((CheckBoxCW5thUnderAngle.Checked = True) And (ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_ANGLE) <> True)) Then
            If (ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_ANGLE) = True) Then
                NumericUpDownCW5thUnderAngle.Enabled = False
            Else
                NumericUpDownCW5thUnderAngle.Enabled = True
            End If
        Else
            NumericUpDownCW5thUnderAngle.Enabled = False
        End If

        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' The 5th-stage over-time box is disabled whenever the 5th combo is on LIST_ITEM_TIME.
    ''' </summary>
    Private Sub CheckBoxCW5thOverTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW5thOverTime.CheckedChanged
        If ((CheckBoxCW5thOverTime.Checked = True) And (ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_TIME) <> True)) Then
            If (ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_TIME) = True) Then
                NumericUpDownCW5thOverTime.Enabled = False
            Else
                NumericUpDownCW5thOverTime.Enabled = True
            End If
        Else
            NumericUpDownCW5thOverTime.Enabled = False
        End If

        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' The 5th-stage under-time box is enabled only while ticked with a non-time condition.
    ''' </summary>
    Private Sub CheckBoxCW5thUnderTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW5thUnderTime.CheckedChanged
        If ((CheckBoxCW5thUnderTime.Checked = True) And (ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_TIME) <> True)) Then
            If (ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_TIME) = True) Then
                NumericUpDownCW5thUnderTime.Enabled = False
            Else
                NumericUpDownCW5thUnderTime.Enabled = True
            End If
        Else
            NumericUpDownCW5thUnderTime.Enabled = False
        End If

        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' The 5th-stage over-current box is blocked by either current item in ComboBoxCW5thCondition.
    ''' </summary>
    Private Sub CheckBoxCW5thOverCurrent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW5thOverCurrent.CheckedChanged
        If ((CheckBoxCW5thOverCurrent.Checked = True) And ((ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) <> True) And (ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) <> True))) Then
            If (ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) = True) Then
                NumericUpDownCW5thOverCurrent.Enabled = False
            Else
                NumericUpDownCW5thOverCurrent.Enabled = True
            End If
        Else
            NumericUpDownCW5thOverCurrent.Enabled = False
        End If

        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' For the 5th-stage under-current box, the outer test decides the outcome: ticked and neither
    ''' current item selected enables it; anything else disables it.
    ''' </summary>
    Private Sub CheckBoxCW5thUnderCurrent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW5thUnderCurrent.CheckedChanged
        If ((CheckBoxCW5thUnderCurrent.Checked = True) And ((ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) <> True) And (ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) <> True))) Then
            If (ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) = True) Then
                NumericUpDownCW5thUnderCurrent.Enabled = False
            Else
                NumericUpDownCW5thUnderCurrent.Enabled = True
            End If
        Else
            NumericUpDownCW5thUnderCurrent.Enabled = False
        End If

        ViewPaintCW()
    End Sub

    'd6thClutch
    Private Sub CheckBoxCW6thClutch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW6thClutch.CheckedChanged
        ' Toggling the 6th-stage clutch box only leads to the repaint call.
        If (CheckBoxCW6thClutch.Checked = True) Then
        Else
        End If

        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' The 6th-stage over-angle box depends on ComboBoxCW6thCondition and LIST_ITEM_ANGLE.
    ''' </summary>
    Private Sub CheckBoxCW6thOverAngle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW6thOverAngle.CheckedChanged
        If ((CheckBoxCW6thOverAngle.Checked = True) And (ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_ANGLE) <> True)) Then
            If (ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_ANGLE) = True) Then
                NumericUpDownCW6thOverAngle.Enabled = False
            Else
                NumericUpDownCW6thOverAngle.Enabled = True
            End If
        Else
            NumericUpDownCW6thOverAngle.Enabled = False
        End If

        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' The 6th-stage under-angle box uses the same angle test.
    ''' </summary>
    Private Sub CheckBoxCW6thUnderAngle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW6thUnderAngle.CheckedChanged
        If ((CheckBoxCW6thUnderAngle.Checked = True) And (ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_ANGLE) <> True)) Then
            If (ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_ANGLE) = True) Then
                NumericUpDownCW6thUnderAngle.Enabled = False
            Else
                NumericUpDownCW6thUnderAngle.Enabled = True
            End If
        Else
            NumericUpDownCW6thUnderAngle.Enabled = False
        End If

        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' The 6th-stage over-time box depends on LIST_ITEM_TIME in the 6th combo.
    ''' </summary>
    Private Sub CheckBoxCW6thOverTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW6thOverTime.CheckedChanged
        If ((CheckBoxCW6thOverTime.Checked = True) And (ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_TIME) <> True)) Then
            If (ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_TIME) = True) Then
                NumericUpDownCW6thOverTime.Enabled = False
            Else
                NumericUpDownCW6thOverTime.Enabled = True
            End If
        Else
            NumericUpDownCW6thOverTime.Enabled = False
        End If

        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' The 6th-stage under-time box is disabled when unticked or when time is the 6th condition.
    ''' </summary>
    Private Sub CheckBoxCW6thUnderTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW6thUnderTime.CheckedChanged
        If ((CheckBoxCW6thUnderTime.Checked = True) And (ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_TIME) <> True)) Then
            If (ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_TIME) = True) Then
                NumericUpDownCW6thUnderTime.Enabled = False
            Else
                NumericUpDownCW6thUnderTime.Enabled = True
            End If
        Else
            NumericUpDownCW6thUnderTime.Enabled = False
        End If

        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' The 6th-stage over-current box is blocked by either current item.
    ''' </summary>
    Private Sub CheckBoxCW6thOverCurrent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW6thOverCurrent.CheckedChanged
        If ((CheckBoxCW6thOverCurrent.Checked = True) And ((ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) <> True) And (ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) <> True))) Then
            If (ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) = True) Then
                NumericUpDownCW6thOverCurrent.Enabled = False
            Else
                NumericUpDownCW6thOverCurrent.Enabled = True
            End If
        Else
            NumericUpDownCW6thOverCurrent.Enabled = False
        End If

        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' The 6th-stage under-current box uses the same two-item test as over-current.
    ''' </summary>
    Private Sub CheckBoxCW6thUnderCurrent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW6thUnderCurrent.CheckedChanged
        If ((CheckBoxCW6thUnderCurrent.Checked = True) And ((ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) <> True) And (ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) <> True))) Then
            If (ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) = True) Then
                NumericUpDownCW6thUnderCurrent.Enabled = False
            Else
                NumericUpDownCW6thUnderCurrent.Enabled = True
            End If
        Else
            NumericUpDownCW6thUnderCurrent.Enabled = False
        End If

        ViewPaintCW()
    End Sub

    'd7thClutch
    Private Sub CheckBoxCW7thClutch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW7thClutch.CheckedChanged
        ' Toggling the 7th-stage clutch box only leads to the repaint call.
        If (CheckBoxCW7thClutch.Checked = True) Then
        Else
        End If

        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' The 7th-stage over-angle box depends on ComboBoxCW7thCondition and LIST_ITEM_ANGLE.
    ''' </summary>
    Private Sub CheckBoxCW7thOverAngle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW7thOverAngle.CheckedChanged
        ' Example: ticked with the 7th combo on LIST_ITEM_TIME enables the spin box. Ticked with
        ' it on LIST_ITEM_ANGLE disables it.
        If ((CheckBoxCW7thOverAngle.Checked = True) And (ComboBoxCW7thCondition.Text.Equals(LIST_ITEM_ANGLE) <> True)) Then
            If (ComboBoxCW7thCondition.Text.Equals(LIST_ITEM_ANGLE) = True) Then
                NumericUpDownCW7thOverAngle.Enabled = False
            Else
                NumericUpDownCW7thOverAngle.Enabled = True
            End If
        Else
            NumericUpDownCW7thOverAngle.Enabled = False
        End If

        ' As in every handler in this file, the repaint runs last, after Enabled has been set.
        ViewPaintCW()
    End Sub

End Class
