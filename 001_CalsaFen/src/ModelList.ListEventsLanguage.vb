' Reads values from INI-style files, deletes model files chosen in the grid, keeps the grid's
' checkbox columns exclusive, tracks which folder the list shows, and relabels the form for the
' selected language. Both reader functions follow one pattern: GetPrivateProfileString fills a
' 1024-character space buffer, the result is cut at the first null character, and any failure is
' logged through CommonLib and recorded by setting G_iErrorFlg to 1. Deleting files, choosing a
' folder in the dialog and leaving the path box all refresh the grid by calling
' SetModelList(String.Empty). G_strFileListPath holds the last folder seen, so leaving the box
' reloads the grid only when the path has changed. Option Strict Off allows the late-bound
' comparisons of Object cell values with True and the Double coordinates passed to Point below.
Option Compare Text
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Text
Partial Public Class ModelList
    Inherits System.Windows.Forms.Form

    ''' <summary>ファイルパス取得</summary>
    Public Function GetKeyValue(ByVal sectionName As String, _
                                ByVal keyName As String, _
                                ByVal filePath As String) As String

        ' 関数名宣言
        Dim iLen As Integer
        Dim strBuff As String
        Dim strKeyValue As String
        Dim objStr As StringBuilder
        Dim objCmn As CommonLib

        ' 変数初期化
        strBuff = String.Empty
        strKeyValue = String.Empty
        objStr = New StringBuilder
        objCmn = New CommonLib

        ' バッファの初期化
        strBuff = Space(1024)
        strKeyValue = String.Empty

        ' The lookup uses an empty default, so a missing key or section is not an error: the API
        ' copies an empty string, the null lands at position 1, and Left(strBuff, 0) returns an
        ' empty string. The API truncates values that are too long to fit the 1024-character
        ' buffer.
        Try
            ' キーに対する文字列の取得
            iLen = RalsanexForm.GetPrivateProfileString(sectionName, keyName, "", strBuff, Len(strBuff), filePath)

            ' 末尾の余分な空白を取り除く
            strKeyValue = Microsoft.VisualBasic.Left(strBuff, InStr(strBuff, vbNullChar) - 1)
        Catch ex As Exception
            ' If the buffer holds no null character, InStr returns 0 and Left is asked for -1
            ' characters, which throws. That exception and any failure of the API call end up
            ' here, where the file, section and key are joined with spaces to form the log detail.
            objStr.Append(filePath)
            objStr.Append(" ")
            objStr.Append(sectionName)
            objStr.Append(" ")
            objStr.Append(keyName)
            objCmn.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, objStr.ToString)

            ' A failure hands the caller the same empty string that a missing key produces, so
            ' only G_iErrorFlg tells the two cases apart.
            strKeyValue = String.Empty
            ' エラーフラグセット
            G_iErrorFlg = 1
        End Try
        GetKeyValue = strKeyValue
    End Function

    ''' <summary>UInteger値取得</summary>
    Public Function GetKeyValueUIntger(ByVal sectionName As String, _
                                      ByVal keyName As String, _
                                      ByVal filePath As String, _
                                      ByVal uiDef As UInteger) As UInteger

        ' 関数名宣言
        Dim iLen As Integer
        Dim strBuff As String
        Dim strKeyValue As String
        Dim uiKeyValue As UInteger
        Dim objStr As StringBuilder
        Dim objCmn As CommonLib

        ' 変数初期化
        uiKeyValue = 0
        iLen = 0
        strBuff = String.Empty
        strKeyValue = String.Empty
        objStr = New StringBuilder
        objCmn = New CommonLib

        ' バッファの初期化
        strBuff = Space(1024)
        strKeyValue = String.Empty

        ' Reads the buffer the same way GetKeyValue does, then parses the text as an unsigned
        ' 32-bit integer.
        Try
            ' キーに対する文字列の取得
            iLen = RalsanexForm.GetPrivateProfileString(sectionName, keyName, "", strBuff, Len(strBuff), filePath)

            ' 末尾の余分な空白を取り除く
            strKeyValue = Microsoft.VisualBasic.Left(strBuff, InStr(strBuff, vbNullChar) - 1)
            ' TryParse rejects an empty string (a missing key), negative text such as "-5",
            ' non-digits and anything above 4294967295, and each of these logs the raw text.
            ' Surrounding spaces are accepted, so " 12" parses as 12.
            If UInteger.TryParse(strKeyValue, uiKeyValue) = False Then
                objStr.Append(filePath)
                objStr.Append(" ")
                objStr.Append(sectionName)
                objStr.Append(" ")
                objStr.Append(keyName)
                objCmn.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, objStr.ToString, " TryParse err " & strKeyValue)

                ' A missing key therefore falls back to uiDef and also raises G_iErrorFlg, unlike
                ' GetKeyValue, which returns an empty string without flagging.
                uiKeyValue = uiDef
                ' エラーフラグセット
                G_iErrorFlg = 1
            End If
        Catch ex As Exception
            objStr.Append(filePath)
            objStr.Append(" ")
            objStr.Append(sectionName)
            objStr.Append(" ")
            objStr.Append(keyName)
            objCmn.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, objStr.ToString)

            ' The exception path also falls back to uiDef, so the caller always receives either a
            ' parsed value or uiDef and never the initial 0.
            uiKeyValue = uiDef
            ' エラーフラグセット
            G_iErrorFlg = 1
        End Try
        GetKeyValueUIntger = uiKeyValue
    End Function

    ''' <summary>選択されたファイルを削除</summary>
    Private Sub ButtonMLDelete_Click(sender As Object, e As EventArgs) Handles ButtonMLDelete.Click

        ' 変数定義
        Dim strFilePath As String
        Dim strFileName As String
        Dim strDeleteFile As String
        Dim intCount As Integer
        Dim objCmn As CommonLib

        ' 初期化
        strFilePath = TextBoxMLPath.Text
        strDeleteFile = String.Empty
        strFileName = String.Empty
        intCount = 0
        objCmn = New CommonLib

        ' The folder comes from the path box as it stands when the click happens. The same text is
        ' used for the existence check and for building every delete path.
        Try
            ' フォルダの存在チェック
            If Not Directory.Exists(TextBoxMLPath.Text) Then
                ' The folder is checked before the selection, so a missing folder shows the error
                ' and logs "Not Exists" even when no row is selected.
                MessageBox.Show(My.Resources.MSG_ERR_FILE_DELETE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                Call objCmn.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, TextBoxMLPath.Text, "Not Exists")
                Exit Sub
            End If

            ' 選択行数が0であれば処理を終わる
            intCount = DataGridViewML.SelectedRows.Count
            ' With no selected rows the handler returns quietly, before any confirmation prompt.
            If 0 = intCount Then Exit Sub

            ' 確認メッセージ
            If MessageBox.Show(My.Resources.MSG_CONFIRM_FILE_DELETE, My.Resources.MSG_TITLE, MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                ' 選択された行のモデル名からファイル名を取得し完全パスを作成
                For Each r As DataGridViewRow In DataGridViewML.SelectedRows
                    ' Column 1 of each selected row holds the file name that is appended to the
                    ' folder path.
                    strFileName = CStr(DataGridViewML(1, r.Index).Value)
                    strDeleteFile = strFilePath & "\\" & strFileName
                    ' Files are deleted one at a time. If a delete throws, for example because the
                    ' file is in use, the loop stops there, files already removed stay removed,
                    ' and control jumps to the catch without refreshing the grid. File.Delete does
                    ' not throw for a name whose file no longer exists.
                    File.Delete(strDeleteFile)
                Next

                ' データグリッドのクリア
                Call SetModelList(String.Empty)

                ' 完了メッセージ
                MessageBox.Show(My.Resources.MSG_INFO_FILE_DELETE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                ' The grid is reloaded and completion reported only after every selected file is
                ' processed. Answering No skips the whole block and leaves the grid and files
                ' untouched.
                Exit Sub
            End If

        Catch ex As Exception

            ' Every exception shows the same message used for a missing folder; only the log line
            ' carries ex.Message.
            MessageBox.Show(My.Resources.MSG_ERR_FILE_DELETE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            objCmn.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)

        End Try

    End Sub

    ''' <summary>チェックボックスの値をtrueに変更</summary>
    Private Sub DataGridViewML_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles DataGridViewML.CurrentCellDirtyStateChanged

        ' Columns from index 2 onward hold checkboxes. A clicked checkbox cell otherwise stays
        ' dirty until focus leaves it, so committing at once makes CellValueChanged fire on the
        ' click itself. The VB And operator evaluates both conditions here.
        If 2 <= DataGridViewML.CurrentCellAddress.X And True = DataGridViewML.IsCurrentCellDirty Then
            ' チェックボックスの変更を直ちに確定
            DataGridViewML.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    ''' <summary>チェックボックスの単一選択チェック</summary>
    Private Sub DataGridViewML_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewML.CellValueChanged

        ' 他のチェックをすべてfalseに
        ' カレントセルのカラム（チェックボックスがあるカラムか判定）
        Select Case e.ColumnIndex
            ' Columns 2, 3 and 4 are handled alike: within the changed column, every other row
            ' whose cell equals True is set to False. Changes in columns 0 and 1, or any other
            ' index, fall through untouched.
            Case 2
                ' RowIndex -1 is the header row, which can also raise this event, so no clearing
                ' happens for it.
                If Not CInt(-1) = e.RowIndex Then
                    For i As Integer = 0 To DataGridViewML.Rows.Count - 1
                        ' The cell value is an Object, so the comparison with True is late-bound
                        ' under Option Strict Off. Each assignment of False raises
                        ' CellValueChanged again for that row and re-enters this handler.
                        If i <> e.RowIndex And True = DataGridViewML(2, i).Value Then
                            DataGridViewML(2, i).Value = False
                        End If
                    Next
                End If
            Case 3
                If Not CInt(-1) = e.RowIndex Then
                    For i As Integer = 0 To DataGridViewML.Rows.Count - 1
                        If i <> e.RowIndex And True = DataGridViewML(3, i).Value Then
                            DataGridViewML(3, i).Value = False
                        End If
                    Next
                End If
            Case 4
                If Not CInt(-1) = e.RowIndex Then
                    For i As Integer = 0 To DataGridViewML.Rows.Count - 1
                        If i <> e.RowIndex And True = DataGridViewML(4, i).Value Then
                            DataGridViewML(4, i).Value = False
                        End If
                    Next
                End If
        End Select
    End Sub

    ''' <summary>フォルダの選択</summary>
    Private Sub ButtonMLPath_Click(sender As Object, e As EventArgs) Handles ButtonMLPath.Click

        Dim objDialog As FolderBrowserDialog
        Dim strFind As String
        Dim strPath As String

        ' A new dialog is created for each click and released at the end of the handler.
        objDialog = New FolderBrowserDialog
        strFind = TextBoxMLSearch.Text
        strPath = TextBoxMLPath.Text

        ' 初期フォルダの指定
        objDialog.SelectedPath = strPath

        ' Only OK changes anything; Cancel leaves both the path box and the grid as they were.
        If DialogResult.OK = objDialog.ShowDialog Then
            ' 選択ボタンがクリックされた
            TextBoxMLPath.Text = objDialog.SelectedPath
            ' G_strFileListPath is not updated here. It is set the next time the path box loses
            ' focus, and that leave reloads the grid again if the new path differs from the stored
            ' one.
            Call SetModelList(String.Empty)
        End If
        objDialog.Dispose()

    End Sub

    ''' <summary>フォルダー名とデータグリッドの更新</summary>
    Private Sub TextBoxMLPath_Leave(sender As Object, e As EventArgs) Handles TextBoxMLPath.Leave
        ' An empty path box is ignored, and G_strFileListPath keeps its previous folder.
        If Not String.IsNullOrEmpty(TextBoxMLPath.Text) Then
            ' 前回のフォルダと異なる場合
            ' データグリッドをクリアしプルダウンの更新
            If Not TextBoxMLPath.Text.Equals(G_strFileListPath) Then
                ' String.Equals is ordinal and case-sensitive and is unaffected by Option Compare
                ' Text, so "C:\Data" versus "c:\data" counts as a change and triggers a reload.
                Call SetModelList(String.Empty)
            End If
            ' The path is stored on every non-empty leave, so the next leave compares against this
            ' value.
            G_strFileListPath = TextBoxMLPath.Text
        End If
    End Sub

    ''' <summary>フォルダパスの入力</summary>
    Private Sub TextBoxMLPath_Enter(sender As Object, e As KeyEventArgs) Handles TextBoxMLPath.KeyDown

        ' Runs on KeyDown. Enter moves focus to the grid, which makes the path box lose focus and
        ' runs TextBoxMLPath_Leave, so pressing Enter applies the typed path.
        If e.KeyCode = Keys.Enter Then
            DataGridViewML.Focus()
        End If

    End Sub


    Private Sub SetLanguage()

        ' Dispatches on Language.G_iLanguage to one of eleven routines. Each routine sets the same
        ' controls (title, two label positions and fonts, six captions and two column headers), so
        ' switching languages overwrites every text the previous language set. A value matching no
        ' branch leaves the current texts unchanged.
        If Language.G_iLanguage = LanguageList.japanese Then

            ' 言語 日本語
            Call SetLanguage_Japanese()
        ElseIf Language.G_iLanguage = LanguageList.english Then

            ' 言語 英語
            Call SetLanguage_English()
        ElseIf Language.G_iLanguage = LanguageList.french Then

            ' 言語 フランス語
            Call SetLanguage_French()
        ElseIf Language.G_iLanguage = LanguageList.german Then

            ' 言語 ドイツ語
            Call SetLanguage_German()
        ElseIf Language.G_iLanguage = LanguageList.italian Then

            ' 言語 イタリア語
            Call SetLanguage_Italian()
        ElseIf Language.G_iLanguage = LanguageList.dutch Then

            ' 言語 オランダ語
            Call SetLanguage_Dutch()
        ElseIf Language.G_iLanguage = LanguageList.spanish Then

            ' 言語 スペイン語
            Call SetLanguage_Spanish()
        ElseIf Language.G_iLanguage = LanguageList.czech Then

            ' 言語 チェコ語
            Call SetLanguage_Czech()
        ElseIf Language.G_iLanguage = LanguageList.slovak Then

            ' 言語 スロバキア語
            Call SetLanguage_Slovak()
        ElseIf Language.G_iLanguage = LanguageList.hungarian Then

            ' 言語 ハンガリー語
            Call SetLanguage_Hungarian()
        ElseIf Language.G_iLanguage = LanguageList.polish Then

            ' 言語 ポーランド語
            Call SetLanguage_Polish()
        End If
    End Sub

    Private Sub SetLanguage_Japanese()

        ' 設定データ読込
        Me.Text = "設定データ読込"

        ' LabelMLPath
        LabelMLPath.Location = New System.Drawing.Point(DataGridViewML.Location.X, ButtonMLPath.Location.Y / 3 * 4)
        ' Label positions are derived from other controls. X aligns with the grid's left edge. The
        ' path label's Y is ButtonMLPath.Y / 3 * 4, so 30 becomes 40. The search label's Y is
        ' ButtonMLSearch.Y / 14 * 15, so 28 becomes 30. The division is done in Double and
        ' converted to Integer with rounding to even, so 31 gives 41.33 and then 41. The values
        ' are recomputed from the buttons, so calling the routine repeatedly does not move the
        ' labels further.
        LabelMLPath.Font = New System.Drawing.Font("MS UI Gothic", 12)
        ' LabelMLSearchWord
        LabelMLSearchWord.Location = New System.Drawing.Point(DataGridViewML.Location.X, ButtonMLSearch.Location.Y / 14 * 15)
        ' Both labels use a 12-point font in this layout.
        LabelMLSearchWord.Font = New System.Drawing.Font("MS UI Gothic", 12)

        ' 保存先：
        LabelMLPath.Text = "保存先："
        ' パス選択
        ButtonMLPath.Text = "パス選択"
        ' 文字列検索：
        LabelMLSearchWord.Text = "文字列検索:"
        ' 検索
        ButtonMLSearch.Text = "検索"
        ' モデル名
        DataGridViewML.Columns(0).HeaderText = "モデル名"
        ' ファイル名
        DataGridViewML.Columns(1).HeaderText = "ファイル名"
        ' ファイル削除
        ButtonMLDelete.Text = "ファイル削除"
        ' 選択
        ButtonMLSelect.Text = "OK"

    End Sub

    Private Sub SetLanguage_English()

        ' 設定データ読込
        Me.Text = "Stored data"
        ' LabelMLPath
        LabelMLPath.Location = New System.Drawing.Point(DataGridViewML.Location.X, ButtonMLPath.Location.Y / 3 * 4)
        ' Same geometry and 12-point fonts as Japanese; only the captions differ.
        LabelMLPath.Font = New System.Drawing.Font("MS UI Gothic", 12)
        ' LabelMLSearchWord
        LabelMLSearchWord.Location = New System.Drawing.Point(DataGridViewML.Location.X, ButtonMLSearch.Location.Y / 14 * 15)
        LabelMLSearchWord.Font = New System.Drawing.Font("MS UI Gothic", 12)

        ' Path:
        LabelMLPath.Text = "Path:"
        ' Select
        ButtonMLPath.Text = "Select"
        ' Search Word:
        LabelMLSearchWord.Text = "Search Word:"
        ' Search
        ButtonMLSearch.Text = "Search"
        ' Model No.
        DataGridViewML.Columns(0).HeaderText = "Model No."
        ' File Name
        DataGridViewML.Columns(1).HeaderText = "File Name"
        ' Delete
        ButtonMLDelete.Text = "Delete"
        ' ＯＫ
        ButtonMLSelect.Text = "OK"

    End Sub

    Private Sub SetLanguage_French()

        ' 設定データ読込
        Me.Text = "Données stockées"
        ' LabelMLPath
        LabelMLPath.Location = New System.Drawing.Point(DataGridViewML.Location.X / 4 * 3, ButtonMLPath.Location.Y / 3 * 4)
        ' French shifts both labels left to three quarters of the grid's X, so 12 becomes 9 and 10
        ' becomes 7.5, which rounds to 8. The path label drops to 10 points and the search label
        ' to 9.5.
        LabelMLPath.Font = New System.Drawing.Font("MS UI Gothic", 10)
        ' LabelMLSearchWord
        LabelMLSearchWord.Location = New System.Drawing.Point(DataGridViewML.Location.X / 4 * 3, ButtonMLSearch.Location.Y / 14 * 15)
        LabelMLSearchWord.Font = New System.Drawing.Font("MS UI Gothic", 9.5)

        ' Chemin:
        LabelMLPath.Text = "Chemin:"
        ' Sélectionner
        ButtonMLPath.Text = "Sélectionner"
        ' Mot de recherche:
        LabelMLSearchWord.Text = "Mot de recherche:"
        ' Rechercher
        ButtonMLSearch.Text = "Rechercher"
        ' Référence
        DataGridViewML.Columns(0).HeaderText = "Référence"
        ' Nom de fichier
        DataGridViewML.Columns(1).HeaderText = "Nom de fichier"
        ' Effacer
        ButtonMLDelete.Text = "Effacer"
        ' ＯＫ
        ButtonMLSelect.Text = "OK"

    End Sub

    Private Sub SetLanguage_German()

        ' 設定データ読込
        Me.Text = "Gespeicherte Daten"
        ' LabelMLPath
        LabelMLPath.Location = New System.Drawing.Point(DataGridViewML.Location.X, ButtonMLPath.Location.Y / 3 * 4)
        ' Same layout and 12-point fonts as Japanese.
        LabelMLPath.Font = New System.Drawing.Font("MS UI Gothic", 12)
        ' LabelMLSearchWord
        LabelMLSearchWord.Location = New System.Drawing.Point(DataGridViewML.Location.X, ButtonMLSearch.Location.Y / 14 * 15)
        LabelMLSearchWord.Font = New System.Drawing.Font("MS UI Gothic", 12)

        ' Pfad:
        LabelMLPath.Text = "Pfad:"
        ' Auswählen
        ButtonMLPath.Text = "Auswählen"
        ' Wortsuche
        LabelMLSearchWord.Text = "Wortsuche:"
        ' Suchen
        ButtonMLSearch.Text = "Suchen"
        ' Modell
        DataGridViewML.Columns(0).HeaderText = "Modell"
        ' Dateiname
        DataGridViewML.Columns(1).HeaderText = "Dateiname"
        ' Löschen
        ButtonMLDelete.Text = "Löschen"
        ' ＯＫ
        ButtonMLSelect.Text = "OK"

    End Sub

    Private Sub SetLanguage_Italian()

        ' 設定データ読込
        Me.Text = "Programmi memorizzati"
        ' LabelMLPath
        LabelMLPath.Location = New System.Drawing.Point(DataGridViewML.Location.X, ButtonMLPath.Location.Y / 3 * 4)
        ' Same layout and 12-point fonts as Japanese.
        LabelMLPath.Font = New System.Drawing.Font("MS UI Gothic", 12)
        ' LabelMLSearchWord
        LabelMLSearchWord.Location = New System.Drawing.Point(DataGridViewML.Location.X, ButtonMLSearch.Location.Y / 14 * 15)
        LabelMLSearchWord.Font = New System.Drawing.Font("MS UI Gothic", 12)

        ' Percorso:
        LabelMLPath.Text = "Percorso:"
        ' Seleziona
        ButtonMLPath.Text = "Seleziona"
        ' Cerca file
        LabelMLSearchWord.Text = "Cerca file:"
        ' Cerca
        ButtonMLSearch.Text = "Cerca "
        ' Modello utensile
        DataGridViewML.Columns(0).HeaderText = "Modello utensile"
        ' Nome File
        DataGridViewML.Columns(1).HeaderText = "Nome File"
        ' Elimina
        ButtonMLDelete.Text = "Elimina"
        ' ＯＫ
        ButtonMLSelect.Text = "OK"

    End Sub

    Private Sub SetLanguage_Dutch()

        ' 設定データ読込
        Me.Text = "Opgeslagen data"
        ' LabelMLPath
        LabelMLPath.Location = New System.Drawing.Point(DataGridViewML.Location.X, ButtonMLPath.Location.Y / 3 * 4)
        ' Same layout and 12-point fonts as Japanese.
        LabelMLPath.Font = New System.Drawing.Font("MS UI Gothic", 12)
        ' LabelMLSearchWord
        LabelMLSearchWord.Location = New System.Drawing.Point(DataGridViewML.Location.X, ButtonMLSearch.Location.Y / 14 * 15)
        LabelMLSearchWord.Font = New System.Drawing.Font("MS UI Gothic", 12)

        ' Bestands:
        LabelMLPath.Text = "Bestands:"
        ' Selecteer
        ButtonMLPath.Text = "Selecteer"
        ' Zoek woord:
        LabelMLSearchWord.Text = "Zoek woord:"
        ' Zoek
        ButtonMLSearch.Text = "Zoek"
        ' Modelnummer
        DataGridViewML.Columns(0).HeaderText = "Modelnummer"
        ' Documentnaam
        DataGridViewML.Columns(1).HeaderText = "Documentnaam"
        ' Verwijder
        ButtonMLDelete.Text = "Verwijder"
        ' ＯＫ
        ButtonMLSelect.Text = "OK"

    End Sub

    Private Sub SetLanguage_Spanish()

        ' 設定データ読込
        Me.Text = "Datos almacenados"
        ' LabelMLPath
        LabelMLPath.Location = New System.Drawing.Point(DataGridViewML.Location.X, ButtonMLPath.Location.Y / 3 * 4)
        ' Same layout and 12-point fonts as Japanese.
        LabelMLPath.Font = New System.Drawing.Font("MS UI Gothic", 12)
        ' LabelMLSearchWord
        LabelMLSearchWord.Location = New System.Drawing.Point(DataGridViewML.Location.X, ButtonMLSearch.Location.Y / 14 * 15)
        LabelMLSearchWord.Font = New System.Drawing.Font("MS UI Gothic", 12)

        ' Camino:
        LabelMLPath.Text = "Camino:"
        ' Selección
        ButtonMLPath.Text = "Selección"
        ' Buscar palabra:
        LabelMLSearchWord.Text = "Buscar palabra:"
        ' Búsqueda
        ButtonMLSearch.Text = "Búsqueda"
        ' Modelo
        DataGridViewML.Columns(0).HeaderText = "Modelo"
        ' Nombre de archivo
        DataGridViewML.Columns(1).HeaderText = "Nombre de archivo"
        ' Borrar
        ButtonMLDelete.Text = "Borrar"
        ' ＯＫ
        ButtonMLSelect.Text = "OK"

    End Sub

    Private Sub SetLanguage_Czech()

        ' 設定データ読込
        Me.Text = "Uložená data"
        ' LabelMLPath
        LabelMLPath.Location = New System.Drawing.Point(DataGridViewML.Location.X, ButtonMLPath.Location.Y / 3 * 4)
        ' Same layout and 12-point fonts as Japanese.
        LabelMLPath.Font = New System.Drawing.Font("MS UI Gothic", 12)
        ' LabelMLSearchWord
        LabelMLSearchWord.Location = New System.Drawing.Point(DataGridViewML.Location.X, ButtonMLSearch.Location.Y / 14 * 15)
        LabelMLSearchWord.Font = New System.Drawing.Font("MS UI Gothic", 12)

        ' Cesta:
        LabelMLPath.Text = "Cesta:"
        ' Vybrat
        ButtonMLPath.Text = "Vybrat"
        ' Hledané slovo:
        LabelMLSearchWord.Text = "Hledané slovo:"
        ' Vyhledávání
        ButtonMLSearch.Text = "Vyhledávání"
        ' Model
        DataGridViewML.Columns(0).HeaderText = "Model č."
        ' Název souboru
        DataGridViewML.Columns(1).HeaderText = "Název souboru"
        ' Vymazat
        ButtonMLDelete.Text = "Vymazat"
        ' ＯＫ
        ButtonMLSelect.Text = "OK"

    End Sub

    Private Sub SetLanguage_Slovak()

        ' 設定データ読込
        Me.Text = "Uložené dáta"
        ' LabelMLPath
        LabelMLPath.Location = New System.Drawing.Point(DataGridViewML.Location.X, ButtonMLPath.Location.Y / 3 * 4)
        ' Slovak keeps the grid-aligned X positions but uses a 9.5-point font for both labels.
        LabelMLPath.Font = New System.Drawing.Font("MS UI Gothic", 9.5)
        ' LabelMLSearchWord
        LabelMLSearchWord.Location = New System.Drawing.Point(DataGridViewML.Location.X, ButtonMLSearch.Location.Y / 14 * 15)
        LabelMLSearchWord.Font = New System.Drawing.Font("MS UI Gothic", 9.5)

        ' Cesta:
        LabelMLPath.Text = "Cesta:"
        ' Zvoliť
        ButtonMLPath.Text = "Zvoliť"
        ' Vyhľadávané slovo:
        LabelMLSearchWord.Text = "Vyhľadávané slovo:"
        ' Vyhľadávanie
        ButtonMLSearch.Text = "Vyhľadávanie"
        ' Č. modelu
        DataGridViewML.Columns(0).HeaderText = "Č. modelu"
        ' Názov súboru
        DataGridViewML.Columns(1).HeaderText = "Názov súboru"
        ' Vymazať
        ButtonMLDelete.Text = "Vymazať"
        ' ＯＫ
        ButtonMLSelect.Text = "OK"

    End Sub

    Private Sub SetLanguage_Hungarian()

        ' 設定データ読込
        Me.Text = "Tárolt adatok"
        ' LabelMLPath
        LabelMLPath.Location = New System.Drawing.Point(DataGridViewML.Location.X, ButtonMLPath.Location.Y / 3 * 4)
        ' Same layout and 12-point fonts as Japanese.
        LabelMLPath.Font = New System.Drawing.Font("MS UI Gothic", 12)
        ' LabelMLSearchWord
        LabelMLSearchWord.Location = New System.Drawing.Point(DataGridViewML.Location.X, ButtonMLSearch.Location.Y / 14 * 15)
        LabelMLSearchWord.Font = New System.Drawing.Font("MS UI Gothic", 12)

        ' Elérési út:
        LabelMLPath.Text = "Elérési út:"
        ' Kiválasztás
        ButtonMLPath.Text = "Kiválasztás"
        ' Kereső szó:
        LabelMLSearchWord.Text = "Kereső szó:"
        ' Keresés
        ButtonMLSearch.Text = "Keresés"
        ' Model szám
        DataGridViewML.Columns(0).HeaderText = "Model szám"
        ' Fájl név
        DataGridViewML.Columns(1).HeaderText = "Fájl név"
        ' Törlés
        ButtonMLDelete.Text = "Törlés"
        ' ＯＫ
        ButtonMLSelect.Text = "OK"

    End Sub

    Private Sub SetLanguage_Polish()

        ' 設定データ読込
        Me.Text = "Zachowane dane"
        ' LabelMLPath
        LabelMLPath.Location = New System.Drawing.Point(DataGridViewML.Location.X / 4 * 3, ButtonMLPath.Location.Y / 3 * 4)
        ' Polish applies the French three-quarter X shift and uses 9.5 points for both labels, so
        ' a grid X of 16 places both labels at 12.
        LabelMLPath.Font = New System.Drawing.Font("MS UI Gothic", 9.5)
        ' LabelMLSearchWord
        LabelMLSearchWord.Location = New System.Drawing.Point(DataGridViewML.Location.X / 4 * 3, ButtonMLSearch.Location.Y / 14 * 15)
        LabelMLSearchWord.Font = New System.Drawing.Font("MS UI Gothic", 9.5)

        ' Ścieżka:
        LabelMLPath.Text = "Ścieżka:"
        ' Wybierz
        ButtonMLPath.Text = "Wybierz"
        ' Wyszukiwane słowo:
        LabelMLSearchWord.Text = "Wyszukiwane słowo:"
        ' Szukaj
        ButtonMLSearch.Text = "Szukaj"
        ' Nr. modelu
        DataGridViewML.Columns(0).HeaderText = "Nr. modelu"
        ' Nazwa pliku
        DataGridViewML.Columns(1).HeaderText = "Nazwa pliku"
        ' Usuń
        ButtonMLDelete.Text = "Usuń"
        ' ＯＫ
        ButtonMLSelect.Text = "OK"

    End Sub

End Class
