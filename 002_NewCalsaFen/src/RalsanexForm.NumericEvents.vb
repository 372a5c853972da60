' Builds the step outline of the CCW "before" speed profile for a graph, and keeps the form's
' numeric fields filled and aligned to their increments. GetRectanglePositionCCWBefore reads the
' phase, speed, time and angle settings held in UserMode. It turns them into matching lists of x
' and y positions, then appends the corner points to G_listPointCCWBefore. Each numeric field's
' Leave handler replaces an empty or zero entry with the field's Minimum, and the workable pair
' also clamps min and limit time against each other. Leave and Click both call a per-field _Update
' method, which rounds the value by the field's Increment, stores it in a UserMode global and
' writes the rounded value back to the control.
Option Compare Text

Imports NewCalsaFen.CommonAPI
Imports System.Reflection

Partial Public Class RalsanexForm
    Inherits Form

    ''' <summary>
    ''' Works in three passes: phase lengths, then x positions, then y positions, and finally joins
    ''' them into corner points. Returns 0 on success. If any step throws, the error is logged
    ''' through CommonLib.OutputLog and -1 is returned, and points appended before the failure stay
    ''' in the list. The method only appends to G_listPointCCWBefore and never clears it, so a
    ''' second call adds a second outline after the first.
    ''' </summary>
    Public Function GetRectanglePositionCCWBefore() As Integer
        Dim cls As CommonLib

        Dim dLimitRectangleHight As Double = 0
        ' dHorizontalPosition1st has two jobs: first the running sum of phase lengths, later the x
        ' cursor. The 2nd to 5th variables hold each phase's own length, and the 6th holds the
        ' total of phases 1 to 5.
        Dim dHorizontalPosition1st As Double = 0
        Dim dHorizontalPosition2nd As Double = 0
        Dim dHorizontalPosition3rd As Double = 0
        Dim dHorizontalPosition4th As Double = 0
        Dim dHorizontalPosition5th As Double = 0
        Dim dHorizontalPosition6th As Double = 0

        ' Despite its name, this ends up holding only the 1st phase's length, and that value is
        ' used later as phase 1's width input.
        Dim dTotalTime As Double = 0
        Dim uiTotalSpeed As UInteger = 0
        Dim dTotalAngle As Double = 0
        Dim uiNextVerticalPosition As UInteger = 0
        ' Maximum speed scale, passed unchanged to every vertical conversion below.
        Dim uiVerticalPosition1st As UInteger

        ' The x and y lists are read pairwise by index when the points are built, so they must
        ' line up phase for phase and have equal counts.
        Dim listHorizontalPosition As List(Of Double)
        Dim listVerticalPosition As List(Of UInteger)
        Dim listSpeed As List(Of UInteger)

        ' Stays 0 unless the Catch sets it to -1.
        Dim iReturn As Integer = 0
        Dim i As Integer = 0
        Dim j As Integer = 0

        Dim pointStart As Point
        Dim pointLast As Point

        'Initialize
        uiTotalSpeed = 0
        dTotalTime = 0
        uiNextVerticalPosition = 0
        dHorizontalPosition1st = 0
        listHorizontalPosition = New List(Of Double)
        listVerticalPosition = New List(Of UInteger)
        listSpeed = New List(Of UInteger)
        cls = New CommonLib
        Dim user = New UserMode()
        Try

            '----- Making rectangle of Phase1 (Before) phase on graph -----
            '-------------------------------------------------------------------------------------

            If 0 <> UserMode.G_PhaseCCWBefore.ui1stPhase Then

                '--- Speed
                uiTotalSpeed = UserMode.G_SpeedCCWBefore.ui1stSpeed
                listSpeed.Add(uiTotalSpeed)

                '--- Time or Angle
                If G_iPhaseCondition = 1 Then
                    ' G_iPhaseCondition = 1 selects the time settings. Any other value selects the
                    ' angle settings, which are unsigned and widen to Double here.
                    dTotalTime = UserMode.G_TimeCCWBefore.d1stTime
                Else
                    dTotalTime = UserMode.G_AngleCCWBefore.ui1stAngle
                End If

                ' The running sum starts with phase 1's length. Phases 2 to 5 add theirs, so after
                ' the 5th block it holds the total length of the active phases.
                dHorizontalPosition1st = dTotalTime

            End If


            If 0 <> UserMode.G_PhaseCCWBefore.ui2ndPhase Then

                '--- Speed
                uiTotalSpeed = UserMode.G_SpeedCCWBefore.ui2ndSpeed
                listSpeed.Add(uiTotalSpeed)

                '--- Time or Angle
                If G_iPhaseCondition = 1 Then
                    dHorizontalPosition2nd = UserMode.G_TimeCCWBefore.d2ndTime
                Else
                    dHorizontalPosition2nd = UserMode.G_AngleCCWBefore.ui2ndAngle
                End If
                ' The phase's own length is kept in its own variable, because the x pass needs
                ' each length separately as well as the total.
                dHorizontalPosition1st = dHorizontalPosition1st + dHorizontalPosition2nd

            End If

            If 0 <> UserMode.G_PhaseCCWBefore.ui3rdPhase Then

                '--- Speed
                uiTotalSpeed = UserMode.G_SpeedCCWBefore.ui3rdSpeed
                listSpeed.Add(uiTotalSpeed)

                '--- Time or Angle
                If G_iPhaseCondition = 1 Then
                    dHorizontalPosition3rd = UserMode.G_TimeCCWBefore.d3rdTime
                Else
                    dHorizontalPosition3rd = UserMode.G_AngleCCWBefore.ui3rdAngle
                End If
                dHorizontalPosition1st = dHorizontalPosition1st + dHorizontalPosition3rd

            End If

            If 0 <> UserMode.G_PhaseCCWBefore.ui4thPhase Then

                '--- Speed
                uiTotalSpeed = UserMode.G_SpeedCCWBefore.ui4thSpeed
                listSpeed.Add(uiTotalSpeed)

                '--- Time or Angle
                If G_iPhaseCondition = 1 Then
                    dHorizontalPosition4th = UserMode.G_TimeCCWBefore.d4thTime
                Else
                    dHorizontalPosition4th = UserMode.G_AngleCCWBefore.ui4thAngle
                End If
                dHorizontalPosition1st = dHorizontalPosition1st + dHorizontalPosition4th

            End If

            If 0 <> UserMode.G_PhaseCCWBefore.ui5thPhase Then

                '--- Speed
                uiTotalSpeed = UserMode.G_SpeedCCWBefore.ui5thSpeed
                listSpeed.Add(uiTotalSpeed)

                '--- Time or Angle
                If G_iPhaseCondition = 1 Then
                    dHorizontalPosition5th = UserMode.G_TimeCCWBefore.d5thTime
                Else
                    dHorizontalPosition5th = UserMode.G_AngleCCWBefore.ui5thAngle
                End If
                dHorizontalPosition1st = dHorizontalPosition1st + dHorizontalPosition5th

            End If

            ' The 6th speed is read with no phase check and has no length of its own. In the
            ' outline it fills the span between the last active phase and the after phase (or the
            ' right end).
            uiTotalSpeed = UserMode.G_SpeedCCWBefore.ui6thSpeed
            listSpeed.Add(uiTotalSpeed)

            ' The after phase's length is kept out of the running sum, so its width is scaled
            ' against the total of phases 1 to 5 only.
            If 0 <> UserMode.G_PhaseCCWBefore.uiAfterPhase Then

                '--- Speed
                uiTotalSpeed = UserMode.G_SpeedCCWBefore.uiAfterSpeed
                listSpeed.Add(uiTotalSpeed)

                '--- Time or Angle
                If G_iPhaseCondition = 1 Then
                    dTotalAngle = UserMode.G_TimeCCWBefore.dAfterTime
                Else
                    dTotalAngle = UserMode.G_AngleCCWBefore.uiAfterAngle
                End If

            End If

            ' Example in time mode with phase 1 = 2 and phase 2 = 3: the total is 5. Phase 1's
            ' width then comes from GethorizontalPosition(2, 5) and phase 2's from
            ' GethorizontalPosition(3, 5).
            dHorizontalPosition6th = dHorizontalPosition1st
            '__ Set horizontal position

            '-------------------------------------------------------------------------------------
            dHorizontalPosition1st = 10
            ' The x cursor starts at 10, the same x as the start point. A phase gets a column only
            ' if its phase value is nonzero and either its angle or its time is nonzero; both
            ' fields are tested whatever G_iPhaseCondition says. Each entry is the right edge of
            ' that phase's column. For example, if GethorizontalPosition returned 120 for phase 1
            ' and 180 for phase 2, the list would get 130 and then 310.
            If ((0 <> UserMode.G_PhaseCCWBefore.ui1stPhase) AndAlso ((0 <> UserMode.G_AngleCCWBefore.ui1stAngle) Or (0 <> UserMode.G_TimeCCWBefore.d1stTime))) Then
                dHorizontalPosition1st = dHorizontalPosition1st + GethorizontalPosition(dTotalTime, dHorizontalPosition6th)
                listHorizontalPosition.Add(dHorizontalPosition1st)
            End If

            If ((0 <> UserMode.G_PhaseCCWBefore.ui2ndPhase) AndAlso ((0 <> UserMode.G_AngleCCWBefore.ui2ndAngle) Or (0 <> UserMode.G_TimeCCWBefore.d2ndTime))) Then
                ' Cumulative, like phase 1: the new edge is the previous edge plus this phase's
                ' scaled width.
                dHorizontalPosition1st = dHorizontalPosition1st + GethorizontalPosition(dHorizontalPosition2nd, dHorizontalPosition6th)
                listHorizontalPosition.Add(dHorizontalPosition1st)
            End If

            If ((0 <> UserMode.G_PhaseCCWBefore.ui3rdPhase) AndAlso ((0 <> UserMode.G_AngleCCWBefore.ui3rdAngle) Or (0 <> UserMode.G_TimeCCWBefore.d3rdTime))) Then
                dHorizontalPosition1st = dHorizontalPosition1st + GethorizontalPosition(dHorizontalPosition3rd, dHorizontalPosition6th)
                listHorizontalPosition.Add(dHorizontalPosition1st)
            End If

            If ((0 <> UserMode.G_PhaseCCWBefore.ui4thPhase) AndAlso ((0 <> UserMode.G_AngleCCWBefore.ui4thAngle) Or (0 <> UserMode.G_TimeCCWBefore.d4thTime))) Then
                dHorizontalPosition1st = dHorizontalPosition1st + GethorizontalPosition(dHorizontalPosition4th, dHorizontalPosition6th)
                listHorizontalPosition.Add(dHorizontalPosition1st)
            End If

            If ((0 <> UserMode.G_PhaseCCWBefore.ui5thPhase) AndAlso ((0 <> UserMode.G_AngleCCWBefore.ui5thAngle) Or (0 <> UserMode.G_TimeCCWBefore.d5thTime))) Then
                dHorizontalPosition1st = dHorizontalPosition1st + GethorizontalPosition(dHorizontalPosition5th, dHorizontalPosition6th)
                listHorizontalPosition.Add(dHorizontalPosition1st)
            End If


            ' This x comes from 740 rather than from the cursor. It takes dTotalAngle, which holds
            ' the after phase's own length.
            If ((0 <> UserMode.G_PhaseCCWBefore.uiAfterPhase) AndAlso ((0 <> UserMode.G_AngleCCWBefore.uiAfterAngle) Or (0 <> UserMode.G_TimeCCWBefore.dAfterTime))) Then
                '__ Set horizontal position
                dHorizontalPosition1st = 740 - GethorizontalPosition(dTotalAngle, dHorizontalPosition6th)
                ' This entry is the after phase's left edge. It is measured back from 740, the x
                ' of the end point, so the after phase takes the rightmost strip. The 6th-speed
                ' level spans whatever lies between the last phase edge and this x.
                listHorizontalPosition.Add(dHorizontalPosition1st)
            End If
            ' Always appended. It pads the x list to match the 6th-speed y entry, which is also
            ' always added. The point loop never uses the last x entry as a coordinate. It is read
            ' only through Last() for the end point, and that read matters only when it is the
            ' sole entry.
            listHorizontalPosition.Add(610)

            '__ Angle + Time setting__End

            '__ Set vertical position

            '----- Note: October 18 2016 --------------------------

            'Supposed that the range of speed is from "-107758rpm" to "107758rpm" in CW
            'and CCW phase, where the range is from "0rpm" to "107758rpm" in Fastening phase.
            'Supposed that the value of "Max" is from "107758rpm" (CW phase), "0rpm" (CCW phase); "107758" (Fastening phase)
            'Supposed that drawing from "B" to "E", from "G" to "J" with value "Max" (In case of CW or Fastening phase), "-Max" (In case of CCW phase)
            'Supposed that drawing from "A" to "B", from "E" to "A", from "F" to "G", from "J" to "F" with value "0"
            'Additionaly, as the VisualCanbas module document (Function DisplaySpeedAxis())
            '(Page 1-3 to 1-13)
            '--------------------------------------------------------------------------------------
            uiVerticalPosition1st = 0
            ' CUInt throws OverflowException on a negative or too-large result, which sends
            ' control to the Catch and returns -1.
            uiVerticalPosition1st = CUInt(GetSpeedMaxMaximum())

            ' This pass tests only the angle or time, not whether the phase value is nonzero. A y
            ' is added only for phase value 2 (Neg) or 1 (Pos). Every phase that got an x entry
            ' above must be 1 or 2 here to keep the lists the same length; otherwise the index
            ' read in the point loop throws and the method returns -1.
            If ((0 <> UserMode.G_AngleCCWBefore.ui1stAngle) Or (0 <> UserMode.G_TimeCCWBefore.d1stTime)) Then

                If UserMode.G_PhaseCCWBefore.ui1stPhase = 2 Then
                    'Case CCW phase
                    listVerticalPosition.Add(CUInt(GetVerticalPositionNeg(UserMode.G_SpeedCCWBefore.ui1stSpeed, uiVerticalPosition1st)))
                ElseIf UserMode.G_PhaseCCWBefore.ui1stPhase = 1 Then
                    'Case CW or Fastening phase
                    listVerticalPosition.Add(CUInt(GetVerticalPositionPos(UserMode.G_SpeedCCWBefore.ui1stSpeed, uiVerticalPosition1st)))
                End If
                '__EndIf: 1st phase condition
            End If

            ' Same rule as phase 1: the phase value chooses negative (2) or positive (1) scaling
            ' of the phase's speed.
            If ((0 <> UserMode.G_AngleCCWBefore.ui2ndAngle) Or (0 <> UserMode.G_TimeCCWBefore.d2ndTime)) Then
                If UserMode.G_PhaseCCWBefore.ui2ndPhase = 2 Then
                    'Case CCW phase
                    listVerticalPosition.Add(CUInt(GetVerticalPositionNeg(UserMode.G_SpeedCCWBefore.ui2ndSpeed, uiVerticalPosition1st)))
                ElseIf UserMode.G_PhaseCCWBefore.ui2ndPhase = 1 Then
                    'Case CW or Fastening phase
                    listVerticalPosition.Add(CUInt(GetVerticalPositionPos(UserMode.G_SpeedCCWBefore.ui2ndSpeed, uiVerticalPosition1st)))
                End If
                '__EndIf: 2nd phase condition
            End If

            If ((0 <> UserMode.G_AngleCCWBefore.ui3rdAngle) Or (0 <> UserMode.G_TimeCCWBefore.d3rdTime)) Then
                If UserMode.G_PhaseCCWBefore.ui3rdPhase = 2 Then
                    'Case CCW phase
                    listVerticalPosition.Add(CUInt(GetVerticalPositionNeg(UserMode.G_SpeedCCWBefore.ui3rdSpeed, uiVerticalPosition1st)))
                ElseIf UserMode.G_PhaseCCWBefore.ui3rdPhase = 1 Then
                    'Case CW or Fastening phase
                    listVerticalPosition.Add(CUInt(GetVerticalPositionPos(UserMode.G_SpeedCCWBefore.ui3rdSpeed, uiVerticalPosition1st)))
                End If
                '__EndIf: 3rd phase condition
            End If

            If ((0 <> UserMode.G_AngleCCWBefore.ui4thAngle) Or (0 <> UserMode.G_TimeCCWBefore.d4thTime)) Then
                If UserMode.G_PhaseCCWBefore.ui4thPhase = 2 Then
                    'Case CCW phase
                    listVerticalPosition.Add(CUInt(GetVerticalPositionNeg(UserMode.G_SpeedCCWBefore.ui4thSpeed, uiVerticalPosition1st)))
                ElseIf UserMode.G_PhaseCCWBefore.ui4thPhase = 1 Then
                    'Case CW or Fastening phase
                    listVerticalPosition.Add(CUInt(GetVerticalPositionPos(UserMode.G_SpeedCCWBefore.ui4thSpeed, uiVerticalPosition1st)))
                End If
                '__EndIf: 4th phase condition
            End If

            If ((0 <> UserMode.G_AngleCCWBefore.ui5thAngle) Or (0 <> UserMode.G_TimeCCWBefore.d5thTime)) Then
                If UserMode.G_PhaseCCWBefore.ui5thPhase = 2 Then
                    'Case CCW phase
                    listVerticalPosition.Add(CUInt(GetVerticalPositionNeg(UserMode.G_SpeedCCWBefore.ui5thSpeed, uiVerticalPosition1st)))
                ElseIf UserMode.G_PhaseCCWBefore.ui5thPhase = 1 Then
                    'Case CW or Fastening phase
                    listVerticalPosition.Add(CUInt(GetVerticalPositionPos(UserMode.G_SpeedCCWBefore.ui5thSpeed, uiVerticalPosition1st)))
                End If
                '__EndIf: 5th phase condition
            End If

            ' The 6th speed is always scaled as positive and always added, so the y list is never
            ' empty and First() below is safe. This also keeps the y count equal to the x count,
            ' which always gets 610.
            uiNextVerticalPosition = CUInt(GetVerticalPositionPos(UserMode.G_SpeedCCWBefore.ui6thSpeed, uiVerticalPosition1st))
            listVerticalPosition.Add(uiNextVerticalPosition)

            ' The after-phase y comes after the 6th, while its x came before 610. Because of this
            ' swap, the 6th level runs up to the after phase's left edge and the after level then
            ' runs on to 740.
            If ((0 <> UserMode.G_AngleCCWBefore.uiAfterAngle) Or (0 <> UserMode.G_TimeCCWBefore.dAfterTime)) Then
                If UserMode.G_PhaseCCWBefore.uiAfterPhase = 2 Then
                    'Case CCW phase
                    listVerticalPosition.Add(CUInt(GetVerticalPositionNeg(UserMode.G_SpeedCCWBefore.uiAfterSpeed, uiVerticalPosition1st)))
                ElseIf UserMode.G_PhaseCCWBefore.uiAfterPhase = 1 Then
                    'Case CW or Fastening phase
                    listVerticalPosition.Add(CUInt(GetVerticalPositionPos(UserMode.G_SpeedCCWBefore.uiAfterSpeed, uiVerticalPosition1st)))
                End If
                '__EndIf: Ater phase condition
            End If

            '__ Set vertical position__End

            '__ Set Start-Point
            pointStart = New Point(10, CInt(listVerticalPosition.First()))
            ' The start point is at x 10 with the first y, so the outline begins at the first
            ' phase's level (or at the 6th level if no phase has a column).
            G_listPointCCWBefore.Add(pointStart)

            ' Each pass emits two corners: level j-1 ends at its right edge, then the same x at
            ' level j makes the vertical step. Example with phases 1 and 2 active and no after
            ' phase: x [130, 310, 610] and y [y1, y2, y6] give (10,y1), (130,y1), (130,y2),
            ' (310,y2), (310,y6), and then the end point (740,y6). With only one x entry the loop
            ' does not run.
            For j = 1 To listHorizontalPosition.Count - 1
                pointStart = New Point(CInt(listHorizontalPosition(j - 1)), CInt(listVerticalPosition(j - 1)))
                G_listPointCCWBefore.Add(pointStart)

                pointStart = New Point(CInt(listHorizontalPosition(j - 1)), CInt(listVerticalPosition(j)))
                G_listPointCCWBefore.Add(pointStart)
                ' Keeps the last j, which is the x count minus one, for the end point. It stays 0
                ' when the loop does not run.
                i = j
            Next
            '__Set Start-Point__End

            '__Set ED-Point
            Dim xNext As Integer = 0
            ' xNext = 740 - last x. It is used only in the one-entry branch, where last x + xNext
            ' = 740, so every branch ends at x 740.
            xNext = CInt(730 - listHorizontalPosition.Last() + 10)
            ' One entry means no phase got a column. The y list then holds only the 6th speed, and
            ' the outline is a flat line from (10,y) to (740,y).
            If 1 = listHorizontalPosition.Count Then
                pointLast = New Point(CInt(listHorizontalPosition.Last() + xNext), CInt(listVerticalPosition.First))
            ElseIf 7 = listHorizontalPosition.Count Then
                pointLast = New Point(740, CInt(listVerticalPosition.Last))
            Else
                pointLast = New Point(740, CInt(listVerticalPosition(i)))
            End If

            G_listPointCCWBefore.Add(pointLast)
            '__Set ED-Point__End

        Catch ex As Exception
            ' Logs under this method's name; the caller sees only the -1.
            cls.OutputLog(MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            iReturn = -1
        End Try

        Return iReturn
    End Function

    ''' <summary>
    ''' Fixes the field when focus leaves: empty text becomes the Minimum, and a zero Value becomes
    ''' the Minimum. Update() repaints the control before NumericTorqueFw_Update rounds and stores
    ''' the value. If Minimum is 0, the zero check leaves the value at 0.
    ''' </summary>
    Private Sub NumericTorqueFw_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericTorqueFw.Leave

        If String.IsNullOrEmpty(NumericTorqueFw.Text) Then
            NumericTorqueFw.Text = NumericTorqueFw.Minimum.ToString
            NumericTorqueFw.Update()
        End If
        If NumericTorqueFw.Value = 0 Then
            NumericTorqueFw.Value = NumericTorqueFw.Minimum
            NumericTorqueFw.Update()
        End If
        ' Runs on every Leave, even when no correction was made, so the global is refreshed each
        ' time focus leaves.
        NumericTorqueFw_Update()

    End Sub
    ''' <summary>
    ''' Same empty and zero correction as the torque field, then stored through
    ''' NumericRundownLevelFw_Update.
    ''' </summary>
    Private Sub NumericRundownLevelFw_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericRundownLevelFw.Leave

        If String.IsNullOrEmpty(NumericRundownLevelFw.Text) Then
            NumericRundownLevelFw.Text = NumericRundownLevelFw.Minimum.ToString
            NumericRundownLevelFw.Update()
        End If
        If NumericRundownLevelFw.Value = 0 Then
            NumericRundownLevelFw.Value = NumericRundownLevelFw.Minimum
            NumericRundownLevelFw.Update()
        End If
        NumericRundownLevelFw_Update()

    End Sub
    ''' <summary>
    ''' Same correction, then stored through NumericDetectCancelFw_Update.
    ''' </summary>
    Private Sub NumericDetectCancelFw_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericDetectCancelFw.Leave

        If String.IsNullOrEmpty(NumericDetectCancelFw.Text) Then
            NumericDetectCancelFw.Text = NumericDetectCancelFw.Minimum.ToString
            NumericDetectCancelFw.Update()
        End If
        If NumericDetectCancelFw.Value = 0 Then
            NumericDetectCancelFw.Value = NumericDetectCancelFw.Minimum
            NumericDetectCancelFw.Update()
        End If
        NumericDetectCancelFw_Update()

    End Sub
    ''' <summary>
    ''' After the empty and zero correction, the min is clamped so that it never exceeds the
    ''' workable limit time. For example, with the limit at 5 and 8 typed into min, min becomes 5.
    ''' </summary>
    Private Sub NumericWorkableMinFw_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericWorkableMinFw.Leave

        If String.IsNullOrEmpty(NumericWorkableMinFw.Text) Then
            NumericWorkableMinFw.Text = NumericWorkableMinFw.Minimum.ToString
            NumericWorkableMinFw.Update()
        End If
        If NumericWorkableMinFw.Value = 0 Then
            NumericWorkableMinFw.Value = NumericWorkableMinFw.Minimum
            NumericWorkableMinFw.Update()
        End If

        Dim dMax As Double
        dMax = NumericWorkableLimitTimeFw.Value
        ' The Decimal values widen to Double for the comparison. Only a min above the limit
        ' triggers the clamp; equal values are allowed.
        If dMax < NumericWorkableMinFw.Value Then
            NumericWorkableMinFw.Value = dMax
            NumericWorkableMinFw.Update()
        End If

        NumericWorkableMinFw_Update()

    End Sub

    ''' <summary>
    ''' Mirror of the min handler: the limit time is raised to match min when it falls below it. For
    ''' example, with min 3 and limit 2 typed, the limit becomes 3.
    ''' </summary>
    Private Sub NumericWorkableMaxFw_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericWorkableLimitTimeFw.Leave

        If String.IsNullOrEmpty(NumericWorkableLimitTimeFw.Text) Then
            NumericWorkableLimitTimeFw.Text = NumericWorkableLimitTimeFw.Minimum.ToString
            NumericWorkableLimitTimeFw.Update()
        End If
        If NumericWorkableLimitTimeFw.Value = 0 Then
            NumericWorkableLimitTimeFw.Value = NumericWorkableLimitTimeFw.Minimum
            NumericWorkableLimitTimeFw.Update()
        End If

        Dim dMin As Double
        dMin = NumericWorkableMinFw.Value
        If dMin > NumericWorkableLimitTimeFw.Value Then
            NumericWorkableLimitTimeFw.Value = dMin
            NumericWorkableLimitTimeFw.Update()
        End If

        NumericWorkableMaxFw_Update()

    End Sub
    ''' <summary>
    ''' Same empty and zero correction, then stored through NumericPrePhaseMinFw_Update.
    ''' </summary>
    Private Sub NumericPrePhaseMinFw_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericPrePhaseMinFw.Leave
        If String.IsNullOrEmpty(NumericPrePhaseMinFw.Text) Then
            NumericPrePhaseMinFw.Text = NumericPrePhaseMinFw.Minimum.ToString
            NumericPrePhaseMinFw.Update()
        End If
        If NumericPrePhaseMinFw.Value = 0 Then
            NumericPrePhaseMinFw.Value = NumericPrePhaseMinFw.Minimum
            NumericPrePhaseMinFw.Update()
        End If
        NumericPrePhaseMinFw_Update()
    End Sub
    ''' <summary>
    ''' Same correction, then stored through NumericPrePhaseSFw_Update.
    ''' </summary>
    Private Sub NumericPrePhaseSFw_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericPrePhaseSFw.Leave
        If String.IsNullOrEmpty(NumericPrePhaseSFw.Text) Then
            NumericPrePhaseSFw.Text = NumericPrePhaseSFw.Minimum.ToString
            NumericPrePhaseSFw.Update()
        End If
        If NumericPrePhaseSFw.Value = 0 Then
            NumericPrePhaseSFw.Value = NumericPrePhaseSFw.Minimum
            NumericPrePhaseSFw.Update()
        End If
        NumericPrePhaseSFw_Update()
    End Sub

    ''' <summary>
    ''' Same correction, then stored through NumericPostPhaseMinFw_Update.
    ''' </summary>
    Private Sub NumericPostPhaseMinFw_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericPostPhaseMinFw.Leave
        If String.IsNullOrEmpty(NumericPostPhaseMinFw.Text) Then
            NumericPostPhaseMinFw.Text = NumericPostPhaseMinFw.Minimum.ToString
            NumericPostPhaseMinFw.Update()
        End If
        If NumericPostPhaseMinFw.Value = 0 Then
            NumericPostPhaseMinFw.Value = NumericPostPhaseMinFw.Minimum
            NumericPostPhaseMinFw.Update()
        End If
        NumericPostPhaseMinFw_Update()
    End Sub
    ''' <summary>
    ''' Same correction, then stored through NumericPostPhaseSFw_Update.
    ''' </summary>
    Private Sub NumericPostPhaseSFw_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericPostPhaseSFw.Leave
        If String.IsNullOrEmpty(NumericPostPhaseSFw.Text) Then
            NumericPostPhaseSFw.Text = NumericPostPhaseSFw.Minimum.ToString
            NumericPostPhaseSFw.Update()
        End If
        If NumericPostPhaseSFw.Value = 0 Then
            NumericPostPhaseSFw.Value = NumericPostPhaseSFw.Minimum
            NumericPostPhaseSFw.Update()
        End If
        NumericPostPhaseSFw_Update()
    End Sub

    ''' <summary>
    ''' Same correction, then stored through NumericLooseMinFw_Update.
    ''' </summary>
    Private Sub NumericLooseMinFw_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericLooseMinFw.Leave

        If String.IsNullOrEmpty(NumericLooseMinFw.Text) Then
            NumericLooseMinFw.Text = NumericLooseMinFw.Minimum.ToString
            NumericLooseMinFw.Update()
        End If
        If NumericLooseMinFw.Value = 0 Then
            NumericLooseMinFw.Value = NumericLooseMinFw.Minimum
            NumericLooseMinFw.Update()
        End If
        NumericLooseMinFw_Update()

    End Sub
    ''' <summary>
    ''' Handles NumericLooseSFw; same correction, then stored through NumericLooseFw_Update.
    ''' </summary>
    Private Sub NumericLooseFw_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericLooseSFw.Leave
        If String.IsNullOrEmpty(NumericLooseSFw.Text) Then
            NumericLooseSFw.Text = NumericLooseSFw.Minimum.ToString
            NumericLooseSFw.Update()
        End If
        If NumericLooseSFw.Value = 0 Then
            NumericLooseSFw.Value = NumericLooseSFw.Minimum
            NumericLooseSFw.Update()
        End If
        NumericLooseFw_Update()
    End Sub

    ''' <summary>
    ''' The Re handlers follow the Fw pattern field for field, each storing through its matching
    ''' _Re_Update method.
    ''' </summary>
    Private Sub NumericTorqueRe_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericTorqueRe.Leave

        If String.IsNullOrEmpty(NumericTorqueRe.Text) Then
            NumericTorqueRe.Text = NumericTorqueRe.Minimum.ToString
            NumericTorqueRe.Update()
        End If
        If NumericTorqueRe.Value = 0 Then
            NumericTorqueRe.Value = NumericTorqueRe.Minimum
            NumericTorqueRe.Update()
        End If
        NumericTorqueRe_Update()

    End Sub
    Private Sub NumericRundownLevelRe_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericRundownLevelRe.Leave

        If String.IsNullOrEmpty(NumericRundownLevelRe.Text) Then
            NumericRundownLevelRe.Text = NumericRundownLevelRe.Minimum.ToString
            NumericRundownLevelRe.Update()
        End If
        If NumericRundownLevelRe.Value = 0 Then
            NumericRundownLevelRe.Value = NumericRundownLevelRe.Minimum
            NumericRundownLevelRe.Update()
        End If
        NumericRundownLevelRe_Update()

    End Sub
    Private Sub NumericDetectCancelRe_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericDetectCancelRe.Leave

        If String.IsNullOrEmpty(NumericDetectCancelRe.Text) Then
            NumericDetectCancelRe.Text = NumericDetectCancelRe.Minimum.ToString
            NumericDetectCancelRe.Update()
        End If
        If NumericDetectCancelRe.Value = 0 Then
            NumericDetectCancelRe.Value = NumericDetectCancelRe.Minimum
            NumericDetectCancelRe.Update()
        End If
        NumericDetectCancelRe_Update()

    End Sub
    ''' <summary>
    ''' Same clamp as the Fw pair: the Re min is lowered to NumericWorkableLimitTimeRe when it
    ''' exceeds it.
    ''' </summary>
    Private Sub NumericWorkableMinRe_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericWorkableMinRe.Leave

        If String.IsNullOrEmpty(NumericWorkableMinRe.Text) Then
            NumericWorkableMinRe.Text = NumericWorkableMinRe.Minimum.ToString
            NumericWorkableMinRe.Update()
        End If
        If NumericWorkableMinRe.Value = 0 Then
            NumericWorkableMinRe.Value = NumericWorkableMinRe.Minimum
            NumericWorkableMinRe.Update()
        End If

        Dim dMax As Double
        dMax = NumericWorkableLimitTimeRe.Value
        If dMax < NumericWorkableMinRe.Value Then
            NumericWorkableMinRe.Value = dMax
            NumericWorkableMinRe.Update()
        End If

        NumericWorkableMinRe_Update()

    End Sub
    ''' <summary>
    ''' Raises NumericWorkableLimitTimeRe to the Re min when it is below it.
    ''' </summary>
    Private Sub NumericWorkableMaxRe_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericWorkableLimitTimeRe.Leave

        If String.IsNullOrEmpty(NumericWorkableLimitTimeRe.Text) Then
            NumericWorkableLimitTimeRe.Text = NumericWorkableLimitTimeRe.Minimum.ToString
            NumericWorkableLimitTimeRe.Update()
        End If
        If NumericWorkableLimitTimeRe.Value = 0 Then
            NumericWorkableLimitTimeRe.Value = NumericWorkableLimitTimeRe.Minimum
            NumericWorkableLimitTimeRe.Update()
        End If

        Dim dMin As Double
        dMin = NumericWorkableMinRe.Value
        If dMin > NumericWorkableLimitTimeRe.Value Then
            NumericWorkableLimitTimeRe.Value = dMin
            NumericWorkableLimitTimeRe.Update()
        End If

        NumericWorkableMaxRe_Update()

    End Sub
    ''' <summary>
    ''' Same empty and zero correction, then stored through NumericPrePhaseMinRe_Update.
    ''' </summary>
    Private Sub NumericPrePhaseMinRe_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericPrePhaseMinRe.Leave

        If String.IsNullOrEmpty(NumericPrePhaseMinRe.Text) Then
            NumericPrePhaseMinRe.Text = NumericPrePhaseMinRe.Minimum.ToString
            NumericPrePhaseMinRe.Update()
        End If
        If NumericPrePhaseMinRe.Value = 0 Then
            NumericPrePhaseMinRe.Value = NumericPrePhaseMinRe.Minimum
            NumericPrePhaseMinRe.Update()
        End If
        NumericPrePhaseMinRe_Update()

    End Sub
    Private Sub NumericPrePhaseSRe_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericPrePhaseSRe.Leave

        If String.IsNullOrEmpty(NumericPrePhaseSRe.Text) Then
            NumericPrePhaseSRe.Text = NumericPrePhaseSRe.Minimum.ToString
            NumericPrePhaseSRe.Update()
        End If
        If NumericPrePhaseSRe.Value = 0 Then
            NumericPrePhaseSRe.Value = NumericPrePhaseSRe.Minimum
            NumericPrePhaseSRe.Update()
        End If
        NumericPrePhaseSRe_Update()

    End Sub

    ''' <summary>
    ''' Same correction, then stored through NumericPostPhaseMinRe_Update.
    ''' </summary>
    Private Sub NumericPostPhaseMinRe_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericPostPhaseMinRe.Leave
        If String.IsNullOrEmpty(NumericPostPhaseMinRe.Text) Then
            NumericPostPhaseMinRe.Text = NumericPostPhaseMinRe.Minimum.ToString
            NumericPostPhaseMinRe.Update()
        End If
        If NumericPostPhaseMinRe.Value = 0 Then
            NumericPostPhaseMinRe.Value = NumericPostPhaseMinRe.Minimum
            NumericPostPhaseMinRe.Update()
        End If
        NumericPostPhaseMinRe_Update()
    End Sub
    ''' <summary>
    ''' Handles NumericPostPhaseSRe.Leave and stores through NumericPostPhaseSRe_Update.
    ''' </summary>
    Private Sub NNumericPostPhaseMinRe_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericPostPhaseSRe.Leave
        If String.IsNullOrEmpty(NumericPostPhaseSRe.Text) Then
            NumericPostPhaseSRe.Text = NumericPostPhaseSRe.Minimum.ToString
            NumericPostPhaseSRe.Update()
        End If
        If NumericPostPhaseSRe.Value = 0 Then
            NumericPostPhaseSRe.Value = NumericPostPhaseSRe.Minimum
            NumericPostPhaseSRe.Update()
        End If
        NumericPostPhaseSRe_Update()
    End Sub

    ''' <summary>
    ''' Same correction, then stored through NumericLooseMinRe_Update.
    ''' </summary>
    Private Sub NumericLooseMinRe_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericLooseMinRe.Leave
        If String.IsNullOrEmpty(NumericLooseMinRe.Text) Then
            NumericLooseMinRe.Text = NumericLooseMinRe.Minimum.ToString
            NumericLooseMinRe.Update()
        End If
        If NumericLooseMinRe.Value = 0 Then
            NumericLooseMinRe.Value = NumericLooseMinRe.Minimum
            NumericLooseMinRe.Update()
        End If
        NumericLooseMinRe_Update()
    End Sub
    ''' <summary>
    ''' Handles NumericLooseSRe; same correction, then stored through NumericLooseRe_Update.
    ''' </summary>
    Private Sub NumericLooseRe_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericLooseSRe.Leave
        If String.IsNullOrEmpty(NumericLooseSRe.Text) Then
            NumericLooseSRe.Text = NumericLooseSRe.Minimum.ToString
            NumericLooseSRe.Update()
        End If
        If NumericLooseSRe.Value = 0 Then
            NumericLooseSRe.Value = NumericLooseSRe.Minimum
            NumericLooseSRe.Update()
        End If
        NumericLooseRe_Update()
    End Sub

    ''' <summary>
    ''' Click handlers only round and store. They skip the empty and zero correction and the
    ''' workable clamp, which run only on Leave.
    ''' </summary>
    Private Sub NumericTorqueFw_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericTorqueFw.Click
        NumericTorqueFw_Update()
    End Sub

    Private Sub NumericRundownLevelFw_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericRundownLevelFw.Click
        NumericRundownLevelFw_Update()
    End Sub

    Private Sub NumericDetectCancelFw_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericDetectCancelFw.Click
        NumericDetectCancelFw_Update()
    End Sub

    ''' <summary>
    ''' After a click, min is rounded and stored without the check against the limit time, so the
    ''' two can cross until focus leaves.
    ''' </summary>
    Private Sub NumericWorkableMinFw_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericWorkableMinFw.Click
        NumericWorkableMinFw_Update()
    End Sub

    Private Sub NumericWorkableMaxFw_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericWorkableLimitTimeFw.Click
        NumericWorkableMaxFw_Update()
    End Sub
    Private Sub NumericPrePhaseMinFw_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericPrePhaseMinFw.Click
        NumericPrePhaseMinFw_Update()
    End Sub
    Private Sub NumericPrePhaseSFw_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericPrePhaseSFw.Click
        NumericPrePhaseSFw_Update()
    End Sub

    Private Sub NumericPostPhaseMinFw_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericPostPhaseMinFw.Click
        NumericPostPhaseMinFw_Update()
    End Sub
    Private Sub NumericPostPhaseSFw_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericPostPhaseSFw.Click
        NumericPostPhaseSFw_Update()
    End Sub

    Private Sub NumericLooseMinFw_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericLooseMinFw.Click
        NumericLooseMinFw_Update()
    End Sub
    Private Sub NumericLooseFw_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericLooseSFw.Click
        NumericLooseFw_Update()
    End Sub
    ''' <summary>
    ''' Re click handlers match the Fw ones, calling the matching _Re_Update method.
    ''' </summary>
    Private Sub NumericTorqueRe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericTorqueRe.Click
        NumericTorqueRe_Update()
    End Sub

    Private Sub NumericRundownLevelRe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericRundownLevelRe.Click
        NumericRundownLevelRe_Update()
    End Sub

    Private Sub NumericDetectCancelRe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericDetectCancelRe.Click
        NumericDetectCancelRe_Update()
    End Sub

    Private Sub NumericWorkableMinRe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericWorkableMinRe.Click
        NumericWorkableMinRe_Update()
    End Sub
    Private Sub NumericWorkableMaxRe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericWorkableLimitTimeRe.Click
        NumericWorkableMaxRe_Update()
    End Sub
    Private Sub NumericPrePhaseMinRe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericPrePhaseMinRe.Click
        NumericPrePhaseMinRe_Update()
    End Sub
    Private Sub NumericPrePhaseSRe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericPrePhaseSRe.Click
        NumericPrePhaseSRe_Update()
    End Sub

    Private Sub NumericPostPhaseMinRe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericPostPhaseMinRe.Click
        NumericPostPhaseMinRe_Update()
    End Sub
    Private Sub NumericPostPhaseSRe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericPostPhaseSRe.Click
        NumericPostPhaseSRe_Update()
    End Sub

    Private Sub NumericLooseMinRe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericLooseMinRe.Click
        NumericLooseMinRe_Update()
    End Sub
    Private Sub NumericLooseRe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericLooseSRe.Click
        NumericLooseRe_Update()
    End Sub


    ''' <summary>
    ''' Passes the value and the Increment to CommonLib.ToRoundIncrement, converts the result with
    ''' CUInt, stores it in UserMode.G_uiTorqueLevelCW and writes it back. CUInt rounds a fraction
    ''' to the nearest integer, with .5 going to even, and throws OverflowException on a negative
    ''' value. That exception is logged and leaves both the global and the control unchanged.
    ''' </summary>
    Private Sub NumericTorqueFw_Update()

        Dim cls As CommonLib
        Dim dTotalTorque As Double = 0
        Dim uiTotalTorque As UInteger = 0

        'Initialize
        uiTotalTorque = 0
        dTotalTorque = 0
        cls = New CommonLib

        Try
            '--- Clockwise (currently) value from UI
            uiTotalTorque = CUInt(CommonLib.ToRoundIncrement(CDbl(NumericTorqueFw.Value), CDbl(NumericTorqueFw.Increment)))
            UserMode.G_uiTorqueLevelCW = uiTotalTorque
            ' Writing the rounded value back keeps the control showing exactly what was stored.
            NumericTorqueFw.Value = uiTotalTorque
            NumericTorqueFw.Update()

        Catch ex As Exception
            cls.OutputLog(MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try

    End Sub

    ''' <summary>
    ''' Same rounding and unsigned conversion as the torque field, stored in
    ''' UserMode.G_uiRundownLevelCW.
    ''' </summary>
    Private Sub NumericRundownLevelFw_Update()

        Dim cls As CommonLib
        Dim dTotalTorque As Double = 0
        Dim uiTotalTorque As UInteger = 0

        'Initialize
        uiTotalTorque = 0
        dTotalTorque = 0
        cls = New CommonLib

        Try
            '--- Clockwise (currently) value from UI
            uiTotalTorque = CUInt(CommonLib.ToRoundIncrement(CDbl(NumericRundownLevelFw.Value), CDbl(NumericRundownLevelFw.Increment)))
            UserMode.G_uiRundownLevelCW = uiTotalTorque
            NumericRundownLevelFw.Value = uiTotalTorque
            NumericRundownLevelFw.Update()

        Catch ex As Exception
            cls.OutputLog(MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try

    End Sub

    ''' <summary>
    ''' Keeps the rounded result as Double, so fractional increments survive. It is stored in
    ''' UserMode.G_dDetectCancelCW and written back through CDec.
    ''' </summary>
    Private Sub NumericDetectCancelFw_Update()

        Dim cls As CommonLib
        Dim dTotalTorque As Double = 0
        Dim uiTotalTorque As UInteger = 0

        'Initialize
        uiTotalTorque = 0
        cls = New CommonLib

        Try
            '--- Clockwise (currently) value from UI
            dTotalTorque = CommonLib.ToRoundIncrement(CDbl(NumericDetectCancelFw.Value), CDbl(NumericDetectCancelFw.Increment))
            UserMode.G_dDetectCancelCW = dTotalTorque
            NumericDetectCancelFw.Value = CDec(dTotalTorque)
            NumericDetectCancelFw.Update()

        Catch ex As Exception
            cls.OutputLog(MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try

    End Sub


    ''' <summary>
    ''' Same Double path as detect cancel, stored in UserMode.G_dWorkabletimeMinCW. On the Leave
    ''' path this runs after the clamp, so the clamped value is the one rounded and stored.
    ''' </summary>
    Private Sub NumericWorkableMinFw_Update()

        Dim cls As CommonLib
        Dim dTotalTorque As Double = 0
        Dim uiTotalTorque As UInteger = 0

        'Initialize
        uiTotalTorque = 0
        cls = New CommonLib

        Try
            '--- Value from UI
            dTotalTorque = CommonLib.ToRoundIncrement(CDbl(NumericWorkableMinFw.Value), CDbl(NumericWorkableMinFw.Increment))
            UserMode.G_dWorkabletimeMinCW = dTotalTorque
            NumericWorkableMinFw.Value = CDec(dTotalTorque)
            NumericWorkableMinFw.Update()

        Catch ex As Exception
            cls.OutputLog(MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try

    End Sub

End Class
