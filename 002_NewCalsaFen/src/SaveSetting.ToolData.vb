Partial Public Class SaveSetting
    Inherits System.Windows.Forms.Form

    '*******************************************************************************
    '*機能      : ツールデータ保存処理 (NewCalsaFen の設定値を RalsanexForm.vb の INI キーで保存する)
    '*パラメータ: [In]configFile 保存先パス
    '*パラメータ: [Out] なし
    '*戻り値    : エラーコード
    '********************************************************************************
    Public Function SaveToolData(ByVal configFile As String) As Integer
        ' Declared and created before the Try, so the Catch block can log through it whichever
        ' write fails.
        Dim objCom As CommonLib

        objCom = New CommonLib

        ' Times, gear ratios and limits are written as floored hundredths, as CalsaFen writes its
        ' ratios; ModelList.SetToolData divides them by 100 again. The ×100 is done in Decimal, so
        ' a ratio of 1.15 stays 115. All writes share one Try, so the first exception skips every
        ' key after it.
        Try
            '####################################################################
            '■PRODUCT
            '####################################################################
            SetKeyValue(SECTION_PRODUCT_STRING, KEY_MODEL_NO_STRING, TextBoxSSModelno.Text, configFile)
            ' The model number comes from this dialog's own text box, but the serial, tool and
            ' inventory numbers come from RalsanexForm's text boxes, so they are saved as that
            ' form shows them at the moment of saving.
            SetKeyValue(SECTION_PRODUCT_STRING, KEY_SERIAL_NO_STRING, RalsanexForm.TextBoxID.Text, configFile)
            SetKeyValue(SECTION_PRODUCT_STRING, KEY_TOOL_NO_STRING, RalsanexForm.TextBoxTool.Text, configFile)
            SetKeyValue(SECTION_PRODUCT_STRING, KEY_INVENTORY_NO_STRING, RalsanexForm.TextBoxControl.Text, configFile)

            '####################################################################
            '■TOOL (steps of the tool, read back only before a Read from the tool)
            '####################################################################
            SetKeyValue(SECTION_TOOL_STRING, KEY_ROTATION_ANGLE_BASE_STRING, UserMode.G_uiRotationAngleBase.ToString(), configFile)
            ' The rotation angle, time base and count are unsigned values written as plain
            ' integers with no scaling, unlike the gear ratio on the following line.
            SetKeyValue(SECTION_TOOL_STRING, KEY_ROTATION_ANGLE_STRING, UserMode.G_uiRotationAngle.ToString(), configFile)
            SetKeyValue(SECTION_TOOL_STRING, KEY_ROTATION_TIME_BASE_STRING, UserMode.G_uiRotationTimeBase.ToString(), configFile)
            SetKeyValue(SECTION_TOOL_STRING, KEY_ROTATION_COUNT_STRING, UserMode.G_uiRotationCount.ToString(), configFile)
            ' Math.Floor only removes a fraction left after the ×100, so a ratio of 2.345 is
            ' written as 234.
            SetKeyValue(SECTION_TOOL_STRING, KEY_GEARRATION_BASIC_STRING, Math.Floor(CDec(UserMode.G_dGearRation) * 100).ToString(), configFile)

            '####################################################################
            '■COMMON
            '####################################################################
            ' A disabled combo writes "66" as the tool reports it; an enabled one writes "00".
            ' The lighting dim and impact drop warning codes are kept as the tool sent them.
            SetKeyValue(SECTION_COMMON_STRING, KEY_LIGHTING_VALID_STRING, If(RalsanexForm.ComboBoxLighting.Enabled, "00", "66"), configFile)
            SetKeyValue(SECTION_COMMON_STRING, KEY_LIGHTING_DIM_VALID_STRING, UserMode.G_strLightingDimValid, configFile)
            ' Each validity flag follows the combo's Enabled state at the time of saving, so a
            ' combo disabled on RalsanexForm is stored as "66" whatever item it shows.
            SetKeyValue(SECTION_COMMON_STRING, KEY_BUZZER_VALID_STRING, If(RalsanexForm.ComboBoxBuzzer.Enabled, "00", "66"), configFile)
            SetKeyValue(SECTION_COMMON_STRING, KEY_VARIABLE_SPEED_VALID_STRING, If(RalsanexForm.ComboBoxTrigger.Enabled, "00", "66"), configFile)
            SetKeyValue(SECTION_COMMON_STRING, KEY_ALLOWED_VALID_STRING, If(RalsanexForm.ComboBoxEnableRotation.Enabled, "00", "66"), configFile)
            SetKeyValue(SECTION_COMMON_STRING, KEY_SCREW_VALID_STRING, If(RalsanexForm.ComboBoxIndication.Enabled, "00", "66"), configFile)
            SetKeyValue(SECTION_COMMON_STRING, KEY_INDICATE_TIMING_VALID_STRING, If(RalsanexForm.ComboBoxTimming.Enabled, "00", "66"), configFile)
            SetKeyValue(SECTION_COMMON_STRING, KEY_IMPACT_DROP_WARNING_VALID_STRING, UserMode.G_strIMpactDropWarningValid, configFile)
            ' The online validity follows the same Enabled rule as the other combos; the lighting
            ' dim and impact drop flags are the only COMMON validity keys not taken from a combo.
            SetKeyValue(SECTION_COMMON_STRING, KEY_ONLINE_VALID_STRING, If(RalsanexForm.ComboBoxOnlineSetting.Enabled, "00", "66"), configFile)

            ' The setting codes are those the tool uses (UserMode.SetCommonSettingsSelect and
            ' SetOnlineSettingsSelect read them).
            If RalsanexForm.ComboBoxLighting.Text.Equals(RalsanexForm.LIST_ITEM_LIGHT_OFF) Then
                ' String.Equals is an ordinal, case-sensitive match against the list item
                ' constant, so only the exact OFF item text selects OFF_JUDGE_STRING.
                SetKeyValue(SECTION_COMMON_STRING, KEY_LIGHTING_SETTING_STRING, OFF_JUDGE_STRING, configFile)
            ElseIf RalsanexForm.ComboBoxLighting.Text.Equals(RalsanexForm.LIST_ITEM_DIM) Then
                SetKeyValue(SECTION_COMMON_STRING, KEY_LIGHTING_SETTING_STRING, DIM_STRING, configFile)
            Else
                ' Any lighting text that is neither OFF nor DIM, including an empty combo, is
                ' saved as BRIGHT_STRING.
                SetKeyValue(SECTION_COMMON_STRING, KEY_LIGHTING_SETTING_STRING, BRIGHT_STRING, configFile)
            End If
            ' Buzzer and variable speed store "AA" only for the exact OFF item; any other text,
            ' including an empty combo, stores "66".
            SetKeyValue(SECTION_COMMON_STRING, KEY_BUZZER_SETTING_STRING, If(RalsanexForm.ComboBoxBuzzer.Text.Equals(RalsanexForm.LIST_ITEM_OFF), "AA", "66"), configFile)
            SetKeyValue(SECTION_COMMON_STRING, KEY_VARIABLE_SPEED_SETTING_STRING, If(RalsanexForm.ComboBoxTrigger.Text.Equals(RalsanexForm.LIST_ITEM_OFF), "AA", "66"), configFile)
            ' Allowed rotation and screw indication share one mapping, so both fall back to
            ' CW_CCW_STRING when the text is neither the Fwd nor the Rev item.
            SetKeyValue(SECTION_COMMON_STRING, KEY_ALLOWED_SETTING_STRING, GetRotationCode(RalsanexForm.ComboBoxEnableRotation.Text), configFile)
            SetKeyValue(SECTION_COMMON_STRING, KEY_SCREW_SETTING_STRING, GetRotationCode(RalsanexForm.ComboBoxIndication.Text), configFile)
            ' Indicate timing is two-way: the work-fix item gives "AA" and every other text gives
            ' "66".
            SetKeyValue(SECTION_COMMON_STRING, KEY_INDICATE_TIMING_SETTING_STRING, If(RalsanexForm.ComboBoxTimming.Text.Equals(RalsanexForm.LIST_ITEM_WORKFIX), "AA", "66"), configFile)
            ' The impact drop warning setting is three-way: OFF and ALARM are matched exactly, and
            ' anything else falls to IMPACT_AUTOSTOP_STRING.
            If RalsanexForm.ComboBoxImpactSpeed.Text.Equals(RalsanexForm.LIST_ITEM_OFF) Then
                SetKeyValue(SECTION_COMMON_STRING, KEY_IMPACT_DROP_WARNING_SETTING_STRING, IMPACT_OFF_STRING, configFile)
            ElseIf RalsanexForm.ComboBoxImpactSpeed.Text.Equals(RalsanexForm.LIST_ITEM_ALARM) Then
                SetKeyValue(SECTION_COMMON_STRING, KEY_IMPACT_DROP_WARNING_SETTING_STRING, IMPACT_ALARM_STRING, configFile)
            Else
                SetKeyValue(SECTION_COMMON_STRING, KEY_IMPACT_DROP_WARNING_SETTING_STRING, IMPACT_AUTOSTOP_STRING, configFile)
            End If
            ' For online, "AA" is ON.
            SetKeyValue(SECTION_COMMON_STRING, KEY_ONLINE_SETTING_STRING, If(RalsanexForm.ComboBoxOnlineSetting.Text.Equals(RalsanexForm.LIST_ITEM_ON), "AA", "66"), configFile)

            '####################################################################
            '■CLOCKWISE / COUNTERCLOCKWISE
            '####################################################################
            SaveDirectionData(SECTION_CW_STRING, configFile, RalsanexForm.ComboBoxControlModeFw, RalsanexForm.LIST_ITEM_CW_MODE_LOOSE, RalsanexForm.LIST_ITEM_CW_MODE_FREE,
                              RalsanexForm.NumericTorqueFw, RalsanexForm.NumericRundownLevelFw, RalsanexForm.ComboBoxBitLengthFw,
                              RalsanexForm.CheckBoxDetectCancelFw, RalsanexForm.NumericDetectCancelFw,
                              RalsanexForm.CheckBoxWorkableLoFw, RalsanexForm.NumericWorkableMinFw, RalsanexForm.CheckBoxWorkableHiFw, RalsanexForm.NumericWorkableLimitTimeFw,
                              RalsanexForm.CheckBoxPrePhaseFw, RalsanexForm.ComboBoxPrePhaseFw, RalsanexForm.ComboBoxPreConditionFw, RalsanexForm.NumericPrePhaseMinFw, RalsanexForm.NumericPrePhaseSFw,
                              RalsanexForm.CheckBoxPostPhaseFw, RalsanexForm.ComboBoxPostPhaseFw, RalsanexForm.ComboBoxPostConditionFw, RalsanexForm.NumericPostPhaseMinFw, RalsanexForm.NumericPostPhaseSFw,
                              RalsanexForm.ComboBoxLooseConditionFw, RalsanexForm.NumericLooseMinFw, RalsanexForm.NumericLooseSFw, RalsanexForm.LIST_ITEM_CCW)
            ' The counterclockwise section uses the same keys with the Re controls, and passes
            ' LIST_ITEM_CW as the opposite direction, so a CCW pre or post phase combo showing CW
            ' is stored as "AA". It runs after the CW call; an exception raised inside the CW call
            ' skips this call and the whole MAXMIN section.
            SaveDirectionData(SECTION_CCW_STRING, configFile, RalsanexForm.ComboBoxControlModeRe, RalsanexForm.LIST_ITEM_CCW_MODE_LOOSE, RalsanexForm.LIST_ITEM_CCW_MODE_FREE,
                              RalsanexForm.NumericTorqueRe, RalsanexForm.NumericRundownLevelRe, RalsanexForm.ComboBoxBitLengthRe,
                              RalsanexForm.CheckBoxDetectCancelRe, RalsanexForm.NumericDetectCancelRe,
                              RalsanexForm.CheckBoxWorkableLoRe, RalsanexForm.NumericWorkableMinRe, RalsanexForm.CheckBoxWorkableHiRe, RalsanexForm.NumericWorkableLimitTimeRe,
                              RalsanexForm.CheckBoxPrePhaseRe, RalsanexForm.ComboBoxPrePhaseRe, RalsanexForm.ComboBoxPreConditionRe, RalsanexForm.NumericPrePhaseMinRe, RalsanexForm.NumericPrePhaseSRe,
                              RalsanexForm.CheckBoxPostPhaseRe, RalsanexForm.ComboBoxPostPhaseRe, RalsanexForm.ComboBoxPostConditionRe, RalsanexForm.NumericPostPhaseMinRe, RalsanexForm.NumericPostPhaseSRe,
                              RalsanexForm.ComboBoxLooseConditionRe, RalsanexForm.NumericLooseMinRe, RalsanexForm.NumericLooseSRe, RalsanexForm.LIST_ITEM_CW)

            '####################################################################
            '■MAXMIN (limits of the tool, read back only before a Read from the tool; the phase and
            '  loosening speeds in the tool's units, as the tool sends them)
            '####################################################################
            SetKeyValue(SECTION_MAXMIN_STRING, KEY_WORKABLE_TIME_MAX_STRING, Math.Floor(CDec(UserMode.G_dWorkabletimeMAX) * 100).ToString(), configFile)
            ' Time limits are Doubles converted to Decimal, multiplied by 100 and floored; a
            ' minimum of 0.25 is written as 25.
            SetKeyValue(SECTION_MAXMIN_STRING, KEY_WORKABLE_TIME_MIN_STRING, Math.Floor(CDec(UserMode.G_dWorkabletimeMIN) * 100).ToString(), configFile)
            ' The detect cancel limits use the same hundredths scaling as the workable times.
            SetKeyValue(SECTION_MAXMIN_STRING, KEY_IMPACT_DETECT_CANCEL_MAX_STRING, Math.Floor(CDec(UserMode.G_dDetectCancelMAX) * 100).ToString(), configFile)
            SetKeyValue(SECTION_MAXMIN_STRING, KEY_IMPACT_DETECT_CANCEL_MIN_STRING, Math.Floor(CDec(UserMode.G_dDetectCancelMIN) * 100).ToString(), configFile)
            ' The impact force speed maxima are unsigned values written unscaled.
            SetKeyValue(SECTION_MAXMIN_STRING, KEY_IMPACT_FORCE_NORMAL_SPEED_MAX_STRING, UserMode.G_uiImpactForceNormalSpeedMax.ToString(), configFile)
            SetKeyValue(SECTION_MAXMIN_STRING, KEY_IMPACT_FORCE_MIDDLE_SPEED_MAX_STRING, UserMode.G_uiImpactForceMiddleSpeedMax.ToString(), configFile)
            SetKeyValue(SECTION_MAXMIN_STRING, KEY_IMPACT_FORCE_SOFT_SPEED_MAX_STRING, UserMode.G_uiImpactForceSoftSpeedMax.ToString(), configFile)
            ' The torque and rundown level maxima are written unscaled, matching the unscaled
            ' levels that SaveDirectionData writes for each direction.
            SetKeyValue(SECTION_MAXMIN_STRING, KEY_TORQUE_LEVEL_MAX_STRING, UserMode.G_uiTorqueLevelMAX.ToString(), configFile)
            SetKeyValue(SECTION_MAXMIN_STRING, KEY_RUNDOWN_LEVEL_MAX_STRING, UserMode.G_uiRundownLevelMAX.ToString(), configFile)
            ' The pre phase speed limits are written as raw integers, unlike the pre phase time
            ' maximum, which is scaled.
            SetKeyValue(SECTION_MAXMIN_STRING, KEY_PRE_PHASE_SPEED_MAX_STRING, UserMode.G_uiPrePhaseSpeedMAXData.ToString(), configFile)
            SetKeyValue(SECTION_MAXMIN_STRING, KEY_PRE_PHASE_SPEED_MIN_STRING, UserMode.G_uiPrePhaseSpeedMINData.ToString(), configFile)
            ' The phase angle maximum stays a raw integer, while the direction sections store
            ' their phase condition values multiplied by 100.
            SetKeyValue(SECTION_MAXMIN_STRING, KEY_PRE_PHASE_ANGLE_MAX_STRING, UserMode.G_uiPrePhaseangleMAX.ToString(), configFile)
            ' The pre phase time maximum is floored hundredths; 3.5 is written as 350.
            SetKeyValue(SECTION_MAXMIN_STRING, KEY_PRE_PHASE_TIME_MAX_STRING, Math.Floor(CDec(UserMode.G_dPrePhasetimeMAX) * 100).ToString(), configFile)
            ' The post phase limits follow the same pattern as the pre phase: raw speeds and
            ' angle, and time in floored hundredths.
            SetKeyValue(SECTION_MAXMIN_STRING, KEY_POST_PHASE_SPEED_MAX_STRING, UserMode.G_uiPostPhaseSpeedMAXData.ToString(), configFile)
            SetKeyValue(SECTION_MAXMIN_STRING, KEY_POST_PHASE_SPEED_MIN_STRING, UserMode.G_uiPostPhaseSpeedMINData.ToString(), configFile)
            SetKeyValue(SECTION_MAXMIN_STRING, KEY_POST_PHASE_ANGLE_MAX_STRING, UserMode.G_uiPostPhaseangleMAX.ToString(), configFile)
            SetKeyValue(SECTION_MAXMIN_STRING, KEY_POST_PHASE_TIME_MAX_STRING, Math.Floor(CDec(UserMode.G_dPostPhasetimeMAX) * 100).ToString(), configFile)
            SetKeyValue(SECTION_MAXMIN_STRING, KEY_AFTER_LOOSE_SPEED_MAX_STRING, UserMode.G_uiAfterLooseSpeedMAXData.ToString(), configFile)
            SetKeyValue(SECTION_MAXMIN_STRING, KEY_AFTER_LOOSE_SPEED_MIN_STRING, UserMode.G_uiAfterLooseSpeedMINData.ToString(), configFile)
            ' The after-loose angle and time keys carry no MAX suffix, but they receive the angle
            ' and time maximum globals.
            SetKeyValue(SECTION_MAXMIN_STRING, KEY_AFTER_LOOSE_ANGLE_STRING, UserMode.G_uiAfterlooseangleMAX.ToString(), configFile)
            SetKeyValue(SECTION_MAXMIN_STRING, KEY_AFTER_LOOSE_TIME_STRING, Math.Floor(CDec(UserMode.G_dAfterloosetimeMAX) * 100).ToString(), configFile)

        Catch ex As Exception
            ' Logs the method name and the exception message, and passes configFile as the third
            ' argument.
            objCom.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, configFile)
            ' Sets the shared error flag; nothing here resets it, so it stays 1 after a failure.
            G_iErrorFlg = 1
            ' Keys written before the exception remain in the file, so a -1 result can leave a
            ' partly updated file.
            Return -1
        End Try

        ' Reached only when every key in the Try block, including both direction sections, was
        ' written without an exception.
        Return 0

    End Function

    '*******************************************************************************
    '*機能      : 回転方向ごとの設定値保存 (CLOCKWISE / COUNTERCLOCKWISE の同じキー)
    '*パラメータ: [In]strSection CLOCKWISE か COUNTERCLOCKWISE、他はその方向のコントロール
    '*           [In]strPhaseOther プレ/ポストフェーズでその方向の逆を示す項目 ("AA" で保存)
    '********************************************************************************
    Private Sub SaveDirectionData(ByVal strSection As String, ByVal configFile As String,
                                  ByVal cmbMode As ComboBox, ByVal strModeLoose As String, ByVal strModeFree As String,
                                  ByVal numTorque As NumericUpDown, ByVal numRundown As NumericUpDown, ByVal cmbBitLength As ComboBox,
                                  ByVal chkDetectCancel As CheckBox, ByVal numDetectCancel As NumericUpDown,
                                  ByVal chkWorkableLo As CheckBox, ByVal numWorkableMin As NumericUpDown, ByVal chkWorkableHi As CheckBox, ByVal numWorkableMax As NumericUpDown,
                                  ByVal chkPre As CheckBox, ByVal cmbPre As ComboBox, ByVal cmbPreCondition As ComboBox, ByVal numPreSpeed As NumericUpDown, ByVal numPreValue As NumericUpDown,
                                  ByVal chkPost As CheckBox, ByVal cmbPost As ComboBox, ByVal cmbPostCondition As ComboBox, ByVal numPostSpeed As NumericUpDown, ByVal numPostValue As NumericUpDown,
                                  ByVal cmbLooseCondition As ComboBox, ByVal numLooseSpeed As NumericUpDown, ByVal numLooseValue As NumericUpDown, ByVal strPhaseOther As String)

        'ControlMode
        If cmbMode.Text.Equals(strModeLoose) Then
            ' The loose and free items are matched exactly, and any other mode text, including an
            ' empty combo, is saved as CONTROL_MODE_AUTOSTOP_SELECT.
            SetKeyValue(strSection, KEY_CONTROL_MODE_SETTING_STRING, CONTROL_MODE_LOOSE_SELECT, configFile)
        ElseIf cmbMode.Text.Equals(strModeFree) Then
            SetKeyValue(strSection, KEY_CONTROL_MODE_SETTING_STRING, CONTROL_MODE_AUTOSTOP_FREE, configFile)
        Else
            SetKeyValue(strSection, KEY_CONTROL_MODE_SETTING_STRING, CONTROL_MODE_AUTOSTOP_SELECT, configFile)
        End If
        ' Decimal.ToUInt32 truncates any fraction and throws OverflowException for a negative
        ' value. This Sub has no handler of its own, so the exception reaches SaveToolData's
        ' Catch.
        SetKeyValue(strSection, KEY_TORQUE_LEVEL_SETTING_STRING, Decimal.ToUInt32(numTorque.Value).ToString(), configFile)
        ' Validity flags come from shared UserMode globals rather than from the controls, so the
        ' CW and CCW sections receive identical validity values.
        SetKeyValue(strSection, KEY_RUNDOWN_LEVEL_VALID_STRING, UserMode.G_strRundownLevelValid, configFile)
        SetKeyValue(strSection, KEY_RUNDOWN_LEVEL_SETTING_STRING, Decimal.ToUInt32(numRundown.Value).ToString(), configFile)

        'BitLength
        SetKeyValue(strSection, KEY_BIT_LENGTH_LEVEL_VALID_STRING, UserMode.G_strBitLengthLevelValid, configFile)
        ' The bit length is three-way: LONG gives "AA", MIDDLE gives "55", and any other text,
        ' including an empty combo, gives "11".
        If cmbBitLength.Text.Equals(RalsanexForm.LIST_ITEM_LONG) Then
            SetKeyValue(strSection, KEY_BIT_LENGTH_LEVEL_SETTING_STRING, "AA", configFile)
        ElseIf cmbBitLength.Text.Equals(RalsanexForm.LIST_ITEM_MIDDLE) Then
            SetKeyValue(strSection, KEY_BIT_LENGTH_LEVEL_SETTING_STRING, "55", configFile)
        Else
            SetKeyValue(strSection, KEY_BIT_LENGTH_LEVEL_SETTING_STRING, "11", configFile)
        End If

        'ImpactDetectCancel: a checked box is "AA", as CWIniatialize reads it
        SetKeyValue(strSection, KEY_IMPACT_DETECT_CANCEL_VALID_STRING, UserMode.G_strImpactDetectCancelValid, configFile)
        SetKeyValue(strSection, KEY_IMPACT_DETECT_CANCEL_TIME_SETTING_STRING, If(chkDetectCancel.Checked, "AA", "11"), configFile)
        ' The time is multiplied by 100 in Decimal and then truncated; 0.35 becomes 35, and 0.357
        ' also becomes 35.
        SetKeyValue(strSection, KEY_IMPACT_DETECT_CANCEL_TIME_STRING, Decimal.ToUInt32(numDetectCancel.Value * 100).ToString(), configFile)

        'WorkableRange: for the workable limits "AA" is the unchecked box
        SetKeyValue(strSection, KEY_WORKABLE_RANGE_VALID_STRING, UserMode.G_strWorkabletimeValid, configFile)
        ' The minimum and maximum flags are set independently, so either limit can be on while the
        ' other is off.
        SetKeyValue(strSection, KEY_WORKABLE_RANGE_MIN_TIME_SETTING_STRING, If(chkWorkableLo.Checked, "11", "AA"), configFile)
        SetKeyValue(strSection, KEY_WORKABLE_RANGE_MAX_TIME_SETTING_STRING, If(chkWorkableHi.Checked, "11", "AA"), configFile)
        ' Workable times are stored in hundredths with the fraction truncated; 1.5 becomes 150.
        SetKeyValue(strSection, KEY_WORKABLE_RANGE_MIN_TIME_STRING, Decimal.ToUInt32(numWorkableMin.Value * 100).ToString(), configFile)
        SetKeyValue(strSection, KEY_WORKABLE_RANGE_MAX_TIME_STRING, Decimal.ToUInt32(numWorkableMax.Value * 100).ToString(), configFile)

        'PrePhase: angle and time are both kept in hundredths
        SetKeyValue(strSection, KEY_PRE_PHASE_VALID_STRING, UserMode.G_strPrePhaseValid, configFile)
        ' Both the phase validity and the condition validity are copied as they are from UserMode
        ' globals.
        SetKeyValue(strSection, KEY_PRE_PHASE_CONDITION_VALID_STRING, UserMode.G_strPrePhaseConditionValid, configFile)
        SetKeyValue(strSection, KEY_PRE_PHASE_ONOFF_SETTING_STRING, If(chkPre.Checked, "AA", "11"), configFile)
        ' "AA" is written only when the combo shows the opposite direction passed in as
        ' strPhaseOther; the direction's own item or any other text gives "55".
        SetKeyValue(strSection, KEY_PRE_PHASE_SETTING_STRING, If(cmbPre.Text.Equals(strPhaseOther), "AA", "55"), configFile)
        ' The pre phase condition has only two codes: the TIME item gives TIME_STRING, and any
        ' other text is stored as ANGLE_VALID_STRING.
        SetKeyValue(strSection, KEY_PRE_PHASE_CONDITION_SETTING_STRING, If(cmbPreCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME), TIME_STRING, ANGLE_VALID_STRING), configFile)
        ' Phase speeds are truncated to whole numbers with no scaling.
        SetKeyValue(strSection, KEY_PRE_PHASE_SPEED_STRING, Decimal.ToUInt32(numPreSpeed.Value).ToString(), configFile)
        ' The ×100 is applied whether the condition is time or angle; an angle of 90 is written as
        ' 9000.
        SetKeyValue(strSection, KEY_PRE_PHASE_CONDITION_STRING, Decimal.ToUInt32(numPreValue.Value * 100).ToString(), configFile)

        'PostPhase: the condition has a third code, trigger
        SetKeyValue(strSection, KEY_POST_PHASE_VALID_STRING, UserMode.G_strPostPhaseValid, configFile)
        SetKeyValue(strSection, KEY_POST_PHASE_CONDITION_VALID_STRING, UserMode.G_strPostPhaseConditionValid, configFile)
        ' The post phase on/off and direction codes follow the same rules as the pre phase.
        SetKeyValue(strSection, KEY_POST_PHASE_ONOFF_SETTING_STRING, If(chkPost.Checked, "AA", "11"), configFile)
        SetKeyValue(strSection, KEY_POST_PHASE_SETTING_STRING, If(cmbPost.Text.Equals(strPhaseOther), "AA", "55"), configFile)
        If cmbPostCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
            SetKeyValue(strSection, KEY_POST_PHASE_CONDITION_SETTING_STRING, TIME_STRING, configFile)
        ElseIf cmbPostCondition.Text.Equals(RalsanexForm.LIST_ITEM_TRIGGER) Then
            ' TRIGGER_STRING is used only by the post phase condition; the pre phase and loosening
            ' conditions have no trigger case.
            SetKeyValue(strSection, KEY_POST_PHASE_CONDITION_SETTING_STRING, TRIGGER_STRING, configFile)
        Else
            ' Any post condition text that is neither TIME nor TRIGGER is saved as
            ' ANGLE_VALID_STRING.
            SetKeyValue(strSection, KEY_POST_PHASE_CONDITION_SETTING_STRING, ANGLE_VALID_STRING, configFile)
        End If
        SetKeyValue(strSection, KEY_POST_PHASE_SPEED_STRING, Decimal.ToUInt32(numPostSpeed.Value).ToString(), configFile)
        ' Scaled like the pre phase value; a time of 0.8 is written as 80.
        SetKeyValue(strSection, KEY_POST_PHASE_CONDITION_STRING, Decimal.ToUInt32(numPostValue.Value * 100).ToString(), configFile)

        'AfterLoose
        SetKeyValue(strSection, KEY_AFTER_LOOSE_VALID_STRING, UserMode.G_strAfterlooseValid, configFile)
        ' The after-loose validity flags come from UserMode globals, so they are identical in both
        ' sections.
        SetKeyValue(strSection, KEY_AFTER_LOOSE_CONDITION_VALID_STRING, UserMode.G_strAfterlooseConditionValid, configFile)
        ' The loosening condition is two-way, like the pre phase: the TIME item gives TIME_STRING,
        ' and anything else gives ANGLE_VALID_STRING.
        SetKeyValue(strSection, KEY_AFTER_LOOSE_CONDITION_SETTING_STRING, If(cmbLooseCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME), TIME_STRING, ANGLE_VALID_STRING), configFile)
        ' The loosening speed is truncated and unscaled, while the condition value on the
        ' following line is stored in hundredths; 10.5 becomes 1050.
        SetKeyValue(strSection, KEY_AFTER_LOOSE_SPEED_STRING, Decimal.ToUInt32(numLooseSpeed.Value).ToString(), configFile)
        SetKeyValue(strSection, KEY_SFTER_LOOSE_CONDITION_STRING, Decimal.ToUInt32(numLooseValue.Value * 100).ToString(), configFile)

    End Sub

    ''' <summary>Fwd, Rev, or Fwd &amp; Rev as the codes SetCommonSettingsSelect reads.</summary>
    Private Function GetRotationCode(ByVal strText As String) As String
        ' An ordinal, exact match, so text differing only in case or spacing does not count as
        ' Fwd.
        If strText.Equals(RalsanexForm.LIST_ITEM_FWD) Then
            Return CW_STRING
        ElseIf strText.Equals(RalsanexForm.LIST_ITEM_REV) Then
            Return CCW_STRING
        End If
        ' Any text that is neither the Fwd nor the Rev item, including the combined item or an
        ' empty combo, maps to CW_CCW_STRING.
        Return CW_CCW_STRING
    End Function

End Class
