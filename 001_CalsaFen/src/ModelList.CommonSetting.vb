' Loads a settings file into the model-list screen. Keys from the COMMON section decide which
' RalsanexForm combo boxes are enabled and which value each shows. Keys from INITIALIZE are copied
' into shared UserMode fields. Data flows one way: from GetKeyValue or GetKeyValueUIntger, through
' the k_UserMode helpers, into form controls, and each raw string is also kept in a UserMode field
' for other code to read. The seven phase-condition lists are filled before the seven
' error-condition calls, which are handed the same condition combo boxes. A failure stops reading
' at the key where it happens and is logged and flagged through G_iErrorFlg, not through the
' return value.
Option Compare Text

Imports System.Management
Imports System.Reflection
Imports System.Configuration

Partial Public Class ModelList
    Inherits System.Windows.Forms.Form

#Region " WindowsForm Function "
    ''' <summary>
    ''' SetCommonSetting関数 initialize config file to form
    ''' </summary>
    ''' <param name="filePath">CONFIG file path</param>
    ''' <returns>Result</returns>
    ''' <remarks></remarks>
    Public Function SetCommonSetting(ByVal filePath As String) As Integer
        ' Reads the COMMON and INITIALIZE sections of the config file into RalsanexForm controls
        ' and the shared UserMode fields. Any value that is missing or not recognised takes the
        ' last Else branch, which gives bright lighting, buzzer and brake ON, and FWDREV for
        ' rotation and screw indication.
        Dim k_clsLog As CommonLib
        Dim doubleRegValue As Double                   ' double Registry Value
        ' Nothing in the method assigns this again, so the function returns 0 on every path,
        ' including after a caught exception. Callers can learn of a failure only from
        ' G_iErrorFlg.
        Dim iReturnValue As Integer = 0                ' i Return Value
        ' One variable is reused for every key in turn. Each GetKeyValue call overwrites it before
        ' it is tested or stored, so no value carries over from one key to the next.
        Dim strRegValue As String                      ' str Reg Value
        ' Holds the numeric form of the current key: first the converted phase or error flag from
        ' COMMON, then each numeric value from INITIALIZE as it is read.
        Dim uiRegValue As UInt32 = 0                   ' ui Reg Value

        doubleRegValue = 0
        strRegValue = String.Empty
        ' The logger is created before the Try so that the Catch block can use it, even if the
        ' very first key read throws.
        k_clsLog = New CommonLib
        ' An instance is needed for GetUInteger and the two _Update helpers. The G_ fields below
        ' are reached through the type name UserMode instead.
        Dim k_UserMode As New UserMode                 ' UserMode class

        Try
            '構成ファイルから値を読み込む
            'Read settings from config file

            'Lighting Dim 66= disable, AA = both enable, other = only light off
            strRegValue = GetKeyValue("COMMON", "LightingValid", filePath)
            ' The raw LightingValid text is saved before any test, so the stored value is exactly
            ' what the file gave, even when it matches none of the codes.
            UserMode.G_strLightingDimValid = strRegValue

            ' The list is cleared first so that calling this method a second time does not leave
            ' duplicate entries. After this step, 66 leaves the box disabled and empty, AA gives
            ' three items (bright, dim, off), and any other value gives two (bright, off).
            RalsanexForm.ComboBoxLighting.Items.Clear()
            ' String.Equals compares ordinally and case-sensitively whatever Option Compare Text
            ' says. For example, a file value of "aa" does not match "AA" and falls to the Else
            ' branch.
            If "66".Equals(strRegValue) = True Then
                RalsanexForm.ComboBoxLighting.Enabled = False
            ElseIf "AA".Equals(strRegValue) = True Then
                RalsanexForm.ComboBoxLighting.Enabled = True
                RalsanexForm.ComboBoxLighting.Items.Add(RalsanexForm.LIST_ITEM_BRIGHT)
                RalsanexForm.ComboBoxLighting.Items.Add(RalsanexForm.LIST_ITEM_DIM)
                RalsanexForm.ComboBoxLighting.Items.Add(RalsanexForm.LIST_ITEM_LIGHT_OFF)
            Else
                RalsanexForm.ComboBoxLighting.Enabled = True
                RalsanexForm.ComboBoxLighting.Items.Add(RalsanexForm.LIST_ITEM_BRIGHT)
                RalsanexForm.ComboBoxLighting.Items.Add(RalsanexForm.LIST_ITEM_LIGHT_OFF)
            End If

            ' The selection is set through Text after the list is built. Note that the same code
            ' means different things per key: AA in LightingValid allows three items, while AA in
            ' LightingSetting selects light off, and 55 selects dim.
            strRegValue = GetKeyValue("COMMON", "LightingSetting", filePath)
            If "AA".Equals(strRegValue) = True Then
                RalsanexForm.ComboBoxLighting.Text = RalsanexForm.LIST_ITEM_LIGHT_OFF
            ElseIf "55".Equals(strRegValue) = True Then
                RalsanexForm.ComboBoxLighting.Text = RalsanexForm.LIST_ITEM_DIM
            Else
                RalsanexForm.ComboBoxLighting.Text = RalsanexForm.LIST_ITEM_BRIGHT
            End If


            'Buzzer Dim
            strRegValue = GetKeyValue("COMMON", "BuzzerValid", filePath)
            ' The Valid keys for buzzer, brake, rotation and indication only toggle Enabled: 66
            ' disables the box and any other value enables it. Unlike lighting, their item lists
            ' are left as they are; only Enabled and Text are set.
            If "66".Equals(strRegValue) = True Then
                RalsanexForm.ComboBoxBuzzer.Enabled = False
            Else
                RalsanexForm.ComboBoxBuzzer.Enabled = True
            End If
            ''Buzzer 
            strRegValue = GetKeyValue("COMMON", "BuzzerSetting", filePath)
            ' Text is assigned whether or not the box was just disabled, so the file's setting is
            ' still shown when the user cannot change it. Only the exact code AA gives off.
            If "AA".Equals(strRegValue) = True Then
                RalsanexForm.ComboBoxBuzzer.Text = RalsanexForm.LIST_ITEM_OFF
            Else
                RalsanexForm.ComboBoxBuzzer.Text = RalsanexForm.LIST_ITEM_ON
            End If

            ' Brake Dim
            strRegValue = GetKeyValue("COMMON", "BrakeValid", filePath)
            ' Same rule as the buzzer: exactly 66 disables the brake box, and any other text,
            ' including an empty one, leaves it enabled.
            If "66".Equals(strRegValue) = True Then
                RalsanexForm.ComboBoxBrake.Enabled = False
            Else
                RalsanexForm.ComboBoxBrake.Enabled = True
            End If
            'Brake Setting 
            strRegValue = GetKeyValue("COMMON", "BrakeSetting", filePath)
            ' As with the buzzer, only AA turns the brake off. Every other value shows on.
            If "AA".Equals(strRegValue) = True Then
                RalsanexForm.ComboBoxBrake.Text = RalsanexForm.LIST_ITEM_OFF
            Else
                RalsanexForm.ComboBoxBrake.Text = RalsanexForm.LIST_ITEM_ON
            End If

            'Allow Rotation
            strRegValue = GetKeyValue("COMMON", "AllowedValid", filePath)
            ' Rotation follows the same enable rule, with 66 as the only disabling code.
            If "66".Equals(strRegValue) = True Then
                RalsanexForm.ComboBoxEnableRotation.Enabled = False
            Else
                RalsanexForm.ComboBoxEnableRotation.Enabled = True
            End If
            ''Allow Rotation Setting 
            strRegValue = GetKeyValue("COMMON", "AllowedSetting", filePath)
            ' The mapping has three outcomes: AA selects forward, 55 selects reverse, and anything
            ' else selects both directions.
            If "AA".Equals(strRegValue) = True Then
                RalsanexForm.ComboBoxEnableRotation.Text = RalsanexForm.LIST_ITEM_FWD
            ElseIf "55".Equals(strRegValue) = True Then
                RalsanexForm.ComboBoxEnableRotation.Text = RalsanexForm.LIST_ITEM_REV
            Else
                RalsanexForm.ComboBoxEnableRotation.Text = RalsanexForm.LIST_ITEM_FWDREV
            End If

            'Indication for Screw
            strRegValue = GetKeyValue("COMMON", "ScrewValid", filePath)
            ' The screw indication box is enabled or disabled by the same 66 rule as the other
            ' boxes.
            If "66".Equals(strRegValue) = True Then
                RalsanexForm.ComboBoxIndication.Enabled = False
            Else
                RalsanexForm.ComboBoxIndication.Enabled = True
            End If
            'Indication for Screw Setting
            strRegValue = GetKeyValue("COMMON", "ScrewSetting", filePath)
            ' Uses the same three-way mapping as rotation (AA forward, 55 reverse, otherwise
            ' both), so the two boxes share one set of list items.
            If "AA".Equals(strRegValue) = True Then
                RalsanexForm.ComboBoxIndication.Text = RalsanexForm.LIST_ITEM_FWD
            ElseIf "55".Equals(strRegValue) = True Then
                RalsanexForm.ComboBoxIndication.Text = RalsanexForm.LIST_ITEM_REV
            Else
                RalsanexForm.ComboBoxIndication.Text = RalsanexForm.LIST_ITEM_FWDREV
            End If

            '1st Phase-->7th Phase
            'PhaseCnditiontype Dim
            strRegValue = GetKeyValue("COMMON", "1stPhaseConditionTypeValid", filePath)
            ' The raw phase flag is stored per phase in G_strConDitionType before conversion.
            ' GetUInteger then turns it into the number that PhaseConditionTypeValid_Update
            ' receives, together with the phase index, 1 here.
            UserMode.G_strConDitionType.str1stConditionType = strRegValue
            uiRegValue = k_UserMode.GetUInteger(strRegValue)
            ' Both the CW and CCW lists of a phase are cleared before the update call, so that
            ' call starts from empty lists. Phases 2 to 7 repeat this pattern with their own index
            ' and their own boxes.
            RalsanexForm.ComboBoxCW1stCondition.Items.Clear()
            RalsanexForm.ComboBoxCCW1stCondition.Items.Clear()
            k_UserMode.PhaseConditionTypeValid_Update(RalsanexForm, 1, uiRegValue)

            strRegValue = GetKeyValue("COMMON", "2ndPhaseConditionTypeValid", filePath)
            UserMode.G_strConDitionType.str2ndConditionType = strRegValue
            uiRegValue = k_UserMode.GetUInteger(strRegValue)
            RalsanexForm.ComboBoxCW2ndCondition.Items.Clear()
            RalsanexForm.ComboBoxCCW2ndCondition.Items.Clear()
            ' The index passed must match the boxes just cleared: 2 with the 2nd boxes. A wrong
            ' index would fill a different phase's lists while these stay empty.
            k_UserMode.PhaseConditionTypeValid_Update(RalsanexForm, 2, uiRegValue)

            strRegValue = GetKeyValue("COMMON", "3rdPhaseConditionTypeValid", filePath)
            UserMode.G_strConDitionType.str3rdConditionType = strRegValue
            uiRegValue = k_UserMode.GetUInteger(strRegValue)
            RalsanexForm.ComboBoxCW3rdCondition.Items.Clear()
            RalsanexForm.ComboBoxCCW3rdCondition.Items.Clear()
            k_UserMode.PhaseConditionTypeValid_Update(RalsanexForm, 3, uiRegValue)

            strRegValue = GetKeyValue("COMMON", "4thPhaseConditionTypeValid", filePath)
            UserMode.G_strConDitionType.str4thConditionType = strRegValue
            uiRegValue = k_UserMode.GetUInteger(strRegValue)
            RalsanexForm.ComboBoxCW4thCondition.Items.Clear()
            RalsanexForm.ComboBoxCCW4thCondition.Items.Clear()
            k_UserMode.PhaseConditionTypeValid_Update(RalsanexForm, 4, uiRegValue)

            strRegValue = GetKeyValue("COMMON", "5thPhaseConditionTypeValid", filePath)
            UserMode.G_strConDitionType.str5thConditionType = strRegValue
            uiRegValue = k_UserMode.GetUInteger(strRegValue)
            RalsanexForm.ComboBoxCW5thCondition.Items.Clear()
            RalsanexForm.ComboBoxCCW5thCondition.Items.Clear()
            k_UserMode.PhaseConditionTypeValid_Update(RalsanexForm, 5, uiRegValue)

            strRegValue = GetKeyValue("COMMON", "6thPhaseConditionTypeValid", filePath)
            UserMode.G_strConDitionType.str6thConditionType = strRegValue
            uiRegValue = k_UserMode.GetUInteger(strRegValue)
            RalsanexForm.ComboBoxCW6thCondition.Items.Clear()
            RalsanexForm.ComboBoxCCW6thCondition.Items.Clear()
            k_UserMode.PhaseConditionTypeValid_Update(RalsanexForm, 6, uiRegValue)

            strRegValue = GetKeyValue("COMMON", "7thPhaseConditionTypeValid", filePath)
            UserMode.G_strConDitionType.str7thConditionType = strRegValue
            uiRegValue = k_UserMode.GetUInteger(strRegValue)
            RalsanexForm.ComboBoxCW7thCondition.Items.Clear()
            RalsanexForm.ComboBoxCCW7thCondition.Items.Clear()
            ' Phase 7 is the last. All seven condition lists are now filled, before any of the
            ' error-condition calls below that receive these same combo boxes.
            k_UserMode.PhaseConditionTypeValid_Update(RalsanexForm, 7, uiRegValue)


            '1stのエラー条件のフラグ(Condition of 1st Error )
            strRegValue = GetKeyValue("COMMON", "1stErrorconditionTypeValid", filePath)
            ' Error flags go into G_strErrorConDitionType, which is kept apart from the phase
            ' flags above. Each flag is converted once per phase.
            UserMode.G_strErrorConDitionType.str1stConditionType = strRegValue
            ' The one converted value is applied twice: first to the CW controls, then to the CCW
            ' controls of the same phase. Each call passes, in fixed order, seven check boxes
            ' (clutch, then over and under for angle, time and current), six numeric boxes for the
            ' over and under limits, and the phase's condition combo box.
            uiRegValue = k_UserMode.GetUInteger(strRegValue)
            '1stErrorCW
            k_UserMode.ErrorConditionTypeValid_Update(uiRegValue,
                                                RalsanexForm.CheckBoxCW1stClutch, RalsanexForm.CheckBoxCW1stOverAngle, RalsanexForm.CheckBoxCW1stUnderAngle, RalsanexForm.CheckBoxCW1stOverTime, RalsanexForm.CheckBoxCW1stUnderTime, RalsanexForm.CheckBoxCW1stOverCurrent, RalsanexForm.CheckBoxCW1stUnderCurrent,
                                               RalsanexForm.NumericUpDownCW1stOverAngle, RalsanexForm.NumericUpDownCW1stUnderAngle, RalsanexForm.NumericUpDownCW1stOverTime, RalsanexForm.NumericUpDownCW1stUnderTime, RalsanexForm.NumericUpDownCW1stOverCurrent, RalsanexForm.NumericUpDownCW1stUnderCurrent, RalsanexForm.ComboBoxCW1stCondition)
            '1stErrorCCW
            k_UserMode.ErrorConditionTypeValid_Update(uiRegValue,
                                                RalsanexForm.CheckBoxCCW1stClutch, RalsanexForm.CheckBoxCCW1stOverAngle, RalsanexForm.CheckBoxCCW1stUnderAngle, RalsanexForm.CheckBoxCCW1stOverTime, RalsanexForm.CheckBoxCCW1stUnderTime, RalsanexForm.CheckBoxCCW1stOverCurrent, RalsanexForm.CheckBoxCCW1stUnderCurrent,
                                               RalsanexForm.NumericUpDownCCW1stOverAngle, RalsanexForm.NumericUpDownCCW1stUnderAngle, RalsanexForm.NumericUpDownCCW1stOverTime, RalsanexForm.NumericUpDownCCW1stUnderTime, RalsanexForm.NumericUpDownCCW1stOverCurrent, RalsanexForm.NumericUpDownCCW1stUnderCurrent, RalsanexForm.ComboBoxCCW1stCondition)

            '2ndのエラー条件のフラグ(Condition of 2nd Error )
            strRegValue = GetKeyValue("COMMON", "2ndErrorconditionTypeValid", filePath)
            UserMode.G_strErrorConDitionType.str2ndConditionType = strRegValue
            ' The 2nd phase repeats the pattern with the 2nd controls. In these long argument
            ' lists, swapping one control name would quietly tie one phase's flag to another
            ' phase's boxes, so the suffixes must match the key being read.
            uiRegValue = k_UserMode.GetUInteger(strRegValue)
            '2ndErrorCW
            k_UserMode.ErrorConditionTypeValid_Update(uiRegValue,
                                                RalsanexForm.CheckBoxCW2ndClutch, RalsanexForm.CheckBoxCW2ndOverAngle, RalsanexForm.CheckBoxCW2ndUnderAngle, RalsanexForm.CheckBoxCW2ndOverTime, RalsanexForm.CheckBoxCW2ndUnderTime, RalsanexForm.CheckBoxCW2ndOverCurrent, RalsanexForm.CheckBoxCW2ndUnderCurrent,
                                               RalsanexForm.NumericUpDownCW2ndOverAngle, RalsanexForm.NumericUpDownCW2ndUnderAngle, RalsanexForm.NumericUpDownCW2ndOverTime, RalsanexForm.NumericUpDownCW2ndUnderTime, RalsanexForm.NumericUpDownCW2ndOverCurrent, RalsanexForm.NumericUpDownCW2ndUnderCurrent, RalsanexForm.ComboBoxCW2ndCondition)
            '2ndErrorCCW
            k_UserMode.ErrorConditionTypeValid_Update(uiRegValue,
                                                RalsanexForm.CheckBoxCCW2ndClutch, RalsanexForm.CheckBoxCCW2ndOverAngle, RalsanexForm.CheckBoxCCW2ndUnderAngle, RalsanexForm.CheckBoxCCW2ndOverTime, RalsanexForm.CheckBoxCCW2ndUnderTime, RalsanexForm.CheckBoxCCW2ndOverCurrent, RalsanexForm.CheckBoxCCW2ndUnderCurrent,
                                               RalsanexForm.NumericUpDownCCW2ndOverAngle, RalsanexForm.NumericUpDownCCW2ndUnderAngle, RalsanexForm.NumericUpDownCCW2ndOverTime, RalsanexForm.NumericUpDownCCW2ndUnderTime, RalsanexForm.NumericUpDownCCW2ndOverCurrent, RalsanexForm.NumericUpDownCCW2ndUnderCurrent, RalsanexForm.ComboBoxCCW2ndCondition)


            '3rdのエラー条件のフラグ(Condition of 3rd Error )
            strRegValue = GetKeyValue("COMMON", "3rdErrorconditionTypeValid", filePath)
            ' The 3rd phase reads its own key and drives only the 3rd CW and CCW controls.
            UserMode.G_strErrorConDitionType.str3rdConditionType = strRegValue
            uiRegValue = k_UserMode.GetUInteger(strRegValue)
            '3rdErrorCW
            k_UserMode.ErrorConditionTypeValid_Update(uiRegValue,
                                                RalsanexForm.CheckBoxCW3rdClutch, RalsanexForm.CheckBoxCW3rdOverAngle, RalsanexForm.CheckBoxCW3rdUnderAngle, RalsanexForm.CheckBoxCW3rdOverTime, RalsanexForm.CheckBoxCW3rdUnderTime, RalsanexForm.CheckBoxCW3rdOverCurrent, RalsanexForm.CheckBoxCW3rdUnderCurrent,
                                               RalsanexForm.NumericUpDownCW3rdOverAngle, RalsanexForm.NumericUpDownCW3rdUnderAngle, RalsanexForm.NumericUpDownCW3rdOverTime, RalsanexForm.NumericUpDownCW3rdUnderTime, RalsanexForm.NumericUpDownCW3rdOverCurrent, RalsanexForm.NumericUpDownCW3rdUnderCurrent, RalsanexForm.ComboBoxCW3rdCondition)
            '3rdErrorCCW
            k_UserMode.ErrorConditionTypeValid_Update(uiRegValue,
                                                RalsanexForm.CheckBoxCCW3rdClutch, RalsanexForm.CheckBoxCCW3rdOverAngle, RalsanexForm.CheckBoxCCW3rdUnderAngle, RalsanexForm.CheckBoxCCW3rdOverTime, RalsanexForm.CheckBoxCCW3rdUnderTime, RalsanexForm.CheckBoxCCW3rdOverCurrent, RalsanexForm.CheckBoxCCW3rdUnderCurrent,
                                               RalsanexForm.NumericUpDownCCW3rdOverAngle, RalsanexForm.NumericUpDownCCW3rdUnderAngle, RalsanexForm.NumericUpDownCCW3rdOverTime, RalsanexForm.NumericUpDownCCW3rdUnderTime, RalsanexForm.NumericUpDownCCW3rdOverCurrent, RalsanexForm.NumericUpDownCCW3rdUnderCurrent, RalsanexForm.ComboBoxCCW3rdCondition)

            '4thのエラー条件のフラグ(Condition of 4th Error )
            strRegValue = GetKeyValue("COMMON", "4thErrorconditionTypeValid", filePath)
            ' The 4th phase follows the same store, convert, then apply-to-CW-and-CCW order.
            UserMode.G_strErrorConDitionType.str4thConditionType = strRegValue
            uiRegValue = k_UserMode.GetUInteger(strRegValue)
            '4thErrorCW
            k_UserMode.ErrorConditionTypeValid_Update(uiRegValue,
                                                RalsanexForm.CheckBoxCW4thClutch, RalsanexForm.CheckBoxCW4thOverAngle, RalsanexForm.CheckBoxCW4thUnderAngle, RalsanexForm.CheckBoxCW4thOverTime, RalsanexForm.CheckBoxCW4thUnderTime, RalsanexForm.CheckBoxCW4thOverCurrent, RalsanexForm.CheckBoxCW4thUnderCurrent,
                                               RalsanexForm.NumericUpDownCW4thOverAngle, RalsanexForm.NumericUpDownCW4thUnderAngle, RalsanexForm.NumericUpDownCW4thOverTime, RalsanexForm.NumericUpDownCW4thUnderTime, RalsanexForm.NumericUpDownCW4thOverCurrent, RalsanexForm.NumericUpDownCW4thUnderCurrent, RalsanexForm.ComboBoxCW4thCondition)
            '4thErrorCCW
            k_UserMode.ErrorConditionTypeValid_Update(uiRegValue,
                                                RalsanexForm.CheckBoxCCW4thClutch, RalsanexForm.CheckBoxCCW4thOverAngle, RalsanexForm.CheckBoxCCW4thUnderAngle, RalsanexForm.CheckBoxCCW4thOverTime, RalsanexForm.CheckBoxCCW4thUnderTime, RalsanexForm.CheckBoxCCW4thOverCurrent, RalsanexForm.CheckBoxCCW4thUnderCurrent,
                                               RalsanexForm.NumericUpDownCCW4thOverAngle, RalsanexForm.NumericUpDownCCW4thUnderAngle, RalsanexForm.NumericUpDownCCW4thOverTime, RalsanexForm.NumericUpDownCCW4thUnderTime, RalsanexForm.NumericUpDownCCW4thOverCurrent, RalsanexForm.NumericUpDownCCW4thUnderCurrent, RalsanexForm.ComboBoxCCW4thCondition)

            '5thのエラー条件のフラグ(Condition of 5th Error )
            strRegValue = GetKeyValue("COMMON", "5thErrorconditionTypeValid", filePath)
            ' The 5th phase follows the same order, with its own key and its own 5th controls.
            UserMode.G_strErrorConDitionType.str5thConditionType = strRegValue
            uiRegValue = k_UserMode.GetUInteger(strRegValue)
            '5thErrorCW
            k_UserMode.ErrorConditionTypeValid_Update(uiRegValue,
                                                RalsanexForm.CheckBoxCW5thClutch, RalsanexForm.CheckBoxCW5thOverAngle, RalsanexForm.CheckBoxCW5thUnderAngle, RalsanexForm.CheckBoxCW5thOverTime, RalsanexForm.CheckBoxCW5thUnderTime, RalsanexForm.CheckBoxCW5thOverCurrent, RalsanexForm.CheckBoxCW5thUnderCurrent,
                                               RalsanexForm.NumericUpDownCW5thOverAngle, RalsanexForm.NumericUpDownCW5thUnderAngle, RalsanexForm.NumericUpDownCW5thOverTime, RalsanexForm.NumericUpDownCW5thUnderTime, RalsanexForm.NumericUpDownCW5thOverCurrent, RalsanexForm.NumericUpDownCW5thUnderCurrent, RalsanexForm.ComboBoxCW5thCondition)
            '5thErrorCCW
            k_UserMode.ErrorConditionTypeValid_Update(uiRegValue,
                                                RalsanexForm.CheckBoxCCW5thClutch, RalsanexForm.CheckBoxCCW5thOverAngle, RalsanexForm.CheckBoxCCW5thUnderAngle, RalsanexForm.CheckBoxCCW5thOverTime, RalsanexForm.CheckBoxCCW5thUnderTime, RalsanexForm.CheckBoxCCW5thOverCurrent, RalsanexForm.CheckBoxCCW5thUnderCurrent,
                                               RalsanexForm.NumericUpDownCCW5thOverAngle, RalsanexForm.NumericUpDownCCW5thUnderAngle, RalsanexForm.NumericUpDownCCW5thOverTime, RalsanexForm.NumericUpDownCCW5thUnderTime, RalsanexForm.NumericUpDownCCW5thOverCurrent, RalsanexForm.NumericUpDownCCW5thUnderCurrent, RalsanexForm.ComboBoxCCW5thCondition)

            '6thのエラー条件のフラグ(Condition of 6th Error )
            strRegValue = GetKeyValue("COMMON", "6thErrorconditionTypeValid", filePath)
            ' The 6th phase uses the same sequence again, with the 6th controls.
            UserMode.G_strErrorConDitionType.str6thConditionType = strRegValue
            uiRegValue = k_UserMode.GetUInteger(strRegValue)
            '6thErrorCW
            k_UserMode.ErrorConditionTypeValid_Update(uiRegValue,
                                                RalsanexForm.CheckBoxCW6thClutch, RalsanexForm.CheckBoxCW6thOverAngle, RalsanexForm.CheckBoxCW6thUnderAngle, RalsanexForm.CheckBoxCW6thOverTime, RalsanexForm.CheckBoxCW6thUnderTime, RalsanexForm.CheckBoxCW6thOverCurrent, RalsanexForm.CheckBoxCW6thUnderCurrent,
                                               RalsanexForm.NumericUpDownCW6thOverAngle, RalsanexForm.NumericUpDownCW6thUnderAngle, RalsanexForm.NumericUpDownCW6thOverTime, RalsanexForm.NumericUpDownCW6thUnderTime, RalsanexForm.NumericUpDownCW6thOverCurrent, RalsanexForm.NumericUpDownCW6thUnderCurrent, RalsanexForm.ComboBoxCW6thCondition)
            '6thErrorCCW
            k_UserMode.ErrorConditionTypeValid_Update(uiRegValue,
                                                RalsanexForm.CheckBoxCCW6thClutch, RalsanexForm.CheckBoxCCW6thOverAngle, RalsanexForm.CheckBoxCCW6thUnderAngle, RalsanexForm.CheckBoxCCW6thOverTime, RalsanexForm.CheckBoxCCW6thUnderTime, RalsanexForm.CheckBoxCCW6thOverCurrent, RalsanexForm.CheckBoxCCW6thUnderCurrent,
                                               RalsanexForm.NumericUpDownCCW6thOverAngle, RalsanexForm.NumericUpDownCCW6thUnderAngle, RalsanexForm.NumericUpDownCCW6thOverTime, RalsanexForm.NumericUpDownCCW6thUnderTime, RalsanexForm.NumericUpDownCCW6thOverCurrent, RalsanexForm.NumericUpDownCCW6thUnderCurrent, RalsanexForm.ComboBoxCCW6thCondition)

            '7thのエラー条件のフラグ(Condition of 7th Error )
            strRegValue = GetKeyValue("COMMON", "7thErrorconditionTypeValid", filePath)
            ' The 7th error phase is the last. After it the COMMON section is finished, and only
            ' INITIALIZE keys remain.
            UserMode.G_strErrorConDitionType.str7thConditionType = strRegValue
            uiRegValue = k_UserMode.GetUInteger(strRegValue)
            '7thErrorCW
            k_UserMode.ErrorConditionTypeValid_Update(uiRegValue,
                                                RalsanexForm.CheckBoxCW7thClutch, RalsanexForm.CheckBoxCW7thOverAngle, RalsanexForm.CheckBoxCW7thUnderAngle, RalsanexForm.CheckBoxCW7thOverTime, RalsanexForm.CheckBoxCW7thUnderTime, RalsanexForm.CheckBoxCW7thOverCurrent, RalsanexForm.CheckBoxCW7thUnderCurrent,
                                               RalsanexForm.NumericUpDownCW7thOverAngle, RalsanexForm.NumericUpDownCW7thUnderAngle, RalsanexForm.NumericUpDownCW7thOverTime, RalsanexForm.NumericUpDownCW7thUnderTime, RalsanexForm.NumericUpDownCW7thOverCurrent, RalsanexForm.NumericUpDownCW7thUnderCurrent, RalsanexForm.ComboBoxCW7thCondition)
            '7thErrorCCW
            k_UserMode.ErrorConditionTypeValid_Update(uiRegValue,
                                                RalsanexForm.CheckBoxCCW7thClutch, RalsanexForm.CheckBoxCCW7thOverAngle, RalsanexForm.CheckBoxCCW7thUnderAngle, RalsanexForm.CheckBoxCCW7thOverTime, RalsanexForm.CheckBoxCCW7thUnderTime, RalsanexForm.CheckBoxCCW7thOverCurrent, RalsanexForm.CheckBoxCCW7thUnderCurrent,
                                               RalsanexForm.NumericUpDownCCW7thOverAngle, RalsanexForm.NumericUpDownCCW7thUnderAngle, RalsanexForm.NumericUpDownCCW7thOverTime, RalsanexForm.NumericUpDownCCW7thUnderTime, RalsanexForm.NumericUpDownCCW7thOverCurrent, RalsanexForm.NumericUpDownCCW7thUnderCurrent, RalsanexForm.ComboBoxCCW7thCondition)
            ''Lighting
            strRegValue = GetKeyValue("INITIALIZE", "LightingInit", filePath)
            ' INITIALIZE text values are only stored, raw and untested, in shared UserMode fields.
            ' From here on, no control on RalsanexForm is touched.
            UserMode.G_strInitLighting = strRegValue
            '' Buzzer
            strRegValue = GetKeyValue("INITIALIZE", "BuzzerInit", filePath)
            UserMode.G_strInitBuzzer = strRegValue
            'Brake
            strRegValue = GetKeyValue("INITIALIZE", "BrakeInit", filePath)
            UserMode.G_strInitBrake = strRegValue
            'Allowed Rotation
            strRegValue = GetKeyValue("INITIALIZE", "AllowedInit", filePath)
            UserMode.G_strInitAllowed = strRegValue
            'Screw for indication
            strRegValue = GetKeyValue("INITIALIZE", "ScrewInit", filePath)
            UserMode.G_strInitScrew = strRegValue
            'Planetary
            uiRegValue = GetKeyValueUIntger("INITIALIZE", "PlanetaryGearRationInit", filePath, 0)
            ' Numeric keys are read through GetKeyValueUIntger with 0 as its last argument. The
            ' UInt32 result passes through uiRegValue into the matching G_dInit field.
            UserMode.G_dInitPlanetaryGearRation = uiRegValue
            'Head Gear Ration
            uiRegValue = GetKeyValueUIntger("INITIALIZE", "HeadGearRationInit", filePath, 0)
            UserMode.G_dInitHeadGearRation = uiRegValue
            'User Gear Ration
            uiRegValue = GetKeyValueUIntger("INITIALIZE", "UserGearRationInit", filePath, 0)
            UserMode.G_dInitUserGearRation = uiRegValue
            'Total Gear Ration
            uiRegValue = GetKeyValueUIntger("INITIALIZE", "TotalGearRationInit", filePath, 0)
            ' The total ratio is read from its own key like the others. It is not computed here
            ' from the planetary, head and user ratios.
            UserMode.G_dInitTotalGearRation = uiRegValue
            'Restart Time OK
            uiRegValue = GetKeyValueUIntger("INITIALIZE", "RestartDelayOKInit", filePath, 0)
            ' Both restart delays, OK and NOK, use the same numeric read path as the gear ratios.
            ' They are stored separately so each outcome keeps its own value.
            UserMode.G_dInitRestartDelayOK = uiRegValue
            'Restart Time NOK
            uiRegValue = GetKeyValueUIntger("INITIALIZE", "RestartDelayNOKInit", filePath, 0)
            UserMode.G_dInitRestartDelayNOK = uiRegValue

        Catch ex As Exception
            ' Logs the method name, the config path and the exception message. Keys after the
            ' failing one are not read, so their controls and fields keep whatever they held
            ' before this call.
            k_clsLog.OutputLog(MethodBase.GetCurrentMethod().Name, filePath, ex.Message)
            ' This flag is how callers learn of the failure, since the return value stays 0.
            G_iErrorFlg = 1
        End Try
        Return iReturnValue
    End Function

#End Region


End Class
