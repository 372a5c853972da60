' Keeps paired bit-length combo boxes in step and switches the pre-phase, post-phase and
' after-loose numeric inputs between angle and time units. Each bit-length handler picks one of
' three UserMode speed maxima, writes it into both impact-force range labels of its pair, copies
' its choice to the partner combo and realigns the trailing labels. Each condition handler
' converts the shared UserMode value into the new unit, rounds it to the new increment and stores
' it back. Form-level buffers keep the value last entered in the other unit so that switching back
' restores it, and -1 in a buffer means nothing is saved. When a G_b…Change flag is True, the next
' switch clears the buffer instead of filling it and resets the flag.
Imports System.Text
Imports System.Reflection
Imports Microsoft.Win32.SafeHandles
Imports System.Runtime.InteropServices
Imports System.Net.Sockets

Partial Public Class RalsanexForm
    Inherits Form


#Region "EVENT"

    ''' <summary>
    '''  Change imact force : Fastening CW
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComboBoxBitLengthFw_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxBitLengthFw.SelectedValueChanged

        Dim _objUModeBufCW As New UserMode
        Dim commLib As New CommonLib
        Dim strbuff As String = String.Empty
        Dim ibuff As UInteger = 0

        Try
            ' Setting string buffer for Label Impact force unit
            If ComboBoxBitLengthFw.Text.Equals(LIST_ITEM_LONG) Then
                ' Any text other than the long or middle item, including empty or unmatched text,
                ' falls to the short branch, so the short maximum is shown and the partner is set
                ' to the short item.
                strbuff = UserMode.G_uiImpactForceSoftSpeedMax.ToString()
                ' Fastening leafthe set value on all mode
                ComboBoxBitLengthLooseFw.Text = LIST_ITEM_LONG
            ElseIf ComboBoxBitLengthFw.Text.Equals(LIST_ITEM_MIDDLE) Then
                strbuff = UserMode.G_uiImpactForceMiddleSpeedMax.ToString()
                ' Fastening CW the set value on all mode
                ComboBoxBitLengthLooseFw.Text = LIST_ITEM_MIDDLE
            Else
                strbuff = UserMode.G_uiImpactForceNormalSpeedMax.ToString()
                ' Fastening CW the set value on all mode
                ComboBoxBitLengthLooseFw.Text = LIST_ITEM_SHORT
            End If

            ' Set Unit data in lable
            ibuff = strbuff.Length()

            ' Setting string buffer for Label Impact force unit
            LabelImpactForceUnitFw.Text = "[0 - " + strbuff + "min"
            ' The fastening and loosening labels get the same range text whichever combo of the
            ' pair changed, so both rows always show one maximum.
            LabelImpactForceUnitLooseFw.Text = "[0 - " + strbuff + "min"
            ' The placement reads the label's current width, so it must follow the text
            ' assignment. For example, with the main label at X=100, Y=50 and width 60, the second
            ' label goes to (156, 48): 4 pixels of overlap and 2 pixels higher.
            LabelImpactForceUnitFw2.Location = New Point(LabelImpactForceUnitFw.Location.X + LabelImpactForceUnitFw.Size.Width - 4, LabelImpactForceUnitFw.Location.Y - 2)
            ' Continuing the example, a second label 10 wide puts this label at X=160. It uses the
            ' main label's Y, not the raised Y of the label before it.
            LabelImpactForceUnitTojiFw.Location = New Point(LabelImpactForceUnitFw2.Location.X + LabelImpactForceUnitFw2.Size.Width - 6, LabelImpactForceUnitFw.Location.Y)

            LabelImpactForceUnitLooseFw2.Location = New Point(LabelImpactForceUnitLooseFw.Location.X + LabelImpactForceUnitLooseFw.Size.Width - 4, LabelImpactForceUnitLooseFw.Location.Y - 2)
            ' The loosening row uses the same offsets, -4 and -2 and then -6, anchored on its own
            ' range label.
            LabelImpactForceUnitLooseTojiFw.Location = New Point(LabelImpactForceUnitLooseFw2.Location.X + LabelImpactForceUnitLooseFw2.Size.Width - 6, LabelImpactForceUnitLooseFw.Location.Y)

        Catch ex As Exception
            ' Any failure shows the conversion error and logs it under this handler's name.
            ' Controls already changed before the failure keep their new values.
            MessageBox.Show(My.Resources.MSG_ERR_CONVERT_CONDITION, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            commLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    '''  Change imact force : Leafthe
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComboBoxBitLengthLooseFw_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxBitLengthLooseFw.SelectedValueChanged

        Dim _objUModeBufCW As New UserMode
        Dim commLib As New CommonLib
        Dim strbuff As String = String.Empty
        Dim ibuff As UInteger = 0

        Try
            ' Setting string buffer for Label Impact force unit
            If ComboBoxBitLengthLooseFw.Text.Equals(LIST_ITEM_LONG) Then
                ' Mirror of the fastening handler with the roles swapped: the choice here is
                ' copied to ComboBoxBitLengthFw, so both combos end on the same item whichever one
                ' the user changes.
                strbuff = UserMode.G_uiImpactForceSoftSpeedMax.ToString()
                ' Fastening CW the set value on all mode
                ComboBoxBitLengthFw.Text = LIST_ITEM_LONG
            ElseIf ComboBoxBitLengthLooseFw.Text.Equals(LIST_ITEM_MIDDLE) Then
                strbuff = UserMode.G_uiImpactForceMiddleSpeedMax.ToString()
                ' Fastening CW the set value on all mode
                ComboBoxBitLengthFw.Text = LIST_ITEM_MIDDLE
            Else
                ' Unmatched or empty text also lands here, forcing the short item on the partner.
                strbuff = UserMode.G_uiImpactForceNormalSpeedMax.ToString()
                ' Fastening CW the set value on all mode
                ComboBoxBitLengthFw.Text = LIST_ITEM_SHORT
            End If

            ' Set Unit data in lable
            ibuff = strbuff.Length()

            ' Setting string buffer for Label Impact force unit
            LabelImpactForceUnitFw.Text = "[0 - " + strbuff + "min"

            ' Both rows are rewritten, not just the loosening one, so the result is the same as
            ' when the partner combo changes.
            LabelImpactForceUnitLooseFw.Text = "[0 - " + strbuff + "min"

            ' The offsets must match the partner handler exactly, or the trailing labels shift
            ' depending on which combo was changed last.
            LabelImpactForceUnitFw2.Location = New Point(LabelImpactForceUnitFw.Location.X + LabelImpactForceUnitFw.Size.Width - 4, LabelImpactForceUnitFw.Location.Y - 2)
            LabelImpactForceUnitTojiFw.Location = New Point(LabelImpactForceUnitFw2.Location.X + LabelImpactForceUnitFw2.Size.Width - 6, LabelImpactForceUnitFw.Location.Y)

            LabelImpactForceUnitLooseFw2.Location = New Point(LabelImpactForceUnitLooseFw.Location.X + LabelImpactForceUnitLooseFw.Size.Width - 4, LabelImpactForceUnitLooseFw.Location.Y - 2)
            LabelImpactForceUnitLooseTojiFw.Location = New Point(LabelImpactForceUnitLooseFw2.Location.X + LabelImpactForceUnitLooseFw2.Size.Width - 6, LabelImpactForceUnitLooseFw.Location.Y)

        Catch ex As Exception
            ' Errors are reported and logged the same way as in the partner handler.
            MessageBox.Show(My.Resources.MSG_ERR_CONVERT_CONDITION, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            commLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    '''  Change imact force : Reversing
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComboBoxBitLengthRe_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxBitLengthRe.SelectedValueChanged

        Dim _objUModeBufCW As New UserMode
        Dim commLib As New CommonLib
        Dim strbuff As String = String.Empty
        Dim ibuff As UInteger = 0

        Try
            ' Setting string buffer for Label Impact force unit
            If ComboBoxBitLengthRe.Text.Equals(LIST_ITEM_LONG) Then
                ' Reversing counterpart of the fastening pair. It uses the same three maxima, but
                ' only the Re label set.
                strbuff = UserMode.G_uiImpactForceSoftSpeedMax.ToString()
                ' Fastening CW the set value on all mode
                ComboBoxBitLengthLooseRe.Text = LIST_ITEM_LONG
            ElseIf ComboBoxBitLengthRe.Text.Equals(LIST_ITEM_MIDDLE) Then
                strbuff = UserMode.G_uiImpactForceMiddleSpeedMax.ToString()
                ' Fastening CW the set value on all mode
                ComboBoxBitLengthLooseRe.Text = LIST_ITEM_MIDDLE
            Else
                ' The default branch covers any text that is neither long nor middle.
                strbuff = UserMode.G_uiImpactForceNormalSpeedMax.ToString()
                ' Fastening CW the set value on all mode
                ComboBoxBitLengthLooseRe.Text = LIST_ITEM_SHORT
            End If

            ' Set Unit data in lable
            ibuff = strbuff.Length()

            ' Setting string buffer for Label Impact force unit
            LabelImpactForceUnitRe.Text = "[0 - " + strbuff + "min"
            ' Both reversing rows share one range text, just as the fastening pair does.
            LabelImpactForceUnitLooseRe.Text = "[0 - " + strbuff + "min"
            ' Same geometry as the fastening rows: -4 horizontally and -2 vertically for the
            ' second label, then -6 for the last, at the main label's Y.
            LabelImpactForceUnitRe2.Location = New Point(LabelImpactForceUnitRe.Location.X + LabelImpactForceUnitRe.Size.Width - 4, LabelImpactForceUnitRe.Location.Y - 2)
            LabelImpactForceUnitTojiRe.Location = New Point(LabelImpactForceUnitRe2.Location.X + LabelImpactForceUnitRe2.Size.Width - 6, LabelImpactForceUnitRe.Location.Y)

            LabelImpactForceUnitLooseRe2.Location = New Point(LabelImpactForceUnitLooseRe.Location.X + LabelImpactForceUnitLooseRe.Size.Width - 4, LabelImpactForceUnitLooseRe.Location.Y - 2)
            LabelImpactForceUnitLooseTojiRe.Location = New Point(LabelImpactForceUnitLooseRe2.Location.X + LabelImpactForceUnitLooseRe2.Size.Width - 6, LabelImpactForceUnitLooseRe.Location.Y)

        Catch ex As Exception
            ' The message and the log entry follow the same pattern as the other bit-length
            ' handlers.
            MessageBox.Show(My.Resources.MSG_ERR_CONVERT_CONDITION, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            commLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    '''  Change imact force : Reversing
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComboBoxBitLengthLooseRe_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxBitLengthLooseRe.SelectedValueChanged

        Dim _objUModeBufCW As New UserMode
        Dim commLib As New CommonLib
        Dim strbuff As String = String.Empty
        Dim ibuff As UInteger = 0

        Try
            ' Setting string buffer for Label Impact force unit
            If ComboBoxBitLengthLooseRe.Text.Equals(LIST_ITEM_LONG) Then
                ' Copies the choice back to ComboBoxBitLengthRe so the reversing pair stays in
                ' step.
                strbuff = UserMode.G_uiImpactForceSoftSpeedMax.ToString()
                ' Fastening CW the set value on all mode
                ComboBoxBitLengthRe.Text = LIST_ITEM_LONG
            ElseIf ComboBoxBitLengthLooseRe.Text.Equals(LIST_ITEM_MIDDLE) Then
                strbuff = UserMode.G_uiImpactForceMiddleSpeedMax.ToString()
                ' Fastening CW the set value on all mode
                ComboBoxBitLengthRe.Text = LIST_ITEM_MIDDLE
            Else
                ' Empty or unmatched text maps to the short maximum and the short item.
                strbuff = UserMode.G_uiImpactForceNormalSpeedMax.ToString()
                ' Fastening CW the set value on all mode
                ComboBoxBitLengthRe.Text = LIST_ITEM_SHORT
            End If

            ' Set Unit data in lable
            ibuff = strbuff.Length()

            ' Setting string buffer for Label Impact force unit

            LabelImpactForceUnitRe.Text = "[0 - " + strbuff + "min"
            ' Writes the same text as the partner handler, so the pair shows identical ranges.
            LabelImpactForceUnitLooseRe.Text = "[0 - " + strbuff + "min"
            ' Repositioning must follow the text change because it depends on the new label
            ' widths.
            LabelImpactForceUnitRe2.Location = New Point(LabelImpactForceUnitRe.Location.X + LabelImpactForceUnitRe.Size.Width - 4, LabelImpactForceUnitRe.Location.Y - 2)
            LabelImpactForceUnitTojiRe.Location = New Point(LabelImpactForceUnitRe2.Location.X + LabelImpactForceUnitRe2.Size.Width - 6, LabelImpactForceUnitRe.Location.Y)

            LabelImpactForceUnitLooseRe2.Location = New Point(LabelImpactForceUnitLooseRe.Location.X + LabelImpactForceUnitLooseRe.Size.Width - 4, LabelImpactForceUnitLooseRe.Location.Y - 2)
            LabelImpactForceUnitLooseTojiRe.Location = New Point(LabelImpactForceUnitLooseRe2.Location.X + LabelImpactForceUnitLooseRe2.Size.Width - 6, LabelImpactForceUnitLooseRe.Location.Y)
        Catch ex As Exception
            ' Failures are shown and logged; the partner combo may already have been changed by
            ' then.
            MessageBox.Show(My.Resources.MSG_ERR_CONVERT_CONDITION, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            commLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Switches the pre-phase input between angle and time. The unit label is the record of the
    ''' current unit, so a repeated selection is ignored. The value being left is buffered, the
    ''' shared UserMode value is converted into the new unit and rounded, and the buffered value for
    ''' the new unit is restored if one exists.
    ''' </summary>
    Private Sub ComboBoxPreConditionFw_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxPreConditionFw.SelectedValueChanged

        Dim _objUModeBufCW As New UserMode
        Dim commLib As New CommonLib

        Dim iBufAngCW As UInteger = 0
        Dim dBuffAng As Double = 0

        ' Decline float conversion
        Try

            ' If the text is neither the angle item nor the time item, neither block runs and
            ' nothing changes.
            If ComboBoxPreConditionFw.Text.Equals(LIST_ITEM_ANGLE) Then
                ' The angle unit text is built from these UTF-8 bytes inside brackets. The label
                ' comparison below depends on this exact string, so it must match what this branch
                ' writes.
                Dim ctlUnitTime() As Byte = {&HC2, &HB0}
                Dim unitTime As String = "[" + System.Text.Encoding.UTF8.GetString(ctlUnitTime) + "]"

                ' Setting string buffer for Label Timing unit
                If LabelPrePhaseUnitsFw.Text.Equals(unitTime) Then
                    ' The label already shows the angle unit, so the unit did not change. Leaving
                    ' here avoids overwriting the time buffer and reconverting.
                    Exit Sub
                Else
                    ' A set change flag discards any saved time (-1), so returning to time uses
                    ' the freshly converted value instead.
                    If G_bCWPrePhaseChange = True Then
                        G_dCWPhaseTimeBuf = -1
                        G_bCWPrePhaseChange = False
                    Else
                        ' Saves the time currently shown, so a later switch back to time restores
                        ' exactly what the user had.
                        G_dCWPhaseTimeBuf = Convert.ToDouble(NumericPrePhaseSFw.Value)
                    End If

                End If

                LabelPrePhaseUnitsFw.Text = unitTime

                ' Setting Numric all control
                NumericPrePhaseSFw.DecimalPlaces = 0
                ' The maximum is raised temporarily so the Value assignment below cannot exceed a
                ' limit left over from the time unit.
                NumericPrePhaseSFw.Maximum = 9999999
                ' The increment must be set first because the rounding below reads it back from
                ' the control.
                NumericPrePhaseSFw.Increment = UserMode.G_uiAngleIncrement
                ' Converts the shared time value using the pre-phase minimum from the form. The
                ' result is passed on with the angle maximum.
                iBufAngCW = ConvertTimeToAngle(UserMode.G_dTimePhaseCW, Convert.ToUInt32(NumericPrePhaseMinFw.Value), UserMode.G_uiPrePhaseangleMAX)
                dBuffAng = CommonLib.ToRoundIncrement(iBufAngCW, Convert.ToDouble(NumericPrePhaseSFw.Increment))
                ' The rounded angle becomes the shared angle value, which the time branch later
                ' converts back into seconds.
                UserMode.G_uiAnglePhaseCW = dBuffAng
                ' An angle saved by an earlier switch to time takes precedence over the converted
                ' one.
                If G_iCWPhaseAngleBuf <> -1 Then
                    NumericPrePhaseSFw.Value = G_iCWPhaseAngleBuf
                Else
                    NumericPrePhaseSFw.Value = dBuffAng
                End If
                ' Setting the real limit last lowers the Value to the maximum if it exceeds it,
                ' because NumericUpDown clamps on a smaller Maximum.
                NumericPrePhaseSFw.Maximum = UserMode.G_uiPrePhaseangleMAX

            End If

            ' Time branch, the mirror of the angle branch, with the buffer roles swapped.
            If ComboBoxPreConditionFw.Text.Equals(LIST_ITEM_TIME) Then
                Dim unitTime As String = "[s]"

                ' Setting string buffer for Label Timing unit
                If LabelPrePhaseUnitsFw.Text.Equals(unitTime) Then
                    ' The label already shows seconds, so nothing changed and the buffers are left
                    ' untouched.
                    Exit Sub
                Else
                    If G_bCWPrePhaseChange = True Then
                        ' A set change flag drops any saved angle, so the next switch to angle
                        ' uses the converted value.
                        G_iCWPhaseAngleBuf = -1
                        G_bCWPrePhaseChange = False
                    Else
                        ' Saves the angle shown. The control has no decimal places in angle mode,
                        ' so the conversion to an integer is exact.
                        G_iCWPhaseAngleBuf = Convert.ToInt32(NumericPrePhaseSFw.Value)
                    End If

                End If

                LabelPrePhaseUnitsFw.Text = unitTime

                ' Setting Numric all control
                Dim numDecimalPlaces As Integer = 1
                ' Reads the scale of the increment as a Decimal, which is stored in bits 16 to 23
                ' of the flags element. For example, 0.05 has scale 2 and gives two places, 0.1
                ' gives one, and 0.001 (scale 3) also gives one, because only scale 2 raises the
                ' count.
                Dim valTmp As Integer = (Decimal.GetBits(UserMode.G_dTimeIncrement)(3) And 16711680) >> 16
                If 2 = valTmp Then
                    numDecimalPlaces = 2
                End If

                NumericPrePhaseSFw.DecimalPlaces = numDecimalPlaces
                NumericPrePhaseSFw.Maximum = 9999999
                ' Set before rounding, because the rounding below takes its step from this
                ' control.
                NumericPrePhaseSFw.Increment = UserMode.G_dTimeIncrement
                ' Converts the shared angle into seconds, bounded by the pre-phase time maximum.
                dBuffAng = ConvertAngleToTime(UserMode.G_uiAnglePhaseCW, Convert.ToUInt32(NumericPrePhaseMinFw.Value), UserMode.G_dPrePhasetimeMAX)
                dBuffAng = CommonLib.ToRoundIncrement(dBuffAng, Convert.ToDouble(NumericPrePhaseSFw.Increment))
                ' Stored back so that a later switch to angle converts from this time.
                UserMode.G_dTimePhaseCW = dBuffAng
                ' A saved time from before the last switch to angle wins over the converted value.
                If G_dCWPhaseTimeBuf <> -1 Then
                    NumericPrePhaseSFw.Value = G_dCWPhaseTimeBuf
                Else
                    NumericPrePhaseSFw.Value = dBuffAng
                End If
                ' The final maximum clamps the value if it exceeds the time limit.
                NumericPrePhaseSFw.Maximum = UserMode.G_dPrePhasetimeMAX

            End If


        Catch ex As Exception
            ' Any conversion or range error is shown and logged. The label may already show the
            ' new unit at that point.
            MessageBox.Show(My.Resources.MSG_ERR_CONVERT_CONDITION, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            commLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Same angle and time switching as the pre-phase handler, plus a third trigger mode that
    ''' disables the numeric input. A separate Sub label, which the trigger mode never touches,
    ''' records the last angle or time unit.
    ''' </summary>
    Private Sub ComboBoxPostConditionFw_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxPostConditionFw.SelectedValueChanged

        Dim _objUModeBufCW As New UserMode
        Dim commLib As New CommonLib

        Dim iBufAngCW As UInteger = 0
        Dim dBuffAng As Double = 0

        ' Decline float conversion
        Try

            ' The main unit label is always rewritten, while the Sub label decides whether the
            ' unit really changed.
            If ComboBoxPostConditionFw.Text.Equals(LIST_ITEM_ANGLE) Then
                Dim ctlUnitTime() As Byte = {&HC2, &HB0}
                Dim unitTime As String = "[" + System.Text.Encoding.UTF8.GetString(ctlUnitTime) + "]"

                ' The numeric input is re-enabled here, since trigger mode disables it, except
                ' when the control mode is free.
                If ComboBoxControlModeFw.Text.Equals(LIST_ITEM_CW_MODE_FREE) = False Then
                    NumericPostPhaseSFw.Enabled = True
                End If

                ' The filter control belongs only to trigger mode.
                NumericPostPhaseSFilterFw.Visible = False

                ' Setting string buffer for Label Timing unit
                LabelPostPhaseUnitsFw.Text = unitTime
                ' The early exit uses the Sub label, so going from trigger back to the unit used
                ' before it restores the label but keeps the existing value.
                If LabelPostPhaseUnitsFwSub.Text.Equals(unitTime) Then
                    Exit Sub
                Else
                    ' Sub
                    LabelPostPhaseUnitsFwSub.Text = unitTime

                    ' Buffer only change case
                    If G_bCWPostPhaseChange = True Then
                        ' A set change flag discards the saved post time, so the next switch to
                        ' time uses the converted value.
                        G_dCWPostTimeBuf = -1
                        G_bCWPostPhaseChange = False
                    Else
                        ' Buffers the time shown before the control switches to angles.
                        G_dCWPostTimeBuf = Convert.ToDouble(NumericPostPhaseSFw.Value)
                    End If

                End If

                ' Setting Numric all control
                NumericPostPhaseSFw.DecimalPlaces = 0
                ' Raised temporarily so that setting Value cannot fail against the old limit.
                NumericPostPhaseSFw.Maximum = 9999999
                NumericPostPhaseSFw.Increment = UserMode.G_uiAngleIncrement
                ' Converts the shared post time and rounds it to the angle increment. The result
                ' is stored as the shared post angle.
                iBufAngCW = ConvertTimeToAngle(UserMode.G_dTimePostCW, Convert.ToUInt32(NumericPostPhaseMinFw.Value), UserMode.G_uiPostPhaseangleMAX)
                dBuffAng = CommonLib.ToRoundIncrement(iBufAngCW, Convert.ToDouble(NumericPostPhaseSFw.Increment))
                UserMode.G_uiAnglePostCW = dBuffAng
                ' A previously saved post angle is restored in preference to the converted one.
                If G_iCWPostAngleBuf <> -1 Then
                    NumericPostPhaseSFw.Value = G_iCWPostAngleBuf
                Else
                    NumericPostPhaseSFw.Value = dBuffAng
                End If
                ' Lowering the maximum last clamps any value that exceeds it.
                NumericPostPhaseSFw.Maximum = UserMode.G_uiPostPhaseangleMAX

            End If

            If ComboBoxPostConditionFw.Text.Equals(LIST_ITEM_TIME) Then
                Dim unitTime As String = "[s]"

                ' Re-enables input after trigger mode unless the control mode is free.
                If ComboBoxControlModeFw.Text.Equals(LIST_ITEM_CW_MODE_FREE) = False Then
                    NumericPostPhaseSFw.Enabled = True
                End If

                NumericPostPhaseSFilterFw.Visible = False

                ' Setting string buffer for Label Timing unit
                LabelPostPhaseUnitsFw.Text = unitTime
                ' The Sub label already shows seconds, so the unit did not change and the buffers
                ' and value stay as they are.
                If LabelPostPhaseUnitsFwSub.Text.Equals(unitTime) Then
                    Exit Sub
                Else
                    ' Sub
                    LabelPostPhaseUnitsFwSub.Text = unitTime

                    ' Buffer only change case
                    If G_bCWPostPhaseChange = True Then
                        ' A set change flag clears the saved angle and resets the flag.
                        G_iCWPostAngleBuf = -1
                        G_bCWPostPhaseChange = False
                    Else
                        ' Saves the angle shown so that returning to angle restores it.
                        G_iCWPostAngleBuf = Convert.ToInt32(NumericPostPhaseSFw.Value)
                    End If

                End If

                ' Setting Numric all control
                Dim numDecimalPlaces As Integer = 1
                ' The decimal places come from the increment's scale, exactly as in the pre-phase
                ' handler: scale 2 gives two places and anything else gives one.
                Dim valTmp As Integer = (Decimal.GetBits(UserMode.G_dTimeIncrement)(3) And 16711680) >> 16
                If 2 = valTmp Then
                    numDecimalPlaces = 2
                End If

                NumericPostPhaseSFw.DecimalPlaces = numDecimalPlaces
                NumericPostPhaseSFw.Maximum = 9999999
                NumericPostPhaseSFw.Increment = UserMode.G_dTimeIncrement
                ' Converts the shared post angle into seconds, bounded by the post time maximum,
                ' and rounds it to the increment.
                dBuffAng = ConvertAngleToTime(UserMode.G_uiAnglePostCW, Convert.ToUInt32(NumericPostPhaseMinFw.Value), UserMode.G_dPostPhasetimeMAX)
                dBuffAng = CommonLib.ToRoundIncrement(dBuffAng, Convert.ToDouble(NumericPostPhaseSFw.Increment))
                UserMode.G_dTimePostCW = dBuffAng
                ' A saved post time takes precedence over the converted one.
                If G_dCWPostTimeBuf <> -1 Then
                    NumericPostPhaseSFw.Value = G_dCWPostTimeBuf
                Else
                    NumericPostPhaseSFw.Value = dBuffAng
                End If
                ' The time limit is applied last so the value is clamped into range.
                NumericPostPhaseSFw.Maximum = UserMode.G_dPostPhasetimeMAX
            End If

            ' Trigger mode changes only the enabled state, the filter visibility and the main
            ' label. The buffers, the Sub label and the shared values are left untouched for the
            ' next angle or time switch.
            If ComboBoxPostConditionFw.Text.Equals(LIST_ITEM_TRIGGER) Then
                NumericPostPhaseSFw.Enabled = False
                NumericPostPhaseSFilterFw.Visible = True        ' Show [-] [0 ~ 254]
                Dim unitTime As String = "[-]"
                ' Setting string buffer for Label Timing unit
                LabelPostPhaseUnitsFw.Text = unitTime
            End If

        Catch ex As Exception
            MessageBox.Show(My.Resources.MSG_ERR_CONVERT_CONDITION, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            commLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Switches the after-loose input between angle and time, with the same buffering and
    ''' conversion steps as the pre-phase handler, but using the loose buffers, flag and maxima.
    ''' </summary>
    Private Sub ComboBoxLooseConditionFw_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxLooseConditionFw.SelectedValueChanged

        Dim _objUModeBufCW As New UserMode
        Dim commLib As New CommonLib

        Dim iBufAngCW As UInteger = 0
        Dim dBuffAng As Double = 0

        ' Decline float conversion
        Try

            ' Any other text leaves the control as it is.
            If ComboBoxLooseConditionFw.Text.Equals(LIST_ITEM_ANGLE) Then
                Dim ctlUnitTime() As Byte = {&HC2, &HB0}
                Dim unitTime As String = "[" + System.Text.Encoding.UTF8.GetString(ctlUnitTime) + "]"

                ' Setting string buffer for Label Timing unit
                If LabelLooseUnitFw.Text.Equals(unitTime) Then
                    ' The label already shows the angle unit, so there is no conversion and the
                    ' time buffer is kept.
                    Exit Sub
                Else
                    ' A set change flag discards the saved loose time instead of saving the
                    ' current one.
                    If G_bCWAfterLooseChange = True Then
                        G_dCWLooseTimeBuf = -1
                        G_bCWAfterLooseChange = False
                    Else
                        ' Keeps the time shown so that switching back restores it.
                        G_dCWLooseTimeBuf = Convert.ToDouble(NumericLooseSFw.Value)
                    End If

                End If

                LabelLooseUnitFw.Text = unitTime

                ' Setting Numric all control
                NumericLooseSFw.DecimalPlaces = 0
                ' Raised temporarily so the Value assignment cannot exceed a stale limit.
                NumericLooseSFw.Maximum = 9999999
                NumericLooseSFw.Increment = UserMode.G_uiAngleIncrement
                ' Converts the shared loose time using the loose minimum and rounds it to the
                ' angle increment. The result becomes the shared loose angle.
                iBufAngCW = ConvertTimeToAngle(UserMode.G_dTimeLooseCW, Convert.ToUInt32(NumericLooseMinFw.Value), UserMode.G_uiAfterlooseangleMAX)
                dBuffAng = CommonLib.ToRoundIncrement(iBufAngCW, Convert.ToDouble(NumericLooseSFw.Increment))
                UserMode.G_uiAngleLooseCW = dBuffAng

                ' A saved loose angle overrides the converted value.
                If G_iCWLooseAngleBuf <> -1 Then
                    NumericLooseSFw.Value = G_iCWLooseAngleBuf
                Else
                    NumericLooseSFw.Value = dBuffAng
                End If
                ' Applying the real maximum last clamps the value into range.
                NumericLooseSFw.Maximum = UserMode.G_uiAfterlooseangleMAX

            End If

            If ComboBoxLooseConditionFw.Text.Equals(LIST_ITEM_TIME) Then
                Dim unitTime As String = "[s]"

                ' Setting string buffer for Label Timing unit
                If LabelLooseUnitFw.Text.Equals(unitTime) Then
                    ' Seconds are already shown, so the repeated selection is ignored.
                    Exit Sub
                Else
                    If G_bCWAfterLooseChange = True Then
                        ' A set change flag drops the saved loose angle.
                        G_iCWLooseAngleBuf = -1
                        G_bCWAfterLooseChange = False
                    Else
                        ' Buffers the integer angle shown for a later return to angle.
                        G_iCWLooseAngleBuf = Convert.ToInt32(NumericLooseSFw.Value)
                    End If

                End If

                LabelLooseUnitFw.Text = unitTime

                ' Setting Numric all control
                Dim numDecimalPlaces As Integer = 1
                ' Decimal places follow the increment's scale: 2 gives two places and any other
                ' scale gives one.
                Dim valTmp As Integer = (Decimal.GetBits(UserMode.G_dTimeIncrement)(3) And 16711680) >> 16
                If 2 = valTmp Then
                    numDecimalPlaces = 2
                End If

                NumericLooseSFw.DecimalPlaces = numDecimalPlaces
                NumericLooseSFw.Maximum = 9999999
                NumericLooseSFw.Increment = UserMode.G_dTimeIncrement
                ' Converts the shared loose angle into seconds and rounds it to the time
                ' increment. The result becomes the shared loose time.
                dBuffAng = ConvertAngleToTime(UserMode.G_uiAngleLooseCW, Convert.ToUInt32(NumericLooseMinFw.Value), UserMode.G_dAfterloosetimeMAX)
                dBuffAng = CommonLib.ToRoundIncrement(dBuffAng, Convert.ToDouble(NumericLooseSFw.Increment))
                UserMode.G_dTimeLooseCW = dBuffAng
                ' A saved loose time wins over the converted one.
                If G_dCWLooseTimeBuf <> -1 Then
                    NumericLooseSFw.Value = G_dCWLooseTimeBuf
                Else
                    NumericLooseSFw.Value = dBuffAng
                End If
                ' The time maximum is set last so the value is clamped to it.
                NumericLooseSFw.Maximum = UserMode.G_dAfterloosetimeMAX

            End If

        Catch ex As Exception
            ' Errors are shown with the conversion message and logged under this handler's name.
            MessageBox.Show(My.Resources.MSG_ERR_CONVERT_CONDITION, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            commLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            Exit Sub
        End Try
    End Sub


#End Region

#Region "CONTROL"


#End Region

End Class
