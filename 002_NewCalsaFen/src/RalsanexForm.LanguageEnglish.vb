' Puts English wording and matching layout on the settings form: it sets menu, label, tab and
' button captions, then moves labels whose neighbours change width with the new text. Unit labels
' (rpm, "/", min) are chained left to right, each placed from the position and width of the
' control before it, so every caption and font must be set before the position that depends on it.
' Group-box titles are placed from the group box's own location, so they follow the box if it
' moves. Last, the shared LIST_ITEM_* fields get English display strings, and code that reads them
' after this call sees English wording.
Imports System.IO.Ports
Imports System.Management


Partial Public Class RalsanexForm
    Inherits Form


#Region "Language Setting"

    ''' <summary>
    ''' Every assignment here is absolute rather than relative to the previous language, so calling
    ''' this again after another language restores the same English text and layout.
    ''' </summary>
    Private Sub SetLanguage_English()
        '------------------------------------------------------------
        '           Label, Button, Text
        '------------------------------------------------------------
        '  MenuStrip
        Text = "Ralsanex Industry Tool Settings for TD/TW series"
        ' The "&" before a letter makes it the menu's Alt-key mnemonic, so Alt+L opens Language;
        ' the Help item's mnemonic is A, not H.
        LanguageLToolStripMenuItem.Text = "Language(&L)"       'Menu:Language
        PasswordToolStripMenuItem.Text = "Password(&P)"
        HelpHToolStripMenuItem.Text = "Version(&A)"           'Menu:HELP

        ' Each language is shown under its English name in capitals, whatever the current language
        ' is.
        JToolStripMenuItem.Text = "JAPANESE"
        EToolStripMenuItem.Text = "ENGLISH"
        FToolStripMenuItem.Text = "FRENCH"
        GToolStripMenuItem.Text = "GERMAN"
        IToolStripMenuItem.Text = "ITALIAN"
        DToolStripMenuItem.Text = "DUTCH"
        SToolStripMenuItem.Text = "SPANISH"
        PorToolStripMenuItem.Text = "PORTUGUESE"
        ChiToolStripMenuItem.Text = "CHINESE"
        ThaiToolStripMenuItem.Text = "THAI"
        IndonesiaToolStripMenuItem.Text = "INDONESIAN"

        ONOFFToolStripMenuItem.Text = "ON/OFF"
        PassChangeToolStripMenuItem.Text = "Change Password"

        ONToolStripMenuItem.Text = "ON"
        ' OFF_STRING is a shared value reused below for both OFF list items, so all three "off"
        ' captions read the same.
        OFFToolStripMenuItem.Text = OFF_STRING


        '------------------------------------------------------------
        '           Product & Common setting
        '------------------------------------------------------------
        LabelProduct.Location = New Point(144, 1)
        ' The title is given a fixed position just above, since its English width differs from
        ' other languages.
        LabelProduct.Text = "Product Information"              'Product Information(type name,and etc...)
        LabelModel.Text = "Model No.:"
        LabelID.Text = "ID:"
        LabelTool.Text = "NOTE1:"
        LabelControl.Text = "NOTE2:"
        ButtonWritesereal.Text = "Write ID"
        ButtonWriteToolNo.Text = "Write NOTE"
        ' The common-settings title is moved to a fixed spot before its text is set; nothing here
        ' depends on its width.
        LabelCommon.Location = New Point(154, 0)
        LabelCommon.Text = "Common Settings"                    'Common Settings
        ButtonCommonInitialize.Text = "Initialize"

        LabelLighting.Text = "Lighting:"
        LabelBuzzer.Text = "Buzzer:"
        LabelTVS.Text = "Trigger Variable Speed:"
        LabelEnableRotation.Text = "Enable F/R lever Setting:"
        LabelIndication.Text = "OK/NOK Indication:"
        LabelTimming.Text = "OK Indication Timing:"
        LabelImpactspeeddrop.Text = "Speed drop detect:"
        LabelOnlineSetting.Text = "Field setting mode:"

        ' The placeholder is written only when the log is empty, so switching language never wipes
        ' communication entries already shown.
        If RichTextBoxLog.TextLength = 0 Then RichTextBoxLog.Text = "Display(Communication Log)"


        '------------------------------------------------------------
        '           parameter setting(CW & CCW )
        '------------------------------------------------------------
        TabPageForward.Text = "F/R lever：Forward position"      'CW Setting
        ' Both tab captions use a full-width colon character, and the reverse caption keeps its
        ' trailing space as part of the text.
        TabPageReverse.Text = "F/R lever：Reverse position "      'CCW Setting
        ButtonCWInitialize.Text = "Initialize"
        ButtonCCWInitialize.Text = "Initialize"

        LabelPreFw.Text = "Pre phase"
        LabelPreRe.Text = "Pre phase"
        LabelPrePhaseFw.Text = "Rotational direction:"
        LabelPrePhaseRe.Text = "Rotational direction:"
        LabelPrePhaseSpeedFw.Text = "Speed:"
        LabelPrePhaseSpeedRe.Text = "Speed:"
        LabelPrePhaseConditionFw.Text = "Condition:"
        LabelPrePhaseConditionRe.Text = "Condition:"
        ' The check box is fixed at x=263 and the phase label starts at its right edge, so with a
        ' check box 15 px wide the label would sit at x=278.
        CheckBoxPrePhaseFw.Location = New Point(263, 2)
        LabelPreFw.Location = New Point(CheckBoxPrePhaseFw.Location.X + CheckBoxPrePhaseFw.Size.Width, 0)
        CheckBoxPrePhaseRe.Location = New Point(263, 2)
        LabelPreRe.Location = New Point(CheckBoxPrePhaseRe.Location.X + CheckBoxPrePhaseRe.Size.Width, 0)

        ' 11.25 pt is used for every enlarged caption in this method; the same font family is
        ' repeated for each control.
        LabelPrePhaseFw.Font = New Font("MS UI Gothic", 11.25)
        LabelPrePhaseRe.Font = New Font("MS UI Gothic", 11.25)
        ' Unit chain: rpm sits 4 px into the speed label's right edge, "/" 4 px into rpm and
        ' raised 2 px, min 6 px into "/" but back on rpm's Y. E.g. speed at X=10, width 60 gives
        ' rpm at 66; rpm width 30 gives "/" at 92; "/" width 12 gives min at 98.
        LabelPrePhaseUnitFw.Location = New Point(LabelPrePhaseSpeedFw.Location.X + LabelPrePhaseSpeedFw.Size.Width - 4, LabelPrePhaseSpeedFw.Location.Y)    'rpm
        LabelPrePhaseUnitRadicalFw.Location = New Point(LabelPrePhaseUnitFw.Location.X + LabelPrePhaseUnitFw.Size.Width - 4, LabelPrePhaseUnitFw.Location.Y - 2)  '/
        LabelPrePhaseUnitTojiFw.Location = New Point(LabelPrePhaseUnitRadicalFw.Location.X + LabelPrePhaseUnitRadicalFw.Size.Width - 6, LabelPrePhaseUnitFw.Location.Y)  'min
        ' The reverse tab repeats the same chain with its own controls, so the two tabs line up
        ' independently.
        LabelPrePhaseUnitRe.Location = New Point(LabelPrePhaseSpeedRe.Location.X + LabelPrePhaseSpeedRe.Size.Width - 4, LabelPrePhaseSpeedRe.Location.Y)    'rpm
        LabelPrePhaseUnitRadicalRe.Location = New Point(LabelPrePhaseUnitRe.Location.X + LabelPrePhaseUnitRe.Size.Width - 4, LabelPrePhaseUnitRe.Location.Y - 2)  '/
        LabelPrePhaseUnitTojiRe.Location = New Point(LabelPrePhaseUnitRadicalRe.Location.X + LabelPrePhaseUnitRadicalRe.Size.Width - 6, LabelPrePhaseUnitRe.Location.Y)  'min
        LabelPrePhaseConditionFw.Font = New Font("MS UI Gothic", 11.25)
        LabelPrePhaseConditionRe.Font = New Font("MS UI Gothic", 11.25)
        LabelMainFw.Text = "Main Control phase"
        LabelMainRe.Text = "Main Control phase"
        LabelModeFw.Text = "Mode:"
        LabelModeRe.Text = "Mode:"
        ' Main-phase titles get fixed x=242 on both tabs; the check box and label chain used for
        ' Pre and Post phases does not apply here.
        LabelMainFw.Location = New Point(242, 0)
        LabelMainRe.Location = New Point(242, 0)
        LabelFLCW.Text = "Free/Tightening Auto Stop mode"
        LabelFLCCW.Text = "Free/Tightening Auto Stop mode"
        LabelTorqueFw.Text = "Torque level:"
        LabelTorqueRe.Text = "Torque level:"
        LabelDetectCancelFw.Text = "Detection invalid time:"
        LabelDetectCancelRe.Text = "Detection invalid time:"
        LabelRundownLevelFw.Text = "Rundown level:"
        LabelRundownLevelRe.Text = "Rundown level:"
        LabelBitLengthFw.Text = "Impact force:"
        LabelBitLengthRe.Text = "Impact force:"
        ' Sub-section titles are fixed at x=40 here and x=45 for the loosening titles below.
        LabelFLCW.Location = New Point(40, 0)
        LabelFLCCW.Location = New Point(40, 0)

        LabelTorqueFw.Font = New Font("MS UI Gothic", 11.25)
        LabelTorqueRe.Font = New Font("MS UI Gothic", 11.25)
        LabelRundownLevelFw.Font = New Font("MS UI Gothic", 11.25)
        LabelRundownLevelRe.Font = New Font("MS UI Gothic", 11.25)
        LabelBitLengthFw.Font = New Font("MS UI Gothic", 11.25)
        LabelBitLengthRe.Font = New Font("MS UI Gothic", 11.25)
        LabelLooseFw.Text = "Loosening Auto Stop mode"
        LabelLooseRe.Text = "Loosening Auto Stop mode"
        LabelLooseSpeedFw.Text = "Speed:"
        LabelLooseSpeedRe.Text = "Speed:"
        LabelLooseConditionFw.Text = "Condition:"
        LabelLooseConditionRe.Text = "Condition:"
        LabelBitLengthLooseFw.Text = "Impact force:"
        LabelBitLengthLooseRe.Text = "Impact force:"
        LabelLooseFw.Location = New Point(45, 0)
        LabelLooseRe.Location = New Point(45, 0)
        LabelLooseConditionFw.Font = New Font("MS UI Gothic", 11.25)
        LabelLooseConditionRe.Font = New Font("MS UI Gothic", 11.25)
        ' The loosening speed units use the same 4/4/6 px overlap and 2 px raise as the pre-phase
        ' units, based on each loosening speed label's current width.
        LabelLooseSpeedUnitFw.Location = New Point(LabelLooseSpeedFw.Location.X + LabelLooseSpeedFw.Size.Width - 4, LabelLooseSpeedFw.Location.Y)    'rpm
        LabelLooseSpeedUnitRadicalFw.Location = New Point(LabelLooseSpeedUnitFw.Location.X + LabelLooseSpeedUnitFw.Size.Width - 4, LabelLooseSpeedUnitFw.Location.Y - 2)  '/
        LabelLooseSpeedUnitTojiFw.Location = New Point(LabelLooseSpeedUnitRadicalFw.Location.X + LabelLooseSpeedUnitRadicalFw.Size.Width - 6, LabelLooseSpeedUnitFw.Location.Y)  'min
        LabelLooseSpeedUnitRe.Location = New Point(LabelLooseSpeedRe.Location.X + LabelLooseSpeedRe.Size.Width - 4, LabelLooseSpeedRe.Location.Y)    'rpm
        LabelLooseSpeedUnitRadicalRe.Location = New Point(LabelLooseSpeedUnitRe.Location.X + LabelLooseSpeedUnitRe.Size.Width - 4, LabelLooseSpeedUnitRe.Location.Y - 2)  '/
        LabelLooseSpeedUnitTojiRe.Location = New Point(LabelLooseSpeedUnitRadicalRe.Location.X + LabelLooseSpeedUnitRadicalRe.Size.Width - 6, LabelLooseSpeedUnitRe.Location.Y)  'min
        LabelPostFw.Text = "Post phase"
        LabelPostRe.Text = "Post phase"
        LabelPostPhaseFw.Text = "Rotational direction:"
        LabelPostPhaseRe.Text = "Rotational direction:"
        LabelPostPhaseSpeedFw.Text = "Speed:"
        LabelPostPhaseSpeedRe.Text = "Speed:"
        LabelPostPhaseConditionFw.Text = "Condition:"
        LabelPostPhaseConditionRe.Text = "Condition:"
        ' The post-phase check box sits at x=261, two pixels left of the pre-phase check box, with
        ' its label again starting at the box's right edge.
        CheckBoxPostPhaseFw.Location = New Point(261, 2)
        LabelPostFw.Location = New Point(CheckBoxPostPhaseFw.Location.X + CheckBoxPostPhaseFw.Size.Width, 0)
        CheckBoxPostPhaseRe.Location = New Point(261, 2)
        LabelPostRe.Location = New Point(CheckBoxPostPhaseRe.Location.X + CheckBoxPostPhaseRe.Size.Width, 0)
        LabelPostPhaseFw.Font = New Font("MS UI Gothic", 11.25)
        LabelPostPhaseRe.Font = New Font("MS UI Gothic", 11.25)
        LabelPostPhaseConditionFw.Font = New Font("MS UI Gothic", 11.25)
        LabelPostPhaseConditionRe.Font = New Font("MS UI Gothic", 11.25)
        LabelPostPhaseUnitFw.Location = New Point(LabelPostPhaseSpeedFw.Location.X + LabelPostPhaseSpeedFw.Size.Width - 4, LabelPostPhaseSpeedFw.Location.Y)    'rpm
        LabelPostPhaseUnitRadicalFw.Location = New Point(LabelPostPhaseUnitFw.Location.X + LabelPostPhaseUnitFw.Size.Width - 4, LabelPostPhaseUnitFw.Location.Y - 2)  '/
        LabelPostPhaseUnitTojiFw.Location = New Point(LabelPostPhaseUnitRadicalFw.Location.X + LabelPostPhaseUnitRadicalFw.Size.Width - 6, LabelPostPhaseUnitFw.Location.Y)  'min
        LabelPostPhaseUnitRe.Location = New Point(LabelPostPhaseSpeedRe.Location.X + LabelPostPhaseSpeedRe.Size.Width - 4, LabelPostPhaseSpeedRe.Location.Y)    'rpm
        LabelPostPhaseUnitRadicalRe.Location = New Point(LabelPostPhaseUnitRe.Location.X + LabelPostPhaseUnitRe.Size.Width - 4, LabelPostPhaseUnitRe.Location.Y - 2)  '/
        LabelPostPhaseUnitTojiRe.Location = New Point(LabelPostPhaseUnitRadicalRe.Location.X + LabelPostPhaseUnitRadicalRe.Size.Width - 6, LabelPostPhaseUnitRe.Location.Y)  'min
        ' Here the font is set on the post-condition combo boxes themselves rather than on labels.
        ComboBoxPostConditionFw.Font = New Font("MS UI Gothic", 11.25)
        ComboBoxPostConditionRe.Font = New Font("MS UI Gothic", 11.25)
        LabelAllFw.Location = New Point(268, 0)
        LabelAllRe.Location = New Point(268, 0)
        LabelAllFw.Text = "All phase"
        LabelAllRe.Text = "All phase"
        LabelWorkableFw.Text = "Workable time range"
        LabelWorkableRe.Text = "Workable time range"
        LabelWorkableLoFw.Text = "Lo:"
        LabelWorkableLoRe.Text = "Lo:"
        LabelWorkableHiFw.Text = "Hi:"
        LabelWorkableHiRe.Text = "Hi:"
        ' The workable-range label is fixed at (7,30) and its unit label placed 4 px inside its
        ' right edge, so the unit moves with the English text width.
        LabelWorkableFw.Location = New Point(7, 30)
        LabelWorkableRe.Location = New Point(7, 30)
        LabelWorkableLoUnitFw.Location = New Point(LabelWorkableFw.Location.X + LabelWorkableFw.Size.Width - 4, LabelWorkableFw.Location.Y)
        LabelWorkableLoUnitRe.Location = New Point(LabelWorkableRe.Location.X + LabelWorkableRe.Size.Width - 4, LabelWorkableRe.Location.Y)

        '------------------------------------------------------------
        '           Access to PC
        '------------------------------------------------------------
        LabelAccessPC.Location = New Point(34, 0)
        ' The PC group's title is fixed at x=34, and both buttons get the enlarged font.
        LabelAccessPC.Text = "Access in PC"
        ButtonViewdata.Text = "Load"
        ButtonSavesettings.Text = "Save"
        ButtonViewdata.Font = New Font("MS UI Gothic", 11.25)
        ButtonSavesettings.Font = New Font("MS UI Gothic", 11.25)

        '------------------------------------------------------------
        '           Access to TOOL
        '------------------------------------------------------------
        LabelAccessTool.Visible = False
        ' The label is hidden while it is moved and refitted; only its last position and font
        ' count.
        LabelAccessTool.Location = New Point(GroupBoxAccessToTool.Location.X, GroupBoxAccessToTool.Location.Y)
        LabelAccessTool.Font = New Font("MS UI Gothic", 7.5, FontStyle.Bold)
        LabelAccessTool.Text = "Access to Tool"
        ' Final placement is relative to the group box, 28 px in from its left and 1 px above its
        ' top, so the title sits on the box border.
        LabelAccessTool.Location = New Point(GroupBoxAccessToTool.Location.X + 28, GroupBoxAccessToTool.Location.Y - 1)
        LabelAccessTool.Visible = True
        ' The bold 11.25 pt font set after the label is shown replaces the 7.5 pt font set above.
        LabelAccessTool.Font = New Font("MS UI Gothic", 11.25, FontStyle.Bold)
        ButtonRestrieve.Text = "Read"
        ButtonWritesettings.Text = "Write"
        ButtonRestrieve.Font = New Font("MS UI Gothic", 11.25)
        ButtonWritesettings.Font = New Font("MS UI Gothic", 11.25)


        '------------------------------------------------------------
        '           Access to Initialize
        '------------------------------------------------------------
        LabelFactory.Text = "Factory initialize" & vbCrLf & "setting"
        ' The caption spans two lines through vbCrLf, which is why it is lifted 12 px above the
        ' group box instead of the 1 px used for the tool group.
        ButtonFactoryInit.Text = "Reset"
        LabelFactory.Location = New Point(GroupBoxFactoryInit.Location.X + 21, GroupBoxFactoryInit.Location.Y - 12)
        LabelFactory.Font = New Font("MS UI Gothic", 11.25, FontStyle.Bold)

        ' Maintenance information
        LabelMaintenance.Visible = False
        ' Same hide, move, refit and show order as the tool group title; it ends 38 px in and 12
        ' px above the box with bold 11.25 pt text.
        LabelMaintenance.Location = New Point(GroupBoxMaintenance.Location.X, GroupBoxMaintenance.Location.Y)
        LabelMaintenance.Font = New Font("MS UI Gothic", 7.5, FontStyle.Bold)
        LabelMaintenance.Text = "Maintenance" & vbCrLf & "information"
        LabelMaintenance.Location = New Point(GroupBoxMaintenance.Location.X + 38, GroupBoxMaintenance.Location.Y - 12)
        LabelMaintenance.Font = New Font("MS UI Gothic", 11.25, FontStyle.Bold)
        LabelMaintenance.Visible = True
        ' The maintenance button shares the "Read" caption with the tool read button.
        ButtonMaintenance.Text = "Read"

        '------------------------------------------------------------
        '           Other item
        '------------------------------------------------------------


        LIST_ITEM_BRIGHT = "Bright"
        ' From here on only the shared LIST_ITEM_* string fields change, not any control, so lists
        ' filled from them before this call keep the old wording.
        LIST_ITEM_DIM = "Dim"
        LIST_ITEM_LIGHT_OFF = OFF_STRING

        LIST_ITEM_ON = "ON"
        ' LIST_ITEM_OFF and LIST_ITEM_LIGHT_OFF both take OFF_STRING, so the on/off and lighting
        ' lists show identical off text.
        LIST_ITEM_OFF = OFF_STRING

        LIST_ITEM_FWDREV = "Fwd & Rev"
        LIST_ITEM_FWD = "Fwd"
        LIST_ITEM_REV = "Rev"

        ' The field names and shown words differ; TORQUEUP displays "Main Phase Finish" and
        ' WORKFIX displays "All Phase Finish".
        LIST_ITEM_TORQUEUP = "Main Phase Finish"
        LIST_ITEM_WORKFIX = "All Phase Finish"

        ' Both choices start with "ON", followed by the kind of action in brackets.
        LIST_ITEM_AUTOSTOP = "ON(Auto-Stop)"
        LIST_ITEM_ALARM = "ON(Warning Alarm)"

        ' Each mode string carries its direction prefix, so CW and CCW entries stay distinct even
        ' when shown in one list.
        LIST_ITEM_CW_MODE_FREE = "CW Free mode"
        LIST_ITEM_CW_MODE_IMPACT = "CW Tightening Auto Stop mode"
        LIST_ITEM_CW_MODE_LOOSE = "CW Loosening Auto Stop mode"
        LIST_ITEM_CCW_MODE_FREE = "CCW Free mode"
        LIST_ITEM_CCW_MODE_IMPACT = "CCW Tightening Auto Stop mode"
        LIST_ITEM_CCW_MODE_LOOSE = "CCW Loosening Auto Stop mode"


        LIST_ITEM_ANGLE = "Angle"
        LIST_ITEM_TIME = "Time"

        ' Names again differ from text: SHORT shows "Normal" and LONG shows "Soft", while MIDDLE
        ' keeps its own name.
        LIST_ITEM_TRIGGER = "Trigger OFF"
        LIST_ITEM_SHORT = "Normal"
        LIST_ITEM_MIDDLE = "Middle"
        LIST_ITEM_LONG = "Soft"

        ' Direction strings are left as the CW/CCW abbreviations rather than translated.
        LIST_ITEM_CW = "CW"
        LIST_ITEM_CCW = "CCW"

    End Sub
#End Region

End Class
