' A modal dialog tells the user the model number differs and asks whether to read the tool's data.
' Only the button sets DialogResult to OK. On load it sets its label and title from G_iLanguage.
' While it is open, it watches device-change messages. When a change arrives for a device that is
' not a volume and a port name is stored, it opens the shared serial port on RalsanexForm as a
' check. If the port opens, CommonLib releases it again; if it does not open, the dialog closes.
' Any exception is logged and closes the dialog.
Imports System.Runtime.InteropServices


Public Class ModelNoMessageBox

    ''' <summary>
    ''' Load runs before the form is first shown, so the localized text and title are in place when
    ''' the user sees the dialog.
    ''' </summary>
    Private Sub ModelNoMessageBox_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call SetLanguage()

    End Sub


    Protected Overrides Sub WndProc(ByRef m As Message)

        ' A new CommonLib is created for every message and serves both the port disposal and the
        ' error log below.
        Dim CommonLib As New CommonLib
        Dim DeviceBroadcast As RalsanexForm.DEV_BROADCAST_VOLUME
        Try
            Select Case m.Msg
                'USBに関するデバイスの動きを検出
                Case WM_DEVICECHANGE
                    DeviceBroadcast = New RalsanexForm.DEV_BROADCAST_VOLUME
                    ' LParam is read as the volume broadcast layout for every WM_DEVICECHANGE.
                    ' Only dbcv_devicetype is used, to tell volume changes apart.
                    Dim structObj As Object = System.Runtime.InteropServices.Marshal.PtrToStructure(m.LParam, GetType(RalsanexForm.DEV_BROADCAST_VOLUME))
                    DeviceBroadcast = If(structObj Is Nothing, Nothing, DirectCast(structObj, RalsanexForm.DEV_BROADCAST_VOLUME))

                    ' Volume arrivals and removals are ignored here. So is every change while
                    ' G_strPortNum is empty, since there is no port to check.
                    If (DeviceBroadcast.dbcv_devicetype <> DBT_DEVICETYPE.DBT_DEVICETYPE_VOLUME) AndAlso (RalsanexForm.G_strPortNum <> vbNullString) Then
                        'シリアルポートをオープン
                        Call RalsanexForm.SerialPortMF.Open()
                        ' If Open throws instead of leaving the port closed, the Catch below logs
                        ' the error and closes the dialog in the same way.
                        If (RalsanexForm.SerialPortMF.IsOpen = False) Then
                            Call Me.Close()                '画面クローズ
                        Else
                            ' A successful Open is only a probe, so the port is disposed at once
                            ' and does not stay held by this dialog.
                            Call CommonLib.SerialPortMFDispose()
                        End If
                    End If
            End Select
            ' Every message, including the device change after Me.Close, still goes to the base
            ' handler. Skipping it would break normal window handling.
            MyBase.WndProc(m)
        Catch ex As Exception
            ' The log entry gets the current method's name (WndProc), the exception text and an
            ' empty third argument.
            Call CommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
            Call Me.Close()
        End Try

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Setting DialogResult lets the caller of ShowDialog see OK. Closing the dialog any other
        ' way does not set it here.
        DialogResult = Windows.Forms.DialogResult.OK
        Call Me.Close()
    End Sub

    Private Sub SetLanguage()
        ' Values 0 to 10 pick the language. Any other value keeps the designer's Japanese text and
        ' the title "CalsaFen". Japanese fits on one line at y=20. The other languages break with
        ' vbCrLf and start at y=14, so both lines stay inside the 54-pixel white band.
        If G_iLanguage = 0 Then
            'メッセージボックス
            Label1.Location = New System.Drawing.Point(2, 20)
            ' Only the Japanese title names the FT/FL series. Every other language's title names
            ' DFT/DFL.
            Label1.Text = "Model Noが異なります。工具のデータを読み込み、表示を更新しますか？"
            'タイトル
            Me.Text = "CalsaFen for FT/FL series"

        ElseIf G_iLanguage = 1 Then
            'メッセージボックス
            Label1.Location = New System.Drawing.Point(2, 14)
            Label1.Text = "Model No. is mismatching." & vbCrLf & "Do you retrieve the data from connecting tool?"
            'タイトル
            Me.Text = "CalsaFen for DFT/DFL series"

        ElseIf G_iLanguage = 2 Then
            'メッセージボックス
            Label1.Location = New System.Drawing.Point(2, 14)
            Label1.Text = "Référence sans résultat." & vbCrLf & "Voulez-vous lire les données de l'outil et mettre à jour l'affichage?"
            'タイトル
            Me.Text = "Paramètres des outils industriels Ralsanex : séries DFT / DFL"

        ElseIf G_iLanguage = 3 Then
            'メッセージボックス
            Label1.Location = New System.Drawing.Point(2, 14)
            Label1.Text = "Modellnummer stimmt nicht überein." & vbCrLf & "Haben Sie die Daten aus dem Werkzeug abgerufen?"
            'タイトル
            Me.Text = "Industriewerkzeug-Einstellungen für DFT/DFL Serie"

        ElseIf G_iLanguage = 4 Then
            'メッセージボックス
            Label1.Location = New System.Drawing.Point(2, 14)
            Label1.Text = "Modello non riconosciuto." & vbCrLf & "Vuoi leggere i dati dell'utensile e aggiornare il display?"
            'タイトル
            Me.Text = "Impostazione utensili Ralsanex industria serie DFT/DFL"

        ElseIf G_iLanguage = 5 Then
            'メッセージボックス
            Label1.Location = New System.Drawing.Point(2, 14)
            Label1.Text = "Fout in modelnummer." & vbCrLf & "Wilt u de machine gegevens lezen en de weergave bijwerken?"
            'タイトル
            Me.Text = "CalsaFen for DFT/DFL series"

        ElseIf G_iLanguage = 6 Then
            'メッセージボックス
            Label1.Location = New System.Drawing.Point(2, 14)
            Label1.Text = "Incompatibilidad con el modelo." & vbCrLf & "¿Desea leer los datos de la herramienta y actualizar la visualización?"
            'タイトル
            Me.Text = "Ajustes de la herramienta industrial Ralsanex"

        ElseIf G_iLanguage = 7 Then
            'メッセージボックス
            Label1.Location = New System.Drawing.Point(2, 14)
            Label1.Text = "Neshoda č. modelu." & vbCrLf & "Chcete získat data z připojeného stroje?"
            'タイトル
            Me.Text = "Nastavení Ralsanex Industry Tool pro stroje řady DFT/DFL"

        ElseIf G_iLanguage = 8 Then
            'メッセージボックス
            Label1.Location = New System.Drawing.Point(2, 14)
            Label1.Text = "Model nie je správny." & vbCrLf & "Chcete načítať dáta o náradí a aktualizovať obrazovku?"
            'タイトル            
            Me.Text = "Nastavenie náradia Ralsanex pre série DFT/DFL"

        ElseIf G_iLanguage = 9 Then
            'メッセージボックス
            Label1.Location = New System.Drawing.Point(2, 14)
            Label1.Text = "A model szám nem egyezik," & vbCrLf & "visszatölti az adatokat a csatlakoztatott eszközről?"
            'タイトル            
            Me.Text = "Ralsanex ipari beállítások DFT/DFL gépekhez"

        ElseIf G_iLanguage = 10 Then
            'メッセージボックス
            Label1.Location = New System.Drawing.Point(2, 14)
            Label1.Text = "Nieprawidłowy nr modelu." & vbCrLf & "Chcesz odczytać dane z PC i zaktualizować wyświetlane dane?"
            'タイトル   
            Me.Text = "Ralsanex Industry - Utawienia narzędzia dla serii DFT./DFL"

        End If
    End Sub

End Class
