Public Class VersionDlg

    ''' <summary>
    ''' The texts are set when the form loads, so each load shows the language selected at that
    ''' moment.
    ''' </summary>
    Private Sub VersionDlg_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        SetLanguage()
    End Sub

    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        ' Setting DialogResult before Close lets a ShowDialog caller read OK as the result.
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' Function name: SetLanguage
    '     Overview: 言語を設定する
    Private Sub SetLanguage()
        ' A G_iLanguage value that matches none of the eleven branches leaves every control with
        ' its designer text. Adding a language needs both a new branch here and its own method.
        If Language.G_iLanguage = itemListLanguage.Japanese Then
            SetLanguage_Japanese()
        ElseIf Language.G_iLanguage = itemListLanguage.English Then
            SetLanguage_English()
        ElseIf Language.G_iLanguage = itemListLanguage.French Then
            SetLanguage_French()
        ElseIf Language.G_iLanguage = itemListLanguage.German Then
            SetLanguage_German()
        ElseIf Language.G_iLanguage = itemListLanguage.Italian Then
            SetLanguage_Italian()
        ElseIf Language.G_iLanguage = itemListLanguage.Dutch Then
            SetLanguage_Dutch()
        ElseIf Language.G_iLanguage = itemListLanguage.Spanish Then
            SetLanguage_Spanish()
        ElseIf Language.G_iLanguage = itemListLanguage.Czech Then
            SetLanguage_Czech()
        ElseIf Language.G_iLanguage = itemListLanguage.Slovak Then
            SetLanguage_Slovak()
        ElseIf Language.G_iLanguage = itemListLanguage.Hungarian Then
            SetLanguage_Hungarian()
        ElseIf Language.G_iLanguage = itemListLanguage.Polish Then
            SetLanguage_Polish()
        End If
    End Sub


    ''' <summary>
    ''' The version literal is repeated in all eleven language methods, so changing it means editing
    ''' each one.
    ''' </summary>
    Private Sub SetLanguage_Japanese()
        Me.Text = "バージョン"
        ' vbCrLf splits Label1 into two lines. The Japanese series text differs from the one used
        ' by the other languages.
        Label1.Text = "CalsaFen" & vbCrLf & "for FT/FL series"
        Label2.Text = "Ver. 2.0.0"
        Label3.Text = "Copyright, Ralsanex Corp."
        OK_Button.Text = "OK"
    End Sub

    Private Sub SetLanguage_English()
        Me.Text = "Version"
        Label1.Text = "CalsaFen" & vbCrLf & "for DFT/DFL series"
        Label2.Text = "Ver. 2.0.0"
        Label3.Text = "Copyright, Ralsanex Corp."
        OK_Button.Text = "OK"
    End Sub

    Private Sub SetLanguage_French()
        Me.Text = "Version"
        Label1.Text = "Paramètres outils industriels" & vbCrLf & "Ralsanex : séries DFT / DFL"
        Label2.Text = "Ver. 2.0.0"
        Label3.Text = "Copyright, Ralsanex Corp."
        OK_Button.Text = "OK"
    End Sub

    Private Sub SetLanguage_German()
        Me.Text = "Version"
        Label1.Text = "Industriewerkzeug-Einstellungen" & vbCrLf & "für DFT/DFL Serie"
        Label2.Text = "Ver. 2.0.0"
        Label3.Text = "Copyright, Ralsanex Corp."
        OK_Button.Text = "OK"
    End Sub

    Private Sub SetLanguage_Italian()
        Me.Text = "Versione"
        Label1.Text = "Impostazione utensili Ralsanex" & vbCrLf & "industria serie DFT/DFL"
        Label2.Text = "Ver. 2.0.0"
        Label3.Text = "Copyright, Ralsanex Corp."
        OK_Button.Text = "OK"
    End Sub

    Private Sub SetLanguage_Dutch()
        Me.Text = "Versie"
        ' Dutch uses the same product label text as English.
        Label1.Text = "CalsaFen" & vbCrLf & "for DFT/DFL series"
        Label2.Text = "Ver. 2.0.0"
        Label3.Text = "Copyright, Ralsanex Corp."
        OK_Button.Text = "OK"
    End Sub
    Private Sub SetLanguage_Spanish()
        Me.Text = "Versión"
        Label1.Text = "Configuración de Herramienta Ralsanex para la Industria" & vbCrLf & "Para series DFT/DFL"
        Label2.Text = "Ver. 2.0.0"
        Label3.Text = "Derechos reservados, Ralsanex Corp."
        OK_Button.Text = "OK"
    End Sub
    Private Sub SetLanguage_Czech()
        Me.Text = "Verze"
        Label1.Text = "Nastavení Ralsanex Industry Tool" & vbCrLf & "pro stroje řady DFT/DFL"
        Label2.Text = "Ver. 2.0.0"
        Label3.Text = "Copyright, Ralsanex Corp."
        OK_Button.Text = "OK"
    End Sub
    Private Sub SetLanguage_Slovak()
        Me.Text = "Verzia"
        Label1.Text = "Nastavenia priemyslového náradia Ralsanex" & vbCrLf & "pre série DFT/DFL"
        Label2.Text = "Ver. 2.0.0"
        Label3.Text = "Copyright, Ralsanex Corp."
        OK_Button.Text = "OK"
    End Sub
    Private Sub SetLanguage_Hungarian()
        Me.Text = "Verzió"
        Label1.Text = "Ralsanex ipari gép beállítások" & vbCrLf & "DFT/DFL szériához"
        Label2.Text = "Ver. 2.0.0"
        Label3.Text = "Copyright, Ralsanex Corp."
        OK_Button.Text = "OK"
    End Sub
    Private Sub SetLanguage_Polish()
        Me.Text = "Wersja"
        Label1.Text = "Ralsanex Industry - Utawienia narzędzia" & vbCrLf & "dla serii DFT./DFL"
        Label2.Text = "Ver. 2.0.0"
        Label3.Text = "Prawa autorskie, Ralsanex Corp."
        OK_Button.Text = "OK"
    End Sub
End Class
