' Handles three buttons on the form: writing the entered serial number to the connected device,
' opening the settings-save dialog, and reading the device's settings back into the form. The
' write and retrieve handlers follow the same path. They post a localized "communicating" status
' through OutputErrMsg, disable the form, and call a UserMode routine in a loop. In that loop a
' result of 1 rereads the product information through UsbBasicInfoMain and tries again once.
' Afterwards they release through ExecDischargeRelease, turn non-zero result codes into message
' boxes, re-enable the form and post a localized success status. Both share G_iLanguage and the
' product record UsbBasicInfo.G_structProductInfo.
Option Compare Text

Imports System.Reflection

Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks the serial in TextBoxID, then tries the write up to two times; a final result of 0
    ''' ends in a completion box and a success status, and any other result ends in one message box
    ''' chosen by its code.
    ''' </summary>
    Private Sub ButtonWritesereal_Click(sender As Object, e As EventArgs) Handles ButtonWritesereal.Click
        '20171019 Start
        Dim iRecvRslt As Integer = 0
        ' Counts write attempts that returned 1; the loop stops when it reaches 2.
        Dim iLoopCount As Integer = 0
        Dim objCmn As New CommonLib
        ' Passed to every OutputErrMsg call here; nothing in this method adds to it.
        Dim strInfoMsgList As New List(Of String)
        Dim objUserMode As New UserMode
        Dim objUsbBasicInfo As New UsbBasicInfo
        '20171019 End

        objCmn.OutputLog(MethodBase.GetCurrentMethod.Name, "Start", String.Empty)

        ' Check serial no Empty
        If String.IsNullOrEmpty(Me.TextBoxID.Text) Then
            MessageBox.Show(My.Resources.MSG_ERR_ID_EMPTY, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            ' Returning here leaves the form enabled, since nothing has been disabled yet.
            Return
        End If

        ' Check serial no which is valid or not
        If Me.validateSerialno = False Then
            MessageBox.Show(My.Resources.MSG_ERR_SERIAL_NO_INVALID, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            Return
        End If

        ' Display message (10 languages)
        If G_iLanguage = 0 Then
            ' G_iLanguage values 0 to 10 each select one status text; any other value posts no
            ' status at all.
            OutputErrMsg("Communication…", strInfoMsgList)      ' English
        ElseIf G_iLanguage = 1 Then
            OutputErrMsg("Communication…", strInfoMsgList)      ' 繁體中文
        ElseIf G_iLanguage = 2 Then
            OutputErrMsg("Communication…", strInfoMsgList)     ' Français
        ElseIf G_iLanguage = 3 Then
            OutputErrMsg("Kommunikation…", strInfoMsgList)     ' Deutsch
        ElseIf G_iLanguage = 4 Then
            OutputErrMsg("Comunicazione…", strInfoMsgList)      ' Italiano
        ElseIf G_iLanguage = 5 Then
            OutputErrMsg("Communicatie***", strInfoMsgList)      ' Nederlands
        ElseIf G_iLanguage = 6 Then
            OutputErrMsg("Comunicación…", strInfoMsgList)       ' Español
        ElseIf G_iLanguage = 7 Then
            OutputErrMsg("Komunikace…", strInfoMsgList)         ' Čeština
        ElseIf G_iLanguage = 8 Then
            OutputErrMsg("Komunikácia…", strInfoMsgList)        ' Slovenčina
        ElseIf G_iLanguage = 9 Then
            OutputErrMsg("Kommunikációs ...", strInfoMsgList)        ' Magyar
        ElseIf G_iLanguage = 10 Then
            OutputErrMsg("Komunikacja…", strInfoMsgList)        ' Polski
        End If

        ' The form stays disabled with a wait cursor for the whole device exchange, so no other
        ' control can start a second exchange; both are restored after the Try block on every
        ' path.
        Me.Enabled = False
        Me.Cursor = Cursors.WaitCursor

        Try
            ' Do with no condition; every exit from it is an Exit Do.
            Do
                '20171019 Start
                iRecvRslt = objUserMode.UserModeWriteSerialMain(Me)

                ' Trace: the first call returns 1, so iLoopCount becomes 1, the product info is
                ' reread and the write is tried again; if the second call also returns 1,
                ' iLoopCount becomes 2 and the loop exits with iRecvRslt still 1, which is
                ' reported after the loop with the invalid-command message.
                If 1 = iRecvRslt Then
                    iLoopCount += 1
                    If 2 <= iLoopCount Then
                        ' Logged here when the limit is reached; the same code is logged again
                        ' after the loop.
                        objCmn.OutputLog(MethodBase.GetCurrentMethod.Name, "UserModeWriteSerialMain error", iRecvRslt.ToString)
                        Exit Do
                    End If

                    ' iRecvRslt is reused, so from here on it holds the UsbBasicInfoMain result
                    ' rather than the write result.
                    iRecvRslt = objUsbBasicInfo.UsbBasicInfoMain(Me)
                    ' A non-zero result here is shown by the code-based message after the loop.
                    If 0 <> iRecvRslt Then
                        Exit Do
                    End If

                    ' The boxes other than TextBoxID, which keeps the entered serial, are
                    ' overwritten with the values just read from the device before the write is
                    ' attempted again.
                    Me.TextBoxModel.Text = UsbBasicInfo.G_structProductInfo.strModelNo
                    Me.TextBoxTool.Text = UsbBasicInfo.G_structProductInfo.strToolNo
                    Me.TextBoxControl.Text = UsbBasicInfo.G_structProductInfo.strCtrlNo

                Else
                    ' Result 0 and every code other than 1 leave the loop at once; only the
                    ' non-zero ones are logged here.
                    If 0 <> iRecvRslt Then
                        objCmn.OutputLog(MethodBase.GetCurrentMethod.Name, "UserModeWriteSerialMain error", iRecvRslt.ToString)
                    End If
                    Exit Do
                End If
                '20171019 End
            Loop

            ' Runs after the loop whatever the result, but is skipped when an exception has jumped
            ' to the Catch.
            objUserMode.ExecDischargeRelease(Me)

            ' Codes map to messages: -1 the communication error, 3 the ChangeApp dialog, 4 version
            ' mismatch, 5 the category message, and anything else, including a leftover 1, the
            ' invalid-command message.
            If 0 <> iRecvRslt Then
                If -1 = iRecvRslt Then
                    MessageBox.Show(My.Resources.MSG_ERR_COMMUNICATE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                ElseIf 3 = iRecvRslt Then
                    Dim objChangeApp As New ChangeApp
                    objChangeApp.StartPosition = FormStartPosition.CenterParent
                    ' Only an OK result from the dialog runs the change-application menu handler;
                    ' the dialog is disposed either way because a form shown with ShowDialog is
                    ' not disposed when it closes.
                    If objChangeApp.ShowDialog = Windows.Forms.DialogResult.OK Then
                        '確認ボタン押下時の処理を行う
                        ChangeAppToolStripMenuItem_Click(Me, EventArgs.Empty)
                    End If
                    objChangeApp.Dispose()
                ElseIf 4 = iRecvRslt Then
                    MessageBox.Show(My.Resources.MSG_ERR_VERSION_MISMATCH, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                ElseIf 5 = iRecvRslt Then
                    MessageBox.Show(My.Resources.MSG_ERR_CATEGOLY_INCONNECT, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                Else
                    MessageBox.Show(My.Resources.MSG_ERR_INVALID_COMMAND, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                End If
                objCmn.OutputLog(MethodBase.GetCurrentMethod.Name, "UserModeWriteSerialMain error", iRecvRslt.ToString)
            End If
        Catch ex As Exception
            ' Error
            MessageBox.Show(My.Resources.MSG_ERR_COMMUNICATE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            objCmn.OutputLog(MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
            ' Setting -1 keeps the completion box and the success status below from appearing
            ' after an exception.
            iRecvRslt = -1
        End Try

        If iRecvRslt = 0 Then
            MessageBox.Show(My.Resources.MSG_INFO_WRITE_COMPLETE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
        End If

        Me.Enabled = True
        Me.Cursor = Cursors.Default

        If iRecvRslt = 0 Then
            ' Display message (10 languages)
            If G_iLanguage = 0 Then
                OutputErrMsg("Success!", strInfoMsgList)      ' English
            ElseIf G_iLanguage = 1 Then
                OutputErrMsg("Success!", strInfoMsgList)      ' 繁體中文
            ElseIf G_iLanguage = 2 Then
                OutputErrMsg("Succès!", strInfoMsgList)     ' Français
            ElseIf G_iLanguage = 3 Then
                OutputErrMsg("Erfolgreich", strInfoMsgList)     ' Deutsch
            ElseIf G_iLanguage = 4 Then
                OutputErrMsg("Successo!", strInfoMsgList)      ' Italiano
            ElseIf G_iLanguage = 5 Then
                OutputErrMsg("Succes!", strInfoMsgList)      ' Nederlands
            ElseIf G_iLanguage = 6 Then
                OutputErrMsg("Éxito!", strInfoMsgList)       ' Español
            ElseIf G_iLanguage = 7 Then
                OutputErrMsg("Úspěch!", strInfoMsgList)         ' Čeština
            ElseIf G_iLanguage = 8 Then
                OutputErrMsg("Úspech!", strInfoMsgList)        ' Slovenčina
            ElseIf G_iLanguage = 9 Then
                OutputErrMsg("Siker!", strInfoMsgList)        ' Magyar
            ElseIf G_iLanguage = 10 Then
                OutputErrMsg("Sukces!", strInfoMsgList)        ' Polski
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens SaveSetting modally, centred on this form and given this form through its constructor,
    ''' and disposes it once it closes.
    ''' </summary>
    Private Sub ButtonSavesettings_Click(sender As Object, e As EventArgs) Handles ButtonSavesettings.Click

        Dim objCmn As New CommonLib

        objCmn.OutputLog(MethodBase.GetCurrentMethod.Name, "Start", String.Empty)

        Dim SaveSettingFm As New SaveSetting(Me)

        SaveSettingFm.StartPosition = FormStartPosition.CenterParent

        SaveSettingFm.ShowDialog()
        SaveSettingFm.Dispose()

    End Sub

    ''' <summary>
    ''' Reads the device's settings into the form; on success it also fills TextBoxID from the
    ''' device, records the model number and enables the settings controls and the save button.
    ''' </summary>
    Private Sub ButtonRestrieve_Click(sender As Object, e As EventArgs) Handles ButtonRestrieve.Click

        Dim iRecvRslt As Integer = 0
        ' Passed to UserModeRestrieveMain; its value after a successful call decides whether
        ' MSG_ERR_REFLECT is shown.
        Dim g_iParamVal As Integer = 0
        Dim g_iLoopCount As Integer = 0
        ' Limit on attempts that return 1: with 2, the second such result ends the loop.
        Dim g_ireceiveCount As Integer = 2
        Dim strInfoMsgList As New List(Of String)
        Dim objCmn As New CommonLib      ' CommonLibオブジェクトの生成
        Dim objUsbBasicInfo As New UsbBasicInfo
        Dim objUserMode As New UserMode


        objCmn.OutputLog(MethodBase.GetCurrentMethod.Name, "Start", String.Empty)

        ' Display message (10 languages)
        If G_iLanguage = 0 Then
            OutputErrMsg("Communication…", strInfoMsgList)      ' English
        ElseIf G_iLanguage = 1 Then
            OutputErrMsg("Communication…", strInfoMsgList)      ' 繁體中文
        ElseIf G_iLanguage = 2 Then
            OutputErrMsg("Communication…", strInfoMsgList)     ' Français
        ElseIf G_iLanguage = 3 Then
            OutputErrMsg("Kommunikation…", strInfoMsgList)     ' Deutsch
        ElseIf G_iLanguage = 4 Then
            OutputErrMsg("Comunicazione…", strInfoMsgList)      ' Italiano
        ElseIf G_iLanguage = 5 Then
            OutputErrMsg("Communicatie***", strInfoMsgList)     ' Nederlands
        ElseIf G_iLanguage = 6 Then
            OutputErrMsg("Comunicación…", strInfoMsgList)       ' Español
        ElseIf G_iLanguage = 7 Then
            OutputErrMsg("Komunikace…", strInfoMsgList)         ' Čeština
        ElseIf G_iLanguage = 8 Then
            OutputErrMsg("Komunikácia…", strInfoMsgList)        ' Slovenčina
        ElseIf G_iLanguage = 9 Then
            OutputErrMsg("Kommunikációs ...", strInfoMsgList)        ' Magyar
        ElseIf G_iLanguage = 10 Then
            OutputErrMsg("Komunikacja…", strInfoMsgList)        ' Polski
        End If

        Me.Enabled = False
        ' g_RestrieveFlg is set and BeginControlUpdateDo is called before the exchange; both are
        ' undone after the Try block on every path, the latter through EndControlUpdateDo.
        g_RestrieveFlg = True
        BeginControlUpdateDo()
        Me.Cursor = Cursors.WaitCursor

        Try

            ' Goes round again only when the UserMode call returns 1 and the reread of basic info
            ' returns 0.
            Do
                ''20171105Start
                iRecvRslt = objUserMode.UserModeRestrieveMain(Me, g_iParamVal)

                If 1 = iRecvRslt Then
                    g_iLoopCount += 1
                    ' Unlike the write handler, each failure shows its message inside the loop, so
                    ' nothing more is shown after it.
                    If g_ireceiveCount <= g_iLoopCount Then
                        MessageBox.Show(My.Resources.MSG_ERR_INVALID_COMMAND, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                        objCmn.OutputLog(MethodBase.GetCurrentMethod.Name, "UserModeRestrieveMain error", iRecvRslt.ToString)
                        Exit Do
                    End If

                    iRecvRslt = objUsbBasicInfo.UsbBasicInfoMain(Me)

                    ' A non-zero result from UsbBasicInfoMain ends the retrieve, mapped to a
                    ' message by code the same way as in the write handler.
                    If 0 <> iRecvRslt Then
                        If -1 = iRecvRslt Then
                            MessageBox.Show(My.Resources.MSG_ERR_COMMUNICATE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                        ElseIf 3 = iRecvRslt Then
                            ' For code 3 the device is released before the ChangeApp dialog opens;
                            ' the call after the loop also runs once Exit Do is reached.
                            objUserMode.ExecDischargeRelease(Me)
                            Dim objChangeApp As New ChangeApp
                            objChangeApp.StartPosition = FormStartPosition.CenterParent
                            If objChangeApp.ShowDialog = Windows.Forms.DialogResult.OK Then
                                '確認ボタン押下時の処理を行う
                                ChangeAppToolStripMenuItem_Click(Me, EventArgs.Empty)
                            End If
                            objChangeApp.Dispose()
                        ElseIf 4 = iRecvRslt Then
                            MessageBox.Show(My.Resources.MSG_ERR_VERSION_MISMATCH, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                        ElseIf 5 = iRecvRslt Then
                            MessageBox.Show(My.Resources.MSG_ERR_CATEGOLY_INCONNECT, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                        Else
                            MessageBox.Show(My.Resources.MSG_ERR_INVALID_COMMAND, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                        End If

                        objCmn.OutputLog(MethodBase.GetCurrentMethod.Name, "UsbBasicInfoMain error", iRecvRslt.ToString)
                        Exit Do
                    End If

                    Me.TextBoxModel.Text = UsbBasicInfo.G_structProductInfo.strModelNo
                    ' Unlike the write handler, TextBoxID is overwritten here with the serial read
                    ' from the device.
                    Me.TextBoxID.Text = UsbBasicInfo.G_structProductInfo.strSerialNo
                    Me.TextBoxTool.Text = UsbBasicInfo.G_structProductInfo.strToolNo
                    Me.TextBoxControl.Text = UsbBasicInfo.G_structProductInfo.strCtrlNo
                    '次の動作のため、機種No保持
                    G_strBeforeModelNo = Me.TextBoxModel.Text

                Else
                    If -1 = iRecvRslt Then
                        MessageBox.Show(My.Resources.MSG_ERR_COMMUNICATE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                        objCmn.OutputLog(MethodBase.GetCurrentMethod.Name, "UserModeRestrieveMain error", iRecvRslt.ToString)
                    ElseIf 0 <> iRecvRslt Then
                        MessageBox.Show(My.Resources.MSG_ERR_INVALID_COMMAND, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                        objCmn.OutputLog(MethodBase.GetCurrentMethod.Name, "UserModeRestrieveMain Unknown error", iRecvRslt.ToString)
                    Else
                        ' Only a zero result reaches here; the shown model number is recorded even
                        ' when the reflect message follows.
                        G_strBeforeModelNo = Me.TextBoxModel.Text
                        If 1 = g_iParamVal Then
                            MessageBox.Show(My.Resources.MSG_ERR_REFLECT, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                        End If
                    End If
                    ' Every result other than 1 ends the loop here.
                    Exit Do
                End If


            Loop

            objUserMode.ExecDischargeRelease(Me)

        Catch ex As Exception
            ' Error
            MessageBox.Show(My.Resources.MSG_ERR_COMMUNICATE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            objCmn.OutputLog(MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
            ' Keeps the success status and the enabling of the settings controls from running
            ' after an exception.
            iRecvRslt = -1
        End Try

        ' G_iWriteFlag is reset to 0 whatever the result.
        G_iWriteFlag = 0
        g_RestrieveFlg = False
        EndControlUpdateDo()
        Me.Enabled = True
        Me.Cursor = Cursors.Default

        If iRecvRslt = 0 Then
            ' Display message (10 languages)
            If G_iLanguage = 0 Then
                OutputErrMsg("Success!", strInfoMsgList)      ' English
            ElseIf G_iLanguage = 1 Then
                OutputErrMsg("Success!", strInfoMsgList)      ' 繁體中文
            ElseIf G_iLanguage = 2 Then
                OutputErrMsg("Succès!", strInfoMsgList)     ' Français
            ElseIf G_iLanguage = 3 Then
                OutputErrMsg("Erfolgreich", strInfoMsgList)     ' Deutsch
            ElseIf G_iLanguage = 4 Then
                OutputErrMsg("Successo!", strInfoMsgList)      ' Italiano
            ElseIf G_iLanguage = 5 Then
                OutputErrMsg("Succes!", strInfoMsgList)      ' Nederlands
            ElseIf G_iLanguage = 6 Then
                OutputErrMsg("Éxito!", strInfoMsgList)       ' Español
            ElseIf G_iLanguage = 7 Then
                OutputErrMsg("Úspěch!", strInfoMsgList)         ' Čeština
            ElseIf G_iLanguage = 8 Then
                OutputErrMsg("Úspech!", strInfoMsgList)        ' Slovenčina
            ElseIf G_iLanguage = 9 Then
                OutputErrMsg("Siker!", strInfoMsgList)        ' Magyar
            ElseIf G_iLanguage = 10 Then
                OutputErrMsg("Sukces!", strInfoMsgList)        ' Polski
            End If
            ' G_bRecievFlag and the gear-ratio, retrigger-delay and save controls are set here
            ' only after a successful retrieve; a failure leaves them as they were.
            G_bRecievFlag = True
            Me.NumericUpDownGearRationUser.Enabled = True
            Me.NumericUpDownRetriggerDelay.Enabled = True
            Me.NumericUpDownRetriggerDelayNOK.Enabled = True
            Me.ButtonSavesettings.Enabled = True
        End If

        ' These two checks and the refresh run whatever the result, after the form is enabled
        ' again.
        Me.CheckBoxCWLastPhase()
        Me.CheckBoxCCWLastPhase()
        Me.Refresh()

    End Sub

End Class
