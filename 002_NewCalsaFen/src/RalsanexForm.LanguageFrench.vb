' Applies French wording to the form's title, menus, labels, tabs and buttons, then fills the
' LIST_ITEM_ string fields with French entries. Many controls are also moved or given a fixed font
' here. Their positions are worked out from neighbouring controls' Location and Size as they stand
' when the sub runs. Unit labels are placed in chains, each measured from the one placed just
' before it, so the order of those statements matters. Forward and reverse tabs get the same
' treatment through parallel Fw and Re controls.
Partial Public Class RalsanexForm
    Inherits Form

#Region "言語"
#Region "フランス語"

    '--- Language
    '--- header
    Private Sub SetLanguage_French()
        Me.Text = "Paramètres des outils industriels Ralsanex : séries TD / TW"
        ' The &L, &P and &A markers make the next letter the Alt access key. The version item uses
        ' A even though its control is named HelpH.
        LanguageLToolStripMenuItem.Text = "Langue(&L)"
        PasswordToolStripMenuItem.Text = "Mot de passe(&P)"
        HelpHToolStripMenuItem.Text = "Version(&A)"


        ' -- Change language
        ' Change language: JAPANESE
        JToolStripMenuItem.Text = "JAPONAIS"
        ' Change language: ENGLISH
        EToolStripMenuItem.Text = "ANGLAIS"
        ' Change language: FRENCH
        FToolStripMenuItem.Text = "FRANÇAIS"
        ' Change language: GERMAN
        GToolStripMenuItem.Text = "ALLEMAND"
        ' Change language: ITALIAN
        IToolStripMenuItem.Text = "ITALIEN"
        ' Change language: DUTCH
        DToolStripMenuItem.Text = "NÉERLANDAIS"
        ' Change language: SPANISH
        SToolStripMenuItem.Text = "ESPANOL"
        ' Change language: PORTUGUESE
        PorToolStripMenuItem.Text = "PORTUGAIS"
        ' Change language: CHINESE
        ChiToolStripMenuItem.Text = "CHINOIS"
        ' Change language: THAI
        ThaiToolStripMenuItem.Text = "THAILANDAIS"
        ' Change language: INDONESIAN
        IndonesiaToolStripMenuItem.Text = "INDONÉSIEN"

        ' Change password: On/Off
        ONOFFToolStripMenuItem.Text = "ON/OFF"
        ' Change password: On/Off - ON
        PassChangeToolStripMenuItem.Text = "Modifier mot de passe"
        ONToolStripMenuItem.Text = "ON"
        ' OFF uses the shared OFF_STRING rather than a literal. LIST_ITEM_LIGHT_OFF and
        ' LIST_ITEM_OFF are set from it further down, so all three show the same text.
        OFFToolStripMenuItem.Text = OFF_STRING
        '------------------------------------------------------------------------
        '--- Panel Design 
        '----- Test Information Product
        LabelProduct.Location = New Point(144, 1)
        ' The heading is moved to the fixed point (144, 1) on the line above, so the French text
        ' starts there whatever position another language left it at.
        LabelProduct.Text = "Information produit"
        LabelModel.Text = "Référence:"
        LabelID.Text = "ID:"
        LabelTool.Text = "NOTE 1:"
        LabelControl.Text = "NOTE 2:"
        '----- Button Write serial and Toll NO
        ButtonWritesereal.Text = "Ecrire l'ID"
        ButtonWriteToolNo.Text = "Ecrire une note"

        '----- Label Common setting
        LabelCommon.Location = New Point(140, 0)
        ' As with the product heading, the common-settings heading gets a fixed position on the
        ' line above before its French text is set.
        LabelCommon.Text = "Paramètres communs"
        ButtonCommonInitialize.Text = "Initialiser"
        LabelLighting.Text = "Éclairage:"
        LabelBuzzer.Text = "Avertisseur sonore:"
        LabelTVS.Text = "Vitesse variable à la gâchette:"
        LabelEnableRotation.Text = "Activer le réglage du levier F/R:"
        LabelIndication.Text = "Indication OK / NON OK:"
        LabelTimming.Text = "OK Indication de durée:"
        LabelImpactspeeddrop.Text = "Chute de vitesse détectée:"

        LabelOnlineSetting.Text = "Champ mode de réglage:"

        '------------------------------------------------------------------------
        '--- Tabpage
        If RichTextBoxLog.TextLength = 0 Then RichTextBoxLog.Text = "Affichage (Connexion/Communication)"
        ' The log box on the line above only gets the French placeholder when it is empty.
        ' Switching language mid-session therefore keeps any connection or communication text
        ' already logged.
        TabPageForward.Text = "Levier F / R: Position avant"
        TabPageReverse.Text = "Levier F / R: Position inversée"

        '------------------------------------------------------------------------
        '--- Password
        ButtonCWInitialize.Text = "Initialiser"
        ' Both direction tabs use the same Initialiser caption, so a change here should be made to
        ' both lines.
        ButtonCCWInitialize.Text = "Initialiser"

        'Panel CW
        'Panel Pre-Phase 
        LabelPreFw.Text = "Pré phase"
        LabelPreRe.Text = "Pré phase"
        'label
        LabelPrePhaseFw.Text = "Sens de rotation:"
        LabelPrePhaseRe.Text = "Sens de rotation:"
        LabelPrePhaseSpeedFw.Text = "Vitesse:"
        LabelPrePhaseSpeedRe.Text = "Vitesse:"
        LabelPrePhaseConditionFw.Text = "Condition:"
        LabelPrePhaseConditionRe.Text = "Condition:"
        '--- Relocaiton
        ' Pre
        CheckBoxPrePhaseFw.Location = New Point(263, 2)
        ' The pre-phase heading sits just right of the checkbox moved to (263, 2). Its X is the
        ' checkbox's X plus its current width, and its Y is 0, two pixels above the checkbox. With
        ' a 15-pixel-wide checkbox it lands at X 278. The checkbox must be moved first, or the
        ' label would follow its old position.
        LabelPreFw.Location = New Point(CheckBoxPrePhaseFw.Location.X + CheckBoxPrePhaseFw.Size.Width, 0)
        CheckBoxPrePhaseRe.Location = New Point(263, 2)
        ' Same placement for the reverse tab, read from the reverse checkbox after it has been
        ' moved to the same point.
        LabelPreRe.Location = New Point(CheckBoxPrePhaseRe.Location.X + CheckBoxPrePhaseRe.Size.Width, 0)
        '--- Font size
        LabelPrePhaseFw.Font = New Font("MS UI Gothic", 11.25)
        LabelPrePhaseRe.Font = New Font("MS UI Gothic", 11.25)

        '--- Relocaiton
        ' speed
        LabelPrePhaseUnitFw.Location = New Point(LabelPrePhaseSpeedFw.Location.X + LabelPrePhaseSpeedFw.Size.Width - 4, LabelPrePhaseSpeedFw.Location.Y)
        ' This line and the one above chain the forward speed unit labels. The unit starts at the
        ' speed label's right edge minus 4. The radical starts at the unit's right edge minus 4
        ' and sits 2 pixels higher. The toji starts at the radical's right edge minus 6, back at
        ' the unit's Y. Example: a speed label at X 10 and 60 wide puts the unit at 66; a 20-wide
        ' unit puts the radical at 82; a 12-wide radical puts the toji at 88.
        LabelPrePhaseUnitRadicalFw.Location = New Point(LabelPrePhaseUnitFw.Location.X + LabelPrePhaseUnitFw.Size.Width - 4, LabelPrePhaseUnitFw.Location.Y - 2)
        LabelPrePhaseUnitTojiFw.Location = New Point(LabelPrePhaseUnitRadicalFw.Location.X + LabelPrePhaseUnitRadicalFw.Size.Width - 6, LabelPrePhaseUnitFw.Location.Y)
        ' The reverse chain repeats the same offsets with the Re controls. Each speed label's Size
        ' is read after its French text was assigned, so the units follow whatever width that
        ' label has at this point.
        LabelPrePhaseUnitRe.Location = New Point(LabelPrePhaseSpeedRe.Location.X + LabelPrePhaseSpeedRe.Size.Width - 4, LabelPrePhaseSpeedRe.Location.Y)
        LabelPrePhaseUnitRadicalRe.Location = New Point(LabelPrePhaseUnitRe.Location.X + LabelPrePhaseUnitRe.Size.Width - 4, LabelPrePhaseUnitRe.Location.Y - 2)
        LabelPrePhaseUnitTojiRe.Location = New Point(LabelPrePhaseUnitRadicalRe.Location.X + LabelPrePhaseUnitRadicalRe.Size.Width - 6, LabelPrePhaseUnitRe.Location.Y)
        '--- Font size
        LabelPrePhaseConditionFw.Font = New Font("MS UI Gothic", 11.25)
        LabelPrePhaseConditionRe.Font = New Font("MS UI Gothic", 11.25)

        'Panel Main
        LabelMainFw.Text = "Phase de contrôle principale"
        LabelMainRe.Text = "Phase de contrôle principale"
        'label
        LabelModeFw.Text = "Mode:"
        LabelModeRe.Text = "Mode:"
        ' Both main-phase headings are pinned to X 230 so the longer French caption starts at the
        ' same spot on each tab.
        LabelMainFw.Location = New Point(230, 0)
        LabelMainRe.Location = New Point(230, 0)

        '--- Relocaiton
        ' Mode
        LabelFLCW.Text = "Libre/arrêt automatique de serrage"
        LabelFLCCW.Text = "Libre/arrêt automatique de serrage"
        LabelTorqueFw.Text = "Niveau de couple:"
        LabelTorqueRe.Text = "Niveau de couple:"
        LabelDetectCancelFw.Text = "Temps de détection invalide:"
        LabelDetectCancelRe.Text = "Temps de détection invalide:"
        LabelRundownLevelFw.Text = "Niveau de performance:"
        LabelRundownLevelRe.Text = "Niveau de performance:"
        LabelBitLengthFw.Text = "Force d'impacte:"
        LabelBitLengthRe.Text = "Force d'impacte:"
        ' The free/auto-stop captions are pinned to X 30 on both tabs after their text is set.
        LabelFLCW.Location = New Point(30, 0)
        LabelFLCCW.Location = New Point(30, 0)
        ' font size
        LabelTorqueFw.Font = New Font("MS UI Gothic", 11.25)
        LabelTorqueRe.Font = New Font("MS UI Gothic", 11.25)
        LabelRundownLevelFw.Font = New Font("MS UI Gothic", 11.25)
        LabelRundownLevelRe.Font = New Font("MS UI Gothic", 11.25)
        LabelBitLengthFw.Font = New Font("MS UI Gothic", 11.25)
        LabelBitLengthRe.Font = New Font("MS UI Gothic", 11.25)

        'Panel Loose
        LabelLooseFw.Text = "Desserrage en arrête automatique"
        LabelLooseRe.Text = "Desserrage en arrête automatique"
        'label
        LabelLooseSpeedFw.Text = "Vitesse:"
        LabelLooseSpeedRe.Text = "Vitesse:"
        LabelLooseConditionFw.Text = "Condition:"
        LabelLooseConditionRe.Text = "Condition:"
        ' The loose panel reuses the main panel's impact-force wording, so both places show the
        ' same term.
        LabelBitLengthLooseFw.Text = "Force d'impacte:"
        LabelBitLengthLooseRe.Text = "Force d'impacte:"

        '--- Relocaiton
        LabelLooseFw.Location = New Point(18, 0)
        ' Loose headings are pinned to X 18 on both tabs.
        LabelLooseRe.Location = New Point(18, 0)
        ' condition
        LabelLooseConditionFw.Font = New Font("MS UI Gothic", 11.25)
        LabelLooseConditionRe.Font = New Font("MS UI Gothic", 11.25)


        '--- Relocaiton
        ' speed
        LabelLooseSpeedUnitFw.Location = New Point(LabelLooseSpeedFw.Location.X + LabelLooseSpeedFw.Size.Width - 4, LabelLooseSpeedFw.Location.Y)
        ' The loose speed units use the same chain as the pre-phase: minus 4 from the speed label,
        ' minus 4 and 2 pixels up for the radical, minus 6 for the toji. Each position is read
        ' from the label placed just before it.
        LabelLooseSpeedUnitRadicalFw.Location = New Point(LabelLooseSpeedUnitFw.Location.X + LabelLooseSpeedUnitFw.Size.Width - 4, LabelLooseSpeedUnitFw.Location.Y - 2)
        LabelLooseSpeedUnitTojiFw.Location = New Point(LabelLooseSpeedUnitRadicalFw.Location.X + LabelLooseSpeedUnitRadicalFw.Size.Width - 6, LabelLooseSpeedUnitFw.Location.Y)
        LabelLooseSpeedUnitRe.Location = New Point(LabelLooseSpeedRe.Location.X + LabelLooseSpeedRe.Size.Width - 4, LabelLooseSpeedRe.Location.Y)
        LabelLooseSpeedUnitRadicalRe.Location = New Point(LabelLooseSpeedUnitRe.Location.X + LabelLooseSpeedUnitRe.Size.Width - 4, LabelLooseSpeedUnitRe.Location.Y - 2)
        LabelLooseSpeedUnitTojiRe.Location = New Point(LabelLooseSpeedUnitRadicalRe.Location.X + LabelLooseSpeedUnitRadicalRe.Size.Width - 6, LabelLooseSpeedUnitRe.Location.Y)

        ' Post
        LabelPostFw.Text = "Post-phase:"
        LabelPostRe.Text = "Post-phase:"
        LabelPostPhaseFw.Text = "Sens de rotation:"
        LabelPostPhaseRe.Text = "Sens de rotation:"
        LabelPostPhaseSpeedFw.Text = "Vitesse:"
        LabelPostPhaseSpeedRe.Text = "Vitesse:"
        LabelPostPhaseConditionFw.Text = "Condition:"
        LabelPostPhaseConditionRe.Text = "Condition:"
        '--- Relocaiton
        ' Post
        CheckBoxPostPhaseFw.Location = New Point(266, 2)
        ' The post-phase checkbox goes to X 266, three pixels right of the pre-phase one. Its
        ' heading is then placed at the checkbox's X plus width, at Y 0.
        LabelPostFw.Location = New Point(CheckBoxPostPhaseFw.Location.X + CheckBoxPostPhaseFw.Size.Width, 0)
        CheckBoxPostPhaseRe.Location = New Point(266, 2)
        LabelPostRe.Location = New Point(CheckBoxPostPhaseRe.Location.X + CheckBoxPostPhaseRe.Size.Width, 0)
        ' font size
        LabelPostPhaseFw.Font = New Font("MS UI Gothic", 11.25)
        LabelPostPhaseRe.Font = New Font("MS UI Gothic", 11.25)
        LabelPostPhaseConditionFw.Font = New Font("MS UI Gothic", 11.25)
        LabelPostPhaseConditionRe.Font = New Font("MS UI Gothic", 11.25)

        '--- Relocaiton
        'Post Phase
        LabelPostPhaseUnitFw.Location = New Point(LabelPostPhaseSpeedFw.Location.X + LabelPostPhaseSpeedFw.Size.Width - 4, LabelPostPhaseSpeedFw.Location.Y)
        ' Forward post-phase units follow the same three-step chain, starting from the post-phase
        ' speed label.
        LabelPostPhaseUnitRadicalFw.Location = New Point(LabelPostPhaseUnitFw.Location.X + LabelPostPhaseUnitFw.Size.Width - 4, LabelPostPhaseUnitFw.Location.Y - 2)
        LabelPostPhaseUnitTojiFw.Location = New Point(LabelPostPhaseUnitRadicalFw.Location.X + LabelPostPhaseUnitRadicalFw.Size.Width - 6, LabelPostPhaseUnitFw.Location.Y)

        ' Reverse post-phase units repeat the chain from the reverse speed label. Each line
        ' depends on the one before it having already run.
        LabelPostPhaseUnitRe.Location = New Point(LabelPostPhaseSpeedRe.Location.X + LabelPostPhaseSpeedRe.Size.Width - 4, LabelPostPhaseSpeedRe.Location.Y)
        LabelPostPhaseUnitRadicalRe.Location = New Point(LabelPostPhaseUnitRe.Location.X + LabelPostPhaseUnitRe.Size.Width - 4, LabelPostPhaseUnitRe.Location.Y - 2)
        LabelPostPhaseUnitTojiRe.Location = New Point(LabelPostPhaseUnitRadicalRe.Location.X + LabelPostPhaseUnitRadicalRe.Size.Width - 6, LabelPostPhaseUnitRe.Location.Y)
        '--- font size
        ComboBoxPostConditionFw.Font = New Font("MS UI Gothic", 11.25)
        ' The post-phase condition combo boxes get the 11.25-point font here, unlike the pre-phase
        ' and loose panels, where only the condition labels are changed.
        ComboBoxPostConditionRe.Font = New Font("MS UI Gothic", 11.25)

        ' All Fw Re
        LabelAllFw.Location = New Point(258, 0)
        ' The all-phases headings are pinned to X 258 on both tabs before their French text is
        ' set.
        LabelAllRe.Location = New Point(258, 0)
        LabelAllFw.Text = "Toutes les phases"
        LabelAllRe.Text = "Toutes les phases"
        'Workable Time
        LabelWorkableFw.Text = "Temps fonctionnement"
        LabelWorkableRe.Text = "Temps fonctionnement"
        LabelWorkableLoFw.Text = "Min:"
        LabelWorkableLoRe.Text = "Min:"
        LabelWorkableHiFw.Text = "Max:"
        LabelWorkableHiRe.Text = "Max:"

        LabelWorkableFw.Location = New Point(7, 30)
        LabelWorkableRe.Location = New Point(7, 30)
        ' The low-limit unit labels are placed after the workable-time caption has been moved to
        ' (7, 30): X is the caption's right edge minus 4, Y is the caption's Y. A caption 150 wide
        ' gives X 153.
        LabelWorkableLoUnitFw.Location = New Point(LabelWorkableFw.Location.X + LabelWorkableFw.Size.Width - 4, LabelWorkableFw.Location.Y)
        LabelWorkableLoUnitRe.Location = New Point(LabelWorkableRe.Location.X + LabelWorkableRe.Size.Width - 4, LabelWorkableRe.Location.Y)

        '--- Panel Datal Setting
        'Main
        'labels
        LabelAccessPC.Location = New Point(44, 0)
        ' The PC-access heading is pinned to X 44.
        LabelAccessPC.Text = "Accès PC"
        ButtonViewdata.Text = "Charger"
        ButtonSavesettings.Text = "Enregistrer"
        ButtonViewdata.Font = New Font("MS UI Gothic", 11.25)
        ButtonSavesettings.Font = New Font("MS UI Gothic", 11.25)
        'Sub label

        LabelAccessTool.Visible = False
        ' Together with the line above, this block leaves the label visible at the group box's X
        ' plus 30 and Y minus 1, in bold 11.25 point. The first location and the 7.5-point font
        ' are replaced before the sub returns.
        LabelAccessTool.Location = New Point(GroupBoxAccessToTool.Location.X, GroupBoxAccessToTool.Location.Y)
        LabelAccessTool.Font = New Font("MS UI Gothic", 7.5, FontStyle.Bold)
        LabelAccessTool.Text = "Accès à l'outil"
        LabelAccessTool.Location = New Point(GroupBoxAccessToTool.Location.X + 30, GroupBoxAccessToTool.Location.Y - 1)
        LabelAccessTool.Visible = True
        LabelAccessTool.Font = New Font("MS UI Gothic", 11.25, FontStyle.Bold)

        ButtonRestrieve.Text = "Lire"
        ButtonWritesettings.Text = "Ecrire"
        ButtonRestrieve.Font = New Font("MS UI Gothic", 11.25)
        ButtonWritesettings.Font = New Font("MS UI Gothic", 11.25)

        'Maintenance 
        'Label
        LabelFactory.Text = "Paramètres d'usine" & vbCrLf & "Réglages"
        ButtonFactoryInit.Text = "Réinitialiser"
        ' The two-line factory heading (split by vbCrLf) is placed relative to the group box, 14
        ' right and 12 up. Moving the group box in the designer moves the heading with it.
        LabelFactory.Location = New Point(GroupBoxFactoryInit.Location.X + 14, GroupBoxFactoryInit.Location.Y - 12)
        LabelFactory.Font = New Font("MS UI Gothic", 11.25, FontStyle.Bold)
        LabelMaintenance.Visible = False
        LabelMaintenance.Location = New Point(GroupBoxMaintenance.Location.X, GroupBoxMaintenance.Location.Y)
        LabelMaintenance.Font = New Font("MS UI Gothic", 7.5, FontStyle.Bold)
        LabelMaintenance.Text = "Informations sur" & vbCrLf & "la maintenance"
        ' As with the tool-access label, the maintenance heading ends visible at the group box's X
        ' plus 24 and Y minus 12, bold 11.25 point. The earlier location and font are overwritten.
        LabelMaintenance.Location = New Point(GroupBoxMaintenance.Location.X + 24, GroupBoxMaintenance.Location.Y - 12)
        LabelMaintenance.Font = New Font("MS UI Gothic", 11.25, FontStyle.Bold)
        LabelMaintenance.Visible = True
        ButtonMaintenance.Text = "Lire"


        'Language
        '(ComboBoxLightingFw & Re & Tr)
        LIST_ITEM_BRIGHT = "Brillant"
        ' From here on, plain fields receive the French entries for the lists named in each
        ' comment.
        LIST_ITEM_DIM = "Faible"
        LIST_ITEM_LIGHT_OFF = OFF_STRING
        LIST_ITEM_ON = "ON"
        LIST_ITEM_OFF = OFF_STRING
        'LIST_ITEMS_EXTENDER_FW_RE_TR
        LIST_ITEM_FWDREV = "Av & Ar"
        ' Forward and reverse are worded as tightening and loosening rather than as directions.
        LIST_ITEM_FWD = "Vissage"
        LIST_ITEM_REV = "Dévissage"
        '(ComboBoxIndictionTr)
        LIST_ITEM_TORQUEUP = "Phase principale finie"
        LIST_ITEM_WORKFIX = "Phases terminées"
        '(ComboBoxBuzzerTr)
        LIST_ITEM_AUTOSTOP = "ON(auto-Stop)"
        LIST_ITEM_ALARM = "ON(Alarme d'alerte)"
        '(ComboBoxOnlineSettingTr)
        LIST_ITEM_CW_MODE_FREE = "Horaire mode libre"
        ' The six online-setting entries pair each direction with free, tightening auto-stop or
        ' loosening auto-stop mode.
        LIST_ITEM_CW_MODE_IMPACT = "Horaire: mode arrêt auto serrage"
        LIST_ITEM_CW_MODE_LOOSE = "Horaire: mode arrêt auto desserrage"
        LIST_ITEM_CCW_MODE_FREE = "Anti-horaire mode libre"
        LIST_ITEM_CCW_MODE_IMPACT = "Anti-horaire: mode arrêt auto serrage"
        LIST_ITEM_CCW_MODE_LOOSE = "Anti-horaire: arrêt auto desserrage"
        '(ComboBoxRundownLevelFw & Re)
        LIST_ITEM_ANGLE = "Angle"
        LIST_ITEM_TIME = "Temps"
        '(ComboBoxTimmingTr)
        LIST_ITEM_TRIGGER = "Détente OFF"
        LIST_ITEM_SHORT = "Normal"
        LIST_ITEM_MIDDLE = "Moyen"
        LIST_ITEM_LONG = "Faible"
        ' The plain direction words also appear as prefixes in the online-setting entries above,
        ' so renaming one may call for changing the others.
        LIST_ITEM_CW = "Horaire"
        LIST_ITEM_CCW = "Anti-horaire"

    End Sub

#End Region 'フランス語
#End Region '言語

End Class
