' Resets the form's controls to initial values held in global fields. It also checks that the last
' phase of each CW and CCW sequence is marked, and stops or restarts redrawing of selected
' controls. A full reset runs from ButtonIniatialize_Click through CommonIniatialize to
' CWInitialize and CCWInitialize, while the forward and reverse buttons reset one sequence only.
' LastPhase_ValidCheck reads the seven direction combo boxes and last-phase check boxes of each
' sequence and returns a small bit code. BeginControlUpdateDo and EndControlUpdateDo must be
' called as a pair with the same tabs selected, since each picks its target page from the current
' SelectedIndex values.
Option Compare Text
Option Explicit On

Imports System.Runtime.InteropServices
Imports CalsaFen.UserMode

Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

    '
    ' Last phase check
    '
    Private Function LastPhase_ValidCheck() As UInt32

        ' Returns 0 when both sequences pass, 1 when only CW fails, 2 when only CCW fails and 3
        ' when both fail. A sequence fails when a slot that is not OFF, followed by an OFF slot,
        ' has its last-phase box unchecked. Each ElseIf chain tests the slot pairs from 7th/6th
        ' down to 2nd/1st and adds its value once, at the first pair that matches all three terms.
        LastPhase_ValidCheck = 0

        '
        ' CW check
        '
        If ComboBoxCW7thDirection.Text.Equals(LIST_ITEM_OFF) And Not ComboBoxCW6thDirection.Text.Equals(LIST_ITEM_OFF) And CheckBoxCW6thLastPhase.Checked = False Then
            ' When all seven CW directions are set, or all are OFF, no test can match and the CW
            ' value stays out of the result.
            LastPhase_ValidCheck = LastPhase_ValidCheck + 1
        ElseIf ComboBoxCW6thDirection.Text.Equals(LIST_ITEM_OFF) And Not ComboBoxCW5thDirection.Text.Equals(LIST_ITEM_OFF) And CheckBoxCW5thLastPhase.Checked = False Then
            LastPhase_ValidCheck = LastPhase_ValidCheck + 1
        ElseIf ComboBoxCW5thDirection.Text.Equals(LIST_ITEM_OFF) And Not ComboBoxCW4thDirection.Text.Equals(LIST_ITEM_OFF) And CheckBoxCW4thLastPhase.Checked = False Then
            LastPhase_ValidCheck = LastPhase_ValidCheck + 1
        ElseIf ComboBoxCW4thDirection.Text.Equals(LIST_ITEM_OFF) And Not ComboBoxCW3rdDirection.Text.Equals(LIST_ITEM_OFF) And CheckBoxCW3rdLastPhase.Checked = False Then
            ' Example: CW 1st to 3rd set, 4th to 7th OFF, 3rd last-phase box unchecked. The 7/6,
            ' 6/5 and 5/4 tests fail on their second term, this 4/3 test matches, and 1 is added.
            LastPhase_ValidCheck = LastPhase_ValidCheck + 1
        ElseIf ComboBoxCW3rdDirection.Text.Equals(LIST_ITEM_OFF) And Not ComboBoxCW2ndDirection.Text.Equals(LIST_ITEM_OFF) And CheckBoxCW2ndLastPhase.Checked = False Then
            LastPhase_ValidCheck = LastPhase_ValidCheck + 1
        ElseIf ComboBoxCW2ndDirection.Text.Equals(LIST_ITEM_OFF) And Not ComboBoxCW1stDirection.Text.Equals(LIST_ITEM_OFF) And CheckBoxCW1stLastPhase.Checked = False Then
            LastPhase_ValidCheck = LastPhase_ValidCheck + 1
        End If

        '
        ' CCW check
        '
        If ComboBoxCCW7thDirection.Text.Equals(LIST_ITEM_OFF) And Not ComboBoxCCW6thDirection.Text.Equals(LIST_ITEM_OFF) And CheckBoxCCW6thLastPhase.Checked = False Then
            ' CCW adds 2 rather than 1, so the sum still shows which sequence failed when both do.
            LastPhase_ValidCheck = LastPhase_ValidCheck + 2
        ElseIf ComboBoxCCW6thDirection.Text.Equals(LIST_ITEM_OFF) And Not ComboBoxCCW5thDirection.Text.Equals(LIST_ITEM_OFF) And CheckBoxCCW5thLastPhase.Checked = False Then
            LastPhase_ValidCheck = LastPhase_ValidCheck + 2
        ElseIf ComboBoxCCW5thDirection.Text.Equals(LIST_ITEM_OFF) And Not ComboBoxCCW4thDirection.Text.Equals(LIST_ITEM_OFF) And CheckBoxCCW4thLastPhase.Checked = False Then
            LastPhase_ValidCheck = LastPhase_ValidCheck + 2
        ElseIf ComboBoxCCW4thDirection.Text.Equals(LIST_ITEM_OFF) And Not ComboBoxCCW3rdDirection.Text.Equals(LIST_ITEM_OFF) And CheckBoxCCW3rdLastPhase.Checked = False Then
            LastPhase_ValidCheck = LastPhase_ValidCheck + 2
        ElseIf ComboBoxCCW3rdDirection.Text.Equals(LIST_ITEM_OFF) And Not ComboBoxCCW2ndDirection.Text.Equals(LIST_ITEM_OFF) And CheckBoxCCW2ndLastPhase.Checked = False Then
            LastPhase_ValidCheck = LastPhase_ValidCheck + 2
        ElseIf ComboBoxCCW2ndDirection.Text.Equals(LIST_ITEM_OFF) And Not ComboBoxCCW1stDirection.Text.Equals(LIST_ITEM_OFF) And CheckBoxCCW1stLastPhase.Checked = False Then
            LastPhase_ValidCheck = LastPhase_ValidCheck + 2
        End If

    End Function

    ''' <summary>
    ''' Sends message 11 with a zero wParam to the control's window. EndControlUpdate sends the same
    ''' message with wParam 1, so each call here needs a matching end call. Reading control.Handle
    ''' creates the window handle if the control has none yet, and HandleRef keeps the control alive
    ''' for the duration of the call.
    ''' </summary>
    Public Shared Sub BeginControlUpdate(ByVal control As Control)
        Dim handle As HandleRef
        handle = New HandleRef(control, control.Handle)
        SendMessage(handle, 11, IntPtr.Zero, IntPtr.Zero)
    End Sub

    ''' <summary>
    ''' Unlike the begin call, this also invalidates the control, so changes made while drawing was
    ''' stopped get painted.
    ''' </summary>
    Public Shared Sub EndControlUpdate(ByVal control As Control)
        Dim handle As HandleRef
        ' Create a new Handle Reference based on the control handle
        handle = New HandleRef(control, control.Handle)
        ' Restart the control's drawing functionality
        SendMessage(handle, 11, New IntPtr(1), IntPtr.Zero)
        ' Force the control to redraw so any changes are seen
        control.Invalidate()
    End Sub

    ''' <summary>
    ''' Stops drawing on the five common combo boxes and on the one phase page currently shown.
    ''' TabControlCW index 0 selects the CW pages, and any other index selects CCW. Phase indexes 0
    ''' to 5 map to the 1st to 6th page. Any other value, including -1 when no tab is selected,
    ''' falls to the 7th.
    ''' </summary>
    Private Sub BeginControlUpdateDo()
        Dim i As Integer = 0
        Dim iTabIndex As Integer = 0

        BeginControlUpdate(ComboBoxLighting)
        BeginControlUpdate(ComboBoxBuzzer)
        BeginControlUpdate(ComboBoxBrake)
        BeginControlUpdate(ComboBoxEnableRotation)
        BeginControlUpdate(ComboBoxIndication)

        ' Example: TabControlCW at 1 and TabControlCCWPhase at 2 stop drawing on CCW3rdPhase only.
        i = TabControlCW.SelectedIndex
        If i = 0 Then
            '
            ' CW
            '
            iTabIndex = TabControlCWPhase.SelectedIndex
            If iTabIndex = 0 Then
                BeginControlUpdate(CW1stPhase)
            ElseIf iTabIndex = 1 Then
                BeginControlUpdate(CW2ndPhase)
            ElseIf iTabIndex = 2 Then
                BeginControlUpdate(CW3rdPhase)
            ElseIf iTabIndex = 3 Then
                BeginControlUpdate(CW4thPhase)
            ElseIf iTabIndex = 4 Then
                BeginControlUpdate(CW5thPhase)
            ElseIf iTabIndex = 5 Then
                BeginControlUpdate(CW6thPhase)
            Else    ' Case 6
                BeginControlUpdate(CW7thPhase)
            End If
        Else
            '
            ' CCW
            '
            iTabIndex = TabControlCCWPhase.SelectedIndex
            If iTabIndex = 0 Then
                BeginControlUpdate(CCW1stPhase)
            ElseIf iTabIndex = 1 Then
                BeginControlUpdate(CCW2ndPhase)
            ElseIf iTabIndex = 2 Then
                BeginControlUpdate(CCW3rdPhase)
            ElseIf iTabIndex = 3 Then
                BeginControlUpdate(CCW4thPhase)
            ElseIf iTabIndex = 4 Then
                BeginControlUpdate(CCW5thPhase)
            ElseIf iTabIndex = 5 Then
                BeginControlUpdate(CCW6thPhase)
            Else    ' Case 6
                BeginControlUpdate(CCW7thPhase)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Mirrors BeginControlUpdateDo by re-reading the same SelectedIndex values. If the tabs
    ''' changed between the two calls, a different page is restarted and the page stopped earlier
    ''' keeps its drawing off.
    ''' </summary>
    Private Sub EndControlUpdateDo()
        Dim i As Integer = 0
        Dim iTabIndex As Integer = 0

        EndControlUpdate(ComboBoxLighting)
        EndControlUpdate(ComboBoxBuzzer)
        EndControlUpdate(ComboBoxBrake)
        EndControlUpdate(ComboBoxEnableRotation)
        EndControlUpdate(ComboBoxIndication)

        i = TabControlCW.SelectedIndex
        If i = 0 Then
            '
            ' CW
            '
            iTabIndex = TabControlCWPhase.SelectedIndex
            If iTabIndex = 0 Then
                EndControlUpdate(CW1stPhase)
            ElseIf iTabIndex = 1 Then
                EndControlUpdate(CW2ndPhase)
            ElseIf iTabIndex = 2 Then
                EndControlUpdate(CW3rdPhase)
            ElseIf iTabIndex = 3 Then
                EndControlUpdate(CW4thPhase)
            ElseIf iTabIndex = 4 Then
                EndControlUpdate(CW5thPhase)
            ElseIf iTabIndex = 5 Then
                EndControlUpdate(CW6thPhase)
            Else    ' Case 6
                EndControlUpdate(CW7thPhase)
            End If
        Else
            '
            ' CCW
            '
            iTabIndex = TabControlCCWPhase.SelectedIndex
            If iTabIndex = 0 Then
                EndControlUpdate(CCW1stPhase)
            ElseIf iTabIndex = 1 Then
                EndControlUpdate(CCW2ndPhase)
            ElseIf iTabIndex = 2 Then
                EndControlUpdate(CCW3rdPhase)
            ElseIf iTabIndex = 3 Then
                EndControlUpdate(CCW4thPhase)
            ElseIf iTabIndex = 4 Then
                EndControlUpdate(CCW5thPhase)
            ElseIf iTabIndex = 5 Then
                EndControlUpdate(CCW6thPhase)
            Else    ' Case 6
                EndControlUpdate(CCW7thPhase)
            End If
        End If

    End Sub


    ''' <summary>
    ''' Resets only the CW sequence; common settings and CCW keep their current values.
    ''' </summary>
    Private Sub ButtonForwardIniatialize_Click(ByVal sender As System.Object, _
                                                   ByVal e As System.EventArgs) _
                                            Handles ButtonForwardIniatialize.Click

        CWInitialize()

    End Sub

    ''' <summary>
    ''' Resets only the CCW sequence; common settings and CW keep their current values.
    ''' </summary>
    Private Sub ButtonReverseIniatialize_Click(ByVal sender As System.Object, _
                                                   ByVal e As System.EventArgs) _
                                            Handles ButtonReverseIniatialize.Click

        CCWInitialize()

    End Sub

    ''' <summary>
    ''' Resets everything in a fixed order: common settings first, then CW, then CCW.
    ''' </summary>
    Private Sub ButtonIniatialize_Click(sender As System.Object, e As System.EventArgs) Handles ButtonIniatialize.Click

        ' While G_strInitLighting is empty nothing is reset, so the button has no effect until
        ' that global has been filled.
        If G_strInitLighting.Equals("") Then
            Exit Sub
        End If

        CommonIniatialize()
        CWInitialize()
        CCWInitialize()

    End Sub

    ''' <summary>
    ''' Copies the initial globals into the common controls and recomputes the gear ratio display.
    ''' Each setting decodes its global code the same way: "AA" and "55" pick specific items, and
    ''' any other value picks the remaining default item. An exception stops the method at that
    ''' point, leaving the controls already set with their new values.
    ''' </summary>
    Sub CommonIniatialize()

        Dim cLib As CommonLib = New CommonLib
        Dim dNUDGearRationUserMin As Double = 0
        Dim dNUDGearRationUserMax As Double = 0

        cLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, "Start", String.Empty)

        Try

            '*******************************************************
            ' 照明
            '*******************************************************
            If "AA".Equals(G_strInitLighting) Then
                ComboBoxLighting.Text = LIST_ITEM_LIGHT_OFF
            ElseIf "55".Equals(G_strInitLighting) Then
                ComboBoxLighting.Text = LIST_ITEM_DIM
            Else
                ComboBoxLighting.Text = LIST_ITEM_BRIGHT
            End If

            '*******************************************************
            ' ブザー
            '*******************************************************
            If "AA".Equals(G_strInitBuzzer) Then
                ' Buzzer and brake have only two states, so "55" is treated like any other
                ' non-"AA" value and gives ON.
                ComboBoxBuzzer.Text = LIST_ITEM_OFF
            Else
                ComboBoxBuzzer.Text = LIST_ITEM_ON
            End If

            '*******************************************************
            ' ブレーキ
            '*******************************************************
            If "AA".Equals(G_strInitBrake) Then
                ComboBoxBrake.Text = LIST_ITEM_OFF
            Else
                ComboBoxBrake.Text = LIST_ITEM_ON
            End If

            '*******************************************************
            ' 回転禁止スイッチ
            '*******************************************************
            If "AA".Equals(G_strInitAllowed) Then
                ComboBoxEnableRotation.Text = LIST_ITEM_FWD
            ElseIf "55".Equals(G_strInitAllowed) Then
                ComboBoxEnableRotation.Text = LIST_ITEM_REV
            Else
                ComboBoxEnableRotation.Text = LIST_ITEM_FWDREV
            End If

            '*******************************************************
            ' ネジ残
            '*******************************************************
            If "AA".Equals(G_strInitScrew) Then
                ComboBoxIndication.Text = LIST_ITEM_FWD
            ElseIf "55".Equals(G_strInitScrew) Then
                ComboBoxIndication.Text = LIST_ITEM_REV
            Else
                ComboBoxIndication.Text = LIST_ITEM_FWDREV
            End If

            '*******************************************************
            ' 変速比
            '*******************************************************

            ' 最小値に一度0を入れないと変な数字になる
            dNUDGearRationUserMin = Convert.ToDouble(NumericUpDownGearRationUser.Minimum)
            ' The saved Minimum is put back only after Value has been set. NumericUpDown throws
            ' when Value falls outside Minimum and Maximum, and that would end in the Catch block.
            NumericUpDownGearRationUser.Minimum = 0
            ' 最小値を入れないと想定外の動作になる
            NumericUpDownGearRationUser.Value = 0

            ' Both initial ratios are stored scaled by 100. Example: total 1250 and user 200 give
            ' 12.5 * 2 = 25, which is then rounded to two places by CommonLib.ToHalfAdjust.
            G_dGearRation = G_dInitTotalGearRation / 100 * (G_dInitUserGearRation / 100)
            G_dGearRation = CommonLib.ToHalfAdjust(G_dGearRation, 2)
            G_dGearRationOld = G_dGearRation

            ' A stored ratio of 0 is shown as "-" instead of 0.00; any other value is shown with
            ' two decimals. The same rule is used for the second planetary, head and total ratios.
            If G_dGearRationPlanetaryOld = 0 Then
                TextBoxPlanetary.Text = "-"
            Else
                TextBoxPlanetary.Text = G_dGearRationPlanetaryOld.ToString("F2")
            End If

            If G_dGearRationPlanetary2Old = 0 Then
                TextBoxPlanetary2.Text = "-"
            Else
                TextBoxPlanetary2.Text = G_dGearRationPlanetary2Old.ToString("F2")
            End If

            If G_dGearRationHeadOld = 0 Then
                TextBoxGearRationHead.Text = "-"
            Else
                TextBoxGearRationHead.Text = G_dGearRationHeadOld.ToString("F2")
            End If

            ' The original Maximum is saved before the range is widened to 0 through 99999, so the
            ' scaled user ratio can be assigned whatever the control's own limits are.
            dNUDGearRationUserMax = Convert.ToDouble(NumericUpDownGearRationUser.Maximum)
            ' 面倒だが、一度変な最大値を入れてから本来の最大値を設定しないと表示がうまくいかない
            NumericUpDownGearRationUser.Maximum = 99999
            ' Example: G_dInitUserGearRation 150 sets Value to 1.5.
            NumericUpDownGearRationUser.Value = System.Convert.ToDecimal(G_dInitUserGearRation / 100)
            ' 時々画面が未表示になることがあったので、Refresh実施
            NumericUpDownGearRationUser.Refresh()
            ' Read back from the control after assignment, so the stored value matches what the
            ' control holds.
            G_dGearRationUserOld = Convert.ToDouble(NumericUpDownGearRationUser.Value)


            ' もとに戻す
            NumericUpDownGearRationUser.Minimum = CDec(dNUDGearRationUserMin)
            ' Minimum is restored before Maximum, and both after Value, so the control ends with
            ' its original range again.
            NumericUpDownGearRationUser.Maximum = CDec(dNUDGearRationUserMax)

            ' This shows G_dTotalGearRation, not the G_dGearRation value computed above.
            If G_dTotalGearRation = 0 Then
                TextBoxGearRation.Text = "-"
            Else
                TextBoxGearRation.Text = G_dTotalGearRation.ToString("F2")
            End If

            '*******************************************************
            ' 再起動遅延時間
            '*******************************************************
            NumericUpDownRetriggerDelay.Value = Convert.ToDecimal(G_dInitRestartDelayOK / 1000)
            ' 時々画面が未表示になることがあったので、Refresh実施
            NumericUpDownRetriggerDelay.Refresh()

            '*******************************************************
            ' 停止時エラーによる再起動遅延時間
            '*******************************************************
            NumericUpDownRetriggerDelayNOK.Value = Convert.ToDecimal(G_dInitRestartDelayNOK / 1000)
            ' 時々画面が未表示になることがあったので、Refresh実施
            NumericUpDownRetriggerDelayNOK.Refresh()

            ' Both restart delays above are divided by 1000 before being shown, so 1500 becomes
            ' 1.5. A result outside a control's range throws and goes to the Catch block.
            ' NumericUpDownGearRation_Update runs last, after every control above holds its
            ' initial value.
            NumericUpDownGearRation_Update()

        Catch ex As Exception
            ' The user sees the message first, and then ex.Message is logged under the method
            ' name. Controls changed before the failure are not reverted.
            MessageBox.Show(My.Resources.MSG_ERR_REFLECT, My.Resources.MSG_TITLE, _
                            MessageBoxButtons.OK)
            cLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
            Exit Sub
        End Try

    End Sub

End Class
