Imports System.IO
Imports NewCalsaFen.My.Resources

''' <summary>Settings files of NewCalsaFen: saved by SaveSetting, listed and loaded by ModelList.</summary>
Public Class SettingsFileTests

    ' Angle base 360 (one count per degree), time base 10 ms, rotation step 1, gear ratio 1.00.
    Private Const PECULIAR As String = "set 0060=6801 0100 0A00 0100 6400 FFFFFFFFFFFF"

    ''' <summary>
    ''' Holds an exception thrown inside a dialog callback, where it runs on the dialog's message
    ''' loop instead of in the test method; Check reads it and clears it after each Dialogs.Run.
    ''' </summary>
    Private Shared Failure As Exception

    ''' <summary>
    ''' Runs act on the next dialog of type T from that dialog's own message loop. A failure closes
    ''' the dialog and is thrown again by Check.
    ''' </summary>
    Private Shared Sub OnDialog(Of T As Form)(act As Action(Of T))
        ' Any form that is not a T is passed by, so act only ever sees the dialog it was meant
        ' for.
        Dialogs.Answer(Function(d)
                           If Not TypeOf d Is T Then Return False
                           ' BeginInvoke defers act until this answer has returned and the
                           ' dialog's loop is running, so act may click buttons that open further
                           ' dialogs for the answers queued after it.
                           d.BeginInvoke(Sub()
                                             Try
                                                 act(CType(d, T))
                                             Catch ex As Exception
                                                 Failure = ex
                                                 ' Closing the dialog after a failure lets the click
                                                 ' that opened it return, so Dialogs.Run ends and
                                                 ' Check can report the failure.
                                                 d.Close()
                                             End Try
                                         End Sub)
                           Return True
                       End Function)
    End Sub

    ''' <summary>Throws a failure of OnDialog again.</summary>
    Private Shared Sub Check()
        ' The field is cleared before the throw, so a failure is reported only once and does not
        ' carry into the next test; the original exception stays as the inner exception.
        Dim ex = Failure
        Failure = Nothing
        If ex IsNot Nothing Then Throw New Exception(ex.Message, ex)
    End Sub

    Private Shared Function AllControls(c As Control) As IEnumerable(Of Control)
        ' Depth first: each child is followed by all of its descendants. The recursion ends at
        ' controls with no children, so a button nested in containers is still found.
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    Private Shared Function DataFile(f As RalsanexForm, strName As String) As String
        ' Backslashes in G_strFilePath become forward slashes before Path.Combine, so the path
        ' also works where "/" separates directories.
        Return Path.Combine(f.G_strFilePath.Replace("\", "/"), strName)
    End Function

    ''' <summary>Saves the settings as strName through the Save button and its dialogs; returns the Save dialog.</summary>
    Private Shared Function Save(f As RalsanexForm, strName As String) As SaveSetting
        Dim s As SaveSetting = Nothing
        ' Deleting first means a file left by an earlier run cannot pass the checks that read the
        ' saved file.
        File.Delete(DataFile(f, strName))
        OnDialog(Of SaveSetting)(Sub(d)
                                     ' s is set inside the callback; callers read it after
                                     ' Dialogs.Run, once the dialog has been shown.
                                     s = d
                                     d.TextBoxSSFilename.Text = strName
                                     d.CheckBoxSetDateTime.Checked = False
                                     d.ButtonSSOK.PerformClick()
                                 End Sub)
        ' This answer has no type check. It takes the dialog that follows the SaveSetting OK click
        ' and clicks the button whose text, with any "&" mnemonic removed, is "Save".
        Dialogs.Answer(Function(d)
                           ' First throws if no button reads "Save".
                           Dim b = AllControls(d).OfType(Of Button)().First(Function(x) x.Text.Replace("&", "") = "Save")
                           ' The click is posted so that it happens after this answer returns, on
                           ' that dialog's own loop.
                           d.BeginInvoke(Sub() b.PerformClick())
                           Return True
                       End Function)
        f.ButtonSavesettings.PerformClick()
        Return s
    End Function

    ''' <summary>Loads the settings file strName through the Load button and the model list.</summary>
    Private Shared Sub Load(f As RalsanexForm, strName As String)
        OnDialog(Of ModelList)(Sub(m)
                                   ' The row is found by file name in column 1 (column 0 holds the
                                   ' model number). First throws if the file is not listed, and
                                   ' OnDialog turns that into a Failure.
                                   Dim row = m.DataGridViewML.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(1).Value) = strName)
                                   ' Making one of the row's cells current selects that row for
                                   ' the Select button.
                                   m.DataGridViewML.CurrentCell = row.Cells(0)
                                   m.ButtonMLSelect.PerformClick()
                               End Sub)
        f.ButtonViewdata.PerformClick()
    End Sub

    <Fact>
    Public Sub SavedSettingsLoadBackIntoTheForm()
        ' PECULIAR gives known field limits, and 11 and 20 must lie within them: setting a
        ' NumericUpDown Value outside its Minimum and Maximum throws.
        ToolStandIn.Control("reset", PECULIAR)
        Dim f As RalsanexForm = Nothing
        Dim strName As String = "SettingsFileTests_roundtrip"
        Dim texts = Dialogs.Run(Sub()
                                    f = MainForm()
                                    ' The Read fills the fields and their limits and enables Save,
                                    ' as ToolTests asserts after a Read.
                                    f.ButtonRestrieve.PerformClick()
                                    f.NumericTorqueFw.Value = 11
                                    f.ComboBoxLighting.Text = f.LIST_ITEM_DIM
                                    f.CheckBoxPrePhaseFw.Checked = True
                                    f.NumericWorkableLimitTimeRe.Value = 20
                                    Save(f, strName)
                                End Sub)
        ' Check runs before any assert, so a failure inside a dialog is reported as itself.
        Check()
        Assert.Contains(Resources.MSG_ERR_OUTPUT_FILE_COMPLETE, texts)

        texts = Dialogs.Run(Sub()
                                ' Each value is changed to something else, so the asserts only
                                ' pass if the load restores all four.
                                f.NumericTorqueFw.Value = 3
                                f.ComboBoxLighting.Text = f.LIST_ITEM_BRIGHT
                                f.CheckBoxPrePhaseFw.Checked = False
                                f.NumericWorkableLimitTimeRe.Value = 10
                                Load(f, strName)
                            End Sub)
        Check()
        Assert.Contains(Resources.MSG_INFO_FILE_READ_COMPLETE, texts)
        Assert.Equal(11D, f.NumericTorqueFw.Value)
        Assert.Equal(f.LIST_ITEM_DIM, f.ComboBoxLighting.Text)
        Assert.True(f.CheckBoxPrePhaseFw.Checked)
        Assert.Equal(20D, f.NumericWorkableLimitTimeRe.Value)
        File.Delete(DataFile(f, strName))
    End Sub

    <Fact>
    Public Sub ModelListShowsNewCalsaFenFilesByTheirModelNumber()
        Dim rows As New List(Of String)
        Dim f As RalsanexForm = Nothing
        Dialogs.Run(Sub()
                        f = MainForm()
                        ' A file with only the PRODUCT section and the model under
                        ' KEY_MODEL_NO_STRING is enough to be listed.
                        File.WriteAllText(DataFile(f, "SettingsFileTests_new"), "[PRODUCT]" & vbLf & RalsanexForm.KEY_MODEL_NO_STRING & "=RX-EC2500" & vbLf)
                        ' A file that names its model under CalsaFen's key is not one of NewCalsaFen's.
                        File.WriteAllText(DataFile(f, "SettingsFileTests_old"), "[PRODUCT]" & vbLf & "ModelNoF2=DFT045F" & vbLf)
                        OnDialog(Of ModelList)(Sub(m)
                                                   ' Each row becomes "model/file" from columns 0 and
                                                   ' 1, so one assert checks both the model shown and
                                                   ' the file name.
                                                   rows.AddRange(m.DataGridViewML.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value) & "/" & CStr(r.Cells(1).Value)))
                                                   ' Closing the list selects nothing, so no file is
                                                   ' loaded.
                                                   m.Close()
                                               End Sub)
                        f.ButtonViewdata.PerformClick()
                    End Sub)
        Check()
        File.Delete(DataFile(f, "SettingsFileTests_new"))
        File.Delete(DataFile(f, "SettingsFileTests_old"))
        Assert.Contains("RX-EC2500/SettingsFileTests_new", rows)
        ' The predicate rules out any row for the old file, whatever model that row would show.
        Assert.DoesNotContain(rows, Function(r) r.EndsWith("/SettingsFileTests_old"))
    End Sub

    <Fact>
    Public Sub FileWithoutSettingsIsReportedUnreadable()
        Dim f As RalsanexForm = Nothing
        Dim texts = Dialogs.Run(Sub()
                                    f = MainForm()
                                    ' The file has a model number but no settings, so it is listed
                                    ' and then fails to load.
                                    File.WriteAllText(DataFile(f, "SettingsFileTests_empty"), "[PRODUCT]" & vbLf & RalsanexForm.KEY_MODEL_NO_STRING & "=" & "RX-EC2500" & vbLf)
                                    Load(f, "SettingsFileTests_empty")
                                End Sub)
        Check()
        File.Delete(DataFile(f, "SettingsFileTests_empty"))
        ' Skip(1) leaves out the first text, the model list's, so the read error must be the only
        ' message after it.
        Assert.Equal({Resources.MSG_ERR_INI_FILE_READ}, texts.Skip(1))
    End Sub

    <Fact>
    Public Sub SaveWritesTheValidFlagsOfTheEnabledCombos()
        ToolStandIn.Control("reset", PECULIAR)
        Dim f As RalsanexForm = Nothing
        Dim s As SaveSetting = Nothing
        Dim texts = Dialogs.Run(Sub()
                                    f = MainForm()
                                    f.ButtonRestrieve.PerformClick()
                                    s = Save(f, "SettingsFileTests_valid")
                                End Sub)
        Check()
        Assert.Contains(Resources.MSG_ERR_OUTPUT_FILE_COMPLETE, texts)
        ' The tool has every common setting valid, so no valid flag says "66".
        Dim strFile As String = DataFile(f, "SettingsFileTests_valid")
        ' Values are read back from the saved file through GetKeyValue under the common section,
        ' one for each of the seven valid-flag keys.
        Assert.DoesNotContain("66", {RalsanexForm.KEY_LIGHTING_VALID_STRING, RalsanexForm.KEY_BUZZER_VALID_STRING, RalsanexForm.KEY_VARIABLE_SPEED_VALID_STRING, RalsanexForm.KEY_ALLOWED_VALID_STRING,
                                     RalsanexForm.KEY_SCREW_VALID_STRING, RalsanexForm.KEY_INDICATE_TIMING_VALID_STRING, RalsanexForm.KEY_ONLINE_VALID_STRING}.Select(Function(k) s.GetKeyValue(RalsanexForm.SECTION_COMMON_STRING, k, strFile)))
        File.Delete(strFile)
    End Sub

    <Fact>
    Public Sub SaveWritesTheToolsGearRatioAndLimitsInWholeHundredths()
        ' Gear ratio 1.15; impact detect cancel 0-2.3 s.
        ToolStandIn.Control("reset", "set 0060=6801 0100 0A00 0100 7300 FFFFFFFFFFFF", "set 0063=00000000 60EA0000 00000000 FC080000")
        Dim f As RalsanexForm = Nothing
        Dim s As SaveSetting = Nothing
        Dim texts = Dialogs.Run(Sub()
                                    f = MainForm()
                                    f.ButtonRestrieve.PerformClick()
                                    s = Save(f, "SettingsFileTests_ratio")
                                End Sub)
        Check()
        ' Reset runs before the asserts, so the changed gear ratio cannot reach later tests even
        ' if an assert fails.
        ToolStandIn.Reset()
        Assert.Contains(Resources.MSG_ERR_OUTPUT_FILE_COMPLETE, texts)
        Dim strFile As String = DataFile(f, "SettingsFileTests_ratio")
        ' 1.15 × 100 = 115 and 2.3 s × 100 = 230, both written as whole hundredths with no decimal
        ' point.
        Assert.Equal({"115", "230"}, {s.GetKeyValue(RalsanexForm.SECTION_TOOL_STRING, RalsanexForm.KEY_GEARRATION_BASIC_STRING, strFile),
                                      s.GetKeyValue(RalsanexForm.SECTION_MAXMIN_STRING, RalsanexForm.KEY_IMPACT_DETECT_CANCEL_MAX_STRING, strFile)})
        File.Delete(strFile)
    End Sub

    <Fact>
    Public Sub LoadWithoutTheToolTakesTheLimitsOfTheFile()
        ToolStandIn.Control("reset", PECULIAR)
        Dim f As RalsanexForm = Nothing
        Dim strName As String = "SettingsFileTests_offline"
        Dim saved As Decimal() = Nothing
        Dialogs.Run(Sub()
                        f = MainForm()
                        f.ButtonRestrieve.PerformClick()
                        Save(f, strName)
                        ' The four values come from fields whose limits were set by the Read,
                        ' taken after the save.
                        saved = {f.NumericLooseMinFw.Value, f.NumericTorqueRe.Value, f.NumericLooseMinRe.Value, f.NumericDetectCancelRe.Value}
                    End Sub)
        Check()
        ' The program started again with no tool answering: its form has no limits from the tool.
        ToolStandIn.Control("mode silent")
        Dim loaded As Decimal() = Nothing
        Dim texts = Dialogs.Run(Sub()
                                    ' Disposing the form makes My.Forms create a new one, which is
                                    ' not yet visible, so MainForm shows it and runs Load against
                                    ' the silent tool.
                                    f.Dispose()
                                    f = MainForm()
                                    Load(f, strName)
                                    loaded = {f.NumericLooseMinFw.Value, f.NumericTorqueRe.Value, f.NumericLooseMinRe.Value, f.NumericDetectCancelRe.Value}
                                    ' The next test starts the program again, with the tool.
                                    f.Dispose()
                                End Sub)
        Check()
        ' Reset after the run, so silent mode does not reach the tests after this one.
        ToolStandIn.Reset()
        ' After the model list only the read-complete message appears; a start with no answer
        ' shows no message box, as StartTests asserts.
        Assert.Equal({Resources.MSG_INFO_FILE_READ_COMPLETE}, texts.Skip(1))
        ' Equal values show that the file's limits let every loaded value stand, with none cut
        ' back to a limit.
        Assert.Equal(saved, loaded)
        File.Delete(DataFile(f, strName))
    End Sub

    <Fact>
    Public Sub LoadBeforeAnyReadTakesTheFileAndWriteSendsItToTheTool()
        ToolStandIn.Control("reset", PECULIAR)
        Dim f As RalsanexForm = Nothing
        Dim strName As String = "SettingsFileTests_noread"
        Dialogs.Run(Sub()
                        f = MainForm()
                        f.ButtonRestrieve.PerformClick()
                        f.NumericTorqueFw.Value = 11
                        f.ComboBoxLighting.Text = f.LIST_ITEM_DIM
                        f.NumericWorkableLimitTimeRe.Value = 20
                        f.NumericPrePhaseMinFw.Value = 80
                        Save(f, strName)
                    End Sub)
        Check()
        ' The program started again with the tool connected, nothing read from it yet.
        Dim loaded As Object() = Nothing
        Dim texts = Dialogs.Run(Sub()
                                    f.Dispose()
                                    ' The tool's limits as a program start has them, not as the Read above left them.
                                    Call New UserMode().InitializeGlobalVar()
                                    ' Security OFF, whatever an earlier test left: the Write asks no password.
                                    NewCalsaFen.My.Settings.SecurityONOFF = "OFF"
                                    f = MainForm()
                                    Load(f, strName)
                                    ' The values are captured before the Write and Read, so the
                                    ' last assert compares the round trip through the tool with
                                    ' what the file gave.
                                    loaded = {f.NumericTorqueFw.Value, f.ComboBoxLighting.Text, f.NumericWorkableLimitTimeRe.Value, f.NumericPrePhaseMinFw.Value}
                                    f.ButtonWritesettings.PerformClick()
                                    f.ButtonRestrieve.PerformClick()
                                End Sub)
        Check()
        File.Delete(DataFile(f, strName))
        ' After the model list come the read-complete and write-complete messages; a successful
        ' Read adds none.
        Assert.Equal({Resources.MSG_INFO_FILE_READ_COMPLETE, Resources.MSG_INFO_WRITE_COMPLETE}, texts.Skip(1))
        ' The array is Object() because it mixes Decimal values with the combo text.
        Assert.Equal(New Object() {11D, f.LIST_ITEM_DIM, 20D, 80D}, loaded)
        Assert.Equal(loaded, {f.NumericTorqueFw.Value, f.ComboBoxLighting.Text, f.NumericWorkableLimitTimeRe.Value, f.NumericPrePhaseMinFw.Value})
    End Sub

    <Fact>
    Public Sub ClosedSaveDialogIsDisposed()
        Dim save As Form = Nothing
        Dialogs.Run(Sub()
                        Dim f = MainForm()
                        ' Save is enabled by hand because no Read precedes it here.
                        f.ButtonSavesettings.Enabled = True
                        ' With no type check, the first dialog shown is captured and closed
                        ' through a posted Close.
                        Dialogs.Answer(Function(d)
                                           save = d
                                           d.BeginInvoke(Sub() d.Close())
                                           Return True
                                       End Function)
                        f.ButtonSavesettings.PerformClick()
                    End Sub)
        ' Left to the collector, a dialog shown with an owner ends the program: Mono's finalizer
        ' disposes it off the UI thread, and the layout that follows throws.
        Assert.IsType(Of SaveSetting)(save)
        ' The program, not the collector, must have disposed the closed dialog.
        Assert.True(save.IsDisposed)
    End Sub

End Class
