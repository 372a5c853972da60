Option Compare Text

Public Class VersionDlg

    Private Sub VersionDlg_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Captions are set only here, and nothing refreshes them later, so a change to G_iLanguage
        ' while the box is open is not shown.
        SetLanguage()

    End Sub

    ''' <summary>
    ''' DialogResult is set before Close, so code that checks the form's DialogResult after it
    ''' closes sees OK.
    ''' </summary>
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' OK
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' Maps G_iLanguage 0 to 10, in order, onto Japanese, English, French, German, Italian, Dutch,
    ''' Spanish, Portuguese, Chinese, Thai and Indonesian. Any other value matches no branch, so the
    ''' designer's own texts stay. WritePass.SetLanguage uses the same index order.
    ''' </summary>
    Private Sub SetLanguage()

        If G_iLanguage = 0 Then

            SetLanguage_Japanese()

        ElseIf G_iLanguage = 1 Then

            SetLanguage_English()

        ElseIf G_iLanguage = 2 Then

            SetLanguage_French()

        ElseIf G_iLanguage = 3 Then

            SetLanguage_German()

        ElseIf G_iLanguage = 4 Then

            SetLanguage_Italian()

        ElseIf G_iLanguage = 5 Then

            SetLanguage_Dutch()

        ElseIf G_iLanguage = 6 Then

            SetLanguage_Spanish()

        ElseIf G_iLanguage = 7 Then

            SetLanguage_Portuguese()

        ElseIf G_iLanguage = 8 Then

            SetLanguage_Chinese()

        ElseIf G_iLanguage = 9 Then

            SetLanguage_THAI()

        ElseIf G_iLanguage = 10 Then

            SetLanguage_Indonesian()

        End If

    End Sub

    ''' <summary>
    ''' The version label is a literal repeated in all eleven methods, so a version change must edit
    ''' every one of them. Label1 uses vbCrLf to split its text over two lines.
    ''' </summary>
    Private Sub SetLanguage_Japanese()

        Me.Text = "バージョン"
        Label1.Text = "Ralsanex Industry Tool Settings" & vbCrLf & "for TD/TW" & " series"
        Label2.Text = "Ver. 1.0.0"
        Label3.Text = "Copyright, Ralsanex Corp."
        OK_Button.Text = "OK"

    End Sub

    Private Sub SetLanguage_English()

        Me.Text = "Version"
        Label1.Text = "Ralsanex Industry Tool Settings" & vbCrLf & "for TD/TW" & " series"
        Label2.Text = "Ver. 1.0.0"
        Label3.Text = "Copyright, Ralsanex Corp."
        OK_Button.Text = "OK"

    End Sub

    Private Sub SetLanguage_French()

        Me.Text = "Version"
        Label1.Text = "Paramètres outils industrie Ralsanex" & vbCrLf & "pour les séries TD/TW"
        Label2.Text = "Ver. 1.0.0"
        Label3.Text = "Copyright, Ralsanex Corp."
        OK_Button.Text = "OK"

    End Sub

    Private Sub SetLanguage_German()

        Me.Text = "Version"
        Label1.Text = "Industriewerkzeug-Einstellungen" & vbCrLf & "für DT/TW Serie"
        Label2.Text = "Ver. 1.0.0"
        Label3.Text = "Copyright, Ralsanex Corp."
        OK_Button.Text = "OK"

    End Sub

    Private Sub SetLanguage_Italian()

        Me.Text = "Versione"
        Label1.Text = "Impostaz. utensili industria Ralsanex" & vbCrLf & "serie TD/TW"
        Label2.Text = "Ver. 1.0.0"
        Label3.Text = "Copyright, Ralsanex Corp."
        OK_Button.Text = "OK"

    End Sub

    ''' <summary>
    ''' The Dutch variant changes the title and the version prefix but keeps the English product
    ''' text on Label1.
    ''' </summary>
    Private Sub SetLanguage_Dutch()

        Me.Text = "Versie"
        Label1.Text = "Ralsanex Industry Tool Settings" & vbCrLf & "for TD/TW" & " series"
        Label2.Text = "Versie 1.0.0"
        Label3.Text = "Copyright, Ralsanex Corp."
        OK_Button.Text = "OK"

    End Sub

    Private Sub SetLanguage_Spanish()

        Me.Text = "Versión"
        Label1.Text = "Configuración de Herramienta Ralsanex para la Industria" & vbCrLf & "Para series TD/TW"
        Label2.Text = "Ver. 1.0.0"
        Label3.Text = "Derechos reservados, Ralsanex Corp."
        OK_Button.Text = "OK"

    End Sub

    Private Sub SetLanguage_Portuguese()

        Me.Text = "Versão"
        Label1.Text = "Configurações de ferramenta industrial Ralsanex" & vbCrLf & "para a série TD/ TW"
        Label2.Text = "Ver. 1.0.0"
        Label3.Text = "Copyright, Ralsanex Corp."
        OK_Button.Text = "OK"

    End Sub

    ''' <summary>
    ''' The Chinese variant is the only one that also localizes the OK button caption.
    ''' </summary>
    Private Sub SetLanguage_Chinese()

        Me.Text = "版本"
        Label1.Text = "艾克美产品设置" & vbCrLf & "TD/TW系列"
        Label2.Text = "Ver. 1.0.0"
        Label3.Text = "版权，株式会社艾克美"
        OK_Button.Text = "确定"

    End Sub

    Private Sub SetLanguage_THAI()

        Me.Text = "เวอร์ชั่น"
        Label1.Text = "การตั้งค่าเครื่องมือแอคมี" & vbCrLf & "สำหรับ TD/TW ซีรียส์"
        Label2.Text = "เวอร์ชั่น.1.0.0"
        Label3.Text = "Copyright, Ralsanex Corp."
        OK_Button.Text = "OK"

    End Sub

    Private Sub SetLanguage_Indonesian()

        Me.Text = "Versi"
        Label1.Text = "Ralsanex Industry Tool Settings " & vbCrLf & "Untuk seri TD/TW"
        Label2.Text = "Ver. 1.0.0"
        Label3.Text = "Copyright, Ralsanex Corp."
        OK_Button.Text = "OK"

    End Sub

End Class
