''' <summary>
''' A password prompt that loads with an empty box and captions in the language chosen by
''' Language.G_iLanguage. Typing is limited to ASCII letters, digits and backspace. On the button
''' click, the entry is compared with RalsanexForm.G_strSecurityPass. On a match the form closes
''' with DialogResult.OK; otherwise an error box appears and the form stays open.
''' </summary>
Public Class WritePass
    Private Sub WritePass_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextBoxTool.Text = ""
        Call SetLanguage()
    End Sub
    'Check characters entered in tool password
    Private Sub TextBoxTool_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxTool.KeyPress
        'Allows users to enter charecters in textbox
        'A-Z,a-z,0-9,BackSpace
        If Not (((Asc(e.KeyChar) >= 48) And (Asc(e.KeyChar) <= 57)) Or ((Asc(e.KeyChar) >= 65) And (Asc(e.KeyChar) <= 90)) Or ((Asc(e.KeyChar) >= 97) And (Asc(e.KeyChar) <= 122)) Or (Asc(e.KeyChar) = 8)) Then
            ' Marking the key handled drops it before it reaches the box. For example, '-' (45) or
            ' a space (32) is rejected, while '7' (55) or 'Q' (81) passes. Accented letters fall
            ' outside every accepted range.
            e.Handled = True
        End If
    End Sub

    Private Sub ButtonWritesettings_Click(sender As Object, e As EventArgs) Handles ButtonWritesettings.Click
        Dim strPass As String = String.Empty

        strPass = TextBoxTool.Text

        ' String.Equals with no options is an ordinal, case-sensitive test, so "abc" does not
        ' match "ABC". An empty box matches only if the stored password is also empty.
        If (strPass.Equals(RalsanexForm.G_strSecurityPass) = True) Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Else
            ' The typed text is kept, so the user can correct it and click again.
            MessageBox.Show(My.Resources.MSG_ERR_INVALID_DATA, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            Exit Sub
        End If
    End Sub
    Private Sub SetLanguage()
        ' Only values 0 to 10 are handled; any other value leaves the captions set in the
        ' designer.
        If (Language.G_iLanguage = 0) Then
            Label1.Text = "パスワード:"
            Me.Text = "パスワード書込み"
            ButtonWritesettings.Text = "OK"
        ElseIf (Language.G_iLanguage = 1) Then
            Label1.Text = "Password:"
            Me.Text = "Enter Password"
            ButtonWritesettings.Text = "OK"
        ElseIf (Language.G_iLanguage = 2) Then
            Label1.Text = "MDP:"
            Me.Text = "Renseigner le mot de passe"
            ButtonWritesettings.Text = "OK"
        ElseIf (Language.G_iLanguage = 3) Then
            Label1.Text = "Passwort:"
            Me.Text = "Passwort setzen"
            ButtonWritesettings.Text = "OK"
        ElseIf (Language.G_iLanguage = 4) Then
            Label1.Text = "Password:"
            Me.Text = "Digita password"
            ButtonWritesettings.Text = "OK"
        ElseIf (Language.G_iLanguage = 5) Then
            Label1.Text = "Wachtwoord:"
            Me.Text = "Geef wachtwoord in"
            ButtonWritesettings.Text = "OK"
        ElseIf (Language.G_iLanguage = 6) Then
            Label1.Text = "Contraseña:"
            Me.Text = "Escriba contraseña"
            ButtonWritesettings.Text = "OK"
        ElseIf (Language.G_iLanguage = 7) Then
            Label1.Text = "Heslo:"
            Me.Text = "Vložte heslo"
            ButtonWritesettings.Text = "OK"
        ElseIf (Language.G_iLanguage = 8) Then
            Label1.Text = "Heslo:"
            Me.Text = "Zadajte heslo"
            ButtonWritesettings.Text = "OK"
        ElseIf (Language.G_iLanguage = 9) Then
            Label1.Text = "Jelszó:"
            Me.Text = "Adja meg a jelszót"
            ButtonWritesettings.Text = "OK"
        ElseIf (Language.G_iLanguage = 10) Then
            Label1.Text = "Hasło:"
            Me.Text = "Wprowadź hasło"
            ButtonWritesettings.Text = "OK"
        End If
    End Sub
End Class
