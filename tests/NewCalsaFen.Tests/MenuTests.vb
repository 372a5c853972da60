''' <summary>The menus of the main form: language, version, password, and the current-information dialog.</summary>
Public Class MenuTests

    ''' <summary>Queues an answer for the next dialog of type T: fill it in and press its button.</summary>
    Private Shared Sub AnswerWith(Of T As Form)(fill As Action(Of T))
        ' The predicate returns False for any form that is not a T, so fill only ever receives a
        ' T, and True only once fill has run on the dialog.
        Dialogs.Answer(Function(d)
                           If TypeOf d IsNot T Then Return False
                           fill(DirectCast(d, T))
                           Return True
                       End Function)
    End Sub

    ''' <summary>Security OFF with the password "0000", as a fresh installation has it.</summary>
    Private Shared Function SecurityOff() As RalsanexForm
        ' MainForm shows the form only once per test run, so whatever earlier tests left in the
        ' form and in My.Settings is overwritten here, in the form field and the setting alike.
        Dim f = MainForm()
        f.G_strSecurityPass = "0000"
        ' Both menu checks are set, because the password tests assert that ON and OFF flip
        ' together or both stay as they are.
        f.ONToolStripMenuItem.Checked = False
        f.OFFToolStripMenuItem.Checked = True
        NewCalsaFen.My.Settings.SecurityONOFF = "OFF"
        Return f
    End Function

    <Fact>
    Public Sub LanguageChoiceRelabelsTheFormAndIsKept()
        Ui.Run(Sub()
                   Dim f = MainForm()
                   ' The language is also checked in My.Settings.DefaultLanguage, which MainForm
                   ' resets to its defaults only at the first start of a run, so later tests see
                   ' whatever language this test leaves.
                   f.GToolStripMenuItem.PerformClick()
                   Assert.Equal("Industriewerkzeug-Einstellungen für DT/TW Serie", f.Text)
                   Assert.True(f.GToolStripMenuItem.Checked)
                   Assert.Equal(3, NewCalsaFen.My.Settings.DefaultLanguage)

                   ' The test ends on English, so the tests after it see the English title and
                   ' texts.
                   f.EToolStripMenuItem.PerformClick()
                   Assert.Equal("Ralsanex Industry Tool Settings for TD/TW series", f.Text)
                   Assert.False(f.GToolStripMenuItem.Checked)
                   Assert.Equal(1, NewCalsaFen.My.Settings.DefaultLanguage)
               End Sub)
    End Sub

    <Fact>
    Public Sub VersionDialogOpens()
        Dim strVersion As String = Nothing
        Dim texts = Dialogs.Run(Sub()
                                    Dim f = MainForm()
                                    ' English is chosen first so the dialog's texts are English,
                                    ' whatever language an earlier test left.
                                    f.EToolStripMenuItem.PerformClick()
                                    ' The answer is queued before the menu click, so it is already
                                    ' in place when the click opens the version dialog.
                                    AnswerWith(Of VersionDlg)(Sub(d)
                                                                  strVersion = d.Label2.Text
                                                                  d.OK_Button.PerformClick()
                                                              End Sub)
                                    f.HelpHToolStripMenuItem.PerformClick()
                                End Sub)
        ' Dialogs.Run returns one text per dialog shown; a single "Version" means no message box
        ' appeared.
        Assert.Equal({"Version"}, texts)
        Assert.Equal("Ver. 1.0.0", strVersion)
    End Sub

    <Fact>
    Public Sub PasswordOnTakesTheRightPassword()
        Dim f As RalsanexForm = Nothing
        Dialogs.Run(Sub()
                        ' f is assigned inside the run so that the asserts after Dialogs.Run can
                        ' read the same form.
                        f = SecurityOff()
                        AnswerWith(Of WritePass)(Sub(d)
                                                     ' "0000" matches the G_strSecurityPass that
                                                     ' SecurityOff set.
                                                     d.TextBoxTool.Text = "0000"
                                                     d.ButtonWritesettings.PerformClick()
                                                 End Sub)
                        f.ONToolStripMenuItem.PerformClick()
                    End Sub)
        Assert.True(f.ONToolStripMenuItem.Checked)
        Assert.False(f.OFFToolStripMenuItem.Checked)
        Assert.Equal("ON", NewCalsaFen.My.Settings.SecurityONOFF)
        Assert.False(RalsanexForm.G_bSecurityPass)
    End Sub

    <Fact>
    Public Sub WrongPasswordIsRefused()
        Dim f As RalsanexForm = Nothing
        Dim texts = Dialogs.Run(Sub()
                                    f = SecurityOff()
                                    Dim dlg As WritePass = Nothing
                                    ' The refusal opens a message box over the prompt: press OK outside the
                                    ' watcher, answer the box, then give up the prompt.
                                    AnswerWith(Of WritePass)(Sub(d)
                                                                 ' The prompt is kept so that the second answer can
                                                                 ' cancel it once the refusal box is answered.
                                                                 dlg = d
                                                                 d.TextBoxTool.Text = "1234"
                                                                 d.BeginInvoke(New MethodInvoker(AddressOf d.ButtonWritesettings.PerformClick))
                                                             End Sub)
                                    ' This answer has no type check, so it takes the next dialog,
                                    ' the refusal box over the prompt.
                                    Dialogs.Answer(Function(box)
                                                       box.DialogResult = DialogResult.OK
                                                       ' Cancelling the prompt ends the ON click with the
                                                       ' menu still on OFF, which the asserts below check.
                                                       dlg.DialogResult = DialogResult.Cancel
                                                       Return True
                                                   End Function)
                                    f.ONToolStripMenuItem.PerformClick()
                                End Sub)
        ' The refusal box's text is among the dialog texts, next to the prompt's own.
        Assert.Contains(NewCalsaFen.My.Resources.MSG_ERR_INVALID_DATA, texts)
        Assert.False(f.ONToolStripMenuItem.Checked)
        Assert.True(f.OFFToolStripMenuItem.Checked)
        Assert.Equal("OFF", NewCalsaFen.My.Settings.SecurityONOFF)
    End Sub

    <Fact>
    Public Sub PasswordIsChanged()
        Dim f As RalsanexForm = Nothing
        Dialogs.Run(Sub()
                        f = SecurityOff()
                        AnswerWith(Of ChangePass)(Sub(d)
                                                      ' The old password must match the "0000" that
                                                      ' SecurityOff stored.
                                                      d.TextBoxOldPass.Text = "0000"
                                                      d.TextBoxNewPass.Text = "abc123"
                                                      d.ButtonWritesettings.PerformClick()
                                                  End Sub)
                        f.PassChangeToolStripMenuItem.PerformClick()
                    End Sub)
        Assert.Equal("abc123", f.G_strSecurityPass)
        ' The new password is checked both in the form and in My.Settings.SecurityPass.
        Assert.Equal("abc123", NewCalsaFen.My.Settings.SecurityPass)
    End Sub

    <Fact>
    Public Sub CurrentInformationShowsTheTotalsReadFromTheTool()
        Dim strDistLv1 As String = Nothing
        Dim strUsage As String = Nothing
        Dim strBand As String = Nothing
        Dialogs.Run(Sub()
                        ' Reset first, so the totals below are the tool's default data and not
                        ' values set by an earlier test.
                        ToolStandIn.Reset()
                        Dim f = MainForm()
                        ' The Read comes before the Current Info click, so the dialog shows totals
                        ' read from the tool.
                        f.ButtonRestrieve.PerformClick()
                        AnswerWith(Of CurrentInformation)(Sub(d)
                                                              strDistLv1 = d.TextBoxCITotalDistLv1.Text
                                                              strUsage = d.TextBoxCITotalCurrentUsage.Text
                                                              strBand = d.LabelCITotalLv1_1.Text
                                                              ' Closing the dialog lets the Current Info click
                                                              ' return, so Dialogs.Run can end.
                                                              d.Close()
                                                          End Sub)
                        f.ButtonCurrentInfo.PerformClick()
                    End Sub)
        Assert.Equal("50", strDistLv1)
        Assert.Equal("954.44", strUsage)
        Assert.Equal("10A", strBand)
    End Sub

End Class
