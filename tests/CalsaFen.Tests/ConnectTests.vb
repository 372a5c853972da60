Imports System.Reflection
Imports Res = CalsaFen.My.Resources

''' <summary>Connecting to the tool and reading its identity (UsbBasicInfo) as the program starts.</summary>
Public Class ConnectTests

    ''' <summary>Runs the main form's Load again, which is where the program connects to the tool.</summary>
    Friend Shared Sub Connect(f As RalsanexForm)
        ' Form.OnLoad is protected, so reflection is the way to raise Load from outside; it runs
        ' the form's Load handlers again even though MainForm has already shown the form.
        GetType(Form).GetMethod("OnLoad", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub StartReadsTheToolsNumbers()
        ' tool number "PLANT-7", sent first half in the second block, low byte first
        ToolStandIn.Control("reset", "set 0004=2A2A2A2A2A2A2A2A2A372D544E414C50")
        ' The form is checked inside Ui.Run, as MainForm's summary requires.
        Ui.Run(Sub()
                   Dim f = MainForm()
                   Connect(f)
                   Assert.Equal("RX-EC2500", f.TextBoxModel.Text)
                   Assert.Equal("24KAH1R001", f.TextBoxID.Text)
                   ' Of the identity fields, only the tool number comes from the block written by
                   ' the set line above, so this check shows that the set reached what the program
                   ' reads.
                   Assert.Equal("PLANT-7", f.TextBoxTool.Text)
                   Assert.Equal("LINE-A01", f.TextBoxControl.Text)
                   Assert.True(f.ButtonMaintenance.Enabled)
                   Assert.True(f.TextBoxID.ReadOnly)
                   ' The normal background colour marks the connected state; the failing cases
                   ' below expect the error colour instead.
                   Assert.Equal(Drawing.Color.FromArgb(RalsanexForm.G_iNormalBackGroundColor), f.BackColor)
               End Sub)
    End Sub

    <Fact>
    Public Sub SilentToolLeavesTheFormDisconnectedWithoutAMessage()
        ' In ToolMemory.ReadControl, "reset" reloads the memory file, which drops any block an
        ' earlier test set. "mode silent" is not a one-time line, so it stays in force until
        ' ToolStandIn.Reset.
        ToolStandIn.Control("reset", "mode silent")
        ' texts receives the messages shown while connecting; the later assertions compare them.
        Dim texts = Dialogs.Run(Sub() Connect(MainForm()))
        ' Reset comes before the assertions, so a failing assertion cannot leave the tool silent
        ' for later tests.
        ToolStandIn.Reset()
        Ui.Run(Sub()
                   Dim f = MainForm()
                   ' The connection failed, yet no message was shown.
                   Assert.Empty(texts)
                   Assert.False(RalsanexForm.G_bConnectFlag)
                   Assert.False(f.ButtonMaintenance.Enabled)
                   Assert.Equal(Drawing.Color.FromArgb(RalsanexForm.G_iErrorBackGroundColor), f.BackColor)
               End Sub)
    End Sub

    <Fact>
    Public Sub BoardOtherThanTwoIsAnotherCategory()
        ' ReadControl falls back to board 2 when no board line is present, so 3 stands for any
        ' other value.
        ToolStandIn.Control("reset", "board 3")
        Dim texts = Dialogs.Run(Sub() Connect(MainForm()))
        ToolStandIn.Reset()
        Ui.Run(Sub()
                   Dim f = MainForm()
                   ' Exactly one message is shown, and it is the category error.
                   Assert.Equal({Res.MSG_ERR_CATEGOLY_INCONNECT}, texts)
                   Assert.False(f.ButtonMaintenance.Enabled)
                   Assert.Equal(Drawing.Color.FromArgb(RalsanexForm.G_iErrorBackGroundColor), f.BackColor)
               End Sub)
    End Sub

    <Fact>
    Public Sub StartChecksTheMaintenanceCountersThatConnectingRead()
        ' Replays the program's start: Load connects and reads the counters, then OnShown (also
        ' protected, so also called through reflection) checks them.
        Dim start = Sub()
                        Dim f = MainForm()
                        Connect(f)
                        GetType(Form).GetMethod("OnShown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {EventArgs.Empty})
                    End Sub
        ' factory tool: its maintenance count settings are off
        ToolStandIn.Reset()
        ' With the factory memory reloaded by Reset, the maintenance message must not appear.
        Assert.DoesNotContain(Res.MSG_INFO_MAINTENANCE, Dialogs.Run(start))
        ' drive count alarm on (AA) at 200, which the trip count 200 has reached
        ToolStandIn.Control("reset", "set 0407=AA1111FFFFFFFFFFFFFFFFFFFFFFFFFF", "set 0408=C8000000C0D40100A0860100C0D40100")
        ' Exactly one message appears once the alarm is on and the trip count has reached its
        ' trigger.
        Assert.Equal({Res.MSG_INFO_MAINTENANCE}, Dialogs.Run(start))
        Dim strShown As String = Nothing
        ' Only the maintenance dialog is handled; for any other dialog the handler returns False.
        ' It copies the two counters as the dialog shows them, then closes it so the click below
        ' returns.
        Dialogs.Answer(Function(d)
                           Dim m = TryCast(d, MaintenanceInfomation)
                           If m Is Nothing Then Return False
                           strShown = m.TextBoxMITripTrigger.Text & "/" & m.TextBoxMITriggerAlarmCounter.Text
                           m.Close()
                           Return True
                       End Function)
        Dialogs.Run(Sub() MainForm().ButtonMaintenance.PerformClick())
        ' Reset comes before the assertion, so the altered counters are gone even if the check
        ' fails.
        ToolStandIn.Reset()
        ' Trip trigger and alarm counter are joined by "/"; both are 200, as the comment on the
        ' set lines says.
        Assert.Equal("200/200", strShown)
    End Sub

    <Fact>
    Public Sub NumbersReadBackAsTheirWritersSendThem()
        Dim objUsb As New UsbBasicInfo
        Dim objUserMode As New UserMode
        Dim objCommon As New CommonLib
        ' The serial number is padded with "F" to the 32 hex digits of a block, and the reader
        ' must give back exactly the original string; an all-"F" block reads as empty.
        Assert.Equal("25MCB7Z940", objUsb.GetStrSerialNo(objUserMode.ConvertSerialNoToSendData("25MCB7Z940").PadRight(32, "F"c)))
        Assert.Equal("", objUsb.GetStrSerialNo(New String("F"c, 32)))
        ' The text is padded with "*" to 16 characters, encoded, and then sent low byte first.
        ' Reading it back must drop the padding and undo the byte order to give "Ab 9-".
        Assert.Equal("Ab 9-", objUsb.GetStrAsciiCode(objCommon.ConvertLsbFirst(objUserMode.ConvertAsciiCode("Ab 9-".PadRight(16, "*"c)))))
        Assert.Equal("", objUsb.GetStrAsciiCode(New String("F"c, 32)))
    End Sub

End Class
