Partial Public Class RalsanexForm

    ''' <summary>
    ''' Set by CommunicationLib.CommunicateData when the tool's basic-info reply reports battery info.
    ''' </summary>
    Public gOutputBatteryInfo As Boolean = False

    ''' <summary>
    ''' Device type of a volume in a device-change broadcast (Win32 DBT_DEVTYP_VOLUME), skipped by the dialogs' WndProc.
    ''' </summary>
    Public Const DBT_DEVTYP_VOLUME As Integer = DBT_DEVICETYPE.DBT_DEVICETYPE_VOLUME

    ''' <summary>
    ''' After a read from the tool or from a settings file: the condition buffers take the values on
    ''' screen and the change flags clear.
    ''' </summary>
    Public Sub SetConditionBuffers()
        ' For each of the six conditions, the buffer for the selected kind takes the control
        ' value and the other buffer is set to -1. If the combo text matches neither item,
        ' both buffers keep their earlier values.
        If ComboBoxPreConditionFw.Text.Equals(LIST_ITEM_ANGLE) Then
            ' CInt rounds half to even, so a control value of 12.5 is stored as 12 and 13.5 as
            ' 14.
            G_iCWPhaseAngleBuf = CInt(NumericPrePhaseSFw.Value)
            G_dCWPhaseTimeBuf = -1.0
        ElseIf ComboBoxPreConditionFw.Text.Equals(LIST_ITEM_TIME) Then
            G_dCWPhaseTimeBuf = CDbl(NumericPrePhaseSFw.Value)
            G_iCWPhaseAngleBuf = -1
        End If

        If ComboBoxPostConditionFw.Text.Equals(LIST_ITEM_ANGLE) Then
            G_iCWPostAngleBuf = CInt(NumericPostPhaseSFw.Value)
            G_dCWPostTimeBuf = -1.0
        ElseIf ComboBoxPostConditionFw.Text.Equals(LIST_ITEM_TIME) Then
            G_dCWPostTimeBuf = CDbl(NumericPostPhaseSFw.Value)
            G_iCWPostAngleBuf = -1
        End If

        If ComboBoxLooseConditionFw.Text.Equals(LIST_ITEM_ANGLE) Then
            G_iCWLooseAngleBuf = CInt(NumericLooseSFw.Value)
            G_dCWLooseTimeBuf = -1.0
        ElseIf ComboBoxLooseConditionFw.Text.Equals(LIST_ITEM_TIME) Then
            G_dCWLooseTimeBuf = CDbl(NumericLooseSFw.Value)
            G_iCWLooseAngleBuf = -1
        End If

        If ComboBoxPreConditionRe.Text.Equals(LIST_ITEM_ANGLE) Then
            G_iCCWPhaseAngleBuf = CInt(NumericPrePhaseSRe.Value)
            G_dCCWPhaseTimeBuf = -1.0
        ElseIf ComboBoxPreConditionRe.Text.Equals(LIST_ITEM_TIME) Then
            G_dCCWPhaseTimeBuf = CDbl(NumericPrePhaseSRe.Value)
            G_iCCWPhaseAngleBuf = -1
        End If

        If ComboBoxPostConditionRe.Text.Equals(LIST_ITEM_ANGLE) Then
            G_iCCWPostAngleBuf = CInt(NumericPostPhaseSRe.Value)
            G_dCCWPostTimeBuf = -1.0
        ElseIf ComboBoxPostConditionRe.Text.Equals(LIST_ITEM_TIME) Then
            G_dCCWPostTimeBuf = CDbl(NumericPostPhaseSRe.Value)
            G_iCCWPostAngleBuf = -1
        End If

        If ComboBoxLooseConditionRe.Text.Equals(LIST_ITEM_ANGLE) Then
            G_iCCWLooseAngleBuf = CInt(NumericLooseSRe.Value)
            G_dCCWLooseTimeBuf = -1.0
        ElseIf ComboBoxLooseConditionRe.Text.Equals(LIST_ITEM_TIME) Then
            G_dCCWLooseTimeBuf = CDbl(NumericLooseSRe.Value)
            G_iCCWLooseAngleBuf = -1
        End If

        ' The change flags are cleared only after the buffers hold the values just read, so
        ' they track edits made after this read.
        G_bCWPrePhaseChange = False
        G_bCCWPrePhaseChange = False
        G_bCWPostPhaseChange = False
        G_bCCWPostPhaseChange = False
        G_bCWAfterLooseChange = False
        G_bCCWAfterLooseChange = False
    End Sub

End Class
