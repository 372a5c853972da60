' Normalizes the CW limit spin boxes of RalsanexForm when the user leaves them, then calls
' ViewPaintCW so the display follows the settled values. The 2nd group holds only UnderTime,
' OverCurrent and UnderCurrent, while the 3rd through 7th groups each add OverAngle, UnderAngle
' and OverTime to those three. Every Leave handler first turns an empty box into its Minimum and a
' zero Value into its Minimum. The angle handlers then pass the value through
' CommonLib.ToRoundIncrement with the control's own Increment and store it back as a whole number.
' Every Click handler only calls ViewPaintCW, so normalization happens solely on Leave.
#Region "Imports"

Imports System
Imports System.Management
Imports System.IO.Ports
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing
Imports System.Drawing.Text

#End Region

Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

#Region "NumericUpDownCW 2nd"
    ''' <summary>
    ''' Runs when focus moves off the box, with its steps in a fixed order: empty text first, then
    ''' zero, then the repaint. That way ViewPaintCW never reads this box while it is still blank,
    ''' and each non-angle Leave handler below repeats the same three steps.
    ''' </summary>
    Private Sub NumericUpDownCW2ndUnderTime_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCW2ndUnderTime.Leave

        ' Refilling a cleared edit area with Minimum as text makes Minimum the value taken from
        ' the pending edit. NumericUpDown reads its edit text back into Value when Value is next
        ' accessed, as the zero check below does. Decimal.ToString follows the current culture, so
        ' a Minimum of 0.5 may be written as 0,5 where a comma is the decimal separator.
        If String.IsNullOrEmpty(NumericUpDownCW2ndUnderTime.Text) Then
            NumericUpDownCW2ndUnderTime.Text = (NumericUpDownCW2ndUnderTime.Minimum).ToString()
            ' Update repaints the control at once, so the restored text is visible before
            ' ViewPaintCW runs.
            NumericUpDownCW2ndUnderTime.Update()
        End If

        ' Value is a Decimal kept between Minimum and Maximum, so it can read 0 only when that
        ' range includes zero, and 0.00 also compares equal to 0. For example, with Minimum at -10
        ' a zero becomes -10, while with Minimum at 0 the value stays 0.
        If NumericUpDownCW2ndUnderTime.Value = 0 Then
            NumericUpDownCW2ndUnderTime.Value = NumericUpDownCW2ndUnderTime.Minimum
            NumericUpDownCW2ndUnderTime.Update()
        End If

        ' Called last so the view is drawn from the normalized value rather than the raw entry.
        ViewPaintCW()
    End Sub
    ''' <summary>
    ''' Clicking only redraws and does not normalize; a blank or zero entry is corrected later, when
    ''' focus leaves the box.
    ''' </summary>
    Private Sub NumericUpDownCW2ndUnderTime_Click(sender As Object, e As EventArgs) Handles NumericUpDownCW2ndUnderTime.Click
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' OverCurrent of the 2nd group follows the UnderTime steps exactly: blank becomes Minimum,
    ''' zero becomes Minimum, then the redraw. No rounding is applied, so decimal places survive,
    ''' unlike the angle boxes of later groups.
    ''' </summary>
    Private Sub NumericUpDownCW2ndOverCurrent_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCW2ndOverCurrent.Leave

        If String.IsNullOrEmpty(NumericUpDownCW2ndOverCurrent.Text) Then
            NumericUpDownCW2ndOverCurrent.Text = (NumericUpDownCW2ndOverCurrent.Minimum).ToString()
            NumericUpDownCW2ndOverCurrent.Update()
        End If

        If NumericUpDownCW2ndOverCurrent.Value = 0 Then
            NumericUpDownCW2ndOverCurrent.Value = NumericUpDownCW2ndOverCurrent.Minimum
            NumericUpDownCW2ndOverCurrent.Update()
        End If

        ViewPaintCW()
    End Sub
    Private Sub NumericUpDownCW2ndOverCurrent_Click(sender As Object, e As EventArgs) Handles NumericUpDownCW2ndOverCurrent.Click
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' Last box of the 2nd group; with the same two fallbacks, an emptied UnderCurrent box ends at
    ''' Minimum before ViewPaintCW reads it.
    ''' </summary>
    Private Sub NumericUpDownCW2ndUnderCurrent_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCW2ndUnderCurrent.Leave

        If String.IsNullOrEmpty(NumericUpDownCW2ndUnderCurrent.Text) Then
            NumericUpDownCW2ndUnderCurrent.Text = (NumericUpDownCW2ndUnderCurrent.Minimum).ToString()
            NumericUpDownCW2ndUnderCurrent.Update()
        End If

        If NumericUpDownCW2ndUnderCurrent.Value = 0 Then
            NumericUpDownCW2ndUnderCurrent.Value = NumericUpDownCW2ndUnderCurrent.Minimum
            NumericUpDownCW2ndUnderCurrent.Update()
        End If

        ViewPaintCW()
    End Sub
    Private Sub NumericUpDownCW2ndUnderCurrent_Click(sender As Object, e As EventArgs) Handles NumericUpDownCW2ndUnderCurrent.Click
        ViewPaintCW()
    End Sub

#End Region

#Region "NumericUpDownCW 3rd"
    ''' <summary>
    ''' Angle boxes add a rounding stage after the two fallbacks. The value is snapped by
    ''' CommonLib.ToRoundIncrement against this control's Increment, forced to an unsigned whole
    ''' number and written back, and only then is the view redrawn.
    ''' </summary>
    Private Sub NumericUpDownCW3rdOverAngle_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCW3rdOverAngle.Leave
        ' Holds the Double result of the increment rounding; tmp1_cw below holds the UInt32 form
        ' that is actually stored back.
        Dim tmp_cw As Double = CDbl(0.0)
        Dim tmp1_cw As UInt32 = 0

        If String.IsNullOrEmpty(NumericUpDownCW3rdOverAngle.Text) Then
            NumericUpDownCW3rdOverAngle.Text = (NumericUpDownCW3rdOverAngle.Minimum).ToString()
            NumericUpDownCW3rdOverAngle.Update()
        End If

        If NumericUpDownCW3rdOverAngle.Value = 0 Then
            NumericUpDownCW3rdOverAngle.Value = NumericUpDownCW3rdOverAngle.Minimum
            NumericUpDownCW3rdOverAngle.Update()
        End If

        ' Runs after the fallbacks, so a box that was blank or zero is rounded starting from
        ' Minimum. Value and Increment are both Decimal and are converted to Double for this call.
        tmp_cw = CommonLib.ToRoundIncrement(CDbl(NumericUpDownCW3rdOverAngle.Value), CDbl(NumericUpDownCW3rdOverAngle.Increment()))

        ' CUInt rounds any fraction to the nearest integer with ties going to the even one, so
        ' 12.5 becomes 12 and 13.5 becomes 14. A negative result or one above UInt32.MaxValue
        ' raises OverflowException instead.
        tmp1_cw = CUInt(tmp_cw)

        ' The UInt32 widens to Decimal on assignment. NumericUpDown.Value throws
        ' ArgumentOutOfRangeException for a number outside Minimum to Maximum, so the rounded
        ' value has to stay inside that range. ValueChanged is raised only if the number actually
        ' differs from the current one.
        NumericUpDownCW3rdOverAngle.Value = tmp1_cw


        ' Redraw happens only after the whole-number value is stored, so the view never shows the
        ' unrounded entry from this path.
        ViewPaintCW()
    End Sub
    ''' <summary>
    ''' A click redraws with whatever value the box currently holds; rounding waits for Leave.
    ''' </summary>
    Private Sub NumericUpDownCW3rdOverAngle_Click(sender As Object, e As EventArgs) Handles NumericUpDownCW3rdOverAngle.Click
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' Mirrors the OverAngle handler for the lower angle limit, including the CUInt step, so on
    ''' normal exit this value is also whole and non-negative.
    ''' </summary>
    Private Sub NumericUpDownCW3rdUnderAngle_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCW3rdUnderAngle.Leave
        Dim tmp_cw As Double = CDbl(0.0)
        Dim tmp1_cw As UInt32 = 0

        If String.IsNullOrEmpty(NumericUpDownCW3rdUnderAngle.Text) Then
            NumericUpDownCW3rdUnderAngle.Text = (NumericUpDownCW3rdUnderAngle.Minimum).ToString()
            NumericUpDownCW3rdUnderAngle.Update()
        End If

        If NumericUpDownCW3rdUnderAngle.Value = 0 Then
            NumericUpDownCW3rdUnderAngle.Value = NumericUpDownCW3rdUnderAngle.Minimum
            NumericUpDownCW3rdUnderAngle.Update()
        End If

        ' Rounding uses this control's own Increment, so the upper and lower angle boxes snap to
        ' different steps if their Increments differ.
        tmp_cw = CommonLib.ToRoundIncrement(CDbl(NumericUpDownCW3rdUnderAngle.Value), CDbl(NumericUpDownCW3rdUnderAngle.Increment()))

        ' Worked case: a tmp_cw of 7.5 gives 8 and 6.5 gives 6, because ties go to the even
        ' integer.
        tmp1_cw = CUInt(tmp_cw)

        ' Writing back replaces any decimals the box showed with the whole number just computed.
        NumericUpDownCW3rdUnderAngle.Value = tmp1_cw

        ViewPaintCW()
    End Sub
    Private Sub NumericUpDownCW3rdUnderAngle_Click(sender As Object, e As EventArgs) Handles NumericUpDownCW3rdUnderAngle.Click
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' Time boxes take no rounding step and keep whatever decimal precision the control allows;
    ''' only the blank and zero fallbacks apply.
    ''' </summary>
    Private Sub NumericUpDownCW3rdOverTime_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCW3rdOverTime.Leave

        If String.IsNullOrEmpty(NumericUpDownCW3rdOverTime.Text) Then
            NumericUpDownCW3rdOverTime.Text = (NumericUpDownCW3rdOverTime.Minimum).ToString()
            NumericUpDownCW3rdOverTime.Update()
        End If

        If NumericUpDownCW3rdOverTime.Value = 0 Then
            NumericUpDownCW3rdOverTime.Value = NumericUpDownCW3rdOverTime.Minimum
            NumericUpDownCW3rdOverTime.Update()
        End If

        ViewPaintCW()
    End Sub
    Private Sub NumericUpDownCW3rdOverTime_Click(sender As Object, e As EventArgs) Handles NumericUpDownCW3rdOverTime.Click
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' Same fallback pair as OverTime of this group, followed by the redraw.
    ''' </summary>
    Private Sub NumericUpDownCW3rdUnderTime_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCW3rdUnderTime.Leave

        If String.IsNullOrEmpty(NumericUpDownCW3rdUnderTime.Text) Then
            NumericUpDownCW3rdUnderTime.Text = (NumericUpDownCW3rdUnderTime.Minimum).ToString()
            NumericUpDownCW3rdUnderTime.Update()
        End If

        If NumericUpDownCW3rdUnderTime.Value = 0 Then
            NumericUpDownCW3rdUnderTime.Value = NumericUpDownCW3rdUnderTime.Minimum
            NumericUpDownCW3rdUnderTime.Update()
        End If

        ViewPaintCW()
    End Sub
    Private Sub NumericUpDownCW3rdUnderTime_Click(sender As Object, e As EventArgs) Handles NumericUpDownCW3rdUnderTime.Click
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' Current limits are handled like the time limits: fallbacks only, with no snapping to
    ''' Increment.
    ''' </summary>
    Private Sub NumericUpDownCW3rdOverCurrent_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCW3rdOverCurrent.Leave

        If String.IsNullOrEmpty(NumericUpDownCW3rdOverCurrent.Text) Then
            NumericUpDownCW3rdOverCurrent.Text = (NumericUpDownCW3rdOverCurrent.Minimum).ToString()
            NumericUpDownCW3rdOverCurrent.Update()
        End If

        If NumericUpDownCW3rdOverCurrent.Value = 0 Then
            NumericUpDownCW3rdOverCurrent.Value = NumericUpDownCW3rdOverCurrent.Minimum
            NumericUpDownCW3rdOverCurrent.Update()
        End If

        ViewPaintCW()
    End Sub
    Private Sub NumericUpDownCW3rdOverCurrent_Click(sender As Object, e As EventArgs) Handles NumericUpDownCW3rdOverCurrent.Click
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' An emptied or zero UnderCurrent entry settles at Minimum here before anything is drawn.
    ''' </summary>
    Private Sub NumericUpDownCW3rdUnderCurrent_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCW3rdUnderCurrent.Leave

        If String.IsNullOrEmpty(NumericUpDownCW3rdUnderCurrent.Text) Then
            NumericUpDownCW3rdUnderCurrent.Text = (NumericUpDownCW3rdUnderCurrent.Minimum).ToString()
            NumericUpDownCW3rdUnderCurrent.Update()
        End If

        If NumericUpDownCW3rdUnderCurrent.Value = 0 Then
            NumericUpDownCW3rdUnderCurrent.Value = NumericUpDownCW3rdUnderCurrent.Minimum
            NumericUpDownCW3rdUnderCurrent.Update()
        End If


        ' Both fallbacks have run, so ViewPaintCW sees the final UnderCurrent value.
        ViewPaintCW()
    End Sub
    Private Sub NumericUpDownCW3rdUnderCurrent_Click(sender As Object, e As EventArgs) Handles NumericUpDownCW3rdUnderCurrent.Click
        ViewPaintCW()
    End Sub

#End Region

#Region "NumericUpDownCW 4th"
    ''' <summary>
    ''' The 4th group repeats the 3rd control for control, and this OverAngle handler rounds exactly
    ''' as the 3rd group's does.
    ''' </summary>
    Private Sub NumericUpDownCW4thOverAngle_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCW4thOverAngle.Leave
        Dim tmp_cw As Double = CDbl(0.0)
        Dim tmp1_cw As UInt32 = 0

        If String.IsNullOrEmpty(NumericUpDownCW4thOverAngle.Text) Then
            NumericUpDownCW4thOverAngle.Text = (NumericUpDownCW4thOverAngle.Minimum).ToString()
            NumericUpDownCW4thOverAngle.Update()
        End If

        If NumericUpDownCW4thOverAngle.Value = 0 Then
            NumericUpDownCW4thOverAngle.Value = NumericUpDownCW4thOverAngle.Minimum
            NumericUpDownCW4thOverAngle.Update()
        End If

        ' Snapping again uses this box's Increment after the zero fallback, so the fallback value
        ' is rounded too.
        tmp_cw = CommonLib.ToRoundIncrement(CDbl(NumericUpDownCW4thOverAngle.Value), CDbl(NumericUpDownCW4thOverAngle.Increment()))

        ' Fractions are dropped by round-half-to-even, and a negative input throws rather than
        ' wrapping.
        tmp1_cw = CUInt(tmp_cw)

        ' The stored number must lie within Minimum and Maximum, or the Value setter throws.
        NumericUpDownCW4thOverAngle.Value = tmp1_cw

        ViewPaintCW()
    End Sub
    Private Sub NumericUpDownCW4thOverAngle_Click(sender As Object, e As EventArgs) Handles NumericUpDownCW4thOverAngle.Click
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' Lower angle limit of the 4th group, with the same fallbacks, rounding and whole-number
    ''' write-back as its upper counterpart.
    ''' </summary>
    Private Sub NumericUpDownCW4thUnderAngle_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCW4thUnderAngle.Leave
        Dim tmp_cw As Double = CDbl(0.0)
        Dim tmp1_cw As UInt32 = 0

        If String.IsNullOrEmpty(NumericUpDownCW4thUnderAngle.Text) Then
            NumericUpDownCW4thUnderAngle.Text = (NumericUpDownCW4thUnderAngle.Minimum).ToString()
            NumericUpDownCW4thUnderAngle.Update()
        End If

        If NumericUpDownCW4thUnderAngle.Value = 0 Then
            NumericUpDownCW4thUnderAngle.Value = NumericUpDownCW4thUnderAngle.Minimum
            NumericUpDownCW4thUnderAngle.Update()
        End If

        ' Value first passes the blank and zero checks, so this call never starts from an empty
        ' box.
        tmp_cw = CommonLib.ToRoundIncrement(CDbl(NumericUpDownCW4thUnderAngle.Value), CDbl(NumericUpDownCW4thUnderAngle.Increment()))

        tmp1_cw = CUInt(tmp_cw)

        NumericUpDownCW4thUnderAngle.Value = tmp1_cw

        ViewPaintCW()
    End Sub
    Private Sub NumericUpDownCW4thUnderAngle_Click(sender As Object, e As EventArgs) Handles NumericUpDownCW4thUnderAngle.Click
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' Time limit of the 4th group; no conversion to UInt32, so fractional entries are preserved.
    ''' </summary>
    Private Sub NumericUpDownCW4thOverTime_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCW4thOverTime.Leave

        If String.IsNullOrEmpty(NumericUpDownCW4thOverTime.Text) Then
            NumericUpDownCW4thOverTime.Text = (NumericUpDownCW4thOverTime.Minimum).ToString()
            NumericUpDownCW4thOverTime.Update()
        End If

        If NumericUpDownCW4thOverTime.Value = 0 Then
            NumericUpDownCW4thOverTime.Value = NumericUpDownCW4thOverTime.Minimum
            NumericUpDownCW4thOverTime.Update()
        End If

        ViewPaintCW()
    End Sub
    Private Sub NumericUpDownCW4thOverTime_Click(sender As Object, e As EventArgs) Handles NumericUpDownCW4thOverTime.Click
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' Identical fallback pair; a box showing 0.00 counts as zero and is reset to Minimum.
    ''' </summary>
    Private Sub NumericUpDownCW4thUnderTime_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCW4thUnderTime.Leave

        If String.IsNullOrEmpty(NumericUpDownCW4thUnderTime.Text) Then
            NumericUpDownCW4thUnderTime.Text = (NumericUpDownCW4thUnderTime.Minimum).ToString()
            NumericUpDownCW4thUnderTime.Update()
        End If

        If NumericUpDownCW4thUnderTime.Value = 0 Then
            NumericUpDownCW4thUnderTime.Value = NumericUpDownCW4thUnderTime.Minimum
            NumericUpDownCW4thUnderTime.Update()
        End If


        ViewPaintCW()
    End Sub
    Private Sub NumericUpDownCW4thUnderTime_Click(sender As Object, e As EventArgs) Handles NumericUpDownCW4thUnderTime.Click
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' Over-current limit; normalization is limited to the blank and zero cases.
    ''' </summary>
    Private Sub NumericUpDownCW4thOverCurrent_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCW4thOverCurrent.Leave

        If String.IsNullOrEmpty(NumericUpDownCW4thOverCurrent.Text) Then
            NumericUpDownCW4thOverCurrent.Text = (NumericUpDownCW4thOverCurrent.Minimum).ToString()
            NumericUpDownCW4thOverCurrent.Update()
        End If

        If NumericUpDownCW4thOverCurrent.Value = 0 Then
            NumericUpDownCW4thOverCurrent.Value = NumericUpDownCW4thOverCurrent.Minimum
            NumericUpDownCW4thOverCurrent.Update()
        End If


        ViewPaintCW()
    End Sub
    Private Sub NumericUpDownCW4thOverCurrent_Click(sender As Object, e As EventArgs) Handles NumericUpDownCW4thOverCurrent.Click
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' Under-current limit of the 4th group, handled like its over-current partner.
    ''' </summary>
    Private Sub NumericUpDownCW4thUnderCurrent_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCW4thUnderCurrent.Leave

        If String.IsNullOrEmpty(NumericUpDownCW4thUnderCurrent.Text) Then
            NumericUpDownCW4thUnderCurrent.Text = (NumericUpDownCW4thUnderCurrent.Minimum).ToString()
            NumericUpDownCW4thUnderCurrent.Update()
        End If

        If NumericUpDownCW4thUnderCurrent.Value = 0 Then
            NumericUpDownCW4thUnderCurrent.Value = NumericUpDownCW4thUnderCurrent.Minimum
            NumericUpDownCW4thUnderCurrent.Update()
        End If


        ' Redraw follows normalization, as in every Leave handler of this file.
        ViewPaintCW()
    End Sub
    Private Sub NumericUpDownCW4thUnderCurrent_Click(sender As Object, e As EventArgs) Handles NumericUpDownCW4thUnderCurrent.Click
        ViewPaintCW()
    End Sub

#End Region

#Region "NumericUpDownCW 5th"
    ''' <summary>
    ''' The 5th group starts with the same angle logic: fallbacks, increment rounding, whole-number
    ''' write-back, redraw.
    ''' </summary>
    Private Sub NumericUpDownCW5thOverAngle_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCW5thOverAngle.Leave
        Dim tmp_cw As Double = CDbl(0.0)
        Dim tmp1_cw As UInt32 = 0

        If String.IsNullOrEmpty(NumericUpDownCW5thOverAngle.Text) Then
            NumericUpDownCW5thOverAngle.Text = (NumericUpDownCW5thOverAngle.Minimum).ToString()
            NumericUpDownCW5thOverAngle.Update()
        End If

        If NumericUpDownCW5thOverAngle.Value = 0 Then
            NumericUpDownCW5thOverAngle.Value = NumericUpDownCW5thOverAngle.Minimum
            NumericUpDownCW5thOverAngle.Update()
        End If

        ' Increment is read from this control, so changing the 5th group's step affects only these
        ' boxes.
        tmp_cw = CommonLib.ToRoundIncrement(CDbl(NumericUpDownCW5thOverAngle.Value), CDbl(NumericUpDownCW5thOverAngle.Increment()))

        ' A tmp_cw of 2.5 becomes 2 and 3.5 becomes 4 under CUInt's tie-to-even rule.
        tmp1_cw = CUInt(tmp_cw)

        ' Assigning the whole number overwrites the displayed text with it.
        NumericUpDownCW5thOverAngle.Value = tmp1_cw

        ViewPaintCW()
    End Sub
    Private Sub NumericUpDownCW5thOverAngle_Click(sender As Object, e As EventArgs) Handles NumericUpDownCW5thOverAngle.Click
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' Lower angle limit of the 5th group, processed like OverAngle.
    ''' </summary>
    Private Sub NumericUpDownCW5thUnderAngle_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCW5thUnderAngle.Leave
        Dim tmp_cw As Double = CDbl(0.0)
        Dim tmp1_cw As UInt32 = 0

        If String.IsNullOrEmpty(NumericUpDownCW5thUnderAngle.Text) Then
            NumericUpDownCW5thUnderAngle.Text = (NumericUpDownCW5thUnderAngle.Minimum).ToString()
            NumericUpDownCW5thUnderAngle.Update()
        End If

        If NumericUpDownCW5thUnderAngle.Value = 0 Then
            NumericUpDownCW5thUnderAngle.Value = NumericUpDownCW5thUnderAngle.Minimum
            NumericUpDownCW5thUnderAngle.Update()
        End If

        ' Rounding comes after the fallbacks, so an emptied box is snapped from Minimum, not from
        ' zero.
        tmp_cw = CommonLib.ToRoundIncrement(CDbl(NumericUpDownCW5thUnderAngle.Value), CDbl(NumericUpDownCW5thUnderAngle.Increment()))

        tmp1_cw = CUInt(tmp_cw)

        NumericUpDownCW5thUnderAngle.Value = tmp1_cw


        ViewPaintCW()
    End Sub
    Private Sub NumericUpDownCW5thUnderAngle_Click(sender As Object, e As EventArgs) Handles NumericUpDownCW5thUnderAngle.Click
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' Time boxes of the 5th group get only the fallbacks.
    ''' </summary>
    Private Sub NumericUpDownCW5thOverTime_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCW5thOverTime.Leave

        If String.IsNullOrEmpty(NumericUpDownCW5thOverTime.Text) Then
            NumericUpDownCW5thOverTime.Text = (NumericUpDownCW5thOverTime.Minimum).ToString()
            NumericUpDownCW5thOverTime.Update()
        End If

        If NumericUpDownCW5thOverTime.Value = 0 Then
            NumericUpDownCW5thOverTime.Value = NumericUpDownCW5thOverTime.Minimum
            NumericUpDownCW5thOverTime.Update()
        End If

        ViewPaintCW()
    End Sub
    Private Sub NumericUpDownCW5thOverTime_Click(sender As Object, e As EventArgs) Handles NumericUpDownCW5thOverTime.Click
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' Blank or zero under-time entries become Minimum before the redraw.
    ''' </summary>
    Private Sub NumericUpDownCW5thUnderTime_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCW5thUnderTime.Leave

        If String.IsNullOrEmpty(NumericUpDownCW5thUnderTime.Text) Then
            NumericUpDownCW5thUnderTime.Text = (NumericUpDownCW5thUnderTime.Minimum).ToString()
            NumericUpDownCW5thUnderTime.Update()
        End If

        If NumericUpDownCW5thUnderTime.Value = 0 Then
            NumericUpDownCW5thUnderTime.Value = NumericUpDownCW5thUnderTime.Minimum
            NumericUpDownCW5thUnderTime.Update()
        End If


        ViewPaintCW()
    End Sub
    Private Sub NumericUpDownCW5thUnderTime_Click(sender As Object, e As EventArgs) Handles NumericUpDownCW5thUnderTime.Click
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' Current values are not rounded to Increment; only blank and zero are replaced.
    ''' </summary>
    Private Sub NumericUpDownCW5thOverCurrent_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCW5thOverCurrent.Leave

        If String.IsNullOrEmpty(NumericUpDownCW5thOverCurrent.Text) Then
            NumericUpDownCW5thOverCurrent.Text = (NumericUpDownCW5thOverCurrent.Minimum).ToString()
            NumericUpDownCW5thOverCurrent.Update()
        End If

        If NumericUpDownCW5thOverCurrent.Value = 0 Then
            NumericUpDownCW5thOverCurrent.Value = NumericUpDownCW5thOverCurrent.Minimum
            NumericUpDownCW5thOverCurrent.Update()
        End If


        ViewPaintCW()
    End Sub
    Private Sub NumericUpDownCW5thOverCurrent_Click(sender As Object, e As EventArgs) Handles NumericUpDownCW5thOverCurrent.Click
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' Last box of the 5th group, with the same two fallbacks as the others.
    ''' </summary>
    Private Sub NumericUpDownCW5thUnderCurrent_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCW5thUnderCurrent.Leave

        If String.IsNullOrEmpty(NumericUpDownCW5thUnderCurrent.Text) Then
            NumericUpDownCW5thUnderCurrent.Text = (NumericUpDownCW5thUnderCurrent.Minimum).ToString()
            NumericUpDownCW5thUnderCurrent.Update()
        End If

        If NumericUpDownCW5thUnderCurrent.Value = 0 Then
            NumericUpDownCW5thUnderCurrent.Value = NumericUpDownCW5thUnderCurrent.Minimum
            NumericUpDownCW5thUnderCurrent.Update()
        End If


        ViewPaintCW()
    End Sub
    Private Sub NumericUpDownCW5thUnderCurrent_Click(sender As Object, e As EventArgs) Handles NumericUpDownCW5thUnderCurrent.Click
        ViewPaintCW()
    End Sub

#End Region

#Region "NumericUpDownCW 6th"
    ''' <summary>
    ''' The 6th group repeats the angle handling of the earlier groups for its upper angle limit.
    ''' </summary>
    Private Sub NumericUpDownCW6thOverAngle_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCW6thOverAngle.Leave
        Dim tmp_cw As Double = CDbl(0.0)
        Dim tmp1_cw As UInt32 = 0

        If String.IsNullOrEmpty(NumericUpDownCW6thOverAngle.Text) Then
            NumericUpDownCW6thOverAngle.Text = (NumericUpDownCW6thOverAngle.Minimum).ToString()
            NumericUpDownCW6thOverAngle.Update()
        End If

        If NumericUpDownCW6thOverAngle.Value = 0 Then
            NumericUpDownCW6thOverAngle.Value = NumericUpDownCW6thOverAngle.Minimum
            NumericUpDownCW6thOverAngle.Update()
        End If

        ' This box's Increment decides the step used for snapping.
        tmp_cw = CommonLib.ToRoundIncrement(CDbl(NumericUpDownCW6thOverAngle.Value), CDbl(NumericUpDownCW6thOverAngle.Increment()))

        tmp1_cw = CUInt(tmp_cw)

        NumericUpDownCW6thOverAngle.Value = tmp1_cw

        ViewPaintCW()
    End Sub
    Private Sub NumericUpDownCW6thOverAngle_Click(sender As Object, e As EventArgs) Handles NumericUpDownCW6thOverAngle.Click
        ViewPaintCW()
    End Sub

    Private Sub NumericUpDownCW6thUnderAngle_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCW6thUnderAngle.Leave
        Dim tmp_cw As Double = CDbl(0.0)
        Dim tmp1_cw As UInt32 = 0

        If String.IsNullOrEmpty(NumericUpDownCW6thUnderAngle.Text) Then
            NumericUpDownCW6thUnderAngle.Text = (NumericUpDownCW6thUnderAngle.Minimum).ToString()
            NumericUpDownCW6thUnderAngle.Update()
        End If

        If NumericUpDownCW6thUnderAngle.Value = 0 Then
            NumericUpDownCW6thUnderAngle.Value = NumericUpDownCW6thUnderAngle.Minimum
            NumericUpDownCW6thUnderAngle.Update()
        End If


        ' The lower angle limit is snapped the same way, after its own blank and zero checks.
        tmp_cw = CommonLib.ToRoundIncrement(CDbl(NumericUpDownCW6thUnderAngle.Value), CDbl(NumericUpDownCW6thUnderAngle.Increment()))

        ' The UInt32 conversion rejects negative results with OverflowException.
        tmp1_cw = CUInt(tmp_cw)

        ' The rounded whole number replaces the box's value, subject to the Minimum-to-Maximum
        ' range check.
        NumericUpDownCW6thUnderAngle.Value = tmp1_cw


        ViewPaintCW()
    End Sub
    Private Sub NumericUpDownCW6thUnderAngle_Click(sender As Object, e As EventArgs) Handles NumericUpDownCW6thUnderAngle.Click
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' Time limit of the 6th group; decimal precision kept, fallbacks only.
    ''' </summary>
    Private Sub NumericUpDownCW6thOverTime_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCW6thOverTime.Leave

        If String.IsNullOrEmpty(NumericUpDownCW6thOverTime.Text) Then
            NumericUpDownCW6thOverTime.Text = (NumericUpDownCW6thOverTime.Minimum).ToString()
            NumericUpDownCW6thOverTime.Update()
        End If

        If NumericUpDownCW6thOverTime.Value = 0 Then
            NumericUpDownCW6thOverTime.Value = NumericUpDownCW6thOverTime.Minimum
            NumericUpDownCW6thOverTime.Update()
        End If

        ViewPaintCW()
    End Sub
    Private Sub NumericUpDownCW6thOverTime_Click(sender As Object, e As EventArgs) Handles NumericUpDownCW6thOverTime.Click
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' Same fallback pair for the lower time limit.
    ''' </summary>
    Private Sub NumericUpDownCW6thUnderTime_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCW6thUnderTime.Leave

        If String.IsNullOrEmpty(NumericUpDownCW6thUnderTime.Text) Then
            NumericUpDownCW6thUnderTime.Text = (NumericUpDownCW6thUnderTime.Minimum).ToString()
            NumericUpDownCW6thUnderTime.Update()
        End If

        If NumericUpDownCW6thUnderTime.Value = 0 Then
            NumericUpDownCW6thUnderTime.Value = NumericUpDownCW6thUnderTime.Minimum
            NumericUpDownCW6thUnderTime.Update()
        End If


        ViewPaintCW()
    End Sub
    Private Sub NumericUpDownCW6thUnderTime_Click(sender As Object, e As EventArgs) Handles NumericUpDownCW6thUnderTime.Click
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' Over-current of the 6th group, normalized only for blank or zero.
    ''' </summary>
    Private Sub NumericUpDownCW6thOverCurrent_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCW6thOverCurrent.Leave

        If String.IsNullOrEmpty(NumericUpDownCW6thOverCurrent.Text) Then
            NumericUpDownCW6thOverCurrent.Text = (NumericUpDownCW6thOverCurrent.Minimum).ToString()
            NumericUpDownCW6thOverCurrent.Update()
        End If

        If NumericUpDownCW6thOverCurrent.Value = 0 Then
            NumericUpDownCW6thOverCurrent.Value = NumericUpDownCW6thOverCurrent.Minimum
            NumericUpDownCW6thOverCurrent.Update()
        End If


        ViewPaintCW()
    End Sub
    Private Sub NumericUpDownCW6thOverCurrent_Click(sender As Object, e As EventArgs) Handles NumericUpDownCW6thOverCurrent.Click
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' Under-current of the 6th group; an emptied box ends at Minimum.
    ''' </summary>
    Private Sub NumericUpDownCW6thUnderCurrent_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCW6thUnderCurrent.Leave

        If String.IsNullOrEmpty(NumericUpDownCW6thUnderCurrent.Text) Then
            NumericUpDownCW6thUnderCurrent.Text = (NumericUpDownCW6thUnderCurrent.Minimum).ToString()
            NumericUpDownCW6thUnderCurrent.Update()
        End If

        If NumericUpDownCW6thUnderCurrent.Value = 0 Then
            NumericUpDownCW6thUnderCurrent.Value = NumericUpDownCW6thUnderCurrent.Minimum
            NumericUpDownCW6thUnderCurrent.Update()
        End If


        ViewPaintCW()
    End Sub
    Private Sub NumericUpDownCW6thUnderCurrent_Click(sender As Object, e As EventArgs) Handles NumericUpDownCW6thUnderCurrent.Click
        ViewPaintCW()
    End Sub

#End Region

#Region "NumericUpDownCW 7th"
    ''' <summary>
    ''' The 7th and final group uses the same angle handling: fallbacks, snap to Increment,
    ''' whole-number write-back, redraw.
    ''' </summary>
    Private Sub NumericUpDownCW7thOverAngle_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCW7thOverAngle.Leave
        Dim tmp_cw As Double = CDbl(0.0)
        Dim tmp1_cw As UInt32 = 0

        If String.IsNullOrEmpty(NumericUpDownCW7thOverAngle.Text) Then
            NumericUpDownCW7thOverAngle.Text = (NumericUpDownCW7thOverAngle.Minimum).ToString()
            NumericUpDownCW7thOverAngle.Update()
        End If

        If NumericUpDownCW7thOverAngle.Value = 0 Then
            NumericUpDownCW7thOverAngle.Value = NumericUpDownCW7thOverAngle.Minimum
            NumericUpDownCW7thOverAngle.Update()
        End If

        ' The snapped Double is computed from the already-normalized Value.
        tmp_cw = CommonLib.ToRoundIncrement(CDbl(NumericUpDownCW7thOverAngle.Value), CDbl(NumericUpDownCW7thOverAngle.Increment()))

        ' Half-way cases round to the even integer here as in every angle handler.
        tmp1_cw = CUInt(tmp_cw)

        ' Storing back triggers ValueChanged only if the whole number differs from the current
        ' value.
        NumericUpDownCW7thOverAngle.Value = tmp1_cw

        ViewPaintCW()
    End Sub
    Private Sub NumericUpDownCW7thOverAngle_Click(sender As Object, e As EventArgs) Handles NumericUpDownCW7thOverAngle.Click
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' Lower angle limit of the 7th group, handled like OverAngle.
    ''' </summary>
    Private Sub NumericUpDownCW7thUnderAngle_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCW7thUnderAngle.Leave
        Dim tmp_cw As Double = CDbl(0.0)
        Dim tmp1_cw As UInt32 = 0

        If String.IsNullOrEmpty(NumericUpDownCW7thUnderAngle.Text) Then
            NumericUpDownCW7thUnderAngle.Text = (NumericUpDownCW7thUnderAngle.Minimum).ToString()
            NumericUpDownCW7thUnderAngle.Update()
        End If

        If NumericUpDownCW7thUnderAngle.Value = 0 Then
            NumericUpDownCW7thUnderAngle.Value = NumericUpDownCW7thUnderAngle.Minimum
            NumericUpDownCW7thUnderAngle.Update()
        End If


        ' Rounding follows the fallbacks, so a cleared box is snapped starting from Minimum.
        tmp_cw = CommonLib.ToRoundIncrement(CDbl(NumericUpDownCW7thUnderAngle.Value), CDbl(NumericUpDownCW7thUnderAngle.Increment()))

        tmp1_cw = CUInt(tmp_cw)

        ' The stored value is the whole-number form, so any decimals typed into this box are lost
        ' on Leave.
        NumericUpDownCW7thUnderAngle.Value = tmp1_cw


        ViewPaintCW()
    End Sub
    Private Sub NumericUpDownCW7thUnderAngle_Click(sender As Object, e As EventArgs) Handles NumericUpDownCW7thUnderAngle.Click
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' Time limits of the 7th group receive only the blank and zero fallbacks.
    ''' </summary>
    Private Sub NumericUpDownCW7thOverTime_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCW7thOverTime.Leave

        If String.IsNullOrEmpty(NumericUpDownCW7thOverTime.Text) Then
            NumericUpDownCW7thOverTime.Text = (NumericUpDownCW7thOverTime.Minimum).ToString()
            NumericUpDownCW7thOverTime.Update()
        End If

        If NumericUpDownCW7thOverTime.Value = 0 Then
            NumericUpDownCW7thOverTime.Value = NumericUpDownCW7thOverTime.Minimum
            NumericUpDownCW7thOverTime.Update()
        End If

        ViewPaintCW()
    End Sub
    Private Sub NumericUpDownCW7thOverTime_Click(sender As Object, e As EventArgs) Handles NumericUpDownCW7thOverTime.Click
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' Lower time limit; a zero entry becomes Minimum before ViewPaintCW reads it.
    ''' </summary>
    Private Sub NumericUpDownCW7thUnderTime_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCW7thUnderTime.Leave

        If String.IsNullOrEmpty(NumericUpDownCW7thUnderTime.Text) Then
            NumericUpDownCW7thUnderTime.Text = (NumericUpDownCW7thUnderTime.Minimum).ToString()
            NumericUpDownCW7thUnderTime.Update()
        End If

        If NumericUpDownCW7thUnderTime.Value = 0 Then
            NumericUpDownCW7thUnderTime.Value = NumericUpDownCW7thUnderTime.Minimum
            NumericUpDownCW7thUnderTime.Update()
        End If


        ViewPaintCW()
    End Sub
    Private Sub NumericUpDownCW7thUnderTime_Click(sender As Object, e As EventArgs) Handles NumericUpDownCW7thUnderTime.Click
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' Over-current limit of the 7th group, with no rounding applied.
    ''' </summary>
    Private Sub NumericUpDownCW7thOverCurrent_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCW7thOverCurrent.Leave

        If String.IsNullOrEmpty(NumericUpDownCW7thOverCurrent.Text) Then
            NumericUpDownCW7thOverCurrent.Text = (NumericUpDownCW7thOverCurrent.Minimum).ToString()
            NumericUpDownCW7thOverCurrent.Update()
        End If

        If NumericUpDownCW7thOverCurrent.Value = 0 Then
            NumericUpDownCW7thOverCurrent.Value = NumericUpDownCW7thOverCurrent.Minimum
            NumericUpDownCW7thOverCurrent.Update()
        End If


        ViewPaintCW()
    End Sub
    Private Sub NumericUpDownCW7thOverCurrent_Click(sender As Object, e As EventArgs) Handles NumericUpDownCW7thOverCurrent.Click
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' Final under-current box, normalized like the other current limits.
    ''' </summary>
    Private Sub NumericUpDownCW7thUnderCurrent_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCW7thUnderCurrent.Leave

        If String.IsNullOrEmpty(NumericUpDownCW7thUnderCurrent.Text) Then
            NumericUpDownCW7thUnderCurrent.Text = (NumericUpDownCW7thUnderCurrent.Minimum).ToString()
            NumericUpDownCW7thUnderCurrent.Update()
        End If

        If NumericUpDownCW7thUnderCurrent.Value = 0 Then
            NumericUpDownCW7thUnderCurrent.Value = NumericUpDownCW7thUnderCurrent.Minimum
            NumericUpDownCW7thUnderCurrent.Update()
        End If


        ' The redraw comes after the fallbacks so the view shows the corrected value.
        ViewPaintCW()
    End Sub
    ''' <summary>
    ''' As with every Click handler here, only a redraw happens, with no validation of the entry.
    ''' </summary>
    Private Sub NumericUpDownCW7thUnderCurrent_Click(sender As Object, e As EventArgs) Handles NumericUpDownCW7thUnderCurrent.Click
        ViewPaintCW()
    End Sub

#End Region

End Class
