' Lists data files from one folder in a grid and narrows the list by a search word. On load, the
' folder comes from the saved DataFilePath setting or, when that holds "default", from
' RalsanexForm.G_strFilePath. SetModelList then fills the grid with one row per file that yields a
' model number, and writes the folder back to the setting. The Search button reruns SetModelList
' with the search text. Filling the grid and choosing the scroll bars both depend on the same pass
' over the files.
Option Compare Text

Imports System.IO

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ModelList
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Child components are released only on an explicit dispose, and the base Dispose
            ' still runs in Finally if that throws.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ModelList))
        Me.LabelMLSearchWord = New System.Windows.Forms.Label()
        Me.TextBoxMLSearch = New System.Windows.Forms.TextBox()
        Me.ButtonMLSearch = New System.Windows.Forms.Button()
        Me.DataGridViewML = New System.Windows.Forms.DataGridView()
        Me.ButtonMLSelect = New System.Windows.Forms.Button()
        Me.ButtonMLDelete = New System.Windows.Forms.Button()
        Me.ButtonMLPath = New System.Windows.Forms.Button()
        Me.LabelMLPath = New System.Windows.Forms.Label()
        Me.TextBoxMLPath = New System.Windows.Forms.TextBox()
        Me.ColumnModelno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnFilename = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnCommon = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColumnCW = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColumnCCW = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        CType(Me.DataGridViewML, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelMLSearchWord
        '
        Me.LabelMLSearchWord.AutoSize = True
        Me.LabelMLSearchWord.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMLSearchWord.Location = New System.Drawing.Point(29, 75)
        Me.LabelMLSearchWord.Name = "LabelMLSearchWord"
        Me.LabelMLSearchWord.Size = New System.Drawing.Size(98, 16)
        Me.LabelMLSearchWord.TabIndex = 7
        Me.LabelMLSearchWord.Text = "Search Word:"
        '
        'TextBoxMLSearch
        '
        Me.TextBoxMLSearch.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxMLSearch.Location = New System.Drawing.Point(147, 68)
        Me.TextBoxMLSearch.MaxLength = 50
        Me.TextBoxMLSearch.Name = "TextBoxMLSearch"
        Me.TextBoxMLSearch.Size = New System.Drawing.Size(409, 28)
        Me.TextBoxMLSearch.TabIndex = 2
        '
        'ButtonMLSearch
        '
        Me.ButtonMLSearch.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonMLSearch.Location = New System.Drawing.Point(579, 70)
        Me.ButtonMLSearch.Name = "ButtonMLSearch"
        Me.ButtonMLSearch.Size = New System.Drawing.Size(110, 27)
        Me.ButtonMLSearch.TabIndex = 3
        Me.ButtonMLSearch.Text = "Search"
        Me.ButtonMLSearch.UseVisualStyleBackColor = True
        '
        'DataGridViewML
        '
        Me.DataGridViewML.AllowUserToAddRows = False
        Me.DataGridViewML.AllowUserToDeleteRows = False
        Me.DataGridViewML.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewML.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnModelno, Me.ColumnFilename, Me.ColumnCommon, Me.ColumnCW, Me.ColumnCCW})
        Me.DataGridViewML.Location = New System.Drawing.Point(32, 114)
        Me.DataGridViewML.Name = "DataGridViewML"
        Me.DataGridViewML.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToFirstHeader
        Me.DataGridViewML.RowTemplate.Height = 32
        Me.DataGridViewML.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewML.Size = New System.Drawing.Size(657, 208)
        Me.DataGridViewML.TabIndex = 8
        '
        'ButtonMLSelect
        '
        Me.ButtonMLSelect.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonMLSelect.Location = New System.Drawing.Point(579, 383)
        Me.ButtonMLSelect.Name = "ButtonMLSelect"
        Me.ButtonMLSelect.Size = New System.Drawing.Size(110, 27)
        Me.ButtonMLSelect.TabIndex = 4
        Me.ButtonMLSelect.Text = "OK"
        Me.ButtonMLSelect.UseVisualStyleBackColor = True
        '
        'ButtonMLDelete
        '
        Me.ButtonMLDelete.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonMLDelete.Location = New System.Drawing.Point(579, 337)
        Me.ButtonMLDelete.Name = "ButtonMLDelete"
        Me.ButtonMLDelete.Size = New System.Drawing.Size(110, 27)
        Me.ButtonMLDelete.TabIndex = 5
        Me.ButtonMLDelete.Text = "Delete"
        Me.ButtonMLDelete.UseVisualStyleBackColor = True
        '
        'ButtonMLPath
        '
        Me.ButtonMLPath.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonMLPath.Location = New System.Drawing.Point(579, 21)
        Me.ButtonMLPath.Name = "ButtonMLPath"
        Me.ButtonMLPath.Size = New System.Drawing.Size(110, 27)
        Me.ButtonMLPath.TabIndex = 1
        Me.ButtonMLPath.Text = "Select"
        Me.ButtonMLPath.UseVisualStyleBackColor = True
        '
        'LabelMLPath
        '
        Me.LabelMLPath.AutoSize = True
        Me.LabelMLPath.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMLPath.Location = New System.Drawing.Point(29, 28)
        Me.LabelMLPath.Name = "LabelMLPath"
        Me.LabelMLPath.Size = New System.Drawing.Size(43, 16)
        Me.LabelMLPath.TabIndex = 6
        Me.LabelMLPath.Text = "Path:"
        '
        'TextBoxMLPath
        '
        Me.TextBoxMLPath.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxMLPath.Location = New System.Drawing.Point(147, 21)
        Me.TextBoxMLPath.MaxLength = 500
        Me.TextBoxMLPath.Name = "TextBoxMLPath"
        Me.TextBoxMLPath.Size = New System.Drawing.Size(409, 28)
        Me.TextBoxMLPath.TabIndex = 0
        '
        'ColumnModelno
        '
        Me.ColumnModelno.HeaderText = "Model No."
        Me.ColumnModelno.Name = "ColumnModelno"
        Me.ColumnModelno.ReadOnly = True
        Me.ColumnModelno.Width = 200
        '
        'ColumnFilename
        '
        Me.ColumnFilename.HeaderText = "File Name"
        Me.ColumnFilename.Name = "ColumnFilename"
        Me.ColumnFilename.ReadOnly = True
        Me.ColumnFilename.Width = 413
        '
        'ColumnCommon
        '
        Me.ColumnCommon.HeaderText = "Common"
        Me.ColumnCommon.Name = "ColumnCommon"
        Me.ColumnCommon.Visible = False
        '
        'ColumnCW
        '
        Me.ColumnCW.HeaderText = "Fwd"
        Me.ColumnCW.Name = "ColumnCW"
        Me.ColumnCW.Visible = False
        '
        'ColumnCCW
        '
        Me.ColumnCCW.HeaderText = "Rev"
        Me.ColumnCCW.Name = "ColumnCCW"
        Me.ColumnCCW.Visible = False
        '
        'ModelList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(724, 424)
        Me.Controls.Add(Me.TextBoxMLPath)
        Me.Controls.Add(Me.LabelMLPath)
        Me.Controls.Add(Me.ButtonMLPath)
        Me.Controls.Add(Me.ButtonMLDelete)
        Me.Controls.Add(Me.ButtonMLSelect)
        Me.Controls.Add(Me.DataGridViewML)
        Me.Controls.Add(Me.ButtonMLSearch)
        Me.Controls.Add(Me.TextBoxMLSearch)
        Me.Controls.Add(Me.LabelMLSearchWord)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ModelList"
        Me.Text = "Stored data"
        CType(Me.DataGridViewML, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LabelMLSearchWord As Label
    Friend WithEvents TextBoxMLSearch As TextBox
    Friend WithEvents ButtonMLSearch As Button
    Friend WithEvents DataGridViewML As DataGridView
    Friend WithEvents ButtonMLSelect As Button
    Friend WithEvents ButtonMLDelete As Button
    Friend WithEvents ButtonMLPath As Button
    Friend WithEvents LabelMLPath As Label
    Friend WithEvents TextBoxMLPath As TextBox
    Friend WithEvents ColumnModelno As DataGridViewTextBoxColumn
    Friend WithEvents ColumnFilename As DataGridViewTextBoxColumn
    ''' <summary>
    ''' The three hidden check columns receive 0 for every row that SetModelList adds.
    ''' </summary>
    Friend WithEvents ColumnCommon As DataGridViewCheckBoxColumn
    Friend WithEvents ColumnCW As DataGridViewCheckBoxColumn
    Friend WithEvents ColumnCCW As DataGridViewCheckBoxColumn

#Region "Variables"

    Private Shared G_iErrorFlg As Integer = 0
    Public Shared G_dGearRationFile As Double = 0
    ''' <summary>
    ''' Holds the folder that was listed when the form loaded.
    ''' </summary>
    Public G_strFileListPath As String = String.Empty

#End Region

#Region "Functions"

    '*******************************************
    '   Function Name : ModelList
    ' Function Summary: Constructor
    '        Argument : MF:Application
    '    Return Value : None
    '*******************************************
    Public Sub New(ByVal MF As RalsanexForm)

        InitializeComponent()

        ' Columns are looked up by the Name set in InitializeComponent, so renaming a column there
        ' breaks these lines.
        DataGridViewML.Columns("ColumnModelno").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewML.Columns("ColumnFilename").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

        DataGridViewML.Columns("ColumnCommon").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewML.Columns("ColumnCW").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewML.Columns("ColumnCCW").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
    End Sub

    '*******************************************
    '   Function Name : ModelList_Load
    ' Function Summary: Loading a Form
    '        Argument : sender:Sending Control
    '                 : e:Event Status
    '    Return Value : None
    '*******************************************
    Private Sub ModelList_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Runs before any text box or grid row is filled.
        SetLanguage()

        Dim strLastFilePath As String = String.Empty

        ' Set the size adjustment property of the column header to none
        DataGridViewML.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        ' Set the scroll bar to appear vertically
        DataGridViewML.ScrollBars = ScrollBars.Vertical
        ' Initialization of file path input field
        TextBoxMLPath.Text = String.Empty
        ' Initialization of search word input field
        TextBoxMLSearch.Text = String.Empty

        strLastFilePath = My.Settings.DataFilePath
        ' Option Compare Text makes this comparison case-insensitive, so "Default" also selects
        ' the shared path.
        If strLastFilePath = "default" Then
            TextBoxMLPath.Text = RalsanexForm.G_strFilePath
        Else
            TextBoxMLPath.Text = strLastFilePath
        End If

        ' An empty filter adds every file that has a model number; this call also saves the folder
        ' to settings.
        Call SetModelList(String.Empty)

        G_strFileListPath = TextBoxMLPath.Text

        DataGridViewML.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("MS UI Gothic", 15.75)

        ' Index 0 is the model number column and index 1 is the file name column, following the
        ' AddRange order.
        With DataGridViewML
            .Columns(0).DefaultCellStyle.Font = New Font("MS UI Gothic", 15.75)
            .Columns(1).DefaultCellStyle.Font = New Font("MS UI Gothic", 15.75)
            ' Rows (RowTemplate) and header are as high as this font needs: text that does not fit
            ' its cell is not drawn at all under Mono.
            .ColumnHeadersHeight = .RowTemplate.Height
        End With

    End Sub

    '*******************************************
    '   Function Name : ButtonMLSearch_Click
    ' Function Summary: Searchボタンイベント
    '        Argument : sender:Sending Control
    '                 : e:Event Status
    '    Return Value : None
    '*******************************************
    Private Sub ButtonMLSearch_Click(sender As Object, e As EventArgs) Handles ButtonMLSearch.Click

        Dim strSearchKey As String = TextBoxMLSearch.Text
        Dim iMax As Integer = DataGridViewML.RowCount
        Dim iStartPos As Integer = 0
        Dim iDataCount As Integer = 0
        Dim iCount As Integer = 0
        Dim cCommon = New CommonLib
        Try
            ' SetModelList catches errors inside its file loop, but its scroll bar and settings
            ' steps lie outside that Try, so errors there are logged here.
            SetModelList(strSearchKey)
        Catch ex As Exception
            cCommon.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    '*******************************************
    '   Function Name : SetModelList
    ' Function Summary: データグリッドへデータの登録
    '        Argument : strTarget:検索キー
    '    Return Value : None
    '*******************************************
    Private Sub SetModelList(strTarget As String)

        ' An empty or missing folder makes Directory.GetFiles throw; the error is logged and the
        ' grid stays empty because it was already cleared.
        Dim LastFilePath As String = TextBoxMLPath.Text
        Dim strModelNo As String = String.Empty
        Dim strFileName As String = String.Empty
        Dim blDot As Boolean = False
        Dim sCLib = New CommonLib

        Try
            ' Clearing first keeps repeated searches from appending duplicate rows.
            DataGridViewML.Rows.Clear()

            ' Only files directly in the folder are listed, not those in subfolders.
            For Each result As String In Directory.GetFiles(LastFilePath)

                ' A file whose lookup returns an empty model number is skipped and gets no row.
                strModelNo = GetKeyValue("PRODUCT", RalsanexForm.KEY_MODEL_NO_STRING, result)
                If String.IsNullOrEmpty(strModelNo) Then
                    Continue For
                Else
                    strFileName = Path.GetFileName(result)
                    If String.IsNullOrEmpty(strTarget) Then
                        DataGridViewML.Rows.Add(strModelNo, strFileName, 0, 0, 0)
                        ' A file name of 38 or more characters marks the list as needing
                        ' horizontal scrolling.
                        If strFileName.Length > 37 Then
                            blDot = True
                        End If
                    Else
                        ' String.Contains is ordinal and case-sensitive, and Option Compare Text
                        ' does not change it, so "ab" does not match "AB-100". The model number is
                        ' checked before the file name, so a file gets one row even if both match.
                        If strModelNo.Contains(strTarget) Then
                            DataGridViewML.Rows.Add(strModelNo, strFileName, 0, 0, 0)
                            If strFileName.Length > 37 Then
                                blDot = True
                            End If
                        ElseIf strFileName.Contains(strTarget) Then
                            DataGridViewML.Rows.Add(strModelNo, strFileName, 0, 0, 0)
                            If strFileName.Length > 37 Then
                                blDot = True
                            End If
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            sCLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try

        ' When a name is long, column 1 widens to fit its text and both scroll bars appear;
        ' otherwise it keeps its designer width of 413 and only vertical scrolling is shown.
        If blDot Then
            ' Scroll bars (horizontal and vertical)
            DataGridViewML.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            DataGridViewML.ScrollBars = ScrollBars.Both
        Else
            ' Vertical scroll bar
            DataGridViewML.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            DataGridViewML.ScrollBars = ScrollBars.Vertical
        End If
        DataGridViewML.Update()

        ' The path text is stored even when listing failed, so the next load reopens that same
        ' folder.
        My.Settings.DataFilePath = TextBoxMLPath.Text

    End Sub

#End Region

End Class
