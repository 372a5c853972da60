' Rescales the form's seven clockwise and seven counterclockwise phase settings when the gear
' ratio in UserMode.G_dGearRation changes, and records ratio-scaled bases whenever the user leaves
' a speed or condition field. The Leave handlers store speed × ratio in
' G_dGearRation_SpeedBaseCW/CCW and angle × ratio in G_dGearRation_AngleBaseCW/CCW.
' ReflectGearRation later reads those bases back, so a value entered under one ratio is recomputed
' under the next. ReflectGearRation runs in a fixed order: speed limits, then speeds, then angles,
' then the condition fields that depend on both, then repaint. All shared state sits in Shared
' UserMode fields and the form-level base structures, so the new ratio must already be in
' UserMode.G_dGearRation when ReflectGearRation is called.
Option Explicit On

Partial Public Class RalsanexForm
    Inherits Form

#Region "Declare functions"


    ''' <summary>
    ''' Reflect Gear Ration To Control
    ''' </summary>
    Public Sub ReflectGearRation()

        Dim _CommonLib As CommonLib = Nothing

        Dim _uiCWSpeed1stData As UInt32 = 0
        Dim _uiCWSpeed2ndData As UInt32 = 0
        Dim _uiCWSpeed3rdData As UInt32 = 0
        Dim _uiCWSpeed4thData As UInt32 = 0
        Dim _uiCWSpeed5thData As UInt32 = 0
        Dim _uiCWSpeed6thData As UInt32 = 0
        Dim _uiCWSpeed7thData As UInt32 = 0

        Dim _uiCCWSpeed1stData As UInt32 = 0
        Dim _uiCCWSpeed2ndData As UInt32 = 0
        Dim _uiCCWSpeed3rdData As UInt32 = 0
        Dim _uiCCWSpeed4thData As UInt32 = 0
        Dim _uiCCWSpeed5thData As UInt32 = 0
        Dim _uiCCWSpeed6thData As UInt32 = 0
        Dim _uiCCWSpeed7thData As UInt32 = 0


        ' These Double locals receive the ratio-scaled speed bases in steps (2) and (3) before
        ' each one is turned back into a display value.
        Dim _dSpeedBase1stCW As Double = 0
        Dim _dSpeedBase2ndCW As Double = 0
        Dim _dSpeedBase3rdCW As Double = 0
        Dim _dSpeedBase4thCW As Double = 0
        Dim _dSpeedBase5thCW As Double = 0
        Dim _dSpeedBase6thCW As Double = 0
        Dim _dSpeedBase7thCW As Double = 0

        Dim _dSpeedBase1stCCW As Double = 0
        Dim _dSpeedBase2ndCCW As Double = 0
        Dim _dSpeedBase3rdCCW As Double = 0
        Dim _dSpeedBase4thCCW As Double = 0
        Dim _dSpeedBase5thCCW As Double = 0
        Dim _dSpeedBase6thCCW As Double = 0
        Dim _dSpeedBase7thCCW As Double = 0

        ' The instance supplies GetSpeedMin, GetSpeedMax and GetSpeedDisp. The data they work on
        ' is read and written through the Shared UserMode fields.
        Dim _UserMode As UserMode = New UserMode()

        ' The library object is created before the Try so the Catch can always log through it.
        _CommonLib = New CommonLib()

        Try
            ' Convert.ToUInt32 rounds each spinbox Decimal to the nearest whole number, with ties
            ' to even. It throws OverflowException for a negative value, and that exception lands
            ' in the Catch before any limit is changed.
            _uiCWSpeed1stData = Convert.ToUInt32(NumericUpDownCW1stSpeed.Value)
            _uiCWSpeed2ndData = Convert.ToUInt32(NumericUpDownCW2ndSpeed.Value)
            _uiCWSpeed3rdData = Convert.ToUInt32(NumericUpDownCW3rdSpeed.Value)
            _uiCWSpeed4thData = Convert.ToUInt32(NumericUpDownCW4thSpeed.Value)
            _uiCWSpeed5thData = Convert.ToUInt32(NumericUpDownCW5thSpeed.Value)
            _uiCWSpeed6thData = Convert.ToUInt32(NumericUpDownCW6thSpeed.Value)
            _uiCWSpeed7thData = Convert.ToUInt32(NumericUpDownCW7thSpeed.Value)

            _uiCCWSpeed1stData = Convert.ToUInt32(NumericUpDownCCW1stSpeed.Value)
            _uiCCWSpeed2ndData = Convert.ToUInt32(NumericUpDownCCW2ndSpeed.Value)
            _uiCCWSpeed3rdData = Convert.ToUInt32(NumericUpDownCCW3rdSpeed.Value)
            _uiCCWSpeed4thData = Convert.ToUInt32(NumericUpDownCCW4thSpeed.Value)
            _uiCCWSpeed5thData = Convert.ToUInt32(NumericUpDownCCW5thSpeed.Value)
            _uiCCWSpeed6thData = Convert.ToUInt32(NumericUpDownCCW6thSpeed.Value)
            _uiCCWSpeed7thData = Convert.ToUInt32(NumericUpDownCCW7thSpeed.Value)

            '(1) Reflect to Speed Min
            UserMode.G_SpeedMin.ui1stSpeed = CUInt(CommonLib.ToRoundIncrement(_UserMode.GetSpeedMin(UserMode.G_SpeedMinData.ui1stSpeed, UserMode.G_dGearRation), UserMode.G_uiRotationCount))
            ' The max is computed after the min because GetSpeedMax takes the freshly rounded min
            ' as an argument, so these two lines can't be swapped. Both results go through
            ' ToRoundIncrement with G_uiRotationCount, and CUInt throws OverflowException if a
            ' result is negative or too large.
            UserMode.G_SpeedMax.ui1stSpeed = CUInt(CommonLib.ToRoundIncrement(_UserMode.GetSpeedMax(UserMode.G_SpeedMaxData.ui1stSpeed, UserMode.G_SpeedMin.ui1stSpeed, UserMode.G_dGearRation), UserMode.G_uiRotationCount))
            ' Minimum is set before Maximum. A WinForms NumericUpDown raises its Maximum to a new
            ' Minimum that exceeds it, and clamps Value into the new range, so the range never
            ' ends up inverted. The CCW box of the same phase gets the same limits because the
            ' limits are kept per phase, not per direction.
            NumericUpDownCW1stSpeed.Minimum = UserMode.G_SpeedMin.ui1stSpeed
            NumericUpDownCW1stSpeed.Maximum = UserMode.G_SpeedMax.ui1stSpeed

            NumericUpDownCCW1stSpeed.Minimum = UserMode.G_SpeedMin.ui1stSpeed
            NumericUpDownCCW1stSpeed.Maximum = UserMode.G_SpeedMax.ui1stSpeed


            ' Phases 2 to 7 repeat the same min-then-max order, each with its own G_SpeedMinData
            ' and G_SpeedMaxData entry.
            UserMode.G_SpeedMin.ui2ndSpeed = CUInt(CommonLib.ToRoundIncrement(_UserMode.GetSpeedMin(UserMode.G_SpeedMinData.ui2ndSpeed, UserMode.G_dGearRation), UserMode.G_uiRotationCount))
            UserMode.G_SpeedMax.ui2ndSpeed = CUInt(CommonLib.ToRoundIncrement(_UserMode.GetSpeedMax(UserMode.G_SpeedMaxData.ui2ndSpeed, UserMode.G_SpeedMin.ui2ndSpeed, UserMode.G_dGearRation), UserMode.G_uiRotationCount))
            NumericUpDownCW2ndSpeed.Minimum = UserMode.G_SpeedMin.ui2ndSpeed
            NumericUpDownCW2ndSpeed.Maximum = UserMode.G_SpeedMax.ui2ndSpeed

            NumericUpDownCCW2ndSpeed.Minimum = UserMode.G_SpeedMin.ui2ndSpeed
            NumericUpDownCCW2ndSpeed.Maximum = UserMode.G_SpeedMax.ui2ndSpeed

            UserMode.G_SpeedMin.ui3rdSpeed = CUInt(CommonLib.ToRoundIncrement(_UserMode.GetSpeedMin(UserMode.G_SpeedMinData.ui3rdSpeed, UserMode.G_dGearRation), UserMode.G_uiRotationCount))
            UserMode.G_SpeedMax.ui3rdSpeed = CUInt(CommonLib.ToRoundIncrement(_UserMode.GetSpeedMax(UserMode.G_SpeedMaxData.ui3rdSpeed, UserMode.G_SpeedMin.ui3rdSpeed, UserMode.G_dGearRation), UserMode.G_uiRotationCount))
            NumericUpDownCW3rdSpeed.Minimum = UserMode.G_SpeedMin.ui3rdSpeed
            NumericUpDownCW3rdSpeed.Maximum = UserMode.G_SpeedMax.ui3rdSpeed

            NumericUpDownCCW3rdSpeed.Minimum = UserMode.G_SpeedMin.ui3rdSpeed
            NumericUpDownCCW3rdSpeed.Maximum = UserMode.G_SpeedMax.ui3rdSpeed

            UserMode.G_SpeedMin.ui4thSpeed = CUInt(CommonLib.ToRoundIncrement(_UserMode.GetSpeedMin(UserMode.G_SpeedMinData.ui4thSpeed, UserMode.G_dGearRation), UserMode.G_uiRotationCount))
            UserMode.G_SpeedMax.ui4thSpeed = CUInt(CommonLib.ToRoundIncrement(_UserMode.GetSpeedMax(UserMode.G_SpeedMaxData.ui4thSpeed, UserMode.G_SpeedMin.ui4thSpeed, UserMode.G_dGearRation), UserMode.G_uiRotationCount))
            NumericUpDownCW4thSpeed.Minimum = UserMode.G_SpeedMin.ui4thSpeed
            NumericUpDownCW4thSpeed.Maximum = UserMode.G_SpeedMax.ui4thSpeed

            NumericUpDownCCW4thSpeed.Minimum = UserMode.G_SpeedMin.ui4thSpeed
            NumericUpDownCCW4thSpeed.Maximum = UserMode.G_SpeedMax.ui4thSpeed

            UserMode.G_SpeedMin.ui5thSpeed = CUInt(CommonLib.ToRoundIncrement(_UserMode.GetSpeedMin(UserMode.G_SpeedMinData.ui5thSpeed, UserMode.G_dGearRation), UserMode.G_uiRotationCount))
            UserMode.G_SpeedMax.ui5thSpeed = CUInt(CommonLib.ToRoundIncrement(_UserMode.GetSpeedMax(UserMode.G_SpeedMaxData.ui5thSpeed, UserMode.G_SpeedMin.ui5thSpeed, UserMode.G_dGearRation), UserMode.G_uiRotationCount))
            NumericUpDownCW5thSpeed.Minimum = UserMode.G_SpeedMin.ui5thSpeed
            NumericUpDownCW5thSpeed.Maximum = UserMode.G_SpeedMax.ui5thSpeed

            NumericUpDownCCW5thSpeed.Minimum = UserMode.G_SpeedMin.ui5thSpeed
            NumericUpDownCCW5thSpeed.Maximum = UserMode.G_SpeedMax.ui5thSpeed

            UserMode.G_SpeedMin.ui6thSpeed = CUInt(CommonLib.ToRoundIncrement(_UserMode.GetSpeedMin(UserMode.G_SpeedMinData.ui6thSpeed, UserMode.G_dGearRation), UserMode.G_uiRotationCount))
            UserMode.G_SpeedMax.ui6thSpeed = CUInt(CommonLib.ToRoundIncrement(_UserMode.GetSpeedMax(UserMode.G_SpeedMaxData.ui6thSpeed, UserMode.G_SpeedMin.ui6thSpeed, UserMode.G_dGearRation), UserMode.G_uiRotationCount))
            NumericUpDownCW6thSpeed.Minimum = UserMode.G_SpeedMin.ui6thSpeed
            NumericUpDownCW6thSpeed.Maximum = UserMode.G_SpeedMax.ui6thSpeed

            NumericUpDownCCW6thSpeed.Minimum = UserMode.G_SpeedMin.ui6thSpeed
            NumericUpDownCCW6thSpeed.Maximum = UserMode.G_SpeedMax.ui6thSpeed

            UserMode.G_SpeedMin.ui7thSpeed = CUInt(CommonLib.ToRoundIncrement(_UserMode.GetSpeedMin(UserMode.G_SpeedMinData.ui7thSpeed, UserMode.G_dGearRation), UserMode.G_uiRotationCount))
            UserMode.G_SpeedMax.ui7thSpeed = CUInt(CommonLib.ToRoundIncrement(_UserMode.GetSpeedMax(UserMode.G_SpeedMaxData.ui7thSpeed, UserMode.G_SpeedMin.ui7thSpeed, UserMode.G_dGearRation), UserMode.G_uiRotationCount))
            NumericUpDownCW7thSpeed.Minimum = UserMode.G_SpeedMin.ui7thSpeed
            NumericUpDownCW7thSpeed.Maximum = UserMode.G_SpeedMax.ui7thSpeed

            NumericUpDownCCW7thSpeed.Minimum = UserMode.G_SpeedMin.ui7thSpeed
            NumericUpDownCCW7thSpeed.Maximum = UserMode.G_SpeedMax.ui7thSpeed

            '(2) Get Speed CW
            _dSpeedBase1stCW = G_dGearRation_SpeedBaseCW.d1stSpeed
            ' G_dGearRation_SpeedBaseCW holds ratio × speed as stored by the speed Leave handlers.
            ' For example, speed 200 entered at ratio 1.5 was stored as 300.0.
            _dSpeedBase2ndCW = G_dGearRation_SpeedBaseCW.d2ndSpeed
            _dSpeedBase3rdCW = G_dGearRation_SpeedBaseCW.d3rdSpeed
            _dSpeedBase4thCW = G_dGearRation_SpeedBaseCW.d4thSpeed
            _dSpeedBase5thCW = G_dGearRation_SpeedBaseCW.d5thSpeed
            _dSpeedBase6thCW = G_dGearRation_SpeedBaseCW.d6thSpeed
            _dSpeedBase7thCW = G_dGearRation_SpeedBaseCW.d7thSpeed

            ' GetSpeedDisp turns the stored base back into a display value using this phase's new
            ' max and min. This must come after step (1), because NumericUpDown throws
            ' ArgumentOutOfRangeException for a Value outside Minimum..Maximum, and that would
            ' send the rest of the refresh to the Catch.
            NumericUpDownCW1stSpeed.Value = _UserMode.GetSpeedDisp(_dSpeedBase1stCW, UserMode.G_SpeedMax.ui1stSpeed, UserMode.G_SpeedMin.ui1stSpeed)
            NumericUpDownCW2ndSpeed.Value = _UserMode.GetSpeedDisp(_dSpeedBase2ndCW, UserMode.G_SpeedMax.ui2ndSpeed, UserMode.G_SpeedMin.ui2ndSpeed)
            NumericUpDownCW3rdSpeed.Value = _UserMode.GetSpeedDisp(_dSpeedBase3rdCW, UserMode.G_SpeedMax.ui3rdSpeed, UserMode.G_SpeedMin.ui3rdSpeed)
            NumericUpDownCW4thSpeed.Value = _UserMode.GetSpeedDisp(_dSpeedBase4thCW, UserMode.G_SpeedMax.ui4thSpeed, UserMode.G_SpeedMin.ui4thSpeed)
            NumericUpDownCW5thSpeed.Value = _UserMode.GetSpeedDisp(_dSpeedBase5thCW, UserMode.G_SpeedMax.ui5thSpeed, UserMode.G_SpeedMin.ui5thSpeed)
            NumericUpDownCW6thSpeed.Value = _UserMode.GetSpeedDisp(_dSpeedBase6thCW, UserMode.G_SpeedMax.ui6thSpeed, UserMode.G_SpeedMin.ui6thSpeed)
            NumericUpDownCW7thSpeed.Value = _UserMode.GetSpeedDisp(_dSpeedBase7thCW, UserMode.G_SpeedMax.ui7thSpeed, UserMode.G_SpeedMin.ui7thSpeed)

            ' The per-phase update routines run only after all seven speeds are assigned. This
            ' matches the Leave handlers' order: settle the value, run its _Update, then repaint.
            NumericUpDownCW1stSpeed_Update()
            NumericUpDownCW2ndSpeed_Update()
            NumericUpDownCW3rdSpeed_Update()
            NumericUpDownCW4thSpeed_Update()
            NumericUpDownCW5thSpeed_Update()
            NumericUpDownCW6thSpeed_Update()
            NumericUpDownCW7thSpeed_Update()


            '(3) Get Speed CCW
            _dSpeedBase1stCCW = G_dGearRation_SpeedBaseCCW.d1stSpeed
            ' CCW speeds come from their own bases but are bounded by the same per-phase limits
            ' computed in step (1).
            _dSpeedBase2ndCCW = G_dGearRation_SpeedBaseCCW.d2ndSpeed
            _dSpeedBase3rdCCW = G_dGearRation_SpeedBaseCCW.d3rdSpeed
            _dSpeedBase4thCCW = G_dGearRation_SpeedBaseCCW.d4thSpeed
            _dSpeedBase5thCCW = G_dGearRation_SpeedBaseCCW.d5thSpeed
            _dSpeedBase6thCCW = G_dGearRation_SpeedBaseCCW.d6thSpeed
            _dSpeedBase7thCCW = G_dGearRation_SpeedBaseCCW.d7thSpeed

            ' The same range rule as for CW applies: step (1) must have widened or narrowed the
            ' limits before these assignments.
            NumericUpDownCCW1stSpeed.Value = _UserMode.GetSpeedDisp(_dSpeedBase1stCCW, UserMode.G_SpeedMax.ui1stSpeed, UserMode.G_SpeedMin.ui1stSpeed)
            NumericUpDownCCW2ndSpeed.Value = _UserMode.GetSpeedDisp(_dSpeedBase2ndCCW, UserMode.G_SpeedMax.ui2ndSpeed, UserMode.G_SpeedMin.ui2ndSpeed)
            NumericUpDownCCW3rdSpeed.Value = _UserMode.GetSpeedDisp(_dSpeedBase3rdCCW, UserMode.G_SpeedMax.ui3rdSpeed, UserMode.G_SpeedMin.ui3rdSpeed)
            NumericUpDownCCW4thSpeed.Value = _UserMode.GetSpeedDisp(_dSpeedBase4thCCW, UserMode.G_SpeedMax.ui4thSpeed, UserMode.G_SpeedMin.ui4thSpeed)
            NumericUpDownCCW5thSpeed.Value = _UserMode.GetSpeedDisp(_dSpeedBase5thCCW, UserMode.G_SpeedMax.ui5thSpeed, UserMode.G_SpeedMin.ui5thSpeed)
            NumericUpDownCCW6thSpeed.Value = _UserMode.GetSpeedDisp(_dSpeedBase6thCCW, UserMode.G_SpeedMax.ui6thSpeed, UserMode.G_SpeedMin.ui6thSpeed)
            NumericUpDownCCW7thSpeed.Value = _UserMode.GetSpeedDisp(_dSpeedBase7thCCW, UserMode.G_SpeedMax.ui7thSpeed, UserMode.G_SpeedMin.ui7thSpeed)

            ' The CCW updates follow the CCW value assignments for the same reason as the CW ones.
            NumericUpDownCCW1stSpeed_Update()
            NumericUpDownCCW2ndSpeed_Update()
            NumericUpDownCCW3rdSpeed_Update()
            NumericUpDownCCW4thSpeed_Update()
            NumericUpDownCCW5thSpeed_Update()
            NumericUpDownCCW6thSpeed_Update()
            NumericUpDownCCW7thSpeed_Update()


            '(4) Convert Angle CW
            UserMode.G_AngleCW.ui1stAngle = Me.UpdateAngleByGearRation(CUInt(G_dGearRation_AngleBaseCW.d1stAngle), UserMode.G_AngleMax.ui1stAngle)
            ' UpdateAngleByGearRation divides the stored angle base by the current ratio and caps
            ' the result at G_AngleMax. CUInt first rounds the Double base to a whole number, so
            ' 300.4 becomes 300. For example, a base of 300 (angle 120 at ratio 2.5) gives 100 at
            ' ratio 3.
            UserMode.G_AngleCW.ui2ndAngle = Me.UpdateAngleByGearRation(CUInt(G_dGearRation_AngleBaseCW.d2ndAngle), UserMode.G_AngleMax.ui2ndAngle)
            UserMode.G_AngleCW.ui3rdAngle = Me.UpdateAngleByGearRation(CUInt(G_dGearRation_AngleBaseCW.d3rdAngle), UserMode.G_AngleMax.ui3rdAngle)
            UserMode.G_AngleCW.ui4thAngle = Me.UpdateAngleByGearRation(CUInt(G_dGearRation_AngleBaseCW.d4thAngle), UserMode.G_AngleMax.ui4thAngle)
            UserMode.G_AngleCW.ui5thAngle = Me.UpdateAngleByGearRation(CUInt(G_dGearRation_AngleBaseCW.d5thAngle), UserMode.G_AngleMax.ui5thAngle)
            UserMode.G_AngleCW.ui6thAngle = Me.UpdateAngleByGearRation(CUInt(G_dGearRation_AngleBaseCW.d6thAngle), UserMode.G_AngleMax.ui6thAngle)
            UserMode.G_AngleCW.ui7thAngle = Me.UpdateAngleByGearRation(CUInt(G_dGearRation_AngleBaseCW.d7thAngle), UserMode.G_AngleMax.ui7thAngle)

            '(5) Convert Angle Counterclockwise
            UserMode.G_AngleCCW.ui1stAngle = Me.UpdateAngleByGearRation(CUInt(G_dGearRation_AngleBaseCCW.d1stAngle), UserMode.G_AngleMax.ui1stAngle)
            ' CCW angles are capped by the same G_AngleMax entry as the CW angle of the same
            ' phase.
            UserMode.G_AngleCCW.ui2ndAngle = Me.UpdateAngleByGearRation(CUInt(G_dGearRation_AngleBaseCCW.d2ndAngle), UserMode.G_AngleMax.ui2ndAngle)
            UserMode.G_AngleCCW.ui3rdAngle = Me.UpdateAngleByGearRation(CUInt(G_dGearRation_AngleBaseCCW.d3rdAngle), UserMode.G_AngleMax.ui3rdAngle)
            UserMode.G_AngleCCW.ui4thAngle = Me.UpdateAngleByGearRation(CUInt(G_dGearRation_AngleBaseCCW.d4thAngle), UserMode.G_AngleMax.ui4thAngle)
            UserMode.G_AngleCCW.ui5thAngle = Me.UpdateAngleByGearRation(CUInt(G_dGearRation_AngleBaseCCW.d5thAngle), UserMode.G_AngleMax.ui5thAngle)
            UserMode.G_AngleCCW.ui6thAngle = Me.UpdateAngleByGearRation(CUInt(G_dGearRation_AngleBaseCCW.d6thAngle), UserMode.G_AngleMax.ui6thAngle)
            UserMode.G_AngleCCW.ui7thAngle = Me.UpdateAngleByGearRation(CUInt(G_dGearRation_AngleBaseCCW.d7thAngle), UserMode.G_AngleMax.ui7thAngle)

            '(6) Update Condition
            If ComboBoxCW1stCondition.Text.Equals(LIST_ITEM_TIME) = True Then
                ' When the combo shows the time item, the field holds a time rather than an angle.
                ' ConvertAngleToTime gets the angle converted in step (4), the speed written in
                ' step (2) and the phase's G_TimeMax, which is why this step must follow both.
                NumericUpDownCW1stCondition.Value = Me.ConvertAngleToTime(UserMode.G_AngleCW.ui1stAngle, Convert.ToUInt32(NumericUpDownCW1stSpeed.Value), UserMode.G_TimeMax.d1stTime)
            Else
                ' Otherwise the angle is written directly. UpdateAngleByGearRation has already
                ' capped it at G_AngleMax, but the spinbox's own Minimum and Maximum still decide
                ' whether the assignment throws.
                NumericUpDownCW1stCondition.Value = UserMode.G_AngleCW.ui1stAngle
            End If

            ' Each phase checks its own combo, so phases of one direction can mix time and angle
            ' conditions.
            If ComboBoxCW2ndCondition.Text.Equals(LIST_ITEM_TIME) = True Then
                NumericUpDownCW2ndCondition.Value = Me.ConvertAngleToTime(UserMode.G_AngleCW.ui2ndAngle, Convert.ToUInt32(NumericUpDownCW2ndSpeed.Value), UserMode.G_TimeMax.d2ndTime)
            Else
                NumericUpDownCW2ndCondition.Value = UserMode.G_AngleCW.ui2ndAngle
            End If
            If ComboBoxCW3rdCondition.Text.Equals(LIST_ITEM_TIME) = True Then
                NumericUpDownCW3rdCondition.Value = Me.ConvertAngleToTime(UserMode.G_AngleCW.ui3rdAngle, Convert.ToUInt32(NumericUpDownCW3rdSpeed.Value), UserMode.G_TimeMax.d3rdTime)
            Else
                NumericUpDownCW3rdCondition.Value = UserMode.G_AngleCW.ui3rdAngle
            End If

            If ComboBoxCW4thCondition.Text.Equals(LIST_ITEM_TIME) = True Then
                NumericUpDownCW4thCondition.Value = Me.ConvertAngleToTime(UserMode.G_AngleCW.ui4thAngle, Convert.ToUInt32(NumericUpDownCW4thSpeed.Value), UserMode.G_TimeMax.d4thTime)
            Else
                NumericUpDownCW4thCondition.Value = UserMode.G_AngleCW.ui4thAngle
            End If
            If ComboBoxCW5thCondition.Text.Equals(LIST_ITEM_TIME) = True Then
                NumericUpDownCW5thCondition.Value = Me.ConvertAngleToTime(UserMode.G_AngleCW.ui5thAngle, Convert.ToUInt32(NumericUpDownCW5thSpeed.Value), UserMode.G_TimeMax.d5thTime)
            Else
                NumericUpDownCW5thCondition.Value = UserMode.G_AngleCW.ui5thAngle
            End If
            If ComboBoxCW6thCondition.Text.Equals(LIST_ITEM_TIME) = True Then
                NumericUpDownCW6thCondition.Value = Me.ConvertAngleToTime(UserMode.G_AngleCW.ui6thAngle, Convert.ToUInt32(NumericUpDownCW6thSpeed.Value), UserMode.G_TimeMax.d6thTime)
            Else
                NumericUpDownCW6thCondition.Value = UserMode.G_AngleCW.ui6thAngle
            End If
            If ComboBoxCW7thCondition.Text.Equals(LIST_ITEM_TIME) = True Then
                NumericUpDownCW7thCondition.Value = Me.ConvertAngleToTime(UserMode.G_AngleCW.ui7thAngle, Convert.ToUInt32(NumericUpDownCW7thSpeed.Value), UserMode.G_TimeMax.d7thTime)
            Else
                NumericUpDownCW7thCondition.Value = UserMode.G_AngleCW.ui7thAngle
            End If

            ' CCW phases read their own combo and speed, but share the per-phase G_TimeMax entries
            ' with CW.
            If ComboBoxCCW1stCondition.Text.Equals(LIST_ITEM_TIME) = True Then
                NumericUpDownCCW1stCondition.Value = Me.ConvertAngleToTime(UserMode.G_AngleCCW.ui1stAngle, Convert.ToUInt32(NumericUpDownCCW1stSpeed.Value), UserMode.G_TimeMax.d1stTime)
            Else
                NumericUpDownCCW1stCondition.Value = UserMode.G_AngleCCW.ui1stAngle
            End If

            If ComboBoxCCW2ndCondition.Text.Equals(LIST_ITEM_TIME) = True Then
                NumericUpDownCCW2ndCondition.Value = Me.ConvertAngleToTime(UserMode.G_AngleCCW.ui2ndAngle, Convert.ToUInt32(NumericUpDownCCW2ndSpeed.Value), UserMode.G_TimeMax.d2ndTime)
            Else
                NumericUpDownCCW2ndCondition.Value = UserMode.G_AngleCCW.ui2ndAngle
            End If
            If ComboBoxCCW3rdCondition.Text.Equals(LIST_ITEM_TIME) = True Then
                NumericUpDownCCW3rdCondition.Value = Me.ConvertAngleToTime(UserMode.G_AngleCCW.ui3rdAngle, Convert.ToUInt32(NumericUpDownCCW3rdSpeed.Value), UserMode.G_TimeMax.d3rdTime)
            Else
                NumericUpDownCCW3rdCondition.Value = UserMode.G_AngleCCW.ui3rdAngle
            End If
            If ComboBoxCCW4thCondition.Text.Equals(LIST_ITEM_TIME) = True Then
                NumericUpDownCCW4thCondition.Value = Me.ConvertAngleToTime(UserMode.G_AngleCCW.ui4thAngle, Convert.ToUInt32(NumericUpDownCCW4thSpeed.Value), UserMode.G_TimeMax.d4thTime)
            Else
                NumericUpDownCCW4thCondition.Value = UserMode.G_AngleCCW.ui4thAngle
            End If
            If ComboBoxCCW5thCondition.Text.Equals(LIST_ITEM_TIME) = True Then
                NumericUpDownCCW5thCondition.Value = Me.ConvertAngleToTime(UserMode.G_AngleCCW.ui5thAngle, Convert.ToUInt32(NumericUpDownCCW5thSpeed.Value), UserMode.G_TimeMax.d5thTime)
            Else
                NumericUpDownCCW5thCondition.Value = UserMode.G_AngleCCW.ui5thAngle
            End If
            If ComboBoxCCW6thCondition.Text.Equals(LIST_ITEM_TIME) = True Then
                NumericUpDownCCW6thCondition.Value = Me.ConvertAngleToTime(UserMode.G_AngleCCW.ui6thAngle, Convert.ToUInt32(NumericUpDownCCW6thSpeed.Value), UserMode.G_TimeMax.d6thTime)
            Else
                NumericUpDownCCW6thCondition.Value = UserMode.G_AngleCCW.ui6thAngle
            End If
            If ComboBoxCCW7thCondition.Text.Equals(LIST_ITEM_TIME) = True Then
                NumericUpDownCCW7thCondition.Value = Me.ConvertAngleToTime(UserMode.G_AngleCCW.ui7thAngle, Convert.ToUInt32(NumericUpDownCCW7thSpeed.Value), UserMode.G_TimeMax.d7thTime)
            Else
                NumericUpDownCCW7thCondition.Value = UserMode.G_AngleCCW.ui7thAngle
            End If

            ' The condition updates run only after every condition value in both directions has
            ' been written, CW first, then CCW.
            NumericUpDownCW1stCondition_Update()
            NumericUpDownCW2ndCondition_Update()
            NumericUpDownCW3rdCondition_Update()
            NumericUpDownCW4thCondition_Update()
            NumericUpDownCW5thCondition_Update()
            NumericUpDownCW6thCondition_Update()
            NumericUpDownCW7thCondition_Update()

            NumericUpDownCCW1stCondition_Update()
            NumericUpDownCCW2ndCondition_Update()
            NumericUpDownCCW3rdCondition_Update()
            NumericUpDownCCW4thCondition_Update()
            NumericUpDownCCW5thCondition_Update()
            NumericUpDownCCW6thCondition_Update()
            NumericUpDownCCW7thCondition_Update()


            ' Repainting comes last so the painting reads the final speeds and conditions.
            ViewPaintCW()
            ViewPaintCCW()

        Catch ex As Exception
            ' Any exception from any step ends up here, and nothing is rolled back. Limits and
            ' values already assigned keep their new values, while later phases keep their old
            ' ones. The user sees the resource message, and the log receives the method name and
            ' the exception message.
            MessageBox.Show(My.Resources.Resources.MSG_ERR_REFLECT, My.Resources.Resources.MSG_TITLE, MessageBoxButtons.OK)
            _CommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' Change gear ration -> Update Angel.
    ''' </summary>
    ''' <param name="dAngleValue">The dAngleValue.</param>
    Public Function UpdateAngleByGearRation(ByVal dAngleValue As UInt32, ByVal uiAngleMax As UInt32) As UInt32

        ' The result starts at 0, and 0 is what the function returns whenever the Try fails.
        Dim _uiRetValue As UInt32 = 0
        Dim _CommonLib As CommonLib = Nothing
        Dim _uiAngleValue As UInt32 = 0
        Dim _dAngleValue As Double = 0


        _CommonLib = New CommonLib()

        Try
            ' In VB, / always yields a Double, so a UInt32 divided by the ratio keeps its
            ' fraction. A zero ratio gives Infinity (or NaN for a zero angle). The CUInt below
            ' then throws, and the function logs and returns 0.
            _dAngleValue = (dAngleValue / UserMode.G_dGearRation)

            ' CUInt rounds to the nearest integer with ties to even. For example, 900 / 7 = 128.57
            ' becomes 129, and 2.5 becomes 2.
            _uiAngleValue = CUInt(_dAngleValue)

            ' Only the upper bound is enforced here. UInt32 already rules out values below 0.
            If uiAngleMax < _uiAngleValue Then
                _uiAngleValue = uiAngleMax
            End If

            _uiRetValue = _uiAngleValue


        Catch ex As Exception
            ' Unlike ReflectGearRation, a failure here is only logged and shows no message box.
            ' The caller simply receives 0.
            _CommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex.Message, String.Empty)
        End Try

        Return _uiRetValue
    End Function


    ''' <summary>
    ''' Runs when focus leaves the 1st CW speed.
    ''' </summary>
    Private Sub NumericUpDownCW1stSpeed_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles NumericUpDownCW1stSpeed.Leave

        ' An emptied field is refilled with the Minimum text, so it is never left blank when focus
        ' leaves.
        If String.IsNullOrEmpty(NumericUpDownCW1stSpeed.Text) = True Then
            NumericUpDownCW1stSpeed.Text = NumericUpDownCW1stSpeed.Minimum.ToString()
            ' Control.Update only forces an immediate repaint of the box; it does not commit or
            ' validate the value.
            NumericUpDownCW1stSpeed.Update()
        End If

        ' A zero entry is raised to Minimum. If Minimum itself is 0, the value stays 0.
        If NumericUpDownCW1stSpeed.Value = 0 Then
            NumericUpDownCW1stSpeed.Value = NumericUpDownCW1stSpeed.Minimum
            NumericUpDownCW1stSpeed.Update()
        End If


        ' The per-phase update and the repaint run before the base is stored, so they see the
        ' settled value.
        NumericUpDownCW1stSpeed_Update()
        ViewPaintCW()

        Dim _dSpeedBase1stCW As Double = 0

        ' The base is ratio × displayed speed, rounded by ToHalfAdjust with 2 as its digits
        ' argument. For example, ratio 2.25 and speed 333 give 749.25. ReflectGearRation step (2)
        ' reads this base back after a ratio change.
        _dSpeedBase1stCW = UserMode.G_dGearRation * Convert.ToDouble(NumericUpDownCW1stSpeed.Value)
        _dSpeedBase1stCW = CommonLib.ToHalfAdjust(_dSpeedBase1stCW, 2)
        G_dGearRation_SpeedBaseCW.d1stSpeed = _dSpeedBase1stCW

    End Sub

    ''' <summary>
    ''' Runs when focus leaves the 1st CW condition, with the same empty and zero rules.
    ''' </summary>
    Private Sub NumericUpDownCW1stCondition_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles NumericUpDownCW1stCondition.Leave

        ' The same empty and zero substitutions as for the speed field apply before anything reads
        ' the value.
        If String.IsNullOrEmpty(NumericUpDownCW1stCondition.Text) = True Then
            NumericUpDownCW1stCondition.Text = NumericUpDownCW1stCondition.Minimum.ToString()
            NumericUpDownCW1stCondition.Update()
        End If

        If NumericUpDownCW1stCondition.Value = 0 Then
            NumericUpDownCW1stCondition.Value = NumericUpDownCW1stCondition.Minimum
            NumericUpDownCW1stCondition.Update()
        End If

        ' Unlike the speed handler, a condition change also runs CheckBoxCWLastPhase before the
        ' repaint.
        NumericUpDownCW1stCondition_Update()
        CheckBoxCWLastPhase()

        ViewPaintCW()

        ' The angle is read after NumericUpDownCW1stCondition_Update has run, so whatever that
        ' call leaves in G_AngleCW.ui1stAngle is what gets scaled. For example, angle 120 at ratio
        ' 2.5 stores 300. The product is kept unrounded; ReflectGearRation rounds it with CUInt.
        G_dGearRation_AngleBaseCW.d1stAngle = UserMode.G_dGearRation * UserMode.G_AngleCW.ui1stAngle

    End Sub

    ''' <summary>
    ''' This second field of the 1st CW phase gets the same empty and zero substitution, update,
    ''' last-phase check and repaint, but no ratio-scaled base is stored for it, so a gear-ratio
    ''' change leaves it as it is.
    ''' </summary>
    Private Sub NumericUpDownCW1stCondition2_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles NumericUpDownCW1stCondition2.Leave

        If String.IsNullOrEmpty(NumericUpDownCW1stCondition2.Text) = True Then
            NumericUpDownCW1stCondition2.Text = NumericUpDownCW1stCondition2.Minimum.ToString()
            NumericUpDownCW1stCondition2.Update()
        End If

        If NumericUpDownCW1stCondition2.Value = 0 Then
            NumericUpDownCW1stCondition2.Value = NumericUpDownCW1stCondition2.Minimum
            NumericUpDownCW1stCondition2.Update()
        End If

        NumericUpDownCW1stCondition2_Update()
        CheckBoxCWLastPhase()

        ViewPaintCW()

    End Sub

    ''' <summary>
    ''' Runs when focus leaves the condition or the current of the 2nd to 7th CW phase. As the 1st
    ''' CW handlers above do, it keeps the value where the write and the save read it, and the
    ''' angle base that a gear-ratio change reads.
    ''' </summary>
    Private Sub NumericUpDownCWCondition_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles NumericUpDownCW2ndCondition.Leave, NumericUpDownCW3rdCondition.Leave, NumericUpDownCW4thCondition.Leave, NumericUpDownCW5thCondition.Leave,
            NumericUpDownCW6thCondition.Leave, NumericUpDownCW7thCondition.Leave, NumericUpDownCW2ndCondition2.Leave, NumericUpDownCW3rdCondition2.Leave,
            NumericUpDownCW4thCondition2.Leave, NumericUpDownCW5thCondition2.Leave, NumericUpDownCW6thCondition2.Leave, NumericUpDownCW7thCondition2.Leave

        ' The sender is matched by reference with Is, and each condition branch stores its angle
        ' base exactly as the 1st-phase handler does. Values are taken as they stand here; no
        ' empty or zero substitution runs in this handler.
        If sender Is NumericUpDownCW2ndCondition Then
            NumericUpDownCW2ndCondition_Update()
            ' For example, ratio 4 and a 2nd angle of 45 store 180. A later ReflectGearRation at
            ' ratio 3 turns this back into 60, capped at G_AngleMax.ui2ndAngle.
            G_dGearRation_AngleBaseCW.d2ndAngle = UserMode.G_dGearRation * UserMode.G_AngleCW.ui2ndAngle
        ElseIf sender Is NumericUpDownCW3rdCondition Then
            NumericUpDownCW3rdCondition_Update()
            G_dGearRation_AngleBaseCW.d3rdAngle = UserMode.G_dGearRation * UserMode.G_AngleCW.ui3rdAngle
        ElseIf sender Is NumericUpDownCW4thCondition Then
            NumericUpDownCW4thCondition_Update()
            G_dGearRation_AngleBaseCW.d4thAngle = UserMode.G_dGearRation * UserMode.G_AngleCW.ui4thAngle
        ElseIf sender Is NumericUpDownCW5thCondition Then
            NumericUpDownCW5thCondition_Update()
            G_dGearRation_AngleBaseCW.d5thAngle = UserMode.G_dGearRation * UserMode.G_AngleCW.ui5thAngle
        ElseIf sender Is NumericUpDownCW6thCondition Then
            NumericUpDownCW6thCondition_Update()
            G_dGearRation_AngleBaseCW.d6thAngle = UserMode.G_dGearRation * UserMode.G_AngleCW.ui6thAngle
        ElseIf sender Is NumericUpDownCW7thCondition Then
            NumericUpDownCW7thCondition_Update()
            G_dGearRation_AngleBaseCW.d7thAngle = UserMode.G_dGearRation * UserMode.G_AngleCW.ui7thAngle
        Else
            ' A current field: the value that ButtonWritesettings_Click stores for the write.
            Dim dCurrent As Double = Convert.ToDouble(CType(sender, NumericUpDown).Value)
            ' These are independent Ifs rather than ElseIf, but sender is a single object, so at
            ' most one of them matches. The current is copied unscaled, so ReflectGearRation never
            ' rescales currents.
            If sender Is NumericUpDownCW2ndCondition2 Then UserMode.G_CurrentCW.d2ndCurrent = dCurrent
            If sender Is NumericUpDownCW3rdCondition2 Then UserMode.G_CurrentCW.d3rdCurrent = dCurrent
            If sender Is NumericUpDownCW4thCondition2 Then UserMode.G_CurrentCW.d4thCurrent = dCurrent
            If sender Is NumericUpDownCW5thCondition2 Then UserMode.G_CurrentCW.d5thCurrent = dCurrent
            If sender Is NumericUpDownCW6thCondition2 Then UserMode.G_CurrentCW.d6thCurrent = dCurrent
            If sender Is NumericUpDownCW7thCondition2 Then UserMode.G_CurrentCW.d7thCurrent = dCurrent
        End If

        ' The repaint runs for both condition and current branches.
        ViewPaintCW()
    End Sub

    ''' <summary>
    ''' The same for the condition or the current of a CCW phase.
    ''' </summary>
    Private Sub NumericUpDownCCWCondition_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles NumericUpDownCCW1stCondition.Leave, NumericUpDownCCW2ndCondition.Leave, NumericUpDownCCW3rdCondition.Leave, NumericUpDownCCW4thCondition.Leave,
            NumericUpDownCCW5thCondition.Leave, NumericUpDownCCW6thCondition.Leave, NumericUpDownCCW7thCondition.Leave, NumericUpDownCCW1stCondition2.Leave,
            NumericUpDownCCW2ndCondition2.Leave, NumericUpDownCCW3rdCondition2.Leave, NumericUpDownCCW4thCondition2.Leave, NumericUpDownCCW5thCondition2.Leave,
            NumericUpDownCCW6thCondition2.Leave, NumericUpDownCCW7thCondition2.Leave

        ' The CCW handler covers the 1st phase as well, and unlike the CW 1st condition handler it
        ' doesn't call CheckBoxCWLastPhase.
        If sender Is NumericUpDownCCW1stCondition Then
            NumericUpDownCCW1stCondition_Update()
            G_dGearRation_AngleBaseCCW.d1stAngle = UserMode.G_dGearRation * UserMode.G_AngleCCW.ui1stAngle
        ElseIf sender Is NumericUpDownCCW2ndCondition Then
            NumericUpDownCCW2ndCondition_Update()
            G_dGearRation_AngleBaseCCW.d2ndAngle = UserMode.G_dGearRation * UserMode.G_AngleCCW.ui2ndAngle
        ElseIf sender Is NumericUpDownCCW3rdCondition Then
            NumericUpDownCCW3rdCondition_Update()
            G_dGearRation_AngleBaseCCW.d3rdAngle = UserMode.G_dGearRation * UserMode.G_AngleCCW.ui3rdAngle
        ElseIf sender Is NumericUpDownCCW4thCondition Then
            NumericUpDownCCW4thCondition_Update()
            G_dGearRation_AngleBaseCCW.d4thAngle = UserMode.G_dGearRation * UserMode.G_AngleCCW.ui4thAngle
        ElseIf sender Is NumericUpDownCCW5thCondition Then
            NumericUpDownCCW5thCondition_Update()
            G_dGearRation_AngleBaseCCW.d5thAngle = UserMode.G_dGearRation * UserMode.G_AngleCCW.ui5thAngle
        ElseIf sender Is NumericUpDownCCW6thCondition Then
            NumericUpDownCCW6thCondition_Update()
            G_dGearRation_AngleBaseCCW.d6thAngle = UserMode.G_dGearRation * UserMode.G_AngleCCW.ui6thAngle
        ElseIf sender Is NumericUpDownCCW7thCondition Then
            NumericUpDownCCW7thCondition_Update()
            G_dGearRation_AngleBaseCCW.d7thAngle = UserMode.G_dGearRation * UserMode.G_AngleCCW.ui7thAngle
        Else
            ' CCW currents, including the 1st phase, are stored as plain Doubles in G_CurrentCCW
            ' without any gear-ratio scaling.
            Dim dCurrent As Double = Convert.ToDouble(CType(sender, NumericUpDown).Value)
            If sender Is NumericUpDownCCW1stCondition2 Then UserMode.G_CurrentCCW.d1stCurrent = dCurrent
            If sender Is NumericUpDownCCW2ndCondition2 Then UserMode.G_CurrentCCW.d2ndCurrent = dCurrent
            If sender Is NumericUpDownCCW3rdCondition2 Then UserMode.G_CurrentCCW.d3rdCurrent = dCurrent
            If sender Is NumericUpDownCCW4thCondition2 Then UserMode.G_CurrentCCW.d4thCurrent = dCurrent
            If sender Is NumericUpDownCCW5thCondition2 Then UserMode.G_CurrentCCW.d5thCurrent = dCurrent
            If sender Is NumericUpDownCCW6thCondition2 Then UserMode.G_CurrentCCW.d6thCurrent = dCurrent
            If sender Is NumericUpDownCCW7thCondition2 Then UserMode.G_CurrentCCW.d7thCurrent = dCurrent
        End If

        ' Only the CCW side is repainted, since nothing on the CW side changed.
        ViewPaintCCW()
    End Sub
    ''' <summary>
    ''' Follows the same steps as the 1st CW speed handler (empty and zero substitution, update,
    ''' repaint, base store), writing to d2ndSpeed.
    ''' </summary>
    Private Sub NumericUpDownCW2ndSpeed_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles NumericUpDownCW2ndSpeed.Leave

        If String.IsNullOrEmpty(NumericUpDownCW2ndSpeed.Text) = True Then
            NumericUpDownCW2ndSpeed.Text = NumericUpDownCW2ndSpeed.Minimum.ToString()
            NumericUpDownCW2ndSpeed.Update()
        End If

        If NumericUpDownCW2ndSpeed.Value = 0 Then
            NumericUpDownCW2ndSpeed.Value = NumericUpDownCW2ndSpeed.Minimum
            NumericUpDownCW2ndSpeed.Update()
        End If

        NumericUpDownCW2ndSpeed_Update()
        ViewPaintCW()

        Dim _dSpeedBase2ndCW As Double = 0

        ' For example, ratio 1.5 and speed 120 store 180.0 as the 2nd CW speed base.
        _dSpeedBase2ndCW = UserMode.G_dGearRation * Convert.ToDouble(NumericUpDownCW2ndSpeed.Value)
        _dSpeedBase2ndCW = CommonLib.ToHalfAdjust(_dSpeedBase2ndCW, 2)
        G_dGearRation_SpeedBaseCW.d2ndSpeed = _dSpeedBase2ndCW
    End Sub
#End Region

End Class
