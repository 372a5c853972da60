' Normalizes the counter-clockwise limit inputs on the form, numbered 1st to 6th, with over and
' under values for angle, time and current, and repaints through ViewPaintCCW. Each Leave handler
' first refills an empty box with the control's Minimum, then replaces a zero Value with that
' Minimum. Only the angle handlers then snap the value with CommonLib.ToRoundIncrement and a
' conversion to a whole number. The handlers share no fields: the NumericUpDown controls hold all
' the state, and every handler calls ViewPaintCCW as its last step so it sees the corrected value.
' Option Compare Text makes = comparisons between strings in this file case-insensitive.
Option Compare Text

Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' On leaving the 1st over-angle box, the value is settled in three steps: blank text becomes
    ''' Minimum, zero becomes Minimum, and the result is snapped to the control's Increment and
    ''' forced to a whole number before the view is repainted.
    ''' </summary>
    Private Sub NumericUpDownCCW1stOverAngle_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCCW1stOverAngle.Leave

        ' The UInteger holds the final whole-number angle, so a rounded result below zero raises
        ' an OverflowException here instead of reaching the control.
        Dim iTemp As UInteger = 0
        Dim fTemp As Double = 0

        ' Filling an empty box with the Minimum gives the zero check and the rounding below a
        ' number to work on.
        If String.IsNullOrEmpty(NumericUpDownCCW1stOverAngle.Text) Then
            NumericUpDownCCW1stOverAngle.Text = NumericUpDownCCW1stOverAngle.Minimum.ToString()
            ' Update repaints the control at once, so the refilled text shows before the rest of
            ' the handler runs.
            NumericUpDownCCW1stOverAngle.Update()
        End If

        ' Zero counts as not set and is replaced by the lower bound. For example, with Minimum 1,
        ' an entered 0 becomes 1. With Minimum 0 the assignment changes nothing.
        If NumericUpDownCCW1stOverAngle.Value = 0 Then
            NumericUpDownCCW1stOverAngle.Value = NumericUpDownCCW1stOverAngle.Minimum
            NumericUpDownCCW1stOverAngle.Update()
        End If

        ' The Value and the Increment are passed as decimals, and the snapped result is kept as a
        ' Double for the integer step that follows.
        fTemp = CommonLib.ToRoundIncrement(NumericUpDownCCW1stOverAngle.Value, NumericUpDownCCW1stOverAngle.Increment)
        ' The implicit Double to UInteger conversion rounds to the nearest whole number, with ties
        ' going to the even one. For example, 12.5 becomes 12, 13.5 becomes 14 and 12.6 becomes
        ' 13. Any fractional step that ToRoundIncrement produced, such as 0.5, is therefore lost.
        iTemp = fTemp
        ' Writing Value outside Minimum..Maximum throws ArgumentOutOfRangeException, so the
        ' rounded integer must still lie inside the control's range.
        NumericUpDownCCW1stOverAngle.Value = CDec(iTemp)

        ' Repainting last means ViewPaintCCW reads the normalized value, not the raw value that
        ' was typed.
        ViewPaintCCW()
    End Sub

    ''' <summary>
    ''' A click only repaints. The empty, zero and rounding checks run only on Leave, so a value
    ''' still being edited is drawn as it stands.
    ''' </summary>
    Private Sub NumericUpDownCCW1stOverAngle_Click(sender As Object, e As EventArgs) Handles NumericUpDownCCW1stOverAngle.Click

        ViewPaintCCW()

    End Sub

    ''' <summary>
    ''' Works the same way as the 1st over-angle handler, for the 1st under-angle box. Blank and
    ''' zero become Minimum, and the value is then snapped and forced to a whole number.
    ''' </summary>
    Private Sub NumericUpDownCCW1stUnderAngle_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCCW1stUnderAngle.Leave

        Dim iTemp As UInteger = 0
        Dim fTemp As Double = 0

        If String.IsNullOrEmpty(NumericUpDownCCW1stUnderAngle.Text) Then
            NumericUpDownCCW1stUnderAngle.Text = NumericUpDownCCW1stUnderAngle.Minimum.ToString()
            NumericUpDownCCW1stUnderAngle.Update()
        End If

        ' For example, with Minimum 2 and an entered 0, the box shows 2 before rounding. That 2 is
        ' already whole, so it passes through unchanged.
        If NumericUpDownCCW1stUnderAngle.Value = 0 Then
            NumericUpDownCCW1stUnderAngle.Value = NumericUpDownCCW1stUnderAngle.Minimum
            NumericUpDownCCW1stUnderAngle.Update()
        End If

        fTemp = CommonLib.ToRoundIncrement(NumericUpDownCCW1stUnderAngle.Value, NumericUpDownCCW1stUnderAngle.Increment)
        ' Conversion example: a snapped 7.5 becomes 8, because 8 is the even neighbour, while 6.5
        ' becomes 6.
        iTemp = fTemp
        NumericUpDownCCW1stUnderAngle.Value = CDec(iTemp)

        ' The view is redrawn only after the under-angle value is final.
        ViewPaintCCW()
    End Sub

    Private Sub NumericUpDownCCW1stUnderAngle_Click(sender As Object, e As EventArgs) Handles NumericUpDownCCW1stUnderAngle.Click

        ViewPaintCCW()

    End Sub

    ''' <summary>
    ''' Time boxes get only the blank and zero corrections. No rounding step follows, so any
    ''' fraction the control accepts is kept as entered.
    ''' </summary>
    Private Sub NumericUpDownCCW1stOverTime_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCCW1stOverTime.Leave

        If String.IsNullOrEmpty(NumericUpDownCCW1stOverTime.Text) Then
            NumericUpDownCCW1stOverTime.Text = NumericUpDownCCW1stOverTime.Minimum.ToString()
            NumericUpDownCCW1stOverTime.Update()
        End If

        ' With Minimum 0 a zero time stays zero. A positive Minimum turns a zero time into that
        ' Minimum, for example 0 becomes 0.1 when Minimum is 0.1.
        If NumericUpDownCCW1stOverTime.Value = 0 Then
            NumericUpDownCCW1stOverTime.Value = NumericUpDownCCW1stOverTime.Minimum
            NumericUpDownCCW1stOverTime.Update()
        End If

        ' The redraw uses the corrected time value.
        ViewPaintCCW()
    End Sub

    ''' <summary>
    ''' A click repaints with whatever time value the control currently holds.
    ''' </summary>
    Private Sub NumericUpDownCCW1stOverTime_Click(sender As Object, e As EventArgs) Handles NumericUpDownCCW1stOverTime.Click

        ViewPaintCCW()

    End Sub

    ''' <summary>
    ''' Under-time boxes follow the same two corrections as the over-time ones, and are not snapped
    ''' to an Increment.
    ''' </summary>
    Private Sub NumericUpDownCCW1stUnderTime_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCCW1stUnderTime.Leave

        If String.IsNullOrEmpty(NumericUpDownCCW1stUnderTime.Text) Then
            NumericUpDownCCW1stUnderTime.Text = NumericUpDownCCW1stUnderTime.Minimum.ToString()
            NumericUpDownCCW1stUnderTime.Update()
        End If

        ' A zero under-time is replaced by the control's own Minimum, not by the matching
        ' over-time value. Each box is handled on its own, with no check between them.
        If NumericUpDownCCW1stUnderTime.Value = 0 Then
            NumericUpDownCCW1stUnderTime.Value = NumericUpDownCCW1stUnderTime.Minimum
            NumericUpDownCCW1stUnderTime.Update()
        End If

        ViewPaintCCW()
    End Sub

    Private Sub NumericUpDownCCW1stUnderTime_Click(sender As Object, e As EventArgs) Handles NumericUpDownCCW1stUnderTime.Click

        ViewPaintCCW()

    End Sub

    ''' <summary>
    ''' Current boxes are normalized like the time boxes: blank and zero become Minimum, and the
    ''' value is not rounded.
    ''' </summary>
    Private Sub NumericUpDownCCW1stOverCurrent_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCCW1stOverCurrent.Leave

        If String.IsNullOrEmpty(NumericUpDownCCW1stOverCurrent.Text) Then
            NumericUpDownCCW1stOverCurrent.Text = NumericUpDownCCW1stOverCurrent.Minimum.ToString()
            NumericUpDownCCW1stOverCurrent.Update()
        End If

        ' For example, with Minimum 0.5 an entered 0 becomes 0.5, while 0.3 is left alone because
        ' it is not zero.
        If NumericUpDownCCW1stOverCurrent.Value = 0 Then
            NumericUpDownCCW1stOverCurrent.Value = NumericUpDownCCW1stOverCurrent.Minimum
            NumericUpDownCCW1stOverCurrent.Update()
        End If

        ViewPaintCCW()
    End Sub

    Private Sub NumericUpDownCCW1stOverCurrent_Click(sender As Object, e As EventArgs) Handles NumericUpDownCCW1stOverCurrent.Click

        ViewPaintCCW()

    End Sub

    ''' <summary>
    ''' The under-current value is corrected on its own. No rule here keeps it below the matching
    ''' over-current value.
    ''' </summary>
    Private Sub NumericUpDownCCW1stUnderCurrent_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCCW1stUnderCurrent.Leave

        If String.IsNullOrEmpty(NumericUpDownCCW1stUnderCurrent.Text) Then
            NumericUpDownCCW1stUnderCurrent.Text = NumericUpDownCCW1stUnderCurrent.Minimum.ToString()
            NumericUpDownCCW1stUnderCurrent.Update()
        End If

        If NumericUpDownCCW1stUnderCurrent.Value = 0 Then
            NumericUpDownCCW1stUnderCurrent.Value = NumericUpDownCCW1stUnderCurrent.Minimum
            NumericUpDownCCW1stUnderCurrent.Update()
        End If

        ' The repaint runs even when neither correction applied, so leaving the box always
        ' refreshes the view.
        ViewPaintCCW()
    End Sub

    Private Sub NumericUpDownCCW1stUnderCurrent_Click(sender As Object, e As EventArgs) Handles NumericUpDownCCW1stUnderCurrent.Click

        ViewPaintCCW()

    End Sub

    ''' <summary>
    ''' Same sequence for the 2nd over-angle box: fill a blank, replace zero with Minimum, snap to
    ''' Increment, round to a whole number, then repaint.
    ''' </summary>
    Private Sub NumericUpDownCCW2ndOverAngle_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCCW2ndOverAngle.Leave

        Dim iTemp As UInteger = 0
        Dim fTemp As Double = 0

        If String.IsNullOrEmpty(NumericUpDownCCW2ndOverAngle.Text) Then
            NumericUpDownCCW2ndOverAngle.Text = NumericUpDownCCW2ndOverAngle.Minimum.ToString()
            NumericUpDownCCW2ndOverAngle.Update()
        End If

        ' Zero is treated as unset here too. When Minimum is above zero, a limit of 0 can never
        ' survive leaving the box.
        If NumericUpDownCCW2ndOverAngle.Value = 0 Then
            NumericUpDownCCW2ndOverAngle.Value = NumericUpDownCCW2ndOverAngle.Minimum
            NumericUpDownCCW2ndOverAngle.Update()
        End If

        ' The 2nd stage's own Increment drives the snap, so stages with different increments give
        ' different results for the same typed angle.
        fTemp = CommonLib.ToRoundIncrement(NumericUpDownCCW2ndOverAngle.Value, NumericUpDownCCW2ndOverAngle.Increment)
        ' Worked case: a snapped 44.5 becomes 44, and a snapped 45.5 becomes 46, under
        ' round-half-to-even.
        iTemp = fTemp
        NumericUpDownCCW2ndOverAngle.Value = CDec(iTemp)

        ViewPaintCCW()
    End Sub

    Private Sub NumericUpDownCCW2ndOverAngle_Click(sender As Object, e As EventArgs) Handles NumericUpDownCCW2ndOverAngle.Click

        ViewPaintCCW()

    End Sub

    ''' <summary>
    ''' The 2nd under-angle box goes through the same fill, zero and snap steps as the over-angle
    ''' box.
    ''' </summary>
    Private Sub NumericUpDownCCW2ndUnderAngle_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCCW2ndUnderAngle.Leave

        Dim iTemp As UInteger = 0
        Dim fTemp As Double = 0

        If String.IsNullOrEmpty(NumericUpDownCCW2ndUnderAngle.Text) Then
            NumericUpDownCCW2ndUnderAngle.Text = NumericUpDownCCW2ndUnderAngle.Minimum.ToString()
            NumericUpDownCCW2ndUnderAngle.Update()
        End If

        If NumericUpDownCCW2ndUnderAngle.Value = 0 Then
            NumericUpDownCCW2ndUnderAngle.Value = NumericUpDownCCW2ndUnderAngle.Minimum
            NumericUpDownCCW2ndUnderAngle.Update()
        End If

        fTemp = CommonLib.ToRoundIncrement(NumericUpDownCCW2ndUnderAngle.Value, NumericUpDownCCW2ndUnderAngle.Increment)
        ' A rounding that goes below zero stops the handler with an OverflowException, and then
        ' ViewPaintCCW is not reached.
        iTemp = fTemp
        NumericUpDownCCW2ndUnderAngle.Value = CDec(iTemp)

        ViewPaintCCW()
    End Sub

    Private Sub NumericUpDownCCW2ndUnderAngle_Click(sender As Object, e As EventArgs) Handles NumericUpDownCCW2ndUnderAngle.Click

        ViewPaintCCW()

    End Sub

    ''' <summary>
    ''' For the 2nd-stage over time only the blank and zero corrections apply.
    ''' </summary>
    Private Sub NumericUpDownCCW2ndOverTime_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCCW2ndOverTime.Leave

        If String.IsNullOrEmpty(NumericUpDownCCW2ndOverTime.Text) Then
            NumericUpDownCCW2ndOverTime.Text = NumericUpDownCCW2ndOverTime.Minimum.ToString()
            NumericUpDownCCW2ndOverTime.Update()
        End If

        If NumericUpDownCCW2ndOverTime.Value = 0 Then
            NumericUpDownCCW2ndOverTime.Value = NumericUpDownCCW2ndOverTime.Minimum
            NumericUpDownCCW2ndOverTime.Update()
        End If

        ViewPaintCCW()
    End Sub

    Private Sub NumericUpDownCCW2ndOverTime_Click(sender As Object, e As EventArgs) Handles NumericUpDownCCW2ndOverTime.Click

        ViewPaintCCW()

    End Sub

    ''' <summary>
    ''' The 2nd-stage under time is normalized the same way, without rounding.
    ''' </summary>
    Private Sub NumericUpDownCCW2ndUnderTime_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCCW2ndUnderTime.Leave

        If String.IsNullOrEmpty(NumericUpDownCCW2ndUnderTime.Text) Then
            NumericUpDownCCW2ndUnderTime.Text = NumericUpDownCCW2ndUnderTime.Minimum.ToString()
            NumericUpDownCCW2ndUnderTime.Update()
        End If

        If NumericUpDownCCW2ndUnderTime.Value = 0 Then
            NumericUpDownCCW2ndUnderTime.Value = NumericUpDownCCW2ndUnderTime.Minimum
            NumericUpDownCCW2ndUnderTime.Update()
        End If

        ViewPaintCCW()
    End Sub

    Private Sub NumericUpDownCCW2ndUnderTime_Click(sender As Object, e As EventArgs) Handles NumericUpDownCCW2ndUnderTime.Click

        ViewPaintCCW()

    End Sub

    ''' <summary>
    ''' The 2nd-stage over current gets the blank and zero corrections only.
    ''' </summary>
    Private Sub NumericUpDownCCW2ndOverCurrent_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCCW2ndOverCurrent.Leave

        If String.IsNullOrEmpty(NumericUpDownCCW2ndOverCurrent.Text) Then
            NumericUpDownCCW2ndOverCurrent.Text = NumericUpDownCCW2ndOverCurrent.Minimum.ToString()
            NumericUpDownCCW2ndOverCurrent.Update()
        End If

        If NumericUpDownCCW2ndOverCurrent.Value = 0 Then
            NumericUpDownCCW2ndOverCurrent.Value = NumericUpDownCCW2ndOverCurrent.Minimum
            NumericUpDownCCW2ndOverCurrent.Update()
        End If

        ViewPaintCCW()
    End Sub

    Private Sub NumericUpDownCCW2ndOverCurrent_Click(sender As Object, e As EventArgs) Handles NumericUpDownCCW2ndOverCurrent.Click

        ViewPaintCCW()

    End Sub

    ''' <summary>
    ''' The 2nd-stage under current is handled the same way, and no range check is made against any
    ''' other box.
    ''' </summary>
    Private Sub NumericUpDownCCW2ndUnderCurrent_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCCW2ndUnderCurrent.Leave

        If String.IsNullOrEmpty(NumericUpDownCCW2ndUnderCurrent.Text) Then
            NumericUpDownCCW2ndUnderCurrent.Text = NumericUpDownCCW2ndUnderCurrent.Minimum.ToString()
            NumericUpDownCCW2ndUnderCurrent.Update()
        End If

        If NumericUpDownCCW2ndUnderCurrent.Value = 0 Then
            NumericUpDownCCW2ndUnderCurrent.Value = NumericUpDownCCW2ndUnderCurrent.Minimum
            NumericUpDownCCW2ndUnderCurrent.Update()
        End If

        ViewPaintCCW()
    End Sub

    Private Sub NumericUpDownCCW2ndUnderCurrent_Click(sender As Object, e As EventArgs) Handles NumericUpDownCCW2ndUnderCurrent.Click

        ViewPaintCCW()

    End Sub

    ''' <summary>
    ''' For the 3rd over-angle box, blank and zero become Minimum, and the value is then snapped and
    ''' converted to a whole number.
    ''' </summary>
    Private Sub NumericUpDownCCW3rdOverAngle_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCCW3rdOverAngle.Leave

        Dim iTemp As UInteger = 0
        Dim fTemp As Double = 0

        If String.IsNullOrEmpty(NumericUpDownCCW3rdOverAngle.Text) Then
            NumericUpDownCCW3rdOverAngle.Text = NumericUpDownCCW3rdOverAngle.Minimum.ToString()
            NumericUpDownCCW3rdOverAngle.Update()
        End If

        If NumericUpDownCCW3rdOverAngle.Value = 0 Then
            NumericUpDownCCW3rdOverAngle.Value = NumericUpDownCCW3rdOverAngle.Minimum
            NumericUpDownCCW3rdOverAngle.Update()
        End If

        ' The result of ToRoundIncrement may be fractional. Only the whole-number conversion on
        ' the next line makes the stored angle an integer.
        fTemp = CommonLib.ToRoundIncrement(NumericUpDownCCW3rdOverAngle.Value, NumericUpDownCCW3rdOverAngle.Increment)
        iTemp = fTemp
        ' CDec turns the integer back into the Decimal that Value needs, and the assignment must
        ' stay within Minimum and Maximum.
        NumericUpDownCCW3rdOverAngle.Value = CDec(iTemp)

        ViewPaintCCW()
    End Sub

    Private Sub NumericUpDownCCW3rdOverAngle_Click(sender As Object, e As EventArgs) Handles NumericUpDownCCW3rdOverAngle.Click

        ViewPaintCCW()

    End Sub

    ''' <summary>
    ''' The 3rd under-angle box follows the same fill, zero and snap sequence.
    ''' </summary>
    Private Sub NumericUpDownCCW3rdUnderAngle_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCCW3rdUnderAngle.Leave

        Dim iTemp As UInteger = 0
        Dim fTemp As Double = 0

        If String.IsNullOrEmpty(NumericUpDownCCW3rdUnderAngle.Text) Then
            NumericUpDownCCW3rdUnderAngle.Text = NumericUpDownCCW3rdUnderAngle.Minimum.ToString()
            NumericUpDownCCW3rdUnderAngle.Update()
        End If

        If NumericUpDownCCW3rdUnderAngle.Value = 0 Then
            NumericUpDownCCW3rdUnderAngle.Value = NumericUpDownCCW3rdUnderAngle.Minimum
            NumericUpDownCCW3rdUnderAngle.Update()
        End If

        fTemp = CommonLib.ToRoundIncrement(NumericUpDownCCW3rdUnderAngle.Value, NumericUpDownCCW3rdUnderAngle.Increment)
        iTemp = fTemp
        ' The control shows the whole-number result, so reading the box back after Leave never
        ' gives a fractional angle.
        NumericUpDownCCW3rdUnderAngle.Value = CDec(iTemp)

        ViewPaintCCW()
    End Sub

    Private Sub NumericUpDownCCW3rdUnderAngle_Click(sender As Object, e As EventArgs) Handles NumericUpDownCCW3rdUnderAngle.Click

        ViewPaintCCW()

    End Sub

    ''' <summary>
    ''' The 3rd-stage over time gets only the blank and zero corrections before the repaint.
    ''' </summary>
    Private Sub NumericUpDownCCW3rdOverTime_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCCW3rdOverTime.Leave

        If String.IsNullOrEmpty(NumericUpDownCCW3rdOverTime.Text) Then
            NumericUpDownCCW3rdOverTime.Text = NumericUpDownCCW3rdOverTime.Minimum.ToString()
            NumericUpDownCCW3rdOverTime.Update()
        End If

        If NumericUpDownCCW3rdOverTime.Value = 0 Then
            NumericUpDownCCW3rdOverTime.Value = NumericUpDownCCW3rdOverTime.Minimum
            NumericUpDownCCW3rdOverTime.Update()
        End If

        ViewPaintCCW()
    End Sub

    Private Sub NumericUpDownCCW3rdOverTime_Click(sender As Object, e As EventArgs) Handles NumericUpDownCCW3rdOverTime.Click

        ViewPaintCCW()

    End Sub

    ''' <summary>
    ''' The 3rd-stage under time is corrected the same way, and its fraction is kept.
    ''' </summary>
    Private Sub NumericUpDownCCW3rdUnderTime_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCCW3rdUnderTime.Leave

        If String.IsNullOrEmpty(NumericUpDownCCW3rdUnderTime.Text) Then
            NumericUpDownCCW3rdUnderTime.Text = NumericUpDownCCW3rdUnderTime.Minimum.ToString()
            NumericUpDownCCW3rdUnderTime.Update()
        End If

        If NumericUpDownCCW3rdUnderTime.Value = 0 Then
            NumericUpDownCCW3rdUnderTime.Value = NumericUpDownCCW3rdUnderTime.Minimum
            NumericUpDownCCW3rdUnderTime.Update()
        End If

        ViewPaintCCW()
    End Sub

    Private Sub NumericUpDownCCW3rdUnderTime_Click(sender As Object, e As EventArgs) Handles NumericUpDownCCW3rdUnderTime.Click

        ViewPaintCCW()

    End Sub

    ''' <summary>
    ''' The 3rd-stage over current gets the blank and zero corrections and no rounding.
    ''' </summary>
    Private Sub NumericUpDownCCW3rdOverCurrent_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCCW3rdOverCurrent.Leave

        If String.IsNullOrEmpty(NumericUpDownCCW3rdOverCurrent.Text) Then
            NumericUpDownCCW3rdOverCurrent.Text = NumericUpDownCCW3rdOverCurrent.Minimum.ToString()
            NumericUpDownCCW3rdOverCurrent.Update()
        End If

        If NumericUpDownCCW3rdOverCurrent.Value = 0 Then
            NumericUpDownCCW3rdOverCurrent.Value = NumericUpDownCCW3rdOverCurrent.Minimum
            NumericUpDownCCW3rdOverCurrent.Update()
        End If

        ViewPaintCCW()
    End Sub

    Private Sub NumericUpDownCCW3rdOverCurrent_Click(sender As Object, e As EventArgs) Handles NumericUpDownCCW3rdOverCurrent.Click

        ViewPaintCCW()

    End Sub

    ''' <summary>
    ''' The 3rd-stage under current is normalized the same way before the view is redrawn.
    ''' </summary>
    Private Sub NumericUpDownCCW3rdUnderCurrent_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCCW3rdUnderCurrent.Leave

        If String.IsNullOrEmpty(NumericUpDownCCW3rdUnderCurrent.Text) Then
            NumericUpDownCCW3rdUnderCurrent.Text = NumericUpDownCCW3rdUnderCurrent.Minimum.ToString()
            NumericUpDownCCW3rdUnderCurrent.Update()
        End If

        If NumericUpDownCCW3rdUnderCurrent.Value = 0 Then
            NumericUpDownCCW3rdUnderCurrent.Value = NumericUpDownCCW3rdUnderCurrent.Minimum
            NumericUpDownCCW3rdUnderCurrent.Update()
        End If

        ViewPaintCCW()
    End Sub

    Private Sub NumericUpDownCCW3rdUnderCurrent_Click(sender As Object, e As EventArgs) Handles NumericUpDownCCW3rdUnderCurrent.Click

        ViewPaintCCW()

    End Sub

    ''' <summary>
    ''' The 4th over-angle box goes through the full angle sequence: fill, zero to Minimum, snap,
    ''' round to whole, repaint.
    ''' </summary>
    Private Sub NumericUpDownCCW4thOverAngle_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCCW4thOverAngle.Leave

        Dim iTemp As UInteger = 0
        Dim fTemp As Double = 0

        If String.IsNullOrEmpty(NumericUpDownCCW4thOverAngle.Text) Then
            NumericUpDownCCW4thOverAngle.Text = NumericUpDownCCW4thOverAngle.Minimum.ToString()
            NumericUpDownCCW4thOverAngle.Update()
        End If

        ' With Minimum 0, a zero angle passes this check unchanged and is then snapped, staying 0.
        If NumericUpDownCCW4thOverAngle.Value = 0 Then
            NumericUpDownCCW4thOverAngle.Value = NumericUpDownCCW4thOverAngle.Minimum
            NumericUpDownCCW4thOverAngle.Update()
        End If

        fTemp = CommonLib.ToRoundIncrement(NumericUpDownCCW4thOverAngle.Value, NumericUpDownCCW4thOverAngle.Increment)
        ' For example, a snapped 89.5 becomes 90 and a snapped 90.5 becomes 90, because both ties
        ' go to the even neighbour.
        iTemp = fTemp
        NumericUpDownCCW4thOverAngle.Value = CDec(iTemp)

        ViewPaintCCW()
    End Sub

    Private Sub NumericUpDownCCW4thOverAngle_Click(sender As Object, e As EventArgs) Handles NumericUpDownCCW4thOverAngle.Click

        ViewPaintCCW()

    End Sub

    ''' <summary>
    ''' The 4th under-angle box uses the same steps as the other angle boxes.
    ''' </summary>
    Private Sub NumericUpDownCCW4thUnderAngle_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCCW4thUnderAngle.Leave

        Dim iTemp As UInteger = 0
        Dim fTemp As Double = 0

        If String.IsNullOrEmpty(NumericUpDownCCW4thUnderAngle.Text) Then
            NumericUpDownCCW4thUnderAngle.Text = NumericUpDownCCW4thUnderAngle.Minimum.ToString()
            NumericUpDownCCW4thUnderAngle.Update()
        End If

        If NumericUpDownCCW4thUnderAngle.Value = 0 Then
            NumericUpDownCCW4thUnderAngle.Value = NumericUpDownCCW4thUnderAngle.Minimum
            NumericUpDownCCW4thUnderAngle.Update()
        End If

        fTemp = CommonLib.ToRoundIncrement(NumericUpDownCCW4thUnderAngle.Value, NumericUpDownCCW4thUnderAngle.Increment)
        iTemp = fTemp
        NumericUpDownCCW4thUnderAngle.Value = CDec(iTemp)

        ViewPaintCCW()
    End Sub

    Private Sub NumericUpDownCCW4thUnderAngle_Click(sender As Object, e As EventArgs) Handles NumericUpDownCCW4thUnderAngle.Click

        ViewPaintCCW()

    End Sub

    ''' <summary>
    ''' The 4th-stage over time gets the blank and zero corrections only.
    ''' </summary>
    Private Sub NumericUpDownCCW4thOverTime_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCCW4thOverTime.Leave

        If String.IsNullOrEmpty(NumericUpDownCCW4thOverTime.Text) Then
            NumericUpDownCCW4thOverTime.Text = NumericUpDownCCW4thOverTime.Minimum.ToString()
            NumericUpDownCCW4thOverTime.Update()
        End If

        If NumericUpDownCCW4thOverTime.Value = 0 Then
            NumericUpDownCCW4thOverTime.Value = NumericUpDownCCW4thOverTime.Minimum
            NumericUpDownCCW4thOverTime.Update()
        End If

        ViewPaintCCW()
    End Sub

    Private Sub NumericUpDownCCW4thOverTime_Click(sender As Object, e As EventArgs) Handles NumericUpDownCCW4thOverTime.Click

        ViewPaintCCW()

    End Sub

    ''' <summary>
    ''' The 4th-stage under time is handled the same way.
    ''' </summary>
    Private Sub NumericUpDownCCW4thUnderTime_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCCW4thUnderTime.Leave

        If String.IsNullOrEmpty(NumericUpDownCCW4thUnderTime.Text) Then
            NumericUpDownCCW4thUnderTime.Text = NumericUpDownCCW4thUnderTime.Minimum.ToString()
            NumericUpDownCCW4thUnderTime.Update()
        End If

        If NumericUpDownCCW4thUnderTime.Value = 0 Then
            NumericUpDownCCW4thUnderTime.Value = NumericUpDownCCW4thUnderTime.Minimum
            NumericUpDownCCW4thUnderTime.Update()
        End If

        ViewPaintCCW()
    End Sub

    Private Sub NumericUpDownCCW4thUnderTime_Click(sender As Object, e As EventArgs) Handles NumericUpDownCCW4thUnderTime.Click

        ViewPaintCCW()

    End Sub

    ''' <summary>
    ''' The 4th-stage over current gets the blank and zero corrections, with no rounding.
    ''' </summary>
    Private Sub NumericUpDownCCW4thOverCurrent_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCCW4thOverCurrent.Leave

        If String.IsNullOrEmpty(NumericUpDownCCW4thOverCurrent.Text) Then
            NumericUpDownCCW4thOverCurrent.Text = NumericUpDownCCW4thOverCurrent.Minimum.ToString()
            NumericUpDownCCW4thOverCurrent.Update()
        End If

        If NumericUpDownCCW4thOverCurrent.Value = 0 Then
            NumericUpDownCCW4thOverCurrent.Value = NumericUpDownCCW4thOverCurrent.Minimum
            NumericUpDownCCW4thOverCurrent.Update()
        End If

        ViewPaintCCW()
    End Sub

    Private Sub NumericUpDownCCW4thOverCurrent_Click(sender As Object, e As EventArgs) Handles NumericUpDownCCW4thOverCurrent.Click

        ViewPaintCCW()

    End Sub

    ''' <summary>
    ''' The 4th-stage under current is normalized the same way, and nothing compares it with the
    ''' over-current box.
    ''' </summary>
    Private Sub NumericUpDownCCW4thUnderCurrent_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCCW4thUnderCurrent.Leave

        If String.IsNullOrEmpty(NumericUpDownCCW4thUnderCurrent.Text) Then
            NumericUpDownCCW4thUnderCurrent.Text = NumericUpDownCCW4thUnderCurrent.Minimum.ToString()
            NumericUpDownCCW4thUnderCurrent.Update()
        End If

        If NumericUpDownCCW4thUnderCurrent.Value = 0 Then
            NumericUpDownCCW4thUnderCurrent.Value = NumericUpDownCCW4thUnderCurrent.Minimum
            NumericUpDownCCW4thUnderCurrent.Update()
        End If

        ViewPaintCCW()
    End Sub

    Private Sub NumericUpDownCCW4thUnderCurrent_Click(sender As Object, e As EventArgs) Handles NumericUpDownCCW4thUnderCurrent.Click

        ViewPaintCCW()

    End Sub

    ''' <summary>
    ''' The 5th over-angle box gets the same sequence as the earlier stages: fill, zero to Minimum,
    ''' snap, round to whole, then repaint.
    ''' </summary>
    Private Sub NumericUpDownCCW5thOverAngle_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCCW5thOverAngle.Leave

        Dim iTemp As UInteger = 0
        Dim fTemp As Double = 0

        If String.IsNullOrEmpty(NumericUpDownCCW5thOverAngle.Text) Then
            NumericUpDownCCW5thOverAngle.Text = NumericUpDownCCW5thOverAngle.Minimum.ToString()
            NumericUpDownCCW5thOverAngle.Update()
        End If

        If NumericUpDownCCW5thOverAngle.Value = 0 Then
            NumericUpDownCCW5thOverAngle.Value = NumericUpDownCCW5thOverAngle.Minimum
            NumericUpDownCCW5thOverAngle.Update()
        End If

        fTemp = CommonLib.ToRoundIncrement(NumericUpDownCCW5thOverAngle.Value, NumericUpDownCCW5thOverAngle.Increment)
        ' A snapped value above the UInteger range would also overflow, though Maximum normally
        ' keeps Value far below that.
        iTemp = fTemp
        NumericUpDownCCW5thOverAngle.Value = CDec(iTemp)

        ViewPaintCCW()
    End Sub

    Private Sub NumericUpDownCCW5thOverAngle_Click(sender As Object, e As EventArgs) Handles NumericUpDownCCW5thOverAngle.Click

        ViewPaintCCW()

    End Sub

    ''' <summary>
    ''' The 5th under-angle box follows the same steps.
    ''' </summary>
    Private Sub NumericUpDownCCW5thUnderAngle_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCCW5thUnderAngle.Leave

        Dim iTemp As UInteger = 0
        Dim fTemp As Double = 0

        If String.IsNullOrEmpty(NumericUpDownCCW5thUnderAngle.Text) Then
            NumericUpDownCCW5thUnderAngle.Text = NumericUpDownCCW5thUnderAngle.Minimum.ToString()
            NumericUpDownCCW5thUnderAngle.Update()
        End If

        If NumericUpDownCCW5thUnderAngle.Value = 0 Then
            NumericUpDownCCW5thUnderAngle.Value = NumericUpDownCCW5thUnderAngle.Minimum
            NumericUpDownCCW5thUnderAngle.Update()
        End If

        fTemp = CommonLib.ToRoundIncrement(NumericUpDownCCW5thUnderAngle.Value, NumericUpDownCCW5thUnderAngle.Increment)
        iTemp = fTemp
        NumericUpDownCCW5thUnderAngle.Value = CDec(iTemp)

        ViewPaintCCW()
    End Sub

    Private Sub NumericUpDownCCW5thUnderAngle_Click(sender As Object, e As EventArgs) Handles NumericUpDownCCW5thUnderAngle.Click

        ViewPaintCCW()

    End Sub

    ''' <summary>
    ''' The 5th-stage over time gets only the blank and zero corrections.
    ''' </summary>
    Private Sub NumericUpDownCCW5thOverTime_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCCW5thOverTime.Leave

        If String.IsNullOrEmpty(NumericUpDownCCW5thOverTime.Text) Then
            NumericUpDownCCW5thOverTime.Text = NumericUpDownCCW5thOverTime.Minimum.ToString()
            NumericUpDownCCW5thOverTime.Update()
        End If

        If NumericUpDownCCW5thOverTime.Value = 0 Then
            NumericUpDownCCW5thOverTime.Value = NumericUpDownCCW5thOverTime.Minimum
            NumericUpDownCCW5thOverTime.Update()
        End If

        ViewPaintCCW()
    End Sub

    Private Sub NumericUpDownCCW5thOverTime_Click(sender As Object, e As EventArgs) Handles NumericUpDownCCW5thOverTime.Click

        ViewPaintCCW()

    End Sub

    ''' <summary>
    ''' The 5th-stage under time is handled the same way, keeping any fraction.
    ''' </summary>
    Private Sub NumericUpDownCCW5thUnderTime_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCCW5thUnderTime.Leave

        If String.IsNullOrEmpty(NumericUpDownCCW5thUnderTime.Text) Then
            NumericUpDownCCW5thUnderTime.Text = NumericUpDownCCW5thUnderTime.Minimum.ToString()
            NumericUpDownCCW5thUnderTime.Update()
        End If

        If NumericUpDownCCW5thUnderTime.Value = 0 Then
            NumericUpDownCCW5thUnderTime.Value = NumericUpDownCCW5thUnderTime.Minimum
            NumericUpDownCCW5thUnderTime.Update()
        End If

        ViewPaintCCW()
    End Sub

    Private Sub NumericUpDownCCW5thUnderTime_Click(sender As Object, e As EventArgs) Handles NumericUpDownCCW5thUnderTime.Click

        ViewPaintCCW()

    End Sub

    ''' <summary>
    ''' The 5th-stage over current gets the blank and zero corrections only.
    ''' </summary>
    Private Sub NumericUpDownCCW5thOverCurrent_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCCW5thOverCurrent.Leave

        If String.IsNullOrEmpty(NumericUpDownCCW5thOverCurrent.Text) Then
            NumericUpDownCCW5thOverCurrent.Text = NumericUpDownCCW5thOverCurrent.Minimum.ToString()
            NumericUpDownCCW5thOverCurrent.Update()
        End If

        If NumericUpDownCCW5thOverCurrent.Value = 0 Then
            NumericUpDownCCW5thOverCurrent.Value = NumericUpDownCCW5thOverCurrent.Minimum
            NumericUpDownCCW5thOverCurrent.Update()
        End If

        ViewPaintCCW()
    End Sub

    Private Sub NumericUpDownCCW5thOverCurrent_Click(sender As Object, e As EventArgs) Handles NumericUpDownCCW5thOverCurrent.Click

        ViewPaintCCW()

    End Sub

    ''' <summary>
    ''' The 5th-stage under current is normalized the same way before repainting.
    ''' </summary>
    Private Sub NumericUpDownCCW5thUnderCurrent_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCCW5thUnderCurrent.Leave

        If String.IsNullOrEmpty(NumericUpDownCCW5thUnderCurrent.Text) Then
            NumericUpDownCCW5thUnderCurrent.Text = NumericUpDownCCW5thUnderCurrent.Minimum.ToString()
            NumericUpDownCCW5thUnderCurrent.Update()
        End If

        If NumericUpDownCCW5thUnderCurrent.Value = 0 Then
            NumericUpDownCCW5thUnderCurrent.Value = NumericUpDownCCW5thUnderCurrent.Minimum
            NumericUpDownCCW5thUnderCurrent.Update()
        End If

        ViewPaintCCW()
    End Sub

    Private Sub NumericUpDownCCW5thUnderCurrent_Click(sender As Object, e As EventArgs) Handles NumericUpDownCCW5thUnderCurrent.Click

        ViewPaintCCW()

    End Sub

    ''' <summary>
    ''' The 6th over-angle box uses the same angle sequence: fill, zero to Minimum, snap to
    ''' Increment, round to whole, repaint.
    ''' </summary>
    Private Sub NumericUpDownCCW6thOverAngle_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCCW6thOverAngle.Leave

        Dim iTemp As UInteger = 0
        Dim fTemp As Double = 0

        If String.IsNullOrEmpty(NumericUpDownCCW6thOverAngle.Text) Then
            NumericUpDownCCW6thOverAngle.Text = NumericUpDownCCW6thOverAngle.Minimum.ToString()
            NumericUpDownCCW6thOverAngle.Update()
        End If

        If NumericUpDownCCW6thOverAngle.Value = 0 Then
            NumericUpDownCCW6thOverAngle.Value = NumericUpDownCCW6thOverAngle.Minimum
            NumericUpDownCCW6thOverAngle.Update()
        End If

        fTemp = CommonLib.ToRoundIncrement(NumericUpDownCCW6thOverAngle.Value, NumericUpDownCCW6thOverAngle.Increment)
        iTemp = fTemp
        ' For example, a snapped 180.4 is stored as 180 and a snapped 180.6 as 181.
        NumericUpDownCCW6thOverAngle.Value = CDec(iTemp)

        ViewPaintCCW()
    End Sub

    ''' <summary>
    ''' A click repaints without normalizing. Rounding of the 6th over angle waits until the box
    ''' loses focus.
    ''' </summary>
    Private Sub NumericUpDownCCW6thOverAngle_Click(sender As Object, e As EventArgs) Handles NumericUpDownCCW6thOverAngle.Click

        ViewPaintCCW()

    End Sub

    ''' <summary>
    ''' The 6th under-angle box goes through the same fill, zero and snap steps before the final
    ''' repaint.
    ''' </summary>
    Private Sub NumericUpDownCCW6thUnderAngle_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCCW6thUnderAngle.Leave

        Dim iTemp As UInteger = 0
        Dim fTemp As Double = 0

        If String.IsNullOrEmpty(NumericUpDownCCW6thUnderAngle.Text) Then
            NumericUpDownCCW6thUnderAngle.Text = NumericUpDownCCW6thUnderAngle.Minimum.ToString()
            NumericUpDownCCW6thUnderAngle.Update()
        End If

        If NumericUpDownCCW6thUnderAngle.Value = 0 Then
            NumericUpDownCCW6thUnderAngle.Value = NumericUpDownCCW6thUnderAngle.Minimum
            NumericUpDownCCW6thUnderAngle.Update()
        End If

        fTemp = CommonLib.ToRoundIncrement(NumericUpDownCCW6thUnderAngle.Value, NumericUpDownCCW6thUnderAngle.Increment)
        ' Round-half-to-even applies here as well: 2.5 becomes 2 and 3.5 becomes 4.
        iTemp = fTemp
        NumericUpDownCCW6thUnderAngle.Value = CDec(iTemp)

        ' Repainting last lets ViewPaintCCW draw the corrected 6th under angle.
        ViewPaintCCW()
    End Sub


End Class
