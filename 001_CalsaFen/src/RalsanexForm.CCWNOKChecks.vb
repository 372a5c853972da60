' Keeps each threshold NumericUpDown on the CW and CCW step panels in line with its check box and
' with that step's condition combo, then repaints the matching view. Each threshold handler works
' out one Enabled value from two inputs read when the event fires: the box's Checked state and the
' text of the step's ComboBox...Condition. A limit can be edited only when it is ticked and is not
' the quantity the step's own condition already uses. Angle limits give way to the angle
' condition, time limits to the time condition, and both current limits give way to either current
' condition. CW handlers end with ViewPaintCW and CCW handlers with ViewPaintCCW, clutch boxes
' included, so every toggle ends in a repaint of its side.
Imports System.IO.Ports
Imports System.Resources

Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

#Region "Form Event Handlers"

#Region "Form Controls Event Handlers"
    ''' <summary>
    ''' The net rule is that the CW 7th under-angle box is enabled only when this check box is
    ''' ticked and the CW 7th condition text is not LIST_ITEM_ANGLE. For example, ticked with the
    ''' condition showing LIST_ITEM_TIME gives Enabled = True, and ticked with LIST_ITEM_ANGLE falls
    ''' to the outer Else and gives False. VB's And does not short-circuit, so the combo text is
    ''' read even when the box is unticked.
    ''' </summary>
    Private Sub CheckBoxCW7thUnderAngle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW7thUnderAngle.CheckedChanged
        'if enabled, but if condition is angle
        If CheckBoxCW7thUnderAngle.Checked And ComboBoxCW7thCondition.Text.Equals(LIST_ITEM_ANGLE) = False Then
            If ComboBoxCW7thCondition.Text.Equals(LIST_ITEM_ANGLE) Then
                NumericUpDownCW7thUnderAngle.Enabled = False
            Else
                ' This is where a ticked limit becomes editable. String.Equals compares ordinally
                ' and is case-sensitive, so combo text that differs from LIST_ITEM_ANGLE only in
                ' letter case counts as a different condition and still enables the box.
                NumericUpDownCW7thUnderAngle.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCW7thUnderAngle.Enabled = False
        End If
        ' Runs on both paths and after Enabled is assigned, so the CW repaint happens only once
        ' this control's state is final. WinForms also raises CheckedChanged when Checked is set
        ' from code, so loading settings into the box repaints as well.
        ViewPaintCW()
    End Sub
    ''' <summary>
    ''' Time limits use LIST_ITEM_TIME as the excluded condition instead of the angle item. If CW
    ''' 7th is ticked with the condition showing LIST_ITEM_ANGLE, the over-time box is enabled. If
    ''' the condition shows LIST_ITEM_TIME, the box stays disabled whether the check box is ticked
    ''' or not.
    ''' </summary>
    Private Sub CheckBoxCW7thOverTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW7thOverTime.CheckedChanged
        'if enabled, but if condition is time
        If CheckBoxCW7thOverTime.Checked And ComboBoxCW7thCondition.Text.Equals(LIST_ITEM_TIME) = False Then
            If ComboBoxCW7thCondition.Text.Equals(LIST_ITEM_TIME) Then
                NumericUpDownCW7thOverTime.Enabled = False
            Else
                ' This is reached only when the box is ticked and the condition is something other
                ' than LIST_ITEM_TIME.
                NumericUpDownCW7thOverTime.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCW7thOverTime.Enabled = False
        End If
        ' Refreshes the CW side after the over-time box settles. Both the ticked and unticked
        ' paths end here.
        ViewPaintCW()
    End Sub
    ''' <summary>
    ''' Uses the same test as the over-time handler, so both CW 7th time limits share one rule and
    ''' are disabled together whenever the condition is LIST_ITEM_TIME, whatever either check box
    ''' shows.
    ''' </summary>
    Private Sub CheckBoxCW7thUnderTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW7thUnderTime.CheckedChanged
        'if enabled, but if condition is time
        If CheckBoxCW7thUnderTime.Checked And ComboBoxCW7thCondition.Text.Equals(LIST_ITEM_TIME) = False Then
            If ComboBoxCW7thCondition.Text.Equals(LIST_ITEM_TIME) Then
                NumericUpDownCW7thUnderTime.Enabled = False
            Else
                ' A ticked under-time limit becomes editable here. An empty combo text matches no
                ' list item, so with nothing selected a ticked box is enabled.
                NumericUpDownCW7thUnderTime.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCW7thUnderTime.Enabled = False
        End If
        ' Unticking still repaints, so the CW view also reflects a limit being switched off.
        ViewPaintCW()
    End Sub
    ''' <summary>
    ''' Current limits exclude two conditions, not one. The over-current box can be enabled only if
    ''' the combo text equals neither LIST_ITEM_OVER_CURRENT nor LIST_ITEM_UNDER_CURRENT. For
    ''' example, ticked with the condition LIST_ITEM_UNDER_CURRENT gives False, and ticked with
    ''' LIST_ITEM_ANGLE gives True.
    ''' </summary>
    Private Sub CheckBoxCW7thOverCurrent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW7thOverCurrent.CheckedChanged
        'if enabled, but if condition is over/under current
        If CheckBoxCW7thOverCurrent.Checked And (ComboBoxCW7thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) = False And ComboBoxCW7thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) = False) Then
            If ComboBoxCW7thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Then
                NumericUpDownCW7thOverCurrent.Enabled = False
            Else
                ' This is reached only when the box is ticked and the condition is neither current
                ' item, so either current condition keeps both current limits locked.
                NumericUpDownCW7thOverCurrent.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCW7thOverCurrent.Enabled = False
        End If
        ' Repaints the CW side once the over-current Enabled value is set.
        ViewPaintCW()
    End Sub
    ''' <summary>
    ''' Mirrors the over-current handler and uses the same pair of excluded items. A step whose
    ''' condition is over current therefore also cannot edit its under-current limit, and the
    ''' reverse holds as well.
    ''' </summary>
    Private Sub CheckBoxCW7thUnderCurrent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW7thUnderCurrent.CheckedChanged
        'if enabled, but if condition is over/under current
        If CheckBoxCW7thUnderCurrent.Checked And (ComboBoxCW7thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) = False And ComboBoxCW7thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) = False) Then
            If ComboBoxCW7thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                NumericUpDownCW7thUnderCurrent.Enabled = False
            Else
                ' Only when the box is ticked and the condition is not a current item does the
                ' under-current value become editable.
                NumericUpDownCW7thUnderCurrent.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCW7thUnderCurrent.Enabled = False
        End If
        ' Final step on both branches, matching the other CW handlers.
        ViewPaintCW()
    End Sub
    ''' <summary>
    ''' Repaints the CCW view when the CCW 1st clutch box changes. Unlike the threshold handlers it
    ''' reads no condition combo and sets no Enabled state.
    ''' </summary>
    Private Sub CheckBoxCCW1stClutch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW1stClutch.CheckedChanged
        If CheckBoxCCW1stClutch.Checked Then

        Else

        End If
        ' This call is the handler's only visible result and runs for both ticked and unticked
        ' states.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' From here on, every CCW step applies the same rules as the CW handlers, but with its own
    ''' step's check boxes, combo and numeric boxes. For the CCW 1st over-angle box the result is
    ''' Enabled when it is ticked and ComboBoxCCW1stCondition is not LIST_ITEM_ANGLE, and False
    ''' otherwise.
    ''' </summary>
    Private Sub CheckBoxCCW1stOverAngle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW1stOverAngle.CheckedChanged
        'if enabled, but if condition is angle
        If CheckBoxCCW1stOverAngle.Checked And ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_ANGLE) = False Then
            If ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_ANGLE) Then
                NumericUpDownCCW1stOverAngle.Enabled = False
            Else
                ' Makes the over-angle limit editable for a ticked box whose step is not driven by
                ' angle.
                NumericUpDownCCW1stOverAngle.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCCW1stOverAngle.Enabled = False
        End If
        ' CCW handlers call ViewPaintCCW rather than ViewPaintCW, so only the CCW side is
        ' repainted.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' Shares its rule with CCW 1st over-angle, so with the condition LIST_ITEM_ANGLE both angle
    ''' limits of this step stay disabled even when ticked.
    ''' </summary>
    Private Sub CheckBoxCCW1stUnderAngle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW1stUnderAngle.CheckedChanged
        'if enabled, but if condition is angle
        If CheckBoxCCW1stUnderAngle.Checked And ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_ANGLE) = False Then
            If ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_ANGLE) Then
                NumericUpDownCCW1stUnderAngle.Enabled = False
            Else
                ' Ticked and not angle-driven, so the under-angle limit is editable.
                NumericUpDownCCW1stUnderAngle.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCCW1stUnderAngle.Enabled = False
        End If
        ' Repaints after the under-angle state is final.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' CCW 1st over-time is excluded by LIST_ITEM_TIME. For example, ticked with the condition
    ''' LIST_ITEM_OVER_CURRENT gives True.
    ''' </summary>
    Private Sub CheckBoxCCW1stOverTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW1stOverTime.CheckedChanged
        'if enabled, but if condition is time
        If CheckBoxCCW1stOverTime.Checked And ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_TIME) = False Then
            If ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_TIME) Then
                NumericUpDownCCW1stOverTime.Enabled = False
            Else
                ' Reached only for a ticked box on a step whose condition is not time.
                NumericUpDownCCW1stOverTime.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCCW1stOverTime.Enabled = False
        End If
        ' Repaints the CCW view for both outcomes.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' Uses the same rule as CCW 1st over-time. Unticking always ends with Enabled = False,
    ''' whatever the condition.
    ''' </summary>
    Private Sub CheckBoxCCW1stUnderTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW1stUnderTime.CheckedChanged
        'if enabled, but if condition is time
        If CheckBoxCCW1stUnderTime.Checked And ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_TIME) = False Then
            If ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_TIME) Then
                NumericUpDownCCW1stUnderTime.Enabled = False
            Else
                ' Enables the ticked under-time limit when time is not this step's condition.
                NumericUpDownCCW1stUnderTime.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCCW1stUnderTime.Enabled = False
        End If
        ' The CCW side is repainted after the change.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' Excludes both current items for CCW 1st. With the condition LIST_ITEM_OVER_CURRENT or
    ''' LIST_ITEM_UNDER_CURRENT the over-current box is disabled; with any other text a ticked box
    ''' is enabled.
    ''' </summary>
    Private Sub CheckBoxCCW1stOverCurrent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW1stOverCurrent.CheckedChanged
        'if enabled, but if condition is over/under current
        If CheckBoxCCW1stOverCurrent.Checked And (ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) = False And ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) = False) Then
            If ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Then
                NumericUpDownCCW1stOverCurrent.Enabled = False
            Else
                ' Only a ticked box on a step without a current condition gets here.
                NumericUpDownCCW1stOverCurrent.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCCW1stOverCurrent.Enabled = False
        End If
        ' Repaint follows the Enabled update.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' Mirrors the CCW 1st over-current handler, so the two current limits of this step are locked
    ''' together by either current condition.
    ''' </summary>
    Private Sub CheckBoxCCW1stUnderCurrent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW1stUnderCurrent.CheckedChanged
        'if enabled, but if condition is over/under current
        If CheckBoxCCW1stUnderCurrent.Checked And (ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) = False And ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) = False) Then
            If ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                NumericUpDownCCW1stUnderCurrent.Enabled = False
            Else
                ' Enables the ticked under-current limit for non-current conditions.
                NumericUpDownCCW1stUnderCurrent.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCCW1stUnderCurrent.Enabled = False
        End If
        ' Ends the CCW 1st threshold handlers with the same CCW repaint.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' Like the 1st-step clutch handler, the CCW 2nd clutch box only triggers a CCW repaint and
    ''' changes no other control.
    ''' </summary>
    Private Sub CheckBoxCCW2ndClutch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW2ndClutch.CheckedChanged
        If CheckBoxCCW2ndClutch.Checked Then

        Else

        End If
        ' Runs for both the ticked and unticked states.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' CCW 2nd over-angle follows the angle rule against ComboBoxCCW2ndCondition. For example,
    ''' ticked with the condition LIST_ITEM_TIME gives Enabled = True.
    ''' </summary>
    Private Sub CheckBoxCCW2ndOverAngle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW2ndOverAngle.CheckedChanged
        'if enabled, but if condition is angle
        If CheckBoxCCW2ndOverAngle.Checked And ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_ANGLE) = False Then
            If ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_ANGLE) Then
                NumericUpDownCCW2ndOverAngle.Enabled = False
            Else
                ' Editable only for a ticked box on a step whose condition is not angle.
                NumericUpDownCCW2ndOverAngle.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCCW2ndOverAngle.Enabled = False
        End If
        ' Repaints the CCW view afterwards.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' Shares the angle exclusion with CCW 2nd over-angle.
    ''' </summary>
    Private Sub CheckBoxCCW2ndUnderAngle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW2ndUnderAngle.CheckedChanged
        'if enabled, but if condition is angle
        If CheckBoxCCW2ndUnderAngle.Checked And ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_ANGLE) = False Then
            If ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_ANGLE) Then
                NumericUpDownCCW2ndUnderAngle.Enabled = False
            Else
                ' Ticked and not angle-driven, so the value can be edited.
                NumericUpDownCCW2ndUnderAngle.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCCW2ndUnderAngle.Enabled = False
        End If
        ' CCW repaint after the update.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' CCW 2nd over-time is disabled when ComboBoxCCW2ndCondition shows LIST_ITEM_TIME or when the
    ''' box is unticked.
    ''' </summary>
    Private Sub CheckBoxCCW2ndOverTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW2ndOverTime.CheckedChanged
        'if enabled, but if condition is time
        If CheckBoxCCW2ndOverTime.Checked And ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_TIME) = False Then
            If ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_TIME) Then
                NumericUpDownCCW2ndOverTime.Enabled = False
            Else
                ' Enables the over-time value for a ticked, non-time step.
                NumericUpDownCCW2ndOverTime.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCCW2ndOverTime.Enabled = False
        End If
        ' Repaint follows on both branches.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' Uses the same test as CCW 2nd over-time, so both time limits of this step switch off
    ''' together under a time condition.
    ''' </summary>
    Private Sub CheckBoxCCW2ndUnderTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW2ndUnderTime.CheckedChanged
        'if enabled, but if condition is time
        If CheckBoxCCW2ndUnderTime.Checked And ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_TIME) = False Then
            If ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_TIME) Then
                NumericUpDownCCW2ndUnderTime.Enabled = False
            Else
                ' A ticked under-time limit on a non-time step becomes editable.
                NumericUpDownCCW2ndUnderTime.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCCW2ndUnderTime.Enabled = False
        End If
        ' CCW view refresh.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' Either current condition on CCW 2nd locks this box. For example, ticked with
    ''' LIST_ITEM_UNDER_CURRENT gives False.
    ''' </summary>
    Private Sub CheckBoxCCW2ndOverCurrent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW2ndOverCurrent.CheckedChanged
        'if enabled, but if condition is over/under current
        If CheckBoxCCW2ndOverCurrent.Checked And (ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) = False And ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) = False) Then
            If ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Then
                NumericUpDownCCW2ndOverCurrent.Enabled = False
            Else
                ' Reached for a ticked box whose step condition is neither current item.
                NumericUpDownCCW2ndOverCurrent.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCCW2ndOverCurrent.Enabled = False
        End If
        ' Repaints after the Enabled value is set.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' Shares the two-item current exclusion with CCW 2nd over-current.
    ''' </summary>
    Private Sub CheckBoxCCW2ndUnderCurrent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW2ndUnderCurrent.CheckedChanged
        'if enabled, but if condition is over/under current
        If CheckBoxCCW2ndUnderCurrent.Checked And (ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) = False And ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) = False) Then
            If ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                NumericUpDownCCW2ndUnderCurrent.Enabled = False
            Else
                ' Enables the ticked under-current limit.
                NumericUpDownCCW2ndUnderCurrent.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCCW2ndUnderCurrent.Enabled = False
        End If
        ' Closes the CCW 2nd handlers with a repaint.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' The CCW 3rd clutch box, like the others, only leads to a CCW repaint.
    ''' </summary>
    Private Sub CheckBoxCCW3rdClutch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW3rdClutch.CheckedChanged
        If CheckBoxCCW3rdClutch.Checked Then

        Else

        End If
        ' Repaint on every toggle.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' Angle rule applied to the CCW 3rd step and its own combo. Other steps' conditions have no
    ''' effect here.
    ''' </summary>
    Private Sub CheckBoxCCW3rdOverAngle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW3rdOverAngle.CheckedChanged
        'if enabled, but if condition is angle
        If CheckBoxCCW3rdOverAngle.Checked And ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_ANGLE) = False Then
            If ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_ANGLE) Then
                NumericUpDownCCW3rdOverAngle.Enabled = False
            Else
                ' Ticked box on a step whose condition is not angle.
                NumericUpDownCCW3rdOverAngle.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCCW3rdOverAngle.Enabled = False
        End If
        ' CCW repaint.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' Shares its rule with CCW 3rd over-angle.
    ''' </summary>
    Private Sub CheckBoxCCW3rdUnderAngle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW3rdUnderAngle.CheckedChanged
        'if enabled, but if condition is angle
        If CheckBoxCCW3rdUnderAngle.Checked And ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_ANGLE) = False Then
            If ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_ANGLE) Then
                NumericUpDownCCW3rdUnderAngle.Enabled = False
            Else
                ' The under-angle value becomes editable.
                NumericUpDownCCW3rdUnderAngle.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCCW3rdUnderAngle.Enabled = False
        End If
        ' Repaint after the update.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' Time rule for CCW 3rd. With the condition LIST_ITEM_TIME the box stays disabled even when
    ''' ticked.
    ''' </summary>
    Private Sub CheckBoxCCW3rdOverTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW3rdOverTime.CheckedChanged
        'if enabled, but if condition is time
        If CheckBoxCCW3rdOverTime.Checked And ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_TIME) = False Then
            If ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_TIME) Then
                NumericUpDownCCW3rdOverTime.Enabled = False
            Else
                ' A ticked box on a non-time step.
                NumericUpDownCCW3rdOverTime.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCCW3rdOverTime.Enabled = False
        End If
        ' CCW repaint on both paths.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' Same exclusion as CCW 3rd over-time.
    ''' </summary>
    Private Sub CheckBoxCCW3rdUnderTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW3rdUnderTime.CheckedChanged
        'if enabled, but if condition is time
        If CheckBoxCCW3rdUnderTime.Checked And ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_TIME) = False Then
            If ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_TIME) Then
                NumericUpDownCCW3rdUnderTime.Enabled = False
            Else
                ' The under-time value becomes editable.
                NumericUpDownCCW3rdUnderTime.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCCW3rdUnderTime.Enabled = False
        End If
        ' Refreshes the CCW side.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' Both current items lock CCW 3rd over-current. Ticked with LIST_ITEM_ANGLE gives True.
    ''' </summary>
    Private Sub CheckBoxCCW3rdOverCurrent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW3rdOverCurrent.CheckedChanged
        'if enabled, but if condition is over/under current
        If CheckBoxCCW3rdOverCurrent.Checked And (ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) = False And ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) = False) Then
            If ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Then
                NumericUpDownCCW3rdOverCurrent.Enabled = False
            Else
                ' Reached only when the step's condition is not current.
                NumericUpDownCCW3rdOverCurrent.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCCW3rdOverCurrent.Enabled = False
        End If
        ' Repaint follows.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' Mirrors CCW 3rd over-current, so the two current limits share one lock.
    ''' </summary>
    Private Sub CheckBoxCCW3rdUnderCurrent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW3rdUnderCurrent.CheckedChanged
        'if enabled, but if condition is over/under current
        If CheckBoxCCW3rdUnderCurrent.Checked And (ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) = False And ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) = False) Then
            If ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                NumericUpDownCCW3rdUnderCurrent.Enabled = False
            Else
                ' The under-current value becomes editable.
                NumericUpDownCCW3rdUnderCurrent.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCCW3rdUnderCurrent.Enabled = False
        End If
        ' Ends the CCW 3rd handlers.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' The CCW 4th clutch toggle triggers only the CCW repaint.
    ''' </summary>
    Private Sub CheckBoxCCW4thClutch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW4thClutch.CheckedChanged
        If CheckBoxCCW4thClutch.Checked Then

        Else

        End If
        ' Runs for both states.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' Angle rule for CCW 4th, read from ComboBoxCCW4thCondition when the event fires.
    ''' </summary>
    Private Sub CheckBoxCCW4thOverAngle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW4thOverAngle.CheckedChanged
        'if enabled, but if condition is angle
        If CheckBoxCCW4thOverAngle.Checked And ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_ANGLE) = False Then
            If ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_ANGLE) Then
                NumericUpDownCCW4thOverAngle.Enabled = False
            Else
                ' A ticked box on a step whose condition is not angle.
                NumericUpDownCCW4thOverAngle.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCCW4thOverAngle.Enabled = False
        End If
        ' CCW repaint.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' Shares the angle exclusion with CCW 4th over-angle.
    ''' </summary>
    Private Sub CheckBoxCCW4thUnderAngle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW4thUnderAngle.CheckedChanged
        'if enabled, but if condition is angle
        If CheckBoxCCW4thUnderAngle.Checked And ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_ANGLE) = False Then
            If ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_ANGLE) Then
                NumericUpDownCCW4thUnderAngle.Enabled = False
            Else
                ' Becomes editable.
                NumericUpDownCCW4thUnderAngle.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCCW4thUnderAngle.Enabled = False
        End If
        ' Repaint afterwards.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' Time rule for CCW 4th. Ticked with the condition LIST_ITEM_OVER_CURRENT gives True.
    ''' </summary>
    Private Sub CheckBoxCCW4thOverTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW4thOverTime.CheckedChanged
        'if enabled, but if condition is time
        If CheckBoxCCW4thOverTime.Checked And ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_TIME) = False Then
            If ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_TIME) Then
                NumericUpDownCCW4thOverTime.Enabled = False
            Else
                ' A ticked box on a non-time step.
                NumericUpDownCCW4thOverTime.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCCW4thOverTime.Enabled = False
        End If
        ' CCW repaint on both branches.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' Same test as CCW 4th over-time.
    ''' </summary>
    Private Sub CheckBoxCCW4thUnderTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW4thUnderTime.CheckedChanged
        'if enabled, but if condition is time
        If CheckBoxCCW4thUnderTime.Checked And ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_TIME) = False Then
            If ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_TIME) Then
                NumericUpDownCCW4thUnderTime.Enabled = False
            Else
                ' Becomes editable.
                NumericUpDownCCW4thUnderTime.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCCW4thUnderTime.Enabled = False
        End If
        ' Refreshes the CCW side.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' Either current condition locks CCW 4th over-current. Ticked with LIST_ITEM_OVER_CURRENT
    ''' gives False.
    ''' </summary>
    Private Sub CheckBoxCCW4thOverCurrent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW4thOverCurrent.CheckedChanged
        'if enabled, but if condition is over/under current
        If CheckBoxCCW4thOverCurrent.Checked And (ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) = False And ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) = False) Then
            If ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Then
                NumericUpDownCCW4thOverCurrent.Enabled = False
            Else
                ' The step's condition is not a current item.
                NumericUpDownCCW4thOverCurrent.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCCW4thOverCurrent.Enabled = False
        End If
        ' Repaint follows.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' Shares the current lock with CCW 4th over-current.
    ''' </summary>
    Private Sub CheckBoxCCW4thUnderCurrent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW4thUnderCurrent.CheckedChanged
        'if enabled, but if condition is over/under current
        If CheckBoxCCW4thUnderCurrent.Checked And (ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) = False And ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) = False) Then
            If ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                NumericUpDownCCW4thUnderCurrent.Enabled = False
            Else
                ' Becomes editable.
                NumericUpDownCCW4thUnderCurrent.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCCW4thUnderCurrent.Enabled = False
        End If
        ' Ends the CCW 4th handlers.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' The CCW 5th clutch toggle repaints the CCW view only.
    ''' </summary>
    Private Sub CheckBoxCCW5thClutch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW5thClutch.CheckedChanged
        If CheckBoxCCW5thClutch.Checked Then

        Else

        End If
        ' Runs for both states.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' Angle rule applied to CCW 5th.
    ''' </summary>
    Private Sub CheckBoxCCW5thOverAngle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW5thOverAngle.CheckedChanged
        'if enabled, but if condition is angle
        If CheckBoxCCW5thOverAngle.Checked And ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_ANGLE) = False Then
            If ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_ANGLE) Then
                NumericUpDownCCW5thOverAngle.Enabled = False
            Else
                ' Ticked, and the step is not angle-driven.
                NumericUpDownCCW5thOverAngle.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCCW5thOverAngle.Enabled = False
        End If
        ' CCW repaint.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' Same angle test as CCW 5th over-angle.
    ''' </summary>
    Private Sub CheckBoxCCW5thUnderAngle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW5thUnderAngle.CheckedChanged
        'if enabled, but if condition is angle
        If CheckBoxCCW5thUnderAngle.Checked And ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_ANGLE) = False Then
            If ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_ANGLE) Then
                NumericUpDownCCW5thUnderAngle.Enabled = False
            Else
                ' Becomes editable.
                NumericUpDownCCW5thUnderAngle.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCCW5thUnderAngle.Enabled = False
        End If
        ' Repaint afterwards.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' Time rule for CCW 5th. Unticking always disables the box.
    ''' </summary>
    Private Sub CheckBoxCCW5thOverTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW5thOverTime.CheckedChanged
        'if enabled, but if condition is time
        If CheckBoxCCW5thOverTime.Checked And ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_TIME) = False Then
            If ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_TIME) Then
                NumericUpDownCCW5thOverTime.Enabled = False
            Else
                ' A ticked box on a non-time step.
                NumericUpDownCCW5thOverTime.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCCW5thOverTime.Enabled = False
        End If
        ' CCW repaint.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' Same test as CCW 5th over-time.
    ''' </summary>
    Private Sub CheckBoxCCW5thUnderTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW5thUnderTime.CheckedChanged
        'if enabled, but if condition is time
        If CheckBoxCCW5thUnderTime.Checked And ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_TIME) = False Then
            If ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_TIME) Then
                NumericUpDownCCW5thUnderTime.Enabled = False
            Else
                ' Becomes editable.
                NumericUpDownCCW5thUnderTime.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCCW5thUnderTime.Enabled = False
        End If
        ' Refreshes the CCW side.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' Both current items lock CCW 5th over-current.
    ''' </summary>
    Private Sub CheckBoxCCW5thOverCurrent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW5thOverCurrent.CheckedChanged
        'if enabled, but if condition is over/under current
        If CheckBoxCCW5thOverCurrent.Checked And (ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) = False And ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) = False) Then
            If ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Then
                NumericUpDownCCW5thOverCurrent.Enabled = False
            Else
                ' The condition is neither current item.
                NumericUpDownCCW5thOverCurrent.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCCW5thOverCurrent.Enabled = False
        End If
        ' Repaint follows.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' Mirrors CCW 5th over-current.
    ''' </summary>
    Private Sub CheckBoxCCW5thUnderCurrent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW5thUnderCurrent.CheckedChanged
        'if enabled, but if condition is over/under current
        If CheckBoxCCW5thUnderCurrent.Checked And (ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) = False And ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) = False) Then
            If ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                NumericUpDownCCW5thUnderCurrent.Enabled = False
            Else
                ' Becomes editable.
                NumericUpDownCCW5thUnderCurrent.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCCW5thUnderCurrent.Enabled = False
        End If
        ' Ends the CCW 5th handlers.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' The CCW 6th clutch toggle repaints the CCW view only.
    ''' </summary>
    Private Sub CheckBoxCCW6thClutch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW6thClutch.CheckedChanged
        If CheckBoxCCW6thClutch.Checked Then

        Else

        End If
        ' Runs for both states.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' Angle rule applied to CCW 6th.
    ''' </summary>
    Private Sub CheckBoxCCW6thOverAngle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW6thOverAngle.CheckedChanged
        'if enabled, but if condition is angle
        If CheckBoxCCW6thOverAngle.Checked And ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_ANGLE) = False Then
            If ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_ANGLE) Then
                NumericUpDownCCW6thOverAngle.Enabled = False
            Else
                ' Ticked, and the step is not angle-driven.
                NumericUpDownCCW6thOverAngle.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCCW6thOverAngle.Enabled = False
        End If
        ' CCW repaint.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' Same angle test as CCW 6th over-angle.
    ''' </summary>
    Private Sub CheckBoxCCW6thUnderAngle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW6thUnderAngle.CheckedChanged
        'if enabled, but if condition is angle
        If CheckBoxCCW6thUnderAngle.Checked And ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_ANGLE) = False Then
            If ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_ANGLE) Then
                NumericUpDownCCW6thUnderAngle.Enabled = False
            Else
                ' Becomes editable.
                NumericUpDownCCW6thUnderAngle.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCCW6thUnderAngle.Enabled = False
        End If
        ' Repaint afterwards.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' Time rule for CCW 6th.
    ''' </summary>
    Private Sub CheckBoxCCW6thOverTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW6thOverTime.CheckedChanged
        'if enabled, but if condition is time
        If CheckBoxCCW6thOverTime.Checked And ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_TIME) = False Then
            If ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_TIME) Then
                NumericUpDownCCW6thOverTime.Enabled = False
            Else
                ' A ticked box on a non-time step.
                NumericUpDownCCW6thOverTime.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCCW6thOverTime.Enabled = False
        End If
        ' CCW repaint.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' Same test as CCW 6th over-time.
    ''' </summary>
    Private Sub CheckBoxCCW6thUnderTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW6thUnderTime.CheckedChanged
        'if enabled, but if condition is time
        If CheckBoxCCW6thUnderTime.Checked And ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_TIME) = False Then
            If ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_TIME) Then
                NumericUpDownCCW6thUnderTime.Enabled = False
            Else
                ' Becomes editable.
                NumericUpDownCCW6thUnderTime.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCCW6thUnderTime.Enabled = False
        End If
        ' Refreshes the CCW side.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' Both current items lock CCW 6th over-current.
    ''' </summary>
    Private Sub CheckBoxCCW6thOverCurrent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW6thOverCurrent.CheckedChanged
        'if enabled, but if condition is over/under current
        If CheckBoxCCW6thOverCurrent.Checked And (ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) = False And ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) = False) Then
            If ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Then
                NumericUpDownCCW6thOverCurrent.Enabled = False
            Else
                ' The condition is neither current item.
                NumericUpDownCCW6thOverCurrent.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCCW6thOverCurrent.Enabled = False
        End If
        ' Repaint follows.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' Mirrors CCW 6th over-current.
    ''' </summary>
    Private Sub CheckBoxCCW6thUnderCurrent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW6thUnderCurrent.CheckedChanged
        'if enabled, but if condition is over/under current
        If CheckBoxCCW6thUnderCurrent.Checked And (ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) = False And ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) = False) Then
            If ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                NumericUpDownCCW6thUnderCurrent.Enabled = False
            Else
                ' Becomes editable.
                NumericUpDownCCW6thUnderCurrent.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCCW6thUnderCurrent.Enabled = False
        End If
        ' Ends the CCW 6th handlers.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' The CCW 7th clutch toggle repaints the CCW view only.
    ''' </summary>
    Private Sub CheckBoxCCW7thClutch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW7thClutch.CheckedChanged
        If CheckBoxCCW7thClutch.Checked Then

        Else

        End If
        ' Runs for both states.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' Angle rule for the CCW 7th step, using ComboBoxCCW7thCondition rather than the CW 7th combo.
    ''' </summary>
    Private Sub CheckBoxCCW7thOverAngle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW7thOverAngle.CheckedChanged
        'if enabled, but if condition is angle
        If CheckBoxCCW7thOverAngle.Checked And ComboBoxCCW7thCondition.Text.Equals(LIST_ITEM_ANGLE) = False Then
            If ComboBoxCCW7thCondition.Text.Equals(LIST_ITEM_ANGLE) Then
                NumericUpDownCCW7thOverAngle.Enabled = False
            Else
                ' Ticked, and the step is not angle-driven.
                NumericUpDownCCW7thOverAngle.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCCW7thOverAngle.Enabled = False
        End If
        ' CCW repaint.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' Same angle test as CCW 7th over-angle.
    ''' </summary>
    Private Sub CheckBoxCCW7thUnderAngle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW7thUnderAngle.CheckedChanged
        'if enabled, but if condition is angle
        If CheckBoxCCW7thUnderAngle.Checked And ComboBoxCCW7thCondition.Text.Equals(LIST_ITEM_ANGLE) = False Then
            If ComboBoxCCW7thCondition.Text.Equals(LIST_ITEM_ANGLE) Then
                NumericUpDownCCW7thUnderAngle.Enabled = False
            Else
                ' Becomes editable.
                NumericUpDownCCW7thUnderAngle.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCCW7thUnderAngle.Enabled = False
        End If
        ' Repaint afterwards.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' Time rule for CCW 7th. With the condition LIST_ITEM_TIME the box is disabled whatever its
    ''' check state.
    ''' </summary>
    Private Sub CheckBoxCCW7thOverTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW7thOverTime.CheckedChanged
        'if enabled, but if condition is time
        If CheckBoxCCW7thOverTime.Checked And ComboBoxCCW7thCondition.Text.Equals(LIST_ITEM_TIME) = False Then
            If ComboBoxCCW7thCondition.Text.Equals(LIST_ITEM_TIME) Then
                NumericUpDownCCW7thOverTime.Enabled = False
            Else
                ' A ticked box on a non-time step.
                NumericUpDownCCW7thOverTime.Enabled = True
            End If
        Else
            'if disabled
            NumericUpDownCCW7thOverTime.Enabled = False
        End If
        ' Last CCW repaint in this file, run on both branches like the others.
        ViewPaintCCW()
    End Sub
#End Region

#End Region

End Class
