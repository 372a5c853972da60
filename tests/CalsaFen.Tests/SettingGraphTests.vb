Imports System.Reflection

''' <summary>The setting graph view opened from the main form.</summary>
Public Class SettingGraphTests

    Private Shared Function OpenView(f As RalsanexForm) As ShowSetting
        ' OnClick raises the button's Click directly through reflection, instead of calling
        ' PerformClick.
        GetType(Button).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.ButtonSettingGraph, {EventArgs.Empty})
        ' Pumping lets the new view be created and shown before it is looked up.
        Ui.Pump()
        ' Single throws if no view or more than one view is open, so it also checks that only one
        ' exists.
        Return Application.OpenForms.OfType(Of ShowSetting)().Single()
    End Function

    <Fact>
    Public Sub ViewShowsEachPhaseAsTheMainFormHoldsItAndClosesForANewOne()
        Ui.Run(Sub()
                   Dim f = MainForm()
                   ' Maximum is raised before Value because a NumericUpDown refuses a value above
                   ' its Maximum.
                   f.NumericUpDownCW3rdSpeed.Maximum = 3000
                   f.NumericUpDownCW3rdSpeed.Value = 1200
                   f.NumericUpDownCCW5thSpeed.Maximum = 3000
                   f.NumericUpDownCCW5thSpeed.Value = 800
                   f.ComboBoxCW3rdCondition.Text = f.LIST_ITEM_TIME

                   Dim view = OpenView(f)
                   ' The graph button is disabled while the view is open.
                   Assert.False(f.ButtonSettingGraph.Enabled)
                   Assert.Equal("1200", view.TextBoxFWSpeed3rd.Text)
                   ' The view shows the condition type followed by a colon.
                   Assert.Equal(f.LIST_ITEM_TIME & ":", view.TextBoxFWCondition3rd.Text)
                   Assert.Equal("800", view.TextBoxRESpeed5th.Text)
                   ' An unchanged phase shows the form's own condition type.
                   Assert.Equal(f.ComboBoxCCW5thCondition.Text & ":", view.TextBoxRECondition5th.Text)
                   Assert.NotNull(view.PictureBoxCW.Image)

                   view.Close()
                   Ui.Pump()
                   ' After the view closes and the messages are pumped, the button is enabled
                   ' again and a new view opens.
                   Assert.True(f.ButtonSettingGraph.Enabled)
                   OpenView(f).Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub OpenViewFollowsARoundedEditAndListsOnlyCheckedFailureConditions()
        Ui.Run(Sub()
                   Dim f = MainForm()
                   ' Only Over Time and Under Current are checked for the 2nd phase; these two
                   ' should fill the first two failure labels.
                   f.CheckBoxCW2ndClutch.Checked = False
                   f.CheckBoxCW2ndOverAngle.Checked = False
                   f.CheckBoxCW2ndUnderAngle.Checked = False
                   f.CheckBoxCW2ndOverTime.Checked = True
                   f.CheckBoxCW2ndUnderTime.Checked = False
                   f.CheckBoxCW2ndOverCurrent.Checked = False
                   f.CheckBoxCW2ndUnderCurrent.Checked = True
                   ' The view is opened before the edit, so the check below shows it follows later
                   ' changes.
                   Dim view = OpenView(f)

                   f.NumericUpDownCW2ndSpeed.Maximum = 3000
                   f.NumericUpDownCW2ndSpeed.Increment = 10
                   ' 1234 with a step of 10 is rounded to 1230 when the field is left.
                   f.NumericUpDownCW2ndSpeed.Value = 1234D
                   EditingTests.LeaveField(f.NumericUpDownCW2ndSpeed)

                   ' The already open view shows the rounded 1230, not 1234.
                   Assert.Equal("1230", view.TextBoxFWSpeed2nd.Text)
                   Assert.Equal(view.LIST_ITEM_OVER_TIME & ":", view.LabelCW2ndNOKCondition1.Text)
                   Assert.Equal(view.LIST_ITEM_UNDER_CURRENT & ":", view.LabelCW2ndNOKCondition2.Text)
                   ' Only two conditions are checked, so the third label is hidden.
                   Assert.False(view.LabelCW2ndNOKCondition3.Visible)
                   view.Close()
               End Sub)
    End Sub

End Class
