' Decodes controller data for the clockwise (CW) settings of seven phases into the form's controls
' and shared CW state, and builds the request string for CW phase-type and condition data.
' SetCWFunction unpacks direction, judgement, OK indicate, wait condition, brake and last-phase
' flags from 2-bit groups, then loads each phase's speed and refreshes the speed backups and
' gear-ratio speed bases. SetCWPhaseType applies each phase's condition type and calls
' SetCWConditionMaxSetting. It then reads each condition value as a time or an angle and derives
' the other through that phase's speed control. Because those conversions read the speed controls,
' the speeds SetCWFunction sets are the ones they use if it runs first. Both setters return 0 on
' success or -1 after logging an exception, and whatever was already written stays in place.
Option Compare Text

Imports CalsaFen.CommonLib
Imports System.Text

Partial Public Class UserMode
    '----------------------------------------
    '--------- Constant Variable ------------
    '----------------------------------------

    '----------------------------------------
    '------------ Global Variable  ----------
    '----------------------------------------


    '----------------------------------------
    '--------------- Method  ----------------
    '----------------------------------------
    ''' <summary>
    ''' CalculateParameterSettingCWFunction
    ''' </summary>
    Public Function SetCWFunction(ByVal MF As RalsanexForm, _
                                  ByVal strData1 As String, _
                                  ByVal strData2 As String) As Integer
        ' Raw speed fields from strData2, one per phase, held before GetSpeedDisp turns them into
        ' display values.
        Dim ui7thSpeed As UInteger = 0
        Dim ui6thSpeed As UInteger = 0
        Dim ui5thSpeed As UInteger = 0
        Dim ui4thSpeed As UInteger = 0
        Dim ui3rdSpeed As UInteger = 0
        Dim ui2ndSpeed As UInteger = 0
        ' Declared 7th down to 1st but filled 1st to 7th, because that is the order of the fields
        ' in strData2.
        Dim ui1stSpeed As UInteger = 0

        ' Scratch for each gear-ratio speed product between the multiplication and ToHalfAdjust.
        Dim dGearRation_SpeedCWTemp As Double = 0.0
        ' Holds the 14-digit binary text of whichever strData1 field is being decoded.
        Dim strResultTemp As String = String.Empty
        ' Reused scratch: first the raw 4-character field value, then each 2-bit group (0 to 3)
        ' taken from its binary text.
        Dim uiDataTemp As UInteger = 0

        ' Used only to write the log entry in the Catch block.
        Dim comLib As New CommonLib

        ' All decoding sits in one Try, so a short strData1 or strData2, or a value a control
        ' rejects, stops the remaining steps; controls and globals updated before that point keep
        ' their new values.
        Try
            '----------------------------------------
            '---- Get Direction of 7th-1st Phase ----
            '----------------------------------------
            uiDataTemp = GetUInteger(strData1.Substring(0, 4))
            ' strData1 is read as six 4-character fields: offset 0 direction, 4 last phase, 8
            ' judgement, 12 OK indicate, 16 wait condition and 20 brake, so it must be at least 24
            ' characters long. Each field's value is written in base 2 and left-padded to 14
            ' digits, giving seven 2-bit groups with the 7th phase in the top two bits and the 1st
            ' phase in the bottom two.
            strResultTemp = Convert.ToString(uiDataTemp, 2)
            ' Padding fixes the offsets. Example: value 6 gives "110", padded to "00000000000110";
            ' the 1st-phase pair at offset 12 is "10" = 2, the 2nd at offset 10 is "01" = 1, and
            ' all others are 0. The offsets line up only while the value fits in 14 bits, because
            ' PadLeft never shortens a longer string.
            strResultTemp = strResultTemp.PadLeft(14, "0")

            '7th Phase
            uiDataTemp = Convert.ToInt32(strResultTemp.Substring(0, 2),2)
            ' Direction is the only group passed a G_PhaseCWBefore entry and a True flag besides
            ' the value and its combo; the combo is reached through the MF parameter.
            PhaseDirectionSetting_Update(uiDataTemp, _
                                         MF.ComboBoxCW7thDirection, _
                                         G_PhaseCWBefore.ui7thPhase, _
                                         True)
            ' 6th Phase
            uiDataTemp = Convert.ToInt32(strResultTemp.Substring(2, 2),2)
            ' Each phase takes the pair two digits to the right of the previous one: 7th at 0, 6th
            ' at 2, down to the 1st at 12.
            PhaseDirectionSetting_Update(uiDataTemp, _
                                         MF.ComboBoxCW6thDirection, _
                                         G_PhaseCWBefore.ui6thPhase, _
                                         True)
            ' 5th Phase
            uiDataTemp = Convert.ToInt32(strResultTemp.Substring(4, 2),2)
            ' 5th phase: digits 4 and 5 of the padded direction text.
            PhaseDirectionSetting_Update(uiDataTemp, _
                                         MF.ComboBoxCW5thDirection, _
                                         G_PhaseCWBefore.ui5thPhase, _
                                         True)
            ' 4th Phase
            uiDataTemp = Convert.ToInt32(strResultTemp.Substring(6, 2),2)
            ' 4th phase: the middle pair, digits 6 and 7.
            PhaseDirectionSetting_Update(uiDataTemp, _
                                        MF.ComboBoxCW4thDirection, _
                                        G_PhaseCWBefore.ui4thPhase, _
                                        True)
            ' 3rd Phase
            uiDataTemp = Convert.ToInt32(strResultTemp.Substring(8, 2),2)
            PhaseDirectionSetting_Update(uiDataTemp, _
                                         MF.ComboBoxCW3rdDirection, _
                                         G_PhaseCWBefore.ui3rdPhase, _
                                         True)
            ' 2nd Phase
            uiDataTemp = Convert.ToInt32(strResultTemp.Substring(10, 2),2)
            ' 2nd phase: digits 10 and 11, the second-lowest bits.
            PhaseDirectionSetting_Update(uiDataTemp, _
                                         MF.ComboBoxCW2ndDirection, _
                                         G_PhaseCWBefore.ui2ndPhase, _
                                         True)
            ' 1st Phase
            uiDataTemp = Convert.ToInt32(strResultTemp.Substring(12, 2),2)
            ' Offset 12 is the last pair, the two lowest bits of the direction field.
            PhaseDirectionSetting_Update(uiDataTemp, _
                                         MF.ComboBoxCW1stDirection, _
                                         G_PhaseCWBefore.ui1stPhase, _
                                         True)
            '----------------------------------------
            '---- Get Judgement of 7th-1st Phase ----
            '----------------------------------------
            uiDataTemp = GetUInteger(strData1.Substring(8, 4))
            ' Judgement field at offset 8 uses the same 14-digit layout, but this block decodes
            ' from the 1st phase (offset 12) upward; the call order differs from the direction
            ' block while each phase still maps to the same bit pair.
            strResultTemp = Convert.ToString(uiDataTemp, 2)
            strResultTemp = strResultTemp.PadLeft(14, "0")

            ' 1st Phase
            uiDataTemp = Convert.ToInt32(strResultTemp.Substring(12, 2),2)
            ' Unlike direction and last phase, the judgement, OK indicate, wait condition and
            ' brake targets are named through RalsanexForm itself, not through the MF parameter.
            WorkOKSetting_Update(uiDataTemp, _
                                 RalsanexForm.CheckBoxCW1stJudgement)
            ' 2nd Phase
            uiDataTemp = Convert.ToInt32(strResultTemp.Substring(10, 2),2)
            WorkOKSetting_Update(uiDataTemp, _
                                 RalsanexForm.CheckBoxCW2ndJudgement)
            ' 3rd Phase
            uiDataTemp = Convert.ToInt32(strResultTemp.Substring(8, 2),2)
            WorkOKSetting_Update(uiDataTemp, _
                                 RalsanexForm.CheckBoxCW3rdJudgement)
            ' 4th Phase
            uiDataTemp = Convert.ToInt32(strResultTemp.Substring(6, 2),2)
            WorkOKSetting_Update(uiDataTemp, _
                                RalsanexForm.CheckBoxCW4thJudgement)
            ' 5th Phase
            uiDataTemp = Convert.ToInt32(strResultTemp.Substring(4, 2),2)
            WorkOKSetting_Update(uiDataTemp, _
                                 RalsanexForm.CheckBoxCW5thJudgement)
            ' 6th Phase
            uiDataTemp = Convert.ToInt32(strResultTemp.Substring(2, 2),2)
            WorkOKSetting_Update(uiDataTemp, _
                                 RalsanexForm.CheckBoxCW6thJudgement)
            ' 7th Phase
            uiDataTemp = Convert.ToInt32(strResultTemp.Substring(0, 2),2)
            ' Top pair, offset 0, completes the judgement field.
            WorkOKSetting_Update(uiDataTemp, _
                                 RalsanexForm.CheckBoxCW7thJudgement)

            '-------------------------------------------
            '---- Get OK Indicate of 7th-1st Phase -----
            '-------------------------------------------
            uiDataTemp = GetUInteger(strData1.Substring(12, 4))
            ' OK indicate field at offset 12 of strData1, decoded 1st to 7th like the judgement
            ' field.
            strResultTemp = Convert.ToString(uiDataTemp, 2)
            strResultTemp = strResultTemp.PadLeft(14, "0")

            ' 1st Phase
            uiDataTemp = Convert.ToInt32(strResultTemp.Substring(12, 2),2)
            OKIndicateSetting_Update(uiDataTemp, _
                                     RalsanexForm.ComboBoxCW1stOKIndicate)
            ' 2nd Phase
            uiDataTemp = Convert.ToInt32(strResultTemp.Substring(10, 2),2)
            OKIndicateSetting_Update(uiDataTemp, _
                                     RalsanexForm.ComboBoxCW2ndOKIndicate)
            ' 3rd Phase
            uiDataTemp = Convert.ToInt32(strResultTemp.Substring(8, 2),2)
            OKIndicateSetting_Update(uiDataTemp, _
                                     RalsanexForm.ComboBoxCW3rdOKIndicate)
            ' 4th Phase
            uiDataTemp = Convert.ToInt32(strResultTemp.Substring(6, 2),2)
            OKIndicateSetting_Update(uiDataTemp, _
                                     RalsanexForm.ComboBoxCW4thOKIndicate)
            ' 5th Phase
            uiDataTemp = Convert.ToInt32(strResultTemp.Substring(4, 2),2)
            OKIndicateSetting_Update(uiDataTemp, _
                                     RalsanexForm.ComboBoxCW5thOKIndicate)
            ' 6th Phase
            uiDataTemp = Convert.ToInt32(strResultTemp.Substring(2, 2),2)
            OKIndicateSetting_Update(uiDataTemp, _
                                     RalsanexForm.ComboBoxCW6thOKIndicate)
            ' 7th Phase
            uiDataTemp = Convert.ToInt32(strResultTemp.Substring(0, 2),2)
            OKIndicateSetting_Update(uiDataTemp, _
                                     RalsanexForm.ComboBoxCW7thOKIndicate)

            '----------------------------------------
            '---- Get Wait Condition 7th-1st Phase --
            '----------------------------------------
            uiDataTemp = GetUInteger(strData1.Substring(16, 4))
            ' Wait condition field at offset 16, same layout and order.
            strResultTemp = Convert.ToString(uiDataTemp, 2)
            strResultTemp = strResultTemp.PadLeft(14, "0")

            ' 1st Phase
            uiDataTemp = Convert.ToInt32(strResultTemp.Substring(12, 2),2)
            WaitConditionSetting_Update(uiDataTemp, _
                                       RalsanexForm.ComboBoxCW1stWaitCondition)
            ' 2nd Phase
            uiDataTemp = Convert.ToInt32(strResultTemp.Substring(10, 2),2)
            WaitConditionSetting_Update(uiDataTemp, _
                                       RalsanexForm.ComboBoxCW2ndWaitCondition)
            ' 3rd Phase
            uiDataTemp = Convert.ToInt32(strResultTemp.Substring(8, 2),2)
            WaitConditionSetting_Update(uiDataTemp, _
                                       RalsanexForm.ComboBoxCW3rdWaitCondition)
            ' 4th Phase
            uiDataTemp = Convert.ToInt32(strResultTemp.Substring(6, 2),2)
            WaitConditionSetting_Update(uiDataTemp, _
                                       RalsanexForm.ComboBoxCW4thWaitCondition)
            ' 5th Phase
            uiDataTemp = Convert.ToInt32(strResultTemp.Substring(4, 2),2)
            WaitConditionSetting_Update(uiDataTemp, _
                                       RalsanexForm.ComboBoxCW5thWaitCondition)
            ' 6th Phase
            uiDataTemp = Convert.ToInt32(strResultTemp.Substring(2, 2),2)
            WaitConditionSetting_Update(uiDataTemp, _
                                       RalsanexForm.ComboBoxCW6thWaitCondition)
            ' 7th Phase
            uiDataTemp = Convert.ToInt32(strResultTemp.Substring(0, 2),2)
            WaitConditionSetting_Update(uiDataTemp, _
                                       RalsanexForm.ComboBoxCW7thWaitCondition)
            '----------------------------------------
            '---- Get Brake 7th-1st Phase ----
            '----------------------------------------
            uiDataTemp = GetUInteger(strData1.Substring(20, 4))
            ' Brake field at offset 20, the last of strData1's six fields.
            strResultTemp = Convert.ToString(uiDataTemp, 2)
            strResultTemp = strResultTemp.PadLeft(14, "0")

            ' 1st Phase
            uiDataTemp = Convert.ToInt32(strResultTemp.Substring(12, 2),2)
            ' As in the other blocks, each brake value is a 2-bit group, so only 0 to 3 can reach
            ' BrakeSetting_Update.
            BrakeSetting_Update(uiDataTemp, _
                                RalsanexForm.ComboBoxCW1stPhaseBrake)
            ' 2nd Phase
            uiDataTemp = Convert.ToInt32(strResultTemp.Substring(10, 2),2)
            BrakeSetting_Update(uiDataTemp, _
                                RalsanexForm.ComboBoxCW2ndPhaseBrake)
            ' 3rd Phase
            uiDataTemp = Convert.ToInt32(strResultTemp.Substring(8, 2),2)
            BrakeSetting_Update(uiDataTemp, _
                                RalsanexForm.ComboBoxCW3rdPhaseBrake)
            ' 4th Phase
            uiDataTemp = Convert.ToInt32(strResultTemp.Substring(6, 2),2)
            BrakeSetting_Update(uiDataTemp, _
                                RalsanexForm.ComboBoxCW4thPhaseBrake)
            ' 5th Phase
            uiDataTemp = Convert.ToInt32(strResultTemp.Substring(4, 2),2)
            BrakeSetting_Update(uiDataTemp, _
                                RalsanexForm.ComboBoxCW5thPhaseBrake)
            ' 6th Phase
            uiDataTemp = Convert.ToInt32(strResultTemp.Substring(2, 2),2)
            BrakeSetting_Update(uiDataTemp, _
                                RalsanexForm.ComboBoxCW6thPhaseBrake)
            ' 7th Phase
            uiDataTemp = Convert.ToInt32(strResultTemp.Substring(0, 2),2)
            BrakeSetting_Update(uiDataTemp, _
                                RalsanexForm.ComboBoxCW7thPhaseBrake)
            '----------------------------------------
            '---- Get Last Phase 7th-1st Phase ----
            '----------------------------------------
            uiDataTemp = GetUInteger(strData1.Substring(4, 4))
            ' Last-phase flags come from offset 4, the field right after direction, although they
            ' are decoded last.
            strResultTemp = Convert.ToString(uiDataTemp, 2)
            strResultTemp = strResultTemp.PadLeft(14, "0")
            ' Every last-phase box is cleared before any value is applied, so each box starts
            ' unchecked and a tick from an earlier reading stays only if LastPhaseSetting_Update
            ' sets it again.
            MF.CheckBoxCW1stLastPhase.Checked = False
            MF.CheckBoxCW2ndLastPhase.Checked = False
            MF.CheckBoxCW3rdLastPhase.Checked = False
            MF.CheckBoxCW4thLastPhase.Checked = False
            MF.CheckBoxCW5thLastPhase.Checked = False
            MF.CheckBoxCW6thLastPhase.Checked = False
            MF.CheckBoxCW7thLastPhase.Checked = False

            ' 1st Phase
            uiDataTemp = Convert.ToInt32(strResultTemp.Substring(12, 2),2)
            LastPhaseSetting_Update(uiDataTemp, _
                                    MF.CheckBoxCW1stLastPhase)
            ' 2nd Phase
            uiDataTemp = Convert.ToInt32(strResultTemp.Substring(10, 2),2)
            LastPhaseSetting_Update(uiDataTemp, _
                                    MF.CheckBoxCW2ndLastPhase)
            ' 3rd Phase
            uiDataTemp = Convert.ToInt32(strResultTemp.Substring(8, 2),2)
            LastPhaseSetting_Update(uiDataTemp, _
                                    MF.CheckBoxCW3rdLastPhase)
            ' 4th Phase
            uiDataTemp = Convert.ToInt32(strResultTemp.Substring(6, 2),2)
            LastPhaseSetting_Update(uiDataTemp, _
                                   MF.CheckBoxCW4thLastPhase)
            ' 5th Phase
            uiDataTemp = Convert.ToInt32(strResultTemp.Substring(4, 2),2)
            LastPhaseSetting_Update(uiDataTemp, _
                                    MF.CheckBoxCW5thLastPhase)
            ' 6th Phase
            uiDataTemp = Convert.ToInt32(strResultTemp.Substring(2, 2),2)
            LastPhaseSetting_Update(uiDataTemp, _
                                    MF.CheckBoxCW6thLastPhase)
            ' 7th Phase
            uiDataTemp = Convert.ToInt32(strResultTemp.Substring(0, 2),2)
            ' 7th phase, offset 0, ends the strData1 decoding; the speeds that follow come only
            ' from strData2.
            LastPhaseSetting_Update(uiDataTemp, _
                                    MF.CheckBoxCW7thLastPhase)

            '----------------------------------------
            '---- Get Speed 7th-1st Phase CW --------
            '----------------------------------------
            ui1stSpeed = GetUInteger(strData2.Substring(0, 4))
            ' Together with the line above and those below: strData2 holds seven 4-character speed
            ' fields, 1st speed at offset 0 through 7th at offset 24, so it must be at least 28
            ' characters long.
            ui2ndSpeed = GetUInteger(strData2.Substring(4, 4))
            ui3rdSpeed = GetUInteger(strData2.Substring(8, 4))
            ui4thSpeed = GetUInteger(strData2.Substring(12, 4))
            ui5thSpeed = GetUInteger(strData2.Substring(16, 4))
            ui6thSpeed = GetUInteger(strData2.Substring(20, 4))
            ' Each raw speed is turned into a display value by GetSpeedDisp with that phase's
            ' maximum and minimum, rounded by CommonLib.ToRoundIncrement against
            ' G_uiRotationCount, and assigned to the phase's NumericUpDown. A result outside that
            ' control's Minimum or Maximum makes NumericUpDown throw ArgumentOutOfRangeException,
            ' which ends the method with -1 after the earlier phases are set.
            ui7thSpeed = GetUInteger(strData2.Substring(24, 4))

            ' 1st Speed
            MF.NumericUpDownCW1stSpeed.Value = CommonLib.ToRoundIncrement(GetSpeedDisp(ui1stSpeed, _
                                                                                       G_SpeedMax.ui1stSpeed, _
                                                                                       G_SpeedMin.ui1stSpeed), _
                                                                          G_uiRotationCount)
            ' 2nd Speed
            MF.NumericUpDownCW2ndSpeed.Value = CommonLib.ToRoundIncrement(GetSpeedDisp(ui2ndSpeed, _
                                                                                       G_SpeedMax.ui2ndSpeed, _
                                                                                       G_SpeedMin.ui2ndSpeed), _
                                                                          G_uiRotationCount)
            ' 3rd Speed 
            MF.NumericUpDownCW3rdSpeed.Value = CommonLib.ToRoundIncrement(GetSpeedDisp(ui3rdSpeed, _
                                                                                       G_SpeedMax.ui3rdSpeed, _
                                                                                       G_SpeedMin.ui3rdSpeed), _
                                                                          G_uiRotationCount)
            ' 4th Speed 
            MF.NumericUpDownCW4thSpeed.Value = CommonLib.ToRoundIncrement(GetSpeedDisp(ui4thSpeed, _
                                                                                       G_SpeedMax.ui4thSpeed, _
                                                                                       G_SpeedMin.ui4thSpeed), _
                                                                          G_uiRotationCount)
            ' 5th Speed 
            MF.NumericUpDownCW5thSpeed.Value = CommonLib.ToRoundIncrement(GetSpeedDisp(ui5thSpeed, _
                                                                                       G_SpeedMax.ui5thSpeed, _
                                                                                       G_SpeedMin.ui5thSpeed), _
                                                                          G_uiRotationCount)
            ' 6th Speed 
            MF.NumericUpDownCW6thSpeed.Value = CommonLib.ToRoundIncrement(GetSpeedDisp(ui6thSpeed, _
                                                                                       G_SpeedMax.ui6thSpeed, _
                                                                                       G_SpeedMin.ui6thSpeed), _
                                                                          G_uiRotationCount)
            ' 7th Speed 
            MF.NumericUpDownCW7thSpeed.Value = CommonLib.ToRoundIncrement(GetSpeedDisp(ui7thSpeed, _
                                                                                       G_SpeedMax.ui7thSpeed, _
                                                                                       G_SpeedMin.ui7thSpeed), _
                                                                          G_uiRotationCount)
            '----------------------------------------
            '---- Get Speed Backup 7th-1st Phase ----
            '----------------------------------------
            G_SpeedCWBefore.ui1stSpeed = Convert.ToUInt32(MF.NumericUpDownCW1stSpeed.Value)
            ' Together with the line above: the backups are read back from the controls, so they
            ' hold what each control accepted rather than the raw computation. Convert.ToUInt32 on
            ' the Decimal Value rounds to the nearest integer with ties to even, so 2.5 becomes 2.
            G_SpeedCWBefore.ui2ndSpeed = Convert.ToUInt32(MF.NumericUpDownCW2ndSpeed.Value)
            G_SpeedCWBefore.ui3rdSpeed = Convert.ToUInt32(MF.NumericUpDownCW3rdSpeed.Value)
            G_SpeedCWBefore.ui4thSpeed = Convert.ToUInt32(MF.NumericUpDownCW4thSpeed.Value)
            G_SpeedCWBefore.ui5thSpeed = Convert.ToUInt32(MF.NumericUpDownCW5thSpeed.Value)
            G_SpeedCWBefore.ui6thSpeed = Convert.ToUInt32(MF.NumericUpDownCW6thSpeed.Value)
            ' All seven backups are refreshed only after every speed control has been set, so a
            ' failure mid-way leaves the backups from the previous call.
            G_SpeedCWBefore.ui7thSpeed = Convert.ToUInt32(MF.NumericUpDownCW7thSpeed.Value)

            '----------------------------------------
            '--- Calculate Speed Back CW ------------
            '----------------------------------------
            ' 1st Speed
            dGearRation_SpeedCWTemp = G_dGearRation * Convert.ToDouble(MF.NumericUpDownCW1stSpeed.Value)
            ' Together with the line above: each gear-ratio speed base is G_dGearRation times the
            ' shown speed, passed through ToHalfAdjust with 2 as its second argument before
            ' storing. For example, a ratio of 1.5 and a speed of 20 give 30.0 before that step.
            ' The speed is read from the control, so the base and the backup reflect the same
            ' accepted value.
            dGearRation_SpeedCWTemp = ToHalfAdjust(dGearRation_SpeedCWTemp, 2)
            ' Stored on RalsanexForm rather than on MF, in the same structure as the other six
            ' speed bases.
            RalsanexForm.G_dGearRation_SpeedBaseCW.d1stSpeed = dGearRation_SpeedCWTemp

            ' 2nd Speed
            dGearRation_SpeedCWTemp = G_dGearRation * Convert.ToDouble(MF.NumericUpDownCW2ndSpeed.Value)
            dGearRation_SpeedCWTemp = ToHalfAdjust(dGearRation_SpeedCWTemp, 2)
            RalsanexForm.G_dGearRation_SpeedBaseCW.d2ndSpeed = dGearRation_SpeedCWTemp

            ' 3rd Speed
            dGearRation_SpeedCWTemp = G_dGearRation * Convert.ToDouble(MF.NumericUpDownCW3rdSpeed.Value)
            dGearRation_SpeedCWTemp = ToHalfAdjust(dGearRation_SpeedCWTemp, 2)
            RalsanexForm.G_dGearRation_SpeedBaseCW.d3rdSpeed = dGearRation_SpeedCWTemp

            ' 4th Speed
            dGearRation_SpeedCWTemp = G_dGearRation * Convert.ToDouble(MF.NumericUpDownCW4thSpeed.Value)
            dGearRation_SpeedCWTemp = ToHalfAdjust(dGearRation_SpeedCWTemp, 2)
            RalsanexForm.G_dGearRation_SpeedBaseCW.d4thSpeed = dGearRation_SpeedCWTemp

            ' 5th Speed
            dGearRation_SpeedCWTemp = G_dGearRation * Convert.ToDouble(MF.NumericUpDownCW5thSpeed.Value)
            dGearRation_SpeedCWTemp = ToHalfAdjust(dGearRation_SpeedCWTemp, 2)
            RalsanexForm.G_dGearRation_SpeedBaseCW.d5thSpeed = dGearRation_SpeedCWTemp

            ' 6th Speed
            dGearRation_SpeedCWTemp = G_dGearRation * Convert.ToDouble(MF.NumericUpDownCW6thSpeed.Value)
            dGearRation_SpeedCWTemp = ToHalfAdjust(dGearRation_SpeedCWTemp, 2)
            RalsanexForm.G_dGearRation_SpeedBaseCW.d6thSpeed = dGearRation_SpeedCWTemp

            ' 7th Speed
            dGearRation_SpeedCWTemp = G_dGearRation * Convert.ToDouble(MF.NumericUpDownCW7thSpeed.Value)
            dGearRation_SpeedCWTemp = ToHalfAdjust(dGearRation_SpeedCWTemp, 2)
            ' Reaching this point means every field decoded and every control accepted its value,
            ' so 0 is returned below.
            RalsanexForm.G_dGearRation_SpeedBaseCW.d7thSpeed = dGearRation_SpeedCWTemp

        Catch ex As Exception
            ' Logs the method name and exception message with an empty third argument; nothing
            ' changed before the failure is rolled back.
            comLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            ' -1 tells the caller that decoding stopped part-way.
            Return -1
        End Try

        ' 0 is returned only after all speeds, backups and gear-ratio bases are set.
        Return 0
    End Function


    ''' <summary>
    ''' Builds one request string for two CW items, the phase-type data and the condition time/angle
    ''' data, addressed to USER_MODE_ADDRESS. The body is a zeroed SC/CS header, command 1, a second
    ''' zeroed SC/CS header, command 2 and the address; the commands and address go through
    ''' ConvertLsbFirst. A tail of the current minute, current second and CommunicationLib.G_strAuth
    ''' follows.
    ''' </summary>
    Public Function GetStrRequestCWPhaseType() As String
        Dim strResultTemp As String = String.Empty
        Dim strResult As String = String.Empty

        ' sbMsg collects the body and sbTemp the tail; the tail is included in the checksum but
        ' appended after it.
        Dim sbMsg As New StringBuilder
        Dim sbTemp As New StringBuilder
        Dim comLib As New CommonLib
        Dim commLib As New CommunicationLib

        '------------------------------------------
        '------ Request Phase Type CW -------
        '------------------------------------------
        sbMsg.Append(commLib.GetStrSCHex(0, 0, 0, 0, 0, 0))
        ' Header for command 1: GetStrSCHex with six zero arguments followed by GetStrCSHex(0).
        sbMsg.Append(commLib.GetStrCSHex(0))

        ' Set Command1
        sbMsg.Append(comLib.ConvertLsbFirst(COMMAND_CW_PHASE_TYPE_STRING))
        ' A second, identical zeroed header precedes command 2, so each command carries its own
        ' header block.
        sbMsg.Append(commLib.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbMsg.Append(commLib.GetStrCSHex(0))

        ' Set Command2
        sbMsg.Append(comLib.ConvertLsbFirst(COMMAND_CW_PHASE_CONDITION_TIME_ANGLE_STRING))

        ' The address is reordered by ConvertLsbFirst in the same way as the two commands.
        sbMsg.Append(comLib.ConvertLsbFirst(USER_MODE_ADDRESS))

        ' Minute and second are read at call time, so calls made in different seconds produce
        ' different tails and therefore different checksums.
        sbTemp.Append(comLib.GetStrNowMinute())
        sbTemp.Append(comLib.GetStrNowSecond())
        sbTemp.Append(CommunicationLib.G_strAuth)
        ' The checksum covers body and tail joined in that order.
        strResultTemp = commLib.GetStrCheckSum(sbMsg.ToString() + sbTemp.ToString())
        ' Final layout is body, checksum, tail, so the checksum does not sit at the end of the
        ' string but just before the tail it covers.
        strResult = sbMsg.ToString() + strResultTemp + sbTemp.ToString()

        Return strResult
    End Function

    ''' <summary>
    ''' strData1 carries each phase's condition type and strData2 its condition value. Each value is
    ''' kept both as an angle and as a time, converted through the phase's current speed control.
    ''' Returns 0 on success or -1 after logging an exception.
    ''' </summary>
    Public Function SetCWPhaseType(ByVal MF As RalsanexForm, _
                                   ByVal strData1 As String, _
                                   ByVal strData2 As String) As Integer
        ' Raw value of the current 2-character type field or 4-character condition field.
        Dim uiDataTemp As UInteger = 0
        ' Angle for the current phase, whether received directly or converted from a received
        ' time.
        Dim uiDataResultTemp As UInteger = 0
        ' Holds the time for whichever phase is being processed; the one variable is reused for
        ' all seven phases.
        Dim d1stAngleSpeed As Double = 0.0

        Dim strResultTemp As String = String.Empty

        ' Used only to write the log entry in the Catch block.
        Dim comLib As New CommonLib

        ' A short string, a failed conversion or a value a NumericUpDown rejects ends the method
        ' at the first failure with -1; phases already handled keep their new controls and
        ' globals.
        Try

            '----------------------------------------
            '---- Get Condition Phase 7th-1st ------
            '----------------------------------------
            uiDataTemp = GetUInteger(strData1.Substring(0, 2))
            ' strData1 is seven 2-character type fields, 1st phase at offset 0 through 7th at
            ' offset 12, so it needs at least 14 characters. Each field sets the phase's condition
            ' combo and its unit label.
            PhaseConditionType_Update(uiDataTemp, _
                                      MF.ComboBoxCW1stCondition, _
                                      MF.LabelCW1stConditionUnit)

            uiDataTemp = GetUInteger(strData1.Substring(2, 2))
            PhaseConditionType_Update(uiDataTemp, _
                                      MF.ComboBoxCW2ndCondition, _
                                      MF.LabelCW2ndConditionUnit)

            uiDataTemp = GetUInteger(strData1.Substring(4, 2))
            PhaseConditionType_Update(uiDataTemp, _
                                      MF.ComboBoxCW3rdCondition, _
                                      MF.LabelCW3rdConditionUnit)

            uiDataTemp = GetUInteger(strData1.Substring(6, 2))
            PhaseConditionType_Update(uiDataTemp, _
                                      MF.ComboBoxCW4thCondition, _
                                      MF.LabelCW4thConditionUnit)

            uiDataTemp = GetUInteger(strData1.Substring(8, 2))
            PhaseConditionType_Update(uiDataTemp, _
                                      MF.ComboBoxCW5thCondition, _
                                      MF.LabelCW5thConditionUnit)

            uiDataTemp = GetUInteger(strData1.Substring(10, 2))
            PhaseConditionType_Update(uiDataTemp, _
                                      MF.ComboBoxCW6thCondition, _
                                      MF.LabelCW6thConditionUnit)

            uiDataTemp = GetUInteger(strData1.Substring(12, 2))
            ' 7th phase at offset 12 ends the type fields.
            PhaseConditionType_Update(uiDataTemp, _
                                      MF.ComboBoxCW7thCondition, _
                                      MF.LabelCW7thConditionUnit)

            '----------------------------------------
            '---- Set limit setting CW --------------
            '----------------------------------------
            SetCWConditionMaxSetting(MF)

            '----------------------------------------
            '---- Get Data Phase 7th-1st -----------
            '----------------------------------------
            '----------------------------------------
            '---- Set Data 1st -----------------------
            '----------------------------------------
            uiDataTemp = GetUInteger(strData2.Substring(0, 4))
            ' SetCWConditionMaxSetting above runs after all seven condition combos are set and
            ' before any condition value is assigned, so it sees the final types. strData2 holds
            ' seven 4-character values, 1st at offset 0 through 7th at offset 24. The branch
            ' compares combo text with String.Equals, an ordinal, case-sensitive comparison that
            ' Option Compare Text does not change.
            If MF.ComboBoxCW1stCondition.Text.Equals(MF.LIST_ITEM_TIME) = True Then
                ' Get time value
                d1stAngleSpeed = GetTimeValue(uiDataTemp, _
                                              G_TimeMax.d1stTime)

                ' Convert time to angle value
                uiDataResultTemp = MF.ConvertTimeToAngle(d1stAngleSpeed, _
                                                         Convert.ToUInt32(MF.NumericUpDownCW1stSpeed.Value), _
                                                         G_AngleMax.ui1stAngle)

                ' In time mode the control shows the received time, and the angle is derived by
                ' ConvertTimeToAngle from the 1st speed control and the 1st angle maximum. The
                ' speed comes from the control, so it is whatever SetCWFunction or the user last
                ' left there.
                MF.NumericUpDownCW1stCondition.Value = d1stAngleSpeed

            Else
                ' Angle mode: the received field is the angle, decoded by GetAngleValue with the
                ' 1st angle maximum, and the time is derived from it instead.
                uiDataResultTemp = GetAngleValue(uiDataTemp, _
                                                 G_AngleMax.ui1stAngle)

                ' Convert angle to time value
                d1stAngleSpeed = MF.ConvertAngleToTime(uiDataResultTemp, _
                                                       Convert.ToUInt32(MF.NumericUpDownCW1stSpeed.Value), _
                                                       G_TimeMax.d1stTime)

                ' Whichever mode applies, the control displays the received quantity, never the
                ' derived one.
                MF.NumericUpDownCW1stCondition.Value = uiDataResultTemp
            End If

            ' Save angle data 1st
            G_AngleCW.ui1stAngle = uiDataResultTemp

            ' Calculate Angle CW 1st
            RalsanexForm.G_dGearRation_AngleBaseCW.d1stAngle = G_dGearRation * G_AngleCW.ui1stAngle

            ' Save angle speed
            G_AngleCWBefore.ui1stAngle = uiDataResultTemp
            ' Both angle and time go into the current and Before copies in either mode, so they
            ' stay in step. The angle base set above is G_dGearRation times the angle with no
            ' ToHalfAdjust step, unlike the speed bases; for example, a ratio of 2.5 and an angle
            ' of 90 give 225.0.
            G_TimeCW.d1stTime = d1stAngleSpeed
            G_TimeCWBefore.d1stTime = d1stAngleSpeed

            '----------------------------------------
            '---- Set Data 2nd -----------------------
            '----------------------------------------
            uiDataTemp = GetUInteger(strData2.Substring(4, 4))
            ' 2nd phase repeats the 1st phase's steps with offset 4 and the 2nd phase's limits and
            ' speed control.
            If MF.ComboBoxCW2ndCondition.Text.Equals(MF.LIST_ITEM_TIME) = True Then
                ' Get time value
                d1stAngleSpeed = GetTimeValue(uiDataTemp, _
                                             G_TimeMax.d2ndTime)

                ' Convert time to angle value
                uiDataResultTemp = MF.ConvertTimeToAngle(d1stAngleSpeed, _
                                                         Convert.ToUInt32(MF.NumericUpDownCW2ndSpeed.Value), _
                                                         G_AngleMax.ui2ndAngle)

                ' A Double assigned to the Decimal Value is converted implicitly; a time outside
                ' the control's range throws and is caught below.
                MF.NumericUpDownCW2ndCondition.Value = d1stAngleSpeed
            Else
                uiDataResultTemp = GetAngleValue(uiDataTemp, _
                                                 G_AngleMax.ui2ndAngle)

                ' Convert angle to time value
                d1stAngleSpeed = MF.ConvertAngleToTime(uiDataResultTemp, _
                                                       Convert.ToUInt32(MF.NumericUpDownCW2ndSpeed.Value), _
                                                       G_TimeMax.d2ndTime)

                ' The angle is a UInteger, so assigning it to the Decimal Value involves no
                ' rounding.
                MF.NumericUpDownCW2ndCondition.Value = uiDataResultTemp
            End If

            ' Save angle data 2nd
            G_AngleCW.ui2ndAngle = uiDataResultTemp

            ' Calculate Angle CW 2nd
            RalsanexForm.G_dGearRation_AngleBaseCW.d2ndAngle = G_dGearRation * G_AngleCW.ui2ndAngle

            ' Save angle speed
            G_AngleCWBefore.ui2ndAngle = uiDataResultTemp
            ' d1stAngleSpeed now holds the 2nd phase's time, not the 1st's.
            G_TimeCW.d2ndTime = d1stAngleSpeed
            G_TimeCWBefore.d2ndTime = d1stAngleSpeed

            '----------------------------------------
            '---- Set Data 3rd -----------------------
            '----------------------------------------
            uiDataTemp = GetUInteger(strData2.Substring(8, 4))
            ' 3rd phase, offset 8, same steps as the phases before.
            If MF.ComboBoxCW3rdCondition.Text.Equals(MF.LIST_ITEM_TIME) = True Then
                ' Get time value
                d1stAngleSpeed = GetTimeValue(uiDataTemp, _
                                              G_TimeMax.d3rdTime)

                ' Convert time to angle value
                uiDataResultTemp = MF.ConvertTimeToAngle(d1stAngleSpeed, _
                                                         Convert.ToUInt32(MF.NumericUpDownCW3rdSpeed.Value), _
                                                         G_AngleMax.ui3rdAngle)

                MF.NumericUpDownCW3rdCondition.Value = d1stAngleSpeed
            Else
                uiDataResultTemp = GetAngleValue(uiDataTemp, _
                                                 G_AngleMax.ui3rdAngle)

                ' Convert angle to time value
                d1stAngleSpeed = MF.ConvertAngleToTime(uiDataResultTemp, _
                                                       Convert.ToUInt32(MF.NumericUpDownCW3rdSpeed.Value), _
                                                       G_TimeMax.d3rdTime)

                MF.NumericUpDownCW3rdCondition.Value = uiDataResultTemp
            End If

            ' Save angle data 3rd
            G_AngleCW.ui3rdAngle = uiDataResultTemp

            ' Calculate Angle CW 3rd
            RalsanexForm.G_dGearRation_AngleBaseCW.d3rdAngle = G_dGearRation * G_AngleCW.ui3rdAngle

            ' Save angle speed
            G_AngleCWBefore.ui3rdAngle = uiDataResultTemp
            G_TimeCW.d3rdTime = d1stAngleSpeed
            G_TimeCWBefore.d3rdTime = d1stAngleSpeed

            '----------------------------------------
            '---- Set Data 4th -----------------------
            '----------------------------------------
            uiDataTemp = GetUInteger(strData2.Substring(12, 4))
            ' 4th phase, offset 12.
            If MF.ComboBoxCW4thCondition.Text.Equals(MF.LIST_ITEM_TIME) = True Then
                ' Get time value
                d1stAngleSpeed = GetTimeValue(uiDataTemp, _
                                              G_TimeMax.d4thTime)

                ' Convert time to angle value
                uiDataResultTemp = MF.ConvertTimeToAngle(d1stAngleSpeed, _
                                                         Convert.ToUInt32(MF.NumericUpDownCW4thSpeed.Value), _
                                                         G_AngleMax.ui4thAngle)

                MF.NumericUpDownCW4thCondition.Value = d1stAngleSpeed
            Else
                uiDataResultTemp = GetAngleValue(uiDataTemp, _
                                                 G_AngleMax.ui4thAngle)

                ' Convert angle to time value
                d1stAngleSpeed = MF.ConvertAngleToTime(uiDataResultTemp, _
                                                       Convert.ToUInt32(MF.NumericUpDownCW4thSpeed.Value), _
                                                       G_TimeMax.d4thTime)

                MF.NumericUpDownCW4thCondition.Value = uiDataResultTemp
            End If

            ' Save angle data 4th
            G_AngleCW.ui4thAngle = uiDataResultTemp

            ' Calculate Angle CW 4th
            RalsanexForm.G_dGearRation_AngleBaseCW.d4thAngle = G_dGearRation * G_AngleCW.ui4thAngle

            ' Save angle speed
            G_AngleCWBefore.ui4thAngle = uiDataResultTemp
            G_TimeCW.d4thTime = d1stAngleSpeed
            G_TimeCWBefore.d4thTime = d1stAngleSpeed

            '----------------------------------------
            '---- Set Data 5th -----------------------
            '----------------------------------------
            uiDataTemp = GetUInteger(strData2.Substring(16, 4))
            ' 5th phase, offset 16.
            If MF.ComboBoxCW5thCondition.Text.Equals(MF.LIST_ITEM_TIME) = True Then
                ' Get time value
                d1stAngleSpeed = GetTimeValue(uiDataTemp, _
                                              G_TimeMax.d5thTime)

                ' Convert time to angle value
                uiDataResultTemp = MF.ConvertTimeToAngle(d1stAngleSpeed, _
                                                         Convert.ToUInt32(MF.NumericUpDownCW5thSpeed.Value), _
                                                         G_AngleMax.ui5thAngle)

                MF.NumericUpDownCW5thCondition.Value = d1stAngleSpeed
            Else
                uiDataResultTemp = GetAngleValue(uiDataTemp, _
                                                 G_AngleMax.ui5thAngle)

                ' Convert angle to time value
                d1stAngleSpeed = MF.ConvertAngleToTime(uiDataResultTemp, _
                                                       Convert.ToUInt32(MF.NumericUpDownCW5thSpeed.Value), _
                                                       G_TimeMax.d5thTime)

                MF.NumericUpDownCW5thCondition.Value = uiDataResultTemp
            End If

            ' Save angle data 5th
            G_AngleCW.ui5thAngle = uiDataResultTemp

            ' Calculate Angle CW 5th
            RalsanexForm.G_dGearRation_AngleBaseCW.d5thAngle = G_dGearRation * G_AngleCW.ui5thAngle

            ' Save angle speed
            G_AngleCWBefore.ui5thAngle = uiDataResultTemp
            G_TimeCW.d5thTime = d1stAngleSpeed
            G_TimeCWBefore.d5thTime = d1stAngleSpeed

            '----------------------------------------
            '---- Set Data 6th -----------------------
            '----------------------------------------
            uiDataTemp = GetUInteger(strData2.Substring(20, 4))
            ' 6th phase, offset 20.
            If MF.ComboBoxCW6thCondition.Text.Equals(MF.LIST_ITEM_TIME) = True Then
                ' Get time value
                d1stAngleSpeed = GetTimeValue(uiDataTemp, _
                                              G_TimeMax.d6thTime)

                ' Convert time to angle value
                uiDataResultTemp = MF.ConvertTimeToAngle(d1stAngleSpeed, _
                                                         Convert.ToUInt32(MF.NumericUpDownCW6thSpeed.Value), _
                                                         G_AngleMax.ui6thAngle)

                MF.NumericUpDownCW6thCondition.Value = d1stAngleSpeed
            Else
                uiDataResultTemp = GetAngleValue(uiDataTemp, _
                                                 G_AngleMax.ui6thAngle)

                ' Convert angle to time value
                d1stAngleSpeed = MF.ConvertAngleToTime(uiDataResultTemp, _
                                                       Convert.ToUInt32(MF.NumericUpDownCW6thSpeed.Value), _
                                                       G_TimeMax.d6thTime)

                MF.NumericUpDownCW6thCondition.Value = uiDataResultTemp
            End If

            ' Save angle data 6th
            G_AngleCW.ui6thAngle = uiDataResultTemp

            ' Calculate Angle CW 6th
            RalsanexForm.G_dGearRation_AngleBaseCW.d6thAngle = G_dGearRation * G_AngleCW.ui6thAngle

            ' Save angle speed
            G_AngleCWBefore.ui6thAngle = uiDataResultTemp
            G_TimeCW.d6thTime = d1stAngleSpeed
            G_TimeCWBefore.d6thTime = d1stAngleSpeed

            '----------------------------------------
            '---- Set Data 7th -----------------------
            '----------------------------------------
            uiDataTemp = GetUInteger(strData2.Substring(24, 4))
            ' 7th phase, offset 24, is the last value, so strData2 must reach 28 characters.
            If MF.ComboBoxCW7thCondition.Text.Equals(MF.LIST_ITEM_TIME) = True Then
                ' Get time value
                d1stAngleSpeed = GetTimeValue(uiDataTemp, _
                                              G_TimeMax.d7thTime)

                ' Convert time to angle value
                uiDataResultTemp = MF.ConvertTimeToAngle(d1stAngleSpeed, _
                                                         Convert.ToUInt32(MF.NumericUpDownCW7thSpeed.Value), _
                                                         G_AngleMax.ui7thAngle)

                MF.NumericUpDownCW7thCondition.Value = d1stAngleSpeed
            Else
                uiDataResultTemp = GetAngleValue(uiDataTemp, _
                                                 G_AngleMax.ui7thAngle)

                ' Convert angle to time value
                d1stAngleSpeed = MF.ConvertAngleToTime(uiDataResultTemp, _
                                                       Convert.ToUInt32(MF.NumericUpDownCW7thSpeed.Value), _
                                                       G_TimeMax.d7thTime)

                MF.NumericUpDownCW7thCondition.Value = uiDataResultTemp
            End If

            ' Save angle data 7th
            G_AngleCW.ui7thAngle = uiDataResultTemp

            ' Calculate Angle CW 7th
            RalsanexForm.G_dGearRation_AngleBaseCW.d7thAngle = G_dGearRation * G_AngleCW.ui7thAngle

            ' Save angle speed
            G_AngleCWBefore.ui7thAngle = uiDataResultTemp
            ' The 7th phase's time is saved last; after the next line every phase has matching
            ' current and Before angles and times.
            G_TimeCW.d7thTime = d1stAngleSpeed
            G_TimeCWBefore.d7thTime = d1stAngleSpeed

        Catch ex As Exception
            ' Logs the method name and message with an empty third argument, as SetCWFunction
            ' does.
            comLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            ' -1 on any failure, with the earlier phases' controls and globals already updated.
            Return -1
        End Try
        ' 0 is returned once all seven phases are stored.
        Return 0
    End Function

End Class
