' Load clears any earlier entry and applies captions by G_iLanguage, using the same 0 to 10
' language order as VersionDlg. KeyPress limits what can be typed into the box. The button click
' does the only check that can end the dialog with OK.
Option Compare Text

''' <summary>
''' Modal password prompt that closes with DialogResult OK only when the entry matches
''' RalsanexForm.G_strSecurityPass.
''' </summary>
Public Class WritePass

    Private Sub WritePass_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' The box starts empty whenever Load runs, whatever text it held before.
        TextBoxTool.Text = ""

        SetLanguage()

    End Sub

    Private Sub TextBoxTool_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBoxTool.KeyPress

        Dim iKeyAscii As Integer

        ' Asc gives the character code. The constants below are the ASCII codes for 0-9, A-Z and
        ' a-z, plus 8 for backspace.
        iKeyAscii = Asc(e.KeyChar)

        Const chkeyCODE_BS As Integer = 8
        Const chkeyCODE_0 As Integer = 48
        Const chkeyCODE_9 As Integer = 57
        Const chkeyCODE_A As Integer = 65
        Const chkeyCODE_Z As Integer = 90
        Const chkeyCODE_SmallA As Integer = 97
        Const chkeyCODE_SmallZ As Integer = 122

        ' Setting Handled to True drops the key. Example: '-' is 45, outside all three ranges and
        ' not 8, so it is discarded; 'k' is 107, inside 97 to 122, so it is kept.
        If Not (((iKeyAscii >= chkeyCODE_0) And _
             (iKeyAscii <= chkeyCODE_9)) Or _
             ((iKeyAscii >= chkeyCODE_A) And _
             (iKeyAscii <= chkeyCODE_Z)) Or _
             ((iKeyAscii >= chkeyCODE_SmallA) And _
             (iKeyAscii <= chkeyCODE_SmallZ))) AndAlso _
             (iKeyAscii <> chkeyCODE_BS) Then
            e.Handled = True
        End If

    End Sub

    Private Sub ButtonWritesettings_Click(sender As Object, e As EventArgs) Handles ButtonWritesettings.Click

        Dim strPass As String = String.Empty

        ' String.Equals compares ordinally and case-sensitively, so Option Compare Text does not
        ' apply to the check below; "abc" does not match "ABC".
        strPass = TextBoxTool.Text

        '■ SecurityKey check
        If strPass.Equals(RalsanexForm.G_strSecurityPass) = True Then

            Me.DialogResult = Windows.Forms.DialogResult.OK

            Me.Close()

        Else

            ' On a mismatch the dialog stays open with the typed text in place, so the user can
            ' retry any number of times.
            MessageBox.Show(My.Resources.MSG_ERR_INVALID_DATA, My.Resources.MSG_TITLE, MessageBoxButtons.OK)

        End If

    End Sub

    ''' <summary>
    ''' Sets only Label1, the title and the button caption. Values outside 0 to 10 keep the designer
    ''' texts.
    ''' </summary>
    Private Sub SetLanguage()

        If G_iLanguage = 0 Then

            Label1.Text = "パスワード:"
            Me.Text = "パスワード書込み"
            ButtonWritesettings.Text = "OK"

        ElseIf G_iLanguage = 1 Then

            Label1.Text = "Password:"
            Me.Text = "Write Password"
            ButtonWritesettings.Text = "OK"

        ElseIf G_iLanguage = 2 Then

            Label1.Text = "MDP:"
            Me.Text = "Renseigner le mot de passe"
            ButtonWritesettings.Text = "OK"

        ElseIf G_iLanguage = 3 Then

            Label1.Text = "Passwort:"
            Me.Text = "Passwort setzen"
            ButtonWritesettings.Text = "OK"

        ElseIf G_iLanguage = 4 Then

            Label1.Text = "Password:"
            Me.Text = "Digita password"
            ButtonWritesettings.Text = "OK"

        ElseIf G_iLanguage = 5 Then

            Label1.Text = "Wachtwoord:"
            Me.Text = "Wachtwoord Opslaan"
            ButtonWritesettings.Text = "OK"

        ElseIf G_iLanguage = 6 Then

            Label1.Text = "Contraseña:"
            Me.Text = "Escriba contraseña"
            ButtonWritesettings.Text = "OK"

        ElseIf G_iLanguage = 7 Then

            Label1.Text = "Senha:"
            Me.Text = "Senha gravada"
            ButtonWritesettings.Text = "OK"

        ElseIf G_iLanguage = 8 Then

            Label1.Text = "密码:"
            Me.Text = "密码输入"
            ButtonWritesettings.Text = "确定"

        ElseIf G_iLanguage = 9 Then

            Label1.Text = "รหัสผ่าน:"
            Me.Text = "เขียนรหัสผ่าน"
            ButtonWritesettings.Text = "OK"

        ElseIf G_iLanguage = 10 Then

            Label1.Text = "Kata Sandi:"
            Me.Text = "Tulis Kata Sandi"
            ButtonWritesettings.Text = "OK"

        End If

    End Sub

End Class
