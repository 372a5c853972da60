' Keeps the reverse-rotation settings controls enabled or disabled to match the reverse control
' mode and the validity flags held in UserMode, and also handles several form-wide buttons, menu
' items and key filters. Each of the three public refresh methods covers one mode and works
' through the field groups in turn: torque, rundown, bit length, detect cancel, workable time,
' pre-phase, post-phase and loose. For each control it sets Enabled, and for each condition combo
' it rebuilds the item list from a flag while keeping the current text. The checkbox
' CheckedChanged handlers keep the dependent numeric fields in step as boxes are toggled, and the
' two phase handlers leave their controls alone while the mode combo shows the loose or free item.
' The security menu items switch state only after the password dialog returns OK, and they set
' G_bSecurityPass to match.
Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

    '*******************************************************  Screen refresh related functions

    Public Sub RadioButtonControlModeStopImpactRe_Checked()
        ' Holds a condition combo's text while its Items are cleared and rebuilt, so the text can
        ' be written back afterwards.
        Dim strTempString As String = String.Empty
        ' Only used to test whether the bit length combo has already been filled.
        Dim nCount As UInt32 = 0

        ' In this mode the torque input is set enabled unconditionally, while the loose and
        ' torque-level-free refreshes both disable it.
        NumericTorqueRe.Enabled = True
        '[1] RundownLevel
        If "66".Equals(UserMode.G_strRundownLevelValid) Then
            ' A "66" flag locks the field. Any other value, including an empty string or Nothing,
            ' leaves it editable, because "66".Equals(Nothing) returns False.
            NumericRundownLevelRe.Enabled = False
        Else
            NumericRundownLevelRe.Enabled = True
        End If
        '[2] BitLength 
        If "66".Equals(UserMode.G_strBitLengthLevelValid) Then
            ComboBoxBitLengthRe.Enabled = False
        Else
            ComboBoxBitLengthRe.Enabled = True
            ' The combo is filled only when it is empty, so repeated refreshes neither duplicate
            ' the three entries nor wipe the current choice. For example, a second call finds a
            ' Count of 3 and adds nothing.
            nCount = ComboBoxBitLengthRe.Items.Count
            If nCount = 0 Then ' Because this combo box is resetted to previous value in every power loop. 
                ComboBoxBitLengthRe.Items.Add(LIST_ITEM_SHORT)
                ComboBoxBitLengthRe.Items.Add(LIST_ITEM_MIDDLE)
                ComboBoxBitLengthRe.Items.Add(LIST_ITEM_LONG)
            End If
        End If

        ' The loose bit length combo is disabled because this mode edits the tightening bit length
        ' combo instead.
        ComboBoxBitLengthLooseRe.Enabled = False
        '[3] DetectCancel
        If "66".Equals(UserMode.G_strWorkabletimeValid) Then
            ' Detect cancel is governed by the workable-time flag, so a "66" there locks both
            ' detect cancel controls together with the workable-time group below.
            CheckBoxDetectCancelRe.Enabled = False
            NumericDetectCancelRe.Enabled = False
        Else
            CheckBoxDetectCancelRe.Enabled = True
            ' The numeric field follows the checkbox's current Checked state, which is the same
            ' rule CheckBoxDetectCancelRe_CheckedChanged applies when the box is toggled later.
            If Not CheckBoxDetectCancelRe.Checked Then
                NumericDetectCancelRe.Enabled = False
            Else
                NumericDetectCancelRe.Enabled = True
            End If
        End If

        '[4] Workable time
        If "66".Equals(UserMode.G_strWorkabletimeValid) Then
            CheckBoxWorkableLoRe.Enabled = False
            NumericWorkableMinRe.Enabled = False
            CheckBoxWorkableHiRe.Enabled = False
            NumericWorkableLimitTimeRe.Enabled = False
        Else
            CheckBoxWorkableLoRe.Enabled = True
            ' The low and high workable limits are each gated by their own checkbox, so either one
            ' can be active without the other.
            If Not CheckBoxWorkableLoRe.Checked Then
                NumericWorkableMinRe.Enabled = False
            Else
                NumericWorkableMinRe.Enabled = True
            End If
            CheckBoxWorkableHiRe.Enabled = True
            If Not CheckBoxWorkableHiRe.Checked Then
                NumericWorkableLimitTimeRe.Enabled = False
            Else
                NumericWorkableLimitTimeRe.Enabled = True
            End If
        End If

        '[5] Prephase 
        If "66".Equals(UserMode.G_strPrePhaseValid) Then
            CheckBoxPrePhaseRe.Enabled = False
        Else
            CheckBoxPrePhaseRe.Enabled = True
        End If

        ' This test reads only Checked and ignores the flag above, so a box that is checked but
        ' was just disabled by "66" still enables its detail controls in the Else branch.
        If Not CheckBoxPrePhaseRe.Checked Then
            ComboBoxPrePhaseRe.Enabled = False
            ComboBoxPreConditionRe.Enabled = False
            NumericPrePhaseMinRe.Enabled = False
            NumericPrePhaseSRe.Enabled = False  ' Make sure
        Else
            ComboBoxPrePhaseRe.Enabled = True
            If "66".Equals(UserMode.G_strPrePhaseConditionValid) Then
                ComboBoxPreConditionRe.Enabled = False
                ' A "66" condition flag empties the list as well as disabling it, so no condition
                ' can be chosen until a later refresh refills it.
                ComboBoxPreConditionRe.Items.Clear()
                NumericPrePhaseMinRe.Enabled = False
                NumericPrePhaseSRe.Enabled = False  ' Make sure
            ElseIf "55".Equals(UserMode.G_strPrePhaseConditionValid) Then
                ComboBoxPreConditionRe.Enabled = True
                ' The text is saved before Clear and written back afterwards, because clearing the
                ' items would otherwise drop the shown condition.
                strTempString = ComboBoxPreConditionRe.Text
                ComboBoxPreConditionRe.Items.Clear()
                ComboBoxPreConditionRe.Items.Add(LIST_ITEM_ANGLE)
                ComboBoxPreConditionRe.Text = strTempString
                NumericPrePhaseMinRe.Enabled = True
                NumericPrePhaseSRe.Enabled = True ' Make sure
            ElseIf TIME_VALID_STRING.Equals(UserMode.G_strPrePhaseConditionValid) Then
                ComboBoxPreConditionRe.Enabled = True
                strTempString = ComboBoxPreConditionRe.Text
                ComboBoxPreConditionRe.Items.Clear()
                ComboBoxPreConditionRe.Items.Add(LIST_ITEM_TIME)
                ComboBoxPreConditionRe.Text = strTempString
                NumericPrePhaseMinRe.Enabled = True
                NumericPrePhaseSRe.Enabled = True ' Make sure
            Else
                ' This branch is the fallback for every flag value not matched above, including an
                ' empty or missing one.
                ComboBoxPreConditionRe.Enabled = True
                strTempString = ComboBoxPreConditionRe.Text
                ComboBoxPreConditionRe.Items.Clear()
                ComboBoxPreConditionRe.Items.Add(LIST_ITEM_ANGLE)
                ComboBoxPreConditionRe.Items.Add(LIST_ITEM_TIME)
                ComboBoxPreConditionRe.Text = strTempString
                NumericPrePhaseMinRe.Enabled = True
                NumericPrePhaseSRe.Enabled = True ' Make sure
            End If
        End If

        '[6] Postphase
        If "66".Equals(UserMode.G_strPostPhaseValid) Then
            CheckBoxPostPhaseRe.Enabled = False
        Else
            CheckBoxPostPhaseRe.Enabled = True
        End If

        If Not CheckBoxPostPhaseRe.Checked Then
            ComboBoxPostPhaseRe.Enabled = False
            ComboBoxPostConditionRe.Enabled = False
            NumericPostPhaseMinRe.Enabled = False
            NumericPostPhaseSRe.Enabled = False  ' Make sure
        Else
            ComboBoxPostPhaseRe.Enabled = True
            ' Post-phase uses the same flag scheme as pre-phase, with one extra value, "AA", that
            ' limits the list to the trigger condition.
            If "66".Equals(UserMode.G_strPostPhaseConditionValid) Then
                ComboBoxPostConditionRe.Enabled = False
                ComboBoxPostConditionRe.Items.Clear()
                NumericPostPhaseMinRe.Enabled = False
                NumericPostPhaseSRe.Enabled = False  ' Make sure
            ElseIf "55".Equals(UserMode.G_strPostPhaseConditionValid) Then
                ComboBoxPostConditionRe.Enabled = True
                strTempString = ComboBoxPostConditionRe.Text
                ComboBoxPostConditionRe.Items.Clear()
                ComboBoxPostConditionRe.Items.Add(LIST_ITEM_ANGLE)
                ComboBoxPostConditionRe.Text = strTempString
                NumericPostPhaseMinRe.Enabled = True
                NumericPostPhaseSRe.Enabled = True ' Make sure
            ElseIf TIME_VALID_STRING.Equals(UserMode.G_strPostPhaseConditionValid) Then
                ComboBoxPostConditionRe.Enabled = True
                strTempString = ComboBoxPostConditionRe.Text
                ComboBoxPostConditionRe.Items.Clear()
                ComboBoxPostConditionRe.Items.Add(LIST_ITEM_TIME)
                ComboBoxPostConditionRe.Text = strTempString
                NumericPostPhaseMinRe.Enabled = True
                NumericPostPhaseSRe.Enabled = True ' Make sure
            ElseIf "AA".Equals(UserMode.G_strPostPhaseConditionValid) Then
                ComboBoxPostConditionRe.Enabled = True
                strTempString = ComboBoxPostConditionRe.Text
                ComboBoxPostConditionRe.Items.Clear()
                ComboBoxPostConditionRe.Items.Add(LIST_ITEM_TRIGGER)
                ComboBoxPostConditionRe.Text = strTempString
                NumericPostPhaseMinRe.Enabled = True
                ' When trigger is the chosen condition, the seconds field is not touched at all,
                ' so it keeps whatever Enabled state it had before this call.
                If Not ComboBoxPostConditionRe.Text.Equals(LIST_ITEM_TRIGGER) Then
                    NumericPostPhaseSRe.Enabled = True
                End If
            Else
                ComboBoxPostConditionRe.Enabled = True
                strTempString = ComboBoxPostConditionRe.Text
                ComboBoxPostConditionRe.Items.Clear()
                ComboBoxPostConditionRe.Items.Add(LIST_ITEM_ANGLE)
                ComboBoxPostConditionRe.Items.Add(LIST_ITEM_TIME)
                ' The fallback list offers all three post-phase conditions: angle, time and
                ' trigger.
                ComboBoxPostConditionRe.Items.Add(LIST_ITEM_TRIGGER)
                ComboBoxPostConditionRe.Text = strTempString
                NumericPostPhaseMinRe.Enabled = True
                If Not ComboBoxPostConditionRe.Text.Equals(LIST_ITEM_TRIGGER) Then
                    NumericPostPhaseSRe.Enabled = True
                End If
            End If
        End If

        '[7] loose
        ComboBoxLooseConditionRe.Enabled = False
        ' In stop-by-impact mode the after-loose controls are disabled whatever the loose flags
        ' say.
        NumericLooseSRe.Enabled = False
        NumericLooseMinRe.Enabled = False
    End Sub


    ''' <summary>
    ''' Refreshes the controls for the stop-by-loosening mode. Torque, rundown, detect cancel and
    ''' the whole pre-phase group end up disabled, bit length moves to the loose combo, and the
    ''' after-loose group is opened according to its two flags.
    ''' </summary>
    Public Sub RadioButtonControlModeStopLooseRe_Checked()

        Dim strTempString As String = String.Empty
        Dim nCount As UInt32 = 0

        '[1] Torque
        NumericTorqueRe.Enabled = False
        '[2] Rundown
        NumericRundownLevelRe.Enabled = False

        '[3] Prephase 
        If "66".Equals(UserMode.G_strPrePhaseValid) Then
            ' This setting does not last: step [7] below disables the pre-phase checkbox
            ' unconditionally, so the box ends up disabled in this mode whatever the flag holds.
            CheckBoxPrePhaseRe.Enabled = False
        Else
            CheckBoxPrePhaseRe.Enabled = True
        End If

        '[4] BitLength 
        ComboBoxBitLengthRe.Enabled = False
        ' The loose bit length combo is gated by the same bit-length flag as the tightening combo,
        ' and it is filled only when empty for the same reason.
        If "66".Equals(UserMode.G_strBitLengthLevelValid) Then
            ComboBoxBitLengthLooseRe.Enabled = False
        Else
            ComboBoxBitLengthLooseRe.Enabled = True
            nCount = ComboBoxBitLengthLooseRe.Items.Count
            If nCount = 0 Then ' Because this combo box is resetted to previous value in every power loop. 
                ComboBoxBitLengthLooseRe.Items.Add(LIST_ITEM_SHORT)
                ComboBoxBitLengthLooseRe.Items.Add(LIST_ITEM_MIDDLE)
                ComboBoxBitLengthLooseRe.Items.Add(LIST_ITEM_LONG)
            End If
        End If

        '[5] DetectCancel
        CheckBoxDetectCancelRe.Enabled = False
        ' Detect cancel is disabled in this mode regardless of the workable-time flag.
        NumericDetectCancelRe.Enabled = False

        '[6] Workable time
        If "66".Equals(UserMode.G_strWorkabletimeValid) Then
            CheckBoxWorkableLoRe.Enabled = False
            NumericWorkableMinRe.Enabled = False
            CheckBoxWorkableHiRe.Enabled = False
            NumericWorkableLimitTimeRe.Enabled = False
        Else
            CheckBoxWorkableLoRe.Enabled = True
            If Not CheckBoxWorkableLoRe.Checked Then
                NumericWorkableMinRe.Enabled = False
            Else
                NumericWorkableMinRe.Enabled = True
            End If
            CheckBoxWorkableHiRe.Enabled = True
            If Not CheckBoxWorkableHiRe.Checked Then
                NumericWorkableLimitTimeRe.Enabled = False
            Else
                NumericWorkableLimitTimeRe.Enabled = True
            End If
        End If

        '[7] Prephase 
        CheckBoxPrePhaseRe.Enabled = False
        ' The pre-phase detail controls are disabled outright here, without reading the pre-phase
        ' checkbox or its condition flag.
        ComboBoxPrePhaseRe.Enabled = False
        ComboBoxPreConditionRe.Enabled = False
        NumericPrePhaseMinRe.Enabled = False
        NumericPrePhaseSRe.Enabled = False  ' Make sure

        '[8] Postphase
        If "66".Equals(UserMode.G_strPostPhaseValid) Then
            CheckBoxPostPhaseRe.Enabled = False
        Else
            CheckBoxPostPhaseRe.Enabled = True
        End If

        ' As in the other refreshes, Checked alone decides whether the post-phase details open,
        ' even if the checkbox was just disabled by "66".
        If Not CheckBoxPostPhaseRe.Checked Then
            ComboBoxPostPhaseRe.Enabled = False
            ComboBoxPostConditionRe.Enabled = False
            NumericPostPhaseMinRe.Enabled = False
            NumericPostPhaseSRe.Enabled = False  ' Make sure
        Else
            ComboBoxPostPhaseRe.Enabled = True
            If "66".Equals(UserMode.G_strPostPhaseConditionValid) Then
                ComboBoxPostConditionRe.Enabled = False
                ComboBoxPostConditionRe.Items.Clear()
                NumericPostPhaseMinRe.Enabled = False
                NumericPostPhaseSRe.Enabled = False  ' Make sure
            ElseIf "55".Equals(UserMode.G_strPostPhaseConditionValid) Then
                ComboBoxPostConditionRe.Enabled = True
                strTempString = ComboBoxPostConditionRe.Text
                ComboBoxPostConditionRe.Items.Clear()
                ComboBoxPostConditionRe.Items.Add(LIST_ITEM_ANGLE)
                ComboBoxPostConditionRe.Text = strTempString
                NumericPostPhaseMinRe.Enabled = True
                NumericPostPhaseSRe.Enabled = True ' Make sure
            ElseIf TIME_VALID_STRING.Equals(UserMode.G_strPostPhaseConditionValid) Then
                ComboBoxPostConditionRe.Enabled = True
                strTempString = ComboBoxPostConditionRe.Text
                ComboBoxPostConditionRe.Items.Clear()
                ComboBoxPostConditionRe.Items.Add(LIST_ITEM_TIME)
                ComboBoxPostConditionRe.Text = strTempString
                NumericPostPhaseMinRe.Enabled = True
                NumericPostPhaseSRe.Enabled = True ' Make sure
            ElseIf "AA".Equals(UserMode.G_strPostPhaseConditionValid) Then
                ComboBoxPostConditionRe.Enabled = True
                strTempString = ComboBoxPostConditionRe.Text
                ComboBoxPostConditionRe.Items.Clear()
                ComboBoxPostConditionRe.Items.Add(LIST_ITEM_TRIGGER)
                ComboBoxPostConditionRe.Text = strTempString
                NumericPostPhaseMinRe.Enabled = True
                If Not ComboBoxPostConditionRe.Text.Equals(LIST_ITEM_TRIGGER) Then
                    NumericPostPhaseSRe.Enabled = True
                End If
            Else
                ComboBoxPostConditionRe.Enabled = True
                strTempString = ComboBoxPostConditionRe.Text
                ComboBoxPostConditionRe.Items.Clear()
                ComboBoxPostConditionRe.Items.Add(LIST_ITEM_ANGLE)
                ComboBoxPostConditionRe.Items.Add(LIST_ITEM_TIME)
                ComboBoxPostConditionRe.Items.Add(LIST_ITEM_TRIGGER)
                ComboBoxPostConditionRe.Text = strTempString
                NumericPostPhaseMinRe.Enabled = True
                If Not ComboBoxPostConditionRe.Text.Equals(LIST_ITEM_TRIGGER) Then
                    NumericPostPhaseSRe.Enabled = True
                End If
            End If
        End If

        '[9] loose

        If "66".Equals(UserMode.G_strAfterlooseValid) Then
            ' A "66" after-loose flag disables all three loose controls but leaves the combo's
            ' items as they were. The condition flag is consulted only when this overall flag is
            ' not "66".
            ComboBoxLooseConditionRe.Enabled = False
            NumericLooseSRe.Enabled = False
            NumericLooseMinRe.Enabled = False
        ElseIf "66".Equals(UserMode.G_strAfterlooseConditionValid) Then
            ComboBoxLooseConditionRe.Enabled = False
            ' Unlike the branch above, a "66" condition flag also clears the item list.
            ComboBoxLooseConditionRe.Items.Clear()
            NumericLooseSRe.Enabled = False
            NumericLooseMinRe.Enabled = False
        ElseIf "55".Equals(UserMode.G_strAfterlooseConditionValid) Then
            ComboBoxLooseConditionRe.Enabled = True
            strTempString = ComboBoxLooseConditionRe.Text
            ComboBoxLooseConditionRe.Items.Clear()
            ComboBoxLooseConditionRe.Items.Add(LIST_ITEM_ANGLE)
            ComboBoxLooseConditionRe.Text = strTempString
            NumericLooseSRe.Enabled = True
            NumericLooseMinRe.Enabled = True
        ElseIf TIME_VALID_STRING.Equals(UserMode.G_strAfterlooseConditionValid) Then
            ComboBoxLooseConditionRe.Enabled = True
            strTempString = ComboBoxLooseConditionRe.Text
            ComboBoxLooseConditionRe.Items.Clear()
            ComboBoxLooseConditionRe.Items.Add(LIST_ITEM_TIME)
            ComboBoxLooseConditionRe.Text = strTempString
            NumericLooseSRe.Enabled = True
            NumericLooseMinRe.Enabled = True
        Else
            ' The loose fallback offers angle and time only. There is no trigger option here,
            ' unlike post-phase.
            ComboBoxLooseConditionRe.Enabled = True
            strTempString = ComboBoxLooseConditionRe.Text
            ComboBoxLooseConditionRe.Items.Clear()
            ComboBoxLooseConditionRe.Items.Add(LIST_ITEM_ANGLE)
            ComboBoxLooseConditionRe.Items.Add(LIST_ITEM_TIME)
            ComboBoxLooseConditionRe.Text = strTempString
            NumericLooseSRe.Enabled = True
            NumericLooseMinRe.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Refreshes the controls for the torque-level-free mode. Torque and the whole post-phase group
    ''' are locked, the loose controls are off, and rundown, bit length, detect cancel, workable
    ''' time and pre-phase follow their flags just as in the stop-by-impact refresh.
    ''' </summary>
    Public Sub RadioButtonTorqueLevelFreeRe_Checked()

        Dim strTempString As String = String.Empty
        Dim nCount As UInt32 = 0

        '[1] Torque
        NumericTorqueRe.Enabled = False
        '[2] Postphase
        CheckBoxPostPhaseRe.Enabled = False
        ComboBoxPostPhaseRe.Enabled = False
        ComboBoxPostConditionRe.Enabled = False
        NumericPostPhaseMinRe.Enabled = False
        ' The post-phase details are disabled without reading the checkbox, which is the mirror of
        ' the pre-phase handling in the loose refresh.
        NumericPostPhaseSRe.Enabled = False  ' Make sure
        '[3] Rundown
        If "66".Equals(UserMode.G_strRundownLevelValid) Then
            NumericRundownLevelRe.Enabled = False
        Else
            NumericRundownLevelRe.Enabled = True
        End If

        '[4] BitLength 
        If "66".Equals(UserMode.G_strBitLengthLevelValid) Then
            ComboBoxBitLengthRe.Enabled = False
        Else
            ComboBoxBitLengthRe.Enabled = True
            nCount = ComboBoxBitLengthRe.Items.Count
            If nCount = 0 Then ' Because this combo box is resetted to previous value in every power loop. 
                ComboBoxBitLengthRe.Items.Add(LIST_ITEM_SHORT)
                ComboBoxBitLengthRe.Items.Add(LIST_ITEM_MIDDLE)
                ComboBoxBitLengthRe.Items.Add(LIST_ITEM_LONG)
            End If
        End If
        ' In this mode the tightening bit length combo is used, so the loose one is switched off.
        ComboBoxBitLengthLooseRe.Enabled = False

        '[5] DetectCancel
        If "66".Equals(UserMode.G_strWorkabletimeValid) Then
            CheckBoxDetectCancelRe.Enabled = False
            NumericDetectCancelRe.Enabled = False
        Else
            CheckBoxDetectCancelRe.Enabled = True
            If Not CheckBoxDetectCancelRe.Checked Then
                NumericDetectCancelRe.Enabled = False
            Else
                NumericDetectCancelRe.Enabled = True
            End If
        End If

        '[6] Workable time
        If "66".Equals(UserMode.G_strWorkabletimeValid) Then
            CheckBoxWorkableLoRe.Enabled = False
            NumericWorkableMinRe.Enabled = False
            CheckBoxWorkableHiRe.Enabled = False
            NumericWorkableLimitTimeRe.Enabled = False
        Else
            CheckBoxWorkableLoRe.Enabled = True
            If Not CheckBoxWorkableLoRe.Checked Then
                NumericWorkableMinRe.Enabled = False
            Else
                NumericWorkableMinRe.Enabled = True
            End If
            CheckBoxWorkableHiRe.Enabled = True
            If Not CheckBoxWorkableHiRe.Checked Then
                NumericWorkableLimitTimeRe.Enabled = False
            Else
                NumericWorkableLimitTimeRe.Enabled = True
            End If
        End If

        '[7] Prephase 
        If "66".Equals(UserMode.G_strPrePhaseValid) Then
            CheckBoxPrePhaseRe.Enabled = False
        Else
            CheckBoxPrePhaseRe.Enabled = True
        End If

        ' As in the impact refresh, the pre-phase details depend only on Checked, and the
        ' condition flag then chooses which of "66", "55", time or both applies.
        If Not CheckBoxPrePhaseRe.Checked Then
            ComboBoxPrePhaseRe.Enabled = False
            ComboBoxPreConditionRe.Enabled = False
            NumericPrePhaseMinRe.Enabled = False
            NumericPrePhaseSRe.Enabled = False  ' Make sure
        Else
            ComboBoxPrePhaseRe.Enabled = True
            If "66".Equals(UserMode.G_strPrePhaseConditionValid) Then
                ComboBoxPreConditionRe.Enabled = False
                ComboBoxPreConditionRe.Items.Clear()
                NumericPrePhaseMinRe.Enabled = False
                NumericPrePhaseSRe.Enabled = False  ' Make sure
            ElseIf "55".Equals(UserMode.G_strPrePhaseConditionValid) Then
                ComboBoxPreConditionRe.Enabled = True
                strTempString = ComboBoxPreConditionRe.Text
                ComboBoxPreConditionRe.Items.Clear()
                ComboBoxPreConditionRe.Items.Add(LIST_ITEM_ANGLE)
                ComboBoxPreConditionRe.Text = strTempString
                NumericPrePhaseMinRe.Enabled = True
                NumericPrePhaseSRe.Enabled = True ' Make sure
            ElseIf TIME_VALID_STRING.Equals(UserMode.G_strPrePhaseConditionValid) Then
                ComboBoxPreConditionRe.Enabled = True
                strTempString = ComboBoxPreConditionRe.Text
                ComboBoxPreConditionRe.Items.Clear()
                ComboBoxPreConditionRe.Items.Add(LIST_ITEM_TIME)
                ComboBoxPreConditionRe.Text = strTempString
                NumericPrePhaseMinRe.Enabled = True
                NumericPrePhaseSRe.Enabled = True ' Make sure
            Else
                ComboBoxPreConditionRe.Enabled = True
                strTempString = ComboBoxPreConditionRe.Text
                ComboBoxPreConditionRe.Items.Clear()
                ComboBoxPreConditionRe.Items.Add(LIST_ITEM_ANGLE)
                ComboBoxPreConditionRe.Items.Add(LIST_ITEM_TIME)
                ComboBoxPreConditionRe.Text = strTempString
                NumericPrePhaseMinRe.Enabled = True
                NumericPrePhaseSRe.Enabled = True ' Make sure
            End If
        End If

        '[8] loose
        ComboBoxLooseConditionRe.Enabled = False
        ' In this mode the after-loose controls are disabled unconditionally.
        NumericLooseSRe.Enabled = False
        NumericLooseMinRe.Enabled = False
    End Sub

    'End Section of Screen refresh related functions *********************************************************************



    '*********************************************************************************************************************
    '*********************************************************************************************************************
    'Start Screen related functions
    '*********************************************************************************************************************
    '*********************************************************************************************************************
    Private Sub CheckBoxDetectCancelRe_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDetectCancelRe.CheckedChanged
        ' Only the checkbox state is consulted here. The UserMode flags are applied by the refresh
        ' methods, not by this handler.
        If CheckBoxDetectCancelRe.Checked() Then
            NumericDetectCancelRe.Enabled = True
        Else
            NumericDetectCancelRe.Enabled = False
        End If
    End Sub

    Private Sub CheckBoxWorkableLoRe_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxWorkableLoRe.CheckedChanged
        If CheckBoxWorkableLoRe.Checked() Then
            NumericWorkableMinRe.Enabled = True
        Else
            NumericWorkableMinRe.Enabled = False
        End If
    End Sub

    Private Sub CheckBoxWorkableHiRe_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxWorkableHiRe.CheckedChanged
        If CheckBoxWorkableHiRe.Checked() Then
            NumericWorkableLimitTimeRe.Enabled = True
        Else
            NumericWorkableLimitTimeRe.Enabled = False
        End If
    End Sub

    Private Sub CheckBoxPrePhaseRe_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxPrePhaseRe.CheckedChanged
        ' In the loose mode the handler returns at once, so toggling the box, whether by the user
        ' or by code, cannot re-enable the pre-phase controls that the loose refresh disabled.
        If ComboBoxControlModeRe.Text.Equals(LIST_ITEM_CCW_MODE_LOOSE) Then
            Exit Sub
        End If

        If CheckBoxPrePhaseRe.Checked() Then
            ComboBoxPrePhaseRe.Enabled = True
            ' The condition combo is enabled without checking its flag, so after a "66" refresh it
            ' becomes enabled but still has an empty list.
            ComboBoxPreConditionRe.Enabled = True
            NumericPrePhaseMinRe.Enabled = True
            NumericPrePhaseSRe.Enabled = True
        Else
            ComboBoxPrePhaseRe.Enabled = False
            ComboBoxPreConditionRe.Enabled = False
            NumericPrePhaseMinRe.Enabled = False
            NumericPrePhaseSRe.Enabled = False
        End If
    End Sub

    Private Sub CheckBoxPostPhaseRe_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxPostPhaseRe.CheckedChanged
        ' In the free mode the handler returns at once, which keeps the post-phase group as the
        ' torque-level-free refresh left it.
        If ComboBoxControlModeRe.Text.Equals(LIST_ITEM_CCW_MODE_FREE) Then
            Exit Sub
        End If

        If CheckBoxPostPhaseRe.Checked() Then
            ComboBoxPostPhaseRe.Enabled = True
            ComboBoxPostConditionRe.Enabled = True
            ' The seconds field is enabled only for non-trigger conditions. When trigger is
            ' chosen, the field is left in its existing state rather than disabled.
            If Not ComboBoxPostConditionRe.Text.Equals(LIST_ITEM_TRIGGER) Then
                NumericPostPhaseSRe.Enabled = True
            End If
            NumericPostPhaseMinRe.Enabled = True
        Else
            ComboBoxPostPhaseRe.Enabled = False
            ComboBoxPostConditionRe.Enabled = False
            NumericPostPhaseMinRe.Enabled = False
            NumericPostPhaseSRe.Enabled = False
        End If
    End Sub

    Private Sub ComboBoxEnableRotation_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboBoxEnableRotation.SelectedValueChanged
        Dim strTemp As String = String.Empty

        ' While the rotation combo is disabled, value changes are ignored, so text set by code
        ' during loading does not rebuild the indication list or toggle the tabs.
        If Not ComboBoxEnableRotation.Enabled() Then
            Exit Sub
        End If

        ' The three tests are independent If blocks. Text matching none of them leaves the
        ' indication list and both tab pages unchanged.
        If ComboBoxEnableRotation.Text.Equals(LIST_ITEM_FWDREV) Then
            ' With both directions allowed, all three indications remain available, so the user's
            ' current indication text is restored after the rebuild.
            strTemp = ComboBoxIndication.Text
            ComboBoxIndication.Items.Clear()
            ComboBoxIndication.Items.Add(LIST_ITEM_FWDREV)
            ComboBoxIndication.Items.Add(LIST_ITEM_FWD)
            ComboBoxIndication.Items.Add(LIST_ITEM_REV)
            ComboBoxIndication.Text = strTemp

            TabPageForward.Enabled = True
            TabPageReverse.Enabled = True
        End If

        If ComboBoxEnableRotation.Text.Equals(LIST_ITEM_FWD) Then
            ComboBoxIndication.Items.Clear()
            ComboBoxIndication.Items.Add(LIST_ITEM_FWD)
            ' With one direction allowed, the indication list is reduced to that single item and
            ' the indication text is forced to it, replacing any earlier choice.
            ComboBoxIndication.Text = LIST_ITEM_FWD

            TabPageForward.Enabled = True
            TabPageReverse.Enabled = False
        End If

        If ComboBoxEnableRotation.Text.Equals(LIST_ITEM_REV) Then
            ComboBoxIndication.Items.Clear()
            ComboBoxIndication.Items.Add(LIST_ITEM_REV)
            ComboBoxIndication.Text = LIST_ITEM_REV

            ' Disabling a tab page blocks editing on the page for the direction that is not
            ' allowed.
            TabPageForward.Enabled = False
            TabPageReverse.Enabled = True
        End If
    End Sub

    Private Sub TextBoxTool_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBoxTool.KeyPress
        ' Since And binds tighter than Or, the test reads as (32..126) Or backspace. For example,
        ' 'A' (65) and backspace (8) pass through, while Enter (13) or Tab (9) gets Handled = True
        ' and is discarded.
        Dim C As Integer = Asc(e.KeyChar)
        If C >= 32 And C <= 126 Or C = 8 Then Exit Sub
        e.Handled = True
    End Sub

    Private Sub TextBoxControl_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBoxControl.KeyPress
        ' Uses the same printable-ASCII-plus-backspace filter as TextBoxTool_KeyPress.
        Dim szKeyChar As Integer = Asc(e.KeyChar)

        If szKeyChar >= 32 And szKeyChar <= 126 Or szKeyChar = 8 Then
            Exit Sub
        End If
        e.Handled = True
    End Sub

    Private Sub ButtonCurrentInfo_Click(sender As Object, e As EventArgs) Handles ButtonCurrentInfo.Click
        ' Shown modally and centered on this form. Unlike the password dialogs, this default
        ' instance is not disposed afterwards.
        CurrentInformation.StartPosition = FormStartPosition.CenterParent
        CurrentInformation.ShowDialog()
    End Sub


    Private Sub ButtonMaintenance_Click(sender As Object, e As EventArgs) Handles ButtonMaintenance.Click
        MaintenanceInfomation.StartPosition = FormStartPosition.CenterParent
        MaintenanceInfomation.ShowDialog()
    End Sub


    Private Sub ButtonFactoryInit_Click(sender As Object, e As EventArgs) Handles ButtonFactoryInit.Click

        ' Resets to defaults in a fixed order: common settings first, then CW, then CCW.
        Call CommonIniatialize()
        Call CWIniatialize()
        Call CCWIniatialize()

    End Sub

    Private Sub HelpHToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HelpHToolStripMenuItem.Click
        VersionDlg.StartPosition = FormStartPosition.CenterParent
        VersionDlg.ShowDialog()
    End Sub

    Private Sub ONToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ONToolStripMenuItem.Click
        ' The password is asked for only when switching from the other state. Clicking an item
        ' that is already checked skips the dialog and just reasserts the menu state.
        If ONToolStripMenuItem.Checked = False Then
            WritePass.StartPosition = FormStartPosition.CenterParent
            ' Any result other than OK disposes the dialog and exits, so both menu checks and
            ' G_bSecurityPass stay unchanged.
            If WritePass.ShowDialog = Windows.Forms.DialogResult.OK Then
                My.Settings.SecurityONOFF = "ON"
                ' Disposing the default form instance makes the next access to WritePass create a
                ' fresh dialog with empty fields.
                WritePass.Dispose()
            Else
                WritePass.Dispose()
                Exit Sub
            End If
        End If

        ' The two menu items are kept mutually exclusive. Security ON clears G_bSecurityPass, and
        ' the OFF handler sets it.
        ONToolStripMenuItem.Checked = True
        OFFToolStripMenuItem.Checked = False
        G_bSecurityPass = False

    End Sub

    Private Sub OFFToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OFFToolStripMenuItem.Click
        If OFFToolStripMenuItem.Checked = False Then
            WritePass.StartPosition = FormStartPosition.CenterParent
            If WritePass.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' OFF is stored through the OFF_STRING constant, while the ON handler writes the
                ' literal "ON".
                My.Settings.SecurityONOFF = OFF_STRING
                WritePass.Dispose()
            Else
                WritePass.Dispose()
                Exit Sub
            End If

        End If

        ONToolStripMenuItem.Checked = False
        OFFToolStripMenuItem.Checked = True
        ' Security OFF sets G_bSecurityPass to True, the opposite of the ON handler.
        G_bSecurityPass = True
    End Sub

    Private Sub PassChangeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PassChangeToolStripMenuItem.Click
        ' Shown modally and then disposed, so each use gets a new default instance of ChangePass.
        ChangePass.StartPosition = FormStartPosition.CenterParent
        ChangePass.ShowDialog()
        ChangePass.Dispose()
    End Sub

    '******************************************************************************************************************
    '******************************************************************************************************************
    'End Screen related functions
    '******************************************************************************************************************
    '******************************************************************************************************************
End Class
