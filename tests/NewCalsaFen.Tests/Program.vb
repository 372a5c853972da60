''' <summary>The program as it starts: its default main form, which the dialogs use too.</summary>
Public Module Program
    Private Started As Boolean

    ''' <summary>
    ''' Shows the default RalsanexForm once (Load connects to the tool stand-in, Shown follows) and
    ''' returns it. Call it inside Ui.Run or Dialogs.Run.
    ''' </summary>
    Public Function MainForm() As RalsanexForm
        Dim f As RalsanexForm = NewCalsaFen.My.MyProject.Forms.RalsanexForm
        If Not f.Visible Then
            ' Each run starts from the default settings, whatever an earlier run kept.
            If Not Started Then StartSettings.Defaults(NewCalsaFen.My.MySettings.Default)
            ' A form shown anew starts as the program does: nothing read from the tool yet.
            RalsanexForm.G_bRecievFlag = False
            Started = True
            f.Show()
            Ui.Pump()
        End If
        Return f
    End Function
End Module
