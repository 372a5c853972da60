' A Windows Forms dialog that checks the folder, model number and file name the user typed, asks
' for confirmation through a save-file dialog, then passes the chosen full path to SaveToolData.
' The checks run in a fixed order: folder, model number, file name, invalid characters, then
' folder existence. A missing folder or model number closes the form, while file-name problems
' leave it open for correction. After a confirmed save, G_iErrorFlg picks the error or completion
' message and is then reset to zero.
Option Compare Text

Imports System.IO
Imports System.Windows.Forms

Partial Public Class SaveSetting
    Inherits System.Windows.Forms.Form

    ' -------------------------------------------------------------------------------------------------------
    Public G_iErrorFlg As Int32
    ''' <summary>
    ''' Used as the save dialog's title; this code never assigns it.
    ''' </summary>
    Public TITLE_SAVE_DIALOG As String

    Friend WithEvents TextBoxSSFilename As TextBox
    Friend WithEvents TextBoxSSModelno As TextBox
    Friend WithEvents TextBoxSSPath As TextBox
    ''' <summary>
    ''' When checked, an underscore and the text from GetDateTimeString are appended to the typed
    ''' file name.
    ''' </summary>
    Friend WithEvents CheckBoxSetDateTime As CheckBox

    '-------------------------------------------------------------------------------------------------------
    '   Function Name  : ButtonSSOK_Click
    '   Description     : 登録された設定情報をファイル出力する
    '   Parameters      : sender, e
    '   Local Variables : objCommCls, objSaveFileDlg, strFilename, iStatus, strInValidChar, strDateTime
    '   Return          : None
    ' -------------------------------------------------------------------------------------------------------
    Private Sub ButtonSSOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonSSOK.Click
        Dim objCommCls As CommonLib
        Dim objSaveFileDlg As SaveFileDialog
        Dim strFilename As String             	' Filename
        Dim iStatus As Integer = 0            	' Write Status
        Dim strInValidChar() As Char
        Dim strDateTime As String = String.Empty

        objCommCls = New CommonLib

        objSaveFileDlg = New SaveFileDialog()

        ' Only the innermost branch writes anything; each failed check shows a message and logs
        ' the reason.
        If Not String.IsNullOrEmpty(Me.TextBoxSSPath.Text) Then
            If Not String.IsNullOrEmpty(Me.TextBoxSSModelno.Text) Then
                If Not String.IsNullOrEmpty(Me.TextBoxSSFilename.Text) Then
                    ' Only the typed name is checked. The folder text is checked separately by
                    ' Directory.Exists.
                    strInValidChar = Path.GetInvalidFileNameChars()
                    If Not Me.TextBoxSSFilename.Text.IndexOfAny(strInValidChar) >= 0 Then
                        If Directory.Exists(Me.TextBoxSSPath.Text) Then 'SaveFileDialog.InitialDirectory is not found.

                            ' The timestamp is taken on every click, even when the checkbox is
                            ' unchecked and the value goes unused.
                            strDateTime = GetDateTimeString()

                            strFilename = Me.TextBoxSSFilename.Text

                            If Me.CheckBoxSetDateTime.Checked = True Then
                                ' For example, "setting" becomes "setting_" followed by the
                                ' timestamp, and that name is offered in the dialog.
                                strFilename = strFilename & "_" & strDateTime
                            End If

                            objSaveFileDlg.FileName = strFilename
                            objSaveFileDlg.InitialDirectory = Me.TextBoxSSPath.Text
                            objSaveFileDlg.Filter = "*.*|*.*"
                            objSaveFileDlg.Title = TITLE_SAVE_DIALOG
                            ' RestoreDirectory puts the process's current directory back after the
                            ' dialog closes. OverwritePrompt makes the user confirm before
                            ' replacing an existing file.
                            objSaveFileDlg.RestoreDirectory = True
                            objSaveFileDlg.OverwritePrompt = True
                            objSaveFileDlg.CheckPathExists = True

                            ' UserConfirm
                            If objSaveFileDlg.ShowDialog() = DialogResult.OK Then
                                ' The user may pick another folder or name in the dialog, so this
                                ' full path, not the text boxes, is what gets saved.
                                strFilename = objSaveFileDlg.FileName 'Of location and filename 
                                ' The Valid keys follow the main form's combos' Enabled, and Mono
                                ' disables the owner of this modal dialog (its controls then read
                                ' Enabled = False): the main form is enabled for the save only.
                                Dim bMainEnabled As Boolean = RalsanexForm.Enabled
                                ' Enabled is set back to its saved value straight after the save,
                                ' so the main form keeps the state the modal dialog gave it.
                                RalsanexForm.Enabled = True
                                iStatus = SaveToolData(strFilename)   'Data Output 
                                RalsanexForm.Enabled = bMainEnabled
                                ' Any nonzero flag counts as an error here.
                                If G_iErrorFlg Then      ' Error
                                    MessageBox.Show(My.Resources.MSG_ERR_INI_FILE_WRITE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                                Else
                                    MessageBox.Show(My.Resources.MSG_ERR_OUTPUT_FILE_COMPLETE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                                End If

                                ' The flag is cleared for the next save and the form closes in
                                ' both outcomes. Cancelling the dialog skips this block and leaves
                                ' the form open.
                                G_iErrorFlg = 0
                                Me.Close()
                            End If
                        Else
                            MessageBox.Show(My.Resources.MSG_ERR_INI_FILE_WRITE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                            objCommCls.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "File Path Empty", String.Empty)
                            Me.Close()
                        End If
                    Else
                        ' The form stays open so the user can correct the name.
                        MessageBox.Show(My.Resources.MSG_ERR_INVALID_FILENAME, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                        objCommCls.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "InvalidFileNameChars", Me.TextBoxSSFilename.Text)
                    End If
                Else
                    MessageBox.Show(My.Resources.MSG_ERR_FILENAME_EMPTY, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                    objCommCls.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "File Name Empty", String.Empty)
                End If
            Else
                MessageBox.Show(My.Resources.MSG_ERR_INI_FILE_WRITE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                objCommCls.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Model No Empty", String.Empty)
                Me.Close()
            End If
        Else
            MessageBox.Show(My.Resources.MSG_ERR_INI_FILE_WRITE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            objCommCls.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "File Path Empty", String.Empty)
            Me.Close()
        End If
        ' A new dialog is created on every click, so each one is disposed here whatever branch
        ' ran.
        objSaveFileDlg.Dispose()
    End Sub

End Class
