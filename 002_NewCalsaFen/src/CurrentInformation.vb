''' <summary>
''' Fills this status window from shared UserMode counters when it loads, and closes it when the
''' serial device seems to be gone. On load it shows four levels of distance for the total and trip
''' counters, one amp-hour figure for each built from a high and low part, and the three threshold
''' currents as labels. WndProc watches device-change messages. When a non-volume device changes and
''' a port name is set, it briefly opens RalsanexForm's shared serial port to test it. It closes the
''' form if the port stays shut or anything throws, and otherwise releases the port again.
''' </summary>
Public Class CurrentInformation

    'ステータスウィンドウロード
    Private Sub CurrentInformation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim dResult As Double = 0
        Dim sbDummy As New System.Text.StringBuilder
        Dim lHi As Long = 0
        Dim dLow As Double = 0
        Dim lHiTrip As Long = 0
        Dim dLowTrip As Double = 0
        Dim dCheck As Double = 0

        ' The ^ operator yields a Double, so INTAMP is the Double 3600000 and every division by it
        ' is floating-point.
        Const INTAMP = 3.6 * 10 ^ 6

        '機能使用回数
        '#Total
        dResult = UserMode.G_dTotalElecDistLevel1
        ' Each distance goes through CommonLib.ToHalfAdjust with 1 digit before display; the same
        ' three steps repeat for levels 2 to 4 and for the trip counters.
        dCheck = CommonLib.ToHalfAdjust(dResult, 1)
        TextBoxCITotalDistLv1.Text = dCheck.ToString

        dResult = UserMode.G_dTotalElecDistLevel2
        dCheck = CommonLib.ToHalfAdjust(dResult, 1)
        TextBoxCITotalDistLv2.Text = dCheck.ToString

        dResult = UserMode.G_dTotalElecDistLevel3
        dCheck = CommonLib.ToHalfAdjust(dResult, 1)
        TextBoxCITotalDistLv3.Text = dCheck.ToString

        dResult = UserMode.G_dTotalElecDistLevel4
        dCheck = CommonLib.ToHalfAdjust(dResult, 1)
        TextBoxCITotalDistLv4.Text = dCheck.ToString

        '#Trip
        dResult = UserMode.G_dTripElecDistLevel1
        dCheck = CommonLib.ToHalfAdjust(dResult, 1)
        TextBoxCITripDistLv1.Text = dCheck.ToString

        dResult = UserMode.G_dTripElecDistLevel2
        dCheck = CommonLib.ToHalfAdjust(dResult, 1)
        TextBoxCITripDistLv2.Text = dCheck.ToString

        dResult = UserMode.G_dTripElecDistLevel3
        dCheck = CommonLib.ToHalfAdjust(dResult, 1)
        TextBoxCITripDistLv3.Text = dCheck.ToString

        dResult = UserMode.G_dTripElecDistLevel4
        dCheck = CommonLib.ToHalfAdjust(dResult, 1)
        TextBoxCITripDistLv4.Text = dCheck.ToString

        '消費アンペアアワー
        '#Total
        lHi = CLng(UserMode.G_dTotalElecSumLevelHi * &H100000000)
        ' The low part is divided by 10000 here so it is on the same scale as the high part after
        ' the next step.
        dLow = UserMode.G_dTotalElecSumLevelLow / 10000

        ' The high part, already multiplied by 2^32, is divided by 10000 and scaled by
        ' G_uiElecConversion like the low part. Example: Hi 1, Low 20000, conversion 5 gives
        ' (429496.7296 + 2) * 5 = 2147493.648, which over INTAMP rounds to 0.6.
        dLow = (lHi / 10000 + dLow) * UserMode.G_uiElecConversion
        dLow = dLow / INTAMP
        ' Amp-hours are shown to two decimals, while distances and currents use one.
        dLow = CommonLib.ToHalfAdjust(dLow, 2)

        TextBoxCITotalCurrentUsage.Text = dLow.ToString

        '#Trip
        lHiTrip = CLng(UserMode.G_dTripElecSumLevelHi * &H100000000)
        dLowTrip = UserMode.G_dTripElecSumLevelLow / 10000

        dLowTrip = (lHiTrip / 10000 + dLowTrip) * UserMode.G_uiElecConversion
        dLowTrip = dLowTrip / INTAMP
        dLowTrip = CommonLib.ToHalfAdjust(dLowTrip, 2)
        TextBoxCITripCurrentUsage.Text = dLowTrip.ToString

        '使用電流
        '#Total
        dResult = (UserMode.G_uiElecThresholdLevel1to2 * UserMode.G_uiElecConversion) / 10000
        dCheck = CommonLib.ToHalfAdjust(dResult, 1)
        LabelCITotalLv1_1.Text = dCheck.ToString & "A"
        LabelCITotalLv1_2.Text = dCheck.ToString & "A"

        dResult = (UserMode.G_uiElecThresholdLevel2to3 * UserMode.G_uiElecConversion) / 10000
        dCheck = CommonLib.ToHalfAdjust(dResult, 1)
        LabelCITotalLv2_1.Text = dCheck.ToString & "A"
        LabelCITotalLv2_2.Text = dCheck.ToString & "A"

        dResult = (UserMode.G_uiElecThresholdLevel3to4 * UserMode.G_uiElecConversion) / 10000
        dCheck = CommonLib.ToHalfAdjust(dResult, 1)
        LabelCITotalLv3_1.Text = dCheck.ToString & "A"
        LabelCITotalLv3_2.Text = dCheck.ToString & "A"

        '#Trip
        dResult = (UserMode.G_uiElecThresholdLevel1to2 * UserMode.G_uiElecConversion) / 10000
        dCheck = CommonLib.ToHalfAdjust(dResult, 1)
        LabelCITripLv1_1.Text = dCheck.ToString & "A"
        LabelCITripLv1_2.Text = dCheck.ToString & "A"

        dResult = (UserMode.G_uiElecThresholdLevel2to3 * UserMode.G_uiElecConversion) / 10000
        dCheck = CommonLib.ToHalfAdjust(dResult, 1)
        LabelCITripLv2_1.Text = dCheck.ToString & "A"
        LabelCITripLv2_2.Text = dCheck.ToString & "A"

        dResult = (UserMode.G_uiElecThresholdLevel3to4 * UserMode.G_uiElecConversion) / 10000
        dCheck = CommonLib.ToHalfAdjust(dResult, 1)
        LabelCITripLv3_1.Text = dCheck.ToString & "A"
        LabelCITripLv3_2.Text = dCheck.ToString & "A"

    End Sub

    '独自メッセージ用（無線通信いらず）
    Protected Overrides Sub WndProc(ByRef m As Message)
        ' One CommonLib instance serves both the port disposal and the error log below.
        Dim cCommonLib As New CommonLib
        Try
            'デバイス検出check
            Select Case m.Msg
                Case WM_DEVICECHANGE
                    Dim volume As RalsanexForm.DEV_BROADCAST_VOLUME = New RalsanexForm.DEV_BROADCAST_VOLUME()
                    ' The broadcast header is read from LParam only to check its device type.
                    volume = CType(System.Runtime.InteropServices.Marshal.PtrToStructure(m.LParam, GetType(RalsanexForm.DEV_BROADCAST_VOLUME)), RalsanexForm.DEV_BROADCAST_VOLUME)
                    'ボリューム以外なら
                    If (volume.dbcv_devicetype <> DBT_DEVTYP_VOLUME) Then
                        ' Without a stored port name there is nothing to test, so the message is
                        ' only passed on.
                        If (Not String.IsNullOrEmpty(RalsanexForm.G_strPortNum)) Then
                            'No sharingの可能性あり
                            'Check
                            RalsanexForm.SerialPortMF.Open()

                            If (RalsanexForm.SerialPortMF.IsOpen() = False) Then
                                '接続されていない場合は他のFormはすべて閉じる
                                Me.Close()
                            Else
                                'シリアルポートを閉じる
                                cCommonLib.SerialPortMFDispose()
                            End If
                        End If
                    End If
            End Select

            ' Every message reaches the base handler unless an exception was thrown above.
            MyBase.WndProc(m)
        Catch exc As Exception
            cCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, exc.Message, String.Empty)
            ' Any failure while handling a message is logged under this method's name and then
            ' closes the window.
            Me.Close()
        End Try
    End Sub

End Class
