Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

    ' Status that password flag

    ' @brief Part init ComboBox
    ' @param[in]	 none
    ' @retval none

    Private Sub SetInitComboBox()
        ' Display bright
        ComboBoxLighting.Text = LIST_ITEM_BRIGHT
        ' Buz On
        ComboBoxBuzzer.Text = LIST_ITEM_ON
        ' Enable Rotation FWD
        ComboBoxEnableRotation.Text = LIST_ITEM_FWDREV
        ' Indication FWD
        ComboBoxIndication.Text = LIST_ITEM_FWDREV

        ' Rotation CW -> Display light Wait to off
        ' wait for angle phase 1
        ComboBoxCW1stDirection.Text = LIST_ITEM_CW 'CW 
        ' All seven CW phases get the same defaults: CW direction, light OK indication, angle
        ' condition, and wait condition off. A change to one phase's default has to be repeated
        ' for the others if they are to stay alike.
        ComboBoxCW1stOKIndicate.Text = LIST_ITEM_LIGHT
        ComboBoxCW1stCondition.Text = LIST_ITEM_ANGLE
        ComboBoxCW1stWaitCondition.Text = LIST_ITEM_OFF
        ' wait for angle phase 2
        ComboBoxCW2ndDirection.Text = LIST_ITEM_CW 'CW
        ComboBoxCW2ndOKIndicate.Text = LIST_ITEM_LIGHT
        ComboBoxCW2ndCondition.Text = LIST_ITEM_ANGLE
        ' The phase brake default is set here, inside the phase 2 group, because only CW phase 1
        ' has such a box.
        ComboBoxCW1stPhaseBrake.Text = LIST_ITEM_OFF
        ComboBoxCW2ndWaitCondition.Text = LIST_ITEM_OFF
        ' wait for angle phase 3
        ComboBoxCW3rdDirection.Text = LIST_ITEM_CW 'CW
        ComboBoxCW3rdOKIndicate.Text = LIST_ITEM_LIGHT
        ComboBoxCW3rdCondition.Text = LIST_ITEM_ANGLE
        ComboBoxCW3rdWaitCondition.Text = LIST_ITEM_OFF
        ' wait for angle phase 4
        ComboBoxCW4thDirection.Text = LIST_ITEM_CW 'cw
        ComboBoxCW4thOKIndicate.Text = LIST_ITEM_LIGHT
        ComboBoxCW4thCondition.Text = LIST_ITEM_ANGLE
        ComboBoxCW4thWaitCondition.Text = LIST_ITEM_OFF
        ' wait for angle phase 5
        ComboBoxCW5thDirection.Text = LIST_ITEM_CW 'cw
        ComboBoxCW5thOKIndicate.Text = LIST_ITEM_LIGHT
        ComboBoxCW5thCondition.Text = LIST_ITEM_ANGLE
        ComboBoxCW5thWaitCondition.Text = LIST_ITEM_OFF
        ' wait for angle phase 6
        ComboBoxCW6thDirection.Text = LIST_ITEM_CW 'cw
        ComboBoxCW6thOKIndicate.Text = LIST_ITEM_LIGHT
        ComboBoxCW6thCondition.Text = LIST_ITEM_ANGLE
        ComboBoxCW6thWaitCondition.Text = LIST_ITEM_OFF
        ' wait for angle phase 7
        ComboBoxCW7thDirection.Text = LIST_ITEM_CW 'cw
        ComboBoxCW7thOKIndicate.Text = LIST_ITEM_LIGHT
        ComboBoxCW7thCondition.Text = LIST_ITEM_ANGLE
        ComboBoxCW7thWaitCondition.Text = LIST_ITEM_OFF

        ' Rotation CCW -> Display light Wait to off
        ' wait for angle phase 1
        ComboBoxCCW1stDirection.Text = LIST_ITEM_CCW 'CCW
        ' The CCW phases mirror the CW defaults, and differ only in using CCW as the direction.
        ComboBoxCCW1stOKIndicate.Text = LIST_ITEM_LIGHT
        ComboBoxCCW1stCondition.Text = LIST_ITEM_ANGLE
        ComboBoxCCW1stWaitCondition.Text = LIST_ITEM_OFF
        ' wait for angle phase 2
        ComboBoxCCW2ndDirection.Text = LIST_ITEM_CCW 'CCW
        ComboBoxCCW2ndOKIndicate.Text = LIST_ITEM_LIGHT
        ComboBoxCCW2ndCondition.Text = LIST_ITEM_ANGLE
        ComboBoxCCW2ndWaitCondition.Text = LIST_ITEM_OFF
        ' wait for angle phase 3
        ComboBoxCCW3rdDirection.Text = LIST_ITEM_CCW 'CCW
        ComboBoxCCW3rdOKIndicate.Text = LIST_ITEM_LIGHT
        ComboBoxCCW3rdCondition.Text = LIST_ITEM_ANGLE
        ComboBoxCCW3rdWaitCondition.Text = LIST_ITEM_OFF
        ' wait for angle phase 4
        ComboBoxCCW4thDirection.Text = LIST_ITEM_CCW 'CCW 
        ComboBoxCCW4thOKIndicate.Text = LIST_ITEM_LIGHT
        ComboBoxCCW4thCondition.Text = LIST_ITEM_ANGLE
        ComboBoxCCW4thWaitCondition.Text = LIST_ITEM_OFF
        ' wait for angle phase 5
        ComboBoxCCW5thDirection.Text = LIST_ITEM_CCW 'CCW 
        ComboBoxCCW5thOKIndicate.Text = LIST_ITEM_LIGHT
        ComboBoxCCW5thCondition.Text = LIST_ITEM_ANGLE
        ComboBoxCCW5thWaitCondition.Text = LIST_ITEM_OFF
        ' wait for angle phase 6
        ComboBoxCCW6thDirection.Text = LIST_ITEM_CCW 'CCW 
        ComboBoxCCW6thOKIndicate.Text = LIST_ITEM_LIGHT
        ComboBoxCCW6thCondition.Text = LIST_ITEM_ANGLE
        ComboBoxCCW6thWaitCondition.Text = LIST_ITEM_OFF
        ' wait for angle phase 7
        ComboBoxCCW7thDirection.Text = LIST_ITEM_CCW 'CCW 
        ComboBoxCCW7thOKIndicate.Text = LIST_ITEM_LIGHT
        ComboBoxCCW7thCondition.Text = LIST_ITEM_ANGLE
        ComboBoxCCW7thWaitCondition.Text = LIST_ITEM_OFF
    End Sub

    ' @brief Input when Help menu clicked
    ' @param[in]	 sender
    ' @param[in] e Event Argument
    ' @retval none
    Private Sub HelpHToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HelpHToolStripMenuItem.Click
        ' The version dialog is modal, so the main form waits until it closes.
        VersionDlg.StartPosition = FormStartPosition.CenterParent
        VersionDlg.ShowDialog()
    End Sub

    ' @brief Input when ON click
    ' @param[in]	 sender
    ' @param[in] e Event Argument
    ' @retval none
    Private Sub ONToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ONToolStripMenuItem.Click
        ' Check status security
        If ONToolStripMenuItem.Checked = False Then
            ' Password ON Setting
            WritePass.StartPosition = FormStartPosition.CenterParent
            ' The password is asked for only when protection actually changes state. Cancelling
            ' returns before the setting, the menu checks and G_bSecurityPass are touched, so the
            ' previous state stays fully in effect.
            If WritePass.ShowDialog() <> DialogResult.OK Then
                WritePass.Dispose()
                Return
            End If
            WritePass.Dispose()

            ' This is saved only after the password dialog returns OK.
            My.Settings.SecurityONOFF = "ON"
        End If

        ' Update Status
        ONToolStripMenuItem.Checked = True
        ' This is also reached, without a password, when ON was already checked. That path just
        ' reasserts the same state. After this handler runs, exactly one of ON and OFF is checked,
        ' and G_bSecurityPass is False while protection is on.
        OFFToolStripMenuItem.Checked = False

        ' Update global variable 
        G_bSecurityPass = False
    End Sub

    ' @brief Input when OFF click
    ' @param[in]	 sender
    ' @param[in] e Event Argument
    ' @retval none
    Private Sub OFFToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OFFToolStripMenuItem.Click
        ' Check status security
        If OFFToolStripMenuItem.Checked = False Then
            ' Password OFF Setting
            WritePass.StartPosition = FormStartPosition.CenterParent
            ' This mirrors the ON handler. Turning protection off needs the password, and
            ' cancelling leaves everything as it was.
            If WritePass.ShowDialog() <> DialogResult.OK Then
                WritePass.Dispose()
                Return
            End If
            WritePass.Dispose()

            ' OFF_STRING is the only off value this form writes to the setting.
            My.Settings.SecurityONOFF = OFF_STRING
        End If

        ' Update status
        ONToolStripMenuItem.Checked = False
        ' After this handler runs, OFF alone is checked and G_bSecurityPass is True while
        ' protection is off.
        OFFToolStripMenuItem.Checked = True

        ' Update global variable
        G_bSecurityPass = True
    End Sub

    ' @brief Input when Password Change click
    ' @param[in]	 sender
    ' @param[in] e Event Argument
    ' @retval none
    Private Sub PassChangeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PassChangeToolStripMenuItem.Click
        ' The dialog's result is not checked here, so this handler changes nothing on this form
        ' whatever the outcome.
        ChangePass.StartPosition = FormStartPosition.CenterParent
        ChangePass.ShowDialog()
        ChangePass.Dispose()
    End Sub

    ' @brief Input when Japan click
    ' @param[in]	 sender
    ' @param[in] e Event Argument
    ' @retval none
    Private Sub JToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JToolStripMenuItem.Click
        ' The numbers 0 to 10 are saved to My.Settings.DefaultLanguage by SetLanguage, so each one
        ' must keep its meaning. Renumbering would change which language a stored value selects.
        G_iLanguage = 0
        SetLanguage()
    End Sub

    ' @brief Input when English click
    ' @param[in]	 sender
    ' @param[in] e Event Argument
    ' @retval none
    Private Sub EToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EToolStripMenuItem.Click
        G_iLanguage = 1
        SetLanguage()
    End Sub

    ' @brief Input when French click
    ' @param[in]	 sender
    ' @param[in] e Event Argument
    ' @retval none
    Private Sub FToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FToolStripMenuItem.Click
        G_iLanguage = 2
        SetLanguage()
    End Sub

    ' @brief Input when German click
    ' @param[in]	 sender
    ' @param[in] e Event Argument
    ' @retval none
    Private Sub GToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GToolStripMenuItem.Click
        G_iLanguage = 3
        SetLanguage()
    End Sub

    ' @brief Input when Italian click
    ' @param[in]	 sender
    ' @param[in] e Event Argument
    ' @retval none
    Private Sub IToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IToolStripMenuItem.Click
        G_iLanguage = 4
        SetLanguage()
    End Sub

    ' @brief Input when Dutch click
    ' @param[in]	 sender
    ' @param[in] e Event Argument
    ' @retval none
    Private Sub DToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DToolStripMenuItem.Click
        G_iLanguage = 5
        SetLanguage()
    End Sub

    ' @brief Input when Spanish click
    ' @param[in]	 sender
    ' @param[in] e Event Argument
    ' @retval none
    Private Sub SToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SToolStripMenuItem.Click
        G_iLanguage = 6
        SetLanguage()
    End Sub

    ' @brief Input when Czech click
    ' @param[in]	 sender
    ' @param[in] e Event Argument
    ' @retval none
    Private Sub CheToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CheToolStripMenuItem.Click
        G_iLanguage = 7
        SetLanguage()
    End Sub

    ' @brief Input when Slovak click
    ' @param[in]	 sender
    ' @param[in] e Event Argument
    ' @retval none
    Private Sub SlovakToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SlovakToolStripMenuItem.Click
        G_iLanguage = 8
        SetLanguage()
    End Sub

    ' @brief Input when Hungarian click
    ' @param[in]	 sender
    ' @param[in] e Event Argument
    ' @retval none
    Private Sub HungarianToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HungarianToolStripMenuItem.Click
        G_iLanguage = 9
        SetLanguage()
    End Sub


    ' @brief Input when Polish click
    ' @param[in]	 sender
    ' @param[in] e Event Argument
    ' @retval none
    Private Sub PToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PToolStripMenuItem.Click
        G_iLanguage = 10
        SetLanguage()
    End Sub

    ' @brief Part set language
    ' @param[in]	 none
    ' @retval none
    Private Sub SetLanguage()
        ' The value is saved before it is checked. An index outside 0 to 10 is stored anyway,
        ' leaves every language item unchecked and the culture unchanged, and still runs
        ' SetComboBox and the tab resizing.
        My.Settings.DefaultLanguage = G_iLanguage
        '----------------
        '       Japan
        '       English
        '       French
        '       German
        '       Itari
        '       Dutch
        '       Spain
        '       Czech
        '       Slovak
        '       Hungarian
        '       Polish
        '----------------
        JToolStripMenuItem.Checked = False
        ' Clearing every item first is what allows at most one language to be checked afterwards.
        EToolStripMenuItem.Checked = False
        FToolStripMenuItem.Checked = False
        GToolStripMenuItem.Checked = False
        IToolStripMenuItem.Checked = False
        DToolStripMenuItem.Checked = False
        SToolStripMenuItem.Checked = False
        CheToolStripMenuItem.Checked = False
        SlovakToolStripMenuItem.Checked = False
        HungarianToolStripMenuItem.Checked = False
        PToolStripMenuItem.Checked = False

        ' Each branch changes the UI culture before calling its own text routine. That routine and
        ' the SetComboBox call below therefore run with the new UI culture on this thread. For
        ' example, index 6 checks the Spanish item, sets es-ES and calls SetLanguage_Spanish.
        If G_iLanguage = 0 Then
            JToolStripMenuItem.Checked = True

            ' set language japan
            My.Application.ChangeUICulture("ja-JP")
            SetLanguage_Japanese()
        ElseIf G_iLanguage = 1 Then
            EToolStripMenuItem.Checked = True

            ' set language English
            My.Application.ChangeUICulture("en-US")
            SetLanguage_English()
        ElseIf G_iLanguage = 2 Then
            FToolStripMenuItem.Checked = True

            ' set language French
            My.Application.ChangeUICulture("fr-FR")
            SetLanguage_French()
        ElseIf G_iLanguage = 3 Then
            GToolStripMenuItem.Checked = True

            ' set language German
            My.Application.ChangeUICulture("de-DE")
            SetLanguage_German()
        ElseIf G_iLanguage = 4 Then
            IToolStripMenuItem.Checked = True

            ' set language Italian
            My.Application.ChangeUICulture("it-IT")
            SetLanguage_Italian()
        ElseIf G_iLanguage = 5 Then
            DToolStripMenuItem.Checked = True

            ' set language Dutch
            My.Application.ChangeUICulture("nl-NL")
            SetLanguage_Dutch()
        ElseIf G_iLanguage = 6 Then
            SToolStripMenuItem.Checked = True

            ' set language Spanish
            My.Application.ChangeUICulture("es-ES")
            SetLanguage_Spanish()
        ElseIf G_iLanguage = 7 Then
            CheToolStripMenuItem.Checked = True

            ' set language Czech
            My.Application.ChangeUICulture("cs-CZ")
            SetLanguage_Czech()
        ElseIf G_iLanguage = 8 Then
            SlovakToolStripMenuItem.Checked = True

            ' set language Slovak
            My.Application.ChangeUICulture("sk-SK")
            SetLanguage_Slovak()
        ElseIf G_iLanguage = 9 Then
            HungarianToolStripMenuItem.Checked = True

            ' set language Hungarian
            My.Application.ChangeUICulture("hu-HU")
            SetLanguage_Hungarian()
        ElseIf G_iLanguage = 10 Then
            PToolStripMenuItem.Checked = True

            ' set language Polish
            My.Application.ChangeUICulture("pl-PL")
            SetLanguage_Polish()
        End If

        ' Change language ComboBox
        SetComboBox()

        ' Change tab size
        TabControlCW.ItemSize = New System.Drawing.Size(332, 23)
        ' These sizes are applied last, after SetComboBox, on every language change whichever
        ' index was chosen. The CW tab control gets 332 x 23, and both phase tab controls share 93
        ' x 23.
        TabControlCWPhase.ItemSize = New System.Drawing.Size(93, 23)
        TabControlCCWPhase.ItemSize = New System.Drawing.Size(93, 23)
    End Sub

End Class
