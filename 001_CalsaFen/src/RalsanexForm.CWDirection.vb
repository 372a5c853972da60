' Event handlers on the form that keep the counter-clockwise 6th and 7th stage number boxes and
' the clockwise 1st to 6th stage direction combos consistent, then ask the form to redraw through
' ViewPaintCCW or ViewPaintCW. Leave handlers normalize a box's entry before redrawing: blank or
' zero becomes the box's Minimum, and the 7th-stage angle boxes are also passed through
' ToRoundIncrement. Click handlers only redraw. Each CW direction combo, unless gSetComboBoxFlg is
' True, enables or disables its own stage's inputs and the next stage's combo, and forces the next
' combo to OFF when it is OFF itself. It then rebuilds the brake lists that sit between it and its
' neighbours. A brake list offers OFF when the two stages share a direction or the other stage is
' OFF, and is cut to ON alone when their CW/CCW directions differ. Each direction handler that
' gets past the flag check ends with CheckBoxCWLastPhase, after the chain has been changed.
Imports System.Math
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.Win32
Imports System.Windows.Forms

Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

    '20201201 CCW 6th-7th add
    Private Sub NumericUpDownCCW6thUnderAngle_Click(sender As Object, e As EventArgs) Handles NumericUpDownCCW6thUnderAngle.Click
        ' A click on the 6th-stage under-angle box only redraws the CCW view with its current
        ' value; nothing is normalized here.
        ViewPaintCCW()
    End Sub
    'number check 2020.12.09 CCW 6th over time
    Private Sub NumericUpDownCCW6thOverTime_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCCW6thOverTime.Leave
        ' An emptied box is given its Minimum as text so it never keeps a blank entry; Update
        ' makes the control redraw at once instead of waiting for the next paint cycle.
        If String.IsNullOrEmpty(NumericUpDownCCW6thOverTime.Text) Then
            NumericUpDownCCW6thOverTime.Text = NumericUpDownCCW6thOverTime.Minimum.ToString
            NumericUpDownCCW6thOverTime.Update()
        End If
        ' A zero value is replaced by the Minimum; when Minimum is itself 0 this assignment
        ' changes nothing, so zero stays in that case.
        If NumericUpDownCCW6thOverTime.Value = 0 Then
            NumericUpDownCCW6thOverTime.Value = NumericUpDownCCW6thOverTime.Minimum
            NumericUpDownCCW6thOverTime.Update()
        End If
        ' The redraw runs last so it shows the normalized value; for example, a cleared box with
        ' Minimum 1 is drawn as 1.
        ViewPaintCCW()
    End Sub
    Private Sub NumericUpDownCCW6thOverTime_Click(sender As Object, e As EventArgs) Handles NumericUpDownCCW6thOverTime.Click
        ' Click only redraws; normalization is left to the Leave handler above.
        ViewPaintCCW()
    End Sub

    'number check 2020.12.09 CCW 6th under time
    Private Sub NumericUpDownCCW6thUnderTime_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCCW6thUnderTime.Leave
        ' Same blank-then-zero normalization as the 6th over-time box, applied to the 6th
        ' under-time box.
        If String.IsNullOrEmpty(NumericUpDownCCW6thUnderTime.Text) Then
            NumericUpDownCCW6thUnderTime.Text = NumericUpDownCCW6thUnderTime.Minimum.ToString
            NumericUpDownCCW6thUnderTime.Update()
        End If
        If NumericUpDownCCW6thUnderTime.Value = 0 Then
            NumericUpDownCCW6thUnderTime.Value = NumericUpDownCCW6thUnderTime.Minimum
            NumericUpDownCCW6thUnderTime.Update()
        End If
        ViewPaintCCW()
    End Sub
    Private Sub NumericUpDownCCW6thUnderTime_Click(sender As Object, e As EventArgs) Handles NumericUpDownCCW6thUnderTime.Click
        ViewPaintCCW()
    End Sub

    'number check 2020.12.09 CCW 6th over current
    Private Sub NumericUpDownCCW6thOverCurrent_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCCW6thOverCurrent.Leave
        ' Same normalization for the 6th over-current box; the redraw below always runs, whether
        ' or not either fix applied.
        If String.IsNullOrEmpty(NumericUpDownCCW6thOverCurrent.Text) Then
            NumericUpDownCCW6thOverCurrent.Text = NumericUpDownCCW6thOverCurrent.Minimum.ToString
            NumericUpDownCCW6thOverCurrent.Update()
        End If
        If NumericUpDownCCW6thOverCurrent.Value = 0 Then
            NumericUpDownCCW6thOverCurrent.Value = NumericUpDownCCW6thOverCurrent.Minimum
            NumericUpDownCCW6thOverCurrent.Update()
        End If
        ViewPaintCCW()
    End Sub

    ''' <summary>
    ''' Click only redraws the current value.
    ''' </summary>
    Private Sub NumericUpDownCCW6thOverCurrent_Click(sender As Object, e As EventArgs) Handles NumericUpDownCCW6thOverCurrent.Click
        ViewPaintCCW()
    End Sub

    'number check 2020.12.09 CCW 6th under current
    Private Sub NumericUpDownCCW6thUnderCurrent_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCCW6thUnderCurrent.Leave
        ' Same normalization for the 6th under-current box.
        If String.IsNullOrEmpty(NumericUpDownCCW6thUnderCurrent.Text) Then
            NumericUpDownCCW6thUnderCurrent.Text = NumericUpDownCCW6thUnderCurrent.Minimum.ToString
            NumericUpDownCCW6thUnderCurrent.Update()
        End If
        If NumericUpDownCCW6thUnderCurrent.Value = 0 Then
            NumericUpDownCCW6thUnderCurrent.Value = NumericUpDownCCW6thUnderCurrent.Minimum
            NumericUpDownCCW6thUnderCurrent.Update()
        End If
        ViewPaintCCW()
    End Sub

    Private Sub NumericUpDownCCW6thUnderCurrent_Click(sender As Object, e As EventArgs) Handles NumericUpDownCCW6thUnderCurrent.Click
        ViewPaintCCW()
    End Sub

    'number check 2020.12.09 CCW 7th over angle
    Private Sub NumericUpDownCCW7thOverAngle_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCCW7thOverAngle.Leave
        ' uintCheck receives the angle as an unsigned whole number, and dblRound receives the
        ' Double returned by ToRoundIncrement.
        Dim uintCheck As UInteger = 0
        Dim dblRound As Double = 0

        If String.IsNullOrEmpty(NumericUpDownCCW7thOverAngle.Text) Then
            NumericUpDownCCW7thOverAngle.Text = NumericUpDownCCW7thOverAngle.Minimum.ToString
            NumericUpDownCCW7thOverAngle.Update()
        End If
        If NumericUpDownCCW7thOverAngle.Value = 0 Then
            NumericUpDownCCW7thOverAngle.Value = NumericUpDownCCW7thOverAngle.Minimum
            NumericUpDownCCW7thOverAngle.Update()
        End If
        ' ToRoundIncrement receives the value and the box's Increment; its result, not the typed
        ' value, is what ends up stored below.
        dblRound = ToRoundIncrement(NumericUpDownCCW7thOverAngle.Value, NumericUpDownCCW7thOverAngle.Increment)
        ' Assigning a Double to a UInteger rounds half to even, so any fraction is dropped: 2.5
        ' becomes 2 and 3.5 becomes 4. A negative result would raise an OverflowException.
        uintCheck = dblRound
        ' Setting Value throws ArgumentOutOfRangeException if the whole number lies outside the
        ' box's Minimum to Maximum range.
        NumericUpDownCCW7thOverAngle.Value = uintCheck

        ' Redraws with the stored angle, which may differ from what was typed.
        ViewPaintCCW()
    End Sub
    Private Sub NumericUpDownCCW7thOverAngle_Click(sender As Object, e As EventArgs) Handles NumericUpDownCCW7thOverAngle.Click
        ViewPaintCCW()
    End Sub

    'number check 2020.12.09 CCW 7th under angle
    Private Sub NumericUpDownCCW7thUnderAngle_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCCW7thUnderAngle.Leave
        Dim uintCheck As UInteger = 0
        Dim dblRound As Double = 0

        ' Mirrors the over-angle handler: blank and zero become Minimum, then the value goes
        ' through ToRoundIncrement and a UInteger before it is written back.
        If String.IsNullOrEmpty(NumericUpDownCCW7thUnderAngle.Text) Then
            NumericUpDownCCW7thUnderAngle.Text = NumericUpDownCCW7thUnderAngle.Minimum.ToString
            NumericUpDownCCW7thUnderAngle.Update()
        End If
        If NumericUpDownCCW7thUnderAngle.Value = 0 Then
            NumericUpDownCCW7thUnderAngle.Value = NumericUpDownCCW7thUnderAngle.Minimum
            NumericUpDownCCW7thUnderAngle.Update()
        End If
        dblRound = ToRoundIncrement(NumericUpDownCCW7thUnderAngle.Value, NumericUpDownCCW7thUnderAngle.Increment)
        ' Same half-to-even conversion; for example, a result of 4.5 is stored as 4.
        uintCheck = dblRound
        NumericUpDownCCW7thUnderAngle.Value = uintCheck

        ViewPaintCCW()
    End Sub
    Private Sub NumericUpDownCCW7thUnderAngle_Click(sender As Object, e As EventArgs) Handles NumericUpDownCCW7thUnderAngle.Click
        ViewPaintCCW()
    End Sub

    'number check 2020.12.09 CCW 7th over time
    Private Sub NumericUpDownCCW7thOverTime_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCCW7thOverTime.Leave
        ' Same blank-then-zero normalization for the 7th over-time box; there is no rounding step
        ' for time.
        If String.IsNullOrEmpty(NumericUpDownCCW7thOverTime.Text) Then
            NumericUpDownCCW7thOverTime.Text = NumericUpDownCCW7thOverTime.Minimum.ToString
            NumericUpDownCCW7thOverTime.Update()
        End If
        If NumericUpDownCCW7thOverTime.Value = 0 Then
            NumericUpDownCCW7thOverTime.Value = NumericUpDownCCW7thOverTime.Minimum
            NumericUpDownCCW7thOverTime.Update()
        End If
        ViewPaintCCW()
    End Sub
    Private Sub NumericUpDownCCW7thOverTime_Click(sender As Object, e As EventArgs) Handles NumericUpDownCCW7thOverTime.Click
        ViewPaintCCW()
    End Sub

    'number check 2020.12.09 CCW 7th under time
    Private Sub NumericUpDownCCW7thUnderTime_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCCW7thUnderTime.Leave
        ' Same normalization for the 7th under-time box.
        If String.IsNullOrEmpty(NumericUpDownCCW7thUnderTime.Text) Then
            NumericUpDownCCW7thUnderTime.Text = NumericUpDownCCW7thUnderTime.Minimum.ToString
            NumericUpDownCCW7thUnderTime.Update()
        End If
        If NumericUpDownCCW7thUnderTime.Value = 0 Then
            NumericUpDownCCW7thUnderTime.Value = NumericUpDownCCW7thUnderTime.Minimum
            NumericUpDownCCW7thUnderTime.Update()
        End If
        ViewPaintCCW()
    End Sub
    Private Sub NumericUpDownCCW7thUnderTime_Click(sender As Object, e As EventArgs) Handles NumericUpDownCCW7thUnderTime.Click
        ViewPaintCCW()
    End Sub

    'number check 2020.12.09 CCW 7th over current
    Private Sub NumericUpDownCCW7thOverCurrent_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCCW7thOverCurrent.Leave
        ' Same normalization for the 7th over-current box.
        If String.IsNullOrEmpty(NumericUpDownCCW7thOverCurrent.Text) Then
            NumericUpDownCCW7thOverCurrent.Text = NumericUpDownCCW7thOverCurrent.Minimum.ToString
            NumericUpDownCCW7thOverCurrent.Update()
        End If
        If NumericUpDownCCW7thOverCurrent.Value = 0 Then
            NumericUpDownCCW7thOverCurrent.Value = NumericUpDownCCW7thOverCurrent.Minimum
            NumericUpDownCCW7thOverCurrent.Update()
        End If
        ViewPaintCCW()
    End Sub
    Private Sub NumericUpDownCCW7thOverCurrent_Click(sender As Object, e As EventArgs) Handles NumericUpDownCCW7thOverCurrent.Click
        ViewPaintCCW()
    End Sub

    'number check 2020.12.09 CCW 7th under current
    Private Sub NumericUpDownCCW7thUnderCurrent_Leave(sender As Object, e As EventArgs) Handles NumericUpDownCCW7thUnderCurrent.Leave
        ' Same normalization for the 7th under-current box; it is the last of the CCW 6th and 7th
        ' handlers.
        If String.IsNullOrEmpty(NumericUpDownCCW7thUnderCurrent.Text) Then
            NumericUpDownCCW7thUnderCurrent.Text = NumericUpDownCCW7thUnderCurrent.Minimum.ToString
            NumericUpDownCCW7thUnderCurrent.Update()
        End If
        If NumericUpDownCCW7thUnderCurrent.Value = 0 Then
            NumericUpDownCCW7thUnderCurrent.Value = NumericUpDownCCW7thUnderCurrent.Minimum
            NumericUpDownCCW7thUnderCurrent.Update()
        End If
        ViewPaintCCW()
    End Sub
    Private Sub NumericUpDownCCW7thUnderCurrent_Click(sender As Object, e As EventArgs) Handles NumericUpDownCCW7thUnderCurrent.Click
        ViewPaintCCW()
    End Sub
    '20201201 CCW 6th-7th add

#Region "CW phase next"
    ''' <summary>
    ''' Handles a new 1st-stage CW direction. OFF locks the stage and the 2nd-stage combo, and
    ''' anything else unlocks them. A CW or CCW choice then rebuilds the 1st-stage brake list
    ''' against stage 2 and redraws.
    ''' </summary>
    Private Sub ComboBoxCW1stDirection_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboBoxCW1stDirection.SelectedValueChanged
        Dim iSelect As Integer = 0
        Dim strSelect As String = ""

        ' While gSetComboBoxFlg is True the handler returns at once. Then no enabling, cascading
        ' or brake-list change happens, and CheckBoxCWLastPhase is not called.
        If gSetComboBoxFlg = True Then Exit Sub

        ' The choice is made by comparing the displayed Text with the LIST_ITEM_ constants using
        ' case-sensitive String.Equals, so the combo items must match those strings exactly.
        strSelect = ComboBoxCW1stDirection.Text
        If strSelect.Equals(LIST_ITEM_OFF) Then
            'OFFの場合の処理
            NumericUpDownCW1stSpeed.Enabled = False
            ' An OFF stage keeps its values but cannot be edited. The disabled Speed box also acts
            ' as a marker: the 2nd to 6th handlers read their own Speed box's Enabled flag to
            ' detect a stage that was OFF before.
            NumericUpDownCW1stMaskTime.Enabled = False
            NumericUpDownCW1stSlowstart.Enabled = False

            GroupBox1stCWPhaseOK.Enabled = False
            GroupBox1stCWPhaseNOK.Enabled = False
            GroupBox1stCWNextPhase.Enabled = False

            ' If this changes the 2nd combo's selection, it raises the 2nd-stage handler, which
            ' switches stage 3 off in turn, so one OFF here clears the whole chain below. The
            ' combo is then disabled so it cannot be turned on while stage 1 is OFF.
            ComboBoxCW2ndDirection.Text = LIST_ITEM_OFF
            ComboBoxCW2ndDirection.Enabled = False
        Else
            NumericUpDownCW1stSpeed.Enabled = True
            NumericUpDownCW1stMaskTime.Enabled = True
            NumericUpDownCW1stSlowstart.Enabled = True

            GroupBox1stCWPhaseOK.Enabled = True
            GroupBox1stCWPhaseNOK.Enabled = True
            GroupBox1stCWNextPhase.Enabled = True

            ' Only the enabled state of the 2nd combo changes; its text is left as it is, so it
            ' stays OFF until a direction is picked.
            ComboBoxCW2ndDirection.Enabled = True
        End If
        'CCW選択時はSTOP（BRAKE）をONのみに設定
        If strSelect.Equals(LIST_ITEM_CW) Or strSelect.Equals(LIST_ITEM_CCW) Then
            '2段目がOFFあるいは選択1段目と同じ場合は元に戻す
            If strSelect.Equals(ComboBoxCW2ndDirection.Text) Or ComboBoxCW2ndDirection.Text.Equals(LIST_ITEM_OFF) Then
                ' Stage 2 is OFF or has the same direction, so the 1st-stage brake list gets both
                ' entries back. The old SelectedIndex is saved before Clear and set again
                ' afterwards; this works because ON and OFF are re-added in the same order, so
                ' index 1 comes back as OFF.
                iSelect = ComboBoxCW1stPhaseBrake.SelectedIndex
                ComboBoxCW1stPhaseBrake.Items.Clear()
                ComboBoxCW1stPhaseBrake.Items.Add(LIST_ITEM_ON)
                ComboBoxCW1stPhaseBrake.Items.Add(LIST_ITEM_OFF)
                ComboBoxCW1stPhaseBrake.SelectedIndex = iSelect
            Else
                ' Stage 2 holds a different non-OFF direction, so the list is cut to ON alone and
                ' ON is selected; any earlier OFF choice is lost.
                ComboBoxCW1stPhaseBrake.Items.Clear()
                ComboBoxCW1stPhaseBrake.Items.Add(LIST_ITEM_ON)
                ComboBoxCW1stPhaseBrake.Text = LIST_ITEM_ON
            End If
            ' ViewPaintCW is called only on this CW/CCW path; choosing OFF does not redraw here.
            ViewPaintCW()
        End If

        ' Runs after all enabled states and brake lists are settled, so it sees the final layout
        ' of the chain.
        CheckBoxCWLastPhase()
    End Sub
    ''' <summary>
    ''' Stage 2 follows the same pattern but looks both ways: it rebuilds the 1st-stage brake list
    ''' against stage 1 and its own brake list against stage 3.
    ''' </summary>
    Private Sub ComboBoxCW2ndDirection_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboBoxCW2ndDirection.SelectedValueChanged
        Dim iSelect As Integer = 0
        Dim strSelect As String = ""

        ' Same guard: while the flag is set, the cascade and brake rebuilding below are skipped.
        If gSetComboBoxFlg = True Then Exit Sub

        strSelect = ComboBoxCW2ndDirection.Text
        If strSelect.Equals(LIST_ITEM_OFF) Then
            'OFFの場合の処理
            NumericUpDownCW2ndSpeed.Enabled = False
            ' Same lock-out as stage 1, which also leaves the Speed box disabled as the "was OFF"
            ' marker.
            NumericUpDownCW2ndMaskTime.Enabled = False
            NumericUpDownCW2ndSlowstart.Enabled = False

            GroupBox2ndCWPhaseOK.Enabled = False
            GroupBox2ndCWPhaseNOK.Enabled = False
            GroupBox2ndCWNextPhase.Enabled = False

            ' Switching stage 3 to OFF can raise its handler in turn, continuing the cascade down
            ' the chain.
            ComboBoxCW3rdDirection.Text = LIST_ITEM_OFF
            ComboBoxCW3rdDirection.Enabled = False
        Else
            '一段戻った時に次のフェーズをオフする
            If g_RestrieveFlg = False Then
                ' With g_RestrieveFlg False, a disabled Speed box means this stage was OFF until
                ' now, so turning it on ticks its last-phase box. The check must come before the
                ' Enabled flags are set True below, or no stage would ever look newly added.
                If NumericUpDownCW2ndSpeed.Enabled = False Then
                    CheckBoxCW2ndLastPhase.Checked = True
                End If
            End If

            NumericUpDownCW2ndSpeed.Enabled = True
            NumericUpDownCW2ndMaskTime.Enabled = True
            NumericUpDownCW2ndSlowstart.Enabled = True

            GroupBox2ndCWPhaseOK.Enabled = True
            GroupBox2ndCWPhaseNOK.Enabled = True
            GroupBox2ndCWNextPhase.Enabled = True

            ' Opening stage 3 for selection leaves its current text untouched.
            ComboBoxCW3rdDirection.Enabled = True
        End If
        'CCW選択時はBRAKEの一方がONの場合は、BRAKEをONのみに設定
        If strSelect.Equals(LIST_ITEM_CW) Or strSelect.Equals(LIST_ITEM_CCW) Then
            '1段目がOFFあるいは2段と同じ場合は元に戻す
            If strSelect.Equals(ComboBoxCW1stDirection.Text) Or ComboBoxCW1stDirection.Text.Equals(LIST_ITEM_OFF) Then
                ' The 1st-stage brake is judged against stage 1's direction. With 1st CW and 2nd
                ' CW, or 1st OFF, it offers ON and OFF; with 1st CW and 2nd CCW it is cut to ON.
                iSelect = ComboBoxCW1stPhaseBrake.SelectedIndex
                ComboBoxCW1stPhaseBrake.Items.Clear()
                ComboBoxCW1stPhaseBrake.Items.Add(LIST_ITEM_ON)
                ComboBoxCW1stPhaseBrake.Items.Add(LIST_ITEM_OFF)
                ComboBoxCW1stPhaseBrake.SelectedIndex = iSelect
            Else
                ComboBoxCW1stPhaseBrake.Items.Clear()
                ComboBoxCW1stPhaseBrake.Items.Add(LIST_ITEM_ON)
                ComboBoxCW1stPhaseBrake.Text = LIST_ITEM_ON
            End If
            ' This stage's own brake is judged against stage 3. With 2nd CCW and 3rd OFF the list
            ' gets both entries back; with 3rd CW it is cut to ON.
            If strSelect.Equals(ComboBoxCW3rdDirection.Text) Or ComboBoxCW3rdDirection.Text.Equals(LIST_ITEM_OFF) Then
                iSelect = ComboBoxCW2ndPhaseBrake.SelectedIndex
                ComboBoxCW2ndPhaseBrake.Items.Clear()
                ComboBoxCW2ndPhaseBrake.Items.Add(LIST_ITEM_ON)
                ComboBoxCW2ndPhaseBrake.Items.Add(LIST_ITEM_OFF)
                ComboBoxCW2ndPhaseBrake.SelectedIndex = iSelect
            Else
                ComboBoxCW2ndPhaseBrake.Items.Clear()
                ComboBoxCW2ndPhaseBrake.Items.Add(LIST_ITEM_ON)
                ComboBoxCW2ndPhaseBrake.Text = LIST_ITEM_ON
            End If
            ' Redraws only after both neighbouring brake lists are rebuilt.
            ViewPaintCW()
        Else
            'それ以外の場合はカウンターOFFを可能にする
            iSelect = ComboBoxCW1stPhaseBrake.SelectedIndex
            ' Reached when stage 2 is OFF or holds neither CW nor CCW. The 1st-stage brake list is
            ' rebuilt with ON and OFF whatever stage 1 holds, keeping the previous index, while
            ' stage 2's own brake list is not touched.
            ComboBoxCW1stPhaseBrake.Items.Clear()
            ComboBoxCW1stPhaseBrake.Items.Add(LIST_ITEM_ON)
            ComboBoxCW1stPhaseBrake.Items.Add(LIST_ITEM_OFF)
            ComboBoxCW1stPhaseBrake.SelectedIndex = iSelect
        End If

        ' Re-evaluates last-phase state after this stage's change.
        CheckBoxCWLastPhase()
    End Sub
    ''' <summary>
    ''' Stage 3 handler: the same steps, moved one stage down the chain.
    ''' </summary>
    Private Sub ComboBoxCW3rdDirection_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboBoxCW3rdDirection.SelectedValueChanged
        Dim iSelect As Integer = 0
        Dim strSelect As String = ""

        ' Returns at once while gSetComboBoxFlg is True.
        If gSetComboBoxFlg = True Then Exit Sub

        strSelect = ComboBoxCW3rdDirection.Text
        If strSelect.Equals(LIST_ITEM_OFF) Then
            'OFFの場合の処理
            NumericUpDownCW3rdSpeed.Enabled = False
            ' OFF locks stage 3's inputs and group boxes.
            NumericUpDownCW3rdMaskTime.Enabled = False
            NumericUpDownCW3rdSlowstart.Enabled = False

            GroupBox3rdCWPhaseOK.Enabled = False
            GroupBox3rdCWPhaseNOK.Enabled = False
            GroupBox3rdCWNextPhase.Enabled = False

            ' Forces stage 4 to OFF, which can cascade further through the 4th-stage handler.
            ComboBoxCW4thDirection.Text = LIST_ITEM_OFF
            ComboBoxCW4thDirection.Enabled = False
        Else
            '一段戻った時に次のフェーズをオフする
            If g_RestrieveFlg = False Then
                ' A stage that was OFF until now becomes the last phase when switched on, unless
                ' g_RestrieveFlg is set.
                If NumericUpDownCW3rdSpeed.Enabled = False Then
                    CheckBoxCW3rdLastPhase.Checked = True
                End If
            End If

            NumericUpDownCW3rdSpeed.Enabled = True
            NumericUpDownCW3rdMaskTime.Enabled = True
            NumericUpDownCW3rdSlowstart.Enabled = True

            GroupBox3rdCWPhaseOK.Enabled = True
            GroupBox3rdCWPhaseNOK.Enabled = True
            GroupBox3rdCWNextPhase.Enabled = True

            ComboBoxCW4thDirection.Enabled = True
        End If
        'CCW選択時はBRAKEの一方がONの場合は、BRAKEをONのみに設定
        If strSelect.Equals(LIST_ITEM_CW) Or strSelect.Equals(LIST_ITEM_CCW) Then
            '2段目がOFFあるいは3段と同じ場合は元に戻す
            If strSelect.Equals(ComboBoxCW2ndDirection.Text) Or ComboBoxCW2ndDirection.Text.Equals(LIST_ITEM_OFF) Then
                ' The 2nd-stage brake gets both entries back when stage 2 is OFF or matches stage
                ' 3, and is cut to ON when the directions differ.
                iSelect = ComboBoxCW2ndPhaseBrake.SelectedIndex
                ComboBoxCW2ndPhaseBrake.Items.Clear()
                ComboBoxCW2ndPhaseBrake.Items.Add(LIST_ITEM_ON)
                ComboBoxCW2ndPhaseBrake.Items.Add(LIST_ITEM_OFF)
                ComboBoxCW2ndPhaseBrake.SelectedIndex = iSelect
            Else
                ComboBoxCW2ndPhaseBrake.Items.Clear()
                ComboBoxCW2ndPhaseBrake.Items.Add(LIST_ITEM_ON)
                ComboBoxCW2ndPhaseBrake.Text = LIST_ITEM_ON
            End If
            ' Own brake is checked against stage 4; when stage 4 is OFF, both entries come back
            ' with the saved index.
            If strSelect.Equals(ComboBoxCW4thDirection.Text) Or ComboBoxCW4thDirection.Text.Equals(LIST_ITEM_OFF) Then
                iSelect = ComboBoxCW3rdPhaseBrake.SelectedIndex
                ComboBoxCW3rdPhaseBrake.Items.Clear()
                ComboBoxCW3rdPhaseBrake.Items.Add(LIST_ITEM_ON)
                ComboBoxCW3rdPhaseBrake.Items.Add(LIST_ITEM_OFF)
                ComboBoxCW3rdPhaseBrake.SelectedIndex = iSelect
            Else
                ComboBoxCW3rdPhaseBrake.Items.Clear()
                ComboBoxCW3rdPhaseBrake.Items.Add(LIST_ITEM_ON)
                ComboBoxCW3rdPhaseBrake.Text = LIST_ITEM_ON
            End If
            ' Redraws after the brake lists have been rebuilt.
            ViewPaintCW()
        Else
            'それ以外の場合はカウンターOFFを可能にする
            iSelect = ComboBoxCW2ndPhaseBrake.SelectedIndex
            ' If stage 3 is OFF or not CW/CCW, OFF is offered again in the 2nd-stage brake list.
            ComboBoxCW2ndPhaseBrake.Items.Clear()
            ComboBoxCW2ndPhaseBrake.Items.Add(LIST_ITEM_ON)
            ComboBoxCW2ndPhaseBrake.Items.Add(LIST_ITEM_OFF)
            ComboBoxCW2ndPhaseBrake.SelectedIndex = iSelect
        End If

        ' Last-phase check after the update.
        CheckBoxCWLastPhase()
    End Sub
    ''' <summary>
    ''' Stage 4 handler: it compares its direction with stages 3 and 5 to rebuild the 3rd- and
    ''' 4th-stage brake lists.
    ''' </summary>
    Private Sub ComboBoxCW4thDirection_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboBoxCW4thDirection.SelectedValueChanged
        Dim iSelect As Integer = 0
        Dim strSelect As String = ""

        ' Same early exit while the flag is set.
        If gSetComboBoxFlg = True Then Exit Sub

        strSelect = ComboBoxCW4thDirection.Text
        If strSelect.Equals(LIST_ITEM_OFF) Then
            'OFFの場合の処理
            NumericUpDownCW4thSpeed.Enabled = False
            ' OFF locks stage 4's inputs and group boxes.
            NumericUpDownCW4thMaskTime.Enabled = False
            NumericUpDownCW4thSlowstart.Enabled = False

            GroupBox4thCWPhaseOK.Enabled = False
            GroupBox4thCWPhaseNOK.Enabled = False
            GroupBox4thCWNextPhase.Enabled = False

            ' Forces stage 5 to OFF, which can cascade further through the 5th-stage handler.
            ComboBoxCW5thDirection.Text = LIST_ITEM_OFF
            ComboBoxCW5thDirection.Enabled = False
        Else
            '一段戻った時に次のフェーズをオフする
            If g_RestrieveFlg = False Then
                ' Marks a stage that was OFF until now as the last phase, unless g_RestrieveFlg is
                ' set.
                If NumericUpDownCW4thSpeed.Enabled = False Then
                    CheckBoxCW4thLastPhase.Checked = True
                End If
            End If

            NumericUpDownCW4thSpeed.Enabled = True
            NumericUpDownCW4thMaskTime.Enabled = True
            NumericUpDownCW4thSlowstart.Enabled = True

            GroupBox4thCWPhaseOK.Enabled = True
            GroupBox4thCWPhaseNOK.Enabled = True
            GroupBox4thCWNextPhase.Enabled = True

            ComboBoxCW5thDirection.Enabled = True
        End If
        'CCW選択時はBRAKEの一方がONの場合は、BRAKEをONのみに設定
        If strSelect.Equals(LIST_ITEM_CW) Or strSelect.Equals(LIST_ITEM_CCW) Then
            '3段目がOFFあるいは4段と同じ場合は元に戻す
            If strSelect.Equals(ComboBoxCW3rdDirection.Text) Or ComboBoxCW3rdDirection.Text.Equals(LIST_ITEM_OFF) Then
                ' The 3rd-stage brake follows stage 3: both entries when stage 3 is OFF or has the
                ' same direction, ON alone otherwise.
                iSelect = ComboBoxCW3rdPhaseBrake.SelectedIndex
                ComboBoxCW3rdPhaseBrake.Items.Clear()
                ComboBoxCW3rdPhaseBrake.Items.Add(LIST_ITEM_ON)
                ComboBoxCW3rdPhaseBrake.Items.Add(LIST_ITEM_OFF)
                ComboBoxCW3rdPhaseBrake.SelectedIndex = iSelect
            Else
                ComboBoxCW3rdPhaseBrake.Items.Clear()
                ComboBoxCW3rdPhaseBrake.Items.Add(LIST_ITEM_ON)
                ComboBoxCW3rdPhaseBrake.Text = LIST_ITEM_ON
            End If
            ' Own brake is checked against stage 5.
            If strSelect.Equals(ComboBoxCW5thDirection.Text) Or ComboBoxCW5thDirection.Text.Equals(LIST_ITEM_OFF) Then
                iSelect = ComboBoxCW4thPhaseBrake.SelectedIndex
                ComboBoxCW4thPhaseBrake.Items.Clear()
                ComboBoxCW4thPhaseBrake.Items.Add(LIST_ITEM_ON)
                ComboBoxCW4thPhaseBrake.Items.Add(LIST_ITEM_OFF)
                ComboBoxCW4thPhaseBrake.SelectedIndex = iSelect
            Else
                ComboBoxCW4thPhaseBrake.Items.Clear()
                ComboBoxCW4thPhaseBrake.Items.Add(LIST_ITEM_ON)
                ComboBoxCW4thPhaseBrake.Text = LIST_ITEM_ON
            End If
            ' Redraws after both lists are settled.
            ViewPaintCW()
        Else
            'それ以外の場合はカウンターOFFを可能にする
            iSelect = ComboBoxCW3rdPhaseBrake.SelectedIndex
            ' If stage 4 is OFF or not CW/CCW, the 3rd-stage brake gets its OFF entry back.
            ComboBoxCW3rdPhaseBrake.Items.Clear()
            ComboBoxCW3rdPhaseBrake.Items.Add(LIST_ITEM_ON)
            ComboBoxCW3rdPhaseBrake.Items.Add(LIST_ITEM_OFF)
            ComboBoxCW3rdPhaseBrake.SelectedIndex = iSelect
        End If

        ' Last-phase check after the update.
        CheckBoxCWLastPhase()
    End Sub
    ''' <summary>
    ''' Stage 5 handler: it rebuilds the 4th- and 5th-stage brake lists against stages 4 and 6.
    ''' </summary>
    Private Sub ComboBoxCW5thDirection_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboBoxCW5thDirection.SelectedValueChanged
        Dim iSelect As Integer = 0
        Dim strSelect As String = ""

        ' Same early exit while the flag is set.
        If gSetComboBoxFlg = True Then Exit Sub

        strSelect = ComboBoxCW5thDirection.Text
        If strSelect.Equals(LIST_ITEM_OFF) Then
            'OFFの場合の処理
            NumericUpDownCW5thSpeed.Enabled = False
            ' OFF locks stage 5's inputs and group boxes.
            NumericUpDownCW5thMaskTime.Enabled = False
            NumericUpDownCW5thSlowstart.Enabled = False

            GroupBox5thCWPhaseOK.Enabled = False
            GroupBox5thCWPhaseNOK.Enabled = False
            GroupBox5thCWNextPhase.Enabled = False

            ' Forces stage 6 to OFF, which can cascade through the 6th-stage handler.
            ComboBoxCW6thDirection.Text = LIST_ITEM_OFF
            ComboBoxCW6thDirection.Enabled = False
        Else
            '一段戻った時に次のフェーズをオフする
            If g_RestrieveFlg = False Then
                ' Marks a stage that was OFF until now as the last phase, unless g_RestrieveFlg is
                ' set.
                If NumericUpDownCW5thSpeed.Enabled = False Then
                    CheckBoxCW5thLastPhase.Checked = True
                End If
            End If

            NumericUpDownCW5thSpeed.Enabled = True
            NumericUpDownCW5thMaskTime.Enabled = True
            NumericUpDownCW5thSlowstart.Enabled = True

            GroupBox5thCWPhaseOK.Enabled = True
            GroupBox5thCWPhaseNOK.Enabled = True
            GroupBox5thCWNextPhase.Enabled = True

            ComboBoxCW6thDirection.Enabled = True
        End If
        'CCW選択時はBRAKEの一方がONの場合は、BRAKEをONのみに設定
        If strSelect.Equals(LIST_ITEM_CW) Or strSelect.Equals(LIST_ITEM_CCW) Then
            '4段目がOFFあるいは5段と同じ場合は元に戻す
            If strSelect.Equals(ComboBoxCW4thDirection.Text) Or ComboBoxCW4thDirection.Text.Equals(LIST_ITEM_OFF) Then
                ' The 4th-stage brake is rebuilt against stage 4, for example cut to ON when 4th
                ' is CW and 5th is CCW.
                iSelect = ComboBoxCW4thPhaseBrake.SelectedIndex
                ComboBoxCW4thPhaseBrake.Items.Clear()
                ComboBoxCW4thPhaseBrake.Items.Add(LIST_ITEM_ON)
                ComboBoxCW4thPhaseBrake.Items.Add(LIST_ITEM_OFF)
                ComboBoxCW4thPhaseBrake.SelectedIndex = iSelect
            Else
                ComboBoxCW4thPhaseBrake.Items.Clear()
                ComboBoxCW4thPhaseBrake.Items.Add(LIST_ITEM_ON)
                ComboBoxCW4thPhaseBrake.Text = LIST_ITEM_ON
            End If
            ' Own brake is checked against stage 6.
            If strSelect.Equals(ComboBoxCW6thDirection.Text) Or ComboBoxCW6thDirection.Text.Equals(LIST_ITEM_OFF) Then
                iSelect = ComboBoxCW5thPhaseBrake.SelectedIndex
                ComboBoxCW5thPhaseBrake.Items.Clear()
                ComboBoxCW5thPhaseBrake.Items.Add(LIST_ITEM_ON)
                ComboBoxCW5thPhaseBrake.Items.Add(LIST_ITEM_OFF)
                ComboBoxCW5thPhaseBrake.SelectedIndex = iSelect
            Else
                ComboBoxCW5thPhaseBrake.Items.Clear()
                ComboBoxCW5thPhaseBrake.Items.Add(LIST_ITEM_ON)
                ComboBoxCW5thPhaseBrake.Text = LIST_ITEM_ON
            End If
            ' Redraws after the lists are rebuilt.
            ViewPaintCW()
        Else
            'それ以外の場合はカウンターOFFを可能にする
            iSelect = ComboBoxCW4thPhaseBrake.SelectedIndex
            ' If stage 5 is OFF or not CW/CCW, OFF is offered again in the 4th-stage brake list.
            ComboBoxCW4thPhaseBrake.Items.Clear()
            ComboBoxCW4thPhaseBrake.Items.Add(LIST_ITEM_ON)
            ComboBoxCW4thPhaseBrake.Items.Add(LIST_ITEM_OFF)
            ComboBoxCW4thPhaseBrake.SelectedIndex = iSelect
        End If

        ' Last-phase check after the update.
        CheckBoxCWLastPhase()
    End Sub
    ''' <summary>
    ''' Stage 6 handler: the last one here. It compares with stages 5 and 7 to rebuild the 5th- and
    ''' 6th-stage brake lists.
    ''' </summary>
    Private Sub ComboBoxCW6thDirection_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboBoxCW6thDirection.SelectedValueChanged
        Dim iSelect As Integer = 0
        Dim strSelect As String = ""

        ' Same early exit while the flag is set.
        If gSetComboBoxFlg = True Then Exit Sub

        strSelect = ComboBoxCW6thDirection.Text
        If strSelect.Equals(LIST_ITEM_OFF) Then
            'OFFの場合の処理
            NumericUpDownCW6thSpeed.Enabled = False
            ' OFF locks stage 6's inputs and group boxes.
            NumericUpDownCW6thMaskTime.Enabled = False
            NumericUpDownCW6thSlowstart.Enabled = False

            GroupBox6thCWPhaseOK.Enabled = False
            GroupBox6thCWPhaseNOK.Enabled = False
            GroupBox6thCWNextPhase.Enabled = False

            ' Sets the 7th-stage combo to OFF and disables it.
            ComboBoxCW7thDirection.Text = LIST_ITEM_OFF
            ComboBoxCW7thDirection.Enabled = False
        Else
            '一段戻った時に次のフェーズをオフする
            If g_RestrieveFlg = False Then
                ' Marks a stage that was OFF until now as the last phase, unless g_RestrieveFlg is
                ' set.
                If NumericUpDownCW6thSpeed.Enabled = False Then
                    CheckBoxCW6thLastPhase.Checked = True
                End If
            End If

            NumericUpDownCW6thSpeed.Enabled = True
            NumericUpDownCW6thMaskTime.Enabled = True
            NumericUpDownCW6thSlowstart.Enabled = True

            GroupBox6thCWPhaseOK.Enabled = True
            GroupBox6thCWPhaseNOK.Enabled = True
            GroupBox6thCWNextPhase.Enabled = True

            ComboBoxCW7thDirection.Enabled = True
        End If
        'CCW選択時はBRAKEの一方がONの場合は、BRAKEをONのみに設定
        If strSelect.Equals(LIST_ITEM_CW) Or strSelect.Equals(LIST_ITEM_CCW) Then
            '5段目がOFFあるいは6段と同じ場合は元に戻す
            If strSelect.Equals(ComboBoxCW5thDirection.Text) Or ComboBoxCW5thDirection.Text.Equals(LIST_ITEM_OFF) Then
                ' The 5th-stage brake is rebuilt against stage 5, keeping the old index when both
                ' entries are restored.
                iSelect = ComboBoxCW5thPhaseBrake.SelectedIndex
                ComboBoxCW5thPhaseBrake.Items.Clear()
                ComboBoxCW5thPhaseBrake.Items.Add(LIST_ITEM_ON)
                ComboBoxCW5thPhaseBrake.Items.Add(LIST_ITEM_OFF)
                ComboBoxCW5thPhaseBrake.SelectedIndex = iSelect
            Else
                ComboBoxCW5thPhaseBrake.Items.Clear()
                ComboBoxCW5thPhaseBrake.Items.Add(LIST_ITEM_ON)
                ComboBoxCW5thPhaseBrake.Text = LIST_ITEM_ON
            End If
            ' Own brake is checked against stage 7; when stage 7 is OFF, both entries come back.
            If strSelect.Equals(ComboBoxCW7thDirection.Text) Or ComboBoxCW7thDirection.Text.Equals(LIST_ITEM_OFF) Then
                iSelect = ComboBoxCW6thPhaseBrake.SelectedIndex
                ComboBoxCW6thPhaseBrake.Items.Clear()
                ComboBoxCW6thPhaseBrake.Items.Add(LIST_ITEM_ON)
                ComboBoxCW6thPhaseBrake.Items.Add(LIST_ITEM_OFF)
                ComboBoxCW6thPhaseBrake.SelectedIndex = iSelect
            Else
                ComboBoxCW6thPhaseBrake.Items.Clear()
                ComboBoxCW6thPhaseBrake.Items.Add(LIST_ITEM_ON)
                ComboBoxCW6thPhaseBrake.Text = LIST_ITEM_ON
            End If
            ' Redraws after the lists are rebuilt.
            ViewPaintCW()
        Else
            'それ以外の場合はカウンターOFFを可能にする
            iSelect = ComboBoxCW5thPhaseBrake.SelectedIndex
            ' If stage 6 is OFF or not CW/CCW, OFF is offered again in the 5th-stage brake list.
            ComboBoxCW5thPhaseBrake.Items.Clear()
            ComboBoxCW5thPhaseBrake.Items.Add(LIST_ITEM_ON)
            ComboBoxCW5thPhaseBrake.Items.Add(LIST_ITEM_OFF)
            ComboBoxCW5thPhaseBrake.SelectedIndex = iSelect
        End If

        ' Last-phase check after the final stage's update.
        CheckBoxCWLastPhase()
    End Sub
#End Region


End Class
