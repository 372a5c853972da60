' Loads one tool's settings file into the shared UserMode fields and the RalsanexForm input
' controls, and then hands the same file to the common, clockwise and counter-clockwise setting
' loaders. Most values are stored in the file as unsigned integers and scaled down here, usually
' divided by 100, so 250 becomes 2.50. The connection and receive flags decide which values are
' taken from the file. The other values are kept as they already are in UserMode. Any failure,
' whether from a sub-loader's nonzero result or an exception, sets G_iErrorFlg to 1. The flag is
' never cleared here.
Imports CalsaFen.RalsanexForm
Imports System.Text.RegularExpressions

Partial Public Class ModelList
    Inherits Form

    ''' <summary>工具設定設定(共通設定値指定)</summary>
    Public Sub SetToolData(ByVal filePath As String, ByVal commonValue As Integer, ByVal CWValue As Integer, ByVal CCWValue As Integer)

        '選択されたリストのパスを一時保管
        Dim sToolSelectFilePath As String = String.Empty
        Dim objRelplace As Regex
        Dim strTempCode As String = String.Empty
        Dim iResult As Integer = 0
        Dim uiTemp As UInteger = 0
        Dim dTemp As Double = 0
        Dim dTemp2 As Double = 0
        ' Used only for logging in the Catch block; ToHalfAdjust is called on the class itself.
        Dim oCmnLib = New CommonLib()

        Dim oUserMode = New UserMode
        objRelplace = New Regex("[^0-9a-zA-Z]")
        Try

            ' Step sizes come from the file until a Read takes them from the tool; counters and
            ' maintenance data only while offline, since connecting reads them from the tool.
            If G_bRecievFlag = False Then
                UserMode.G_uiRotationStep = GetKeyValueUIntger("TOOL", "RotationStep", filePath, 0UI)
                UserMode.G_uiRotationCount = GetKeyValueUIntger("TOOL", "RotationCount", filePath, 0UI)
                ' GearStep holds hundredths, so a file value of 5 gives a spin increment of 0.05
                ' after the two-place rounding below.
                UserMode.G_dBasicGearRationBase = GetKeyValueUIntger("TOOL", "GearStep", filePath, 0UI)

                dTemp = UserMode.G_dBasicGearRationBase * 0.01
                dTemp = CommonLib.ToHalfAdjust(dTemp, 2)
                UserMode.G_dGearIncrement = dTemp

                ' Makes one click of the user ratio control move by exactly one gear step.
                RalsanexForm.NumericUpDownGearRationUser.Increment = UserMode.G_dGearIncrement

                UserMode.G_uiRotationAngleBase = GetKeyValueUIntger("TOOL", "AngleStep", filePath, 0UI)
                UserMode.G_uiAngleIncrement = UserMode.G_uiRotationAngleBase

                ' Unlike the steps above, the time, slow-start and current steps default to 10
                ' when missing. Time and slow start are scaled by 0.001, so 10 gives 0.01; current
                ' is scaled by 0.01, so 10 gives 0.10.
                UserMode.G_uiRotationTimeBase = GetKeyValueUIntger("TOOL", "TimeStep", filePath, 10UI)
                dTemp = UserMode.G_uiRotationTimeBase * 0.001
                dTemp = CommonLib.ToHalfAdjust(dTemp, 2)
                UserMode.G_dTimeIncrement = dTemp

                UserMode.G_uiSlowStartBase = GetKeyValueUIntger("TOOL", "SlowStartStep", filePath, 10UI)
                dTemp = UserMode.G_uiSlowStartBase * 0.001
                dTemp = CommonLib.ToHalfAdjust(dTemp, 2)
                UserMode.G_dSlowStartIncrement = dTemp

                UserMode.G_uiCurrentBase = GetKeyValueUIntger("TOOL", "CurrentStep", filePath, 10UI)
                dTemp = UserMode.G_uiCurrentBase * 0.01
                dTemp = CommonLib.ToHalfAdjust(dTemp, 2)
                UserMode.G_dCurrentIncrement = dTemp
            End If

            If G_bConnectFlag = False Then
                UserMode.G_uiTotalMotorDriveCount = GetKeyValueUIntger("TOTAL", "TotalTriggerCount", filePath, 0UI)
                UserMode.G_uiTripMotorDriveCount = GetKeyValueUIntger("TOTAL", "TripTriggerCount", filePath, 0UI)
                UserMode.G_uiTotalClutchCount = GetKeyValueUIntger("TOTAL", "TotalClutchCount", filePath, 0UI)
                UserMode.G_uiTripClutchCount = GetKeyValueUIntger("TOTAL", "TripClutchCount", filePath, 0UI)
                UserMode.G_uiTotalWorkOKCount = GetKeyValueUIntger("TOTAL", "TotalWorkOKCount", filePath, 0UI)
                UserMode.G_uiTripWorkOKCount = GetKeyValueUIntger("TOTAL", "TripWorkOKCount", filePath, 0UI)

                ' The last maintenance date is kept as three separate integers, not as one date
                ' value.
                UserMode.G_uiCounterSettingMax = GetKeyValueUIntger("MAINTENANCE", "CountSettingMax", filePath, 0UI)
                UserMode.G_strSelectList = GetKeyValue("MAINTENANCE", "SelectList", filePath)
                UserMode.G_uiCounterSetting = GetKeyValueUIntger("MAINTENANCE", "CountSetting", filePath, 0UI)
                UserMode.G_uiStopCounterSetting = GetKeyValueUIntger("MAINTENANCE", "StopCountSetting", filePath, 0UI)
                UserMode.G_uiLastMaintenanceYear = GetKeyValueUIntger("MAINTENANCE", "LastYear", filePath, 0UI)
                UserMode.G_uiLastMaintenanceMonth = GetKeyValueUIntger("MAINTENANCE", "LastMonth", filePath, 0UI)
                UserMode.G_uiLastMaintenanceDay = GetKeyValueUIntger("MAINTENANCE", "LastDay", filePath, 0UI)
            End If

            ' And binds tighter than Or, so this reads as "both limits are zero, or offline". When
            ' offline, the file limits always replace any limits received from the tool.
            If 0 = UserMode.G_dRetriggerDelayMax And 0 = UserMode.G_dRetriggerDelayMin Or G_bConnectFlag = False Then
                '当該データに前回の測定データが存在しない場合のみ実行
                uiTemp = GetKeyValueUIntger("TOOL", "RestartDelayMax", filePath, 0UI)
                ' VB's / operator always divides as floating point, so 150 gives 1.5, not 1.
                UserMode.G_dRetriggerDelayMax = CDbl(uiTemp / 100)

                RalsanexForm.NumericUpDownRetriggerDelay.Maximum = UserMode.G_dRetriggerDelayMax
                RalsanexForm.NumericUpDownRetriggerDelayNOK.Maximum = UserMode.G_dRetriggerDelayMax

                uiTemp = GetKeyValueUIntger("TOOL", "RestartDelayMin", filePath, 0UI)
                UserMode.G_dRetriggerDelayMin = CDbl(uiTemp / 100)

                RalsanexForm.NumericUpDownRetriggerDelay.Minimum = UserMode.G_dRetriggerDelayMin
                RalsanexForm.NumericUpDownRetriggerDelayNOK.Minimum = UserMode.G_dRetriggerDelayMin
            Else
                RalsanexForm.NumericUpDownRetriggerDelay.Maximum = UserMode.G_dRetriggerDelayMax
                RalsanexForm.NumericUpDownRetriggerDelay.Minimum = UserMode.G_dRetriggerDelayMin
                RalsanexForm.NumericUpDownRetriggerDelayNOK.Maximum = UserMode.G_dRetriggerDelayMax
                RalsanexForm.NumericUpDownRetriggerDelayNOK.Minimum = UserMode.G_dRetriggerDelayMin
            End If

            uiTemp = GetKeyValueUIntger("TOOL", "RestartDelayOK", filePath, 0UI)
            dTemp = CDbl(uiTemp / 100)

            ' The file value is clamped first because assigning a NumericUpDown Value outside
            ' Minimum..Maximum throws. For example, 800 (8.00) with a Maximum of 5.00 is shown as
            ' 5.00.
            If dTemp > RalsanexForm.NumericUpDownRetriggerDelay.Maximum Then
                dTemp = RalsanexForm.NumericUpDownRetriggerDelay.Maximum
            ElseIf dTemp < RalsanexForm.NumericUpDownRetriggerDelay.Minimum Then
                dTemp = RalsanexForm.NumericUpDownRetriggerDelay.Minimum
            End If

            RalsanexForm.NumericUpDownRetriggerDelay.Value = dTemp

            RalsanexForm.NumericUpDownRetriggerDelay.Refresh()

            uiTemp = GetKeyValueUIntger("TOOL", "RestartDelayNOK", filePath, 0UI)
            dTemp = CDbl(uiTemp / 100)

            If dTemp > RalsanexForm.NumericUpDownRetriggerDelayNOK.Maximum Then
                dTemp = RalsanexForm.NumericUpDownRetriggerDelayNOK.Maximum
            ElseIf dTemp < RalsanexForm.NumericUpDownRetriggerDelayNOK.Minimum Then
                dTemp = RalsanexForm.NumericUpDownRetriggerDelayNOK.Minimum
            End If

            RalsanexForm.NumericUpDownRetriggerDelayNOK.Value = dTemp

            RalsanexForm.NumericUpDownRetriggerDelayNOK.Refresh()

            ' Only the shared limits are stored here; the user ratio control gets them later,
            ' Minimum at 182 and Maximum at 201.
            If 0 = UserMode.G_dGearRationMax And 0 = UserMode.G_dGearRationMin Or G_bConnectFlag = False Then
                '当該データに前回の測定データが存在しない場合のみ実行
                uiTemp = GetKeyValueUIntger("TOOL", "GearRationMax", filePath, 0UI)
                dTemp = CDbl(uiTemp / 100)
                UserMode.G_dGearRationMax = dTemp

                uiTemp = GetKeyValueUIntger("TOOL", "GearRationMin", filePath, 0UI)
                dTemp = CDbl(uiTemp / 100)
                UserMode.G_dGearRationMin = dTemp
            End If

            '最初にユーザーレシオを0にする
            RalsanexForm.NumericUpDownGearRationUser.Minimum = 0
            ' Minimum and Value are reset first so that the old range cannot reject the file ratio
            ' assigned below.
            RalsanexForm.NumericUpDownGearRationUser.Value = 0

            uiTemp = GetKeyValueUIntger("TOOL", "PlanetaryGearRation", filePath, 0UI)
            dTemp = CDbl(uiTemp / 100)
            UserMode.G_dGearRationPlanetaryOld = dTemp

            uiTemp = GetKeyValueUIntger("TOOL", "PlanetaryGearRation2", filePath, 0UI)
            dTemp = CDbl(uiTemp / 100)
            UserMode.G_dGearRationPlanetary2Old = dTemp

            uiTemp = GetKeyValueUIntger("TOOL", "HeadGearRation", filePath, 0UI)
            dTemp = CDbl(uiTemp / 100)
            UserMode.G_dGearRationHeadOld = dTemp

            uiTemp = GetKeyValueUIntger("TOOL", "UserGearRation", filePath, 0UI)
            dTemp = CDbl(uiTemp / 100)
            UserMode.G_dGearRationUserOld = dTemp

            uiTemp = GetKeyValueUIntger("TOOL", "TotalGearRation", filePath, 0UI)
            dTemp = CDbl(uiTemp / 100)
            UserMode.G_dTotalGearRation = dTemp

            ' The ratio recorded for the file is total times user ratio. For example, 12.50 × 2.00
            ' gives 25.00.
            dTemp = UserMode.G_dTotalGearRation * UserMode.G_dGearRationUserOld
            G_dGearRationFile = CommonLib.ToHalfAdjust(dTemp, 2)

            ' A zero ratio means the file has no value for that gear; it shows as "-", and nonzero
            ' values use two decimals, so 3.5 shows as "3.50".
            If UserMode.G_dGearRationPlanetaryOld = 0 Then
                RalsanexForm.TextBoxPlanetary.Text = "-"
            Else
                RalsanexForm.TextBoxPlanetary.Text = CType(UserMode.G_dGearRationPlanetaryOld, Double).ToString("F2")
            End If

            If UserMode.G_dGearRationPlanetary2Old = 0 Then
                RalsanexForm.TextBoxPlanetary2.Text = "-"
            Else
                RalsanexForm.TextBoxPlanetary2.Text = CType(UserMode.G_dGearRationPlanetary2Old, Double).ToString("F2")
            End If

            If UserMode.G_dGearRationHeadOld = 0 Then
                RalsanexForm.TextBoxGearRationHead.Text = "-"
            Else
                RalsanexForm.TextBoxGearRationHead.Text = CType(UserMode.G_dGearRationHeadOld, Double).ToString("F2")
            End If

            ' The Maximum is opened wide before Value is set, so a large file ratio is accepted;
            ' the real limit is applied at 201.
            RalsanexForm.NumericUpDownGearRationUser.Maximum = 99999
            RalsanexForm.NumericUpDownGearRationUser.Value = CType(UserMode.G_dGearRationUserOld, Double)

            RalsanexForm.NumericUpDownGearRationUser.Refresh()
            RalsanexForm.NumericUpDownGearRationUser.Update()

            ' If this Minimum exceeds the current Value, NumericUpDown raises the Value up to the
            ' Minimum.
            RalsanexForm.NumericUpDownGearRationUser.Minimum = CType(UserMode.G_dGearRationMin, Double)

            If UserMode.G_dTotalGearRation = 0 Then
                RalsanexForm.TextBoxGearRation.Text = "-"
            Else
                RalsanexForm.TextBoxGearRation.Text = CType(UserMode.G_dTotalGearRation, Double).ToString("F2")
            End If

            ' The user ratio limit is the overall maximum divided by each nonzero fixed stage. For
            ' example, 100.00 / planetary 4.00 / head 2.50 gives 10.000. A zero stage is skipped
            ' because a Double in an If is true only when nonzero.
            dTemp = UserMode.G_dGearRationMax
            If UserMode.G_dGearRationPlanetaryOld Then
                dTemp = dTemp / UserMode.G_dGearRationPlanetaryOld
            End If

            If UserMode.G_dGearRationHeadOld Then
                dTemp = dTemp / UserMode.G_dGearRationHeadOld
            End If

            dTemp = CommonLib.ToHalfAdjust(dTemp, 3)

            ' Lowering the Maximum below the current Value pulls the Value down to it.
            RalsanexForm.NumericUpDownGearRationUser.Maximum = dTemp

            '####################################################################
            '■共通設定 
            '####################################################################
            iResult = SetCommonSetting(filePath)
            'エラー発生時の処理
            If iResult <> 0 Then
                ' Each loader runs even if an earlier one failed; a nonzero result only raises the
                ' flag.
                G_iErrorFlg = 1
            End If

            '####################################################################
            '■時計回り設定 
            '####################################################################
            iResult = SetCWSetting(filePath)
            'エラー発生時の処理
            If iResult <> 0 Then
                G_iErrorFlg = 1
            End If

            '####################################################################
            '■反時計回り設定 
            '####################################################################
            iResult = SetCCWSetting(filePath)
            'エラー発生時の処理
            If iResult <> 0 Then
                G_iErrorFlg = 1
            End If

        Catch ex As Exception
            ' An exception skips every step after the failing one, including the three loaders,
            ' and logs the method name, the message and the file path.
            oCmnLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, filePath)
            G_iErrorFlg = 1
        End Try

    End Sub


End Class
