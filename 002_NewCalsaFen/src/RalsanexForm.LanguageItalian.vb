' Applies Italian text to the form's window title, menus, labels, buttons and tab pages, then
' repositions and re-fonts many of those controls and assigns the LIST_ITEM_ string fields of the
' form. Each forward (Fw) control has a reverse (Re) twin, and most statements come in matching
' pairs. Unit label chains are placed from the Location and Size.Width of the label before them,
' so they read widths as they stand when those lines run. If a label sizes itself to its text, its
' width depends on the text set earlier in this method, so the position lines come after the text
' lines.
Imports System.IO.Ports

Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only sets control properties and form fields. It reads nothing from the serial port and does
    ''' not write to it. It can run again at any time to reapply the Italian text.
    ''' </summary>
    Private Sub SetLanguage_Italian()
        Me.Text = "Impostazione utensili Ralsanex industria serie TD/TW"

        ' The ampersand in a menu item's Text marks the next letter as its keyboard mnemonic, so
        ' Alt+L opens this menu; the parentheses and letter are part of the visible caption.
        LanguageLToolStripMenuItem.Text = "Lingua(&L)"
        PasswordToolStripMenuItem.Text = "Password(&P)"
        ' This item keeps its HelpH name but shows "Versione" with A as its mnemonic letter.
        HelpHToolStripMenuItem.Text = "Versione(&A)"

        ' Each language menu item shows its language's name in Italian, whichever language it
        ' switches to.
        JToolStripMenuItem.Text = "Giapponese"
        EToolStripMenuItem.Text = "Inglese"
        FToolStripMenuItem.Text = "Francese"
        GToolStripMenuItem.Text = "Tedesco"
        IToolStripMenuItem.Text = "Italiano"
        DToolStripMenuItem.Text = "Olandese"
        SToolStripMenuItem.Text = "Spagnolo"
        PorToolStripMenuItem.Text = "Portoghese"
        ChiToolStripMenuItem.Text = "Cinese"
        ThaiToolStripMenuItem.Text = "Thailandese"
        IndonesiaToolStripMenuItem.Text = "Indonesiano"

        ONOFFToolStripMenuItem.Text = "ON/OFF"
        PassChangeToolStripMenuItem.Text = "Cambio password"

        ONToolStripMenuItem.Text = "ON"
        ' OFF_STRING is also given to LIST_ITEM_LIGHT_OFF and LIST_ITEM_OFF further down, so all
        ' three show the same text.
        OFFToolStripMenuItem.Text = OFF_STRING

        ' Fixed pixel coordinates suited to the length of the Italian caption; other language
        ' methods can set different positions.
        LabelProduct.Location = New Point(144, 1)
        LabelProduct.Text = "Informazioni Utensile"
        LabelModel.Text = "Modello:"
        LabelID.Text = "ID:"
        LabelTool.Text = "Nota1:"
        LabelControl.Text = "Nota2:"

        ButtonWritesereal.Text = "Scrivi ID"
        ButtonWriteToolNo.Text = "Scrivi Note"

        LabelCommon.Text = "Configurazione Generale"
        ButtonCommonInitialize.Text = "Inizializzazione"

        ' Places the header at X 136, Y 0 inside its container.
        LabelCommon.Location = New Point(136, 0)
        LabelCommon.Text = "Configurazione Generale"
        ButtonCommonInitialize.Text = "Inizializzazione"

        LabelLighting.Text = "Luminosità:"
        LabelBuzzer.Text = "Segnalatore Acustico:"
        LabelTVS.Text = "Interruttore variazione velocità:"
        LabelEnableRotation.Text = "Abilita impostazione leva F/R:"
        LabelIndication.Text = "Indicazione Led OK/NOK:"
        LabelTimming.Text = "Indicazione tempi OK:"
        LabelImpactspeeddrop.Text = "Rilevamento caduta di velocità:"
        LabelOnlineSetting.Text = "Modalità di impostazione campo:"
        ' The placeholder is written only when the log box is empty, so switching language never
        ' wipes communication lines already logged.
        If RichTextBoxLog.TextLength = 0 Then RichTextBoxLog.Text = "Display ( log di comunicazione )"

        ' The Fw and Re tab pages hold identical control sets, one for each setting of the
        ' reversing lever.
        TabPageForward.Text = "Leva reversibilità: avvitatura"
        TabPageReverse.Text = "Leva reversibilità: svitatura"
        ButtonCWInitialize.Text = "Inizializzazione"
        ButtonCCWInitialize.Text = "Inizializzazione"

        LabelPreFw.Text = "Pre fase"
        LabelPreRe.Text = "Pre fase"

        LabelPrePhaseFw.Text = "Direzione rotazione:"
        LabelPrePhaseRe.Text = "Direzione rotazione:"
        LabelPrePhaseSpeedFw.Text = "Velocita:"
        LabelPrePhaseSpeedRe.Text = "Velocita:"
        LabelPrePhaseConditionFw.Text = "Condizione:"
        LabelPrePhaseConditionRe.Text = "Condizione:"


        ' The check box sits at X 263, and its header label starts exactly at its right edge. For
        ' example, a check box 15 px wide puts the label at X 278, at Y 0 against the box's Y 2.
        CheckBoxPrePhaseFw.Location = New Point(263, 2)
        LabelPreFw.Location = New Point(CheckBoxPrePhaseFw.Location.X + CheckBoxPrePhaseFw.Size.Width, 0)

        CheckBoxPrePhaseRe.Location = New Point(263, 2)

        LabelPreRe.Location = New Point(CheckBoxPrePhaseRe.Location.X + CheckBoxPrePhaseRe.Size.Width, 0)

        ' Each assignment creates a new 11.25-point Font object for the label.
        LabelPrePhaseFw.Font = New Font("MS UI Gothic", 11.25)
        LabelPrePhaseRe.Font = New Font("MS UI Gothic", 11.25)

        ' Builds the speed unit caption from three labels in a row, each overlapping the one
        ' before. Example: a speed label at X 10 and 60 px wide puts the unit at 66. A unit 30 px
        ' wide puts the radical at 92, 2 px higher. A radical 20 px wide puts the Toji label at
        ' 106, back on the unit's Y. Each line reads the Location set by the line before it, so
        ' their order must be kept.
        LabelPrePhaseUnitFw.Location = New Point(LabelPrePhaseSpeedFw.Location.X + LabelPrePhaseSpeedFw.Size.Width - 4, LabelPrePhaseSpeedFw.Location.Y)
        LabelPrePhaseUnitRadicalFw.Location = New Point(LabelPrePhaseUnitFw.Location.X + LabelPrePhaseUnitFw.Size.Width - 4, LabelPrePhaseUnitFw.Location.Y - 2)
        LabelPrePhaseUnitTojiFw.Location = New Point(LabelPrePhaseUnitRadicalFw.Location.X + LabelPrePhaseUnitRadicalFw.Size.Width - 6, LabelPrePhaseUnitFw.Location.Y)
        LabelPrePhaseUnitRe.Location = New Point(LabelPrePhaseSpeedRe.Location.X + LabelPrePhaseSpeedRe.Size.Width - 4, LabelPrePhaseSpeedRe.Location.Y)
        LabelPrePhaseUnitRadicalRe.Location = New Point(LabelPrePhaseUnitRe.Location.X + LabelPrePhaseUnitRe.Size.Width - 4, LabelPrePhaseUnitRe.Location.Y - 2)
        LabelPrePhaseUnitTojiRe.Location = New Point(LabelPrePhaseUnitRadicalRe.Location.X + LabelPrePhaseUnitRadicalRe.Size.Width - 6, LabelPrePhaseUnitRe.Location.Y)

        LabelPrePhaseConditionFw.Font = New Font("MS UI Gothic", 11.25)
        LabelPrePhaseConditionRe.Font = New Font("MS UI Gothic", 11.25)

        LabelMainFw.Text = "Fase controllo principale"
        LabelMainRe.Text = "Fase controllo principale"
        LabelModeFw.Text = "Modalità:"
        LabelModeRe.Text = "Modalità:"
        ' Both main-phase headers get the same fixed position, one on each tab.
        LabelMainFw.Location = New Point(226, 0)
        LabelMainRe.Location = New Point(226, 0)

        LabelFLCW.Text = "Arresto automatico libero/serraggio"
        LabelFLCCW.Text = "Arresto automatico libero/serraggio"
        LabelTorqueFw.Text = "Livello coppia serraggio:"
        LabelTorqueRe.Text = "Livello coppia serraggio:"
        LabelDetectCancelFw.Text = "Tempo non valido:"
        LabelDetectCancelRe.Text = "Tempo non valido:"
        LabelRundownLevelFw.Text = "Livello avvitatura:"
        LabelRundownLevelRe.Text = "Livello avvitatura:"
        LabelBitLengthFw.Text = "Forza impatto:"
        LabelBitLengthRe.Text = "Forza impatto:"
        ' The free/tightening auto-stop headers start at X 30 on both tabs.
        LabelFLCW.Location = New Point(30, 0)
        LabelFLCCW.Location = New Point(30, 0)

        LabelTorqueFw.Font = New Font("MS UI Gothic", 11.25)
        LabelTorqueRe.Font = New Font("MS UI Gothic", 11.25)
        LabelRundownLevelFw.Font = New Font("MS UI Gothic", 11.25)
        LabelRundownLevelRe.Font = New Font("MS UI Gothic", 11.25)
        LabelBitLengthFw.Font = New Font("MS UI Gothic", 11.25)
        LabelBitLengthRe.Font = New Font("MS UI Gothic", 11.25)

        LabelLooseFw.Text = "Arresto automatico allentamento"
        LabelLooseRe.Text = "Arresto automatico allentamento"
        LabelLooseSpeedFw.Text = "Velocita:"
        LabelLooseSpeedRe.Text = "Velocita:"
        LabelLooseConditionFw.Text = "Condizione:"
        LabelLooseConditionRe.Text = "Condizione:"
        LabelBitLengthLooseFw.Text = "Forza impatto:"
        LabelBitLengthLooseRe.Text = "Forza impatto:"

        LabelLooseFw.Location = New Point(24, 0)
        LabelLooseRe.Location = New Point(24, 0)

        LabelLooseConditionFw.Font = New Font("MS UI Gothic", 11.25)
        LabelLooseConditionRe.Font = New Font("MS UI Gothic", 11.25)

        ' The loosening speed unit uses the same three-label chain and the same -4, -4 and -6 px
        ' overlaps as the pre-phase speed unit.
        LabelLooseSpeedUnitFw.Location = New Point(LabelLooseSpeedFw.Location.X + LabelLooseSpeedFw.Size.Width - 4, LabelLooseSpeedFw.Location.Y)
        LabelLooseSpeedUnitRadicalFw.Location = New Point(LabelLooseSpeedUnitFw.Location.X + LabelLooseSpeedUnitFw.Size.Width - 4, LabelLooseSpeedUnitFw.Location.Y - 2)
        LabelLooseSpeedUnitTojiFw.Location = New Point(LabelLooseSpeedUnitRadicalFw.Location.X + LabelLooseSpeedUnitRadicalFw.Size.Width - 6, LabelLooseSpeedUnitFw.Location.Y)
        LabelLooseSpeedUnitRe.Location = New Point(LabelLooseSpeedRe.Location.X + LabelLooseSpeedRe.Size.Width - 4, LabelLooseSpeedRe.Location.Y)
        LabelLooseSpeedUnitRadicalRe.Location = New Point(LabelLooseSpeedUnitRe.Location.X + LabelLooseSpeedUnitRe.Size.Width - 4, LabelLooseSpeedUnitRe.Location.Y - 2)
        LabelLooseSpeedUnitTojiRe.Location = New Point(LabelLooseSpeedUnitRadicalRe.Location.X + LabelLooseSpeedUnitRadicalRe.Size.Width - 6, LabelLooseSpeedUnitRe.Location.Y)


        LabelPostFw.Text = "Post fase"
        LabelPostRe.Text = "Post fase"
        LabelPostPhaseFw.Text = "Direzione rotazione:"
        LabelPostPhaseRe.Text = "Direzione rotazione:"
        LabelPostPhaseSpeedFw.Text = "Velocita:"
        LabelPostPhaseSpeedRe.Text = "Velocita:"
        LabelPostPhaseConditionFw.Text = "Condizione:"
        LabelPostPhaseConditionRe.Text = "Condizione:"


        ' The post-phase check boxes sit at X 261, 2 px left of the pre-phase ones, and their
        ' labels again start at each box's right edge.
        CheckBoxPostPhaseFw.Location = New Point(261, 2)
        LabelPostFw.Location = New Point(CheckBoxPostPhaseFw.Location.X + CheckBoxPostPhaseFw.Size.Width, 0)

        CheckBoxPostPhaseRe.Location = New Point(261, 2)

        LabelPostRe.Location = New Point(CheckBoxPostPhaseRe.Location.X + CheckBoxPostPhaseRe.Size.Width, 0)

        LabelPostPhaseFw.Font = New Font("MS UI Gothic", 11.25)
        LabelPostPhaseRe.Font = New Font("MS UI Gothic", 11.25)
        LabelPostPhaseConditionFw.Font = New Font("MS UI Gothic", 11.25)
        LabelPostPhaseConditionRe.Font = New Font("MS UI Gothic", 11.25)

        ' The post-phase speed unit chain repeats the pre-phase layout rule, again reading each
        ' label's current width.
        LabelPostPhaseUnitFw.Location = New Point(LabelPostPhaseSpeedFw.Location.X + LabelPostPhaseSpeedFw.Size.Width - 4, LabelPostPhaseSpeedFw.Location.Y)
        LabelPostPhaseUnitRadicalFw.Location = New Point(LabelPostPhaseUnitFw.Location.X + LabelPostPhaseUnitFw.Size.Width - 4, LabelPostPhaseUnitFw.Location.Y - 2)
        LabelPostPhaseUnitTojiFw.Location = New Point(LabelPostPhaseUnitRadicalFw.Location.X + LabelPostPhaseUnitRadicalFw.Size.Width - 6, LabelPostPhaseUnitFw.Location.Y)
        LabelPostPhaseUnitRe.Location = New Point(LabelPostPhaseSpeedRe.Location.X + LabelPostPhaseSpeedRe.Size.Width - 4, LabelPostPhaseSpeedRe.Location.Y)
        LabelPostPhaseUnitRadicalRe.Location = New Point(LabelPostPhaseUnitRe.Location.X + LabelPostPhaseUnitRe.Size.Width - 4, LabelPostPhaseUnitRe.Location.Y - 2)
        LabelPostPhaseUnitTojiRe.Location = New Point(LabelPostPhaseUnitRadicalRe.Location.X + LabelPostPhaseUnitRadicalRe.Size.Width - 6, LabelPostPhaseUnitRe.Location.Y)

        ' Here the post-phase condition combo boxes themselves get the font, not only their
        ' labels.
        ComboBoxPostConditionFw.Font = New Font("MS UI Gothic", 11.25)
        ComboBoxPostConditionRe.Font = New Font("MS UI Gothic", 11.25)

        LabelAllFw.Location = New Point(268, 0)
        LabelAllRe.Location = New Point(268, 0)

        LabelAllFw.Text = "Tutte le fasi"
        LabelAllRe.Text = "Tutte le fasi"

        ' L and H label the low and high bounds of the work time range.
        LabelWorkableFw.Text = "Intervallo tempo lavoro"
        LabelWorkableRe.Text = "Intervallo tempo lavoro"
        LabelWorkableLoFw.Text = "L:"
        LabelWorkableLoRe.Text = "L:"
        LabelWorkableHiFw.Text = "H:"
        LabelWorkableHiRe.Text = "H:"

        LabelWorkableFw.Location = New Point(7, 30)
        LabelWorkableRe.Location = New Point(7, 30)

        ' The low-bound unit label starts 4 px before the right edge of the range header, on the
        ' header's row at Y 30.
        LabelWorkableLoUnitFw.Location = New Point(LabelWorkableFw.Location.X + LabelWorkableFw.Size.Width - 4, LabelWorkableFw.Location.Y)
        LabelWorkableLoUnitRe.Location = New Point(LabelWorkableRe.Location.X + LabelWorkableRe.Size.Width - 4, LabelWorkableRe.Location.Y)

        ' Text and font of the two buttons below for loading and saving settings on the PC.
        LabelAccessPC.Location = New Point(34, 0)
        LabelAccessPC.Text = "Accesso al PC"
        ButtonViewdata.Text = "Carico"
        ButtonSavesettings.Text = "Salvare"
        ButtonViewdata.Font = New Font("MS UI Gothic", 11.25)
        ButtonSavesettings.Font = New Font("MS UI Gothic", 11.25)

        ' The label is hidden, moved, shrunk, relabelled, moved again and then shown at
        ' 11.25-point bold. Its final place is 10 px right of and 1 px above the tool access group
        ' box's top-left corner. Only the last Location and Font assignments remain in effect.
        LabelAccessTool.Visible = False

        LabelAccessTool.Location = New Point(GroupBoxAccessToTool.Location.X, GroupBoxAccessToTool.Location.Y)
        LabelAccessTool.Font = New Font("MS UI Gothic", 7.5, FontStyle.Bold)
        LabelAccessTool.Text = "Accesso all'utensile"
        LabelAccessTool.Location = New Point(GroupBoxAccessToTool.Location.X + 10, GroupBoxAccessToTool.Location.Y - 1)

        LabelAccessTool.Visible = True
        LabelAccessTool.Font = New Font("MS UI Gothic", 11.25, FontStyle.Bold)
        ButtonRestrieve.Text = "Lettura"
        ButtonWritesettings.Text = "Scrittura"
        ButtonRestrieve.Font = New Font("MS UI Gothic", 11.25)
        ButtonWritesettings.Font = New Font("MS UI Gothic", 11.25)

        ' The factory-reset caption spans two lines through vbCrLf. It ends 4 px right of and 12
        ' px above the group box corner, against 1 px for the single-line access label.
        LabelFactory.Visible = False
        LabelFactory.Location = New Point(GroupBoxFactoryInit.Location.X, GroupBoxFactoryInit.Location.Y)
        LabelFactory.Font = New Font("MS UI Gothic", 7.5, FontStyle.Bold)
        LabelFactory.Text = "Inizializzazione" & vbCrLf & "fabbrica Impostazione"
        LabelFactory.Location = New Point(GroupBoxFactoryInit.Location.X + 4, GroupBoxFactoryInit.Location.Y - 12)
        LabelFactory.Visible = True
        LabelFactory.Font = New Font("MS UI Gothic", 11.25, FontStyle.Bold)

        ButtonFactoryInit.Text = "Reimpostare"

        ' Follows the same sequence as the factory label, ending 30 px right of and 12 px above
        ' the maintenance group box.
        LabelMaintenance.Visible = False
        LabelMaintenance.Location = New Point(GroupBoxMaintenance.Location.X, GroupBoxMaintenance.Location.Y)
        LabelMaintenance.Font = New Font("MS UI Gothic", 7.5, FontStyle.Bold)
        LabelMaintenance.Text = "Informazioni" & vbCrLf & "manutenzione"
        LabelMaintenance.Location = New Point(GroupBoxMaintenance.Location.X + 30, GroupBoxMaintenance.Location.Y - 12)
        LabelMaintenance.Font = New Font("MS UI Gothic", 11.25, FontStyle.Bold)
        LabelMaintenance.Visible = True

        ' Shares its "Lettura" caption with the tool read button above.
        ButtonMaintenance.Text = "Lettura"


        ' The LIST_ITEM_ fields hold the Italian text for the selectable entries of the setting
        ' lists. Each is written whenever this method runs.
        LIST_ITEM_BRIGHT = "Max"
        LIST_ITEM_DIM = "Min"
        LIST_ITEM_LIGHT_OFF = OFF_STRING
        LIST_ITEM_ON = "ON"
        LIST_ITEM_OFF = OFF_STRING
        ' "Avv." and "Svit." are abbreviations for screwing in and unscrewing, matching the lever
        ' tab captions above.
        LIST_ITEM_FWDREV = "Avv. & Svit."
        LIST_ITEM_FWD = "Avv."
        LIST_ITEM_REV = "Svit."
        LIST_ITEM_TORQUEUP = "Fase principale terminata"
        LIST_ITEM_WORKFIX = "Tutte le fasi terminate"
        LIST_ITEM_AUTOSTOP = "ON (Auto-Stop)"
        LIST_ITEM_ALARM = "ON (Avviso di allarme)"

        ' Forward mode entries start with "O-" and reverse ones with "AO-", the same abbreviations
        ' used in the rotation direction entries at the end.
        LIST_ITEM_CW_MODE_FREE = "O-modalità libera"
        LIST_ITEM_CW_MODE_IMPACT = "O-serraggio arresto automatico"
        LIST_ITEM_CW_MODE_LOOSE = "O-allentamento arresto automatico"

        LIST_ITEM_CCW_MODE_FREE = "AO-modalità libera"
        LIST_ITEM_CCW_MODE_IMPACT = "AO-serraggio arresto automatico"
        LIST_ITEM_CCW_MODE_LOOSE = "AO-allentamento arresto automatico"

        LIST_ITEM_ANGLE = "Angolo"
        LIST_ITEM_TIME = "Tempo"

        ' The short, middle and long entries are shown as "Normale", "Medio" and "Basso", the
        ' words the Italian text uses for these levels.
        LIST_ITEM_TRIGGER = "Interr. OFF"
        LIST_ITEM_SHORT = "Normale"
        LIST_ITEM_MIDDLE = "Medio"
        LIST_ITEM_LONG = "Basso"

        ' Rotation direction entries: "O" with "orario" for clockwise, "AO" with "antior" for
        ' counterclockwise.
        LIST_ITEM_CW = "O (orario)"
        LIST_ITEM_CCW = "AO (antior)"

    End Sub
End Class
