''' <summary>
''' A Windows Forms dialog for changing or resetting the password held in
''' RalsanexForm.G_strSecurityPass and mirrored into My.Settings.SecurityPass. On load it clears
''' both text boxes and applies captions for the index in Language.G_iLanguage. KeyPress handlers on
''' both boxes drop every typed character except ASCII letters, digits and backspace. The OK handler
''' compares the old-password box with the shared field and, on a match, writes the new value to the
''' field and to the setting before closing. The other button resets both to "0000" without asking
''' for the old password.
''' </summary>
Public Class ChangePass

#Region "Private Sub Methods"

    ''' <summary>
    ''' フォームロード
    ''' </summary>
    Private Sub WritePass_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles MyBase.Load

        ' 旧パスワードテキスト設定
        Me.TextBoxOldPass.Text = ""
        ' 新パスワードテキスト設定
        Me.TextBoxNewPass.Text = ""

        ' 言語設定
        Call SetLanguage()
    End Sub

    ''' <summary>
    ''' 旧パスワードのキープレス時に発生する
    ''' </summary>
    ''' <param name="sender">システムから渡されるオブジェクトに関する情報</param>
    ''' <param name="e">システムから渡されるイベントに関する情報</param>
    Private Sub TextBoxOldPass_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles TextBoxOldPass.KeyPress
        ' Asc turns the pressed key into its character code, which the check below tests against
        ' the digit, upper-case and lower-case ASCII ranges plus 8 for backspace.
        Dim typingnumber As Integer
        ' For example, typing '-' gives 45, which lies outside 48–57, 65–90 and 97–122 and is not
        ' 8, so the character is rejected.
        typingnumber = Asc(e.KeyChar)

        'エラーチェック
        If Not ((typingnumber >= 48 And typingnumber <= 57) Or _
                (typingnumber >= 65 And typingnumber <= 90) Or _
                (typingnumber >= 97 And typingnumber <= 122) Or _
                (typingnumber = 8)) Then
            ' Setting Handled tells the TextBox not to insert the character, so the rejected key
            ' press leaves the text unchanged.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' 新パスワードのキープレス時に発生する
    ''' </summary>
    ''' <param name="sender">システムから渡されるオブジェクトに関する情報</param>
    ''' <param name="e">システムから渡されるイベントに関する情報</param>
    Private Sub TextBoxNewPass_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles TextBoxNewPass.KeyPress
        ' The same filter as the old-password box is applied here, so both boxes accept only
        ' letters, digits and backspace.
        Dim typingnumber As Integer
        typingnumber = Asc(e.KeyChar)

        'エラーチェック
        If Not ((typingnumber >= 48 And typingnumber <= 57) Or _
                (typingnumber >= 65 And typingnumber <= 90) Or _
                (typingnumber >= 97 And typingnumber <= 122) Or _
                (typingnumber = 8)) Then
            ' Marking the event handled discards the character before it reaches the new-password
            ' text.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' ファイル書き込み
    ''' </summary>
    Private Sub ButtonWritesettings_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles ButtonWritesettings.Click

        ' String.Equals below compares ordinally, so "abc" does not match a stored "ABC".
        Dim strLocalPass As String = String.Empty

        ' 旧パスワード取得
        strLocalPass = Me.TextBoxOldPass.Text

        ' 現在のパスワードと同一かを判定する
        If (strLocalPass.Equals(RalsanexForm.G_strSecurityPass)) Then

            ' パスワード更新
            RalsanexForm.G_strSecurityPass = Me.TextBoxNewPass.Text
            ' The shared field and the setting are assigned together so the running form and the
            ' stored setting hold the same value; an empty new-password box is accepted as it is.
            My.Settings.SecurityPass = RalsanexForm.G_strSecurityPass

            ' 上書きして閉じる
            Me.Close()
        Else
            ' 間違っているのでアラート表示し、処理終了
            MessageBox.Show(My.Resources.MSG_ERR_INVALID_DATA, _
                            My.Resources.MSG_TITLE, MessageBoxButtons.OK)

        End If
    End Sub

    ''' <summary>
    ''' パスワードを初期化する
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' パスワードを初期化する
        RalsanexForm.G_strSecurityPass = "0000"
        ' Both the shared field and the setting are set to "0000" without comparing against the
        ' old password.
        My.Settings.SecurityPass = RalsanexForm.G_strSecurityPass

        ' The dialog closes right after the reset, with no message shown.
        Me.Close()
    End Sub

    ''' <summary>
    ''' 言語設定を行う
    ''' </summary>
    Private Sub SetLanguage()
        ' 日本語表示か？
        If (Language.G_iLanguage = 0) Then
            ' ラベルを日本語にする
            Me.Label1.Text = "旧パスワード:"
            ' Index 0 gives Japanese captions; only Label1, Label2, the title and the OK button
            ' are set, and Button1's text is never changed here.
            Me.Label2.Text = "新パスワード:"
            ' タイトルを日本語にする
            Me.Text = "パスワード変更"
            ' OKボタンを日本語にする
            Me.ButtonWritesettings.Text = "OK"
        ElseIf (Language.G_iLanguage = 1) Then
            ' ラベルを英語にする
            Me.Label1.Text = "Old Password:"
            ' Index 1 gives English; the OK button text is "OK" in every branch.
            Me.Label2.Text = "New Password:"
            ' タイトルを英語にする
            Me.Text = "Change Password"
            ' OKボタンを英語にする
            Me.ButtonWritesettings.Text = "OK"
        ElseIf (Language.G_iLanguage = 2) Then
            ' ラベルをフランス語にする
            Me.Label1.Text = "Ancien MDP:"
            ' Index 2 gives French captions.
            Me.Label2.Text = "Nouveau MDP:"
            ' タイトルをフランス語にする
            Me.Text = "Changer le mot de passe"
            ' OKボタンをフランス語にする
            Me.ButtonWritesettings.Text = "OK"
        ElseIf (Language.G_iLanguage = 3) Then
            ' ラベルをドイツ語にする
            Me.Label1.Text = "Altes Passwort:"
            ' Index 3 gives German captions.
            Me.Label2.Text = "Neues Passwort:"
            ' タイトルをドイツ語にする
            Me.Text = "Passwort ändern"
            ' OKボタンをドイツ語にする
            Me.ButtonWritesettings.Text = "OK"
        ElseIf (Language.G_iLanguage = 4) Then
            ' ラベルをイタリア語にする
            Me.Label1.Text = "Vecch. password:"
            ' Index 4 gives Italian captions.
            Me.Label2.Text = "Nuova password:"
            ' タイトルをイタリア語にする
            Me.Text = "Cambio password"
            ' OKボタンをイタリア語にする
            Me.ButtonWritesettings.Text = "OK"
        ElseIf (Language.G_iLanguage = 5) Then
            ' ラベルをオランダ語にする
            Me.Label1.Text = "Oud Wachtwoord:"
            ' Index 5 gives Dutch captions.
            Me.Label2.Text = "Nieuw Wachtwoord:"
            ' タイトルをオランダ語にする
            Me.Text = "Wijzig Wachtwoord"
            ' OKボタンをオランダ語にする
            Me.ButtonWritesettings.Text = "OK"
        ElseIf (Language.G_iLanguage = 6) Then
            ' ラベルをスペイン語にする
            Me.Label1.Text = "Contraseña anterior:"
            ' Index 6 gives Spanish captions.
            Me.Label2.Text = "Nueva contraseña:"
            ' タイトルをスペイン語にする
            Me.Text = "Cambiar contraseña"
            ' OKボタンをスペイン語にする
            Me.ButtonWritesettings.Text = "OK"
        ElseIf (Language.G_iLanguage = 7) Then
            ' ラベルをチェコ語にする
            Me.Label1.Text = "Původní heslo:"
            ' Index 7 gives Czech captions.
            Me.Label2.Text = "Nové heslo:"
            ' タイトルをチェコ語にする
            Me.Text = "Změna hesla"
            ' OKボタンをチェコ語にする
            Me.ButtonWritesettings.Text = "OK"
        ElseIf (Language.G_iLanguage = 8) Then
            ' ラベルをスロバキア語にする
            Me.Label1.Text = "Staré heslo:"
            ' Index 8 gives Slovak captions.
            Me.Label2.Text = "Nové heslo:"
            ' タイトルをスロバキア語にする
            Me.Text = "Zmena hesla"
            ' OKボタンをスロバキア語にする
            Me.ButtonWritesettings.Text = "OK"
        ElseIf (Language.G_iLanguage = 9) Then
            ' ラベルをハンガリー語にする
            Me.Label1.Text = "Régi jelszó:"
            ' Index 9 gives Hungarian captions.
            Me.Label2.Text = "Új jelszó:"
            ' タイトルをハンガリー語にする
            Me.Text = "Jelszó megváltoztatása"
            ' OKボタンをハンガリー語にする
            Me.ButtonWritesettings.Text = "OK"
        ElseIf (Language.G_iLanguage = 10) Then
            ' ラベルをポーランド語にする
            Me.Label1.Text = "Stare hasło:"
            ' Index 10 gives Polish; any index outside 0–10 matches no branch, so the captions set
            ' in the designer stay as they are.
            Me.Label2.Text = "Nowe hasło:"
            ' タイトルをポーランド語にする
            Me.Text = "Zmień hasło"
            ' OKボタンをポーランド語にする
            Me.ButtonWritesettings.Text = "OK"
        End If
    End Sub

#End Region

End Class
