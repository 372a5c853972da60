' Keeps the seven CW and the seven CCW judgement check boxes mutually exclusive within each group,
' and asks for a repaint of that direction after every change. Checking a box clears its six
' siblings. Each sibling that actually flips raises its own CheckedChanged handler, which skips
' the clearing block but still repaints, so one click can lead to several repaint calls. On a
' check, the handler also refreshes the LED indicate choices for that direction; for CCW this
' rebuilds seven combo box lists and keeps their selections. Repaint requests reach
' gShowSettingForm only while gSettingGraph is False.
Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

    '----- for PAINT -----

    ' Update CCW LEDINDICATE type(Light/Flash/Off)
    Private Sub CCW_LEDIndicate_Update()
        ' Carries each box's selection across its rebuild, because clearing Items drops the
        ' current selection; a saved -1 (nothing selected) is restored as -1.
        Dim NowSelectedIndex As Integer = 0
        ' Used only by the Catch below to log a failure.
        Dim cmnLib As New CommonLib

        ' One Try wraps all seven boxes, so an exception on any box leaves the later boxes in this
        ' method unrebuilt.
        Try
            '1st
            NowSelectedIndex = ComboBoxCCW1stOKIndicate.SelectedIndex
            ' Clearing first keeps the list at exactly three entries instead of growing on every
            ' call.
            ComboBoxCCW1stOKIndicate.Items.Clear()
            ComboBoxCCW1stOKIndicate.Items.Add(LIST_ITEM_LIGHT)
            ComboBoxCCW1stOKIndicate.Items.Add(LIST_ITEM_FLASH)
            ComboBoxCCW1stOKIndicate.Items.Add(LIST_ITEM_OFF)
            ' Restoring by index works because the same three items are re-added in the same
            ' order; example: Flash at index 1 before the rebuild is index 1, Flash again, after
            ' it. A saved index above 2 would throw and end the method in the Catch.
            ComboBoxCCW1stOKIndicate.SelectedIndex = NowSelectedIndex

            '2nd
            NowSelectedIndex = ComboBoxCCW2ndOKIndicate.SelectedIndex
            ' The 2nd box uses the same save, clear, refill, restore sequence, with the same item
            ' order, so an index names the same choice in every box.
            ComboBoxCCW2ndOKIndicate.Items.Clear()
            ComboBoxCCW2ndOKIndicate.Items.Add(LIST_ITEM_LIGHT)
            ComboBoxCCW2ndOKIndicate.Items.Add(LIST_ITEM_FLASH)
            ComboBoxCCW2ndOKIndicate.Items.Add(LIST_ITEM_OFF)
            ComboBoxCCW2ndOKIndicate.SelectedIndex = NowSelectedIndex

            '3rd
            NowSelectedIndex = ComboBoxCCW3rdOKIndicate.SelectedIndex
            ' The 3rd box is rebuilt the same way; its saved index is taken before Clear, since
            ' after Clear it would read -1.
            ComboBoxCCW3rdOKIndicate.Items.Clear()
            ComboBoxCCW3rdOKIndicate.Items.Add(LIST_ITEM_LIGHT)
            ComboBoxCCW3rdOKIndicate.Items.Add(LIST_ITEM_FLASH)
            ComboBoxCCW3rdOKIndicate.Items.Add(LIST_ITEM_OFF)
            ComboBoxCCW3rdOKIndicate.SelectedIndex = NowSelectedIndex

            '4th
            NowSelectedIndex = ComboBoxCCW4thOKIndicate.SelectedIndex
            ' The 4th box follows the identical sequence.
            ComboBoxCCW4thOKIndicate.Items.Clear()
            ComboBoxCCW4thOKIndicate.Items.Add(LIST_ITEM_LIGHT)
            ComboBoxCCW4thOKIndicate.Items.Add(LIST_ITEM_FLASH)
            ComboBoxCCW4thOKIndicate.Items.Add(LIST_ITEM_OFF)
            ComboBoxCCW4thOKIndicate.SelectedIndex = NowSelectedIndex

            '5th
            NowSelectedIndex = ComboBoxCCW5thOKIndicate.SelectedIndex
            ' The 5th box follows the identical sequence.
            ComboBoxCCW5thOKIndicate.Items.Clear()
            ComboBoxCCW5thOKIndicate.Items.Add(LIST_ITEM_LIGHT)
            ComboBoxCCW5thOKIndicate.Items.Add(LIST_ITEM_FLASH)
            ComboBoxCCW5thOKIndicate.Items.Add(LIST_ITEM_OFF)
            ComboBoxCCW5thOKIndicate.SelectedIndex = NowSelectedIndex

            '6th
            NowSelectedIndex = ComboBoxCCW6thOKIndicate.SelectedIndex
            ' The 6th box follows the identical sequence.
            ComboBoxCCW6thOKIndicate.Items.Clear()
            ComboBoxCCW6thOKIndicate.Items.Add(LIST_ITEM_LIGHT)
            ComboBoxCCW6thOKIndicate.Items.Add(LIST_ITEM_FLASH)
            ComboBoxCCW6thOKIndicate.Items.Add(LIST_ITEM_OFF)
            ComboBoxCCW6thOKIndicate.SelectedIndex = NowSelectedIndex

            '7th
            NowSelectedIndex = ComboBoxCCW7thOKIndicate.SelectedIndex
            ' The 7th box is the last rebuilt; an exception on any earlier box means this one is
            ' never reached.
            ComboBoxCCW7thOKIndicate.Items.Clear()
            ComboBoxCCW7thOKIndicate.Items.Add(LIST_ITEM_LIGHT)
            ComboBoxCCW7thOKIndicate.Items.Add(LIST_ITEM_FLASH)
            ComboBoxCCW7thOKIndicate.Items.Add(LIST_ITEM_OFF)
            ComboBoxCCW7thOKIndicate.SelectedIndex = NowSelectedIndex

        Catch ex As Exception
            ' Logs the method name and exception message with an empty third argument and does not
            ' rethrow, so the calling handler continues and still repaints.
            cmnLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, "")
        End Try
    End Sub
    ''' <summary>
    ''' Runs on both check and uncheck. Example: with 3rd checked, checking 1st unchecks 3rd, whose
    ''' handler sees Checked False and only calls ViewPaintCW; this handler then refreshes the LED
    ''' choices and calls ViewPaintCW again, for two calls in all. Unchecking 1st by hand leaves no
    ''' CW box checked and only repaints.
    ''' </summary>
    Private Sub CheckBoxCW1stJudgement_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW1stJudgement.CheckedChanged

        If CheckBoxCW1stJudgement.Checked = True Then
            CheckBoxCW2ndJudgement.Checked = False
            CheckBoxCW3rdJudgement.Checked = False
            CheckBoxCW4thJudgement.Checked = False
            CheckBoxCW5thJudgement.Checked = False
            CheckBoxCW6thJudgement.Checked = False
            CheckBoxCW7thJudgement.Checked = False
            ' Called after the six siblings are cleared, so at this point at most this CW box is
            ' checked.
            CW_LEDIndicate_Update()
        End If
        ' [不良原因]　LED色変更時、グラフ非表示のときエラーが発生する
        ' [対策理論]　変更されたLED色を適切にグラフ表示できるようにする
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' Applies the same exclusive rule to the 2nd CW box; only the check transition clears siblings
    ''' and refreshes the LED choices, and every transition repaints.
    ''' </summary>
    Private Sub CheckBoxCW2ndJudgement_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW2ndJudgement.CheckedChanged

        If CheckBoxCW2ndJudgement.Checked = True Then
            CheckBoxCW1stJudgement.Checked = False
            CheckBoxCW3rdJudgement.Checked = False
            CheckBoxCW4thJudgement.Checked = False
            CheckBoxCW5thJudgement.Checked = False
            CheckBoxCW6thJudgement.Checked = False
            CheckBoxCW7thJudgement.Checked = False
            CW_LEDIndicate_Update()
        End If
        ' [不良原因]　LED色変更時、グラフ非表示のときエラーが発生する
        ' [対策理論]　変更されたLED色を適切にグラフ表示できるようにする
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' Applies the same rule to the 3rd CW box; sibling boxes that were already unchecked raise no
    ''' event, so they add no repaint.
    ''' </summary>
    Private Sub CheckBoxCW3rdJudgement_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW3rdJudgement.CheckedChanged

        If CheckBoxCW3rdJudgement.Checked = True Then
            CheckBoxCW1stJudgement.Checked = False
            CheckBoxCW2ndJudgement.Checked = False
            CheckBoxCW4thJudgement.Checked = False
            CheckBoxCW5thJudgement.Checked = False
            CheckBoxCW6thJudgement.Checked = False
            CheckBoxCW7thJudgement.Checked = False
            CW_LEDIndicate_Update()
        End If
        ' [不良原因]　LED色変更時、グラフ非表示のときエラーが発生する
        ' [対策理論]　変更されたLED色を適切にグラフ表示できるようにする
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' Applies the same rule to the 4th CW box.
    ''' </summary>
    Private Sub CheckBoxCW4thJudgement_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW4thJudgement.CheckedChanged

        If CheckBoxCW4thJudgement.Checked = True Then
            CheckBoxCW1stJudgement.Checked = False
            CheckBoxCW2ndJudgement.Checked = False
            CheckBoxCW3rdJudgement.Checked = False
            CheckBoxCW5thJudgement.Checked = False
            CheckBoxCW6thJudgement.Checked = False
            CheckBoxCW7thJudgement.Checked = False
            CW_LEDIndicate_Update()
        End If
        ' [不良原因]　LED色変更時、グラフ非表示のときエラーが発生する
        ' [対策理論]　変更されたLED色を適切にグラフ表示できるようにする
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' Applies the same rule to the 5th CW box.
    ''' </summary>
    Private Sub CheckBoxCW5thJudgement_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW5thJudgement.CheckedChanged

        If CheckBoxCW5thJudgement.Checked = True Then
            CheckBoxCW1stJudgement.Checked = False
            CheckBoxCW2ndJudgement.Checked = False
            CheckBoxCW3rdJudgement.Checked = False
            CheckBoxCW4thJudgement.Checked = False
            CheckBoxCW6thJudgement.Checked = False
            CheckBoxCW7thJudgement.Checked = False
            CW_LEDIndicate_Update()
        End If
        ' [不良原因]　LED色変更時、グラフ非表示のときエラーが発生する
        ' [対策理論]　変更されたLED色を適切にグラフ表示できるようにする
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' Applies the same rule to the 6th CW box.
    ''' </summary>
    Private Sub CheckBoxCW6thJudgement_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW6thJudgement.CheckedChanged

        If CheckBoxCW6thJudgement.Checked = True Then
            CheckBoxCW1stJudgement.Checked = False
            CheckBoxCW2ndJudgement.Checked = False
            CheckBoxCW3rdJudgement.Checked = False
            CheckBoxCW4thJudgement.Checked = False
            CheckBoxCW5thJudgement.Checked = False
            CheckBoxCW7thJudgement.Checked = False
            CW_LEDIndicate_Update()
        End If
        ' [不良原因]　LED色変更時、グラフ非表示のときエラーが発生する
        ' [対策理論]　変更されたLED色を適切にグラフ表示できるようにする
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' Applies the same rule to the 7th CW box, which closes the group; every CW box clears all six
    ''' others, so the rule holds whichever box is checked.
    ''' </summary>
    Private Sub CheckBoxCW7thJudgement_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCW7thJudgement.CheckedChanged

        If CheckBoxCW7thJudgement.Checked = True Then
            CheckBoxCW1stJudgement.Checked = False
            CheckBoxCW2ndJudgement.Checked = False
            CheckBoxCW3rdJudgement.Checked = False
            CheckBoxCW4thJudgement.Checked = False
            CheckBoxCW5thJudgement.Checked = False
            CheckBoxCW6thJudgement.Checked = False
            CW_LEDIndicate_Update()
        End If
        ' [不良原因]　LED色変更時、グラフ非表示のときエラーが発生する
        ' [対策理論]　変更されたLED色を適切にグラフ表示できるようにする
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' Mirrors the CW handlers for the CCW group. On a check it calls CCW_LEDIndicate_Update, which
    ''' rebuilds the seven CCW OK indicate lists while keeping their selections, and then the
    ''' handler repaints the CCW side.
    ''' </summary>
    Private Sub CheckBoxCCW1stJudgement_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW1stJudgement.CheckedChanged

        If CheckBoxCCW1stJudgement.Checked = True Then
            CheckBoxCCW2ndJudgement.Checked = False
            CheckBoxCCW3rdJudgement.Checked = False
            CheckBoxCCW4thJudgement.Checked = False
            CheckBoxCCW5thJudgement.Checked = False
            CheckBoxCCW6thJudgement.Checked = False
            CheckBoxCCW7thJudgement.Checked = False
            ' The combo rebuild runs once per user check rather than once per cleared sibling,
            ' because the sibling handlers see Checked False and skip this block.
            CCW_LEDIndicate_Update()
        End If
        ' [不良原因]　LED色変更時、グラフ非表示のときエラーが発生する
        ' [対策理論]　変更されたLED色を適切にグラフ表示できるようにする
        ViewPaintCCW()
    End Sub

    ''' <summary>
    ''' Applies the same exclusive rule to the 2nd CCW box.
    ''' </summary>
    Private Sub CheckBoxCCW2ndJudgement_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW2ndJudgement.CheckedChanged

        If CheckBoxCCW2ndJudgement.Checked = True Then
            CheckBoxCCW1stJudgement.Checked = False
            CheckBoxCCW3rdJudgement.Checked = False
            CheckBoxCCW4thJudgement.Checked = False
            CheckBoxCCW5thJudgement.Checked = False
            CheckBoxCCW6thJudgement.Checked = False
            CheckBoxCCW7thJudgement.Checked = False
            CCW_LEDIndicate_Update()
        End If
        ' [不良原因]　LED色変更時、グラフ非表示のときエラーが発生する
        ' [対策理論]　変更されたLED色を適切にグラフ表示できるようにする
        ViewPaintCCW()
    End Sub

    ''' <summary>
    ''' Applies the same exclusive rule to the 3rd CCW box.
    ''' </summary>
    Private Sub CheckBoxCCW3rdJudgement_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW3rdJudgement.CheckedChanged

        If CheckBoxCCW3rdJudgement.Checked = True Then
            CheckBoxCCW1stJudgement.Checked = False
            CheckBoxCCW2ndJudgement.Checked = False
            CheckBoxCCW4thJudgement.Checked = False
            CheckBoxCCW5thJudgement.Checked = False
            CheckBoxCCW6thJudgement.Checked = False
            CheckBoxCCW7thJudgement.Checked = False
            CCW_LEDIndicate_Update()
        End If
        ' [不良原因]　LED色変更時、グラフ非表示のときエラーが発生する
        ' [対策理論]　変更されたLED色を適切にグラフ表示できるようにする
        ViewPaintCCW()
    End Sub

    ''' <summary>
    ''' Applies the same exclusive rule to the 4th CCW box.
    ''' </summary>
    Private Sub CheckBoxCCW4thJudgement_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW4thJudgement.CheckedChanged

        If CheckBoxCCW4thJudgement.Checked = True Then
            CheckBoxCCW1stJudgement.Checked = False
            CheckBoxCCW2ndJudgement.Checked = False
            CheckBoxCCW3rdJudgement.Checked = False
            CheckBoxCCW5thJudgement.Checked = False
            CheckBoxCCW6thJudgement.Checked = False
            CheckBoxCCW7thJudgement.Checked = False
            CCW_LEDIndicate_Update()
        End If
        ' [不良原因]　LED色変更時、グラフ非表示のときエラーが発生する
        ' [対策理論]　変更されたLED色を適切にグラフ表示できるようにする
        ViewPaintCCW()
    End Sub

    ''' <summary>
    ''' Applies the same exclusive rule to the 5th CCW box.
    ''' </summary>
    Private Sub CheckBoxCCW5thJudgement_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW5thJudgement.CheckedChanged

        If CheckBoxCCW5thJudgement.Checked = True Then
            CheckBoxCCW1stJudgement.Checked = False
            CheckBoxCCW2ndJudgement.Checked = False
            CheckBoxCCW3rdJudgement.Checked = False
            CheckBoxCCW4thJudgement.Checked = False
            CheckBoxCCW6thJudgement.Checked = False
            CheckBoxCCW7thJudgement.Checked = False
            CCW_LEDIndicate_Update()
        End If
        ' [不良原因]　LED色変更時、グラフ非表示のときエラーが発生する
        ' [対策理論]　変更されたLED色を適切にグラフ表示できるようにする
        ViewPaintCCW()
    End Sub

    ''' <summary>
    ''' Applies the same exclusive rule to the 6th CCW box.
    ''' </summary>
    Private Sub CheckBoxCCW6thJudgement_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW6thJudgement.CheckedChanged

        If CheckBoxCCW6thJudgement.Checked = True Then
            CheckBoxCCW1stJudgement.Checked = False
            CheckBoxCCW2ndJudgement.Checked = False
            CheckBoxCCW3rdJudgement.Checked = False
            CheckBoxCCW4thJudgement.Checked = False
            CheckBoxCCW5thJudgement.Checked = False
            CheckBoxCCW7thJudgement.Checked = False
            CCW_LEDIndicate_Update()
        End If
        ' [不良原因]　LED色変更時、グラフ非表示のときエラーが発生する
        ' [対策理論]　変更されたLED色を適切にグラフ表示できるようにする
        ViewPaintCCW()
    End Sub

    ''' <summary>
    ''' Applies the same exclusive rule to the 7th CCW box; as in the CW group, each CCW box clears
    ''' all six others.
    ''' </summary>
    Private Sub CheckBoxCCW7thJudgement_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCCW7thJudgement.CheckedChanged

        If CheckBoxCCW7thJudgement.Checked = True Then
            CheckBoxCCW1stJudgement.Checked = False
            CheckBoxCCW2ndJudgement.Checked = False
            CheckBoxCCW3rdJudgement.Checked = False
            CheckBoxCCW4thJudgement.Checked = False
            CheckBoxCCW5thJudgement.Checked = False
            CheckBoxCCW6thJudgement.Checked = False
            CCW_LEDIndicate_Update()
        End If
        ' [不良原因]　LED色変更時、グラフ非表示のときエラーが発生する
        ' [対策理論]　変更されたLED色を適切にグラフ表示できるようにする
        ViewPaintCCW()
    End Sub

    ''' <summary>
    ''' Forwards the CW repaint to gShowSettingForm only when gSettingGraph is False; when it is
    ''' True, every CW handler's repaint request does nothing.
    ''' </summary>
    Private Sub ViewPaintCW()
        If gSettingGraph = False Then gShowSettingForm.PaintCW()
    End Sub

    ''' <summary>
    ''' Forwards the CCW repaint under the same gSettingGraph condition as the CW side, so both
    ''' directions are enabled or suppressed together.
    ''' </summary>
    Private Sub ViewPaintCCW()
        If gSettingGraph = False Then gShowSettingForm.PaintCCW()
    End Sub

End Class
