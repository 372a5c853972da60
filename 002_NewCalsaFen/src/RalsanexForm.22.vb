Partial Public Class RalsanexForm

    ''' <summary>
    ''' Set by CommunicationLib.CommunicateData when the tool's basic-info reply reports battery info.
    ''' </summary>
    Public gOutputBatteryInfo As Boolean = False

    ''' <summary>
    ''' Device type of a volume in a device-change broadcast (Win32 DBT_DEVTYP_VOLUME), skipped by the dialogs' WndProc.
    ''' </summary>
    Public Const DBT_DEVTYP_VOLUME As Integer = DBT_DEVICETYPE.DBT_DEVICETYPE_VOLUME

End Class
