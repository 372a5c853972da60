Partial Public Class SaveSetting
    Inherits System.Windows.Forms.Form

    '*******************************************************************************
    '*機能      : ツールデータ保存処理
    '*パラメータ: [In]configFile 保存先パス
    '*パラメータ: [Out] なし
    '*戻り値    : エラーコード
    '********************************************************************************
    Public Function SaveToolData(ByVal configFile As String) As Integer
        ' Declared here without New and assigned before the Try, together with objMode. An
        ' exception from either constructor therefore leaves the function directly: no log entry
        ' is written, G_iErrorFlg is left as it was, and the caller receives the exception instead
        ' of -1.
        Dim objCom As CommonLib
        ' Holds the ratio chosen at the top of the Try, and is used only for the phase speeds.
        Dim dGearRation As Double = 0
        ' Scratch value, reused for the TOOL ratios, the MAXMIN limits and the INITIALIZE ratios.
        Dim dGearRationValue As Double = 0
        ' Used only for TotalGearRation, the ratio that is not floored.
        Dim dGearDisp As Double = 0
        ' Scratch value for delays and for the times and currents that get the NaN check.
        Dim db1stValue As Double = 0
        ' Holds one error-condition current limit at a time, scaled by 100. It serves only the
        ' OverCurrentValue and UnderCurrentValue keys of both directions, and each value is
        ' written before the next one overwrites it.
        Dim dConditionType As Double = 0
        ' UInteger, so a speed can never be stored negative. A negative source throws instead.
        Dim ui1stValue As UInteger = 0
        ' Holds one phase's error mask before ConvertIntToSendData formats it.
        Dim uiErrorCondition As UInteger = 0
        ' Receives each bit set returned by the UserMode *_Write helpers, six per direction. Each
        ' set is turned into hex text in strSend before the next helper call overwrites it.
        Dim uiValue As UInteger = 0
        ' Holds the formatted text of the current bit set or mask before it is written.
        Dim strSend As String = String.Empty

        ' A fresh CommonLib is made for every save. It is used for the error-mask formatting and
        ' for the log call in the Catch.
        objCom = New CommonLib
        ' The UserMode instance is needed only for the *_Write helpers that build the
        ' per-direction bit sets. Every other UserMode value is read through the type.
        Dim objMode As New UserMode

        ' All writes share one Try. The first exception skips every key after it, and nothing in
        ' the Catch undoes the keys set before it.
        Try
            ' An exact zero in UserMode.G_dGearRation counts as unset, and the ratio from
            ' ModelList.G_dGearRationFile is used instead. Any nonzero value, however small, is
            ' used as it stands. dGearRation is read once here and used only to scale the phase
            ' speeds in both directions. Every other value in the file is written without it.
            If UserMode.G_dGearRation = 0 Then
                ' Used only when the user ratio is exactly zero. A zero file ratio would in turn
                ' make every speed 0.
                dGearRation = ModelList.G_dGearRationFile
            Else
                ' A nonzero user ratio always takes precedence over the file ratio.
                dGearRation = UserMode.G_dGearRation
            End If

            'ModelNo
            SetKeyValue("PRODUCT", "ModelNoF2", TextBoxSSModelno.Text, configFile)
            'SerialNo
            SetKeyValue("PRODUCT", "SereialNo", RalsanexForm.TextBoxID.Text, configFile)

            'ToolNo
            SetKeyValue("PRODUCT", "ToolNo", RalsanexForm.TextBoxTool.Text, configFile)

            'InventoryNo
            SetKeyValue("PRODUCT", "InventoryNo", RalsanexForm.TextBoxControl.Text, configFile)

            'Rotationstep
            SetKeyValue("TOOL", "RotationStep", UserMode.G_uiRotationStep.ToString(), configFile)

            'Rotationcount
            SetKeyValue("TOOL", "RotationCount", UserMode.G_uiRotationCount.ToString(), configFile)

            'Gearstep
            SetKeyValue("TOOL", "GearStep", UserMode.G_dBasicGearRationBase.ToString(), configFile)

            'Anglestep
            SetKeyValue("TOOL", "AngleStep", UserMode.G_uiRotationAngleBase.ToString(), configFile)

            'Timestep
            SetKeyValue("TOOL", "TimeStep", UserMode.G_uiRotationTimeBase.ToString(), configFile)

            'SlowStartstep
            SetKeyValue("TOOL", "SlowStartStep", UserMode.G_uiSlowStartBase.ToString(), configFile)

            'currentstep
            SetKeyValue("TOOL", "CurrentStep", UserMode.G_uiCurrentBase.ToString(), configFile)

            'PlanetaryGearRation
            dGearRationValue = CDec(UserMode.G_dGearRationPlanetaryOld) * 100
            ' Ratios are stored as whole hundredths. The value is multiplied by 100 in Decimal and
            ' then floored, never rounded, so 3.456 becomes 345.6 and then 345, while 1.15 (sent by
            ' the tool as 115) stays exactly 115, where the Double product 114.99999999999999 would
            ' floor to 114. Floor moves toward negative infinity, so a negative ratio would drop
            ' one step further, with -1.234 becoming -124.
            dGearRationValue = Math.Floor(dGearRationValue)
            ' The floored value has no fractional part, so Double.ToString writes only digits,
            ' with a leading minus sign for a negative ratio, for example "345". CDec throws
            ' OverflowException for a NaN or infinite source. Such a ratio therefore ends the save
            ' here with -1, instead of being written as 0 like the phase times further down.
            SetKeyValue("TOOL", "PlanetaryGearRation", dGearRationValue.ToString(), configFile)
            ' Overwriting dGearRationValue loses nothing, because the previous ratio has already
            ' been passed to SetKeyValue. The same CDec path applies, so a NaN second planetary
            ' ratio also ends the save.
            dGearRationValue = CDec(UserMode.G_dGearRationPlanetary2Old) * 100
            ' Same floored-hundredths rule as PlanetaryGearRation. For example 4.0 is written as
            ' 400.
            dGearRationValue = Math.Floor(dGearRationValue)
            ' Under this rule a second planetary ratio of 2.75 is written as "275", and 0.009 is
            ' written as "0".
            SetKeyValue("TOOL", "PlanetaryGearRation2", dGearRationValue.ToString(), configFile)
            'HeadGearRation
            dGearRationValue = CDec(UserMode.G_dGearRationHeadOld) * 100
            ' The head ratio is floored to hundredths in the same way, so 1.5 is written as 150.
            dGearRationValue = Math.Floor(dGearRationValue)
            ' Only the live head ratio is stored here in hundredths. HeadGearRationInit further
            ' down is taken from a different UserMode field and is not multiplied, so the two keys
            ' can hold very different numbers.
            SetKeyValue("TOOL", "HeadGearRation", dGearRationValue.ToString(), configFile)
            'UserGearRation
            dGearRationValue = CType(RalsanexForm.NumericUpDownGearRationUser.Value * 100, Double)
            ' The ×100 is done in Decimal before the cast, so a control value of 1.25 reaches
            ' Floor as exactly 125 with no binary rounding.
            dGearRationValue = Math.Floor(dGearRationValue)
            ' The value comes from the form control at the moment of saving, not from a UserMode
            ' field, so whatever the control shows is what is stored. A control value of 0.99 is
            ' written as "99".
            SetKeyValue("TOOL", "UserGearRation", dGearRationValue.ToString(), configFile)
            'TotalGearRation
            dGearDisp = UserMode.G_dTotalGearRation * 100
            ' TotalGearRation is the one ratio here that is multiplied by 100 without Math.Floor.
            ' A fractional product is therefore written with its decimals, for example 12.345
            ' becomes 1234.5. Double.ToString follows the current culture, so the decimal
            ' separator in that text depends on the machine's regional settings.
            SetKeyValue("TOOL", "TotalGearRation", dGearDisp.ToString(), configFile)
            'GearRationMaxEndian
            dGearRationValue = CDec(UserMode.G_dGearRationMax) * 100
            ' The upper bound is stored in the same floored hundredths as the ratios above, so
            ' 5.999 becomes 599.
            dGearRationValue = Math.Floor(dGearRationValue)
            ' Max and Min are converted independently and each is floored on its own, so limits of
            ' 2.509 and 2.501 are both stored as "250".
            SetKeyValue("TOOL", "GearRationMax", dGearRationValue.ToString(), configFile)
            'GearRationMinEndian
            dGearRationValue = CDec(UserMode.G_dGearRationMin) * 100
            ' The lower bound is floored, not rounded up, so 0.125 becomes 12.
            dGearRationValue = Math.Floor(dGearRationValue)
            ' A minimum of 0.5 becomes exactly 50 in Decimal and is written as "50".
            SetKeyValue("TOOL", "GearRationMin", dGearRationValue.ToString(), configFile)
            'RestartDelayOK
            db1stValue = CType(RalsanexForm.NumericUpDownRetriggerDelay.Value * 100, Double)
            ' The control value is a Decimal, and the ×100 happens in Decimal before the cast, so
            ' 0.5 becomes exactly 50 and floor changes nothing. Floor cuts only digits beyond the
            ' hundredths, so 0.257 becomes 25.
            db1stValue = Math.Floor(db1stValue)
            ' An OK delay of 1.2 in the control is written as "120". The value read is the
            ' control's current Value, which NumericUpDown keeps between its Minimum and Maximum.
            SetKeyValue("TOOL", "RestartDelayOK", db1stValue.ToString(), configFile)
            'RestartDelayNOK
            db1stValue = CType(RalsanexForm.NumericUpDownRetriggerDelayNOK.Value * 100, Double)
            ' The NOK delay uses the same hundredths scale and floor as the OK delay.
            db1stValue = Math.Floor(db1stValue)
            ' A NOK delay of 3 is written as "300". The NOK control's own Minimum and Maximum are
            ' not written anywhere in this method.
            SetKeyValue("TOOL", "RestartDelayNOK", db1stValue.ToString(), configFile)
            'RestartDelayMax
            db1stValue = CType(RalsanexForm.NumericUpDownRetriggerDelay.Maximum * 100, Double)
            ' Max and Min are taken from the control's allowed range, not from its current value.
            ' They use the same ×100 and floor as the delay values.
            db1stValue = Math.Floor(db1stValue)
            ' A control Maximum of 10 is written as "1000", on the same hundredths scale as
            ' RestartDelayOK.
            SetKeyValue("TOOL", "RestartDelayMax", db1stValue.ToString(), configFile)
            'RestartDelayMin
            db1stValue = CType(RalsanexForm.NumericUpDownRetriggerDelay.Minimum * 100, Double)
            ' Both limits come from NumericUpDownRetriggerDelay, so the file holds one Max/Min
            ' pair that serves both the OK and NOK delay keys.
            db1stValue = Math.Floor(db1stValue)
            ' A Minimum of 0 writes "0", and a Minimum of 0.05 writes "5".
            SetKeyValue("TOOL", "RestartDelayMin", db1stValue.ToString(), configFile)
            'TotalTriggerCount
            SetKeyValue("TOTAL", "TotalTriggerCount", UserMode.G_uiTotalMotorDriveCount.ToString(), configFile)
            'TripTriggerCount
            SetKeyValue("TOTAL", "TripTriggerCount", UserMode.G_uiTripMotorDriveCount.ToString(), configFile)
            'TotalClutchCount
            SetKeyValue("TOTAL", "TotalClutchCount", UserMode.G_uiTotalClutchCount.ToString(), configFile)
            'TripClutchCount
            SetKeyValue("TOTAL", "TripClutchCount", UserMode.G_uiTripClutchCount.ToString(), configFile)
            'TotalWorkOKCount
            SetKeyValue("TOTAL", "TotalWorkOKCount", UserMode.G_uiTotalWorkOKCount.ToString(), configFile)
            'TripWorkOKCount
            SetKeyValue("TOTAL", "TripWorkOKCount", UserMode.G_uiTripWorkOKCount.ToString(), configFile)

            'CountSettingMax
            SetKeyValue("MAINTENANCE", "CountSettingMax", UserMode.G_uiCounterSettingMax.ToString(), configFile)
            ' SelectList is chosen from the text of ComboBoxLighting, compared with the two
            ' MaintenanceInfomation list items. String.Equals is ordinal and case-sensitive, so
            ' text that differs only in case or spacing falls through to the last branch.
            If RalsanexForm.ComboBoxLighting.Text.Equals(MaintenanceInfomation.LIST_ITEM_ALARM) Then
                'CountSetting
                SetKeyValue("MAINTENANCE", "SelectList", "AA", configFile)
            ElseIf RalsanexForm.ComboBoxLighting.Text.Equals(MaintenanceInfomation.LIST_ITEM_ALARM_STOP) Then
                'StopCountSetting
                SetKeyValue("MAINTENANCE", "SelectList", "55", configFile)
            Else
                ' Any text that matches neither alarm item, including an empty combo, writes
                ' "1111".
                SetKeyValue("MAINTENANCE", "SelectList", "1111", configFile)
            End If

            'CountSetting
            SetKeyValue("MAINTENANCE", "CountSetting", UserMode.G_uiCounterSetting.ToString(), configFile)
            'StopCountSetting
            SetKeyValue("MAINTENANCE", "StopCountSetting", UserMode.G_uiStopCounterSetting.ToString(), configFile)
            'LastYear
            SetKeyValue("MAINTENANCE", "LastYear", UserMode.G_uiLastMaintenanceYear.ToString(), configFile)
            'LastMonth
            SetKeyValue("MAINTENANCE", "LastMonth", UserMode.G_uiLastMaintenanceMonth.ToString(), configFile)
            'LastDay
            SetKeyValue("MAINTENANCE", "LastDay", UserMode.G_uiLastMaintenanceDay.ToString(), configFile)

            'Lightingvalid
            If RalsanexForm.ComboBoxLighting.Enabled = False Then
                ' A disabled lighting combo writes "66" whatever G_strLightingDimValid holds, so
                ' the dim flag is checked only when the combo is enabled.
                SetKeyValue("COMMON", "LightingValid", "66", configFile)
            Else
                ' The dim flag is copied only when it equals "AA" exactly. Every other string
                ' writes "00". If G_strLightingDimValid is Nothing, the call to Equals throws
                ' NullReferenceException, and the save stops in the Catch with -1.
                If Not UserMode.G_strLightingDimValid.Equals("AA") Then
                    ' Reached for any enabled combo whose flag text is not exactly "AA". Because
                    ' String.Equals is ordinal and case-sensitive, "aa" or "AA " with a trailing
                    ' space also writes "00".
                    SetKeyValue("COMMON", "LightingValid", "00", configFile)
                Else
                    ' This is the only path on which the flag's own text reaches the file, since
                    ' the literal written equals the flag.
                    SetKeyValue("COMMON", "LightingValid", "AA", configFile)
                End If
            End If

            'Lightingsetting
            If RalsanexForm.ComboBoxLighting.Text.Equals(RalsanexForm.LIST_ITEM_LIGHT_OFF) Then
                ' LightingSetting is written from the combo text even when the combo is disabled.
                ' LightingValid and LightingSetting are decided independently.
                SetKeyValue("COMMON", "LightingSetting", "AA", configFile)
            ElseIf RalsanexForm.ComboBoxLighting.Text.Equals(RalsanexForm.LIST_ITEM_DIM) Then
                ' DIM writes "55". LIGHT_OFF is tested first, so if the two list items ever had
                ' the same text, "AA" would be written.
                SetKeyValue("COMMON", "LightingSetting", "55", configFile)
            Else
                ' Text that matches neither LIST_ITEM_LIGHT_OFF nor LIST_ITEM_DIM, including an
                ' empty combo, writes "11".
                SetKeyValue("COMMON", "LightingSetting", "11", configFile)
            End If

            'Buzzervalid
            If RalsanexForm.ComboBoxBuzzer.Enabled = False Then
                ' Enabled is the only test here. A disabled combo writes "66", and an enabled one
                ' writes "00" whatever its text.
                SetKeyValue("COMMON", "BuzzerValid", "66", configFile)
            Else
                ' BuzzerSetting, written next, is the key that carries the actual buzzer
                ' selection.
                SetKeyValue("COMMON", "BuzzerValid", "00", configFile)
            End If

            'Buzzersetting
            If RalsanexForm.ComboBoxBuzzer.Text.Equals(RalsanexForm.LIST_ITEM_OFF) Then
                ' Only the exact LIST_ITEM_OFF text writes "AA". Every other text, including an
                ' empty one, writes "66".
                SetKeyValue("COMMON", "BuzzerSetting", "AA", configFile)
            Else
                ' This "66" is the same string used for BuzzerValid when the combo is disabled.
                ' The two keys have to be read separately, because the string alone does not say
                ' which case produced it.
                SetKeyValue("COMMON", "BuzzerSetting", "66", configFile)
            End If

            'Brakevalid
            If RalsanexForm.ComboBoxBrake.Enabled = False Then
                ' Same rule as the buzzer: a disabled brake combo writes "66", and an enabled one
                ' writes "00".
                SetKeyValue("COMMON", "BrakeValid", "66", configFile)
            Else
                ' An enabled brake combo writes "00" whatever is selected. The selection goes to
                ' BrakeSetting below.
                SetKeyValue("COMMON", "BrakeValid", "00", configFile)
            End If

            'Brakesetting
            If RalsanexForm.ComboBoxBrake.Text.Equals(RalsanexForm.LIST_ITEM_OFF) Then
                ' Only exact LIST_ITEM_OFF text writes "AA". Any other text writes "66".
                SetKeyValue("COMMON", "BrakeSetting", "AA", configFile)
            Else
                ' Reached for any text other than LIST_ITEM_OFF, so an empty or unrecognised brake
                ' selection is stored the same way as a valid choice that is not off.
                SetKeyValue("COMMON", "BrakeSetting", "66", configFile)
            End If


            'AllowedValid
            If RalsanexForm.ComboBoxEnableRotation.Enabled = False Then
                ' AllowedValid depends only on whether ComboBoxEnableRotation is enabled, not on
                ' its selection.
                SetKeyValue("COMMON", "AllowedValid", "66", configFile)
            Else
                ' An enabled rotation combo writes "00". Its FWD or REV choice is stored
                ' separately, in AllowedSetting.
                SetKeyValue("COMMON", "AllowedValid", "00", configFile)
            End If

            'Allowedsetting
            If RalsanexForm.ComboBoxEnableRotation.Text.Equals(RalsanexForm.LIST_ITEM_FWD) Then
                ' FWD and REV map to "AA" and "55". Any other text, including an empty one, falls
                ' to "66" in the last branch.
                SetKeyValue("COMMON", "AllowedSetting", "AA", configFile)
            ElseIf RalsanexForm.ComboBoxEnableRotation.Text.Equals(RalsanexForm.LIST_ITEM_REV) Then
                ' REV is tested after FWD, and text that matches neither reaches the Else below.
                SetKeyValue("COMMON", "AllowedSetting", "55", configFile)
            Else
                ' An empty ComboBoxEnableRotation also lands here, so "66" in AllowedSetting does
                ' not by itself show that a selection was made.
                SetKeyValue("COMMON", "AllowedSetting", "66", configFile)
            End If

            'Screwvalid
            If RalsanexForm.ComboBoxIndication.Enabled = False Then
                ' ScrewValid follows the Enabled state of ComboBoxIndication in the same way as
                ' the other Valid keys.
                SetKeyValue("COMMON", "ScrewValid", "66", configFile)
            Else
                ' An enabled indication combo writes "00" whatever its text.
                SetKeyValue("COMMON", "ScrewValid", "00", configFile)
            End If

            'Screwsetting
            If RalsanexForm.ComboBoxIndication.Text.Equals(RalsanexForm.LIST_ITEM_FWD) Then
                ' ScrewSetting uses the same FWD "AA", REV "55", otherwise "66" mapping as
                ' AllowedSetting.
                SetKeyValue("COMMON", "ScrewSetting", "AA", configFile)
            ElseIf RalsanexForm.ComboBoxIndication.Text.Equals(RalsanexForm.LIST_ITEM_REV) Then
                ' REV on ComboBoxIndication writes "55".
                SetKeyValue("COMMON", "ScrewSetting", "55", configFile)
            Else
                ' Unmatched or empty ComboBoxIndication text writes "66", the same string a
                ' disabled combo writes to ScrewValid.
                SetKeyValue("COMMON", "ScrewSetting", "66", configFile)
            End If

            '1stPhaseConditionTypevalid
            SetKeyValue("COMMON", "1stPhaseConditionTypeValid", UserMode.G_strConDitionType.str1stConditionType, configFile)
            '2ndPhaseConditionTypevalid
            SetKeyValue("COMMON", "2ndPhaseConditionTypeValid", UserMode.G_strConDitionType.str2ndConditionType, configFile)
            '3rdPhaseConditionTypevalid
            SetKeyValue("COMMON", "3rdPhaseConditionTypeValid", UserMode.G_strConDitionType.str3rdConditionType, configFile)
            '4thPhaseConditionTypevalid
            SetKeyValue("COMMON", "4thPhaseConditionTypeValid", UserMode.G_strConDitionType.str4thConditionType, configFile)
            '5thPhaseConditionTypevalid
            SetKeyValue("COMMON", "5thPhaseConditionTypeValid", UserMode.G_strConDitionType.str5thConditionType, configFile)
            '6thPhaseConditionTypevalid
            SetKeyValue("COMMON", "6thPhaseConditionTypeValid", UserMode.G_strConDitionType.str6thConditionType, configFile)
            '7thPhaseConditionTypevalid
            SetKeyValue("COMMON", "7thPhaseConditionTypeValid", UserMode.G_strConDitionType.str7thConditionType, configFile)
            '1stErrorconditionTypevalid
            SetKeyValue("COMMON", "1stErrorconditionTypeValid", UserMode.G_strErrorConDitionType.str1stConditionType, configFile)
            '2ndErrorconditionTypevalid
            SetKeyValue("COMMON", "2ndErrorconditionTypeValid", UserMode.G_strErrorConDitionType.str2ndConditionType, configFile)
            '3rdErrorconditionTypevalid
            SetKeyValue("COMMON", "3rdErrorconditionTypeValid", UserMode.G_strErrorConDitionType.str3rdConditionType, configFile)
            '4thErrorconditionTypevalid
            SetKeyValue("COMMON", "4thErrorconditionTypeValid", UserMode.G_strErrorConDitionType.str4thConditionType, configFile)
            '5thErrorconditionTypevalid
            SetKeyValue("COMMON", "5thErrorconditionTypeValid", UserMode.G_strErrorConDitionType.str5thConditionType, configFile)
            '6thErrorconditionTypevalid
            SetKeyValue("COMMON", "6thErrorconditionTypeValid", UserMode.G_strErrorConDitionType.str6thConditionType, configFile)
            '7thErrorconditionTypevalid
            SetKeyValue("COMMON", "7thErrorconditionTypeValid", UserMode.G_strErrorConDitionType.str7thConditionType, configFile)

            'CW PhaseDirection
            uiValue = objMode.PhaseDirectionSetting_Write( _
                                    RalsanexForm, _
                                    RalsanexForm.ComboBoxCW1stDirection, _
                                    RalsanexForm.ComboBoxCW2ndDirection, _
                                    RalsanexForm.ComboBoxCW3rdDirection, _
                                    RalsanexForm.ComboBoxCW4thDirection, _
                                    RalsanexForm.ComboBoxCW5thDirection, _
                                    RalsanexForm.ComboBoxCW6thDirection, _
                                    RalsanexForm.ComboBoxCW7thDirection, True)
            ' Convert.ToString with base 16 gives uppercase hex with no leading zeros and no fixed
            ' width after ToUpper. For example 0 gives "0", 5 gives "5" and 127 gives "7F". A
            ' reader of this key must not expect a fixed number of digits. The per-phase error
            ' masks further down go through ConvertIntToSendData with 2 instead and can differ in
            ' form.
            strSend = Convert.ToString(uiValue, 16).ToUpper()
            ' A helper result of 3 is written as "3", and 64 as "40". The UInteger widens to Long
            ' for Convert.ToString, so even a value with its top bit set is written as positive
            ' hex, such as "FFFFFFFF".
            SetKeyValue("CLOCKWISE", "PhaseDirection", strSend, configFile)

            'CW LEDIndicate
            uiValue = objMode.OKIndicateSetting_Write( _
                                    RalsanexForm, _
                                    RalsanexForm.ComboBoxCW1stOKIndicate, _
                                    RalsanexForm.ComboBoxCW2ndOKIndicate, _
                                    RalsanexForm.ComboBoxCW3rdOKIndicate, _
                                    RalsanexForm.ComboBoxCW4thOKIndicate, _
                                    RalsanexForm.ComboBoxCW5thOKIndicate, _
                                    RalsanexForm.ComboBoxCW6thOKIndicate, _
                                    RalsanexForm.ComboBoxCW7thOKIndicate)
            ' The OK-indicate bit set is formatted like PhaseDirection: uppercase hex with no
            ' padding.
            strSend = Convert.ToString(uiValue, 16).ToUpper()
            ' The file key is LEDIndicate, while the helper and the combos are named OKIndicate. A
            ' result of 21 is written as "15", so a reader must parse this key as hex, not
            ' decimal.
            SetKeyValue("CLOCKWISE", "LEDIndicate", strSend, configFile)

            'CW LastPhaseStatus
            uiValue = objMode.LastPhaseSetting_Write( _
                                    RalsanexForm.CheckBoxCW1stLastPhase, _
                                    RalsanexForm.CheckBoxCW2ndLastPhase, _
                                    RalsanexForm.CheckBoxCW3rdLastPhase, _
                                    RalsanexForm.CheckBoxCW4thLastPhase, _
                                    RalsanexForm.CheckBoxCW5thLastPhase, _
                                    RalsanexForm.CheckBoxCW6thLastPhase, _
                                    RalsanexForm.CheckBoxCW7thLastPhase)
            ' The last-phase flags from the check boxes arrive as one bit set. Its hex text has no
            ' leading zeros, so no checked boxes gives "0".
            strSend = Convert.ToString(uiValue, 16).ToUpper()
            ' LastPhaseSetting_Write takes only the check boxes, without the form that
            ' PhaseDirectionSetting_Write, OKIndicateSetting_Write and WaitConditionSetting_Write
            ' receive. A result of 16 is written as "10".
            SetKeyValue("CLOCKWISE", "LastPhaseStatus", strSend, configFile)

            'CW WorkOKStatus
            uiValue = objMode.WorkOKSetting_Write( _
                                    RalsanexForm.CheckBoxCW1stJudgement, _
                                    RalsanexForm.CheckBoxCW2ndJudgement, _
                                    RalsanexForm.CheckBoxCW3rdJudgement, _
                                    RalsanexForm.CheckBoxCW4thJudgement, _
                                    RalsanexForm.CheckBoxCW5thJudgement, _
                                    RalsanexForm.CheckBoxCW6thJudgement, _
                                    RalsanexForm.CheckBoxCW7thJudgement)
            ' The judgement check boxes become one bit set, written as unpadded uppercase hex.
            strSend = Convert.ToString(uiValue, 16).ToUpper()
            ' A result of 255 is written as "FF", with no "0x" prefix and no padding.
            SetKeyValue("CLOCKWISE", "WorkOKStatus", strSend, configFile)

            'CW PhaseBrake
            uiValue = objMode.BrakeSetting_Write( _
                                    RalsanexForm.ComboBoxCW1stPhaseBrake, _
                                    RalsanexForm.ComboBoxCW2ndPhaseBrake, _
                                    RalsanexForm.ComboBoxCW3rdPhaseBrake, _
                                    RalsanexForm.ComboBoxCW4thPhaseBrake, _
                                    RalsanexForm.ComboBoxCW5thPhaseBrake, _
                                    RalsanexForm.ComboBoxCW6thPhaseBrake, _
                                    RalsanexForm.ComboBoxCW7thPhaseBrake)
            ' The brake combos become one bit set, written as unpadded uppercase hex like the
            ' other per-direction sets.
            strSend = Convert.ToString(uiValue, 16).ToUpper()
            ' Like LastPhaseSetting_Write, BrakeSetting_Write receives only the seven controls. A
            ' result of 10 is written as the single letter "A".
            SetKeyValue("CLOCKWISE", "PhaseBrake", strSend, configFile)

            'CW WaitCondition
            uiValue = objMode.WaitConditionSetting_Write( _
                                    RalsanexForm, _
                                    RalsanexForm.ComboBoxCW1stWaitCondition, _
                                    RalsanexForm.ComboBoxCW2ndWaitCondition, _
                                    RalsanexForm.ComboBoxCW3rdWaitCondition, _
                                    RalsanexForm.ComboBoxCW4thWaitCondition, _
                                    RalsanexForm.ComboBoxCW5thWaitCondition, _
                                    RalsanexForm.ComboBoxCW6thWaitCondition, _
                                    RalsanexForm.ComboBoxCW7thWaitCondition)
            ' The wait-condition combos become one bit set. This is separate from the per-phase
            ' WaitCondition times written further down.
            strSend = Convert.ToString(uiValue, 16).ToUpper()
            ' A result of 0 writes "0", never an empty string, so the key is always present after
            ' this point.
            SetKeyValue("CLOCKWISE", "WaitCondition", strSend, configFile)

            'CW 1stSpeed
            ui1stValue = Decimal.ToUInt32(RalsanexForm.NumericUpDownCW1stSpeed.Value)
            ' Decimal.ToUInt32 drops any fractional part of the control value. It throws
            ' OverflowException for a negative value or one above UInteger.MaxValue. The truncated
            ' value is then multiplied by dGearRation in Double. Math.Round defaults to
            ' round-half-to-even, so 3 × 2.5 = 7.5 becomes 8 but 5 × 0.5 = 2.5 becomes 2, and 1000
            ' × 0.5 gives exactly 500. The Double result is narrowed implicitly into UInteger. A
            ' result below zero or at or above 2^32 throws OverflowException, and the Catch turns
            ' that into a return of -1.
            ui1stValue = Math.Round(ui1stValue * dGearRation)
            ' With dGearRation at 1.5, a control speed of 1200 is written as "1800".
            ' UInteger.ToString writes plain digits with no group separators.
            SetKeyValue("CLOCKWISE", "1stSpeed", ui1stValue.ToString(), configFile)

            'CW 2ndSpeed
            ui1stValue = Decimal.ToUInt32(RalsanexForm.NumericUpDownCW2ndSpeed.Value)
            ' Same conversion as the first phase: the control value is truncated, scaled by
            ' dGearRation and rounded half to even. A negative or out-of-range value throws.
            ui1stValue = Math.Round(ui1stValue * dGearRation)
            ' A ratio of 0.5 and a speed of 9 give 4.5, which rounds to the even 4 and is written
            ' as "4".
            SetKeyValue("CLOCKWISE", "2ndSpeed", ui1stValue.ToString(), configFile)

            'CW 3rdSpeed
            ui1stValue = Decimal.ToUInt32(RalsanexForm.NumericUpDownCW3rdSpeed.Value)
            ' Third-phase speed. Truncate, scale, round half to even, then narrow to UInteger.
            ui1stValue = Math.Round(ui1stValue * dGearRation)
            ' A ratio of 0.5 and a speed of 7 give 3.5, which rounds to the even 4. At that ratio
            ' the odd speeds 1, 3, 5 and 7 come out as 0, 2, 2 and 4.
            SetKeyValue("CLOCKWISE", "3rdSpeed", ui1stValue.ToString(), configFile)

            'CW 4thSpeed
            ui1stValue = Decimal.ToUInt32(RalsanexForm.NumericUpDownCW4thSpeed.Value)
            ' Fourth-phase speed, using the same dGearRation chosen at the top of the Try.
            ui1stValue = Math.Round(ui1stValue * dGearRation)
            ' A speed of 0 is written as "0" for any finite dGearRation.
            SetKeyValue("CLOCKWISE", "4thSpeed", ui1stValue.ToString(), configFile)

            'CW 5thSpeed
            ui1stValue = Decimal.ToUInt32(RalsanexForm.NumericUpDownCW5thSpeed.Value)
            ' Fifth-phase speed. An overflow on the narrowing ends the whole save with -1.
            ui1stValue = Math.Round(ui1stValue * dGearRation)
            ' A control speed of 100.9 is first truncated to 100, so with a ratio of 2 the file
            ' gets "200", not the "202" that rounding 201.8 would give.
            SetKeyValue("CLOCKWISE", "5thSpeed", ui1stValue.ToString(), configFile)

            'CW 6thSpeed
            ui1stValue = Decimal.ToUInt32(RalsanexForm.NumericUpDownCW6thSpeed.Value)
            ' Sixth-phase speed, with the same rounding rule as the first phase.
            ui1stValue = Math.Round(ui1stValue * dGearRation)
            ' With a ratio of 1.25, a speed of 400 gives exactly 500 and is written as "500".
            SetKeyValue("CLOCKWISE", "6thSpeed", ui1stValue.ToString(), configFile)

            'CW 7thSpeed
            ui1stValue = Decimal.ToUInt32(RalsanexForm.NumericUpDownCW7thSpeed.Value)
            ' Seventh-phase speed. Rounding is to even on a .5 result.
            ui1stValue = Math.Round(ui1stValue * dGearRation)
            ' With a ratio of 3, a speed of 2000 gives "6000". The same dGearRation scales all
            ' fourteen speeds, seven per direction.
            SetKeyValue("CLOCKWISE", "7thSpeed", ui1stValue.ToString(), configFile)

            'CW 1stMaskTime
            db1stValue = CType(RalsanexForm.NumericUpDownCW1stMaskTime.Value * 1000, Double)
            ' The ×1000 is done in Decimal before the cast to Double, so a control value of 0.125
            ' arrives here as exactly 125.
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A whole number of thousandths prints without a decimal point. For example 125 is
            ' written as "125".
            SetKeyValue("CLOCKWISE", "1stMaskTime", db1stValue.ToString(), configFile)

            'CW 2ndMaskTime
            db1stValue = CType(RalsanexForm.NumericUpDownCW2ndMaskTime.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A second-phase mask time of 0.2 becomes exactly 200 in Decimal and is written as
            ' "200".
            SetKeyValue("CLOCKWISE", "2ndMaskTime", db1stValue.ToString(), configFile)

            'CW 3rdMaskTime
            db1stValue = CType(RalsanexForm.NumericUpDownCW3rdMaskTime.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A mask time of 0.0125 gives 12.5, which is written with a fractional part. Its
            ' separator follows the current culture, so a comma-decimal culture writes "12,5".
            SetKeyValue("CLOCKWISE", "3rdMaskTime", db1stValue.ToString(), configFile)

            'CW 4thMaskTime
            db1stValue = CType(RalsanexForm.NumericUpDownCW4thMaskTime.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A mask time of 0 is written as "0".
            SetKeyValue("CLOCKWISE", "4thMaskTime", db1stValue.ToString(), configFile)

            'CW 5thMaskTime
            db1stValue = CType(RalsanexForm.NumericUpDownCW5thMaskTime.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A mask time of 1.5 is written as "1500".
            SetKeyValue("CLOCKWISE", "5thMaskTime", db1stValue.ToString(), configFile)

            'CW 6thMaskTime
            db1stValue = CType(RalsanexForm.NumericUpDownCW6thMaskTime.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A mask time of 0.333 is written as "333". No floor or rounding is applied to the
            ' scaled value.
            SetKeyValue("CLOCKWISE", "6thMaskTime", db1stValue.ToString(), configFile)

            'CW 7thMaskTime
            db1stValue = CType(RalsanexForm.NumericUpDownCW7thMaskTime.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' For a control with a Maximum of 5, the largest value this key can receive is "5000",
            ' because NumericUpDown keeps Value inside its range.
            SetKeyValue("CLOCKWISE", "7thMaskTime", db1stValue.ToString(), configFile)

            'CW 1stSlowStart
            db1stValue = CType(RalsanexForm.NumericUpDownCW1stSlowstart.Value * 1000, Double)
            ' Slow-start times use the same ×1000 as mask times, so 0.05 is written as 50.
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A first-phase slow start of 0.25 is written as "250".
            SetKeyValue("CLOCKWISE", "1stSlowStart", db1stValue.ToString(), configFile)

            'CW 2ndSlowStart
            db1stValue = CType(RalsanexForm.NumericUpDownCW2ndSlowstart.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A slow start of 2 is written as "2000".
            SetKeyValue("CLOCKWISE", "2ndSlowStart", db1stValue.ToString(), configFile)

            'CW 3rdSlowStart
            db1stValue = CType(RalsanexForm.NumericUpDownCW3rdSlowstart.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A slow start of 0.001 becomes exactly 1 and is written as "1".
            SetKeyValue("CLOCKWISE", "3rdSlowStart", db1stValue.ToString(), configFile)

            'CW 4thSlowStart
            db1stValue = CType(RalsanexForm.NumericUpDownCW4thSlowstart.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A slow start of 0.0005 becomes 0.5, which is written with a decimal separator.
            SetKeyValue("CLOCKWISE", "4thSlowStart", db1stValue.ToString(), configFile)

            'CW 5thSlowStart
            db1stValue = CType(RalsanexForm.NumericUpDownCW5thSlowstart.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' db1stValue is reused for every phase, and each key is written before the next
            ' control is read, so no phase sees another phase's value.
            SetKeyValue("CLOCKWISE", "5thSlowStart", db1stValue.ToString(), configFile)

            'CW 6thSlowStart
            db1stValue = CType(RalsanexForm.NumericUpDownCW6thSlowstart.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' Slow-start times are neither floored nor rounded, so 0.1234 becomes 123.4.
            SetKeyValue("CLOCKWISE", "6thSlowStart", db1stValue.ToString(), configFile)

            'CW 7thSlowStart
            db1stValue = CType(RalsanexForm.NumericUpDownCW7thSlowstart.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A slow start of 0.75 is written as "750".
            SetKeyValue("CLOCKWISE", "7thSlowStart", db1stValue.ToString(), configFile)

            'CW 1stPhaseConditionType
            If RalsanexForm.ComboBoxCW1stCondition.Text.Equals(RalsanexForm.LIST_ITEM_CLUTCH) Then
                ' The five condition codes are single bits written as two hex digits: CLUTCH 01,
                ' ANGLE 02, TIME 08, OVER_CURRENT 20 and UNDER_CURRENT 40. When the combo text
                ' matches none of the five items, no PhaseConditionType key is written for this
                ' phase at all.
                SetKeyValue("CLOCKWISE", "1stPhaseConditionType", "01", configFile)
            ElseIf RalsanexForm.ComboBoxCW1stCondition.Text.Equals(RalsanexForm.LIST_ITEM_ANGLE) Then
                ' ANGLE writes "02". The AngleTime key below then takes the unscaled angle from
                ' G_AngleCW.
                SetKeyValue("CLOCKWISE", "1stPhaseConditionType", "02", configFile)
            ElseIf RalsanexForm.ComboBoxCW1stCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                ' TIME writes "08". This is the only code whose AngleTime key holds a time scaled
                ' by 1000 instead of an angle.
                SetKeyValue("CLOCKWISE", "1stPhaseConditionType", "08", configFile)
            ElseIf RalsanexForm.ComboBoxCW1stCondition.Text.Equals(RalsanexForm.LIST_ITEM_OVER_CURRENT) Then
                ' OVER_CURRENT writes "20". Its AngleTime key still gets the angle, because only
                ' TIME switches that key to a time.
                SetKeyValue("CLOCKWISE", "1stPhaseConditionType", "20", configFile)
            ElseIf RalsanexForm.ComboBoxCW1stCondition.Text.Equals(RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
                ' UNDER_CURRENT writes "40" and is the last item tried, so each phase runs at most
                ' five ordinal string comparisons.
                SetKeyValue("CLOCKWISE", "1stPhaseConditionType", "40", configFile)
            End If

            'CW 2ndPhaseConditionType
            If RalsanexForm.ComboBoxCW2ndCondition.Text.Equals(RalsanexForm.LIST_ITEM_CLUTCH) Then
                ' The second phase repeats the chain on its own combo. Phases are independent, so
                ' any mix of the five codes can appear across the seven.
                SetKeyValue("CLOCKWISE", "2ndPhaseConditionType", "01", configFile)
            ElseIf RalsanexForm.ComboBoxCW2ndCondition.Text.Equals(RalsanexForm.LIST_ITEM_ANGLE) Then
                ' ANGLE on the second phase writes "02".
                SetKeyValue("CLOCKWISE", "2ndPhaseConditionType", "02", configFile)
            ElseIf RalsanexForm.ComboBoxCW2ndCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                ' The TIME test on ComboBoxCW2ndCondition further down re-reads the same text, so
                ' an "08" here and a time in 2ndAngleTime always go together.
                SetKeyValue("CLOCKWISE", "2ndPhaseConditionType", "08", configFile)
            ElseIf RalsanexForm.ComboBoxCW2ndCondition.Text.Equals(RalsanexForm.LIST_ITEM_OVER_CURRENT) Then
                ' OVER_CURRENT on the second phase writes "20".
                SetKeyValue("CLOCKWISE", "2ndPhaseConditionType", "20", configFile)
            ElseIf RalsanexForm.ComboBoxCW2ndCondition.Text.Equals(RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
                ' Text matching none of the five items leaves the second phase with no
                ' PhaseConditionType write in this save.
                SetKeyValue("CLOCKWISE", "2ndPhaseConditionType", "40", configFile)
            End If

            'CW 3rdPhaseConditionType
            If RalsanexForm.ComboBoxCW3rdCondition.Text.Equals(RalsanexForm.LIST_ITEM_CLUTCH) Then
                ' CLUTCH writes "01", the lowest of the five codes.
                SetKeyValue("CLOCKWISE", "3rdPhaseConditionType", "01", configFile)
            ElseIf RalsanexForm.ComboBoxCW3rdCondition.Text.Equals(RalsanexForm.LIST_ITEM_ANGLE) Then
                SetKeyValue("CLOCKWISE", "3rdPhaseConditionType", "02", configFile)
            ElseIf RalsanexForm.ComboBoxCW3rdCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                ' The codes are fixed two-character literals, not computed values, so "08" keeps
                ' its leading zero.
                SetKeyValue("CLOCKWISE", "3rdPhaseConditionType", "08", configFile)
            ElseIf RalsanexForm.ComboBoxCW3rdCondition.Text.Equals(RalsanexForm.LIST_ITEM_OVER_CURRENT) Then
                SetKeyValue("CLOCKWISE", "3rdPhaseConditionType", "20", configFile)
            ElseIf RalsanexForm.ComboBoxCW3rdCondition.Text.Equals(RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
                ' The five literals use the bit values 01, 02, 08, 20 and 40, and none of them is
                ' 04 or 10.
                SetKeyValue("CLOCKWISE", "3rdPhaseConditionType", "40", configFile)
            End If

            'CW 4thPhaseConditionType
            If RalsanexForm.ComboBoxCW4thCondition.Text.Equals(RalsanexForm.LIST_ITEM_CLUTCH) Then
                ' The combo's Text, not its SelectedIndex, decides the code, so typed text that
                ' equals an item name matches as well.
                SetKeyValue("CLOCKWISE", "4thPhaseConditionType", "01", configFile)
            ElseIf RalsanexForm.ComboBoxCW4thCondition.Text.Equals(RalsanexForm.LIST_ITEM_ANGLE) Then
                SetKeyValue("CLOCKWISE", "4thPhaseConditionType", "02", configFile)
            ElseIf RalsanexForm.ComboBoxCW4thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                ' TIME on the fourth phase writes "08". 4thAngleTime below then stores
                ' G_TimeCW.d4thTime multiplied by 1000.
                SetKeyValue("CLOCKWISE", "4thPhaseConditionType", "08", configFile)
            ElseIf RalsanexForm.ComboBoxCW4thCondition.Text.Equals(RalsanexForm.LIST_ITEM_OVER_CURRENT) Then
                SetKeyValue("CLOCKWISE", "4thPhaseConditionType", "20", configFile)
            ElseIf RalsanexForm.ComboBoxCW4thCondition.Text.Equals(RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
                ' The LIST_ITEM_ constants come from RalsanexForm, so changing an item's display
                ' text there changes what matches here.
                SetKeyValue("CLOCKWISE", "4thPhaseConditionType", "40", configFile)
            End If

            'CW 5thPhaseConditionType
            If RalsanexForm.ComboBoxCW5thCondition.Text.Equals(RalsanexForm.LIST_ITEM_CLUTCH) Then
                ' CLUTCH on the fifth phase writes "01". The AngleTime key still gets the angle
                ' for it.
                SetKeyValue("CLOCKWISE", "5thPhaseConditionType", "01", configFile)
            ElseIf RalsanexForm.ComboBoxCW5thCondition.Text.Equals(RalsanexForm.LIST_ITEM_ANGLE) Then
                SetKeyValue("CLOCKWISE", "5thPhaseConditionType", "02", configFile)
            ElseIf RalsanexForm.ComboBoxCW5thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                ' TIME on the fifth phase writes "08".
                SetKeyValue("CLOCKWISE", "5thPhaseConditionType", "08", configFile)
            ElseIf RalsanexForm.ComboBoxCW5thCondition.Text.Equals(RalsanexForm.LIST_ITEM_OVER_CURRENT) Then
                SetKeyValue("CLOCKWISE", "5thPhaseConditionType", "20", configFile)
            ElseIf RalsanexForm.ComboBoxCW5thCondition.Text.Equals(RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
                ' If none of the five items matches, the fifth phase gets no PhaseConditionType
                ' write.
                SetKeyValue("CLOCKWISE", "5thPhaseConditionType", "40", configFile)
            End If

            'CW 6thPhaseConditionType
            If RalsanexForm.ComboBoxCW6thCondition.Text.Equals(RalsanexForm.LIST_ITEM_CLUTCH) Then
                ' CLUTCH on the sixth phase writes "01".
                SetKeyValue("CLOCKWISE", "6thPhaseConditionType", "01", configFile)
            ElseIf RalsanexForm.ComboBoxCW6thCondition.Text.Equals(RalsanexForm.LIST_ITEM_ANGLE) Then
                SetKeyValue("CLOCKWISE", "6thPhaseConditionType", "02", configFile)
            ElseIf RalsanexForm.ComboBoxCW6thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                ' TIME on the sixth phase writes "08" and selects the time branch for
                ' 6thAngleTime.
                SetKeyValue("CLOCKWISE", "6thPhaseConditionType", "08", configFile)
            ElseIf RalsanexForm.ComboBoxCW6thCondition.Text.Equals(RalsanexForm.LIST_ITEM_OVER_CURRENT) Then
                SetKeyValue("CLOCKWISE", "6thPhaseConditionType", "20", configFile)
            ElseIf RalsanexForm.ComboBoxCW6thCondition.Text.Equals(RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
                ' UNDER_CURRENT on the sixth phase writes "40".
                SetKeyValue("CLOCKWISE", "6thPhaseConditionType", "40", configFile)
            End If

            'CW 7thPhaseConditionType
            If RalsanexForm.ComboBoxCW7thCondition.Text.Equals(RalsanexForm.LIST_ITEM_CLUTCH) Then
                ' The seventh phase uses the same five items as every other phase in both
                ' directions.
                SetKeyValue("CLOCKWISE", "7thPhaseConditionType", "01", configFile)
            ElseIf RalsanexForm.ComboBoxCW7thCondition.Text.Equals(RalsanexForm.LIST_ITEM_ANGLE) Then
                SetKeyValue("CLOCKWISE", "7thPhaseConditionType", "02", configFile)
            ElseIf RalsanexForm.ComboBoxCW7thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                ' TIME on the seventh phase writes "08".
                SetKeyValue("CLOCKWISE", "7thPhaseConditionType", "08", configFile)
            ElseIf RalsanexForm.ComboBoxCW7thCondition.Text.Equals(RalsanexForm.LIST_ITEM_OVER_CURRENT) Then
                SetKeyValue("CLOCKWISE", "7thPhaseConditionType", "20", configFile)
            ElseIf RalsanexForm.ComboBoxCW7thCondition.Text.Equals(RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
                ' The seventh phase is the last condition chain before the AngleTime keys, which
                ' repeat the same TIME tests.
                SetKeyValue("CLOCKWISE", "7thPhaseConditionType", "40", configFile)
            End If

            'CW 1stAngleTime
            If RalsanexForm.ComboBoxCW1stCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                ' This key holds two units depending on the condition chosen just above. For a
                ' TIME condition it holds G_TimeCW scaled by 1000, so 1.5 is written as 1500. For
                ' every other condition, including a combo text that matched no item, it holds the
                ' angle unscaled. The PhaseConditionType key written before it is what tells the
                ' two apart.
                db1stValue = UserMode.G_TimeCW.d1stTime * 1000
                ' Only NaN is replaced here. An infinite time stays infinite and is written as the
                ' culture's infinity text.
                If Double.IsNaN(db1stValue) Then
                    ' A NaN time is stored as "0", the same text as a genuine zero time.
                    db1stValue = 0
                End If
                ' A first-phase time of 1.25 is written as "1250".
                SetKeyValue("CLOCKWISE", "1stAngleTime", db1stValue.ToString(), configFile)
            Else
                ' Any condition other than TIME lands here, so the angle field is written even
                ' when the condition is CLUTCH or a current type. The angle is written as its own
                ' ToString with no scaling.
                SetKeyValue("CLOCKWISE", "1stAngleTime", UserMode.G_AngleCW.ui1stAngle.ToString(), configFile)
            End If

            'CW 2ndAngleTime
            If RalsanexForm.ComboBoxCW2ndCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                ' The time comes from G_TimeCW, not from a form control, even though the choice of
                ' branch comes from the combo text.
                db1stValue = UserMode.G_TimeCW.d2ndTime * 1000
                If Double.IsNaN(db1stValue) Then
                    db1stValue = 0
                End If
                ' A second-phase time of 0.75 is written as "750".
                SetKeyValue("CLOCKWISE", "2ndAngleTime", db1stValue.ToString(), configFile)
            Else
                ' An angle of 90 is written as "90".
                SetKeyValue("CLOCKWISE", "2ndAngleTime", UserMode.G_AngleCW.ui2ndAngle.ToString(), configFile)
            End If
            'CW 3rdAngleTime
            If RalsanexForm.ComboBoxCW3rdCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                ' The third phase reads d3rdTime from the same G_TimeCW structure as the other
                ' phases.
                db1stValue = UserMode.G_TimeCW.d3rdTime * 1000
                If Double.IsNaN(db1stValue) Then
                    db1stValue = 0
                End If
                ' A time of 2.5 is written as "2500".
                SetKeyValue("CLOCKWISE", "3rdAngleTime", db1stValue.ToString(), configFile)
            Else
                ' The angle here comes from G_AngleCW, not from the OverAngle or UnderAngle error
                ' limits written further down.
                SetKeyValue("CLOCKWISE", "3rdAngleTime", UserMode.G_AngleCW.ui3rdAngle.ToString(), configFile)
            End If
            'CW 4thAngleTime
            If RalsanexForm.ComboBoxCW4thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                ' The fourth-phase time is read only when its condition text is TIME, so the field
                ' goes unread in every other case.
                db1stValue = UserMode.G_TimeCW.d4thTime * 1000
                If Double.IsNaN(db1stValue) Then
                    db1stValue = 0
                End If
                ' A time of 0.125 is written as "125".
                SetKeyValue("CLOCKWISE", "4thAngleTime", db1stValue.ToString(), configFile)
            Else
                ' An angle of 360 is written as "360".
                SetKeyValue("CLOCKWISE", "4thAngleTime", UserMode.G_AngleCW.ui4thAngle.ToString(), configFile)
            End If
            'CW 5thAngleTime
            If RalsanexForm.ComboBoxCW5thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                ' The fifth-phase time goes through the same ×1000 and NaN check.
                db1stValue = UserMode.G_TimeCW.d5thTime * 1000
                If Double.IsNaN(db1stValue) Then
                    db1stValue = 0
                End If
                ' A time of 4 is written as "4000".
                SetKeyValue("CLOCKWISE", "5thAngleTime", db1stValue.ToString(), configFile)
            Else
                ' An angle of 0 is written as "0", which cannot be told apart from a zero time
                ' without the condition key.
                SetKeyValue("CLOCKWISE", "5thAngleTime", UserMode.G_AngleCW.ui5thAngle.ToString(), configFile)
            End If
            'CW 6thAngleTime
            If RalsanexForm.ComboBoxCW6thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                ' The sixth-phase time is scaled by 1000 before the NaN check.
                db1stValue = UserMode.G_TimeCW.d6thTime * 1000
                If Double.IsNaN(db1stValue) Then
                    db1stValue = 0
                End If
                ' A time of 0.5 is written as "500".
                SetKeyValue("CLOCKWISE", "6thAngleTime", db1stValue.ToString(), configFile)
            Else
                ' A sixth-phase angle of 180 is written as "180".
                SetKeyValue("CLOCKWISE", "6thAngleTime", UserMode.G_AngleCW.ui6thAngle.ToString(), configFile)
            End If
            'CW 7thAngleTime
            If RalsanexForm.ComboBoxCW7thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                ' The seventh-phase time is handled the same way as the first six.
                db1stValue = UserMode.G_TimeCW.d7thTime * 1000
                If Double.IsNaN(db1stValue) Then
                    db1stValue = 0
                End If
                ' A time of 3.25 is written as "3250".
                SetKeyValue("CLOCKWISE", "7thAngleTime", db1stValue.ToString(), configFile)
            Else
                ' A seventh-phase angle of 45 is written as "45".
                SetKeyValue("CLOCKWISE", "7thAngleTime", UserMode.G_AngleCW.ui7thAngle.ToString(), configFile)
            End If


            'CW 1stCurrent
            db1stValue = UserMode.G_CurrentCW.d1stCurrent * 100
            ' Only NaN is replaced by 0. The value is not floored, so 1.5 is written as 150, and a
            ' current with more than two decimals keeps a fractional part in the text.
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A first-phase current of 2.5 is written as "250".
            SetKeyValue("CLOCKWISE", "1stCurrent", db1stValue.ToString(), configFile)

            'CW 2ndCurrent
            db1stValue = UserMode.G_CurrentCW.d2ndCurrent * 100
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A current of 0.125 is written as "12.5", using the culture's decimal separator.
            SetKeyValue("CLOCKWISE", "2ndCurrent", db1stValue.ToString(), configFile)

            'CW 3rdCurrent
            db1stValue = UserMode.G_CurrentCW.d3rdCurrent * 100
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A current of 4 is written as "400".
            SetKeyValue("CLOCKWISE", "3rdCurrent", db1stValue.ToString(), configFile)

            'CW 4thCurrent
            db1stValue = UserMode.G_CurrentCW.d4thCurrent * 100
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A current of 0 is written as "0".
            SetKeyValue("CLOCKWISE", "4thCurrent", db1stValue.ToString(), configFile)

            'CW 5thCurrent
            db1stValue = UserMode.G_CurrentCW.d5thCurrent * 100
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A current of 1.75 is written as "175".
            SetKeyValue("CLOCKWISE", "5thCurrent", db1stValue.ToString(), configFile)

            'CW 6thCurrent
            db1stValue = UserMode.G_CurrentCW.d6thCurrent * 100
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' Live currents come from G_CurrentCW, while the error-condition current limits
            ' further down come from form controls.
            SetKeyValue("CLOCKWISE", "6thCurrent", db1stValue.ToString(), configFile)

            'CW 7thCurrent
            db1stValue = UserMode.G_CurrentCW.d7thCurrent * 100
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A current of 3.5 is written as "350".
            SetKeyValue("CLOCKWISE", "7thCurrent", db1stValue.ToString(), configFile)

            'CW 1stWaitCondition
            db1stValue = CType(RalsanexForm.NumericUpDownCW1stWaitCondition.Value * 1000, Double)
            ' Wait-condition times are scaled by 1000 like the mask and slow-start times, so 0.3
            ' is written as 300.
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A first-phase wait time of 0.3 becomes exactly 300 in Decimal, as the note above
            ' shows, and is written as "300".
            SetKeyValue("CLOCKWISE", "1stWaitCondition", db1stValue.ToString(), configFile)

            'CW 2ndWaitCondition
            db1stValue = CType(RalsanexForm.NumericUpDownCW2ndWaitCondition.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A wait time of 1 is written as "1000".
            SetKeyValue("CLOCKWISE", "2ndWaitCondition", db1stValue.ToString(), configFile)

            'CW 3rdWaitCondition
            db1stValue = CType(RalsanexForm.NumericUpDownCW3rdWaitCondition.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A wait time of 0.05 is written as "50".
            SetKeyValue("CLOCKWISE", "3rdWaitCondition", db1stValue.ToString(), configFile)

            'CW 4thWaitCondition
            db1stValue = CType(RalsanexForm.NumericUpDownCW4thWaitCondition.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A wait time of 0 is written as "0".
            SetKeyValue("CLOCKWISE", "4thWaitCondition", db1stValue.ToString(), configFile)

            'CW 5thWaitCondition
            db1stValue = CType(RalsanexForm.NumericUpDownCW5thWaitCondition.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A wait time of 2.5 is written as "2500".
            SetKeyValue("CLOCKWISE", "5thWaitCondition", db1stValue.ToString(), configFile)

            'CW 6thWaitCondition
            db1stValue = CType(RalsanexForm.NumericUpDownCW6thWaitCondition.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A wait time of 0.0005 is written as "0.5" in a culture that uses a period as its
            ' decimal separator.
            SetKeyValue("CLOCKWISE", "6thWaitCondition", db1stValue.ToString(), configFile)

            'CW 7thWaitCondition
            db1stValue = CType(RalsanexForm.NumericUpDownCW7thWaitCondition.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A wait time of 10 is written as "10000". These per-phase times sit beside the
            ' WaitCondition bit set written earlier in this section.
            SetKeyValue("CLOCKWISE", "7thWaitCondition", db1stValue.ToString(), configFile)

            'CW 1stErrorConditionType
            uiErrorCondition = objMode.ErrorConditionTypeSetting_Write( _
                RalsanexForm, _
                RalsanexForm.CheckBoxCW1stClutch, _
                RalsanexForm.CheckBoxCW1stOverAngle, _
                RalsanexForm.CheckBoxCW1stUnderAngle, _
                RalsanexForm.CheckBoxCW1stOverTime, _
                RalsanexForm.CheckBoxCW1stUnderTime, _
                RalsanexForm.CheckBoxCW1stOverCurrent, _
                RalsanexForm.CheckBoxCW1stUnderCurrent)
            ' The error mask is formatted by ConvertIntToSendData with 2, not by Convert.ToString
            ' with base 16 as the per-direction bit sets above are. The two kinds of key are not
            ' guaranteed to share a text form.
            strSend = objCom.ConvertIntToSendData(uiErrorCondition, 2)
            ' The same objCom instance formats all fourteen masks. RalsanexForm is passed in
            ' first, before the seven check boxes.
            SetKeyValue("CLOCKWISE", "1stErrorConditionType", strSend, configFile)

            'CW 2ndErrorConditionType
            uiErrorCondition = objMode.ErrorConditionTypeSetting_Write( _
                RalsanexForm, _
                RalsanexForm.CheckBoxCW2ndClutch, _
                RalsanexForm.CheckBoxCW2ndOverAngle, _
                RalsanexForm.CheckBoxCW2ndUnderAngle, _
                RalsanexForm.CheckBoxCW2ndOverTime, _
                RalsanexForm.CheckBoxCW2ndUnderTime, _
                RalsanexForm.CheckBoxCW2ndOverCurrent, _
                RalsanexForm.CheckBoxCW2ndUnderCurrent)
            ' Each phase passes its check boxes in a fixed order: clutch, over and under angle,
            ' over and under time, over and under current.
            strSend = objCom.ConvertIntToSendData(uiErrorCondition, 2)
            ' The second-phase mask is written straight after it is formatted, so uiErrorCondition
            ' can be reused at once.
            SetKeyValue("CLOCKWISE", "2ndErrorConditionType", strSend, configFile)

            'CW 3rdErrorConditionType
            uiErrorCondition = objMode.ErrorConditionTypeSetting_Write( _
                RalsanexForm, _
                RalsanexForm.CheckBoxCW3rdClutch, _
                RalsanexForm.CheckBoxCW3rdOverAngle, _
                RalsanexForm.CheckBoxCW3rdUnderAngle, _
                RalsanexForm.CheckBoxCW3rdOverTime, _
                RalsanexForm.CheckBoxCW3rdUnderTime, _
                RalsanexForm.CheckBoxCW3rdOverCurrent, _
                RalsanexForm.CheckBoxCW3rdUnderCurrent)
            ' The third-phase mask is formatted with the same ConvertIntToSendData(…, 2) call as
            ' the others.
            strSend = objCom.ConvertIntToSendData(uiErrorCondition, 2)
            SetKeyValue("CLOCKWISE", "3rdErrorConditionType", strSend, configFile)

            'CW 4thErrorConditionType
            uiErrorCondition = objMode.ErrorConditionTypeSetting_Write( _
                RalsanexForm, _
                RalsanexForm.CheckBoxCW4thClutch, _
                RalsanexForm.CheckBoxCW4thOverAngle, _
                RalsanexForm.CheckBoxCW4thUnderAngle, _
                RalsanexForm.CheckBoxCW4thOverTime, _
                RalsanexForm.CheckBoxCW4thUnderTime, _
                RalsanexForm.CheckBoxCW4thOverCurrent, _
                RalsanexForm.CheckBoxCW4thUnderCurrent)
            ' The fourth phase's check boxes go to the helper in the same order as every other
            ' phase's.
            strSend = objCom.ConvertIntToSendData(uiErrorCondition, 2)
            SetKeyValue("CLOCKWISE", "4thErrorConditionType", strSend, configFile)

            'CW 5thErrorConditionType
            uiErrorCondition = objMode.ErrorConditionTypeSetting_Write( _
                RalsanexForm, _
                RalsanexForm.CheckBoxCW5thClutch, _
                RalsanexForm.CheckBoxCW5thOverAngle, _
                RalsanexForm.CheckBoxCW5thUnderAngle, _
                RalsanexForm.CheckBoxCW5thOverTime, _
                RalsanexForm.CheckBoxCW5thUnderTime, _
                RalsanexForm.CheckBoxCW5thOverCurrent, _
                RalsanexForm.CheckBoxCW5thUnderCurrent)
            ' The fifth-phase mask is formatted after the helper returns.
            strSend = objCom.ConvertIntToSendData(uiErrorCondition, 2)
            SetKeyValue("CLOCKWISE", "5thErrorConditionType", strSend, configFile)

            'CW 6thErrorConditionType
            uiErrorCondition = objMode.ErrorConditionTypeSetting_Write( _
                RalsanexForm, _
                RalsanexForm.CheckBoxCW6thClutch, _
                RalsanexForm.CheckBoxCW6thOverAngle, _
                RalsanexForm.CheckBoxCW6thUnderAngle, _
                RalsanexForm.CheckBoxCW6thOverTime, _
                RalsanexForm.CheckBoxCW6thUnderTime, _
                RalsanexForm.CheckBoxCW6thOverCurrent, _
                RalsanexForm.CheckBoxCW6thUnderCurrent)
            ' The sixth-phase mask uses the same objCom call.
            strSend = objCom.ConvertIntToSendData(uiErrorCondition, 2)
            SetKeyValue("CLOCKWISE", "6thErrorConditionType", strSend, configFile)

            'CW 7thErrorConditionType
            uiErrorCondition = objMode.ErrorConditionTypeSetting_Write( _
                RalsanexForm, _
                RalsanexForm.CheckBoxCW7thClutch, _
                RalsanexForm.CheckBoxCW7thOverAngle, _
                RalsanexForm.CheckBoxCW7thUnderAngle, _
                RalsanexForm.CheckBoxCW7thOverTime, _
                RalsanexForm.CheckBoxCW7thUnderTime, _
                RalsanexForm.CheckBoxCW7thOverCurrent, _
                RalsanexForm.CheckBoxCW7thUnderCurrent)
            ' The seventh-phase mask is the last ErrorConditionType key for the clockwise
            ' direction.
            strSend = objCom.ConvertIntToSendData(uiErrorCondition, 2)
            SetKeyValue("CLOCKWISE", "7thErrorConditionType", strSend, configFile)

            'CW 1stErrorConditionType  control
            SetKeyValue("CLOCKWISE", "1stErrorConditionOverAngleValue", RalsanexForm.NumericUpDownCW1stOverAngle.Value.ToString(), configFile)
            ' Angle limits are written straight from the control's Decimal with no scaling. The
            ' time limits beside them are scaled by 1000 and the current limits by 100.
            SetKeyValue("CLOCKWISE", "1stErrorConditionUnderAngleValue", RalsanexForm.NumericUpDownCW1stUnderAngle.Value.ToString(), configFile)
            ' The over-time limit is scaled by 1000 in Decimal before the cast, so 1.2 arrives as
            ' exactly 1200.
            db1stValue = CType(RalsanexForm.NumericUpDownCW1stOverTime.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' An over-time limit of 0.5 is written as "500".
            SetKeyValue("CLOCKWISE", "1stErrorConditionOverTimeValue", db1stValue.ToString(), configFile)
            ' The under-time limit uses the same ×1000 as the over-time limit.
            db1stValue = CType(RalsanexForm.NumericUpDownCW1stUnderTime.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' An under-time limit of 0.05 is written as "50".
            SetKeyValue("CLOCKWISE", "1stErrorConditionUnderTimeValue", db1stValue.ToString(), configFile)
            ' Current limits go through dConditionType and are scaled by 100, so 0.75 is written
            ' as 75. The result is not floored.
            dConditionType = CType(RalsanexForm.NumericUpDownCW1stOverCurrent.Value * 100, Double)
            ' dConditionType receives a Decimal product converted to Double, as db1stValue does
            ' for the times.
            If Double.IsNaN(dConditionType) Then
                dConditionType = 0
            End If
            ' An over-current limit of 2.5 is written as "250".
            SetKeyValue("CLOCKWISE", "1stErrorConditionOverCurrentValue", dConditionType.ToString(), configFile)
            ' The under-current limit uses the same ×100 as the over-current limit.
            dConditionType = CType(RalsanexForm.NumericUpDownCW1stUnderCurrent.Value * 100, Double)
            If Double.IsNaN(dConditionType) Then
                dConditionType = 0
            End If
            ' An under-current limit of 0.125 is written as "12.5", with the culture's decimal
            ' separator.
            SetKeyValue("CLOCKWISE", "1stErrorConditionUnderCurrentValue", dConditionType.ToString(), configFile)


            'CW 2ndErrorConditionType  control
            SetKeyValue("CLOCKWISE", "2ndErrorConditionOverAngleValue", RalsanexForm.NumericUpDownCW2ndOverAngle.Value.ToString(), configFile)
            ' An under-angle of 30 is written as "30". Decimal.ToString keeps the scale the value
            ' carries, so a Value holding 30.0 is written as "30.0".
            SetKeyValue("CLOCKWISE", "2ndErrorConditionUnderAngleValue", RalsanexForm.NumericUpDownCW2ndUnderAngle.Value.ToString(), configFile)
            ' The second-phase over-time limit is read from its own control, independent of the
            ' time stored in G_TimeCW.
            db1stValue = CType(RalsanexForm.NumericUpDownCW2ndOverTime.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' An over-time limit of 1.5 is written as "1500".
            SetKeyValue("CLOCKWISE", "2ndErrorConditionOverTimeValue", db1stValue.ToString(), configFile)
            db1stValue = CType(RalsanexForm.NumericUpDownCW2ndUnderTime.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' An under-time limit of 0.2 is written as "200".
            SetKeyValue("CLOCKWISE", "2ndErrorConditionUnderTimeValue", db1stValue.ToString(), configFile)
            dConditionType = CType(RalsanexForm.NumericUpDownCW2ndOverCurrent.Value * 100, Double)
            If Double.IsNaN(dConditionType) Then
                dConditionType = 0
            End If
            ' An over-current limit of 3 is written as "300".
            SetKeyValue("CLOCKWISE", "2ndErrorConditionOverCurrentValue", dConditionType.ToString(), configFile)
            dConditionType = CType(RalsanexForm.NumericUpDownCW2ndUnderCurrent.Value * 100, Double)
            If Double.IsNaN(dConditionType) Then
                dConditionType = 0
            End If
            ' An under-current limit of 0.5 is written as "50".
            SetKeyValue("CLOCKWISE", "2ndErrorConditionUnderCurrentValue", dConditionType.ToString(), configFile)

            'CW 3rdErrorConditionType  control
            SetKeyValue("CLOCKWISE", "3rdErrorConditionOverAngleValue", RalsanexForm.NumericUpDownCW3rdOverAngle.Value.ToString(), configFile)
            ' A third-phase under-angle of 15 is written as "15", unscaled.
            SetKeyValue("CLOCKWISE", "3rdErrorConditionUnderAngleValue", RalsanexForm.NumericUpDownCW3rdUnderAngle.Value.ToString(), configFile)
            db1stValue = CType(RalsanexForm.NumericUpDownCW3rdOverTime.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' An over-time limit of 2 is written as "2000".
            SetKeyValue("CLOCKWISE", "3rdErrorConditionOverTimeValue", db1stValue.ToString(), configFile)
            db1stValue = CType(RalsanexForm.NumericUpDownCW3rdUnderTime.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' An under-time limit of 0.001 is written as "1".
            SetKeyValue("CLOCKWISE", "3rdErrorConditionUnderTimeValue", db1stValue.ToString(), configFile)
            dConditionType = CType(RalsanexForm.NumericUpDownCW3rdOverCurrent.Value * 100, Double)
            If Double.IsNaN(dConditionType) Then
                dConditionType = 0
            End If
            ' An over-current limit of 4.25 is written as "425".
            SetKeyValue("CLOCKWISE", "3rdErrorConditionOverCurrentValue", dConditionType.ToString(), configFile)
            dConditionType = CType(RalsanexForm.NumericUpDownCW3rdUnderCurrent.Value * 100, Double)
            If Double.IsNaN(dConditionType) Then
                dConditionType = 0
            End If
            ' An under-current limit of 0 is written as "0".
            SetKeyValue("CLOCKWISE", "3rdErrorConditionUnderCurrentValue", dConditionType.ToString(), configFile)

            'CW 4thErrorConditionType  control
            SetKeyValue("CLOCKWISE", "4thErrorConditionOverAngleValue", RalsanexForm.NumericUpDownCW4thOverAngle.Value.ToString(), configFile)
            ' A fourth-phase under-angle of 60 is written as "60".
            SetKeyValue("CLOCKWISE", "4thErrorConditionUnderAngleValue", RalsanexForm.NumericUpDownCW4thUnderAngle.Value.ToString(), configFile)
            db1stValue = CType(RalsanexForm.NumericUpDownCW4thOverTime.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' An over-time limit of 0.75 is written as "750".
            SetKeyValue("CLOCKWISE", "4thErrorConditionOverTimeValue", db1stValue.ToString(), configFile)
            db1stValue = CType(RalsanexForm.NumericUpDownCW4thUnderTime.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' An under-time limit of 0.1 is written as "100".
            SetKeyValue("CLOCKWISE", "4thErrorConditionUnderTimeValue", db1stValue.ToString(), configFile)
            dConditionType = CType(RalsanexForm.NumericUpDownCW4thOverCurrent.Value * 100, Double)
            If Double.IsNaN(dConditionType) Then
                dConditionType = 0
            End If
            ' An over-current limit of 1.2 is written as "120".
            SetKeyValue("CLOCKWISE", "4thErrorConditionOverCurrentValue", dConditionType.ToString(), configFile)
            dConditionType = CType(RalsanexForm.NumericUpDownCW4thUnderCurrent.Value * 100, Double)
            If Double.IsNaN(dConditionType) Then
                dConditionType = 0
            End If
            ' An under-current limit of 0.05 is written as "5".
            SetKeyValue("CLOCKWISE", "4thErrorConditionUnderCurrentValue", dConditionType.ToString(), configFile)

            'CW 5thErrorConditionType  control
            SetKeyValue("CLOCKWISE", "5thErrorConditionOverAngleValue", RalsanexForm.NumericUpDownCW5thOverAngle.Value.ToString(), configFile)
            ' A fifth-phase under-angle of 5 is written as "5".
            SetKeyValue("CLOCKWISE", "5thErrorConditionUnderAngleValue", RalsanexForm.NumericUpDownCW5thUnderAngle.Value.ToString(), configFile)
            db1stValue = CType(RalsanexForm.NumericUpDownCW5thOverTime.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' An over-time limit of 3 is written as "3000".
            SetKeyValue("CLOCKWISE", "5thErrorConditionOverTimeValue", db1stValue.ToString(), configFile)
            db1stValue = CType(RalsanexForm.NumericUpDownCW5thUnderTime.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' An under-time limit of 0.25 is written as "250".
            SetKeyValue("CLOCKWISE", "5thErrorConditionUnderTimeValue", db1stValue.ToString(), configFile)
            dConditionType = CType(RalsanexForm.NumericUpDownCW5thOverCurrent.Value * 100, Double)
            If Double.IsNaN(dConditionType) Then
                dConditionType = 0
            End If
            ' An over-current limit of 2 is written as "200".
            SetKeyValue("CLOCKWISE", "5thErrorConditionOverCurrentValue", dConditionType.ToString(), configFile)
            dConditionType = CType(RalsanexForm.NumericUpDownCW5thUnderCurrent.Value * 100, Double)
            If Double.IsNaN(dConditionType) Then
                dConditionType = 0
            End If
            ' An under-current limit of 0.8 is written as "80".
            SetKeyValue("CLOCKWISE", "5thErrorConditionUnderCurrentValue", dConditionType.ToString(), configFile)

            'CW 6thErrorConditionType  control
            SetKeyValue("CLOCKWISE", "6thErrorConditionOverAngleValue", RalsanexForm.NumericUpDownCW6thOverAngle.Value.ToString(), configFile)
            ' A sixth-phase under-angle of 90 is written as "90".
            SetKeyValue("CLOCKWISE", "6thErrorConditionUnderAngleValue", RalsanexForm.NumericUpDownCW6thUnderAngle.Value.ToString(), configFile)
            db1stValue = CType(RalsanexForm.NumericUpDownCW6thOverTime.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' An over-time limit of 0.6 is written as "600".
            SetKeyValue("CLOCKWISE", "6thErrorConditionOverTimeValue", db1stValue.ToString(), configFile)
            db1stValue = CType(RalsanexForm.NumericUpDownCW6thUnderTime.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' An under-time limit of 0.01 is written as "10".
            SetKeyValue("CLOCKWISE", "6thErrorConditionUnderTimeValue", db1stValue.ToString(), configFile)
            dConditionType = CType(RalsanexForm.NumericUpDownCW6thOverCurrent.Value * 100, Double)
            If Double.IsNaN(dConditionType) Then
                dConditionType = 0
            End If
            ' An over-current limit of 5 is written as "500".
            SetKeyValue("CLOCKWISE", "6thErrorConditionOverCurrentValue", dConditionType.ToString(), configFile)
            dConditionType = CType(RalsanexForm.NumericUpDownCW6thUnderCurrent.Value * 100, Double)
            If Double.IsNaN(dConditionType) Then
                dConditionType = 0
            End If
            ' An under-current limit of 0.25 is written as "25".
            SetKeyValue("CLOCKWISE", "6thErrorConditionUnderCurrentValue", dConditionType.ToString(), configFile)

            'CW 7thErrorConditionType  control
            SetKeyValue("CLOCKWISE", "7thErrorConditionOverAngleValue", RalsanexForm.NumericUpDownCW7thOverAngle.Value.ToString(), configFile)
            ' A seventh-phase under-angle of 120 is written as "120".
            SetKeyValue("CLOCKWISE", "7thErrorConditionUnderAngleValue", RalsanexForm.NumericUpDownCW7thUnderAngle.Value.ToString(), configFile)
            db1stValue = CType(RalsanexForm.NumericUpDownCW7thOverTime.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' An over-time limit of 4.5 is written as "4500".
            SetKeyValue("CLOCKWISE", "7thErrorConditionOverTimeValue", db1stValue.ToString(), configFile)
            db1stValue = CType(RalsanexForm.NumericUpDownCW7thUnderTime.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' An under-time limit of 0.4 is written as "400".
            SetKeyValue("CLOCKWISE", "7thErrorConditionUnderTimeValue", db1stValue.ToString(), configFile)
            dConditionType = CType(RalsanexForm.NumericUpDownCW7thOverCurrent.Value * 100, Double)
            If Double.IsNaN(dConditionType) Then
                dConditionType = 0
            End If
            ' An over-current limit of 3.75 is written as "375".
            SetKeyValue("CLOCKWISE", "7thErrorConditionOverCurrentValue", dConditionType.ToString(), configFile)
            dConditionType = CType(RalsanexForm.NumericUpDownCW7thUnderCurrent.Value * 100, Double)
            If Double.IsNaN(dConditionType) Then
                dConditionType = 0
            End If
            ' An under-current limit of 1 is written as "100". This is the last CLOCKWISE key.
            SetKeyValue("CLOCKWISE", "7thErrorConditionUnderCurrentValue", dConditionType.ToString(), configFile)


            'CCW PhaseDirection

            uiValue = objMode.PhaseDirectionSetting_Write( _
                        RalsanexForm, _
                        RalsanexForm.ComboBoxCCW1stDirection, _
                        RalsanexForm.ComboBoxCCW2ndDirection, _
                        RalsanexForm.ComboBoxCCW3rdDirection, _
                        RalsanexForm.ComboBoxCCW4thDirection, _
                        RalsanexForm.ComboBoxCCW5thDirection, _
                        RalsanexForm.ComboBoxCCW6thDirection, _
                        RalsanexForm.ComboBoxCCW7thDirection, False)
            ' Identical call to the clockwise one except for the last argument. False is passed
            ' here where the clockwise call passes True, so the same combo selections can yield a
            ' different bit set for this direction.
            strSend = Convert.ToString(uiValue, 16).ToUpper()
            ' Written under COUNTERCLOCKWISE with the same key name as the clockwise set, so only
            ' the section tells the two apart.
            SetKeyValue("COUNTERCLOCKWISE", "PhaseDirection", strSend, configFile)

            'CCW LEDIndicate
            uiValue = objMode.OKIndicateSetting_Write( _
                                    RalsanexForm, _
                                    RalsanexForm.ComboBoxCCW1stOKIndicate, _
                                    RalsanexForm.ComboBoxCCW2ndOKIndicate, _
                                    RalsanexForm.ComboBoxCCW3rdOKIndicate, _
                                    RalsanexForm.ComboBoxCCW4thOKIndicate, _
                                    RalsanexForm.ComboBoxCCW5thOKIndicate, _
                                    RalsanexForm.ComboBoxCCW6thOKIndicate, _
                                    RalsanexForm.ComboBoxCCW7thOKIndicate)
            ' Unpadded uppercase hex, as for the clockwise OK-indicate set.
            strSend = Convert.ToString(uiValue, 16).ToUpper()
            ' A result of 12 is written as "C".
            SetKeyValue("COUNTERCLOCKWISE", "LEDIndicate", strSend, configFile)

            'CCW LastPhaseStatus
            uiValue = objMode.LastPhaseSetting_Write( _
                                    RalsanexForm.CheckBoxCCW1stLastPhase, _
                                    RalsanexForm.CheckBoxCCW2ndLastPhase, _
                                    RalsanexForm.CheckBoxCCW3rdLastPhase, _
                                    RalsanexForm.CheckBoxCCW4thLastPhase, _
                                    RalsanexForm.CheckBoxCCW5thLastPhase, _
                                    RalsanexForm.CheckBoxCCW6thLastPhase, _
                                    RalsanexForm.CheckBoxCCW7thLastPhase)
            ' Unpadded uppercase hex. No checked last-phase boxes gives "0".
            strSend = Convert.ToString(uiValue, 16).ToUpper()
            ' The counter-clockwise last-phase set comes from its own seven check boxes,
            ' independent of the clockwise ones.
            SetKeyValue("COUNTERCLOCKWISE", "LastPhaseStatus", strSend, configFile)

            'CCW WorkOKStatus
            uiValue = objMode.WorkOKSetting_Write( _
                                    RalsanexForm.CheckBoxCCW1stJudgement, _
                                    RalsanexForm.CheckBoxCCW2ndJudgement, _
                                    RalsanexForm.CheckBoxCCW3rdJudgement, _
                                    RalsanexForm.CheckBoxCCW4thJudgement, _
                                    RalsanexForm.CheckBoxCCW5thJudgement, _
                                    RalsanexForm.CheckBoxCCW6thJudgement, _
                                    RalsanexForm.CheckBoxCCW7thJudgement)
            ' Unpadded uppercase hex of the counter-clockwise judgement bits.
            strSend = Convert.ToString(uiValue, 16).ToUpper()
            ' A result of 9 is written as "9", and 26 as "1A".
            SetKeyValue("COUNTERCLOCKWISE", "WorkOKStatus", strSend, configFile)

            'CCW PhaseBrake
            uiValue = objMode.BrakeSetting_Write( _
                                    RalsanexForm.ComboBoxCCW1stPhaseBrake, _
                                    RalsanexForm.ComboBoxCCW2ndPhaseBrake, _
                                    RalsanexForm.ComboBoxCCW3rdPhaseBrake, _
                                    RalsanexForm.ComboBoxCCW4thPhaseBrake, _
                                    RalsanexForm.ComboBoxCCW5thPhaseBrake, _
                                    RalsanexForm.ComboBoxCCW6thPhaseBrake, _
                                    RalsanexForm.ComboBoxCCW7thPhaseBrake)
            ' Unpadded uppercase hex of the counter-clockwise brake bits.
            strSend = Convert.ToString(uiValue, 16).ToUpper()
            ' A result of 0 writes "0".
            SetKeyValue("COUNTERCLOCKWISE", "PhaseBrake", strSend, configFile)

            'CCW WaitCondition
            uiValue = objMode.WaitConditionSetting_Write( _
                                    RalsanexForm, _
                                    RalsanexForm.ComboBoxCCW1stWaitCondition, _
                                    RalsanexForm.ComboBoxCCW2ndWaitCondition, _
                                    RalsanexForm.ComboBoxCCW3rdWaitCondition, _
                                    RalsanexForm.ComboBoxCCW4thWaitCondition, _
                                    RalsanexForm.ComboBoxCCW5thWaitCondition, _
                                    RalsanexForm.ComboBoxCCW6thWaitCondition, _
                                    RalsanexForm.ComboBoxCCW7thWaitCondition)
            ' Unpadded uppercase hex of the counter-clockwise wait-condition bits.
            strSend = Convert.ToString(uiValue, 16).ToUpper()
            ' A result of 100 is written as "64", because the digits are hex.
            SetKeyValue("COUNTERCLOCKWISE", "WaitCondition", strSend, configFile)

            'CCW 1stSpeed
            ui1stValue = Decimal.ToUInt32(RalsanexForm.NumericUpDownCCW1stSpeed.Value)
            ' Same truncation, gear scaling and half-to-even rounding as the clockwise speeds.
            ui1stValue = Math.Round(ui1stValue * dGearRation)
            ' With dGearRation at 2, a counter-clockwise speed of 750 is written as "1500".
            SetKeyValue("COUNTERCLOCKWISE", "1stSpeed", ui1stValue.ToString(), configFile)

            'CCW 2ndSpeed
            ui1stValue = Decimal.ToUInt32(RalsanexForm.NumericUpDownCCW2ndSpeed.Value)
            ' Same gear scaling and rounding as the first counter-clockwise speed.
            ui1stValue = Math.Round(ui1stValue * dGearRation)
            ' With a ratio of 0.5, a speed of 11 gives 5.5, which rounds to the even 6.
            SetKeyValue("COUNTERCLOCKWISE", "2ndSpeed", ui1stValue.ToString(), configFile)

            'CCW 3rdSpeed
            ui1stValue = Decimal.ToUInt32(RalsanexForm.NumericUpDownCCW3rdSpeed.Value)
            ' Truncate, scale by dGearRation, round half to even.
            ui1stValue = Math.Round(ui1stValue * dGearRation)
            ' With a ratio of 0.5, a speed of 13 gives 6.5, which rounds to the even 6.
            SetKeyValue("COUNTERCLOCKWISE", "3rdSpeed", ui1stValue.ToString(), configFile)

            'CCW 4thSpeed
            ui1stValue = Decimal.ToUInt32(RalsanexForm.NumericUpDownCCW4thSpeed.Value)
            ' Same conversion. Out-of-range results throw into the Catch.
            ui1stValue = Math.Round(ui1stValue * dGearRation)
            ' With a ratio of 1, a speed of 2500 is written unchanged as "2500".
            SetKeyValue("COUNTERCLOCKWISE", "4thSpeed", ui1stValue.ToString(), configFile)

            'CCW 5thSpeed
            ui1stValue = Decimal.ToUInt32(RalsanexForm.NumericUpDownCCW5thSpeed.Value)
            ' Same conversion as the other counter-clockwise speeds.
            ui1stValue = Math.Round(ui1stValue * dGearRation)
            ' A control speed of 49.7 is truncated to 49 before scaling, so a ratio of 1 gives
            ' "49".
            SetKeyValue("COUNTERCLOCKWISE", "5thSpeed", ui1stValue.ToString(), configFile)

            'CCW 6thSpeed
            ui1stValue = Decimal.ToUInt32(RalsanexForm.NumericUpDownCCW6thSpeed.Value)
            ' Same conversion as the other counter-clockwise speeds.
            ui1stValue = Math.Round(ui1stValue * dGearRation)
            ' With a ratio of 0.25, a speed of 8 gives exactly 2.
            SetKeyValue("COUNTERCLOCKWISE", "6thSpeed", ui1stValue.ToString(), configFile)

            'CCW 7thSpeed
            ui1stValue = Decimal.ToUInt32(RalsanexForm.NumericUpDownCCW7thSpeed.Value)
            ' Same conversion as the other counter-clockwise speeds.
            ui1stValue = Math.Round(ui1stValue * dGearRation)
            ' With a ratio of 4, a speed of 300 gives "1200". This is the last speed scaled by
            ' dGearRation.
            SetKeyValue("COUNTERCLOCKWISE", "7thSpeed", ui1stValue.ToString(), configFile)

            'CCW 1stMaskTime
            db1stValue = CType(RalsanexForm.NumericUpDownCCW1stMaskTime.Value * 1000, Double)
            ' Same ×1000 as the clockwise mask times.
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A counter-clockwise mask time of 0.1 is written as "100".
            SetKeyValue("COUNTERCLOCKWISE", "1stMaskTime", db1stValue.ToString(), configFile)

            'CCW 2ndMaskTime
            db1stValue = CType(RalsanexForm.NumericUpDownCCW2ndMaskTime.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A mask time of 0.5 is written as "500".
            SetKeyValue("COUNTERCLOCKWISE", "2ndMaskTime", db1stValue.ToString(), configFile)

            'CCW 3rdMaskTime
            db1stValue = CType(RalsanexForm.NumericUpDownCCW3rdMaskTime.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A mask time of 2 is written as "2000".
            SetKeyValue("COUNTERCLOCKWISE", "3rdMaskTime", db1stValue.ToString(), configFile)

            'CCW 4thMaskTime
            db1stValue = CType(RalsanexForm.NumericUpDownCCW4thMaskTime.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A mask time of 0.005 is written as "5".
            SetKeyValue("COUNTERCLOCKWISE", "4thMaskTime", db1stValue.ToString(), configFile)

            'CCW 5thMaskTime
            db1stValue = CType(RalsanexForm.NumericUpDownCCW5thMaskTime.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A mask time of 0.0001 becomes 0.1 and keeps its fractional part.
            SetKeyValue("COUNTERCLOCKWISE", "5thMaskTime", db1stValue.ToString(), configFile)

            'CCW 6thMaskTime
            db1stValue = CType(RalsanexForm.NumericUpDownCCW6thMaskTime.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A mask time of 1.25 is written as "1250".
            SetKeyValue("COUNTERCLOCKWISE", "6thMaskTime", db1stValue.ToString(), configFile)

            'CCW 7thMaskTime
            db1stValue = CType(RalsanexForm.NumericUpDownCCW7thMaskTime.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A mask time of 0 is written as "0".
            SetKeyValue("COUNTERCLOCKWISE", "7thMaskTime", db1stValue.ToString(), configFile)

            'CCW 1stSlowStart
            db1stValue = CType(RalsanexForm.NumericUpDownCCW1stSlowstart.Value * 1000, Double)
            ' Same ×1000 as the clockwise slow-start times.
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A counter-clockwise slow start of 0.2 is written as "200".
            SetKeyValue("COUNTERCLOCKWISE", "1stSlowStart", db1stValue.ToString(), configFile)

            'CCW 2ndSlowStart
            db1stValue = CType(RalsanexForm.NumericUpDownCCW2ndSlowstart.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A slow start of 1 is written as "1000".
            SetKeyValue("COUNTERCLOCKWISE", "2ndSlowStart", db1stValue.ToString(), configFile)

            'CCW 3rdSlowStart
            db1stValue = CType(RalsanexForm.NumericUpDownCCW3rdSlowstart.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A slow start of 0.015 is written as "15".
            SetKeyValue("COUNTERCLOCKWISE", "3rdSlowStart", db1stValue.ToString(), configFile)

            'CCW 4thSlowStart
            db1stValue = CType(RalsanexForm.NumericUpDownCCW4thSlowstart.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A slow start of 0.5 is written as "500".
            SetKeyValue("COUNTERCLOCKWISE", "4thSlowStart", db1stValue.ToString(), configFile)

            'CCW 5thSlowStart
            db1stValue = CType(RalsanexForm.NumericUpDownCCW5thSlowstart.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A slow start of 3 is written as "3000".
            SetKeyValue("COUNTERCLOCKWISE", "5thSlowStart", db1stValue.ToString(), configFile)

            'CCW 6thSlowStart
            db1stValue = CType(RalsanexForm.NumericUpDownCCW6thSlowstart.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A slow start of 0.0025 becomes 2.5, which is written with a decimal separator.
            SetKeyValue("COUNTERCLOCKWISE", "6thSlowStart", db1stValue.ToString(), configFile)

            'CCW 7thSlowStart
            db1stValue = CType(RalsanexForm.NumericUpDownCCW7thSlowstart.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A slow start of 0.4 is written as "400".
            SetKeyValue("COUNTERCLOCKWISE", "7thSlowStart", db1stValue.ToString(), configFile)

            'CCW 1stPhaseConditionType
            If RalsanexForm.ComboBoxCCW1stCondition.Text.Equals(RalsanexForm.LIST_ITEM_CLUTCH) Then
                ' Same codes as the clockwise condition: 01, 02, 08, 20, 40. Unmatched text writes
                ' no key.
                SetKeyValue("COUNTERCLOCKWISE", "1stPhaseConditionType", "01", configFile)
            ElseIf RalsanexForm.ComboBoxCCW1stCondition.Text.Equals(RalsanexForm.LIST_ITEM_ANGLE) Then
                ' ANGLE writes "02", and 1stAngleTime in this section then takes the angle from
                ' G_AngleCCW.
                SetKeyValue("COUNTERCLOCKWISE", "1stPhaseConditionType", "02", configFile)
            ElseIf RalsanexForm.ComboBoxCCW1stCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                ' TIME writes "08" and selects the G_TimeCCW branch for the matching AngleTime
                ' key.
                SetKeyValue("COUNTERCLOCKWISE", "1stPhaseConditionType", "08", configFile)
            ElseIf RalsanexForm.ComboBoxCCW1stCondition.Text.Equals(RalsanexForm.LIST_ITEM_OVER_CURRENT) Then
                ' OVER_CURRENT writes "20".
                SetKeyValue("COUNTERCLOCKWISE", "1stPhaseConditionType", "20", configFile)
            ElseIf RalsanexForm.ComboBoxCCW1stCondition.Text.Equals(RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
                ' UNDER_CURRENT is the last item tried for the first counter-clockwise phase.
                SetKeyValue("COUNTERCLOCKWISE", "1stPhaseConditionType", "40", configFile)
            End If

            'CCW 2ndPhaseConditionType
            If RalsanexForm.ComboBoxCCW2ndCondition.Text.Equals(RalsanexForm.LIST_ITEM_CLUTCH) Then
                ' The second counter-clockwise phase has its own combo, unrelated to the clockwise
                ' second phase.
                SetKeyValue("COUNTERCLOCKWISE", "2ndPhaseConditionType", "01", configFile)
            ElseIf RalsanexForm.ComboBoxCCW2ndCondition.Text.Equals(RalsanexForm.LIST_ITEM_ANGLE) Then
                SetKeyValue("COUNTERCLOCKWISE", "2ndPhaseConditionType", "02", configFile)
            ElseIf RalsanexForm.ComboBoxCCW2ndCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                ' TIME on the second phase writes "08".
                SetKeyValue("COUNTERCLOCKWISE", "2ndPhaseConditionType", "08", configFile)
            ElseIf RalsanexForm.ComboBoxCCW2ndCondition.Text.Equals(RalsanexForm.LIST_ITEM_OVER_CURRENT) Then
                SetKeyValue("COUNTERCLOCKWISE", "2ndPhaseConditionType", "20", configFile)
            ElseIf RalsanexForm.ComboBoxCCW2ndCondition.Text.Equals(RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
                ' Any other text leaves 2ndPhaseConditionType unwritten in this section.
                SetKeyValue("COUNTERCLOCKWISE", "2ndPhaseConditionType", "40", configFile)
            End If

            'CCW 3rdPhaseConditionType
            If RalsanexForm.ComboBoxCCW3rdCondition.Text.Equals(RalsanexForm.LIST_ITEM_CLUTCH) Then
                ' CLUTCH on the third phase writes "01".
                SetKeyValue("COUNTERCLOCKWISE", "3rdPhaseConditionType", "01", configFile)
            ElseIf RalsanexForm.ComboBoxCCW3rdCondition.Text.Equals(RalsanexForm.LIST_ITEM_ANGLE) Then
                SetKeyValue("COUNTERCLOCKWISE", "3rdPhaseConditionType", "02", configFile)
            ElseIf RalsanexForm.ComboBoxCCW3rdCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                ' TIME on the third phase writes "08".
                SetKeyValue("COUNTERCLOCKWISE", "3rdPhaseConditionType", "08", configFile)
            ElseIf RalsanexForm.ComboBoxCCW3rdCondition.Text.Equals(RalsanexForm.LIST_ITEM_OVER_CURRENT) Then
                SetKeyValue("COUNTERCLOCKWISE", "3rdPhaseConditionType", "20", configFile)
            ElseIf RalsanexForm.ComboBoxCCW3rdCondition.Text.Equals(RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
                SetKeyValue("COUNTERCLOCKWISE", "3rdPhaseConditionType", "40", configFile)
            End If

            'CCW 4thPhaseConditionType
            If RalsanexForm.ComboBoxCCW4thCondition.Text.Equals(RalsanexForm.LIST_ITEM_CLUTCH) Then
                ' CLUTCH on the fourth phase writes "01".
                SetKeyValue("COUNTERCLOCKWISE", "4thPhaseConditionType", "01", configFile)
            ElseIf RalsanexForm.ComboBoxCCW4thCondition.Text.Equals(RalsanexForm.LIST_ITEM_ANGLE) Then
                SetKeyValue("COUNTERCLOCKWISE", "4thPhaseConditionType", "02", configFile)
            ElseIf RalsanexForm.ComboBoxCCW4thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                ' TIME on the fourth phase writes "08".
                SetKeyValue("COUNTERCLOCKWISE", "4thPhaseConditionType", "08", configFile)
            ElseIf RalsanexForm.ComboBoxCCW4thCondition.Text.Equals(RalsanexForm.LIST_ITEM_OVER_CURRENT) Then
                SetKeyValue("COUNTERCLOCKWISE", "4thPhaseConditionType", "20", configFile)
            ElseIf RalsanexForm.ComboBoxCCW4thCondition.Text.Equals(RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
                SetKeyValue("COUNTERCLOCKWISE", "4thPhaseConditionType", "40", configFile)
            End If

            'CCW 5thPhaseConditionType
            If RalsanexForm.ComboBoxCCW5thCondition.Text.Equals(RalsanexForm.LIST_ITEM_CLUTCH) Then
                ' CLUTCH on the fifth phase writes "01".
                SetKeyValue("COUNTERCLOCKWISE", "5thPhaseConditionType", "01", configFile)
            ElseIf RalsanexForm.ComboBoxCCW5thCondition.Text.Equals(RalsanexForm.LIST_ITEM_ANGLE) Then
                SetKeyValue("COUNTERCLOCKWISE", "5thPhaseConditionType", "02", configFile)
            ElseIf RalsanexForm.ComboBoxCCW5thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                ' TIME on the fifth phase writes "08".
                SetKeyValue("COUNTERCLOCKWISE", "5thPhaseConditionType", "08", configFile)
            ElseIf RalsanexForm.ComboBoxCCW5thCondition.Text.Equals(RalsanexForm.LIST_ITEM_OVER_CURRENT) Then
                SetKeyValue("COUNTERCLOCKWISE", "5thPhaseConditionType", "20", configFile)
            ElseIf RalsanexForm.ComboBoxCCW5thCondition.Text.Equals(RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
                SetKeyValue("COUNTERCLOCKWISE", "5thPhaseConditionType", "40", configFile)
            End If

            'CCW 6thPhaseConditionType
            If RalsanexForm.ComboBoxCCW6thCondition.Text.Equals(RalsanexForm.LIST_ITEM_CLUTCH) Then
                ' CLUTCH on the sixth phase writes "01".
                SetKeyValue("COUNTERCLOCKWISE", "6thPhaseConditionType", "01", configFile)
            ElseIf RalsanexForm.ComboBoxCCW6thCondition.Text.Equals(RalsanexForm.LIST_ITEM_ANGLE) Then
                SetKeyValue("COUNTERCLOCKWISE", "6thPhaseConditionType", "02", configFile)
            ElseIf RalsanexForm.ComboBoxCCW6thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                ' TIME on the sixth phase writes "08".
                SetKeyValue("COUNTERCLOCKWISE", "6thPhaseConditionType", "08", configFile)
            ElseIf RalsanexForm.ComboBoxCCW6thCondition.Text.Equals(RalsanexForm.LIST_ITEM_OVER_CURRENT) Then
                SetKeyValue("COUNTERCLOCKWISE", "6thPhaseConditionType", "20", configFile)
            ElseIf RalsanexForm.ComboBoxCCW6thCondition.Text.Equals(RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
                SetKeyValue("COUNTERCLOCKWISE", "6thPhaseConditionType", "40", configFile)
            End If

            'CCW 7thPhaseConditionType
            If RalsanexForm.ComboBoxCCW7thCondition.Text.Equals(RalsanexForm.LIST_ITEM_CLUTCH) Then
                ' CLUTCH on the seventh phase writes "01".
                SetKeyValue("COUNTERCLOCKWISE", "7thPhaseConditionType", "01", configFile)
            ElseIf RalsanexForm.ComboBoxCCW7thCondition.Text.Equals(RalsanexForm.LIST_ITEM_ANGLE) Then
                SetKeyValue("COUNTERCLOCKWISE", "7thPhaseConditionType", "02", configFile)
            ElseIf RalsanexForm.ComboBoxCCW7thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                ' TIME on the seventh phase writes "08".
                SetKeyValue("COUNTERCLOCKWISE", "7thPhaseConditionType", "08", configFile)
            ElseIf RalsanexForm.ComboBoxCCW7thCondition.Text.Equals(RalsanexForm.LIST_ITEM_OVER_CURRENT) Then
                SetKeyValue("COUNTERCLOCKWISE", "7thPhaseConditionType", "20", configFile)
            ElseIf RalsanexForm.ComboBoxCCW7thCondition.Text.Equals(RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
                ' UNDER_CURRENT on the seventh phase writes "40". This ends the counter-clockwise
                ' condition chains.
                SetKeyValue("COUNTERCLOCKWISE", "7thPhaseConditionType", "40", configFile)
            End If

            'CCW 1stAngleTime
            If RalsanexForm.ComboBoxCCW1stCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                ' As in the clockwise section, a TIME condition writes G_TimeCCW ×1000 under
                ' AngleTime, and any other condition writes the angle.
                db1stValue = UserMode.G_TimeCCW.d1stTime * 1000
                ' Only NaN is replaced, so an infinite counter-clockwise time is written as the
                ' culture's infinity text.
                If Double.IsNaN(db1stValue) Then
                    db1stValue = 0
                End If
                ' A counter-clockwise time of 0.5 is written as "500".
                SetKeyValue("COUNTERCLOCKWISE", "1stAngleTime", db1stValue.ToString(), configFile)
            Else
                ' A non-TIME condition writes the counter-clockwise angle unscaled.
                SetKeyValue("COUNTERCLOCKWISE", "1stAngleTime", UserMode.G_AngleCCW.ui1stAngle.ToString(), configFile)
            End If

            'CCW 2ndAngleTime
            If RalsanexForm.ComboBoxCCW2ndCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                ' The second-phase time is read from G_TimeCCW only in the TIME case.
                db1stValue = UserMode.G_TimeCCW.d2ndTime * 1000
                If Double.IsNaN(db1stValue) Then
                    db1stValue = 0
                End If
                ' A time of 1.75 is written as "1750".
                SetKeyValue("COUNTERCLOCKWISE", "2ndAngleTime", db1stValue.ToString(), configFile)
            Else
                ' An angle of 270 is written as "270".
                SetKeyValue("COUNTERCLOCKWISE", "2ndAngleTime", UserMode.G_AngleCCW.ui2ndAngle.ToString(), configFile)
            End If

            'CCW 3rdAngleTime
            If RalsanexForm.ComboBoxCCW3rdCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                ' The third-phase time is scaled by 1000 before the NaN check.
                db1stValue = UserMode.G_TimeCCW.d3rdTime * 1000
                If Double.IsNaN(db1stValue) Then
                    db1stValue = 0
                End If
                ' A time of 0.25 is written as "250".
                SetKeyValue("COUNTERCLOCKWISE", "3rdAngleTime", db1stValue.ToString(), configFile)
            Else
                ' The angle comes from G_AngleCCW, separate from G_AngleCW.
                SetKeyValue("COUNTERCLOCKWISE", "3rdAngleTime", UserMode.G_AngleCCW.ui3rdAngle.ToString(), configFile)
            End If

            'CCW 4thAngleTime
            If RalsanexForm.ComboBoxCCW4thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                ' The fourth-phase time is read from G_TimeCCW.
                db1stValue = UserMode.G_TimeCCW.d4thTime * 1000
                If Double.IsNaN(db1stValue) Then
                    db1stValue = 0
                End If
                ' A time of 6 is written as "6000".
                SetKeyValue("COUNTERCLOCKWISE", "4thAngleTime", db1stValue.ToString(), configFile)
            Else
                ' An angle of 10 is written as "10".
                SetKeyValue("COUNTERCLOCKWISE", "4thAngleTime", UserMode.G_AngleCCW.ui4thAngle.ToString(), configFile)
            End If

            'CCW 5thAngleTime
            If RalsanexForm.ComboBoxCCW5thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                ' The fifth-phase time follows the same scaling.
                db1stValue = UserMode.G_TimeCCW.d5thTime * 1000
                If Double.IsNaN(db1stValue) Then
                    db1stValue = 0
                End If
                ' A time of 0.375 is written as "375".
                SetKeyValue("COUNTERCLOCKWISE", "5thAngleTime", db1stValue.ToString(), configFile)
            Else
                ' An angle of 720 is written as "720", with no wrap-around.
                SetKeyValue("COUNTERCLOCKWISE", "5thAngleTime", UserMode.G_AngleCCW.ui5thAngle.ToString(), configFile)
            End If

            'CCW 6thAngleTime
            If RalsanexForm.ComboBoxCCW6thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                ' The sixth-phase time is scaled by 1000.
                db1stValue = UserMode.G_TimeCCW.d6thTime * 1000
                If Double.IsNaN(db1stValue) Then
                    db1stValue = 0
                End If
                ' A time of 2.25 is written as "2250".
                SetKeyValue("COUNTERCLOCKWISE", "6thAngleTime", db1stValue.ToString(), configFile)
            Else
                ' An angle of 30 is written as "30".
                SetKeyValue("COUNTERCLOCKWISE", "6thAngleTime", UserMode.G_AngleCCW.ui6thAngle.ToString(), configFile)
            End If

            'CCW 7thAngleTime
            If RalsanexForm.ComboBoxCCW7thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                ' The seventh-phase time is the last value read from G_TimeCCW.
                db1stValue = UserMode.G_TimeCCW.d7thTime * 1000
                If Double.IsNaN(db1stValue) Then
                    db1stValue = 0
                End If
                ' A time of 0.625 is written as "625".
                SetKeyValue("COUNTERCLOCKWISE", "7thAngleTime", db1stValue.ToString(), configFile)
            Else
                ' An angle of 135 is written as "135".
                SetKeyValue("COUNTERCLOCKWISE", "7thAngleTime", UserMode.G_AngleCCW.ui7thAngle.ToString(), configFile)
            End If

            'CCW 1stCurrent
            db1stValue = UserMode.G_CurrentCCW.d1stCurrent * 100
            ' Same ×100 as the clockwise currents, with NaN written as 0.
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A counter-clockwise current of 1.5 is written as "150".
            SetKeyValue("COUNTERCLOCKWISE", "1stCurrent", db1stValue.ToString(), configFile)

            'CCW 2ndCurrent
            db1stValue = UserMode.G_CurrentCCW.d2ndCurrent * 100
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A current of 0.25 is written as "25".
            SetKeyValue("COUNTERCLOCKWISE", "2ndCurrent", db1stValue.ToString(), configFile)

            'CCW 3rdCurrent
            db1stValue = UserMode.G_CurrentCCW.d3rdCurrent * 100
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A current of 3 is written as "300".
            SetKeyValue("COUNTERCLOCKWISE", "3rdCurrent", db1stValue.ToString(), configFile)

            'CCW 4thCurrent
            db1stValue = UserMode.G_CurrentCCW.d4thCurrent * 100
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A current of 0.375 is written as "37.5".
            SetKeyValue("COUNTERCLOCKWISE", "4thCurrent", db1stValue.ToString(), configFile)

            'CCW 5thCurrent
            db1stValue = UserMode.G_CurrentCCW.d5thCurrent * 100
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A current of 2.75 is written as "275".
            SetKeyValue("COUNTERCLOCKWISE", "5thCurrent", db1stValue.ToString(), configFile)

            'CCW 6thCurrent
            db1stValue = UserMode.G_CurrentCCW.d6thCurrent * 100
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A current of 0 is written as "0".
            SetKeyValue("COUNTERCLOCKWISE", "6thCurrent", db1stValue.ToString(), configFile)

            'CCW 7thCurrent
            db1stValue = UserMode.G_CurrentCCW.d7thCurrent * 100
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A current of 5 is written as "500".
            SetKeyValue("COUNTERCLOCKWISE", "7thCurrent", db1stValue.ToString(), configFile)

            'CCW 1stWaitCondition
            db1stValue = CType(RalsanexForm.NumericUpDownCCW1stWaitCondition.Value * 1000, Double)
            ' Same ×1000 as the clockwise wait times.
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A counter-clockwise wait time of 0.2 is written as "200".
            SetKeyValue("COUNTERCLOCKWISE", "1stWaitCondition", db1stValue.ToString(), configFile)

            'CCW 2ndWaitCondition
            db1stValue = CType(RalsanexForm.NumericUpDownCCW2ndWaitCondition.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A wait time of 1.5 is written as "1500".
            SetKeyValue("COUNTERCLOCKWISE", "2ndWaitCondition", db1stValue.ToString(), configFile)

            'CCW 3rdWaitCondition
            db1stValue = CType(RalsanexForm.NumericUpDownCCW3rdWaitCondition.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A wait time of 0.01 is written as "10".
            SetKeyValue("COUNTERCLOCKWISE", "3rdWaitCondition", db1stValue.ToString(), configFile)

            'CCW 4thWaitCondition
            db1stValue = CType(RalsanexForm.NumericUpDownCCW4thWaitCondition.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A wait time of 3 is written as "3000".
            SetKeyValue("COUNTERCLOCKWISE", "4thWaitCondition", db1stValue.ToString(), configFile)

            'CCW 5thWaitCondition
            db1stValue = CType(RalsanexForm.NumericUpDownCCW5thWaitCondition.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A wait time of 0.125 is written as "125".
            SetKeyValue("COUNTERCLOCKWISE", "5thWaitCondition", db1stValue.ToString(), configFile)

            'CCW 6thWaitCondition
            db1stValue = CType(RalsanexForm.NumericUpDownCCW6thWaitCondition.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A wait time of 0 is written as "0".
            SetKeyValue("COUNTERCLOCKWISE", "6thWaitCondition", db1stValue.ToString(), configFile)

            'CCW 7thWaitCondition
            db1stValue = CType(RalsanexForm.NumericUpDownCCW7thWaitCondition.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' A wait time of 0.8 is written as "800".
            SetKeyValue("COUNTERCLOCKWISE", "7thWaitCondition", db1stValue.ToString(), configFile)

            'CCW 1stErrorConditionType
            uiErrorCondition = objMode.ErrorConditionTypeSetting_Write( _
                RalsanexForm, _
                RalsanexForm.CheckBoxCCW1stClutch, _
                RalsanexForm.CheckBoxCCW1stOverAngle, _
                RalsanexForm.CheckBoxCCW1stUnderAngle, _
                RalsanexForm.CheckBoxCCW1stOverTime, _
                RalsanexForm.CheckBoxCCW1stUnderTime, _
                RalsanexForm.CheckBoxCCW1stOverCurrent, _
                RalsanexForm.CheckBoxCCW1stUnderCurrent)
            ' Same formatting as the clockwise error masks.
            strSend = objCom.ConvertIntToSendData(uiErrorCondition, 2)
            ' The first counter-clockwise mask is formatted by the same objCom instance as the
            ' clockwise masks.
            SetKeyValue("COUNTERCLOCKWISE", "1stErrorConditionType", strSend, configFile)

            'CCW 2ndErrorConditionType
            uiErrorCondition = objMode.ErrorConditionTypeSetting_Write( _
                RalsanexForm, _
                RalsanexForm.CheckBoxCCW2ndClutch, _
                RalsanexForm.CheckBoxCCW2ndOverAngle, _
                RalsanexForm.CheckBoxCCW2ndUnderAngle, _
                RalsanexForm.CheckBoxCCW2ndOverTime, _
                RalsanexForm.CheckBoxCCW2ndUnderTime, _
                RalsanexForm.CheckBoxCCW2ndOverCurrent, _
                RalsanexForm.CheckBoxCCW2ndUnderCurrent)
            ' The second-phase mask is formatted with the same ConvertIntToSendData(…, 2) call.
            strSend = objCom.ConvertIntToSendData(uiErrorCondition, 2)
            ' The second counter-clockwise mask is written before uiErrorCondition is reused.
            SetKeyValue("COUNTERCLOCKWISE", "2ndErrorConditionType", strSend, configFile)

            'CCW 3rdErrorConditionType
            uiErrorCondition = objMode.ErrorConditionTypeSetting_Write( _
                RalsanexForm, _
                RalsanexForm.CheckBoxCCW3rdClutch, _
                RalsanexForm.CheckBoxCCW3rdOverAngle, _
                RalsanexForm.CheckBoxCCW3rdUnderAngle, _
                RalsanexForm.CheckBoxCCW3rdOverTime, _
                RalsanexForm.CheckBoxCCW3rdUnderTime, _
                RalsanexForm.CheckBoxCCW3rdOverCurrent, _
                RalsanexForm.CheckBoxCCW3rdUnderCurrent)
            ' The third-phase mask is formatted after the helper returns.
            strSend = objCom.ConvertIntToSendData(uiErrorCondition, 2)
            SetKeyValue("COUNTERCLOCKWISE", "3rdErrorConditionType", strSend, configFile)

            'CCW 4thErrorConditionType
            uiErrorCondition = objMode.ErrorConditionTypeSetting_Write( _
                RalsanexForm, _
                RalsanexForm.CheckBoxCCW4thClutch, _
                RalsanexForm.CheckBoxCCW4thOverAngle, _
                RalsanexForm.CheckBoxCCW4thUnderAngle, _
                RalsanexForm.CheckBoxCCW4thOverTime, _
                RalsanexForm.CheckBoxCCW4thUnderTime, _
                RalsanexForm.CheckBoxCCW4thOverCurrent, _
                RalsanexForm.CheckBoxCCW4thUnderCurrent)
            ' The fourth phase passes its check boxes in the same order as the clockwise phases.
            strSend = objCom.ConvertIntToSendData(uiErrorCondition, 2)
            SetKeyValue("COUNTERCLOCKWISE", "4thErrorConditionType", strSend, configFile)

            'CCW 5thErrorConditionType
            uiErrorCondition = objMode.ErrorConditionTypeSetting_Write( _
                RalsanexForm, _
                RalsanexForm.CheckBoxCCW5thClutch, _
                RalsanexForm.CheckBoxCCW5thOverAngle, _
                RalsanexForm.CheckBoxCCW5thUnderAngle, _
                RalsanexForm.CheckBoxCCW5thOverTime, _
                RalsanexForm.CheckBoxCCW5thUnderTime, _
                RalsanexForm.CheckBoxCCW5thOverCurrent, _
                RalsanexForm.CheckBoxCCW5thUnderCurrent)
            ' The fifth-phase mask uses the same formatting call.
            strSend = objCom.ConvertIntToSendData(uiErrorCondition, 2)
            SetKeyValue("COUNTERCLOCKWISE", "5thErrorConditionType", strSend, configFile)

            'CCW 6thErrorConditionType
            uiErrorCondition = objMode.ErrorConditionTypeSetting_Write( _
                RalsanexForm, _
                RalsanexForm.CheckBoxCCW6thClutch, _
                RalsanexForm.CheckBoxCCW6thOverAngle, _
                RalsanexForm.CheckBoxCCW6thUnderAngle, _
                RalsanexForm.CheckBoxCCW6thOverTime, _
                RalsanexForm.CheckBoxCCW6thUnderTime, _
                RalsanexForm.CheckBoxCCW6thOverCurrent, _
                RalsanexForm.CheckBoxCCW6thUnderCurrent)
            ' The sixth-phase mask uses the same formatting call.
            strSend = objCom.ConvertIntToSendData(uiErrorCondition, 2)
            SetKeyValue("COUNTERCLOCKWISE", "6thErrorConditionType", strSend, configFile)

            'CCW 7thErrorConditionType
            uiErrorCondition = objMode.ErrorConditionTypeSetting_Write( _
                RalsanexForm, _
                RalsanexForm.CheckBoxCCW7thClutch, _
                RalsanexForm.CheckBoxCCW7thOverAngle, _
                RalsanexForm.CheckBoxCCW7thUnderAngle, _
                RalsanexForm.CheckBoxCCW7thOverTime, _
                RalsanexForm.CheckBoxCCW7thUnderTime, _
                RalsanexForm.CheckBoxCCW7thOverCurrent, _
                RalsanexForm.CheckBoxCCW7thUnderCurrent)
            ' The seventh-phase mask is the last ErrorConditionType key for this direction.
            strSend = objCom.ConvertIntToSendData(uiErrorCondition, 2)
            SetKeyValue("COUNTERCLOCKWISE", "7thErrorConditionType", strSend, configFile)

            'CCW 1stErrorConditionType  control
            SetKeyValue("COUNTERCLOCKWISE", "1stErrorConditionOverAngleValue", RalsanexForm.NumericUpDownCCW1stOverAngle.Value.ToString(), configFile)
            ' A counter-clockwise under-angle of 20 is written as "20", unscaled.
            SetKeyValue("COUNTERCLOCKWISE", "1stErrorConditionUnderAngleValue", RalsanexForm.NumericUpDownCCW1stUnderAngle.Value.ToString(), configFile)
            ' Same ×1000 as the clockwise over-time limits.
            db1stValue = CType(RalsanexForm.NumericUpDownCCW1stOverTime.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' An over-time limit of 0.75 is written as "750".
            SetKeyValue("COUNTERCLOCKWISE", "1stErrorConditionOverTimeValue", db1stValue.ToString(), configFile)
            db1stValue = CType(RalsanexForm.NumericUpDownCCW1stUnderTime.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' An under-time limit of 0.03 is written as "30".
            SetKeyValue("COUNTERCLOCKWISE", "1stErrorConditionUnderTimeValue", db1stValue.ToString(), configFile)
            ' Same ×100 as the clockwise over-current limits.
            dConditionType = CType(RalsanexForm.NumericUpDownCCW1stOverCurrent.Value * 100, Double)
            If Double.IsNaN(dConditionType) Then
                dConditionType = 0
            End If
            ' An over-current limit of 2.2 is written as "220".
            SetKeyValue("COUNTERCLOCKWISE", "1stErrorConditionOverCurrentValue", dConditionType.ToString(), configFile)
            dConditionType = CType(RalsanexForm.NumericUpDownCCW1stUnderCurrent.Value * 100, Double)
            If Double.IsNaN(dConditionType) Then
                dConditionType = 0
            End If
            ' An under-current limit of 0.4 is written as "40".
            SetKeyValue("COUNTERCLOCKWISE", "1stErrorConditionUnderCurrentValue", dConditionType.ToString(), configFile)

            'CCW 2ndErrorConditionType  control
            SetKeyValue("COUNTERCLOCKWISE", "2ndErrorConditionOverAngleValue", RalsanexForm.NumericUpDownCCW2ndOverAngle.Value.ToString(), configFile)
            ' A second-phase under-angle of 40 is written as "40".
            SetKeyValue("COUNTERCLOCKWISE", "2ndErrorConditionUnderAngleValue", RalsanexForm.NumericUpDownCCW2ndUnderAngle.Value.ToString(), configFile)
            db1stValue = CType(RalsanexForm.NumericUpDownCCW2ndOverTime.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' An over-time limit of 1 is written as "1000".
            SetKeyValue("COUNTERCLOCKWISE", "2ndErrorConditionOverTimeValue", db1stValue.ToString(), configFile)
            db1stValue = CType(RalsanexForm.NumericUpDownCCW2ndUnderTime.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' An under-time limit of 0.15 is written as "150".
            SetKeyValue("COUNTERCLOCKWISE", "2ndErrorConditionUnderTimeValue", db1stValue.ToString(), configFile)
            dConditionType = CType(RalsanexForm.NumericUpDownCCW2ndOverCurrent.Value * 100, Double)
            If Double.IsNaN(dConditionType) Then
                dConditionType = 0
            End If
            ' An over-current limit of 3.5 is written as "350".
            SetKeyValue("COUNTERCLOCKWISE", "2ndErrorConditionOverCurrentValue", dConditionType.ToString(), configFile)
            dConditionType = CType(RalsanexForm.NumericUpDownCCW2ndUnderCurrent.Value * 100, Double)
            If Double.IsNaN(dConditionType) Then
                dConditionType = 0
            End If
            ' An under-current limit of 0.75 is written as "75".
            SetKeyValue("COUNTERCLOCKWISE", "2ndErrorConditionUnderCurrentValue", dConditionType.ToString(), configFile)

            'CCW 3rdErrorConditionType  control
            SetKeyValue("COUNTERCLOCKWISE", "3rdErrorConditionOverAngleValue", RalsanexForm.NumericUpDownCCW3rdOverAngle.Value.ToString(), configFile)
            ' A third-phase under-angle of 50 is written as "50".
            SetKeyValue("COUNTERCLOCKWISE", "3rdErrorConditionUnderAngleValue", RalsanexForm.NumericUpDownCCW3rdUnderAngle.Value.ToString(), configFile)
            db1stValue = CType(RalsanexForm.NumericUpDownCCW3rdOverTime.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' An over-time limit of 2.5 is written as "2500".
            SetKeyValue("COUNTERCLOCKWISE", "3rdErrorConditionOverTimeValue", db1stValue.ToString(), configFile)
            db1stValue = CType(RalsanexForm.NumericUpDownCCW3rdUnderTime.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' An under-time limit of 0.002 is written as "2".
            SetKeyValue("COUNTERCLOCKWISE", "3rdErrorConditionUnderTimeValue", db1stValue.ToString(), configFile)
            dConditionType = CType(RalsanexForm.NumericUpDownCCW3rdOverCurrent.Value * 100, Double)
            If Double.IsNaN(dConditionType) Then
                dConditionType = 0
            End If
            ' An over-current limit of 6 is written as "600".
            SetKeyValue("COUNTERCLOCKWISE", "3rdErrorConditionOverCurrentValue", dConditionType.ToString(), configFile)
            dConditionType = CType(RalsanexForm.NumericUpDownCCW3rdUnderCurrent.Value * 100, Double)
            If Double.IsNaN(dConditionType) Then
                dConditionType = 0
            End If
            ' An under-current limit of 1.25 is written as "125".
            SetKeyValue("COUNTERCLOCKWISE", "3rdErrorConditionUnderCurrentValue", dConditionType.ToString(), configFile)

            'CCW 4thErrorConditionType  control
            SetKeyValue("COUNTERCLOCKWISE", "4thErrorConditionOverAngleValue", RalsanexForm.NumericUpDownCCW4thOverAngle.Value.ToString(), configFile)
            ' A fourth-phase under-angle of 70 is written as "70".
            SetKeyValue("COUNTERCLOCKWISE", "4thErrorConditionUnderAngleValue", RalsanexForm.NumericUpDownCCW4thUnderAngle.Value.ToString(), configFile)
            db1stValue = CType(RalsanexForm.NumericUpDownCCW4thOverTime.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' An over-time limit of 0.4 is written as "400".
            SetKeyValue("COUNTERCLOCKWISE", "4thErrorConditionOverTimeValue", db1stValue.ToString(), configFile)
            db1stValue = CType(RalsanexForm.NumericUpDownCCW4thUnderTime.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' An under-time limit of 0.08 is written as "80".
            SetKeyValue("COUNTERCLOCKWISE", "4thErrorConditionUnderTimeValue", db1stValue.ToString(), configFile)
            dConditionType = CType(RalsanexForm.NumericUpDownCCW4thOverCurrent.Value * 100, Double)
            If Double.IsNaN(dConditionType) Then
                dConditionType = 0
            End If
            ' An over-current limit of 1.1 is written as "110".
            SetKeyValue("COUNTERCLOCKWISE", "4thErrorConditionOverCurrentValue", dConditionType.ToString(), configFile)
            dConditionType = CType(RalsanexForm.NumericUpDownCCW4thUnderCurrent.Value * 100, Double)
            If Double.IsNaN(dConditionType) Then
                dConditionType = 0
            End If
            ' An under-current limit of 0.2 is written as "20".
            SetKeyValue("COUNTERCLOCKWISE", "4thErrorConditionUnderCurrentValue", dConditionType.ToString(), configFile)

            'CCW 5thErrorConditionType  control
            SetKeyValue("COUNTERCLOCKWISE", "5thErrorConditionOverAngleValue", RalsanexForm.NumericUpDownCCW5thOverAngle.Value.ToString(), configFile)
            ' A fifth-phase under-angle of 25 is written as "25".
            SetKeyValue("COUNTERCLOCKWISE", "5thErrorConditionUnderAngleValue", RalsanexForm.NumericUpDownCCW5thUnderAngle.Value.ToString(), configFile)
            db1stValue = CType(RalsanexForm.NumericUpDownCCW5thOverTime.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' An over-time limit of 5 is written as "5000".
            SetKeyValue("COUNTERCLOCKWISE", "5thErrorConditionOverTimeValue", db1stValue.ToString(), configFile)
            db1stValue = CType(RalsanexForm.NumericUpDownCCW5thUnderTime.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' An under-time limit of 0.35 is written as "350".
            SetKeyValue("COUNTERCLOCKWISE", "5thErrorConditionUnderTimeValue", db1stValue.ToString(), configFile)
            dConditionType = CType(RalsanexForm.NumericUpDownCCW5thOverCurrent.Value * 100, Double)
            If Double.IsNaN(dConditionType) Then
                dConditionType = 0
            End If
            ' An over-current limit of 4 is written as "400".
            SetKeyValue("COUNTERCLOCKWISE", "5thErrorConditionOverCurrentValue", dConditionType.ToString(), configFile)
            dConditionType = CType(RalsanexForm.NumericUpDownCCW5thUnderCurrent.Value * 100, Double)
            If Double.IsNaN(dConditionType) Then
                dConditionType = 0
            End If
            ' An under-current limit of 0.6 is written as "60".
            SetKeyValue("COUNTERCLOCKWISE", "5thErrorConditionUnderCurrentValue", dConditionType.ToString(), configFile)

            'CCW 6thErrorConditionType  control
            SetKeyValue("COUNTERCLOCKWISE", "6thErrorConditionOverAngleValue", RalsanexForm.NumericUpDownCCW6thOverAngle.Value.ToString(), configFile)
            ' A sixth-phase under-angle of 100 is written as "100".
            SetKeyValue("COUNTERCLOCKWISE", "6thErrorConditionUnderAngleValue", RalsanexForm.NumericUpDownCCW6thUnderAngle.Value.ToString(), configFile)
            db1stValue = CType(RalsanexForm.NumericUpDownCCW6thOverTime.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' An over-time limit of 1.8 is written as "1800".
            SetKeyValue("COUNTERCLOCKWISE", "6thErrorConditionOverTimeValue", db1stValue.ToString(), configFile)
            db1stValue = CType(RalsanexForm.NumericUpDownCCW6thUnderTime.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' An under-time limit of 0.6 is written as "600".
            SetKeyValue("COUNTERCLOCKWISE", "6thErrorConditionUnderTimeValue", db1stValue.ToString(), configFile)
            dConditionType = CType(RalsanexForm.NumericUpDownCCW6thOverCurrent.Value * 100, Double)
            If Double.IsNaN(dConditionType) Then
                dConditionType = 0
            End If
            ' An over-current limit of 2.8 is written as "280".
            SetKeyValue("COUNTERCLOCKWISE", "6thErrorConditionOverCurrentValue", dConditionType.ToString(), configFile)
            dConditionType = CType(RalsanexForm.NumericUpDownCCW6thUnderCurrent.Value * 100, Double)
            If Double.IsNaN(dConditionType) Then
                dConditionType = 0
            End If
            ' An under-current limit of 0.9 is written as "90".
            SetKeyValue("COUNTERCLOCKWISE", "6thErrorConditionUnderCurrentValue", dConditionType.ToString(), configFile)

            'CCW 7thErrorConditionType  control
            SetKeyValue("COUNTERCLOCKWISE", "7thErrorConditionOverAngleValue", RalsanexForm.NumericUpDownCCW7thOverAngle.Value.ToString(), configFile)
            ' A seventh-phase under-angle of 150 is written as "150".
            SetKeyValue("COUNTERCLOCKWISE", "7thErrorConditionUnderAngleValue", RalsanexForm.NumericUpDownCCW7thUnderAngle.Value.ToString(), configFile)
            db1stValue = CType(RalsanexForm.NumericUpDownCCW7thOverTime.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' An over-time limit of 3.5 is written as "3500".
            SetKeyValue("COUNTERCLOCKWISE", "7thErrorConditionOverTimeValue", db1stValue.ToString(), configFile)
            db1stValue = CType(RalsanexForm.NumericUpDownCCW7thUnderTime.Value * 1000, Double)
            If Double.IsNaN(db1stValue) Then
                db1stValue = 0
            End If
            ' An under-time limit of 0.7 is written as "700".
            SetKeyValue("COUNTERCLOCKWISE", "7thErrorConditionUnderTimeValue", db1stValue.ToString(), configFile)
            dConditionType = CType(RalsanexForm.NumericUpDownCCW7thOverCurrent.Value * 100, Double)
            If Double.IsNaN(dConditionType) Then
                dConditionType = 0
            End If
            ' An over-current limit of 4.5 is written as "450".
            SetKeyValue("COUNTERCLOCKWISE", "7thErrorConditionOverCurrentValue", dConditionType.ToString(), configFile)
            dConditionType = CType(RalsanexForm.NumericUpDownCCW7thUnderCurrent.Value * 100, Double)
            If Double.IsNaN(dConditionType) Then
                dConditionType = 0
            End If
            ' An under-current limit of 1.5 is written as "150". This is the last COUNTERCLOCKWISE
            ' key.
            SetKeyValue("COUNTERCLOCKWISE", "7thErrorConditionUnderCurrentValue", dConditionType.ToString(), configFile)
            'MaxMin
            'CW 1stSpeedMaxMin
            SetKeyValue("MAXMIN", "1stSpeedMAX", Math.Floor(CType(UserMode.G_SpeedMaxData.ui1stSpeed, Decimal)).ToString(), configFile)
            ' Speed limits go through a Decimal conversion before Math.Floor. The Decimal overload
            ' of Floor then runs, and an integral value prints with no decimal point.
            SetKeyValue("MAXMIN", "1stSpeedMIN", Math.Floor(CType(UserMode.G_SpeedMinData.ui1stSpeed, Decimal)).ToString(), configFile)
            'CW 1stAngleMaxMin
            SetKeyValue("MAXMIN", "1stAngleMAX", UserMode.G_AngleMax.ui1stAngle.ToString(), configFile)
            'CW 1stTimeMaxMin
            dGearRationValue = UserMode.G_TimeMax.d1stTime * 1000
            ' Time limits are multiplied by 1000, the same scale as the live time, mask and wait
            ' keys, so a limit and its value share units in the file. For example, 2.5 is written
            ' as 2500.
            If Double.IsNaN(dGearRationValue) Then
                ' A NaN time limit is stored as "0". dGearRationValue is reused here as plain
                ' scratch, and no gear ratio is involved.
                dGearRationValue = 0
            End If
            ' A first-phase time limit of 2.25 is written as "2250".
            SetKeyValue("MAXMIN", "1stTimeMAX", dGearRationValue.ToString(), configFile)
            'CW 1stCurrentMaxMin
            dGearRationValue = UserMode.G_CurrentMax.d1stCurrent * 100
            ' Current limits use the same ×100 as the live current keys, so 3.2 is written as 320.
            ' The value is not floored.
            If Double.IsNaN(dGearRationValue) Then
                ' A NaN current limit is stored as "0".
                dGearRationValue = 0
            End If
            ' A current limit of 0.125 is written as "12.5".
            SetKeyValue("MAXMIN", "1stCurrentMAX", dGearRationValue.ToString(), configFile)
            'CW 1stSlowStartTimeMaxMin
            dGearRationValue = UserMode.G_SlowStartMax.d1stTime * 1000
            ' The slow-start maximum uses the same ×1000 as the live slow-start keys. Only NaN is
            ' replaced.
            If Double.IsNaN(dGearRationValue) Then
                ' A NaN slow-start maximum is stored as "0".
                dGearRationValue = 0
            End If
            ' A slow-start maximum of 0.5 is written as "500".
            SetKeyValue("MAXMIN", "1stSlowStartTimeMAX", dGearRationValue.ToString(), configFile)
            ' Slow start and speed are the only limits written with both a MAX and a MIN key.
            ' Angle, time, current, mask time and wait condition get only a MAX.
            dGearRationValue = UserMode.G_SlowStartMin.d1stTime * 1000
            ' The MIN key uses the same ×1000 and NaN handling as the MAX key above.
            If Double.IsNaN(dGearRationValue) Then
                ' A NaN slow-start minimum is stored as "0".
                dGearRationValue = 0
            End If
            ' A slow-start minimum of 0.125 is written as "125".
            SetKeyValue("MAXMIN", "1stSlowStartTimeMIN", dGearRationValue.ToString(), configFile)
            'CW 1stCurrentMaskTimeMaxMin
            dGearRationValue = UserMode.G_CurrentMaskTimeMax.d1stTime * 1000
            ' The current mask time limit uses the ×1000 scale of the live MaskTime keys.
            If Double.IsNaN(dGearRationValue) Then
                ' A NaN mask-time limit is stored as "0".
                dGearRationValue = 0
            End If
            ' A mask-time limit of 1 is written as "1000".
            SetKeyValue("MAXMIN", "1stCurrentMaskTimeMAX", dGearRationValue.ToString(), configFile)
            'CW 1stWaitConditionMaxMin
            dGearRationValue = UserMode.G_WaitConditionTimeMax.d1stTime * 1000
            ' The wait-condition limit uses the ×1000 scale of the live WaitCondition keys.
            If Double.IsNaN(dGearRationValue) Then
                ' A NaN wait-condition limit is stored as "0".
                dGearRationValue = 0
            End If
            ' A wait-condition limit of 2 is written as "2000". The MAXMIN section writes one set
            ' of keys per phase, with no clockwise or counter-clockwise split.
            SetKeyValue("MAXMIN", "1stWaitConditionMAX", dGearRationValue.ToString(), configFile)

            'CW 2ndSpeedMaxMin
            SetKeyValue("MAXMIN", "2ndSpeedMAX", Math.Floor(CType(UserMode.G_SpeedMaxData.ui2ndSpeed, Decimal)).ToString(), configFile)
            ' Speed limits are not scaled by dGearRation, unlike the live speeds, so a limit of
            ' 3000 stays "3000" whatever ratio was applied above.
            SetKeyValue("MAXMIN", "2ndSpeedMIN", Math.Floor(CType(UserMode.G_SpeedMinData.ui2ndSpeed, Decimal)).ToString(), configFile)
            'CW 2ndAngleMaxMin
            SetKeyValue("MAXMIN", "2ndAngleMAX", UserMode.G_AngleMax.ui2ndAngle.ToString(), configFile)
            'CW 2ndTimeMaxMin
            dGearRationValue = UserMode.G_TimeMax.d2ndTime * 1000
            ' The second-phase time limit gets the same NaN replacement as the first.
            If Double.IsNaN(dGearRationValue) Then
                dGearRationValue = 0
            End If
            ' A second-phase time limit of 1.5 is written as "1500".
            SetKeyValue("MAXMIN", "2ndTimeMAX", dGearRationValue.ToString(), configFile)
            'CW 2ndCurrentMaxMin
            dGearRationValue = UserMode.G_CurrentMax.d2ndCurrent * 100
            ' The second-phase current limit gets the same NaN replacement.
            If Double.IsNaN(dGearRationValue) Then
                dGearRationValue = 0
            End If
            ' A current limit of 2.5 is written as "250".
            SetKeyValue("MAXMIN", "2ndCurrentMAX", dGearRationValue.ToString(), configFile)
            'CW 2ndSlowStartTimeMaxMin
            dGearRationValue = UserMode.G_SlowStartMax.d2ndTime * 1000
            If Double.IsNaN(dGearRationValue) Then
                dGearRationValue = 0
            End If
            ' A slow-start maximum of 1 is written as "1000".
            SetKeyValue("MAXMIN", "2ndSlowStartTimeMAX", dGearRationValue.ToString(), configFile)
            ' The second-phase minimum overwrites the maximum in dGearRationValue only after the
            ' maximum has been written.
            dGearRationValue = UserMode.G_SlowStartMin.d2ndTime * 1000
            If Double.IsNaN(dGearRationValue) Then
                dGearRationValue = 0
            End If
            ' A slow-start minimum of 0.01 is written as "10".
            SetKeyValue("MAXMIN", "2ndSlowStartTimeMIN", dGearRationValue.ToString(), configFile)
            'CW 2ndCurrentMaskTimeMaxMin
            dGearRationValue = UserMode.G_CurrentMaskTimeMax.d2ndTime * 1000
            If Double.IsNaN(dGearRationValue) Then
                dGearRationValue = 0
            End If
            ' A mask-time limit of 0.5 is written as "500".
            SetKeyValue("MAXMIN", "2ndCurrentMaskTimeMAX", dGearRationValue.ToString(), configFile)
            'CW 2ndWaitConditionMaxMin
            dGearRationValue = UserMode.G_WaitConditionTimeMax.d2ndTime * 1000
            If Double.IsNaN(dGearRationValue) Then
                dGearRationValue = 0
            End If
            ' A wait-condition limit of 3 is written as "3000".
            SetKeyValue("MAXMIN", "2ndWaitConditionMAX", dGearRationValue.ToString(), configFile)

            'CW 3rdSpeedMaxMin
            SetKeyValue("MAXMIN", "3rdSpeedMAX", Math.Floor(CType(UserMode.G_SpeedMaxData.ui3rdSpeed, Decimal)).ToString(), configFile)
            ' A third-phase minimum speed of 100 is written as "100". Floor on an integral Decimal
            ' leaves it unchanged.
            SetKeyValue("MAXMIN", "3rdSpeedMIN", Math.Floor(CType(UserMode.G_SpeedMinData.ui3rdSpeed, Decimal)).ToString(), configFile)
            'CW 3rdAngleMaxMin
            SetKeyValue("MAXMIN", "3rdAngleMAX", UserMode.G_AngleMax.ui3rdAngle.ToString(), configFile)
            'CW 3rdTimeMaxMin
            dGearRationValue = UserMode.G_TimeMax.d3rdTime * 1000
            If Double.IsNaN(dGearRationValue) Then
                dGearRationValue = 0
            End If
            ' A third-phase time limit of 4 is written as "4000".
            SetKeyValue("MAXMIN", "3rdTimeMAX", dGearRationValue.ToString(), configFile)
            'CW 3rdCurrentMaxMin
            dGearRationValue = UserMode.G_CurrentMax.d3rdCurrent * 100
            If Double.IsNaN(dGearRationValue) Then
                dGearRationValue = 0
            End If
            ' A current limit of 3.25 is written as "325".
            SetKeyValue("MAXMIN", "3rdCurrentMAX", dGearRationValue.ToString(), configFile)
            'CW 3rdSlowStartTimeMaxMin
            dGearRationValue = UserMode.G_SlowStartMax.d3rdTime * 1000
            If Double.IsNaN(dGearRationValue) Then
                dGearRationValue = 0
            End If
            ' A slow-start maximum of 0.25 is written as "250".
            SetKeyValue("MAXMIN", "3rdSlowStartTimeMAX", dGearRationValue.ToString(), configFile)
            dGearRationValue = UserMode.G_SlowStartMin.d3rdTime * 1000
            If Double.IsNaN(dGearRationValue) Then
                dGearRationValue = 0
            End If
            ' A slow-start minimum of 0 is written as "0".
            SetKeyValue("MAXMIN", "3rdSlowStartTimeMIN", dGearRationValue.ToString(), configFile)
            'CW 3rdCurrentMaskTimeMaxMin
            dGearRationValue = UserMode.G_CurrentMaskTimeMax.d3rdTime * 1000
            If Double.IsNaN(dGearRationValue) Then
                dGearRationValue = 0
            End If
            ' A mask-time limit of 0.75 is written as "750".
            SetKeyValue("MAXMIN", "3rdCurrentMaskTimeMAX", dGearRationValue.ToString(), configFile)
            'CW 3rdWaitConditionMaxMin
            dGearRationValue = UserMode.G_WaitConditionTimeMax.d3rdTime * 1000
            If Double.IsNaN(dGearRationValue) Then
                dGearRationValue = 0
            End If
            ' A wait-condition limit of 1.25 is written as "1250".
            SetKeyValue("MAXMIN", "3rdWaitConditionMAX", dGearRationValue.ToString(), configFile)

            'CW 4thSpeedMaxMin
            SetKeyValue("MAXMIN", "4thSpeedMAX", Math.Floor(CType(UserMode.G_SpeedMaxData.ui4thSpeed, Decimal)).ToString(), configFile)
            ' The fourth-phase minimum speed is written unscaled, like the maximum.
            SetKeyValue("MAXMIN", "4thSpeedMIN", Math.Floor(CType(UserMode.G_SpeedMinData.ui4thSpeed, Decimal)).ToString(), configFile)
            'CW 4thAngleMaxMin
            SetKeyValue("MAXMIN", "4thAngleMAX", UserMode.G_AngleMax.ui4thAngle.ToString(), configFile)
            'CW 4thTimeMaxMin
            dGearRationValue = UserMode.G_TimeMax.d4thTime * 1000
            If Double.IsNaN(dGearRationValue) Then
                dGearRationValue = 0
            End If
            ' A time limit of 0.5 is written as "500".
            SetKeyValue("MAXMIN", "4thTimeMAX", dGearRationValue.ToString(), configFile)
            'CW 4thCurrentMaxMin
            dGearRationValue = UserMode.G_CurrentMax.d4thCurrent * 100
            If Double.IsNaN(dGearRationValue) Then
                dGearRationValue = 0
            End If
            ' A current limit of 1 is written as "100".
            SetKeyValue("MAXMIN", "4thCurrentMAX", dGearRationValue.ToString(), configFile)
            'CW 4thSlowStartTimeMaxMin
            dGearRationValue = UserMode.G_SlowStartMax.d4thTime * 1000
            If Double.IsNaN(dGearRationValue) Then
                dGearRationValue = 0
            End If
            ' A slow-start maximum of 2 is written as "2000".
            SetKeyValue("MAXMIN", "4thSlowStartTimeMAX", dGearRationValue.ToString(), configFile)
            dGearRationValue = UserMode.G_SlowStartMin.d4thTime * 1000
            If Double.IsNaN(dGearRationValue) Then
                dGearRationValue = 0
            End If
            ' A slow-start minimum of 0.05 is written as "50".
            SetKeyValue("MAXMIN", "4thSlowStartTimeMIN", dGearRationValue.ToString(), configFile)
            'CW 4thCurrentMaskTimeMaxMin
            dGearRationValue = UserMode.G_CurrentMaskTimeMax.d4thTime * 1000
            If Double.IsNaN(dGearRationValue) Then
                dGearRationValue = 0
            End If
            ' A mask-time limit of 0.25 is written as "250".
            SetKeyValue("MAXMIN", "4thCurrentMaskTimeMAX", dGearRationValue.ToString(), configFile)
            'CW 4thWaitConditionMaxMin
            dGearRationValue = UserMode.G_WaitConditionTimeMax.d4thTime * 1000
            If Double.IsNaN(dGearRationValue) Then
                dGearRationValue = 0
            End If
            ' A wait-condition limit of 0.5 is written as "500".
            SetKeyValue("MAXMIN", "4thWaitConditionMAX", dGearRationValue.ToString(), configFile)

            'CW 5thSpeedMaxMin
            SetKeyValue("MAXMIN", "5thSpeedMAX", Math.Floor(CType(UserMode.G_SpeedMaxData.ui5thSpeed, Decimal)).ToString(), configFile)
            ' The fifth-phase speed limits are written as unscaled whole numbers.
            SetKeyValue("MAXMIN", "5thSpeedMIN", Math.Floor(CType(UserMode.G_SpeedMinData.ui5thSpeed, Decimal)).ToString(), configFile)
            'CW 5thAngleMaxMin
            SetKeyValue("MAXMIN", "5thAngleMAX", UserMode.G_AngleMax.ui5thAngle.ToString(), configFile)
            'CW 5thTimeMaxMin
            dGearRationValue = UserMode.G_TimeMax.d5thTime * 1000
            If Double.IsNaN(dGearRationValue) Then
                dGearRationValue = 0
            End If
            ' A time limit of 6 is written as "6000".
            SetKeyValue("MAXMIN", "5thTimeMAX", dGearRationValue.ToString(), configFile)
            'CW 5thCurrentMaxMin
            dGearRationValue = UserMode.G_CurrentMax.d5thCurrent * 100
            If Double.IsNaN(dGearRationValue) Then
                dGearRationValue = 0
            End If
            ' A current limit of 0.375 is written as "37.5".
            SetKeyValue("MAXMIN", "5thCurrentMAX", dGearRationValue.ToString(), configFile)
            'CW 5thSlowStartTimeMaxMin
            dGearRationValue = UserMode.G_SlowStartMax.d5thTime * 1000
            If Double.IsNaN(dGearRationValue) Then
                dGearRationValue = 0
            End If
            ' A slow-start maximum of 1.5 is written as "1500".
            SetKeyValue("MAXMIN", "5thSlowStartTimeMAX", dGearRationValue.ToString(), configFile)
            dGearRationValue = UserMode.G_SlowStartMin.d5thTime * 1000
            If Double.IsNaN(dGearRationValue) Then
                dGearRationValue = 0
            End If
            ' A slow-start minimum of 0.25 is written as "250".
            SetKeyValue("MAXMIN", "5thSlowStartTimeMIN", dGearRationValue.ToString(), configFile)
            'CW 5thCurrentMaskTimeMaxMin
            dGearRationValue = UserMode.G_CurrentMaskTimeMax.d5thTime * 1000
            If Double.IsNaN(dGearRationValue) Then
                dGearRationValue = 0
            End If
            ' A mask-time limit of 2 is written as "2000".
            SetKeyValue("MAXMIN", "5thCurrentMaskTimeMAX", dGearRationValue.ToString(), configFile)
            'CW 5thWaitConditionMaxMin
            dGearRationValue = UserMode.G_WaitConditionTimeMax.d5thTime * 1000
            If Double.IsNaN(dGearRationValue) Then
                dGearRationValue = 0
            End If
            ' A wait-condition limit of 5 is written as "5000".
            SetKeyValue("MAXMIN", "5thWaitConditionMAX", dGearRationValue.ToString(), configFile)

            'CW 6thSpeedMaxMin
            SetKeyValue("MAXMIN", "6thSpeedMAX", Math.Floor(CType(UserMode.G_SpeedMaxData.ui6thSpeed, Decimal)).ToString(), configFile)
            ' The sixth-phase speed limits are written unscaled.
            SetKeyValue("MAXMIN", "6thSpeedMIN", Math.Floor(CType(UserMode.G_SpeedMinData.ui6thSpeed, Decimal)).ToString(), configFile)
            'CW 6thAngleMaxMin
            SetKeyValue("MAXMIN", "6thAngleMAX", UserMode.G_AngleMax.ui6thAngle.ToString(), configFile)
            'CW 6thTimeMaxMin
            dGearRationValue = UserMode.G_TimeMax.d6thTime * 1000
            If Double.IsNaN(dGearRationValue) Then
                dGearRationValue = 0
            End If
            ' A time limit of 3.75 is written as "3750".
            SetKeyValue("MAXMIN", "6thTimeMAX", dGearRationValue.ToString(), configFile)
            'CW 6thCurrentMaxMin
            dGearRationValue = UserMode.G_CurrentMax.d6thCurrent * 100
            If Double.IsNaN(dGearRationValue) Then
                dGearRationValue = 0
            End If
            ' A current limit of 4 is written as "400".
            SetKeyValue("MAXMIN", "6thCurrentMAX", dGearRationValue.ToString(), configFile)
            'CW 6thSlowStartTimeMaxMin
            dGearRationValue = UserMode.G_SlowStartMax.d6thTime * 1000
            If Double.IsNaN(dGearRationValue) Then
                dGearRationValue = 0
            End If
            ' A slow-start maximum of 0.75 is written as "750".
            SetKeyValue("MAXMIN", "6thSlowStartTimeMAX", dGearRationValue.ToString(), configFile)
            dGearRationValue = UserMode.G_SlowStartMin.d6thTime * 1000
            If Double.IsNaN(dGearRationValue) Then
                dGearRationValue = 0
            End If
            ' A slow-start minimum of 0.125 is written as "125".
            SetKeyValue("MAXMIN", "6thSlowStartTimeMIN", dGearRationValue.ToString(), configFile)
            'CW 6thCurrentMaskTimeMaxMin
            dGearRationValue = UserMode.G_CurrentMaskTimeMax.d6thTime * 1000
            If Double.IsNaN(dGearRationValue) Then
                dGearRationValue = 0
            End If
            ' A mask-time limit of 1.5 is written as "1500".
            SetKeyValue("MAXMIN", "6thCurrentMaskTimeMAX", dGearRationValue.ToString(), configFile)
            'CW 6thWaitConditionMaxMin
            dGearRationValue = UserMode.G_WaitConditionTimeMax.d6thTime * 1000
            If Double.IsNaN(dGearRationValue) Then
                dGearRationValue = 0
            End If
            ' A wait-condition limit of 2.5 is written as "2500".
            SetKeyValue("MAXMIN", "6thWaitConditionMAX", dGearRationValue.ToString(), configFile)

            'CW 7thSpeedMaxMin
            SetKeyValue("MAXMIN", "7thSpeedMAX", Math.Floor(CType(UserMode.G_SpeedMaxData.ui7thSpeed, Decimal)).ToString(), configFile)
            ' The seventh-phase speed limits close the speed entries of MAXMIN.
            SetKeyValue("MAXMIN", "7thSpeedMIN", Math.Floor(CType(UserMode.G_SpeedMinData.ui7thSpeed, Decimal)).ToString(), configFile)
            'CW 7thAngleMaxMin
            SetKeyValue("MAXMIN", "7thAngleMAX", UserMode.G_AngleMax.ui7thAngle.ToString(), configFile)
            'CW 7thTimeMaxMin
            dGearRationValue = UserMode.G_TimeMax.d7thTime * 1000
            If Double.IsNaN(dGearRationValue) Then
                dGearRationValue = 0
            End If
            ' A time limit of 8 is written as "8000".
            SetKeyValue("MAXMIN", "7thTimeMAX", dGearRationValue.ToString(), configFile)
            'CW 7thCurrentMaxMin
            dGearRationValue = UserMode.G_CurrentMax.d7thCurrent * 100
            If Double.IsNaN(dGearRationValue) Then
                dGearRationValue = 0
            End If
            ' A current limit of 5.5 is written as "550".
            SetKeyValue("MAXMIN", "7thCurrentMAX", dGearRationValue.ToString(), configFile)
            'CW 7thSlowStartTimeMaxMin
            dGearRationValue = UserMode.G_SlowStartMax.d7thTime * 1000
            If Double.IsNaN(dGearRationValue) Then
                dGearRationValue = 0
            End If
            ' A slow-start maximum of 3 is written as "3000".
            SetKeyValue("MAXMIN", "7thSlowStartTimeMAX", dGearRationValue.ToString(), configFile)
            dGearRationValue = UserMode.G_SlowStartMin.d7thTime * 1000
            If Double.IsNaN(dGearRationValue) Then
                dGearRationValue = 0
            End If
            ' A slow-start minimum of 0.5 is written as "500".
            SetKeyValue("MAXMIN", "7thSlowStartTimeMIN", dGearRationValue.ToString(), configFile)
            'CW 7thCurrentMaskTimeMaxMin
            dGearRationValue = UserMode.G_CurrentMaskTimeMax.d7thTime * 1000
            If Double.IsNaN(dGearRationValue) Then
                dGearRationValue = 0
            End If
            ' A mask-time limit of 0.125 is written as "125".
            SetKeyValue("MAXMIN", "7thCurrentMaskTimeMAX", dGearRationValue.ToString(), configFile)
            'CW 7thWaitConditionMaxMin
            dGearRationValue = UserMode.G_WaitConditionTimeMax.d7thTime * 1000
            If Double.IsNaN(dGearRationValue) Then
                dGearRationValue = 0
            End If
            ' A wait-condition limit of 10 is written as "10000". This is the last MAXMIN key.
            SetKeyValue("MAXMIN", "7thWaitConditionMAX", dGearRationValue.ToString(), configFile)

            'LightingInit
            SetKeyValue("INITIALIZE", "LightingInit", UserMode.G_strInitLighting, configFile)

            'BuzzerInit
            SetKeyValue("INITIALIZE", "BuzzerInit", UserMode.G_strInitBuzzer, configFile)

            'BrakeInit
            SetKeyValue("INITIALIZE", "BrakeInit", UserMode.G_strInitBrake, configFile)

            'AllowedInit
            SetKeyValue("INITIALIZE", "AllowedInit", UserMode.G_strInitAllowed, configFile)

            'ScrewInit
            SetKeyValue("INITIALIZE", "ScrewInit", UserMode.G_strInitScrew, configFile)

            'PlanetaryGearRationInit
            dGearRationValue = UserMode.G_dInitPlanetaryGearRation
            ' INITIALIZE values are written in the units UserMode holds them, unlike the live
            ' keys. The gear ratios here are floored but not multiplied by 100, and the phase
            ' times and currents further down are written with no ×1000 or ×100. A default of 0.25
            ' therefore appears as "0.25" in this section, while the live key with the same value
            ' shows "250".
            dGearRationValue = Math.Floor(dGearRationValue)
            ' A default ratio of 3.75 is written as "3". The fraction is lost because Floor runs
            ' with no scaling before it.
            SetKeyValue("INITIALIZE", "PlanetaryGearRationInit", dGearRationValue.ToString(), configFile)

            'HeadGearRationInit
            dGearRationValue = UserMode.G_dInitHeadGearRation
            ' Floored but not multiplied by 100, unlike HeadGearRation in the TOOL section.
            dGearRationValue = Math.Floor(dGearRationValue)
            ' A head-ratio default of 0.8 is written as "0".
            SetKeyValue("INITIALIZE", "HeadGearRationInit", dGearRationValue.ToString(), configFile)

            'UserGearRationInit
            dGearRationValue = UserMode.G_dInitUserGearRation
            ' Floored without the ×100 used for UserGearRation.
            dGearRationValue = Math.Floor(dGearRationValue)
            ' A user-ratio default of 1.99 is written as "1".
            SetKeyValue("INITIALIZE", "UserGearRationInit", dGearRationValue.ToString(), configFile)

            'TotalGearRationInit
            dGearRationValue = UserMode.G_dInitTotalGearRation
            ' Floored here, whereas the live TotalGearRation is neither floored nor truncated.
            dGearRationValue = Math.Floor(dGearRationValue)
            ' A total-ratio default of 12.345 is written as "12", while the live TotalGearRation
            ' for the same value shows "1234.5".
            SetKeyValue("INITIALIZE", "TotalGearRationInit", dGearRationValue.ToString(), configFile)


            'RestartDelayOKInit
            db1stValue = UserMode.G_dInitRestartDelayOK
            ' The OK-delay default is floored without the ×100 applied to RestartDelayOK.
            db1stValue = Math.Floor(db1stValue)
            ' A default OK delay of 0.5 is written as "0", while the live key for 0.5 shows "50".
            SetKeyValue("INITIALIZE", "RestartDelayOKInit", db1stValue.ToString(), configFile)

            'RestartDelayNOKInit
            db1stValue = UserMode.G_dInitRestartDelayNOK
            ' The NOK-delay default is floored without the ×100 applied to RestartDelayNOK.
            db1stValue = Math.Floor(db1stValue)
            ' A default NOK delay of 2.7 is written as "2".
            SetKeyValue("INITIALIZE", "RestartDelayNOKInit", db1stValue.ToString(), configFile)

            'PhaseDirectionCWInit
            SetKeyValue("INITIALIZE", "PhaseDirectionCWInit", UserMode.G_strInitPhaseDirectionCW, configFile)

            'LastPhaseStatusCWInit
            SetKeyValue("INITIALIZE", "LastPhaseStatusCWInit", UserMode.G_strInitLastPhaseStatusCW, configFile)

            'WorkOKStatusCWInit
            SetKeyValue("INITIALIZE", "WorkOKStatusCWInit", UserMode.G_strInitWorkOKStatusCW, configFile)

            'PhaseBrakeCWinit
            SetKeyValue("INITIALIZE", "PhaseBrakeCWinit", UserMode.G_strInitBrakeCW, configFile)

            'OKIndicateCWInit
            SetKeyValue("INITIALIZE", "OKIndicateCWInit", UserMode.G_strInitOKIndicateCW, configFile)

            'WaitConditionCWInit
            SetKeyValue("INITIALIZE", "WaitConditionCWInit", UserMode.G_strInitWaitConditionCW, configFile)

            'CW 1stSpeedInit
            SetKeyValue("INITIALIZE", "1stSpeedCWInit", UserMode.G_InitSpeedCWBase.ui1stSpeed.ToString(), configFile)

            'CW 2ndSpeedInit
            SetKeyValue("INITIALIZE", "2ndSpeedCWInit", UserMode.G_InitSpeedCWBase.ui2ndSpeed.ToString(), configFile)

            'CW 3rdSpeedInit
            SetKeyValue("INITIALIZE", "3rdSpeedCWInit", UserMode.G_InitSpeedCWBase.ui3rdSpeed.ToString(), configFile)

            'CW 4thSpeedInit
            SetKeyValue("INITIALIZE", "4thSpeedCWInit", UserMode.G_InitSpeedCWBase.ui4thSpeed.ToString(), configFile)

            'CW 5thSpeedInit
            SetKeyValue("INITIALIZE", "5thSpeedCWInit", UserMode.G_InitSpeedCWBase.ui5thSpeed.ToString(), configFile)

            'CW 6thSpeedInit
            SetKeyValue("INITIALIZE", "6thSpeedCWInit", UserMode.G_InitSpeedCWBase.ui6thSpeed.ToString(), configFile)

            'CW 7thSpeedInit
            SetKeyValue("INITIALIZE", "7thSpeedCWInit", UserMode.G_InitSpeedCWBase.ui7thSpeed.ToString(), configFile)

            'CW 1stMaskTimeInit
            SetKeyValue("INITIALIZE", "1stMaskTimeCWInit", UserMode.G_InitMaskTimeCWBase.d1stTime.ToString(), configFile)

            'CW 2ndMaskTimeInit
            SetKeyValue("INITIALIZE", "2ndMaskTimeCWInit", UserMode.G_InitMaskTimeCWBase.d2ndTime.ToString(), configFile)

            'CW 3rdMaskTimeInit
            SetKeyValue("INITIALIZE", "3rdMaskTimeCWInit", UserMode.G_InitMaskTimeCWBase.d3rdTime.ToString(), configFile)

            'CW 4thMaskTimeInit
            SetKeyValue("INITIALIZE", "4thMaskTimeCWInit", UserMode.G_InitMaskTimeCWBase.d4thTime.ToString(), configFile)

            'CW 5thMaskTimeInit
            SetKeyValue("INITIALIZE", "5thMaskTimeCWInit", UserMode.G_InitMaskTimeCWBase.d5thTime.ToString(), configFile)

            'CW 6thMaskTimeInit
            SetKeyValue("INITIALIZE", "6thMaskTimeCWInit", UserMode.G_InitMaskTimeCWBase.d6thTime.ToString(), configFile)

            'CW 7thMaskTimeInit
            SetKeyValue("INITIALIZE", "7thMaskTimeCWInit", UserMode.G_InitMaskTimeCWBase.d7thTime.ToString(), configFile)

            'CW 1stSlowStartInit
            SetKeyValue("INITIALIZE", "1stSlowStartCWInit", UserMode.G_InitSlowStartCWBase.d1stTime.ToString(), configFile)

            'CW 2ndSlowStartInit
            SetKeyValue("INITIALIZE", "2ndSlowStartCWInit", UserMode.G_InitSlowStartCWBase.d2ndTime.ToString(), configFile)

            'CW 3rdSlowStartInit
            SetKeyValue("INITIALIZE", "3rdSlowStartCWInit", UserMode.G_InitSlowStartCWBase.d3rdTime.ToString(), configFile)

            'CW 4thSlowStartInit
            SetKeyValue("INITIALIZE", "4thSlowStartCWInit", UserMode.G_InitSlowStartCWBase.d4thTime.ToString(), configFile)

            'CW 5thSlowStartInit
            SetKeyValue("INITIALIZE", "5thSlowStartCWInit", UserMode.G_InitSlowStartCWBase.d5thTime.ToString(), configFile)

            'CW 6thSlowStartInit
            SetKeyValue("INITIALIZE", "6thSlowStartCWInit", UserMode.G_InitSlowStartCWBase.d6thTime.ToString(), configFile)

            'CW 7thSlowStartInit
            SetKeyValue("INITIALIZE", "7thSlowStartCWInit", UserMode.G_InitSlowStartCWBase.d7thTime.ToString(), configFile)

            'CW 1stPhaseConditionTypeInit
            SetKeyValue("INITIALIZE", "1stPhaseConditionTypeCWInit", UserMode.G_strInit1stPhaseConditionTypeCW, configFile)

            'CW 2ndPhaseConditionTypeInit
            SetKeyValue("INITIALIZE", "2ndPhaseConditionTypeCWInit", UserMode.G_strInit2ndPhaseConditionTypeCW, configFile)

            'CW 3rdPhaseConditionTypeInit
            SetKeyValue("INITIALIZE", "3rdPhaseConditionTypeCWInit", UserMode.G_strInit3rdPhaseConditionTypeCW, configFile)

            'CW 4thPhaseConditionTypeInit
            SetKeyValue("INITIALIZE", "4thPhaseConditionTypeCWInit", UserMode.G_strInit4thPhaseConditionTypeCW, configFile)

            'CW 5thPhaseConditionTypeInit
            SetKeyValue("INITIALIZE", "5thPhaseConditionTypeCWInit", UserMode.G_strInit5thPhaseConditionTypeCW, configFile)

            'CW 6thPhaseConditionTypeInit
            SetKeyValue("INITIALIZE", "6thPhaseConditionTypeCWInit", UserMode.G_strInit6thPhaseConditionTypeCW, configFile)

            'CW 7thPhaseConditionTypeInit
            SetKeyValue("INITIALIZE", "7thPhaseConditionTypeCWInit", UserMode.G_strInit7thPhaseConditionTypeCW, configFile)

            'CW 1stAngleTimeInit
            SetKeyValue("INITIALIZE", "1stAngleTimeCWInit", UserMode.G_InitAngleTimeCWBase.ui1stAngle.ToString(), configFile)

            'CW 2ndAngleTimeInit
            SetKeyValue("INITIALIZE", "2ndAngleTimeCWInit", UserMode.G_InitAngleTimeCWBase.ui2ndAngle.ToString(), configFile)

            'CW 3rdAngleTimeInit
            SetKeyValue("INITIALIZE", "3rdAngleTimeCWInit", UserMode.G_InitAngleTimeCWBase.ui3rdAngle.ToString(), configFile)

            'CW 4thAngleTimeInit
            SetKeyValue("INITIALIZE", "4thAngleTimeCWInit", UserMode.G_InitAngleTimeCWBase.ui4thAngle.ToString(), configFile)

            'CW 5thAngleTimeInit
            SetKeyValue("INITIALIZE", "5thAngleTimeCWInit", UserMode.G_InitAngleTimeCWBase.ui5thAngle.ToString(), configFile)

            'CW 6thAngleTimeInit
            SetKeyValue("INITIALIZE", "6thAngleTimeCWInit", UserMode.G_InitAngleTimeCWBase.ui6thAngle.ToString(), configFile)

            'CW 7thAngleTimeInit
            SetKeyValue("INITIALIZE", "7thAngleTimeCWInit", UserMode.G_InitAngleTimeCWBase.ui7thAngle.ToString(), configFile)

            'CW 1stCurrentInit
            SetKeyValue("INITIALIZE", "1stCurrentCWInit", UserMode.G_InitCurrentCWBase.d1stCurrent.ToString(), configFile)

            'CW 2ndCurrentInit
            SetKeyValue("INITIALIZE", "2ndCurrentCWInit", UserMode.G_InitCurrentCWBase.d2ndCurrent.ToString(), configFile)

            'CW 3rdCurrentInit
            SetKeyValue("INITIALIZE", "3rdCurrentCWInit", UserMode.G_InitCurrentCWBase.d3rdCurrent.ToString(), configFile)

            'CW 4thCurrentInit
            SetKeyValue("INITIALIZE", "4thCurrentCWInit", UserMode.G_InitCurrentCWBase.d4thCurrent.ToString(), configFile)

            'CW 5thCurrentInit
            SetKeyValue("INITIALIZE", "5thCurrentCWInit", UserMode.G_InitCurrentCWBase.d5thCurrent.ToString(), configFile)

            'CW 6thCurrentInit
            SetKeyValue("INITIALIZE", "6thCurrentCWInit", UserMode.G_InitCurrentCWBase.d6thCurrent.ToString(), configFile)

            'CW 7thCurrentInit
            SetKeyValue("INITIALIZE", "7thCurrentCWInit", UserMode.G_InitCurrentCWBase.d7thCurrent.ToString(), configFile)

            'CW 1stWaitConditionInit
            SetKeyValue("INITIALIZE", "1stWaitConditionCWInit", UserMode.G_InitWaitConditionCWBase.d1stTime.ToString(), configFile)

            'CW 2ndWaitConditionInit
            SetKeyValue("INITIALIZE", "2ndWaitConditionCWInit", UserMode.G_InitWaitConditionCWBase.d2ndTime.ToString(), configFile)

            'CW 3rdWaitConditionInit
            SetKeyValue("INITIALIZE", "3rdWaitConditionCWInit", UserMode.G_InitWaitConditionCWBase.d3rdTime.ToString(), configFile)

            'CW 4thWaitConditionInit
            SetKeyValue("INITIALIZE", "4thWaitConditionCWInit", UserMode.G_InitWaitConditionCWBase.d4thTime.ToString(), configFile)

            'CW 5thWaitConditionInit
            SetKeyValue("INITIALIZE", "5thWaitConditionCWInit", UserMode.G_InitWaitConditionCWBase.d5thTime.ToString(), configFile)

            'CW 6thWaitConditionInit
            SetKeyValue("INITIALIZE", "6thWaitConditionCWInit", UserMode.G_InitWaitConditionCWBase.d6thTime.ToString(), configFile)

            'CW 7thWaitConditionInit
            SetKeyValue("INITIALIZE", "7thWaitConditionCWInit", UserMode.G_InitWaitConditionCWBase.d7thTime.ToString(), configFile)

            'CW 1stErrorConditionTypeInit
            SetKeyValue("INITIALIZE", "1stErrorConditionTypeCWInit", UserMode.G_uiInit1stErrorConditionTypeCW, configFile)

            'CW 2ndErrorConditionTypeInit
            SetKeyValue("INITIALIZE", "2ndErrorConditionTypeCWInit", UserMode.G_uiInit2ndErrorConditionTypeCW, configFile)

            'CW 3rdErrorConditionTypeInit
            SetKeyValue("INITIALIZE", "3rdErrorConditionTypeCWInit", UserMode.G_uiInit3rdErrorConditionTypeCW, configFile)

            'CW 4thErrorConditionTypeInit
            SetKeyValue("INITIALIZE", "4thErrorConditionTypeCWInit", UserMode.G_uiInit4thErrorConditionTypeCW, configFile)

            'CW 5thErrorConditionTypeInit
            SetKeyValue("INITIALIZE", "5thErrorConditionTypeCWInit", UserMode.G_uiInit5thErrorConditionTypeCW, configFile)

            'CW 6thErrorConditionTypeInit
            SetKeyValue("INITIALIZE", "6thErrorConditionTypeCWInit", UserMode.G_uiInit6thErrorConditionTypeCW, configFile)

            'CW 7thErrorConditionTypeInit
            SetKeyValue("INITIALIZE", "7thErrorConditionTypeCWInit", UserMode.G_uiInit7thErrorConditionTypeCW, configFile)

            '1stErrorConditionOverAngleValueInit_CW_Init
            SetKeyValue("INITIALIZE", "1stErrorConditionOverAngleValueCWInit", UserMode.G_InitErrorConditionOverAngleValueCWBase.ui1stAngle.ToString(), configFile)

            '1stErrorConditionUnderAngleValueInit_CW_Init
            SetKeyValue("INITIALIZE", "1stErrorConditionUnderAngleValueCWInit", UserMode.G_InitErrorConditionUnderAngleValueCWBase.ui1stAngle.ToString(), configFile)

            '1stErrorConditionOverTimeValueInit_CW_Init
            SetKeyValue("INITIALIZE", "1stErrorConditionOverTimeValueCWInit", UserMode.G_InitErrorConditionOverTimeValueCWBase.d1stTime.ToString(), configFile)

            '1stErrorConditionTimeValueInit_CW_Init
            SetKeyValue("INITIALIZE", "1stErrorConditionUnderTimeValueCWInit", UserMode.G_InitErrorConditionUnderTimeValueCWBase.d1stTime.ToString(), configFile)

            '1stErrorConditionOverCurrentValueInit_CW_Init
            SetKeyValue("INITIALIZE", "1stErrorConditionOverCurrentValueCWInit", UserMode.G_InitErrorConditionOverCurrentValueCWBase.d1stCurrent.ToString(), configFile)

            '1stErrorConditionUnderCurrentValueInit_CW_Init
            SetKeyValue("INITIALIZE", "1stErrorConditionUnderCurrentValueCWInit", UserMode.G_InitErrorConditionUnderCurrentValueCWBase.d1stCurrent.ToString(), configFile)

            '2ndErrorConditionOverAngleValueInit_CW_Init
            SetKeyValue("INITIALIZE", "2ndErrorConditionOverAngleValueCWInit", UserMode.G_InitErrorConditionOverAngleValueCWBase.ui2ndAngle.ToString(), configFile)

            '2ndErrorConditionUnderAngleValueInit_CW_Init
            SetKeyValue("INITIALIZE", "2ndErrorConditionUnderAngleValueCWInit", UserMode.G_InitErrorConditionUnderAngleValueCWBase.ui2ndAngle.ToString(), configFile)

            '2ndErrorConditionOverTimeValueInit_CW_Init
            SetKeyValue("INITIALIZE", "2ndErrorConditionOverTimeValueCWInit", UserMode.G_InitErrorConditionOverTimeValueCWBase.d2ndTime.ToString(), configFile)

            '2ndErrorConditionTimeValueInit_CW_Init
            SetKeyValue("INITIALIZE", "2ndErrorConditionUnderTimeValueCWInit", UserMode.G_InitErrorConditionUnderTimeValueCWBase.d2ndTime.ToString(), configFile)

            '2ndErrorConditionOverCurrentValueInit_CW_Init
            SetKeyValue("INITIALIZE", "2ndErrorConditionOverCurrentValueCWInit", UserMode.G_InitErrorConditionOverCurrentValueCWBase.d2ndCurrent.ToString(), configFile)

            '2ndErrorConditionUnderCurrentValueInit_CW_Init
            SetKeyValue("INITIALIZE", "2ndErrorConditionUnderCurrentValueCWInit", UserMode.G_InitErrorConditionUnderCurrentValueCWBase.d2ndCurrent.ToString(), configFile)

            '3rdErrorConditionOverAngleValueInit_CW_Init
            SetKeyValue("INITIALIZE", "3rdErrorConditionOverAngleValueCWInit", UserMode.G_InitErrorConditionOverAngleValueCWBase.ui3rdAngle.ToString(), configFile)

            '3rdErrorConditionUnderAngleValueInit_CW_Init
            SetKeyValue("INITIALIZE", "3rdErrorConditionUnderAngleValueCWInit", UserMode.G_InitErrorConditionUnderAngleValueCWBase.ui3rdAngle.ToString(), configFile)

            '3rdErrorConditionOverTimeValueInit_CW_Init
            SetKeyValue("INITIALIZE", "3rdErrorConditionOverTimeValueCWInit", UserMode.G_InitErrorConditionOverTimeValueCWBase.d3rdTime.ToString(), configFile)

            '3rdErrorConditionTimeValueInit_CW_Init
            SetKeyValue("INITIALIZE", "3rdErrorConditionUnderTimeValueCWInit", UserMode.G_InitErrorConditionUnderTimeValueCWBase.d3rdTime.ToString(), configFile)

            '3rdErrorConditionOverCurrentValueInit_CW_Init
            SetKeyValue("INITIALIZE", "3rdErrorConditionOverCurrentValueCWInit", UserMode.G_InitErrorConditionOverCurrentValueCWBase.d3rdCurrent.ToString(), configFile)

            '3rdErrorConditionUnderCurrentValueInit_CW_Init
            SetKeyValue("INITIALIZE", "3rdErrorConditionUnderCurrentValueCWInit", UserMode.G_InitErrorConditionUnderCurrentValueCWBase.d3rdCurrent.ToString(), configFile)


            '4thErrorConditionOverAngleValueInit_CW_Init
            SetKeyValue("INITIALIZE", "4thErrorConditionOverAngleValueCWInit", UserMode.G_InitErrorConditionOverAngleValueCWBase.ui4thAngle.ToString(), configFile)

            '4thErrorConditionUnderAngleValueInit_CW_Init
            SetKeyValue("INITIALIZE", "4thErrorConditionUnderAngleValueCWInit", UserMode.G_InitErrorConditionUnderAngleValueCWBase.ui4thAngle.ToString(), configFile)

            '4thErrorConditionOverTimeValueInit_CW_Init
            SetKeyValue("INITIALIZE", "4thErrorConditionOverTimeValueCWInit", UserMode.G_InitErrorConditionOverTimeValueCWBase.d4thTime.ToString(), configFile)

            '4thErrorConditionTimeValueInit_CW_Init
            SetKeyValue("INITIALIZE", "4thErrorConditionUnderTimeValueCWInit", UserMode.G_InitErrorConditionUnderTimeValueCWBase.d4thTime.ToString(), configFile)

            '4thErrorConditionOverCurrentValueInit_CW_Init
            SetKeyValue("INITIALIZE", "4thErrorConditionOverCurrentValueCWInit", UserMode.G_InitErrorConditionOverCurrentValueCWBase.d4thCurrent.ToString(), configFile)

            '4thErrorConditionUnderCurrentValueInit_CW_Init
            SetKeyValue("INITIALIZE", "4thErrorConditionUnderCurrentValueCWInit", UserMode.G_InitErrorConditionUnderCurrentValueCWBase.d4thCurrent.ToString(), configFile)

            '5thErrorConditionOverAngleValueInit_CW_Init
            SetKeyValue("INITIALIZE", "5thErrorConditionOverAngleValueCWInit", UserMode.G_InitErrorConditionOverAngleValueCWBase.ui5thAngle.ToString(), configFile)

            '5thErrorConditionUnderAngleValueInit_CW_Init
            SetKeyValue("INITIALIZE", "5thErrorConditionUnderAngleValueCWInit", UserMode.G_InitErrorConditionUnderAngleValueCWBase.ui5thAngle.ToString(), configFile)

            '5thErrorConditionOverTimeValueInit_CW_Init
            SetKeyValue("INITIALIZE", "5thErrorConditionOverTimeValueCWInit", UserMode.G_InitErrorConditionOverTimeValueCWBase.d5thTime.ToString(), configFile)

            '5thErrorConditionTimeValueInit_CW_Init
            SetKeyValue("INITIALIZE", "5thErrorConditionUnderTimeValueCWInit", UserMode.G_InitErrorConditionUnderTimeValueCWBase.d5thTime.ToString(), configFile)

            '5thErrorConditionOverCurrentValueInit_CW_Init
            SetKeyValue("INITIALIZE", "5thErrorConditionOverCurrentValueCWInit", UserMode.G_InitErrorConditionOverCurrentValueCWBase.d5thCurrent.ToString(), configFile)

            '5thErrorConditionUnderCurrentValueInit_CW_Init
            SetKeyValue("INITIALIZE", "5thErrorConditionUnderCurrentValueCWInit", UserMode.G_InitErrorConditionUnderCurrentValueCWBase.d5thCurrent.ToString(), configFile)

            '6thErrorConditionOverAngleValueInit_CW_Init
            SetKeyValue("INITIALIZE", "6thErrorConditionOverAngleValueCWInit", UserMode.G_InitErrorConditionOverAngleValueCWBase.ui6thAngle.ToString(), configFile)

            '6thErrorConditionUnderAngleValueInit_CW_Init
            SetKeyValue("INITIALIZE", "6thErrorConditionUnderAngleValueCWInit", UserMode.G_InitErrorConditionUnderAngleValueCWBase.ui6thAngle.ToString(), configFile)

            '6thErrorConditionOverTimeValueInit_CW_Init
            SetKeyValue("INITIALIZE", "6thErrorConditionOverTimeValueCWInit", UserMode.G_InitErrorConditionOverTimeValueCWBase.d6thTime.ToString(), configFile)

            '6thErrorConditionTimeValueInit_CW_Init
            SetKeyValue("INITIALIZE", "6thErrorConditionUnderTimeValueCWInit", UserMode.G_InitErrorConditionUnderTimeValueCWBase.d6thTime.ToString(), configFile)

            '6thErrorConditionOverCurrentValueInit_CW_Init
            SetKeyValue("INITIALIZE", "6thErrorConditionOverCurrentValueCWInit", UserMode.G_InitErrorConditionOverCurrentValueCWBase.d6thCurrent.ToString(), configFile)

            '6thErrorConditionUnderCurrentValueInit_CW_Init
            SetKeyValue("INITIALIZE", "6thErrorConditionUnderCurrentValueCWInit", UserMode.G_InitErrorConditionUnderCurrentValueCWBase.d6thCurrent.ToString(), configFile)

            '7thErrorConditionOverAngleValueInit_CW_Init
            SetKeyValue("INITIALIZE", "7thErrorConditionOverAngleValueCWInit", UserMode.G_InitErrorConditionOverAngleValueCWBase.ui7thAngle.ToString(), configFile)

            '7thErrorConditionUnderAngleValueInit_CW_Init
            SetKeyValue("INITIALIZE", "7thErrorConditionUnderAngleValueCWInit", UserMode.G_InitErrorConditionUnderAngleValueCWBase.ui7thAngle.ToString(), configFile)

            '7thErrorConditionOverTimeValueInit_CW_Init
            SetKeyValue("INITIALIZE", "7thErrorConditionOverTimeValueCWInit", UserMode.G_InitErrorConditionOverTimeValueCWBase.d7thTime.ToString(), configFile)

            '7thErrorConditionTimeValueInit_CW_Init
            SetKeyValue("INITIALIZE", "7thErrorConditionUnderTimeValueCWInit", UserMode.G_InitErrorConditionUnderTimeValueCWBase.d7thTime.ToString(), configFile)

            '7thErrorConditionOverCurrentValueInit_CW_Init
            SetKeyValue("INITIALIZE", "7thErrorConditionOverCurrentValueCWInit", UserMode.G_InitErrorConditionOverCurrentValueCWBase.d7thCurrent.ToString(), configFile)

            '7thErrorConditionUnderCurrentValueInit_CW_Init
            SetKeyValue("INITIALIZE", "7thErrorConditionUnderCurrentValueCWInit", UserMode.G_InitErrorConditionUnderCurrentValueCWBase.d7thCurrent.ToString(), configFile)


            'PhaseDirectionCCWInit
            SetKeyValue("INITIALIZE", "PhaseDirectionCCWInit", UserMode.G_strInitPhaseDirectionCCW, configFile)

            'LastPhaseStatusCCWInit
            SetKeyValue("INITIALIZE", "LastPhaseStatusCCWInit", UserMode.G_strInitLastPhaseStatusCCW, configFile)

            'WorkOKStatusCCWInit
            SetKeyValue("INITIALIZE", "WorkOKStatusCCWInit", UserMode.G_strInitWorkOKStatusCCW, configFile)

            'PhaseBrakeCCWinit
            SetKeyValue("INITIALIZE", "PhaseBrakeCCWinit", UserMode.G_strInitBrakeCCW, configFile)

            'OKIndicateCCWInit
            SetKeyValue("INITIALIZE", "OKIndicateCCWInit", UserMode.G_strInitOKIndicateCCW, configFile)

            'WaitConditionCCWInit
            SetKeyValue("INITIALIZE", "WaitConditionCCWInit", UserMode.G_strInitWaitConditionCCW, configFile)

            'CCW 1stSpeedInit
            SetKeyValue("INITIALIZE", "1stSpeedCCWInit", UserMode.G_InitSpeedCCWBase.ui1stSpeed.ToString(), configFile)

            'CCW 2ndSpeedInit
            SetKeyValue("INITIALIZE", "2ndSpeedCCWInit", UserMode.G_InitSpeedCCWBase.ui2ndSpeed.ToString(), configFile)

            'CCW 3rdSpeedInit
            SetKeyValue("INITIALIZE", "3rdSpeedCCWInit", UserMode.G_InitSpeedCCWBase.ui3rdSpeed.ToString(), configFile)

            'CCW 4thSpeedInit
            SetKeyValue("INITIALIZE", "4thSpeedCCWInit", UserMode.G_InitSpeedCCWBase.ui4thSpeed.ToString(), configFile)

            'CCW 5thSpeedInit
            SetKeyValue("INITIALIZE", "5thSpeedCCWInit", UserMode.G_InitSpeedCCWBase.ui5thSpeed.ToString(), configFile)

            'CCW 6thSpeedInit
            SetKeyValue("INITIALIZE", "6thSpeedCCWInit", UserMode.G_InitSpeedCCWBase.ui6thSpeed.ToString(), configFile)

            'CCW 7thSpeedInit
            SetKeyValue("INITIALIZE", "7thSpeedCCWInit", UserMode.G_InitSpeedCCWBase.ui7thSpeed.ToString(), configFile)

            'CCW 1stMaskTimeInit
            SetKeyValue("INITIALIZE", "1stMaskTimeCCWInit", UserMode.G_InitMaskTimeCCWBase.d1stTime.ToString(), configFile)

            'CCW 2ndMaskTimeInit
            SetKeyValue("INITIALIZE", "2ndMaskTimeCCWInit", UserMode.G_InitMaskTimeCCWBase.d2ndTime.ToString(), configFile)

            'CCW 3rdMaskTimeInit
            SetKeyValue("INITIALIZE", "3rdMaskTimeCCWInit", UserMode.G_InitMaskTimeCCWBase.d3rdTime.ToString(), configFile)

            'CCW 4thMaskTimeInit
            SetKeyValue("INITIALIZE", "4thMaskTimeCCWInit", UserMode.G_InitMaskTimeCCWBase.d4thTime.ToString(), configFile)

            'CCW 5thMaskTimeInit
            SetKeyValue("INITIALIZE", "5thMaskTimeCCWInit", UserMode.G_InitMaskTimeCCWBase.d5thTime.ToString(), configFile)

            'CCW 6thMaskTimeInit
            SetKeyValue("INITIALIZE", "6thMaskTimeCCWInit", UserMode.G_InitMaskTimeCCWBase.d6thTime.ToString(), configFile)

            'CCW 7thMaskTimeInit
            SetKeyValue("INITIALIZE", "7thMaskTimeCCWInit", UserMode.G_InitMaskTimeCCWBase.d7thTime.ToString(), configFile)

            'CCW 1stSlowStartInit
            SetKeyValue("INITIALIZE", "1stSlowStartCCWInit", UserMode.G_InitSlowStartCCWBase.d1stTime.ToString(), configFile)

            'CCW 2ndSlowStartInit
            SetKeyValue("INITIALIZE", "2ndSlowStartCCWInit", UserMode.G_InitSlowStartCCWBase.d2ndTime.ToString(), configFile)

            'CCW 3rdSlowStartInit
            SetKeyValue("INITIALIZE", "3rdSlowStartCCWInit", UserMode.G_InitSlowStartCCWBase.d3rdTime.ToString(), configFile)

            'CCW 4thSlowStartInit
            SetKeyValue("INITIALIZE", "4thSlowStartCCWInit", UserMode.G_InitSlowStartCCWBase.d4thTime.ToString(), configFile)

            'CCW 5thSlowStartInit
            SetKeyValue("INITIALIZE", "5thSlowStartCCWInit", UserMode.G_InitSlowStartCCWBase.d5thTime.ToString(), configFile)

            'CCW 6thSlowStartInit
            SetKeyValue("INITIALIZE", "6thSlowStartCCWInit", UserMode.G_InitSlowStartCCWBase.d6thTime.ToString(), configFile)

            'CCW 7thSlowStartInit
            SetKeyValue("INITIALIZE", "7thSlowStartCCWInit", UserMode.G_InitSlowStartCCWBase.d7thTime.ToString(), configFile)

            'CCW 1stPhaseConditionTypeInit
            SetKeyValue("INITIALIZE", "1stPhaseConditionTypeCCWInit", UserMode.G_strInit1stPhaseConditionTypeCCW, configFile)

            'CCW 2ndPhaseConditionTypeInit
            SetKeyValue("INITIALIZE", "2ndPhaseConditionTypeCCWInit", UserMode.G_strInit2ndPhaseConditionTypeCCW, configFile)

            'CCW 3rdPhaseConditionTypeInit
            SetKeyValue("INITIALIZE", "3rdPhaseConditionTypeCCWInit", UserMode.G_strInit3rdPhaseConditionTypeCCW, configFile)

            'CCW 4thPhaseConditionTypeInit
            SetKeyValue("INITIALIZE", "4thPhaseConditionTypeCCWInit", UserMode.G_strInit4thPhaseConditionTypeCCW, configFile)

            'CCW 5thPhaseConditionTypeInit
            SetKeyValue("INITIALIZE", "5thPhaseConditionTypeCCWInit", UserMode.G_strInit5thPhaseConditionTypeCCW, configFile)

            'CCW 6thPhaseConditionTypeInit
            SetKeyValue("INITIALIZE", "6thPhaseConditionTypeCCWInit", UserMode.G_strInit6thPhaseConditionTypeCCW, configFile)

            'CCW 7thPhaseConditionTypeInit
            SetKeyValue("INITIALIZE", "7thPhaseConditionTypeCCWInit", UserMode.G_strInit7thPhaseConditionTypeCCW, configFile)

            'CCW 1stAngleTimeInit
            SetKeyValue("INITIALIZE", "1stAngleTimeCCWInit", UserMode.G_InitAngleTimeCCWBase.ui1stAngle.ToString(), configFile)

            'CCW 2ndAngleTimeInit
            SetKeyValue("INITIALIZE", "2ndAngleTimeCCWInit", UserMode.G_InitAngleTimeCCWBase.ui2ndAngle.ToString(), configFile)

            'CCW 3rdAngleTimeInit
            SetKeyValue("INITIALIZE", "3rdAngleTimeCCWInit", UserMode.G_InitAngleTimeCCWBase.ui3rdAngle.ToString(), configFile)

            'CCW 4thAngleTimeInit
            SetKeyValue("INITIALIZE", "4thAngleTimeCCWInit", UserMode.G_InitAngleTimeCCWBase.ui4thAngle.ToString(), configFile)

            'CCW 5thAngleTimeInit
            SetKeyValue("INITIALIZE", "5thAngleTimeCCWInit", UserMode.G_InitAngleTimeCCWBase.ui5thAngle.ToString(), configFile)

            'CCW 6thAngleTimeInit
            SetKeyValue("INITIALIZE", "6thAngleTimeCCWInit", UserMode.G_InitAngleTimeCCWBase.ui6thAngle.ToString(), configFile)

            'CCW 7thAngleTimeInit
            SetKeyValue("INITIALIZE", "7thAngleTimeCCWInit", UserMode.G_InitAngleTimeCCWBase.ui7thAngle.ToString(), configFile)

            'CCW 1stCurrentInit
            SetKeyValue("INITIALIZE", "1stCurrentCCWInit", UserMode.G_InitCurrentCCWBase.d1stCurrent.ToString(), configFile)

            'CCW 2ndCurrentInit
            SetKeyValue("INITIALIZE", "2ndCurrentCCWInit", UserMode.G_InitCurrentCCWBase.d2ndCurrent.ToString(), configFile)

            'CCW 3rdCurrentInit
            SetKeyValue("INITIALIZE", "3rdCurrentCCWInit", UserMode.G_InitCurrentCCWBase.d3rdCurrent.ToString(), configFile)

            'CCW 4thCurrentInit
            SetKeyValue("INITIALIZE", "4thCurrentCCWInit", UserMode.G_InitCurrentCCWBase.d4thCurrent.ToString(), configFile)

            'CCW 5thCurrentInit
            SetKeyValue("INITIALIZE", "5thCurrentCCWInit", UserMode.G_InitCurrentCCWBase.d5thCurrent.ToString(), configFile)

            'CCW 6thCurrentInit
            SetKeyValue("INITIALIZE", "6thCurrentCCWInit", UserMode.G_InitCurrentCCWBase.d6thCurrent.ToString(), configFile)

            'CCW 7thCurrentInit
            SetKeyValue("INITIALIZE", "7thCurrentCCWInit", UserMode.G_InitCurrentCCWBase.d7thCurrent.ToString(), configFile)

            'CCW 1stWaitConditionInit
            SetKeyValue("INITIALIZE", "1stWaitConditionCCWInit", UserMode.G_InitWaitConditionCCWBase.d1stTime.ToString(), configFile)

            'CCW 2ndWaitConditionInit
            SetKeyValue("INITIALIZE", "2ndWaitConditionCCWInit", UserMode.G_InitWaitConditionCCWBase.d2ndTime.ToString(), configFile)

            'CCW 3rdWaitConditionInit
            SetKeyValue("INITIALIZE", "3rdWaitConditionCCWInit", UserMode.G_InitWaitConditionCCWBase.d3rdTime.ToString(), configFile)

            'CCW 4thWaitConditionInit
            SetKeyValue("INITIALIZE", "4thWaitConditionCCWInit", UserMode.G_InitWaitConditionCCWBase.d4thTime.ToString(), configFile)

            'CCW 5thWaitConditionInit
            SetKeyValue("INITIALIZE", "5thWaitConditionCCWInit", UserMode.G_InitWaitConditionCCWBase.d5thTime.ToString(), configFile)

            'CCW 6thWaitConditionInit
            SetKeyValue("INITIALIZE", "6thWaitConditionCCWInit", UserMode.G_InitWaitConditionCCWBase.d6thTime.ToString(), configFile)

            'CCW 7thWaitConditionInit
            SetKeyValue("INITIALIZE", "7thWaitConditionCCWInit", UserMode.G_InitWaitConditionCCWBase.d7thTime.ToString(), configFile)

            'CCW 1stErrorConditionTypeInit
            SetKeyValue("INITIALIZE", "1stErrorConditionTypeCCWInit", UserMode.G_uiInit1stErrorConditionTypeCCW, configFile)

            'CCW 2ndErrorConditionTypeInit
            SetKeyValue("INITIALIZE", "2ndErrorConditionTypeCCWInit", UserMode.G_uiInit2ndErrorConditionTypeCCW, configFile)

            'CCW 3rdErrorConditionTypeInit
            SetKeyValue("INITIALIZE", "3rdErrorConditionTypeCCWInit", UserMode.G_uiInit3rdErrorConditionTypeCCW, configFile)

            'CCW 4thErrorConditionTypeInit
            SetKeyValue("INITIALIZE", "4thErrorConditionTypeCCWInit", UserMode.G_uiInit4thErrorConditionTypeCCW, configFile)

            'CCW 5thErrorConditionTypeInit
            SetKeyValue("INITIALIZE", "5thErrorConditionTypeCCWInit", UserMode.G_uiInit5thErrorConditionTypeCCW, configFile)

            'CCW 6thErrorConditionTypeInit
            SetKeyValue("INITIALIZE", "6thErrorConditionTypeCCWInit", UserMode.G_uiInit6thErrorConditionTypeCCW, configFile)

            'CCW 7thErrorConditionTypeInit
            SetKeyValue("INITIALIZE", "7thErrorConditionTypeCCWInit", UserMode.G_uiInit7thErrorConditionTypeCCW, configFile)

            '1stErrorConditionOverAngleValueInit_CCW_Init
            SetKeyValue("INITIALIZE", "1stErrorConditionOverAngleValueCCWInit", UserMode.G_InitErrorConditionOverAngleValueCCWBase.ui1stAngle.ToString(), configFile)

            '1stErrorConditionUnderAngleValueInit_CCW_Init
            SetKeyValue("INITIALIZE", "1stErrorConditionUnderAngleValueCCWInit", UserMode.G_InitErrorConditionUnderAngleValueCCWBase.ui1stAngle.ToString(), configFile)

            '1stErrorConditionOverTimeValueInit_CCW_Init
            SetKeyValue("INITIALIZE", "1stErrorConditionOverTimeValueCCWInit", UserMode.G_InitErrorConditionOverTimeValueCCWBase.d1stTime.ToString(), configFile)

            '1stErrorConditionTimeValueInit_CCW_Init
            SetKeyValue("INITIALIZE", "1stErrorConditionUnderTimeValueCCWInit", UserMode.G_InitErrorConditionUnderTimeValueCCWBase.d1stTime.ToString(), configFile)

            '1stErrorConditionOverCurrentValueInit_CCW_Init
            SetKeyValue("INITIALIZE", "1stErrorConditionOverCurrentValueCCWInit", UserMode.G_InitErrorConditionOverCurrentValueCCWBase.d1stCurrent.ToString(), configFile)

            '1stErrorConditionUnderCurrentValueInit_CCW_Init
            SetKeyValue("INITIALIZE", "1stErrorConditionUnderCurrentValueCCWInit", UserMode.G_InitErrorConditionUnderCurrentValueCCWBase.d1stCurrent.ToString(), configFile)

            '2ndErrorConditionOverAngleValueInit_CCW_Init
            SetKeyValue("INITIALIZE", "2ndErrorConditionOverAngleValueCCWInit", UserMode.G_InitErrorConditionOverAngleValueCCWBase.ui2ndAngle.ToString(), configFile)

            '2ndErrorConditionUnderAngleValueInit_CCW_Init
            SetKeyValue("INITIALIZE", "2ndErrorConditionUnderAngleValueCCWInit", UserMode.G_InitErrorConditionUnderAngleValueCCWBase.ui2ndAngle.ToString(), configFile)

            '2ndErrorConditionOverTimeValueInit_CCW_Init
            SetKeyValue("INITIALIZE", "2ndErrorConditionOverTimeValueCCWInit", UserMode.G_InitErrorConditionOverTimeValueCCWBase.d2ndTime.ToString(), configFile)

            '2ndErrorConditionTimeValueInit_CCW_Init
            SetKeyValue("INITIALIZE", "2ndErrorConditionUnderTimeValueCCWInit", UserMode.G_InitErrorConditionUnderTimeValueCCWBase.d2ndTime.ToString(), configFile)

            '2ndErrorConditionOverCurrentValueInit_CCW_Init
            SetKeyValue("INITIALIZE", "2ndErrorConditionOverCurrentValueCCWInit", UserMode.G_InitErrorConditionOverCurrentValueCCWBase.d2ndCurrent.ToString(), configFile)

            '2ndErrorConditionUnderCurrentValueInit_CCW_Init
            SetKeyValue("INITIALIZE", "2ndErrorConditionUnderCurrentValueCCWInit", UserMode.G_InitErrorConditionUnderCurrentValueCCWBase.d2ndCurrent.ToString(), configFile)

            '3rdErrorConditionOverAngleValueInit_CCW_Init
            SetKeyValue("INITIALIZE", "3rdErrorConditionOverAngleValueCCWInit", UserMode.G_InitErrorConditionOverAngleValueCCWBase.ui3rdAngle.ToString(), configFile)

            '3rdErrorConditionUnderAngleValueInit_CCW_Init
            SetKeyValue("INITIALIZE", "3rdErrorConditionUnderAngleValueCCWInit", UserMode.G_InitErrorConditionUnderAngleValueCCWBase.ui3rdAngle.ToString(), configFile)

            '3rdErrorConditionOverTimeValueInit_CCW_Init
            SetKeyValue("INITIALIZE", "3rdErrorConditionOverTimeValueCCWInit", UserMode.G_InitErrorConditionOverTimeValueCCWBase.d3rdTime.ToString(), configFile)

            '3rdErrorConditionTimeValueInit_CCW_Init
            SetKeyValue("INITIALIZE", "3rdErrorConditionUnderTimeValueCCWInit", UserMode.G_InitErrorConditionUnderTimeValueCCWBase.d3rdTime.ToString(), configFile)

            '3rdErrorConditionOverCurrentValueInit_CCW_Init
            SetKeyValue("INITIALIZE", "3rdErrorConditionOverCurrentValueCCWInit", UserMode.G_InitErrorConditionOverCurrentValueCCWBase.d3rdCurrent.ToString(), configFile)

            '3rdErrorConditionUnderCurrentValueInit_CCW_Init
            SetKeyValue("INITIALIZE", "3rdErrorConditionUnderCurrentValueCCWInit", UserMode.G_InitErrorConditionUnderCurrentValueCCWBase.d3rdCurrent.ToString(), configFile)

            '4thErrorConditionOverAngleValueInit_CCW_Init
            SetKeyValue("INITIALIZE", "4thErrorConditionOverAngleValueCCWInit", UserMode.G_InitErrorConditionOverAngleValueCCWBase.ui4thAngle.ToString(), configFile)

            '4thErrorConditionUnderAngleValueInit_CCW_Init
            SetKeyValue("INITIALIZE", "4thErrorConditionUnderAngleValueCCWInit", UserMode.G_InitErrorConditionUnderAngleValueCCWBase.ui4thAngle.ToString(), configFile)

            '4thErrorConditionOverTimeValueInit_CCW_Init
            SetKeyValue("INITIALIZE", "4thErrorConditionOverTimeValueCCWInit", UserMode.G_InitErrorConditionOverTimeValueCCWBase.d4thTime.ToString(), configFile)

            '4thErrorConditionTimeValueInit_CCW_Init
            SetKeyValue("INITIALIZE", "4thErrorConditionUnderTimeValueCCWInit", UserMode.G_InitErrorConditionUnderTimeValueCCWBase.d4thTime.ToString(), configFile)

            '4thErrorConditionOverCurrentValueInit_CCW_Init
            SetKeyValue("INITIALIZE", "4thErrorConditionOverCurrentValueCCWInit", UserMode.G_InitErrorConditionOverCurrentValueCCWBase.d4thCurrent.ToString(), configFile)

            '4thErrorConditionUnderCurrentValueInit_CCW_Init
            SetKeyValue("INITIALIZE", "4thErrorConditionUnderCurrentValueCCWInit", UserMode.G_InitErrorConditionUnderCurrentValueCCWBase.d4thCurrent.ToString(), configFile)

            '5thErrorConditionOverAngleValueInit_CCW_Init
            SetKeyValue("INITIALIZE", "5thErrorConditionOverAngleValueCCWInit", UserMode.G_InitErrorConditionOverAngleValueCCWBase.ui5thAngle.ToString(), configFile)

            '5thErrorConditionUnderAngleValueInit_CCW_Init
            SetKeyValue("INITIALIZE", "5thErrorConditionUnderAngleValueCCWInit", UserMode.G_InitErrorConditionUnderAngleValueCCWBase.ui5thAngle.ToString(), configFile)

            '5thErrorConditionOverTimeValueInit_CCW_Init
            SetKeyValue("INITIALIZE", "5thErrorConditionOverTimeValueCCWInit", UserMode.G_InitErrorConditionOverTimeValueCCWBase.d5thTime.ToString(), configFile)

            '5thErrorConditionTimeValueInit_CCW_Init
            SetKeyValue("INITIALIZE", "5thErrorConditionUnderTimeValueCCWInit", UserMode.G_InitErrorConditionUnderTimeValueCCWBase.d5thTime.ToString(), configFile)

            '5thErrorConditionOverCurrentValueInit_CCW_Init
            SetKeyValue("INITIALIZE", "5thErrorConditionOverCurrentValueCCWInit", UserMode.G_InitErrorConditionOverCurrentValueCCWBase.d5thCurrent.ToString(), configFile)

            '5thErrorConditionUnderCurrentValueInit_CCW_Init
            SetKeyValue("INITIALIZE", "5thErrorConditionUnderCurrentValueCCWInit", UserMode.G_InitErrorConditionUnderCurrentValueCCWBase.d5thCurrent.ToString(), configFile)

            '6thErrorConditionOverAngleValueInit_CCW_Init
            SetKeyValue("INITIALIZE", "6thErrorConditionOverAngleValueCCWInit", UserMode.G_InitErrorConditionOverAngleValueCCWBase.ui6thAngle.ToString(), configFile)

            '6thErrorConditionUnderAngleValueInit_CCW_Init
            SetKeyValue("INITIALIZE", "6thErrorConditionUnderAngleValueCCWInit", UserMode.G_InitErrorConditionUnderAngleValueCCWBase.ui6thAngle.ToString(), configFile)

            '6thErrorConditionOverTimeValueInit_CCW_Init
            SetKeyValue("INITIALIZE", "6thErrorConditionOverTimeValueCCWInit", UserMode.G_InitErrorConditionOverTimeValueCCWBase.d6thTime.ToString(), configFile)

            '6thErrorConditionTimeValueInit_CCW_Init
            SetKeyValue("INITIALIZE", "6thErrorConditionUnderTimeValueCCWInit", UserMode.G_InitErrorConditionUnderTimeValueCCWBase.d6thTime.ToString(), configFile)

            '6thErrorConditionOverCurrentValueInit_CCW_Init
            SetKeyValue("INITIALIZE", "6thErrorConditionOverCurrentValueCCWInit", UserMode.G_InitErrorConditionOverCurrentValueCCWBase.d6thCurrent.ToString(), configFile)

            '6thErrorConditionUnderCurrentValueInit_CCW_Init
            SetKeyValue("INITIALIZE", "6thErrorConditionUnderCurrentValueCCWInit", UserMode.G_InitErrorConditionUnderCurrentValueCCWBase.d6thCurrent.ToString(), configFile)

            '7thErrorConditionOverAngleValueInit_CCW_Init
            SetKeyValue("INITIALIZE", "7thErrorConditionOverAngleValueCCWInit", UserMode.G_InitErrorConditionOverAngleValueCCWBase.ui7thAngle.ToString(), configFile)

            '7thErrorConditionUnderAngleValueInit_CCW_Init
            SetKeyValue("INITIALIZE", "7thErrorConditionUnderAngleValueCCWInit", UserMode.G_InitErrorConditionUnderAngleValueCCWBase.ui7thAngle.ToString(), configFile)

            '7thErrorConditionOverTimeValueInit_CCW_Init
            SetKeyValue("INITIALIZE", "7thErrorConditionOverTimeValueCCWInit", UserMode.G_InitErrorConditionOverTimeValueCCWBase.d7thTime.ToString(), configFile)

            '7thErrorConditionTimeValueInit_CCW_Init
            SetKeyValue("INITIALIZE", "7thErrorConditionUnderTimeValueCCWInit", UserMode.G_InitErrorConditionUnderTimeValueCCWBase.d7thTime.ToString(), configFile)

            '7thErrorConditionOverCurrentValueInit_CCW_Init
            SetKeyValue("INITIALIZE", "7thErrorConditionOverCurrentValueCCWInit", UserMode.G_InitErrorConditionOverCurrentValueCCWBase.d7thCurrent.ToString(), configFile)

            '7thErrorConditionUnderCurrentValueInit_CCW_Init
            SetKeyValue("INITIALIZE", "7thErrorConditionUnderCurrentValueCCWInit", UserMode.G_InitErrorConditionUnderCurrentValueCCWBase.d7thCurrent.ToString(), configFile)


        Catch ex As Exception
            ' The log entry records the method name and the exception message, and passes
            ' configFile. The stack trace and exception type are not recorded.
            objCom.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, configFile)
            ' G_iErrorFlg is set only on failure. This function never clears it on success, so a
            ' flag set by an earlier failed save stays set after a later successful one.
            G_iErrorFlg = 1
            ' -1 is the only failure code. The caller cannot tell from it which key failed or how
            ' many keys were written before the exception.
            Return -1
        End Try

        ' 0 is returned only when every SetKeyValue call and every conversion above completed
        ' without throwing.
        Return 0

    End Function

End Class
