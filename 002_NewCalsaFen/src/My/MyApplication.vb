' Ends the application on any unhandled exception after showing the exception's message in a
' critical message box.
Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            e.ExitApplication = True
            MsgBox(e.Exception.Message, MsgBoxStyle.Critical, "エラーdbg")
        End Sub

    End Class

End Namespace
