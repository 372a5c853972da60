' Keeps the main form in step with whether the device is attached. Windows device-change messages
' reach WndProc, which queues DeviceUpdate onto the UI thread. DeviceUpdate first tests the stored
' serial port. If the port is gone it shows a disconnected display; otherwise it re-reads product
' info through UsbBasicInfo and shows it or one of the mismatch dialogs. The g_ChangeAppFlg field
' is shared state: it is raised while those dialogs are up, so updates queued meanwhile return at
' once. Button handlers open the data list, the settings graph and a tool-number write that
' retries.
Imports System.Reflection
Imports System.IO.Ports
Imports System.Management
Imports System.Runtime.InteropServices
Imports System.IO

Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

    ''メイン画面

    ''データ一覧使用フラグ（EEPROM読み込み済み）
    ''アプリケーション変更使用フラグ(ミスマッチではない)

    ''アプリケーション変更使用フラグ(ミスマッチではない、開始時のチェック)

    ''Form定数定義

    ''設定履歴Formインスタンス格納

    ''settingsパス

#Region "フォームロジック"
    ''Load時の処理
    Private Sub RalsanexForm_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ''フォーカス
        Me.BringToFront()

        ''パラメータチェック
        If Me.g_StartChangeAppFlg = True Then
            ' When g_StartChangeAppFlg is set, the change-app dialog opens modally, centred on
            ' this form.
            Dim ChangeApp As New ChangeApp
            ChangeApp.StartPosition = FormStartPosition.CenterParent

            If ChangeApp.ShowDialog = DialogResult.OK Then
                ' Only an OK result runs the same handler as the ChangeApp menu item; the dialog
                ' is disposed either way.
                Me.ChangeAppToolStripMenuItem_Click(Me, EventArgs.Empty)
            End If
            ChangeApp.Dispose()
        End If

        ''メンテナンス要求チェック
        If Me.ButtonMaintenance.Enabled Then
            ' Maintenance prompts run here only while ButtonMaintenance is enabled. Each of the
            ' three counter pairs is checked on its own and skipped when its setting string equals
            ' "11". Otherwise a prompt appears once the trip count has reached the alarm count:
            ' alarm 500 with trip 500 prompts, trip 499 does not. Up to three identical messages
            ' can therefore appear in a row.
            If Not "11".Equals(UserMode.G_strMotorDriveMaintenanceCountSetting) Then
                If UserMode.G_uiMotorDriveMaintenanceAlarmCount <= UserMode.G_uiTripMotorDriveCount Then
                    ''メンテナンス回数になった場合

                    '' アラーム回数に達しました、次回のメンテナンス回数を設定して下さい
                    MessageBox.Show(My.Resources.MSG_INFO_MAINTENANCE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                End If
            End If
            ' Same rule for the clutch counter pair.
            If Not "11".Equals(UserMode.G_strClutchMaintenanceCountSetting) Then
                If UserMode.G_uiClutchMaintenanceAlarmCount <= UserMode.G_uiTripClutchCount Then
                    ''メンテナンス回数になった場合

                    '' アラーム回数に達しました、次回のメンテナンス回数を設定して下さい
                    MessageBox.Show(My.Resources.MSG_INFO_MAINTENANCE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                End If
            End If
            ' Same rule for the work-OK counter pair; the message text is the same, so it does not
            ' say which counter tripped.
            If Not "11".Equals(UserMode.G_strWorkOKMaintenanceCountSetting) Then
                If UserMode.G_uiWorkOKMaintenanceAlarmCount <= UserMode.G_uiTripWorkOKCount Then
                    ''メンテナンス回数になった場合

                    '' アラーム回数に達しました、次回のメンテナンス回数を設定して下さい
                    MessageBox.Show(My.Resources.MSG_INFO_MAINTENANCE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                End If
            End If
        End If

    End Sub
#End Region

#Region "デバイス自動更新"

    ''システムコマンドの処理
    Protected Overrides Sub WndProc(ByRef m As Message)
        Dim objList As New List(Of String)
        Dim objCommon As New CommonLib

        ' Errors raised while handling any message are logged under the method name and not
        ' rethrown.
        Try
            Select Case m.Msg
                ''デバイス変更に関するシステムイベント?
                Case WM_DEVICECHANGE
                    Dim volume As New DEV_BROADCAST_VOLUME
                    ' LParam is read as a DEV_BROADCAST_VOLUME header, but only its device-type
                    ' field is used: any type other than the volume type triggers an update.
                    volume = CType(Marshal.PtrToStructure(m.LParam, GetType(DEV_BROADCAST_VOLUME)), DEV_BROADCAST_VOLUME)
                    If DBT_DEVICETYPE.DBT_DEVICETYPE_VOLUME <> volume.dbcv_devicetype Then
                        ' BeginInvoke posts DeviceUpdate to this form's message queue instead of
                        ' calling it here. The device-change message finishes first, so the port
                        ' probing and dialogs in DeviceUpdate do not run inside WndProc.
                        Me.BeginInvoke(New DeviceUpdateDelegate(AddressOf DeviceUpdate))
                    End If
            End Select

            ' The message is then passed to the base Form handler so normal window processing
            ' continues.
            MyBase.WndProc(m)
        Catch ex As Exception
            ''ログ書き込み
            objCommon.OutputLog(MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    '' 更新処理
    '' 1.接続されていればid等を更新する
    '' 2. 設定取得される
    '' 　2-1. 再起動が必要のため
    Private Sub DeviceUpdate()
        Dim strModelNo As String = ""
        Dim bConnect As Boolean = False
        Dim lstCommand As New List(Of String)

        Dim objCommon As New CommonLib

        ''ログ書き込み
        objCommon.OutputLog(MethodBase.GetCurrentMethod().Name, "Start", String.Empty)

        ' While g_ChangeAppFlg is raised by the mismatch dialogs further down, updates queued by
        ' further device-change messages return here at once. A second dialog therefore cannot
        ' open over the first.
        If Me.g_ChangeAppFlg = True Then
            ''アプリケーション交換
            Exit Sub
        End If

        Try
            Try
                ' Stage one checks whether the last known port still answers. With a stored port
                ' name it tries to open SerialPortMF; with an empty name this stage is skipped and
                ' stage two looks the port up.
                If Not String.IsNullOrEmpty(G_strPortNum) Then
                    Me.SerialPortMF.Open()
                    If Me.SerialPortMF.IsOpen = False Then
                        'ComポートのOpen失敗

                        ''ポート閉じる
                        G_strPortNum = String.Empty
                        ' Open left the port closed, so the stored name has been cleared and the
                        ' localized disconnect text is shown. Indexes 0 and 1 use the same English
                        ' text, and an index outside 0 to 10 shows nothing.
                        If Language.G_iLanguage = 0 Then
                            ''ViewするLandua
                            OutputErrMsg("Disconnect!", lstCommand)
                        ElseIf Language.G_iLanguage = 1 Then
                            OutputErrMsg("Disconnect!", lstCommand)
                        ElseIf Language.G_iLanguage = 2 Then
                            OutputErrMsg("Déconnecter!", lstCommand)
                        ElseIf Language.G_iLanguage = 3 Then
                            OutputErrMsg("Nicht verbunden!", lstCommand)
                        ElseIf Language.G_iLanguage = 4 Then
                            OutputErrMsg("Disconnesso!", lstCommand)
                        ElseIf Language.G_iLanguage = 5 Then
                            OutputErrMsg("Verbreek verbinding!", lstCommand)
                        ElseIf Language.G_iLanguage = 6 Then
                            OutputErrMsg("Disconectar!", lstCommand)
                        ElseIf Language.G_iLanguage = 7 Then
                            OutputErrMsg("Odpojit!", lstCommand)
                        ElseIf Language.G_iLanguage = 8 Then
                            OutputErrMsg("Odpojte!", lstCommand)
                        ElseIf Language.G_iLanguage = 9 Then
                            OutputErrMsg("Húzza ki!", lstCommand)
                        ElseIf Language.G_iLanguage = 10 Then
                            OutputErrMsg("Rozłącz!", lstCommand)
                        End If

                        ''表示
                        Me.TextBoxModel.Text = String.Empty
                        ' Product fields are emptied, serial writing and maintenance are turned
                        ' off and the ChangeApp menu is enabled, so the form shows no device.
                        Me.TextBoxID.Text = String.Empty
                        Me.TextBoxTool.Text = String.Empty
                        Me.TextBoxControl.Text = String.Empty
                        Me.ButtonWritesereal.Visible = False
                        Me.TextBoxID.ReadOnly = True
                        Me.ButtonMaintenance.Enabled = False
                        Me.ChangeAppToolStripMenuItem.Enabled = True

                        ''Factory Initialを上がらせるボタンもある
                        Me.BackColor = Color.FromArgb(Me.G_iErrorBackGroundColor)
                        ' Every group box takes the error background colour, while both tab pages
                        ' keep the system control colour.
                        Me.GroupBoxAccessInPC.BackColor = Color.FromArgb(Me.G_iErrorBackGroundColor)
                        Me.GroupBoxAccessToTool.BackColor = Color.FromArgb(Me.G_iErrorBackGroundColor)
                        Me.GroupBoxSettingGraph.BackColor = Color.FromArgb(Me.G_iErrorBackGroundColor)
                        Me.GroupBoxFactoryInit.BackColor = Color.FromArgb(Me.G_iErrorBackGroundColor)
                        Me.GroupBoxMaintenance.BackColor = Color.FromArgb(Me.G_iErrorBackGroundColor)

                        Me.TabPageForward.BackColor = SystemColors.Control
                        Me.TabPageReverse.BackColor = SystemColors.Control

                        ' The buttons are repainted at once so their look matches the new
                        ' background.
                        ButtonMaintenance.Refresh()
                        ButtonRestrieve.Refresh()
                        ButtonViewdata.Refresh()
                        ButtonSavesettings.Refresh()
                        ButtonWritesettings.Refresh()

                        ' Connection and receive flags are cleared. ButtonMaintenance, disabled
                        ' above, is what lets stage two run below.
                        G_bConnectFlag = False
                        G_bRecievFlag = False
                    Else
                        ' The port opened, so the device is still present; the port is released
                        ' again through CommonLib before stage two.
                        objCommon.SerialPortMFDispose()
                    End If
                End If
            Catch ex As Exception
                ''ポート閉じる
                G_strPortNum = String.Empty
                ' An exception from Open, as when the port no longer exists, gives the same
                ' disconnected display as above plus a log entry.
                If Language.G_iLanguage = 0 Then
                    ''ViewするLandua
                    OutputErrMsg("Disconnect!", lstCommand)
                ElseIf Language.G_iLanguage = 1 Then
                    OutputErrMsg("Disconnect!", lstCommand)
                ElseIf Language.G_iLanguage = 2 Then
                    OutputErrMsg("Déconnecter!", lstCommand)
                ElseIf Language.G_iLanguage = 3 Then
                    OutputErrMsg("Nicht verbunden!", lstCommand)
                ElseIf Language.G_iLanguage = 4 Then
                    OutputErrMsg("Disconnesso!", lstCommand)
                ElseIf Language.G_iLanguage = 5 Then
                    OutputErrMsg("Verbreek verbinding!", lstCommand)
                ElseIf Language.G_iLanguage = 6 Then
                    OutputErrMsg("Disconectar!", lstCommand)
                ElseIf Language.G_iLanguage = 7 Then
                    OutputErrMsg("Odpojit!", lstCommand)
                ElseIf Language.G_iLanguage = 8 Then
                    OutputErrMsg("Odpojte!", lstCommand)
                ElseIf Language.G_iLanguage = 9 Then
                    OutputErrMsg("Húzza ki!", lstCommand)
                ElseIf Language.G_iLanguage = 10 Then
                    OutputErrMsg("Rozłącz!", lstCommand)
                End If

                'ログ書き込み
                objCommon.OutputLog(MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)

                ''表示
                Me.TextBoxModel.Text = String.Empty
                Me.TextBoxID.Text = String.Empty
                Me.TextBoxTool.Text = String.Empty
                Me.TextBoxControl.Text = String.Empty
                Me.ButtonWritesereal.Visible = False
                Me.TextBoxID.ReadOnly = True
                Me.ButtonMaintenance.Enabled = False
                Me.ChangeAppToolStripMenuItem.Enabled = True

                ''Factory Initialを上がらせるボタンもある
                Me.BackColor = Color.FromArgb(Me.G_iErrorBackGroundColor)
                Me.GroupBoxAccessInPC.BackColor = Color.FromArgb(Me.G_iErrorBackGroundColor)
                Me.GroupBoxAccessToTool.BackColor = Color.FromArgb(Me.G_iErrorBackGroundColor)
                Me.GroupBoxSettingGraph.BackColor = Color.FromArgb(Me.G_iErrorBackGroundColor)
                Me.GroupBoxFactoryInit.BackColor = Color.FromArgb(Me.G_iErrorBackGroundColor)
                Me.GroupBoxMaintenance.BackColor = Color.FromArgb(Me.G_iErrorBackGroundColor)

                Me.TabPageForward.BackColor = SystemColors.Control
                Me.TabPageReverse.BackColor = SystemColors.Control

                ButtonMaintenance.Refresh()
                ButtonRestrieve.Refresh()
                ButtonViewdata.Refresh()
                ButtonSavesettings.Refresh()
                ButtonWritesettings.Refresh()

                G_bConnectFlag = False
                G_bRecievFlag = False

                ' Unlike the closed-port branch, this path ends the update without stage two. With
                ' the port name now empty, the next device-change update skips stage one and goes
                ' straight to the lookup.
                Exit Sub
            End Try

            Dim iRet As Integer = 0
            Dim usbInfo As New UsbBasicInfo
            ' Stage two runs only while ButtonMaintenance is disabled, which the disconnect paths
            ' ensure. With maintenance enabled, nothing is re-read.
            Try

                ''メンテナンス画面で無ければ
                If Me.ButtonMaintenance.Enabled = False Then

                    ''Modelを保存 save
                    strModelNo = Me.TextBoxModel.Text

                    ''前回との違いをチェック

                    '' Reset portMF
                    G_strPortNum = Me.GetTargetComPort(G_strDeviceName)
                    ' The COM port is looked up again from G_strDeviceName before UsbBasicInfoMain
                    ' reads the product info. Its return code picks the branch below: 0 is
                    ' connected, 3 a mismatched product, 4 a version mismatch and 5 a category
                    ' mismatch. Any other code changes nothing on screen.
                    iRet = usbInfo.UsbBasicInfoMain(Me)

                    Dim usMode As New UserMode
                    ' ExecDischargeRelease is sent before the return code is acted on, whatever
                    ' that code was.
                    usMode.ExecDischargeRelease(Me)

                    If 0 = iRet Then

                        ' On success the localized connect text appears, then the product fields
                        ' from UsbBasicInfo.G_structProductInfo and the normal background colour.
                        If Language.G_iLanguage = 0 Then
                            ''ViewするLandua
                            OutputErrMsg("Connect!", lstCommand)
                        ElseIf Language.G_iLanguage = 1 Then
                            OutputErrMsg("Connect!", lstCommand)
                        ElseIf Language.G_iLanguage = 2 Then
                            OutputErrMsg("Relier!", lstCommand)
                        ElseIf Language.G_iLanguage = 3 Then
                            OutputErrMsg("Verbunden!", lstCommand)
                        ElseIf Language.G_iLanguage = 4 Then
                            OutputErrMsg("Connesso!", lstCommand)
                        ElseIf Language.G_iLanguage = 5 Then
                            OutputErrMsg("Verbind!", lstCommand)
                        ElseIf Language.G_iLanguage = 6 Then
                            OutputErrMsg("Conectar!", lstCommand)
                        ElseIf Language.G_iLanguage = 7 Then
                            OutputErrMsg("Připojit!", lstCommand)
                        ElseIf Language.G_iLanguage = 8 Then
                            OutputErrMsg("Pripojte!", lstCommand)
                        ElseIf Language.G_iLanguage = 9 Then
                            OutputErrMsg("Csatlakozás!", lstCommand)
                        ElseIf Language.G_iLanguage = 10 Then
                            OutputErrMsg("Połącz!", lstCommand)
                        End If

                        ''情報を表示
                        ''モード他表示
                        Me.TextBoxModel.Text = UsbBasicInfo.G_structProductInfo.strModelNo
                        Me.TextBoxID.Text = UsbBasicInfo.G_structProductInfo.strSerialNo
                        Me.TextBoxTool.Text = UsbBasicInfo.G_structProductInfo.strToolNo
                        Me.TextBoxControl.Text = UsbBasicInfo.G_structProductInfo.strCtrlNo


                        Me.BackColor = Color.FromArgb(Me.G_iNormalBackGroundColor)
                        Me.GroupBoxAccessInPC.BackColor = Color.FromArgb(Me.G_iNormalBackGroundColor)
                        Me.GroupBoxAccessToTool.BackColor = Color.FromArgb(Me.G_iNormalBackGroundColor)
                        Me.GroupBoxSettingGraph.BackColor = Color.FromArgb(Me.G_iNormalBackGroundColor)
                        Me.GroupBoxFactoryInit.BackColor = Color.FromArgb(Me.G_iNormalBackGroundColor)
                        Me.GroupBoxMaintenance.BackColor = Color.FromArgb(Me.G_iNormalBackGroundColor)

                        Me.TabPageForward.BackColor = SystemColors.Control
                        Me.TabPageReverse.BackColor = SystemColors.Control

                        ButtonMaintenance.Refresh()
                        ButtonRestrieve.Refresh()
                        ButtonViewdata.Refresh()
                        ButtonSavesettings.Refresh()
                        ButtonWritesettings.Refresh()

                        ' Only G_bConnectFlag is raised here; G_bRecievFlag keeps whatever value
                        ' it had.
                        G_bConnectFlag = True

                        '再接続し、元と異なるモデルならばメッセージを表示

                        'メンテナンス要求チェック
                        If Not "11".Equals(UserMode.G_strMotorDriveMaintenanceCountSetting) Then
                            ' The same three maintenance checks as in the Shown handler run after
                            ' each successful reconnect. For example, alarm 200 with trip 250
                            ' prompts again on every reconnect until the counts change.
                            If UserMode.G_uiMotorDriveMaintenanceAlarmCount <= UserMode.G_uiTripMotorDriveCount Then
                                ''メンテナンス回数になった場合

                                '' アラーム回数に達しました、次回のメンテナンス回数を設定して下さい
                                MessageBox.Show(My.Resources.MSG_INFO_MAINTENANCE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                            End If
                        End If
                        If Not "11".Equals(UserMode.G_strClutchMaintenanceCountSetting) Then
                            If UserMode.G_uiClutchMaintenanceAlarmCount <= UserMode.G_uiTripClutchCount Then
                                ''メンテナンス回数になった場合

                                '' アラーム回数に達しました、次回のメンテナンス回数を設定して下さい
                                MessageBox.Show(My.Resources.MSG_INFO_MAINTENANCE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                            End If
                        End If
                        If Not "11".Equals(UserMode.G_strWorkOKMaintenanceCountSetting) Then
                            If UserMode.G_uiWorkOKMaintenanceAlarmCount <= UserMode.G_uiTripWorkOKCount Then
                                ''メンテナンス回数になった場合

                                '' アラーム回数に達しました、次回のメンテナンス回数を設定して下さい
                                MessageBox.Show(My.Resources.MSG_INFO_MAINTENANCE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                            End If
                        End If

                        ' bConnect lets the model-change check after the try blocks run only after
                        ' a successful read.
                        bConnect = True

                    ElseIf 3 = iRet Then
                        ''アプリケーション交換
                        ''ミスマッチプロダクト
                        Dim ChangeApp As New ChangeApp
                        ' g_ChangeAppFlg is raised before the modal dialog, so updates queued
                        ' while it is open exit at once.
                        ChangeApp.StartPosition = FormStartPosition.CenterParent

                        Me.g_ChangeAppFlg = True

                        ''ミスマッチチェック開始から　逆転フラグをさげる
                        If ChangeApp.ShowDialog = DialogResult.OK Then
                            ' The flag is lowered before the menu handler runs on OK, so that
                            ' handler and later updates are not blocked by it.
                            Me.g_ChangeAppFlg = False
                            Me.ChangeAppToolStripMenuItem_Click(Me, EventArgs.Empty)

                        Else
                            Me.g_ChangeAppFlg = False
                        End If
                        ChangeApp.Dispose()


                    ElseIf 4 = iRet Then
                        ''バージョンミスマッチ
                        Me.g_ChangeAppFlg = True
                        ' Windows Messageに表示するmsg
                        MessageBox.Show(My.Resources.MSG_ERR_VERSION_MISMATCH, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                        ' For a version mismatch, the flag is held up only while the message box
                        ' is open.
                        Me.g_ChangeAppFlg = False

                    ElseIf 5 = iRet Then
                        ''カテゴリー不一致

                        Me.g_ChangeAppFlg = True
                        ' Windows Messageに表示するmsg
                        MessageBox.Show(My.Resources.MSG_ERR_CATEGOLY_INCONNECT, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                        ' The category mismatch works the same way: the flag is up only for the
                        ' duration of the message box.
                        Me.g_ChangeAppFlg = False

                    End If
                End If
            Catch ex As Exception
                ''ログ書き込み
                objCommon.OutputLog("DeviceUpdate Inner2", ex.Message, String.Empty)
            End Try


        Catch ex As Exception
            ''ログ書き込み
            objCommon.OutputLog(MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            ' Exceptions not handled by the inner blocks are logged and switch the form to the
            ' error colours with cleared flags. Unlike the disconnect paths, they leave the
            ' product fields and button states as they were.
            Me.BackColor = Color.FromArgb(Me.G_iErrorBackGroundColor)
            Me.GroupBoxAccessInPC.BackColor = Color.FromArgb(Me.G_iErrorBackGroundColor)
            Me.GroupBoxAccessToTool.BackColor = Color.FromArgb(Me.G_iErrorBackGroundColor)
            Me.GroupBoxSettingGraph.BackColor = Color.FromArgb(Me.G_iErrorBackGroundColor)
            Me.GroupBoxFactoryInit.BackColor = Color.FromArgb(Me.G_iErrorBackGroundColor)
            Me.GroupBoxMaintenance.BackColor = Color.FromArgb(Me.G_iErrorBackGroundColor)

            Me.TabPageForward.BackColor = SystemColors.Control
            Me.TabPageReverse.BackColor = SystemColors.Control

            ButtonMaintenance.Refresh()
            ButtonRestrieve.Refresh()
            ButtonViewdata.Refresh()
            ButtonSavesettings.Refresh()
            ButtonWritesettings.Refresh()

            G_bConnectFlag = False
            G_bRecievFlag = False
        End Try

        Try
            ' G_iWriteFlag is reset to 0 on every path that gets this far, connected or not.
            G_iWriteFlag = 0
        Catch ex As Exception
            ''ログ書き込み
            objCommon.OutputLog("DeviceUpdate ExecDischargeRelease", ex.Message, String.Empty)
        End Try

        ''メンテナンス中以外は再取得する
        If bConnect Then
            ' A model-change prompt appears only after a successful read when a stored earlier
            ' model number differs from the new one. For example, a stored "A" with a new "B"
            ' prompts, while an empty stored number never prompts. OK on the prompt re-runs the
            ' retrieve button handler.
            If Not G_strBeforeModelNo.Equals("") AndAlso Not G_strBeforeModelNo.Equals(UsbBasicInfo.G_structProductInfo.strModelNo) Then
                ''新しい機種
                ''再表示する
                Dim modelNoBox As New ModelNoMessageBox
                modelNoBox.StartPosition = FormStartPosition.CenterParent
                If modelNoBox.ShowDialog = DialogResult.OK Then
                    ButtonRestrieve_Click(Me, EventArgs.Empty)
                End If
                modelNoBox.Dispose()
            End If
        End If

    End Sub
#End Region

#Region "ボタンイベント"
    ''現在のデータ閲覧
    Private Sub ButtonViewdata_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonViewdata.Click
        Dim modelList As New ModelList(Me)
        Dim objCommon As New CommonLib

        ' The settings folder G_strFilePath must exist. Without it an INI read error is shown, the
        ' missing path is logged and no list opens.
        Dim iCount As Integer = 0
        Dim strProductNum As String = String.Empty

        'ログ書き込み
        objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Start", String.Empty)

        ' settingsフォルダが存在するか？
        If Not Directory.Exists(G_strFilePath) Then
            ''設定ファイル情報
            ''指定される親フォルダー下にある、子供フォルダー名とファイル名を取得する
            MessageBox.Show(My.Resources.MSG_ERR_INI_FILE_READ, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            ''フォルダーが無い場合のログをつける
            objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, G_strFilePath, "Not Exists")
            Exit Sub
        End If

        ' settingsフォルダ配下のファイル数分ループ
        For Each fileName As String In Directory.GetFiles(G_strFilePath)

            ' Each file in the folder is read as an INI for the ModelNo key of the product
            ' section. The loop stops at the first file where that value is non-empty, and an
            ' empty folder leaves iCount at 0.
            strProductNum = modelList.GetKeyValue(SECTION_PRODUCT_STRING, "ModelNo", fileName)

            If Not String.IsNullOrEmpty(strProductNum) Then
                iCount = 1
                Exit For
            End If
        Next

        ''メンテナンス中でないよう
        Me.g_RestrieveFlg = True

        ''起動の位置
        modelList.StartPosition = FormStartPosition.CenterParent
        ' g_RestrieveFlg is true exactly while the modal list is open. It is lowered only after
        ' the list closes and is disposed.
        modelList.ShowDialog()
        modelList.Dispose()

        ''メンテナンス中でないよう
        Me.g_RestrieveFlg = False

        ' The main form is repainted once the dialog has gone.
        Me.Refresh()

    End Sub
    ''グラフ閲覧
    Private Sub ButtonSettingGraph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSettingGraph.Click
        Dim iRet As Integer = 0
        Dim ShowSeting As New ShowSetting(Me)
        Dim objCommon As New CommonLib
        Dim lstCommand As New List(Of String)

        'ログ書き込み
        objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Start", String.Empty)

        ShowSeting.StartPosition = FormStartPosition.CenterParent
        ''ここではモーダル呼び出しせず、Hidden Formをモードレス表示する
        ShowSeting.Show()
        ' ShowSetting is shown modeless, so this handler returns at once. The button is disabled
        ' so no second instance opens from it while this one is held in gShowSettingForm, and
        ' gSettingGraph is cleared.
        Me.ButtonSettingGraph.Enabled = False

        gSettingGraph = False
        ''Form Mode無しロードの場合、メンバーにインスタンスを格納
        gShowSettingForm = ShowSeting


    End Sub

    ''個体情報書く
    Private Sub ButtonWriteToolNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonWriteToolNo.Click
        Dim iRet As Integer = 0
        Dim ComPort As New UserMode
        Dim iCount As Integer = 0
        Dim usbInfo As New UsbBasicInfo
        Dim objCommon As New CommonLib
        Dim lstCommand As New List(Of String)

        ''ログ書き込み
        objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Start", String.Empty)


        ' Language indexes 0 to 10 choose the status text shown through OutputErrMsg while the
        ' write runs; any other index shows none.
        If Language.G_iLanguage = 0 Then
            ''ViewするLandua
            OutputErrMsg("Communication…", lstCommand)
        ElseIf Language.G_iLanguage = 1 Then
            OutputErrMsg("Communication…", lstCommand)
        ElseIf Language.G_iLanguage = 2 Then
            OutputErrMsg("Communication…", lstCommand)
        ElseIf Language.G_iLanguage = 3 Then
            OutputErrMsg("Kommunikation…", lstCommand)
        ElseIf Language.G_iLanguage = 4 Then
            OutputErrMsg("Comunicazione…", lstCommand)
        ElseIf Language.G_iLanguage = 5 Then
            OutputErrMsg("Communicatie***", lstCommand)
        ElseIf Language.G_iLanguage = 6 Then
            OutputErrMsg("Comunicación…", lstCommand)
        ElseIf Language.G_iLanguage = 7 Then
            OutputErrMsg("Komunikace…", lstCommand)
        ElseIf Language.G_iLanguage = 8 Then
            OutputErrMsg("Komunikácia…", lstCommand)
        ElseIf Language.G_iLanguage = 9 Then
            OutputErrMsg("Kommunikációs ...", lstCommand)
        ElseIf Language.G_iLanguage = 10 Then
            OutputErrMsg("Komunikacja…", lstCommand)
        End If

        ''操作切り替え
        Me.Enabled = False
        ' The form is disabled with a wait cursor for the whole write. Both are restored at the
        ' end on every path, because exceptions are caught inside.
        Me.Cursor = Cursors.WaitCursor
        Try
            ''ユーザーモード書き込み
            While True
                ' UserModeWriteToolMain returns 0 on success. A return of 1 is retried after the
                ' product info is re-read; any other value ends the loop.
                iRet = ComPort.UserModeWriteToolMain(Me)

                If 1 = iRet Then
                    ''checksumクラッシュは再実施する
                    iCount = iCount + 1
                    ' At most two write attempts are made. A first result of 1 sets iCount to 1
                    ' and retries. A second 1 sets it to 2 and leaves with iRet 1, which later
                    ' shows the invalid-command message.
                    If 2 <= iCount Then
                        ''ログ書き込み
                        objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "UserModeWriteToolMain error", iRet.ToString())
                        Exit While
                    End If

                    ' Before a retry the product info is re-read and the text boxes are refreshed.
                    ' A non-zero read result ends the loop with that code. A result of 0 sets iRet
                    ' back to 0, so the loop goes on to the next write.
                    iRet = usbInfo.UsbBasicInfoMain(Me)
                    If 0 <> iRet Then
                        ''ログ書き込み
                        objCommon.OutputLog(MethodBase.GetCurrentMethod().Name, "UsbBasicInfoMain error", iRet.ToString())
                        Exit While
                    Else
                        Me.TextBoxModel.Text = UsbBasicInfo.G_structProductInfo.strModelNo
                        Me.TextBoxID.Text = UsbBasicInfo.G_structProductInfo.strSerialNo
                        Me.TextBoxTool.Text = UsbBasicInfo.G_structProductInfo.strToolNo
                        Me.TextBoxControl.Text = UsbBasicInfo.G_structProductInfo.strCtrlNo

                    End If
                Else
                    ''読めた場合
                    If 0 <> iRet Then
                        ''ログ書き込み
                        objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "UserModeWriteToolMain error", iRet.ToString())
                    End If
                    ' Any write result other than 1, success included, leaves the loop here.
                    Exit While
                End If
            End While


            If 0 <> iRet Then
                ''ログ書き込み
                If -1 = iRet Then
                    ' -1 shows the communication error. Any other non-zero code, including a final
                    ' 1 or a failed re-read, shows the invalid-command error.
                    MessageBox.Show(My.Resources.MSG_ERR_COMMUNICATE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                Else
                    MessageBox.Show(My.Resources.MSG_ERR_INVALID_COMMAND, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                End If

                objCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "UserModeWriteToolMain error", iRet.ToString())

            End If

            ''放電を外す
            ComPort.ExecDischargeRelease(Me)

        Catch ex As Exception
            ' An exception skips the discharge release, shows the communication error and forces
            ' iRet to -1, so no success message follows.
            MessageBox.Show(My.Resources.MSG_ERR_COMMUNICATE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            ''ログ書き込み
            objCommon.OutputLog(MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            iRet = -1
        End Try

        ''書込終わり
        If 0 = iRet Then
            ''成功表示
            ''Writeした？
            MessageBox.Show(My.Resources.MSG_INFO_WRITE_COMPLETE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            ' Only a final result of 0 shows the completion box, followed by the localized success
            ' text.
            If Language.G_iLanguage = 0 Then
                ''ViewするLandua
                OutputErrMsg("Success!", lstCommand)
            ElseIf Language.G_iLanguage = 1 Then
                OutputErrMsg("Success!", lstCommand)
            ElseIf Language.G_iLanguage = 2 Then
                OutputErrMsg("Succès!", lstCommand)
            ElseIf Language.G_iLanguage = 3 Then
                OutputErrMsg("Erfolgreich", lstCommand)
            ElseIf Language.G_iLanguage = 4 Then
                OutputErrMsg("Successo!", lstCommand)
            ElseIf Language.G_iLanguage = 5 Then
                OutputErrMsg("Succes!", lstCommand)
            ElseIf Language.G_iLanguage = 6 Then
                OutputErrMsg("Éxito!", lstCommand)
            ElseIf Language.G_iLanguage = 7 Then
                OutputErrMsg("Úspěch!", lstCommand)
            ElseIf Language.G_iLanguage = 8 Then
                OutputErrMsg("Úspech!", lstCommand)
            ElseIf Language.G_iLanguage = 9 Then
                OutputErrMsg("Siker!", lstCommand)
            ElseIf Language.G_iLanguage = 10 Then
                OutputErrMsg("Sukces!", lstCommand)
            End If

        End If

        ''操作切り替え
        Me.Enabled = True
        Me.Cursor = Cursors.Default

    End Sub
#End Region

#Region "フォールド変数"
    ''データ一覧使用フラグ（EEPROM読み込み済み）
#End Region

#Region "ファイルパス"
    ''port名

#End Region

#Region "機種名保持"

#End Region

#Region "settings.iniセクション定数"
#End Region

#Region "設定履歴グラフ表示用フラグ"
#End Region
End Class
