' Lets the user replace the shared security password held in RalsanexForm.G_strSecurityPass, or
' reset it to a fixed default, and copies each change into My.Settings.SecurityPass. On load both
' text boxes are cleared and the captions are set for Language.G_iLanguage. The two KeyPress
' handlers limit typed input to ASCII letters, digits and backspace. A change is accepted only
' when the old-password box matches the current password, after which the form closes.
Imports System.Windows.Forms
Public Class ChangePass
    '
    '   Load ChangePass
    '
    Private Sub WritePass_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Set the Old-Text-Box to empty
        TextBoxOldPass.Text = ""

        'Set the New-Text-Box to empty
        TextBoxNewPass.Text = ""

        'Set langueage
        SetLanguage()
    End Sub
    '
    'User enter only A-Z,a-z,0-9
    '
    Private Sub TextBoxOldPass_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxOldPass.KeyPress
        ' Asc gives the character code: 48-57 are the ASCII digits, 65-90 are upper-case letters,
        ' 97-122 are lower-case letters, and 8 is backspace, which is let through so the user can
        ' still delete.
        Dim iKeyCode As Integer = Asc(e.KeyChar)
        ' In VB And binds tighter than Or, so each pair of tests forms one range; typing '-' (45)
        ' falls in no range and is not 8, so Handled = True drops the key.
        If Not (iKeyCode >= 48 And iKeyCode <= 57 Or iKeyCode >= 65 And iKeyCode <= 90 Or iKeyCode >= 97 And iKeyCode <= 122) AndAlso iKeyCode <> 8 Then
            e.Handled = True
        End If
    End Sub
    '
    'User enter only A-Z,a-z,0-9
    '
    Private Sub TextBoxNewPass_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxNewPass.KeyPress
        Dim iKeyCode As Integer = Asc(e.KeyChar)
        ' Same filter as the old-password box, so a new password can only be typed from letters
        ' and digits.
        If Not (iKeyCode >= 48 And iKeyCode <= 57 Or iKeyCode >= 65 And iKeyCode <= 90 Or iKeyCode >= 97 And iKeyCode <= 122) AndAlso iKeyCode <> 8 Then
            e.Handled = True
        End If
    End Sub
    '
    'OK Button Click for change a password
    '
    Private Sub ButtonWritesettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonWritesettings.Click

        Dim strSecurityPass As String = String.Empty
        Dim strInputPass As String = String.Empty

        strInputPass = TextBoxOldPass.Text

        ' String.Equals compares ordinally and is case-sensitive, so "abc" does not match "ABC";
        ' on a mismatch the form stays open with both boxes unchanged so the user can retry.
        If (strInputPass.Equals(RalsanexForm.G_strSecurityPass)) Then
            ' The shared field is updated first and then copied to the setting, so both hold the
            ' same value.
            RalsanexForm.G_strSecurityPass = TextBoxNewPass.Text
            My.Settings.SecurityPass = RalsanexForm.G_strSecurityPass

            Me.Close()

            Exit Sub
        Else
            'give error message
            MessageBox.Show(My.Resources.Resources.MSG_ERR_INVALID_DATA, My.Resources.Resources.MSG_TITLE, MessageBoxButtons.OK)
        End If

    End Sub
    '
    ' Button1 Click for Password Initialization
    '
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Sets the fixed default with no check of either text box, then stores it in the setting
        ' the same way as the change path.
        RalsanexForm.G_strSecurityPass = "0000"
        My.Settings.SecurityPass = RalsanexForm.G_strSecurityPass

        Me.Close()
    End Sub


    '**********************************************************************
    ' Function   : SetLanguage
    ' Description: Set the texts of the form for the selected language
    ' Remark     : Language Selection
    '**********************************************************************
    Private Sub SetLanguage()
        'Language
        If Language.G_iLanguage = 0 Then
            ' Index 0 is Japanese and indices 1 to 10 follow; any other value leaves the
            ' designer's captions in place, and only index 8 changes the OK button text.
            Label1.Text = "旧パスワード:"
            Label2.Text = "新パスワード:"
            Me.Text = "パスワード変更"
            ButtonWritesettings.Text = "OK"
        ElseIf Language.G_iLanguage = 1 Then
            Label1.Text = "Old Password:"
            Label2.Text = "New Password:"
            Me.Text = "Change Password"
            ButtonWritesettings.Text = "OK"
        ElseIf Language.G_iLanguage = 2 Then
            Label1.Text = "Ancien MDP:"
            Label2.Text = "Nouveau MDP:"
            Me.Text = "Changer le mot de passe"
            ButtonWritesettings.Text = "OK"
        ElseIf Language.G_iLanguage = 3 Then
            Label1.Text = "Altes Passwort:"
            Label2.Text = "Neues Passwort:"
            Me.Text = "Passwort ändern"
            ButtonWritesettings.Text = "OK"
        ElseIf Language.G_iLanguage = 4 Then
            Label1.Text = "Vecch. password:"
            Label2.Text = "Nuova password:"
            Me.Text = "Cambio password"
            ButtonWritesettings.Text = "OK"
        ElseIf Language.G_iLanguage = 5 Then
            Label1.Text = "Oud Wachtwoord:"
            Label2.Text = "Nieuw Wachtwoord:"
            Me.Text = "Wijzig Wachtwoord"
            ButtonWritesettings.Text = "OK"
        ElseIf Language.G_iLanguage = 6 Then
            Label1.Text = "Contraseña anterior:"
            Label2.Text = "Nueva contraseña:"
            Me.Text = "Cambiar contraseña"
            ButtonWritesettings.Text = "OK"
        ElseIf Language.G_iLanguage = 7 Then
            Label1.Text = "Senha anterior:"
            Label2.Text = "Nova senha:"
            Me.Text = "Alterar senha"
            ButtonWritesettings.Text = "OK"
        ElseIf Language.G_iLanguage = 8 Then
            Label1.Text = "旧密码:"
            Label2.Text = "新密码:"
            Me.Text = "修改密码"
            ButtonWritesettings.Text = "确定"
        ElseIf Language.G_iLanguage = 9 Then
            Label1.Text = "รหัสผ่านเดิม:"
            Label2.Text = "รหัสผ่านใหม่:"
            Me.Text = "เปลี่ยนรหัสผ่าน"
            ButtonWritesettings.Text = "OK"
        ElseIf Language.G_iLanguage = 10 Then
            Label1.Text = "Kata Sandi Lama:"
            Label2.Text = "Kata Sandi Baru:"
            Me.Text = "Ganti Kata Sandi"
            ButtonWritesettings.Text = "OK"
        End If

    End Sub
End Class
