' Backs a Windows Forms dialog that lists the settings files in a folder, filters them by text,
' deletes selected ones, and sets its captions by language. Choosing a folder in the dialog, or
' leaving the path box with a new path, calls SetModelList, which reads each file's PRODUCT model
' key through GetKeyValue, fills the grid, and stores the path in My.Settings.DataFilePath. After
' a refresh, the current row's file name, minus its last 15 characters, is copied into the file
' name box. SetKeyValue and GetKeyValue wrap the Win32 profile-string functions reached through
' RalsanexForm, and set the shared G_iErrorFlg to 1 on failure. SetLanguage picks a caption, font
' and layout set from Language.G_iLanguage. Option Compare Text makes the = operator and InStr
' compare case-insensitively, but String.Contains and String.Equals below stay ordinal and
' case-sensitive.
Option Compare Text
Imports System.Text
Partial Public Class SaveSetting
    Inherits System.Windows.Forms.Form

    ''エラーフラグ

    ''ファイルリストパス
    Public G_strFileListPath As String

    ''' <summary>
    ''' Declaring the controls WithEvents lets the Handles clauses on the event procedures below
    ''' bind to them.
    ''' </summary>
    Friend WithEvents LabelSSFilename As System.Windows.Forms.Label
    Friend WithEvents ButtonSSOK As System.Windows.Forms.Button
    Friend WithEvents LabelSSModelno As System.Windows.Forms.Label
    Friend WithEvents LabelSSPath As System.Windows.Forms.Label
    Friend WithEvents DataGridViewSS As System.Windows.Forms.DataGridView
    Friend WithEvents ButtonSSPath As System.Windows.Forms.Button
    Friend WithEvents ButtonSSSearch As System.Windows.Forms.Button
    Friend WithEvents TextBoxSSSearch As System.Windows.Forms.TextBox
    Friend WithEvents LabelSSSearchWord As System.Windows.Forms.Label
    Friend WithEvents ButtonSSDelete As System.Windows.Forms.Button

    ''' <summary>
    ''' 設定ファイル書き込み
    ''' </summary>
    ''' <param name="sectionName">追加セクション名</param>
    ''' <param name="keyName">キー名</param>
    ''' <param name="setValue">設定値</param>
    ''' <param name="filePath">書込みファイルパス</param>
    ''' <returns>0以外:Success 0:エラー</returns>
    Public Function SetKeyValue(ByVal sectionName As String, ByVal keyName As String, ByVal setValue As String, ByVal filePath As String) As Long
        ' Holds the Win32 result, where nonzero means the write succeeded and 0 means it failed.
        ' The same value is passed back to the caller, so the caller sees 0 on any failure.
        Dim retLong As Long
        Dim strbFilePath As New StringBuilder
        Dim lstFolderName As New List(Of String)
        Dim cmnLib As New CommonLib
        Try
            '設定ファイルにセクション、キー、値を設定する
            retLong = RalsanexForm.WritePrivateProfileString(sectionName, keyName, _
                                                           setValue, filePath)

            ' A zero result is not an exception, so it is logged here and flagged separately from
            ' the Catch path.
            If 0 = retLong Then
                G_iErrorFlg = 1
                cmnLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, "retLong", retLong.ToString)
            End If
        Catch ex As Exception
            ' Logs the file, section and key together so a failed write can be traced to its
            ' entry.
            strbFilePath.Append(filePath)
            strbFilePath.Append(" ")
            strbFilePath.Append(sectionName)
            strbFilePath.Append(" ")
            strbFilePath.Append(keyName)
            cmnLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, strbFilePath.ToString)
            ' Forces the documented error result of 0 even when the failure came from an exception
            ' rather than from the API.
            retLong = 0
            G_iErrorFlg = 1
            'Error Control
        End Try
        Return retLong
    End Function

    ''' <summary>
    ''' 年月時分秒を取得する
    ''' </summary>
    ''' <returns>文字列 年月日分秒のみ</returns>
    Public Function GetDateTimeString() As String
        '現在の年月日を示す文字列を戻す
        Dim strRet As String = String.Empty
        ' Builds a fixed-width 14-character stamp: a four-digit year, then month, day, hour,
        ' minute and second, each padded to two digits. For example, a month of 3 becomes "03", so
        ' the fields never shift.
        Dim strbTime As New StringBuilder
        ' Reads the clock once so every field comes from the same instant; separate Now calls
        ' could roll over between fields.
        Dim c As DateTime = DateTime.Now
        strbTime.Append(c.Year.ToString)
        strbTime.Append(c.Month.ToString.PadLeft(2, "0"c))
        strbTime.Append(c.Day.ToString.PadLeft(2, "0"c))
        strbTime.Append(c.Hour.ToString.PadLeft(2, "0"c))
        strbTime.Append(c.Minute.ToString.PadLeft(2, "0"c))
        strbTime.Append(c.Second.ToString.PadLeft(2, "0"c))
        strRet = strbTime.ToString
        Return strRet
    End Function

    ''' <summary>
    ''' ファイル一覧更新ボタン（保存先の選択)
    ''' </summary>
    ''' <remarks>
    ''' フォルダー選択ダイアログを表示し、選択されたパスをテキストボックスに
    ''' 表示する
    ''' </remarks>
    Private Sub ButtonSSPath_Click(ByVal sender As System.Object, _
                             ByVal e As System.EventArgs) Handles ButtonSSPath.Click
        ' The dialog starts at the path already typed, and is disposed at the end of this handler
        ' whether or not the user confirms.
        Dim fbd As New FolderBrowserDialog()
        Dim strTarget As String = TextBoxSSSearch.Text


        Dim strWork As String = String.Empty
        Dim iDelete As Integer = 0
        Dim strPath As String = TextBoxSSPath.Text
        ''設定パス表示
        fbd.SelectedPath = strPath

        ' フォルダを選択するダイアログを表示する
        If fbd.ShowDialog() = DialogResult.OK Then
            TextBoxSSPath.Text = fbd.SelectedPath
            ' An empty target lists every file in the folder that has a model number.
            SetModelList(String.Empty)
            ' After the grid is refilled, its current row is usually the first row, so that row's
            ' name seeds the file name box.
            If 0 < DataGridViewSS.Rows.Count Then
                strWork = DataGridViewSS.CurrentRow.Cells(1).Value
                If Not String.IsNullOrEmpty(strWork) Then
                    iDelete = strWork.Length
                    ' Drops the last 15 characters of the listed file name. For example, a
                    ' 20-character name keeps its first 5 characters. A name of 15 characters or
                    ' fewer leaves the box unchanged.
                    iDelete = iDelete - 15
                    If 0 < iDelete Then
                        strWork = Mid(strWork, 1, iDelete)
                        TextBoxSSFilename.Text = strWork
                    End If
                End If
            End If
        End If
        fbd.Dispose()
    End Sub

    ''' <summary>
    ''' 保存先フォルダからGrid表示までを行う
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub TextBoxSSPath_Leave(ByVal sender As System.Object, _
                             ByVal e As System.EventArgs) Handles TextBoxSSPath.Leave
        ' Only the path-text comparison below decides whether the grid is rebuilt, so leaving the
        ' box without editing it does not rescan the folder.
        Dim fbd As New FolderBrowserDialog()
        Dim strWork As String = String.Empty
        Dim iDelete As Integer = 0
        ' An empty box neither rescans nor overwrites the remembered path.
        If Not String.IsNullOrEmpty(TextBoxSSPath.Text) Then
            '既存のパスと異なる場合検索
            If Not TextBoxSSPath.Text.Equals(G_strFileListPath) Then
                SetModelList(String.Empty)
                If 0 < DataGridViewSS.Rows.Count Then
                    strWork = DataGridViewSS.CurrentRow.Cells(1).Value
                    If Not String.IsNullOrEmpty(strWork) Then
                        iDelete = strWork.Length
                        ' Same rule as the folder button: the last 15 characters are cut, and
                        ' names of 15 characters or fewer are left alone.
                        iDelete = iDelete - 15
                        If 0 < iDelete Then
                            strWork = Mid(strWork, 1, iDelete)
                            TextBoxSSFilename.Text = strWork
                        End If
                    End If
                End If
            End If
            '表示中のパスを保持する
            G_strFileListPath = TextBoxSSPath.Text
        End If

    End Sub

    ''' <summary>
    ''' TextBoxSSPathでEnterキー入力時フォーカス移動
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub TextBoxSSPath_Enter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxSSPath.KeyDown
        ' Moving focus to the grid raises TextBoxSSPath.Leave, so pressing Enter also runs the
        ' folder refresh above.
        If System.Windows.Forms.Keys.Enter = e.KeyCode Then
            Me.DataGridViewSS.Focus()
        End If
    End Sub

    ''' <summary>
    ''' モデル一覧取得後、設定値を画面に表示する
    ''' </summary>
    Private Sub SetModelList(ByVal strTarget As String)
        ' Rebuilds the grid from the folder named in the path box. An empty strTarget shows every
        ' file with a model number; otherwise a row is shown when the model string or the file
        ' name contains strTarget (case-sensitive).
        Dim cmnLib As CommonLib
        Dim strPath As String = TextBoxSSPath.Text
        Dim strWork As String = String.Empty
        Dim strFilename As String = String.Empty
        Dim isWiden As Boolean = False
        cmnLib = New CommonLib
        Try
            ''フォルダ内の一覧を表示
            DataGridViewSS.Rows.Clear()
            For Each strFilePath As String In IO.Directory.GetFiles(strPath)
                ' Only files that yield a PRODUCT model number (the program's KEY_MODEL_NO_STRING) are
                ' listed. Files without it, or whose read failed, are skipped.
                strWork = GetKeyValue("PRODUCT", RalsanexForm.KEY_MODEL_NO_STRING, strFilePath)
                If String.IsNullOrEmpty(strWork) Then
                    Continue For
                End If
                strFilename = IO.Path.GetFileName(strFilePath)
                If String.IsNullOrEmpty(strTarget) Then
                    ' Each row gets the model, the file name and three zero cells, matching the
                    ' grid's five columns.
                    DataGridViewSS.Rows.Add(strWork, strFilename, 0, 0, 0)
                    ' Any listed name longer than 37 characters switches the file name column to
                    ' auto-size and adds a horizontal scroll bar. For example, one 40-character
                    ' name widens the column for the whole list.
                    If 37 < strFilename.Length Then isWiden = True
                ElseIf strWork.Contains(strTarget) Then
                    DataGridViewSS.Rows.Add(strWork, strFilename, 0, 0, 0)
                    If 37 < strFilename.Length Then isWiden = True
                ElseIf strFilename.Contains(strTarget) Then
                    DataGridViewSS.Rows.Add(strWork, strFilename, 0, 0, 0)
                    If 37 < strFilename.Length Then isWiden = True
                End If
            Next
        Catch ex As Exception
            cmnLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
        End Try

        ' Runs after the Try as well, so column sizing and scroll bars are reset even when listing
        ' stopped partway.
        If isWiden Then
            DataGridViewSS.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            DataGridViewSS.ScrollBars = ScrollBars.Both
        Else
            DataGridViewSS.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            DataGridViewSS.ScrollBars = ScrollBars.Vertical
        End If
        DataGridViewSS.Update()
        ' The path is saved even if the listing failed, so the setting can hold a folder that does
        ' not exist.
        My.Settings.DataFilePath = TextBoxSSPath.Text
    End Sub


    ''' <summary>
    ''' 設定ファイルの読込を行う
    ''' </summary>
    ''' <param name="sectionName">取得したい値のセクション</param>
    ''' <param name="keyName">取得したい値のキー</param>
    ''' <param name="filePath">設定ファイルのパス</param>
    ''' <returns>設定値</returns>
    Public Function GetKeyValue(ByVal sectionName As String, ByVal keyName As String, ByVal filePath As String) As String
        Dim cmnLib As New CommonLib
        Dim retLong As Integer
        Dim retVal As String = String.Empty
        Dim work As String = String.Empty
        Dim strbFilePath As New StringBuilder
        Dim strDefault As String = String.Empty
        ' A 1024-character buffer receives the value. Values longer than the buffer are cut by the
        ' API.
        work = Space(1024)
        retVal = String.Empty
        Try
            strDefault = ""
            ' An empty default means a missing section or key reads back as an empty string, which
            ' SetModelList treats as "skip this file".
            retLong = RalsanexForm.GetPrivateProfileString(sectionName, keyName, strDefault, _
                                                         work, Len(work), filePath)

            ' The API ends the value with a null character, and everything from there on is the
            ' buffer's spaces. If no null is present, InStr returns 0, Left gets -1 and raises an
            ' exception, and the Catch below returns an empty string.
            retVal = Strings.Left(work, InStr(work, vbNullChar) - 1)
        Catch ex As Exception
            strbFilePath.Append(filePath)
            strbFilePath.Append(" ")
            strbFilePath.Append(sectionName)
            strbFilePath.Append(" ")
            strbFilePath.Append(keyName)
            cmnLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, strbFilePath.ToString)
            ' Any read failure returns an empty string and sets the shared error flag, so callers
            ' cannot tell it apart from an absent key except through G_iErrorFlg.
            retVal = String.Empty
            G_iErrorFlg = 1
        End Try
        Return retVal
    End Function

    ''' <summary>
    ''' ファイル一覧の更新後、検索を行う
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub ButtonSSSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSSSearch.Click
        Dim cmnLib As CommonLib
        Dim strTarget = TextBoxSSSearch.Text
        Dim iCount As Integer = DataGridViewSS.RowCount

        cmnLib = New CommonLib
        Try
            ' SetModelList logs its own listing errors, so this Catch only sees failures outside
            ' its Try, such as in column sizing.
            SetModelList(strTarget)
        Catch ex As Exception
            cmnLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' TextBoxSSFilenameにグリッドのファイルネームをコピーする
    ''' </summary>
    ''' <remarks>モデル名をクリックしたらテキストボックスに表示させる</remarks>
    Private Sub DataGridViewSS_CellClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridViewSS.CellClick
        Dim strWork As String = String.Empty
        Dim iDelete As Integer = 0
        ' A click can arrive with no current row, for example right after a delete clears
        ' CurrentCell.
        If DataGridViewSS.CurrentRow Is Nothing Then
            Return
        End If
        strWork = DataGridViewSS.CurrentRow.Cells(1).Value
        ' Unlike the folder handlers, this copies the full file name without removing its last 15
        ' characters.
        TextBoxSSFilename.Text = strWork
    End Sub


    ''' <summary>
    ''' フォルダパス表示テキストボックスに入力されているパスと同名のフォルダから選択されたファイル（行）を削除する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ButtonSSDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSSDelete.Click
        Dim strPath As String = TextBoxSSPath.Text
        Dim strDeletePath As String = String.Empty
        Dim strFilename As String = String.Empty
        Dim iDeleteRows As Integer = 0
        Dim cmnLib As New CommonLib
        Try
            ' Checks the folder before anything is selected or deleted. The user sees the
            ' delete-error message, and the log records the path with "Not Exists".
            If Not IO.Directory.Exists(TextBoxSSPath.Text) Then
                MessageBox.Show(My.Resources.MSG_ERR_FILE_DELETE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                cmnLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, TextBoxSSPath.Text, "Not Exists")
                Return
            End If
            ''選択されているファイルを取得する
            iDeleteRows = Me.DataGridViewSS.SelectedRows.Count
            ' Returns with no message when no whole row is selected. Only full-row selections
            ' count, not single selected cells.
            If 0 = iDeleteRows Then
                Return
            End If
            If (Windows.Forms.DialogResult.Yes = MessageBox.Show(My.Resources.MSG_CONFIRM_FILE_DELETE, My.Resources.MSG_TITLE, MessageBoxButtons.YesNo)) Then
                '削除処理
                For Each dgRow As DataGridViewRow In Me.DataGridViewSS.SelectedRows
                    ' Column 1 holds the file name. It is joined to the path from the box, not to
                    ' the path that was listed.
                    strFilename = DataGridViewSS.Item(1, dgRow.Index).Value
                    strDeletePath = strPath & "\\" & strFilename
                    ' Each file is deleted in turn. If one delete throws, the files already
                    ' deleted stay gone, the grid is not reloaded, and the Catch shows the error
                    ' message.
                    IO.File.Delete(strDeletePath)
                Next
                ' Rebuilds the grid from the folder, so deleted files drop out. Clearing
                ' CurrentCell afterwards leaves no row current, so the next click is needed to set
                ' a file name.
                SetModelList(String.Empty)
                Me.DataGridViewSS.CurrentCell = Nothing
                MessageBox.Show(My.Resources.MSG_INFO_FILE_DELETE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)

            End If
        Catch ex As Exception
            MessageBox.Show(My.Resources.MSG_ERR_FILE_DELETE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            cmnLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
        End Try

    End Sub

    ''' <summary>
    ''' Language setting
    ''' </summary>
    Private Sub SetLanguage()
        'Language Select
        If Language.G_iLanguage = 0 Then
            ' Values 0 through 10 each pick one caption set. Any other value leaves the captions
            ' and layout as they were.
            SetLanguage_Japanese()
        ElseIf Language.G_iLanguage = 1 Then
            SetLanguage_English()
        ElseIf Language.G_iLanguage = 2 Then
            SetLanguage_French()
        ElseIf Language.G_iLanguage = 3 Then
            SetLanguage_German()
        ElseIf Language.G_iLanguage = 4 Then
            SetLanguage_Italian()
        ElseIf Language.G_iLanguage = 5 Then
            SetLanguage_Dutch()
        ElseIf Language.G_iLanguage = 6 Then
            SetLanguage_Spanish()
        ElseIf Language.G_iLanguage = 7 Then
            SetLanguage_Czech()
        ElseIf Language.G_iLanguage = 8 Then
            SetLanguage_Slovak()
        ElseIf Language.G_iLanguage = 9 Then
            SetLanguage_Hungarian()
        ElseIf Language.G_iLanguage = 10 Then
            SetLanguage_Polish()
        End If
    End Sub

    Private Sub SetLanguage_Japanese()
        Me.Text = "設定データ保存"
        ' The label is set to the model label's X, and to six-fifths of the path button's Y. The
        ' result is a Double that is rounded to an integer for the Point. For example, a button Y
        ' of 52 gives 62.4, which places the label at Y 62.
        LabelSSPath.Location = New Point(LabelSSModelno.Location.X, ButtonSSPath.Location.Y / 5 * 6)
        LabelSSPath.Font = New Font("MS UI Gothic", 12)
        ' Ten-ninths of the search button's Y. For example, Y 90 places the search label at Y 100.
        LabelSSSearchWord.Location = New Point(LabelSSModelno.Location.X, ButtonSSSearch.Location.Y / 9 * 10)
        LabelSSSearchWord.Font = New Font("MS UI Gothic", 12)
        LabelSSModelno.Font = New Font("MS UI Gothic", 12)
        LabelSSFilename.Font = New Font("MS UI Gothic", 12)
        LabelSSPath.Text = "保存先："
        ButtonSSPath.Text = "パス選択"
        LabelSSSearchWord.Text = "文字列検索:"
        ButtonSSSearch.Text = "検索"
        DataGridViewSS.Columns(0).HeaderText = "モデル名"
        DataGridViewSS.Columns(1).HeaderText = "ファイル名"
        LabelSSModelno.Text = "モデル名:"
        LabelSSFilename.Text = "ファイル名:"
        ButtonSSDelete.Text = "ファイル削除"
        ButtonSSOK.Text = "OK"
        ' The date/time check box uses a fixed pixel position per language, and only its X changes
        ' between most languages.
        CheckBoxSetDateTime.Location = New Point(606, 331)
        CheckBoxSetDateTime.Text = "時間情報入力"
    End Sub

    Private Sub SetLanguage_English()
        Me.Text = "Saving the settings"
        ' Uses the same label positions and 12-point fonts as Japanese; only the texts and the
        ' check box X differ.
        LabelSSPath.Location = New Point(LabelSSModelno.Location.X, ButtonSSPath.Location.Y / 5 * 6)
        LabelSSPath.Font = New Font("MS UI Gothic", 12)
        LabelSSSearchWord.Location = New Point(LabelSSModelno.Location.X, ButtonSSSearch.Location.Y / 9 * 10)
        LabelSSSearchWord.Font = New Font("MS UI Gothic", 12)
        LabelSSModelno.Font = New Font("MS UI Gothic", 12)
        LabelSSFilename.Font = New Font("MS UI Gothic", 12)
        LabelSSPath.Text = "Path:"
        ButtonSSPath.Text = "Select"
        LabelSSSearchWord.Text = "Search Word:"
        ButtonSSSearch.Text = "Search"
        DataGridViewSS.Columns(0).HeaderText = "Model No."
        DataGridViewSS.Columns(1).HeaderText = "File Name"
        LabelSSModelno.Text = "Model No.:"
        LabelSSFilename.Text = "File name:"
        ButtonSSDelete.Text = "Delete"
        ButtonSSOK.Text = "OK"
        CheckBoxSetDateTime.Location = New Point(601, 331)
        CheckBoxSetDateTime.Text = "Set Date/Time"
    End Sub

    Private Sub SetLanguage_French()
        Me.Text = "Enregistrer les paramètres"
        ' French also scales the X by fourteen-seventeenths. For example, a model label at X 34
        ' places the path label at X 28. This moves it left of the other labels.
        LabelSSPath.Location = New Point(LabelSSModelno.Location.X / 17 * 14, ButtonSSPath.Location.Y / 5 * 6)
        ' The path label is 10 point and the search label is 9.5 point, both smaller than the 12
        ' point used for the model and file name labels.
        LabelSSPath.Font = New Font("MS UI Gothic", 10)
        LabelSSSearchWord.Location = New Point(LabelSSModelno.Location.X / 17 * 14, ButtonSSSearch.Location.Y / 9 * 10)
        LabelSSSearchWord.Font = New Font("MS UI Gothic", 9.5F)
        LabelSSModelno.Font = New Font("MS UI Gothic", 12)
        LabelSSFilename.Font = New Font("MS UI Gothic", 12)
        LabelSSPath.Text = "Chemin:"
        ButtonSSPath.Text = "Sélectionner"
        LabelSSSearchWord.Text = "Mot de recherche:"
        ButtonSSSearch.Text = "Rechercher"
        DataGridViewSS.Columns(0).HeaderText = "Référence"
        DataGridViewSS.Columns(1).HeaderText = "Nom de fichier"
        LabelSSModelno.Text = "No. Modèle:"
        LabelSSFilename.Text = "Nom de fichier:"
        ButtonSSDelete.Text = "Effacer"
        ButtonSSOK.Text = "OK"
        CheckBoxSetDateTime.Location = New Point(583, 331)
        CheckBoxSetDateTime.Text = "Def Date/Temps"
    End Sub

    Private Sub SetLanguage_German()
        Me.Text = "Einstellungen speichern"
        ' German matches the default layout except for the check box.
        LabelSSPath.Location = New Point(LabelSSModelno.Location.X, ButtonSSPath.Location.Y / 5 * 6)
        LabelSSPath.Font = New Font("MS UI Gothic", 12)
        LabelSSSearchWord.Location = New Point(LabelSSModelno.Location.X, ButtonSSSearch.Location.Y / 9 * 10)
        LabelSSSearchWord.Font = New Font("MS UI Gothic", 12)
        LabelSSModelno.Font = New Font("MS UI Gothic", 12)
        LabelSSFilename.Font = New Font("MS UI Gothic", 12)
        LabelSSPath.Text = "Pfad:"
        ButtonSSPath.Text = "Auswählen"
        LabelSSSearchWord.Text = "Wortsuche:"
        ButtonSSSearch.Text = "Suchen"
        DataGridViewSS.Columns(0).HeaderText = "Modell"
        DataGridViewSS.Columns(1).HeaderText = "Dateiname"
        LabelSSModelno.Text = "Modell:"
        LabelSSFilename.Text = "Dateiname:"
        ButtonSSDelete.Text = "Löschen"
        ButtonSSOK.Text = "OK"
        ' The check box is raised to Y 326 because its German caption spans two lines, split with
        ' vbCrLf.
        CheckBoxSetDateTime.Location = New Point(583, 326)
        CheckBoxSetDateTime.Text = "Datum/Uhrzeit" & vbCrLf & "einstellen"
    End Sub

    Private Sub SetLanguage_Italian()
        Me.Text = "Menu salvataggio dati"
        ' Italian uses 11-point fonts on all four labels.
        LabelSSPath.Location = New Point(LabelSSModelno.Location.X, ButtonSSPath.Location.Y / 5 * 6)
        LabelSSPath.Font = New Font("MS UI Gothic", 11)
        LabelSSSearchWord.Location = New Point(LabelSSModelno.Location.X, ButtonSSSearch.Location.Y / 9 * 10)
        LabelSSSearchWord.Font = New Font("MS UI Gothic", 11)
        LabelSSModelno.Font = New Font("MS UI Gothic", 11)
        LabelSSFilename.Font = New Font("MS UI Gothic", 11)
        LabelSSPath.Text = "Percorso:"
        ButtonSSPath.Text = "Seleziona"
        LabelSSSearchWord.Text = "Cerca file:"
        ButtonSSSearch.Text = "Cerca "
        ' The Italian model header and label use the same longer text.
        DataGridViewSS.Columns(0).HeaderText = "Modello utensile"
        DataGridViewSS.Columns(1).HeaderText = "Nome File"
        LabelSSModelno.Text = "Modello utensile:"
        LabelSSFilename.Text = "Nome File:"
        ButtonSSDelete.Text = "Elimina"
        ButtonSSOK.Text = "OK"
        CheckBoxSetDateTime.Location = New Point(583, 331)
        CheckBoxSetDateTime.Text = "Imposta data/ora"
    End Sub

    Private Sub SetLanguage_Dutch()
        Me.Text = "Bewaar de instellingen"
        ' Dutch keeps the default 12-point layout and sets the check box furthest right, at X 610.
        LabelSSPath.Location = New Point(LabelSSModelno.Location.X, ButtonSSPath.Location.Y / 5 * 6)
        LabelSSPath.Font = New Font("MS UI Gothic", 12)
        LabelSSSearchWord.Location = New Point(LabelSSModelno.Location.X, ButtonSSSearch.Location.Y / 9 * 10)
        LabelSSSearchWord.Font = New Font("MS UI Gothic", 12)
        LabelSSModelno.Font = New Font("MS UI Gothic", 12)
        LabelSSFilename.Font = New Font("MS UI Gothic", 12)
        LabelSSPath.Text = "Bestands:"
        ButtonSSPath.Text = "Selecteer"
        LabelSSSearchWord.Text = "Zoek woord:"
        ButtonSSSearch.Text = "Zoek"
        DataGridViewSS.Columns(0).HeaderText = "Modelnummer"
        DataGridViewSS.Columns(1).HeaderText = "Documentnaam"
        LabelSSModelno.Text = "Modelnummer:"
        LabelSSFilename.Text = "Bestandsnaam:"
        ButtonSSDelete.Text = "Verwijder"
        ButtonSSOK.Text = "OK"
        CheckBoxSetDateTime.Location = New Point(610, 331)
        CheckBoxSetDateTime.Text = "Datum / Tijd"
    End Sub

    Private Sub SetLanguage_Spanish()
        Me.Text = "Guardar los ajustes"
        ' Spanish keeps the default layout; only the check box X of 605 differs.
        LabelSSPath.Location = New Point(LabelSSModelno.Location.X, ButtonSSPath.Location.Y / 5 * 6)
        LabelSSPath.Font = New Font("MS UI Gothic", 12)
        LabelSSSearchWord.Location = New Point(LabelSSModelno.Location.X, ButtonSSSearch.Location.Y / 9 * 10)
        LabelSSSearchWord.Font = New Font("MS UI Gothic", 12)
        LabelSSModelno.Font = New Font("MS UI Gothic", 12)
        LabelSSFilename.Font = New Font("MS UI Gothic", 12)
        LabelSSPath.Text = "Camino:"
        ButtonSSPath.Text = "Selección"
        LabelSSSearchWord.Text = "Buscar palabra:"
        ButtonSSSearch.Text = "Búsqueda"
        DataGridViewSS.Columns(0).HeaderText = "Modelo"
        DataGridViewSS.Columns(1).HeaderText = "Nombre de archivo"
        LabelSSModelno.Text = "Modelo:"
        LabelSSFilename.Text = "Nombre de archivo:"
        ButtonSSDelete.Text = "Borrar"
        ButtonSSOK.Text = "OK"
        CheckBoxSetDateTime.Location = New Point(605, 331)
        CheckBoxSetDateTime.Text = "Fecha/tiempo"
    End Sub

    Private Sub SetLanguage_Czech()
        Me.Text = "Uložit nastavení"
        ' Czech keeps the default layout, with its check box at X 583 as in French and Italian.
        LabelSSPath.Location = New Point(LabelSSModelno.Location.X, ButtonSSPath.Location.Y / 5 * 6)
        LabelSSPath.Font = New Font("MS UI Gothic", 12)
        LabelSSSearchWord.Location = New Point(LabelSSModelno.Location.X, ButtonSSSearch.Location.Y / 9 * 10)
        LabelSSSearchWord.Font = New Font("MS UI Gothic", 12)
        LabelSSModelno.Font = New Font("MS UI Gothic", 12)
        LabelSSFilename.Font = New Font("MS UI Gothic", 12)
        LabelSSPath.Text = "Cesta:"
        ButtonSSPath.Text = "Vybrat"
        LabelSSSearchWord.Text = "Hledané slovo:"
        ButtonSSSearch.Text = "Vyhledávání"
        DataGridViewSS.Columns(0).HeaderText = "Model č."
        DataGridViewSS.Columns(1).HeaderText = "Název souboru"
        LabelSSModelno.Text = "Model číslo:"
        LabelSSFilename.Text = "Název souboru:"
        ButtonSSDelete.Text = "Vymazat"
        ButtonSSOK.Text = "OK"
        CheckBoxSetDateTime.Location = New Point(583, 331)
        CheckBoxSetDateTime.Text = "Změnit datum/čas"
    End Sub

    Private Sub SetLanguage_Slovak()
        Me.Text = "Uložiť nastavenia"
        ' Slovak reduces the path and search labels to 9.5 point and keeps the model and file name
        ' labels at 12 point.
        LabelSSPath.Location = New Point(LabelSSModelno.Location.X, ButtonSSPath.Location.Y / 5 * 6)
        LabelSSPath.Font = New Font("MS UI Gothic", 9.5F)
        LabelSSSearchWord.Location = New Point(LabelSSModelno.Location.X, ButtonSSSearch.Location.Y / 9 * 10)
        LabelSSSearchWord.Font = New Font("MS UI Gothic", 9.5F)
        LabelSSModelno.Font = New Font("MS UI Gothic", 12)
        LabelSSFilename.Font = New Font("MS UI Gothic", 12)
        LabelSSPath.Text = "Cesta:"
        ButtonSSPath.Text = "Zvoliť"
        LabelSSSearchWord.Text = "Vyhľadávané slovo:"
        ButtonSSSearch.Text = "Vyhľadávanie"
        DataGridViewSS.Columns(0).HeaderText = "Č. modelu"
        DataGridViewSS.Columns(1).HeaderText = "Názov súboru"
        LabelSSModelno.Text = "Č. modelu:"
        LabelSSFilename.Text = "Názov súboru:"
        ButtonSSDelete.Text = "Vymazať"
        ButtonSSOK.Text = "OK"
        ' The check box starts furthest left of all languages, at X 551, for the longest caption.
        CheckBoxSetDateTime.Location = New Point(551, 331)
        CheckBoxSetDateTime.Text = "Nastavenie dátumu/času"
    End Sub

End Class
