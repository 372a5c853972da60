' Decides which follow-on phases (2nd to 7th) of the CW and CCW sequences can be used, pushes that
' into the phase controls and into the shared g_bCW…/g_bCCW…EnableFlg fields, and draws each phase
' tab header from those same fields. Checking a CCW last-phase box sets the next phase's direction
' to Off, clears every later last-phase box, and then calls CheckBoxCCWLastPhase and ViewPaintCCW.
' CheckBoxCWLastPhase and CheckBoxCCWLastPhase store the flags before calling Refresh, and only
' when a flag changed. The DrawItem handlers read those flags when the tabs are painted, so the
' store must come before the repaint. A last routine rebuilds the three-item OK-indicate list of
' each CW phase and keeps the position of its selection.
Option Strict Off
Option Explicit On

#Region "FormOperation"
Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form
#Region "FunctionArea"
    ' [機能]  3rd 〜 9th Phaseのチェック有無に合わせて設定する
    ' [引数]  なし
    ' [戻値]  なし
    Public Sub CheckBoxCWLastPhase()
        ' Each of the six candidate flags starts False. The first cascade below only turns on
        ' phases up to the chosen last phase, so any phase after it stays disabled and the second
        ' pass never has to test it.
        Dim b2ndPhaseFlg As Boolean = False
        Dim b3rdPhaseFlg As Boolean = False
        Dim b4thPhaseFlg As Boolean = False
        Dim b5thPhaseFlg As Boolean = False
        Dim b6thPhaseFlg As Boolean = False
        Dim b7thPhaseFlg As Boolean = False

        ' The boxes are tested from the 1st down, and only the first checked box counts. If box N
        ' is checked, phases 2 to N become candidates. Example: with the 1st to 3rd boxes clear
        ' and the 4th checked, the 2nd, 3rd and 4th phases are candidates, and the 5th to 7th stay
        ' False even if the 5th box is also checked.
        If CheckBoxCW1stLastPhase.Checked Then
            'チェックがない状態
        ElseIf CheckBoxCW2ndLastPhase.Checked Then
            '1st ワーク後に終了する
            b2ndPhaseFlg = True
        ElseIf CheckBoxCW3rdLastPhase.Checked Then
            '2nd ワーク後に終了する
            b2ndPhaseFlg = True
            b3rdPhaseFlg = True
        ElseIf CheckBoxCW4thLastPhase.Checked Then
            b2ndPhaseFlg = True
            b3rdPhaseFlg = True
            b4thPhaseFlg = True
        ElseIf CheckBoxCW5thLastPhase.Checked Then
            b2ndPhaseFlg = True
            b3rdPhaseFlg = True
            b4thPhaseFlg = True
            b5thPhaseFlg = True
        ElseIf CheckBoxCW6thLastPhase.Checked Then
            b2ndPhaseFlg = True
            b3rdPhaseFlg = True
            b4thPhaseFlg = True
            b5thPhaseFlg = True
            b6thPhaseFlg = True
        Else
            ' When none of the 1st to 6th boxes is checked, the 7th phase ends the sequence, so
            ' all six phases from 2nd to 7th become candidates.
            b2ndPhaseFlg = True
            b3rdPhaseFlg = True
            b4thPhaseFlg = True
            b5thPhaseFlg = True
            b6thPhaseFlg = True
            b7thPhaseFlg = True
        End If

        ' In the second pass, a candidate phase keeps its flag only when the phase just before it
        ' has a direction of exactly CW or CCW and one of five end conditions: Clutch, Angle,
        ' Time, over-current or under-current. A non-candidate is left False and not tested. The
        ' matching is an exact, case-sensitive String.Equals on the combo text.
        If b2ndPhaseFlg = True Then
            If ComboBoxCW1stDirection.Text.Equals(LIST_ITEM_CW) Or ComboBoxCW1stDirection.Text.Equals(LIST_ITEM_CCW) Then
                If ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_CLUTCH) Then
                    'Phase 条件検定が
                    'Clutch実測・ Angle実測・ Timeだった場合
                    b2ndPhaseFlg = True
                ElseIf ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_ANGLE) Or ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_TIME) Then
                    'Phase 条件検定が
                    'Clutch実測・ Angle実測・ Timeだった場合
                    b2ndPhaseFlg = True
                ElseIf ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                    ' The Clutch, Angle/Time and over/under-current branches all give the same
                    ' result. Only the final Else changes the outcome.
                    b2ndPhaseFlg = True
                Else
                    ' Any other condition text, an empty one included, disables the 2nd phase.
                    b2ndPhaseFlg = False
                End If
            Else
                ' If the 1st phase's direction is anything other than CW or CCW, for example Off
                ' or empty text, the 2nd phase is disabled whatever its condition.
                b2ndPhaseFlg = False
            End If
        End If
        ' Each later block reads only the direction and condition combos of the phase just before
        ' it, here the 2nd. It does not read the flag already computed for that phase.
        If b3rdPhaseFlg = True Then
            If ComboBoxCW2ndDirection.Text.Equals(LIST_ITEM_CW) Or ComboBoxCW2ndDirection.Text.Equals(LIST_ITEM_CCW) Then
                If ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_CLUTCH) Then
                    'Phase 条件検定が
                    'Clutch実測・ Angle実測・ Timeだった場合
                    b3rdPhaseFlg = True
                ElseIf ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_ANGLE) Or ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_TIME) Then
                    'Phase 条件検定が
                    'Clutch実測・ Angle実測・ Timeだった場合
                    b3rdPhaseFlg = True
                ElseIf ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                    b3rdPhaseFlg = True
                Else
                    b3rdPhaseFlg = False
                End If
            Else
                b3rdPhaseFlg = False
            End If
        End If
        ' The 4th phase is judged by the 3rd phase's combos, with the same two tests.
        If b4thPhaseFlg = True Then
            If ComboBoxCW3rdDirection.Text.Equals(LIST_ITEM_CW) Or ComboBoxCW3rdDirection.Text.Equals(LIST_ITEM_CCW) Then
                If ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_CLUTCH) Then
                    'Phase 条件検定が
                    'Clutch実測・ Angle実測・ Timeだった場合
                    b4thPhaseFlg = True
                ElseIf ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_ANGLE) Or ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_TIME) Then
                    'Phase 条件検定が
                    'Clutch実測・ Angle実測・ Timeだった場合
                    b4thPhaseFlg = True
                ElseIf ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                    b4thPhaseFlg = True
                Else
                    b4thPhaseFlg = False
                End If
            Else
                b4thPhaseFlg = False
            End If
        End If
        If b5thPhaseFlg = True Then
            If ComboBoxCW4thDirection.Text.Equals(LIST_ITEM_CW) Or ComboBoxCW4thDirection.Text.Equals(LIST_ITEM_CCW) Then
                If ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_CLUTCH) Then
                    'Phase 条件検定が
                    'Clutch実測・ Angle実測・ Timeだった場合
                    b5thPhaseFlg = True
                ElseIf ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_ANGLE) Or ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_TIME) Then
                    'Phase 条件検定が
                    'Clutch実測・ Angle実測・ Timeだった場合
                    b5thPhaseFlg = True
                ElseIf ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                    b5thPhaseFlg = True
                Else
                    b5thPhaseFlg = False
                End If
            Else
                b5thPhaseFlg = False
            End If
        End If
        If b6thPhaseFlg = True Then
            If ComboBoxCW5thDirection.Text.Equals(LIST_ITEM_CW) Or ComboBoxCW5thDirection.Text.Equals(LIST_ITEM_CCW) Then
                If ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_CLUTCH) Then
                    'Phase 条件検定が
                    'Clutch実測・ Angle実測・ Timeだった場合
                    b6thPhaseFlg = True
                ElseIf ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_ANGLE) Or ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_TIME) Then
                    'Phase 条件検定が
                    'Clutch実測・ Angle実測・ Timeだった場合
                    b6thPhaseFlg = True
                ElseIf ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                    b6thPhaseFlg = True
                Else
                    b6thPhaseFlg = False
                End If
            Else
                b6thPhaseFlg = False
            End If
        End If
        ' The 7th phase is tested against the 6th phase's combos. These are the last combos this
        ' method reads, so the 7th direction never affects any flag.
        If b7thPhaseFlg = True Then
            If ComboBoxCW6thDirection.Text.Equals(LIST_ITEM_CW) Or ComboBoxCW6thDirection.Text.Equals(LIST_ITEM_CCW) Then
                If ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_CLUTCH) Then
                    'Phase 条件検定が
                    'Clutch実測・ Angle実測・ Timeだった場合
                    b7thPhaseFlg = True
                ElseIf ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_ANGLE) Or ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_TIME) Then
                    'Phase 条件検定が
                    'Clutch実測・ Angle実測・ Timeだった場合
                    b7thPhaseFlg = True
                ElseIf ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                    'Phase 条件検定が
                    'Clutch実測・ Angle実測・ Timeだった場合
                    b7thPhaseFlg = True
                Else
                    b7thPhaseFlg = False
                End If
            Else
                b7thPhaseFlg = False
            End If
        End If

        ' The Enabled state of each phase control is written on every call, whether or not
        ' anything changed. Only the refresh further down depends on a change.
        CW2ndPhase.Enabled = b2ndPhaseFlg
        CW3rdPhase.Enabled = b3rdPhaseFlg
        CW4thPhase.Enabled = b4thPhaseFlg
        CW5thPhase.Enabled = b5thPhaseFlg
        CW6thPhase.Enabled = b6thPhaseFlg
        CW7thPhase.Enabled = b7thPhaseFlg

        ' bUpdateFlg records whether any of the six stored flags differs from the value computed
        ' in this call.
        Dim bUpdateFlg As Boolean = False

        ' The CW tab drawing handler reads the g_bCW…EnableFlg fields, so they must hold the new
        ' values before Refresh runs. Comparing first means that an unchanged result skips the
        ' repaint entirely.
        If Not g_bCW2ndPhaseEnableFlg.Equals(b2ndPhaseFlg) Then
            g_bCW2ndPhaseEnableFlg = b2ndPhaseFlg
            bUpdateFlg = True
        End If
        If Not g_bCW3rdPhaseEnableFlg.Equals(b3rdPhaseFlg) Then
            g_bCW3rdPhaseEnableFlg = b3rdPhaseFlg
            bUpdateFlg = True
        End If
        If Not g_bCW4thPhaseEnableFlg.Equals(b4thPhaseFlg) Then
            g_bCW4thPhaseEnableFlg = b4thPhaseFlg
            bUpdateFlg = True
        End If
        If Not g_bCW5thPhaseEnableFlg.Equals(b5thPhaseFlg) Then
            g_bCW5thPhaseEnableFlg = b5thPhaseFlg
            bUpdateFlg = True
        End If
        If Not g_bCW6thPhaseEnableFlg.Equals(b6thPhaseFlg) Then
            g_bCW6thPhaseEnableFlg = b6thPhaseFlg
            bUpdateFlg = True
        End If
        ' While g_RestrieveFlg is True, the fields are still updated but no repaint is forced. The
        ' tabs pick up the new colours the next time they are painted.
        If Not g_bCW7thPhaseEnableFlg.Equals(b7thPhaseFlg) Then
            g_bCW7thPhaseEnableFlg = b7thPhaseFlg
            bUpdateFlg = True
        End If

        '情報の更新があった場合 And データ検索中でない
        If bUpdateFlg = True And g_RestrieveFlg = False Then
            'Refresh
            Me.Refresh()
        End If
    End Sub
    ''' <summary>
    ''' Checking the 1st CCW box makes the 1st phase the last one: the 2nd direction goes to Off and
    ''' every later box is cleared, and then the flags are recomputed and the colours repainted.
    ''' Clearing the box changes nothing itself; it only reruns the recompute and the repaint.
    ''' </summary>
    Private Sub CheckBoxCCW1stLastPhase_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW1stLastPhase.CheckedChanged
        'チェック状態が変わっていた場合
        If CheckBoxCCW1stLastPhase.Checked = True Then
            'チェックが付けられた
            '選択された場合
            'Phase 2～4 をOffに設定して、チェックを外す.
            ComboBoxCCW2ndDirection.Text = LIST_ITEM_OFF
            ' Clearing a box that was checked raises that box's own CheckedChanged, so its handler
            ' runs nested inside this one and also recomputes and repaints. A box that is already
            ' clear raises no event.
            CheckBoxCCW2ndLastPhase.Checked = False
            CheckBoxCCW3rdLastPhase.Checked = False
            CheckBoxCCW4thLastPhase.Checked = False
            CheckBoxCCW5thLastPhase.Checked = False
            CheckBoxCCW6thLastPhase.Checked = False
            ' The 7th box's handler sets the box back to checked, so the box ends up checked again
            ' after this line. CheckBoxCCWLastPhase never tests the 7th box.
            CheckBoxCCW7thLastPhase.Checked = False
        Else
            '選択解除された場合
            If ComboBoxCCW1stWaitCondition.Text.Equals(LIST_ITEM_TIME) Then
            End If
        End If

        '3rdPhase～9th Phaseチェック有無設定関数へ
        CheckBoxCCWLastPhase()

        '検定工程色表示
        ViewPaintCCW()
    End Sub

    ''' <summary>
    ''' Checking the 2nd box makes the 2nd phase the last one. The Off written to the 3rd direction
    ''' lasts after this box is cleared again. With the 1st to 6th boxes all clear, every phase is a
    ''' candidate, but the 4th phase stays disabled in CheckBoxCCWLastPhase until the 3rd direction
    ''' is set back to CW or CCW.
    ''' </summary>
    Private Sub CheckBoxCCW2ndLastPhase_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW2ndLastPhase.CheckedChanged
        ' Checking the box clears only the later boxes. Boxes before it keep their state, and the
        ' earliest checked box still decides the last phase.
        If CheckBoxCCW2ndLastPhase.Checked = True Then
            'チェックが付けられた(選択された)場合
            'Phase 2～4 をOffに設定して、チェックを入れる.

            ComboBoxCCW3rdDirection.Text = LIST_ITEM_OFF
            CheckBoxCCW3rdLastPhase.Checked = False
            CheckBoxCCW4thLastPhase.Checked = False
            CheckBoxCCW5thLastPhase.Checked = False
            CheckBoxCCW6thLastPhase.Checked = False
            CheckBoxCCW7thLastPhase.Checked = False
        Else
            '選択解除された場合
            If ComboBoxCCW2ndWaitCondition.Text.Equals(LIST_ITEM_TIME) Then
            End If
        End If

        '3rdPhase～9th Phaseチェック有無設定関数へ
        CheckBoxCCWLastPhase()

        '検定工程色表示
        ViewPaintCCW()
    End Sub

    ''' <summary>
    ''' The 3rd box follows the same pattern one phase later. The 4th direction goes to Off and
    ''' boxes 4th to 7th are cleared, so the 5th phase fails its predecessor test until that
    ''' direction is changed again.
    ''' </summary>
    Private Sub CheckBoxCCW3rdLastPhase_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW3rdLastPhase.CheckedChanged
        If CheckBoxCCW3rdLastPhase.Checked = True Then
            'チェックが付けられた(選択された)場合
            'Phase 2～4 をOffに設定して、チェックを入れる.

            ComboBoxCCW4thDirection.Text = LIST_ITEM_OFF
            CheckBoxCCW4thLastPhase.Checked = False
            CheckBoxCCW5thLastPhase.Checked = False
            CheckBoxCCW6thLastPhase.Checked = False
            CheckBoxCCW7thLastPhase.Checked = False
        Else
            '選択解除された場合
            If ComboBoxCCW3rdWaitCondition.Text.Equals(LIST_ITEM_TIME) Then
            End If
        End If

        '3rdPhase～9th Phaseチェック有無設定関数へ
        CheckBoxCCWLastPhase()

        '検定工程色表示
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' Checking the 4th box sets the 5th direction to Off and clears boxes 5th to 7th. As a result,
    ''' the 6th phase is disabled whenever it is a candidate.
    ''' </summary>
    Private Sub CheckBoxCCW4thLastPhase_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW4thLastPhase.CheckedChanged
        If CheckBoxCCW4thLastPhase.Checked = True Then
            'チェックが付けられた(選択された)場合
            'Phase 2～4 をOffに設定して、チェックを入れる.

            ComboBoxCCW5thDirection.Text = LIST_ITEM_OFF
            CheckBoxCCW5thLastPhase.Checked = False
            CheckBoxCCW6thLastPhase.Checked = False
            CheckBoxCCW7thLastPhase.Checked = False
        Else
            '選択解除された場合
            If ComboBoxCCW4thWaitCondition.Text.Equals(LIST_ITEM_TIME) Then
            End If
        End If

        '3rdPhase～9th Phaseチェック有無設定関数へ
        CheckBoxCCWLastPhase()

        '検定工程色表示
        ViewPaintCCW()
    End Sub

    ''' <summary>
    ''' Checking the 5th box sets the 6th direction to Off, and only the 6th and 7th boxes remain to
    ''' clear. The Off disables the 7th phase when it is a candidate.
    ''' </summary>
    Private Sub CheckBoxCCW5thLastPhase_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW5thLastPhase.CheckedChanged
        If CheckBoxCCW5thLastPhase.Checked = True Then
            'チェックが付けられた(選択された)場合
            'Phase 2～4 をOffに設定して、チェックを入れる.

            ComboBoxCCW6thDirection.Text = LIST_ITEM_OFF
            CheckBoxCCW6thLastPhase.Checked = False
            CheckBoxCCW7thLastPhase.Checked = False
        Else
            '選択解除された場合
            If ComboBoxCCW5thWaitCondition.Text.Equals(LIST_ITEM_TIME) Then
            End If
        End If

        '3rdPhase～9th Phaseチェック有無設定関数へ
        CheckBoxCCWLastPhase()

        '検定工程色表示
        ViewPaintCCW()

    End Sub
    ''' <summary>
    ''' Checking the 6th box sets the 7th direction to Off and clears the 7th box. The 7th direction
    ''' is never read by CheckBoxCCWLastPhase, so this Off does not change any enable flag.
    ''' </summary>
    Private Sub CheckBoxCCW6thLastPhase_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW6thLastPhase.CheckedChanged
        If CheckBoxCCW6thLastPhase.Checked = True Then
            'チェックが付けられた(選択された)場合
            'Phase 2～4 をOffに設定して、チェックを入れる.

            ComboBoxCCW7thDirection.Text = LIST_ITEM_OFF
            ' This clear is immediately undone by the 7th box's handler, which puts the check
            ' back.
            CheckBoxCCW7thLastPhase.Checked = False
        Else
            '選択解除された場合
            If ComboBoxCCW6thWaitCondition.Text.Equals(LIST_ITEM_TIME) Then
            End If
        End If

        '3rdPhase～9th Phaseチェック有無設定関数へ
        CheckBoxCCWLastPhase()

        '検定工程色表示
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' The 7th box is held checked: this handler forces Checked back to True, so clearing it has no
    ''' lasting effect and the boxes before it decide the last phase. Forcing True after a clear
    ''' raises CheckedChanged once more; that nested call finds the box already True and raises
    ''' nothing further. Unlike the other handlers, this one does not recompute the enable flags and
    ''' only repaints.
    ''' </summary>
    Private Sub CheckBoxCCW7thLastPhase_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW7thLastPhase.CheckedChanged
        'チェックが付けられた(選択された)場合
        'Phase 2～4 をOffに設定して、チェックを入れる.
        CheckBoxCCW7thLastPhase.Checked = True

        If CheckBoxCCW7thLastPhase.Checked = True Then
            '(変更はできない)

        Else
            '選択解除された場合
            If ComboBoxCCW7thWaitCondition.Text.Equals(LIST_ITEM_TIME) Then
            End If
        End If

        '検定工程色表示
        ViewPaintCCW()
    End Sub
#End Region
    ''' <summary>
    ''' Runs the same two passes as CheckBoxCWLastPhase, applied to the CCW combos, the CCW phase
    ''' controls and the g_bCCW fields read by the CCW tab drawing. Example: only the 7th box is
    ''' checked, the 1st direction is CCW with condition Angle, and the 2nd direction is Off. Every
    ''' phase is a candidate; the 2nd phase stays enabled, the 3rd is disabled, and the 4th to 7th
    ''' each depend on their own predecessor's combos.
    ''' </summary>
    Public Sub CheckBoxCCWLastPhase()
        Dim b2ndPhaseFlg As Boolean = False
        Dim b3rdPhaseFlg As Boolean = False
        Dim b4thPhaseFlg As Boolean = False
        Dim b5thPhaseFlg As Boolean = False
        Dim b6thPhaseFlg As Boolean = False
        Dim b7thPhaseFlg As Boolean = False

        ' If the 1st box is checked, no later phase can run. All six flags stay False, and the
        ' second pass skips every block.
        If CheckBoxCCW1stLastPhase.Checked Then
            'チェックがない状態
        ElseIf CheckBoxCCW2ndLastPhase.Checked Then
            '1st ワーク後に終了する
            b2ndPhaseFlg = True
        ElseIf CheckBoxCCW3rdLastPhase.Checked Then
            '2nd ワーク後に終了する
            b2ndPhaseFlg = True
            b3rdPhaseFlg = True
        ElseIf CheckBoxCCW4thLastPhase.Checked Then
            b2ndPhaseFlg = True
            b3rdPhaseFlg = True
            b4thPhaseFlg = True
        ElseIf CheckBoxCCW5thLastPhase.Checked Then
            b2ndPhaseFlg = True
            b3rdPhaseFlg = True
            b4thPhaseFlg = True
            b5thPhaseFlg = True
        ElseIf CheckBoxCCW6thLastPhase.Checked Then
            b2ndPhaseFlg = True
            b3rdPhaseFlg = True
            b4thPhaseFlg = True
            b5thPhaseFlg = True
            b6thPhaseFlg = True
        Else
            b2ndPhaseFlg = True
            b3rdPhaseFlg = True
            b4thPhaseFlg = True
            b5thPhaseFlg = True
            b6thPhaseFlg = True
            b7thPhaseFlg = True
        End If

        ' Each candidate phase is checked against the combos of the phase before it. It needs a
        ' direction of CW or CCW and one of the five end conditions, otherwise it is disabled.
        If b2ndPhaseFlg = True Then
            If ComboBoxCCW1stDirection.Text.Equals(LIST_ITEM_CW) Or ComboBoxCCW1stDirection.Text.Equals(LIST_ITEM_CCW) Then
                If ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_CLUTCH) Then
                    'Phase 条件検定が
                    'Clutch実測・ Angle実測・ Timeだった場合
                    b2ndPhaseFlg = True
                ElseIf ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_ANGLE) Or ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_TIME) Then
                    'Phase 条件検定が
                    'Clutch実測・ Angle実測・ Timeだった場合
                    b2ndPhaseFlg = True
                ElseIf ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                    b2ndPhaseFlg = True
                Else
                    b2ndPhaseFlg = False
                End If
            Else
                b2ndPhaseFlg = False
            End If
        End If
        If b3rdPhaseFlg = True Then
            If ComboBoxCCW2ndDirection.Text.Equals(LIST_ITEM_CW) Or ComboBoxCCW2ndDirection.Text.Equals(LIST_ITEM_CCW) Then
                If ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_CLUTCH) Then
                    b3rdPhaseFlg = True
                ElseIf ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_ANGLE) Or ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_TIME) Then
                    b3rdPhaseFlg = True
                ElseIf ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                    b3rdPhaseFlg = True
                Else
                    ' Any other condition text, empty text included, disables the 3rd phase.
                    b3rdPhaseFlg = False
                End If
            Else
                b3rdPhaseFlg = False
            End If
        End If
        If b4thPhaseFlg = True Then
            If ComboBoxCCW3rdDirection.Text.Equals(LIST_ITEM_CW) Or ComboBoxCCW3rdDirection.Text.Equals(LIST_ITEM_CCW) Then
                If ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_CLUTCH) Then
                    b4thPhaseFlg = True
                ElseIf ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_ANGLE) Or ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_TIME) Then
                    b4thPhaseFlg = True
                ElseIf ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                    b4thPhaseFlg = True
                Else
                    b4thPhaseFlg = False
                End If
            Else
                b4thPhaseFlg = False
            End If
        End If
        If b5thPhaseFlg = True Then
            If ComboBoxCCW4thDirection.Text.Equals(LIST_ITEM_CW) Or ComboBoxCCW4thDirection.Text.Equals(LIST_ITEM_CCW) Then
                If ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_CLUTCH) Then
                    b5thPhaseFlg = True
                ElseIf ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_ANGLE) Or ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_TIME) Then
                    b5thPhaseFlg = True
                ElseIf ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                    b5thPhaseFlg = True
                Else
                    b5thPhaseFlg = False
                End If
            Else
                b5thPhaseFlg = False
            End If
        End If
        If b6thPhaseFlg = True Then
            If ComboBoxCCW5thDirection.Text.Equals(LIST_ITEM_CW) Or ComboBoxCCW5thDirection.Text.Equals(LIST_ITEM_CCW) Then
                If ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_CLUTCH) Then
                    b6thPhaseFlg = True
                ElseIf ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_ANGLE) Or ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_TIME) Then
                    b6thPhaseFlg = True
                ElseIf ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                    b6thPhaseFlg = True
                Else
                    b6thPhaseFlg = False
                End If
            Else
                b6thPhaseFlg = False
            End If
        End If
        ' The 7th phase uses the 6th phase's combos, which are the last ones read here.
        If b7thPhaseFlg = True Then
            If ComboBoxCCW6thDirection.Text.Equals(LIST_ITEM_CW) Or ComboBoxCCW6thDirection.Text.Equals(LIST_ITEM_CCW) Then
                If ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_CLUTCH) Then
                    b7thPhaseFlg = True
                ElseIf ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_ANGLE) Or ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_TIME) Then
                    b7thPhaseFlg = True
                ElseIf ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_OVER_CURRENT) Or ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_UNDER_CURRENT) Then
                    b7thPhaseFlg = True
                Else
                    b7thPhaseFlg = False
                End If
            Else
                b7thPhaseFlg = False
            End If
        End If


        ' The Enabled state of the CCW phase controls is written on every call, as on the CW side.
        CCW2ndPhase.Enabled = b2ndPhaseFlg
        CCW3rdPhase.Enabled = b3rdPhaseFlg
        CCW4thPhase.Enabled = b4thPhaseFlg
        CCW5thPhase.Enabled = b5thPhaseFlg
        CCW6thPhase.Enabled = b6thPhaseFlg
        CCW7thPhase.Enabled = b7thPhaseFlg

        Dim bUpdateFlg As Boolean = False

        ' These fields must be updated before the Refresh below, because the CCW DrawItem handler
        ' reads them when it repaints the tabs.
        If Not g_bCCW2ndPhaseEnableFlg.Equals(b2ndPhaseFlg) Then
            g_bCCW2ndPhaseEnableFlg = b2ndPhaseFlg
            bUpdateFlg = True
        End If
        If Not g_bCCW3rdPhaseEnableFlg.Equals(b3rdPhaseFlg) Then
            g_bCCW3rdPhaseEnableFlg = b3rdPhaseFlg
            bUpdateFlg = True
        End If
        If Not g_bCCW4thPhaseEnableFlg.Equals(b4thPhaseFlg) Then
            g_bCCW4thPhaseEnableFlg = b4thPhaseFlg
            bUpdateFlg = True
        End If
        If Not g_bCCW5thPhaseEnableFlg.Equals(b5thPhaseFlg) Then
            g_bCCW5thPhaseEnableFlg = b5thPhaseFlg
            bUpdateFlg = True
        End If
        If Not g_bCCW6thPhaseEnableFlg.Equals(b6thPhaseFlg) Then
            g_bCCW6thPhaseEnableFlg = b6thPhaseFlg
            bUpdateFlg = True
        End If
        ' Any single change among the six fields is enough to request one repaint.
        If Not g_bCCW7thPhaseEnableFlg.Equals(b7thPhaseFlg) Then
            g_bCCW7thPhaseEnableFlg = b7thPhaseFlg
            bUpdateFlg = True
        End If

        '情報の更新があった場合 And データ検索中でない
        If bUpdateFlg = True And g_RestrieveFlg = False Then
            'Refresh
            Me.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Draws each CW phase tab header itself. Gray text marks a phase that cannot be used, and a
    ''' white background marks the selected tab. The colours come from the g_bCW…EnableFlg fields
    ''' and the rotation combo, so they are only as current as the last call to CheckBoxCWLastPhase.
    ''' </summary>
    Private Sub TabControlCWPhase_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControlCWPhase.DrawItem
        ' sender is the tab control being drawn, and e.Index picks the page whose text is drawn
        ' into e.Bounds.
        Dim myTabControl As TabControl = DirectCast(sender, TabControl)
        'Get the text from the tabpage
        Dim myTabName As String = myTabControl.TabPages(e.Index).Text

        'Get the color of the current tab
        Dim myBackBrush As Brush

        ' Black is the starting value, and every branch below assigns the colour again.
        Dim myForeBrush As Brush = Brushes.Black

        '無効になっているタブページの色は、Gray
        If e.Index = 0 Then
            '第一工程なら、Reverseの選択状態によって色を変える
            If ComboBoxEnableRotation.Text.Equals(LIST_ITEM_REV) Then
                ' The 1st CW phase has no enable flag. Its tab goes gray only when the rotation
                ' combo reads REV.
                myForeBrush = Brushes.DarkGray
            Else
                myForeBrush = Brushes.Black
            End If
        ElseIf e.Index = 1 Then
            '２〜第九工程ならEnableによって色を変える
            If g_bCW2ndPhaseEnableFlg = False Or ComboBoxEnableRotation.Text.Equals(LIST_ITEM_REV) Then
                ' Tabs 2 to 7 go gray when their phase is disabled or when the rotation is REV, so
                ' REV grays the whole CW row.
                myForeBrush = Brushes.DarkGray
            Else
                myForeBrush = Brushes.Black
            End If
        ElseIf e.Index = 2 Then
            If g_bCW3rdPhaseEnableFlg = False Or ComboBoxEnableRotation.Text.Equals(LIST_ITEM_REV) Then
                myForeBrush = Brushes.DarkGray
            Else
                myForeBrush = Brushes.Black
            End If
        ElseIf e.Index = 3 Then
            If g_bCW4thPhaseEnableFlg = False Or ComboBoxEnableRotation.Text.Equals(LIST_ITEM_REV) Then
                myForeBrush = Brushes.DarkGray
            Else
                myForeBrush = Brushes.Black
            End If
        ElseIf e.Index = 4 Then
            If g_bCW5thPhaseEnableFlg = False Or ComboBoxEnableRotation.Text.Equals(LIST_ITEM_REV) Then
                myForeBrush = Brushes.DarkGray
            Else
                myForeBrush = Brushes.Black
            End If
        ElseIf e.Index = 5 Then
            If g_bCW6thPhaseEnableFlg = False Or ComboBoxEnableRotation.Text.Equals(LIST_ITEM_REV) Then
                myForeBrush = Brushes.DarkGray
            Else
                myForeBrush = Brushes.Black
            End If
        Else
            ' Index 6 and any higher index land here and use the 7th phase flag.
            If g_bCW7thPhaseEnableFlg = False Or ComboBoxEnableRotation.Text.Equals(LIST_ITEM_REV) Then
                myForeBrush = Brushes.DarkGray
            Else
                myForeBrush = Brushes.Black
            End If
        End If

        'Get the string format of the current tab
        Dim mySF As StringFormat = New StringFormat()
        'This horizontally centers the text for us
        mySF.Alignment = StringAlignment.Center
        'This vertically centers the text for us
        mySF.LineAlignment = StringAlignment.Center

        '現在のタブが選択されていれば、白とする
        myBackBrush = SystemBrushes.Control
        ' The selected tab is filled white and every other tab gets the system control colour.
        ' Example: with the third tab selected, only e.Index 2 is filled white.
        If e.Index = TabControlCWPhase.SelectedIndex Then
            myBackBrush = Brushes.White
        End If


        ' 背景を描画する
        e.Graphics.FillRectangle(myBackBrush, _
                                     e.Bounds)

        'Draw the text to the screen

        e.Graphics.DrawString(myTabName, e.Font, _
                             myForeBrush, e.Bounds, mySF)
        ' Only the StringFormat created here is disposed. The Brushes and SystemBrushes members
        ' are shared stock objects and are left alone.
        mySF.Dispose()
    End Sub

    ''' <summary>
    ''' This is the CCW version of the CW tab drawing, with the same layout. Here the tabs go gray
    ''' when the rotation combo reads FWD, and the g_bCCW fields are used. So FWD grays the whole
    ''' CCW row, while REV grays the CW row.
    ''' </summary>
    Private Sub TabControlCCWPhase_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControlCCWPhase.DrawItem
        Dim myTabControl As TabControl = DirectCast(sender, TabControl)
        'Get the text from the tabpage
        Dim myTabName As String = myTabControl.TabPages(e.Index).Text

        'Get the color of the current tab
        Dim myBackBrush As Brush

        ' No starting value is given here, but every branch below assigns one before DrawString
        ' uses it.
        Dim myForeBrush As Brush

        '無効になっているタブページの色は、Gray
        If e.Index = 0 Then
            '第一工程なら、Fwdの選択状態によって色を変える
            If ComboBoxEnableRotation.Text.Equals(LIST_ITEM_FWD) Then
                ' The 1st CCW phase has no enable flag, so only the FWD setting grays its tab.
                myForeBrush = Brushes.DarkGray
            Else
                myForeBrush = Brushes.Black
            End If
        ElseIf e.Index = 1 Then
            '第二工程以降はTrueならば、選択されたCW/CCW設定によって色を変える。Falseならば、GrayoutText
            If g_bCCW2ndPhaseEnableFlg = False Or ComboBoxEnableRotation.Text.Equals(LIST_ITEM_FWD) Then
                ' Tabs 2 to 7 go gray when their stored flag is False or the rotation is FWD. For
                ' example, a phase disabled by CheckBoxCCWLastPhase shows gray even when the
                ' rotation allows CCW.
                myForeBrush = Brushes.DarkGray
            Else
                myForeBrush = Brushes.Black
            End If
        ElseIf e.Index = 2 Then
            If g_bCCW3rdPhaseEnableFlg = False Or ComboBoxEnableRotation.Text.Equals(LIST_ITEM_FWD) Then
                myForeBrush = Brushes.DarkGray
            Else
                myForeBrush = Brushes.Black
            End If
        ElseIf e.Index = 3 Then
            If g_bCCW4thPhaseEnableFlg = False Or ComboBoxEnableRotation.Text.Equals(LIST_ITEM_FWD) Then
                myForeBrush = Brushes.DarkGray
            Else
                myForeBrush = Brushes.Black
            End If
        ElseIf e.Index = 4 Then
            If g_bCCW5thPhaseEnableFlg = False Or ComboBoxEnableRotation.Text.Equals(LIST_ITEM_FWD) Then
                myForeBrush = Brushes.DarkGray
            Else
                myForeBrush = Brushes.Black
            End If
        ElseIf e.Index = 5 Then
            If g_bCCW6thPhaseEnableFlg = False Or ComboBoxEnableRotation.Text.Equals(LIST_ITEM_FWD) Then
                myForeBrush = Brushes.DarkGray
            Else
                myForeBrush = Brushes.Black
            End If
        Else
            ' Index 6 and beyond use the 7th phase flag.
            If g_bCCW7thPhaseEnableFlg = False Or ComboBoxEnableRotation.Text.Equals(LIST_ITEM_FWD) Then
                myForeBrush = Brushes.DarkGray
            Else
                myForeBrush = Brushes.Black
            End If
        End If

        'Get the string format of the current tab
        Dim mySF As StringFormat = New StringFormat()
        'This horizontally centers the text for us
        mySF.Alignment = StringAlignment.Center
        'This vertically centers the text for us
        mySF.LineAlignment = StringAlignment.Center

        ' The background starts as the system control colour and turns white only for the selected
        ' page.
        myBackBrush = SystemBrushes.Control
        If e.Index = TabControlCCWPhase.SelectedIndex Then
            myBackBrush = Brushes.White
        End If


        ' 背景を描画する
        e.Graphics.FillRectangle(myBackBrush, _
                                     e.Bounds)
        'Draw the text to the screen

        e.Graphics.DrawString(myTabName, e.Font, _
                             myForeBrush, e.Bounds, mySF)
        ' The StringFormat made for this tab is released here, and a fresh one is made for each
        ' tab drawn.
        mySF.Dispose()
    End Sub

#Region "Reset Control"

#End Region
#Region "LEDIndicate"
    'コンボボックスListLED点灯方法項目を更新する
    Private Sub CW_LEDIndicate_Update()
        ' Rebuilds the list of each of the seven CW OK-indicate combos as Light, Flash, Off, and
        ' restores the selected position it had before. Any item text change in those constants
        ' shows up after this runs.
        Dim intIndex As Integer = 0
        ' CommonLib is used only to log a failure in the Catch below.
        Dim cl As New CommonLib

        ' One Try covers all seven phases, so the first failure stops the phases after it from
        ' being rebuilt.
        Try
            '第一工程
            intIndex = ComboBoxCW1stOKIndicate.SelectedIndex
            ' Clear drops the current selection, which is why the index is saved first and then
            ' restored by position. Example: a saved 1 selects LIST_ITEM_FLASH again, and a saved
            ' -1 (nothing selected) stays unselected.
            ComboBoxCW1stOKIndicate.Items.Clear()
            ComboBoxCW1stOKIndicate.Items.Add(LIST_ITEM_LIGHT)
            ComboBoxCW1stOKIndicate.Items.Add(LIST_ITEM_FLASH)
            ComboBoxCW1stOKIndicate.Items.Add(LIST_ITEM_OFF)
            ' The new list has three items, so only -1 to 2 can be restored. A saved index above 2
            ' makes this assignment throw, and the Catch takes over.
            ComboBoxCW1stOKIndicate.SelectedIndex = intIndex

            '第二工程
            intIndex = ComboBoxCW2ndOKIndicate.SelectedIndex
            ComboBoxCW2ndOKIndicate.Items.Clear()
            ComboBoxCW2ndOKIndicate.Items.Add(LIST_ITEM_LIGHT)
            ComboBoxCW2ndOKIndicate.Items.Add(LIST_ITEM_FLASH)
            ComboBoxCW2ndOKIndicate.Items.Add(LIST_ITEM_OFF)
            ComboBoxCW2ndOKIndicate.SelectedIndex = intIndex

            '第三工程
            intIndex = ComboBoxCW3rdOKIndicate.SelectedIndex
            ComboBoxCW3rdOKIndicate.Items.Clear()
            ComboBoxCW3rdOKIndicate.Items.Add(LIST_ITEM_LIGHT)
            ComboBoxCW3rdOKIndicate.Items.Add(LIST_ITEM_FLASH)
            ComboBoxCW3rdOKIndicate.Items.Add(LIST_ITEM_OFF)
            ComboBoxCW3rdOKIndicate.SelectedIndex = intIndex

            '第四工程
            intIndex = ComboBoxCW4thOKIndicate.SelectedIndex
            ComboBoxCW4thOKIndicate.Items.Clear()
            ComboBoxCW4thOKIndicate.Items.Add(LIST_ITEM_LIGHT)
            ComboBoxCW4thOKIndicate.Items.Add(LIST_ITEM_FLASH)
            ComboBoxCW4thOKIndicate.Items.Add(LIST_ITEM_OFF)
            ComboBoxCW4thOKIndicate.SelectedIndex = intIndex

            '第五工程
            intIndex = ComboBoxCW5thOKIndicate.SelectedIndex
            ComboBoxCW5thOKIndicate.Items.Clear()
            ComboBoxCW5thOKIndicate.Items.Add(LIST_ITEM_LIGHT)
            ComboBoxCW5thOKIndicate.Items.Add(LIST_ITEM_FLASH)
            ComboBoxCW5thOKIndicate.Items.Add(LIST_ITEM_OFF)
            ComboBoxCW5thOKIndicate.SelectedIndex = intIndex

            '第六工程
            intIndex = ComboBoxCW6thOKIndicate.SelectedIndex
            ComboBoxCW6thOKIndicate.Items.Clear()
            ComboBoxCW6thOKIndicate.Items.Add(LIST_ITEM_LIGHT)
            ComboBoxCW6thOKIndicate.Items.Add(LIST_ITEM_FLASH)
            ComboBoxCW6thOKIndicate.Items.Add(LIST_ITEM_OFF)
            ComboBoxCW6thOKIndicate.SelectedIndex = intIndex

            '第七工程
            intIndex = ComboBoxCW7thOKIndicate.SelectedIndex
            ComboBoxCW7thOKIndicate.Items.Clear()
            ComboBoxCW7thOKIndicate.Items.Add(LIST_ITEM_LIGHT)
            ComboBoxCW7thOKIndicate.Items.Add(LIST_ITEM_FLASH)
            ComboBoxCW7thOKIndicate.Items.Add(LIST_ITEM_OFF)
            ' The 7th phase is the last of the seven rebuilt here.
            ComboBoxCW7thOKIndicate.SelectedIndex = intIndex

        Catch ex As Exception
            ' Logs the name of this method and the exception message. The error goes no further
            ' than this, so the caller cannot tell that later combos kept their old lists.
            cl.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub
#End Region
End Class

#End Region
