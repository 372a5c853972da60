Imports System.Reflection

''' <summary>The editing rules of the forward and reverse tabs and the checks before a write.</summary>
Public Class EditingTests

    ''' <summary>
    ''' Raises the protected OnLeave by reflection, which runs the field's leave handling as if
    ''' focus moved away; ToolTests also uses it.
    ''' </summary>
    Friend Shared Sub LeaveField(c As Control)
        GetType(Control).GetMethod("OnLeave", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Private Shared Function KeyIsKeptOut(box As TextBox, key As Char) As Boolean
        ' The form's KeyPress handler rejects a character by setting Handled, which this returns.
        Dim e As New KeyPressEventArgs(key)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {e})
        Return e.Handled
    End Function

    ''' <summary>Gives an angle or time field a condition and a range and step of its own.</summary>
    Private Shared Function ConditionField(cbo As ComboBox, strCondition As String, nud As NumericUpDown, dStep As Decimal) As NumericUpDown
        ' Sets the condition first, so the field is treated as an angle or time field.
        cbo.Text = strCondition
        ' The maximum is raised to 1000 so that the test values fit, and the increment gives the
        ' step that rounding uses.
        nud.Maximum = 1000
        nud.Increment = dStep
        Return nud
    End Function

    <Fact>
    Public Sub TypedReverseTimeIsRoundedToItsStepAndKeptForTheWrite()
        Ui.Run(Sub()
                   Dim f = MainForm()
                   Dim nud = ConditionField(f.ComboBoxPreConditionRe, f.LIST_ITEM_TIME, f.NumericPrePhaseSRe, 0.5D)
                   ' 2.3 with a step of 0.5 is 4.6 steps, which rounds to 5 steps, or 2.5.
                   nud.Value = 2.3D
                   LeaveField(nud)
                   Assert.Equal(2.5D, nud.Value)
                   ' The rounded value, not the typed one, is what is stored for the write.
                   Assert.Equal(2.5, UserMode.G_dTimePhaseCCW)
               End Sub)
    End Sub

    <Fact>
    Public Sub TypedForwardLooseAngleIsKeptAsAnAngle()
        Ui.Run(Sub()
                   Dim f = MainForm()
                   Dim nud = ConditionField(f.ComboBoxLooseConditionFw, f.LIST_ITEM_ANGLE, f.NumericLooseSFw, 5D)
                   ' 93 with a step of 5 is 18.6 steps, which rounds to 19 steps, or 95.
                   nud.Value = 93
                   LeaveField(nud)
                   Assert.Equal(95D, nud.Value)
                   Assert.Equal(95UI, UserMode.G_uiAngleLooseCW)
               End Sub)
    End Sub

    <Fact>
    Public Sub ReverseWorkableMinimumAboveTheLimitIsLowered()
        Ui.Run(Sub()
                   Dim f = MainForm()
                   ' The maxima are raised so that 8 can be entered at all.
                   f.NumericWorkableMinRe.Maximum = 60
                   f.NumericWorkableLimitTimeRe.Maximum = 60
                   f.NumericWorkableLimitTimeRe.Value = 5
                   ' A minimum of 8 above the limit of 5 is pulled down to the limit when the
                   ' field is left.
                   f.NumericWorkableMinRe.Value = 8
                   LeaveField(f.NumericWorkableMinRe)
                   Assert.Equal(5D, f.NumericWorkableMinRe.Value)
                   Assert.Equal(5.0, UserMode.G_dWorkabletimeMinCCW)
               End Sub)
    End Sub

    <Fact>
    Public Sub LooseModeTurnsTheForwardTorqueAndPrePhaseOff()
        Ui.Run(Sub()
                   Dim f = MainForm()
                   ' The shared after-loose flags are set before the handler is called, because
                   ' the handler reads them.
                   UserMode.G_strAfterlooseValid = "AA"
                   UserMode.G_strAfterlooseConditionValid = "55"
                   f.RadioButtonControlModeStopLooseFw_Checked()
                   Assert.False(f.NumericTorqueFw.Enabled)
                   Assert.False(f.CheckBoxPrePhaseFw.Enabled)
                   Assert.True(f.ComboBoxLooseConditionFw.Enabled)
                   ' In loose mode the condition list offers only the angle.
                   Assert.Equal({f.LIST_ITEM_ANGLE}, f.ComboBoxLooseConditionFw.Items.Cast(Of String)())

                   ' A tool without after-loose turns the loose fields off in every mode.
                   UserMode.G_strAfterlooseValid = "66"
                   f.RadioButtonControlModeStopLooseFw_Checked()
                   Assert.False(f.ComboBoxLooseConditionFw.Enabled)
                   Assert.False(f.NumericLooseSFw.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub NonPrintableKeysAreKeptOutOfToolAndControlNumbers()
        Ui.Run(Sub()
                   Dim f = MainForm()
                   Assert.True(KeyIsKeptOut(f.TextBoxTool, ControlChars.Tab))
                   Assert.False(KeyIsKeptOut(f.TextBoxTool, "A"c))
                   Assert.True(KeyIsKeptOut(f.TextBoxControl, ControlChars.Cr))
                   ' Backspace must pass so that typing can still be corrected; tab and carriage
                   ' return are refused.
                   Assert.False(KeyIsKeptOut(f.TextBoxControl, ControlChars.Back))
               End Sub)
    End Sub

    <Fact>
    Public Sub ZeroTorqueStopsTheWriteBeforeAnyExchange()
        ToolStandIn.Control("reset", "mode silent")
        Dim expected As String = Nothing
        Try
            Dim texts = Dialogs.Run(Sub()
                                        Dim f = MainForm()
                                        f.NumericTorqueRe.Value = 0
                                        f.ButtonWritesettings.PerformClick()
                                        expected = NewCalsaFen.My.Resources.MSG_ERR_INVALID_DATA
                                    End Sub)
            Assert.Equal({expected}, texts)
        Finally
            ' Reset in Finally, so the silent mode never carries over into later tests, even when
            ' an assert fails.
            ToolStandIn.Reset()
        End Try
    End Sub

    <Fact>
    Public Sub MalformedSerialNumberIsNotSent()
        ToolStandIn.Control("reset", "mode silent")
        Dim expected As String = Nothing
        Try
            Dim texts = Dialogs.Run(Sub()
                                        Dim f = MainForm()
                                        ' The button is shown as it is for a tool without a
                                        ' serial.
                                        f.ButtonWritesereal.Visible = True
                                        ' The month letter must be upper case.
                                        f.TextBoxID.Text = "24kAH1R002"
                                        f.ButtonWritesereal.PerformClick()
                                        expected = NewCalsaFen.My.Resources.MSG_ERR_SERIAL_NO_INVALID
                                    End Sub)
            Assert.Equal({expected}, texts)
        Finally
            ToolStandIn.Reset()
        End Try
    End Sub

    ''' <summary>Picks an item as the user does, which raises SelectionChangeCommitted.</summary>
    Private Shared Sub Choose(cbo As ComboBox, item As String)
        ' IndexOf returns -1 for an item not in the list, which clears the selection.
        cbo.SelectedIndex = cbo.Items.IndexOf(item)
        GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(cbo, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub TickingTheForwardPrePhaseSwitchesItsFields()
        ToolStandIn.Reset()
        Ui.Run(Sub()
                   Dim f = MainForm()
                   f.ButtonRestrieve.PerformClick()
                   f.CheckBoxPrePhaseFw.Checked = True
                   Assert.True(f.ComboBoxPreConditionFw.Enabled)
                   Assert.True(f.NumericPrePhaseSFw.Enabled)
                   f.CheckBoxPrePhaseFw.Checked = False
                   Assert.False(f.ComboBoxPreConditionFw.Enabled)
                   Assert.False(f.NumericPrePhaseSFw.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub ChosenLooseningModeSwitchesTheFieldsOfItsTab()
        ToolStandIn.Reset()
        Ui.Run(Sub()
                   Dim f = MainForm()
                   f.ButtonRestrieve.PerformClick()
                   ' Choosing loose mode on the forward tab enables its loose fields and disables
                   ' its torque.
                   Choose(f.ComboBoxControlModeFw, f.LIST_ITEM_CW_MODE_LOOSE)
                   Assert.True(f.ComboBoxLooseConditionFw.Enabled)
                   Assert.True(f.NumericLooseSFw.Enabled)
                   Assert.False(f.NumericTorqueFw.Enabled)
                   ' The reverse tab follows the same rule on its own fields.
                   Choose(f.ComboBoxControlModeRe, f.LIST_ITEM_CCW_MODE_LOOSE)
                   Assert.True(f.ComboBoxLooseConditionRe.Enabled)
                   Assert.False(f.NumericTorqueRe.Enabled)
               End Sub)
    End Sub

End Class
