Imports System.Reflection

''' <summary>Editing the phase settings on the main form.</summary>
Public Class EditingTests

    Friend Shared Sub LeaveField(c As Control)
        ' Control.OnLeave is protected; raising it through reflection makes a NumericUpDown commit
        ' its typed text, as leaving the field would.
        GetType(Control).GetMethod("OnLeave", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Sets the 1st CW condition type, then a range and step of its own for the field.</summary>
    Private Shared Function FirstCondition(f As RalsanexForm, strCondition As String, dStep As Decimal) As NumericUpDown
        f.ComboBoxCW1stCondition.Text = strCondition
        ' Maximum is raised to 1000 so the typed test values are not clipped by whatever range the
        ' condition type set.
        f.NumericUpDownCW1stCondition.Maximum = 1000
        f.NumericUpDownCW1stCondition.Increment = dStep
        Return f.NumericUpDownCW1stCondition
    End Function

    <Fact>
    Public Sub TypedTimeIsRoundedToItsStepAndKeptForTheWrite()
        Ui.Run(Sub()
                   Dim f = MainForm()
                   Dim nud = FirstCondition(f, f.LIST_ITEM_TIME, 0.5D)
                   ' Setting Text alone does not change Value; the LeaveField call below commits
                   ' it.
                   nud.Text = "7.3"
                   LeaveField(nud)
                   ' 7.3 is rounded to the nearest multiple of the 0.5 step, which is 7.5.
                   Assert.Equal(7.5D, nud.Value)
                   ' The rounded value, not the typed one, is what the time settings hold for the
                   ' write.
                   Assert.Equal(7.5, UserMode.G_TimeCW.d1stTime)
               End Sub)
    End Sub

    <Fact>
    Public Sub TypedAngleIsKeptAsAnAngle()
        Ui.Run(Sub()
                   Dim f = MainForm()
                   Dim nud = FirstCondition(f, f.LIST_ITEM_ANGLE, 5D)
                   nud.Text = "93"
                   LeaveField(nud)
                   ' 93 is rounded to the nearest multiple of the 5 step, which is 95. It is kept
                   ' as an unsigned whole angle, not as a time.
                   Assert.Equal(95D, nud.Value)
                   Assert.Equal(95UI, UserMode.G_AngleCW.ui1stAngle)
               End Sub)
    End Sub

    <Fact>
    Public Sub LastPhaseSwitchesTheFollowingPhasesOff()
        Ui.Run(Sub()
                   Dim f = MainForm()
                   ' The check box starts cleared, so setting it below is a real change that
                   ' raises its handler.
                   f.CheckBoxCW1stLastPhase.Checked = False
                   f.ComboBoxCW1stDirection.Text = f.LIST_ITEM_CW
                   f.ComboBoxCW2ndDirection.Text = f.LIST_ITEM_CW
                   Assert.True(f.NumericUpDownCW2ndSpeed.Enabled)

                   f.CheckBoxCW1stLastPhase.Checked = True

                   ' Checking "last phase" on the 1st phase sets the 2nd direction to Off and
                   ' disables the 2nd and later phases.
                   Assert.Equal(f.LIST_ITEM_OFF, f.ComboBoxCW2ndDirection.Text)
                   Assert.False(f.NumericUpDownCW2ndSpeed.Enabled)
                   Assert.False(f.ComboBoxCW3rdDirection.Enabled)
               End Sub)
    End Sub

End Class
