' Builds the read requests for the CCW phase error-condition settings and turns the replies into
' values on the RalsanexForm controls, for seven steps. Each request builder packs two command
' codes and the user-mode address, then a checksum, then minute, second and G_strAuth.
' SetCCWErrorType and SetCCWErrorAngle cut each reply string into seven 4-character fields, one
' per step. Limits and step sizes come from the shared G_TimeMax, G_AngleMax and G_CurrentMax
' values and the increment globals. The MaxSetting methods must write these into the controls
' before any Value is set, because the rounding reads each control's Increment and a Value above
' Maximum throws.
Option Compare Text

Imports System.Text

Partial Public Class UserMode

    ''' <summary>
    ''' Sets the step size and upper limit of the two numeric inputs of each CCW step. The first
    ''' input switches between time and angle: it gets time settings only when the step's combo text
    ''' equals LIST_ITEM_TIME, and any other text, including an empty one, gets angle settings. The
    ''' combo boxes are read through RalsanexForm itself, while the inputs are reached through MF.
    ''' String.Equals is ordinal, so Option Compare Text does not make this match case-insensitive.
    ''' </summary>
    Public Sub SetCCWConditionMaxSetting(ByVal MF As RalsanexForm)
        '1st
        If RalsanexForm.ComboBoxCCW1stCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
            ' Time mode uses G_dTimeIncrement as the step and this step's time ceiling. CDec is
            ' used because NumericUpDown limits are Decimal.
            MF.NumericUpDownCCW1stCondition.Increment = CDec(G_dTimeIncrement)
            ' If the new Maximum is below the current Value, the control pulls Value down to it,
            ' so switching a step's mode can change the number shown.
            MF.NumericUpDownCCW1stCondition.Maximum = CDec(G_TimeMax.d1stTime)
        Else
            ' Angle mode uses the unsigned angle increment and this step's angle ceiling from
            ' G_AngleMax.
            MF.NumericUpDownCCW1stCondition.Increment = CDec(G_uiAngleIncrement)
            MF.NumericUpDownCCW1stCondition.Maximum = CDec(G_AngleMax.ui1stAngle)
        End If
        ' The second input of every step is a current, whatever the combo choice, limited by the
        ' step's own G_CurrentMax entry.
        MF.NumericUpDownCCW1stCondition2.Increment = CDec(G_dCurrentIncrement)
        MF.NumericUpDownCCW1stCondition2.Maximum = CDec(G_CurrentMax.d1stCurrent)

        '2nd
        If RalsanexForm.ComboBoxCCW2ndCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
            MF.NumericUpDownCCW2ndCondition.Increment = CDec(G_dTimeIncrement)
            ' Step 2 follows the same pattern, with d2ndTime or ui2ndAngle as the ceiling.
            MF.NumericUpDownCCW2ndCondition.Maximum = CDec(G_TimeMax.d2ndTime)
        Else
            MF.NumericUpDownCCW2ndCondition.Increment = CDec(G_uiAngleIncrement)
            MF.NumericUpDownCCW2ndCondition.Maximum = CDec(G_AngleMax.ui2ndAngle)
        End If
        ' Step 2 current input, ceiling d2ndCurrent.
        MF.NumericUpDownCCW2ndCondition2.Increment = CDec(G_dCurrentIncrement)
        MF.NumericUpDownCCW2ndCondition2.Maximum = CDec(G_CurrentMax.d2ndCurrent)

        '3rd
        If RalsanexForm.ComboBoxCCW3rdCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
            MF.NumericUpDownCCW3rdCondition.Increment = CDec(G_dTimeIncrement)
            ' Step 3 time ceiling is d3rdTime; angle mode below uses ui3rdAngle.
            MF.NumericUpDownCCW3rdCondition.Maximum = CDec(G_TimeMax.d3rdTime)
        Else
            MF.NumericUpDownCCW3rdCondition.Increment = CDec(G_uiAngleIncrement)
            MF.NumericUpDownCCW3rdCondition.Maximum = CDec(G_AngleMax.ui3rdAngle)
        End If
        MF.NumericUpDownCCW3rdCondition2.Increment = CDec(G_dCurrentIncrement)
        MF.NumericUpDownCCW3rdCondition2.Maximum = CDec(G_CurrentMax.d3rdCurrent)

        '4th
        If RalsanexForm.ComboBoxCCW4thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
            MF.NumericUpDownCCW4thCondition.Increment = CDec(G_dTimeIncrement)
            ' Step 4 uses d4thTime or ui4thAngle, and d4thCurrent for its current input.
            MF.NumericUpDownCCW4thCondition.Maximum = CDec(G_TimeMax.d4thTime)
        Else
            MF.NumericUpDownCCW4thCondition.Increment = CDec(G_uiAngleIncrement)
            MF.NumericUpDownCCW4thCondition.Maximum = CDec(G_AngleMax.ui4thAngle)
        End If
        MF.NumericUpDownCCW4thCondition2.Increment = CDec(G_dCurrentIncrement)
        MF.NumericUpDownCCW4thCondition2.Maximum = CDec(G_CurrentMax.d4thCurrent)

        '5th
        If RalsanexForm.ComboBoxCCW5thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
            MF.NumericUpDownCCW5thCondition.Increment = CDec(G_dTimeIncrement)
            ' Step 5 uses d5thTime or ui5thAngle, and d5thCurrent for its current input.
            MF.NumericUpDownCCW5thCondition.Maximum = CDec(G_TimeMax.d5thTime)
        Else
            MF.NumericUpDownCCW5thCondition.Increment = CDec(G_uiAngleIncrement)
            MF.NumericUpDownCCW5thCondition.Maximum = CDec(G_AngleMax.ui5thAngle)
        End If
        MF.NumericUpDownCCW5thCondition2.Increment = CDec(G_dCurrentIncrement)
        MF.NumericUpDownCCW5thCondition2.Maximum = CDec(G_CurrentMax.d5thCurrent)

        '6th
        If RalsanexForm.ComboBoxCCW6thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
            MF.NumericUpDownCCW6thCondition.Increment = CDec(G_dTimeIncrement)
            ' Step 6 uses d6thTime or ui6thAngle, and d6thCurrent for its current input.
            MF.NumericUpDownCCW6thCondition.Maximum = CDec(G_TimeMax.d6thTime)
        Else
            MF.NumericUpDownCCW6thCondition.Increment = CDec(G_uiAngleIncrement)
            MF.NumericUpDownCCW6thCondition.Maximum = CDec(G_AngleMax.ui6thAngle)
        End If
        MF.NumericUpDownCCW6thCondition2.Increment = CDec(G_dCurrentIncrement)
        MF.NumericUpDownCCW6thCondition2.Maximum = CDec(G_CurrentMax.d6thCurrent)

        '7th
        If RalsanexForm.ComboBoxCCW7thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
            MF.NumericUpDownCCW7thCondition.Increment = CDec(G_dTimeIncrement)
            ' Step 7 uses d7thTime or ui7thAngle, and d7thCurrent for its current input.
            MF.NumericUpDownCCW7thCondition.Maximum = CDec(G_TimeMax.d7thTime)
        Else
            MF.NumericUpDownCCW7thCondition.Increment = CDec(G_uiAngleIncrement)
            MF.NumericUpDownCCW7thCondition.Maximum = CDec(G_AngleMax.ui7thAngle)
        End If
        MF.NumericUpDownCCW7thCondition2.Increment = CDec(G_dCurrentIncrement)
        MF.NumericUpDownCCW7thCondition2.Maximum = CDec(G_CurrentMax.d7thCurrent)

    End Sub

    ''' <summary>
    ''' CCW相エラー種類設定ON/OFF[0:OFF][1:ON]
    ''' CCW相下限エラー時間.[0:OFF][0.3～3.000[s]【0.01秒単位】
    ''' CCW相上限エラー電流[0:OFF][1.5～35[A]]
    ''' CCW相下限エラー電流[0:OFF][1.5～35[A]]
    ''' CCW相エラー種類設定
    ''' 送信電文の作成
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetStrRequestCCWErrorType() As String
        ' Builds the request for the seven step currents and error-type flags as one string:
        ' middle part, then checksum, then end part. Nothing here reads the form, and each call
        ' yields a fresh timestamp.
        Dim strHex As String = String.Empty
        Dim strCheckSum As String = String.Empty

        Dim strbMiddle As New StringBuilder()
        Dim strbEnd As New StringBuilder()

        Dim cL As New CommonLib()               '共通関数
        Dim mCL As New CommunicationLib()       '通信専用関数


        'ファンクションコード（0334）
        strbMiddle.Append(mCL.GetStrSCHex(0, 0, 0, 0, 0, 0))
        ' Each block is a zeroed SC field, a zero CS field and one command code. The command text
        ' is reordered by ConvertLsbFirst before it is appended.
        strbMiddle.Append(mCL.GetStrCSHex(0))
        ' The current command comes first and the error-type command second. This is the same
        ' order in which SetCCWErrorType decodes currents from strData1 and flags from strData2.
        strbMiddle.Append(cL.ConvertLsbFirst(COMMAND_CCW_PHASE_CONDITION_CURRENT_STRING))

        'ファンクションコード（0335）
        strbMiddle.Append(mCL.GetStrSCHex(0, 0, 0, 0, 0, 0))
        strbMiddle.Append(mCL.GetStrCSHex(0))
        ' Second block: the error-type command, built the same way as the first.
        strbMiddle.Append(cL.ConvertLsbFirst(COMMAND_CCW_ERROR_TYPE_STRING))

        'MODE
        strbMiddle.Append(cL.ConvertLsbFirst(USER_MODE_ADDRESS))

        'TimeとPassword
        strbEnd.Append(cL.GetStrNowMinute)
        ' Minute and second are read at build time in two separate calls. The checksum below
        ' covers them, so two requests built at different moments differ in both the end part and
        ' the checksum.
        strbEnd.Append(cL.GetStrNowSecond)
        ' The shared authentication string closes the end part. It is included in the checksum
        ' input but not in the middle part.
        strbEnd.Append(CommunicationLib.G_strAuth)

        ' The checksum is computed over the middle and end parts joined, which is every field of
        ' the request except the checksum itself.
        strCheckSum = mCL.GetStrCheckSum(strbMiddle.ToString() & strbEnd.ToString)
        ' The checksum goes between the two parts. For example, a middle part M, end part E and
        ' checksum C give M & C & E.
        strHex = strbMiddle.ToString() & strCheckSum & strbEnd.ToString
        Return strHex
    End Function


    ''' <summary>
    ''' CCW相エラー種類設定ON/OFFの更新を行う
    ''' </summary>
    ''' <param name="MF"></param>
    ''' <param name="strData1">最初に登録したデータ</param>
    ''' <param name="strData2">次に登録したデータ</param>
    ''' <returns>0正常終了/-1異常終了</returns>
    ''' <remarks></remarks>
    Public Function SetCCWErrorType(ByVal MF As RalsanexForm, ByVal strData1 As String, ByVal strData2 As String) As Integer
        ' iRet is assigned only in the Catch. On success the method returns 0 from inside the Try.
        Dim iRet As Integer
        Dim uiHexValue As UInteger = 0
        Dim dValue As Double = 0
        Dim strTemp As String = String.Empty

        Dim cL As New CommonLib() '共通関数

        Try
            ' strData1 holds seven 4-character fields, with step n at offset 4*(n-1): step 1 at 0,
            ' step 5 at 16, step 7 at 24, so at least 28 characters are needed. A shorter string
            ' makes Substring throw; the method logs, returns -1 and leaves earlier steps already
            ' written.
            uiHexValue = GetUInteger(strData1.Substring(0, 4))
            ' GetCurrentValue turns the raw field into a current, using this step's ceiling
            ' G_CurrentMax.d1stCurrent.
            dValue = GetCurrentValue(uiHexValue, G_CurrentMax.d1stCurrent)
            ' The unrounded value is kept in the shared G_CurrentCCW, while the control gets it
            ' rounded to its own Increment.
            G_CurrentCCW.d1stCurrent = dValue
            ' SetCCWConditionMaxSetting must already have set this control's Increment and
            ' Maximum. A Value above Maximum throws, and this step and all later ones are then
            ' abandoned.
            MF.NumericUpDownCCW1stCondition2.Value = CCur(CommonLib.ToRoundIncrement(G_CurrentCCW.d1stCurrent, MF.NumericUpDownCCW1stCondition2.Increment))

            ' Step 2 field at offset 4, scaled with d2ndCurrent, stored in
            ' G_CurrentCCW.d2ndCurrent.
            uiHexValue = GetUInteger(strData1.Substring(4, 4))
            dValue = GetCurrentValue(uiHexValue, G_CurrentMax.d2ndCurrent)
            G_CurrentCCW.d2ndCurrent = dValue
            MF.NumericUpDownCCW2ndCondition2.Value = CCur(CommonLib.ToRoundIncrement(G_CurrentCCW.d2ndCurrent, MF.NumericUpDownCCW2ndCondition2.Increment))

            ' Step 3 field at offset 8, scaled with d3rdCurrent.
            uiHexValue = GetUInteger(strData1.Substring(8, 4))
            dValue = GetCurrentValue(uiHexValue, G_CurrentMax.d3rdCurrent)
            G_CurrentCCW.d3rdCurrent = dValue
            MF.NumericUpDownCCW3rdCondition2.Value = CCur(CommonLib.ToRoundIncrement(G_CurrentCCW.d3rdCurrent, MF.NumericUpDownCCW3rdCondition2.Increment))

            ' Step 4 field at offset 12, scaled with d4thCurrent.
            uiHexValue = GetUInteger(strData1.Substring(12, 4))
            dValue = GetCurrentValue(uiHexValue, G_CurrentMax.d4thCurrent)
            G_CurrentCCW.d4thCurrent = dValue
            MF.NumericUpDownCCW4thCondition2.Value = CCur(CommonLib.ToRoundIncrement(G_CurrentCCW.d4thCurrent, MF.NumericUpDownCCW4thCondition2.Increment))

            ' Step 5 field at offset 16, scaled with d5thCurrent.
            uiHexValue = GetUInteger(strData1.Substring(16, 4))
            dValue = GetCurrentValue(uiHexValue, G_CurrentMax.d5thCurrent)
            G_CurrentCCW.d5thCurrent = dValue
            MF.NumericUpDownCCW5thCondition2.Value = CCur(CommonLib.ToRoundIncrement(G_CurrentCCW.d5thCurrent, MF.NumericUpDownCCW5thCondition2.Increment))

            ' Step 6 field at offset 20, scaled with d6thCurrent.
            uiHexValue = GetUInteger(strData1.Substring(20, 4))
            dValue = GetCurrentValue(uiHexValue, G_CurrentMax.d6thCurrent)
            G_CurrentCCW.d6thCurrent = dValue
            MF.NumericUpDownCCW6thCondition2.Value = CCur(CommonLib.ToRoundIncrement(G_CurrentCCW.d6thCurrent, MF.NumericUpDownCCW6thCondition2.Increment))

            ' Step 7 field at offset 24, the last one, so strData1 must have at least 28
            ' characters.
            uiHexValue = GetUInteger(strData1.Substring(24, 4))
            dValue = GetCurrentValue(uiHexValue, G_CurrentMax.d7thCurrent)
            G_CurrentCCW.d7thCurrent = dValue
            MF.NumericUpDownCCW7thCondition2.Value = CCur(CommonLib.ToRoundIncrement(G_CurrentCCW.d7thCurrent, MF.NumericUpDownCCW7thCondition2.Increment))


            'CCW相エラー種類設定ON/OFF[0:OFF][1:ON]
            uiHexValue = GetUInteger(strData2.Substring(0, 4))
            ' strData2 uses the same seven 4-character layout. Each field is a set of ON/OFF error
            ' types that ErrorConditionType_Update spreads over the step's seven check boxes:
            ' clutch, over and under angle, over and under time, and over and under current.
            ErrorConditionType_Update(uiHexValue _
                            , MF.CheckBoxCCW1stClutch _
                            , MF.CheckBoxCCW1stOverAngle _
                            , MF.CheckBoxCCW1stUnderAngle _
                            , MF.CheckBoxCCW1stOverTime _
                            , MF.CheckBoxCCW1stUnderTime _
                            , MF.CheckBoxCCW1stOverCurrent _
                            , MF.CheckBoxCCW1stUnderCurrent)

            ' Step 2 flags at offset 4 feed the step 2 check boxes, in the same box order as step
            ' 1.
            uiHexValue = GetUInteger(strData2.Substring(4, 4))
            ErrorConditionType_Update(uiHexValue _
                            , MF.CheckBoxCCW2ndClutch _
                            , MF.CheckBoxCCW2ndOverAngle _
                            , MF.CheckBoxCCW2ndUnderAngle _
                            , MF.CheckBoxCCW2ndOverTime _
                            , MF.CheckBoxCCW2ndUnderTime _
                            , MF.CheckBoxCCW2ndOverCurrent _
                            , MF.CheckBoxCCW2ndUnderCurrent)

            ' Step 3 flags at offset 8.
            uiHexValue = GetUInteger(strData2.Substring(8, 4))
            ErrorConditionType_Update(uiHexValue _
                            , MF.CheckBoxCCW3rdClutch _
                            , MF.CheckBoxCCW3rdOverAngle _
                            , MF.CheckBoxCCW3rdUnderAngle _
                            , MF.CheckBoxCCW3rdOverTime _
                            , MF.CheckBoxCCW3rdUnderTime _
                            , MF.CheckBoxCCW3rdOverCurrent _
                            , MF.CheckBoxCCW3rdUnderCurrent)

            ' Step 4 flags at offset 12.
            uiHexValue = GetUInteger(strData2.Substring(12, 4))
            ErrorConditionType_Update(uiHexValue _
                            , MF.CheckBoxCCW4thClutch _
                            , MF.CheckBoxCCW4thOverAngle _
                            , MF.CheckBoxCCW4thUnderAngle _
                            , MF.CheckBoxCCW4thOverTime _
                            , MF.CheckBoxCCW4thUnderTime _
                            , MF.CheckBoxCCW4thOverCurrent _
                            , MF.CheckBoxCCW4thUnderCurrent)

            ' Step 5 flags at offset 16.
            uiHexValue = GetUInteger(strData2.Substring(16, 4))
            ErrorConditionType_Update(uiHexValue _
                            , MF.CheckBoxCCW5thClutch _
                            , MF.CheckBoxCCW5thOverAngle _
                            , MF.CheckBoxCCW5thUnderAngle _
                            , MF.CheckBoxCCW5thOverTime _
                            , MF.CheckBoxCCW5thUnderTime _
                            , MF.CheckBoxCCW5thOverCurrent _
                            , MF.CheckBoxCCW5thUnderCurrent)

            ' Step 6 flags at offset 20.
            uiHexValue = GetUInteger(strData2.Substring(20, 4))
            ErrorConditionType_Update(uiHexValue _
                            , MF.CheckBoxCCW6thClutch _
                            , MF.CheckBoxCCW6thOverAngle _
                            , MF.CheckBoxCCW6thUnderAngle _
                            , MF.CheckBoxCCW6thOverTime _
                            , MF.CheckBoxCCW6thUnderTime _
                            , MF.CheckBoxCCW6thOverCurrent _
                            , MF.CheckBoxCCW6thUnderCurrent)

            ' Step 7 flags at offset 24, so strData2 must also have at least 28 characters.
            uiHexValue = GetUInteger(strData2.Substring(24, 4))
            ErrorConditionType_Update(uiHexValue _
                            , MF.CheckBoxCCW7thClutch _
                            , MF.CheckBoxCCW7thOverAngle _
                            , MF.CheckBoxCCW7thUnderAngle _
                            , MF.CheckBoxCCW7thOverTime _
                            , MF.CheckBoxCCW7thUnderTime _
                            , MF.CheckBoxCCW7thOverCurrent _
                            , MF.CheckBoxCCW7thUnderCurrent)

            ' Runs only after all fourteen fields have been decoded, and is skipped if anything
            ' above throws. It sets the step sizes and ceilings of the over/under inputs that
            ' SetCCWErrorAngle fills.
            SetCCWErrorConditionMaxSetting(MF)
            Return (0) '正常終了
        Catch ex As Exception
            ' Logs the method name and exception message. Values, globals and check boxes set
            ' before the failure keep their new contents.
            cL.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod().Name, ex.Message, String.Empty)
            iRet = -1
            GoTo Err_
        End Try
' This label is reached only through the GoTo in the Catch.
Err_:
        Return (iRet)
    End Function

    ''' <summary>
    ''' Gives each step's six over/under inputs their step size and ceiling. The over and under
    ''' input of one kind share a ceiling; for example, step 3 over and under angle both get
    ''' G_AngleMax.ui3rdAngle. Unlike SetCCWConditionMaxSetting, nothing here depends on a combo
    ''' box.
    ''' </summary>
    Public Sub SetCCWErrorConditionMaxSetting(ByVal MF As RalsanexForm)

        '1st
        MF.NumericUpDownCCW1stOverAngle.Increment = CDec(G_uiAngleIncrement)
        ' Angle inputs step by the unsigned angle increment, time inputs by G_dTimeIncrement, and
        ' current inputs by G_dCurrentIncrement.
        MF.NumericUpDownCCW1stUnderAngle.Increment = CDec(G_uiAngleIncrement)
        MF.NumericUpDownCCW1stOverTime.Increment = CDec(G_dTimeIncrement)
        MF.NumericUpDownCCW1stUnderTime.Increment = CDec(G_dTimeIncrement)
        MF.NumericUpDownCCW1stOverCurrent.Increment = CDec(G_dCurrentIncrement)
        MF.NumericUpDownCCW1stUnderCurrent.Increment = CDec(G_dCurrentIncrement)

        '2nd
        MF.NumericUpDownCCW2ndOverAngle.Increment = CDec(G_uiAngleIncrement)
        ' Step 2 increments, same pattern as step 1.
        MF.NumericUpDownCCW2ndUnderAngle.Increment = CDec(G_uiAngleIncrement)
        MF.NumericUpDownCCW2ndOverTime.Increment = CDec(G_dTimeIncrement)
        MF.NumericUpDownCCW2ndUnderTime.Increment = CDec(G_dTimeIncrement)
        MF.NumericUpDownCCW2ndOverCurrent.Increment = CDec(G_dCurrentIncrement)
        MF.NumericUpDownCCW2ndUnderCurrent.Increment = CDec(G_dCurrentIncrement)

        '3rd
        MF.NumericUpDownCCW3rdOverAngle.Increment = CDec(G_uiAngleIncrement)
        ' Step 3 increments.
        MF.NumericUpDownCCW3rdUnderAngle.Increment = CDec(G_uiAngleIncrement)
        MF.NumericUpDownCCW3rdOverTime.Increment = CDec(G_dTimeIncrement)
        MF.NumericUpDownCCW3rdUnderTime.Increment = CDec(G_dTimeIncrement)
        MF.NumericUpDownCCW3rdOverCurrent.Increment = CDec(G_dCurrentIncrement)
        MF.NumericUpDownCCW3rdUnderCurrent.Increment = CDec(G_dCurrentIncrement)

        '4th
        MF.NumericUpDownCCW4thOverAngle.Increment = CDec(G_uiAngleIncrement)
        ' Step 4 increments.
        MF.NumericUpDownCCW4thUnderAngle.Increment = CDec(G_uiAngleIncrement)
        MF.NumericUpDownCCW4thOverTime.Increment = CDec(G_dTimeIncrement)
        MF.NumericUpDownCCW4thUnderTime.Increment = CDec(G_dTimeIncrement)
        MF.NumericUpDownCCW4thOverCurrent.Increment = CDec(G_dCurrentIncrement)
        MF.NumericUpDownCCW4thUnderCurrent.Increment = CDec(G_dCurrentIncrement)

        '5th
        MF.NumericUpDownCCW5thOverAngle.Increment = CDec(G_uiAngleIncrement)
        ' Step 5 increments.
        MF.NumericUpDownCCW5thUnderAngle.Increment = CDec(G_uiAngleIncrement)
        MF.NumericUpDownCCW5thOverTime.Increment = CDec(G_dTimeIncrement)
        MF.NumericUpDownCCW5thUnderTime.Increment = CDec(G_dTimeIncrement)
        MF.NumericUpDownCCW5thOverCurrent.Increment = CDec(G_dCurrentIncrement)
        MF.NumericUpDownCCW5thUnderCurrent.Increment = CDec(G_dCurrentIncrement)

        '6th
        MF.NumericUpDownCCW6thOverAngle.Increment = CDec(G_uiAngleIncrement)
        ' Step 6 increments.
        MF.NumericUpDownCCW6thUnderAngle.Increment = CDec(G_uiAngleIncrement)
        MF.NumericUpDownCCW6thOverTime.Increment = CDec(G_dTimeIncrement)
        MF.NumericUpDownCCW6thUnderTime.Increment = CDec(G_dTimeIncrement)
        MF.NumericUpDownCCW6thOverCurrent.Increment = CDec(G_dCurrentIncrement)
        MF.NumericUpDownCCW6thUnderCurrent.Increment = CDec(G_dCurrentIncrement)

        '7th
        MF.NumericUpDownCCW7thOverAngle.Increment = CDec(G_uiAngleIncrement)
        ' Step 7 increments. All Increment values are set before any Maximum below.
        MF.NumericUpDownCCW7thUnderAngle.Increment = CDec(G_uiAngleIncrement)
        MF.NumericUpDownCCW7thOverTime.Increment = CDec(G_dTimeIncrement)
        MF.NumericUpDownCCW7thUnderTime.Increment = CDec(G_dTimeIncrement)
        MF.NumericUpDownCCW7thOverCurrent.Increment = CDec(G_dCurrentIncrement)
        MF.NumericUpDownCCW7thUnderCurrent.Increment = CDec(G_dCurrentIncrement)
        '1st
        MF.NumericUpDownCCW1stOverAngle.Maximum = CDec(G_AngleMax.ui1stAngle)
        ' Ceilings use the same per-step maxima as SetCCWConditionMaxSetting. Lowering one below a
        ' control's Value pulls that Value down to it.
        MF.NumericUpDownCCW1stUnderAngle.Maximum = CDec(G_AngleMax.ui1stAngle)
        MF.NumericUpDownCCW1stOverTime.Maximum = CDec(G_TimeMax.d1stTime)
        MF.NumericUpDownCCW1stUnderTime.Maximum = CDec(G_TimeMax.d1stTime)
        MF.NumericUpDownCCW1stOverCurrent.Maximum = CDec(G_CurrentMax.d1stCurrent)
        MF.NumericUpDownCCW1stUnderCurrent.Maximum = CDec(G_CurrentMax.d1stCurrent)

        '2nd
        MF.NumericUpDownCCW2ndOverAngle.Maximum = CDec(G_AngleMax.ui2ndAngle)
        ' Step 2 ceilings: ui2ndAngle, d2ndTime and d2ndCurrent.
        MF.NumericUpDownCCW2ndUnderAngle.Maximum = CDec(G_AngleMax.ui2ndAngle)
        MF.NumericUpDownCCW2ndOverTime.Maximum = CDec(G_TimeMax.d2ndTime)
        MF.NumericUpDownCCW2ndUnderTime.Maximum = CDec(G_TimeMax.d2ndTime)
        MF.NumericUpDownCCW2ndOverCurrent.Maximum = CDec(G_CurrentMax.d2ndCurrent)
        MF.NumericUpDownCCW2ndUnderCurrent.Maximum = CDec(G_CurrentMax.d2ndCurrent)

        '3rd
        MF.NumericUpDownCCW3rdOverAngle.Maximum = CDec(G_AngleMax.ui3rdAngle)
        ' Step 3 ceilings: ui3rdAngle, d3rdTime and d3rdCurrent.
        MF.NumericUpDownCCW3rdUnderAngle.Maximum = CDec(G_AngleMax.ui3rdAngle)
        MF.NumericUpDownCCW3rdOverTime.Maximum = CDec(G_TimeMax.d3rdTime)
        MF.NumericUpDownCCW3rdUnderTime.Maximum = CDec(G_TimeMax.d3rdTime)
        MF.NumericUpDownCCW3rdOverCurrent.Maximum = CDec(G_CurrentMax.d3rdCurrent)
        MF.NumericUpDownCCW3rdUnderCurrent.Maximum = CDec(G_CurrentMax.d3rdCurrent)

        '4th
        MF.NumericUpDownCCW4thOverAngle.Maximum = CDec(G_AngleMax.ui4thAngle)
        ' Step 4 ceilings: ui4thAngle, d4thTime and d4thCurrent.
        MF.NumericUpDownCCW4thUnderAngle.Maximum = CDec(G_AngleMax.ui4thAngle)
        MF.NumericUpDownCCW4thOverTime.Maximum = CDec(G_TimeMax.d4thTime)
        MF.NumericUpDownCCW4thUnderTime.Maximum = CDec(G_TimeMax.d4thTime)
        MF.NumericUpDownCCW4thOverCurrent.Maximum = CDec(G_CurrentMax.d4thCurrent)
        MF.NumericUpDownCCW4thUnderCurrent.Maximum = CDec(G_CurrentMax.d4thCurrent)

        '5th
        MF.NumericUpDownCCW5thOverAngle.Maximum = CDec(G_AngleMax.ui5thAngle)
        ' Step 5 ceilings: ui5thAngle, d5thTime and d5thCurrent.
        MF.NumericUpDownCCW5thUnderAngle.Maximum = CDec(G_AngleMax.ui5thAngle)
        MF.NumericUpDownCCW5thOverTime.Maximum = CDec(G_TimeMax.d5thTime)
        MF.NumericUpDownCCW5thUnderTime.Maximum = CDec(G_TimeMax.d5thTime)
        MF.NumericUpDownCCW5thOverCurrent.Maximum = CDec(G_CurrentMax.d5thCurrent)
        MF.NumericUpDownCCW5thUnderCurrent.Maximum = CDec(G_CurrentMax.d5thCurrent)

        '6th
        MF.NumericUpDownCCW6thOverAngle.Maximum = CDec(G_AngleMax.ui6thAngle)
        ' Step 6 ceilings: ui6thAngle, d6thTime and d6thCurrent.
        MF.NumericUpDownCCW6thUnderAngle.Maximum = CDec(G_AngleMax.ui6thAngle)
        MF.NumericUpDownCCW6thOverTime.Maximum = CDec(G_TimeMax.d6thTime)
        MF.NumericUpDownCCW6thUnderTime.Maximum = CDec(G_TimeMax.d6thTime)
        MF.NumericUpDownCCW6thOverCurrent.Maximum = CDec(G_CurrentMax.d6thCurrent)
        MF.NumericUpDownCCW6thUnderCurrent.Maximum = CDec(G_CurrentMax.d6thCurrent)

        '7th
        MF.NumericUpDownCCW7thOverAngle.Maximum = CDec(G_AngleMax.ui7thAngle)
        ' Step 7 ceilings: ui7thAngle, d7thTime and d7thCurrent.
        MF.NumericUpDownCCW7thUnderAngle.Maximum = CDec(G_AngleMax.ui7thAngle)
        MF.NumericUpDownCCW7thOverTime.Maximum = CDec(G_TimeMax.d7thTime)
        MF.NumericUpDownCCW7thUnderTime.Maximum = CDec(G_TimeMax.d7thTime)
        MF.NumericUpDownCCW7thOverCurrent.Maximum = CDec(G_CurrentMax.d7thCurrent)
        MF.NumericUpDownCCW7thUnderCurrent.Maximum = CDec(G_CurrentMax.d7thCurrent)

    End Sub


    ''' <summary>
    ''' CCW相上限エラー角度[0:OFF][1～360°【1°単位】]
    ''' CCW相下限エラー角度[0:OFF][1～360°【1°単位】]
    ''' 送信電文の作成
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetStrRequestCCWErrorAngle() As String
        ' Builds the request for the over and under error angles with the same layout as
        ' GetStrRequestCCWErrorType: two command blocks and the mode address, then checksum, then
        ' minute, second and auth.
        Dim strHex As String = String.Empty
        Dim strCheckSum As String = String.Empty

        Dim strbMiddle As New StringBuilder()
        Dim strbEnd As New StringBuilder()

        Dim cL As New CommonLib()               '共通関数
        Dim mCL As New CommunicationLib()       '通信専用関数


        'ファンクションコード（0336）
        strbMiddle.Append(mCL.GetStrSCHex(0, 0, 0, 0, 0, 0))
        strbMiddle.Append(mCL.GetStrCSHex(0))
        ' The over-angle command comes first and the under-angle command second. SetCCWErrorAngle
        ' likewise reads over angles from strData1 and under angles from strData2.
        strbMiddle.Append(cL.ConvertLsbFirst(COMMAND_CCW_ERROR_OVER_ANGLE_STRING))

        'ファンクションコード（0337）
        strbMiddle.Append(mCL.GetStrSCHex(0, 0, 0, 0, 0, 0))
        strbMiddle.Append(mCL.GetStrCSHex(0))
        ' Second block: the under-angle command, built the same way as the first.
        strbMiddle.Append(cL.ConvertLsbFirst(COMMAND_CCW_ERROR_UNDER_ANGLE_STRING))

        'MODE
        strbMiddle.Append(cL.ConvertLsbFirst(USER_MODE_ADDRESS))

        'TimeとPassword
        strbEnd.Append(cL.GetStrNowMinute)
        strbEnd.Append(cL.GetStrNowSecond)
        strbEnd.Append(CommunicationLib.G_strAuth)

        ' The checksum again covers the middle and end parts, so it changes with the minute and
        ' second.
        strCheckSum = mCL.GetStrCheckSum(strbMiddle.ToString() & strbEnd.ToString)
        strHex = strbMiddle.ToString() & strCheckSum & strbEnd.ToString
        Return strHex
    End Function


    ''' <summary>
    ''' CCW相上限エラー角度下限エラー角度更新
    ''' </summary>
    ''' <param name="MF"></param>
    ''' <param name="strData1">最初に登録したデータ</param>
    ''' <param name="strData2">次に登録したデータ</param>
    ''' <returns>0正常終了/-1異常終了</returns>
    ''' <remarks></remarks>
    Public Function SetCCWErrorAngle(ByVal MF As RalsanexForm, ByVal strData1 As String, ByVal strData2 As String) As Integer
        ' Fills the seven over-angle and seven under-angle inputs from two replies of seven
        ' 4-character fields each. It returns 0 on success and -1 after logging if any field is
        ' missing or any Value is out of range. These controls need the Increment and Maximum set
        ' by SetCCWErrorConditionMaxSetting first.
        Dim iRet As Integer
        Dim uiHexValue As UInteger = 0
        Dim uiValue As UInteger = 0

        Dim cL As New CommonLib()               '共通関数


        Try

            'CCW相上限エラー角度[0:OFF][1～360°【1°単位】]
            uiHexValue = GetUInteger(strData1.Substring(0, 4))
            ' GetAngleValue scales the raw field with this step's angle ceiling. Unlike the
            ' currents, the result is not kept in a shared global, so it lives only in the
            ' control.
            uiValue = GetAngleValue(uiHexValue, G_AngleMax.ui1stAngle)
            ' Rounded to the control's Increment before assignment. A result above the control's
            ' Maximum throws and stops the method here.
            MF.NumericUpDownCCW1stOverAngle.Value = CCur(CommonLib.ToRoundIncrement(uiValue, MF.NumericUpDownCCW1stOverAngle.Increment))

            uiHexValue = GetUInteger(strData1.Substring(4, 4))
            ' Step 2 over angle at offset 4, ceiling ui2ndAngle.
            uiValue = GetAngleValue(uiHexValue, G_AngleMax.ui2ndAngle)
            MF.NumericUpDownCCW2ndOverAngle.Value = CCur(CommonLib.ToRoundIncrement(uiValue, MF.NumericUpDownCCW2ndOverAngle.Increment))

            uiHexValue = GetUInteger(strData1.Substring(8, 4))
            ' Step 3 over angle at offset 8.
            uiValue = GetAngleValue(uiHexValue, G_AngleMax.ui3rdAngle)
            MF.NumericUpDownCCW3rdOverAngle.Value = CCur(CommonLib.ToRoundIncrement(uiValue, MF.NumericUpDownCCW3rdOverAngle.Increment))

            uiHexValue = GetUInteger(strData1.Substring(12, 4))
            ' Step 4 over angle at offset 12.
            uiValue = GetAngleValue(uiHexValue, G_AngleMax.ui4thAngle)
            MF.NumericUpDownCCW4thOverAngle.Value = CCur(CommonLib.ToRoundIncrement(uiValue, MF.NumericUpDownCCW4thOverAngle.Increment))

            uiHexValue = GetUInteger(strData1.Substring(16, 4))
            ' Step 5 over angle at offset 16.
            uiValue = GetAngleValue(uiHexValue, G_AngleMax.ui5thAngle)
            MF.NumericUpDownCCW5thOverAngle.Value = CCur(CommonLib.ToRoundIncrement(uiValue, MF.NumericUpDownCCW5thOverAngle.Increment))

            uiHexValue = GetUInteger(strData1.Substring(20, 4))
            ' Step 6 over angle at offset 20.
            uiValue = GetAngleValue(uiHexValue, G_AngleMax.ui6thAngle)
            MF.NumericUpDownCCW6thOverAngle.Value = CCur(CommonLib.ToRoundIncrement(uiValue, MF.NumericUpDownCCW6thOverAngle.Increment))

            uiHexValue = GetUInteger(strData1.Substring(24, 4))
            ' Step 7 over angle at offset 24, so strData1 needs at least 28 characters.
            uiValue = GetAngleValue(uiHexValue, G_AngleMax.ui7thAngle)
            MF.NumericUpDownCCW7thOverAngle.Value = CCur(CommonLib.ToRoundIncrement(uiValue, MF.NumericUpDownCCW7thOverAngle.Increment))

            'CCW相下限エラー角度[0:OFF][1～360°【1°単位】]
            uiHexValue = GetUInteger(strData2.Substring(0, 4))
            ' Under angles come from strData2 with the same offsets and the same per-step ceilings
            ' as the over angles, e.g. step 1 at offset 0 with ui1stAngle.
            uiValue = GetAngleValue(uiHexValue, G_AngleMax.ui1stAngle)
            MF.NumericUpDownCCW1stUnderAngle.Value = CCur(CommonLib.ToRoundIncrement(uiValue, MF.NumericUpDownCCW1stUnderAngle.Increment))

            uiHexValue = GetUInteger(strData2.Substring(4, 4))
            ' Step 2 under angle at offset 4.
            uiValue = GetAngleValue(uiHexValue, G_AngleMax.ui2ndAngle)
            MF.NumericUpDownCCW2ndUnderAngle.Value = CCur(CommonLib.ToRoundIncrement(uiValue, MF.NumericUpDownCCW2ndUnderAngle.Increment))

            uiHexValue = GetUInteger(strData2.Substring(8, 4))
            ' Step 3 under angle at offset 8.
            uiValue = GetAngleValue(uiHexValue, G_AngleMax.ui3rdAngle)
            MF.NumericUpDownCCW3rdUnderAngle.Value = CCur(CommonLib.ToRoundIncrement(uiValue, MF.NumericUpDownCCW3rdUnderAngle.Increment))

            uiHexValue = GetUInteger(strData2.Substring(12, 4))
            ' Step 4 under angle at offset 12.
            uiValue = GetAngleValue(uiHexValue, G_AngleMax.ui4thAngle)
            MF.NumericUpDownCCW4thUnderAngle.Value = CCur(CommonLib.ToRoundIncrement(uiValue, MF.NumericUpDownCCW4thUnderAngle.Increment))

            uiHexValue = GetUInteger(strData2.Substring(16, 4))
            ' Step 5 under angle at offset 16.
            uiValue = GetAngleValue(uiHexValue, G_AngleMax.ui5thAngle)
            MF.NumericUpDownCCW5thUnderAngle.Value = CCur(CommonLib.ToRoundIncrement(uiValue, MF.NumericUpDownCCW5thUnderAngle.Increment))

            uiHexValue = GetUInteger(strData2.Substring(20, 4))
            ' Step 6 under angle at offset 20.
            uiValue = GetAngleValue(uiHexValue, G_AngleMax.ui6thAngle)
            MF.NumericUpDownCCW6thUnderAngle.Value = CCur(CommonLib.ToRoundIncrement(uiValue, MF.NumericUpDownCCW6thUnderAngle.Increment))

            uiHexValue = GetUInteger(strData2.Substring(24, 4))
            ' Step 7 under angle at offset 24, so strData2 also needs at least 28 characters.
            uiValue = GetAngleValue(uiHexValue, G_AngleMax.ui7thAngle)
            MF.NumericUpDownCCW7thUnderAngle.Value = CCur(CommonLib.ToRoundIncrement(uiValue, MF.NumericUpDownCCW7thUnderAngle.Increment))

            ' Reached only when all fourteen angles were decoded and assigned.
            Return (0) '正常終了
        Catch ex As Exception
            ' On failure the over angles already written stay on the form, so a partly updated set
            ' is possible.
            cL.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod().Name, ex.Message, String.Empty)
            iRet = -1
            GoTo Err_
        End Try
' This label is reached only through the GoTo in the Catch, returning -1.
Err_:
        Return (iRet)
    End Function


End Class
