' Handles the main form's device-related behaviour. On first show it raises maintenance alerts and
' fills the unit labels. For WM_DEVICECHANGE, WndProc defers the real work to DeviceUpdate through
' BeginInvoke, so it runs on the UI thread after the message returns. DeviceUpdate first probes
' the serial port in G_strPortNum and switches the form into the error-coloured disconnected state
' if that fails; while ButtonMaintenance is disabled, it then relocates the port, reads product
' data through UsbBasicInfo and restores the normal look. Connection state is shared with the rest
' of the form through G_bConnectFlag, G_bRecievFlag, G_strPortNum and g_ChangeAppFlg, and status
' text goes through OutputErrMsg in the language chosen by Language.G_iLanguage.
Option Compare Text

Imports System.Windows.Forms
Imports System.IO
Imports System.IO.Ports
Imports System.Threading.Thread
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Timers
Imports System.Text


Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

#Region "Constant list"
    ''' <summary>
    ''' Window message number Windows sends when a device or medium is added or removed; WndProc
    ''' matches on it.
    ''' </summary>
    Public Const WM_DEVICECHANGE As Integer = &H219

#End Region

#Region "Global variable"

#End Region

#Region "Controls"
#End Region

#Region "Form event"
    ''' <summary>
    ''' Runs when the form is first displayed. DeviceUpdate repeats the same alert tests after each
    ''' successful connection, so the operator is warned both at start-up and on each reconnect.
    ''' </summary>
    Private Sub RalsanexForm_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.BringToFront()
        ' Count-based alert applies only when the count mode is one of the two listed codes; the
        ' selected type then decides which counter is compared. Example: with
        ' G_uiAlarmCountSetting 500 and G_uiTripMotorDriveCount 500 the test is true because it
        ' uses <=, so the message appears as soon as the counter reaches the setting.
        If "AAAA".Equals(UserMode.G_strCountSelectMode) Or "5555".Equals(UserMode.G_strCountSelectMode) Then
            If "AAAA".Equals(UserMode.G_strCountSelectType) Then
                If (UserMode.G_uiAlarmCountSetting <= UserMode.G_uiTripMotorDriveCount) Then
                    MessageBox.Show(My.Resources.MSG_INFO_MAINTENANCE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                End If
            ElseIf EXCEPT_STRING_2.Equals(UserMode.G_strCountSelectType) Then
                If (UserMode.G_uiAlarmCountSetting <= UserMode.G_uiTripOkCount) Then
                    MessageBox.Show(My.Resources.MSG_INFO_MAINTENANCE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                End If
            End If
        End If
        ' The time-based alert is checked independently of the count alert, so a tool past both
        ' limits gets two identical message boxes in a row.
        If "AAAA".Equals(UserMode.G_strTimeSelectMode) Or "5555".Equals(UserMode.G_strTimeSelectMode) Then
            If (UserMode.G_dAlarmTimeSetting <= UserMode.G_dTripImpactTime) Then
                MessageBox.Show(My.Resources.MSG_INFO_MAINTENANCE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            End If
        End If

        ' Unit labels start with a bracketed dash placeholder.
        Dim strBlank As String = "[-]"
        LabelPrePhaseUnitsFw.Text = strBlank
        LabelPrePhaseUnitsRe.Text = strBlank
        LabelPostPhaseUnitsFw.Text = strBlank
        LabelPostPhaseUnitsRe.Text = strBlank
        LabelLooseUnitFw.Text = strBlank
        LabelLooseUnitRe.Text = strBlank

        ' These two raw bytes are decoded as UTF-8 below into one character; they must stay a
        ' valid UTF-8 sequence, or GetString substitutes a replacement character.
        Dim byteTemperatureunit As Byte()
        byteTemperatureunit = New Byte(1) {}
        byteTemperatureunit(0) = &HC2
        byteTemperatureunit(1) = &HB0

        ' Wrapped in brackets to match the placeholder style of the other unit labels.
        Dim strComma As String = "[" & Encoding.UTF8.GetString(byteTemperatureunit) & "]"
        LabelPostPhaseUnitsFwSub.Text = strComma
        LabelPostPhaseUnitsReSub.Text = strComma

        ' Focus is set after any modal alerts above have closed.
        TextBoxTool.Focus()
    End Sub

    ''' <summary>
    ''' Intercepts every window message. For WM_DEVICECHANGE it reads LParam as a
    ''' DEV_BROADCAST_VOLUME header and queues DeviceUpdate with BeginInvoke instead of calling it,
    ''' so WndProc returns quickly and the serial and USB work runs later on the same UI thread.
    ''' Exit Select only leaves the Select block, so MyBase.WndProc still runs for volume
    ''' notifications.
    ''' </summary>
    Protected Overloads Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        Dim changeDrive As New List(Of String)
        Dim objCommonLib As New CommonLib
        Try
            Select Case m.Msg
                Case WM_DEVICECHANGE
                    Dim dbcv As DEV_BROADCAST_VOLUME = New DEV_BROADCAST_VOLUME
                    dbcv = CType(Marshal.PtrToStructure(m.LParam, GetType(DEV_BROADCAST_VOLUME)), DEV_BROADCAST_VOLUME)
                    ' Broadcasts whose header reports the volume device type stop here; every
                    ' other device type schedules one DeviceUpdate per message, so several
                    ' notifications queue several full checks.
                    If DBT_DEVICETYPE.DBT_DEVICETYPE_VOLUME = dbcv.dbcv_devicetype Then Exit Select
                    Me.BeginInvoke(New MethodInvoker(AddressOf DeviceUpdate))
            End Select
            MyBase.WndProc(m)
        Catch ex As Exception
            ' Exceptions are logged under this method's name and not rethrown into the message
            ' loop.
            objCommonLib.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try

    End Sub

    ''' <summary>
    ''' Works in two stages. Stage one tests the last known port. Stage two is reached only if stage
    ''' one did not return, and reconnects when the form is in its disconnected state. bCommflag
    ''' records a successful reconnect so the model-number comparison at the end runs outside the
    ''' try blocks.
    ''' </summary>
    Private Sub DeviceUpdate()
        Dim changeDrive As String = ""
        Dim bCommflag As Boolean = False
        Dim changeDrives As New List(Of String)
        Dim objCommonLib As New CommonLib

        objCommonLib.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod().Name, "Start", String.Empty)
        ' g_ChangeAppFlg is raised while this method shows its error dialogs. A modal dialog keeps
        ' pumping messages, so DeviceUpdate calls queued meanwhile can run during it; they leave
        ' here instead of re-entering.
        If (g_ChangeAppFlg) Then
            Exit Sub
        End If

        Try
            Try
                ' An empty G_strPortNum means no port is known, so the probe is skipped and stage
                ' two decides.
                If Not String.IsNullOrEmpty(G_strPortNum) Then
                    ' Opening the port is the liveness test: if Open throws, the catch below puts
                    ' the form into the disconnected state.
                    SerialPortMF.Open()
                    ' If Open returns but the port is not open, the same disconnect handling runs
                    ' here. Clearing G_strPortNum makes later notifications skip this probe until
                    ' stage two finds a port again.
                    If Not SerialPortMF.IsOpen() Then
                        G_strPortNum = String.Empty
                        ' Codes 0 and 1 both give English text; a code outside 0 to 10 shows no
                        ' status message, but the reset below still runs.
                        If 0 = Language.G_iLanguage Then
                            OutputErrMsg("Disconnect!", changeDrives)
                        ElseIf 1 = Language.G_iLanguage Then
                            OutputErrMsg("Disconnect!", changeDrives)
                        ElseIf 2 = Language.G_iLanguage Then
                            OutputErrMsg("Déconnecter!", changeDrives)
                        ElseIf 3 = Language.G_iLanguage Then
                            OutputErrMsg("Nicht verbunden!", changeDrives)
                        ElseIf 4 = Language.G_iLanguage Then
                            OutputErrMsg("Disconnesso!", changeDrives)
                        ElseIf 5 = Language.G_iLanguage Then
                            OutputErrMsg("Verbreek verbinding!", changeDrives)
                        ElseIf 6 = Language.G_iLanguage Then
                            OutputErrMsg("¡Desconectar!", changeDrives)
                        ElseIf 7 = Language.G_iLanguage Then
                            OutputErrMsg("Desconectar!", changeDrives)
                        ElseIf 8 = Language.G_iLanguage Then
                            OutputErrMsg("断开！", changeDrives)
                        ElseIf 9 = Language.G_iLanguage Then
                            OutputErrMsg("เลิกเชื่อมต่อ!!", changeDrives)
                        ElseIf 10 = Language.G_iLanguage Then
                            OutputErrMsg("Memutuskan!", changeDrives)
                        End If
                        'ボタン
                        TextBoxModel.Text = String.Empty
                        ' Clearing the identity boxes and disabling ButtonMaintenance lets stage
                        ' two run on a later notification, because stage two only reconnects while
                        ' that button is disabled.
                        TextBoxID.Text = String.Empty
                        TextBoxTool.Text = String.Empty
                        TextBoxControl.Text = String.Empty
                        ButtonWritesereal.Visible = False
                        TextBoxID.ReadOnly = True
                        ButtonMaintenance.Enabled = False
                        ' FormBGを変更する
                        Me.BackColor = System.Drawing.Color.FromArgb(G_iErrorBackGroundColor)
                        ' The error colour is applied to the form and each group box; the buttons
                        ' are then refreshed so they repaint against the new background
                        ' immediately.
                        GroupBoxAccessInPC.BackColor = System.Drawing.Color.FromArgb(G_iErrorBackGroundColor)
                        GroupBoxAccessToTool.BackColor = System.Drawing.Color.FromArgb(G_iErrorBackGroundColor)
                        GroupBoxFactoryInit.BackColor = System.Drawing.Color.FromArgb(G_iErrorBackGroundColor)
                        GroupBoxMaintenance.BackColor = System.Drawing.Color.FromArgb(G_iErrorBackGroundColor)
                        ButtonMaintenance.Refresh()
                        ButtonRestrieve.Refresh()
                        ButtonViewdata.Refresh()
                        ButtonSavesettings.Refresh()
                        ButtonWritesettings.Refresh()

                        ' Shared flags tell the rest of the form that no tool is connected and
                        ' nothing is being received.
                        G_bConnectFlag = False
                        G_bRecievFlag = False
                    Else

                        ' The probe succeeded; the port is passed to CommonLib's
                        ' SerialPortMFDispose, and the method carries on to stage two.
                        objCommonLib.SerialPortMFDispose()
                    End If
                End If
            Catch ex As Exception
                ' Open threw: same reset as the branch above, plus a log entry, followed by a
                ' Return that skips stage two for this notification.
                G_strPortNum = String.Empty
                If 0 = Language.G_iLanguage Then
                    OutputErrMsg("Disconnect!", changeDrives)
                ElseIf 1 = Language.G_iLanguage Then
                    OutputErrMsg("Disconnect!", changeDrives)
                ElseIf 2 = Language.G_iLanguage Then
                    OutputErrMsg("Déconnecter!", changeDrives)
                ElseIf 3 = Language.G_iLanguage Then
                    OutputErrMsg("Nicht verbunden!", changeDrives)
                ElseIf 4 = Language.G_iLanguage Then
                    OutputErrMsg("Disconnesso!", changeDrives)
                ElseIf 5 = Language.G_iLanguage Then
                    OutputErrMsg("Verbreek verbinding!", changeDrives)
                ElseIf 6 = Language.G_iLanguage Then
                    OutputErrMsg("¡Desconectar!", changeDrives)
                ElseIf 7 = Language.G_iLanguage Then
                    OutputErrMsg("Desconectar!", changeDrives)
                ElseIf 8 = Language.G_iLanguage Then
                    OutputErrMsg("断开！", changeDrives)
                ElseIf 9 = Language.G_iLanguage Then
                    OutputErrMsg("เลิกเชื่อมต่อ!!", changeDrives)
                ElseIf 10 = Language.G_iLanguage Then
                    OutputErrMsg("Memutuskan!", changeDrives)
                End If

                objCommonLib.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod().Name, ex.Message, String.Empty)
                'ボタン
                TextBoxModel.Text = String.Empty
                TextBoxID.Text = String.Empty
                TextBoxTool.Text = String.Empty
                TextBoxControl.Text = String.Empty
                ButtonWritesereal.Visible = False
                TextBoxID.ReadOnly = True
                ButtonMaintenance.Enabled = False
                ' FormBGを変更する
                Me.BackColor = System.Drawing.Color.FromArgb(G_iErrorBackGroundColor)
                GroupBoxAccessInPC.BackColor = System.Drawing.Color.FromArgb(G_iErrorBackGroundColor)
                GroupBoxAccessToTool.BackColor = System.Drawing.Color.FromArgb(G_iErrorBackGroundColor)
                GroupBoxFactoryInit.BackColor = System.Drawing.Color.FromArgb(G_iErrorBackGroundColor)
                GroupBoxMaintenance.BackColor = System.Drawing.Color.FromArgb(G_iErrorBackGroundColor)
                ButtonMaintenance.Refresh()
                ButtonRestrieve.Refresh()
                ButtonViewdata.Refresh()
                ButtonSavesettings.Refresh()
                ButtonWritesettings.Refresh()

                G_bConnectFlag = False
                G_bRecievFlag = False

                ' Returning here leaves bCommflag False, so the model-number check at the end is
                ' skipped too.
                Return
            End Try

            Dim iret As Integer
            iret = 0

            Dim uib As UsbBasicInfo = New UsbBasicInfo

            Try
                ' Stage two runs only while ButtonMaintenance is disabled, the state the
                ' disconnect branches leave behind; if the tool is connected and that button is
                ' enabled, the notification does nothing more.
                If Not ButtonMaintenance.Enabled Then
                    changeDrive = TextBoxModel.Text
                    ' The port is looked up again from G_strDeviceName, so a tool on a different
                    ' port is still found; the result becomes the port probed by stage one next
                    ' time.
                    G_strPortNum = GetTargetComPort(G_strDeviceName)

                    ' The return code drives the branches below: 0 connects, 3 and 4 each get
                    ' their own message, 1 and 2 share the invalid-command message, and any other
                    ' value shows nothing.
                    iret = uib.UsbBasicInfoMain(Me)
                    Try


                        ' ExecDischargeRelease runs whatever iret was. Its failure is only logged,
                        ' so the connection result is still reported, and G_iWriteFlag is cleared
                        ' only when it succeeds.
                        Dim objUserMode As UserMode = New UserMode
                        objUserMode.ExecDischargeRelease(Me)
                        G_iWriteFlag = 0
                    Catch ex As Exception

                        objCommonLib.OutputLog("DeviceUpdate ExecDischargeRelease", ex.Message, String.Empty)
                    End Try

                    ' Success path: show status, copy the product data into the identity boxes,
                    ' and restore normal colours, including both tab pages, which the error paths
                    ' never recolour.
                    If 0 = iret Then
                        If 0 = Language.G_iLanguage Then
                            OutputErrMsg("Connect!", changeDrives)
                        ElseIf 1 = Language.G_iLanguage Then
                            OutputErrMsg("Connect!", changeDrives)
                        ElseIf 2 = Language.G_iLanguage Then
                            OutputErrMsg("Relier!", changeDrives)
                        ElseIf 3 = Language.G_iLanguage Then
                            OutputErrMsg("Verbunden!", changeDrives)
                        ElseIf 4 = Language.G_iLanguage Then
                            OutputErrMsg("Connesso!", changeDrives)
                        ElseIf 5 = Language.G_iLanguage Then
                            OutputErrMsg("Verbind!", changeDrives)
                        ElseIf 6 = Language.G_iLanguage Then
                            OutputErrMsg("¡Conectar!", changeDrives)
                        ElseIf 7 = Language.G_iLanguage Then
                            OutputErrMsg("Conectar!", changeDrives)
                        ElseIf 8 = Language.G_iLanguage Then
                            OutputErrMsg("连接！", changeDrives)
                        ElseIf 9 = Language.G_iLanguage Then
                            OutputErrMsg("เเชื่อมต่อ!", changeDrives)
                        ElseIf 10 = Language.G_iLanguage Then
                            OutputErrMsg("Sambung!", changeDrives)
                        End If

                        TextBoxModel.Text = UsbBasicInfo.G_structProductInfo.strModelNo
                        TextBoxID.Text = UsbBasicInfo.G_structProductInfo.strSerialNo
                        TextBoxTool.Text = UsbBasicInfo.G_structProductInfo.strToolNo
                        TextBoxControl.Text = UsbBasicInfo.G_structProductInfo.strCtrlNo
                        ' FormBGを変更する
                        Me.BackColor = SystemColors.Control
                        GroupBoxAccessInPC.BackColor = SystemColors.Control
                        GroupBoxAccessToTool.BackColor = SystemColors.Control
                        GroupBoxFactoryInit.BackColor = SystemColors.Control
                        GroupBoxMaintenance.BackColor = SystemColors.Control
                        TabPageForward.BackColor = SystemColors.Control
                        TabPageReverse.BackColor = SystemColors.Control
                        ButtonMaintenance.Refresh()
                        ButtonRestrieve.Refresh()
                        ButtonViewdata.Refresh()
                        ButtonSavesettings.Refresh()
                        ButtonWritesettings.Refresh()

                        ' Only the connect flag is set here; G_bRecievFlag keeps whatever value it
                        ' had.
                        G_bConnectFlag = True

                        ' The same maintenance alerts as on first show, re-evaluated on each
                        ' successful connection.
                        If "AAAA".Equals(UserMode.G_strCountSelectMode) Or "5555".Equals(UserMode.G_strCountSelectMode) Then
                            If "AAAA".Equals(UserMode.G_strCountSelectType) Then
                                If (UserMode.G_uiAlarmCountSetting <= UserMode.G_uiTripMotorDriveCount) Then
                                    MessageBox.Show(My.Resources.MSG_INFO_MAINTENANCE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                                End If
                            ElseIf EXCEPT_STRING_2.Equals(UserMode.G_strCountSelectType) Then
                                If (UserMode.G_uiAlarmCountSetting <= UserMode.G_uiTripOkCount) Then
                                    MessageBox.Show(My.Resources.MSG_INFO_MAINTENANCE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                                End If
                            End If
                        End If

                        If "AAAA".Equals(UserMode.G_strTimeSelectMode) Or "5555".Equals(UserMode.G_strTimeSelectMode) Then
                            If (UserMode.G_dAlarmTimeSetting <= UserMode.G_dTripImpactTime) Then
                                MessageBox.Show(My.Resources.MSG_INFO_MAINTENANCE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                            End If
                        End If


                        ' Marks the reconnect so the model-number comparison after the try blocks
                        ' runs.
                        bCommflag = True
                    ElseIf 3 = iret Then
                        ' Raising g_ChangeAppFlg around the dialog makes any DeviceUpdate run
                        ' meanwhile exit at the top; the flag drops once the dialog closes.
                        g_ChangeAppFlg = True
                        MessageBox.Show(My.Resources.MSG_ERR_VERSION_MISMATCH, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                        g_ChangeAppFlg = False
                    ElseIf 4 = iret Then
                        g_ChangeAppFlg = True
                        MessageBox.Show(My.Resources.MSG_ERR_CATEGOLY_INCONNECT, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                        g_ChangeAppFlg = False
                    ElseIf 1 = iret Or 2 = iret Then
                        g_ChangeAppFlg = True
                        MessageBox.Show(My.Resources.MSG_ERR_INVALID_COMMAND, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                        g_ChangeAppFlg = False
                    End If
                End If

            Catch ex As Exception
                ' Stage-two failures are logged under a fixed label; the form colours are left
                ' unchanged.
                objCommonLib.OutputLog("DeviceUpdate Inner2", ex.Message, String.Empty)
            End Try

        Catch ex As Exception
            ' Only exceptions the inner catches do not handle reach here, such as those raised
            ' inside the first catch block. They recolour the form and clear the flags but leave
            ' the text boxes as they are.
            objCommonLib.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod().Name, ex.Message, String.Empty)
            ' FormBGを変更する
            Me.BackColor = System.Drawing.Color.FromArgb(G_iErrorBackGroundColor)
            GroupBoxAccessInPC.BackColor = System.Drawing.Color.FromArgb(G_iErrorBackGroundColor)
            GroupBoxAccessToTool.BackColor = System.Drawing.Color.FromArgb(G_iErrorBackGroundColor)
            GroupBoxFactoryInit.BackColor = System.Drawing.Color.FromArgb(G_iErrorBackGroundColor)
            GroupBoxMaintenance.BackColor = System.Drawing.Color.FromArgb(G_iErrorBackGroundColor)
            ButtonMaintenance.Refresh()
            ButtonRestrieve.Refresh()
            ButtonViewdata.Refresh()
            ButtonSavesettings.Refresh()
            ButtonWritesettings.Refresh()

            G_bConnectFlag = False
            G_bRecievFlag = False
        End Try

        If bCommflag Then
            ' An empty G_strBeforeModelNo means there is no earlier model to compare with.
            ' Example: earlier model X1 and newly read X2 show the dialog, and OK runs the same
            ' handler as the retrieve button; the same model, or any other dialog result, does
            ' nothing.
            If Not G_strBeforeModelNo.Equals("") Then
                If Not G_strBeforeModelNo.Equals(UsbBasicInfo.G_structProductInfo.strModelNo) Then
                    Dim f As New ModelNoMessageBox()
                    f.StartPosition = FormStartPosition.CenterParent
                    If (f.ShowDialog() = DialogResult.OK) Then
                        ButtonRestrieve_Click(Me, EventArgs.Empty)
                    End If
                    ' Disposed explicitly, because a form shown with ShowDialog is not disposed
                    ' when it closes.
                    f.Dispose()
                End If
            End If
        End If

    End Sub


    ''' <summary>
    ''' Opens the model list dialog after checking that G_strFilePath exists; if the folder is
    ''' missing, it shows the settings-file read error and logs the path instead.
    ''' </summary>
    Private Sub ButtonViewdata_Click(sender As Object, e As EventArgs) Handles ButtonViewdata.Click

        Dim objModelList As New ModelList(Me)

        Dim objCommonLib As New CommonLib
        Dim iRet As Integer = 0
        Dim strModelNo As String = String.Empty

        objCommonLib.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod().Name, "Start", String.Empty)

        If (Directory.Exists(G_strFilePath) = False) Then
            MessageBox.Show(My.Resources.MSG_ERR_INI_FILE_READ, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            objCommonLib.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod().Name, G_strFilePath, "Not Exists")
            Exit Sub
        End If

        Dim targetDirectory As String = G_strFilePath
        ' Files are scanned in the order GetFiles returns them, which is not guaranteed. The loop
        ' stops at the first file whose product section has a non-empty ModelNo, setting iRet to
        ' 1, and the dialog below opens either way.
        Dim fileEntries As String() = Directory.GetFiles(targetDirectory)

        For Each fileName As String In fileEntries
            strModelNo = objModelList.GetKeyValue(SECTION_PRODUCT_STRING, "ModelNo", fileName)
            If Not String.IsNullOrEmpty(strModelNo) Then
                iRet = 1
                Exit For
            End If
        Next

        objModelList.StartPosition = FormStartPosition.CenterParent
        ' ShowDialog blocks until the list closes; Dispose follows because modal forms are not
        ' disposed automatically.
        objModelList.ShowDialog()
        objModelList.Dispose()
    End Sub

    ''' <summary>
    ''' Writes the tool number to the device with one retry, keeping the form disabled with a wait
    ''' cursor for the whole exchange.
    ''' </summary>
    Private Sub ButtonWriteToolNo_Click(sender As Object, e As EventArgs) Handles ButtonWriteToolNo.Click

        Dim iRet As Integer = 0
        Dim iCount As Integer = 0

        Dim objUserMode As New UserMode
        Dim uib As New UsbBasicInfo
        Dim objCommonLib As New CommonLib
        Dim errorlist As New List(Of String)

        objCommonLib.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod().Name, "Start", String.Empty)

        ' The status text is set before the form is disabled, so it is already in place during the
        ' blocking work.
        If 0 = Language.G_iLanguage Then
            OutputErrMsg("Communication…", errorlist)
        ElseIf 1 = Language.G_iLanguage Then
            OutputErrMsg("Communication…", errorlist)
        ElseIf 2 = Language.G_iLanguage Then
            OutputErrMsg("Communication…", errorlist)
        ElseIf 3 = Language.G_iLanguage Then
            OutputErrMsg("Kommunikation…", errorlist)
        ElseIf 4 = Language.G_iLanguage Then
            OutputErrMsg("Comunicazione…", errorlist)
        ElseIf 5 = Language.G_iLanguage Then
            OutputErrMsg("Communicatie***", errorlist)
        ElseIf 6 = Language.G_iLanguage Then
            OutputErrMsg("Comunicación…", errorlist)
        ElseIf 7 = Language.G_iLanguage Then
            OutputErrMsg("Comunicação…", errorlist)
        ElseIf 8 = Language.G_iLanguage Then
            OutputErrMsg("通信中…", errorlist)
        ElseIf 9 = Language.G_iLanguage Then
            OutputErrMsg("การสื่อสาร...", errorlist)
        ElseIf 10 = Language.G_iLanguage Then
            OutputErrMsg("Komunikasi…", errorlist)
        End If

        Me.Enabled = False
        'マウスカーソル
        Me.Cursor = Cursors.WaitCursor

        Try
            ' A result of 1 from UserModeWriteToolMain earns one retry after device info is
            ' re-read; 0 ends the loop as success and any other code ends it as an error. Example:
            ' first write returns 1 (iCount 1), UsbBasicInfoMain returns 0 and refreshes the
            ' boxes, second write returns 0, and the loop exits with iRet 0. If the second write
            ' also returns 1, iCount reaches 2 and the loop exits with iRet 1.
            Do
                iRet = objUserMode.UserModeWriteToolMain(Me)

                If 1 = iRet Then
                    iCount = iCount + 1
                    If 2 <= iCount Then
                        objCommonLib.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod().Name, "UserModeWriteToolMain error", iRet.ToString)
                        Exit Do
                    End If
                Else
                    If 0 <> iRet Then
                        objCommonLib.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod().Name, "UserModeWriteToolMain error", iRet.ToString)
                    End If
                    Exit Do
                End If

                ' Re-reads device info between attempts; a non-zero code here ends the loop and
                ' becomes the reported result.
                iRet = uib.UsbBasicInfoMain(Me)

                If 0 <> iRet Then
                    objCommonLib.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod().Name, "UsbBasicInfoMain error", iRet.ToString)
                    Exit Do
                Else
                    TextBoxModel.Text = UsbBasicInfo.G_structProductInfo.strModelNo
                    TextBoxID.Text = UsbBasicInfo.G_structProductInfo.strSerialNo
                    TextBoxTool.Text = UsbBasicInfo.G_structProductInfo.strToolNo
                    TextBoxControl.Text = UsbBasicInfo.G_structProductInfo.strCtrlNo
                End If

            Loop

            ' Maps the final code to a message: -1 is communication, 3 version, 4 category, and
            ' anything else, including 1 after the retry, is invalid command.
            If 0 <> iRet Then
                If -1 = iRet Then
                    MessageBox.Show(My.Resources.MSG_ERR_COMMUNICATE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                ElseIf 3 = iRet Then
                    MessageBox.Show(My.Resources.MSG_ERR_VERSION_MISMATCH, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                ElseIf 4 = iRet Then
                    MessageBox.Show(My.Resources.MSG_ERR_CATEGOLY_INCONNECT, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                Else
                    MessageBox.Show(My.Resources.MSG_ERR_INVALID_COMMAND, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                End If
                objCommonLib.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod().Name, "UserModeWriteToolMain error", iRet.ToString)
            End If
            ' Runs after both success and failure codes, but is skipped when an exception reaches
            ' the catch.
            objUserMode.ExecDischargeRelease(Me)
        Catch ex As Exception

            MessageBox.Show(My.Resources.MSG_ERR_COMMUNICATE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            objCommonLib.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod().Name, ex.Message, String.Empty)
            ' Setting iRet to -1 keeps the success message below from showing.
            iRet = -1
        End Try

        ' Success shows both the completion dialog and the status text.
        If 0 = iRet Then
            MessageBox.Show(My.Resources.MSG_INFO_WRITE_COMPLETE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)

            If 0 = Language.G_iLanguage Then
                OutputErrMsg("Success!", errorlist)
            ElseIf 1 = Language.G_iLanguage Then
                OutputErrMsg("Success!", errorlist)
            ElseIf 2 = Language.G_iLanguage Then
                OutputErrMsg("Succès!", errorlist)
            ElseIf 3 = Language.G_iLanguage Then
                OutputErrMsg("Erfolgreich", errorlist)
            ElseIf 4 = Language.G_iLanguage Then
                OutputErrMsg("Successo!", errorlist)
            ElseIf 5 = Language.G_iLanguage Then
                OutputErrMsg("Succes!", errorlist)
            ElseIf 6 = Language.G_iLanguage Then
                OutputErrMsg("¡Éxito!", errorlist)
            ElseIf 7 = Language.G_iLanguage Then
                OutputErrMsg("Sucesso!", errorlist)
            ElseIf 8 = Language.G_iLanguage Then
                OutputErrMsg("成功！", errorlist)
            ElseIf 9 = Language.G_iLanguage Then
                OutputErrMsg("สำเร็จ!", errorlist)
            ElseIf 10 = Language.G_iLanguage Then
                OutputErrMsg("Keberhasilan!", errorlist)
            End If
        End If

        ' The form is re-enabled and the cursor restored after either outcome, since the catch
        ' above does not rethrow.
        Me.Enabled = True
        'マウスカーソル
        Me.Cursor = Cursors.Default
    End Sub

#End Region

End Class
