Option Compare Text

Partial Public Class UserMode

    ''' <summary>
    ''' Currency conversion of VB6, kept for the callers that use it: a Decimal, as CDec gives.
    ''' </summary>
    Private Shared Function CCur(ByVal value As Object) As Decimal
        Return CDec(value)
    End Function

End Class
