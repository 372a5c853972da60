Option Compare Text
Option Strict On
Option Explicit On
Option Infer Off

Imports CalsaFen.UserMode
Imports CalsaFen.CommonLib
Imports System.IO.Ports

Partial Public Class ModelList
    Inherits Form

#Region "ユーザーモード反映(反時計回り）"
    ''' <summary>
    ''' ユーザーモード反映(反時計回り）
    ''' </summary>
    ''' <param name="filePath">設定ファイル</param>
    ''' <returns>処理結果　0：正常終了、0以外：エラー</returns>
    ''' <remarks></remarks>
    Public Function SetCCWSetting(ByVal filePath As String) As Integer
        ' Reads the COUNTERCLOCKWISE, MAXMIN and INITIALIZE sections of filePath into the CCW
        ' controls of RalsanexForm and into the CCW globals. The order of the blocks is
        ' load-bearing. The packed option fields and condition types must be in the controls
        ' before anything tests their Text. Speed limits must be set before the speeds, and the
        ' speeds before angle and time are converted. Angle and time maxima must be loaded before
        ' anything is capped with them. The INITIALIZE defaults come last because the speed
        ' defaults are converted against the speed controls' limits. The INITIALIZE string keys
        ' are stored as read, with no parsing or check here. The INITIALIZE error condition types
        ' go through CType from String, which reads the text as a VB number, so an empty value or
        ' plain hex text such as 1A throws InvalidCastException.
        Dim objCommonLib As CommonLib
        Dim iRet As Integer = 0
        ' strTemp holds the raw text of each key read with GetKeyValue. In the six packed blocks
        ' it is then replaced by its 14-digit binary form. The Substring offsets therefore always
        ' index binary digits and never the hex text from the file.
        Dim strTemp As String = ""

        ' sTempData01 carries each MAXMIN angle or time maximum from the read to its store. An
        ' angle goes into G_AngleMax as read. A time first passes through GetTimeValue.
        Dim sTempData01 As UInteger = 0
        Dim sTempData02 As UInteger = 0
        Dim sTempData03 As UInteger = 0
        Dim sTempData04 As UInteger = 0

        ' dGearRatio is shared by all seven speed stages. Each stage assigns it fresh from
        ' ToRoundIncrement before the multiplication, so no value from one stage carries into the
        ' next. The only requirement is that a stage's product is stored before the next stage
        ' starts.
        Dim dGearRatio As Double = 0
        ' dFileGearRatio is captured at entry. When G_bRecievFlag is True, the Speed MAX/MIN block
        ' is skipped, and this entry value converts every speed limit, speed, angle product and
        ' INITIALIZE speed below. When the flag is False, that block reads G_dGearRationFile
        ' again, after the packed fields have been applied.
        Dim dFileGearRatio As Double = G_dGearRationFile

        ' One UserMode instance serves the whole load. It supplies the packed-field updates,
        ' GetSpeedMin, GetSpeedMax, GetSpeedDisp2, GetTimeValue, GetAngleValue, GetUInteger,
        ' ErrorConditionType_Update and SetCCWConditionMaxSetting.
        Dim objUserMode As UserMode

        ' uit1stOK is scratch for every two-bit pair of all six packed fields, whatever the stage,
        ' not only for the 1st. It is later reused for the 1st stage's error angle limits, both
        ' live and INITIALIZE. Its content means something only right after each assignment.
        Dim uit1stOK As UInteger
        Dim uit2ndOK As UInteger
        Dim uit3rdOK As UInteger
        Dim uit4thOK As UInteger
        Dim uit5thOK As UInteger
        Dim uit6thOK As UInteger
        Dim uit7thOK As UInteger

        Dim uit1stNG As UInteger
        Dim uit2ndNG As UInteger
        Dim uit3rdNG As UInteger
        Dim uit4thNG As UInteger
        Dim uit5thNG As UInteger
        Dim uit6thNG As UInteger
        Dim uit7thNG As UInteger

        ' Data1 to Data7 change meaning from block to block: raw speeds, thousandths for mask,
        ' slow start and wait times, parsed condition types, then error times. Data1 alone also
        ' carries each stage's angle or time in the Angle/Time block and each stage's error
        ' condition type. Each of these is used before the next read replaces it.
        Dim Data1 As UInteger = 0
        Dim Data2 As UInteger = 0
        Dim Data3 As UInteger = 0
        Dim Data4 As UInteger = 0
        Dim Data5 As UInteger = 0
        Dim Data6 As UInteger = 0
        Dim Data7 As UInteger = 0

        ' dTempData01 holds the time value of the Angle/Time block, then each scaled error time or
        ' current limit, and finally the rounded INITIALIZE speed. Each use follows directly from
        ' the assignment before it.
        Dim dTempData01 As Double = 0
        Dim dTempData02 As Double = 0

        ' Each of these seven locals holds one stage's raw current in hundredths. All seven are
        ' read before any is scaled. Each slot is overwritten later by that stage's error-current
        ' limits and then by the INITIALIZE currents.
        Dim uiCurrentData1 As UInteger
        Dim uiCurrentData2 As UInteger
        Dim uiCurrentData3 As UInteger
        Dim uiCurrentData4 As UInteger
        Dim uiCurrentData5 As UInteger
        Dim uiCurrentData6 As UInteger
        Dim uiCurrentData7 As UInteger

        Dim bit1stPhaseBrake As UInteger = 0
        Dim bit2ndPhaseBrake As UInteger = 0
        Dim bit3rdPhaseBrake As UInteger = 0
        Dim bit4thPhaseBrake As UInteger = 0
        Dim bit5thPhaseBrake As UInteger = 0
        Dim bit6thPhaseBrake As UInteger = 0
        Dim bit7thPhaseBrake As UInteger = 0

        ' Despite the bit prefix, these seven locals hold whole INITIALIZE wait times in
        ' thousandths. Nothing below splits them into bits or masks them.
        Dim bit1stWaitCondition As UInteger = 0
        Dim bit2ndWaitCondition As UInteger = 0
        Dim bit3rdWaitCondition As UInteger = 0
        Dim bit4thWaitCondition As UInteger = 0
        Dim bit5thWaitCondition As UInteger = 0
        Dim bit6thWaitCondition As UInteger = 0
        Dim bit7thWaitCondition As UInteger = 0

        'Speed
        Dim ui1stSpeedMIN As UInteger = 0
        ' The speed limit locals are UInteger. If the rounded limit carries a fraction, the CType
        ' to UInteger rounds it to the nearest integer, with ties going to the even neighbour,
        ' before Minimum or Maximum is set. Example: 62.5 becomes 62 and 63.5 becomes 64.
        Dim ui2ndSpeedMIN As UInteger = 0
        Dim ui3rdSpeedMIN As UInteger = 0
        Dim ui4thSpeedMIN As UInteger = 0
        Dim ui5thSpeedMIN As UInteger = 0
        Dim ui6thSpeedMIN As UInteger = 0
        Dim ui7thSpeedMIN As UInteger = 0

        Dim ui1stSpeedMAX As UInteger = 0
        Dim ui2ndSpeedMAX As UInteger = 0
        Dim ui3rdSpeedMAX As UInteger = 0
        Dim ui4thSpeedMAX As UInteger = 0
        Dim ui5thSpeedMAX As UInteger = 0
        Dim ui6thSpeedMAX As UInteger = 0
        Dim ui7thSpeedMAX As UInteger = 0

        ' uiCurrentData01 and uiCurrentData02 serve below as scratch for the under-angle limits
        ' and for the 7th stage's raw angle reads, not for currents.
        Dim uiCurrentData01 As UInteger = 0
        Dim uiCurrentData02 As UInteger = 0
        Dim uiCurrentData03 As UInteger = 0
        Dim uiCurrentData04 As UInteger = 0
        Dim uiCurrentData05 As UInteger = 0
        Dim uiCurrentData06 As UInteger = 0
        Dim uiCurrentData07 As UInteger = 0
        ' uiCurrent receives every GetSpeedDisp2 result, for the seven loaded speeds and for the
        ' seven INITIALIZE speeds. Each time it is passed straight into ToRoundIncrement.
        Dim uiCurrent As UInteger = 0

        Dim uiCurrentData11 As UInteger = 0
        Dim uiCurrentData12 As UInteger = 0
        Dim uiCurrentData13 As UInteger = 0
        Dim uiCurrentData14 As UInteger = 0
        Dim uiCurrentData15 As UInteger = 0
        Dim uiCurrentData16 As UInteger = 0
        Dim uiCurrentData17 As UInteger = 0

        Dim uiCurrentData21 As UInteger = 0
        Dim uiCurrentData22 As UInteger = 0
        Dim uiCurrentData23 As UInteger = 0
        Dim uiCurrentData24 As UInteger = 0
        Dim uiCurrentData25 As UInteger = 0
        Dim uiCurrentData26 As UInteger = 0
        Dim uiCurrentData27 As UInteger = 0

        Dim uiCurrentData31 As UInteger = 0
        Dim uiCurrentData32 As UInteger = 0
        Dim uiCurrentData33 As UInteger = 0
        Dim uiCurrentData34 As UInteger = 0
        Dim uiCurrentData35 As UInteger = 0
        Dim uiCurrentData36 As UInteger = 0
        Dim uiCurrentData37 As UInteger = 0

        Dim uiCurrentData41 As UInteger = 0
        Dim uiCurrentData42 As UInteger = 0
        Dim uiCurrentData43 As UInteger = 0
        Dim uiCurrentData44 As UInteger = 0
        Dim uiCurrentData45 As UInteger = 0
        Dim uiCurrentData46 As UInteger = 0
        Dim uiCurrentData47 As UInteger = 0

        strTemp = String.Empty

        '角度
        sTempData01 = 0
        sTempData02 = 0
        sTempData03 = 0
        sTempData04 = 0

        ' objCommonLib is created before the Try, so the Catch can call OutputLog on it even when
        ' the very first GetKeyValue throws.
        objCommonLib = New CommonLib()
        ' objUserMode is also created outside the Try, so an exception from the UserMode
        ' constructor is not caught here. It goes to the caller, this method writes no log entry,
        ' and G_iErrorFlg is not set.
        objUserMode = New UserMode()

        Try

            strTemp = GetKeyValue("COUNTERCLOCKWISE", "PhaseDirection", filePath)
            ' Each packed field holds two bits per stage for seven stages. Convert.ToInt32 with
            ' base 16 throws on text that is not hex. An eight-digit value starting at 8 or above
            ' parses as a negative Int32, and CUInt then throws OverflowException. Either way
            ' control goes to the Catch and the rest of the file is not applied.
            uit1stOK = CUInt(Convert.ToInt32(strTemp, 16))
            ' uit1stOK is UInteger, which widens to Long but not to Integer, so this call uses the
            ' Int64 overload of Convert.ToString. The result has no leading zeros: 0 gives the
            ' single digit 0 and 5 gives 101. That is why PadLeft follows.
            strTemp = Convert.ToString(uit1stOK, 2)    '一旦２進数に変換し
            ' PadLeft only adds zeros and never shortens. The value must fit in 14 bits, at most
            ' 3FFF hex. A wider value gives a longer string, and every fixed offset below then
            ' reads the wrong pair of bits. Example: hex 1B is 27, binary 11011, padded to
            ' 00000000011011.
            strTemp = strTemp.PadLeft(14, "0"c)      '長さ14バイトに合わせて、頭に足りない分の0をいれる

            ' Offset 0 is the highest pair, so direction runs from the 7th stage at offset 0 down
            ' to the 1st at offset 12. The packed fields after this one list the 1st stage first.
            ' With 1B, the pairs at offsets 0 to 6 are all 00, so stages 7 to 4 get 0.
            uit1stOK = CUInt(Convert.ToInt32(strTemp.Substring(0, 2), 2))
            ' Direction is the only packed field that also hands a G_PhaseCCWBefore member and a
            ' False flag to its update call. The other fields pass only the value and the control.
            objUserMode.PhaseDirectionSetting_Update(uit1stOK, _
                                                     RalsanexForm.ComboBoxCCW7thDirection, _
                                                     UserMode.G_PhaseCCWBefore.ui7thPhase, _
                                                     False)

            ' The 6th stage is the pair at offset 2. Example: hex 2000 is 8192, binary 1 followed
            ' by thirteen zeros, exactly 14 digits. The 7th stage above therefore gets 10, which
            ' is 2, and this pair is 00.
            uit1stOK = CUInt(Convert.ToInt32(strTemp.Substring(2, 2), 2))
            objUserMode.PhaseDirectionSetting_Update(uit1stOK, _
                                                     RalsanexForm.ComboBoxCCW6thDirection, _
                                                     UserMode.G_PhaseCCWBefore.ui6thPhase, _
                                                     False)

            ' The 5th stage is the pair at offset 4. Example: hex 0100 is 256, padded to
            ' 00000100000000. Characters 4 and 5 are 01, so 1 is passed for the 5th stage and
            ' every other stage gets 0.
            uit1stOK = CUInt(Convert.ToInt32(strTemp.Substring(4, 2), 2))
            objUserMode.PhaseDirectionSetting_Update(uit1stOK, _
                                                     RalsanexForm.ComboBoxCCW5thDirection, _
                                                     UserMode.G_PhaseCCWBefore.ui5thPhase, _
                                                     False)

            ' The 4th stage is the pair at offset 6. Example: hex 0080 is 128, padded to
            ' 00000010000000. Characters 6 and 7 are 10, so 2 is passed here and the other stages
            ' get 0.
            uit1stOK = CUInt(Convert.ToInt32(strTemp.Substring(6, 2), 2))
            objUserMode.PhaseDirectionSetting_Update(uit1stOK, _
                                                     RalsanexForm.ComboBoxCCW4thDirection, _
                                                     UserMode.G_PhaseCCWBefore.ui4thPhase, _
                                                     False)

            ' 3rd stage is the pair at offset 8. With 1B that pair is 01, so 1 is passed.
            uit1stOK = CUInt(Convert.ToInt32(strTemp.Substring(8, 2), 2))
            objUserMode.PhaseDirectionSetting_Update(uit1stOK, _
                                                     RalsanexForm.ComboBoxCCW3rdDirection, _
                                                     UserMode.G_PhaseCCWBefore.ui3rdPhase, _
                                                     False)

            ' 2nd stage is the pair at offset 10. With 1B that pair is 10, so 2 is passed.
            uit1stOK = CUInt(Convert.ToInt32(strTemp.Substring(10, 2), 2))
            objUserMode.PhaseDirectionSetting_Update(uit1stOK, _
                                                         RalsanexForm.ComboBoxCCW2ndDirection, _
                                                         UserMode.G_PhaseCCWBefore.ui2ndPhase, _
                                                         False)

            ' 1st stage is the two lowest bits at offset 12. With 1B they are 11, so 3 is passed.
            uit1stOK = CUInt(Convert.ToInt32(strTemp.Substring(12, 2), 2))
            objUserMode.PhaseDirectionSetting_Update(uit1stOK, _
                                                         RalsanexForm.ComboBoxCCW1stDirection, _
                                                         UserMode.G_PhaseCCWBefore.ui1stPhase, _
                                                         False)

            'LEDインジケート
            strTemp = GetKeyValue("COUNTERCLOCKWISE", "LEDIndicate", filePath)
            ' Same 14-bit layout and the same parse rules as PhaseDirection. A value above 3FFF
            ' shifts every stage.
            uit1stOK = CUInt(Convert.ToInt32(strTemp, 16))
            ' Example: LEDIndicate 3FFF is 16383, fourteen ones, so every stage below receives 3,
            ' the largest value a pair can hold. A value of 0 pads to fourteen zeros and gives
            ' every stage 0.
            strTemp = Convert.ToString(uit1stOK, 2)    '一旦２進数に変換し
            strTemp = strTemp.PadLeft(14, "0"c)      '長さ14バイトに合わせて、頭に足りない分の0をいれる

            ' From here on, each packed field is read from the 1st stage at offset 12, the two
            ' lowest bits, up to the 7th at offset 0. The order of the calls does not change which
            ' bits a stage gets.
            uit1stOK = CUInt(Convert.ToInt32(strTemp.Substring(12, 2), 2))
            objUserMode.OKIndicateSetting_Update(uit1stOK, RalsanexForm.ComboBoxCCW1stOKIndicate)

            uit1stOK = CUInt(Convert.ToInt32(strTemp.Substring(10, 2), 2))
            ' Example: LEDIndicate 0004 pads to 00000000000100. The 1st stage above read offset
            ' 12, which is 00, so 0. This 2nd stage reads characters 10 and 11, which are 01, so
            ' it receives 1.
            objUserMode.OKIndicateSetting_Update(uit1stOK, RalsanexForm.ComboBoxCCW2ndOKIndicate)

            uit1stOK = CUInt(Convert.ToInt32(strTemp.Substring(8, 2), 2))
            ' Example: LEDIndicate 0010 is 16, binary 10000, padded to 00000000010000. The 3rd
            ' stage's pair at offset 8 is 01, so 1 is passed here, and the 1st and 2nd stages got
            ' 0.
            objUserMode.OKIndicateSetting_Update(uit1stOK, RalsanexForm.ComboBoxCCW3rdOKIndicate)

            uit1stOK = CUInt(Convert.ToInt32(strTemp.Substring(6, 2), 2))
            objUserMode.OKIndicateSetting_Update(uit1stOK, RalsanexForm.ComboBoxCCW4thOKIndicate)

            uit1stOK = CUInt(Convert.ToInt32(strTemp.Substring(4, 2), 2))
            objUserMode.OKIndicateSetting_Update(uit1stOK, RalsanexForm.ComboBoxCCW5thOKIndicate)

            uit1stOK = CUInt(Convert.ToInt32(strTemp.Substring(2, 2), 2))
            objUserMode.OKIndicateSetting_Update(uit1stOK, RalsanexForm.ComboBoxCCW6thOKIndicate)

            uit1stOK = CUInt(Convert.ToInt32(strTemp.Substring(0, 2), 2))
            ' 7th stage is the highest pair at offset 0. With 1B it is 00.
            objUserMode.OKIndicateSetting_Update(uit1stOK, RalsanexForm.ComboBoxCCW7thOKIndicate)

            '作業OK・NG
            strTemp = GetKeyValue("COUNTERCLOCKWISE", "WorkOKStatus", filePath)
            ' One two-bit pair per stage, values 0 to 3. Each pair goes to WorkOKSetting_Update
            ' together with that stage's check box.
            uit1stOK = CUInt(Convert.ToInt32(strTemp, 16))
            ' A WorkOKStatus of 0 parses to 0 and converts to the single digit 0. Padding turns it
            ' into fourteen zeros, so every check box below receives 0.
            strTemp = Convert.ToString(uit1stOK, 2)    '一旦２進数に変換し
            strTemp = strTemp.PadLeft(14, "0"c)      '長さ14バイトに合わせて、頭に足りない分の0をいれる

            uit1stOK = CUInt(Convert.ToInt32(strTemp.Substring(12, 2), 2))
            ' Each check box gets the whole pair value, 0 to 3. This method does not reduce the
            ' pair to one bit. How a two-state box shows 2 or 3 is decided inside
            ' WorkOKSetting_Update.
            objUserMode.WorkOKSetting_Update(uit1stOK, RalsanexForm.CheckBoxCCW1stJudgement)

            uit1stOK = CUInt(Convert.ToInt32(strTemp.Substring(10, 2), 2))
            objUserMode.WorkOKSetting_Update(uit1stOK, RalsanexForm.CheckBoxCCW2ndJudgement)

            uit1stOK = CUInt(Convert.ToInt32(strTemp.Substring(8, 2), 2))
            objUserMode.WorkOKSetting_Update(uit1stOK, RalsanexForm.CheckBoxCCW3rdJudgement)

            uit1stOK = CUInt(Convert.ToInt32(strTemp.Substring(6, 2), 2))
            objUserMode.WorkOKSetting_Update(uit1stOK, RalsanexForm.CheckBoxCCW4thJudgement)

            uit1stOK = CUInt(Convert.ToInt32(strTemp.Substring(4, 2), 2))
            objUserMode.WorkOKSetting_Update(uit1stOK, RalsanexForm.CheckBoxCCW5thJudgement)

            uit1stOK = CUInt(Convert.ToInt32(strTemp.Substring(2, 2), 2))
            objUserMode.WorkOKSetting_Update(uit1stOK, RalsanexForm.CheckBoxCCW6thJudgement)

            uit1stOK = CUInt(Convert.ToInt32(strTemp.Substring(0, 2), 2))
            objUserMode.WorkOKSetting_Update(uit1stOK, RalsanexForm.CheckBoxCCW7thJudgement)

            'ブレーキ
            strTemp = GetKeyValue("COUNTERCLOCKWISE", "PhaseBrake", filePath)
            ' Same packed layout. Stage N reads offset 14 minus 2 times N, so the 4th stage reads
            ' offset 6.
            uit1stOK = CUInt(Convert.ToInt32(strTemp, 16))
            ' Example: PhaseBrake 1555 is 5461, binary 1010101010101 with thirteen digits. One
            ' leading zero gives 01010101010101, so every stage's brake pair is 01 and each combo
            ' box below receives 1.
            strTemp = Convert.ToString(uit1stOK, 2)    '一旦２進数に変換し
            strTemp = strTemp.PadLeft(14, "0"c)      '長さ14バイトに合わせて、頭に足りない分の0をいれる

            uit1stOK = CUInt(Convert.ToInt32(strTemp.Substring(12, 2), 2))
            objUserMode.BrakeSetting_Update(uit1stOK, RalsanexForm.ComboBoxCCW1stPhaseBrake)

            uit1stOK = CUInt(Convert.ToInt32(strTemp.Substring(10, 2), 2))
            objUserMode.BrakeSetting_Update(uit1stOK, RalsanexForm.ComboBoxCCW2ndPhaseBrake)

            uit1stOK = CUInt(Convert.ToInt32(strTemp.Substring(8, 2), 2))
            objUserMode.BrakeSetting_Update(uit1stOK, RalsanexForm.ComboBoxCCW3rdPhaseBrake)

            uit1stOK = CUInt(Convert.ToInt32(strTemp.Substring(6, 2), 2))
            objUserMode.BrakeSetting_Update(uit1stOK, RalsanexForm.ComboBoxCCW4thPhaseBrake)

            uit1stOK = CUInt(Convert.ToInt32(strTemp.Substring(4, 2), 2))
            objUserMode.BrakeSetting_Update(uit1stOK, RalsanexForm.ComboBoxCCW5thPhaseBrake)

            uit1stOK = CUInt(Convert.ToInt32(strTemp.Substring(2, 2), 2))
            objUserMode.BrakeSetting_Update(uit1stOK, RalsanexForm.ComboBoxCCW6thPhaseBrake)

            uit1stOK = CUInt(Convert.ToInt32(strTemp.Substring(0, 2), 2))
            objUserMode.BrakeSetting_Update(uit1stOK, RalsanexForm.ComboBoxCCW7thPhaseBrake)

            'WAITCondition
            strTemp = GetKeyValue("COUNTERCLOCKWISE", "WaitCondition", filePath)
            ' This packed WaitCondition key fills the wait-condition combo boxes. The
            ' 1stWaitCondition to 7thWaitCondition keys read later are separate values in
            ' thousandths that go to the NumericUpDown controls.
            uit1stOK = CUInt(Convert.ToInt32(strTemp, 16))
            ' Example: WaitCondition 2AAA is 10922, binary 10101010101010, exactly 14 digits. Each
            ' stage's wait-condition pair is 10, so every combo box below receives 2.
            strTemp = Convert.ToString(uit1stOK, 2)    '一旦２進数に変換し
            strTemp = strTemp.PadLeft(14, "0"c)      '長さ14バイトに合わせて、頭に足りない分の0をいれる

            uit1stOK = CUInt(Convert.ToInt32(strTemp.Substring(12, 2), 2))
            objUserMode.WaitConditionSetting_Update(uit1stOK, RalsanexForm.ComboBoxCCW1stWaitCondition)

            uit1stOK = CUInt(Convert.ToInt32(strTemp.Substring(10, 2), 2))
            objUserMode.WaitConditionSetting_Update(uit1stOK, RalsanexForm.ComboBoxCCW2ndWaitCondition)

            uit1stOK = CUInt(Convert.ToInt32(strTemp.Substring(8, 2), 2))
            objUserMode.WaitConditionSetting_Update(uit1stOK, RalsanexForm.ComboBoxCCW3rdWaitCondition)

            uit1stOK = CUInt(Convert.ToInt32(strTemp.Substring(6, 2), 2))
            objUserMode.WaitConditionSetting_Update(uit1stOK, RalsanexForm.ComboBoxCCW4thWaitCondition)

            uit1stOK = CUInt(Convert.ToInt32(strTemp.Substring(4, 2), 2))
            ' Example: WaitCondition 0C00 is 3072, padded to 00110000000000. This 5th stage's pair
            ' at offset 4 is 00. The 6th stage, next, reads 11 at offset 2 and receives 3.
            objUserMode.WaitConditionSetting_Update(uit1stOK, RalsanexForm.ComboBoxCCW5thWaitCondition)

            uit1stOK = CUInt(Convert.ToInt32(strTemp.Substring(2, 2), 2))
            objUserMode.WaitConditionSetting_Update(uit1stOK, RalsanexForm.ComboBoxCCW6thWaitCondition)

            uit1stOK = CUInt(Convert.ToInt32(strTemp.Substring(0, 2), 2))
            objUserMode.WaitConditionSetting_Update(uit1stOK, RalsanexForm.ComboBoxCCW7thWaitCondition)

            '最終段設定
            strTemp = GetKeyValue("COUNTERCLOCKWISE", "LastPhaseStatus", filePath)
            ' Same packed layout. The 1st to 6th last-phase boxes are cleared before any pair is
            ' applied.
            uit1stOK = CUInt(Convert.ToInt32(strTemp, 16))
            ' Example: LastPhaseStatus 0003 pads to 00000000000011. Only the 1st stage's pair, 11,
            ' is nonzero, so LastPhaseSetting_Update gets 3 for the 1st stage and 0 for all the
            ' others.
            strTemp = Convert.ToString(uit1stOK, 2)    '一旦２進数に変換し
            strTemp = strTemp.PadLeft(14, "0"c)      '長さ14バイトに合わせて、頭に足りない分の0をいれる

            ' Clearing first means a box that LastPhaseSetting_Update leaves unchecked does not
            ' keep its state from an earlier load. The 7th box is not cleared in this list.
            RalsanexForm.CheckBoxCCW1stLastPhase.Checked = False
            RalsanexForm.CheckBoxCCW2ndLastPhase.Checked = False
            RalsanexForm.CheckBoxCCW3rdLastPhase.Checked = False
            RalsanexForm.CheckBoxCCW4thLastPhase.Checked = False
            RalsanexForm.CheckBoxCCW5thLastPhase.Checked = False
            RalsanexForm.CheckBoxCCW6thLastPhase.Checked = False

            uit1stOK = CUInt(Convert.ToInt32(strTemp.Substring(12, 2), 2))
            objUserMode.LastPhaseSetting_Update(uit1stOK, RalsanexForm.CheckBoxCCW1stLastPhase)

            uit1stOK = CUInt(Convert.ToInt32(strTemp.Substring(10, 2), 2))
            ' Example: LastPhaseStatus 0008 is 8, binary 1000, padded to 00000000001000. The 1st
            ' stage's pair is 00, and this 2nd stage's pair at offset 10 is 10, so 2 is passed.
            objUserMode.LastPhaseSetting_Update(uit1stOK, RalsanexForm.CheckBoxCCW2ndLastPhase)

            uit1stOK = CUInt(Convert.ToInt32(strTemp.Substring(8, 2), 2))
            objUserMode.LastPhaseSetting_Update(uit1stOK, RalsanexForm.CheckBoxCCW3rdLastPhase)

            uit1stOK = CUInt(Convert.ToInt32(strTemp.Substring(6, 2), 2))
            objUserMode.LastPhaseSetting_Update(uit1stOK, RalsanexForm.CheckBoxCCW4thLastPhase)

            uit1stOK = CUInt(Convert.ToInt32(strTemp.Substring(4, 2), 2))
            objUserMode.LastPhaseSetting_Update(uit1stOK, RalsanexForm.CheckBoxCCW5thLastPhase)

            uit1stOK = CUInt(Convert.ToInt32(strTemp.Substring(2, 2), 2))
            objUserMode.LastPhaseSetting_Update(uit1stOK, RalsanexForm.CheckBoxCCW6thLastPhase)

            uit1stOK = CUInt(Convert.ToInt32(strTemp.Substring(0, 2), 2))
            objUserMode.LastPhaseSetting_Update(uit1stOK, RalsanexForm.CheckBoxCCW7thLastPhase)

            'Speed　MAX/MIN
            If RalsanexForm.G_bRecievFlag = False Then

                ' As for the forward speeds, the limits are read from the file only while
                ' G_bRecievFlag is False. Otherwise G_SpeedMinData and G_SpeedMaxData keep what a
                ' Read put there, and the rounding below still runs on those values.
                dFileGearRatio = G_dGearRationFile

                '1st
                G_SpeedMinData.ui1stSpeed = GetKeyValueUIntger("MAXMIN", "1stSpeedMIN", filePath, 40UI)
                ' Speed minimum and maximum reads pass 40 and 100 as the last argument. Every
                ' other read in this method passes 0 there.
                G_SpeedMaxData.ui1stSpeed = GetKeyValueUIntger("MAXMIN", "1stSpeedMAX", filePath, 100UI)

                '2nd
                G_SpeedMinData.ui2ndSpeed = GetKeyValueUIntger("MAXMIN", "2ndSpeedMIN", filePath, 40UI)
                G_SpeedMaxData.ui2ndSpeed = GetKeyValueUIntger("MAXMIN", "2ndSpeedMAX", filePath, 100UI)

                '3rd
                G_SpeedMinData.ui3rdSpeed = GetKeyValueUIntger("MAXMIN", "3rdSpeedMIN", filePath, 40UI)
                G_SpeedMaxData.ui3rdSpeed = GetKeyValueUIntger("MAXMIN", "3rdSpeedMAX", filePath, 100UI)

                '4th
                G_SpeedMinData.ui4thSpeed = GetKeyValueUIntger("MAXMIN", "4thSpeedMIN", filePath, 40UI)
                G_SpeedMaxData.ui4thSpeed = GetKeyValueUIntger("MAXMIN", "4thSpeedMAX", filePath, 100UI)

                '5th
                G_SpeedMinData.ui5thSpeed = GetKeyValueUIntger("MAXMIN", "5thSpeedMIN", filePath, 40UI)
                G_SpeedMaxData.ui5thSpeed = GetKeyValueUIntger("MAXMIN", "5thSpeedMAX", filePath, 100UI)

                ' These two reads fill the 5th stage's angle and time maxima only while
                ' G_bRecievFlag is False. The unconditional Angle MAX/Time MAX block below reads
                ' the same two keys again, so in either case the later reads decide what stays in
                ' G_AngleMax and G_TimeMax for the 5th stage.
                sTempData01 = GetKeyValueUIntger("MAXMIN", "5thAngleMAX", filePath, 0)
                G_AngleMax.ui5thAngle = sTempData01
                sTempData01 = GetKeyValueUIntger("MAXMIN", "5thTimeMAX", filePath, 0)
                G_TimeMax.d5thTime = objUserMode.GetTimeValue(sTempData01, 0)

                '6th
                G_SpeedMinData.ui6thSpeed = GetKeyValueUIntger("MAXMIN", "6thSpeedMIN", filePath, 40UI)
                G_SpeedMaxData.ui6thSpeed = GetKeyValueUIntger("MAXMIN", "6thSpeedMAX", filePath, 100UI)

                '7th
                G_SpeedMinData.ui7thSpeed = GetKeyValueUIntger("MAXMIN", "7thSpeedMIN", filePath, 40UI)
                G_SpeedMaxData.ui7thSpeed = GetKeyValueUIntger("MAXMIN", "7thSpeedMAX", filePath, 100UI)

            End If

            'Speed　MAX/MIN
            ui1stSpeedMIN = CType(ToRoundIncrement(objUserMode.GetSpeedMin(G_SpeedMinData.ui1stSpeed, dFileGearRatio), G_uiRotationCount), UInteger)
            ' The minimum is computed first because GetSpeedMax takes it as an argument. Both
            ' limits go through ToRoundIncrement with G_uiRotationCount before the conversion to
            ' UInteger. A new Minimum above the current Value raises Value to it. A new Minimum
            ' above Maximum raises Maximum as well, so this assignment does not throw.
            RalsanexForm.NumericUpDownCCW1stSpeed.Minimum = ui1stSpeedMIN
            G_SpeedMin.ui1stSpeed = ui1stSpeedMIN
            ui1stSpeedMAX = CType(ToRoundIncrement(objUserMode.GetSpeedMax(G_SpeedMaxData.ui1stSpeed, ui1stSpeedMIN, dFileGearRatio), G_uiRotationCount), UInteger)
            ' Maximum is set after Minimum. If it came out below the new Minimum, NumericUpDown
            ' would lower Minimum to match instead of throwing. The control would then hold a
            ' Minimum different from G_SpeedMin.
            RalsanexForm.NumericUpDownCCW1stSpeed.Maximum = ui1stSpeedMAX
            ' G_SpeedMin and G_SpeedMax keep the rounded limits. G_SpeedMinData and G_SpeedMaxData
            ' still hold the unrounded inputs they were computed from.
            G_SpeedMax.ui1stSpeed = ui1stSpeedMAX
            ' The spin step comes from G_uiRotationStep, a separate global from the
            ' G_uiRotationCount used for rounding the limits and values.
            RalsanexForm.NumericUpDownCCW1stSpeed.Increment = CDec(G_uiRotationStep)

            '２
            ui2ndSpeedMIN = CType(ToRoundIncrement(objUserMode.GetSpeedMin(G_SpeedMinData.ui2ndSpeed, dFileGearRatio), G_uiRotationCount), UInteger)
            ' 2nd to 7th stages follow the 1st exactly: Minimum, then GetSpeedMax with that
            ' minimum, then Maximum, then Increment.
            RalsanexForm.NumericUpDownCCW2ndSpeed.Minimum = ui2ndSpeedMIN
            ' Each stage's limits depend only on its own G_SpeedMinData and G_SpeedMaxData entries
            ' plus the shared dFileGearRatio. The seven ranges can therefore differ even though
            ' one ratio serves them all.
            G_SpeedMin.ui2ndSpeed = ui2ndSpeedMIN
            ui2ndSpeedMAX = CType(ToRoundIncrement(objUserMode.GetSpeedMax(G_SpeedMaxData.ui2ndSpeed, ui2ndSpeedMIN, dFileGearRatio), G_uiRotationCount), UInteger)
            RalsanexForm.NumericUpDownCCW2ndSpeed.Maximum = ui2ndSpeedMAX
            G_SpeedMax.ui2ndSpeed = ui2ndSpeedMAX
            RalsanexForm.NumericUpDownCCW2ndSpeed.Increment = CDec(G_uiRotationStep)

            '3
            ui3rdSpeedMIN = CType(ToRoundIncrement(objUserMode.GetSpeedMin(G_SpeedMinData.ui3rdSpeed, dFileGearRatio), G_uiRotationCount), UInteger)
            RalsanexForm.NumericUpDownCCW3rdSpeed.Minimum = ui3rdSpeedMIN
            G_SpeedMin.ui3rdSpeed = ui3rdSpeedMIN
            ui3rdSpeedMAX = CType(ToRoundIncrement(objUserMode.GetSpeedMax(G_SpeedMaxData.ui3rdSpeed, ui3rdSpeedMIN, dFileGearRatio), G_uiRotationCount), UInteger)
            ' Narrowing Maximum also lowers the control's current Value to it if Value was above.
            ' The speed from the file is assigned only later, in the Speed block. Until then the
            ' 3rd control holds its previous value cut to the new range.
            RalsanexForm.NumericUpDownCCW3rdSpeed.Maximum = ui3rdSpeedMAX
            G_SpeedMax.ui3rdSpeed = ui3rdSpeedMAX
            RalsanexForm.NumericUpDownCCW3rdSpeed.Increment = CDec(G_uiRotationStep)

            '4
            ui4thSpeedMIN = CType(ToRoundIncrement(objUserMode.GetSpeedMin(G_SpeedMinData.ui4thSpeed, dFileGearRatio), G_uiRotationCount), UInteger)
            RalsanexForm.NumericUpDownCCW4thSpeed.Minimum = ui4thSpeedMIN
            G_SpeedMin.ui4thSpeed = ui4thSpeedMIN
            ui4thSpeedMAX = CType(ToRoundIncrement(objUserMode.GetSpeedMax(G_SpeedMaxData.ui4thSpeed, ui4thSpeedMIN, dFileGearRatio), G_uiRotationCount), UInteger)
            RalsanexForm.NumericUpDownCCW4thSpeed.Maximum = ui4thSpeedMAX
            G_SpeedMax.ui4thSpeed = ui4thSpeedMAX
            ' NumericUpDown rejects only a negative Increment, which a UInteger cannot be. A
            ' G_uiRotationStep of 0 is accepted, and the spin buttons then add 0.
            RalsanexForm.NumericUpDownCCW4thSpeed.Increment = CDec(G_uiRotationStep)

            '5
            ui5thSpeedMIN = CType(ToRoundIncrement(objUserMode.GetSpeedMin(G_SpeedMinData.ui5thSpeed, dFileGearRatio), G_uiRotationCount), UInteger)
            RalsanexForm.NumericUpDownCCW5thSpeed.Minimum = ui5thSpeedMIN
            G_SpeedMin.ui5thSpeed = ui5thSpeedMIN
            ui5thSpeedMAX = CType(ToRoundIncrement(objUserMode.GetSpeedMax(G_SpeedMaxData.ui5thSpeed, ui5thSpeedMIN, dFileGearRatio), G_uiRotationCount), UInteger)
            RalsanexForm.NumericUpDownCCW5thSpeed.Maximum = ui5thSpeedMAX
            G_SpeedMax.ui5thSpeed = ui5thSpeedMAX
            RalsanexForm.NumericUpDownCCW5thSpeed.Increment = CDec(G_uiRotationStep)

            '6
            ui6thSpeedMIN = CType(ToRoundIncrement(objUserMode.GetSpeedMin(G_SpeedMinData.ui6thSpeed, dFileGearRatio), G_uiRotationCount), UInteger)
            RalsanexForm.NumericUpDownCCW6thSpeed.Minimum = ui6thSpeedMIN
            G_SpeedMin.ui6thSpeed = ui6thSpeedMIN
            ui6thSpeedMAX = CType(ToRoundIncrement(objUserMode.GetSpeedMax(G_SpeedMaxData.ui6thSpeed, ui6thSpeedMIN, dFileGearRatio), G_uiRotationCount), UInteger)
            RalsanexForm.NumericUpDownCCW6thSpeed.Maximum = ui6thSpeedMAX
            G_SpeedMax.ui6thSpeed = ui6thSpeedMAX
            RalsanexForm.NumericUpDownCCW6thSpeed.Increment = CDec(G_uiRotationStep)

            '7
            ui7thSpeedMIN = CType(ToRoundIncrement(objUserMode.GetSpeedMin(G_SpeedMinData.ui7thSpeed, dFileGearRatio), G_uiRotationCount), UInteger)
            RalsanexForm.NumericUpDownCCW7thSpeed.Minimum = ui7thSpeedMIN
            G_SpeedMin.ui7thSpeed = ui7thSpeedMIN
            ui7thSpeedMAX = CType(ToRoundIncrement(objUserMode.GetSpeedMax(G_SpeedMaxData.ui7thSpeed, ui7thSpeedMIN, dFileGearRatio), G_uiRotationCount), UInteger)
            RalsanexForm.NumericUpDownCCW7thSpeed.Maximum = ui7thSpeedMAX
            G_SpeedMax.ui7thSpeed = ui7thSpeedMAX
            RalsanexForm.NumericUpDownCCW7thSpeed.Increment = CDec(G_uiRotationStep)

            'Angle MAX/Time MAX
            sTempData01 = GetKeyValueUIntger("MAXMIN", "1stAngleMAX", filePath, 0)
            ' The angle and time maxima are loaded before the speeds and conditions.
            ' GetAngleValue, GetTimeValue and the two Convert calls take them as arguments, and
            ' the error-limit and INITIALIZE caps use them too. Moving this block below those uses
            ' would feed them the values from the previous load.
            G_AngleMax.ui1stAngle = sTempData01
            sTempData01 = GetKeyValueUIntger("MAXMIN", "1stTimeMAX", filePath, 0)
            ' GetTimeValue gets 0 as its second argument here. The Angle/Time block later passes
            ' the stage's G_TimeMax in that position, so these maxima must exist before that block
            ' runs.
            G_TimeMax.d1stTime = objUserMode.GetTimeValue(sTempData01, 0)

            sTempData01 = GetKeyValueUIntger("MAXMIN", "2ndAngleMAX", filePath, 0)
            G_AngleMax.ui2ndAngle = sTempData01
            sTempData01 = GetKeyValueUIntger("MAXMIN", "2ndTimeMAX", filePath, 0)
            G_TimeMax.d2ndTime = objUserMode.GetTimeValue(sTempData01, 0)

            sTempData01 = GetKeyValueUIntger("MAXMIN", "3rdAngleMAX", filePath, 0)
            ' The angle maximum is stored as read, with no rounding to G_uiAngleIncrement. Only
            ' the values capped against it are rounded.
            G_AngleMax.ui3rdAngle = sTempData01
            sTempData01 = GetKeyValueUIntger("MAXMIN", "3rdTimeMAX", filePath, 0)
            G_TimeMax.d3rdTime = objUserMode.GetTimeValue(sTempData01, 0)

            sTempData01 = GetKeyValueUIntger("MAXMIN", "4thAngleMAX", filePath, 0)
            G_AngleMax.ui4thAngle = sTempData01
            sTempData01 = GetKeyValueUIntger("MAXMIN", "4thTimeMAX", filePath, 0)
            G_TimeMax.d4thTime = objUserMode.GetTimeValue(sTempData01, 0)

            sTempData01 = GetKeyValueUIntger("MAXMIN", "5thAngleMAX", filePath, 0)
            G_AngleMax.ui5thAngle = sTempData01
            sTempData01 = GetKeyValueUIntger("MAXMIN", "5thTimeMAX", filePath, 0)
            G_TimeMax.d5thTime = objUserMode.GetTimeValue(sTempData01, 0)

            sTempData01 = GetKeyValueUIntger("MAXMIN", "6thAngleMAX", filePath, 0)
            G_AngleMax.ui6thAngle = sTempData01
            sTempData01 = GetKeyValueUIntger("MAXMIN", "6thTimeMAX", filePath, 0)
            G_TimeMax.d6thTime = objUserMode.GetTimeValue(sTempData01, 0)

            sTempData01 = GetKeyValueUIntger("MAXMIN", "7thAngleMAX", filePath, 0)
            G_AngleMax.ui7thAngle = sTempData01
            sTempData01 = GetKeyValueUIntger("MAXMIN", "7thTimeMAX", filePath, 0)
            ' With the 7th time maximum stored, every stage's angle and time maxima are in place
            ' before the first speed is read.
            G_TimeMax.d7thTime = objUserMode.GetTimeValue(sTempData01, 0)

            'Speed
            Data1 = GetKeyValueUIntger("COUNTERCLOCKWISE", "1stSpeed", filePath, 0)
            ' GetSpeedDisp2 is given the control's own Maximum and Minimum, which must already be
            ' set from the block above. The rounded result is then assigned to Value. A Value
            ' outside Minimum to Maximum throws ArgumentOutOfRangeException and ends the load in
            ' the Catch.
            uiCurrent = objUserMode.GetSpeedDisp2(Data1, _
                                                 CType(RalsanexForm.NumericUpDownCCW1stSpeed.Maximum, UInteger), _
                                                 CType(RalsanexForm.NumericUpDownCCW1stSpeed.Minimum, UInteger), _
                                                 dFileGearRatio)

            ' dGearRatio first holds the rounded display speed that goes into the control.
            dGearRatio = ToRoundIncrement(uiCurrent, G_uiRotationCount)
            ' Assigning Value raises ValueChanged whenever the value differs from the old one. Any
            ' handler attached to that event runs here, mid-load, before this stage's gear-ratio
            ' product below is stored.
            RalsanexForm.NumericUpDownCCW1stSpeed.Value = CDec(dGearRatio)
            ' Refresh repaints the control at once. Without it, the new number would appear only
            ' when the message loop runs again, which does not happen until this method returns.
            RalsanexForm.NumericUpDownCCW1stSpeed.Refresh()

            ' dGearRatio is then reused for that speed times dFileGearRatio. Example: speed 60
            ' with ratio 1.5 gives 90 before ToHalfAdjust with 2.
            dGearRatio = dFileGearRatio * dGearRatio
            dGearRatio = ToHalfAdjust(dGearRatio, 2)
            ' The product is kept per stage for the CCW side. The control keeps the speed without
            ' the ratio.
            RalsanexForm.G_dGearRation_SpeedBaseCCW.d1stSpeed = dGearRatio

            Data1 = GetKeyValueUIntger("COUNTERCLOCKWISE", "2ndSpeed", filePath, 0)
            ' 2nd stage: the same two steps. The 2nd speed control's limits were set above.
            uiCurrent = objUserMode.GetSpeedDisp2(Data1, _
                                                 CType(RalsanexForm.NumericUpDownCCW2ndSpeed.Maximum, UInteger), _
                                                 CType(RalsanexForm.NumericUpDownCCW2ndSpeed.Minimum, UInteger), _
                                                 dFileGearRatio)

            ' Example for the 2nd stage: a rounded speed of 75 goes into the control, and 75 times
            ' a ratio of 2 gives 150 before ToHalfAdjust.
            dGearRatio = ToRoundIncrement(uiCurrent, G_uiRotationCount)
            RalsanexForm.NumericUpDownCCW2ndSpeed.Value = CDec(dGearRatio)
            RalsanexForm.NumericUpDownCCW2ndSpeed.Refresh()

            dGearRatio = dFileGearRatio * dGearRatio
            dGearRatio = ToHalfAdjust(dGearRatio, 2)
            RalsanexForm.G_dGearRation_SpeedBaseCCW.d2ndSpeed = dGearRatio

            Data1 = GetKeyValueUIntger("COUNTERCLOCKWISE", "3rdSpeed", filePath, 0)
            uiCurrent = objUserMode.GetSpeedDisp2(Data1, _
                                                 CType(RalsanexForm.NumericUpDownCCW3rdSpeed.Maximum, UInteger), _
                                                 CType(RalsanexForm.NumericUpDownCCW3rdSpeed.Minimum, UInteger), _
                                                 dFileGearRatio)

            ' dGearRatio is overwritten here, so the 2nd stage's product must already be in
            ' G_dGearRation_SpeedBaseCCW.d2ndSpeed, which the statement just above ensures.
            dGearRatio = ToRoundIncrement(uiCurrent, G_uiRotationCount)
            RalsanexForm.NumericUpDownCCW3rdSpeed.Value = CDec(dGearRatio)
            RalsanexForm.NumericUpDownCCW3rdSpeed.Refresh()

            ' Example: 80 times a ratio of 1.25 gives exactly 100 before ToHalfAdjust. The product
            ' is Double because dFileGearRatio is Double.
            dGearRatio = dFileGearRatio * dGearRatio
            dGearRatio = ToHalfAdjust(dGearRatio, 2)
            RalsanexForm.G_dGearRation_SpeedBaseCCW.d3rdSpeed = dGearRatio

            Data1 = GetKeyValueUIntger("COUNTERCLOCKWISE", "4thSpeed", filePath, 0)
            uiCurrent = objUserMode.GetSpeedDisp2(Data1, _
                                                 CType(RalsanexForm.NumericUpDownCCW4thSpeed.Maximum, UInteger), _
                                                 CType(RalsanexForm.NumericUpDownCCW4thSpeed.Minimum, UInteger), _
                                                 dFileGearRatio)

            dGearRatio = ToRoundIncrement(uiCurrent, G_uiRotationCount)
            ' CDec keeps any fraction of the Double, so the 4th control holds exactly what
            ' ToRoundIncrement returned, whether or not that is a multiple of the Increment set
            ' from G_uiRotationStep.
            RalsanexForm.NumericUpDownCCW4thSpeed.Value = CDec(dGearRatio)
            RalsanexForm.NumericUpDownCCW4thSpeed.Refresh()

            dGearRatio = dFileGearRatio * dGearRatio
            dGearRatio = ToHalfAdjust(dGearRatio, 2)
            RalsanexForm.G_dGearRation_SpeedBaseCCW.d4thSpeed = dGearRatio

            Data1 = GetKeyValueUIntger("COUNTERCLOCKWISE", "5thSpeed", filePath, 0)
            uiCurrent = objUserMode.GetSpeedDisp2(Data1, _
                                                 CType(RalsanexForm.NumericUpDownCCW5thSpeed.Maximum, UInteger), _
                                                 CType(RalsanexForm.NumericUpDownCCW5thSpeed.Minimum, UInteger), _
                                                 dFileGearRatio)

            dGearRatio = ToRoundIncrement(uiCurrent, G_uiRotationCount)
            RalsanexForm.NumericUpDownCCW5thSpeed.Value = CDec(dGearRatio)
            RalsanexForm.NumericUpDownCCW5thSpeed.Refresh()

            ' A ratio below 1 shrinks the stored product: 90 times 0.5 gives 45, while the 5th
            ' speed control keeps 90.
            dGearRatio = dFileGearRatio * dGearRatio
            dGearRatio = ToHalfAdjust(dGearRatio, 2)
            RalsanexForm.G_dGearRation_SpeedBaseCCW.d5thSpeed = dGearRatio

            Data1 = GetKeyValueUIntger("COUNTERCLOCKWISE", "6thSpeed", filePath, 0)
            uiCurrent = objUserMode.GetSpeedDisp2(Data1, _
                                                 CType(RalsanexForm.NumericUpDownCCW6thSpeed.Maximum, UInteger), _
                                                 CType(RalsanexForm.NumericUpDownCCW6thSpeed.Minimum, UInteger), _
                                                 dFileGearRatio)

            dGearRatio = ToRoundIncrement(uiCurrent, G_uiRotationCount)
            ' GetSpeedDisp2 received the 6th control's Minimum and Maximum above. If the rounding
            ' here moves the result past either limit, this assignment throws and the load stops
            ' at the 6th stage.
            RalsanexForm.NumericUpDownCCW6thSpeed.Value = CDec(dGearRatio)
            RalsanexForm.NumericUpDownCCW6thSpeed.Refresh()

            dGearRatio = dFileGearRatio * dGearRatio
            dGearRatio = ToHalfAdjust(dGearRatio, 2)
            RalsanexForm.G_dGearRation_SpeedBaseCCW.d6thSpeed = dGearRatio

            Data1 = GetKeyValueUIntger("COUNTERCLOCKWISE", "7thSpeed", filePath, 0)
            uiCurrent = objUserMode.GetSpeedDisp2(Data1, _
                                                 CType(RalsanexForm.NumericUpDownCCW7thSpeed.Maximum, UInteger), _
                                                 CType(RalsanexForm.NumericUpDownCCW7thSpeed.Minimum, UInteger), _
                                                 dFileGearRatio)

            dGearRatio = ToRoundIncrement(uiCurrent, G_uiRotationCount)
            RalsanexForm.NumericUpDownCCW7thSpeed.Value = CDec(dGearRatio)
            RalsanexForm.NumericUpDownCCW7thSpeed.Refresh()

            dGearRatio = dFileGearRatio * dGearRatio
            dGearRatio = ToHalfAdjust(dGearRatio, 2)
            ' After this store, G_dGearRation_SpeedBaseCCW holds all seven products, each computed
            ' from the rounded speed that went into its control.
            RalsanexForm.G_dGearRation_SpeedBaseCCW.d7thSpeed = dGearRatio

            'MaskTime
            RalsanexForm.NumericUpDownCCW1stMaskTime.Increment = CDec(G_dTimeIncrement)
            ' Increment does not limit what Value accepts. Only Minimum and Maximum do, so setting
            ' it before the values changes nothing about the range checks.
            RalsanexForm.NumericUpDownCCW2ndMaskTime.Increment = CDec(G_dTimeIncrement)
            RalsanexForm.NumericUpDownCCW3rdMaskTime.Increment = CDec(G_dTimeIncrement)
            RalsanexForm.NumericUpDownCCW4thMaskTime.Increment = CDec(G_dTimeIncrement)
            RalsanexForm.NumericUpDownCCW5thMaskTime.Increment = CDec(G_dTimeIncrement)
            RalsanexForm.NumericUpDownCCW6thMaskTime.Increment = CDec(G_dTimeIncrement)
            RalsanexForm.NumericUpDownCCW7thMaskTime.Increment = CDec(G_dTimeIncrement)

            Data1 = GetKeyValueUIntger("COUNTERCLOCKWISE", "1stMaskTime", filePath, 0)
            ' The file holds thousandths. VB's / always returns Double, even for two UInteger
            ' operands, so 1250 becomes 1.25; \ would give 1. The result is rounded to
            ' G_dTimeIncrement and capped at G_CurrentMaskTimeMax, so a file value over the limit
            ' is lowered to the limit with no report.
            G_MaskTimeCCW.d1stTime = Math.Min(CType(ToRoundIncrement(CDbl(Data1 / 1000), G_dTimeIncrement), Double), G_CurrentMaskTimeMax.d1stTime)

            ' Example of the cap: if the 2nd mask time rounds to 5.0 and
            ' G_CurrentMaskTimeMax.d2ndTime is 3.0, Math.Min stores 3.0, and the control later
            ' receives 3.0 as well.
            Data2 = GetKeyValueUIntger("COUNTERCLOCKWISE", "2ndMaskTime", filePath, 0)
            G_MaskTimeCCW.d2ndTime = Math.Min(CType(ToRoundIncrement(CDbl(Data2 / 1000), G_dTimeIncrement), Double), G_CurrentMaskTimeMax.d2ndTime)

            ' A 3rd mask time of 0 gives 0 divided by 1000, which is 0.0. Math.Min keeps it
            ' whenever the maximum is not negative.
            Data3 = GetKeyValueUIntger("COUNTERCLOCKWISE", "3rdMaskTime", filePath, 0)
            G_MaskTimeCCW.d3rdTime = Math.Min(CType(ToRoundIncrement(CDbl(Data3 / 1000), G_dTimeIncrement), Double), G_CurrentMaskTimeMax.d3rdTime)

            Data4 = GetKeyValueUIntger("COUNTERCLOCKWISE", "4thMaskTime", filePath, 0)
            ' Rounding comes before the cap. A value just under the maximum can round up past it,
            ' and Math.Min then brings it back to the maximum.
            G_MaskTimeCCW.d4thTime = Math.Min(CType(ToRoundIncrement(CDbl(Data4 / 1000), G_dTimeIncrement), Double), G_CurrentMaskTimeMax.d4thTime)

            Data5 = GetKeyValueUIntger("COUNTERCLOCKWISE", "5thMaskTime", filePath, 0)
            G_MaskTimeCCW.d5thTime = Math.Min(CType(ToRoundIncrement(CDbl(Data5 / 1000), G_dTimeIncrement), Double), G_CurrentMaskTimeMax.d5thTime)

            Data6 = GetKeyValueUIntger("COUNTERCLOCKWISE", "6thMaskTime", filePath, 0)
            G_MaskTimeCCW.d6thTime = Math.Min(CType(ToRoundIncrement(CDbl(Data6 / 1000), G_dTimeIncrement), Double), G_CurrentMaskTimeMax.d6thTime)

            Data7 = GetKeyValueUIntger("COUNTERCLOCKWISE", "7thMaskTime", filePath, 0)
            ' Each stage's cap comes from its own field of G_CurrentMaskTimeMax, so the 7th mask
            ' time is limited only by the 7th maximum.
            G_MaskTimeCCW.d7thTime = Math.Min(CType(ToRoundIncrement(CDbl(Data7 / 1000), G_dTimeIncrement), Double), G_CurrentMaskTimeMax.d7thTime)

            ' Maximum is first opened to 9999999999 so the Value assignments below cannot throw
            ' when the control's previous, narrower Maximum is below the loaded value. The real
            ' limit is applied after the values.
            RalsanexForm.NumericUpDownCCW1stMaskTime.Maximum = 9999999999D
            ' Raising Maximum never changes Value, because NumericUpDown pulls Value down only
            ' when Maximum drops below it. This widening step cannot disturb the controls' current
            ' values.
            RalsanexForm.NumericUpDownCCW2ndMaskTime.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW3rdMaskTime.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW4thMaskTime.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW5thMaskTime.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW6thMaskTime.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW7thMaskTime.Maximum = 9999999999D

            ' No Minimum is assigned for mask time in this method. A loaded value below whatever
            ' Minimum the control already has makes this assignment throw.
            RalsanexForm.NumericUpDownCCW1stMaskTime.Value = CDec(G_MaskTimeCCW.d1stTime)
            ' Each Value assignment raises ValueChanged on its own control when the value changes.
            ' A handler for this 2nd control therefore runs while the 3rd to 7th controls still
            ' hold their old values.
            RalsanexForm.NumericUpDownCCW2ndMaskTime.Value = CDec(G_MaskTimeCCW.d2ndTime)
            RalsanexForm.NumericUpDownCCW3rdMaskTime.Value = CDec(G_MaskTimeCCW.d3rdTime)
            RalsanexForm.NumericUpDownCCW4thMaskTime.Value = CDec(G_MaskTimeCCW.d4thTime)
            RalsanexForm.NumericUpDownCCW5thMaskTime.Value = CDec(G_MaskTimeCCW.d5thTime)
            RalsanexForm.NumericUpDownCCW6thMaskTime.Value = CDec(G_MaskTimeCCW.d6thTime)
            RalsanexForm.NumericUpDownCCW7thMaskTime.Value = CDec(G_MaskTimeCCW.d7thTime)

            ' Each Value is already at most this limit through Math.Min above, so narrowing
            ' Maximum here leaves it unchanged.
            RalsanexForm.NumericUpDownCCW1stMaskTime.Maximum = CDec(G_CurrentMaskTimeMax.d1stTime)
            RalsanexForm.NumericUpDownCCW2ndMaskTime.Maximum = CDec(G_CurrentMaskTimeMax.d2ndTime)
            RalsanexForm.NumericUpDownCCW3rdMaskTime.Maximum = CDec(G_CurrentMaskTimeMax.d3rdTime)
            RalsanexForm.NumericUpDownCCW4thMaskTime.Maximum = CDec(G_CurrentMaskTimeMax.d4thTime)
            RalsanexForm.NumericUpDownCCW5thMaskTime.Maximum = CDec(G_CurrentMaskTimeMax.d5thTime)
            RalsanexForm.NumericUpDownCCW6thMaskTime.Maximum = CDec(G_CurrentMaskTimeMax.d6thTime)
            RalsanexForm.NumericUpDownCCW7thMaskTime.Maximum = CDec(G_CurrentMaskTimeMax.d7thTime)

            ' Refresh comes after the final Maximum, so the repaint shows each value within its
            ' narrowed range.
            RalsanexForm.NumericUpDownCCW1stMaskTime.Refresh()
            RalsanexForm.NumericUpDownCCW2ndMaskTime.Refresh()
            RalsanexForm.NumericUpDownCCW3rdMaskTime.Refresh()
            RalsanexForm.NumericUpDownCCW4thMaskTime.Refresh()
            RalsanexForm.NumericUpDownCCW5thMaskTime.Refresh()
            RalsanexForm.NumericUpDownCCW6thMaskTime.Refresh()
            RalsanexForm.NumericUpDownCCW7thMaskTime.Refresh()


            'SlowStartTime
            RalsanexForm.NumericUpDownCCW1stSlowstart.Increment = CDec(G_dSlowStartIncrement)
            ' Slow start follows the mask-time pattern but uses G_dSlowStartIncrement and
            ' G_SlowStartMax.
            RalsanexForm.NumericUpDownCCW2ndSlowstart.Increment = CDec(G_dSlowStartIncrement)
            RalsanexForm.NumericUpDownCCW3rdSlowstart.Increment = CDec(G_dSlowStartIncrement)
            RalsanexForm.NumericUpDownCCW4thSlowstart.Increment = CDec(G_dSlowStartIncrement)
            RalsanexForm.NumericUpDownCCW5thSlowstart.Increment = CDec(G_dSlowStartIncrement)
            RalsanexForm.NumericUpDownCCW6thSlowstart.Increment = CDec(G_dSlowStartIncrement)
            RalsanexForm.NumericUpDownCCW7thSlowstart.Increment = CDec(G_dSlowStartIncrement)

            Data1 = GetKeyValueUIntger("COUNTERCLOCKWISE", "1stSlowStart", filePath, 0)
            ' Thousandths as well: 800 becomes 0.8, then it is rounded to G_dSlowStartIncrement
            ' and capped at G_SlowStartMax.
            G_SlowStartTimeCCW.d1stTime = Math.Min(CType(ToRoundIncrement(CDbl(Data1 / 1000), G_dSlowStartIncrement), Double), G_SlowStartMax.d1stTime)

            Data2 = GetKeyValueUIntger("COUNTERCLOCKWISE", "2ndSlowStart", filePath, 0)
            G_SlowStartTimeCCW.d2ndTime = Math.Min(CType(ToRoundIncrement(CDbl(Data2 / 1000), G_dSlowStartIncrement), Double), G_SlowStartMax.d2ndTime)

            Data3 = GetKeyValueUIntger("COUNTERCLOCKWISE", "3rdSlowStart", filePath, 0)
            ' Slow start is rounded to G_dSlowStartIncrement, not G_dTimeIncrement. The same
            ' thousandths can therefore store differently here than they would as a mask or wait
            ' time.
            G_SlowStartTimeCCW.d3rdTime = Math.Min(CType(ToRoundIncrement(CDbl(Data3 / 1000), G_dSlowStartIncrement), Double), G_SlowStartMax.d3rdTime)

            Data4 = GetKeyValueUIntger("COUNTERCLOCKWISE", "4thSlowStart", filePath, 0)
            G_SlowStartTimeCCW.d4thTime = Math.Min(CType(ToRoundIncrement(CDbl(Data4 / 1000), G_dSlowStartIncrement), Double), G_SlowStartMax.d4thTime)

            Data5 = GetKeyValueUIntger("COUNTERCLOCKWISE", "5thSlowStart", filePath, 0)
            G_SlowStartTimeCCW.d5thTime = Math.Min(CType(ToRoundIncrement(CDbl(Data5 / 1000), G_dSlowStartIncrement), Double), G_SlowStartMax.d5thTime)

            Data6 = GetKeyValueUIntger("COUNTERCLOCKWISE", "6thSlowStart", filePath, 0)
            G_SlowStartTimeCCW.d6thTime = Math.Min(CType(ToRoundIncrement(CDbl(Data6 / 1000), G_dSlowStartIncrement), Double), G_SlowStartMax.d6thTime)

            Data7 = GetKeyValueUIntger("COUNTERCLOCKWISE", "7thSlowStart", filePath, 0)
            G_SlowStartTimeCCW.d7thTime = Math.Min(CType(ToRoundIncrement(CDbl(Data7 / 1000), G_dSlowStartIncrement), Double), G_SlowStartMax.d7thTime)

            RalsanexForm.NumericUpDownCCW1stSlowstart.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW2ndSlowstart.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW3rdSlowstart.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW4thSlowstart.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW5thSlowstart.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW6thSlowstart.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW7thSlowstart.Maximum = 9999999999D

            ' These Value assignments are still checked against the Minimum the control had before
            ' this load, because the new Minimum is set only afterwards.
            RalsanexForm.NumericUpDownCCW1stSlowstart.Value = CDec(G_SlowStartTimeCCW.d1stTime)
            RalsanexForm.NumericUpDownCCW2ndSlowstart.Value = CDec(G_SlowStartTimeCCW.d2ndTime)
            RalsanexForm.NumericUpDownCCW3rdSlowstart.Value = CDec(G_SlowStartTimeCCW.d3rdTime)
            RalsanexForm.NumericUpDownCCW4thSlowstart.Value = CDec(G_SlowStartTimeCCW.d4thTime)
            RalsanexForm.NumericUpDownCCW5thSlowstart.Value = CDec(G_SlowStartTimeCCW.d5thTime)
            RalsanexForm.NumericUpDownCCW6thSlowstart.Value = CDec(G_SlowStartTimeCCW.d6thTime)
            RalsanexForm.NumericUpDownCCW7thSlowstart.Value = CDec(G_SlowStartTimeCCW.d7thTime)

            RalsanexForm.NumericUpDownCCW1stSlowstart.Maximum = CDec(G_SlowStartMax.d1stTime)
            RalsanexForm.NumericUpDownCCW2ndSlowstart.Maximum = CDec(G_SlowStartMax.d2ndTime)
            RalsanexForm.NumericUpDownCCW3rdSlowstart.Maximum = CDec(G_SlowStartMax.d3rdTime)
            RalsanexForm.NumericUpDownCCW4thSlowstart.Maximum = CDec(G_SlowStartMax.d4thTime)
            RalsanexForm.NumericUpDownCCW5thSlowstart.Maximum = CDec(G_SlowStartMax.d5thTime)
            RalsanexForm.NumericUpDownCCW6thSlowstart.Maximum = CDec(G_SlowStartMax.d6thTime)
            RalsanexForm.NumericUpDownCCW7thSlowstart.Maximum = CDec(G_SlowStartMax.d7thTime)
            ' Only slow start gets a Minimum here, and it is set after Value. NumericUpDown raises
            ' a value below G_SlowStartMin up to it instead of throwing. G_SlowStartTimeCCW keeps
            ' the value before raising, so the global and the control can differ.
            RalsanexForm.NumericUpDownCCW1stSlowstart.Minimum = CDec(G_SlowStartMin.d1stTime)
            ' Example: with G_SlowStartMin.d2ndTime at 0.5 and a loaded 0.2, the 2nd control rises
            ' to 0.5 while G_SlowStartTimeCCW.d2ndTime stays 0.2. If a minimum were above its
            ' G_SlowStartMax entry, NumericUpDown would raise Maximum to match.
            RalsanexForm.NumericUpDownCCW2ndSlowstart.Minimum = CDec(G_SlowStartMin.d2ndTime)
            RalsanexForm.NumericUpDownCCW3rdSlowstart.Minimum = CDec(G_SlowStartMin.d3rdTime)
            RalsanexForm.NumericUpDownCCW4thSlowstart.Minimum = CDec(G_SlowStartMin.d4thTime)
            RalsanexForm.NumericUpDownCCW5thSlowstart.Minimum = CDec(G_SlowStartMin.d5thTime)
            RalsanexForm.NumericUpDownCCW6thSlowstart.Minimum = CDec(G_SlowStartMin.d6thTime)
            RalsanexForm.NumericUpDownCCW7thSlowstart.Minimum = CDec(G_SlowStartMin.d7thTime)

            ' These refreshes come after Minimum, so the repaint shows any value that Minimum
            ' raised.
            RalsanexForm.NumericUpDownCCW1stSlowstart.Refresh()
            RalsanexForm.NumericUpDownCCW2ndSlowstart.Refresh()
            RalsanexForm.NumericUpDownCCW3rdSlowstart.Refresh()
            RalsanexForm.NumericUpDownCCW4thSlowstart.Refresh()
            RalsanexForm.NumericUpDownCCW5thSlowstart.Refresh()
            RalsanexForm.NumericUpDownCCW6thSlowstart.Refresh()
            RalsanexForm.NumericUpDownCCW7thSlowstart.Refresh()

            '1stConditionType
            strTemp = GetKeyValue("COUNTERCLOCKWISE", "1stPhaseConditionType", filePath)
            ' PhaseConditionType is parsed as hex here. The ErrorConditionType keys go through
            ' GetUInteger, and the INITIALIZE error types go through CType. Each key has to stay
            ' with its own parser.
            Data1 = CUInt(Convert.ToInt32(strTemp, 16))

            ' This call must come before the angle and time block and before the clutch flags.
            ' Both of those test the Text of the combo box passed here.
            objUserMode.PhaseConditionType_Update(Data1, RalsanexForm.ComboBoxCCW1stCondition, RalsanexForm.LabelCCW1stConditionUnit)

            '2ndConditionType
            strTemp = GetKeyValue("COUNTERCLOCKWISE", "2ndPhaseConditionType", filePath)
            ' Convert.ToInt32 with base 16 also accepts a 0x prefix, so 0x1A and 1A both give 26.
            ' A Nothing string returns 0 instead of throwing.
            Data2 = CUInt(Convert.ToInt32(strTemp, 16))

            objUserMode.PhaseConditionType_Update(Data2, RalsanexForm.ComboBoxCCW2ndCondition, RalsanexForm.LabelCCW2ndConditionUnit)

            '3rdConditionType
            strTemp = GetKeyValue("COUNTERCLOCKWISE", "3rdPhaseConditionType", filePath)
            Data3 = CUInt(Convert.ToInt32(strTemp, 16))

            objUserMode.PhaseConditionType_Update(Data3, RalsanexForm.ComboBoxCCW3rdCondition, RalsanexForm.LabelCCW3rdConditionUnit)

            '4thConditionType
            strTemp = GetKeyValue("COUNTERCLOCKWISE", "4thPhaseConditionType", filePath)
            Data4 = CUInt(Convert.ToInt32(strTemp, 16))

            objUserMode.PhaseConditionType_Update(Data4, RalsanexForm.ComboBoxCCW4thCondition, RalsanexForm.LabelCCW4thConditionUnit)

            '5thConditionType
            strTemp = GetKeyValue("COUNTERCLOCKWISE", "5thPhaseConditionType", filePath)
            Data5 = CUInt(Convert.ToInt32(strTemp, 16))

            objUserMode.PhaseConditionType_Update(Data5, RalsanexForm.ComboBoxCCW5thCondition, RalsanexForm.LabelCCW5thConditionUnit)

            '6thConditionType
            strTemp = GetKeyValue("COUNTERCLOCKWISE", "6thPhaseConditionType", filePath)
            Data6 = CUInt(Convert.ToInt32(strTemp, 16))

            objUserMode.PhaseConditionType_Update(Data6, RalsanexForm.ComboBoxCCW6thCondition, RalsanexForm.LabelCCW6thConditionUnit)

            '7thConditionType
            strTemp = GetKeyValue("COUNTERCLOCKWISE", "7thPhaseConditionType", filePath)
            Data7 = CUInt(Convert.ToInt32(strTemp, 16))

            ' All seven condition types are applied before the first angle or time read, so no
            ' stage's branch below sees a type left over from a previous load.
            objUserMode.PhaseConditionType_Update(Data7, RalsanexForm.ComboBoxCCW7thCondition, RalsanexForm.LabelCCW7thConditionUnit)

            ' The condition controls are opened wide here. No narrower Maximum is set for them in
            ' this method before SetCCWConditionMaxSetting runs.
            RalsanexForm.NumericUpDownCCW1stCondition.Maximum = 9999999999D
            ' The Angle/Time block may write either a time value or an angle to these controls.
            ' Opening Maximum first means neither unit can hit the old upper limit, whatever that
            ' was.
            RalsanexForm.NumericUpDownCCW2ndCondition.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW3rdCondition.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW4thCondition.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW5thCondition.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW6thCondition.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW7thCondition.Maximum = 9999999999D

            RalsanexForm.NumericUpDownCCW1stCondition2.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW2ndCondition2.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW3rdCondition2.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW4thCondition2.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW5thCondition2.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW6thCondition2.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW7thCondition2.Maximum = 9999999999D

            'Angle/Timeに反映
            '1st
            Data1 = GetKeyValueUIntger("COUNTERCLOCKWISE", "1stAngleTime", filePath, 0)

            ' Only LIST_ITEM_TIME makes the file value a time. Every other condition type, clutch
            ' and current included, sends the value through the angle branch.
            If RalsanexForm.ComboBoxCCW1stCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                '時間
                dTempData01 = objUserMode.GetTimeValue(Data1, G_TimeMax.d1stTime)
                ' Time branch: the file value goes through GetTimeValue with G_TimeMax, and the
                ' angle is derived from that time and the stage speed. CUInt rounds the decimal
                ' speed to the nearest even integer on a tie, so 62.5 is passed as 62 and 63.5 as
                ' 64.
                Data1 = RalsanexForm.ConvertTimeToAngle(dTempData01, CUInt(RalsanexForm.NumericUpDownCCW1stSpeed.Value), G_AngleMax.ui1stAngle)
                ' In the time branch the condition control receives the time value. In the angle
                ' branch it receives the angle. The same control holds different units depending
                ' on the combo box text.
                RalsanexForm.NumericUpDownCCW1stCondition.Value = CDec(dTempData01)
            Else
                ' Angle branch: the file value goes through GetAngleValue with G_AngleMax, and the
                ' time is derived from it. In both branches Data1 ends up holding the angle and
                ' dTempData01 the time.
                Data1 = objUserMode.GetAngleValue(Data1, G_AngleMax.ui1stAngle)
                ' The speed passed is the control's Value, not G_dGearRation_SpeedBaseCCW, so the
                ' conversion uses the speed without the gear ratio.
                dTempData01 = RalsanexForm.ConvertAngleToTime(Data1, CUInt(RalsanexForm.NumericUpDownCCW1stSpeed.Value), G_TimeMax.d1stTime)

                RalsanexForm.NumericUpDownCCW1stCondition.Value = CDec(Data1)
            End If
            ' The current and Before copies receive the same angle and time, so right after a load
            ' they are equal.
            G_AngleCCW.ui1stAngle = Data1

            ' The angle times dFileGearRatio is stored without rounding, unlike the speed product.
            ' Example: 720 with ratio 2.5 gives 1800.
            RalsanexForm.G_dGearRation_AngleBaseCCW.d1stAngle = dFileGearRatio * G_AngleCCW.ui1stAngle
            G_AngleCCWBefore.ui1stAngle = Data1

            ' G_TimeCCW gets the GetTimeValue result in the time branch and the ConvertAngleToTime
            ' result in the angle branch. The branches differ only in which quantity came from the
            ' file.
            G_TimeCCW.d1stTime = dTempData01
            G_TimeCCWBefore.d1stTime = dTempData01

            '2nd
            Data1 = GetKeyValueUIntger("COUNTERCLOCKWISE", "2ndAngleTime", filePath, 0)

            ' 2nd stage: the same branch rule. NumericUpDownCCW2ndSpeed.Value was loaded above.
            If RalsanexForm.ComboBoxCCW2ndCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                '時間
                dTempData01 = objUserMode.GetTimeValue(Data1, G_TimeMax.d2ndTime)
                ' Data1 is overwritten with the converted angle, so after this statement the
                ' method keeps the 2nd stage's raw file value nowhere.
                Data1 = RalsanexForm.ConvertTimeToAngle(dTempData01, CUInt(RalsanexForm.NumericUpDownCCW2ndSpeed.Value), G_AngleMax.ui2ndAngle)
                RalsanexForm.NumericUpDownCCW2ndCondition.Value = CDec(dTempData01)
            Else
                Data1 = objUserMode.GetAngleValue(Data1, G_AngleMax.ui2ndAngle)
                dTempData01 = RalsanexForm.ConvertAngleToTime(Data1, CUInt(RalsanexForm.NumericUpDownCCW2ndSpeed.Value), G_TimeMax.d2ndTime)

                RalsanexForm.NumericUpDownCCW2ndCondition.Value = CDec(Data1)
            End If
            G_AngleCCW.ui2ndAngle = Data1

            ' Example: a 2nd angle of 360 with ratio 1.5 gives 540. The UInteger angle widens to
            ' Double for the product.
            RalsanexForm.G_dGearRation_AngleBaseCCW.d2ndAngle = dFileGearRatio * G_AngleCCW.ui2ndAngle
            G_AngleCCWBefore.ui2ndAngle = Data1

            G_TimeCCW.d2ndTime = dTempData01
            G_TimeCCWBefore.d2ndTime = dTempData01

            '3rd
            Data1 = GetKeyValueUIntger("COUNTERCLOCKWISE", "3rdAngleTime", filePath, 0)

            ' The test reads the Text that PhaseConditionType_Update left on the 3rd combo box.
            ' Any Text that is not LIST_ITEM_TIME, including one matching no list item, falls into
            ' the angle branch.
            If RalsanexForm.ComboBoxCCW3rdCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                '時間
                dTempData01 = objUserMode.GetTimeValue(Data1, G_TimeMax.d3rdTime)
                Data1 = RalsanexForm.ConvertTimeToAngle(dTempData01, CUInt(RalsanexForm.NumericUpDownCCW3rdSpeed.Value), G_AngleMax.ui3rdAngle)
                RalsanexForm.NumericUpDownCCW3rdCondition.Value = CDec(dTempData01)
            Else
                Data1 = objUserMode.GetAngleValue(Data1, G_AngleMax.ui3rdAngle)
                dTempData01 = RalsanexForm.ConvertAngleToTime(Data1, CUInt(RalsanexForm.NumericUpDownCCW3rdSpeed.Value), G_TimeMax.d3rdTime)

                RalsanexForm.NumericUpDownCCW3rdCondition.Value = CDec(Data1)
            End If
            G_AngleCCW.ui3rdAngle = Data1

            ' Example: an angle of 90 times a ratio of 0.8 gives 72, stored without rounding.
            RalsanexForm.G_dGearRation_AngleBaseCCW.d3rdAngle = dFileGearRatio * G_AngleCCW.ui3rdAngle
            G_AngleCCWBefore.ui3rdAngle = Data1

            G_TimeCCW.d3rdTime = dTempData01
            G_TimeCCWBefore.d3rdTime = dTempData01

            '4th
            Data1 = GetKeyValueUIntger("COUNTERCLOCKWISE", "4thAngleTime", filePath, 0)

            If RalsanexForm.ComboBoxCCW4thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                '時間
                dTempData01 = objUserMode.GetTimeValue(Data1, G_TimeMax.d4thTime)
                Data1 = RalsanexForm.ConvertTimeToAngle(dTempData01, CUInt(RalsanexForm.NumericUpDownCCW4thSpeed.Value), G_AngleMax.ui4thAngle)

                RalsanexForm.NumericUpDownCCW4thCondition.Value = CDec(dTempData01)
            Else
                Data1 = objUserMode.GetAngleValue(Data1, G_AngleMax.ui4thAngle)
                dTempData01 = RalsanexForm.ConvertAngleToTime(Data1, CUInt(RalsanexForm.NumericUpDownCCW4thSpeed.Value), G_TimeMax.d4thTime)

                ' In the angle branch the control gets a whole number, because Data1 is UInteger
                ' and CDec has no fraction to carry.
                RalsanexForm.NumericUpDownCCW4thCondition.Value = CDec(Data1)
            End If
            G_AngleCCW.ui4thAngle = Data1

            RalsanexForm.G_dGearRation_AngleBaseCCW.d4thAngle = dFileGearRatio * G_AngleCCW.ui4thAngle
            ' G_AngleCCWBefore gets Data1, not the product stored just above, so the Before copy
            ' is the plain angle without the gear ratio.
            G_AngleCCWBefore.ui4thAngle = Data1

            G_TimeCCW.d4thTime = dTempData01
            G_TimeCCWBefore.d4thTime = dTempData01

            '5th
            Data1 = GetKeyValueUIntger("COUNTERCLOCKWISE", "5thAngleTime", filePath, 0)

            If RalsanexForm.ComboBoxCCW5thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                '時間
                dTempData01 = objUserMode.GetTimeValue(Data1, G_TimeMax.d5thTime)
                Data1 = RalsanexForm.ConvertTimeToAngle(dTempData01, CUInt(RalsanexForm.NumericUpDownCCW5thSpeed.Value), G_AngleMax.ui5thAngle)

                RalsanexForm.NumericUpDownCCW5thCondition.Value = CDec(dTempData01)
            Else
                Data1 = objUserMode.GetAngleValue(Data1, G_AngleMax.ui5thAngle)
                dTempData01 = RalsanexForm.ConvertAngleToTime(Data1, CUInt(RalsanexForm.NumericUpDownCCW5thSpeed.Value), G_TimeMax.d5thTime)

                RalsanexForm.NumericUpDownCCW5thCondition.Value = CDec(Data1)
            End If
            G_AngleCCW.ui5thAngle = Data1

            ' The product reads the stored G_AngleCCW field rather than Data1, so G_AngleCCW must
            ' be assigned before it.
            RalsanexForm.G_dGearRation_AngleBaseCCW.d5thAngle = dFileGearRatio * G_AngleCCW.ui5thAngle
            G_AngleCCWBefore.ui5thAngle = Data1

            G_TimeCCW.d5thTime = dTempData01
            G_TimeCCWBefore.d5thTime = dTempData01

            '6th
            Data1 = GetKeyValueUIntger("COUNTERCLOCKWISE", "6thAngleTime", filePath, 0)

            If RalsanexForm.ComboBoxCCW6thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                '時間
                dTempData01 = objUserMode.GetTimeValue(Data1, G_TimeMax.d6thTime)
                Data1 = RalsanexForm.ConvertTimeToAngle(dTempData01, CUInt(RalsanexForm.NumericUpDownCCW6thSpeed.Value), G_AngleMax.ui6thAngle)

                RalsanexForm.NumericUpDownCCW6thCondition.Value = CDec(dTempData01)
            Else
                Data1 = objUserMode.GetAngleValue(Data1, G_AngleMax.ui6thAngle)
                dTempData01 = RalsanexForm.ConvertAngleToTime(Data1, CUInt(RalsanexForm.NumericUpDownCCW6thSpeed.Value), G_TimeMax.d6thTime)

                RalsanexForm.NumericUpDownCCW6thCondition.Value = CDec(Data1)
            End If
            G_AngleCCW.ui6thAngle = Data1

            RalsanexForm.G_dGearRation_AngleBaseCCW.d6thAngle = dFileGearRatio * G_AngleCCW.ui6thAngle
            G_AngleCCWBefore.ui6thAngle = Data1

            G_TimeCCW.d6thTime = dTempData01
            G_TimeCCWBefore.d6thTime = dTempData01

            '7th
            Data1 = GetKeyValueUIntger("COUNTERCLOCKWISE", "7thAngleTime", filePath, 0)

            ' 7th stage: the same branch rule and the same CUInt rounding of the speed.
            If RalsanexForm.ComboBoxCCW7thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                '時間
                dTempData01 = objUserMode.GetTimeValue(Data1, G_TimeMax.d7thTime)
                ' ConvertTimeToAngle receives the stage's G_AngleMax as its third argument. This
                ' method applies no further cap to the derived angle.
                Data1 = RalsanexForm.ConvertTimeToAngle(dTempData01, CUInt(RalsanexForm.NumericUpDownCCW7thSpeed.Value), G_AngleMax.ui7thAngle)

                RalsanexForm.NumericUpDownCCW7thCondition.Value = CDec(dTempData01)
            Else
                Data1 = objUserMode.GetAngleValue(Data1, G_AngleMax.ui7thAngle)
                dTempData01 = RalsanexForm.ConvertAngleToTime(Data1, CUInt(RalsanexForm.NumericUpDownCCW7thSpeed.Value), G_TimeMax.d7thTime)

                RalsanexForm.NumericUpDownCCW7thCondition.Value = CDec(Data1)
            End If
            G_AngleCCW.ui7thAngle = Data1

            RalsanexForm.G_dGearRation_AngleBaseCCW.d7thAngle = dFileGearRatio * G_AngleCCW.ui7thAngle
            G_AngleCCWBefore.ui7thAngle = Data1

            G_TimeCCW.d7thTime = dTempData01
            ' With the 7th stage done, G_AngleCCW, G_AngleCCWBefore, G_TimeCCW and G_TimeCCWBefore
            ' all hold this load's values for every stage.
            G_TimeCCWBefore.d7thTime = dTempData01

            'Current
            '1st
            uiCurrentData1 = GetKeyValueUIntger("COUNTERCLOCKWISE", "1stCurrent", filePath, 0)
            '2nd
            uiCurrentData2 = GetKeyValueUIntger("COUNTERCLOCKWISE", "2ndCurrent", filePath, 0)
            '3rd
            uiCurrentData3 = GetKeyValueUIntger("COUNTERCLOCKWISE", "3rdCurrent", filePath, 0)
            '4th
            uiCurrentData4 = GetKeyValueUIntger("COUNTERCLOCKWISE", "4thCurrent", filePath, 0)
            '5th
            uiCurrentData5 = GetKeyValueUIntger("COUNTERCLOCKWISE", "5thCurrent", filePath, 0)
            '6th
            uiCurrentData6 = GetKeyValueUIntger("COUNTERCLOCKWISE", "6thCurrent", filePath, 0)
            '7th
            uiCurrentData7 = GetKeyValueUIntger("COUNTERCLOCKWISE", "7thCurrent", filePath, 0)

            ' The file holds hundredths: 250 becomes 2.5, which is then rounded to
            ' G_dCurrentIncrement and capped at G_CurrentMax.
            G_CurrentCCW.d1stCurrent = Math.Min(CType(ToRoundIncrement(CDbl(uiCurrentData1 / 100), G_dCurrentIncrement), Double), G_CurrentMax.d1stCurrent)
            ' Example: a 2nd current of 175 becomes 1.75 before rounding to G_dCurrentIncrement
            ' and the cap at G_CurrentMax.d2ndCurrent.
            G_CurrentCCW.d2ndCurrent = Math.Min(CType(ToRoundIncrement(CDbl(uiCurrentData2 / 100), G_dCurrentIncrement), Double), G_CurrentMax.d2ndCurrent)
            G_CurrentCCW.d3rdCurrent = Math.Min(CType(ToRoundIncrement(CDbl(uiCurrentData3 / 100), G_dCurrentIncrement), Double), G_CurrentMax.d3rdCurrent)
            G_CurrentCCW.d4thCurrent = Math.Min(CType(ToRoundIncrement(CDbl(uiCurrentData4 / 100), G_dCurrentIncrement), Double), G_CurrentMax.d4thCurrent)
            G_CurrentCCW.d5thCurrent = Math.Min(CType(ToRoundIncrement(CDbl(uiCurrentData5 / 100), G_dCurrentIncrement), Double), G_CurrentMax.d5thCurrent)
            G_CurrentCCW.d6thCurrent = Math.Min(CType(ToRoundIncrement(CDbl(uiCurrentData6 / 100), G_dCurrentIncrement), Double), G_CurrentMax.d6thCurrent)
            G_CurrentCCW.d7thCurrent = Math.Min(CType(ToRoundIncrement(CDbl(uiCurrentData7 / 100), G_dCurrentIncrement), Double), G_CurrentMax.d7thCurrent)

            'Currentに反映
            RalsanexForm.NumericUpDownCCW1stCondition2.Value = CDec(G_CurrentCCW.d1stCurrent)
            ' The Condition2 controls still carry the 9999999999 maximum set above, so no upper
            ' range error can occur here. A value below the control's Minimum would still throw.
            RalsanexForm.NumericUpDownCCW2ndCondition2.Value = CDec(G_CurrentCCW.d2ndCurrent)
            ' Each current goes to its stage's Condition2 control whatever that stage's condition
            ' type is. The type affects only the angle or time branch and the clutch flags.
            RalsanexForm.NumericUpDownCCW3rdCondition2.Value = CDec(G_CurrentCCW.d3rdCurrent)
            RalsanexForm.NumericUpDownCCW4thCondition2.Value = CDec(G_CurrentCCW.d4thCurrent)
            RalsanexForm.NumericUpDownCCW5thCondition2.Value = CDec(G_CurrentCCW.d5thCurrent)
            RalsanexForm.NumericUpDownCCW6thCondition2.Value = CDec(G_CurrentCCW.d6thCurrent)
            RalsanexForm.NumericUpDownCCW7thCondition2.Value = CDec(G_CurrentCCW.d7thCurrent)

            ' All clutch flags are reset before being set from the combo boxes, so a stage that
            ' was clutch in an earlier load does not keep its flag.
            G_ClutchCCWBefore.ui1stClutch = CUInt(0)
            G_ClutchCCWBefore.ui2ndClutch = CUInt(0)
            G_ClutchCCWBefore.ui3rdClutch = CUInt(0)
            G_ClutchCCWBefore.ui4thClutch = CUInt(0)
            G_ClutchCCWBefore.ui5thClutch = CUInt(0)
            G_ClutchCCWBefore.ui6thClutch = CUInt(0)
            G_ClutchCCWBefore.ui7thClutch = CUInt(0)


            '条件クラッチ　選択していたらフラグを立てる
            If RalsanexForm.ComboBoxCCW1stCondition.Text.Equals(RalsanexForm.LIST_ITEM_CLUTCH) Then
                ' String.Equals compares ordinally and is not affected by Option Compare Text, so
                ' the match with LIST_ITEM_CLUTCH is case-sensitive.
                G_ClutchCCWBefore.ui1stClutch = CType(1, UInteger)
            End If

            If RalsanexForm.ComboBoxCCW2ndCondition.Text.Equals(RalsanexForm.LIST_ITEM_CLUTCH) Then
                G_ClutchCCWBefore.ui2ndClutch = CType(1, UInteger)
            End If

            If RalsanexForm.ComboBoxCCW3rdCondition.Text.Equals(RalsanexForm.LIST_ITEM_CLUTCH) Then
                G_ClutchCCWBefore.ui3rdClutch = CType(1, UInteger)
            End If

            If RalsanexForm.ComboBoxCCW4thCondition.Text.Equals(RalsanexForm.LIST_ITEM_CLUTCH) Then
                G_ClutchCCWBefore.ui4thClutch = CType(1, UInteger)
            End If

            If RalsanexForm.ComboBoxCCW5thCondition.Text.Equals(RalsanexForm.LIST_ITEM_CLUTCH) Then
                G_ClutchCCWBefore.ui5thClutch = CType(1, UInteger)
            End If

            If RalsanexForm.ComboBoxCCW6thCondition.Text.Equals(RalsanexForm.LIST_ITEM_CLUTCH) Then
                G_ClutchCCWBefore.ui6thClutch = CType(1, UInteger)
            End If

            If RalsanexForm.ComboBoxCCW7thCondition.Text.Equals(RalsanexForm.LIST_ITEM_CLUTCH) Then
                G_ClutchCCWBefore.ui7thClutch = CType(1, UInteger)
            End If


            'Max設定(Speedの設定後にする)
            objUserMode.SetCCWConditionMaxSetting(RalsanexForm)

            ' These refreshes follow SetCCWConditionMaxSetting, so whatever it sets on the
            ' condition controls is painted at once. That call comes only after the speeds and
            ' condition values are in place.
            RalsanexForm.NumericUpDownCCW1stCondition.Refresh()
            RalsanexForm.NumericUpDownCCW2ndCondition.Refresh()
            RalsanexForm.NumericUpDownCCW3rdCondition.Refresh()
            RalsanexForm.NumericUpDownCCW4thCondition.Refresh()
            RalsanexForm.NumericUpDownCCW5thCondition.Refresh()
            RalsanexForm.NumericUpDownCCW6thCondition.Refresh()
            RalsanexForm.NumericUpDownCCW7thCondition.Refresh()

            RalsanexForm.NumericUpDownCCW1stCondition2.Refresh()
            RalsanexForm.NumericUpDownCCW2ndCondition2.Refresh()
            RalsanexForm.NumericUpDownCCW3rdCondition2.Refresh()
            RalsanexForm.NumericUpDownCCW4thCondition2.Refresh()
            RalsanexForm.NumericUpDownCCW5thCondition2.Refresh()
            RalsanexForm.NumericUpDownCCW6thCondition2.Refresh()
            RalsanexForm.NumericUpDownCCW7thCondition2.Refresh()

            'WaitCondition
            RalsanexForm.NumericUpDownCCW1stWaitCondition.Increment = CDec(G_dTimeIncrement)
            ' Wait times share G_dTimeIncrement with mask time but are capped by
            ' G_WaitConditionTimeMax.
            RalsanexForm.NumericUpDownCCW2ndWaitCondition.Increment = CDec(G_dTimeIncrement)
            RalsanexForm.NumericUpDownCCW3rdWaitCondition.Increment = CDec(G_dTimeIncrement)
            RalsanexForm.NumericUpDownCCW4thWaitCondition.Increment = CDec(G_dTimeIncrement)
            RalsanexForm.NumericUpDownCCW5thWaitCondition.Increment = CDec(G_dTimeIncrement)
            RalsanexForm.NumericUpDownCCW6thWaitCondition.Increment = CDec(G_dTimeIncrement)
            RalsanexForm.NumericUpDownCCW7thWaitCondition.Increment = CDec(G_dTimeIncrement)

            Data1 = GetKeyValueUIntger("COUNTERCLOCKWISE", "1stWaitCondition", filePath, 0)
            ' Thousandths again: 1500 becomes 1.5 before the rounding and the cap.
            G_WaitConditionTimeCCW.d1stTime = Math.Min(CType(ToRoundIncrement(CDbl(Data1 / 1000), G_dTimeIncrement), Double), G_WaitConditionTimeMax.d1stTime)

            ' Example: a 2nd wait time of 250 becomes 0.25 before the rounding and the cap at
            ' G_WaitConditionTimeMax.d2ndTime.
            Data2 = GetKeyValueUIntger("COUNTERCLOCKWISE", "2ndWaitCondition", filePath, 0)
            G_WaitConditionTimeCCW.d2ndTime = Math.Min(CType(ToRoundIncrement(CDbl(Data2 / 1000), G_dTimeIncrement), Double), G_WaitConditionTimeMax.d2ndTime)

            Data3 = GetKeyValueUIntger("COUNTERCLOCKWISE", "3rdWaitCondition", filePath, 0)
            G_WaitConditionTimeCCW.d3rdTime = Math.Min(CType(ToRoundIncrement(CDbl(Data3 / 1000), G_dTimeIncrement), Double), G_WaitConditionTimeMax.d3rdTime)

            Data4 = GetKeyValueUIntger("COUNTERCLOCKWISE", "4thWaitCondition", filePath, 0)
            G_WaitConditionTimeCCW.d4thTime = Math.Min(CType(ToRoundIncrement(CDbl(Data4 / 1000), G_dTimeIncrement), Double), G_WaitConditionTimeMax.d4thTime)

            Data5 = GetKeyValueUIntger("COUNTERCLOCKWISE", "5thWaitCondition", filePath, 0)
            ' Wait times round with G_dTimeIncrement, the same step as mask time, so a 5th wait
            ' and a 5th mask time of 1250 round the same way. Only their caps differ.
            G_WaitConditionTimeCCW.d5thTime = Math.Min(CType(ToRoundIncrement(CDbl(Data5 / 1000), G_dTimeIncrement), Double), G_WaitConditionTimeMax.d5thTime)

            Data6 = GetKeyValueUIntger("COUNTERCLOCKWISE", "6thWaitCondition", filePath, 0)
            G_WaitConditionTimeCCW.d6thTime = Math.Min(CType(ToRoundIncrement(CDbl(Data6 / 1000), G_dTimeIncrement), Double), G_WaitConditionTimeMax.d6thTime)

            Data7 = GetKeyValueUIntger("COUNTERCLOCKWISE", "7thWaitCondition", filePath, 0)
            G_WaitConditionTimeCCW.d7thTime = Math.Min(CType(ToRoundIncrement(CDbl(Data7 / 1000), G_dTimeIncrement), Double), G_WaitConditionTimeMax.d7thTime)

            ' Same widen, assign, narrow order as mask time, and for the same reason. No Minimum
            ' is assigned for these controls here.
            RalsanexForm.NumericUpDownCCW1stWaitCondition.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW2ndWaitCondition.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW3rdWaitCondition.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW4thWaitCondition.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW5thWaitCondition.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW6thWaitCondition.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW7thWaitCondition.Maximum = 9999999999D

            RalsanexForm.NumericUpDownCCW1stWaitCondition.Value = CDec(G_WaitConditionTimeCCW.d1stTime)
            RalsanexForm.NumericUpDownCCW2ndWaitCondition.Value = CDec(G_WaitConditionTimeCCW.d2ndTime)
            RalsanexForm.NumericUpDownCCW3rdWaitCondition.Value = CDec(G_WaitConditionTimeCCW.d3rdTime)
            RalsanexForm.NumericUpDownCCW4thWaitCondition.Value = CDec(G_WaitConditionTimeCCW.d4thTime)
            RalsanexForm.NumericUpDownCCW5thWaitCondition.Value = CDec(G_WaitConditionTimeCCW.d5thTime)
            RalsanexForm.NumericUpDownCCW6thWaitCondition.Value = CDec(G_WaitConditionTimeCCW.d6thTime)
            RalsanexForm.NumericUpDownCCW7thWaitCondition.Value = CDec(G_WaitConditionTimeCCW.d7thTime)

            RalsanexForm.NumericUpDownCCW1stWaitCondition.Maximum = CDec(G_WaitConditionTimeMax.d1stTime)
            RalsanexForm.NumericUpDownCCW2ndWaitCondition.Maximum = CDec(G_WaitConditionTimeMax.d2ndTime)
            RalsanexForm.NumericUpDownCCW3rdWaitCondition.Maximum = CDec(G_WaitConditionTimeMax.d3rdTime)
            RalsanexForm.NumericUpDownCCW4thWaitCondition.Maximum = CDec(G_WaitConditionTimeMax.d4thTime)
            RalsanexForm.NumericUpDownCCW5thWaitCondition.Maximum = CDec(G_WaitConditionTimeMax.d5thTime)
            RalsanexForm.NumericUpDownCCW6thWaitCondition.Maximum = CDec(G_WaitConditionTimeMax.d6thTime)
            RalsanexForm.NumericUpDownCCW7thWaitCondition.Maximum = CDec(G_WaitConditionTimeMax.d7thTime)

            RalsanexForm.NumericUpDownCCW1stWaitCondition.Refresh()
            RalsanexForm.NumericUpDownCCW2ndWaitCondition.Refresh()
            RalsanexForm.NumericUpDownCCW3rdWaitCondition.Refresh()
            RalsanexForm.NumericUpDownCCW4thWaitCondition.Refresh()
            RalsanexForm.NumericUpDownCCW5thWaitCondition.Refresh()
            RalsanexForm.NumericUpDownCCW6thWaitCondition.Refresh()
            RalsanexForm.NumericUpDownCCW7thWaitCondition.Refresh()

            'Error Condition Type
            strTemp = GetKeyValue("COUNTERCLOCKWISE", "1stErrorConditionType", filePath)
            ' Error types go through GetUInteger rather than the base-16 parse used for
            ' PhaseConditionType.
            Data1 = objUserMode.GetUInteger(strTemp)
            ' The seven check boxes are passed in a fixed order: clutch, over angle, under angle,
            ' over time, under time, over current, under current.
            objUserMode.ErrorConditionType_Update(Data1, _
                                                  RalsanexForm.CheckBoxCCW1stClutch, _
                                                  RalsanexForm.CheckBoxCCW1stOverAngle, _
                                                  RalsanexForm.CheckBoxCCW1stUnderAngle, _
                                                  RalsanexForm.CheckBoxCCW1stOverTime, _
                                                  RalsanexForm.CheckBoxCCW1stUnderTime, _
                                                  RalsanexForm.CheckBoxCCW1stOverCurrent, _
                                                  RalsanexForm.CheckBoxCCW1stUnderCurrent)

            ' The limit is rounded to G_uiAngleIncrement and capped at the stage's G_AngleMax
            ' loaded above, so a file value beyond the maximum is lowered to it.
            uit1stOK = GetKeyValueUIntger("COUNTERCLOCKWISE", "1stErrorConditionOverAngleValue", filePath, 0)
            ' Example of the cap: an over-angle limit that rounds to 400 with
            ' G_AngleMax.ui1stAngle at 360 is stored as 360. If the Math.Min result carries a
            ' fraction, CType rounds it to the nearest integer, with ties going to the even
            ' neighbour.
            uit1stOK = CType(Math.Min(ToRoundIncrement(uit1stOK, G_uiAngleIncrement), G_AngleMax.ui1stAngle), UInteger)
            ' Widen, assign Value, then narrow. Assigning Value outside the current range throws,
            ' so this order must be kept.
            RalsanexForm.NumericUpDownCCW1stOverAngle.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW1stOverAngle.Value = CDec(uit1stOK)
            RalsanexForm.NumericUpDownCCW1stOverAngle.Maximum = CDec(G_AngleMax.ui1stAngle)
            ' Increment is set last. It has no effect on whether the Value above was accepted.
            RalsanexForm.NumericUpDownCCW1stOverAngle.Increment = CDec(G_uiAngleIncrement)

            ' The under-angle limit is read into uit1stOK but stored through uiCurrentData01. The
            ' rounding and the cap are the same as for the over-angle limit.
            uit1stOK = GetKeyValueUIntger("COUNTERCLOCKWISE", "1stErrorConditionUnderAngleValue", filePath, 0)
            uiCurrentData01 = CType(Math.Min(ToRoundIncrement(uit1stOK, G_uiAngleIncrement), G_AngleMax.ui1stAngle), UInteger)
            RalsanexForm.NumericUpDownCCW1stUnderAngle.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW1stUnderAngle.Value = CDec(uiCurrentData01)
            RalsanexForm.NumericUpDownCCW1stUnderAngle.Maximum = CDec(G_AngleMax.ui1stAngle)
            RalsanexForm.NumericUpDownCCW1stUnderAngle.Increment = CDec(G_uiAngleIncrement)

            ' Data1 is reused for the over-time limit. It no longer holds the 1st error condition
            ' type, which ErrorConditionType_Update has already used.
            Data1 = GetKeyValueUIntger("COUNTERCLOCKWISE", "1stErrorConditionOverTimeValue", filePath, 0)
            ' Error time limits are thousandths capped by G_TimeMax, the condition time maximum,
            ' and not by the mask or wait maxima.
            dTempData01 = CType(Math.Min(ToRoundIncrement(CDbl(Data1 / 1000), G_dTimeIncrement), G_TimeMax.d1stTime), Double)
            RalsanexForm.NumericUpDownCCW1stOverTime.Maximum = 9999999999D
            ' Example: 1800 thousandths becomes 1.8. If G_TimeMax.d1stTime is 1.5, the control
            ' receives 1.5.
            RalsanexForm.NumericUpDownCCW1stOverTime.Value = CDec(dTempData01)
            RalsanexForm.NumericUpDownCCW1stOverTime.Maximum = CDec(G_TimeMax.d1stTime)
            RalsanexForm.NumericUpDownCCW1stOverTime.Increment = CDec(G_dTimeIncrement)

            Data1 = GetKeyValueUIntger("COUNTERCLOCKWISE", "1stErrorConditionUnderTimeValue", filePath, 0)
            dTempData01 = CType(Math.Min(ToRoundIncrement(CDbl(Data1 / 1000), G_dTimeIncrement), G_TimeMax.d1stTime), Double)
            RalsanexForm.NumericUpDownCCW1stUnderTime.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW1stUnderTime.Value = CDec(dTempData01)
            RalsanexForm.NumericUpDownCCW1stUnderTime.Maximum = CDec(G_TimeMax.d1stTime)
            RalsanexForm.NumericUpDownCCW1stUnderTime.Increment = CDec(G_dTimeIncrement)

            ' uiCurrentData1 no longer holds the 1st stage's condition current, which is already
            ' in G_CurrentCCW and in the Condition2 control.
            uiCurrentData1 = GetKeyValueUIntger("COUNTERCLOCKWISE", "1stErrorConditionOverCurrentValue", filePath, 0)
            ' Error current limits use hundredths and G_CurrentMax, the same scale and cap as the
            ' Current condition above.
            dTempData01 = CType(Math.Min(ToRoundIncrement(CDbl(uiCurrentData1 / 100), G_dCurrentIncrement), G_CurrentMax.d1stCurrent), Double)
            RalsanexForm.NumericUpDownCCW1stOverCurrent.Maximum = 9999999999D
            ' The hundredths give the limit two decimal places before rounding to
            ' G_dCurrentIncrement. For example, 1255 becomes 12.55.
            RalsanexForm.NumericUpDownCCW1stOverCurrent.Value = CDec(dTempData01)
            RalsanexForm.NumericUpDownCCW1stOverCurrent.Maximum = CDec(G_CurrentMax.d1stCurrent)
            RalsanexForm.NumericUpDownCCW1stOverCurrent.Increment = CDec(G_dCurrentIncrement)

            uiCurrentData1 = GetKeyValueUIntger("COUNTERCLOCKWISE", "1stErrorConditionUnderCurrentValue", filePath, 0)
            dTempData01 = CType(Math.Min(ToRoundIncrement(CDbl(uiCurrentData1 / 100), G_dCurrentIncrement), G_CurrentMax.d1stCurrent), Double)
            RalsanexForm.NumericUpDownCCW1stUnderCurrent.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW1stUnderCurrent.Value = CDec(dTempData01)
            RalsanexForm.NumericUpDownCCW1stUnderCurrent.Maximum = CDec(G_CurrentMax.d1stCurrent)
            RalsanexForm.NumericUpDownCCW1stUnderCurrent.Increment = CDec(G_dCurrentIncrement)

            '2nd
            strTemp = GetKeyValue("COUNTERCLOCKWISE", "2ndErrorConditionType", filePath)
            ' Data1, not Data2, carries the 2nd stage's error type. ErrorConditionType_Update uses
            ' it at once, so no stage reads another stage's type.
            Data1 = objUserMode.GetUInteger(strTemp)
            objUserMode.ErrorConditionType_Update(Data1, _
                                                       RalsanexForm.CheckBoxCCW2ndClutch, _
                                                       RalsanexForm.CheckBoxCCW2ndOverAngle, _
                                                       RalsanexForm.CheckBoxCCW2ndUnderAngle, _
                                                       RalsanexForm.CheckBoxCCW2ndOverTime, _
                                                       RalsanexForm.CheckBoxCCW2ndUnderTime, _
                                                       RalsanexForm.CheckBoxCCW2ndOverCurrent, _
                                                       RalsanexForm.CheckBoxCCW2ndUnderCurrent)

            ' 2nd to 7th stages repeat the 1st stage's six limits with their own stage's maxima.
            uit2ndOK = GetKeyValueUIntger("COUNTERCLOCKWISE", "2ndErrorConditionOverAngleValue", filePath, 0)
            uit2ndOK = CType(Math.Min(ToRoundIncrement(uit2ndOK, G_uiAngleIncrement), G_AngleMax.ui2ndAngle), UInteger)
            RalsanexForm.NumericUpDownCCW2ndOverAngle.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW2ndOverAngle.Value = CDec(uit2ndOK)
            RalsanexForm.NumericUpDownCCW2ndOverAngle.Maximum = CDec(G_AngleMax.ui2ndAngle)
            RalsanexForm.NumericUpDownCCW2ndOverAngle.Increment = CDec(G_uiAngleIncrement)

            uit2ndOK = GetKeyValueUIntger("COUNTERCLOCKWISE", "2ndErrorConditionUnderAngleValue", filePath, 0)
            uiCurrentData01 = CType(Math.Min(ToRoundIncrement(uit2ndOK, G_uiAngleIncrement), G_AngleMax.ui2ndAngle), UInteger)
            RalsanexForm.NumericUpDownCCW2ndUnderAngle.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW2ndUnderAngle.Value = CDec(uiCurrentData01)
            RalsanexForm.NumericUpDownCCW2ndUnderAngle.Maximum = CDec(G_AngleMax.ui2ndAngle)
            RalsanexForm.NumericUpDownCCW2ndUnderAngle.Increment = CDec(G_uiAngleIncrement)

            ' Example: 2000 thousandths becomes 2.0 before the rounding and the cap at
            ' G_TimeMax.d2ndTime.
            Data2 = GetKeyValueUIntger("COUNTERCLOCKWISE", "2ndErrorConditionOverTimeValue", filePath, 0)
            dTempData01 = CType(Math.Min(ToRoundIncrement(CDbl(Data2 / 1000), G_dTimeIncrement), G_TimeMax.d2ndTime), Double)
            RalsanexForm.NumericUpDownCCW2ndOverTime.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW2ndOverTime.Value = CDec(dTempData01)
            RalsanexForm.NumericUpDownCCW2ndOverTime.Maximum = CDec(G_TimeMax.d2ndTime)
            RalsanexForm.NumericUpDownCCW2ndOverTime.Increment = CDec(G_dTimeIncrement)

            Data2 = GetKeyValueUIntger("COUNTERCLOCKWISE", "2ndErrorConditionUnderTimeValue", filePath, 0)
            dTempData01 = CType(Math.Min(ToRoundIncrement(CDbl(Data2 / 1000), G_dTimeIncrement), G_TimeMax.d2ndTime), Double)
            RalsanexForm.NumericUpDownCCW2ndUnderTime.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW2ndUnderTime.Value = CDec(dTempData01)
            RalsanexForm.NumericUpDownCCW2ndUnderTime.Maximum = CDec(G_TimeMax.d2ndTime)
            RalsanexForm.NumericUpDownCCW2ndUnderTime.Increment = CDec(G_dTimeIncrement)

            uiCurrentData2 = GetKeyValueUIntger("COUNTERCLOCKWISE", "2ndErrorConditionOverCurrentValue", filePath, 0)
            dTempData01 = CType(Math.Min(ToRoundIncrement(CDbl(uiCurrentData2 / 100), G_dCurrentIncrement), G_CurrentMax.d2ndCurrent), Double)
            RalsanexForm.NumericUpDownCCW2ndOverCurrent.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW2ndOverCurrent.Value = CDec(dTempData01)
            RalsanexForm.NumericUpDownCCW2ndOverCurrent.Maximum = CDec(G_CurrentMax.d2ndCurrent)
            RalsanexForm.NumericUpDownCCW2ndOverCurrent.Increment = CDec(G_dCurrentIncrement)

            uiCurrentData2 = GetKeyValueUIntger("COUNTERCLOCKWISE", "2ndErrorConditionUnderCurrentValue", filePath, 0)
            dTempData01 = CType(Math.Min(ToRoundIncrement(CDbl(uiCurrentData2 / 100), G_dCurrentIncrement), G_CurrentMax.d2ndCurrent), Double)
            RalsanexForm.NumericUpDownCCW2ndUnderCurrent.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW2ndUnderCurrent.Value = CDec(dTempData01)
            RalsanexForm.NumericUpDownCCW2ndUnderCurrent.Maximum = CDec(G_CurrentMax.d2ndCurrent)
            RalsanexForm.NumericUpDownCCW2ndUnderCurrent.Increment = CDec(G_dCurrentIncrement)

            '3rd
            strTemp = GetKeyValue("COUNTERCLOCKWISE", "3rdErrorConditionType", filePath)
            Data1 = objUserMode.GetUInteger(strTemp)
            objUserMode.ErrorConditionType_Update(Data1, _
                                                    RalsanexForm.CheckBoxCCW3rdClutch, _
                                                    RalsanexForm.CheckBoxCCW3rdOverAngle, _
                                                    RalsanexForm.CheckBoxCCW3rdUnderAngle, _
                                                    RalsanexForm.CheckBoxCCW3rdOverTime, _
                                                    RalsanexForm.CheckBoxCCW3rdUnderTime, _
                                                    RalsanexForm.CheckBoxCCW3rdOverCurrent, _
                                                    RalsanexForm.CheckBoxCCW3rdUnderCurrent)

            ' The 3rd stage uses uit3rdOK for the over-angle limit and uiCurrentData01 for the
            ' under-angle limit. Each is written to its control before the next read replaces it.
            uit3rdOK = GetKeyValueUIntger("COUNTERCLOCKWISE", "3rdErrorConditionOverAngleValue", filePath, 0)
            uit3rdOK = CType(Math.Min(ToRoundIncrement(uit3rdOK, G_uiAngleIncrement), G_AngleMax.ui3rdAngle), UInteger)
            RalsanexForm.NumericUpDownCCW3rdOverAngle.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW3rdOverAngle.Value = CDec(uit3rdOK)
            RalsanexForm.NumericUpDownCCW3rdOverAngle.Maximum = CDec(G_AngleMax.ui3rdAngle)
            RalsanexForm.NumericUpDownCCW3rdOverAngle.Increment = CDec(G_uiAngleIncrement)

            uit3rdOK = GetKeyValueUIntger("COUNTERCLOCKWISE", "3rdErrorConditionUnderAngleValue", filePath, 0)
            uiCurrentData01 = CType(Math.Min(ToRoundIncrement(uit3rdOK, G_uiAngleIncrement), G_AngleMax.ui3rdAngle), UInteger)
            RalsanexForm.NumericUpDownCCW3rdUnderAngle.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW3rdUnderAngle.Value = CDec(uiCurrentData01)
            RalsanexForm.NumericUpDownCCW3rdUnderAngle.Maximum = CDec(G_AngleMax.ui3rdAngle)
            RalsanexForm.NumericUpDownCCW3rdUnderAngle.Increment = CDec(G_uiAngleIncrement)

            Data3 = GetKeyValueUIntger("COUNTERCLOCKWISE", "3rdErrorConditionOverTimeValue", filePath, 0)
            dTempData01 = CType(Math.Min(ToRoundIncrement(CDbl(Data3 / 1000), G_dTimeIncrement), G_TimeMax.d3rdTime), Double)
            RalsanexForm.NumericUpDownCCW3rdOverTime.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW3rdOverTime.Value = CDec(dTempData01)
            RalsanexForm.NumericUpDownCCW3rdOverTime.Maximum = CDec(G_TimeMax.d3rdTime)
            RalsanexForm.NumericUpDownCCW3rdOverTime.Increment = CDec(G_dTimeIncrement)

            Data3 = GetKeyValueUIntger("COUNTERCLOCKWISE", "3rdErrorConditionUnderTimeValue", filePath, 0)
            dTempData01 = CType(Math.Min(ToRoundIncrement(CDbl(Data3 / 1000), G_dTimeIncrement), G_TimeMax.d3rdTime), Double)
            RalsanexForm.NumericUpDownCCW3rdUnderTime.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW3rdUnderTime.Value = CDec(dTempData01)
            RalsanexForm.NumericUpDownCCW3rdUnderTime.Maximum = CDec(G_TimeMax.d3rdTime)
            RalsanexForm.NumericUpDownCCW3rdUnderTime.Increment = CDec(G_dTimeIncrement)

            uiCurrentData3 = GetKeyValueUIntger("COUNTERCLOCKWISE", "3rdErrorConditionOverCurrentValue", filePath, 0)
            ' Example: a 3rd over current of 999 becomes 9.99 before the rounding and the cap at
            ' G_CurrentMax.d3rdCurrent.
            dTempData01 = CType(Math.Min(ToRoundIncrement(CDbl(uiCurrentData3 / 100), G_dCurrentIncrement), G_CurrentMax.d3rdCurrent), Double)
            RalsanexForm.NumericUpDownCCW3rdOverCurrent.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW3rdOverCurrent.Value = CDec(dTempData01)
            RalsanexForm.NumericUpDownCCW3rdOverCurrent.Maximum = CDec(G_CurrentMax.d3rdCurrent)
            RalsanexForm.NumericUpDownCCW3rdOverCurrent.Increment = CDec(G_dCurrentIncrement)

            uiCurrentData3 = GetKeyValueUIntger("COUNTERCLOCKWISE", "3rdErrorConditionUnderCurrentValue", filePath, 0)
            dTempData01 = CType(Math.Min(ToRoundIncrement(CDbl(uiCurrentData3 / 100), G_dCurrentIncrement), G_CurrentMax.d3rdCurrent), Double)
            RalsanexForm.NumericUpDownCCW3rdUnderCurrent.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW3rdUnderCurrent.Value = CDec(dTempData01)
            RalsanexForm.NumericUpDownCCW3rdUnderCurrent.Maximum = CDec(G_CurrentMax.d3rdCurrent)
            RalsanexForm.NumericUpDownCCW3rdUnderCurrent.Increment = CDec(G_dCurrentIncrement)

            '4th
            strTemp = GetKeyValue("COUNTERCLOCKWISE", "4thErrorConditionType", filePath)
            Data1 = objUserMode.GetUInteger(strTemp)
            objUserMode.ErrorConditionType_Update(Data1, _
                                                    RalsanexForm.CheckBoxCCW4thClutch, _
                                                    RalsanexForm.CheckBoxCCW4thOverAngle, _
                                                    RalsanexForm.CheckBoxCCW4thUnderAngle, _
                                                    RalsanexForm.CheckBoxCCW4thOverTime, _
                                                    RalsanexForm.CheckBoxCCW4thUnderTime, _
                                                    RalsanexForm.CheckBoxCCW4thOverCurrent, _
                                                    RalsanexForm.CheckBoxCCW4thUnderCurrent)

            uit4thOK = GetKeyValueUIntger("COUNTERCLOCKWISE", "4thErrorConditionOverAngleValue", filePath, 0)
            uit4thOK = CType(Math.Min(ToRoundIncrement(uit4thOK, G_uiAngleIncrement), G_AngleMax.ui4thAngle), UInteger)
            RalsanexForm.NumericUpDownCCW4thOverAngle.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW4thOverAngle.Value = CDec(uit4thOK)
            RalsanexForm.NumericUpDownCCW4thOverAngle.Maximum = CDec(G_AngleMax.ui4thAngle)
            RalsanexForm.NumericUpDownCCW4thOverAngle.Increment = CDec(G_uiAngleIncrement)

            uit4thOK = GetKeyValueUIntger("COUNTERCLOCKWISE", "4thErrorConditionUnderAngleValue", filePath, 0)
            uiCurrentData01 = CType(Math.Min(ToRoundIncrement(uit4thOK, G_uiAngleIncrement), G_AngleMax.ui4thAngle), UInteger)
            RalsanexForm.NumericUpDownCCW4thUnderAngle.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW4thUnderAngle.Value = CDec(uiCurrentData01)
            RalsanexForm.NumericUpDownCCW4thUnderAngle.Maximum = CDec(G_AngleMax.ui4thAngle)
            RalsanexForm.NumericUpDownCCW4thUnderAngle.Increment = CDec(G_uiAngleIncrement)

            Data4 = GetKeyValueUIntger("COUNTERCLOCKWISE", "4thErrorConditionOverTimeValue", filePath, 0)
            dTempData01 = CType(Math.Min(ToRoundIncrement(CDbl(Data4 / 1000), G_dTimeIncrement), G_TimeMax.d4thTime), Double)
            RalsanexForm.NumericUpDownCCW4thOverTime.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW4thOverTime.Value = CDec(dTempData01)
            RalsanexForm.NumericUpDownCCW4thOverTime.Maximum = CDec(G_TimeMax.d4thTime)
            RalsanexForm.NumericUpDownCCW4thOverTime.Increment = CDec(G_dTimeIncrement)

            ' Data1 carries the 4th under-time limit, while Data4 carried the over-time limit.
            ' Both are used at once, so the choice of local does not change the result.
            Data1 = GetKeyValueUIntger("COUNTERCLOCKWISE", "4thErrorConditionUnderTimeValue", filePath, 0)
            dTempData01 = CType(Math.Min(ToRoundIncrement(CDbl(Data1 / 1000), G_dTimeIncrement), G_TimeMax.d4thTime), Double)
            RalsanexForm.NumericUpDownCCW4thUnderTime.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW4thUnderTime.Value = CDec(dTempData01)
            RalsanexForm.NumericUpDownCCW4thUnderTime.Maximum = CDec(G_TimeMax.d4thTime)
            RalsanexForm.NumericUpDownCCW4thUnderTime.Increment = CDec(G_dTimeIncrement)

            uiCurrentData4 = GetKeyValueUIntger("COUNTERCLOCKWISE", "4thErrorConditionOverCurrentValue", filePath, 0)
            ' Example: 320 hundredths becomes 3.2. If G_CurrentMax.d4thCurrent is 3.0, the
            ' over-current control receives 3.0.
            dTempData01 = CType(Math.Min(ToRoundIncrement(CDbl(uiCurrentData4 / 100), G_dCurrentIncrement), G_CurrentMax.d4thCurrent), Double)
            RalsanexForm.NumericUpDownCCW4thOverCurrent.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW4thOverCurrent.Value = CDec(dTempData01)
            RalsanexForm.NumericUpDownCCW4thOverCurrent.Maximum = CDec(G_CurrentMax.d4thCurrent)
            RalsanexForm.NumericUpDownCCW4thOverCurrent.Increment = CDec(G_dCurrentIncrement)

            uiCurrentData4 = GetKeyValueUIntger("COUNTERCLOCKWISE", "4thErrorConditionUnderCurrentValue", filePath, 0)
            dTempData01 = CType(Math.Min(ToRoundIncrement(CDbl(uiCurrentData4 / 100), G_dCurrentIncrement), G_CurrentMax.d4thCurrent), Double)
            RalsanexForm.NumericUpDownCCW4thUnderCurrent.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW4thUnderCurrent.Value = CDec(dTempData01)
            RalsanexForm.NumericUpDownCCW4thUnderCurrent.Maximum = CDec(G_CurrentMax.d4thCurrent)
            RalsanexForm.NumericUpDownCCW4thUnderCurrent.Increment = CDec(G_dCurrentIncrement)

            '5th
            strTemp = GetKeyValue("COUNTERCLOCKWISE", "5thErrorConditionType", filePath)
            Data1 = objUserMode.GetUInteger(strTemp)
            objUserMode.ErrorConditionType_Update(Data1, _
                                                    RalsanexForm.CheckBoxCCW5thClutch, _
                                                    RalsanexForm.CheckBoxCCW5thOverAngle, _
                                                    RalsanexForm.CheckBoxCCW5thUnderAngle, _
                                                    RalsanexForm.CheckBoxCCW5thOverTime, _
                                                    RalsanexForm.CheckBoxCCW5thUnderTime, _
                                                    RalsanexForm.CheckBoxCCW5thOverCurrent, _
                                                    RalsanexForm.CheckBoxCCW5thUnderCurrent)

            uit5thOK = GetKeyValueUIntger("COUNTERCLOCKWISE", "5thErrorConditionOverAngleValue", filePath, 0)
            uit5thOK = CType(Math.Min(ToRoundIncrement(uit5thOK, G_uiAngleIncrement), G_AngleMax.ui5thAngle), UInteger)
            RalsanexForm.NumericUpDownCCW5thOverAngle.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW5thOverAngle.Value = CDec(uit5thOK)
            RalsanexForm.NumericUpDownCCW5thOverAngle.Maximum = CDec(G_AngleMax.ui5thAngle)
            RalsanexForm.NumericUpDownCCW5thOverAngle.Increment = CDec(G_uiAngleIncrement)

            uit5thOK = GetKeyValueUIntger("COUNTERCLOCKWISE", "5thErrorConditionUnderAngleValue", filePath, 0)
            uiCurrentData01 = CType(Math.Min(ToRoundIncrement(uit5thOK, G_uiAngleIncrement), G_AngleMax.ui5thAngle), UInteger)
            RalsanexForm.NumericUpDownCCW5thUnderAngle.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW5thUnderAngle.Value = CDec(uiCurrentData01)
            RalsanexForm.NumericUpDownCCW5thUnderAngle.Maximum = CDec(G_AngleMax.ui5thAngle)
            RalsanexForm.NumericUpDownCCW5thUnderAngle.Increment = CDec(G_uiAngleIncrement)

            Data5 = GetKeyValueUIntger("COUNTERCLOCKWISE", "5thErrorConditionOverTimeValue", filePath, 0)
            ' Example: a 5th over-time limit of 0 becomes 0.0 and passes the cap unchanged. This
            ' method sets no Minimum on these controls, so the assignment succeeds only if the
            ' control's existing Minimum is at most 0.
            dTempData01 = CType(Math.Min(ToRoundIncrement(CDbl(Data5 / 1000), G_dTimeIncrement), G_TimeMax.d5thTime), Double)
            RalsanexForm.NumericUpDownCCW5thOverTime.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW5thOverTime.Value = CDec(dTempData01)
            RalsanexForm.NumericUpDownCCW5thOverTime.Maximum = CDec(G_TimeMax.d5thTime)
            RalsanexForm.NumericUpDownCCW5thOverTime.Increment = CDec(G_dTimeIncrement)

            Data5 = GetKeyValueUIntger("COUNTERCLOCKWISE", "5thErrorConditionUnderTimeValue", filePath, 0)
            dTempData01 = CType(Math.Min(ToRoundIncrement(CDbl(Data5 / 1000), G_dTimeIncrement), G_TimeMax.d5thTime), Double)
            RalsanexForm.NumericUpDownCCW5thUnderTime.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW5thUnderTime.Value = CDec(dTempData01)
            RalsanexForm.NumericUpDownCCW5thUnderTime.Maximum = CDec(G_TimeMax.d5thTime)
            RalsanexForm.NumericUpDownCCW5thUnderTime.Increment = CDec(G_dTimeIncrement)

            uiCurrentData5 = GetKeyValueUIntger("COUNTERCLOCKWISE", "5thErrorConditionOverCurrentValue", filePath, 0)
            dTempData01 = CType(Math.Min(ToRoundIncrement(CDbl(uiCurrentData5 / 100), G_dCurrentIncrement), G_CurrentMax.d5thCurrent), Double)
            RalsanexForm.NumericUpDownCCW5thOverCurrent.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW5thOverCurrent.Value = CDec(dTempData01)
            RalsanexForm.NumericUpDownCCW5thOverCurrent.Maximum = CDec(G_CurrentMax.d5thCurrent)
            RalsanexForm.NumericUpDownCCW5thOverCurrent.Increment = CDec(G_dCurrentIncrement)

            uiCurrentData5 = GetKeyValueUIntger("COUNTERCLOCKWISE", "5thErrorConditionUnderCurrentValue", filePath, 0)
            dTempData01 = CType(Math.Min(ToRoundIncrement(CDbl(uiCurrentData5 / 100), G_dCurrentIncrement), G_CurrentMax.d5thCurrent), Double)
            RalsanexForm.NumericUpDownCCW5thUnderCurrent.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW5thUnderCurrent.Value = CDec(dTempData01)
            RalsanexForm.NumericUpDownCCW5thUnderCurrent.Maximum = CDec(G_CurrentMax.d5thCurrent)
            RalsanexForm.NumericUpDownCCW5thUnderCurrent.Increment = CDec(G_dCurrentIncrement)


            '6th
            strTemp = GetKeyValue("COUNTERCLOCKWISE", "6thErrorConditionType", filePath)
            Data1 = objUserMode.GetUInteger(strTemp)
            objUserMode.ErrorConditionType_Update(Data1, _
                                                    RalsanexForm.CheckBoxCCW6thClutch, _
                                                    RalsanexForm.CheckBoxCCW6thOverAngle, _
                                                    RalsanexForm.CheckBoxCCW6thUnderAngle, _
                                                    RalsanexForm.CheckBoxCCW6thOverTime, _
                                                    RalsanexForm.CheckBoxCCW6thUnderTime, _
                                                    RalsanexForm.CheckBoxCCW6thOverCurrent, _
                                                    RalsanexForm.CheckBoxCCW6thUnderCurrent)

            uit6thOK = GetKeyValueUIntger("COUNTERCLOCKWISE", "6thErrorConditionOverAngleValue", filePath, 0)
            uit6thOK = CType(Math.Min(ToRoundIncrement(uit6thOK, G_uiAngleIncrement), G_AngleMax.ui6thAngle), UInteger)
            RalsanexForm.NumericUpDownCCW6thOverAngle.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW6thOverAngle.Value = CDec(uit6thOK)
            RalsanexForm.NumericUpDownCCW6thOverAngle.Maximum = CDec(G_AngleMax.ui6thAngle)
            RalsanexForm.NumericUpDownCCW6thOverAngle.Increment = CDec(G_uiAngleIncrement)

            uit6thOK = GetKeyValueUIntger("COUNTERCLOCKWISE", "6thErrorConditionUnderAngleValue", filePath, 0)
            uiCurrentData01 = CType(Math.Min(ToRoundIncrement(uit6thOK, G_uiAngleIncrement), G_AngleMax.ui6thAngle), UInteger)
            RalsanexForm.NumericUpDownCCW6thUnderAngle.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW6thUnderAngle.Value = CDec(uiCurrentData01)
            RalsanexForm.NumericUpDownCCW6thUnderAngle.Maximum = CDec(G_AngleMax.ui6thAngle)
            RalsanexForm.NumericUpDownCCW6thUnderAngle.Increment = CDec(G_uiAngleIncrement)

            Data6 = GetKeyValueUIntger("COUNTERCLOCKWISE", "6thErrorConditionOverTimeValue", filePath, 0)
            ' Example: a 6th over time of 12000 becomes 12.0. If G_TimeMax.d6thTime is 10, the
            ' control receives 10.
            dTempData01 = CType(Math.Min(ToRoundIncrement(CDbl(Data6 / 1000), G_dTimeIncrement), G_TimeMax.d6thTime), Double)
            RalsanexForm.NumericUpDownCCW6thOverTime.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW6thOverTime.Value = CDec(dTempData01)
            RalsanexForm.NumericUpDownCCW6thOverTime.Maximum = CDec(G_TimeMax.d6thTime)
            RalsanexForm.NumericUpDownCCW6thOverTime.Increment = CDec(G_dTimeIncrement)

            Data6 = GetKeyValueUIntger("COUNTERCLOCKWISE", "6thErrorConditionUnderTimeValue", filePath, 0)
            dTempData01 = CType(Math.Min(ToRoundIncrement(CDbl(Data6 / 1000), G_dTimeIncrement), G_TimeMax.d6thTime), Double)
            RalsanexForm.NumericUpDownCCW6thUnderTime.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW6thUnderTime.Value = CDec(dTempData01)
            RalsanexForm.NumericUpDownCCW6thUnderTime.Maximum = CDec(G_TimeMax.d6thTime)
            RalsanexForm.NumericUpDownCCW6thUnderTime.Increment = CDec(G_dTimeIncrement)

            uiCurrentData6 = GetKeyValueUIntger("COUNTERCLOCKWISE", "6thErrorConditionOverCurrentValue", filePath, 0)
            dTempData01 = CType(Math.Min(ToRoundIncrement(CDbl(uiCurrentData6 / 100), G_dCurrentIncrement), G_CurrentMax.d6thCurrent), Double)
            RalsanexForm.NumericUpDownCCW6thOverCurrent.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW6thOverCurrent.Value = CDec(dTempData01)
            RalsanexForm.NumericUpDownCCW6thOverCurrent.Maximum = CDec(G_CurrentMax.d6thCurrent)
            RalsanexForm.NumericUpDownCCW6thOverCurrent.Increment = CDec(G_dCurrentIncrement)

            uiCurrentData6 = GetKeyValueUIntger("COUNTERCLOCKWISE", "6thErrorConditionUnderCurrentValue", filePath, 0)
            dTempData01 = CType(Math.Min(ToRoundIncrement(CDbl(uiCurrentData6 / 100), G_dCurrentIncrement), G_CurrentMax.d6thCurrent), Double)
            RalsanexForm.NumericUpDownCCW6thUnderCurrent.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW6thUnderCurrent.Value = CDec(dTempData01)
            RalsanexForm.NumericUpDownCCW6thUnderCurrent.Maximum = CDec(G_CurrentMax.d6thCurrent)
            RalsanexForm.NumericUpDownCCW6thUnderCurrent.Increment = CDec(G_dCurrentIncrement)

            '7th
            strTemp = GetKeyValue("COUNTERCLOCKWISE", "7thErrorConditionType", filePath)
            Data1 = objUserMode.GetUInteger(strTemp)
            objUserMode.ErrorConditionType_Update(Data1, _
                                                    RalsanexForm.CheckBoxCCW7thClutch, _
                                                    RalsanexForm.CheckBoxCCW7thOverAngle, _
                                                    RalsanexForm.CheckBoxCCW7thUnderAngle, _
                                                    RalsanexForm.CheckBoxCCW7thOverTime, _
                                                    RalsanexForm.CheckBoxCCW7thUnderTime, _
                                                    RalsanexForm.CheckBoxCCW7thOverCurrent, _
                                                    RalsanexForm.CheckBoxCCW7thUnderCurrent)

            uiCurrentData01 = GetKeyValueUIntger("COUNTERCLOCKWISE", "7thErrorConditionOverAngleValue", filePath, 0)
            ' The 7th stage reads into uiCurrentData01 and writes uit7thOK, but the rounding and
            ' the cap are the same as for the other stages.
            uit7thOK = CType(Math.Min(ToRoundIncrement(uiCurrentData01, G_uiAngleIncrement), G_AngleMax.ui7thAngle), UInteger)
            RalsanexForm.NumericUpDownCCW7thOverAngle.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW7thOverAngle.Value = CDec(uit7thOK)
            RalsanexForm.NumericUpDownCCW7thOverAngle.Maximum = CDec(G_AngleMax.ui7thAngle)
            RalsanexForm.NumericUpDownCCW7thOverAngle.Increment = CDec(G_uiAngleIncrement)

            uiCurrentData01 = GetKeyValueUIntger("COUNTERCLOCKWISE", "7thErrorConditionUnderAngleValue", filePath, 0)
            ' uiCurrentData02 here holds only the 7th under-angle limit after the rounding and the
            ' cap. uiCurrentData01 holds the raw read from just before.
            uiCurrentData02 = CType(Math.Min(ToRoundIncrement(uiCurrentData01, G_uiAngleIncrement), G_AngleMax.ui7thAngle), UInteger)
            RalsanexForm.NumericUpDownCCW7thUnderAngle.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW7thUnderAngle.Value = CDec(uiCurrentData02)
            RalsanexForm.NumericUpDownCCW7thUnderAngle.Maximum = CDec(G_AngleMax.ui7thAngle)
            RalsanexForm.NumericUpDownCCW7thUnderAngle.Increment = CDec(G_uiAngleIncrement)

            Data7 = GetKeyValueUIntger("COUNTERCLOCKWISE", "7thErrorConditionOverTimeValue", filePath, 0)
            dTempData01 = CType(Math.Min(ToRoundIncrement(CDbl(Data7 / 1000), G_dTimeIncrement), G_TimeMax.d7thTime), Double)
            RalsanexForm.NumericUpDownCCW7thOverTime.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW7thOverTime.Value = CDec(dTempData01)
            RalsanexForm.NumericUpDownCCW7thOverTime.Maximum = CDec(G_TimeMax.d7thTime)
            RalsanexForm.NumericUpDownCCW7thOverTime.Increment = CDec(G_dTimeIncrement)

            Data7 = GetKeyValueUIntger("COUNTERCLOCKWISE", "7thErrorConditionUnderTimeValue", filePath, 0)
            dTempData01 = CType(Math.Min(ToRoundIncrement(CDbl(Data7 / 1000), G_dTimeIncrement), G_TimeMax.d7thTime), Double)
            RalsanexForm.NumericUpDownCCW7thUnderTime.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW7thUnderTime.Value = CDec(dTempData01)
            RalsanexForm.NumericUpDownCCW7thUnderTime.Maximum = CDec(G_TimeMax.d7thTime)
            RalsanexForm.NumericUpDownCCW7thUnderTime.Increment = CDec(G_dTimeIncrement)

            uiCurrentData7 = GetKeyValueUIntger("COUNTERCLOCKWISE", "7thErrorConditionOverCurrentValue", filePath, 0)
            dTempData01 = CType(Math.Min(ToRoundIncrement(CDbl(uiCurrentData7 / 100), G_dCurrentIncrement), G_CurrentMax.d7thCurrent), Double)
            RalsanexForm.NumericUpDownCCW7thOverCurrent.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW7thOverCurrent.Value = CDec(dTempData01)
            RalsanexForm.NumericUpDownCCW7thOverCurrent.Maximum = CDec(G_CurrentMax.d7thCurrent)
            RalsanexForm.NumericUpDownCCW7thOverCurrent.Increment = CDec(G_dCurrentIncrement)

            uiCurrentData7 = GetKeyValueUIntger("COUNTERCLOCKWISE", "7thErrorConditionUnderCurrentValue", filePath, 0)
            dTempData01 = CType(Math.Min(ToRoundIncrement(CDbl(uiCurrentData7 / 100), G_dCurrentIncrement), G_CurrentMax.d7thCurrent), Double)
            RalsanexForm.NumericUpDownCCW7thUnderCurrent.Maximum = 9999999999D
            RalsanexForm.NumericUpDownCCW7thUnderCurrent.Value = CDec(dTempData01)
            RalsanexForm.NumericUpDownCCW7thUnderCurrent.Maximum = CDec(G_CurrentMax.d7thCurrent)
            ' This is the last control the method assigns. From here on it assigns only locals and
            ' globals, so a failure in the INITIALIZE section leaves all the controls loaded.
            RalsanexForm.NumericUpDownCCW7thUnderCurrent.Increment = CDec(G_dCurrentIncrement)

            '###初期値
            '作業開始方向
            G_strInitPhaseDirectionCCW = GetKeyValue("INITIALIZE", "PhaseDirectionCCWInit", filePath)
            '最終段方向
            G_strInitLastPhaseStatusCCW = GetKeyValue("INITIALIZE", "LastPhaseStatusCCWInit", filePath)

            '作業OK/NG
            G_strInitWorkOKStatusCCW = GetKeyValue("INITIALIZE", "WorkOKStatusCCWInit", filePath)

            'Brake
            G_strInitBrakeCCW = GetKeyValue("INITIALIZE", "PhaseBrakeCCWinit", filePath)

            'OKIndicate
            G_strInitOKIndicateCCW = GetKeyValue("INITIALIZE", "OKIndicateCCWInit", filePath)
            'WAITCondition
            G_strInitWaitConditionCCW = GetKeyValue("INITIALIZE", "WaitConditionCCWInit", filePath)

            'Speed
            '1st
            Data1 = GetKeyValueUIntger("INITIALIZE", "1stSpeedCCWInit", filePath, 0)
            ' Base keeps the raw file speed. G_InitSpeedCCW gets the display value converted
            ' against the speed controls' current Maximum and Minimum, so this has to run after
            ' those limits are set. No control is written here.
            G_InitSpeedCCWBase.ui1stSpeed = Data1
            uiCurrent = objUserMode.GetSpeedDisp2(Data1, _
                                                  CType(RalsanexForm.NumericUpDownCCW1stSpeed.Maximum, UInteger), _
                                                  CType(RalsanexForm.NumericUpDownCCW1stSpeed.Minimum, UInteger), _
                                                  dFileGearRatio)

            dTempData01 = ToRoundIncrement(uiCurrent, G_uiRotationCount)
            ' Rounded with G_uiRotationCount like the loaded speed. CType to UInteger rounds any
            ' remaining fraction.
            G_InitSpeedCCW.ui1stSpeed = CType(dTempData01, UInteger)

            '2nd
            Data1 = GetKeyValueUIntger("INITIALIZE", "2ndSpeedCCWInit", filePath, 0)
            G_InitSpeedCCWBase.ui2ndSpeed = Data1
            uiCurrent = objUserMode.GetSpeedDisp2(Data1, _
                                                  CType(RalsanexForm.NumericUpDownCCW2ndSpeed.Maximum, UInteger), _
                                                  CType(RalsanexForm.NumericUpDownCCW2ndSpeed.Minimum, UInteger), _
                                                  dFileGearRatio)

            ' G_InitSpeedCCW holds a display speed bounded by the 2nd control's current limits.
            ' G_InitSpeedCCWBase.ui2ndSpeed holds the raw file value. The two are not
            ' interchangeable.
            dTempData01 = ToRoundIncrement(uiCurrent, G_uiRotationCount)
            G_InitSpeedCCW.ui2ndSpeed = CType(dTempData01, UInteger)

            '3rd
            Data1 = GetKeyValueUIntger("INITIALIZE", "3rdSpeedCCWInit", filePath, 0)
            G_InitSpeedCCWBase.ui3rdSpeed = Data1
            uiCurrent = objUserMode.GetSpeedDisp2(Data1, _
                                                  CType(RalsanexForm.NumericUpDownCCW3rdSpeed.Maximum, UInteger), _
                                                  CType(RalsanexForm.NumericUpDownCCW3rdSpeed.Minimum, UInteger), _
                                                  dFileGearRatio)

            dTempData01 = ToRoundIncrement(uiCurrent, G_uiRotationCount)
            G_InitSpeedCCW.ui3rdSpeed = CType(dTempData01, UInteger)

            '4th
            Data1 = GetKeyValueUIntger("INITIALIZE", "4thSpeedCCWInit", filePath, 0)
            ' G_InitSpeedCCW.ui4thSpeed depends on the 4th control's limits at this moment. If new
            ' limits are loaded later and this block does not run again, the value stays computed
            ' against the old ones.
            G_InitSpeedCCWBase.ui4thSpeed = Data1
            uiCurrent = objUserMode.GetSpeedDisp2(Data1, _
                                                  CType(RalsanexForm.NumericUpDownCCW4thSpeed.Maximum, UInteger), _
                                                  CType(RalsanexForm.NumericUpDownCCW4thSpeed.Minimum, UInteger), _
                                                  dFileGearRatio)

            dTempData01 = ToRoundIncrement(uiCurrent, G_uiRotationCount)
            G_InitSpeedCCW.ui4thSpeed = CType(dTempData01, UInteger)

            '5th
            Data1 = GetKeyValueUIntger("INITIALIZE", "5thSpeedCCWInit", filePath, 0)
            G_InitSpeedCCWBase.ui5thSpeed = Data1
            uiCurrent = objUserMode.GetSpeedDisp2(Data1, _
                                                  CType(RalsanexForm.NumericUpDownCCW5thSpeed.Maximum, UInteger), _
                                                  CType(RalsanexForm.NumericUpDownCCW5thSpeed.Minimum, UInteger), _
                                                  dFileGearRatio)

            dTempData01 = ToRoundIncrement(uiCurrent, G_uiRotationCount)
            G_InitSpeedCCW.ui5thSpeed = CType(dTempData01, UInteger)

            '6th
            Data1 = GetKeyValueUIntger("INITIALIZE", "6thSpeedCCWInit", filePath, 0)
            G_InitSpeedCCWBase.ui6thSpeed = Data1
            uiCurrent = objUserMode.GetSpeedDisp2(Data1, _
                                                  CType(RalsanexForm.NumericUpDownCCW6thSpeed.Maximum, UInteger), _
                                                  CType(RalsanexForm.NumericUpDownCCW6thSpeed.Minimum, UInteger), _
                                                  dFileGearRatio)

            dTempData01 = ToRoundIncrement(uiCurrent, G_uiRotationCount)
            G_InitSpeedCCW.ui6thSpeed = CType(dTempData01, UInteger)

            '7th
            Data1 = GetKeyValueUIntger("INITIALIZE", "7thSpeedCCWInit", filePath, 0)
            G_InitSpeedCCWBase.ui7thSpeed = Data1
            uiCurrent = objUserMode.GetSpeedDisp2(Data1, _
                                                  CType(RalsanexForm.NumericUpDownCCW7thSpeed.Maximum, UInteger), _
                                                  CType(RalsanexForm.NumericUpDownCCW7thSpeed.Minimum, UInteger), _
                                                  dFileGearRatio)

            dTempData01 = ToRoundIncrement(uiCurrent, G_uiRotationCount)
            G_InitSpeedCCW.ui7thSpeed = CType(dTempData01, UInteger)

            'MaskTime
            '1st
            Data1 = GetKeyValueUIntger("INITIALIZE", "1stMaskTimeCCWInit", filePath, 0)
            ' Base keeps the raw thousandths. The converted copy is rounded and capped exactly
            ' like the loaded mask time: 1250 gives 1.25.
            G_InitMaskTimeCCWBase.d1stTime = Data1
            G_InitMaskTimeCCW.d1stTime = Math.Min(CType(ToRoundIncrement(CDbl(Data1 / 1000), G_dTimeIncrement), Double), G_CurrentMaskTimeMax.d1stTime)
            '2nd
            Data2 = GetKeyValueUIntger("INITIALIZE", "2ndMaskTimeCCWInit", filePath, 0)
            ' The Base field holds thousandths, such as 1250. The converted field holds the scaled
            ' value, 1.25. The two differ by a factor of 1000 and must not be mixed.
            G_InitMaskTimeCCWBase.d2ndTime = Data2
            G_InitMaskTimeCCW.d2ndTime = Math.Min(CType(ToRoundIncrement(CDbl(Data2 / 1000), G_dTimeIncrement), Double), G_CurrentMaskTimeMax.d2ndTime)
            '3rd
            Data3 = GetKeyValueUIntger("INITIALIZE", "3rdMaskTimeCCWInit", filePath, 0)
            G_InitMaskTimeCCWBase.d3rdTime = Data3
            G_InitMaskTimeCCW.d3rdTime = Math.Min(CType(ToRoundIncrement(CDbl(Data3 / 1000), G_dTimeIncrement), Double), G_CurrentMaskTimeMax.d3rdTime)
            '4th
            Data4 = GetKeyValueUIntger("INITIALIZE", "4thMaskTimeCCWInit", filePath, 0)
            G_InitMaskTimeCCWBase.d4thTime = Data4
            G_InitMaskTimeCCW.d4thTime = Math.Min(CType(ToRoundIncrement(CDbl(Data4 / 1000), G_dTimeIncrement), Double), G_CurrentMaskTimeMax.d4thTime)
            '5th
            Data5 = GetKeyValueUIntger("INITIALIZE", "5thMaskTimeCCWInit", filePath, 0)
            G_InitMaskTimeCCWBase.d5thTime = Data5
            G_InitMaskTimeCCW.d5thTime = Math.Min(CType(ToRoundIncrement(CDbl(Data5 / 1000), G_dTimeIncrement), Double), G_CurrentMaskTimeMax.d5thTime)
            '6th
            Data6 = GetKeyValueUIntger("INITIALIZE", "6thMaskTimeCCWInit", filePath, 0)
            G_InitMaskTimeCCWBase.d6thTime = Data6
            G_InitMaskTimeCCW.d6thTime = Math.Min(CType(ToRoundIncrement(CDbl(Data6 / 1000), G_dTimeIncrement), Double), G_CurrentMaskTimeMax.d6thTime)
            '7th
            Data7 = GetKeyValueUIntger("INITIALIZE", "7thMaskTimeCCWInit", filePath, 0)
            G_InitMaskTimeCCWBase.d7thTime = Data7
            G_InitMaskTimeCCW.d7thTime = Math.Min(CType(ToRoundIncrement(CDbl(Data7 / 1000), G_dTimeIncrement), Double), G_CurrentMaskTimeMax.d7thTime)

            'SlowstartTime
            '1st
            Data1 = GetKeyValueUIntger("INITIALIZE", "1stSlowStartCCWInit", filePath, 0)
            G_InitSlowStartCCWBase.d1stTime = Data1
            ' Capped at G_SlowStartMax but not raised to G_SlowStartMin, unlike the control value
            ' loaded above.
            G_InitSlowStartCCW.d1stTime = Math.Min(CType(ToRoundIncrement(CDbl(Data1 / 1000), G_dSlowStartIncrement), Double), G_SlowStartMax.d1stTime)
            '2nd
            Data2 = GetKeyValueUIntger("INITIALIZE", "2ndSlowStartCCWInit", filePath, 0)
            ' Example: a 2nd initial slow start of 100 gives 0.1 before rounding. Even with
            ' G_SlowStartMin.d2ndTime at 0.5, the stored value is not raised to 0.5.
            G_InitSlowStartCCWBase.d2ndTime = Data2
            G_InitSlowStartCCW.d2ndTime = Math.Min(CType(ToRoundIncrement(CDbl(Data2 / 1000), G_dSlowStartIncrement), Double), G_SlowStartMax.d2ndTime)
            '3rd
            Data3 = GetKeyValueUIntger("INITIALIZE", "3rdSlowStartCCWInit", filePath, 0)
            G_InitSlowStartCCWBase.d3rdTime = Data3
            G_InitSlowStartCCW.d3rdTime = Math.Min(CType(ToRoundIncrement(CDbl(Data3 / 1000), G_dSlowStartIncrement), Double), G_SlowStartMax.d3rdTime)
            '4th
            Data4 = GetKeyValueUIntger("INITIALIZE", "4thSlowStartCCWInit", filePath, 0)
            G_InitSlowStartCCWBase.d4thTime = Data4
            G_InitSlowStartCCW.d4thTime = Math.Min(CType(ToRoundIncrement(CDbl(Data4 / 1000), G_dSlowStartIncrement), Double), G_SlowStartMax.d4thTime)
            '5th
            Data5 = GetKeyValueUIntger("INITIALIZE", "5thSlowStartCCWInit", filePath, 0)
            G_InitSlowStartCCWBase.d5thTime = Data5
            G_InitSlowStartCCW.d5thTime = Math.Min(CType(ToRoundIncrement(CDbl(Data5 / 1000), G_dSlowStartIncrement), Double), G_SlowStartMax.d5thTime)
            '6th
            Data6 = GetKeyValueUIntger("INITIALIZE", "6thSlowStartCCWInit", filePath, 0)
            G_InitSlowStartCCWBase.d6thTime = Data6
            G_InitSlowStartCCW.d6thTime = Math.Min(CType(ToRoundIncrement(CDbl(Data6 / 1000), G_dSlowStartIncrement), Double), G_SlowStartMax.d6thTime)
            '7th
            Data7 = GetKeyValueUIntger("INITIALIZE", "7thSlowStartCCWInit", filePath, 0)
            G_InitSlowStartCCWBase.d7thTime = Data7
            G_InitSlowStartCCW.d7thTime = Math.Min(CType(ToRoundIncrement(CDbl(Data7 / 1000), G_dSlowStartIncrement), Double), G_SlowStartMax.d7thTime)

            '1stConditionType
            G_strInit1stPhaseConditionTypeCCW = GetKeyValue("INITIALIZE", "1stPhaseConditionTypeCCWInit", filePath)

            '2ndConditionType
            G_strInit2ndPhaseConditionTypeCCW = GetKeyValue("INITIALIZE", "2ndPhaseConditionTypeCCWInit", filePath)

            '3rdConditionType
            G_strInit3rdPhaseConditionTypeCCW = GetKeyValue("INITIALIZE", "3rdPhaseConditionTypeCCWInit", filePath)

            '4thConditionType
            G_strInit4thPhaseConditionTypeCCW = GetKeyValue("INITIALIZE", "4thPhaseConditionTypeCCWInit", filePath)

            '5thConditionType
            G_strInit5thPhaseConditionTypeCCW = GetKeyValue("INITIALIZE", "5thPhaseConditionTypeCCWInit", filePath)

            '6thConditionType
            G_strInit6thPhaseConditionTypeCCW = GetKeyValue("INITIALIZE", "6thPhaseConditionTypeCCWInit", filePath)

            '7thConditionType
            G_strInit7thPhaseConditionTypeCCW = GetKeyValue("INITIALIZE", "7thPhaseConditionTypeCCWInit", filePath)

            'Angle/Timeに反映
            '1st
            G_InitAngleTimeCCWBase.ui1stAngle = GetKeyValueUIntger("INITIALIZE", "1stAngleTimeCCWInit", filePath, 0)

            '2nd
            G_InitAngleTimeCCWBase.ui2ndAngle = GetKeyValueUIntger("INITIALIZE", "2ndAngleTimeCCWInit", filePath, 0)

            '3rd
            G_InitAngleTimeCCWBase.ui3rdAngle = GetKeyValueUIntger("INITIALIZE", "3rdAngleTimeCCWInit", filePath, 0)

            '4th
            G_InitAngleTimeCCWBase.ui4thAngle = GetKeyValueUIntger("INITIALIZE", "4thAngleTimeCCWInit", filePath, 0)

            '5th
            G_InitAngleTimeCCWBase.ui5thAngle = GetKeyValueUIntger("INITIALIZE", "5thAngleTimeCCWInit", filePath, 0)

            '6th
            G_InitAngleTimeCCWBase.ui6thAngle = GetKeyValueUIntger("INITIALIZE", "6thAngleTimeCCWInit", filePath, 0)

            '7th
            G_InitAngleTimeCCWBase.ui7thAngle = GetKeyValueUIntger("INITIALIZE", "7thAngleTimeCCWInit", filePath, 0)

            'Current
            '1st
            uiCurrentData1 = GetKeyValueUIntger("INITIALIZE", "1stCurrentCCWInit", filePath, 0)
            '2nd
            uiCurrentData2 = GetKeyValueUIntger("INITIALIZE", "2ndCurrentCCWInit", filePath, 0)
            '3rd
            uiCurrentData3 = GetKeyValueUIntger("INITIALIZE", "3rdCurrentCCWInit", filePath, 0)
            '4th
            uiCurrentData4 = GetKeyValueUIntger("INITIALIZE", "4thCurrentCCWInit", filePath, 0)
            '5th
            uiCurrentData5 = GetKeyValueUIntger("INITIALIZE", "5thCurrentCCWInit", filePath, 0)
            '6th
            uiCurrentData6 = GetKeyValueUIntger("INITIALIZE", "6thCurrentCCWInit", filePath, 0)
            '7th
            uiCurrentData7 = GetKeyValueUIntger("INITIALIZE", "7thCurrentCCWInit", filePath, 0)

            ' The Base currents keep the raw hundredths as read.
            G_InitCurrentCCWBase.d1stCurrent = uiCurrentData1
            G_InitCurrentCCWBase.d2ndCurrent = uiCurrentData2
            G_InitCurrentCCWBase.d3rdCurrent = uiCurrentData3
            G_InitCurrentCCWBase.d4thCurrent = uiCurrentData4
            G_InitCurrentCCWBase.d5thCurrent = uiCurrentData5
            G_InitCurrentCCWBase.d6thCurrent = uiCurrentData6
            G_InitCurrentCCWBase.d7thCurrent = uiCurrentData7

            ' Rounded and capped like the loaded current: 250 gives 2.5, limited to G_CurrentMax.
            G_InitCurrentCCW.d1stCurrent = Math.Min(CType(ToRoundIncrement(CDbl(uiCurrentData1 / 100), G_dCurrentIncrement), Double), G_CurrentMax.d1stCurrent)
            ' Example: 1234 hundredths becomes 12.34. With G_CurrentMax.d2ndCurrent at 10, the
            ' stored initial current is 10.
            G_InitCurrentCCW.d2ndCurrent = Math.Min(CType(ToRoundIncrement(CDbl(uiCurrentData2 / 100), G_dCurrentIncrement), Double), G_CurrentMax.d2ndCurrent)
            G_InitCurrentCCW.d3rdCurrent = Math.Min(CType(ToRoundIncrement(CDbl(uiCurrentData3 / 100), G_dCurrentIncrement), Double), G_CurrentMax.d3rdCurrent)
            G_InitCurrentCCW.d4thCurrent = Math.Min(CType(ToRoundIncrement(CDbl(uiCurrentData4 / 100), G_dCurrentIncrement), Double), G_CurrentMax.d4thCurrent)
            G_InitCurrentCCW.d5thCurrent = Math.Min(CType(ToRoundIncrement(CDbl(uiCurrentData5 / 100), G_dCurrentIncrement), Double), G_CurrentMax.d5thCurrent)
            G_InitCurrentCCW.d6thCurrent = Math.Min(CType(ToRoundIncrement(CDbl(uiCurrentData6 / 100), G_dCurrentIncrement), Double), G_CurrentMax.d6thCurrent)
            G_InitCurrentCCW.d7thCurrent = Math.Min(CType(ToRoundIncrement(CDbl(uiCurrentData7 / 100), G_dCurrentIncrement), Double), G_CurrentMax.d7thCurrent)

            'WaitCondition
            '1st
            bit1stWaitCondition = GetKeyValueUIntger("INITIALIZE", "1stWaitConditionCCWInit", filePath, 0)
            '2nd
            bit2ndWaitCondition = GetKeyValueUIntger("INITIALIZE", "2ndWaitConditionCCWInit", filePath, 0)
            '3rd
            bit3rdWaitCondition = GetKeyValueUIntger("INITIALIZE", "3rdWaitConditionCCWInit", filePath, 0)
            '4th
            bit4thWaitCondition = GetKeyValueUIntger("INITIALIZE", "4thWaitConditionCCWInit", filePath, 0)
            '5th
            bit5thWaitCondition = GetKeyValueUIntger("INITIALIZE", "5thWaitConditionCCWInit", filePath, 0)
            '6th
            bit6thWaitCondition = GetKeyValueUIntger("INITIALIZE", "6thWaitConditionCCWInit", filePath, 0)
            '7th
            bit7thWaitCondition = GetKeyValueUIntger("INITIALIZE", "7thWaitConditionCCWInit", filePath, 0)

            ' These hold the raw wait times in thousandths for the Base copy.
            G_InitWaitConditionCCWBase.d1stTime = bit1stWaitCondition
            G_InitWaitConditionCCWBase.d2ndTime = bit2ndWaitCondition
            G_InitWaitConditionCCWBase.d3rdTime = bit3rdWaitCondition
            G_InitWaitConditionCCWBase.d4thTime = bit4thWaitCondition
            G_InitWaitConditionCCWBase.d5thTime = bit5thWaitCondition
            G_InitWaitConditionCCWBase.d6thTime = bit6thWaitCondition
            G_InitWaitConditionCCWBase.d7thTime = bit7thWaitCondition

            ' Example: 1500 gives 1.5 before rounding to G_dTimeIncrement and the
            ' G_WaitConditionTimeMax cap.
            G_InitWaitConditionCCW.d1stTime = Math.Min(CType(ToRoundIncrement(CDbl(bit1stWaitCondition / 1000), G_dTimeIncrement), Double), G_WaitConditionTimeMax.d1stTime)
            ' Example: a 2nd initial wait of 3000 becomes 3.0, which is rounded to
            ' G_dTimeIncrement and capped at G_WaitConditionTimeMax.d2ndTime.
            G_InitWaitConditionCCW.d2ndTime = Math.Min(CType(ToRoundIncrement(CDbl(bit2ndWaitCondition / 1000), G_dTimeIncrement), Double), G_WaitConditionTimeMax.d2ndTime)
            G_InitWaitConditionCCW.d3rdTime = Math.Min(CType(ToRoundIncrement(CDbl(bit3rdWaitCondition / 1000), G_dTimeIncrement), Double), G_WaitConditionTimeMax.d3rdTime)
            G_InitWaitConditionCCW.d4thTime = Math.Min(CType(ToRoundIncrement(CDbl(bit4thWaitCondition / 1000), G_dTimeIncrement), Double), G_WaitConditionTimeMax.d4thTime)
            G_InitWaitConditionCCW.d5thTime = Math.Min(CType(ToRoundIncrement(CDbl(bit5thWaitCondition / 1000), G_dTimeIncrement), Double), G_WaitConditionTimeMax.d5thTime)
            G_InitWaitConditionCCW.d6thTime = Math.Min(CType(ToRoundIncrement(CDbl(bit6thWaitCondition / 1000), G_dTimeIncrement), Double), G_WaitConditionTimeMax.d6thTime)
            G_InitWaitConditionCCW.d7thTime = Math.Min(CType(ToRoundIncrement(CDbl(bit7thWaitCondition / 1000), G_dTimeIncrement), Double), G_WaitConditionTimeMax.d7thTime)

            '1stErrorConditionType
            G_uiInit1stErrorConditionTypeCCW = CType(GetKeyValue("INITIALIZE", "1stErrorConditionTypeCCWInit", filePath), UInteger)

            '2ndErrorConditionType
            G_uiInit2ndErrorConditionTypeCCW = CType(GetKeyValue("INITIALIZE", "2ndErrorConditionTypeCCWInit", filePath), UInteger)

            '3rdErrorConditionType
            G_uiInit3rdErrorConditionTypeCCW = CType(GetKeyValue("INITIALIZE", "3rdErrorConditionTypeCCWInit", filePath), UInteger)

            '4thErrorConditionType
            G_uiInit4thErrorConditionTypeCCW = CType(GetKeyValue("INITIALIZE", "4thErrorConditionTypeCCWInit", filePath), UInteger)

            '5thErrorConditionType
            G_uiInit5thErrorConditionTypeCCW = CType(GetKeyValue("INITIALIZE", "5thErrorConditionTypeCCWInit", filePath), UInteger)

            '6thErrorConditionType
            G_uiInit6thErrorConditionTypeCCW = CType(GetKeyValue("INITIALIZE", "6thErrorConditionTypeCCWInit", filePath), UInteger)

            '7thErrorConditionType
            G_uiInit7thErrorConditionTypeCCW = CType(GetKeyValue("INITIALIZE", "7thErrorConditionTypeCCWInit", filePath), UInteger)

            '1st
            '1stErrorConditionOverAngleValue 
            uit1stOK = GetKeyValueUIntger("INITIALIZE", "1stErrorConditionOverAngleValueCCWInit", filePath, 0)
            ' Base keeps the raw angle. The other copy is rounded to G_uiAngleIncrement and capped
            ' at G_AngleMax, the same as the live limit above.
            G_InitErrorConditionOverAngleValueCCWBase.ui1stAngle = uit1stOK
            G_InitErrorConditionOverAngleValueCCW.ui1stAngle = CType(Math.Min(ToRoundIncrement(uit1stOK, G_uiAngleIncrement), G_AngleMax.ui1stAngle), UInteger)
            '1stErrorConditionUnderAngleValue
            uit1stOK = GetKeyValueUIntger("INITIALIZE", "1stErrorConditionUnderAngleValueCCWInit", filePath, 0)
            G_InitErrorConditionUnderAngleValueCCWBase.ui1stAngle = uit1stOK
            ' The under-angle pair follows the over-angle pair: the raw value goes into Base, and
            ' the rounded, capped value goes into the other copy.
            G_InitErrorConditionUnderAngleValueCCW.ui1stAngle = CType(Math.Min(ToRoundIncrement(uit1stOK, G_uiAngleIncrement), G_AngleMax.ui1stAngle), UInteger)
            '1stErrorConditionOverTimeValue
            Data1 = GetKeyValueUIntger("INITIALIZE", "1stErrorConditionOverTimeValueCCWInit", filePath, 0)
            ' Raw thousandths go to Base. The other copy is capped by G_TimeMax like the live
            ' error time.
            G_InitErrorConditionOverTimeValueCCWBase.d1stTime = Data1
            G_InitErrorConditionOverTimeValueCCW.d1stTime = Math.Min(CType(ToRoundIncrement(CDbl(Data1 / 1000), G_dTimeIncrement), Double), G_TimeMax.d1stTime)
            '1stErrorConditionUnderTimeValue
            Data1 = GetKeyValueUIntger("INITIALIZE", "1stErrorConditionUnderTimeValueCCWInit", filePath, 0)
            G_InitErrorConditionUnderTimeValueCCWBase.d1stTime = Data1
            ' Data1 is reused for the under-time limit only after the over-time value is stored,
            ' so the two reads do not overlap.
            G_InitErrorConditionUnderTimeValueCCW.d1stTime = Math.Min(CType(ToRoundIncrement(CDbl(Data1 / 1000), G_dTimeIncrement), Double), G_TimeMax.d1stTime)
            '1stErrorConditionOverCurrentValue
            uiCurrentData1 = GetKeyValueUIntger("INITIALIZE", "1stErrorConditionOverCurrentValueCCWInit", filePath, 0)
            G_InitErrorConditionOverCurrentValueCCWBase.d1stCurrent = uiCurrentData1
            ' Raw hundredths go to Base. The other copy is capped by G_CurrentMax like the live
            ' error current.
            G_InitErrorConditionOverCurrentValueCCW.d1stCurrent = Math.Min(CType(ToRoundIncrement(CDbl(uiCurrentData1 / 100), G_dCurrentIncrement), Double), G_CurrentMax.d1stCurrent)
            '1stErrorConditionUnderCurrentValue
            uiCurrentData1 = GetKeyValueUIntger("INITIALIZE", "1stErrorConditionUnderCurrentValueCCWInit", filePath, 0)
            G_InitErrorConditionUnderCurrentValueCCWBase.d1stCurrent = uiCurrentData1
            G_InitErrorConditionUnderCurrentValueCCW.d1stCurrent = Math.Min(CType(ToRoundIncrement(CDbl(uiCurrentData1 / 100), G_dCurrentIncrement), Double), G_CurrentMax.d1stCurrent)
            '2nd
            '2ndErrorConditionOverAngleValue 
            uit2ndOK = GetKeyValueUIntger("INITIALIZE", "2ndErrorConditionOverAngleValueCCWInit", filePath, 0)
            G_InitErrorConditionOverAngleValueCCWBase.ui2ndAngle = uit2ndOK
            ' Example: a 2nd initial over-angle limit that rounds to 500, with
            ' G_AngleMax.ui2ndAngle at 450, is stored as 450 in the capped copy. Base keeps the
            ' raw read.
            G_InitErrorConditionOverAngleValueCCW.ui2ndAngle = CType(Math.Min(ToRoundIncrement(uit2ndOK, G_uiAngleIncrement), G_AngleMax.ui2ndAngle), UInteger)
            '2ndErrorConditionUnderAngleValue
            uit2ndOK = GetKeyValueUIntger("INITIALIZE", "2ndErrorConditionUnderAngleValueCCWInit", filePath, 0)
            G_InitErrorConditionUnderAngleValueCCWBase.ui2ndAngle = uit2ndOK
            G_InitErrorConditionUnderAngleValueCCW.ui2ndAngle = CType(Math.Min(ToRoundIncrement(uit2ndOK, G_uiAngleIncrement), G_AngleMax.ui2ndAngle), UInteger)
            '2ndErrorConditionOverTimeValue
            Data2 = GetKeyValueUIntger("INITIALIZE", "2ndErrorConditionOverTimeValueCCWInit", filePath, 0)
            G_InitErrorConditionOverTimeValueCCWBase.d2ndTime = Data2
            G_InitErrorConditionOverTimeValueCCW.d2ndTime = Math.Min(CType(ToRoundIncrement(CDbl(Data2 / 1000), G_dTimeIncrement), Double), G_TimeMax.d2ndTime)
            '2ndErrorConditionUnderTimeValue
            Data2 = GetKeyValueUIntger("INITIALIZE", "2ndErrorConditionUnderTimeValueCCWInit", filePath, 0)
            G_InitErrorConditionUnderTimeValueCCWBase.d2ndTime = Data2
            G_InitErrorConditionUnderTimeValueCCW.d2ndTime = Math.Min(CType(ToRoundIncrement(CDbl(Data2 / 1000), G_dTimeIncrement), Double), G_TimeMax.d2ndTime)
            '2ndErrorConditionOverCurrentValue
            uiCurrentData2 = GetKeyValueUIntger("INITIALIZE", "2ndErrorConditionOverCurrentValueCCWInit", filePath, 0)
            G_InitErrorConditionOverCurrentValueCCWBase.d2ndCurrent = uiCurrentData2
            G_InitErrorConditionOverCurrentValueCCW.d2ndCurrent = Math.Min(CType(ToRoundIncrement(CDbl(uiCurrentData2 / 100), G_dCurrentIncrement), Double), G_CurrentMax.d2ndCurrent)
            '2ndErrorConditionUnderCurrentValue
            uiCurrentData2 = GetKeyValueUIntger("INITIALIZE", "2ndErrorConditionUnderCurrentValueCCWInit", filePath, 0)
            G_InitErrorConditionUnderCurrentValueCCWBase.d2ndCurrent = uiCurrentData2
            G_InitErrorConditionUnderCurrentValueCCW.d2ndCurrent = Math.Min(CType(ToRoundIncrement(CDbl(uiCurrentData2 / 100), G_dCurrentIncrement), Double), G_CurrentMax.d2ndCurrent)
            '3rd
            '3rdErrorConditionOverAngleValue 
            uit3rdOK = GetKeyValueUIntger("INITIALIZE", "3rdErrorConditionOverAngleValueCCWInit", filePath, 0)
            G_InitErrorConditionOverAngleValueCCWBase.ui3rdAngle = uit3rdOK
            G_InitErrorConditionOverAngleValueCCW.ui3rdAngle = CType(Math.Min(ToRoundIncrement(uit3rdOK, G_uiAngleIncrement), G_AngleMax.ui3rdAngle), UInteger)
            '3rdErrorConditionUnderAngleValue
            uit3rdOK = GetKeyValueUIntger("INITIALIZE", "3rdErrorConditionUnderAngleValueCCWInit", filePath, 0)
            G_InitErrorConditionUnderAngleValueCCWBase.ui3rdAngle = uit3rdOK
            G_InitErrorConditionUnderAngleValueCCW.ui3rdAngle = CType(Math.Min(ToRoundIncrement(uit3rdOK, G_uiAngleIncrement), G_AngleMax.ui3rdAngle), UInteger)
            '3rdErrorConditionOverTimeValue
            Data3 = GetKeyValueUIntger("INITIALIZE", "3rdErrorConditionOverTimeValueCCWInit", filePath, 0)
            G_InitErrorConditionOverTimeValueCCWBase.d3rdTime = Data3
            ' Example: a 3rd initial over time of 4500 becomes 4.5. It is stored if
            ' G_TimeMax.d3rdTime is at least 4.5 and replaced by that maximum otherwise.
            G_InitErrorConditionOverTimeValueCCW.d3rdTime = Math.Min(CType(ToRoundIncrement(CDbl(Data3 / 1000), G_dTimeIncrement), Double), G_TimeMax.d3rdTime)
            '3rdErrorConditionUnderTimeValue
            Data3 = GetKeyValueUIntger("INITIALIZE", "3rdErrorConditionUnderTimeValueCCWInit", filePath, 0)
            G_InitErrorConditionUnderTimeValueCCWBase.d3rdTime = Data3
            G_InitErrorConditionUnderTimeValueCCW.d3rdTime = Math.Min(CType(ToRoundIncrement(CDbl(Data3 / 1000), G_dTimeIncrement), Double), G_TimeMax.d3rdTime)
            '3rdErrorConditionOverCurrentValue
            uiCurrentData3 = GetKeyValueUIntger("INITIALIZE", "3rdErrorConditionOverCurrentValueCCWInit", filePath, 0)
            G_InitErrorConditionOverCurrentValueCCWBase.d3rdCurrent = uiCurrentData3
            G_InitErrorConditionOverCurrentValueCCW.d3rdCurrent = Math.Min(CType(ToRoundIncrement(CDbl(uiCurrentData3 / 100), G_dCurrentIncrement), Double), G_CurrentMax.d3rdCurrent)
            '3rdErrorConditionUnderCurrentValue
            uiCurrentData3 = GetKeyValueUIntger("INITIALIZE", "3rdErrorConditionUnderCurrentValueCCWInit", filePath, 0)
            G_InitErrorConditionUnderCurrentValueCCWBase.d3rdCurrent = uiCurrentData3
            G_InitErrorConditionUnderCurrentValueCCW.d3rdCurrent = Math.Min(CType(ToRoundIncrement(CDbl(uiCurrentData3 / 100), G_dCurrentIncrement), Double), G_CurrentMax.d3rdCurrent)
            '4th
            '4thErrorConditionOverAngleValue 
            uit4thOK = GetKeyValueUIntger("INITIALIZE", "4thErrorConditionOverAngleValueCCWInit", filePath, 0)
            G_InitErrorConditionOverAngleValueCCWBase.ui4thAngle = uit4thOK
            G_InitErrorConditionOverAngleValueCCW.ui4thAngle = CType(Math.Min(ToRoundIncrement(uit4thOK, G_uiAngleIncrement), G_AngleMax.ui4thAngle), UInteger)
            '4thErrorConditionUnderAngleValue
            uit4thOK = GetKeyValueUIntger("INITIALIZE", "4thErrorConditionUnderAngleValueCCWInit", filePath, 0)
            G_InitErrorConditionUnderAngleValueCCWBase.ui4thAngle = uit4thOK
            G_InitErrorConditionUnderAngleValueCCW.ui4thAngle = CType(Math.Min(ToRoundIncrement(uit4thOK, G_uiAngleIncrement), G_AngleMax.ui4thAngle), UInteger)
            '4thErrorConditionOverTimeValue
            Data4 = GetKeyValueUIntger("INITIALIZE", "4thErrorConditionOverTimeValueCCWInit", filePath, 0)
            G_InitErrorConditionOverTimeValueCCWBase.d4thTime = Data4
            G_InitErrorConditionOverTimeValueCCW.d4thTime = Math.Min(CType(ToRoundIncrement(CDbl(Data4 / 1000), G_dTimeIncrement), Double), G_TimeMax.d4thTime)
            '4thErrorConditionUnderTimeValue
            Data4 = GetKeyValueUIntger("INITIALIZE", "4thErrorConditionUnderTimeValueCCWInit", filePath, 0)
            G_InitErrorConditionUnderTimeValueCCWBase.d4thTime = Data4
            G_InitErrorConditionUnderTimeValueCCW.d4thTime = Math.Min(CType(ToRoundIncrement(CDbl(Data4 / 1000), G_dTimeIncrement), Double), G_TimeMax.d4thTime)
            '4thErrorConditionOverCurrentValue
            uiCurrentData4 = GetKeyValueUIntger("INITIALIZE", "4thErrorConditionOverCurrentValueCCWInit", filePath, 0)
            G_InitErrorConditionOverCurrentValueCCWBase.d4thCurrent = uiCurrentData4
            ' Example: a 4th initial over current of 50 becomes 0.5 before the rounding and the
            ' cap at G_CurrentMax.d4thCurrent.
            G_InitErrorConditionOverCurrentValueCCW.d4thCurrent = Math.Min(CType(ToRoundIncrement(CDbl(uiCurrentData4 / 100), G_dCurrentIncrement), Double), G_CurrentMax.d4thCurrent)
            '4thErrorConditionUnderCurrentValue
            uiCurrentData4 = GetKeyValueUIntger("INITIALIZE", "4thErrorConditionUnderCurrentValueCCWInit", filePath, 0)
            G_InitErrorConditionUnderCurrentValueCCWBase.d4thCurrent = uiCurrentData4
            G_InitErrorConditionUnderCurrentValueCCW.d4thCurrent = Math.Min(CType(ToRoundIncrement(CDbl(uiCurrentData4 / 100), G_dCurrentIncrement), Double), G_CurrentMax.d4thCurrent)
            '5th
            '5thErrorConditionOverAngleValue 
            uit5thOK = GetKeyValueUIntger("INITIALIZE", "5thErrorConditionOverAngleValueCCWInit", filePath, 0)
            G_InitErrorConditionOverAngleValueCCWBase.ui5thAngle = uit5thOK
            G_InitErrorConditionOverAngleValueCCW.ui5thAngle = CType(Math.Min(ToRoundIncrement(uit5thOK, G_uiAngleIncrement), G_AngleMax.ui5thAngle), UInteger)
            '5thErrorConditionUnderAngleValue
            uit5thOK = GetKeyValueUIntger("INITIALIZE", "5thErrorConditionUnderAngleValueCCWInit", filePath, 0)
            G_InitErrorConditionUnderAngleValueCCWBase.ui5thAngle = uit5thOK
            G_InitErrorConditionUnderAngleValueCCW.ui5thAngle = CType(Math.Min(ToRoundIncrement(uit5thOK, G_uiAngleIncrement), G_AngleMax.ui5thAngle), UInteger)
            '5thErrorConditionOverTimeValue
            Data5 = GetKeyValueUIntger("INITIALIZE", "5thErrorConditionOverTimeValueCCWInit", filePath, 0)
            G_InitErrorConditionOverTimeValueCCWBase.d5thTime = Data5
            G_InitErrorConditionOverTimeValueCCW.d5thTime = Math.Min(CType(ToRoundIncrement(CDbl(Data5 / 1000), G_dTimeIncrement), Double), G_TimeMax.d5thTime)
            '5thErrorConditionUnderTimeValue
            Data5 = GetKeyValueUIntger("INITIALIZE", "5thErrorConditionUnderTimeValueCCWInit", filePath, 0)
            G_InitErrorConditionUnderTimeValueCCWBase.d5thTime = Data5
            G_InitErrorConditionUnderTimeValueCCW.d5thTime = Math.Min(CType(ToRoundIncrement(CDbl(Data5 / 1000), G_dTimeIncrement), Double), G_TimeMax.d5thTime)
            '5thErrorConditionOverCurrentValue
            uiCurrentData5 = GetKeyValueUIntger("INITIALIZE", "5thErrorConditionOverCurrentValueCCWInit", filePath, 0)
            G_InitErrorConditionOverCurrentValueCCWBase.d5thCurrent = uiCurrentData5
            G_InitErrorConditionOverCurrentValueCCW.d5thCurrent = Math.Min(CType(ToRoundIncrement(CDbl(uiCurrentData5 / 100), G_dCurrentIncrement), Double), G_CurrentMax.d5thCurrent)
            '5thErrorConditionUnderCurrentValue
            uiCurrentData5 = GetKeyValueUIntger("INITIALIZE", "5thErrorConditionUnderCurrentValueCCWInit", filePath, 0)
            G_InitErrorConditionUnderCurrentValueCCWBase.d5thCurrent = uiCurrentData5
            G_InitErrorConditionUnderCurrentValueCCW.d5thCurrent = Math.Min(CType(ToRoundIncrement(CDbl(uiCurrentData5 / 100), G_dCurrentIncrement), Double), G_CurrentMax.d5thCurrent)
            '6th
            '6thErrorConditionOverAngleValue 
            uit6thOK = GetKeyValueUIntger("INITIALIZE", "6thErrorConditionOverAngleValueCCWInit", filePath, 0)
            G_InitErrorConditionOverAngleValueCCWBase.ui6thAngle = uit6thOK
            G_InitErrorConditionOverAngleValueCCW.ui6thAngle = CType(Math.Min(ToRoundIncrement(uit6thOK, G_uiAngleIncrement), G_AngleMax.ui6thAngle), UInteger)
            '6thErrorConditionUnderAngleValue
            uit6thOK = GetKeyValueUIntger("INITIALIZE", "6thErrorConditionUnderAngleValueCCWInit", filePath, 0)
            G_InitErrorConditionUnderAngleValueCCWBase.ui6thAngle = uit6thOK
            G_InitErrorConditionUnderAngleValueCCW.ui6thAngle = CType(Math.Min(ToRoundIncrement(uit6thOK, G_uiAngleIncrement), G_AngleMax.ui6thAngle), UInteger)
            '6thErrorConditionOverTimeValue
            Data6 = GetKeyValueUIntger("INITIALIZE", "6thErrorConditionOverTimeValueCCWInit", filePath, 0)
            G_InitErrorConditionOverTimeValueCCWBase.d6thTime = Data6
            G_InitErrorConditionOverTimeValueCCW.d6thTime = Math.Min(CType(ToRoundIncrement(CDbl(Data6 / 1000), G_dTimeIncrement), Double), G_TimeMax.d6thTime)
            '6thErrorConditionUnderTimeValue
            Data6 = GetKeyValueUIntger("INITIALIZE", "6thErrorConditionUnderTimeValueCCWInit", filePath, 0)
            G_InitErrorConditionUnderTimeValueCCWBase.d6thTime = Data6
            G_InitErrorConditionUnderTimeValueCCW.d6thTime = Math.Min(CType(ToRoundIncrement(CDbl(Data6 / 1000), G_dTimeIncrement), Double), G_TimeMax.d6thTime)
            '6thErrorConditionOverCurrentValue
            uiCurrentData6 = GetKeyValueUIntger("INITIALIZE", "6thErrorConditionOverCurrentValueCCWInit", filePath, 0)
            G_InitErrorConditionOverCurrentValueCCWBase.d6thCurrent = uiCurrentData6
            G_InitErrorConditionOverCurrentValueCCW.d6thCurrent = Math.Min(CType(ToRoundIncrement(CDbl(uiCurrentData6 / 100), G_dCurrentIncrement), Double), G_CurrentMax.d6thCurrent)
            '6thErrorConditionUnderCurrentValue
            uiCurrentData6 = GetKeyValueUIntger("INITIALIZE", "6thErrorConditionUnderCurrentValueCCWInit", filePath, 0)
            G_InitErrorConditionUnderCurrentValueCCWBase.d6thCurrent = uiCurrentData6
            G_InitErrorConditionUnderCurrentValueCCW.d6thCurrent = Math.Min(CType(ToRoundIncrement(CDbl(uiCurrentData6 / 100), G_dCurrentIncrement), Double), G_CurrentMax.d6thCurrent)
            '7th
            '7thErrorConditionOverAngleValue 
            uiCurrentData01 = GetKeyValueUIntger("INITIALIZE", "7thErrorConditionOverAngleValueCCWInit", filePath, 0)
            G_InitErrorConditionOverAngleValueCCWBase.ui7thAngle = uiCurrentData01
            ' The 7th stage goes through uit7thOK before the store, with the same rounding and cap
            ' as the other stages.
            uit7thOK = CType(Math.Min(ToRoundIncrement(uiCurrentData01, G_uiAngleIncrement), G_AngleMax.ui7thAngle), UInteger)
            ' uit7thOK is reused for the 7th over-angle and under-angle limits in turn. Each value
            ' is stored before the next assignment replaces it.
            G_InitErrorConditionOverAngleValueCCW.ui7thAngle = uit7thOK
            '7thErrorConditionUnderAngleValue
            uiCurrentData02 = GetKeyValueUIntger("INITIALIZE", "7thErrorConditionUnderAngleValueCCWInit", filePath, 0)
            G_InitErrorConditionUnderAngleValueCCWBase.ui7thAngle = uiCurrentData02
            uit7thOK = CType(Math.Min(ToRoundIncrement(uiCurrentData02, G_uiAngleIncrement), G_AngleMax.ui7thAngle), UInteger)
            G_InitErrorConditionUnderAngleValueCCW.ui7thAngle = uit7thOK
            '7thErrorConditionOverTimeValue
            Data7 = GetKeyValueUIntger("INITIALIZE", "7thErrorConditionOverTimeValueCCWInit", filePath, 0)
            G_InitErrorConditionOverTimeValueCCWBase.d7thTime = Data7
            ' Example: a 7th initial over time of 500 becomes 0.5 in the capped copy, while the
            ' Base copy keeps 500.
            G_InitErrorConditionOverTimeValueCCW.d7thTime = Math.Min(CType(ToRoundIncrement(CDbl(Data7 / 1000), G_dTimeIncrement), Double), G_TimeMax.d7thTime)
            '7thErrorConditionUnderTimeValue
            Data7 = GetKeyValueUIntger("INITIALIZE", "7thErrorConditionUnderTimeValueCCWInit", filePath, 0)
            G_InitErrorConditionUnderTimeValueCCWBase.d7thTime = Data7
            G_InitErrorConditionUnderTimeValueCCW.d7thTime = Math.Min(CType(ToRoundIncrement(CDbl(Data7 / 1000), G_dTimeIncrement), Double), G_TimeMax.d7thTime)
            '7thErrorConditionOverCurrentValue
            uiCurrentData7 = GetKeyValueUIntger("INITIALIZE", "7thErrorConditionOverCurrentValueCCWInit", filePath, 0)
            G_InitErrorConditionOverCurrentValueCCWBase.d7thCurrent = uiCurrentData7
            G_InitErrorConditionOverCurrentValueCCW.d7thCurrent = Math.Min(CType(ToRoundIncrement(CDbl(uiCurrentData7 / 100), G_dCurrentIncrement), Double), G_CurrentMax.d7thCurrent)
            '7thErrorConditionUnderCurrentValue
            uiCurrentData7 = GetKeyValueUIntger("INITIALIZE", "7thErrorConditionUnderCurrentValueCCWInit", filePath, 0)
            G_InitErrorConditionUnderCurrentValueCCWBase.d7thCurrent = uiCurrentData7
            ' This is the last read. When control reaches the end of the Try, every key has been
            ' applied, and this method does not touch G_iErrorFlg on that path.
            G_InitErrorConditionUnderCurrentValueCCW.d7thCurrent = Math.Min(CType(ToRoundIncrement(CDbl(uiCurrentData7 / 100), G_dCurrentIncrement), Double), G_CurrentMax.d7thCurrent)

        Catch ex As Exception
            ' Every read in this method sits in one Try, so an exception at any key stops the load
            ' at that point. Controls and globals set before it keep the new values, and
            ' everything after it keeps its old ones. The failure is reported only through this
            ' log entry, which carries the method name, the message and filePath, and through
            ' G_iErrorFlg.
            objCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, filePath)
            ' This method only ever sets the flag and never clears it. A caller that wants to
            ' detect a failure of one particular load has to reset G_iErrorFlg before the call.
            G_iErrorFlg = 1
        End Try

        ' iRet is 0 on every path, including after the Catch. A caller can tell a failed load only
        ' by checking G_iErrorFlg.
        Return iRet

    End Function
#End Region


End Class
