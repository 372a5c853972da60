' Decodes fixed-width text records into shared G_ fields. Each numeric field is 8 characters at a
' fixed offset and is turned into a number by GetUInteger; time-like values are then multiplied by
' G_uiSamplingInterval and 0.001. Each of the three functions returns 0 on success, or logs the
' exception message under its own method name and returns -1. G_uiSamplingInterval is read here
' but never set, so it must hold its value before any call.
Option Compare Text

Partial Public Class UserMode

    ''' <summary>
    ''' Needs strData1 of at least 32 characters (four 8-character fields at offsets 0, 8, 16 and
    ''' 24) and strData2 of at least 16. A shorter or Nothing argument throws inside the Try and
    ''' yields -1.
    ''' </summary>
    Public Function SetStrRequestTotalDistInfo(ByVal strData1 As String, ByVal strData2 As String) As Integer

        Dim LibCmn As New CommonLib

        Try

            ' Raw values go into the fields first and are scaled in place further down, so the
            ' fields hold raw values until then. Example of the scaling: a raw 2500 with
            ' G_uiSamplingInterval 10 becomes 2500 * 10 * 0.001 = 25.
            G_dTotalElecDistLevel1 = GetUInteger(strData1.Substring(0, 8))
            G_dTotalElecDistLevel2 = GetUInteger(strData1.Substring(8, 8))
            G_dTotalElecDistLevel3 = GetUInteger(strData1.Substring(16, 8))
            G_dTotalElecDistLevel4 = GetUInteger(strData1.Substring(24, 8))
            G_dTotalElecSumLevelHi = GetUInteger(strData2.Substring(0, 8))
            G_dTotalElecSumLevelLow = GetUInteger(strData2.Substring(8, 8))

            '0.001 = (1 / 1000)
            G_dTotalElecDistLevel1 = G_dTotalElecDistLevel1 * G_uiSamplingInterval * 0.001
            G_dTotalElecDistLevel2 = G_dTotalElecDistLevel2 * G_uiSamplingInterval * 0.001
            G_dTotalElecDistLevel3 = G_dTotalElecDistLevel3 * G_uiSamplingInterval * 0.001
            G_dTotalElecDistLevel4 = G_dTotalElecDistLevel4 * G_uiSamplingInterval * 0.001

            G_dTotalElecSumLevelHi = G_dTotalElecSumLevelHi * G_uiSamplingInterval * 0.001
            G_dTotalElecSumLevelLow = G_dTotalElecSumLevelLow * G_uiSamplingInterval * 0.001

        Catch ex As Exception

            ' Fields assigned before the failing step keep their new values, raw or scaled, so a
            ' -1 can leave the G_ fields partly updated.
            LibCmn.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message, String.Empty)
            Return -1

        End Try

        Return 0

    End Function

    ''' <summary>
    ''' Uses the same layout and scaling as SetStrRequestTotalDistInfo, but fills the trip fields
    ''' and leaves the total fields untouched.
    ''' </summary>
    Public Function SetStrRequestTripDistInfo(ByVal strData1 As String, ByVal strData2 As String) As Integer

        Dim LibCmn As New CommonLib

        Try

            G_dTripElecDistLevel1 = GetUInteger(strData1.Substring(0, 8))
            G_dTripElecDistLevel2 = GetUInteger(strData1.Substring(8, 8))
            G_dTripElecDistLevel3 = GetUInteger(strData1.Substring(16, 8))
            G_dTripElecDistLevel4 = GetUInteger(strData1.Substring(24, 8))
            G_dTripElecSumLevelHi = GetUInteger(strData2.Substring(0, 8))
            G_dTripElecSumLevelLow = GetUInteger(strData2.Substring(8, 8))

            '0.001 = (1 / 1000)
            G_dTripElecDistLevel1 = G_dTripElecDistLevel1 * G_uiSamplingInterval * 0.001
            G_dTripElecDistLevel2 = G_dTripElecDistLevel2 * G_uiSamplingInterval * 0.001
            G_dTripElecDistLevel3 = G_dTripElecDistLevel3 * G_uiSamplingInterval * 0.001
            G_dTripElecDistLevel4 = G_dTripElecDistLevel4 * G_uiSamplingInterval * 0.001

            G_dTripElecSumLevelHi = G_dTripElecSumLevelHi * G_uiSamplingInterval * 0.001
            G_dTripElecSumLevelLow = G_dTripElecSumLevelLow * G_uiSamplingInterval * 0.001

        Catch ex As Exception

            LibCmn.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message, String.Empty)
            Return -1

        End Try

        Return 0

    End Function

    Public Function SetImpactMaintenanceInfo(ByVal strData1 As String, ByVal strData2 As String) As Integer

        Dim LibCmn As New CommonLib

        Try

            ' strData1 must be at least 24 characters. It holds two 4-character text codes at 0
            ' and 4, then two 8-character counts at 8 and 16, and the counts are stored unscaled.
            G_strCountSelectMode = strData1.Substring(0, 4)
            G_strCountSelectType = strData1.Substring(4, 4)
            G_uiAlarmCountSetting = GetUInteger(strData1.Substring(8, 8))
            G_uiStopCounterSetting = GetUInteger(strData1.Substring(16, 8))
            ' strData2 must be at least 24 characters. Characters 4 to 7 are skipped, and only the
            ' two time settings at 8 and 16 get the sampling-interval scaling.
            G_strTimeSelectMode = strData2.Substring(0, 4)
            G_dAlarmTimeSetting = GetUInteger(strData2.Substring(8, 8))
            G_dAlarmTimeSetting = G_dAlarmTimeSetting * G_uiSamplingInterval * 0.001
            G_dStopTimeSetting = GetUInteger(strData2.Substring(16, 8))
            G_dStopTimeSetting = G_dStopTimeSetting * G_uiSamplingInterval * 0.001

        Catch ex As Exception

            LibCmn.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message, String.Empty)
            Return -1

        End Try

        Return 0

    End Function

End Class
