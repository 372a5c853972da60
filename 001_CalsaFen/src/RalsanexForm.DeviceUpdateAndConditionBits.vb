Option Compare Text

Partial Public Class RalsanexForm

    ''' <summary>
    ''' WndProc posts DeviceUpdate to the form's thread through this delegate.
    ''' </summary>
    Public Delegate Sub DeviceUpdateDelegate()

    ' Bits of the phase condition-type words (str1stConditionType ... str7thConditionType).
    Public Const CLUTCH As ULong = 1UL
    Public Const OVER_ANGLE As ULong = 2UL
    Public Const UNDER_ANGLE As ULong = 4UL
    Public Const OVER_TIME As ULong = 8UL
    Public Const UNDER_TIME As ULong = 16UL
    Public Const OVER_CURRENT As ULong = 32UL
    Public Const Under_CURRENT As ULong = 64UL

End Class
