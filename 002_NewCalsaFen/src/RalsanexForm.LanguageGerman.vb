' Puts German text on the form's title, menus, labels, tabs, buttons and log box, and moves or
' re-fonts controls whose layout depends on that text. Most placements are worked out from the
' Location and Size that earlier controls have at the moment the line runs, so the order of the
' lines matters. The right-rotation (Fw) and left-rotation (Re) tab pages get identical text and
' coordinates, pair by pair. The LIST_ITEM_ fields get German strings for any code that reads them
' after this call. The log box gets its German placeholder only while it is still empty, so
' existing traffic is kept when the language changes.
Option Strict Off
Option Explicit On

Imports NewCalsaFen.vb_clsCast
Imports NewCalsaFen.vb_clsConvert
Imports NewCalsaFen.vb_clsRecord
Imports NewCalsaFen.vb_clsTable
Imports System.IO.Directory

Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Changes form properties and class fields only, with no return value and no branching except
    ''' the empty-log test, so running it twice gives the same result. Fonts are replaced with new
    ''' MS UI Gothic 11.25 pt instances wherever a German caption needed that size on this screen.
    ''' </summary>
    Private Sub SetLanguage_German()

        '===================
        '=Initialize Screen=
        '===================
        Me.Text = "Industriewerkzeug-Einstellungen für DT/TW Serie"

        'FORM MENU
        LanguageLToolStripMenuItem.Text = "Sprache(&L)"
        ' Captions carry an ampersand before a letter, so WinForms draws that letter underlined
        ' and uses it as the menu's keyboard mnemonic, for example Alt+P for Passwort.
        PasswordToolStripMenuItem.Text = "Passwort(&P)"
        HelpHToolStripMenuItem.Text = "Version(&A)"

        '言語: Language
        JToolStripMenuItem.Text = "JAPANISCH"
        ' Each language entry is written as the German name of that language, so the menu lists
        ' the choices in the language now in use.
        EToolStripMenuItem.Text = "ENGLISCH"
        FToolStripMenuItem.Text = "FRANZÖSISCH"
        GToolStripMenuItem.Text = "DEUTSCH"
        IToolStripMenuItem.Text = "ITALIENISCH"
        DToolStripMenuItem.Text = "NIEDERLÄNDISCH"
        SToolStripMenuItem.Text = "SPANISCH"
        PorToolStripMenuItem.Text = "Portugiesisch"
        ChiToolStripMenuItem.Text = "Chinesisch"
        ThaiToolStripMenuItem.Text = "Thailändisch"
        IndonesiaToolStripMenuItem.Text = "Indonesisch"

        'PASSWORD VARIOUS LANGUAGES
        ONOFFToolStripMenuItem.Text = "Ein/Aus"
        PassChangeToolStripMenuItem.Text = "Passwort ändern"

        'ON OFF TOOLSTRIP MENU
        ONToolStripMenuItem.Text = "Ein"
        OFFToolStripMenuItem.Text = "Aus"

        'PRODUCT
        LabelProduct.Location = New Point(144, 1)
        LabelProduct.Text = "Produktinformation"
        LabelModel.Text = "Modell:"
        LabelID.Text = "ID:"
        LabelTool.Text = "Anmerkung 1:"
        LabelControl.Text = "Anmerkung 2:"
        ButtonWritesereal.Text = "ID schreiben"
        ButtonWriteToolNo.Text = "Anmerkung schreiben"

        'COMMON
        LabelCommon.Location = New Point(168, 0)
        LabelCommon.Text = "Einstellungen"
        ButtonCommonInitialize.Text = "Initialisieren"
        LabelLighting.Text = "Beleuchtung:"
        LabelBuzzer.Text = "Summer:"
        LabelTVS.Text = "Auslösegeschwindigkeit:"
        LabelEnableRotation.Text = "R/L-Umschaltung EIN:"
        LabelIndication.Text = "IO / NIO Anzeige:"
        LabelTimming.Text = "OK Anzeige Zeitmessung:"
        LabelImpactspeeddrop.Text = "Geschwindigkeitsabfall:"
        LabelOnlineSetting.Text = "Feldeinstellungsmodus:"

        'LOG
        If RichTextBoxLog.TextLength = 0 Then RichTextBoxLog.Text = "Anzeige (Kommunikationsaufzeichnung)"

        '+--------------------------------FORWARD--------------------------------+
        'START GROUP / SETTING MODE / SELECT FORWARD OR REVERSE
        TabPageForward.Text = "Drehrichtungsumschalter: Rechts"
        ' The two rotation tabs share every caption below, because both pages carry the same set
        ' of controls with an Fw or Re suffix.
        TabPageReverse.Text = "Drehrichtungsumschalter: Links"

        'INITIALIZE
        ButtonCWInitialize.Text = "Initialisieren"
        ButtonCCWInitialize.Text = "Initialisieren"

        '+->PRE
        LabelPreFw.Text = "Vorprüfung"
        LabelPreRe.Text = "Vorprüfung"
        LabelPrePhaseFw.Text = "Drehrichtung:"
        LabelPrePhaseRe.Text = "Drehrichtung:"
        LabelPrePhaseSpeedFw.Text = "Geschwindigkeit:"
        LabelPrePhaseSpeedRe.Text = "Geschwindigkeit:"
        LabelPrePhaseConditionFw.Text = "Zustand:"
        LabelPrePhaseConditionRe.Text = "Zustand:"

        ' The check box is pinned at X 274 first, and the heading is then placed right after it.
        ' With a check box 15 pixels wide the heading starts at X 289, Y 0. The order matters,
        ' because the heading reads the check box's new Location.
        CheckBoxPrePhaseFw.Location = New Point(274, 2)
        LabelPreFw.Location = New Point(CheckBoxPrePhaseFw.Location.X + CheckBoxPrePhaseFw.Size.Width, 0)
        CheckBoxPrePhaseRe.Location = New Point(274, 2)
        LabelPreRe.Location = New Point(CheckBoxPrePhaseRe.Location.X + CheckBoxPrePhaseRe.Size.Width, 0)
        LabelPrePhaseFw.Font = New System.Drawing.Font("MS UI Gothic", 11.25)
        LabelPrePhaseRe.Font = New System.Drawing.Font("MS UI Gothic", 11.25)
        ' A three-part unit caption is chained after the speed label. Each piece starts a few
        ' pixels to the left of the previous piece's right edge, so they overlap slightly.
        ' Example: speed label at X 10, 120 wide, gives the unit X 126; a unit 30 wide puts the
        ' radical piece at X 152, 2 pixels higher. The last piece starts 6 pixels into the radical
        ' and returns to the unit's Y.
        LabelPrePhaseUnitFw.Location = New Point(LabelPrePhaseSpeedFw.Location.X + LabelPrePhaseSpeedFw.Size.Width - 4, LabelPrePhaseSpeedFw.Location.Y)
        LabelPrePhaseUnitRadicalFw.Location = New Point(LabelPrePhaseUnitFw.Location.X + LabelPrePhaseUnitFw.Size.Width - 4, LabelPrePhaseUnitFw.Location.Y - 2)
        LabelPrePhaseUnitTojiFw.Location = New Point(LabelPrePhaseUnitRadicalFw.Location.X + LabelPrePhaseUnitRadicalFw.Size.Width - 6, LabelPrePhaseUnitFw.Location.Y)
        ' Same chain as the Fw lines above, anchored on the Re speed label, so both tabs line up
        ' identically.
        LabelPrePhaseUnitRe.Location = New Point(LabelPrePhaseSpeedRe.Location.X + LabelPrePhaseSpeedRe.Size.Width - 4, LabelPrePhaseSpeedRe.Location.Y)
        LabelPrePhaseUnitRadicalRe.Location = New Point(LabelPrePhaseUnitRe.Location.X + LabelPrePhaseUnitRe.Size.Width - 4, LabelPrePhaseUnitRe.Location.Y - 2)
        LabelPrePhaseUnitTojiRe.Location = New Point(LabelPrePhaseUnitRadicalRe.Location.X + LabelPrePhaseUnitRadicalRe.Size.Width - 6, LabelPrePhaseUnitRe.Location.Y)
        LabelPrePhaseConditionFw.Font = New System.Drawing.Font("MS UI Gothic", 11.25)
        LabelPrePhaseConditionRe.Font = New System.Drawing.Font("MS UI Gothic", 11.25)

        '+->MAIN
        LabelMainFw.Text = "Hauptprüfung"
        LabelMainRe.Text = "Hauptprüfung"
        LabelModeFw.Text = "Modus:"
        LabelModeRe.Text = "Modus:"
        ' The main-check headings have no check box beside them, so they get a fixed position,
        ' unlike the pre-check and post-check headings.
        LabelMainFw.Location = New Point(274, 0)
        LabelMainRe.Location = New Point(274, 0)

        'CW
        LabelFLCW.Text = "Freies Anziehen Auto Stop Modus"
        LabelFLCCW.Text = "Freies Anziehen Auto Stop Modus"
        LabelTorqueFw.Text = "Drehmomentstufe:"
        LabelTorqueRe.Text = "Drehmomentstufe:"
        LabelDetectCancelFw.Text = "Ungültige Erkennungszeit:"
        LabelDetectCancelRe.Text = "Ungültige Erkennungszeit:"
        LabelRundownLevelFw.Text = "Reduzierungsgrad:"
        LabelRundownLevelRe.Text = "Reduzierungsgrad:"
        LabelBitLengthFw.Text = "Schlagkraft:"
        LabelBitLengthRe.Text = "Schlagkraft:"
        ' The tightening heading is placed at X 36 and the loosening heading below at X 50, each
        ' fitted to its own German caption.
        LabelFLCW.Location = New Point(36, 0)
        LabelFLCCW.Location = New Point(36, 0)
        ' Only the longer captions get the 11.25 pt font here. The detect-cancel labels keep
        ' whatever font they already had.
        LabelTorqueFw.Font = New System.Drawing.Font("MS UI Gothic", 11.25)
        LabelTorqueRe.Font = New System.Drawing.Font("MS UI Gothic", 11.25)
        LabelRundownLevelFw.Font = New System.Drawing.Font("MS UI Gothic", 11.25)
        LabelRundownLevelRe.Font = New System.Drawing.Font("MS UI Gothic", 11.25)
        LabelBitLengthFw.Font = New System.Drawing.Font("MS UI Gothic", 11.25)
        LabelBitLengthRe.Font = New System.Drawing.Font("MS UI Gothic", 11.25)
        'CCW
        LabelLooseFw.Text = "Lösen Auto Stop Modus"
        LabelLooseRe.Text = "Lösen Auto Stop Modus"
        LabelLooseSpeedFw.Text = "Geschwindigkeit:"
        LabelLooseSpeedRe.Text = "Geschwindigkeit:"
        LabelLooseConditionFw.Text = "Zustand:"
        LabelLooseConditionRe.Text = "Zustand:"
        LabelBitLengthLooseFw.Text = "Schlagkraft:"
        LabelBitLengthLooseRe.Text = "Schlagkraft:"
        LabelLooseFw.Location = New Point(50, 0)
        LabelLooseRe.Location = New Point(50, 0)
        LabelLooseConditionFw.Font = New System.Drawing.Font("MS UI Gothic", 11.25)
        LabelLooseConditionRe.Font = New System.Drawing.Font("MS UI Gothic", 11.25)
        ' This repeats the three-piece unit chain for the loosening speed, reading the loosening
        ' speed label's position and width.
        LabelLooseSpeedUnitFw.Location = New Point(LabelLooseSpeedFw.Location.X + LabelLooseSpeedFw.Size.Width - 4, LabelLooseSpeedFw.Location.Y)
        LabelLooseSpeedUnitRadicalFw.Location = New Point(LabelLooseSpeedUnitFw.Location.X + LabelLooseSpeedUnitFw.Size.Width - 4, LabelLooseSpeedUnitFw.Location.Y - 2)
        LabelLooseSpeedUnitTojiFw.Location = New Point(LabelLooseSpeedUnitRadicalFw.Location.X + LabelLooseSpeedUnitRadicalFw.Size.Width - 6, LabelLooseSpeedUnitFw.Location.Y)
        LabelLooseSpeedUnitRe.Location = New Point(LabelLooseSpeedRe.Location.X + LabelLooseSpeedRe.Size.Width - 4, LabelLooseSpeedRe.Location.Y)
        LabelLooseSpeedUnitRadicalRe.Location = New Point(LabelLooseSpeedUnitRe.Location.X + LabelLooseSpeedUnitRe.Size.Width - 4, LabelLooseSpeedUnitRe.Location.Y - 2)
        LabelLooseSpeedUnitTojiRe.Location = New Point(LabelLooseSpeedUnitRadicalRe.Location.X + LabelLooseSpeedUnitRadicalRe.Size.Width - 6, LabelLooseSpeedUnitRe.Location.Y)

        '+->POST
        LabelPostFw.Text = "Prüfung speichern"
        LabelPostRe.Text = "Prüfung speichern"
        LabelPostPhaseFw.Text = "Drehrichtung:"
        LabelPostPhaseRe.Text = "Drehrichtung:"
        LabelPostPhaseSpeedFw.Text = "Geschwindigkeit:"
        LabelPostPhaseSpeedRe.Text = "Geschwindigkeit:"
        LabelPostPhaseConditionFw.Text = "Zustand:"
        LabelPostPhaseConditionRe.Text = "Zustand:"
        ' The post-check check box sits at X 250 rather than 274, so this heading's start moves
        ' left by the same 24 pixels relative to the pre-check one.
        CheckBoxPostPhaseFw.Location = New Point(250, 2)
        LabelPostFw.Location = New Point(CheckBoxPostPhaseFw.Location.X + CheckBoxPostPhaseFw.Size.Width, 0)
        CheckBoxPostPhaseRe.Location = New Point(250, 2)
        LabelPostRe.Location = New Point(CheckBoxPostPhaseRe.Location.X + CheckBoxPostPhaseRe.Size.Width, 0)
        LabelPostPhaseFw.Font = New System.Drawing.Font("MS UI Gothic", 11.25)
        LabelPostPhaseRe.Font = New System.Drawing.Font("MS UI Gothic", 11.25)
        LabelPostPhaseConditionFw.Font = New System.Drawing.Font("MS UI Gothic", 11.25)
        LabelPostPhaseConditionRe.Font = New System.Drawing.Font("MS UI Gothic", 11.25)
        LabelPostPhaseUnitFw.Location = New Point(LabelPostPhaseSpeedFw.Location.X + LabelPostPhaseSpeedFw.Size.Width - 4, LabelPostPhaseSpeedFw.Location.Y)
        LabelPostPhaseUnitRadicalFw.Location = New Point(LabelPostPhaseUnitFw.Location.X + LabelPostPhaseUnitFw.Size.Width - 4, LabelPostPhaseUnitFw.Location.Y - 2)
        LabelPostPhaseUnitTojiFw.Location = New Point(LabelPostPhaseUnitRadicalFw.Location.X + LabelPostPhaseUnitRadicalFw.Size.Width - 6, LabelPostPhaseUnitFw.Location.Y)
        LabelPostPhaseUnitRe.Location = New Point(LabelPostPhaseSpeedRe.Location.X + LabelPostPhaseSpeedRe.Size.Width - 4, LabelPostPhaseSpeedRe.Location.Y)
        LabelPostPhaseUnitRadicalRe.Location = New Point(LabelPostPhaseUnitRe.Location.X + LabelPostPhaseUnitRe.Size.Width - 4, LabelPostPhaseUnitRe.Location.Y - 2)
        LabelPostPhaseUnitTojiRe.Location = New Point(LabelPostPhaseUnitRadicalRe.Location.X + LabelPostPhaseUnitRadicalRe.Size.Width - 6, LabelPostPhaseUnitRe.Location.Y)
        ' The condition combo boxes get the same font as their labels, so the list text matches
        ' the caption beside it.
        ComboBoxPostConditionFw.Font = New System.Drawing.Font("MS UI Gothic", 11.25)
        ComboBoxPostConditionRe.Font = New System.Drawing.Font("MS UI Gothic", 11.25)

        'ALL
        LabelAllFw.Location = New Point(272, 0)
        LabelAllRe.Location = New Point(272, 0)
        LabelAllFw.Text = "Alle Prüfungen"
        LabelAllRe.Text = "Alle Prüfungen"
        LabelWorkableFw.Text = "Verarbeitbarer Zeitbereich"
        LabelWorkableRe.Text = "Verarbeitbarer Zeitbereich"
        LabelWorkableLoFw.Text = "Lo:"
        LabelWorkableLoRe.Text = "Lo:"
        LabelWorkableHiFw.Text = "Hi:"
        LabelWorkableHiRe.Text = "Hi:"
        ' The workable-range caption and its Lo unit label are placed at fixed coordinates in the
        ' same column: X 7, at Y 22 and Y 40.
        LabelWorkableFw.Location = New Point(7, 22)
        LabelWorkableRe.Location = New Point(7, 22)
        LabelWorkableLoUnitFw.Location = New Point(7, 40)
        LabelWorkableLoUnitRe.Location = New Point(7, 40)
        '+--------------------------------------------------------------------------------------------------------------------+

        '+--------------------------GROUP FOR COMMUNICATIONS IN SETTING MODE----------------------------------+
        'RETRIEVE & WRITE GROUP
        LabelAccessPC.Location = New Point(30, 0)
        ' The PC-side buttons read "Laden" and "Speichern". The tool-side buttons further down
        ' read "Lesen" and "Schreiben", so the two pairs can be told apart.
        LabelAccessPC.Text = "Zugriff über PC"
        ButtonViewdata.Text = "Laden"               'Retrieve
        ButtonSavesettings.Text = "Speichern"       'Write
        ButtonViewdata.Font = New System.Drawing.Font("MS UI Gothic", 11.25)
        ButtonSavesettings.Font = New System.Drawing.Font("MS UI Gothic", 11.25)
        'END GROUP FOR RETRIEVE & WRITE GROUP

        'START ACCESS TO TOOL GROUP / SETTING MODE
        LabelAccessTool.Visible = False
        ' The label is hidden, placed on the group box corner with a small font and given two-line
        ' text, then moved 30 pixels right and 12 up, shown, and given the 11.25 pt bold font.
        ' Only the last Location and Font remain, so the final position is the group box origin
        ' plus (30, -12).
        LabelAccessTool.Location = New Point(GroupBoxAccessToTool.Location.X, GroupBoxAccessToTool.Location.Y)
        LabelAccessTool.Font = New System.Drawing.Font("MS UI Gothic", 7.5, FontStyle.Bold)
        ' ControlChars.CrLf splits the caption onto two lines, so its height, not just its width,
        ' depends on the font set last.
        LabelAccessTool.Text = "Zugriff auf das" & ControlChars.CrLf & "Werkzeug"
        LabelAccessTool.Location = New Point(GroupBoxAccessToTool.Location.X + 30, GroupBoxAccessToTool.Location.Y - 12)
        LabelAccessTool.Visible = True
        LabelAccessTool.Font = New System.Drawing.Font("MS UI Gothic", 11.25, FontStyle.Bold)
        ButtonRestrieve.Text = "Lesen"             'Retrieve
        ButtonWritesettings.Text = "Schreiben"       'Write
        ButtonRestrieve.Font = New System.Drawing.Font("MS UI Gothic", 11.25)
        ButtonWritesettings.Font = New System.Drawing.Font("MS UI Gothic", 11.25)
        'END ACCESS TO TOOL GROUP / SETTING MODE

        'START FACTORY INIT GROUP / SETTING MODE
        LabelFactory.Visible = False
        ' The same hide, place, caption, move, show and re-font sequence as the tool-access label,
        ' with an offset of (24, -12) from the factory-init group box.
        LabelFactory.Location = New Point(GroupBoxFactoryInit.Location.X, GroupBoxFactoryInit.Location.Y)
        LabelFactory.Font = New System.Drawing.Font("MS UI Gothic", 7.5, FontStyle.Bold)
        LabelFactory.Text = "Werkseinstellung" & ControlChars.CrLf & "Einstellung"
        LabelFactory.Location = New Point(GroupBoxFactoryInit.Location.X + 24, GroupBoxFactoryInit.Location.Y - 12)
        LabelFactory.Visible = True
        LabelFactory.Font = New System.Drawing.Font("MS UI Gothic", 11.25, FontStyle.Bold)
        ButtonFactoryInit.Text = "Zurücksetzen"
        'END FACTORY INIT GROUP / SETTING MODE

        'START MAINTENANCE GROUP / SETTING MODE
        LabelMaintenance.Visible = False
        ' The maintenance caption is a single line, so it sits only 1 pixel above its group box,
        ' offset 9 to the right. Here the font is changed before the label is made visible, not
        ' after as in the two groups above.
        LabelMaintenance.Location = New Point(GroupBoxMaintenance.Location.X, GroupBoxMaintenance.Location.Y)
        LabelMaintenance.Font = New System.Drawing.Font("MS UI Gothic", 7.5, FontStyle.Bold)
        LabelMaintenance.Text = "Wartungsinformation"
        LabelMaintenance.Location = New Point(GroupBoxMaintenance.Location.X + 9, GroupBoxMaintenance.Location.Y - 1)
        LabelMaintenance.Font = New System.Drawing.Font("MS UI Gothic", 11.25, FontStyle.Bold)
        LabelMaintenance.Visible = True
        ' The maintenance button reuses "Lesen", the same word as the tool-side retrieve button.
        ButtonMaintenance.Text = "Lesen"                   'Retrieve

        'END MAINTENANCE GROUP / SETTING MODE

        '+-------------------------------------------------------------------------------------------------------------------------------------+

        LIST_ITEM_BRIGHT = "Hell"
        LIST_ITEM_DIM = "Gedimmt"
        LIST_ITEM_LIGHT_OFF = "Aus"

        ' LIST_ITEM_OFF and LIST_ITEM_LIGHT_OFF both hold "Aus", so the two entries read the same
        ' in German.
        LIST_ITEM_ON = "Ein"                    'ONOFF
        LIST_ITEM_OFF = "Aus"                    'ONOFF
        ' The short rotation entries abbreviate "Drehrichtung" to "Drehr.", and Re and Li stand
        ' for rechts and links.
        LIST_ITEM_FWDREV = "Re & Li"            'Bidirectional
        LIST_ITEM_FWD = "Drehr. Re"                 'Forward
        LIST_ITEM_REV = "Drehr. Li"                 'Reverse
        LIST_ITEM_TORQUEUP = "Hauptprüfung Ende"        'Additional Tightening
        LIST_ITEM_WORKFIX = "Alle Tests Ende"            'Preset Torque
        LIST_ITEM_AUTOSTOP = "EIN (Auto-Stop)"                  'Auto Stop
        LIST_ITEM_ALARM = "EIN (Alarmton)"

        ' The CW and CCW mode entries keep the direction prefix in front of the German mode name,
        ' so they read differently in a single list.
        LIST_ITEM_CW_MODE_FREE = "CW Freier Modus"                     'Cw Free Mode CW
        LIST_ITEM_CW_MODE_IMPACT = "CW Anziehen Auto Stop Modus"     'Cw Impact Mode CW
        LIST_ITEM_CW_MODE_LOOSE = "CW Lösen Auto Stop Modus"            'Cw Loose Mode CW

        LIST_ITEM_CCW_MODE_FREE = "CCW Freier Modus"                   'CCw Free Mode CCW
        LIST_ITEM_CCW_MODE_IMPACT = "CCW Anziehen Auto Stop Modus"   'CCw Impact Mode CCW
        LIST_ITEM_CCW_MODE_LOOSE = "CCW Lösen Auto Stop Modus"           'CCw Loose Mode CCW

        LIST_ITEM_ANGLE = "Winkel"               'Angle
        LIST_ITEM_TIME = "Zeit"              'Time
        ' The trigger-position entry is worded as the switch being released, "Schalter AUS".
        LIST_ITEM_TRIGGER = "Schalter AUS"      'Trigger Position
        ' The three levels map as Short to "Normal", Middle to "Mittel" and Long to "Weich". The
        ' German words describe the effect rather than repeating the field names.
        LIST_ITEM_SHORT = "Normal"
        LIST_ITEM_MIDDLE = "Mittel"
        LIST_ITEM_LONG = "Weich"

        ' The direction abbreviations are left as CW and CCW, matching the prefixes in the mode
        ' entries above.
        LIST_ITEM_CW = "CW"
        LIST_ITEM_CCW = "CCW"
    End Sub

End Class
