' Turns any unhandled exception into an application exit, after showing its message in a critical
' message box.
Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_UnhandledException(sender As Object, e As ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            e.ExitApplication = True
            MsgBox(e.Exception.Message, MsgBoxStyle.Critical, "エラーdbg")
        End Sub

    End Class

End Namespace
