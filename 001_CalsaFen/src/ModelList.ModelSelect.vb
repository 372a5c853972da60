' Handles the Select button of the model list dialog. It checks that the folder exists and that
' exactly one grid row is chosen, builds a file path from the folder text box and the row's second
' cell, and passes that path to SetToolData. When G_iErrorFlg is still zero afterwards, it enables
' the gear ratio, retrigger, save and write controls on RalsanexForm. It then copies each of the
' seven clockwise and seven counterclockwise phase conditions, as RalsanexForm's combo boxes and
' numeric controls show them after that call, into the form's angle, time and current buffers, and
' clears the fourteen speed-change flags. The dialog closes itself at the end unless an input
' check exits early. Option Compare Text affects only VB operators such as = and Like; the
' String.Equals and CompareTo calls below keep their own .NET rules.
Option Compare Text

Partial Public Class ModelList
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The Model Select Button Click Event Procedure
    ''' </summary>
    Private Sub ButtonMLSelect_Click(sender As System.Object, e As System.EventArgs) Handles ButtonMLSelect.Click
        ' The folder text is captured once here and later joined with the file name; the existence
        ' check below reads the text box directly, which holds the same value during this handler.
        Dim strFolderPath As String = TextBoxMLPath.Text
        Dim strCreatFilePath As String = String.Empty
        Dim strCreatFileName As String = String.Empty
        Dim i As Integer = 0
        Dim iStep As Integer = 0
        Dim iRes As Integer = 0
        Dim iSelCnt As Integer = 0
        ' The CommonLib instance is used only for logging, both for the missing-folder case and in
        ' the exception handler.
        Dim objCmnb As CommonLib = New CommonLib
        Dim strModelNo As String = String.Empty
        Dim strStr As String = String.Empty
        Dim strStrPurpose As String = String.Empty
        ' Everything up to the phase copying runs inside this Try. Any exception, for example
        ' Convert.ToInt32 overflowing on a Decimal outside the Int32 range, is routed to the same
        ' read-error message as a failed load and still reaches Me.Close.
        Try
            'フォルダ先の存在チェック
            iSelCnt = DataGridViewML.SelectedRows.Count
            'フォルダが存在しないとき
            If System.IO.Directory.Exists(TextBoxMLPath.Text) = False Then
                ' A missing folder reuses the file-read error message rather than a
                ' folder-specific one, so the user sees the same text as for a failed load.
                MessageBox.Show(My.Resources.MSG_ERR_INI_FILE_READ, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                ' Logs the method name, the folder text and the literal "Not Exists". Exit Sub
                ' then returns before Me.Close, so the dialog stays open and the path can be
                ' corrected.
                objCmnb.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod.Name, TextBoxMLPath.Text, "Not Exists")
                Exit Sub
            End If
            '未選択
            iSelCnt = DataGridViewML.SelectedRows.Count
            ' With nothing selected the handler returns silently, with no message and no close,
            ' leaving the dialog open.
            If iSelCnt = 0 Then
                Exit Sub
            End If
            '複数選択
            If iSelCnt > 1 Then
                ' More than one selected row is rejected with a message. The dialog stays open so
                ' the user can narrow the selection to one row.
                MessageBox.Show(My.Resources.MSG_ERR_FILE_MULTI_SELECT, _
                       My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                ' Exiting here also skips Me.Close, like every early exit before the load.
                Exit Sub
            End If
            '単品モデルチェック
            If String.IsNullOrEmpty(RalsanexForm.TextBoxModel.Text) = False Then
                '選択された行からModel Noを取得
                strModelNo = CType(DataGridViewML.CurrentRow.Cells(0).Value, String)
                ' The model number is read from cell 0 of CurrentRow, not from SelectedRows.
                ' CompareTo returns 0 only when the strings compare equal under the current
                ' culture, case-sensitively. An empty cell gives Nothing, and any non-null string
                ' compares greater than Nothing, so an empty model cell always raises the
                ' confirmation.
                If RalsanexForm.TextBoxModel.Text.CompareTo(strModelNo) <> 0 Then
                    '再選択要求
                    If MessageBox.Show(My.Resources.MSG_CONFIRM_MODEL_NO_NO_MUTCH, My.Resources.MSG_TITLE, MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
                        ' Answering No abandons the load and keeps the dialog open. Yes continues
                        ' with the chosen file even though its model number differs from the one
                        ' on the main form.
                        Exit Sub
                    End If
                End If
            End If

            '選択された行からファイル名を取得
            strCreatFileName = CType(DataGridViewML.CurrentRow.Cells(1).Value, String)
            ' VB string literals have no escapes, so "\\" inserts two backslashes. For example,
            ' folder C:\Models and file A.ini give C:\Models\\A.ini.
            strCreatFilePath = strFolderPath & "\\" & strCreatFileName
            'シンク設定の取得
            Call SetToolData(strCreatFilePath, 1, 1, 1)

            '保存されたTool設定を読込み失敗時
            If G_iErrorFlg <> 0 Then
                ' After SetToolData, a nonzero G_iErrorFlg is treated as a failed read. The flag
                ' is reset to 0 here so the next load does not see a stale failure. Nothing is
                ' copied into the buffers on this path.
                MessageBox.Show(My.Resources.MSG_ERR_INI_FILE_READ, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                G_iErrorFlg = 0
            Else
                'ギアレシオ, Retriggerの変更を有効化
                RalsanexForm.NumericUpDownGearRationUser.Enabled = True
                ' These controls are enabled only on the success path, so after a failed read they
                ' keep whatever enabled state they already had.
                RalsanexForm.NumericUpDownRetriggerDelay.Enabled = True
                RalsanexForm.NumericUpDownRetriggerDelayNOK.Enabled = True
                RalsanexForm.ButtonSavesettings.Enabled = True
                RalsanexForm.ButtonWritesettings.Enabled = True

                'シンク設定の時計回り項目開始
                'Local Variableに保持
                If RalsanexForm.ComboBoxCW1stCondition.Text.Equals(RalsanexForm.LIST_ITEM_ANGLE) Then
                    ' Each phase keeps exactly one meaningful value across the three buffers: the
                    ' slot of the chosen kind gets the control's value, and the other two get -1.
                    ' Convert.ToInt32 on a Decimal rounds half to even, so 12.5 becomes 12 and
                    ' 13.5 becomes 14.
                    RalsanexForm.G_CWAngleBuf.i1stAngle = System.Convert.ToInt32(RalsanexForm.NumericUpDownCW1stCondition.Value)
                    RalsanexForm.G_CWTimeBuf.d1stTime = -1
                    RalsanexForm.G_CWCurrentBuf.d1stCurrent = -1
                ElseIf RalsanexForm.ComboBoxCW1stCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                    ' Time is read from the same numeric control as angle but kept as a Double, so
                    ' fractions survive. For example, 1.5 is stored as 1.5, and the angle and
                    ' current slots become -1.
                    RalsanexForm.G_CWTimeBuf.d1stTime = System.Convert.ToDouble(RalsanexForm.NumericUpDownCW1stCondition.Value)
                    RalsanexForm.G_CWAngleBuf.i1stAngle = -1
                    RalsanexForm.G_CWCurrentBuf.d1stCurrent = -1
                ElseIf RalsanexForm.ComboBoxCW1stCondition.Text.Equals(RalsanexForm.LIST_ITEM_OVER_CURRENT) Or _
                    RalsanexForm.ComboBoxCW1stCondition.Text.Equals(RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
                    ' Over-current and under-current share one current slot, and their value comes
                    ' from the second numeric control (Condition2). The buffer holds only the
                    ' number; whether it is over or under is known only from the combo text.
                    RalsanexForm.G_CWCurrentBuf.d1stCurrent = System.Convert.ToDouble(RalsanexForm.NumericUpDownCW1stCondition2.Value)
                    RalsanexForm.G_CWAngleBuf.i1stAngle = -1
                    RalsanexForm.G_CWTimeBuf.d1stTime = -1
                Else
                    ' Any other combo text, including an empty one, marks the phase as having no
                    ' condition by setting all three slots to -1.
                    RalsanexForm.G_CWAngleBuf.i1stAngle = -1
                    RalsanexForm.G_CWTimeBuf.d1stTime = -1
                    RalsanexForm.G_CWCurrentBuf.d1stCurrent = -1
                End If

                ' Phase 2 follows the phase 1 scheme exactly, writing the i2nd/d2nd slots from its
                ' own combo and numeric controls.
                If RalsanexForm.ComboBoxCW2ndCondition.Text.Equals(RalsanexForm.LIST_ITEM_ANGLE) Then
                    RalsanexForm.G_CWAngleBuf.i2ndAngle = System.Convert.ToInt32(RalsanexForm.NumericUpDownCW2ndCondition.Value)
                    RalsanexForm.G_CWTimeBuf.d2ndTime = -1
                    RalsanexForm.G_CWCurrentBuf.d2ndCurrent = -1
                ElseIf RalsanexForm.ComboBoxCW2ndCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                    RalsanexForm.G_CWTimeBuf.d2ndTime = System.Convert.ToDouble(RalsanexForm.NumericUpDownCW2ndCondition.Value)
                    RalsanexForm.G_CWAngleBuf.i2ndAngle = -1
                    RalsanexForm.G_CWCurrentBuf.d2ndCurrent = -1
                ElseIf RalsanexForm.ComboBoxCW2ndCondition.Text.Equals(RalsanexForm.LIST_ITEM_OVER_CURRENT) Or _
                    RalsanexForm.ComboBoxCW2ndCondition.Text.Equals(RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
                    RalsanexForm.G_CWCurrentBuf.d2ndCurrent = System.Convert.ToDouble(RalsanexForm.NumericUpDownCW2ndCondition2.Value)
                    RalsanexForm.G_CWAngleBuf.i2ndAngle = -1
                    RalsanexForm.G_CWTimeBuf.d2ndTime = -1
                Else
                    RalsanexForm.G_CWAngleBuf.i2ndAngle = -1
                    RalsanexForm.G_CWTimeBuf.d2ndTime = -1
                    RalsanexForm.G_CWCurrentBuf.d2ndCurrent = -1
                End If

                ' Phase 3 repeats the same selection. Angle is rounded to Int32, time is taken
                ' from the first numeric control, and current from the Condition2 control.
                If RalsanexForm.ComboBoxCW3rdCondition.Text.Equals(RalsanexForm.LIST_ITEM_ANGLE) Then
                    RalsanexForm.G_CWAngleBuf.i3rdAngle = System.Convert.ToInt32(RalsanexForm.NumericUpDownCW3rdCondition.Value)
                    RalsanexForm.G_CWTimeBuf.d3rdTime = -1
                    RalsanexForm.G_CWCurrentBuf.d3rdCurrent = -1
                ElseIf RalsanexForm.ComboBoxCW3rdCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                    RalsanexForm.G_CWTimeBuf.d3rdTime = System.Convert.ToDouble(RalsanexForm.NumericUpDownCW3rdCondition.Value)
                    RalsanexForm.G_CWAngleBuf.i3rdAngle = -1
                    RalsanexForm.G_CWCurrentBuf.d3rdCurrent = -1
                ElseIf RalsanexForm.ComboBoxCW3rdCondition.Text.Equals(RalsanexForm.LIST_ITEM_OVER_CURRENT) Or _
                    RalsanexForm.ComboBoxCW3rdCondition.Text.Equals(RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
                    RalsanexForm.G_CWCurrentBuf.d3rdCurrent = System.Convert.ToDouble(RalsanexForm.NumericUpDownCW3rdCondition2.Value)
                    RalsanexForm.G_CWAngleBuf.i3rdAngle = -1
                    RalsanexForm.G_CWTimeBuf.d3rdTime = -1
                Else
                    RalsanexForm.G_CWAngleBuf.i3rdAngle = -1
                    RalsanexForm.G_CWTimeBuf.d3rdTime = -1
                    RalsanexForm.G_CWCurrentBuf.d3rdCurrent = -1
                End If

                ' Phase 4 applies the same per-phase rule: one slot holds the value and the two
                ' unused kinds hold -1.
                If RalsanexForm.ComboBoxCW4thCondition.Text.Equals(RalsanexForm.LIST_ITEM_ANGLE) Then
                    RalsanexForm.G_CWAngleBuf.i4thAngle = System.Convert.ToInt32(RalsanexForm.NumericUpDownCW4thCondition.Value)
                    RalsanexForm.G_CWTimeBuf.d4thTime = -1
                    RalsanexForm.G_CWCurrentBuf.d4thCurrent = -1
                ElseIf RalsanexForm.ComboBoxCW4thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                    RalsanexForm.G_CWTimeBuf.d4thTime = System.Convert.ToDouble(RalsanexForm.NumericUpDownCW4thCondition.Value)
                    RalsanexForm.G_CWAngleBuf.i4thAngle = -1
                    RalsanexForm.G_CWCurrentBuf.d4thCurrent = -1
                ElseIf RalsanexForm.ComboBoxCW4thCondition.Text.Equals(RalsanexForm.LIST_ITEM_OVER_CURRENT) Or _
                    RalsanexForm.ComboBoxCW4thCondition.Text.Equals(RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
                    RalsanexForm.G_CWCurrentBuf.d4thCurrent = System.Convert.ToDouble(RalsanexForm.NumericUpDownCW4thCondition2.Value)
                    RalsanexForm.G_CWAngleBuf.i4thAngle = -1
                    RalsanexForm.G_CWTimeBuf.d4thTime = -1
                Else
                    RalsanexForm.G_CWAngleBuf.i4thAngle = -1
                    RalsanexForm.G_CWTimeBuf.d4thTime = -1
                    RalsanexForm.G_CWCurrentBuf.d4thCurrent = -1
                End If

                ' Phase 5 uses the same mapping. When adding a condition kind, each of the
                ' fourteen phase blocks must be extended in the same way.
                If RalsanexForm.ComboBoxCW5thCondition.Text.Equals(RalsanexForm.LIST_ITEM_ANGLE) Then
                    RalsanexForm.G_CWAngleBuf.i5thAngle = System.Convert.ToInt32(RalsanexForm.NumericUpDownCW5thCondition.Value)
                    RalsanexForm.G_CWTimeBuf.d5thTime = -1
                    RalsanexForm.G_CWCurrentBuf.d5thCurrent = -1
                ElseIf RalsanexForm.ComboBoxCW5thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                    RalsanexForm.G_CWTimeBuf.d5thTime = System.Convert.ToDouble(RalsanexForm.NumericUpDownCW5thCondition.Value)
                    RalsanexForm.G_CWAngleBuf.i5thAngle = -1
                    RalsanexForm.G_CWCurrentBuf.d5thCurrent = -1
                ElseIf RalsanexForm.ComboBoxCW5thCondition.Text.Equals(RalsanexForm.LIST_ITEM_OVER_CURRENT) Or _
                    RalsanexForm.ComboBoxCW5thCondition.Text.Equals(RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
                    RalsanexForm.G_CWCurrentBuf.d5thCurrent = System.Convert.ToDouble(RalsanexForm.NumericUpDownCW5thCondition2.Value)
                    RalsanexForm.G_CWAngleBuf.i5thAngle = -1
                    RalsanexForm.G_CWTimeBuf.d5thTime = -1
                Else
                    RalsanexForm.G_CWAngleBuf.i5thAngle = -1
                    RalsanexForm.G_CWTimeBuf.d5thTime = -1
                    RalsanexForm.G_CWCurrentBuf.d5thCurrent = -1
                End If

                ' Phase 6 follows the same pattern with the 6th-phase controls and buffer fields.
                If RalsanexForm.ComboBoxCW6thCondition.Text.Equals(RalsanexForm.LIST_ITEM_ANGLE) Then
                    RalsanexForm.G_CWAngleBuf.i6thAngle = System.Convert.ToInt32(RalsanexForm.NumericUpDownCW6thCondition.Value)
                    RalsanexForm.G_CWTimeBuf.d6thTime = -1
                    RalsanexForm.G_CWCurrentBuf.d6thCurrent = -1
                ElseIf RalsanexForm.ComboBoxCW6thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                    RalsanexForm.G_CWTimeBuf.d6thTime = System.Convert.ToDouble(RalsanexForm.NumericUpDownCW6thCondition.Value)
                    RalsanexForm.G_CWAngleBuf.i6thAngle = -1
                    RalsanexForm.G_CWCurrentBuf.d6thCurrent = -1
                ElseIf RalsanexForm.ComboBoxCW6thCondition.Text.Equals(RalsanexForm.LIST_ITEM_OVER_CURRENT) Or _
                    RalsanexForm.ComboBoxCW6thCondition.Text.Equals(RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
                    RalsanexForm.G_CWCurrentBuf.d6thCurrent = System.Convert.ToDouble(RalsanexForm.NumericUpDownCW6thCondition2.Value)
                    RalsanexForm.G_CWAngleBuf.i6thAngle = -1
                    RalsanexForm.G_CWTimeBuf.d6thTime = -1
                Else
                    RalsanexForm.G_CWAngleBuf.i6thAngle = -1
                    RalsanexForm.G_CWTimeBuf.d6thTime = -1
                    RalsanexForm.G_CWCurrentBuf.d6thCurrent = -1
                End If

                ' Phase 7 is the last clockwise phase copied, and the same three-way selection
                ' plus fallback applies.
                If RalsanexForm.ComboBoxCW7thCondition.Text.Equals(RalsanexForm.LIST_ITEM_ANGLE) Then
                    RalsanexForm.G_CWAngleBuf.i7thAngle = System.Convert.ToInt32(RalsanexForm.NumericUpDownCW7thCondition.Value)
                    RalsanexForm.G_CWTimeBuf.d7thTime = -1
                    RalsanexForm.G_CWCurrentBuf.d7thCurrent = -1
                ElseIf RalsanexForm.ComboBoxCW7thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                    RalsanexForm.G_CWTimeBuf.d7thTime = System.Convert.ToDouble(RalsanexForm.NumericUpDownCW7thCondition.Value)
                    RalsanexForm.G_CWAngleBuf.i7thAngle = -1
                    RalsanexForm.G_CWCurrentBuf.d7thCurrent = -1
                ElseIf RalsanexForm.ComboBoxCW7thCondition.Text.Equals(RalsanexForm.LIST_ITEM_OVER_CURRENT) Or _
                    RalsanexForm.ComboBoxCW7thCondition.Text.Equals(RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
                    RalsanexForm.G_CWCurrentBuf.d7thCurrent = System.Convert.ToDouble(RalsanexForm.NumericUpDownCW7thCondition2.Value)
                    RalsanexForm.G_CWAngleBuf.i7thAngle = -1
                    RalsanexForm.G_CWTimeBuf.d7thTime = -1
                Else
                    RalsanexForm.G_CWAngleBuf.i7thAngle = -1
                    RalsanexForm.G_CWTimeBuf.d7thTime = -1
                    RalsanexForm.G_CWCurrentBuf.d7thCurrent = -1
                End If

                'シンク設定の時計回り項目終了
                'シンク設定の反時計回り項目開始
                RalsanexForm.G_bCW1stSpeedChange = False
                ' All seven clockwise speed-change flags are cleared unconditionally, so the first
                ' through seventh phase flags start False after every successful load.
                RalsanexForm.G_bCW2ndSpeedChange = False
                RalsanexForm.G_bCW3rdSpeedChange = False
                RalsanexForm.G_bCW4thSpeedChange = False
                RalsanexForm.G_bCW5thSpeedChange = False
                RalsanexForm.G_bCW6thSpeedChange = False
                RalsanexForm.G_bCW7thSpeedChange = False

                ' Counterclockwise phases use the same rule as the clockwise ones but write to the
                ' G_CCW buffers from the CCW combo boxes and numeric controls. As before, the
                ' unused kinds are set to -1 and an unrecognised combo text sets all three to -1.
                If RalsanexForm.ComboBoxCCW1stCondition.Text.Equals(RalsanexForm.LIST_ITEM_ANGLE) Then
                    RalsanexForm.G_CCWAngleBuf.i1stAngle = System.Convert.ToInt32(RalsanexForm.NumericUpDownCCW1stCondition.Value)
                    RalsanexForm.G_CCWTimeBuf.d1stTime = -1
                    RalsanexForm.G_CCWCurrentBuf.d1stCurrent = -1
                ElseIf RalsanexForm.ComboBoxCCW1stCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                    RalsanexForm.G_CCWTimeBuf.d1stTime = System.Convert.ToDouble(RalsanexForm.NumericUpDownCCW1stCondition.Value)
                    RalsanexForm.G_CCWAngleBuf.i1stAngle = -1
                    RalsanexForm.G_CCWCurrentBuf.d1stCurrent = -1
                ElseIf RalsanexForm.ComboBoxCCW1stCondition.Text.Equals(RalsanexForm.LIST_ITEM_OVER_CURRENT) Or _
                    RalsanexForm.ComboBoxCCW1stCondition.Text.Equals(RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
                    RalsanexForm.G_CCWCurrentBuf.d1stCurrent = System.Convert.ToDouble(RalsanexForm.NumericUpDownCCW1stCondition2.Value)
                    RalsanexForm.G_CCWAngleBuf.i1stAngle = -1
                    RalsanexForm.G_CCWTimeBuf.d1stTime = -1
                Else
                    RalsanexForm.G_CCWAngleBuf.i1stAngle = -1
                    RalsanexForm.G_CCWTimeBuf.d1stTime = -1
                    RalsanexForm.G_CCWCurrentBuf.d1stCurrent = -1
                End If

                ' CCW phase 2 uses the same three-way selection. Angle is rounded half to even,
                ' and time and current are kept as Double.
                If RalsanexForm.ComboBoxCCW2ndCondition.Text.Equals(RalsanexForm.LIST_ITEM_ANGLE) Then
                    RalsanexForm.G_CCWAngleBuf.i2ndAngle = System.Convert.ToInt32(RalsanexForm.NumericUpDownCCW2ndCondition.Value)
                    RalsanexForm.G_CCWTimeBuf.d2ndTime = -1
                    RalsanexForm.G_CCWCurrentBuf.d2ndCurrent = -1
                ElseIf RalsanexForm.ComboBoxCCW2ndCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                    RalsanexForm.G_CCWTimeBuf.d2ndTime = System.Convert.ToDouble(RalsanexForm.NumericUpDownCCW2ndCondition.Value)
                    RalsanexForm.G_CCWAngleBuf.i2ndAngle = -1
                    RalsanexForm.G_CCWCurrentBuf.d2ndCurrent = -1
                ElseIf RalsanexForm.ComboBoxCCW2ndCondition.Text.Equals(RalsanexForm.LIST_ITEM_OVER_CURRENT) Or _
                    RalsanexForm.ComboBoxCCW2ndCondition.Text.Equals(RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
                    RalsanexForm.G_CCWCurrentBuf.d2ndCurrent = System.Convert.ToDouble(RalsanexForm.NumericUpDownCCW2ndCondition2.Value)
                    RalsanexForm.G_CCWAngleBuf.i2ndAngle = -1
                    RalsanexForm.G_CCWTimeBuf.d2ndTime = -1
                Else
                    RalsanexForm.G_CCWAngleBuf.i2ndAngle = -1
                    RalsanexForm.G_CCWTimeBuf.d2ndTime = -1
                    RalsanexForm.G_CCWCurrentBuf.d2ndCurrent = -1
                End If

                ' CCW phase 3 follows the same mapping, with current again read from the
                ' Condition2 control.
                If RalsanexForm.ComboBoxCCW3rdCondition.Text.Equals(RalsanexForm.LIST_ITEM_ANGLE) Then
                    RalsanexForm.G_CCWAngleBuf.i3rdAngle = System.Convert.ToInt32(RalsanexForm.NumericUpDownCCW3rdCondition.Value)
                    RalsanexForm.G_CCWTimeBuf.d3rdTime = -1
                    RalsanexForm.G_CCWCurrentBuf.d3rdCurrent = -1
                ElseIf RalsanexForm.ComboBoxCCW3rdCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                    RalsanexForm.G_CCWTimeBuf.d3rdTime = System.Convert.ToDouble(RalsanexForm.NumericUpDownCCW3rdCondition.Value)
                    RalsanexForm.G_CCWAngleBuf.i3rdAngle = -1
                    RalsanexForm.G_CCWCurrentBuf.d3rdCurrent = -1
                ElseIf RalsanexForm.ComboBoxCCW3rdCondition.Text.Equals(RalsanexForm.LIST_ITEM_OVER_CURRENT) Or _
                    RalsanexForm.ComboBoxCCW3rdCondition.Text.Equals(RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
                    RalsanexForm.G_CCWCurrentBuf.d3rdCurrent = System.Convert.ToDouble(RalsanexForm.NumericUpDownCCW3rdCondition2.Value)
                    RalsanexForm.G_CCWAngleBuf.i3rdAngle = -1
                    RalsanexForm.G_CCWTimeBuf.d3rdTime = -1
                Else
                    RalsanexForm.G_CCWAngleBuf.i3rdAngle = -1
                    RalsanexForm.G_CCWTimeBuf.d3rdTime = -1
                    RalsanexForm.G_CCWCurrentBuf.d3rdCurrent = -1
                End If

                ' CCW phase 4 leaves exactly one slot meaningful, or none when the combo text
                ' matches no known kind.
                If RalsanexForm.ComboBoxCCW4thCondition.Text.Equals(RalsanexForm.LIST_ITEM_ANGLE) Then
                    RalsanexForm.G_CCWAngleBuf.i4thAngle = System.Convert.ToInt32(RalsanexForm.NumericUpDownCCW4thCondition.Value)
                    RalsanexForm.G_CCWTimeBuf.d4thTime = -1
                    RalsanexForm.G_CCWCurrentBuf.d4thCurrent = -1
                ElseIf RalsanexForm.ComboBoxCCW4thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                    RalsanexForm.G_CCWTimeBuf.d4thTime = System.Convert.ToDouble(RalsanexForm.NumericUpDownCCW4thCondition.Value)
                    RalsanexForm.G_CCWAngleBuf.i4thAngle = -1
                    RalsanexForm.G_CCWCurrentBuf.d4thCurrent = -1
                ElseIf RalsanexForm.ComboBoxCCW4thCondition.Text.Equals(RalsanexForm.LIST_ITEM_OVER_CURRENT) Or _
                    RalsanexForm.ComboBoxCCW4thCondition.Text.Equals(RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
                    RalsanexForm.G_CCWCurrentBuf.d4thCurrent = System.Convert.ToDouble(RalsanexForm.NumericUpDownCCW4thCondition2.Value)
                    RalsanexForm.G_CCWAngleBuf.i4thAngle = -1
                    RalsanexForm.G_CCWTimeBuf.d4thTime = -1
                Else
                    RalsanexForm.G_CCWAngleBuf.i4thAngle = -1
                    RalsanexForm.G_CCWTimeBuf.d4thTime = -1
                    RalsanexForm.G_CCWCurrentBuf.d4thCurrent = -1
                End If

                ' CCW phase 5 repeats the pattern with the 5th-phase CCW controls.
                If RalsanexForm.ComboBoxCCW5thCondition.Text.Equals(RalsanexForm.LIST_ITEM_ANGLE) Then
                    RalsanexForm.G_CCWAngleBuf.i5thAngle = System.Convert.ToInt32(RalsanexForm.NumericUpDownCCW5thCondition.Value)
                    RalsanexForm.G_CCWTimeBuf.d5thTime = -1
                    RalsanexForm.G_CCWCurrentBuf.d5thCurrent = -1
                ElseIf RalsanexForm.ComboBoxCCW5thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                    RalsanexForm.G_CCWTimeBuf.d5thTime = System.Convert.ToDouble(RalsanexForm.NumericUpDownCCW5thCondition.Value)
                    RalsanexForm.G_CCWAngleBuf.i5thAngle = -1
                    RalsanexForm.G_CCWCurrentBuf.d5thCurrent = -1
                ElseIf RalsanexForm.ComboBoxCCW5thCondition.Text.Equals(RalsanexForm.LIST_ITEM_OVER_CURRENT) Or _
                    RalsanexForm.ComboBoxCCW5thCondition.Text.Equals(RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
                    RalsanexForm.G_CCWCurrentBuf.d5thCurrent = System.Convert.ToDouble(RalsanexForm.NumericUpDownCCW5thCondition2.Value)
                    RalsanexForm.G_CCWAngleBuf.i5thAngle = -1
                    RalsanexForm.G_CCWTimeBuf.d5thTime = -1
                Else
                    RalsanexForm.G_CCWAngleBuf.i5thAngle = -1
                    RalsanexForm.G_CCWTimeBuf.d5thTime = -1
                    RalsanexForm.G_CCWCurrentBuf.d5thCurrent = -1
                End If

                ' CCW phase 6 uses the same per-phase assignment as every other phase.
                If RalsanexForm.ComboBoxCCW6thCondition.Text.Equals(RalsanexForm.LIST_ITEM_ANGLE) Then
                    RalsanexForm.G_CCWAngleBuf.i6thAngle = System.Convert.ToInt32(RalsanexForm.NumericUpDownCCW6thCondition.Value)
                    RalsanexForm.G_CCWTimeBuf.d6thTime = -1
                    RalsanexForm.G_CCWCurrentBuf.d6thCurrent = -1
                ElseIf RalsanexForm.ComboBoxCCW6thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                    RalsanexForm.G_CCWTimeBuf.d6thTime = System.Convert.ToDouble(RalsanexForm.NumericUpDownCCW6thCondition.Value)
                    RalsanexForm.G_CCWAngleBuf.i6thAngle = -1
                    RalsanexForm.G_CCWCurrentBuf.d6thCurrent = -1
                ElseIf RalsanexForm.ComboBoxCCW6thCondition.Text.Equals(RalsanexForm.LIST_ITEM_OVER_CURRENT) Or _
                    RalsanexForm.ComboBoxCCW6thCondition.Text.Equals(RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
                    RalsanexForm.G_CCWCurrentBuf.d6thCurrent = System.Convert.ToDouble(RalsanexForm.NumericUpDownCCW6thCondition2.Value)
                    RalsanexForm.G_CCWAngleBuf.i6thAngle = -1
                    RalsanexForm.G_CCWTimeBuf.d6thTime = -1
                Else
                    RalsanexForm.G_CCWAngleBuf.i6thAngle = -1
                    RalsanexForm.G_CCWTimeBuf.d6thTime = -1
                    RalsanexForm.G_CCWCurrentBuf.d6thCurrent = -1
                End If

                ' CCW phase 7 is the last phase copied in either direction.
                If RalsanexForm.ComboBoxCCW7thCondition.Text.Equals(RalsanexForm.LIST_ITEM_ANGLE) Then
                    RalsanexForm.G_CCWAngleBuf.i7thAngle = System.Convert.ToInt32(RalsanexForm.NumericUpDownCCW7thCondition.Value)
                    RalsanexForm.G_CCWTimeBuf.d7thTime = -1
                    RalsanexForm.G_CCWCurrentBuf.d7thCurrent = -1
                ElseIf RalsanexForm.ComboBoxCCW7thCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                    RalsanexForm.G_CCWTimeBuf.d7thTime = System.Convert.ToDouble(RalsanexForm.NumericUpDownCCW7thCondition.Value)
                    RalsanexForm.G_CCWAngleBuf.i7thAngle = -1
                    RalsanexForm.G_CCWCurrentBuf.d7thCurrent = -1
                ElseIf RalsanexForm.ComboBoxCCW7thCondition.Text.Equals(RalsanexForm.LIST_ITEM_OVER_CURRENT) Or _
                    RalsanexForm.ComboBoxCCW7thCondition.Text.Equals(RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
                    RalsanexForm.G_CCWCurrentBuf.d7thCurrent = System.Convert.ToDouble(RalsanexForm.NumericUpDownCCW7thCondition2.Value)
                    RalsanexForm.G_CCWAngleBuf.i7thAngle = -1
                    RalsanexForm.G_CCWTimeBuf.d7thTime = -1
                Else
                    RalsanexForm.G_CCWAngleBuf.i7thAngle = -1
                    RalsanexForm.G_CCWTimeBuf.d7thTime = -1
                    RalsanexForm.G_CCWCurrentBuf.d7thCurrent = -1
                End If
                ' All seven counterclockwise speed-change flags are cleared unconditionally,
                ' matching the clockwise reset above.
                RalsanexForm.G_bCCW1stSpeedChange = False
                RalsanexForm.G_bCCW2ndSpeedChange = False
                RalsanexForm.G_bCCW3rdSpeedChange = False
                RalsanexForm.G_bCCW4thSpeedChange = False
                RalsanexForm.G_bCCW5thSpeedChange = False
                RalsanexForm.G_bCCW6thSpeedChange = False
                RalsanexForm.G_bCCW7thSpeedChange = False
                'シンク設定の反時計回り項目終了

                MessageBox.Show(My.Resources.MSG_INFO_FILE_READ_COMPLETE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                '単品モデルテキストボックスが空の時、選択されたModel Noを保持
                If String.IsNullOrEmpty(RalsanexForm.TextBoxModel.Text) Then
                    '選択された行からModel Noを取得
                    strModelNo = CType(DataGridViewML.CurrentRow.Cells(0).Value, String)
                    ' The selected model number is remembered only when the main form's model box
                    ' is empty and the load succeeded. When the box already has text,
                    ' G_strBeforeModelNo is left unchanged, even if the user accepted a different
                    ' model.
                    RalsanexForm.G_strBeforeModelNo = strModelNo
                End If
            End If
            'シンク設定最終段階チェック
            RalsanexForm.CheckBoxCWLastPhase()
            ' The clockwise and counterclockwise last-phase checks run after both a successful and
            ' a failed read. They are skipped only by the early exits and by an exception.
            RalsanexForm.CheckBoxCCWLastPhase()

            ' The dialog repaints just before it closes, so any earlier message boxes do not leave
            ' stale drawing behind.
            Me.Refresh()

        Catch ex As Exception
            ' 例外が発生した時の処理
            MessageBox.Show(My.Resources.MSG_ERR_INI_FILE_READ, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            ' 例外を記録する
            objCmnb.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message, String.Empty)
        End Try
        ' The dialog closes after a successful load, after a failed read, and after an exception
        ' caught above. Only the input checks that use Exit Sub leave it open.
        Me.Close()

    End Sub

End Class
