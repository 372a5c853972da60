Imports System.IO.Ports
Imports System.Xml.Serialization
Imports System.Windows.Forms.VisualStyles.VisualStyleElement


Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form


#Region " Language Definitions "
    ''' <summary>
    ''' Sets every visible text of the form to Slovak, along with the header and caption positions
    ''' that depend on text length. Controls not named here keep whatever text they had before.
    ''' </summary>
    Private Sub SetLanguage_Slovak()
        'TEXT for the main form
        Me.Text = "Nastavenie náradia Ralsanex pre série DFT/DFL"
        'TEXT for menu strip items
        LanguageLToolStripMenuItem.Text = "Jazyk(&L)"
        PasswordToolStripMenuItem.Text = "Heslo(&P)"
        HelpHToolStripMenuItem.Text = "Verzia(&A)"
        ChangeAppToolStripMenuItem.Text = "Zmena verzie softvéru(&C)"
        ' Each language entry keeps its own name in its own language, so the list reads the same
        ' whichever language is active.
        JToolStripMenuItem.Text = "日本語"
        EToolStripMenuItem.Text = "ENGLISH"
        FToolStripMenuItem.Text = "FRANÇAIS"
        GToolStripMenuItem.Text = "DEUTSCH"
        IToolStripMenuItem.Text = "Italiano"
        DToolStripMenuItem.Text = "Nederlands"
        SToolStripMenuItem.Text = "ESPAÑOL"
        CheToolStripMenuItem.Text = "ČEŠTINA"
        SlovakToolStripMenuItem.Text = "SLOVENSKÝ"
        HungarianToolStripMenuItem.Text = "MAGYAR"
        PToolStripMenuItem.Text = "POLSKI"
        ' ZAP/VYP are the short on/off forms. The menu items below use the full verbs ZAPNÚŤ and
        ' VYPNÚŤ.
        ONOFFToolStripMenuItem.Text = "ZAP/VYP"
        PassChangeToolStripMenuItem.Text = "Zmeniť heslo"
        ONToolStripMenuItem.Text = "ZAPNÚŤ"
        OFFToolStripMenuItem.Text = "VYPNÚŤ"
        'TEXT for labels on the tab [Product information]
        LabelProduct.Text = "Informácie o produkte"
        ' Header labels sit at Y=0 on their group's top edge. The X value is chosen for this
        ' text's length, so a longer or shorter text needs a new X to stay centred.
        LabelProduct.Location = New Point(138, 0)
        LabelModel.Text = "Č. modelu:"
        LabelID.Text = "ID:"
        LabelTool.Text = "POZNÁMKA1:"
        LabelControl.Text = "POZNÁMKA2:"
        ButtonWritesereal.Text = "Zapísať ID"
        ButtonWriteToolNo.Text = "Zapísať POZNÁMKU"
        'TEXT for labels on the tab [Common settings]
        LabelCommon.Text = "Bežné nastavenia"
        ' The X value differs from the Product header because the text length differs. Each
        ' language sets its own value.
        LabelCommon.Location = New Point(148, 0)
        LabelLighting.Text = "Osvetlenie:"
        LabelBuzzer.Text = "Bzučiak:"
        LabelBrake.Text = "Brzda (spínač VYP):"

        LabelEnableRotation.Text = "Umožniť nastavenie vpred/späť:"
        LabelIndication.Text = "Indikácia OK / nie OK:"

        LabelGearGroup.Text = "Prevodový pomer"
        ' This offset is only valid for this text. A new caption needs a new X.
        LabelGearGroup.Location = New Point(40, 0)
        LabelGearPlanetary.Text = "Planétová:"
        LabelGearHead.Text = "Hlava:"
        LabelGearRation.Text = "náradia:"
        LabelGearUser.Text = "Používateľ:"
        LabelGearTotal.Text = "Celková:"

        LabelRestartDelay.Text = "Oneskorenie reštartu"
        ' Same rule as the other headers: the position matches this text's width.
        LabelRestartDelay.Location = New Point(22, 0)
        LabelRetriggerDelayOK.Text = "OK [s]:"
        LabelRetriggerDelayNOK.Text = "nie OK [s]:"
        'TEXT for the logging-screen
        If RichTextBoxLog.TextLength = 0 Then RichTextBoxLog.Text = "Displej (záznam komunikácie)"
        'TEXT for buttons on the step-parameter-screen (TabControlStepConfiguration)
        ButtonForwardIniatialize.Text = "Inicializovať"
        ' Both direction tabs use the same caption for their initialise button.
        ButtonReverseIniatialize.Text = "Inicializovať"
        'TEXT for tab-pages on the TabControlStepConfiguration
        TabPageForward.Text = "Prepínač Vpred/Vzad: Vpred"
        TabPageReverse.Text = "Prepínač Vpred/Vzad: Vzad"
        'Labels for FWD tab
        CW1stPhase.Text = "1. fáza"
        CW2ndPhase.Text = "2. fáza"
        CW3rdPhase.Text = "3. fáza"
        CW4thPhase.Text = "4. fáza"
        CW5thPhase.Text = "5. fáza"
        CW6thPhase.Text = "6. fáza"
        CW7thPhase.Text = "7. fáza"
        'Labels for RVS tab
        CCW1stPhase.Text = "1. fáza"
        CCW2ndPhase.Text = "2. fáza"
        CCW3rdPhase.Text = "3. fáza"
        CCW4thPhase.Text = "4. fáza"
        CCW5thPhase.Text = "5. fáza"
        CCW6thPhase.Text = "6. fáza"
        CCW7thPhase.Text = "7. fáza"
        'Labels for CW - 1st phase
        LabelFwParameter1st.Text = "Parameter fázy"
        ' All fourteen phase-parameter headers share X=260, one per phase and direction. Changing
        ' one text means changing all fourteen positions together.
        LabelFwParameter1st.Location = New Point(260, 0)
        LabelCW1stDirection.Text = "Smer:"
        ' The spaces inside the brackets leave a gap that the Radical label is drawn over. Keep
        ' the gap if the text changes, or the two labels will overlap.
        LabelCW1stSpeed.Text = "Rýchlosť [min   ]:"
        LabelCW1stIndicate.Text = "Indikácia čakania:"
        LabelCW1stSlowstart.Text = "Pomalý štart [s]:"
        ' vbCrLf splits the caption onto two lines and puts the unit on the second. The label
        ' needs room for two text lines.
        LabelCW1stMaskTime.Text = "Ignorovaný čas momentu" + vbCrLf + "[s]:"
        'Labels for CW - If an OK criteria is satisfied at 1st phase.
        LabelFwOKCondition1st.Text = "Splnenie kritérií pre fázu"
        ' The OK-criteria headers share X=68, the next-phase headers X=80 and the NOK headers
        ' X=62, across both directions. Keep each group aligned when changing them.
        LabelFwOKCondition1st.Location = New Point(68, 0)
        LabelCW1stCondition.Text = "Stav:"
        LabelFwNextPhase1st.Text = "Presun na ďalšiu fázu"
        LabelFwNextPhase1st.Location = New Point(80, 0)
        LabelCW1stLastPhase.Text = "Finálna fáza:"
        LabelCW1stPhaseBrake.Text = "Fázová brzda:"
        LabelCW1stJudgement.Text = "Posúdenie OK:"
        LabelCW1stWaitCondition.Text = "Stav čakania:"
        'Labels for CW - If an alarm is generated at 1st phase.
        LabelFwNOKCondition1st.Text = "Zlyhanie kritérií pre fázu"
        LabelFwNOKCondition1st.Location = New Point(62, 0)
        LabelCW1stNOKCondition.Text = "Stav:"
        'Labels of condition settings for judging the criteria to move on to the next phase or to be treated as OK.
        CheckBoxCW1stClutch.Text = "Spojka"
        CheckBoxCW1stOverAngle.Text = "> Uhol [°]:"
        CheckBoxCW1stUnderAngle.Text = "< Uhol [°]:"
        CheckBoxCW1stOverTime.Text = "> Čas [s]:"
        CheckBoxCW1stUnderTime.Text = "< Čas [s]:"
        ' Torque is given as a percentage, not in absolute units.
        CheckBoxCW1stOverCurrent.Text = "> Moment [%]:"
        CheckBoxCW1stUnderCurrent.Text = "< Moment [%]:"
        'Labels for CW - 2nd phase
        LabelFwParameter2nd.Text = "Parameter fázy"
        LabelFwParameter2nd.Location = New Point(260, 0)
        LabelCW2ndDirection.Text = "Smer:"
        LabelCW2ndSpeed.Text = "Rýchlosť [min   ]:"
        LabelCW2ndIndicate.Text = "Indikácia čakania:"
        LabelCW2ndSlowstart.Text = "Pomalý štart [s]:"
        LabelCW2ndMaskTime.Text = "Ignorovaný čas momentu" + vbCrLf + "[s]:"
        'Labels for CW - If an OK criteria is satisfied at 2nd phase.
        LabelFwOKCondition2nd.Text = "Splnenie kritérií pre fázu"
        LabelFwOKCondition2nd.Location = New Point(68, 0)
        LabelCW2ndCondition.Text = "Stav:"
        LabelFwNextPhase2nd.Text = "Presun na ďalšiu fázu"
        LabelFwNextPhase2nd.Location = New Point(80, 0)
        LabelCW2ndLastPhase.Text = "Finálna fáza:"
        LabelCW2ndPhaseBrake.Text = "Fázová brzda:"
        LabelCW2ndJudgement.Text = "Posúdenie OK:"
        LabelCW2ndWaitCondition.Text = "Stav čakania:"
        'Labels for CW - If an alarm is generated at 2nd phase.
        LabelFwNOKCondition2nd.Text = "Zlyhanie kritérií pre fázu"
        LabelFwNOKCondition2nd.Location = New Point(62, 0)
        LabelCW2ndNOKCondition.Text = "Stav:"
        'Labels of condition settings for judging the criteria to move on to the next phase or to be treated as OK.
        CheckBoxCW2ndClutch.Text = "Spojka"
        CheckBoxCW2ndOverAngle.Text = "> Uhol [°]:"
        CheckBoxCW2ndUnderAngle.Text = "< Uhol [°]:"
        CheckBoxCW2ndOverTime.Text = "> Čas [s]:"
        CheckBoxCW2ndUnderTime.Text = "< Čas [s]:"
        CheckBoxCW2ndOverCurrent.Text = "> Moment [%]:"
        CheckBoxCW2ndUnderCurrent.Text = "< Moment [%]:"
        'Labels for CW - 3rd phase
        LabelFwParameter3rd.Text = "Parameter fázy"
        LabelFwParameter3rd.Location = New Point(260, 0)
        LabelCW3rdDirection.Text = "Smer:"
        LabelCW3rdSpeed.Text = "Rýchlosť [min   ]:"
        LabelCW3rdIndicate.Text = "Indikácia čakania:"
        LabelCW3rdSlowstart.Text = "Pomalý štart [s]:"
        LabelCW3rdMaskTime.Text = "Ignorovaný čas momentu" + vbCrLf + "[s]:"
        'Labels for CW - If an OK criteria is satisfied at 3rd phase.
        LabelFwOKCondition3rd.Text = "Splnenie kritérií pre fázu"
        LabelFwOKCondition3rd.Location = New Point(68, 0)
        LabelCW3rdCondition.Text = "Stav:"
        LabelFwNextPhase3rd.Text = "Presun na ďalšiu fázu"
        LabelFwNextPhase3rd.Location = New Point(80, 0)
        LabelCW3rdLastPhase.Text = "Finálna fáza:"
        LabelCW3rdPhaseBrake.Text = "Fázová brzda:"
        LabelCW3rdJudgement.Text = "Posúdenie OK:"
        LabelCW3rdWaitCondition.Text = "Stav čakania:"
        'Labels for CW - If an alarm is generated at 3rd phase.
        LabelFwNOKCondition3rd.Text = "Zlyhanie kritérií pre fázu"
        LabelFwNOKCondition3rd.Location = New Point(62, 0)
        LabelCW3rdNOKCondition.Text = "Stav:"
        'Labels of condition settings for judging the criteria to move on to the next phase or to be treated as OK.
        CheckBoxCW3rdClutch.Text = "Spojka"
        CheckBoxCW3rdOverAngle.Text = "> Uhol [°]:"
        CheckBoxCW3rdUnderAngle.Text = "< Uhol [°]:"
        CheckBoxCW3rdOverTime.Text = "> Čas [s]:"
        CheckBoxCW3rdUnderTime.Text = "< Čas [s]:"
        CheckBoxCW3rdOverCurrent.Text = "> Moment [%]:"
        CheckBoxCW3rdUnderCurrent.Text = "< Moment [%]:"
        'Labels for CW - 4th phase
        LabelFwParameter4th.Text = "Parameter fázy"
        LabelFwParameter4th.Location = New Point(260, 0)
        LabelCW4thDirection.Text = "Smer:"
        LabelCW4thSpeed.Text = "Rýchlosť [min   ]:"
        LabelCW4thIndicate.Text = "Indikácia čakania:"
        LabelCW4thSlowstart.Text = "Pomalý štart [s]:"
        LabelCW4thMaskTime.Text = "Ignorovaný čas momentu" + vbCrLf + "[s]:"
        'Labels for CW - If an OK criteria is satisfied at 4th phase.
        LabelFwOKCondition4th.Text = "Splnenie kritérií pre fázu"
        LabelFwOKCondition4th.Location = New Point(68, 0)
        LabelCW4thCondition.Text = "Stav:"
        LabelFwNextPhase4th.Text = "Presun na ďalšiu fázu"
        LabelFwNextPhase4th.Location = New Point(80, 0)
        LabelCW4thLastPhase.Text = "Finálna fáza:"
        LabelCW4thPhaseBrake.Text = "Fázová brzda:"
        LabelCW4thJudgement.Text = "Posúdenie OK:"
        LabelCW4thWaitCondition.Text = "Stav čakania:"
        'Labels for CW - If an alarm is generated at 4th phase.
        LabelFwNOKCondition4th.Text = "Zlyhanie kritérií pre fázu"
        LabelFwNOKCondition4th.Location = New Point(62, 0)
        LabelCW4thNOKCondition.Text = "Stav:"
        'Labels of condition settings for judging the criteria to move on to the next phase or to be treated as OK.
        CheckBoxCW4thClutch.Text = "Spojka"
        CheckBoxCW4thOverAngle.Text = "> Uhol [°]:"
        CheckBoxCW4thUnderAngle.Text = "< Uhol [°]:"
        CheckBoxCW4thOverTime.Text = "> Čas [s]:"
        CheckBoxCW4thUnderTime.Text = "< Čas [s]:"
        CheckBoxCW4thOverCurrent.Text = "> Moment [%]:"
        CheckBoxCW4thUnderCurrent.Text = "< Moment [%]:"
        'Labels for CW - 5th phase
        LabelFwParameter5th.Text = "Parameter fázy"
        LabelFwParameter5th.Location = New Point(260, 0)
        LabelCW5thDirection.Text = "Smer:"
        LabelCW5thSpeed.Text = "Rýchlosť [min   ]:"
        LabelCW5thIndicate.Text = "Indikácia čakania:"
        LabelCW5thSlowstart.Text = "Pomalý štart [s]:"
        LabelCW5thMaskTime.Text = "Ignorovaný čas momentu" + vbCrLf + "[s]:"
        'Labels for CW - If an OK criteria is satisfied at 5th phase.
        LabelFwOKCondition5th.Text = "Splnenie kritérií pre fázu"
        LabelFwOKCondition5th.Location = New Point(68, 0)
        LabelCW5thCondition.Text = "Stav:"
        LabelFwNextPhase5th.Text = "Presun na ďalšiu fázu"
        LabelFwNextPhase5th.Location = New Point(80, 0)
        LabelCW5thLastPhase.Text = "Finálna fáza:"
        LabelCW5thPhaseBrake.Text = "Fázová brzda:"
        LabelCW5thJudgement.Text = "Posúdenie OK:"
        LabelCW5thWaitCondition.Text = "Stav čakania:"
        'Labels for CW - If an alarm is generated at 5th phase.
        LabelFwNOKCondition5th.Text = "Zlyhanie kritérií pre fázu"
        LabelFwNOKCondition5th.Location = New Point(62, 0)
        LabelCW5thNOKCondition.Text = "Stav:"
        'Labels of condition settings for judging the criteria to move on to the next phase or to be treated as OK.
        CheckBoxCW5thClutch.Text = "Spojka"
        CheckBoxCW5thOverAngle.Text = "> Uhol [°]:"
        CheckBoxCW5thUnderAngle.Text = "< Uhol [°]:"
        CheckBoxCW5thOverTime.Text = "> Čas [s]:"
        CheckBoxCW5thUnderTime.Text = "< Čas [s]:"
        CheckBoxCW5thOverCurrent.Text = "> Moment [%]:"
        CheckBoxCW5thUnderCurrent.Text = "< Moment [%]:"
        'Labels for CW - 6th phase
        LabelFwParameter6th.Text = "Parameter fázy"
        LabelFwParameter6th.Location = New Point(260, 0)
        LabelCW6thDirection.Text = "Smer:"
        LabelCW6thSpeed.Text = "Rýchlosť [min   ]:"
        LabelCW6thIndicate.Text = "Indikácia čakania:"
        LabelCW6thSlowstart.Text = "Pomalý štart [s]:"
        LabelCW6thMaskTime.Text = "Ignorovaný čas momentu" + vbCrLf + "[s]:"
        'Labels for CW - If an OK criteria is satisfied at 6th phase.
        LabelFwOKCondition6th.Text = "Splnenie kritérií pre fázu"
        LabelFwOKCondition6th.Location = New Point(68, 0)
        LabelCW6thCondition.Text = "Stav:"
        LabelFwNextPhase6th.Text = "Presun na ďalšiu fázu"
        LabelFwNextPhase6th.Location = New Point(80, 0)
        LabelCW6thLastPhase.Text = "Finálna fáza:"
        LabelCW6thPhaseBrake.Text = "Fázová brzda:"
        LabelCW6thJudgement.Text = "Posúdenie OK:"
        LabelCW6thWaitCondition.Text = "Stav čakania:"
        'Labels for CW - If an alarm is generated at 6th phase.
        LabelFwNOKCondition6th.Text = "Zlyhanie kritérií pre fázu"
        LabelFwNOKCondition6th.Location = New Point(62, 0)
        LabelCW6thNOKCondition.Text = "Stav:"
        'Labels of condition settings for judging the criteria to move on to the next phase or to be treated as OK.
        CheckBoxCW6thClutch.Text = "Spojka"
        CheckBoxCW6thOverAngle.Text = "> Uhol [°]:"
        CheckBoxCW6thUnderAngle.Text = "< Uhol [°]:"
        CheckBoxCW6thOverTime.Text = "> Čas [s]:"
        CheckBoxCW6thUnderTime.Text = "< Čas [s]:"
        CheckBoxCW6thOverCurrent.Text = "> Moment [%]:"
        CheckBoxCW6thUnderCurrent.Text = "< Moment [%]:"
        'Labels for CW - 7th phase
        LabelFwParameter7th.Text = "Parameter fázy"
        LabelFwParameter7th.Location = New Point(260, 0)
        LabelCW7thDirection.Text = "Smer:"
        LabelCW7thSpeed.Text = "Rýchlosť [min   ]:"
        LabelCW7thIndicate.Text = "Indikácia čakania:"
        LabelCW7thSlowstart.Text = "Pomalý štart [s]:"
        LabelCW7thMaskTime.Text = "Ignorovaný čas momentu" + vbCrLf + "[s]:"
        'Labels for CW - If an OK criteria is satisfied at 7th phase.
        LabelFwOKCondition7th.Text = "Splnenie kritérií pre fázu"
        LabelFwOKCondition7th.Location = New Point(68, 0)
        LabelCW7thCondition.Text = "Stav:"
        LabelFwNextPhase7th.Text = "Presun na ďalšiu fázu"
        LabelFwNextPhase7th.Location = New Point(80, 0)
        LabelCW7thLastPhase.Text = "Finálna fáza:"
        LabelCW7thPhaseBrake.Text = "Fázová brzda:"
        LabelCW7thJudgement.Text = "Posúdenie OK:"
        LabelCW7thWaitCondition.Text = "Stav čakania:"
        'Labels for CW - If an alarm is generated at 7th phase.
        LabelFwNOKCondition7th.Text = "Zlyhanie kritérií pre fázu"
        LabelFwNOKCondition7th.Location = New Point(62, 0)
        LabelCW7thNOKCondition.Text = "Stav:"
        'Labels of condition settings for judging the criteria to move on to the next phase or to be treated as OK.
        CheckBoxCW7thClutch.Text = "Spojka"
        CheckBoxCW7thOverAngle.Text = "> Uhol [°]:"
        CheckBoxCW7thUnderAngle.Text = "< Uhol [°]:"
        CheckBoxCW7thOverTime.Text = "> Čas [s]:"
        CheckBoxCW7thUnderTime.Text = "< Čas [s]:"
        CheckBoxCW7thOverCurrent.Text = "> Moment [%]:"
        CheckBoxCW7thUnderCurrent.Text = "< Moment [%]:"
        'Labels for RVS - 1st phase
        LabelReParameter1st.Text = "Parameter fázy"
        LabelReParameter1st.Location = New Point(260, 0)
        LabelCCW1stDirection.Text = "Smer:"
        LabelCCW1stSpeed.Text = "Rýchlosť [min   ]:"
        LabelCCW1stIndicate.Text = "Indikácia čakania:"
        LabelCCW1stSlowstart.Text = "Pomalý štart [s]:"
        LabelCCW1stMaskTime.Text = "Ignorovaný čas momentu" + vbCrLf + "[s]:"
        'Labels for RVS - If an OK criteria is satisfied at 1st phase.
        LabelReOKCondition1st.Text = "Splnenie kritérií pre fázu"
        LabelReOKCondition1st.Location = New Point(68, 0)
        LabelCCW1stCondition.Text = "Stav:"
        LabelReNextPhase1st.Text = "Presun na ďalšiu fázu"
        LabelReNextPhase1st.Location = New Point(80, 0)
        LabelCCW1stLastPhase.Text = "Finálna fáza:"
        LabelCCW1stPhaseBrake.Text = "Fázová brzda:"
        LabelCCW1stJudgement.Text = "Posúdenie OK:"
        LabelCCW1stWaitCondition.Text = "Stav čakania:"
        'Labels for RVS - If an alarm is generated at 1st phase.
        LabelReNOKCondition1st.Text = "Zlyhanie kritérií pre fázu"
        LabelReNOKCondition1st.Location = New Point(62, 0)
        LabelCCW1stNOKCondition.Text = "Stav:"
        'Labels of condition settings for judging the criteria to move on to the next phase or to be treated as OK.
        CheckBoxCCW1stClutch.Text = "Spojka"
        CheckBoxCCW1stOverAngle.Text = "> Uhol [°]:"
        CheckBoxCCW1stUnderAngle.Text = "< Uhol [°]:"
        CheckBoxCCW1stOverTime.Text = "> Čas [s]:"
        CheckBoxCCW1stUnderTime.Text = "< Čas [s]:"
        CheckBoxCCW1stOverCurrent.Text = "> Moment [%]:"
        CheckBoxCCW1stUnderCurrent.Text = "< Moment [%]:"
        'Labels for RVS - 2nd phase
        LabelReParameter2nd.Text = "Parameter fázy"
        LabelReParameter2nd.Location = New Point(260, 0)
        LabelCCW2ndDirection.Text = "Smer:"
        LabelCCW2ndSpeed.Text = "Rýchlosť [min   ]:"
        LabelCCW2ndIndicate.Text = "Indikácia čakania:"
        LabelCCW2ndSlowstart.Text = "Pomalý štart [s]:"
        LabelCCW2ndMaskTime.Text = "Ignorovaný čas momentu" + vbCrLf + "[s]:"
        'Labels for RVS - If an OK criteria is satisfied at 2nd phase.
        LabelReOKCondition2nd.Text = "Splnenie kritérií pre fázu"
        LabelReOKCondition2nd.Location = New Point(68, 0)
        LabelCCW2ndCondition.Text = "Stav:"
        LabelReNextPhase2nd.Text = "Presun na ďalšiu fázu"
        LabelReNextPhase2nd.Location = New Point(80, 0)
        LabelCCW2ndLastPhase.Text = "Finálna fáza:"
        LabelCCW2ndPhaseBrake.Text = "Fázová brzda:"
        LabelCCW2ndJudgement.Text = "Posúdenie OK:"
        LabelCCW2ndWaitCondition.Text = "Stav čakania:"
        'Labels for RVS - If an alarm is generated at 2nd phase.
        LabelReNOKCondition2nd.Text = "Zlyhanie kritérií pre fázu"
        LabelReNOKCondition2nd.Location = New Point(62, 0)
        LabelCCW2ndNOKCondition.Text = "Stav:"
        'Labels of condition settings for judging the criteria to move on to the next phase or to be treated as OK.
        CheckBoxCCW2ndClutch.Text = "Spojka"
        CheckBoxCCW2ndOverAngle.Text = "> Uhol [°]:"
        CheckBoxCCW2ndUnderAngle.Text = "< Uhol [°]:"
        CheckBoxCCW2ndOverTime.Text = "> Čas [s]:"
        CheckBoxCCW2ndUnderTime.Text = "< Čas [s]:"
        CheckBoxCCW2ndOverCurrent.Text = "> Moment [%]:"
        CheckBoxCCW2ndUnderCurrent.Text = "< Moment [%]:"
        'Labels for RVS - 3rd phase
        LabelReParameter3rd.Text = "Parameter fázy"
        LabelReParameter3rd.Location = New Point(260, 0)
        LabelCCW3rdDirection.Text = "Smer:"
        LabelCCW3rdSpeed.Text = "Rýchlosť [min   ]:"
        LabelCCW3rdIndicate.Text = "Indikácia čakania:"
        LabelCCW3rdSlowstart.Text = "Pomalý štart [s]:"
        LabelCCW3rdMaskTime.Text = "Ignorovaný čas momentu" + vbCrLf + "[s]:"
        'Labels for RVS - If an OK criteria is satisfied at 3rd phase.
        LabelReOKCondition3rd.Text = "Splnenie kritérií pre fázu"
        LabelReOKCondition3rd.Location = New Point(68, 0)
        LabelCCW3rdCondition.Text = "Stav:"
        LabelReNextPhase3rd.Text = "Presun na ďalšiu fázu"
        LabelReNextPhase3rd.Location = New Point(80, 0)
        LabelCCW3rdLastPhase.Text = "Finálna fáza:"
        LabelCCW3rdPhaseBrake.Text = "Fázová brzda:"
        LabelCCW3rdJudgement.Text = "Posúdenie OK:"
        LabelCCW3rdWaitCondition.Text = "Stav čakania:"
        'Labels for RVS - If an alarm is generated at 3rd phase.
        LabelReNOKCondition3rd.Text = "Zlyhanie kritérií pre fázu"
        LabelReNOKCondition3rd.Location = New Point(62, 0)
        LabelCCW3rdNOKCondition.Text = "Stav:"
        'Labels of condition settings for judging the criteria to move on to the next phase or to be treated as OK.
        CheckBoxCCW3rdClutch.Text = "Spojka"
        CheckBoxCCW3rdOverAngle.Text = "> Uhol [°]:"
        CheckBoxCCW3rdUnderAngle.Text = "< Uhol [°]:"
        CheckBoxCCW3rdOverTime.Text = "> Čas [s]:"
        CheckBoxCCW3rdUnderTime.Text = "< Čas [s]:"
        CheckBoxCCW3rdOverCurrent.Text = "> Moment [%]:"
        CheckBoxCCW3rdUnderCurrent.Text = "< Moment [%]:"
        'Labels for RVS - 4th phase
        LabelReParameter4th.Text = "Parameter fázy"
        LabelReParameter4th.Location = New Point(260, 0)
        LabelCCW4thDirection.Text = "Smer:"
        LabelCCW4thSpeed.Text = "Rýchlosť [min   ]:"
        LabelCCW4thIndicate.Text = "Indikácia čakania:"
        LabelCCW4thSlowstart.Text = "Pomalý štart [s]:"
        LabelCCW4thMaskTime.Text = "Ignorovaný čas momentu" + vbCrLf + "[s]:"
        'Labels for RVS - If an OK criteria is satisfied at 4th phase.
        LabelReOKCondition4th.Text = "Splnenie kritérií pre fázu"
        LabelReOKCondition4th.Location = New Point(68, 0)
        LabelCCW4thCondition.Text = "Stav:"
        LabelReNextPhase4th.Text = "Presun na ďalšiu fázu"
        LabelReNextPhase4th.Location = New Point(80, 0)
        LabelCCW4thLastPhase.Text = "Finálna fáza:"
        LabelCCW4thPhaseBrake.Text = "Fázová brzda:"
        LabelCCW4thJudgement.Text = "Posúdenie OK:"
        LabelCCW4thWaitCondition.Text = "Stav čakania:"
        'Labels for RVS - If an alarm is generated at 4th phase.
        LabelReNOKCondition4th.Text = "Zlyhanie kritérií pre fázu"
        LabelReNOKCondition4th.Location = New Point(62, 0)
        LabelCCW4thNOKCondition.Text = "Stav:"
        'Labels of condition settings for judging the criteria to move on to the next phase or to be treated as OK.
        CheckBoxCCW4thClutch.Text = "Spojka"
        CheckBoxCCW4thOverAngle.Text = "> Uhol [°]:"
        CheckBoxCCW4thUnderAngle.Text = "< Uhol [°]:"
        CheckBoxCCW4thOverTime.Text = "> Čas [s]:"
        CheckBoxCCW4thUnderTime.Text = "< Čas [s]:"
        CheckBoxCCW4thOverCurrent.Text = "> Moment [%]:"
        CheckBoxCCW4thUnderCurrent.Text = "< Moment [%]:"
        'Labels for RVS - 5th phase
        LabelReParameter5th.Text = "Parameter fázy"
        LabelReParameter5th.Location = New Point(260, 0)
        LabelCCW5thDirection.Text = "Smer:"
        LabelCCW5thSpeed.Text = "Rýchlosť [min   ]:"
        LabelCCW5thIndicate.Text = "Indikácia čakania:"
        LabelCCW5thSlowstart.Text = "Pomalý štart [s]:"
        LabelCCW5thMaskTime.Text = "Ignorovaný čas momentu" + vbCrLf + "[s]:"
        'Labels for RVS - If an OK criteria is satisfied at 5th phase.
        LabelReOKCondition5th.Text = "Splnenie kritérií pre fázu"
        LabelReOKCondition5th.Location = New Point(68, 0)
        LabelCCW5thCondition.Text = "Stav:"
        LabelReNextPhase5th.Text = "Presun na ďalšiu fázu"
        LabelReNextPhase5th.Location = New Point(80, 0)
        LabelCCW5thLastPhase.Text = "Finálna fáza:"
        LabelCCW5thPhaseBrake.Text = "Fázová brzda:"
        LabelCCW5thJudgement.Text = "Posúdenie OK:"
        LabelCCW5thWaitCondition.Text = "Stav čakania:"
        'Labels for RVS - If an alarm is generated at 5th phase.
        LabelReNOKCondition5th.Text = "Zlyhanie kritérií pre fázu"
        LabelReNOKCondition5th.Location = New Point(62, 0)
        LabelCCW5thNOKCondition.Text = "Stav:"
        'Labels of condition settings for judging the criteria to move on to the next phase or to be treated as OK.
        CheckBoxCCW5thClutch.Text = "Spojka"
        CheckBoxCCW5thOverAngle.Text = "> Uhol [°]:"
        CheckBoxCCW5thUnderAngle.Text = "< Uhol [°]:"
        CheckBoxCCW5thOverTime.Text = "> Čas [s]:"
        CheckBoxCCW5thUnderTime.Text = "< Čas [s]:"
        CheckBoxCCW5thOverCurrent.Text = "> Moment [%]:"
        CheckBoxCCW5thUnderCurrent.Text = "< Moment [%]:"
        'Labels for RVS - 6th phase
        LabelReParameter6th.Text = "Parameter fázy"
        LabelReParameter6th.Location = New Point(260, 0)
        LabelCCW6thDirection.Text = "Smer:"
        LabelCCW6thSpeed.Text = "Rýchlosť [min   ]:"
        LabelCCW6thIndicate.Text = "Indikácia čakania:"
        LabelCCW6thSlowstart.Text = "Pomalý štart [s]:"
        LabelCCW6thMaskTime.Text = "Ignorovaný čas momentu" + vbCrLf + "[s]:"
        'Labels for RVS - If an OK criteria is satisfied at 6th phase.
        LabelReOKCondition6th.Text = "Splnenie kritérií pre fázu"
        LabelReOKCondition6th.Location = New Point(68, 0)
        LabelCCW6thCondition.Text = "Stav:"
        LabelReNextPhase6th.Text = "Presun na ďalšiu fázu"
        LabelReNextPhase6th.Location = New Point(80, 0)
        LabelCCW6thLastPhase.Text = "Finálna fáza:"
        LabelCCW6thPhaseBrake.Text = "Fázová brzda:"
        LabelCCW6thJudgement.Text = "Posúdenie OK:"
        LabelCCW6thWaitCondition.Text = "Stav čakania:"
        'Labels for RVS - If an alarm is generated at 6th phase.
        LabelReNOKCondition6th.Text = "Zlyhanie kritérií pre fázu"
        LabelReNOKCondition6th.Location = New Point(62, 0)
        LabelCCW6thNOKCondition.Text = "Stav:"
        'Labels of condition settings for judging the criteria to move on to the next phase or to be treated as OK.
        CheckBoxCCW6thClutch.Text = "Spojka"
        CheckBoxCCW6thOverAngle.Text = "> Uhol [°]:"
        CheckBoxCCW6thUnderAngle.Text = "< Uhol [°]:"
        CheckBoxCCW6thOverTime.Text = "> Čas [s]:"
        CheckBoxCCW6thUnderTime.Text = "< Čas [s]:"
        CheckBoxCCW6thOverCurrent.Text = "> Moment [%]:"
        CheckBoxCCW6thUnderCurrent.Text = "< Moment [%]:"
        'Labels for RVS - 7th phase
        LabelReParameter7th.Text = "Parameter fázy"
        LabelReParameter7th.Location = New Point(260, 0)
        LabelCCW7thDirection.Text = "Smer:"
        LabelCCW7thSpeed.Text = "Rýchlosť [min   ]:"
        LabelCCW7thIndicate.Text = "Indikácia čakania:"
        LabelCCW7thSlowstart.Text = "Pomalý štart [s]:"
        LabelCCW7thMaskTime.Text = "Ignorovaný čas momentu" + vbCrLf + "[s]:"
        'Labels for RVS - If an OK criteria is satisfied at 7th phase.
        LabelReOKCondition7th.Text = "Splnenie kritérií pre fázu"
        LabelReOKCondition7th.Location = New Point(68, 0)
        LabelCCW7thCondition.Text = "Stav:"
        LabelReNextPhase7th.Text = "Presun na ďalšiu fázu"
        LabelReNextPhase7th.Location = New Point(80, 0)
        LabelCCW7thLastPhase.Text = "Finálna fáza:"
        LabelCCW7thPhaseBrake.Text = "Fázová brzda:"
        LabelCCW7thJudgement.Text = "Posúdenie OK:"
        LabelCCW7thWaitCondition.Text = "Stav čakania:"
        'Labels for RVS - If an alarm is generated at 7th phase.
        LabelReNOKCondition7th.Text = "Zlyhanie kritérií pre fázu"
        LabelReNOKCondition7th.Location = New Point(62, 0)
        LabelCCW7thNOKCondition.Text = "Stav:"
        'Labels of condition settings for judging the criteria to move on to the next phase or to be treated as OK.
        CheckBoxCCW7thClutch.Text = "Spojka"
        CheckBoxCCW7thOverAngle.Text = "> Uhol [°]:"
        CheckBoxCCW7thUnderAngle.Text = "< Uhol [°]:"
        CheckBoxCCW7thOverTime.Text = "> Čas [s]:"
        CheckBoxCCW7thUnderTime.Text = "< Čas [s]:"
        CheckBoxCCW7thOverCurrent.Text = "> Moment [%]:"
        CheckBoxCCW7thUnderCurrent.Text = "< Moment [%]:"
        'CW
        LabelCW1stRadical.Location = New Point(LabelCW1stSpeed.Location.X + LabelCW1stSpeed.Size.Width - 26, LabelCW1stSpeed.Location.Y - 2)
        LabelCW2ndRadical.Location = New Point(LabelCW2ndSpeed.Location.X + LabelCW2ndSpeed.Size.Width - 26, LabelCW2ndSpeed.Location.Y - 2)
        LabelCW3rdRadical.Location = New Point(LabelCW3rdSpeed.Location.X + LabelCW3rdSpeed.Size.Width - 26, LabelCW3rdSpeed.Location.Y - 2)
        LabelCW4thRadical.Location = New Point(LabelCW4thSpeed.Location.X + LabelCW4thSpeed.Size.Width - 26, LabelCW4thSpeed.Location.Y - 2)
        LabelCW5thRadical.Location = New Point(LabelCW5thSpeed.Location.X + LabelCW5thSpeed.Size.Width - 26, LabelCW5thSpeed.Location.Y - 2)
        LabelCW6thRadical.Location = New Point(LabelCW6thSpeed.Location.X + LabelCW6thSpeed.Size.Width - 26, LabelCW6thSpeed.Location.Y - 2)
        LabelCW7thRadical.Location = New Point(LabelCW7thSpeed.Location.X + LabelCW7thSpeed.Size.Width - 26, LabelCW7thSpeed.Location.Y - 2)
        'CCW
        LabelCCW1stRadical.Location = New Point(LabelCCW1stSpeed.Location.X + LabelCCW1stSpeed.Size.Width - 26, LabelCCW1stSpeed.Location.Y - 2)
        LabelCCW2ndRadical.Location = New Point(LabelCCW2ndSpeed.Location.X + LabelCCW2ndSpeed.Size.Width - 26, LabelCCW2ndSpeed.Location.Y - 2)
        LabelCCW3rdRadical.Location = New Point(LabelCCW3rdSpeed.Location.X + LabelCCW3rdSpeed.Size.Width - 26, LabelCCW3rdSpeed.Location.Y - 2)
        LabelCCW4thRadical.Location = New Point(LabelCCW4thSpeed.Location.X + LabelCCW4thSpeed.Size.Width - 26, LabelCCW4thSpeed.Location.Y - 2)
        LabelCCW5thRadical.Location = New Point(LabelCCW5thSpeed.Location.X + LabelCCW5thSpeed.Size.Width - 26, LabelCCW5thSpeed.Location.Y - 2)
        LabelCCW6thRadical.Location = New Point(LabelCCW6thSpeed.Location.X + LabelCCW6thSpeed.Size.Width - 26, LabelCCW6thSpeed.Location.Y - 2)
        LabelCCW7thRadical.Location = New Point(LabelCCW7thSpeed.Location.X + LabelCCW7thSpeed.Size.Width - 26, LabelCCW7thSpeed.Location.Y - 2)

        'TEXT for buttons on the tool control panel (TableLayoutPanelToolControl)
        ButtonViewdata.Font = languageButtonFont
        ButtonSavesettings.Font = languageButtonFont
        ButtonRestrieve.Font = languageButtonFont
        ButtonWritesettings.Font = languageButtonFont
        ButtonSettingGraph.Font = languageButtonFont
        ButtonIniatialize.Font = languageButtonFont
        ButtonMaintenance.Font = languageButtonFont
        ButtonViewdata.Text = "Načítať"
        ButtonSavesettings.Text = "Uložiť"
        ' Retrieve and Maintenance share the caption "Načítanie", and the view button uses the
        ' similar "Načítať". Only their group captions set them apart.
        ButtonRestrieve.Text = "Načítanie"
        ButtonWritesettings.Text = "Zápis"
        ButtonSettingGraph.Text = "Náhľad"
        ButtonIniatialize.Text = "Reset"
        ButtonMaintenance.Text = "Načítanie"
        'TEXT for the item of the tool control panel (TableLayoutPanelToolControl)
        LabelAccessPC.Text = "Prístup v PC"
        LabelAccessPC.Location = New Point(34, 0)
        ' The label is hidden while its text and position change, then shown again. Its position
        ' is taken from the group box's current location, so the group box must already be placed.
        LabelAccessTool.Hide()
        LabelAccessTool.Text = "Prístup k náradiu"
        ' This caption sits 23 px right of and 1 px above its group box.
        LabelAccessTool.Location = New Point(GroupBoxAccessToTool.Location.X + 23, GroupBoxAccessToTool.Location.Y - 1)
        LabelAccessTool.Show()
        LabelSettingGraph.Hide()
        ' Two-line captions sit 12 px above the group box and one-line captions 1 px above. If a
        ' caption gains or loses its line break, its Y offset must change to match.
        LabelSettingGraph.Text = "Grafické zobrazenie" + vbCrLf + "nastavení"
        LabelSettingGraph.Location = New Point(GroupBoxSettingGraph.Location.X + 10, GroupBoxSettingGraph.Location.Y - 12)
        LabelSettingGraph.Show()
        LabelFactory.Hide()
        LabelFactory.Text = "Nastavenie inicializácie" + vbCrLf + "z výroby"
        ' The X offset is 0 here because this wider two-line caption starts at the group box's
        ' left edge. The other captions are pushed right by 10 or 23 px.
        LabelFactory.Location = New Point(GroupBoxFactoryInit.Location.X + 0, GroupBoxFactoryInit.Location.Y - 12)
        LabelFactory.Show()
        LabelMaintenance.Hide()
        LabelMaintenance.Text = "Informácia o údržbe"
        LabelMaintenance.Location = New Point(GroupBoxMaintenance.Location.X + 10, GroupBoxMaintenance.Location.Y - 1)
        LabelMaintenance.Show()

        ' TEXT for combobox-items for the phase parameters
        LIST_ITEM_BRIGHT = "Jasné"
        LIST_ITEM_DIM = "Tlmené"
        ' ON and LIGHT both read "ZAPNÚŤ", and OFF and LIGHT_OFF both read "VYPNÚŤ". They stay
        ' separate fields, so comparing item text cannot tell them apart in this language.
        LIST_ITEM_ON = "ZAPNÚŤ"
        LIST_ITEM_OFF = "VYPNÚŤ"
        LIST_ITEM_LIGHT_OFF = "VYPNÚŤ"
        LIST_ITEM_FWDREV = "Vpred a Vzad"
        LIST_ITEM_FWD = "Vpred"
        LIST_ITEM_REV = "Vzad"
        ' Rotation direction is shown as arrows rather than words, so these two items look the
        ' same in every language.
        LIST_ITEM_CW = "→"
        LIST_ITEM_CCW = "←"
        LIST_ITEM_LIGHT = "ZAPNÚŤ"
        LIST_ITEM_FLASH = "Bliká"
        LIST_ITEM_CLUTCH = "Spojka"
        LIST_ITEM_ANGLE = "Uhol"
        LIST_ITEM_TIME = "Čas"
        LIST_ITEM_OVER_CURRENT = "> moment"
        LIST_ITEM_UNDER_CURRENT = "< moment"
        LIST_ITEM_SWITCH = "Spínač"

    End Sub
#End Region

End Class
