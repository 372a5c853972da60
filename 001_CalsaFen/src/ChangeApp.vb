' Shows a dialog asking whether to switch the PC application when the tool and PC versions do not
' match, and closes it by itself if the tool's serial link goes away. On load, SetLanguage fills
' in the caption and message from the global language setting. WndProc watches every window
' message. On a device change it test-opens RalsanexForm.SerialPortMF, using the port number
' RalsanexForm holds, and then releases it through CommonLib. When the form is shown with
' ShowDialog, Button1 returns DialogResult.OK, while each automatic close leaves the result as
' Cancel.
Option Compare Text
Option Explicit On
Option Strict Off

Public Class ChangeApp

    ''' <summary>
    ''' The text must be applied before the form first appears, and Load runs just before that.
    ''' </summary>
    Private Sub ChangeApp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetLanguage()

    End Sub

    ''' <summary>
    ''' This runs for every message the form receives, but only WM_DEVICECHANGE does extra work;
    ''' every other message goes straight to the base handler.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        'デバイスの変更メッセージ
        Const WM_DEVICECHANGE As Integer = &H219&

        ' A new instance is created for each message, so the catch block always has a logger,
        ' including when the failure comes from the device branch.
        Dim clsCommonLib As New CommonLib

        Dim DBV As RalsanexForm.DEV_BROADCAST_VOLUME

        Try


            Select Case m.Msg
                Case WM_DEVICECHANGE
                    DBV = New RalsanexForm.DEV_BROADCAST_VOLUME
                    ' LParam is read as a volume broadcast header only to get dbcv_devicetype,
                    ' which the check below compares.
                    DBV = CType( _
                        System.Runtime.InteropServices.Marshal.PtrToStructure( _
                                                      m.LParam, _
                                                      GetType(RalsanexForm.DEV_BROADCAST_VOLUME)), _
                        RalsanexForm.DEV_BROADCAST_VOLUME)

                    'HID以外 かつ ポート番号が取得出来ていた時
                    If DBV.dbcv_devicetype <> DBT_DEVICETYPE.DBT_DEVICETYPE_VOLUME AndAlso Not String.IsNullOrEmpty(RalsanexForm.G_strPortNum) Then
                        'ポートを開く
                        RalsanexForm.SerialPortMF.Open()

                        ' Open throws if the port is gone, which ends up in the catch and also
                        ' closes the form. Reaching this point with the port still shut closes the
                        ' form the same way.
                        If Not RalsanexForm.SerialPortMF.IsOpen Then

                            Me.Close()

                        Else
                            ' The port was opened only as a probe, so it is released again at once
                            ' rather than kept open by this dialog.
                            clsCommonLib.SerialPortMFDispose()

                        End If

                    End If

            End Select

            ' This is reached only when no exception occurred; after an exception the message is
            ' logged and is not passed to the base handler.
            Call MyBase.WndProc(m)

        Catch ex As Exception
            ' Logs the exception text under the current method's name, with the third argument
            ' left empty.
            clsCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)

            Me.Close()
        End Try

    End Sub

    ''' <summary>
    ''' This is the only path that sets DialogResult.OK before closing.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub
    ''' <summary>
    ''' Each branch sets the caption, message and label position for one language. A value that
    ''' matches no branch keeps whatever the designer set.
    ''' </summary>
    Private Sub SetLanguage()
        If G_iLanguage = eLanguage.Japanese Then
            ' The Japanese message is a single line, so its label sits lower and further right
            ' than the two-line messages of the other languages, which all use (2, 14).
            Me.Label1.Location = New Point(16, 20)
            Me.Label1.Text = "工具とPCのバージョン不一致です。PCのアプリを切り替えますか？"
            Me.Text = "CalsaFen for FT/FL series"

        ElseIf G_iLanguage = eLanguage.English Then
            Me.Label1.Location = New Point(2, 14)
            Me.Label1.Text = "Your tool does not support this PC software version." + vbNewLine + _
                             "Do you want to change the software version?"
            Me.Text = "CalsaFen for DFT/DFL series"

        ElseIf G_iLanguage = eLanguage.French Then
            Me.Label1.Location = New Point(2, 14)
            Me.Label1.Text = "Votre outil ne prend pas en charge cette version du logiciel PC." + vbNewLine + _
                             "Voulez-vous changer la version du logiciel ?"
            Me.Text = "Paramètres des outils industriels Ralsanex : séries DFT / DFL"

        ElseIf G_iLanguage = eLanguage.German Then
            Me.Label1.Location = New Point(2, 14)
            Me.Label1.Text = "Die Maschine wird von dieser Softwerversion nicht unterstützt." + vbNewLine + _
                             "Softwareversion ändern?"
            Me.Text = "Industriewerkzeug-Einstellungen für DFT/DFL Serie"

        ElseIf G_iLanguage = eLanguage.Italian Then
            Me.Label1.Location = New Point(2, 14)
            Me.Label1.Text = "Il tuo utensile non supporta questa versione del software PC." + vbNewLine + _
                             "Vuoi cambiare la versione del software?"
            Me.Text = "Impostazione utensili Ralsanex industria serie DFT/DFL"

        ElseIf G_iLanguage = eLanguage.Dutch Then
            Me.Label1.Location = New Point(2, 14)
            Me.Label1.Text = "De machine ondersteund deze software versie niet." + vbNewLine + _
                             "Wil je de versie wijzigen?"
            Me.Text = "CalsaFen for DFT/DFL series"

        ElseIf G_iLanguage = eLanguage.Spanish Then
            Me.Label1.Location = New Point(2, 14)
            Me.Label1.Text = "Su herramienta no es compatible con esta versión de software para PC." + vbNewLine + _
                             "¿Quiere cambiar la versión del software?"
            Me.Text = "Configuración de Herramientas Industriales Ralsanex Series DFT/DFL"

        ElseIf G_iLanguage = eLanguage.Czech Then
            Me.Label1.Location = New Point(2, 14)
            Me.Label1.Text = "Software nepodporuje tento typ stroje." + vbNewLine + _
                             "Přejete si změnit verzi softwaru?"
            Me.Text = "Nastavení Ralsanex Industry Tool pro stroje řady DFT/DFL"

        ElseIf G_iLanguage = eLanguage.Slovak Then
            Me.Label1.Location = New Point(2, 14)
            Me.Label1.Text = "Táto verzia softvéru v PC vaše náradie nepodporuje." + vbNewLine + _
                             "Chcete zmeniť verziu softvéru?"
            Me.Text = "Nastavenie náradia Ralsanex pre série DFT/DFL"

        ElseIf G_iLanguage = eLanguage.Hungarian Then
            Me.Label1.Location = New Point(2, 14)
            Me.Label1.Text = "Az ön készüléke nem támogatja ezt a PC szoftver verziót." + vbNewLine + _
                             "Cseréli a szoftver verziót?"
            Me.Text = "Ralsanex ipari beállítások DFT/DFL gépekhez"

        ElseIf G_iLanguage = eLanguage.Polish Then
            Me.Label1.Location = New Point(2, 14)
            Me.Label1.Text = "Twoje narzędzie nie wspiera tej wersji oprogramowania PC." + vbNewLine + _
                             "Czy chcesz zmienić wersję oprogramowania?"
            Me.Text = "Ralsanex Industry - Utawienia narzędzia dla serii DFT./DFL"

        End If

    End Sub

End Class
