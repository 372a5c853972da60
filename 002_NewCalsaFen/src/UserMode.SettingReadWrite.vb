Option Compare Text

Partial Public Class UserMode

    ''' <summary>
    ''' Read request for two setting blocks, built like GetStrRequestCWInitSetting: the tool answers
    ''' strCommand1 in the first data block and strCommand2 in the second.
    ''' </summary>
    Private Function GetStrRequestReadSetting(ByVal strCommand1 As String, ByVal strCommand2 As String) As String

        Dim strRet As String = String.Empty
        Dim strTmp As String = String.Empty
        Dim objStringBuilder As System.Text.StringBuilder = New System.Text.StringBuilder()
        Dim objStringBuilder2 As System.Text.StringBuilder = New System.Text.StringBuilder()
        Dim CommonLibFunc As CommonLib = New CommonLib
        Dim CommunicationLibFunc As CommunicationLib = New CommunicationLib

        objStringBuilder.Append(CommunicationLibFunc.GetStrSCHex(0, 0, 0, 0, 0, 0)) '' char and address
        objStringBuilder.Append(CommunicationLibFunc.GetStrCSHex(0))
        objStringBuilder.Append(CommonLibFunc.ConvertLsbFirst(strCommand1)) '' comend
        objStringBuilder.Append(CommunicationLibFunc.GetStrSCHex(0, 0, 0, 0, 0, 0)) '' char and address
        objStringBuilder.Append(CommunicationLibFunc.GetStrCSHex(0))
        objStringBuilder.Append(CommonLibFunc.ConvertLsbFirst(strCommand2)) '' comend
        objStringBuilder.Append(CommonLibFunc.ConvertLsbFirst(USER_MODE_ADDRESS))

        objStringBuilder2.Append(CommonLibFunc.GetStrNowMinute()) ''minute
        objStringBuilder2.Append(CommonLibFunc.GetStrNowSecond()) ''second
        objStringBuilder2.Append(CommunicationLib.G_strAuth)

        strTmp = CommunicationLibFunc.GetStrCheckSum(objStringBuilder.ToString & objStringBuilder2.ToString())
        strRet = objStringBuilder.ToString & strTmp & objStringBuilder2.ToString

        Return strRet

    End Function

    ''' <summary>
    ''' Write request for two setting blocks, built like GetStrRequestMaintenanceWrite. Each data
    ''' block is filled up to 16 bytes with F.
    ''' </summary>
    Private Function GetStrRequestWriteSetting(ByVal strCommand1 As String, ByVal strCommand2 As String, ByVal strData1 As String, ByVal strData2 As String) As String
        Dim CC As New CommonLib
        Dim CON As New CommunicationLib
        Dim strBuilder_SCCS As New Text.StringBuilder
        Dim strBuilder_2 As New Text.StringBuilder
        Dim pCRC As String = String.Empty

        'SC、CS
        strBuilder_SCCS.Append(CON.GetStrSCHex(0, 0, 0, 0, 0, 0))
        strBuilder_SCCS.Append(CON.GetStrCSHex(16))
        strBuilder_SCCS.Append(CC.ConvertLsbFirst(strCommand1))
        strBuilder_SCCS.Append(CON.GetStrSCHex(0, 0, 0, 0, 0, 0))
        strBuilder_SCCS.Append(CON.GetStrCSHex(16))
        strBuilder_SCCS.Append(CC.ConvertLsbFirst(strCommand2))
        strBuilder_SCCS.Append(CC.ConvertLsbFirst(USER_MODE_ADDRESS))

        'データエリア
        strBuilder_2.Append(CC.GetStrNowMinute)
        strBuilder_2.Append(CC.GetStrNowSecond)
        strBuilder_2.Append(CommunicationLib.G_strAuth)
        strBuilder_2.Append(strData1.PadRight(32, "F"c))
        strBuilder_2.Append(strData2.PadRight(32, "F"c))

        pCRC = CON.GetStrCheckSum(strBuilder_SCCS.ToString & strBuilder_2.ToString)

        Return strBuilder_SCCS.ToString & pCRC & strBuilder_2.ToString
    End Function

    Public Function GetStrRequestRotationMaxMin1() As String
        Return GetStrRequestReadSetting(COMMAND_ROTATION_MAXMIN1_STRING, COMMAND_ROTATION_MAXMIN2_STRING)
    End Function

    Public Function GetStrRequestRotationMaxMin2() As String
        Return GetStrRequestReadSetting(COMMAND_ROTATION_MAXMIN3_STRING, COMMAND_ROTATION_MAXMIN4_STRING)
    End Function

    ''' <summary>
    ''' The fifth limit block has no partner, so FFFF fills the second command slot as in
    ''' GetStrRequestToolPeculiarinfo1.
    ''' </summary>
    Public Function GetStrRequestRotationMaxMin3() As String
        Return GetStrRequestReadSetting(COMMAND_ROTATION_MAXMIN5_STRING, RESERVE_STRING)
    End Function

    ''' <summary>
    ''' The current settings come in the same pairs as the Init ones: CW 1 and 2, CW 3 and CCW 1,
    ''' CCW 2 and 3.
    ''' </summary>
    Public Function GetStrRequestCWSetting() As String
        Return GetStrRequestReadSetting(COMMAND_CW_SETTING1_STRING, COMMAND_CW_SETTING2_STRING)
    End Function

    Public Function GetStrRequestCWCCWSetting() As String
        Return GetStrRequestReadSetting(COMMAND_CW_SETTING3_STRING, COMMAND_CCW_SETTING1_STRING)
    End Function

    Public Function GetStrRequestCCWSetting() As String
        Return GetStrRequestReadSetting(COMMAND_CCW_SETTING2_STRING, COMMAND_CCW_SETTING3_STRING)
    End Function

    ''' <summary>
    ''' TOOL_SETTINGS_VALID (0061): one two-character code for each limit, in the order the
    ''' G_str...Valid fields are declared. "66" switches the matching setting off in the refresh
    ''' routines (RadioButton...Checked).
    ''' </summary>
    Public Function SetToolSettingsValid(ByVal MF As RalsanexForm, ByVal strData As String) As Integer
        Dim CommonLibFunc As New CommonLib

        Try
            G_strCWCCWValid = strData.Substring(0, 2)
            G_strWorkabletimeValid = strData.Substring(2, 2)
            G_strRundownLevelValid = strData.Substring(4, 2)
            G_strBitLengthLevelValid = strData.Substring(6, 2)
            G_strImpactDetectCancelValid = strData.Substring(8, 2)
            G_strPrePhaseValid = strData.Substring(10, 2)
            G_strPostPhaseValid = strData.Substring(12, 2)
            G_strPrePhaseConditionValid = strData.Substring(14, 2)
            G_strPostPhaseConditionValid = strData.Substring(16, 2)
            G_strAfterlooseValid = strData.Substring(18, 2)
            G_strAfterlooseConditionValid = strData.Substring(20, 2)
        Catch ex As Exception
            CommonLibFunc.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, strData)
            Return -1
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Limits 1 (0062): the speed MAX of each impact force (Normal, Middle, Soft), then torque and
    ''' rundown level MAX, two bytes each. Limits 2 (0063): workable time MIN/MAX and detect cancel
    ''' MIN/MAX, four bytes each in ms. The speeds are shown divided by the gear ratio, so
    ''' Tool_Peculiar_Info1 must be read first.
    ''' </summary>
    Public Function SetRotationMaxMin1(ByVal MF As RalsanexForm, ByVal strData1 As String, ByVal strData2 As String) As Integer
        Dim CommonLibFunc As New CommonLib

        Try
            G_uiImpactForceNormalSpeedMaxData = GetUInteger(strData1.Substring(0, 4))
            G_uiImpactForceMiddleSpeedMaxData = GetUInteger(strData1.Substring(4, 4))
            G_uiImpactForceSoftSpeedMaxData = GetUInteger(strData1.Substring(8, 4))
            G_uiImpactForceNormalSpeedMax = GetSpeedMax(G_uiImpactForceNormalSpeedMaxData, 0, G_dGearRation)
            G_uiImpactForceMiddleSpeedMax = GetSpeedMax(G_uiImpactForceMiddleSpeedMaxData, 0, G_dGearRation)
            G_uiImpactForceSoftSpeedMax = GetSpeedMax(G_uiImpactForceSoftSpeedMaxData, 0, G_dGearRation)
            G_uiTorqueLevelMAX = GetUInteger(strData1.Substring(12, 4))
            G_uiRundownLevelMAX = GetUInteger(strData1.Substring(16, 4))

            G_dWorkabletimeMIN = CommonLib.ToHalfAdjust(GetUInteger(strData2.Substring(0, 8)) * 0.001, 1)
            G_dWorkabletimeMAX = CommonLib.ToHalfAdjust(GetUInteger(strData2.Substring(8, 8)) * 0.001, 1)
            G_dDetectCancelMIN = CommonLib.ToHalfAdjust(GetUInteger(strData2.Substring(16, 8)) * 0.001, 1)
            G_dDetectCancelMAX = CommonLib.ToHalfAdjust(GetUInteger(strData2.Substring(24, 8)) * 0.001, 1)
        Catch ex As Exception
            CommonLibFunc.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            Return -1
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Limits 3 (0064) for the pre-phase and 4 (0065) for the post-phase: speed MAX and MIN (two
    ''' bytes each, tool units), angle MAX (four bytes, tool units) and time MAX (four bytes, ms).
    ''' The tool units are kept for the write; the screen values go through the gear ratio.
    ''' </summary>
    Public Function SetRotationMaxMin2(ByVal strData1 As String, ByVal strData2 As String) As Integer
        Dim CommonLibFunc As New CommonLib

        Try
            G_uiPrePhaseSpeedMAXData = GetUInteger(strData1.Substring(0, 4))
            G_uiPrePhaseSpeedMINData = GetUInteger(strData1.Substring(4, 4))
            G_PrePhaseSpeedMin = GetSpeedMin(G_uiPrePhaseSpeedMINData, G_dGearRation)
            G_PrePhaseSpeedMax = GetSpeedMax(G_uiPrePhaseSpeedMAXData, G_PrePhaseSpeedMin, G_dGearRation)
            G_uiPrePhaseangleMAX = GetAngleValue(GetUInteger(strData1.Substring(8, 8)), 0)
            G_dPrePhasetimeMAX = GetTimeValue(GetUInteger(strData1.Substring(16, 8)), 0)

            G_uiPostPhaseSpeedMAXData = GetUInteger(strData2.Substring(0, 4))
            G_uiPostPhaseSpeedMINData = GetUInteger(strData2.Substring(4, 4))
            G_PostPhaseSpeedMin = GetSpeedMin(G_uiPostPhaseSpeedMINData, G_dGearRation)
            G_PostPhaseSpeedMax = GetSpeedMax(G_uiPostPhaseSpeedMAXData, G_PostPhaseSpeedMin, G_dGearRation)
            G_uiPostPhaseangleMAX = GetAngleValue(GetUInteger(strData2.Substring(8, 8)), 0)
            G_dPostPhasetimeMAX = GetTimeValue(GetUInteger(strData2.Substring(16, 8)), 0)
        Catch ex As Exception
            CommonLibFunc.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            Return -1
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Limits 5 (0066): the after-loose limits in the layout of limits 3. They arrive after
    ''' SetMaxSetting, so the loose fields of the form take their range here.
    ''' </summary>
    Public Function SetRotationMaxMin3(ByVal MF As RalsanexForm, ByVal strData1 As String, ByVal strData2 As String) As Integer
        Dim CommonLibFunc As New CommonLib

        Try
            G_uiAfterLooseSpeedMAXData = GetUInteger(strData1.Substring(0, 4))
            G_uiAfterLooseSpeedMINData = GetUInteger(strData1.Substring(4, 4))
            G_AfterLooseSpeedMin = GetSpeedMin(G_uiAfterLooseSpeedMINData, G_dGearRation)
            G_AfterLooseSpeedMax = GetSpeedMax(G_uiAfterLooseSpeedMAXData, G_AfterLooseSpeedMin, G_dGearRation)
            G_uiAfterlooseangleMAX = GetAngleValue(GetUInteger(strData1.Substring(8, 8)), 0)
            G_dAfterloosetimeMAX = GetTimeValue(GetUInteger(strData1.Substring(16, 8)), 0)

            SetSpeedRange(MF.NumericLooseMinFw, G_AfterLooseSpeedMax, G_AfterLooseSpeedMin)
            SetSpeedRange(MF.NumericLooseMinRe, G_AfterLooseSpeedMax, G_AfterLooseSpeedMin)
            SetConditionRange(MF.NumericLooseSFw, MF.ComboBoxLooseConditionFw.Text, G_uiAfterlooseangleMAX, G_dAfterloosetimeMAX)
            SetConditionRange(MF.NumericLooseSRe, MF.ComboBoxLooseConditionRe.Text, G_uiAfterlooseangleMAX, G_dAfterloosetimeMAX)
        Catch ex As Exception
            CommonLibFunc.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            Return -1
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Gives the numeric fields of both tabs the limits read so far. Maximum goes before Minimum
    ''' and both before any value, because NumericUpDown moves its Value into the new range.
    ''' </summary>
    Public Function SetMaxSetting(ByVal MF As RalsanexForm) As Integer
        Dim CommonLibFunc As New CommonLib

        Try
            MF.NumericTorqueFw.Maximum = G_uiTorqueLevelMAX
            MF.NumericTorqueRe.Maximum = G_uiTorqueLevelMAX
            MF.NumericRundownLevelFw.Maximum = G_uiRundownLevelMAX
            MF.NumericRundownLevelRe.Maximum = G_uiRundownLevelMAX

            For Each nud As NumericUpDown In New NumericUpDown() {MF.NumericWorkableMinFw, MF.NumericWorkableLimitTimeFw, MF.NumericWorkableMinRe, MF.NumericWorkableLimitTimeRe}
                nud.Maximum = G_dWorkabletimeMAX
                nud.Minimum = G_dWorkabletimeMIN
            Next
            For Each nud As NumericUpDown In New NumericUpDown() {MF.NumericDetectCancelFw, MF.NumericDetectCancelRe}
                nud.Maximum = G_dDetectCancelMAX
                nud.Minimum = G_dDetectCancelMIN
            Next

            SetSpeedRange(MF.NumericPrePhaseMinFw, G_PrePhaseSpeedMax, G_PrePhaseSpeedMin)
            SetSpeedRange(MF.NumericPrePhaseMinRe, G_PrePhaseSpeedMax, G_PrePhaseSpeedMin)
            SetSpeedRange(MF.NumericPostPhaseMinFw, G_PostPhaseSpeedMax, G_PostPhaseSpeedMin)
            SetSpeedRange(MF.NumericPostPhaseMinRe, G_PostPhaseSpeedMax, G_PostPhaseSpeedMin)
            SetConditionRange(MF.NumericPrePhaseSFw, MF.ComboBoxPreConditionFw.Text, G_uiPrePhaseangleMAX, G_dPrePhasetimeMAX)
            SetConditionRange(MF.NumericPrePhaseSRe, MF.ComboBoxPreConditionRe.Text, G_uiPrePhaseangleMAX, G_dPrePhasetimeMAX)
            SetConditionRange(MF.NumericPostPhaseSFw, MF.ComboBoxPostConditionFw.Text, G_uiPostPhaseangleMAX, G_dPostPhasetimeMAX)
            SetConditionRange(MF.NumericPostPhaseSRe, MF.ComboBoxPostConditionRe.Text, G_uiPostPhaseangleMAX, G_dPostPhasetimeMAX)
            ' A load from a file has the after-loose limits too; a read from the tool has them only
            ' later, and SetRotationMaxMin3 sets these fields again.
            SetSpeedRange(MF.NumericLooseMinFw, G_AfterLooseSpeedMax, G_AfterLooseSpeedMin)
            SetSpeedRange(MF.NumericLooseMinRe, G_AfterLooseSpeedMax, G_AfterLooseSpeedMin)
            SetConditionRange(MF.NumericLooseSFw, MF.ComboBoxLooseConditionFw.Text, G_uiAfterlooseangleMAX, G_dAfterloosetimeMAX)
            SetConditionRange(MF.NumericLooseSRe, MF.ComboBoxLooseConditionRe.Text, G_uiAfterlooseangleMAX, G_dAfterloosetimeMAX)
        Catch ex As Exception
            CommonLibFunc.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            Return -1
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Speed fields step by the rotation count of Tool_Peculiar_Info1, as the Init speeds are rounded.
    ''' </summary>
    Private Sub SetSpeedRange(ByVal nud As NumericUpDown, ByVal uiMax As UInteger, ByVal uiMin As UInteger)
        nud.Maximum = uiMax
        nud.Minimum = uiMin
        nud.Increment = G_uiRotationCount
    End Sub

    ''' <summary>
    ''' Angle or time field: the limit of the unit its condition selects (Trigger keeps the angle).
    ''' The condition handlers set the same limit when the unit changes.
    ''' </summary>
    Private Sub SetConditionRange(ByVal nud As NumericUpDown, ByVal strCondition As String, ByVal uiAngleMax As UInteger, ByVal dTimeMax As Double)
        If strCondition.Equals(RalsanexForm.LIST_ITEM_TIME) Then
            nud.Maximum = dTimeMax
            nud.Increment = G_dTimeIncrement
        Else
            nud.Maximum = uiAngleMax
            nud.Increment = G_uiAngleIncrement
        End If
    End Sub

    ''' <summary>
    ''' CW settings 1 (0080) and 2 (0081), laid out as SetInitCWSetting reads 0042 and 0043, into
    ''' the forward tab and the current CW values.
    ''' </summary>
    Public Function SetCWSetting(ByVal strData1 As String, ByVal strData2 As String) As Integer
        Dim CommonLibFunc As New CommonLib

        Try
            RalsanexForm.ComboBoxControlModeFw.Text = GetControlModeText(strData1.Substring(2, 2), RalsanexForm.LIST_ITEM_CW_MODE_LOOSE, RalsanexForm.LIST_ITEM_CW_MODE_FREE, RalsanexForm.LIST_ITEM_CW_MODE_IMPACT)
            G_uiTorqueLevelCW = GetUInteger(strData1.Substring(4, 4))
            RalsanexForm.NumericTorqueFw.Value = G_uiTorqueLevelCW
            ' The tool counts rundown levels from 0; the screen from 1.
            G_uiRundownLevelCW = GetUInteger(strData1.Substring(8, 2)) + 1
            RalsanexForm.NumericRundownLevelFw.Value = G_uiRundownLevelCW
            RalsanexForm.ComboBoxBitLengthFw.Text = GetBitLengthText(strData1.Substring(10, 2))
            RalsanexForm.CheckBoxWorkableLoFw.Checked = Not "AA".Equals(strData1.Substring(12, 2))
            RalsanexForm.CheckBoxWorkableHiFw.Checked = Not "AA".Equals(strData1.Substring(14, 2))
            G_dWorkabletimeMinCW = CommonLib.ToHalfAdjust(GetUInteger(strData1.Substring(16, 8)) * 0.001, 1)
            RalsanexForm.NumericWorkableMinFw.Value = G_dWorkabletimeMinCW
            G_dWorkabletimeMaxCW = CommonLib.ToHalfAdjust(GetUInteger(strData1.Substring(24, 8)) * 0.001, 1)
            RalsanexForm.NumericWorkableLimitTimeFw.Value = G_dWorkabletimeMaxCW

            ' On the forward tab "AA" selects CCW for a phase, as in CWIniatialize.
            RalsanexForm.CheckBoxPrePhaseFw.Checked = "AA".Equals(strData2.Substring(0, 2))
            RalsanexForm.ComboBoxPrePhaseFw.Text = If("AA".Equals(strData2.Substring(2, 2)), RalsanexForm.LIST_ITEM_CCW, RalsanexForm.LIST_ITEM_CW)
            RalsanexForm.CheckBoxPostPhaseFw.Checked = "AA".Equals(strData2.Substring(4, 2))
            RalsanexForm.ComboBoxPostPhaseFw.Text = If("AA".Equals(strData2.Substring(6, 2)), RalsanexForm.LIST_ITEM_CCW, RalsanexForm.LIST_ITEM_CW)
            RalsanexForm.ComboBoxPreConditionFw.Text = GetConditionText(strData2.Substring(8, 2), False)
            RalsanexForm.ComboBoxPostConditionFw.Text = GetConditionText(strData2.Substring(10, 2), True)
            RalsanexForm.ComboBoxLooseConditionFw.Text = GetConditionText(strData2.Substring(12, 2), False)
            RalsanexForm.CheckBoxDetectCancelFw.Checked = "AA".Equals(strData2.Substring(14, 2))
            RalsanexForm.NumericPrePhaseMinFw.Value = GetSpeedValue(strData2.Substring(16, 4), G_PrePhaseSpeedMax, G_PrePhaseSpeedMin)
            RalsanexForm.NumericPostPhaseMinFw.Value = GetSpeedValue(strData2.Substring(20, 4), G_PostPhaseSpeedMax, G_PostPhaseSpeedMin)
            RalsanexForm.NumericLooseMinFw.Value = GetSpeedValue(strData2.Substring(24, 4), G_AfterLooseSpeedMax, G_AfterLooseSpeedMin)
        Catch ex As Exception
            CommonLibFunc.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            Return -1
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' CW settings 3 (0082) and CCW settings 1 (0083), laid out as SetCWCCWInitSetting reads 0044
    ''' and 0045. The angle or time values follow the conditions SetCWSetting has put on the form.
    ''' </summary>
    Public Function SetCWCCWSetting(ByVal strData1 As String, ByVal strData2 As String) As Integer
        Dim CommonLibFunc As New CommonLib

        Try
            SetConditionValue(strData1.Substring(0, 8), RalsanexForm.ComboBoxPreConditionFw, RalsanexForm.NumericPrePhaseMinFw, RalsanexForm.NumericPrePhaseSFw, G_uiPrePhaseangleMAX, G_dPrePhasetimeMAX, G_uiAnglePhaseCW, G_dTimePhaseCW)
            SetConditionValue(strData1.Substring(8, 8), RalsanexForm.ComboBoxPostConditionFw, RalsanexForm.NumericPostPhaseMinFw, RalsanexForm.NumericPostPhaseSFw, G_uiPostPhaseangleMAX, G_dPostPhasetimeMAX, G_uiAnglePostCW, G_dTimePostCW)
            SetConditionValue(strData1.Substring(16, 8), RalsanexForm.ComboBoxLooseConditionFw, RalsanexForm.NumericLooseMinFw, RalsanexForm.NumericLooseSFw, G_uiAfterlooseangleMAX, G_dAfterloosetimeMAX, G_uiAngleLooseCW, G_dTimeLooseCW)
            G_dDetectCancelCW = CommonLib.ToHalfAdjust(GetUInteger(strData1.Substring(24, 8)) * 0.001, 1)
            RalsanexForm.NumericDetectCancelFw.Value = G_dDetectCancelCW

            RalsanexForm.ComboBoxControlModeRe.Text = GetControlModeText(strData2.Substring(2, 2), RalsanexForm.LIST_ITEM_CCW_MODE_LOOSE, RalsanexForm.LIST_ITEM_CCW_MODE_FREE, RalsanexForm.LIST_ITEM_CCW_MODE_IMPACT)
            G_uiTorqueLevelCCW = GetUInteger(strData2.Substring(4, 4))
            RalsanexForm.NumericTorqueRe.Value = G_uiTorqueLevelCCW
            G_uiRundownLevelCCW = GetUInteger(strData2.Substring(8, 2)) + 1
            RalsanexForm.NumericRundownLevelRe.Value = G_uiRundownLevelCCW
            RalsanexForm.ComboBoxBitLengthRe.Text = GetBitLengthText(strData2.Substring(10, 2))
            RalsanexForm.CheckBoxWorkableLoRe.Checked = Not "AA".Equals(strData2.Substring(12, 2))
            RalsanexForm.CheckBoxWorkableHiRe.Checked = Not "AA".Equals(strData2.Substring(14, 2))
            G_dWorkabletimeMinCCW = CommonLib.ToHalfAdjust(GetUInteger(strData2.Substring(16, 8)) * 0.001, 1)
            RalsanexForm.NumericWorkableMinRe.Value = G_dWorkabletimeMinCCW
            G_dWorkabletimeMaxCCW = CommonLib.ToHalfAdjust(GetUInteger(strData2.Substring(24, 8)) * 0.001, 1)
            RalsanexForm.NumericWorkableLimitTimeRe.Value = G_dWorkabletimeMaxCCW
        Catch ex As Exception
            CommonLibFunc.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            Return -1
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' CCW settings 2 (0084) and 3 (0085), laid out as SetCCWInitSetting reads 0046 and 0047.
    ''' </summary>
    Public Function SetCCWSetting(ByVal strData1 As String, ByVal strData2 As String) As Integer
        Dim CommonLibFunc As New CommonLib

        Try
            ' On the reverse tab "AA" selects CW, as in CCWIniatialize.
            RalsanexForm.CheckBoxPrePhaseRe.Checked = "AA".Equals(strData1.Substring(0, 2))
            RalsanexForm.ComboBoxPrePhaseRe.Text = If("AA".Equals(strData1.Substring(2, 2)), RalsanexForm.LIST_ITEM_CW, RalsanexForm.LIST_ITEM_CCW)
            RalsanexForm.CheckBoxPostPhaseRe.Checked = "AA".Equals(strData1.Substring(4, 2))
            RalsanexForm.ComboBoxPostPhaseRe.Text = If("AA".Equals(strData1.Substring(6, 2)), RalsanexForm.LIST_ITEM_CW, RalsanexForm.LIST_ITEM_CCW)
            RalsanexForm.ComboBoxPreConditionRe.Text = GetConditionText(strData1.Substring(8, 2), False)
            RalsanexForm.ComboBoxPostConditionRe.Text = GetConditionText(strData1.Substring(10, 2), True)
            RalsanexForm.ComboBoxLooseConditionRe.Text = GetConditionText(strData1.Substring(12, 2), False)
            RalsanexForm.CheckBoxDetectCancelRe.Checked = "AA".Equals(strData1.Substring(14, 2))
            RalsanexForm.NumericPrePhaseMinRe.Value = GetSpeedValue(strData1.Substring(16, 4), G_PrePhaseSpeedMax, G_PrePhaseSpeedMin)
            RalsanexForm.NumericPostPhaseMinRe.Value = GetSpeedValue(strData1.Substring(20, 4), G_PostPhaseSpeedMax, G_PostPhaseSpeedMin)
            RalsanexForm.NumericLooseMinRe.Value = GetSpeedValue(strData1.Substring(24, 4), G_AfterLooseSpeedMax, G_AfterLooseSpeedMin)

            SetConditionValue(strData2.Substring(0, 8), RalsanexForm.ComboBoxPreConditionRe, RalsanexForm.NumericPrePhaseMinRe, RalsanexForm.NumericPrePhaseSRe, G_uiPrePhaseangleMAX, G_dPrePhasetimeMAX, G_uiAnglePhaseCCW, G_dTimePhaseCCW)
            SetConditionValue(strData2.Substring(8, 8), RalsanexForm.ComboBoxPostConditionRe, RalsanexForm.NumericPostPhaseMinRe, RalsanexForm.NumericPostPhaseSRe, G_uiPostPhaseangleMAX, G_dPostPhasetimeMAX, G_uiAnglePostCCW, G_dTimePostCCW)
            SetConditionValue(strData2.Substring(16, 8), RalsanexForm.ComboBoxLooseConditionRe, RalsanexForm.NumericLooseMinRe, RalsanexForm.NumericLooseSRe, G_uiAfterlooseangleMAX, G_dAfterloosetimeMAX, G_uiAngleLooseCCW, G_dTimeLooseCCW)
            G_dDetectCancelCCW = CommonLib.ToHalfAdjust(GetUInteger(strData2.Substring(24, 8)) * 0.001, 1)
            RalsanexForm.NumericDetectCancelRe.Value = G_dDetectCancelCCW
        Catch ex As Exception
            CommonLibFunc.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            Return -1
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Control mode pair: "A1" loose, "1A" free, anything else impact (CONTROL_MODE_*).
    ''' </summary>
    Private Function GetControlModeText(ByVal strCode As String, ByVal strLoose As String, ByVal strFree As String, ByVal strImpact As String) As String
        If "A".Equals(strCode.Substring(0, 1)) Then
            Return strLoose
        ElseIf "A".Equals(strCode.Substring(1, 1)) Then
            Return strFree
        End If
        Return strImpact
    End Function

    Private Function GetBitLengthText(ByVal strCode As String) As String
        If "AA".Equals(strCode) Then
            Return RalsanexForm.LIST_ITEM_LONG
        ElseIf "55".Equals(strCode) Then
            Return RalsanexForm.LIST_ITEM_MIDDLE
        End If
        Return RalsanexForm.LIST_ITEM_SHORT
    End Function

    ''' <summary>
    ''' "AA" time, "55" angle; any other code is trigger where the field offers it, else angle.
    ''' </summary>
    Private Function GetConditionText(ByVal strCode As String, ByVal bTrigger As Boolean) As String
        If TIME_STRING.Equals(strCode) Then
            Return RalsanexForm.LIST_ITEM_TIME
        ElseIf bTrigger And Not ANGLE_VALID_STRING.Equals(strCode) Then
            Return RalsanexForm.LIST_ITEM_TRIGGER
        End If
        Return RalsanexForm.LIST_ITEM_ANGLE
    End Function

    ''' <summary>
    ''' A speed in tool units as the screen shows it, rounded as the Init speeds are.
    ''' </summary>
    Private Function GetSpeedValue(ByVal strData As String, ByVal uiMax As UInteger, ByVal uiMin As UInteger) As UInteger
        Return CUInt(CommonLib.ToRoundIncrement(GetSpeedDisp(GetUInteger(strData), uiMax, uiMin), G_uiRotationCount))
    End Function

    ''' <summary>
    ''' Reads an angle or time field in the unit its condition selects, keeps both units in the
    ''' current-value globals (the condition handlers convert from them) and shows the value.
    ''' </summary>
    Private Sub SetConditionValue(ByVal strData As String, ByVal cboCondition As ComboBox, ByVal nudSpeed As NumericUpDown, ByVal nudValue As NumericUpDown,
                                  ByVal uiAngleMax As UInteger, ByVal dTimeMax As Double, ByRef uiAngle As UInteger, ByRef dTime As Double)
        If cboCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
            dTime = GetTimeValue(GetUInteger(strData), dTimeMax)
            uiAngle = RalsanexForm.ConvertTimeToAngle(dTime, CUInt(nudSpeed.Value), uiAngleMax)
            nudValue.Value = dTime
        Else
            uiAngle = GetAngleValue(GetUInteger(strData), uiAngleMax)
            dTime = RalsanexForm.ConvertAngleToTime(uiAngle, CUInt(nudSpeed.Value), dTimeMax)
            nudValue.Value = uiAngle
        End If
    End Sub

    ''' <summary>
    ''' Common settings write: 00A0 carries the selections that SetCommonSettingsSelect reads, 00A1
    ''' the online selection that SetOnlineSettingsSelect reads.
    ''' </summary>
    Public Function GetStrRequestCommonSettingsWrite(ByVal MF As RalsanexForm) As String
        Dim sbData1 As New Text.StringBuilder
        Dim strData2 As String = String.Empty

        If MF.ComboBoxLighting.Text.Equals(MF.LIST_ITEM_LIGHT_OFF) Then
            sbData1.Append(OFF_JUDGE_STRING)
        ElseIf MF.ComboBoxLighting.Text.Equals(MF.LIST_ITEM_DIM) Then
            sbData1.Append(DIM_STRING)
        Else
            sbData1.Append(BRIGHT_STRING)
        End If
        sbData1.Append(If(MF.ComboBoxBuzzer.Text.Equals(MF.LIST_ITEM_OFF), "AA", "66"))
        sbData1.Append(If(MF.ComboBoxTrigger.Text.Equals(MF.LIST_ITEM_OFF), "AA", "66"))
        sbData1.Append(GetRotationCode(MF, MF.ComboBoxEnableRotation.Text))
        sbData1.Append(GetRotationCode(MF, MF.ComboBoxIndication.Text))
        sbData1.Append(If(MF.ComboBoxTimming.Text.Equals(MF.LIST_ITEM_WORKFIX), "AA", "66"))
        If MF.ComboBoxImpactSpeed.Text.Equals(MF.LIST_ITEM_OFF) Then
            sbData1.Append(IMPACT_OFF_STRING)
        ElseIf MF.ComboBoxImpactSpeed.Text.Equals(MF.LIST_ITEM_ALARM) Then
            sbData1.Append(IMPACT_ALARM_STRING)
        Else
            sbData1.Append(IMPACT_AUTOSTOP_STRING)
        End If

        ' Online is the other way round: "AA" means ON.
        strData2 = If(MF.ComboBoxOnlineSetting.Text.Equals(MF.LIST_ITEM_ON), "AA", "66")

        Return GetStrRequestWriteSetting(COMMAND_COMMON_WRITE_STRING, COMMAND_ONLINE_WRITE_STRING, sbData1.ToString, strData2)
    End Function

    Private Function GetRotationCode(ByVal MF As RalsanexForm, ByVal strText As String) As String
        If strText.Equals(MF.LIST_ITEM_FWD) Then
            Return CW_STRING
        ElseIf strText.Equals(MF.LIST_ITEM_REV) Then
            Return CCW_STRING
        End If
        Return CW_CCW_STRING
    End Function

    ''' <summary>
    ''' CW settings 1 and 2 (00A2, 00A3): the fields SetCWSetting reads, from the forward tab.
    ''' </summary>
    Public Function GetStrRequestCWSettingWrite(ByVal MF As RalsanexForm) As String
        Dim CC As New CommonLib
        Dim sbData1 As New Text.StringBuilder
        Dim sbData2 As New Text.StringBuilder

        sbData1.Append(RESERVE_STRING1)
        sbData1.Append(GetControlModeCode(MF.ComboBoxControlModeFw.Text, MF.LIST_ITEM_CW_MODE_LOOSE, MF.LIST_ITEM_CW_MODE_FREE))
        sbData1.Append(CC.ConvertIntToSendData(CUInt(MF.NumericTorqueFw.Value), 2))
        sbData1.Append(CC.ConvertIntToSendData(CUInt(MF.NumericRundownLevelFw.Value - 1), 1))
        sbData1.Append(GetBitLengthCode(MF, MF.ComboBoxBitLengthFw.Text))
        sbData1.Append(If(MF.CheckBoxWorkableLoFw.Checked, "11", "AA"))
        sbData1.Append(If(MF.CheckBoxWorkableHiFw.Checked, "11", "AA"))
        sbData1.Append(CC.ConvertIntToSendData(ConvertTimeToSendData(MF.NumericWorkableMinFw.Value), 4))
        sbData1.Append(CC.ConvertIntToSendData(ConvertTimeToSendData(MF.NumericWorkableLimitTimeFw.Value), 4))

        sbData2.Append(If(MF.CheckBoxPrePhaseFw.Checked, "AA", "11"))
        sbData2.Append(If(MF.ComboBoxPrePhaseFw.Text.Equals(MF.LIST_ITEM_CCW), "AA", "55"))
        sbData2.Append(If(MF.CheckBoxPostPhaseFw.Checked, "AA", "11"))
        sbData2.Append(If(MF.ComboBoxPostPhaseFw.Text.Equals(MF.LIST_ITEM_CCW), "AA", "55"))
        sbData2.Append(GetConditionCode(MF, MF.ComboBoxPreConditionFw.Text))
        sbData2.Append(GetConditionCode(MF, MF.ComboBoxPostConditionFw.Text))
        sbData2.Append(GetConditionCode(MF, MF.ComboBoxLooseConditionFw.Text))
        sbData2.Append(If(MF.CheckBoxDetectCancelFw.Checked, "AA", "11"))
        sbData2.Append(ConvertSpeedToSendData(MF.NumericPrePhaseMinFw.Value, G_uiPrePhaseSpeedMAXData, G_uiPrePhaseSpeedMINData))
        sbData2.Append(ConvertSpeedToSendData(MF.NumericPostPhaseMinFw.Value, G_uiPostPhaseSpeedMAXData, G_uiPostPhaseSpeedMINData))
        sbData2.Append(ConvertSpeedToSendData(MF.NumericLooseMinFw.Value, G_uiAfterLooseSpeedMAXData, G_uiAfterLooseSpeedMINData))

        Return GetStrRequestWriteSetting(COMMAND_CW_SETTING1_WRITE_STRING, COMMAND_CW_SETTING2_WRITE_STRING, sbData1.ToString, sbData2.ToString)
    End Function

    ''' <summary>
    ''' CW settings 3 and CCW settings 1 (00A4, 00A5): the fields SetCWCCWSetting reads.
    ''' </summary>
    Public Function GetStrRequestCWCCWSettingWrite(ByVal MF As RalsanexForm) As String
        Dim CC As New CommonLib
        Dim sbData1 As New Text.StringBuilder
        Dim sbData2 As New Text.StringBuilder

        sbData1.Append(GetConditionValueData(MF, MF.ComboBoxPreConditionFw.Text, MF.NumericPrePhaseSFw.Value))
        sbData1.Append(GetConditionValueData(MF, MF.ComboBoxPostConditionFw.Text, MF.NumericPostPhaseSFw.Value))
        sbData1.Append(GetConditionValueData(MF, MF.ComboBoxLooseConditionFw.Text, MF.NumericLooseSFw.Value))
        sbData1.Append(CC.ConvertIntToSendData(ConvertTimeToSendData(MF.NumericDetectCancelFw.Value), 4))

        sbData2.Append(RESERVE_STRING1)
        sbData2.Append(GetControlModeCode(MF.ComboBoxControlModeRe.Text, MF.LIST_ITEM_CCW_MODE_LOOSE, MF.LIST_ITEM_CCW_MODE_FREE))
        sbData2.Append(CC.ConvertIntToSendData(CUInt(MF.NumericTorqueRe.Value), 2))
        sbData2.Append(CC.ConvertIntToSendData(CUInt(MF.NumericRundownLevelRe.Value - 1), 1))
        sbData2.Append(GetBitLengthCode(MF, MF.ComboBoxBitLengthRe.Text))
        sbData2.Append(If(MF.CheckBoxWorkableLoRe.Checked, "11", "AA"))
        sbData2.Append(If(MF.CheckBoxWorkableHiRe.Checked, "11", "AA"))
        sbData2.Append(CC.ConvertIntToSendData(ConvertTimeToSendData(MF.NumericWorkableMinRe.Value), 4))
        sbData2.Append(CC.ConvertIntToSendData(ConvertTimeToSendData(MF.NumericWorkableLimitTimeRe.Value), 4))

        Return GetStrRequestWriteSetting(COMMAND_CW_SETTING3_WRITE_STRING, COMMAND_CCW_SETTING1_WRITE_STRING, sbData1.ToString, sbData2.ToString)
    End Function

    ''' <summary>
    ''' CCW settings 2 and 3 (00A6, 00A7): the fields SetCCWSetting reads, from the reverse tab.
    ''' </summary>
    Public Function GetStrRequestCCWSettingWrite(ByVal MF As RalsanexForm) As String
        Dim CC As New CommonLib
        Dim sbData1 As New Text.StringBuilder
        Dim sbData2 As New Text.StringBuilder

        sbData1.Append(If(MF.CheckBoxPrePhaseRe.Checked, "AA", "11"))
        sbData1.Append(If(MF.ComboBoxPrePhaseRe.Text.Equals(MF.LIST_ITEM_CW), "AA", "55"))
        sbData1.Append(If(MF.CheckBoxPostPhaseRe.Checked, "AA", "11"))
        sbData1.Append(If(MF.ComboBoxPostPhaseRe.Text.Equals(MF.LIST_ITEM_CW), "AA", "55"))
        sbData1.Append(GetConditionCode(MF, MF.ComboBoxPreConditionRe.Text))
        sbData1.Append(GetConditionCode(MF, MF.ComboBoxPostConditionRe.Text))
        sbData1.Append(GetConditionCode(MF, MF.ComboBoxLooseConditionRe.Text))
        sbData1.Append(If(MF.CheckBoxDetectCancelRe.Checked, "AA", "11"))
        sbData1.Append(ConvertSpeedToSendData(MF.NumericPrePhaseMinRe.Value, G_uiPrePhaseSpeedMAXData, G_uiPrePhaseSpeedMINData))
        sbData1.Append(ConvertSpeedToSendData(MF.NumericPostPhaseMinRe.Value, G_uiPostPhaseSpeedMAXData, G_uiPostPhaseSpeedMINData))
        sbData1.Append(ConvertSpeedToSendData(MF.NumericLooseMinRe.Value, G_uiAfterLooseSpeedMAXData, G_uiAfterLooseSpeedMINData))

        sbData2.Append(GetConditionValueData(MF, MF.ComboBoxPreConditionRe.Text, MF.NumericPrePhaseSRe.Value))
        sbData2.Append(GetConditionValueData(MF, MF.ComboBoxPostConditionRe.Text, MF.NumericPostPhaseSRe.Value))
        sbData2.Append(GetConditionValueData(MF, MF.ComboBoxLooseConditionRe.Text, MF.NumericLooseSRe.Value))
        sbData2.Append(CC.ConvertIntToSendData(ConvertTimeToSendData(MF.NumericDetectCancelRe.Value), 4))

        Return GetStrRequestWriteSetting(COMMAND_CCW_SETTING2_WRITE_STRING, COMMAND_CCW_SETTING3_WRITE_STRING, sbData1.ToString, sbData2.ToString)
    End Function

    Private Function GetControlModeCode(ByVal strText As String, ByVal strLoose As String, ByVal strFree As String) As String
        If strText.Equals(strLoose) Then
            Return CONTROL_MODE_LOOSE_SELECT
        ElseIf strText.Equals(strFree) Then
            Return CONTROL_MODE_AUTOSTOP_FREE
        End If
        Return CONTROL_MODE_AUTOSTOP_SELECT
    End Function

    Private Function GetBitLengthCode(ByVal MF As RalsanexForm, ByVal strText As String) As String
        If strText.Equals(MF.LIST_ITEM_LONG) Then
            Return "AA"
        ElseIf strText.Equals(MF.LIST_ITEM_MIDDLE) Then
            Return "55"
        End If
        Return "11"
    End Function

    Private Function GetConditionCode(ByVal MF As RalsanexForm, ByVal strText As String) As String
        If strText.Equals(MF.LIST_ITEM_TIME) Then
            Return TIME_STRING
        ElseIf strText.Equals(MF.LIST_ITEM_TRIGGER) Then
            Return TRIGGER_STRING
        End If
        Return ANGLE_VALID_STRING
    End Function

    ''' <summary>
    ''' An angle or time field back in tool units: ms for time, gear-ratio counts for an angle
    ''' (Trigger keeps the angle, as the Init values do).
    ''' </summary>
    Private Function GetConditionValueData(ByVal MF As RalsanexForm, ByVal strCondition As String, ByVal dValue As Decimal) As String
        Dim CC As New CommonLib

        If strCondition.Equals(MF.LIST_ITEM_TIME) Then
            Return CC.ConvertIntToSendData(ConvertTimeToSendData(dValue), 4)
        End If
        Return CC.ConvertIntToSendData(ConvertAngleToSendData(CUInt(dValue)), 4)
    End Function

    ''' <summary>
    ''' Range check of the CW 1 / CCW 1 write reply: torque, rundown and the two workable times,
    ''' one byte each, 00 = accepted. Returns the position of the first rejected field.
    ''' </summary>
    Public Function isWorkabletimeRange(ByVal strData As String) As Integer
        Return isConditionRange(strData, 1)
    End Function

    ''' <summary>
    ''' Range check of the speed and condition blocks: the pre-phase, post-phase and loose fields,
    ''' one byte each, 00 = accepted.
    ''' </summary>
    Public Function isSpeedConditionRange(ByVal strData As String) As Integer
        Return isConditionRange(strData, 0)
    End Function

End Class
