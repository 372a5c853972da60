Imports System.Reflection
Imports System.Runtime.InteropServices
Imports Res = CalsaFen.My.Resources

''' <summary>Reading from and writing to the tool through the main form's buttons.</summary>
Public Class ToolTests

    ''' <summary>Factory tool, connected as at start and read with the Read button.</summary>
    Private Shared Function Retrieved(ParamArray sets() As String) As RalsanexForm
        ToolStandIn.Control({"reset"}.Concat(sets.Select(Function(s) "set " & s)).ToArray())
        ' The lambda captures f, so the form created and read inside Dialogs.Run is the one
        ' returned.
        Dim f As RalsanexForm = Nothing
        Dialogs.Run(Sub()
                        f = MainForm()
                        ConnectTests.Connect(f)
                        Press(f.ButtonRestrieve)
                    End Sub)
        Return f
    End Function

    ''' <summary>Clicks a button, also one on a tab page not shown.</summary>
    Private Shared Sub Press(b As Button)
        ' Calls the protected Button.OnClick by reflection because PerformClick raises Click only
        ' when the button can be selected, which a button on a hidden tab page cannot.
        GetType(Button).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(b, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub ReadShowsTheToolsSettings()
        ' lighting off; user gear ratio 1.50, restart delays 0.250 / 0.750 s; CW 1st over angle 540
        Dim f = Retrieved("0300=AA66661111FFFFFFFFFFFFFFFFFFFFFF", "0301=64006400640096006400FA00EE02FFFF",
                          "0316=1C02D002D002D002D002D002D002FFFF")
        Ui.Run(Sub()
                   Assert.Equal(f.LIST_ITEM_LIGHT_OFF, f.ComboBoxLighting.Text)
                   ' With a user ratio of 1.50 and no other ratio set for this tool, the total box
                   ' shows the same value with two decimals.
                   Assert.Equal(1.5D, f.NumericUpDownGearRationUser.Value)
                   Assert.Equal("1.50", f.TextBoxTotalGearRation.Text)
                   Assert.Equal(0.25D, f.NumericUpDownRetriggerDelay.Value)
                   Assert.Equal(0.75D, f.NumericUpDownRetriggerDelayNOK.Value)
                   Assert.Equal(540D, f.NumericUpDownCW1stOverAngle.Value)
                   ' Both the save button and the delay field must be enabled after the read, not
                   ' only filled.
                   Assert.True(f.ButtonSavesettings.Enabled)
                   Assert.True(f.NumericUpDownRetriggerDelay.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub ReadOfAToolWithoutDimAfterLightOffWasChosen()
        ' No sets, so the first read sees the factory tool; the two settings below change the tool
        ' only after that read.
        Dim f = Retrieved()
        ' lighting offers no dim; lighting off
        ToolStandIn.Control("set 0100=11AAAAAAAAFFFFFFFFFFFFFFFFFFFFFF", "set 0300=AA66661111FFFFFFFFFFFFFFFFFFFFFF")
        Dim texts = Dialogs.Run(Sub()
                                    ' Off is chosen on the form before the second read, so the
                                    ' read has to keep it even though the tool now offers no dim.
                                    f.ComboBoxLighting.Text = f.LIST_ITEM_LIGHT_OFF
                                    Press(f.ButtonRestrieve)
                                End Sub)
        ToolStandIn.Reset()
        ' No dialog may appear while reading this tool.
        Assert.Empty(texts)
        Assert.Equal(f.LIST_ITEM_LIGHT_OFF, f.ComboBoxLighting.Text)
    End Sub

    <Fact>
    Public Sub WriteAsksThePasswordThenTheToolKeepsTheSettings()
        ' gear ratios planetary 1.15, planetary 2 2.30, head 1.16, user 1.00, total 1.15
        Dim f = Retrieved("0301=7300 E600 7400 6400 7300 F401 F401 FFFF")
        ' Records the password dialog's title, which Dialogs.Run then lists as the first text
        ' shown.
        Dim strTitle As String = Nothing
        Dialogs.Answer(Function(d)
                           ' Returns False for any dialog other than WritePass, so this handler
                           ' answers only the password prompt.
                           If TypeOf d IsNot WritePass Then Return False
                           strTitle = d.Text
                           ' Types the form's own security pass, so the password check succeeds
                           ' and the write goes ahead.
                           CType(d, WritePass).TextBoxTool.Text = f.G_strSecurityPass
                           Press(CType(d, WritePass).ButtonWritesettings)
                           Return True
                       End Function)
        Dim texts = Dialogs.Run(Sub()
                                    ' Cleared so that the write must go through the WritePass
                                    ' dialog; the tests that set it True skip that prompt.
                                    RalsanexForm.G_bSecurityPass = False
                                    f.NumericUpDownRetriggerDelay.Value = 1.25D
                                    f.ComboBoxBuzzer.Text = f.LIST_ITEM_OFF
                                    f.NumericUpDownCW1stOverAngle.Value = 600D
                                    Press(f.ButtonWritesettings)
                                End Sub)
        ' Dialog texts come in the order shown: the password prompt first, then the completion
        ' message.
        Assert.Equal({strTitle, Res.MSG_INFO_WRITE_COMPLETE}, texts)

        ' Sets other values and reads again; only a tool that kept the write brings back 1.25, off
        ' and 600.
        Dialogs.Run(Sub()
                        f.NumericUpDownRetriggerDelay.Value = 0.5D
                        f.ComboBoxBuzzer.Text = f.LIST_ITEM_ON
                        f.NumericUpDownCW1stOverAngle.Value = 720D
                        Press(f.ButtonRestrieve)
                    End Sub)
        Ui.Run(Sub()
                   Assert.Equal(1.25D, f.NumericUpDownRetriggerDelay.Value)
                   Assert.Equal(f.LIST_ITEM_OFF, f.ComboBoxBuzzer.Text)
                   Assert.Equal(600D, f.NumericUpDownCW1stOverAngle.Value)
                   ' The fixed ratios were not edited, so the write must send back the values the
                   ' tool already had.
                   Assert.Equal({"1.15", "2.30", "1.16", "1.15"}, {f.TextBoxPlanetary.Text, f.TextBoxPlanetary2.Text, f.TextBoxGearRationHead.Text, f.TextBoxGearRation.Text})
               End Sub)
    End Sub

    <Fact>
    Public Sub WriteRefusedByTheToolShowsOutOfRange()
        Dim f = Retrieved()
        ToolStandIn.Control("mode range")
        Dim texts = Dialogs.Run(Sub()
                                    RalsanexForm.G_bSecurityPass = True
                                    Press(f.ButtonWritesettings)
                                End Sub)
        ToolStandIn.Reset()
        ' The refusal must give exactly one dialog, the out-of-range message.
        Assert.Equal({Res.MSG_ERR_OUT_OF_RANGE}, texts)
    End Sub

    <Fact>
    Public Sub SettingsWriteDeclaresTheSixteenBytesOfTheUniqueSettings()
        Dim f = Retrieved()
        ' second command's CS (chars 10-11): "80" = 16 bytes, as the gear ratios and restart delays take
        Ui.Run(Sub() Assert.Equal("80", New UserMode().GetStrRequestCommonSettingsWrite(f).Substring(10, 2)))
    End Sub

    <Fact>
    Public Sub ReadWithoutAnswerShowsTheCommunicationError()
        Dim f = Retrieved()
        ToolStandIn.Control("mode silent")
        Dim texts = Dialogs.Run(Sub() Press(f.ButtonRestrieve))
        ToolStandIn.Reset()
        Assert.Equal({Res.MSG_ERR_COMMUNICATE}, texts)
    End Sub

    <Fact>
    Public Sub FactoryInitialiseTakesTheToolsInitialValues()
        ' initial CW / CCW 1st over angle 900 / 1080; the current ones stay 720
        Dim f = Retrieved("0216=8403D002D002D002D002D002D002FFFF", "0236=3804D002D002D002D002D002D002FFFF")
        Ui.Run(Sub()
                   ' Forward initialise resets only the CW angle, so the CCW angle keeps its
                   ' current 720 until the reverse button is pressed.
                   Press(f.ButtonForwardIniatialize)
                   Assert.Equal(900D, f.NumericUpDownCW1stOverAngle.Value)
                   Assert.Equal(720D, f.NumericUpDownCCW1stOverAngle.Value)
                   Press(f.ButtonReverseIniatialize)
                   Assert.Equal(1080D, f.NumericUpDownCCW1stOverAngle.Value)

                   ' Every field is moved away from its initial value first, so each assert below
                   ' shows the full initialise reset it.
                   f.NumericUpDownCW1stOverAngle.Value = 100D
                   f.NumericUpDownCCW1stOverAngle.Value = 100D
                   f.ComboBoxBuzzer.Text = f.LIST_ITEM_OFF
                   f.NumericUpDownRetriggerDelay.Value = 1D
                   Press(f.ButtonIniatialize)
                   Assert.Equal(900D, f.NumericUpDownCW1stOverAngle.Value)
                   Assert.Equal(1080D, f.NumericUpDownCCW1stOverAngle.Value)
                   Assert.Equal(f.LIST_ITEM_ON, f.ComboBoxBuzzer.Text)
                   ' 0.5 s is the initial restart delay that the full initialise restores; it was
                   ' set to 1 just above.
                   Assert.Equal(0.5D, f.NumericUpDownRetriggerDelay.Value)
               End Sub)
    End Sub

    <Fact>
    Public Sub SerialNumberIsWrittenOnlyToAToolWithoutOne()
        Dim f = Retrieved("0002=FFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFF")
        Dim texts = Dialogs.Run(Sub()
                                    ' Before the write, a tool without a serial shows the write
                                    ' button and lets the ID be typed.
                                    Assert.True(f.ButtonWritesereal.Visible)
                                    Assert.False(f.TextBoxID.ReadOnly)
                                    f.TextBoxID.Text = "25BCA3K042"
                                    Press(f.ButtonWritesereal)
                                End Sub)
        Assert.Equal({Res.MSG_INFO_WRITE_COMPLETE}, texts)
        Ui.Run(Sub()
                   ' After a successful write, the button is hidden and the box locked, so a
                   ' serial can be written only once.
                   Assert.False(f.ButtonWritesereal.Visible)
                   Assert.True(f.TextBoxID.ReadOnly)
                   ' The box is cleared before reconnecting, so the value seen afterwards can only
                   ' have come from the tool.
                   f.TextBoxID.Text = ""
                   ConnectTests.Connect(f)
                   Assert.Equal("25BCA3K042", f.TextBoxID.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub SerialNumberOutOfFormatIsRefused()
        Dim f = Retrieved("0002=FFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFF")
        ' the month letter runs from B to M
        Dim texts = Dialogs.Run(Sub()
                                    ' This serial differs from the one accepted in the test above
                                    ' only in its third character.
                                    f.TextBoxID.Text = "25ACA3K042"
                                    Press(f.ButtonWritesereal)
                                End Sub)
        Assert.Equal({Res.MSG_ERR_SERIAL_NO_INVALID}, texts)
        Ui.Run(Sub()
                   ConnectTests.Connect(f)
                   ' Reconnecting shows an empty ID, proving the refused serial never reached the
                   ' tool.
                   Assert.Equal("", f.TextBoxID.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ToolAndControlNumbersReadBackAsWritten()
        Dim f = Retrieved()
        Dim texts = Dialogs.Run(Sub()
                                    ' Hyphens, a slash and a space check that the printable
                                    ' characters survive the write and read unchanged.
                                    f.TextBoxTool.Text = "ASSY-LINE-3/ST12-R"
                                    f.TextBoxControl.Text = "C 77"
                                    Press(f.ButtonWriteToolNo)
                                End Sub)
        Assert.Equal({Res.MSG_INFO_WRITE_COMPLETE}, texts)
        Ui.Run(Sub()
                   ' Cleared before reconnecting, so the asserts prove the numbers were read back
                   ' from the tool.
                   f.TextBoxTool.Text = ""
                   f.TextBoxControl.Text = ""
                   ConnectTests.Connect(f)
                   Assert.Equal("ASSY-LINE-3/ST12-R", f.TextBoxTool.Text)
                   Assert.Equal("C 77", f.TextBoxControl.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub MaintenanceClearsTheTripCountersOnTheTool()
        Dim f = Retrieved()
        Dim strShownTrip As String = Nothing
        Dialogs.Answer(Function(d)
                           ' Answers only the maintenance window: it records the counters, clears
                           ' the trip, writes and closes.
                           If TypeOf d IsNot MaintenanceInfomation Then Return False
                           Dim m = CType(d, MaintenanceInfomation)
                           ' Joined as trip/total, so one assert checks both boxes as the window
                           ' showed them.
                           strShownTrip = m.TextBoxMITripTrigger.Text & "/" & m.TextBoxMITotalTrigger.Text
                           Press(m.ButtonMITripClear)
                           Press(m.ButtonMIWrite)
                           m.Close()
                           Return True
                       End Function)
        Dim texts = Dialogs.Run(Sub() Press(f.ButtonMaintenance))
        Assert.Equal("200/1200", strShownTrip)
        ' Contains rather than Equal, because the maintenance window's own title may also be among
        ' the texts.
        Assert.Contains(Res.MSG_INFO_WRITE_COMPLETE, texts)

        ' Reads again so that the shared counters in UserMode hold what the tool now reports.
        Dialogs.Run(Sub() Press(f.ButtonRestrieve))
        Assert.Equal(0UI, UserMode.G_uiTripMotorDriveCount)
        Assert.Equal(0UI, UserMode.G_uiTripClutchCount)
        Assert.Equal(0UI, UserMode.G_uiTripWorkOKCount)
        ' Only the trip counters are cleared; the total of 1200 must survive.
        Assert.Equal(1200UI, UserMode.G_uiTotalMotorDriveCount)
    End Sub

    <Fact>
    Public Sub PluggingInTheToolReadsItAgain()
        Dim f = Retrieved()
        ' tool number "NEW-2"
        ToolStandIn.Control("set 0004=2A2A2A2A2A2A2A2A2A2A2A322D57454E")
        Dialogs.Run(Sub()
                        ' the form's state while no tool is connected
                        f.ButtonMaintenance.Enabled = False
                        ' DBT_DEVICEARRIVAL of a port (device type 3), as Windows sends it
                        Dim ptr As IntPtr = Marshal.AllocHGlobal(20)
                        ' Offset 0 holds the structure size (20 bytes) and offset 4 the device
                        ' type; the remaining fields are zeroed.
                        Marshal.WriteInt32(ptr, 0, 20)
                        Marshal.WriteInt32(ptr, 4, 3)
                        Marshal.WriteInt32(ptr, 8, 0)
                        Marshal.WriteInt32(ptr, 12, 0)
                        Dim m As Message = Message.Create(f.Handle, RalsanexForm.WM_DEVICECHANGE, New IntPtr(&H8000), ptr)
                        ' WndProc is protected, so it is invoked by reflection with the message
                        ' that Windows would deliver.
                        GetType(RalsanexForm).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {m})
                        Ui.Pump()
                        ' The buffer is freed only after WndProc and Ui.Pump have returned, so
                        ' lParam stays valid while they run.
                        Marshal.FreeHGlobal(ptr)
                    End Sub)
        Ui.Run(Sub()
                   ' The tool number set after the first read appears only if the plug-in message
                   ' made the form read again.
                   Assert.Equal("NEW-2", f.TextBoxTool.Text)
                   Assert.True(f.ButtonMaintenance.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub TypedCurrentKeepsTheToolsTenthsOfAnAmpere()
        ' factory current step 0.1 A
        Dim f = Retrieved()
        Ui.Run(Sub()
                   f.ComboBoxCW1stCondition.Text = f.LIST_ITEM_OVER_CURRENT
                   ' Typed as text and then committed by LeaveField, as a user would; setting
                   ' Value directly would skip the leave handler.
                   f.NumericUpDownCW1stCondition2.Text = "10.5"
                   EditingTests.LeaveField(f.NumericUpDownCW1stCondition2)
                   Assert.Equal("10.5", f.NumericUpDownCW1stCondition2.Text)
                   ' The shared current keeps 10.5 as it is, with no rounding to whole amperes.
                   Assert.Equal(10.5, UserMode.G_CurrentCW.d1stCurrent)
               End Sub)
    End Sub

    <Fact>
    Public Sub TimesAndCurrentsGoToTheToolInWholeUnits()
        ' 2.01 s and 2.3 A, whose Double products with 1000 and 100 fall just below 2010 and 230
        Dim um As New UserMode()
        ' Truncation would give 2009, 2009 and 229, so these expected values require the
        ' conversions to round.
        Assert.Equal({2010UI, 2010UI, 230UI}, {um.ConvertTimeToSendData(2.01D), um.ConvertMaskTimeToSendData(2.01D), um.ConvertCurrentToSendData(2.3D)})
    End Sub

    <Fact>
    Public Sub EnteredConditionsOfLaterAndReversePhasesAreWrittenToTheTool()
        Dim f = Retrieved()
        Dim texts = Dialogs.Run(Sub()
                                    ' True skips the password prompt, so only the write's own
                                    ' messages appear.
                                    RalsanexForm.G_bSecurityPass = True
                                    f.ComboBoxCW3rdCondition.Text = f.LIST_ITEM_ANGLE
                                    f.ComboBoxCCW2ndCondition.Text = f.LIST_ITEM_ANGLE
                                    f.NumericUpDownCW3rdCondition.Value = 500D
                                    ' Each value is committed with LeaveField before the write, so
                                    ' the write sends the entered angles.
                                    EditingTests.LeaveField(f.NumericUpDownCW3rdCondition)
                                    f.NumericUpDownCCW2ndCondition.Value = 600D
                                    EditingTests.LeaveField(f.NumericUpDownCCW2ndCondition)
                                    Press(f.ButtonWritesettings)
                                    Press(f.ButtonRestrieve)
                                End Sub)
        Assert.Contains(Res.MSG_INFO_WRITE_COMPLETE, texts)
        ' Reading back after the write shows that both later-phase and reverse-phase values
        ' reached the tool.
        Assert.Equal({500D, 600D}, {f.NumericUpDownCW3rdCondition.Value, f.NumericUpDownCCW2ndCondition.Value})
    End Sub

    <Fact>
    Public Sub EnteredLaterPhaseAngleFollowsAGearRatioChange()
        ' gear ratio 1.00
        Dim f = Retrieved()
        Ui.Run(Sub()
                   f.ComboBoxCCW3rdCondition.Text = f.LIST_ITEM_ANGLE
                   f.NumericUpDownCCW3rdCondition.Value = 500D
                   ' Committing at ratio 1.00 makes 500 the stored angle that the ratio change
                   ' then converts.
                   EditingTests.LeaveField(f.NumericUpDownCCW3rdCondition)
                   f.NumericUpDownGearRationUser.Value = 2D
                   ' The shown angle follows the ratio inversely: 500 at 1.00 becomes 500 / 2.00 =
                   ' 250.
                   Assert.Equal(250D, f.NumericUpDownCCW3rdCondition.Value)
               End Sub)
    End Sub

End Class
