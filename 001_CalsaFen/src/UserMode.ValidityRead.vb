' Loads validity data from fixed-width strings into the settings form and builds two request
' frames. SetCommonSettingsValid reads two-character enable codes and four-character numeric
' fields from its two inputs. It turns controls on or off and stores base values and step sizes in
' shared G_ fields. SetPhaseConditionValid reads seven condition types and seven error condition
' types. It rebuilds each CW/CCW combo pair through PhaseConditionTypeValid_Update, then passes
' each error value to ErrorConditionTypeValid_Update once per direction. The two GetStrRequest
' methods build a frame whose checksum covers a header and a minute/second/auth trailer but is
' placed between them.
Option Compare Text

Imports System.Reflection
Imports System.Text

Partial Public Class UserMode

    ''' <summary>
    ''' UI設定画面の基本設定項目をUI画面に設定するメソッド
    ''' </summary>
    ''' <param name="MF">UI設定画面</param>
    ''' <param name="strData1">照明～表示モード有効データ</param>
    ''' <param name="strData2">回転ギア倍率～1°辺りの扭力単価調整有効データ</param>
    ''' <returns>成功（0）失敗（1以外）</returns>
    ''' <remarks></remarks>
    Public Function SetCommonSettingsValid(ByVal MF As RalsanexForm, ByVal strData1 As String, ByVal strData2 As String) As Integer

        ' Holds the lighting combo's selection from before the rebuild, because clearing the item
        ' list drops the current selection.
        Dim intListIndex As Integer = 0
        Dim strValue As String = String.Empty
        ' Scratch value for the gear step: the parsed base times 0.01, passed through
        ' CommonLib.ToHalfAdjust, then copied to G_dGearIncrement.
        Dim dGearRationBase As Double = 0.0
        Dim objCommonLib As CommonLib = New CommonLib

        ' 照明
        strValue = strData1.Substring(0, 2)

        'ComboBoxの選択位置を退避
        intListIndex = MF.ComboBoxLighting.SelectedIndex
        'ComboBoxをクリア
        MF.ComboBoxLighting.Items.Clear()

        ' The raw two-character lighting code is stored before any branch runs, so the shared
        ' field holds the code even when it is "66" and the combo is disabled. In that case the
        ' combo is also left with an empty list, because no items are added back.
        G_strLightingDimValid = strValue

        ' The selection saved above is written back after the items are rebuilt. With "AA" the
        ' list has three entries and otherwise two, so a saved index that no longer fits the
        ' rebuilt list is not written back and nothing stays selected. An index of -1 simply
        ' leaves nothing selected.
        If "66".Equals(strValue) Then
            '有効無効フラグが無効の場合
            MF.ComboBoxLighting.Enabled = False
        Else
            MF.ComboBoxLighting.Enabled = True

            '明るい、暗い、消すを設定する
            If "AA".Equals(strValue) Then

                ' Only the exact code "AA" gives the three-entry list with the dim option.
                ' String.Equals is an ordinal, case-sensitive comparison and is not affected by
                ' Option Compare Text, so "aa" falls to the two-entry branch. Any other code
                ' except "66", for example "00", also gives the two-entry list of bright and off.
                MF.ComboBoxLighting.Items.Add(RalsanexForm.LIST_ITEM_BRIGHT)
                MF.ComboBoxLighting.Items.Add(RalsanexForm.LIST_ITEM_DIM)
                MF.ComboBoxLighting.Items.Add(RalsanexForm.LIST_ITEM_LIGHT_OFF)
            Else
                ' In this list the off entry is at index 1, not index 2. The selection is restored
                ' by position, not by item, so a saved index of 1 that chose dim in the
                ' three-entry list now chooses off.
                MF.ComboBoxLighting.Items.Add(RalsanexForm.LIST_ITEM_BRIGHT)
                MF.ComboBoxLighting.Items.Add(RalsanexForm.LIST_ITEM_LIGHT_OFF)
            End If
        End If
        'ComboBoxを戻す
        If intListIndex < MF.ComboBoxLighting.Items.Count Then
            MF.ComboBoxLighting.SelectedIndex = intListIndex
        End If

        ' ブザー
        strValue = strData1.Substring(2, 2)

        ' The buzzer, brake, rotation and indication codes only switch Enabled; their item lists
        ' are never changed here. Any code other than exactly "66" enables the control.
        If "66".Equals(strValue) Then
            '有効無効フラグが無効の場合
            MF.ComboBoxBuzzer.Enabled = False
        Else
            MF.ComboBoxBuzzer.Enabled = True
        End If

        ' ブレーキ
        strValue = strData1.Substring(4, 2)

        If "66".Equals(strValue) Then
            '有効無効フラグが無効の場合
            MF.ComboBoxBrake.Enabled = False
        Else
            MF.ComboBoxBrake.Enabled = True
        End If

        ' 良品検収回転
        strValue = strData1.Substring(6, 2)

        If "66".Equals(strValue) Then
            '有効無効フラグが無効の場合
            MF.ComboBoxEnableRotation.Enabled = False
        Else
            MF.ComboBoxEnableRotation.Enabled = True
        End If

        ' 表示モード
        strValue = strData1.Substring(8, 2)

        ' Offsets 8 to 9 are the last read from strData1, so it must hold at least 10 characters.
        ' A shorter string makes Substring throw. This method has no Try, so the exception reaches
        ' the caller after the earlier controls have already been changed.
        If "66".Equals(strValue) Then
            '有効無効フラグが無効の場合
            MF.ComboBoxIndication.Enabled = False
        Else
            MF.ComboBoxIndication.Enabled = True
        End If

        ' 回転ステップの設定
        G_uiRotationStep = GetUInteger(strData2.Substring(0, 4))
        ' 回転カウントの設定
        G_uiRotationCount = GetUInteger(strData2.Substring(4, 4))
        ' 回転ギア倍率の設定
        G_dBasicGearRationBase = GetUInteger(strData2.Substring(8, 4))

        ' The gear base is scaled by 0.01: a parsed base of 25 gives 0.25, and 5 gives 0.05. The
        ' result is then passed to CommonLib.ToHalfAdjust with 2 before it is used.
        dGearRationBase = G_dBasicGearRationBase * 0.01
        dGearRationBase = CommonLib.ToHalfAdjust(dGearRationBase, 2)
        G_dGearIncrement = dGearRationBase
        ' The value becomes the Increment of the user gear control, so each arrow press moves it
        ' by, for example, 0.25 when the base is 25. G_dGearIncrement keeps it as a Double, while
        ' the control takes a Decimal, hence CDec.
        MF.NumericUpDownGearRationUser.Increment = CDec(G_dGearIncrement)

        ' モータの停止角度　増減分
        G_uiRotationAngleBase = GetUInteger(strData2.Substring(12, 4))
        ' The angle step is the parsed base itself, with no scaling. The gear, time, slow-start
        ' and current steps are all derived differently.
        G_uiAngleIncrement = G_uiRotationAngleBase

        ' モータの停止時間
        G_uiRotationTimeBase = GetUInteger(strData2.Substring(16, 4))
        ' The same four characters at offset 16 are parsed twice: by GetUInteger into the base and
        ' by GetDecimal with 3 into the step. Base and step therefore always come from one field.
        G_dTimeIncrement = GetDecimal(strData2.Substring(16, 4), 3)

        ' 徐々に増加するスロー開始時間　時間増減分
        G_uiSlowStartBase = GetUInteger(strData2.Substring(20, 4))
        ' Slow start follows the same pattern as time, at offset 20 and also with 3 passed to
        ' GetDecimal.
        G_dSlowStartIncrement = GetDecimal(strData2.Substring(20, 4), 3)

        '1°辺りの扭力単価調整
        G_uiCurrentBase = GetUInteger(strData2.Substring(24, 4))
        ' Offset 24 is the last field read, so strData2 must hold at least 28 characters. Current
        ' passes 2 to GetDecimal instead of 3.
        G_dCurrentIncrement = GetDecimal(strData2.Substring(24, 4), 2)

        ' Every path that completes returns 0; failures show up only as exceptions that reach the
        ' caller.
        Return 0

    End Function

    ''' <summary>
    ''' フェーズ無条件変更（数値データ）コマンドの要求フォーマットに変換するメソッド
    ''' </summary>
    ''' <returns>strResult（要求フォーマット）</returns>
    ''' <remarks></remarks>
    Public Function GetStrRequestPhaseConditionValid() As String
        Dim strResult As String = String.Empty
        Dim strCheckSum As String = String.Empty
        ' sbtTmp1 collects the header fields and sbtTmp2 the trailer. They are kept apart because
        ' the checksum is computed over both but is inserted between them.
        Dim sbtTmp1 As StringBuilder = New StringBuilder
        Dim sbtTmp2 As StringBuilder = New StringBuilder
        Dim objCommonLib As CommonLib = New CommonLib
        Dim objCommunication As CommunicationLib = New CommunicationLib

        ' The header has a zero SC block and a zero CS block before each of the two command-type
        ' fields. Each type constant, and the address after them, is passed through
        ' ConvertLsbFirst before it is appended.
        sbtTmp1.Append(objCommunication.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbtTmp1.Append(objCommunication.GetStrCSHex(0))
        sbtTmp1.Append(objCommonLib.ConvertLsbFirst(COMMAND_PHASE_CONDITION_TYPE_STRING))
        sbtTmp1.Append(objCommunication.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbtTmp1.Append(objCommunication.GetStrCSHex(0))
        sbtTmp1.Append(objCommonLib.ConvertLsbFirst(COMMAND_ERROR_CONDITION_TYPE_STRING))
        ' USER_MODE_ADDRESS ends the header, so it is part of the checksum input.
        sbtTmp1.Append(objCommonLib.ConvertLsbFirst(USER_MODE_ADDRESS))

        ' The minute and second come from the clock at call time, so calls made in different
        ' seconds give different frames and different checksums.
        sbtTmp2.Append(objCommonLib.GetStrNowMinute)
        sbtTmp2.Append(objCommonLib.GetStrNowSecond)
        ' G_strAuth is read from the shared CommunicationLib field while the frame is built.
        ' Whatever value it holds at that moment goes into both the trailer and the checksum.
        sbtTmp2.Append(CommunicationLib.G_strAuth)

        ' The checksum input is the header followed by the trailer, while the result below is
        ' header, checksum, trailer. With header H and trailer T, C = GetStrCheckSum(H & T) and
        ' the result is H & C & T. Changing either part changes C.
        strCheckSum = objCommunication.GetStrCheckSum(sbtTmp1.ToString & sbtTmp2.ToString)

        ' 要求コマンド作成
        strResult = sbtTmp1.ToString & strCheckSum & sbtTmp2.ToString

        Return strResult
    End Function

    ''' <summary>
    ''' UI設定画面のフェーズ無条件変更（数値データ）をUI画面に設定するメソッド
    ''' </summary>
    ''' <param name="MF">UI設定画面</param>
    ''' <param name="strData1">条件の種類数値～7th条件の種類数値データ</param>
    ''' <param name="strData2">有効無効～異常判定項目説明データ</param>
    ''' <returns>成功（0）失敗（1以外）</returns>
    ''' <remarks></remarks>
    Public Function SetPhaseConditionValid(ByVal MF As RalsanexForm, ByVal strData1 As String, _
                                           ByVal strData2 As String) As Integer

        ' Used only in the Catch, to log the failing method's name and the exception message.
        Dim objCommonLib As CommonLib = New CommonLib
        Dim intCurrentListIndex As Integer = 0
        Dim intNextListIndex As Integer = 0
        ' Never changed after this line, so a run that finishes the Try returns 0; only the Catch
        ' returns -1.
        Dim intRetValue As Integer = 0
        Dim strBuffer As String = String.Empty
        ' Holds each parsed four-character field in turn, first for the seven condition types and
        ' then for the seven error condition types.
        Dim uintTmp As UInt32 = 0

        Try

            'Get and validate 1st condition type
            uintTmp = GetUInteger(strData1.Substring(0, 4))
            ' The raw four characters, not the parsed number, go into the shared slot. Slot n is
            ' read from offset 4*(n-1): for example, the 5th comes from characters 16 to 19. So
            ' strData1 needs at least 28 characters.
            G_strConDitionType.str1stConditionType = strData1.Substring(0, 4)

            'ComboBoxの選択位置を退避
            intCurrentListIndex = MF.ComboBoxCW1stCondition.SelectedIndex
            ' intNextListIndex holds the CCW selection, next to the CW selection in
            ' intCurrentListIndex. Both are saved before the lists are cleared.
            intNextListIndex = MF.ComboBoxCCW1stCondition.SelectedIndex
            'ComboBoxをクリア
            MF.ComboBoxCW1stCondition.Items.Clear()
            ' Both lists are empty now. PhaseConditionTypeValid_Update refills them using
            ' condition number 1 and the parsed value; the blocks below repeat this for numbers 2
            ' to 7.
            MF.ComboBoxCCW1stCondition.Items.Clear()

            'コンボボックスの値を設定
            PhaseConditionTypeValid_Update(MF, 1, uintTmp)

            'ComboBoxを戻す
            MF.ComboBoxCW1stCondition.SelectedIndex = intCurrentListIndex
            ' Unlike the lighting combo, this restore has no bounds check. If a rebuilt list is
            ' shorter than the saved index, the SelectedIndex setter throws
            ' ArgumentOutOfRangeException. The Catch then logs it and returns -1, and no later
            ' condition is processed.
            MF.ComboBoxCCW1stCondition.SelectedIndex = intNextListIndex

            'Get and validate 2nd condition type
            uintTmp = GetUInteger(strData1.Substring(4, 4))
            ' Condition 2 uses offset 4. Each later block only moves the offset by 4 and changes
            ' the control and slot names, so a change to one block normally has to be repeated in
            ' all seven.
            G_strConDitionType.str2ndConditionType = strData1.Substring(4, 4)

            'ComboBoxの選択位置を退避
            intCurrentListIndex = MF.ComboBoxCW2ndCondition.SelectedIndex
            intNextListIndex = MF.ComboBoxCCW2ndCondition.SelectedIndex
            'ComboBoxをクリア
            MF.ComboBoxCW2ndCondition.Items.Clear()
            MF.ComboBoxCCW2ndCondition.Items.Clear()

            'コンボボックスの値を設定
            PhaseConditionTypeValid_Update(MF, 2, uintTmp)

            'ComboBoxを戻す
            MF.ComboBoxCW2ndCondition.SelectedIndex = intCurrentListIndex
            MF.ComboBoxCCW2ndCondition.SelectedIndex = intNextListIndex

            'Get and validate 3rd condition type
            uintTmp = GetUInteger(strData1.Substring(8, 4))
            G_strConDitionType.str3rdConditionType = strData1.Substring(8, 4)

            'ComboBoxの選択位置を退避
            intCurrentListIndex = MF.ComboBoxCW3rdCondition.SelectedIndex
            intNextListIndex = MF.ComboBoxCCW3rdCondition.SelectedIndex
            'ComboBoxをクリア
            MF.ComboBoxCW3rdCondition.Items.Clear()
            MF.ComboBoxCCW3rdCondition.Items.Clear()

            'コンボボックスの値を設定
            PhaseConditionTypeValid_Update(MF, 3, uintTmp)

            'ComboBoxを戻す
            MF.ComboBoxCW3rdCondition.SelectedIndex = intCurrentListIndex
            MF.ComboBoxCCW3rdCondition.SelectedIndex = intNextListIndex

            'Get and validate 4th condition type
            uintTmp = GetUInteger(strData1.Substring(12, 4))
            ' Condition 4 reads characters 12 to 15.
            G_strConDitionType.str4thConditionType = strData1.Substring(12, 4)

            'ComboBoxの選択位置を退避
            intCurrentListIndex = MF.ComboBoxCW4thCondition.SelectedIndex
            intNextListIndex = MF.ComboBoxCCW4thCondition.SelectedIndex
            'ComboBoxをクリア
            MF.ComboBoxCW4thCondition.Items.Clear()
            MF.ComboBoxCCW4thCondition.Items.Clear()

            'コンボボックスの値を設定
            PhaseConditionTypeValid_Update(MF, 4, uintTmp)

            'ComboBoxを戻す
            MF.ComboBoxCW4thCondition.SelectedIndex = intCurrentListIndex
            MF.ComboBoxCCW4thCondition.SelectedIndex = intNextListIndex

            'Get and validate 5th condition type
            uintTmp = GetUInteger(strData1.Substring(16, 4))
            G_strConDitionType.str5thConditionType = strData1.Substring(16, 4)

            'ComboBoxの選択位置を退避
            intCurrentListIndex = MF.ComboBoxCW5thCondition.SelectedIndex
            intNextListIndex = MF.ComboBoxCCW5thCondition.SelectedIndex
            'ComboBoxをクリア
            MF.ComboBoxCW5thCondition.Items.Clear()
            MF.ComboBoxCCW5thCondition.Items.Clear()

            'コンボボックスの値を設定
            PhaseConditionTypeValid_Update(MF, 5, uintTmp)

            'ComboBoxを戻す
            MF.ComboBoxCW5thCondition.SelectedIndex = intCurrentListIndex
            MF.ComboBoxCCW5thCondition.SelectedIndex = intNextListIndex

            'Get and validate 6th condition type
            uintTmp = GetUInteger(strData1.Substring(20, 4))
            ' Condition 6 reads characters 20 to 23.
            G_strConDitionType.str6thConditionType = strData1.Substring(20, 4)

            'ComboBoxの選択位置を退避
            intCurrentListIndex = MF.ComboBoxCW6thCondition.SelectedIndex
            intNextListIndex = MF.ComboBoxCCW6thCondition.SelectedIndex
            'ComboBoxをクリア
            MF.ComboBoxCW6thCondition.Items.Clear()
            MF.ComboBoxCCW6thCondition.Items.Clear()

            'コンボボックスの値を設定
            PhaseConditionTypeValid_Update(MF, 6, uintTmp)

            'ComboBoxを戻す
            MF.ComboBoxCW6thCondition.SelectedIndex = intCurrentListIndex
            MF.ComboBoxCCW6thCondition.SelectedIndex = intNextListIndex

            'Get and validate 7th condition type
            uintTmp = GetUInteger(strData1.Substring(24, 4))
            ' Condition 7 at offset 24 is the last slice of strData1.
            G_strConDitionType.str7thConditionType = strData1.Substring(24, 4)

            'ComboBoxの選択位置を退避
            intCurrentListIndex = MF.ComboBoxCW7thCondition.SelectedIndex
            intNextListIndex = MF.ComboBoxCCW7thCondition.SelectedIndex
            'ComboBoxをクリア
            MF.ComboBoxCW7thCondition.Items.Clear()
            MF.ComboBoxCCW7thCondition.Items.Clear()

            'コンボボックスの値を設定
            PhaseConditionTypeValid_Update(MF, 7, uintTmp)

            'ComboBoxを戻す
            MF.ComboBoxCW7thCondition.SelectedIndex = intCurrentListIndex
            ' All seven combo pairs are rebuilt before any error condition is applied. The combos
            ' passed to ErrorConditionTypeValid_Update below therefore already have their new
            ' lists and restored selections.
            MF.ComboBoxCCW7thCondition.SelectedIndex = intNextListIndex

            'Get and validate 1st error condition type
            uintTmp = GetUInteger(strData2.Substring(0, 4))
            ' Error types use the same four-character layout on strData2, with the raw text going
            ' to G_strErrorConDitionType. The one parsed value is applied twice, first to the CW
            ' controls and then to the CCW controls, because the data has no separate field per
            ' direction.
            G_strErrorConDitionType.str1stConditionType = strData2.Substring(0, 4)

            'Get and validate 1st condition CW
            ErrorConditionTypeValid_Update(uintTmp, MF.CheckBoxCW1stClutch, MF.CheckBoxCW1stOverAngle, _
                                           MF.CheckBoxCW1stUnderAngle, MF.CheckBoxCW1stOverTime, MF.CheckBoxCW1stUnderTime, _
                                           MF.CheckBoxCW1stOverCurrent, MF.CheckBoxCW1stUnderCurrent, MF.NumericUpDownCW1stOverAngle, _
                                           MF.NumericUpDownCW1stUnderAngle, MF.NumericUpDownCW1stOverTime, MF.NumericUpDownCW1stUnderTime, _
                                           MF.NumericUpDownCW1stOverCurrent, MF.NumericUpDownCW1stUnderCurrent, MF.ComboBoxCW1stCondition)

            'Get and validate 1st condition CCW
            ErrorConditionTypeValid_Update(uintTmp, MF.CheckBoxCCW1stClutch, MF.CheckBoxCCW1stOverAngle, _
                                           MF.CheckBoxCCW1stUnderAngle, MF.CheckBoxCCW1stOverTime, MF.CheckBoxCCW1stUnderTime, _
                                           MF.CheckBoxCCW1stOverCurrent, MF.CheckBoxCCW1stUnderCurrent, MF.NumericUpDownCCW1stOverAngle, _
                                           MF.NumericUpDownCCW1stUnderAngle, MF.NumericUpDownCCW1stOverTime, MF.NumericUpDownCCW1stUnderTime, _
                                           MF.NumericUpDownCCW1stOverCurrent, MF.NumericUpDownCCW1stUnderCurrent, MF.ComboBoxCCW1stCondition)

            'Get and validate 2nd error condition type
            uintTmp = GetUInteger(strData2.Substring(4, 4))
            ' Each call gets seven check boxes, six numeric controls and the matching condition
            ' combo for one direction.
            G_strErrorConDitionType.str2ndConditionType = strData2.Substring(4, 4)

            'Get and validate 2nd condition CW
            ErrorConditionTypeValid_Update(uintTmp, MF.CheckBoxCW2ndClutch, MF.CheckBoxCW2ndOverAngle, _
                                           MF.CheckBoxCW2ndUnderAngle, MF.CheckBoxCW2ndOverTime, MF.CheckBoxCW2ndUnderTime, _
                                           MF.CheckBoxCW2ndOverCurrent, MF.CheckBoxCW2ndUnderCurrent, MF.NumericUpDownCW2ndOverAngle, _
                                           MF.NumericUpDownCW2ndUnderAngle, MF.NumericUpDownCW2ndOverTime, MF.NumericUpDownCW2ndUnderTime, _
                                           MF.NumericUpDownCW2ndOverCurrent, MF.NumericUpDownCW2ndUnderCurrent, MF.ComboBoxCW2ndCondition)

            'Get and validate 2nd condition CCW
            ErrorConditionTypeValid_Update(uintTmp, MF.CheckBoxCCW2ndClutch, MF.CheckBoxCCW2ndOverAngle, _
                                           MF.CheckBoxCCW2ndUnderAngle, MF.CheckBoxCCW2ndOverTime, MF.CheckBoxCCW2ndUnderTime, _
                                           MF.CheckBoxCCW2ndOverCurrent, MF.CheckBoxCCW2ndUnderCurrent, MF.NumericUpDownCCW2ndOverAngle, _
                                           MF.NumericUpDownCCW2ndUnderAngle, MF.NumericUpDownCCW2ndOverTime, MF.NumericUpDownCCW2ndUnderTime, _
                                           MF.NumericUpDownCCW2ndOverCurrent, MF.NumericUpDownCCW2ndUnderCurrent, MF.ComboBoxCCW2ndCondition)

            'Get and validate 3rd error condition type
            uintTmp = GetUInteger(strData2.Substring(8, 4))
            G_strErrorConDitionType.str3rdConditionType = strData2.Substring(8, 4)

            'Get and validate 3rd condition CW
            ErrorConditionTypeValid_Update(uintTmp, MF.CheckBoxCW3rdClutch, MF.CheckBoxCW3rdOverAngle, _
                                           MF.CheckBoxCW3rdUnderAngle, MF.CheckBoxCW3rdOverTime, MF.CheckBoxCW3rdUnderTime, _
                                           MF.CheckBoxCW3rdOverCurrent, MF.CheckBoxCW3rdUnderCurrent, MF.NumericUpDownCW3rdOverAngle, _
                                           MF.NumericUpDownCW3rdUnderAngle, MF.NumericUpDownCW3rdOverTime, MF.NumericUpDownCW3rdUnderTime, _
                                           MF.NumericUpDownCW3rdOverCurrent, MF.NumericUpDownCW3rdUnderCurrent, MF.ComboBoxCW3rdCondition)

            'Get and validate 3rd condition CCW
            ErrorConditionTypeValid_Update(uintTmp, MF.CheckBoxCCW3rdClutch, MF.CheckBoxCCW3rdOverAngle, _
                                           MF.CheckBoxCCW3rdUnderAngle, MF.CheckBoxCCW3rdOverTime, MF.CheckBoxCCW3rdUnderTime, _
                                           MF.CheckBoxCCW3rdOverCurrent, MF.CheckBoxCCW3rdUnderCurrent, MF.NumericUpDownCCW3rdOverAngle, _
                                           MF.NumericUpDownCCW3rdUnderAngle, MF.NumericUpDownCCW3rdOverTime, MF.NumericUpDownCCW3rdUnderTime, _
                                           MF.NumericUpDownCCW3rdOverCurrent, MF.NumericUpDownCCW3rdUnderCurrent, MF.ComboBoxCCW3rdCondition)

            'Get and validate 4th error condition type
            uintTmp = GetUInteger(strData2.Substring(12, 4))
            G_strErrorConDitionType.str4thConditionType = strData2.Substring(12, 4)

            'Get and validate 4th condition CW
            ErrorConditionTypeValid_Update(uintTmp, MF.CheckBoxCW4thClutch, MF.CheckBoxCW4thOverAngle, _
                                           MF.CheckBoxCW4thUnderAngle, MF.CheckBoxCW4thOverTime, MF.CheckBoxCW4thUnderTime, _
                                           MF.CheckBoxCW4thOverCurrent, MF.CheckBoxCW4thUnderCurrent, MF.NumericUpDownCW4thOverAngle, _
                                           MF.NumericUpDownCW4thUnderAngle, MF.NumericUpDownCW4thOverTime, MF.NumericUpDownCW4thUnderTime, _
                                           MF.NumericUpDownCW4thOverCurrent, MF.NumericUpDownCW4thUnderCurrent, MF.ComboBoxCW4thCondition)

            'Get and validate 4th condition CCW
            ErrorConditionTypeValid_Update(uintTmp, MF.CheckBoxCCW4thClutch, MF.CheckBoxCCW4thOverAngle, _
                                           MF.CheckBoxCCW4thUnderAngle, MF.CheckBoxCCW4thOverTime, MF.CheckBoxCCW4thUnderTime, _
                                           MF.CheckBoxCCW4thOverCurrent, MF.CheckBoxCCW4thUnderCurrent, MF.NumericUpDownCCW4thOverAngle, _
                                           MF.NumericUpDownCCW4thUnderAngle, MF.NumericUpDownCCW4thOverTime, MF.NumericUpDownCCW4thUnderTime, _
                                           MF.NumericUpDownCCW4thOverCurrent, MF.NumericUpDownCCW4thUnderCurrent, MF.ComboBoxCCW4thCondition)

            'Get and validate 5th error condition type
            uintTmp = GetUInteger(strData2.Substring(16, 4))
            ' Error condition 5 reads characters 16 to 19 of strData2.
            G_strErrorConDitionType.str5thConditionType = strData2.Substring(16, 4)

            'Get and validate 5th condition CW
            ErrorConditionTypeValid_Update(uintTmp, MF.CheckBoxCW5thClutch, MF.CheckBoxCW5thOverAngle, _
                                           MF.CheckBoxCW5thUnderAngle, MF.CheckBoxCW5thOverTime, MF.CheckBoxCW5thUnderTime, _
                                           MF.CheckBoxCW5thOverCurrent, MF.CheckBoxCW5thUnderCurrent, MF.NumericUpDownCW5thOverAngle, _
                                           MF.NumericUpDownCW5thUnderAngle, MF.NumericUpDownCW5thOverTime, MF.NumericUpDownCW5thUnderTime, _
                                           MF.NumericUpDownCW5thOverCurrent, MF.NumericUpDownCW5thUnderCurrent, MF.ComboBoxCW5thCondition)

            'Get and validate 5th condition CCW
            ErrorConditionTypeValid_Update(uintTmp, MF.CheckBoxCCW5thClutch, MF.CheckBoxCCW5thOverAngle, _
                                           MF.CheckBoxCCW5thUnderAngle, MF.CheckBoxCCW5thOverTime, MF.CheckBoxCCW5thUnderTime, _
                                           MF.CheckBoxCCW5thOverCurrent, MF.CheckBoxCCW5thUnderCurrent, MF.NumericUpDownCCW5thOverAngle, _
                                           MF.NumericUpDownCCW5thUnderAngle, MF.NumericUpDownCCW5thOverTime, MF.NumericUpDownCCW5thUnderTime, _
                                           MF.NumericUpDownCCW5thOverCurrent, MF.NumericUpDownCCW5thUnderCurrent, MF.ComboBoxCCW5thCondition)

            'Get and validate 6th error condition type
            uintTmp = GetUInteger(strData2.Substring(20, 4))
            G_strErrorConDitionType.str6thConditionType = strData2.Substring(20, 4)

            'Get and validate 6th condition CW
            ErrorConditionTypeValid_Update(uintTmp, MF.CheckBoxCW6thClutch, MF.CheckBoxCW6thOverAngle, _
                                           MF.CheckBoxCW6thUnderAngle, MF.CheckBoxCW6thOverTime, MF.CheckBoxCW6thUnderTime, _
                                           MF.CheckBoxCW6thOverCurrent, MF.CheckBoxCW6thUnderCurrent, MF.NumericUpDownCW6thOverAngle, _
                                           MF.NumericUpDownCW6thUnderAngle, MF.NumericUpDownCW6thOverTime, MF.NumericUpDownCW6thUnderTime, _
                                           MF.NumericUpDownCW6thOverCurrent, MF.NumericUpDownCW6thUnderCurrent, MF.ComboBoxCW6thCondition)

            'Get and validate 6th condition CCW
            ErrorConditionTypeValid_Update(uintTmp, MF.CheckBoxCCW6thClutch, MF.CheckBoxCCW6thOverAngle, _
                                           MF.CheckBoxCCW6thUnderAngle, MF.CheckBoxCCW6thOverTime, MF.CheckBoxCCW6thUnderTime, _
                                           MF.CheckBoxCCW6thOverCurrent, MF.CheckBoxCCW6thUnderCurrent, MF.NumericUpDownCCW6thOverAngle, _
                                           MF.NumericUpDownCCW6thUnderAngle, MF.NumericUpDownCCW6thOverTime, MF.NumericUpDownCCW6thUnderTime, _
                                           MF.NumericUpDownCCW6thOverCurrent, MF.NumericUpDownCCW6thUnderCurrent, MF.ComboBoxCCW6thCondition)

            'Get and validate 7th error condition type
            uintTmp = GetUInteger(strData2.Substring(24, 4))
            ' Offset 24 is the last slice here too, so strData2 must also hold at least 28
            ' characters.
            G_strErrorConDitionType.str7thConditionType = strData2.Substring(24, 4)

            'Get and validate 7th condition CW
            ErrorConditionTypeValid_Update(uintTmp, MF.CheckBoxCW7thClutch, MF.CheckBoxCW7thOverAngle, _
                                           MF.CheckBoxCW7thUnderAngle, MF.CheckBoxCW7thOverTime, MF.CheckBoxCW7thUnderTime, _
                                           MF.CheckBoxCW7thOverCurrent, MF.CheckBoxCW7thUnderCurrent, MF.NumericUpDownCW7thOverAngle, _
                                           MF.NumericUpDownCW7thUnderAngle, MF.NumericUpDownCW7thOverTime, MF.NumericUpDownCW7thUnderTime, _
                                           MF.NumericUpDownCW7thOverCurrent, MF.NumericUpDownCW7thUnderCurrent, MF.ComboBoxCW7thCondition)

            'Get and validate 7th condition CCW
            ErrorConditionTypeValid_Update(uintTmp, MF.CheckBoxCCW7thClutch, MF.CheckBoxCCW7thOverAngle, _
                                           MF.CheckBoxCCW7thUnderAngle, MF.CheckBoxCCW7thOverTime, MF.CheckBoxCCW7thUnderTime, _
                                           MF.CheckBoxCCW7thOverCurrent, MF.CheckBoxCCW7thUnderCurrent, MF.NumericUpDownCCW7thOverAngle, _
                                           MF.NumericUpDownCCW7thUnderAngle, MF.NumericUpDownCCW7thOverTime, MF.NumericUpDownCCW7thUnderTime, _
                                           MF.NumericUpDownCCW7thOverCurrent, MF.NumericUpDownCCW7thUnderCurrent, MF.ComboBoxCCW7thCondition)

        Catch ex As Exception
            ' Output Log
            objCommonLib.OutputLog(MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
            ' 異常終了
            Return -1
        End Try
        ' Reached only when every step succeeded, with intRetValue still 0. After a failure,
        ' nothing changed earlier in the Try is undone, so the form and shared slots may be partly
        ' updated.
        Return intRetValue
    End Function

    ''' <summary>
    ''' フェーズ機能コマンドの要求フォーマットに変換するメソッド
    ''' </summary>
    ''' <returns>strResult（要求フォーマット）</returns>
    ''' <remarks></remarks>
    Public Function GetStrRequestPhaseFunction() As String
        Dim strResult As String = String.Empty
        Dim strCheckSum As String = String.Empty
        Dim sbtTmp1 As StringBuilder = New StringBuilder
        Dim sbtTmp2 As StringBuilder = New StringBuilder
        Dim objCommonLib As CommonLib = New CommonLib
        Dim objCommunication As CommunicationLib = New CommunicationLib

        ' The frame layout is the same as in GetStrRequestPhaseConditionValid. The difference is
        ' that the command field is COMMAND_PHASE_FUCTION_STRING and the second type field is the
        ' literal "FFFF" instead of an error condition type.
        sbtTmp1.Append(objCommunication.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbtTmp1.Append(objCommunication.GetStrCSHex(0))
        sbtTmp1.Append(objCommonLib.ConvertLsbFirst(COMMAND_PHASE_FUCTION_STRING))
        sbtTmp1.Append(objCommunication.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbtTmp1.Append(objCommunication.GetStrCSHex(0))
        sbtTmp1.Append(objCommonLib.ConvertLsbFirst("FFFF"))
        sbtTmp1.Append(objCommonLib.ConvertLsbFirst(USER_MODE_ADDRESS))

        ' As in the other request, the trailer holds the current minute and second, so the frame
        ' changes from one second to the next.
        sbtTmp2.Append(objCommonLib.GetStrNowMinute)
        sbtTmp2.Append(objCommonLib.GetStrNowSecond)
        sbtTmp2.Append(CommunicationLib.G_strAuth)

        ' The checksum again covers the header followed by the trailer and is placed between them
        ' in the result.
        strCheckSum = objCommunication.GetStrCheckSum(sbtTmp1.ToString & sbtTmp2.ToString)

        ' 要求コマンド作成
        strResult = sbtTmp1.ToString & strCheckSum & sbtTmp2.ToString

        Return strResult
    End Function

End Class
