' Runs the device operations behind the form's buttons: writing the serial number, retrieving
' settings, writing settings, and opening the save-settings dialog. Each device handler follows
' the same steps. It logs its start, checks its inputs, shows a localized "communicating" status
' through OutputErrMsg, and disables the form. It then calls a UserMode routine inside a loop: a
' result of 1 makes it re-read product info with UsbBasicInfoMain and try once more, so the
' routine runs at most twice. After the loop it calls ExecDischargeRelease, reports any non-zero
' code, re-enables the form and shows a localized success status. The handlers share form-level
' state: G_iWriteFlag, G_bRecievFlag, G_bSecurityPass, G_strBeforeModelNo and
' UsbBasicInfo.G_structProductInfo.
Option Compare Text

Imports System.Reflection

Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

    '書込フラグ  0:書込みなし  1:書込み済

    Private Sub ButtonWritesereal_Click(sender As Object, e As EventArgs) Handles ButtonWritesereal.Click
        ' Writes the ID in TextBoxID to the device. Result codes from the loop are not shown
        ' inside it; they are mapped to message boxes in one place after the loop. Trace when the
        ' write returns 1 twice: the first 1 sets retryCount to 1, UsbBasicInfoMain returns 0, the
        ' text boxes are refreshed and the loop repeats. The second 1 sets retryCount to 2, which
        ' is logged before leaving the loop, and is logged again by the mapping after the loop.
        Dim objCommon As CommonLib
        Dim msgList As List(Of String)
        Dim retryCount As Integer
        ' Starts at 0 so that a path leaving the loop without a failure code counts as success in
        ' the checks after the Try block.
        Dim result As Integer = 0
        retryCount = 0
        Dim objUsbInfo As UsbBasicInfo
        Dim objUserMode As New UserMode()
        objUsbInfo = New UsbBasicInfo()
        objCommon = New CommonLib()
        msgList = New List(Of String)()

        objCommon.OutputLog(MethodBase.GetCurrentMethod().Name, "Start", String.Empty)

        ' Both input checks run before the form is disabled, so these early exits leave the form
        ' usable without any restore step.
        If String.IsNullOrEmpty(TextBoxID.Text) Then
            MessageBox.Show(My.Resources.MSG_ERR_ID_EMPTY, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            Exit Sub
        End If
        If Not validateSerialno() Then
            MessageBox.Show(My.Resources.MSG_ERR_SERIAL_NO_INVALID, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            Exit Sub
        End If

        ' Only values 0 to 10 of Language.G_iLanguage show a status text; any other value shows
        ' nothing and the write still goes ahead. A new, empty msgList is passed here.
        If Language.G_iLanguage = 0 Then
            OutputErrMsg("Communication…", msgList)
        ElseIf Language.G_iLanguage = 1 Then
            OutputErrMsg("Communication…", msgList)
        ElseIf Language.G_iLanguage = 2 Then
            OutputErrMsg("Communication…", msgList)
        ElseIf Language.G_iLanguage = 3 Then
            OutputErrMsg("Kommunikation…", msgList)
        ElseIf Language.G_iLanguage = 4 Then
            OutputErrMsg("Comunicazione…", msgList)
        ElseIf Language.G_iLanguage = 5 Then
            OutputErrMsg("Communicatie***", msgList)
        ElseIf Language.G_iLanguage = 6 Then
            OutputErrMsg("Comunicación…", msgList)
        ElseIf Language.G_iLanguage = 7 Then
            OutputErrMsg("Comunicação…", msgList)
        ElseIf Language.G_iLanguage = 8 Then
            OutputErrMsg("通信中…", msgList)
        ElseIf Language.G_iLanguage = 9 Then
            OutputErrMsg("การสื่อสาร...", msgList)
        ElseIf Language.G_iLanguage = 10 Then
            OutputErrMsg("Komunikasi…", msgList)
        End If

        ' The form stays disabled for the whole device exchange. The matching restore sits after
        ' the Try block, so it runs on both the normal path and the exception path.
        Me.Enabled = False
        Me.Cursor = Cursors.WaitCursor

        Try
            Do
                ' This routine receives the form itself, so it can read the values it writes from
                ' the form's controls. Only a result of 1 leads to a retry; every other value ends
                ' the loop at once.
                result = objUserMode.UserModeWriteSerialMain(Me)
                If 1 = result Then
                    retryCount += 1
                    ' Because the retry check comes before the product-info read, UsbBasicInfoMain
                    ' runs at most once per click. It runs between the first and second write
                    ' attempts.
                    If 2 <= retryCount Then
                        objCommon.OutputLog(MethodBase.GetCurrentMethod().Name, "UserModeWriteSerialMain error", result.ToString())
                        Exit Do
                    End If
                    ' A non-zero code from this read replaces the write's 1 and ends the loop. For
                    ' example, if it returns 3, the version-mismatch message is shown rather than
                    ' the invalid-command one.
                    result = objUsbInfo.UsbBasicInfoMain(Me)
                    If 0 <> result Then
                        Exit Do
                    End If
                    ' The text boxes other than TextBoxID are refreshed from the newly read
                    ' product info before the write is tried again.
                    TextBoxModel.Text = UsbBasicInfo.G_structProductInfo.strModelNo
                    TextBoxTool.Text = UsbBasicInfo.G_structProductInfo.strToolNo
                    TextBoxControl.Text = UsbBasicInfo.G_structProductInfo.strCtrlNo
                Else
                    ' The failure is logged here, and the same code is logged once more after the
                    ' loop together with its message box.
                    If 0 <> result Then
                        objCommon.OutputLog(MethodBase.GetCurrentMethod().Name, "UserModeWriteSerialMain error", result.ToString())
                    End If
                    Exit Do
                End If
            Loop

            ' Codes from the write or the refresh are handled here: -1 is a communication failure,
            ' 3 a version mismatch and 4 a category mismatch. Anything else, including a retry
            ' that ran out at 1, shows MSG_ERR_INVALID_COMMAND.
            If 0 <> result Then
                If -1 = result Then
                    MessageBox.Show(My.Resources.MSG_ERR_COMMUNICATE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                ElseIf 3 = result Then
                    MessageBox.Show(My.Resources.MSG_ERR_VERSION_MISMATCH, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                ElseIf 4 = result Then
                    MessageBox.Show(My.Resources.MSG_ERR_CATEGOLY_INCONNECT, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                Else
                    MessageBox.Show(My.Resources.MSG_ERR_INVALID_COMMAND, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                End If
                objCommon.OutputLog(MethodBase.GetCurrentMethod().Name, "UserModeWriteSerialMain error", result.ToString())
            End If

            ' Runs after the loop whatever the result, but is skipped if an exception is thrown
            ' earlier in the Try block. If this call throws, the Catch block changes even a
            ' successful write into -1.
            objUserMode.ExecDischargeRelease(Me)
        Catch ex As Exception
            ' Every exception is reported as a communication error. Setting result to -1
            ' suppresses both the completion box and the success status below.
            MessageBox.Show(My.Resources.MSG_ERR_COMMUNICATE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            objCommon.OutputLog(MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            result = -1
        End Try

        ' The completion box appears while the form is still disabled and the wait cursor is
        ' showing. The form is re-enabled only after the user closes it.
        If 0 = result Then
            MessageBox.Show(My.Resources.MSG_INFO_WRITE_COMPLETE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
        End If

        Me.Enabled = True
        Me.Cursor = Cursors.Default

        ' The success status is written only after the form is usable again. It uses the same 0 to
        ' 10 language mapping as the status shown at the start.
        If 0 = result Then
            If Language.G_iLanguage = 0 Then
                OutputErrMsg("Success!", msgList)
            ElseIf Language.G_iLanguage = 1 Then
                OutputErrMsg("Success!", msgList)
            ElseIf Language.G_iLanguage = 2 Then
                OutputErrMsg("Succès!", msgList)
            ElseIf Language.G_iLanguage = 3 Then
                OutputErrMsg("Erfolgreich", msgList)
            ElseIf Language.G_iLanguage = 4 Then
                OutputErrMsg("Successo!", msgList)
            ElseIf Language.G_iLanguage = 5 Then
                OutputErrMsg("Succes!", msgList)
            ElseIf Language.G_iLanguage = 6 Then
                OutputErrMsg("¡Éxito!", msgList)
            ElseIf Language.G_iLanguage = 7 Then
                OutputErrMsg("Sucesso!", msgList)
            ElseIf Language.G_iLanguage = 8 Then
                OutputErrMsg("成功！", msgList)
            ElseIf Language.G_iLanguage = 9 Then
                OutputErrMsg("สำเร็จ!", msgList)
            ElseIf Language.G_iLanguage = 10 Then
                OutputErrMsg("Keberhasilan!", msgList)
            End If
        End If
    End Sub

    ''' <summary>
    ''' No device communication happens here. The form passes itself to a modal SaveSetting dialog,
    ''' centered on this form, and disposes the dialog once ShowDialog returns.
    ''' </summary>
    Private Sub ButtonSavesettings_Click(sender As Object, e As EventArgs) Handles ButtonSavesettings.Click
        Dim objCommon As New CommonLib()
        objCommon.OutputLog(MethodBase.GetCurrentMethod().Name, "Start", String.Empty)
        Dim saveForm As New SaveSetting(Me)
        saveForm.StartPosition = FormStartPosition.CenterParent
        saveForm.ShowDialog()
        saveForm.Dispose()
    End Sub

    ''' <summary>
    ''' Reads the device's settings into the form. Unlike the two write handlers, it does no input
    ''' validation. reflectFlag starts at 0, is passed to UserModeRestrieveMain, and is checked only
    ''' after a call that returns 0.
    ''' </summary>
    Private Sub ButtonRestrieve_Click(sender As Object, e As EventArgs) Handles ButtonRestrieve.Click
        Dim objCommon As CommonLib
        Dim msgList As List(Of String)
        Dim retryCount, reflectFlag As Integer
        Dim result As Integer = 0
        reflectFlag = 0
        retryCount = 0
        ' A limit of 2 allows at most two retrieve calls, with one product-info read between them.
        Dim maxRetry As Integer = 2
        Dim objUsbInfo As New UsbBasicInfo()
        Dim objUserMode As New UserMode()
        objCommon = New CommonLib()
        msgList = New List(Of String)()

        objCommon.OutputLog(MethodBase.GetCurrentMethod().Name, "Start", String.Empty)

        If Language.G_iLanguage = 0 Then
            OutputErrMsg("Communication…", msgList)
        ElseIf Language.G_iLanguage = 1 Then
            OutputErrMsg("Communication…", msgList)
        ElseIf Language.G_iLanguage = 2 Then
            OutputErrMsg("Communication…", msgList)
        ElseIf Language.G_iLanguage = 3 Then
            OutputErrMsg("Kommunikation…", msgList)
        ElseIf Language.G_iLanguage = 4 Then
            OutputErrMsg("Comunicazione…", msgList)
        ElseIf Language.G_iLanguage = 5 Then
            OutputErrMsg("Communicatie***", msgList)
        ElseIf Language.G_iLanguage = 6 Then
            OutputErrMsg("Comunicación…", msgList)
        ElseIf Language.G_iLanguage = 7 Then
            OutputErrMsg("Comunicação…", msgList)
        ElseIf Language.G_iLanguage = 8 Then
            OutputErrMsg("通信中…", msgList)
        ElseIf Language.G_iLanguage = 9 Then
            OutputErrMsg("การสื่อสาร...", msgList)
        ElseIf Language.G_iLanguage = 10 Then
            OutputErrMsg("Komunikasi…", msgList)
        End If

        Me.Enabled = False
        Me.Cursor = Cursors.WaitCursor

        Try
            Do
                ' In this handler each failure is shown inside the loop at the point where it
                ' occurs. Nothing after the loop maps result codes.
                result = objUserMode.UserModeRestrieveMain(Me, reflectFlag)
                If 1 = result Then
                    retryCount += 1
                    ' When the limit is reached, result is still 1. The form is re-enabled, but no
                    ' success status is shown and G_bRecievFlag is not set.
                    If maxRetry <= retryCount Then
                        MessageBox.Show(My.Resources.MSG_ERR_INVALID_COMMAND, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                        objCommon.OutputLog(MethodBase.GetCurrentMethod().Name, "UserModeRestrieveMain error", result.ToString())
                        Exit Do
                    End If
                    ' A failed product-info read is reported with the same code-to-message mapping
                    ' the write-serial handler uses after its loop. That failure ends the retrieve
                    ' without another attempt.
                    result = objUsbInfo.UsbBasicInfoMain(Me)
                    If 0 <> result Then
                        If -1 = result Then
                            MessageBox.Show(My.Resources.MSG_ERR_COMMUNICATE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                        ElseIf 3 = result Then
                            MessageBox.Show(My.Resources.MSG_ERR_VERSION_MISMATCH, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                        ElseIf 4 = result Then
                            MessageBox.Show(My.Resources.MSG_ERR_CATEGOLY_INCONNECT, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                        Else
                            MessageBox.Show(My.Resources.MSG_ERR_INVALID_COMMAND, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                        End If
                        objCommon.OutputLog(MethodBase.GetCurrentMethod().Name, "UsbBasicInfoMain error", result.ToString())
                        Exit Do
                    End If
                    ' Unlike the serial write, this refresh also overwrites TextBoxID with the
                    ' device's serial number. It also resets G_strBeforeModelNo to the newly read
                    ' model.
                    TextBoxModel.Text = UsbBasicInfo.G_structProductInfo.strModelNo
                    TextBoxID.Text = UsbBasicInfo.G_structProductInfo.strSerialNo
                    TextBoxTool.Text = UsbBasicInfo.G_structProductInfo.strToolNo
                    TextBoxControl.Text = UsbBasicInfo.G_structProductInfo.strCtrlNo
                    G_strBeforeModelNo = TextBoxModel.Text
                Else
                    ' -1 means a communication failure. Any other non-zero code, apart from the 1
                    ' handled above, is shown as an invalid command and logged as an unknown
                    ' error.
                    If -1 = result Then
                        MessageBox.Show(My.Resources.MSG_ERR_COMMUNICATE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                        objCommon.OutputLog(MethodBase.GetCurrentMethod().Name, "UserModeRestrieveMain error", result.ToString())
                    ElseIf 0 <> result Then
                        MessageBox.Show(My.Resources.MSG_ERR_INVALID_COMMAND, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                        objCommon.OutputLog(MethodBase.GetCurrentMethod().Name, "UserModeRestrieveMain Unknown error", result.ToString())
                    Else
                        ' On success, G_strBeforeModelNo takes whatever model text TextBoxModel
                        ' holds after the retrieve call.
                        G_strBeforeModelNo = TextBoxModel.Text
                        ' The MSG_ERR_REFLECT box is shown, but result stays 0, so the handler
                        ' still ends with the success status and the buffer update.
                        If 1 = reflectFlag Then
                            MessageBox.Show(My.Resources.MSG_ERR_REFLECT, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                        End If
                    End If
                    Exit Do
                End If
            Loop

            objUserMode.ExecDischargeRelease(Me)
        Catch ex As Exception
            MessageBox.Show(My.Resources.MSG_ERR_COMMUNICATE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            objCommon.OutputLog(MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            result = -1
        End Try

        ' The write flag is cleared after every retrieve attempt, whether it succeeded, failed or
        ' threw an exception. G_iWriteFlag goes back to 0 even if the previous settings write
        ' succeeded.
        G_iWriteFlag = 0
        Me.Enabled = True
        Me.Cursor = Cursors.Default

        ' Only a successful retrieve sets G_bRecievFlag, enables ButtonSavesettings and calls
        ' SetConditionBuffers. In this file, this is therefore the one path that makes the
        ' save-settings button usable.
        If 0 = result Then
            If Language.G_iLanguage = 0 Then
                OutputErrMsg("Success!", msgList)
            ElseIf Language.G_iLanguage = 1 Then
                OutputErrMsg("Success!", msgList)
            ElseIf Language.G_iLanguage = 2 Then
                OutputErrMsg("Succès!", msgList)
            ElseIf Language.G_iLanguage = 3 Then
                OutputErrMsg("Erfolgreich", msgList)
            ElseIf Language.G_iLanguage = 4 Then
                OutputErrMsg("Successo!", msgList)
            ElseIf Language.G_iLanguage = 5 Then
                OutputErrMsg("Succes!", msgList)
            ElseIf Language.G_iLanguage = 6 Then
                OutputErrMsg("¡Éxito!", msgList)
            ElseIf Language.G_iLanguage = 7 Then
                OutputErrMsg("Sucesso!", msgList)
            ElseIf Language.G_iLanguage = 8 Then
                OutputErrMsg("成功！", msgList)
            ElseIf Language.G_iLanguage = 9 Then
                OutputErrMsg("สำเร็จ!", msgList)
            ElseIf Language.G_iLanguage = 10 Then
                OutputErrMsg("Keberhasilan!", msgList)
            End If

            G_bRecievFlag = True
            ButtonSavesettings.Enabled = True

            Call SetConditionBuffers()
        End If
    End Sub

    ''' <summary>
    ''' Writes the form's settings to the device. It validates the values first, asks for a password
    ''' if needed, then follows the same retry loop as the retrieve. Its extra code, -2, means a
    ''' value is out of range.
    ''' </summary>
    Private Sub ButtonWritesettings_Click(sender As Object, e As EventArgs) Handles ButtonWritesettings.Click
        Dim objCommon As CommonLib
        Dim msgList As List(Of String)
        Dim retryCount As Integer
        Dim result As Integer = 0
        retryCount = 0
        Dim maxRetry As Integer = 2
        Dim objUsbInfo As New UsbBasicInfo()
        Dim objUserMode As New UserMode()
        objCommon = New CommonLib()
        msgList = New List(Of String)()

        objCommon.OutputLog(MethodBase.GetCurrentMethod().Name, "Start", String.Empty)

        ' A value of 0 in any of the four torque or rundown-level fields rejects the write before
        ' any communication. Or evaluates all four comparisons, which has no side effects here.
        If 0 = NumericTorqueFw.Value Or 0 = NumericTorqueRe.Value Or 0 = NumericRundownLevelFw.Value Or 0 = NumericRundownLevelRe.Value Then
            MessageBox.Show(My.Resources.MSG_ERR_INVALID_DATA, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            Exit Sub
        End If

        ' String.Equals is an ordinal, case-sensitive comparison that Option Compare Text does not
        ' change, so "on" would not trigger the prompt. After one OK, G_bSecurityPass stays True
        ' and later clicks skip the dialog.
        If G_strSecurityRequest.Equals("ON") And Not G_bSecurityPass Then
            My.Forms.WritePass.StartPosition = FormStartPosition.CenterParent
            If My.Forms.WritePass.ShowDialog() = DialogResult.OK Then
                G_bSecurityPass = True
                My.Forms.WritePass.Dispose()
            Else
                ' Cancelling the password dialog leaves before the form is disabled, so nothing
                ' needs restoring.
                My.Forms.WritePass.Dispose()
                Exit Sub
            End If
        End If

        If Language.G_iLanguage = 0 Then
            OutputErrMsg("Communication…", msgList)
        ElseIf Language.G_iLanguage = 1 Then
            OutputErrMsg("Communication…", msgList)
        ElseIf Language.G_iLanguage = 2 Then
            OutputErrMsg("Communication…", msgList)
        ElseIf Language.G_iLanguage = 3 Then
            OutputErrMsg("Kommunikation…", msgList)
        ElseIf Language.G_iLanguage = 4 Then
            OutputErrMsg("Comunicazione…", msgList)
        ElseIf Language.G_iLanguage = 5 Then
            OutputErrMsg("Communicatie***", msgList)
        ElseIf Language.G_iLanguage = 6 Then
            OutputErrMsg("Comunicación…", msgList)
        ElseIf Language.G_iLanguage = 7 Then
            OutputErrMsg("Comunicação…", msgList)
        ElseIf Language.G_iLanguage = 8 Then
            OutputErrMsg("通信中…", msgList)
        ElseIf Language.G_iLanguage = 9 Then
            OutputErrMsg("การสื่อสาร...", msgList)
        ElseIf Language.G_iLanguage = 10 Then
            OutputErrMsg("Komunikasi…", msgList)
        End If

        Me.Enabled = False
        Me.Cursor = Cursors.WaitCursor

        Try
            Do
                ' Codes from this call: 1 triggers the product-info re-read and retry, -2 is out
                ' of range, -1 is a communication failure, and any other non-zero value is an
                ' invalid command.
                result = objUserMode.UserModeWriteSettingMain(Me)
                If 1 = result Then
                    retryCount += 1
                    If maxRetry <= retryCount Then
                        MessageBox.Show(My.Resources.MSG_ERR_INVALID_COMMAND, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                        objCommon.OutputLog(MethodBase.GetCurrentMethod().Name, "UserModeWriteSettingMain error", result.ToString())
                        Exit Do
                    End If
                    ' A failed re-read ends the attempt with that code, reported through the same
                    ' mapping used by the retrieve handler.
                    result = objUsbInfo.UsbBasicInfoMain(Me)
                    If 0 <> result Then
                        If -1 = result Then
                            MessageBox.Show(My.Resources.MSG_ERR_COMMUNICATE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                        ElseIf 3 = result Then
                            MessageBox.Show(My.Resources.MSG_ERR_VERSION_MISMATCH, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                        ElseIf 4 = result Then
                            MessageBox.Show(My.Resources.MSG_ERR_CATEGOLY_INCONNECT, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                        Else
                            MessageBox.Show(My.Resources.MSG_ERR_INVALID_COMMAND, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                        End If
                        objCommon.OutputLog(MethodBase.GetCurrentMethod().Name, "UsbBasicInfoMain error", result.ToString())
                        Exit Do
                    End If
                    ' All four boxes, including TextBoxID, are refreshed before the second write
                    ' attempt. Unlike the retrieve, G_strBeforeModelNo is left unchanged here.
                    TextBoxModel.Text = UsbBasicInfo.G_structProductInfo.strModelNo
                    TextBoxID.Text = UsbBasicInfo.G_structProductInfo.strSerialNo
                    TextBoxTool.Text = UsbBasicInfo.G_structProductInfo.strToolNo
                    TextBoxControl.Text = UsbBasicInfo.G_structProductInfo.strCtrlNo
                Else
                    If -2 = result Then
                        MessageBox.Show(My.Resources.MSG_ERR_OUT_OF_RANGE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                        objCommon.OutputLog(MethodBase.GetCurrentMethod().Name, "UserModeWriteSettingMain out of range", result.ToString())
                    ElseIf -1 = result Then
                        MessageBox.Show(My.Resources.MSG_ERR_COMMUNICATE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                        objCommon.OutputLog(MethodBase.GetCurrentMethod().Name, "UserModeWriteSettingMain error", result.ToString())
                    ElseIf 0 <> result Then
                        MessageBox.Show(My.Resources.MSG_ERR_INVALID_COMMAND, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                        objCommon.OutputLog(MethodBase.GetCurrentMethod().Name, "UserModeWriteSettingMain Unknown error", result.ToString())
                    End If
                    Exit Do
                End If
            Loop

            ' As in the other handlers, an exception from this release call turns an otherwise
            ' successful write into -1 through the Catch block.
            objUserMode.ExecDischargeRelease(Me)
        Catch ex As Exception
            MessageBox.Show(My.Resources.MSG_ERR_COMMUNICATE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            objCommon.OutputLog(MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            result = -1
        End Try

        ' Here the completion box and success status are shown before the form is re-enabled. That
        ' order differs from the serial write.
        If 0 = result Then
            MessageBox.Show(My.Resources.MSG_INFO_WRITE_COMPLETE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            If Language.G_iLanguage = 0 Then
                OutputErrMsg("Success!", msgList)
            ElseIf Language.G_iLanguage = 1 Then
                OutputErrMsg("Success!", msgList)
            ElseIf Language.G_iLanguage = 2 Then
                OutputErrMsg("Succès!", msgList)
            ElseIf Language.G_iLanguage = 3 Then
                OutputErrMsg("Erfolgreich", msgList)
            ElseIf Language.G_iLanguage = 4 Then
                OutputErrMsg("Successo!", msgList)
            ElseIf Language.G_iLanguage = 5 Then
                OutputErrMsg("Succes!", msgList)
            ElseIf Language.G_iLanguage = 6 Then
                OutputErrMsg("¡Éxito!", msgList)
            ElseIf Language.G_iLanguage = 7 Then
                OutputErrMsg("Sucesso!", msgList)
            ElseIf Language.G_iLanguage = 8 Then
                OutputErrMsg("成功！", msgList)
            ElseIf Language.G_iLanguage = 9 Then
                OutputErrMsg("สำเร็จ!", msgList)
            ElseIf Language.G_iLanguage = 10 Then
                OutputErrMsg("Keberhasilan!", msgList)
            End If
            ' Marks the settings as written. The retrieve handler sets the flag back to 0, so the
            ' flag reflects only writes made since the last retrieve attempt.
            G_iWriteFlag = 1
        End If

        ' Runs on every path that reaches the Try block, including after an exception, so the form
        ' never stays disabled once the write has started.
        Me.Enabled = True
        Me.Cursor = Cursors.Default
    End Sub
End Class
