Option Compare Text

Partial Public Class ShowSetting
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Horizontal shifts of the last-phase and OK-judgement captions under their triangles, set with
    ''' the caption text in each SetLanguage_ method.
    ''' </summary>
    Public G_iTriLastSubPos As Integer = 0
    Public G_iTriJudgeSubPos As Integer = 0

    ' Phase x positions on the graph, as GetRectanglePositionCW/CCW place them: HORIZONTAL_START + 148 per phase.
    Private Const PHASE_X_STEP As Integer = 148

    Public Sub New(ByVal MF As RalsanexForm)

        InitializeComponent()

        ' The graph captions and list item names are used by the first paint.
        SetLanguage()

    End Sub

    ''' <summary>
    ''' Redraws the forward graph and its phase values after a change on the main form.
    ''' </summary>
    Public Sub PaintCW()
        ' The picture is rebuilt in layers, so the order matters: DrawAxes replaces the whole
        ' image with a blank one, then the current curve and its phase marks are drawn onto it,
        ' then the earlier curve. Where the curves overlap, the earlier one is on top. DrawGraph
        ' and DrawPhaseMarks draw nothing while the picture has no image, so they must follow
        ' DrawAxes. SetGraphDataCW only fills text boxes and can run at any point. PaintCCW keeps
        ' the same order for the reverse picture.
        PictureBoxCW.Refresh()
        RalsanexForm.GetRectanglePositionCW()
        DrawAxesCW()
        DrawGraphCW()
        DrawGraphCWBefore()
        SetGraphDataCW()
    End Sub

    ''' <summary>
    ''' Redraws the reverse graph and its phase values after a change on the main form.
    ''' </summary>
    Public Sub PaintCCW()
        PictureBoxCCW.Refresh()
        RalsanexForm.GetRectanglePositionCCW()
        DrawAxesCCW()
        DrawGraphCCW()
        DrawGraphCCWBefore()
        SetGraphDataCCW()
    End Sub

    '-------------------------------------------------------------------------------
    '	Fills one phase group: speed, pass condition, the checked failure conditions in the
    '	order clutch, over/under angle, over/under time, over/under current (at most six rows,
    '	unused rows hidden), and the wait condition.
    '-------------------------------------------------------------------------------
    Private Sub SetGraphDataMain(ByVal txtSpeed As TextBox, ByVal txtCondition As TextBox, ByVal txtConditionValue As TextBox _
                               , ByVal txtNOK1 As TextBox, ByVal txtNOK2 As TextBox, ByVal txtNOK3 As TextBox _
                               , ByVal txtNOK4 As TextBox, ByVal txtNOK5 As TextBox, ByVal txtNOK6 As TextBox _
                               , ByVal lblNOK1 As Label, ByVal lblNOK2 As Label, ByVal lblNOK3 As Label _
                               , ByVal lblNOK4 As Label, ByVal lblNOK5 As Label, ByVal lblNOK6 As Label _
                               , ByVal lblConditionUnit As Label _
                               , ByVal lblNOKUnit1 As Label, ByVal lblNOKUnit2 As Label, ByVal lblNOKUnit3 As Label _
                               , ByVal lblNOKUnit4 As Label, ByVal lblNOKUnit5 As Label, ByVal lblNOKUnit6 As Label _
                               , ByVal iSpeed As Integer, ByVal strCondition As String _
                               , ByVal dCondition As Double, ByVal dCondition2 As Double _
                               , ByVal dOverAngle As Double, ByVal dUnderAngle As Double _
                               , ByVal dOverTime As Double, ByVal dUnderTime As Double _
                               , ByVal dOverCurrent As Double, ByVal dUnderCurrent As Double _
                               , ByVal chkClutch As CheckBox, ByVal chkOverAngle As CheckBox, ByVal chkUnderAngle As CheckBox _
                               , ByVal chkOverTime As CheckBox, ByVal chkUnderTime As CheckBox _
                               , ByVal chkOverCurrent As CheckBox, ByVal chkUnderCurrent As CheckBox _
                               , ByVal cmbWaitCondition As ComboBox, ByVal dWaitCondition As Double _
                               , ByVal lblWaitCondition As Label, ByVal txtWaitCondition As TextBox, ByVal lblWaitConditionUnit As Label)

        ' CommonLib is used here only to log an exception caught below.
        Dim comm As New CommonLib
        Dim strDegree As String = "[" & System.Text.Encoding.UTF8.GetString(New Byte() {&HC2, &HB0}) & "]"
        ' These three arrays are the six display rows, filled top-down with no gaps.
        Dim txtNOK() As TextBox = {txtNOK1, txtNOK2, txtNOK3, txtNOK4, txtNOK5, txtNOK6}
        Dim lblNOK() As Label = {lblNOK1, lblNOK2, lblNOK3, lblNOK4, lblNOK5, lblNOK6}
        Dim lblNOKUnit() As Label = {lblNOKUnit1, lblNOKUnit2, lblNOKUnit3, lblNOKUnit4, lblNOKUnit5, lblNOKUnit6}
        ' The four arrays from here on are index-aligned. Entry i of chkNOK, strNOKItem,
        ' strNOKValue and strNOKUnit all describe the same failure condition. A new condition has
        ' to be added at the same index in all four.
        Dim chkNOK() As CheckBox = {chkClutch, chkOverAngle, chkUnderAngle, chkOverTime, chkUnderTime, chkOverCurrent, chkUnderCurrent}
        Dim strNOKItem() As String = {LIST_ITEM_CLUTCH, LIST_ITEM_OVER_ANGLE, LIST_ITEM_UNDER_ANGLE, LIST_ITEM_OVER_TIME, LIST_ITEM_UNDER_TIME, LIST_ITEM_OVER_CURRENT, LIST_ITEM_UNDER_CURRENT}
        ' Clutch has no limit value, so it shows "-" with the "[-]" unit. Doubles are formatted
        ' with the current culture, so 1.5 may appear as 1,5.
        Dim strNOKValue() As String = {"-", dOverAngle.ToString(), dUnderAngle.ToString(), dOverTime.ToString(), dUnderTime.ToString(), dOverCurrent.ToString(), dUnderCurrent.ToString()}
        Dim strNOKUnit() As String = {"[-]", strDegree, strDegree, "[s]", "[s]", "[%]", "[%]"}
        ' iRow is both the next row to fill and, after the loop, the count of filled rows.
        Dim iRow As Integer = 0

        Try
            txtSpeed.Text = iSpeed.ToString()

            ' The pass condition shows the main form's condition name, its value and unit.
            txtCondition.Text = strCondition & ":"
            ' The main form's condition names are compared with String.Equals. That comparison is
            ' case-sensitive whatever Option Compare says. For example, an angle condition shows
            ' dCondition with strDegree as its unit.
            If strCondition.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                txtConditionValue.Text = dCondition.ToString()
                lblConditionUnit.Text = "[s]"
            ElseIf strCondition.Equals(RalsanexForm.LIST_ITEM_ANGLE) Then
                txtConditionValue.Text = dCondition.ToString()
                lblConditionUnit.Text = strDegree
            ElseIf strCondition.Equals(RalsanexForm.LIST_ITEM_OVER_CURRENT) Or strCondition.Equals(RalsanexForm.LIST_ITEM_UNDER_CURRENT) Then
                txtConditionValue.Text = dCondition2.ToString()
                lblConditionUnit.Text = "[%]"
            Else
                txtConditionValue.Text = "-"
                lblConditionUnit.Text = "[-]"
            End If

            ' This loop walks all seven candidate conditions in array order and copies each
            ' checked one into the next free row. Because there are seven candidates and six rows,
            ' checking all seven drops under-current. For example, with clutch, over time and
            ' under current checked, rows 0 to 2 become clutch/"-"/"[-]", over
            ' time/dOverTime/"[s]" and under current/dUnderCurrent/"[%]".
            For i As Integer = 0 To chkNOK.Length - 1
                If chkNOK(i).Checked And iRow < txtNOK.Length Then
                    lblNOK(iRow).Text = strNOKItem(i) & ":"
                    txtNOK(iRow).Text = strNOKValue(i)
                    lblNOKUnit(iRow).Text = strNOKUnit(i)
                    iRow = iRow + 1
                End If
            Next
            ' Rows from iRow onward are hidden, and the filled ones are shown again. In the
            ' example above, rows 3 to 5 disappear. If nothing is checked, all six are hidden.
            For i As Integer = 0 To txtNOK.Length - 1
                lblNOK(i).Visible = (i < iRow)
                txtNOK(i).Visible = (i < iRow)
                lblNOKUnit(i).Visible = (i < iRow)
            Next

            ' The wait condition label copies the combo box text. A numeric value appears only
            ' when that text is the main form's time item; every other choice shows "-".
            lblWaitCondition.Text = cmbWaitCondition.Text & ":"
            If cmbWaitCondition.Text.Equals(RalsanexForm.LIST_ITEM_TIME) Then
                txtWaitCondition.Text = dWaitCondition.ToString()
                lblWaitConditionUnit.Text = "[s]"
            Else
                txtWaitCondition.Text = "-"
                lblWaitConditionUnit.Text = "[-]"
            End If

        Catch ex As Exception
            ' The error is only logged. Controls set before the failure keep their new text, and
            ' the rest keep their old text.
            comm.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try

    End Sub

#Region "Graph"
    Private Sub DrawAxesCW()
        DrawAxes(PictureBoxCW)
    End Sub

    Private Sub DrawGraphCW()
        ' The current curve is blue when no colour is configured. Its marks are drawn straight
        ' after it, on the same image.
        DrawGraph(PictureBoxCW, RalsanexForm.G_listPointCW, RalsanexForm.G_strCWGraphColor, Color.Blue)
        ' Element i of each array belongs to phase i+1. Both arrays have seven entries, matching
        ' the seven phase lines DrawAxes draws.
        DrawPhaseMarks(PictureBoxCW _
                     , New CheckBox() {RalsanexForm.CheckBoxCW1stLastPhase, RalsanexForm.CheckBoxCW2ndLastPhase, RalsanexForm.CheckBoxCW3rdLastPhase, RalsanexForm.CheckBoxCW4thLastPhase, RalsanexForm.CheckBoxCW5thLastPhase, RalsanexForm.CheckBoxCW6thLastPhase, RalsanexForm.CheckBoxCW7thLastPhase} _
                     , New CheckBox() {RalsanexForm.CheckBoxCW1stJudgement, RalsanexForm.CheckBoxCW2ndJudgement, RalsanexForm.CheckBoxCW3rdJudgement, RalsanexForm.CheckBoxCW4thJudgement, RalsanexForm.CheckBoxCW5thJudgement, RalsanexForm.CheckBoxCW6thJudgement, RalsanexForm.CheckBoxCW7thJudgement})
    End Sub

    Private Sub DrawGraphCWBefore()
        ' The earlier curve is gray by default, which sets it apart from the current one.
        DrawGraph(PictureBoxCW, RalsanexForm.G_listPointCWBefore, RalsanexForm.G_strCWBeforeGraphColor, Color.Gray)
    End Sub

    Private Sub DrawAxesCCW()
        DrawAxes(PictureBoxCCW)
    End Sub

    Private Sub DrawGraphCCW()
        ' The reverse current curve defaults to red. It is otherwise handled like the forward one.
        DrawGraph(PictureBoxCCW, RalsanexForm.G_listPointCCW, RalsanexForm.G_strCCWGraphColor, Color.Red)
        DrawPhaseMarks(PictureBoxCCW _
                     , New CheckBox() {RalsanexForm.CheckBoxCCW1stLastPhase, RalsanexForm.CheckBoxCCW2ndLastPhase, RalsanexForm.CheckBoxCCW3rdLastPhase, RalsanexForm.CheckBoxCCW4thLastPhase, RalsanexForm.CheckBoxCCW5thLastPhase, RalsanexForm.CheckBoxCCW6thLastPhase, RalsanexForm.CheckBoxCCW7thLastPhase} _
                     , New CheckBox() {RalsanexForm.CheckBoxCCW1stJudgement, RalsanexForm.CheckBoxCCW2ndJudgement, RalsanexForm.CheckBoxCCW3rdJudgement, RalsanexForm.CheckBoxCCW4thJudgement, RalsanexForm.CheckBoxCCW5thJudgement, RalsanexForm.CheckBoxCCW6thJudgement, RalsanexForm.CheckBoxCCW7thJudgement})
    End Sub

    Private Sub DrawGraphCCWBefore()
        DrawGraph(PictureBoxCCW, RalsanexForm.G_listPointCCWBefore, RalsanexForm.G_strCCWBeforeGraphColor, Color.Gray)
    End Sub

    ''' <summary>
    ''' Starts a new picture: the time axis on VERTICAL_CENTER, the speed axis, one dashed line and
    ''' caption per phase, and the direction captions above (CW) and below (CCW) the axis.
    ''' </summary>
    Private Sub DrawAxes(ByVal pic As PictureBox)
        Dim comm As New CommonLib
        ' Each call starts from a new bitmap the size of the picture box. Anything drawn on the
        ' previous image is therefore gone.
        Dim bmp As New Bitmap(pic.Width, pic.Height)
        ' The old image is kept here so it can be disposed only after the new one has replaced it.
        ' That way the picture box never shows a disposed image.
        Dim imgOld As Image = pic.Image
        Dim strPhase() As String = {LABEL_1ST_PHASE_GRAPH, LABEL_2ND_PHASE_GRAPH, LABEL_3RD_PHASE_GRAPH, LABEL_4TH_PHASE_GRAPH, LABEL_5TH_PHASE_GRAPH, LABEL_6TH_PHASE_GRAPH, LABEL_7TH_PHASE_GRAPH}
        Dim iX As Integer

        Try
            ' The Using block releases the Graphics and the pen before the bitmap is handed to the
            ' picture box.
            Using g As Graphics = Graphics.FromImage(bmp), penPhase As New Pen(Color.DarkGray)
                penPhase.DashStyle = Drawing2D.DashStyle.Dash
                g.Clear(Color.White)
                ' The speed axis runs 110 px above and 110 px below the time axis. The CW caption
                ' sits at its top and the CCW caption at its bottom.
                g.DrawLine(Pens.Black, HORIZONTAL_START, VERTICAL_CENTER - 110, HORIZONTAL_START, VERTICAL_CENTER + 110)
                ' The time axis ends 10 px past the seventh phase line, at HORIZONTAL_START + 148
                ' * 7 = HORIZONTAL_START + 1036.
                g.DrawLine(Pens.Black, HORIZONTAL_START, VERTICAL_CENTER, HORIZONTAL_START + PHASE_X_STEP * 7 + 10, VERTICAL_CENTER)
                g.DrawString(LABEL_CW, Me.Font, Brushes.Black, HORIZONTAL_START + 4, VERTICAL_CENTER - 110)
                g.DrawString(LABEL_CCW, Me.Font, Brushes.Black, HORIZONTAL_START + 4, VERTICAL_CENTER + 96)
                For i As Integer = 0 To strPhase.Length - 1
                    ' Phase i+1 ends on this dashed line. The first phase line is at
                    ' HORIZONTAL_START + 148 and the seventh at HORIZONTAL_START + 1036.
                    iX = HORIZONTAL_START + PHASE_X_STEP * (i + 1)
                    g.DrawLine(penPhase, iX, VERTICAL_CENTER - 110, iX, VERTICAL_CENTER + 110)
                    ' Each phase caption starts half a step (74 px) left of its line, in the
                    ' middle of that phase's span, 2 px below the lower end of the dashed line.
                    g.DrawString(strPhase(i), Me.Font, Brushes.Black, iX - PHASE_X_STEP \ 2, VERTICAL_CENTER + 112)
                Next
            End Using
            ' If drawing failed before this line, the previous image stays in place.
            pic.Image = bmp
            If imgOld IsNot Nothing Then imgOld.Dispose()
        Catch ex As Exception
            comm.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' Draws one point list onto the picture started by DrawAxes, in the colour read from the
    ''' configuration (hex ARGB), or in colorDefault when that is missing or unreadable.
    ''' </summary>
    Private Sub DrawGraph(ByVal pic As PictureBox, ByVal listPoint As List(Of Point), ByVal strColor As String, ByVal colorDefault As Color)
        Dim comm As New CommonLib
        ' The default stays in force when the configured string is empty or missing, and also when
        ' it cannot be parsed.
        Dim colorGraph As Color = colorDefault

        ' DrawLines needs at least two points, so a list of zero or one point draws nothing.
        If pic.Image Is Nothing Or listPoint.Count < 2 Then Exit Sub

        If Not String.IsNullOrEmpty(strColor) Then
            Try
                ' The string is read as a 32-bit hex number whose top byte is alpha. "FF0000FF"
                ' gives alpha FF, red 00, green 00, blue FF. Six digits such as "0000FF" leave
                ' alpha at 0.
                colorGraph = Color.FromArgb(Convert.ToInt32(strColor, 16))
            Catch ex As Exception
                ' The bad string is logged, and the curve is still drawn in the default colour.
                comm.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "GraphColor error", strColor)
            End Try
        End If

        Try
            Using g As Graphics = Graphics.FromImage(pic.Image), penGraph As New Pen(colorGraph, 2)
                ' The points are joined in list order with a 2 px pen, directly onto the image
                ' DrawAxes created.
                g.DrawLines(penGraph, listPoint.ToArray())
            End Using
            ' Drawing onto the Image object does not repaint the control, so the picture box is
            ' invalidated here.
            pic.Invalidate()
        Catch ex As Exception
            comm.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' Marks the last phase and the OK-judgement phase with a triangle under the phase end and the
    ''' language's caption, shifted by G_iTriLastSubPos / G_iTriJudgeSubPos.
    ''' </summary>
    Private Sub DrawPhaseMarks(ByVal pic As PictureBox, ByVal chkLastPhase() As CheckBox, ByVal chkJudgement() As CheckBox)
        Dim comm As New CommonLib
        Dim iX As Integer
        ' The marks row starts 16 px below the phase captions.
        Dim iY As Integer = VERTICAL_CENTER + 128

        ' With no image from DrawAxes there is nothing to draw on, so no marks are drawn.
        If pic.Image Is Nothing Then Exit Sub

        Try
            Using g As Graphics = Graphics.FromImage(pic.Image)
                ' Both arrays are read with the same index, so chkJudgement must be at least as
                ' long as chkLastPhase.
                For i As Integer = 0 To chkLastPhase.Length - 1
                    iX = HORIZONTAL_START + PHASE_X_STEP * (i + 1)
                    If chkLastPhase(i).Checked Then
                        ' The triangle points up at the phase line, 10 px wide and 9 px tall. For
                        ' phase 3, iX = HORIZONTAL_START + 444 and the apex is at VERTICAL_CENTER
                        ' + 128.
                        g.FillPolygon(Brushes.Black, New Point() {New Point(iX, iY), New Point(iX - 5, iY + 9), New Point(iX + 5, iY + 9)})
                        ' The caption starts 20 px left of the line plus the language's shift.
                        ' With the Polish shift of -4, phase 3's caption starts at
                        ' HORIZONTAL_START + 420.
                        g.DrawString(LABEL_LAST_PHASE_PLUS, Me.Font, Brushes.Black, iX - 20 + G_iTriLastSubPos, iY + 10)
                    End If
                    If chkJudgement(i).Checked Then
                        ' The OK-judgement mark is 28 px below the last-phase mark. A phase with
                        ' both checked shows both marks without overlap.
                        g.FillPolygon(Brushes.Green, New Point() {New Point(iX, iY + 28), New Point(iX - 5, iY + 37), New Point(iX + 5, iY + 37)})
                        g.DrawString(LABEL_WORK_OK_JUDGEMENT_PLUS, Me.Font, Brushes.Green, iX - 20 + G_iTriJudgeSubPos, iY + 38)
                    End If
                Next
            End Using
            ' As in DrawGraph, drawing on the image needs an explicit Invalidate before it
            ' appears.
            pic.Invalidate()
        Catch ex As Exception
            comm.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Sets the Polish texts. It assigns the same members as the other language methods.
    ''' </summary>
    Private Sub SetLanguage_Polish()
        ' This is the form's title bar text.
        Me.Text = "Ustawienia wykresu"

        ' The two tab pages hold the forward (CW) and reverse (CCW) settings.
        TabPageForward.Text = "Dźwignia P/L: Prawo"
        TabPageReverse.Text = "Dźwignia P/L: Lewo"

        ' The CW and CCW tabs use the same phase headings.
        LabelCWPhase1st.Text = "1. Faza"
        LabelCWPhase2nd.Text = "2. Faza"
        LabelCWPhase3rd.Text = "3. Faza"
        LabelCWPhase4th.Text = "4. Faza"
        LabelCWPhase5th.Text = "5. Faza"
        LabelCWPhase6th.Text = "6. Faza"
        LabelCWPhase7th.Text = "7. Faza"
        LabelCCWPhase1st.Text = "1. Faza"
        LabelCCWPhase2nd.Text = "2. Faza"
        LabelCCWPhase3rd.Text = "3. Faza"
        LabelCCWPhase4th.Text = "4. Faza"
        LabelCCWPhase5th.Text = "5. Faza"
        LabelCCWPhase6th.Text = "6. Faza"
        LabelCCWPhase7th.Text = "7. Faza"

        ' The same four captions repeat for each of the seven CW phase groups, which
        ' SetGraphDataMain fills.
        LabelCWSpeed1st.Text = "Prędkość:"
        LabelCWOKCondition1st.Text = "[Warunki zaliczenia]"
        LabelCWNOKCondition1st.Text = "[Kryterium niepowodzenia]"
        LabelCWWaitCondition1st.Text = "[Warunki oczekiwania]"
        LabelCWSpeed2nd.Text = "Prędkość:"
        LabelCWOKCondition2nd.Text = "[Warunki zaliczenia]"
        LabelCWNOKCondition2nd.Text = "[Kryterium niepowodzenia]"
        LabelCWWaitCondition2nd.Text = "[Warunki oczekiwania]"
        LabelCWSpeed3rd.Text = "Prędkość:"
        LabelCWOKCondition3rd.Text = "[Warunki zaliczenia]"
        LabelCWNOKCondition3rd.Text = "[Kryterium niepowodzenia]"
        LabelCWWaitCondition3rd.Text = "[Warunki oczekiwania]"
        LabelCWSpeed4th.Text = "Prędkość:"
        LabelCWOKCondition4th.Text = "[Warunki zaliczenia]"
        LabelCWNOKCondition4th.Text = "[Kryterium niepowodzenia]"
        LabelCWWaitCondition4th.Text = "[Warunki oczekiwania]"
        LabelCWSpeed5th.Text = "Prędkość:"
        LabelCWOKCondition5th.Text = "[Warunki zaliczenia]"
        LabelCWNOKCondition5th.Text = "[Kryterium niepowodzenia]"
        LabelCWWaitCondition5th.Text = "[Warunki oczekiwania]"
        LabelCWSpeed6th.Text = "Prędkość:"
        LabelCWOKCondition6th.Text = "[Warunki zaliczenia]"
        LabelCWNOKCondition6th.Text = "[Kryterium niepowodzenia]"
        LabelCWWaitCondition6th.Text = "[Warunki oczekiwania]"
        LabelCWSpeed7th.Text = "Prędkość:"
        LabelCWOKCondition7th.Text = "[Warunki zaliczenia]"
        LabelCWNOKCondition7th.Text = "[Kryterium niepowodzenia]"
        LabelCWWaitCondition7th.Text = "[Warunki oczekiwania]"

        ' The CCW groups get exactly the captions of the CW groups.
        LabelCCWSpeed1st.Text = "Prędkość:"
        LabelCCWOKCondition1st.Text = "[Warunki zaliczenia]"
        LabelCCWNOKCondition1st.Text = "[Kryterium niepowodzenia]"
        LabelCCWWaitCondition1st.Text = "[Warunki oczekiwania]"
        LabelCCWSpeed2nd.Text = "Prędkość:"
        LabelCCWOKCondition2nd.Text = "[Warunki zaliczenia]"
        LabelCCWNOKCondition2nd.Text = "[Kryterium niepowodzenia]"
        LabelCCWWaitCondition2nd.Text = "[Warunki oczekiwania]"
        LabelCCWSpeed3rd.Text = "Prędkość:"
        LabelCCWOKCondition3rd.Text = "[Warunki zaliczenia]"
        LabelCCWNOKCondition3rd.Text = "[Kryterium niepowodzenia]"
        LabelCCWWaitCondition3rd.Text = "[Warunki oczekiwania]"
        LabelCCWSpeed4th.Text = "Prędkość:"
        LabelCCWOKCondition4th.Text = "[Warunki zaliczenia]"
        LabelCCWNOKCondition4th.Text = "[Kryterium niepowodzenia]"
        LabelCCWWaitCondition4th.Text = "[Warunki oczekiwania]"
        LabelCCWSpeed5th.Text = "Prędkość:"
        LabelCCWOKCondition5th.Text = "[Warunki zaliczenia]"
        LabelCCWNOKCondition5th.Text = "[Kryterium niepowodzenia]"
        LabelCCWWaitCondition5th.Text = "[Warunki oczekiwania]"
        LabelCCWSpeed6th.Text = "Prędkość:"
        LabelCCWOKCondition6th.Text = "[Warunki zaliczenia]"
        LabelCCWNOKCondition6th.Text = "[Kryterium niepowodzenia]"
        LabelCCWWaitCondition6th.Text = "[Warunki oczekiwania]"
        LabelCCWSpeed7th.Text = "Prędkość:"
        LabelCCWOKCondition7th.Text = "[Warunki zaliczenia]"
        LabelCCWNOKCondition7th.Text = "[Kryterium niepowodzenia]"
        LabelCCWWaitCondition7th.Text = "[Warunki oczekiwania]"

        ' DrawAxes reads these captions on every redraw, so they must be set before the first
        ' paint.
        LABEL_CW = "CW"
        LABEL_CCW = "CCW"
        LABEL_1ST_PHASE_GRAPH = "1."
        LABEL_2ND_PHASE_GRAPH = "2."
        LABEL_3RD_PHASE_GRAPH = "3."
        LABEL_4TH_PHASE_GRAPH = "4."
        LABEL_5TH_PHASE_GRAPH = "5."
        LABEL_6TH_PHASE_GRAPH = "6."
        LABEL_7TH_PHASE_GRAPH = "7."

        ' SetGraphDataMain uses these names for the failure rows. The pass and wait conditions,
        ' however, are compared against the main form's own LIST_ITEM values.
        LIST_ITEM_CLUTCH = "Sprzęgło"
        LIST_ITEM_OVER_ANGLE = "> Kąt"
        LIST_ITEM_UNDER_ANGLE = "< Kąt"
        LIST_ITEM_OVER_TIME = "> Czas"
        LIST_ITEM_UNDER_TIME = "< Czas"
        LIST_ITEM_OVER_CURRENT = "> Mom. obr."
        LIST_ITEM_UNDER_CURRENT = "< Mom. obr."

        ' DrawPhaseMarks draws this caption under each last-phase triangle.
        LABEL_LAST_PHASE_PLUS = "Koniec"
        ' Six letters, shifted like the German "Fertig".
        G_iTriLastSubPos = -4

        ' DrawPhaseMarks draws this caption in green under each OK-judgement triangle.
        LABEL_WORK_OK_JUDGEMENT_PLUS = "Ocena OK"
        ' Shifted like the Dutch "Oordeel OK".
        G_iTriJudgeSubPos = 12
    End Sub

End Class
