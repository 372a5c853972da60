' Manages the per-step settings of this form: two sequences, CW and CCW, each with seven steps.
' Wait-condition combos enable or disable the matching wait value and OK-indication controls.
' Clicks on wait values and changes to last-phase boxes repaint the CW or CCW view through
' ViewPaintCW or ViewPaintCCW. The rotation combo rebuilds the indication list, and the indication
' choice in turn enables either the CW or the CCW judgement check boxes. Speed changes write -1
' into that step's angle, time and current buffer entries and raise per-step G_ flags that other
' code reads. Checking a last-phase box sets the next step's direction to OFF and unchecks every
' later last-phase box.
Option Compare Text

Imports System.Reflection

Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

    ' definition of list items

    ' buffer

    ' Flags for speed change

    ' *************************************************************************
    ' OTHER
    ' *************************************************************************
    Private Sub ComboBoxCCW3rdWaitCondition_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxCCW3rdWaitCondition.SelectedValueChanged
        ' Each CCW wait-condition handler here (3rd to 7th) keeps the same three-way rule. OFF
        ' disables both the wait value and the OK-indication combo. SWITCH disables only the value
        ' and keeps the OK indication. Any other text enables both. The CommonLib instance is used
        ' only to log a caught exception.
        Dim objCL As New CommonLib

        Try
            ' String.Equals compares ordinally and case-sensitively, and Option Compare Text does
            ' not change that. The combo text must therefore match LIST_ITEM_OFF exactly,
            ' character for character.
            If (ComboBoxCCW3rdWaitCondition.Text.Equals(LIST_ITEM_OFF)) Then
                ' disable the elements
                NumericUpDownCCW3rdWaitCondition.Enabled = False
                ComboBoxCCW3rdOKIndicate.Enabled = False
            ElseIf (ComboBoxCCW3rdWaitCondition.Text.Equals(LIST_ITEM_SWITCH)) Then
                ' disable the elements
                NumericUpDownCCW3rdWaitCondition.Enabled = False
                ' enable the elements
                ComboBoxCCW3rdOKIndicate.Enabled = True
            Else
                ' enable the elements
                NumericUpDownCCW3rdWaitCondition.Enabled = True
                ComboBoxCCW3rdOKIndicate.Enabled = True
            End If

        Catch ex As Exception
            ' On any exception the user sees the convert-condition message, and the method name
            ' and exception message are logged. Execution then carries on to the repaint below.
            MessageBox.Show(My.Resources.MSG_ERR_CONVERT_CONDITION, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            objCL.OutputLog(MethodInfo.GetCurrentMethod.Name, ex.Message, String.Empty)
        End Try

        ' Placed after End Try so the CCW view is repainted whether or not the enable logic threw.
        ViewPaintCCW()
    End Sub

    ''' <summary>
    ''' Same OFF / SWITCH / other rule as the 3rd-step handler, applied to the 4th CCW step's value
    ''' and OK-indication controls.
    ''' </summary>
    Private Sub ComboBoxCCW4thWaitCondition_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxCCW4thWaitCondition.SelectedValueChanged
        Dim objCL As New CommonLib

        Try
            If (ComboBoxCCW4thWaitCondition.Text.Equals(LIST_ITEM_OFF)) Then
                ' disable the elements
                NumericUpDownCCW4thWaitCondition.Enabled = False
                ComboBoxCCW4thOKIndicate.Enabled = False
            ElseIf (ComboBoxCCW4thWaitCondition.Text.Equals(LIST_ITEM_SWITCH)) Then
                ' disable the elements
                NumericUpDownCCW4thWaitCondition.Enabled = False
                ' enable the elements
                ComboBoxCCW4thOKIndicate.Enabled = True
            Else
                ' enable the elements
                NumericUpDownCCW4thWaitCondition.Enabled = True
                ComboBoxCCW4thOKIndicate.Enabled = True
            End If
        Catch ex As Exception
            MessageBox.Show(My.Resources.MSG_ERR_CONVERT_CONDITION, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            objCL.OutputLog(MethodInfo.GetCurrentMethod.Name, ex.Message, String.Empty)
        End Try

        ViewPaintCCW()

    End Sub

    ''' <summary>
    ''' Same rule as the 3rd-step handler, for the 5th CCW step.
    ''' </summary>
    Private Sub ComboBoxCCW5thWaitCondition_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxCCW5thWaitCondition.SelectedValueChanged
        Dim objCL As New CommonLib

        Try
            If (ComboBoxCCW5thWaitCondition.Text.Equals(LIST_ITEM_OFF)) Then
                ' disable the elements
                NumericUpDownCCW5thWaitCondition.Enabled = False
                ComboBoxCCW5thOKIndicate.Enabled = False
            ElseIf (ComboBoxCCW5thWaitCondition.Text.Equals(LIST_ITEM_SWITCH)) Then
                ' disable the elements
                NumericUpDownCCW5thWaitCondition.Enabled = False
                ' enable the elements
                ComboBoxCCW5thOKIndicate.Enabled = True
            Else
                ' enable the elements
                NumericUpDownCCW5thWaitCondition.Enabled = True
                ComboBoxCCW5thOKIndicate.Enabled = True
            End If
        Catch ex As Exception
            MessageBox.Show(My.Resources.MSG_ERR_CONVERT_CONDITION, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            objCL.OutputLog(MethodInfo.GetCurrentMethod.Name, ex.Message, String.Empty)
        End Try

        ViewPaintCCW()

    End Sub

    ''' <summary>
    ''' Same rule as the 3rd-step handler, for the 6th CCW step.
    ''' </summary>
    Private Sub ComboBoxCCW6thWaitCondition_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxCCW6thWaitCondition.SelectedValueChanged
        Dim objCL As New CommonLib

        Try
            If (ComboBoxCCW6thWaitCondition.Text.Equals(LIST_ITEM_OFF)) Then
                ' disable the elements
                NumericUpDownCCW6thWaitCondition.Enabled = False
                ComboBoxCCW6thOKIndicate.Enabled = False
            ElseIf (ComboBoxCCW6thWaitCondition.Text.Equals(LIST_ITEM_SWITCH)) Then
                ' disable the elements
                NumericUpDownCCW6thWaitCondition.Enabled = False
                ' enable the elements
                ComboBoxCCW6thOKIndicate.Enabled = True
            Else
                ' enable the elements
                NumericUpDownCCW6thWaitCondition.Enabled = True
                ComboBoxCCW6thOKIndicate.Enabled = True
            End If
        Catch ex As Exception
            MessageBox.Show(My.Resources.MSG_ERR_CONVERT_CONDITION, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            objCL.OutputLog(MethodInfo.GetCurrentMethod.Name, ex.Message, String.Empty)
        End Try

        ViewPaintCCW()

    End Sub

    ''' <summary>
    ''' Same rule as the 3rd-step handler, for the 7th CCW step.
    ''' </summary>
    Private Sub ComboBoxCCW7thWaitCondition_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxCCW7thWaitCondition.SelectedValueChanged
        Dim objCL As New CommonLib

        Try
            If (ComboBoxCCW7thWaitCondition.Text.Equals(LIST_ITEM_OFF)) Then
                ' disable the elements
                NumericUpDownCCW7thWaitCondition.Enabled = False
                ComboBoxCCW7thOKIndicate.Enabled = False
            ElseIf (ComboBoxCCW7thWaitCondition.Text.Equals(LIST_ITEM_SWITCH)) Then
                ' disable the elements
                NumericUpDownCCW7thWaitCondition.Enabled = False
                ' enable the elements
                ComboBoxCCW7thOKIndicate.Enabled = True
            Else
                ' enable the elements
                NumericUpDownCCW7thWaitCondition.Enabled = True
                ComboBoxCCW7thOKIndicate.Enabled = True
            End If
        Catch ex As Exception
            MessageBox.Show(My.Resources.MSG_ERR_CONVERT_CONDITION, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            objCL.OutputLog(MethodInfo.GetCurrentMethod.Name, ex.Message, String.Empty)
        End Try
        ' The repaint runs after the Try block, as in the other wait-condition handlers, so a
        ' logged exception still leaves the CCW view redrawn.
        ViewPaintCCW()
    End Sub

    ''' <summary>
    ''' Only the Click event is hooked, so the CW view is repainted when this wait value control is
    ''' clicked. Each CW wait value handler from 1st to 7th does the same and nothing else.
    ''' </summary>
    Private Sub NumericUpDownCW1stWaitCondition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownCW1stWaitCondition.Click
        ViewPaintCW()
    End Sub

    Private Sub NumericUpDownCW2ndWaitCondition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownCW2ndWaitCondition.Click
        ViewPaintCW()
    End Sub

    Private Sub NumericUpDownCW3rdWaitCondition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownCW3rdWaitCondition.Click
        ViewPaintCW()
    End Sub

    Private Sub NumericUpDownCW4thWaitCondition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownCW4thWaitCondition.Click
        ViewPaintCW()
    End Sub

    Private Sub NumericUpDownCW5thWaitCondition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownCW5thWaitCondition.Click
        ViewPaintCW()
    End Sub

    Private Sub NumericUpDownCW6thWaitCondition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownCW6thWaitCondition.Click
        ViewPaintCW()
    End Sub

    Private Sub NumericUpDownCW7thWaitCondition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownCW7thWaitCondition.Click
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' CCW counterpart of the CW click handlers; each of the seven repaints only the CCW view.
    ''' </summary>
    Private Sub NumericUpDownCCW1stWaitCondition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownCCW1stWaitCondition.Click
        ViewPaintCCW()
    End Sub

    Private Sub NumericUpDownCCW2ndWaitCondition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownCCW2ndWaitCondition.Click
        ViewPaintCCW()
    End Sub

    Private Sub NumericUpDownCCW3rdWaitCondition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownCCW3rdWaitCondition.Click
        ViewPaintCCW()
    End Sub

    Private Sub NumericUpDownCCW4thWaitCondition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownCCW4thWaitCondition.Click
        ViewPaintCCW()
    End Sub

    Private Sub NumericUpDownCCW5thWaitCondition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownCCW5thWaitCondition.Click
        ViewPaintCCW()
    End Sub

    Private Sub NumericUpDownCCW6thWaitCondition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownCCW6thWaitCondition.Click
        ViewPaintCCW()
    End Sub

    Private Sub NumericUpDownCCW7thWaitCondition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownCCW7thWaitCondition.Click
        ViewPaintCCW()
    End Sub


    ''' <summary>
    ''' Chooses which directions the indication list offers and which direction tab pages are
    ''' usable, based on the rotation setting. FWDREV offers all three indications and enables both
    ''' tabs. FWD or REV narrows the list to that one item, forces it as the indication and disables
    ''' the other tab.
    ''' </summary>
    Private Sub ComboBoxEnableRotation_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxEnableRotation.SelectedValueChanged
        Dim strIndication As String = String.Empty

        ' busy
        If (ComboBoxEnableRotation.Enabled = False) Then
            Return
        End If

        ' The three checks are independent Ifs. Text that matches none of them leaves the list and
        ' tab pages as they were, but still refreshes the form.
        If (ComboBoxEnableRotation.Text.Equals(LIST_ITEM_FWDREV)) Then
            ' The current indication is saved before Items.Clear, which can drop the shown text.
            ' Restoring it afterwards keeps the user's earlier choice when all three options are
            ' offered again.
            strIndication = ComboBoxIndication.Text
            ComboBoxIndication.Items.Clear()
            ComboBoxIndication.Items.Add(LIST_ITEM_FWDREV)
            ComboBoxIndication.Items.Add(LIST_ITEM_FWD)
            ComboBoxIndication.Items.Add(LIST_ITEM_REV)
            ' Assigning Text can change the selection and raise ComboBoxIndication's
            ' SelectedValueChanged. That runs ComboBoxOKNOKIndication_SelectedValueChanged, which
            ' re-enables the judgement boxes for the restored value.
            ComboBoxIndication.Text = strIndication
            TabPageForward.Enabled = True
            TabPageReverse.Enabled = True
        End If

        ' With forward only, the indication is forced to FWD because it is the single remaining
        ' item. That assignment can in turn disable the CCW judgement boxes through the indication
        ' handler.
        If (ComboBoxEnableRotation.Text.Equals(LIST_ITEM_FWD)) Then
            ComboBoxIndication.Items.Clear()
            ComboBoxIndication.Items.Add(LIST_ITEM_FWD)
            ComboBoxIndication.Text = LIST_ITEM_FWD
            TabPageForward.Enabled = True
            TabPageReverse.Enabled = False
        End If

        ' Mirror of the FWD branch: only REV is offered and forced, and the forward tab page is
        ' disabled.
        If (ComboBoxEnableRotation.Text.Equals(LIST_ITEM_REV)) Then
            ComboBoxIndication.Items.Clear()
            ComboBoxIndication.Items.Add(LIST_ITEM_REV)
            ComboBoxIndication.Text = LIST_ITEM_REV
            TabPageForward.Enabled = False
            TabPageReverse.Enabled = True
        End If

        ' Refresh invalidates the form and redraws it at once, so the enabled state of the tabs
        ' shows immediately.
        Refresh()

    End Sub

    ''' <summary>
    ''' Maps the indication choice onto the 14 judgement check boxes. FWDREV enables all of them,
    ''' FWD enables the seven CW boxes and disables the seven CCW ones, and REV does the opposite.
    ''' Only Enabled is touched; each box's Checked state stays as it was.
    ''' </summary>
    Private Sub ComboBoxOKNOKIndication_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxIndication.SelectedValueChanged
        ' busy ?
        If (ComboBoxIndication.Enabled = False) Then
            Return
        End If

        ' As in the rotation handler, these are separate Ifs. Text matching none of the three
        ' constants leaves every judgement box unchanged.
        If (ComboBoxIndication.Text.Equals(LIST_ITEM_FWDREV)) Then
            CheckBoxCW1stJudgement.Enabled = True
            CheckBoxCW2ndJudgement.Enabled = True
            CheckBoxCW3rdJudgement.Enabled = True
            CheckBoxCW4thJudgement.Enabled = True
            CheckBoxCW5thJudgement.Enabled = True
            CheckBoxCW6thJudgement.Enabled = True
            CheckBoxCW7thJudgement.Enabled = True
            CheckBoxCCW1stJudgement.Enabled = True
            CheckBoxCCW2ndJudgement.Enabled = True
            CheckBoxCCW3rdJudgement.Enabled = True
            CheckBoxCCW4thJudgement.Enabled = True
            CheckBoxCCW5thJudgement.Enabled = True
            CheckBoxCCW6thJudgement.Enabled = True
            CheckBoxCCW7thJudgement.Enabled = True
        End If

        If (ComboBoxIndication.Text.Equals(LIST_ITEM_FWD)) Then
            CheckBoxCW1stJudgement.Enabled = True
            CheckBoxCW2ndJudgement.Enabled = True
            CheckBoxCW3rdJudgement.Enabled = True
            CheckBoxCW4thJudgement.Enabled = True
            CheckBoxCW5thJudgement.Enabled = True
            CheckBoxCW6thJudgement.Enabled = True
            CheckBoxCW7thJudgement.Enabled = True
            CheckBoxCCW1stJudgement.Enabled = False
            CheckBoxCCW2ndJudgement.Enabled = False
            CheckBoxCCW3rdJudgement.Enabled = False
            CheckBoxCCW4thJudgement.Enabled = False
            CheckBoxCCW5thJudgement.Enabled = False
            CheckBoxCCW6thJudgement.Enabled = False
            CheckBoxCCW7thJudgement.Enabled = False
        End If

        If (ComboBoxIndication.Text.Equals(LIST_ITEM_REV)) Then
            CheckBoxCW1stJudgement.Enabled = False
            CheckBoxCW2ndJudgement.Enabled = False
            CheckBoxCW3rdJudgement.Enabled = False
            CheckBoxCW4thJudgement.Enabled = False
            CheckBoxCW5thJudgement.Enabled = False
            CheckBoxCW6thJudgement.Enabled = False
            CheckBoxCW7thJudgement.Enabled = False
            CheckBoxCCW1stJudgement.Enabled = True
            CheckBoxCCW2ndJudgement.Enabled = True
            CheckBoxCCW3rdJudgement.Enabled = True
            CheckBoxCCW4thJudgement.Enabled = True
            CheckBoxCCW5thJudgement.Enabled = True
            CheckBoxCCW6thJudgement.Enabled = True
            CheckBoxCCW7thJudgement.Enabled = True
        End If

        ' Redraws the form so the enabled state of the judgement boxes updates at once.
        Refresh()

    End Sub

    ''' <summary>
    ''' Lets through printable ASCII, codes 32 to 126, plus backspace (8). Any other key character
    ''' is marked Handled and never reaches the text box. For example, 'A' (65) passes, while Enter
    ''' (13) and Escape (27) are swallowed.
    ''' </summary>
    Private Sub TextBoxTool_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxTool.KeyPress
        Dim iCharCode As Integer

        ' Asc maps the character to its code, and the range test below is done on that number.
        iCharCode = Asc(e.KeyChar)
        If iCharCode < 32 Or iCharCode > 126 Then
            If iCharCode <> 8 Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same character filter as TextBoxTool_KeyPress, applied to the control text box.
    ''' </summary>
    Private Sub TextBoxControl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxControl.KeyPress
        Dim iCharCode As Integer

        iCharCode = Asc(e.KeyChar)
        If iCharCode < 32 Or iCharCode > 126 Then
            If iCharCode <> 8 Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' A NumericUpDown's Text can be left blank after the user deletes it. When focus leaves, a
    ''' blank field is refilled with the control's Minimum so it never stays empty. Non-empty text
    ''' is left to the control's own handling.
    ''' </summary>
    Private Sub NumericUpDownRetriggerDelay_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownRetriggerDelay.Leave
        If (String.IsNullOrEmpty(NumericUpDownRetriggerDelay.Text)) Then
            NumericUpDownRetriggerDelay.Text = NumericUpDownRetriggerDelay.Minimum.ToString
        End If
    End Sub

    ''' <summary>
    ''' Same blank-to-Minimum rule as the retrigger delay field, for the NOK delay.
    ''' </summary>
    Private Sub NumericUpDownRetriggerDelayNOK_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownRetriggerDelayNOK.Leave
        If (String.IsNullOrEmpty(NumericUpDownRetriggerDelayNOK.Text)) Then
            NumericUpDownRetriggerDelayNOK.Text = NumericUpDownRetriggerDelayNOK.Minimum.ToString
        End If
    End Sub

    ''' <summary>
    ''' Shows the default instance of MaintenanceInfomation as a modal dialog centred over this
    ''' form. ShowDialog blocks this handler until that dialog closes.
    ''' </summary>
    Private Sub ButtonMaintenance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMaintenance.Click
        My.Forms.MaintenanceInfomation.StartPosition = FormStartPosition.CenterParent
        My.Forms.MaintenanceInfomation.ShowDialog()
    End Sub

    ''' <summary>
    ''' Handles a change of the user gear factor: it computes the factor times G_dTotalGearRation,
    ''' calls TextBoxTotalGearRation_Update, then stores the factor as the new old value.
    ''' </summary>
    Private Sub NumericUpDownGearRationUser_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownGearRationUser.ValueChanged
        Dim dblGearRatioRes As Double = 0

        ' ignore 0
        If (NumericUpDownGearRationUser.Value = 0) Then
            Return
        End If

        ' user value * rough configuration of gear ratio  
        dblGearRatioRes = G_dTotalGearRation * CDbl(NumericUpDownGearRationUser.Value)

        ' update Total Gear Ratio
        TextBoxTotalGearRation_Update()

        ' renew old value 
        G_dGearRationUserOld = CDbl(NumericUpDownGearRationUser.Value)

    End Sub

    ''' <summary>
    ''' Writes -1 into the 1st CW step's angle, time and current buffer slots and sets
    ''' G_bCW1stSpeedChange. Each of the 14 speed handlers does the same for its own step and
    ''' direction, and touches no other slot.
    ''' </summary>
    Private Sub NumericUpDownCW1stSpeed_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownCW1stSpeed.ValueChanged
        G_CWAngleBuf.i1stAngle = -1
        G_CWTimeBuf.d1stTime = -1
        G_CWCurrentBuf.d1stCurrent = -1
        G_bCW1stSpeedChange = True
    End Sub

    ''' <summary>
    ''' Same pattern for the 2nd CW step: its three buffer slots become -1 and its own change flag
    ''' is set.
    ''' </summary>
    Private Sub NumericUpDownCW2ndSpeed_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownCW2ndSpeed.ValueChanged
        G_CWAngleBuf.i2ndAngle = -1
        G_CWTimeBuf.d2ndTime = -1
        G_CWCurrentBuf.d2ndCurrent = -1
        G_bCW2ndSpeedChange = True
    End Sub

    Private Sub NumericUpDownCW3rdSpeed_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownCW3rdSpeed.ValueChanged
        G_CWAngleBuf.i3rdAngle = -1
        G_CWTimeBuf.d3rdTime = -1
        G_CWCurrentBuf.d3rdCurrent = -1
        G_bCW3rdSpeedChange = True
    End Sub

    Private Sub NumericUpDownCW4thSpeed_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownCW4thSpeed.ValueChanged
        G_CWAngleBuf.i4thAngle = -1
        G_CWTimeBuf.d4thTime = -1
        G_CWCurrentBuf.d4thCurrent = -1
        G_bCW4thSpeedChange = True
    End Sub

    Private Sub NumericUpDownCW5thSpeed_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownCW5thSpeed.ValueChanged
        G_CWAngleBuf.i5thAngle = -1
        G_CWTimeBuf.d5thTime = -1
        G_CWCurrentBuf.d5thCurrent = -1
        G_bCW5thSpeedChange = True
    End Sub

    Private Sub NumericUpDownCW6thSpeed_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownCW6thSpeed.ValueChanged
        G_CWAngleBuf.i6thAngle = -1
        G_CWTimeBuf.d6thTime = -1
        G_CWCurrentBuf.d6thCurrent = -1
        G_bCW6thSpeedChange = True
    End Sub

    Private Sub NumericUpDownCW7thSpeed_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownCW7thSpeed.ValueChanged
        G_CWAngleBuf.i7thAngle = -1
        G_CWTimeBuf.d7thTime = -1
        G_CWCurrentBuf.d7thCurrent = -1
        G_bCW7thSpeedChange = True
    End Sub

    ''' <summary>
    ''' CCW version: it uses the CCW angle, time and current buffers and the CCW flag, and leaves
    ''' every CW entry untouched.
    ''' </summary>
    Private Sub NumericUpDownCCW1stSpeed_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownCCW1stSpeed.ValueChanged
        G_CCWAngleBuf.i1stAngle = -1
        G_CCWTimeBuf.d1stTime = -1
        G_CCWCurrentBuf.d1stCurrent = -1
        G_bCCW1stSpeedChange = True
    End Sub

    Private Sub NumericUpDownCCW2ndSpeed_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownCCW2ndSpeed.ValueChanged
        G_CCWAngleBuf.i2ndAngle = -1
        G_CCWTimeBuf.d2ndTime = -1
        G_CCWCurrentBuf.d2ndCurrent = -1
        G_bCCW2ndSpeedChange = True
    End Sub

    Private Sub NumericUpDownCCW3rdSpeed_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownCCW3rdSpeed.ValueChanged
        G_CCWAngleBuf.i3rdAngle = -1
        G_CCWTimeBuf.d3rdTime = -1
        G_CCWCurrentBuf.d3rdCurrent = -1
        G_bCCW3rdSpeedChange = True
    End Sub

    Private Sub NumericUpDownCCW4thSpeed_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownCCW4thSpeed.ValueChanged
        G_CCWAngleBuf.i4thAngle = -1
        G_CCWTimeBuf.d4thTime = -1
        G_CCWCurrentBuf.d4thCurrent = -1
        G_bCCW4thSpeedChange = True
    End Sub

    Private Sub NumericUpDownCCW5thSpeed_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownCCW5thSpeed.ValueChanged
        G_CCWAngleBuf.i5thAngle = -1
        G_CCWTimeBuf.d5thTime = -1
        G_CCWCurrentBuf.d5thCurrent = -1
        G_bCCW5thSpeedChange = True
    End Sub

    Private Sub NumericUpDownCCW6thSpeed_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownCCW6thSpeed.ValueChanged
        G_CCWAngleBuf.i6thAngle = -1
        G_CCWTimeBuf.d6thTime = -1
        G_CCWCurrentBuf.d6thCurrent = -1
        G_bCCW6thSpeedChange = True
    End Sub

    Private Sub NumericUpDownCCW7thSpeed_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownCCW7thSpeed.ValueChanged
        G_CCWAngleBuf.i7thAngle = -1
        G_CCWTimeBuf.d7thTime = -1
        G_CCWCurrentBuf.d7thCurrent = -1
        G_bCCW7thSpeedChange = True
    End Sub

    ''' <summary>
    ''' Makes the 1st CW step the last one by setting the 2nd step's direction to OFF and unchecking
    ''' every later last-phase box. On both check and uncheck it then runs CheckBoxCWLastPhase and
    ''' repaints the CW view.
    ''' </summary>
    Private Sub CheckBoxCW1stLastPhase_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW1stLastPhase.CheckedChanged

        If (CheckBoxCW1stLastPhase.Checked = True) Then
            ' Setting the next step's direction to OFF is what stops the sequence after this step.
            ComboBoxCW2ndDirection.Text = LIST_ITEM_OFF
            ' clear check box which are subsequent
            CheckBoxCW2ndLastPhase.Checked = False
            CheckBoxCW3rdLastPhase.Checked = False
            CheckBoxCW4thLastPhase.Checked = False
            CheckBoxCW5thLastPhase.Checked = False
            CheckBoxCW6thLastPhase.Checked = False
            CheckBoxCW7thLastPhase.Checked = False
        Else
            If (ComboBoxCW1stWaitCondition.Text.Equals(LIST_ITEM_TIME)) Then
            End If
        End If

        ' Runs only after the later boxes have been cleared, so it sees the final set of checked
        ' last-phase boxes.
        CheckBoxCWLastPhase()
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' Same as the 1st-step handler, shifted by one: checking sets the 3rd direction to OFF and
    ''' clears the 3rd to 7th boxes.
    ''' </summary>
    Private Sub CheckBoxCW2ndLastPhase_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW2ndLastPhase.CheckedChanged
        If (CheckBoxCW2ndLastPhase.Checked = True) Then
            ComboBoxCW3rdDirection.Text = LIST_ITEM_OFF
            ' clear check box which are subsequent
            CheckBoxCW3rdLastPhase.Checked = False
            CheckBoxCW4thLastPhase.Checked = False
            CheckBoxCW5thLastPhase.Checked = False
            CheckBoxCW6thLastPhase.Checked = False
            CheckBoxCW7thLastPhase.Checked = False
        Else
            If (ComboBoxCW2ndWaitCondition.Text.Equals(LIST_ITEM_TIME)) Then
            End If
        End If

        CheckBoxCWLastPhase()
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' Checking sets the 4th direction to OFF and clears the 4th to 7th last-phase boxes.
    ''' </summary>
    Private Sub CheckBoxCW3rdLastPhase_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW3rdLastPhase.CheckedChanged
        If (CheckBoxCW3rdLastPhase.Checked = True) Then
            ComboBoxCW4thDirection.Text = LIST_ITEM_OFF
            ' clear check box which are subsequent
            CheckBoxCW4thLastPhase.Checked = False
            CheckBoxCW5thLastPhase.Checked = False
            CheckBoxCW6thLastPhase.Checked = False
            CheckBoxCW7thLastPhase.Checked = False
        Else
            If (ComboBoxCW3rdWaitCondition.Text.Equals(LIST_ITEM_TIME)) Then
            End If
        End If

        CheckBoxCWLastPhase()
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' Checking sets the 5th direction to OFF and clears the 5th to 7th last-phase boxes.
    ''' </summary>
    Private Sub CheckBoxCW4thLastPhase_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW4thLastPhase.CheckedChanged
        If (CheckBoxCW4thLastPhase.Checked = True) Then
            ComboBoxCW5thDirection.Text = LIST_ITEM_OFF
            ' clear check box which are subsequent
            CheckBoxCW5thLastPhase.Checked = False
            CheckBoxCW6thLastPhase.Checked = False
            CheckBoxCW7thLastPhase.Checked = False
        Else
            If (ComboBoxCW4thWaitCondition.Text.Equals(LIST_ITEM_TIME)) Then
            End If
        End If

        CheckBoxCWLastPhase()
        ViewPaintCW()

    End Sub

    ''' <summary>
    ''' Checking sets the 6th direction to OFF and clears the 6th and 7th last-phase boxes.
    ''' </summary>
    Private Sub CheckBoxCW5thLastPhase_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW5thLastPhase.CheckedChanged
        If (CheckBoxCW5thLastPhase.Checked = True) Then
            ComboBoxCW6thDirection.Text = LIST_ITEM_OFF
            ' clear check box which are subsequent
            CheckBoxCW6thLastPhase.Checked = False
            CheckBoxCW7thLastPhase.Checked = False
        Else
            If (ComboBoxCW5thWaitCondition.Text.Equals(LIST_ITEM_TIME)) Then
            End If
        End If

        CheckBoxCWLastPhase()
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' Checking sets the 7th direction to OFF and clears only the 7th last-phase box, since no
    ''' later step exists.
    ''' </summary>
    Private Sub CheckBoxCW6thLastPhase_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW6thLastPhase.CheckedChanged
        If (CheckBoxCW6thLastPhase.Checked = True) Then
            ComboBoxCW7thDirection.Text = LIST_ITEM_OFF
            CheckBoxCW7thLastPhase.Checked = False
        Else
            If (ComboBoxCW6thWaitCondition.Text.Equals(LIST_ITEM_TIME)) Then
            End If
        End If

        CheckBoxCWLastPhase()
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' Unlike the 1st to 6th handlers, this one calls only ViewPaintCW and not CheckBoxCWLastPhase.
    ''' </summary>
    Private Sub CheckBoxCW7thLastPhase_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW7thLastPhase.CheckedChanged
        If (CheckBoxCW7thLastPhase.Checked = True) Then

        Else
            If (ComboBoxCW7thWaitCondition.Text.Equals(LIST_ITEM_TIME)) Then
            End If
        End If

        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' Click is raised after the check box has already toggled, so a click that unchecks it is
    ''' undone at once by setting Checked back to True. CheckedChanged fires for both changes. Code
    ''' that sets Checked = False directly, as the earlier last-phase handlers do, does not go
    ''' through Click and does clear the box.
    ''' </summary>
    Private Sub CheckBoxCW7thLastPhase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW7thLastPhase.Click
        CheckBoxCW7thLastPhase.Checked = True
    End Sub

End Class
