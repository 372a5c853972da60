' Switches the settings form to Dutch by rewriting the captions of its menus, labels, buttons and
' tab pages and the LIST_ITEM_ string fields of the class. Because the new captions have different
' widths, it also moves and re-fonts many controls. Header labels get fixed coordinates, and unit
' labels are chained to the right of the caption they follow by reading that caption's Location
' and Size. Those reads only give correct positions when they run after the Text assignments and
' in the order written, because each position depends on one set just before it. Almost every
' setting appears on both the Fw and Re tab pages, so most captions are assigned twice.
Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

#Region "言語設定"

    ''' <summary>
    ''' Private, so it is only reachable from inside this class; calling it again reapplies the same
    ''' fixed strings and coordinates, so a second call gives the same layout.
    ''' </summary>
    Private Sub SetLanguage_Dutch()

        'フォーム
        Me.Text = "Ralsanex Industry Tool Settings for TD/TW series"

        'メニューバー
        LanguageLToolStripMenuItem.Text = "Taal(&L)"
        PasswordToolStripMenuItem.Text = "Wachtwoord(&P)"
        HelpHToolStripMenuItem.Text = "Versie(&A)"
        ' Every language entry gets its Dutch name, including the Dutch entry itself, because the
        ' whole menu follows the active language rather than each language's own spelling.
        JToolStripMenuItem.Text = "Japans"
        EToolStripMenuItem.Text = "Engels"
        FToolStripMenuItem.Text = "Frans"
        GToolStripMenuItem.Text = "Duits"
        IToolStripMenuItem.Text = "Italiaans"
        DToolStripMenuItem.Text = "Nederlands"
        SToolStripMenuItem.Text = "Spaans"
        PorToolStripMenuItem.Text = "Portugees"
        ChiToolStripMenuItem.Text = "Chinees"
        ThaiToolStripMenuItem.Text = "Thais"
        IndonesiaToolStripMenuItem.Text = "Indonesisch"
        ONOFFToolStripMenuItem.Text = "AAN/UIT"
        PassChangeToolStripMenuItem.Text = "Wijzig wachtwoord"
        ' The ON/OFF menu items use the same "AAN"/"UIT" texts that LIST_ITEM_ON and LIST_ITEM_OFF
        ' receive at the end of the method.
        ONToolStripMenuItem.Text = "AAN"
        OFFToolStripMenuItem.Text = "UIT"

        '製品情報
        LabelProduct.Location = New System.Drawing.Point(144, 1)
        LabelProduct.Text = "Product Informatie"
        LabelModel.Text = "Modelnummer:"
        LabelID.Text = "ID:"
        LabelTool.Text = "Notitie1:"
        LabelControl.Text = "Notitie2:"
        ButtonWritesereal.Text = "ID opslaan"
        ButtonWriteToolNo.Text = "Notitie opslaan"

        '共通設定
        LabelCommon.Location = New System.Drawing.Point(136, 0)
        LabelCommon.Text = "Algemene instellingen"
        ButtonCommonInitialize.Text = "Initialiseren"
        LabelLighting.Text = "Verlichting:"
        LabelBuzzer.Text = "Zoemer:"
        LabelTVS.Text = "Variabel rpm schakelaar:"
        LabelEnableRotation.Text = "Instelling L / R schakelaar:"
        LabelIndication.Text = "OK/NIET OK indicatie:"
        LabelTimming.Text = "OK indicatie timing:"
        LabelImpactspeeddrop.Text = "Detectie vermindering rpm:"
        LabelOnlineSetting.Text = "Veld instelling modus:"

        '通信Log
        If RichTextBoxLog.TextLength = 0 Then RichTextBoxLog.Text = "Weergave (communicatie log)"

        'タブページ
        TabPageForward.Text = "Omkeerschakelaar: Rechtsom"
        TabPageReverse.Text = "Omkeerschakelaar: Linksom"
        ButtonCWInitialize.Text = "Initialiseren"
        ButtonCCWInitialize.Text = "Initialiseren"

        '前フェーズ
        LabelPreFw.Text = "Voor Fase"
        LabelPreRe.Text = "Voor Fase"
        LabelPrePhaseFw.Text = "Rotatie mogelijk:"
        LabelPrePhaseRe.Text = "Rotatie mogelijk:"
        LabelPrePhaseSpeedFw.Text = "Snelheid:"
        LabelPrePhaseSpeedRe.Text = "Snelheid:"
        LabelPrePhaseConditionFw.Text = "Conditie:"
        LabelPrePhaseConditionRe.Text = "Conditie:"
        ' The checkbox is moved first because the next line reads its new X and Width; e.g. a
        ' checkbox 16 pixels wide at X = 263 puts LabelPreFw at X = 279, Y = 0, directly after the
        ' box.
        CheckBoxPrePhaseFw.Location = New System.Drawing.Point(263, 2)
        LabelPreFw.Location = New System.Drawing.Point(CheckBoxPrePhaseFw.Location.X + CheckBoxPrePhaseFw.Size.Width, 0)
        CheckBoxPrePhaseRe.Location = New System.Drawing.Point(263, 2)
        LabelPreRe.Location = New System.Drawing.Point(CheckBoxPrePhaseRe.Location.X + CheckBoxPrePhaseRe.Size.Width, 0)
        ' Each control gets its own new 11.25-point font object rather than sharing one instance.
        LabelPrePhaseFw.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        LabelPrePhaseRe.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        ' The unit text is built from three labels chained left to right, each placed from the
        ' previous one's final position, so these lines must run in this order. Example: a speed
        ' caption at X = 10, 60 wide, puts the unit label at 66; a unit 20 wide puts the Radical
        ' label at 82, 2 pixels higher; a Radical label 12 wide puts the Toji label at 88 on the
        ' unit's row. The -4 and -6 offsets make neighbours overlap slightly.
        LabelPrePhaseUnitFw.Location = New System.Drawing.Point(LabelPrePhaseSpeedFw.Location.X + LabelPrePhaseSpeedFw.Size.Width - 4, LabelPrePhaseSpeedFw.Location.Y)
        LabelPrePhaseUnitRadicalFw.Location = New System.Drawing.Point(LabelPrePhaseUnitFw.Location.X + LabelPrePhaseUnitFw.Size.Width - 4, LabelPrePhaseUnitFw.Location.Y - 2)
        LabelPrePhaseUnitTojiFw.Location = New System.Drawing.Point(LabelPrePhaseUnitRadicalFw.Location.X + LabelPrePhaseUnitRadicalFw.Size.Width - 6, LabelPrePhaseUnitFw.Location.Y)
        ' Same chain for the Re tab, based on the Re speed label, so both tabs line up identically
        ' when the two speed captions have equal widths.
        LabelPrePhaseUnitRe.Location = New System.Drawing.Point(LabelPrePhaseSpeedRe.Location.X + LabelPrePhaseSpeedRe.Size.Width - 4, LabelPrePhaseSpeedRe.Location.Y)
        LabelPrePhaseUnitRadicalRe.Location = New System.Drawing.Point(LabelPrePhaseUnitRe.Location.X + LabelPrePhaseUnitRe.Size.Width - 4, LabelPrePhaseUnitRe.Location.Y - 2)
        LabelPrePhaseUnitTojiRe.Location = New System.Drawing.Point(LabelPrePhaseUnitRadicalRe.Location.X + LabelPrePhaseUnitRadicalRe.Size.Width - 6, LabelPrePhaseUnitRe.Location.Y)
        LabelPrePhaseConditionFw.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        LabelPrePhaseConditionRe.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)

        '本フェーズ
        LabelMainFw.Text = "Hoofd Besturings Fase"
        LabelMainRe.Text = "Hoofd Besturings Fase"
        LabelModeFw.Text = "Modus:"
        LabelModeRe.Text = "Modus:"
        ' Fixed X for the main-phase header on both tabs; unlike the pre and post headers, it is
        ' not placed relative to a checkbox.
        LabelMainFw.Location = New System.Drawing.Point(226, 0)
        LabelMainRe.Location = New System.Drawing.Point(226, 0)
        LabelFLCW.Text = "Los / Vast Auto Stop modus"
        LabelFLCCW.Text = "Los / Vast Auto Stop modus"
        LabelTorqueFw.Text = "Koppel:"
        LabelTorqueRe.Text = "Koppel:"
        LabelDetectCancelFw.Text = "Detectie ongeldige tijd:"
        LabelDetectCancelRe.Text = "Detectie ongeldige tijd:"
        LabelRundownLevelFw.Text = "Rundown niveau:"
        LabelRundownLevelRe.Text = "Rundown niveau:"
        LabelBitLengthFw.Text = "Slagkracht:"
        LabelBitLengthRe.Text = "Slagkracht:"
        ' The Loose/Fixed Auto Stop caption is moved left to X = 58 so its longer Dutch text fits
        ' on its row.
        LabelFLCW.Location = New System.Drawing.Point(58, 0)
        LabelFLCCW.Location = New System.Drawing.Point(58, 0)
        LabelTorqueFw.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        LabelTorqueRe.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        LabelRundownLevelFw.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        LabelRundownLevelRe.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        LabelBitLengthFw.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        LabelBitLengthRe.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)

        '緩速
        LabelLooseFw.Text = "Losdraaien Auto Stop Modus"
        LabelLooseRe.Text = "Losdraaien Auto Stop Modus"
        LabelLooseSpeedFw.Text = "Snelheid:"
        LabelLooseSpeedRe.Text = "Snelheid:"
        LabelLooseConditionFw.Text = "Conditie:"
        LabelLooseConditionRe.Text = "Conditie:"
        LabelBitLengthLooseFw.Text = "Slagkracht:"
        LabelBitLengthLooseRe.Text = "Slagkracht:"
        ' The loose header starts at X = 38 to fit the longer Dutch caption.
        LabelLooseFw.Location = New System.Drawing.Point(38, 0)
        LabelLooseRe.Location = New System.Drawing.Point(38, 0)
        LabelLooseConditionFw.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        LabelLooseConditionRe.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        ' Same three-label unit chain as the pre-phase speed, here anchored on the loose speed
        ' caption: unit at its right edge minus 4, Radical at the unit's right edge minus 4 and 2
        ' pixels higher, Toji at the Radical's right edge minus 6.
        LabelLooseSpeedUnitFw.Location = New System.Drawing.Point(LabelLooseSpeedFw.Location.X + LabelLooseSpeedFw.Size.Width - 4, LabelLooseSpeedFw.Location.Y)
        LabelLooseSpeedUnitRadicalFw.Location = New System.Drawing.Point(LabelLooseSpeedUnitFw.Location.X + LabelLooseSpeedUnitFw.Size.Width - 4, LabelLooseSpeedUnitFw.Location.Y - 2)
        LabelLooseSpeedUnitTojiFw.Location = New System.Drawing.Point(LabelLooseSpeedUnitRadicalFw.Location.X + LabelLooseSpeedUnitRadicalFw.Size.Width - 6, LabelLooseSpeedUnitFw.Location.Y)
        LabelLooseSpeedUnitRe.Location = New System.Drawing.Point(LabelLooseSpeedRe.Location.X + LabelLooseSpeedRe.Size.Width - 4, LabelLooseSpeedRe.Location.Y)
        LabelLooseSpeedUnitRadicalRe.Location = New System.Drawing.Point(LabelLooseSpeedUnitRe.Location.X + LabelLooseSpeedUnitRe.Size.Width - 4, LabelLooseSpeedUnitRe.Location.Y - 2)
        LabelLooseSpeedUnitTojiRe.Location = New System.Drawing.Point(LabelLooseSpeedUnitRadicalRe.Location.X + LabelLooseSpeedUnitRadicalRe.Size.Width - 6, LabelLooseSpeedUnitRe.Location.Y)

        '後フェーズ
        LabelPostFw.Text = "Na de Fase"
        LabelPostRe.Text = "Na de Fase"
        LabelPostPhaseFw.Text = "Rotatie mogelijk:"
        LabelPostPhaseRe.Text = "Rotatie mogelijk:"
        LabelPostPhaseSpeedFw.Text = "Snelheid:"
        LabelPostPhaseSpeedRe.Text = "Snelheid:"
        LabelPostPhaseConditionFw.Text = "Conditie:"
        LabelPostPhaseConditionRe.Text = "Conditie:"
        ' The post-phase checkbox sits at X = 261, two pixels left of the pre-phase one at 263.
        ' Its label is again placed at the checkbox's right edge, so the checkbox must be
        ' positioned first.
        CheckBoxPostPhaseFw.Location = New System.Drawing.Point(261, 2)
        LabelPostFw.Location = New System.Drawing.Point(CheckBoxPostPhaseFw.Location.X + CheckBoxPostPhaseFw.Size.Width, 0)
        CheckBoxPostPhaseRe.Location = New System.Drawing.Point(261, 2)
        LabelPostRe.Location = New System.Drawing.Point(CheckBoxPostPhaseRe.Location.X + CheckBoxPostPhaseRe.Size.Width, 0)
        LabelPostPhaseFw.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        LabelPostPhaseRe.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        LabelPostPhaseConditionFw.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        LabelPostPhaseConditionRe.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        ' Unit chain for the post-phase speed, following the same offsets; each line depends on
        ' the line before it.
        LabelPostPhaseUnitFw.Location = New System.Drawing.Point(LabelPostPhaseSpeedFw.Location.X + LabelPostPhaseSpeedFw.Size.Width - 4, LabelPostPhaseSpeedFw.Location.Y)
        LabelPostPhaseUnitRadicalFw.Location = New System.Drawing.Point(LabelPostPhaseUnitFw.Location.X + LabelPostPhaseUnitFw.Size.Width - 4, LabelPostPhaseUnitFw.Location.Y - 2)
        LabelPostPhaseUnitTojiFw.Location = New System.Drawing.Point(LabelPostPhaseUnitRadicalFw.Location.X + LabelPostPhaseUnitRadicalFw.Size.Width - 6, LabelPostPhaseUnitFw.Location.Y)
        LabelPostPhaseUnitRe.Location = New System.Drawing.Point(LabelPostPhaseSpeedRe.Location.X + LabelPostPhaseSpeedRe.Size.Width - 4, LabelPostPhaseSpeedRe.Location.Y)
        LabelPostPhaseUnitRadicalRe.Location = New System.Drawing.Point(LabelPostPhaseUnitRe.Location.X + LabelPostPhaseUnitRe.Size.Width - 4, LabelPostPhaseUnitRe.Location.Y - 2)
        LabelPostPhaseUnitTojiRe.Location = New System.Drawing.Point(LabelPostPhaseUnitRadicalRe.Location.X + LabelPostPhaseUnitRadicalRe.Size.Width - 6, LabelPostPhaseUnitRe.Location.Y)
        ' The post-phase condition combo boxes get the same 11.25-point font as the surrounding
        ' labels.
        ComboBoxPostConditionFw.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        ComboBoxPostConditionRe.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)

        '全体
        LabelAllFw.Location = New System.Drawing.Point(268, 0)
        LabelAllRe.Location = New System.Drawing.Point(268, 0)
        LabelAllFw.Text = "Alle Fase"
        LabelAllRe.Text = "Alle Fase"
        LabelWorkableFw.Text = "Effectieve werktijd"
        LabelWorkableRe.Text = "Effectieve werktijd"
        LabelWorkableLoFw.Text = "Laag:"
        LabelWorkableLoRe.Text = "Laag:"
        LabelWorkableHiFw.Text = "Hoog:"
        LabelWorkableHiRe.Text = "Hoog:"
        ' The workable-time caption is fixed at (7, 30) before its unit label is placed, because
        ' the unit label reads this Location. E.g. a caption 120 wide puts the Lo unit at X = 123,
        ' Y = 30.
        LabelWorkableFw.Location = New System.Drawing.Point(7, 30)
        LabelWorkableRe.Location = New System.Drawing.Point(7, 30)
        LabelWorkableLoUnitFw.Location = New System.Drawing.Point(LabelWorkableFw.Location.X + LabelWorkableFw.Size.Width - 4, LabelWorkableFw.Location.Y)
        LabelWorkableLoUnitRe.Location = New System.Drawing.Point(LabelWorkableRe.Location.X + LabelWorkableRe.Size.Width - 4, LabelWorkableRe.Location.Y)

        'アクセスコントロール
        LabelAccessPC.Location = New System.Drawing.Point(26, 0)
        LabelAccessPC.Text = "Toegang tot PC"
        ButtonViewdata.Text = "Laden"
        ButtonSavesettings.Text = "Opslaan"
        ButtonViewdata.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        ButtonSavesettings.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)

        ' The label is hidden while its caption, font and position change, then shown. The first
        ' location and the 7.5-point font are both replaced before the method returns. The net
        ' result is an 11.25-point bold caption at the group box's X + 6, Y - 1, overlapping the
        ' box's top edge.
        LabelAccessTool.Visible = False
        LabelAccessTool.Location = New System.Drawing.Point(GroupBoxAccessToTool.Location.X, GroupBoxAccessToTool.Location.Y)
        LabelAccessTool.Font = New System.Drawing.Font("MS UI Gothic", 7.5!, System.Drawing.FontStyle.Bold)
        LabelAccessTool.Text = "Toegang tot Machine"
        LabelAccessTool.Location = New System.Drawing.Point(GroupBoxAccessToTool.Location.X + 6, GroupBoxAccessToTool.Location.Y - 1)
        LabelAccessTool.Visible = True
        LabelAccessTool.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        ButtonRestrieve.Text = "Lezen"
        ButtonWritesettings.Text = "Schrijven"
        ButtonRestrieve.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        ButtonWritesettings.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)

        ' Same hide, relabel, reposition and show sequence as the tool-access label, ending at the
        ' group box's X + 20, Y - 1 in 11.25-point bold.
        LabelFactory.Visible = False
        LabelFactory.Location = New System.Drawing.Point(GroupBoxFactoryInit.Location.X, GroupBoxFactoryInit.Location.Y)
        LabelFactory.Font = New System.Drawing.Font("MS UI Gothic", 7.5!, System.Drawing.FontStyle.Bold)
        LabelFactory.Text = "Fabrieksinstelling"
        LabelFactory.Location = New System.Drawing.Point(GroupBoxFactoryInit.Location.X + 20, GroupBoxFactoryInit.Location.Y - 1)
        LabelFactory.Visible = True
        LabelFactory.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        ButtonFactoryInit.Text = "Reset"

        '保守管理情報
        LabelMaintenance.Visible = False
        LabelMaintenance.Location = New System.Drawing.Point(GroupBoxMaintenance.Location.X, GroupBoxMaintenance.Location.Y)
        LabelMaintenance.Font = New System.Drawing.Font("MS UI Gothic", 7.5!, System.Drawing.FontStyle.Bold)
        LabelMaintenance.Text = "Onderhoudsinformatie"
        LabelMaintenance.Location = New System.Drawing.Point(GroupBoxMaintenance.Location.X + 3, GroupBoxMaintenance.Location.Y - 1)
        LabelMaintenance.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        LabelMaintenance.Visible = True
        ButtonMaintenance.Text = "Lezen"

        'リスト項目
        LIST_ITEM_BRIGHT = "Helder"
        LIST_ITEM_DIM = "Duister"
        LIST_ITEM_LIGHT_OFF = "UIT"
        LIST_ITEM_ON = "AAN"
        LIST_ITEM_OFF = "UIT"
        LIST_ITEM_FWDREV = "Rechts & Linksom"
        LIST_ITEM_FWD = "Rechtsom"
        LIST_ITEM_REV = "Linksom"
        LIST_ITEM_TORQUEUP = "Hoofd Fase Afwerking"
        LIST_ITEM_WORKFIX = "Alle Fase Afwerking"
        LIST_ITEM_AUTOSTOP = "Aan (auto stop)"
        LIST_ITEM_ALARM = "Aan (alarm)"
        ' The six mode texts pair a direction (Rechtsom/Linksom) with a mode; they stay distinct
        ' from each other so each mode has its own entry.
        LIST_ITEM_CW_MODE_FREE = "Rechtsom Vrije Modus"
        LIST_ITEM_CW_MODE_IMPACT = "Rechtsom Verbinden Auto Stop"
        LIST_ITEM_CW_MODE_LOOSE = "Rechtom Losdraaien Auto Stop"
        LIST_ITEM_CCW_MODE_FREE = "Linksom Vrije Modus"
        LIST_ITEM_CCW_MODE_IMPACT = "Linksom Verbinden Auto Stop"
        LIST_ITEM_CCW_MODE_LOOSE = "Linksom Losdraaien Auto Stop"
        LIST_ITEM_ANGLE = "Hoek"
        LIST_ITEM_TIME = "Tijd"
        LIST_ITEM_TRIGGER = "Schakelaar UIT"
        ' The SHORT, MIDDLE and LONG fields keep their names in code while their captions read
        ' "Normaal", "Middel" and "Zacht"; only the displayed text changes per language.
        LIST_ITEM_SHORT = "Normaal"
        LIST_ITEM_MIDDLE = "Middel"
        LIST_ITEM_LONG = "Zacht"
        LIST_ITEM_CW = "Rechtsom"
        LIST_ITEM_CCW = "Linksom"

    End Sub

#End Region

End Class
