Imports System.Reflection

''' <summary>Start-up of the main form: Load connects to the tool and shows what it read.</summary>
Public Class StartTests

    ''' <summary>Raises the main form's Load again, as at start-up, against the stand-in as it is now.</summary>
    Private Shared Function Start() As RalsanexForm
        ' The model box is cleared so that the model asserted afterwards must come from this Load
        ' and not from an earlier one.
        Dim f = MainForm()
        f.TextBoxModel.Text = String.Empty
        ' Form.OnLoad is protected, so reflection is used to raise Load again without showing the
        ' form anew.
        GetType(Form).GetMethod("OnLoad", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {EventArgs.Empty})
        Return f
    End Function

    <Fact>
    Public Sub StartConnectsAndShowsTheToolNumbers()
        Ui.Run(Sub()
                   ToolStandIn.Reset()
                   Dim f = Start()
                   Assert.Equal("RX-EC2500", f.TextBoxModel.Text)
                   Assert.Equal("24KAH1R001", f.TextBoxID.Text)
                   Assert.Equal("TOOL-01", f.TextBoxTool.Text)
                   Assert.Equal("LINE-A01", f.TextBoxControl.Text)
                   ' After a good start the form keeps the normal system background.
                   Assert.Equal(Drawing.SystemColors.Control, f.BackColor)
               End Sub)
    End Sub

    <Fact>
    Public Sub StartWithoutAnAnswerShowsTheErrorColourWithoutAMessage()
        Dim texts = Dialogs.Run(Sub()
                                    ToolStandIn.Control("mode silent")
                                    Dim f = Start()
                                    Assert.Equal(String.Empty, f.TextBoxModel.Text)
                                    ' G_iErrorBackGroundColor is an ARGB integer, turned into a
                                    ' Color with FromArgb for the comparison.
                                    Assert.Equal(Drawing.Color.FromArgb(RalsanexForm.G_iErrorBackGroundColor), f.BackColor)
                                    Assert.Equal(Drawing.Color.FromArgb(RalsanexForm.G_iErrorBackGroundColor), f.GroupBoxAccessToTool.BackColor)
                                    ToolStandIn.Reset()
                                    ' Starting again against the reset tool leaves the form as a
                                    ' good start has it.
                                    Start()
                                End Sub)
        ' Neither the failed start nor the good one shows any dialog.
        Assert.Empty(texts)
    End Sub

    <Fact>
    Public Sub StartChecksTheMaintenanceCountersThatConnectingRead()
        ' Start runs Load, then OnShown is raised through reflection, so both start-up steps run
        ' against the tool as it stands.
        Dim startShown = Sub() GetType(Form).GetMethod("OnShown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Start(), {EventArgs.Empty})
        Dim expected As String = Nothing
        ' factory tool: its count and time alarms are off
        Dim texts = Dialogs.Run(Sub()
                                    ToolStandIn.Reset()
                                    startShown()
                                    expected = NewCalsaFen.My.Resources.MSG_INFO_MAINTENANCE
                                End Sub)
        Assert.DoesNotContain(expected, texts)
        ' drive count alarm on (AAAA, AAAA) at 200, which the trip count 200 has reached
        ToolStandIn.Control("reset", "set 002A=AAAAAAAAC8000000C0D40100FFFFFFFF")
        ' With the alarm reached, the maintenance message is the only dialog of the start.
        Assert.Equal({expected}, Dialogs.Run(startShown))
        Dim shown As String = Nothing
        ' This answer is queued outside Dialogs.Run and is used by the run that follows it.
        Dialogs.Answer(Function(d)
                           Dim mi = TryCast(d, MaintenanceInfomation)
                           If mi Is Nothing Then Return False
                           ' The trip count and the alarm counter are joined, so one assert checks
                           ' both.
                           shown = mi.TextBoxMITripTrigger.Text & "/" & mi.TextBoxMCAlarmCounter.Text
                           mi.DialogResult = DialogResult.OK
                           Return True
                       End Function)
        Dialogs.Run(Sub() MainForm().ButtonMaintenance.PerformClick())
        ' Reset before the assert, so the changed counters cannot reach later tests even if it
        ' fails.
        ToolStandIn.Reset()
        Assert.Equal("200/200", shown)
    End Sub

End Class
