Imports System.Reflection

''' <summary>Start-up of the main form: Load connects to the tool and shows what it read.</summary>
Public Class StartTests

    ''' <summary>Raises the main form's Load again, as at start-up, against the stand-in as it is now.</summary>
    Private Shared Function Start() As RalsanexForm
        Dim f = MainForm()
        f.TextBoxModel.Text = String.Empty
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
                   Assert.Equal(Drawing.SystemColors.Control, f.BackColor)
               End Sub)
    End Sub

    <Fact>
    Public Sub StartWithoutAnAnswerShowsTheErrorColourWithoutAMessage()
        Dim texts = Dialogs.Run(Sub()
                                    ToolStandIn.Control("mode silent")
                                    Dim f = Start()
                                    Assert.Equal(String.Empty, f.TextBoxModel.Text)
                                    Assert.Equal(Drawing.Color.FromArgb(RalsanexForm.G_iErrorBackGroundColor), f.BackColor)
                                    Assert.Equal(Drawing.Color.FromArgb(RalsanexForm.G_iErrorBackGroundColor), f.GroupBoxAccessToTool.BackColor)
                                    ToolStandIn.Reset()
                                    Start()
                                End Sub)
        Assert.Empty(texts)
    End Sub

End Class
