''' <summary>
''' Start-up splash window of the main form. RalsanexForm_Load closes and disposes its default
''' instance when start-up fails.
''' </summary>
Public Class SplashScreenMF
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.FormBorderStyle = FormBorderStyle.None
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ShowInTaskbar = False
    End Sub

End Class
