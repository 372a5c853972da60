' Builds the hex-text request frames that write settings for seven CW conditions in one
' transmission, one public function per kind of setting: phase types with their time or angle
' values, currents with error-type codes, and over and under error angles. Every frame has the
' same layout. Two command headers and the user-mode address come first, then a checksum. The data
' field follows, holding the current minute and second, the shared authentication string, two
' seven-entry blocks and fixed FF padding. The phase and error-type frames read their numbers from
' the shared G_TimeCW, G_AngleCW and G_CurrentCW structures, so those must be filled in before the
' call. The angle frame reads its numbers straight from the form's NumericUpDown controls. The
' combo box tests use String.Equals, which compares ordinally and is not governed by Option
' Compare Text.
Option Compare Text

Partial Public Class UserMode


    ' -------------------------------------------------------
    ' get string - CW Condition 1-7を全セット一括送信
    '   
    ' -------------------------------------------------------
    Public Function GetStrRequestCWPhaseTypeWrite(ByVal MF As RalsanexForm) As String
        ' The result is assembled from two builders, sbItems1 for the headers and sbDataField for
        ' the data. The checksum is computed over both of them joined, but in the returned string
        ' it sits between them. Type codes and wave values are first collected in sbCH and sbWave,
        ' then copied into the data field in that order.
        Dim strResult As String = String.Empty
        Dim strHex As String = String.Empty
        Dim strSum As String = String.Empty
        Dim strCS As String = String.Empty
        Dim sbItems1 As New System.Text.StringBuilder()
        Dim sbDataField As New System.Text.StringBuilder()
        Dim sbCH As New System.Text.StringBuilder()
        Dim sbWave As New System.Text.StringBuilder()
        Dim sbDummy As New System.Text.StringBuilder()
        Dim targetValue = 0
        Dim dTemp As Double = 0
        Dim cmnLib As New CommonLib
        Dim comLib As New CommunicationLib

        ' フェーズタイプ書込
        sbItems1.Append(comLib.GetStrSCHex(0, 0, 0, 0, 0, 0))
        ' Each command header is GetStrSCHex with all six arguments zero, then GetStrCSHex(16),
        ' then the command constant passed through ConvertLsbFirst. All six headers built in these
        ' three functions use exactly these arguments.
        sbItems1.Append(comLib.GetStrCSHex(16))
        sbItems1.Append(cmnLib.ConvertLsbFirst(COMMAND_CW_PHASE_TYPE_WRITE_STRING))
        ' フェーズ条件書込
        sbItems1.Append(comLib.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbItems1.Append(comLib.GetStrCSHex(16))
        sbItems1.Append(cmnLib.ConvertLsbFirst(COMMAND_CW_PHASE_CONDITION_TIME_ANGLE_WRITE_STRING))
        ' The address is appended once, after both command headers, not once per command. A
        ' maintainer adding a third command should keep the address as the last header item.
        sbItems1.Append(cmnLib.ConvertLsbFirst(USER_MODE_ADDRESS))

        'ここからデータ部
        sbDataField.Append(cmnLib.GetStrNowMinute)
        sbDataField.Append(cmnLib.GetStrNowSecond)
        sbDataField.Append(CommunicationLib.G_strAuth)

        ' フェーズタイプ
        If RalsanexForm.ComboBoxCW1stCondition.Text.Equals(RalsanexForm.LIST_ITEM_CLUTCH) Then
            sbCH.Append("01")
        ElseIf RalsanexForm.ComboBoxCW1stCondition.Text.Equals(RalsanexForm.LIST_ITEM_ANGLE) Then
            sbCH.Append("02")
        ElseIf RalsanexForm.ComboBoxCW1stCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
            sbCH.Append("08")
        ElseIf RalsanexForm.ComboBoxCW1stCondition.Text.Equals(RalsanexForm.LIST_ITEM_OVER_CURRENT) Then
            sbCH.Append("20")
        ElseIf RalsanexForm.ComboBoxCW1stCondition.Text.Equals(RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
            sbCH.Append("40")
        End If

        ' The second to seventh conditions use the same five-way mapping. The codes are appended
        ' in condition order, so the first byte of the block always belongs to the 1st condition.
        If RalsanexForm.ComboBoxCW2ndCondition.Text.Equals(RalsanexForm.LIST_ITEM_CLUTCH) Then
            sbCH.Append("01")
        ElseIf RalsanexForm.ComboBoxCW2ndCondition.Text.Equals(RalsanexForm.LIST_ITEM_ANGLE) Then
            sbCH.Append("02")
        ElseIf RalsanexForm.ComboBoxCW2ndCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
            sbCH.Append("08")
        ElseIf RalsanexForm.ComboBoxCW2ndCondition.Text.Equals(RalsanexForm.LIST_ITEM_OVER_CURRENT) Then
            sbCH.Append("20")
        ElseIf RalsanexForm.ComboBoxCW2ndCondition.Text.Equals(RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
            sbCH.Append("40")
        End If

        If RalsanexForm.ComboBoxCW3rdCondition.Text.Equals(RalsanexForm.LIST_ITEM_CLUTCH) Then
            sbCH.Append("01")
        ElseIf RalsanexForm.ComboBoxCW3rdCondition.Text.Equals(RalsanexForm.LIST_ITEM_ANGLE) Then
            sbCH.Append("02")
        ElseIf RalsanexForm.ComboBoxCW3rdCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
            sbCH.Append("08")
        ElseIf RalsanexForm.ComboBoxCW3rdCondition.Text.Equals(RalsanexForm.LIST_ITEM_OVER_CURRENT) Then
            sbCH.Append("20")
        ElseIf RalsanexForm.ComboBoxCW3rdCondition.Text.Equals(RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
            sbCH.Append("40")
        End If

        If RalsanexForm.ComboBoxCW4thCondition.Text.Equals(RalsanexForm.LIST_ITEM_CLUTCH) Then
            sbCH.Append("01")
        ElseIf RalsanexForm.ComboBoxCW4thCondition.Text.Equals(RalsanexForm.LIST_ITEM_ANGLE) Then
            sbCH.Append("02")
        ElseIf RalsanexForm.ComboBoxCW4thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
            sbCH.Append("08")
        ElseIf RalsanexForm.ComboBoxCW4thCondition.Text.Equals(RalsanexForm.LIST_ITEM_OVER_CURRENT) Then
            sbCH.Append("20")
        ElseIf RalsanexForm.ComboBoxCW4thCondition.Text.Equals(RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
            sbCH.Append("40")
        End If

        If RalsanexForm.ComboBoxCW5thCondition.Text.Equals(RalsanexForm.LIST_ITEM_CLUTCH) Then
            sbCH.Append("01")
        ElseIf RalsanexForm.ComboBoxCW5thCondition.Text.Equals(RalsanexForm.LIST_ITEM_ANGLE) Then
            sbCH.Append("02")
        ElseIf RalsanexForm.ComboBoxCW5thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
            sbCH.Append("08")
        ElseIf RalsanexForm.ComboBoxCW5thCondition.Text.Equals(RalsanexForm.LIST_ITEM_OVER_CURRENT) Then
            sbCH.Append("20")
        ElseIf RalsanexForm.ComboBoxCW5thCondition.Text.Equals(RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
            sbCH.Append("40")
        End If

        If RalsanexForm.ComboBoxCW6thCondition.Text.Equals(RalsanexForm.LIST_ITEM_CLUTCH) Then
            sbCH.Append("01")
        ElseIf RalsanexForm.ComboBoxCW6thCondition.Text.Equals(RalsanexForm.LIST_ITEM_ANGLE) Then
            sbCH.Append("02")
        ElseIf RalsanexForm.ComboBoxCW6thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
            sbCH.Append("08")
        ElseIf RalsanexForm.ComboBoxCW6thCondition.Text.Equals(RalsanexForm.LIST_ITEM_OVER_CURRENT) Then
            sbCH.Append("20")
        ElseIf RalsanexForm.ComboBoxCW6thCondition.Text.Equals(RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
            sbCH.Append("40")
        End If

        If RalsanexForm.ComboBoxCW7thCondition.Text.Equals(RalsanexForm.LIST_ITEM_CLUTCH) Then
            sbCH.Append("01")
        ElseIf RalsanexForm.ComboBoxCW7thCondition.Text.Equals(RalsanexForm.LIST_ITEM_ANGLE) Then
            sbCH.Append("02")
        ElseIf RalsanexForm.ComboBoxCW7thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
            sbCH.Append("08")
        ElseIf RalsanexForm.ComboBoxCW7thCondition.Text.Equals(RalsanexForm.LIST_ITEM_OVER_CURRENT) Then
            sbCH.Append("20")
        ElseIf RalsanexForm.ComboBoxCW7thCondition.Text.Equals(RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
            sbCH.Append("40")
        End If
        ' The seven codes take fourteen hex characters, and the nine FF bytes added next bring the
        ' block to thirty-two characters.
        sbDataField.Append(sbCH.ToString)

        ' ダミー
        sbDataField.Append("FFFFFFFFFFFFFFFFFF")

        ' Only the time item selects the time value. Clutch, angle, over current, under current
        ' and unmatched text all send the angle value for that slot. For example, if the 3rd combo
        ' shows over current, slot three carries ConvertAngleToSendData(G_AngleCW.ui3rdAngle). If
        ' the 1st shows time, slot one carries ConvertTimeToSendData(G_TimeCW.d1stTime).
        If RalsanexForm.ComboBoxCW1stCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
            ' 時間
            targetValue = ConvertTimeToSendData(G_TimeCW.d1stTime)
        Else
            targetValue = ConvertAngleToSendData(G_AngleCW.ui1stAngle) ' 時間以外
        End If
        ' Every numeric value in these frames goes through ConvertIntToSendData with a width
        ' argument of 2. Each of the seven wave entries therefore has the same encoded size,
        ' whichever source was chosen.
        strHex = cmnLib.ConvertIntToSendData(targetValue, 2)
        sbWave.Append(strHex)

        If RalsanexForm.ComboBoxCW2ndCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
            ' 時間
            targetValue = ConvertTimeToSendData(G_TimeCW.d2ndTime)
        Else
            targetValue = ConvertAngleToSendData(G_AngleCW.ui2ndAngle) ' 時間以外
        End If
        strHex = cmnLib.ConvertIntToSendData(targetValue, 2)
        sbWave.Append(strHex)

        If RalsanexForm.ComboBoxCW3rdCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
            ' 時間
            targetValue = ConvertTimeToSendData(G_TimeCW.d3rdTime)
        Else
            targetValue = ConvertAngleToSendData(G_AngleCW.ui3rdAngle) ' 時間以外
        End If
        strHex = cmnLib.ConvertIntToSendData(targetValue, 2)
        sbWave.Append(strHex)

        If RalsanexForm.ComboBoxCW4thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
            ' 時間
            targetValue = ConvertTimeToSendData(G_TimeCW.d4thTime)
        Else
            targetValue = ConvertAngleToSendData(G_AngleCW.ui4thAngle) ' 時間以外
        End If
        strHex = cmnLib.ConvertIntToSendData(targetValue, 2)
        sbWave.Append(strHex)

        If RalsanexForm.ComboBoxCW5thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
            ' 時間
            targetValue = ConvertTimeToSendData(G_TimeCW.d5thTime)
        Else
            targetValue = ConvertAngleToSendData(G_AngleCW.ui5thAngle) ' 時間以外
        End If
        strHex = cmnLib.ConvertIntToSendData(targetValue, 2)
        sbWave.Append(strHex)

        If RalsanexForm.ComboBoxCW6thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
            ' 時間
            targetValue = ConvertTimeToSendData(G_TimeCW.d6thTime)
        Else
            targetValue = ConvertAngleToSendData(G_AngleCW.ui6thAngle) ' 時間以外
        End If
        strHex = cmnLib.ConvertIntToSendData(targetValue, 2)
        sbWave.Append(strHex)

        If RalsanexForm.ComboBoxCW7thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
            ' 時間
            targetValue = ConvertTimeToSendData(G_TimeCW.d7thTime)
        Else
            targetValue = ConvertAngleToSendData(G_AngleCW.ui7thAngle) ' 時間以外
        End If
        strHex = cmnLib.ConvertIntToSendData(targetValue, 2)
        sbWave.Append(strHex)

        ' The wave block follows the padded type block. After it comes the FFFF pad and then the
        ' checksum, which covers everything appended up to that point.
        sbDataField.Append(sbWave.ToString)

        'ダミー
        sbDataField.Append("FFFF")

        ' チェックサム
        strCS = comLib.GetStrCheckSum(sbItems1.ToString & sbDataField.ToString)
        ' 結合文字列作成
        strResult = sbItems1.ToString & strCS & sbDataField.ToString

        ' The returned layout is header text, then checksum, then data field. Anything appended to
        ' either builder after the checksum line would not be covered by the checksum the device
        ' receives.
        Return strResult
    End Function

    ' -------------------------------------------------------
    ' get string - CW Error Type 1-7を全セット一括送信
    '   
    ' -------------------------------------------------------
    Public Function GetStrRequestCWErrorTypeWrite(ByVal MF As RalsanexForm) As String
        ' The steps match the phase-type frame except for the data. The first block holds the
        ' seven current values, and the second holds the seven error-type codes built from each
        ' condition's checkbox group.
        Dim strResult As String = String.Empty
        Dim strHex As String = String.Empty
        Dim strSum As String = String.Empty
        Dim strCS As String = String.Empty
        Dim sbItems1 As New System.Text.StringBuilder()
        Dim sbDataField As New System.Text.StringBuilder()
        Dim sbCH As New System.Text.StringBuilder()
        Dim sbWave As New System.Text.StringBuilder()
        Dim sbDummy As New System.Text.StringBuilder()
        Dim targetValue = 0
        Dim dTemp As Double = 0
        Dim cmnLib As New CommonLib
        Dim comLib As New CommunicationLib

        ' フェーズ条件書込
        sbItems1.Append(comLib.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbItems1.Append(comLib.GetStrCSHex(16))
        ' The first header here uses the phase-condition current command and the second uses the
        ' error-type command. The address again follows only the second header.
        sbItems1.Append(cmnLib.ConvertLsbFirst(COMMAND_CW_PHASE_CONDITION_CURRENT_WRITE_STRING))
        ' エラータイプ書込
        sbItems1.Append(comLib.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbItems1.Append(comLib.GetStrCSHex(16))
        sbItems1.Append(cmnLib.ConvertLsbFirst(COMMAND_CW_ERROR_TYPE_WRITE_STRING))
        ' The order is the same as in the phase-type frame: headers first, address last, then the
        ' minute, the second and G_strAuth at the start of the data.
        sbItems1.Append(cmnLib.ConvertLsbFirst(USER_MODE_ADDRESS))

        'ここからデータ部
        sbDataField.Append(cmnLib.GetStrNowMinute)
        sbDataField.Append(cmnLib.GetStrNowSecond)
        sbDataField.Append(CommunicationLib.G_strAuth)

        ' 電流設定
        targetValue = ConvertCurrentToSendData(G_CurrentCW.d1stCurrent)
        ' The currents come from the shared G_CurrentCW fields, one per condition, not from form
        ' controls. If those fields have not been updated since the user last edited, the old
        ' values are sent.
        strHex = cmnLib.ConvertIntToSendData(targetValue, 2)
        sbCH.Append(strHex)
        targetValue = ConvertCurrentToSendData(G_CurrentCW.d2ndCurrent)
        strHex = cmnLib.ConvertIntToSendData(targetValue, 2)
        sbCH.Append(strHex)
        targetValue = ConvertCurrentToSendData(G_CurrentCW.d3rdCurrent)
        strHex = cmnLib.ConvertIntToSendData(targetValue, 2)
        sbCH.Append(strHex)
        targetValue = ConvertCurrentToSendData(G_CurrentCW.d4thCurrent)
        strHex = cmnLib.ConvertIntToSendData(targetValue, 2)
        sbCH.Append(strHex)
        targetValue = ConvertCurrentToSendData(G_CurrentCW.d5thCurrent)
        strHex = cmnLib.ConvertIntToSendData(targetValue, 2)
        sbCH.Append(strHex)
        targetValue = ConvertCurrentToSendData(G_CurrentCW.d6thCurrent)
        strHex = cmnLib.ConvertIntToSendData(targetValue, 2)
        sbCH.Append(strHex)
        targetValue = ConvertCurrentToSendData(G_CurrentCW.d7thCurrent)
        strHex = cmnLib.ConvertIntToSendData(targetValue, 2)
        sbCH.Append(strHex)

        ' The seven current values are followed directly by FFFF, with no type bytes in front of
        ' them, unlike the phase-type frame.
        sbDataField.Append(sbCH.ToString)

        'ダミー
        sbDataField.Append("FFFF")

        ' エラーNo設定
        targetValue = ErrorConditionTypeSetting_Write(RalsanexForm, RalsanexForm.CheckBoxCW1stClutch, _
                                                      RalsanexForm.CheckBoxCW1stOverAngle, RalsanexForm.CheckBoxCW1stUnderAngle, _
                                                      RalsanexForm.CheckBoxCW1stOverTime, RalsanexForm.CheckBoxCW1stUnderTime, _
                                                      RalsanexForm.CheckBoxCW1stOverCurrent, RalsanexForm.CheckBoxCW1stUnderCurrent)
        ' ErrorConditionTypeSetting_Write receives the form and seven checkboxes for a condition:
        ' clutch, over and under angle, over and under time, and over and under current. Its
        ' return value is encoded with the same width of 2 as the currents.
        strHex = cmnLib.ConvertIntToSendData(targetValue, 2)
        sbWave.Append(strHex)

        ' The remaining six conditions pass their own checkbox sets in the same argument order.
        ' Swapping two checkbox arguments would change the value produced for that condition
        ' without any error.
        targetValue = ErrorConditionTypeSetting_Write(RalsanexForm, RalsanexForm.CheckBoxCW2ndClutch, _
                                                      RalsanexForm.CheckBoxCW2ndOverAngle, RalsanexForm.CheckBoxCW2ndUnderAngle, _
                                                      RalsanexForm.CheckBoxCW2ndOverTime, RalsanexForm.CheckBoxCW2ndUnderTime, _
                                                      RalsanexForm.CheckBoxCW2ndOverCurrent, RalsanexForm.CheckBoxCW2ndUnderCurrent)
        strHex = cmnLib.ConvertIntToSendData(targetValue, 2)
        sbWave.Append(strHex)


        targetValue = ErrorConditionTypeSetting_Write(RalsanexForm, RalsanexForm.CheckBoxCW3rdClutch, _
                                                      RalsanexForm.CheckBoxCW3rdOverAngle, RalsanexForm.CheckBoxCW3rdUnderAngle, _
                                                      RalsanexForm.CheckBoxCW3rdOverTime, RalsanexForm.CheckBoxCW3rdUnderTime, _
                                                      RalsanexForm.CheckBoxCW3rdOverCurrent, RalsanexForm.CheckBoxCW3rdUnderCurrent)

        strHex = cmnLib.ConvertIntToSendData(targetValue, 2)
        sbWave.Append(strHex)

        targetValue = ErrorConditionTypeSetting_Write(RalsanexForm, RalsanexForm.CheckBoxCW4thClutch, _
                                                      RalsanexForm.CheckBoxCW4thOverAngle, RalsanexForm.CheckBoxCW4thUnderAngle, _
                                                      RalsanexForm.CheckBoxCW4thOverTime, RalsanexForm.CheckBoxCW4thUnderTime, _
                                                      RalsanexForm.CheckBoxCW4thOverCurrent, RalsanexForm.CheckBoxCW4thUnderCurrent)
        strHex = cmnLib.ConvertIntToSendData(targetValue, 2)
        sbWave.Append(strHex)

        targetValue = ErrorConditionTypeSetting_Write(RalsanexForm, RalsanexForm.CheckBoxCW5thClutch, _
                                                      RalsanexForm.CheckBoxCW5thOverAngle, RalsanexForm.CheckBoxCW5thUnderAngle, _
                                                      RalsanexForm.CheckBoxCW5thOverTime, RalsanexForm.CheckBoxCW5thUnderTime, _
                                                      RalsanexForm.CheckBoxCW5thOverCurrent, RalsanexForm.CheckBoxCW5thUnderCurrent)

        strHex = cmnLib.ConvertIntToSendData(targetValue, 2)
        sbWave.Append(strHex)

        targetValue = ErrorConditionTypeSetting_Write(RalsanexForm, RalsanexForm.CheckBoxCW6thClutch, _
                                                      RalsanexForm.CheckBoxCW6thOverAngle, RalsanexForm.CheckBoxCW6thUnderAngle, _
                                                      RalsanexForm.CheckBoxCW6thOverTime, RalsanexForm.CheckBoxCW6thUnderTime, _
                                                      RalsanexForm.CheckBoxCW6thOverCurrent, RalsanexForm.CheckBoxCW6thUnderCurrent)
        strHex = cmnLib.ConvertIntToSendData(targetValue, 2)
        sbWave.Append(strHex)

        targetValue = ErrorConditionTypeSetting_Write(RalsanexForm, RalsanexForm.CheckBoxCW7thClutch, _
                                                      RalsanexForm.CheckBoxCW7thOverAngle, RalsanexForm.CheckBoxCW7thUnderAngle, _
                                                      RalsanexForm.CheckBoxCW7thOverTime, RalsanexForm.CheckBoxCW7thUnderTime, _
                                                      RalsanexForm.CheckBoxCW7thOverCurrent, RalsanexForm.CheckBoxCW7thUnderCurrent)
        strHex = cmnLib.ConvertIntToSendData(targetValue, 2)
        sbWave.Append(strHex)
        ' The error-type codes go in as the second block and are followed by the FFFF pad and the
        ' checksum.
        sbDataField.Append(sbWave.ToString)

        'ダミー
        sbDataField.Append("FFFF")

        ' チェックサム
        strCS = comLib.GetStrCheckSum(sbItems1.ToString & sbDataField.ToString)
        ' 結合文字列作成
        strResult = sbItems1.ToString & strCS & sbDataField.ToString


        ' The result has the same header, checksum and data arrangement as the other two
        ' functions, so the same receiving code can parse all three frames.
        Return strResult
    End Function

    ' -------------------------------------------------------
    ' get string - CW Error Angle 1-7を全セット一括送信
    '   
    ' -------------------------------------------------------
    Public Function GetStrRequestCWErrorAngleWrite(ByVal MF As RalsanexForm) As String
        ' This frame carries the over-angle block and then the under-angle block, seven entries
        ' each, with an FFFF pad after each block. It reads the NumericUpDown controls directly
        ' rather than the shared angle structure.
        Dim strResult As String = String.Empty
        Dim strHex As String = String.Empty
        Dim strSum As String = String.Empty
        Dim strCS As String = String.Empty
        Dim sbItems1 As New System.Text.StringBuilder()
        Dim sbDataField As New System.Text.StringBuilder()
        Dim sbCH As New System.Text.StringBuilder()
        Dim sbWave As New System.Text.StringBuilder()
        Dim sbDummy As New System.Text.StringBuilder()
        Dim targetValue = 0
        Dim dTemp As Double = 0
        Dim cmnLib As New CommonLib
        Dim comLib As New CommunicationLib

        ' エラー角度書込
        sbItems1.Append(comLib.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbItems1.Append(comLib.GetStrCSHex(16))
        ' The over-angle command comes first and the under-angle command second. The data blocks
        ' below appear in that same order.
        sbItems1.Append(cmnLib.ConvertLsbFirst(COMMAND_CW_ERROR_OVER_ANGLE_WRITE_STRING))

        'エラーアンダー角度書込
        sbItems1.Append(comLib.GetStrSCHex(0, 0, 0, 0, 0, 0))
        sbItems1.Append(comLib.GetStrCSHex(16))
        sbItems1.Append(cmnLib.ConvertLsbFirst(COMMAND_CW_ERROR_UNDER_ANGLE_WRITE_STRING))
        ' As in the other frames, the address is appended once, after both commands.
        sbItems1.Append(cmnLib.ConvertLsbFirst(USER_MODE_ADDRESS))

        'ここからデータ部
        sbDataField.Append(cmnLib.GetStrNowMinute)
        sbDataField.Append(cmnLib.GetStrNowSecond)
        sbDataField.Append(CommunicationLib.G_strAuth)

        ' エラー角度設定
        targetValue = ConvertAngleToSendData(Convert.ToUInt32(RalsanexForm.NumericUpDownCW1stOverAngle.Value))
        ' Convert.ToUInt32 on the control's Decimal value rounds half to even before converting.
        ' For example, 10.5 becomes 10 and 11.5 becomes 12. A value that rounds below zero throws
        ' OverflowException, which ends the build without returning a frame.
        strHex = cmnLib.ConvertIntToSendData(targetValue, 2)
        sbCH.Append(strHex)
        ' The over angles of the 2nd to 7th conditions follow in order, each using the same angle
        ' conversion and width as the first.
        targetValue = ConvertAngleToSendData(Convert.ToUInt32(RalsanexForm.NumericUpDownCW2ndOverAngle.Value))
        strHex = cmnLib.ConvertIntToSendData(targetValue, 2)
        sbCH.Append(strHex)
        targetValue = ConvertAngleToSendData(Convert.ToUInt32(RalsanexForm.NumericUpDownCW3rdOverAngle.Value))
        strHex = cmnLib.ConvertIntToSendData(targetValue, 2)
        sbCH.Append(strHex)
        targetValue = ConvertAngleToSendData(Convert.ToUInt32(RalsanexForm.NumericUpDownCW4thOverAngle.Value))
        strHex = cmnLib.ConvertIntToSendData(targetValue, 2)
        sbCH.Append(strHex)
        targetValue = ConvertAngleToSendData(Convert.ToUInt32(RalsanexForm.NumericUpDownCW5thOverAngle.Value))
        strHex = cmnLib.ConvertIntToSendData(targetValue, 2)
        sbCH.Append(strHex)
        targetValue = ConvertAngleToSendData(Convert.ToUInt32(RalsanexForm.NumericUpDownCW6thOverAngle.Value))
        strHex = cmnLib.ConvertIntToSendData(targetValue, 2)
        sbCH.Append(strHex)
        targetValue = ConvertAngleToSendData(Convert.ToUInt32(RalsanexForm.NumericUpDownCW7thOverAngle.Value))
        strHex = cmnLib.ConvertIntToSendData(targetValue, 2)
        sbCH.Append(strHex)

        ' Seven over-angle entries, then FFFF, form the first block. The under angles start
        ' immediately after the pad.
        sbDataField.Append(sbCH.ToString)

        'ダミー
        sbDataField.Append("FFFF")

        ' エラーアンダー角度設定
        targetValue = ConvertAngleToSendData(Convert.ToUInt32(RalsanexForm.NumericUpDownCW1stUnderAngle.Value))
        ' The under angles use the same rounding and overflow behaviour as the over angles. The
        ' conversion and width are the same, so both blocks are encoded alike.
        strHex = cmnLib.ConvertIntToSendData(targetValue, 2)
        sbWave.Append(strHex)
        targetValue = ConvertAngleToSendData(Convert.ToUInt32(RalsanexForm.NumericUpDownCW2ndUnderAngle.Value))
        strHex = cmnLib.ConvertIntToSendData(targetValue, 2)
        sbWave.Append(strHex)
        targetValue = ConvertAngleToSendData(Convert.ToUInt32(RalsanexForm.NumericUpDownCW3rdUnderAngle.Value))
        strHex = cmnLib.ConvertIntToSendData(targetValue, 2)
        sbWave.Append(strHex)
        targetValue = ConvertAngleToSendData(Convert.ToUInt32(RalsanexForm.NumericUpDownCW4thUnderAngle.Value))
        strHex = cmnLib.ConvertIntToSendData(targetValue, 2)
        sbWave.Append(strHex)
        targetValue = ConvertAngleToSendData(Convert.ToUInt32(RalsanexForm.NumericUpDownCW5thUnderAngle.Value))
        strHex = cmnLib.ConvertIntToSendData(targetValue, 2)
        sbWave.Append(strHex)
        targetValue = ConvertAngleToSendData(Convert.ToUInt32(RalsanexForm.NumericUpDownCW6thUnderAngle.Value))
        strHex = cmnLib.ConvertIntToSendData(targetValue, 2)
        sbWave.Append(strHex)
        targetValue = ConvertAngleToSendData(Convert.ToUInt32(RalsanexForm.NumericUpDownCW7thUnderAngle.Value))
        strHex = cmnLib.ConvertIntToSendData(targetValue, 2)
        sbWave.Append(strHex)

        ' The under-angle block and its FFFF pad end the data field. The checksum then covers
        ' headers plus both blocks.
        sbDataField.Append(sbWave.ToString)

        'ダミー
        sbDataField.Append("FFFF")


        ' チェックサム
        strCS = comLib.GetStrCheckSum(sbItems1.ToString & sbDataField.ToString)
        ' 結合文字列作成
        strResult = sbItems1.ToString & strCS & sbDataField.ToString


        ' The result keeps the header, checksum and data order that the other two functions use.
        Return strResult
    End Function

End Class
