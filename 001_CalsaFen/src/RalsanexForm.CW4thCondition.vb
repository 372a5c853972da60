' Reconfigures the CW fourth-condition editor whenever its combo box selection changes, switching
' the main value box between time, angle, current and clutch modes. The handler reads the previous
' mode from the unit label and skips reconfiguration when the controls already match the
' selection. Otherwise it saves the outgoing value into G_CWAngleBuf, G_CWTimeBuf or
' UserMode.G_CurrentCW, enables the controls for the new mode, and sets unit text, decimal places,
' increment, value and maximum, converting time and angle through the fourth speed. Option Compare
' Text makes the = comparisons on unit strings case-insensitive, but the String.Equals calls on
' the combo text stay ordinal.
Option Compare Text

Imports System.Text
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports CalsaFen.RalsanexForm

Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

	''' <summary>
	''' Change Condition ComboBoxCW4thCondition CW
	''' </summary>
	Private Sub ComboBoxCW4thCondition_SelectedValueChanged(sender As System.Object, _
												  e As System.EventArgs) _
												  Handles ComboBoxCW4thCondition.SelectedValueChanged
		Dim bChange As Boolean
		Dim objUserMode As New UserMode()
		Dim objCommonLib As New CommonLib()

		Dim uiAngle As UInteger = 0
		Dim dTime As Double = 0.0
		Dim uiSpeedCriteria As UInteger = 0
		Dim uiGearRatio As UInteger = 0
		Dim strUnitDeg As String = String.Empty
		Dim strTitleDeg As String = String.Empty
		Dim strUnit As String = String.Empty
		Dim bArrayDeg As Byte()

		bChange = False

		' strTitleDeg is built from these two UTF-8 bytes, the same bytes later written to the
		' unit label in every non-time mode, so it identifies a label left by angle, current or
		' clutch mode.
		ReDim bArrayDeg(1)
		bArrayDeg(0) = &HC2
		bArrayDeg(1) = &HB0
		strTitleDeg = "[" + System.Text.Encoding.UTF8.GetString(bArrayDeg) + "]"

		' Captured before the label is rewritten below, so strUnit records the previous mode and
		' drives the save and convert decisions that follow.
		strUnit = LabelCW4thConditionUnit.Text

		' Each empty branch matches a state where the controls already reflect the selection, for
		' example clutch chosen with the clutch checkbox already disabled, so bChange stays False
		' and no value is saved or reconverted.
		If (strUnit = strTitleDeg And _
			ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_CLUTCH) And _
			Not CheckBoxCW4thClutch.Enabled) Then

		ElseIf (strUnit = strTitleDeg And _
			ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_ANGLE) And _
			Not NumericUpDownCW4thCondition2.Enabled And _
		NumericUpDownCW4thCondition.Enabled) Then

		ElseIf (strUnit = "[s]" And _
			ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_TIME) And _
			Not NumericUpDownCW4thCondition2.Enabled) Then

		ElseIf (NumericUpDownCW4thCondition2.Enabled And _
			ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT)) Then

		ElseIf (NumericUpDownCW4thCondition2.Enabled And _
			ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT)) Then

		Else
			bChange = True

		End If

		If bChange Then
			Try
				' Leaving a non-time mode for something other than angle saves the current box
				' value as the buffered angle, unless a pending fourth speed change forces the
				' buffer to -1 so the angle is recalculated later.
				If Not ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_ANGLE) And _
					strUnit = strTitleDeg Then

					If G_bCW4thSpeedChange Then
						G_CWAngleBuf.i4thAngle = -1
						G_bCW4thSpeedChange = False
					Else
						If (strUnit = "[-]") Then
						Else
							G_CWAngleBuf.i4thAngle = Convert.ToInt32(NumericUpDownCW4thCondition.Value)
						End If
					End If

				End If

				' Same save rule for time: only when the previous unit was seconds and time is no
				' longer selected.
				If Not ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_TIME) And _
					strUnit = "[s]" Then

					If G_bCW4thSpeedChange Then
						G_CWTimeBuf.d4thTime = -1
						G_bCW4thSpeedChange = False
					Else
						If (strUnit = "[-]") Then
						Else
							G_CWTimeBuf.d4thTime = Convert.ToDouble(NumericUpDownCW4thCondition.Value)
						End If
					End If

				End If

				' Stores the current box into G_CurrentCW only when leaving a current mode,
				' detected by Condition2 still being enabled.
				If Not ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) And _
					Not ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) And _
						NumericUpDownCW4thCondition2.Enabled Then

					UserMode.G_CurrentCW.d4thCurrent = Convert.ToDouble(NumericUpDownCW4thCondition2.Value)

				End If


				' The seven mask bits map to clutch (1), over angle (2), under angle (4), over
				' time (8), under time (16), over current (32) and under current (64). A nonzero
				' And result converts to True, so a mask of 41 touches only clutch, over time and
				' over current. The mask is re-read for each bit.
				If ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_TIME) Then

					NumericUpDownCW4thCondition.Enabled = True
					NumericUpDownCW4thCondition2.Enabled = False

					If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) _
					And 1UL) Then
						CheckBoxCW4thClutch.Enabled = True
					End If
					If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) _
					And 2UL) Then
						' In time mode the time limits get False and every other permitted limit
						' gets True.
						Phase_NOK_Condition_Enabled(CheckBoxCW4thOverAngle, NumericUpDownCW4thOverAngle, True)
					End If
					If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) _
					And 4UL) Then
						Phase_NOK_Condition_Enabled(CheckBoxCW4thUnderAngle, NumericUpDownCW4thUnderAngle, True)
					End If
					If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) _
					And 8UL) Then
						Phase_NOK_Condition_Enabled(CheckBoxCW4thOverTime, NumericUpDownCW4thOverTime, False)
					End If
					If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) _
					And 16UL) Then
						Phase_NOK_Condition_Enabled(CheckBoxCW4thUnderTime, NumericUpDownCW4thUnderTime, False)
					End If
					If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) _
					 And 32UL) Then
						Phase_NOK_Condition_Enabled(CheckBoxCW4thOverCurrent, NumericUpDownCW4thOverCurrent, True)
					End If
					If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) _
					 And 64UL) Then
						Phase_NOK_Condition_Enabled(CheckBoxCW4thUnderCurrent, NumericUpDownCW4thUnderCurrent, True)
					End If

				End If

				If ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_ANGLE) Then

					NumericUpDownCW4thCondition.Enabled = True
					NumericUpDownCW4thCondition2.Enabled = False

					' In angle mode the angle pair gets False instead.
					If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) _
					And 1UL) Then
						CheckBoxCW4thClutch.Enabled = True
					End If
					If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) _
					And 2UL) Then
						Phase_NOK_Condition_Enabled(CheckBoxCW4thOverAngle, NumericUpDownCW4thOverAngle, False)
					End If
					If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) _
					And 4UL) Then
						Phase_NOK_Condition_Enabled(CheckBoxCW4thUnderAngle, NumericUpDownCW4thUnderAngle, False)
					End If
					If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) _
					And 8UL) Then
						Phase_NOK_Condition_Enabled(CheckBoxCW4thOverTime, NumericUpDownCW4thOverTime, True)
					End If
					If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) _
					And 16UL) Then
						Phase_NOK_Condition_Enabled(CheckBoxCW4thUnderTime, NumericUpDownCW4thUnderTime, True)
					End If
					If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) _
					 And 32UL) Then
						Phase_NOK_Condition_Enabled(CheckBoxCW4thOverCurrent, NumericUpDownCW4thOverCurrent, True)
					End If
					If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) _
					 And 64UL) Then
						Phase_NOK_Condition_Enabled(CheckBoxCW4thUnderCurrent, NumericUpDownCW4thUnderCurrent, True)
					End If

				End If

				If ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or _
					ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then

					NumericUpDownCW4thCondition.Enabled = False
					NumericUpDownCW4thCondition2.Enabled = True

					' Both current modes pass False only for the current pair.
					If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) _
					And 1UL) Then
						CheckBoxCW4thClutch.Enabled = True
					End If
					If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) _
					And 2UL) Then
						Phase_NOK_Condition_Enabled(CheckBoxCW4thOverAngle, NumericUpDownCW4thOverAngle, True)
					End If
					If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) _
					And 4UL) Then
						Phase_NOK_Condition_Enabled(CheckBoxCW4thUnderAngle, NumericUpDownCW4thUnderAngle, True)
					End If
					If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) _
					And 8UL) Then
						Phase_NOK_Condition_Enabled(CheckBoxCW4thOverTime, NumericUpDownCW4thOverTime, True)
					End If
					If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) _
					And 16UL) Then
						Phase_NOK_Condition_Enabled(CheckBoxCW4thUnderTime, NumericUpDownCW4thUnderTime, True)
					End If
					If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) _
					 And 32UL) Then
						Phase_NOK_Condition_Enabled(CheckBoxCW4thOverCurrent, NumericUpDownCW4thOverCurrent, False)
					End If
					If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) _
					 And 64UL) Then
						Phase_NOK_Condition_Enabled(CheckBoxCW4thUnderCurrent, NumericUpDownCW4thUnderCurrent, False)
					End If

				End If

				' Clutch mode disables both value boxes and the clutch checkbox and passes True
				' for all six limit pairs.
				If ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_CLUTCH) Then

					NumericUpDownCW4thCondition.Enabled = False
					NumericUpDownCW4thCondition2.Enabled = False

					If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) _
					And 1UL) Then
						CheckBoxCW4thClutch.Enabled = False
					End If
					If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) _
					And 2UL) Then
						Phase_NOK_Condition_Enabled(CheckBoxCW4thOverAngle, NumericUpDownCW4thOverAngle, True)
					End If
					If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) _
					And 4UL) Then
						Phase_NOK_Condition_Enabled(CheckBoxCW4thUnderAngle, NumericUpDownCW4thUnderAngle, True)
					End If
					If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) _
					And 8UL) Then
						Phase_NOK_Condition_Enabled(CheckBoxCW4thOverTime, NumericUpDownCW4thOverTime, True)
					End If
					If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) _
					And 16UL) Then
						Phase_NOK_Condition_Enabled(CheckBoxCW4thUnderTime, NumericUpDownCW4thUnderTime, True)
					End If
					If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) _
					 And 32UL) Then
						Phase_NOK_Condition_Enabled(CheckBoxCW4thOverCurrent, NumericUpDownCW4thOverCurrent, True)
					End If
					If (objUserMode.GetUInteger(UserMode.G_strErrorConDitionType.str4thConditionType) _
					 And 64UL) Then
						Phase_NOK_Condition_Enabled(CheckBoxCW4thUnderCurrent, NumericUpDownCW4thUnderCurrent, True)
					End If

				End If

				If ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_TIME) Then

					strUnitDeg = "[s]"
					LabelCW4thConditionUnit.Text = strUnitDeg

					'Get Increment number of decimal places
					Dim n As Integer = 1
					Dim bits() As Integer
					Dim scale As Integer
					' Bits 16 to 23 of the fourth Decimal.GetBits element hold the scale. An
					' increment with scale 2, such as 0.01, gives two decimal places; every other
					' scale, including 3, leaves one.
					bits = Decimal.GetBits(CDec(UserMode.G_dTimeIncrement))
					scale = (bits(3) And &HFF0000) >> 16
					If 2 = scale Then
						n += 1
					End If

					NumericUpDownCW4thCondition.DecimalPlaces = n
					' A temporary wide maximum lets the Value assignment below succeed, because
					' NumericUpDown throws when Value exceeds Maximum. The real limit is applied
					' afterwards.
					NumericUpDownCW4thCondition.Maximum = 9999999
					NumericUpDownCW4thCondition.Increment = CDec(UserMode.G_dTimeIncrement)

					' -1 in G_CWTimeBuf.d4thTime selects the stored time; otherwise time is
					' converted from the stored 4th angle and the 4th speed.
					If Not G_CWTimeBuf.d4thTime = -1 Then
						dTime = ConvertAngleToTime(UserMode.G_AngleCW.ui4thAngle, _
										Convert.ToUInt32(NumericUpDownCW4thSpeed.Value), _
										UserMode.G_TimeMax.d4thTime)
					Else
						dTime = UserMode.G_TimeCW.d4thTime
					End If

					' Snaps the converted time to the increment before it is both displayed and
					' stored in G_TimeCW.
					dTime = CommonLib.ToRoundIncrement(dTime, Decimal.ToDouble(NumericUpDownCW4thCondition.Increment))
					NumericUpDownCW4thCondition.Value = CDec(dTime)
					UserMode.G_TimeCW.d4thTime = dTime

					' When the gear ratio text still matches the old ratio, a buffered time
					' replaces the converted one on screen, while G_TimeCW keeps the converted
					' value.
					If TextBoxTotalGearRation.Text.Equals(UserMode.G_dGearRationOld) Then
						If Not G_CWTimeBuf.d4thTime = -1 Then
							NumericUpDownCW4thCondition.Value = CDec(G_CWTimeBuf.d4thTime)
						End If
					End If

					' With both gear ratios zero the maximum drops to 0, and NumericUpDown clamps
					' a larger Value down to it.
					If (ModelList.G_dGearRationFile = 0) And (UserMode.G_dGearRation = 0) Then
						NumericUpDownCW4thCondition.Maximum = 0
					Else
						NumericUpDownCW4thCondition.Maximum = CDec(UserMode.G_TimeMax.d4thTime)
					End If

				Else

					bArrayDeg = New Byte(1) {}
					bArrayDeg(0) = &HC2
					bArrayDeg(1) = &HB0
					' Every non-time selection shows the same unit text and whole-number values.
					strUnitDeg = "[" + System.Text.Encoding.UTF8.GetString(bArrayDeg) + "]"
					LabelCW4thConditionUnit.Text = strUnitDeg
					NumericUpDownCW4thCondition.DecimalPlaces = 0

					' Conversion from time to angle happens only when coming from time mode.
					' Switching among angle, current and clutch leaves the main box value and
					' maximum untouched.
					If strUnit = "[s]" Then
						NumericUpDownCW4thCondition.Maximum = 9999999
						NumericUpDownCW4thCondition.Increment = UserMode.G_uiAngleIncrement

						' As with time, -1 in the angle buffer means use the stored angle rather
						' than converting the stored time.
						If Not G_CWAngleBuf.i4thAngle = -1 Then
							uiAngle = (ConvertTimeToAngle(UserMode.G_TimeCW.d4thTime, _
											Convert.ToUInt32(NumericUpDownCW4thSpeed.Value), _
											UserMode.G_AngleMax.ui4thAngle))
						Else
							uiAngle = UserMode.G_AngleCW.ui4thAngle
						End If

						' The rounded angle is held in dTime and then stored through CUInt, which
						' rounds to the nearest integer and throws on negative values, landing in
						' the Catch below.
						dTime = CommonLib.ToRoundIncrement(uiAngle, Decimal.ToDouble(NumericUpDownCW4thCondition.Increment))
						NumericUpDownCW4thCondition.Value = CDec(dTime)

						UserMode.G_AngleCW.ui4thAngle = CUInt(dTime)

						'Change GearRatio
						If TextBoxTotalGearRation.Text.Equals(UserMode.G_dGearRationOld) Then
							If Not G_CWAngleBuf.i4thAngle = -1 Then
								' A buffered angle is restored only for display when the gear
								' ratio is unchanged; G_AngleCW keeps the converted angle.
								NumericUpDownCW4thCondition.Value = CDec(G_CWAngleBuf.i4thAngle)
							End If
						End If

						NumericUpDownCW4thCondition.Maximum = UserMode.G_AngleMax.ui4thAngle
					End If

					If ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or _
						ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then

						'Get Increment number of decimal places
						Dim n As Integer = 1
						Dim bits() As Integer
						Dim scale As Integer
						' Same decimal-places rule as for time, applied to the current increment
						' for the second box.
						bits = Decimal.GetBits(CDec(UserMode.G_dCurrentIncrement))
						scale = (bits(3) And &HFF0000) >> 16
						If 2 = scale Then
							n += 1
						End If

						NumericUpDownCW4thCondition2.DecimalPlaces = n
						NumericUpDownCW4thCondition2.Maximum = 9999999
						NumericUpDownCW4thCondition2.Increment = CDec(UserMode.G_dCurrentIncrement)

						' The second box always reloads the stored current, which was saved from
						' this box when current mode was last left.
						dTime = UserMode.G_CurrentCW.d4thCurrent
						NumericUpDownCW4thCondition2.Value = CDec(dTime)

						' Uses the same gear-ratio zero test as the time maximum, so the current
						' limit also collapses to 0 when no ratio is set.
						If (ModelList.G_dGearRationFile = 0) And (UserMode.G_dGearRation = 0) Then
							NumericUpDownCW4thCondition2.Maximum = 0
						Else
							NumericUpDownCW4thCondition2.Maximum = CDec(UserMode.G_CurrentMax.d4thCurrent)
						End If

					End If

				End If

			Catch ex As Exception

				' Any conversion or range exception from the steps above ends reconfiguration
				' partway, leaving the controls in their partly updated state, then the user is
				' shown a message and the method name and error are logged.
				MessageBox.Show(My.Resources.Resources.MSG_ERR_CONVERT_CONDITION, _
								My.Resources.Resources.MSG_TITLE, _
								MessageBoxButtons.OK)
				objCommonLib.OutputLog(MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)

			End Try

		End If

		' These run on every selection change, including when bChange was False and nothing was
		' reconfigured.
		CheckBoxCWLastPhase()
		ViewPaintCW()
	End Sub

End Class
