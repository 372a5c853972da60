' Handles the write-settings button by checking the form, optionally asking for a password, and
' then driving the device write through UserMode. On success it copies the form's values into
' shared UserMode state. Control runs in three stages: guard checks that return before the form is
' disabled, then a retry loop inside Try, then a snapshot block. The loop alternates
' UserMode.UserModeWriteSettingMain with UsbBasicInfo.UsbBasicInfoMain, and the snapshot block
' runs only when the loop leaves iRet at 0. Globals read or written here include G_bSecurityPass,
' G_iWriteFlag, UsbBasicInfo.G_structProductInfo and the UserMode G_* structures.
Imports System.Management
Imports System.Runtime.InteropServices

Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

    Private Sub ButtonWritesettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonWritesettings.Click

        ' Holds each call's return code in turn. The value left after the Try decides whether the
        ' success block runs, and only 0 enters it.
        Dim iRet As Integer = 0
        Dim iCount As Integer = 0
        ' Caps the write attempts. A first result of 1 triggers one device-info refresh and a
        ' second write, and a second result of 1 ends the loop with an error.
        Dim MAX_TRY_NUM As Integer = 2
        ' These helpers are created fresh on every click, and both device calls below receive this
        ' form as their argument.
        Dim clsUsbBasicInfo As New UsbBasicInfo
        Dim clsUserMode As New UserMode
        Dim clsLib As New CommonLib

        ' Starts empty on every click and is passed, with the status text, to every OutputErrMsg
        ' call made during this click.
        Dim arrayErrMsg As New List(Of String)

        clsLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, "Start", String.Empty)

        ' An exact, ordinal text check that runs before anything else. Only the string "0" is
        ' rejected. When this returns, the form is still enabled and nothing has been sent to the
        ' device.
        If TextBoxTotalGearRation.Text.Equals("0") Then
            MessageBox.Show(My.Resources.MSG_ERR_INVALID_DATA, _
                            My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            Exit Sub
        End If
        ' The result of LastPhase_ValidCheck is read as a code. Codes 1, 2 and 3 each show their
        ' own last-phase message and stop the click, and any other value lets the write continue.
        iRet = CInt(LastPhase_ValidCheck())
        If (1 = iRet) Then
            MessageBox.Show(My.Resources.MSG_INFO_FWD_LAST_PHASE, _
                            My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            Exit Sub
        ElseIf (2 = iRet) Then
            MessageBox.Show(My.Resources.MSG_INFO_REV_LAST_PHASE, _
                            My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            Exit Sub
        ElseIf (3 = iRet) Then
            MessageBox.Show(My.Resources.MSG_INFO_FWD_REV_LAST_PHASE, _
                            My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            Exit Sub
        End If

        ' The password prompt appears only when the security request string is "ON" and no
        ' password has been accepted yet. Equals is called on G_strSecurityRequest, so it must not
        ' be Nothing here, and VB's And evaluates both operands.
        If G_strSecurityRequest.Equals("ON") And G_bSecurityPass = False Then
            ' My.Forms.WritePass is the default instance. Disposing it on both outcomes means the
            ' next access through My.Forms builds a fresh dialog.
            My.Forms.WritePass.StartPosition = FormStartPosition.CenterParent
            ' Any result other than OK, including closing the dialog, cancels the click before the
            ' form is disabled or the device is contacted.
            If My.Forms.WritePass.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                My.Forms.WritePass.Dispose()
                Exit Sub
            Else
                My.Forms.WritePass.Dispose()
                ' Once this flag is set, the password check above is skipped on later clicks for
                ' as long as it stays True.
                G_bSecurityPass = True
            End If
        End If

        ' Posts a localised "communicating" status before the device calls. Indices 0 to 10 each
        ' have a text, and any other G_iLanguage value posts nothing.
        If (Language.G_iLanguage = 0) Then
            Call OutputErrMsg("Communication…", arrayErrMsg)
        ElseIf (Language.G_iLanguage = 1) Then
            Call OutputErrMsg("Communication…", arrayErrMsg)
        ElseIf (Language.G_iLanguage = 2) Then
            Call OutputErrMsg("Communication…", arrayErrMsg)
        ElseIf (Language.G_iLanguage = 3) Then
            Call OutputErrMsg("Kommunikation…", arrayErrMsg)
        ElseIf (Language.G_iLanguage = 4) Then
            Call OutputErrMsg("Comunicazione…", arrayErrMsg)
        ElseIf (Language.G_iLanguage = 5) Then
            Call OutputErrMsg("Communicatie***", arrayErrMsg)
        ElseIf (Language.G_iLanguage = 6) Then
            Call OutputErrMsg("Comunicación…", arrayErrMsg)
        ElseIf (Language.G_iLanguage = 7) Then
            Call OutputErrMsg("Komunikace…", arrayErrMsg)
        ElseIf (Language.G_iLanguage = 8) Then
            Call OutputErrMsg("Komunikácia…", arrayErrMsg)
        ElseIf (Language.G_iLanguage = 9) Then
            Call OutputErrMsg("Kommunikációs ...", arrayErrMsg)
        ElseIf (Language.G_iLanguage = 10) Then
            Call OutputErrMsg("Komunikacja…", arrayErrMsg)
        End If
        ' The form is disabled with a wait cursor for the whole device exchange and snapshot, so
        ' the button cannot be pressed again mid-write. Both are restored only at the end of the
        ' method.
        Me.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        Try
            While True
                ' Return codes handled here: 0 means the write finished, and 1 asks for a
                ' device-info refresh and a retry. -2 is out of range, -1 is a communication
                ' error, and anything else is reported as an invalid command.
                iRet = clsUserMode.UserModeWriteSettingMain(Me)
                If (1 <> iRet) Then
                    If (-2 = iRet) Then
                        MessageBox.Show(My.Resources.MSG_ERR_OUT_OF_RANGE, _
                                        My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                        ' Each error path logs the method name with the numeric code, so the log
                        ' shows which code ended the attempt.
                        clsLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, "UserModeWriteSettingMain out of range", iRet.ToString)

                    ElseIf (-1 = iRet) Then
                        MessageBox.Show(My.Resources.MSG_ERR_COMMUNICATE, _
                                        My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                        clsLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, "UserModeWriteSettingMain error", iRet.ToString)

                    ElseIf (0 <> iRet) Then
                        ' A result of 0 also reaches this test and shows nothing, so a successful
                        ' write leaves the loop silently with iRet = 0.
                        MessageBox.Show(My.Resources.MSG_ERR_INVALID_COMMAND, _
                                        My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                        clsLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, "UserModeWriteSettingMain Unknown error", iRet.ToString)
                    End If
                    ' Every result other than 1 ends the loop with iRet unchanged. A 0 goes on to
                    ' the success block, and any error code skips it.
                    Exit While
                End If

                ' Counts only results of 1, because every other result has already left the loop
                ' before this point.
                iCount = iCount + 1

                ' Trace with MAX_TRY_NUM = 2: the first result of 1 makes iCount 1, which is below
                ' 2, so device info is refreshed and the write repeats. A second result of 1 makes
                ' iCount 2, which shows the invalid-command message and exits with iRet still 1,
                ' so no success is reported.
                If MAX_TRY_NUM <= iCount Then
                    MessageBox.Show(My.Resources.MSG_ERR_INVALID_COMMAND, _
                                    My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                    clsLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, "UserModeWriteSettingMain error", iRet.ToString)
                    Exit While
                Else
                    ' Re-reads basic device info between attempts. A result of 0 lets the loop
                    ' retry the write, and any other code ends the loop with that code left in
                    ' iRet.
                    iRet = clsUsbBasicInfo.UsbBasicInfoMain(Me)
                    If (0 <> iRet) Then
                        If (-1 = iRet) Then
                            MessageBox.Show(My.Resources.MSG_ERR_COMMUNICATE, _
                                            My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                        ElseIf (3 = iRet) Then
                            ' Code 3 calls ExecDischargeRelease first and then offers the
                            ' ChangeApp dialog. ExecDischargeRelease runs once more after the loop
                            ' exits.
                            Call clsUserMode.ExecDischargeRelease(Me)
                            Dim frmChangeApp As New ChangeApp
                            frmChangeApp.StartPosition = FormStartPosition.CenterParent
                            ' The change-application menu handler is invoked directly, with this
                            ' form as sender, only if the user accepts the dialog. Cancelling just
                            ' closes it, and the loop still ends.
                            If frmChangeApp.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                Call ChangeAppToolStripMenuItem_Click(Me, EventArgs.Empty)
                            End If
                            frmChangeApp.Dispose()
                        ElseIf (4 = iRet) Then
                            ' Codes 4 and 5 map to the version-mismatch and category messages. -1
                            ' gets the communication message, and any other unlisted code gets the
                            ' invalid-command message.
                            MessageBox.Show(My.Resources.MSG_ERR_VERSION_MISMATCH, _
                                            My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                        ElseIf (5 = iRet) Then
                            MessageBox.Show(My.Resources.MSG_ERR_CATEGOLY_INCONNECT, _
                                            My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                        Else
                            MessageBox.Show(My.Resources.MSG_ERR_INVALID_COMMAND, _
                                            My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                        End If

                        ' Logged for every non-zero basic-info result, including code 3 after the
                        ' ChangeApp dialog has closed.
                        clsLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, "UsbBasicInfoMain error", iRet.ToString)
                        Exit While

                    End If

                    ' With a 0 result, the model, ID, tool and control boxes are refreshed from
                    ' the shared UsbBasicInfo.G_structProductInfo before the loop tries the write
                    ' again.
                    TextBoxModel.Text = UsbBasicInfo.G_structProductInfo.strModelNo
                    TextBoxID.Text = UsbBasicInfo.G_structProductInfo.strSerialNo
                    TextBoxTool.Text = UsbBasicInfo.G_structProductInfo.strToolNo
                    TextBoxControl.Text = UsbBasicInfo.G_structProductInfo.strCtrlNo

                End If

            End While

            ' Reached after every normal exit from the loop, success or error. It is skipped when
            ' an exception is thrown, because the Catch does not call it.
            Call clsUserMode.ExecDischargeRelease(Me)

        Catch ex As Exception
            ' Any exception from the write, the info read, the ChangeApp path or the release shows
            ' a communication error.
            Call MessageBox.Show(My.Resources.MSG_ERR_COMMUNICATE, _
                                 My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            clsLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
            ' Forcing iRet to -1 keeps the success block from running even if the last code seen
            ' was 0.
            iRet = -1
        End Try

        ' Only a write that returned 0 inside a Try that finished without an exception reaches
        ' this block.
        If 0 = iRet Then

            ' The completion message box is shown before the snapshot below runs, while the form
            ' is still disabled.
            MessageBox.Show(My.Resources.MSG_INFO_WRITE_COMPLETE, _
                            My.Resources.MSG_TITLE, MessageBoxButtons.OK)

            ' The success status uses the same language indices as the "communicating" status, and
            ' unknown indices post nothing.
            If (Language.G_iLanguage = 0) Then
                Call OutputErrMsg("Success!", arrayErrMsg)
            ElseIf (Language.G_iLanguage = 1) Then
                Call OutputErrMsg("Success!", arrayErrMsg)
            ElseIf (Language.G_iLanguage = 2) Then
                Call OutputErrMsg("Succès!", arrayErrMsg)
            ElseIf (Language.G_iLanguage = 3) Then
                Call OutputErrMsg("Erfolgreich", arrayErrMsg)
            ElseIf (Language.G_iLanguage = 4) Then
                Call OutputErrMsg("Successo!", arrayErrMsg)
            ElseIf (Language.G_iLanguage = 5) Then
                Call OutputErrMsg("Succes!", arrayErrMsg)
            ElseIf (Language.G_iLanguage = 6) Then
                Call OutputErrMsg("Éxito!", arrayErrMsg)
            ElseIf (Language.G_iLanguage = 7) Then
                Call OutputErrMsg("Úspěch!", arrayErrMsg)
            ElseIf (Language.G_iLanguage = 8) Then
                Call OutputErrMsg("Úspech!", arrayErrMsg)
            ElseIf (Language.G_iLanguage = 9) Then
                Call OutputErrMsg("Siker!", arrayErrMsg)
            ElseIf (Language.G_iLanguage = 10) Then
                Call OutputErrMsg("Sukces!", arrayErrMsg)
            End If

            ' Set only here, after a successful write. This method never clears it.
            G_iWriteFlag = 1

            'CW1stDirection
            If ComboBoxCW1stDirection.Text.Equals(LIST_ITEM_CW) Then
                ' Phase codes are stored relative to the table's own direction, so in the CW table
                ' LIST_ITEM_CW is 1 and LIST_ITEM_CCW is 2. The first phase has no 0 case, so any
                ' text other than LIST_ITEM_CW, even an empty combo, stores 2.
                UserMode.G_PhaseCWBefore.ui1stPhase = 1
            Else
                UserMode.G_PhaseCWBefore.ui1stPhase = 2
            End If
            'CW2ndDirection
            If ComboBoxCW2ndDirection.Text.Equals(LIST_ITEM_CW) Then
                ' Phases 2 to 7 add a third case: text matching neither item stores 0. For
                ' example, a blank 2nd-direction combo gives ui2ndPhase = 0.
                UserMode.G_PhaseCWBefore.ui2ndPhase = 1
            ElseIf ComboBoxCW2ndDirection.Text.Equals(LIST_ITEM_CCW) Then
                UserMode.G_PhaseCWBefore.ui2ndPhase = 2
            Else
                UserMode.G_PhaseCWBefore.ui2ndPhase = 0
            End If
            'CW3rdDirection
            If ComboBoxCW3rdDirection.Text.Equals(LIST_ITEM_CW) Then
                UserMode.G_PhaseCWBefore.ui3rdPhase = 1
            ElseIf ComboBoxCW3rdDirection.Text.Equals(LIST_ITEM_CCW) Then
                UserMode.G_PhaseCWBefore.ui3rdPhase = 2
            Else
                UserMode.G_PhaseCWBefore.ui3rdPhase = 0
            End If
            'CW4thDirection
            If ComboBoxCW4thDirection.Text.Equals(LIST_ITEM_CW) Then
                UserMode.G_PhaseCWBefore.ui4thPhase = 1
            ElseIf ComboBoxCW4thDirection.Text.Equals(LIST_ITEM_CCW) Then
                UserMode.G_PhaseCWBefore.ui4thPhase = 2
            Else
                UserMode.G_PhaseCWBefore.ui4thPhase = 0
            End If
            'CW5thDirection
            If ComboBoxCW5thDirection.Text.Equals(LIST_ITEM_CW) Then
                UserMode.G_PhaseCWBefore.ui5thPhase = 1
            ElseIf ComboBoxCW5thDirection.Text.Equals(LIST_ITEM_CCW) Then
                UserMode.G_PhaseCWBefore.ui5thPhase = 2
            Else
                UserMode.G_PhaseCWBefore.ui5thPhase = 0
            End If
            'CW6thDirection
            If ComboBoxCW6thDirection.Text.Equals(LIST_ITEM_CW) Then
                UserMode.G_PhaseCWBefore.ui6thPhase = 1
            ElseIf ComboBoxCW6thDirection.Text.Equals(LIST_ITEM_CCW) Then
                UserMode.G_PhaseCWBefore.ui6thPhase = 2
            Else
                UserMode.G_PhaseCWBefore.ui6thPhase = 0
            End If
            'CW7thDirection
            If ComboBoxCW7thDirection.Text.Equals(LIST_ITEM_CW) Then
                UserMode.G_PhaseCWBefore.ui7thPhase = 1
            ElseIf ComboBoxCW7thDirection.Text.Equals(LIST_ITEM_CCW) Then
                UserMode.G_PhaseCWBefore.ui7thPhase = 2
            Else
                UserMode.G_PhaseCWBefore.ui7thPhase = 0
            End If

            'CCW1stDirection
            If ComboBoxCCW1stDirection.Text.Equals(LIST_ITEM_CCW) Then
                ' The CCW table reverses the item mapping so that code 1 still means the table's
                ' own direction. For the first phase, LIST_ITEM_CCW stores 1 and anything else
                ' stores 2.
                UserMode.G_PhaseCCWBefore.ui1stPhase = 1
            Else
                UserMode.G_PhaseCCWBefore.ui1stPhase = 2
            End If
            'CCW2ndDirection
            If ComboBoxCCW2ndDirection.Text.Equals(LIST_ITEM_CCW) Then
                ' For CCW phases 2 to 7, LIST_ITEM_CW stores 2 and unmatched text stores 0,
                ' mirroring the CW table.
                UserMode.G_PhaseCCWBefore.ui2ndPhase = 1
            ElseIf ComboBoxCCW2ndDirection.Text.Equals(LIST_ITEM_CW) Then
                UserMode.G_PhaseCCWBefore.ui2ndPhase = 2
            Else
                UserMode.G_PhaseCCWBefore.ui2ndPhase = 0
            End If
            'CCW3rdDirection
            If ComboBoxCCW3rdDirection.Text.Equals(LIST_ITEM_CCW) Then
                UserMode.G_PhaseCCWBefore.ui3rdPhase = 1
            ElseIf ComboBoxCCW3rdDirection.Text.Equals(LIST_ITEM_CW) Then
                UserMode.G_PhaseCCWBefore.ui3rdPhase = 2
            Else
                UserMode.G_PhaseCCWBefore.ui3rdPhase = 0
            End If
            'CCW4thDirection
            If ComboBoxCCW4thDirection.Text.Equals(LIST_ITEM_CCW) Then
                UserMode.G_PhaseCCWBefore.ui4thPhase = 1
            ElseIf ComboBoxCCW4thDirection.Text.Equals(LIST_ITEM_CW) Then
                UserMode.G_PhaseCCWBefore.ui4thPhase = 2
            Else
                UserMode.G_PhaseCCWBefore.ui4thPhase = 0
            End If
            'CCW5thDirection
            If ComboBoxCCW5thDirection.Text.Equals(LIST_ITEM_CCW) Then
                UserMode.G_PhaseCCWBefore.ui5thPhase = 1
            ElseIf ComboBoxCCW5thDirection.Text.Equals(LIST_ITEM_CW) Then
                UserMode.G_PhaseCCWBefore.ui5thPhase = 2
            Else
                UserMode.G_PhaseCCWBefore.ui5thPhase = 0
            End If
            'CCW6thDirection
            If ComboBoxCCW6thDirection.Text.Equals(LIST_ITEM_CCW) Then
                UserMode.G_PhaseCCWBefore.ui6thPhase = 1
            ElseIf ComboBoxCCW6thDirection.Text.Equals(LIST_ITEM_CW) Then
                UserMode.G_PhaseCCWBefore.ui6thPhase = 2
            Else
                UserMode.G_PhaseCCWBefore.ui6thPhase = 0
            End If
            'CCW7thDirection
            If ComboBoxCCW7thDirection.Text.Equals(LIST_ITEM_CCW) Then
                UserMode.G_PhaseCCWBefore.ui7thPhase = 1
            ElseIf ComboBoxCCW7thDirection.Text.Equals(LIST_ITEM_CW) Then
                UserMode.G_PhaseCCWBefore.ui7thPhase = 2
            Else
                UserMode.G_PhaseCCWBefore.ui7thPhase = 0
            End If

            'CWSpeed
            'CW1stSpeed
            UserMode.G_SpeedCWBefore.ui1stSpeed = Convert.ToUInt32(NumericUpDownCW1stSpeed.Value)
            'CW2ndSpeed
            UserMode.G_SpeedCWBefore.ui2ndSpeed = Convert.ToUInt32(NumericUpDownCW2ndSpeed.Value)
            'CW3rdSpeed
            UserMode.G_SpeedCWBefore.ui3rdSpeed = Convert.ToUInt32(NumericUpDownCW3rdSpeed.Value)
            'CW4thSpeed
            UserMode.G_SpeedCWBefore.ui4thSpeed = Convert.ToUInt32(NumericUpDownCW4thSpeed.Value)
            'CW5thSpeed
            UserMode.G_SpeedCWBefore.ui5thSpeed = Convert.ToUInt32(NumericUpDownCW5thSpeed.Value)
            'CW6thSpeed
            UserMode.G_SpeedCWBefore.ui6thSpeed = Convert.ToUInt32(NumericUpDownCW6thSpeed.Value)
            'CW7thSpeed
            UserMode.G_SpeedCWBefore.ui7thSpeed = Convert.ToUInt32(NumericUpDownCW7thSpeed.Value)

            'CCWSpeed
            'CCW1stSpeed
            UserMode.G_SpeedCCWBefore.ui1stSpeed = Convert.ToUInt32(NumericUpDownCCW1stSpeed.Value)
            'CCW2ndSpeed
            UserMode.G_SpeedCCWBefore.ui2ndSpeed = Convert.ToUInt32(NumericUpDownCCW2ndSpeed.Value)
            'CCW3rdSpeed
            UserMode.G_SpeedCCWBefore.ui3rdSpeed = Convert.ToUInt32(NumericUpDownCCW3rdSpeed.Value)
            'CCW4thSpeed
            UserMode.G_SpeedCCWBefore.ui4thSpeed = Convert.ToUInt32(NumericUpDownCCW4thSpeed.Value)
            'CCW5thSpeed
            UserMode.G_SpeedCCWBefore.ui5thSpeed = Convert.ToUInt32(NumericUpDownCCW5thSpeed.Value)
            'CCW6thSpeed
            UserMode.G_SpeedCCWBefore.ui6thSpeed = Convert.ToUInt32(NumericUpDownCCW6thSpeed.Value)
            'CCW7thSpeed
            UserMode.G_SpeedCCWBefore.ui7thSpeed = Convert.ToUInt32(NumericUpDownCCW7thSpeed.Value)

            'SpeedMax
            UserMode.G_SpeedMaxBefore.ui1stSpeed = Convert.ToUInt32(NumericUpDownCW1stSpeed.Maximum)
            ' Convert.ToUInt32 on a NumericUpDown Decimal rounds half to even, so 2.5 stores 2 and
            ' 3.5 stores 4. A negative value throws OverflowException. The maxima for all seven
            ' steps are taken from the CW speed controls only.
            UserMode.G_SpeedMaxBefore.ui2ndSpeed = Convert.ToUInt32(NumericUpDownCW2ndSpeed.Maximum)
            UserMode.G_SpeedMaxBefore.ui3rdSpeed = Convert.ToUInt32(NumericUpDownCW3rdSpeed.Maximum)
            UserMode.G_SpeedMaxBefore.ui4thSpeed = Convert.ToUInt32(NumericUpDownCW4thSpeed.Maximum)
            UserMode.G_SpeedMaxBefore.ui5thSpeed = Convert.ToUInt32(NumericUpDownCW5thSpeed.Maximum)
            UserMode.G_SpeedMaxBefore.ui6thSpeed = Convert.ToUInt32(NumericUpDownCW6thSpeed.Maximum)
            UserMode.G_SpeedMaxBefore.ui7thSpeed = Convert.ToUInt32(NumericUpDownCW7thSpeed.Maximum)

            'CW1stCondition
            If ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_TIME) Then
                ' Each step stores one end condition chosen by its combo text: Time, Angle, Over
                ' or Under current, or anything else as a clutch flag of 1. The chosen field gets
                ' the value and the other three fields of that step are zeroed. Time keeps
                ' fractions, because it is converted to Double.
                UserMode.G_TimeCWBefore.d1stTime = Convert.ToDouble(NumericUpDownCW1stCondition.Value)
                UserMode.G_AngleCWBefore.ui1stAngle = 0
                UserMode.G_CurrentCW.d1stCurrent = 0
                UserMode.G_ClutchCWBefore.ui1stClutch = 0
            ElseIf ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_ANGLE) Then
                ' Angle reads the same Condition control as Time but rounds half to even through
                ' Convert.ToUInt32, so 90.5 stores 90 and 91.5 stores 92.
                UserMode.G_AngleCWBefore.ui1stAngle = Convert.ToUInt32(NumericUpDownCW1stCondition.Value)
                UserMode.G_TimeCWBefore.d1stTime = 0
                UserMode.G_CurrentCW.d1stCurrent = 0
                UserMode.G_ClutchCWBefore.ui1stClutch = 0
            ElseIf ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                ' Over and under current share one field and read the separate Condition2 control,
                ' so which of the two was picked is not recorded here. The value goes to
                ' G_CurrentCW rather than to a structure ending in Before.
                UserMode.G_CurrentCW.d1stCurrent = Convert.ToDouble(NumericUpDownCW1stCondition2.Value)
                UserMode.G_AngleCWBefore.ui1stAngle = 0
                UserMode.G_TimeCWBefore.d1stTime = 0
                UserMode.G_ClutchCWBefore.ui1stClutch = 0
            Else
                ' Any text that matches none of the four items, including an empty combo, is
                ' treated as clutch: the flag is set to 1 and the time, angle and current for that
                ' step are 0.
                UserMode.G_ClutchCWBefore.ui1stClutch = 1
                UserMode.G_AngleCWBefore.ui1stAngle = 0
                UserMode.G_TimeCWBefore.d1stTime = 0
                UserMode.G_CurrentCW.d1stCurrent = 0
            End If

            'CW2ndCondition
            If ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_TIME) Then
                ' Steps 2 to 7 follow the same four-way rule with their own Condition and
                ' Condition2 controls.
                UserMode.G_TimeCWBefore.d2ndTime = Convert.ToDouble(NumericUpDownCW2ndCondition.Value)
                UserMode.G_AngleCWBefore.ui2ndAngle = 0
                UserMode.G_CurrentCW.d2ndCurrent = 0
                UserMode.G_ClutchCWBefore.ui2ndClutch = 0
            ElseIf ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_ANGLE) Then
                UserMode.G_AngleCWBefore.ui2ndAngle = Convert.ToUInt32(NumericUpDownCW2ndCondition.Value)
                UserMode.G_TimeCWBefore.d2ndTime = 0
                UserMode.G_CurrentCW.d2ndCurrent = 0
                UserMode.G_ClutchCWBefore.ui2ndClutch = 0
            ElseIf ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                UserMode.G_CurrentCW.d2ndCurrent = Convert.ToDouble(NumericUpDownCW2ndCondition2.Value)
                UserMode.G_AngleCWBefore.ui2ndAngle = 0
                UserMode.G_TimeCWBefore.d2ndTime = 0
                UserMode.G_ClutchCWBefore.ui2ndClutch = 0
            Else
                UserMode.G_ClutchCWBefore.ui2ndClutch = 1
                UserMode.G_AngleCWBefore.ui2ndAngle = 0
                UserMode.G_TimeCWBefore.d2ndTime = 0
                UserMode.G_CurrentCW.d2ndCurrent = 0
            End If

            'CW3rdCondition
            If ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_TIME) Then
                UserMode.G_TimeCWBefore.d3rdTime = Convert.ToDouble(NumericUpDownCW3rdCondition.Value)
                UserMode.G_AngleCWBefore.ui3rdAngle = 0
                UserMode.G_CurrentCW.d3rdCurrent = 0
                UserMode.G_ClutchCWBefore.ui3rdClutch = 0
            ElseIf ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_ANGLE) Then
                UserMode.G_AngleCWBefore.ui3rdAngle = Convert.ToUInt32(NumericUpDownCW3rdCondition.Value)
                UserMode.G_TimeCWBefore.d3rdTime = 0
                UserMode.G_CurrentCW.d3rdCurrent = 0
                UserMode.G_ClutchCWBefore.ui3rdClutch = 0
            ElseIf ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                UserMode.G_CurrentCW.d3rdCurrent = Convert.ToDouble(NumericUpDownCW3rdCondition2.Value)
                UserMode.G_AngleCWBefore.ui3rdAngle = 0
                UserMode.G_TimeCWBefore.d3rdTime = 0
                UserMode.G_ClutchCWBefore.ui3rdClutch = 0
            Else
                UserMode.G_ClutchCWBefore.ui3rdClutch = 1
                UserMode.G_AngleCWBefore.ui3rdAngle = 0
                UserMode.G_TimeCWBefore.d3rdTime = 0
                UserMode.G_CurrentCW.d3rdCurrent = 0
            End If

            'CW4thCondition
            If ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_TIME) Then
                UserMode.G_TimeCWBefore.d4thTime = Convert.ToDouble(NumericUpDownCW4thCondition.Value)
                UserMode.G_AngleCWBefore.ui4thAngle = 0
                UserMode.G_CurrentCW.d4thCurrent = 0
                UserMode.G_ClutchCWBefore.ui4thClutch = 0
            ElseIf ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_ANGLE) Then
                UserMode.G_AngleCWBefore.ui4thAngle = Convert.ToUInt32(NumericUpDownCW4thCondition.Value)
                UserMode.G_TimeCWBefore.d4thTime = 0
                UserMode.G_CurrentCW.d4thCurrent = 0
                UserMode.G_ClutchCWBefore.ui4thClutch = 0
            ElseIf ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                ' Worked example for the 4th CW step set to an over-current choice with 1.2 in its
                ' Condition2 box: d4thCurrent becomes 1.2, while ui4thAngle, d4thTime and
                ' ui4thClutch become 0.
                UserMode.G_CurrentCW.d4thCurrent = Convert.ToDouble(NumericUpDownCW4thCondition2.Value)
                UserMode.G_AngleCWBefore.ui4thAngle = 0
                UserMode.G_TimeCWBefore.d4thTime = 0
                UserMode.G_ClutchCWBefore.ui4thClutch = 0
            Else
                UserMode.G_ClutchCWBefore.ui4thClutch = 1
                UserMode.G_AngleCWBefore.ui4thAngle = 0
                UserMode.G_TimeCWBefore.d4thTime = 0
                UserMode.G_CurrentCW.d4thCurrent = 0
            End If

            'CW5thCondition
            If ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_TIME) Then
                UserMode.G_TimeCWBefore.d5thTime = Convert.ToDouble(NumericUpDownCW5thCondition.Value)
                UserMode.G_AngleCWBefore.ui5thAngle = 0
                UserMode.G_CurrentCW.d5thCurrent = 0
                UserMode.G_ClutchCWBefore.ui5thClutch = 0
            ElseIf ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_ANGLE) Then
                UserMode.G_AngleCWBefore.ui5thAngle = Convert.ToUInt32(NumericUpDownCW5thCondition.Value)
                UserMode.G_TimeCWBefore.d5thTime = 0
                UserMode.G_CurrentCW.d5thCurrent = 0
                UserMode.G_ClutchCWBefore.ui5thClutch = 0
            ElseIf ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                UserMode.G_CurrentCW.d5thCurrent = Convert.ToDouble(NumericUpDownCW5thCondition2.Value)
                UserMode.G_AngleCWBefore.ui5thAngle = 0
                UserMode.G_TimeCWBefore.d5thTime = 0
                UserMode.G_ClutchCWBefore.ui5thClutch = 0
            Else
                UserMode.G_ClutchCWBefore.ui5thClutch = 1
                UserMode.G_AngleCWBefore.ui5thAngle = 0
                UserMode.G_TimeCWBefore.d5thTime = 0
                UserMode.G_CurrentCW.d5thCurrent = 0
            End If

            'CW6thCondition
            If ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_TIME) Then
                UserMode.G_TimeCWBefore.d6thTime = Convert.ToDouble(NumericUpDownCW6thCondition.Value)
                UserMode.G_AngleCWBefore.ui6thAngle = 0
                UserMode.G_CurrentCW.d6thCurrent = 0
                UserMode.G_ClutchCWBefore.ui6thClutch = 0
            ElseIf ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_ANGLE) Then
                UserMode.G_AngleCWBefore.ui6thAngle = Convert.ToUInt32(NumericUpDownCW6thCondition.Value)
                UserMode.G_TimeCWBefore.d6thTime = 0
                UserMode.G_CurrentCW.d6thCurrent = 0
                UserMode.G_ClutchCWBefore.ui6thClutch = 0
            ElseIf ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                UserMode.G_CurrentCW.d6thCurrent = Convert.ToDouble(NumericUpDownCW6thCondition2.Value)
                UserMode.G_AngleCWBefore.ui6thAngle = 0
                UserMode.G_TimeCWBefore.d6thTime = 0
                UserMode.G_ClutchCWBefore.ui6thClutch = 0
            Else
                UserMode.G_ClutchCWBefore.ui6thClutch = 1
                UserMode.G_AngleCWBefore.ui6thAngle = 0
                UserMode.G_TimeCWBefore.d6thTime = 0
                UserMode.G_CurrentCW.d6thCurrent = 0
            End If

            'CW7thCondition
            If ComboBoxCW7thCondition.Text.Equals(LIST_ITEM_TIME) Then
                UserMode.G_TimeCWBefore.d7thTime = Convert.ToDouble(NumericUpDownCW7thCondition.Value)
                UserMode.G_AngleCWBefore.ui7thAngle = 0
                UserMode.G_CurrentCW.d7thCurrent = 0
                UserMode.G_ClutchCWBefore.ui7thClutch = 0
            ElseIf ComboBoxCW7thCondition.Text.Equals(LIST_ITEM_ANGLE) Then
                UserMode.G_AngleCWBefore.ui7thAngle = Convert.ToUInt32(NumericUpDownCW7thCondition.Value)
                UserMode.G_TimeCWBefore.d7thTime = 0
                UserMode.G_CurrentCW.d7thCurrent = 0
                UserMode.G_ClutchCWBefore.ui7thClutch = 0
            ElseIf ComboBoxCW7thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or ComboBoxCW7thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                UserMode.G_CurrentCW.d7thCurrent = Convert.ToDouble(NumericUpDownCW7thCondition2.Value)
                UserMode.G_AngleCWBefore.ui7thAngle = 0
                UserMode.G_TimeCWBefore.d7thTime = 0
                UserMode.G_ClutchCWBefore.ui7thClutch = 0
            Else
                UserMode.G_ClutchCWBefore.ui7thClutch = 1
                UserMode.G_AngleCWBefore.ui7thAngle = 0
                UserMode.G_TimeCWBefore.d7thTime = 0
                UserMode.G_CurrentCW.d7thCurrent = 0

            End If

            'CCW1stCondition
            If ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_TIME) Then
                ' The CCW conditions apply the same four-way rule to the CCW controls. They write
                ' to the CCW Time, Angle and Clutch structures ending in Before, and to
                ' G_CurrentCCW.
                UserMode.G_TimeCCWBefore.d1stTime = Convert.ToDouble(NumericUpDownCCW1stCondition.Value)
                UserMode.G_AngleCCWBefore.ui1stAngle = 0
                UserMode.G_CurrentCCW.d1stCurrent = 0
                UserMode.G_ClutchCCWBefore.ui1stClutch = 0
            ElseIf ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_ANGLE) Then
                UserMode.G_AngleCCWBefore.ui1stAngle = Convert.ToUInt32(NumericUpDownCCW1stCondition.Value)
                UserMode.G_TimeCCWBefore.d1stTime = 0
                UserMode.G_CurrentCCW.d1stCurrent = 0
                UserMode.G_ClutchCCWBefore.ui1stClutch = 0
            ElseIf ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                ' As on the CW side, an Over or Under current choice takes the Condition2 value as
                ' a Double with no rounding, so 2.5 is stored as 2.5.
                UserMode.G_CurrentCCW.d1stCurrent = Convert.ToDouble(NumericUpDownCCW1stCondition2.Value)
                UserMode.G_AngleCCWBefore.ui1stAngle = 0
                UserMode.G_TimeCCWBefore.d1stTime = 0
                UserMode.G_ClutchCCWBefore.ui1stClutch = 0
            Else
                UserMode.G_ClutchCCWBefore.ui1stClutch = 1
                UserMode.G_AngleCCWBefore.ui1stAngle = 0
                UserMode.G_TimeCCWBefore.d1stTime = 0
                UserMode.G_CurrentCCW.d1stCurrent = 0
            End If
            'CCW2ndCondition
            If ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_TIME) Then
                UserMode.G_TimeCCWBefore.d2ndTime = Convert.ToDouble(NumericUpDownCCW2ndCondition.Value)
                UserMode.G_AngleCCWBefore.ui2ndAngle = 0
                UserMode.G_CurrentCCW.d2ndCurrent = 0
                UserMode.G_ClutchCCWBefore.ui2ndClutch = 0
            ElseIf ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_ANGLE) Then
                UserMode.G_AngleCCWBefore.ui2ndAngle = Convert.ToUInt32(NumericUpDownCCW2ndCondition.Value)
                UserMode.G_TimeCCWBefore.d2ndTime = 0
                UserMode.G_CurrentCCW.d2ndCurrent = 0
                UserMode.G_ClutchCCWBefore.ui2ndClutch = 0
            ElseIf ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                UserMode.G_CurrentCCW.d2ndCurrent = Convert.ToDouble(NumericUpDownCCW2ndCondition2.Value)
                UserMode.G_AngleCCWBefore.ui2ndAngle = 0
                UserMode.G_TimeCCWBefore.d2ndTime = 0
                UserMode.G_ClutchCCWBefore.ui2ndClutch = 0
            Else
                UserMode.G_ClutchCCWBefore.ui2ndClutch = 1
                UserMode.G_AngleCCWBefore.ui2ndAngle = 0
                UserMode.G_TimeCCWBefore.d2ndTime = 0
                UserMode.G_CurrentCCW.d2ndCurrent = 0
            End If

            'CCW3rdCondition
            If ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_TIME) Then
                UserMode.G_TimeCCWBefore.d3rdTime = Convert.ToDouble(NumericUpDownCCW3rdCondition.Value)
                UserMode.G_AngleCCWBefore.ui3rdAngle = 0
                UserMode.G_CurrentCCW.d3rdCurrent = 0
                UserMode.G_ClutchCCWBefore.ui3rdClutch = 0
            ElseIf ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_ANGLE) Then
                UserMode.G_AngleCCWBefore.ui3rdAngle = Convert.ToUInt32(NumericUpDownCCW3rdCondition.Value)
                UserMode.G_TimeCCWBefore.d3rdTime = 0
                UserMode.G_CurrentCCW.d3rdCurrent = 0
                UserMode.G_ClutchCCWBefore.ui3rdClutch = 0
            ElseIf ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                UserMode.G_CurrentCCW.d3rdCurrent = Convert.ToDouble(NumericUpDownCCW3rdCondition2.Value)
                UserMode.G_AngleCCWBefore.ui3rdAngle = 0
                UserMode.G_TimeCCWBefore.d3rdTime = 0
                UserMode.G_ClutchCCWBefore.ui3rdClutch = 0
            Else
                UserMode.G_ClutchCCWBefore.ui3rdClutch = 1
                UserMode.G_AngleCCWBefore.ui3rdAngle = 0
                UserMode.G_TimeCCWBefore.d3rdTime = 0
                UserMode.G_CurrentCCW.d3rdCurrent = 0
            End If

            'CCW4thCondition
            If ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_TIME) Then
                ' Worked example for the 4th CCW step set to Time with 0.5: d4thTime becomes 0.5,
                ' and the angle, current and clutch fields of that step become 0.
                UserMode.G_TimeCCWBefore.d4thTime = Convert.ToDouble(NumericUpDownCCW4thCondition.Value)
                UserMode.G_AngleCCWBefore.ui4thAngle = 0
                UserMode.G_CurrentCCW.d4thCurrent = 0
                UserMode.G_ClutchCCWBefore.ui4thClutch = 0
            ElseIf ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_ANGLE) Then
                UserMode.G_AngleCCWBefore.ui4thAngle = Convert.ToUInt32(NumericUpDownCCW4thCondition.Value)
                UserMode.G_TimeCCWBefore.d4thTime = 0
                UserMode.G_CurrentCCW.d4thCurrent = 0
                UserMode.G_ClutchCCWBefore.ui4thClutch = 0
            ElseIf ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                UserMode.G_CurrentCCW.d4thCurrent = Convert.ToDouble(NumericUpDownCCW4thCondition2.Value)
                UserMode.G_AngleCCWBefore.ui4thAngle = 0
                UserMode.G_TimeCCWBefore.d4thTime = 0
                UserMode.G_ClutchCCWBefore.ui4thClutch = 0
            Else
                UserMode.G_ClutchCCWBefore.ui4thClutch = 1
                UserMode.G_AngleCCWBefore.ui4thAngle = 0
                UserMode.G_TimeCCWBefore.d4thTime = 0
                UserMode.G_CurrentCCW.d4thCurrent = 0
            End If

            'CCW5thCondition
            If ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_TIME) Then
                UserMode.G_TimeCCWBefore.d5thTime = Convert.ToDouble(NumericUpDownCCW5thCondition.Value)
                UserMode.G_AngleCCWBefore.ui5thAngle = 0
                UserMode.G_CurrentCCW.d5thCurrent = 0
                UserMode.G_ClutchCCWBefore.ui5thClutch = 0
            ElseIf ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_ANGLE) Then
                UserMode.G_AngleCCWBefore.ui5thAngle = Convert.ToUInt32(NumericUpDownCCW5thCondition.Value)
                UserMode.G_TimeCCWBefore.d5thTime = 0
                UserMode.G_CurrentCCW.d5thCurrent = 0
                UserMode.G_ClutchCCWBefore.ui5thClutch = 0
            ElseIf ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                UserMode.G_CurrentCCW.d5thCurrent = Convert.ToDouble(NumericUpDownCCW5thCondition2.Value)
                UserMode.G_AngleCCWBefore.ui5thAngle = 0
                UserMode.G_TimeCCWBefore.d5thTime = 0
                UserMode.G_ClutchCCWBefore.ui5thClutch = 0
            Else
                UserMode.G_ClutchCCWBefore.ui5thClutch = 1
                UserMode.G_AngleCCWBefore.ui5thAngle = 0
                UserMode.G_TimeCCWBefore.d5thTime = 0
                UserMode.G_CurrentCCW.d5thCurrent = 0
            End If

            'CCW6thCondition
            If ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_TIME) Then
                UserMode.G_TimeCCWBefore.d6thTime = Convert.ToDouble(NumericUpDownCCW6thCondition.Value)
                UserMode.G_AngleCCWBefore.ui6thAngle = 0
                UserMode.G_CurrentCCW.d6thCurrent = 0
                UserMode.G_ClutchCCWBefore.ui6thClutch = 0
            ElseIf ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_ANGLE) Then
                UserMode.G_AngleCCWBefore.ui6thAngle = Convert.ToUInt32(NumericUpDownCCW6thCondition.Value)
                UserMode.G_TimeCCWBefore.d6thTime = 0
                UserMode.G_CurrentCCW.d6thCurrent = 0
                UserMode.G_ClutchCCWBefore.ui6thClutch = 0
            ElseIf ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                UserMode.G_CurrentCCW.d6thCurrent = Convert.ToDouble(NumericUpDownCCW6thCondition2.Value)
                UserMode.G_AngleCCWBefore.ui6thAngle = 0
                UserMode.G_TimeCCWBefore.d6thTime = 0
                UserMode.G_ClutchCCWBefore.ui6thClutch = 0
            Else
                UserMode.G_ClutchCCWBefore.ui6thClutch = 1
                UserMode.G_AngleCCWBefore.ui6thAngle = 0
                UserMode.G_TimeCCWBefore.d6thTime = 0
                UserMode.G_CurrentCCW.d6thCurrent = 0
            End If

            'CCW7thCondition
            If ComboBoxCCW7thCondition.Text.Equals(LIST_ITEM_TIME) Then
                UserMode.G_TimeCCWBefore.d7thTime = Convert.ToDouble(NumericUpDownCCW7thCondition.Value)
                UserMode.G_AngleCCWBefore.ui7thAngle = 0
                UserMode.G_CurrentCCW.d7thCurrent = 0
                UserMode.G_ClutchCCWBefore.ui7thClutch = 0
            ElseIf ComboBoxCCW7thCondition.Text.Equals(LIST_ITEM_ANGLE) Then
                UserMode.G_AngleCCWBefore.ui7thAngle = Convert.ToUInt32(NumericUpDownCCW7thCondition.Value)
                UserMode.G_TimeCCWBefore.d7thTime = 0
                UserMode.G_CurrentCCW.d7thCurrent = 0
                UserMode.G_ClutchCCWBefore.ui7thClutch = 0
            ElseIf ComboBoxCCW7thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or ComboBoxCCW7thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                UserMode.G_CurrentCCW.d7thCurrent = Convert.ToDouble(NumericUpDownCCW7thCondition2.Value)
                UserMode.G_AngleCCWBefore.ui7thAngle = 0
                UserMode.G_TimeCCWBefore.d7thTime = 0
                UserMode.G_ClutchCCWBefore.ui7thClutch = 0
            Else
                ' The 7th CCW clutch case is the last value copied. After it, every CW and CCW
                ' direction, speed, maximum and condition field matches the form as it stood when
                ' the write returned 0.
                UserMode.G_ClutchCCWBefore.ui7thClutch = 1
                UserMode.G_AngleCCWBefore.ui7thAngle = 0
                UserMode.G_TimeCCWBefore.d7thTime = 0
                UserMode.G_CurrentCCW.d7thCurrent = 0
            End If
        End If
        ' Restores input whichever way the write ended, including after the Catch. The early guard
        ' returns never disabled the form, so they never reach here.
        Me.Enabled = True
        Me.Cursor = Cursors.Default
    End Sub

End Class
