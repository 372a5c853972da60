Partial Public Class ModelList
    Inherits System.Windows.Forms.Form

#Region "ファイル読込み処理"
    ''' <summary>
    ''' iniファイルから各設定値項目を読み込み画面へ反映する（CW）
    ''' </summary>
    ''' <param name="filePath">制御PCに保存してあるiniファイルのCWテキストデータのパス</param>
    ''' <returns>0</returns>
    ''' <remarks></remarks>
    Public Function SetCWSetting(ByVal filePath As System.String) As Integer
        ' Reads the CLOCKWISE, MAXMIN and INITIALIZE sections of one ini file into the form and
        ' the shared UserMode fields. The steps are ordered by dependency. Speed limits come
        ' before speed values, and speed values before the angle/time conversion. MAXMIN maxima
        ' come before every capped value. Condition types come before the angle/time branch and
        ' the clutch flags. Control limits come before the INITIALIZE speeds that read them.
        ' Moving a block above one it depends on makes it work with values left from the previous
        ' load.
        Dim err As Integer = 0
        ' dRetTime is a scratch Double for speeds, times, currents and gear products alike, not
        ' only for times.
        Dim dRetTime As Double = 0
        ' The gear ratio is read once into this local. Every speed limit, displayed speed, init
        ' speed, speed base and angle base below uses this copy. A later change to
        ' G_dGearRationFile does not reach figures this call has already computed.
        Dim dGearRatioSet As Double = G_dGearRationFile    '設定された減速比
        ' settingName holds the raw ini text of the current key. For the bit-mask keys it then
        ' holds the padded binary string that the pairs are cut from. Each GetKeyValue call
        ' overwrites it, so a block must finish its Substring calls before the next key is read.
        Dim settingName As System.String = ""
        ' fileValue changes meaning from block to block. It can be a whole parsed mask, one
        ' two-bit pair, a raw integer key, a converted angle after the angle/time step, a rounded
        ' under angle, or an error type from GetUInteger. Read each use against the assignment
        ' just before it.
        Dim fileValue As UInteger = 0           'ファイル読込データ(iniファイルからの読込値)
        ' uiSetting holds the speed returned by GetSpeedDisp2 before it is rounded to
        ' G_uiRotationCount. The seven loaded speeds and the seven init speeds all pass through
        ' it.
        Dim uiSetting As UInteger = 0
        ' Despite its name, this variable never receives an error condition type in this method.
        ' After the MAXMIN block it holds the last maximum read there, 7thWaitConditionMAX, and
        ' nothing reads it after that.
        Dim ui1stErrorConditionTypeCW As UInteger = 0
        ' The seven Max variables keep the rounded speed maxima. Each one goes both to its
        ' control's Maximum and to G_SpeedMax.
        Dim ui1stSpeedMax As UInteger = 0
        Dim ui2ndSpeedMax As UInteger = 0
        Dim ui3rdSpeedMax As UInteger = 0
        Dim ui4thSpeedMax As UInteger = 0
        Dim ui5thSpeedMax As UInteger = 0
        Dim ui6thSpeedMax As UInteger = 0
        Dim ui7thSpeedMax As UInteger = 0
        ' Each Min variable is passed to GetSpeedMax for its phase, so the maximum is computed
        ' with the minimum already known. A phase's minimum must therefore be worked out before
        ' its maximum.
        Dim ui1stSpeedMin As UInteger = 0
        Dim ui2ndSpeedMin As UInteger = 0
        Dim ui3rdSpeedMin As UInteger = 0
        Dim ui4thSpeedMin As UInteger = 0
        Dim ui5thSpeedMin As UInteger = 0
        Dim ui6thSpeedMin As UInteger = 0
        Dim ui7thSpeedMin As UInteger = 0
        ' In the load block these hold the rounded over angle and then the raw under angle key for
        ' their phase. The 6th phase also keeps its rounded under angle here. In the init block
        ' they hold the raw init readings.
        Dim ui1stErrorConditionOverAngleValueCW As UInteger = 0
        Dim ui2ndErrorConditionOverAngleValueCW As UInteger = 0
        Dim ui3rdErrorConditionOverAngleValueCW As UInteger = 0
        Dim ui4thErrorConditionOverAngleValueCW As UInteger = 0
        Dim ui5thErrorConditionOverAngleValueCW As UInteger = 0
        Dim ui6thErrorConditionOverAngleValueCW As UInteger = 0
        Dim ui7thErrorConditionOverAngleValueCW As UInteger = 0
        ' These hold raw thousandths. In turn they receive the over and under error times, then
        ' the seven init wait times, then the init error times. Each use overwrites the previous
        ' one.
        Dim ui1stErrorConditionOverTimeValueCW As UInteger = 0
        Dim ui2ndErrorConditionOverTimeValueCW As UInteger = 0
        Dim ui3rdErrorConditionOverTimeValueCW As UInteger = 0
        Dim ui4thErrorConditionOverTimeValueCW As UInteger = 0
        Dim ui5thErrorConditionOverTimeValueCW As UInteger = 0
        Dim ui6thErrorConditionOverTimeValueCW As UInteger = 0
        Dim ui7thErrorConditionOverTimeValueCW As UInteger = 0
        ' The current variables are reused three times. They hold the raw CLOCKWISE currents in
        ' hundredths, then the error-condition currents, then the init currents and init error
        ' currents.
        Dim ui1stCurrent As UInteger = 0
        Dim ui2ndCurrent As UInteger = 0
        Dim ui3rdCurrent As UInteger = 0
        Dim ui4thCurrent As UInteger = 0
        Dim ui5thCurrent As UInteger = 0
        Dim ui6thCurrent As UInteger = 0
        Dim ui7thCurrent As UInteger = 0
        ' cmnLib is used only for the error log in the Catch.
        Dim cmnLib As New CommonLib
        ' usrMode is created for this call only. The values read below go to the form and to
        ' shared UserMode fields reached through the type name.
        Dim usrMode As New UserMode

        ' There is no Finally and no rollback. The Try only decides where execution stops when a
        ' step throws, and nothing already written is undone.
        Try

            '各項目の値をiniファイルより読込む
            settingName = GetKeyValue("CLOCKWISE", "PhaseDirection", filePath)
            ' The key is read as hexadecimal. Text that is not hex throws. A value of 80000000 hex
            ' or more parses to a negative Int32, which CUInt rejects with OverflowException. Both
            ' cases end the load in the Catch below.
            fileValue = CUInt(Convert.ToInt32(settingName, 16))
            ' With base 2, Convert.ToString writes only the significant digits, so a value of 0
            ' gives the single character "0". The padding below then turns that into fourteen
            ' zeros, and every phase decodes as 0.
            settingName = Convert.ToString(fileValue, 2)
            ' Convert.ToString gives the binary digits without leading zeros, so padding to 14
            ' characters restores two bits per phase for seven phases. Characters 0-1 hold the 7th
            ' phase and 12-13 the 1st, so the 1st phase is the lowest two bits. Example: hex 1B is
            ' 27, binary 11011, padded 00000000011011, giving 1st phase 11 (3), 2nd 10 (2), 3rd 01
            ' (1) and 4th to 7th 0. The layout holds only while the value fits in 14 bits (3FFF
            ' hex at most). A wider value gives a longer string that PadLeft does not cut, and
            ' every fixed offset then reads the wrong pair.
            settingName = settingName.PadLeft(14, "0"c)
            '7thPhaseDirection 
            fileValue = CUInt(Convert.ToInt32(settingName.Substring(0, 2), 2))
            ' The 7th phase is decoded first only because its pair is leftmost. Each call gets its
            ' own two-character slice, so no phase's decoding depends on another's. Only the
            ' direction update also receives the phase's G_PhaseCWBefore field and True.
            usrMode.PhaseDirectionSetting_Update(fileValue, RalsanexForm.ComboBoxCW7thDirection, UserMode.G_PhaseCWBefore.ui7thPhase, True)
            '6thPhaseDirection 
            fileValue = CUInt(Convert.ToInt32(settingName.Substring(2, 2), 2))
            ' Characters 2-3 are bits 11 and 10 of the value. Example: hex 800 is 2048, binary
            ' 100000000000, padded 00100000000000. The 6th phase then reads 10 (2) and every other
            ' phase reads 0.
            usrMode.PhaseDirectionSetting_Update(fileValue, RalsanexForm.ComboBoxCW6thDirection, UserMode.G_PhaseCWBefore.ui6thPhase, True)
            '5thPhaseDirection 
            fileValue = CUInt(Convert.ToInt32(settingName.Substring(4, 2), 2))
            ' Characters 4-5 are bits 9 and 8. Example: hex 300 is 768, that is 512 + 256. Both
            ' bits are set, so the 5th phase reads 11 (3).
            usrMode.PhaseDirectionSetting_Update(fileValue, RalsanexForm.ComboBoxCW5thDirection, UserMode.G_PhaseCWBefore.ui5thPhase, True)
            '4thPhaseDirection 
            fileValue = CUInt(Convert.ToInt32(settingName.Substring(6, 2), 2))
            ' Characters 6-7 are bits 7 and 6. Example: hex 40 is 64, which is bit 6 alone, so the
            ' 4th phase pair is 01 (1).
            usrMode.PhaseDirectionSetting_Update(fileValue, RalsanexForm.ComboBoxCW4thDirection, UserMode.G_PhaseCWBefore.ui4thPhase, True)
            '3rdPhaseDirection 
            fileValue = CUInt(Convert.ToInt32(settingName.Substring(8, 2), 2))
            ' Characters 8-9 are bits 5 and 4. Example: hex 20 is 32, which is bit 5 alone, so the
            ' 3rd phase pair is 10 (2).
            usrMode.PhaseDirectionSetting_Update(fileValue, RalsanexForm.ComboBoxCW3rdDirection, UserMode.G_PhaseCWBefore.ui3rdPhase, True)
            '2ndPhaseDirection 
            fileValue = CUInt(Convert.ToInt32(settingName.Substring(10, 2), 2))
            ' Characters 10-11 are bits 3 and 2. Example: hex C is 12, binary 1100. The 2nd phase
            ' reads 11 (3) and the 1st phase reads 00.
            usrMode.PhaseDirectionSetting_Update(fileValue, RalsanexForm.ComboBoxCW2ndDirection, UserMode.G_PhaseCWBefore.ui2ndPhase, True)
            '1stPhaseDirection 
            fileValue = CUInt(Convert.ToInt32(settingName.Substring(12, 2), 2))
            ' Characters 12-13 are the lowest two bits, so this pair equals the value modulo 4.
            ' Example: value 6 is binary 110, padded 00000000000110. The 1st phase reads 10 (2)
            ' and the 2nd reads 01 (1).
            usrMode.PhaseDirectionSetting_Update(fileValue, RalsanexForm.ComboBoxCW1stDirection, UserMode.G_PhaseCWBefore.ui1stPhase, True)

            '各項目の値をiniファイルより読込む
            settingName = GetKeyValue("CLOCKWISE", "LEDIndicate", filePath)
            ' Same 14-character layout as PhaseDirection, here walked from the 1st phase at offset
            ' 12 up to the 7th at offset 0.
            fileValue = CUInt(Convert.ToInt32(settingName, 16))
            ' Every value handed to an update method in this and the other mask blocks is a
            ' two-digit binary number. It therefore lies between 0 and 3 whatever the file holds,
            ' even when the mask is wider than fourteen bits.
            settingName = Convert.ToString(fileValue, 2)
            ' Padding to the same fourteen characters keeps the offsets shared with
            ' PhaseDirection. A pair at offset 12 belongs to the 1st phase in every mask.
            settingName = settingName.PadLeft(14, "0"c)
            '1stOKIndicate 
            fileValue = CUInt(Convert.ToInt32(settingName.Substring(12, 2), 2))
            ' The OK indicate update takes only the pair and the combo box. Unlike the direction
            ' update, it gets no Before field and no flag.
            usrMode.OKIndicateSetting_Update(fileValue, RalsanexForm.ComboBoxCW1stOKIndicate)
            '2ndOKIndicate 
            fileValue = CUInt(Convert.ToInt32(settingName.Substring(10, 2), 2))
            ' The 2nd phase pair sits at offset 10 here as in every mask. Hex 8, for example, is
            ' binary 1000, which gives this phase 10 (2).
            usrMode.OKIndicateSetting_Update(fileValue, RalsanexForm.ComboBoxCW2ndOKIndicate)
            '3rdOKIndicate 
            fileValue = CUInt(Convert.ToInt32(settingName.Substring(8, 2), 2))
            ' 3rd phase, offset 8. Hex 10 (16) sets bit 4 alone, so this pair is 01 (1).
            usrMode.OKIndicateSetting_Update(fileValue, RalsanexForm.ComboBoxCW3rdOKIndicate)
            '4thOKIndicate 
            fileValue = CUInt(Convert.ToInt32(settingName.Substring(6, 2), 2))
            ' 4th phase, offset 6. Hex C0 (192) sets bits 7 and 6, so this pair is 11 (3).
            usrMode.OKIndicateSetting_Update(fileValue, RalsanexForm.ComboBoxCW4thOKIndicate)
            '5thOKIndicate 
            fileValue = CUInt(Convert.ToInt32(settingName.Substring(4, 2), 2))
            ' 5th phase, offset 4. Hex 200 (512) sets bit 9 alone, so this pair is 10 (2).
            usrMode.OKIndicateSetting_Update(fileValue, RalsanexForm.ComboBoxCW5thOKIndicate)
            '6thOKIndicate 
            fileValue = CUInt(Convert.ToInt32(settingName.Substring(2, 2), 2))
            ' 6th phase, offset 2. Hex 400 (1024) sets bit 10 alone, so this pair is 01 (1).
            usrMode.OKIndicateSetting_Update(fileValue, RalsanexForm.ComboBoxCW6thOKIndicate)
            '7thOKIndicate 
            fileValue = CUInt(Convert.ToInt32(settingName.Substring(0, 2), 2))
            ' This walk ends at the 7th phase, offset 0, the reverse of the PhaseDirection order.
            ' The result is the same, because every pair is cut from the one unchanged string.
            usrMode.OKIndicateSetting_Update(fileValue, RalsanexForm.ComboBoxCW7thOKIndicate)

            '各項目の値をiniファイルより読込む
            settingName = GetKeyValue("CLOCKWISE", "WorkOKStatus", filePath)
            ' WorkOKStatus uses the same two-bits-per-phase layout; each pair goes to a check box
            ' instead of a combo box.
            fileValue = CUInt(Convert.ToInt32(settingName, 16))
            ' By the end of this block fileValue no longer holds the whole WorkOKStatus mask. It
            ' holds only the 7th phase pair, the last one cut.
            settingName = Convert.ToString(fileValue, 2)
            ' This padding is taken fresh from this key's value. A failed parse here throws before
            ' any judgement check box is touched, so all seven keep their earlier state.
            settingName = settingName.PadLeft(14, "0"c)
            '1stWorkOKStatus 
            fileValue = CUInt(Convert.ToInt32(settingName.Substring(12, 2), 2))
            ' Each phase's pair goes to its judgement check box through WorkOKSetting_Update. How
            ' a pair from 0 to 3 maps to checked or unchecked is decided inside that method.
            usrMode.WorkOKSetting_Update(fileValue, RalsanexForm.CheckBoxCW1stJudgement)
            '2ndWorkOKStatus
            fileValue = CUInt(Convert.ToInt32(settingName.Substring(10, 2), 2))
            ' 2nd phase judgement, from bits 3 and 2 of WorkOKStatus.
            usrMode.WorkOKSetting_Update(fileValue, RalsanexForm.CheckBoxCW2ndJudgement)
            '3rdWorkOKStatus 
            fileValue = CUInt(Convert.ToInt32(settingName.Substring(8, 2), 2))
            ' 3rd phase judgement, from bits 5 and 4.
            usrMode.WorkOKSetting_Update(fileValue, RalsanexForm.CheckBoxCW3rdJudgement)
            '4thWorkOKStatus 
            fileValue = CUInt(Convert.ToInt32(settingName.Substring(6, 2), 2))
            ' 4th phase judgement, from bits 7 and 6.
            usrMode.WorkOKSetting_Update(fileValue, RalsanexForm.CheckBoxCW4thJudgement)
            '5thWorkOKStatus 
            fileValue = CUInt(Convert.ToInt32(settingName.Substring(4, 2), 2))
            ' 5th phase judgement, from bits 9 and 8.
            usrMode.WorkOKSetting_Update(fileValue, RalsanexForm.CheckBoxCW5thJudgement)
            '6thWorkOKStatus
            fileValue = CUInt(Convert.ToInt32(settingName.Substring(2, 2), 2))
            ' 6th phase judgement, from bits 11 and 10.
            usrMode.WorkOKSetting_Update(fileValue, RalsanexForm.CheckBoxCW6thJudgement)
            '7thWorkOKStatus 
            fileValue = CUInt(Convert.ToInt32(settingName.Substring(0, 2), 2))
            ' 7th phase judgement, from bits 13 and 12, the leftmost pair of the padded string.
            usrMode.WorkOKSetting_Update(fileValue, RalsanexForm.CheckBoxCW7thJudgement)

            '各項目の値をiniファイルより読込む
            settingName = GetKeyValue("CLOCKWISE", "PhaseBrake", filePath)
            ' PhaseBrake uses the same layout, with the 1st phase in the lowest two bits.
            fileValue = CUInt(Convert.ToInt32(settingName, 16))
            ' PhaseBrake is parsed on its own. Bad hex here throws after the direction, LED and
            ' work OK settings have already reached the form, and the Catch leaves them in place.
            settingName = Convert.ToString(fileValue, 2)
            ' As in every mask block, this replaces the raw hex text with its binary form. The
            ' original text is gone once this runs.
            settingName = settingName.PadLeft(14, "0"c)
            '1stPhaseBrake 
            fileValue = CUInt(Convert.ToInt32(settingName.Substring(12, 2), 2))
            ' The 1st phase brake combo is set from the lowest two bits. Example: PhaseBrake hex 2
            ' gives this phase 10 (2).
            usrMode.BrakeSetting_Update(fileValue, RalsanexForm.ComboBoxCW1stPhaseBrake)
            '2ndPhaseBrake
            fileValue = CUInt(Convert.ToInt32(settingName.Substring(10, 2), 2))
            ' 2nd phase brake, from bits 3 and 2.
            usrMode.BrakeSetting_Update(fileValue, RalsanexForm.ComboBoxCW2ndPhaseBrake)
            '3rdPhaseBrake 
            fileValue = CUInt(Convert.ToInt32(settingName.Substring(8, 2), 2))
            ' 3rd phase brake, from bits 5 and 4.
            usrMode.BrakeSetting_Update(fileValue, RalsanexForm.ComboBoxCW3rdPhaseBrake)
            '4thPhaseBrake 
            fileValue = CUInt(Convert.ToInt32(settingName.Substring(6, 2), 2))
            ' 4th phase brake, from bits 7 and 6.
            usrMode.BrakeSetting_Update(fileValue, RalsanexForm.ComboBoxCW4thPhaseBrake)
            '5thPhaseBrake 
            fileValue = CUInt(Convert.ToInt32(settingName.Substring(4, 2), 2))
            ' 5th phase brake, from bits 9 and 8.
            usrMode.BrakeSetting_Update(fileValue, RalsanexForm.ComboBoxCW5thPhaseBrake)
            '6thPhaseBrake 
            fileValue = CUInt(Convert.ToInt32(settingName.Substring(2, 2), 2))
            ' 6th phase brake, from bits 11 and 10.
            usrMode.BrakeSetting_Update(fileValue, RalsanexForm.ComboBoxCW6thPhaseBrake)
            '7thPhaseBrake
            fileValue = CUInt(Convert.ToInt32(settingName.Substring(0, 2), 2))
            ' 7th phase brake, from the leftmost pair.
            usrMode.BrakeSetting_Update(fileValue, RalsanexForm.ComboBoxCW7thPhaseBrake)

            '各項目の値をiniファイルより読込む
            settingName = GetKeyValue("CLOCKWISE", "WaitCondition", filePath)
            ' Same layout. These bits set the wait condition combo boxes; the wait times
            ' themselves are read later from the per-phase WaitCondition keys.
            fileValue = CUInt(Convert.ToInt32(settingName, 16))
            ' Only the mode combo boxes change in this block. The NumericUpDownCW WaitCondition
            ' controls are filled much later, after the condition types, angles, currents and
            ' SetCWConditionMaxSetting.
            settingName = Convert.ToString(fileValue, 2)
            ' This uses the same fourteen-character padding. Example: WaitCondition hex 5 is
            ' binary 101, which gives the 1st phase 01 (1), the 2nd 01 (1) and the others 0.
            settingName = settingName.PadLeft(14, "0"c)
            '1stWaitCondition
            fileValue = CUInt(Convert.ToInt32(settingName.Substring(12, 2), 2))
            ' The 1st phase wait combo gets the lowest pair.
            usrMode.WaitConditionSetting_Update(fileValue, RalsanexForm.ComboBoxCW1stWaitCondition)
            '2ndWaitCondition 
            fileValue = CUInt(Convert.ToInt32(settingName.Substring(10, 2), 2))
            ' 2nd phase wait combo, from bits 3 and 2.
            usrMode.WaitConditionSetting_Update(fileValue, RalsanexForm.ComboBoxCW2ndWaitCondition)
            '3rdWaitCondition 
            fileValue = CUInt(Convert.ToInt32(settingName.Substring(8, 2), 2))
            ' 3rd phase wait combo, from bits 5 and 4.
            usrMode.WaitConditionSetting_Update(fileValue, RalsanexForm.ComboBoxCW3rdWaitCondition)
            '4thWaitCondition 
            fileValue = CUInt(Convert.ToInt32(settingName.Substring(6, 2), 2))
            ' 4th phase wait combo, from bits 7 and 6.
            usrMode.WaitConditionSetting_Update(fileValue, RalsanexForm.ComboBoxCW4thWaitCondition)
            '5thWaitCondition 
            fileValue = CUInt(Convert.ToInt32(settingName.Substring(4, 2), 2))
            ' 5th phase wait combo, from bits 9 and 8.
            usrMode.WaitConditionSetting_Update(fileValue, RalsanexForm.ComboBoxCW5thWaitCondition)
            '6thWaitCondition 
            fileValue = CUInt(Convert.ToInt32(settingName.Substring(2, 2), 2))
            ' 6th phase wait combo, from bits 11 and 10.
            usrMode.WaitConditionSetting_Update(fileValue, RalsanexForm.ComboBoxCW6thWaitCondition)
            '7thWaitCondition 
            fileValue = CUInt(Convert.ToInt32(settingName.Substring(0, 2), 2))
            ' 7th phase wait combo, from bits 13 and 12.
            usrMode.WaitConditionSetting_Update(fileValue, RalsanexForm.ComboBoxCW7thWaitCondition)

            '各項目の値をiniファイルより読込む
            settingName = GetKeyValue("CLOCKWISE", "LastPhaseStatus", filePath)
            ' LastPhaseStatus uses the same layout.
            fileValue = CUInt(Convert.ToInt32(settingName, 16))
            ' The hex parse runs before the check boxes are cleared. A malformed LastPhaseStatus
            ' therefore throws with the previous last-phase boxes untouched.
            settingName = Convert.ToString(fileValue, 2)
            ' The padded string is complete before the clearing starts, so the clears cannot
            ' affect which pairs are read.
            settingName = settingName.PadLeft(14, "0"c)
            'LastPhaseStatus項目に設定を反映する前に
            '1st～6thのLastPhaseStatusをOFFとする。
            RalsanexForm.CheckBoxCW1stLastPhase.Checked = False
            ' The clearing finishes before the first LastPhaseSetting_Update call. No update made
            ' in this block is undone by a later clear.
            RalsanexForm.CheckBoxCW2ndLastPhase.Checked = False
            RalsanexForm.CheckBoxCW3rdLastPhase.Checked = False
            RalsanexForm.CheckBoxCW4thLastPhase.Checked = False
            RalsanexForm.CheckBoxCW5thLastPhase.Checked = False
            RalsanexForm.CheckBoxCW6thLastPhase.Checked = False
            '1stLastPhaseStatus 
            fileValue = CUInt(Convert.ToInt32(settingName.Substring(12, 2), 2))
            ' The 1st phase last-phase box is updated from the lowest pair, after being cleared
            ' above.
            usrMode.LastPhaseSetting_Update(fileValue, RalsanexForm.CheckBoxCW1stLastPhase)
            '2ndLastPhaseStatus
            fileValue = CUInt(Convert.ToInt32(settingName.Substring(10, 2), 2))
            ' 2nd phase, from bits 3 and 2.
            usrMode.LastPhaseSetting_Update(fileValue, RalsanexForm.CheckBoxCW2ndLastPhase)
            '3rdLastPhaseStatus 
            fileValue = CUInt(Convert.ToInt32(settingName.Substring(8, 2), 2))
            ' 3rd phase, from bits 5 and 4.
            usrMode.LastPhaseSetting_Update(fileValue, RalsanexForm.CheckBoxCW3rdLastPhase)
            '4thLastPhaseStatus 
            fileValue = CUInt(Convert.ToInt32(settingName.Substring(6, 2), 2))
            ' 4th phase, from bits 7 and 6.
            usrMode.LastPhaseSetting_Update(fileValue, RalsanexForm.CheckBoxCW4thLastPhase)
            '5thLastPhaseStatus 
            fileValue = CUInt(Convert.ToInt32(settingName.Substring(4, 2), 2))
            ' 5th phase, from bits 9 and 8.
            usrMode.LastPhaseSetting_Update(fileValue, RalsanexForm.CheckBoxCW5thLastPhase)
            '6thLastPhaseStatus
            fileValue = CUInt(Convert.ToInt32(settingName.Substring(2, 2), 2))
            ' 6th phase, from bits 11 and 10. This is the last box that was cleared first.
            usrMode.LastPhaseSetting_Update(fileValue, RalsanexForm.CheckBoxCW6thLastPhase)
            '7thLastPhaseStatus 
            fileValue = CUInt(Convert.ToInt32(settingName.Substring(0, 2), 2))
            ' The 7th last-phase box is not in the clearing list. Until this call runs, it shows
            ' whatever state it had before the load.
            usrMode.LastPhaseSetting_Update(fileValue, RalsanexForm.CheckBoxCW7thLastPhase)

            ' The raw speed limits are reloaded from MAXMIN only when G_bRecievFlag is False. When
            ' it is True, the speed steps below use the G_SpeedMinData and G_SpeedMaxData already
            ' held in UserMode, and dGearRatioSet keeps the value it got at its declaration.
            If RalsanexForm.G_bRecievFlag = False Then
                ' This repeats the assignment made at the declaration, re-reading the shared ratio
                ' just before the raw limits are loaded.
                dGearRatioSet = G_dGearRationFile

                ' The keys are read per phase as a MIN and then a MAX. The last argument passed to
                ' GetKeyValueUIntger is 40 for every MIN key and 100 for every MAX key. The raw
                ' figures go to G_SpeedMinData and G_SpeedMaxData, not to any control.
                UserMode.G_SpeedMinData.ui1stSpeed = GetKeyValueUIntger("MAXMIN", "1stSpeedMIN", filePath, 40)
                ' The 1st phase maximum is read right after its minimum. Nothing in this block
                ' compares the two.
                UserMode.G_SpeedMaxData.ui1stSpeed = GetKeyValueUIntger("MAXMIN", "1stSpeedMAX", filePath, 100)
                UserMode.G_SpeedMinData.ui2ndSpeed = GetKeyValueUIntger("MAXMIN", "2ndSpeedMIN", filePath, 40)
                UserMode.G_SpeedMaxData.ui2ndSpeed = GetKeyValueUIntger("MAXMIN", "2ndSpeedMAX", filePath, 100)
                UserMode.G_SpeedMinData.ui3rdSpeed = GetKeyValueUIntger("MAXMIN", "3rdSpeedMIN", filePath, 40)
                UserMode.G_SpeedMaxData.ui3rdSpeed = GetKeyValueUIntger("MAXMIN", "3rdSpeedMAX", filePath, 100)
                UserMode.G_SpeedMinData.ui4thSpeed = GetKeyValueUIntger("MAXMIN", "4thSpeedMIN", filePath, 40)
                UserMode.G_SpeedMaxData.ui4thSpeed = GetKeyValueUIntger("MAXMIN", "4thSpeedMAX", filePath, 100)
                UserMode.G_SpeedMinData.ui5thSpeed = GetKeyValueUIntger("MAXMIN", "5thSpeedMIN", filePath, 40)
                UserMode.G_SpeedMaxData.ui5thSpeed = GetKeyValueUIntger("MAXMIN", "5thSpeedMAX", filePath, 100)
                UserMode.G_SpeedMinData.ui6thSpeed = GetKeyValueUIntger("MAXMIN", "6thSpeedMIN", filePath, 40)
                UserMode.G_SpeedMaxData.ui6thSpeed = GetKeyValueUIntger("MAXMIN", "6thSpeedMAX", filePath, 100)
                ' 7th phase minimum. The 7th phase has the same pair of keys and the same two last
                ' arguments as the other phases.
                UserMode.G_SpeedMinData.ui7thSpeed = GetKeyValueUIntger("MAXMIN", "7thSpeedMIN", filePath, 40)
                ' After this the raw data fields are final for the call. Every rounded limit below
                ' is derived from them.
                UserMode.G_SpeedMaxData.ui7thSpeed = GetKeyValueUIntger("MAXMIN", "7thSpeedMAX", filePath, 100)
            End If

            '1stSpeedMIN
            ui1stSpeedMin = CType((CommonLib.ToRoundIncrement(usrMode.GetSpeedMin(UserMode.G_SpeedMinData.ui1stSpeed, dGearRatioSet), UserMode.G_uiRotationCount)), UInteger)
            ' Minimum is set before Maximum. NumericUpDown keeps Minimum <= Maximum by moving the
            ' other limit: a Minimum above the old Maximum raises Maximum, and a Maximum below the
            ' new Minimum pulls Minimum down to it. If GetSpeedMax returns less than the minimum,
            ' the control ends with both limits at that maximum while G_SpeedMin still holds the
            ' larger figure. Either change also clamps the control's current Value into range.
            RalsanexForm.NumericUpDownCW1stSpeed.Minimum = CType(ui1stSpeedMin, Decimal)
            ' G_SpeedMin and G_SpeedMax hold the rounded limits put on the control. G_SpeedMinData
            ' and G_SpeedMaxData keep the raw MAXMIN figures they are derived from.
            UserMode.G_SpeedMin.ui1stSpeed = ui1stSpeedMin
            '1stSpeedMAX
            ui1stSpeedMax = CType((CommonLib.ToRoundIncrement(usrMode.GetSpeedMax(UserMode.G_SpeedMaxData.ui1stSpeed, ui1stSpeedMin, dGearRatioSet), UserMode.G_uiRotationCount)), UInteger)
            ' Worked case: the control was left with a range of 0 to 100, and this load gives
            ' Minimum 150 and Maximum 300. Setting Minimum first drags Maximum up to 150. This
            ' assignment then sets 300, leaving a range of 150 to 300.
            RalsanexForm.NumericUpDownCW1stSpeed.Maximum = CType(ui1stSpeedMax, Decimal)
            ' G_SpeedMax receives the local figure rather than the control's Maximum. It keeps
            ' what GetSpeedMax produced even if the control had to adjust its limits.
            UserMode.G_SpeedMax.ui1stSpeed = ui1stSpeedMax
            '1stSpeedIncrement
            RalsanexForm.NumericUpDownCW1stSpeed.Increment = CType(UserMode.G_uiRotationStep, Decimal)

            '2ndSpeedMIN
            ui2ndSpeedMin = CType((CommonLib.ToRoundIncrement(usrMode.GetSpeedMin(UserMode.G_SpeedMinData.ui2ndSpeed, dGearRatioSet), UserMode.G_uiRotationCount)), UInteger)
            ' The 2nd phase follows the same order: Minimum, then G_SpeedMin, then the maximum
            ' computed with that minimum, then the increment.
            RalsanexForm.NumericUpDownCW2ndSpeed.Minimum = CType(ui2ndSpeedMin, Decimal)
            ' G_SpeedMin for the 2nd phase gets the rounded minimum that was just put on the
            ' control.
            UserMode.G_SpeedMin.ui2ndSpeed = ui2ndSpeedMin
            '2ndSpeedMAX
            ui2ndSpeedMax = CType((CommonLib.ToRoundIncrement(usrMode.GetSpeedMax(UserMode.G_SpeedMaxData.ui2ndSpeed, ui2ndSpeedMin, dGearRatioSet), UserMode.G_uiRotationCount)), UInteger)
            ' The 2nd maximum comes from G_SpeedMaxData, the 2nd minimum and the gear ratio,
            ' rounded to G_uiRotationCount.
            RalsanexForm.NumericUpDownCW2ndSpeed.Maximum = CType(ui2ndSpeedMax, Decimal)
            ' G_SpeedMax for the 2nd phase stores the rounded maximum.
            UserMode.G_SpeedMax.ui2ndSpeed = ui2ndSpeedMax
            '2ndSpeedIncrement
            RalsanexForm.NumericUpDownCW2ndSpeed.Increment = CType(UserMode.G_uiRotationStep, Decimal)

            '3rdSpeedMIN
            ui3rdSpeedMin = CType((CommonLib.ToRoundIncrement(usrMode.GetSpeedMin(UserMode.G_SpeedMinData.ui3rdSpeed, dGearRatioSet), UserMode.G_uiRotationCount)), UInteger)
            ' 3rd phase limits, in the same Minimum-before-Maximum order.
            RalsanexForm.NumericUpDownCW3rdSpeed.Minimum = CType(ui3rdSpeedMin, Decimal)
            UserMode.G_SpeedMin.ui3rdSpeed = ui3rdSpeedMin
            '3rdSpeedMAX
            ui3rdSpeedMax = CType((CommonLib.ToRoundIncrement(usrMode.GetSpeedMax(UserMode.G_SpeedMaxData.ui3rdSpeed, ui3rdSpeedMin, dGearRatioSet), UserMode.G_uiRotationCount)), UInteger)
            ' The 3rd phase maximum is placed on the control after its minimum.
            RalsanexForm.NumericUpDownCW3rdSpeed.Maximum = CType(ui3rdSpeedMax, Decimal)
            UserMode.G_SpeedMax.ui3rdSpeed = ui3rdSpeedMax
            '3rdSpeedIncrement
            RalsanexForm.NumericUpDownCW3rdSpeed.Increment = CType(UserMode.G_uiRotationStep, Decimal)

            '4thSpeedMIN
            ui4thSpeedMin = CType((CommonLib.ToRoundIncrement(usrMode.GetSpeedMin(UserMode.G_SpeedMinData.ui4thSpeed, dGearRatioSet), UserMode.G_uiRotationCount)), UInteger)
            ' 4th phase limits. Each phase reads only its own raw fields, so one phase's figures
            ' cannot change another's.
            RalsanexForm.NumericUpDownCW4thSpeed.Minimum = CType(ui4thSpeedMin, Decimal)
            UserMode.G_SpeedMin.ui4thSpeed = ui4thSpeedMin
            '4thSpeedMAX
            ui4thSpeedMax = CType((CommonLib.ToRoundIncrement(usrMode.GetSpeedMax(UserMode.G_SpeedMaxData.ui4thSpeed, ui4thSpeedMin, dGearRatioSet), UserMode.G_uiRotationCount)), UInteger)
            ' The 4th phase maximum is placed on the control.
            RalsanexForm.NumericUpDownCW4thSpeed.Maximum = CType(ui4thSpeedMax, Decimal)
            UserMode.G_SpeedMax.ui4thSpeed = ui4thSpeedMax
            '4thSpeedIncrement
            RalsanexForm.NumericUpDownCW4thSpeed.Increment = CType(UserMode.G_uiRotationStep, Decimal)

            '5thSpeedMIN
            ui5thSpeedMin = CType((CommonLib.ToRoundIncrement(usrMode.GetSpeedMin(UserMode.G_SpeedMinData.ui5thSpeed, dGearRatioSet), UserMode.G_uiRotationCount)), UInteger)
            ' 5th phase limits.
            RalsanexForm.NumericUpDownCW5thSpeed.Minimum = CType(ui5thSpeedMin, Decimal)
            UserMode.G_SpeedMin.ui5thSpeed = ui5thSpeedMin
            '5thSpeedMAX
            ui5thSpeedMax = CType((CommonLib.ToRoundIncrement(usrMode.GetSpeedMax(UserMode.G_SpeedMaxData.ui5thSpeed, ui5thSpeedMin, dGearRatioSet), UserMode.G_uiRotationCount)), UInteger)
            ' The 5th phase maximum is placed on the control.
            RalsanexForm.NumericUpDownCW5thSpeed.Maximum = CType(ui5thSpeedMax, Decimal)
            UserMode.G_SpeedMax.ui5thSpeed = ui5thSpeedMax
            '5thSpeedIncrement
            RalsanexForm.NumericUpDownCW5thSpeed.Increment = CType(UserMode.G_uiRotationStep, Decimal)

            '6thSpeedMIN
            ui6thSpeedMin = CType((CommonLib.ToRoundIncrement(usrMode.GetSpeedMin(UserMode.G_SpeedMinData.ui6thSpeed, dGearRatioSet), UserMode.G_uiRotationCount)), UInteger)
            ' 6th phase limits.
            RalsanexForm.NumericUpDownCW6thSpeed.Minimum = CType(ui6thSpeedMin, Decimal)
            UserMode.G_SpeedMin.ui6thSpeed = ui6thSpeedMin
            '6thSpeedMAX
            ui6thSpeedMax = CType((CommonLib.ToRoundIncrement(usrMode.GetSpeedMax(UserMode.G_SpeedMaxData.ui6thSpeed, ui6thSpeedMin, dGearRatioSet), UserMode.G_uiRotationCount)), UInteger)
            ' The 6th phase maximum is placed on the control.
            RalsanexForm.NumericUpDownCW6thSpeed.Maximum = CType(ui6thSpeedMax, Decimal)
            UserMode.G_SpeedMax.ui6thSpeed = ui6thSpeedMax
            '6thSpeedIncrement
            RalsanexForm.NumericUpDownCW6thSpeed.Increment = CType(UserMode.G_uiRotationStep, Decimal)

            '7thSpeedMIN
            ui7thSpeedMin = CType((CommonLib.ToRoundIncrement(usrMode.GetSpeedMin(UserMode.G_SpeedMinData.ui7thSpeed, dGearRatioSet), UserMode.G_uiRotationCount)), UInteger)
            ' 7th phase limits, the last of the seven speed controls.
            RalsanexForm.NumericUpDownCW7thSpeed.Minimum = CType(ui7thSpeedMin, Decimal)
            UserMode.G_SpeedMin.ui7thSpeed = ui7thSpeedMin
            '7thSpeedMAX
            ui7thSpeedMax = CType((CommonLib.ToRoundIncrement(usrMode.GetSpeedMax(UserMode.G_SpeedMaxData.ui7thSpeed, ui7thSpeedMin, dGearRatioSet), UserMode.G_uiRotationCount)), UInteger)
            ' The 7th phase maximum is placed on the control. From here on, all seven speed
            ' controls have the ranges that GetSpeedDisp2 reads next.
            RalsanexForm.NumericUpDownCW7thSpeed.Maximum = CType(ui7thSpeedMax, Decimal)
            ' G_SpeedMax for the 7th phase. The G_SpeedMin and G_SpeedMax structures are complete
            ' after this.
            UserMode.G_SpeedMax.ui7thSpeed = ui7thSpeedMax
            '7thSpeedIncrement
            RalsanexForm.NumericUpDownCW7thSpeed.Increment = CType(UserMode.G_uiRotationStep, Decimal)

            '1stAngleMAX
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "1stAngleMAX", filePath, 0)
            ' The MAXMIN maxima read in this block cap the mask time, slow start, angle/time,
            ' current, wait and error values further down, so this block must run before them.
            ' ui1stErrorConditionTypeCW is only a scratch holder here for every MAXMIN read,
            ' whatever phase the key belongs to. Angle maxima are stored as read. Time, current
            ' and slow-start maxima go through GetTimeValue, GetCurrentValue and GetSlowStartValue
            ' with 0 as the second argument, while the angle/time step later passes the phase
            ' maximum in that position.
            UserMode.G_AngleMax.ui1stAngle = ui1stErrorConditionTypeCW

            '1stTimeMAX
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "1stTimeMAX", filePath, 0)
            ' G_TimeMax for the phase later does two jobs. It caps the over and under error times,
            ' and it is passed to GetTimeValue and ConvertAngleToTime in the angle/time step.
            UserMode.G_TimeMax.d1stTime = usrMode.GetTimeValue(ui1stErrorConditionTypeCW, 0)

            '1stCurrentMAX
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "1stCurrentMAX", filePath, 0)
            ' G_CurrentMax for the phase caps the loaded current, both error currents and the init
            ' currents. It also becomes the error current controls' Maximum.
            UserMode.G_CurrentMax.d1stCurrent = usrMode.GetCurrentValue(ui1stErrorConditionTypeCW, 0)

            '1stSlowStartMAX
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "1stSlowStartTimeMAX", filePath, 0)
            ' The slow-start maximum caps both the loaded and the init slow-start values, and it
            ' becomes the slow-start control's Maximum.
            UserMode.G_SlowStartMax.d1stTime = usrMode.GetSlowStartValue(ui1stErrorConditionTypeCW, 0)

            '1stSlowStartMIN
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "1stSlowStartTimeMIN", filePath, 0)
            ' The slow-start minimum is used only as the control's Minimum further down. It is not
            ' compared with the maximum at this point.
            UserMode.G_SlowStartMin.d1stTime = usrMode.GetSlowStartValue(ui1stErrorConditionTypeCW, 0)

            '1stCurrentMaskTimeMAX
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "1stCurrentMaskTimeMAX", filePath, 0)
            ' This figure is stored as G_CurrentMaskTimeMax. It caps both G_MaskTimeCW and
            ' G_InitMaskTimeCW, and it becomes the mask-time control's Maximum.
            UserMode.G_CurrentMaskTimeMax.d1stTime = usrMode.GetTimeValue(ui1stErrorConditionTypeCW, 0)

            '1stWaitConditionMAX
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "1stWaitConditionMAX", filePath, 0)
            ' G_WaitConditionTimeMax caps the loaded and init wait times and becomes the wait
            ' control's Maximum.
            UserMode.G_WaitConditionTimeMax.d1stTime = usrMode.GetTimeValue(ui1stErrorConditionTypeCW, 0)

            '2ndAngleMAX
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "2ndAngleMAX", filePath, 0)
            ' The 2nd phase reads the same seven MAXMIN keys in the same order as the 1st: angle,
            ' time, current, slow-start max, slow-start min, mask time and wait. That makes 49
            ' keys across the seven phases.
            UserMode.G_AngleMax.ui2ndAngle = ui1stErrorConditionTypeCW

            '2ndTimeMAX
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "2ndTimeMAX", filePath, 0)
            ' 2nd phase time maximum, passed through GetTimeValue with 0 as the second argument.
            UserMode.G_TimeMax.d2ndTime = usrMode.GetTimeValue(ui1stErrorConditionTypeCW, 0)

            '2ndCurrentMAX
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "2ndCurrentMAX", filePath, 0)
            ' 2nd phase current maximum, passed through GetCurrentValue.
            UserMode.G_CurrentMax.d2ndCurrent = usrMode.GetCurrentValue(ui1stErrorConditionTypeCW, 0)

            '2ndSlowStartMAX
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "2ndSlowStartTimeMAX", filePath, 0)
            ' 2nd phase slow-start maximum.
            UserMode.G_SlowStartMax.d2ndTime = usrMode.GetSlowStartValue(ui1stErrorConditionTypeCW, 0)

            '2ndSlowStartMIN
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "2ndSlowStartTimeMIN", filePath, 0)
            ' 2nd phase slow-start minimum.
            UserMode.G_SlowStartMin.d2ndTime = usrMode.GetSlowStartValue(ui1stErrorConditionTypeCW, 0)

            '2ndCurrentMaskTimeMAX
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "2ndCurrentMaskTimeMAX", filePath, 0)
            ' 2nd phase mask time maximum.
            UserMode.G_CurrentMaskTimeMax.d2ndTime = usrMode.GetTimeValue(ui1stErrorConditionTypeCW, 0)

            '2ndWaitConditionMAX
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "2ndWaitConditionMAX", filePath, 0)
            ' 2nd phase wait maximum.
            UserMode.G_WaitConditionTimeMax.d2ndTime = usrMode.GetTimeValue(ui1stErrorConditionTypeCW, 0)

            '3rdAngleMAX
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "3rdAngleMAX", filePath, 0)
            ' 3rd phase maxima begin. The angle is stored without any conversion, exactly as read.
            UserMode.G_AngleMax.ui3rdAngle = ui1stErrorConditionTypeCW

            '3rdTimeMAX
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "3rdTimeMAX", filePath, 0)
            UserMode.G_TimeMax.d3rdTime = usrMode.GetTimeValue(ui1stErrorConditionTypeCW, 0)

            '3rdCurrentMAX
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "3rdCurrentMAX", filePath, 0)
            UserMode.G_CurrentMax.d3rdCurrent = usrMode.GetCurrentValue(ui1stErrorConditionTypeCW, 0)

            '3rdSlowStartMAX
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "3rdSlowStartTimeMAX", filePath, 0)
            UserMode.G_SlowStartMax.d3rdTime = usrMode.GetSlowStartValue(ui1stErrorConditionTypeCW, 0)

            '3rdSlowStartMIN
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "3rdSlowStartTimeMIN", filePath, 0)
            UserMode.G_SlowStartMin.d3rdTime = usrMode.GetSlowStartValue(ui1stErrorConditionTypeCW, 0)

            '3rdCurrentMaskTimeMAX
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "3rdCurrentMaskTimeMAX", filePath, 0)
            UserMode.G_CurrentMaskTimeMax.d3rdTime = usrMode.GetTimeValue(ui1stErrorConditionTypeCW, 0)

            '3rdWaitConditionMAX
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "3rdWaitConditionMAX", filePath, 0)
            UserMode.G_WaitConditionTimeMax.d3rdTime = usrMode.GetTimeValue(ui1stErrorConditionTypeCW, 0)

            '4thAngleMAX
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "4thAngleMAX", filePath, 0)
            ' 4th phase maxima begin, in the same seven-key order.
            UserMode.G_AngleMax.ui4thAngle = ui1stErrorConditionTypeCW

            '4thTimeMAX
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "4thTimeMAX", filePath, 0)
            UserMode.G_TimeMax.d4thTime = usrMode.GetTimeValue(ui1stErrorConditionTypeCW, 0)

            '4thCurrentMAX
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "4thCurrentMAX", filePath, 0)
            UserMode.G_CurrentMax.d4thCurrent = usrMode.GetCurrentValue(ui1stErrorConditionTypeCW, 0)

            '4thSlowStartMAX
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "4thSlowStartTimeMAX", filePath, 0)
            UserMode.G_SlowStartMax.d4thTime = usrMode.GetSlowStartValue(ui1stErrorConditionTypeCW, 0)

            '4thSlowStartMIN
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "4thSlowStartTimeMIN", filePath, 0)
            UserMode.G_SlowStartMin.d4thTime = usrMode.GetSlowStartValue(ui1stErrorConditionTypeCW, 0)

            '4thCurrentMaskTimeMAX
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "4thCurrentMaskTimeMAX", filePath, 0)
            UserMode.G_CurrentMaskTimeMax.d4thTime = usrMode.GetTimeValue(ui1stErrorConditionTypeCW, 0)

            '4thWaitConditionMAX
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "4thWaitConditionMAX", filePath, 0)
            UserMode.G_WaitConditionTimeMax.d4thTime = usrMode.GetTimeValue(ui1stErrorConditionTypeCW, 0)

            '5thAngleMAX
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "5thAngleMAX", filePath, 0)
            ' 5th phase maxima begin.
            UserMode.G_AngleMax.ui5thAngle = ui1stErrorConditionTypeCW

            '5thTimeMAX
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "5thTimeMAX", filePath, 0)
            UserMode.G_TimeMax.d5thTime = usrMode.GetTimeValue(ui1stErrorConditionTypeCW, 0)

            '5thCurrentMAX
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "5thCurrentMAX", filePath, 0)
            UserMode.G_CurrentMax.d5thCurrent = usrMode.GetCurrentValue(ui1stErrorConditionTypeCW, 0)

            '5thSlowStartMAX
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "5thSlowStartTimeMAX", filePath, 0)
            UserMode.G_SlowStartMax.d5thTime = usrMode.GetSlowStartValue(ui1stErrorConditionTypeCW, 0)

            '5thSlowStartMIN
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "5thSlowStartTimeMIN", filePath, 0)
            UserMode.G_SlowStartMin.d5thTime = usrMode.GetSlowStartValue(ui1stErrorConditionTypeCW, 0)

            '5thCurrentMaskTimeMAX
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "5thCurrentMaskTimeMAX", filePath, 0)
            UserMode.G_CurrentMaskTimeMax.d5thTime = usrMode.GetTimeValue(ui1stErrorConditionTypeCW, 0)

            '5thWaitConditionMAX
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "5thWaitConditionMAX", filePath, 0)
            UserMode.G_WaitConditionTimeMax.d5thTime = usrMode.GetTimeValue(ui1stErrorConditionTypeCW, 0)

            '6thAngleMAX
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "6thAngleMAX", filePath, 0)
            ' 6th phase maxima begin.
            UserMode.G_AngleMax.ui6thAngle = ui1stErrorConditionTypeCW

            '6thTimeMAX
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "6thTimeMAX", filePath, 0)
            UserMode.G_TimeMax.d6thTime = usrMode.GetTimeValue(ui1stErrorConditionTypeCW, 0)

            '6thCurrentMAX
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "6thCurrentMAX", filePath, 0)
            UserMode.G_CurrentMax.d6thCurrent = usrMode.GetCurrentValue(ui1stErrorConditionTypeCW, 0)

            '6thSlowStartMAX
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "6thSlowStartTimeMAX", filePath, 0)
            UserMode.G_SlowStartMax.d6thTime = usrMode.GetSlowStartValue(ui1stErrorConditionTypeCW, 0)

            '6thSlowStartMIN
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "6thSlowStartTimeMIN", filePath, 0)
            UserMode.G_SlowStartMin.d6thTime = usrMode.GetSlowStartValue(ui1stErrorConditionTypeCW, 0)

            '6thCurrentMaskTimeMAX
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "6thCurrentMaskTimeMAX", filePath, 0)
            UserMode.G_CurrentMaskTimeMax.d6thTime = usrMode.GetTimeValue(ui1stErrorConditionTypeCW, 0)

            '6thWaitConditionMAX
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "6thWaitConditionMAX", filePath, 0)
            UserMode.G_WaitConditionTimeMax.d6thTime = usrMode.GetTimeValue(ui1stErrorConditionTypeCW, 0)

            '7thAngleMAX
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "7thAngleMAX", filePath, 0)
            ' 7th phase maxima begin. The raw angle maximum becomes G_AngleMax.ui7thAngle.
            UserMode.G_AngleMax.ui7thAngle = ui1stErrorConditionTypeCW

            '7thTimeMAX
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "7thTimeMAX", filePath, 0)
            ' 7th phase time maximum.
            UserMode.G_TimeMax.d7thTime = usrMode.GetTimeValue(ui1stErrorConditionTypeCW, 0)

            '7thCurrentMAX
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "7thCurrentMAX", filePath, 0)
            ' 7th phase current maximum.
            UserMode.G_CurrentMax.d7thCurrent = usrMode.GetCurrentValue(ui1stErrorConditionTypeCW, 0)

            '7thSlowStartMAX
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "7thSlowStartTimeMAX", filePath, 0)
            ' 7th phase slow-start maximum.
            UserMode.G_SlowStartMax.d7thTime = usrMode.GetSlowStartValue(ui1stErrorConditionTypeCW, 0)

            '7thSlowStartMIN
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "7thSlowStartTimeMIN", filePath, 0)
            ' 7th phase slow-start minimum.
            UserMode.G_SlowStartMin.d7thTime = usrMode.GetSlowStartValue(ui1stErrorConditionTypeCW, 0)

            '7thCurrentMaskTimeMAX
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "7thCurrentMaskTimeMAX", filePath, 0)
            ' 7th phase mask time maximum.
            UserMode.G_CurrentMaskTimeMax.d7thTime = usrMode.GetTimeValue(ui1stErrorConditionTypeCW, 0)

            '7thWaitConditionMAX
            ui1stErrorConditionTypeCW = GetKeyValueUIntger("MAXMIN", "7thWaitConditionMAX", filePath, 0)
            ' After this 7th wait maximum, every cap used later in the method is in place.
            UserMode.G_WaitConditionTimeMax.d7thTime = usrMode.GetTimeValue(ui1stErrorConditionTypeCW, 0)

            '1stSpeedValue
            fileValue = GetKeyValueUIntger("CLOCKWISE", "1stSpeed", filePath, 0)
            ' GetSpeedDisp2 reads the Maximum and Minimum just put on this control, so the limits
            ' must be set before the value is computed.
            uiSetting = CType(usrMode.GetSpeedDisp2(fileValue, CType(RalsanexForm.NumericUpDownCW1stSpeed.Maximum, UInteger), CType(RalsanexForm.NumericUpDownCW1stSpeed.Minimum, UInteger), dGearRatioSet), UInteger)
            ' The displayed speed is rounded on the same G_uiRotationCount grid as its limits.
            ' Example: if GetSpeedDisp2 gives 123 and the grid is 5, ToRoundIncrement decides
            ' whether 120 or 125 is shown.
            dRetTime = CType(CommonLib.ToRoundIncrement(uiSetting, UserMode.G_uiRotationCount), Double)
            ' Value must lie within the Minimum and Maximum set above. NumericUpDown throws
            ' ArgumentOutOfRangeException otherwise, and the Catch then skips everything that
            ' follows.
            RalsanexForm.NumericUpDownCW1stSpeed.Value = CType(dRetTime, Decimal)
            ' Refresh repaints the control at once. It does not change Value or the limits.
            RalsanexForm.NumericUpDownCW1stSpeed.Refresh()
            ' dRetTime is scratch here, not a time: it becomes the displayed speed times the gear
            ' ratio. The product uses the rounded displayed speed, not the raw file value.
            ' Example: ratio 2.5 and speed 123 give 307.5.
            dRetTime = dGearRatioSet * dRetTime

            ' Only the speed bases pass through ToHalfAdjust to 2 places; the angle bases further
            ' down are stored as the raw product.
            dRetTime = CommonLib.ToHalfAdjust(dRetTime, 2)
            ' G_dGearRation_SpeedBaseCW is a field of the form, not of UserMode. Worked case:
            ' ratio 3 and displayed speed 100 give a product of 300 before ToHalfAdjust.
            RalsanexForm.G_dGearRation_SpeedBaseCW.d1stSpeed = dRetTime

            '2ndSpeedValue
            fileValue = GetKeyValueUIntger("CLOCKWISE", "2ndSpeed", filePath, 0)
            ' GetSpeedDisp2 receives the raw file figure and the control's limits, converted from
            ' Decimal to UInteger by rounding to the nearest whole number with ties to even, plus
            ' the gear ratio.
            uiSetting = CType(usrMode.GetSpeedDisp2(fileValue, CType(RalsanexForm.NumericUpDownCW2ndSpeed.Maximum, UInteger), CType(RalsanexForm.NumericUpDownCW2ndSpeed.Minimum, UInteger), dGearRatioSet), UInteger)
            ' The 2nd speed is rounded on the rotation grid, then assigned to the control and
            ' multiplied by the ratio.
            dRetTime = CType(CommonLib.ToRoundIncrement(uiSetting, UserMode.G_uiRotationCount), Double)
            ' This assignment throws ArgumentOutOfRangeException if the rounded 2nd speed lies
            ' outside the range set earlier.
            RalsanexForm.NumericUpDownCW2ndSpeed.Value = CType(dRetTime, Decimal)
            RalsanexForm.NumericUpDownCW2ndSpeed.Refresh()
            ' The 2nd phase product uses the rounded speed just shown. Example: ratio 1.5 and
            ' speed 60 give 90.
            dRetTime = dGearRatioSet * dRetTime

            ' The rounding to two places applies only to this speed base.
            dRetTime = CommonLib.ToHalfAdjust(dRetTime, 2)
            ' 2nd phase speed base, stored on the form.
            RalsanexForm.G_dGearRation_SpeedBaseCW.d2ndSpeed = dRetTime

            '3rdSpeedValue
            fileValue = GetKeyValueUIntger("CLOCKWISE", "3rdSpeed", filePath, 0)
            uiSetting = CType(usrMode.GetSpeedDisp2(fileValue, CType(RalsanexForm.NumericUpDownCW3rdSpeed.Maximum, UInteger), CType(RalsanexForm.NumericUpDownCW3rdSpeed.Minimum, UInteger), dGearRatioSet), UInteger)
            dRetTime = CType(CommonLib.ToRoundIncrement(uiSetting, UserMode.G_uiRotationCount), Double)
            RalsanexForm.NumericUpDownCW3rdSpeed.Value = CType(dRetTime, Decimal)
            RalsanexForm.NumericUpDownCW3rdSpeed.Refresh()
            dRetTime = dGearRatioSet * dRetTime

            dRetTime = CommonLib.ToHalfAdjust(dRetTime, 2)
            ' 3rd phase speed base. Worked case: ratio 0.5 and speed 250 give 125 before
            ' ToHalfAdjust.
            RalsanexForm.G_dGearRation_SpeedBaseCW.d3rdSpeed = dRetTime

            '4thSpeedValue
            fileValue = GetKeyValueUIntger("CLOCKWISE", "4thSpeed", filePath, 0)
            uiSetting = CType(usrMode.GetSpeedDisp2(fileValue, CType(RalsanexForm.NumericUpDownCW4thSpeed.Maximum, UInteger), CType(RalsanexForm.NumericUpDownCW4thSpeed.Minimum, UInteger), dGearRatioSet), UInteger)
            dRetTime = CType(CommonLib.ToRoundIncrement(uiSetting, UserMode.G_uiRotationCount), Double)
            RalsanexForm.NumericUpDownCW4thSpeed.Value = CType(dRetTime, Decimal)
            RalsanexForm.NumericUpDownCW4thSpeed.Refresh()
            dRetTime = dGearRatioSet * dRetTime

            dRetTime = CommonLib.ToHalfAdjust(dRetTime, 2)
            ' 4th phase speed base.
            RalsanexForm.G_dGearRation_SpeedBaseCW.d4thSpeed = dRetTime

            '5thSpeedValue
            fileValue = GetKeyValueUIntger("CLOCKWISE", "5thSpeed", filePath, 0)
            uiSetting = CType(usrMode.GetSpeedDisp2(fileValue, CType(RalsanexForm.NumericUpDownCW5thSpeed.Maximum, UInteger), CType(RalsanexForm.NumericUpDownCW5thSpeed.Minimum, UInteger), dGearRatioSet), UInteger)
            dRetTime = CType(CommonLib.ToRoundIncrement(uiSetting, UserMode.G_uiRotationCount), Double)
            RalsanexForm.NumericUpDownCW5thSpeed.Value = CType(dRetTime, Decimal)
            RalsanexForm.NumericUpDownCW5thSpeed.Refresh()
            dRetTime = dGearRatioSet * dRetTime

            dRetTime = CommonLib.ToHalfAdjust(dRetTime, 2)
            ' 5th phase speed base.
            RalsanexForm.G_dGearRation_SpeedBaseCW.d5thSpeed = dRetTime

            '6thSpeedValue
            fileValue = GetKeyValueUIntger("CLOCKWISE", "6thSpeed", filePath, 0)
            uiSetting = CType(usrMode.GetSpeedDisp2(fileValue, CType(RalsanexForm.NumericUpDownCW6thSpeed.Maximum, UInteger), CType(RalsanexForm.NumericUpDownCW6thSpeed.Minimum, UInteger), dGearRatioSet), UInteger)
            dRetTime = CType(CommonLib.ToRoundIncrement(uiSetting, UserMode.G_uiRotationCount), Double)
            RalsanexForm.NumericUpDownCW6thSpeed.Value = CType(dRetTime, Decimal)
            RalsanexForm.NumericUpDownCW6thSpeed.Refresh()
            dRetTime = dGearRatioSet * dRetTime

            dRetTime = CommonLib.ToHalfAdjust(dRetTime, 2)
            ' 6th phase speed base.
            RalsanexForm.G_dGearRation_SpeedBaseCW.d6thSpeed = dRetTime

            '7thSpeedValue
            fileValue = GetKeyValueUIntger("CLOCKWISE", "7thSpeed", filePath, 0)
            uiSetting = CType(usrMode.GetSpeedDisp2(fileValue, CType(RalsanexForm.NumericUpDownCW7thSpeed.Maximum, UInteger), CType(RalsanexForm.NumericUpDownCW7thSpeed.Minimum, UInteger), dGearRatioSet), UInteger)
            dRetTime = CType(CommonLib.ToRoundIncrement(uiSetting, UserMode.G_uiRotationCount), Double)
            RalsanexForm.NumericUpDownCW7thSpeed.Value = CType(dRetTime, Decimal)
            RalsanexForm.NumericUpDownCW7thSpeed.Refresh()
            dRetTime = dGearRatioSet * dRetTime

            dRetTime = CommonLib.ToHalfAdjust(dRetTime, 2)
            ' 7th phase speed base. All seven speed bases now match the speeds on the controls.
            RalsanexForm.G_dGearRation_SpeedBaseCW.d7thSpeed = dRetTime

            'CurrentMaskTimeValue
            RalsanexForm.NumericUpDownCW1stMaskTime.Increment = CType(UserMode.G_dTimeIncrement, Decimal)
            ' All seven increments are set before any mask Value. The control does not snap Value
            ' to Increment, so the shown figure is exactly what ToRoundIncrement and the cap
            ' produced. Increment rejects a negative value with ArgumentOutOfRangeException, which
            ' would end the load in the Catch.
            RalsanexForm.NumericUpDownCW2ndMaskTime.Increment = CType(UserMode.G_dTimeIncrement, Decimal)
            RalsanexForm.NumericUpDownCW3rdMaskTime.Increment = CType(UserMode.G_dTimeIncrement, Decimal)
            RalsanexForm.NumericUpDownCW4thMaskTime.Increment = CType(UserMode.G_dTimeIncrement, Decimal)
            RalsanexForm.NumericUpDownCW5thMaskTime.Increment = CType(UserMode.G_dTimeIncrement, Decimal)
            RalsanexForm.NumericUpDownCW6thMaskTime.Increment = CType(UserMode.G_dTimeIncrement, Decimal)
            ' This is the last mask increment. The file values are read only after all seven are
            ' set.
            RalsanexForm.NumericUpDownCW7thMaskTime.Increment = CType(UserMode.G_dTimeIncrement, Decimal)

            ' The mask keys are read one phase at a time straight into G_MaskTimeCW, before any
            ' mask control changes. If a read throws partway, the earlier phases' G_MaskTimeCW
            ' fields are updated while all seven mask controls keep their old values.
            fileValue = GetKeyValueUIntger("CLOCKWISE", "1stMaskTime", filePath, 0)
            ' Mask times are stored in the file in thousandths and divided by 1000 with /, which
            ' in VB is floating division: 250 gives 0.25, where \ would give 0. The rounded value
            ' is then capped by Math.Min at the phase's G_CurrentMaskTimeMax, and no lower bound
            ' is applied. Example: 1500 becomes 1.5 before rounding; with a cap of 1.0, anything
            ' ToRoundIncrement returns above 1.0 is stored as 1.0.
            UserMode.G_MaskTimeCW.d1stTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(fileValue / 1000), UserMode.G_dTimeIncrement), UserMode.G_CurrentMaskTimeMax.d1stTime)
            ' 2nd phase mask time. Example: 40 becomes 0.04 before rounding with G_dTimeIncrement.
            fileValue = GetKeyValueUIntger("CLOCKWISE", "2ndMaskTime", filePath, 0)
            UserMode.G_MaskTimeCW.d2ndTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(fileValue / 1000), UserMode.G_dTimeIncrement), UserMode.G_CurrentMaskTimeMax.d2ndTime)
            fileValue = GetKeyValueUIntger("CLOCKWISE", "3rdMaskTime", filePath, 0)
            UserMode.G_MaskTimeCW.d3rdTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(fileValue / 1000), UserMode.G_dTimeIncrement), UserMode.G_CurrentMaskTimeMax.d3rdTime)
            fileValue = GetKeyValueUIntger("CLOCKWISE", "4thMaskTime", filePath, 0)
            UserMode.G_MaskTimeCW.d4thTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(fileValue / 1000), UserMode.G_dTimeIncrement), UserMode.G_CurrentMaskTimeMax.d4thTime)
            fileValue = GetKeyValueUIntger("CLOCKWISE", "5thMaskTime", filePath, 0)
            UserMode.G_MaskTimeCW.d5thTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(fileValue / 1000), UserMode.G_dTimeIncrement), UserMode.G_CurrentMaskTimeMax.d5thTime)
            fileValue = GetKeyValueUIntger("CLOCKWISE", "6thMaskTime", filePath, 0)
            UserMode.G_MaskTimeCW.d6thTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(fileValue / 1000), UserMode.G_dTimeIncrement), UserMode.G_CurrentMaskTimeMax.d6thTime)
            fileValue = GetKeyValueUIntger("CLOCKWISE", "7thMaskTime", filePath, 0)
            ' 7th phase mask time, capped at G_CurrentMaskTimeMax for the 7th phase.
            UserMode.G_MaskTimeCW.d7thTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(fileValue / 1000), UserMode.G_dTimeIncrement), UserMode.G_CurrentMaskTimeMax.d7thTime)

            ' Maximum is first lifted to 9999999999 because the NumericUpDown Value setter throws
            ' when the new value lies outside the control's current range. The Maximum left from
            ' an earlier load may be lower than this file's value. Value goes in next, then the
            ' real cap. Each value was already capped to the same G_CurrentMaskTimeMax above, so
            ' lowering Maximum afterwards does not clip it. Minimum is not touched, so each value
            ' must already be at or above the control's existing Minimum.
            RalsanexForm.NumericUpDownCW1stMaskTime.Maximum = 9999999999D
            ' The Maximum is lifted for each phase in turn, before any Value is assigned.
            RalsanexForm.NumericUpDownCW2ndMaskTime.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW3rdMaskTime.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW4thMaskTime.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW5thMaskTime.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW6thMaskTime.Maximum = 9999999999D
            ' After this, all seven mask controls accept any value up to the lifted limit.
            RalsanexForm.NumericUpDownCW7thMaskTime.Maximum = 9999999999D
            ' The controls get the G_MaskTimeCW figures converted from Double to Decimal, so each
            ' control holds the same number as its UserMode field.
            RalsanexForm.NumericUpDownCW1stMaskTime.Value = CType(UserMode.G_MaskTimeCW.d1stTime, Decimal)
            RalsanexForm.NumericUpDownCW2ndMaskTime.Value = CType(UserMode.G_MaskTimeCW.d2ndTime, Decimal)
            RalsanexForm.NumericUpDownCW3rdMaskTime.Value = CType(UserMode.G_MaskTimeCW.d3rdTime, Decimal)
            RalsanexForm.NumericUpDownCW4thMaskTime.Value = CType(UserMode.G_MaskTimeCW.d4thTime, Decimal)
            RalsanexForm.NumericUpDownCW5thMaskTime.Value = CType(UserMode.G_MaskTimeCW.d5thTime, Decimal)
            RalsanexForm.NumericUpDownCW6thMaskTime.Value = CType(UserMode.G_MaskTimeCW.d6thTime, Decimal)
            ' This is the last mask Value. The per-phase caps go back on next.
            RalsanexForm.NumericUpDownCW7thMaskTime.Value = CType(UserMode.G_MaskTimeCW.d7thTime, Decimal)
            ' Each mask control's Maximum becomes its G_CurrentMaskTimeMax, the same cap applied
            ' to the init mask times below.
            RalsanexForm.NumericUpDownCW1stMaskTime.Maximum = CType(UserMode.G_CurrentMaskTimeMax.d1stTime, Decimal)
            RalsanexForm.NumericUpDownCW2ndMaskTime.Maximum = CType(UserMode.G_CurrentMaskTimeMax.d2ndTime, Decimal)
            RalsanexForm.NumericUpDownCW3rdMaskTime.Maximum = CType(UserMode.G_CurrentMaskTimeMax.d3rdTime, Decimal)
            RalsanexForm.NumericUpDownCW4thMaskTime.Maximum = CType(UserMode.G_CurrentMaskTimeMax.d4thTime, Decimal)
            RalsanexForm.NumericUpDownCW5thMaskTime.Maximum = CType(UserMode.G_CurrentMaskTimeMax.d5thTime, Decimal)
            RalsanexForm.NumericUpDownCW6thMaskTime.Maximum = CType(UserMode.G_CurrentMaskTimeMax.d6thTime, Decimal)
            ' This is the last mask cap.
            RalsanexForm.NumericUpDownCW7thMaskTime.Maximum = CType(UserMode.G_CurrentMaskTimeMax.d7thTime, Decimal)
            ' The repaint comes after all three passes, so each control is drawn once with its
            ' final value and range.
            RalsanexForm.NumericUpDownCW1stMaskTime.Refresh()
            RalsanexForm.NumericUpDownCW2ndMaskTime.Refresh()
            RalsanexForm.NumericUpDownCW3rdMaskTime.Refresh()
            RalsanexForm.NumericUpDownCW4thMaskTime.Refresh()
            RalsanexForm.NumericUpDownCW5thMaskTime.Refresh()
            RalsanexForm.NumericUpDownCW6thMaskTime.Refresh()
            ' Mask controls are done. Slow start follows the same three-pass pattern.
            RalsanexForm.NumericUpDownCW7thMaskTime.Refresh()

            'SlowStartValue
            RalsanexForm.NumericUpDownCW1stSlowstart.Increment = CType(UserMode.G_dSlowStartIncrement, Decimal)
            ' The slow-start spin step is G_dSlowStartIncrement. Like the mask increments, it is
            ' set before any value is assigned.
            RalsanexForm.NumericUpDownCW2ndSlowstart.Increment = CType(UserMode.G_dSlowStartIncrement, Decimal)
            RalsanexForm.NumericUpDownCW3rdSlowstart.Increment = CType(UserMode.G_dSlowStartIncrement, Decimal)
            RalsanexForm.NumericUpDownCW4thSlowstart.Increment = CType(UserMode.G_dSlowStartIncrement, Decimal)
            RalsanexForm.NumericUpDownCW5thSlowstart.Increment = CType(UserMode.G_dSlowStartIncrement, Decimal)
            RalsanexForm.NumericUpDownCW6thSlowstart.Increment = CType(UserMode.G_dSlowStartIncrement, Decimal)
            RalsanexForm.NumericUpDownCW7thSlowstart.Increment = CType(UserMode.G_dSlowStartIncrement, Decimal)

            ' Slow-start keys are thousandths in the file, like the mask times. Example: 300
            ' becomes 0.3 before rounding with G_dSlowStartIncrement and the cap.
            fileValue = GetKeyValueUIntger("CLOCKWISE", "1stSlowStart", filePath, 0)
            ' Slow start uses its own G_dSlowStartIncrement for both rounding and the spin step,
            ' not G_dTimeIncrement, and is capped at G_SlowStartMax.
            UserMode.G_SlowStartTimeCW.d1stTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(fileValue / 1000), UserMode.G_dSlowStartIncrement), UserMode.G_SlowStartMax.d1stTime)
            ' 2nd phase slow start. Each phase has its own cap in G_SlowStartMax.
            fileValue = GetKeyValueUIntger("CLOCKWISE", "2ndSlowStart", filePath, 0)
            UserMode.G_SlowStartTimeCW.d2ndTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(fileValue / 1000), UserMode.G_dSlowStartIncrement), UserMode.G_SlowStartMax.d2ndTime)
            fileValue = GetKeyValueUIntger("CLOCKWISE", "3rdSlowStart", filePath, 0)
            UserMode.G_SlowStartTimeCW.d3rdTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(fileValue / 1000), UserMode.G_dSlowStartIncrement), UserMode.G_SlowStartMax.d3rdTime)
            fileValue = GetKeyValueUIntger("CLOCKWISE", "4thSlowStart", filePath, 0)
            UserMode.G_SlowStartTimeCW.d4thTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(fileValue / 1000), UserMode.G_dSlowStartIncrement), UserMode.G_SlowStartMax.d4thTime)
            fileValue = GetKeyValueUIntger("CLOCKWISE", "5thSlowStart", filePath, 0)
            UserMode.G_SlowStartTimeCW.d5thTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(fileValue / 1000), UserMode.G_dSlowStartIncrement), UserMode.G_SlowStartMax.d5thTime)
            fileValue = GetKeyValueUIntger("CLOCKWISE", "6thSlowStart", filePath, 0)
            UserMode.G_SlowStartTimeCW.d6thTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(fileValue / 1000), UserMode.G_dSlowStartIncrement), UserMode.G_SlowStartMax.d6thTime)
            fileValue = GetKeyValueUIntger("CLOCKWISE", "7thSlowStart", filePath, 0)
            ' 7th phase slow start. G_SlowStartTimeCW is complete after this.
            UserMode.G_SlowStartTimeCW.d7thTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(fileValue / 1000), UserMode.G_dSlowStartIncrement), UserMode.G_SlowStartMax.d7thTime)

            ' Same lift, assign and restore pattern as the mask times, with Minimum added
            ' afterwards.
            RalsanexForm.NumericUpDownCW1stSlowstart.Maximum = 9999999999D
            ' The lifting runs for each phase before any slow-start Value is written.
            RalsanexForm.NumericUpDownCW2ndSlowstart.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW3rdSlowstart.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW4thSlowstart.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW5thSlowstart.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW6thSlowstart.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW7thSlowstart.Maximum = 9999999999D
            ' The values are set while Maximum is lifted and before Minimum changes. Only the
            ' Minimum left from before can reject a value here.
            RalsanexForm.NumericUpDownCW1stSlowstart.Value = CType(UserMode.G_SlowStartTimeCW.d1stTime, Decimal)
            RalsanexForm.NumericUpDownCW2ndSlowstart.Value = CType(UserMode.G_SlowStartTimeCW.d2ndTime, Decimal)
            RalsanexForm.NumericUpDownCW3rdSlowstart.Value = CType(UserMode.G_SlowStartTimeCW.d3rdTime, Decimal)
            RalsanexForm.NumericUpDownCW4thSlowstart.Value = CType(UserMode.G_SlowStartTimeCW.d4thTime, Decimal)
            RalsanexForm.NumericUpDownCW5thSlowstart.Value = CType(UserMode.G_SlowStartTimeCW.d5thTime, Decimal)
            RalsanexForm.NumericUpDownCW6thSlowstart.Value = CType(UserMode.G_SlowStartTimeCW.d6thTime, Decimal)
            ' This is the last slow-start Value.
            RalsanexForm.NumericUpDownCW7thSlowstart.Value = CType(UserMode.G_SlowStartTimeCW.d7thTime, Decimal)
            ' The caps go back from G_SlowStartMax. Each value is already at or below its cap.
            RalsanexForm.NumericUpDownCW1stSlowstart.Maximum = CType(UserMode.G_SlowStartMax.d1stTime, Decimal)
            RalsanexForm.NumericUpDownCW2ndSlowstart.Maximum = CType(UserMode.G_SlowStartMax.d2ndTime, Decimal)
            RalsanexForm.NumericUpDownCW3rdSlowstart.Maximum = CType(UserMode.G_SlowStartMax.d3rdTime, Decimal)
            RalsanexForm.NumericUpDownCW4thSlowstart.Maximum = CType(UserMode.G_SlowStartMax.d4thTime, Decimal)
            RalsanexForm.NumericUpDownCW5thSlowstart.Maximum = CType(UserMode.G_SlowStartMax.d5thTime, Decimal)
            RalsanexForm.NumericUpDownCW6thSlowstart.Maximum = CType(UserMode.G_SlowStartMax.d6thTime, Decimal)
            ' This is the last slow-start cap.
            RalsanexForm.NumericUpDownCW7thSlowstart.Maximum = CType(UserMode.G_SlowStartMax.d7thTime, Decimal)
            ' Minimum is applied last, after Value. If G_SlowStartMin is above the loaded value,
            ' the control raises Value to the minimum while G_SlowStartTimeCW keeps the lower
            ' figure, so control and UserMode field can differ. A minimum above the maximum raises
            ' Maximum to match.
            RalsanexForm.NumericUpDownCW1stSlowstart.Minimum = CType(UserMode.G_SlowStartMin.d1stTime, Decimal)
            ' Each phase's Minimum is its own G_SlowStartMin field, read from MAXMIN above.
            RalsanexForm.NumericUpDownCW2ndSlowstart.Minimum = CType(UserMode.G_SlowStartMin.d2ndTime, Decimal)
            RalsanexForm.NumericUpDownCW3rdSlowstart.Minimum = CType(UserMode.G_SlowStartMin.d3rdTime, Decimal)
            RalsanexForm.NumericUpDownCW4thSlowstart.Minimum = CType(UserMode.G_SlowStartMin.d4thTime, Decimal)
            RalsanexForm.NumericUpDownCW5thSlowstart.Minimum = CType(UserMode.G_SlowStartMin.d5thTime, Decimal)
            RalsanexForm.NumericUpDownCW6thSlowstart.Minimum = CType(UserMode.G_SlowStartMin.d6thTime, Decimal)
            RalsanexForm.NumericUpDownCW7thSlowstart.Minimum = CType(UserMode.G_SlowStartMin.d7thTime, Decimal)
            ' The slow-start repaints come after Minimum, so the control is drawn with any value
            ' raised by that step.
            RalsanexForm.NumericUpDownCW1stSlowstart.Refresh()
            RalsanexForm.NumericUpDownCW2ndSlowstart.Refresh()
            RalsanexForm.NumericUpDownCW3rdSlowstart.Refresh()
            RalsanexForm.NumericUpDownCW4thSlowstart.Refresh()
            RalsanexForm.NumericUpDownCW5thSlowstart.Refresh()
            RalsanexForm.NumericUpDownCW6thSlowstart.Refresh()
            RalsanexForm.NumericUpDownCW7thSlowstart.Refresh()

            '1stPhaseConditionTypeCW
            settingName = GetKeyValue("CLOCKWISE", "1stPhaseConditionType", filePath)
            ' Unlike the bit masks, each phase's condition type is a whole hex value, not a
            ' two-bit slice. The combo text set by PhaseConditionType_Update decides the
            ' angle/time branch and the clutch flags below, so these updates must stay ahead of
            ' both.
            fileValue = CUInt(Convert.ToInt32(settingName, 16))
            ' Example: text 1F parses to 31. That value goes to PhaseConditionType_Update with
            ' both the combo box and its unit label, and the method decides what each shows.
            usrMode.PhaseConditionType_Update(fileValue, RalsanexForm.ComboBoxCW1stCondition, RalsanexForm.LabelCW1stConditionUnit)

            '2ndPhaseConditionTypeCW
            settingName = GetKeyValue("CLOCKWISE", "2ndPhaseConditionType", filePath)
            fileValue = CUInt(Convert.ToInt32(settingName, 16))
            ' 2nd phase condition type, parsed from its own key.
            usrMode.PhaseConditionType_Update(fileValue, RalsanexForm.ComboBoxCW2ndCondition, RalsanexForm.LabelCW2ndConditionUnit)

            '3rdPhaseConditionTypeCW
            settingName = GetKeyValue("CLOCKWISE", "3rdPhaseConditionType", filePath)
            fileValue = CUInt(Convert.ToInt32(settingName, 16))
            ' 3rd phase condition type.
            usrMode.PhaseConditionType_Update(fileValue, RalsanexForm.ComboBoxCW3rdCondition, RalsanexForm.LabelCW3rdConditionUnit)

            '4thPhaseConditionTypeCW
            settingName = GetKeyValue("CLOCKWISE", "4thPhaseConditionType", filePath)
            fileValue = CUInt(Convert.ToInt32(settingName, 16))
            ' 4th phase condition type.
            usrMode.PhaseConditionType_Update(fileValue, RalsanexForm.ComboBoxCW4thCondition, RalsanexForm.LabelCW4thConditionUnit)

            '5thPhaseConditionTypeCW
            settingName = GetKeyValue("CLOCKWISE", "5thPhaseConditionType", filePath)
            fileValue = CUInt(Convert.ToInt32(settingName, 16))
            ' 5th phase condition type.
            usrMode.PhaseConditionType_Update(fileValue, RalsanexForm.ComboBoxCW5thCondition, RalsanexForm.LabelCW5thConditionUnit)

            '6thPhaseConditionTypeCW
            settingName = GetKeyValue("CLOCKWISE", "6thPhaseConditionType", filePath)
            fileValue = CUInt(Convert.ToInt32(settingName, 16))
            ' 6th phase condition type.
            usrMode.PhaseConditionType_Update(fileValue, RalsanexForm.ComboBoxCW6thCondition, RalsanexForm.LabelCW6thConditionUnit)

            '7thPhaseConditionTypeCW
            settingName = GetKeyValue("CLOCKWISE", "7thPhaseConditionType", filePath)
            fileValue = CUInt(Convert.ToInt32(settingName, 16))
            ' 7th phase condition type. All seven combo texts that the later branches read are now
            ' set.
            usrMode.PhaseConditionType_Update(fileValue, RalsanexForm.ComboBoxCW7thCondition, RalsanexForm.LabelCW7thConditionUnit)

            ' The condition maxima are raised here, and nothing before SetCWConditionMaxSetting
            ' lowers them. The angle, time and current values assigned in between therefore cannot
            ' exceed the controls' Maximum. Their Minimum is left as it is.
            RalsanexForm.NumericUpDownCW1stCondition.Maximum = 9999999999D
            ' The Condition controls hold the angle or the time, depending on the branch taken
            ' below.
            RalsanexForm.NumericUpDownCW2ndCondition.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW3rdCondition.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW4thCondition.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW5thCondition.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW6thCondition.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW7thCondition.Maximum = 9999999999D
            ' The Condition2 controls receive the phase currents further down. Their Maximum is
            ' lifted here too, before those currents arrive.
            RalsanexForm.NumericUpDownCW1stCondition2.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW2ndCondition2.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW3rdCondition2.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW4thCondition2.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW5thCondition2.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW6thCondition2.Maximum = 9999999999D
            ' This is the last lift. Fourteen controls are now open upward.
            RalsanexForm.NumericUpDownCW7thCondition2.Maximum = 9999999999D

            '１stAngleTimeValue
            fileValue = GetKeyValueUIntger("CLOCKWISE", "1stAngleTime", filePath, 0)
            ' The text of the condition combo box, set just above from the file, decides how the
            ' stored figure is read. Equal to LIST_ITEM_TIME means it is a time; any other item,
            ' clutch included, means an angle. Equals compares ordinally, so the item text must
            ' match exactly. The other quantity is derived from the speed control's Value, so the
            ' speed values must be loaded before this step. Both the angle and the time are stored
            ' whichever branch runs.
            If (RalsanexForm.ComboBoxCW1stCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME)) Then
                ' In time mode, GetTimeValue receives the raw key and the phase's G_TimeMax, and
                ' its result is the time kept for this phase.
                dRetTime = usrMode.GetTimeValue(fileValue, UserMode.G_TimeMax.d1stTime)
                ' Converting the Decimal speed Value to UInteger rounds to the nearest whole
                ' number with ties to even: 12.5 gives 12 and 13.5 gives 14. The angle maximum is
                ' passed along with the time and the speed.
                fileValue = RalsanexForm.ConvertTimeToAngle(dRetTime, CType(RalsanexForm.NumericUpDownCW1stSpeed.Value, UInteger), UserMode.G_AngleMax.ui1stAngle)
                ' The control shows the value in the unit the condition uses: a time here, an
                ' angle in the other branch.
                RalsanexForm.NumericUpDownCW1stCondition.Value = CType(dRetTime, Decimal)
            Else
                ' In angle mode, GetAngleValue gets the raw key and the angle maximum. Its result
                ' replaces fileValue and is what both the control and G_AngleCW receive.
                fileValue = usrMode.GetAngleValue(fileValue, UserMode.G_AngleMax.ui1stAngle)
                ' ConvertAngleToTime takes the angle, the rounded speed and G_TimeMax. Its result
                ' is the time stored for this phase.
                dRetTime = RalsanexForm.ConvertAngleToTime(fileValue, CType(RalsanexForm.NumericUpDownCW1stSpeed.Value, UInteger), UserMode.G_TimeMax.d1stTime)
                RalsanexForm.NumericUpDownCW1stCondition.Value = CType(fileValue, Decimal)
            End If
            ' After either branch fileValue holds an angle, so G_AngleCW gets an angle in time
            ' mode as well.
            UserMode.G_AngleCW.ui1stAngle = fileValue

            ' The angle base is gear ratio times the stored angle, kept without rounding. Example:
            ' ratio 2.5 and 90 give 225, and ratio 1.5 and 45 give 67.5.
            RalsanexForm.G_dGearRation_AngleBaseCW.d1stAngle = dGearRatioSet * UserMode.G_AngleCW.ui1stAngle
            ' The Before copies are set to the same angle and time as the current fields, so right
            ' after a load the two compare equal.
            UserMode.G_AngleCWBefore.ui1stAngle = fileValue
            ' G_TimeCW gets the time from whichever branch ran.
            UserMode.G_TimeCW.d1stTime = dRetTime
            ' The Before copy of the time equals G_TimeCW right after the load.
            UserMode.G_TimeCWBefore.d1stTime = dRetTime

            '2ndAngleTimeValue
            fileValue = GetKeyValueUIntger("CLOCKWISE", "2ndAngleTime", filePath, 0)
            ' The 2nd phase takes the same branch on ComboBoxCW2ndCondition and uses
            ' NumericUpDownCW2ndSpeed for the conversion.
            If (RalsanexForm.ComboBoxCW2ndCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME)) Then
                ' The 2nd time is capped through GetTimeValue with G_TimeMax for the 2nd phase.
                dRetTime = usrMode.GetTimeValue(fileValue, UserMode.G_TimeMax.d2ndTime)
                ' The 2nd angle is derived from the time and the 2nd speed.
                fileValue = RalsanexForm.ConvertTimeToAngle(dRetTime, CType(RalsanexForm.NumericUpDownCW2ndSpeed.Value, UInteger), UserMode.G_AngleMax.ui2ndAngle)
                RalsanexForm.NumericUpDownCW2ndCondition.Value = CType(dRetTime, Decimal)
            Else
                ' The 2nd angle is taken through GetAngleValue with the 2nd angle maximum.
                fileValue = usrMode.GetAngleValue(fileValue, UserMode.G_AngleMax.ui2ndAngle)
                ' The 2nd time is derived from the angle and the 2nd speed.
                dRetTime = RalsanexForm.ConvertAngleToTime(fileValue, CType(RalsanexForm.NumericUpDownCW2ndSpeed.Value, UInteger), UserMode.G_TimeMax.d2ndTime)
                RalsanexForm.NumericUpDownCW2ndCondition.Value = CType(fileValue, Decimal)
            End If
            ' G_AngleCW receives the angle from either branch.
            UserMode.G_AngleCW.ui2ndAngle = fileValue

            ' Worked case: ratio 2 and angle 100 give an angle base of 200.
            RalsanexForm.G_dGearRation_AngleBaseCW.d2ndAngle = dGearRatioSet * UserMode.G_AngleCW.ui2ndAngle
            UserMode.G_AngleCWBefore.ui2ndAngle = fileValue
            UserMode.G_TimeCW.d2ndTime = dRetTime
            ' The 2nd Before time is set equal to G_TimeCW.
            UserMode.G_TimeCWBefore.d2ndTime = dRetTime

            '3rdAngleTimeValue
            fileValue = GetKeyValueUIntger("CLOCKWISE", "3rdAngleTime", filePath, 0)
            ' The 3rd phase branch reads ComboBoxCW3rdCondition and uses NumericUpDownCW3rdSpeed.
            If (RalsanexForm.ComboBoxCW3rdCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME)) Then
                dRetTime = usrMode.GetTimeValue(fileValue, UserMode.G_TimeMax.d3rdTime)
                fileValue = RalsanexForm.ConvertTimeToAngle(dRetTime, CType(RalsanexForm.NumericUpDownCW3rdSpeed.Value, UInteger), UserMode.G_AngleMax.ui3rdAngle)
                RalsanexForm.NumericUpDownCW3rdCondition.Value = CType(dRetTime, Decimal)
            Else
                fileValue = usrMode.GetAngleValue(fileValue, UserMode.G_AngleMax.ui3rdAngle)
                dRetTime = RalsanexForm.ConvertAngleToTime(fileValue, CType(RalsanexForm.NumericUpDownCW3rdSpeed.Value, UInteger), UserMode.G_TimeMax.d3rdTime)
                RalsanexForm.NumericUpDownCW3rdCondition.Value = CType(fileValue, Decimal)
            End If
            UserMode.G_AngleCW.ui3rdAngle = fileValue

            ' 3rd angle base. Worked case: ratio 4 and angle 30 give 120.
            RalsanexForm.G_dGearRation_AngleBaseCW.d3rdAngle = dGearRatioSet * UserMode.G_AngleCW.ui3rdAngle
            UserMode.G_AngleCWBefore.ui3rdAngle = fileValue
            UserMode.G_TimeCW.d3rdTime = dRetTime
            UserMode.G_TimeCWBefore.d3rdTime = dRetTime

            '4thAngleTimeValue
            fileValue = GetKeyValueUIntger("CLOCKWISE", "4thAngleTime", filePath, 0)
            ' The 4th phase branch reads ComboBoxCW4thCondition and uses NumericUpDownCW4thSpeed.
            If (RalsanexForm.ComboBoxCW4thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME)) Then
                dRetTime = usrMode.GetTimeValue(fileValue, UserMode.G_TimeMax.d4thTime)
                fileValue = RalsanexForm.ConvertTimeToAngle(dRetTime, CType(RalsanexForm.NumericUpDownCW4thSpeed.Value, UInteger), UserMode.G_AngleMax.ui4thAngle)
                RalsanexForm.NumericUpDownCW4thCondition.Value = CType(dRetTime, Decimal)
            Else
                fileValue = usrMode.GetAngleValue(fileValue, UserMode.G_AngleMax.ui4thAngle)
                dRetTime = RalsanexForm.ConvertAngleToTime(fileValue, CType(RalsanexForm.NumericUpDownCW4thSpeed.Value, UInteger), UserMode.G_TimeMax.d4thTime)
                RalsanexForm.NumericUpDownCW4thCondition.Value = CType(fileValue, Decimal)
            End If
            UserMode.G_AngleCW.ui4thAngle = fileValue

            ' 4th angle base, the unrounded product.
            RalsanexForm.G_dGearRation_AngleBaseCW.d4thAngle = dGearRatioSet * UserMode.G_AngleCW.ui4thAngle
            UserMode.G_AngleCWBefore.ui4thAngle = fileValue
            UserMode.G_TimeCW.d4thTime = dRetTime
            UserMode.G_TimeCWBefore.d4thTime = dRetTime

            '5thAngleTimeValue
            fileValue = GetKeyValueUIntger("CLOCKWISE", "5thAngleTime", filePath, 0)
            ' The 5th phase branch reads ComboBoxCW5thCondition and uses NumericUpDownCW5thSpeed.
            If (RalsanexForm.ComboBoxCW5thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME)) Then
                dRetTime = usrMode.GetTimeValue(fileValue, UserMode.G_TimeMax.d5thTime)
                fileValue = RalsanexForm.ConvertTimeToAngle(dRetTime, CType(RalsanexForm.NumericUpDownCW5thSpeed.Value, UInteger), UserMode.G_AngleMax.ui5thAngle)
                RalsanexForm.NumericUpDownCW5thCondition.Value = CType(dRetTime, Decimal)
            Else
                fileValue = usrMode.GetAngleValue(fileValue, UserMode.G_AngleMax.ui5thAngle)
                dRetTime = RalsanexForm.ConvertAngleToTime(fileValue, CType(RalsanexForm.NumericUpDownCW5thSpeed.Value, UInteger), UserMode.G_TimeMax.d5thTime)
                RalsanexForm.NumericUpDownCW5thCondition.Value = CType(fileValue, Decimal)
            End If
            UserMode.G_AngleCW.ui5thAngle = fileValue

            ' 5th angle base.
            RalsanexForm.G_dGearRation_AngleBaseCW.d5thAngle = dGearRatioSet * UserMode.G_AngleCW.ui5thAngle
            UserMode.G_AngleCWBefore.ui5thAngle = fileValue
            UserMode.G_TimeCW.d5thTime = dRetTime
            UserMode.G_TimeCWBefore.d5thTime = dRetTime

            '6thAngleTimeValue
            fileValue = GetKeyValueUIntger("CLOCKWISE", "6thAngleTime", filePath, 0)
            ' The 6th phase branch reads ComboBoxCW6thCondition and uses NumericUpDownCW6thSpeed.
            If (RalsanexForm.ComboBoxCW6thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME)) Then
                dRetTime = usrMode.GetTimeValue(fileValue, UserMode.G_TimeMax.d6thTime)
                fileValue = RalsanexForm.ConvertTimeToAngle(dRetTime, CType(RalsanexForm.NumericUpDownCW6thSpeed.Value, UInteger), UserMode.G_AngleMax.ui6thAngle)
                RalsanexForm.NumericUpDownCW6thCondition.Value = CType(dRetTime, Decimal)
            Else
                fileValue = usrMode.GetAngleValue(fileValue, UserMode.G_AngleMax.ui6thAngle)
                dRetTime = RalsanexForm.ConvertAngleToTime(fileValue, CType(RalsanexForm.NumericUpDownCW6thSpeed.Value, UInteger), UserMode.G_TimeMax.d6thTime)
                RalsanexForm.NumericUpDownCW6thCondition.Value = CType(fileValue, Decimal)
            End If
            UserMode.G_AngleCW.ui6thAngle = fileValue

            ' 6th angle base.
            RalsanexForm.G_dGearRation_AngleBaseCW.d6thAngle = dGearRatioSet * UserMode.G_AngleCW.ui6thAngle
            UserMode.G_AngleCWBefore.ui6thAngle = fileValue
            UserMode.G_TimeCW.d6thTime = dRetTime
            UserMode.G_TimeCWBefore.d6thTime = dRetTime

            '7thAngleTimeValue
            fileValue = GetKeyValueUIntger("CLOCKWISE", "7thAngleTime", filePath, 0)
            ' The 7th phase branch reads ComboBoxCW7thCondition and uses NumericUpDownCW7thSpeed.
            If (RalsanexForm.ComboBoxCW7thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME)) Then
                dRetTime = usrMode.GetTimeValue(fileValue, UserMode.G_TimeMax.d7thTime)
                fileValue = RalsanexForm.ConvertTimeToAngle(dRetTime, CType(RalsanexForm.NumericUpDownCW7thSpeed.Value, UInteger), UserMode.G_AngleMax.ui7thAngle)
                RalsanexForm.NumericUpDownCW7thCondition.Value = CType(dRetTime, Decimal)
            Else
                fileValue = usrMode.GetAngleValue(fileValue, UserMode.G_AngleMax.ui7thAngle)
                dRetTime = RalsanexForm.ConvertAngleToTime(fileValue, CType(RalsanexForm.NumericUpDownCW7thSpeed.Value, UInteger), UserMode.G_TimeMax.d7thTime)
                RalsanexForm.NumericUpDownCW7thCondition.Value = CType(fileValue, Decimal)
            End If
            UserMode.G_AngleCW.ui7thAngle = fileValue

            ' 7th angle base. All seven angle bases now follow G_AngleCW.
            RalsanexForm.G_dGearRation_AngleBaseCW.d7thAngle = dGearRatioSet * UserMode.G_AngleCW.ui7thAngle
            UserMode.G_AngleCWBefore.ui7thAngle = fileValue
            UserMode.G_TimeCW.d7thTime = dRetTime
            ' The 7th Before time completes the angle/time step. The Before copies of angle and
            ' time now match the current values for every phase.
            UserMode.G_TimeCWBefore.d7thTime = dRetTime

            '1stCurrentValue
            ui1stCurrent = GetKeyValueUIntger("CLOCKWISE", "1stCurrent", filePath, 0)
            '2ndCurrentValue
            ui2ndCurrent = GetKeyValueUIntger("CLOCKWISE", "2ndCurrent", filePath, 0)
            '3rdCurrentValue
            ui3rdCurrent = GetKeyValueUIntger("CLOCKWISE", "3rdCurrent", filePath, 0)
            '4thCurrentValue
            ui4thCurrent = GetKeyValueUIntger("CLOCKWISE", "4thCurrent", filePath, 0)
            '5thCurrentValue
            ui5thCurrent = GetKeyValueUIntger("CLOCKWISE", "5thCurrent", filePath, 0)
            '6thCurrentValue
            ui6thCurrent = GetKeyValueUIntger("CLOCKWISE", "6thCurrent", filePath, 0)
            '7thCurrentValue
            ui7thCurrent = GetKeyValueUIntger("CLOCKWISE", "7thCurrent", filePath, 0)

            '1stCurrentValueCW
            UserMode.G_CurrentCW.d1stCurrent = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui1stCurrent / 100), UserMode.G_dCurrentIncrement), UserMode.G_CurrentMax.d1stCurrent)
            '2ndCurrentValueCW
            UserMode.G_CurrentCW.d2ndCurrent = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui2ndCurrent / 100), UserMode.G_dCurrentIncrement), UserMode.G_CurrentMax.d2ndCurrent)
            '3rdCurrentValueCW
            UserMode.G_CurrentCW.d3rdCurrent = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui3rdCurrent / 100), UserMode.G_dCurrentIncrement), UserMode.G_CurrentMax.d3rdCurrent)
            '4thCurrentValueCW
            UserMode.G_CurrentCW.d4thCurrent = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui4thCurrent / 100), UserMode.G_dCurrentIncrement), UserMode.G_CurrentMax.d4thCurrent)
            '5thCurrentValueCW
            UserMode.G_CurrentCW.d5thCurrent = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui5thCurrent / 100), UserMode.G_dCurrentIncrement), UserMode.G_CurrentMax.d5thCurrent)
            '6thCurrentValueCW
            UserMode.G_CurrentCW.d6thCurrent = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui6thCurrent / 100), UserMode.G_dCurrentIncrement), UserMode.G_CurrentMax.d6thCurrent)
            '7thCurrentValueCW
            UserMode.G_CurrentCW.d7thCurrent = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui7thCurrent / 100), UserMode.G_dCurrentIncrement), UserMode.G_CurrentMax.d7thCurrent)

            ' Currents are stored in hundredths: 1234 becomes 12.34 before ToRoundIncrement with
            ' G_dCurrentIncrement and the cap at the phase's G_CurrentMax. The Condition2 maxima
            ' were lifted above, so these assignments cannot exceed Maximum; Minimum is unchanged.
            RalsanexForm.NumericUpDownCW1stCondition2.Value = CType(UserMode.G_CurrentCW.d1stCurrent, Decimal)
            ' The Condition2 controls now receive the capped G_CurrentCW figures. Worked case:
            ' 1234 hundredths become 12.34 before rounding and the cap.
            RalsanexForm.NumericUpDownCW2ndCondition2.Value = CType(UserMode.G_CurrentCW.d2ndCurrent, Decimal)
            RalsanexForm.NumericUpDownCW3rdCondition2.Value = CType(UserMode.G_CurrentCW.d3rdCurrent, Decimal)
            RalsanexForm.NumericUpDownCW4thCondition2.Value = CType(UserMode.G_CurrentCW.d4thCurrent, Decimal)
            RalsanexForm.NumericUpDownCW5thCondition2.Value = CType(UserMode.G_CurrentCW.d5thCurrent, Decimal)
            RalsanexForm.NumericUpDownCW6thCondition2.Value = CType(UserMode.G_CurrentCW.d6thCurrent, Decimal)
            ' 7th current shown. No Minimum was touched, so each value must already be at or above
            ' the control's existing Minimum.
            RalsanexForm.NumericUpDownCW7thCondition2.Value = CType(UserMode.G_CurrentCW.d7thCurrent, Decimal)
            'Clutch比較用変数を初期化
            UserMode.G_ClutchCWBefore.ui1stClutch = 0
            ' The clutch flags are reset to 0 first, so a phase set to clutch by an earlier load
            ' but not by this file ends at 0. Only a combo text exactly equal to LIST_ITEM_CLUTCH
            ' sets a flag to 1.
            UserMode.G_ClutchCWBefore.ui2ndClutch = 0
            UserMode.G_ClutchCWBefore.ui3rdClutch = 0
            UserMode.G_ClutchCWBefore.ui4thClutch = 0
            UserMode.G_ClutchCWBefore.ui5thClutch = 0
            UserMode.G_ClutchCWBefore.ui6thClutch = 0
            UserMode.G_ClutchCWBefore.ui7thClutch = 0
            '1Clutchの場合
            If (RalsanexForm.ComboBoxCW1stCondition.Text.Equals(RalsanexForm.LIST_ITEM_CLUTCH)) Then
                ' A clutch phase has already taken the angle branch above, because only
                ' LIST_ITEM_TIME selects time.
                UserMode.G_ClutchCWBefore.ui1stClutch = 1
            End If
            '2Clutchの場合
            If (RalsanexForm.ComboBoxCW2ndCondition.Text.Equals(RalsanexForm.LIST_ITEM_CLUTCH)) Then
                ' 2nd phase clutch flag, from ComboBoxCW2ndCondition.
                UserMode.G_ClutchCWBefore.ui2ndClutch = 1
            End If
            '3Clutchの場合
            If (RalsanexForm.ComboBoxCW3rdCondition.Text.Equals(RalsanexForm.LIST_ITEM_CLUTCH)) Then
                ' 3rd phase clutch flag.
                UserMode.G_ClutchCWBefore.ui3rdClutch = 1
            End If
            '4Clutchの場合
            If (RalsanexForm.ComboBoxCW4thCondition.Text.Equals(RalsanexForm.LIST_ITEM_CLUTCH)) Then
                ' 4th phase clutch flag.
                UserMode.G_ClutchCWBefore.ui4thClutch = 1
            End If
            '5Clutchの場合
            If (RalsanexForm.ComboBoxCW5thCondition.Text.Equals(RalsanexForm.LIST_ITEM_CLUTCH)) Then
                ' 5th phase clutch flag.
                UserMode.G_ClutchCWBefore.ui5thClutch = 1
            End If
            '6Clutchの場合
            If (RalsanexForm.ComboBoxCW6thCondition.Text.Equals(RalsanexForm.LIST_ITEM_CLUTCH)) Then
                ' 6th phase clutch flag.
                UserMode.G_ClutchCWBefore.ui6thClutch = 1
            End If
            '7Clutchの場合
            If (RalsanexForm.ComboBoxCW7thCondition.Text.Equals(RalsanexForm.LIST_ITEM_CLUTCH)) Then
                ' 7th phase clutch flag. All seven flags are settled before
                ' SetCWConditionMaxSetting is called.
                UserMode.G_ClutchCWBefore.ui7thClutch = 1
            End If

            'UserModeConditionMaxSetting
            usrMode.SetCWConditionMaxSetting(RalsanexForm)

            ' These refreshes run after SetCWConditionMaxSetting, so the controls repaint once
            ' that call has finished.
            RalsanexForm.NumericUpDownCW1stCondition.Refresh()
            ' These repaints follow SetCWConditionMaxSetting, which receives the whole form.
            RalsanexForm.NumericUpDownCW2ndCondition.Refresh()
            RalsanexForm.NumericUpDownCW3rdCondition.Refresh()
            RalsanexForm.NumericUpDownCW4thCondition.Refresh()
            RalsanexForm.NumericUpDownCW5thCondition.Refresh()
            RalsanexForm.NumericUpDownCW6thCondition.Refresh()
            RalsanexForm.NumericUpDownCW7thCondition.Refresh()
            ' The Condition2 repaints show the currents that were assigned before that call.
            RalsanexForm.NumericUpDownCW1stCondition2.Refresh()
            RalsanexForm.NumericUpDownCW2ndCondition2.Refresh()
            RalsanexForm.NumericUpDownCW3rdCondition2.Refresh()
            RalsanexForm.NumericUpDownCW4thCondition2.Refresh()
            RalsanexForm.NumericUpDownCW5thCondition2.Refresh()
            RalsanexForm.NumericUpDownCW6thCondition2.Refresh()
            RalsanexForm.NumericUpDownCW7thCondition2.Refresh()

            'WaitCondition
            RalsanexForm.NumericUpDownCW1stWaitCondition.Increment = CType(UserMode.G_dTimeIncrement, Decimal)
            ' The wait spin step shares G_dTimeIncrement with the mask times. It is set before any
            ' wait Value.
            RalsanexForm.NumericUpDownCW2ndWaitCondition.Increment = CType(UserMode.G_dTimeIncrement, Decimal)
            RalsanexForm.NumericUpDownCW3rdWaitCondition.Increment = CType(UserMode.G_dTimeIncrement, Decimal)
            RalsanexForm.NumericUpDownCW4thWaitCondition.Increment = CType(UserMode.G_dTimeIncrement, Decimal)
            RalsanexForm.NumericUpDownCW5thWaitCondition.Increment = CType(UserMode.G_dTimeIncrement, Decimal)
            RalsanexForm.NumericUpDownCW6thWaitCondition.Increment = CType(UserMode.G_dTimeIncrement, Decimal)
            RalsanexForm.NumericUpDownCW7thWaitCondition.Increment = CType(UserMode.G_dTimeIncrement, Decimal)

            ' Example: a wait key of 1200 becomes 1.2 before rounding and the cap at
            ' G_WaitConditionTimeMax.
            fileValue = GetKeyValueUIntger("CLOCKWISE", "1stWaitCondition", filePath, 0)
            ' Wait times are thousandths in the file and are rounded with G_dTimeIncrement and
            ' capped at the phase's G_WaitConditionTimeMax, like the mask times.
            UserMode.G_WaitConditionTimeCW.d1stTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(fileValue / 1000), UserMode.G_dTimeIncrement), UserMode.G_WaitConditionTimeMax.d1stTime)
            ' 2nd phase wait time, capped at its own maximum.
            fileValue = GetKeyValueUIntger("CLOCKWISE", "2ndWaitCondition", filePath, 0)
            UserMode.G_WaitConditionTimeCW.d2ndTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(fileValue / 1000), UserMode.G_dTimeIncrement), UserMode.G_WaitConditionTimeMax.d2ndTime)
            fileValue = GetKeyValueUIntger("CLOCKWISE", "3rdWaitCondition", filePath, 0)
            UserMode.G_WaitConditionTimeCW.d3rdTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(fileValue / 1000), UserMode.G_dTimeIncrement), UserMode.G_WaitConditionTimeMax.d3rdTime)
            fileValue = GetKeyValueUIntger("CLOCKWISE", "4thWaitCondition", filePath, 0)
            UserMode.G_WaitConditionTimeCW.d4thTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(fileValue / 1000), UserMode.G_dTimeIncrement), UserMode.G_WaitConditionTimeMax.d4thTime)
            fileValue = GetKeyValueUIntger("CLOCKWISE", "5thWaitCondition", filePath, 0)
            UserMode.G_WaitConditionTimeCW.d5thTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(fileValue / 1000), UserMode.G_dTimeIncrement), UserMode.G_WaitConditionTimeMax.d5thTime)
            fileValue = GetKeyValueUIntger("CLOCKWISE", "6thWaitCondition", filePath, 0)
            UserMode.G_WaitConditionTimeCW.d6thTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(fileValue / 1000), UserMode.G_dTimeIncrement), UserMode.G_WaitConditionTimeMax.d6thTime)
            fileValue = GetKeyValueUIntger("CLOCKWISE", "7thWaitCondition", filePath, 0)
            ' 7th phase wait time. G_WaitConditionTimeCW is complete after this.
            UserMode.G_WaitConditionTimeCW.d7thTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(fileValue / 1000), UserMode.G_dTimeIncrement), UserMode.G_WaitConditionTimeMax.d7thTime)

            ' Lift, assign, then restore the per-phase maximum, as for the mask times; Minimum
            ' stays as it is.
            RalsanexForm.NumericUpDownCW1stWaitCondition.Maximum = 9999999999D
            ' The wait controls are lifted one by one before their values.
            RalsanexForm.NumericUpDownCW2ndWaitCondition.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW3rdWaitCondition.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW4thWaitCondition.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW5thWaitCondition.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW6thWaitCondition.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW7thWaitCondition.Maximum = 9999999999D
            ' The wait values go on in phase order while Maximum is lifted.
            RalsanexForm.NumericUpDownCW1stWaitCondition.Value = CType(UserMode.G_WaitConditionTimeCW.d1stTime, Decimal)
            RalsanexForm.NumericUpDownCW2ndWaitCondition.Value = CType(UserMode.G_WaitConditionTimeCW.d2ndTime, Decimal)
            RalsanexForm.NumericUpDownCW3rdWaitCondition.Value = CType(UserMode.G_WaitConditionTimeCW.d3rdTime, Decimal)
            RalsanexForm.NumericUpDownCW4thWaitCondition.Value = CType(UserMode.G_WaitConditionTimeCW.d4thTime, Decimal)
            RalsanexForm.NumericUpDownCW5thWaitCondition.Value = CType(UserMode.G_WaitConditionTimeCW.d5thTime, Decimal)
            RalsanexForm.NumericUpDownCW6thWaitCondition.Value = CType(UserMode.G_WaitConditionTimeCW.d6thTime, Decimal)
            RalsanexForm.NumericUpDownCW7thWaitCondition.Value = CType(UserMode.G_WaitConditionTimeCW.d7thTime, Decimal)
            ' The wait caps go back from G_WaitConditionTimeMax.
            RalsanexForm.NumericUpDownCW1stWaitCondition.Maximum = CType(UserMode.G_WaitConditionTimeMax.d1stTime, Decimal)
            RalsanexForm.NumericUpDownCW2ndWaitCondition.Maximum = CType(UserMode.G_WaitConditionTimeMax.d2ndTime, Decimal)
            RalsanexForm.NumericUpDownCW3rdWaitCondition.Maximum = CType(UserMode.G_WaitConditionTimeMax.d3rdTime, Decimal)
            RalsanexForm.NumericUpDownCW4thWaitCondition.Maximum = CType(UserMode.G_WaitConditionTimeMax.d4thTime, Decimal)
            RalsanexForm.NumericUpDownCW5thWaitCondition.Maximum = CType(UserMode.G_WaitConditionTimeMax.d5thTime, Decimal)
            RalsanexForm.NumericUpDownCW6thWaitCondition.Maximum = CType(UserMode.G_WaitConditionTimeMax.d6thTime, Decimal)
            RalsanexForm.NumericUpDownCW7thWaitCondition.Maximum = CType(UserMode.G_WaitConditionTimeMax.d7thTime, Decimal)
            ' The wait repaints come last, after both value and range are final.
            RalsanexForm.NumericUpDownCW1stWaitCondition.Refresh()
            RalsanexForm.NumericUpDownCW2ndWaitCondition.Refresh()
            RalsanexForm.NumericUpDownCW3rdWaitCondition.Refresh()
            RalsanexForm.NumericUpDownCW4thWaitCondition.Refresh()
            RalsanexForm.NumericUpDownCW5thWaitCondition.Refresh()
            RalsanexForm.NumericUpDownCW6thWaitCondition.Refresh()
            RalsanexForm.NumericUpDownCW7thWaitCondition.Refresh()

            '1stErrorConditionType
            settingName = GetKeyValue("CLOCKWISE", "1stErrorConditionType", filePath)
            ' The error condition type goes through usrMode.GetUInteger instead of the hexadecimal
            ' Convert.ToInt32 used for the masks and condition types, so its accepted format is
            ' whatever that method takes. ErrorConditionType_Update gets the check boxes in this
            ' order: clutch, over/under angle, over/under time, then over/under current.
            fileValue = usrMode.GetUInteger(settingName)
            ' ErrorConditionType_Update receives the parsed type and the seven check boxes for the
            ' 1st phase. Which bits tick which box is decided inside that method.
            usrMode.ErrorConditionType_Update(fileValue, RalsanexForm.CheckBoxCW1stClutch, RalsanexForm.CheckBoxCW1stOverAngle, _
                                               RalsanexForm.CheckBoxCW1stUnderAngle, RalsanexForm.CheckBoxCW1stOverTime, RalsanexForm.CheckBoxCW1stUnderTime, RalsanexForm.CheckBoxCW1stOverCurrent, RalsanexForm.CheckBoxCW1stUnderCurrent)

            'OverAngleValueCW
            ui1stErrorConditionOverAngleValueCW = GetKeyValueUIntger("CLOCKWISE", "1stErrorConditionOverAngleValue", filePath, 0)
            ' The over-angle value is rounded with G_uiAngleIncrement, capped at the phase's
            ' G_AngleMax and narrowed back to UInteger. The under-angle value below gets the same
            ' treatment on its own. Neither is checked against the other, so an under limit above
            ' the over limit is loaded as it stands.
            ui1stErrorConditionOverAngleValueCW = CType(Math.Min(CommonLib.ToRoundIncrement(ui1stErrorConditionOverAngleValueCW, UserMode.G_uiAngleIncrement), CDbl(UserMode.G_AngleMax.ui1stAngle)), UInteger)
            ' Same lift, assign and restore of Maximum as for the mask times, here with the angle
            ' maximum; the increment is set last.
            RalsanexForm.NumericUpDownCW1stOverAngle.Maximum = 9999999999D
            ' The lift happens for each control just before its own Value is set, rather than in a
            ' batch of seven as for the mask times.
            RalsanexForm.NumericUpDownCW1stOverAngle.Value = CType(ui1stErrorConditionOverAngleValueCW, Decimal)
            ' The angle maximum, a whole number from MAXMIN, becomes this control's limit.
            RalsanexForm.NumericUpDownCW1stOverAngle.Maximum = CType(UserMode.G_AngleMax.ui1stAngle, Decimal)
            ' The spin step is set after Value. Value is not snapped to it, so the shown figure is
            ' the rounded and capped one.
            RalsanexForm.NumericUpDownCW1stOverAngle.Increment = CType(UserMode.G_uiAngleIncrement, Decimal)
            'UnderAngleValueCW
            ui1stErrorConditionOverAngleValueCW = GetKeyValueUIntger("CLOCKWISE", "1stErrorConditionUnderAngleValue", filePath, 0)
            ' The under angle goes to fileValue, which replaces the error type from GetUInteger.
            ' The Over variable is left holding the raw under reading.
            fileValue = CType(Math.Min(CommonLib.ToRoundIncrement(ui1stErrorConditionOverAngleValueCW, UserMode.G_uiAngleIncrement), CDbl(UserMode.G_AngleMax.ui1stAngle)), UInteger)
            RalsanexForm.NumericUpDownCW1stUnderAngle.Maximum = 9999999999D
            ' The under-angle control is lifted, then given its value.
            RalsanexForm.NumericUpDownCW1stUnderAngle.Value = CType(fileValue, Decimal)
            ' The under-angle control takes the same angle maximum as the over angle.
            RalsanexForm.NumericUpDownCW1stUnderAngle.Maximum = CType(UserMode.G_AngleMax.ui1stAngle, Decimal)
            RalsanexForm.NumericUpDownCW1stUnderAngle.Increment = CType(UserMode.G_uiAngleIncrement, Decimal)
            'OverTimeValueCW
            ui1stErrorConditionOverTimeValueCW = GetKeyValueUIntger("CLOCKWISE", "1stErrorConditionOverTimeValue", filePath, 0)
            ' Over and under times are thousandths in the file like the mask times: 2500 becomes
            ' 2.5 before rounding and the cap at G_TimeMax. dRetTime is reused for every time and
            ' current in this block.
            dRetTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui1stErrorConditionOverTimeValueCW / 1000), UserMode.G_dTimeIncrement), UserMode.G_TimeMax.d1stTime)
            ' The over-time control follows the same order: lift the Maximum, set the Value, put
            ' back the cap, then set the step.
            RalsanexForm.NumericUpDownCW1stOverTime.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW1stOverTime.Value = CType(dRetTime, Decimal)
            ' G_TimeMax for the 1st phase becomes this control's limit.
            RalsanexForm.NumericUpDownCW1stOverTime.Maximum = CType(UserMode.G_TimeMax.d1stTime, Decimal)
            RalsanexForm.NumericUpDownCW1stOverTime.Increment = CType(UserMode.G_dTimeIncrement, Decimal)
            'UnderTimeValueCW
            ui1stErrorConditionOverTimeValueCW = GetKeyValueUIntger("CLOCKWISE", "1stErrorConditionUnderTimeValue", filePath, 0)
            ' The under time uses the same cap as the over time. Example: 500 thousandths become
            ' 0.5 before rounding.
            dRetTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui1stErrorConditionOverTimeValueCW / 1000), UserMode.G_dTimeIncrement), UserMode.G_TimeMax.d1stTime)
            RalsanexForm.NumericUpDownCW1stUnderTime.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW1stUnderTime.Value = CType(dRetTime, Decimal)
            RalsanexForm.NumericUpDownCW1stUnderTime.Maximum = CType(UserMode.G_TimeMax.d1stTime, Decimal)
            RalsanexForm.NumericUpDownCW1stUnderTime.Increment = CType(UserMode.G_dTimeIncrement, Decimal)

            'OverCurrentValueCW
            ui1stCurrent = GetKeyValueUIntger("CLOCKWISE", "1stErrorConditionOverCurrentValue", filePath, 0)
            ' Over and under currents use hundredths and the phase's G_CurrentMax, like the
            ' current values above.
            dRetTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui1stCurrent / 100), UserMode.G_dCurrentIncrement), UserMode.G_CurrentMax.d1stCurrent)
            ' Example: an over current of 2550 hundredths becomes 25.5 before rounding and the cap
            ' at G_CurrentMax.
            RalsanexForm.NumericUpDownCW1stOverCurrent.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW1stOverCurrent.Value = CType(dRetTime, Decimal)
            RalsanexForm.NumericUpDownCW1stOverCurrent.Maximum = CType(UserMode.G_CurrentMax.d1stCurrent, Decimal)
            ' The current spin step is G_dCurrentIncrement, the same figure the rounding used.
            RalsanexForm.NumericUpDownCW1stOverCurrent.Increment = CType(UserMode.G_dCurrentIncrement, Decimal)
            'UnderCurrentValueCW
            ui1stCurrent = GetKeyValueUIntger("CLOCKWISE", "1stErrorConditionUnderCurrentValue", filePath, 0)
            ' The under current uses the same conversion and cap as the over current.
            dRetTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui1stCurrent / 100), UserMode.G_dCurrentIncrement), UserMode.G_CurrentMax.d1stCurrent)
            RalsanexForm.NumericUpDownCW1stUnderCurrent.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW1stUnderCurrent.Value = CType(dRetTime, Decimal)
            RalsanexForm.NumericUpDownCW1stUnderCurrent.Maximum = CType(UserMode.G_CurrentMax.d1stCurrent, Decimal)
            RalsanexForm.NumericUpDownCW1stUnderCurrent.Increment = CType(UserMode.G_dCurrentIncrement, Decimal)

            '2ndErrorConditionType
            settingName = GetKeyValue("CLOCKWISE", "2ndErrorConditionType", filePath)
            ' The 2nd phase type is parsed with GetUInteger, like the 1st.
            fileValue = usrMode.GetUInteger(settingName)
            ' The 2nd phase check boxes go to the update in the same clutch, angle, time, current
            ' order.
            usrMode.ErrorConditionType_Update(fileValue, RalsanexForm.CheckBoxCW2ndClutch, RalsanexForm.CheckBoxCW2ndOverAngle, _
                                               RalsanexForm.CheckBoxCW2ndUnderAngle, RalsanexForm.CheckBoxCW2ndOverTime, RalsanexForm.CheckBoxCW2ndUnderTime, RalsanexForm.CheckBoxCW2ndOverCurrent, RalsanexForm.CheckBoxCW2ndUnderCurrent)

            'OverAngleValueCW
            ui2ndErrorConditionOverAngleValueCW = GetKeyValueUIntger("CLOCKWISE", "2ndErrorConditionOverAngleValue", filePath, 0)
            ' Example: if ToRoundIncrement returns 400 and G_AngleMax for the 2nd phase is 360,
            ' then 360 is kept.
            ui2ndErrorConditionOverAngleValueCW = CType(Math.Min(CommonLib.ToRoundIncrement(ui2ndErrorConditionOverAngleValueCW, UserMode.G_uiAngleIncrement), CDbl(UserMode.G_AngleMax.ui2ndAngle)), UInteger)
            RalsanexForm.NumericUpDownCW2ndOverAngle.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW2ndOverAngle.Value = CType(ui2ndErrorConditionOverAngleValueCW, Decimal)
            ' The 2nd over-angle cap goes back on the control.
            RalsanexForm.NumericUpDownCW2ndOverAngle.Maximum = CType(UserMode.G_AngleMax.ui2ndAngle, Decimal)
            RalsanexForm.NumericUpDownCW2ndOverAngle.Increment = CType(UserMode.G_uiAngleIncrement, Decimal)

            'UnderAngleValueCW
            ui2ndErrorConditionOverAngleValueCW = GetKeyValueUIntger("CLOCKWISE", "2ndErrorConditionUnderAngleValue", filePath, 0)
            ' The rounded 2nd under angle goes to fileValue.
            fileValue = CType(Math.Min(CommonLib.ToRoundIncrement(ui2ndErrorConditionOverAngleValueCW, UserMode.G_uiAngleIncrement), CDbl(UserMode.G_AngleMax.ui2ndAngle)), UInteger)
            RalsanexForm.NumericUpDownCW2ndUnderAngle.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW2ndUnderAngle.Value = CType(fileValue, Decimal)
            RalsanexForm.NumericUpDownCW2ndUnderAngle.Maximum = CType(UserMode.G_AngleMax.ui2ndAngle, Decimal)
            RalsanexForm.NumericUpDownCW2ndUnderAngle.Increment = CType(UserMode.G_uiAngleIncrement, Decimal)

            'OverTimeValueCW
            ui2ndErrorConditionOverTimeValueCW = GetKeyValueUIntger("CLOCKWISE", "2ndErrorConditionOverTimeValue", filePath, 0)
            ' 2nd over time, in thousandths capped at G_TimeMax for the 2nd phase.
            dRetTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui2ndErrorConditionOverTimeValueCW / 1000), UserMode.G_dTimeIncrement), UserMode.G_TimeMax.d2ndTime)
            RalsanexForm.NumericUpDownCW2ndOverTime.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW2ndOverTime.Value = CType(dRetTime, Decimal)
            RalsanexForm.NumericUpDownCW2ndOverTime.Maximum = CType(UserMode.G_TimeMax.d2ndTime, Decimal)
            RalsanexForm.NumericUpDownCW2ndOverTime.Increment = CType(UserMode.G_dTimeIncrement, Decimal)
            'UnderTimeValueCW
            ui2ndErrorConditionOverTimeValueCW = GetKeyValueUIntger("CLOCKWISE", "2ndErrorConditionUnderTimeValue", filePath, 0)
            ' 2nd under time.
            dRetTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui2ndErrorConditionOverTimeValueCW / 1000), UserMode.G_dTimeIncrement), UserMode.G_TimeMax.d2ndTime)
            RalsanexForm.NumericUpDownCW2ndUnderTime.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW2ndUnderTime.Value = CType(dRetTime, Decimal)
            RalsanexForm.NumericUpDownCW2ndUnderTime.Maximum = CType(UserMode.G_TimeMax.d2ndTime, Decimal)
            RalsanexForm.NumericUpDownCW2ndUnderTime.Increment = CType(UserMode.G_dTimeIncrement, Decimal)

            'OverCurrentValueCW
            ui2ndCurrent = GetKeyValueUIntger("CLOCKWISE", "2ndErrorConditionOverCurrentValue", filePath, 0)
            ' 2nd over current, in hundredths capped at G_CurrentMax for the 2nd phase.
            dRetTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui2ndCurrent / 100), UserMode.G_dCurrentIncrement), UserMode.G_CurrentMax.d2ndCurrent)
            RalsanexForm.NumericUpDownCW2ndOverCurrent.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW2ndOverCurrent.Value = CType(dRetTime, Decimal)
            RalsanexForm.NumericUpDownCW2ndOverCurrent.Maximum = CType(UserMode.G_CurrentMax.d2ndCurrent, Decimal)
            RalsanexForm.NumericUpDownCW2ndOverCurrent.Increment = CType(UserMode.G_dCurrentIncrement, Decimal)

            'UnderCurrentValueCW
            ui2ndCurrent = GetKeyValueUIntger("CLOCKWISE", "2ndErrorConditionUnderCurrentValue", filePath, 0)
            ' 2nd under current.
            dRetTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui2ndCurrent / 100), UserMode.G_dCurrentIncrement), UserMode.G_CurrentMax.d2ndCurrent)
            RalsanexForm.NumericUpDownCW2ndUnderCurrent.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW2ndUnderCurrent.Value = CType(dRetTime, Decimal)
            RalsanexForm.NumericUpDownCW2ndUnderCurrent.Maximum = CType(UserMode.G_CurrentMax.d2ndCurrent, Decimal)
            RalsanexForm.NumericUpDownCW2ndUnderCurrent.Increment = CType(UserMode.G_dCurrentIncrement, Decimal)

            '3rdErrorConditionTypeCW
            settingName = GetKeyValue("CLOCKWISE", "3rdErrorConditionType", filePath)
            ' 3rd phase error type.
            fileValue = usrMode.GetUInteger(settingName)
            usrMode.ErrorConditionType_Update(fileValue, RalsanexForm.CheckBoxCW3rdClutch, RalsanexForm.CheckBoxCW3rdOverAngle, _
                                               RalsanexForm.CheckBoxCW3rdUnderAngle, RalsanexForm.CheckBoxCW3rdOverTime, RalsanexForm.CheckBoxCW3rdUnderTime, RalsanexForm.CheckBoxCW3rdOverCurrent, RalsanexForm.CheckBoxCW3rdUnderCurrent)
            'OverAngleValueCW
            ui3rdErrorConditionOverAngleValueCW = GetKeyValueUIntger("CLOCKWISE", "3rdErrorConditionOverAngleValue", filePath, 0)
            ' 3rd over angle, rounded with G_uiAngleIncrement and capped.
            ui3rdErrorConditionOverAngleValueCW = CType(Math.Min(CommonLib.ToRoundIncrement(ui3rdErrorConditionOverAngleValueCW, UserMode.G_uiAngleIncrement), CDbl(UserMode.G_AngleMax.ui3rdAngle)), UInteger)
            RalsanexForm.NumericUpDownCW3rdOverAngle.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW3rdOverAngle.Value = CType(ui3rdErrorConditionOverAngleValueCW, Decimal)
            RalsanexForm.NumericUpDownCW3rdOverAngle.Maximum = CType(UserMode.G_AngleMax.ui3rdAngle, Decimal)
            RalsanexForm.NumericUpDownCW3rdOverAngle.Increment = CType(UserMode.G_uiAngleIncrement, Decimal)
            'UnderAngleValueCW
            ui3rdErrorConditionOverAngleValueCW = GetKeyValueUIntger("CLOCKWISE", "3rdErrorConditionUnderAngleValue", filePath, 0)
            ' The rounded 3rd under angle goes to fileValue.
            fileValue = CType(Math.Min(CommonLib.ToRoundIncrement(ui3rdErrorConditionOverAngleValueCW, UserMode.G_uiAngleIncrement), CDbl(UserMode.G_AngleMax.ui3rdAngle)), UInteger)
            RalsanexForm.NumericUpDownCW3rdUnderAngle.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW3rdUnderAngle.Value = CType(fileValue, Decimal)
            RalsanexForm.NumericUpDownCW3rdUnderAngle.Maximum = CType(UserMode.G_AngleMax.ui3rdAngle, Decimal)
            RalsanexForm.NumericUpDownCW3rdUnderAngle.Increment = CType(UserMode.G_uiAngleIncrement, Decimal)
            'OverTimeValueCW
            ui3rdErrorConditionOverTimeValueCW = GetKeyValueUIntger("CLOCKWISE", "3rdErrorConditionOverTimeValue", filePath, 0)
            ' 3rd over time.
            dRetTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui3rdErrorConditionOverTimeValueCW / 1000), UserMode.G_dTimeIncrement), UserMode.G_TimeMax.d3rdTime)
            RalsanexForm.NumericUpDownCW3rdOverTime.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW3rdOverTime.Value = CType(dRetTime, Decimal)
            RalsanexForm.NumericUpDownCW3rdOverTime.Maximum = CType(UserMode.G_TimeMax.d3rdTime, Decimal)
            RalsanexForm.NumericUpDownCW3rdOverTime.Increment = CType(UserMode.G_dTimeIncrement, Decimal)
            'UnderTimeValueCW
            ui3rdErrorConditionOverTimeValueCW = GetKeyValueUIntger("CLOCKWISE", "3rdErrorConditionUnderTimeValue", filePath, 0)
            ' 3rd under time.
            dRetTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui3rdErrorConditionOverTimeValueCW / 1000), UserMode.G_dTimeIncrement), UserMode.G_TimeMax.d3rdTime)
            RalsanexForm.NumericUpDownCW3rdUnderTime.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW3rdUnderTime.Value = CType(dRetTime, Decimal)
            RalsanexForm.NumericUpDownCW3rdUnderTime.Maximum = CType(UserMode.G_TimeMax.d3rdTime, Decimal)
            RalsanexForm.NumericUpDownCW3rdUnderTime.Increment = CType(UserMode.G_dTimeIncrement, Decimal)

            'OverCurrentValueCW
            ui3rdCurrent = GetKeyValueUIntger("CLOCKWISE", "3rdErrorConditionOverCurrentValue", filePath, 0)
            ' 3rd over current.
            dRetTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui3rdCurrent / 100), UserMode.G_dCurrentIncrement), UserMode.G_CurrentMax.d3rdCurrent)
            RalsanexForm.NumericUpDownCW3rdOverCurrent.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW3rdOverCurrent.Value = CType(dRetTime, Decimal)
            RalsanexForm.NumericUpDownCW3rdOverCurrent.Maximum = CType(UserMode.G_CurrentMax.d3rdCurrent, Decimal)
            RalsanexForm.NumericUpDownCW3rdOverCurrent.Increment = CType(UserMode.G_dCurrentIncrement, Decimal)

            'UnderCurrentValueCW
            ui3rdCurrent = GetKeyValueUIntger("CLOCKWISE", "3rdErrorConditionUnderCurrentValue", filePath, 0)
            ' 3rd under current.
            dRetTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui3rdCurrent / 100), UserMode.G_dCurrentIncrement), UserMode.G_CurrentMax.d3rdCurrent)
            RalsanexForm.NumericUpDownCW3rdUnderCurrent.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW3rdUnderCurrent.Value = CType(dRetTime, Decimal)
            RalsanexForm.NumericUpDownCW3rdUnderCurrent.Maximum = CType(UserMode.G_CurrentMax.d3rdCurrent, Decimal)
            RalsanexForm.NumericUpDownCW3rdUnderCurrent.Increment = CType(UserMode.G_dCurrentIncrement, Decimal)

            '4thErrorConditionTypeCW
            settingName = GetKeyValue("CLOCKWISE", "4thErrorConditionType", filePath)
            ' 4th phase error type.
            fileValue = usrMode.GetUInteger(settingName)
            usrMode.ErrorConditionType_Update(fileValue, RalsanexForm.CheckBoxCW4thClutch, RalsanexForm.CheckBoxCW4thOverAngle, _
                                               RalsanexForm.CheckBoxCW4thUnderAngle, RalsanexForm.CheckBoxCW4thOverTime, RalsanexForm.CheckBoxCW4thUnderTime, RalsanexForm.CheckBoxCW4thOverCurrent, RalsanexForm.CheckBoxCW4thUnderCurrent)

            'OverAngleValueCW
            ui4thErrorConditionOverAngleValueCW = GetKeyValueUIntger("CLOCKWISE", "4thErrorConditionOverAngleValue", filePath, 0)
            ' 4th over angle.
            ui4thErrorConditionOverAngleValueCW = CType(Math.Min(CommonLib.ToRoundIncrement(ui4thErrorConditionOverAngleValueCW, UserMode.G_uiAngleIncrement), CDbl(UserMode.G_AngleMax.ui4thAngle)), UInteger)
            RalsanexForm.NumericUpDownCW4thOverAngle.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW4thOverAngle.Value = CType(ui4thErrorConditionOverAngleValueCW, Decimal)
            RalsanexForm.NumericUpDownCW4thOverAngle.Maximum = CType(UserMode.G_AngleMax.ui4thAngle, Decimal)
            RalsanexForm.NumericUpDownCW4thOverAngle.Increment = CType(UserMode.G_uiAngleIncrement, Decimal)

            'UnderAngleValueCW
            ui4thErrorConditionOverAngleValueCW = GetKeyValueUIntger("CLOCKWISE", "4thErrorConditionUnderAngleValue", filePath, 0)
            ' 4th under angle.
            fileValue = CType(Math.Min(CommonLib.ToRoundIncrement(ui4thErrorConditionOverAngleValueCW, UserMode.G_uiAngleIncrement), CDbl(UserMode.G_AngleMax.ui4thAngle)), UInteger)
            RalsanexForm.NumericUpDownCW4thUnderAngle.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW4thUnderAngle.Value = CType(fileValue, Decimal)
            RalsanexForm.NumericUpDownCW4thUnderAngle.Maximum = CType(UserMode.G_AngleMax.ui4thAngle, Decimal)
            RalsanexForm.NumericUpDownCW4thUnderAngle.Increment = CType(UserMode.G_uiAngleIncrement, Decimal)

            'OverTimeValueCW
            ui4thErrorConditionOverTimeValueCW = GetKeyValueUIntger("CLOCKWISE", "4thErrorConditionOverTimeValue", filePath, 0)
            ' 4th over time.
            dRetTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui4thErrorConditionOverTimeValueCW / 1000), UserMode.G_dTimeIncrement), UserMode.G_TimeMax.d4thTime)
            RalsanexForm.NumericUpDownCW4thOverTime.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW4thOverTime.Value = CType(dRetTime, Decimal)
            RalsanexForm.NumericUpDownCW4thOverTime.Maximum = CType(UserMode.G_TimeMax.d4thTime, Decimal)
            RalsanexForm.NumericUpDownCW4thOverTime.Increment = CType(UserMode.G_dTimeIncrement, Decimal)
            'UnderTimeValueCW
            ui4thErrorConditionOverTimeValueCW = GetKeyValueUIntger("CLOCKWISE", "4thErrorConditionUnderTimeValue", filePath, 0)
            ' 4th under time.
            dRetTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui4thErrorConditionOverTimeValueCW / 1000), UserMode.G_dTimeIncrement), UserMode.G_TimeMax.d4thTime)
            RalsanexForm.NumericUpDownCW4thUnderTime.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW4thUnderTime.Value = CType(dRetTime, Decimal)
            RalsanexForm.NumericUpDownCW4thUnderTime.Maximum = CType(UserMode.G_TimeMax.d4thTime, Decimal)
            RalsanexForm.NumericUpDownCW4thUnderTime.Increment = CType(UserMode.G_dTimeIncrement, Decimal)

            'OverCurrentValueCW
            ui4thCurrent = GetKeyValueUIntger("CLOCKWISE", "4thErrorConditionOverCurrentValue", filePath, 0)
            ' 4th over current.
            dRetTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui4thCurrent / 100), UserMode.G_dCurrentIncrement), UserMode.G_CurrentMax.d4thCurrent)
            RalsanexForm.NumericUpDownCW4thOverCurrent.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW4thOverCurrent.Value = CType(dRetTime, Decimal)
            RalsanexForm.NumericUpDownCW4thOverCurrent.Maximum = CType(UserMode.G_CurrentMax.d4thCurrent, Decimal)
            RalsanexForm.NumericUpDownCW4thOverCurrent.Increment = CType(UserMode.G_dCurrentIncrement, Decimal)

            'UnderCurrentValueCW
            ui4thCurrent = GetKeyValueUIntger("CLOCKWISE", "4thErrorConditionUnderCurrentValue", filePath, 0)
            ' 4th under current.
            dRetTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui4thCurrent / 100), UserMode.G_dCurrentIncrement), UserMode.G_CurrentMax.d4thCurrent)
            RalsanexForm.NumericUpDownCW4thUnderCurrent.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW4thUnderCurrent.Value = CType(dRetTime, Decimal)
            RalsanexForm.NumericUpDownCW4thUnderCurrent.Maximum = CType(UserMode.G_CurrentMax.d4thCurrent, Decimal)
            RalsanexForm.NumericUpDownCW4thUnderCurrent.Increment = CType(UserMode.G_dCurrentIncrement, Decimal)

            '5thErrorConditionTypeCW
            settingName = GetKeyValue("CLOCKWISE", "5thErrorConditionType", filePath)
            ' 5th phase error type.
            fileValue = usrMode.GetUInteger(settingName)
            usrMode.ErrorConditionType_Update(fileValue, RalsanexForm.CheckBoxCW5thClutch, RalsanexForm.CheckBoxCW5thOverAngle, _
                                               RalsanexForm.CheckBoxCW5thUnderAngle, RalsanexForm.CheckBoxCW5thOverTime, RalsanexForm.CheckBoxCW5thUnderTime, RalsanexForm.CheckBoxCW5thOverCurrent, RalsanexForm.CheckBoxCW5thUnderCurrent)

            'OverAngleValueCW
            ui5thErrorConditionOverAngleValueCW = GetKeyValueUIntger("CLOCKWISE", "5thErrorConditionOverAngleValue", filePath, 0)
            ' 5th over angle.
            ui5thErrorConditionOverAngleValueCW = CType(Math.Min(CommonLib.ToRoundIncrement(ui5thErrorConditionOverAngleValueCW, UserMode.G_uiAngleIncrement), CDbl(UserMode.G_AngleMax.ui5thAngle)), UInteger)
            RalsanexForm.NumericUpDownCW5thOverAngle.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW5thOverAngle.Value = CType(ui5thErrorConditionOverAngleValueCW, Decimal)
            RalsanexForm.NumericUpDownCW5thOverAngle.Maximum = CType(UserMode.G_AngleMax.ui5thAngle, Decimal)
            RalsanexForm.NumericUpDownCW5thOverAngle.Increment = CType(UserMode.G_uiAngleIncrement, Decimal)

            'UnderAngleValueCW
            ui5thErrorConditionOverAngleValueCW = GetKeyValueUIntger("CLOCKWISE", "5thErrorConditionUnderAngleValue", filePath, 0)
            ' 5th under angle.
            fileValue = CType(Math.Min(CommonLib.ToRoundIncrement(ui5thErrorConditionOverAngleValueCW, UserMode.G_uiAngleIncrement), CDbl(UserMode.G_AngleMax.ui5thAngle)), UInteger)
            RalsanexForm.NumericUpDownCW5thUnderAngle.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW5thUnderAngle.Value = CType(fileValue, Decimal)
            RalsanexForm.NumericUpDownCW5thUnderAngle.Maximum = CType(UserMode.G_AngleMax.ui5thAngle, Decimal)
            RalsanexForm.NumericUpDownCW5thUnderAngle.Increment = CType(UserMode.G_uiAngleIncrement, Decimal)

            'OverTimeValueCW
            ui5thErrorConditionOverTimeValueCW = GetKeyValueUIntger("CLOCKWISE", "5thErrorConditionOverTimeValue", filePath, 0)
            ' 5th over time.
            dRetTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui5thErrorConditionOverTimeValueCW / 1000), UserMode.G_dTimeIncrement), UserMode.G_TimeMax.d5thTime)
            RalsanexForm.NumericUpDownCW5thOverTime.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW5thOverTime.Value = CType(dRetTime, Decimal)
            RalsanexForm.NumericUpDownCW5thOverTime.Maximum = CType(UserMode.G_TimeMax.d5thTime, Decimal)
            RalsanexForm.NumericUpDownCW5thOverTime.Increment = CType(UserMode.G_dTimeIncrement, Decimal)

            'UnderTimeValueCW
            ui5thErrorConditionOverTimeValueCW = GetKeyValueUIntger("CLOCKWISE", "5thErrorConditionUnderTimeValue", filePath, 0)
            ' 5th under time.
            dRetTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui5thErrorConditionOverTimeValueCW / 1000), UserMode.G_dTimeIncrement), UserMode.G_TimeMax.d5thTime)
            RalsanexForm.NumericUpDownCW5thUnderTime.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW5thUnderTime.Value = CType(dRetTime, Decimal)
            RalsanexForm.NumericUpDownCW5thUnderTime.Maximum = CType(UserMode.G_TimeMax.d5thTime, Decimal)
            RalsanexForm.NumericUpDownCW5thUnderTime.Increment = CType(UserMode.G_dTimeIncrement, Decimal)

            'OverCurrentValueCW
            ui5thCurrent = GetKeyValueUIntger("CLOCKWISE", "5thErrorConditionOverCurrentValue", filePath, 0)
            ' 5th over current.
            dRetTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui5thCurrent / 100), UserMode.G_dCurrentIncrement), UserMode.G_CurrentMax.d5thCurrent)
            RalsanexForm.NumericUpDownCW5thOverCurrent.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW5thOverCurrent.Value = CType(dRetTime, Decimal)
            RalsanexForm.NumericUpDownCW5thOverCurrent.Maximum = CType(UserMode.G_CurrentMax.d5thCurrent, Decimal)
            RalsanexForm.NumericUpDownCW5thOverCurrent.Increment = CType(UserMode.G_dCurrentIncrement, Decimal)

            'UnderCurrentValueCW
            ui5thCurrent = GetKeyValueUIntger("CLOCKWISE", "5thErrorConditionUnderCurrentValue", filePath, 0)
            ' 5th under current.
            dRetTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui5thCurrent / 100), UserMode.G_dCurrentIncrement), UserMode.G_CurrentMax.d5thCurrent)
            RalsanexForm.NumericUpDownCW5thUnderCurrent.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW5thUnderCurrent.Value = CType(dRetTime, Decimal)
            RalsanexForm.NumericUpDownCW5thUnderCurrent.Maximum = CType(UserMode.G_CurrentMax.d5thCurrent, Decimal)
            RalsanexForm.NumericUpDownCW5thUnderCurrent.Increment = CType(UserMode.G_dCurrentIncrement, Decimal)

            '6thErrorConditionTypeCW
            settingName = GetKeyValue("CLOCKWISE", "6thErrorConditionType", filePath)
            ' 6th phase error type. fileValue keeps this value through the 6th phase's angle
            ' steps.
            fileValue = usrMode.GetUInteger(settingName)
            usrMode.ErrorConditionType_Update(fileValue, RalsanexForm.CheckBoxCW6thClutch, RalsanexForm.CheckBoxCW6thOverAngle, _
                                               RalsanexForm.CheckBoxCW6thUnderAngle, RalsanexForm.CheckBoxCW6thOverTime, RalsanexForm.CheckBoxCW6thUnderTime, RalsanexForm.CheckBoxCW6thOverCurrent, RalsanexForm.CheckBoxCW6thUnderCurrent)

            'OverAngleValueCW
            ui6thErrorConditionOverAngleValueCW = GetKeyValueUIntger("CLOCKWISE", "6thErrorConditionOverAngleValue", filePath, 0)
            ' 6th over angle.
            ui6thErrorConditionOverAngleValueCW = CType(Math.Min(CommonLib.ToRoundIncrement(ui6thErrorConditionOverAngleValueCW, UserMode.G_uiAngleIncrement), CDbl(UserMode.G_AngleMax.ui6thAngle)), UInteger)
            RalsanexForm.NumericUpDownCW6thOverAngle.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW6thOverAngle.Value = CType(ui6thErrorConditionOverAngleValueCW, Decimal)
            RalsanexForm.NumericUpDownCW6thOverAngle.Maximum = CType(UserMode.G_AngleMax.ui6thAngle, Decimal)
            RalsanexForm.NumericUpDownCW6thOverAngle.Increment = CType(UserMode.G_uiAngleIncrement, Decimal)

            'UnderAngleValueCW
            ui6thErrorConditionOverAngleValueCW = GetKeyValueUIntger("CLOCKWISE", "6thErrorConditionUnderAngleValue", filePath, 0)
            ' The 6th phase keeps its rounded under angle in its own Over variable instead of
            ' fileValue. The control receives the same rounded figure either way.
            ui6thErrorConditionOverAngleValueCW = CType(Math.Min(CommonLib.ToRoundIncrement(ui6thErrorConditionOverAngleValueCW, UserMode.G_uiAngleIncrement), CDbl(UserMode.G_AngleMax.ui6thAngle)), UInteger)
            RalsanexForm.NumericUpDownCW6thUnderAngle.Maximum = 9999999999D
            ' The 6th under-angle control reads the Over variable that now holds the under angle.
            RalsanexForm.NumericUpDownCW6thUnderAngle.Value = CType(ui6thErrorConditionOverAngleValueCW, Decimal)
            RalsanexForm.NumericUpDownCW6thUnderAngle.Maximum = CType(UserMode.G_AngleMax.ui6thAngle, Decimal)
            RalsanexForm.NumericUpDownCW6thUnderAngle.Increment = CType(UserMode.G_uiAngleIncrement, Decimal)

            'OverTimeValueCW
            ui6thErrorConditionOverTimeValueCW = GetKeyValueUIntger("CLOCKWISE", "6thErrorConditionOverTimeValue", filePath, 0)
            ' 6th over time.
            dRetTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui6thErrorConditionOverTimeValueCW / 1000), UserMode.G_dTimeIncrement), UserMode.G_TimeMax.d6thTime)
            RalsanexForm.NumericUpDownCW6thOverTime.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW6thOverTime.Value = CType(dRetTime, Decimal)
            RalsanexForm.NumericUpDownCW6thOverTime.Maximum = CType(UserMode.G_TimeMax.d6thTime, Decimal)
            RalsanexForm.NumericUpDownCW6thOverTime.Increment = CType(UserMode.G_dTimeIncrement, Decimal)

            'UnderTimeValueCW
            ui6thErrorConditionOverTimeValueCW = GetKeyValueUIntger("CLOCKWISE", "6thErrorConditionUnderTimeValue", filePath, 0)
            ' 6th under time.
            dRetTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui6thErrorConditionOverTimeValueCW / 1000), UserMode.G_dTimeIncrement), UserMode.G_TimeMax.d6thTime)
            RalsanexForm.NumericUpDownCW6thUnderTime.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW6thUnderTime.Value = CType(dRetTime, Decimal)
            RalsanexForm.NumericUpDownCW6thUnderTime.Maximum = CType(UserMode.G_TimeMax.d6thTime, Decimal)
            RalsanexForm.NumericUpDownCW6thUnderTime.Increment = CType(UserMode.G_dTimeIncrement, Decimal)

            'OverCurrentValueCW
            ui6thCurrent = GetKeyValueUIntger("CLOCKWISE", "6thErrorConditionOverCurrentValue", filePath, 0)
            ' 6th over current.
            dRetTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui6thCurrent / 100), UserMode.G_dCurrentIncrement), UserMode.G_CurrentMax.d6thCurrent)
            RalsanexForm.NumericUpDownCW6thOverCurrent.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW6thOverCurrent.Value = CType(dRetTime, Decimal)
            RalsanexForm.NumericUpDownCW6thOverCurrent.Maximum = CType(UserMode.G_CurrentMax.d6thCurrent, Decimal)
            RalsanexForm.NumericUpDownCW6thOverCurrent.Increment = CType(UserMode.G_dCurrentIncrement, Decimal)

            'UnderCurrentValueCW
            ui6thCurrent = GetKeyValueUIntger("CLOCKWISE", "6thErrorConditionUnderCurrentValue", filePath, 0)
            ' 6th under current.
            dRetTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui6thCurrent / 100), UserMode.G_dCurrentIncrement), UserMode.G_CurrentMax.d6thCurrent)
            RalsanexForm.NumericUpDownCW6thUnderCurrent.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW6thUnderCurrent.Value = CType(dRetTime, Decimal)
            RalsanexForm.NumericUpDownCW6thUnderCurrent.Maximum = CType(UserMode.G_CurrentMax.d6thCurrent, Decimal)
            RalsanexForm.NumericUpDownCW6thUnderCurrent.Increment = CType(UserMode.G_dCurrentIncrement, Decimal)

            '7thErrorConditionType
            settingName = GetKeyValue("CLOCKWISE", "7thErrorConditionType", filePath)
            ' 7th phase error type.
            fileValue = usrMode.GetUInteger(settingName)
            usrMode.ErrorConditionType_Update(fileValue, RalsanexForm.CheckBoxCW7thClutch, RalsanexForm.CheckBoxCW7thOverAngle, _
                                               RalsanexForm.CheckBoxCW7thUnderAngle, RalsanexForm.CheckBoxCW7thOverTime, RalsanexForm.CheckBoxCW7thUnderTime, RalsanexForm.CheckBoxCW7thOverCurrent, RalsanexForm.CheckBoxCW7thUnderCurrent)

            'OverAngleValueCW
            ui7thErrorConditionOverAngleValueCW = GetKeyValueUIntger("CLOCKWISE", "7thErrorConditionOverAngleValue", filePath, 0)
            ' 7th over angle.
            ui7thErrorConditionOverAngleValueCW = CType(Math.Min(CommonLib.ToRoundIncrement(ui7thErrorConditionOverAngleValueCW, UserMode.G_uiAngleIncrement), CDbl(UserMode.G_AngleMax.ui7thAngle)), UInteger)
            RalsanexForm.NumericUpDownCW7thOverAngle.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW7thOverAngle.Value = CType(ui7thErrorConditionOverAngleValueCW, Decimal)
            RalsanexForm.NumericUpDownCW7thOverAngle.Maximum = CType(UserMode.G_AngleMax.ui7thAngle, Decimal)
            RalsanexForm.NumericUpDownCW7thOverAngle.Increment = CType(UserMode.G_uiAngleIncrement, Decimal)

            'UnderAngleValueCW
            ui7thErrorConditionOverAngleValueCW = GetKeyValueUIntger("CLOCKWISE", "7thErrorConditionUnderAngleValue", filePath, 0)
            ' 7th under angle, placed in fileValue as for phases 1 to 5.
            fileValue = CType(Math.Min(CommonLib.ToRoundIncrement(ui7thErrorConditionOverAngleValueCW, UserMode.G_uiAngleIncrement), CDbl(UserMode.G_AngleMax.ui7thAngle)), UInteger)
            RalsanexForm.NumericUpDownCW7thUnderAngle.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW7thUnderAngle.Value = CType(fileValue, Decimal)
            RalsanexForm.NumericUpDownCW7thUnderAngle.Maximum = CType(UserMode.G_AngleMax.ui7thAngle, Decimal)
            RalsanexForm.NumericUpDownCW7thUnderAngle.Increment = CType(UserMode.G_uiAngleIncrement, Decimal)

            'OverTimeValueCW
            ui7thErrorConditionOverTimeValueCW = GetKeyValueUIntger("CLOCKWISE", "7thErrorConditionOverTimeValue", filePath, 0)
            ' 7th over time.
            dRetTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui7thErrorConditionOverTimeValueCW / 1000), UserMode.G_dTimeIncrement), UserMode.G_TimeMax.d7thTime)
            RalsanexForm.NumericUpDownCW7thOverTime.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW7thOverTime.Value = CType(dRetTime, Decimal)
            RalsanexForm.NumericUpDownCW7thOverTime.Maximum = CType(UserMode.G_TimeMax.d7thTime, Decimal)
            RalsanexForm.NumericUpDownCW7thOverTime.Increment = CType(UserMode.G_dTimeIncrement, Decimal)

            'UnderTimeValueCW
            ui7thErrorConditionOverTimeValueCW = GetKeyValueUIntger("CLOCKWISE", "7thErrorConditionUnderTimeValue", filePath, 0)
            ' 7th under time.
            dRetTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui7thErrorConditionOverTimeValueCW / 1000), UserMode.G_dTimeIncrement), UserMode.G_TimeMax.d7thTime)
            RalsanexForm.NumericUpDownCW7thUnderTime.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW7thUnderTime.Value = CType(dRetTime, Decimal)
            RalsanexForm.NumericUpDownCW7thUnderTime.Maximum = CType(UserMode.G_TimeMax.d7thTime, Decimal)
            RalsanexForm.NumericUpDownCW7thUnderTime.Increment = CType(UserMode.G_dTimeIncrement, Decimal)

            'OverCurrentValueCW
            ui7thCurrent = GetKeyValueUIntger("CLOCKWISE", "7thErrorConditionOverCurrentValue", filePath, 0)
            ' 7th over current.
            dRetTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui7thCurrent / 100), UserMode.G_dCurrentIncrement), UserMode.G_CurrentMax.d7thCurrent)
            RalsanexForm.NumericUpDownCW7thOverCurrent.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW7thOverCurrent.Value = CType(dRetTime, Decimal)
            RalsanexForm.NumericUpDownCW7thOverCurrent.Maximum = CType(UserMode.G_CurrentMax.d7thCurrent, Decimal)
            RalsanexForm.NumericUpDownCW7thOverCurrent.Increment = CType(UserMode.G_dCurrentIncrement, Decimal)

            'UnderCurrentValueCW
            ui7thCurrent = GetKeyValueUIntger("CLOCKWISE", "7thErrorConditionUnderCurrentValue", filePath, 0)
            ' 7th under current.
            dRetTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui7thCurrent / 100), UserMode.G_dCurrentIncrement), UserMode.G_CurrentMax.d7thCurrent)
            RalsanexForm.NumericUpDownCW7thUnderCurrent.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCW7thUnderCurrent.Value = CType(dRetTime, Decimal)
            RalsanexForm.NumericUpDownCW7thUnderCurrent.Maximum = CType(UserMode.G_CurrentMax.d7thCurrent, Decimal)
            ' This is the last value placed on the form. Everything after this goes only to
            ' UserMode fields and is not shown.
            RalsanexForm.NumericUpDownCW7thUnderCurrent.Increment = CType(UserMode.G_dCurrentIncrement, Decimal)

            '→初期化機能用データ *******************************************************

            'PhaseDirectionCwInit
            UserMode.G_strInitPhaseDirectionCW = GetKeyValue("INITIALIZE", "PhaseDirectionCWInit", filePath)
            'LastPhaseStatusCwInit
            UserMode.G_strInitLastPhaseStatusCW = GetKeyValue("INITIALIZE", "LastPhaseStatusCWInit", filePath)
            'WorkOKStatusCwInit
            UserMode.G_strInitWorkOKStatusCW = GetKeyValue("INITIALIZE", "WorkOKStatusCWInit", filePath)
            'BrakeCwInit
            UserMode.G_strInitBrakeCW = GetKeyValue("INITIALIZE", "PhaseBrakeCWinit", filePath)
            'OKIndicateCwInit
            UserMode.G_strInitOKIndicateCW = GetKeyValue("INITIALIZE", "OKIndicateCWInit", filePath)
            'WaitConditionCwInit
            UserMode.G_strInitWaitConditionCW = GetKeyValue("INITIALIZE", "WaitConditionCWInit", filePath)

            '1stSpeedCWInit
            fileValue = GetKeyValueUIntger("INITIALIZE", "1stSpeedCWInit", filePath, 0)
            ' The Base field keeps the raw file figure. G_InitSpeedCW gets the speed rounded
            ' against the limits of the speed control, so this must stay after the speed block.
            ' The init speeds are stored only and not shown on the form.
            UserMode.G_InitSpeedCWBase.ui1stSpeed = fileValue
            ' GetSpeedDisp2 gets the limits of the loaded speed control, so each init speed is
            ' computed against the same range as the displayed speed.
            uiSetting = CType(usrMode.GetSpeedDisp2(fileValue, CType(RalsanexForm.NumericUpDownCW1stSpeed.Maximum, UInteger), CType(RalsanexForm.NumericUpDownCW1stSpeed.Minimum, UInteger), dGearRatioSet), UInteger)
            dRetTime = CType(CommonLib.ToRoundIncrement(uiSetting, UserMode.G_uiRotationCount), Double)
            ' Converting the rounded Double to UInteger rounds to the nearest whole number with
            ' ties to even, so 12.5 becomes 12. A negative result would throw OverflowException
            ' and end the load.
            UserMode.G_InitSpeedCW.ui1stSpeed = CType(dRetTime, UInteger)
            '2ndSpeedCWInit
            fileValue = GetKeyValueUIntger("INITIALIZE", "2ndSpeedCWInit", filePath, 0)
            ' The 2nd init speed keeps its raw figure in the Base field first.
            UserMode.G_InitSpeedCWBase.ui2ndSpeed = fileValue
            ' The 2nd init speed is converted against NumericUpDownCW2ndSpeed's range.
            uiSetting = CType(usrMode.GetSpeedDisp2(fileValue, CType(RalsanexForm.NumericUpDownCW2ndSpeed.Maximum, UInteger), CType(RalsanexForm.NumericUpDownCW2ndSpeed.Minimum, UInteger), dGearRatioSet), UInteger)
            dRetTime = CType(CommonLib.ToRoundIncrement(uiSetting, UserMode.G_uiRotationCount), Double)
            ' The rounded 2nd init speed is stored.
            UserMode.G_InitSpeedCW.ui2ndSpeed = CType(dRetTime, UInteger)
            '3rdSpeedCWInit
            fileValue = GetKeyValueUIntger("INITIALIZE", "3rdSpeedCWInit", filePath, 0)
            ' 3rd init speed, raw figure first.
            UserMode.G_InitSpeedCWBase.ui3rdSpeed = fileValue
            uiSetting = CType(usrMode.GetSpeedDisp2(fileValue, CType(RalsanexForm.NumericUpDownCW3rdSpeed.Maximum, UInteger), CType(RalsanexForm.NumericUpDownCW3rdSpeed.Minimum, UInteger), dGearRatioSet), UInteger)
            dRetTime = CType(CommonLib.ToRoundIncrement(uiSetting, UserMode.G_uiRotationCount), Double)
            UserMode.G_InitSpeedCW.ui3rdSpeed = CType(dRetTime, UInteger)
            '4thSpeedCWInit
            fileValue = GetKeyValueUIntger("INITIALIZE", "4thSpeedCWInit", filePath, 0)
            ' 4th init speed, raw figure first.
            UserMode.G_InitSpeedCWBase.ui4thSpeed = fileValue
            uiSetting = CType(usrMode.GetSpeedDisp2(fileValue, CType(RalsanexForm.NumericUpDownCW4thSpeed.Maximum, UInteger), CType(RalsanexForm.NumericUpDownCW4thSpeed.Minimum, UInteger), dGearRatioSet), UInteger)
            dRetTime = CType(CommonLib.ToRoundIncrement(uiSetting, UserMode.G_uiRotationCount), Double)
            UserMode.G_InitSpeedCW.ui4thSpeed = CType(dRetTime, UInteger)
            '5thSpeedCWInit
            fileValue = GetKeyValueUIntger("INITIALIZE", "5thSpeedCWInit", filePath, 0)
            ' 5th init speed, raw figure first.
            UserMode.G_InitSpeedCWBase.ui5thSpeed = fileValue
            uiSetting = CType(usrMode.GetSpeedDisp2(fileValue, CType(RalsanexForm.NumericUpDownCW5thSpeed.Maximum, UInteger), CType(RalsanexForm.NumericUpDownCW5thSpeed.Minimum, UInteger), dGearRatioSet), UInteger)
            dRetTime = CType(CommonLib.ToRoundIncrement(uiSetting, UserMode.G_uiRotationCount), Double)
            UserMode.G_InitSpeedCW.ui5thSpeed = CType(dRetTime, UInteger)
            '6thSpeedCWInit
            fileValue = GetKeyValueUIntger("INITIALIZE", "6thSpeedCWInit", filePath, 0)
            ' 6th init speed, raw figure first.
            UserMode.G_InitSpeedCWBase.ui6thSpeed = fileValue
            uiSetting = CType(usrMode.GetSpeedDisp2(fileValue, CType(RalsanexForm.NumericUpDownCW6thSpeed.Maximum, UInteger), CType(RalsanexForm.NumericUpDownCW6thSpeed.Minimum, UInteger), dGearRatioSet), UInteger)
            dRetTime = CType(CommonLib.ToRoundIncrement(uiSetting, UserMode.G_uiRotationCount), Double)
            UserMode.G_InitSpeedCW.ui6thSpeed = CType(dRetTime, UInteger)
            '7thSpeedCWInit
            fileValue = GetKeyValueUIntger("INITIALIZE", "7thSpeedCWInit", filePath, 0)
            ' 7th init speed, raw figure first.
            UserMode.G_InitSpeedCWBase.ui7thSpeed = fileValue
            uiSetting = CType(usrMode.GetSpeedDisp2(fileValue, CType(RalsanexForm.NumericUpDownCW7thSpeed.Maximum, UInteger), CType(RalsanexForm.NumericUpDownCW7thSpeed.Minimum, UInteger), dGearRatioSet), UInteger)
            dRetTime = CType(CommonLib.ToRoundIncrement(uiSetting, UserMode.G_uiRotationCount), Double)
            ' This is the last rounded init speed.
            UserMode.G_InitSpeedCW.ui7thSpeed = CType(dRetTime, UInteger)

            '1stMaskTimeCWInit
            fileValue = GetKeyValueUIntger("INITIALIZE", "1stMaskTimeCWInit", filePath, 0)
            ' The Base field gets the raw thousandths. G_InitMaskTimeCW gets the same division,
            ' rounding and cap as the loaded mask time.
            UserMode.G_InitMaskTimeCWBase.d1stTime = fileValue
            ' Example: an init mask time of 250 thousandths becomes 0.25 before rounding and the
            ' cap.
            UserMode.G_InitMaskTimeCW.d1stTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(fileValue / 1000), UserMode.G_dTimeIncrement), UserMode.G_CurrentMaskTimeMax.d1stTime)
            '2ndMaskTimeCWInit
            fileValue = GetKeyValueUIntger("INITIALIZE", "2ndMaskTimeCWInit", filePath, 0)
            ' The raw 2nd init mask time goes to its Base field.
            UserMode.G_InitMaskTimeCWBase.d2ndTime = fileValue
            ' The 2nd init mask time is capped at G_CurrentMaskTimeMax for the 2nd phase.
            UserMode.G_InitMaskTimeCW.d2ndTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(fileValue / 1000), UserMode.G_dTimeIncrement), UserMode.G_CurrentMaskTimeMax.d2ndTime)
            '3rdMaskTimeCWInit
            fileValue = GetKeyValueUIntger("INITIALIZE", "3rdMaskTimeCWInit", filePath, 0)
            UserMode.G_InitMaskTimeCWBase.d3rdTime = fileValue
            UserMode.G_InitMaskTimeCW.d3rdTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(fileValue / 1000), UserMode.G_dTimeIncrement), UserMode.G_CurrentMaskTimeMax.d3rdTime)
            '4thMaskTimeCWInit
            fileValue = GetKeyValueUIntger("INITIALIZE", "4thMaskTimeCWInit", filePath, 0)
            UserMode.G_InitMaskTimeCWBase.d4thTime = fileValue
            UserMode.G_InitMaskTimeCW.d4thTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(fileValue / 1000), UserMode.G_dTimeIncrement), UserMode.G_CurrentMaskTimeMax.d4thTime)
            '5thMaskTimeCWInit
            fileValue = GetKeyValueUIntger("INITIALIZE", "5thMaskTimeCWInit", filePath, 0)
            UserMode.G_InitMaskTimeCWBase.d5thTime = fileValue
            UserMode.G_InitMaskTimeCW.d5thTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(fileValue / 1000), UserMode.G_dTimeIncrement), UserMode.G_CurrentMaskTimeMax.d5thTime)
            '6thMaskTimeCWInit
            fileValue = GetKeyValueUIntger("INITIALIZE", "6thMaskTimeCWInit", filePath, 0)
            UserMode.G_InitMaskTimeCWBase.d6thTime = fileValue
            UserMode.G_InitMaskTimeCW.d6thTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(fileValue / 1000), UserMode.G_dTimeIncrement), UserMode.G_CurrentMaskTimeMax.d6thTime)
            '7thMaskTimeCWInit
            fileValue = GetKeyValueUIntger("INITIALIZE", "7thMaskTimeCWInit", filePath, 0)
            UserMode.G_InitMaskTimeCWBase.d7thTime = fileValue
            ' 7th init mask time, capped.
            UserMode.G_InitMaskTimeCW.d7thTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(fileValue / 1000), UserMode.G_dTimeIncrement), UserMode.G_CurrentMaskTimeMax.d7thTime)

            '1stSlowStartCwInit
            fileValue = GetKeyValueUIntger("INITIALIZE", "1stSlowStartCWInit", filePath, 0)
            ' Init slow start follows the same split with G_dSlowStartIncrement and
            ' G_SlowStartMax. The init value is not raised to G_SlowStartMin.
            UserMode.G_InitSlowStartCWBase.d1stTime = fileValue
            ' Example: 800 thousandths become 0.8 before rounding with G_dSlowStartIncrement.
            UserMode.G_InitSlowStartCW.d1stTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(fileValue / 1000), UserMode.G_dSlowStartIncrement), UserMode.G_SlowStartMax.d1stTime)
            '2ndSlowStartCwInit
            fileValue = GetKeyValueUIntger("INITIALIZE", "2ndSlowStartCWInit", filePath, 0)
            ' The raw 2nd init slow start goes to its Base field.
            UserMode.G_InitSlowStartCWBase.d2ndTime = fileValue
            UserMode.G_InitSlowStartCW.d2ndTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(fileValue / 1000), UserMode.G_dSlowStartIncrement), UserMode.G_SlowStartMax.d2ndTime)
            '3rdSlowStartCwInit
            fileValue = GetKeyValueUIntger("INITIALIZE", "3rdSlowStartCWInit", filePath, 0)
            UserMode.G_InitSlowStartCWBase.d3rdTime = fileValue
            UserMode.G_InitSlowStartCW.d3rdTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(fileValue / 1000), UserMode.G_dSlowStartIncrement), UserMode.G_SlowStartMax.d3rdTime)
            '4thSlowStartCwInit
            fileValue = GetKeyValueUIntger("INITIALIZE", "4thSlowStartCWInit", filePath, 0)
            UserMode.G_InitSlowStartCWBase.d4thTime = fileValue
            UserMode.G_InitSlowStartCW.d4thTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(fileValue / 1000), UserMode.G_dSlowStartIncrement), UserMode.G_SlowStartMax.d4thTime)
            '5thSlowStartCwInit
            fileValue = GetKeyValueUIntger("INITIALIZE", "5thSlowStartCWInit", filePath, 0)
            UserMode.G_InitSlowStartCWBase.d5thTime = fileValue
            UserMode.G_InitSlowStartCW.d5thTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(fileValue / 1000), UserMode.G_dSlowStartIncrement), UserMode.G_SlowStartMax.d5thTime)
            '6thSlowStartCwInit
            fileValue = GetKeyValueUIntger("INITIALIZE", "6thSlowStartCWInit", filePath, 0)
            UserMode.G_InitSlowStartCWBase.d6thTime = fileValue
            UserMode.G_InitSlowStartCW.d6thTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(fileValue / 1000), UserMode.G_dSlowStartIncrement), UserMode.G_SlowStartMax.d6thTime)
            '7thSlowStartCwInit
            fileValue = GetKeyValueUIntger("INITIALIZE", "7thSlowStartCWInit", filePath, 0)
            UserMode.G_InitSlowStartCWBase.d7thTime = fileValue
            ' 7th init slow start, capped at G_SlowStartMax.
            UserMode.G_InitSlowStartCW.d7thTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(fileValue / 1000), UserMode.G_dSlowStartIncrement), UserMode.G_SlowStartMax.d7thTime)

            '1stPhaseConditionTypeCwInit
            UserMode.G_strInit1stPhaseConditionTypeCW = GetKeyValue("INITIALIZE", "1stPhaseConditionTypeCWInit", filePath)
            '2ndPhaseConditionTypeCwInit
            UserMode.G_strInit2ndPhaseConditionTypeCW = GetKeyValue("INITIALIZE", "2ndPhaseConditionTypeCWInit", filePath)
            '3rdPhaseConditionTypeCwInit
            UserMode.G_strInit3rdPhaseConditionTypeCW = GetKeyValue("INITIALIZE", "3rdPhaseConditionTypeCWInit", filePath)
            '4thPhaseConditionTypeCwInit
            UserMode.G_strInit4thPhaseConditionTypeCW = GetKeyValue("INITIALIZE", "4thPhaseConditionTypeCWInit", filePath)
            '5thPhaseConditionTypeCwInit
            UserMode.G_strInit5thPhaseConditionTypeCW = GetKeyValue("INITIALIZE", "5thPhaseConditionTypeCWInit", filePath)
            '6thPhaseConditionTypeCwInit
            UserMode.G_strInit6thPhaseConditionTypeCW = GetKeyValue("INITIALIZE", "6thPhaseConditionTypeCWInit", filePath)
            '7thPhaseConditionTypeCwInit
            UserMode.G_strInit7thPhaseConditionTypeCW = GetKeyValue("INITIALIZE", "7thPhaseConditionTypeCWInit", filePath)

            '1stAngleTimeCWInit
            UserMode.G_InitAngleTimeCWBase.ui1stAngle = GetKeyValueUIntger("INITIALIZE", "1stAngleTimeCWInit", filePath, 0)
            '2ndAngleTimeCWInit
            UserMode.G_InitAngleTimeCWBase.ui2ndAngle = GetKeyValueUIntger("INITIALIZE", "2ndAngleTimeCWInit", filePath, 0)
            '3rdAngleTimeCWInit
            UserMode.G_InitAngleTimeCWBase.ui3rdAngle = GetKeyValueUIntger("INITIALIZE", "3rdAngleTimeCWInit", filePath, 0)
            '4thAngleTimeCWInit
            UserMode.G_InitAngleTimeCWBase.ui4thAngle = GetKeyValueUIntger("INITIALIZE", "4thAngleTimeCWInit", filePath, 0)
            '5thAngleTimeCWInit
            UserMode.G_InitAngleTimeCWBase.ui5thAngle = GetKeyValueUIntger("INITIALIZE", "5thAngleTimeCWInit", filePath, 0)
            '6thAngleTimeCWInit
            UserMode.G_InitAngleTimeCWBase.ui6thAngle = GetKeyValueUIntger("INITIALIZE", "6thAngleTimeCWInit", filePath, 0)
            '7thAngleTimeCWInit
            UserMode.G_InitAngleTimeCWBase.ui7thAngle = GetKeyValueUIntger("INITIALIZE", "7thAngleTimeCWInit", filePath, 0)

            '1stCurrentCWInit
            ui1stCurrent = GetKeyValueUIntger("INITIALIZE", "1stCurrentCWInit", filePath, 0)
            '2ndCurrentCWInit
            ui2ndCurrent = GetKeyValueUIntger("INITIALIZE", "2ndCurrentCWInit", filePath, 0)
            '3rdCurrentCWInit
            ui3rdCurrent = GetKeyValueUIntger("INITIALIZE", "3rdCurrentCWInit", filePath, 0)
            '4thCurrentCWInit
            ui4thCurrent = GetKeyValueUIntger("INITIALIZE", "4thCurrentCWInit", filePath, 0)
            '5thCurrentCWInit
            ui5thCurrent = GetKeyValueUIntger("INITIALIZE", "5thCurrentCWInit", filePath, 0)
            '6thCurrentCWInit
            ui6thCurrent = GetKeyValueUIntger("INITIALIZE", "6thCurrentCWInit", filePath, 0)
            '7thCurrentCWInit
            ui7thCurrent = GetKeyValueUIntger("INITIALIZE", "7thCurrentCWInit", filePath, 0)

            ' The Base fields keep the raw hundredths. The converted init currents below are
            ' divided by 100, rounded and capped the same way as the loaded currents.
            UserMode.G_InitCurrentCWBase.d1stCurrent = ui1stCurrent
            ' The Base fields receive the raw integers unchanged.
            UserMode.G_InitCurrentCWBase.d2ndCurrent = ui2ndCurrent
            UserMode.G_InitCurrentCWBase.d3rdCurrent = ui3rdCurrent
            UserMode.G_InitCurrentCWBase.d4thCurrent = ui4thCurrent
            UserMode.G_InitCurrentCWBase.d5thCurrent = ui5thCurrent
            UserMode.G_InitCurrentCWBase.d6thCurrent = ui6thCurrent
            ' The 7th Base current completes the raw set.
            UserMode.G_InitCurrentCWBase.d7thCurrent = ui7thCurrent
            '1stCurrentCWInit
            UserMode.G_InitCurrentCW.d1stCurrent = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui1stCurrent / 100), UserMode.G_dCurrentIncrement), UserMode.G_CurrentMax.d1stCurrent)
            '2ndCurrentCWInit
            UserMode.G_InitCurrentCW.d2ndCurrent = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui2ndCurrent / 100), UserMode.G_dCurrentIncrement), UserMode.G_CurrentMax.d2ndCurrent)
            '3rdCurrentCWInit
            UserMode.G_InitCurrentCW.d3rdCurrent = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui3rdCurrent / 100), UserMode.G_dCurrentIncrement), UserMode.G_CurrentMax.d3rdCurrent)
            '4thCurrentCWInit
            UserMode.G_InitCurrentCW.d4thCurrent = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui4thCurrent / 100), UserMode.G_dCurrentIncrement), UserMode.G_CurrentMax.d4thCurrent)
            '5thCurrentCWInit
            UserMode.G_InitCurrentCW.d5thCurrent = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui5thCurrent / 100), UserMode.G_dCurrentIncrement), UserMode.G_CurrentMax.d5thCurrent)
            '6thCurrentCWInit
            UserMode.G_InitCurrentCW.d6thCurrent = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui6thCurrent / 100), UserMode.G_dCurrentIncrement), UserMode.G_CurrentMax.d6thCurrent)
            '7thCurrentCWInit
            UserMode.G_InitCurrentCW.d7thCurrent = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui7thCurrent / 100), UserMode.G_dCurrentIncrement), UserMode.G_CurrentMax.d7thCurrent)

            '1stWaitCondition
            ui1stErrorConditionOverTimeValueCW = GetKeyValueUIntger("INITIALIZE", "1stWaitConditionCWInit", filePath, 0)
            '2ndWaitCondition
            ui2ndErrorConditionOverTimeValueCW = GetKeyValueUIntger("INITIALIZE", "2ndWaitConditionCWInit", filePath, 0)
            '3rdWaitCondition
            ui3rdErrorConditionOverTimeValueCW = GetKeyValueUIntger("INITIALIZE", "3rdWaitConditionCWInit", filePath, 0)
            '4thWaitCondition
            ui4thErrorConditionOverTimeValueCW = GetKeyValueUIntger("INITIALIZE", "4thWaitConditionCWInit", filePath, 0)
            '5thWaitCondition
            ui5thErrorConditionOverTimeValueCW = GetKeyValueUIntger("INITIALIZE", "5thWaitConditionCWInit", filePath, 0)
            '6thWaitCondition
            ui6thErrorConditionOverTimeValueCW = GetKeyValueUIntger("INITIALIZE", "6thWaitConditionCWInit", filePath, 0)
            '7thWaitCondition
            ui7thErrorConditionOverTimeValueCW = GetKeyValueUIntger("INITIALIZE", "7thWaitConditionCWInit", filePath, 0)

            ' The OverTime variables only hold the init wait times here; the Base fields get the
            ' raw thousandths.
            UserMode.G_InitWaitConditionCWBase.d1stTime = ui1stErrorConditionOverTimeValueCW
            ' The raw init wait times go to the Base fields first. The converted values follow.
            UserMode.G_InitWaitConditionCWBase.d2ndTime = ui2ndErrorConditionOverTimeValueCW
            UserMode.G_InitWaitConditionCWBase.d3rdTime = ui3rdErrorConditionOverTimeValueCW
            UserMode.G_InitWaitConditionCWBase.d4thTime = ui4thErrorConditionOverTimeValueCW
            UserMode.G_InitWaitConditionCWBase.d5thTime = ui5thErrorConditionOverTimeValueCW
            UserMode.G_InitWaitConditionCWBase.d6thTime = ui6thErrorConditionOverTimeValueCW
            ' The 7th Base wait time completes the raw set.
            UserMode.G_InitWaitConditionCWBase.d7thTime = ui7thErrorConditionOverTimeValueCW
            '1stWaitConditionCW
            UserMode.G_InitWaitConditionCW.d1stTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui1stErrorConditionOverTimeValueCW / 1000), UserMode.G_dTimeIncrement), UserMode.G_WaitConditionTimeMax.d1stTime)
            '2ndWaitConditionCW
            UserMode.G_InitWaitConditionCW.d2ndTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui2ndErrorConditionOverTimeValueCW / 1000), UserMode.G_dTimeIncrement), UserMode.G_WaitConditionTimeMax.d2ndTime)
            '3rdWaitConditionCW
            UserMode.G_InitWaitConditionCW.d3rdTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui3rdErrorConditionOverTimeValueCW / 1000), UserMode.G_dTimeIncrement), UserMode.G_WaitConditionTimeMax.d3rdTime)
            '4thWaitConditionCW
            UserMode.G_InitWaitConditionCW.d4thTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui4thErrorConditionOverTimeValueCW / 1000), UserMode.G_dTimeIncrement), UserMode.G_WaitConditionTimeMax.d4thTime)
            '5thWaitConditionCW
            UserMode.G_InitWaitConditionCW.d5thTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui5thErrorConditionOverTimeValueCW / 1000), UserMode.G_dTimeIncrement), UserMode.G_WaitConditionTimeMax.d5thTime)
            '6thWaitConditionCW
            UserMode.G_InitWaitConditionCW.d6thTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui6thErrorConditionOverTimeValueCW / 1000), UserMode.G_dTimeIncrement), UserMode.G_WaitConditionTimeMax.d6thTime)
            '7thWaitConditionCW
            UserMode.G_InitWaitConditionCW.d7thTime = Math.Min(CommonLib.ToRoundIncrement(CDbl(ui7thErrorConditionOverTimeValueCW / 1000), UserMode.G_dTimeIncrement), UserMode.G_WaitConditionTimeMax.d7thTime)

            '1stErrorConditionTypeCWInit
            UserMode.G_uiInit1stErrorConditionTypeCW = CType(GetKeyValue("INITIALIZE", "1stErrorConditionTypeCWInit", filePath), UInteger)
            '2ndErrorConditionTypeCWInit
            UserMode.G_uiInit2ndErrorConditionTypeCW = CType(GetKeyValue("INITIALIZE", "2ndErrorConditionTypeCWInit", filePath), UInteger)
            '3rdErrorConditionTypeCWInit
            UserMode.G_uiInit3rdErrorConditionTypeCW = CType(GetKeyValue("INITIALIZE", "3rdErrorConditionTypeCWInit", filePath), UInteger)
            '4thErrorConditionTypeCWInit
            UserMode.G_uiInit4thErrorConditionTypeCW = CType(GetKeyValue("INITIALIZE", "4thErrorConditionTypeCWInit", filePath), UInteger)
            '5thErrorConditionTypeCWInit
            UserMode.G_uiInit5thErrorConditionTypeCW = CType(GetKeyValue("INITIALIZE", "5thErrorConditionTypeCWInit", filePath), UInteger)
            '6thErrorConditionTypeCWInit
            UserMode.G_uiInit6thErrorConditionTypeCW = CType(GetKeyValue("INITIALIZE", "6thErrorConditionTypeCWInit", filePath), UInteger)
            '7thErrorConditionTypeCWInit
            UserMode.G_uiInit7thErrorConditionTypeCW = CType(GetKeyValue("INITIALIZE", "7thErrorConditionTypeCWInit", filePath), UInteger)

            'OverAngleValueCW
            ui1stErrorConditionOverAngleValueCW = GetKeyValueUIntger("INITIALIZE", "1stErrorConditionOverAngleValueCWInit", filePath, 0)
            ' Each init error value is stored twice. The Base field gets the raw figure, and the
            ' plain field gets it rounded and capped exactly as the loaded error values above. The
            ' Over variables also carry the Under keys.
            UserMode.G_InitErrorConditionOverAngleValueCWBase.ui1stAngle = ui1stErrorConditionOverAngleValueCW
            ' The init over angle uses the same rounding with G_uiAngleIncrement and the same cap
            ' at G_AngleMax as the displayed over angle.
            UserMode.G_InitErrorConditionOverAngleValueCW.ui1stAngle = CType(Math.Min(CommonLib.ToRoundIncrement(ui1stErrorConditionOverAngleValueCW, UserMode.G_uiAngleIncrement), CDbl(UserMode.G_AngleMax.ui1stAngle)), UInteger)

            'UnderAngleValueCW
            ui1stErrorConditionOverAngleValueCW = GetKeyValueUIntger("INITIALIZE", "1stErrorConditionUnderAngleValueCWInit", filePath, 0)
            ' The raw init under angle goes to its Base field.
            UserMode.G_InitErrorConditionUnderAngleValueCWBase.ui1stAngle = ui1stErrorConditionOverAngleValueCW
            ' The init under angle is rounded and capped the same way as the over angle.
            UserMode.G_InitErrorConditionUnderAngleValueCW.ui1stAngle = CType(Math.Min(CommonLib.ToRoundIncrement(ui1stErrorConditionOverAngleValueCW, UserMode.G_uiAngleIncrement), CDbl(UserMode.G_AngleMax.ui1stAngle)), UInteger)

            'OverTimeValueCW
            ui1stErrorConditionOverTimeValueCW = GetKeyValueUIntger("INITIALIZE", "1stErrorConditionOverTimeValueCWInit", filePath, 0)
            ' Time Base fields keep the raw thousandths as Double, while the plain field is
            ' divided by 1000 like the loaded over time.
            UserMode.G_InitErrorConditionOverTimeValueCWBase.d1stTime = CDbl(ui1stErrorConditionOverTimeValueCW)
            ' Example: 1500 thousandths become 1.5 before rounding and the cap at G_TimeMax.
            UserMode.G_InitErrorConditionOverTimeValueCW.d1stTime = CDbl(Math.Min(CommonLib.ToRoundIncrement(CDbl(ui1stErrorConditionOverTimeValueCW / 1000), UserMode.G_dTimeIncrement), UserMode.G_TimeMax.d1stTime))

            'UnderTimeValueCW
            ui1stErrorConditionOverTimeValueCW = GetKeyValueUIntger("INITIALIZE", "1stErrorConditionUnderTimeValueCWInit", filePath, 0)
            ' The raw init under time, widened to Double.
            UserMode.G_InitErrorConditionUnderTimeValueCWBase.d1stTime = CDbl(ui1stErrorConditionOverTimeValueCW)
            UserMode.G_InitErrorConditionUnderTimeValueCW.d1stTime = CDbl(Math.Min(CommonLib.ToRoundIncrement(CDbl(ui1stErrorConditionOverTimeValueCW / 1000), UserMode.G_dTimeIncrement), UserMode.G_TimeMax.d1stTime))

            'OverCurrentValueCW
            ui1stCurrent = GetKeyValueUIntger("INITIALIZE", "1stErrorConditionOverCurrentValueCWInit", filePath, 0)
            ' The raw init over current, in hundredths.
            UserMode.G_InitErrorConditionOverCurrentValueCWBase.d1stCurrent = CDbl(ui1stCurrent)
            ' Example: 300 hundredths become 3 before rounding and the cap.
            UserMode.G_InitErrorConditionOverCurrentValueCW.d1stCurrent = CDbl(Math.Min(CommonLib.ToRoundIncrement(CDbl(ui1stCurrent / 100), UserMode.G_dCurrentIncrement), UserMode.G_CurrentMax.d1stCurrent))

            'UnderCurrentValueCW
            ui1stCurrent = GetKeyValueUIntger("INITIALIZE", "1stErrorConditionUnderCurrentValueCWInit", filePath, 0)
            ' The raw init under current.
            UserMode.G_InitErrorConditionUnderCurrentValueCWBase.d1stCurrent = CDbl(ui1stCurrent)
            UserMode.G_InitErrorConditionUnderCurrentValueCW.d1stCurrent = CDbl(Math.Min(CommonLib.ToRoundIncrement(CDbl(ui1stCurrent / 100), UserMode.G_dCurrentIncrement), UserMode.G_CurrentMax.d1stCurrent))

            'OverAngleValueCW
            ui2ndErrorConditionOverAngleValueCW = GetKeyValueUIntger("INITIALIZE", "2ndErrorConditionOverAngleValueCWInit", filePath, 0)
            ' 2nd phase init over angle, raw value in Base.
            UserMode.G_InitErrorConditionOverAngleValueCWBase.ui2ndAngle = ui2ndErrorConditionOverAngleValueCW
            ' 2nd phase init over angle, rounded and capped.
            UserMode.G_InitErrorConditionOverAngleValueCW.ui2ndAngle = CType(Math.Min(CommonLib.ToRoundIncrement(ui2ndErrorConditionOverAngleValueCW, UserMode.G_uiAngleIncrement), CDbl(UserMode.G_AngleMax.ui2ndAngle)), UInteger)

            'UnderAngleValueCW
            ui2ndErrorConditionOverAngleValueCW = GetKeyValueUIntger("INITIALIZE", "2ndErrorConditionUnderAngleValueCWInit", filePath, 0)
            ' 2nd phase init under angle.
            UserMode.G_InitErrorConditionUnderAngleValueCWBase.ui2ndAngle = ui2ndErrorConditionOverAngleValueCW
            UserMode.G_InitErrorConditionUnderAngleValueCW.ui2ndAngle = CType(Math.Min(CommonLib.ToRoundIncrement(ui2ndErrorConditionOverAngleValueCW, UserMode.G_uiAngleIncrement), CDbl(UserMode.G_AngleMax.ui2ndAngle)), UInteger)

            'OverTimeValueCW
            ui2ndErrorConditionOverTimeValueCW = GetKeyValueUIntger("INITIALIZE", "2ndErrorConditionOverTimeValueCWInit", filePath, 0)
            ' 2nd phase init over time.
            UserMode.G_InitErrorConditionOverTimeValueCWBase.d2ndTime = CDbl(ui2ndErrorConditionOverTimeValueCW)
            UserMode.G_InitErrorConditionOverTimeValueCW.d2ndTime = CDbl(Math.Min(CommonLib.ToRoundIncrement(CDbl(ui2ndErrorConditionOverTimeValueCW / 1000), UserMode.G_dTimeIncrement), UserMode.G_TimeMax.d2ndTime))

            'UnderTimeValueCW
            ui2ndErrorConditionOverTimeValueCW = GetKeyValueUIntger("INITIALIZE", "2ndErrorConditionUnderTimeValueCWInit", filePath, 0)
            ' 2nd phase init under time.
            UserMode.G_InitErrorConditionUnderTimeValueCWBase.d2ndTime = CDbl(ui2ndErrorConditionOverTimeValueCW)
            UserMode.G_InitErrorConditionUnderTimeValueCW.d2ndTime = CDbl(Math.Min(CommonLib.ToRoundIncrement(CDbl(ui2ndErrorConditionOverTimeValueCW / 1000), UserMode.G_dTimeIncrement), UserMode.G_TimeMax.d2ndTime))

            'OverCurrentValueCW
            ui2ndCurrent = GetKeyValueUIntger("INITIALIZE", "2ndErrorConditionOverCurrentValueCWInit", filePath, 0)
            ' 2nd phase init over current.
            UserMode.G_InitErrorConditionOverCurrentValueCWBase.d2ndCurrent = CDbl(ui2ndCurrent)
            UserMode.G_InitErrorConditionOverCurrentValueCW.d2ndCurrent = CDbl(Math.Min(CommonLib.ToRoundIncrement(CDbl(ui2ndCurrent / 100), UserMode.G_dCurrentIncrement), UserMode.G_CurrentMax.d2ndCurrent))

            'UnderCurrentValueCW
            ui2ndCurrent = GetKeyValueUIntger("INITIALIZE", "2ndErrorConditionUnderCurrentValueCWInit", filePath, 0)
            UserMode.G_InitErrorConditionUnderCurrentValueCWBase.d2ndCurrent = CDbl(ui2ndCurrent)
            UserMode.G_InitErrorConditionUnderCurrentValueCW.d2ndCurrent = CDbl(Math.Min(CommonLib.ToRoundIncrement(CDbl(ui2ndCurrent / 100), UserMode.G_dCurrentIncrement), UserMode.G_CurrentMax.d2ndCurrent))

            'OverAngleValueCW
            ui3rdErrorConditionOverAngleValueCW = GetKeyValueUIntger("INITIALIZE", "3rdErrorConditionOverAngleValueCWInit", filePath, 0)
            ' 3rd phase init over angle.
            UserMode.G_InitErrorConditionOverAngleValueCWBase.ui3rdAngle = ui3rdErrorConditionOverAngleValueCW
            UserMode.G_InitErrorConditionOverAngleValueCW.ui3rdAngle = CType(Math.Min(CommonLib.ToRoundIncrement(ui3rdErrorConditionOverAngleValueCW, UserMode.G_uiAngleIncrement), CDbl(UserMode.G_AngleMax.ui3rdAngle)), UInteger)

            'UnderAngleValueCW
            ui3rdErrorConditionOverAngleValueCW = GetKeyValueUIntger("INITIALIZE", "3rdErrorConditionUnderAngleValueCWInit", filePath, 0)
            UserMode.G_InitErrorConditionUnderAngleValueCWBase.ui3rdAngle = ui3rdErrorConditionOverAngleValueCW
            UserMode.G_InitErrorConditionUnderAngleValueCW.ui3rdAngle = CType(Math.Min(CommonLib.ToRoundIncrement(ui3rdErrorConditionOverAngleValueCW, UserMode.G_uiAngleIncrement), CDbl(UserMode.G_AngleMax.ui3rdAngle)), UInteger)

            'OverTimeValueCW
            ui3rdErrorConditionOverTimeValueCW = GetKeyValueUIntger("INITIALIZE", "3rdErrorConditionOverTimeValueCWInit", filePath, 0)
            ' 3rd phase init over time.
            UserMode.G_InitErrorConditionOverTimeValueCWBase.d3rdTime = CDbl(ui3rdErrorConditionOverTimeValueCW)
            UserMode.G_InitErrorConditionOverTimeValueCW.d3rdTime = CDbl(Math.Min(CommonLib.ToRoundIncrement(CDbl(ui3rdErrorConditionOverTimeValueCW / 1000), UserMode.G_dTimeIncrement), UserMode.G_TimeMax.d3rdTime))

            'UnderTimeValueCW
            ui3rdErrorConditionOverTimeValueCW = GetKeyValueUIntger("INITIALIZE", "3rdErrorConditionUnderTimeValueCWInit", filePath, 0)
            UserMode.G_InitErrorConditionUnderTimeValueCWBase.d3rdTime = CDbl(ui3rdErrorConditionOverTimeValueCW)
            UserMode.G_InitErrorConditionUnderTimeValueCW.d3rdTime = CDbl(Math.Min(CommonLib.ToRoundIncrement(CDbl(ui3rdErrorConditionOverTimeValueCW / 1000), UserMode.G_dTimeIncrement), UserMode.G_TimeMax.d3rdTime))

            'OverCurrentValueCW
            ui3rdCurrent = GetKeyValueUIntger("INITIALIZE", "3rdErrorConditionOverCurrentValueCWInit", filePath, 0)
            ' 3rd phase init over current.
            UserMode.G_InitErrorConditionOverCurrentValueCWBase.d3rdCurrent = CDbl(ui3rdCurrent)
            UserMode.G_InitErrorConditionOverCurrentValueCW.d3rdCurrent = CDbl(Math.Min(CommonLib.ToRoundIncrement(CDbl(ui3rdCurrent / 100), UserMode.G_dCurrentIncrement), UserMode.G_CurrentMax.d3rdCurrent))

            'UnderCurrentValueCW
            ui3rdCurrent = GetKeyValueUIntger("INITIALIZE", "3rdErrorConditionUnderCurrentValueCWInit", filePath, 0)
            UserMode.G_InitErrorConditionUnderCurrentValueCWBase.d3rdCurrent = CDbl(ui3rdCurrent)
            UserMode.G_InitErrorConditionUnderCurrentValueCW.d3rdCurrent = CDbl(Math.Min(CommonLib.ToRoundIncrement(CDbl(ui3rdCurrent / 100), UserMode.G_dCurrentIncrement), UserMode.G_CurrentMax.d3rdCurrent))

            'OverAngleValueCW
            ui4thErrorConditionOverAngleValueCW = GetKeyValueUIntger("INITIALIZE", "4thErrorConditionOverAngleValueCWInit", filePath, 0)
            ' 4th phase init over angle.
            UserMode.G_InitErrorConditionOverAngleValueCWBase.ui4thAngle = ui4thErrorConditionOverAngleValueCW
            UserMode.G_InitErrorConditionOverAngleValueCW.ui4thAngle = CType(Math.Min(CommonLib.ToRoundIncrement(ui4thErrorConditionOverAngleValueCW, UserMode.G_uiAngleIncrement), CDbl(UserMode.G_AngleMax.ui4thAngle)), UInteger)

            'UnderAngleValueCW
            ui4thErrorConditionOverAngleValueCW = GetKeyValueUIntger("INITIALIZE", "4thErrorConditionUnderAngleValueCWInit", filePath, 0)
            UserMode.G_InitErrorConditionUnderAngleValueCWBase.ui4thAngle = ui4thErrorConditionOverAngleValueCW
            UserMode.G_InitErrorConditionUnderAngleValueCW.ui4thAngle = CType(Math.Min(CommonLib.ToRoundIncrement(ui4thErrorConditionOverAngleValueCW, UserMode.G_uiAngleIncrement), CDbl(UserMode.G_AngleMax.ui4thAngle)), UInteger)

            'OverTimeValueCW
            ui4thErrorConditionOverTimeValueCW = GetKeyValueUIntger("INITIALIZE", "4thErrorConditionOverTimeValueCWInit", filePath, 0)
            ' 4th phase init over time.
            UserMode.G_InitErrorConditionOverTimeValueCWBase.d4thTime = CDbl(ui4thErrorConditionOverTimeValueCW)
            UserMode.G_InitErrorConditionOverTimeValueCW.d4thTime = CDbl(Math.Min(CommonLib.ToRoundIncrement(CDbl(ui4thErrorConditionOverTimeValueCW / 1000), UserMode.G_dTimeIncrement), UserMode.G_TimeMax.d4thTime))

            'UnderTimeValueCW
            ui4thErrorConditionOverTimeValueCW = GetKeyValueUIntger("INITIALIZE", "4thErrorConditionUnderTimeValueCWInit", filePath, 0)
            UserMode.G_InitErrorConditionUnderTimeValueCWBase.d4thTime = CDbl(ui4thErrorConditionOverTimeValueCW)
            UserMode.G_InitErrorConditionUnderTimeValueCW.d4thTime = CDbl(Math.Min(CommonLib.ToRoundIncrement(CDbl(ui4thErrorConditionOverTimeValueCW / 1000), UserMode.G_dTimeIncrement), UserMode.G_TimeMax.d4thTime))

            'OverCurrentValueCW
            ui4thCurrent = GetKeyValueUIntger("INITIALIZE", "4thErrorConditionOverCurrentValueCWInit", filePath, 0)
            ' 4th phase init over current.
            UserMode.G_InitErrorConditionOverCurrentValueCWBase.d4thCurrent = CDbl(ui4thCurrent)
            UserMode.G_InitErrorConditionOverCurrentValueCW.d4thCurrent = CDbl(Math.Min(CommonLib.ToRoundIncrement(CDbl(ui4thCurrent / 100), UserMode.G_dCurrentIncrement), UserMode.G_CurrentMax.d4thCurrent))

            'UnderCurrentValueCW
            ui4thCurrent = GetKeyValueUIntger("INITIALIZE", "4thErrorConditionUnderCurrentValueCWInit", filePath, 0)
            UserMode.G_InitErrorConditionUnderCurrentValueCWBase.d4thCurrent = CDbl(ui4thCurrent)
            UserMode.G_InitErrorConditionUnderCurrentValueCW.d4thCurrent = CDbl(Math.Min(CommonLib.ToRoundIncrement(CDbl(ui4thCurrent / 100), UserMode.G_dCurrentIncrement), UserMode.G_CurrentMax.d4thCurrent))

            'OverAngleValueCW
            ui5thErrorConditionOverAngleValueCW = GetKeyValueUIntger("INITIALIZE", "5thErrorConditionOverAngleValueCWInit", filePath, 0)
            ' 5th phase init over angle.
            UserMode.G_InitErrorConditionOverAngleValueCWBase.ui5thAngle = ui5thErrorConditionOverAngleValueCW
            UserMode.G_InitErrorConditionOverAngleValueCW.ui5thAngle = CType(Math.Min(CommonLib.ToRoundIncrement(ui5thErrorConditionOverAngleValueCW, UserMode.G_uiAngleIncrement), CDbl(UserMode.G_AngleMax.ui5thAngle)), UInteger)

            'UnderAngleValueCW
            ui5thErrorConditionOverAngleValueCW = GetKeyValueUIntger("INITIALIZE", "5thErrorConditionUnderAngleValueCWInit", filePath, 0)
            UserMode.G_InitErrorConditionUnderAngleValueCWBase.ui5thAngle = ui5thErrorConditionOverAngleValueCW
            UserMode.G_InitErrorConditionUnderAngleValueCW.ui5thAngle = CType(Math.Min(CommonLib.ToRoundIncrement(ui5thErrorConditionOverAngleValueCW, UserMode.G_uiAngleIncrement), CDbl(UserMode.G_AngleMax.ui5thAngle)), UInteger)

            'OverTimeValueCW
            ui5thErrorConditionOverTimeValueCW = GetKeyValueUIntger("INITIALIZE", "5thErrorConditionOverTimeValueCWInit", filePath, 0)
            ' 5th phase init over time.
            UserMode.G_InitErrorConditionOverTimeValueCWBase.d5thTime = CDbl(ui5thErrorConditionOverTimeValueCW)
            UserMode.G_InitErrorConditionOverTimeValueCW.d5thTime = CDbl(Math.Min(CommonLib.ToRoundIncrement(CDbl(ui5thErrorConditionOverTimeValueCW / 1000), UserMode.G_dTimeIncrement), UserMode.G_TimeMax.d5thTime))

            'UnderTimeValueCW
            ui5thErrorConditionOverTimeValueCW = GetKeyValueUIntger("INITIALIZE", "5thErrorConditionUnderTimeValueCWInit", filePath, 0)
            UserMode.G_InitErrorConditionUnderTimeValueCWBase.d5thTime = CDbl(ui5thErrorConditionOverTimeValueCW)
            UserMode.G_InitErrorConditionUnderTimeValueCW.d5thTime = CDbl(Math.Min(CommonLib.ToRoundIncrement(CDbl(ui5thErrorConditionOverTimeValueCW / 1000), UserMode.G_dTimeIncrement), UserMode.G_TimeMax.d5thTime))

            'OverCurrentValueCW
            ui5thCurrent = GetKeyValueUIntger("INITIALIZE", "5thErrorConditionOverCurrentValueCWInit", filePath, 0)
            ' 5th phase init over current.
            UserMode.G_InitErrorConditionOverCurrentValueCWBase.d5thCurrent = CDbl(ui5thCurrent)
            UserMode.G_InitErrorConditionOverCurrentValueCW.d5thCurrent = CDbl(Math.Min(CommonLib.ToRoundIncrement(CDbl(ui5thCurrent / 100), UserMode.G_dCurrentIncrement), UserMode.G_CurrentMax.d5thCurrent))

            'UnderCurrentValueCW
            ui5thCurrent = GetKeyValueUIntger("INITIALIZE", "5thErrorConditionUnderCurrentValueCWInit", filePath, 0)
            UserMode.G_InitErrorConditionUnderCurrentValueCWBase.d5thCurrent = CDbl(ui5thCurrent)
            UserMode.G_InitErrorConditionUnderCurrentValueCW.d5thCurrent = CDbl(Math.Min(CommonLib.ToRoundIncrement(CDbl(ui5thCurrent / 100), UserMode.G_dCurrentIncrement), UserMode.G_CurrentMax.d5thCurrent))

            'OverAngleValueCW
            ui6thErrorConditionOverAngleValueCW = GetKeyValueUIntger("INITIALIZE", "6thErrorConditionOverAngleValueCWInit", filePath, 0)
            ' 6th phase init over angle.
            UserMode.G_InitErrorConditionOverAngleValueCWBase.ui6thAngle = ui6thErrorConditionOverAngleValueCW
            UserMode.G_InitErrorConditionOverAngleValueCW.ui6thAngle = CType(Math.Min(CommonLib.ToRoundIncrement(ui6thErrorConditionOverAngleValueCW, UserMode.G_uiAngleIncrement), CDbl(UserMode.G_AngleMax.ui6thAngle)), UInteger)

            'UnderAngleValueCW
            ui6thErrorConditionOverAngleValueCW = GetKeyValueUIntger("INITIALIZE", "6thErrorConditionUnderAngleValueCWInit", filePath, 0)
            UserMode.G_InitErrorConditionUnderAngleValueCWBase.ui6thAngle = ui6thErrorConditionOverAngleValueCW
            UserMode.G_InitErrorConditionUnderAngleValueCW.ui6thAngle = CType(Math.Min(CommonLib.ToRoundIncrement(ui6thErrorConditionOverAngleValueCW, UserMode.G_uiAngleIncrement), CDbl(UserMode.G_AngleMax.ui6thAngle)), UInteger)

            'OverTimeValueCW
            ui6thErrorConditionOverTimeValueCW = GetKeyValueUIntger("INITIALIZE", "6thErrorConditionOverTimeValueCWInit", filePath, 0)
            ' 6th phase init over time.
            UserMode.G_InitErrorConditionOverTimeValueCWBase.d6thTime = CDbl(ui6thErrorConditionOverTimeValueCW)
            UserMode.G_InitErrorConditionOverTimeValueCW.d6thTime = CDbl(Math.Min(CommonLib.ToRoundIncrement(CDbl(ui6thErrorConditionOverTimeValueCW / 1000), UserMode.G_dTimeIncrement), UserMode.G_TimeMax.d6thTime))

            'UnderTimeValueCW
            ui6thErrorConditionOverTimeValueCW = GetKeyValueUIntger("INITIALIZE", "6thErrorConditionUnderTimeValueCWInit", filePath, 0)
            UserMode.G_InitErrorConditionUnderTimeValueCWBase.d6thTime = CDbl(ui6thErrorConditionOverTimeValueCW)
            UserMode.G_InitErrorConditionUnderTimeValueCW.d6thTime = CDbl(Math.Min(CommonLib.ToRoundIncrement(CDbl(ui6thErrorConditionOverTimeValueCW / 1000), UserMode.G_dTimeIncrement), UserMode.G_TimeMax.d6thTime))

            'OverCurrentValueCW
            ui6thCurrent = GetKeyValueUIntger("INITIALIZE", "6thErrorConditionOverCurrentValueCWInit", filePath, 0)
            ' 6th phase init over current.
            UserMode.G_InitErrorConditionOverCurrentValueCWBase.d6thCurrent = CDbl(ui6thCurrent)
            UserMode.G_InitErrorConditionOverCurrentValueCW.d6thCurrent = CDbl(Math.Min(CommonLib.ToRoundIncrement(CDbl(ui6thCurrent / 100), UserMode.G_dCurrentIncrement), UserMode.G_CurrentMax.d6thCurrent))

            'UnderCurrentValueCW
            ui6thCurrent = GetKeyValueUIntger("INITIALIZE", "6thErrorConditionUnderCurrentValueCWInit", filePath, 0)
            UserMode.G_InitErrorConditionUnderCurrentValueCWBase.d6thCurrent = CDbl(ui6thCurrent)
            UserMode.G_InitErrorConditionUnderCurrentValueCW.d6thCurrent = CDbl(Math.Min(CommonLib.ToRoundIncrement(CDbl(ui6thCurrent / 100), UserMode.G_dCurrentIncrement), UserMode.G_CurrentMax.d6thCurrent))

            'OverAngleValueCW
            ui7thErrorConditionOverAngleValueCW = GetKeyValueUIntger("INITIALIZE", "7thErrorConditionOverAngleValueCWInit", filePath, 0)
            ' 7th phase init over angle.
            UserMode.G_InitErrorConditionOverAngleValueCWBase.ui7thAngle = ui7thErrorConditionOverAngleValueCW
            UserMode.G_InitErrorConditionOverAngleValueCW.ui7thAngle = CType(Math.Min(CommonLib.ToRoundIncrement(ui7thErrorConditionOverAngleValueCW, UserMode.G_uiAngleIncrement), CDbl(UserMode.G_AngleMax.ui7thAngle)), UInteger)

            'UnderAngleValueCW
            ui7thErrorConditionOverAngleValueCW = GetKeyValueUIntger("INITIALIZE", "7thErrorConditionUnderAngleValueCWInit", filePath, 0)
            UserMode.G_InitErrorConditionUnderAngleValueCWBase.ui7thAngle = ui7thErrorConditionOverAngleValueCW
            UserMode.G_InitErrorConditionUnderAngleValueCW.ui7thAngle = CType(Math.Min(CommonLib.ToRoundIncrement(ui7thErrorConditionOverAngleValueCW, UserMode.G_uiAngleIncrement), CDbl(UserMode.G_AngleMax.ui7thAngle)), UInteger)

            'OverTimeValueCW
            ui7thErrorConditionOverTimeValueCW = GetKeyValueUIntger("INITIALIZE", "7thErrorConditionOverTimeValueCWInit", filePath, 0)
            ' There is no CDbl here, but the UInteger widens implicitly to the same value the
            ' other phases get.
            UserMode.G_InitErrorConditionOverTimeValueCWBase.d7thTime = ui7thErrorConditionOverTimeValueCW
            UserMode.G_InitErrorConditionOverTimeValueCW.d7thTime = CDbl(Math.Min(CommonLib.ToRoundIncrement(CDbl(ui7thErrorConditionOverTimeValueCW / 1000), UserMode.G_dTimeIncrement), UserMode.G_TimeMax.d7thTime))

            'UnderTimeValueCW
            ui7thErrorConditionOverTimeValueCW = GetKeyValueUIntger("INITIALIZE", "7thErrorConditionUnderTimeValueCWInit", filePath, 0)
            ' The 7th under-time Base also widens without CDbl.
            UserMode.G_InitErrorConditionUnderTimeValueCWBase.d7thTime = ui7thErrorConditionOverTimeValueCW
            UserMode.G_InitErrorConditionUnderTimeValueCW.d7thTime = CDbl(Math.Min(CommonLib.ToRoundIncrement(CDbl(ui7thErrorConditionOverTimeValueCW / 1000), UserMode.G_dTimeIncrement), UserMode.G_TimeMax.d7thTime))

            'OverCurrentValueCW
            ui7thCurrent = GetKeyValueUIntger("INITIALIZE", "7thErrorConditionOverCurrentValueCWInit", filePath, 0)
            ' 7th phase init over current.
            UserMode.G_InitErrorConditionOverCurrentValueCWBase.d7thCurrent = CDbl(ui7thCurrent)
            UserMode.G_InitErrorConditionOverCurrentValueCW.d7thCurrent = CDbl(Math.Min(CommonLib.ToRoundIncrement(CDbl(ui7thCurrent / 100), UserMode.G_dCurrentIncrement), UserMode.G_CurrentMax.d7thCurrent))

            'UnderCurrentValueCW
            ui7thCurrent = GetKeyValueUIntger("INITIALIZE", "7thErrorConditionUnderCurrentValueCWInit", filePath, 0)
            ' 7th phase init under current, raw value in Base.
            UserMode.G_InitErrorConditionUnderCurrentValueCWBase.d7thCurrent = CDbl(ui7thCurrent)
            ' This is the last init field written. If nothing has thrown by this point, the Catch
            ' is skipped and G_iErrorFlg is left unchanged by this call.
            UserMode.G_InitErrorConditionUnderCurrentValueCW.d7thCurrent = CDbl(Math.Min(CommonLib.ToRoundIncrement(CDbl(ui7thCurrent / 100), UserMode.G_dCurrentIncrement), UserMode.G_CurrentMax.d7thCurrent))

            '←初期化機能用データ *******************************************************
        Catch ex As Exception
            ' Any exception ends the whole load here, whether it comes from a key lookup, a hex or
            ' numeric parse, a CUInt overflow or a NumericUpDown Value outside its range. Controls
            ' and UserMode fields written before the failing step keep their new values, and
            ' everything after it keeps the old ones, so the form can show a mix of two files. The
            ' log gets the method name, the message and the file path.
            cmnLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, filePath)
            ' G_iErrorFlg is only ever set to 1 in this method, never cleared. A caller that needs
            ' to know whether this particular load failed has to reset it before the call.
            G_iErrorFlg = 1
        End Try
        ' err is never changed after its declaration, so the result is 0 whether or not the load
        ' failed; failure shows only through G_iErrorFlg.
        Return err

    End Function

#End Region

End Class
