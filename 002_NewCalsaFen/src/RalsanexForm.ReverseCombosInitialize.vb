Imports System.Text

Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Switches the pre-phase spinner between angle and time. The label is the record of which unit
    ''' is active, and the G_dCCWPhaseTimeBuf / G_iCCWPhaseAngleBuf buffers (-1 meaning empty) keep
    ''' the value last shown in each unit so a round trip can restore it. The two If blocks are not
    ''' exclusive by structure; the combo Text decides which one runs.
    ''' </summary>
    Private Sub ComboBoxPreConditionRe_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxPreConditionRe.SelectedValueChanged
        Dim oProfile As New UserMode
        Dim cmnLib As New CommonLib
        Dim uiAngleValueUnit As UInteger = 0
        Dim dTimeValueUnit As Double = 0.0

        Try
            'ANGLE
            If ComboBoxPreConditionRe.Text.Equals(LIST_ITEM_ANGLE) Then
                ' The angle unit text is built from a two-byte UTF-8 sequence wrapped in brackets,
                ' and it is compared exactly against the label text below.
                Dim StringSymbol(1) As Byte
                StringSymbol(0) = &HC2
                StringSymbol(1) = &HB0
                Dim StringUnitAngle As String = "[" & Encoding.UTF8.GetString(StringSymbol) & "]"
                ' If the label already shows the angle unit, the spinner already holds an angle.
                ' Returning here stops a second conversion and keeps the time buffer from being
                ' overwritten with an angle value.
                If LabelPrePhaseUnitsRe.Text.Equals(StringUnitAngle) Then
                    Return
                End If
                ' Leaving Time: when the change flag is set, the time buffer is emptied (-1) and
                ' the flag cleared, so the next switch back to Time shows the freshly converted
                ' value. Otherwise the time currently shown is kept for that switch.
                If G_bCCWPrePhaseChange Then
                    G_dCCWPhaseTimeBuf = -1
                    G_bCCWPrePhaseChange = False
                Else
                    G_dCCWPhaseTimeBuf = NumericPrePhaseSRe.Value
                End If
                LabelPrePhaseUnitsRe.Text = StringUnitAngle
                ' Maximum is widened before Value is assigned because NumericUpDown throws when
                ' Value exceeds Maximum; the real ceiling is applied at the end.
                NumericPrePhaseSRe.DecimalPlaces = 0
                NumericPrePhaseSRe.Maximum = 9999999
                NumericPrePhaseSRe.Increment = UserMode.G_uiAngleIncrement

                'Angle <- Time
                uiAngleValueUnit = ConvertTimeToAngle(UserMode.G_dTimePhaseCCW, NumericPrePhaseMinRe.Value, UserMode.G_uiPrePhaseangleMAX)
                ' Stored CCW pre-phase time, the pre-phase speed spinner and the angle ceiling go
                ' into ConvertTimeToAngle. The result goes through ToRoundIncrement with the angle
                ' increment and becomes the stored angle setting.
                dTimeValueUnit = CommonLib.ToRoundIncrement(uiAngleValueUnit, NumericPrePhaseSRe.Increment)
                UserMode.G_uiAnglePhaseCCW = dTimeValueUnit

                'Set<-Time
                If G_iCCWPhaseAngleBuf <> -1 Then
                    ' A buffered angle (anything other than -1) wins over the converted one.
                    ' Angle→Time→Angle without an edit therefore shows the original angle, not one
                    ' that has been through two conversions.
                    NumericPrePhaseSRe.Value = G_iCCWPhaseAngleBuf
                Else
                    NumericPrePhaseSRe.Value = dTimeValueUnit
                End If

                ' Lowering Maximum to the angle ceiling makes NumericUpDown clamp a larger Value
                ' down to it, so an oversized converted or buffered value ends at the ceiling.
                NumericPrePhaseSRe.Maximum = UserMode.G_uiPrePhaseangleMAX
            End If

            'TIME
            If ComboBoxPreConditionRe.Text.Equals(LIST_ITEM_TIME) Then
                Dim StringUnitTime As String = "[s]"

                ' Same guard as the angle branch: the label already reads "[s]", so the spinner
                ' already holds seconds and nothing is converted again.
                If LabelPrePhaseUnitsRe.Text.Equals(StringUnitTime) Then
                    Return
                End If
                ' Leaving Angle: either the angle buffer is emptied and the flag cleared, or the
                ' current angle is kept so a later switch back can restore it.
                If G_bCCWPrePhaseChange Then
                    G_iCCWPhaseAngleBuf = -1
                    G_bCCWPrePhaseChange = False
                Else
                    G_iCCWPhaseAngleBuf = NumericPrePhaseSRe.Value
                End If
                LabelPrePhaseUnitsRe.Text = StringUnitTime
                Dim newNumericPrePhaseSDecimalPlace As Integer = 1
                ' Bits 16–23 of the fourth GetBits element are the decimal scale. An increment of
                ' 0.01 has scale 2 and gives two decimal places; any other scale (0.1, 0.001, 1)
                ' leaves one.
                Dim newNumericPrePhaseSDecimalPlaceOrg As Integer = (Decimal.GetBits(UserMode.G_dTimeIncrement)(3) And &HFF0000) >> 16
                If 2 = newNumericPrePhaseSDecimalPlaceOrg Then
                    newNumericPrePhaseSDecimalPlace = 2
                End If
                NumericPrePhaseSRe.DecimalPlaces = newNumericPrePhaseSDecimalPlace
                NumericPrePhaseSRe.Maximum = 9999999
                NumericPrePhaseSRe.Increment = UserMode.G_dTimeIncrement

                'Time <- Angle
                dTimeValueUnit = ConvertAngleToTime(UserMode.G_uiAnglePhaseCCW, NumericPrePhaseMinRe.Value, UserMode.G_dPrePhasetimeMAX)
                ' Converts the stored angle back to seconds using the speed spinner and the time
                ' ceiling. The result goes through ToRoundIncrement with the time increment and
                ' becomes the stored time setting.
                dTimeValueUnit = CommonLib.ToRoundIncrement(dTimeValueUnit, NumericPrePhaseSRe.Increment)
                UserMode.G_dTimePhaseCCW = dTimeValueUnit

                'Set<-Time
                If G_dCCWPhaseTimeBuf <> -1 Then
                    ' Restores the time shown before the last switch to Angle when one was
                    ' buffered; otherwise shows the converted time.
                    NumericPrePhaseSRe.Value = G_dCCWPhaseTimeBuf
                Else
                    NumericPrePhaseSRe.Value = dTimeValueUnit
                End If

                ' Clamps the spinner to the time ceiling after the value has been placed under the
                ' wide temporary maximum.
                NumericPrePhaseSRe.Maximum = UserMode.G_dPrePhasetimeMAX
            End If

        Catch ex As Exception
            ' Any failure during conversion or spinner assignment (for example a value outside the
            ' control's range) is reported with a message box and logged. The spinner may then be
            ' left partly reconfigured.
            MessageBox.Show(My.Resources.MSG_ERR_CONVERT_CONDITION, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            cmnLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
        End Try

    End Sub

    ''' <summary>
    ''' Post-phase version of the unit switch, with a third Trigger state. The main label shows
    ''' "[-]" in Trigger, so LabelPostPhaseUnitsReSub holds the last real unit and acts as the
    ''' guard. Going Angle→Trigger→Angle therefore returns at the sub-label check without converting
    ''' again.
    ''' </summary>
    Private Sub ComboBoxPostConditionRe_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxPostConditionRe.SelectedValueChanged
        Dim oProfile As New UserMode
        Dim cmnLib As New CommonLib
        Dim uiAngleValueUnit As UInteger = 0
        Dim dTimeValueUnit As Double = 0.0

        Try
            'ANGLE
            If ComboBoxPostConditionRe.Text.Equals(LIST_ITEM_ANGLE) Then
                Dim StringSymbol(1) As Byte
                StringSymbol(0) = &HC2
                StringSymbol(1) = &HB0
                Dim StringUnitAngle As String = "[" & Encoding.UTF8.GetString(StringSymbol) & "]"
                ' The spinner is re-enabled on leaving Trigger, except in the free control mode,
                ' where it stays in whatever state it was in.
                If Not ComboBoxControlModeRe.Text.Equals(LIST_ITEM_CCW_MODE_FREE) Then
                    NumericPostPhaseSRe.Enabled = True
                End If
                NumericPostPhaseSFilterRe.Visible = False
                ' The visible label is updated before the guard, so it is corrected even when the
                ' early return below skips the conversion.
                LabelPostPhaseUnitsRe.Text = StringUnitAngle

                ' The guard checks the sub-label, which Trigger never touches, rather than the
                ' visible label.
                If LabelPostPhaseUnitsReSub.Text.Equals(StringUnitAngle) Then
                    Return
                End If
                LabelPostPhaseUnitsReSub.Text = StringUnitAngle

                ' Leaving Time for Angle: empty the post time buffer when the change flag is set;
                ' otherwise keep the shown time for a later return.
                If G_bCCWPostPhaseChange Then
                    G_dCCWPostTimeBuf = -1
                    G_bCCWPostPhaseChange = False
                Else
                    G_dCCWPostTimeBuf = NumericPostPhaseSRe.Value
                End If

                NumericPostPhaseSRe.DecimalPlaces = 0
                NumericPostPhaseSRe.Maximum = 9999999
                NumericPostPhaseSRe.Increment = UserMode.G_uiAngleIncrement

                'Angle <- Time
                uiAngleValueUnit = ConvertTimeToAngle(UserMode.G_dTimePostCCW, NumericPostPhaseMinRe.Value, UserMode.G_uiPostPhaseangleMAX)
                ' Converts the stored CCW post-phase time to an angle using the post-phase speed
                ' spinner and angle ceiling, then passes it through ToRoundIncrement with the
                ' angle increment.
                dTimeValueUnit = CommonLib.ToRoundIncrement(uiAngleValueUnit, NumericPostPhaseSRe.Increment)
                UserMode.G_uiAnglePostCCW = dTimeValueUnit

                'Set<-Time
                If G_iCCWPostAngleBuf <> -1 Then
                    ' A buffered post angle takes precedence over the converted one.
                    NumericPostPhaseSRe.Value = G_iCCWPostAngleBuf
                Else
                    NumericPostPhaseSRe.Value = dTimeValueUnit
                End If

                ' Lowering Maximum clamps any larger value to the post-phase angle ceiling.
                NumericPostPhaseSRe.Maximum = UserMode.G_uiPostPhaseangleMAX
            End If

            'TIME
            If ComboBoxPostConditionRe.Text.Equals(LIST_ITEM_TIME) Then
                Dim StringUnitTime As String = "[s]"
                ' Same enable and filter handling as the angle branch, since Time also leaves
                ' Trigger.
                If Not ComboBoxControlModeRe.Text.Equals(LIST_ITEM_CCW_MODE_FREE) Then
                    NumericPostPhaseSRe.Enabled = True
                End If
                NumericPostPhaseSFilterRe.Visible = False
                LabelPostPhaseUnitsRe.Text = StringUnitTime

                ' Skips the conversion when the last real unit was already seconds, for example on
                ' a Time→Trigger→Time round trip.
                If LabelPostPhaseUnitsReSub.Text.Equals(StringUnitTime) Then
                    Return
                End If
                LabelPostPhaseUnitsReSub.Text = StringUnitTime
                If G_bCCWPostPhaseChange Then
                    G_iCCWPostAngleBuf = -1
                    G_bCCWPostPhaseChange = False
                Else
                    G_iCCWPostAngleBuf = NumericPostPhaseSRe.Value
                End If

                Dim newNumericPostPhaseSDecimalPlace As Integer = 1
                ' Reads the decimal scale of the time increment, as in the pre-phase handler:
                ' scale 2 gives two places, anything else gives one.
                Dim newNumericPostPhaseSDecimalPlaceOrg As Integer = (Decimal.GetBits(UserMode.G_dTimeIncrement)(3) And &HFF0000) >> 16
                If 2 = newNumericPostPhaseSDecimalPlaceOrg Then
                    newNumericPostPhaseSDecimalPlace = 2
                End If
                NumericPostPhaseSRe.DecimalPlaces = newNumericPostPhaseSDecimalPlace
                NumericPostPhaseSRe.Maximum = 9999999
                NumericPostPhaseSRe.Increment = UserMode.G_dTimeIncrement

                'Time <- Angle
                dTimeValueUnit = ConvertAngleToTime(UserMode.G_uiAnglePostCCW, NumericPostPhaseMinRe.Value, UserMode.G_dPostPhasetimeMAX)
                ' Converts the stored post angle to seconds with the post-phase speed and time
                ' ceiling, then passes it through ToRoundIncrement with the time increment.
                dTimeValueUnit = CommonLib.ToRoundIncrement(dTimeValueUnit, NumericPostPhaseSRe.Increment)
                UserMode.G_dTimePostCCW = dTimeValueUnit

                'Set<-Time
                If G_dCCWPostTimeBuf <> -1 Then
                    ' Shows the buffered time when one exists; otherwise the converted value.
                    NumericPostPhaseSRe.Value = G_dCCWPostTimeBuf
                Else
                    NumericPostPhaseSRe.Value = dTimeValueUnit
                End If

                ' Clamps to the post-phase time ceiling.
                NumericPostPhaseSRe.Maximum = UserMode.G_dPostPhasetimeMAX
            End If

            ' Trigger only disables the spinner, shows the filter spinner and sets the "[-]" unit.
            ' Stored values, buffers and the sub-label are left as they are for the next switch
            ' back.
            If ComboBoxPostConditionRe.Text.Equals(LIST_ITEM_TRIGGER) Then
                NumericPostPhaseSRe.Enabled = False
                NumericPostPhaseSFilterRe.Visible = True
                Dim StringUnit As String = "[-]"
                LabelPostPhaseUnitsRe.Text = StringUnit
            End If
        Catch ex As Exception
            ' Conversion and range errors are shown and logged, the same as in the pre-phase
            ' handler.
            MessageBox.Show(My.Resources.MSG_ERR_CONVERT_CONDITION, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            cmnLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
        End Try

    End Sub

    ''' <summary>
    ''' Loose (after-loosening) version of the unit switch. It follows the pre-phase flow with the
    ''' loose buffers, the G_bCCWAfterLooseChange flag, the loose speed spinner and the after-loose
    ''' ceilings.
    ''' </summary>
    Private Sub ComboBoxLooseConditionRe_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxLooseConditionRe.SelectedValueChanged
        Dim oProfile As New UserMode
        Dim cmnLib As New CommonLib
        Dim uiAngleValueUnit As UInteger = 0
        Dim dTimeValueUnit As Double = 0.0

        Try
            'ANGLE
            If ComboBoxLooseConditionRe.Text.Equals(LIST_ITEM_ANGLE) Then
                Dim StringSymbol(1) As Byte
                StringSymbol(0) = &HC2
                StringSymbol(1) = &HB0
                Dim StringUnitAngle As String = "[" & Encoding.UTF8.GetString(StringSymbol) & "]"
                ' The label already shows the angle unit, so the value is already an angle and
                ' nothing is converted.
                If LabelLooseUnitRe.Text.Equals(StringUnitAngle) Then
                    Return
                End If
                ' Either empties the loose time buffer (flag set, then cleared) or keeps the time
                ' now shown for a later switch back.
                If G_bCCWAfterLooseChange Then
                    G_dCCWLooseTimeBuf = -1
                    G_bCCWAfterLooseChange = False
                Else
                    G_dCCWLooseTimeBuf = NumericLooseSRe.Value
                End If
                LabelLooseUnitRe.Text = StringUnitAngle
                NumericLooseSRe.DecimalPlaces = 0
                NumericLooseSRe.Maximum = 9999999
                NumericLooseSRe.Increment = UserMode.G_uiAngleIncrement

                'Angle <- Time
                uiAngleValueUnit = ConvertTimeToAngle(UserMode.G_dTimeLooseCCW, NumericLooseMinRe.Value, UserMode.G_uiAfterlooseangleMAX)
                ' Stored loose time, loose speed and the after-loose angle ceiling produce the
                ' angle, which goes through ToRoundIncrement with the angle increment.
                dTimeValueUnit = CommonLib.ToRoundIncrement(uiAngleValueUnit, NumericLooseSRe.Increment)
                UserMode.G_uiAngleLooseCCW = dTimeValueUnit

                'Set<-Time
                If G_iCCWLooseAngleBuf <> -1 Then
                    ' A buffered loose angle wins over the converted one.
                    NumericLooseSRe.Value = G_iCCWLooseAngleBuf
                Else
                    NumericLooseSRe.Value = dTimeValueUnit
                End If

                ' Lowering Maximum clamps the value to the after-loose angle ceiling.
                NumericLooseSRe.Maximum = UserMode.G_uiAfterlooseangleMAX
            End If

            'TIME
            If ComboBoxLooseConditionRe.Text.Equals(LIST_ITEM_TIME) Then
                Dim StringUnitTime As String = "[s]"
                ' Seconds are already shown, so the conversion is skipped.
                If LabelLooseUnitRe.Text.Equals(StringUnitTime) Then
                    Return
                End If
                ' Either empties the loose angle buffer or keeps the current angle for a later
                ' switch back.
                If G_bCCWAfterLooseChange Then
                    G_iCCWLooseAngleBuf = -1
                    G_bCCWAfterLooseChange = False
                Else
                    G_iCCWLooseAngleBuf = NumericLooseSRe.Value
                End If
                LabelLooseUnitRe.Text = StringUnitTime
                Dim newNumericLooseSDecimalPlace As Integer = 1
                ' Two decimal places only when the time increment has scale 2 (such as 0.01);
                ' otherwise one.
                Dim newNumericLooseSDecimalPlaceOrg As Integer = (Decimal.GetBits(UserMode.G_dTimeIncrement)(3) And &HFF0000) >> 16
                If 2 = newNumericLooseSDecimalPlaceOrg Then
                    newNumericLooseSDecimalPlace = 2
                End If
                NumericLooseSRe.DecimalPlaces = newNumericLooseSDecimalPlace
                NumericLooseSRe.Maximum = 9999999
                NumericLooseSRe.Increment = UserMode.G_dTimeIncrement

                'Time <- Angle
                dTimeValueUnit = ConvertAngleToTime(UserMode.G_uiAngleLooseCCW, NumericLooseMinRe.Value, UserMode.G_dAfterloosetimeMAX)
                ' Converts the stored loose angle back to seconds and passes it through
                ' ToRoundIncrement with the time increment.
                dTimeValueUnit = CommonLib.ToRoundIncrement(dTimeValueUnit, NumericLooseSRe.Increment)
                UserMode.G_dTimeLooseCCW = dTimeValueUnit

                'Set<-Time
                If G_dCCWLooseTimeBuf <> -1 Then
                    ' Shows the buffered loose time if present; otherwise the converted time.
                    NumericLooseSRe.Value = G_dCCWLooseTimeBuf
                Else
                    NumericLooseSRe.Value = dTimeValueUnit
                End If

                ' Clamps to the after-loose time ceiling.
                NumericLooseSRe.Maximum = UserMode.G_dAfterloosetimeMAX
            End If

        Catch ex As Exception
            ' Errors are reported and logged; spinner settings changed before the failure remain.
            MessageBox.Show(My.Resources.MSG_ERR_CONVERT_CONDITION, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            cmnLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
        End Try

    End Sub

    ''' <summary>
    ''' Button entry point for reloading the common settings from the UserMode init values.
    ''' </summary>
    Private Sub ButtonCommonInitialize_Click(sender As System.Object, e As System.EventArgs) Handles ButtonCommonInitialize.Click
        CommonIniatialize()
    End Sub

    ''' <summary>
    ''' Maps each common init code to a combo item. "AA" and "55" pick specific items, and any other
    ''' value falls to the last branch. "AA".Equals(x) is False for Nothing, so a null code also
    ''' takes that last branch.
    ''' </summary>
    Public Sub CommonIniatialize()
        Dim cmnLib As New CommonLib
        cmnLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, "Start", String.Empty)

        ' An empty lighting code is taken to mean no init data is present, and no common control
        ' is changed. This check is outside the Try, so an exception here is not caught locally.
        If UserMode.G_strInitLighting.Equals("") Then
            Return
        End If

        Try

            If "AA".Equals(UserMode.G_strInitLighting) Then
                ComboBoxLighting.Text = LIST_ITEM_LIGHT_OFF
            ElseIf "55".Equals(UserMode.G_strInitLighting) Then
                ComboBoxLighting.Text = LIST_ITEM_DIM
            Else
                ComboBoxLighting.Text = LIST_ITEM_BRIGHT
            End If

            ' Buzzer and trigger are two-way: "AA" selects OFF and every other code selects ON.
            If "AA".Equals(UserMode.G_strInitBuzzer) Then
                ComboBoxBuzzer.Text = LIST_ITEM_OFF
            Else
                ComboBoxBuzzer.Text = LIST_ITEM_ON
            End If

            If "AA".Equals(UserMode.G_strInitTrigger) Then
                ComboBoxTrigger.Text = LIST_ITEM_OFF
            Else
                ComboBoxTrigger.Text = LIST_ITEM_ON
            End If

            ' Enable rotation and indication use the same three-way mapping: "AA" forward, "55"
            ' reverse, otherwise both.
            If "AA".Equals(UserMode.G_strInitEnable) Then
                ComboBoxEnableRotation.Text = LIST_ITEM_FWD
            ElseIf "55".Equals(UserMode.G_strInitEnable) Then
                ComboBoxEnableRotation.Text = LIST_ITEM_REV
            Else
                ComboBoxEnableRotation.Text = LIST_ITEM_FWDREV
            End If

            If "AA".Equals(UserMode.G_strInitIndication) Then
                ComboBoxIndication.Text = LIST_ITEM_FWD
            ElseIf "55".Equals(UserMode.G_strInitIndication) Then
                ComboBoxIndication.Text = LIST_ITEM_REV
            Else
                ComboBoxIndication.Text = LIST_ITEM_FWDREV
            End If

            ' "AA" selects the work-fix timing item; everything else selects torque-up.
            If "AA".Equals(UserMode.G_strInitTiming) Then
                ComboBoxTimming.Text = LIST_ITEM_WORKFIX
            Else
                ComboBoxTimming.Text = LIST_ITEM_TORQUEUP
            End If

            If "AA".Equals(UserMode.G_strInitDetect) Then
                ComboBoxImpactSpeed.Text = LIST_ITEM_OFF
            ElseIf "55".Equals(UserMode.G_strInitDetect) Then
                ComboBoxImpactSpeed.Text = LIST_ITEM_ALARM
            Else
                ComboBoxImpactSpeed.Text = LIST_ITEM_AUTOSTOP
            End If

            ' Unlike buzzer and trigger, "AA" here selects ON and any other code selects OFF.
            If "AA".Equals(UserMode.G_strInitOnline) Then
                ComboBoxOnlineSetting.Text = LIST_ITEM_ON
            Else
                ComboBoxOnlineSetting.Text = LIST_ITEM_OFF
            End If

        Catch ex As Exception
            ' Any exception while assigning combo text is reported with the reflect error message
            ' and logged.
            MessageBox.Show(My.Resources.MSG_ERR_REFLECT, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            cmnLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' Button entry point for reloading the forward settings.
    ''' </summary>
    Private Sub ButtonCWIniatialize_Click(sender As System.Object, e As System.EventArgs) Handles ButtonCWInitialize.Click
        CWIniatialize()
    End Sub

    ''' <summary>
    ''' Loads the forward controls from the Fw init values. Within each group the combo is set
    ''' first, then the spinner value, then the group's Update method. That way the unit chosen by
    ''' the combo is in place before the number is written.
    ''' </summary>
    Public Sub CWIniatialize()
        Dim cmnLib As New CommonLib
        cmnLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, "Start", String.Empty)


        ' An empty forward control-mode code is taken as no forward init data, and nothing is
        ' changed.
        If UserMode.G_strInitControlModeFw.Equals("") Then
            Return
        End If

        Try

            ' Two separate codes choose the mode: the first equal to "A" gives loose; otherwise
            ' the second equal to "A" gives free; otherwise impact.
            If "A".Equals(UserMode.G_strInitControlModeFw) Then
                ComboBoxControlModeFw.Text = LIST_ITEM_CW_MODE_LOOSE
            ElseIf "A".Equals(UserMode.G_strInitControlModeFw2) Then
                ComboBoxControlModeFw.Text = LIST_ITEM_CW_MODE_FREE
            Else
                ComboBoxControlModeFw.Text = LIST_ITEM_CW_MODE_IMPACT
            End If
            ' A Maximum of 0 means only 0 is a valid value; writing the init level could exceed it
            ' and throw.
            If NumericTorqueFw.Maximum = 0 Then
                NumericTorqueFw.Value = 0
            Else
                NumericTorqueFw.Value = UserMode.G_uiInitTorqueLevelFw
            End If
            If NumericRundownLevelFw.Maximum = 0 Then
                NumericRundownLevelFw.Value = 0
            Else
                NumericRundownLevelFw.Value = UserMode.G_uiInitRundownLevelFw
            End If

            ' The tightening and loosening bit-length combos always receive the same item.
            If "AA".Equals(UserMode.G_strInitBitLengthFw) Then
                ComboBoxBitLengthFw.Text = LIST_ITEM_LONG
                ComboBoxBitLengthLooseFw.Text = LIST_ITEM_LONG
            ElseIf "55".Equals(UserMode.G_strInitBitLengthFw) Then
                ComboBoxBitLengthFw.Text = LIST_ITEM_MIDDLE
                ComboBoxBitLengthLooseFw.Text = LIST_ITEM_MIDDLE
            Else
                ComboBoxBitLengthFw.Text = LIST_ITEM_SHORT
                ComboBoxBitLengthLooseFw.Text = LIST_ITEM_SHORT
            End If

            ' Here "AA" means checked, which is the inverse of the workable checkboxes below.
            If UserMode.G_strInitDetectCancelValidFw.Equals("AA") Then
                CheckBoxDetectCancelFw.Checked = True
            Else
                CheckBoxDetectCancelFw.Checked = False
            End If
            NumericDetectCancelFw.Value = UserMode.G_dInitDetectCancelFw

            ' The loose speed is written before the condition combo changes, so any conversion
            ' triggered by that change reads the init speed.
            NumericLooseMinFw.Value = UserMode.G_uiInitLooseSpeedFw
            ' "AA" means time, taking the time init value; any other code means angle, taking the
            ' angle init value.
            If "AA".Equals(UserMode.G_strInitLooseConditionFw) Then
                ComboBoxLooseConditionFw.Text = LIST_ITEM_TIME
                NumericLooseSFw.Value = UserMode.G_dInitLooseTimeFw
            Else
                ComboBoxLooseConditionFw.Text = LIST_ITEM_ANGLE
                NumericLooseSFw.Value = UserMode.G_uiInitLooseAngleFw
            End If
            NumericLooseFw_Update()

            ' For the workable limits, "AA" clears the checkbox and any other code checks it.
            If UserMode.G_strInitWorkableMinValidFw.Equals("AA") Then
                CheckBoxWorkableLoFw.Checked = False
            Else
                CheckBoxWorkableLoFw.Checked = True
            End If
            NumericWorkableMinFw.Value = UserMode.G_dInitWorkableMinFw

            If UserMode.G_strInitWorkableMaxValidFw.Equals("AA") Then
                CheckBoxWorkableHiFw.Checked = False
            Else
                CheckBoxWorkableHiFw.Checked = True
            End If
            NumericWorkableLimitTimeFw.Value = UserMode.G_dInitWorkableMaxFw

            If UserMode.G_strInitPrePhaseValidFw.Equals("AA") Then
                CheckBoxPrePhaseFw.Checked = True
            Else
                CheckBoxPrePhaseFw.Checked = False
            End If
            NumericPrePhaseMinFw.Value = UserMode.G_uiInitPrePhaseSpeedFw

            ' In the forward section "AA" selects the CCW direction item and anything else selects
            ' CW.
            If "AA".Equals(UserMode.G_strInitPrePhaseDirectionFw) Then
                ComboBoxPrePhaseFw.Text = LIST_ITEM_CCW
            Else
                ComboBoxPrePhaseFw.Text = LIST_ITEM_CW
            End If
            If "AA".Equals(UserMode.G_strInitPrePhaseConditionFw) Then
                ComboBoxPreConditionFw.Text = LIST_ITEM_TIME
                NumericPrePhaseSFw.Value = UserMode.G_dInitPrePhaseTimeFw
            Else
                ComboBoxPreConditionFw.Text = LIST_ITEM_ANGLE
                NumericPrePhaseSFw.Value = UserMode.G_uiInitPrePhaseAngleFw
            End If
            NumericPrePhaseSFw_Update()

            If UserMode.G_strInitPostPhaseValidFw.Equals("AA") Then
                CheckBoxPostPhaseFw.Checked = True
            Else
                CheckBoxPostPhaseFw.Checked = False
            End If
            NumericPostPhaseMinFw.Value = UserMode.G_uiInitPostPhaseSpeedFw
            If "AA".Equals(UserMode.G_strInitPostPhaseDirectionFw) Then
                ComboBoxPostPhaseFw.Text = LIST_ITEM_CCW
            Else
                ComboBoxPostPhaseFw.Text = LIST_ITEM_CW
            End If
            ' Three-way: "AA" time, "55" angle, otherwise trigger. Trigger also loads the angle
            ' init value into the spinner.
            If "AA".Equals(UserMode.G_strInitPostPhaseConditionFw) Then
                ComboBoxPostConditionFw.Text = LIST_ITEM_TIME
                NumericPostPhaseSFw.Value = UserMode.G_dInitPostPhaseTimeFw
            ElseIf "55".Equals(UserMode.G_strInitPostPhaseConditionFw) Then
                ComboBoxPostConditionFw.Text = LIST_ITEM_ANGLE
                NumericPostPhaseSFw.Value = UserMode.G_uiInitPostPhaseAngleFw
            Else
                ComboBoxPostConditionFw.Text = LIST_ITEM_TRIGGER
                NumericPostPhaseSFw.Value = UserMode.G_uiInitPostPhaseAngleFw
            End If
            NumericPostPhaseSFw_Update()

        Catch ex As Exception
            ' Errors during the forward load are shown with the reflect message and logged;
            ' controls set earlier keep their new values.
            MessageBox.Show(My.Resources.MSG_ERR_REFLECT, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            cmnLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' Button entry point for reloading the reverse settings.
    ''' </summary>
    Private Sub ButtonCCWInitialize_Click(sender As System.Object, e As System.EventArgs) Handles ButtonCCWInitialize.Click
        CCWIniatialize()
    End Sub

    ''' <summary>
    ''' Loads the reverse controls from the Re init values. Its structure is the same as
    ''' CWIniatialize, but the condition combos here drive the three handlers above.
    ''' </summary>
    Public Sub CCWIniatialize()
        Dim cmnLib As New CommonLib
        cmnLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, "Start", String.Empty)

        ' An empty reverse control-mode code means no reverse init data, and nothing is changed.
        If UserMode.G_strInitControlModeRe.Equals("") Then
            Return
        End If

        Try

            ' Mode selection is the same two-code scheme as the forward side, using the CCW list
            ' items.
            If "A".Equals(UserMode.G_strInitControlModeRe) Then
                ComboBoxControlModeRe.Text = LIST_ITEM_CCW_MODE_LOOSE
            ElseIf "A".Equals(UserMode.G_strInitControlModeRe2) Then
                ComboBoxControlModeRe.Text = LIST_ITEM_CCW_MODE_FREE
            Else
                ComboBoxControlModeRe.Text = LIST_ITEM_CCW_MODE_IMPACT
            End If
            ' Keeps the value at 0 when the control only allows 0, avoiding an out-of-range
            ' assignment.
            If NumericTorqueRe.Maximum = 0 Then
                NumericTorqueRe.Value = 0
            Else
                NumericTorqueRe.Value = UserMode.G_uiInitTorqueLevelRe
            End If
            If NumericRundownLevelRe.Maximum = 0 Then
                NumericRundownLevelRe.Value = 0
            Else
                NumericRundownLevelRe.Value = UserMode.G_uiInitRundownLevelRe
            End If


            ' Both reverse bit-length combos are kept on the same item.
            If "AA".Equals(UserMode.G_strInitBitLengthRe) Then
                ComboBoxBitLengthRe.Text = LIST_ITEM_LONG
                ComboBoxBitLengthLooseRe.Text = LIST_ITEM_LONG
            ElseIf "55".Equals(UserMode.G_strInitBitLengthRe) Then
                ComboBoxBitLengthRe.Text = LIST_ITEM_MIDDLE
                ComboBoxBitLengthLooseRe.Text = LIST_ITEM_MIDDLE
            Else
                ComboBoxBitLengthRe.Text = LIST_ITEM_SHORT
                ComboBoxBitLengthLooseRe.Text = LIST_ITEM_SHORT
            End If

            If UserMode.G_strInitDetectCancelValidRe.Equals("AA") Then
                CheckBoxDetectCancelRe.Checked = True
            Else
                CheckBoxDetectCancelRe.Checked = False
            End If
            NumericDetectCancelRe.Value = UserMode.G_dInitDetectCancelRe

            ' The loose speed spinner is read by ComboBoxLooseConditionRe_SelectedIndexChanged, so
            ' it is set before the combo changes, making any conversion use the init speed.
            NumericLooseMinRe.Value = UserMode.G_uiInitLooseSpeedRe
            ' Setting the combo Text can run the loose handler, which overwrites
            ' NumericLooseSRe.Value and sets its Maximum. The init value is written afterwards so
            ' that it takes effect within the new unit's range.
            If "AA".Equals(UserMode.G_strInitLooseConditionRe) Then
                ComboBoxLooseConditionRe.Text = LIST_ITEM_TIME
                NumericLooseSRe.Value = UserMode.G_dInitLooseTimeRe
            Else
                ComboBoxLooseConditionRe.Text = LIST_ITEM_ANGLE
                NumericLooseSRe.Value = UserMode.G_uiInitLooseAngleRe
            End If
            NumericLooseRe_Update()

            ' Same inverted mapping as the forward side: "AA" unchecks.
            If UserMode.G_strInitWorkableMinValidRe.Equals("AA") Then
                CheckBoxWorkableLoRe.Checked = False
            Else
                CheckBoxWorkableLoRe.Checked = True
            End If
            NumericWorkableMinRe.Value = UserMode.G_dInitWorkableMinRe

            If UserMode.G_strInitWorkableMaxValidRe.Equals("AA") Then
                CheckBoxWorkableHiRe.Checked = False
            Else
                CheckBoxWorkableHiRe.Checked = True
            End If
            NumericWorkableLimitTimeRe.Value = UserMode.G_dInitWorkableMaxRe

            If UserMode.G_strInitPrePhaseValidRe.Equals("AA") Then
                CheckBoxPrePhaseRe.Checked = True
            Else
                CheckBoxPrePhaseRe.Checked = False
            End If
            NumericPrePhaseMinRe.Value = UserMode.G_uiInitPrePhaseSpeedRe

            ' In the reverse section "AA" selects CW and anything else CCW, the opposite of the
            ' forward section's mapping.
            If "AA".Equals(UserMode.G_strInitPrePhaseDirectionRe) Then
                ComboBoxPrePhaseRe.Text = LIST_ITEM_CW
            Else
                ComboBoxPrePhaseRe.Text = LIST_ITEM_CCW
            End If
            ' Combo first, then value: the pre-phase handler may rescale and refill the spinner,
            ' and the init value must overwrite that result.
            If "AA".Equals(UserMode.G_strInitPrePhaseConditionRe) Then
                ComboBoxPreConditionRe.Text = LIST_ITEM_TIME
                NumericPrePhaseSRe.Value = UserMode.G_dInitPrePhaseTimeRe
            Else
                ComboBoxPreConditionRe.Text = LIST_ITEM_ANGLE
                NumericPrePhaseSRe.Value = UserMode.G_uiInitPrePhaseAngleRe
            End If
            NumericPrePhaseSRe_Update()

            If UserMode.G_strInitPostPhaseValidRe.Equals("AA") Then
                CheckBoxPostPhaseRe.Checked = True
            Else
                CheckBoxPostPhaseRe.Checked = False
            End If

            NumericPostPhaseMinRe.Value = UserMode.G_uiInitPostPhaseSpeedRe
            If "AA".Equals(UserMode.G_strInitPostPhaseDirectionRe) Then
                ComboBoxPostPhaseRe.Text = LIST_ITEM_CW
            Else
                ComboBoxPostPhaseRe.Text = LIST_ITEM_CCW
            End If
            ' Trigger falls through to the angle init value. With Trigger, the post handler
            ' disables the spinner instead of converting.
            If "AA".Equals(UserMode.G_strInitPostPhaseConditionRe) Then
                ComboBoxPostConditionRe.Text = LIST_ITEM_TIME
                NumericPostPhaseSRe.Value = UserMode.G_dInitPostPhaseTimeRe
            ElseIf "55".Equals(UserMode.G_strInitPostPhaseConditionRe) Then
                ComboBoxPostConditionRe.Text = LIST_ITEM_ANGLE
                NumericPostPhaseSRe.Value = UserMode.G_uiInitPostPhaseAngleRe
            Else
                ComboBoxPostConditionRe.Text = LIST_ITEM_TRIGGER
                NumericPostPhaseSRe.Value = UserMode.G_uiInitPostPhaseAngleRe
            End If
            NumericPostPhaseSRe_Update()

        Catch ex As Exception
            ' Errors during the reverse load are reported and logged; partial changes remain.
            MessageBox.Show(My.Resources.MSG_ERR_REFLECT, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            cmnLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' Empties both point lists; nothing else is reset.
    ''' </summary>
    Public Sub InitializeGlobalVar()
        G_listPointCW.Clear()
        G_listPointCCW.Clear()
    End Sub

    ''' <summary>
    ''' Returns True on every call; no state is examined.
    ''' </summary>
    Public Function isAllOFF_CW() As Boolean
        Dim ret As Boolean = True
        Return ret
    End Function

    ''' <summary>
    ''' Returns True on every call; no state is examined.
    ''' </summary>
    Public Function isAllOFF_CCW() As Boolean
        Dim ret As Boolean = True
        Return ret
    End Function


End Class
