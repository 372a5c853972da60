Imports System.IO
Imports CalsaFen.My
Imports CalsaFen.My.Resources

''' <summary>The Language, Password, Version and Change Software Version menus of the main form.</summary>
Public Class MenuTests
    Implements IDisposable

    ''' <summary>Protection off with the factory password, as the password tests start and the other tests expect.</summary>
    Private Shared Sub ProtectionOff(f As RalsanexForm)
        ' Both the form's copy and the saved setting are reset, because password checks may read
        ' either one.
        f.G_strSecurityPass = "0000"
        MySettings.Default.SecurityPass = "0000"
        MySettings.Default.SecurityONOFF = "OFF"
        f.ONToolStripMenuItem.Checked = False
        f.OFFToolStripMenuItem.Checked = True
        ' G_bSecurityPass True goes with protection off; RightPasswordTurnsProtectionOn expects
        ' False once protection is on.
        RalsanexForm.G_bSecurityPass = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit calls Dispose after each test of this class, so protection is off again whatever a
        ' test left behind.
        Ui.Run(Sub() ProtectionOff(MainForm()))
    End Sub

    ''' <summary>Types strPass into the next password prompt and presses OK; closes the prompt if it stays open.</summary>
    Private Shared Sub AnswerPassword(strPass As String)
        Dialogs.Answer(Function(d)
                           If Not TypeOf d Is WritePass Then Return False
                           Dim w = CType(d, WritePass)
                           ' BeginInvoke delays the input until the dialog's own message loop is
                           ' running; otherwise the click would happen before ShowDialog starts.
                           d.BeginInvoke(Sub()
                                             ' Mono keeps a reused dialog's last result; .NET starts ShowDialog from None.
                                             w.DialogResult = DialogResult.None
                                             w.TextBoxTool.Text = strPass
                                             w.ButtonWritesettings.PerformClick()
                                             ' A refused password leaves the result None and the
                                             ' prompt open, so it is closed here to let ShowDialog
                                             ' return.
                                             If w.DialogResult = DialogResult.None Then w.Close()
                                         End Sub)
                           Return True
                       End Function)
    End Sub

    <Fact>
    Public Sub ChosenLanguageRelabelsTheFormAndIsKept()
        Ui.Run(Sub()
                   Dim f = MainForm()
                   ' The form is set to English first, so the German labels checked below come
                   ' from this click alone.
                   f.EToolStripMenuItem.PerformClick()
                   f.GToolStripMenuItem.PerformClick()
                   Assert.Equal("Sprache(&L)", f.LanguageLToolStripMenuItem.Text)
                   Assert.True(f.GToolStripMenuItem.Checked)
                   Assert.False(f.EToolStripMenuItem.Checked)
                   ' The chosen language is kept in the settings, and 3 is the value stored for
                   ' German.
                   Assert.Equal(3, MySettings.Default.DefaultLanguage)
                   ' The form is set back to English for the tests that follow.
                   f.EToolStripMenuItem.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub SwitchingToDutchKeepsTheLog()
        ToolStandIn.Reset()
        Ui.Run(Sub()
                   Dim f = MainForm()
                   ConnectTests.Connect(f)
                   ' The log is captured after connecting, so it holds the connect message that
                   ' the relabelling must keep.
                   Dim strLog As String = f.RichTextBoxLog.Text
                   f.DToolStripMenuItem.PerformClick()
                   f.EToolStripMenuItem.PerformClick()
                   Assert.Contains("Connect!", strLog)
                   ' Relabelling to Dutch and then back to English leaves the log text unchanged.
                   Assert.Equal(strLog, f.RichTextBoxLog.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub VersionDialogOpensInTheCurrentLanguage()
        Dim strVersion As String = Nothing
        Dim texts = Dialogs.Run(Sub()
                                    Dim f = MainForm()
                                    ' The language is set directly, not through the menu, so only
                                    ' the version dialog's own labelling is tested.
                                    Language.G_iLanguage = eLanguage.Dutch
                                    Dialogs.Answer(Function(d)
                                                       ' CType throws if some other dialog comes first,
                                                       ' which fails the test.
                                                       Dim v = CType(d, VersionDlg)
                                                       strVersion = v.Label2.Text
                                                       d.BeginInvoke(Sub() v.OK_Button.PerformClick())
                                                       Return True
                                                   End Function)
                                    f.HelpHToolStripMenuItem.PerformClick()
                                    ' English is restored before Dialogs.Run returns.
                                    Language.G_iLanguage = eLanguage.English
                                End Sub)
        ' The only text collected is the Dutch title of the version dialog.
        Assert.Equal({"Versie"}, texts)
        Assert.Equal("Ver. 2.0.0", strVersion)
    End Sub

    <Fact>
    Public Sub RightPasswordTurnsProtectionOn()
        Ui.Run(Sub()
                   Dim f = MainForm()
                   ProtectionOff(f)
                   AnswerPassword("0000")
                   ' The answer is registered before the click, because the click opens the prompt
                   ' and waits on it.
                   f.ONToolStripMenuItem.PerformClick()
                   Assert.True(f.ONToolStripMenuItem.Checked)
                   Assert.False(f.OFFToolStripMenuItem.Checked)
                   ' With protection on, G_bSecurityPass is False.
                   Assert.False(RalsanexForm.G_bSecurityPass)
                   Assert.Equal("ON", MySettings.Default.SecurityONOFF)
               End Sub)
    End Sub

    <Fact>
    Public Sub WrongPasswordIsRefused()
        Dim texts = Dialogs.Run(Sub()
                                    Dim f = MainForm()
                                    ProtectionOff(f)
                                    AnswerPassword("9999")
                                    f.ONToolStripMenuItem.PerformClick()
                                    ' After a wrong password, the menu, the flag and the stored
                                    ' setting all stay at "off".
                                    Assert.False(f.ONToolStripMenuItem.Checked)
                                    Assert.True(RalsanexForm.G_bSecurityPass)
                                    Assert.Equal("OFF", MySettings.Default.SecurityONOFF)
                                End Sub)
        ' The refusal is reported as invalid data.
        Assert.Contains(Resources.MSG_ERR_INVALID_DATA, texts)
    End Sub

    <Fact>
    Public Sub ChangedPasswordIsTheOneAskedNext()
        Dialogs.Run(Sub()
                        Dim f = MainForm()
                        ProtectionOff(f)
                        Dialogs.Answer(Function(d)
                                           ' CType throws if the first dialog is not the
                                           ' change-password one.
                                           Dim c = CType(d, ChangePass)
                                           d.BeginInvoke(Sub()
                                                             c.TextBoxOldPass.Text = "0000"
                                                             c.TextBoxNewPass.Text = "Ab12"
                                                             c.ButtonWritesettings.PerformClick()
                                                         End Sub)
                                           Return True
                                       End Function)
                        f.PassChangeToolStripMenuItem.PerformClick()
                        ' The new password is stored in the settings at once.
                        Assert.Equal("Ab12", MySettings.Default.SecurityPass)

                        ' The next protection prompt accepts the new password, not "0000".
                        AnswerPassword("Ab12")
                        f.ONToolStripMenuItem.PerformClick()
                        Assert.True(f.ONToolStripMenuItem.Checked)
                    End Sub)
    End Sub

    <Fact>
    Public Sub ChangeApplicationWritesSaveAppIniAndClosesTheForm()
        Dim f As RalsanexForm = Nothing
        Dim strIni As String = Nothing
        Ui.Run(Sub()
                   f = MainForm()
                   ' The installer makes the config folder; the program only builds its path.
                   Directory.CreateDirectory(RalsanexForm.G_strConfigPath)
                   strIni = RalsanexForm.G_strConfigPath & "\SaveApp.ini"
                   ' The old file is deleted first, so the lines read below come from this click
                   ' only.
                   File.Delete(strIni)
                   f.ChangeAppToolStripMenuItem.PerformClick()
               End Sub)
        ' The file holds exactly a [Path] section naming the other program.
        Assert.Equal({"[Path]", "Name=FT_FL1"}, File.ReadAllLines(strIni))
        ' The menu closes the main form after writing the file.
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub UnchangedSettingsKeepTheirDefaultsAfterExit()
        Ui.Run(Sub()
                   Dim f = MainForm()
                   ' A first start: no user.config (its path is internal to Mono's settings provider) and
                   ' no setting assigned.
                   Dim tProvider = GetType(Configuration.SettingsProvider).Assembly.GetType("System.Configuration.CustomizableFileSettingsProvider")
                   ' UserLocalFullPath is an internal static property of the settings provider, so
                   ' it is reached through reflection; deleting that file and reloading gives a
                   ' first-start state.
                   File.Delete(CStr(tProvider.GetProperty("UserLocalFullPath", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)))
                   MySettings.Default.Reload()
                   ' Start-up sets the language; exit saves the settings, the next start reads them.
                   f.EToolStripMenuItem.PerformClick()
                   ' Save then Reload mimics an exit followed by a new start.
                   MySettings.Default.Save()
                   MySettings.Default.Reload()
                   Assert.Equal("0000", MySettings.Default.SecurityPass)
                   ' Settings never assigned must come back with their defaults, not empty.
                   Assert.Equal("default", MySettings.Default.DataFilePath)
               End Sub)
    End Sub

End Class
