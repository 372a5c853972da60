Imports System.Reflection

Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Forward (CW) copies of the refresh routines of RalsanexForm.ReverseControlMode.vb: the fields of the forward
    ''' tab follow the control mode and the limit codes of TOOL_SETTINGS_VALID.
    ''' </summary>
    Public Sub RadioButtonControlModeStopImpactFw_Checked()
        ' strTempString holds a combo box's text while its item list is rebuilt, so the displayed
        ' choice can be written back afterwards; nCount only receives the bit-length item count
        ' for the empty-list check.
        Dim strTempString As String = String.Empty
        Dim nCount As UInt32 = 0

        ' Stop/impact is the only one of the three forward refresh routines that turns the torque
        ' numeric on; the loose and free routines both switch it off.
        NumericTorqueFw.Enabled = True
        '[1] RundownLevel
        If "66".Equals(UserMode.G_strRundownLevelValid) Then
            ' The rundown numeric is locked only when the code is exactly "66"; any other value,
            ' including an empty string, enables it.
            NumericRundownLevelFw.Enabled = False
        Else
            NumericRundownLevelFw.Enabled = True
        End If
        '[2] BitLength
        If "66".Equals(UserMode.G_strBitLengthLevelValid) Then
            ComboBoxBitLengthFw.Enabled = False
        Else
            ComboBoxBitLengthFw.Enabled = True
            ' Items are added only while the list is empty, so running this refresh on every mode
            ' change never duplicates LIST_ITEM_SHORT, LIST_ITEM_MIDDLE and LIST_ITEM_LONG. A list
            ' that already holds entries is left untouched.
            nCount = ComboBoxBitLengthFw.Items.Count
            If nCount = 0 Then
                ComboBoxBitLengthFw.Items.Add(LIST_ITEM_SHORT)
                ComboBoxBitLengthFw.Items.Add(LIST_ITEM_MIDDLE)
                ComboBoxBitLengthFw.Items.Add(LIST_ITEM_LONG)
            End If
        End If

        ' The loose-mode bit-length combo is always switched off here, so at most one of the two
        ' forward bit-length selectors is enabled after this routine.
        ComboBoxBitLengthLooseFw.Enabled = False
        '[3] DetectCancel
        If "66".Equals(UserMode.G_strWorkabletimeValid) Then
            ' The detect-cancel pair is gated by G_strWorkabletimeValid, the same code as step
            ' [4], so with "66" both groups lock together.
            CheckBoxDetectCancelFw.Enabled = False
            NumericDetectCancelFw.Enabled = False
        Else
            CheckBoxDetectCancelFw.Enabled = True
            ' Once the checkbox is enabled, its numeric follows the box's current Checked state;
            ' the CheckedChanged handlers further down keep this pairing when the user toggles the
            ' box later.
            If Not CheckBoxDetectCancelFw.Checked Then
                NumericDetectCancelFw.Enabled = False
            Else
                NumericDetectCancelFw.Enabled = True
            End If
        End If

        '[4] Workable time
        If "66".Equals(UserMode.G_strWorkabletimeValid) Then
            ' All four workable-time controls are locked by "66"; otherwise each numeric mirrors
            ' its own checkbox, so the low and high limits can be switched on independently.
            CheckBoxWorkableLoFw.Enabled = False
            NumericWorkableMinFw.Enabled = False
            CheckBoxWorkableHiFw.Enabled = False
            NumericWorkableLimitTimeFw.Enabled = False
        Else
            CheckBoxWorkableLoFw.Enabled = True
            If Not CheckBoxWorkableLoFw.Checked Then
                NumericWorkableMinFw.Enabled = False
            Else
                NumericWorkableMinFw.Enabled = True
            End If
            CheckBoxWorkableHiFw.Enabled = True
            If Not CheckBoxWorkableHiFw.Checked Then
                NumericWorkableLimitTimeFw.Enabled = False
            Else
                NumericWorkableLimitTimeFw.Enabled = True
            End If
        End If

        '[5] Prephase
        If "66".Equals(UserMode.G_strPrePhaseValid) Then
            CheckBoxPrePhaseFw.Enabled = False
        Else
            CheckBoxPrePhaseFw.Enabled = True
        End If

        ' The dependent pre-phase controls follow Checked, not Enabled, so a box that is checked
        ' but was just locked by "66" still leaves the pre-phase combo and its condition branch
        ' active.
        If Not CheckBoxPrePhaseFw.Checked Then
            ComboBoxPrePhaseFw.Enabled = False
            ComboBoxPreConditionFw.Enabled = False
            NumericPrePhaseMinFw.Enabled = False
            NumericPrePhaseSFw.Enabled = False
        Else
            ComboBoxPrePhaseFw.Enabled = True
            ' The condition code chooses the offered items: "66" empties and disables the
            ' condition combo and both numerics, "55" offers only LIST_ITEM_ANGLE,
            ' TIME_VALID_STRING only LIST_ITEM_TIME, and any other value offers both.
            If "66".Equals(UserMode.G_strPrePhaseConditionValid) Then
                ComboBoxPreConditionFw.Enabled = False
                ComboBoxPreConditionFw.Items.Clear()
                NumericPrePhaseMinFw.Enabled = False
                NumericPrePhaseSFw.Enabled = False
            ElseIf "55".Equals(UserMode.G_strPrePhaseConditionValid) Then
                ComboBoxPreConditionFw.Enabled = True
                ' Text is read before Items.Clear and written back once the list is refilled, so
                ' the user's earlier choice is shown again after the rebuild. For example, with
                ' "55" and a previous choice of LIST_ITEM_ANGLE, the list becomes that single item
                ' and the text returns to it.
                strTempString = ComboBoxPreConditionFw.Text
                ComboBoxPreConditionFw.Items.Clear()
                ComboBoxPreConditionFw.Items.Add(LIST_ITEM_ANGLE)
                ComboBoxPreConditionFw.Text = strTempString
                NumericPrePhaseMinFw.Enabled = True
                NumericPrePhaseSFw.Enabled = True
            ElseIf TIME_VALID_STRING.Equals(UserMode.G_strPrePhaseConditionValid) Then
                ComboBoxPreConditionFw.Enabled = True
                strTempString = ComboBoxPreConditionFw.Text
                ComboBoxPreConditionFw.Items.Clear()
                ComboBoxPreConditionFw.Items.Add(LIST_ITEM_TIME)
                ComboBoxPreConditionFw.Text = strTempString
                NumericPrePhaseMinFw.Enabled = True
                NumericPrePhaseSFw.Enabled = True
            Else
                ' An unrecognised or empty condition code lands here, which offers both angle and
                ' time.
                ComboBoxPreConditionFw.Enabled = True
                strTempString = ComboBoxPreConditionFw.Text
                ComboBoxPreConditionFw.Items.Clear()
                ComboBoxPreConditionFw.Items.Add(LIST_ITEM_ANGLE)
                ComboBoxPreConditionFw.Items.Add(LIST_ITEM_TIME)
                ComboBoxPreConditionFw.Text = strTempString
                NumericPrePhaseMinFw.Enabled = True
                NumericPrePhaseSFw.Enabled = True
            End If
        End If

        '[6] Postphase
        If "66".Equals(UserMode.G_strPostPhaseValid) Then
            CheckBoxPostPhaseFw.Enabled = False
        Else
            CheckBoxPostPhaseFw.Enabled = True
        End If

        ' As with pre-phase, the post-phase controls follow the checkbox's Checked state even when
        ' "66" has just disabled the checkbox itself.
        If Not CheckBoxPostPhaseFw.Checked Then
            ComboBoxPostPhaseFw.Enabled = False
            ComboBoxPostConditionFw.Enabled = False
            NumericPostPhaseMinFw.Enabled = False
            NumericPostPhaseSFw.Enabled = False
        Else
            ComboBoxPostPhaseFw.Enabled = True
            ' The post condition has one more case than pre-phase: "AA" offers only
            ' LIST_ITEM_TRIGGER, and the default list adds the trigger to angle and time.
            If "66".Equals(UserMode.G_strPostPhaseConditionValid) Then
                ComboBoxPostConditionFw.Enabled = False
                ComboBoxPostConditionFw.Items.Clear()
                NumericPostPhaseMinFw.Enabled = False
                NumericPostPhaseSFw.Enabled = False
            ElseIf "55".Equals(UserMode.G_strPostPhaseConditionValid) Then
                ComboBoxPostConditionFw.Enabled = True
                strTempString = ComboBoxPostConditionFw.Text
                ComboBoxPostConditionFw.Items.Clear()
                ComboBoxPostConditionFw.Items.Add(LIST_ITEM_ANGLE)
                ComboBoxPostConditionFw.Text = strTempString
                NumericPostPhaseMinFw.Enabled = True
                NumericPostPhaseSFw.Enabled = True
            ElseIf TIME_VALID_STRING.Equals(UserMode.G_strPostPhaseConditionValid) Then
                ComboBoxPostConditionFw.Enabled = True
                strTempString = ComboBoxPostConditionFw.Text
                ComboBoxPostConditionFw.Items.Clear()
                ComboBoxPostConditionFw.Items.Add(LIST_ITEM_TIME)
                ComboBoxPostConditionFw.Text = strTempString
                NumericPostPhaseMinFw.Enabled = True
                NumericPostPhaseSFw.Enabled = True
            ElseIf "AA".Equals(UserMode.G_strPostPhaseConditionValid) Then
                ' With the trigger-only list, the minutes numeric is always enabled, but the
                ' seconds numeric depends on the restored text.
                ComboBoxPostConditionFw.Enabled = True
                strTempString = ComboBoxPostConditionFw.Text
                ComboBoxPostConditionFw.Items.Clear()
                ComboBoxPostConditionFw.Items.Add(LIST_ITEM_TRIGGER)
                ComboBoxPostConditionFw.Text = strTempString
                NumericPostPhaseMinFw.Enabled = True
                ' When the restored text is LIST_ITEM_TRIGGER, the seconds numeric is not assigned
                ' at all, so it keeps whatever Enabled state it had before this call; it is only
                ' ever switched on here, never off.
                If Not ComboBoxPostConditionFw.Text.Equals(LIST_ITEM_TRIGGER) Then
                    NumericPostPhaseSFw.Enabled = True
                End If
            Else
                ' The default branch offers all three post conditions. The seconds numeric again
                ' stays as it was while the trigger is selected.
                ComboBoxPostConditionFw.Enabled = True
                strTempString = ComboBoxPostConditionFw.Text
                ComboBoxPostConditionFw.Items.Clear()
                ComboBoxPostConditionFw.Items.Add(LIST_ITEM_ANGLE)
                ComboBoxPostConditionFw.Items.Add(LIST_ITEM_TIME)
                ComboBoxPostConditionFw.Items.Add(LIST_ITEM_TRIGGER)
                ComboBoxPostConditionFw.Text = strTempString
                NumericPostPhaseMinFw.Enabled = True
                If Not ComboBoxPostConditionFw.Text.Equals(LIST_ITEM_TRIGGER) Then
                    NumericPostPhaseSFw.Enabled = True
                End If
            End If
        End If

        '[7] loose
        ComboBoxLooseConditionFw.Enabled = False
        ' The after-loose controls are switched off in stop/impact mode whatever the after-loose
        ' codes say; only the loose routine opens them.
        NumericLooseSFw.Enabled = False
        NumericLooseMinFw.Enabled = False
    End Sub

    ''' <summary>
    ''' Refreshes the forward tab for loose mode. Torque, rundown, detect-cancel and the whole
    ''' pre-phase group are forced off, the loose bit-length combo takes the place of the normal
    ''' one, and the post-phase and after-loose groups open according to their codes.
    ''' </summary>
    Public Sub RadioButtonControlModeStopLooseFw_Checked()

        Dim strTempString As String = String.Empty
        Dim nCount As UInt32 = 0

        '[1] Torque
        NumericTorqueFw.Enabled = False
        '[2] Rundown
        NumericRundownLevelFw.Enabled = False

        '[3] Prephase
        If "66".Equals(UserMode.G_strPrePhaseValid) Then
            ' This code-based enable is overridden unconditionally by step [7] below, so in loose
            ' mode the pre-phase checkbox always ends up disabled.
            CheckBoxPrePhaseFw.Enabled = False
        Else
            CheckBoxPrePhaseFw.Enabled = True
        End If

        '[4] BitLength
        ComboBoxBitLengthFw.Enabled = False
        ' The normal bit-length combo is already off, so the loose combo is the only forward
        ' bit-length selector in this mode. It is filled only while empty, for the same
        ' duplicate-avoiding reason as in the stop/impact routine.
        If "66".Equals(UserMode.G_strBitLengthLevelValid) Then
            ComboBoxBitLengthLooseFw.Enabled = False
        Else
            ComboBoxBitLengthLooseFw.Enabled = True
            nCount = ComboBoxBitLengthLooseFw.Items.Count
            If nCount = 0 Then
                ComboBoxBitLengthLooseFw.Items.Add(LIST_ITEM_SHORT)
                ComboBoxBitLengthLooseFw.Items.Add(LIST_ITEM_MIDDLE)
                ComboBoxBitLengthLooseFw.Items.Add(LIST_ITEM_LONG)
            End If
        End If

        '[5] DetectCancel
        CheckBoxDetectCancelFw.Enabled = False
        ' Detect-cancel is off in loose mode regardless of G_strWorkabletimeValid, unlike the
        ' other two modes, while workable time below still follows that code.
        NumericDetectCancelFw.Enabled = False

        '[6] Workable time
        If "66".Equals(UserMode.G_strWorkabletimeValid) Then
            CheckBoxWorkableLoFw.Enabled = False
            NumericWorkableMinFw.Enabled = False
            CheckBoxWorkableHiFw.Enabled = False
            NumericWorkableLimitTimeFw.Enabled = False
        Else
            CheckBoxWorkableLoFw.Enabled = True
            If Not CheckBoxWorkableLoFw.Checked Then
                NumericWorkableMinFw.Enabled = False
            Else
                NumericWorkableMinFw.Enabled = True
            End If
            CheckBoxWorkableHiFw.Enabled = True
            If Not CheckBoxWorkableHiFw.Checked Then
                NumericWorkableLimitTimeFw.Enabled = False
            Else
                NumericWorkableLimitTimeFw.Enabled = True
            End If
        End If

        '[7] Prephase
        CheckBoxPrePhaseFw.Enabled = False
        ' Disabling every pre-phase control here, after the checkbox was set above, keeps them
        ' off. CheckBoxPrePhaseFw_CheckedChanged then leaves them alone while the mode combo shows
        ' loose.
        ComboBoxPrePhaseFw.Enabled = False
        ComboBoxPreConditionFw.Enabled = False
        NumericPrePhaseMinFw.Enabled = False
        NumericPrePhaseSFw.Enabled = False

        '[8] Postphase
        If "66".Equals(UserMode.G_strPostPhaseValid) Then
            CheckBoxPostPhaseFw.Enabled = False
        Else
            CheckBoxPostPhaseFw.Enabled = True
        End If

        ' The post-phase handling is the same as in stop/impact mode, including the seconds
        ' numeric keeping its prior state when the trigger is selected.
        If Not CheckBoxPostPhaseFw.Checked Then
            ComboBoxPostPhaseFw.Enabled = False
            ComboBoxPostConditionFw.Enabled = False
            NumericPostPhaseMinFw.Enabled = False
            NumericPostPhaseSFw.Enabled = False
        Else
            ComboBoxPostPhaseFw.Enabled = True
            If "66".Equals(UserMode.G_strPostPhaseConditionValid) Then
                ComboBoxPostConditionFw.Enabled = False
                ComboBoxPostConditionFw.Items.Clear()
                NumericPostPhaseMinFw.Enabled = False
                NumericPostPhaseSFw.Enabled = False
            ElseIf "55".Equals(UserMode.G_strPostPhaseConditionValid) Then
                ComboBoxPostConditionFw.Enabled = True
                strTempString = ComboBoxPostConditionFw.Text
                ComboBoxPostConditionFw.Items.Clear()
                ComboBoxPostConditionFw.Items.Add(LIST_ITEM_ANGLE)
                ComboBoxPostConditionFw.Text = strTempString
                NumericPostPhaseMinFw.Enabled = True
                NumericPostPhaseSFw.Enabled = True
            ElseIf TIME_VALID_STRING.Equals(UserMode.G_strPostPhaseConditionValid) Then
                ComboBoxPostConditionFw.Enabled = True
                strTempString = ComboBoxPostConditionFw.Text
                ComboBoxPostConditionFw.Items.Clear()
                ComboBoxPostConditionFw.Items.Add(LIST_ITEM_TIME)
                ComboBoxPostConditionFw.Text = strTempString
                NumericPostPhaseMinFw.Enabled = True
                NumericPostPhaseSFw.Enabled = True
            ElseIf "AA".Equals(UserMode.G_strPostPhaseConditionValid) Then
                ComboBoxPostConditionFw.Enabled = True
                strTempString = ComboBoxPostConditionFw.Text
                ComboBoxPostConditionFw.Items.Clear()
                ComboBoxPostConditionFw.Items.Add(LIST_ITEM_TRIGGER)
                ComboBoxPostConditionFw.Text = strTempString
                NumericPostPhaseMinFw.Enabled = True
                ' With LIST_ITEM_TRIGGER as the restored text, NumericPostPhaseSFw is not assigned
                ' and keeps its previous Enabled value.
                If Not ComboBoxPostConditionFw.Text.Equals(LIST_ITEM_TRIGGER) Then
                    NumericPostPhaseSFw.Enabled = True
                End If
            Else
                ComboBoxPostConditionFw.Enabled = True
                strTempString = ComboBoxPostConditionFw.Text
                ComboBoxPostConditionFw.Items.Clear()
                ComboBoxPostConditionFw.Items.Add(LIST_ITEM_ANGLE)
                ComboBoxPostConditionFw.Items.Add(LIST_ITEM_TIME)
                ComboBoxPostConditionFw.Items.Add(LIST_ITEM_TRIGGER)
                ComboBoxPostConditionFw.Text = strTempString
                NumericPostPhaseMinFw.Enabled = True
                If Not ComboBoxPostConditionFw.Text.Equals(LIST_ITEM_TRIGGER) Then
                    NumericPostPhaseSFw.Enabled = True
                End If
            End If
        End If

        '[9] loose

        If "66".Equals(UserMode.G_strAfterlooseValid) Then
            ' Two codes are checked in order. G_strAfterlooseValid "66" disables the group but
            ' keeps its list items, while G_strAfterlooseConditionValid "66" also clears the
            ' condition list. The after-loose codes are not consulted at all when
            ' G_strAfterlooseValid is "66".
            ComboBoxLooseConditionFw.Enabled = False
            NumericLooseSFw.Enabled = False
            NumericLooseMinFw.Enabled = False
        ElseIf "66".Equals(UserMode.G_strAfterlooseConditionValid) Then
            ComboBoxLooseConditionFw.Enabled = False
            ComboBoxLooseConditionFw.Items.Clear()
            NumericLooseSFw.Enabled = False
            NumericLooseMinFw.Enabled = False
        ElseIf "55".Equals(UserMode.G_strAfterlooseConditionValid) Then
            ' "55" narrows the after-loose condition to angle only; the previous text is carried
            ' across the rebuild, as with the phase combos.
            ComboBoxLooseConditionFw.Enabled = True
            strTempString = ComboBoxLooseConditionFw.Text
            ComboBoxLooseConditionFw.Items.Clear()
            ComboBoxLooseConditionFw.Items.Add(LIST_ITEM_ANGLE)
            ComboBoxLooseConditionFw.Text = strTempString
            NumericLooseSFw.Enabled = True
            NumericLooseMinFw.Enabled = True
        ElseIf TIME_VALID_STRING.Equals(UserMode.G_strAfterlooseConditionValid) Then
            ComboBoxLooseConditionFw.Enabled = True
            strTempString = ComboBoxLooseConditionFw.Text
            ComboBoxLooseConditionFw.Items.Clear()
            ComboBoxLooseConditionFw.Items.Add(LIST_ITEM_TIME)
            ComboBoxLooseConditionFw.Text = strTempString
            NumericLooseSFw.Enabled = True
            NumericLooseMinFw.Enabled = True
        Else
            ' Any other after-loose condition code offers both angle and time; the trigger item
            ' exists only for post-phase.
            ComboBoxLooseConditionFw.Enabled = True
            strTempString = ComboBoxLooseConditionFw.Text
            ComboBoxLooseConditionFw.Items.Clear()
            ComboBoxLooseConditionFw.Items.Add(LIST_ITEM_ANGLE)
            ComboBoxLooseConditionFw.Items.Add(LIST_ITEM_TIME)
            ComboBoxLooseConditionFw.Text = strTempString
            NumericLooseSFw.Enabled = True
            NumericLooseMinFw.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Refreshes the forward tab for free mode. Torque and the whole post-phase group are forced
    ''' off, the loose controls are closed, and rundown, bit length, detect-cancel, workable time
    ''' and pre-phase follow their codes exactly as in stop/impact mode.
    ''' </summary>
    Public Sub RadioButtonTorqueLevelFreeFw_Checked()

        Dim strTempString As String = String.Empty
        Dim nCount As UInt32 = 0

        '[1] Torque
        NumericTorqueFw.Enabled = False
        '[2] Postphase
        CheckBoxPostPhaseFw.Enabled = False
        ' With these off, CheckBoxPostPhaseFw_CheckedChanged leaves them untouched while the mode
        ' combo shows free, so they stay disabled even if the box's Checked state changes.
        ComboBoxPostPhaseFw.Enabled = False
        ComboBoxPostConditionFw.Enabled = False
        NumericPostPhaseMinFw.Enabled = False
        NumericPostPhaseSFw.Enabled = False
        '[3] Rundown
        If "66".Equals(UserMode.G_strRundownLevelValid) Then
            NumericRundownLevelFw.Enabled = False
        Else
            NumericRundownLevelFw.Enabled = True
        End If

        '[4] BitLength
        If "66".Equals(UserMode.G_strBitLengthLevelValid) Then
            ComboBoxBitLengthFw.Enabled = False
        Else
            ComboBoxBitLengthFw.Enabled = True
            nCount = ComboBoxBitLengthFw.Items.Count
            If nCount = 0 Then
                ComboBoxBitLengthFw.Items.Add(LIST_ITEM_SHORT)
                ComboBoxBitLengthFw.Items.Add(LIST_ITEM_MIDDLE)
                ComboBoxBitLengthFw.Items.Add(LIST_ITEM_LONG)
            End If
        End If
        ' The loose bit-length combo is switched off, so only the normal bit-length selector can
        ' be active in free mode.
        ComboBoxBitLengthLooseFw.Enabled = False

        '[5] DetectCancel
        If "66".Equals(UserMode.G_strWorkabletimeValid) Then
            CheckBoxDetectCancelFw.Enabled = False
            NumericDetectCancelFw.Enabled = False
        Else
            CheckBoxDetectCancelFw.Enabled = True
            If Not CheckBoxDetectCancelFw.Checked Then
                NumericDetectCancelFw.Enabled = False
            Else
                NumericDetectCancelFw.Enabled = True
            End If
        End If

        '[6] Workable time
        If "66".Equals(UserMode.G_strWorkabletimeValid) Then
            CheckBoxWorkableLoFw.Enabled = False
            NumericWorkableMinFw.Enabled = False
            CheckBoxWorkableHiFw.Enabled = False
            NumericWorkableLimitTimeFw.Enabled = False
        Else
            CheckBoxWorkableLoFw.Enabled = True
            If Not CheckBoxWorkableLoFw.Checked Then
                NumericWorkableMinFw.Enabled = False
            Else
                NumericWorkableMinFw.Enabled = True
            End If
            CheckBoxWorkableHiFw.Enabled = True
            If Not CheckBoxWorkableHiFw.Checked Then
                NumericWorkableLimitTimeFw.Enabled = False
            Else
                NumericWorkableLimitTimeFw.Enabled = True
            End If
        End If

        '[7] Prephase
        If "66".Equals(UserMode.G_strPrePhaseValid) Then
            CheckBoxPrePhaseFw.Enabled = False
        Else
            CheckBoxPrePhaseFw.Enabled = True
        End If

        ' A checked but code-locked pre-phase box still opens the pre-phase combo here, the same
        ' as in stop/impact mode.
        If Not CheckBoxPrePhaseFw.Checked Then
            ComboBoxPrePhaseFw.Enabled = False
            ComboBoxPreConditionFw.Enabled = False
            NumericPrePhaseMinFw.Enabled = False
            NumericPrePhaseSFw.Enabled = False
        Else
            ComboBoxPrePhaseFw.Enabled = True
            If "66".Equals(UserMode.G_strPrePhaseConditionValid) Then
                ComboBoxPreConditionFw.Enabled = False
                ComboBoxPreConditionFw.Items.Clear()
                NumericPrePhaseMinFw.Enabled = False
                NumericPrePhaseSFw.Enabled = False
            ElseIf "55".Equals(UserMode.G_strPrePhaseConditionValid) Then
                ComboBoxPreConditionFw.Enabled = True
                strTempString = ComboBoxPreConditionFw.Text
                ComboBoxPreConditionFw.Items.Clear()
                ComboBoxPreConditionFw.Items.Add(LIST_ITEM_ANGLE)
                ComboBoxPreConditionFw.Text = strTempString
                NumericPrePhaseMinFw.Enabled = True
                NumericPrePhaseSFw.Enabled = True
            ElseIf TIME_VALID_STRING.Equals(UserMode.G_strPrePhaseConditionValid) Then
                ComboBoxPreConditionFw.Enabled = True
                strTempString = ComboBoxPreConditionFw.Text
                ComboBoxPreConditionFw.Items.Clear()
                ComboBoxPreConditionFw.Items.Add(LIST_ITEM_TIME)
                ComboBoxPreConditionFw.Text = strTempString
                NumericPrePhaseMinFw.Enabled = True
                NumericPrePhaseSFw.Enabled = True
            Else
                ComboBoxPreConditionFw.Enabled = True
                strTempString = ComboBoxPreConditionFw.Text
                ComboBoxPreConditionFw.Items.Clear()
                ComboBoxPreConditionFw.Items.Add(LIST_ITEM_ANGLE)
                ComboBoxPreConditionFw.Items.Add(LIST_ITEM_TIME)
                ComboBoxPreConditionFw.Text = strTempString
                NumericPrePhaseMinFw.Enabled = True
                NumericPrePhaseSFw.Enabled = True
            End If
        End If

        '[8] loose
        ComboBoxLooseConditionFw.Enabled = False
        ' The after-loose controls are always off in free mode.
        NumericLooseSFw.Enabled = False
        NumericLooseMinFw.Enabled = False
    End Sub

    ''' <summary>
    ''' Keeps the detect-cancel numeric tied to its checkbox after a refresh. It does not recheck
    ''' G_strWorkabletimeValid, which works because a disabled checkbox cannot be toggled by the
    ''' user.
    ''' </summary>
    Private Sub CheckBoxDetectCancelFw_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDetectCancelFw.CheckedChanged
        If CheckBoxDetectCancelFw.Checked() Then
            NumericDetectCancelFw.Enabled = True
        Else
            NumericDetectCancelFw.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Keeps the low workable-time numeric tied to its checkbox; the refresh routines set the same
    ''' pairing when they run.
    ''' </summary>
    Private Sub CheckBoxWorkableLoFw_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxWorkableLoFw.CheckedChanged
        If CheckBoxWorkableLoFw.Checked() Then
            NumericWorkableMinFw.Enabled = True
        Else
            NumericWorkableMinFw.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Keeps the high workable-time numeric tied to its checkbox.
    ''' </summary>
    Private Sub CheckBoxWorkableHiFw_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxWorkableHiFw.CheckedChanged
        If CheckBoxWorkableHiFw.Checked() Then
            NumericWorkableLimitTimeFw.Enabled = True
        Else
            NumericWorkableLimitTimeFw.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' In loose mode the pre-phase controls stay as the refresh routine left them, whatever the box
    ''' state.
    ''' </summary>
    Private Sub CheckBoxPrePhaseFw_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxPrePhaseFw.CheckedChanged
        If ComboBoxControlModeFw.Text.Equals(LIST_ITEM_CW_MODE_LOOSE) Then
            Exit Sub
        End If

        ' Outside loose mode, all four pre-phase controls are switched together without consulting
        ' G_strPrePhaseConditionValid. The per-code limits on the condition combo and numerics are
        ' reapplied only when a refresh routine runs again.
        If CheckBoxPrePhaseFw.Checked() Then
            ComboBoxPrePhaseFw.Enabled = True
            ComboBoxPreConditionFw.Enabled = True
            NumericPrePhaseMinFw.Enabled = True
            NumericPrePhaseSFw.Enabled = True
        Else
            ComboBoxPrePhaseFw.Enabled = False
            ComboBoxPreConditionFw.Enabled = False
            NumericPrePhaseMinFw.Enabled = False
            NumericPrePhaseSFw.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' In free mode the post-phase controls stay as the refresh routine left them.
    ''' </summary>
    Private Sub CheckBoxPostPhaseFw_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxPostPhaseFw.CheckedChanged
        If ComboBoxControlModeFw.Text.Equals(LIST_ITEM_CW_MODE_FREE) Then
            Exit Sub
        End If

        ' The condition combo is enabled without rebuilding its list, so the items left by the
        ' last refresh stay in place.
        If CheckBoxPostPhaseFw.Checked() Then
            ComboBoxPostPhaseFw.Enabled = True
            ComboBoxPostConditionFw.Enabled = True
            ' While the post condition is Trigger, the seconds numeric is not enabled.
            If Not ComboBoxPostConditionFw.Text.Equals(LIST_ITEM_TRIGGER) Then
                NumericPostPhaseSFw.Enabled = True
            End If
            ' Unlike the seconds numeric, the minutes numeric is enabled for every condition, the
            ' trigger included.
            NumericPostPhaseMinFw.Enabled = True
        Else
            ComboBoxPostPhaseFw.Enabled = False
            ComboBoxPostConditionFw.Enabled = False
            NumericPostPhaseMinFw.Enabled = False
            NumericPostPhaseSFw.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' A mode the user picks switches the fields of its tab as the read from the tool does
    ''' (UserModeRestrieveMain).
    ''' </summary>
    Private Sub ComboBoxControlModeFw_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxControlModeFw.SelectionChangeCommitted
        ' SelectionChangeCommitted is raised only for selections made by the user, not when code
        ' sets the combo's text or index, so loading values programmatically does not run these
        ' refreshes.
        If ComboBoxControlModeFw.Text.Equals(LIST_ITEM_CW_MODE_LOOSE) Then
            RadioButtonControlModeStopLooseFw_Checked()
        ElseIf ComboBoxControlModeFw.Text.Equals(LIST_ITEM_CW_MODE_FREE) Then
            RadioButtonTorqueLevelFreeFw_Checked()
        Else
            ' Any text other than the loose and free items, including an empty one, is treated as
            ' stop/impact.
            RadioButtonControlModeStopImpactFw_Checked()
        End If
    End Sub

    ''' <summary>
    ''' Applies the same three-way dispatch to the reverse tab, comparing against the CCW list items
    ''' and calling the reverse refresh routines.
    ''' </summary>
    Private Sub ComboBoxControlModeRe_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxControlModeRe.SelectionChangeCommitted
        If ComboBoxControlModeRe.Text.Equals(LIST_ITEM_CCW_MODE_LOOSE) Then
            RadioButtonControlModeStopLooseRe_Checked()
        ElseIf ComboBoxControlModeRe.Text.Equals(LIST_ITEM_CCW_MODE_FREE) Then
            RadioButtonTorqueLevelFreeRe_Checked()
        Else
            RadioButtonControlModeStopImpactRe_Checked()
        End If
    End Sub


    ''' <summary>
    ''' The value-update subs of the Leave and Click handlers, written as NumericTorqueFw_Update: the
    ''' value is rounded to the control's Increment, stored in its current-value global and written
    ''' back. Speeds have no global of their own; angle or time fields store into the global of the
    ''' unit their condition selects.
    ''' </summary>
    Private Sub NumericWorkableMaxFw_Update()
        ' The CommonLib instance is used only to write the log entry in the Catch block.
        Dim cls As New CommonLib
        Dim dValue As Double = 0

        Try
            ' ToRoundIncrement receives the current value and the control's Increment as the step.
            ' For example, 12.37 with an Increment of 0.1 comes back as 12.4.
            dValue = CommonLib.ToRoundIncrement(CDbl(NumericWorkableLimitTimeFw.Value), CDbl(NumericWorkableLimitTimeFw.Increment))
            ' The global is written before the control, so if the write-back below throws, the
            ' global already holds the new value while the control keeps its old one.
            UserMode.G_dWorkabletimeMaxCW = dValue
            ' NumericUpDown.Value raises ArgumentOutOfRangeException for a value outside
            ' Minimum..Maximum; the Catch block logs it and leaves the control unchanged.
            NumericWorkableLimitTimeFw.Value = CDec(dValue)
            ' Control.Update forces any pending repaint at once, so the rounded value appears
            ' without waiting for the message loop.
            NumericWorkableLimitTimeFw.Update()
        Catch ex As Exception
            ' Failures are only logged with the method name and message; nothing is rethrown, so
            ' the caller cannot tell that the update failed.
            cls.OutputLog(MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    Private Sub NumericPrePhaseMinFw_Update()
        Dim cls As New CommonLib
        Dim dValue As Double = 0

        Try
            ' The minutes fields are rounded and written back but store no global, so their value
            ' lives only in the control.
            dValue = CommonLib.ToRoundIncrement(CDbl(NumericPrePhaseMinFw.Value), CDbl(NumericPrePhaseMinFw.Increment))
            NumericPrePhaseMinFw.Value = CDec(dValue)
            NumericPrePhaseMinFw.Update()
        Catch ex As Exception
            cls.OutputLog(MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    Private Sub NumericPrePhaseSFw_Update()
        Dim cls As New CommonLib
        Dim dValue As Double = 0

        Try
            dValue = CommonLib.ToRoundIncrement(CDbl(NumericPrePhaseSFw.Value), CDbl(NumericPrePhaseSFw.Increment))
            ' The condition combo's current text picks the destination: LIST_ITEM_TIME stores the
            ' rounded double, and any other text, including the trigger or an empty combo, stores
            ' an angle.
            If ComboBoxPreConditionFw.Text.Equals(LIST_ITEM_TIME) Then
                UserMode.G_dTimePhaseCW = dValue
            Else
                ' CUInt rounds halves to even, so 45.5 stores 46 and 44.5 stores 44. A value that
                ' rounds below zero raises OverflowException, which is caught, so neither the
                ' global nor the control changes.
                UserMode.G_uiAnglePhaseCW = CUInt(dValue)
            End If
            ' The control always gets the unrounded-to-integer dValue, so for an angle of 45.5 the
            ' field shows 45.5 while the global holds 46.
            NumericPrePhaseSFw.Value = CDec(dValue)
            NumericPrePhaseSFw.Update()
        Catch ex As Exception
            cls.OutputLog(MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    Private Sub NumericPostPhaseMinFw_Update()
        Dim cls As New CommonLib
        Dim dValue As Double = 0

        Try
            ' Only the control is normalized; the post-phase minutes value is not copied into any
            ' global here.
            dValue = CommonLib.ToRoundIncrement(CDbl(NumericPostPhaseMinFw.Value), CDbl(NumericPostPhaseMinFw.Increment))
            NumericPostPhaseMinFw.Value = CDec(dValue)
            NumericPostPhaseMinFw.Update()
        Catch ex As Exception
            cls.OutputLog(MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    Private Sub NumericPostPhaseSFw_Update()
        Dim cls As New CommonLib
        Dim dValue As Double = 0

        Try
            dValue = CommonLib.ToRoundIncrement(CDbl(NumericPostPhaseSFw.Value), CDbl(NumericPostPhaseSFw.Increment))
            ' The unit depends on the text at the moment of the call, so changing the post
            ' condition afterwards does not move an already stored value from the time global to
            ' the angle global.
            If ComboBoxPostConditionFw.Text.Equals(LIST_ITEM_TIME) Then
                UserMode.G_dTimePostCW = dValue
            Else
                ' The angle is stored as UInt32 with CUInt's half-to-even rounding; a negative
                ' result raises an exception and is only logged.
                UserMode.G_uiAnglePostCW = CUInt(dValue)
            End If
            NumericPostPhaseSFw.Value = CDec(dValue)
            NumericPostPhaseSFw.Update()
        Catch ex As Exception
            cls.OutputLog(MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    Private Sub NumericLooseMinFw_Update()
        Dim cls As New CommonLib
        Dim dValue As Double = 0

        Try
            ' The loose minutes field is rounded and written back only, with no global to update.
            dValue = CommonLib.ToRoundIncrement(CDbl(NumericLooseMinFw.Value), CDbl(NumericLooseMinFw.Increment))
            NumericLooseMinFw.Value = CDec(dValue)
            NumericLooseMinFw.Update()
        Catch ex As Exception
            cls.OutputLog(MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    Private Sub NumericLooseFw_Update()
        Dim cls As New CommonLib
        Dim dValue As Double = 0

        Try
            dValue = CommonLib.ToRoundIncrement(CDbl(NumericLooseSFw.Value), CDbl(NumericLooseSFw.Increment))
            ' As with the phase seconds fields, LIST_ITEM_TIME selects the double time global and
            ' every other condition text selects the integer angle global.
            If ComboBoxLooseConditionFw.Text.Equals(LIST_ITEM_TIME) Then
                UserMode.G_dTimeLooseCW = dValue
            Else
                UserMode.G_uiAngleLooseCW = CUInt(dValue)
            End If
            NumericLooseSFw.Value = CDec(dValue)
            NumericLooseSFw.Update()
        Catch ex As Exception
            cls.OutputLog(MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    Private Sub NumericTorqueRe_Update()
        Dim cls As New CommonLib
        Dim dValue As Double = 0

        Try
            dValue = CommonLib.ToRoundIncrement(CDbl(NumericTorqueRe.Value), CDbl(NumericTorqueRe.Increment))
            ' The reverse torque level is kept as an integer, so a rounded value such as 20.5 is
            ' stored as 20 under half-to-even rounding, while the control shows 20.5.
            UserMode.G_uiTorqueLevelCCW = CUInt(dValue)
            NumericTorqueRe.Value = CDec(dValue)
            NumericTorqueRe.Update()
        Catch ex As Exception
            cls.OutputLog(MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    Private Sub NumericRundownLevelRe_Update()
        Dim cls As New CommonLib
        Dim dValue As Double = 0

        Try
            dValue = CommonLib.ToRoundIncrement(CDbl(NumericRundownLevelRe.Value), CDbl(NumericRundownLevelRe.Increment))
            ' The reverse rundown level is stored as UInt32 in the same way as torque; a value
            ' rounding below zero raises an exception, which is only logged.
            UserMode.G_uiRundownLevelCCW = CUInt(dValue)
            NumericRundownLevelRe.Value = CDec(dValue)
            NumericRundownLevelRe.Update()
        Catch ex As Exception
            cls.OutputLog(MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    Private Sub NumericDetectCancelRe_Update()
        Dim cls As New CommonLib
        Dim dValue As Double = 0

        Try
            dValue = CommonLib.ToRoundIncrement(CDbl(NumericDetectCancelRe.Value), CDbl(NumericDetectCancelRe.Increment))
            ' Detect-cancel keeps the full rounded double with no integer conversion, so
            ' fractional steps survive in the global.
            UserMode.G_dDetectCancelCCW = dValue
            NumericDetectCancelRe.Value = CDec(dValue)
            NumericDetectCancelRe.Update()
        Catch ex As Exception
            cls.OutputLog(MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    Private Sub NumericWorkableMinRe_Update()
        Dim cls As New CommonLib
        Dim dValue As Double = 0

        Try
            dValue = CommonLib.ToRoundIncrement(CDbl(NumericWorkableMinRe.Value), CDbl(NumericWorkableMinRe.Increment))
            ' The reverse lower workable-time limit is stored as a double in its CCW global.
            UserMode.G_dWorkabletimeMinCCW = dValue
            NumericWorkableMinRe.Value = CDec(dValue)
            NumericWorkableMinRe.Update()
        Catch ex As Exception
            cls.OutputLog(MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    Private Sub NumericWorkableMaxRe_Update()
        Dim cls As New CommonLib
        Dim dValue As Double = 0

        Try
            dValue = CommonLib.ToRoundIncrement(CDbl(NumericWorkableLimitTimeRe.Value), CDbl(NumericWorkableLimitTimeRe.Increment))
            ' The reverse upper workable-time limit is read from NumericWorkableLimitTimeRe and
            ' stored in the CCW maximum global.
            UserMode.G_dWorkabletimeMaxCCW = dValue
            NumericWorkableLimitTimeRe.Value = CDec(dValue)
            NumericWorkableLimitTimeRe.Update()
        Catch ex As Exception
            cls.OutputLog(MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    Private Sub NumericPrePhaseMinRe_Update()
        Dim cls As New CommonLib
        Dim dValue As Double = 0

        Try
            ' The reverse pre-phase minutes field is normalized only; no global receives it.
            dValue = CommonLib.ToRoundIncrement(CDbl(NumericPrePhaseMinRe.Value), CDbl(NumericPrePhaseMinRe.Increment))
            NumericPrePhaseMinRe.Value = CDec(dValue)
            NumericPrePhaseMinRe.Update()
        Catch ex As Exception
            cls.OutputLog(MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    Private Sub NumericPrePhaseSRe_Update()
        Dim cls As New CommonLib
        Dim dValue As Double = 0

        Try
            dValue = CommonLib.ToRoundIncrement(CDbl(NumericPrePhaseSRe.Value), CDbl(NumericPrePhaseSRe.Increment))
            ' ComboBoxPreConditionRe's text at call time picks the time or angle global for the
            ' reverse pre-phase value.
            If ComboBoxPreConditionRe.Text.Equals(LIST_ITEM_TIME) Then
                UserMode.G_dTimePhaseCCW = dValue
            Else
                UserMode.G_uiAnglePhaseCCW = CUInt(dValue)
            End If
            NumericPrePhaseSRe.Value = CDec(dValue)
            NumericPrePhaseSRe.Update()
        Catch ex As Exception
            cls.OutputLog(MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    Private Sub NumericPostPhaseMinRe_Update()
        Dim cls As New CommonLib
        Dim dValue As Double = 0

        Try
            dValue = CommonLib.ToRoundIncrement(CDbl(NumericPostPhaseMinRe.Value), CDbl(NumericPostPhaseMinRe.Increment))
            ' The reverse post-phase minutes field is normalized only.
            NumericPostPhaseMinRe.Value = CDec(dValue)
            NumericPostPhaseMinRe.Update()
        Catch ex As Exception
            cls.OutputLog(MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    Private Sub NumericPostPhaseSRe_Update()
        Dim cls As New CommonLib
        Dim dValue As Double = 0

        Try
            dValue = CommonLib.ToRoundIncrement(CDbl(NumericPostPhaseSRe.Value), CDbl(NumericPostPhaseSRe.Increment))
            ' The reverse post-phase seconds value goes to the time global only for
            ' LIST_ITEM_TIME; any other condition stores a rounded UInt32 angle.
            If ComboBoxPostConditionRe.Text.Equals(LIST_ITEM_TIME) Then
                UserMode.G_dTimePostCCW = dValue
            Else
                UserMode.G_uiAnglePostCCW = CUInt(dValue)
            End If
            NumericPostPhaseSRe.Value = CDec(dValue)
            NumericPostPhaseSRe.Update()
        Catch ex As Exception
            cls.OutputLog(MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    Private Sub NumericLooseMinRe_Update()
        Dim cls As New CommonLib
        Dim dValue As Double = 0

        Try
            dValue = CommonLib.ToRoundIncrement(CDbl(NumericLooseMinRe.Value), CDbl(NumericLooseMinRe.Increment))
            ' The reverse loose minutes field is normalized only.
            NumericLooseMinRe.Value = CDec(dValue)
            NumericLooseMinRe.Update()
        Catch ex As Exception
            cls.OutputLog(MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    Private Sub NumericLooseRe_Update()
        Dim cls As New CommonLib
        Dim dValue As Double = 0

        Try
            dValue = CommonLib.ToRoundIncrement(CDbl(NumericLooseSRe.Value), CDbl(NumericLooseSRe.Increment))
            ' The reverse after-loose value is stored by the same time-or-angle rule, driven by
            ' ComboBoxLooseConditionRe.
            If ComboBoxLooseConditionRe.Text.Equals(LIST_ITEM_TIME) Then
                UserMode.G_dTimeLooseCCW = dValue
            Else
                UserMode.G_uiAngleLooseCCW = CUInt(dValue)
            End If
            NumericLooseSRe.Value = CDec(dValue)
            ' The repaint follows the write-back so the reverse loose field shows the rounded
            ' value straight away.
            NumericLooseSRe.Update()
        Catch ex As Exception
            cls.OutputLog(MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub
End Class
