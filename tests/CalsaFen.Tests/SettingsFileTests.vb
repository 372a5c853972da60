Imports System.IO
Imports CalsaFen.My.Resources

''' <summary>Settings files: saved by SaveSetting, listed, loaded and deleted by ModelList.</summary>
Public Class SettingsFileTests

    ''' <summary>
    ''' Failure passes an exception from the dialog's message loop back to the test thread, where
    ''' Check throws it again.
    ''' </summary>
    Private Shared Failure As Exception

    ''' <summary>
    ''' Runs act on the next dialog of type T from that dialog's own message loop. A failure closes
    ''' the dialog and is thrown again by Check.
    ''' </summary>
    Private Shared Sub OnDialog(Of T As Form)(act As Action(Of T))
        Dialogs.Answer(Function(d)
                           If Not TypeOf d Is T Then Return False
                           ' The action runs on the dialog's own loop, after ShowDialog has
                           ' started, so it can click the dialog's buttons.
                           d.BeginInvoke(Sub()
                                             Try
                                                 act(CType(d, T))
                                             Catch ex As Exception
                                                 ' An exception cannot escape the dialog's loop into
                                                 ' the test, so it is kept. Closing the dialog lets
                                                 ' the waiting ShowDialog return.
                                                 Failure = ex
                                                 d.Close()
                                             End Try
                                         End Sub)
                           Return True
                       End Function)
    End Sub

    ''' <summary>Throws a failure of OnDialog again.</summary>
    Private Shared Sub Check()
        Dim ex = Failure
        ' Failure is cleared before it is thrown again, so one failure does not fail a later test.
        Failure = Nothing
        ' The new exception keeps the message and holds the original as its inner exception.
        If ex IsNot Nothing Then Throw New Exception(ex.Message, ex)
    End Sub

    ''' <summary>Answers the next message box with Yes.</summary>
    Private Shared Sub AnswerYes()
        Dialogs.Answer(Function(d)
                           ' Setting DialogResult on a shown modal form ends ShowDialog with Yes.
                           d.DialogResult = DialogResult.Yes
                           Return True
                       End Function)
    End Sub

    ''' <summary>Clicks the Save button of the next file dialog, which takes the folder it shows.</summary>
    Private Shared Sub AnswerFileDialog()
        Dialogs.Answer(Function(d)
                           ' "&" is removed because a mnemonic may mark the button text. First
                           ' throws if no Save button exists.
                           Dim b = AllControls(d).OfType(Of Button)().First(Function(x) x.Text.Replace("&", "") = "Save")
                           d.BeginInvoke(Sub() b.PerformClick())
                           Return True
                       End Function)
    End Sub

    Private Shared Function AllControls(c As Control) As IEnumerable(Of Control)
        ' Lists each control followed by all of its descendants, depth first, so buttons nested in
        ' panels are found too.
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    Private Shared Sub SelectFile(grid As DataGridView, strName As String)
        ' Column 1 holds the file name; First throws when no row has it.
        Dim row = grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(1).Value) = strName)
        ' Setting CurrentCell moves the grid's current row to that file, which the model list's
        ' buttons then act on.
        grid.CurrentCell = row.Cells(0)
    End Sub

    Private Shared Function DataFile(f As RalsanexForm, strName As String) As String
        ' The form's path uses backslashes; these are turned into "/" before Path.Combine, so the
        ' result works where "/" is the separator.
        Return Path.Combine(f.G_strFilePath.Replace("\", "/"), strName)
    End Function

    ''' <summary>Saves the settings as strName through the Save button and its dialogs; returns the Save dialog.</summary>
    Private Shared Function Save(f As RalsanexForm, strName As String) As SaveSetting
        Dim s As SaveSetting = Nothing
        ' The old file is deleted first, so a later File.Exists check proves this save wrote it.
        File.Delete(DataFile(f, strName))
        OnDialog(Of SaveSetting)(Sub(d)
                                     s = d
                                     d.TextBoxSSFilename.Text = strName
                                     d.CheckBoxSetDateTime.Checked = False
                                     d.ButtonSSOK.PerformClick()
                                 End Sub)
        ' Both dialog handlers are registered before the click that opens the first dialog,
        ' because the click waits on the dialogs.
        AnswerFileDialog()
        f.ButtonSavesettings.PerformClick()
        ' s is Nothing unless the SaveSetting handler ran.
        Return s
    End Function

    ''' <summary>Loads the settings file strName through the Load button and the model list.</summary>
    Private Shared Sub Load(f As RalsanexForm, strName As String)
        OnDialog(Of ModelList)(Sub(m)
                                   SelectFile(m.DataGridViewML, strName)
                                   m.ButtonMLSelect.PerformClick()
                               End Sub)
        ' The Load button opens the model list that the handler above answers.
        f.ButtonViewdata.PerformClick()
    End Sub

    <Fact>
    Public Sub SavedSettingsLoadBackIntoTheForm()
        Dim f As RalsanexForm = Nothing
        Dim strName As String = "SettingsFileTests_roundtrip"
        Dim texts = Dialogs.Run(Sub()
                                    ToolStandIn.Reset()
                                    f = MainForm()
                                    ' The tool's settings are read into the form first, so every
                                    ' field holds a value before it is changed and saved.
                                    f.ButtonRestrieve.PerformClick()
                                    f.NumericUpDownRetriggerDelay.Value = f.NumericUpDownRetriggerDelay.Maximum
                                    f.ComboBoxBuzzer.Text = f.LIST_ITEM_OFF
                                    Save(f, strName)
                                End Sub)
        ' Check runs after Dialogs.Run returns, so a failure inside a dialog is thrown here.
        Check()
        Assert.Contains(Resources.MSG_ERR_OUTPUT_FILE_COMPLETE, texts)
        Assert.True(File.Exists(DataFile(f, strName)))

        texts = Dialogs.Run(Sub()
                                ' The fields are set to the opposite values, so only loading the
                                ' file can bring back Maximum and Off.
                                f.NumericUpDownRetriggerDelay.Value = f.NumericUpDownRetriggerDelay.Minimum
                                f.ComboBoxBuzzer.Text = f.LIST_ITEM_ON
                                Load(f, strName)
                            End Sub)
        Check()
        Assert.Contains(Resources.MSG_INFO_FILE_READ_COMPLETE, texts)
        Assert.Equal(f.NumericUpDownRetriggerDelay.Maximum, f.NumericUpDownRetriggerDelay.Value)
        Assert.Equal(f.LIST_ITEM_OFF, f.ComboBoxBuzzer.Text)
        ' The file is removed so later runs start without it.
        File.Delete(DataFile(f, strName))
    End Sub

    <Fact>
    Public Sub SaveBeforeWriteKeepsTheEnteredCurrentsOfLaterAndReversePhases()
        Dim f As RalsanexForm = Nothing
        Dim s As SaveSetting = Nothing
        Dim strName As String = "SettingsFileTests_current"
        Dim texts = Dialogs.Run(Sub()
                                    ToolStandIn.Reset()
                                    f = MainForm()
                                    f.ButtonRestrieve.PerformClick()
                                    ' The condition types are set to current first, so the second
                                    ' fields hold currents.
                                    f.ComboBoxCW4thCondition.Text = f.LIST_ITEM_OVER_CURRENT
                                    f.ComboBoxCCW3rdCondition.Text = f.LIST_ITEM_UNDER_CURRENT
                                    f.NumericUpDownCW4thCondition2.Value = 12.5D
                                    ' Leaving each field commits its value, as an entry by hand
                                    ' would.
                                    EditingTests.LeaveField(f.NumericUpDownCW4thCondition2)
                                    f.NumericUpDownCCW3rdCondition2.Value = 7.5D
                                    EditingTests.LeaveField(f.NumericUpDownCCW3rdCondition2)
                                    s = Save(f, strName)
                                End Sub)
        Check()
        Assert.Contains(Resources.MSG_ERR_OUTPUT_FILE_COMPLETE, texts)
        ' In hundredths of an ampere.
        Assert.Equal({"1250", "750"}, {s.GetKeyValue("CLOCKWISE", "4thCurrent", DataFile(f, strName)), s.GetKeyValue("COUNTERCLOCKWISE", "3rdCurrent", DataFile(f, strName))})
        File.Delete(DataFile(f, strName))
    End Sub

    <Fact>
    Public Sub LoadBeforeAnyReadShowsTheFileAndWritesItToTheTool()
        Dim f As RalsanexForm = Nothing
        Dim strName As String = "SettingsFileTests_noread"
        Dim texts = Dialogs.Run(Sub()
                                    ToolStandIn.Reset()
                                    f = MainForm()
                                    f.ButtonRestrieve.PerformClick()
                                    ' speeds other than the tool's 1000
                                    f.NumericUpDownCW1stSpeed.Value = 1500D
                                    f.NumericUpDownCCW1stSpeed.Value = 800D
                                    Save(f, strName)
                                    ' The form shows the tool's settings again; then as just after start with the
                                    ' tool connected: no Read has set the flag or the step sizes.
                                    f.ButtonRestrieve.PerformClick()
                                    RalsanexForm.G_bRecievFlag = False
                                    UserMode.G_uiRotationCount = 0UI
                                    Load(f, strName)
                                End Sub)
        Check()
        Assert.Contains(Resources.MSG_INFO_FILE_READ_COMPLETE, texts)
        ' The loaded file's speeds are shown even though no Read has run.
        Assert.Equal({1500D, 800D}, {f.NumericUpDownCW1stSpeed.Value, f.NumericUpDownCCW1stSpeed.Value})

        texts = Dialogs.Run(Sub()
                                ' True is the "protection off" state, so the write goes ahead.
                                RalsanexForm.G_bSecurityPass = True
                                f.ButtonWritesettings.PerformClick()
                                ' Reading back after the write shows what the tool now holds;
                                ' seeing 1500 and 800 again shows the file's speeds were written.
                                f.ButtonRestrieve.PerformClick()
                            End Sub)
        Assert.Contains(Resources.MSG_INFO_WRITE_COMPLETE, texts)
        Assert.Equal({1500D, 800D}, {f.NumericUpDownCW1stSpeed.Value, f.NumericUpDownCCW1stSpeed.Value})
        File.Delete(DataFile(f, strName))
    End Sub

    <Fact>
    Public Sub LoadLimitsTheSeventhPhaseCurrentByItsOwnMaximum()
        Dim f As RalsanexForm = Nothing
        Dim strName As String = "SettingsFileTests_7thmax"
        Dim texts = Dialogs.Run(Sub()
                                    ToolStandIn.Reset()
                                    f = MainForm()
                                    f.ButtonRestrieve.PerformClick()
                                    Dim s = Save(f, strName)
                                    ' Current limits in hundredths of an ampere: 20 A for the 6th phase, 30 A for the 7th.
                                    s.SetKeyValue("MAXMIN", "6thCurrentMAX", "2000", DataFile(f, strName))
                                    s.SetKeyValue("MAXMIN", "7thCurrentMAX", "3000", DataFile(f, strName))
                                    Load(f, strName)
                                End Sub)
        Check()
        Assert.Contains(Resources.MSG_INFO_FILE_READ_COMPLETE, texts)
        ' 3000 hundredths gives a maximum of 30 A, from the 7th phase's own limit and not from the
        ' 6th phase's 20 A.
        Assert.Equal(30D, f.NumericUpDownCW7thOverCurrent.Maximum)
        File.Delete(DataFile(f, strName))
    End Sub

    <Fact>
    Public Sub LoadWithoutAPlanetaryGearLimitsTheUserRatioByTheToolsMaximum()
        Dim f As RalsanexForm = Nothing
        Dim strName As String = "SettingsFileTests_noplanetary"
        Dim texts = Dialogs.Run(Sub()
                                    ToolStandIn.Reset()
                                    f = MainForm()
                                    f.ButtonRestrieve.PerformClick()
                                    Dim s = Save(f, strName)
                                    ' Ratios in hundredths: no planetary gear, head 2.00, user 10.00, total 1.00.
                                    s.SetKeyValue("TOOL", "PlanetaryGearRation", "0", DataFile(f, strName))
                                    s.SetKeyValue("TOOL", "HeadGearRation", "200", DataFile(f, strName))
                                    s.SetKeyValue("TOOL", "UserGearRation", "1000", DataFile(f, strName))
                                    s.SetKeyValue("TOOL", "TotalGearRation", "100", DataFile(f, strName))
                                    ' The file is changed after the save and before the load, so
                                    ' the load reads the edited ratios.
                                    Load(f, strName)
                                End Sub)
        Check()
        Assert.Contains(Resources.MSG_INFO_FILE_READ_COMPLETE, texts)
        ' The tool's maximum 50.00 over the head ratio 2.00.
        Assert.Equal(25D, f.NumericUpDownGearRationUser.Maximum)
        ' The user ratio of 10.00 lies within the maximum of 25, so it is loaded as it is.
        Assert.Equal(10D, f.NumericUpDownGearRationUser.Value)
        File.Delete(DataFile(f, strName))
    End Sub

    <Fact>
    Public Sub ModelListShowsTheSavedFilesAndDeletesOne()
        Dim rows As New List(Of String)
        Dim f As RalsanexForm = Nothing
        Dialogs.Run(Sub()
                        f = MainForm()
                        ' Small settings files are written by hand; only ModelNoF2 under [PRODUCT]
                        ' matters to the list.
                        File.WriteAllText(DataFile(f, "SettingsFileTests_a"), "[PRODUCT]" & vbLf & "ModelNoF2=MODEL-A" & vbLf)
                        File.WriteAllText(DataFile(f, "SettingsFileTests_b"), "[PRODUCT]" & vbLf & "ModelNoF2=MODEL-B" & vbLf)
                        File.WriteAllText(DataFile(f, "SettingsFileTests_none"), "[TOOL]" & vbLf & "GearStep=5" & vbLf)
                        OnDialog(Of ModelList)(Sub(m)
                                                   rows.AddRange(m.DataGridViewML.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value) & "/" & CStr(r.Cells(1).Value)))
                                                   SelectFile(m.DataGridViewML, "SettingsFileTests_a")
                                                   ' The Yes answer is registered before Delete, which
                                                   ' asks for confirmation.
                                                   AnswerYes()
                                                   m.ButtonMLDelete.PerformClick()
                                                   ' The row count after the delete is recorded, but no
                                                   ' assertion checks it.
                                                   rows.Add("after: " & m.DataGridViewML.Rows.Count)
                                                   m.Close()
                                               End Sub)
                        f.ButtonViewdata.PerformClick()
                    End Sub)
        Check()
        Assert.Contains("MODEL-A/SettingsFileTests_a", rows)
        Assert.Contains("MODEL-B/SettingsFileTests_b", rows)
        ' A file without a model number is not a settings file.
        Assert.DoesNotContain(rows, Function(r) r.Contains("SettingsFileTests_none"))
        ' The delete removes the file itself, not only its row.
        Assert.False(File.Exists(DataFile(f, "SettingsFileTests_a")))
        Assert.True(File.Exists(DataFile(f, "SettingsFileTests_b")))
        File.Delete(DataFile(f, "SettingsFileTests_b"))
        File.Delete(DataFile(f, "SettingsFileTests_none"))
    End Sub

    <Fact>
    Public Sub SaveRefusesAnEmptyOrInvalidFileNameAndStaysOpen()
        Dim bOpen As New List(Of Boolean)
        Dim texts = Dialogs.Run(Sub()
                                    Dim f = MainForm()
                                    ' The Save button is enabled directly, with no Read done
                                    ' first, so the save dialog can be opened.
                                    f.ButtonSavesettings.Enabled = True
                                    OnDialog(Of SaveSetting)(Sub(s)
                                                                 s.TextBoxSSFilename.Text = String.Empty
                                                                 s.ButtonSSOK.PerformClick()
                                                                 ' Visible records whether the dialog stayed open
                                                                 ' after each refused name.
                                                                 bOpen.Add(s.Visible)
                                                                 ' "a/b" holds a path separator and must be refused
                                                                 ' as invalid.
                                                                 s.TextBoxSSFilename.Text = "a/b"
                                                                 s.ButtonSSOK.PerformClick()
                                                                 bOpen.Add(s.Visible)
                                                                 s.Close()
                                                             End Sub)
                                    f.ButtonSavesettings.PerformClick()
                                End Sub)
        Check()
        Assert.Contains(Resources.MSG_ERR_FILENAME_EMPTY, texts)
        Assert.Contains(Resources.MSG_ERR_INVALID_FILENAME, texts)
        ' The dialog stayed open after both refusals.
        Assert.Equal({True, True}, bOpen)
    End Sub

    <Fact>
    Public Sub SaveWritesTheValidFlagsAndTheReverseSpeedsOfTheForm()
        Dim f As RalsanexForm = Nothing
        Dim s As SaveSetting = Nothing
        Dim strName As String = "SettingsFileTests_save"
        Dim ccw As NumericUpDown() = Nothing
        Dim texts = Dialogs.Run(Sub()
                                    ToolStandIn.Reset()
                                    f = MainForm()
                                    f.ButtonRestrieve.PerformClick()
                                    ccw = {f.NumericUpDownCCW1stSpeed, f.NumericUpDownCCW2ndSpeed, f.NumericUpDownCCW3rdSpeed, f.NumericUpDownCCW4thSpeed,
                                           f.NumericUpDownCCW5thSpeed, f.NumericUpDownCCW6thSpeed, f.NumericUpDownCCW7thSpeed}
                                    ' Reverse speeds other than the forward ones.
                                    For Each n In ccw
                                        ' Each reverse speed is set to its minimum so that it
                                        ' differs from the forward speed; the file must keep the
                                        ' reverse value.
                                        n.Value = n.Minimum
                                    Next
                                    s = Save(f, strName)
                                End Sub)
        Check()
        Assert.Contains(Resources.MSG_ERR_OUTPUT_FILE_COMPLETE, texts)
        Dim strFile As String = DataFile(f, strName)
        ' The combos were enabled, so no valid flag says "66".
        Assert.DoesNotContain("66", {"LightingValid", "BuzzerValid", "BrakeValid", "AllowedValid", "ScrewValid"}.Select(Function(k) s.GetKeyValue("COMMON", k, strFile)))
        ' Gear ratio 1.00: the file holds the reverse speeds as shown.
        Assert.Equal(ccw.Select(Function(n) CStr(n.Value)), {"1st", "2nd", "3rd", "4th", "5th", "6th", "7th"}.Select(Function(k) s.GetKeyValue("COUNTERCLOCKWISE", k & "Speed", strFile)))
        File.Delete(strFile)
    End Sub

    <Fact>
    Public Sub SaveWritesTheToolsGearRatiosAndLimitsInWholeHundredths()
        ' Gear ratio max 20.06 / min 0.29; planetary 1.15, planetary 2 2.30, head 1.16.
        ToolStandIn.Control("reset", "set 0110=D607 1D00 8813 0000 FFFFFFFFFFFFFFFF", "set 0301=7300 E600 7400 6400 6400 F401 F401 FFFF")
        Dim f As RalsanexForm = Nothing
        Dim s As SaveSetting = Nothing
        Dim strName As String = "SettingsFileTests_ratios"
        Dim texts = Dialogs.Run(Sub()
                                    f = MainForm()
                                    f.ButtonRestrieve.PerformClick()
                                    s = Save(f, strName)
                                End Sub)
        Check()
        ' Reset comes right after Check, so a failed assertion cannot leave these blocks for other
        ' tests.
        ToolStandIn.Reset()
        Assert.Contains(Resources.MSG_ERR_OUTPUT_FILE_COMPLETE, texts)
        Dim strFile As String = DataFile(f, strName)
        ' Each ratio is stored as a whole number of hundredths, e.g. 20.06 as "2006" and 0.29 as
        ' "29".
        Assert.Equal({"115", "230", "116", "2006", "29"}, {"PlanetaryGearRation", "PlanetaryGearRation2", "HeadGearRation", "GearRationMax", "GearRationMin"}.Select(Function(k) s.GetKeyValue("TOOL", k, strFile)))
        File.Delete(strFile)
    End Sub

End Class
