' Switches the form's display language from the menu, then rebuilds every option list on the form
' in the new language. Each language menu handler stores a fixed code in Language.G_iLanguage and
' calls SetLanguage. SetLanguage saves that code to the user settings, ticks the matching menu
' item, changes the UI culture, runs the routine for that language and finally calls SetComboBox.
' SetComboBox refills each combo box from the LIST_ITEM_ values and restores the earlier selection
' by position, so a choice survives the switch as long as the item order stays the same. Several
' lists drop items depending on flag strings held in UserMode, which changes both their length and
' which text sits at each index.
Imports System.Collections.Generic
Imports System.Resources
Imports Microsoft.VisualBasic.CallType
Imports System.IO.Ports
Imports System.Management

Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

#Region "Constant"

#End Region

#Region "List item"

#End Region

#Region "SELECT/UNSELECT VALUE FOR ALL COMBOBOX"
    ''' <summary>
    ''' Rebuilds the items of every setting combo box on the form while keeping each one's selected
    ''' index. Selection is carried by number rather than by text, because the item texts change
    ''' with the language while their order stays put. For example, Buzzer index 1 is LIST_ITEM_OFF
    ''' in every language. The UserMode flag strings are read again on every call, so a list can
    ''' come back shorter or longer than before if a flag has changed between calls.
    ''' </summary>
    Private Sub SetComboBox()
        ' Holds the saved SelectedIndex of whichever box is being rebuilt. It is reused for every
        ' box in turn, so each box must read it just before its own Clear.
        Dim i As Integer = 0
        ' SELECT/UNSELECT for ComboBoxLighting

        ' Codes here to prevent crash when change language
        i = Me.ComboBoxLighting.SelectedIndex
        ' The index is read before Clear because Clear resets SelectedIndex to -1. A saved -1
        ' comes back as no selection, and so does a saved index past the new item count.
        Me.ComboBoxLighting.Items.Clear()

        ' When the dim flag matches "66" or RESERVE_STRING1, Dim is left out. Index 1 then means
        ' Light Off here, but Dim in the three-item list below.
        If ("66".Equals(UserMode.G_strLightingDimValid) Or RESERVE_STRING1.Equals(UserMode.G_strLightingDimValid)) Then
            Me.ComboBoxLighting.Items.Add(LIST_ITEM_BRIGHT)
            Me.ComboBoxLighting.Items.Add(LIST_ITEM_LIGHT_OFF)
        Else
            Me.ComboBoxLighting.Items.Add(LIST_ITEM_BRIGHT)
            Me.ComboBoxLighting.Items.Add(LIST_ITEM_DIM)
            Me.ComboBoxLighting.Items.Add(LIST_ITEM_LIGHT_OFF)
        End If

        ' Only this box checks the saved index against the new item count. Example: Light Off
        ' chosen in the three-item list gives i = 2. If the two-item list is built instead, 2 < 2
        ' is false, the assignment is skipped and the box shows no selection.
        If i < Me.ComboBoxLighting.Items.Count Then
            Me.ComboBoxLighting.SelectedIndex = i
        End If

        ' SELECT/UNSELECT for ComboBoxBuzzer

        ' Codes here to prevent crash when change language
        i = Me.ComboBoxBuzzer.SelectedIndex
        Me.ComboBoxBuzzer.Items.Clear()
        Me.ComboBoxBuzzer.Items.Add(LIST_ITEM_ON)
        Me.ComboBoxBuzzer.Items.Add(LIST_ITEM_OFF)
        ' A box that had no selection gets -1 back here, which keeps it empty. The two fixed items
        ' mean 0 is On and 1 is Off.
        Me.ComboBoxBuzzer.SelectedIndex = i

        ' SELECT/UNSELECT for ComboBoxTrigger

        ' Codes here to prevent crash when change language
        i = Me.ComboBoxTrigger.SelectedIndex
        Me.ComboBoxTrigger.Items.Clear()
        Me.ComboBoxTrigger.Items.Add(LIST_ITEM_ON)
        Me.ComboBoxTrigger.Items.Add(LIST_ITEM_OFF)
        Me.ComboBoxTrigger.SelectedIndex = i

        ' SELECT/UNSELECT for ComboBoxIndication

        ' Codes here to prevent crash when change language
        i = Me.ComboBoxIndication.SelectedIndex
        Me.ComboBoxIndication.Items.Clear()
        ' Indication and enable rotation use the same three-item order: FwdRev at 0, Fwd at 1, Rev
        ' at 2.
        Me.ComboBoxIndication.Items.Add(LIST_ITEM_FWDREV)
        Me.ComboBoxIndication.Items.Add(LIST_ITEM_FWD)
        Me.ComboBoxIndication.Items.Add(LIST_ITEM_REV)
        Me.ComboBoxIndication.SelectedIndex = i

        ' SELECT/UNSELECT for ComboBoxEnableRotation

        ' Codes here to prevent crash when change language
        i = Me.ComboBoxEnableRotation.SelectedIndex
        Me.ComboBoxEnableRotation.Items.Clear()
        Me.ComboBoxEnableRotation.Items.Add(LIST_ITEM_FWDREV)
        Me.ComboBoxEnableRotation.Items.Add(LIST_ITEM_FWD)
        Me.ComboBoxEnableRotation.Items.Add(LIST_ITEM_REV)
        Me.ComboBoxEnableRotation.SelectedIndex = i

        ' SELECT/UNSELECT for ComboBoxTimming

        ' Codes here to prevent crash when change language
        i = Me.ComboBoxTimming.SelectedIndex
        Me.ComboBoxTimming.Items.Clear()
        Me.ComboBoxTimming.Items.Add(LIST_ITEM_TORQUEUP)
        Me.ComboBoxTimming.Items.Add(LIST_ITEM_WORKFIX)
        Me.ComboBoxTimming.SelectedIndex = i

        ' SELECT/UNSELECT for ComboBoxImpactSpeed
        ' Codes here to prevent crash when change language
        i = Me.ComboBoxImpactSpeed.SelectedIndex
        Me.ComboBoxImpactSpeed.Items.Clear()

        ' Impact speed has three layouts. "55" leaves Alarm and Off, TIME_VALID_STRING leaves Auto
        ' Stop and Off, and any other value gives all three. Index 1 therefore means Off, Off or
        ' Alarm depending on the flag.
        If "55".Equals(UserMode.G_strIMpactDropWarningValid) Then
            Me.ComboBoxImpactSpeed.Items.Add(LIST_ITEM_ALARM)
            Me.ComboBoxImpactSpeed.Items.Add(LIST_ITEM_OFF)
        ElseIf TIME_VALID_STRING.Equals(UserMode.G_strIMpactDropWarningValid) Then
            Me.ComboBoxImpactSpeed.Items.Add(LIST_ITEM_AUTOSTOP)
            Me.ComboBoxImpactSpeed.Items.Add(LIST_ITEM_OFF)
        Else
            Me.ComboBoxImpactSpeed.Items.Add(LIST_ITEM_AUTOSTOP)
            Me.ComboBoxImpactSpeed.Items.Add(LIST_ITEM_ALARM)
            Me.ComboBoxImpactSpeed.Items.Add(LIST_ITEM_OFF)
        End If
        Me.ComboBoxImpactSpeed.SelectedIndex = i

        ' Codes here to prevent crash when change language
        i = Me.ComboBoxOnlineSetting.SelectedIndex
        Me.ComboBoxOnlineSetting.Items.Clear()
        Me.ComboBoxOnlineSetting.Items.Add(LIST_ITEM_ON)
        Me.ComboBoxOnlineSetting.Items.Add(LIST_ITEM_OFF)
        Me.ComboBoxOnlineSetting.SelectedIndex = i
        ' SELECT/UNSELECT for ComboBoxBitLengthFw

        ' Codes here to prevent crash when change language
        i = Me.ComboBoxBitLengthFw.SelectedIndex
        Me.ComboBoxBitLengthFw.Items.Clear()
        Me.ComboBoxBitLengthFw.Items.Add(LIST_ITEM_SHORT)
        Me.ComboBoxBitLengthFw.Items.Add(LIST_ITEM_MIDDLE)
        Me.ComboBoxBitLengthFw.Items.Add(LIST_ITEM_LONG)
        Me.ComboBoxBitLengthFw.SelectedIndex = i

        ' Uses the same Short, Middle, Long order as ComboBoxBitLengthFw, so a given index names
        ' the same length in both boxes.
        i = Me.ComboBoxBitLengthLooseFw.SelectedIndex
        Me.ComboBoxBitLengthLooseFw.Items.Clear()
        Me.ComboBoxBitLengthLooseFw.Items.Add(LIST_ITEM_SHORT)
        Me.ComboBoxBitLengthLooseFw.Items.Add(LIST_ITEM_MIDDLE)
        Me.ComboBoxBitLengthLooseFw.Items.Add(LIST_ITEM_LONG)
        Me.ComboBoxBitLengthLooseFw.SelectedIndex = i

        ' SELECT/UNSELECT FOR ComboBoxLooseConditionFw
        ' Codes here to prevent crash when change language
        i = Me.ComboBoxLooseConditionFw.SelectedIndex
        Me.ComboBoxLooseConditionFw.Items.Clear()
        ' With "55" only Angle is offered, and with TIME_VALID_STRING only Time, so the single
        ' item sits at index 0 either way. Any other value offers Angle at 0 and Time at 1. The
        ' same flag also drives ComboBoxLooseConditionRe further down, so both directions get the
        ' same choices.
        If "55".Equals(UserMode.G_strAfterlooseConditionValid) Then
            Me.ComboBoxLooseConditionFw.Items.Add(LIST_ITEM_ANGLE)
        ElseIf TIME_VALID_STRING.Equals(UserMode.G_strAfterlooseConditionValid) Then
            Me.ComboBoxLooseConditionFw.Items.Add(LIST_ITEM_TIME)
        Else
            Me.ComboBoxLooseConditionFw.Items.Add(LIST_ITEM_ANGLE)
            Me.ComboBoxLooseConditionFw.Items.Add(LIST_ITEM_TIME)
        End If
        Me.ComboBoxLooseConditionFw.SelectedIndex = i

        ' SELECT/UNSELECT FOR ComboBoxPrePhaseFw
        ' Codes here to prevent crash when change language
        i = Me.ComboBoxPrePhaseFw.SelectedIndex
        Me.ComboBoxPrePhaseFw.Items.Clear()
        ' Forward-side boxes list CW first, while the matching reverse-side boxes list CCW first.
        ' Index 0 on a Fw box and index 0 on its Re counterpart therefore name opposite
        ' directions.
        Me.ComboBoxPrePhaseFw.Items.Add(LIST_ITEM_CW)
        Me.ComboBoxPrePhaseFw.Items.Add(LIST_ITEM_CCW)
        Me.ComboBoxPrePhaseFw.SelectedIndex = i

        ' SELECT/UNSELECT FOR ComboBoxPreConditionFw
        ' Codes here to prevent crash when change language
        i = Me.ComboBoxPreConditionFw.SelectedIndex
        Me.ComboBoxPreConditionFw.Items.Clear()
        ' Follows G_strPrePhaseConditionValid with the same three cases as the loose condition:
        ' one item for "55" or TIME_VALID_STRING, both items otherwise.
        If "55".Equals(UserMode.G_strPrePhaseConditionValid) Then
            Me.ComboBoxPreConditionFw.Items.Add(LIST_ITEM_ANGLE)
        ElseIf TIME_VALID_STRING.Equals(UserMode.G_strPrePhaseConditionValid) Then
            Me.ComboBoxPreConditionFw.Items.Add(LIST_ITEM_TIME)
        Else
            Me.ComboBoxPreConditionFw.Items.Add(LIST_ITEM_ANGLE)
            Me.ComboBoxPreConditionFw.Items.Add(LIST_ITEM_TIME)
        End If
        Me.ComboBoxPreConditionFw.SelectedIndex = i

        ' SELECT/UNSELECT FOR ComboBoxPostPhaseFw
        ' Codes here to prevent crash when change language
        i = Me.ComboBoxPostPhaseFw.SelectedIndex
        Me.ComboBoxPostPhaseFw.Items.Clear()
        Me.ComboBoxPostPhaseFw.Items.Add(LIST_ITEM_CW)
        Me.ComboBoxPostPhaseFw.Items.Add(LIST_ITEM_CCW)
        Me.ComboBoxPostPhaseFw.SelectedIndex = i

        ' SELECT/UNSELECT FOR ComboBoxPostConditionFw
        ' Codes here to prevent crash when change language
        i = Me.ComboBoxPostConditionFw.SelectedIndex
        Me.ComboBoxPostConditionFw.Items.Clear()
        ' The post-phase condition adds a third case: "AA" leaves only Trigger. With no flag
        ' matched the order is Angle, Time, Trigger, so Trigger is index 2 there but index 0 when
        ' it stands alone.
        If "55".Equals(UserMode.G_strPostPhaseConditionValid) Then
            Me.ComboBoxPostConditionFw.Items.Add(LIST_ITEM_ANGLE)
        ElseIf TIME_VALID_STRING.Equals(UserMode.G_strPostPhaseConditionValid) Then
            Me.ComboBoxPostConditionFw.Items.Add(LIST_ITEM_TIME)
        ElseIf "AA".Equals(UserMode.G_strPostPhaseConditionValid) Then
            Me.ComboBoxPostConditionFw.Items.Add(LIST_ITEM_TRIGGER)
        Else
            Me.ComboBoxPostConditionFw.Items.Add(LIST_ITEM_ANGLE)
            Me.ComboBoxPostConditionFw.Items.Add(LIST_ITEM_TIME)
            Me.ComboBoxPostConditionFw.Items.Add(LIST_ITEM_TRIGGER)
        End If
        Me.ComboBoxPostConditionFw.SelectedIndex = i

        ' SELECT/UNSELECT FOR ComboBoxControlModeFw
        ' Codes here to prevent crash when change language
        i = Me.ComboBoxControlModeFw.SelectedIndex
        Me.ComboBoxControlModeFw.Items.Clear()
        ' When G_strAfterlooseValid is "66", the Loose mode is dropped. Because Loose is last,
        ' indices 0 and 1 keep their meaning in both layouts and only index 2 loses its item.
        If "66".Equals(UserMode.G_strAfterlooseValid) Then
            Me.ComboBoxControlModeFw.Items.Add(LIST_ITEM_CW_MODE_FREE)
            Me.ComboBoxControlModeFw.Items.Add(LIST_ITEM_CW_MODE_IMPACT)
        Else
            Me.ComboBoxControlModeFw.Items.Add(LIST_ITEM_CW_MODE_FREE)
            Me.ComboBoxControlModeFw.Items.Add(LIST_ITEM_CW_MODE_IMPACT)
            Me.ComboBoxControlModeFw.Items.Add(LIST_ITEM_CW_MODE_LOOSE)
        End If
        Me.ComboBoxControlModeFw.SelectedIndex = i
        ' SELECT/UNSELECT for ComboBoxBitLengthRe
        ' Codes here to prevent crash when change language
        i = Me.ComboBoxBitLengthRe.SelectedIndex
        Me.ComboBoxBitLengthRe.Items.Clear()
        Me.ComboBoxBitLengthRe.Items.Add(LIST_ITEM_SHORT)
        Me.ComboBoxBitLengthRe.Items.Add(LIST_ITEM_MIDDLE)
        Me.ComboBoxBitLengthRe.Items.Add(LIST_ITEM_LONG)
        Me.ComboBoxBitLengthRe.SelectedIndex = i

        i = Me.ComboBoxBitLengthLooseRe.SelectedIndex
        Me.ComboBoxBitLengthLooseRe.Items.Clear()
        Me.ComboBoxBitLengthLooseRe.Items.Add(LIST_ITEM_SHORT)
        Me.ComboBoxBitLengthLooseRe.Items.Add(LIST_ITEM_MIDDLE)
        Me.ComboBoxBitLengthLooseRe.Items.Add(LIST_ITEM_LONG)
        Me.ComboBoxBitLengthLooseRe.SelectedIndex = i
        ' SELECT/UNSELECT FOR ComboBoxLooseConditionRe
        ' Codes here to prevent crash when change language
        i = Me.ComboBoxLooseConditionRe.SelectedIndex
        Me.ComboBoxLooseConditionRe.Items.Clear()
        If "55".Equals(UserMode.G_strAfterlooseConditionValid) Then
            Me.ComboBoxLooseConditionRe.Items.Add(LIST_ITEM_ANGLE)
        ElseIf TIME_VALID_STRING.Equals(UserMode.G_strAfterlooseConditionValid) Then
            Me.ComboBoxLooseConditionRe.Items.Add(LIST_ITEM_TIME)
        Else
            Me.ComboBoxLooseConditionRe.Items.Add(LIST_ITEM_ANGLE)
            Me.ComboBoxLooseConditionRe.Items.Add(LIST_ITEM_TIME)
        End If
        Me.ComboBoxLooseConditionRe.SelectedIndex = i

        ' SELECT/UNSELECT FOR ComboBoxPrePhaseRe
        ' Codes here to prevent crash when change language
        i = Me.ComboBoxPrePhaseRe.SelectedIndex
        Me.ComboBoxPrePhaseRe.Items.Clear()
        ' The reverse side puts CCW before CW, the opposite order to ComboBoxPrePhaseFw.
        ' ComboBoxPostPhaseRe below does the same.
        Me.ComboBoxPrePhaseRe.Items.Add(LIST_ITEM_CCW)
        Me.ComboBoxPrePhaseRe.Items.Add(LIST_ITEM_CW)
        Me.ComboBoxPrePhaseRe.SelectedIndex = i

        ' SELECT/UNSELECT FOR ComboBoxPreConditionRe
        ' Codes here to prevent crash when change language
        i = Me.ComboBoxPreConditionRe.SelectedIndex
        Me.ComboBoxPreConditionRe.Items.Clear()
        If "55".Equals(UserMode.G_strPrePhaseConditionValid) Then
            Me.ComboBoxPreConditionRe.Items.Add(LIST_ITEM_ANGLE)
        ElseIf TIME_VALID_STRING.Equals(UserMode.G_strPrePhaseConditionValid) Then
            Me.ComboBoxPreConditionRe.Items.Add(LIST_ITEM_TIME)
        Else
            Me.ComboBoxPreConditionRe.Items.Add(LIST_ITEM_ANGLE)
            Me.ComboBoxPreConditionRe.Items.Add(LIST_ITEM_TIME)
        End If
        Me.ComboBoxPreConditionRe.SelectedIndex = i

        ' SELECT/UNSELECT FOR ComboBoxPostPhaseRe
        ' Codes here to prevent crash when change language
        i = Me.ComboBoxPostPhaseRe.SelectedIndex
        Me.ComboBoxPostPhaseRe.Items.Clear()
        Me.ComboBoxPostPhaseRe.Items.Add(LIST_ITEM_CCW)
        Me.ComboBoxPostPhaseRe.Items.Add(LIST_ITEM_CW)
        Me.ComboBoxPostPhaseRe.SelectedIndex = i

        ' SELECT/UNSELECT FOR ComboBoxPostConditionRe
        ' Codes here to prevent crash when change language
        i = Me.ComboBoxPostConditionRe.SelectedIndex
        Me.ComboBoxPostConditionRe.Items.Clear()
        If "55".Equals(UserMode.G_strPostPhaseConditionValid) Then
            Me.ComboBoxPostConditionRe.Items.Add(LIST_ITEM_ANGLE)
        ElseIf TIME_VALID_STRING.Equals(UserMode.G_strPostPhaseConditionValid) Then
            Me.ComboBoxPostConditionRe.Items.Add(LIST_ITEM_TIME)
        ElseIf "AA".Equals(UserMode.G_strPostPhaseConditionValid) Then
            Me.ComboBoxPostConditionRe.Items.Add(LIST_ITEM_TRIGGER)
        Else
            Me.ComboBoxPostConditionRe.Items.Add(LIST_ITEM_ANGLE)
            Me.ComboBoxPostConditionRe.Items.Add(LIST_ITEM_TIME)
            Me.ComboBoxPostConditionRe.Items.Add(LIST_ITEM_TRIGGER)
        End If
        Me.ComboBoxPostConditionRe.SelectedIndex = i

        ' SELECT/UNSELECT FOR ComboBoxControlModeRe
        ' Codes here to prevent crash when change language
        i = Me.ComboBoxControlModeRe.SelectedIndex
        Me.ComboBoxControlModeRe.Items.Clear()
        ' Same rule as the forward control mode box, using the CCW mode texts, so Loose is again
        ' the item that disappears.
        If "66".Equals(UserMode.G_strAfterlooseValid) Then
            Me.ComboBoxControlModeRe.Items.Add(LIST_ITEM_CCW_MODE_FREE)
            Me.ComboBoxControlModeRe.Items.Add(LIST_ITEM_CCW_MODE_IMPACT)
        Else
            Me.ComboBoxControlModeRe.Items.Add(LIST_ITEM_CCW_MODE_FREE)
            Me.ComboBoxControlModeRe.Items.Add(LIST_ITEM_CCW_MODE_IMPACT)
            Me.ComboBoxControlModeRe.Items.Add(LIST_ITEM_CCW_MODE_LOOSE)
        End If
        Me.ComboBoxControlModeRe.SelectedIndex = i
    End Sub

#End Region

#Region "CHANGE LANGUAGE"
    ''' <summary>
    ''' Each menu handler only sets the language code and hands over to SetLanguage. The codes run
    ''' from 0 to 10 in the same order as the branches there. A new code with no matching branch
    ''' would leave every menu item unticked and the culture unchanged.
    ''' </summary>
    Private Sub JToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JToolStripMenuItem.Click
        Language.G_iLanguage = 0
        SetLanguage()
    End Sub

    Private Sub EToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EToolStripMenuItem.Click
        Language.G_iLanguage = 1
        SetLanguage()
    End Sub

    Private Sub FToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FToolStripMenuItem.Click
        Language.G_iLanguage = 2
        SetLanguage()
    End Sub

    Private Sub GToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GToolStripMenuItem.Click
        Language.G_iLanguage = 3
        SetLanguage()
    End Sub

    Private Sub IToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IToolStripMenuItem.Click
        Language.G_iLanguage = 4
        SetLanguage()
    End Sub

    Private Sub DToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DToolStripMenuItem.Click
        Language.G_iLanguage = 5
        SetLanguage()
    End Sub

    Private Sub SToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SToolStripMenuItem.Click
        Language.G_iLanguage = 6
        SetLanguage()
    End Sub

    Private Sub PorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PorToolStripMenuItem.Click
        Language.G_iLanguage = 7
        SetLanguage()
    End Sub

    Private Sub ChiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChiToolStripMenuItem.Click
        Language.G_iLanguage = 8
        SetLanguage()
    End Sub

    Private Sub ThaiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ThaiToolStripMenuItem.Click
        Language.G_iLanguage = 9
        SetLanguage()
    End Sub

    Private Sub IndonesiaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IndonesiaToolStripMenuItem.Click
        Language.G_iLanguage = 10
        SetLanguage()
    End Sub

    ''' <summary>
    ''' Applies the language held in Language.G_iLanguage to the whole form. The steps run in a
    ''' fixed order: save the code, clear all menu ticks, then tick one item, set the UI culture and
    ''' call the language routine for the matching code, and rebuild the combo boxes last.
    ''' </summary>
    Private Sub SetLanguage()
        ' The code is written to the DefaultLanguage user setting before any part of the UI is
        ' touched, including when it matches no branch below.
        My.Settings.DefaultLanguage = Language.G_iLanguage
        ' All eleven items are unticked first, so exactly one ends up ticked for codes 0 to 10 and
        ' none for any other code.
        JToolStripMenuItem.Checked = False
        EToolStripMenuItem.Checked = False
        FToolStripMenuItem.Checked = False
        GToolStripMenuItem.Checked = False
        IToolStripMenuItem.Checked = False
        DToolStripMenuItem.Checked = False
        SToolStripMenuItem.Checked = False
        PorToolStripMenuItem.Checked = False
        ChiToolStripMenuItem.Checked = False
        ThaiToolStripMenuItem.Checked = False
        IndonesiaToolStripMenuItem.Checked = False

        ' ChangeUICulture sets the UI culture that localized resource lookups use from then on. A
        ' code outside 0 to 10 matches no branch, so the culture and texts stay as they were while
        ' the combo boxes below are still rebuilt.
        If Language.G_iLanguage = 0 Then
            JToolStripMenuItem.Checked = True
            My.Application.ChangeUICulture("ja-JP")
            SetLanguage_Japanese()
        ElseIf Language.G_iLanguage = 1 Then
            EToolStripMenuItem.Checked = True
            My.Application.ChangeUICulture("en-US")
            SetLanguage_English()
        ElseIf Language.G_iLanguage = 2 Then
            FToolStripMenuItem.Checked = True
            My.Application.ChangeUICulture("fr-FR")
            SetLanguage_French()
        ElseIf Language.G_iLanguage = 3 Then
            GToolStripMenuItem.Checked = True
            My.Application.ChangeUICulture("de-DE")
            SetLanguage_German()
        ElseIf Language.G_iLanguage = 4 Then
            IToolStripMenuItem.Checked = True
            My.Application.ChangeUICulture("it-IT")
            SetLanguage_Italian()
        ElseIf Language.G_iLanguage = 5 Then
            DToolStripMenuItem.Checked = True
            My.Application.ChangeUICulture("nl-NL")
            SetLanguage_Dutch()
        ElseIf Language.G_iLanguage = 6 Then
            SToolStripMenuItem.Checked = True
            My.Application.ChangeUICulture("es-ES")
            SetLanguage_Spanish()
        ElseIf Language.G_iLanguage = 7 Then
            PorToolStripMenuItem.Checked = True
            My.Application.ChangeUICulture("pt-PT")
            SetLanguage_Portuguese()
        ElseIf Language.G_iLanguage = 8 Then
            ChiToolStripMenuItem.Checked = True
            My.Application.ChangeUICulture("zh-CN")
            SetLanguage_Chinese()
        ElseIf Language.G_iLanguage = 9 Then
            ThaiToolStripMenuItem.Checked = True
            My.Application.ChangeUICulture("th-TH")
            SetLanguage_THAI()
        ElseIf Language.G_iLanguage = 10 Then
            IndonesiaToolStripMenuItem.Checked = True
            My.Application.ChangeUICulture("id-ID")
            SetLanguage_Indonesian()
        End If
        ' Runs after the language routine, so the LIST_ITEM_ values it re-adds are read only once
        ' that routine has finished.
        SetComboBox()
        ' Tab headers are reset to a fixed 329 by 25 pixels after every switch, however long the
        ' new tab texts are.
        Me.TabControl1.ItemSize = New Size(329, 25)
    End Sub

#End Region

End Class
