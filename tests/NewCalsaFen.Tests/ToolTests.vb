Imports System.Reflection
Imports System.Runtime.InteropServices

''' <summary>Reading from and writing to the tool (stand-in) through the main form.</summary>
Public Class ToolTests

    ' Angle base 360 (one count per degree), time base 10 ms, rotation step 1, gear ratio 1.00.
    Private Const PECULIAR As String = "set 0060=6801 0100 0A00 0100 6400 FFFFFFFFFFFF"

    Private Shared Sub Retrieve(f As RalsanexForm)
        f.ButtonRestrieve.PerformClick()
    End Sub

    <Fact>
    Public Sub RetrieveFillsTheFormAndTheLimitsOfItsFields()
        ' PECULIAR sets the angle and time bases; the other two commands supply the data behind
        ' the values and limits asserted below.
        ToolStandIn.Control("reset", PECULIAR,
                            "set 0062=6400 6400 6400 0C00 0F00 FFFFFFFFFFFF",
                            "set 0080=FF 11 0900 07 11 AA AA F4010000 10270000")
        Dim f As RalsanexForm = Nothing
        Dim texts = Dialogs.Run(Sub()
                                    f = MainForm()
                                    Retrieve(f)
                                End Sub)
        ' A successful Read shows no message box.
        Assert.Empty(texts)
        Assert.Equal(12D, f.NumericTorqueFw.Maximum)
        Assert.Equal(9D, f.NumericTorqueFw.Value)
        Assert.Equal(60D, f.NumericWorkableLimitTimeFw.Maximum)
        Assert.Equal(10D, f.NumericWorkableLimitTimeFw.Value)
        Assert.Equal(f.LIST_ITEM_CW_MODE_IMPACT, f.ComboBoxControlModeFw.Text)
        Assert.Equal(360D, f.NumericPrePhaseSFw.Value)
        ' The Read is what enables Save.
        Assert.True(f.ButtonSavesettings.Enabled)
    End Sub

    <Fact>
    Public Sub LightOffStaysChosenWhenTheToolNoLongerOffersDim()
        ToolStandIn.Control("reset", PECULIAR, "set 0011=AA 11 11 11 11 11 11 FFFFFFFFFFFFFFFFFF")
        Dim f As RalsanexForm = Nothing
        Dim texts = Dialogs.Run(Sub()
                                    f = MainForm()
                                    Retrieve(f)
                                    ' The tool changes between the two Reads, so the second Read
                                    ' has to keep the light-off choice made after the first.
                                    ToolStandIn.Control("set 0010=AA FF AA AA AA AA AA AA FFFFFFFFFFFFFFFF")
                                    Retrieve(f)
                                End Sub)
        Assert.Empty(texts)
        ' Items are compared in order: after the second Read the list offers only bright and off.
        Assert.Equal({f.LIST_ITEM_BRIGHT, f.LIST_ITEM_LIGHT_OFF}, f.ComboBoxLighting.Items.Cast(Of String)())
        Assert.Equal(f.LIST_ITEM_LIGHT_OFF, f.ComboBoxLighting.Text)
    End Sub

    <Fact>
    Public Sub WrittenSettingsReadBackFromTheTool()
        ToolStandIn.Control("reset", PECULIAR)
        Dim f As RalsanexForm = Nothing
        Dim expected As String = Nothing
        Dim texts = Dialogs.Run(Sub()
                                    f = MainForm()
                                    Retrieve(f)
                                    f.NumericTorqueFw.Value = 11
                                    f.ComboBoxLighting.Text = f.LIST_ITEM_DIM
                                    f.CheckBoxPrePhaseFw.Checked = True
                                    f.NumericWorkableLimitTimeRe.Value = 20
                                    f.ButtonWritesettings.PerformClick()
                                    expected = NewCalsaFen.My.Resources.MSG_INFO_WRITE_COMPLETE

                                    ' Different values are set after the Write, so the Read must
                                    ' bring back the written ones.
                                    f.NumericTorqueFw.Value = 3
                                    f.ComboBoxLighting.Text = f.LIST_ITEM_BRIGHT
                                    f.CheckBoxPrePhaseFw.Checked = False
                                    Retrieve(f)
                                End Sub)
        ' The write-complete message is the last text; the Read after it adds none.
        Assert.Equal(expected, texts.Last())
        Assert.Equal(11D, f.NumericTorqueFw.Value)
        Assert.Equal(f.LIST_ITEM_DIM, f.ComboBoxLighting.Text)
        Assert.True(f.CheckBoxPrePhaseFw.Checked)
        Assert.Equal(20D, f.NumericWorkableLimitTimeRe.Value)
    End Sub

    <Fact>
    Public Sub WrittenPhaseSpeedsReadBackUnderAGearRatio()
        ' Gear ratio 1.50: a phase speed of 67 goes to the tool as 100.5, stored as 100.
        ToolStandIn.Control("reset", "set 0060=6801 0100 0A00 0100 9600 FFFFFFFFFFFF")
        Dim f As RalsanexForm = Nothing
        Dim texts = Dialogs.Run(Sub()
                                    RalsanexForm.G_bSecurityPass = True
                                    f = MainForm()
                                    Retrieve(f)
                                    f.CheckBoxPrePhaseFw.Checked = True
                                    ' 67 is sent as 100.5 and stored as 100; read back, 100 / 1.50
                                    ' = 66.67, which the field must show as 67.
                                    f.NumericPrePhaseMinFw.Value = 67
                                    f.CheckBoxPostPhaseRe.Checked = True
                                    f.NumericPostPhaseMinRe.Value = 67
                                    f.ButtonWritesettings.PerformClick()
                                    ' Both fields are set to 40 so the Read must restore them.
                                    f.NumericPrePhaseMinFw.Value = 40
                                    f.NumericPostPhaseMinRe.Value = 40
                                    Retrieve(f)
                                End Sub)
        ' The write-complete message is the only dialog of the run.
        Assert.Equal({NewCalsaFen.My.Resources.MSG_INFO_WRITE_COMPLETE}, texts)
        Assert.Equal({67D, 67D}, {f.NumericPrePhaseMinFw.Value, f.NumericPostPhaseMinRe.Value})
    End Sub

    <Fact>
    Public Sub FactoryInitialiseTakesTheInitValuesOfTheTool()
        ToolStandIn.Control("reset", PECULIAR,
                            "set 0040=AA 11 11 11 11 11 11 FFFFFFFFFFFFFFFFFF",
                            "set 0042=AA 11 0500 07 11 AA AA F4010000 10270000",
                            "set 0043=AA 11 11 11 55 55 55 66 3C00 3C00 3C00 FFFF",
                            "set 0045=AA 11 0600 07 11 AA AA F4010000 10270000",
                            "set 0046=11 11 AA 11 55 55 55 66 3C00 3C00 3C00 FFFF",
                            "set 0047=5A000000 68010000 B4000000 E8030000")
        Dim f As RalsanexForm = Nothing
        Dim lighting As String = Nothing
        Dim torqueFw As Decimal
        Ui.Run(Sub()
                   f = MainForm()
                   Retrieve(f)
                   f.ButtonCommonInitialize.PerformClick()
                   ' The lighting is taken right after the common initialise, and the forward
                   ' torque before the reverse initialise runs.
                   lighting = f.ComboBoxLighting.Text
                   f.TabControl1.SelectedTab = f.TabPageForward
                   f.ButtonCWInitialize.PerformClick()
                   torqueFw = f.NumericTorqueFw.Value
                   f.TabControl1.SelectedTab = f.TabPageReverse
                   f.ButtonCCWInitialize.PerformClick()
               End Sub)
        Assert.Equal(f.LIST_ITEM_LIGHT_OFF, lighting)
        ' The forward and reverse torques differ, so each assert shows which init data that field
        ' took.
        Assert.Equal(5D, torqueFw)
        Assert.Equal(6D, f.NumericTorqueRe.Value)
        Assert.Equal(90D, f.NumericPrePhaseSRe.Value)
        ' Pre- and post-phase on/off come from their own flags (0043 forward, 0046 reverse).
        Assert.Equal({True, False, False, True}, {f.CheckBoxPrePhaseFw.Checked, f.CheckBoxPostPhaseFw.Checked, f.CheckBoxPrePhaseRe.Checked, f.CheckBoxPostPhaseRe.Checked})
    End Sub

    <Fact>
    Public Sub WrittenSerialNumberReadsBack()
        ToolStandIn.Control("reset", PECULIAR, "set 0002=FFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFF")
        Dim f As RalsanexForm = Nothing
        Dim expected As String = Nothing
        Dim texts = Dialogs.Run(Sub()
                                    f = MainForm()
                                    Retrieve(f)
                                    f.TextBoxID.Text = "24KAH1R002"
                                    f.ButtonWritesereal.PerformClick()
                                    expected = NewCalsaFen.My.Resources.MSG_INFO_WRITE_COMPLETE
                                End Sub)
        Assert.Equal({expected}, texts)
        ' After the serial is written, its write button is hidden and the ID box becomes
        ' read-only.
        Assert.False(f.ButtonWritesereal.Visible)
        Assert.True(f.TextBoxID.ReadOnly)
    End Sub

    <Fact>
    Public Sub WrittenToolAndControlNumbersReadBack()
        ToolStandIn.Control("reset", PECULIAR)
        Dim f As RalsanexForm = Nothing
        Dim expected As String = Nothing
        Dim texts = Dialogs.Run(Sub()
                                    f = MainForm()
                                    ' No Read is done first; the tool and control numbers are
                                    ' written as the form holds them.
                                    f.TextBoxTool.Text = "T-7"
                                    f.TextBoxControl.Text = "LINE-9"
                                    f.ButtonWriteToolNo.PerformClick()
                                    expected = NewCalsaFen.My.Resources.MSG_INFO_WRITE_COMPLETE
                                    ' Both boxes are cleared, so the Read must restore them from
                                    ' the tool.
                                    f.TextBoxTool.Text = String.Empty
                                    f.TextBoxControl.Text = String.Empty
                                    Retrieve(f)
                                End Sub)
        Assert.Equal({expected}, texts)
        Assert.Equal("T-7", f.TextBoxTool.Text)
        Assert.Equal("LINE-9", f.TextBoxControl.Text)
    End Sub

    <Fact>
    Public Sub MaintenanceShowsTheCountersAndStoresAClearedTrip()
        ToolStandIn.Control("reset", PECULIAR)
        Dim shown As String = Nothing
        Dim expected As String = Nothing
        ' Queued before Dialogs.Run, this answer handles the maintenance dialog opened by the
        ' button inside it.
        Dialogs.Answer(Function(d)
                           Dim mi = TryCast(d, MaintenanceInfomation)
                           If mi Is Nothing Then Return False
                           shown = mi.TextBoxMITotalTrigger.Text
                           ' Clicked after this answer returns, so the write's own message box is answered too.
                           mi.BeginInvoke(Sub()
                                              ' The trip is cleared before the Write, and
                                              ' DialogResult OK then closes the dialog.
                                              mi.ButtonMITripClear.PerformClick()
                                              mi.ButtonMIWrite.PerformClick()
                                              mi.DialogResult = DialogResult.OK
                                          End Sub)
                           Return True
                       End Function)
        Dim texts = Dialogs.Run(Sub()
                                    Dim f = MainForm()
                                    Retrieve(f)
                                    f.ButtonMaintenance.PerformClick()
                                    ' The second Read refreshes the UserMode counters asserted
                                    ' below from what the tool now holds.
                                    Retrieve(f)
                                    expected = NewCalsaFen.My.Resources.MSG_INFO_WRITE_COMPLETE
                                End Sub)
        Assert.Equal("1200", shown)
        Assert.Contains(expected, texts)
        ' The clear zeroes only the trip count; the total stays at 1200.
        Assert.Equal(0UI, UserMode.G_uiTripMotorDriveCount)
        Assert.Equal(1200UI, UserMode.G_uiTotalMotorDriveCount)
    End Sub

    <Fact>
    Public Sub MaintenanceWriteToASilentToolGivesTheCommunicationError()
        ToolStandIn.Control("reset", PECULIAR)
        Dialogs.Answer(Function(d)
                           Dim mi = TryCast(d, MaintenanceInfomation)
                           If mi Is Nothing Then Return False
                           mi.BeginInvoke(Sub()
                                              ' The tool goes silent inside the dialog, so the
                                              ' Read before it succeeds and only the maintenance
                                              ' Write fails.
                                              ToolStandIn.Control("mode silent")
                                              mi.ButtonMITripClear.PerformClick()
                                              mi.ButtonMIWrite.PerformClick()
                                              mi.DialogResult = DialogResult.OK
                                          End Sub)
                           Return True
                       End Function)
        Dim expected As String = Nothing
        Try
            Dim texts = Dialogs.Run(Sub()
                                        Dim f = MainForm()
                                        Retrieve(f)
                                        f.ButtonMaintenance.PerformClick()
                                        expected = NewCalsaFen.My.Resources.MSG_ERR_COMMUNICATE
                                    End Sub)
            Assert.Contains(expected, texts)
        Finally
            ' Finally resets the tool, so silent mode never reaches later tests, even if the
            ' assert fails.
            ToolStandIn.Reset()
        End Try
    End Sub

    <Fact>
    Public Sub MaintenanceWritesTheTimesItShows()
        ' time alarm and stop on (5555), alarm 150 / stop 250 samples of 10 ms: 1.5 s / 2.5 s
        ToolStandIn.Control("reset", PECULIAR, "set 002B=5555 FFFF 96000000 FA000000 FFFFFFFF")
        Dim expected As String = Nothing
        Dialogs.Answer(Function(d)
                           Dim mi = TryCast(d, MaintenanceInfomation)
                           If mi Is Nothing Then Return False
                           mi.BeginInvoke(Sub()
                                              mi.ButtonMITripClear.PerformClick()
                                              ' The alarm time is emptied; LeaveField commits the
                                              ' edit as leaving the box would.
                                              mi.TextBoxMIAlarmTime.Text = ""
                                              EditingTests.LeaveField(mi.TextBoxMIAlarmTime)
                                              mi.ButtonMIWrite.PerformClick()
                                              mi.DialogResult = DialogResult.OK
                                          End Sub)
                           Return True
                       End Function)
        Dim texts = Dialogs.Run(Sub()
                                    Dim f = MainForm()
                                    Retrieve(f)
                                    f.ButtonMaintenance.PerformClick()
                                    Retrieve(f)
                                    expected = NewCalsaFen.My.Resources.MSG_INFO_WRITE_COMPLETE
                                End Sub)
        Assert.Contains(expected, texts)
        ' The emptied alarm time is written as 0, while the stop time stays at 250 × 10 ms = 2.5
        ' s.
        Assert.Equal(0.0, UserMode.G_dAlarmTimeSetting)
        Assert.Equal(2.5, UserMode.G_dStopTimeSetting)
    End Sub

    <Fact>
    Public Sub DeviceChangeWithAnotherModelReadsTheToolAgain()
        ToolStandIn.Control("reset", PECULIAR)
        Dim f As RalsanexForm = Nothing
        Ui.Run(Sub()
                   f = MainForm()
                   Retrieve(f)
               End Sub)
        ' The tool's data changes between the first Read and the device change, so the asserts can
        ' only pass if the tool is read again.
        ToolStandIn.Control("set 0001=FFFFFFFFFFFFFF3030363243452D5852",
                            "set 0080=FF 11 0A00 07 11 AA AA F4010000 10270000")
        Dialogs.Run(Sub()
                        ' A removal leaves the maintenance button off; the next arrival reads the tool.
                        f.ButtonMaintenance.Enabled = False
                        SendDeviceChange(f)
                    End Sub)
        ' The new model text and torque both come from the Read that follows the device change.
        Assert.Equal("RX-EC2600", f.TextBoxModel.Text)
        Assert.Equal(10D, f.NumericTorqueFw.Value)
    End Sub

    <Fact>
    Public Sub OutOfRangeWriteReplyGivesTheOutOfRangeMessage()
        ToolStandIn.Control("reset", PECULIAR)
        Dim expected As String = Nothing
        Try
            Dim texts = Dialogs.Run(Sub()
                                        Dim f = MainForm()
                                        Retrieve(f)
                                        ' Range mode starts after the Read, so only the Write's
                                        ' reply is out of range.
                                        ToolStandIn.Control("mode range")
                                        RalsanexForm.G_bSecurityPass = True
                                        f.ButtonWritesettings.PerformClick()
                                        expected = NewCalsaFen.My.Resources.MSG_ERR_OUT_OF_RANGE
                                    End Sub)
            Assert.Equal({expected}, texts)
        Finally
            ToolStandIn.Reset()
        End Try
    End Sub

    <Fact>
    Public Sub NoAnswerGivesTheCommunicationError()
        ' The tool is silent from the reset on, so the first Read fails.
        ToolStandIn.Control("reset", "mode silent")
        Dim expected As String = Nothing
        Try
            Dim texts = Dialogs.Run(Sub()
                                        Retrieve(MainForm())
                                        expected = NewCalsaFen.My.Resources.MSG_ERR_COMMUNICATE
                                    End Sub)
            Assert.Equal({expected}, texts)
        Finally
            ToolStandIn.Reset()
        End Try
    End Sub

    <Fact>
    Public Sub TimesAndAnglesGoToTheToolInWholeUnits()
        ' Gear ratio 1.13: 2.01 s and 100 degrees are 2010 ms and 113 counts, where the Double
        ' products fall just below and floor to 2009 and 112.
        ToolStandIn.Control("reset", "set 0060=6801 0100 0A00 0100 7100 FFFFFFFFFFFF")
        ' The Read loads the gear ratio into the shared values that the UserMode conversions below
        ' use.
        Dialogs.Run(Sub() Retrieve(MainForm()))
        Dim um As New UserMode()
        ' 2.01D is a Decimal; the floor discussed above only comes into play once the conversion
        ' multiplies in Double.
        Assert.Equal({2010UI, 113UI}, {um.ConvertTimeToSendData(2.01D), um.ConvertAngleToSendData(100)})
    End Sub

    ''' <summary>WM_DEVICECHANGE / DBT_DEVICEARRIVAL for a port, as Windows hands it to WndProc.</summary>
    Private Shared Sub SendDeviceChange(f As RalsanexForm)
        ' dbcv_size 16 matches the 16 bytes allocated for the header.
        Dim header As New RalsanexForm.DEV_BROADCAST_VOLUME With {.dbcv_size = 16, .dbcv_devicetype = RalsanexForm.DBT_DEVICETYPE.DBT_DEVICETYPE_PORT}
        Dim p As IntPtr = Marshal.AllocHGlobal(16)
        Try
            ' fDeleteOld is False because the newly allocated block holds no earlier structure to
            ' free.
            Marshal.StructureToPtr(header, p, False)
            ' lParam points at the header, as a real arrival message's does.
            Dim m As Message = Message.Create(f.Handle, &H219, New IntPtr(&H8000), p)
            ' WndProc is protected and takes its Message ByRef, so it is looked up by reflection
            ' with a by-ref parameter type.
            Dim wndProc = GetType(RalsanexForm).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {GetType(Message).MakeByRefType()}, Nothing)
            wndProc.Invoke(f, New Object() {m})
            ' Pump runs any messages the handler posted, such as those of the Read it starts.
            Ui.Pump()
        Finally
            ' The block is freed in Finally, so it is released even if WndProc throws.
            Marshal.FreeHGlobal(p)
        End Try
    End Sub

End Class
