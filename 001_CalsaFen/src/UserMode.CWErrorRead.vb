' Configures and fills the CW settings controls of a RalsanexForm for seven numbered conditions,
' and builds request strings that read CW error settings. Each GetStrRequest function frames two
' LSB-first command strings and the user-mode address, then adds a checksum and an authentication
' suffix made from the current minute, the current second and CommunicationLib.G_strAuth. Each Set
' function splits two reply strings into seven 4-character fields, one per condition, converts
' them with GetUInteger and a value helper, and writes rounded results into the controls. It
' returns 0, or -1 when any step throws. The Increment and Maximum of the controls come from the
' shared G_*Increment and G_*Max values through the two MaxSetting methods, and they matter when
' values are assigned: rounding uses the current Increment, and a Value outside Minimum..Maximum
' throws. SetCWErrorType ends by calling SetCWErrorConditionMaxSetting, and SetCWErrorAngle sets
' no limits of its own.
Option Compare Text
Option Strict Off
Imports System.Text

Partial Public Class UserMode


    ''' <summary>
    ''' Sets the step size and upper limit of the two value controls for each of the seven
    ''' conditions. The first control of a condition is limited by time or by angle, depending on
    ''' the text in that condition's combo box. The second control is always limited by current. The
    ''' combo boxes are read through RalsanexForm, while the controls that get changed belong to MF.
    ''' </summary>
    Public Sub SetCWConditionMaxSetting(ByVal MF As RalsanexForm)

        ' String.Equals compares ordinally, so Option Compare Text does not make this test
        ' case-insensitive. Any text other than LIST_ITEM_TIME, including empty text, takes the
        ' angle branch.
        If (RalsanexForm.ComboBoxCW1stCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME)) Then
            ' Increment is set before Maximum here, in the same order
            ' SetCWErrorConditionMaxSetting uses.
            MF.NumericUpDownCW1stCondition.Increment = CDec(G_dTimeIncrement)
            ' If the new Maximum is below the control's current Value, the NumericUpDown pulls
            ' Value down to the new Maximum. Switching the combo box can therefore change a value
            ' the user already entered.
            MF.NumericUpDownCW1stCondition.Maximum = CDec(G_TimeMax.d1stTime)
        Else
            MF.NumericUpDownCW1stCondition.Increment = CDec(G_uiAngleIncrement)
            MF.NumericUpDownCW1stCondition.Maximum = CDec(G_AngleMax.ui1stAngle)
        End If

        ' The second control of each condition holds a current value, so it takes the current step
        ' and this condition's current maximum whatever the combo box says.
        MF.NumericUpDownCW1stCondition2.Increment = CDec(G_dCurrentIncrement)
        MF.NumericUpDownCW1stCondition2.Maximum = CDec(G_CurrentMax.d1stCurrent)

        ' The 2nd to 7th conditions repeat the same pattern. Each one uses the G_TimeMax,
        ' G_AngleMax and G_CurrentMax member for its own ordinal.
        If (RalsanexForm.ComboBoxCW2ndCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME)) Then
            MF.NumericUpDownCW2ndCondition.Increment = CDec(G_dTimeIncrement)
            MF.NumericUpDownCW2ndCondition.Maximum = CDec(G_TimeMax.d2ndTime)
        Else
            MF.NumericUpDownCW2ndCondition.Increment = CDec(G_uiAngleIncrement)
            MF.NumericUpDownCW2ndCondition.Maximum = CDec(G_AngleMax.ui2ndAngle)
        End If

        MF.NumericUpDownCW2ndCondition2.Increment = CDec(G_dCurrentIncrement)
        MF.NumericUpDownCW2ndCondition2.Maximum = CDec(G_CurrentMax.d2ndCurrent)

        If (RalsanexForm.ComboBoxCW3rdCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME)) Then
            MF.NumericUpDownCW3rdCondition.Increment = CDec(G_dTimeIncrement)
            MF.NumericUpDownCW3rdCondition.Maximum = CDec(G_TimeMax.d3rdTime)
        Else
            MF.NumericUpDownCW3rdCondition.Increment = CDec(G_uiAngleIncrement)
            MF.NumericUpDownCW3rdCondition.Maximum = CDec(G_AngleMax.ui3rdAngle)
        End If

        MF.NumericUpDownCW3rdCondition2.Increment = CDec(G_dCurrentIncrement)
        MF.NumericUpDownCW3rdCondition2.Maximum = CDec(G_CurrentMax.d3rdCurrent)

        If (RalsanexForm.ComboBoxCW4thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME)) Then
            MF.NumericUpDownCW4thCondition.Increment = CDec(G_dTimeIncrement)
            MF.NumericUpDownCW4thCondition.Maximum = CDec(G_TimeMax.d4thTime)
        Else
            MF.NumericUpDownCW4thCondition.Increment = CDec(G_uiAngleIncrement)
            MF.NumericUpDownCW4thCondition.Maximum = CDec(G_AngleMax.ui4thAngle)
        End If

        MF.NumericUpDownCW4thCondition2.Increment = CDec(G_dCurrentIncrement)
        MF.NumericUpDownCW4thCondition2.Maximum = CDec(G_CurrentMax.d4thCurrent)

        If (RalsanexForm.ComboBoxCW5thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME)) Then
            MF.NumericUpDownCW5thCondition.Increment = CDec(G_dTimeIncrement)
            MF.NumericUpDownCW5thCondition.Maximum = CDec(G_TimeMax.d5thTime)
        Else
            MF.NumericUpDownCW5thCondition.Increment = CDec(G_uiAngleIncrement)
            MF.NumericUpDownCW5thCondition.Maximum = CDec(G_AngleMax.ui5thAngle)
        End If

        MF.NumericUpDownCW5thCondition2.Increment = CDec(G_dCurrentIncrement)
        MF.NumericUpDownCW5thCondition2.Maximum = CDec(G_CurrentMax.d5thCurrent)

        If (RalsanexForm.ComboBoxCW6thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME)) Then
            MF.NumericUpDownCW6thCondition.Increment = CDec(G_dTimeIncrement)
            MF.NumericUpDownCW6thCondition.Maximum = CDec(G_TimeMax.d6thTime)
        Else
            MF.NumericUpDownCW6thCondition.Increment = CDec(G_uiAngleIncrement)
            MF.NumericUpDownCW6thCondition.Maximum = CDec(G_AngleMax.ui6thAngle)
        End If

        MF.NumericUpDownCW6thCondition2.Increment = CDec(G_dCurrentIncrement)
        MF.NumericUpDownCW6thCondition2.Maximum = CDec(G_CurrentMax.d6thCurrent)

        If (RalsanexForm.ComboBoxCW7thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME)) Then
            MF.NumericUpDownCW7thCondition.Increment = CDec(G_dTimeIncrement)
            MF.NumericUpDownCW7thCondition.Maximum = CDec(G_TimeMax.d7thTime)
        Else
            MF.NumericUpDownCW7thCondition.Increment = CDec(G_uiAngleIncrement)
            MF.NumericUpDownCW7thCondition.Maximum = CDec(G_AngleMax.ui7thAngle)
        End If

        MF.NumericUpDownCW7thCondition2.Increment = CDec(G_dCurrentIncrement)
        ' SetCWErrorType rounds the reply values with the Increment set in this method, so its
        ' results depend on this method having run with the current combo box selections.
        MF.NumericUpDownCW7thCondition2.Maximum = CDec(G_CurrentMax.d7thCurrent)

    End Sub


#Region "CW Error Type"
    ''' <summary>
    ''' Get CW Error Type
    ''' </summary>
    Public Function GetStrRequestCWErrorType() As String
        ' Builds a read request that asks for two blocks at once: the CW phase-condition current
        ' and the CW error type. SetCWErrorType reads the same two blocks, in this order, from
        ' strData1 and strData2.
        Dim strRequest As String = String.Empty
        Dim strCheckSum As String = String.Empty
        Dim sb As StringBuilder = New StringBuilder
        Dim sbAuth As StringBuilder = New StringBuilder
        Dim commonlib As CommonLib = New CommonLib
        Dim comlib As CommunicationLib = New CommunicationLib

        ' Each block is three parts: the SC hex built from six zeros, the CS hex built from zero,
        ' and the command string converted to LSB-first order.
        sb.Append(comlib.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sb.Append(comlib.GetStrCSHex(0))
        ' ConvertLsbFirst reorders the command constant before it is appended, so the constant is
        ' written most-significant first and sent least-significant first.
        sb.Append(commonlib.ConvertLsbFirst(COMMAND_CW_PHASE_CONDITION_CURRENT_STRING))
        sb.Append(comlib.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sb.Append(comlib.GetStrCSHex(0))
        sb.Append(commonlib.ConvertLsbFirst(COMMAND_CW_ERROR_TYPE_STRING))

        ' The user-mode address follows both command blocks and is also sent LSB-first. It is part
        ' of the body that the checksum covers.
        sb.Append(commonlib.ConvertLsbFirst(USER_MODE_ADDRESS))

        'Check Sum
        sbAuth.Append(commonlib.GetStrNowMinute)
        ' Minute and second come from the clock at call time, so two calls made at different
        ' moments give different suffixes and checksums.
        sbAuth.Append(commonlib.GetStrNowSecond)
        sbAuth.Append(CommunicationLib.G_strAuth)
        ' The checksum is computed over the body followed by the authentication suffix. Changing
        ' the suffix, or the order of the parts, changes the checksum.
        strCheckSum = comlib.GetStrCheckSum(sb.ToString + sbAuth.ToString)

        ' The final layout is body, then checksum, then authentication suffix. The checksum sits
        ' before the suffix even though it was computed with the suffix included.
        strRequest = sb.ToString + strCheckSum + sbAuth.ToString

        Return strRequest

    End Function


    ''' <summary>
    ''' Set CW Error Type
    ''' </summary>
    Public Function SetCWErrorType(ByVal MF As RalsanexForm, ByVal strData1 As String, ByVal strData2 As String) As Integer
        ' Parses the reply to GetStrRequestCWErrorType. strData1 holds seven 4-character current
        ' fields and strData2 holds seven 4-character error-type fields, at offsets 0, 4, 8, 12,
        ' 16, 20 and 24. Each string must therefore be at least 28 characters long.
        Dim uiConverted As UInteger = 0
        Dim dValue As Double = 0.0D
        Dim strStartBit As String = String.Empty
        Dim commonlib As CommonLib = New CommonLib

        ' A null or too-short string, a field GetUInteger rejects, or a rounded value outside a
        ' control's Minimum..Maximum all throw and end up in the Catch. Conditions handled before
        ' the failing field keep their new values, because nothing is rolled back.
        Try
            '--------------------------------------------------------------------------------------------------------------------------------------------
            'CW Phase Condition Current
            '--------------------------------------------------------------------------------------------------------------------------------------------
            uiConverted = GetUInteger(strData1.Substring(0, 4))
            ' GetCurrentValue scales the raw field against this condition's maximum current. The
            ' result is kept unrounded in G_CurrentCW.
            dValue = GetCurrentValue(uiConverted, G_CurrentMax.d1stCurrent)
            ' The shared G_CurrentCW holds the full-precision value. Only the copy shown in the
            ' control is rounded to the control's Increment.
            G_CurrentCW.d1stCurrent = dValue
            '2021.03.08 Small Number Digit is omitted
            MF.NumericUpDownCW1stCondition2.Value = CDec(CommonLib.ToRoundIncrement(G_CurrentCW.d1stCurrent, CDbl(MF.NumericUpDownCW1stCondition2.Increment)))

            ' Field 2 uses characters 4 to 7. Each later condition moves 4 characters further on,
            ' so the 7th condition reads characters 24 to 27.
            uiConverted = GetUInteger(strData1.Substring(4, 4))
            dValue = GetCurrentValue(uiConverted, G_CurrentMax.d2ndCurrent)
            G_CurrentCW.d2ndCurrent = dValue
            '2021.03.08 Small Number Digit is omitted
            MF.NumericUpDownCW2ndCondition2.Value = CDec(CommonLib.ToRoundIncrement(G_CurrentCW.d2ndCurrent, CDbl(MF.NumericUpDownCW2ndCondition2.Increment)))

            uiConverted = GetUInteger(strData1.Substring(8, 4))
            dValue = GetCurrentValue(uiConverted, G_CurrentMax.d3rdCurrent)
            G_CurrentCW.d3rdCurrent = dValue
            '2021.03.08 Small Number Digit is omitted
            MF.NumericUpDownCW3rdCondition2.Value = CDec(CommonLib.ToRoundIncrement(G_CurrentCW.d3rdCurrent, CDbl(MF.NumericUpDownCW3rdCondition2.Increment)))

            uiConverted = GetUInteger(strData1.Substring(12, 4))
            dValue = GetCurrentValue(uiConverted, G_CurrentMax.d4thCurrent)
            G_CurrentCW.d4thCurrent = dValue
            '2021.03.08 Small Number Digit is omitted
            MF.NumericUpDownCW4thCondition2.Value = CDec(CommonLib.ToRoundIncrement(G_CurrentCW.d4thCurrent, CDbl(MF.NumericUpDownCW4thCondition2.Increment)))

            uiConverted = GetUInteger(strData1.Substring(16, 4))
            dValue = GetCurrentValue(uiConverted, G_CurrentMax.d5thCurrent)
            G_CurrentCW.d5thCurrent = dValue
            '2021.03.08 Small Number Digit is omitted
            MF.NumericUpDownCW5thCondition2.Value = CDec(CommonLib.ToRoundIncrement(G_CurrentCW.d5thCurrent, CDbl(MF.NumericUpDownCW5thCondition2.Increment)))

            uiConverted = GetUInteger(strData1.Substring(20, 4))
            dValue = GetCurrentValue(uiConverted, G_CurrentMax.d6thCurrent)
            G_CurrentCW.d6thCurrent = dValue
            '2021.03.08 Small Number Digit is omitted
            MF.NumericUpDownCW6thCondition2.Value = CDec(CommonLib.ToRoundIncrement(G_CurrentCW.d6thCurrent, CDbl(MF.NumericUpDownCW6thCondition2.Increment)))

            uiConverted = GetUInteger(strData1.Substring(24, 4))
            dValue = GetCurrentValue(uiConverted, G_CurrentMax.d7thCurrent)
            G_CurrentCW.d7thCurrent = dValue
            '2021.03.08 Small Number Digit is omitted
            MF.NumericUpDownCW7thCondition2.Value = CDec(CommonLib.ToRoundIncrement(G_CurrentCW.d7thCurrent, CDbl(MF.NumericUpDownCW7thCondition2.Increment)))


            '--------------------------------------------------------------------------------------------------------------------------------------------
            'CW Error Type
            '--------------------------------------------------------------------------------------------------------------------------------------------
            uiConverted = GetUInteger(strData2.Substring(0, 4))
            ' ErrorConditionType_Update spreads one 4-character error-type field over the
            ' condition's seven check boxes: clutch, over angle, under angle, over time, under
            ' time, over current and under current.
            ErrorConditionType_Update(uiConverted, MF.CheckBoxCW1stClutch, MF.CheckBoxCW1stOverAngle, _
                                      MF.CheckBoxCW1stUnderAngle, MF.CheckBoxCW1stOverTime, MF.CheckBoxCW1stUnderTime, MF.CheckBoxCW1stOverCurrent, _
                                      MF.CheckBoxCW1stUnderCurrent)

            ' The same seven-check-box update is repeated for conditions 2 to 7, each reading its
            ' own 4-character slice of strData2.
            uiConverted = GetUInteger(strData2.Substring(4, 4))
            ErrorConditionType_Update(uiConverted, MF.CheckBoxCW2ndClutch, MF.CheckBoxCW2ndOverAngle, _
                                      MF.CheckBoxCW2ndUnderAngle, MF.CheckBoxCW2ndOverTime, MF.CheckBoxCW2ndUnderTime, MF.CheckBoxCW2ndOverCurrent, _
                                      MF.CheckBoxCW2ndUnderCurrent)

            uiConverted = GetUInteger(strData2.Substring(8, 4))
            ErrorConditionType_Update(uiConverted, MF.CheckBoxCW3rdClutch, MF.CheckBoxCW3rdOverAngle, _
                                      MF.CheckBoxCW3rdUnderAngle, MF.CheckBoxCW3rdOverTime, MF.CheckBoxCW3rdUnderTime, MF.CheckBoxCW3rdOverCurrent, _
                                      MF.CheckBoxCW3rdUnderCurrent)

            uiConverted = GetUInteger(strData2.Substring(12, 4))
            ErrorConditionType_Update(uiConverted, MF.CheckBoxCW4thClutch, MF.CheckBoxCW4thOverAngle, _
                                      MF.CheckBoxCW4thUnderAngle, MF.CheckBoxCW4thOverTime, MF.CheckBoxCW4thUnderTime, MF.CheckBoxCW4thOverCurrent, _
                                      MF.CheckBoxCW4thUnderCurrent)

            uiConverted = GetUInteger(strData2.Substring(16, 4))
            ErrorConditionType_Update(uiConverted, MF.CheckBoxCW5thClutch, MF.CheckBoxCW5thOverAngle, _
                                      MF.CheckBoxCW5thUnderAngle, MF.CheckBoxCW5thOverTime, MF.CheckBoxCW5thUnderTime, MF.CheckBoxCW5thOverCurrent, _
                                      MF.CheckBoxCW5thUnderCurrent)

            uiConverted = GetUInteger(strData2.Substring(20, 4))
            ErrorConditionType_Update(uiConverted, MF.CheckBoxCW6thClutch, MF.CheckBoxCW6thOverAngle, _
                                      MF.CheckBoxCW6thUnderAngle, MF.CheckBoxCW6thOverTime, MF.CheckBoxCW6thUnderTime, MF.CheckBoxCW6thOverCurrent, _
                                      MF.CheckBoxCW6thUnderCurrent)

            uiConverted = GetUInteger(strData2.Substring(24, 4))
            ' This is the last field of strData2, at offset 24. After it, the limit setup below
            ' runs only if every field above parsed without an exception.
            ErrorConditionType_Update(uiConverted, MF.CheckBoxCW7thClutch, MF.CheckBoxCW7thOverAngle, _
                                      MF.CheckBoxCW7thUnderAngle, MF.CheckBoxCW7thOverTime, MF.CheckBoxCW7thUnderTime, MF.CheckBoxCW7thOverCurrent, _
                                      MF.CheckBoxCW7thUnderCurrent)


            'Make sure Max value is right
            SetCWErrorConditionMaxSetting(MF)

        Catch ex As Exception
            ' The error is logged with this method's name and the exception message, and the
            ' exception is not rethrown. The caller learns of the failure only through the -1.
            commonlib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
            ' -1 means at least one field was not applied. Controls and G_CurrentCW entries for
            ' earlier conditions may already hold new values.
            Return -1
        End Try


        ' 0 is returned only after all fourteen fields are applied and the error-limit controls
        ' are configured.
        Return 0

    End Function

    ''' <summary>
    ''' Make sure Max value is right
    ''' </summary>
    Public Sub SetCWErrorConditionMaxSetting(ByVal MF As RalsanexForm)
        ' Sets step sizes and upper limits for the six error-limit controls of each of the seven
        ' conditions. Unlike SetCWConditionMaxSetting, it checks no combo box: the angle, time and
        ' current limit controls are all configured every time.
        MF.NumericUpDownCW1stOverAngle.Increment = CDec(G_uiAngleIncrement)
        MF.NumericUpDownCW1stUnderAngle.Increment = CDec(G_uiAngleIncrement)
        MF.NumericUpDownCW1stOverTime.Increment = CDec(G_dTimeIncrement)
        MF.NumericUpDownCW1stUnderTime.Increment = CDec(G_dTimeIncrement)
        MF.NumericUpDownCW1stOverCurrent.Increment = CDec(G_dCurrentIncrement)
        MF.NumericUpDownCW1stUnderCurrent.Increment = CDec(G_dCurrentIncrement)

        MF.NumericUpDownCW2ndOverAngle.Increment = CDec(G_uiAngleIncrement)
        MF.NumericUpDownCW2ndUnderAngle.Increment = CDec(G_uiAngleIncrement)
        MF.NumericUpDownCW2ndOverTime.Increment = CDec(G_dTimeIncrement)
        MF.NumericUpDownCW2ndUnderTime.Increment = CDec(G_dTimeIncrement)
        MF.NumericUpDownCW2ndOverCurrent.Increment = CDec(G_dCurrentIncrement)
        MF.NumericUpDownCW2ndUnderCurrent.Increment = CDec(G_dCurrentIncrement)

        MF.NumericUpDownCW3rdOverAngle.Increment = CDec(G_uiAngleIncrement)
        MF.NumericUpDownCW3rdUnderAngle.Increment = CDec(G_uiAngleIncrement)
        MF.NumericUpDownCW3rdOverTime.Increment = CDec(G_dTimeIncrement)
        MF.NumericUpDownCW3rdUnderTime.Increment = CDec(G_dTimeIncrement)
        MF.NumericUpDownCW3rdOverCurrent.Increment = CDec(G_dCurrentIncrement)
        MF.NumericUpDownCW3rdUnderCurrent.Increment = CDec(G_dCurrentIncrement)

        MF.NumericUpDownCW4thOverAngle.Increment = CDec(G_uiAngleIncrement)
        MF.NumericUpDownCW4thUnderAngle.Increment = CDec(G_uiAngleIncrement)
        MF.NumericUpDownCW4thOverTime.Increment = CDec(G_dTimeIncrement)
        MF.NumericUpDownCW4thUnderTime.Increment = CDec(G_dTimeIncrement)
        MF.NumericUpDownCW4thOverCurrent.Increment = CDec(G_dCurrentIncrement)
        MF.NumericUpDownCW4thUnderCurrent.Increment = CDec(G_dCurrentIncrement)

        MF.NumericUpDownCW5thOverAngle.Increment = CDec(G_uiAngleIncrement)
        MF.NumericUpDownCW5thUnderAngle.Increment = CDec(G_uiAngleIncrement)
        MF.NumericUpDownCW5thOverTime.Increment = CDec(G_dTimeIncrement)
        MF.NumericUpDownCW5thUnderTime.Increment = CDec(G_dTimeIncrement)
        MF.NumericUpDownCW5thOverCurrent.Increment = CDec(G_dCurrentIncrement)
        MF.NumericUpDownCW5thUnderCurrent.Increment = CDec(G_dCurrentIncrement)

        MF.NumericUpDownCW6thOverAngle.Increment = CDec(G_uiAngleIncrement)
        MF.NumericUpDownCW6thUnderAngle.Increment = CDec(G_uiAngleIncrement)
        MF.NumericUpDownCW6thOverTime.Increment = CDec(G_dTimeIncrement)
        MF.NumericUpDownCW6thUnderTime.Increment = CDec(G_dTimeIncrement)
        MF.NumericUpDownCW6thOverCurrent.Increment = CDec(G_dCurrentIncrement)
        MF.NumericUpDownCW6thUnderCurrent.Increment = CDec(G_dCurrentIncrement)

        MF.NumericUpDownCW7thOverAngle.Increment = CDec(G_uiAngleIncrement)
        MF.NumericUpDownCW7thUnderAngle.Increment = CDec(G_uiAngleIncrement)
        MF.NumericUpDownCW7thOverTime.Increment = CDec(G_dTimeIncrement)
        MF.NumericUpDownCW7thUnderTime.Increment = CDec(G_dTimeIncrement)
        MF.NumericUpDownCW7thOverCurrent.Increment = CDec(G_dCurrentIncrement)
        MF.NumericUpDownCW7thUnderCurrent.Increment = CDec(G_dCurrentIncrement)

        'You have to check Maximum after setting Increment
        MF.NumericUpDownCW1stOverAngle.Maximum = CDec(G_AngleMax.ui1stAngle)
        ' The over and under limits of a condition share the same maximum. For example, both
        ' CW1stOverAngle and CW1stUnderAngle top out at G_AngleMax.ui1stAngle.
        MF.NumericUpDownCW1stUnderAngle.Maximum = CDec(G_AngleMax.ui1stAngle)
        MF.NumericUpDownCW1stOverTime.Maximum = CDec(G_TimeMax.d1stTime)
        MF.NumericUpDownCW1stUnderTime.Maximum = CDec(G_TimeMax.d1stTime)
        MF.NumericUpDownCW1stOverCurrent.Maximum = CDec(G_CurrentMax.d1stCurrent)
        MF.NumericUpDownCW1stUnderCurrent.Maximum = CDec(G_CurrentMax.d1stCurrent)

        ' A Maximum lower than a control's current Value clamps that Value down to the Maximum.
        ' Shrinking G_*Max values here can therefore change limits already shown on the form.
        MF.NumericUpDownCW2ndOverAngle.Maximum = CDec(G_AngleMax.ui2ndAngle)
        MF.NumericUpDownCW2ndUnderAngle.Maximum = CDec(G_AngleMax.ui2ndAngle)
        MF.NumericUpDownCW2ndOverTime.Maximum = CDec(G_TimeMax.d2ndTime)
        MF.NumericUpDownCW2ndUnderTime.Maximum = CDec(G_TimeMax.d2ndTime)
        MF.NumericUpDownCW2ndOverCurrent.Maximum = CDec(G_CurrentMax.d2ndCurrent)
        MF.NumericUpDownCW2ndUnderCurrent.Maximum = CDec(G_CurrentMax.d2ndCurrent)

        MF.NumericUpDownCW3rdOverAngle.Maximum = CDec(G_AngleMax.ui3rdAngle)
        MF.NumericUpDownCW3rdUnderAngle.Maximum = CDec(G_AngleMax.ui3rdAngle)
        MF.NumericUpDownCW3rdOverTime.Maximum = CDec(G_TimeMax.d3rdTime)
        MF.NumericUpDownCW3rdUnderTime.Maximum = CDec(G_TimeMax.d3rdTime)
        MF.NumericUpDownCW3rdOverCurrent.Maximum = CDec(G_CurrentMax.d3rdCurrent)
        MF.NumericUpDownCW3rdUnderCurrent.Maximum = CDec(G_CurrentMax.d3rdCurrent)

        MF.NumericUpDownCW4thOverAngle.Maximum = CDec(G_AngleMax.ui4thAngle)
        MF.NumericUpDownCW4thUnderAngle.Maximum = CDec(G_AngleMax.ui4thAngle)
        MF.NumericUpDownCW4thOverTime.Maximum = CDec(G_TimeMax.d4thTime)
        MF.NumericUpDownCW4thUnderTime.Maximum = CDec(G_TimeMax.d4thTime)
        MF.NumericUpDownCW4thOverCurrent.Maximum = CDec(G_CurrentMax.d4thCurrent)
        MF.NumericUpDownCW4thUnderCurrent.Maximum = CDec(G_CurrentMax.d4thCurrent)

        MF.NumericUpDownCW5thOverAngle.Maximum = CDec(G_AngleMax.ui5thAngle)
        MF.NumericUpDownCW5thUnderAngle.Maximum = CDec(G_AngleMax.ui5thAngle)
        MF.NumericUpDownCW5thOverTime.Maximum = CDec(G_TimeMax.d5thTime)
        MF.NumericUpDownCW5thUnderTime.Maximum = CDec(G_TimeMax.d5thTime)
        MF.NumericUpDownCW5thOverCurrent.Maximum = CDec(G_CurrentMax.d5thCurrent)
        MF.NumericUpDownCW5thUnderCurrent.Maximum = CDec(G_CurrentMax.d5thCurrent)

        MF.NumericUpDownCW6thOverAngle.Maximum = CDec(G_AngleMax.ui6thAngle)
        MF.NumericUpDownCW6thUnderAngle.Maximum = CDec(G_AngleMax.ui6thAngle)
        MF.NumericUpDownCW6thOverTime.Maximum = CDec(G_TimeMax.d6thTime)
        MF.NumericUpDownCW6thUnderTime.Maximum = CDec(G_TimeMax.d6thTime)
        MF.NumericUpDownCW6thOverCurrent.Maximum = CDec(G_CurrentMax.d6thCurrent)
        MF.NumericUpDownCW6thUnderCurrent.Maximum = CDec(G_CurrentMax.d6thCurrent)

        MF.NumericUpDownCW7thOverAngle.Maximum = CDec(G_AngleMax.ui7thAngle)
        MF.NumericUpDownCW7thUnderAngle.Maximum = CDec(G_AngleMax.ui7thAngle)
        MF.NumericUpDownCW7thOverTime.Maximum = CDec(G_TimeMax.d7thTime)
        MF.NumericUpDownCW7thUnderTime.Maximum = CDec(G_TimeMax.d7thTime)
        MF.NumericUpDownCW7thOverCurrent.Maximum = CDec(G_CurrentMax.d7thCurrent)
        MF.NumericUpDownCW7thUnderCurrent.Maximum = CDec(G_CurrentMax.d7thCurrent)
    End Sub

#End Region

#Region "CW Error Angle"
    ''' <summary>
    ''' CW Error Angle
    ''' </summary>
    Public Function GetStrRequestCWErrorAngle() As String
        ' Builds the read request for CW over-angle and under-angle limits. The framing, checksum
        ' and authentication suffix are the same as in GetStrRequestCWErrorType.
        Dim strRequest As String = String.Empty
        Dim strCheckSum As String = String.Empty
        Dim sb As StringBuilder = New StringBuilder
        Dim sbAuth As StringBuilder = New StringBuilder
        Dim commonlib As CommonLib = New CommonLib
        Dim comlib As CommunicationLib = New CommunicationLib

        ' The first block requests the over-angle limits and the second the under-angle limits.
        ' SetCWErrorAngle reads strData1 and strData2 in that same order.
        sb.Append(comlib.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sb.Append(comlib.GetStrCSHex(0))
        ' Only the command constants differ from the error-type request. The SC and CS parts are
        ' still built from zeros.
        sb.Append(commonlib.ConvertLsbFirst(COMMAND_CW_ERROR_OVER_ANGLE_STRING))
        sb.Append(comlib.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sb.Append(comlib.GetStrCSHex(0))
        sb.Append(commonlib.ConvertLsbFirst(COMMAND_CW_ERROR_UNDER_ANGLE_STRING))

        ' The user-mode address follows both command blocks and is sent LSB-first, as in the other
        ' requests.
        sb.Append(commonlib.ConvertLsbFirst(USER_MODE_ADDRESS))

        'Check Sum
        sbAuth.Append(commonlib.GetStrNowMinute)
        sbAuth.Append(commonlib.GetStrNowSecond)
        sbAuth.Append(CommunicationLib.G_strAuth)
        strCheckSum = comlib.GetStrCheckSum(sb.ToString + sbAuth.ToString)

        ' The parts are assembled as body, checksum, then the minute/second/auth suffix, and the
        ' checksum covers both the body and the suffix.
        strRequest = sb.ToString + strCheckSum + sbAuth.ToString

        Return strRequest

    End Function


    ''' <summary>
    ''' Set CW Error Angle
    ''' </summary>
    Public Function SetCWErrorAngle(ByVal MF As RalsanexForm, ByVal strData1 As String, ByVal strData2 As String) As Integer
        ' Parses the angle reply into the over-angle and under-angle controls. Each data string
        ' must hold seven 4-character fields, one per condition, so it needs at least 28
        ' characters. Unlike SetCWErrorType, nothing is stored in a shared G_ variable; only the
        ' controls change.
        Dim uiValue1 As UInteger = 0
        Dim uiConverted As UInteger = 0
        Dim commonlib As CommonLib = New CommonLib

        ' This method sets no Increment or Maximum itself. Rounding and the range check use
        ' whatever SetCWErrorConditionMaxSetting last configured, and a rounded value above
        ' Maximum throws into the Catch.
        Try
            '--------------------------------------------------------------------------------------------------------------------------------------------
            'CW Error Over Angle
            '--------------------------------------------------------------------------------------------------------------------------------------------
            uiConverted = GetUInteger(strData1.Substring(0, 4))
            ' GetAngleValue converts the raw field against this condition's maximum angle and
            ' returns a UInteger.
            uiValue1 = GetAngleValue(uiConverted, G_AngleMax.ui1stAngle)
            ' The UInteger angle is widened to the Double that ToRoundIncrement takes. It is
            ' rounded to the control's current Increment and converted back to Decimal for Value.
            MF.NumericUpDownCW1stOverAngle.Value = CDec(CommonLib.ToRoundIncrement(uiValue1, CDbl(MF.NumericUpDownCW1stOverAngle.Increment)))

            uiConverted = GetUInteger(strData1.Substring(4, 4))
            uiValue1 = GetAngleValue(uiConverted, G_AngleMax.ui2ndAngle)
            MF.NumericUpDownCW2ndOverAngle.Value = CDec(CommonLib.ToRoundIncrement(uiValue1, CDbl(MF.NumericUpDownCW2ndOverAngle.Increment)))

            uiConverted = GetUInteger(strData1.Substring(8, 4))
            uiValue1 = GetAngleValue(uiConverted, G_AngleMax.ui3rdAngle)
            MF.NumericUpDownCW3rdOverAngle.Value = CDec(CommonLib.ToRoundIncrement(uiValue1, CDbl(MF.NumericUpDownCW3rdOverAngle.Increment)))

            uiConverted = GetUInteger(strData1.Substring(12, 4))
            uiValue1 = GetAngleValue(uiConverted, G_AngleMax.ui4thAngle)
            MF.NumericUpDownCW4thOverAngle.Value = CDec(CommonLib.ToRoundIncrement(uiValue1, CDbl(MF.NumericUpDownCW4thOverAngle.Increment)))

            uiConverted = GetUInteger(strData1.Substring(16, 4))
            uiValue1 = GetAngleValue(uiConverted, G_AngleMax.ui5thAngle)
            MF.NumericUpDownCW5thOverAngle.Value = CDec(CommonLib.ToRoundIncrement(uiValue1, CDbl(MF.NumericUpDownCW5thOverAngle.Increment)))

            uiConverted = GetUInteger(strData1.Substring(20, 4))
            uiValue1 = GetAngleValue(uiConverted, G_AngleMax.ui6thAngle)
            MF.NumericUpDownCW6thOverAngle.Value = CDec(CommonLib.ToRoundIncrement(uiValue1, CDbl(MF.NumericUpDownCW6thOverAngle.Increment)))

            uiConverted = GetUInteger(strData1.Substring(24, 4))
            uiValue1 = GetAngleValue(uiConverted, G_AngleMax.ui7thAngle)
            MF.NumericUpDownCW7thOverAngle.Value = CDec(CommonLib.ToRoundIncrement(uiValue1, CDbl(MF.NumericUpDownCW7thOverAngle.Increment)))


            '--------------------------------------------------------------------------------------------------------------------------------------------
            'CW Error Under Angle
            '--------------------------------------------------------------------------------------------------------------------------------------------
            uiConverted = GetUInteger(strData2.Substring(0, 4))
            ' The under-angle limits use the same offsets and the same per-condition maxima as the
            ' over-angle limits, but are read from strData2.
            uiValue1 = GetAngleValue(uiConverted, G_AngleMax.ui1stAngle)
            MF.NumericUpDownCW1stUnderAngle.Value = CDec(CommonLib.ToRoundIncrement(uiValue1, CDbl(MF.NumericUpDownCW1stUnderAngle.Increment)))

            uiConverted = GetUInteger(strData2.Substring(4, 4))
            uiValue1 = GetAngleValue(uiConverted, G_AngleMax.ui2ndAngle)
            MF.NumericUpDownCW2ndUnderAngle.Value = CDec(CommonLib.ToRoundIncrement(uiValue1, CDbl(MF.NumericUpDownCW2ndUnderAngle.Increment)))

            uiConverted = GetUInteger(strData2.Substring(8, 4))
            uiValue1 = GetAngleValue(uiConverted, G_AngleMax.ui3rdAngle)
            MF.NumericUpDownCW3rdUnderAngle.Value = CDec(CommonLib.ToRoundIncrement(uiValue1, CDbl(MF.NumericUpDownCW3rdUnderAngle.Increment)))

            uiConverted = GetUInteger(strData2.Substring(12, 4))
            uiValue1 = GetAngleValue(uiConverted, G_AngleMax.ui4thAngle)
            MF.NumericUpDownCW4thUnderAngle.Value = CDec(CommonLib.ToRoundIncrement(uiValue1, CDbl(MF.NumericUpDownCW4thUnderAngle.Increment)))

            uiConverted = GetUInteger(strData2.Substring(16, 4))
            uiValue1 = GetAngleValue(uiConverted, G_AngleMax.ui5thAngle)
            MF.NumericUpDownCW5thUnderAngle.Value = CDec(CommonLib.ToRoundIncrement(uiValue1, CDbl(MF.NumericUpDownCW5thUnderAngle.Increment)))

            uiConverted = GetUInteger(strData2.Substring(20, 4))
            uiValue1 = GetAngleValue(uiConverted, G_AngleMax.ui6thAngle)
            MF.NumericUpDownCW6thUnderAngle.Value = CDec(CommonLib.ToRoundIncrement(uiValue1, CDbl(MF.NumericUpDownCW6thUnderAngle.Increment)))

            uiConverted = GetUInteger(strData2.Substring(24, 4))
            uiValue1 = GetAngleValue(uiConverted, G_AngleMax.ui7thAngle)
            MF.NumericUpDownCW7thUnderAngle.Value = CDec(CommonLib.ToRoundIncrement(uiValue1, CDbl(MF.NumericUpDownCW7thUnderAngle.Increment)))

        Catch ex As Exception
            ' As in SetCWErrorType, the error is logged and swallowed. Controls assigned before
            ' the failing field keep their new values.
            commonlib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
            Return -1
        End Try

        ' 0 means all fourteen angle controls were assigned.
        Return 0

    End Function

#End Region

#Region "CW Error Time"
    ''' <summary>
    ''' CW Error Time
    ''' </summary>
    Public Function GetStrRequestCWErrorTime() As String
        ' Builds the read request for CW over-time and under-time limits. It is framed the same
        ' way as the angle and error-type requests.
        Dim strRequest As String = String.Empty
        Dim strCheckSum As String = String.Empty
        Dim sb As StringBuilder = New StringBuilder
        Dim sbAuth As StringBuilder = New StringBuilder
        Dim commonlib As CommonLib = New CommonLib
        Dim comlib As CommunicationLib = New CommunicationLib

        ' The over-time block comes first and the under-time block second, each with the same
        ' all-zero SC and CS parts.
        sb.Append(comlib.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sb.Append(comlib.GetStrCSHex(0))
        ' The command constant is sent LSB-first, like every other command string in this file.
        sb.Append(commonlib.ConvertLsbFirst(COMMAND_CW_ERROR_OVER_TIME_STRING))
        sb.Append(comlib.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sb.Append(comlib.GetStrCSHex(0))
        sb.Append(commonlib.ConvertLsbFirst(COMMAND_CW_ERROR_UNDER_TIME_STRING))

        ' The user-mode address closes the body and is included in the checksum.
        sb.Append(commonlib.ConvertLsbFirst(USER_MODE_ADDRESS))

        'Check Sum
        sbAuth.Append(commonlib.GetStrNowMinute)
        sbAuth.Append(commonlib.GetStrNowSecond)
        sbAuth.Append(CommunicationLib.G_strAuth)
        ' The checksum is taken over the body plus the time-based authentication suffix, so it
        ' differs from call to call.
        strCheckSum = comlib.GetStrCheckSum(sb.ToString + sbAuth.ToString)

        ' The order body, checksum, suffix matches the other two request builders in this file.
        strRequest = sb.ToString + strCheckSum + sbAuth.ToString

        ' The returned string has both over-time and under-time requests in one frame.
        Return strRequest

    End Function

#End Region


End Class
