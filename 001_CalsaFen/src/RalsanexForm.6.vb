Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

End Class
