<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SaveSetting
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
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
        Dim ColumnSSModelno As System.Windows.Forms.DataGridViewTextBoxColumn
        Dim ColumnSSFilename As System.Windows.Forms.DataGridViewTextBoxColumn
        Dim ColumnSSCommon As System.Windows.Forms.DataGridViewCheckBoxColumn
        Dim ColumnSSCW As System.Windows.Forms.DataGridViewCheckBoxColumn
        Dim ColumnSSCCW As System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.LabelSSPath = New System.Windows.Forms.Label()
        Me.TextBoxSSPath = New System.Windows.Forms.TextBox()
        Me.ButtonSSPath = New System.Windows.Forms.Button()
        Me.LabelSSSearchWord = New System.Windows.Forms.Label()
        Me.TextBoxSSSearch = New System.Windows.Forms.TextBox()
        Me.ButtonSSSearch = New System.Windows.Forms.Button()
        Me.DataGridViewSS = New System.Windows.Forms.DataGridView()
        ColumnSSModelno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        ColumnSSFilename = New System.Windows.Forms.DataGridViewTextBoxColumn()
        ColumnSSCommon = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        ColumnSSCW = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        ColumnSSCCW = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ButtonSSDelete = New System.Windows.Forms.Button()
        Me.LabelSSModelno = New System.Windows.Forms.Label()
        Me.TextBoxSSModelno = New System.Windows.Forms.TextBox()
        Me.LabelSSFilename = New System.Windows.Forms.Label()
        Me.TextBoxSSFilename = New System.Windows.Forms.TextBox()
        Me.CheckBoxSetDateTime = New System.Windows.Forms.CheckBox()
        Me.ButtonSSOK = New System.Windows.Forms.Button()
        CType(Me.DataGridViewSS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelSSPath
        '
        Me.LabelSSPath.AutoSize = True
        Me.LabelSSPath.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelSSPath.Location = New System.Drawing.Point(29, 24)
        Me.LabelSSPath.Name = "LabelSSPath"
        Me.LabelSSPath.Size = New System.Drawing.Size(43, 16)
        Me.LabelSSPath.TabIndex = 10
        Me.LabelSSPath.Text = "Path:"
        '
        'TextBoxSSPath
        '
        Me.TextBoxSSPath.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxSSPath.Location = New System.Drawing.Point(147, 20)
        Me.TextBoxSSPath.MaxLength = 500
        Me.TextBoxSSPath.Name = "TextBoxSSPath"
        Me.TextBoxSSPath.Size = New System.Drawing.Size(409, 28)
        Me.TextBoxSSPath.TabIndex = 0
        '
        'ButtonSSPath
        '
        Me.ButtonSSPath.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonSSPath.Location = New System.Drawing.Point(579, 20)
        Me.ButtonSSPath.Name = "ButtonSSPath"
        Me.ButtonSSPath.Size = New System.Drawing.Size(110, 27)
        Me.ButtonSSPath.TabIndex = 1
        Me.ButtonSSPath.Text = "Select"
        Me.ButtonSSPath.UseVisualStyleBackColor = True
        '
        'LabelSSSearchWord
        '
        Me.LabelSSSearchWord.AutoSize = True
        Me.LabelSSSearchWord.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelSSSearchWord.Location = New System.Drawing.Point(29, 70)
        Me.LabelSSSearchWord.Name = "LabelSSSearchWord"
        Me.LabelSSSearchWord.Size = New System.Drawing.Size(98, 16)
        Me.LabelSSSearchWord.TabIndex = 11
        Me.LabelSSSearchWord.Text = "Search Word:"
        '
        'TextBoxSSSearch
        '
        Me.TextBoxSSSearch.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxSSSearch.Location = New System.Drawing.Point(147, 63)
        Me.TextBoxSSSearch.MaxLength = 50
        Me.TextBoxSSSearch.Name = "TextBoxSSSearch"
        Me.TextBoxSSSearch.Size = New System.Drawing.Size(409, 28)
        Me.TextBoxSSSearch.TabIndex = 2
        '
        'ButtonSSSearch
        '
        Me.ButtonSSSearch.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonSSSearch.Location = New System.Drawing.Point(579, 63)
        Me.ButtonSSSearch.Name = "ButtonSSSearch"
        Me.ButtonSSSearch.Size = New System.Drawing.Size(110, 27)
        Me.ButtonSSSearch.TabIndex = 3
        Me.ButtonSSSearch.Text = "Search"
        Me.ButtonSSSearch.UseVisualStyleBackColor = True
        '
        'DataGridViewSS
        '
        Me.DataGridViewSS.AllowUserToAddRows = False
        Me.DataGridViewSS.AllowUserToDeleteRows = False
        Me.DataGridViewSS.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewSS.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {ColumnSSModelno, ColumnSSFilename, ColumnSSCommon, ColumnSSCW, ColumnSSCCW})
        Me.DataGridViewSS.Location = New System.Drawing.Point(32, 105)
        Me.DataGridViewSS.Name = "DataGridViewSS"
        Me.DataGridViewSS.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToFirstHeader
        Me.DataGridViewSS.RowTemplate.Height = 21
        Me.DataGridViewSS.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewSS.Size = New System.Drawing.Size(657, 170)
        Me.DataGridViewSS.TabIndex = 4
        '
        'ColumnSSModelno
        '
        ColumnSSModelno.HeaderText = "Model No."
        ColumnSSModelno.Name = "ColumnSSModelno"
        ColumnSSModelno.ReadOnly = True
        ColumnSSModelno.Width = 200
        '
        'ColumnSSFilename
        '
        ColumnSSFilename.HeaderText = "File Name"
        ColumnSSFilename.Name = "ColumnSSFilename"
        ColumnSSFilename.ReadOnly = True
        ColumnSSFilename.Width = 413
        '
        'ColumnSSCommon
        '
        ColumnSSCommon.HeaderText = "Common"
        ColumnSSCommon.Name = "ColumnSSCommon"
        ColumnSSCommon.Visible = False
        '
        'ColumnSSCW
        '
        ColumnSSCW.HeaderText = "Fwd"
        ColumnSSCW.Name = "ColumnSSCW"
        ColumnSSCW.Visible = False
        '
        'ColumnSSCCW
        '
        ColumnSSCCW.HeaderText = "Rev"
        ColumnSSCCW.Name = "ColumnSSCCW"
        ColumnSSCCW.Visible = False
        '
        'ButtonSSDelete
        '
        Me.ButtonSSDelete.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonSSDelete.Location = New System.Drawing.Point(579, 287)
        Me.ButtonSSDelete.Name = "ButtonSSDelete"
        Me.ButtonSSDelete.Size = New System.Drawing.Size(110, 27)
        Me.ButtonSSDelete.TabIndex = 5
        Me.ButtonSSDelete.Text = "Delete"
        Me.ButtonSSDelete.UseVisualStyleBackColor = True
        '
        'LabelSSModelno
        '
        Me.LabelSSModelno.AutoSize = True
        Me.LabelSSModelno.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelSSModelno.Location = New System.Drawing.Point(29, 293)
        Me.LabelSSModelno.Name = "LabelSSModelno"
        Me.LabelSSModelno.Size = New System.Drawing.Size(82, 16)
        Me.LabelSSModelno.TabIndex = 12
        Me.LabelSSModelno.Text = "Model No.:"
        '
        'TextBoxSSModelno
        '
        Me.TextBoxSSModelno.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxSSModelno.Location = New System.Drawing.Point(147, 287)
        Me.TextBoxSSModelno.Name = "TextBoxSSModelno"
        Me.TextBoxSSModelno.ReadOnly = True
        Me.TextBoxSSModelno.Size = New System.Drawing.Size(409, 28)
        Me.TextBoxSSModelno.TabIndex = 6
        Me.TextBoxSSModelno.TabStop = False
        '
        'LabelSSFilename
        '
        Me.LabelSSFilename.AutoSize = True
        Me.LabelSSFilename.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelSSFilename.Location = New System.Drawing.Point(29, 335)
        Me.LabelSSFilename.Name = "LabelSSFilename"
        Me.LabelSSFilename.Size = New System.Drawing.Size(78, 16)
        Me.LabelSSFilename.TabIndex = 13
        Me.LabelSSFilename.Text = "File name:"
        '
        'TextBoxSSFilename
        '
        Me.TextBoxSSFilename.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxSSFilename.Location = New System.Drawing.Point(147, 329)
        Me.TextBoxSSFilename.MaxLength = 200
        Me.TextBoxSSFilename.Name = "TextBoxSSFilename"
        Me.TextBoxSSFilename.Size = New System.Drawing.Size(409, 28)
        Me.TextBoxSSFilename.TabIndex = 7
        '
        'CheckBoxSetDateTime
        '
        Me.CheckBoxSetDateTime.AutoSize = True
        Me.CheckBoxSetDateTime.Checked = True
        Me.CheckBoxSetDateTime.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxSetDateTime.Location = New System.Drawing.Point(601, 331)
        Me.CheckBoxSetDateTime.Name = "CheckBoxSetDateTime"
        Me.CheckBoxSetDateTime.Size = New System.Drawing.Size(100, 16)
        Me.CheckBoxSetDateTime.TabIndex = 8
        Me.CheckBoxSetDateTime.Text = "Set Date/Time"
        Me.CheckBoxSetDateTime.UseVisualStyleBackColor = True
        '
        'ButtonSSOK
        '
        Me.ButtonSSOK.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonSSOK.Location = New System.Drawing.Point(579, 375)
        Me.ButtonSSOK.Name = "ButtonSSOK"
        Me.ButtonSSOK.Size = New System.Drawing.Size(110, 27)
        Me.ButtonSSOK.TabIndex = 9
        Me.ButtonSSOK.Text = "OK"
        Me.ButtonSSOK.UseVisualStyleBackColor = True
        '
        'SaveSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(724, 420)
        Me.Controls.Add(Me.ButtonSSOK)
        Me.Controls.Add(Me.CheckBoxSetDateTime)
        Me.Controls.Add(Me.TextBoxSSFilename)
        Me.Controls.Add(Me.LabelSSFilename)
        Me.Controls.Add(Me.TextBoxSSModelno)
        Me.Controls.Add(Me.LabelSSModelno)
        Me.Controls.Add(Me.ButtonSSDelete)
        Me.Controls.Add(Me.DataGridViewSS)
        Me.Controls.Add(Me.ButtonSSSearch)
        Me.Controls.Add(Me.TextBoxSSSearch)
        Me.Controls.Add(Me.LabelSSSearchWord)
        Me.Controls.Add(Me.ButtonSSPath)
        Me.Controls.Add(Me.TextBoxSSPath)
        Me.Controls.Add(Me.LabelSSPath)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SaveSetting"
        Me.Text = "Saving the settings"
        CType(Me.DataGridViewSS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
