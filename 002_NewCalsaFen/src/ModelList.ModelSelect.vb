Option Compare Text

Partial Public Class ModelList
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The Model Select Button Click Event Procedure (NewCalsaFen)
    ''' </summary>
    Private Sub ButtonMLSelect_Click(sender As System.Object, e As System.EventArgs) Handles ButtonMLSelect.Click
        Dim strFolderPath As String = TextBoxMLPath.Text
        Dim strCreatFilePath As String = String.Empty
        Dim strCreatFileName As String = String.Empty
        Dim iSelCnt As Integer = 0
        Dim objCmnb As CommonLib = New CommonLib
        Dim strModelNo As String = String.Empty
        ' The checks and messages are those of CalsaFen's model list: a missing folder, no
        ' selection, several selected rows or a declined model mismatch keep the dialog open.
        Try
            'フォルダが存在しないとき
            If System.IO.Directory.Exists(TextBoxMLPath.Text) = False Then
                MessageBox.Show(My.Resources.MSG_ERR_INI_FILE_READ, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                objCmnb.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod.Name, TextBoxMLPath.Text, "Not Exists")
                Exit Sub
            End If
            '未選択
            iSelCnt = DataGridViewML.SelectedRows.Count
            If iSelCnt = 0 Then
                Exit Sub
            End If
            '複数選択
            If iSelCnt > 1 Then
                MessageBox.Show(My.Resources.MSG_ERR_FILE_MULTI_SELECT, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                Exit Sub
            End If
            '単品モデルチェック
            If String.IsNullOrEmpty(RalsanexForm.TextBoxModel.Text) = False Then
                strModelNo = CType(DataGridViewML.CurrentRow.Cells(0).Value, String)
                If RalsanexForm.TextBoxModel.Text.CompareTo(strModelNo) <> 0 Then
                    '再選択要求
                    If MessageBox.Show(My.Resources.MSG_CONFIRM_MODEL_NO_NO_MUTCH, My.Resources.MSG_TITLE, MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
                        Exit Sub
                    End If
                End If
            End If

            '選択された行からファイル名を取得
            strCreatFileName = CType(DataGridViewML.CurrentRow.Cells(1).Value, String)
            strCreatFilePath = strFolderPath & "\\" & strCreatFileName
            Call SetToolData(strCreatFilePath)

            '保存されたTool設定を読込み失敗時
            If G_iErrorFlg <> 0 Then
                MessageBox.Show(My.Resources.MSG_ERR_INI_FILE_READ, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                G_iErrorFlg = 0
            Else
                RalsanexForm.ButtonSavesettings.Enabled = True
                RalsanexForm.ButtonWritesettings.Enabled = True

                ' As after a read from the tool (ButtonRestrieve_Click).
                RalsanexForm.SetConditionBuffers()

                MessageBox.Show(My.Resources.MSG_INFO_FILE_READ_COMPLETE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                '単品モデルテキストボックスが空の時、選択されたModel Noを保持
                If String.IsNullOrEmpty(RalsanexForm.TextBoxModel.Text) Then
                    ' Only when the single-model box is empty is the chosen model number (column
                    ' 0) remembered. When the box holds a model, the check above has already
                    ' compared the row against it, so nothing is stored.
                    RalsanexForm.G_strBeforeModelNo = CType(DataGridViewML.CurrentRow.Cells(0).Value, String)
                End If
            End If

            ' Me.Refresh redraws the dialog before it closes. Nothing after this point reads the
            ' grid again.
            Me.Refresh()

        Catch ex As Exception
            ' Any exception raised by the steps above is reported with the same file-read message
            ' as a missing folder, and is logged. Control then falls through to Me.Close, so
            ' unlike the Exit Sub paths the dialog does not stay open.
            MessageBox.Show(My.Resources.MSG_ERR_INI_FILE_READ, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            objCmnb.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message, String.Empty)
        End Try
        ' Me.Close runs after a successful load, after a load that raised G_iErrorFlg, and after a
        ' caught exception. It is skipped only by the early Exit Sub returns: missing folder, no
        ' selection, several rows, or a declined model mismatch.
        Me.Close()

    End Sub

    ''' <summary>
    ''' 工具設定読込 (NewCalsaFen): SaveSetting.SaveToolData が書いたキーを画面へ戻す。
    ''' The tool's steps, limits and valid codes are taken from the file while nothing has been
    ''' read from the tool; after a Read those of the tool are kept.
    ''' </summary>
    Public Sub SetToolData(ByVal filePath As String)
        ' strValue is reused, first for the concatenated valid codes and then for the concatenated
        ' common settings. Each use overwrites it completely.
        Dim strValue As String = String.Empty
        ' This CommonLib instance is used only to log an exception from the catch at the end.
        Dim oCmnLib As New CommonLib()
        ' A fresh UserMode instance supplies the instance methods: speed conversion, setters and
        ' SetMaxSetting. The values it works with are read and written through UserMode's shared
        ' G_ members, which stay visible to the rest of the program after this method returns.
        Dim oUserMode As New UserMode

        Try
            If RalsanexForm.G_bRecievFlag = False Then
                'TOOL (as UserModeRestrieveMain derives the increments)
                UserMode.G_uiRotationAngleBase = GetKeyValueUIntger(SECTION_TOOL_STRING, KEY_ROTATION_ANGLE_BASE_STRING, filePath, 0UI)
                ' The base values from the TOOL section feed the increments below. The order
                ' matters: G_dGearRation must be assigned before the GetSpeedMin and GetSpeedMax
                ' calls further down, because they divide by it.
                UserMode.G_uiRotationAngle = GetKeyValueUIntger(SECTION_TOOL_STRING, KEY_ROTATION_ANGLE_STRING, filePath, 0UI)
                UserMode.G_uiRotationTimeBase = GetKeyValueUIntger(SECTION_TOOL_STRING, KEY_ROTATION_TIME_BASE_STRING, filePath, 0UI)
                UserMode.G_uiRotationCount = GetKeyValueUIntger(SECTION_TOOL_STRING, KEY_ROTATION_COUNT_STRING, filePath, 0UI)
                ' The gear ratio is stored in hundredths and divided by 100, so a stored 250 gives
                ' a ratio of 2.5. A stored 0 gives a ratio of 0. In that case GetSpeedMin and
                ' GetSpeedMax hit their catch blocks and return 0 for every phase speed limit.
                UserMode.G_dGearRation = GetKeyValueUIntger(SECTION_TOOL_STRING, KEY_GEARRATION_BASIC_STRING, filePath, 0UI) / 100
                UserMode.G_dGearRationOld = UserMode.G_dGearRation
                ' The angle increment is the rotation angle itself, with no scaling. GetAngleValue
                ' later rounds angles to this step.
                UserMode.G_uiAngleIncrement = UserMode.G_uiRotationAngle
                ' The time base is in milliseconds and becomes a step in seconds, rounded to two
                ' places. For example, a base of 10 gives 0.01. GetTimeValue and GetMaskTimeValue
                ' both round to this step.
                UserMode.G_dTimeIncrement = CommonLib.ToHalfAdjust(UserMode.G_uiRotationTimeBase * 0.001, 2)

                'MAXMIN (phase and loosening speeds as SetRotationMaxMin2/3 work them out from the tool's units)
                UserMode.G_dWorkabletimeMAX = GetKeyValueUIntger(SECTION_MAXMIN_STRING, KEY_WORKABLE_TIME_MAX_STRING, filePath, 0UI) / 100
                UserMode.G_dWorkabletimeMIN = GetKeyValueUIntger(SECTION_MAXMIN_STRING, KEY_WORKABLE_TIME_MIN_STRING, filePath, 0UI) / 100
                UserMode.G_dDetectCancelMAX = GetKeyValueUIntger(SECTION_MAXMIN_STRING, KEY_IMPACT_DETECT_CANCEL_MAX_STRING, filePath, 0UI) / 100
                UserMode.G_dDetectCancelMIN = GetKeyValueUIntger(SECTION_MAXMIN_STRING, KEY_IMPACT_DETECT_CANCEL_MIN_STRING, filePath, 0UI) / 100
                UserMode.G_uiImpactForceNormalSpeedMax = GetKeyValueUIntger(SECTION_MAXMIN_STRING, KEY_IMPACT_FORCE_NORMAL_SPEED_MAX_STRING, filePath, 0UI)
                UserMode.G_uiImpactForceMiddleSpeedMax = GetKeyValueUIntger(SECTION_MAXMIN_STRING, KEY_IMPACT_FORCE_MIDDLE_SPEED_MAX_STRING, filePath, 0UI)
                UserMode.G_uiImpactForceSoftSpeedMax = GetKeyValueUIntger(SECTION_MAXMIN_STRING, KEY_IMPACT_FORCE_SOFT_SPEED_MAX_STRING, filePath, 0UI)
                UserMode.G_uiTorqueLevelMAX = GetKeyValueUIntger(SECTION_MAXMIN_STRING, KEY_TORQUE_LEVEL_MAX_STRING, filePath, 0UI)
                UserMode.G_uiRundownLevelMAX = GetKeyValueUIntger(SECTION_MAXMIN_STRING, KEY_RUNDOWN_LEVEL_MAX_STRING, filePath, 0UI)
                UserMode.G_uiPrePhaseSpeedMAXData = GetKeyValueUIntger(SECTION_MAXMIN_STRING, KEY_PRE_PHASE_SPEED_MAX_STRING, filePath, 0UI)
                UserMode.G_uiPrePhaseSpeedMINData = GetKeyValueUIntger(SECTION_MAXMIN_STRING, KEY_PRE_PHASE_SPEED_MIN_STRING, filePath, 0UI)
                ' The minimum is converted first because GetSpeedMax uses it as its floor. Example
                ' with ratio 3: a raw minimum of 300 gives 100 and a raw maximum of 900 gives 300.
                ' If the converted maximum came out at or below 100, it would be raised to 100.
                UserMode.G_PrePhaseSpeedMin = oUserMode.GetSpeedMin(UserMode.G_uiPrePhaseSpeedMINData, UserMode.G_dGearRation)
                UserMode.G_PrePhaseSpeedMax = oUserMode.GetSpeedMax(UserMode.G_uiPrePhaseSpeedMAXData, UserMode.G_PrePhaseSpeedMin, UserMode.G_dGearRation)
                UserMode.G_uiPrePhaseangleMAX = GetKeyValueUIntger(SECTION_MAXMIN_STRING, KEY_PRE_PHASE_ANGLE_MAX_STRING, filePath, 0UI)
                ' Phase time limits are in hundredths like the other times. The matching angle
                ' limits are kept raw.
                UserMode.G_dPrePhasetimeMAX = GetKeyValueUIntger(SECTION_MAXMIN_STRING, KEY_PRE_PHASE_TIME_MAX_STRING, filePath, 0UI) / 100
                UserMode.G_uiPostPhaseSpeedMAXData = GetKeyValueUIntger(SECTION_MAXMIN_STRING, KEY_POST_PHASE_SPEED_MAX_STRING, filePath, 0UI)
                UserMode.G_uiPostPhaseSpeedMINData = GetKeyValueUIntger(SECTION_MAXMIN_STRING, KEY_POST_PHASE_SPEED_MIN_STRING, filePath, 0UI)
                UserMode.G_PostPhaseSpeedMin = oUserMode.GetSpeedMin(UserMode.G_uiPostPhaseSpeedMINData, UserMode.G_dGearRation)
                UserMode.G_PostPhaseSpeedMax = oUserMode.GetSpeedMax(UserMode.G_uiPostPhaseSpeedMAXData, UserMode.G_PostPhaseSpeedMin, UserMode.G_dGearRation)
                UserMode.G_uiPostPhaseangleMAX = GetKeyValueUIntger(SECTION_MAXMIN_STRING, KEY_POST_PHASE_ANGLE_MAX_STRING, filePath, 0UI)
                UserMode.G_dPostPhasetimeMAX = GetKeyValueUIntger(SECTION_MAXMIN_STRING, KEY_POST_PHASE_TIME_MAX_STRING, filePath, 0UI) / 100
                UserMode.G_uiAfterLooseSpeedMAXData = GetKeyValueUIntger(SECTION_MAXMIN_STRING, KEY_AFTER_LOOSE_SPEED_MAX_STRING, filePath, 0UI)
                UserMode.G_uiAfterLooseSpeedMINData = GetKeyValueUIntger(SECTION_MAXMIN_STRING, KEY_AFTER_LOOSE_SPEED_MIN_STRING, filePath, 0UI)
                UserMode.G_AfterLooseSpeedMin = oUserMode.GetSpeedMin(UserMode.G_uiAfterLooseSpeedMINData, UserMode.G_dGearRation)
                UserMode.G_AfterLooseSpeedMax = oUserMode.GetSpeedMax(UserMode.G_uiAfterLooseSpeedMAXData, UserMode.G_AfterLooseSpeedMin, UserMode.G_dGearRation)
                UserMode.G_uiAfterlooseangleMAX = GetKeyValueUIntger(SECTION_MAXMIN_STRING, KEY_AFTER_LOOSE_ANGLE_STRING, filePath, 0UI)
                UserMode.G_dAfterloosetimeMAX = GetKeyValueUIntger(SECTION_MAXMIN_STRING, KEY_AFTER_LOOSE_TIME_STRING, filePath, 0UI) / 100

                'Valid codes of the tool (the same in both direction sections)
                UserMode.G_strWorkabletimeValid = GetKeyValue(SECTION_CW_STRING, KEY_WORKABLE_RANGE_VALID_STRING, filePath)
                UserMode.G_strRundownLevelValid = GetKeyValue(SECTION_CW_STRING, KEY_RUNDOWN_LEVEL_VALID_STRING, filePath)
                UserMode.G_strBitLengthLevelValid = GetKeyValue(SECTION_CW_STRING, KEY_BIT_LENGTH_LEVEL_VALID_STRING, filePath)
                UserMode.G_strImpactDetectCancelValid = GetKeyValue(SECTION_CW_STRING, KEY_IMPACT_DETECT_CANCEL_VALID_STRING, filePath)
                UserMode.G_strPrePhaseValid = GetKeyValue(SECTION_CW_STRING, KEY_PRE_PHASE_VALID_STRING, filePath)
                UserMode.G_strPostPhaseValid = GetKeyValue(SECTION_CW_STRING, KEY_POST_PHASE_VALID_STRING, filePath)
                UserMode.G_strPrePhaseConditionValid = GetKeyValue(SECTION_CW_STRING, KEY_PRE_PHASE_CONDITION_VALID_STRING, filePath)
                UserMode.G_strPostPhaseConditionValid = GetKeyValue(SECTION_CW_STRING, KEY_POST_PHASE_CONDITION_VALID_STRING, filePath)
                UserMode.G_strAfterlooseValid = GetKeyValue(SECTION_CW_STRING, KEY_AFTER_LOOSE_VALID_STRING, filePath)
                UserMode.G_strAfterlooseConditionValid = GetKeyValue(SECTION_CW_STRING, KEY_AFTER_LOOSE_CONDITION_VALID_STRING, filePath)

                ' The common valid codes go through the same setters as the tool's reply, in its
                ' order: lighting, dim, buzzer, trigger, rotation, indication, timing, impact.
                strValue = GetKeyValue(SECTION_COMMON_STRING, KEY_LIGHTING_VALID_STRING, filePath) &
                           GetKeyValue(SECTION_COMMON_STRING, KEY_LIGHTING_DIM_VALID_STRING, filePath) &
                           GetKeyValue(SECTION_COMMON_STRING, KEY_BUZZER_VALID_STRING, filePath) &
                           GetKeyValue(SECTION_COMMON_STRING, KEY_VARIABLE_SPEED_VALID_STRING, filePath) &
                           GetKeyValue(SECTION_COMMON_STRING, KEY_ALLOWED_VALID_STRING, filePath) &
                           GetKeyValue(SECTION_COMMON_STRING, KEY_SCREW_VALID_STRING, filePath) &
                           GetKeyValue(SECTION_COMMON_STRING, KEY_INDICATE_TIMING_VALID_STRING, filePath) &
                           GetKeyValue(SECTION_COMMON_STRING, KEY_IMPACT_DROP_WARNING_VALID_STRING, filePath)
                ' Eight valid keys are joined here, including the dim key. The settings string
                ' joined later has seven keys and no dim entry, so the two strings have different
                ' layouts for their setters.
                oUserMode.SetCommonSettingsValid(RalsanexForm, strValue)
                ' The online valid code is kept apart from the common string and passed to its own
                ' setter.
                oUserMode.SetOnlineSettingsValid(RalsanexForm, GetKeyValue(SECTION_COMMON_STRING, KEY_ONLINE_VALID_STRING, filePath))

                ' Limits before any value: NumericUpDown moves a value into its range.
                If 0 <> oUserMode.SetMaxSetting(RalsanexForm) Then
                    G_iErrorFlg = 1
                End If
            End If

            '####################################################################
            '■共通設定
            '####################################################################
            strValue = GetKeyValue(SECTION_COMMON_STRING, KEY_LIGHTING_SETTING_STRING, filePath) &
                       GetKeyValue(SECTION_COMMON_STRING, KEY_BUZZER_SETTING_STRING, filePath) &
                       GetKeyValue(SECTION_COMMON_STRING, KEY_VARIABLE_SPEED_SETTING_STRING, filePath) &
                       GetKeyValue(SECTION_COMMON_STRING, KEY_ALLOWED_SETTING_STRING, filePath) &
                       GetKeyValue(SECTION_COMMON_STRING, KEY_SCREW_SETTING_STRING, filePath) &
                       GetKeyValue(SECTION_COMMON_STRING, KEY_INDICATE_TIMING_SETTING_STRING, filePath) &
                       GetKeyValue(SECTION_COMMON_STRING, KEY_IMPACT_DROP_WARNING_SETTING_STRING, filePath)
            ' The common settings are applied on every load, including after a read from the tool.
            ' Only the limits and valid codes above depend on G_bRecievFlag.
            oUserMode.SetCommonSettingsSelect(RalsanexForm, strValue)
            oUserMode.SetOnlineSettingsSelect(RalsanexForm, GetKeyValue(SECTION_COMMON_STRING, KEY_ONLINE_SETTING_STRING, filePath))

            '####################################################################
            '■時計回り設定 (as UserMode.SetCWSetting fills the forward tab)
            '####################################################################
            RalsanexForm.ComboBoxControlModeFw.Text = GetControlModeText(GetKeyValue(SECTION_CW_STRING, KEY_CONTROL_MODE_SETTING_STRING, filePath), RalsanexForm.LIST_ITEM_CW_MODE_LOOSE, RalsanexForm.LIST_ITEM_CW_MODE_FREE, RalsanexForm.LIST_ITEM_CW_MODE_IMPACT)
            ' Each level is stored in its CW global and then shown on screen. A NumericUpDown
            ' throws ArgumentOutOfRangeException when Value is set outside its Minimum..Maximum.
            ' In that case the catch sets G_iErrorFlg, and every field after the failing one keeps
            ' its old content.
            UserMode.G_uiTorqueLevelCW = GetKeyValueUIntger(SECTION_CW_STRING, KEY_TORQUE_LEVEL_SETTING_STRING, filePath, 0UI)
            RalsanexForm.NumericTorqueFw.Value = UserMode.G_uiTorqueLevelCW
            UserMode.G_uiRundownLevelCW = GetKeyValueUIntger(SECTION_CW_STRING, KEY_RUNDOWN_LEVEL_SETTING_STRING, filePath, 0UI)
            RalsanexForm.NumericRundownLevelFw.Value = UserMode.G_uiRundownLevelCW
            RalsanexForm.ComboBoxBitLengthFw.Text = GetBitLengthText(GetKeyValue(SECTION_CW_STRING, KEY_BIT_LENGTH_LEVEL_SETTING_STRING, filePath))
            ' The workable range boxes use the reverse sense from the phase boxes. They are
            ' checked unless the code is exactly "AA", so an empty or unknown code leaves them
            ' checked. String.Equals compares ordinally, so Option Compare Text does not make this
            ' match case-insensitive.
            RalsanexForm.CheckBoxWorkableLoFw.Checked = Not "AA".Equals(GetKeyValue(SECTION_CW_STRING, KEY_WORKABLE_RANGE_MIN_TIME_SETTING_STRING, filePath))
            RalsanexForm.CheckBoxWorkableHiFw.Checked = Not "AA".Equals(GetKeyValue(SECTION_CW_STRING, KEY_WORKABLE_RANGE_MAX_TIME_SETTING_STRING, filePath))
            ' Hundredths of a second, so a stored 250 shows as 2.5. The CW global and the
            ' on-screen field receive the same value.
            UserMode.G_dWorkabletimeMinCW = GetKeyValueUIntger(SECTION_CW_STRING, KEY_WORKABLE_RANGE_MIN_TIME_STRING, filePath, 0UI) / 100
            RalsanexForm.NumericWorkableMinFw.Value = UserMode.G_dWorkabletimeMinCW
            UserMode.G_dWorkabletimeMaxCW = GetKeyValueUIntger(SECTION_CW_STRING, KEY_WORKABLE_RANGE_MAX_TIME_STRING, filePath, 0UI) / 100
            RalsanexForm.NumericWorkableLimitTimeFw.Value = UserMode.G_dWorkabletimeMaxCW
            ' On the forward tab "AA" selects CCW for a phase, as in CWIniatialize.
            RalsanexForm.CheckBoxPrePhaseFw.Checked = "AA".Equals(GetKeyValue(SECTION_CW_STRING, KEY_PRE_PHASE_ONOFF_SETTING_STRING, filePath))
            RalsanexForm.ComboBoxPrePhaseFw.Text = If("AA".Equals(GetKeyValue(SECTION_CW_STRING, KEY_PRE_PHASE_SETTING_STRING, filePath)), RalsanexForm.LIST_ITEM_CCW, RalsanexForm.LIST_ITEM_CW)
            RalsanexForm.CheckBoxPostPhaseFw.Checked = "AA".Equals(GetKeyValue(SECTION_CW_STRING, KEY_POST_PHASE_ONOFF_SETTING_STRING, filePath))
            RalsanexForm.ComboBoxPostPhaseFw.Text = If("AA".Equals(GetKeyValue(SECTION_CW_STRING, KEY_POST_PHASE_SETTING_STRING, filePath)), RalsanexForm.LIST_ITEM_CCW, RalsanexForm.LIST_ITEM_CW)
            RalsanexForm.CheckBoxDetectCancelFw.Checked = "AA".Equals(GetKeyValue(SECTION_CW_STRING, KEY_IMPACT_DETECT_CANCEL_TIME_SETTING_STRING, filePath))
            ' The phase and loose speeds are shown exactly as stored, without gear-ratio
            ' conversion. They are assigned before SetConditionValue because that routine reads
            ' these speed fields to convert between angle and time.
            RalsanexForm.NumericPrePhaseMinFw.Value = GetKeyValueUIntger(SECTION_CW_STRING, KEY_PRE_PHASE_SPEED_STRING, filePath, 0UI)
            RalsanexForm.NumericPostPhaseMinFw.Value = GetKeyValueUIntger(SECTION_CW_STRING, KEY_POST_PHASE_SPEED_STRING, filePath, 0UI)
            RalsanexForm.NumericLooseMinFw.Value = GetKeyValueUIntger(SECTION_CW_STRING, KEY_AFTER_LOOSE_SPEED_STRING, filePath, 0UI)
            ' Only the post-phase call passes True, so only that condition can load as trigger; a
            ' trigger code for pre-phase or loose loads as angle. The CW angle and time globals
            ' are updated through the ByRef parameters.
            SetConditionValue(SECTION_CW_STRING, KEY_PRE_PHASE_CONDITION_SETTING_STRING, KEY_PRE_PHASE_CONDITION_STRING, filePath, False, RalsanexForm.ComboBoxPreConditionFw, RalsanexForm.NumericPrePhaseMinFw, RalsanexForm.NumericPrePhaseSFw, UserMode.G_uiPrePhaseangleMAX, UserMode.G_dPrePhasetimeMAX, UserMode.G_uiAnglePhaseCW, UserMode.G_dTimePhaseCW)
            SetConditionValue(SECTION_CW_STRING, KEY_POST_PHASE_CONDITION_SETTING_STRING, KEY_POST_PHASE_CONDITION_STRING, filePath, True, RalsanexForm.ComboBoxPostConditionFw, RalsanexForm.NumericPostPhaseMinFw, RalsanexForm.NumericPostPhaseSFw, UserMode.G_uiPostPhaseangleMAX, UserMode.G_dPostPhasetimeMAX, UserMode.G_uiAnglePostCW, UserMode.G_dTimePostCW)
            SetConditionValue(SECTION_CW_STRING, KEY_AFTER_LOOSE_CONDITION_SETTING_STRING, KEY_SFTER_LOOSE_CONDITION_STRING, filePath, False, RalsanexForm.ComboBoxLooseConditionFw, RalsanexForm.NumericLooseMinFw, RalsanexForm.NumericLooseSFw, UserMode.G_uiAfterlooseangleMAX, UserMode.G_dAfterloosetimeMAX, UserMode.G_uiAngleLooseCW, UserMode.G_dTimeLooseCW)
            ' The detect-cancel time is loaded last on this tab. Its checkbox was set from a
            ' separate key above, so the value loads even when the box is unchecked.
            UserMode.G_dDetectCancelCW = GetKeyValueUIntger(SECTION_CW_STRING, KEY_IMPACT_DETECT_CANCEL_TIME_STRING, filePath, 0UI) / 100
            RalsanexForm.NumericDetectCancelFw.Value = UserMode.G_dDetectCancelCW

            '####################################################################
            '■反時計回り設定 (as UserMode.SetCWCCWSetting / SetCCWSetting fill the reverse tab)
            '####################################################################
            RalsanexForm.ComboBoxControlModeRe.Text = GetControlModeText(GetKeyValue(SECTION_CCW_STRING, KEY_CONTROL_MODE_SETTING_STRING, filePath), RalsanexForm.LIST_ITEM_CCW_MODE_LOOSE, RalsanexForm.LIST_ITEM_CCW_MODE_FREE, RalsanexForm.LIST_ITEM_CCW_MODE_IMPACT)
            UserMode.G_uiTorqueLevelCCW = GetKeyValueUIntger(SECTION_CCW_STRING, KEY_TORQUE_LEVEL_SETTING_STRING, filePath, 0UI)
            RalsanexForm.NumericTorqueRe.Value = UserMode.G_uiTorqueLevelCCW
            UserMode.G_uiRundownLevelCCW = GetKeyValueUIntger(SECTION_CCW_STRING, KEY_RUNDOWN_LEVEL_SETTING_STRING, filePath, 0UI)
            RalsanexForm.NumericRundownLevelRe.Value = UserMode.G_uiRundownLevelCCW
            RalsanexForm.ComboBoxBitLengthRe.Text = GetBitLengthText(GetKeyValue(SECTION_CCW_STRING, KEY_BIT_LENGTH_LEVEL_SETTING_STRING, filePath))
            RalsanexForm.CheckBoxWorkableLoRe.Checked = Not "AA".Equals(GetKeyValue(SECTION_CCW_STRING, KEY_WORKABLE_RANGE_MIN_TIME_SETTING_STRING, filePath))
            RalsanexForm.CheckBoxWorkableHiRe.Checked = Not "AA".Equals(GetKeyValue(SECTION_CCW_STRING, KEY_WORKABLE_RANGE_MAX_TIME_SETTING_STRING, filePath))
            UserMode.G_dWorkabletimeMinCCW = GetKeyValueUIntger(SECTION_CCW_STRING, KEY_WORKABLE_RANGE_MIN_TIME_STRING, filePath, 0UI) / 100
            RalsanexForm.NumericWorkableMinRe.Value = UserMode.G_dWorkabletimeMinCCW
            UserMode.G_dWorkabletimeMaxCCW = GetKeyValueUIntger(SECTION_CCW_STRING, KEY_WORKABLE_RANGE_MAX_TIME_STRING, filePath, 0UI) / 100
            RalsanexForm.NumericWorkableLimitTimeRe.Value = UserMode.G_dWorkabletimeMaxCCW
            ' On the reverse tab "AA" selects CW, as in CCWIniatialize.
            RalsanexForm.CheckBoxPrePhaseRe.Checked = "AA".Equals(GetKeyValue(SECTION_CCW_STRING, KEY_PRE_PHASE_ONOFF_SETTING_STRING, filePath))
            ' Here "AA" gives LIST_ITEM_CW and anything else gives LIST_ITEM_CCW. This is the
            ' reverse of the forward tab, so a matching code means the opposite direction on each
            ' tab.
            RalsanexForm.ComboBoxPrePhaseRe.Text = If("AA".Equals(GetKeyValue(SECTION_CCW_STRING, KEY_PRE_PHASE_SETTING_STRING, filePath)), RalsanexForm.LIST_ITEM_CW, RalsanexForm.LIST_ITEM_CCW)
            RalsanexForm.CheckBoxPostPhaseRe.Checked = "AA".Equals(GetKeyValue(SECTION_CCW_STRING, KEY_POST_PHASE_ONOFF_SETTING_STRING, filePath))
            RalsanexForm.ComboBoxPostPhaseRe.Text = If("AA".Equals(GetKeyValue(SECTION_CCW_STRING, KEY_POST_PHASE_SETTING_STRING, filePath)), RalsanexForm.LIST_ITEM_CW, RalsanexForm.LIST_ITEM_CCW)
            RalsanexForm.CheckBoxDetectCancelRe.Checked = "AA".Equals(GetKeyValue(SECTION_CCW_STRING, KEY_IMPACT_DETECT_CANCEL_TIME_SETTING_STRING, filePath))
            RalsanexForm.NumericPrePhaseMinRe.Value = GetKeyValueUIntger(SECTION_CCW_STRING, KEY_PRE_PHASE_SPEED_STRING, filePath, 0UI)
            RalsanexForm.NumericPostPhaseMinRe.Value = GetKeyValueUIntger(SECTION_CCW_STRING, KEY_POST_PHASE_SPEED_STRING, filePath, 0UI)
            RalsanexForm.NumericLooseMinRe.Value = GetKeyValueUIntger(SECTION_CCW_STRING, KEY_AFTER_LOOSE_SPEED_STRING, filePath, 0UI)
            ' The angle and time limits passed in are the same shared limits used for CW. Only the
            ' result globals differ between the two directions.
            SetConditionValue(SECTION_CCW_STRING, KEY_PRE_PHASE_CONDITION_SETTING_STRING, KEY_PRE_PHASE_CONDITION_STRING, filePath, False, RalsanexForm.ComboBoxPreConditionRe, RalsanexForm.NumericPrePhaseMinRe, RalsanexForm.NumericPrePhaseSRe, UserMode.G_uiPrePhaseangleMAX, UserMode.G_dPrePhasetimeMAX, UserMode.G_uiAnglePhaseCCW, UserMode.G_dTimePhaseCCW)
            SetConditionValue(SECTION_CCW_STRING, KEY_POST_PHASE_CONDITION_SETTING_STRING, KEY_POST_PHASE_CONDITION_STRING, filePath, True, RalsanexForm.ComboBoxPostConditionRe, RalsanexForm.NumericPostPhaseMinRe, RalsanexForm.NumericPostPhaseSRe, UserMode.G_uiPostPhaseangleMAX, UserMode.G_dPostPhasetimeMAX, UserMode.G_uiAnglePostCCW, UserMode.G_dTimePostCCW)
            SetConditionValue(SECTION_CCW_STRING, KEY_AFTER_LOOSE_CONDITION_SETTING_STRING, KEY_SFTER_LOOSE_CONDITION_STRING, filePath, False, RalsanexForm.ComboBoxLooseConditionRe, RalsanexForm.NumericLooseMinRe, RalsanexForm.NumericLooseSRe, UserMode.G_uiAfterlooseangleMAX, UserMode.G_dAfterloosetimeMAX, UserMode.G_uiAngleLooseCCW, UserMode.G_dTimeLooseCCW)
            UserMode.G_dDetectCancelCCW = GetKeyValueUIntger(SECTION_CCW_STRING, KEY_IMPACT_DETECT_CANCEL_TIME_STRING, filePath, 0UI) / 100
            RalsanexForm.NumericDetectCancelRe.Value = UserMode.G_dDetectCancelCCW

            ' The enabled state of each field follows the control mode just loaded, as after a
            ' read from the tool (UserModeRestrieveMain).
            If RalsanexForm.ComboBoxControlModeFw.Text.Equals(RalsanexForm.LIST_ITEM_CW_MODE_LOOSE) Then
                RalsanexForm.RadioButtonControlModeStopLooseFw_Checked()
            ElseIf RalsanexForm.ComboBoxControlModeFw.Text.Equals(RalsanexForm.LIST_ITEM_CW_MODE_FREE) Then
                RalsanexForm.RadioButtonTorqueLevelFreeFw_Checked()
            Else
                RalsanexForm.RadioButtonControlModeStopImpactFw_Checked()
            End If
            If RalsanexForm.ComboBoxControlModeRe.Text.Equals(RalsanexForm.LIST_ITEM_CCW_MODE_LOOSE) Then
                RalsanexForm.RadioButtonControlModeStopLooseRe_Checked()
            ElseIf RalsanexForm.ComboBoxControlModeRe.Text.Equals(RalsanexForm.LIST_ITEM_CCW_MODE_FREE) Then
                RalsanexForm.RadioButtonTorqueLevelFreeRe_Checked()
            Else
                RalsanexForm.RadioButtonControlModeStopImpactRe_Checked()
            End If

        Catch ex As Exception
            ' The file path is logged with the message. Fields loaded before the failure keep
            ' their new values and later fields keep their old ones, so the caller's error message
            ' is the only sign of a partial load.
            oCmnLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, filePath)
            G_iErrorFlg = 1
        End Try

    End Sub

    ''' <summary>ControlModeSetting: CONTROL_MODE_LOOSE_SELECT loose, CONTROL_MODE_AUTOSTOP_FREE free, else impact.</summary>
    Private Function GetControlModeText(ByVal strCode As String, ByVal strLoose As String, ByVal strFree As String, ByVal strImpact As String) As String
        ' Both comparisons use String.Equals on the constant, so a Nothing code returns False and
        ' falls through to impact instead of throwing.
        If CONTROL_MODE_LOOSE_SELECT.Equals(strCode) Then
            Return strLoose
        ElseIf CONTROL_MODE_AUTOSTOP_FREE.Equals(strCode) Then
            Return strFree
        End If
        Return strImpact
    End Function

    Private Function GetBitLengthText(ByVal strCode As String) As String
        ' "AA" gives long and "55" gives middle. Every other code, empty included, gives short.
        If "AA".Equals(strCode) Then
            Return RalsanexForm.LIST_ITEM_LONG
        ElseIf "55".Equals(strCode) Then
            Return RalsanexForm.LIST_ITEM_MIDDLE
        End If
        Return RalsanexForm.LIST_ITEM_SHORT
    End Function

    ''' <summary>
    ''' Condition and its angle or time (in hundredths): the combo goes first so its unit handler
    ''' has switched the field, then both units are kept in the current-value globals, which the
    ''' condition handlers convert from, and the value is shown.
    ''' </summary>
    Private Sub SetConditionValue(ByVal strSection As String, ByVal strConditionKey As String, ByVal strValueKey As String, ByVal filePath As String, ByVal bTrigger As Boolean,
                                  ByVal cboCondition As ComboBox, ByVal nudSpeed As NumericUpDown, ByVal nudValue As NumericUpDown,
                                  ByVal uiAngleMax As UInteger, ByVal dTimeMax As Double, ByRef uiAngle As UInteger, ByRef dTime As Double)
        ' The condition code and its value come from the same section. The value is stored in
        ' hundredths, so 150 becomes 1.5.
        Dim strCode As String = GetKeyValue(strSection, strConditionKey, filePath)
        Dim dValue As Double = GetKeyValueUIntger(strSection, strValueKey, filePath, 0UI) / 100

        ' Time is tested first. Trigger is accepted only when bTrigger is True; every other code,
        ' empty or unknown included, selects angle.
        If TIME_STRING.Equals(strCode) Then
            cboCondition.Text = RalsanexForm.LIST_ITEM_TIME
        ElseIf bTrigger And TRIGGER_STRING.Equals(strCode) Then
            cboCondition.Text = RalsanexForm.LIST_ITEM_TRIGGER
        Else
            cboCondition.Text = RalsanexForm.LIST_ITEM_ANGLE
        End If

        ' The branch follows the combo text just set. A trigger condition therefore takes the
        ' angle path, and its value is kept as an angle.
        If cboCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
            dTime = dValue
            ' For a time condition the loaded value is the time in seconds. The angle is derived
            ' from it using the speed already shown and the angle maximum. Both globals are filled
            ' so that switching the condition later has a value to convert from.
            uiAngle = RalsanexForm.ConvertTimeToAngle(dTime, CUInt(nudSpeed.Value), uiAngleMax)
        Else
            ' CUInt rounds half to even, so a stored 1250 gives 12.5 and an angle of 12, while
            ' 1350 gives 14. The time is then derived from that whole angle and capped by
            ' dTimeMax.
            uiAngle = CUInt(dValue)
            dTime = RalsanexForm.ConvertAngleToTime(uiAngle, CUInt(nudSpeed.Value), dTimeMax)
        End If
        ' The field shows dValue unrounded, so for an angle it may show 12.5 while the global
        ' holds 12. A value outside the field's range throws into SetToolData's catch.
        nudValue.Value = CDec(dValue)
    End Sub

End Class
